' Reads lawyer card codes that a scanner types into txtrechercher and, on Enter, checks them
' against the SQLite database for the election type shown on Form1. A direct vote is checked
' through ChargerForm helpers. A proxy vote needs two scans, kept apart by First_IdAvocat and
' IsFirstStep: first the voter, then the procurant. A refusal clears Form1's candidate panel,
' rebuilds its tab pages and closes this form, while an accepted proxy writes both ids into Form1
' and opens FrmVerifier_Electeur. A timer keeps focus on the input box, and AnimateTransition
' swaps the status picture between steps.
Imports System.Data.SQLite
Public Class FrmScanner_card
    ''' <summary>
    ''' Only used for cc.Connect(); the queries themselves run on the shared CommandClass_.con.
    ''' </summary>
    Dim cc As New CommandClass_
    ''' <summary>
    ''' Id of the first card in a proxy vote, kept between two separate Enter presses; Nothing
    ''' whenever the sequence restarts.
    ''' </summary>
    Public First_IdAvocat As String = Nothing
    ''' <summary>
    ''' True while the next proxy scan is the voter's card, False while waiting for the procurant's
    ''' card.
    ''' </summary>
    Private IsFirstStep As Boolean = True

    Private Sub FrmScanner_card_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Lab_Message.Text = "Veuillez scanner votre carte d'avocat"
        Me.ActiveControl = txtrechercher
        txtrechercher.Focus()
        ' Every 200 ms KeepFocus_Tick pulls focus back to txtrechercher, so scanner keystrokes are
        ' not lost if the user clicks elsewhere on the form.
        TimerFocus.Interval = 200
        TimerFocus.Start()
    End Sub

    Private Sub txtRechercher_TextChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub txtrechercher_TextChanged_1(sender As Object, e As EventArgs) Handles txtrechercher.TextChanged

    End Sub

    Private Sub btnnew_E_Click(sender As Object, e As EventArgs) Handles btnnew_E.Click
        ' Same reset that the refusal branches below perform, followed by ToggleSidebar_vote.
        ' Removing both pages and re-adding only T_Types_Election leaves T_Candidat out and puts
        ' the election-type page at the end of the tab list.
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
            .Menu_vote.TabPages.Remove(.T_Types_Election)
            .Menu_vote.TabPages.Add(.T_Types_Election)
            Form1.ToggleSidebar_vote()
        End With
        Me.Close()
    End Sub

    Private Sub Lab_idavocat_TextChanged(sender As Object, e As EventArgs) Handles Lab_idavocat.TextChanged

    End Sub

    Private Sub Lab_idavocat_Click(sender As Object, e As EventArgs) Handles Lab_idavocat.Click

    End Sub

    Sub scanner_card()
        ' The KeyDown handler already rejects blank or whitespace-only input; this only guards
        ' direct calls. The text is passed untrimmed to the ChargerForm checks, unlike the proxy
        ' path, which trims it.
        If txtrechercher.Text = "" Then Exit Sub

        ' Only these two exact label texts are handled; any other election type makes a scan do
        ' nothing and leaves the form open.
        If Form1.Lab_type_election.Text = "Batonnier" Then
            ' Checked means the lawyer votes for themself; unchecked means the vote is cast by
            ' proxy and goes through the two-scan sequence.
            If Form1.Check_vote_moi.Checked = True Then
                'verifier si ce avocat existe
                If ChargerForm.Verifier_id_Electeur_exitant(txtrechercher.Text, Form1.Lab_idavocat, Form1.lab_idbar.Text) = True Then
                    ' Verifier_id_Electeur_exitant receives Form1.Lab_idavocat as a control and
                    ' writes the found id into it; that id is copied into this form's label.
                    Lab_idavocat.Text = Form1.Lab_idavocat.Text
                    ' If the copied text is still the literal "Lab_idavocat", neither branch below
                    ' runs and the form stays open with no message.
                    If Lab_idavocat.Text <> "Lab_idavocat" Then
                        ' True when this id already has a vote for the current session, election
                        ' type and bar, so the voter is refused and this form closes.
                        If ChargerForm.Verifier_id_Electeur_dans_vote(Lab_idavocat.Text, Form1.lab_Session.Text, Form1.Lab_type_election.Text, Form1.lab_idbar.Text) = True Then
                            Lab_Message.Text = "Impossible de voté deux fois"
                            Form1.VoiceSpeak("Desolé; il est Impossible de voter deux fois")

                            'Clear Fields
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
                                .Menu_vote.TabPages.Remove(.T_Types_Election)
                                .Menu_vote.TabPages.Add(.T_Types_Election)
                            End With
                            Me.Close()
                        Else 'Dernière validation
                            ' Not yet voted: the final check is handed to ChargerForm with the raw
                            ' scanned code, and this form stays open.
                            ChargerForm.Verifier_id_Electeur_valider(txtrechercher.Text, Form1.Lab_idavocat, Form1.lab_idbar.Text)
                        End If
                    End If
                Else
                    ' Unknown card: the message, speech and warning animation start, but
                    ' AnimateTransition is not awaited, so Me.Close() runs at once after them.
                    Lab_Message.Text = "Votant invalide"
                    Form1.VoiceSpeak("Votant invalide")
                    AnimateTransition(PictureBox2, My.Resources.warning)

                    'Clear Fields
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
                        .Menu_vote.TabPages.Remove(.T_Types_Election)
                        .Menu_vote.TabPages.Add(.T_Types_Election)
                    End With
                    Me.Close()
                End If
            ElseIf Form1.Check_vote_moi.Checked = False Then
                ' Trimmed here, so card codes with surrounding spaces still match in the proxy
                ' queries.
                Verify_IdProcuration(txtrechercher.Text.Trim())
            End If
        ElseIf Form1.Lab_type_election.Text = "Membre du conseil de l'ordre" Then
            ' Same sequence as the Batonnier branch; only the election type text read from Form1
            ' differs, and it reaches the double-vote check through Lab_type_election.
            If Form1.Check_vote_moi.Checked = True Then
                'verifier si ce avocat existe
                If ChargerForm.Verifier_id_Electeur_exitant(txtrechercher.Text, Form1.Lab_idavocat, Form1.lab_idbar.Text) = True Then
                    Lab_idavocat.Text = Form1.Lab_idavocat.Text
                    If Lab_idavocat.Text <> "Lab_idavocat" Then
                        If ChargerForm.Verifier_id_Electeur_dans_vote(Lab_idavocat.Text, Form1.lab_Session.Text, Form1.Lab_type_election.Text, Form1.lab_idbar.Text) = True Then
                            Lab_Message.Text = "Impossible de voté deux fois"
                            Form1.VoiceSpeak("Desolé; il est Impossible de voter deux fois")

                            'Clear Fields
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
                                .Menu_vote.TabPages.Remove(.T_Types_Election)
                                .Menu_vote.TabPages.Add(.T_Types_Election)
                            End With
                            Me.Close()
                        Else 'Dernière validation
                            ChargerForm.Verifier_id_Electeur_valider(txtrechercher.Text, Form1.Lab_idavocat, Form1.lab_idbar.Text)
                        End If
                    End If
                Else
                    Lab_Message.Text = "Votant invalide"
                    Form1.VoiceSpeak("Votant invalide")
                    AnimateTransition(PictureBox2, My.Resources.warning)

                    'Clear Fields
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
                        .Menu_vote.TabPages.Remove(.T_Types_Election)
                        .Menu_vote.TabPages.Add(.T_Types_Election)
                    End With
                    Me.Close()
                End If
            ElseIf Form1.Check_vote_moi.Checked = False Then
                ' Proxy path for this election type; the session and bar come from Form1 inside
                ' Verify_IdProcuration.
                Verify_IdProcuration(txtrechercher.Text.Trim())
            End If
        End If
    End Sub

    Private Sub KeepFocus_Tick(sender As Object, e As EventArgs) Handles TimerFocus.Tick
        ' Called on every timer tick; Focus() is skipped when the box already has focus.
        If Not txtrechercher.Focused Then txtrechercher.Focus()
    End Sub

    Private Sub txtrechercher_KeyDown(sender As Object, e As KeyEventArgs) Handles txtrechercher.KeyDown
        ' A card scanner usually ends its input with Enter, so one scan triggers exactly one
        ' check.
        If e.KeyCode = Keys.Enter AndAlso txtrechercher.Text.Trim() <> "" Then
            scanner_card()
        End If
    End Sub
    'Reset
    Private Sub ResetProcess()
        ' Restores the state Load leaves: the card picture, an empty first id and the first proxy
        ' step.
        PictureBox2.Visible = True
        PictureBox2.Image = My.Resources.credit_card_ezgif_com_gif_maker
        First_IdAvocat = Nothing
        IsFirstStep = True
        txtrechercher.Clear()
        txtrechercher.Focus()
    End Sub

    'Function
    Private Function Verifier_id_votant(code_vote As String, labidavocat As Control, idbar As String) As Boolean
        ' Stays False on no match or on any exception, so callers treat a database error as an
        ' unknown card.
        Dim existe As Boolean = False

        Try
            cc.Connect()
            ' Cleared before the query so a failed lookup never leaves a previous lawyer's id in
            ' the label.
            labidavocat.Text = ""
            Dim verificationQuery As String = "SELECT idavocat
             FROM avocat
             WHERE code_vote = @code_vote
               AND idbar=@idbar
               AND is_deleted=0
               AND etat='actif'"

            ' Only a lawyer of the given bar, not deleted and with etat 'actif', is accepted; the
            ' scanned code is matched against code_vote.
            Using cmd As New SQLite.SQLiteCommand(verificationQuery, CommandClass_.con)
                cmd.Parameters.AddWithValue("@code_vote", code_vote)
                cmd.Parameters.AddWithValue("@idbar", idbar)
                Dim result As Object = cmd.ExecuteScalar()

                ' ExecuteScalar returns Nothing when no row matches; with several matches only the
                ' first row's idavocat is used.
                If result IsNot Nothing Then
                    labidavocat.Text = result.ToString()
                    existe = True
                End If
            End Using

        Catch ex As Exception
            ' The error is shown but not rethrown; the function still returns False.
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try

        Return existe
    End Function

    '------------verifier si ces deux avocat ont une procuration darteme en cours eventuellementdans cette session-----

    Private Sub Lab_Message_Click(sender As Object, e As EventArgs) Handles Lab_Message.Click

    End Sub
    'Sub
    Private Async Sub Verify_IdProcuration(inputCodeVote As String)


        ' Async Sub: callers do not wait for it, and each Await below hands control back to the UI
        ' while the animation runs.
        cc.Connect()
        Lab_Message.Text = ""
        PictureBox2.Visible = True
        PictureBox2.Image = My.Resources.credit_card_ezgif_com_gif_maker

        ' 1) Première carte : Votant
        If IsFirstStep Then
            ' Step one: the first card must be an active lawyer of this bar. On failure the whole
            ' sequence restarts.
            If Not Verifier_id_votant(inputCodeVote, Lab_idavocat, Form1.lab_idbar.Text) Then
                Lab_Message.Text = "Carte inconnue. Réessayez."
                Await AnimateTransition(PictureBox2, My.Resources.question_mark)
                First_IdAvocat = Nothing
                IsFirstStep = True
                txtrechercher.Clear()
                txtrechercher.Focus()
                Exit Sub
            End If

            ' Trimmed id from the label is what both procuration queries compare against
            ' idavocat_procurer.
            First_IdAvocat = Lab_idavocat.Text.Trim()

            ' Vérifier si ce votant possède au moins une procuration pour la session
            Dim procCount As Integer
            ' Counts undeleted procurations for this session and bar in which the first card
            ' appears as idavocat_procurer; without at least one, no second scan is worth asking
            ' for.
            Dim procQuery As String = "SELECT COUNT(*) 
         FROM procuration p
         WHERE p.idavocat_procurer = @idp
           AND p.session = @session
           AND p.idbar = @idbar
           AND p.is_deleted = 0"
            Using cmdProc As New SQLiteCommand(procQuery, CommandClass_.con)
                cmdProc.Parameters.AddWithValue("@idp", First_IdAvocat)
                cmdProc.Parameters.AddWithValue("@session", Form1.lab_Session.Text)
                cmdProc.Parameters.AddWithValue("@idbar", Form1.lab_idbar.Text)
                procCount = Convert.ToInt32(cmdProc.ExecuteScalar())
            End Using

            ' On zero the text is cleared but IsFirstStep stays True, so the next scan is again a
            ' first card and overwrites First_IdAvocat.
            If procCount = 0 Then
                Lab_Message.Text = "Cet avocat n'a aucune procuration pour cette session." & vbCr & "Veuillez recommencer l'opération"
                Await AnimateTransition(PictureBox2, My.Resources.warning)
                txtrechercher.Clear()
                Exit Sub
            End If

            Lab_Message.Text = "Veuillez scanner la carte du procurant."
            Await AnimateTransition(PictureBox2, My.Resources.mark)
            ' Set only after the animation ends, roughly 2.3 seconds later; a scan entered before
            ' that is still handled as a first card.
            IsFirstStep = False
            txtrechercher.Clear()
            txtrechercher.Focus()
            Exit Sub
        End If

        If IsFirstStep Then Exit Sub

        ' 2) Deuxième carte : Procurant (vérification de la procuration)
        If Not Verifier_id_votant(inputCodeVote, Lab_idavocat, Form1.lab_idbar.Text) Then
            ' Step two: an unknown second card clears the text but keeps IsFirstStep False and
            ' First_IdAvocat, so the next scan is again taken as the procurant for the same voter.
            Lab_Message.Text = "Carte non reconnue comme avocat procurant." & vbCr & "Veuillez recommencer l'opération"
            Await AnimateTransition(PictureBox2, My.Resources.warning)
            txtrechercher.Clear()
            Exit Sub
        End If

        ' Here idp holds the second card's id, while the @idp parameter in both procuration
        ' queries carries First_IdAvocat.
        Dim idp As String = Lab_idavocat.Text.Trim()

        ' Vérifier qu'il existe une procuration active pour ce couple
        Dim procActive As Integer
        ' The pair must match one row: first card as idavocat_procurer, second card as idavocat,
        ' in this session and bar and not deleted.
        Dim procActiveQuery As String = "SELECT COUNT(*)
         FROM procuration p
         WHERE p.idavocat_procurer = @idp
           AND p.idavocat = @idavocat
           AND p.session = @session
           AND p.idbar = @idbar
           AND p.is_deleted = 0"
        Using cmdProc As New SQLiteCommand(procActiveQuery, CommandClass_.con)
            cmdProc.Parameters.AddWithValue("@idp", First_IdAvocat)
            cmdProc.Parameters.AddWithValue("@idavocat", idp)
            cmdProc.Parameters.AddWithValue("@session", Form1.lab_Session.Text)
            cmdProc.Parameters.AddWithValue("@idbar", Form1.lab_idbar.Text)
            procActive = Convert.ToInt32(cmdProc.ExecuteScalar())
        End Using

        ' A valid lawyer without a procuration for this voter restarts the whole sequence, unlike
        ' the unknown-card case above.
        If procActive = 0 Then
            Lab_Message.Text = "Ce procurant n'est pas autorisé pour ce votant." & vbCr & "Veuillez recommencer l'opération"
            Await AnimateTransition(PictureBox2, My.Resources.warning)
            First_IdAvocat = Nothing
            IsFirstStep = True
            txtrechercher.Clear()
            txtrechercher.Focus()
            Exit Sub
        End If

        ' Cas admis : procuration confirmée → vérifier votes déjà faits
        Dim countVotes As Integer
        ' Counts the votes already recorded in procuration_count for the procurant, for this
        ' session, election type and bar; one such row is enough to refuse.
        Dim votesQuery As String = "SELECT COUNT(*)
         FROM procuration_count
         WHERE idavocat = @idavocat
           AND session = @session
           AND type_elec = @typeelec
           AND idbar = @idbar
           AND is_deleted = 0"
        Using cmdVotes As New SQLiteCommand(votesQuery, CommandClass_.con)
            cmdVotes.Parameters.AddWithValue("@idavocat", idp)
            cmdVotes.Parameters.AddWithValue("@session", Form1.lab_Session.Text)
            cmdVotes.Parameters.AddWithValue("@typeelec", Form1.Lab_type_election.Text)
            cmdVotes.Parameters.AddWithValue("@idbar", Form1.lab_idbar.Text)
            countVotes = Convert.ToInt32(cmdVotes.ExecuteScalar())
        End Using


        ' Already voted for this procurant: both steps reset, Form1 goes back to the election-type
        ' tab, the sidebar toggles and this form closes.
        If countVotes > 0 Then
            Await AnimateTransition(PictureBox2, My.Resources.warning)

            Form1.VoiceSpeak("Impossible de voter deux fois !")
            First_IdAvocat = Nothing
            IsFirstStep = True
            txtrechercher.Clear()
            With Form1
                .Menu_vote.TabPages.Remove(.T_Candidat)
                .Menu_vote.TabPages.Remove(.T_Types_Election)
                .Menu_vote.TabPages.Add(.T_Types_Election)
                .ToggleSidebar_vote()
            End With

            Me.Close()
            Exit Sub
        End If

        ' Accord de dernière chance
        Await AnimateTransition(PictureBox2, My.Resources.mark)
        ' Form1 keeps both ids: the procurant from the second card and the voter from the first,
        ' for use by FrmVerifier_Electeur.
        Form1.Lab_idavocat_procurant.Text = idp
        Form1.Lab_idavocat.Text = First_IdAvocat

        Lab_idavocat.Text = First_IdAvocat

        ' Ouvrir la page de vérif de l'électeur
        Form1.Openchildreform(New FrmVerifier_Electeur)
        ' Closed only after Openchildreform, so the verification page is already shown when this
        ' form goes away.
        Me.Close()
    End Sub
    '---------------------------------------

    Public Async Function AnimateTransition(pic As PictureBox, newImage As Image) As Task
        ' Total time is at least 10×15 ms shrinking, 10×15 ms growing and 2000 ms of display,
        ' about 2.3 seconds, before the card image returns.
        Try
            Dim defaultImage As Bitmap = My.Resources.credit_card_ezgif_com_gif_maker
            Dim PbxHeight As Integer = 10
            Dim PbxWidth As Integer = 15
            ' Each of the ten steps shrinks the picture by one pixel in width and height, ten
            ' pixels in all, and nudges its position to keep it roughly centred.
            For i As Integer = 1 To PbxHeight
                pic.Width -= 1
                pic.Height -= 1
                pic.Left += 1 / 2
                pic.Top += 1 / 2

                Await Task.Delay(PbxWidth)

            Next

            ' The new image is swapped in while the box is at its smallest, then grown back by the
            ' same ten pixels.
            pic.Image = newImage

            For i As Integer = 1 To PbxHeight
                pic.Width += 1
                pic.Height += 1
                pic.Left -= 1 / 2
                pic.Top -= 1 / 2
                Await Task.Delay(PbxWidth)
            Next

            ' The result image stays visible for two seconds, then the default card image is
            ' restored whatever image was passed in.
            Await Task.Delay(2000)
            pic.Image = defaultImage
        Catch ex As Exception
            ' On any error only the default image is restored; the width, height and position are
            ' left as they were.
            pic.Image = My.Resources.credit_card_ezgif_com_gif_maker
        End Try
    End Function
End Class
