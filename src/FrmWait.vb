' Shows a wait form whose Guna progress indicator is set to auto-start and started as soon as the
' form loads.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports Guna.UI2.WinForms
Imports Accord.Video.DirectShow
Imports System.Drawing.Drawing2D

Public Class FrmWait
    Private Sub FrmWait_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Guna2WinProgressIndicator1.AutoStart = True
        Guna2WinProgressIndicator1.Start()
    End Sub
End Class
