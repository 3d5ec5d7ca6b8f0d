' Serves as the main window: it looks up lawyer rows in SQLite by full name or vote code and
' copies them into the verification, biometric, candidacy and card tabs, hosts one child form at a
' time inside PanelchildreenForm, and steps the voting screens forward by removing and adding tab
' pages. Queries run on the shared con connection after cc.Connect(), and most of them are limited
' to the bar whose id sits in lab_idbar.Text, which chargement also uses to refill the statistics
' and session combos. Form1_Load prepares the database and the Synced columns before hosting the
' login form. Window behaviour (sidebar width, manual maximise and opacity fades) relies on shared
' flags: menuReduced, isMaximized, fadingOut and fadingIn.
Imports System.Data.SQLite
Imports System.Drawing.Printing
Imports System.IO
Imports System.Net.Http
Imports DPFP
Imports Guna.UI2.WinForms
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json
Imports QRCoder
Imports NHunspell
Imports System.IO.IsolatedStorage
Imports System.Xml.Serialization
Imports QUAREVAN.CommandClass_
Imports Accord.Video.DirectShow
Imports Accord.Vision
Imports Microsoft.Web.WebView2.WinForms
Imports Guna.UI2.AnimatorNS
Imports System.Drawing.Text
Imports System.Threading
Partial Public Class Form1
    Inherits Form

    Dim cc As New CommandClass_
    Dim AM As New AbonnementManager()
    ''' <summary>
    ''' The French Hunspell affix and word files are looked for in a Dictionaries folder beside the
    ''' executable, and Acces_Dictionnaires shows both full paths if loading fails.
    ''' </summary>
    Dim dictAff As String = Path.Combine(Application.StartupPath, "Dictionaries\fr_FR.aff")
    Dim dictDic As String = Path.Combine(Application.StartupPath, "Dictionaries\fr_FR.dic")
    ''' <summary>
    ''' Ticks every 700 ms once started, and is declared WithEvents so that a Tick handler can be
    ''' bound to it with Handles.
    ''' </summary>
    Private WithEvents checkTimer As New System.Windows.Forms.Timer() With {.Interval = 700}
    ''' <summary>
    ''' Matches runs of Unicode letters, combining marks, apostrophes and hyphens, so an elided or
    ''' hyphenated form such as "l'avocat" or "peut-être" counts as one word rather than two.
    ''' </summary>
    Dim wordPattern As String = "[\p{L}\p{M}'-]+"
    ''' <summary>
    ''' Becomes txtMessage's context menu only once the dictionaries have loaded, and its Opening
    ''' event is wired in Acces_Dictionnaires.
    ''' </summary>
    Dim contextMenu As New ContextMenuStrip()
    ''' <summary>
    ''' Stays Nothing when the dictionary files cannot be loaded, so any code that uses it has to
    ''' cope with a missing instance.
    ''' </summary>
    Dim hunspell As Hunspell
    ''' <summary>
    ''' Windows message number for WM_SETREDRAW, the only message that SendMessage below acts on.
    ''' </summary>
    Const WM_SETREDRAW As Integer = &HB

    ' SendMessage for the one message this form sends, WM_SETREDRAW, done with the control's own
    ' members so that it also runs where no user32 exists: 0 suspends the control's layout while
    ' the words are recoloured, 1 resumes it.
    Private Function SendMessage(hWnd As IntPtr, msg As Integer, wParam As IntPtr, lParam As IntPtr) As IntPtr
        ' Control.FromHandle returns Nothing for a handle that no WinForms control owns, so such
        ' calls, like any other message number, fall through and do nothing.
        Dim c As Control = Control.FromHandle(hWnd)
        If msg = WM_SETREDRAW AndAlso c IsNot Nothing Then
            If wParam = IntPtr.Zero Then c.SuspendLayout() Else c.ResumeLayout()
        End If
        ' The result is always zero and carries no information.
        Return IntPtr.Zero
    End Function

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Builds the spell checker first and only then sets up txtMessage. On failure it returns
    ''' before the font, wrapping, scroll bars and context menu are applied. Each call attaches one
    ''' more Opening handler, so calling it twice makes ContextMenu_Opening run twice for each
    ''' opening.
    ''' </summary>
    Public Sub Acces_Dictionnaires()
        Try
            hunspell = New Hunspell(dictAff, dictDic)
        Catch ex As Exception
            MessageBox.Show("Impossible de charger les dictionnaires. Vérifie le chemin: " & dictAff & " / " & dictDic & vbCrLf & ex.Message,
                            "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try
        txtMessage.Font = New Font("Segoe UI", 11)
        txtMessage.WordWrap = True
        txtMessage.ScrollBars = RichTextBoxScrollBars.Vertical
        txtMessage.ContextMenuStrip = contextMenu

        AddHandler contextMenu.Opening, AddressOf ContextMenu_Opening

    End Sub
    'Chargement form 
    Public Sub chargement()
        'REMPLISSAGE AUTOCOMPLETE COMBO BOX
        SetupAutocompleteCustom_Enregistrement(txtRecherce_Av_Enr)
        SetupAutocompleteCustom_Carte(txtrecherche_carte)
        SetupAutocompleteCustom_Biometrie(txtrech_Av_biom)
        SetupAutocompleteCustom_Tout_Avocat(txtRecherche_A_Verif)

        ' From here on every statistic, grid and session list is reloaded. The statistics and
        ' session calls pass lab_idbar.Text, so the bar id must already be in that label.
        ' BtnSync_manager_Click also runs this whole method again to show data after a sync.
        ChargerStatistiquesAvocats_SQLite(lblHListe, lblFListe, lblTListe, lblHTableau, lblFTableau, lblTTableau, lblHGlobal, lblFGlobal, lblTavocats, Chart_Avocats_Acc)
        'STATISTIQUE SEXE DES USERS///////////////////////////
        AfficherStatSexeUtilisateurs_(lab_idbar.Text, lblHUtil, lblFUtil, lblTUtil)

        afficher_User_inno(dtgv_user_inno)
        afficher_Userconfig(dtgv_User_conf)
        afficher_Barreau_configure(dtgv_Bar)
        afficher_Barreau_pour_Reabonnement(dtgv_Ab)
        afficher_User_inno_listview(ListView2)
        'sessions
        ChargerSessionsParBarreau_(cosesion_candidat, lab_idbar.Text)
        ChargerSessionsParBarreau_(cosession_Acc, lab_idbar.Text)
        ChargerSessionsParBarreau_(cosession_resultat, lab_idbar.Text)
        ChargerSessionsParBarreau_(cosession_stat, lab_idbar.Text)
        ChargerSessionsParBarreau_(CoSession_procuration, lab_idbar.Text)
        ChargerSessionsParBarreau_(coSession_Quorum, lab_idbar.Text)
        Charger_Echeance_Par_Barreau_(coEcheance_Entr_fin, lab_idbar.Text)
    End Sub
    ''' <summary>
    ''' Holds the form currently hosted in PanelchildreenForm, and Openchildreform closes it before
    ''' hosting the next one.
    ''' </summary>
    Dim currentForm As Form = Nothing ' Déclaration de la variable globale
    Dim pdfTempStream As MemoryStream = Nothing
    ''' <summary>
    ''' Starts False, so the first ToggleSidebar call in Form1_Load narrows the sidebar.
    ''' </summary>
    Dim menuReduced As Boolean = False

    Public Sub Openchildreform(childrenform As Form)
        ' Any exception while swapping the hosted form is shown in a message box.
        Try
            ' Fermer le formulaire actuel s'il existe
            If currentForm IsNot Nothing Then
                ' Close on a form shown with Show also disposes it, which releases the previous
                ' child and its controls.
                currentForm.Close()
            End If

            ' Définir le nouveau formulaire comme formulaire actif
            currentForm = childrenform

            ' A top-level form cannot be added to another control's Controls collection, so
            ' TopLevel is switched off before the Add below. Removing the border and docking to
            ' Fill make it occupy the whole panel.
            childrenform.TopLevel = False
            childrenform.FormBorderStyle = FormBorderStyle.None
            childrenform.Dock = DockStyle.Fill
            PanelchildreenForm.Controls.Add(childrenform)
            PanelchildreenForm.Tag = childrenform
            childrenform.BringToFront()
            childrenform.Show()
        Catch ex As Exception
            MessageBox.Show("Impossible d'ouvrir le formulaire : " & ex.Message,
                            "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up one lawyer across all bars, either by the exact full name "nom postnom prenom"
    ''' joined with single spaces or by code_vote. For nom X, postnom Y and prenom Z the search text
    ''' must be "X Y Z". Only the first matching row is shown, and when nothing matches the fields
    ''' keep their previous values and no message appears.
    ''' </summary>
    Public Sub VerifierAvocat(nom As String)
        Try
            cc.Connect()
            Dim query As String = "
            SELECT a.*, b.*
            FROM avocat a
            LEFT JOIN barreau b ON a.idbar = b.idbar
            WHERE  (a.nom || ' ' || a.postnom || ' ' || a.prenom =@nom OR a.code_vote=@nom) AND a.is_deleted = 0 "

            ' In SQLite, || with a NULL operand yields NULL, so a lawyer whose nom, postnom or
            ' prenom is NULL can only be found here by code_vote.
            Using cmd As New SQLiteCommand(query, con)
                cmd.Parameters.AddWithValue("@nom", nom) ' nom vient de la recherche

                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    If reader.Read() Then
                        ' Informations de l'avocat
                        txtid_Av_verif.Text = reader("idavocat").ToString()
                        txtNum_ONA_Verif.Text = reader("numero_ONA").ToString()
                        txtNom_Av_Verif.Text = reader("nom").ToString()
                        txtpostnom_Av_Verif.Text = reader("Postnom").ToString()
                        txtPrenom_Av_Verif.Text = reader("Prenom").ToString()
                        coSexe_Av_Verif.Text = reader("sexe").ToString()
                        txtNationaite_Av_Verif.Text = reader("nationalite").ToString()
                        ' A NULL oath date is shown as the current date, because a DateTimePicker
                        ' value cannot be left empty.
                        If Not IsDBNull(reader("date_serment1")) Then
                            date_Serment_A_Verif.Value = CDate(reader("date_serment1"))
                        Else
                            date_Serment_A_Verif.Value = DateTime.Now
                        End If
                        txtStatut_A_Verif.Text = reader("statut").ToString()
                        txtEtat_Av_Verif.Text = reader("Etat").ToString()
                        txtTelephone_Av_Verif.Text = reader("Telephone").ToString()
                        txtNationaite_Av_Verif.Text = reader("Nationalite").ToString()
                        txtEmail_Av_Verif.Text = reader("Email").ToString()
                        ' The LEFT JOIN keeps lawyers whose idbar has no barreau row; nom_bar is
                        ' then DBNull, and its ToString gives an empty string.
                        txtbareau_verif.Text = reader("nom_bar").ToString()

                    End If
                End Using
            End Using

        Catch ex As Exception
            MessageBox.Show("Erreur SQLite  : " & ex.Message)
        Finally
            ' Closed whether or not the query succeeded.
            con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Unlike VerifierAvocat, this lookup is limited to the bar in lab_idbar.Text and matches by
    ''' full name only.
    ''' </summary>
    Public Sub importerAvocat_Pour_Biometrie(nom As String)

        Try
            cc.Connect()
            Dim query As String = "
            SELECT *
            FROM avocat
            WHERE nom || ' ' || postnom || ' ' || prenom = @nom
              AND is_deleted = 0
              AND idbar = @idbar
        "

            Dim imgPath As String
            Using cmd As New SQLiteCommand(query, con)
                cmd.Parameters.AddWithValue("@nom", nom)
                cmd.Parameters.AddWithValue("@idbar", lab_idbar.Text)

                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    If reader.Read() Then
                        txtid_A_Biom.Text = reader("idavocat").ToString()
                        txtnum_ONA_Biom.Text = reader("numero_ONA").ToString()
                        txtnom_A_biom.Text = reader("nom").ToString()
                        txtpostnom_A_Biom.Text = reader("Postnom").ToString()
                        txtPrenom_a_Biom.Text = reader("Prenom").ToString()
                        coSexe_A_Biom.Text = reader("sexe").ToString()
                        txtNationalite_A_Biom.Text = reader("nationalite").ToString()
                        txtStatut_A_Biom.Text = reader("statut").ToString()
                        txtEtat_A_Biom.Text = reader("Etat").ToString()
                        If Not IsDBNull(reader("date_serment1")) Then
                            date_serment_A_Biom.Value = CDate(reader("date_serment1"))
                        Else
                            date_serment_A_Biom.Value = DateTime.Now
                        End If
                    Else
                        MsgBox("Aucun avocat trouvé avec ce nom.", vbExclamation)
                        ' Exit Sub inside the Try still runs the Finally block, so the connection
                        ' is closed on this early return as well, and the photo is left as it was.
                        Exit Sub
                    End If
                End Using

            End Using
            ' The photo path follows a fixed layout. For idbar 3 and lawyer AV001 it is
            ' imagesFolder\barreau_3\avocat_AV001_photo.jpg.
            imgPath = Path.Combine(imagesFolder, $"barreau_{lab_idbar.Text}\avocat_{txtid_A_Biom.Text}_photo.jpg")
            If File.Exists(imgPath) Then
                ' Read through a FileStream, as the photo is written (Mono's GDI+ keeps a "\" as it is).
                Using s As New FileStream(imgPath, FileMode.Open, FileAccess.Read), fs As New Bitmap(s)

                    ' The Using block disposes the stream and the source bitmap when it ends,
                    ' which is why the picture box receives a Clone and not fs itself.
                    Photo_A_Biom.Image = CType(fs.Clone(), Bitmap)
                End Using
            Else
                ' When no photo file exists at that path, the stock add_user image is shown
                ' instead.
                Photo_A_Biom.Image = My.Resources.add_user
            End If

        Catch ex As Exception
            MsgBox("Erreur SQLite : " & ex.Message, vbCritical)
        Finally
            If Not con Is Nothing AndAlso con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Fills the candidacy fields for a lawyer of the current bar. The oath date is copied in as
    ''' raw text from the row, and when no row matches nothing is changed or reported.
    ''' </summary>
    Public Sub importerAvocat_Pour_candidature(nom As String)

        Try
            cc.Connect()
            Dim query As String = "
            SELECT a.*
            FROM avocat a
            WHERE  a.nom || ' ' || a.postnom || ' ' || a.prenom =@nom AND a.is_deleted = 0 AND a.idbar=@idbar
        "

            Using cmd As New SQLiteCommand(query, con)
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@nom", nom)
                cmd.Parameters.AddWithValue("@idbar", lab_idbar.Text)

                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    If reader.Read() Then
                        ' Informations de l'avocat
                        txtid_candidat.Text = reader("idavocat").ToString()
                        txtnom_candidat.Text = reader("nom").ToString()
                        txtpostnom_candidat.Text = reader("Postnom").ToString()
                        txtprenom_candidat.Text = reader("Prenom").ToString()
                        coSexe_candidat.Text = reader("sexe").ToString()

                        txtnum_ONA_Candidat.Text = reader("numero_ONA").ToString()
                        txtnationalite_candidat.Text = reader("nationalite").ToString()
                        date_serment_candidat.Text = reader("date_serment1").ToString()
                        txtstatut_candidat.Text = reader("statut").ToString()
                        txtEtat_Candidat.Text = reader("Etat").ToString()

                    End If
                End Using
            End Using

        Catch ex As Exception
            MessageBox.Show("Erreur SQLite  : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the card fields, using code_vote as the card number. The photo is then found through
    ''' the images_ table, not through the fixed file layout used by importerAvocat_Pour_Biometrie.
    ''' </summary>
    Public Sub importerAvocat_Pour_carte(nom As String)

        Try
            cc.Connect()
            Dim query As String = "
            SELECT * FROM avocat
            WHERE nom || ' ' || postnom || ' ' || prenom = @nom
              AND is_deleted = 0
              AND Idbar=@idbar
        "
            Using cmd As New SQLiteCommand(query, con)
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@nom", nom)
                cmd.Parameters.AddWithValue("@idbar", lab_idbar.Text)

                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    If reader.Read() Then

                        ' Informations de l'avocat
                        txtnum_Carte.Text = reader("code_vote").ToString()
                        txtid_Av_Carte.Text = reader("idavocat").ToString()
                        ' The photo checkbox is cleared for every lawyer found, before any photo
                        ' is loaded.
                        check_photo_.Checked = False
                        txtnom_Av_Carte.Text = reader("Nom").ToString()
                        txtPostnom_Av_Carte.Text = reader("Postnom").ToString()
                        txtPrenom_Av_Carte.Text = reader("Prenom").ToString()
                        CoSexe_Av_Carte.Text = reader("Sexe").ToString()

                        Dim queryImages As String = "SELECT * FROM images_ WHERE entity_type='avocat' AND entity_id=@idavocat AND image_type='photo' AND idbar=@idbar AND is_deleted=0"
                        ' Runs while the lawyer reader is still open on the same connection, and
                        ' the lawyer id is read from that reader.
                        Using cmdImages As New SQLiteCommand(queryImages, con)
                            cmdImages.Parameters.AddWithValue("@idavocat", reader("idavocat").ToString())
                            cmdImages.Parameters.AddWithValue("@idbar", lab_idbar.Text)
                            Using imgReader As SQLiteDataReader = cmdImages.ExecuteReader()
                                ' Only the first matching photo row is used. If there is no row,
                                ' or the file is missing on disk, the previous lawyer's photo
                                ' stays in photo_A_carte.
                                If imgReader.Read() Then
                                    ' A relative image_url is resolved under imagesFolder, while
                                    ' Path.Combine returns an absolute one unchanged.
                                    Dim imgpath = Path.Combine(imagesFolder, imgReader("image_url").ToString())
                                    If File.Exists(imgpath) Then
                                        If photo_A_carte.Image IsNot Nothing Then

                                            Dim oldImg = photo_A_carte.Image
                                            ' The picture box is emptied before the old bitmap is
                                            ' disposed, so it never paints a disposed image.
                                            photo_A_carte.Image = Nothing
                                            oldImg.Dispose()
                                        End If

                                        ' FileShare.ReadWrite lets the file open even while
                                        ' another handle has it open for writing.
                                        Using stream As New FileStream(imgpath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                                            Using tempImage As New Bitmap(stream)
                                                ' New Bitmap(tempImage) draws a copy that does not
                                                ' depend on the stream, so the file is released when
                                                ' both Using blocks end.
                                                photo_A_carte.Image = New Bitmap(tempImage)
                                            End Using
                                        End Using
                                    End If

                                End If
                            End Using


                        End Using


                    End If
                End Using

            End Using
        Catch ex As Exception
            MessageBox.Show("Erreur SQLite : " & ex.Message)
        Finally
            con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Resets both tab controls to their first step. Every voting and quorum page listed is
    ''' removed, and only T_Demarrer_Q and T_Election are added back, each at the end of its
    ''' collection.
    ''' </summary>
    Public Sub remove_tab_vote()
        Menu_vote.TabPages.Remove(T_Election)
        Menu_vote.TabPages.Remove(T_Types_Election)
        Menu_vote.TabPages.Remove(T_Candidat)
        Menu_vote.TabPages.Remove(T_Candidature)
        Menu_vote.TabPages.Remove(T_Resultat)
        Menu_Quorum.TabPages.Remove(T_Demarrer_Q)
        Menu_Quorum.TabPages.Remove(T_Compteur_Q)
        Menu_Quorum.TabPages.Add(T_Demarrer_Q)
        Menu_vote.TabPages.Add(T_Election)
    End Sub
    ' Permet d'activer ou non la réduction des menus au premier lancement ////////==================
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim label As New Label()
        label.AutoSize = True
        label.Location = New Point(20, 20)
        Me.Controls.Add(label)

        ' The database is initialised before anything below reads from it, including the listing
        ' of synchronisable tables.
        InitDatabase()
        ' Because menuReduced starts False, this call narrows the sidebar buttons from 220 to 60
        ' pixels wide and sets menuReduced to True.
        ToggleSidebar()
        remove_tab_vote()
        AttachSelectAllHandler(Me)
        Me.KeyPreview = True
        ' The login form is the first child hosted in the panel.
        Openchildreform(New FrmConnexion)
        cc.Connect()
        Dim Conn = cc.GetSQLiteConnection()
        ' Récupérer toutes les tables synchronisables
        Dim tables = SynchronisationManager.ObtenirListeTables(Conn)
        ' Ajouter la colonne Synced aux tables qui ne l'ont pas encore
        For Each tableName In tables
            SyncHelper.AjouterColonneSynced(Conn, tableName)
        Next
        ' Fade-in une seule fois à l'ouverture
        fadingOut = True
        ' The same fadingOut flag is set before Timer4 starts and is read by Timer5's handler, so
        ' all three fade timers share it.
        Timer3.Interval = 50
        Timer3.Start()
    End Sub

    ''' <summary>
    ''' Switches between wide sidebar buttons of 220 by 50 and narrow ones of 60 by 50. Alignment is
    ''' the same in both states; only the width and menuReduced change.
    ''' </summary>
    Public Sub ToggleSidebar()
        If menuReduced Then

            Menu_.TabButtonTextAlign = HorizontalAlignment.Left
            Menu_.TabButtonImageAlign = HorizontalAlignment.Left
            Menu_.TabButtonSize = New System.Drawing.Size(220, 50)
            menuReduced = False
        Else

            Menu_.TabButtonTextAlign = HorizontalAlignment.Left
            Menu_.TabButtonImageAlign = HorizontalAlignment.Left
            Menu_.TabButtonSize = New System.Drawing.Size(60, 50)
            menuReduced = True

        End If

    End Sub
    Public Sub ToggleSidebar_vote()
        If menuReduced Then

            Menu_.TabButtonTextAlign = HorizontalAlignment.Left
            Menu_.TabButtonImageAlign = HorizontalAlignment.Left
            Menu_.TabButtonSize = New System.Drawing.Size(60, 50)
            menuReduced = False
        Else

            Menu_.TabButtonTextAlign = HorizontalAlignment.Left
            Menu_.TabButtonImageAlign = HorizontalAlignment.Left
            Menu_.TabButtonSize = New System.Drawing.Size(60, 50)
            menuReduced = True

        End If

    End Sub

    Private Sub Guna2ImageButton19_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton19.Click
        ToggleSidebar()
    End Sub
    Private Async Sub BtnSync_manager_Click(sender As Object, e As EventArgs) Handles BtnSync_manager.Click
        Try


            ' The sync runs only when CheckInternet_ reports a connection; otherwise a warning is
            ' shown instead.
            If CheckInternet_() Then


                Await SyncManager.SyncManuelle()

            Else
                MessageBox.Show("Impossible de démarrer la synchronisation." & vbCrLf &
                                    "vous n'etes pas connecter à Internet.",
                                    "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            ' Runs after a sync or after the offline warning and reloads all lists. If
            ' SyncManuelle throws, this is skipped and only the generic message appears.
            chargement()
        Catch ex As Exception
            ' Afficher une alerte via MessageBox au cas où une exception se produit lors du démarrage
            MessageBox.Show("Impossible de démarrer la synchronisation." & vbCrLf &
                            "Veuillez réessayer plus tard.",
                            "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub BtnCloseForm_Click(sender As Object, e As EventArgs) Handles BtnCloseForm.Click

        Dim Resultat As String

        ' Any answer other than Yes falls through the Select Case and leaves the program running.
        Resultat = MsgBox("Voulez-vous quitter le programme ?", vbQuestion + vbYesNo, "Fermeture")
        Select Case Resultat
            Case vbYes
                Try

                    ' When online, closing is handed to Timer4 with fadingOut set instead of
                    ' ending here; when offline, the application exits at once.
                    If CheckInternet_() Then
                        fadingOut = True
                        Timer4.Interval = 50
                        Timer4.Start()
                    Else
                        Application.Exit()
                    End If

                Catch ex As Exception
                    ' Afficher une alerte via MessageBox au cas où une exception se produit lors du démarrage
                    MessageBox.Show("Impossible de démarrer la synchronisation." & vbCrLf &
                    "Veuillez réessayer plus tard.",
                    "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' The application exits even when the connection check throws.
                    Application.Exit()
                End Try
        End Select

    End Sub
    ''' <summary>
    ''' The bounds to restore on the next btnmax click, which only mean something while isMaximized
    ''' is True.
    ''' </summary>
    Dim previousBounds As Rectangle
    Dim isMaximized As Boolean = False
    Dim fadingOut As Boolean = False
    Dim fadingIn As Boolean = False
    Dim myToolTip As New ToolTip()
    Dim WithEvents resetTimer As New System.Windows.Forms.Timer()

    ''' <summary>
    ''' Maximises by hand to the working area of the screen the form is on, which leaves the taskbar
    ''' visible, instead of using WindowState. The title label is shown at 48 pt only while
    ''' maximised, and is hidden and set back to 11 pt on restore.
    ''' </summary>
    Private Sub btnmax_Click_1(sender As Object, e As EventArgs) Handles btnmax.Click
        If Not isMaximized Then
            previousBounds = Me.Bounds
            Me.Bounds = Screen.FromControl(Me).WorkingArea
            isMaximized = True

            Lab_titre_enreg.Visible = True
            Lab_titre_enreg.Font = New Font("Microsoft Sans Serif", 48, FontStyle.Bold, GraphicsUnit.Point, 0)

        Else
            Lab_titre_enreg.Visible = False
            Me.Bounds = previousBounds
            isMaximized = False
            Lab_titre_enreg.Font = New Font("Microsoft Sans Serif", 11.0!, FontStyle.Bold, GraphicsUnit.Point, 0)

        End If

    End Sub

    Private Sub Guna2Button1_Click(sender As Object, e As EventArgs) Handles Guna2Button1.Click
        ' Réduire la fenêtre

        Me.WindowState = FormWindowState.Minimized

        Select Case Me.WindowState
            Case FormWindowState.Minimized
            Case FormWindowState.Normal
        End Select
    End Sub

    Private Sub TabPage2_Click(sender As Object, e As EventArgs) Handles T_enrollement.Click

    End Sub

    Private Sub TabPage24_Click(sender As Object, e As EventArgs) Handles T_Election.Click

    End Sub

    ''' <summary>
    ''' A session must be chosen first. Its text is kept in lab_Session, and the election page is
    ''' replaced by the election types page.
    ''' </summary>
    Private Sub Guna2GradientButton23_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton23.Click
        If cosession_Acc.Text = "" Then
            MsgBox("Aucune cession n'a été choisie" & Chr(13) & "Veuillez choisir une session")
        Else
            lab_Session.Text = cosession_Acc.Text

            Menu_vote.TabPages.Remove(T_Election)
            Menu_vote.TabPages.Add(T_Types_Election)

        End If
    End Sub

    ''' <summary>
    ''' Prepares a single-choice vote. The current selection labels are cleared, the button's
    ''' caption becomes the election type and is passed with the bar and session to
    ''' afficher_Candidat_listview, and the list shows no checkboxes.
    ''' </summary>
    Private Sub Guna2GradientButton18_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton18.Click
        Lab_idcandidature.Text = ""
        lab_nom_candidat.Text = ""
        Lab_postnom_candidat.Text = ""
        Lab_Prenom_candidat.Text = ""
        Lab_numero_candidat.Text = ""
        Lab_idavocat.Text = ""
        Lab_idavocat_procurant.Text = ""
        photo_candidat_choix.Image = Nothing
        Lab_postnom_candidat.Visible = True
        Lab_Prenom_candidat.Visible = True
        Lab_numero_candidat.Visible = True
        photo_candidat_choix.Visible = True
        Lab_type_election.Text = Guna2GradientButton18.Text
        ListView_candidat.MultiSelect = False
        ListView_candidat.CheckBoxes = False
        afficher_Candidat_listview(lab_idbar.Text, lab_Session.Text, Lab_type_election.Text, ListView_candidat)
        Openchildreform(New FrmCategorieVote)

    End Sub

    Private Sub Guna2GradientButton22_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton22.Click
        ' The text "Lab_idcandidature" is the label's placeholder and counts as no selection, just
        ' like an empty string.
        If Lab_idcandidature.Text = "Lab_idcandidature" Or Lab_idcandidature.Text = "" Then
            MsgBox("Veuillez choisir un candidat dans la liste", MsgBoxStyle.Critical, "Avertissement")
        Else
            ' Only the "Batonnier" type goes to the single-candidate confirmation; every other
            ' type uses the multi-candidate one.
            If Lab_type_election.Text = "Batonnier" Then

                Openchildreform(New FrmConfirm_Candidat_Choice)
            Else
                Openchildreform(New FrmConfirm_MultiCandidat_Choice)
            End If


        End If

    End Sub

    ''' <summary>
    ''' Performs the same reset as Guna2GradientButton18, but the list shows checkboxes, so several
    ''' candidates can be ticked while only one row is selected at a time.
    ''' </summary>
    Private Sub Guna2GradientButton19_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton19.Click
        Lab_idcandidature.Text = ""
        lab_nom_candidat.Text = ""
        Lab_postnom_candidat.Text = ""
        Lab_Prenom_candidat.Text = ""
        Lab_numero_candidat.Text = ""
        Lab_idavocat.Text = ""
        Lab_idavocat_procurant.Text = ""
        photo_candidat_choix.Image = Nothing
        Lab_postnom_candidat.Visible = True
        Lab_Prenom_candidat.Visible = True
        Lab_numero_candidat.Visible = True
        photo_candidat_choix.Visible = True
        Lab_type_election.Text = Guna2GradientButton19.Text
        ListView_candidat.MultiSelect = False
        ListView_candidat.FullRowSelect = True
        ListView_candidat.CheckBoxes = True
        afficher_Candidat_listview(lab_idbar.Text, lab_Session.Text, Lab_type_election.Text, ListView_candidat)
        Openchildreform(New FrmCategorieVote)
    End Sub

    Private Sub Guna2GradientButton24_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton24.Click
        remove_tab_vote()
    End Sub

    ''' <summary>
    ''' Goes back from the candidate page to the election types page, clearing and hiding the
    ''' current candidate's details.
    ''' </summary>
    Private Sub Guna2GradientButton21_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton21.Click
        Lab_idcandidature.Text = ""
        lab_nom_candidat.Text = ""
        Lab_postnom_candidat.Text = ""
        Lab_Prenom_candidat.Text = ""
        Lab_numero_candidat.Text = ""
        photo_candidat_choix.Image = Nothing
        Lab_idcandidature.Visible = False
        Lab_postnom_candidat.Visible = False
        Lab_Prenom_candidat.Visible = False
        Lab_numero_candidat.Visible = False
        photo_candidat_choix.Visible = False
        Menu_vote.TabPages.Remove(T_Candidat)
        Menu_vote.TabPages.Add(T_Types_Election)

    End Sub
#Region "FADE"

    ''' <summary>
    ''' Each tick lowers the opacity by 0.05 while it is above 0.5. Once it reaches 0.5, the timer
    ''' stops, a modal confirmation is shown if the verification control is still alive, and the
    ''' timer restarts in the fade-in phase, adding 0.05 per tick until opacity is back to 1.
    ''' </summary>
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        'Arret du timer si l'opacité atteint 50%
        'Apparition du second formulaire

        If fadingOut Then
            If Me.Opacity > 0.5 Then
                Me.Opacity -= 0.05
            Else
                Timer5.Stop()
                fadingOut = False
                ' The check keeps a disposed control from being used. ShowDialog blocks here until
                ' the confirmation form closes, and only then is OnComplete unhooked.
                If FrmVerifier_Electeur.VerificationControl1 IsNot Nothing AndAlso Not FrmVerifier_Electeur.VerificationControl1.IsDisposed Then
                    Dim formt As New FrmConfirm_Candidat_Choice
                    formt.ShowDialog()
                    ' Désabonner de l'événement pour éviter qu'il se déclenche à nouveau
                    RemoveHandler FrmVerifier_Electeur.VerificationControl1.OnComplete, AddressOf FrmVerifier_Electeur.VerificationControl1_OnComplete
                End If

                ' Préparer l'apparition du second formulaire
                fadingIn = True
                ' Restarting with fadingIn set and fadingOut cleared sends the next ticks into the
                ' ElseIf branch.
                Timer5.Start()
            End If

        ElseIf fadingIn Then
            If Me.Opacity < 1.0 Then
                Me.Opacity += 0.05
            Else
                Me.Opacity = 1
                Timer5.Stop()
                fadingIn = False


            End If

        End If
    End Sub
#End Region

    Private Sub Guna2TextBox42_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub btnnew_E_Click(sender As Object, e As EventArgs) Handles btnnew_E.Click
        ' Clears the registration tab, restores the default photo and removes the previous QR code
        ' before a new id is generated.
        cc.annuler(T_Enregistrement)
        photo.Image = My.Resources.add_user
        Pic_QR_.Image = Nothing
        txtId_Av.Text = cc.create_ID("AV", "avocat", 15, lab_idbar.Text)

        Dim id_avocat = txtId_Av.Text ' ID unique de l'avocat
        Dim qrApiUrl = $"https://serveur-barreau.example/barreau/api_get.php?idavocat={id_avocat}"
        ' The QR code encodes the lookup URL built from the new id, so it can only be generated
        ' after txtId_Av has been filled.
        cc.GenererQRCode(qrApiUrl, Pic_QR_)
        Lab_cv.Text = ""
        Lab_Attest.Text = ""
        Lab_PV.Text = ""
        Lab_Diplome.Text = ""
        ' The save button is re-enabled and its caption reset, so the form is ready for a new
        ' record.
        btnEnreg_A.Enabled = True
        btnEnreg_A.Text = "Enregistrer"
    End Sub

    Private Sub Costatut_Av_Enr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Costatut_Av_Enr.SelectedIndexChanged
        ' Index 0 disables the renewal oath date. Any other index enables it, including -1 when
        ' nothing is selected.
        If Costatut_Av_Enr.SelectedIndex = 0 Then
            date_ren_Serment.Enabled = False
        Else
            date_ren_Serment.Enabled = True
        End If

    End Sub

End Class
