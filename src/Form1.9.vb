' Handles events for a form that edits rows of the SQLite barreau table. The txtduree_Ab text box
' enables or disables the BtnValider_abonnement button. One click handler resets the form, and
' another marks a barreau row inactive. The update calls cc.Connect() before it uses the shared
' CommandClass_.con connection. VoiceSpeak reads text aloud through SAPI and prefers a French
' voice.
Imports System.Data.SQLite
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Public WithEvents txtduree_Ab As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents BtnValider_abonnement As Guna.UI2.WinForms.Guna2GradientButton

    ''' <summary>
    ''' Any non-empty text, even a single space, enables the button, and an empty box disables it.
    ''' </summary>
    Private Sub txtduree_Ab_TextChanged(sender As Object, e As EventArgs) Handles txtduree_Ab.TextChanged
        If (txtduree_Ab.Text = "") Then
            BtnValider_abonnement.Enabled = False
        Else
            BtnValider_abonnement.Enabled = True
        End If
    End Sub

    Private Sub Guna2GradientButton8_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton8.Click
        cc.annuler(T_Reab)
        cc.Annuler_checked(Me)
        BtnValider_abonnement.Enabled = False
    End Sub

    Private Sub Guna2GradientButton4_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton4.Click
        Try
            cc.Connect()
            'le requette sql 
            Dim sql As String = " UPDATE barreau SET   updated_at=CURRENT_TIMESTAMP, etat='inactif', synced=0 WHERE idbar=@idbar"
            Using cmd As New SQLiteCommand(sql, CommandClass_.con)
                With cmd.Parameters
                    .Clear()
                    ' The id is bound as text; if no row matches, nothing changes and the success
                    ' message still appears.
                    .AddWithValue("@idbar", txtidbar_Ab.Text)
                End With
                cmd.ExecuteNonQuery()
                MsgBox("Opération effectuée", 64, "Succès")
            End Using
        Catch ex As Exception
            MsgBox("erreur inattendue : " & ex.Message, 16, "Erreur")
        End Try
    End Sub
    Sub VoiceSpeak(ByVal text As String)
        Dim speaker As Object
        ' Any error, such as SAPI being unavailable, is swallowed, so nothing is spoken.
        Try
            speaker = CreateObject("sapi.spvoice")
            Dim Voices
            ' Takes the first voice whose description contains either word; if none matches, the
            ' default voice stays.
            For Each Voices In speaker.GetVoices
                If Voices.GetDescription.ToLower.Contains("french") Or Voices.GetDescription.ToLower.Contains("français") Then
                    speaker.Voice = Voices
                    Exit For
                End If
            Next
            speaker.Rate = -1
            ' Flag 1 speaks asynchronously, so the call returns before the speech ends.
            speaker.Speak(text, 1)
        Catch
        End Try
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
