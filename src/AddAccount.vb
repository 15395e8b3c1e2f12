Public Class AddAccount
    ''' <summary>
    ''' Shared validator, used only by ButtonX3_Click to check the email address before its domain
    ''' is looked up.
    ''' </summary>
    Dim validaccount As New ValidateAccount

    ''' <summary>
    ''' Switches the main form back to its second tab and closes this dialog without saving
    ''' anything.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Form1.TabControl1.SelectedTab = Form1.TabItem2
        Me.Close()
    End Sub

    ''' <summary>
    ''' The checks run in this order: email, port, server, password, then mailbox filter. The first
    ''' one that fails shows a message and exits before anything is added. On success, a row goes to
    ''' Form1.ListViewEx2 first and the same account is then written to the store.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' The account store keeps the part after "@" as the account's domain.
        If (Not Me.Textboxx1.Text.Contains("@")) Then
            MsgBox("You entered an invalid email ID. Please enter a correct email ID and then try again.")
            Exit Sub
        End If

        ' The empty Then branch means any positive value passes. Zero or a negative port stops the
        ' save.
        If (IntegerInput1.Value > 0) Then

        Else
            MsgBox("You must enter a valid port number.")
            Exit Sub
        End If

        If TextBoxX3.Text IsNot Nothing Then
            If (Not String.IsNullOrEmpty(TextBoxX3.Text)) Then

            Else
                MsgBox("Please enter a POP Server name for your mail account.")
                Exit Sub
            End If
        End If

        If TextBoxX2.Text IsNot Nothing Then
            If (Not String.IsNullOrEmpty(TextBoxX2.Text)) Then

            Else
                MsgBox("Please enter your password for this account.")
                Exit Sub
            End If
        End If

        'Check if Mail filter is enabled to insert selected mailboxes
        If (SwitchButton1.Value) Then

            ' With the filter on, at least one mailbox must be selected, because the folder list
            ' built below would otherwise be empty.
            If (ListBox1.SelectedItems.Count = 0) Then
                MsgBox("Mailbox filter is On but there is no mailbox selected. You must select at least one mailbox from the list. Or turn off the mailbox filter.")
                Exit Sub
            End If
        End If

        ' Row columns in order are name, server, port, encrypted password, SSL flag, two fixed
        ' "N/A" columns, account type and folders. Code reading ListViewEx2 depends on this order.
        Form1.ListViewEx2.Items.Add(Me.Textboxx1.Text)
        Dim itemindex As Integer
        itemindex = Form1.ListViewEx2.Items.Count - 1
        Form1.ListViewEx2.Items.Item(itemindex).SubItems.Add(Me.TextBoxX3.Text)
        Form1.ListViewEx2.Items.Item(itemindex).SubItems.Add(Me.IntegerInput1.Value.ToString)
        Dim encryptedpassword As String
        ' The same Crypto.Encrypt result is used for the list row and passed to
        ' Insertaccountstore.
        encryptedpassword = Crypto.Encrypt(Me.TextBoxX2.Text, "astgd")
        Form1.ListViewEx2.Items.Item(itemindex).SubItems.Add(encryptedpassword)
        If (Me.CheckBoxX1.Checked) Then
            Form1.ListViewEx2.Items.Item(itemindex).SubItems.Add("True")
        Else
            Form1.ListViewEx2.Items.Item(itemindex).SubItems.Add("False")
        End If

        Form1.ListViewEx2.Items.Item(itemindex).SubItems.Add("N/A")
        Form1.ListViewEx2.Items.Item(itemindex).SubItems.Add("N/A")
        ' The account type is the text of the selected combo item. AddAccount_Load sets the index
        ' to 0, so an entry is selected when this runs.
        Form1.ListViewEx2.Items.Item(itemindex).SubItems.Add(Me.ComboBoxEx1.Items(Me.ComboBoxEx1.SelectedIndex).ToString)
        ' This stays empty when the filter is off, so the store receives "" while the row shows
        ' "All".
        Dim selectedfolders As String = ""
        If (SwitchButton1.Value = False) Then

            Form1.ListViewEx2.Items.Item(itemindex).SubItems.Add("All")
        Else

            Dim i As Integer
            ' Joins the selected mailbox names with "|" in list order. For example, selecting
            ' "Inbox" and then "Work" gives "Inbox|Work".
            For i = 0 To Me.ListBox1.SelectedIndices.Count - 1


                If (selectedfolders = "") Then

                    selectedfolders = Me.ListBox1.GetItemText(Me.ListBox1.Items.Item(ListBox1.SelectedIndices(i)))

                Else
                    selectedfolders = selectedfolders & "|" & Me.ListBox1.GetItemText(Me.ListBox1.Items.Item(ListBox1.SelectedIndices(i)))
                End If

            Next

            Form1.ListViewEx2.Items.Item(itemindex).SubItems.Add(selectedfolders)
        End If
        ' Uses the default optionalmsg of True, so a database error is shown to the user before
        ' the row is taken back out.
        If (Not Insertaccountstore(Me.Textboxx1.Text, encryptedpassword, Me.TextBoxX3.Text, Me.IntegerInput1.Value.ToString, Me.CheckBoxX1.Checked.ToString, Me.ComboBoxEx1.Items(Me.ComboBoxEx1.SelectedIndex).ToString, selectedfolders)) Then
            ' The store refused the account, so the queue does not keep it either.
            Form1.ListViewEx2.Items.RemoveAt(itemindex)
            Exit Sub
        End If
        MsgBox("Account successfully added.")
        ' Clears the fields for another entry, while the port, account type and mailbox selection
        ' keep their values. Setting SwitchButton1 to False disables the list again through
        ' SwitchButton1_ValueChanged.
        Me.Textboxx1.Text = ""
        Me.TextBoxX2.Text = ""
        Me.TextBoxX3.Text = ""
        Me.CheckBoxX1.Checked = False
        Me.SwitchButton1.Value = False
    End Sub

    ''' <summary>Stores the account; True when it was stored.</summary>
    Public Function Insertaccountstore(ByVal accountname As String, ByVal poppassword As String, ByVal popserver As String, ByVal popport As String, ByVal popssl As String, ByVal acctype As String, ByVal folders As String, Optional ByVal optionalmsg As Boolean = True) As Boolean
        ' Only OleDbException is caught. It yields False, with its message shown when optionalmsg
        ' is True, and any other exception reaches the caller.
        Try
            Dim constring As String = My.Settings.AccountStoreConnectionString
            Dim conn As New OleDb.OleDbConnection(constring)
            conn.Open()
            ' Index 1 is the text after the first "@", so "a@b@c" gives "b"; a name with no "@"
            ' throws IndexOutOfRangeException, which this Catch does not handle (ButtonX2_Click
            ' refuses such a name).
            Dim domain As String = accountname.Split("@"c)(1)
            ' The ? markers are filled by position, not by name, so the AddWithValue calls below
            ' must stay in the same order as this column list. IsSystem is fixed at 0 for every
            ' account added here.
            Dim sqlquery = "INSERT INTO Table1 (AccName, AccPass, Popserver, Popport, EnableSSL, Custom1, Custom2, Custom3, IsSystem) VALUES (?,?,?,?,?,?,?,?,0)"
            Dim cmd As New OleDb.OleDbCommand(sqlquery, conn)
            cmd.Parameters.AddWithValue("AccName", accountname)
            cmd.Parameters.AddWithValue("AccPass", poppassword)
            cmd.Parameters.AddWithValue("Popserver", popserver)
            cmd.Parameters.AddWithValue("Popport", popport)
            cmd.Parameters.AddWithValue("EnableSSL", popssl)
            ' Custom1 is the column that ButtonX3_Click searches when looking up settings by
            ' domain.
            cmd.Parameters.AddWithValue("Custom1", domain)
            cmd.Parameters.AddWithValue("Custom2", acctype)
            cmd.Parameters.AddWithValue("Custom3", folders)
            cmd.ExecuteNonQuery()
            conn.Close()
            conn.Dispose()
            conn = Nothing
            cmd.Dispose()
            cmd = Nothing
            Return True
        Catch ex As OleDb.OleDbException
            If (optionalmsg = True) Then
                MsgBox(ex.Message)
            End If
            Return False
        End Try
    End Function
    Private Sub AddAccount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loads DataSet1.Table2, the mailbox table that ButtonX4_Click and ButtonX5_Click insert
        ' into and delete from.
        Me.Table2TableAdapter.Fill(Me.DataSet1.Table2)

        ' Starting at index 0 lets the click handlers read ComboBoxEx1.SelectedIndex directly.
        Me.ComboBoxEx1.SelectedIndex = 0
        Me.Textboxx1.Text = ""
        Me.SwitchButton1.Value = False
        Me.Textboxx1.Focus()
    End Sub

    ''' <summary>
    ''' Fills the server, port, SSL and type fields from the first store row whose domain matches
    ''' the entered address. It reads only and never writes to the store.
    ''' </summary>
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Try
            If (validaccount.IsValidEmailAddress(Me.Textboxx1.Text)) Then
                Dim username As String = Me.Textboxx1.Text
                Dim parts As String() = username.Split("@"c)
                ' The domain is lowercased before the query, so the lookup compares lowercase
                ' text.
                Dim domainname As String = LCase(parts(1))

                Dim constring As String = My.Settings.AccountStoreConnectionString
                Dim conn As New OleDb.OleDbConnection(constring)
                conn.Open()
                Dim sqlquery As String = "SELECT  TOP 1 Popserver, Popport, EnableSSL, Custom1 FROM Table1 WHERE Custom1=?"
                Dim cmd As New OleDb.OleDbCommand(sqlquery, conn)
                cmd.Parameters.AddWithValue("Custom1", domainname)
                ' CloseConnection ties the connection to the reader, so r.Close also closes conn.
                Dim r As OleDb.OleDbDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
                ' When HasRows is true after this Read, the first matching row is current and its
                ' columns can be read.
                r.Read()
                If (r.HasRows) Then
                    Me.TextBoxX3.Text = r(0).ToString
                    Me.IntegerInput1.Value = CInt(r(1))
                    Me.CheckBoxX1.Checked = CBool(r(2))
                    ' A server name starting with "pop" in any case selects type index 1, and
                    ' anything else selects index 0. For example, "pop.mail.test" gives 1 and
                    ' "imap.mail.test" gives 0.
                    If (LCase(Me.TextBoxX3.Text.Substring(0, 3)) = "pop") Then
                        Me.ComboBoxEx1.SelectedIndex = 1
                    Else
                        Me.ComboBoxEx1.SelectedIndex = 0
                    End If
                    MsgBox("Settings loaded.")
                Else
                    MsgBox("Settings for this domain is not available. Default settings will be loaded." & ControlChars.NewLine & _
                           "You can directly chat with us and get your email IMAP or POP Settings.")
                    Me.TextBoxX3.Text = "imap." & domainname
                    Me.IntegerInput1.Value = 143
                    Me.CheckBoxX1.Checked = False
                    Me.ComboBoxEx1.SelectedIndex = 0
                End If
                r.Close()

                conn.Close()
                conn.Dispose()
                conn = Nothing
                cmd.Dispose()
                cmd = Nothing
            Else
                MsgBox("You entered an invalid email ID. Please enter a correct email ID and then try again.")
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub LabelX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelX7.Click

    End Sub

    Private Sub GroupPanel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupPanel2.Click

    End Sub

    ''' <summary>
    ''' Enables the mailbox list and its add and delete buttons only while the filter switch is on.
    ''' </summary>
    Private Sub SwitchButton1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SwitchButton1.ValueChanged
        If (SwitchButton1.Value = True) Then
            ListBox1.Enabled = True
            Me.ButtonX4.Enabled = True
            Me.ButtonX5.Enabled = True
        Else
            ListBox1.Enabled = False
            Me.ButtonX4.Enabled = False
            Me.ButtonX5.Enabled = False
        End If
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        'Adding new folders to the list
        Dim newfolder As String
        ' InputBox returns an empty string on Cancel, so both Cancel and blank input exit without
        ' touching the database.
        newfolder = InputBox("Enter Mailbox name.", "Enter new mailbox name.")
        If (newfolder = "") Then
            Exit Sub
        End If

        Try
            Me.Table2TableAdapter.InsertQuery(newfolder)
            ' Refills the table after the insert so the new mailbox shows in the list.
            Me.Table2TableAdapter.Fill(Me.DataSet1.Table2)
            Me.Refresh()
        Catch ex As OleDb.OleDbException
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        Dim confirmation As DialogResult
        ' Only a No answer stops the deletion.
        confirmation = MsgBox("The selected mailbox will be deleted. Continue?", MsgBoxStyle.YesNo)
        If (confirmation = DialogResult.No) Then
            Exit Sub
        End If

        'Delete the selected mailboxes
        Dim selectedindices As New ArrayList
        Dim index As Integer
        For index = 0 To ListBox1.SelectedItems.Count - 1
            selectedindices.Add(ListBox1.SelectedIndices(index))
        Next
        Dim folder As String
        For index = 0 To selectedindices.Count - 1
            ' Entries at indices below 12 are never deleted. Only selected items from index 12 on
            ' are passed to DeleteQuery.
            If (selectedindices.Item(index) < 12) Then
                Continue For
            End If
            folder = ListBox1.GetItemText(Me.ListBox1.Items.Item(selectedindices.Item(index)))
            Me.Table2TableAdapter.DeleteQuery(folder)
        Next
        ' A single refill after all the deletions brings the list in line with the table.
        Me.Table2TableAdapter.Fill(Me.DataSet1.Table2)
        Me.Refresh()
    End Sub
End Class
