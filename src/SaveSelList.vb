Module SaveSelList
    ''' <summary>
    ''' Writes only the selected rows' first column, one per line. With nothing selected, no file is
    ''' written.
    ''' </summary>
    Public Sub Savetextsel(savefilepath As String)
        If Form1.ListViewEx1.SelectedItems.Count > 0 Then
            ' "test" marks that no row has been added yet, so the first text is not preceded by a
            ' line break.
            Dim sel As String = "test"
            For i As Integer = 0 To Form1.ListViewEx1.SelectedItems.Count - 1

                If sel = "test" Then
                    sel = Form1.ListViewEx1.SelectedItems(i).Text
                Else
                    sel = sel & vbCrLf & Form1.ListViewEx1.SelectedItems(i).Text
                End If
            Next
            ' Splitting on the line breaks gives one array element per joined text, commas and
            ' all, and WriteAllLines puts each element on its own line.
            Dim result = sel.Split(New String() {vbCrLf}, StringSplitOptions.None)

            System.IO.File.WriteAllLines(savefilepath, result)

            MsgBox("Successfully saved as " + savefilepath)
        End If
    End Sub

    Public Sub Savecsvsel(savefilepath As String)
        Dim sel As String = "test"
        If Form1.ListViewEx1.SelectedItems.Count > 0 Then
            For i As Integer = 0 To Form1.ListViewEx1.SelectedItems.Count - 1

                If sel = "test" Then
                    ' Each selected row becomes one line of four comma-separated values, each
                    ' quoted when it holds a comma or a quote (Csvrow).
                    sel = Csvrow(Form1.ListViewEx1.SelectedItems(i))
                Else
                    sel = sel & vbCrLf & Csvrow(Form1.ListViewEx1.SelectedItems(i))
                End If
            Next
            ' Rows are joined with vbCrLf and split on it, so the commas within a row stay on that
            ' row's line.
            Dim result = sel.Split(New String() {vbCrLf}, StringSplitOptions.None)
            System.IO.File.WriteAllLines(savefilepath, result)

            MsgBox("Successfully saved as " + savefilepath)

        End If
    End Sub

    Public Sub Saveexcelsel(savefilepath As String)
        Dim sel As String = "test"
        If Form1.ListViewEx1.SelectedItems.Count > 0 Then
            For i As Integer = 0 To Form1.ListViewEx1.SelectedItems.Count - 1

                If sel = "test" Then
                    sel = Csvrow(Form1.ListViewEx1.SelectedItems(i))
                Else
                    sel = sel & vbCrLf & Csvrow(Form1.ListViewEx1.SelectedItems(i))

                End If
            Next
            Dim result = sel.Split(New String() {vbCrLf}, StringSplitOptions.None)
            System.IO.File.WriteAllLines(savefilepath, result)

            MsgBox("Successfully saved as " + savefilepath)

        End If
    End Sub
End Module
