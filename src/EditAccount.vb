' Edits one mail account that is chosen in the main window's account list. On load, the dialog
' copies the selected row of Form1.ListViewEx2 into its fields, decrypts the password, and
' reselects the stored mailbox folders in ListBox1, which is filled from Table2 through
' Table2TableAdapter. Saving checks the fields, rewrites that list row, then updates the matching
' Table1 record in the OLE DB account store, restoring the old row if the database throws. A
' lookup button copies server, port and SSL from a stored account of the same domain, and two
' buttons add or delete folder names in Table2.
Imports System.Configuration
Public Class EditAccount

    Dim validaccount As New ValidateAccount

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' The port must be positive; zero or a negative value stops the save before anything is
        ' changed.
        If IntegerInput1.Value > 0 Then
        Else
            MsgBox("You must enter a valid port number.")
            Exit Sub
        End If

        If String.IsNullOrEmpty(TextBoxX3.Text) = True Then
            MsgBox("Please enter a POP Server name for your mail account.")
            Exit Sub
        End If

        If String.IsNullOrEmpty(TextBoxX2.Text) = True Then
            MsgBox("Please enter your password for this account.")
            Exit Sub
        End If

        If SwitchButton1.Value = True Then
            'Check if user has selected atleast one mailbox.
            If ListBox1.SelectedItems.Count = 0 Then
                MsgBox("Mailbox filter is On but there is no mailbox selected. You must select at least one mailbox from the list. Or turn off the mailbox filter.")
                Exit Sub
            End If
        End If


        'Getting list view's index of selected item (account to be updated)
        Dim rowindex As Integer = Form1.ListViewEx2.SelectedIndices.Item(0)
        ' A copy of the row, put back when the account store refuses the update.
        Dim oldrow As ListViewItem = CType(Form1.ListViewEx2.Items.Item(rowindex).Clone(), ListViewItem)

        ''updating listview
        Form1.ListViewEx2.Items.Item(rowindex).Text = TextBoxX1.Text ' Account Name
        ' The list row is rewritten before the store is written, which is why the clone above
        ' exists; the columns are name, server, port, encrypted password, SSL, status, total,
        ' type, folders.
        Form1.ListViewEx2.Items.Item(rowindex).SubItems.Item(1).Text = TextBoxX3.Text 'POP Server Name
        Form1.ListViewEx2.Items.Item(rowindex).SubItems.Item(2).Text = IntegerInput1.Value.ToString 'POP Port
        ' The same key must be passed to Crypto.Decrypt in EditAccount_Load, or the password read
        ' back into TextBoxX2 will not match.
        Dim encryptedpass As String = Crypto.Encrypt(TextBoxX2.Text, "astgd")
        Form1.ListViewEx2.Items.Item(rowindex).SubItems.Item(3).Text = encryptedpass 'Password
        If CheckBoxX1.Checked = True Then 'Is SSL Enabled?
            ' Written as the literal strings "True"/"False" because EditAccount_Load reads this
            ' column back with CBool.
            Form1.ListViewEx2.Items.Item(rowindex).SubItems.Item(4).Text = "True"
        Else
            Form1.ListViewEx2.Items.Item(rowindex).SubItems.Item(4).Text = "False"
        End If
        ' Editing an account resets its status and total columns, so the old counts are not shown
        ' against the new settings.
        Form1.ListViewEx2.Items.Item(rowindex).SubItems.Item(5).Text = "N/A" 'Status
        Form1.ListViewEx2.Items.Item(rowindex).SubItems.Item(6).Text = "N/A" 'Total
        Form1.ListViewEx2.Items.Item(rowindex).SubItems.Item(7).Text = ComboBoxEx1.Items.Item(ComboBoxEx1.SelectedIndex).ToString 'Account Type
        ' Stays empty when the filter is off, so the store receives an empty folder list while the
        ' row shows "All".
        Dim foldersadded As String = ""
        If SwitchButton1.Value = False Then
            Form1.ListViewEx2.Items.Item(rowindex).SubItems.Item(8).Text = "All"
        Else
            ' Joins the selected folder names in list order with "|", e.g. Inbox and Sent become
            ' "Inbox|Sent"; EditAccount_Load splits on the same character.
            For i As Integer = 0 To ListBox1.SelectedIndices.Count - 1
                If foldersadded = "" Then
                    foldersadded = ListBox1.GetItemText(ListBox1.Items(ListBox1.SelectedIndices(i)))
                Else
                    foldersadded = foldersadded & "|" & ListBox1.GetItemText(ListBox1.Items(ListBox1.SelectedIndices(i)))
                End If
            Next
            Form1.ListViewEx2.Items.Item(rowindex).SubItems.Item(8).Text = foldersadded
        End If


        'updating account store.
        If updateaccountstore(TextBoxX1.Text, encryptedpass, TextBoxX3.Text, IntegerInput1.Value.ToString, CheckBoxX1.Checked.ToString, ComboBoxEx1.Items.Item(ComboBoxEx1.SelectedIndex).ToString, foldersadded) = False Then
            ' Puts the saved clone back in place of the edited row and reselects it, so the list
            ' matches the unchanged store record and the dialog stays open.
            Form1.ListViewEx2.Items.Item(rowindex) = oldrow
            oldrow.Selected = True
            Exit Sub
        End If
        MsgBox("Account successfully updated.")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns False only for an OleDbException, after showing its message; other exceptions are
    ''' not caught here.
    ''' </summary>
    Public Function updateaccountstore(ByVal accountname As String, ByVal poppassword As String, ByVal popserver As String, ByVal popport As String, ByVal popssl As String, ByVal acctype As String, ByVal folders As String) As Boolean
        'Updating data to account store; True when the update was written.
        Try
            Dim accountstore As String = My.Settings.AccountStoreConnectionString
            Dim oleDbConn As New OleDb.OleDbConnection(accountstore) 'connecting to AccountStore
            oleDbConn.Open()
            ' The domain saved in Custom1 is the text between the first and any second "@", which
            ' is the value the settings lookup in ButtonX3_Click searches on.
            Dim accountnameparts() As String = accountname.Split("@"c)
            Dim domain As String = accountnameparts(1)
            ' The row is found by AccName, so only the other columns change; IsSystem is always
            ' set to 0 by this update.
            Dim cmdUpdate As String = "UPDATE Table1 SET AccPass=?, Popserver=?, Popport=?, EnableSSL=?, Custom1=?, Custom2=?, Custom3=?, IsSystem=0 WHERE AccName=?" 'UPDATE statement
            Dim oledbcmd As New OleDb.OleDbCommand(cmdUpdate, oleDbConn)
            ' OLE DB binds "?" placeholders by position, so these parameters must be added in the
            ' same order as the placeholders; their names are not used for matching.
            oledbcmd.Parameters.AddWithValue("@AccPass", If(poppassword, ""))
            oledbcmd.Parameters.AddWithValue("@Popserver", If(popserver, ""))
            oledbcmd.Parameters.AddWithValue("@Popport", If(popport, ""))
            oledbcmd.Parameters.AddWithValue("@EnableSSL", If(popssl, ""))
            oledbcmd.Parameters.AddWithValue("@Custom1", If(domain, ""))
            oledbcmd.Parameters.AddWithValue("@Custom2", If(acctype, ""))
            oledbcmd.Parameters.AddWithValue("@Custom3", If(folders, ""))
            oledbcmd.Parameters.AddWithValue("@AccName", accountname)
            oledbcmd.ExecuteNonQuery()
            oleDbConn.Close()
            oleDbConn.Dispose()
            oleDbConn = Nothing
            oledbcmd.Dispose()
            oledbcmd = Nothing
            Return True
        Catch ierror As OleDb.OleDbException
            MsgBox(ierror.Message)
            Return False
        End Try
    End Function

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ''Get values of POPServer, POPPort and EnableSSL from the account store when user clicks on Get Settings button.
        Try
            ' Any exception in this lookup, database or otherwise, is caught below and shown as a
            ' message box.
            If validaccount.IsValidEmailAddress(TextBoxX1.Text) Then 'Checking valid email address
                ''registered domain-----------------------------------------------------
                Dim accountnameparts() As String = TextBoxX1.Text.Split("@"c)
                ' Lower-cased before matching Custom1, so stored domains only match if they were
                ' saved in lower case.
                Dim accdomainname As String = LCase(accountnameparts(1))
                Dim accountstoreconn As String = My.Settings.AccountStoreConnectionString
                Dim oleDbConn As New OleDb.OleDbConnection(accountstoreconn) 'Connect to account store database
                oleDbConn.Open()
                Dim cmdSelect As String = "SELECT  TOP 1 Popserver, Popport, EnableSSL, Custom1 FROM Table1 WHERE Custom1=?" 'Selecting POP/IMAP settings for this domain
                Dim oledbcmd As New OleDb.OleDbCommand(cmdSelect, oleDbConn)
                oledbcmd.Parameters.AddWithValue("@Custom1", accdomainname)
                Dim oledbdread As OleDb.OleDbDataReader
                ' CloseConnection makes closing the reader also close the connection.
                oledbdread = oledbcmd.ExecuteReader(CommandBehavior.CloseConnection)
                oledbdread.Read()
                If oledbdread.HasRows Then
                    TextBoxX3.Text = oledbdread.Item(0).ToString
                    IntegerInput1.Value = CInt(oledbdread.Item(1))
                    CheckBoxX1.Checked = CBool(oledbdread.Item(2))
                    ' The account type follows the server name: a name starting with "pop" selects
                    ' index 1 (POP, as EditAccount_Load maps it), anything else index 0.
                    If LCase(TextBoxX3.Text.Substring(0, 3)) = "pop" Then
                        ComboBoxEx1.SelectedIndex = 1
                    Else
                        ComboBoxEx1.SelectedIndex = 0
                    End If
                    MsgBox("Settings loaded.")
                Else
                    MsgBox("Settings for this domain is not available. Default settings will be loaded." & vbCrLf & "You can directly chat with us and get your email IMAP or POP Settings.")
                    ''default settings-------------------------------------------
                    TextBoxX3.Text = "imap." & accdomainname
                    IntegerInput1.Value = 143
                    CheckBoxX1.Checked = False
                    ComboBoxEx1.SelectedIndex = 0
                End If
                oledbdread.Close()
                oleDbConn.Close()
                oleDbConn.Dispose()
                oleDbConn = Nothing
                oledbcmd.Dispose()
                oledbcmd = Nothing
                ''setting default POP/IMAP settings END
            Else
                MsgBox("You entered an invalid email ID. Please enter a correct email ID and then try again.")
                Exit Sub
            End If

        Catch ierror As Exception
            MsgBox(ierror.Message)
        End Try

    End Sub

    Private Sub SwitchButton1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SwitchButton1.ValueChanged
        'Switch button state changed
        If SwitchButton1.Value = True Then
            ListBox1.Enabled = True
            ButtonX4.Enabled = True
            ButtonX5.Enabled = True
        Else
            ListBox1.Enabled = False
            ButtonX4.Enabled = False
            ButtonX5.Enabled = False
        End If
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        'Add new mailbox folder to the list
        Dim newfolder As String = InputBox("Enter Mailbox name.", "Enter new mailbox name.")
        ' InputBox returns an empty string when the user cancels or enters nothing, so both cases
        ' add nothing.
        If newfolder = "" Then
            Exit Sub
        End If
        Try
            Table2TableAdapter.InsertQuery(newfolder) 'Inserting new mailbox folder to the account store.
            ' Reloading Table2 after the insert lets ListBox1 show the new folder.
            Table2TableAdapter.Fill(DataSet1.Table2)
            Me.Refresh()
        Catch ierror As OleDb.OleDbException
            MsgBox(ierror.Message)
        End Try
    End Sub
    Private Sub ButtonX5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        'Deleting selected mailbox folders from the list
        Dim confirmation As DialogResult
        ' MsgBoxResult.No and DialogResult.No share the value 7, so the conversion compares correctly.
        confirmation = MsgBox("The selected mailbox will be deleted. Continue?", MsgBoxStyle.YesNo)
        If confirmation = DialogResult.No Then
            Exit Sub
        End If

        ' The indices are copied first and the list is only refilled after every delete, so each
        ' index still points at the item that was selected.
        Dim selectedindices As New ArrayList
        Dim i As Integer
        For i = 0 To ListBox1.SelectedItems.Count - 1 'Looping through selected items
            selectedindices.Add(ListBox1.SelectedIndices(i))
        Next
        'Delete from account store on user mailbox.
        For i = 0 To selectedindices.Count - 1
            ' Entries at positions 0 to 11 are skipped, so they are never deleted from the store
            ' even when selected.
            If selectedindices(i) < 12 Then
                Continue For
            End If
            Table2TableAdapter.DeleteQuery(ListBox1.GetItemText(ListBox1.Items(CInt(selectedindices.Item(i)))))
        Next
        Table2TableAdapter.Fill(DataSet1.Table2)
        Me.Refresh()
    End Sub

    Private Sub EditAccount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Table2 must be loaded before the stored folders are reselected below, or FindStringExact
        ' would find nothing.
        Table2TableAdapter.Fill(DataSet1.Table2)

        ' The dialog opens on the queue row selected in the main window, in its column order.
        Dim rowindex As Integer = Form1.ListViewEx2.SelectedIndices.Item(0)
        Dim account As ListViewItem = Form1.ListViewEx2.Items.Item(rowindex)
        TextBoxX1.Text = account.Text
        TextBoxX3.Text = account.SubItems.Item(1).Text
        ' CInt and CBool throw if these columns do not hold a number and "True"/"False", the forms
        ' ButtonX2_Click writes.
        IntegerInput1.Value = CInt(account.SubItems.Item(2).Text)
        TextBoxX2.Text = Crypto.Decrypt(account.SubItems.Item(3).Text, "astgd")
        CheckBoxX1.Checked = CBool(account.SubItems.Item(4).Text)
        ' Only the exact text "POP" selects index 1; any other type falls back to index 0.
        ComboBoxEx1.SelectedIndex = If(account.SubItems.Item(7).Text = "POP", 1, 0)
        ' "All" (or the empty folders of a stored account) means the filter is off; otherwise the
        ' stored folders are selected again.
        Dim folders As String = account.SubItems.Item(8).Text
        ListBox1.ClearSelected()
        SwitchButton1.Value = (folders <> "All" And folders <> "")
        If SwitchButton1.Value = True Then
            For Each folder As String In folders.Split("|"c)
                ' Folder names no longer in Table2 return -1 and are skipped without error.
                Dim i As Integer = ListBox1.FindStringExact(folder)
                If i >= 0 Then ListBox1.SetSelected(i, True)
            Next
        End If
    End Sub
End Class
