''' <summary>
''' Accounts added, edited and kept in the account store, reached from the main window as a user
''' reaches them. Each test gets a fresh store, an empty queue and new dialogs.
''' </summary>
Public Class AccountTests
    Implements IDisposable

    Private ReadOnly main As Form1
    Private ReadOnly secret As String = Crypto.Encrypt("secret", "astgd")
    Private ReadOnly annRow As String() = {"ann@example.org", "pop.example.org", "995", secret, "True", "N/A", "N/A", "POP", "Inbox|Sent"}

    Public Sub New()
        Store.Fresh()
        main = ShowMain()
        ' The queue list is usable (its rows selectable) on the accounts tab.
        Run(Sub()
                main.TabControl1.SelectedTab = main.TabItem2
                main.ListViewEx2.Items.Clear()
            End Sub)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Run(Sub() Application.OpenForms.Cast(Of Form)().Where(Function(x) TypeOf x Is AddAccount OrElse TypeOf x Is EditAccount OrElse TypeOf x Is AccountStore).ToList().ForEach(Sub(f) f.Close()))
        Run(Sub()
                main.ListViewEx2.Items.Clear()
                Global.ExtractAnyMail.My.MyProject.Forms.AddAccount = Nothing
                Global.ExtractAnyMail.My.MyProject.Forms.EditAccount = Nothing
                Global.ExtractAnyMail.My.MyProject.Forms.AccountStore = Nothing
            End Sub)
    End Sub

    ''' <summary>Clicks the button as an action of its own, which may open modal boxes.</summary>
    Private Sub Press(ByVal button As Button)
        Post(Sub() button.PerformClick())
    End Sub

    Private Function OpenAdd() As AddAccount
        Post(Sub() main.ButtonItem28.PerformClick())
        Return WaitForm(Of AddAccount)()
    End Function

    Private Function QueueRow(ByVal i As Integer) As String()
        Return Run(Function() main.ListViewEx2.Items(i).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray())
    End Function

    Private Function Stored(ByVal name As String) As DataSet1.Table1Row
        Dim t As New DataSet1.Table1DataTable
        Run(Function() New DataSet1TableAdapters.Table1TableAdapter().Fill(t))
        Return t.FindByAccName(name)
    End Function

    Private Function StoredFolders() As String()
        Dim t As New DataSet1.Table2DataTable
        Run(Function() New DataSet1TableAdapters.Table2TableAdapter().Fill(t))
        Return t.Rows.Cast(Of DataSet1.Table2Row)().Select(Function(r) r.MailboxName).ToArray()
    End Function

    ''' <summary>Puts ann@example.org (folders Inbox|Sent) into the store, as the program stores it.</summary>
    Private Sub StoreAnn()
        Run(Sub()
                Using a As New AddAccount
                    a.Insertaccountstore("ann@example.org", secret, "pop.example.org", "995", "True", "POP", "Inbox|Sent")
                End Using
            End Sub)
    End Sub

    ''' <summary>Queues the rows, selects the last and opens Edit Account from the queue's context menu.</summary>
    Private Function OpenEdit(ByVal ParamArray rows As String()()) As EditAccount
        Run(Sub()
                For Each row As String() In rows
                    main.ListViewEx2.Items.Add(New ListViewItem(row)).Selected = (row Is rows.Last())
                Next
            End Sub)
        Post(Sub() main.ToolStripMenuItem7.PerformClick())
        Return WaitForm(Of EditAccount)()
    End Function

    ''' <summary>Presses the dialog's ButtonX2 with each bad input in turn, the rest valid, and returns the messages.</summary>
    Private Function Refusals(ByVal dialog As Form) As String()
        Dim c As Func(Of String, Object) = Function(name) dialog.Controls.Find(name, True)(0)
        Dim bad As Action() = {Sub() c("IntegerInput1").Value = 0, Sub() c("TextBoxX3").Text = "", Sub() c("TextBoxX2").Text = "", Sub() c("SwitchButton1").Value = True}
        Return bad.Select(Function(change)
                              Run(Sub()
                                      c("TextBoxX2").Text = "pw"
                                      c("TextBoxX3").Text = "pop.example.org"
                                      c("IntegerInput1").Value = 110
                                      c("SwitchButton1").Value = False
                                      c("ListBox1").ClearSelected()
                                      change()
                                  End Sub)
                              Press(c("ButtonX2"))
                              Return Answer()
                          End Function).ToArray()
    End Function

    Private ReadOnly refused As String() = {"You must enter a valid port number.", "Please enter a POP Server name for your mail account.", "Please enter your password for this account.", "Mailbox filter is On but there is no mailbox selected. You must select at least one mailbox from the list. Or turn off the mailbox filter."}

    <Fact>
    Public Sub AddAccountJoinsTheQueueAndTheStoreOnce()
        Dim add As AddAccount = OpenAdd()
        Run(Sub()
                add.Textboxx1.Text = "ann@example.org"
                add.TextBoxX2.Text = "secret"
                add.TextBoxX3.Text = "pop.example.org"
                add.IntegerInput1.Value = 995
                add.CheckBoxX1.Checked = True
                add.ComboBoxEx1.SelectedIndex = 1
                add.SwitchButton1.Value = True
                add.ListBox1.SetSelected(0, True)
                add.ListBox1.SetSelected(1, True)
            End Sub)
        Press(add.ButtonX2)
        Assert.Equal("Account successfully added.", Answer())
        Assert.Equal(annRow, QueueRow(0))
        Dim row As DataSet1.Table1Row = Stored("ann@example.org")
        Assert.Equal({secret, "pop.example.org", "995", "True", "example.org", "POP", "Inbox|Sent"}, {row.AccPass, row.Popserver, row.Popport, row.EnableSSL, row.Custom1, row.Custom2, row.Custom3})
        Assert.Equal({"", "", "", "False", "False"}, Run(Function() {add.Textboxx1.Text, add.TextBoxX2.Text, add.TextBoxX3.Text, add.CheckBoxX1.Checked.ToString, add.SwitchButton1.Value.ToString}))

        Dim addnamed As Func(Of String, String) = Function(name)
                                                     Run(Sub()
                                                             add.Textboxx1.Text = name
                                                             add.TextBoxX2.Text = "other"
                                                             add.TextBoxX3.Text = "mail.example.org"
                                                         End Sub)
                                                     Press(add.ButtonX2)
                                                     Return Answer()
                                                 End Function
        ' Filter off: the queue shows "All".
        Assert.Equal("Account successfully added.", addnamed("joe@example.org"))
        Assert.Equal("All", QueueRow(1)(8))
        ' The same name again: the store refuses it, so it is not queued and no success is shown.
        Assert.StartsWith("The value is already in the account store", addnamed("ann@example.org"))
        Assert.Equal(2, Run(Function() main.ListViewEx2.Items.Count))
        Assert.Equal("pop.example.org", Stored("ann@example.org").Popserver)
    End Sub

    <Fact>
    Public Sub AddAccountRefusesBadInput()
        Dim add As AddAccount = OpenAdd()
        Run(Sub() add.Textboxx1.Text = "ann@example.org")
        Assert.Equal(refused, Refusals(add))
        ' A name with no "@" has no domain for the store.
        Run(Sub()
                add.SwitchButton1.Value = False
                add.Textboxx1.Text = "ann"
            End Sub)
        Press(add.ButtonX2)
        Assert.Equal("You entered an invalid email ID. Please enter a correct email ID and then try again.", Answer())
        Assert.Equal(0, Run(Function() main.ListViewEx2.Items.Count))
        Assert.Null(Stored("ann@example.org"))
    End Sub

    <Fact>
    Public Sub ExitShowsTheAccountsTab()
        Dim add As AddAccount = OpenAdd()
        Run(Sub() main.TabControl1.SelectedTab = main.TabItem1)
        Run(Sub() add.ButtonX1.PerformClick())
        WaitUntil(Function() Not add.Visible)
        Assert.Same(Run(Function() main.TabItem2), Run(Function() main.TabControl1.SelectedTab))
    End Sub

    <Fact>
    Public Sub GetSettingsLoadsStoredOrDefaultSettings()
        Dim add As AddAccount = OpenAdd()
        Dim settings As Func(Of Object()) = Function() {add.TextBoxX3.Text, add.IntegerInput1.Value, add.CheckBoxX1.Checked, add.ComboBoxEx1.SelectedIndex}
        Run(Sub() add.Textboxx1.Text = "joe@gmail.com")
        Press(add.ButtonX3)
        Assert.Equal("Settings loaded.", Answer())
        Assert.Equal(New Object() {"pop.gmail.com", 995, True, 1}, Run(settings))

        Run(Sub() add.Textboxx1.Text = "joe@example.org")
        Press(add.ButtonX3)
        Assert.StartsWith("Settings for this domain is not available.", Answer())
        Assert.Equal(New Object() {"imap.example.org", 143, False, 0}, Run(settings))

        Run(Sub() add.Textboxx1.Text = "joe@example")
        Press(add.ButtonX3)
        Assert.Equal("You entered an invalid email ID. Please enter a correct email ID and then try again.", Answer())
    End Sub

    <Fact>
    Public Sub MailboxFoldersAreAddedAndDeletedPastTheFirstTwelve()
        Dim add As AddAccount = OpenAdd()
        Dim usable As Func(Of Boolean()) = Function() {add.ListBox1.Enabled, add.ButtonX4.Enabled, add.ButtonX5.Enabled}
        Assert.Equal({False, False, False}, Run(usable))
        Run(Sub() add.SwitchButton1.Value = True)
        Assert.Equal({True, True, True}, Run(usable))

        Press(add.ButtonX4)
        AnswerInput("Work")
        Assert.Equal(13, Run(Function() add.ListBox1.Items.Count))
        Assert.Equal("Work", StoredFolders()(12))
        Press(add.ButtonX4)
        AnswerInput("Inbox")
        Assert.StartsWith("The value is already in the account store", Answer())

        For Each reply As String In {"No", "Yes"}
            Run(Sub()
                    add.ListBox1.ClearSelected()
                    add.ListBox1.SetSelected(0, True)
                    add.ListBox1.SetSelected(12, True)
                End Sub)
            Press(add.ButtonX5)
            Assert.Equal("The selected mailbox will be deleted. Continue?", Answer(reply))
            Assert.Equal(If(reply = "No", 13, 12), StoredFolders().Length)
        Next
        Assert.Equal(12, Run(Function() add.ListBox1.Items.Count))
        Assert.Equal("Inbox", StoredFolders()(0))

        Run(Sub() add.SwitchButton1.Value = False)
        Assert.Equal({False, False, False}, Run(usable))
    End Sub

    <Fact>
    Public Sub EditAccountOpensOnTheSelectedRowAndUpdatesIt()
        StoreAnn()
        Dim bob As String() = {"bob@example.net", "127.0.0.1", "110", Crypto.Encrypt("bobpass", "astgd"), "False", "N/A", "N/A", "IMAP", "All"}
        Dim edit As EditAccount = OpenEdit(bob, annRow)
        Assert.Equal(New Object() {"ann@example.org", "pop.example.org", 995, "secret", True, 1, True, "Inbox|Sent"},
                     Run(Function() New Object() {edit.TextBoxX1.Text, edit.TextBoxX3.Text, edit.IntegerInput1.Value, edit.TextBoxX2.Text, edit.CheckBoxX1.Checked, edit.ComboBoxEx1.SelectedIndex, edit.SwitchButton1.Value,
                                                  String.Join("|", edit.ListBox1.SelectedIndices.Cast(Of Integer)().Select(Function(i) edit.ListBox1.GetItemText(edit.ListBox1.Items(i))))}))

        Run(Sub()
                edit.TextBoxX3.Text = "mail.example.org"
                edit.IntegerInput1.Value = 143
                edit.TextBoxX2.Text = "newpass"
                edit.CheckBoxX1.Checked = False
                edit.ComboBoxEx1.SelectedIndex = 0
                edit.ListBox1.ClearSelected()
                edit.ListBox1.SetSelected(2, True)
            End Sub)
        Press(edit.ButtonX2)
        Assert.Equal("Account successfully updated.", Answer())
        WaitUntil(Function() Not edit.Visible)
        Dim newpass As String = Crypto.Encrypt("newpass", "astgd")
        Assert.Equal({"ann@example.org", "mail.example.org", "143", newpass, "False", "N/A", "N/A", "IMAP", "Drafts"}, QueueRow(1))
        Assert.Equal(bob, QueueRow(0))
        Dim row As DataSet1.Table1Row = Stored("ann@example.org")
        Assert.Equal({newpass, "mail.example.org", "143", "False", "IMAP", "Drafts"}, {row.AccPass, row.Popserver, row.Popport, row.EnableSSL, row.Custom2, row.Custom3})
    End Sub

    <Fact>
    Public Sub EditAccountRefusesBadInput()
        StoreAnn()
        Assert.Equal(refused, Refusals(OpenEdit(annRow)))
        Assert.Equal(annRow, QueueRow(0))
        Assert.Equal("pop.example.org", Stored("ann@example.org").Popserver)
    End Sub

    <Fact>
    Public Sub AccountStoreListsSearchesAndQueuesStoredAccounts()
        StoreAnn()
        Run(Sub()
                Using a As New AddAccount
                    a.Insertaccountstore("x%[1]*@example.org", secret, "pop.example.org", "110", "False", "POP", "")
                    a.Insertaccountstore("o'neil@example.org", secret, "pop.example.org", "110", "False", "POP", "")
                End Using
            End Sub)
        Post(Sub() main.ButtonItem29.PerformClick())
        Dim st As AccountStore = WaitForm(Of AccountStore)()
        Dim names As Func(Of String()) = Function() st.DataGridViewX1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(1).Value)).ToArray()
        Dim accounts As String() = {"ann@example.org", "x%[1]*@example.org", "o'neil@example.org"}
        Assert.Equal(accounts, Run(names))

        ' "o" is in every name, the system rows' too; the last search leaves ann first.
        For Each search As String() In {({"%", "x%[1]*@example.org"}), ({"[", "x%[1]*@example.org"}), ({"'n", "o'neil@example.org"}), {"o"}.Concat(accounts).ToArray()}
            Run(Sub()
                    st.TextBoxX1.Text = search(0)
                    st.ButtonX1.PerformClick()
                End Sub)
            Assert.Equal(search.Skip(1), Run(names))
        Next

        ' The link cell of the first row queues that account.
        Post(Sub() GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(st.DataGridViewX1, {New DataGridViewCellEventArgs(0, 0)}))
        Assert.Equal("Successfully added for extraction.", Answer())
        Assert.Equal(annRow, QueueRow(0))

        Run(Sub() Click(st, "X"))
        Assert.Equal("", Run(Function() st.TextBoxX1.Text))
    End Sub
End Class
