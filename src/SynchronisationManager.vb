Imports System.Data.SQLite
Imports System.IO
Imports System.Security.Cryptography
Imports System.Net
Imports System.Threading

''' <summary>
''' Runs one global sync. For each table it pushes rows flagged synced=0 and pulls the rows the
''' server reports as changed, then it uploads and downloads image files. All state is shared, so
''' the counters and the failure flag belong to whichever run is in progress.
''' </summary>
Public Class SynchronisationManager


    ''' <summary>
    ''' Folder under the roaming application data that holds the log and the last sync date. It is
    ''' created on demand before each write.
    ''' </summary>
    Private Shared ReadOnly AppDir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "QUAREVAN")
    Private Shared ReadOnly LogFilePath As String = Path.Combine(AppDir, "sync_log.txt")
    Private Shared ReadOnly LastSyncFile As String = Path.Combine(AppDir, "last_sync.txt")
    ''' <summary>
    ''' Rows and files handled so far, divided by totalLignes to drive the progress bar.
    ''' </summary>
    Private Shared lignesTraitees As Integer = 0
    ''' <summary>
    ''' Estimated work, set before the table loop and raised by each pull. CalculerTotalElements
    ''' never returns less than 1.
    ''' </summary>
    Private Shared totalLignes As Integer = 0
    ''' <summary>
    ''' Set when a table's pull returns Nothing or fails to commit, and read at the end to decide
    ''' whether the sync date moves forward.
    ''' </summary>
    Private Shared pullEchoue As Boolean = False
    Private Shared api As New ApiHelper()
    Private Shared ReadOnly cc As New CommandClass_()


    ''' <summary>
    ''' The order matters: load the date, connect, reset the counters, estimate, push then pull per
    ''' table, upload files, download files, and only then save the date. Any exception is only
    ''' logged, which leaves both the date and the bar as they were.
    ''' </summary>
    Public Shared Sub LancerSynchronisationAvecProgression(progressBar As Guna.UI2.WinForms.Guna2ProgressBar)
        Try

            LogToFile("===== DÉMARRAGE SYNCHRONISATION GLOBALE =====")


            Dim lastSyncTime As DateTime = ChargerDerniereSync()


            cc.Connect()
            Dim sqliteConn As SQLiteConnection = cc.GetSQLiteConnection()


            ' The counters are reset before the estimate so that a previous run's totals never
            ' enter the percentage.
            lignesTraitees = 0
            pullEchoue = False
            totalLignes = CalculerTotalElements(sqliteConn)

            LogToFile($"📊 Éléments estimés : {totalLignes}")
            UpdateProgressBar(progressBar, 0)

            Dim tables As List(Of String) = ObtenirListeTables(sqliteConn)

            ' --- SYNCHRONISATION DES TABLES (PULL & PUSH) ---
            For Each table In tables
                ' Push comes before pull within each table, so local changes are sent before the
                ' pull's INSERT OR REPLACE can replace rows with the same key.
                SyncTableViaAPI(table, sqliteConn, lastSyncTime, progressBar)
            Next

            ' --- SYNCHRONISATION DES FICHIERS (UPLOAD & DOWNLOAD) ---
            SyncFichiersUpload(progressBar)
            SyncFichiersDownload(sqliteConn, progressBar)

            ' A failed pull keeps the last sync date, so that its rows are asked for again next time.
            If Not pullEchoue Then SauvegarderDerniereSync(DateTime.UtcNow)
            UpdateProgressBar(progressBar, 100)
            LogToFile(If(pullEchoue, "⚠️ SYNCHRONISATION TERMINÉE, RÉCEPTION EN ÉCHEC (date de dernière synchro inchangée)", "✅ SYNCHRONISATION TERMINÉE AVEC SUCCÈS"))

        Catch ex As Exception
            ' Only the message is logged. The sync date is not saved, so the next run asks from
            ' the same date again.
            LogToFile("❌ ERREUR CRITIQUE : " & ex.Message)
        End Try
    End Sub

    Private Shared Sub SyncTableViaAPI(tableName As String, sqliteConn As SQLiteConnection, lastSync As DateTime, pb As Guna.UI2.WinForms.Guna2ProgressBar)
        Dim primaryKey = GetPrimaryKey(tableName, sqliteConn)
        If String.IsNullOrEmpty(primaryKey) Then Return

        ' Blob column names, used to encode values as Base64 on push and to decode them on pull.
        Dim blobCols = GetBlobColumns(tableName, sqliteConn)

        ' --- PHASE 1 : ENVOI (Push) ---
        Dim batch As New List(Of Dictionary(Of String, Object))
        Dim syncedIds As New List(Of Object)

        ' Only rows still flagged 0 are sent. TraiterEnvoiBatch sets them to 1 once the server
        ' accepts them.
        Using cmd As New SQLiteCommand($"SELECT * FROM `{tableName}` WHERE synced=0", sqliteConn)
            Using reader As SQLiteDataReader = cmd.ExecuteReader()
                While reader.Read()
                    Dim row As New Dictionary(Of String, Object)
                    For i = 0 To reader.FieldCount - 1
                        Dim colName = reader.GetName(i)
                        Dim val = reader.GetValue(i)
                        If blobCols.Contains(colName) AndAlso Not IsDBNull(val) Then
                            ' Raw bytes become Base64 text, while a NULL blob keeps its DBNull
                            ' value.
                            row(colName) = Convert.ToBase64String(CType(val, Byte()))
                        Else
                            row(colName) = val
                        End If
                    Next
                    batch.Add(row)
                    ' Ids are kept in the same order as the batch rows, so the flag update matches
                    ' exactly what was sent.
                    syncedIds.Add(reader(primaryKey))

                    ' A successful send clears both lists. A refused one keeps them, so the batch
                    ' grows and is sent again whole at 51 rows, then 52, and so on.
                    If batch.Count >= 50 Then
                        TraiterEnvoiBatch(tableName, batch, syncedIds, primaryKey, sqliteConn, pb)
                    End If
                End While
            End Using
        End Using

        ' Sends the leftover rows. For example, 120 unsynced rows go out as 50, 50, and then these
        ' 20, provided each send succeeds.
        If batch.Count > 0 Then TraiterEnvoiBatch(tableName, batch, syncedIds, primaryKey, sqliteConn, pb)

        ' --- PHASE 2 : RÉCEPTION (Pull) ---
        Try
            ' Nothing marks a failed pull, while an empty list only means nothing changed.
            Dim updates = api.GetUpdatedRows(tableName, lastSync, 0)
            If updates Is Nothing Then pullEchoue = True
            If updates IsNot Nothing AndAlso updates.Count > 0 Then
                totalLignes += updates.Count
                ' One transaction per table, so either every pulled row is applied or none is. The
                ' progress counter keeps its increments even after a rollback.
                Using trans = sqliteConn.BeginTransaction()
                    Try
                        For Each row In updates
                            UpsertLocalRow(tableName, row, blobCols, sqliteConn)
                            lignesTraitees += 1
                            UpdateProgressBar(pb)
                        Next
                        trans.Commit()
                    Catch ex As Exception
                        trans.Rollback()
                        pullEchoue = True
                        LogToFile($"❌ Erreur transaction Pull {tableName} : {ex.Message}")
                    End Try
                End Using
            End If
        Catch ex As Exception
            ' Errors raised by the request itself are logged here, and the run moves on to the
            ' next table.
            LogToFile($"⚠️ Erreur Pull sur {tableName} : {ex.Message}")
        End Try
    End Sub

    ''' <summary>
    ''' On success, marks every sent id as synced inside one transaction, counts the ids as
    ''' processed and empties the caller's lists, which are the same instances the push loop keeps
    ''' filling. On failure nothing changes.
    ''' </summary>
    Private Shared Sub TraiterEnvoiBatch(table As String, rows As List(Of Dictionary(Of String, Object)), ids As List(Of Object), pk As String, conn As SQLiteConnection, pb As Guna.UI2.WinForms.Guna2ProgressBar)
        If api.SendBatchToAPI(table, rows, 0) Then
            Using trans = conn.BeginTransaction
                For Each sid In ids
                    Using up As New SQLiteCommand($"UPDATE `{table}` SET synced=1 WHERE `{pk}`=@id", conn)
                        up.Parameters.AddWithValue("@id", sid)
                        ExecuteSQLiteWithRetry(up)
                    End Using
                    lignesTraitees += 1
                Next
                trans.Commit()
            End Using
            UpdateProgressBar(pb)
            rows.Clear() : ids.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Sends every file under the images folder, recursively, skipping any whose path and hash
    ''' already have an UPLOAD record. Only a successful upload is recorded, so a failed one is
    ''' tried again on the next run.
    ''' </summary>
    Public Shared Sub SyncFichiersUpload(pb As Guna.UI2.WinForms.Guna2ProgressBar)
        Dim root = CommandClass_.imagesFolder
        If Not Directory.Exists(root) Then Return

        Dim files = Directory.GetFiles(root, "*.*", SearchOption.AllDirectories)
        For Each localPath In files
            Try
                ' Path relative to the root with forward slashes: root C:\img and file
                ' C:\img\a\b.jpg give a/b.jpg.
                Dim relativePath = localPath.Substring(root.Length).TrimStart("\"c).Replace("\", "/")
                Dim fi As New FileInfo(localPath)
                ' Because the lookup uses the hash, an edited file at the same path is sent again.
                Dim hash = ComputeFileHash(localPath)

                ' Vérifie si déjà envoyé (direction=UPLOAD)
                If Not IsFileAlreadySynced(relativePath, hash, fi.Length, fi.LastWriteTime, "UPLOAD") Then
                    If api.UploadFile(localPath, 0) Then
                        MarkFileAsSynced(relativePath, hash, fi.Length, fi.LastWriteTime, "UPLOAD")
                        LogToFile("📤 Upload OK : " & relativePath)
                    End If
                End If
                ' An exception skips this increment, so that file is not counted.
                lignesTraitees += 1
                UpdateProgressBar(pb)
            Catch ex As Exception
                LogToFile($"⚠️ Erreur Upload {localPath} : {ex.Message}")
            End Try
        Next
    End Sub

    ''' <summary>
    ''' For each non-empty image_url in images_, fetches the file into the images folder unless it
    ''' is already there, and records it with direction DOWNLOAD.
    ''' </summary>
    Public Shared Sub SyncFichiersDownload(sqliteConn As SQLiteConnection, pb As Guna.UI2.WinForms.Guna2ProgressBar)
        Dim sql = "SELECT image_url FROM images_ WHERE image_url IS NOT NULL AND image_url <> ''"
        Using cmd As New SQLiteCommand(sql, sqliteConn)
            Using reader As SQLiteDataReader = cmd.ExecuteReader()
                While reader.Read()
                    Dim dbPath = reader("image_url").ToString()
                    ' The request path uses forward slashes and the local path uses backslashes,
                    ' so a\b.jpg is requested as a/b.jpg.
                    Dim apiPath = dbPath.Replace("\", "/")
                    ' Chemin local où on vérifie/enregistre le fichier
                    Dim localFullPath = Path.Combine(CommandClass_.imagesFolder, dbPath.Replace("/", "\"))

                    Try
                        ' Rejects stored paths that resolve outside the folder, such as ..\x.jpg,
                        ' or an absolute path, which Path.Combine returns unchanged.
                        If Not EstDansDossier(CommandClass_.imagesFolder, localFullPath) Then
                            LogToFile($"⚠️ Chemin ignoré (hors du dossier images) : {apiPath}")
                            lignesTraitees += 1
                            Continue While
                        End If

                        ' OPTIMISATION : Si le fichier existe déjà physiquement, on ne tente pas le DL
                        If File.Exists(localFullPath) Then
                            Dim fi As New FileInfo(localFullPath)
                            MarkFileAsSynced(dbPath, ComputeFileHash(localFullPath), fi.Length, fi.LastWriteTime, "DOWNLOAD")
                            lignesTraitees += 1
                            Continue While
                        End If

                        Dim dir = Path.GetDirectoryName(localFullPath)
                        If Not Directory.Exists(dir) Then Directory.CreateDirectory(dir)

                        ' A False result is neither recorded nor logged, so the file is tried
                        ' again on the next run.
                        If api.DownloadFile(apiPath, localFullPath, 0) Then
                            Dim fi As New FileInfo(localFullPath)
                            MarkFileAsSynced(dbPath, ComputeFileHash(localFullPath), fi.Length, fi.LastWriteTime, "DOWNLOAD")
                        End If
                    Catch ex As WebException
                        ' Only a 404 is treated as an orphan. Other web failures are logged as
                        ' errors.
                        Dim res = CType(ex.Response, HttpWebResponse)
                        If res IsNot Nothing AndAlso res.StatusCode = HttpStatusCode.NotFound Then
                            LogToFile($"ℹ️ Orphelin ignoré (404 sur serveur) : {apiPath}")
                        Else
                            LogToFile($"❌ Erreur Download ({apiPath}) : {ex.Message}")
                        End If
                    Catch ex As Exception
                        LogToFile($"⚠️ Erreur inattendue sur {apiPath} : {ex.Message}")
                    End Try

                    lignesTraitees += 1
                    UpdateProgressBar(pb)
                    Thread.Sleep(30) ' Laisse le temps au processeur de respirer
                End While
            End Using
        End Using
    End Sub

    ' --- Helpers Techniques ---

    Private Shared Function EstDansDossier(baseFolder As String, fullPath As String) As Boolean
        ' The base gets exactly one trailing separator, so C:\img does not match C:\images\x.jpg.
        ' An empty base means the current directory, and the match ignores case.
        Dim baseFull = Path.GetFullPath(If(String.IsNullOrEmpty(baseFolder), ".", baseFolder)).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
        Return Path.GetFullPath(fullPath).StartsWith(baseFull, StringComparison.OrdinalIgnoreCase)
    End Function

    Private Shared Sub UpsertLocalRow(table As String, row As Dictionary(Of String, Object), blobCols As HashSet(Of String), conn As SQLiteConnection)
        Dim cols As New List(Of String)
        Dim params As New List(Of String)
        For Each kv In row : cols.Add($"`{kv.Key}`") : params.Add($"@{kv.Key}") : Next
        cols.Add("`synced`") : params.Add("1")

        Dim sql = $"INSERT OR REPLACE INTO `{table}` ({String.Join(",", cols)}) VALUES ({String.Join(",", params)})"

        Using cmd As New SQLiteCommand(sql, conn)
            For Each kv In row
                ' Blob values arrive as Base64 text and are decoded back to bytes, while a null
                ' one is bound as it is.
                If blobCols.Contains(kv.Key) AndAlso kv.Value IsNot Nothing Then
                    cmd.Parameters.AddWithValue("@" & kv.Key, Convert.FromBase64String(kv.Value.ToString()))
                Else
                    cmd.Parameters.AddWithValue("@" & kv.Key, kv.Value)
                End If
            Next
            ExecuteSQLiteWithRetry(cmd)
        End Using
    End Sub

    ''' <summary>
    ''' Retries only errors whose message contains "locked", waiting 500, 1000, 2000 ms and so on,
    ''' so the default 8 tries can wait 127.5 s in all. After the last locked failure it returns
    ''' without throwing. Any other error propagates at once.
    ''' </summary>
    Public Shared Sub ExecuteSQLiteWithRetry(cmd As SQLiteCommand, Optional maxRetry As Integer = 8)
        Dim retry = 0 : Dim delayMs = 500
        While retry < maxRetry
            Try
                cmd.ExecuteNonQuery() : Exit While
            Catch ex As SQLiteException When ex.Message.ToLower().Contains("locked")
                retry += 1 : Thread.Sleep(delayMs) : delayMs *= 2
            End Try
        End While
    End Sub

    ''' <summary>
    ''' Returns the column flagged pk=1, which is the first column of the primary key, or "id" when
    ''' no column is flagged, so the result is never empty.
    ''' </summary>
    Private Shared Function GetPrimaryKey(tableName As String, conn As SQLiteConnection) As String
        Using cmd As New SQLiteCommand($"PRAGMA table_info(`{tableName}`);", conn)
            Using reader = cmd.ExecuteReader()
                While reader.Read()
                    If Convert.ToInt32(reader("pk")) = 1 Then Return reader("name").ToString()
                End While
            End Using
        End Using
        Return "id"
    End Function

    Private Shared Function GetBlobColumns(tableName As String, conn As SQLiteConnection) As HashSet(Of String)
        Dim cols As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Using cmd As New SQLiteCommand($"PRAGMA table_info(`{tableName}`);", conn)
            Using reader = cmd.ExecuteReader()
                While reader.Read()
                    If reader("type").ToString().ToUpper().Contains("BLOB") Then cols.Add(reader("name").ToString())
                End While
            End Using
        End Using
        Return cols
    End Function

    ''' <summary>
    ''' Returns the lowercase hex SHA-1 of the file, 40 characters long, or an empty string when the
    ''' file can't be read.
    ''' </summary>
    Public Shared Function ComputeFileHash(path As String) As String
        Try
            Using sha As SHA1 = SHA1.Create()
                Using stream As FileStream = File.OpenRead(path)
                    Return BitConverter.ToString(sha.ComputeHash(stream)).Replace("-", "").ToLower()
                End Using
            End Using
        Catch
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' The query matches path, hash and direction only. size and lastModified are accepted but not
    ''' compared.
    ''' </summary>
    Public Shared Function IsFileAlreadySynced(relativePath As String, hash As String, size As Long, lastModified As DateTime, direction As String) As Boolean
        Dim sql = "SELECT COUNT(*) FROM file_synced WHERE file_path=@path AND file_hash=@hash AND direction=@dir"
        Using cmd As New SQLiteCommand(sql, cc.GetSQLiteConnection)
            cmd.Parameters.AddWithValue("@path", relativePath)
            cmd.Parameters.AddWithValue("@hash", hash)
            cmd.Parameters.AddWithValue("@dir", direction)
            Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
        End Using
    End Function

    Public Shared Sub MarkFileAsSynced(relativePath As String, hash As String, size As Long, lastModified As DateTime, direction As String)
        Dim sql = "INSERT OR REPLACE INTO file_synced (file_path, file_hash, file_size, last_modified, last_sync, direction) VALUES (@path, @hash, @size, @lm, @sync, @dir)"
        Using cmd As New SQLiteCommand(sql, cc.GetSQLiteConnection)
            cmd.Parameters.AddWithValue("@path", relativePath)
            cmd.Parameters.AddWithValue("@hash", hash)
            cmd.Parameters.AddWithValue("@size", size)
            cmd.Parameters.AddWithValue("@lm", lastModified)
            ' last_sync is stored in local time, while the table sync date is saved in UTC.
            cmd.Parameters.AddWithValue("@sync", DateTime.Now)
            cmd.Parameters.AddWithValue("@dir", direction)
            ExecuteSQLiteWithRetry(cmd)
        End Using
    End Sub

    ''' <summary>
    ''' Runs on the UI thread through Invoke and does nothing when pb is Nothing. -1 means the value
    ''' is computed from the counters: 37 of 120 gives 30.83, which CInt rounds to 31, capped at
    ''' 100.
    ''' </summary>
    Private Shared Sub UpdateProgressBar(pb As Guna.UI2.WinForms.Guna2ProgressBar, Optional forceValue As Integer = -1)
        pb?.Invoke(Sub()
                       pb.Value = If(forceValue <> -1, forceValue, Math.Min(100, CInt(lignesTraitees / totalLignes * 100)))
                       pb.Refresh()
                   End Sub)
    End Sub

    ''' <summary>
    ''' Sums the unsynced rows of all listed tables, the files in the images folder and the
    ''' non-empty image_url rows. Every listed table needs a synced column or its query fails. A
    ''' total of zero becomes 1 so that the progress calculation never divides by zero.
    ''' </summary>
    Private Shared Function CalculerTotalElements(conn As SQLiteConnection) As Integer
        Dim total As Integer = 0
        For Each t In ObtenirListeTables(conn)
            Using cmd As New SQLiteCommand($"SELECT COUNT(*) FROM `{t}` WHERE synced=0", conn)
                total += Convert.ToInt32(cmd.ExecuteScalar())
            End Using
        Next
        If Directory.Exists(CommandClass_.imagesFolder) Then total += Directory.GetFiles(CommandClass_.imagesFolder, "*.*", SearchOption.AllDirectories).Length
        Using cmd As New SQLiteCommand("SELECT COUNT(*) FROM images_ WHERE image_url IS NOT NULL AND image_url <> ''", conn)
            total += Convert.ToInt32(cmd.ExecuteScalar())
        End Using
        Return If(total = 0, 1, total)
    End Function

    ''' <summary>
    ''' Returns every user table except the internal sqlite_ tables and file_synced. Each returned
    ''' table is both pushed and pulled.
    ''' </summary>
    Public Shared Function ObtenirListeTables(sqliteConn As SQLiteConnection) As List(Of String)
        Dim tables As New List(Of String)
        ' La table file_synced ne doit pas être synchronisée
        Using cmd As New SQLiteCommand("SELECT name FROM sqlite_master WHERE type='table' AND name NOT LIKE 'sqlite_%' AND name <> 'file_synced';", sqliteConn)
            Using reader As SQLiteDataReader = cmd.ExecuteReader
                While reader.Read
                    tables.Add(reader.GetString(0))
                End While
            End Using
        End Using
        Return tables
    End Function

    Private Shared Function ChargerDerniereSync() As DateTime
        Try
            Dim ds As DateTime
            ' The stored text carries no time zone, so it is marked as UTC to match how it was
            ' written.
            If File.Exists(LastSyncFile) AndAlso DateTime.TryParse(File.ReadAllText(LastSyncFile), ds) Then Return DateTime.SpecifyKind(ds, DateTimeKind.Utc)
        Catch : End Try
        Return DateTime.MinValue
    End Function

    Private Shared Sub SauvegarderDerniereSync(dt As DateTime)
        Try
            If Not Directory.Exists(AppDir) Then Directory.CreateDirectory(AppDir)
            ' Saved to the second in UTC.
            File.WriteAllText(LastSyncFile, dt.ToUniversalTime().ToString("yyyy-MM-dd HH:mm:ss"))
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Errors are swallowed so that logging never interrupts a sync. Timestamps are written in
    ''' local time.
    ''' </summary>
    Public Shared Sub LogToFile(message As String)
        Try
            If Not Directory.Exists(AppDir) Then Directory.CreateDirectory(AppDir)
            File.AppendAllText(LogFilePath, $"{DateTime.Now:G} | {message}{Environment.NewLine}")
        Catch : End Try
    End Sub
End Class
