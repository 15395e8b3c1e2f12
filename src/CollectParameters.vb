Imports DevComponents.DotNetBar

''' <summary>
''' Dialog whose checkbox shows or hides a folder text box and its browse button together; browsing
''' writes the picked folder path into that box, and the other button closes the form.
''' </summary>
Public Class CollectParameters

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub

    Private Sub CheckBoxX3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxX3.CheckedChanged
        If CheckBoxX3.Checked = True Then
            TextBoxX1.Visible = True
            ButtonX2.Visible = True
        Else
            TextBoxX1.Visible = False
            ButtonX2.Visible = False
        End If
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Dim result As DialogResult = FolderBrowserDialog1.ShowDialog()
        ' Cancelling keeps whatever path the text box already holds.
        If result = DialogResult.Cancel Then Exit Sub
        TextBoxX1.Text = FolderBrowserDialog1.SelectedPath
    End Sub
End Class
