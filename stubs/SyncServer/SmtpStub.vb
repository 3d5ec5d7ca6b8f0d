' Stand-in for the mail server that QUAREVAN's SmtpClient reaches (VonageMultiChannelVB.EnvoyerEmail,
' port 587 with EnableSsl = True, so STARTTLS): a plain stand-in written for this project.
' It speaks EHLO/HELO, STARTTLS, AUTH LOGIN/PLAIN (any credentials accepted), MAIL FROM, RCPT TO,
' DATA, RSET, NOOP and QUIT, and keeps each message, as received, in <data>/mail/*.eml.
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Authentication
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Threading

''' <summary>
''' Start runs an accept loop on a background thread and hands each connection to Serve on the
''' thread pool. Stop closes the listener, which ends that loop with a SocketException. Serve keeps
''' the sender, the recipients and the TLS flag for each connection. After STARTTLS it swaps the
''' stream for an SslStream, and EHLO offers AUTH only once TLS is on. RCPT needs a prior MAIL, and
''' DATA needs a prior RCPT. ReceiveMessage then stores the message in the mail folder under a name
''' made from the UTC time and a counter that all connections share.
''' </summary>
Public Class SmtpStub
    Private ReadOnly listener As TcpListener
    Private ReadOnly cert As X509Certificate2
    Private ReadOnly mailDir As String
    Private count As Integer

    Public Sub New(port As Integer, certificate As X509Certificate2, dataDir As String)
        listener = New TcpListener(IPAddress.Loopback, port)
        cert = certificate
        mailDir = Path.Combine(dataDir, "mail")
        Directory.CreateDirectory(mailDir)
    End Sub

    Public Sub Start()
        listener.Start()
        Dim t As New Thread(
            Sub()
                Try
                    Do
                        Dim client = listener.AcceptTcpClient()
                        ThreadPool.QueueUserWorkItem(Sub(o) Serve(client))
                    Loop
                Catch ex As SocketException
                    ' Stop() ends the accept loop.
                End Try
            End Sub) With {.IsBackground = True}
        t.Start()
    End Sub

    Public Sub [Stop]()
        listener.Stop()
    End Sub

    ' Mono's SmtpClient (Mono 6.8) offers only TLS 1.0 with CBC-SHA suites. .NET's default server
    ' suites have none, so they are named here; OpenSSL 3 also needs security level 0 for TLS 1.0,
    ' which openssl-smtp.cnf sets (Program.Main).
#Disable Warning SYSLIB0039
    Private Function TlsOptions() As SslServerAuthenticationOptions
        Return New SslServerAuthenticationOptions With {
            .ServerCertificate = cert,
            .EnabledSslProtocols = SslProtocols.Tls Or SslProtocols.Tls11 Or SslProtocols.Tls12 Or SslProtocols.Tls13,
            .CipherSuitesPolicy = New CipherSuitesPolicy({
                TlsCipherSuite.TLS_AES_128_GCM_SHA256, TlsCipherSuite.TLS_AES_256_GCM_SHA384,
                TlsCipherSuite.TLS_ECDHE_RSA_WITH_AES_128_GCM_SHA256, TlsCipherSuite.TLS_ECDHE_RSA_WITH_AES_256_GCM_SHA384,
                TlsCipherSuite.TLS_RSA_WITH_AES_128_CBC_SHA, TlsCipherSuite.TLS_RSA_WITH_AES_256_CBC_SHA})}
    End Function
#Enable Warning SYSLIB0039

    Private Sub Serve(client As TcpClient)
        Try
            Using client
                client.ReceiveTimeout = 60000
                client.SendTimeout = 60000
                Dim stream As Stream = client.GetStream()
                Dim tls = False
                Dim from As String = Nothing
                Dim rcpts As New List(Of String)
                Send(stream, "220 127.0.0.1 ESMTP QUAREVAN stand-in")
                Do
                    Dim raw = ReadLine(stream)
                    If raw Is Nothing Then Exit Do
                    Dim line = Encoding.ASCII.GetString(raw)
                    Dim parts = line.Split(" "c, StringSplitOptions.RemoveEmptyEntries)
                    Dim verb = If(parts.Length = 0, "", parts(0).ToUpperInvariant())
                    Select Case verb
                        Case "EHLO"
                            Send(stream, "250-127.0.0.1")
                            Send(stream, If(tls, "250-AUTH LOGIN PLAIN", "250-STARTTLS"))
                            Send(stream, "250 HELP")
                        Case "HELO"
                            Send(stream, "250 127.0.0.1")
                        Case "STARTTLS"
                            If tls Then Send(stream, "503 5.5.1 TLS already active") : Continue Do
                            Send(stream, "220 2.0.0 Ready to start TLS")
                            Dim ssl As New SslStream(stream, False)
                            ssl.AuthenticateAsServer(TlsOptions())
                            stream = ssl
                            tls = True
                            from = Nothing
                            rcpts.Clear()
                        Case "AUTH"
                            Dim mech = If(parts.Length > 1, parts(1).ToUpperInvariant(), "")
                            If mech = "LOGIN" Then
                                If parts.Length < 3 Then
                                    Send(stream, "334 VXNlcm5hbWU6")
                                    If ReadLine(stream) Is Nothing Then Exit Do
                                End If
                                Send(stream, "334 UGFzc3dvcmQ6")
                                If ReadLine(stream) Is Nothing Then Exit Do
                                Send(stream, "235 2.7.0 Authentication successful")
                            ElseIf mech = "PLAIN" Then
                                If parts.Length < 3 Then
                                    Send(stream, "334 ")
                                    If ReadLine(stream) Is Nothing Then Exit Do
                                End If
                                Send(stream, "235 2.7.0 Authentication successful")
                            Else
                                Send(stream, "504 5.5.4 Unrecognized authentication type")
                            End If
                        Case "MAIL"
                            from = AddressOf_(line)
                            rcpts.Clear()
                            Send(stream, "250 2.1.0 Ok")
                        Case "RCPT"
                            If from Is Nothing Then Send(stream, "503 5.5.1 MAIL first") : Continue Do
                            rcpts.Add(AddressOf_(line))
                            Send(stream, "250 2.1.5 Ok")
                        Case "DATA"
                            If rcpts.Count = 0 Then Send(stream, "503 5.5.1 RCPT first") : Continue Do
                            Send(stream, "354 End data with <CR><LF>.<CR><LF>")
                            Dim name = ReceiveMessage(stream)
                            If name Is Nothing Then Exit Do
                            Send(stream, "250 2.0.0 Ok: queued as " & name)
                            from = Nothing
                            rcpts.Clear()
                        Case "RSET"
                            from = Nothing
                            rcpts.Clear()
                            Send(stream, "250 2.0.0 Ok")
                        Case "NOOP"
                            Send(stream, "250 2.0.0 Ok")
                        Case "QUIT"
                            Send(stream, "221 2.0.0 Bye")
                            Exit Do
                        Case Else
                            Send(stream, "502 5.5.2 Command not recognized")
                    End Select
                Loop
            End Using
        Catch ex As Exception
            Console.Error.WriteLine("smtp: " & ex.ToString())
        End Try
    End Sub

    ' Reads the message up to the lone "." line, undoes the dot-stuffing and writes it to a new .eml
    ' (under a temporary name first, so a reader never sees half a message). Returns its name.
    Private Function ReceiveMessage(stream As Stream) As String
        Using ms As New MemoryStream()
            Do
                Dim raw = ReadLine(stream)
                If raw Is Nothing Then Return Nothing
                If raw.Length = 1 AndAlso raw(0) = AscW("."c) Then Exit Do
                Dim start = If(raw.Length > 0 AndAlso raw(0) = AscW("."c), 1, 0)
                ms.Write(raw, start, raw.Length - start)
                ms.Write({13, 10}, 0, 2)
            Loop
            Dim n = Interlocked.Increment(count)
            Dim name = $"{DateTime.UtcNow:yyyyMMdd-HHmmss-fff}-{n}.eml"
            Dim target = Path.Combine(mailDir, name)
            File.WriteAllBytes(target & ".tmp", ms.ToArray())
            File.Move(target & ".tmp", target)
            Return name
        End Using
    End Function

    ' "MAIL FROM:<a@b>" / "RCPT TO:<a@b>" → a@b
    Private Shared Function AddressOf_(line As String) As String
        Dim a = line.IndexOf("<"c)
        Dim b = line.IndexOf(">"c)
        If a >= 0 AndAlso b > a Then Return line.Substring(a + 1, b - a - 1)
        Return line.Substring(line.IndexOf(":"c) + 1).Trim()
    End Function

    ' One line without its CRLF (a lone LF also ends it); Nothing at end of stream.
    Private Shared Function ReadLine(stream As Stream) As Byte()
        Dim buf As New List(Of Byte)
        Do
            Dim b = stream.ReadByte()
            If b < 0 Then Return If(buf.Count = 0, Nothing, buf.ToArray())
            If b = 10 Then Exit Do
            buf.Add(CByte(b))
        Loop
        If buf.Count > 0 AndAlso buf(buf.Count - 1) = 13 Then buf.RemoveAt(buf.Count - 1)
        Return buf.ToArray()
    End Function

    Private Shared Sub Send(stream As Stream, line As String)
        Dim data = Encoding.ASCII.GetBytes(line & vbCrLf)
        stream.Write(data, 0, data.Length)
        stream.Flush()
    End Sub
End Class
