''' <summary>
''' Keeps the keyboard focus on the text box where the card scanner types the card's code.
''' </summary>
Public Module FocusManager

    Private WithEvents focusTimer As New Timer() With {.Interval = 300}
    Private cible As Control

    Public Sub StartKeepFocus(c As Control)
        cible = c
        c.Focus()
        focusTimer.Start()
    End Sub

    Public Sub StopKeepFocus()
        focusTimer.Stop()
        cible = Nothing
    End Sub

    Private Sub focusTimer_Tick(sender As Object, e As EventArgs) Handles focusTimer.Tick
        If cible IsNot Nothing AndAlso Not cible.Focused Then cible.Focus()
    End Sub
End Module
