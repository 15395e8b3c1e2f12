<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    <Fact>
    Public Sub MainWindowOpensAfterTheFreeVersionNotice()
        CloseMain()
        Post(Sub() Global.ExtractAnyMail.My.MyProject.Forms.Form1.Show())
        Dim notice As Form = WaitForm(Of FreeVersionNotification)()
        Run(Sub() Click(notice, "Continue Using Free Version"))
        WaitUntil(Function() Global.ExtractAnyMail.My.MyProject.Forms.Form1.Visible)
        Assert.False(Run(Function() notice.Visible))

        Dim main As Form1 = ShowMain()
        Run(Sub()
                Assert.True(main.RibbonControl1.Visible)
                Assert.True(main.RibbonTabItem1.Visible)
                Assert.True(main.RibbonTabItem2.Visible)
                Assert.False(main.RibbonTabItem3.Visible)
                Assert.Equal(5, main.ListViewEx1.Columns.Count)
                Assert.Equal(9, main.ListViewEx2.Columns.Count)
                Assert.Equal(2, main.TabControl1.TabPages.Count)
            End Sub)
    End Sub
End Class
