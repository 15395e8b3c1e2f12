' Stand-in for the commercial Chilkat mail component (namespace Chilkat), which cannot be had here.
' Only the members that src/ calls (GetEmailFromAccountPOP, GetCount), written from the callers.
' The POP3 work is handed to MailKit's Pop3Client, the messages to MimeKit.
' Each MailMan call opens its own POP3 session (connect, log in, work, log out), so no session is
' left open between calls: some servers lock the mailbox while a session is open.
' Names from MailKit, MimeKit and System.IO are written in full (no project-wide imports for them).


Namespace Chilkat

    ''' <summary>Arguments of MailMan.OnReadPercentDone. Setting Abort to True stops the read
    ''' in progress, and the MailMan call that was reading returns Nothing.</summary>
    Public Class MailPercentDoneEventArgs
        Inherits EventArgs

        Private ReadOnly _percentDone As Integer

        Public Sub New(ByVal percentDone As Integer)
            _percentDone = percentDone
        End Sub

        Public ReadOnly Property PercentDone As Integer
            Get
                Return _percentDone
            End Get
        End Property

        Public Property Abort As Boolean
    End Class

    ''' <summary>A POP3 mailbox reader.</summary>
    Public Class MailMan

        Public Event OnReadPercentDone(ByVal sender As Object, ByVal args As MailPercentDoneEventArgs)

        Public Property EnableEvents As Boolean = False
        Public Property MailHost As String = ""
        Public Property PopUsername As String = ""
        Public Property PopPassword As String = ""
        Public Property MailPort As Integer = 110
        ''' <summary>True: TLS from the start of the connection (POP3S); False: plain POP3.</summary>
        Public Property PopSsl As Boolean = False
        ''' <summary>Seconds; 0 or less: no limit.</summary>
        Public Property ConnectTimeout As Integer = 30
        ''' <summary>Seconds; 0 or less: no limit.</summary>
        Public Property ReadTimeout As Integer = 30
        ''' <summary>When set, connections go through this HTTP proxy (CONNECT).</summary>
        Public Property HttpProxyHostname As String = ""
        Public Property HttpProxyPort As Integer = 0
        ''' <summary>Kept as given; with a user name set, the proxy gets Basic credentials.</summary>
        Public Property HttpProxyAuthMethod As String = ""
        Public Property HttpProxyUsername As String = ""
        Public Property HttpProxyPassword As String = ""

        ''' <summary>No unlock code is accepted here; nothing depends on the result.</summary>
        Public Function UnlockComponent(ByVal unlockCode As String) As Boolean
            Return False
        End Function

        ''' <summary>The number of messages in the mailbox. A failure to connect, log in or read
        ''' throws (the caller GetCount catches it).</summary>
        Public Function GetMailboxCount() As Integer
            Using client As MailKit.Net.Pop3.Pop3Client = OpenSession()
                Try
                    Return client.Count
                Finally
                    CloseSession(client)
                End Try
            End Using
        End Function

        ''' <summary>Every message's header as an Email (no body), in mailbox order. With
        ''' numBodyLines above 0 the whole message is read and its Body cut to that many lines.
        ''' Nothing when connecting, logging in or reading fails, or when the read was aborted.
        ''' </summary>
        Public Function GetAllHeaders(ByVal numBodyLines As Integer) As EmailBundle
            Try
                Using client As MailKit.Net.Pop3.Pop3Client = OpenSession()
                    Try
                        Dim count As Integer = client.Count
                        Dim uids As IList(Of String) = Nothing
                        If client.SupportsUids AndAlso count > 0 Then uids = client.GetMessageUids()
                        Dim bundle As New EmailBundle()
                        Dim lastPercent As Integer = -1
                        For index As Integer = 0 To count - 1
                            Dim message As MimeKit.MimeMessage
                            If numBodyLines > 0 Then
                                message = client.GetMessage(index)
                            Else
                                Using stream As IO.Stream = client.GetStream(index, True)
                                    message = MimeKit.MimeMessage.Load(stream)
                                End Using
                            End If
                            Dim uid As String = If(uids Is Nothing, Nothing, uids(index))
                            Dim eml As New Email(message, index, uid, False)
                            If numBodyLines > 0 Then eml.CutBody(numBodyLines)
                            bundle.Add(eml)
                            Dim percent As Integer = CInt(((index + 1) * 100L) \ count)
                            If percent <> lastPercent Then
                                lastPercent = percent
                                If ReportAborted(percent) Then Return Nothing
                            End If
                        Next
                        Return bundle
                    Finally
                        CloseSession(client)
                    End Try
                End Using
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ''' <summary>The whole message of an Email from GetAllHeaders (found again by its POP3
        ''' UIDL, or by its position when the server has no UIDL): Body and attachments filled.
        ''' Nothing when it cannot be found or read, or when the read was aborted.</summary>
        Public Function GetFullEmail(ByVal email As Email) As Email
            If email Is Nothing OrElse email.PopIndex < 0 Then Return Nothing
            Try
                Using client As MailKit.Net.Pop3.Pop3Client = OpenSession()
                    Try
                        Dim index As Integer = email.PopIndex
                        If email.PopUidl IsNot Nothing AndAlso client.SupportsUids Then
                            index = client.GetMessageUids().IndexOf(email.PopUidl)
                        End If
                        If index < 0 OrElse index >= client.Count Then Return Nothing

                        ' POP3 gives no total while reading: the size comes from LIST first.
                        Dim progress As New ReadProgress(Me, client.GetMessageSize(index))
                        Dim message As MimeKit.MimeMessage = client.GetMessage(index, progress.Token, progress)
                        ' A small message may arrive in one piece before any report: end on 100 %.
                        If progress.LastPercent < 100 Then progress.Raise(100)
                        If progress.Aborted Then Return Nothing
                        Return New Email(message, index, email.PopUidl, True)
                    Finally
                        CloseSession(client)
                    End Try
                End Using
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ''' <summary>Raises OnReadPercentDone (when EnableEvents) and tells whether the handler
        ''' asked to abort.</summary>
        Friend Function ReportAborted(ByVal percent As Integer) As Boolean
            If Not EnableEvents Then Return False
            Dim args As New MailPercentDoneEventArgs(percent)
            RaiseEvent OnReadPercentDone(Me, args)
            Return args.Abort
        End Function

        Private Shared Function Milliseconds(ByVal seconds As Integer) As Integer
            If seconds <= 0 Then Return Threading.Timeout.Infinite
            Return CInt(Math.Min(CLng(seconds) * 1000L, Integer.MaxValue))
        End Function

        ''' <summary>Connects and logs in; throws on any failure (the client is then disposed).
        ''' </summary>
        Private Function OpenSession() As MailKit.Net.Pop3.Pop3Client
            Dim client As New MailKit.Net.Pop3.Pop3Client()
            Try
                ' Like the component by default, the server's certificate is not checked.
                client.ServerCertificateValidationCallback = Function(s, c, ch, e) True
                client.CheckCertificateRevocation = False
                If Not String.IsNullOrEmpty(HttpProxyHostname) Then
                    Dim port As Integer = If(HttpProxyPort > 0, HttpProxyPort, 8080)
                    If String.IsNullOrEmpty(HttpProxyUsername) Then
                        client.ProxyClient = New MailKit.Net.Proxy.HttpProxyClient(HttpProxyHostname, port)
                    Else
                        client.ProxyClient = New MailKit.Net.Proxy.HttpProxyClient(HttpProxyHostname, port,
                            New Net.NetworkCredential(HttpProxyUsername, If(HttpProxyPassword, "")))
                    End If
                End If

                Dim options As MailKit.Security.SecureSocketOptions = If(PopSsl, MailKit.Security.SecureSocketOptions.SslOnConnect, MailKit.Security.SecureSocketOptions.None)
                client.Timeout = Milliseconds(ConnectTimeout)
                Using limit As New Threading.CancellationTokenSource()
                    If ConnectTimeout > 0 Then limit.CancelAfter(Milliseconds(ConnectTimeout))
                    client.Connect(MailHost, MailPort, options, limit.Token)
                End Using
                client.Timeout = Milliseconds(ReadTimeout)
                ' One login attempt per session (USER/PASS): MailKit would otherwise try each SASL
                ' mechanism the server offers and then USER/PASS, so a wrong password failed three
                ' times over, each time with the server's failure delay, which grows per failure.
                client.AuthenticationMechanisms.Clear()
                client.Authenticate(If(PopUsername, ""), If(PopPassword, ""))
                Return client
            Catch
                client.Dispose()
                Throw
            End Try
        End Function

        Private Shared Sub CloseSession(ByVal client As MailKit.Net.Pop3.Pop3Client)
            Try
                If client.IsConnected Then client.Disconnect(True)
            Catch ex As Exception
                ' The work is done; a failed QUIT changes nothing for the caller.
            End Try
        End Sub

        ''' <summary>Turns MailKit's byte counts into OnReadPercentDone events; an abort cancels
        ''' the read through the token.</summary>
        Private Class ReadProgress
            Implements MailKit.ITransferProgress

            Private ReadOnly _owner As MailMan
            Private ReadOnly _size As Long
            Private ReadOnly _cancel As New Threading.CancellationTokenSource()
            Public LastPercent As Integer = -1
            Public Aborted As Boolean

            Public Sub New(ByVal owner As MailMan, ByVal size As Long)
                _owner = owner
                _size = size
            End Sub

            Public ReadOnly Property Token As Threading.CancellationToken
                Get
                    Return _cancel.Token
                End Get
            End Property

            Public Sub Raise(ByVal percent As Integer)
                If percent = LastPercent OrElse Aborted Then Return
                LastPercent = percent
                If _owner.ReportAborted(percent) Then
                    Aborted = True
                    _cancel.Cancel()
                End If
            End Sub

            Public Sub Report(ByVal bytesTransferred As Long, ByVal totalSize As Long) Implements MailKit.ITransferProgress.Report
                If totalSize > 0 Then Raise(CInt(Math.Min(100L, bytesTransferred * 100L \ totalSize)))
            End Sub

            Public Sub Report(ByVal bytesTransferred As Long) Implements MailKit.ITransferProgress.Report
                Report(bytesTransferred, _size)
            End Sub
        End Class
    End Class

    ''' <summary>The messages returned by MailMan.GetAllHeaders.</summary>
    Public Class EmailBundle
        Private ReadOnly _emails As New List(Of Email)

        Friend Sub Add(ByVal eml As Email)
            _emails.Add(eml)
        End Sub

        Public ReadOnly Property MessageCount As Integer
            Get
                Return _emails.Count
            End Get
        End Property

        ''' <summary>The message at a 0-based position, or Nothing outside the bundle.</summary>
        Public Function GetEmail(ByVal index As Integer) As Email
            If index < 0 OrElse index >= _emails.Count Then Return Nothing
            Return _emails(index)
        End Function
    End Class

    ''' <summary>One e-mail message: its header, and for a full message its body and attachments.
    ''' </summary>
    Public Class Email
        Private ReadOnly _message As MimeKit.MimeMessage
        Private ReadOnly _to As List(Of MimeKit.MailboxAddress)
        Private ReadOnly _cc As List(Of MimeKit.MailboxAddress)
        Private ReadOnly _attachments As List(Of MimeKit.MimeEntity)
        Private _body As String

        ''' <summary>0-based position in the POP3 mailbox when read, -1 if not from a mailbox.</summary>
        Friend ReadOnly PopIndex As Integer
        ''' <summary>The POP3 UIDL when the server gives one, else Nothing.</summary>
        Friend ReadOnly PopUidl As String

        Friend Sub New(ByVal message As MimeKit.MimeMessage, ByVal index As Integer, ByVal uidl As String, ByVal full As Boolean)
            _message = message
            PopIndex = index
            PopUidl = uidl
            _to = message.To.Mailboxes.ToList()
            _cc = message.Cc.Mailboxes.ToList()
            If full Then
                _body = If(message.TextBody, If(message.HtmlBody, ""))
                _attachments = message.Attachments.ToList()
            Else
                _body = ""
                _attachments = New List(Of MimeKit.MimeEntity)
            End If
        End Sub

        ''' <summary>Keeps the first lines of the body (for GetAllHeaders with body lines).</summary>
        Friend Sub CutBody(ByVal lines As Integer)
            Dim text As String = If(_message.TextBody, If(_message.HtmlBody, ""))
            Dim all() As String = text.Replace(vbCrLf, vbLf).Split(ChrW(10))
            _body = String.Join(vbCrLf, all.Take(lines))
        End Sub

        Private ReadOnly Property FirstFrom As MimeKit.MailboxAddress
            Get
                Return _message.From.Mailboxes.FirstOrDefault()
            End Get
        End Property

        Public ReadOnly Property FromAddress As String
            Get
                Dim m As MimeKit.MailboxAddress = FirstFrom
                Return If(m Is Nothing, "", m.Address)
            End Get
        End Property

        Public ReadOnly Property FromName As String
            Get
                Dim m As MimeKit.MailboxAddress = FirstFrom
                Return If(m Is Nothing OrElse m.Name Is Nothing, "", m.Name)
            End Get
        End Property

        Public ReadOnly Property Subject As String
            Get
                Return If(_message.Subject, "")
            End Get
        End Property

        ''' <summary>The text body, or the HTML body when there is no text; empty for a header.
        ''' </summary>
        Public ReadOnly Property Body As String
            Get
                Return _body
            End Get
        End Property

        Public ReadOnly Property NumTo As Integer
            Get
                Return _to.Count
            End Get
        End Property

        Public Function GetToAddr(ByVal index As Integer) As String
            If index < 0 OrElse index >= _to.Count Then Return Nothing
            Return _to(index).Address
        End Function

        Public Function GetToName(ByVal index As Integer) As String
            If index < 0 OrElse index >= _to.Count Then Return Nothing
            Return If(_to(index).Name, "")
        End Function

        Public ReadOnly Property NumCC As Integer
            Get
                Return _cc.Count
            End Get
        End Property

        Public Function GetCcAddr(ByVal index As Integer) As String
            If index < 0 OrElse index >= _cc.Count Then Return Nothing
            Return _cc(index).Address
        End Function

        Public Function GetCcName(ByVal index As Integer) As String
            If index < 0 OrElse index >= _cc.Count Then Return Nothing
            Return If(_cc(index).Name, "")
        End Function

        ''' <summary>The file name an attachment is saved under (folders removed, characters a
        ''' file name cannot hold replaced).</summary>
        Private Function GetAttachmentFilename(ByVal index As Integer) As String
            Dim entity As MimeKit.MimeEntity = _attachments(index)
            Dim name As String = Nothing
            If TypeOf entity Is MimeKit.MimePart Then
                name = DirectCast(entity, MimeKit.MimePart).FileName
            ElseIf entity.ContentDisposition IsNot Nothing Then
                name = entity.ContentDisposition.FileName
            End If
            If String.IsNullOrEmpty(name) AndAlso entity.ContentType IsNot Nothing Then name = entity.ContentType.Name
            If Not String.IsNullOrEmpty(name) Then
                name = name.Replace("\"c, "/"c)
                name = name.Substring(name.LastIndexOf("/"c) + 1)
                For Each c As Char In IO.Path.GetInvalidFileNameChars()
                    name = name.Replace(c, "_"c)
                Next
                name = name.Trim()
                If name = "." OrElse name = ".." Then name = ""
            End If
            If String.IsNullOrEmpty(name) Then
                name = "attachment" & (index + 1).ToString() & If(TypeOf entity Is MimeKit.MessagePart, ".eml", ".dat")
            End If
            Return name
        End Function

        ''' <summary>Writes every attachment (decoded) into the folder, made if missing; files of
        ''' the same name are overwritten. True when all were written (also when there are none).
        ''' </summary>
        Public Function SaveAllAttachments(ByVal dirPath As String) As Boolean
            If String.IsNullOrEmpty(dirPath) Then Return False
            Try
                IO.Directory.CreateDirectory(dirPath)
                For index As Integer = 0 To _attachments.Count - 1
                    Dim target As String = IO.Path.Combine(dirPath, GetAttachmentFilename(index))
                    Using output As IO.FileStream = IO.File.Create(target)
                        Dim entity As MimeKit.MimeEntity = _attachments(index)
                        If TypeOf entity Is MimeKit.MimePart Then
                            DirectCast(entity, MimeKit.MimePart).Content.DecodeTo(output)
                        ElseIf TypeOf entity Is MimeKit.MessagePart Then
                            DirectCast(entity, MimeKit.MessagePart).Message.WriteTo(output)
                        Else
                            entity.WriteTo(output, True)
                        End If
                    End Using
                Next
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class

    ''' <summary>A list of strings.</summary>
    Public Class StringArray
        Private ReadOnly _items As New List(Of String)

        Public Function Append(ByVal str As String) As Boolean
            _items.Add(str)
            Return True
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        ''' <summary>The string at a 0-based position, or Nothing outside the list.</summary>
        Public Function GetString(ByVal index As Integer) As String
            If index < 0 OrElse index >= _items.Count Then Return Nothing
            Return _items(index)
        End Function

        Public Sub Clear()
            _items.Clear()
        End Sub
    End Class

End Namespace
