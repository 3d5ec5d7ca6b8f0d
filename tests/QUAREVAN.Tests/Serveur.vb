Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' The local stand-in of the maker's server (stubs/SyncServer), started once for the test run on
''' free ports of 127.0.0.1, with the program's settings pointed at it before the program starts.
''' </summary>
Public Module Serveur

    Public Racine As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(Serveur).Assembly.Location), "..", "..", "..", "..", ".."))
    Public Donnees As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "serveur")
    Public PortHttp, PortSmtp As Integer
    Private processus As Process

    Public Sub Demarrer()
        If processus IsNot Nothing Then Return
        PortHttp = PortLibre()
        PortSmtp = PortLibre()
        Dim dll = Path.Combine(Racine, "stubs", "SyncServer", "bin", "Release", "net10.0", "SyncServer.dll")
        processus = Process.Start(New ProcessStartInfo("dotnet", $"""{dll}"" --port {PortHttp} --smtp-port {PortSmtp} --data ""{Donnees}""") With {
            .UseShellExecute = False, .RedirectStandardOutput = True})
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() If Not processus.HasExited Then processus.Kill()
        Dim ligne = processus.StandardOutput.ReadLine()
        If ligne Is Nothing OrElse Not ligne.StartsWith("SyncServer ready") Then Throw New InvalidOperationException("SyncServer n'a pas démarré")

        Dim base = $"http://127.0.0.1:{PortHttp}/barreau/"
        With QUAREVAN.My.MySettings.Default
            .Item("SyncServerUrl") = base
            .Item("SyncUrl") = base
            .Item("VotesUrl") = base
            .Item("PortailUrl") = base
            .Item("InternetCheckUrl") = $"http://127.0.0.1:{PortHttp}/"
            .Item("SmtpHost") = "127.0.0.1"
            .Item("SmtpPort") = PortSmtp
        End With
    End Sub

    Private Function PortLibre() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        PortLibre = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
    End Function

    ''' <summary>The mails the SMTP stand-in kept, as text.</summary>
    Public Function Courriers() As List(Of String)
        Dim dossier = Path.Combine(Donnees, "mail")
        If Not Directory.Exists(dossier) Then Return New List(Of String)
        Return Directory.GetFiles(dossier, "*.eml").Select(Function(f) File.ReadAllText(f)).ToList()
    End Function
End Module
