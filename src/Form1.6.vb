' Drives several tabs of the main window: opening the webcam form in a chosen mode, registering a
' bar with its logo and signature, creating a bar's first user, logging out, and sending messages
' to lawyers. Every webcam button stores a mode string in the shared camera_state field before it
' opens FrmWebcam. On the bar and first-user screens, an image is written to disk only when its
' check box marks it as picked, and the stored path is a file name or a relative path under
' CommandClass_.imagesFolder. The message box is spell-checked through the shared hunspell field:
' typing restarts checkTimer, its tick runs CheckSpelling, and the context menu and ReplaceWordAt
' use the same wordPattern matches and IsWordCorrect rules. hunspell is disposed in OnFormClosing.
Imports System.ComponentModel
Imports System.IO
Imports System.Text.RegularExpressions
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub btnWebcam_Click(sender As Object, e As EventArgs) Handles btnWebcam.Click
        ' The webcam buttons differ only in the mode string they store; camera_state is set before
        ' the new FrmWebcam is built and passed to Openchildreform.
        camera_state = ""
        camera_state = "Enrollement"
        Openchildreform(New FrmWebcam)
    End Sub

    Private Sub Guna2ImageButton12_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton12.Click
        camera_state = ""
        camera_state = "Carte"
        Openchildreform(New FrmWebcam)
    End Sub

    Private Sub Guna2ImageButton17_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton17.Click
        camera_state = ""
        camera_state = "Candidature"
        Openchildreform(New FrmWebcam)
    End Sub

    Private Sub Guna2ImageButton24_Click_1(sender As Object, e As EventArgs) Handles Guna2ImageButton24.Click
        camera_state = ""
        camera_state = "User"
        Openchildreform(New FrmWebcam)
    End Sub

    Private Sub Guna2ImageButton9_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton9.Click
        camera_state = ""
        camera_state = "First_User"
        Openchildreform(New FrmWebcam)
    End Sub


    ''' <summary>
    ''' Cancels the card screen: clears the card tab and the check boxes, brings back the
    ''' placeholder photo, and disables the card number and validate controls until they are enabled
    ''' again.
    ''' </summary>
    Private Sub Guna2GradientButton10_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton10.Click
        panel_photo_carte.Enabled = False
        cc.annuler(T_Cartes)
        txtid_Av_Carte.Text = ""
        cc.Annuler_checked(Me)
        photo_A_carte.Image = My.Resources.add_user
        cc.Annuler_checked(T_Cartes)
        txtnum_Carte.Enabled = False
        BtnValider_Carte.Enabled = False
    End Sub

    Private Sub TabPage16_Click(sender As Object, e As EventArgs) Handles T_Recensement.Click

    End Sub

    Private Sub Guna2GradientButton5_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub btnValide_Bar_Click(sender As Object, e As EventArgs) Handles btnValide_Bar.Click
        ' The contact, e-mail, commune and address fields are optional; only the bar name,
        ' bâtonnier, id, city and province are required.
        If txtnom_barreau.Text = "" Or txtnom_batonnier.Text = "" Or txtid_barreau_R.Text = "" Or txtVille_Bar.Text = "" Or txtProvince_Bar.Text = "" Then
            MsgBox("Veuillez remplir le(s) champ(s) vide(s)", MsgBoxStyle.Critical, "Avertissement")

        Else
            Dim id_bar = txtid_barreau_R.Text
            ' CreateDirectory does nothing when the folder already exists, so registering the same
            ' id again does not fail here.
            Directory.CreateDirectory(Path.Combine(CommandClass_.imagesFolder, $"barreau_{txtid_barreau_R.Text}"))

            Dim logo_path As String = Nothing
            Dim logoRelativePath As String = Nothing
            ' Only a logo or signature chosen with its dialog is written; the boxes otherwise show
            ' placeholders or the images already stored.
            If Check_Barreau.Checked AndAlso logo.Image IsNot Nothing Then
                ' With id "BA3F9C0A12B7D4" the file is "BA3F9C0A12B7D4_barreau_logo.png"; only
                ' this file name, not the full path, goes to Save_Barreau.
                Dim logoFileName = $"{id_bar}_barreau_logo.png"
                logo_path = Path.Combine(CommandClass_.imagesFolder, logoFileName)
                logoRelativePath = logoFileName

                ' Copying into a new Bitmap and saving it as PNG means a JPEG chosen in the dialog
                ' is still stored under the .png name; Using disposes the copy once it is written.
                Using bmp As New Bitmap(logo.Image)
                    bmp.Save(logo_path, System.Drawing.Imaging.ImageFormat.Png)
                End Using
            End If

            Dim sign_path As String = Nothing
            Dim signRelativePath As String = Nothing
            If Check_signature.Checked AndAlso Signature.Image IsNot Nothing Then
                Dim signFileName = $"{id_bar}_barreau_signature.png"
                sign_path = Path.Combine(CommandClass_.imagesFolder, signFileName)
                signRelativePath = signFileName

                Using bmp As New Bitmap(Signature.Image)
                    bmp.Save(sign_path, System.Drawing.Imaging.ImageFormat.Png)
                End Using

            End If

            ' The dates are stored as yyyy-MM-dd; the logo and signature paths stay Nothing when
            ' no image is chosen.
            cc.Save_Barreau(id_bar, txtnom_barreau.Text, txtnom_batonnier.Text, txtcontact_Bar.Text, txtemail_Bar.Text, txtProvince_Bar.Text, txtVille_Bar.Text, txtCommune_Bar.Text, txtadresse_Bar.Text, Now.ToString("yyyy-MM-dd"), logoRelativePath, signRelativePath, Lab_idUtilisateur_inno.Text, "actif")
            ' Puts the placeholders back and reloads the grid, so the new bar appears in dtgv_Bar.
            logo.Image = My.Resources.sign__1_
            Signature.Image = My.Resources.image__2_
            afficher_Barreau_configure(dtgv_Bar)
            cc.annuler(T_Recensement)
            cc.Annuler_checked(T_Recensement)
            ' Stays disabled until Guna2ImageButton26 makes a new id, so the same id cannot be
            ' submitted twice by repeated clicks.
            btnValide_Bar.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Clearing Image and setting ImageLocation loads the picked file into the box. The check box
    ''' records that a real file was picked, which btnValide_Bar_Click requires before it saves;
    ''' cancelling the dialog clears the mark, so a picture still shown from an earlier pick is not
    ''' written.
    ''' </summary>
    Private Sub logo_Click(sender As Object, e As EventArgs) Handles logo.Click
        OpenFileDialog1.Filter = "Images|*.jpg;*.jpeg;*.png"
        OpenFileDialog1.Title = "Choisir une image"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            logo.Image = Nothing
            logo.ImageLocation = OpenFileDialog1.FileName
            Check_Barreau.Checked = True
        Else
            Check_Barreau.Checked = False
        End If
    End Sub

    Private Sub Signature_Click(sender As Object, e As EventArgs) Handles Signature.Click
        OpenFileDialog2.Filter = "Images|*.jpg;*.jpeg;*.png"
        OpenFileDialog2.Title = "Choisir une image"
        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            Signature.Image = Nothing
            Signature.ImageLocation = OpenFileDialog2.FileName
            Check_signature.Checked = True
        Else
            Check_signature.Checked = False
        End If
    End Sub



    Private Sub Guna2ImageButton26_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton26.Click
        ' Format "N" gives 32 hex digits with no dashes; the first 12 are upper-cased and
        ' prefixed, e.g. "BA" & "3F9C0A12B7D4", a 14-character id.
        Dim id_bar = "BA" & Guid.NewGuid().ToString("N").Substring(0, 12).ToUpper()
        txtid_barreau_R.Text = id_bar.ToString
        btnValide_Bar.Enabled = True
    End Sub

    Private Sub Guna2TextBox17_Enter(sender As Object, e As EventArgs) Handles txtrechercher_bar_First_U.Enter
        AutocompleteCustom_Ecole(txtrechercher_bar_First_U)
    End Sub

    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Check_Admin_senior works as a flag so Alt+S opens the admin login only once; the logout
        ' link clears it again.
        If e.Alt AndAlso e.KeyCode = Keys.S AndAlso Check_Admin_senior.Checked = False Then
            Openchildreform(FrmConnexion_Admin)
            Check_Admin_senior.Checked = True
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim res As String = MsgBox("Voulez-vous vous déconnecter", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Logout")
        If res = vbYes Then
            ' Before the login form is shown, the logout is written to the user trace with the
            ' time and a yyyy-MM-dd date.
            cc.trace_Users(Lab_idUtilisateur_inno.Text, Lab_nom_user_inno.Text, "DECONNEXION AU SYSTEME ", Now.ToShortTimeString(), Now.ToString("yyyy-MM-dd"))
            Openchildreform(FrmConnexion)
            Lab_nom_user_inno.Visible = False
            Check_Admin_senior.Checked = False

            LinkLabel1.Visible = False
        End If
    End Sub


    Private Sub Photo_first_user_Click(sender As Object, e As EventArgs) Handles Photo_first_user.Click
        OpenFileDialog2.Filter = "Images|*.jpg;*.jpeg;*.png"
        OpenFileDialog2.Title = "Choisir une image"
        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            Photo_first_user.Image = Nothing
            Photo_first_user.ImageLocation = OpenFileDialog2.FileName
            check_photo_user.Checked = True
        Else
            check_photo_user.Checked = False
        End If
    End Sub


    ''' <summary>
    ''' The checks run in order and each failure exits before anything is written: bar chosen, user
    ''' id, required fields, password equals confirmation, password matches the stored one, password
    ''' not expired. Only after all of these is the password status changed, the photo saved and the
    ''' user stored.
    ''' </summary>
    Private Sub Btnvalider_F_User_Click(sender As Object, e As EventArgs) Handles Btnvalider_F_User.Click
        Try

            If Check_bar.Checked = False Then
                MsgBox("Veuillez sélectionner un barreau d'affectation pour le First user",
                       MsgBoxStyle.Critical, "Avertissement")
                Exit Sub
            End If

            If String.IsNullOrWhiteSpace(txtid_f_User.Text) Then
                MsgBox("Aucun ID pour l'utilisateur.", MsgBoxStyle.Critical, "Avertissement")
                Exit Sub
            End If

            If String.IsNullOrWhiteSpace(txtEmail_f_User.Text) OrElse
               String.IsNullOrWhiteSpace(txtPW_F_User.Text) OrElse
               String.IsNullOrWhiteSpace(txtnom_F_Useer.Text) OrElse
               String.IsNullOrWhiteSpace(txtprenom_F_User.Text) OrElse
               String.IsNullOrWhiteSpace(coProfil_F_User.Text) Then

                MsgBox("Veuillez remplir tous les champs.", MsgBoxStyle.Critical, "Warning")
                Exit Sub
            End If


            If txtPW_F_User.Text <> txtConfrim_PW_F_USer.Text Then
                MsgBox("Mot de passe non conforme.", MsgBoxStyle.Critical, "Warning")
                Exit Sub
            Else
                ' check_pw and check_pw_Time both take the id, e-mail and password; the expiry
                ' check runs only after the password is accepted, so an expired but wrong password
                ' reports as incorrect.
                If cc.check_pw(txtid_f_User.Text, txtEmail_f_User.Text, txtPW_F_User.Text) Then

                    If Not cc.check_pw_Time(txtid_f_User.Text, txtEmail_f_User.Text, txtPW_F_User.Text) Then
                        MsgBox("Le délai d'attente du mot de passe a expiré, veuillez renvoyer un nouveau mot de passe", MsgBoxStyle.Critical, "Avertissement")
                        Exit Sub
                    Else
                        cc.Change_status_PassWord(txtid_f_User.Text, txtEmail_f_User.Text, txtPW_F_User.Text)
                    End If
                Else
                    MsgBox("Le mot de passe fourni est incorrect", MsgBoxStyle.Critical, "Avertissement")
                    Exit Sub
                End If

            End If

            Dim fullPath As String = Nothing
            Dim relativePath As String = Nothing
            Dim fileName As String = Nothing

            ' Only a photo chosen or taken with the webcam is written, not the placeholder shown.
            If check_photo_user.Checked AndAlso Photo_first_user.Image IsNot Nothing Then
                fileName = $"user_{txtid_f_User.Text}_photo.jpg"
                relativePath = $"barreau_{txt_idbarreau.Text}\utilisateurs"
                Dim userFolder As String = Path.Combine(CommandClass_.imagesFolder, relativePath)
                fullPath = Path.Combine(userFolder, fileName)

                If Not Directory.Exists(userFolder) Then
                    Directory.CreateDirectory(userFolder)
                End If

                ' 70L is passed as the compression level for the JPEG file.
                SaveImageCompressedSafe(Photo_first_user.Image, fullPath, 70L)
            End If

            ' With no photo the path is Nothing, and the user's stored photo is kept.
            cc.Save_First_User(txtid_f_User.Text, txtprenom_F_User.Text, txtnom_F_Useer.Text, Cosexe_F_user.Text, txtcontact_F_User.Text, txtEmail_f_User.Text, txtPW_F_User.Text, coProfil_F_User.Text, If(fileName Is Nothing, Nothing, relativePath & "\" & fileName), txt_idbarreau.Text, Now.ToString("yyyy-MM-dd"), "actif")

            ' The image is detached before it is disposed so the PictureBox never paints a
            ' disposed image, then the placeholder is shown.
            If Photo_first_user.Image IsNot Nothing Then
                Dim img = Photo_first_user.Image
                Photo_first_user.Image = Nothing
                img.Dispose()
            End If
            Photo_first_user.Image = My.Resources.man
            cc.annuler(Me.T_First_User)
            cc.Annuler_checked(Me)
            Check_bar.Checked = False
            check_photo_user.Checked = False
            Btnvalider_F_User.Enabled = False

            MsgBox("✅ Premier utilisateur créé avec succès !", MsgBoxStyle.Information)

        Catch ex As Exception
            ' Any exception from the checks, the file write or the save lands here; the entered
            ' values stay in the form so the user can retry.
            MsgBox("Erreur First User : " & ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try

    End Sub

    Private Sub txtrechercher_bar_First_U_KeyDown(sender As Object, e As KeyEventArgs) Handles txtrechercher_bar_First_U.KeyDown

    End Sub

    Private Sub T_Communication_Click(sender As Object, e As EventArgs) Handles T_Communication.Click

    End Sub
    ''' <summary>
    ''' Checked is not tested, so this runs both when the radio button is checked and when it is
    ''' unchecked. In "all" mode the grid is filled with every lawyer and the search box is
    ''' disabled.
    ''' </summary>
    Private Sub RB_Tous_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Tous.CheckedChanged

        txtrecherche_Comm.Enabled = False
        panel_txtmessage.Enabled = True
        afficher__Avocat_dans_communication(dtgv_comm)
        Acces_Dictionnaires()
    End Sub

    ''' <summary>
    ''' In individual mode the grid starts empty and rows come from searches typed in
    ''' txtrecherche_Comm and confirmed with Enter.
    ''' </summary>
    Private Sub RB_Individuel_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Individuel.CheckedChanged
        txtrecherche_Comm.Enabled = True
        panel_txtmessage.Enabled = True
        dtgv_comm.Rows.Clear()
        SetupAutocompleteCustom_Enregistrement(txtrecherche_Comm)
        Acces_Dictionnaires()
    End Sub

    Private Sub txtrecherche_Comm_Enter(sender As Object, e As EventArgs) Handles txtrecherche_Comm.Enter
        SetupAutocompleteCustom_Enregistrement(txtrecherche_Comm)
    End Sub
    Private Sub Guna2ImageButton33_Click(sender As Object, e As EventArgs) Handles btnenvoyer_msg.Click
        If txtMessage.Text = "" Then
            MsgBox("Impossible d'envoyer un message sans texte", MsgBoxStyle.Critical, "Avertissement")
            Exit Sub
        Else
            ' Nothing is sent without a connection; the typed message stays in the box.
            If CheckInternet_() Then
                ' Disabled while the messages go, so that a second click sends nothing twice.
                btnenvoyer_msg.Enabled = False
                Communiquer()
                ' Communiquer clears the message after a successful send, so the button stays
                ' disabled then; when no row was sent the text remains and the button comes back.
                btnenvoyer_msg.Enabled = txtMessage.Text <> ""

            Else
                MsgBox("Impossible d'envoyer un message, vous n'étès pas connecté à Internet " & vbCrLf & "Veuillez ressayer plus tard", MsgBoxStyle.Critical, "Avertissement")
                Exit Sub
            End If
        End If


    End Sub

    ''' <summary>
    ''' Sends the message to each row of dtgv_comm: column 0 holds the lawyer id, column 1 the name
    ''' and column 3 the e-mail. E-mail goes row by row when Tg_Email is on. Push notifications go
    ''' only after at least one row was counted.
    ''' </summary>
    Private Sub Communiquer()

        Try
            Dim rowCount As Integer = 0
            Guna2ProgressBar2.Visible = True
            Guna2ProgressBar2.Value = 0
            ' The maximum is the raw row count, and the value rises by one per non-new row.
            Guna2ProgressBar2.Maximum = dtgv_comm.Rows.Count
            Timer5.Enabled = True

            Dim message As String = txtMessage.Text
            For Each row As DataGridViewRow In dtgv_comm.Rows
                If Not row.IsNewRow Then
                    Lab_repoort_mail.Text = $"--- Envoi pour {row.Cells(1).Value} ---"
                    If Tg_Email.Checked = True Then
                        VonageMultiChannelVB.EnvoyerEmail(row.Cells(3).Value, "Cellule de ommunication du " & Lab_Nom_barreau.Text & " s'adresse à l'avocat : " & row.Cells(1).Value, message)

                    End If
                    Lab_repoort_mail.Text = ""
                    rowCount += 1
                    Guna2ProgressBar2.Value = rowCount
                    ' DoEvents lets the label and progress bar repaint between synchronous sends.
                    ' It also processes clicks, which is why the send button is disabled by its
                    ' caller.
                    Application.DoEvents()
                End If
            Next

            If rowCount > 0 Then
                If Tg_Email.Checked = True Then
                    MessageBox.Show("E-mail envoyé avec succès !", "Succès", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                ' Individual mode pushes once per grid row, addressed by the id in column 0; "all"
                ' mode sends a single push with an empty recipient id.
                If Tg_notification_mob.Checked = True And RB_Individuel.Checked Then
                    For Each row As DataGridViewRow In dtgv_comm.Rows
                        cc.PushNotificationDirect(lab_idbar.Text, row.Cells(0).Value.ToString, txtObjet_.Text, message)
                    Next
                ElseIf Tg_notification_mob.Checked = True And RB_Tous.Checked Then
                    cc.PushNotificationDirect(lab_idbar.Text, "", txtObjet_.Text, message)
                End If

                Guna2ProgressBar2.Visible = False
                txtMessage.Text = ""
                txtrecherche_Comm.Enabled = False
                panel_txtmessage.Enabled = False
                cc.annuler(Me.T_Communication)
                cc.Annuler_checked(T_Communication)
                Tg_Email.Checked = False
                Tg_notification_mob.Checked = False
                dtgv_comm.Rows.Clear()
                btnenvoyer_msg.Enabled = False
            Else
                ' Reached when the grid had no rows; the form keeps its state so the user can add
                ' recipients.
                Lab_repoort_mail.Text = "Aucun message n'a pas été envoyé"
            End If

            Guna2ProgressBar2.Value = 0

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try

    End Sub
    ''' <summary>
    ''' The send button follows whether the box has text.
    ''' </summary>
    Private Sub txtMessage_TextChanged(sender As Object, e As EventArgs) Handles txtMessage.TextChanged
        If txtMessage.Text <> "" Then
            Me.btnenvoyer_msg.Enabled = True
        Else
            Me.btnenvoyer_msg.Enabled = False
        End If

        txtMessage.Multiline = True
        txtMessage.WordWrap = True
        txtMessage.ScrollBars = RichTextBoxScrollBars.None

        Dim lastCharIndex As Integer = txtMessage.GetCharIndexFromPosition(New Point(1, txtMessage.Height - 2))

        If txtMessage.GetLineFromCharIndex(lastCharIndex) < txtMessage.Lines.Length - 1 Then
            txtMessage.ScrollBars = RichTextBoxScrollBars.Vertical
        Else
            txtMessage.ScrollBars = RichTextBoxScrollBars.None
        End If

        ' Stop then Start restarts the interval on each keystroke, so the spell check runs only
        ' once typing pauses for the timer's interval.
        checkTimer.Stop()
        checkTimer.Start()

    End Sub
    Private Sub checkTimer_Tick(sender As Object, e As EventArgs) Handles checkTimer.Tick
        ' Stopped first so each pause gives one check, not a repeat every interval.
        checkTimer.Stop()
        CheckSpelling()
    End Sub
    ''' <summary>
    ''' Recolours the whole message: first all text is reset to black regular, then each wordPattern
    ''' match that IsWordCorrect rejects gets red underline. The user's caret and selection are
    ''' saved first and restored afterwards, because recolouring works by moving the selection.
    ''' </summary>
    Private Sub CheckSpelling()
        Dim rtb = txtMessage
        Dim selStart = rtb.SelectionStart
        Dim selLength = rtb.SelectionLength

        ' Redraw is held off so the selection jumps do not flicker; Finally makes sure drawing is
        ' resumed even on an exception, else the box would stop painting.
        SuspendDrawing(rtb)

        Try
            rtb.SelectAll()
            rtb.SelectionColor = Color.Black
            rtb.SelectionFont = New Font(rtb.Font, FontStyle.Regular)

            For Each m As Match In Regex.Matches(rtb.Text, wordPattern)

                Dim word As String = m.Value

                If Not IsWordCorrect(word) Then
                    rtb.Select(m.Index, m.Length)
                    rtb.SelectionColor = Color.Red
                    rtb.SelectionFont = New Font(rtb.Font, FontStyle.Underline)
                End If
            Next
        Finally
            rtb.Select(selStart, selLength)
            ResumeDrawing(rtb)
            ' Turning redraw back on does not repaint by itself, so Invalidate forces the new
            ' colours to show.
            rtb.Invalidate()
        End Try
    End Sub

    ''' <summary>
    ''' A word passes if the speller accepts it with leading and trailing apostrophes and hyphens
    ''' trimmed, as typed or lower-cased. Otherwise a hyphenated word passes only when every part
    ''' passes, and a word with an apostrophe passes when the part after the last apostrophe passes.
    ''' For "l'avocat" that part is "avocat".
    ''' </summary>
    Private Function IsWordCorrect(ByVal word As String) As Boolean
        If String.IsNullOrWhiteSpace(word) Then Return True

        Dim cleaned As String = word.Trim("'"c, "-"c)

        If String.IsNullOrWhiteSpace(cleaned) Then Return True
        If hunspell.Spell(cleaned) Then Return True
        If hunspell.Spell(cleaned.ToLowerInvariant()) Then Return True

        ' The hyphen branch returns before the apostrophe branch is reached; each part has only
        ' its end apostrophes trimmed, so in "l'arc-en-ciel" the part "l'arc" is checked whole.
        If word.Contains("-") Then
            Dim parts = word.Split("-"c)
            For Each part In parts
                Dim p = part.Trim("'"c)
                If Not hunspell.Spell(p) AndAlso Not hunspell.Spell(p.ToLowerInvariant()) Then
                    Return False
                End If
            Next
            Return True
        End If

        If word.Contains("'") Then
            Dim parts = word.Split("'"c)
            Dim lastPart As String = parts(parts.Length - 1)

            If hunspell.Spell(lastPart) OrElse hunspell.Spell(lastPart.ToLowerInvariant()) Then
                Return True
            End If
        End If

        Return False
    End Function


    ''' <summary>
    ''' Rebuilt each time it opens. The character under the mouse is located, the wordPattern match
    ''' that covers it is found, and the menu is cancelled when the pointer is past the text or not
    ''' on a word.
    ''' </summary>
    Private Sub ContextMenu_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs)
        Dim contextMenu = DirectCast(sender, ContextMenuStrip)
        contextMenu.Items.Clear()

        Dim mousePos As Point = txtMessage.PointToClient(Control.MousePosition)
        Dim charIndex As Integer = txtMessage.GetCharIndexFromPosition(mousePos)

        If charIndex < 0 OrElse charIndex >= txtMessage.Text.Length Then
            e.Cancel = True
            Return
        End If

        Dim match As System.Text.RegularExpressions.Match = Nothing
        For Each m As System.Text.RegularExpressions.Match In Regex.Matches(txtMessage.Text, wordPattern)
            If m.Index <= charIndex AndAlso charIndex < m.Index + m.Length Then
                match = m
                Exit For
            End If
        Next

        If match Is Nothing Then
            e.Cancel = True
            Return
        End If

        Dim word As String = match.Value

        If IsWordCorrect(word) Then
            contextMenu.Items.Add(New ToolStripMenuItem("Mot correct") With {.Enabled = False})
        Else
            Dim suggestions = hunspell.Suggest(word)
            If suggestions IsNot Nothing AndAlso suggestions.Count > 0 Then
                ' At most 8 suggestions are listed: with 12, indices 0 to 7 are shown.
                For i As Integer = 0 To Math.Min(8, suggestions.Count) - 1
                    Dim suggestion As String = suggestions(i)
                    Dim menuItem As New ToolStripMenuItem(suggestion)
                    ' match and suggestion are captured per item, so each entry replaces the span
                    ' the menu was opened on with its own suggestion.
                    AddHandler menuItem.Click, Sub()
                                                   ReplaceWordAt(match.Index, match.Length, suggestion)
                                               End Sub
                    contextMenu.Items.Add(menuItem)
                Next
            Else
                contextMenu.Items.Add(New ToolStripMenuItem("(Aucune suggestion)") With {.Enabled = False})
            End If
        End If

        contextMenu.Items.Add(New ToolStripSeparator())

        Dim addToDictItem As New ToolStripMenuItem("Ajouter au dictionnaire (session)")
        AddHandler addToDictItem.Click, Sub()

                                        End Sub
        contextMenu.Items.Add(addToDictItem)

        Dim ignoreItem As New ToolStripMenuItem("Ignorer")
        AddHandler ignoreItem.Click, Sub()
                                     End Sub
        contextMenu.Items.Add(ignoreItem)
    End Sub
    ''' <summary>
    ''' Replaces the span given by index and length, then restores the earlier selection by its raw
    ''' offsets, which are not shifted when the replacement is longer or shorter. CheckSpelling then
    ''' recolours at once instead of waiting for the timer.
    ''' </summary>
    Private Sub ReplaceWordAt(ByVal index As Integer, ByVal length As Integer, ByVal replacement As String)
        Dim rtb = txtMessage
        Dim selStart = rtb.SelectionStart
        Dim selLength = rtb.SelectionLength

        SuspendDrawing(rtb)

        Try
            rtb.Select(index, length)
            rtb.SelectedText = replacement
        Finally
            rtb.Select(selStart, selLength)
            ResumeDrawing(rtb)
            CheckSpelling()
        End Try
    End Sub
    ''' <summary>
    ''' WM_SETREDRAW with 0 stops the control from repainting; each call must be paired with
    ''' ResumeDrawing, which sends 1.
    ''' </summary>
    Private Sub SuspendDrawing(ByVal c As Control)
        SendMessage(c.Handle, WM_SETREDRAW, IntPtr.Zero, IntPtr.Zero)
    End Sub

    Private Sub ResumeDrawing(ByVal c As Control)
        SendMessage(c.Handle, WM_SETREDRAW, New IntPtr(1), IntPtr.Zero)
    End Sub
    ''' <summary>
    ''' The base call runs first so FormClosing handlers see the event, then the spell-checker is
    ''' released.
    ''' </summary>
    Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
        MyBase.OnFormClosing(e)

        If hunspell IsNot Nothing Then
            hunspell.Dispose()
        End If
    End Sub

    Private Sub txtrecherche_Comm_KeyDown(sender As Object, e As KeyEventArgs) Handles txtrecherche_Comm.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' SuppressKeyPress stops Enter from reaching the box, and a search runs only in
            ' individual mode.
            e.SuppressKeyPress = True
            If RB_Individuel.Checked Then
                Rechercher__Avocat_dans_communication(dtgv_comm, txtrecherche_Comm.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets the communication tab: empties the message, locks the message panel, clears the tab's
    ''' fields and check boxes and empties the recipient grid.
    ''' </summary>
    Private Sub Guna2GradientButton46_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton46.Click
        txtMessage.Clear()
        panel_txtmessage.Enabled = False
        cc.annuler(Me.T_Communication)
        cc.Annuler_checked(Me.T_Communication)
        dtgv_comm.Rows.Clear()
    End Sub

    Private Sub dtgv_Bar_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dtgv_Bar.CellMouseClick
        ' RowIndex is -1 on the header row, which is skipped; column 0 holds the bar id to load.
        If e.RowIndex >= 0 Then
            Load_Barreau_ByID(dtgv_Bar.Rows(e.RowIndex).Cells(0).Value.ToString)
        End If
    End Sub

    ''' <summary>
    ''' Same reset as Guna2GradientButton46_Click.
    ''' </summary>
    Private Sub Guna2ImageButton34_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton34.Click
        txtMessage.Clear()
        panel_txtmessage.Enabled = False
        cc.annuler(Me.T_Communication)
        cc.Annuler_checked(Me.T_Communication)
        dtgv_comm.Rows.Clear()
    End Sub

    Private Sub Guna2TextBox30_KeyDown(sender As Object, e As KeyEventArgs) Handles Guna2TextBox30.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter is suppressed and the typed text is used to import a lawyer into the finance
            ' view.
            e.SuppressKeyPress = True

            importerAvocat_Pour_finance(Guna2TextBox30.Text)
        End If
    End Sub

    Private Sub Guna2TextBox30_Enter(sender As Object, e As EventArgs) Handles Guna2TextBox30.Enter
        ' The autocomplete source is set each time the box gets focus.
        SetupAutocompleteCustom_Carte(Guna2TextBox30)
    End Sub
End Class
