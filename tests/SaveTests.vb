''' <summary>
''' Saving the results list from its context menu: all rows or the selected rows, as text, CSV or
''' "Excel", each through the save dialog and the "Successfully saved as" message.
''' </summary>
Public Class SaveTests
    Implements IDisposable
    Private Shared ReadOnly records As String() = {
        "ann@example.org,Ann,Hi,alice@example.test,Inbox",
        "joe@example.net,Joe,Re: Hi,alice@example.test,Inbox",
        "sue@example.com,Sue,Plans,bob@example.test,Inbox"}

    ''' <summary>Shows the main window and fills the results list as a task does; selects the rows given.</summary>
    Private Function Fill(ByVal ParamArray selected As Integer()) As Form1
        Dim main As Form1 = ShowMain()
        Run(Sub()
                main.ListViewEx1.Items.Clear()
                For Each record As String In records
                    main.ListViewEx1.Items.Add(New ListViewItem(record.Split(","c)))
                Next
                For Each i As Integer In selected
                    main.ListViewEx1.Items(i).Selected = True
                Next
            End Sub)
        Return main
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Run(Sub() Global.ExtractAnyMail.My.MyProject.Forms.Form1.ListViewEx1.Items.Clear())
    End Sub

    Private Function NewPath(ByVal extension As String) As String
        Return Path.Combine(Path.GetTempPath(), "eam-save-" & Guid.NewGuid().ToString("N") & extension)
    End Function

    ''' <summary>Clicks the menu item, saves to a new file, answers the message and returns the file's lines.</summary>
    Private Function Save(ByVal item As ToolStripMenuItem, ByVal extension As String) As String()
        Dim file As String = NewPath(extension)
        Post(Sub() item.PerformClick())
        AnswerSave(file)
        Assert.Equal("Successfully saved as " & file, Answer())
        Dim lines As String() = IO.File.ReadAllLines(file)
        IO.File.Delete(file)
        Return lines
    End Function

    ''' <summary>
    ''' Clicks the menu item and answers the save dialog with the path, or cancels it when the path
    ''' is Nothing; fails when a message follows or a file is written.
    ''' </summary>
    Private Sub SaveNothing(ByVal item As ToolStripMenuItem, ByVal file As String)
        Dim done As Boolean = False
        Post(Sub()
                 item.PerformClick()
                 done = True
             End Sub)
        If file Is Nothing Then
            Dim dialog As Form = WaitForm(Function(f) f.Text = "Save As")
            Run(Sub() Click(dialog, "Cancel"))
        Else
            AnswerSave(file)
        End If
        WaitUntil(Function() done OrElse Application.OpenForms.Cast(Of Form)().Any(Function(f) f.GetType().Name = "MessageBoxForm"))
        If Not Run(Function() done) Then Assert.True(False, item.Text & " showed " & Answer())
        If file IsNot Nothing Then Assert.False(IO.File.Exists(file), item.Text & " wrote " & file)
    End Sub

    <Fact>
    Public Sub SaveAllAsTextWritesOneAddressPerLine()
        Dim main As Form1 = Fill(1)
        Assert.Equal({"ann@example.org", "joe@example.net", "sue@example.com"}, Save(main.ToolStripMenuItem1, ".txt"))
    End Sub

    <Fact>
    Public Sub SaveAllAsCsvAndExcelWriteFourFieldsOfEveryRow()
        Dim main As Form1 = Fill(1)
        Dim expected As String() = {"ann@example.org,Ann,Hi,alice@example.test", "joe@example.net,Joe,Re: Hi,alice@example.test", "sue@example.com,Sue,Plans,bob@example.test"}
        Assert.Equal(expected, Save(main.ToolStripMenuItem2, ".csv"))
        Assert.Equal(expected, Save(main.ToolStripMenuItem3, ".xls"))
    End Sub

    <Fact>
    Public Sub SaveSelectedAsTextWritesOnlyTheSelectedAddresses()
        Dim main As Form1 = Fill(0, 2)
        Assert.Equal({"ann@example.org", "sue@example.com"}, Save(main.ToolStripMenuItem4, ".txt"))
    End Sub

    <Fact>
    Public Sub SaveSelectedAsCsvAndExcelWriteOnlyTheSelectedRows()
        Dim main As Form1 = Fill(0, 2)
        Dim expected As String() = {"ann@example.org,Ann,Hi,alice@example.test", "sue@example.com,Sue,Plans,bob@example.test"}
        Assert.Equal(expected, Save(main.ToolStripMenuItem5, ".csv"))
        Assert.Equal(expected, Save(main.ToolStripMenuItem6, ".xls"))
    End Sub

    <Fact>
    Public Sub EmptyListNoSelectionOrCancelWritesNoFile()
        Dim main As Form1 = Fill()
        ' Rows but none selected: the selected forms write nothing.
        SaveNothing(main.ToolStripMenuItem4, NewPath(".txt"))
        SaveNothing(main.ToolStripMenuItem5, NewPath(".csv"))
        SaveNothing(main.ToolStripMenuItem6, NewPath(".xls"))
        ' Cancelling the dialog saves nothing.
        SaveNothing(main.ToolStripMenuItem1, Nothing)
        ' An empty list: the all forms write nothing.
        Run(Sub() main.ListViewEx1.Items.Clear())
        SaveNothing(main.ToolStripMenuItem1, NewPath(".txt"))
        SaveNothing(main.ToolStripMenuItem2, NewPath(".csv"))
        SaveNothing(main.ToolStripMenuItem3, NewPath(".xls"))
    End Sub
End Class
