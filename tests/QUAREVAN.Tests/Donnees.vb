Imports System.Data.SQLite

''' <summary>
''' The rows a test writes into the program's private database (HOME is a temporary folder), and
''' reads back from it.
''' </summary>
Public Module Donnees

    Public ReadOnly Dossier As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "QUAREVAN")

    Public Function Executer(sql As String, ParamArray valeurs() As Object) As Integer
        Using c As New SQLiteConnection("Data Source=" & Path.Combine(Dossier, "bd_barreau.db"))
            c.Open()
            Using cmd As New SQLiteCommand(sql, c)
                For i = 0 To valeurs.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, valeurs(i))
                Next
                Return cmd.ExecuteNonQuery()
            End Using
        End Using
    End Function

    Public Function Lire(sql As String, ParamArray valeurs() As Object) As List(Of Object())
        Return LireAilleurs(Dossier, sql, valeurs)
    End Function

    ''' <summary>The rows read from the database kept in `dossier` (another station's, say).</summary>
    Public Function LireAilleurs(dossier As String, sql As String, ParamArray valeurs() As Object) As List(Of Object())
        Dim lignes As New List(Of Object())
        Using c As New SQLiteConnection("Data Source=" & Path.Combine(dossier, "bd_barreau.db"))
            c.Open()
            Using cmd As New SQLiteCommand(sql, c)
                For i = 0 To valeurs.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, valeurs(i))
                Next
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        Dim ligne(r.FieldCount - 1) As Object
                        r.GetValues(ligne)
                        lignes.Add(ligne)
                    End While
                End Using
            End Using
        End Using
        Return lignes
    End Function

    ''' <summary>
    ''' A bar with one user (every right given) and a subscription of `jours` days created
    ''' `depuis` days ago, activated or not.
    ''' </summary>
    Public Sub Barreau(idbar As String, email As String, pw As String, Optional active As Boolean = True,
                       Optional jours As Integer = 365, Optional depuis As Integer = 0, Optional etat As String = "actif")
        Executer("INSERT OR REPLACE INTO barreau (idbar, Nom_bar, Ville, is_deleted) VALUES (@p0, @p1, 'Kinshasa', 0)", idbar, "Barreau " & idbar)
        Executer("INSERT OR REPLACE INTO utilisateur (idutilisateur, Prenom, Nom, Sexe, email_, Password_, Profil, idbar, Etat, is_deleted)
                  VALUES (@p0, 'Alice', 'Kabila', 'F', @p1, @p2, 'Admin', @p3, @p4, 0)", "U" & idbar, email, pw, idbar, etat)
        Executer("INSERT OR REPLACE INTO previlege (iduser, Enrollement, Biometrie, Vote, finance, communication, Rapport, Parametres,
                  Enregistrement, Cartes, rapport_Enrol, Election, Candidature, Resultat_Stat, Procuration, Quorum, idbar, is_deleted)
                  VALUES (@p0, 1,1,1,1,1,1,1,1,1,1,1,1,1,1,1, @p1, 0)", "U" & idbar, idbar)
        Executer("INSERT OR REPLACE INTO abonnement (idbar, idabon, type_abon, duree_unite, unite, duree_jours_total, date_creation, date_fin,
                  abonnement_active, is_deleted) VALUES (@p0, @p1, 'Annuel', @p2, 'jours', @p2, @p3, @p4, @p5, 0)",
                 idbar, "AB" & idbar, jours, Date.Now.AddDays(-depuis), Date.Now.AddDays(jours - depuis), If(active, 1, 0))
    End Sub

    ''' <summary>The login form hosted in Form1's panel, if one is shown.</summary>
    Public Function Connexion() As QUAREVAN.FrmConnexion
        Return Ui(Function() Fenetre.PanelchildreenForm.Controls.OfType(Of QUAREVAN.FrmConnexion)().FirstOrDefault(Function(f) Not f.IsDisposed AndAlso f.Visible))
    End Function

    ''' <summary>Logs in through the login form the program shows, as a person would.</summary>
    Public Sub Connecter(email As String, pw As String)
        Ui(Sub()
               Dim f = Connexion()
               f.txtEmail.Text = email
               f.txtPassword.Text = pw
               f.btnConnexion.PerformClick()
           End Sub)
    End Sub
    ''' <summary>Logs out through the dashboard's button, answering Yes, back to the login form.</summary>
    Public Sub Deconnecter()
        Ui(Sub() Fenetre.Guna2GradientButton14.PerformClick())
    End Sub
End Module
