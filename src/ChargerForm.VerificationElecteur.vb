' Checks a voting code against active, non-deleted lawyer records of one bar, then either opens
' the verification form or warns the user by message, speech and animation.
Imports System.Data.SQLite
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Accord.Video
Imports Accord.Video.DirectShow
Imports Guna.UI2.WinForms

Partial Module ChargerForm
    Public Async Sub Verifier_id_Electeur_valider(code_vote As String, labidavocat As Control, idbar As String)
        Try
            ' Cleared first so that a failed lookup leaves no id from an earlier scan behind.
            labidavocat.Text = ""
            cc.Connect()

            Dim query As String = "SELECT a.idavocat
             FROM avocat a

             WHERE a.code_vote = @code_vote
               AND a.is_deleted = 0 AND a.idbar=@idbar AND a.etat='actif' "
            Using cmd As New SQLiteCommand(query, CommandClass_.con)
                cmd.Parameters.AddWithValue("@code_vote", code_vote)

                cmd.Parameters.AddWithValue("@idbar", idbar)
                Using reader = cmd.ExecuteReader()
                    ' Only the first matching row is used.
                    If reader.Read() Then
                        labidavocat.Text = reader("idavocat").ToString

                        Form1.Openchildreform(New FrmVerifier_Electeur)
                    Else
                        FrmScanner_card.Lab_Message.Text = "Electeur non reconnu"
                        ' Uses the late-bound Windows speech object, created anew on each refusal.
                        CreateObject("sapi.spvoice").Speak("Electeur non autorisée de voter")
                        Await FrmScanner_card.AnimateTransition(FrmScanner_card.PictureBox2, My.Resources.warning)

                    End If
                End Using
            End Using
        Catch ex As Exception
            ' Errors end here in a message box, because callers cannot await an Async Sub.
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Erreur de chargement")
        End Try
    End Sub
End Module
