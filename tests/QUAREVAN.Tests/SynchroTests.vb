Imports System.Data.SQLite
Imports System.Net
Imports System.Reflection
Imports System.Threading
Imports System.Xml.Linq

''' <summary>
''' J01/J72 startup sync and image cleanup, J06/J72 quit with the final sync, J72 a startup whose
''' sync server is unreachable or sends a row that does not fit, J70 manual sync into a second installation, J71 automatic sync: all
''' against the server stand-in.
''' </summary>
Public Class SynchroTests
    Inherits AvecServeur

    <Fact>
    Public Sub J70_J01_la_synchro_envoie_lignes_et_fichiers_qu_une_seconde_installation_recoit_au_demarrage()
        Barreau("BQ70", "q70@barreau.example", "secret")
        Dim photo = "barreau_BQ70/Avocats/AQ70_photo.png"
        Dim octets = Guid.NewGuid().ToByteArray()
        Executer("INSERT INTO avocat (idavocat, Nom, Postnom, Prenom, photo, Idbar, is_deleted) VALUES ('AQ70', 'Mbala', 'Nsimba', 'Jean', @p0, 'BQ70', 0)", photo)
        Executer("INSERT INTO images_ (idimage, entity_type, entity_id, idbar, image_type, image_url, is_deleted) VALUES ('IMQ70', 'avocat', 'AQ70', 'BQ70', 'photo', @p0, 0)", photo)
        ' A vendor user as Save_User_galrotia leaves it: no fingerprint yet.
        Executer("INSERT INTO users (iduser, Prenom, Nom, Login_, Password_, Etat, is_deleted) VALUES ('UQ70', 'Eric', 'Lunda', 'uq70', 'pw', 'actif', 0)")
        Dim fichier = Path.Combine(Donnees.Dossier, "Data", "images", photo)
        Directory.CreateDirectory(Path.GetDirectoryName(fichier))
        File.WriteAllBytes(fichier, octets)
        ' A session that another station of the bar has sent.
        Pousser("session", "[{""idsession"":""SQ70"",""session"":""Session BQ70"",""Date_"":""2026-01-10"",""Idbar"":""BQ70"",""is_deleted"":0}]")
        Connecter("q70@barreau.example", "secret")

        Assert.Contains("Synchronisation terminée avec succès", SynchroniserManuellement())
        Assert.Contains("""AQ70""", Distant("avocat"))
        Assert.Contains("""IMQ70""", Distant("images_"))
        Assert.Contains("""UQ70""", Distant("users"))
        Assert.Equal(octets, File.ReadAllBytes(Path.Combine(Serveur.Donnees, "files", "AQ70_photo.png")))
        Assert.Equal(1L, Lire("SELECT synced FROM avocat WHERE idavocat='AQ70'")(0)(0))
        ' What the sync pulled is in the lists reloaded after it.
        Assert.True(AttendreQue(Function() Ui(Function() Fenetre.cosession_resultat.Items.Cast(Of Object)().Any(Function(i) Fenetre.cosession_resultat.GetItemText(i) = "Session BQ70")), 10))

        ' A second, empty installation pulls it all at its start, then the server drops the files
        ' that no image row names.
        Dim orphelin = Path.Combine(Serveur.Donnees, "files", "orphelin_BQ70.png")
        File.WriteAllBytes(orphelin, octets)
        Dim autre = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "poste2-" & Guid.NewGuid().ToString("N"))
        Dim dossier2 = Path.Combine(autre, ".config", "QUAREVAN")
        SecondeInstallation(autre, "Nettoyage du serveur lancé avec succès")
        Assert.Single(LireAilleurs(dossier2, "SELECT 1 FROM avocat WHERE idavocat='AQ70' AND Nom='Mbala' AND synced=1"))
        Assert.Single(LireAilleurs(dossier2, "SELECT 1 FROM images_ WHERE idimage='IMQ70' AND image_url=@p0", photo))
        Assert.Single(LireAilleurs(dossier2, "SELECT 1 FROM session WHERE idsession='SQ70'"))
        Assert.Single(LireAilleurs(dossier2, "SELECT 1 FROM users WHERE iduser='UQ70' AND fp_User IS NULL"))
        Assert.Equal(octets, File.ReadAllBytes(Path.Combine(dossier2, "Data", "images", photo)))
        Assert.False(File.Exists(orphelin))
        Assert.True(File.Exists(Path.Combine(Serveur.Donnees, "files", "AQ70_photo.png")))
    End Sub

    <Fact>
    Public Sub J71_la_connexion_lance_la_synchro_automatique_de_cinq_minutes()
        Barreau("BQ71", "q71@barreau.example", "secret")
        Connecter("q71@barreau.example", "secret")
        Executer("INSERT INTO session (idsession, session, Date_, Idbar, is_deleted) VALUES ('SQ71', 'Session BQ71', '2026-02-01', 'BQ71', 0)")
        Dim minuterie = CType(GetType(QUAREVAN.SyncManager).GetField("syncTimer", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), System.Windows.Forms.Timer)
        Assert.True(Ui(Function() minuterie.Enabled))
        Assert.Equal(5 * 60 * 1000, minuterie.Interval)
        Lus()
        ' Five minutes pass.
        Ui(Sub() GetType(System.Windows.Forms.Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(minuterie, {EventArgs.Empty}))
        Assert.True(AttendreQue(Function() Distant("session").Contains("""SQ71""")))
        Assert.True(AttendreQue(Function() Lire("SELECT synced FROM session WHERE idsession='SQ71'")(0)(0).Equals(1L)))
        AttendreSynchros()
        ' The automatic sync shows nothing.
        Assert.DoesNotContain("Synchronisation", Lus())
    End Sub

    <Fact>
    Public Sub J06_J72_quitter_en_ligne_synchronise_puis_sort_et_hors_ligne_sort_aussitot()
        Barreau("BQ06", "q06@barreau.example", "secret")
        Connecter("q06@barreau.example", "secret")
        Executer("INSERT INTO session (idsession, session, Date_, Idbar, is_deleted) VALUES ('SQ06', 'Session BQ06', '2026-03-01', 'BQ06', 0)")
        ' Application.Exit asks each open form to close; Form1 refuses, so the test run goes on.
        Dim sorties As Integer
        Dim garde As FormClosingEventHandler = Sub(s, e)
                                                   If e.CloseReason <> CloseReason.ApplicationExitCall Then Return
                                                   e.Cancel = True
                                                   Interlocked.Increment(sorties)
                                               End Sub
        Ui(Sub() AddHandler Fenetre.FormClosing, garde)
        Dim enLigne = QUAREVAN.My.Settings.InternetCheckUrl
        Try
            Lus()
            Ui(Sub() Fenetre.BtnCloseForm.PerformClick())
            Assert.Contains("Voulez-vous quitter le programme ?", Lus())
            Assert.True(AttendreQue(Function() sorties = 1))
            Assert.Contains("""SQ06""", Distant("session"))
            Assert.Contains("Sync finale réussie", Journal())
            Assert.Empty(Ui(Function() Application.OpenForms.OfType(Of QUAREVAN.FrmSyncWait)().ToList()))

            ' Offline the program exits at once, without a sync.
            QUAREVAN.My.MySettings.Default("InternetCheckUrl") = "http://127.0.0.1:1/"
            Ui(Sub() Fenetre.BtnCloseForm.PerformClick())
            Assert.Equal(2, sorties)
        Finally
            QUAREVAN.My.MySettings.Default("InternetCheckUrl") = enLigne
            ' Form1's OnFormClosing freed the spell checker of the exits it refused.
            Ui(Sub()
                   RemoveHandler Fenetre.FormClosing, garde
                   Fenetre.Acces_Dictionnaires()
               End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub J72_un_demarrage_sans_serveur_de_synchro_garde_la_date_de_la_derniere()
        ' A second installation with a date of last sync, whose sync server does not answer (the
        ' connectivity check does): the 23 pulls fail, the date stays.
        Dim autre = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "poste3-" & Guid.NewGuid().ToString("N"))
        Dim dossier2 = Path.Combine(autre, ".config", "QUAREVAN")
        Directory.CreateDirectory(dossier2)
        File.WriteAllText(Path.Combine(dossier2, "last_sync.txt"), "2026-01-01 00:00:00")
        Dim serveur = QUAREVAN.My.Settings.SyncServerUrl
        QUAREVAN.My.MySettings.Default("SyncServerUrl") = "http://127.0.0.1:1/barreau/"
        Try
            SecondeInstallation(autre, "SYNCHRONISATION TERMINÉE")
        Finally
            QUAREVAN.My.MySettings.Default("SyncServerUrl") = serveur
        End Try
        Assert.Contains("GetUpdatedRows Exception", Journal(dossier2))
        Assert.DoesNotContain("AVEC SUCCÈS", Journal(dossier2))
        Assert.Equal("2026-01-01 00:00:00", File.ReadAllText(Path.Combine(dossier2, "last_sync.txt")))

        ' The server answers, but a row another station sent does not fit here: that table's pull
        ' is rolled back, and the date stays for its rows to be asked for again.
        Pousser("echeance", "[{""idecheance"":""EQ72"",""colonne_inconnue"":1,""is_deleted"":0}]")
        File.Delete(Path.Combine(dossier2, "sync_log.txt"))
        Try
            SecondeInstallation(autre, "SYNCHRONISATION TERMINÉE")
        Finally
            Pousser("echeance", "[{""idecheance"":""EQ72"",""is_deleted"":1}]")
        End Try
        Assert.Contains("Erreur transaction Pull echeance", Journal(dossier2))
        Assert.Equal("2026-01-01 00:00:00", File.ReadAllText(Path.Combine(dossier2, "last_sync.txt")))
    End Sub
End Class

''' <summary>
''' The base of the tests of the server jobs: each starts behind the syncs already running, and they
''' share what they read, write and wait for.
''' </summary>
Public MustInherit Class AvecServeur

    Protected Sub New()
        App.Demarrer()
        AttendreSynchros()
    End Sub

    ''' <summary>The rows the server stand-in holds for a table, as the text of its file.</summary>
    Protected Shared Function Distant(table As String) As String
        Dim f = Path.Combine(Serveur.Donnees, "tables", table & ".json")
        Return If(File.Exists(f), File.ReadAllText(f), "")
    End Function

    ''' <summary>Rows that another station has sent to the server.</summary>
    Protected Shared Sub Pousser(table As String, json As String)
        Using c As New WebClient()
            c.Headers("X-API-KEY") = QUAREVAN.ApiHelper.ApiKey
            c.Headers(HttpRequestHeader.ContentType) = "application/json"
            c.UploadString(QUAREVAN.My.Settings.SyncServerUrl & "sync_push_batch.php?table=" & table, json)
        End Using
    End Sub

    ''' <summary>The sync log of an installation (this one by default).</summary>
    Protected Shared Function Journal(Optional dossier As String = Nothing) As String
        Dim f = Path.Combine(If(dossier, Donnees.Dossier), "sync_log.txt")
        If Not File.Exists(f) Then Return ""
        Using s As New FileStream(f, FileMode.Open, FileAccess.Read, FileShare.ReadWrite Or FileShare.Delete), r As New StreamReader(s)
            Return r.ReadToEnd()
        End Using
    End Function

    Protected Shared Function AttendreQue(condition As Func(Of Boolean), Optional secondes As Integer = 60) As Boolean
        Dim limite = Date.Now.AddSeconds(secondes)
        Do Until condition()
            If Date.Now > limite Then Return False
            Thread.Sleep(200)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Waits for the end of the sync that Form1_Load starts (Timer3, InitSync_load_form), then of
    ''' any sync still running, since a sync started meanwhile would stop at SyncManager's flag.
    ''' </summary>
    Protected Shared Sub AttendreSynchros()
        AttendreQue(Function() Journal().Contains("Nettoyage du serveur") OrElse Journal().Contains("Erreur InitSync_load_form"))
        Dim enCours = GetType(QUAREVAN.SyncManager).GetField("syncEnCours", BindingFlags.NonPublic Or BindingFlags.Static)
        AttendreQue(Function() Not CBool(enCours.GetValue(Nothing)))
    End Sub

    ''' <summary>The header's sync button, then the messages up to the end of that sync.</summary>
    Protected Shared Function SynchroniserManuellement() As String
        Lus()
        Ui(Sub() Fenetre.BtnSync_manager.PerformClick())
        Dim vus = ""
        AttendreQue(Function()
                        vus &= Lus() & vbLf
                        Return vus.IndexOf("synchronisation", StringComparison.OrdinalIgnoreCase) >= 0
                    End Function, 120)
        Return vus
    End Function

    ''' <summary>
    ''' The program started as a process of its own, with another HOME (so another database and
    ''' images folder) and the settings of this run written into its configuration file, until
    ''' its journal shows `attendu`.
    ''' </summary>
    Protected Shared Sub SecondeInstallation(home As String, attendu As String)
        Dim exe = GetType(QUAREVAN.Form1).Assembly.Location
        Dim config = XDocument.Load(exe & ".config")
        For Each s In config.Descendants("setting")
            s.Element("value").Value = QUAREVAN.My.MySettings.Default(s.Attribute("name").Value).ToString()
        Next
        config.Save(exe & ".config")
        Directory.CreateDirectory(home)
        Dim psi As New ProcessStartInfo("mono", $"""{exe}""") With {.UseShellExecute = False, .WorkingDirectory = Path.GetDirectoryName(exe)}
        psi.EnvironmentVariables("HOME") = home
        psi.EnvironmentVariables.Remove("XDG_CONFIG_HOME")
        Dim dossier = Path.Combine(home, ".config", "QUAREVAN")
        Using p = Process.Start(psi)
            Try
                Assert.True(AttendreQue(Function() Journal(dossier).Contains(attendu), 120), Journal(dossier))
            Finally
                p.Kill()
            End Try
        End Using
    End Sub
End Class
