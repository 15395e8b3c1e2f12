Public Class Form1
    ' The task in progress: its extractor, whether Stop was asked for, and the queue row it reads.
    Private WithEvents extractor As GetEmailFromAccountPOP
    Private stoptask As Boolean = False
    Private currentrow As ListViewItem
    Private lastnotice As String = ""

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If CheckLicense.Checklicense() = False Then
            FreeVersionNotification.ShowDialog()
        End If
    End Sub

    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        CollectParameters.ShowDialog()
        Dim getbody As Boolean = CollectParameters.CheckBoxX2.Checked
        Dim saveattach As Boolean = CollectParameters.CheckBoxX3.Checked
        Dim attachfolder As String = CollectParameters.TextBoxX1.Text

        ' While the task runs only the Stop tab is shown and the other ways in are disabled;
        ' enableall1 restores them.
        RibbonTabItem1.Visible = False
        RibbonTabItem2.Visible = False
        RibbonTabItem3.Visible = True
        RibbonControl1.SelectFirstVisibleRibbonTab()
        ContextMenuStrip1.Enabled = False
        ContextMenuStrip2.Enabled = False
        ButtonItem1.Enabled = False
        ButtonItem28.Enabled = False
        ButtonItem29.Enabled = False
        Office2007StartButton1.Enabled = False
        stoptask = False

        Dim rows As New List(Of ListViewItem)
        Dim details As New List(Of String)
        For Each row As ListViewItem In ListViewEx2.Items
            rows.Add(row)
            ' user,server,port,password,ssl with the password decrypted.
            details.Add(row.Text & "," & row.SubItems(1).Text & "," & row.SubItems(2).Text & "," & Crypto.Decrypt(row.SubItems(3).Text, "astgd") & "," & row.SubItems(4).Text)
        Next

        Dim worker As New Threading.Thread(Sub() runtask(rows, details, getbody, saveattach, attachfolder))
        worker.IsBackground = True
        worker.Start()
    End Sub

    Private Sub runtask(ByVal rows As List(Of ListViewItem), ByVal details As List(Of String), ByVal getbody As Boolean, ByVal saveattach As Boolean, ByVal attachfolder As String)
        Try
            For i As Integer = 0 To rows.Count - 1
                If stoptask Then Exit For
                currentrow = rows(i)
                lastnotice = ""
                Dim total As Long = New GetCount().Returncount(details(i))
                Me.Invoke(Sub() currentrow.SubItems(6).Text = total.ToString)

                extractor = New GetEmailFromAccountPOP(details(i))
                extractor.getemailbody = getbody
                extractor.saveattachment = saveattach
                extractor.attachdir = attachfolder
                extractor.cancelcurrenttask = stoptask
                extractor.getemailbundle()
                Me.Invoke(Sub() currentrow.SubItems(5).Text = lastnotice)
            Next
        Catch ex As Exception
            Me.Invoke(Sub() currentrow.SubItems(5).Text = ex.Message)
        Finally
            extractor = Nothing
            Me.Invoke(Sub() enableall1())
        End Try
    End Sub

    Private Sub extractor_sendresult(ByVal emaillist As Chilkat.StringArray) Handles extractor.sendresult
        ' The extractor clears the array when this returns, so its records are copied first.
        Dim records As New List(Of String)
        For i As Integer = 0 To emaillist.Count - 1
            records.Add(emaillist.GetString(i))
        Next
        Me.Invoke(Sub()
                      For Each record As String In records
                          ' A record is a line of CSV fields: a quoted field keeps its commas.
                          Using fields As New FileIO.TextFieldParser(New IO.StringReader(record))
                              fields.SetDelimiters(",")
                              fields.TrimWhiteSpace = False
                              ListViewEx1.Items.Add(New ListViewItem(fields.ReadFields()))
                          End Using
                      Next
                  End Sub)
    End Sub

    Private Sub extractor_sendnotice(ByVal noticedetails As String) Handles extractor.sendnotice
        lastnotice = noticedetails
        Me.Invoke(Sub() currentrow.SubItems(5).Text = noticedetails)
    End Sub

    Private Sub extractor_sendprogress(ByVal progress As String) Handles extractor.sendprogress
        Me.Invoke(Sub() currentrow.SubItems(5).Text = "Reading " & progress & "%")
    End Sub

    Private Sub ButtonItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem4.Click
        stoptask = True
        If extractor IsNot Nothing Then extractor.cancelcurrenttask = True
    End Sub

    Private Sub ButtonItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem28.Click
        AddAccount.ShowDialog()
    End Sub

    Private Sub ButtonItem29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem29.Click
        AccountStore.ShowDialog()
    End Sub

    Private Sub ButtonItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem2.Click
        Settings.ShowDialog()
    End Sub

    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click
        Register.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        If ListViewEx2.SelectedItems.Count > 0 Then
            EditAccount.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Asks for the file to save to; an empty string when the dialog is cancelled.
    ''' </summary>
    Private Function askfilename(ByVal filter As String) As String
        SaveFileDialog1.Filter = filter
        SaveFileDialog1.FileName = ""
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Return SaveFileDialog1.FileName
        End If
        Return ""
    End Function

    Private Const textfilter As String = "Text files (*.txt)|*.txt"
    Private Const csvfilter As String = "CSV files (*.csv)|*.csv"
    Private Const excelfilter As String = "Excel files (*.xls)|*.xls"

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim filename As String = askfilename(textfilter)
        If filename <> "" Then SaveList.Savetext(filename)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Dim filename As String = askfilename(csvfilter)
        If filename <> "" Then SaveList.Savecsv(filename)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim filename As String = askfilename(excelfilter)
        If filename <> "" Then SaveList.Saveexcel(filename)
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Dim filename As String = askfilename(textfilter)
        If filename <> "" Then SaveSelList.Savetextsel(filename)
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        Dim filename As String = askfilename(csvfilter)
        If filename <> "" Then SaveSelList.Savecsvsel(filename)
    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        Dim filename As String = askfilename(excelfilter)
        If filename <> "" Then SaveSelList.Saveexcelsel(filename)
    End Sub
End Class
