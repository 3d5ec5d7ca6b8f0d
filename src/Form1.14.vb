Imports Accord.Video
Imports Accord.Video.DirectShow
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Guna2PictureBox1 As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Tg_notification_mob As Guna.UI2.WinForms.Guna2ToggleSwitch
    Friend WithEvents ReportViewer8 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents Pic_Qr As PictureBox
    Friend WithEvents pic_feed_back As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Label83 As Label
    Friend WithEvents txtObjet_ As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Guna2GradientButton5 As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents Lab_titre_enreg As Label
    Friend WithEvents DToolStripMenuItem As ToolStripMenuItem

    'Fonction permettant de terminer l'animation de fermeture de form
    Private Async Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        ' Fades only down to half opacity, so the form stays visible during the close sync; at
        ' 0.05 per tick that takes about ten ticks.
        If fadingOut Then
            If Me.Opacity > 0.5 Then
                Me.Opacity -= 0.05 ' Réduction de l'opacité

            Else
                ' Stopped before the await so no tick re-enters while the sync is pending; it
                ' restarts afterwards only to fade back in.
                Me.Timer4.Stop() ' Arrêter le Timer 
                fadingOut = False
                Await SyncManager.InitSync_close_form(True) ' Fermer le Formulaire
                fadingIn = True
                Me.Timer4.Start() ' Démarrer le Timer pour faire apparaitre le form peu à peu 

            End If
        ElseIf fadingIn Then
            If Me.Opacity < 1 Then
                Me.Opacity += 0.05
            Else
                ' Repeated 0.05 steps may not land exactly on 1, so opacity is set outright.
                Me.Opacity = 1
                Me.Timer4.Stop() ' Arrêter le Timer 
                fadingIn = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same fade cycle as Timer4_Tick, but runs the load sync at the low point.
    ''' </summary>
    Private Async Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        If fadingOut Then
            If Me.Opacity > 0.5 Then
                Me.Opacity -= 0.05 ' Réduction de l'opacité

            Else
                Me.Timer3.Stop() ' Arrêter le Timer 
                fadingOut = False
                Await SyncManager.InitSync_load_form(True)
                fadingIn = True
                Me.Timer3.Start() ' Démarrer le Timer pour faire apparaitre le form peu à peu
            End If
        ElseIf fadingIn Then
            If Me.Opacity < 1 Then
                Me.Opacity += 0.05
            Else
                Me.Opacity = 1
                Me.Timer3.Stop() ' Arrêter le Timer 
                fadingIn = False
            End If
        End If
    End Sub

End Class
