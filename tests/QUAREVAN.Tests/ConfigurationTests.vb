''' <summary>
''' The vendor's side behind the administrator's login (Alt+S): J50 bars, J51 first user of a bar,
''' J52 subscriptions, J53 vendor users.
''' </summary>
Public Class ConfigurationTests
    Inherits TestsUtilisateurs

    ''' <summary>
    ''' J50 first clicks Valide with no name, logo or signature, so the save is refused. The id that
    ''' button 26 generated is captured at that moment, and the later save keeps it. The file names,
    ''' images_ rows and grid checks all rely on that same id.
    ''' </summary>
    <Fact>
    Public Sub J50_un_barreau_est_enregistre_avec_logo_et_signature_puis_modifie()
        ' Only the Recensement right is given, which is the right that J53 shows opening the
        ' T_Recensement page.
        Administrateur("AD50", "admin50", "pw", "Recensement")
        ConnecterAdmin("admin50", "pw")
        ' The result is dropped so that messages left over from the login do not satisfy the next
        ' Assert.Contains on Lus().
        Lus()
        ' Ui returns the lambda's value, so the id read after the refused save comes back to the
        ' test.
        Dim id = Ui(Function()
                        Fenetre.Menu_.SelectedTab = Fenetre.T_Configuration
                        Fenetre.Menu_Config_inno.SelectedTab = Fenetre.T_Recensement
                        ' Button 26 starts a new bar and fills txtid_barreau_R with its id.
                        Fenetre.Guna2ImageButton26.PerformClick()
                        Fenetre.txtnom_batonnier.Text = "Me Lukusa"
                        Fenetre.txtProvince_Bar.Text = "Kasaï"
                        Fenetre.txtVille_Bar.Text = "Kananga"
                        ' The bar's name and both pictures are still empty here, hence the refusal
                        ' asserted next.
                        Fenetre.btnValide_Bar.PerformClick()
                        Return Fenetre.txtid_barreau_R.Text
                    End Function)
        Assert.Contains("Veuillez remplir le(s) champ(s) vide(s)", Lus())
        ' Each picture is set through Choisir together with its check box. The second bar, saved
        ' without this step, ends up with no images_ row.
        Choisir(Function() Fenetre.logo, Fenetre.Check_Barreau, FichierImage("j50-logo", Color.Navy))
        Choisir(Function() Fenetre.Signature, Fenetre.Check_signature, FichierImage("j50-signature", Color.Black))
        Ui(Sub()
               Fenetre.txtnom_barreau.Text = "Barreau de Kananga"
               Fenetre.txtemail_Bar.Text = "kananga@barreau.example"
               Fenetre.btnValide_Bar.PerformClick()
           End Sub)
        Assert.Contains("Barreau enregistré avec succès", Lus())
        ' Each picture is written as a file named after the bar's id plus a suffix, and as one
        ' images_ row per type. Ordering by image_type makes the comparison with {"logo",
        ' "signature"} independent of insertion order.
        Dim images = Path.Combine(Dossier, "Data", "images")
        Assert.True(File.Exists(Path.Combine(images, id & "_barreau_logo.png")))
        Assert.True(File.Exists(Path.Combine(images, id & "_barreau_signature.png")))
        Assert.Equal({"logo", "signature"}, Lire("SELECT image_type FROM images_ WHERE entity_id=@p0 ORDER BY image_type", id).Select(Function(l) l(0)))
        ' Column 0 of dtgv_Bar holds bar ids, so the saved bar must already be listed.
        Assert.Contains(id, Ui(Function() Lignes(Fenetre.dtgv_Bar, 0)))

        ' A click on its row loads it again for a change of name.
        Ui(Sub()
               ' CliquerLigne picks the row whose id matches, and the form reloads that bar. The
               ' city check proves the reload happened before the rename.
               CliquerLigne(Fenetre.dtgv_Bar, id)
               Assert.Equal("Kananga", Fenetre.txtVille_Bar.Text)
               Fenetre.txtnom_barreau.Text = "Barreau du Kasaï-Central"
               ' Saving with the reloaded id updates the same barreau row, which the query below
               ' reads back by idbar.
               Fenetre.btnValide_Bar.PerformClick()
           End Sub)
        ' The vendor's user who recorded it is kept with it.
        Assert.Equal({"Barreau du Kasaï-Central", "AD50"}, Lire("SELECT Nom_bar, IdUtilisateur FROM barreau WHERE idbar=@p0", id).Single())

        ' A bar saved without choosing them gets none of the pictures that the boxes show.
        Dim id2 = Ui(Function()
                         ' A fresh id is generated and read before the save, then returned for the
                         ' images_ check.
                         Fenetre.Guna2ImageButton26.PerformClick()
                         Dim nouveau = Fenetre.txtid_barreau_R.Text
                         Fenetre.txtnom_barreau.Text = "Barreau de Mbuji-Mayi"
                         Fenetre.txtnom_batonnier.Text = "Me Kabeya"
                         Fenetre.txtProvince_Bar.Text = "Kasaï-Oriental"
                         Fenetre.txtVille_Bar.Text = "Mbuji-Mayi"
                         Fenetre.btnValide_Bar.PerformClick()
                         Return nouveau
                     End Function)
        Assert.Contains("Barreau enregistré avec succès", Lus())
        ' The query on id2 is empty: nothing was written under the second bar.
        Assert.Empty(Lire("SELECT 1 FROM images_ WHERE entity_id=@p0", id2))
        ' The administrator session is closed before the test ends.
        DeconnecterAdmin()
    End Sub

    ''' <summary>
    ''' J51 has the same search text match two bars. It checks that the selected bar, the saved
    ''' user's idbar and the later login all belong to B51.
    ''' </summary>
    <Fact>
    Public Sub J51_le_premier_utilisateur_d_un_barreau_se_connecte_avec_le_mot_de_passe_recu()
        ' A bar whose name holds this one's comes first in the table.
        Barreau("B51g", "j51g@barreau.example", "secret")
        ' Searching "Barreau B51" also matches "Barreau B51g", inserted just before. So
        ' txt_idbarreau ending as "B51" shows the exact name wins over the first match.
        Barreau("B51", "j51@barreau.example", "secret")
        ' Only the F_User right is given, enough to reach the first-user page.
        Administrateur("AD51", "admin51", "pw", "F_User")
        ConnecterAdmin("admin51", "pw")
        Lus()
        Dim id = Ui(Function()
                        Fenetre.Menu_.SelectedTab = Fenetre.T_Configuration
                        Fenetre.Menu_Config_inno.SelectedTab = Fenetre.T_First_User
                        ' Button 41 starts a new first user. Validating before any bar is chosen
                        ' must give "Veuillez sélectionner un barreau".
                        Fenetre.Guna2GradientButton41.PerformClick()
                        Fenetre.Btnvalider_F_User.PerformClick()
                        Fenetre.txtrechercher_bar_First_U.Text = "Barreau B51"
                        Fenetre.txtprenom_F_User.Text = "Rose"
                        Fenetre.txtnom_F_Useer.Text = "Mbuyi"
                        Fenetre.Cosexe_F_user.SelectedItem = "F"
                        Fenetre.coProfil_F_User.SelectedItem = "Admin"
                        Fenetre.txtEmail_f_User.Text = "rose51@barreau.example"
                        ' The password is sent to this address, and MotDePasseRecu returns what
                        ' was received there.
                        Fenetre.BtnEnvoyer_PW_F_user.PerformClick()
                        ' The id is captured before saving for the database checks below.
                        Return Fenetre.txtid_f_User.Text
                    End Function)
        Assert.Contains("Veuillez sélectionner un barreau", Lus())
        Assert.Equal("B51", Ui(Function() Fenetre.txt_idbarreau.Text))
        Dim pw = MotDePasseRecu("rose51@barreau.example")
        Ui(Sub()
               ' Password and confirmation both equal the received one, so the save passes.
               Fenetre.txtPW_F_User.Text = pw
               Fenetre.txtConfrim_PW_F_USer.Text = pw
               Fenetre.Btnvalider_F_User.PerformClick()
           End Sub)
        Assert.Contains("Premier utilisateur créé avec succès", Lus())
        ' No photo was chosen: the placeholder shown is not recorded as his.
        Assert.Empty(Lire("SELECT 1 FROM images_ WHERE entity_id=@p0", id))
        ' The user is tied to B51, not to B51g.
        Assert.Equal({"B51"}, Lire("SELECT idbar FROM utilisateur WHERE idutilisateur=@p0", id).Select(Function(l) l(0)))
        DeconnecterAdmin()

        ' Logging in through the bar's login form with the received password shows the stored
        ' password is the one sent.
        Connecter("rose51@barreau.example", pw)
        ' Nothing is returned once no login form is visible, meaning the session opened.
        Assert.Null(Connexion())
        ' The tabs shown follow the new user's rights: Paramètres present, Finance absent.
        Assert.True(Ui(Function() Fenetre.Menu_.TabPages.Contains(Fenetre.T_Parametres)))
        Assert.False(Ui(Function() Fenetre.Menu_.TabPages.Contains(Fenetre.T_Finance)))
        Sortir()
    End Sub

    <Fact>
    Public Sub J52_le_reabonnement_passe_par_le_serveur_de_licences_et_un_barreau_se_bloque()
        ' Barreau's defaults give B52 a 365-day subscription, which the grid shows as the current
        ' duration.
        Barreau("B52", "j52@barreau.example", "secret")
        Administrateur("AD52", "admin52", "pw", "Reabonnement")
        ConnecterAdmin("admin52", "pw")
        Lus()
        Ui(Sub()
               Fenetre.Menu_.SelectedTab = Fenetre.T_Configuration
               Fenetre.Menu_Config_inno.SelectedTab = Fenetre.T_Reab
               ' Button 11 loads all subscriptions, so B52 is there among the other bars.
               Fenetre.Guna2ImageButton11.PerformClick()
               Assert.Contains("B52", Lignes(Fenetre.dtgv_Ab, 0))
               ' Typing the bar's name narrows dtgv_Ab to exactly B52.
               Fenetre.Guna2TextBox13.Text = "Barreau B52"
               Assert.Equal({"B52"}, Lignes(Fenetre.dtgv_Ab, 0))
               CliquerLigne(Fenetre.dtgv_Ab, "B52")
               Assert.Equal("Barreau B52", Fenetre.txtNom_bar_Ab.Text)
               Assert.Equal("365", Fenetre.txtDurree_Ab_Encours.Text)
               ' Button 33 starts a new subscription of 3 units, with the type chosen further
               ' down.
               Fenetre.Guna2ImageButton33.PerformClick()
               Fenetre.txtduree_Ab.Text = "3"
               ' The bar has no e-mail address: the code is not sent.
               Fenetre.BtnValider_abonnement.PerformClick()
           End Sub)
        ' The checks come in order: empty fields, then subscription type, then the server sync.
        ' Each step fills one gap so the next check is reached.
        Assert.Contains("Veuilles renseigner les champs vides", Lus())
        Ui(Sub()
               Fenetre.txtEmail_Ab.Text = "b52@barreau.example"
               Fenetre.BtnValider_abonnement.PerformClick()
           End Sub)
        Assert.Contains("Veuilles selection un type d'abonnement", Lus())
        Ui(Sub()
               Fenetre.RB_Mensuel_Ab.Checked = True
               Fenetre.BtnValider_abonnement.PerformClick()
           End Sub)
        Assert.Contains("Erreur de synchronisation d'abonnement au serveur", Lus())
        ' The only row is "ABB52", the one Barreau wrote ("AB" & "B52"). The refused sync added no
        ' subscription.
        Assert.Equal({"ABB52"}, Lire("SELECT idabon FROM abonnement WHERE idbar='B52'").Select(Function(l) l(0)))
        ' No mail went to the address typed in.
        Assert.DoesNotContain(Serveur.Courriers(), Function(m) m.Contains("b52@barreau.example"))

        Ui(Sub()
               CliquerLigne(Fenetre.dtgv_Ab, "B52")
               ' On the selected row, button 4 blocks the bar, setting barreau.etat to "inactif".
               Fenetre.Guna2GradientButton4.PerformClick()
           End Sub)
        Assert.Contains("Opération effectuée", Lus())
        Assert.Equal({"inactif"}, Lire("SELECT etat FROM barreau WHERE idbar='B52'").Select(Function(l) l(0)))
        DeconnecterAdmin()
        ' The blocked bar's users no longer log in.
        Connecter("j52@barreau.example", "secret")
        ' The bar's user keeps etat "actif" from Barreau, so the refusal comes from the bar's
        ' state alone.
        Assert.Contains("Votre barreau est bloqué", Lus())
        ' The login form stays shown.
        Assert.NotNull(Connexion())
    End Sub

    <Fact>
    Public Sub J53_un_utilisateur_du_vendeur_cree_avec_le_mot_de_passe_recu_se_connecte()
        ' Reglage and Utilisateur reach the users page; Acces reaches the rights page.
        Administrateur("AD53", "admin53", "pw", "Reglage, Utilisateur, Acces")
        ConnecterAdmin("admin53", "pw")
        Lus()
        ' A new user, his password sent; the fingerprint page opens and lets the user be saved, and
        ' is closed here. Gives his id.
        Dim nouveau = Function(prenom As String, nom As String, sexe As String, mail As String)
                          Return Ui(Function()
                                        Fenetre.Guna2GradientButton17.PerformClick()
                                        Fenetre.txtprenom_user_inno.Text = prenom
                                        Fenetre.txtnom_user_inno.Text = nom
                                        Fenetre.cosexe_user_inno.SelectedItem = sexe
                                        Fenetre.coprofil_user_inno.SelectedItem = "Vendeur(se)"
                                        Fenetre.txtemial_user_inno.Text = mail
                                        Fenetre.btnEnvoyer_mail_user_inno.PerformClick()
                                        ' Single(Visible) fails unless exactly one fingerprint
                                        ' form is shown in the panel.
                                        Fenetre.btnAjouter_fp_user_inno.PerformClick()
                                        Fenetre.PanelchildreenForm.Controls.OfType(Of QUAREVAN.FrmFp_User)().Single(Function(f) f.Visible).BtnCloseForm.PerformClick()
                                        Return Fenetre.txtId_user_inno.Text
                                    End Function)
                      End Function
        Ui(Sub()
               Fenetre.Menu_.SelectedTab = Fenetre.T_Configuration
               Fenetre.Menu_Config_inno.SelectedTab = Fenetre.T_Reglages_Inno
               Fenetre.Menu_Reglage_inno.SelectedTab = Fenetre.T_Utilisateur_inno
           End Sub)
        Dim id = nouveau("Luc", "Tshala", "M", "luc53@vendeur.example")
        Dim pw = MotDePasseRecu("luc53@vendeur.example")
        Choisir(Function() Fenetre.photo_user_inno, Fenetre.check_photo_user, FichierImage("j53", Color.Gold))
        Ui(Sub()
               Fenetre.txtPW_user_inno.Text = pw
               ' The confirmation differs by one character, so the save is refused with "Mot de
               ' passe non conforme".
               Fenetre.txtConfirlPW_user_inno.Text = pw & "x"
               Fenetre.btnValider_user_inno.PerformClick()
           End Sub)
        Assert.Contains("Mot de passe non conforme", Lus())
        Ui(Sub()
               Fenetre.txtConfirlPW_user_inno.Text = pw
               Fenetre.btnValider_user_inno.PerformClick()
               ' Button 28 reloads the users grid, whose column 0 must now hold the id.
               Fenetre.Guna2ImageButton28.PerformClick()
               Assert.Contains(id, Lignes(Fenetre.dtgv_user_inno, 0))
           End Sub)
        Assert.Contains("Utilisateur Galrotia enregistré avec succès", Lus())
        ' A vendor user's photo goes under inno/users as a .jpg, unlike a bar's .png pictures.
        Assert.True(File.Exists(Path.Combine(Dossier, "Data", "images", "inno", "users", $"user_{id}_photo.jpg")))

        ' A second user saved without choosing a photo gets none: the placeholder shown is not his.
        Dim id2 = nouveau("Anne", "Kalala", "F", "anne53@vendeur.example")
        Dim pw2 = MotDePasseRecu("anne53@vendeur.example")
        Ui(Sub()
               Fenetre.txtPW_user_inno.Text = pw2
               Fenetre.txtConfirlPW_user_inno.Text = pw2
               Fenetre.btnValider_user_inno.PerformClick()
           End Sub)
        Assert.Contains("Utilisateur Galrotia enregistré avec succès", Lus())
        Assert.Empty(Lire("SELECT 1 FROM images_ WHERE entity_id=@p0", id2))

        ' The right to register bars, given on the rights page.
        Ui(Sub()
               Fenetre.Menu_Reglage_inno.SelectedTab = Fenetre.T_Acces_inno
               Fenetre.Guna2ImageButton29.PerformClick()
               ' Each ListView item's Tag holds a user id. Selecting Luc's item loads his name
               ' into the rights form.
               Fenetre.ListView2.Items.Cast(Of ListViewItem)().Single(Function(i) $"{i.Tag}" = id).Selected = True
               Assert.Equal("Luc Tshala", Fenetre.txtNom_user_p_inno.Text)
               ' Only Recensement is granted, so Reabonnement stays off.
               Fenetre.check_Recensement.Checked = True
               Fenetre.btnValider_Acces_inno.PerformClick()
           End Sub)
        DeconnecterAdmin()
        ' The e-mail address acts as the login, with the received password.
        ConnecterAdmin("luc53@vendeur.example", pw)
        Assert.Equal(id, Ui(Function() Fenetre.Lab_idUtilisateur_inno.Text))
        Assert.True(Ui(Function() Fenetre.Menu_Config_inno.TabPages.Contains(Fenetre.T_Recensement)))
        ' T_Reab is absent because Reabonnement was never granted.
        Assert.False(Ui(Function() Fenetre.Menu_Config_inno.TabPages.Contains(Fenetre.T_Reab)))
        DeconnecterAdmin()
    End Sub

    <Fact>
    Public Sub J53_un_utilisateur_du_vendeur_bloque_ne_se_connecte_plus_et_l_historique_le_montre()
        Administrateur("AD53b", "admin53b", "pw", "Reglage, Acces, Historique")
        Administrateur("VE53b", "vendeur53b", "pw53", "Recensement")
        ' One login and logout by VE53b leaves the two actions that the history page lists below.
        ConnecterAdmin("vendeur53b", "pw53")
        DeconnecterAdmin()
        ConnecterAdmin("admin53b", "pw")
        Lus()
        Ui(Sub()
               Fenetre.Menu_.SelectedTab = Fenetre.T_Configuration
               Fenetre.Menu_Config_inno.SelectedTab = Fenetre.T_Reglages_Inno
               Fenetre.Menu_Reglage_inno.SelectedTab = Fenetre.T_historique_inno
               Fenetre.Guna2TextBox19.Text = "VE53b"
               ' Column 3 holds the actions in order. The trailing space in "DECONNEXION AU
               ' SYSTEME " is part of the stored text.
               Assert.Equal({"CONNEXION", "DECONNEXION AU SYSTEME "}, Lignes(Fenetre.dtgv_users_inno, 3))
               Fenetre.Menu_Reglage_inno.SelectedTab = Fenetre.T_Acces_inno
               Fenetre.Guna2ImageButton29.PerformClick()
               Fenetre.ListView2.Items.Cast(Of ListViewItem)().Single(Function(i) $"{i.Tag}" = "VE53b").Selected = True
               ' The button reads "Bloquer" while the user is still active.
               Assert.Equal("Bloquer", Fenetre.BtnBloquer_user_inno.Text)
               Fenetre.BtnBloquer_user_inno.PerformClick()
           End Sub)
        Assert.Contains("Operation effectuée", Lus())
        DeconnecterAdmin()
        ConnecterAdmin("vendeur53b", "pw53")
        Assert.Contains("bloqué", Lus())
        ' LinkLabel1, shown during an administrator session, stays hidden after the refusal.
        Assert.False(Ui(Function() Fenetre.LinkLabel1.Visible))
        ' Alt+S stays spent while the refused login form is shown; the next test starts again from
        ' the bar's login form, with Alt+S available.
        Ui(Sub() Fenetre.Check_Admin_senior.Checked = False)
    End Sub
End Class
