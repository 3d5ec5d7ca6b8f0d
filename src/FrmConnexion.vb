Imports System.Data.SQLite

''' <summary>
''' Login of a bar's user (table utilisateur), hosted in Form1's panel. The subscription check
''' must pass before the main window opens; "Se réabonner" activates the subscription with the
''' code received.
''' </summary>
Public Class FrmConnexion

    Dim cc As New CommandClass_
    Dim AM As New AbonnementManager()

    Private Sub btnConnexion_Click(sender As Object, e As EventArgs) Handles btnConnexion.Click
        If txtEmail.Text.Trim() = "" Or txtPassword.Text = "" Then
            MsgBox("Veuillez remplir tous les champs", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim idutilisateur As String = Nothing
        Dim nom As String = "", profil As String = "", idbar As String = "", etat As String = "", etatBar As String = ""
        Try
            cc.Connect()
            Using cmd As New SQLiteCommand("SELECT idutilisateur, Prenom, Nom, Profil, idbar, Etat, (SELECT etat FROM barreau b WHERE b.idbar=utilisateur.idbar) AS etat_bar FROM utilisateur
                                            WHERE email_=@email AND password_=@pw AND is_deleted=0", CommandClass_.con)
                cmd.Parameters.AddWithValue("@email", txtEmail.Text.Trim())
                cmd.Parameters.AddWithValue("@pw", txtPassword.Text)
                Using r = cmd.ExecuteReader()
                    If r.Read() Then
                        idutilisateur = r("idutilisateur").ToString()
                        nom = $"{r("Prenom")} {r("Nom")}"
                        profil = r("Profil").ToString()
                        idbar = r("idbar").ToString()
                        etat = r("Etat").ToString()
                        etatBar = r("etat_bar").ToString()
                    End If
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Erreur")
            Exit Sub
        Finally
            CommandClass_.con.Close()
        End Try

        If idutilisateur Is Nothing Then
            MsgBox("Email ou mot de passe incorrect.", MsgBoxStyle.Critical, "Erreur de connexion")
            Exit Sub
        End If
        ' Change_statut_user writes "inactif" when the user is blocked.
        If etat = "inactif" Then
            MsgBox("Votre compte est bloqué.", MsgBoxStyle.Critical, "Erreur de connexion")
            Exit Sub
        End If
        ' Guna2GradientButton4 writes "inactif" when the bar is blocked.
        If etatBar = "inactif" Then
            MsgBox("Votre barreau est bloqué.", MsgBoxStyle.Critical, "Erreur de connexion")
            Exit Sub
        End If
        ' The subscription check shows its own message when it refuses.
        If Not AM.MettreAJourConsommation(idbar) Then Exit Sub

        With Form1
            .lab_idbar.Text = idbar
            .lab_idutilisateur.Text = idutilisateur
            .Lab_nom_user.Text = nom
            .Lab_Nom_barreau.Text = NomBarreau(idbar)
            .Lab_profil.Text = profil
            .Lab_nom_user2.Text = nom
            .Lab_profil2.Text = profil
            cc.Connect()
            Dim photo = IO.Path.Combine(CommandClass_.imagesFolder, $"{ .Get_Image_Path("utilisateur", idutilisateur, "photo", idbar)}")
            .Photo_profil_user.Image = If(IO.File.Exists(photo), New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(photo))), My.Resources.man)
            trouverPrevileger(idutilisateur, idbar)
            .chargement()
            AM.MettreAJourProgressBar(.Progress_Abonnement, idbar)
            cc.trace(idutilisateur, nom, "CONNEXION", Now.ToShortTimeString, CDate(Now.ToString("yyyy-MM-dd")), idbar)
            SyncManager.Initialize(.Guna2ProgressBar1)
        End With
        unitialiser_form()
        Me.Close()
    End Sub

    Private Function NomBarreau(idbar As String) As String
        cc.Connect()
        Using cmd As New SQLiteCommand("SELECT Nom_bar FROM barreau WHERE idbar=@idbar AND is_deleted=0", CommandClass_.con)
            cmd.Parameters.AddWithValue("@idbar", idbar)
            NomBarreau = $"{cmd.ExecuteScalar()}"
        End Using
        CommandClass_.con.Close()
    End Function

    ''' <summary>
    ''' Shows the pages of Menu_, Menu_Enrol and Menu_vote that the user's previlege row allows,
    ''' in the designer's order; the vendor's configuration page is never a bar user's.
    ''' </summary>
    Public Sub trouverPrevileger(idUtilisateur As String, idbar As String)
        Dim permis As Func(Of String, Boolean)
        cc.Connect()
        Using cmd As New SQLiteCommand("SELECT * FROM previlege WHERE iduser=@iduser AND idbar=@idbar AND is_deleted=0", CommandClass_.con)
            cmd.Parameters.AddWithValue("@iduser", idUtilisateur)
            cmd.Parameters.AddWithValue("@idbar", idbar)
            permis = Droits(cmd)
        End Using
        CommandClass_.con.Close()

        With Form1
            AfficherPages(.Menu_, { .T_Dashboard, .T_enrollement, .T_BIOMETRIE_, .T_Votes, .T_Finance, .T_Communication, .T_Rapport, .T_Parametres, .T_Configuration},
                          {True, permis("enrollement"), permis("biometrie"), permis("vote"), permis("finance"), permis("communication"), permis("rapport"), permis("parametres"), False})
            AfficherPages(.Menu_Enrol, { .T_Enregistrement, .T_Cartes, .T_Rapport_Enreg},
                          {permis("enregistrement"), permis("cartes"), permis("rapport_enrol")})
            .Menu_vote.TabPages.Remove(.T_Types_Election)
            .Menu_vote.TabPages.Remove(.T_Candidat)
            AfficherPages(.Menu_vote, { .T_Election, .T_Candidature, .T_Resultat, .T_Quorum, .T_Procuration},
                          {permis("election"), permis("candidature"), permis("resultat_stat"), permis("quorum"), permis("procuration")})
        End With
    End Sub

    ' The rights of the first row the command reads: a flag (column name in lower case) is held when
    ' its value is 1; no row holds none.
    Friend Shared Function Droits(cmd As SQLiteCommand) As Func(Of String, Boolean)
        Dim droit As New Dictionary(Of String, Boolean)
        Using r = cmd.ExecuteReader()
            If r.Read() Then
                For i = 0 To r.FieldCount - 1
                    droit(r.GetName(i).ToLower()) = {"1", "True"}.Contains($"{r(i)}")
                Next
            End If
        End Using
        Return Function(flag As String) droit.ContainsKey(flag) AndAlso droit(flag)
    End Function

    ' Removes the pages from the menu, then adds back, in order, those that are allowed.
    Friend Shared Sub AfficherPages(menu As TabControl, pages As TabPage(), permis As Boolean())
        For Each p In pages
            menu.TabPages.Remove(p)
        Next
        For i = 0 To pages.Length - 1
            If permis(i) Then menu.TabPages.Add(pages(i))
        Next
    End Sub

    Public Sub unitialiser_form()
        txtEmail.Text = ""
        txtPassword.Text = ""
        txtCode.Text = ""
    End Sub

    Private Async Sub btnReabonner_Click(sender As Object, e As EventArgs) Handles btnReabonner.Click
        If txtEmail.Text.Trim() = "" Or txtPassword.Text = "" Or txtCode.Text.Trim() = "" Then
            MsgBox("Veuillez saisir votre e-mail, votre mot de passe et le code reçu", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Online the subscription portal checks the code; offline it is checked against the
        ' subscription stored on this station.
        If CheckInternet_() Then
            Await AM.VerifierEtActiverDirect(txtEmail.Text.Trim(), txtPassword.Text, txtCode.Text.Trim())
        ElseIf AM.VerifierUtilisateurEtActiver(txtEmail.Text.Trim(), txtPassword.Text, txtCode.Text.Trim()) Then
            MsgBox("Abonnement activé, vous pouvez vous connecter.", MsgBoxStyle.Information, "Réabonnement")
        Else
            MsgBox("Le code de réabonnement n'est pas valide.", MsgBoxStyle.Critical, "Réabonnement")
        End If
    End Sub
End Class
