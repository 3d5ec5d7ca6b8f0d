Imports System.Reflection
Imports System.Threading

''' <summary>
''' The devices: the fingerprint reader (J12, J13, J14, J20, J31, J34, J53 and J05's login by
''' finger), the webcam (J11) and the voice, through the program's own screens.
''' </summary>
Public Class PeripheriquesTests
    Implements IDisposable

    Public Sub New()
        App.Demarrer()
    End Sub

    ''' <summary>
    ''' The fingerprint boxes choose the one reader of the main window that listens: this leaves it
    ''' on the verification tab's, for the tests that lay a finger there.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Cliquer unticks and then reticks the box, so its change handler runs even when Check_fp2
        ' is already ticked.
        Ui(Sub() Cliquer(Fenetre.Check_fp2))
    End Sub

    <Fact>
    Public Sub J12_une_empreinte_enrolee_a_la_biometrie_est_gardee_pour_l_avocat()
        Ouvrir("P12")
        Avocat("P12", "AVP12", "Mbala", "Ngoy", "Jean")
        ' Answers for the message boxes, used in order: OK for the save message, then Yes to enrol
        ' another finger.
        Reponses.Enqueue(DialogResult.OK)
        Reponses.Enqueue(DialogResult.Yes)
        Ui(Sub()
               ' This button opens the biometric tab. Enter in the search box loads the lawyer
               ' whose full name was typed.
               Cliquer(Fenetre.Guna2ImageButton2)
               Fenetre.txtrech_Av_biom.Text = "Mbala Ngoy Jean"
               Touche(Fenetre.txtrech_Av_biom, Keys.Enter)
               Fenetre.EnrollmentControl1.LayFinger("jean-index-droit")
           End Sub)
        ' "Yes" to another finger keeps the lawyer on the screen for the next one.
        Assert.Equal("AVP12", Ui(Function() Fenetre.txtid_A_Biom.Text))
        ' OK and then No close the enrolment after this second finger.
        Reponses.Enqueue(DialogResult.OK)
        Reponses.Enqueue(DialogResult.No)
        Ui(Sub() Fenetre.EnrollmentControl1.LayFinger("jean-pouce-droit"))
        Assert.Contains("Fingerprint Template saved", Lus())
        ' After No, the lawyer's id is cleared and the control's finger mask goes back to 0, ready
        ' for another lawyer.
        Assert.Equal("", Ui(Function() Fenetre.txtid_A_Biom.Text))
        Assert.Equal(0, Ui(Function() Fenetre.EnrollmentControl1.EnrolledFingerMask))
        Dim lignes = Lire("SELECT FingerMask, idbar, IdUtilisateur FROM fp_avocat WHERE Idavocat='AVP12' ORDER BY FingerMask")
        Assert.Equal(2, lignes.Count)
        ' Each finger makes one row: two fingers give FingerMask values 1 and 2, in order.
        Assert.Equal({1L, 2L}, lignes.Select(Function(l) CLng(l(0))).ToArray())
        ' Every row holds the bar and "UP12", the user id that the Avocat helper builds as "U" &
        ' idbar.
        Assert.All(lignes, Sub(l) Assert.Equal(New Object() {"P12", "UP12"}, {l(1), l(2)}))
    End Sub

    <Fact>
    Public Sub J13_le_doigt_pose_retrouve_l_avocat_de_tout_barreau()
        ' Two bars, each with one enrolled lawyer. P13 is opened last, so its user stays logged
        ' in.
        Ouvrir("P13b")
        Avocat("P13b", "AVP13b", "Tshala", "Mwamba", "Rose")
        Enroler("Tshala Mwamba Rose", "rose-index-gauche")
        Ouvrir("P13")
        Avocat("P13", "AVP13", "Ilunga", "Kasongo", "Marie")
        Enroler("Ilunga Kasongo Marie", "marie-index-droit")
        ' Ticking Check_fp2 makes the verification tab's reader the one that listens.
        Ui(Sub() Cliquer(Fenetre.Check_fp2))

        Assert.Equal("AVP13", Verifier(Fenetre.VerificationControl2, "marie-index-droit", Function() Fenetre.txtid_Av_verif.Text))
        Assert.Equal({"Ilunga", "Kasongo", "Marie", "Barreau P13"}, Ui(Function() {Fenetre.txtNom_Av_Verif.Text, Fenetre.txtpostnom_Av_Verif.Text, Fenetre.txtPrenom_Av_Verif.Text, Fenetre.txtbareau_verif.Text}))
        ' A finger nobody enrolled leaves the id field empty.
        Assert.Equal("", Verifier(Fenetre.VerificationControl2, "inconnu-pouce", Function() Fenetre.txtid_Av_verif.Text))
        ' The verification tab looks in every bar.
        Assert.Equal("AVP13b", Verifier(Fenetre.VerificationControl2, "rose-index-gauche", Function() Fenetre.txtid_Av_verif.Text))
        ' The bar field switches to the other lawyer's bar, though the session is still P13's.
        Assert.Equal("Barreau P13b", Ui(Function() Fenetre.txtbareau_verif.Text))
    End Sub

    <Fact>
    Public Sub J14_J11_la_carte_d_un_avocat_reconnu_par_le_doigt_garde_la_photo_de_la_webcam()
        Ouvrir("P14")
        Avocat("P14", "AVP14", "Kabongo", "Lukusa", "Paul")
        Enroler("Kabongo Lukusa Paul", "paul-index-droit")
        ' A photo file chosen before, for another lawyer, as the file dialog leaves it.
        Dim ancienne = Path.Combine(Dossier, "ancienne_photo.png")
        Using b As New Bitmap(60, 80)
            b.Save(ancienne)
        End Using
        Ui(Sub()
               Fenetre.OpenFileDialog1.FileName = ancienne
               Fenetre.check_photo_.Checked = True
               ' Check_fp1 makes the card tab's reader listen.
               Cliquer(Fenetre.Check_fp1)
           End Sub)
        Assert.Equal("AVP14", Verifier(Fenetre.VerificationControl1, "paul-index-droit", Function() Fenetre.txtid_Av_Carte.Text))
        ' A finger not enrolled empties the card, so no card is made for the lawyer shown before.
        Assert.Equal("", Verifier(Fenetre.VerificationControl1, "paul-auriculaire", Function() Fenetre.txtid_Av_Carte.Text))
        ' Laying the enrolled finger again fills the card back in for the next steps.
        Assert.Equal("AVP14", Verifier(Fenetre.VerificationControl1, "paul-index-droit", Function() Fenetre.txtid_Av_Carte.Text))
        Assert.Equal({"Kabongo", "Lukusa", "Paul"}, Ui(Function() {Fenetre.txtnom_Av_Carte.Text, Fenetre.txtPostnom_Av_Carte.Text, Fenetre.txtPrenom_Av_Carte.Text}))

        Ui(Sub() Cliquer(Fenetre.Guna2ImageButton3))
        ' Guna2ImageButton12 opens the webcam for the card. The capture must land in
        ' photo_A_carte.
        Dim prise = Photographier(Fenetre.Guna2ImageButton12, Function() Fenetre.photo_A_carte)
        Ui(Sub()
               Fenetre.txtnum_Carte.Text = "C-1400"
               ' The card number is validated and must be stored in the lawyer's code_vote column.
               Cliquer(Fenetre.BtnValider_Carte)
           End Sub)
        Assert.Equal("C-1400", Lire("SELECT code_vote FROM avocat WHERE idavocat='AVP14'")(0)(0))
        ' The photo recorded in images_ for AVP14 must match the webcam capture.
        MemeImage(prise, Enregistree("avocat", "AVP14"))
    End Sub

    <Fact>
    Public Sub J20_le_payeur_est_reconnu_par_le_doigt_dans_son_barreau()
        Ouvrir("P20b")
        Avocat("P20b", "AVP20b", "Banza", "Kalala", "Eric")
        Enroler("Banza Kalala Eric", "eric-pouce")
        Ouvrir("P20")
        Avocat("P20", "AVP20", "Mutombo", "Kitenge", "Anne")
        Enroler("Mutombo Kitenge Anne", "anne-majeur")
        Ui(Sub() Cliquer(Fenetre.Check_fp3))

        ' The reader on the finance tab (Check_fp3) fills in the payer and enables the validate
        ' button.
        Assert.Equal("AVP20", Verifier(Fenetre.VerificationControl3, "anne-majeur", Function() Fenetre.txtidavocat_Av_Fin.Text))
        Assert.Equal("Mutombo Kitenge Anne", Ui(Function() Fenetre.txtnomcomplet_Av_F.Text))
        Assert.True(Ui(Function() Fenetre.BtnValider_Enrt_Fin.Enabled))
        ' A lawyer of another bar is not taken as payer.
        Assert.Equal("", Verifier(Fenetre.VerificationControl3, "eric-pouce", Function() Fenetre.txtnomcomplet_Av_F.Text))
        Assert.False(Ui(Function() Fenetre.BtnValider_Enrt_Fin.Enabled))
    End Sub

    <Fact>
    Public Sub J31_J11_le_candidat_reconnu_par_le_doigt_est_inscrit_avec_sa_photo()
        ' A session of bar P31, inserted before anything else so it is the item that SelectedIndex
        ' = 0 picks below.
        Executer("INSERT INTO session (idsession, session, Date_, Idbar, is_deleted) VALUES ('SP31', '2026-2027', '2026-01-01', 'P31', 0)")
        Ouvrir("P31")
        Avocat("P31", "AVP31", "Lumbala", "Kazadi", "Luc")
        Enroler("Lumbala Kazadi Luc", "luc-annulaire")
        Ui(Sub() Cliquer(Fenetre.Check_fp4))
        Assert.Equal("AVP31", Verifier(Fenetre.VerificationControl4, "luc-annulaire", Function() Fenetre.txtid_candidat.Text))
        ' A wrong finger clears the candidate, and the enrolled finger brings the candidate back.
        Assert.Equal("", Verifier(Fenetre.VerificationControl4, "luc-pouce", Function() Fenetre.txtid_candidat.Text))
        Assert.Equal("AVP31", Verifier(Fenetre.VerificationControl4, "luc-annulaire", Function() Fenetre.txtid_candidat.Text))
        Assert.Equal({"Lumbala", "Kazadi", "Luc"}, Ui(Function() {Fenetre.txtnom_candidat.Text, Fenetre.txtpostnom_candidat.Text, Fenetre.txtprenom_candidat.Text}))

        Ui(Sub() Cliquer(Fenetre.Guna2ImageButton13))
        Dim prise = Photographier(Fenetre.Guna2ImageButton17, Function() Fenetre.photo_candidat)
        Ui(Sub()
               Fenetre.cosesion_candidat.SelectedIndex = 0
               Fenetre.cotype_elec_candiature.SelectedIndex = 0
               ' The candidate number is generated before validating. As the first candidacy for
               ' this session and type, it is expected to be "01".
               Cliquer(Fenetre.btn_generer_num_candidat)
               Cliquer(Fenetre.btnValider_candidature)
           End Sub)
        Assert.Contains("Candidature enregistrée", Lus())
        ' Type index 0 must be 'Batonnier', because the query looks the row up under that type.
        Dim c = Lire("SELECT idcandidature, Numero_candidat FROM candidature WHERE idcandidat='AVP31' AND session='2026-2027' AND Type_elec='Batonnier'").Single()
        Assert.Equal("01", c(1))
        ' The candidacy photo is recorded under entity "candidature" with the new row's id.
        MemeImage(prise, Enregistree("candidature", c(0).ToString()))
    End Sub

    <Fact>
    Public Sub J34_seul_le_doigt_enrole_de_l_electeur_depose_son_vote()
        Ouvrir("P34")
        Avocat("P34", "AVP34", "Kalonji", "Mpoyi", "Sarah")
        Enroler("Kalonji Mpoyi Sarah", "sarah-index")
        ' code_vote is the voter code that Verifier_id_Electeur_valider is given below.
        Executer("UPDATE avocat SET code_vote='V-3400' WHERE idavocat='AVP34'")
        ' Where the election flow leaves the main window: a Batonnier vote for oneself, candidate 01.
        Ui(Sub()
               ' These labels hold the election state that the vote row is built from, as the
               ' expected values of v show.
               Fenetre.Lab_type_election.Text = "Batonnier"
               Fenetre.lab_Session.Text = "2026-2027"
               Fenetre.Check_vote_moi.Checked = True
               Fenetre.Lab_idcandidature.Text = "CAND34"
               Fenetre.Lab_numero_candidat.Text = "01"
               ' The call opens a FrmVerifier_Electeur inside PanelchildreenForm, which is then
               ' taken as the single one there.
               QUAREVAN.ChargerForm.Verifier_id_Electeur_valider("V-3400", Fenetre.Lab_idavocat, "P34")
           End Sub)
        Dim verif = Ui(Function() Fenetre.PanelchildreenForm.Controls.OfType(Of QUAREVAN.FrmVerifier_Electeur)().Single())
        ' Only text written to the voice log after this point counts. A missing log counts as
        ' length 0.
        Dim voix = Path.Combine(Path.GetTempPath(), "voice.log")
        Dim dit = If(File.Exists(voix), New FileInfo(voix).Length, 0L)

        ' A finger that is not hers: nothing is recorded (a vote would be written within 1.5 s).
        Ui(Sub() verif.VerificationControl1.LayFinger("sarah-majeur"))
        ' Waits 2.5 s, past the 1.5 s within which a vote would appear, before asserting that none
        ' was written.
        Thread.Sleep(2500)
        Assert.Empty(Lire("SELECT 1 FROM vote WHERE idavocat='AVP34'"))
        ' A refused finger leaves the voter form open for another try.
        Assert.False(Ui(Function() verif.IsDisposed))

        Ui(Sub() verif.VerificationControl1.LayFinger("sarah-index"))
        ' Polls for up to 30 s until the vote row exists.
        Attendu(Function() Lire("SELECT 1 FROM vote WHERE idavocat='AVP34'").Any(), 30)
        Dim v = Lire("SELECT Type_elec, Numero_candidat, idcandidature, Session, Idbar FROM vote WHERE idavocat='AVP34'").Single()
        ' Each column comes from a label set above or from the voter's bar.
        Assert.Equal(New Object() {"Batonnier", "01", "CAND34", "2026-2027", "P34"}, v)
        ' She is told once the vote is written.
        Attendu(Function()
                    ' FileShare.ReadWrite lets the log be read while its writer may still hold it
                    ' open. The seek skips the text from earlier tests.
                    Using f As New FileStream(voix, FileMode.Open, FileAccess.Read, FileShare.ReadWrite), r As New StreamReader(f)
                        f.Seek(dit, SeekOrigin.Begin)
                        Return r.ReadToEnd().Contains("[voix] Vous avez voté")
                    End Using
                End Function, 10)
        ' After speaking, the voter form closes itself within 10 s.
        Attendu(Function() Ui(Function() verif.IsDisposed), 10)
    End Sub

    <Fact>
    Public Sub J53_l_empreinte_d_un_nouvel_utilisateur_du_fournisseur_est_enregistree()
        Administrateur("ADP53", "adminp53")
        ' This button opens the new vendor user screen, whose id field already holds the new
        ' user's id.
        Ui(Sub() Cliquer(Fenetre.Guna2GradientButton17))
        Dim id = Ui(Function() Fenetre.txtId_user_inno.Text)
        Ui(Sub() Cliquer(Fenetre.btnAjouter_fp_user_inno))
        ' The fingerprint form for the user is the single FrmFp_User in the panel.
        Dim fp = Ui(Function() Fenetre.PanelchildreenForm.Controls.OfType(Of QUAREVAN.FrmFp_User)().Single())
        Ui(Sub() fp.EnrollmentControl1.LayFinger("nouvel-index"))
        Assert.Contains("Fingerprint Templates Save Successfully", Lus())
        ' Saving the finger fills fp_User and creates exactly one previlege_user row for the new
        ' id.
        Assert.NotNull(Lire("SELECT fp_User FROM Users WHERE IdUser=@p0", id).Single()(0))
        Assert.Single(Lire("SELECT 1 FROM previlege_user WHERE IdUser=@p0", id))
        ' The form closes itself, after which the new user can be validated.
        Attendu(Function() Ui(Function() fp.IsDisposed), 5)
        Assert.True(Ui(Function() Fenetre.btnValider_user_inno.Enabled))
        ' The link event leaves the vendor session, so the next test does not start inside it.
        Ui(Sub() Lever(Fenetre.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Nothing)))
    End Sub

    <Fact>
    Public Sub J05_l_administrateur_enrole_son_doigt_puis_se_connecte_avec()
        Administrateur("ADP05", "adminp05")
        Ui(Sub()
               ' Opens the list of vendor users. First throws if ADP05 is not listed.
               Cliquer(Fenetre.Guna2ImageButton28)
               Dim g = Fenetre.dtgv_user_inno
               Dim ligne = g.Rows.Cast(Of DataGridViewRow)().First(Function(r) $"{r.Cells(0).Value}" = "ADP05")
               g.CurrentCell = ligne.Cells(0)
               ' The current cell is set and the cell click is raised with the same row, so the
               ' screen takes ADP05 as the chosen user.
               Lever(g, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(0, ligne.Index, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)))
               Cliquer(Fenetre.btnAjouter_fp_user_inno)
               Fenetre.PanelchildreenForm.Controls.OfType(Of QUAREVAN.FrmFp_User)().Single().EnrollmentControl1.LayFinger("marc-pouce")
           End Sub)
        Assert.NotNull(Lire("SELECT fp_User FROM Users WHERE IdUser='ADP05'").Single()(0))
        ' Leaves the vendor session. Lus then takes the messages shown so far, so the checks below
        ' see only the fingerprint login's.
        Ui(Sub() Lever(Fenetre.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Nothing)))
        Lus()

        Ui(Sub()
               ' Alt+S shows the vendor login form. Only the visible one counts, since earlier
               ' instances may remain in the panel.
               Lever(Fenetre, "OnKeyDown", New KeyEventArgs(Keys.Alt Or Keys.S))
               Cliquer(Fenetre.PanelchildreenForm.Controls.OfType(Of QUAREVAN.FrmConnexion_Admin)().Single(Function(x) x.Visible).btnEmpreinte)
           End Sub)
        Dim lecteur = Ui(Function() Fenetre.PanelchildreenForm.Controls.OfType(Of QUAREVAN.FrmVerificarion_fp_User_inno)().Single(Function(x) x.Visible).VerificationControl1)
        Ui(Sub() lecteur.LayFinger("marc-index"))
        ' A finger other than the enrolled one is refused and opens no session, so the vendor link
        ' stays hidden.
        Assert.Contains("Empreinte non reconnue", Lus())
        Assert.False(Ui(Function() Fenetre.LinkLabel1.Visible))
        Ui(Sub() lecteur.LayFinger("marc-pouce"))
        Assert.Equal("ADP05", Ui(Function() Fenetre.Lab_idUtilisateur_inno.Text))
        Assert.True(Ui(Function() Fenetre.Menu_Reglage_inno.TabPages.Contains(Fenetre.T_Utilisateur_inno)))
        ' Two CONNEXION traces: one from the password login in Administrateur, one from this
        ' fingerprint login.
        Assert.Equal(2, Lire("SELECT 1 FROM trace_users WHERE IdUser='ADP05' AND action='CONNEXION'").Count)
        Ui(Sub() Lever(Fenetre.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Nothing)))
    End Sub

    <Fact>
    Public Sub J11_la_photo_de_la_webcam_va_dans_la_case_de_chaque_ecran()
        Ouvrir("P11")
        ' Enrolment: the picture is saved with the lawyer and comes back on the biometric tab (the
        ' card's and the candidacy's are saved in J14 and J31).
        Dim prise = Photographier(Fenetre.btnWebcam, Function() Fenetre.photo)
        Ui(Sub()
               Fenetre.txtId_Av.Text = "AVP11"
               Fenetre.txtnom_AV_Enr.Text = "Nkulu"
               Fenetre.txtPostnom_Av_Enr.Text = "Mbuyi"
               Fenetre.txtPrenom_Av_Enr.Text = "David"
               Fenetre.txtEtat_Av_Enr.Text = "actif"
               ' Saving the lawyer also writes the captured photo, which images_ records under
               ' "avocat".
               Cliquer(Fenetre.btnEnreg_A)
           End Sub)
        MemeImage(prise, Enregistree("avocat", "AVP11"))
        Ui(Sub()
               Cliquer(Fenetre.Guna2ImageButton2)
               Fenetre.txtrech_Av_biom.Text = "Nkulu Mbuyi David"
               Touche(Fenetre.txtrech_Av_biom, Keys.Enter)
           End Sub)
        ' Loading the lawyer on the biometric tab shows the saved photo again.
        MemeImage(prise, Ui(Function() Fenetre.Photo_A_Biom.Image))

        ' The users' screens: a bar user's, the vendor's (one's own, over the password screen: J42).
        Photographier(Fenetre.Guna2ImageButton24, Function() Fenetre.Photo_user)
        Administrateur("ADP11", "adminp11")
        Photographier(Fenetre.Guna2ImageButton9, Function() Fenetre.Photo_first_user)
        Photographier(Fenetre.Guna2ImageButton27, Function() Fenetre.photo_user_inno)
        ' A capture counts as a chosen photo, which the user's saving writes.
        Assert.True(Ui(Function() Fenetre.check_photo_user.Checked))
        ' The users' captures are not saved: the next test starts with no photo taken.
        Ui(Sub()
               ' Untick the box and leave the vendor session, so the next test starts with no
               ' photo chosen.
               Fenetre.check_photo_user.Checked = False
               Lever(Fenetre.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
           End Sub)
    End Sub

    ' ---- helpers ----

    ''' <summary>Logs in as the user of a bar of its own, with every right.</summary>
    Private Sub Ouvrir(idbar As String)
        ' The login mail is the bar id in lower case, matching the one Barreau is given.
        Dim mail = idbar.ToLower() & "@barreau.example"
        Barreau(idbar, mail, "secret")
        ' Connexion() is Nothing once logged in, as asserted below. In that case
        ' Guna2GradientButton14 is clicked first so Connecter finds a login screen.
        If Connexion() Is Nothing Then Ui(Sub() Cliquer(Fenetre.Guna2GradientButton14))
        Connecter(mail, "secret")
        Assert.Null(Connexion())
        ' Clears the messages from the login, so later checks of Lus see only their own.
        Lus()
    End Sub

    ''' <summary>Logs in by Alt+S as a vendor user who holds every vendor right.</summary>
    Private Sub Administrateur(id As String, login As String)
        ' INSERT OR REPLACE lets a test run again with the same id without a duplicate-key error.
        Executer("INSERT OR REPLACE INTO Users (IdUser, Prenom, Nom, Login_, Password_, Etat, is_deleted) VALUES (@p0, 'Marc', 'Durand', @p1, 'pw', 'actif', 0)", id, login)
        ' Every right column is set to 1.
        Executer("INSERT OR REPLACE INTO previlege_user (IdUser, Recensement, F_User, Reabonnement, Reglage, Utilisateur, Acces, Historique, Programme, is_deleted)
                  VALUES (@p0, 1, 1, 1, 1, 1, 1, 1, 1, 0)", id)
        If Connexion() Is Nothing Then Ui(Sub() Cliquer(Fenetre.Guna2GradientButton14))
        Ui(Sub()
               Lever(Fenetre, "OnKeyDown", New KeyEventArgs(Keys.Alt Or Keys.S))
               ' Only the visible vendor login form counts, since earlier ones may remain in the
               ' panel.
               Dim f = Fenetre.PanelchildreenForm.Controls.OfType(Of QUAREVAN.FrmConnexion_Admin)().Single(Function(x) x.Visible)
               f.txtLogin.Text = login
               f.txtPassword.Text = "pw"
               f.btnConnexion.PerformClick()
           End Sub)
        ' A successful login puts the user's id in Lab_idUtilisateur_inno.
        Assert.Equal(id, Ui(Function() Fenetre.Lab_idUtilisateur_inno.Text))
        Lus()
    End Sub

    ''' <summary>A lawyer saved by the program's own Save_avocat, as the enrolment tab saves one.</summary>
    Private Sub Avocat(idbar As String, id As String, nom As String, postnom As String, prenom As String)
        ' The lawyer is fixed as male, on the tableau and active. The user id is "U" & idbar, and
        ' the photo and QR paths sit under the bar's folder.
        Ui(Sub() QUAREVAN.ChargerForm.cc.Save_avocat(id, "ONA-" & id, nom, postnom, prenom, "M", "Congolaise", New Date(2020, 1, 15).ToShortDateString(), New Date(2020, 1, 15).ToShortDateString(),
                                                     id.ToLower() & "@avocat.example", "Kinshasa", Now.ToString("yyyy-MM-dd"), "Gombe", "au tableau", "actif", "0810000000",
                                                     $"barreau_{idbar}\avocat_{id}_photo.jpg", $"barreau_{idbar}\avocat_{id}_qr.png", idbar, "U" & idbar, "", "", "", ""))
        Lus()
    End Sub

    ''' <summary>Enrols one finger of the lawyer on the biometric tab, and no other.</summary>
    Private Sub Enroler(nomComplet As String, doigt As String)
        ' OK and then No end the enrolment after this one finger.
        Reponses.Enqueue(DialogResult.OK)
        Reponses.Enqueue(DialogResult.No)
        Ui(Sub()
               Cliquer(Fenetre.Guna2ImageButton2)
               Fenetre.txtrech_Av_biom.Text = nomComplet
               Touche(Fenetre.txtrech_Av_biom, Keys.Enter)
               Fenetre.EnrollmentControl1.LayFinger(doigt)
           End Sub)
        Dim m = Lus()
        ' m is passed as the failure message, so a failed enrolment shows what was actually
        ' displayed.
        Assert.True(m.Contains("Fingerprint Template saved"), m)
    End Sub

    ''' <summary>Lays a finger on a reader of the main window and reads what the tab then shows.</summary>
    Private Function Verifier(lecteur As DPFP.Gui.Verification.VerificationControl, doigt As String, lu As Func(Of String)) As String
        ' The finger and the read happen in one Ui call, so the field is read as soon as LayFinger
        ' returns.
        Return Ui(Function()
                      lecteur.LayFinger(doigt)
                      Return lu()
                  End Function)
    End Function

    ''' <summary>
    ''' Opens the webcam with the screen's button, takes a picture once the camera shows one, and
    ''' closes the webcam; checks that the picture went to the screen's box and returns it.
    ''' </summary>
    Private Function Photographier(bouton As Control, caseImage As Func(Of PictureBox)) As Bitmap
        Ui(Sub() Cliquer(bouton))
        ' The webcam form is the single visible FrmWebcam in the panel.
        Dim cam = Ui(Function() Fenetre.PanelchildreenForm.Controls.OfType(Of QUAREVAN.FrmWebcam)().Single(Function(f) f.Visible))
        Dim avant = Ui(Function() cam.photo.Image)
        ' Waits up to 10 s for the camera to replace the image reference, so the capture is not
        ' the blank starting image.
        Attendu(Function() Ui(Function() cam.photo.Image IsNot avant), 10)
        Dim prise = Ui(Function()
                           Cliquer(cam.btnWebcam)
                           ' The picture is copied, so the returned bitmap does not depend on the
                           ' webcam form's image once it closes.
                           Return New Bitmap(cam.photo.Image)
                       End Function)
        MemeImage(prise, Ui(Function() caseImage().Image))
        Ui(Sub() Cliquer(cam.BtnCloseForm))
        ' Closing the webcam must dispose its form.
        Assert.True(Ui(Function() cam.IsDisposed))
        Return prise
    End Function

    ''' <summary>The photo file that images_ records for the entity.</summary>
    Private Shared Function Enregistree(entite As String, id As String) As String
        ' Single requires exactly one live photo row. The stored path is relative to imagesFolder.
        Dim url = Lire("SELECT image_url FROM images_ WHERE entity_type=@p0 AND entity_id=@p1 AND image_type='photo' AND is_deleted=0", entite, id).Single()(0)
        Return Path.Combine(QUAREVAN.CommandClass_.imagesFolder, url.ToString())
    End Function

    ''' <summary>The same picture, within what JPEG compression changes.</summary>
    Private Shared Sub MemeImage(attendu As Bitmap, img As Object)
        Dim b As Bitmap
        If TypeOf img Is String Then
            ' The file is read through a stream and copied, so the stream can be closed, which a
            ' Bitmap made straight from it would not allow.
            Using f = File.OpenRead(CStr(img)), lu As New Bitmap(f)
                b = New Bitmap(lu)
            End Using
        Else
            b = New Bitmap(CType(img, Image))
        End If
        Using b
            ' The sizes must match first, so an older file of another size fails at once.
            Assert.Equal(attendu.Size, b.Size)
            ' Three sample points along the diagonal. For a 60×80 image they are (15,20), (30,40)
            ' and (45,60).
            For Each p In {New Point(b.Width \ 4, b.Height \ 4), New Point(b.Width \ 2, b.Height \ 2), New Point(3 * b.Width \ 4, 3 * b.Height \ 4)}
                Dim a = attendu.GetPixel(p.X, p.Y), c = b.GetPixel(p.X, p.Y)
                ' The three channel differences must add up to under 40. For example, (200,100,50)
                ' against (210,95,60) gives 10+5+10 = 25, which passes.
                Assert.True(Math.Abs(CInt(a.R) - c.R) + Math.Abs(CInt(a.G) - c.G) + Math.Abs(CInt(a.B) - c.B) < 40, $"{a} <> {c} en {p}")
            Next
        End Using
    End Sub

    ''' <summary>Shows the tab pages that hold the control, as a person would, then clicks it.</summary>
    Private Shared Sub Cliquer(c As Control)
        ' Montrer first shows the tab pages that hold the control.
        Montrer(c)
        If TypeOf c Is CheckBox Then
            ' Unticking and then ticking always raises the change, even if the box was already
            ' ticked.
            CType(c, CheckBox).Checked = False
            CType(c, CheckBox).Checked = True
        ElseIf TypeOf c Is ButtonBase Then
            CType(c, Button).PerformClick()
        Else
            ' Any other control has its OnClick raised by reflection.
            Lever(c, "OnClick", EventArgs.Empty)
        End If
    End Sub

    Private Shared Sub Touche(c As Control, k As Keys)
        ' Only KeyDown is raised, carrying just the given key.
        Lever(c, "OnKeyDown", New KeyEventArgs(k))
    End Sub

    ''' <summary>Raises one of a control's events through its protected On... method.</summary>
    Private Shared Sub Lever(c As Object, methode As String, e As EventArgs)
        ' The search starts at the runtime type and climbs one base type at a time. DeclaredOnly
        ' checks each level on its own, so the most derived declaration of the method is found. A
        ' name that no type in the chain declares ends in an exception once BaseType runs out.
        Dim t = c.GetType()
        Dim m As MethodInfo = Nothing
        While m Is Nothing
            m = t.GetMethod(methode, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
            t = t.BaseType
        End While
        m.Invoke(c, {e})
    End Sub

    Private Shared Sub Attendu(condition As Func(Of Boolean), secondes As Integer)
        Dim limite = Date.Now.AddSeconds(secondes)
        ' The condition is tested before the deadline, so one that already holds returns at once.
        ' Otherwise it is polled every 100 ms until the time runs out.
        While Not condition()
            If Date.Now > limite Then Throw New TimeoutException("condition non remplie")
            Thread.Sleep(100)
        End While
    End Sub
End Class
