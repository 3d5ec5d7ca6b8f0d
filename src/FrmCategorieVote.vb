''' <summary>
''' Steers Form1's vote tabs from a small dialog, always working on Form1's default instance. Two
''' buttons set Check_vote_moi to opposite values, swap the election-type tab for the candidate tab,
''' then close. The third button clears the chosen candidate's details and hides them, shows the
''' election-type tab again and toggles the vote sidebar before closing.
''' </summary>
Public Class FrmCategorieVote
    Private Sub Guna2GradientButton22_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton22.Click
        Form1.Check_vote_moi.Checked = True
        ' Removing the election-type tab before adding the candidate tab leaves one step tab in
        ' view.
        Form1.Menu_vote.TabPages.Remove(Form1.T_Types_Election)
        Form1.Menu_vote.TabPages.Add(Form1.T_Candidat)
        Me.Close()
    End Sub

    Private Sub Guna2GradientButton21_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton21.Click
        Form1.Check_vote_moi.Checked = False
        Form1.Menu_vote.TabPages.Remove(Form1.T_Types_Election)
        Form1.Menu_vote.TabPages.Add(Form1.T_Candidat)
        Me.Close()
    End Sub

    Private Sub btnnew_E_Click(sender As Object, e As EventArgs) Handles btnnew_E.Click
        With Form1
            .Lab_idcandidature.Text = ""
            .lab_nom_candidat.Text = ""
            .Lab_postnom_candidat.Text = ""
            .Lab_Prenom_candidat.Text = ""
            .Lab_numero_candidat.Text = ""
            .photo_candidat_choix.Image = Nothing

            .Lab_idcandidature.Visible = False
            .Lab_postnom_candidat.Visible = False
            .Lab_Prenom_candidat.Visible = False
            .Lab_numero_candidat.Visible = False
            .photo_candidat_choix.Visible = False
            ' Both tabs are removed first so that T_Types_Election is added back exactly once.
            .Menu_vote.TabPages.Remove(.T_Candidat)
            .Menu_vote.TabPages.Remove(.T_Types_Election)
            .Menu_vote.TabPages.Add(.T_Types_Election)
            .ToggleSidebar_vote()
        End With
        Me.Close()

    End Sub
End Class
