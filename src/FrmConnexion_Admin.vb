Imports System.Data.SQLite

''' <summary>
''' Login of the senior administrator (table Users), opened by Alt+S; the fingerprint button
''' opens the same login by fingerprint.
''' </summary>
Public Class FrmConnexion_Admin

    ''' <summary>
    ''' Used only by the password login; Connecter is Shared and builds its own instance, since the
    ''' fingerprint form calls it as well.
    ''' </summary>
    Dim cc As New CommandClass_

    Private Sub btnConnexion_Click(sender As Object, e As EventArgs) Handles btnConnexion.Click
        ' The login is trimmed but the password is compared exactly as typed, so leading or
        ' trailing spaces in it count.
        If txtLogin.Text.Trim() = "" Or txtPassword.Text = "" Then
            MsgBox("Veuillez remplir tous les champs", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim iduser As String = Nothing
        cc.Connect()
        Using cmd As New SQLiteCommand("SELECT IdUser FROM Users WHERE Login_=@login AND Password_=@pw AND is_deleted=0", CommandClass_.con)
            cmd.Parameters.AddWithValue("@login", txtLogin.Text.Trim())
            cmd.Parameters.AddWithValue("@pw", txtPassword.Text)
            ' When no row matches, ExecuteScalar gives Nothing and the ?. operator leaves iduser
            ' as Nothing, which is the refusal tested below.
            iduser = cmd.ExecuteScalar()?.ToString()
        End Using
        CommandClass_.con.Close()
        If iduser Is Nothing Then
            MsgBox("Login ou mot de passe incorrect.", MsgBoxStyle.Critical, "Erreur de connexion")
            Exit Sub
        End If
        ' Only the IdUser is carried over; Connecter reads the name, state and rights itself.
        Connecter(iduser)
    End Sub

    Private Sub btnEmpreinte_Click(sender As Object, e As EventArgs) Handles btnEmpreinte.Click
        Form1.Openchildreform(New FrmVerificarion_fp_User_inno())
    End Sub

    ''' <summary>
    ''' Opens the vendor's session of the user iduser: refused when the user is blocked, else the
    ''' pages of previlege_user that the user holds are shown.
    ''' </summary>
    Public Shared Sub Connecter(iduser As String)
        Dim cc As New CommandClass_
        Dim nom As String = ""
        Dim etat As String = ""
        ' One connection serves both reads and is closed before any message box or change to
        ' Form1.
        cc.Connect()
        Using cmd As New SQLiteCommand("SELECT Prenom, Nom, Etat FROM Users WHERE IdUser=@iduser AND is_deleted=0", CommandClass_.con)
            cmd.Parameters.AddWithValue("@iduser", iduser)
            Using r = cmd.ExecuteReader()
                If r.Read() Then
                    nom = $"{r("Prenom")} {r("Nom")}"
                    etat = r("Etat").ToString()
                End If
            End Using
        End Using
        Dim permis As Func(Of String, Boolean)
        ' Droits reads only the first row. With no previlege_user row every flag is False, so the
        ' configuration tab still opens but with none of its pages.
        Using cmd As New SQLiteCommand("SELECT * FROM previlege_user WHERE IdUser=@iduser AND is_deleted=0", CommandClass_.con)
            cmd.Parameters.AddWithValue("@iduser", iduser)
            permis = FrmConnexion.Droits(cmd)
        End Using
        CommandClass_.con.Close()
        ' Change_statut_user_ino writes "inactif" when the user is blocked.
        If etat = "inactif" Then
            MsgBox("Votre compte est bloqué.", MsgBoxStyle.Critical, "Erreur de connexion")
            Exit Sub
        End If

        With Form1
            .Lab_idUtilisateur_inno.Text = iduser
            .Lab_nom_user_inno.Text = nom
            .Lab_nom_user_inno.Visible = True
            .LinkLabel1.Visible = True
            ' Every bar page is removed and only T_Configuration is added back, the reverse of the
            ' bar user's menu, where that page is always False.
            FrmConnexion.AfficherPages(.Menu_, { .T_Dashboard, .T_enrollement, .T_BIOMETRIE_, .T_Votes, .T_Finance, .T_Communication, .T_Rapport, .T_Parametres, .T_Configuration},
                                       {False, False, False, False, False, False, False, False, True})
            FrmConnexion.AfficherPages(.Menu_Config_inno, { .T_Recensement, .T_First_User, .T_Reab, .T_Reglages_Inno},
                                       {permis("recensement"), permis("f_user"), permis("reabonnement"), permis("reglage")})
            FrmConnexion.AfficherPages(.Menu_Reglage_inno, { .T_Utilisateur_inno, .T_Acces_inno, .T_historique_inno, .T_Programmes_inno},
                                       {permis("utilisateur"), permis("acces"), permis("historique"), permis("programme")})
            ' The date is passed as "yyyy-MM-dd" text, while the bar user's trace is given a Date.
            cc.trace_Users(iduser, nom, "CONNEXION", Now.ToShortTimeString(), Now.ToString("yyyy-MM-dd"))
            ' The login form hosted in the panel closes and uncovers the pages.
            CType(.PanelchildreenForm.Tag, Form)?.Close()
        End With
    End Sub
End Class
