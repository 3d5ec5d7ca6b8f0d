''' <summary>J07 the main window, J44 the dashboard.</summary>
Public Class FenetreTests

    ''' <summary>
    ''' Every test first runs App.Demarrer; the tests then reach the main window only through
    ''' Fenetre.
    ''' </summary>
    Public Sub New()
        App.Demarrer()
    End Sub

    <Fact>
    Public Sub J07_barre_laterale_agrandir_reduire_et_titre_de_la_page()
        ' Barreau creates the bar with this mail and password, which Connecter then uses to log
        ' in.
        Barreau("B07", "j07@barreau.example", "secret")
        Connecter("j07@barreau.example", "secret")
        Ui(Sub()
               ' Two clicks give both widths (the vote's ToggleSidebar_vote may have left the flag
               ' out of step with the width, so which comes first is not fixed).
               Fenetre.Guna2ImageButton19.PerformClick()
               ' The width is read between the two clicks. Sorting the pair lets either order
               ' pass: a first width of 220 gives {220, 60}, which sorts to {60, 220}.
               Dim premiere = Fenetre.Menu_.TabButtonSize.Width
               Fenetre.Guna2ImageButton19.PerformClick()
               Assert.Equal({60, 220}, {premiere, Fenetre.Menu_.TabButtonSize.Width}.OrderBy(Function(l) l))

               ' Picking a menu tab sets Lab_titre. The Finance page's title is "FINANCE".
               Fenetre.Menu_.SelectedTab = Fenetre.T_Finance
               Assert.Equal("FINANCE", Fenetre.Lab_titre.Text)
               ' The deadline page sits three tab controls deep, so each level is selected from
               ' the outside in before the title is read.
               Fenetre.Menu_.SelectedTab = Fenetre.T_Parametres
               Fenetre.tabcontole_.SelectedTab = Fenetre.TabPage14
               Fenetre.Guna2TabControl7.SelectedTab = Fenetre.T_Echeance
               Assert.Equal("CRÉATION ECHÉANCE", Fenetre.Lab_titre.Text)
               ' Ends the block on the dashboard tab, so the window is not left on a settings
               ' page.
               Fenetre.Menu_.SelectedTab = Fenetre.T_Dashboard
           End Sub)

        ' Maximise, then restore. (Minimising can't be seen under Xvfb, which has no window manager.)
        Dim avant = Ui(Function() Fenetre.Bounds)
        Ui(Sub() Fenetre.btnmax.PerformClick())
        Dim agrandie = Ui(Function() Fenetre.Bounds)
        Ui(Sub() Fenetre.btnmax.PerformClick())
        ' When maximised, the window fills the working area of the screen it is on, not the whole
        ' screen.
        Assert.Equal(Ui(Function() Screen.FromControl(Fenetre).WorkingArea), agrandie)
        ' The second click must restore exactly the bounds the window had before.
        Assert.Equal(avant, Ui(Function() Fenetre.Bounds))
    End Sub

    <Fact>
    Public Sub J07_les_pages_des_parametres_et_de_la_configuration_tiennent_dans_leur_page()
        ' Each control of the Paramètres and Configuration pages, as far as its containers show it,
        ' lies within the menu's page that holds them (the frame those pages sit in is the page's one
        ' control: the designer runs Guna2GradientPanel2 a pixel past its page's bottom).
        Dim dehors = Ui(Function()
                            Dim noms As New List(Of String)
                            For Each page As TabPage In {Fenetre.T_Parametres, Fenetre.T_Configuration}
                                ' The walk starts from the children of the page's single frame, so
                                ' the frame's own one-pixel overhang is never measured.
                                Dim pile As New Stack(Of Control)(page.Controls(0).Controls.Cast(Of Control)())
                                ' A depth-first walk with an explicit stack visits every
                                ' descendant once, however deep.
                                While pile.Count > 0
                                    Dim c = pile.Pop()
                                    For Each enfant As Control In c.Controls
                                        pile.Push(enfant)
                                    Next
                                    ' Bounds start in the parent's coordinates.
                                    Dim r = c.Bounds
                                    Dim parent = c.Parent
                                    ' Each step clips to the container's client area and then
                                    ' shifts into the next container's coordinates. Example: a
                                    ' control at (10,5,100,20) in a panel at (30,30) with a client
                                    ' area of 80×40 clips to (10,5,70,20) and shifts to
                                    ' (40,35,70,20).
                                    While parent IsNot page
                                        r.Intersect(parent.ClientRectangle)
                                        r.Offset(parent.Location)
                                        parent = parent.Parent
                                    End While
                                    ' A control that a container hides completely clips to zero
                                    ' size and is skipped. A control with a visible part must fit
                                    ' inside the page's client area.
                                    If r.Width > 0 AndAlso r.Height > 0 AndAlso Not page.ClientRectangle.Contains(r) Then noms.Add(c.Name)
                                End While
                            Next
                            ' The names are returned so that a failing assert lists every control
                            ' that overflows.
                            Return noms
                        End Function)
        Assert.Empty(dehors)
    End Sub

    <Fact>
    Public Sub J44_le_tableau_de_bord_compte_les_avocats_et_les_utilisateurs_puis_se_rafraichit()
        ' Two bars: the test logs in as B44, so the lawyer of B44x must stay out of every count.
        Barreau("B44", "j44@barreau.example", "secret")
        Barreau("B44x", "j44x@barreau.example", "secret")
        AvocatsTests.Avocat("AV44A", "MUTOMBO", "ILUNGA", "Marc", "M", "à la liste", "B44")
        AvocatsTests.Avocat("AV44B", "TSHIBANDA", "MBALA", "Eric", "M", "à la liste", "B44")
        AvocatsTests.Avocat("AV44C", "MAKAYA", "NGOMA", "Julie", "F", "au tableau", "B44")
        AvocatsTests.Avocat("AV44X", "BOKETSHU", "ELONGA", "Paul", "M", "au tableau", "B44x")
        ' A user added directly to B44's table with sex 'M'. It is expected in the dashboard's
        ' user list below.
        Executer("INSERT INTO utilisateur (idutilisateur, Prenom, Nom, Sexe, email_, Password_, Profil, idbar, Etat, is_deleted)
                  VALUES ('UB44m', 'Jean', 'Lukusa', 'M', 'lukusa@barreau.example', 'pw', 'Agent', 'B44', 'actif', 0)")
        Executer("INSERT INTO session (idsession, session, Idbar, is_deleted) VALUES ('S44', 'Session 2026', 'B44', 0)")
        Executer("INSERT INTO echeance (idecheance, echeance, Idbar, is_deleted) VALUES ('E44', 'Janvier 2026', 'B44', 0)")
        Connecter("j44@barreau.example", "secret")
        ' The twelve labels are joined in this fixed order, so one string compares all the counts
        ' at once.
        Dim chiffres = Function() Ui(Function() String.Join(" ", From l In {Fenetre.lblHListe, Fenetre.lblFListe, Fenetre.lblTListe, Fenetre.lblHTableau,
                                                                             Fenetre.lblFTableau, Fenetre.lblTTableau, Fenetre.lblHGlobal, Fenetre.lblFGlobal,
                                                                             Fenetre.lblTavocats, Fenetre.lblHUtil, Fenetre.lblFUtil, Fenetre.lblTUtil} Select l.Text))
        ' Lawyers on the list: 2 men, 0 women, 2 in all. On the tableau: 0, 1, 1. Overall: 2 men,
        ' 1 woman, 3 lawyers, leaving out AV44X of B44x. Users: 1, 1, 2.
        Assert.Equal("2 0 2 0 1 1 2 1 3 1 1 2", chiffres())
        Assert.Equal({2.0, 1.0}, Ui(Function() Fenetre.Chart_Avocats_Acc.Series(0).Points.Select(Function(p) p.YValues(0)).ToArray()))
        ' Single throws unless the combo holds exactly one item, the session inserted for B44.
        Assert.Equal("Session 2026", Ui(Function() Fenetre.cosesion_candidat.GetItemText(Fenetre.cosesion_candidat.Items.Cast(Of Object)().Single())))
        Assert.Equal("Janvier 2026", Ui(Function() Fenetre.coEcheance_Entr_fin.GetItemText(Fenetre.coEcheance_Entr_fin.Items.Cast(Of Object)().Single())))
        ' The interpolated string turns an empty cell into "", so the comparison never fails on a
        ' null value.
        Assert.True(Ui(Function() Fenetre.dtgv_User_conf.Rows.Cast(Of DataGridViewRow)().Any(Function(r) $"{r.Cells(0).Value}" = "UB44m")))

        ' Meanwhile another station adds a lawyer and the finance right is taken away: the refresh
        ' button shows both.
        AvocatsTests.Avocat("AV44D", "NKULU", "KASONGO", "Grace", "F", "à la liste", "B44")
        ' The finance right of user UB44 is cleared in the database while the window is still
        ' open.
        Executer("UPDATE previlege SET finance=0 WHERE iduser='UB44'")
        Ui(Sub()
               Fenetre.Menu_.SelectedTab = Fenetre.T_Dashboard
               Fenetre.Guna2ImageButton20.PerformClick()
           End Sub)
        ' AV44D is a woman on the list. The list's women go from 0 to 1 and its total from 2 to 3,
        ' overall women go from 1 to 2, and all lawyers from 3 to 4. The other counts stay the
        ' same.
        Assert.Equal("2 1 3 0 1 1 2 2 4 1 1 2", chiffres())
        ' After the refresh, the removed right takes the Finance tab out of the menu.
        Assert.False(Ui(Function() Fenetre.Menu_.TabPages.Contains(Fenetre.T_Finance)))

        ' ChargerForm's own count of the lawyers adds the women and those of no stated sex.
        AvocatsTests.Avocat("AV44E", "MWAMBA", "KAPINGA", "Ruth", "", "à la liste", "B44")
        ' Twelve new labels that are not on the form, so ChargerStatsAvocats's output can be read
        ' without touching the dashboard.
        Dim c = Enumerable.Range(0, 12).Select(Function(i) New Label()).ToArray()
        Ui(Sub() QUAREVAN.ChargerForm.ChargerStatsAvocats(c(0), c(1), c(2), c(3), c(4), c(5), c(6), c(7), c(8), c(9), c(10), c(11)))
        ' In argument order: the list gives 2, 2, 4, with AV44D and AV44E (no sex stated) counted
        ' as women. The tableau gives 0, 1, 1. The seventh to ninth labels stay empty. Then 2, 3,
        ' 5: two men, three counted as women (C, D and E), and all five B44 lawyers.
        Assert.Equal({"2", "2", "4", "0", "1", "1", "", "", "", "2", "3", "5"}, c.Select(Function(x) x.Text))
    End Sub
End Class
