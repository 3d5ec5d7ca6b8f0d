Imports System.Data.SQLite
Public Class FrmModifier_PassWord

    ''' <summary>
    ''' Shared by Valider and importer_User; each clears Parameters before adding its own, so values
    ''' from one query never leak into the other.
    ''' </summary>
    Public cmd As New SQLiteCommand
    ''' <summary>
    ''' Filled by importer_User and closed there once every row has been read.
    ''' </summary>
    Public lecteur As SQLiteDataReader
    Dim CC As New CommandClass_
    Private imgs_user As Byte() = Nothing
    ''' <summary>
    ''' Checks that both new-password boxes are filled and equal, verifies the old password against
    ''' the current user's row, asks for confirmation, then writes the new password, optionally
    ''' saves a photo, logs the change and signs the user out.
    ''' </summary>
    Public Sub Valider()

        If txtNauveau_passwod_user.Text = "" Or txtconfirm_Nouveau_PW_user.Text = "" Then
            MsgBox("Veuillez remplir le(s) champ(s) vide(s)", MsgBoxStyle.Information, "Warning")
            Exit Sub
        End If

        ' Plain string comparison, so "Abc" and "abc" count as different.
        If txtNauveau_passwod_user.Text <> txtconfirm_Nouveau_PW_user.Text Then
            MsgBox("Mot de passe non conforme", MsgBoxStyle.Information, "Warning")
            Exit Sub
        End If

        ' Chemin vers l'image déjà sauvegardée
        Dim imageDestRel As String = Nothing

        CC.Connect()
        With cmd
            .Connection = CommandClass_.con
            ' COUNT(*) is 0 unless the user id, old password and idbar all match one row that is
            ' not deleted.
            .CommandText = "SELECT COUNT(*) FROM Utilisateur WHERE idutilisateur=@idutilisateur AND password_=@password_  AND idbar=@idbar  AND is_deleted=0"
            .Parameters.Clear()
            .Parameters.AddWithValue("@idutilisateur", Form1.lab_idutilisateur.Text)
            .Parameters.AddWithValue("@password_", txtAncien_PW.Text)
            .Parameters.AddWithValue("@idbar", Form1.lab_idbar.Text)

            ' ExecuteScalar returns the count as a 64-bit value; Convert.ToInt32 narrows it for
            ' the zero test below.
            Dim exists As Integer = Convert.ToInt32(.ExecuteScalar)

            If exists = 0 Then
                MsgBox("ancien mot de passe incorrect", MsgBoxStyle.Critical, "Avertissement")
                Exit Sub
            Else

                ' Only Yes goes on; No leaves the stored password untouched.
                If MsgBox(Nothing & " Cette operation va fermer votre session pour la réconnexion 
Etês-vous sûr de vouloir continuer ", vbQuestion + vbYesNo, "Closing") = vbYes Then
                    ' Besides the password, updated_at is refreshed and synced is reset to 0 for
                    ' the same user and bar.
                    Dim cmdingrdt As New SQLiteCommand("UPDATE utilisateur SET  updated_at = CURRENT_TIMESTAMP, password_=@password_ , synced=0  WHERE idutilisateur =@idutilisateur 
                                                            AND idbar=@idbar  AND is_deleted = 0 ", CommandClass_.con)
                    cmdingrdt.Parameters.AddWithValue("@idutilisateur", Form1.lab_idutilisateur.Text)
                    ' The confirmation box is stored, which equals the new-password box after the
                    ' check above.
                    cmdingrdt.Parameters.AddWithValue("@password_", txtconfirm_Nouveau_PW_user.Text)
                    cmdingrdt.Parameters.AddWithValue("@idbar", Form1.lab_idbar.Text)
                    cmdingrdt.ExecuteNonQuery()

                    ' check_photo_user is ticked only when a file was picked in Photo_user_Click,
                    ' so an unchanged picture is never re-saved.
                    If check_photo_user.Checked AndAlso Photo_user_edit.Image IsNot Nothing Then
                        Dim userFolder As String = IO.Path.Combine(CommandClass_.imagesFolder, "barreau_" & Form1.lab_idbar.Text, "utilisateurs")
                        Dim fileName As String = "user_" & lab_idutilisateur.Text & "_photo.png"
                        Dim imageDestPath As String = IO.Path.Combine(userFolder, fileName)
                        If Form1.SaveImageSafe(Photo_user_edit.Image, imageDestPath) = True Then
                            ' Stored relative to imagesFolder; importer_User rebuilds the full
                            ' path by combining it with imagesFolder again.
                            imageDestRel = IO.Path.Combine("barreau_" & Form1.lab_idbar.Text, "utilisateurs", fileName)
                        End If

                    End If

                    ' imageDestRel stays Nothing when no photo was chosen or saving failed, so the
                    ' photo column is left as it was.
                    If Not String.IsNullOrEmpty(imageDestRel) Then
                        CC.Save_Image("utilisateur", Form1.lab_idutilisateur.Text, "photo", imageDestRel, Form1.lab_idbar.Text)
                    End If

                    MsgBox("✅ mise à jour effectuée", MsgBoxStyle.Information, "information")
                    ' Logged before deconnecter, which empties the Form1 labels this call reads.
                    CC.trace(Form1.lab_idutilisateur.Text, Form1.Lab_nom_user.Text, "Modification du mot de passe", Now.ToShortTimeString, Now.ToString("yyyy-MM-dd"), Form1.lab_idbar.Text)
                    deconnecter()
                    ' The picture is cleared before CC.annuler(Me) runs and only then given the
                    ' default image.
                    Photo_user_edit.Image = Nothing
                    CC.annuler(Me)
                    Photo_user_edit.Image = My.Resources.man
                    ' Stays disabled until the confirmation box changes again.
                    BtnValider1.Enabled = False


                End If

            End If
        End With

    End Sub
    ''' <summary>
    ''' Logs the sign-out, clears the session labels on Form1, resets the login form and opens a new
    ''' one in Form1 after a 1.5 second pause.
    ''' </summary>
    Sub deconnecter()
        ' Must run first, since the next lines blank the id, name and bar labels it records.
        CC.trace(Form1.lab_idutilisateur.Text, Form1.Lab_nom_user.Text, "DECONNEXION AU SYSTEME ", Now.ToShortTimeString, Now.ToString("yyyy-MM-dd"), Form1.lab_idbar.Text)
        Form1.Lab_nom_user.Text = ""
        Form1.lab_idutilisateur.Text = ""
        Form1.lab_idbar.Text = ""

        FrmConnexion.unitialiser_form()
        ' Sleep blocks the UI thread, so the window does not repaint for 1500 ms.
        Threading.Thread.Sleep(1500)
        Form1.Openchildreform(New FrmConnexion())
        My.Settings.Reload()
    End Sub

    ''' <summary>
    ''' Fills the login box with the user's email and shows the stored photo, falling back to the
    ''' default image.
    ''' </summary>
    Public Sub importer_User()
        CC.Connect()
        Try

            With cmd
                Photo_user_edit.Image = Nothing
                .CommandText = "SELECT * FROM Utilisateur  where idbar =@idbar and idutilisateur=@idutilisateur  and is_deleted=0"
                .Connection = CommandClass_.con
                With .Parameters
                    .Clear()
                    .AddWithValue("idbar", Form1.lab_idbar.Text)
                    .AddWithValue("idutilisateur", Form1.lab_idutilisateur.Text)

                End With
                lecteur = .ExecuteReader
                ' If several rows match, the last email read wins; with none, the box keeps its
                ' text.
                While lecteur.Read = True
                    txtLogin_user.Text = lecteur("email_")
                End While
                lecteur.Close()

                ' Looks up the relative path that Valider stores through Save_Image.
                Dim relPath As String = Form1.Get_Image_Path("utilisateur", Form1.lab_idutilisateur.Text, "photo", Form1.lab_idbar.Text)

                If Not String.IsNullOrEmpty(relPath) Then
                    Dim fullPath As String = IO.Path.Combine(CommandClass_.imagesFolder, relPath)
                    If IO.File.Exists(fullPath) Then
                        ' The file is read fully into memory and the bitmap copied, so the picture
                        ' survives disposal of bmp and the file is not held open.
                        Using bmp As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(fullPath)))
                            Photo_user_edit.Image = New Bitmap(bmp)
                        End Using
                    Else
                        Photo_user_edit.Image = My.Resources.man
                    End If
                Else
                    Photo_user_edit.Image = My.Resources.man
                End If
            End With

        Catch ex As Exception
            ' On any error the picture may stay empty, since it was cleared at the start.
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    Private Sub FrmModifier_PassWord_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Copied before importer_User so Valider can build the photo file name from it.
        lab_idutilisateur.Text = Form1.lab_idutilisateur.Text
        importer_User()


    End Sub

    Private Sub Photo_user_Click(sender As Object, e As EventArgs) Handles Photo_user_edit.Click
        OpenFileDialog1.Filter = "Images|*.jpg;*.jpeg;*.png"
        OpenFileDialog1.Title = "Choisir une image"

        ' Afficher la boîte de dialogue
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            ' Clearing Image lets ImageLocation show the chosen file; cancelling unticks the box
            ' so Valider will not save a picture.
            Photo_user_edit.Image = Nothing
            ' Afficher l'image dans le PictureBox
            Photo_user_edit.ImageLocation = OpenFileDialog1.FileName
            check_photo_user.Checked = True
        Else
            check_photo_user.Checked = False
        End If
    End Sub


    Private Sub txtconfirm_Nouveau_PW_user_TextChanged(sender As Object, e As EventArgs) Handles txtconfirm_Nouveau_PW_user.TextChanged
        ' Re-enables validation after Valider disabled it.
        BtnValider1.Enabled = True
    End Sub

    Private Sub Guna2ImageCheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles Guna2ImageCheckBox1.CheckedChanged
        ' Ticking the box shows the old password as plain text; unticking masks it again.
        txtAncien_PW.UseSystemPasswordChar = Not Guna2ImageCheckBox1.Checked
    End Sub
    Private Sub Guna2ImageCheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles Guna2ImageCheckBox2.CheckedChanged
        txtNauveau_passwod_user.UseSystemPasswordChar = Not Guna2ImageCheckBox2.Checked
    End Sub

    Private Sub Guna2ImageCheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles Guna2ImageCheckBox3.CheckedChanged
        txtconfirm_Nouveau_PW_user.UseSystemPasswordChar = Not Guna2ImageCheckBox3.Checked
    End Sub

    Private Sub BtnCloseForm_Click(sender As Object, e As EventArgs) Handles BtnCloseForm.Click
        Me.Close()
    End Sub

    Private Sub BtnValider1_Click(sender As Object, e As EventArgs) Handles BtnValider1.Click
        Valider()
    End Sub

    Private Sub Guna2ImageButton27_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton27.Click
        Form1.camera_state = ""
        ' The webcam dialog opens with camera_state set to "User_edit".
        Form1.camera_state = "User_edit"
        ' Shown over this screen, which stays open to receive the picture.
        Call New FrmWebcam().ShowDialog()
    End Sub
End Class
