Imports System.Drawing.Printing
Imports System.Reflection

''' <summary>
''' J14 card, J15 lawyer reports, J20 receipt, J21 voucher, J22 cash reports and the ballot of J34:
''' each report is asked for through the program's own screens and shows its rows in the viewer.
''' </summary>
Public Class RapportsTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for every test, so App.Demarrer runs before each
    ''' test.
    ''' </summary>
    Public Sub New()
        App.Demarrer()
    End Sub

    ''' <summary>
    ''' Issues a card for A14 through the Cartes tab, then checks four things: the stored number,
    ''' the recorded photo, the single row in the card viewer, and that both a second validation and
    ''' an unknown card number are refused with their messages.
    ''' </summary>
    <Fact>
    Public Sub J14_la_carte_d_un_avocat_choisi_par_son_nom_est_emise_et_montree()
        Barreau("B14", "j14@barreau.example", "secret")
        Executer("UPDATE barreau SET batonnier='Me Tshibanda', Ville='Lubumbashi' WHERE idbar='B14'")
        Avocat("A14", "B14", "Mukendi", "Wa", "Paul", "au tableau", "", "")
        ' The old photo is a 40×40 SteelBlue picture (blue component 180), written by ImageDe
        ' along with its images_ row.
        ImageDe("avocat", "A14", "photo", "B14", "barreau_B14/ancienne_photo.png")
        ImageDe("barreau", "B14", "signature", "B14", "barreau_B14/signature.png")
        ' An orange picture (blue component 0) is left as the dialog's file name. The pixel check
        ' after validation can then tell which picture ended up as the recorded photo.
        Dim autre = Path.Combine(Path.GetTempPath(), "j14_autre.png")
        Using b As New Bitmap(40, 40), g = Graphics.FromImage(b)
            g.Clear(Color.Orange)
            b.Save(autre, Imaging.ImageFormat.Png)
        End Using
        Lus()
        Connecter("j14@barreau.example", "secret")
        Ui(Sub()
               ' As another lawyer's enrolment with a picked photo leaves them.
               Fenetre.OpenFileDialog1.FileName = autre
               ' Sets the photo checkbox and the dialog file name the way another lawyer's
               ' enrolment leaves them. The validation below must still record the photo imported
               ' with the lawyer, not this file.
               Fenetre.check_photo_.Checked = True
               Montrer(Fenetre.T_Cartes)
               ' The lawyer is found by the full name in Nom Postnom Prenom order, as built from
               ' the helper's columns.
               Fenetre.importerAvocat_Pour_carte("Mukendi Wa Paul")
               Cliquer(Fenetre.Guna2ImageButton3)
               Fenetre.txtnum_Carte.Text = "C14-0001"
               Cliquer(Fenetre.BtnValider_Carte)
           End Sub)
        Assert.Contains("Mise à jour effectuée", Lus())
        ' The card number is stored in the lawyer's code_vote column.
        Assert.Equal("C14-0001", Lire("SELECT code_vote FROM avocat WHERE idavocat='A14'")(0)(0))
        ' The photo shown becomes the lawyer's recorded photo.
        Assert.Equal("barreau_B14\avocat_A14_photo.jpg", Lire("SELECT image_url FROM images_ WHERE entity_id='A14' AND image_type='photo'").Single()(0))
        ' The file is opened as a stream and both the stream and the Bitmap stay inside the Using.
        ' (20, 20) is the centre of the 40×40 picture. The JPEG copy is compared against a
        ' threshold of 150 rather than exactly, so SteelBlue (180) passes and Orange (0) fails.
        Using f = File.OpenRead(Path.Combine(QUAREVAN.CommandClass_.imagesFolder, "barreau_B14", "avocat_A14_photo.jpg")), photo As New Bitmap(f)
            Assert.True(photo.GetPixel(20, 20).B > 150, photo.GetPixel(20, 20).ToString())
        End Using
        ' Vue requires that the viewer names the "carte_avocat" report and holds exactly one grid.
        ' Single then requires exactly one card row.
        Dim carte = Vue(Fenetre.ReportViewer1, "carte_avocat").Rows.Cast(Of DataRow)().Single()
        ' On the card the name reads Prenom Nom Postnom, unlike the Nom Postnom Prenom order used
        ' to pick the lawyer.
        Assert.Equal("Paul Mukendi Wa", carte("nom"))
        Assert.Equal("C14-0001", carte("code_vote"))
        ' "ONA-A14" is the numero_ONA written by the Avocat helper for id A14.
        Assert.Equal("ONA-A14", carte("ONA"))
        Assert.Equal("Lubumbashi", carte("ville"))
        Assert.Equal("Me Tshibanda", carte("batonnier"))
        Assert.StartsWith("file://", carte("signature").ToString())

        ' Once the card is issued nobody is identified: a new number is refused.
        Ui(Sub()
               Cliquer(Fenetre.Guna2ImageButton3)
               Fenetre.txtnum_Carte.Text = "C14-0002"
               Cliquer(Fenetre.BtnValider_Carte)
           End Sub)
        Assert.Contains("Veuillez saisir un numéro de carte", Lus())
        ' Both the name and the first card number must be unchanged, so the refused attempt wrote
        ' nothing.
        Assert.Equal({"Mukendi", "C14-0001"}, Lire("SELECT Nom, code_vote FROM avocat WHERE idavocat='A14'").Single())

        ' A card number nobody holds gives no card.
        Ui(Sub() QUAREVAN.ChargerForm.Imprimer_carte_Avocat("B14", "C14-9999", Fenetre.ReportViewer1))
        Assert.Contains("Aucune donnée pour la carte", Lus())
    End Sub

    ''' <summary>
    ''' Runs the same searches on two tabs. Oath-date search matches either oath date, and deleted
    ''' lawyers and other bars' lawyers never appear. Example: with serment, L15a matches on its
    ''' first oath and L15b on its second, while L15d (deleted) and L15x (bar B15x) are left out.
    ''' </summary>
    <Fact>
    Public Sub J15_les_rapports_des_avocats_par_serment_par_statut_et_tous_depuis_deux_onglets()
        ' Oath dates are stored as the current culture's short-date text, matching what the
        ' picker's date is compared against.
        Dim serment As New Date(2019, 5, 14), autre As New Date(2012, 3, 1)
        Barreau("B15", "j15@barreau.example", "secret")
        ImageDe("barreau", "B15", "logo", "B15", "barreau_B15/logo.png")
        ' L15a and L15c are "au tableau" and L15b is "à la liste". This makes the status searches
        ' give {L15b} and {L15a, L15c}.
        Avocat("L15a", "B15", "Kasongo", "Ilunga", "Marie", "au tableau", serment.ToShortDateString(), "")
        Avocat("L15b", "B15", "Banza", "Mwamba", "Eric", "à la liste", autre.ToShortDateString(), serment.ToShortDateString())
        Avocat("L15c", "B15", "Lukusa", "Tshala", "Rose", "au tableau", autre.ToShortDateString(), "")
        Avocat("L15d", "B15", "Efface", "Deja", "Luc", "au tableau", serment.ToShortDateString(), "")
        ' L15d shares L15a's oath date and status, so it would show in every search if deleted
        ' rows were not filtered out.
        Executer("UPDATE avocat SET is_deleted=1 WHERE idavocat='L15d'")
        Barreau("B15x", "j15x@barreau.example", "secret")
        Avocat("L15x", "B15x", "Autre", "Barreau", "Jean", "au tableau", serment.ToShortDateString(), "")
        Lus()
        Connecter("j15@barreau.example", "secret")
        ' The Rapport tab and the Enrolment tab ask for the same reports with their own controls.
        For Each onglet In Ui(Function() {
            New Object() {Fenetre.TabPage26, Fenetre.Rb_serment, Fenetre.Date_Rap, Fenetre.RB_statut, Fenetre.coStatut, Fenetre.rb_afficher_tout_Rap, Fenetre.BtnRehcer_Rap, Fenetre.ReportViewer6},
            New Object() {Fenetre.T_Rapport_Enreg, Fenetre.Rb_serment_Enr, Fenetre.Date_Enr_Rap, Fenetre.Rb_statut_Enr, Fenetre.CoStatut_Enr, Fenetre.Rb_Aff_T_Enr, Fenetre.BtnRechercher_Enr, Fenetre.ReportViewer7}})
            Dim parSerment As RadioButton = onglet(1), dateSerment As DateTimePicker = onglet(2), parStatut As RadioButton = onglet(3)
            Dim statut As ComboBox = onglet(4), tous As RadioButton = onglet(5), rechercher As Button = onglet(6), viewer As Control = onglet(7)
            ' Ids are sorted so the comparisons do not depend on the order of rows in the report.
            Dim avocats = Function() Vue(viewer, "Rapport_avocat").Rows.Cast(Of DataRow)().Select(Function(r) r("idavocat").ToString()).OrderBy(Function(x) x).ToArray()
            Ui(Sub()
                   Montrer(onglet(0))
                   Cocher(parSerment)
                   ' No lawyer took the oath on 2001-01-01, so the search must give the "no
                   ' report" message.
                   Choisir(dateSerment, New Date(2001, 1, 1))
                   Cliquer(rechercher)
               End Sub)
            Assert.Contains("Aucun rapport ne correspond", Lus())
            Ui(Sub()
                   Choisir(dateSerment, serment)
                   Cliquer(rechercher)
               End Sub)
            Assert.Equal({"L15a", "L15b"}, avocats())
            Assert.All(Vue(viewer, "Rapport_avocat").Rows.Cast(Of DataRow)(), Sub(r) Assert.StartsWith("file://", r("logo").ToString()))
            Ui(Sub()
                   Cocher(parStatut)
                   ' The status radio stays checked from the previous step's choice, so only the
                   ' combo changes between the two status searches.
                   Choisir(statut, "à la liste")
                   Cliquer(rechercher)
               End Sub)
            Assert.Equal({"L15b"}, avocats())
            Ui(Sub()
                   Choisir(statut, "au tableau")
                   Cliquer(rechercher)
               End Sub)
            Assert.Equal({"L15a", "L15c"}, avocats())
            Ui(Sub()
                   ' Show-all gives every live lawyer of the bar: still not L15d or L15x.
                   Cocher(tous)
                   Cliquer(rechercher)
               End Sub)
            Assert.Equal({"L15a", "L15b", "L15c"}, avocats())
            ' The report name reads Prenom Nom Postnom.
            Assert.Equal("Eric Banza Mwamba", Vue(viewer, "Rapport_avocat").Select("idavocat='L15b'")(0)("nom"))
        Next
    End Sub

    ''' <summary>
    ''' Records a payment from the finance entry page. The first attempt has no amount and must
    ''' write nothing. The second writes a finance row, and the receipt viewer must show that row's
    ''' fields.
    ''' </summary>
    <Fact>
    Public Sub J20_un_paiement_enregistre_montre_son_recu()
        Barreau("B20", "j20@barreau.example", "secret")
        Avocat("A20", "B20", "Ngoy", "Kalala", "Jean", "au tableau", "", "")
        ImageDe("avocat", "A20", "qr", "B20", "barreau_B20/avocat_A20_qr.png")
        ' The echeance row must exist so that the combo offers "Cotisation 2025".
        Executer("INSERT OR REPLACE INTO echeance (idecheance, echeance, Idbar, is_deleted) VALUES ('EC20', 'Cotisation 2025', 'B20', 0)")
        Lus()
        Connecter("j20@barreau.example", "secret")
        Ui(Sub()
               Montrer(Fenetre.TabPage28)
               Fenetre.Guna2TextBox30.Text = "Ngoy Kalala Jean"
               ' Enter in the search box is what looks the lawyer up. Touche raises KeyDown
               ' through the protected OnKeyDown.
               Touche(Fenetre.Guna2TextBox30, Keys.Enter)
               Choisir(Fenetre.coEcheance_Entr_fin, "Cotisation 2025")
               Choisir(Fenetre.coDevise_Entr_Fin, "USD")
               Fenetre.txtmotif_Entr_Fin.Text = "Cotisation annuelle"
               Cliquer(Fenetre.BtnValider_Enrt_Fin)
           End Sub)
        ' Without an amount nothing is recorded.
        Assert.Contains("Certains champs", Lus())
        ' An empty result proves the refused attempt inserted no row for B20.
        Assert.Empty(Lire("SELECT 1 FROM finance WHERE idbar='B20'"))
        Ui(Sub()
               Fenetre.txtMonant_Entr_Fin.Text = "150"
               Cliquer(Fenetre.BtnValider_Enrt_Fin)
           End Sub)
        Assert.Contains("Opération effectuée", Lus())
        Dim paiement = Lire("SELECT idfinance, idavocat, Montant, Etat, qr FROM finance WHERE idbar='B20'").Single()
        ' The values are compared as an Object array, so types must match exactly. SQLite gives
        ' REAL as Double (150.0) and INTEGER as Long (1L); an Integer 150 or 1 would not be equal.
        ' Etat 1 marks income here, against 0 for the cash exit in J21.
        Assert.Equal({"A20", 150.0, 1L}, {paiement(1), paiement(2), paiement(3)})
        Assert.IsType(Of Byte())(paiement(4))
        Dim recu = Vue(Fenetre.ReportViewer4, "Recu_paiement").Rows.Cast(Of DataRow)().Single()
        Assert.Equal(paiement(0), recu("idfinance"))
        Assert.Equal("Jean Ngoy Kalala", recu("noms"))
        Assert.Equal(150.0, recu("montant"))
        Assert.Equal("USD", recu("devise"))
        Assert.Equal("Cotisation annuelle", recu("motif"))
        Assert.Equal("Barreau B20", recu("nom_bar"))
        Assert.StartsWith("file://", recu("qr").ToString())

        ' "Annuler" clears the page and its receipt.
        Ui(Sub()
               Fenetre.Guna2TextBox30.Text = "Ngoy Kalala Jean"
               Touche(Fenetre.Guna2TextBox30, Keys.Enter)
               ' After the lawyer is looked up again, the cancel button must empty the name box,
               ' disable validation and remove the receipt grid from the viewer.
               Cliquer(Fenetre.Guna2GradientButton47)
               Assert.Equal("", Fenetre.txtnomcomplet_Av_F.Text)
               Assert.False(Fenetre.BtnValider_Enrt_Fin.Enabled)
               Assert.Empty(Descendants(Fenetre.ReportViewer4).OfType(Of DataGridView)())
           End Sub)
    End Sub

    ''' <summary>
    ''' Records one cash exit while the bar has two lawyers. The voucher must still have a single
    ''' row, so the report is not repeated per lawyer.
    ''' </summary>
    <Fact>
    Public Sub J21_une_sortie_de_caisse_montre_un_seul_bon_de_sortie()
        Barreau("B21", "j21@barreau.example", "secret")
        Avocat("A21a", "B21", "Ilunga", "Kabeya", "Aline", "au tableau", "", "")
        Avocat("A21b", "B21", "Mutombo", "Kazadi", "Denis", "au tableau", "", "")
        Lus()
        Connecter("j21@barreau.example", "secret")
        Ui(Sub()
               Montrer(Fenetre.TabPage22)
               Cliquer(Fenetre.Guna2GradientButton13)
               Fenetre.txtLivrer_C.Text = "Jean Livreur"
               Fenetre.txtMontantS_C.Text = "80"
               Choisir(Fenetre.CoDevise_C, "CDF")
               Fenetre.txtMotif_C.Text = "Achat de fournitures"
               Cliquer(Fenetre.BtnValider_Sortie_fin)
           End Sub)
        Assert.Contains("Opération effectuée", Lus())
        Dim sortie = Lire("SELECT idfinance, idavocat, echeance, Etat, qr FROM finance WHERE idbar='B21'").Single()
        ' For an exit, the idavocat column holds the receiver's name, echeance holds "Sortie
        ' caisse" and Etat is 0.
        Assert.Equal({"Jean Livreur", "Sortie caisse", 0L}, {sortie(1), sortie(2), sortie(3)})
        ' One voucher, whatever the number of lawyers of the bar.
        Dim bon = Vue(Fenetre.ReportViewer3, "bon_sortie").Rows.Cast(Of DataRow)().Single()
        Assert.Equal(sortie(0), bon("idfinance"))
        Assert.Equal(80.0, bon("montant"))
        Assert.Equal("CDF", bon("devise"))
        Assert.Equal("Achat de fournitures", bon("motif"))
        Assert.Equal("Kinshasa", bon("ville"))
        ' Unlike the receipt in J20, the voucher carries the same qr bytes as the finance row.
        Assert.Equal(sortie(4), bon("qr"))
    End Sub

    ''' <summary>
    ''' Each check names the finance ids the report shows. Data: E1 income 03-05, S1 expense 03-05,
    ''' E2 income 03-20, S2 expense 04-02. X1 belongs to another bar and D1 is deleted, so neither
    ''' may ever appear.
    ''' </summary>
    <Fact>
    Public Sub J22_les_rapports_de_caisse_depuis_la_finance_et_le_rapport()
        Barreau("B22", "j22@barreau.example", "secret")
        Barreau("B22x", "j22x@barreau.example", "secret")
        ImageDe("barreau", "B22", "logo", "B22", "barreau_B22/logo.png")
        ' Etat 1 is income and 0 is an expense; the fourth value is the bar.
        For Each f In {({"E1", "2024-03-05", 1, "B22"}), ({"S1", "2024-03-05", 0, "B22"}), ({"E2", "2024-03-20", 1, "B22"}),
                       ({"S2", "2024-04-02", 0, "B22"}), ({"X1", "2024-03-05", 1, "B22x"})}
            Executer("INSERT INTO finance (idfinance, idavocat, echeance, Montant, Devise, Motif, Date_, Etat, Idbar, is_deleted)
                      VALUES (@p0, 'A22', 'Cotisation 2025', 10, 'USD', 'Motif', @p1, @p2, @p3, 0)", f(0), f(1), f(2), f(3))
        Next
        ' D1 is a deleted income on E1's day, so a daily income search that ignored is_deleted
        ' would give "D1,E1".
        Executer("INSERT INTO finance (idfinance, Montant, Date_, Etat, Idbar, is_deleted) VALUES ('D1', 5, '2024-03-05', 1, 'B22', 1)")
        Lus()
        Connecter("j22@barreau.example", "secret")
        ' Checks every row's logo link and returns the ids sorted and comma-joined, e.g. "E1,E2".
        Dim vus = Function(viewer As Control) As String
                      Dim t = Vue(viewer, "Rapport_caisse")
                      Assert.All(t.Rows.Cast(Of DataRow)(), Sub(r) Assert.StartsWith("file://", r("logo").ToString()))
                      Return String.Join(",", t.Rows.Cast(Of DataRow)().Select(Function(r) r("idfinance").ToString()).OrderBy(Function(x) x))
                  End Function
        Dim d = Function(jour As String) Date.ParseExact(jour, "yyyy-MM-dd", Nothing)

        ' Finance tab: daily and monthly, income or expenses.
        Dim finance = Function(frequence As RadioButton, sens As RadioButton, jour As String) As String
                          Ui(Sub()
                                 Cocher(frequence)
                                 Cocher(sens)
                                 Choisir(Fenetre.Date_S, d(jour))
                                 Cliquer(Fenetre.Guna2ImageButton16)
                             End Sub)
                          Return vus(Fenetre.ReportViewer2)
                      End Function
        Ui(Sub() Montrer(Fenetre.TabPage23))
        ' Daily income on 2024-03-05 gives only E1. S1 is an expense, X1 is another bar's and D1
        ' is deleted.
        Assert.Equal("E1", finance(Fenetre.RB_journalier_F, Fenetre.Rb_Entree_F, "2024-03-05"))
        Assert.Equal("S1", finance(Fenetre.RB_journalier_F, Fenetre.Rb_Sortie_F, "2024-03-05"))
        ' Monthly uses the month of the picked day: 03-10 covers March, which holds E1 (03-05) and
        ' E2 (03-20).
        Assert.Equal("E1,E2", finance(Fenetre.Rb_Mensuel_F, Fenetre.Rb_Entree_F, "2024-03-10"))
        Assert.Equal("S2", finance(Fenetre.Rb_Mensuel_F, Fenetre.Rb_Sortie_F, "2024-04-10"))
        Ui(Sub() Cliquer(Fenetre.Guna2GradientButton9))
        Assert.Equal("E1,E2,S1,S2", vus(Fenetre.ReportViewer2))

        ' Rapport tab: the side (income, expenses, all), then the frequency, then the dates.
        Dim rapport = Function(choix As Action) As String
                          Ui(Sub()
                                 choix()
                                 Cliquer(Fenetre.BtbRecerch_rapport)
                             End Sub)
                          Return vus(Fenetre.ReportViewer5)
                      End Function
        Ui(Sub() Montrer(Fenetre.TabPage27))
        ' With only the all-sides choice made, the report gives the bar's four live rows.
        Assert.Equal("E1,E2,S1,S2", rapport(Sub() Cocher(Fenetre.Check_Tout)))
        Assert.Equal("E1", rapport(Sub()
                                       Cocher(Fenetre.RB_Entree)
                                       Cocher(Fenetre.Check_journalier)
                                       Choisir(Fenetre.Date_caisse, d("2024-03-05"))
                                   End Sub))
        Ui(Sub()
               Choisir(Fenetre.Date_caisse, d("2024-03-06"))
               Cliquer(Fenetre.BtbRecerch_rapport)
           End Sub)
        ' No income falls on 2024-03-06, so the search gives the message instead of a report.
        Assert.Contains("Aucun rapport ne correspond", Lus())
        Assert.Equal("E1,E2", rapport(Sub()
                                          Cocher(Fenetre.Check_Mensuel)
                                          Choisir(Fenetre.Date_caisse, d("2024-03-20"))
                                      End Sub))
        Assert.Equal("E2", rapport(Sub()
                                       Cocher(Fenetre.Check_periodique)
                                       Choisir(Fenetre.date_du, d("2024-03-10"))
                                       Choisir(Fenetre.date_au, d("2024-04-05"))
                                   End Sub))
        Assert.Equal("S2", rapport(Sub() Cocher(Fenetre.RB_Sortie)))
        Assert.Equal("S1", rapport(Sub()
                                       Cocher(Fenetre.Check_journalier)
                                       Choisir(Fenetre.Date_caisse, d("2024-03-05"))
                                   End Sub))
        Assert.Equal("S2", rapport(Sub()
                                       Cocher(Fenetre.Check_Mensuel)
                                       Choisir(Fenetre.Date_caisse, d("2024-04-02"))
                                   End Sub))
        ' The monthly choice from 272 stays in force. All sides in March gives E1, E2 and S1, and
        ' leaves out S2 (April).
        Assert.Equal("E1,E2,S1", rapport(Sub()
                                             Cocher(Fenetre.Check_Tout)
                                             Choisir(Fenetre.Date_caisse, d("2024-03-20"))
                                         End Sub))
        Assert.Equal("E1,S1", rapport(Sub()
                                          Cocher(Fenetre.Check_journalier)
                                          Choisir(Fenetre.Date_caisse, d("2024-03-05"))
                                      End Sub))
        ' The end date 04-05 stays from 264, so 03-06 to 04-05 on all sides gives E2 and S2.
        Assert.Equal("E2,S2", rapport(Sub()
                                          Cocher(Fenetre.Check_periodique)
                                          Choisir(Fenetre.date_du, d("2024-03-06"))
                                      End Sub))
    End Sub

    ''' <summary>
    ''' Records a vote by calling Voter directly, then checks the ballot row in the viewer. It then
    ''' drives the private print path page by page and checks that an unknown vote gives no ballot.
    ''' </summary>
    <Fact>
    Public Sub J34_le_bulletin_d_un_vote_est_montre_et_passe_par_l_impression()
        Barreau("B34", "j34@barreau.example", "secret")
        Avocat("C34", "B34", "Mbuyi", "Kabongo", "Anne", "au tableau", "", "")
        Avocat("V34", "B34", "Kalonji", "Mpoyi", "Guy", "au tableau", "", "")
        Executer("INSERT INTO candidature (idcandidature, idcandidat, session, Type_elec, Numero_candidat, Idbar, is_deleted)
                  VALUES ('CA34', 'C34', 'S34', 'Batonnier', '1', 'B34', 0)")
        ImageDe("candidature", "CA34", "photo", "B34", "barreau_B34/candidature_B34/CA34_photo.jpg")
        Lus()
        Connecter("j34@barreau.example", "secret")
        Ui(Sub() QUAREVAN.ChargerForm.cc.Voter("V34", "Batonnier", "1", "CA34", "S34", Date.Now.ToString("yyyy-MM-dd"), "B34"))
        Dim idvote = Lire("SELECT idvote FROM vote WHERE idbar='B34' AND idavocat='V34'").Single()(0)
        Dim bulletin = Vue(Fenetre.ReportViewer8, "Bulletin_vote").Rows.Cast(Of DataRow)().Single()
        ' Here the candidate's name reads Nom Postnom Prenom, while the card and the lawyers'
        ' report read Prenom Nom Postnom.
        Assert.Equal({idvote, "Mbuyi Kabongo Anne", "1", "S34", "Batonnier", "Barreau B34"},
                     {bulletin("idVote"), bulletin("Nom_candidat"), bulletin("Numero_candidat"), bulletin("Session"), bulletin("Type_elec"), bulletin("Nom_bar")})
        Assert.StartsWith("file://", bulletin("Qr").ToString())
        Assert.StartsWith("file://", bulletin("Photo").ToString())
        Assert.DoesNotContain("Erreur", Lus())

        ' The pages the print path sends to the printer are drawn by its PrintPage.
        Dim module_ = GetType(QUAREVAN.Form1).Assembly.GetType("QUAREVAN.ChargerForm")
        Dim pages = CType(module_.GetField("m_streams", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), List(Of Stream))
        Assert.NotEmpty(pages)
        ' The index is reset to 0 so the loop starts drawing from the first page.
        module_.GetField("m_currentPageIndex", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, 0)
        For i = 1 To pages.Count
            Using feuille As New Bitmap(315, 539), g = Graphics.FromImage(feuille)
                g.Clear(Color.White)
                Dim e As New PrintPageEventArgs(g, New Rectangle(0, 0, 315, 539), New Rectangle(0, 0, 315, 539), Nothing)
                ' Each call draws one page onto a white 315×539 sheet. HasMorePages must be True
                ' for every page but the last, and the middle column (x = 157) must hold at least
                ' one pixel with brightness under 0.5, so a blank page fails.
                module_.GetMethod("PrintPage", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, {Nothing, e})
                Assert.Equal(i < pages.Count, e.HasMorePages)
                Assert.Contains(Enumerable.Range(0, 539).Select(Function(y) feuille.GetPixel(157, y).GetBrightness()), Function(b) b < 0.5)
            End Using
        Next

        ' A vote that is not there gives no ballot.
        Ui(Sub() QUAREVAN.ChargerForm.Imprimer_Bulletin_vote("B34", "CA34", "S34", "Batonnier", "VTINCONNU", Fenetre.ReportViewer8))
        Assert.Contains("Aucun bulletin de vote", Lus())
    End Sub

    ' ---- helpers ----

    ''' <summary>A lawyer of the bar, as Save_avocat writes one (oath dates as short-date text).</summary>
    Private Shared Sub Avocat(id As String, idbar As String, nom As String, postnom As String, prenom As String, statut As String, serment1 As String, serment2 As String)
        ' INSERT OR REPLACE lets a test rewrite the same id. An empty second oath date becomes
        ' NULL, while an empty first oath date stays as empty text.
        Executer("INSERT OR REPLACE INTO avocat (idavocat, numero_ONA, Nom, Postnom, Prenom, Sexe, Date_serment1, Date_serment2, statut, Etat, Date_, Idbar, is_deleted)
                  VALUES (@p0, @p1, @p2, @p3, @p4, 'M', @p5, @p6, @p7, 'actif', '2024-01-15', @p8, 0)",
                 id, "ONA-" & id, nom, postnom, prenom, serment1, If(serment2 = "", CObj(DBNull.Value), serment2), statut, idbar)
    End Sub

    ''' <summary>A picture file under the program's images folder and its images_ row (path stored with backslashes, as the program does).</summary>
    Private Shared Sub ImageDe(entite As String, id As String, type As String, idbar As String, chemin As String)
        ' The file goes under imagesFolder at the given path, with its directories created. The
        ' row id is "IMG" & entity & id & type, so a second call for the same entity and type
        ' replaces the row.
        Dim fichier = Path.Combine(QUAREVAN.CommandClass_.imagesFolder, chemin)
        Directory.CreateDirectory(Path.GetDirectoryName(fichier))
        Using b As New Bitmap(40, 40), g = Graphics.FromImage(b)
            g.Clear(Color.SteelBlue)
            b.Save(fichier, Imaging.ImageFormat.Png)
        End Using
        Executer("INSERT OR REPLACE INTO images_ (idimage, entity_type, entity_id, idbar, image_type, image_url, is_deleted) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, 0)",
                 "IMG" & entite & id & type, entite, id, idbar, type, chemin.Replace("/", "\"))
    End Sub

    ''' <summary>A click that a user could make: the control must be shown and enabled.</summary>
    Private Shared Sub Cliquer(b As Button)
        ' CanSelect is False for a hidden or disabled control, so a test must bring its tab
        ' forward with Montrer before clicking.
        Assert.True(b.CanSelect, b.Name & " ne peut pas être cliqué")
        b.PerformClick()
    End Sub

    Private Shared Sub Cocher(r As RadioButton)
        Assert.True(r.CanSelect, r.Name & " ne peut pas être coché")
        r.Checked = True
    End Sub

    Private Shared Sub Choisir(c As DateTimePicker, valeur As Date)
        Assert.True(c.CanSelect, c.Name & " ne peut pas être choisi")
        c.Value = valeur
    End Sub

    Private Shared Sub Choisir(c As ComboBox, valeur As String)
        Assert.True(c.CanSelect, c.Name & " ne peut pas être choisi")
        ' FindIndex gives -1 when no item shows the text, which clears the selection. The Text
        ' check below then fails and shows the wanted value.
        c.SelectedIndex = c.Items.Cast(Of Object)().ToList().FindIndex(Function(i) c.GetItemText(i) = valeur)
        Assert.Equal(valeur, c.Text)
    End Sub

    Private Shared Sub Touche(c As Control, touche As Keys)
        ' KeyDown has no public trigger, so the protected OnKeyDown is invoked by reflection to
        ' run the handlers.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New KeyEventArgs(touche)})
    End Sub

    ''' <summary>The data the viewer shows (its one grid), after checking it shows the named report.</summary>
    Private Shared Function Vue(viewer As Control, rapport As String) As DataTable
        ' Checks that a label shows the report's name and that exactly one grid exists. On failure
        ' it lists every label's text. The grid's DataSource is then cast to DataTable.
        Return Ui(Function()
                      Dim tous = Descendants(viewer).ToList()
                      Assert.Contains(tous.OfType(Of Label)(), Function(l) l.Text = rapport)
                      Dim grilles = tous.OfType(Of DataGridView)().ToList()
                      Assert.True(grilles.Count = 1, String.Join(" | ", tous.OfType(Of Label)().Select(Function(l) l.Text)))
                      Return CType(grilles(0).DataSource, DataTable)
                  End Function)
    End Function
End Class
