Imports System.Data.SQLite
Imports System.IO

Partial Public Class Form1
    Inherits Form


    Sub Select_user_inno_acces(id_ As String)
        Try
            ' An empty id returns before any connection is requested, so every control keeps what
            ' it showed before.
            If id_ = "" Then Exit Sub

            ' The Connect call does not report success here. The state check that follows is the
            ' only thing that decides whether the two queries run.
            cc.Connect()


            ' Any state other than Open, such as Closed or Broken, stops the method with a message
            ' before a command is created on the connection.
            If CommandClass_.con.State <> ConnectionState.Open Then
                MsgBox("La connexion à la base de données a échoué.", vbCritical, "Erreur de connexion")
                Exit Sub
            End If

            ' Exécuter ici la requête SQL pour récupérer les données de l'utilisateur à partir de la base de données

            ' Charger les données de l'utilisateur dans les contrôles de l'interface utilisateur


            Dim query As String = "
            SELECT IdUser, Prenom, Nom, Etat 
            FROM Users 
            WHERE iduser=@iduser  AND is_deleted = 0
        "

            ' Both variables start as Nothing. If no Users row matches the id, or the row is
            ' marked deleted, they stay Nothing and are written to the controls as they are.
            Dim nom_ As String
            Dim etat_ As String

            ' The id is bound as a parameter rather than joined into the SQL text, so quote
            ' characters in it are compared as data.
            Using cmd As New SQLiteCommand(query, CommandClass_.con)
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@iduser", id_)

                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    ' The loop keeps only the last row read. When IdUser matches one row, that row
                    ' supplies the name and the state.
                    While reader.Read()
                        ' Shows the first name before the last name with one space between them,
                        ' so Prenom "X" and Nom "Y" give "X Y".
                        nom_ = String.Format("{0} {1}", reader("Prenom"), reader("Nom")).ToString
                        etat_ = reader("Etat").ToString
                    End While
                End Using
            End Using

            If id_ <> "" Then
                txtNom_user_p_inno.Text = nom_
                Lab_id_user_acces_inno.Text = id_
                ' Writing this label raises Lab_Etat_user_inno_TextChanged. That handler turns the
                ' block button into Bloquer for "actif" or Débloquer for "inactif", so its caption
                ' follows the loaded state.
                Lab_Etat_user_inno.Text = etat_
                btnValider_Acces_inno.Enabled = True
            End If

            ' ChargerForm.checked_false runs on GB_Option_ before the privilege row is read. When
            ' previlege_user has no matching row, the boxes are left as that call set them.
            ChargerForm.checked_false(GB_Option_)

            cc.Connect()

            Dim query2 As String = "
            SELECT Recensement, F_User, Reabonnement, Reglage, Utilisateur,
                   Acces, Historique, Programme
            FROM previlege_user
            WHERE IdUser=@IdUser AND is_deleted=0;
        "

            Using cmd As New SQLiteCommand(query2, CommandClass_.con)
                Dim p = cmd.Parameters
                p.Clear()
                p.AddWithValue("@IdUser", id_)

                Using reader = cmd.ExecuteReader()
                    ' Only the first matching privilege row is used. If there is none, the
                    ' privilege checkboxes are not touched again.
                    If reader.Read() Then
                        ' Each flag turns a NULL column into 0 and is checked only when the value
                        ' equals exactly 1: NULL gives 0 and unchecked, 1 gives checked, 2 gives
                        ' unchecked. Text that cannot convert raises an exception, which the Catch
                        ' reports.
                        check_Recensement.Checked = Convert.ToInt32(If(IsDBNull(reader("Recensement")), 0, reader("Recensement"))) = 1
                        check_F_user.Checked = Convert.ToInt32(If(IsDBNull(reader("F_User")), 0, reader("F_User"))) = 1
                        Check_Reab.Checked = Convert.ToInt32(If(IsDBNull(reader("Reabonnement")), 0, reader("Reabonnement"))) = 1
                        check_Reglage.Checked = Convert.ToInt32(If(IsDBNull(reader("Reglage")), 0, reader("Reglage"))) = 1
                        Check_Utilisateur.Checked = Convert.ToInt32(If(IsDBNull(reader("Utilisateur")), 0, reader("Utilisateur"))) = 1
                        Check_Acces.Checked = Convert.ToInt32(If(IsDBNull(reader("Acces")), 0, reader("Acces"))) = 1
                        Check_Historique.Checked = Convert.ToInt32(If(IsDBNull(reader("Historique")), 0, reader("Historique"))) = 1
                        Check_Programme.Checked = Convert.ToInt32(If(IsDBNull(reader("Programme")), 0, reader("Programme"))) = 1
                    End If
                End Using
            End Using
            ' The validate button is enabled after the privilege read, whether or not a privilege
            ' row was found.
            btnValider_Acces_inno.Enabled = True


        Catch ex As Exception
            ' Any failure, such as a SQL error or a failed conversion, is shown as a warning.
            ' Controls that were filled before the failure keep their new values.
            MessageBox.Show("Erreur : " & ex.Message, "Avertissement", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub btnValider_Acces_inno_Click(sender As Object, e As EventArgs) Handles btnValider_Acces_inno.Click
        valider_Acces_user_inno()
    End Sub

    Private Sub Guna2ImageButton29_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton29.Click
        ChargerForm.afficher_User_inno_listview(ListView2)
    End Sub

    Private Sub Guna2ImageButton28_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton28.Click
        ChargerForm.afficher_User_inno(dtgv_user_inno)
    End Sub

    ''' <summary>
    ''' The action is chosen from the button's own caption, which Lab_Etat_user_inno_TextChanged
    ''' sets. "Bloquer" sends "inactif", "Débloquer" sends "actif", and any other caption does
    ''' nothing. The state label is not refreshed here.
    ''' </summary>
    Private Sub Guna2GradientButton43_Click(sender As Object, e As EventArgs) Handles BtnBloquer_user_inno.Click
        Try

            ' An empty name box serves as the "no user selected" test, because
            ' Select_user_inno_acces fills it only after loading a user.
            If txtNom_user_p_inno.Text = "" Then
                MsgBox("Aucun utilisateur selectionné", vbCritical, "Avertissement")
                Exit Sub
            End If
            If BtnBloquer_user_inno.Text = "Bloquer" Then

                cc.Change_statut_user_ino(Lab_id_user_acces_inno.Text, "inactif")
            ElseIf BtnBloquer_user_inno.Text = "Débloquer" Then

                cc.Change_statut_user_ino(Lab_id_user_acces_inno.Text, "actif")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Erreur")
        End Try
    End Sub


    ''' <summary>
    ''' The comparison is exact and case-sensitive. A state such as "Actif" or an empty string
    ''' matches neither branch, and the button keeps its previous caption and enabled state.
    ''' </summary>
    Private Sub Lab_Etat_user_inno_TextChanged(sender As Object, e As EventArgs) Handles Lab_Etat_user_inno.TextChanged

        If Lab_Etat_user_inno.Text = "actif" Then
            BtnBloquer_user_inno.Text = "Bloquer"
            BtnBloquer_user_inno.Enabled = True
        ElseIf Lab_Etat_user_inno.Text = "inactif" Then
            BtnBloquer_user_inno.Text = "Débloquer"
            BtnBloquer_user_inno.Enabled = True
        End If

    End Sub

    Private Sub T_Parametres_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' The heading shows the selected tab's caption in upper case. When no tab is selected, the
    ''' heading keeps its previous text.
    ''' </summary>
    Private Sub Guna2TabControl7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Guna2TabControl7.SelectedIndexChanged
        If Guna2TabControl7.SelectedTab IsNot Nothing Then
            ' Charger le texte de l'onglet sélectionné dans Lab_titre en majuscules
            Lab_titre.Text = Guna2TabControl7.SelectedTab.Text.ToUpper()
        End If
    End Sub

    ''' <summary>
    ''' The heading is updated first and then compared with the upper-cased captions of T_Acces and
    ''' T_Parametres. A match loads the users of lab_idbar into ListView1; any other tab empties the
    ''' list. With no selected tab, the old heading decides which branch runs.
    ''' </summary>
    Private Sub tabcontole__SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabcontole_.SelectedIndexChanged
        If tabcontole_.SelectedTab IsNot Nothing Then
            Lab_titre.Text = tabcontole_.SelectedTab.Text.ToUpper()
        End If
        If Lab_titre.Text = T_Acces.Text.ToUpper Or Lab_titre.Text = T_Parametres.Text.ToUpper Then
            ChargerForm.afficher_Users_ListView(lab_idbar.Text, ListView1)
        Else
            ListView1.Items.Clear()
        End If

    End Sub

    ''' <summary>
    ''' The search runs only for non-empty text. Clearing the box leaves the last results in
    ''' dtgv_Bar.
    ''' </summary>
    Private Sub txtrecherche_barreau_R_TextChanged(sender As Object, e As EventArgs) Handles txtrecherche_barreau_R.TextChanged
        If txtrecherche_barreau_R.Text <> "" Then
            ChargerForm.Rechercher_Barreau_configure(txtrecherche_barreau_R.Text, dtgv_Bar)

        End If
    End Sub

    Private Sub Guna2ImageButton8_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton8.Click
        ChargerForm.afficher_Barreau_configure(dtgv_Bar)
    End Sub


    Private Sub Guna2ImageButton5_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton5.Click
        ' Format "N" gives 32 hex digits with no hyphens. The id is "SE" plus the first 14 of them
        ' in upper case, 16 characters in all.
        txtid_session.Text = "SE" & Guid.NewGuid().ToString("N").Substring(0, 14).ToUpper()

        txtdenom_session.Enabled = True


    End Sub

    ''' <summary>
    ''' The session is saved with today's date, the list box is reloaded and the T_Session tab is
    ''' reset. The button is then disabled until txtdenom_session_TextChanged turns it back on for
    ''' non-empty text.
    ''' </summary>
    Private Sub Guna2GradientButton42_Click(sender As Object, e As EventArgs) Handles BtnValider_session_P.Click

        ' A yyyy-MM-dd string from local time sorts in date order when compared as text.
        Dim Current_date = Now.ToString("yyyy-MM-dd")
        cc.Save_Session(txtid_session.Text, txtdenom_session.Text, Current_date, lab_idbar.Text)

        ' Charger la liste des sessions
        ChargerForm.Load_Session_ListBox(List_session)
        cc.annuler(T_Session)
        chargement()
        BtnValider_session_P.Enabled = False

    End Sub

    Private Sub ListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles List_echeance.SelectedIndexChanged
        If List_echeance.SelectedItem IsNot Nothing Then
            ' The selected item's display text is the only key passed on to load the échéance.
            ChargerForm.Load_Echeance_From_ListBox(List_echeance.SelectedItem.ToString())
        End If
    End Sub
    ''' <summary>
    ''' Works like the session save: save with today's date, reload List_echeance, reset T_Echeance,
    ''' call chargement, then disable the button until the name text changes.
    ''' </summary>
    Private Sub Guna2GradientButton49_Click(sender As Object, e As EventArgs) Handles BtnValider_Echeance.Click
        Dim Current_date = Now.ToString("yyyy-MM-dd")
        cc.Save_Echeance(txtid_echance.Text, txtDenom_echeance.Text, Current_date, lab_idbar.Text)

        ' Charger la liste des échéances
        ChargerForm.Load_Echeance_ListBox(List_echeance)
        cc.annuler(T_Echeance)
        chargement()
        BtnValider_Echeance.Enabled = False
    End Sub


    Private Sub Guna2GradientButton20_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton20.Click
        cc.annuler(T_Session)
    End Sub


    Private Sub Guna2GradientButton48_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton48.Click
        cc.annuler(T_Echeance)
    End Sub

    Private Sub Guna2GradientButton43_Click_1(sender As Object, e As EventArgs) Handles btnCloturer_session.Click
        ' The session named in txtid_session is deleted, the tab is reset and the close button is
        ' disabled until something enables it again.
        cc.Delete_Session(txtid_session.Text)
        cc.annuler(T_Session)
        btnCloturer_session.Enabled = False

    End Sub


    Private Sub List_session_SelectedIndexChanged(sender As Object, e As EventArgs) Handles List_session.SelectedIndexChanged
        If List_session.SelectedItem IsNot Nothing Then
            ChargerForm.Load_Session_From_ListBox(List_session.SelectedItem.ToString())
        End If
    End Sub


    Private Sub Guna2ImageButton31_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton31.Click
        ' The échéance id is "EC" plus 14 upper-case hex digits from a new GUID, built the same
        ' way as session ids.
        txtid_echance.Text = "EC" & Guid.NewGuid().ToString("N").Substring(0, 14).ToUpper()

        txtDenom_echeance.Enabled = True
    End Sub

    Private Sub txtdenom_session_TextChanged(sender As Object, e As EventArgs) Handles txtdenom_session.TextChanged
        ' The validate button follows whether the text is empty. Whitespace alone counts as
        ' non-empty and enables it.
        If txtdenom_session.Text = "" Then
            BtnValider_session_P.Enabled = False

        Else
            BtnValider_session_P.Enabled = True
        End If

    End Sub


    Private Sub txtDenom_echeance_TextChanged(sender As Object, e As EventArgs) Handles txtDenom_echeance.TextChanged
        If txtDenom_echeance.Text = "" Then
            BtnValider_Echeance.Enabled = False
        Else
            BtnValider_Echeance.Enabled = True
        End If

    End Sub


    Private Sub Guna2TextBox3_TextChanged_1(sender As Object, e As EventArgs) Handles Guna2TextBox3.TextChanged
        ' Searches only for non-empty text, so clearing the box keeps the previous filtered list.
        If Guna2TextBox3.Text <> "" Then
            ChargerForm.Search_Echeance_ListBox(List_echeance, Guna2TextBox3.Text)
        End If
    End Sub

    Private Sub Guna2TextBox10_TextChanged(sender As Object, e As EventArgs) Handles Guna2TextBox10.TextChanged
        If Guna2TextBox10.Text <> "" Then
            ChargerForm.Search_Session_ListBox(List_session, Guna2TextBox10.Text)
        End If
    End Sub


    Private Sub Guna2ImageButton32_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton32.Click
        ChargerForm.Load_Echeance_ListBox(List_echeance)
        chargement()
    End Sub

    Private Sub Guna2ImageButton10_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton10.Click

        ChargerForm.Load_Session_ListBox(List_session)
        chargement()
    End Sub


    Private Sub Guna2GradientButton34_Click_1(sender As Object, e As EventArgs) Handles Guna2GradientButton34.Click
        ' Resets the census tab by clearing and unchecking its controls, then puts the default
        ' logo and signature images from the resources back.
        cc.annuler(T_Recensement)
        cc.Annuler_checked(T_Recensement)
        logo.Image = My.Resources.sign__1_
        Signature.Image = My.Resources.image__2_

    End Sub

    Private Sub Guna2TextBox19_TextChanged_1(sender As Object, e As EventArgs) Handles Guna2TextBox19.TextChanged
        If Guna2TextBox19.Text <> "" Then

            ChargerForm.afficher_trace_users_inno_byname(Guna2TextBox19.Text, dtgv_users_inno)
        End If
    End Sub

    Private Sub Guna2ImageButton35_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton35.Click
        ChargerForm.afficher_trace_users_inno(dtgv_users_inno)
    End Sub

    Private Sub Guna2ImageButton30_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton30.Click
        ' The daily search passes the date as yyyy-MM-dd text. The monthly search passes the
        ' DateTime itself, so that call works out the month. With neither option set, only a
        ' message is shown.
        If RB_Journaliers_User_Inno_treace.Checked = True Then
            ChargerForm.afficher_trace_users_inno_By_date(Date_trace_inno.Value.ToString("yyyy-MM-dd"), dtgv_users_inno)
        ElseIf RB_Mensuel_U_inno_Trace.Checked = True Then
            ChargerForm.afficher_trace_users_inno_By_Month(Date_trace_inno.Value, dtgv_users_inno)

        Else
            MsgBox("Aucun critère n'a été choisi", vbInformation, "Echec")
        End If
    End Sub

    Private Sub Guna2TextBox8_TextChanged(sender As Object, e As EventArgs) Handles Guna2TextBox8.TextChanged
        ' An empty box clears the grid instead of querying. Other text searches traces by name
        ' within the current lab_idbar.
        If Guna2TextBox8.Text = "" Then
            dtgv_trace.Rows.Clear()
            Exit Sub
        End If
        ChargerForm.afficher_trace_Par_nom(lab_idbar.Text, Guna2TextBox8.Text, dtgv_trace)
    End Sub

    Private Sub Guna2ImageButton4_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton4.Click
        ChargerForm.afficher_tracer(lab_idbar.Text, dtgv_trace)
    End Sub

    Private Sub Guna2ImageButton18_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton18.Click
        ' Both branches pass the full yyyy-MM-dd date, so the monthly call also receives the day.
        ' If neither radio button is checked, nothing happens.
        If RB_Journalier_tr.Checked = True Then
            ChargerForm.afficher_trace_Par_date(lab_idbar.Text, date_trace.Value.ToString("yyyy-MM-dd"), dtgv_trace)
        ElseIf RB_Mensuel_tr.Checked = True Then
            ChargerForm.afficher_trace_Par_Mois(lab_idbar.Text, date_trace.Value.ToString("yyyy-MM-dd"), dtgv_trace)
        End If
    End Sub


    Private Sub BtnValider_abonnement_Click(sender As Object, e As EventArgs) Handles BtnValider_abonnement.Click

        ' Or evaluates all three tests, and any empty field stops the save. The barreau id in
        ' txtidbar_Ab is not part of this test.
        If txtEmail_Ab.Text = "" Or txtidabon_Ab.Text = "" Or txtduree_Ab.Text = "" Then
            MsgBox("Veuilles renseigner les champs vides S.V.P", vbCritical, "Avertissement")
            Exit Sub
        End If
        Dim type_duree As String
        Dim type_abonnement As String

        ' The chosen option gives the unit passed with the duration: trial "jour(s)", daily
        ' "jour", monthly "mois", yearly "an(s)". The option's caption becomes the subscription
        ' type.
        If RB_Essaie_Ab.Checked = True Then
            type_duree = "jour(s)"
            type_abonnement = RB_Essaie_Ab.Text
        ElseIf RB_Journalier_Ab.Checked = True Then
            type_duree = "jour"
            type_abonnement = RB_Journalier_Ab.Text
        ElseIf RB_Mensuel_Ab.Checked = True Then
            type_duree = "mois"
            type_abonnement = RB_Mensuel_Ab.Text
        ElseIf RB_Annuel_Ab.Checked = True Then
            type_duree = "an(s)"
            type_abonnement = RB_Annuel_Ab.Text
        Else
            MsgBox("Veuilles selection un type d'abonnement S.V.P", vbCritical, "Avertissement")
            Exit Sub
        End If

        ' The wait cursor and the disabled button cover the internet check and the call. Finally
        ' restores both on every path, including each Exit Sub inside the Try.
        Me.Cursor = Cursors.WaitCursor
        BtnValider_abonnement.Enabled = False

        Try
            ' Vérifier si une connexion internet est disponible
            If ChargerForm.CheckInternet_() Then
                AM.AbonnementDirect(txtidbar_Ab.Text, txtidabon_Ab.Text, type_abonnement, txtduree_Ab.Text, type_duree)
            Else
                ' Leaving here still runs Finally, and skips the reset below, so the fields stay
                ' filled for a later try.
                MsgBox("Vous n'etes pas connecté à l'intenet " + vbCrLf + " Veuillez ressayer plus tard quand vous seriez connecté", vbCritical, "Avertissement")
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox("Une erreur inattendue est survenue : " & ex.Message, vbCritical)
            Exit Sub
        Finally
            Me.Cursor = Cursors.Default
            BtnValider_abonnement.Enabled = True
        End Try

        ' Reached only when the call returned without an exception. The reset and the disabling
        ' override the Finally's re-enable, so Guna2ImageButton33 must make a new id before
        ' another submission.
        cc.annuler(T_Reab)
        cc.Annuler_checked(T_Reab)
        BtnValider_abonnement.Enabled = False
    End Sub


    Private Sub Guna2ImageButton11_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton11.Click
        ChargerForm.afficher_Barreau_pour_Reabonnement(dtgv_Ab)
    End Sub


    Private Sub txtRech_F_User_TextChanged(sender As Object, e As EventArgs) Handles txtRech_F_User.TextChanged
        ' An empty box clears the grid instead of listing every user. Other text runs the search.
        If txtRech_F_User.Text = "" Then
            dtgv_User_conf.Rows.Clear()
            Exit Sub
        End If
        ChargerForm.rechecher_Userconfig(txtRech_F_User.Text, dtgv_User_conf)
    End Sub

    Private Sub Guna2TextBox13_TextChanged(sender As Object, e As EventArgs) Handles Guna2TextBox13.TextChanged
        ' Searches only for non-empty text, so clearing the box leaves the previous rows in
        ' dtgv_Ab.
        If Guna2TextBox13.Text <> "" Then
            ChargerForm.afficher_Barreau_pour_Reabonnement_par_nom(Guna2TextBox13.Text, dtgv_Ab)
        End If

    End Sub

    ''' <summary>
    ''' Takes the barreau id from column 0 of the current row, then fills the contact fields and the
    ''' current subscription fields from one query.
    ''' </summary>
    Public Sub ChargerAbonnementDepuisDataGridView()
        Try
            ' With no selected row, a message is shown and no field changes.
            If dtgv_Ab.SelectedRows.Count = 0 Then
                MessageBox.Show("Veuillez sélectionner un barreau dans la liste.")
                Return
            End If

            Dim idbar As String = dtgv_Ab.CurrentRow.Cells(0).Value.ToString()
            txtidbar_Ab.Text = idbar

            ' The LEFT JOIN returns the barreau even when it has no non-deleted subscription; the
            ' subscription columns then come back NULL and are shown empty. Ordering by
            ' date_creation descending with LIMIT 1 keeps the newest subscription when several
            ' exist.
            cc.Connect()
            ' Requête principale
            Dim query As String = "
            SELECT 
                b.Nom_bar,
                b.email,
                b.contact,
                a.type_abon,
                a.jours_restant,
                a.duree_jours_total
            FROM barreau b
            LEFT JOIN abonnement a ON a.idbar = b.idbar AND a.is_deleted = 0
            WHERE b.idbar = @idbar
            ORDER BY a.date_creation DESC
            LIMIT 1
        "

            Using cmd As New SQLiteCommand(query, CommandClass_.con)
                cmd.Parameters.AddWithValue("@idbar", idbar)

                Dim reader As SQLiteDataReader = cmd.ExecuteReader()

                If reader.Read() Then
                    ' DBNull.Value.ToString() returns an empty string, so a NULL name or email
                    ' shows blank without a separate check.
                    txtNom_bar_Ab.Text = reader!Nom_bar.ToString()
                    txtEmail_Ab.Text = reader!email.ToString
                    ' The explicit NULL checks turn a barreau without a subscription into three
                    ' empty fields.
                    txtType_Ab_EnCours.Text = If(IsDBNull(reader!type_abon), "", reader!type_abon.ToString())
                    txtNbre_jour_Ab_Rest.Text = If(IsDBNull(reader!jours_restant), "", reader!jours_restant.ToString())
                    txtDurree_Ab_Encours.Text = If(IsDBNull(reader!duree_jours_total), "", reader!duree_jours_total.ToString())
                Else
                    MessageBox.Show("Aucun barreau trouvé pour cet ID.")
                End If

                reader.Close()
            End Using

        Catch ex As Exception
            MessageBox.Show("Erreur : " & ex.Message)
        End Try
    End Sub

    Private Sub dtgv_Ab_SelectionChanged(sender As Object, e As EventArgs) Handles dtgv_Ab.SelectionChanged

    End Sub

    Private Sub Guna2GradientButton41_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton41.Click

        ' Starts a new user with an "US" id. The email Tag is cleared because it holds the email
        ' as loaded for an existing user, and a new record has none.
        txtid_f_User.Text = "US" & Guid.NewGuid().ToString("N").Substring(0, 14).ToUpper()
        txtEmail_f_User.Tag = Nothing
        Btnvalider_F_User.Enabled = True
    End Sub

    Private Sub RB_Essaie_Ab_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Essaie_Ab.CheckedChanged

    End Sub

    Private Sub Guna2ImageButton33_Click_1(sender As Object, e As EventArgs) Handles Guna2ImageButton33.Click

        ' The "AB" id is not upper-cased, unlike the other prefixes, so its hex letters stay lower
        ' case.
        Dim id = "AB" & Guid.NewGuid().ToString("N").Substring(0, 14)
        txtidabon_Ab.Text = id.ToString
        BtnValider_abonnement.Enabled = True
    End Sub

    Private Sub dtgv_Ab_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dtgv_Ab.CellMouseClick
        ChargerAbonnementDepuisDataGridView()
    End Sub

    Private Sub Guna2ImageButton25_Click_1(sender As Object, e As EventArgs) Handles Guna2ImageButton25.Click
        ChargerForm.afficher_Userconfig(dtgv_User_conf)
    End Sub

    ''' <summary>
    ''' Clears the previous photo, reads the chosen user, finds the photo file through
    ''' Get_Image_Path on the same open connection, then fills the barreau field. Finally closes the
    ''' shared connection whatever the outcome.
    ''' </summary>
    Private Sub dtgv_User_conf_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dtgv_User_conf.CellMouseClick
        Try

            If dtgv_User_conf.CurrentRow Is Nothing Then Exit Sub

            cc.Connect()

            ' --- Libération mémoire image si déjà affichée ---
            If Photo_first_user.Image IsNot Nothing Then
                ' The old image is detached from the picture box before it is disposed, so the
                ' control never holds a disposed image.
                Dim oldImage As Image = Photo_first_user.Image
                Photo_first_user.Image = Nothing
                oldImage.Dispose()
            End If

            ' --- Récupération ID User sélectionné ---
            Dim idUser As String = dtgv_User_conf.CurrentRow.Cells(0).Value.ToString()
            ' If no user row matches, bar stays empty and the image lookup below runs with an
            ' empty barreau id.
            Dim bar As String = ""

            ' --- REQUÊTE PRINCIPALE UTILISATEUR ---
            Using cmd As New SQLiteCommand("
            SELECT idutilisateur, prenom, nom, sexe, contact,
                   email_, password_, profil, idbar
            FROM utilisateur
            WHERE idutilisateur=@iduser AND is_deleted=0", CommandClass_.con)

                cmd.Parameters.AddWithValue("@iduser", idUser)

                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    If reader.Read() Then

                        txtid_f_User.Text = reader!idutilisateur.ToString
                        txtprenom_F_User.Text = reader!prenom.ToString
                        txtnom_F_Useer.Text = reader!nom.ToString
                        Cosexe_F_user.Text = reader!sexe.ToString
                        txtcontact_F_User.Text = reader!contact.ToString
                        txtEmail_f_User.Text = reader!email_.ToString
                        ' Tag keeps the email as read from the database, apart from the editable
                        ' Text. Guna2GradientButton41_Click resets it to Nothing for a new user.
                        txtEmail_f_User.Tag = txtEmail_f_User.Text
                        txtPW_F_User.Text = reader!password_.ToString
                        ' The stored password fills both the password and confirmation boxes, so
                        ' they match until one is edited.
                        txtConfrim_PW_F_USer.Text = reader!password_.ToString
                        coProfil_F_User.Text = reader!profil.ToString
                        bar = reader!idbar.ToString

                        ' Activer bouton validation
                        Btnvalider_F_User.Enabled = True

                    End If
                End Using
            End Using

            ' --- IMAGE ---
            Dim fileName As String = Get_Image_Path("utilisateur", idUser, "photo", bar)
            ' An empty path means Get_Image_Path found no row, found a NULL url or failed. In each
            ' case the default resource image is shown.
            If Not String.IsNullOrEmpty(fileName) Then

                Dim imagePath As String = Path.Combine(CommandClass_.imagesFolder, fileName)

                If File.Exists(imagePath) Then

                    ' FileShare.ReadWrite lets the file open while other handles are open on it.
                    ' Copying into a new Bitmap before the stream closes leaves the picture box
                    ' with an image that no longer needs the file or the stream.
                    Using fs As New FileStream(imagePath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                        Using img As Image = Image.FromStream(fs)
                            Photo_first_user.Image = New Bitmap(img)
                        End Using
                    End Using

                Else
                    Photo_first_user.Image = My.Resources.image__2_
                End If

            Else
                Photo_first_user.Image = My.Resources.image__2_
            End If

            ' --- BARREAU ---

            ChargerForm.Retourner_id_Barreaue(txtrechercher_bar_First_U, bar)

            ' Exit Sub inside Try still runs the Finally block, so the connection is closed on
            ' this path too.
            Exit Sub

        Catch ex As Exception
            MsgBox("Erreur chargement utilisateur : " & ex.Message, vbCritical, "Chargement utilisateur")
            Exit Sub

        Finally
            ' The shared connection is closed on every path, so any later query must call
            ' cc.Connect again first.
            If CommandClass_.con IsNot Nothing AndAlso
           CommandClass_.con.State = ConnectionState.Open Then
                CommandClass_.con.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns the image_url of the first non-deleted image that matches the entity type, id, image
    ''' kind and barreau, or Nothing when there is no row. It relies on CommandClass_.con already
    ''' being open and does not connect by itself.
    ''' </summary>
    Function Get_Image_Path(entityType As String, entityId As String, imageType As String, idbar As String) As String

        Try
            Using cmd As New SQLiteCommand("SELECT image_url FROM images_ 
                                       WHERE entity_type=@entity_type AND entity_id=@entity_id 
                                         AND image_type=@image_type AND idbar=@idbar AND is_deleted=0", CommandClass_.con)
                cmd.Parameters.AddWithValue("@entity_type", entityType)
                cmd.Parameters.AddWithValue("@entity_id", entityId)
                cmd.Parameters.AddWithValue("@image_type", imageType)
                cmd.Parameters.AddWithValue("@idbar", idbar)

                ' ExecuteScalar returns Nothing when no row matches. It returns DBNull for a NULL
                ' url, whose ToString gives "", so the caller sees an empty string.
                Dim res = cmd.ExecuteScalar()
                If res IsNot Nothing Then
                    Return res.ToString()
                Else
                    Return Nothing
                End If
            End Using
        Catch
            ' Any failure, such as a closed connection, becomes Nothing, and the caller then shows
            ' the default image.
            Return Nothing
        End Try
    End Function

    Private Sub txtrechercher_bar_First_U_TextChanged(sender As Object, e As EventArgs) Handles txtrechercher_bar_First_U.TextChanged
        ' An empty search box unchecks Check_bar and skips the lookup. Other text is passed to
        ' ChargerForm.Retourner_nom_Barreaue together with txt_idbarreau.
        If txtrechercher_bar_First_U.Text = "" Then
            Check_bar.Checked = False
            Exit Sub
        End If
        ChargerForm.Retourner_nom_Barreaue(txt_idbarreau, txtrechercher_bar_First_U.Text)
    End Sub

End Class
