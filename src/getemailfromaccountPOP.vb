''' <summary>
''' Logs into a POP mailbox described by one comma-separated string and downloads every message
''' header. For each message it builds comma-joined records from the sender, To and CC entries, plus
''' addresses found in the full body when getemailbody is set. One message's records are gathered in
''' the shared emailarray, raised through sendresult, then cleared, so listeners get one batch per
''' message. Set the option properties before calling getemailbundle; cancelcurrenttask may be set
''' during the run and takes effect through the progress handler.
''' </summary>
Public Class GetEmailFromAccountPOP

    Private WithEvents mailman As New Chilkat.MailMan
    Private maildetail As String
    Private success As Boolean
    Private errordetail As String
    Private emailarray As New Chilkat.StringArray
    ''' <summary>
    ''' Read on every progress callback, so setting it mid-run aborts whatever read is in flight.
    ''' </summary>
    Private canceltask As Boolean = False
    Private processattachment As Boolean = False
    Private saveattachdir As String = ""
    Private processemailbody As Boolean = False
    Public Event sendnotice(ByVal noticedetails As String)
   
    Public Event sendprogress(ByVal progress As String)

   
    Public Event sendresult(ByVal emaillist As Chilkat.StringArray)

    Public WriteOnly Property cancelcurrenttask() As Boolean
        Set(ByVal value As Boolean)
            canceltask = value
        End Set
    End Property
    Public WriteOnly Property saveattachment() As Boolean
        Set(ByVal value As Boolean)
            processattachment = value
        End Set
    End Property

    Public WriteOnly Property attachdir() As String
        Set(ByVal value As String)
            saveattachdir = value
        End Set
    End Property

  
    Public WriteOnly Property getemailbody() As Boolean
        Set(ByVal value As Boolean)
            processemailbody = value
        End Set
    End Property

    Public ReadOnly Property issuccess() As Boolean
        Get
            Return success
        End Get
    End Property
    Public ReadOnly Property errordetails() As String
        Get
            Return errordetail
        End Get
    End Property

    Public ReadOnly Property totalresult() As Chilkat.StringArray
        Get
            Return emailarray
        End Get
    End Property

    Public Sub New(ByVal emaildetail As String)
        maildetail = emaildetail
    End Sub

    Public Sub getemailbundle()

        Dim emailbundles As Chilkat.EmailBundle
        Dim eml As Chilkat.Email

        ' Fields are positional: user, host, port, password, SSL flag, for example
        ' "user,host,995,pass,True". Fewer than five fields throws on the lookups below. A password
        ' may hold commas, so it is all that lies between the port and the last field.
        Dim parts() As String = maildetail.Split(",")

        Dim popusername As String = parts(0)
        Dim pophostname As String = parts(1)
        Dim popport As String = parts(2)
        Dim poppass As String = String.Join(",", parts, 3, parts.Length - 4)
        ' The text is converted implicitly, so it must read as a Boolean, such as "True" or
        ' "False".
        Dim popssl As Boolean = parts(parts.Length - 1)

        ' success records only the unlock result here. It is later set to False only when no
        ' headers arrive.
        success = mailman.UnlockComponent("YOUR_CHILKAT_UNLOCK_CODE")

        ' Without this, OnReadPercentDone never fires, and neither progress nor cancellation
        ' works.
        mailman.EnableEvents = True
        mailman.MailHost = pophostname
        mailman.PopUsername = popusername
        mailman.PopPassword = poppass
        mailman.MailPort = popport
        mailman.PopSsl = popssl

        mailman.ConnectTimeout = My.Settings.connectiontimeout
        mailman.ReadTimeout = My.Settings.readtimeout
        If My.Settings.proxy = True Then
            mailman.HttpProxyHostname = My.Settings.proxyaddress
            mailman.HttpProxyPort = My.Settings.proxyport
            If My.Settings.proxyauth = True Then
                mailman.HttpProxyAuthMethod = "Login"
                mailman.HttpProxyUsername = My.Settings.ProxyUser
                mailman.HttpProxyPassword = My.Settings.ProxyPass
            End If

        End If

        ' The argument 0 asks for headers with no body lines. Nothing comes back when connecting,
        ' logging in or reading fails, or when the read was aborted.
        emailbundles = mailman.GetAllHeaders(0)
        If emailbundles Is Nothing Then
            RaiseEvent sendnotice(popusername & ": " & "0" & " email found in ")
            success = False
        Else
            RaiseEvent sendnotice(popusername & ": " & CStr(emailbundles.MessageCount) & " email(s) found in Inbox")
            Dim index As Integer
            For index = 0 To emailbundles.MessageCount - 1
                eml = emailbundles.GetEmail(index)

                ' Each record holds the address, display name, subject, account and the fixed
                ' folder label "Inbox". A field with a comma or a quote is quoted (Csvfield), so
                ' that it stays one field.
                Dim emailtowrite As String = Csvfield(eml.FromAddress) & "," & Csvfield(eml.FromName) & "," & Csvfield(eml.Subject) & "," & popusername & "," & "Inbox"

                emailarray.Append(emailtowrite)

                Dim i As Integer
                For i = 0 To eml.NumTo - 1

                    emailtowrite = Csvfield(eml.GetToAddr(i)) & "," & Csvfield(eml.GetToName(i)) & "," & Csvfield(eml.Subject) & "," & popusername & "," & "Inbox"
                    emailarray.Append(emailtowrite)

                Next

                Dim s As Integer
                For s = 0 To eml.NumCC - 1

                    emailtowrite = Csvfield(eml.GetCcAddr(s)) & "," & Csvfield(eml.GetCcName(s)) & "," & Csvfield(eml.Subject) & "," & popusername & "," & "Inbox"

                    emailarray.Append(emailtowrite)
                Next

                If processemailbody = True Or processattachment = True Then

                    Dim longeml As Chilkat.Email
                    ' The header-only message has no body or attachments, so the complete message
                    ' is fetched. After a cancel, every later fetch is aborted as well, because
                    ' canceltask stays True, and those messages are skipped.
                    longeml = mailman.GetFullEmail(eml)

                    If Not longeml Is Nothing And processattachment = True Then
                        longeml.SaveAllAttachments(saveattachdir)
                    End If

                    If Not longeml Is Nothing And processemailbody = True Then
                        Dim emailarraybody As Chilkat.StringArray = ExtractEmailFromEmailBody.extractemailfromtext(longeml.Body)

                        Dim indexbody As Integer
                        For indexbody = 0 To emailarraybody.Count - 1
                            ' An address found in the body has no display name, so its name field
                            ' is empty and the record keeps the header records' five fields.
                            emailtowrite = emailarraybody.GetString(indexbody) & "," & "," & Csvfield(eml.Subject) & "," & popusername & "," & "Inbox"
                            emailarray.Append(emailtowrite)
                        Next
                    End If

                End If

                RaiseEvent sendresult(emailarray)
                ' The same array instance is reused, so handlers must read or copy its contents
                ' during the event.
                emailarray.Clear()

            Next
        End If

    End Sub
    Private Sub mailman_OnReadPercentDone(ByVal sender As Object, ByVal args As Chilkat.MailPercentDoneEventArgs) Handles mailman.OnReadPercentDone
        RaiseEvent sendprogress(args.PercentDone.ToString)
        ' Abort only stops a read in progress. Headers already fetched are still reported.
        If canceltask = True Then
            args.Abort = True
        End If

    End Sub
End Class
