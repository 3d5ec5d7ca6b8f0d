Imports System.Data.SQLite
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the name of the screen that asked for a webcam capture; Guna2ImageButton27_Click sets
    ''' it to "User_inno" just before it opens FrmWebcam.
    ''' </summary>
    Public camera_state As String

    ''' <summary>
    ''' Cleared each time the selection in ListView2 changes, before the newly selected user's
    ''' access rights are loaded.
    ''' </summary>
    Friend WithEvents Lab_idUt As Label

    ''' <summary>
    ''' Records an incoming payment. It checks the fields, builds a reference, renders that
    ''' reference as a QR image, stores the entry with the image bytes, prints the receipt and then
    ''' clears the tab. An exception at any step goes to the Catch block and stops the remaining
    ''' steps.
    ''' </summary>
    Private Sub BtnValider_Enrt_Fin_Click(sender As Object, e As EventArgs) Handles BtnValider_Enrt_Fin.Click

        Try
            ' Or evaluates every operand, so all five controls are read even when the first one is
            ' already empty.
            If txtidavocat_Av_Fin.Text = "" Or coEcheance_Entr_fin.Text = "" Or txtMonant_Entr_Fin.Text = "" Or coDevise_Entr_Fin.Text = "" Or txtmotif_Entr_Fin.Text = "" Then
                MsgBox("Certains champs ne contiennent pas les informations, veuillez les remplir", MsgBoxStyle.Critical, "Avertissement")
            Else
                ' Format "N" gives 32 hex digits with no hyphens. Thirteen of them follow the "PA"
                ' prefix, which makes a 15-character reference such as "PA" plus 13 uppercase hex
                ' characters.
                txtid_Entree_f.Text = "PA" & Guid.NewGuid.ToString("N").Substring(0, 13).ToUpper

                ' GenererQRCode has to fill Pic_QR_.Image before the Save call below. The image is
                ' read back from the picture box rather than returned.
                cc.GenererQRCode(txtid_Entree_f.Text, Pic_QR_)
                Dim QR_C As Byte()
                Dim Ms_qrc As New MemoryStream()
                ' The QR picture is stored as PNG bytes in the finance record, so a report can
                ' show it without generating it again.
                Pic_QR_.Image.Save(Ms_qrc, System.Drawing.Imaging.ImageFormat.Png)
                QR_C = Ms_qrc.ToArray

                ' CDbl throws on an amount that is not numeric, which skips the insert and
                ' everything after it. The 1 passed here marks an entry; the cash-out handler
                ' passes 0 with the same method.
                cc.InsertFinance(txtid_Entree_f.Text, txtidavocat_Av_Fin.Text, coEcheance_Entr_fin.Text, CDbl(txtMonant_Entr_Fin.Text), coDevise_Entr_Fin.Text, txtmotif_Entr_Fin.Text, Now.ToString("yyyy-MM-dd"), 1, lab_idbar.Text, QR_C)

                ' The receipt is printed after the insert and with the same reference, so the
                ' report can find the row that was just written.
                ChargerForm.Imprimer_recu_de_paiement(lab_idbar.Text, txtid_Entree_f.Text, ReportViewer4)

                cc.annuler(T_Finance)
                txtid_Entree_f.Text = ""
                Pic_QR_.Image = Nothing

                ' After a successful save, BtnValider_Enrt_Fin stays disabled; the reset handler
                ' for TabPage28 also leaves it disabled.
                BtnValider_Enrt_Fin.Enabled = False
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Records a cash withdrawal through the same steps as an incoming payment, with a "BS"
    ''' reference. Only the amount, currency and reason are required, so the receiver field may be
    ''' empty.
    ''' </summary>
    Private Sub Guna2GradientButton12_Click(sender As Object, e As EventArgs) Handles BtnValider_Sortie_fin.Click
        Try
            If txtMontantS_C.Text = "" Or CoDevise_C.Text = "" Or txtMotif_C.Text = "" Then
                MsgBox("Certains champs ne contiennent pas les informations, veuillez les remplir", MsgBoxStyle.Critical, "Avertissement")
            Else
                ' This builds the same 15-character reference shape as an incoming payment, but
                ' with the prefix "BS".
                txtRef_Sort_Fin.Text = "BS" & Guid.NewGuid.ToString("N").Substring(0, 13).ToUpper

                cc.GenererQRCode(txtRef_Sort_Fin.Text, Pic_QR_)
                Dim QR_C As Byte()

                Dim Ms_qrc As New MemoryStream()
                Pic_QR_.Image.Save(Ms_qrc, System.Drawing.Imaging.ImageFormat.Png)
                QR_C = Ms_qrc.ToArray
                ' "Sortie caisse" goes into the slot that holds the due-date text for a payment,
                ' and 0 marks the row as money going out.
                cc.InsertFinance(txtRef_Sort_Fin.Text, txtLivrer_C.Text, "Sortie caisse", CDbl(txtMontantS_C.Text), CoDevise_C.Text, txtMotif_C.Text, Now.ToString("yyyy-MM-dd"), 0, lab_idbar.Text, QR_C)
                ChargerForm.Imprimer_bon_de_sortie(lab_idbar.Text, txtRef_Sort_Fin.Text, ReportViewer3)
                cc.annuler(T_Finance)
                ' The inputs are locked after a save, so a second withdrawal needs
                ' Guna2GradientButton13 to unlock them first.
                txtLivrer_C.Enabled = False
                txtMontantS_C.Enabled = False
                CoDevise_C.Enabled = False
                txtMotif_C.Enabled = False

                txtRef_Sort_Fin.Text = ""
                Pic_QR_.Image = Nothing

                BtnValider_Sortie_fin.Enabled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unlocks the withdrawal inputs and its validate button, which the save handler disabled.
    ''' </summary>
    Private Sub Guna2GradientButton13_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton13.Click
        txtLivrer_C.Enabled = True
        txtMontantS_C.Enabled = True
        CoDevise_C.Enabled = True
        txtMotif_C.Enabled = True
        BtnValider_Sortie_fin.Enabled = True
    End Sub

    ''' <summary>
    ''' Resets the report viewers, text fields and check boxes under T_Finance, then disables the
    ''' withdrawal button until Guna2GradientButton13 is pressed.
    ''' </summary>
    Private Sub Guna2GradientButton12_Click_1(sender As Object, e As EventArgs) Handles Guna2GradientButton12.Click
        cc.Reset_ReportViewer(T_Finance)
        cc.annuler(T_Finance)
        cc.Annuler_checked(T_Finance)
        BtnValider_Sortie_fin.Enabled = False
    End Sub

    ''' <summary>
    ''' Does the same reset for the payment tab and disables its validate button.
    ''' </summary>
    Private Sub Guna2GradientButton47_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton47.Click
        cc.Reset_ReportViewer(TabPage28)
        cc.annuler(TabPage28)
        cc.Annuler_checked(TabPage28)
        BtnValider_Enrt_Fin.Enabled = False
    End Sub

    Private Sub txtRef_Sort_Fin_Click(sender As Object, e As EventArgs) Handles txtRef_Sort_Fin.Click

    End Sub

    ''' <summary>
    ''' A card scan ends with Enter, which triggers the lookup of the proxy holder. The box is
    ''' cleared afterwards so that the next scan does not add to the old text.
    ''' </summary>
    Private Sub txtcarte_pro_KeyDown(sender As Object, e As KeyEventArgs) Handles txtcarte_pro.KeyDown
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then
            e.SuppressKeyPress = True ' Empêche le bip

            ChargerForm.Select_Votant_Procuration(txtcarte_pro.Text, txtid_Pro_P, txtnm_ONA_Pro, txtnoms_Pro, txtStatut_Pro, txtEtat_Pro, Photo_procurant)
            txtcarte_pro.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Same lookup as for the proxy holder, but it fills the voter's fields and photo.
    ''' </summary>
    Private Sub txtcode_carte_Votant_KeyDown(sender As Object, e As KeyEventArgs) Handles txtcode_carte_Votant.KeyDown
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then
            e.SuppressKeyPress = True ' Empêche le bip

            ChargerForm.Select_Votant_Procuration(txtcode_carte_Votant.Text, txtid_votant_p, txtnum_ONA_Votant, txtNoms_Votant, txtStatut_Votant, txtEtat_votant, Photo_votant)
            txtcode_carte_Votant.Clear()
        End If
    End Sub

    ''' <summary>
    ''' A user ID has to exist first (Guna2GradientButton17 generates one) before the fingerprint
    ''' form opens. Checked is set to True only while that call runs.
    ''' </summary>
    Private Sub btnAjouter_fp_user_inno_Click(sender As Object, e As EventArgs) Handles btnAjouter_fp_user_inno.Click
        If txtId_user_inno.Text = "" Then
            MsgBox("Veuillze Activer un ID Utilisateur", MsgBoxStyle.Critical, "Avertissement")
        Else
            btnAjouter_fp_user_inno.Checked = True
            Openchildreform(FrmFp_User)
            btnAjouter_fp_user_inno.Checked = False
            ' Once the fingerprint step has started, saving is allowed and a second fingerprint
            ' request is blocked.
            btnValider_user_inno.Enabled = True
            btnAjouter_fp_user_inno.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Prepares the tab for a new user: clears the fields and check boxes, shows the default photo
    ''' and generates a fresh ID.
    ''' </summary>
    Private Sub Guna2GradientButton17_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton17.Click
        cc.annuler(T_Utilisateur_inno)
        cc.Annuler_checked(T_Utilisateur_inno)
        photo_user_inno.Image = My.Resources.Resources.man

        btnValider_user_inno.Enabled = False
        ' "US" plus 20 uppercase hex digits from the GUID gives a 22-character ID.
        txtId_user_inno.Text = "US" + Guid.NewGuid().ToString("N").Substring(0, 20).ToUpper()
        ' Removes the login that was copied into Tag when an existing user was loaded, so no
        ' earlier row stays attached to the form.
        txtemial_user_inno.Tag = Nothing
        btnAjouter_fp_user_inno.Enabled = True
    End Sub

    ''' <summary>
    ''' Loads the clicked user into the form. It reads the Users row, then looks up the photo path
    ''' in images_ and loads that file, and closes the shared connection in Finally whether or not
    ''' an error occurred.
    ''' </summary>
    Private Sub dtgv_user_inno_CellMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles dtgv_user_inno.CellMouseClick
        Try
            ' Vérifier qu'une ligne est sélectionnée
            If dtgv_user_inno.CurrentRow Is Nothing Then Return

            ' --- Connexion ---
            cc.Connect()

            ' --- Ligne sélectionnée ---
            Dim idUser As String = dtgv_user_inno.CurrentRow.Cells(0).Value.ToString()

            ' --- Réinitialiser la photo ---
            photo_user_inno.Image = Nothing

            ' --- Charger infos utilisateur depuis Users ---
            Dim imageName As String = Nothing
            ' Rows with is_deleted set are ignored. If no active row matches, the text fields keep
            ' whatever they held before.
            Using cmd As New SQLiteCommand("
            SELECT IdUser, prenom, Nom, sexe, contact,
                   login_, Password_, profil
            FROM Users
            WHERE IdUser=@IdUser AND is_deleted=0
        ", CommandClass_.con)

                cmd.Parameters.AddWithValue("@IdUser", idUser)

                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    If reader.Read() Then
                        txtId_user_inno.Text = reader("IdUser").ToString()
                        txtprenom_user_inno.Text = reader("prenom").ToString()
                        txtnom_user_inno.Text = reader("Nom").ToString()
                        cosexe_user_inno.Text = reader("sexe").ToString()
                        txtcontact_user_inno.Text = reader("contact").ToString()
                        txtemial_user_inno.Text = reader("login_").ToString()
                        ' Tag keeps the login exactly as it was loaded, separate from any later
                        ' edit of the Text.
                        txtemial_user_inno.Tag = txtemial_user_inno.Text
                        txtPW_user_inno.Text = reader("Password_").ToString()
                        ' The confirmation box is filled with the same stored value, so the save
                        ' handler's match check passes unless the user edits one of the two boxes.
                        txtConfirlPW_user_inno.Text = reader("Password_").ToString()
                        coprofil_user_inno.Text = reader("profil").ToString()
                    End If
                End Using
            End Using

            ' --- Chercher nom de fichier image depuis images_ ---
            imageName = Nothing
            Using cmdImg As New SQLiteCommand("
            SELECT image_url
            FROM images_
            WHERE entity_type='utilisateur'
              AND entity_id=@IdUser
              AND image_type='photo'
              AND is_deleted=0
        ", CommandClass_.con)

                cmdImg.Parameters.AddWithValue("@IdUser", idUser)
                ' ExecuteScalar returns Nothing when no row matches. A NULL image_url comes back
                ' as DBNull, whose ToString is empty, so both cases lead to the default photo.
                Dim result = cmdImg.ExecuteScalar()
                If result IsNot Nothing Then
                    imageName = result.ToString()
                End If
            End Using

            ' --- Charger photo si elle existe ---
            If Not String.IsNullOrEmpty(imageName) Then
                Dim imagePath As String = System.IO.Path.Combine(CommandClass_.imagesFolder, imageName)
                If System.IO.File.Exists(imagePath) Then
                    ' The file is opened read-only and copied into a new Bitmap. The copy no
                    ' longer depends on the stream, so the file is closed when the Using blocks
                    ' end and can be overwritten by a later save.
                    Using fs As New System.IO.FileStream(imagePath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                        Using temp As Image = Image.FromStream(fs)
                            photo_user_inno.Image = New Bitmap(temp)
                        End Using
                    End Using
                Else
                    photo_user_inno.Image = My.Resources.Resources.man
                End If
            Else
                photo_user_inno.Image = My.Resources.Resources.man
            End If

            ' --- Activer boutons ---
            btnValider_user_inno.Enabled = True
            ' Both buttons are enabled so that a loaded user can be saved again or have a
            ' fingerprint added.
            btnAjouter_fp_user_inno.Enabled = True

        Catch ex As Exception
            MsgBox("Erreur chargement user INNO : " & ex.Message, MsgBoxStyle.Critical, "Erreur")
        Finally
            If Not CommandClass_.con Is Nothing AndAlso CommandClass_.con.State = ConnectionState.Open Then
                CommandClass_.con.Close()
            End If
        End Try
    End Sub

    Private Sub Guna2ImageButton27_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton27.Click
        ' The state string is set before the webcam form opens, so the form it opens finds the
        ' value already in place.
        camera_state = ""
        camera_state = "User_inno"
        Openchildreform(New FrmWebcam)
    End Sub
    ''' <summary>
    ''' Saves a user. The steps are: check the ID, then the required fields, then that the two
    ''' passwords match, then check_pw, then check_pw_Time, then Change_status_PassWord. Only after
    ''' that does it write the user and the photo in one transaction.
    ''' </summary>
    Private Sub btnValider_user_inno_Click(sender As Object, e As EventArgs) Handles btnValider_user_inno.Click
        Try
            ' --- Vérifier que les champs obligatoires sont remplis ---
            If txtId_user_inno.Text = "" Then
                MsgBox("Aucun ID pour l'utilisateur.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If txtemial_user_inno.Text = "" OrElse txtPW_user_inno.Text = "" OrElse
           txtnom_user_inno.Text = "" OrElse txtprenom_user_inno.Text = "" OrElse
           coprofil_user_inno.Text = "" Then
                MsgBox("Veuillez remplir tous les champs.", MsgBoxStyle.Critical)
                Exit Sub
            End If


            If txtPW_user_inno.Text <> txtConfirlPW_user_inno.Text Then
                MsgBox("Mot de passe non conforme.", MsgBoxStyle.Critical)
                Exit Sub
            Else
                ' check_pw must succeed first, and its time check decides whether the password is
                ' still accepted. Change_status_PassWord runs outside the transaction opened
                ' below.
                If cc.check_pw(txtId_user_inno.Text, txtemial_user_inno.Text, txtPW_user_inno.Text) Then
                    If Not cc.check_pw_Time(txtId_user_inno.Text, txtemial_user_inno.Text, txtPW_user_inno.Text) Then
                        MsgBox("Le délai d'attente du mot de passe a expiré, veuillez renvoyer un nouveau mot de passe", MsgBoxStyle.Critical, "Avertissement")
                        Exit Sub
                    End If
                    cc.Change_status_PassWord(txtId_user_inno.Text, txtemial_user_inno.Text, txtPW_user_inno.Text)
                Else
                    MsgBox("Le mot de passe fourni est incorrect", MsgBoxStyle.Critical, "Avertissement")
                    Exit Sub
                End If
            End If

            ' --- Préparer dossiers ---
            Dim userImageFolder As String = System.IO.Path.Combine(CommandClass_.imagesFolder, "inno", "users")
            ' Creates the folder before anything writes a photo into it. CreateDirectory also
            ' creates the missing parent folders.
            If Not System.IO.Directory.Exists(userImageFolder) Then
                System.IO.Directory.CreateDirectory(userImageFolder)
            End If

            ' --- Connexion BDD ---
            cc.Connect()

            ' --- Début de transaction ---
            Using trans As SQLiteTransaction = CommandClass_.con.BeginTransaction()

                ' ===== Sauvegarde infos utilisateur =====
                cc.Save_User_galrotia(txtId_user_inno.Text, txtprenom_user_inno.Text, txtnom_user_inno.Text, cosexe_user_inno.Text, txtcontact_user_inno.Text, txtemial_user_inno.Text, txtPW_user_inno.Text, coprofil_user_inno.Text, imgs_user, Now.ToString("yyyy-MM-dd"), "actif", trans)

                ' ===== Sauvegarde image si photo présente =====
                ' (choisie ou prise à la webcam, pas l'image par défaut)
                If check_photo_user.Checked AndAlso photo_user_inno.Image IsNot Nothing Then
                    ' The file name depends only on the user ID, so saving the same user again
                    ' overwrites the old file, and Save_Image updates the existing row.
                    Dim imgName As String = String.Format("user_{0}_photo.jpg", txtId_user_inno.Text)
                    Dim relativePath As String = System.IO.Path.Combine("inno", "users", imgName)
                    Dim fullPath As String = System.IO.Path.Combine(CommandClass_.imagesFolder, relativePath)
                    SaveImageCompressedSafe(photo_user_inno.Image, fullPath, 70L)
                    ' Passes the relative path, not fullPath, so that the stored URL stays valid
                    ' when combined with imagesFolder on load.
                    Save_Image("utilisateur", txtId_user_inno.Text, "photo", relativePath, trans)
                End If

                ' --- Commit final ---
                trans.Commit()
            End Using

            ' --- Message succès ---
            MsgBox("✅ Utilisateur Galrotia enregistré avec succès !", MsgBoxStyle.Information)
            ' The grid and the list view are refreshed only after the commit, so they show the
            ' saved rows.
            ChargerForm.afficher_User_inno(dtgv_user_inno)
            ChargerForm.afficher_User_inno_listview(ListView2)
            cc.annuler(T_Utilisateur_inno)
            cc.Annuler_checked(T_Utilisateur_inno)
            check_photo_user.Checked = False
            photo_user_inno.Image = My.Resources.Resources.man
            btnValider_user_inno.Enabled = False

        Catch ex As Exception
            MsgBox("Erreur User Inno : " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Upserts one active image per entity ID and image type. It counts the matching rows with
    ''' is_deleted=0, then updates their URL or inserts a new row. It uses CommandClass_.con and the
    ''' caller's transaction, so the connection must already be open and the transaction must belong
    ''' to it.
    ''' </summary>
    Public Sub Save_Image(entityType As String, entityId As String, imageType As String, imagePath As String, trans As SQLiteTransaction)
        ' An empty path writes nothing and leaves any existing image row unchanged.
        If String.IsNullOrEmpty(imagePath) Then Exit Sub

        Dim existingId As Integer
        Using cmdCheck As New SQLiteCommand("
        SELECT COUNT(*)
        FROM images_
        WHERE entity_type=@entity_type
          AND entity_id=@entity_id
          AND image_type=@image_type
          AND is_deleted=0", CommandClass_.con, trans)

            cmdCheck.Parameters.AddWithValue("@entity_type", entityType)
            cmdCheck.Parameters.AddWithValue("@entity_id", entityId)
            cmdCheck.Parameters.AddWithValue("@image_type", imageType)
            existingId = Convert.ToInt32(cmdCheck.ExecuteScalar())
        End Using

        Dim query As String
        ' If more than one active row matches, the UPDATE rewrites all of them. Both paths set
        ' synced to 0.
        If existingId > 0 Then
            query = "
        UPDATE images_
        SET image_url=@image_url,
            updated_at=CURRENT_TIMESTAMP,
            synced=0
        WHERE entity_type=@entity_type
          AND entity_id=@entity_id
          AND image_type=@image_type
          AND is_deleted=0"
        Else
            query = "
        INSERT INTO images_
        (idimage, entity_type, entity_id, image_type, image_url, updated_at, created_at, is_deleted,synced)
        VALUES
        (@idimage, @entity_type, @entity_id, @image_type, @image_url,
         CURRENT_TIMESTAMP, CURRENT_TIMESTAMP, 0, 0)"
        End If

        Using cmd As New SQLiteCommand(query, CommandClass_.con, trans)
            cmd.Parameters.AddWithValue("@entity_type", entityType)
            cmd.Parameters.AddWithValue("@entity_id", entityId)
            cmd.Parameters.AddWithValue("@image_type", imageType)
            cmd.Parameters.AddWithValue("@image_url", imagePath)
            ' @idimage is added only for the INSERT, because the UPDATE text does not use it. The
            ' new ID is "IM" plus 20 hex digits.
            If existingId = 0 Then
                cmd.Parameters.AddWithValue("@idimage", "IM" & System.Guid.NewGuid().ToString("N").Substring(0, 20).ToUpper())
            End If

            cmd.ExecuteNonQuery()
        End Using
    End Sub


    ''' <summary>
    ''' A cleared search box does not reload the list, so the last results stay on screen.
    ''' </summary>
    Private Sub Guna2TextBox17_TextChanged(sender As Object, e As EventArgs) Handles Guna2TextBox17.TextChanged
        If Guna2TextBox17.Text <> "" Then
            ChargerForm.afficher_User_inno_listview_Par_nom(Guna2TextBox17.Text, ListView2)
        End If
    End Sub

    ''' <summary>
    ''' Choosing a file marks the photo for saving. Cancelling clears the flag, so the picture
    ''' currently shown is not written as the user's photo.
    ''' </summary>
    Private Sub photo_user_inno_Click(sender As Object, e As EventArgs) Handles photo_user_inno.Click
        OpenFileDialog2.Filter = "Images|*.jpg;*.jpeg;*.png"
        OpenFileDialog2.Title = "Choisir une image"

        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            ' Image is cleared and ImageLocation is set, so the picture box loads the chosen file
            ' from its path.
            photo_user_inno.Image = Nothing
            photo_user_inno.ImageLocation = OpenFileDialog2.FileName
            check_photo_user.Checked = True
        Else
            check_photo_user.Checked = False
        End If
    End Sub


    ''' <summary>
    ''' Unchecking disables the group box and clears every check box inside it through
    ''' checked_false, so no settings stay selected while the group is off.
    ''' </summary>
    Private Sub check_Reglage_CheckedChanged(sender As Object, e As EventArgs) Handles check_Reglage.CheckedChanged
        If check_Reglage.Checked = True Then
            GB_Reglage.Enabled = True
        Else
            GB_Reglage.Enabled = False
            ChargerForm.checked_false(GB_Reglage)
        End If
    End Sub

    ''' <summary>
    ''' Writes the eight access flags of the user whose ID is in Lab_id_user_acces_inno. It inserts
    ''' the row when no active row exists and updates it otherwise. Nothing happens while the user
    ''' name box is empty.
    ''' </summary>
    Public Sub valider_Acces_user_inno()
        Try

            If txtNom_user_p_inno.Text = "" Then Exit Sub

            Dim P_access As New Previlege

            Dim IdUserSelectionne As String = Lab_id_user_acces_inno.Text

            cc.Connect()

            Using cmd As New SQLiteCommand("SELECT COUNT(*) FROM previlege_user WHERE idUser=@IdUser  AND is_deleted=0", CommandClass_.con)
                With cmd.Parameters
                    .Clear()
                    .AddWithValue("@IdUser", IdUserSelectionne)
                End With

                Dim recordExists As Integer

                recordExists = Convert.ToInt32(cmd.ExecuteScalar())

                Dim sql As String

                ' The INSERT does not set synced, so the table default applies. The UPDATE sets
                ' synced to 0.
                If recordExists = 0 Then
                    sql = "INSERT INTO previlege_user(IdUser, Recensement, F_User, Reabonnement, Reglage, Utilisateur,
                                 Acces, Historique, Programme,updated_at,is_deleted) 

                                 VALUES (@IdUser, @Recensement, @F_User, @Reabonnement, @Reglage, @Utilisateur,
                                 @Acces, @Historique, @Programme, CURRENT_TIMESTAMP, 0)"
                Else
                    sql = "UPDATE previlege_user SET Recensement=@Recensement, F_User=@F_User,
                                    Reabonnement=@Reabonnement, Reglage=@Reglage, Utilisateur=@Utilisateur,
                                 Acces=@Acces, Historique=@Historique, Programme=@Programme,
                               updated_at=CURRENT_TIMESTAMP, synced=0 WHERE IdUser=@IdUser AND is_deleted=0"
                End If

                Using updateCMD As New SQLiteCommand(sql, CommandClass_.con)
                    With updateCMD.Parameters
                        ' The Checked values are bound as Boolean parameters, one for each column.
                        .AddWithValue("@Recensement", check_Recensement.Checked)
                        .AddWithValue("@F_User", check_F_user.Checked)
                        .AddWithValue("@Reabonnement", Check_Reab.Checked)
                        .AddWithValue("@Reglage", check_Reglage.Checked)
                        .AddWithValue("@Utilisateur", Check_Utilisateur.Checked)
                        .AddWithValue("@Acces", Check_Acces.Checked)
                        .AddWithValue("@Historique", Check_Historique.Checked)
                        .AddWithValue("@Programme", Check_Programme.Checked)
                        .AddWithValue("@IdUser", IdUserSelectionne)
                    End With

                    updateCMD.ExecuteNonQuery()
                End Using

                MsgBox("Operation effectuée", MsgBoxStyle.Information, "Saving")

                check_Recensement.Checked = False
                check_F_user.Checked = False
                Check_Reab.Checked = False
                ' Clearing check_Reglage also fires check_Reglage_CheckedChanged, which disables
                ' GB_Reglage and clears the boxes inside it.
                check_Reglage.Checked = False
                Check_Utilisateur.Checked = False
                Check_Acces.Checked = False
                Check_Historique.Checked = False
                Check_Programme.Checked = False
            End Using
        Catch ex As Exception
            MsgBox("erreur : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The event also fires when the selection is cleared. The fields are emptied first, so with
    ''' nothing selected they stay empty and GB_Option_ is left as it was.
    ''' </summary>
    Private Sub ListView2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView2.SelectedIndexChanged
        txtNom_user_p_inno.Text = ""
        Lab_idUt.Text = ""

        If ListView2.SelectedItems.Count > 0 Then
            ' Récupérer directement le IdUser depuis Tag
            Dim idUser As String = ListView2.SelectedItems.Item(0).Tag.ToString()

            ' Charger les privilèges de cet utilisateur
            Select_user_inno_acces(idUser)

            ' Activer les options seulement maintenant
            GB_Option_.Enabled = True
        End If
    End Sub


End Class
