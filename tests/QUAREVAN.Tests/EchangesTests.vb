Imports System.Net
Imports System.Text

''' <summary>
''' J34 the vote pushed at once, J36 live results and QR, J60 messages and push notifications, the
''' e-mailed one-time password (J40, J51, J53) and subscription.
''' </summary>
Public Class EchangesTests
    Inherits AvecServeur

    <Fact>
    Public Sub J34_J36_le_vote_part_aussitot_et_la_page_en_direct_le_compte()
        ' Seeds a bar, a candidate lawyer and a voting lawyer with one Batonnier candidacy
        ' numbered 7, then logs in with the bar's account; the vote, the live page and its QR are
        ' all checked for this one candidacy.
        Barreau("BQ34", "q34@barreau.example", "secret")
        Executer("INSERT INTO avocat (idavocat, Nom, Postnom, Prenom, Idbar, is_deleted) VALUES ('AQ34C', 'Ilunga', 'Kasongo', 'Paul', 'BQ34', 0), ('AQ34V', 'Tshala', 'Mbuyi', 'Rose', 'BQ34', 0)")
        Executer("INSERT INTO candidature (idcandidature, idcandidat, session, Type_elec, Numero_candidat, Idbar, is_deleted) VALUES ('CQ34', 'AQ34C', 'SQ34', 'Batonnier', '7', 'BQ34', 0)")
        Connecter("q34@barreau.example", "secret")

        ' The vote as FrmVerifier_Electeur casts it: the row goes to the server before any sync.
        Ui(Sub() QUAREVAN.ChargerForm.cc.Voter("AQ34V", "Batonnier", "7", "CQ34", "SQ34", Date.Now.ToString("yyyy-MM-dd"), "BQ34"))
        ' Single() fails unless exactly one local vote row exists for the voter; its id, in
        ' quotes, must already be in what Distant returns for the vote table before any sync has
        ' run.
        Dim idvote = Lire("SELECT idvote FROM vote WHERE idavocat='AQ34V'").Single()(0).ToString()
        Assert.Contains($"""{idvote}""", Distant("vote"))

        ' The candidacy reaches the server with the next sync; "Voir en direct" shows the QR of the page.
        Assert.Contains("Synchronisation terminée avec succès", SynchroniserManuellement())
        ' Earlier messages are read and dropped, so the check on Lus() below is tied only to the
        ' clicks that follow.
        Lus()
        ' The tabs are walked in order from the main menu down to the live-results page; the
        ' election type chosen here is the one that ends up in the Type_elec parameter of the
        ' link.
        Ui(Sub()
               Fenetre.Menu_.SelectedTab = Fenetre.T_Votes
               Fenetre.Menu_vote.SelectedTab = Fenetre.T_Resultat
               Fenetre.Guna2TabControl6.SelectedTab = Fenetre.TabPage8
               Fenetre.coType_elec_resultat.SelectedItem = "Batonnier"
               Fenetre.Guna2GradientButton5.PerformClick()
           End Sub)
        Assert.Contains("generer un QR code", Lus())
        Dim lien = QUAREVAN.My.Settings.VotesUrl & "stat_vote.php?Type_elec=Batonnier&idbar=BQ34"
        ' The Visible filter makes Single ignore hidden QR forms left in the panel, but it still
        ' fails if two visible ones are hosted.
        Dim qr = Ui(Function() Fenetre.PanelchildreenForm.Controls.OfType(Of QUAREVAN.FrmQr_Direct)().Single(Function(f) f.Visible))
        Assert.Equal(lien, qr.url)
        Assert.Equal(lien, Ui(Function() qr.Lab_url.Text))
        Assert.NotNull(Ui(Function() qr.PictureBox1.Image))
        ' UTF-8 is set so the accented text of the returned page decodes as written; the row
        ' expected is number, full name, then a count of 1 vote.
        Using c As New WebClient With {.Encoding = Encoding.UTF8}
            Assert.Contains("<td>7</td><td>Ilunga Kasongo Paul</td><td>1</td>", c.DownloadString(lien))
        End Using
    End Sub

    <Fact>
    Public Sub J60_le_message_part_par_courriel_et_notification_a_un_avocat_puis_a_tous()
        ' Two lawyers of the same bar, each with an e-mail, so a send to one can be told apart
        ' from a send to all.
        Barreau("BQ60", "q60@barreau.example", "secret")
        Executer("INSERT INTO avocat (idavocat, Nom, Postnom, Prenom, Email, Idbar, is_deleted) VALUES
                  ('AQ60A', 'Kabongo', 'Mwamba', 'Luc', 'q60aa@avocat.example', 'BQ60', 0), ('AQ60B', 'Ngoy', 'Kalala', 'Anne', 'q60ba@avocat.example', 'BQ60', 0)")
        Connecter("q60@barreau.example", "secret")
        ' Turns e-mail on, sets the mobile notification toggle as asked, fills subject and body,
        ' then clicks send; it touches form controls, so it is only called inside Ui.
        Dim envoyer = Sub(objet As String, texte As String, notifier As Boolean)
                          Fenetre.Tg_Email.Checked = True
                          Fenetre.Tg_notification_mob.Checked = notifier
                          Fenetre.txtObjet_.Text = objet
                          Fenetre.txtMessage.Text = texte
                          Fenetre.btnenvoyer_msg.PerformClick()
                      End Sub
        ' Filters the captured mails by body text, so each step counts only the mails of its own
        ' message.
        Dim a = Function(texte As String) Courriers().Where(Function(m) m.Contains(texte)).ToList()
        ' The send button is clicked again once the first e-mail is gone: it is sent once.
        Dim encore As EventHandler = Nothing
        encore = Sub(s, e)
                     ' Fires on each change of the mail report label and waits until the label is
                     ' empty again; it unhooks itself before clicking, so the second click happens
                     ' once, and Assert.Single below shows it sends no second e-mail.
                     If Fenetre.Lab_repoort_mail.Text <> "" Then Return
                     RemoveHandler Fenetre.Lab_repoort_mail.TextChanged, encore
                     Fenetre.btnenvoyer_msg.PerformClick()
                 End Sub
        Lus()
        Ui(Sub()
               AddHandler Fenetre.Lab_repoort_mail.TextChanged, encore
               Fenetre.Menu_.SelectedTab = Fenetre.T_Communication
               Fenetre.RB_Individuel.Checked = True
               Fenetre.txtrecherche_Comm.Text = "Kabongo Mwamba Luc"
               ' OnKeyDown is protected on Control, so reflection raises an Enter key on the
               ' search box as a typed Enter would; the mail and notification checks below then go
               ' to the lawyer searched for.
               GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Fenetre.txtrecherche_Comm, {New KeyEventArgs(Keys.Enter)})
               envoyer("Convocation BQ60", "Assemblee generale lundi a 9 heures", True)
           End Sub)
        Dim vus = Lus()
        Assert.Contains("E-mail envoyé avec succès", vus)
        Assert.Contains("notification envoyé avec succès", vus)
        Dim mails = a("Assemblee generale lundi")
        Assert.Single(mails)
        Assert.Contains("q60aa@avocat.example", mails(0))
        ' In an individual send the notification row carries the chosen lawyer's id and the
        ' subject as its title.
        Assert.Contains("""idavocat"":""AQ60A"",""titre"":""Convocation BQ60""", Distant("notification"))

        Ui(Sub()
               Fenetre.RB_Tous.Checked = True
               envoyer("Cotisation BQ60", "Rappel de la cotisation annuelle", True)
           End Sub)
        vus = Lus()
        Assert.Contains("E-mail envoyé avec succès", vus)
        Assert.Contains("notification envoyé avec succès", vus)
        mails = a("Rappel de la cotisation annuelle")
        Assert.Equal(2, mails.Count)
        Assert.Contains(mails, Function(m) m.Contains("q60aa@avocat.example"))
        Assert.Contains(mails, Function(m) m.Contains("q60ba@avocat.example"))
        ' A send to all keeps an empty idavocat on the notification, while the e-mails still go to
        ' both lawyers one by one.
        Assert.Contains("""idavocat"":"""",""titre"":""Cotisation BQ60""", Distant("notification"))

        ' With "Notification mobile" off only the e-mails go.
        Ui(Sub()
               ' Tous is still checked from the step before; checking Individuel first makes
               ' checking Tous again a real change of state.
               Fenetre.RB_Individuel.Checked = True
               Fenetre.RB_Tous.Checked = True
               envoyer("Formation BQ60", "Formation continue jeudi", False)
           End Sub)
        Assert.DoesNotContain("notification envoyé", Lus())
        Assert.Equal(2, a("Formation continue jeudi").Count)
        Assert.DoesNotContain("Formation BQ60", Distant("notification"))
    End Sub

    <Fact>
    Public Sub Hors_ligne_ni_synchro_ni_message_et_le_vote_reste_sur_le_poste()
        Barreau("BQ35", "q35@barreau.example", "secret")
        Executer("INSERT INTO avocat (idavocat, Nom, Postnom, Prenom, Email, Idbar, is_deleted) VALUES ('AQ35', 'Kanku', 'Mulumba', 'Marc', 'q35a@avocat.example', 'BQ35', 0)")
        Connecter("q35@barreau.example", "secret")
        ' The setting is kept here and put back in Finally, as My.MySettings.Default is shared
        ' with the other tests.
        Dim enLigne = QUAREVAN.My.Settings.InternetCheckUrl
        ' A local port that nothing is expected to listen on, so the internet check fails while
        ' this block runs.
        QUAREVAN.My.MySettings.Default("InternetCheckUrl") = "http://127.0.0.1:1/"
        Try
            Lus()
            Ui(Sub() Fenetre.BtnSync_manager.PerformClick())
            Assert.Contains("vous n'etes pas connecter à Internet", Lus())
            Ui(Sub()
                   Fenetre.Menu_.SelectedTab = Fenetre.T_Communication
                   Fenetre.RB_Tous.Checked = True
                   Fenetre.Tg_Email.Checked = True
                   Fenetre.txtMessage.Text = "Message hors ligne BQ35"
                   Fenetre.btnenvoyer_msg.PerformClick()
                   Fenetre.Guna2GradientButton46.PerformClick()
               End Sub)
            ' The sync and the message paths report being offline with differently spelled texts,
            ' each matched exactly as shown.
            Assert.Contains("vous n'étès pas connecté à Internet", Lus())
            Ui(Sub() QUAREVAN.ChargerForm.cc.Voter("AQ35", "Batonnier", "1", "CQ35", "SQ35", Date.Now.ToString("yyyy-MM-dd"), "BQ35"))
        Finally
            QUAREVAN.My.MySettings.Default("InternetCheckUrl") = enLigne
        End Try
        Assert.DoesNotContain(Courriers(), Function(m) m.Contains("Message hors ligne BQ35"))
        ' synced=0 marks the vote as not yet sent; Single requires exactly one such row, and its
        ' id must be absent from the server's vote table.
        Dim idvote = Lire("SELECT idvote FROM vote WHERE idavocat='AQ35' AND synced=0").Single()(0).ToString()
        Assert.DoesNotContain(idvote, Distant("vote"))
    End Sub

    <Fact>
    Public Sub J40_J51_J53_le_mot_de_passe_a_usage_unique_et_l_abonnement_partent_par_courriel()
        ' A fresh CommandClass_ is used directly instead of the form buttons; Connect precedes
        ' SendPassWord in the same Ui block.
        Dim cc As New QUAREVAN.CommandClass_()
        Lus()
        ' What btnEnvoyer_mail_user (J40), its twins of J51 and J53 do with the password they draw.
        Ui(Sub()
               cc.Connect()
               cc.SendPassWord("UQ40", "q40u@barreau.example", "a1b2c3d4e5f6a7b")
           End Sub)
        Assert.Contains("Opération effectuée", Lus())
        ' The password lands in check_pw exactly as passed, as the equality on the stored value
        ' shows.
        Assert.Equal("a1b2c3d4e5f6a7b", Lire("SELECT pw FROM check_pw WHERE idutilisateur='UQ40'").Single()(0))
        Dim mail = Courriers().Single(Function(m) m.Contains("q40u@barreau.example"))
        Assert.Contains("a1b2c3d4e5f6a7b", mail)
        ' The mail's sender is the configured EmailFrom setting.
        Assert.Contains(QUAREVAN.My.Settings.EmailFrom, mail)

        ' The mail that a sold subscription sends (AbonnementDirect, once the licence server agrees).
        Ui(Sub() QUAREVAN.VonageMultiChannelVB.EnvoyerEmail_Abonnement("q40b@barreau.example", "REABONNEMENT", "Voici votre code pour le reactiver : ABQ40X"))
        Assert.Contains("Abonnement envoyé à l'adresse E-mail : q40b@barreau.example", Lus())
        Assert.Contains("ABQ40X", Courriers().Single(Function(m) m.Contains("q40b@barreau.example")))
    End Sub
End Class
