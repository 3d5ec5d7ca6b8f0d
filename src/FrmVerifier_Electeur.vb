' Verifies a voter's fingerprint against their stored template and, on a match, records a direct
' vote or a proxy vote. Loading the form reads fp_avocat into LoadedTemplates, takes the voter id
' from Form1 and arms VerificationControl1. Each completed capture goes through
' TraitementVoteAsync, which matches on a worker thread and then calls PerformDatabaseInsert. That
' method reads the election type, session, bar and candidate from Form1's labels and either writes
' the vote or checks and bumps the procuration_count row before writing the grantor's vote. A
' match closes the form, while a mismatch re-arms the control.
Imports System.Drawing
Imports System.Media
Imports DPFP
Imports DPFP.Verification
Imports DPFP.Gui.Verification
Imports System.Data.SQLite
Imports System.Threading.Tasks

Public Class FrmVerifier_Electeur
    ''' <summary>
    ''' Id of the voter being checked, copied from Form1 at load. It is the template key and the
    ''' voter or proxy holder in every write below.
    ''' </summary>
    Private idavocat_electeur As String = ""
    Dim myToolTip As New ToolTip()
    ''' <summary>
    ''' Keyed by voter id. Every row read is stored under the same key, so this holds at most one
    ''' template: the last row returned.
    ''' </summary>
    Private LoadedTemplates As New Dictionary(Of String, Template)()
    ''' <summary>
    ''' Set when a capture starts being handled, and any later call while it is set returns at once.
    ''' Only ResetVerification clears it, so after a successful vote it stays set until the form
    ''' closes.
    ''' </summary>
    Private isProcessing As Boolean = False

    ''' <summary>
    ''' Fade flags read by Timer1_Tick: fadingOut dims the form to half opacity, and fadingIn
    ''' restores it after FrmLoading closes.
    ''' </summary>
    Private fadingOut As Boolean = False
    Private fadingIn As Boolean = False

    Private Sub FrmVerifier_Electeur_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' VerificationControl1_OnComplete is also bound by its Handles clause, so a capture can
        ' reach it through both bindings. isProcessing, set before any Await, lets only the first
        ' call proceed.
        AddHandler VerificationControl1.OnComplete, AddressOf VerificationControl1_OnComplete
        VerificationControl1.Active = True
        PreloadTemplates()
        ' PreloadTemplates reads the same label itself, so the dictionary key and this field hold
        ' equal text even though this is set afterwards.
        idavocat_electeur = Form1.Lab_idavocat.Text
    End Sub

    ' Optimisation clé 2: Préchargement des templates au démarrage
    Private Sub PreloadTemplates()
        Try

            ' Every query in this form first calls ChargerForm.cc.Connect and then runs on
            ' CommandClass_.con.
            ChargerForm.cc.Connect()

            ' Only non-deleted rows for this voter and bar are read. With zero rows the dictionary
            ' stays empty, and the lookup in TraitementVoteAsync later throws into its error path.
            Dim query As String = "SELECT  FTemp FROM fp_avocat WHERE is_deleted=0 AND idavocat=@idavocat AND idbar=@idbar"
            Using Comm As New SQLiteCommand(query, CommandClass_.con)
                With Comm.Parameters
                    .Clear()
                    .AddWithValue("@idbar", Form1.lab_idbar.Text)
                    .AddWithValue("@idavocat", Form1.Lab_idavocat.Text)
                End With

                Using Reader As SQLiteDataReader = Comm.ExecuteReader()
                    While Reader.Read()
                        Dim template As New DPFP.Template()
                        ' FTemp must hold a serialized DPFP template as a blob. A NULL value makes
                        ' the cast throw, which ends the load in the message box below.
                        template.DeSerialize(CType(Reader("FTemp"), Byte()))
                        LoadedTemplates(Form1.Lab_idavocat.Text) = template
                        ' The check-mark animation is started once for every template row read, on
                        ' the form's thread that owns PictureBox2.
                        AnimateTransition(PictureBox2, My.Resources.mark)
                    End While
                End Using
            End Using
        Catch ex As Exception
            ' The error is shown and not rethrown, so the form still opens with whatever templates
            ' were read before the failure.
            MessageBox.Show("Erreur préchargement templates : " & ex.Message)
        End Try
    End Sub

    ' Optimisation clé 4: Asynchronisation optimisée
    Public Sub VerificationControl1_OnComplete(Control As Object,
                                              FeatureSet As DPFP.FeatureSet,
                                              ByRef EventHandlerStatus As DPFP.Gui.EventHandlerStatus) Handles VerificationControl1.OnComplete
        ' Success is reported to the control right away. TraitementVoteAsync is not awaited, so
        ' this handler returns before matching finishes.
        EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Success
        TraitementVoteAsync(FeatureSet)
    End Sub

    ''' <summary>
    ''' Writes the vote for the election type shown on Form1 and returns whether anything was
    ''' written. Check_vote_moi chooses a vote in the voter's own name; otherwise the voter acts as
    ''' proxy holder for Lab_idavocat_procurant, limited by ProcurationCountReached. Any type other
    ''' than the two cases writes nothing and returns False. Exceptions from the database calls pass
    ''' up to the caller.
    ''' </summary>
    Private Function PerformDatabaseInsert() As Boolean
        ' True once a vote or a proxy vote is written.
        Dim enregistre As Boolean = False
        With Form1
            Dim type_election As String = .Lab_type_election.Text
            Dim Session As String = .lab_Session.Text
            Dim idbar As String = .lab_idbar.Text
            Dim date_vote As String = DateAndTime.Now.ToString("yyyy-MM-dd")

            Select Case type_election

                Case "Batonnier"
                    If .Check_vote_moi.Checked Then
                        '##################enregistrement###########################
                        ChargerForm.cc.Voter(idavocat_electeur, type_election, .Lab_numero_candidat.Text, .Lab_idcandidature.Text, Session, date_vote, idbar)
                        enregistre = True
                        '###########verification_procuration######################################
                    Else
                        '#######Verification procuration_count#########
                        If ProcurationCountReached(idavocat_electeur, Session, type_election, idbar) Then
                            VoiceSpeak("Impossible de voter; Vous avez atteint le seuil de vos procurations")
                        Else
                            '#############enregistrement##################################
                            Save_Procuration_Count_Vote_batonnier(.Lab_idavocat_procurant.Text, idavocat_electeur, Session, type_election, idbar)
                            enregistre = True

                        End If

                    End If

                Case "Membre du conseil de l'ordre"
                    If .Check_vote_moi.Checked Then
                        ' ✅ 1er cas : Vote normal - Enregistrement standard
                        FrmConfirm_MultiCandidat_Choice.Select_multiple_candidat(.ListView_candidat)

                        ' enregistre becomes True only if at least one candidate was selected. An
                        ' empty selection writes nothing and returns False.
                        For Each candidat In FrmConfirm_MultiCandidat_Choice.candidatsSelectionnes

                            ' ✅ 1er cas : Vote normal - Insertion dans table d'enregistrement des votes
                            ChargerForm.cc.Voter(idavocat_electeur, type_election, candidat.Numero, candidat.Id, Session, date_vote, idbar)
                            enregistre = True

                        Next

                    Else
                        ' 🔍 2eme cas : Vote par procuration - Vérifier conteur
                        If ProcurationCountReached(idavocat_electeur, Session, type_election, idbar) Then

                            ' → Le seuil de 2 est atteint
                            VoiceSpeak("Impossible de voter; Vous avez atteint le seuil de vos procurations")
                        Else

                            ' ✅ Procuration autorisée : Enregistrez dans la table !
                            Save_Procuration_Count_Vote_Membre_conseil(.Lab_idavocat_procurant.Text, idavocat_electeur, Session, type_election, idbar)
                            enregistre = True

                        End If


                    End If


            End Select


            ' Runs for every election type after the Select, whether or not a vote was written. It
            ' is skipped only when a call above throws.
            .ToggleSidebar_vote()

        End With
        Return enregistre
    End Function
    Private Sub ResetVerification()
        ' The guard is cleared before re-arming, so the next capture is processed.
        isProcessing = False
        VerificationControl1.Active = True
    End Sub

    ' Optimisation clé 5: Fonction de synthèse vocale optimisée
    Private Sub VoiceSpeak(text As String)
        Try
            ' Late-bound SAPI COM object. Any failure, including SAPI being absent, is swallowed
            ' and the text is simply not spoken.
            Dim voice As Object = CreateObject("sapi.spvoice")
            For Each v In voice.GetVoices()
                ' Picks the first installed voice whose lower-cased description contains "french"
                ' or "français". If none matches, the default voice is kept.
                If v.GetDescription().ToLower().Contains("french") Or
               v.GetDescription().ToLower().Contains("français") Then
                    voice.Voice = v
                    Exit For
                End If
            Next
            voice.Rate = -1
            ' Flag 1 is SAPI's asynchronous flag, so Speak returns while speech is still playing
            ' and the caller moves straight on to the animation.
            voice.Speak(text, 1)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Abandons the vote without writing anything. It clears and hides the chosen-candidate display
    ''' on Form1, swaps the candidate tab for the election-type tab, and closes this form.
    ''' </summary>
    Private Sub btnnew_E_Click(sender As Object, e As EventArgs) Handles btnnew_E.Click
        With Form1
            .Lab_idcandidature.Text = ""
            .lab_nom_candidat.Text = ""
            .Lab_postnom_candidat.Text = ""
            .Lab_Prenom_candidat.Text = ""
            .Lab_numero_candidat.Text = ""
            .photo_candidat_choix.Image = Nothing
            .Lab_idcandidature.Visible = False
            .Lab_postnom_candidat.Visible = False
            .Lab_Prenom_candidat.Visible = False
            .Lab_numero_candidat.Visible = False
            .photo_candidat_choix.Visible = False
            .Menu_vote.TabPages.Remove(.T_Candidat)
            ' Removing before adding keeps the election-type tab from being listed twice and
            ' leaves it as the last page.
            .Menu_vote.TabPages.Remove(.T_Types_Election)
            .Menu_vote.TabPages.Add(.T_Types_Election)
            .ToggleSidebar_vote()

        End With
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The fade has two phases. Opacity drops 0.05 per tick until it is no longer above 0.5,
        ' about ten ticks from 1. FrmLoading then shows modally, and only after it closes does the
        ' timer restart to climb back in 0.05 steps.
        If fadingOut Then
            If Me.Opacity > 0.5 Then
                Me.Opacity -= 0.05
            Else
                ' The timer is stopped before ShowDialog, because the modal form's message loop
                ' would otherwise keep delivering ticks.
                Timer1.Stop()
                fadingOut = False
                Dim FrmLoading As New FrmLoading()
                FrmLoading.ShowDialog()
                fadingIn = True
                Timer1.Start()
            End If
        ElseIf fadingIn Then
            If Me.Opacity < 1 Then
                Me.Opacity += 0.05
            Else
                Me.Opacity = 1
                Timer1.Stop()
                fadingIn = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads Conteur from the first matching non-deleted row. No row means no proxy has been used
    ''' yet, and 2 or more means the limit is reached. Example: Conteur 1 gives False, the save
    ''' bumps it to 2, and the next attempt gives True and is refused.
    ''' </summary>
    Public Function ProcurationCountReached(ByVal idavocat_procurer As String, ByVal Session As String, ByVal type_elec As String, ByVal Idbar As String) As Boolean
        ' Connexion à la base de données
        ChargerForm.cc.Connect()

        Dim sql As String = "
        SELECT Conteur
        FROM procuration_count
        WHERE idavocat_procurer = @idprocurer
          AND Session = @session
          AND type_elec = @type_elec
          AND Idbar = @idbar
          AND is_deleted = 0
    "
        Using cmd As New SQLiteCommand(sql, CommandClass_.con)
            cmd.Parameters.AddWithValue("@idprocurer", idavocat_procurer)
            cmd.Parameters.AddWithValue("@session", Session)
            cmd.Parameters.AddWithValue("@type_elec", type_elec)
            cmd.Parameters.AddWithValue("@idbar", Idbar)

            Dim result = cmd.ExecuteScalar()

            ' Vérification si aucun enregistrement trouvé
            If result Is Nothing OrElse IsDBNull(result) Then
                Return False ' Pas de ligne trouvée
            End If

            ' Vérification du conteur
            Return Convert.ToInt32(result) >= 2
        End Using
    End Function

    ''' <summary>
    ''' Counts one more proxy vote for idavocat_procurer and writes the single Bâtonnier vote under
    ''' the grantor idavocat. The vote's type, session, candidate and bar come from Form1's labels,
    ''' not from the parameters. There is no Try here, so failures reach TraitementVoteAsync's
    ''' catch.
    ''' </summary>
    Public Sub Save_Procuration_Count_Vote_batonnier(ByVal idavocat As String, ByVal idavocat_procurer As String, ByVal Session As String, ByVal Type_elec As String, ByVal Idbar As String)

        ' 1) Connexion à la base de données
        ChargerForm.cc.Connect()

        ' 2) Vérifier si une ligne existe déjà pour ce procurer pour une session et type d'élection données
        Dim sqlCheck As String = "
        SELECT IdProcuration, Conteur
        FROM procuration_count
        WHERE idavocat_procurer = @idprocurer
          AND Session = @session
          AND Type_elec = @type_elec
          AND Idbar = @idbar
          AND is_deleted = 0
    "

        Using cmdCheck As New SQLiteCommand(sqlCheck, CommandClass_.con)
            cmdCheck.Parameters.AddWithValue("@idprocurer", idavocat_procurer)
            cmdCheck.Parameters.AddWithValue("@session", Session)
            cmdCheck.Parameters.AddWithValue("@type_elec", Type_elec)
            cmdCheck.Parameters.AddWithValue("@idbar", Idbar)

            Using reader As SQLiteDataReader = cmdCheck.ExecuteReader()
                If reader.Read() Then
                    ' Une ligne existe => requête simple pour mise à jour sans re-execute
                    Dim idProcurationExistante As String = reader("IdProcuration").ToString()
                    ' The new counter is the read value plus one. For example, 1 becomes 2, which
                    ' makes ProcurationCountReached refuse the next proxy.
                    Dim conteur As Integer = Convert.ToInt32(reader("Conteur"))

                    ' Incrémentation avec opération directe (pas de nouvelle connexion ni ExecuteNonQuery déclenché ailleurs)
                    Dim newConteur As Integer = conteur + 1

                    ' 3) Mise à jour du conteur sans InterlockedExchange
                    Dim sqlUpdate As String = "
                    UPDATE procuration_count
                    SET Conteur = @newConteur,
                        updated_at = CURRENT_TIMESTAMP
                    WHERE IdProcuration = @id
                "

                    Using cmdUpdate As New SQLiteCommand(sqlUpdate, CommandClass_.con)
                        cmdUpdate.Parameters.AddWithValue("@newConteur", newConteur)
                        cmdUpdate.Parameters.AddWithValue("@id", idProcurationExistante)
                        cmdUpdate.ExecuteNonQuery()
                    End Using

                    ' 4) Insérer le vote principal 1 seul fois directement
                    With Form1
                        ' On this branch too (row already present) the vote is the grantor's,
                        ' recorded under idavocat.
                        ChargerForm.cc.Voter(idavocat,
                             .Lab_type_election.Text,
                             .Lab_numero_candidat.Text,
                             .Lab_idcandidature.Text,
                             .lab_Session.Text,
                             DateAndTime.Now.ToString("yyyy-MM-dd"),
                             .lab_idbar.Text)
                    End With

                    ' Returning here keeps the insert path below, which writes its own vote, from
                    ' running as well.
                    Exit Sub
                End If
            End Using
        End Using

        ' Si aucune ligne n'a été trouvée, on insère une première ligne avec compteur = 1
        ' 3) Générer un nouvel ID
        Dim IdProcuration As String = "PC" &
        System.Guid.NewGuid().ToString("N").Substring(0, 12).ToUpper()

        ' 4) Insérer une nouvelle ligne
        Dim sqlInsert As String = "
        INSERT INTO procuration_count
            (IdProcuration, idavocat, idavocat_procurer, Session, Type_elec, Conteur, Idbar, updated_at, is_deleted)
        VALUES
            (@id, @idavocat, @idprocurer, @session, @type_elec, 1, @idbar, CURRENT_TIMESTAMP, 0)
    "

        Using cmdInsert As New SQLiteCommand(sqlInsert, CommandClass_.con)
            cmdInsert.Parameters.AddWithValue("@id", IdProcuration)
            cmdInsert.Parameters.AddWithValue("@idavocat", idavocat)
            cmdInsert.Parameters.AddWithValue("@idprocurer", idavocat_procurer)
            cmdInsert.Parameters.AddWithValue("@session", Session)
            cmdInsert.Parameters.AddWithValue("@type_elec", Type_elec)
            cmdInsert.Parameters.AddWithValue("@idbar", Idbar)
            cmdInsert.ExecuteNonQuery()
        End Using

        ' 5) Enregistrement du vote principal à la table de vote
        With Form1
            ChargerForm.cc.Voter(idavocat,
                 .Lab_type_election.Text,
                 .Lab_numero_candidat.Text,
                 .Lab_idcandidature.Text,
                 .lab_Session.Text,
                 DateAndTime.Now.ToString("yyyy-MM-dd"),
                 .lab_idbar.Text)
        End With



    End Sub

    ''' <summary>
    ''' Uses the same counter logic as the Bâtonnier save, then writes one vote per candidate
    ''' selected in Form1.ListView_candidat, all under the grantor. The counter is bumped before
    ''' candidates are chosen, so it grows even if none are selected. Errors are shown in a message
    ''' box and not rethrown.
    ''' </summary>
    Public Sub Save_Procuration_Count_Vote_Membre_conseil(ByVal idavocat As String, ByVal idavocat_procurer As String, ByVal Session As String, ByVal Type_elec As String, ByVal Idbar As String)
        Try
            ChargerForm.cc.Connect()

            ' 1. Vérifier s'il existe déjà une procuration
            Dim idProcuration As String = ""
            Dim conteur As Integer = 0
            Dim existeDeja As Boolean = False

            Using checkCmd As New SQLiteCommand("
            SELECT IdProcuration, Conteur
            FROM procuration_count
            WHERE idavocat_procurer = @idavocat_procurer
              AND Idbar = @idbar
              AND Session = @session
              AND Type_elec = @Type_elec
              AND is_deleted = 0", CommandClass_.con)

                checkCmd.Parameters.AddWithValue("@idavocat_procurer", idavocat_procurer)
                checkCmd.Parameters.AddWithValue("@idbar", Idbar)
                checkCmd.Parameters.AddWithValue("@session", Session)
                checkCmd.Parameters.AddWithValue("@Type_elec", Type_elec)

                Using reader As SQLiteDataReader = checkCmd.ExecuteReader()
                    ' Only the first matching row is used. existeDeja then picks between updating
                    ' that row and inserting a new one.
                    If reader.Read() Then
                        existeDeja = True
                        idProcuration = Convert.ToString(reader("IdProcuration"))
                        conteur = Convert.ToInt32(reader("Conteur"))
                    End If
                End Using
            End Using

            If existeDeja Then
                ' 2. Mettre à jour le conteur
                Dim newConteur As Integer = conteur + 1
                Using updateCmd As New SQLiteCommand("
                UPDATE procuration_count
                SET Conteur = @conteur,
                    updated_at = CURRENT_TIMESTAMP
                WHERE IdProcuration = @id", CommandClass_.con)

                    updateCmd.Parameters.AddWithValue("@conteur", newConteur)
                    updateCmd.Parameters.AddWithValue("@id", idProcuration)
                    updateCmd.ExecuteNonQuery()
                End Using
            Else
                ' 3. Insérer un nouvel ID
                Dim prefix As String = "PC"
                Dim randomPart As String = Guid.NewGuid().ToString("N").Substring(0, 12).ToUpper()
                idProcuration = prefix & randomPart

                Using insertCmd As New SQLiteCommand("
                INSERT INTO procuration_count
                    (IdProcuration, idavocat, idavocat_procurer, Session, Type_elec, Conteur, Idbar, updated_at, is_deleted)
                VALUES
                    (@id, @idavocat, @idavocat_procurer, @session, @Type_elec, 1, @idbar, CURRENT_TIMESTAMP, 0)", CommandClass_.con)

                    insertCmd.Parameters.AddWithValue("@id", idProcuration)
                    insertCmd.Parameters.AddWithValue("@idavocat", idavocat)
                    insertCmd.Parameters.AddWithValue("@idavocat_procurer", idavocat_procurer)
                    insertCmd.Parameters.AddWithValue("@session", Session)
                    insertCmd.Parameters.AddWithValue("@Type_elec", Type_elec)
                    insertCmd.Parameters.AddWithValue("@idbar", Idbar)
                    insertCmd.ExecuteNonQuery()
                End Using
            End If

            FrmConfirm_MultiCandidat_Choice.Select_multiple_candidat(Form1.ListView_candidat)

            For Each candidat In FrmConfirm_MultiCandidat_Choice.candidatsSelectionnes
                With Form1
                    ' Writes one vote row per selected candidate, under the grantor idavocat.
                    ChargerForm.cc.Voter(idavocat, .Lab_type_election.Text, candidat.Numero, candidat.Id, .lab_Session.Text, DateAndTime.Now.ToString("yyyy-MM-dd"), .lab_idbar.Text)
                End With
            Next

        Catch ex As Exception
            MsgBox("Erreur Save_Procuration_Count_Vote_Membre_conseil : " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click

    End Sub

    ''' <summary>
    ''' Shrinks the box toward its centre, swaps the image, grows it back, then holds for a second.
    ''' Each of the 10 steps takes 2 pixels off the width and height and moves the corner 1 pixel
    ''' in. A 100×100 box at (0,0) reaches 80×80 at (10,10), then returns to its original bounds.
    ''' Errors are swallowed.
    ''' </summary>
    Public Async Function AnimateTransition(pic As PictureBox, newImage As Image) As Task
        Try
            Dim originalImage As Image = pic.Image
            Dim steps As Integer = 10
            Dim delay As Integer = 15

            ' Invoke runs the block on the thread that owns the control and needs the control's
            ' handle to exist.
            pic.Invoke(Sub()
                           pic.Visible = True
                           pic.BringToFront()
                       End Sub)

            ' Réduction
            For i As Integer = 1 To steps
                ' After each Await, these changes resume on the caller's synchronization context,
                ' which is the form's thread when called from its handlers.
                pic.Width -= 2
                pic.Height -= 2
                pic.Left += 1
                pic.Top += 1
                Await Task.Delay(delay)
            Next

            pic.Image = newImage

            ' Agrandissement
            For i As Integer = 1 To steps
                pic.Width += 2
                pic.Height += 2
                pic.Left -= 1
                pic.Top -= 1
                Await Task.Delay(delay)
            Next

            ' Callers that await this, such as TraitementVoteAsync, close the form only after the
            ' final image has been shown for a second.
            Await Task.Delay(1000)
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Unhooks the AddHandler subscription, hides the tooltip and schedules Close. It contains no
    ''' Await, so it finishes before returning, and any error is swallowed.
    ''' </summary>
    Private Async Sub SafeCloseVerificationForm()
        Try
            ' 1. Nettoyer les abonnements
            If VerificationControl1 IsNot Nothing AndAlso Not VerificationControl1.IsDisposed Then
                ' Removes only the subscription added in Load; the Handles binding is not
                ' affected.
                RemoveHandler VerificationControl1.OnComplete, AddressOf VerificationControl1_OnComplete
            End If

            ' 2. Cacher les ToolTips
            myToolTip.Hide(Me)

            ' 3. Fermeture différée du formulaire
            If Not Me.IsDisposed Then
                ' BeginInvoke defers Close until the current handler has returned. The form,
                ' disabled during the vote, is enabled again first: Mono does not close a
                ' disabled form.
                Me.Enabled = True
                Me.BeginInvoke(Sub() Me.Close())
            End If

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Handles each capture in a fixed order. The guard is set before any Await so that a second
    ''' call returns. The wait form is then shown and painted, using DoEvents plus a short delay.
    ''' Only after that is the control deactivated and matching started.
    ''' </summary>
    Private Async Sub TraitementVoteAsync(FeatureSet As DPFP.FeatureSet)
        If isProcessing Then Return
        isProcessing = True
        Dim FrmWaitWarning As New FrmWait
        FrmWaitWarning.Show(Me)
        Application.DoEvents()
        Await Task.Delay(100)
        ' Bloquer le contrôle
        VerificationControl1.Active = False

        Try

            ' Utiliser du Task pour ne pas bloquer le thread UI
            Dim result As New DPFP.Verification.Verification.Result
            Await Task.Run(Sub()
                               ' Runs on a thread-pool thread. A voter with no preloaded template
                               ' throws KeyNotFoundException here, which ends in the
                               ' critical-error path.
                               Dim template = LoadedTemplates(idavocat_electeur)
                               Dim verificator As New DPFP.Verification.Verification()
                               ' Verify fills result in place; only result.Verified is read
                               ' afterwards.
                               verificator.Verify(FeatureSet, template, result)
                           End Sub)


            If result.Verified Then
                FrmWaitWarning.Close()
                FrmWaitWarning.Dispose()
                ' Disabling the form blocks input while the votes are written and the animation
                ' plays.
                Me.Enabled = False
                ' The voter is told of the vote only once it is written; a refused proxy vote
                ' (its reason spoken by PerformDatabaseInsert) ends on the warning.
                If PerformDatabaseInsert() Then
                    VoiceSpeak("Vous avez voté")
                    Await AnimateTransition(PictureBox2, My.Resources.mark)
                Else
                    Await AnimateTransition(PictureBox2, My.Resources.warning)
                End If
                ' Runs after either outcome of a matched print, so the form closes even when a
                ' proxy vote was refused. isProcessing stays set until then.
                SafeCloseVerificationForm()
            Else
                FrmWaitWarning.Close()
                ' Re-arms the control so another capture can be tried.
                ResetVerification()

                ' The tooltip appears 5 pixels below the control's bottom-left corner and hides
                ' after 2000 ms.
                myToolTip.Show(
                  "❌ Empreinte non reconnue",
                  VerificationControl1,
                  0,
                  VerificationControl1.Height + 5,
                  2000
              )
            End If

        Catch ex As Exception

            ' Fermer le FrmWait s'il est encore ouvert
            If FrmWaitWarning IsNot Nothing Then FrmWaitWarning.Close()

            ' Any error is shown and the control re-armed, including one from
            ' PerformDatabaseInsert or the Bâtonnier save. The form stays open, and vote rows
            ' already written remain.
            MessageBox.Show("Erreur critique : " & ex.Message)
            ResetVerification()

        End Try
    End Sub
End Class
