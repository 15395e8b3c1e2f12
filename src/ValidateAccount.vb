''' <summary>
''' Checks an account name before Get Settings splits it at "@" and looks its domain up.
''' </summary>
Public Class ValidateAccount

    ''' <summary>
    ''' A plain check: a local part, exactly one "@", and a domain with a dot that neither starts
    ''' nor ends it, with no spaces anywhere. "user@example.com" passes; "user@example",
    ''' "@example.com", "a@b@example.com" and "user@.com" do not.
    ''' </summary>
    Public Function IsValidEmailAddress(ByVal address As String) As Boolean
        If String.IsNullOrEmpty(address) Then
            Return False
        End If
        For Each ch As Char In address
            If Char.IsWhiteSpace(ch) Then
                Return False
            End If
        Next
        Dim parts As String() = address.Split("@"c)
        If parts.Length <> 2 Then
            Return False
        End If
        Dim localpart As String = parts(0)
        Dim domain As String = parts(1)
        If localpart = "" Then
            Return False
        End If
        If Not domain.Contains(".") OrElse domain.StartsWith(".") OrElse domain.EndsWith(".") OrElse domain.Contains("..") Then
            Return False
        End If
        Return True
    End Function

End Class
