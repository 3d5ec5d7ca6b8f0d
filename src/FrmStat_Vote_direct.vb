' Shows a live vote tally for the election type in Type_elec and reloads it every 20 seconds. On
' load and on each timer tick, ChargerVotes fetches JSON from the votes endpoint, discards the
' current cards and builds one card per entry of "data" through CreerCardCandidat. Candidate
' photos are downloaded once per id and kept in photoCache across reloads. Closing the form stops
' the timer, and disposing the form releases it.
Imports System.Drawing.Drawing2D
Imports System.Net.Http
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Class FrmStat_Vote_direct
    Private ReadOnly apiUrl As String = My.Settings.VotesUrl & "stat_vote_client.php"
    Public Property Type_elec As String
    ''' <summary>
    ''' Keyed by candidate id and kept across card rebuilds, so each photo is fetched at most once
    ''' per form; the fallback image is cached too after a failed download.
    ''' </summary>
    Private ReadOnly photoCache As New Dictionary(Of Integer, Image)
    ''' <summary>
    ''' 20000 ms gives one reload attempt every 20 s.
    ''' </summary>
    Private WithEvents RefreshTimer As New Timer With {.Interval = 20000}
    Private chargementEnCours As Boolean
    ''' <summary>
    ''' Paints each card: a faint black rectangle (alpha 25) offset 2 px down and right, white on
    ''' top of it, then a light gray outline.
    ''' </summary>
    Private Sub DessinerOmbreEtBord(g As Graphics, rect As Rectangle)
        g.SmoothingMode = SmoothingMode.AntiAlias

        ' Ombre douce (premier plan, derrière le panel)
        Using shadowBrush As New SolidBrush(Color.FromArgb(25, 0, 0, 0))
            g.FillRectangle(shadowBrush, rect.X + 2, rect.Y + 2, rect.Width - 2, rect.Height - 2)
        End Using

        ' Fond blanc par-dessus l’ombre
        Using bgBrush As New SolidBrush(Color.White)
            g.FillRectangle(bgBrush, rect.X, rect.Y, rect.Width - 2, rect.Height - 2)
        End Using

        ' Bord gris clair
        Using borderPen As New Pen(Color.LightGray)
            g.DrawRectangle(borderPen, 0, 0, rect.Width - 1, rect.Height - 1)
        End Using
    End Sub

    Private Sub BtnCloseForm_Click(sender As Object, e As EventArgs) Handles BtnCloseForm.Click
        Me.Close()
    End Sub

    Private Async Sub FrmStat_Vote_direct_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblTitre.Text = "📊 Évolution des votes – " & Type_elec
        Await ChargerVotes()
        ' The timer starts only after the first load completes, so the first tick comes about 20 s
        ' after the cards appear.
        RefreshTimer.Start()
    End Sub

    Private Async Function ChargerVotes() As Task
        Try
            Using client As New HttpClient()
                ' The 10 s limit applies to each request on this client, including the photo
                ' downloads made through it.
                client.Timeout = TimeSpan.FromSeconds(10)
                client.DefaultRequestHeaders.UserAgent.ParseAdd("Mozilla/5.0")


                ' Escaping keeps spaces or an ampersand in the election type from breaking the
                ' query string.
                Dim url = apiUrl & "?Type_elec=" & Uri.EscapeDataString(Type_elec) &
                              "&token=VOTRE_JETON_API"

                Dim json = Await client.GetStringAsync(url)
                Dim resp = JObject.Parse(json)

                ' When success is false, the cards already shown stay in place.
                If Not resp("success").Value(Of Boolean)() Then Exit Function

                flpVotes.SuspendLayout()
                Try
                    ' The controls are copied to a list before Clear because Clear detaches them
                    ' without disposing them.
                    Dim anciennes = flpVotes.Controls.Cast(Of Control)().ToList()
                    flpVotes.Controls.Clear()
                    For Each ancienne In anciennes
                        For Each lbl In ancienne.Controls.OfType(Of Label)()
                            ' Each label received its own Font in CreerCardCandidat, so that font
                            ' is released along with the card.
                            lbl.Font.Dispose()
                        Next
                        ancienne.Dispose()
                    Next

                    ' Cards follow the order of the data array, and each one awaits its own photo,
                    ' so photos download one after another.
                    For Each c As JToken In resp("data")
                        flpVotes.Controls.Add(
                        Await CreerCardCandidat(client, c))
                    Next
                Finally
                    flpVotes.ResumeLayout()
                End Try
            End Using
        Catch ex As Exception
            ' Network, timeout and parse errors are only written to the log file; the user sees no
            ' message.
            SynchronisationManager.LogToFile("Erreur ChargerVotes : " & ex.Message)
        End Try

    End Function


    Private Async Function CreerCardCandidat(client As HttpClient, c As JToken) As Task(Of Panel)

        ' The width is taken from the panel at creation time, 40 px narrower, and does not follow
        ' later resizes.
        Dim card As New Panel With {
        .Width = flpVotes.ClientSize.Width - 40,
        .Height = 110,
        .BackColor = Color.White,
        .Margin = New Padding(0, 0, 0, 12)
    }

        ' 🔥 Effet premium (léger background + border)
        AddHandler card.Paint,
        Sub(s, e)
            DessinerOmbreEtBord(e.Graphics, card.ClientRectangle)
        End Sub

        ' 📷 Photo
        Dim pic As New PictureBox With {
        .Size = New Size(80, 80),
        .Location = New Point(15, 15),
        .SizeMode = PictureBoxSizeMode.Zoom
    }

        Dim candidatId = c("id").Value(Of Integer)()

        If photoCache.ContainsKey(candidatId) Then
            pic.Image = photoCache(candidatId)
        Else
            Try
                Dim bytes = Await client.GetByteArrayAsync(c("photo").ToString())
                Using ms As New IO.MemoryStream(bytes)
                    Using img = Image.FromStream(ms)
                        ' The image is copied into a new Bitmap because Image.FromStream needs its
                        ' stream to stay open, and this copy outlives the disposed MemoryStream.
                        pic.Image = New Bitmap(img)
                    End Using
                End Using
            Catch
                ' Any download or decode failure uses the bundled default picture instead.
                pic.Image = My.Resources.man
            End Try

            photoCache(candidatId) = pic.Image
        End If


        Dim lblNom As New Label With {
        .Text = c("nom").ToString(),
        .Font = New Font("Segoe UI", 11, FontStyle.Bold),
        .Location = New Point(110, 18),
        .AutoSize = True
    }

        Dim lblNum As New Label With {
        .Text = "Candidat N° " & c("numero").ToString(),
        .Font = New Font("Segoe UI", 9),
        .ForeColor = Color.Gray,
        .Location = New Point(110, 45),
        .AutoSize = True
    }

        Dim lblVotes As New Label With {
        .Text = c("votes").ToString(),
        .Font = New Font("Segoe UI", 18, FontStyle.Bold),
        .ForeColor = Color.FromArgb(30, 136, 229),' Bleu élégant
        .AutoSize = True,
        .Location = New Point(card.Width - 80, 35)
    }


        card.Controls.AddRange(New Control() {pic, lblNom, lblNum, lblVotes})
        Return card
    End Function

    Private Async Sub RefreshTimer_Tick(sender As Object, e As EventArgs) Handles RefreshTimer.Tick
        ' A tick is skipped while the previous tick's reload is still awaiting.
        If chargementEnCours Then Return
        chargementEnCours = True
        Await ChargerVotes()
        chargementEnCours = False
    End Sub

    Private Sub FrmStat_Vote_direct_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Stopping here keeps a later tick from reloading into a form that is closing.
        RefreshTimer.Stop()
    End Sub

    Private Sub FrmStat_Vote_direct_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        RefreshTimer.Dispose()
    End Sub
End Class
