' Matches a captured fingerprint against the stored templates and loads the matching lawyer into
' the fields of the tab that the active verification control serves. The same form also handles
' fingerprint enrollment, saving and printing a lawyer's card, and starting a candidature. Each
' OnComplete handler walks GetAllTemplates in order and stops at the first template that verifies;
' the finance and candidature handlers also require AvocatDansBarreau. It then reads avocat joined
' to barreau over the shared CommandClass_.con connection. The Check_fp boxes pick one control to
' be active and wired, and lab_idbar.Text supplies the current barreau id to the filtered queries
' and saves.
Imports QUAREVAN.ChargerForm
Imports System.Data.SQLite
Imports DPFP
Imports DPFP.Capture
Imports DPFP.Processing
Imports DPFP.Template
Imports DPFP.Verification
Imports System.Drawing
Imports System.IO
Imports Microsoft.Reporting.WinForms
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the verification tab. The template match has no barreau filter, so a lawyer from any
    ''' barreau can be found. Every path, including the catch, sets EventHandlerStatus for the
    ''' control and starts resetTimer.
    ''' </summary>
    Private Sub VerificationControl2_OnComplete(Control As Object, FeatureSet As FeatureSet, ByRef EventHandlerStatus As Gui.EventHandlerStatus) Handles VerificationControl2.OnComplete
        Try
            cc.annuler(T_Verification)
            ' These two fields are reset before matching so a failed scan does not leave the
            ' previous lawyer's values. A DateTimePicker cannot be empty, so today's date stands
            ' in.
            date_Serment_A_Verif.Value = Now.Date
            coSexe_Av_Verif.Text = Nothing
            ' One verifier and one result object serve the whole loop; each Verify call overwrites
            ' resultat, so it is read right after each call.
            Dim verifier As New DPFP.Verification.Verification()
            Dim resultat As New DPFP.Verification.Verification.Result()
            ' Each element is a pair: Item1 is the id later bound to idavocat, and Item2 is the
            ' template compared with FeatureSet.
            Dim allTemplates = GetAllTemplates()
            ' This stays Nothing when no template verifies, and that selects the failure branch
            ' below.
            Dim foundId As String = Nothing

            ' Parcourir tous les templates dans la base de données
            For Each t In allTemplates
                ' Vérifier l'empreinte avec l'empreinte à vérifier
                verifier.Verify(FeatureSet, t.Item2, resultat)

                ' Vérifier si l'empreinte est validée
                If resultat.Verified Then
                    foundId = t.Item1 ' Si l'empreinte est trouvée, on récupère l'ID de l'utilisateur
                    ' The first verified template wins, so when several templates would verify,
                    ' the order returned by GetAllTemplates decides. The cost grows with the
                    ' number of stored templates.
                    Exit For
                End If
            Next

            ' Si un ID a été trouvé, on le charge
            If foundId IsNot Nothing Then
                ' Success is reported as soon as a template matches, before the lawyer's row is
                ' read.
                EventHandlerStatus = Gui.EventHandlerStatus.Success
                ' The timer is started on every outcome. Its interval is set to 2000 ms when
                ' Check_fp2 selects this control.
                resetTimer.Start()
                ' Any earlier tooltip on this control is hidden so the new message replaces it.
                myToolTip.Hide(VerificationControl2)
                cc.Connect()

                ' Récupérer les informations de l'utilisateur à partir de la base de données
                Dim sql As String =
"
            SELECT a.*, b.*
            FROM avocat a
            LEFT JOIN barreau b ON a.idbar = b.idbar
            WHERE  idavocat=@FoundId AND a.is_deleted = 0 "

                ' The id is bound as a parameter rather than spliced into the SQL text; rows
                ' flagged is_deleted are excluded by the query.
                Using cmd As New SQLite.SQLiteCommand(sql, CommandClass_.con)
                    cmd.Parameters.AddWithValue("@FoundId", foundId)

                    Using reader = cmd.ExecuteReader()
                        ' Only the first row returned is used.
                        If reader.Read() Then
                            txtid_Av_verif.Text = reader("idavocat").ToString()
                            txtNum_ONA_Verif.Text = reader("numero_ONA").ToString()
                            txtNom_Av_Verif.Text = reader("nom").ToString()
                            txtpostnom_Av_Verif.Text = reader("Postnom").ToString()
                            txtPrenom_Av_Verif.Text = reader("Prenom").ToString()
                            coSexe_Av_Verif.Text = reader("sexe").ToString()
                            txtNationaite_Av_Verif.Text = reader("nationalite").ToString()
                            ' Vérifie si la valeur dans la base de données est non nulle avant de l'assigner au DateTimePicker
                            If Not IsDBNull(reader("date_serment1")) Then
                                date_Serment_A_Verif.Value = CDate(reader("date_serment1"))  ' Conversion explicite de la valeur en Date
                            Else
                                date_Serment_A_Verif.Value = Date.Now  ' Valeur par défaut si la valeur est NULL
                            End If
                            txtStatut_A_Verif.Text = reader("statut").ToString()
                            txtEtat_Av_Verif.Text = reader("Etat").ToString()
                            txtTelephone_Av_Verif.Text = reader("Telephone").ToString()
                            txtNationaite_Av_Verif.Text = reader("Nationalite").ToString()
                            txtEmail_Av_Verif.Text = reader("Email").ToString()
                            ' nom_bar comes from the barreau side of the LEFT JOIN. For a lawyer
                            ' without a matching barreau row it is DBNull, and ToString turns that
                            ' into a blank field.
                            txtbareau_verif.Text = reader("nom_bar").ToString()

                        End If
                        ' The tooltip is placed just under the control (Y = Height + 5) and stays
                        ' up for 3000 ms.
                        myToolTip.Show("✅ " & reader("Nom") & " " & reader("Prenom") & " reconnu", VerificationControl2, 0, VerificationControl2.Height + 5, 3000)
                    End Using
                End Using

            Else
                ' No template verified: the control gets Failure and the fields stay as reset
                ' above.
                EventHandlerStatus = Gui.EventHandlerStatus.Failure
                resetTimer.Start()
                myToolTip.Show("❌ Empreinte non reconnue", VerificationControl2, 0, VerificationControl2.Height + 5, 3000)
            End If

        Catch ex As Exception
            ' Any exception from matching or from the query is reported as a failed scan. The
            ' tooltip stays up 4000 ms so the message can be read.
            EventHandlerStatus = Gui.EventHandlerStatus.Failure
            resetTimer.Start()
            myToolTip.Show("⚠ Erreur : " & ex.Message, VerificationControl2, 0, VerificationControl2.Height + 5, 4000)
        End Try
    End Sub
    ''' <summary>
    ''' Finance-tab variant: only lawyers of the barreau in lab_idbar.Text are accepted.
    ''' BtnValider_Enrt_Fin stays disabled unless a row is actually loaded, so nothing can be
    ''' validated without a recognised lawyer.
    ''' </summary>
    Private Sub VerificationControl3_OnComplete(Control As Object, FeatureSet As FeatureSet, ByRef EventHandlerStatus As Gui.EventHandlerStatus) Handles VerificationControl3.OnComplete
        Try
            cc.annuler(T_Finance)
            ' Initialiser le vérificateur et le résultat
            BtnValider_Enrt_Fin.Enabled = False
            Dim verifier As New DPFP.Verification.Verification()
            Dim resultat As New DPFP.Verification.Verification.Result()
            Dim allTemplates = GetAllTemplates()
            Dim foundId As String = Nothing
            ' Parcourir tous les templates dans la base de données
            For Each t In allTemplates
                ' Vérifier l'empreinte avec l'empreinte à vérifier
                verifier.Verify(FeatureSet, t.Item2, resultat)
                ' Vérifier si l'empreinte est validée
                If resultat.Verified AndAlso AvocatDansBarreau(t.Item1) Then
                    ' AndAlso calls AvocatDansBarreau only for templates that verified. A match
                    ' from another barreau is skipped and the loop keeps searching.
                    foundId = t.Item1 ' Si l'empreinte est trouvée, on récupère l'ID de l'utilisateur
                    Exit For
                End If
            Next

            ' Si un ID a été trouvé, on le charge
            If foundId IsNot Nothing Then
                ' Success is reported before the barreau-filtered query below runs.
                EventHandlerStatus = Gui.EventHandlerStatus.Success
                resetTimer.Start()
                myToolTip.Hide(VerificationControl3)
                ' Because the WHERE clause tests b.idbar, a lawyer with no matching barreau row is
                ' excluded.
                cc.Connect()
                ' Charger les informations de l'utilisateur à partir de la base de données
                Dim sql As String = "
            SELECT a.*, b.*
            FROM avocat a
            LEFT JOIN barreau b ON a.idbar = b.idbar
            WHERE  idavocat=@FoundId AND a.is_deleted = 0 AND b.idbar=@idbar "


                Using cmd As New SQLiteCommand(sql, CommandClass_.con)
                    cmd.Parameters.AddWithValue("@FoundId", foundId)
                    ' The barreau id is passed as text from the label and compared with b.idbar in
                    ' SQL, so the barreau check is repeated in the query.
                    cmd.Parameters.AddWithValue("@idbar", lab_idbar.Text)
                    Using reader = cmd.ExecuteReader()
                        If reader.Read() Then
                            ' Construire le nom complet (nom + postnom + prenom)
                            Dim nomComplet As String = String.Format("{0} {1} {2}",
                            reader("nom"),
                            reader("postnom"),
                            reader("prenom")
                        ).Trim()
                            ' Récupérer les informations de l'avocat
                            txtidavocat_Av_Fin.Text = reader("idavocat").ToString()
                            ' Trim only removes outer spaces. For example, nom "N", postnom "P"
                            ' and prenom NULL give "N P " and then "N P", while an empty postnom
                            ' leaves an inner double space: "N  Q".
                            txtnomcomplet_Av_F.Text = nomComplet
                            txtStatut_Av_Fin.Text = reader("statut").ToString()
                            ' The button is enabled only here, after a row has actually been read.
                            BtnValider_Enrt_Fin.Enabled = True
                            myToolTip.Show("✅ " & reader("Nom") & " " & reader("Prenom") & " reconnu", VerificationControl3, 0, VerificationControl3.Height + 5, 3000)
                        End If
                    End Using
                End Using
            Else
                ' No template verified for this barreau, so the previously disabled validate
                ' button stays off.
                EventHandlerStatus = Gui.EventHandlerStatus.Failure
                resetTimer.Start()
                myToolTip.Show("❌ Empreinte non reconnue", VerificationControl3, 0, VerificationControl3.Height + 5, 3000)
            End If
        Catch ex As Exception
            EventHandlerStatus = Gui.EventHandlerStatus.Failure
            resetTimer.Start()
            myToolTip.Show("⚠ Erreur : " & ex.Message, VerificationControl3, 0, VerificationControl3.Height + 5, 4000)
        End Try
    End Sub

    ''' <summary>
    ''' Loads a finance-tab lawyer from a search text that must equal nom, postnom and prenom joined
    ''' by single spaces. In SQLite, || with a NULL operand yields NULL, so a lawyer with a NULL
    ''' part never matches; = on text is also case-sensitive by default.
    ''' </summary>
    Public Sub importerAvocat_Pour_finance(nom As String)
        Try

            cc.Connect()
            ' The button is disabled before the lookup, so a missing match or an error leaves it
            ' off.
            BtnValider_Enrt_Fin.Enabled = False

            Dim requete As String =
"
            SELECT a.*
            FROM avocat a
            WHERE  a.nom || ' ' || a.postnom || ' ' || a.prenom =@nom AND a.is_deleted = 0 AND a.idbar=@idbar
        "

            Using cmd As New SQLiteCommand(requete, CommandClass_.con)
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@nom", nom)
                cmd.Parameters.AddWithValue("@idbar", lab_idbar.Text)

                Using reader = cmd.ExecuteReader()
                    ' If several lawyers of the barreau share the same full name, only the first
                    ' row returned is loaded.
                    If reader.Read() Then
                        ' Construire le nom complet (nom + postnom + prenom)
                        Dim nomComplet As String = String.Format("{0} {1} {2}",
                            reader("nom"),
                            reader("postnom"),
                            reader("prenom")
                        ).Trim()
                        ' Récupérer les informations de l'avocat
                        txtidavocat_Av_Fin.Text = reader("idavocat").ToString()
                        txtnomcomplet_Av_F.Text = nomComplet
                        txtStatut_Av_Fin.Text = reader("statut").ToString()
                        BtnValider_Enrt_Fin.Enabled = True
                    End If

                End Using
            End Using

        Catch ex As Exception
            ' A failed lookup is reported in a message box; the form fields are left as they were.
            MessageBox.Show("Erreur SQLite  : " & ex.Message)
        Finally
            ' Finally closes the shared connection after both success and error.
            CommandClass_.con.Close()
        End Try
    End Sub

    Private Sub Guna2GroupBox7_Click(sender As Object, e As EventArgs) Handles Guna2GroupBox7.Click

    End Sub

    ''' <summary>
    ''' Only Enter starts the lookup; other keys reach the text box normally.
    ''' </summary>
    Private Sub txtrech_Av_biom_KeyDown(sender As Object, e As KeyEventArgs) Handles txtrech_Av_biom.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True ' Empêche le beep
            importerAvocat_Pour_Biometrie(txtrech_Av_biom.Text)
        End If
    End Sub

    ''' <summary>
    ''' Resets the biometrics tab and reactivates verification controls 1 to 3; control 4 keeps its
    ''' current state.
    ''' </summary>
    Private Sub Guna2GradientButton6_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton6.Click
        cc.annuler(T_Biometrie)
        txtrech_Av_biom.Enabled = False
        VerificationControl2.Active = True
        VerificationControl1.Active = True
        VerificationControl3.Active = True
        Photo_A_Biom.Image = My.Resources.add_user
    End Sub

    ''' <summary>
    ''' Stores each enrolled fingerprint as soon as the enrollment control produces a template, then
    ''' asks whether another finger should be added for the same lawyer.
    ''' </summary>
    Private Sub EnrollmentControl1_OnEnroll(Control As Object, FingerMask As Integer, Template As Template, ByRef EventHandlerStatus As Gui.EventHandlerStatus) Handles EnrollmentControl1.OnEnroll
        Try
            Dim data As Byte() = Nothing
            ' Serialize fills data through its ByRef argument. Those bytes are passed to
            ' cc.Enrollement_Avocat together with the lawyer id, FingerMask, barreau id and user
            ' id.
            Template.Serialize(data)
            Dim commande As New CommandClass_
            cc.Enrollement_Avocat(txtid_A_Biom.Text, data, FingerMask, lab_idbar.Text, lab_idutilisateur.Text)
            ' Demander à l'utilisateur s'il veut ajouter des empreintes
            Dim reponse As String
            reponse = MsgBox("Voulez-ajouter une autre empreinte digitale", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Avertissement")
            ' Any answer other than Yes ends the session. Resetting EnrolledFingerMask to 0 clears
            ' the marked fingers so the next lawyer starts with none, and the rest repeats the
            ' Guna2GradientButton6 reset.
            If reponse <> vbYes Then
                EnrollmentControl1.EnrolledFingerMask = 0
                ' Annuler l'enregistrement biométrique
                cc.annuler(T_Biometrie)
                txtrech_Av_biom.Enabled = False
                VerificationControl2.Active = True
                VerificationControl1.Active = True
                VerificationControl3.Active = True
                Photo_A_Biom.Image = My.Resources.add_user
            End If

        Catch ex As Exception

            ' Errors from serialising or saving are shown as a warning, and EventHandlerStatus is
            ' left unchanged.
            MessageBox.Show(ex.Message, "Avertissement", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub txtRecherche_A_Verif_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRecherche_A_Verif.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True ' Empêche le beep
            ' The raw search text, including any spaces, is passed to VerifierAvocat.
            VerifierAvocat(txtRecherche_A_Verif.Text)
        End If
    End Sub

    ''' <summary>
    ''' Makes the four Check_fp boxes behave as a one-of-four choice. Unchecking the others raises
    ''' their CheckedChanged, but their handlers act only when Checked is True, so this does not
    ''' recurse.
    ''' </summary>
    Private Sub Check_fp2_CheckedChanged(sender As Object, e As EventArgs) Handles Check_fp2.CheckedChanged
        If Check_fp2.Checked = True Then
            Check_fp1.Checked = False
            Check_fp3.Checked = False
            Check_fp4.Checked = False


            ' RemoveHandler also drops the subscription made by each Handles clause, so the other
            ' controls then raise OnComplete to no handler.
            RemoveHandler VerificationControl1.OnComplete, AddressOf VerificationControl1_OnComplete
            RemoveHandler VerificationControl3.OnComplete, AddressOf VerificationControl3_OnComplete
            RemoveHandler VerificationControl4.OnComplete, AddressOf VerificationControl4_OnComplete
            ' Activer uniquement celui-ci
            RemoveHandler VerificationControl2.OnComplete, AddressOf VerificationControl2_OnComplete
            ' Removing before adding keeps exactly one subscription, however often the box is
            ' ticked or whichever box was ticked before.
            AddHandler VerificationControl2.OnComplete, AddressOf VerificationControl2_OnComplete
            ' Stopping first keeps a reset left over from an earlier scan from firing after the
            ' switch; the new 2000 ms interval applies from the next Start.
            resetTimer.Stop()
            resetTimer.Interval = 2000
            VerificationControl2.Active = True
            VerificationControl3.Active = False
            VerificationControl4.Active = False
            VerificationControl1.Active = False
        End If
    End Sub


    ''' <summary>
    ''' Resets the verification tab and reactivates controls 1 to 3 without changing which
    ''' OnComplete handlers are attached.
    ''' </summary>
    Private Sub Guna2GradientButton26_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton26.Click
        cc.annuler(T_Verification)
        VerificationControl2.Active = True
        VerificationControl1.Active = True
        VerificationControl3.Active = True
    End Sub

    Private Sub txtPostnom_Av_Carte_TextChanged(sender As Object, e As EventArgs) Handles txtPostnom_Av_Carte.TextChanged

    End Sub

    Private Sub txtrecherche_carte_KeyDown(sender As Object, e As KeyEventArgs) Handles txtrecherche_carte.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True ' Empêche le beep
            ' The card lookup receives the text exactly as typed.
            importerAvocat_Pour_carte(txtrecherche_carte.Text)
        End If
    End Sub

    Private Sub Guna2Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Guna2Panel1.Paint

    End Sub

    Private Sub txtRecherce_Av_Enr_Enter(sender As Object, e As EventArgs) Handles txtRecherce_Av_Enr.Enter
        ' The autocomplete list is set up each time the box gains focus.
        SetupAutocompleteCustom_Enregistrement(txtRecherce_Av_Enr)
    End Sub

    Private Sub txtrecherche_carte_Enter(sender As Object, e As EventArgs) Handles txtrecherche_carte.Enter
        SetupAutocompleteCustom_Carte(txtrecherche_carte)
    End Sub

    Private Sub txtRecherche_A_Verif_Enter(sender As Object, e As EventArgs) Handles txtRecherche_A_Verif.Enter
        SetupAutocompleteCustom_Tout_Avocat(txtRecherche_A_Verif)
    End Sub

    ''' <summary>
    ''' Unlocks the card fields for a new card number. Clearing txtnum_Carte raises
    ''' txtnum_Carte_TextChanged, which disables BtnValider_Carte until a number is typed.
    ''' </summary>
    Private Sub Guna2ImageButton3_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton3.Click
        txtnum_Carte.Text = ""
        txtnum_Carte.Focus()
        txtnum_Carte.Enabled = True
        txtnom_Av_Carte.Enabled = True
        txtPostnom_Av_Carte.Enabled = True
        txtPrenom_Av_Carte.Enabled = True
        CoSexe_Av_Carte.Enabled = True
        panel_photo_carte.Enabled = True
    End Sub

    ''' <summary>
    ''' Saves the card: checks the inputs, writes the photo under the images folder, records the
    ''' card data and the photo's relative path, prints the card, then resets the tab. Each step
    ''' runs only if the ones before it did not throw.
    ''' </summary>
    Private Sub BtnValider_Carte_Click(sender As Object, e As EventArgs) Handles BtnValider_Carte.Click
        Try
            If txtid_Av_Carte.Text = "" Or txtnum_Carte.Text = "" Then
                MsgBox("Veuillez saisir un numéro de carte", MsgBoxStyle.Critical)
                Return
            End If
            ' For example, barreau 3 and lawyer 12 give "barreau_3\avocat_12_photo.jpg". This
            ' relative form is what cc.SaveImage receives; the full path is only used for writing.
            Dim relativePhotoPath As String = $"barreau_{lab_idbar.Text}\avocat_{txtid_Av_Carte.Text}_photo.jpg"
            Dim fullPhotoPath As String = System.IO.Path.Combine(CommandClass_.imagesFolder, relativePhotoPath)
            ' S'assurer que le dossier existe
            Dim dir As String = System.IO.Path.GetDirectoryName(fullPhotoPath)
            ' CreateDirectory also creates missing parent folders and does nothing if the folder
            ' already exists.
            Directory.CreateDirectory(dir)

            ' Sauvegarder l'image
            If check_photo_.Checked AndAlso IO.File.Exists(OpenFileDialog1.FileName) Then
                ' A Bitmap built from a stream needs that stream open while it is used, so both
                ' Using blocks stay open until the save finishes. FileShare.ReadWrite lets the
                ' file be opened even if another handle has it.
                Using ms As New System.IO.FileStream(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                    Using tempImage As New System.Drawing.Bitmap(ms)
                        SaveImageCompressedSafe(tempImage, fullPhotoPath, 70)
                    End Using
                End Using
            Else
                ' When no new file was picked (check_photo_ unchecked), the image already shown in
                ' the box is saved instead.
                If photo_A_carte.Image IsNot Nothing Then
                    SaveImageCompressedSafe(photo_A_carte.Image, fullPhotoPath, 70)
                End If


            End If
            ' Libérer le tout à la fin
            If photo_A_carte.Image IsNot Nothing Then
                ' The image is detached from the control before being disposed, so it is never
                ' drawn after disposal.
                Dim oldImage As Image = photo_A_carte.Image
                photo_A_carte.Image = Nothing
                oldImage.Dispose()
            End If
            ' The card is recorded before printing, so Imprimer_carte_Avocat runs with the barreau
            ' id and the card number still in the fields, before the reset steps below.
            cc.valider_cartes_Avocat(txtid_Av_Carte.Text, txtnom_Av_Carte.Text, txtPostnom_Av_Carte.Text, txtPrenom_Av_Carte.Text, CoSexe_Av_Carte.Text, txtnum_Carte.Text, lab_idbar.Text)
            cc.SaveImage("avocat", txtid_Av_Carte.Text, "photo", relativePhotoPath, lab_idbar.Text)
            Imprimer_carte_Avocat(lab_idbar.Text, txtnum_Carte.Text, ReportViewer1)
            cc.annuler(T_Cartes)
            txtid_Av_Carte.Text = ""
            cc.Annuler_checked(Me)
            ' The placeholder is set only after the previous image was disposed above.
            photo_A_carte.Image = My.Resources.add_user
            ' The button stays off until a new card number is typed; txtnum_Carte_TextChanged
            ' re-enables it.
            BtnValider_Carte.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Avertissement", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick a photo for the card. Cancelling the dialog unchecks check_photo_, so
    ''' BtnValider_Carte_Click then saves the image already in the box instead of a file.
    ''' </summary>
    Private Sub photo_A_carte_Click(sender As Object, e As EventArgs) Handles photo_A_carte.Click
        Try
            OpenFileDialog1.Filter = "Images|*.jpg;*.jpeg;*.png"
            OpenFileDialog1.Title = "Choisir une image"
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                Try
                    ' LoadImageSafe copies the pixels, so the chosen file is not kept locked.
                    Dim oldPhoto As Image = photo_A_carte.Image
                    photo_A_carte.Image = LoadImageSafe(OpenFileDialog1.FileName)
                    ' The previous image is disposed only after the box shows the new one, so the
                    ' control never draws a disposed image.
                    If oldPhoto IsNot Nothing Then oldPhoto.Dispose()
                    photo_A_carte.SizeMode = PictureBoxSizeMode.Zoom
                    check_photo_.Checked = True
                Catch ex As Exception
                    MessageBox.Show("Impossible de charger l'image : " & ex.Message)
                End Try
            Else
                check_photo_.Checked = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The validate button is enabled exactly while the card number box is not empty.
    ''' </summary>
    Private Sub txtnum_Carte_TextChanged(sender As Object, e As EventArgs) Handles txtnum_Carte.TextChanged
        If txtnum_Carte.Text = "" Then
            BtnValider_Carte.Enabled = False
        Else
            BtnValider_Carte.Enabled = True
        End If
    End Sub

    Private Sub txtrech_Av_biom_TextChanged(sender As Object, e As EventArgs) Handles txtrech_Av_biom.TextChanged

    End Sub

    Private Sub Label87_Click(sender As Object, e As EventArgs) Handles Label87.Click

    End Sub

    ''' <summary>
    ''' Only the path of the chosen PDF is stored in the text box; the file itself is not read here.
    ''' </summary>
    Private Sub Guna2ImageButton24_Click(sender As Object, e As EventArgs) Handles btnParcourir_Oubassement.Click
        OpenFileDialog2.Title = "Choisir un ficher PDF"
        OpenFileDialog2.Filter = "PDF | *.pdf"
        If OpenFileDialog2.ShowDialog = DialogResult.OK Then
            txtsoubassement_ct.Text = OpenFileDialog2.FileName
        End If
    End Sub

    ''' <summary>
    ''' Same one-of-four switch as Check_fp2, but it selects VerificationControl4 (candidature tab).
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged_1(sender As Object, e As EventArgs) Handles Check_fp4.CheckedChanged
        If Check_fp4.Checked = True Then
            Check_fp1.Checked = False
            Check_fp2.Checked = False
            Check_fp3.Checked = False

            RemoveHandler VerificationControl1.OnComplete, AddressOf VerificationControl1_OnComplete
            RemoveHandler VerificationControl3.OnComplete, AddressOf VerificationControl3_OnComplete
            RemoveHandler VerificationControl2.OnComplete, AddressOf VerificationControl2_OnComplete
            ' Activer uniquement celui-ci
            RemoveHandler VerificationControl4.OnComplete, AddressOf VerificationControl4_OnComplete
            ' The remove-then-add pair leaves exactly one subscription on VerificationControl4.
            AddHandler VerificationControl4.OnComplete, AddressOf VerificationControl4_OnComplete
            resetTimer.Stop()
            resetTimer.Interval = 2000
            VerificationControl4.Active = True
            VerificationControl3.Active = False
            VerificationControl2.Active = False
            VerificationControl1.Active = False
        End If
    End Sub

    ''' <summary>
    ''' Same one-of-four switch as Check_fp2, but it selects VerificationControl3 (finance tab).
    ''' </summary>
    Private Sub Check_fp3_CheckedChanged(sender As Object, e As EventArgs) Handles Check_fp3.CheckedChanged
        If Check_fp3.Checked = True Then
            Check_fp1.Checked = False
            Check_fp2.Checked = False
            Check_fp4.Checked = False

            RemoveHandler VerificationControl1.OnComplete, AddressOf VerificationControl1_OnComplete
            RemoveHandler VerificationControl2.OnComplete, AddressOf VerificationControl2_OnComplete
            RemoveHandler VerificationControl4.OnComplete, AddressOf VerificationControl4_OnComplete
            ' Activer uniquement celui-ci
            RemoveHandler VerificationControl3.OnComplete, AddressOf VerificationControl3_OnComplete
            AddHandler VerificationControl3.OnComplete, AddressOf VerificationControl3_OnComplete
            resetTimer.Stop()
            resetTimer.Interval = 2000
            VerificationControl1.Active = False
            VerificationControl3.Active = True
            VerificationControl4.Active = False
            VerificationControl2.Active = False
        End If
    End Sub

    Private Sub txtrechercher_candidat_Enter(sender As Object, e As EventArgs) Handles txtrechercher_candidat.Enter
        ' Candidate search uses the same autocomplete setup as the card search box.
        SetupAutocompleteCustom_Carte(txtrechercher_candidat)
    End Sub

    Private Sub txtrechercher_candidat_KeyDown(sender As Object, e As KeyEventArgs) Handles txtrechercher_candidat.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True ' Empêche le beep
            importerAvocat_Pour_candidature(txtrechercher_candidat.Text)
        End If
    End Sub

    ''' <summary>
    ''' Candidature-tab variant. The barreau filter matches the finance handler: AvocatDansBarreau
    ''' in the loop, plus b.idbar in the query.
    ''' </summary>
    Private Sub VerificationControl4_OnComplete(Control As Object, FeatureSet As FeatureSet, ByRef EventHandlerStatus As Gui.EventHandlerStatus) Handles VerificationControl4.OnComplete
        Try
            cc.annuler(T_Candidature)
            coSexe_candidat.Text = Nothing
            Dim verifier As New DPFP.Verification.Verification()
            Dim resultat As New DPFP.Verification.Verification.Result()
            Dim allTemplates = GetAllTemplates()
            Dim foundId As String = Nothing

            ' Parcourir tous les templates dans la base de données
            For Each t In allTemplates
                ' Vérifier l'empreinte avec l'empreinte à vérifier
                verifier.Verify(FeatureSet, t.Item2, resultat)

                ' Vérifier si l'empreinte est validée
                If resultat.Verified AndAlso AvocatDansBarreau(t.Item1) Then
                    foundId = t.Item1 ' Si l'empreinte est trouvée, on récupère l'ID de l'utilisateur
                    Exit For
                End If
            Next

            ' Si un ID a été trouvé, on le charge
            If foundId IsNot Nothing Then
                ' Success is reported before the barreau-filtered row is read.
                EventHandlerStatus = Gui.EventHandlerStatus.Success
                resetTimer.Start()
                myToolTip.Hide(VerificationControl4)
                cc.Connect()

                ' Récupérer les informations de l'utilisateur à partir de la base de données
                Dim sql As String =
"
            SELECT a.*, b.*
            FROM avocat a
            LEFT JOIN barreau b ON a.idbar = b.idbar
            WHERE  idavocat=@FoundId AND a.is_deleted = 0 AND b.idbar=@idbar "

                Using cmd As New SQLite.SQLiteCommand(sql, CommandClass_.con)
                    cmd.Parameters.AddWithValue("@FoundId", foundId)
                    cmd.Parameters.AddWithValue("@idbar", lab_idbar.Text)
                    Using reader = cmd.ExecuteReader()
                        If reader.Read() Then
                            txtid_candidat.Text = reader("idavocat").ToString()
                            txtnom_candidat.Text = reader("nom").ToString()
                            txtpostnom_candidat.Text = reader("Postnom").ToString()
                            txtprenom_candidat.Text = reader("Prenom").ToString()
                            coSexe_candidat.Text = reader("sexe").ToString()
                            txtnum_ONA_Candidat.Text = reader("numero_ONA").ToString()
                            txtnationalite_candidat.Text = reader("nationalite").ToString()
                            ' The oath date is shown as text through ToString, so a NULL date
                            ' gives an empty field, unlike the verification tab, which falls back
                            ' to today.
                            date_serment_candidat.Text = reader("date_serment1").ToString()
                            txtstatut_candidat.Text = reader("statut").ToString()
                            txtEtat_Candidat.Text = reader("Etat").ToString()

                            myToolTip.Show("✅ " & reader("Nom") & " " & reader("Prenom") & " reconnu", VerificationControl4, 0, VerificationControl4.Height + 5, 3000)
                        End If
                    End Using

                End Using


            Else
                EventHandlerStatus = Gui.EventHandlerStatus.Failure
                resetTimer.Start()
                myToolTip.Show("❌ Empreinte non reconnue", VerificationControl4, 0, VerificationControl4.Height + 5, 3000)
            End If

        Catch ex As Exception
            ' Exceptions from matching or from the query are reported as a failed scan with a 4000
            ' ms message.
            EventHandlerStatus = Gui.EventHandlerStatus.Failure
            resetTimer.Start()
            myToolTip.Show("⚠ Erreur : " & ex.Message, VerificationControl4, 0, VerificationControl4.Height + 5, 4000)
        End Try
    End Sub
    Private Sub Guna2ImageButton13_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton13.Click
        ' Format "N" gives 32 hex digits without hyphens; the first 14 are kept and uppercased,
        ' giving an id such as "3F2A9C0D1B7E44".
        txtId_candiature_Av.Text = Guid.NewGuid().ToString("N").Substring(0, 14).ToUpper()
        ' After a new id is made, the candidature inputs and buttons are unlocked.
        cosesion_candidat.Enabled = True
        cotype_elec_candiature.Enabled = True
        btnParcourir_Oubassement.Enabled = True
        btnValider_candidature.Enabled = True
        panel__photo_candidat.Enabled = True
        btn_generer_num_candidat.Enabled = True
    End Sub
End Class
