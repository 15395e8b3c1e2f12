''' <summary>
''' Finds the e-mail addresses written in a message body.
''' </summary>
Module ExtractEmailFromEmailBody
    Private emailpattern As New Text.RegularExpressions.Regex("(?<![A-Za-z0-9._%+-])[A-Za-z0-9._%+-]+@[A-Za-z0-9.-]+\.[A-Za-z]{2,}")

    ''' <summary>
    ''' Each address found in the text, once, in the order it first appears.
    ''' </summary>
    Public Function extractemailfromtext(ByVal text As String) As Chilkat.StringArray
        Dim found As New Chilkat.StringArray
        Dim seen As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        For Each m As Text.RegularExpressions.Match In emailpattern.Matches(If(text, ""))
            If seen.Add(m.Value) Then
                found.Append(m.Value)
            End If
        Next
        Return found
    End Function
End Module
