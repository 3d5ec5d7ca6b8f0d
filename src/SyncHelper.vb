Imports System.Data.SQLite
Imports System.Collections.Generic
Imports System.Net.Http
Imports System.Net.Mail
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
''' <summary>
''' Shared helpers that add the synced flag to a table and reset it, so that rows are picked up by
''' the next push.
''' </summary>
Public Class SyncHelper
    Private Const BASE_URL As String = "https://sync.example/api/"
    Private Const API_KEY As String = "YOUR_API_KEY"

    ' Ajoute la colonne synced si elle n'existe pas
    Public Shared Sub AjouterColonneSynced(sqliteConn As SQLiteConnection, tableName As String)
        Try
            Using cmd As New SQLiteCommand($"PRAGMA table_info(`{tableName}`);", sqliteConn)
                Using reader = cmd.ExecuteReader()
                    While reader.Read()
                        If reader("name").ToString().ToLower() = "synced" Then Return
                    End While
                End Using
            End Using
            ' DEFAULT 0 gives every existing row synced=0, so the whole table counts as unsent on
            ' the next run.
            Using cmd As New SQLiteCommand($"ALTER TABLE `{tableName}` ADD COLUMN `synced` INTEGER DEFAULT 0;", sqliteConn)
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ' Marque les lignes modifiées (à appeler si tu veux forcer la resync d'une ligne)
    Public Shared Sub MarquerLignesModifiees(sqliteConn As SQLiteConnection, tableName As String, Optional ids As List(Of Object) = Nothing, Optional primaryKey As String = "id")
        Try
            Dim sql As String = ""
            ' A null or empty list resets the flag on every row of the table.
            If ids Is Nothing OrElse ids.Count = 0 Then
                ' Marquer toutes les lignes comme à synchroniser
                sql = $"UPDATE `{tableName}` SET synced=0"
                Using cmd As New SQLiteCommand(sql, sqliteConn)
                    cmd.ExecuteNonQuery()
                End Using
            Else
                ' One numbered placeholder per id, so three ids give IN (@id0,@id1,@id2).
                ' tableName and primaryKey are put into the SQL as text and must be real
                ' identifiers of that table.
                sql = $"UPDATE `{tableName}` SET synced=0 WHERE `{primaryKey}` IN ({String.Join(",", ids.Select(Function(id, i) $"@id{i}"))})"
                Using cmd As New SQLiteCommand(sql, sqliteConn)
                    For i = 0 To ids.Count - 1
                        cmd.Parameters.AddWithValue($"@id{i}", Convert.ToString(ids(i)))
                    Next
                    cmd.ExecuteNonQuery()
                End Using
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
