' Stand-in for the maker's servers that QUAREVAN reaches over the network (sync server, vote pages,
' subscription portal, connectivity check, mail server), all on 127.0.0.1: a plain stand-in written
' for this project.
' Usage: dotnet SyncServer.dll --port <http port> --data <folder> [--smtp-port <port>] [--cert <pfx>]
'   --cert defaults to cert/smtp.pfx in the project folder (made by make-cert.sh); it is needed only
'   with --smtp-port. Prints "SyncServer ready ..." once both listeners run; stops on SIGTERM or Ctrl+C.
Imports System.IO
Imports System.Net
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography.X509Certificates
Imports System.Threading

Module Program
    ' OpenSSL reads OPENSSL_CONF when .NET first loads it, so it is set in the process's own (native)
    ' environment before any TLS or certificate work; see openssl-smtp.cnf.
    <DllImport("libc")>
    Private Function setenv(<MarshalAs(UnmanagedType.LPUTF8Str)> name As String, <MarshalAs(UnmanagedType.LPUTF8Str)> value As String, overwrite As Integer) As Integer
    End Function

    Function Main(args As String()) As Integer
        setenv("OPENSSL_CONF", Path.Combine(AppContext.BaseDirectory, "openssl-smtp.cnf"), 1)
        Dim opts As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For i = 0 To args.Length - 1 Step 2
            If Not args(i).StartsWith("--") OrElse i + 1 >= args.Length Then Return Usage()
            opts(args(i).Substring(2)) = args(i + 1)
        Next
        Dim port, smtpPort As Integer
        If Not opts.ContainsKey("port") OrElse Not Integer.TryParse(opts("port"), port) OrElse Not opts.ContainsKey("data") Then Return Usage()
        If opts.ContainsKey("smtp-port") AndAlso Not Integer.TryParse(opts("smtp-port"), smtpPort) Then Return Usage()
        Dim dataDir = Path.GetFullPath(opts("data"))
        Directory.CreateDirectory(dataDir)

        Dim smtp As SmtpStub = Nothing
        If smtpPort > 0 Then
            Dim certPath = If(opts.ContainsKey("cert"), opts("cert"), DefaultCert())
            If certPath Is Nothing OrElse Not File.Exists(certPath) Then
                Console.Error.WriteLine("SyncServer: no certificate for SMTP; run make-cert.sh or give --cert <pfx>")
                Return 2
            End If
            smtp = New SmtpStub(smtpPort, X509CertificateLoader.LoadPkcs12FromFile(certPath, ""), dataDir)
        End If

        Dim api As New HttpApi(New Store(dataDir))
        Dim listener As New HttpListener()
        listener.Prefixes.Add($"http://127.0.0.1:{port}/")
        listener.Start()
        Dim loopThread As New Thread(
            Sub()
                Try
                    Do
                        Dim ctx = listener.GetContext()
                        ThreadPool.QueueUserWorkItem(Sub(o) api.Handle(ctx))
                    Loop
                Catch ex As Exception When TypeOf ex Is HttpListenerException OrElse TypeOf ex Is ObjectDisposedException OrElse TypeOf ex Is InvalidOperationException
                    ' Stop() ends the loop.
                End Try
            End Sub) With {.IsBackground = True}
        loopThread.Start()

        smtp?.Start()

        Dim stopping As New ManualResetEventSlim(False)
        Dim onSignal As Action(Of PosixSignalContext) = Sub(c)
                                                             c.Cancel = True
                                                             stopping.Set()
                                                         End Sub
        Using term = PosixSignalRegistration.Create(PosixSignal.SIGTERM, onSignal),
              int = PosixSignalRegistration.Create(PosixSignal.SIGINT, onSignal)
            Console.WriteLine($"SyncServer ready http://127.0.0.1:{port}/" &
                              If(smtp Is Nothing, "", $" smtp 127.0.0.1:{smtpPort}") & $" data {dataDir}")
            Console.Out.Flush()
            stopping.Wait()
        End Using
        listener.Stop()
        smtp?.Stop()
        Return 0
    End Function

    ' cert/smtp.pfx of the first folder, going up from the program's own, that holds SyncServer.vbproj.
    Private Function DefaultCert() As String
        Dim dir = New DirectoryInfo(AppContext.BaseDirectory)
        While dir IsNot Nothing
            If File.Exists(Path.Combine(dir.FullName, "SyncServer.vbproj")) Then Return Path.Combine(dir.FullName, "cert", "smtp.pfx")
            dir = dir.Parent
        End While
        Return Nothing
    End Function

    Private Function Usage() As Integer
        Console.Error.WriteLine("usage: SyncServer --port <port> --data <folder> [--smtp-port <port>] [--cert <pfx>]")
        Return 1
    End Function
End Module
