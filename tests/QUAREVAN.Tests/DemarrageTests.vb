<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>J01 start, J02 login, J03 re-subscription, J04 logout, J05 administrator login.</summary>
Public Class DemarrageTests

    ''' <summary>
    ''' xUnit builds one instance per test, so App.Demarrer runs before every test. The assembly
    ''' attribute keeps tests from running in parallel.
    ''' </summary>
    Public Sub New()
        App.Demarrer()
    End Sub

    <Fact>
    Public Sub J01_le_demarrage_montre_la_connexion_et_prepare_la_base()
        Assert.NotNull(Connexion())
        ' User tables are listed, excluding SQLite's own tables and file_synced.
        Dim tables = Lire("SELECT name FROM sqlite_master WHERE type='table' AND name NOT LIKE 'sqlite_%' AND name <> 'file_synced'").Select(Function(l) l(0).ToString()).ToList()
        Assert.Contains("utilisateur", tables)
        Assert.Contains("vote", tables)
        For Each t In tables
            Assert.True(Lire("SELECT name FROM pragma_table_info(@p0) WHERE name='synced'", t).Any(), t & " sans colonne synced")
        Next
    End Sub

    <Fact>
    Public Sub J02_J04_un_abonnement_actif_ouvre_la_session_puis_la_deconnexion_la_ferme()
        ' The subscription is active: 365 days starting today.
        Barreau("B02", "j02@barreau.example", "secret")
        Lus()
        Connecter("j02@barreau.example", "secret")
        Assert.Null(Connexion())
        ' The labels show the id and "Barreau " & idbar, as Barreau wrote them.
        Assert.Equal("B02", Ui(Function() Fenetre.lab_idbar.Text))
        Assert.Equal("Barreau B02", Ui(Function() Fenetre.Lab_Nom_barreau.Text))
        Assert.True(Ui(Function() Fenetre.Menu_vote.TabPages.Contains(Fenetre.T_Candidature)))
        Assert.False(Ui(Function() Fenetre.Menu_.TabPages.Contains(Fenetre.T_Configuration)))
        ' Barreau names the bar's user "U" & idbar, hence "UB02".
        Assert.Single(Lire("SELECT 1 FROM trace WHERE idutilisateur='UB02' AND action='CONNEXION'"))

        Deconnecter()
        Assert.NotNull(Connexion())
        ' LIKE is used because the logout action holds more text after DECONNEXION.
        Assert.Single(Lire("SELECT 1 FROM trace WHERE idutilisateur='UB02' AND action LIKE 'DECONNEXION%'"))
    End Sub

    <Fact>
    Public Sub J02_un_abonnement_non_active_ou_epuise_garde_la_connexion()
        ' B02b was created 20 days ago for 10 days, so its date_fin is 10 days past.
        Barreau("B02a", "inactif@barreau.example", "secret", active:=False)
        Barreau("B02b", "epuise@barreau.example", "secret", jours:=10, depuis:=20)
        Lus()
        Connecter("inactif@barreau.example", "secret")
        Assert.Contains("pas encore activé", Lus())
        Assert.NotNull(Connexion())
        Connecter("epuise@barreau.example", "secret")
        Assert.Contains("epuisé", Lus())
        Assert.NotNull(Connexion())
        ' A wrong password on the same account is reported as incorrect.
        Connecter("epuise@barreau.example", "faux")
        Assert.Contains("incorrect", Lus())
    End Sub

    <Fact>
    Public Sub J02_un_utilisateur_bloque_ne_se_connecte_pas()
        ' The subscription is active, but the user's etat is "inactif".
        Barreau("B02c", "bloque@barreau.example", "secret", etat:="inactif")
        Lus()
        Connecter("bloque@barreau.example", "secret")
        Assert.Contains("bloqué", Lus())
        Assert.NotNull(Connexion())
    End Sub

    <Fact>
    Public Sub J03_un_code_de_reabonnement_est_refuse_en_ligne_et_hors_ligne()
        Barreau("B03", "j03@barreau.example", "secret", active:=False)
        Dim reabonner = Sub()
                            Dim f = Connexion()
                            f.txtEmail.Text = "j03@barreau.example"
                            f.txtPassword.Text = "secret"
                            ' "ABB03" is the idabon that Barreau stored ("AB" & "B03").
                            f.txtCode.Text = "ABB03"
                            f.btnReabonner.PerformClick()
                        End Sub
        Lus()
        ' Online the licence server (its stand-in always refuses) decides.
        Ui(reabonner)
        Assert.Contains("Échec de l'activation", Attendre("Échec de l'activation"))
        ' Offline the code is checked against the subscription stored here: a wrong one is refused.
        Dim enLigne = QUAREVAN.My.Settings.InternetCheckUrl
        ' Nothing answers on this address, so the program takes the offline path.
        QUAREVAN.My.MySettings.Default("InternetCheckUrl") = "http://127.0.0.1:1/"
        Try
            Ui(Sub()
                   Connexion().txtEmail.Text = "j03@barreau.example"
                   Connexion().txtPassword.Text = "secret"
                   Connexion().txtCode.Text = "CODE-FAUX"
                   Connexion().btnReabonner.PerformClick()
               End Sub)
        Finally
            QUAREVAN.My.MySettings.Default("InternetCheckUrl") = enLigne
        End Try
        Assert.Contains("n'est pas valide", Lus())
        ' abonnement_active stays 0, read from SQLite as a Long.
        Assert.Equal(0L, Lire("SELECT abonnement_active FROM abonnement WHERE idbar='B03'")(0)(0))
    End Sub

    <Fact>
    Public Sub J05_l_administrateur_se_connecte_par_Alt_S_et_voit_ses_pages()
        ' Vendor administrators live in Users, with rights in previlege_user. Here Recensement is
        ' granted and F_User is not, which the tab checks below rely on.
        Executer("INSERT OR REPLACE INTO Users (IdUser, Prenom, Nom, Login_, Password_, Etat, is_deleted) VALUES ('AD1', 'Marc', 'Durand', 'admin', 'pw', 'actif', 0)")
        Executer("INSERT OR REPLACE INTO previlege_user (IdUser, Recensement, F_User, Reabonnement, Reglage, Utilisateur, Acces, Historique, Programme, is_deleted)
                  VALUES ('AD1', 1, 0, 1, 1, 1, 0, 0, 0, 0)")
        Ui(Sub()
               ' Form's protected OnKeyDown is invoked through reflection to deliver Alt+S as a
               ' key press would.
               Dim onKeyDown = GetType(Form).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
               onKeyDown.Invoke(Fenetre, {New KeyEventArgs(Keys.Alt Or Keys.S)})
               ' Exactly one visible administrator login form must be in the panel.
               Dim f = Fenetre.PanelchildreenForm.Controls.OfType(Of QUAREVAN.FrmConnexion_Admin)().Single(Function(x) x.Visible)
               f.txtLogin.Text = "admin"
               f.txtPassword.Text = "pw"
               f.btnConnexion.PerformClick()
           End Sub)
        Assert.True(Ui(Function() Fenetre.LinkLabel1.Visible AndAlso Fenetre.Lab_nom_user_inno.Visible))
        Assert.Equal("AD1", Ui(Function() Fenetre.Lab_idUtilisateur_inno.Text))
        Assert.True(Ui(Function() Fenetre.Menu_Config_inno.TabPages.Contains(Fenetre.T_Recensement)))
        Assert.False(Ui(Function() Fenetre.Menu_Config_inno.TabPages.Contains(Fenetre.T_First_User)))
        ' Administrator logins are traced in trace_users, not in trace.
        Assert.Single(Lire("SELECT 1 FROM trace_users WHERE IdUser='AD1' AND action='CONNEXION'"))

        ' OnLinkClicked is invoked through reflection to click LinkLabel1, which logs out.
        Ui(Sub() Fenetre.LinkLabel1.GetType().GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Fenetre.LinkLabel1, {New LinkLabelLinkClickedEventArgs(Nothing)}))
        Assert.False(Ui(Function() Fenetre.LinkLabel1.Visible))
        ' The bar's login form is shown again.
        Assert.NotNull(Connexion())
    End Sub
End Class
