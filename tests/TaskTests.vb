''' <summary>
''' The task: Start Task, the options dialog, the queued accounts read from the local Dovecot, the
''' results list, Stop, and the window's idle state afterwards.
''' </summary>
Public Class TaskTests
    Implements IDisposable

    Private Const Alice As String = "alice@example.test"
    Private Const Bob As String = "bob@example.test"
    Private Const Carol As String = "carol@example.test"
    ''' <summary>Served on port 1110 only (.ci/dovecot).</summary>
    Private Const Dave As String = "dave@example.test"
    Private ReadOnly main As Form1

    Public Sub New()
        main = ShowMain()
        ClearLists()
        ' The task reads these settings; other tests may have changed them (factory values here).
        Dim settings = Global.ExtractAnyMail.My.MySettings.Default
        settings.proxy = False
        settings.connectiontimeout = 30
        settings.readtimeout = 30
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        WaitUntil(Function() main.ButtonItem1.Enabled, 60)
        ClearLists()
    End Sub

    Private Sub ClearLists()
        Run(Sub()
                main.ListViewEx1.Items.Clear()
                main.ListViewEx2.Items.Clear()
            End Sub)
    End Sub

    ''' <summary>Empties the user's mailbox and writes the messages (LF line ends) into new/.</summary>
    Private Shared Sub Mailbox(ByVal user As String, ByVal ParamArray messages() As String)
        Dim maildir As String = "/tmp/eam-mail/" & user & "/Maildir/"
        For Each f As String In Directory.GetFiles(maildir & "new").Concat(Directory.GetFiles(maildir & "cur"))
            File.Delete(f)
        Next
        For i As Integer = 0 To messages.Length - 1
            File.WriteAllText(maildir & "new/" & (i + 1000).ToString() & ".eam.test", messages(i).Replace(vbLf, vbCrLf))
        Next
    End Sub

    ''' <summary>Queues an account as AddAccount does: name, server, port, encrypted password, SSL,
    ''' status, total, type, folders.</summary>
    Private Function Queue(ByVal user As String, ByVal pass As String, Optional ByVal port As String = "110", Optional ByVal ssl As String = "False") As ListViewItem
        Return Run(Function() main.ListViewEx2.Items.Add(New ListViewItem({user, "127.0.0.1", port, Crypto.Encrypt(pass, "astgd"), ssl, "N/A", "N/A", "POP", "All"})))
    End Function

    ''' <summary>Start Task, choose the options, Proceed.</summary>
    Private Sub StartTask(ByVal body As Boolean, Optional ByVal attachdir As String = Nothing)
        Run(Sub() main.RibbonControl1.SelectedRibbonTabItem = main.RibbonTabItem1)
        Post(Sub() main.ButtonItem1.PerformClick())
        Dim options As CollectParameters = WaitForm(Of CollectParameters)()
        Run(Sub()
                If body Then options.CheckBoxX2.Checked = True Else options.CheckBoxX1.Checked = True
                options.CheckBoxX3.Checked = attachdir IsNot Nothing
                If attachdir IsNot Nothing Then options.TextBoxX1.Text = attachdir
                Click(options, "Proceed")
            End Sub)
    End Sub

    ''' <summary>Waits until the task is over (it has set the first account's Total and the window is
    ''' idle again) and returns the results rows, columns joined by "|".</summary>
    Private Function Results() As List(Of String)
        WaitUntil(Function() main.ButtonItem1.Enabled AndAlso main.ListViewEx2.Items(0).SubItems(6).Text <> "N/A", 60)
        Return Run(Function() main.ListViewEx1.Items.Cast(Of ListViewItem)().Select(Function(r) String.Join("|", r.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))).ToList())
    End Function

    Private Function Cell(ByVal row As ListViewItem, ByVal index As Integer) As String
        Return Run(Function() row.SubItems(index).Text)
    End Function

    <Fact>
    Public Sub HeadersOnlyListsSenderToAndCcOfEveryMessageOfEachAccount()
        Mailbox(Alice, "From: Ann Lee <ann@example.org>
To: alice@example.test
Cc: Carl <carl@example.net>
Subject: Hello

Write to joe@example.net
", "From: dan@example.com
To: Alice <alice@example.test>, Eve <eve@example.com>
Subject: Plans

nothing
")
        Mailbox(Bob, "From: Fay <fay@example.org>
To: bob@example.test
Subject: Ping

see sam@example.org
")
        Mailbox(Dave, "From: gus@example.org
To: dave@example.test
Subject: Port

x
")
        Mailbox(Carol, "From: ""Lee, Hal"" <hal@example.org>
To: carol@example.test
Subject: Lunch, Friday

x
")
        Dim a As ListViewItem = Queue(Alice, "alicepass")
        ' SSL from the start (POP3S), for the messages and their Total alike.
        Dim b As ListViewItem = Queue(Bob, "bobpass", "1995", "True")
        ' Total, too, is counted on the account's own port.
        Dim d As ListViewItem = Queue(Dave, "davepass", "1110")
        ' A password, a name and a subject may hold a comma.
        Dim c As ListViewItem = Queue(Carol, "carol,pass")
        StartTask(False)
        Dim rows As List(Of String) = Results()
        rows.Sort(StringComparer.Ordinal)
        Assert.Equal({"alice@example.test|Alice|Plans|alice@example.test|Inbox",
                      "alice@example.test||Hello|alice@example.test|Inbox",
                      "ann@example.org|Ann Lee|Hello|alice@example.test|Inbox",
                      "bob@example.test||Ping|bob@example.test|Inbox",
                      "carl@example.net|Carl|Hello|alice@example.test|Inbox",
                      "carol@example.test||Lunch, Friday|carol@example.test|Inbox",
                      "dan@example.com||Plans|alice@example.test|Inbox",
                      "dave@example.test||Port|dave@example.test|Inbox",
                      "eve@example.com|Eve|Plans|alice@example.test|Inbox",
                      "fay@example.org|Fay|Ping|bob@example.test|Inbox",
                      "gus@example.org||Port|dave@example.test|Inbox",
                      "hal@example.org|Lee, Hal|Lunch, Friday|carol@example.test|Inbox"}, rows)
        Assert.Equal("2", Cell(a, 6))
        Assert.Equal("alice@example.test: 2 email(s) found in Inbox", Cell(a, 5))
        Assert.Equal("1", Cell(b, 6))
        Assert.Equal("bob@example.test: 1 email(s) found in Inbox", Cell(b, 5))
        Assert.Equal("1", Cell(d, 6))
        Assert.Equal("1", Cell(c, 6))
    End Sub

    <Fact>
    Public Sub BodyOptionAddsTheAddressesWrittenInTheBodies()
        Mailbox(Alice, "From: ann@example.org
To: alice@example.test
Subject: Lists

Write to joe@example.net or sam@example.org, not JOE@example.net again.
")
        Dim a As ListViewItem = Queue(Alice, "alicepass")
        StartTask(True)
        Dim rows As List(Of String) = Results()
        rows.Sort(StringComparer.Ordinal)
        Assert.Equal({"alice@example.test||Lists|alice@example.test|Inbox",
                      "ann@example.org||Lists|alice@example.test|Inbox",
                      "joe@example.net||Lists|alice@example.test|Inbox",
                      "sam@example.org||Lists|alice@example.test|Inbox"}, rows)
        ' The reading progress shown meanwhile gives way to the account's notice at its end.
        Assert.Equal("alice@example.test: 1 email(s) found in Inbox", Cell(a, 5))
    End Sub

    <Fact>
    Public Sub AttachmentsAreSavedInTheChosenFolder()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "eam-attach-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Mailbox(Alice, "From: ann@example.org
To: alice@example.test
Subject: Report
MIME-Version: 1.0
Content-Type: multipart/mixed; boundary=""b1""

--b1
Content-Type: text/plain

See the files.
--b1
Content-Type: text/plain; name=""notes.txt""
Content-Disposition: attachment; filename=""notes.txt""

quarterly numbers
--b1
Content-Type: application/octet-stream
Content-Disposition: attachment; filename=""data.bin""
Content-Transfer-Encoding: base64

AAEC/w==
--b1--
")
        Queue(Alice, "alicepass")
        StartTask(False, folder)
        Results()
        Assert.Equal("quarterly numbers", File.ReadAllText(Path.Combine(folder, "notes.txt")).TrimEnd())
        Assert.Equal(New Byte() {0, 1, 2, 255}, File.ReadAllBytes(Path.Combine(folder, "data.bin")))
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub StopEndsTheTaskAndRestoresTheWindow()
        ' Twenty messages of about 1 MB: the bodies take a while to read.
        Dim filler As String = String.Concat(Enumerable.Repeat("some words" & vbLf, 100000))
        Mailbox(Bob, Enumerable.Range(1, 20).Select(Function(n) "From: s" & n & "@example.org
To: bob@example.test
Subject: M" & n & "

body" & n & "@example.net
" & filler).ToArray())
        Queue(Bob, "bobpass")
        Dim second As ListViewItem = Queue(Alice, "alicepass")
        StartTask(True)
        WaitUntil(Function() main.ListViewEx1.Items.Count > 0)
        Run(Sub()
                Assert.True(main.RibbonTabItem3.Visible)
                Assert.False(main.RibbonTabItem1.Visible Or main.RibbonTabItem2.Visible)
                Assert.False(main.ButtonItem1.Enabled Or main.ButtonItem28.Enabled Or main.ButtonItem29.Enabled Or main.Office2007StartButton1.Enabled)
                Assert.False(main.ContextMenuStrip1.Enabled Or main.ContextMenuStrip2.Enabled)
                main.ButtonItem4.PerformClick()
            End Sub)
        Dim rows As List(Of String) = Results()
        Run(Sub()
                Assert.True(main.RibbonTabItem1.Visible And main.RibbonTabItem2.Visible)
                Assert.False(main.RibbonTabItem3.Visible)
                Assert.True(main.ButtonItem28.Enabled And main.ButtonItem29.Enabled And main.Office2007StartButton1.Enabled)
                Assert.True(main.ContextMenuStrip1.Enabled And main.ContextMenuStrip2.Enabled)
            End Sub)
        Assert.InRange(rows.Where(Function(r) r.StartsWith("body")).Count(), 1, 19)
        Assert.Equal("N/A", Cell(second, 6))
    End Sub

    <Fact>
    Public Sub WrongPasswordShowsNoMailFoundAndTheTaskGoesOn()
        Mailbox(Alice, "From: ann@example.org
To: alice@example.test
Subject: Hi

x
")
        Dim wrong As ListViewItem = Queue(Carol, "notcarolpass")
        Dim right As ListViewItem = Queue(Alice, "alicepass")
        StartTask(False)
        Assert.Equal(2, Results().Count)
        Assert.Equal("carol@example.test: 0 email found in ", Cell(wrong, 5))
        Assert.Equal("0", Cell(wrong, 6))
        Assert.Equal("1", Cell(right, 6))
    End Sub
End Class
