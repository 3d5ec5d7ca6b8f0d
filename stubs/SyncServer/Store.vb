' Stand-in for the storage of the maker's sync server (its database of synced rows and its folder of
' uploaded files): a plain stand-in written for this project.
' Rows: one JSON file per table, <data>/tables/<table>.json, an array of {"received", "row"} in the
' order the rows first came; files: <data>/files/<file name>.
Imports System.IO
Imports System.Text.Json
Imports System.Text.Json.Nodes

Public Class Store
    ' The key column of each table. The client tables' keys come from their CREATE TABLE statements
    ' (QUAREVAN CommandClass_.GetCreateScriptList); each is the table's first column there, but a map
    ' is used because notification, a table only the server has, sends no key and its first field is
    ' idbar: the server gives each notification an idnotification.
    Private Shared ReadOnly Keys As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"avocat", "idavocat"}, {"fp_avocat", "idfp"}, {"document", "iddoc"}, {"check_pw", "idutilisateur"},
        {"procuration", "idprocuration"}, {"procuration_count", "idprocuration"}, {"quorum", "idquorum"},
        {"candidature", "idcandidature"}, {"vote", "idvote"}, {"abonnement", "idbar"}, {"images_", "idimage"},
        {"session", "idsession"}, {"echeance", "idecheance"}, {"finance", "idfinance"},
        {"applicat", "idapplicat"}, {"previlege", "iduser"}, {"previlege_user", "iduser"},
        {"barreau", "idbar"}, {"users", "iduser"}, {"utilisateur", "idutilisateur"}, {"effectif", "idbar"},
        {"trace_users", "idtrace"}, {"trace", "idtrace"}, {"notification", "idnotification"}}

    ' SQLite column names ignore case, so the stored rows do too.
    Public Shared ReadOnly NodeOptions As New JsonNodeOptions With {.PropertyNameCaseInsensitive = True}
    ' Text written out as it came (é, not \u00E9), in the stored files and in the replies.
    Public Shared ReadOnly WriteOptions As New JsonSerializerOptions With {.Encoder = System.Text.Encodings.Web.JavaScriptEncoder.UnsafeRelaxedJsonEscaping}

    Private Class Entry
        Public Received As DateTime
        Public Row As JsonObject
    End Class

    Private ReadOnly tablesDir As String
    Public ReadOnly FilesDir As String
    Private ReadOnly tables As New Dictionary(Of String, List(Of Entry))(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly gate As New Object()

    Public Sub New(dataDir As String)
        tablesDir = Path.Combine(dataDir, "tables")
        FilesDir = Path.Combine(dataDir, "files")
        Directory.CreateDirectory(tablesDir)
        Directory.CreateDirectory(FilesDir)
        For Each f In Directory.GetFiles(tablesDir, "*.json")
            Dim list As New List(Of Entry)
            For Each item In JsonNode.Parse(File.ReadAllText(f), NodeOptions).AsArray()
                list.Add(New Entry With {
                    .Received = DateTime.Parse(item("received").GetValue(Of String)(), Globalization.CultureInfo.InvariantCulture,
                                               Globalization.DateTimeStyles.AdjustToUniversal),
                    .Row = JsonNode.Parse(item("row").ToJsonString(), NodeOptions).AsObject()})
            Next
            tables(Path.GetFileNameWithoutExtension(f)) = list
        Next
    End Sub

    Public Shared Function IsKnownTable(table As String) As Boolean
        Return table IsNot Nothing AndAlso Keys.ContainsKey(table)
    End Function

    ' A field as text: strings as they are, other values as their JSON, Nothing when absent or null.
    Public Shared Function Str(row As JsonObject, column As String) As String
        Dim node As JsonNode = Nothing
        If Not row.TryGetPropertyValue(column, node) OrElse node Is Nothing Then Return Nothing
        If node.GetValueKind() = JsonValueKind.String Then Return node.GetValue(Of String)()
        Return node.ToJsonString()
    End Function

    Public Shared Function IsDeleted(row As JsonObject) As Boolean
        Dim v = Str(row, "is_deleted")
        Return v = "1" OrElse String.Equals(v, "true", StringComparison.OrdinalIgnoreCase)
    End Function

    ' Inserts or replaces each row by its table's key, all rows under one lock and one file write.
    ' The client's own "synced" flag is not kept. A row equal to the one held changes nothing, so a
    ' repeated push is harmless. Returns the keys of the rows.
    Public Function Upsert(table As String, rows As List(Of JsonObject)) As List(Of String)
        Dim keyCol = Keys(table)
        Dim keysDone As New List(Of String)
        SyncLock gate
            Dim list As List(Of Entry) = Nothing
            If Not tables.TryGetValue(table, list) Then
                list = New List(Of Entry)
                tables(table.ToLowerInvariant()) = list
            End If
            For Each r In rows
                Dim row = JsonNode.Parse(r.ToJsonString(), NodeOptions).AsObject()
                row.Remove("synced")
                Dim key = Str(row, keyCol)
                If String.IsNullOrEmpty(key) Then
                    key = Guid.NewGuid().ToString("N").Substring(0, 16).ToUpperInvariant()
                    row(keyCol) = key
                End If
                Dim held = list.Find(Function(e) Str(e.Row, keyCol) = key)
                If held Is Nothing Then
                    list.Add(New Entry With {.Received = DateTime.UtcNow, .Row = row})
                ElseIf Not JsonNode.DeepEquals(held.Row, row) Then
                    held.Row = row
                    held.Received = DateTime.UtcNow
                End If
                keysDone.Add(key)
            Next
            Save(table, list)
        End SyncLock
        Return keysDone
    End Function

    ' The rows of a table received at or after the given UTC time, in the order they first came.
    Public Function RowsSince(table As String, sinceUtc As DateTime) As List(Of JsonObject)
        SyncLock gate
            Dim list As List(Of Entry) = Nothing
            If Not tables.TryGetValue(table, list) Then Return New List(Of JsonObject)
            Return list.Where(Function(e) e.Received >= sinceUtc).
                        Select(Function(e) JsonNode.Parse(e.Row.ToJsonString(), NodeOptions).AsObject()).ToList()
        End SyncLock
    End Function

    Public Function Rows(table As String) As List(Of JsonObject)
        Return RowsSince(table, DateTime.MinValue)
    End Function

    Private Sub Save(table As String, list As List(Of Entry))
        Dim arr As New JsonArray()
        For Each e In list
            arr.Add(New JsonObject From {
                {"received", e.Received.ToString("yyyy-MM-ddTHH:mm:ss.fffZ", Globalization.CultureInfo.InvariantCulture)},
                {"row", JsonNode.Parse(e.Row.ToJsonString())}})
        Next
        Dim target = Path.Combine(tablesDir, table.ToLowerInvariant() & ".json")
        File.WriteAllText(target & ".tmp", arr.ToJsonString(WriteOptions))
        File.Move(target & ".tmp", target, True)
    End Sub

    ' --- Files, kept by file name: the client uploads a file under its bare name and asks for it back
    ' by its relative path (images_.image_url), so only the last part of a path counts. ---

    Public Shared Function FileNameOf(pathOrName As String) As String
        If pathOrName Is Nothing Then Return Nothing
        Dim name = pathOrName.Replace("\"c, "/"c)
        name = name.Substring(name.LastIndexOf("/"c) + 1)
        If name = "" OrElse name = "." OrElse name = ".." Then Return Nothing
        Return name
    End Function

    Public Function FilePath(name As String) As String
        Return Path.Combine(FilesDir, name)
    End Function

    Public Sub SaveFile(name As String, data As Byte())
        Dim target = FilePath(name)
        File.WriteAllBytes(target & ".part", data)
        File.Move(target & ".part", target, True)
    End Sub
End Class
