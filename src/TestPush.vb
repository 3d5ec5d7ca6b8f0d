' Sends one fixed test row for the avocat table as JSON to the sync server's push endpoint and
' logs the outcome with the response body. CreateClient gives each call a fresh client with the
' API key header and a 30-second timeout, and EnvoyerLigneTest disposes it afterwards.
Imports System.Net.Http
Imports System.Text
Imports Newtonsoft.Json

Public Class TestPush

    Private ReadOnly ApiKey As String = "YOUR_API_KEY"

    Private Function CreateClient() As HttpClient
        Dim c As New HttpClient()
        c.DefaultRequestHeaders.Clear()
        c.DefaultRequestHeaders.Add("X-API-KEY", ApiKey)
        c.Timeout = TimeSpan.FromSeconds(30)
        Return c
    End Function

    Public Sub EnvoyerLigneTest()

        Try
            Using client = CreateClient()

                Dim url = "https://sync-server.example/api/sync_push.php?table=avocat"

                ' The updated_at value is the current UTC time as year-month-day and 24-hour time.
                Dim payload = New Dictionary(Of String, Object) From {
            {"idavocat", "TEST_PUSH_001"},
            {"Nom", "TestNom"},
            {"Prenom", "TestPrenom"},
            {"updated_at", DateTime.UtcNow.ToString("yyyy-MM-dd HH:mm:ss")},
            {"is_deleted", 0}
        }

                Dim json = JsonConvert.SerializeObject(payload)

                Dim content As New StringContent(json, Encoding.UTF8, "application/json")

                ' The .Result calls block the calling thread until the reply arrives. Failures,
                ' including the timeout, throw and are logged by the Catch.
                Dim response = client.PostAsync(url, content).Result
                Dim result = response.Content.ReadAsStringAsync().Result

                ' A non-success HTTP status does not throw, so it is logged here with its code and
                ' body.
                If response.IsSuccessStatusCode Then
                    SynchronisationManager.LogToFile($"✅ PUSH TEST OK : {result}")
                Else
                    SynchronisationManager.LogToFile($"❌ PUSH TEST FAIL : HTTP {response.StatusCode} | {result}")
                End If

            End Using

        Catch ex As Exception
            SynchronisationManager.LogToFile($"❌ Exception PUSH TEST : {ex.Message}")
        End Try

    End Sub

End Class
