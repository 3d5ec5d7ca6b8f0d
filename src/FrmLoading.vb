''' <summary>
''' Fills a progress bar one step per timer tick, then closes the form once the bar is full.
''' </summary>
Public Class FrmLoading
    Private Sub FrmLoading_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Checking before incrementing keeps Value within Maximum, which the ProgressBar would
        ' otherwise reject.
        If ProgressBar1.Value < ProgressBar1.Maximum Then
            ProgressBar1.Value += 1
        Else
            Me.Close()
        End If
    End Sub
End Class
