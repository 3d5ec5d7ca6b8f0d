Imports System.Data.SQLite
''' <summary>
''' Writes the permission flags of one user for a given idbar.
''' </summary>
Public Class Previlege
    Dim cc As CommandClass_ = New CommandClass_()

    ''' <summary>
    ''' Rewrites every flag of the non-deleted Previlege row that matches both iduser and idbar,
    ''' stamps updated_at and resets synced to 0 so that the next sync pushes the change. No row is
    ''' inserted when none matches. The outcome is shown in a message box that blocks until it is
    ''' dismissed.
    ''' </summary>
    Public Sub previleger(iduser As String,
                          Enrollement As Boolean,
                          Biometrie As Boolean,
                          Vote As Boolean,
                          finance As Boolean,
                          communication As Boolean,
                          Rapport As Boolean,
                          Parametres As Boolean,
                          Enregistrement As Boolean,
                          Cartes As Boolean,
                          rapport_Enrol As Boolean,
                          Election As Boolean,
                          Candidature As Boolean,
                          Resultat_Stat As Boolean,
                          Procuration As Boolean,
                          Quorum As Boolean,
                          idbar As String)

        cc.Connect()

        ' SQLite's CURRENT_TIMESTAMP gives UTC text for updated_at.
        Dim sqlUpdate As String =
            "UPDATE Previlege
                         SET Enrollement=@Enrollement,
                             Biometrie=@Biometrie,
                             Vote=@Vote,
                             finance=@finance,
                             communication=@communication,
                             Rapport=@Rapport,
                             Parametres=@Parametres,
                             Enregistrement=@Enregistrement,
                             Cartes=@Cartes, 
                             rapport_Enrol=@rapport_Enrol, 
                             Election=@Election,
                             Candidature=@Candidature, 
                             Resultat_Stat=@Resultat_Stat,
                             Procuration=@Procuration,
                             Quorum=@Quorum,
                             updated_at=CURRENT_TIMESTAMP,
                             synced=0
                         WHERE IdUser=@IdUser
                           AND idbar=@idbar
                           AND is_deleted=0"

        ' The command runs on the shared CommandClass_.con.
        Using cmd As New SQLiteCommand(sqlUpdate, CommandClass_.con)
            With cmd.Parameters
                ' Only these two values select the row; every other parameter is a new value.
                .AddWithValue("@IdUser", iduser)
                .AddWithValue("@idbar", idbar)
                ' Every flag is overwritten, so a caller must pass the current value of any flag
                ' it means to keep.
                .AddWithValue("@Enrollement", Enrollement)
                .AddWithValue("@Biometrie", Biometrie)
                .AddWithValue("@Vote", Vote)
                .AddWithValue("@finance", finance)
                .AddWithValue("@communication", communication)
                .AddWithValue("@Rapport", Rapport)
                .AddWithValue("@Parametres", Parametres)
                .AddWithValue("@Enregistrement", Enregistrement)
                .AddWithValue("@Cartes", Cartes)
                .AddWithValue("@rapport_Enrol", rapport_Enrol)
                .AddWithValue("@Election", Election)
                .AddWithValue("@Candidature", Candidature)
                .AddWithValue("@Resultat_Stat", Resultat_Stat)
                .AddWithValue("@Procuration", Procuration)
                .AddWithValue("@Quorum", Quorum)
            End With

            ' The count includes every matching row, so duplicates for one user and idbar are all
            ' updated. Zero means no match, for example when the row has is_deleted set to a
            ' non-zero value.
            If cmd.ExecuteNonQuery() > 0 Then
                MsgBox("Mise à jour effectuée", vbInformation + vbOKOnly, "Mise à jour")
            Else
                MsgBox("Aucune ligne mise à jour", vbExclamation + vbOKOnly, "Mise à jour")
            End If
        End Using
    End Sub
End Class
