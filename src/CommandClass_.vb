Imports System.Net.Http
Imports MySql.Data.MySqlClient

Public Class CommandClass_
    Public con_ As MySqlConnection
    Dim builder = New MySqlConnectionStringBuilder
    ''' <summary>
    ''' Reader field that create_ID uses while it counts rows. Because it is an instance field, each
    ''' CommandClass_ instance keeps its own reader, whereas the connection con is shared by all
    ''' instances.
    ''' </summary>
    Public lecteur As SQLite.SQLiteDataReader
    ''' <summary>
    ''' Long-lived command object reused by create_ID and Enrollement_Avocat. Both reset
    ''' CommandText, Connection and Parameters before executing, so parameters left over from an
    ''' earlier call are cleared before the next statement runs. Other methods build their own
    ''' commands in Using blocks.
    ''' </summary>
    Public cmd As New SQLite.SQLiteCommand
    ''' <summary>
    ''' Result slot of create_ID, which returns this field rather than a local. If the Try there
    ''' fails before assigning it, the caller receives the value from the previous call, or Nothing
    ''' on a fresh instance.
    ''' </summary>
    Public Id_ As String

    ''' <summary>
    ''' Database file under the user's roaming application data folder. Shared field initialisers
    ''' run top to bottom in declaration order, so rootFolder, dataFolder, imagesFolder and
    ''' connString below must stay after the fields they combine. Moving one above its source would
    ''' pass Nothing to Path.Combine, which throws during type initialisation.
    ''' </summary>
    Private Shared dbPath As String = IO.Path.Combine(
    Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData),
    "QUAREVAN", "bd_barreau.db")

    ' Dossier racine de stockage
    Private Shared rootFolder As String = IO.Path.Combine(
        Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData),
        "QUAREVAN")

    ' Dossier des données
    Public Shared dataFolder As String = IO.Path.Combine(rootFolder, "Data")

    ' Dossier photos / QR / soubassement
    Public Shared imagesFolder As String = IO.Path.Combine(dataFolder, "images")

    ''' <summary>
    ''' Connection string for the SQLite provider, where Version=3 selects the SQLite 3 file format.
    ''' Every connection opened by Connect and InitDatabase is built from this one string, so
    ''' changing dbPath moves all data at once.
    ''' </summary>
    Private Shared connString As String =
    String.Format("Data Source={0};Version=3;", dbPath)
    ''' <summary>
    ''' Single connection shared across all instances and methods. Connect assigns a brand-new
    ''' connection object here on each call, and many save methods close it in a Finally block. Code
    ''' must therefore call Connect or GetSQLiteConnection again rather than assume the connection
    ''' is still open after another method of this class has run.
    ''' </summary>
    Public Shared con As SQLite.SQLiteConnection

    ''' <summary>
    ''' Creates the root, Data and images folders, each only when missing. Directory.CreateDirectory
    ''' also creates missing parents, so the order has no effect on the result. Any IO failure is
    ''' shown in a message box and swallowed, and the caller continues unaware.
    ''' </summary>
    Private Shared Sub CreerDossiers()
        Try
            ' Dossier racine
            If Not IO.Directory.Exists(rootFolder) Then
                IO.Directory.CreateDirectory(rootFolder)
            End If

            ' Dossier Data
            If Not IO.Directory.Exists(dataFolder) Then
                IO.Directory.CreateDirectory(dataFolder)
            End If

            ' Dossier images
            If Not IO.Directory.Exists(imagesFolder) Then
                IO.Directory.CreateDirectory(imagesFolder)
            End If

        Catch ex As Exception
            MsgBox("Erreur création dossiers : " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Prepares a usable database. It builds the folder tree, creates the empty file if absent,
    ''' then runs every CREATE TABLE script on a private connection that is closed at the end,
    ''' leaving the shared con untouched. Any failure outside the per-script loop is reported in a
    ''' message box and not rethrown.
    ''' </summary>
    Public Shared Sub InitDatabase()
        Try
            ' Vérifier que le dossier existe
            Dim dbFolder As String = IO.Path.GetDirectoryName(dbPath)
            If Not IO.Directory.Exists(dbFolder) Then
                IO.Directory.CreateDirectory(dbFolder)
            End If
            ' Créer sous-dossiers
            Dim dataFolder As String = IO.Path.Combine(dbFolder, "Data")
            Dim imagesFolder As String = IO.Path.Combine(dataFolder, "images")

            If Not IO.Directory.Exists(dataFolder) Then
                IO.Directory.CreateDirectory(dataFolder)
            End If
            If Not IO.Directory.Exists(imagesFolder) Then
                IO.Directory.CreateDirectory(imagesFolder)
            End If

            ' Créer le fichier si inexistant
            If Not IO.File.Exists(dbPath) Then
                ' Writes an empty database file so the connection below opens an existing file at
                ' a known path.
                SQLite.SQLiteConnection.CreateFile(dbPath)
            End If

            ' Ouvrir la connexion
            Using conn As New SQLite.SQLiteConnection(connString)
                conn.Open()

                ' Créer toutes les tables
                Dim scripts As List(Of String) = GetCreateScriptList()
                ' Every script uses CREATE TABLE IF NOT EXISTS, so running them at each start is
                ' harmless. It also means a column added to a script here never reaches a database
                ' file whose table already exists; that file keeps its old columns.
                For Each script As String In scripts
                    ' Each script runs in its own Try with an empty Catch. A failing statement is
                    ' skipped silently and the remaining tables are still created, so a broken
                    ' script produces no visible error.
                    Try
                        Using cmd As New SQLite.SQLiteCommand(script, conn)
                            cmd.ExecuteNonQuery()
                        End Using
                    Catch ex As Exception
                    End Try
                Next

                ' Lister les tables existantes
                Dim tables As New List(Of String)
                ' Reads the name of every table currently in the file from sqlite_master, the
                ' catalogue table that SQLite maintains, into the tables list.
                Using cmd As New SQLite.SQLiteCommand("SELECT name FROM sqlite_master WHERE type='table';", conn)
                    Using reader As SQLite.SQLiteDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            tables.Add(reader("name").ToString())
                        End While
                    End Using
                End Using


                conn.Close()
            End Using
        Catch ex As Exception
            MessageBox.Show("Impossible d'initialiser la base : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the DDL for every local table, one statement per list entry, in the order
    ''' InitDatabase runs them. No table declares a foreign key, so the order carries no dependency.
    ''' Nearly all tables share updated_at and is_deleted columns. Rows are soft-deleted by setting
    ''' is_deleted, and most queries in this class filter on is_deleted=0 to see live rows.
    ''' </summary>
    Private Shared Function GetCreateScriptList() As List(Of String)
        Dim list As New List(Of String)

        ' Lawyer table keyed by idavocat. AjouterAuQuorum looks up code_vote when a card is
        ' scanned and compares Etat with "actif". The photo and Qr columns hold paths relative to
        ' the images folder, not image bytes. The -- text inside the string is an SQL comment that
        ' SQLite ignores.
        list.Add("CREATE TABLE IF NOT EXISTS avocat (
    idavocat TEXT PRIMARY KEY,
    numero_ONA TEXT,
    Nom TEXT,
    Postnom TEXT,
    Prenom TEXT,
    Sexe TEXT,
    Nationalite TEXT,
    Date_serment1 TEXT,
    Date_serment2 TEXT,
    Email TEXT,
    Adresse_phys TEXT,
    Adresse_prof TEXT,
    statut TEXT,
    Etat TEXT,
    code_vote TEXT,
    Telephone TEXT,
    photo TEXT,       -- Chemin relatif vers la photo
    Qr TEXT,          -- Chemin relatif vers le QR
    Date_ TEXT,
    Idbar TEXT,
    idutilisateur TEXT,
    updated_at DATETIME,
    is_deleted INTEGER
);
")

        ' Fingerprint templates. Idavocat is not unique, so Enrollement_Avocat can store several
        ' templates for one lawyer, each under its own generated idfp. IdUtilisateur has no
        ' declared type, which SQLite accepts.
        list.Add("CREATE TABLE IF NOT EXISTS fp_avocat (idfp TEXT PRIMARY KEY, Idavocat TEXT, FTemp BLOB, FingerMask INTEGER, idbar TEXT, IdUtilisateur, updated_at DATETIME, is_deleted INTEGER);")
        ' Document paths per lawyer. The four path columns hold locations relative to the images
        ' folder, as the inline SQL comments state.
        list.Add("CREATE TABLE IF NOT EXISTS document (
    iddoc TEXT PRIMARY KEY,
    idavocat TEXT,
    Diplome TEXT,        -- Chemin relatif vers le diplôme PDF
    Cv TEXT,             -- Chemin relatif vers le CV
    Pv TEXT,             -- Chemin relatif vers le PV
    Attest_divers TEXT,  -- Chemin relatif vers l'attestation divers
    Date_ TEXT,
    Idbar TEXT,
    updated_at DATETIME,
    is_deleted INTEGER
);
")

        ' One password-check row per user id. date_ is the moment a password was issued, and
        ' check_pw_Time measures its ten-minute window from it. SendPassWord sets etat to 0 and
        ' Change_status_PassWord sets it to 1.
        list.Add("CREATE TABLE IF NOT EXISTS check_pw (
    idutilisateur TEXT PRIMARY KEY,
    email_ TEXT,
    pw TEXT,    
    date_ DATETIME, 
    etat INTEGER,
    updated_at DATETIME,
    is_deleted 
    synced INTEGER
);
")

        ' Bookkeeping for file transfers. file_path is UNIQUE, so each relative path has at most
        ' one row, holding its hash, size, timestamps and the direction of the last transfer.
        list.Add("CREATE TABLE IF NOT EXISTS file_synced (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    file_path TEXT NOT NULL UNIQUE,      -- chemin relatif (images/...)
    file_hash TEXT NOT NULL,              -- SHA1 ou MD5
    file_size INTEGER NOT NULL,           -- taille en octets
    last_modified DATETIME NOT NULL,      -- date fichier local
    last_sync DATETIME NOT NULL,           -- date dernière synchro
    direction TEXT NOT NULL,               -- 'UPLOAD' ou 'DOWNLOAD'
 updated_at DATETIME  
);
")

        ' Proxy records between two lawyers. The rules on them (no self-proxy, at most two per
        ' holder, no duplicate pair) are enforced in code by Save_Procuration, not by constraints
        ' in this table.
        list.Add("CREATE TABLE IF NOT EXISTS procuration (idprocuration TEXT PRIMARY KEY, idavocat TEXT, idavocat_procurer TEXT, Session  TEXT, Idbar TEXT, updated_at DATETIME, is_deleted INTEGER);")
        ' Vote counter per proxy holder for one session and election type. The
        ' Save_Procuration_Count_Vote methods raise Conteur by one per accepted call and refuse
        ' further calls once it reaches 2.
        list.Add("CREATE TABLE IF NOT EXISTS procuration_count (idprocuration TEXT PRIMARY KEY, idavocat TEXT, idavocat_procurer TEXT, Session  TEXT, Type_elec TEXT, Conteur INTEGER, Idbar TEXT, updated_at DATETIME, is_deleted INTEGER);")
        ' Attendance list. AjouterAuQuorum adds one row per lawyer and session after checking that
        ' none exists yet.
        list.Add("CREATE TABLE IF NOT EXISTS quorum (idquorum TEXT PRIMARY KEY, idavocat TEXT, Session  TEXT, Idbar TEXT, updated_at DATETIME, is_deleted INTEGER);")
        ' Candidacies. Numero_candidat is produced by Numero_Candidat from the number of existing
        ' rows for the same barreau, session and election type.
        list.Add("CREATE TABLE IF NOT EXISTS candidature (idcandidature TEXT PRIMARY KEY, idcandidat TEXT, session TEXT, Type_elec TEXT, Numero_candidat TEXT, photo TEXT, Date_ TEXT, Idbar TEXT, updated_at DATETIME, is_deleted INTEGER);")
        ' Ballots cast. Voter writes a row here before generating the vote's QR code, and
        ' VoteDirect pushes the same fields to the server.
        list.Add("CREATE TABLE IF NOT EXISTS vote (idvote TEXT PRIMARY KEY, idavocat TEXT, Type_elec TEXT, Numero_candidat TEXT, idcandidature TEXT, Session TEXT, Date_ TEXT, Idbar TEXT, updated_at DATETIME, is_deleted INTEGER);")
        ' Subscription state keyed by idbar, so a barreau holds at most one row. The day counters
        ' and the active flag default to 0 when an insert does not supply them.
        list.Add("CREATE TABLE IF NOT EXISTS abonnement ( idbar TEXT PRIMARY KEY,
    idabon TEXT,
    type_abon TEXT,
    duree_unite INTEGER,
    unite TEXT,
    duree_jours_total INTEGER,
    jours_consomme INTEGER DEFAULT 0,
    jours_restant INTEGER DEFAULT 0,
    date_creation DATETIME,
    date_fin DATETIME,
    abonnement_active INTEGER DEFAULT 0,
    date_activation DATETIME,
    updated_at DATETIME,
    is_deleted INTEGER DEFAULT 0
);
")
        ' Central store for file references. A slot is identified by entity_type, entity_id and
        ' image_type (for example 'avocat', a lawyer id and 'photo'). The Save_Image methods
        ' update an existing slot in place instead of adding a second row.
        list.Add("CREATE TABLE  IF NOT EXISTS images_ (
    idimage TEXT PRIMARY KEY,
    entity_type TEXT,        -- 'avocat', 'utilisateur', etc.
    entity_id TEXT,          -- idavocat, idutilisateur…
    idbar TEXT,              -- ID du barreau
    image_type TEXT,         -- 'photo', 'qr', 'signature'
    image_url TEXT,          -- URL ou chemin local
    image_hash TEXT,         -- optionnel (sécurité)
    created_at DATETIME,
    updated_at DATETIME,
    is_deleted INTEGER DEFAULT 0
);
")

        ' Named voting sessions per barreau. Save_Session writes them, and Delete_Session
        ' soft-deletes them through is_deleted.
        list.Add("CREATE TABLE IF NOT EXISTS session (idsession TEXT PRIMARY KEY, session TEXT, Date_ TEXT, Idbar TEXT, updated_at DATETIME, is_deleted INTEGER);")
        ' Due-date labels per barreau, written by Save_Echeance with the same insert-or-update
        ' pattern used for sessions.
        list.Add("CREATE TABLE IF NOT EXISTS echeance (idecheance TEXT PRIMARY KEY, echeance TEXT, Date_ TEXT, Idbar TEXT, updated_at DATETIME, is_deleted INTEGER);")
        ' Payments. Montant is a REAL amount with its currency in Devise. qr holds raw image bytes
        ' or NULL, as passed by InsertFinance.
        list.Add("CREATE TABLE IF NOT EXISTS finance (idfinance TEXT PRIMARY KEY, idavocat TEXT, echeance TEXT, Montant REAL, Devise TEXT, Motif TEXT, Date_ TEXT, Etat INTEGER, qr BLOB, Idbar TEXT, updated_at DATETIME, is_deleted INTEGER);")
        list.Add("CREATE TABLE IF NOT EXISTS applicat (idapplicat TEXT PRIMARY KEY, date_ TEXT, Nombre INTEGER,updated_at DATETIME, is_deleted INTEGER);")
        ' One rights row per user, since iduser is the primary key. This is what lets Save_User
        ' create the row once with INSERT OR IGNORE. SQLite gives BOOLEAN columns numeric
        ' affinity, so the flags are stored as integers.
        list.Add("CREATE TABLE IF NOT EXISTS previlege (iduser TEXT PRIMARY KEY, Enrollement BOOLEAN, Biometrie BOOLEAN, Vote BOOLEAN, finance BOOLEAN, communication BOOLEAN, Rapport BOOLEAN, Parametres BOOLEAN, Enregistrement BOOLEAN, Cartes BOOLEAN, rapport_Enrol BOOLEAN, Election BOOLEAN, Candidature BOOLEAN, Resultat_Stat BOOLEAN, Procuration BOOLEAN, Quorum BOOLEAN, idbar TEXT, updated_at DATETIME, is_deleted INTEGER);")
        ' Rights for accounts of the users table, keyed by iduser. Enrollement_User and
        ' Save_User_galrotia create or update these rows.
        list.Add("CREATE TABLE IF NOT EXISTS previlege_user (iduser TEXT PRIMARY KEY, Recensement BOOLEAN, F_User BOOLEAN, Reabonnement BOOLEAN, Reglage BOOLEAN, Utilisateur BOOLEAN, Acces BOOLEAN, Historique BOOLEAN, Programme BOOLEAN,updated_at DATETIME, is_deleted INTEGER);")
        ' Barreau details. Save_Barreau does not fill Logo and Signature here; it records those
        ' file paths in images_ under entity_type 'barreau' instead.
        list.Add("CREATE TABLE IF NOT EXISTS barreau (idbar TEXT PRIMARY KEY, Nom_bar TEXT, batonnier TEXT, Contact TEXT, Email TEXT, Province TEXT, Ville TEXT, Commune TEXT, Adresse TEXT, Date_ TEXT, Logo TEXT, Signature TEXT, IdUtilisateur TEXT, etat TEXT, updated_at DATETIME, is_deleted INTEGER);")
        ' Accounts of the users table, with a fingerprint template in fp_User written by
        ' Enrollement_User.
        list.Add("CREATE TABLE IF NOT EXISTS users (iduser TEXT PRIMARY KEY, Prenom TEXT, Nom TEXT, Sexe TEXT, Contact TEXT, Login_ TEXT, Password_ TEXT, Profil TEXT, Photo TEXT,  Date_ TEXT, Etat TEXT, fp_User BLOB, updated_at DATETIME, is_deleted INTEGER);")
        ' Accounts tied to a barreau through idbar, written by Save_User and Save_First_User.
        list.Add("CREATE TABLE IF NOT EXISTS utilisateur (idutilisateur TEXT PRIMARY KEY, Prenom TEXT, Nom TEXT, Sexe TEXT, Contact TEXT, email_ TEXT, Password_ TEXT, Profil TEXT, Photo TEXT, idbar TEXT, Date_ TEXT, Etat TEXT, updated_at DATETIME, is_deleted INTEGER);")
        ' One head-count row per barreau. M and F count men and women and Frequence is their sum;
        ' Collecter_Effectif and Remove_Effectif keep the three columns in step. Homme and Femme
        ' just hold the letters 'M' and 'F'.
        list.Add("CREATE TABLE IF NOT EXISTS effectif (idbar TEXT PRIMARY KEY, Frequence INTEGER, Homme TEXT, M INTEGER, Femme TEXT, F INTEGER, updated_at DATETIME, is_deleted INTEGER);")
        list.Add("CREATE TABLE IF NOT EXISTS trace_users (idtrace TEXT PRIMARY KEY, IdUser TEXT, nom TEXT,  action TEXT, heure TEXT, Date_ TEXT, updated_at DATETIME, is_deleted INTEGER);")
        ' Audit log per barreau, written by trace; trace_users above is the equivalent without
        ' idbar. Idbar has no declared type here, which SQLite accepts.
        list.Add("CREATE TABLE IF NOT EXISTS trace (idtrace TEXT PRIMARY KEY, idutilisateur TEXT, nom TEXT,  action TEXT, heure TEXT, Date_ TEXT, Idbar, updated_at DATETIME, is_deleted INTEGER);")

        Return list
    End Function

    ''' <summary>
    ''' Lazy accessor for the shared connection. It reconnects when con has never been created or is
    ''' in any state other than Open (for example after a save method closed it), then returns that
    ''' shared object.
    ''' </summary>
    Public Function GetSQLiteConnection() As SQLite.SQLiteConnection
        If con Is Nothing OrElse con.State <> ConnectionState.Open Then
            Connect()
        End If
        Return con
    End Function

    ''' <summary>
    ''' Opens a fresh shared connection. It first recreates the folder and file if they were removed
    ''' while the program runs, then tries to open up to three times, waiting two seconds between
    ''' attempts only when SQLite reports a lock. Any other SQLite error, or exhausting the
    ''' attempts, is logged and rethrown, so callers without their own Try see the exception.
    ''' </summary>
    Public Sub Connect()
        Try
            ' Créer le dossier si inexistant
            Dim dbFolder As String = IO.Path.GetDirectoryName(dbPath)
            If Not IO.Directory.Exists(dbFolder) Then
                IO.Directory.CreateDirectory(dbFolder)
            End If

            ' Créer le fichier DB si inexistant
            If Not IO.File.Exists(dbPath) Then
                SQLite.SQLiteConnection.CreateFile(dbPath)
            End If

            con = New SQLite.SQLiteConnection(connString)

            If con.State = ConnectionState.Open Then con.Close()

            ' Tentatives multiples si base verrouillée
            Dim essaisMax As Integer = 3
            ' Example: a lock on attempts 1 and 2 and success on attempt 3 costs four seconds of
            ' sleep. A lock on all three attempts costs six seconds and leaves connecte False.
            Dim essaisActuels As Integer = 0
            Dim connecte As Boolean = False

            While Not connecte AndAlso essaisActuels < essaisMax
                Try
                    essaisActuels += 1
                    ' The counter advances before Open, so it still counts an attempt when Open
                    ' throws; this is what bounds the loop at three tries.
                    con.Open()

                    ' Patch pour éviter le lock (SQLite 'busy')
                    Using patch As New SQLite.SQLiteCommand("PRAGMA busy_timeout = 10000;", con)
                        patch.ExecuteNonQuery()
                    End Using

                    ' Write-ahead logging mode, which SQLite records in the database file. In this
                    ' mode readers no longer block the writer and the writer does not block
                    ' readers, which reduces lock errors when more than one connection uses the
                    ' file at once.
                    Using walCmd As New SQLite.SQLiteCommand("PRAGMA journal_mode = WAL;", con)
                        walCmd.ExecuteNonQuery()
                    End Using
                    connecte = True
                    SynchronisationManager.LogToFile($"✅ Connexion SQLite ouverte avec succès (tentative {essaisActuels})")
                Catch ex As SQLite.SQLiteException
                    ' Locks are detected by matching the lowercased message text against "database
                    ' is locked" or "busy". An error worded otherwise goes to the rethrow branch.
                    If ex.Message.ToLower().Contains("database is locked") OrElse ex.Message.ToLower().Contains("busy") Then
                        SynchronisationManager.LogToFile($"⚠️ Base SQLite verrouillée, nouvelle tentative dans 2 secondes... (essai {essaisActuels})")
                        Threading.Thread.Sleep(2000)
                    Else
                        ' Any other SQLite error is rethrown at once, skipping the remaining
                        ' attempts; the outer Catch then logs and rethrows it.
                        Throw
                    End If
                End Try
            End While

            ' Reached when all three attempts hit a lock. The exception thrown here is caught by
            ' the outer handler, logged and rethrown.
            If Not connecte Then
                Throw New Exception("Impossible d’ouvrir la coonexion après plusieurs tentatives.")
            End If

        Catch ex As Exception
            SynchronisationManager.LogToFile("❌ Problème de connexion SQLite: " & ex.Message)
            ' Rethrowing after logging keeps the failure visible to callers, many of which call
            ' Connect outside their own Try.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Unticks check boxes and radio buttons, both WinForms and Guna kinds, that are direct
    ''' children of source. Unlike annuler it does not descend into nested containers, so controls
    ''' inside a GroupBox within source keep their state.
    ''' </summary>
    Public Sub Annuler_checked(source As Control)
        For Each ctrl As Control In source.Controls
            If TypeOf ctrl Is CheckBox Then
                CType(ctrl, CheckBox).Checked = False
            ElseIf TypeOf ctrl Is Guna.UI2.WinForms.Guna2CheckBox Then
                CType(ctrl, Guna.UI2.WinForms.Guna2CheckBox).Checked = False
            ElseIf TypeOf ctrl Is RadioButton Then
                CType(ctrl, RadioButton).Checked = False
            ElseIf TypeOf ctrl Is Guna.UI2.WinForms.Guna2RadioButton Then
                CType(ctrl, Guna.UI2.WinForms.Guna2RadioButton).Checked = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears a form section. Text boxes are emptied, Guna combo boxes lose their selection, and
    ''' date pickers are set to today. It then recurses into every control that has children, so
    ''' nested panels and group boxes are reset at any depth.
    ''' </summary>
    Public Sub annuler(Source As Control)
        For Each ctrl As Control In Source.Controls
            ' Vider les zones de texte
            If TypeOf ctrl Is TextBox OrElse TypeOf ctrl Is Guna.UI2.WinForms.Guna2TextBox Then
                ctrl.Text = ""

                ' Réinitialiser index ComboBox
            ElseIf TypeOf ctrl Is Guna.UI2.WinForms.Guna2ComboBox Then
                ' SelectedIndex -1 clears the selection while keeping the items in the list.
                CType(ctrl, ComboBox).SelectedIndex = -1

                ' Réinitialiser DateTimePicker à la date actuelle
            ElseIf TypeOf ctrl Is DateTimePicker Then
                ' Now.Date drops the time part, so pickers return to today at 00:00.
                CType(ctrl, DateTimePicker).Value = Now.Date
            ElseIf TypeOf ctrl Is Guna.UI2.WinForms.Guna2DateTimePicker Then
                CType(ctrl, Guna.UI2.WinForms.Guna2DateTimePicker).Value = Now.Date
            End If

            ' Parcours récursif dans les conteneurs (Panel, GroupBox, etc.)
            If ctrl.HasChildren Then
                annuler(ctrl)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Calls Reset on every report viewer found anywhere below Source, searching depth first
    ''' through all containers.
    ''' </summary>
    Public Sub Reset_ReportViewer(Source As Control)
        For Each ctrl As Control In Source.Controls
            ' Vérifie si le contrôle est un ReportViewer
            If TypeOf ctrl Is Microsoft.Reporting.WinForms.ReportViewer Then
                CType(ctrl, Microsoft.Reporting.WinForms.ReportViewer).Reset()
            End If
            ' Parcours récursif dans tous les conteneurs (Panel, GroupBox, etc.)
            If ctrl.HasChildren Then
                Reset_ReportViewer(ctrl)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Renders texte as a QR bitmap into pictureBox. On failure the picture box keeps its previous
    ''' image, and the error is shown in a message box rather than thrown. Voter relies on this by
    ''' clearing the image first and testing for Nothing afterwards.
    ''' </summary>
    Public Sub GenererQRCode(texte As String, pictureBox As PictureBox)
        Try
            Dim qrGen As New QRCoder.QRCodeGenerator()
            ' Error-correction level Q, one of the four levels of the QR standard, lets a reader
            ' recover the content with roughly a quarter of the symbol damaged.
            Dim qrData As QRCoder.QRCodeData = qrGen.CreateQrCode(texte, QRCoder.QRCodeGenerator.ECCLevel.Q)

            Dim qrCode As New QRCoder.QRCode(qrData)
            ' 10 is the pixel size of one QR module. A symbol 29 modules wide therefore becomes a
            ' bitmap of about 290 pixels, plus any border the library draws.
            Dim qrBmp As Bitmap = qrCode.GetGraphic(10)

            pictureBox.Image = qrBmp
        Catch ex As Exception
            MessageBox.Show("Erreur lors de la génération du QR Code : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Appends longueur characters, picked at random from caracteres, to prefix. Example: prefix
    ''' "A-CD" with longueur 4 yields an eight-character string, "A-CD" followed by four picks. A
    ''' longueur of 0 or less returns prefix unchanged, because the loop does not run.
    ''' </summary>
    Public Function GenererCodeMatricule(prefix As String, longueur As Integer) As String
        Dim caracteres As String = "BCDEFGHIJKLNOPRSTUVXY0123456789"
        Dim random As New Random()
        Dim resultat As New Text.StringBuilder()
        resultat.Append(prefix)
        For i As Integer = 1 To longueur
            ' random.Next(n) returns a value from 0 to n-1, so every index falls inside
            ' caracteres.
            resultat.Append(caracteres(random.Next(caracteres.Length)))
        Next
        Return resultat.ToString()
    End Function

    ''' <summary>
    ''' Builds an identifier from three parts: prefixe, a zero-padded sequence number (the rows
    ''' already stored for this barreau plus one), and a random suffix from GenererCodeMatricule.
    ''' Example: prefixe "AV", 42 existing rows and longeur 4 give "AV000043A-CD" followed by four
    ''' random characters. It opens the shared connection through Connect without closing it, and
    ''' any error is shown in a message box.
    ''' </summary>
    Public Function create_ID(prefixe As String, table As String, longeur As Integer, idbar As String) As String
        Connect()
        Try
            ' The random part always starts with the fixed text "A-CD", whatever prefixe is.
            ' longeur sets only how many random characters follow it.
            Dim idav As String = GenererCodeMatricule("A-CD", longeur)
            Dim nbrav As Integer = 0

            Try
                ' table is spliced into the SQL text because identifiers cannot be parameters. It
                ' must name a table with an idbar column, otherwise the query fails and the count
                ' stays 0.
                cmd.CommandText = "Select * From  " & table & " where idbar=@idbar"
                cmd.Connection = con
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@idbar", idbar)
                lecteur = cmd.ExecuteReader
                ' Rows are counted by reading them one by one rather than with COUNT(*).
                ' Soft-deleted rows are included, because the query has no is_deleted filter.
                While lecteur.Read
                    nbrav += 1
                End While
                lecteur.Close()
            Catch ex As Exception
            End Try
            ' If the count query failed, the empty Catch above leaves nbrav at 0, so numbering
            ' restarts at 1.
            Dim Nbr_zero As Integer = CInt(nbrav)

            ' The band is chosen from the row count, with fewer zeros as the count gains digits.
            ' Example: 42 rows fall in 10 To 99 and give "0000" then 43, that is "000043". In
            ' every branch + binds tighter than &, so nbrav + 1 is added as a number before being
            ' joined as text.
            Select Case Nbr_zero
                Case < 10
                    Id_ = prefixe & "00000" & nbrav + 1 & idav
                Case 10 To 99
                    Id_ = prefixe & "0000" & nbrav + 1 & idav
                Case 100 To 999
                    Id_ = prefixe & "000" & nbrav + 1 & idav
                Case 1000 To 9999
                    Id_ = prefixe & "00" & nbrav + 1 & idav
                Case 10000 To 99999
                    Id_ = prefixe & "0" & nbrav + 1 & idav
                Case >= 100000
                    Id_ = prefixe & nbrav + 1 & idav
            End Select
            lecteur.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Avertissement")
        End Try
        Return Id_
    End Function

    ''' <summary>
    ''' Returns the next candidate number as text for a barreau, session and election type. Existing
    ''' candidacies are counted and one is added, with a leading zero below ten. Soft-deleted rows
    ''' also count, since there is no is_deleted filter. On error a message is shown and "" is
    ''' returned.
    ''' </summary>
    Function Numero_Candidat(idbar As String, session As String, type_election As String)
        Dim Cpt As Integer = 0
        Dim Code As String = ""

        Try
            Connect()
            Using cmd As New SQLite.SQLiteCommand("SELECT * From candidature where idbar=@idbar 
                                            AND session=@session AND type_elec=@type_elec", con)
                With cmd.Parameters
                    .Clear()
                    .AddWithValue("@idbar", idbar)
                    .AddWithValue("@session", session)
                    .AddWithValue("@type_elec", type_election)
                End With

                Using lecteur As SQLite.SQLiteDataReader = cmd.ExecuteReader
                    While lecteur.Read
                        Cpt += 1
                    End While
                End Using
            End Using

            ' Example: 3 existing rows give "04", and 12 rows give "13".
            Select Case CInt(Cpt)
                Case < 10
                    Code = "0" & CInt(Cpt + 1)
                Case >= 10
                    Code = CInt(Cpt + 1)
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Avertissement")
        End Try
        Return Code
    End Function

    ''' <summary>
    ''' Saves a lawyer and six file references in one transaction. The avocat row is inserted or
    ''' updated depending on whether a live row with this id exists, then each file slot in images_
    ''' is upserted. The transaction commits only if every step succeeds; on failure it is rolled
    ''' back and the error shown. The shared connection is closed in all cases.
    ''' </summary>
    Public Sub Save_avocat(idavocat As String, num_ONA As String, Nom As String, postnom As String, prenom As String,
                          Sexe As String, nationalite As String, date_serment1 As String, date_serment2 As String,
                          Email As String, adresse_phys As String, Date_ As String, Adresse_prof As String,
                          statut As String, Etat As String, telephone As String,
                          photoRelPath As String, qrRelPath As String, idbar As String, IdUtilisateur As String,
                          diplomeRelPath As String, CVRelPath As String, PVRelPath As String, Attest_diversRelPath As String)

        Try
            Connect()
            ' The second oath date is kept only when statut is exactly "au tableau". For any other
            ' statut it becomes Nothing and is stored as NULL below, whatever the caller passed.
            Dim avoueDateVal As String = If(statut = "au tableau", date_serment2, Nothing)

            ' Commands that pass trans are covered by one commit or rollback, so the avocat row
            ' and every images_ row are written together or not at all.
            Using trans As SQLite.SQLiteTransaction = con.BeginTransaction()
                Try
                    ' ---------- Sauvegarde avocat ----------
                    Dim avocatExists As Integer
                    Using cmdCheck As New SQLite.SQLiteCommand(
                    "SELECT COUNT(*) FROM avocat WHERE idavocat=@idavocat AND is_deleted=0", con)
                        cmdCheck.Parameters.AddWithValue("@idavocat", idavocat)
                        avocatExists = Convert.ToInt32(cmdCheck.ExecuteScalar())
                    End Using

                    Dim avocatSql As String
                    ' Zero live rows means a new lawyer, inserted with is_deleted 0; otherwise the
                    ' UPDATE rewrites every field. The check ignores idbar while the UPDATE also
                    ' requires a matching Idbar, so an id stored under another barreau is neither
                    ' inserted nor updated.
                    If avocatExists = 0 Then
                        avocatSql = "INSERT INTO avocat 
                             (idavocat, numero_ONA, Nom, Postnom, Prenom, Sexe, Nationalite,
                             Date_serment1, Date_serment2, Email, Adresse_phys, Adresse_prof, statut, Etat, Telephone,
                              Date_, Idbar, idutilisateur, updated_at, is_deleted)
                             VALUES 
                             (@idavocat, @numero_ONA, @Nom, @Postnom, @Prenom, @Sexe, @Nationalite,
                             @Date_serment1, @Date_serment2, @Email, @Adresse_phys, @Adresse_prof, @statut, @Etat, @Telephone,
                              @Date_, @Idbar, @idutilisateur, CURRENT_TIMESTAMP, 0)"
                    Else
                        avocatSql = "UPDATE avocat SET numero_ONA=@numero_ONA, Nom=@Nom, Postnom=@Postnom, Prenom=@Prenom,
                             Sexe=@Sexe, Nationalite=@Nationalite, Date_serment1=@Date_serment1, Date_serment2=@Date_serment2,
                             Email=@Email, Adresse_phys=@Adresse_phys, Adresse_prof=@Adresse_prof, statut=@statut,
                             Etat=@Etat, Telephone=@Telephone, Date_=@Date_, Idbar=@Idbar,
                             idutilisateur=@idutilisateur, updated_at=CURRENT_TIMESTAMP, synced=0
                             WHERE idavocat=@idavocat AND idbar=@Idbar AND is_deleted=0"
                    End If

                    Using cmdAvocat As New SQLite.SQLiteCommand(avocatSql, con, trans)
                        With cmdAvocat.Parameters
                            .AddWithValue("@idavocat", idavocat)
                            .AddWithValue("@numero_ONA", num_ONA)
                            .AddWithValue("@Nom", Nom)
                            .AddWithValue("@Postnom", postnom)
                            .AddWithValue("@Prenom", prenom)
                            .AddWithValue("@Sexe", Sexe)
                            .AddWithValue("@Nationalite", nationalite)
                            .AddWithValue("@Date_serment1", date_serment1)
                            ' An empty or missing second oath date is sent as DBNull, so the
                            ' column holds NULL rather than an empty string.
                            .AddWithValue("@Date_serment2", If(String.IsNullOrEmpty(avoueDateVal), DBNull.Value, CObj(avoueDateVal)))
                            .AddWithValue("@Email", Email)
                            .AddWithValue("@Adresse_phys", adresse_phys)
                            .AddWithValue("@Adresse_prof", Adresse_prof)
                            .AddWithValue("@statut", statut)
                            .AddWithValue("@Etat", Etat)
                            .AddWithValue("@Telephone", telephone)
                            .AddWithValue("@Date_", Date_)
                            .AddWithValue("@Idbar", idbar)
                            .AddWithValue("@idutilisateur", IdUtilisateur)
                        End With
                        cmdAvocat.ExecuteNonQuery()
                    End Using

                    ' ---------- Sauvegarde document ----------
                    Using cmdDocCheck As New SQLite.SQLiteCommand(
                    "SELECT COUNT(*) FROM document WHERE idavocat=@idavocat AND idbar=@idbar AND is_deleted=0", con, trans)
                        cmdDocCheck.Parameters.AddWithValue("@idavocat", idavocat)
                        cmdDocCheck.Parameters.AddWithValue("@idbar", idbar)
                        Dim docExists As Integer = Convert.ToInt32(cmdDocCheck.ExecuteScalar())
                    End Using

                    ' Six file slots, each tagged with its image_type. Each becomes its own
                    ' images_ row for this lawyer rather than a value in the avocat photo or Qr
                    ' column.
                    Dim images As New List(Of (String, String)) From {
                    ("photo", photoRelPath),
                    ("qr", qrRelPath),
                    ("diplome", diplomeRelPath),
                    ("cv", CVRelPath),
                    ("pv", PVRelPath),
                    ("attest", Attest_diversRelPath)
                    }

                    ' For each slot, count the live row for ('avocat', lawyer, type, barreau),
                    ' then insert a new row or update its path. A slot whose path is Nothing is
                    ' still written, with a NULL image_url.
                    For Each img In images
                        Dim exists As Integer
                        Using cmdImgCheck As New SQLite.SQLiteCommand(
                            "SELECT COUNT(*) FROM images_ WHERE entity_type='avocat' AND entity_id=@idavocat AND image_type=@image_type AND idbar=@idbar AND is_deleted=0", con, trans)
                            cmdImgCheck.Parameters.AddWithValue("@idavocat", idavocat)
                            cmdImgCheck.Parameters.AddWithValue("@image_type", img.Item1)
                            cmdImgCheck.Parameters.AddWithValue("@idbar", idbar)
                            exists = Convert.ToInt32(cmdImgCheck.ExecuteScalar())
                        End Using

                        Dim sqlImg As String
                        If exists = 0 Then
                            sqlImg = "INSERT INTO images_ (idimage, entity_type, entity_id, idbar, image_type, image_url, created_at, updated_at, is_deleted)
                              VALUES (@idimage, 'avocat', @entity_id, @idbar, @image_type, @image_url, CURRENT_TIMESTAMP, CURRENT_TIMESTAMP, 0)"
                        Else
                            sqlImg = "UPDATE images_ SET image_url=@image_url, updated_at=CURRENT_TIMESTAMP, synced=0
                              WHERE entity_type='avocat' AND entity_id=@entity_id AND image_type=@image_type AND idbar=@idbar AND is_deleted=0"
                        End If

                        Using cmdImg As New SQLite.SQLiteCommand(sqlImg, con, trans)
                            If exists = 0 Then
                                ' The new id is the first 20 characters of a hyphenated GUID
                                ' string, upper-cased, so it contains hyphens.
                                cmdImg.Parameters.AddWithValue("@idimage", Guid.NewGuid().ToString("D").Substring(0, 20).ToUpper())
                            End If
                            cmdImg.Parameters.AddWithValue("@entity_id", idavocat)
                            cmdImg.Parameters.AddWithValue("@idbar", idbar)
                            cmdImg.Parameters.AddWithValue("@image_type", img.Item1)
                            ' If(CObj(x), DBNull.Value) replaces only Nothing; an empty string is
                            ' stored as an empty string.
                            cmdImg.Parameters.AddWithValue("@image_url", If(CObj(img.Item2), DBNull.Value))
                            cmdImg.ExecuteNonQuery()
                        End Using
                    Next

                    ' Commit happens before the success message, so the message appears only once
                    ' the data is written.
                    trans.Commit()
                    MsgBox("✅ Enregistrement effectué avec succès.", MsgBoxStyle.Information)

                Catch ex As Exception
                    ' Rollback undoes the avocat row and any images_ rows written so far in this
                    ' call.
                    trans.Rollback()
                    MsgBox("Erreur Save_avocat : " & ex.Message, MsgBoxStyle.Critical, "Exception")
                End Try
            End Using
        Catch ex As Exception
            MsgBox("Erreur Save_avocat (connexion) : " & ex.Message, MsgBoxStyle.Critical, "Exception")
        Finally
            ' Closes the shared connection even after success, so later code must reconnect. The
            ' ?. operator skips the call when con is Nothing.
            con?.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Updates the card fields of a live lawyer, then adjusts the barreau head count for sexe.
    ''' There is no Try here, so a database error propagates to the caller before the head count is
    ''' touched.
    ''' </summary>
    Public Sub valider_cartes_Avocat(idavocat As String, nom As String, postnom As String, prenom As String, sexe As String,
     code_vote As String, idbar As String)

        Dim sql As String = "UPDATE avocat
                           SET nom=@nom, postnom=@postnom, prenom=@prenom, sexe=@sexe,
                               code_vote=@code_vote, updated_at=CURRENT_TIMESTAMP, synced=0
                           WHERE idavocat=@idavocat AND idbar=@idbar AND is_deleted=0"

        Connect()
        Using cmd As New SQLite.SQLiteCommand(sql, con)
            With cmd.Parameters
                .Clear()
                .AddWithValue("@idavocat", idavocat)
                .AddWithValue("@nom", nom)
                .AddWithValue("@postnom", postnom)
                .AddWithValue("@prenom", prenom)
                .AddWithValue("@sexe", sexe)
                .AddWithValue("@code_vote", code_vote)
                .AddWithValue("@idbar", idbar)
            End With
            cmd.ExecuteNonQuery()
        End Using

        ' Remove followed by Collecter with the same sexe decrements and then re-increments the
        ' same column of an existing effectif row, leaving the counts unchanged (M=5 becomes 4,
        ' then 5 again). When no row matches, Remove does nothing and Collecter inserts a row
        ' counting this one lawyer.
        Remove_Effectif(idbar, sexe)
        Collecter_Effectif(idbar, sexe)

        MsgBox("✅ Mise à jour effectuée avec succès.", MsgBoxStyle.Information, "Succès")

    End Sub


    ''' <summary>
    ''' Standalone upsert of one file reference, outside any transaction. It counts the live row for
    ''' entity, type and barreau, inserts with a new id when none exists, and otherwise updates the
    ''' path. Errors are shown, not thrown, and the shared connection is closed afterwards.
    ''' </summary>
    Public Sub SaveImage(entityType As String, entityId As String, imageType As String, imageUrl As String, idbar As String)
        Try
            Connect()
            ' Vérifier si l’image existe déjà
            Dim exists As Integer
            Using cmdCheck As New SQLite.SQLiteCommand(
            "SELECT COUNT(*) FROM images_ WHERE entity_type=@entity_type AND entity_id=@entity_id AND image_type=@image_type AND idbar=@idbar AND is_deleted=0", con)
                cmdCheck.Parameters.AddWithValue("@entity_type", entityType)
                cmdCheck.Parameters.AddWithValue("@entity_id", entityId)
                cmdCheck.Parameters.AddWithValue("@image_type", imageType)
                cmdCheck.Parameters.AddWithValue("@idbar", idbar)
                exists = Convert.ToInt32(cmdCheck.ExecuteScalar())
            End Using

            ' Définir la query : insert si nouveau, update sinon
            Dim sqlImg As String
            If exists = 0 Then
                sqlImg = "INSERT INTO images_ (idimage, entity_type, entity_id, idbar, image_type, image_url, created_at, updated_at, is_deleted)
                   VALUES (@idimage, @entity_type, @entity_id, @idbar, @image_type, @image_url, CURRENT_TIMESTAMP, CURRENT_TIMESTAMP, 0)"
            Else
                sqlImg = "UPDATE images_ SET image_url=@image_url, updated_at=CURRENT_TIMESTAMP, synced=0
                   WHERE entity_type=@entity_type AND entity_id=@entity_id AND image_type=@image_type AND idbar=@idbar AND is_deleted=0"
            End If

            ' Exécution
            Using cmd As New SQLite.SQLiteCommand(sqlImg, con)
                If exists = 0 Then
                    ' The id is the first 14 characters of a hyphenated GUID string, upper-cased.
                    cmd.Parameters.AddWithValue("@idimage", Guid.NewGuid().ToString("D").Substring(0, 14).ToUpper())
                End If
                cmd.Parameters.AddWithValue("@entity_type", entityType)
                cmd.Parameters.AddWithValue("@entity_id", entityId)
                cmd.Parameters.AddWithValue("@image_type", imageType)
                cmd.Parameters.AddWithValue("@image_url", imageUrl)
                cmd.Parameters.AddWithValue("@idbar", idbar)
                cmd.ExecuteNonQuery()
            End Using

        Catch ex As Exception
            MsgBox("Erreur SaveImage : " & ex.Message, MsgBoxStyle.Critical)
        Finally
            con?.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Registers a candidacy. It refuses a duplicate for the same candidate, session, election type
    ''' and barreau, stores the photo and the supporting PDF under the barreau's candidature folder,
    ''' records their relative paths in images_, and then inserts the candidature row. All database
    ''' writes share one transaction.
    ''' </summary>
    Public Sub valider_candidature(idcandidature As String, idcandidat As String, session As String, type_elec As String,
                                   numero_candidat As String,
                                   soubassementSourcePath As String, photoImage As Image, date_c As String,
                                   idbar As String)
        Try
            Connect()

            Using trans As SQLite.SQLiteTransaction = con.BeginTransaction()
                Try
                    ' Préparer dossiers
                    Dim barDir As String = IO.Path.Combine(imagesFolder, $"Barreau_{idbar}")
                    Dim candDir As String = IO.Path.Combine(barDir, $"candidature_{idbar}")
                    If Not IO.Directory.Exists(barDir) Then IO.Directory.CreateDirectory(barDir)
                    If Not IO.Directory.Exists(candDir) Then IO.Directory.CreateDirectory(candDir)

                    ' Chemins relatifs
                    Dim photoRelPath As String = $"Barreau_{idbar}\candidature_{idbar}\candidature_{idcandidature}_photo.jpg"
                    Dim soubassementRelPath As String = $"Barreau_{idbar}\candidature_{idbar}\candidature_{idcandidature}_soubassement.pdf"
                    Dim photoFullPath As String = IO.Path.Combine(imagesFolder, photoRelPath)
                    Dim soubassementFullPath As String = IO.Path.Combine(imagesFolder, soubassementRelPath)

                    ' Vérifier doublon
                    Using cmdCheck As New SQLite.SQLiteCommand("
                    SELECT COUNT(*) FROM candidature 
                    WHERE idcandidat=@idcandidat AND session=@session 
                    AND type_elec=@type_elec AND idbar=@idbar AND is_deleted=0", con, trans)

                        cmdCheck.Parameters.AddWithValue("@idcandidat", idcandidat)
                        cmdCheck.Parameters.AddWithValue("@session", session)
                        cmdCheck.Parameters.AddWithValue("@type_elec", type_elec)
                        cmdCheck.Parameters.AddWithValue("@idbar", idbar)

                        ' A live candidacy for the same candidate, session, type and barreau stops
                        ' the save here.
                        If Convert.ToInt32(cmdCheck.ExecuteScalar()) > 0 Then
                            MsgBox("❌ Ce candidat existe déjà pour cette session.", MsgBoxStyle.Exclamation)
                            ' Exit Sub inside the Using leaves without Commit. Disposing the
                            ' transaction discards it, and the Finally below still closes the
                            ' connection.
                            Exit Sub
                        End If
                    End Using

                    ' Copier photo
                    If photoImage IsNot Nothing Then
                        ' The photo is written to disk through Form1's compressing helper, with 70
                        ' passed as its third argument, before its images_ row is added inside the
                        ' transaction. Nothing is saved when photoImage is Nothing.
                        Form1.SaveImageCompressedSafe(photoImage, photoFullPath, 70)
                        Save_Image("candidature", idcandidature, "photo", photoRelPath, idbar, trans)
                    End If

                    ' Copier soubassement
                    If IO.File.Exists(soubassementSourcePath) Then
                        ' Copy overwrites an existing file of the same name. A missing source path
                        ' skips both the copy and its images_ row.
                        IO.File.Copy(soubassementSourcePath, soubassementFullPath, True)
                        Save_Image("candidature", idcandidature, "soubassement", soubassementRelPath, idbar, trans)
                    End If

                    ' Insert dans SQLite
                    Using cmdInsert As New SQLite.SQLiteCommand("
                    INSERT INTO candidature 
                    (idcandidature, idcandidat, session, type_elec, numero_candidat, date_, idbar, updated_at, is_deleted) 
                    VALUES (@idcandidature, @idcandidat, @session, @type_elec, @numero, @date_, @idbar, CURRENT_TIMESTAMP, 0)", con, trans)

                        cmdInsert.Parameters.AddWithValue("@idcandidature", idcandidature)
                        cmdInsert.Parameters.AddWithValue("@idcandidat", idcandidat)
                        cmdInsert.Parameters.AddWithValue("@session", session)
                        cmdInsert.Parameters.AddWithValue("@type_elec", type_elec)
                        cmdInsert.Parameters.AddWithValue("@numero", numero_candidat)
                        cmdInsert.Parameters.AddWithValue("@date_", date_c)
                        cmdInsert.Parameters.AddWithValue("@idbar", idbar)
                        cmdInsert.ExecuteNonQuery()
                    End Using

                    trans.Commit()
                    MsgBox("✅ Candidature enregistrée avec succès", MsgBoxStyle.Information)

                Catch ex As Exception
                    ' Rollback removes the database rows only; files already written to disk above
                    ' stay in place.
                    trans.Rollback()
                    MsgBox("❌ Erreur candidature : " & ex.Message, MsgBoxStyle.Critical)
                End Try
            End Using

        Catch ex As Exception
            MsgBox("❌ Erreur SQLite : " & ex.Message, MsgBoxStyle.Critical)
        Finally
            ' Closes the connection only when it is open, since a failed Connect can leave con
            ' Nothing or unopened.
            If con IsNot Nothing AndAlso con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when an effectif row is found whose idbar starts with the idbar argument. The
    ''' query itself filters on the text of Form1.lab_idbar, not on the argument. Example: with the
    ''' label "B01" and an argument "B0" it finds the row and returns True; with an argument
    ''' unrelated to the label it returns False.
    ''' </summary>
    Function TrouverBarreau(idbar As String) As Boolean
        ' Connect through the ChargerForm.cc instance still refreshes the shared con field, which
        ' the command below uses.
        ChargerForm.cc.Connect()
        Dim sql As String = "Select idbar From  Effectif  where  idbar=@idbar  AND is_deleted=0"
        Using cmd As New SQLite.SQLiteCommand(sql, con)
            With cmd.Parameters
                .Clear()
                .AddWithValue("@idbar", Form1.lab_idbar.Text)
            End With
            Using lecteur As SQLite.SQLiteDataReader = cmd.ExecuteReader()
                While lecteur.Read()
                    Dim idenreg As String = lecteur.GetString(0)
                    If idenreg.StartsWith(idbar) Then
                        Return True
                    End If
                End While
            End Using
        End Using
        Return False
    End Function

    ''' <summary>
    ''' Counts one more lawyer of the given sex for a barreau. When TrouverBarreau finds the
    ''' effectif row, Frequence and M or F are incremented; otherwise a new row starts at Frequence
    ''' 1. A sexe other than "M" or "F" matches no branch and changes nothing.
    ''' </summary>
    Public Sub Collecter_Effectif(idbar As String, Sexe As String)

        Dim barreauTrouve As Boolean = TrouverBarreau(idbar)

        If barreauTrouve = True Then

            If Sexe = "M" Then
                Dim Sql As String

                Connect()
                '*************************************************

                Sql = "Update effectif set Frequence=Frequence+1, Homme='M',
                                                            M=M+1, Femme='F', F=F+0, updated_at=CURRENT_TIMESTAMP, synced=0 
                                        WHERE  idbar=@idbar"

                ' Example: a row with Frequence 8, M 5 and F 3 becomes 9, 6 and 3 for "M". The
                ' F=F+0 term leaves F unchanged.
                Using cmd As New SQLite.SQLiteCommand(Sql, con)
                    With cmd.Parameters
                        .Clear()
                        .AddWithValue("@idbar", idbar)
                    End With
                    cmd.ExecuteNonQuery()
                End Using

                '**************************************************

            ElseIf Sexe = "F" Then
                Dim Sql As String

                Connect()
                '**************************************************

                Sql = " Update effectif Set Frequence=Frequence+1, Homme='M',
                                                            M = M + 0, Femme='F', F=F+1, updated_at=CURRENT_TIMESTAMP, synced=0 
                                        WHERE  idbar=@idbar"

                ' Same update for "F": Frequence 8, M 5, F 3 becomes 9, 5, 4.
                Using cmd As New SQLite.SQLiteCommand(Sql, con)
                    With cmd.Parameters
                        .Clear()
                        .AddWithValue("@idbar", idbar)
                    End With
                    cmd.ExecuteNonQuery()
                End Using

                '**************************************************
            End If

        ElseIf barreauTrouve = False Then

            If Sexe = "M" Then
                Dim Sql As String

                Connect()
                '****************************************

                Sql = "INSERT INTO effectif (
                                                               idbar,Frequence, Homme, M, Femme, F,
                                                               updated_at, is_deleted)
                                       VALUES (@idbar, @Frequence, @Homme, @M, @Femme, @F,CURRENT_TIMESTAMP, 0)
"

                ' First male lawyer of the barreau: the row starts at Frequence 1, M 1, F 0.
                Using cmd As New SQLite.SQLiteCommand(Sql, con)
                    With cmd.Parameters
                        .Clear()
                        .AddWithValue("@idbar", idbar)
                        .AddWithValue("@Femme", "F")
                        .AddWithValue("@Homme", "M")
                        .AddWithValue("@Frequence", 1)
                        .AddWithValue("@F", 0)
                        .AddWithValue("@M", 1)
                    End With
                    cmd.ExecuteNonQuery()
                End Using

                '****************************************

            ElseIf Sexe = "F" Then
                Dim Sql As String

                Connect()
                '*****************************************

                Sql = "INSERT INTO Effectif (idbar,Frequence, Homme, M, Femme, F, updated_at, is_deleted)
                                       VALUES (@idbar, @Frequence, @Homme, @M, @Femme, @F, CURRENT_TIMESTAMP, 0)
"

                ' SQLite matches table names case-insensitively, so Effectif, effectif and
                ' EFFECTIF all reach the same table. First female lawyer: Frequence 1, F 1, M 0.
                Using cmd As New SQLite.SQLiteCommand(Sql, con)
                    With cmd.Parameters
                        .Clear()
                        .AddWithValue("@idbar", idbar)
                        .AddWithValue("@Femme", "F")
                        .AddWithValue("@Homme", "M")
                        .AddWithValue("@Frequence", 1)
                        .AddWithValue("@F", 1)
                        .AddWithValue("@M", 0)
                    End With
                    cmd.ExecuteNonQuery()
                End Using

                '*****************************************

            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of Collecter_Effectif. It decrements Frequence and the M or F count on an existing
    ''' row. When TrouverBarreau finds nothing, or sexe is neither value, nothing happens. Example:
    ''' 9, 6, 3 becomes 8, 5, 3 for "M".
    ''' </summary>
    Public Sub Remove_Effectif(idbar As String, sexe As String)

        If TrouverBarreau(idbar) = True Then

            If sexe = "M" Then
                Dim Sql As String

                Connect()
                '************************************
                Sql = "Update EFFECTIF set Frequence=Frequence-1, Homme='M',
                                                            M=M-1, Femme='F', F=F+0, updated_at=CURRENT_TIMESTAMP, synced=0  
                                        WHERE idbar=@idbar"

                Using cmd As New SQLite.SQLiteCommand(Sql, con)
                    With cmd.Parameters
                        .Clear()
                        .AddWithValue("@idbar", idbar)
                    End With
                    cmd.ExecuteNonQuery()
                End Using


                '**************************************************

            ElseIf sexe = "F" Then
                Dim Sql As String

                Connect()
                '**************************************************

                Sql = " Update effectif Set Frequence=Frequence-1, Homme='M',
                                                            M = M + 0, Femme='F', F=F-1, updated_at=CURRENT_TIMESTAMP, synced=0 
                                        WHERE idbar=@idbar"

                ' For "F", Frequence and F each lose one and M is untouched.
                Using cmd As New SQLite.SQLiteCommand(Sql, con)
                    With cmd.Parameters
                        .Clear()
                        .AddWithValue("@idbar", idbar)
                    End With
                    cmd.ExecuteNonQuery()
                End Using

                '**************************************************

            End If
        End If
    End Sub

    ''' <summary>
    ''' Inserts one fingerprint template for a lawyer, using the shared instance command. Every call
    ''' adds a row with a fresh id, so enrolling again keeps earlier templates. Errors are shown,
    ''' not thrown.
    ''' </summary>
    Public Sub Enrollement_Avocat(idavocat As String, FPTemp As Byte(), Fingermask As Integer, idbar As String, IdUtilisateur As String)
        Try
            Connect()
            cmd.CommandText = "INSERT INTO fp_avocat (idFp, idavocat, FTemp, Fingermask, idbar, idutilisateur, updated_at, is_deleted) 
                           VALUES (@IdFp, @idavocat, @FP, @FM, @idbar, @idutilisateur, CURRENT_TIMESTAMP, 0)"
            cmd.Connection = con
            With cmd.Parameters
                .Clear()
                ' The id is "FP" followed by the first 12 hex digits of a GUID without hyphens,
                ' upper-cased: 14 characters in all.
                .AddWithValue("@IdFp", "FP" & Guid.NewGuid.ToString("N").Substring(0, 12).ToUpper)
                .AddWithValue("@idavocat", idavocat)
                .AddWithValue("@FP", FPTemp)
                .AddWithValue("@FM", Fingermask)
                .AddWithValue("@idbar", idbar)
                .AddWithValue("@idutilisateur", IdUtilisateur)
            End With
            cmd.ExecuteNonQuery()
            ' One-second pause on the calling thread before the confirmation appears.
            Threading.Thread.Sleep(1000)
            MsgBox("Fingerprint Template saved successfully", MsgBoxStyle.Information, "Saving")
        Catch ex As Exception
            MsgBox("Erreur lors de l’enregistrement de l’empreinte : " & ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Records a ballot. Then, only if a QR code image can be produced and saved, it records the
    ''' file path, pushes the vote to the server when online, prints the ballot and returns the
    ''' voting tabs to the election-type step. The vote row is written before any of that, so a QR
    ''' or save failure leaves the vote stored locally without the later steps.
    ''' </summary>
    Public Sub Voter(idavocat As String, Type_elec As String, Numero_candidat As String, idcandidature As String,
                     Session As String, Date_ As String, Idbar As String)
        ' Id "VT" plus 12 upper-case hex digits. It is reused in the QR URL, the file name and the
        ' server push, so all three refer to the same vote.
        Dim idvote As String = "VT" & Guid.NewGuid.ToString("N").Substring(0, 12).ToUpper
        Dim sql As String = "INSERT INTO Vote (idvote, idavocat, Type_elec, Numero_candidat, idcandidature, Session, Date_, Idbar, updated_at, is_deleted) VALUES (@idvote, @idavocat, @Type_elec, @Numero_candidat, @idcandidature, @Session, @Date_, @Idbar, CURRENT_TIMESTAMP, 0)"

        Connect()

        Using cmd As New SQLite.SQLiteCommand(sql, con)
            With cmd.Parameters
                .Clear()
                .AddWithValue("@idvote", idvote)
                .AddWithValue("@idavocat", idavocat)
                .AddWithValue("@Type_elec", Type_elec)
                .AddWithValue("@Numero_candidat", Numero_candidat)
                .AddWithValue("@idcandidature", idcandidature)
                .AddWithValue("@Session", Session)
                .AddWithValue("@Date_", Date_)
                .AddWithValue("@Idbar", Idbar)
            End With

            cmd.ExecuteNonQuery()

            ' --- QR du vote ---
            Dim qrUrl As String = $"{My.Settings.SyncUrl}qrvote_get.php?idvote={idvote}"

            ' Cleared first so the Nothing test below reflects this call, because GenererQRCode
            ' leaves the old image in place when it fails.
            Form1.Pic_Qr.Image = Nothing
            ChargerForm.cc.GenererQRCode(qrUrl, Form1.Pic_Qr)

            Dim imageRelPath As String = Nothing

            ' Gate for every remaining step: no image means no file, no images_ row, no push, no
            ' print and no tab change.
            If Form1.Pic_Qr.Image IsNot Nothing Then

                ' Un seul dossier : barreau_X/VoteX/
                Dim folderPath As String =
                    IO.Path.Combine(imagesFolder,
                                    $"barreau_{Idbar}",
                                    $"Vote{Idbar}")

                ' Example: idbar "B1" gives images\barreau_B1\VoteB1\Vote_<idvote>_Qr.png, and the
                ' same relative part is stored in images_.
                Dim fileName As String = $"Vote_{idvote}_Qr.png"
                Dim fullPath As String = IO.Path.Combine(folderPath, fileName)

                ' Sauvegarder image
                If Form1.SaveImageSafe(Form1.Pic_Qr.Image, fullPath) Then

                    ' Chemin relatif identique pour DB et sauvegarde
                    imageRelPath =
                        IO.Path.Combine($"barreau_{Idbar}",
                                        $"Vote{Idbar}",
                                        fileName)

                    ' Sauvegarder en base
                    Save_Image("vote", idvote, "Qr", imageRelPath, Idbar)

                    ' Push direct (si internet dispo)
                    If ChargerForm.CheckInternet_() = True Then
                        ' Direct push when the internet check succeeds. VoteDirect logs server
                        ' refusals and shows a message only on exceptions, so the local flow
                        ' continues either way.
                        VoteDirect(idvote, idavocat, Type_elec, Numero_candidat, idcandidature, Session, Date_, Idbar)
                    End If

                    ' Impression
                    Form1.Invoke(Sub()
                                     Try
                                         ' Printing runs through Form1.Invoke, so the report
                                         ' viewer is used on the thread that owns the form. Print
                                         ' errors are shown inside the lambda and do not stop the
                                         ' tab changes that follow.
                                         ChargerForm.Imprimer_Bulletin_vote(
                                        Idbar,
                                        idcandidature,
                                        Session,
                                        Type_elec,
                                        idvote,
                                        Form1.ReportViewer8
                                    )
                                     Catch ex As Exception
                                         MessageBox.Show("Erreur lors de l'impression : " & ex.Message)
                                     End Try
                                 End Sub)
                    ' Removing both tabs and re-adding the election-type tab leaves the candidate
                    ' tab hidden and the election-type tab last, ready for the next voter.
                    Form1.Menu_vote.TabPages.Remove(Form1.T_Candidat)
                    Form1.Menu_vote.TabPages.Remove(Form1.T_Types_Election)
                    Form1.Menu_vote.TabPages.Add(Form1.T_Types_Election)
                    Form1.ToggleSidebar_vote()
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Creates or updates an account in utilisateur, together with its default rights row and an
    ''' optional photo reference, in one transaction. Connect is outside any Try, so a connection
    ''' failure propagates. Once the Try finishes, the shared connection is closed whether the save
    ''' succeeded or not.
    ''' </summary>
    Public Sub Save_User(iduser As String, prenom As String, nom As String, sexe As String, contact As String, email As String, PW As String, Profil As String,
                         photoPath As String,
                         idbar As String, Date_ As String, etat As String)

        Connect()

        Using trans As SQLite.SQLiteTransaction = con.BeginTransaction()
            Try
                ' Vérifier existence
                Dim userExists As Integer
                Using cmdCheck As New SQLite.SQLiteCommand("
                SELECT COUNT(*) 
                FROM utilisateur 
                WHERE idutilisateur=@iduser 
                  AND idbar=@idbar 
                  AND is_deleted=0", con, trans)

                    cmdCheck.Parameters.AddWithValue("@iduser", iduser)
                    cmdCheck.Parameters.AddWithValue("@idbar", idbar)
                    userExists = Convert.ToInt32(cmdCheck.ExecuteScalar())
                End Using

                ' INSERT ou UPDATE utilisateur
                Dim userSql As String

                ' Existence is checked on id and barreau among live rows. A new account is stored
                ' with is_deleted 0 and synced 0.
                If userExists = 0 Then
                    userSql = "
                INSERT INTO utilisateur
                (idutilisateur, prenom, nom, sexe, contact, email_, password_, profil,
                 idbar, date_, etat, updated_at, is_deleted, synced)
                VALUES
                (@iduser, @prenom, @nom, @sexe, @contact, @email_, @PW, @profil,
                 @idbar, @date_, @etat, CURRENT_TIMESTAMP, 0, 0)"
                Else
                    userSql = "
                UPDATE utilisateur SET
                    prenom=@prenom,
                    nom=@nom,
                    sexe=@sexe,
                    contact=@contact,
                    email_=@email_,
                    password_=@PW,
                    profil=@profil,
                    date_=@date_,
                    etat=@etat,
                    updated_at=CURRENT_TIMESTAMP,
                    synced=0
                WHERE idutilisateur=@iduser
                  AND idbar=@idbar
                  AND is_deleted=0"
                End If

                Using cmdUser As New SQLite.SQLiteCommand(userSql, con, trans)
                    With cmdUser.Parameters
                        .AddWithValue("@iduser", iduser)
                        .AddWithValue("@prenom", prenom)
                        .AddWithValue("@nom", nom)
                        .AddWithValue("@sexe", sexe)
                        .AddWithValue("@contact", contact)
                        .AddWithValue("@email_", email)
                        .AddWithValue("@PW", PW)
                        .AddWithValue("@profil", Profil)
                        .AddWithValue("@idbar", idbar)
                        .AddWithValue("@date_", Date_)
                        .AddWithValue("@etat", etat)
                    End With

                    cmdUser.ExecuteNonQuery()
                End Using

                ' INSERT privilèges (une seule ligne autorisée)
                Using cmdPrev As New SQLite.SQLiteCommand("
                INSERT OR IGNORE INTO previlege
                (iduser, idbar, updated_at, is_deleted,synced)
                VALUES
                (@iduser, @idbar, CURRENT_TIMESTAMP, 0, 0)", con, trans)

                    ' INSERT OR IGNORE relies on iduser being the primary key of previlege. The
                    ' first save creates a row with every right left NULL; later saves leave the
                    ' existing rights untouched.
                    cmdPrev.Parameters.AddWithValue("@iduser", iduser)
                    cmdPrev.Parameters.AddWithValue("@idbar", idbar)
                    cmdPrev.ExecuteNonQuery()
                End Using

                '  Sauvegarde de la photo
                If Not String.IsNullOrEmpty(photoPath) Then
                    ' The photo reference goes through the transactional Save_Image, which uses
                    ' the shared con that owns trans, so it commits or rolls back with the
                    ' account.
                    Save_Image("utilisateur", iduser, "photo", photoPath, idbar, trans)
                End If

                trans.Commit()
                MsgBox("✅ utilisateur enregistré avec succès", MsgBoxStyle.Information, "Succès")

            Catch ex As Exception
                trans.Rollback()
                MsgBox("❌ Erreur Save_User : " & ex.Message, MsgBoxStyle.Critical, "Erreur")
            Finally
                ' Closed in Finally after both commit and rollback, so the next call must
                ' reconnect.
                con.Close()
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Same flow as Save_User, except that the rights row is created with the parametres right set
    ''' to 1.
    ''' </summary>
    Public Sub Save_First_User(iduser As String, prenom As String, nom As String, sexe As String, contact As String, email As String, PW As String, Profil As String, photoPath As String,
                         idbar As String, Date_ As String, etat As String)

        Connect()

        Using trans As SQLite.SQLiteTransaction = con.BeginTransaction()
            Try
                ' === Vérifier si l'utilisateur existe déjà ===
                Dim userExists As Integer
                Using cmdCheck As New SQLite.SQLiteCommand("
                SELECT COUNT(*) 
                FROM utilisateur 
                WHERE idutilisateur=@iduser 
                  AND idbar=@idbar 
                  AND is_deleted=0", con, trans)

                    cmdCheck.Parameters.AddWithValue("@iduser", iduser)
                    cmdCheck.Parameters.AddWithValue("@idbar", idbar)
                    userExists = Convert.ToInt32(cmdCheck.ExecuteScalar())
                End Using

                ' === INSERT ou UPDATE ===
                Dim userSql As String

                If userExists = 0 Then
                    userSql = "
                INSERT INTO utilisateur
                (idutilisateur, prenom, nom, sexe, contact, email_, password_, profil,
                 idbar, date_, etat, updated_at, is_deleted,synced)
                VALUES
                (@iduser, @prenom, @nom, @sexe, @contact, @email_, @PW, @profil,
                 @idbar, @date_, @etat, CURRENT_TIMESTAMP, 0, 0)"

                Else
                    userSql = "
                UPDATE utilisateur SET
                    prenom=@prenom,
                    nom=@nom,
                    sexe=@sexe,
                    contact=@contact,
                    email_=@email_,
                    password_=@PW,
                    profil=@profil,
                    date_=@date_,
                    etat=@etat,
                    updated_at=CURRENT_TIMESTAMP,
                    synced=0
                WHERE idutilisateur=@iduser
                  AND idbar=@idbar
                  AND is_deleted=0"

                End If

                Using cmdUser As New SQLite.SQLiteCommand(userSql, con, trans)
                    With cmdUser.Parameters
                        .AddWithValue("@iduser", iduser)
                        .AddWithValue("@prenom", prenom)
                        .AddWithValue("@nom", nom)
                        .AddWithValue("@sexe", sexe)
                        .AddWithValue("@contact", contact)
                        .AddWithValue("@email_", email)
                        .AddWithValue("@PW", PW)
                        .AddWithValue("@profil", Profil)
                        .AddWithValue("@idbar", idbar)
                        .AddWithValue("@date_", Date_)
                        .AddWithValue("@etat", etat)
                    End With
                    cmdUser.ExecuteNonQuery()
                End Using

                ' === INSERT privilèges (une seule ligne autorisée) ===
                Using cmdPrev As New SQLite.SQLiteCommand("
                INSERT OR IGNORE INTO previlege
                (iduser, idbar, parametres, updated_at, is_deleted,synced)
                VALUES
                (@iduser, @idbar, 1, CURRENT_TIMESTAMP, 0, 0)", con, trans)

                    ' Because of INSERT OR IGNORE, parametres is set to 1 only when no rights row
                    ' exists yet for this user. An existing row keeps its current value.
                    cmdPrev.Parameters.AddWithValue("@iduser", iduser)
                    cmdPrev.Parameters.AddWithValue("@idbar", idbar)
                    cmdPrev.ExecuteNonQuery()
                End Using

                ' === Sauvegarde image ===
                If Not String.IsNullOrEmpty(photoPath) Then
                    Save_Image("utilisateur", iduser, "photo", photoPath, idbar, trans)
                End If

                trans.Commit()
                MsgBox("✅ Premier utilisateur enregistré avec succès", MsgBoxStyle.Information, "Succès")

            Catch ex As Exception
                trans.Rollback()
                MsgBox("❌ Erreur Save_First_User : " & ex.Message, MsgBoxStyle.Critical, "Erreur")
            Finally
                con.Close()
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Sets one column of an utilisateur row chosen by the caller. Champ and cle_ are column names
    ''' spliced into the SQL text and must be real columns; the values go through parameters. The
    ''' statement also sets is_deleted to 0, so it restores a soft-deleted account as a side effect.
    ''' </summary>
    Public Sub Change_statut_user(Champ As String, valeur As String, cle_ As String, valcle_ As String, idbar As String)
        Try
            Connect()
            Using cmd As New SQLite.SQLiteCommand(
            "Update Utilisateur  set " & Champ & "=@valeur, updated_at=CURRENT_TIMESTAMP, is_deleted=0 " &
            "where " & cle_ & "=@valcle_  AND idbar=@idbar", con)
                With cmd.Parameters
                    .AddWithValue("@valeur", valeur)
                    .AddWithValue("@valcle_", valcle_)
                    .AddWithValue("@idbar", idbar)
                End With
                cmd.ExecuteNonQuery()
                MsgBox("Operation effectuée", MsgBoxStyle.Information, "Execution")
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try
    End Sub

    Public Sub Save_Procuration(idavocat As String, idavocat_procurer As String, Session As String, Idbar As String)
        Connect()

        ' 🔹 Vérification : un avocat ne peut pas se procurer lui-même
        If idavocat = idavocat_procurer Then
            ' Self-proxy is refused before any check query runs.
            MsgBox("Un avocat ne peut pas se procurer lui-même.",
               vbExclamation + vbOKOnly, "Opération interdite")
            Exit Sub
        End If

        ' 🔸 Vérifier si le candidat a déjà été parrainé en tant que parrain
        Dim count_procuration As Integer
        ' A lawyer who has given a proxy, that is, who appears as idavocat, may not hold one. None
        ' of these counts filter on Session, so the rules apply across all sessions of the
        ' barreau.
        Using cmdCheckCandidate As New SQLite.SQLiteCommand("
        SELECT COUNT(*) 
        FROM procuration
        WHERE idavocat = @candidate
          AND idbar = @idbar
          AND is_deleted = 0", con)

            cmdCheckCandidate.Parameters.AddWithValue("@candidate", idavocat_procurer)
            cmdCheckCandidate.Parameters.AddWithValue("@idbar", Idbar)

            count_procuration = Convert.ToInt32(cmdCheckCandidate.ExecuteScalar())

            If count_procuration > 0 Then
                MsgBox("Impossible : cet avocat a déjà été parrainé et ne peut plus agir en tant que parrain.",
                   vbExclamation + vbOKOnly, "Opération interdite")
                Exit Sub
            End If
        End Using

        ' 🔹 Vérifier si le parrain a déjà atteint la limite de 2
        Dim nb As Integer
        ' Example: a holder already listed for two lawyers has nb = 2, so a third request is
        ' refused.
        Using cmdCount As New SQLite.SQLiteCommand("
        SELECT COUNT(*) 
        FROM procuration 
        WHERE idavocat_procurer = @idavocat_procurer
          AND idbar = @idbar 
          AND is_deleted = 0", con)

            cmdCount.Parameters.AddWithValue("@idavocat_procurer", idavocat_procurer)
            cmdCount.Parameters.AddWithValue("@idbar", Idbar)

            nb = Convert.ToInt32(cmdCount.ExecuteScalar())

            If nb >= 2 Then
                MsgBox("Ce parrain a déjà atteint le nombre maximal autorisé (2).",
                   vbCritical + vbOKOnly, "Limite atteinte")
                Exit Sub
            End If
        End Using

        ' 🧩 Vérifier si la procuration existe déjà
        Dim nbv As Integer
        ' The same grantor and holder pair already live is refused.
        Using cmdCheck As New SQLite.SQLiteCommand("
        SELECT COUNT(*) 
        FROM procuration
        WHERE idavocat = @idavocat
          AND idavocat_procurer = @idavocat_procurer
          AND idbar = @idbar
          AND is_deleted = 0", con)

            cmdCheck.Parameters.AddWithValue("@idavocat", idavocat)
            cmdCheck.Parameters.AddWithValue("@idavocat_procurer", idavocat_procurer)
            cmdCheck.Parameters.AddWithValue("@idbar", Idbar)

            nbv = Convert.ToInt32(cmdCheck.ExecuteScalar())

            If nbv > 0 Then
                MsgBox("Cette procuration existe déjà (même parrain pour le même avocat).",
                   vbExclamation + vbOKOnly, "Déjà existant")
                Exit Sub
            End If
        End Using

        ' ✅ Insertion sécurisée
        Dim sql As String = "
        INSERT INTO procuration 
        (IdProcuration, idavocat, idavocat_procurer, Session, Idbar, updated_at, is_deleted)
        VALUES 
        (@IdProcuration, @idavocat, @idavocat_procurer, @Session, @Idbar, CURRENT_TIMESTAMP, 0)
    "

        Using cmd As New SQLite.SQLiteCommand(sql, con)
            ' Id "PC" plus 12 upper-case hex digits.
            cmd.Parameters.AddWithValue("@IdProcuration", "PC" & Guid.NewGuid.ToString("N").Substring(0, 12).ToUpper)
            cmd.Parameters.AddWithValue("@idavocat", idavocat)
            cmd.Parameters.AddWithValue("@idavocat_procurer", idavocat_procurer)
            cmd.Parameters.AddWithValue("@Session", Session)
            cmd.Parameters.AddWithValue("@Idbar", Idbar)
            cmd.ExecuteNonQuery()
            MsgBox("Opération effectuée avec succès", MsgBoxStyle.Information, "Succès")
        End Using

    End Sub

    ''' <summary>
    ''' Counts and casts proxy votes. For each holder, barreau, session and type, Conteur rises by
    ''' one per call, and calls are refused once it reaches 2. Each accepted call casts one vote
    ''' through Voter in the holder's name, for the candidate shown on Form1. Trace: the first call
    ''' inserts Conteur 1 and votes, the second raises it to 2 and votes, the third is refused.
    ''' </summary>
    Public Sub Save_Procuration_Count_Vote_batonnier(idavocat As String, idavocat_procurer As String, Session As String, Type_elec As String,
                                              Idbar As String)
        Connect()

        ' 🔹 Vérifier si le votant a déjà atteint la limite
        Using cmdCheckCount As New SQLite.SQLiteCommand("
        SELECT Conteur 
        FROM procuration_count
        WHERE idavocat_procurer = @idavocat_procurer
          AND Idbar = @idbar
          AND Session = @session
          AND Type_elec=@Type_elec
          AND is_deleted = 0", con)

            cmdCheckCount.Parameters.AddWithValue("@idavocat_procurer", idavocat_procurer)
            cmdCheckCount.Parameters.AddWithValue("@idbar", Idbar)
            cmdCheckCount.Parameters.AddWithValue("@session", Session)
            cmdCheckCount.Parameters.AddWithValue("@Type_elec", Type_elec)
            ' ExecuteScalar returns the first row's Conteur, or Nothing when no row exists; the
            ' test treats Nothing as under the limit.
            Dim result = cmdCheckCount.ExecuteScalar()

            If result IsNot Nothing AndAlso Convert.ToInt32(result) >= 2 Then
                MsgBox("Ce votant a atteint la limite maximale de procurations (2).", vbCritical + vbOKOnly, "Limite atteinte")
                Exit Sub
            End If
        End Using

        ' 🔹 Vérifier si le votant a déjà été ajouté pour le même candidat
        Using cmdCheckExists As New SQLite.SQLiteCommand("
        SELECT IdProcuration, Conteur
        FROM procuration_count
        WHERE idavocat_procurer = @idavocat_procurer
          AND Idbar = @idbar
          AND Session = @session
          AND Type_elec=@Type_elec
          AND is_deleted = 0", con)

            cmdCheckExists.Parameters.AddWithValue("@idavocat_procurer", idavocat_procurer)
            cmdCheckExists.Parameters.AddWithValue("@idbar", Idbar)
            cmdCheckExists.Parameters.AddWithValue("@session", Session)
            cmdCheckExists.Parameters.AddWithValue("@Type_elec", Type_elec)

            Using reader As SQLite.SQLiteDataReader = cmdCheckExists.ExecuteReader()
                If reader.Read() Then
                    Dim idProcuration As String = reader("IdProcuration").ToString()
                    ' The new value is the stored count plus one, written back by id.
                    Dim currentConteur As Integer = Convert.ToInt32(reader("Conteur")) + 1

                    ' 🔸 Mise à jour du conteur (augmentation)
                    Using cmdUpdate As New SQLite.SQLiteCommand("
                    UPDATE procuration_count
                    SET Conteur = @conteur,
                        updated_at = CURRENT_TIMESTAMP
                    WHERE IdProcuration = @id", con)

                        cmdUpdate.Parameters.AddWithValue("@conteur", currentConteur)
                        cmdUpdate.Parameters.AddWithValue("@id", idProcuration)
                        cmdUpdate.ExecuteNonQuery()
                    End Using

                    With Form1
                        ' The vote is cast with idavocat_procurer as voter. Election type,
                        ' candidate number, candidacy, session and barreau come from Form1's
                        ' labels, not from this method's parameters, and the date is today as
                        ' yyyy-MM-dd.
                        ChargerForm.cc.Voter(
                        idavocat_procurer,
                        .Lab_type_election.Text,
                        .Lab_numero_candidat.Text,
                        .Lab_idcandidature.Text,
                        .lab_Session.Text,
                        Now.ToString("yyyy-MM-dd"),
                        .lab_idbar.Text)
                    End With
                    ' Return after the update, so the insert below runs only when no counter row
                    ' exists.
                    Exit Sub
                End If
            End Using
        End Using

        ' First proxy vote for this key: the new counter row starts at 1.
        Dim newId As String = "PC" & Guid.NewGuid.ToString("N").Substring(0, 12).ToUpper

        Using cmdInsert As New SQLite.SQLiteCommand("
        INSERT INTO procuration_count
            (IdProcuration, idavocat, idavocat_procurer, Session,Type_elec, Conteur, Idbar, updated_at, is_deleted)
        VALUES
            (@id, @idavocat, @idavocat_procurer, @session, @Type_elec, 1, @idbar, CURRENT_TIMESTAMP, 0)", con)

            cmdInsert.Parameters.AddWithValue("@id", newId)
            cmdInsert.Parameters.AddWithValue("@idavocat", idavocat)
            cmdInsert.Parameters.AddWithValue("@idavocat_procurer", idavocat_procurer)
            cmdInsert.Parameters.AddWithValue("@session", Session)
            cmdInsert.Parameters.AddWithValue("@Type_elec", Type_elec)
            cmdInsert.Parameters.AddWithValue("@idbar", Idbar)
            cmdInsert.ExecuteNonQuery()


            With Form1
                ChargerForm.cc.Voter(
                idavocat_procurer,
                .Lab_type_election.Text,
                .Lab_numero_candidat.Text,
                .Lab_idcandidature.Text,
                .lab_Session.Text,
                Now.ToString("yyyy-MM-dd"),
                .lab_idbar.Text)
            End With
        End Using
    End Sub

    ''' <summary>
    ''' Same counter and limit as the method above, but each accepted call casts one vote per
    ''' candidate in FrmConfirm_MultiCandidat_Choice.candidatsSelectionnes. Conteur still rises by
    ''' one per call, not per candidate: three selected candidates give three vote rows and one
    ''' increment.
    ''' </summary>
    Public Sub Save_Procuration_Count_Vote_Membre_conseil(idavocat As String, idavocat_procurer As String, Session As String, Type_elec As String,
                                              Idbar As String)
        Connect()

        ' 🔹 Vérifier si le votant a déjà atteint la limite
        Using cmdCheckCount As New SQLite.SQLiteCommand("
        SELECT Conteur 
        FROM procuration_count
        WHERE idavocat_procurer = @idavocat_procurer
          AND Idbar = @idbar
          AND Session = @session
          AND Type_elec=@Type_elec
          AND is_deleted = 0", con)

            cmdCheckCount.Parameters.AddWithValue("@idavocat_procurer", idavocat_procurer)
            cmdCheckCount.Parameters.AddWithValue("@idbar", Idbar)
            cmdCheckCount.Parameters.AddWithValue("@session", Session)
            cmdCheckCount.Parameters.AddWithValue("@Type_elec", Type_elec)
            Dim result = cmdCheckCount.ExecuteScalar()

            If result IsNot Nothing AndAlso Convert.ToInt32(result) >= 2 Then
                MsgBox("Ce votant a atteint la limite maximale de procurations (2).", vbCritical + vbOKOnly, "Limite atteinte")
                Exit Sub
            End If
        End Using

        ' 🔹 Vérifier si le votant a déjà été ajouté pour le même candidat
        Using cmdCheckExists As New SQLite.SQLiteCommand("
        SELECT IdProcuration, Conteur
        FROM procuration_count
        WHERE idavocat_procurer = @idavocat_procurer
          AND Idbar = @idbar
          AND Session = @session
          AND Type_elec=@Type_elec
          AND is_deleted = 0", con)

            cmdCheckExists.Parameters.AddWithValue("@idavocat_procurer", idavocat_procurer)
            cmdCheckExists.Parameters.AddWithValue("@idbar", Idbar)
            cmdCheckExists.Parameters.AddWithValue("@session", Session)
            cmdCheckExists.Parameters.AddWithValue("@Type_elec", Type_elec)

            Using reader As SQLite.SQLiteDataReader = cmdCheckExists.ExecuteReader()
                If reader.Read() Then
                    Dim idProcuration As String = reader("IdProcuration").ToString()
                    Dim currentConteur As Integer = Convert.ToInt32(reader("Conteur")) + 1

                    ' 🔸 Mise à jour du conteur (augmentation)
                    Using cmdUpdate As New SQLite.SQLiteCommand("
                    UPDATE procuration_count
                    SET Conteur = @conteur,
                        updated_at = CURRENT_TIMESTAMP
                    WHERE IdProcuration = @id", con)

                        cmdUpdate.Parameters.AddWithValue("@conteur", currentConteur)
                        cmdUpdate.Parameters.AddWithValue("@id", idProcuration)
                        cmdUpdate.ExecuteNonQuery()
                    End Using

                    ' Each candidate's Id is used as the candidacy id, while the candidate-number
                    ' label stays the same for every vote in the loop. An empty selection casts no
                    ' vote but still counts the call.
                    For Each candidat In FrmConfirm_MultiCandidat_Choice.candidatsSelectionnes
                        Dim idcandidat = candidat.Id
                        With Form1
                            ChargerForm.cc.Voter(
                        idavocat_procurer,
                        .Lab_type_election.Text,
                        .Lab_numero_candidat.Text,
                        idcandidat,
                        .lab_Session.Text,
                        Now.ToString("yyyy-MM-dd"),
                        .lab_idbar.Text)
                        End With
                    Next
                    Exit Sub
                End If
            End Using
        End Using

        Dim newId As String = "PC" & Guid.NewGuid.ToString("N").Substring(0, 12).ToUpper

        Using cmdInsert As New SQLite.SQLiteCommand("
        INSERT INTO procuration_count
            (IdProcuration, idavocat, idavocat_procurer, Session, Type_elec, Conteur, Idbar, updated_at, is_deleted)
        VALUES
            (@id, @idavocat, @idavocat_procurer, @session, @Type_elec, 1, @idbar, CURRENT_TIMESTAMP, 0)", con)

            cmdInsert.Parameters.AddWithValue("@id", newId)
            cmdInsert.Parameters.AddWithValue("@idavocat", idavocat)
            cmdInsert.Parameters.AddWithValue("@idavocat_procurer", idavocat_procurer)
            cmdInsert.Parameters.AddWithValue("@session", Session)
            cmdInsert.Parameters.AddWithValue("@Type_elec", Type_elec)
            cmdInsert.Parameters.AddWithValue("@idbar", Idbar)
            cmdInsert.ExecuteNonQuery()

            ' Same loop for the first proxy vote, after the counter row has been inserted at 1.
            For Each candidat In FrmConfirm_MultiCandidat_Choice.candidatsSelectionnes
                Dim idcandidat = candidat.Id
                With Form1
                    ChargerForm.cc.Voter(
                idavocat_procurer,
                .Lab_type_election.Text,
                .Lab_numero_candidat.Text,
                idcandidat,
                .lab_Session.Text,
                Now.ToString("yyyy-MM-dd"),
                .lab_idbar.Text)
                End With
            Next


        End Using
    End Sub

    ''' <summary>
    ''' Marks a lawyer present for a session from a scanned vote code, returning True only after
    ''' inserting the quorum row. The checks run in order: the code must match a live lawyer, that
    ''' lawyer must belong to idBarreau, must not already be present in this session, and must be
    ''' "actif". Failures are signalled by speech or a beep; database errors return False after a
    ''' message box.
    ''' </summary>
    Public Function AjouterAuQuorum(codeVote As String, sessionActuelle As String, idBarreau As String) As Boolean
        Try
            Connect()

            Using cmd As New SQLite.SQLiteCommand(con)

                ' 1️⃣ Vérifiaction que le code vote correspond à un avocat du barreau
                cmd.CommandText = "SELECT idavocat, Etat, Idbar 
                                   FROM avocat 
                                   WHERE code_vote = @code 
                                     AND is_deleted = 0 
                                   LIMIT 1"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@code", codeVote)

                ' LIMIT 1 means that if several live lawyers share a code, only the first one
                ' returned is considered.
                Dim rd = cmd.ExecuteReader()

                If Not rd.Read() Then
                    ' The Windows speech object speaks the refusal aloud.
                    CreateObject("sapi.spvoice").Speak("Carte invalide")
                    Return False
                End If

                Dim idavocat As String = rd("idavocat").ToString()
                Dim etat As String = rd("Etat").ToString()
                Dim idbarreauAvocat As String = rd("Idbar").ToString()

                rd.Close()

                ' 2️⃣ Vérifier que c'est bien le même barreau
                If idbarreauAvocat <> idBarreau Then
                    ' The spoken message is the same as for an unknown code, so the operator hears
                    ' no difference between the two refusals.
                    CreateObject("sapi.spvoice").Speak("Carte invalide")
                    Return False
                End If


                ' 3️⃣ Vérification doublon dans la MÊME session

                cmd.CommandText = "SELECT COUNT(*) 
                                   FROM quorum 
                                   WHERE idavocat = @id 
                                     AND Session = @session 
                                     AND Idbar = @idbar
                                     AND is_deleted = 0"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@id", idavocat)
                cmd.Parameters.AddWithValue("@session", sessionActuelle)
                cmd.Parameters.AddWithValue("@idbar", idBarreau)

                Dim nb As Integer = Convert.ToInt32(cmd.ExecuteScalar())

                If nb > 0 Then
                    ' A repeated scan in the same session is refused without any sound or message.
                    Return False
                End If

                ' 4️⃣ Vérifier qu'il est actif
                If etat.ToLower() <> "actif" Then
                    ' Inactive lawyer: a 1500 Hz beep lasting 1500 ms. Etat is lowercased before
                    ' the comparison, so "Actif" and "ACTIF" also pass.
                    Console.Beep(1500, 1500)
                    Return False
                End If


                ' 5️⃣ Insertion dans quorum    
                cmd.CommandText = "INSERT INTO quorum (idquorum, idavocat, Session, Idbar, updated_at, is_deleted)
                                   VALUES (@idq, @idav, @session, @idbar, CURRENT_TIMESTAMP, 0)"
                cmd.Parameters.Clear()
                ' Id "P" plus 13 upper-case hex digits.
                cmd.Parameters.AddWithValue("@idq", "P" & Guid.NewGuid.ToString("N").Substring(0, 13).ToUpper)
                cmd.Parameters.AddWithValue("@idav", idavocat)
                cmd.Parameters.AddWithValue("@session", sessionActuelle)
                cmd.Parameters.AddWithValue("@idbar", idBarreau)
                cmd.ExecuteNonQuery()

                CreateObject("sapi.spvoice").Speak("présence marquée")
                With Form1
                    ' The counter labels on Form1 are refreshed right after the insert, so the new
                    ' presence shows immediately.
                    ChargerForm.AfficherCompteurs(
                        sessionActuelle,
                        idBarreau,
                        .lblTotalAvocats,
                        .lblPhysiques,
                        .lblProcurations,
                        .lblTotalVotants_attendu
                    )
                End With


                Return True

            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Inserts or updates a barreau row, matching live rows by idbar. It then records the logo and
    ''' signature paths in images_ under entity_type 'barreau' and the barreau's own id. There is no
    ''' transaction, so a failing image save leaves the barreau row in place. The shared connection
    ''' is closed at the end.
    ''' </summary>
    Public Sub Save_Barreau(idBar As String, Nom_bar As String, Batonnier As String, Contact As String, Email As String,
                        Province As String, Ville As String, Commune As String, Adresse As String, Date_ As String,
                        LogoPath As String, SignaturePath As String,
                        IdUtilisateur As String, Etat As String)
        Try
            Connect()

            ' Vérifier si barreau existe
            Dim barExists As Integer
            Using cmdCheck As New SQLite.SQLiteCommand(
            "SELECT COUNT(*) FROM barreau WHERE idbar=@idbar AND is_deleted=0", con)
                cmdCheck.Parameters.AddWithValue("@idbar", idBar)
                barExists = Convert.ToInt32(cmdCheck.ExecuteScalar())
            End Using

            Dim barSql As String
            ' Zero live rows means insert; otherwise every field is rewritten.
            If barExists = 0 Then
                barSql = "INSERT INTO barreau
                   (idbar, Nom_bar, batonnier, Contact, Email, Province, Ville,
                    Commune, Adresse, Date_, IdUtilisateur, etat, updated_at, is_deleted)
                   VALUES
                   (@idbar, @Nom_bar, @batonnier, @Contact, @Email, @Province, @Ville,
                    @Commune, @Adresse, @Date_, @IdUtilisateur, @etat,
                    CURRENT_TIMESTAMP, 0)"
            Else
                barSql = "UPDATE barreau SET
                   Nom_bar=@Nom_bar, batonnier=@batonnier, Contact=@Contact,
                   Email=@Email, Province=@Province, Ville=@Ville,
                   Commune=@Commune, Adresse=@Adresse, Date_=@Date_,
                   IdUtilisateur=@IdUtilisateur, etat=@etat,
                   updated_at=CURRENT_TIMESTAMP, synced=0
                   WHERE idbar=@idbar AND is_deleted=0"
            End If

            Using cmdBar As New SQLite.SQLiteCommand(barSql, con)
                cmdBar.Parameters.AddWithValue("@idbar", idBar)
                cmdBar.Parameters.AddWithValue("@Nom_bar", Nom_bar)
                cmdBar.Parameters.AddWithValue("@batonnier", Batonnier)
                cmdBar.Parameters.AddWithValue("@Contact", Contact)
                cmdBar.Parameters.AddWithValue("@Email", Email)
                cmdBar.Parameters.AddWithValue("@Province", Province)
                cmdBar.Parameters.AddWithValue("@Ville", Ville)
                cmdBar.Parameters.AddWithValue("@Commune", Commune)
                cmdBar.Parameters.AddWithValue("@Adresse", Adresse)
                cmdBar.Parameters.AddWithValue("@Date_", Date_)
                cmdBar.Parameters.AddWithValue("@IdUtilisateur", IdUtilisateur)
                cmdBar.Parameters.AddWithValue("@etat", Etat)
                cmdBar.ExecuteNonQuery()
            End Using

            ' Logo
            If Not String.IsNullOrEmpty(LogoPath) Then
                ' The non-transactional Save_Image calls Connect again, replacing con with a new
                ' open connection. The Finally below closes whichever connection is current.
                Save_Image("barreau", idBar, "logo", LogoPath, idBar)
            End If

            ' Signature
            If Not String.IsNullOrEmpty(SignaturePath) Then
                Save_Image("barreau", idBar, "signature", SignaturePath, idBar)
            End If

            MsgBox("Barreau enregistré avec succès.", MsgBoxStyle.Information, "Succès")

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Erreur")
        Finally
            ' Closed only when open, so a failed Connect does not cause a second error here.
            If con IsNot Nothing AndAlso con.State = ConnectionState.Open Then con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Upserts one file reference on a connection it opens itself; empty or missing paths are
    ''' ignored. The existence check matches entity, entity id and image type but not idbar, and the
    ''' UPDATE rewrites idbar, so a slot belongs to the entity whatever barreau last saved it. New
    ''' rows get no created_at here, unlike rows from the transactional overload.
    ''' </summary>
    Public Sub Save_Image(entityType As String, entityId As String, imageType As String, imagePath As String, idbar As String)
        If String.IsNullOrEmpty(imagePath) Then Exit Sub

        Connect()

        Dim exists As Integer
        Using cmdCheck As New SQLite.SQLiteCommand("
        SELECT COUNT(*)
        FROM images_
        WHERE entity_type=@entity_type
          AND entity_id=@entity_id
          AND image_type=@image_type
          AND is_deleted=0", con)

            cmdCheck.Parameters.AddWithValue("@entity_type", entityType)
            cmdCheck.Parameters.AddWithValue("@entity_id", entityId)
            cmdCheck.Parameters.AddWithValue("@image_type", imageType)

            exists = Convert.ToInt32(cmdCheck.ExecuteScalar())
        End Using

        Dim sql As String

        ' A live row for the slot is updated in place, so each slot keeps a single row.
        If exists > 0 Then
            ' UPDATE si image existe déjà
            sql = "
        UPDATE images_
        SET image_url=@image_url,
            idbar=@idbar,
            updated_at=CURRENT_TIMESTAMP, synced=0
        WHERE entity_type=@entity_type
          AND entity_id=@entity_id
          AND image_type=@image_type
          AND is_deleted=0"
        Else
            ' INSERT sinon
            sql = "
        INSERT INTO images_
        (idimage, entity_type, entity_id, image_type, image_url, idbar, updated_at, is_deleted)
        VALUES
        (@idimage, @entity_type, @entity_id, @image_type, @image_url, @idbar,
         CURRENT_TIMESTAMP, 0)"
        End If

        Using cmd As New SQLite.SQLiteCommand(sql, con)
            cmd.Parameters.AddWithValue("@entity_type", entityType)
            cmd.Parameters.AddWithValue("@entity_id", entityId)
            cmd.Parameters.AddWithValue("@image_type", imageType)
            cmd.Parameters.AddWithValue("@image_url", imagePath)
            cmd.Parameters.AddWithValue("@idbar", idbar)

            If exists = 0 Then
                ' Id "IM" plus 14 upper-case hex digits.
                cmd.Parameters.AddWithValue("@idimage", "IM" & Guid.NewGuid.ToString("N").Substring(0, 14).ToUpper)
            End If

            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Same upsert inside a caller's transaction. It does not call Connect: the caller must already
    ''' have opened the shared con and begun trans on it, since a new connection would not see the
    ''' pending rows. Rows inserted here get created_at and synced 0.
    ''' </summary>
    Public Sub Save_Image(entityType As String, entityId As String, imageType As String, imagePath As String, idbar As String, trans As SQLite.SQLiteTransaction)
        If String.IsNullOrEmpty(imagePath) Then Exit Sub

        ' Vérifier si l'image existe déjà
        Dim exists As Integer
        Using cmdCheck As New SQLite.SQLiteCommand("
        SELECT COUNT(*)
        FROM images_
        WHERE entity_type=@entity_type
          AND entity_id=@entity_id
          AND image_type=@image_type
          AND is_deleted=0", con, trans)

            cmdCheck.Parameters.AddWithValue("@entity_type", entityType)
            cmdCheck.Parameters.AddWithValue("@entity_id", entityId)
            cmdCheck.Parameters.AddWithValue("@image_type", imageType)

            exists = Convert.ToInt32(cmdCheck.ExecuteScalar())
        End Using

        Dim sql As String

        If exists > 0 Then
            ' UPDATE si image déjà existante
            sql = "
        UPDATE images_
        SET image_url=@image_url,
            idbar=@idbar,
            updated_at=CURRENT_TIMESTAMP,
            synced=0
        WHERE entity_type=@entity_type
          AND entity_id=@entity_id
          AND image_type=@image_type
          AND is_deleted=0"
        Else
            ' INSERT sinon
            sql = "
        INSERT INTO images_
        (idimage, entity_type, entity_id, image_type, image_url, idbar, updated_at, created_at, is_deleted,synced)
        VALUES
        (@idimage, @entity_type, @entity_id, @image_type, @image_url, @idbar,
         CURRENT_TIMESTAMP, CURRENT_TIMESTAMP, 0, 0)"
        End If

        Using cmd As New SQLite.SQLiteCommand(sql, con, trans)
            cmd.Parameters.AddWithValue("@entity_type", entityType)
            cmd.Parameters.AddWithValue("@entity_id", entityId)
            cmd.Parameters.AddWithValue("@image_type", imageType)
            cmd.Parameters.AddWithValue("@image_url", imagePath)
            cmd.Parameters.AddWithValue("@idbar", idbar)

            If exists = 0 Then
                ' Id "IM" plus 20 upper-case hex digits, longer than the other overload's 14.
                cmd.Parameters.AddWithValue("@idimage", "IM" & Guid.NewGuid.ToString("N").Substring(0, 20).ToUpper)
            End If

            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Inserts one payment. idfinance must be new; a duplicate violates the primary key and is
    ''' reported in a message box rather than thrown.
    ''' </summary>
    Public Sub InsertFinance(idfinance As String, idavocat As String, echeance As String, montant As Double,
                         devise As String, motif As String, date_ As String, etat As Integer, idbar As String, qr As Byte())
        Try
            Connect()

            Dim sql As String = "
                INSERT INTO finance (
                    idfinance, idavocat, echeance, Montant, Devise, Motif, Date_, Etat, Idbar, qr, updated_at, is_deleted
                ) VALUES (
                    @idfinance, @idavocat, @echeance, @montant, @devise, @motif, @date_, @etat, @idbar,@qr, CURRENT_TIMESTAMP,0
                )"

            Using cmd As New SQLite.SQLiteCommand(sql, con)
                cmd.Parameters.AddWithValue("@idfinance", idfinance)
                cmd.Parameters.AddWithValue("@idavocat", idavocat)
                cmd.Parameters.AddWithValue("@echeance", echeance)
                cmd.Parameters.AddWithValue("@montant", montant)
                cmd.Parameters.AddWithValue("@devise", devise)
                cmd.Parameters.AddWithValue("@motif", motif)
                cmd.Parameters.AddWithValue("@date_", date_)
                cmd.Parameters.AddWithValue("@etat", etat)
                cmd.Parameters.AddWithValue("@idbar", idbar)
                ' Nothing becomes NULL, and a byte array is stored as a BLOB.
                cmd.Parameters.AddWithValue("@qr", If(qr Is Nothing, DBNull.Value, CObj(qr)))

                cmd.ExecuteNonQuery()
                MsgBox("Opération effectuée avec succès.", MsgBoxStyle.Information, "Encaissement")
            End Using
        Catch ex As Exception
            MessageBox.Show("Erreur insertion finance : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Stores a fingerprint for an account of the users table. When no row with this IdUser exists
    ''' (deleted rows included), it inserts a bare users row holding only the id and the template,
    ''' plus a default rights row. Otherwise it replaces the template and touches the rights row.
    ''' Errors are shown, not thrown.
    ''' </summary>
    Public Sub Enrollement_User(IdUser As String, FPTemp As Byte())

        Try
            Connect()
            Dim Sql_user As String
            Dim Sql_prev As String
            Dim Nbr As Integer
            Using cmsdu As New SQLite.SQLiteCommand("SELECT COUNT(*) From Users WHERE IdUser=@IdUser", con)
                cmsdu.Parameters.AddWithValue("@IdUser", IdUser)
                Nbr = Convert.ToInt32(cmsdu.ExecuteScalar())
                ' The count has no is_deleted filter, so a soft-deleted account takes the update
                ' path.
                If (Nbr = 0) Then

                    Sql_user = "Insert into Users (IdUser,fp_user,updated_at,is_deleted) Values (@IdUser,@FP,CURRENT_TIMESTAMP,0)"
                    Sql_prev = "Insert into Previlege_user (IdUser, updated_at, is_deleted) Values (@IdUser, CURRENT_TIMESTAMP,0)"

                Else : Sql_user = "UPDATE Users SET fp_user=@FP,updated_at=CURRENT_TIMESTAMP, synced=0  WHERE IdUser=@IdUser"
                    Sql_prev = "UPDATE Previlege_user SET updated_at=CURRENT_TIMESTAMP, synced=0  WHERE IdUser=@IdUser"
                End If
                ' The rights statement runs before the users statement, and the two share no
                ' transaction, so if the second fails the first stays written.
                Using cmd As New SQLite.SQLiteCommand(Sql_prev, con)
                    With cmd.Parameters
                        .Clear()
                        .AddWithValue("@IdUser", IdUser)
                    End With
                    cmd.ExecuteNonQuery()
                End Using
                Using cmd As New SQLite.SQLiteCommand(Sql_user, con)
                    With cmd.Parameters
                        .Clear()
                        .AddWithValue("@IdUser", IdUser)
                        .AddWithValue("@FP", FPTemp)
                    End With
                    cmd.ExecuteNonQuery()
                    ' Half-second pause before the confirmation.
                    Threading.Thread.Sleep(500)
                    MsgBox("Fingerprint Templates Save Successfully ", MsgBoxStyle.Information, "Saving")
                End Using
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Creates or updates a users account and its previlege_user row inside the caller's
    ''' transaction on the shared con. Every right is written as False on both insert and update, so
    ''' saving an existing account clears any rights it had. Errors are shown, then rethrown so the
    ''' caller can roll back.
    ''' </summary>
    Public Sub Save_User_galrotia(iduser As String, prenom As String, nom As String, sexe As String, contact As String, login_ As String, PW As String, Profil As String, photo As Byte(), Date_ As String, etat As String, trans As SQLite.SQLiteTransaction)
        Dim exist As Integer
        Dim user_sql As String
        Dim sql_prev As String
        Try
            Using cmdcheck As New SQLite.SQLiteCommand("SELECT COUNT(*) FROM Users WHERE idUser=@IdUser AND is_deleted=0", con, trans)
                cmdcheck.Parameters.AddWithValue("@IdUser", iduser)
                exist = Convert.ToInt32(cmdcheck.ExecuteScalar())
                If exist = 0 Then
                    user_sql = "INSERT INTO Users(IdUser, Prenom, Nom, Sexe, contact, Login_, Password_, Profil, Photo, Date_, Etat, updated_at, is_deleted)
                         VALUES (@IdUser, @prenom, @nom, @sexe, @contact, @login_, @PW, @Profil, @photo, @Date_, @etat, CURRENT_TIMESTAMP, 0)"
                    sql_prev = "INSERT INTO previlege_user(IdUser, Recensement, F_User, Reabonnement, Reglage, Utilisateur, Acces, Historique, Programme, updated_at, is_deleted)
                       VALUES (@IdUser, @Recensement, @F_User, @Reabonnement, @Reglage, @Utilisateur, @Acces, @Historique, @Programme, CURRENT_TIMESTAMP, 0)"
                Else
                    user_sql = "UPDATE Users SET prenom=@prenom, nom=@nom, sexe=@sexe, contact=@contact, login_=@login_, Password_=@PW, Profil=@Profil, Photo=@photo, Date_=@Date_, etat=@etat, updated_at=CURRENT_TIMESTAMP, synced=0
                         WHERE idUser=@IdUser AND is_deleted=0"

                    sql_prev = "UPDATE previlege_user SET Recensement=@Recensement, F_User=@F_User, Reabonnement=@Reabonnement, Reglage=@Reglage, Utilisateur=@Utilisateur, Acces=@Acces, Historique=@Historique, Programme=@Programme, updated_at=CURRENT_TIMESTAMP,synced=0
                       WHERE IdUser=@IdUser AND is_deleted=0"
                End If
            End Using
            ' The rights statement runs first; both statements are part of the caller's
            ' transaction.
            Using cmd As New SQLite.SQLiteCommand(sql_prev, con, trans)
                cmd.Parameters.AddWithValue("@IdUser", iduser)
                cmd.Parameters.AddWithValue("@Recensement", False)
                cmd.Parameters.AddWithValue("@F_User", False)
                cmd.Parameters.AddWithValue("@Reabonnement", False)
                cmd.Parameters.AddWithValue("@Reglage", False)
                cmd.Parameters.AddWithValue("@Utilisateur", False)
                cmd.Parameters.AddWithValue("@Acces", False)
                cmd.Parameters.AddWithValue("@Historique", False)
                cmd.Parameters.AddWithValue("@Programme", False)
                cmd.ExecuteNonQuery()
            End Using

            Using cmd As New SQLite.SQLiteCommand(user_sql, con, trans)

                cmd.Parameters.AddWithValue("@IdUser", iduser)
                cmd.Parameters.AddWithValue("@prenom", prenom)
                cmd.Parameters.AddWithValue("@nom", nom)
                cmd.Parameters.AddWithValue("@sexe", sexe)
                cmd.Parameters.AddWithValue("@contact", contact)
                cmd.Parameters.AddWithValue("@login_", login_)
                cmd.Parameters.AddWithValue("@PW", PW)
                cmd.Parameters.AddWithValue("@Profil", Profil)
                cmd.Parameters.AddWithValue("@photo", photo)
                cmd.Parameters.AddWithValue("@Date_", Date_)
                cmd.Parameters.AddWithValue("@etat", etat)

                cmd.ExecuteNonQuery()
                MsgBox("Operation effectuée", MsgBoxStyle.Information, "Reussite")
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Saving")
            ' Rethrown after the message, so the enclosing transaction does not commit a partial
            ' save.
            Throw ' propage l'erreur vers le bloc parent
        End Try
    End Sub

    ''' <summary>
    ''' Changes Etat of a live users account. An unknown or deleted id updates nothing but still
    ''' shows the success message.
    ''' </summary>
    Public Sub Change_statut_user_ino(idUser As String, etat As String)
        Try
            Connect()
            Using cmd As New SQLite.SQLiteCommand("UPDATE Users  SET Etat=@Etat, updated_at=CURRENT_TIMESTAMP, synced=0 WHERE is_deleted=0 AND IdUser=@IdUser", con)
                With cmd.Parameters
                    .AddWithValue("@IdUser", idUser)
                    .AddWithValue("@Etat", etat)
                End With
                cmd.ExecuteNonQuery()
                MsgBox("Operation effectuée", MsgBoxStyle.Information, "Execution")
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Inserts or updates a session. The existence check matches id and barreau among live rows,
    ''' while the UPDATE matches on id alone and may change its Idbar. The message tells the user
    ''' which of the two happened, and the shared connection is closed in all cases.
    ''' </summary>
    Public Sub Save_Session(idSession As String, sessionName As String, Date_ As String, Idbar As String)
        Try
            Connect()

            ' Vérifier si la session existe déjà
            Dim sessionExists As Integer
            Using cmdCheck As New SQLite.SQLiteCommand("SELECT COUNT(*) FROM session 
                                             WHERE idsession=@idsession AND idbar=@idbar AND is_deleted=0", con)
                cmdCheck.Parameters.AddWithValue("@idsession", idSession)
                cmdCheck.Parameters.AddWithValue("@idbar", Idbar)
                sessionExists = Convert.ToInt32(cmdCheck.ExecuteScalar())
            End Using

            ' INSERT ou UPDATE
            Dim sessionSql As String

            If sessionExists = 0 Then
                sessionSql = "INSERT INTO session (idsession, session, Date_, Idbar, updated_at, is_deleted)
                   VALUES (@idsession, @session, @Date_, @Idbar, CURRENT_TIMESTAMP, 0)"
            Else
                ' Update path: the row keeps its id while its name, date and barreau are rewritten
                ' and it is marked unsynced.
                sessionSql = "UPDATE session
                   SET session=@session, Date_=@Date_, Idbar=@Idbar,
                       updated_at=CURRENT_TIMESTAMP, synced=0
                   WHERE idsession=@idsession AND is_deleted=0"
            End If

            Using cmd As New SQLite.SQLiteCommand(sessionSql, con)
                With cmd.Parameters
                    .AddWithValue("@idsession", idSession)
                    .AddWithValue("@session", sessionName)
                    .AddWithValue("@Date_", Date_)
                    .AddWithValue("@Idbar", Idbar)
                End With

                cmd.ExecuteNonQuery()
            End Using

            ' Message utilisateur
            If sessionExists = 0 Then
                MsgBox("Nouvelle session enregistrée avec succès.", MsgBoxStyle.Information, "Insertion")
            Else
                MsgBox("Session mise à jour avec succès.", MsgBoxStyle.Information, "Modification")
            End If

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Exception")
        Finally
            ' Closed after both success and failure, so the next database call must reconnect.
            con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same insert-or-update pattern as Save_Session, applied to due dates.
    ''' </summary>
    Public Sub Save_Echeance(idEcheance As String, echeanceName As String, Date_ As String, Idbar As String)
        Try
            Connect()

            ' Vérifier si l'échéance existe déjà
            Dim echeanceExists As Integer
            Using cmdCheck As New SQLite.SQLiteCommand("SELECT COUNT(*) FROM echeance 
                                             WHERE idecheance=@idecheance AND idbar=@idbar AND is_deleted=0", con)
                cmdCheck.Parameters.AddWithValue("@idecheance", idEcheance)
                cmdCheck.Parameters.AddWithValue("@idbar", Idbar)
                echeanceExists = Convert.ToInt32(cmdCheck.ExecuteScalar())
            End Using

            ' INSERT ou UPDATE
            Dim echeanceSql As String

            If echeanceExists = 0 Then
                echeanceSql = "INSERT INTO echeance (idecheance, echeance, Date_, Idbar, updated_at, is_deleted)
                   VALUES (@idecheance, @echeance, @Date_, @Idbar, CURRENT_TIMESTAMP, 0)"
            Else
                echeanceSql = "UPDATE echeance
                   SET echeance=@echeance, Date_=@Date_, Idbar=@Idbar,
                       updated_at=CURRENT_TIMESTAMP, synced=0
                   WHERE idecheance=@idecheance AND is_deleted=0"
            End If

            Using cmd As New SQLite.SQLiteCommand(echeanceSql, con)
                With cmd.Parameters
                    .AddWithValue("@idecheance", idEcheance)
                    .AddWithValue("@echeance", echeanceName)
                    .AddWithValue("@Date_", Date_)
                    .AddWithValue("@Idbar", Idbar)
                End With

                cmd.ExecuteNonQuery()
            End Using

            ' Message utilisateur
            If echeanceExists = 0 Then
                MsgBox("Nouvelle échéance enregistrée avec succès.", MsgBoxStyle.Information, "Insertion")
            Else
                MsgBox("Échéance mise à jour avec succès.", MsgBoxStyle.Information, "Modification")
            End If

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Exception")
        Finally
            con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Soft delete: the row stays, with is_deleted 1, and drops out of every query filtering on
    ''' is_deleted=0. A second call matches no row but still reports success.
    ''' </summary>
    Public Sub Delete_Session(idSession As String)
        Try
            Connect()

            Dim sql As String = "
            UPDATE session
            SET is_deleted = 1, updated_at = CURRENT_TIMESTAMP, synced=0
            WHERE idsession = @idsession AND is_deleted = 0
        "

            Using cmd As New SQLite.SQLiteCommand(sql, con)
                cmd.Parameters.AddWithValue("@idsession", idSession)
                cmd.ExecuteNonQuery()
            End Using

            MsgBox("Session supprimée avec succès.", MsgBoxStyle.Information, "Suppression")

        Catch ex As Exception
            MsgBox("Erreur de suppression : " & ex.Message, MsgBoxStyle.Critical)
        Finally
            con.Close()
        End Try
    End Sub
    '***************************************************************
    Public Sub trace(idutilisateur As String, nom As String, action As String, heure As String, Date_ As Date, idbar As String)
        ' Appends an audit entry for a barreau. The id is a full 36-character GUID string, Date_
        ' is stored as yyyy-MM-dd text, and heure is stored exactly as passed. Errors are shown,
        ' not thrown, and the connection is left open.
        Try
            Connect()

            ' Pas besoin de vérification de doublon → table nouvelle

            Using cmd As New SQLite.SQLiteCommand(
            "INSERT INTO trace (idtrace, idutilisateur, nom, action, heure, date_, idbar, updated_at, is_deleted) VALUES (@idtrace, @idutilisateur, @nom, @action, @heure, @date_, @idbar, CURRENT_TIMESTAMP, 0)", con)

                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@idtrace", Guid.NewGuid().ToString())
                cmd.Parameters.AddWithValue("@idutilisateur", idutilisateur)
                cmd.Parameters.AddWithValue("@nom", nom)
                cmd.Parameters.AddWithValue("@action", action)
                cmd.Parameters.AddWithValue("@heure", heure)
                ' Only the date part of Date_ is kept; the time of day travels separately in
                ' heure.
                cmd.Parameters.AddWithValue("@date_", Date_.ToString("yyyy-MM-dd"))
                cmd.Parameters.AddWithValue("@idbar", idbar)

                cmd.ExecuteNonQuery()
            End Using

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Same audit entry for users accounts, without a barreau column, also leaving the connection
    ''' open.
    ''' </summary>
    Public Sub trace_Users(IdUser As String, nom As String, action As String, heure As String, Date_ As Date)
        Try
            Connect()

            ' Pas besoin de doublons vérifiés → c’est une table de traçabilité

            Using cmd As New SQLite.SQLiteCommand(
            "INSERT INTO trace_users (idtrace, IdUser, nom, action, heure, date_, updated_at, is_deleted) VALUES (@idtrace, @IdUser, @nom, @action, @heure, @date_, CURRENT_TIMESTAMP, 0)", con)

                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@idtrace", Guid.NewGuid().ToString())
                cmd.Parameters.AddWithValue("@IdUser", IdUser)
                cmd.Parameters.AddWithValue("@nom", nom)
                cmd.Parameters.AddWithValue("@action", action)
                cmd.Parameters.AddWithValue("@heure", heure)
                cmd.Parameters.AddWithValue("@date_", Date_.ToString("yyyy-MM-dd"))

                cmd.ExecuteNonQuery()
            End Using

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Issues a password for a user and email. The check_pw row is created or reset with etat 0 and
    ''' date_ set to the current UTC time, which starts check_pw_Time's ten-minute window, and the
    ''' password is then emailed. It does not call Connect, so the shared con must already be open.
    ''' </summary>
    Sub SendPassWord(iduser As String, email As String, pw As String)
        Dim exists As Integer
        Using cmdCheck As New SQLite.SQLiteCommand("
                SELECT COUNT(*) 
                FROM check_pw 
                WHERE idutilisateur=@iduser 
                  AND email_=@email 
                  AND is_deleted=0", con)

            cmdCheck.Parameters.AddWithValue("@iduser", iduser)
            cmdCheck.Parameters.AddWithValue("@email", email)

            exists = Convert.ToInt32(cmdCheck.ExecuteScalar())
        End Using

        ' INSERT ou UPDATE utilisateur
        Dim sql As String

        ' No live row for this user and email: insert, with date_ and updated_at both taken from
        ' CURRENT_TIMESTAMP.
        If exists = 0 Then
            sql = "INSERT INTO check_pw (idutilisateur,email_,pw,date_, etat, updated_at,is_deleted, synced) 
                            VALUES (@idutilisateur, @email_, @pw, CURRENT_TIMESTAMP, 0, CURRENT_TIMESTAMP,0, 0 )"
        Else
            ' The reset path also sets is_deleted back to 0 and rewrites date_, so issuing again
            ' restarts the ten-minute window.
            sql = " UPDATE check_pw SET  pw=@pw, date_=CURRENT_TIMESTAMP, etat=0, updated_at=CURRENT_TIMESTAMP,is_deleted=0, synced=0 WHERE idutilisateur=@idutilisateur AND  email_=@email_"

        End If
        Using cmd As New SQLite.SQLiteCommand(sql, con)
            With cmd.Parameters
                .Clear()
                .AddWithValue("@idutilisateur", iduser)
                .AddWithValue("@pw", pw)
                .AddWithValue("@email_", email)
                Dim contenu As String
                contenu = "Voici le mot de passe pour votre compte utilisateur sur Barreau : " & pw
                ' The row is written before the email is sent. If sending throws, the row stays
                ' and no success message appears.
                cmd.ExecuteNonQuery()
                VonageMultiChannelVB.EnvoyerEmail(email, "Verification de mot de passe Utilisateur ", contenu)
                MsgBox("Opération effectuée", MsgBoxStyle.Information, "Succès")
            End With
        End Using
    End Sub

    ''' <summary>
    ''' Marks an issued password as confirmed (etat 1) and emails it again, but only when a live row
    ''' exists for the user and email; otherwise nothing happens. Like SendPassWord, it relies on
    ''' con already being open.
    ''' </summary>
    Public Sub Change_status_PassWord(iduser As String, email As String, pw As String)
        Dim exists As Integer
        Using cmdCheck As New SQLite.SQLiteCommand("
                SELECT COUNT(*) 
                FROM check_pw 
                WHERE idutilisateur=@iduser 
                  AND email_=@email 
                  AND is_deleted=0", con)

            cmdCheck.Parameters.AddWithValue("@iduser", iduser)
            cmdCheck.Parameters.AddWithValue("@email", email)

            exists = Convert.ToInt32(cmdCheck.ExecuteScalar())
        End Using

        ' Mise à jour du statut si l'entrée existe
        Dim sql As String

        ' A missing row leaves the method with no update and no email.
        If exists <> 0 Then
            sql = " UPDATE check_pw SET   updated_at=CURRENT_TIMESTAMP, etat=1, synced=0 WHERE idutilisateur=@idutilisateur AND  email_=@email_"

            Using cmd As New SQLite.SQLiteCommand(sql, con)
                With cmd.Parameters
                    .Clear()
                    .AddWithValue("@idutilisateur", iduser)
                    .AddWithValue("@pw", pw)
                    .AddWithValue("@email_", email)
                    Dim contenu As String
                    contenu = "Voici le mot de passe pour votre compte utilisateur sur Barreau : " & pw
                    cmd.ExecuteNonQuery()
                    VonageMultiChannelVB.EnvoyerEmail(email, "Verification de mot de passe Utilisateur ", contenu)
                End With
            End Using
        End If

    End Sub

    ''' <summary>
    ''' True when a live check_pw row exists for this user and email. The password is compared
    ''' separately, by check_pw_Time.
    ''' </summary>
    Function check_pw(iduser As String, email As String, pw As String)
        Connect()
        Using cmd As New SQLite.SQLiteCommand("
                SELECT COUNT(*) 
                FROM check_pw 
                WHERE idutilisateur=@iduser 
                  AND email_=@email 
                  AND is_deleted=0", con)

            cmd.Parameters.AddWithValue("@iduser", iduser)
            cmd.Parameters.AddWithValue("@email", email)

            Dim exists As Integer = Convert.ToInt32(cmd.ExecuteScalar())

            If exists = 0 Then
                Return False
            Else
                Return True
            End If
        End Using


    End Function

    ''' <summary>
    ''' True when any live row of table has champ equal to email. Both names are spliced into the
    ''' SQL and must be real identifiers, and the table must have an is_deleted column.
    ''' </summary>
    Function check_Email(email As String, table As String, champ As String)
        Connect()

        Using cmd As New SQLite.SQLiteCommand("
                SELECT COUNT(*) 
                FROM  " & table & "  
                WHERE " & champ & "=@email 
                  AND is_deleted=0", con)

            cmd.Parameters.AddWithValue("@email", email)

            Dim exists As Integer = Convert.ToInt32(cmd.ExecuteScalar())

            If exists = 0 Then
                Return False
            Else
                Return True
            End If
        End Using
    End Function

    ''' <summary>
    ''' True when a live row matches user, email and password and was issued at most ten minutes
    ''' ago. date_ holds UTC from CURRENT_TIMESTAMP, so it is compared with DateTime.UtcNow. If
    ''' several rows match, the last one read decides; with no match the Boolean keeps its default,
    ''' False.
    ''' </summary>
    Function check_pw_Time(ByVal iduser As String, ByVal email As String, ByVal pw As String)
        Dim exists As Boolean
        Connect()
        Using cmd As New SQLite.SQLiteCommand("
                SELECT date_ 
                FROM check_pw 
                WHERE idutilisateur=@iduser 
                  AND  email_=@email  AND pw=@pw
                  AND is_deleted=0", con)

            cmd.Parameters.AddWithValue("@iduser", iduser)
            cmd.Parameters.AddWithValue("@email", email)
            cmd.Parameters.AddWithValue("@pw", pw)
            Using reader = cmd.ExecuteReader()
                While reader.Read()
                    ' date_ is read back as a Date through the provider's conversion of the
                    ' DATETIME column.
                    Dim dbDate As Date = reader("date_")

                    Dim delay As Integer = DateDiff(DateInterval.Minute, dbDate, DateTime.UtcNow)

                    ' Example: date_ at 12:00 and now 12:07 UTC gives a delay of 7 and True; at
                    ' 12:15 the delay is 15 and the result False.
                    If delay <= 10 Then
                        exists = True
                    Else
                        exists = False
                    End If

                End While
            End Using
        End Using
        Return exists
    End Function

    ''' <summary>
    ''' Sends one notification to the server synchronously. The fields are serialised to JSON in the
    ''' shape the sync endpoint stores, posted with the API-key client, and the response body is
    ''' logged. Success and HTTP failure are both shown to the user, and exceptions such as a
    ''' timeout are caught and shown too.
    ''' </summary>
    Public Sub PushNotificationDirect(
    barreauId As String,
    avocatId As String,
    titre As String,
    message As String
)
        Try
            ' Construction EXACTE de l’objet attendu par le serveur
            Dim n As New Dictionary(Of String, Object) From {
            {"idbar", barreauId},
            {"idavocat", avocatId},
            {"titre", titre},
            {"message", message},
            {"type_notification", "INFO"},
            {"is_read", 0},
            {"read_at", Nothing},
            {"created_at", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")},
            {"updated_at", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")},
            {"is_deleted", 0}
        }

            ' Using disposes the client after this single request.
            Using client = CreateClient()

                ' The table query parameter tells the shared push endpoint which server table
                ' receives the row.
                Dim url = My.Settings.SyncUrl & "sync_push.php?table=notification"

                Dim json = Newtonsoft.Json.JsonConvert.SerializeObject(n)
                Dim content = New StringContent(json, System.Text.Encoding.UTF8, "application/json")

                ' .Result blocks the calling thread until the reply arrives or the client's
                ' 30-second timeout expires.
                Dim response = client.PostAsync(url, content).Result
                Dim body = response.Content.ReadAsStringAsync().Result

                ' Any 2xx status counts as success; the body is logged in both cases for
                ' diagnosis.
                If response.IsSuccessStatusCode Then
                    SynchronisationManager.LogToFile($"📤 PUSH OK [notification] | {body}")
                    MessageBox.Show("notification envoyé avec succès !", "Succès", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    SynchronisationManager.LogToFile($"❌ PUSH FAIL [notification] HTTP {response.StatusCode} | {body}")
                    MessageBox.Show("Notification non envoyé  !", "Echèc", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End Using
        Catch ex As Exception
            MessageBox.Show("Erreur !" & ex.Message, "Echèc", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Pushes one vote row to the server, using the same id Voter stored locally. The outcome is
    ''' logged but not shown unless an exception occurs. updated_at is local time here, whereas the
    ''' local row's updated_at comes from CURRENT_TIMESTAMP in UTC.
    ''' </summary>
    Public Sub VoteDirect(
    idvote As String,
    idavocat As String,
    Type_elec As String,
    Numero_candidat As String,
    idcandidature As String,
    Session As String,
    Date_ As String,
    Idbar As String
)
        Try

            ' Construction EXACTE de l’objet attendu par le serveur
            Dim v As New Dictionary(Of String, Object) From {
            {"idvote", idvote},
            {"idavocat", idavocat},
            {"Type_elec", Type_elec},
            {"Numero_candidat", Numero_candidat},
            {"idcandidature", idcandidature},
            {"Session", Session},
            {"Date_", Date_},
            {"Idbar", Idbar},
            {"updated_at", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")},
            {"is_deleted", 0}
        }

            Using client = CreateClient()

                Dim url = My.Settings.SyncUrl & "sync_push.php?table=vote"

                Dim json = Newtonsoft.Json.JsonConvert.SerializeObject(v)
                Dim content = New StringContent(json, System.Text.Encoding.UTF8, "application/json")

                Dim response = client.PostAsync(url, content).Result
                Dim body = response.Content.ReadAsStringAsync().Result

                ' A refused push is only logged, so the local vote row remains the record of this
                ' vote.
                If response.IsSuccessStatusCode Then
                    SynchronisationManager.LogToFile($"📤 PUSH OK [vote] | {body}")

                Else
                    SynchronisationManager.LogToFile($"❌ PUSH FAIL [vote] HTTP {response.StatusCode} | {body}")

                End If

            End Using
        Catch ex As Exception
            ' Network exceptions, including the timeout, reach the user as a message box and do
            ' not propagate to Voter.
            MessageBox.Show("Erreur !" & ex.Message, "Echèc", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    '***************************************************************************
    Private Function CreateClient() As HttpClient

        ' Builds a new client per request, with a 30-second timeout and the X-API-KEY header taken
        ' from ApiHelper.ApiKey. The caller owns the client and disposes it.
        Dim client As New HttpClient With {
        .Timeout = TimeSpan.FromSeconds(30)
        }

        ' Clearing first makes the API key the only default header on this client.
        client.DefaultRequestHeaders.Clear()
        client.DefaultRequestHeaders.Add("X-API-KEY", ApiHelper.ApiKey)

        Return client

    End Function

End Class
