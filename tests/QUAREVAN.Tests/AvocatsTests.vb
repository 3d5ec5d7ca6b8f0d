Imports System.Reflection

''' <summary>J10 register or edit a lawyer, J13 verify a lawyer by name or code, J14 card by name; the readers' reset timer.</summary>
Public Class AvocatsTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so Demarrer runs before every test. The first
    ''' call starts the program and waits for its startup sync. Later calls only put the login form
    ''' back if a test left another one in its place.
    ''' </summary>
    Public Sub New()
        App.Demarrer()
    End Sub

    ''' <summary>Raises a control's event as Windows Forms does (OnKeyDown, OnEnter, OnDoubleClick...).</summary>
    Friend Shared Sub Lever(c As Control, evenement As String, e As EventArgs)
        ' Calls the control's protected On<event> method, so the handlers the form attached run as
        ' if the control had raised the event. The argument's runtime type picks the overload:
        ' KeyEventArgs for KeyDown, EventArgs for Enter, Click or DoubleClick. If no such method
        ' is found, GetMethod returns Nothing and the Invoke call throws NullReferenceException.
        c.GetType().GetMethod("On" & evenement, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    ''' <summary>A lawyer of a bar, as another station's sync would leave it.</summary>
    Friend Shared Sub Avocat(id As String, nom As String, postnom As String, prenom As String, sexe As String, statut As String,
                             idbar As String, Optional code As String = Nothing)
        Executer("INSERT INTO avocat (idavocat, numero_ONA, Nom, Postnom, Prenom, Sexe, Nationalite, Date_serment1, statut, Etat, code_vote,
                  Telephone, Email, Idbar, is_deleted) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, 'Congolaise', '2012-05-04', @p6, 'actif', @p7,
                  '0990000000', @p8, @p9, 0)", id, "ONA-" & id, nom, postnom, prenom, sexe, statut, code, LCase(nom) & "@avocat.example", idbar)
    End Sub

    ''' <summary>
    ''' Writes the text under the user's profile, replacing any file of that name, and returns the
    ''' full path the form's text boxes are given.
    ''' </summary>
    Private Shared Function Fichier(nom As String, contenu As String) As String
        Dim f = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), nom)
        File.WriteAllText(f, contenu)
        Return f
    End Function

    <Fact>
    Public Sub J10_un_avocat_enregistre_avec_photo_QR_et_PDF_se_retrouve_par_son_nom()
        ' Each test uses its own bar id and login, so rows left by other tests do not match its
        ' queries.
        Barreau("B10", "j10@barreau.example", "secret")
        Connecter("j10@barreau.example", "secret")
        Dim image = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "j10_photo.png")
        ' A blank 60×80 picture; its size is checked again on the copy the program stores.
        Using b As New Bitmap(60, 80)
            b.Save(image, Imaging.ImageFormat.Png)
        End Using
        ' Each fake PDF holds its own name, so a copied file can be traced back to its source; for
        ' example, "%PDF-1.4 cv" marks the CV.
        Dim pdfs = {"diplome", "cv", "pv", "attest_divers"}.Select(Function(p) Fichier($"j10_{p}.pdf", "%PDF-1.4 " & p)).ToArray()
        ' Clears earlier messages so the assertions below see only this test's boxes.
        Lus()

        Dim id = Ui(Function()
                        Fenetre.Menu_.SelectedTab = Fenetre.T_enrollement
                        Fenetre.Menu_Enrol.SelectedTab = Fenetre.T_Enregistrement
                        Fenetre.btnnew_E.PerformClick()
                        Fenetre.txtnum_ONA_AV.Text = "ONA-10"
                        Fenetre.txtnom_AV_Enr.Text = "KABONGO"
                        Fenetre.txtPostnom_Av_Enr.Text = "MUKENDI"
                        Fenetre.txtPrenom_Av_Enr.Text = "Paul"
                        Fenetre.coSexe_Av_Enr.SelectedItem = "M"
                        Fenetre.txtNationalite_Av_Enr.Text = "Congolaise"
                        Fenetre.txtEmail_Av_Enr.Text = "kabongo@avocat.example"
                        Fenetre.txtTelephone_Av_Enr.Text = "0991234567"
                        Fenetre.Costatut_Av_Enr.SelectedItem = "au tableau"
                        Fenetre.txtEtat_Av_Enr.Text = "actif"
                        Fenetre.Date_serment_Av_Enr.Value = New Date(2010, 3, 15)
                        Fenetre.date_ren_Serment.Value = New Date(2018, 6, 1)
                        ' The photo and the four PDFs as their file dialogs leave them.
                        Fenetre.OpenFileDialog1.FileName = image
                        Fenetre.photo.Image = Drawing.Image.FromFile(image)
                        Fenetre.check_photo_.Checked = True
                        Fenetre.txtDiplome_Enr.Text = pdfs(0)
                        Fenetre.txtCV_Enr.Text = pdfs(1)
                        Fenetre.txtPV_Enr.Text = pdfs(2)
                        Fenetre.txtAtt_Div_Enr.Text = pdfs(3)
                        ' The id that btnnew_E put in the box is read before saving; the database
                        ' row and the stored files are then looked up by this id.
                        Dim nouveau = Fenetre.txtId_Av.Text
                        Fenetre.btnEnreg_A.PerformClick()
                        Return nouveau
                    End Function)

        Assert.StartsWith("AV000001A-CD", id)
        Assert.Contains("Avocat enregistré", Lus())
        ' Single fails if the save wrote no row or more than one for this id in bar B10.
        Dim ligne = Lire("SELECT Nom, Postnom, Prenom, Sexe, statut, Date_serment1, Date_serment2, idutilisateur FROM avocat WHERE idavocat=@p0 AND Idbar='B10'", id).Single()
        ' Dates come back through string formatting, so the expected values are formatted with the
        ' current culture's short date too.
        Assert.Equal({"KABONGO", "MUKENDI", "Paul", "M", "au tableau", New Date(2010, 3, 15).ToShortDateString(), New Date(2018, 6, 1).ToShortDateString(), "UB10"},
                     ligne.Select(Function(v) $"{v}"))
        ' ToDictionary throws on a repeated image_type, so this also checks that each type was
        ' stored once. The six keys include the generated QR, and "attest" is the key for the
        ' attest_divers file.
        Dim images = Lire("SELECT image_type, image_url FROM images_ WHERE entity_id=@p0 AND idbar='B10'", id).ToDictionary(Function(l) $"{l(0)}", Function(l) $"{l(1)}")
        Assert.Equal({"attest", "cv", "diplome", "photo", "pv", "qr"}, images.Keys.OrderBy(Function(k) k))
        Dim dossierBar = Path.Combine(Dossier, "Data", "images", "barreau_B10")
        Assert.True(File.Exists(Path.Combine(dossierBar, $"avocat_{id}_qr.png")))
        ' The stored CV must be byte-for-byte the chosen file, under the bar's pdf subfolder.
        Assert.Equal("%PDF-1.4 cv", File.ReadAllText(Path.Combine(dossierBar, "pdf", $"avocat_{id}_cv.pdf")))
        ' The Using block releases the file once its size has been read.
        Using photo As New Bitmap(Path.Combine(dossierBar, $"avocat_{id}_photo.jpg"))
            Assert.Equal(New Size(60, 80), photo.Size)
        End Using

        ' Found again by name (Enter in the search box), with its photo and QR.
        Ui(Sub()
               ' The search text is Nom, Postnom and Prenom joined by spaces, and Enter in the box
               ' starts the lookup.
               Fenetre.txtRecherce_Av_Enr.Text = "KABONGO MUKENDI Paul"
               Lever(Fenetre.txtRecherce_Av_Enr, "KeyDown", New KeyEventArgs(Keys.Enter))
           End Sub)
        ' These values are read back into the form by the search, not left from the save, since
        ' the same form was just filled by hand.
        Assert.Equal(id, Ui(Function() Fenetre.txtId_Av.Text))
        Assert.Equal("0991234567", Ui(Function() Fenetre.txtTelephone_Av_Enr.Text))
        Assert.Equal(New Date(2018, 6, 1), Ui(Function() Fenetre.date_ren_Serment.Value.Date))
        Assert.True(Ui(Function() Fenetre.photo.Image IsNot Nothing AndAlso Fenetre.Pic_QR_.Image IsNot Nothing))

        ' A name that nobody bears.
        Ui(Sub()
               Fenetre.txtRecherce_Av_Enr.Text = "PERSONNE"
               Lever(Fenetre.txtRecherce_Av_Enr, "KeyDown", New KeyEventArgs(Keys.Enter))
           End Sub)
        Assert.Contains("Avocat introuvable.", Lus())
    End Sub

    <Fact>
    Public Sub J10_un_avocat_choisi_dans_la_liste_est_modifie_sans_doublon_et_garde_ses_PDF()
        Barreau("B10b", "j10b@barreau.example", "secret")
        ' The lawyer is inserted straight into the database, so it reaches the form only through
        ' the list.
        Avocat("AV10B", "LUMBU", "NZEZA", "Marie", "F", "à la liste", "B10b")
        Dim pdfBar = Path.Combine(Dossier, "Data", "images", "barreau_B10b", "pdf")
        Directory.CreateDirectory(pdfBar)
        ' An existing CV file; after the edit its old content must still be there.
        File.WriteAllText(Path.Combine(pdfBar, "avocat_AV10B_cv.pdf"), "%PDF-1.4 cv ancien")
        Connecter("j10b@barreau.example", "secret")
        Lus()

        ' The double-click runs to its end (Mono's grid reads its handle after the handler), then the list closes.
        Dim liste = Ui(Function()
                           Fenetre.Menu_.SelectedTab = Fenetre.T_enrollement
                           Fenetre.Menu_Enrol.SelectedTab = Fenetre.T_Enregistrement
                           Fenetre.Guna2ImageButton7.PerformClick()
                           ' Single with Visible picks the one list form shown in the child panel,
                           ' and fails if none or several are visible.
                           Dim l = Fenetre.PanelchildreenForm.Controls.OfType(Of QUAREVAN.FrmListeAvocat)().Single(Function(f) f.Visible)
                           ' Selects a cell of the row whose first column is the lawyer's id, so
                           ' the double-click loads that lawyer.
                           l.dtgv_liste_avocat.CurrentCell = l.dtgv_liste_avocat.Rows.Cast(Of DataGridViewRow)().Single(Function(r) $"{r.Cells(0).Value}" = "AV10B").Cells(1)
                           Lever(l.dtgv_liste_avocat, "DoubleClick", EventArgs.Empty)
                           Return l
                       End Function)
        Ui(Sub()
               Assert.True(liste.IsDisposed)
               Assert.Equal("LUMBU", Fenetre.txtnom_AV_Enr.Text)
               Fenetre.txtTelephone_Av_Enr.Text = "0815550000"
               Fenetre.btnEnreg_A.PerformClick()
           End Sub)

        Assert.Contains("Avocat enregistré", Lus())
        ' Only the phone was edited; Single also fails if saving added a second row with this id
        ' instead of updating it.
        Assert.Equal({"0815550000", "F", "à la liste"}, Lire("SELECT Telephone, Sexe, statut FROM avocat WHERE idavocat='AV10B'").Single())
        ' After the edit, six image rows exist for this lawyer.
        Assert.Equal(6, Lire("SELECT 1 FROM images_ WHERE entity_id='AV10B'").Count)
        Assert.Equal("%PDF-1.4 cv ancien", File.ReadAllText(Path.Combine(pdfBar, "avocat_AV10B_cv.pdf")))
    End Sub

    <Fact>
    Public Sub J13_un_avocat_est_verifie_par_son_nom_ou_son_code_dans_tous_les_barreaux()
        Barreau("B13", "j13@barreau.example", "secret")
        Barreau("B13x", "j13x@barreau.example", "secret")
        ' Two bars, each with one lawyer that has a vote code; the user logs into B13 only.
        Avocat("AV13", "MBUYI", "KALALA", "Jean", "M", "au tableau", "B13", "CV13")
        Avocat("AV13X", "NSIMBA", "LUTETE", "Rose", "F", "à la liste", "B13x", "CV13X")
        Connecter("j13@barreau.example", "secret")
        ' Must be called on the program's thread, as it is below inside Ui.
        Dim verifier = Sub(texte As String)
                           Fenetre.txtRecherche_A_Verif.Text = texte
                           Lever(Fenetre.txtRecherche_A_Verif, "KeyDown", New KeyEventArgs(Keys.Enter))
                       End Sub

        Ui(Sub()
               Fenetre.Menu_.SelectedTab = Fenetre.T_BIOMETRIE_
               Fenetre.Guna2TabControl1.SelectedTab = Fenetre.T_Verification
               verifier("MBUYI KALALA Jean")
               Assert.Equal({"AV13", "Jean", "au tableau", "Barreau B13"},
                            {Fenetre.txtid_Av_verif.Text, Fenetre.txtPrenom_Av_Verif.Text, Fenetre.txtStatut_A_Verif.Text, Fenetre.txtbareau_verif.Text})
               ' A code from bar B13x still finds its lawyer while logged into B13, so
               ' verification searches all bars.
               verifier("CV13X")
               Assert.Equal({"AV13X", "NSIMBA", "Barreau B13x"}, {Fenetre.txtid_Av_verif.Text, Fenetre.txtNom_Av_Verif.Text, Fenetre.txtbareau_verif.Text})
               ' After the reset button, a name nobody bears shows no one.
               Fenetre.Guna2GradientButton26.PerformClick()
               verifier("INCONNU")
               ' The concatenation is empty only when both the id and the name boxes are empty.
               Assert.Equal("", Fenetre.txtid_Av_verif.Text & Fenetre.txtNom_Av_Verif.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub J14_la_carte_est_preparee_par_le_nom_propose_parmi_les_avocats_du_barreau()
        Barreau("B14", "j14@barreau.example", "secret")
        Barreau("B14x", "j14x@barreau.example", "secret")
        Avocat("AV14", "KABILA", "TSHALA", "Anne", "F", "au tableau", "B14", "C-14")
        Avocat("AV14X", "KABEYA", "MUANZA", "Luc", "M", "au tableau", "B14x", "C-14X")
        ' The photo file and its images_ row are made by hand. The row's URL is relative to the
        ' images folder and uses a backslash.
        Dim dossierBar = Path.Combine(Dossier, "Data", "images", "barreau_B14")
        Directory.CreateDirectory(dossierBar)
        Using b As New Bitmap(30, 40)
            b.Save(Path.Combine(dossierBar, "avocat_AV14_photo.jpg"), Imaging.ImageFormat.Jpeg)
        End Using
        Executer("INSERT INTO images_ (idimage, entity_type, entity_id, idbar, image_type, image_url, is_deleted)
                  VALUES ('IMG14', 'avocat', 'AV14', 'B14', 'photo', 'barreau_B14\avocat_AV14_photo.jpg', 0)")
        Connecter("j14@barreau.example", "secret")

        Ui(Sub()
               Fenetre.Menu_.SelectedTab = Fenetre.T_enrollement
               Fenetre.Menu_Enrol.SelectedTab = Fenetre.T_Cartes
               Dim boite = Fenetre.txtrecherche_carte
               ' Entering the box proposes this bar's lawyers only; one is picked from the list.
               Lever(boite, "Enter", EventArgs.Empty)
               ' Lowercase "kab" still proposes KABILA, while KABEYA of bar B14x is left out of
               ' the proposals.
               boite.Text = "kab"
               ' The proposals ListBox is found among the search box's siblings as the only one
               ' with items; Single fails otherwise.
               Dim propositions = boite.Parent.Controls.OfType(Of ListBox)().Single(Function(l) l.Items.Count > 0)
               Assert.Equal({"KABILA TSHALA Anne"}, propositions.Items.Cast(Of String)())
               propositions.SelectedIndex = 0
               Lever(propositions, "Click", EventArgs.Empty)
               Lever(boite, "KeyDown", New KeyEventArgs(Keys.Enter))
               Assert.Equal({"C-14", "AV14", "KABILA", "TSHALA", "Anne", "F"},
                            {Fenetre.txtnum_Carte.Text, Fenetre.txtid_Av_Carte.Text, Fenetre.txtnom_Av_Carte.Text,
                             Fenetre.txtPostnom_Av_Carte.Text, Fenetre.txtPrenom_Av_Carte.Text, Fenetre.CoSexe_Av_Carte.Text})
               ' The card photo must be the 30×40 file named by the images_ row.
               Assert.Equal(New Size(30, 40), Fenetre.photo_A_carte.Image.Size)
               Assert.True(Fenetre.BtnValider_Carte.Enabled)
               ' Another bar's lawyer is not found by name here.
               Fenetre.txtid_Av_Carte.Text = ""
               boite.Text = "KABEYA MUANZA Luc"
               Lever(boite, "KeyDown", New KeyEventArgs(Keys.Enter))
               Assert.Equal("", Fenetre.txtid_Av_Carte.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub Apres_une_lecture_d_empreinte_le_minuteur_remet_la_couleur_du_lecteur()
        Barreau("B13r", "j13r@barreau.example", "secret")
        Connecter("j13r@barreau.example", "secret")
        Ui(Sub()
               Fenetre.Menu_.SelectedTab = Fenetre.T_BIOMETRIE_
               Fenetre.Guna2TabControl1.SelectedTab = Fenetre.T_Verification
               ' Red is set first so that a return to SystemColors.Control can only come from the
               ' reset that follows the reading.
               Fenetre.VerificationControl1.BackColor = Color.Red
               Fenetre.Guna2GradientButton26.PerformClick()
               ' A finger no lawyer has, so the reading matches no one.
               Fenetre.VerificationControl2.LayFinger("doigt inconnu")
           End Sub)
        Dim limite = Date.Now.AddSeconds(10)
        ' Each read of the colour runs on the program's thread, while the test thread sleeps
        ' between reads so the form's timer can tick. The loop gives up after 10 s and leaves the
        ' verdict to the assertion.
        While Ui(Function() Fenetre.VerificationControl1.BackColor) <> SystemColors.Control AndAlso Date.Now < limite
            Threading.Thread.Sleep(100)
        End While
        Assert.Equal(SystemColors.Control, Ui(Function() Fenetre.VerificationControl1.BackColor))
    End Sub
End Class
