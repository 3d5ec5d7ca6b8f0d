' Lets a user enroll a fingerprint. Loading switches off the verification controls on Form1 and
' FrmVerificarion_fp_User_inno. A completed enrollment serializes the template and stores it
' against the user id typed on Form1. The form then disables and unhooks the enrollment control
' and closes itself, while a storage error is shown in a message box instead.
Imports Accord.Video.DirectShow
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports DPFP


Public Class FrmFp_User

    'lier Enrollmente a la base

    Private Sub FrmFp_User_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Form1.VerificationControl1.Active = False
        Form1.VerificationControl2.Active = False
        Form1.VerificationControl3.Active = False
        Form1.VerificationControl4.Active = False
        FrmVerificarion_fp_User_inno.VerificationControl1.Active = False

    End Sub


    Private Sub EnrollmentControl1_OnEnroll(ByVal Control As Object, ByVal FingerMask As Integer, ByVal Template As DPFP.Template, ByRef EventHandlerStatus As DPFP.Gui.EventHandlerStatus) Handles EnrollmentControl1.OnEnroll
        Try

            ' Starts empty; Template.Serialize fills it through its ByRef argument.
            Dim dptemp() As Byte = Nothing

            ' Sauvegarde du template dans un tableau d'octet
            Template.Serialize(dptemp)
            Dim cmd_f As New CommandClass_

            cmd_f.Enrollement_User(Form1.txtId_user_inno.Text, dptemp)
            SafeCloseVerificationForm()
        Catch ex As Exception

            MessageBox.Show(ex.Message, "Avertissement", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)


        End Try
    End Sub

    Private Sub SafeCloseVerificationForm()
        Try
            If EnrollmentControl1 IsNot Nothing AndAlso Not EnrollmentControl1.IsDisposed Then
                EnrollmentControl1.Enabled = False

                RemoveHandler EnrollmentControl1.OnEnroll, AddressOf EnrollmentControl1_OnEnroll
            End If

            If Not Me.IsDisposed Then
                ' BeginInvoke defers Close until the OnEnroll handler has returned, so the control
                ' is not disposed while still raising its event.
                Me.BeginInvoke(Sub() Me.Close())
            End If

        Catch
            ' Ignorer les erreurs de fermeture
        End Try
    End Sub


    Private Sub BtnCloseForm_Click(sender As Object, e As EventArgs) Handles BtnCloseForm.Click
        Form1.btnAjouter_fp_user_inno.Checked = False
        Me.Close()
    End Sub
End Class
