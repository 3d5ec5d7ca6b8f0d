' Stand-in for the maker's web servers that QUAREVAN calls: the sync server (sync_push_batch.php,
' sync_push.php, sync_get.php, upload.php, sync_file_download.php, nettoyeur_images.php), the vote
' pages (stat_vote_client.php, stat_vote.php), the subscription portal (api_v3.php,
' sync_activation.php: a licence server, which this stand-in always refuses) and the connectivity
' check (a GET of "/"): a plain stand-in written for this project.
' Requests are dispatched on the last segment of the path, so any base path (/barreau/, /api/) works.
' photo.php is this stand-in's own: the photo URLs that stat_vote_client.php hands out, which the
' form fetches with no key.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.Json
Imports System.Text.Json.Nodes

''' <summary>
''' Handle runs on a thread-pool worker for each request. It picks an endpoint from the last path
''' segment and checks either the X-API-KEY header or a token query parameter. Every answer goes
''' through Fail, SendJson, SendText or SendBytes, and SendBytes closes the response. Rows and files
''' live in the Store given to the constructor: the push endpoints upsert rows, sync_get returns a
''' table's rows since a UTC time, upload.php parses the multipart body by hand, and the cleanup
''' deletes each stored file that no live images_ row names. The vote results and the vote page both
''' count through CountVotes, while photo.php serves the file that a candidature's photo row names.
''' An exception in a handler is answered with a 500 if the response can still be written.
''' </summary>
Public Class HttpApi
    ' What the client sends: ApiHelper.ApiKey in the X-API-KEY header, the cleanup token of
    ' SyncManager.NettoyerServeurAutomatique and the token of FrmStat_Vote_direct.ChargerVotes.
    Private Const ApiKey As String = "YOUR_API_KEY"
    Private Const CleanupToken As String = "YOUR_CLEANUP_TOKEN"
    Private Const StatToken As String = "VOTRE_JETON_API"

    Private ReadOnly store As Store

    Public Sub New(store As Store)
        Me.store = store
    End Sub

    Public Sub Handle(ctx As HttpListenerContext)
        Try
            Dim path = ctx.Request.Url.AbsolutePath
            Dim name = path.Substring(path.LastIndexOf("/"c) + 1)
            Dim q = ParseQuery(ctx.Request.RawUrl)
            Select Case name
                Case ""
                    SendText(ctx, 200, "text/plain", "OK")
                Case "sync_push_batch.php"
                    If PostWithKey(ctx) Then PushRows(ctx, q, True)
                Case "sync_push.php"
                    If PostWithKey(ctx) Then PushRows(ctx, q, False)
                Case "sync_get.php"
                    If KeyOk(ctx) Then GetRows(ctx, q)
                Case "upload.php"
                    If PostWithKey(ctx) Then Upload(ctx)
                Case "sync_file_download.php"
                    If KeyOk(ctx) Then Download(ctx, Store.FileNameOf(Param(q, "path")))
                Case "nettoyeur_images.php"
                    If Param(q, "token") <> CleanupToken Then
                        Fail(ctx, 401, "bad token")
                    Else
                        CleanFiles(ctx)
                    End If
                Case "stat_vote_client.php"
                    If Param(q, "token") <> StatToken Then
                        Fail(ctx, 401, "bad token")
                    Else
                        VoteResults(ctx, q)
                    End If
                Case "stat_vote.php"
                    VotePage(ctx, q)
                Case "photo.php"
                    CandidatePhoto(ctx, Param(q, "idcandidature"))
                Case "api_v3.php", "sync_activation.php"
                    Fail(ctx, 403, "licence server stand-in: no subscription is granted here")
                Case Else
                    Fail(ctx, 404, "unknown endpoint " & name)
            End Select
        Catch ex As Exception
            Try
                Fail(ctx, 500, ex.Message)
            Catch
            End Try
        End Try
    End Sub

    ' --- Rows ---

    ' sync_push_batch.php?table=T: a JSON array of rows; sync_push.php?table=T: one row object.
    Private Sub PushRows(ctx As HttpListenerContext, q As Dictionary(Of String, String), batch As Boolean)
        Dim table = Param(q, "table")
        If Not Store.IsKnownTable(table) Then Fail(ctx, 400, "unknown table") : Return
        Dim body As JsonNode
        Try
            body = JsonNode.Parse(ReadBody(ctx), Store.NodeOptions)
        Catch ex As JsonException
            Fail(ctx, 400, "invalid JSON") : Return
        End Try
        Dim rows As New List(Of JsonObject)
        If batch AndAlso TypeOf body Is JsonArray Then
            For Each item In body.AsArray()
                If Not TypeOf item Is JsonObject Then Fail(ctx, 400, "each row must be an object") : Return
                rows.Add(item.AsObject())
            Next
        ElseIf Not batch AndAlso TypeOf body Is JsonObject Then
            rows.Add(body.AsObject())
        Else
            Fail(ctx, 400, If(batch, "a JSON array of rows is expected", "a JSON row object is expected")) : Return
        End If
        Dim keys = store.Upsert(table, rows)
        Dim ids As New JsonArray()
        For Each k In keys : ids.Add(k) : Next
        SendJson(ctx, 200, New JsonObject From {{"success", True}, {"table", table}, {"count", keys.Count}, {"ids", ids}})
    End Sub

    ' sync_get.php?table=T&lastSync=yyyy-MM-dd HH:mm:ss (UTC, as ApiHelper.GetUpdatedRows formats it).
    Private Sub GetRows(ctx As HttpListenerContext, q As Dictionary(Of String, String))
        Dim table = Param(q, "table")
        If Not Store.IsKnownTable(table) Then Fail(ctx, 400, "unknown table") : Return
        Dim since As DateTime
        If Not DateTime.TryParseExact(Param(q, "lastSync"), "yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture,
                                      Globalization.DateTimeStyles.AssumeUniversal Or Globalization.DateTimeStyles.AdjustToUniversal, since) Then
            Fail(ctx, 400, "lastSync must be yyyy-MM-dd HH:mm:ss") : Return
        End If
        ' lastSync has whole seconds: a row received within that same second is sent (again) rather
        ' than lost; the client's INSERT OR REPLACE makes a repeat harmless.
        Dim arr As New JsonArray()
        For Each r In store.RowsSince(table, since) : arr.Add(r) : Next
        SendJson(ctx, 200, arr)
    End Sub

    ' --- Files ---

    ' upload.php: multipart/form-data with one part named "file"; kept under its file name.
    Private Sub Upload(ctx As HttpListenerContext)
        Dim ct = If(ctx.Request.ContentType, "")
        Dim i = ct.IndexOf("boundary=", StringComparison.OrdinalIgnoreCase)
        If Not ct.StartsWith("multipart/form-data", StringComparison.OrdinalIgnoreCase) OrElse i < 0 Then
            Fail(ctx, 400, "multipart/form-data expected") : Return
        End If
        Dim boundary = ct.Substring(i + 9).Split(";"c)(0).Trim().Trim(""""c)
        Dim body As Byte()
        Using ms As New MemoryStream()
            ctx.Request.InputStream.CopyTo(ms)
            body = ms.ToArray()
        End Using
        Dim delim = Encoding.ASCII.GetBytes("--" & boundary)
        Dim pos = IndexOf(body, delim, 0)
        While pos >= 0
            Dim headStart = pos + delim.Length
            If headStart + 2 <= body.Length AndAlso body(headStart) = AscW("-"c) AndAlso body(headStart + 1) = AscW("-"c) Then Exit While
            Dim headEnd = IndexOf(body, Encoding.ASCII.GetBytes(vbCrLf & vbCrLf), headStart)
            If headEnd < 0 Then Exit While
            Dim head = Encoding.UTF8.GetString(body, headStart, headEnd - headStart)
            Dim dataStart = headEnd + 4
            Dim nextPos = IndexOf(body, Encoding.ASCII.GetBytes(vbCrLf & "--" & boundary), dataStart)
            If nextPos < 0 Then Exit While
            Dim m = RegularExpressions.Regex.Match(head, "name=""([^""]*)""(?:.*?filename=""([^""]*)"")?", RegularExpressions.RegexOptions.IgnoreCase)
            If m.Success AndAlso m.Groups(1).Value = "file" Then
                Dim name = Store.FileNameOf(m.Groups(2).Value)
                If name Is Nothing Then Fail(ctx, 400, "no file name") : Return
                Dim data(nextPos - dataStart - 1) As Byte
                Array.Copy(body, dataStart, data, 0, data.Length)
                store.SaveFile(name, data)
                SendJson(ctx, 200, New JsonObject From {{"success", True}, {"file", name}, {"size", data.Length}})
                Return
            End If
            pos = nextPos + 2
        End While
        Fail(ctx, 400, "no part named file")
    End Sub

    Private Sub Download(ctx As HttpListenerContext, name As String)
        If name Is Nothing OrElse Not File.Exists(store.FilePath(name)) Then Fail(ctx, 404, "no such file") : Return
        SendBytes(ctx, 200, "application/octet-stream", File.ReadAllBytes(store.FilePath(name)))
    End Sub

    ' nettoyeur_images.php: removes the stored files that no live images_ row names in image_url
    ' (the one column of images_ that holds a file path).
    Private Sub CleanFiles(ctx As HttpListenerContext)
        Dim named As New HashSet(Of String)(StringComparer.Ordinal)
        For Each r In store.Rows("images_")
            If Not Store.IsDeleted(r) Then
                Dim n = Store.FileNameOf(Store.Str(r, "image_url"))
                If n IsNot Nothing Then named.Add(n)
            End If
        Next
        Dim removed As New JsonArray()
        For Each f In Directory.GetFiles(store.FilesDir)
            Dim n = Path.GetFileName(f)
            If Not named.Contains(n) Then
                File.Delete(f)
                removed.Add(n)
            End If
        Next
        SendJson(ctx, 200, New JsonObject From {{"success", True}, {"removed", removed}})
    End Sub

    ' --- Votes ---

    Private Class Result
        Public Id As Integer
        Public IdCandidature As String
        Public Nom As String
        Public Numero As String
        Public Votes As Integer
        Public HasPhoto As Boolean
    End Class

    ' Counts, for one election type (and one bar when idbar is given), the live votes of each live
    ' candidature: candidature.idcandidat names the avocat, vote.idcandidature the candidature. The
    ' client reads "id" as an Integer and keys its photo cache on it, while idcandidature is hex
    ' text, so id is the candidature's place in the server's table (stable across refreshes).
    Private Function CountVotes(typeElec As String, idbar As String) As List(Of Result)
        Dim avocats As New Dictionary(Of String, JsonObject)
        For Each a In store.Rows("avocat")
            Dim k = Store.Str(a, "idavocat")
            If k IsNot Nothing Then avocats(k) = a
        Next
        Dim votes = store.Rows("vote").Where(Function(v) Not Store.IsDeleted(v)).ToList()
        Dim photos = store.Rows("images_").Where(Function(r) Not Store.IsDeleted(r) AndAlso
                                                     Store.Str(r, "entity_type") = "candidature" AndAlso
                                                     Store.Str(r, "image_type") = "photo").
                                           Select(Function(r) Store.Str(r, "entity_id")).ToHashSet()
        Dim list As New List(Of Result)
        Dim place = 0
        For Each c In store.Rows("candidature")
            place += 1
            If Store.IsDeleted(c) OrElse Not SameText(Store.Str(c, "Type_elec"), typeElec) Then Continue For
            If Not String.IsNullOrEmpty(idbar) AndAlso Not SameText(Store.Str(c, "Idbar"), idbar) Then Continue For
            Dim idc = Store.Str(c, "idcandidature")
            Dim idcandidat = Store.Str(c, "idcandidat")
            Dim nom = idcandidat
            Dim a As JsonObject = Nothing
            If idcandidat IsNot Nothing AndAlso avocats.TryGetValue(idcandidat, a) Then
                nom = String.Join(" ", {Store.Str(a, "Nom"), Store.Str(a, "Postnom"), Store.Str(a, "Prenom")}.
                                      Where(Function(s) Not String.IsNullOrWhiteSpace(s)))
            End If
            list.Add(New Result With {
                .Id = place, .IdCandidature = idc, .Nom = nom, .Numero = Store.Str(c, "Numero_candidat"),
                .Votes = votes.Where(Function(v) Store.Str(v, "idcandidature") = idc).Count(),
                .HasPhoto = photos.Contains(idc)})
        Next
        Return list.OrderByDescending(Function(r) r.Votes).ThenBy(Function(r) r.Numero).ToList()
    End Function

    ' stat_vote_client.php?Type_elec=...&token=...: {"success":true,"data":[{id,nom,numero,votes,photo}]},
    ' photo being a URL the form fetches with no key (photo.php), or "" when there is none.
    Private Sub VoteResults(ctx As HttpListenerContext, q As Dictionary(Of String, String))
        Dim typeElec = Param(q, "Type_elec")
        If String.IsNullOrEmpty(typeElec) Then Fail(ctx, 400, "Type_elec is required") : Return
        Dim baseUrl = ctx.Request.Url.GetLeftPart(UriPartial.Path)
        baseUrl = baseUrl.Substring(0, baseUrl.LastIndexOf("/"c) + 1)
        Dim data As New JsonArray()
        For Each r In CountVotes(typeElec, Param(q, "idbar"))
            data.Add(New JsonObject From {
                {"id", r.Id}, {"nom", r.Nom}, {"numero", r.Numero}, {"votes", r.Votes},
                {"photo", If(r.HasPhoto, baseUrl & "photo.php?idcandidature=" & Uri.EscapeDataString(r.IdCandidature), "")}})
        Next
        SendJson(ctx, 200, New JsonObject From {{"success", True}, {"data", data}})
    End Sub

    ' stat_vote.php?Type_elec=...&idbar=...: the page the browser opens (and the QR code shares).
    Private Sub VotePage(ctx As HttpListenerContext, q As Dictionary(Of String, String))
        Dim typeElec = If(Param(q, "Type_elec"), "")
        Dim rows = CountVotes(typeElec, Param(q, "idbar"))
        Dim h As New StringBuilder()
        Dim title = "Résultats en direct – " & WebUtility.HtmlEncode(typeElec)
        h.Append("<!DOCTYPE html><html><head><meta charset=""utf-8""><meta http-equiv=""refresh"" content=""20"">")
        h.Append("<title>").Append(title).Append("</title></head><body><h1>").Append(title).Append("</h1>")
        h.Append("<table border=""1""><tr><th>N°</th><th>Candidat</th><th>Voix</th></tr>")
        For Each r In rows
            h.Append("<tr><td>").Append(WebUtility.HtmlEncode(r.Numero)).Append("</td><td>").
              Append(WebUtility.HtmlEncode(r.Nom)).Append("</td><td>").Append(r.Votes).Append("</td></tr>")
        Next
        h.Append("</table><p>Total des voix : ").Append(rows.Sum(Function(r) r.Votes)).Append("</p></body></html>")
        SendText(ctx, 200, "text/html; charset=utf-8", h.ToString())
    End Sub

    ' photo.php?idcandidature=...: the file that the candidature's live images_ "photo" row names.
    Private Sub CandidatePhoto(ctx As HttpListenerContext, idc As String)
        Dim row = store.Rows("images_").FirstOrDefault(Function(r) Not Store.IsDeleted(r) AndAlso
                                                           Store.Str(r, "entity_type") = "candidature" AndAlso
                                                           Store.Str(r, "image_type") = "photo" AndAlso
                                                           Store.Str(r, "entity_id") = idc)
        Download(ctx, If(row Is Nothing, Nothing, Store.FileNameOf(Store.Str(row, "image_url"))))
    End Sub

    ' --- Helpers ---

    Private Shared Function SameText(a As String, b As String) As Boolean
        Return String.Equals(If(a, "").Trim(), If(b, "").Trim(), StringComparison.OrdinalIgnoreCase)
    End Function

    Private Function KeyOk(ctx As HttpListenerContext) As Boolean
        If ctx.Request.Headers("X-API-KEY") = ApiKey Then Return True
        Fail(ctx, 401, "missing or wrong X-API-KEY")
        Return False
    End Function

    Private Function PostWithKey(ctx As HttpListenerContext) As Boolean
        If ctx.Request.HttpMethod <> "POST" Then Fail(ctx, 405, "POST expected") : Return False
        Return KeyOk(ctx)
    End Function

    ' The query of the raw URL, decoded ("+" and %XX), so both UrlEncode and EscapeDataString work.
    Private Shared Function ParseQuery(rawUrl As String) As Dictionary(Of String, String)
        Dim q As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim i = rawUrl.IndexOf("?"c)
        If i < 0 Then Return q
        For Each pair In rawUrl.Substring(i + 1).Split("&"c)
            If pair = "" Then Continue For
            Dim eq = pair.IndexOf("="c)
            Dim k = If(eq < 0, pair, pair.Substring(0, eq))
            Dim v = If(eq < 0, "", pair.Substring(eq + 1))
            q(Uri.UnescapeDataString(k.Replace("+"c, " "c))) = Uri.UnescapeDataString(v.Replace("+"c, " "c))
        Next
        Return q
    End Function

    Private Shared Function Param(q As Dictionary(Of String, String), name As String) As String
        Dim v As String = Nothing
        q.TryGetValue(name, v)
        Return v
    End Function

    Private Shared Function ReadBody(ctx As HttpListenerContext) As String
        Using r As New StreamReader(ctx.Request.InputStream, Encoding.UTF8)
            Return r.ReadToEnd()
        End Using
    End Function

    Private Shared Function IndexOf(hay As Byte(), needle As Byte(), start As Integer) As Integer
        For i = start To hay.Length - needle.Length
            Dim j = 0
            While j < needle.Length AndAlso hay(i + j) = needle(j)
                j += 1
            End While
            If j = needle.Length Then Return i
        Next
        Return -1
    End Function

    Private Shared Sub Fail(ctx As HttpListenerContext, status As Integer, message As String)
        SendJson(ctx, status, New JsonObject From {{"success", False}, {"error", message}})
    End Sub

    Private Shared Sub SendJson(ctx As HttpListenerContext, status As Integer, body As JsonNode)
        SendText(ctx, status, "application/json; charset=utf-8", body.ToJsonString(Store.WriteOptions))
    End Sub

    Private Shared Sub SendText(ctx As HttpListenerContext, status As Integer, contentType As String, text As String)
        SendBytes(ctx, status, contentType, Encoding.UTF8.GetBytes(text))
    End Sub

    Private Shared Sub SendBytes(ctx As HttpListenerContext, status As Integer, contentType As String, data As Byte())
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = contentType
        ctx.Response.ContentLength64 = data.Length
        ctx.Response.OutputStream.Write(data, 0, data.Length)
        ctx.Response.Close()
    End Sub
End Class
