' Pushes local table rows and files to a sync server and pulls changed rows and files back over
' HTTP. Row and batch pushes and the row pull each build a fresh HttpClient through CreateClient,
' which adds the key header and a five-minute timeout. File upload and download use HttpWebRequest
' and add the same header themselves. Every call blocks until the server answers, and failures are
' written through SynchronisationManager.LogToFile. Every endpoint URL is BaseUrl followed
' directly by a script name and carries the caller's t value in its query.
Imports System.Net.Http
Imports System.Text
Imports Newtonsoft.Json
Imports System.IO
Imports System.Net


''' <summary>
''' Wraps every call to the sync server. Failures are logged and returned as False or Nothing,
''' never thrown to the caller.
''' </summary>
Public Class ApiHelper
    ' 🔐 Configuration serveur
    Public Shared ReadOnly BaseUrl As String = My.Settings.SyncServerUrl
    Public Shared ReadOnly ApiKey As String = "YOUR_API_KEY"

    ' 🎯 Fabrique un HttpClient avec timeout de 5 minutes
    Private Function CreateClient() As HttpClient
        ' A new client is made per call and disposed by the caller's Using block, so no connection
        ' state is kept between calls.
        Dim client As New HttpClient() With {.Timeout = TimeSpan.FromMinutes(5)}
        client.DefaultRequestHeaders.Clear()
        ' The header is set on the client, so every request it sends carries the key.
        client.DefaultRequestHeaders.Add("X-API-KEY", ApiKey)
        Return client
    End Function

    ' 📤 Envoi d’une seule ligne à l’API
    Public Function SendRowToAPI(tableName As String, values As Dictionary(Of String, Object), t As Long) As Boolean
        Try
            Using client = CreateClient()
                ' BaseUrl is joined with no separator, so it must end with a slash; the table name
                ' and t go into the query string and the row goes in the body.
                Dim url As String = $"{BaseUrl}sync_push.php?table={tableName}&t={t}"
                Dim jsonData As String = JsonConvert.SerializeObject(values)
                Dim content As New StringContent(jsonData, Encoding.UTF8, "application/json")
                ' Result blocks this thread until the response arrives; a timeout surfaces as an
                ' exception caught below.
                Dim response = client.PostAsync(url, content).Result
                ' A non-success status returns False without logging; only exceptions are logged.
                Return response.IsSuccessStatusCode
            End Using
        Catch ex As Exception
            SynchronisationManager.LogToFile($"❌ SendRowToAPI Exception: {ex.Message}")
            Return False
        End Try
    End Function

    ' 📥 Récupération des données modifiées depuis le serveur
    Public Function GetUpdatedRows(tableName As String, lastSync As DateTime, t As Long) As List(Of Dictionary(Of String, Object))
        Try
            Using client = CreateClient()
                ' The timestamp uses a 24-hour, 19-character format with a space and colons, and
                ' the key is sent in the query as well as in the header.
                Dim url As String = $"{BaseUrl}sync_get.php?table={tableName}&lastSync={lastSync:yyyy-MM-dd HH:mm:ss}&api_key={ApiKey}&t={t}"
                Dim response = client.GetAsync(url).Result
                ' A failed status falls through to Return Nothing without any log entry.
                If response.IsSuccessStatusCode Then
                    Dim jsonString = response.Content.ReadAsStringAsync().Result
                    ' Values typed as Object come back as Json.NET chooses, for example whole
                    ' numbers as Long and nested objects as JObject.
                    Return JsonConvert.DeserializeObject(Of List(Of Dictionary(Of String, Object)))(jsonString)
                End If
            End Using
        Catch ex As Exception
            ' On log l'erreur mais on ne bloque pas la synchro générale si possible
            SynchronisationManager.LogToFile($"❌ GetUpdatedRows Exception: {ex.Message}")
        End Try
        ' Reached on a failed status or an exception: Nothing tells the caller the pull failed.
        Return Nothing
    End Function

    ' 📎 Upload d’un fichier binaire
    Public Function UploadFile(filePath As String, t As Long) As Boolean
        Try
            ' A missing file is logged and returns False before any request is made.
            If Not File.Exists(filePath) Then
                SynchronisationManager.LogToFile($"⚠️ UploadFile: Fichier introuvable localement : {filePath}")
                Return False
            End If

            Dim fileName As String = Path.GetFileName(filePath)
            ' The tick count in hex makes the boundary differ between calls; the same string has
            ' to open the file part and close the body.
            Dim boundary As String = "---------------------------" & DateTime.Now.Ticks.ToString("x")

            Dim request As HttpWebRequest = CType(WebRequest.Create($"{BaseUrl}upload.php?t={t}"), HttpWebRequest)
            request.Method = "POST"
            request.ContentType = "multipart/form-data; boundary=" & boundary
            request.Headers.Add("X-API-KEY", ApiKey)
            request.KeepAlive = True

            ' The body is written in three steps: the part header, the raw file bytes, then the
            ' closing boundary.
            Using requestStream = request.GetRequestStream()
                ' En-tête du fichier
                Dim headerBuilder As New System.Text.StringBuilder()
                headerBuilder.Append("--").Append(boundary).Append(vbCrLf)
                ' Only the bare file name is sent, not the local folder, under the form field
                ' named file.
                headerBuilder.Append("Content-Disposition: form-data; name=""file""; filename=""").Append(fileName).Append("""").Append(vbCrLf)
                headerBuilder.Append("Content-Type: application/octet-stream").Append(vbCrLf).Append(vbCrLf)
                Dim headerBuffer() As Byte = Encoding.UTF8.GetBytes(headerBuilder.ToString())
                requestStream.Write(headerBuffer, 0, headerBuffer.Length)

                ' Contenu binaire (Streaming)
                Using fs As FileStream = File.OpenRead(filePath)
                    ' In VB the bound is the last index, so this buffer holds 8193 bytes.
                    Dim buffer(8192) As Byte
                    Dim bytesRead As Integer
                    ' Read returns 0 only at end of file, so an empty file sends just the header
                    ' and footer.
                    Do
                        bytesRead = fs.Read(buffer, 0, buffer.Length)
                        If bytesRead > 0 Then
                            requestStream.Write(buffer, 0, bytesRead)
                        End If
                    Loop While bytesRead > 0
                End Using

                ' Fin boundary
                Dim footerBuffer() As Byte = Encoding.UTF8.GetBytes(vbCrLf & "--" & boundary & "--" & vbCrLf)
                ' The leading CRLF ends the binary part, and the trailing double dash marks the
                ' last boundary.
                requestStream.Write(footerBuffer, 0, footerBuffer.Length)
            End Using

            ' GetResponse sends the request; an error status raises WebException and is handled in
            ' the catch below.
            Using response As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)
                ' Only 200 counts as success; another success status such as 201 falls through to
                ' the final Return False.
                If response.StatusCode = HttpStatusCode.OK Then
                    Return True
                End If
            End Using
        Catch ex As WebException
            ' The server's error body is logged when there is one; a failure with no response,
            ' such as a timeout, returns False unlogged.
            If ex.Response IsNot Nothing Then
                Using reader As New StreamReader(ex.Response.GetResponseStream())
                    SynchronisationManager.LogToFile($"❌ Erreur Serveur Upload ({filePath}): " & reader.ReadToEnd())
                End Using
            End If
            Return False
        Catch ex As Exception
            SynchronisationManager.LogToFile($"❌ Erreur Exception Upload ({filePath}): " & ex.Message)
            Return False
        End Try
        Return False
    End Function

    ' 📥 Téléchargement d’un fichier binaire
    Public Function DownloadFile(relativePath As String, localSavePath As String, t As Long) As Boolean
        Try
            ' Normalisation du chemin et encodage pour l'URL
            Dim sanitizedPath = relativePath.Replace("\", "/").TrimStart("/"c)
            Dim url As String = $"{BaseUrl}sync_file_download.php?path={Uri.EscapeDataString(sanitizedPath)}&t={t}"

            Dim request = CType(WebRequest.Create(url), HttpWebRequest)
            request.Headers.Add("X-API-KEY", ApiKey)
            ' This limit covers waiting for the response; reading the body is governed separately
            ' by ReadWriteTimeout.
            request.Timeout = 60000 ' 60 seconds timeout

            Using response = CType(request.GetResponse(), HttpWebResponse)
                If response.StatusCode = HttpStatusCode.OK Then
                    ' Assure que le répertoire de destination existe
                    Dim dir As String = Path.GetDirectoryName(localSavePath)
                    If Not Directory.Exists(dir) Then Directory.CreateDirectory(dir)

                    Using responseStream = response.GetResponseStream()
                        ' FileMode.Create overwrites any existing file at the save path.
                        Using outputStream As New FileStream(localSavePath, FileMode.Create, FileAccess.Write)
                            responseStream.CopyTo(outputStream)
                        End Using
                    End Using
                    Return True
                Else
                    ' Reached only for a non-200 success status, since error statuses throw
                    ' WebException.
                    SynchronisationManager.LogToFile($"❌ Download échec: HTTP {response.StatusCode} pour {sanitizedPath}")
                    Return False
                End If
            End Using
        Catch ex As WebException
            ' Gestion spécifique des erreurs Web (404, 500, etc.)
            SynchronisationManager.LogToFile($"❌ Download WebException ({relativePath}): {ex.Message}")
            Return False
        Catch ex As Exception
            SynchronisationManager.LogToFile($"❌ Download Exception ({relativePath}): {ex.Message}")
            Return False
        End Try
    End Function

    ' 📤 Envoi d’un batch de données
    Public Function SendBatchToAPI(tableName As String, batchValues As List(Of Dictionary(Of String, Object)), t As Long) As Boolean
        Try
            Using client = CreateClient()
                ' API Batch
                Dim url As String = $"{BaseUrl}sync_push_batch.php?table={tableName}&t={t}"
                ' The whole list is serialized as one JSON array and sent in a single request.
                Dim jsonData As String = JsonConvert.SerializeObject(batchValues)
                Dim content As New StringContent(jsonData, Encoding.UTF8, "application/json")

                ' Timeout de 5 min défini dans CreateClient
                Dim response = client.PostAsync(url, content).Result

                ' Gestion spécifique 429 (Too Many Requests)
                If response.StatusCode = CType(429, HttpStatusCode) Then
                    SynchronisationManager.LogToFile("⚠️ Serveur saturé (429), pause forcée.")
                    ' The five-second sleep blocks the calling thread before False is reported.
                    Threading.Thread.Sleep(5000) ' Pause de 5 secondes
                    Return False ' Échec temporaire
                End If

                ' Any other non-success status returns False without logging.
                Return response.IsSuccessStatusCode
            End Using
        Catch ex As Exception
            SynchronisationManager.LogToFile($"❌ SendBatchToAPI Exception: {ex.Message}")
            Return False
        End Try
    End Function

End Class
