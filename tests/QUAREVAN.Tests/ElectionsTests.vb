''' <summary>
''' J30 sessions and échéances, J31 candidacies, J32 proxies, J33 quorum, J34 votes (self and by
''' proxy, for both election types), J35 results and statistics; each from the login, and the
''' rules they rest on.
''' </summary>
Public Class ElectionsTests

    Public Sub New()
        ' xUnit builds a new instance for each test, so App.Demarrer runs before every test of
        ' this class.
        App.Demarrer()
    End Sub

    Private Sub Entrer(idbar As String)
        ' The bar's login is built from the lowercased id, so each test gets its own account; each
        ' test calls this once, and the messages so far are dropped after login.
        Barreau(idbar, idbar.ToLower() & "@barreau.example", "secret")
        Connecter(idbar.ToLower() & "@barreau.example", "secret")
        Lus()
    End Sub

    <Fact>
    Public Sub J30_une_session_est_creee_choisie_cherchee_puis_cloturee_et_une_echeance_creee()
        Entrer("EL30")
        Ui(Sub()
               Cliquer(Fenetre.Guna2ImageButton5)
               ' A name typed then erased: the button goes off again and nothing is saved.
               Fenetre.txtdenom_session.Text = "A"
               Fenetre.txtdenom_session.Text = ""
               ' This click must save nothing: Assert.Single below finds only one session row for
               ' the bar, the one saved next.
               Cliquer(Fenetre.BtnValider_session_P)
               Fenetre.txtdenom_session.Text = "Assemblée 2026"
               Cliquer(Fenetre.BtnValider_session_P)
           End Sub)
        Assert.Contains("Nouvelle session enregistrée", Lus())
        ' The bar, exact name and is_deleted=0 pin down the saved row; its id is then used to
        ' follow that same row through the rename and the delete.
        Dim id = Lire("SELECT idsession FROM session WHERE idbar='EL30' AND session='Assemblée 2026' AND is_deleted=0").Single()(0).ToString()
        Assert.Single(Lire("SELECT 1 FROM session WHERE idbar='EL30'"))
        ' The new session shows both in the session list and in the cosession_Acc combo, which
        ' then holds exactly one item.
        Assert.True(Ui(Function() Fenetre.List_session.Items.Contains("Assemblée 2026") AndAlso Fenetre.cosession_Acc.Items.Count = 1))

        Ui(Sub()
               ' With the existing item selected, Valider updates that row: the same id now
               ' carries the new name instead of a second row being added.
               Fenetre.List_session.SelectedItem = "Assemblée 2026"
               Fenetre.txtdenom_session.Text = "Assemblée générale 2026"
               Cliquer(Fenetre.BtnValider_session_P)
           End Sub)
        Assert.Contains("Session mise à jour", Lus())
        Assert.Equal("Assemblée générale 2026", Lire("SELECT session FROM session WHERE idsession=@p0", id)(0)(0))

        Ui(Sub()
               Fenetre.Guna2TextBox10.Text = "générale"
               Fenetre.List_session.SelectedItem = "Assemblée générale 2026"
               Cliquer(Fenetre.btnCloturer_session)
               Cliquer(Fenetre.Guna2ImageButton10)
           End Sub)
        Assert.Contains("Session supprimée", Lus())
        ' Deletion is soft: the row stays with is_deleted read back as the Long 1, while both
        ' lists drop it, giving a combined count of 0.
        Assert.Equal(1L, Lire("SELECT is_deleted FROM session WHERE idsession=@p0", id)(0)(0))
        Assert.Equal(0, Ui(Function() Fenetre.List_session.Items.Count + Fenetre.cosession_Acc.Items.Count))

        Ui(Sub()
               Cliquer(Fenetre.Guna2ImageButton31)
               Fenetre.txtDenom_echeance.Text = "Cotisation 2026"
               Cliquer(Fenetre.BtnValider_Echeance)
           End Sub)
        Assert.Contains("Nouvelle échéance enregistrée", Lus())
        Assert.Single(Lire("SELECT 1 FROM echeance WHERE idbar='EL30' AND echeance='Cotisation 2026'"))
        ' The échéance appears in its list and, as the only item, in the coEcheance_Entr_fin
        ' combo.
        Assert.True(Ui(Function() Fenetre.List_echeance.Items.Contains("Cotisation 2026") AndAlso Fenetre.coEcheance_Entr_fin.Items.Count = 1))
        Ui(Sub() Montrer(Fenetre.List_session))
    End Sub

    <Fact>
    Public Sub J31_une_candidature_par_nom_pour_chaque_type_puis_un_doublon_et_un_champ_vide_refuses()
        Session("EL31", "Session EL31")
        Avocat("EL31", "A31", "MUKENDI", "C31")
        Avocat("EL31", "A31b", "TSHIBANDA", "C31b")
        Entrer("EL31")
        ' Opens the form, types the name, picks the session unless Nothing is passed, picks the
        ' type, generates the number and validates; passing Nothing leaves the session empty for
        ' the required-field check.
        Dim candidater = Sub(nom As String, type As String, session As String)
                             Ui(Sub() Cliquer(Fenetre.Guna2ImageButton13))
                             Taper(Ui(Function() Fenetre.txtrechercher_candidat), nom)
                             Ui(Sub()
                                    If session IsNot Nothing Then Choisir(Fenetre.cosesion_candidat, session)
                                    Choisir(Fenetre.cotype_elec_candiature, type)
                                    Cliquer(Fenetre.btn_generer_num_candidat)
                                    Cliquer(Fenetre.btnValider_candidature)
                                End Sub)
                         End Sub
        candidater("MUKENDI Kalala Jean", "Batonnier", "Session EL31")
        Assert.Contains("Candidature enregistrée", Lus())
        candidater("TSHIBANDA Kalala Jean", "Membre du conseil de l'ordre", "Session EL31")
        candidater("MUKENDI Kalala Jean", "Membre du conseil de l'ordre", "Session EL31")
        ' Numbers are two digits and counted per election type within the session: the one
        ' Batonnier gets 01, and the two council candidacies get 01 and 02 in the order entered.
        Dim lignes = Lire("SELECT idcandidat, type_elec, numero_candidat FROM candidature WHERE idbar='EL31' AND session='Session EL31' ORDER BY type_elec, numero_candidat")
        Assert.Equal({"A31|Batonnier|01", "A31b|Membre du conseil de l'ordre|01", "A31|Membre du conseil de l'ordre|02"},
                     lignes.Select(Function(l) String.Join("|", l)))
        Lus()

        candidater("MUKENDI Kalala Jean", "Batonnier", "Session EL31")
        Assert.Contains("Ce candidat existe déjà", Lus())
        candidater("TSHIBANDA Kalala Jean", "Batonnier", Nothing)
        Assert.Contains("Veuillez remplir tous les champs obligatoires", Lus())
        ' Still three rows, so neither refused attempt saved anything.
        Assert.Equal(3, Lire("SELECT 1 FROM candidature WHERE idbar='EL31'").Count)
    End Sub

    ''' <summary>Both cards scanned on the proxy desk, the session chosen, then Valider.</summary>
    Private Sub Procurer(procurant As String, porteur As String, session As String)
        Ui(Sub() Cliquer(Fenetre.Guna2ImageButton21))
        Taper(Ui(Function() Fenetre.txtcarte_pro), procurant)
        Ui(Sub() Cliquer(Fenetre.Guna2ImageButton36))
        Taper(Ui(Function() Fenetre.txtcode_carte_Votant), porteur)
        Ui(Sub()
               Choisir(Fenetre.CoSession_procuration, session)
               Cliquer(Fenetre.Btnvalider_procuration)
           End Sub)
    End Sub

    <Fact>
    Public Sub J32_une_procuration_par_scan_des_cartes_deux_au_plus_par_porteur_et_jamais_a_soi_meme()
        Session("EL32", "Session EL32")
        For Each a In {"H", "G1", "G2", "G3"}
            Avocat("EL32", a & "32", a, "C-" & a & "32")
        Next
        Entrer("EL32")

        ' An unknown card first: nothing is loaded and the box is ready for the next card.
        Ui(Sub() Cliquer(Fenetre.Guna2ImageButton21))
        Taper(Ui(Function() Fenetre.txtcarte_pro), "C-INCONNUE")
        Assert.Equal("", Ui(Function() Fenetre.txtid_Pro_P.Text))
        Taper(Ui(Function() Fenetre.txtcarte_pro), "C-G132")
        ' The code C-G132 resolves to the lawyer id G132 created by the loop above.
        Assert.Equal("G132", Ui(Function() Fenetre.txtid_Pro_P.Text))
        Ui(Sub() Cliquer(Fenetre.Guna2ImageButton36))
        Taper(Ui(Function() Fenetre.txtcode_carte_Votant), "C-H32")
        Assert.Equal("H32", Ui(Function() Fenetre.txtid_votant_p.Text))
        Ui(Sub()
               Choisir(Fenetre.CoSession_procuration, "Session EL32")
               Cliquer(Fenetre.Btnvalider_procuration)
           End Sub)
        Assert.Contains("Opération effectuée avec succès", Lus())
        Assert.Single(Lire("SELECT 1 FROM procuration WHERE idavocat='G132' AND idavocat_procurer='H32' AND Session='Session EL32' AND Idbar='EL32'"))
        ' After the save, the voter's card alone gives no proxy.
        Ui(Sub() Cliquer(Fenetre.Guna2ImageButton36))
        Taper(Ui(Function() Fenetre.txtcode_carte_Votant), "C-G232")
        Ui(Sub()
               Choisir(Fenetre.CoSession_procuration, "Session EL32")
               Cliquer(Fenetre.Btnvalider_procuration)
           End Sub)
        Assert.Contains("Veuillez remplir les champs vides", Lus())

        ' The same card on both sides is refused as a lawyer giving a proxy to himself.
        Procurer("C-G232", "C-G232", "Session EL32")
        Assert.Contains("Impossible de faire procurer un votant par lui-même", Lus())
        ' The first call gives the holder his second proxy and is saved; the next would be a third
        ' and is refused with the maximum of 2, leaving two rows for the bar.
        Procurer("C-G232", "C-H32", "Session EL32")
        Procurer("C-G332", "C-H32", "Session EL32")
        Assert.Contains("nombre maximal autorisé (2)", Lus())
        Assert.Equal(2, Lire("SELECT 1 FROM procuration WHERE idbar='EL32'").Count)
    End Sub

    <Fact>
    Public Sub J33_le_quorum_compte_chaque_carte_une_fois_et_le_procurant_par_sa_procuration()
        Session("EL33", "Session EL33")
        For Each a In {"A1", "A2", "G", "H"}
            Avocat("EL33", a & "33", a, "C-" & a & "33")
        Next
        Avocat("EL33", "I33", "I", "C-I33", etat:="inactif")
        Procuration("EL33", "G33", "H33", "Session EL33")
        Entrer("EL33")
        Try
            Ui(Sub()
                   Choisir(Fenetre.coSession_Quorum, "Session EL33")
                   Cliquer(Fenetre.btnDemmarrer_Q)
               End Sub)
            ' Joined as physical|proxies|present over expected: five lawyers are seeded but 4 are
            ' expected, so the inactive one is left out, and the proxy alone gives 0|1|1 / 4 at
            ' start.
            Dim compteurs = Function() Ui(Function() Fenetre.lblPhysiques.Text & "|" & Fenetre.lblProcurations.Text & "|" & Fenetre.lblTotalVotants_attendu.Text)
            Assert.Equal("0|1|1 / 4", compteurs())
            Dim box = Ui(Function() Fenetre.txt_check_carte_avocat_Q)
            ' A lawyer present in person adds one physical: 1|1|2 / 4.
            Taper(box, "C-A133")
            Assert.Equal("1|1|2 / 4", compteurs())
            ' The same card again, an unknown card, an inactive lawyer: nobody more.
            Taper(box, "C-A133")
            Taper(box, "C-INCONNUE")
            Taper(box, "C-I33")
            ' The grantor present in person is already counted by his proxy.
            Taper(box, "C-G33")
            Assert.Equal("1|1|2 / 4", compteurs())
            ' H holds the proxy yet is counted in person on his own card, giving 2|1|3 / 4.
            Taper(box, "C-H33")
            Assert.Equal("2|1|3 / 4", compteurs())
            ' The box is emptied after each scan, ready for the next card.
            Assert.Equal("", Ui(Function() box.Text))
            ' The quorum table holds as many rows as the 3 counted as present.
            Assert.Equal(3, Lire("SELECT 1 FROM quorum WHERE Idbar='EL33' AND Session='Session EL33'").Count)
        Finally
            Ui(Sub() Cliquer(Fenetre.Guna2GradientButton33))
        End Try
    End Sub

    <Fact>
    Public Sub J34_un_avocat_vote_pour_le_batonnier_une_fois_seulement()
        Session("EL34", "Session EL34")
        Avocat("EL34", "A34", "ELECTEUR", "C-A34", "doigt-a34")
        Avocat("EL34", "K34", "CANDIDAT", "C-K34")
        Candidature("EL34", "CB34", "K34", "Session EL34", "Batonnier", "01")
        Entrer("EL34")

        ' No session chosen, then no candidate chosen.
        Ui(Sub() Cliquer(Fenetre.Guna2GradientButton23))
        Assert.Contains("Aucune cession n'a été choisie", Lus())
        Ui(Sub()
               Choisir(Fenetre.cosession_Acc, "Session EL34")
               Cliquer(Fenetre.Guna2GradientButton23)
               Cliquer(Fenetre.Guna2GradientButton18)
               Cliquer(Enfant(Of QUAREVAN.FrmCategorieVote)().Guna2GradientButton22)
               Cliquer(Fenetre.Guna2GradientButton22)
           End Sub)
        Assert.Contains("Veuillez choisir un candidat dans la liste", Lus())
        Ui(Sub() Cliquer(Fenetre.Guna2GradientButton21))
        ' ChargerForm's own check of a voter's code knows a lawyer who holds no proxy.
        Dim connu As New Label()
        Ui(Sub() QUAREVAN.ChargerForm.Verifier_id_Electeur("C-A34", connu, "EL34"))
        Assert.Equal("A34", connu.Text)

        ' An unknown card closes the reader without a vote.
        Dim sc = VersLeScanner("Session EL34", "Batonnier", True, {"CB34"})
        Taper(sc.txtrechercher, "C-INCONNUE")
        Assert.True(Ui(Function() sc.IsDisposed))

        ' The fourth argument True is the own-vote path; the proxy tests below pass False.
        sc = VersLeScanner("Session EL34", "Batonnier", True, {"CB34"})
        Taper(sc.txtrechercher, "C-A34")
        ' A fingerprint that is not the voter's records nothing; his own then records exactly one
        ' vote with candidacy CB34 and number 01.
        PoserLeDoigt("doigt-k34", reconnu:=False)
        Assert.Equal(0L, Votes("Idbar='EL34'"))
        PoserLeDoigt("doigt-a34")
        Assert.Equal(1L, Votes("idavocat='A34' AND Type_elec='Batonnier' AND Session='Session EL34' AND idcandidature='CB34' AND Numero_candidat='01' AND Idbar='EL34'"))
        Dim idvote = Lire("SELECT idvote FROM vote WHERE Idbar='EL34'")(0)(0)
        ' The vote gets one QR image row in images_, linked by entity type vote and the vote id.
        Assert.Single(Lire("SELECT 1 FROM images_ WHERE entity_type='vote' AND entity_id=@p0 AND image_type='Qr'", idvote))
        Dim messages = Lus()
        Assert.DoesNotContain("Erreur", messages)
        Assert.DoesNotContain("Aucun bulletin", messages)

        ' The same card again: refused, no verification, no vote.
        sc = VersLeScanner("Session EL34", "Batonnier", True, {"CB34"})
        Taper(sc.txtrechercher, "C-A34")
        Assert.True(Ui(Function() sc.IsDisposed))
        ' No fingerprint check form is opened for the refused card.
        Assert.Null(Enfant(Of QUAREVAN.FrmVerifier_Electeur)())
        Assert.Equal(1L, Votes("Idbar='EL34'"))
    End Sub

    <Fact>
    Public Sub J34_un_avocat_vote_pour_deux_membres_du_conseil_de_l_ordre()
        Session("EL34m", "Session EL34m")
        Avocat("EL34m", "A34m", "ELECTEUR", "C-A34m", "doigt-a34m")
        For Each k In {"K1", "K2", "K3"}
            Avocat("EL34m", k & "34m", k, "C-" & k & "34m")
            Candidature("EL34m", "C" & k & "34m", k & "34m", "Session EL34m", "Membre du conseil de l'ordre", "0" & k.Substring(1))
        Next
        ' His votes for the other election type and in another session do not stop this one.
        For Each autre In {"Batonnier|Session EL34m", "Membre du conseil de l'ordre|Session 2025"}
            ' Type and session come from splitting each pair on |, giving @p1 and @p2 for the two
            ' earlier votes.
            Executer("INSERT INTO vote (idvote, idavocat, Type_elec, Numero_candidat, idcandidature, Session, Date_, Idbar, updated_at, is_deleted)
                      VALUES (@p0, 'A34m', @p1, '01', 'X', @p2, '2026-01-01', 'EL34m', CURRENT_TIMESTAMP, 0)", Guid.NewGuid().ToString("N"), autre.Split("|"c)(0), autre.Split("|"c)(1))
        Next
        Entrer("EL34m")
        ' Candidates selected but not ticked are refused and the choice stays open.
        Lus()
        ' With cocher:=False nothing is ticked, so no scanner form is reached and Nothing comes
        ' back.
        Assert.Null(VersLeScanner("Session EL34m", "Membre du conseil de l'ordre", True, {"CK134m", "CK334m"}, cocher:=False))
        Assert.Contains("Veuillez sélectionner au moins un candidat", Lus())
        Ui(Sub()
               ' Ticks exactly the two wanted candidacies by their Tag and unticks the rest, then
               ' confirms in the open choice form.
               For Each item As ListViewItem In Fenetre.ListView_candidat.Items
                   item.Checked = {"CK134m", "CK334m"}.Contains(item.Tag.ToString())
               Next
               Cliquer(Enfant(Of QUAREVAN.FrmConfirm_MultiCandidat_Choice)().Guna2GradientButton22)
           End Sub)
        Dim sc = Enfant(Of QUAREVAN.FrmScanner_card)()
        Taper(sc.txtrechercher, "C-A34m")
        PoserLeDoigt("doigt-a34m")
        ' Each council vote keeps its own candidacy and number, 01 and 03; the unticked one gets
        ' none.
        Assert.Equal({"CK134m|01", "CK334m|03"}, Lire("SELECT idcandidature, Numero_candidat FROM vote WHERE idavocat='A34m' AND Type_elec='Membre du conseil de l''ordre' AND Session='Session EL34m' ORDER BY 1").Select(Function(l) String.Join("|", l)))
        ' 4 is the two votes inserted earlier plus the two just cast.
        Assert.Equal(4L, Votes("Idbar='EL34m'"))
    End Sub

    <Fact>
    Public Sub J34_un_porteur_vote_pour_ses_deux_procurants_puis_pour_lui_et_chaque_vote_compte_une_fois()
        Session("EL34p", "Session EL34p")
        Avocat("EL34p", "H34p", "PORTEUR", "C-H34p", "doigt-h34p")
        Avocat("EL34p", "N34p", "SANS", "C-N34p", "doigt-n34p")
        Avocat("EL34p", "G134p", "PROCURANT", "C-G134p", "doigt-g134p")
        Avocat("EL34p", "G234p", "PROCURANT", "C-G234p", "doigt-g234p")
        Avocat("EL34p", "G334p", "PROCURANT", "C-G334p", "doigt-g334p")
        Avocat("EL34p", "K34p", "CANDIDAT", "C-K34p")
        Candidature("EL34p", "CB34p", "K34p", "Session EL34p", "Batonnier", "01")
        ' These proxies are written straight to the table, so the holder has three although the
        ' proxy desk allows two.
        Procuration("EL34p", "G134p", "H34p", "Session EL34p")
        Procuration("EL34p", "G234p", "H34p", "Session EL34p")
        Procuration("EL34p", "G334p", "H34p", "Session EL34p")
        Entrer("EL34p")

        ' A holder without proxy, then an unknown grantor's card: each time the reader is ready again.
        Dim sc = VersLeScanner("Session EL34p", "Batonnier", False, {"CB34p"})
        Scanner(sc, "C-N34p", "Cet avocat n'a aucune procuration")
        Scanner(sc, "C-H34p", "Veuillez scanner la carte du procurant")
        Scanner(sc, "C-INCONNUE", "Carte non reconnue comme avocat procurant")
        Taper(sc.txtrechercher, "C-G134p")
        ' The holder's fingerprint, not the grantor's, confirms a proxy vote, and the vote is
        ' recorded under the grantor's id.
        PoserLeDoigt("doigt-h34p")

        sc = VersLeScanner("Session EL34p", "Batonnier", False, {"CB34p"})
        Scanner(sc, "C-H34p", "Veuillez scanner la carte du procurant")
        Taper(sc.txtrechercher, "C-G234p")
        PoserLeDoigt("doigt-h34p")
        Assert.Equal(1L, Votes("idavocat='G134p'"))
        Assert.Equal(1L, Votes("idavocat='G234p'"))
        ' Voting for grantors records nothing under the holder's own id.
        Assert.Equal(0L, Votes("idavocat='H34p'"))

        ' A third grantor's vote is refused at the threshold, and the holder is not told he voted.
        Dim voix = Path.Combine(Path.GetTempPath(), "voice.log")
        ' Splitting on the phrase gives one more part than it has occurrences, so a log with two
        ' such phrases splits into 3; an equal count after means nothing new was said.
        Dim dits = Function() File.ReadAllText(voix).Split({"Vous avez voté"}, StringSplitOptions.None).Length
        Dim avant = dits()
        sc = VersLeScanner("Session EL34p", "Batonnier", False, {"CB34p"})
        Scanner(sc, "C-H34p", "Veuillez scanner la carte du procurant")
        Taper(sc.txtrechercher, "C-G334p")
        PoserLeDoigt("doigt-h34p")
        ' The third grantor's proxy exceeds the holder's threshold, so no vote is recorded for
        ' him.
        Assert.Equal(0L, Votes("idavocat='G334p'"))
        Assert.Equal(avant, dits())
        Assert.Contains("seuil de vos procurations", File.ReadAllText(voix))

        ' The holder's own vote is his first; a grantor's own vote would be his second.
        sc = VersLeScanner("Session EL34p", "Batonnier", True, {"CB34p"})
        Taper(sc.txtrechercher, "C-H34p")
        PoserLeDoigt("doigt-h34p")
        Assert.Equal(1L, Votes("idavocat='H34p'"))
        sc = VersLeScanner("Session EL34p", "Batonnier", True, {"CB34p"})
        Taper(sc.txtrechercher, "C-G234p")
        ' A grantor whose vote was already cast by proxy is refused at the card, and the reader
        ' closes.
        Assert.True(Ui(Function() sc.IsDisposed))
        ' 3 is the two proxy votes plus the holder's own, all for the one candidacy.
        Assert.Equal(3L, Votes("Idbar='EL34p' AND idcandidature='CB34p'"))
    End Sub

    <Fact>
    Public Sub J34_un_porteur_vote_par_procuration_pour_les_membres_du_conseil_puis_pour_lui()
        Session("EL34q", "Session EL34q")
        Avocat("EL34q", "H34q", "PORTEUR", "C-H34q", "doigt-h34q")
        Avocat("EL34q", "G34q", "PROCURANT", "C-G34q", "doigt-g34q")
        For Each k In {"K1", "K2"}
            Avocat("EL34q", k & "34q", k, "C-" & k & "34q")
            Candidature("EL34q", "C" & k & "34q", k & "34q", "Session EL34q", "Membre du conseil de l'ordre", "0" & k.Substring(1))
        Next
        Procuration("EL34q", "G34q", "H34q", "Session EL34q")
        Entrer("EL34q")
        Dim sc = VersLeScanner("Session EL34q", "Membre du conseil de l'ordre", False, {"CK134q", "CK234q"})
        Scanner(sc, "C-H34q", "Veuillez scanner la carte du procurant")
        Taper(sc.txtrechercher, "C-G34q")
        PoserLeDoigt("doigt-h34q")
        ' A proxy vote for the council writes one row per ticked candidacy, so the grantor has 2.
        Assert.Equal(2L, Votes("idavocat='G34q' AND Session='Session EL34q'"))

        sc = VersLeScanner("Session EL34q", "Membre du conseil de l'ordre", True, {"CK234q"})
        Taper(sc.txtrechercher, "C-H34q")
        PoserLeDoigt("doigt-h34q")
        Assert.Equal(1L, Votes("idavocat='H34q' AND idcandidature='CK234q'"))
        ' 3 is the grantor's two rows plus the holder's one.
        Assert.Equal(3L, Votes("Idbar='EL34q'"))
    End Sub

    <Fact>
    Public Sub J35_les_resultats_le_graphique_et_les_statistiques_donnent_voix_et_pourcentages()
        Session("EL35", "Session EL35")
        For Each k In {"K1", "K2", "K3"}
            Avocat("EL35", k & "35", k, "C-" & k & "35")
            Candidature("EL35", "C" & k & "35", k & "35", "Session EL35", "Batonnier", "0" & k.Substring(1))
        Next
        For Each v In {"CK135", "CK135", "CK135", "CK235"}
            ' Each vote has a new random voter id and an empty candidate number, so only
            ' idcandidature ties it to a candidate.
            Executer("INSERT INTO vote (idvote, idavocat, Type_elec, Numero_candidat, idcandidature, Session, Date_, Idbar, updated_at, is_deleted)
                      VALUES (@p0, @p1, 'Batonnier', '', @p2, 'Session EL35', '2026-01-01', 'EL35', CURRENT_TIMESTAMP, 0)", Guid.NewGuid().ToString("N"), Guid.NewGuid().ToString("N"), v)
        Next
        ' Another bar holds a session of the same name: its candidates and votes are not these.
        Avocat("EL35x", "K35x", "AUTRE", "C-K35x")
        Candidature("EL35x", "CK35x", "K35x", "Session EL35", "Batonnier", "01")
        Executer("INSERT INTO vote (idvote, idavocat, Type_elec, Numero_candidat, idcandidature, Session, Date_, Idbar, updated_at, is_deleted)
                  VALUES ('VK35x', 'E35x', 'Batonnier', '01', 'CK35x', 'Session EL35', '2026-01-01', 'EL35x', CURRENT_TIMESTAMP, 0)")
        Entrer("EL35")
        ' Builds name|votes for each result row, then #voters/candidates#, then one name=value per
        ' chart point, so one string covers the list, the totals and the chart.
        Dim lu = Function() Ui(Function() String.Join(";", Fenetre.ListView_Resultat.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text & "|" & i.SubItems(3).Text)) &
                                          "#" & Fenetre.lblTotalVotants.Text & "/" & Fenetre.lblTotalCandidats.Text & "#" &
                                          String.Join(";", Fenetre.Chart_Resultats.Series(0).Points.Select(Function(p) p.AxisLabel & "=" & p.YValues(0))))
        ' 75% is 3 of 4 and 25% is 1 of 4; 4/3 is four voters over three candidates, with the
        ' other bar's vote and candidate not counted and K3 listed at 0.
        Dim attendu = "K1 Kalala Jean|3 Soit 75%;K2 Kalala Jean|1 Soit 25%;K3 Kalala Jean|0 Soit 0%#4/3#K1 Kalala Jean=3;K2 Kalala Jean=1;K3 Kalala Jean=0"
        Ui(Sub()
               Choisir(Fenetre.cosession_resultat, "Session EL35")
               Choisir(Fenetre.coType_elec_resultat, "Batonnier")
               Cliquer(Fenetre.Guna2GradientButton27)
           End Sub)
        Assert.Equal(attendu, lu())

        ' The statistics tab: no type chosen gives nothing to count, then its own session and type.
        Ui(Sub()
               Choisir(Fenetre.cosession_stat, "Session EL35")
               Cliquer(Fenetre.Guna2GradientButton29)
           End Sub)
        ' Without a type the list and chart stay empty and both totals read 0, giving #0/0#.
        Assert.Equal("#0/0#", lu())
        Ui(Sub()
               Choisir(Fenetre.Cotype_elec_Stat, "Batonnier")
               Cliquer(Fenetre.Guna2GradientButton29)
           End Sub)
        ' With its own session and type chosen, the statistics tab fills the same list, totals and
        ' chart as the results tab.
        Assert.Equal(attendu, lu())
    End Sub
End Class
