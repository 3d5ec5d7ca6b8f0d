' Event handlers of the main form for the report tabs, user account editing, password mailing and
' the voting screens. On the report tabs, radio buttons and check boxes enable only the date
' pickers or status list that the chosen mode needs and keep the search button disabled until that
' input is given. The click handlers then choose a report routine from the checked combination,
' passing the bar id from lab_idbar, the dates and, for finance, a 1 or 0 flag, along with the
' ReportViewer to fill. Clicking a user row reads that user from SQLite through the shared
' connection con and fills the edit fields and photo. The mail buttons check that the address is
' not used by another account, then pass a new random password to cc.SendPassWord.
Imports System.Collections.Specialized
Imports System.Data.SQLite
Imports System.IO
Imports System.Net

Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' The period radio (journalier or mensuel) and the direction radio together pick the routine.
    ''' The flag is 1 when Rb_Entree_F is checked and 0 when Rb_Sortie_F is. For example, Mensuel
    ''' with Sortie calls the monthly routine with Date_S as a yyyy-MM-dd string and 0. If neither
    ''' combination matches, nothing runs and no message is shown.
    ''' </summary>
    Private Sub Guna2ImageButton16_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton16.Click
        If RB_journalier_F.Checked = True And Rb_Entree_F.Checked = True Then
            Imprimer_rapport_finance_journalier(lab_idbar.Text, Date_S.Value.ToString("yyyy-MM-dd"), 1, ReportViewer2)
        ElseIf Rb_Mensuel_F.Checked = True And Rb_Entree_F.Checked = True Then
            Imprimer_rapport_finance_par_Mois(lab_idbar.Text, Date_S.Value.ToString("yyyy-MM-dd"), 1, ReportViewer2)
        ElseIf RB_journalier_F.Checked = True And Rb_Sortie_F.Checked = True Then
            Imprimer_rapport_finance_journalier(lab_idbar.Text, Date_S.Value.ToString("yyyy-MM-dd"), 0, ReportViewer2)
        ElseIf Rb_Mensuel_F.Checked = True And Rb_Sortie_F.Checked = True Then
            Imprimer_rapport_finance_par_Mois(lab_idbar.Text, Date_S.Value.ToString("yyyy-MM-dd"), 0, ReportViewer2)

        End If
    End Sub

    Private Sub Guna2GradientButton9_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton9.Click
        ' Shows the whole finance report in ReportViewer2, with no date or direction filter.
        Imprimer_rapport_Tout_finance_(lab_idbar.Text, ReportViewer2)
    End Sub

    Private Sub TabPage26_Click(sender As Object, e As EventArgs) Handles TabPage26.Click

    End Sub

    ''' <summary>
    ''' The serment branch passes the date through ToShortDateString, which follows the current
    ''' culture's format, unlike the fixed yyyy-MM-dd used by the finance reports. The "afficher
    ''' tout" branch calls the two-argument overload of Imprimer_rapport_statut, so it sends no
    ''' status.
    ''' </summary>
    Private Sub BtnRehcer_Rap_Click(sender As Object, e As EventArgs) Handles BtnRehcer_Rap.Click
        If Rb_serment.Checked Then
            Imprimer_rapport_serment(lab_idbar.Text, Date_Rap.Value.ToShortDateString(), ReportViewer6)
        ElseIf RB_statut.Checked Then
            Imprimer_rapport_statut(lab_idbar.Text, coStatut.Text, ReportViewer6)
        ElseIf rb_afficher_tout_Rap.Checked Then
            Call Imprimer_rapport_statut(lab_idbar.Text, ReportViewer6)
        Else
            MsgBox("Aucun critère n'a été choisi pour mettre en place un rapport" & vbCrLf &
                   "Veuillez cocher les critères pour un résultat optimisé", vbCritical, "Avertissement")
        End If

    End Sub

    Private Sub Rb_serment_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_serment.CheckedChanged
        ' CheckedChanged fires on the radio being unchecked as well as on the one being checked,
        ' so this guard lets only the newly checked option change the controls. In serment mode
        ' the search button stays off until Date_Rap changes.
        If sender.checked = True Then
            coStatut.Enabled = False
            Date_Rap.Enabled = True
            BtnRehcer_Rap.Enabled = False
        End If
    End Sub

    Private Sub RB_statut_CheckedChanged(sender As Object, e As EventArgs) Handles RB_statut.CheckedChanged
        ' In status mode the search button stays off until coStatut changes its selection.
        If sender.checked = True Then
            coStatut.Enabled = True
            Date_Rap.Enabled = False
            BtnRehcer_Rap.Enabled = False
        End If
    End Sub

    Private Sub rb_afficher_tout_Rap_CheckedChanged(sender As Object, e As EventArgs) Handles rb_afficher_tout_Rap.CheckedChanged
        ' "Afficher tout" needs no input, so it is the only mode here that enables the search
        ' button at once.
        If sender.checked = True Then
            coStatut.Enabled = False
            Date_Rap.Enabled = False
            BtnRehcer_Rap.Enabled = True
        End If
    End Sub

    Private Sub coStatut_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coStatut.SelectedIndexChanged
        ' An empty item keeps the search button disabled. Any other selection makes it available.
        If coStatut.SelectedItem = "" Then
            BtnRehcer_Rap.Enabled = False
        Else
            BtnRehcer_Rap.Enabled = True
        End If

    End Sub

    Private Sub Date_Rap_ValueChanged(sender As Object, e As EventArgs) Handles Date_Rap.ValueChanged
        ' A date change enables the search button only while the picker is enabled, meaning in
        ' serment mode. Changes made while another mode is active are ignored.
        If Date_Rap.Enabled = True Then
            BtnRehcer_Rap.Enabled = True
        End If
    End Sub

    Private Sub RB_Entree_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Entree.CheckedChanged
        ' Choosing either direction unlocks the cash-box choice group. These handlers have no
        ' Checked guard, so they also run when the radio is unchecked.
        GB_Choix_Caisse.Enabled = True
    End Sub

    Private Sub RB_Sortie_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Sortie.CheckedChanged
        GB_Choix_Caisse.Enabled = True
    End Sub

    Private Sub Check_journalier_CheckedChanged(sender As Object, e As EventArgs) Handles Check_journalier.CheckedChanged
        ' The daily mode uses the single Date_caisse picker and turns off the du/au range. The
        ' search button goes off until a date is changed (see the ValueChanged handlers below).
        ' The monthly handler sets the same state.
        GB_Specifier_Caisse.Enabled = True
        Date_caisse.Enabled = True
        date_du.Enabled = False
        date_au.Enabled = False
        BtbRecerch_rapport.Enabled = False

    End Sub

    Private Sub Check_Mensuel_CheckedChanged(sender As Object, e As EventArgs) Handles Check_Mensuel.CheckedChanged
        GB_Specifier_Caisse.Enabled = True
        Date_caisse.Enabled = True
        date_du.Enabled = False
        date_au.Enabled = False
        BtbRecerch_rapport.Enabled = False
    End Sub

    Private Sub Check_periodique_CheckedChanged(sender As Object, e As EventArgs) Handles Check_periodique.CheckedChanged
        ' The periodic mode swaps the inputs: it disables the single date and enables the du/au
        ' range pickers.
        GB_Specifier_Caisse.Enabled = True
        Date_caisse.Enabled = False
        date_du.Enabled = True
        date_au.Enabled = True
        BtbRecerch_rapport.Enabled = False
    End Sub

    Private Sub Check_Annuel_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Check_Tout_CheckedChanged(sender As Object, e As EventArgs) Handles Check_Tout.CheckedChanged
        ' Check_Tout enables search at once, because when no period is checked the all-finance
        ' report needs no date.
        BtbRecerch_rapport.Enabled = True
        GB_Choix_Caisse.Enabled = True
    End Sub

    Private Sub Date_caisse_ValueChanged(sender As Object, e As EventArgs) Handles Date_caisse.ValueChanged
        ' Changing any of the three date pickers re-enables search. Unlike Date_Rap, these pickers
        ' have no Enabled guard.
        BtbRecerch_rapport.Enabled = True
    End Sub

    Private Sub date_du_ValueChanged(sender As Object, e As EventArgs) Handles date_du.ValueChanged
        BtbRecerch_rapport.Enabled = True

    End Sub

    Private Sub date_au_ValueChanged(sender As Object, e As EventArgs) Handles date_au.ValueChanged
        BtbRecerch_rapport.Enabled = True

    End Sub

    Private Sub BtbRecerch_rapport_Click(sender As Object, e As EventArgs) Handles BtbRecerch_rapport.Click
        ' The branch order matters. Entrée and Sortie combined with a period are tested before any
        ' Check_Tout branch, so if RB_Entree and Check_Tout are both checked with
        ' Check_journalier, the entrée daily report wins. Check_Tout with no period checked falls
        ' to the unfiltered report. For example, Check_Tout with Check_periodique passes date_du
        ' and date_au as two yyyy-MM-dd strings and calls no flagged routine.
        If RB_Entree.Checked And Check_journalier.Checked Then
            Imprimer_rapport_finance_journalier(lab_idbar.Text, Date_caisse.Value.ToString("yyyy-MM-dd"), 1, ReportViewer5)

        ElseIf RB_Entree.Checked And Check_Mensuel.Checked Then
            Imprimer_rapport_finance_par_Mois(lab_idbar.Text, Date_caisse.Value.ToString("yyyy-MM-dd"), 1, ReportViewer5)

        ElseIf RB_Entree.Checked And Check_periodique.Checked Then
            Imprimer_rapport_finance_Periodique(lab_idbar.Text, date_du.Value.ToString("yyyy-MM-dd"), date_au.Value.ToString("yyyy-MM-dd"), 1, ReportViewer5)

        ElseIf RB_Sortie.Checked And Check_journalier.Checked Then
            Imprimer_rapport_finance_journalier(lab_idbar.Text, Date_caisse.Value.ToString("yyyy-MM-dd"), 0, ReportViewer5)

        ElseIf RB_Sortie.Checked And Check_Mensuel.Checked Then
            Imprimer_rapport_finance_par_Mois(lab_idbar.Text, Date_caisse.Value.ToString("yyyy-MM-dd"), 0, ReportViewer5)
        ElseIf RB_Sortie.Checked And Check_periodique.Checked Then
            Imprimer_rapport_finance_Periodique(lab_idbar.Text, date_du.Value.ToString("yyyy-MM-dd"), date_au.Value.ToString("yyyy-MM-dd"), 0, ReportViewer5)
        ElseIf Check_Tout.Checked And Check_journalier.Checked Then
            Imprimer_rapport_Tout_finance_journalier(lab_idbar.Text, Date_caisse.Value.ToString("yyyy-MM-dd"), ReportViewer5)

        ElseIf Check_Tout.Checked And Check_Mensuel.Checked Then
            Imprimer_rapport_Tout_finance_par_Mois(lab_idbar.Text, Date_caisse.Value.ToString("yyyy-MM-dd"), ReportViewer5)
        ElseIf Check_Tout.Checked And Check_periodique.Checked Then
            Imprimer_rapport_Tout_finance_Periodique(lab_idbar.Text, date_du.Value.ToString("yyyy-MM-dd"), date_au.Value.ToString("yyyy-MM-dd"), ReportViewer5)
        ElseIf Check_Tout.Checked Then
            Imprimer_rapport_Tout_finance_(lab_idbar.Text, ReportViewer5)
        Else
            ' The style value 16 is the numeric value of vbCritical, so this box looks the same as
            ' the other warnings.
            MsgBox("Aucun critère n'a été choisi pour mettre en place un rapport" & vbCrLf &
                   "Veuillez cocher les critères pour un résultat optimisé", 16, "Avertissement")

        End If
    End Sub

    ''' <summary>
    ''' Same three-way choice as BtnRehcer_Rap_Click, but for the registration tab and
    ''' ReportViewer7. The Try turns a failure in a report routine into a message box instead of an
    ''' unhandled exception.
    ''' </summary>
    Private Sub Guna2GradientButton15_Click(sender As Object, e As EventArgs) Handles BtnRechercher_Enr.Click
        Try
            If Rb_serment_Enr.Checked Then
                Imprimer_rapport_serment(lab_idbar.Text, Date_Enr_Rap.Value.ToShortDateString(), ReportViewer7)
            ElseIf Rb_statut_Enr.Checked Then
                Call Imprimer_rapport_statut(lab_idbar.Text, CoStatut_Enr.Text, ReportViewer7)
            ElseIf Rb_Aff_T_Enr.Checked Then
                Imprimer_rapport_statut(lab_idbar.Text, ReportViewer7)
            Else
                MsgBox("Aucun critère n'a été choisi pour mettre en place un rapport" & vbCrLf &
               "Veuillez cocher les critères pour un résultat optimisé", vbCritical, "Avertissement")
            End If
        Catch ex As Exception
            MsgBox("Erreur génération du rapport : " & ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try
    End Sub

    Private Sub Rb_serment_Enr_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_serment_Enr.CheckedChanged

        ' Serment mode enables only the date picker; search waits for Date_Enr_Rap to change.
        If sender.checked = True Then
            CoStatut_Enr.Enabled = False
            Date_Enr_Rap.Enabled = True
            BtnRechercher_Enr.Enabled = False
        End If

    End Sub

    Private Sub Rb_statut_Enr_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_statut_Enr.CheckedChanged
        ' Status mode enables only CoStatut_Enr; search waits for a selection.
        If sender.checked = True Then
            CoStatut_Enr.Enabled = True
            Date_Enr_Rap.Enabled = False
            BtnRechercher_Enr.Enabled = False
        End If
    End Sub

    Private Sub Rb_Aff_T_Enr_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_Aff_T_Enr.CheckedChanged
        ' "Afficher tout" needs no input, so search is enabled immediately.
        If sender.checked = True Then
            CoStatut_Enr.Enabled = False
            Date_Enr_Rap.Enabled = False
            BtnRechercher_Enr.Enabled = True
        End If
    End Sub

    Private Sub CoStatut_Enr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CoStatut_Enr.SelectedIndexChanged
        ' Tests SelectedIndex rather than the item text: index -1, meaning nothing selected,
        ' disables search.
        If CoStatut_Enr.SelectedIndex = -1 Then
            BtnRechercher_Enr.Enabled = False
        Else
            BtnRechercher_Enr.Enabled = True
        End If
    End Sub

    Private Sub Date_Enr_Rap_ValueChanged(sender As Object, e As EventArgs) Handles Date_Enr_Rap.ValueChanged
        ' The guard makes date changes count only while serment mode has the picker enabled.
        If Date_Enr_Rap.Enabled = True Then
            BtnRechercher_Enr.Enabled = True
        End If
    End Sub

    Private Sub Photo_profil_user_Click(sender As Object, e As EventArgs) Handles Photo_profil_user.Click
        ' Opens FrmModifier_PassWord through Openchildreform.
        Call Openchildreform(FrmModifier_PassWord)
    End Sub

    Private Sub txtsoubassement_ct_TextChanged(sender As Object, e As EventArgs) Handles txtsoubassement_ct.TextChanged

    End Sub

    Private Sub Guna2TextBox9_TextChanged(sender As Object, e As EventArgs) Handles Guna2TextBox9.TextChanged
        ' An emptied search box clears the grid instead of querying with an empty name. Every
        ' other change re-runs the name search, once per keystroke.
        If Guna2TextBox9.Text = "" Then
            dtgv_user_inno.Rows.Clear()
        Else
            Call afficher_User_inno_par_nom(dtgv_user_inno, Guna2TextBox9.Text)

        End If
    End Sub

    Private Sub coProfil_F_User_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coProfil_F_User.SelectedIndexChanged
    End Sub

    Private Sub coProfil_User_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coProfil_User.SelectedIndexChanged
    End Sub

    Private Sub dtgv_User_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dtgv_User.CellMouseClick
        Try
            ' With no current row there is no id to read, so the handler leaves before cc.Connect
            ' is called. The Finally block then only closes con if it is open.
            If dtgv_User.CurrentRow Is Nothing Then Return
            cc.Connect()

            ' Vider l’image actuelle
            If Photo_user.Image IsNot Nothing Then
                ' The old image is disposed before being replaced so its GDI resources are
                ' released now rather than at garbage collection.
                Photo_user.Image.Dispose()
                Photo_user.Image = Nothing
            End If

            ' Récupérer l’identifiant depuis la datagrid
            Dim idUtilisateur As String = dtgv_User.CurrentRow.Cells(0).Value.ToString()

            ' Requête SQL
            Dim reqSelect As String = "
        SELECT u.idUtilisateur, u.prenom, u.nom, u.sexe, u.contact,
               u.email_, u.password_, u.profil
        FROM utilisateur u
        WHERE u.idbar=@idbar
          AND u.idUtilisateur=@idUtilisateur
          AND u.is_deleted=0"

            Using cmdSelect As New SQLiteCommand(reqSelect, con)
                cmdSelect.Parameters.AddWithValue("@idbar", lab_idbar.Text)
                cmdSelect.Parameters.AddWithValue("@idUtilisateur", idUtilisateur)

                Using rs As SQLiteDataReader = cmdSelect.ExecuteReader()
                    If rs.Read() Then
                        txtid_user.Text = rs("idUtilisateur").ToString()
                        txtPrenom_user.Text = rs("prenom").ToString()
                        txtNom_user.Text = rs("nom").ToString()
                        coSexe_user.Text = rs("sexe").ToString()
                        txtContact_user.Text = rs("contact").ToString()
                        txtLogin_user.Text = rs("email_").ToString()
                        ' The loaded address is kept in Tag so that btnEnvoyer_mail_user_Click can
                        ' accept the user's own address even though check_Email finds it in the
                        ' table.
                        txtLogin_user.Tag = txtLogin_user.Text
                        txtpasswod_user.Text = rs("password_").ToString()
                        ' The stored password fills both the password and confirmation boxes, so
                        ' they match until the user edits one of them.
                        txtconfirmPW_user.Text = rs("password_").ToString()
                        coProfil_User.Text = rs("profil").ToString()
                    End If
                End Using
            End Using

            ' Charger image dynamique
            Dim uniqueFileName As String = Get_Image_Path("utilisateur", idUtilisateur, "photo", lab_idbar.Text)
            If Not String.IsNullOrEmpty(uniqueFileName) Then
                Dim fullPath As String = IO.Path.Combine(imagesFolder, uniqueFileName)
                If IO.File.Exists(fullPath) Then
                    ' The file is read into memory and copied into a new Bitmap, so the picture
                    ' box holds no handle on the file and the temporary bitmap can be disposed at
                    ' once.
                    Using bmpTemp As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(fullPath)))
                        Photo_user.Image = New Bitmap(bmpTemp)
                    End Using
                Else
                    Photo_user.Image = My.Resources.man
                End If
            Else
                Photo_user.Image = My.Resources.man
            End If

            ' Activer bouton modification
            btnValider_user.Enabled = True

        Catch ex As Exception
            MsgBox("Erreur chargement utilisateur : " & ex.Message, MsgBoxStyle.Critical, "Erreur")
        Finally
            ' Runs on both success and error, so the shared connection is left closed after each
            ' row click.
            If con IsNot Nothing AndAlso con.State = ConnectionState.Open Then con.Close()
        End Try
    End Sub

    Private Sub txtRecherce_Av_Enr_TextChanged(sender As Object, e As EventArgs) Handles txtRecherce_Av_Enr.TextChanged

    End Sub

    Private Sub Guna2ImageButton20_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton20.Click
        Try
            ' The privileges are looked up again before chargement runs, so the reload uses the
            ' current user's rights.
            FrmConnexion.trouverPrevileger(lab_idutilisateur.Text, lab_idbar.Text)
            chargement()
        Catch ex As Exception
            MsgBox("Erreur actualisation : " & ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try
    End Sub

    Private Sub Guna2GradientButton3_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton3.Click
        ' Clears the fields and check boxes of the T_Utilisateur_inno tab, restores the default
        ' photo and disables validation until a user is loaded again.
        Call cc.annuler(T_Utilisateur_inno)
        Call cc.Annuler_checked(T_Utilisateur_inno)
        photo_user_inno.Image = My.Resources.man
        btnValider_user_inno.Enabled = False
    End Sub

    Private Sub T_Dashboard_Click(sender As Object, e As EventArgs) Handles T_Dashboard.Click

    End Sub

    Private Sub Guna2GradientButton37_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton37.Click
        ' Clearing the Tag matters: otherwise a later mail check would still treat the previously
        ' loaded address as the user's own. Annuler_checked is applied to the whole form, not just
        ' T_Parametres.
        Photo_user.Image = My.Resources.man
        Call cc.annuler(T_Parametres)
        txtLogin_user.Tag = Nothing
        Call cc.Annuler_checked(Me)
        btnValider_user.Enabled = False
    End Sub

    Private Sub Guna2GradientButton38_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton38.Click
        ' Resets the first-user tab: default photo, cleared fields, Check_bar unchecked and
        ' validation disabled.
        Photo_first_user.Image = Nothing
        Photo_first_user.Image = My.Resources.man
        Call cc.annuler(T_First_User)
        Call cc.Annuler_checked(Me)
        Check_bar.Checked = False
        Btnvalider_F_User.Enabled = False
    End Sub

    Private Sub txtEmail_f_User_TextChanged(sender As Object, e As EventArgs) Handles txtEmail_f_User.TextChanged
        ' The send-password button is available only while an address is typed.
        If txtEmail_f_User.Text <> "" Then
            BtnEnvoyer_PW_F_user.Enabled = True
        Else
            BtnEnvoyer_PW_F_user.Enabled = False

        End If
    End Sub

    Private Sub BtnEnvoyer_PW_F_user_Click(sender As Object, e As EventArgs) Handles BtnEnvoyer_PW_F_user.Click
        ' The duplicate-address check runs before the empty check, so an empty field still goes
        ' through check_Email, and nothing is sent when the address already belongs to another
        ' account than the one loaded.
        If cc.check_Email(txtEmail_f_User.Text, "utilisateur", "email_") AndAlso Not txtEmail_f_User.Text.Equals(txtEmail_f_User.Tag) Then
            MsgBox("cette adresse e-mail a été deja utilisé pour un autre compte", vbCritical, "Avernissement")

        ElseIf txtEmail_f_User.Text <> "" Then
            ' Format "N" gives the GUID as 32 hex digits with no hyphens, and the first 15 are
            ' kept. The new password is therefore 15 characters drawn from 0-9 and a-f.
            Dim NewpasswordNumber As String = Guid.NewGuid().ToString("N").Substring(0, 15)

            cc.SendPassWord(txtid_f_User.Text, txtEmail_f_User.Text, NewpasswordNumber)
        Else
            MsgBox("Veuillez saisir une adresse e-mail", vbCritical, "Avernissement")

        End If
    End Sub

    Private Sub txtLogin_user_TextChanged(sender As Object, e As EventArgs) Handles txtLogin_user.TextChanged
        If txtLogin_user.Text = "" Then
            btnEnvoyer_mail_user.Enabled = False
        Else
            btnEnvoyer_mail_user.Enabled = True

        End If
    End Sub

    Private Sub btnEnvoyer_mail_user_Click(sender As Object, e As EventArgs) Handles btnEnvoyer_mail_user.Click
        ' Same flow as the first-user sender, for the user loaded from dtgv_User. The Tag set at
        ' load lets the user keep their own address.
        If cc.check_Email(txtLogin_user.Text, "utilisateur", "email_") AndAlso Not txtLogin_user.Text.Equals(txtLogin_user.Tag) Then
            MsgBox("cette adresse e-mail a été deja utilisé pour un autre compte", vbCritical, "Avernissement")

        ElseIf txtLogin_user.Text <> "" Then
            Dim NewpasswordNumber As String = Guid.NewGuid().ToString("N").Substring(0, 15)

            cc.SendPassWord(txtid_user.Text, txtLogin_user.Text, NewpasswordNumber)
        Else
            MsgBox("Veuillez saisir une adresse e-mail", vbCritical, "Avernissement")

        End If
    End Sub

    Private Sub txtemial_user_inno_TextChanged(sender As Object, e As EventArgs) Handles txtemial_user_inno.TextChanged
        If txtemial_user_inno.Text <> "" Then
            btnEnvoyer_mail_user_inno.Enabled = True
        Else
            btnEnvoyer_mail_user_inno.Enabled = False
        End If
    End Sub

    Private Sub btnEnvoyer_mail_user_inno_Click(sender As Object, e As EventArgs) Handles btnEnvoyer_mail_user_inno.Click
        ' This check looks in the users table's login_ column rather than utilisateur.email_. It
        ' compares the address with txtemial_user_inno.Tag to accept the user's own address.
        If cc.check_Email(txtemial_user_inno.Text, "users", "login_") AndAlso Not txtemial_user_inno.Text.Equals(txtemial_user_inno.Tag) Then
            MsgBox("cette adresse e-mail a été deja utilisé pour un autre compte", vbCritical, "Avernissement")

        ElseIf txtemial_user_inno.Text <> "" Then
            Dim NewpasswordNumber As String = Guid.NewGuid().ToString("N").Substring(0, 15)
            cc.SendPassWord(txtId_user_inno.Text, txtemial_user_inno.Text, NewpasswordNumber)

        Else
            MsgBox("Veuillez saisir une adresse e-mail", vbCritical, "Avernissement")

        End If
    End Sub

    Private Sub T_Acces_Click(sender As Object, e As EventArgs)

    End Sub

    ' Conserver le focus sur le champ "Code Carte - Hôtes"
    Private Sub Guna2ImageButton21_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton21.Click
        ' The two card buttons act as a pair. Clicking one checks it, unchecks the other, clears
        ' its own group box and photo, and points FocusManager at its card field.
        ' Menu_vote_SelectedIndexChanged stops this focus keeping and unchecks both.
        FocusManager.StartKeepFocus(txtcarte_pro)
        Guna2ImageButton21.Checked = True
        Guna2ImageButton36.Checked = False
        cc.annuler(Guna2GroupBox1)
        Photo_procurant.Image = Nothing

    End Sub

    ' Conserver le focus sur le champ "Code Carte - Votant"
    Private Sub Guna2ImageButton36_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton36.Click
        FocusManager.StartKeepFocus(txtcode_carte_Votant)
        Guna2ImageButton36.Checked = True
        Guna2ImageButton21.Checked = False
        cc.annuler(Guna2GroupBox2)
        Photo_votant.Image = Nothing

    End Sub


    Private Sub Menu_vote_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Menu_vote.SelectedIndexChanged
        If Menu_vote.SelectedTab IsNot Nothing Then
            ' The selected tab's caption is shown in upper case as the screen title.
            Lab_titre.Text = Menu_vote.SelectedTab.Text.ToUpper
            ' Focus keeping is stopped on any tab change so the card field of the previous tab
            ' does not keep taking focus.
            FocusManager.StopKeepFocus()

            ' Décoche dès qu'on change d'onglet
            Guna2ImageButton21.Checked = False
            Guna2ImageButton36.Checked = False
        End If
    End Sub

    Private Sub Guna2GradientButton5_Click_1(sender As Object, e As EventArgs) Handles Guna2GradientButton5.Click
        Try
            If coType_elec_resultat.Text = "" Then
                MsgBox("Veuillez selectionner un type d'éléction dans le champ correspondant", vbCritical, "Averitssement")
            Else
                Dim Type_elec As String = coType_elec_resultat.Text

                ' Construction des paramètres d'URL
                Dim parametres As New NameValueCollection()
                parametres.Add("Type_elec", Type_elec)
                parametres.Add("idbar", lab_idbar.Text)

                ' Encodage des valeurs pour l'URL
                Dim ht As String = String.Join("&", parametres.AllKeys.Select(Function(k) k & "=" & WebUtility.UrlEncode(parametres(k))))
                ' VotesUrl is joined directly to the page name, so the setting needs its trailing
                ' slash.
                Dim link As String = My.Settings.VotesUrl & "stat_vote.php?" & ht

                ' The QR window is optional; the browser is opened on the link whatever the
                ' answer.
                Dim response As String = MsgBox("Voulez-vous generer un QR code pour partager le direct ?", vbQuestion + vbYesNo, "Fermeture")

                If response = vbYes Then
                    Dim FrmQr_Direct As New FrmQr_Direct With {
                        .url = link
                    }
                    Call Openchildreform(FrmQr_Direct)
                End If
                ' This inner Try gives a failed browser launch its own message, instead of the
                ' outer QR-code error text.
                Try
                    Process.Start(New ProcessStartInfo() With {
                                         .FileName = link,
                                         .UseShellExecute = True
                                     })
                Catch ex As Exception
                    MessageBox.Show("Impossible d'ouvrir le navigateur : " & ex.Message)
                End Try
            End If
        Catch ex As Exception
            MsgBox("une erreur s'est produite lors de la génération de QR code ")

        End Try
    End Sub

    Private Sub PanelchildreenForm_Paint(sender As Object, e As PaintEventArgs) Handles PanelchildreenForm.Paint

    End Sub

    Private Sub Guna2Panel6_Paint(sender As Object, e As PaintEventArgs) Handles Guna2Panel6.Paint

    End Sub

    Private Sub Guna2GroupBox16_Click(sender As Object, e As EventArgs) Handles Guna2GroupBox16.Click

    End Sub

End Class
