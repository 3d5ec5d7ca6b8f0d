''' <summary>
''' Confirmation dialog for the candidate chosen on Form1: its buttons either advance Form1's voting
''' tabs or just close the dialog.
''' </summary>
Public Class FrmConfirm_Candidat_Choice
    Private Sub FrmConfirm_Candidat_Choice_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' Reads the candidature id from Form1's label at load time, so that label must already
        ' hold the chosen candidate's id.
        Call Select_Candidat_byID_confirmation(Form1.Lab_idcandidature.Text, Lab_nom, photo_)

    End Sub

    Private Sub Guna2GradientButton22_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton22.Click
        ' Swaps the candidate tab for the election types tab before opening a new card scanner
        ' child form.
        Form1.Menu_vote.TabPages.Remove(Form1.T_Candidat)
        Form1.Menu_vote.TabPages.Add(Form1.T_Types_Election)
        Form1.Openchildreform(New FrmScanner_card())
    End Sub

    Private Sub Guna2GradientButton21_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton21.Click
        ' Closes only this dialog and leaves Form1's tabs unchanged.
        Me.Close()
    End Sub

    Private Sub Panel_Entete_Paint(sender As Object, e As PaintEventArgs) Handles Panel_Entete.Paint

    End Sub
End Class
