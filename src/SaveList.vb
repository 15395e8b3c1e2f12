Imports System.Text

Module SaveList
    ''' <summary>
    ''' A field as CSV writes it: in double quotes, with its quotes doubled, when it holds a comma or
    ''' a quote, so that it stays one field; otherwise as it is.
    ''' </summary>
    Public Function Csvfield(ByVal text As String) As String
        If InStr(text, ",") > 0 Or InStr(text, """") > 0 Then
            Return """" & Replace(text, """", """""") & """"
        End If
        Return text
    End Function

    ''' <summary>
    ''' A results row as one CSV line: address, name, subject and account. The row needs at least
    ''' four columns, since SubItems(3) is read.
    ''' </summary>
    Public Function Csvrow(ByVal row As ListViewItem) As String
        Return Csvfield(row.Text) & "," & Csvfield(row.SubItems(1).Text) & "," & Csvfield(row.SubItems(2).Text) & "," & Csvfield(row.SubItems(3).Text)
    End Function

    ''' <summary>
    ''' Writes every row's first column, one per line, overwriting the file. An empty list writes no
    ''' file and shows no message.
    ''' </summary>
    Public Sub Savetext(savefilepath As String, Optional savesel As Boolean = False)

        If Form1.ListViewEx1.Items.Count > 0 Then
            Dim sb = New StringBuilder

            For i As Integer = 0 To Form1.ListViewEx1.Items.Count - 1

                sb.AppendLine(Form1.ListViewEx1.Items(i).Text)
            Next

            System.IO.File.WriteAllText(savefilepath, sb.ToString())

            MsgBox("Successfully saved as " + savefilepath)

        End If

    End Sub

    Public Sub Savecsv(savefilepath As String, Optional savesel As Boolean = False)
        If Form1.ListViewEx1.Items.Count > 0 Then
            Dim sb = New StringBuilder

            For i As Integer = 0 To Form1.ListViewEx1.Items.Count - 1

                ' A value with a comma or a quote is quoted, so that it stays in its column.
                sb.AppendLine(Csvrow(Form1.ListViewEx1.Items(i)))
            Next


            System.IO.File.WriteAllText(savefilepath, sb.ToString())

            MsgBox("Successfully saved as " + savefilepath)

        End If

    End Sub

    Public Sub Saveexcel(savefilepath As String, Optional savesel As Boolean = False)

        If Form1.ListViewEx1.Items.Count > 0 Then
            Dim sb = New StringBuilder

            For i As Integer = 0 To Form1.ListViewEx1.Items.Count - 1

                ' Builds the same comma-separated lines as Savecsv, so the result is plain text.
                sb.AppendLine(Csvrow(Form1.ListViewEx1.Items(i)))
            Next


            System.IO.File.WriteAllText(savefilepath, sb.ToString())

            MsgBox("Successfully saved as " + savefilepath)

        End If
    End Sub
End Module
