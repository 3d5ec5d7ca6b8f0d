''' <summary>
''' The waiting window of the startup and closing syncs; the sync moves its bar.
''' </summary>
Public Class FrmSyncWait

    Public ReadOnly Property ProgressRef As Guna.UI2.WinForms.Guna2ProgressBar
        Get
            Return Guna2ProgressBar1
        End Get
    End Property
End Class
