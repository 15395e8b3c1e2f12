Public Class AccountStore

    Private Sub AccountStore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load fills the table; the binding source's IsSystem=0 filter keeps system rows out of
        ' the grid.
        Me.Table1TableAdapter.Fill(Me.dataset1.Table1)

    End Sub

    Private Sub DataGridViewX1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX1.CellContentClick
        Try
            If e.ColumnIndex = 0 Then

                Dim index As Integer = e.RowIndex
                ' Cell indexes follow the designer column order, where 0 is the link column; the
                ' domain in cell 6 is not copied. A Nothing value throws and is shown by the
                ' Catch.
                Dim AccName As String = DataGridViewX1.Rows(index).Cells(1).Value.ToString
                Dim AccPass As String = DataGridViewX1.Rows(index).Cells(2).Value.ToString
                Dim Popserver As String = DataGridViewX1.Rows(index).Cells(3).Value.ToString
                Dim Popport As String = DataGridViewX1.Rows(index).Cells(4).Value.ToString
                Dim EnableSSL As String = DataGridViewX1.Rows(index).Cells(5).Value.ToString
                Dim Custom2 As String = DataGridViewX1.Rows(index).Cells(7).Value.ToString
                Dim Custom3 As String = DataGridViewX1.Rows(index).Cells(8).Value.ToString

                Form1.ListViewEx2.Items.Add(AccName)
                Dim i As Integer = Form1.ListViewEx2.Items.Count - 1
                ' Subitems must stay in the queue list's column order, with two fixed "N/A" slots.
                Form1.ListViewEx2.Items(i).SubItems.Add(Popserver)
                Form1.ListViewEx2.Items(i).SubItems.Add(Popport)
                Form1.ListViewEx2.Items(i).SubItems.Add(AccPass)
                Form1.ListViewEx2.Items(i).SubItems.Add(EnableSSL)
                Form1.ListViewEx2.Items(i).SubItems.Add("N/A")
                Form1.ListViewEx2.Items(i).SubItems.Add("N/A")
                Form1.ListViewEx2.Items(i).SubItems.Add(Custom2)
                Form1.ListViewEx2.Items(i).SubItems.Add(Custom3)

                MsgBox("Successfully added for extraction.")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Dim search As String = ""
        For Each ch As Char In TextBoxX1.Text
            ' LIKE wildcards are bracketed and quotes doubled, so "50%'s" becomes "50[%]''s".
            ' Empty text gives '%%', which matches every non-system row.
            If ch = "["c OrElse ch = "]"c OrElse ch = "*"c OrElse ch = "%"c Then
                search &= "[" & ch & "]"
            ElseIf ch = "'"c Then
                search &= "''"
            Else
                search &= ch
            End If
        Next
        ' This replaces the designer filter, so IsSystem=0 is repeated here.
        Table1BindingSource.Filter = "AccName like '%" & search & "%' AND IsSystem=0"
        Table1BindingSource.ResetBindings(True)
        DataGridViewX1.Refresh()
    End Sub

    Private Sub TextBoxX1_ButtonCustomClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX1.ButtonCustomClick
        TextBoxX1.Clear()
    End Sub
End Class
