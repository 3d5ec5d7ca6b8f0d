' Handles the user, access-rights, proxy and quorum tabs of the main form, and every query and
' save is scoped by lab_idbar.Text. A new user gets an id from create_ID and must pass check_pw
' and check_pw_Time before being saved, with an optional photo written under the bar's images
' folder. Selecting a user in ListView1 loads their name, state and one row of privilege flags
' from SQLite into check boxes, and btnValider_Acces passes those boxes to Previlege. The quorum
' tab swaps tab pages, then a 200 ms timer keeps focus on a text box whose Enter-terminated codes
' go to AjouterAuQuorum with the session copied into lab_Session.
Imports System.IO
Imports System.Data.SQLite

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks run in order, and any failure shows a message and stops before anything is saved: a
    ''' blank id, a blank required field (sex and contact are not checked), a confirmation mismatch,
    ''' then check_pw and check_pw_Time. Change_status_PassWord runs before the photo write and
    ''' Save_User, so an exception in those later steps still leaves that call done. The Catch only
    ''' reports the exception and does not reset the form.
    ''' </summary>
    Private Sub btnValider_user_Click(sender As Object, e As EventArgs) Handles btnValider_user.Click
        Try
            If String.IsNullOrWhiteSpace(txtid_user.Text) Then
                MsgBox("Aucun ID pour l'utilisateur", MsgBoxStyle.Critical)
                Return
            End If

            ' Or evaluates every operand. A value made only of spaces passes this check, unlike
            ' the id test above, which uses IsNullOrWhiteSpace.
            If txtLogin_user.Text = "" Or txtpasswod_user.Text = "" _
           Or txtNom_user.Text = "" Or txtPrenom_user.Text = "" _
           Or coProfil_User.Text = "" Then
                MsgBox("Veuillez remplir tous les champs", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' --- Vérifie correspondance des mots de passe ---
            If txtpasswod_user.Text <> txtconfirmPW_user.Text Then
                MsgBox("Mot de passe non conforme", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' --- Vérification existant dans la BDD ---
            If cc.check_pw(txtid_user.Text, txtLogin_user.Text, txtpasswod_user.Text) Then
                ' Vérifie le délai d’expiration
                If Not cc.check_pw_Time(txtid_user.Text, txtLogin_user.Text, txtpasswod_user.Text) Then
                    MsgBox("Le délai d'attente du mot de passe a expiré, veuillez renvoyer un nouveau mot de passe", MsgBoxStyle.Critical, "Avertissement")
                    Exit Sub
                End If

                ' Sauvegarde changement de mot de passe
                cc.Change_status_PassWord(txtid_user.Text, txtLogin_user.Text, txtpasswod_user.Text)
            Else
                MsgBox("Le mot de passe fourni est incorrect", MsgBoxStyle.Critical, "Avertissement")
                Exit Sub
            End If


            ' PhotoPath stays Nothing when no photo is chosen or taken (the placeholder is not
            ' written) or the file write fails, and the user is still saved with that Nothing path.
            Dim PhotoPath As String = Nothing
            If check_photo_user.Checked AndAlso Photo_user.Image IsNot Nothing Then
                Dim dossierBarreau = Path.Combine(CommandClass_.imagesFolder, "barreau_" & lab_idbar.Text, "utilisateurs")
                Dim nomFichier = "user_" & txtid_user.Text & "_photo.jpg"
                Dim fullPath = Path.Combine(dossierBarreau, nomFichier)


                ' PhotoPath is set only when this call returns True, so a failed write still lets
                ' the user be saved.
                If SaveImageCompressedSafe(Photo_user.Image, fullPath, 70) Then

                    PhotoPath = Path.Combine("barreau_" & lab_idbar.Text, "utilisateurs", nomFichier)
                End If
            End If
            ' Insérer l'utilisateur dans la base
            cc.Save_User(txtid_user.Text,
                        txtPrenom_user.Text,
                        txtNom_user.Text,
                             coSexe_user.Text,
                             txtContact_user.Text,
                             txtLogin_user.Text,
                             txtpasswod_user.Text,
                             coProfil_User.Text,
                              PhotoPath, lab_idbar.Text, Now.ToString("yyyy-MM-dd"), "actif")

            ' After a successful save the button is disabled, and in this file only
            ' btnNew_user_Click enables it again, after a new id has been generated.
            Photo_user.Image = My.Resources.man
            cc.annuler(T_Parametres)
            cc.Annuler_checked(Me)
            check_photo_user.Checked = False
            Me.btnValider_user.Enabled = False


        Catch ex As Exception
            MsgBox("Erreur  : " & ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Creates the target folder if needed, then writes the image through two Bitmap copies, so the
    ''' file is produced from a fresh bitmap rather than from sourceImage itself. FileMode.Create
    ''' overwrites an existing file. The format is PNG whatever extension fullPath has. On failure
    ''' it shows the error and returns False, so callers only need the Boolean.
    ''' </summary>
    Function SaveImageSafe(ByVal sourceImage As Image, ByVal fullPath As String) As Boolean
        Try
            Dim directoryPath As String = System.IO.Path.GetDirectoryName(fullPath)
            If Not System.IO.Directory.Exists(directoryPath) Then
                System.IO.Directory.CreateDirectory(directoryPath)
            End If
            Using bitmap As New Bitmap(sourceImage)
                ' Through a FileStream, as in SaveImageCompressedSafe (Mono's GDI+ keeps a "\" as it is).
                Using copy As New Bitmap(bitmap), fs As New System.IO.FileStream(fullPath, System.IO.FileMode.Create)
                    copy.Save(fs, System.Drawing.Imaging.ImageFormat.Png)
                End Using
            End Using


            Return True
        Catch ex As Exception
            MsgBox("Erreur sauvegarde image : " & ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' An empty box clears the grid instead of searching. Otherwise every keystroke runs
    ''' rechercher_User for this bar with the current text.
    ''' </summary>
    Private Sub txtrech_user_TextChanged(sender As Object, e As EventArgs) Handles txtrech_user.TextChanged
        If txtrech_user.Text = "" Then
            dtgv_User.Rows.Clear()
            Return

        End If
        ChargerForm.rechercher_User(lab_idbar.Text, txtrech_user.Text, dtgv_User)
    End Sub

    Private Sub Guna2ImageButton1_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton1.Click
        ChargerForm.afficher_User(lab_idbar.Text, dtgv_User)
    End Sub

    ''' <summary>
    ''' Id_ is cleared before create_ID, so the id copied into txtid_user comes only from this call.
    ''' Enabling btnValider_user here is what makes a save possible.
    ''' </summary>
    Private Sub btnNew_user_Click(sender As Object, e As EventArgs) Handles btnNew_user.Click
        cc.annuler(T_Parametres)
        txtLogin_user.Tag = Nothing
        cc.Id_ = ""
        cc.create_ID("U", "utilisateur", 10, lab_idbar.Text)
        txtid_user.Text = cc.Id_
        Me.btnValider_user.Enabled = True
    End Sub

    Private Sub Guna2ImageButton6_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton6.Click
        ChargerForm.afficher_Users_ListView(lab_idbar.Text, Me.ListView1)
    End Sub

    Private Sub dtgv_User_MouseClick(sender As Object, e As MouseEventArgs) Handles dtgv_User.MouseClick

    End Sub

    ''' <summary>
    ''' Accepting a file clears Image and sets ImageLocation, so the picture box shows the chosen
    ''' file. It also checks check_photo_user, so btnValider_user_Click writes the photo. Cancelling
    ''' unchecks the box, so no photo is written even though the current image stays displayed.
    ''' </summary>
    Private Sub Photo_user_Click(sender As Object, e As EventArgs) Handles Photo_user.Click
        OpenFileDialog2.Filter = "Images|*.jpg;*.jpeg;*.png"
        OpenFileDialog2.Title = "Choisir une image"

        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            Me.Photo_user.Image = Nothing
            Me.Photo_user.ImageLocation = OpenFileDialog2.FileName
            Me.check_photo_user.Checked = True
        Else
            Me.check_photo_user.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The name and id are cleared first because this event also fires when the selection becomes
    ''' empty. Tag.ToString needs every item to carry its user id in Tag.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
        txtnomUser_P.Text = ""
        Lab_idUt.Text = ""
        If Me.ListView1.SelectedItems.Count > 0 Then
            Dim id As String = Me.ListView1.SelectedItems(0).Tag.ToString()
            Select_user_acces(id)
            GB_Acces.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Checking enables the group, and unchecking disables it and hands it to checked_false.
    ''' Select_user_acces sets this box in code, which fires this handler too.
    ''' </summary>
    Private Sub check_Enrolement_CheckedChanged(sender As Object, e As EventArgs) Handles check_Enrolement.CheckedChanged
        If check_Enrolement.Checked = True Then

            GB_Enrolement.Enabled = True
        Else
            GB_Enrolement.Enabled = False
            ChargerForm.checked_false(GB_Enrolement)
        End If
    End Sub

    ''' <summary>
    ''' Follows the same pattern as check_Enrolement, applied to GB_Vote. It also fires when
    ''' Select_user_acces loads Check_Votes.
    ''' </summary>
    Private Sub Check_Votes_CheckedChanged(sender As Object, e As EventArgs) Handles Check_Votes.CheckedChanged
        If Check_Votes.Checked = True Then

            GB_Vote.Enabled = True


        Else
            GB_Vote.Enabled = False
            ChargerForm.checked_false(GB_Vote)
        End If
    End Sub

    ''' <summary>
    ''' Does nothing unless Select_user_acces has put a name into txtnomUser_P; the user id comes
    ''' from Lab_idUt. The booleans are passed in the same order as the columns of the SELECT in
    ''' Select_user_acces. Afterwards the access group is cleared and disabled until another user is
    ''' selected.
    ''' </summary>
    Private Sub btnValider_Acces_Click(sender As Object, e As EventArgs) Handles btnValider_Acces.Click
        Try
            If txtnomUser_P.Text <> "" Then
                Dim p As New Previlege
                Dim idutilisateur As String = Lab_idUt.Text

                p.previleger(idutilisateur, check_Enrolement.Checked, Check_biometrie.Checked, Check_Votes.Checked, _
                   check_finance.Checked, Check_communication.Checked, check_rapport.Checked, check_parametres.Checked,
                   Check_Enregistrement.Checked, _
                     check_Cartes.Checked, check_Rapport_Enrol.Checked, check_Election.Checked, check_Candidature.Checked, _
                     check_Result_Stat.Checked, Check_procuration.Checked, Check_Quorum.Checked, lab_idbar.Text)


                ChargerForm.checked_false(GB_Acces)
                cc.annuler(T_Acces)
                Me.GB_Acces.Enabled = False
                Me.btnValider_Acces.Enabled = False
            End If

        Catch ex As Exception
            MsgBox("erreur : " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads one user of this bar in two queries: the name and Etat from utilisateur, then the
    ''' flags from Previlege, both filtered by idbar and is_deleted = 0. An empty id returns at
    ''' once, and a failed first connection shows a message and stops. When no Previlege row exists,
    ''' the boxes keep whatever state checked_false left them in.
    ''' </summary>
    Sub Select_user_acces(id_ As String)
        Try
            If id_ = "" Then Return

            cc.Connect()
            If CommandClass_.con.State <> ConnectionState.Open Then
                MsgBox("La connexion à la base de données a échoué.", MsgBoxStyle.Critical, "Erreur de connexion")
                Exit Sub
            End If

            'CHARGEMENT DES INFORMATION DE L UTILISATEUR 
            Dim query_ As String = "
            SELECT IdUtilisateur, Prenom, Nom, Etat
            FROM utilisateur
            WHERE  idutilisateur=@idutilisateur AND idbar = @idbar
              AND is_deleted = 0
        "

            Dim noms As String
            Dim etat As String
            Using cmd As New SQLiteCommand(query_, CommandClass_.con)
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@idbar", lab_idbar.Text.Trim())
                cmd.Parameters.AddWithValue("@idutilisateur", id_)

                Using dr As SQLiteDataReader = cmd.ExecuteReader()
                    ' The loop keeps the values of the last row read.
                    While dr.Read()
                        noms = $"{dr("Prenom")} {dr("Nom")}".ToString()
                        etat = dr("Etat").ToString()

                    End While
                End Using
            End Using
            ' Setting Lab_Etat_ fires Lab_Etat__TextChanged, which sets the caption of
            ' btnBloquer_Acces from this state.
            If id_ <> "" Then
                txtnomUser_P.Text = noms
                Lab_Etat_.Text = etat
                Lab_idUt.Text = id_
                btnValider_Acces.Enabled = True
            End If

            'CHARGEMENT DES PREVILLEGE DE L UTILISATEUR 
            ChargerForm.checked_false(GB_Acces)
            cc.Connect()
            Dim query As String = "SELECT Enrollement,Biometrie,Vote,finance, communication, Rapport , 
                                    Parametres, Enregistrement, Cartes , rapport_Enrol, Election,
                                        Candidature , Resultat_Stat,procuration, Quorum

                                FROM Previlege
                              WHERE IdUser=@IdUser AND idbar=@idbar AND is_deleted=0"


            Using command As New SQLiteCommand(query, CommandClass_.con)
                With command.Parameters
                    .Clear()
                    .AddWithValue("@IdUser", id_)
                    .AddWithValue("@idbar", lab_idbar.Text.Trim())
                End With

                Using read As SQLiteDataReader = command.ExecuteReader()
                    ' Only the first row is read. Each flag maps NULL to 0 and checks its box only
                    ' for exactly 1: a value of 1 checks the box, while 0, 2 or NULL leave it
                    ' unchecked.
                    If read.Read() = True Then

                        ' Assigning check_Enrolement and Check_Votes can fire their CheckedChanged
                        ' handlers, which may clear their groups. Boxes assigned after Check_Votes
                        ' are not undone by those handlers.
                        check_Enrolement.Checked = (Convert.ToInt32(If(IsDBNull(read("Enrollement")), CType(0, Object), read("Enrollement"))) = 1)
                        Check_biometrie.Checked = (Convert.ToInt32(If(IsDBNull(read("Biometrie")), CType(0, Object), read("Biometrie"))) = 1)
                        Check_Votes.Checked = (Convert.ToInt32(If(IsDBNull(read("vote")), CType(0, Object), read("vote"))) = 1)
                        check_finance.Checked = (Convert.ToInt32(If(IsDBNull(read("finance")), CType(0, Object), read("finance"))) = 1)
                        Check_communication.Checked = (Convert.ToInt32(If(IsDBNull(read("communication")), CType(0, Object), read("communication"))) = 1)
                        check_rapport.Checked = (Convert.ToInt32(If(IsDBNull(read("Rapport")), CType(0, Object), read("Rapport"))) = 1)
                        check_parametres.Checked = (Convert.ToInt32(If(IsDBNull(read("parametres")), CType(0, Object), read("parametres"))) = 1)
                        check_Result_Stat.Checked = (Convert.ToInt32(If(IsDBNull(read("Resultat_Stat")), CType(0, Object), read("Resultat_Stat"))) = 1)
                        Check_procuration.Checked = (Convert.ToInt32(If(IsDBNull(read("Procuration")), CType(0, Object), read("Procuration"))) = 1)
                        Check_Quorum.Checked = (Convert.ToInt32(If(IsDBNull(read("Quorum")), CType(0, Object), read("Quorum"))) = 1)
                        Check_Enregistrement.Checked = (Convert.ToInt32(If(IsDBNull(read("enregistrement")), CType(0, Object), read("enregistrement"))) = 1)
                        check_Cartes.Checked = (Convert.ToInt32(If(IsDBNull(read("Cartes")), CType(0, Object), read("Cartes"))) = 1)
                        check_Election.Checked = (Convert.ToInt32(If(IsDBNull(read("Election")), CType(0, Object), read("Election"))) = 1)
                        check_Candidature.Checked = (Convert.ToInt32(If(IsDBNull(read("candidature")), CType(0, Object), read("candidature"))) = 1)
                        check_Rapport_Enrol.Checked = (Convert.ToInt32(If(IsDBNull(read("rapport_Enrol")), CType(0, Object), read("rapport_Enrol"))) = 1)
                    End If
                End Using
            End Using
            ' The button is enabled even when no privilege row was found, so the current box
            ' states can still be submitted through btnValider_Acces.
            Me.btnValider_Acces.Enabled = True

        Catch ex As Exception
            MsgBox("Erreur  : " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Any text other than actif or inactif leaves the button's caption and enabled state as they
    ''' were.
    ''' </summary>
    Private Sub Lab_Etat__TextChanged(sender As Object, e As EventArgs) Handles Lab_Etat_.TextChanged
        If Lab_Etat_.Text = "actif" Then
            btnBloquer_Acces.Text = "Bloquer"
            btnBloquer_Acces.Enabled = True
        ElseIf Lab_Etat_.Text = "inactif" Then
            btnBloquer_Acces.Text = "Débloquer"
            btnBloquer_Acces.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Works like txtrech_user_TextChanged but fills ListView1, searching by name within this bar.
    ''' </summary>
    Private Sub Guna2TextBox1_TextChanged(sender As Object, e As EventArgs) Handles Guna2TextBox1.TextChanged
        If Guna2TextBox1.Text = "" Then
            ListView1.Items.Clear()
            Return
        End If
        ChargerForm.afficher_Users_ListView_Par_nom(Guna2TextBox1.Text, lab_idbar.Text, ListView1)
    End Sub

    ''' <summary>
    ''' The action depends on the caption set by Lab_Etat__TextChanged: Bloquer stores inactif and
    ''' Débloquer stores actif. Lab_Etat_ is not updated here, so the caption stays the same until
    ''' the user is selected again.
    ''' </summary>
    Private Sub btnBloquer_Acces_Click(sender As Object, e As EventArgs) Handles btnBloquer_Acces.Click
        Try
            If btnBloquer_Acces.Text = "Bloquer" Then
                cc.Change_statut_user("Etat", "inactif", "idutilisateur", Lab_idUt.Text, lab_idbar.Text)
            ElseIf btnBloquer_Acces.Text = "Débloquer" Then
                cc.Change_statut_user("Etat", "actif", "idutilisateur", Lab_idUt.Text, lab_idbar.Text)
            End If
        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Hit-tests the mouse position so that a press anywhere on a row toggles its check box when
    ''' CheckBoxes is on, or selects the row otherwise. Presses outside any item are ignored.
    ''' </summary>
    Private Sub ListView_candidat_MouseDown(sender As Object, e As MouseEventArgs) Handles ListView_candidat.MouseDown
        Dim listView As ListView = DirectCast(sender, ListView)
        Dim hitTestInfo As ListViewHitTestInfo = listView.HitTest(e.Location)

        If hitTestInfo.Item IsNot Nothing Then
            If listView.CheckBoxes Then
                hitTestInfo.Item.Checked = Not hitTestInfo.Item.Checked
            Else
                hitTestInfo.Item.Selected = True
            End If
        End If
    End Sub

    Private Sub Label145_Click(sender As Object, e As EventArgs) Handles Label145.Click

    End Sub

    Private Sub Guna2PictureBox2_Click_1(sender As Object, e As EventArgs) Handles Photo_procurant.Click

    End Sub

    Private Sub Guna2PictureBox1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Guna2TextBox19_TextChanged(sender As Object, e As EventArgs) Handles txtEtat_votant.TextChanged

    End Sub

    Private Sub Guna2TextBox3_TextChanged(sender As Object, e As EventArgs) Handles txtcode_carte_Votant.TextChanged


    End Sub

    Private Sub txtcarte_pro_TextChanged(sender As Object, e As EventArgs) Handles txtcarte_pro.TextChanged

    End Sub

    ''' <summary>
    ''' On Yes, the login form is opened as a child, unitialiser_form is called, and trace records
    ''' the logout with the current time and today's date for this bar. No leaves the session
    ''' untouched.
    ''' </summary>
    Private Sub Guna2GradientButton14_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton14.Click
        Dim btnvalue As String
        btnvalue = MsgBox("Voulez-vous Fermer votre session", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Closing")
        If btnvalue = MsgBoxResult.Yes Then
            Openchildreform(New FrmConnexion())
            FrmConnexion.unitialiser_form()
            cc.trace(lab_idutilisateur.Text, Lab_nom_user.Text, "DECONNEXION AU SYSTEME ", Now.ToShortTimeString, CDate(Now.ToString("yyyy-MM-dd")), lab_idbar.Text)
        End If
    End Sub

    ''' <summary>
    ''' And binds tighter than Or, so the button is enabled unless the session is blank, both ids
    ''' are "id", or both ids are empty. For example, voter "V1" with an empty proxy id and a chosen
    ''' session enables it, and the click handler then rejects the blank field. This handler never
    ''' disables the button.
    ''' </summary>
    Private Sub CoSession_procuration_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CoSession_procuration.SelectedIndexChanged
        If Not (CoSession_procuration.Text = "" Or txtid_votant_p.Text = "id" And txtid_Pro_P.Text = "id" Or txtid_votant_p.Text = "" And txtid_Pro_P.Text = "") Then
            Me.Btnvalider_procuration.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Requires all three values and two different ids before calling Save_Procuration. Afterwards
    ''' it resets the tab the same way as Guna2GradientButton32_Click, and the button stays disabled
    ''' until a session is picked again.
    ''' </summary>
    Private Sub Btnvalider_procuration_Click(sender As Object, e As EventArgs) Handles Btnvalider_procuration.Click
        If txtid_Pro_P.Text = "" Or txtid_votant_p.Text = "" Or CoSession_procuration.Text = "" Then
            MsgBox("Veuillez remplir les champs vides", MsgBoxStyle.Critical, "Avertissement")
            Return
        ElseIf txtid_Pro_P.Text = txtid_votant_p.Text Then
            MsgBox("Impossible de faire procurer un votant par lui-même", MsgBoxStyle.Critical, "Avertissement")
            Return
        End If
        cc.Save_Procuration(txtid_Pro_P.Text, txtid_votant_p.Text, CoSession_procuration.Text, lab_idbar.Text)

        Me.ActiveControl = txtid_Pro_P
        txtid_Pro_P.Focus()
        cc.annuler(T_Procuration)
        txtid_Pro_P.Text = ""
        txtid_votant_p.Text = ""
        Me.Photo_votant.Image = Nothing
        Me.Photo_procurant.Image = Nothing
        FocusManager.StopKeepFocus()
        Me.Guna2ImageButton21.Checked = False
        Me.Guna2ImageButton36.Checked = False
        Me.Btnvalider_procuration.Enabled = False
    End Sub

    ''' <summary>
    ''' BeginInvoke delays SelectAll until the Enter event, and any mouse click that caused it, have
    ''' been processed. Selecting at once would be undone when the click places the caret.
    ''' </summary>
    Private Sub SelectAllTextBox_OnEnter(ByVal sender As Object, ByVal e As EventArgs)
        Dim txt As TextBox = TryCast(sender, TextBox)
        If txt IsNot Nothing Then
            BeginInvoke(Sub() txt.SelectAll())
        End If
    End Sub


    ''' <summary>
    ''' Walks the control tree depth-first and attaches the handler to plain TextBox controls at any
    ''' nesting level. Each call adds the handler again, so running it twice on the same tree
    ''' attaches it twice.
    ''' </summary>
    Public Sub AttachSelectAllHandler(ByVal parent As Control)
        For Each ctrl As Control In parent.Controls
            If TypeOf ctrl Is TextBox Then
                AddHandler ctrl.Enter, AddressOf SelectAllTextBox_OnEnter
            End If

            ' Appliquer récursivement aux conteneurs (panels, groupboxes...)
            If ctrl.HasChildren Then
                AttachSelectAllHandler(ctrl)
            End If
        Next
    End Sub

    Private Sub Guna2GradientButton32_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton32.Click
        FocusManager.StopKeepFocus()
        Me.Guna2ImageButton21.Checked = False
        Me.Guna2ImageButton36.Checked = False
        Me.ActiveControl = txtid_Pro_P
        txtid_Pro_P.Focus()
        cc.annuler(T_Procuration)
        txtid_Pro_P.Text = ""
        txtid_votant_p.Text = ""
        Me.Photo_votant.Image = Nothing
        Me.Photo_procurant.Image = Nothing
        Me.Btnvalider_procuration.Enabled = False
    End Sub
    ' CONFIGURATION DU QUORUM
    Private Sub T_Types_Election_Click(sender As Object, e As EventArgs) Handles T_Types_Election.Click

    End Sub

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles T_Demarrer_Q.Click

    End Sub

    Private Sub TabPage2_Click_1(sender As Object, e As EventArgs) Handles T_Compteur_Q.Click


    End Sub

    ''' <summary>
    ''' lab_Session keeps the session chosen at start, so later codes use it even if
    ''' coSession_Quorum changes. Removing both pages and adding back only T_Compteur_Q shows the
    ''' counter tab alone, whatever was displayed before. The counters are loaded once here, and the
    ''' timer then keeps focus on the input box so typed or scanned codes land there.
    ''' </summary>
    Private Sub Guna2GradientButton34_Click(sender As Object, e As EventArgs) Handles btnDemmarrer_Q.Click
        lab_Session.Text = coSession_Quorum.Text

        Menu_Quorum.TabPages.Remove(T_Demarrer_Q)
        Menu_Quorum.TabPages.Remove(T_Compteur_Q)
        Menu_Quorum.TabPages.Add(T_Compteur_Q)
        ChargerForm.AfficherCompteurs(lab_Session.Text, lab_idbar.Text, lblTotalAvocats, lblPhysiques, lblProcurations, lblTotalVotants_attendu)

        TimerFocus.Interval = 200  ' Vérifie le focus toutes les 200ms
        TimerFocus.Start()
        Me.txt_check_carte_avocat_Q.Enabled = True
        Me.txt_check_carte_avocat_Q.Clear()
        Me.txt_check_carte_avocat_Q.Focus()
    End Sub
    ''' <summary>
    ''' Each code is added for the session fixed at start and for this bar. The box is then cleared
    ''' and refocused for the next code.
    ''' </summary>
    Private Sub TraiterCodeRFID(code As String)
        Dim session As String = lab_Session.Text
        Dim idbarre = lab_idbar.Text
        cc.AjouterAuQuorum(code, session, idbarre)
        txt_check_carte_avocat_Q.Clear()
        txt_check_carte_avocat_Q.Focus()
    End Sub

    ''' <summary>
    ''' Starting the count is only allowed once a session has been picked.
    ''' </summary>
    Private Sub coSession_Quorum_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coSession_Quorum.SelectedIndexChanged
        Me.btnDemmarrer_Q.Enabled = True
    End Sub

    ''' <summary>
    ''' Reverses btnDemmarrer_Q: the box is disabled and the timer stopped first so the focus loop
    ''' ends, then only the start tab is shown.
    ''' </summary>
    Private Sub Guna2GradientButton33_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton33.Click

        Me.txt_check_carte_avocat_Q.Enabled = False
        TimerFocus.Stop()
        Menu_Quorum.TabPages.Remove(T_Demarrer_Q)
        Menu_Quorum.TabPages.Remove(T_Compteur_Q)
        Menu_Quorum.TabPages.Add(T_Demarrer_Q)
    End Sub
    ''' <summary>
    ''' Enter ends a code. SuppressKeyPress keeps the key from reaching the box, and codes that are
    ''' blank after trimming are ignored.
    ''' </summary>
    Private Sub txt_check_carte_avocat_Q_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_check_carte_avocat_Q.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            Dim code As String = txt_check_carte_avocat_Q.Text.Trim()
            If code <> "" Then
                TraiterCodeRFID(code)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Runs every 200 ms while the quorum count is active, pulling focus back to the input box if
    ''' the user clicked elsewhere.
    ''' </summary>
    Private Sub KeepFocus_Tick(sender As Object, e As EventArgs) Handles TimerFocus.Tick
        If Not txt_check_carte_avocat_Q.Focused Then
            txt_check_carte_avocat_Q.Focus()
        End If
    End Sub

    Private Sub Label61_Click(sender As Object, e As EventArgs) Handles Label61.Click

    End Sub

    Private Sub Label49_Click(sender As Object, e As EventArgs) Handles Label49.Click

    End Sub

    Private Sub Label51_Click(sender As Object, e As EventArgs) Handles Label51.Click

    End Sub

    Private Sub Label54_Click(sender As Object, e As EventArgs) Handles Label54.Click

    End Sub

    Private Sub txtVille_shop_TextChanged(sender As Object, e As EventArgs) Handles txtCommune_Bar.TextChanged

    End Sub
    'barreau
    Private Sub txtIDNAT_TextChanged(sender As Object, e As EventArgs) Handles txtVille_Bar.TextChanged

    End Sub

    Private Sub txtadresse_shop_TextChanged(sender As Object, e As EventArgs) Handles txtadresse_Bar.TextChanged

    End Sub

    Private Sub txtRCCM_TextChanged(sender As Object, e As EventArgs) Handles txtProvince_Bar.TextChanged

    End Sub


End Class
