''' <summary>
''' Shows the QR code of the live results page, so that it can be opened from a phone.
''' </summary>
Public Class FrmQr_Direct

    Public url As String

    Private Sub FrmQr_Direct_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim cc As New CommandClass_
        cc.GenererQRCode(url, PictureBox1)
        Lab_url.Text = url
    End Sub
End Class
