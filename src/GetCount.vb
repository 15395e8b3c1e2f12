Public Class GetCount



    Public Sub New()

    End Sub
    Public Function Returncount(ByVal maildetail As String) As Long
        Try
        
        ' Field order: 0 user, 1 host, 2 port, 3 password, last Boolean text; a password may hold
        ' commas, so it is all that lies between the port and the last field.
        Dim mailarray As String() = maildetail.Split(","c)
            Dim username As String = mailarray(0)
            Dim mailhost As String = mailarray(1)
            Dim port As String = mailarray(2)
            Dim password As String = String.Join(",", mailarray, 3, mailarray.Length - 4)
            Dim ssl As Boolean = CBool(mailarray(mailarray.Length - 1))


            Dim mymailMan As New Chilkat.MailMan
            mymailMan.UnlockComponent("YOUR_CHILKAT_UNLOCK_CODE")

            mymailMan.MailHost = mailhost
            mymailMan.PopUsername = username
            mymailMan.PopPassword = password
            mymailMan.MailPort = port
            mymailMan.PopSsl = ssl
            Return mymailMan.GetMailboxCount
        Catch ex As Exception
            ' Too few fields, bad Boolean text or a POP3 failure all end here, so 0 looks the same
            ' as an empty mailbox.
            Return 0
        End Try
        
    End Function

    

End Class
