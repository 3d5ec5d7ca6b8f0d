Imports System.Data.SQLite

''' <summary>
''' Login of the senior administrator by fingerprint: the finger given is matched against the
''' templates of Users.fp_User.
''' </summary>
Public Class FrmVerificarion_fp_User_inno

    Private Sub VerificationControl1_OnComplete(Control As Object, FeatureSet As DPFP.FeatureSet, ByRef EventHandlerStatus As DPFP.Gui.EventHandlerStatus) Handles VerificationControl1.OnComplete
        ' One verifier and one result object are reused for every stored template.
        Dim verifier As New DPFP.Verification.Verification()
        Dim resultat As New DPFP.Verification.Verification.Result()
        Dim foundId As String = Nothing
        Dim cc As New CommandClass_
        cc.Connect()
        Using cmd As New SQLiteCommand("SELECT IdUser, fp_User FROM Users WHERE fp_User IS NOT NULL AND is_deleted=0", CommandClass_.con)
            Using r = cmd.ExecuteReader()
                ' The loop stops at the first template that verifies, so if several users' prints
                ' match, the first row read wins.
                While foundId Is Nothing AndAlso r.Read()
                    Dim template As New DPFP.Template()
                    ' fp_User holds a serialized DPFP template, rebuilt here before each
                    ' comparison.
                    template.DeSerialize(CType(r("fp_User"), Byte()))
                    verifier.Verify(FeatureSet, template, resultat)
                    If resultat.Verified Then foundId = r("IdUser").ToString()
                End While
            End Using
        End Using
        ' Closed before the message box and before Connecter, which opens its own connection.
        CommandClass_.con.Close()

        If foundId Is Nothing Then
            ' Reports the failure to the verification control, which can then take another finger.
            EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Failure
            MsgBox("Empreinte non reconnue.", MsgBoxStyle.Critical, "Erreur de connexion")
        Else
            EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Success
            FrmConnexion_Admin.Connecter(foundId)
        End If
    End Sub
End Class
