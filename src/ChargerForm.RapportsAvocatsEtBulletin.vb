' Builds RDLC reports in a WinForms ReportViewer from the SQLite database: lists of a bar's
' lawyers (by oath date, by status, or all of them) and a voting ballot that is also printed
' without a dialog. Each report method sets the report file, runs a parameterized query into a
' typed DataSet table, closes the shared connection, stops with a message when no row comes back,
' turns stored image names into file URIs and binds the table as the "DataSet1" source. For the
' ballot, Export renders the report into in-memory EMF pages in m_streams through CreateStream.
' Print then sends those pages to the printer on a background task, and PrintPage draws one stream
' per page while advancing m_currentPageIndex.
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.IO
Imports Microsoft.Reporting.WinForms
Imports System.Data.SQLite

Partial Module ChargerForm

    ' Liste de toutes les pages de l’états 

    ' Index de la page en cours d’impression 

#Region "Imprimer liste"

#Region "Imprimer rapport avocats"

    ''' <summary>
    ''' Shows lawyers of the bar idbar whose first or second oath date equals date_. A query error
    ''' is not caught here and reaches the caller, after the connection has been closed.
    ''' </summary>
    Sub Imprimer_rapport_serment(ByVal idbar As String, ByVal date_ As Date, ByVal Rep As ReportViewer)

        With Rep.LocalReport
            .ReportPath = Application.StartupPath & "\Rapport_avocat.rdlc"
            .DataSources.Clear()
            .EnableExternalImages = True
        End With

        Dim req As String

        ' The LEFT JOIN keeps lawyers whose bar has no logo, leaving logo NULL. If a bar had two
        ' non-deleted logo rows, each lawyer would appear twice.
        req =
            $" SELECT 
    a.numero_ONA AS ONA,
    a.prenom || ' ' || a.nom || ' ' || a.postnom AS nom,
    a.idavocat AS idavocat,
    a.statut AS statut,
    b.contact AS contact,
    b.nom_bar AS nom_bar,
    b.adresse AS adresse,
    a.date_serment1 AS date_serment1,
    a.date_serment2 AS date_serment2,
    img_logo.image_url AS logo
FROM avocat a
JOIN barreau b 
    ON a.idbar = b.idbar
LEFT JOIN images_ img_logo
            ON img_logo.entity_type='barreau'
           AND img_logo.entity_id=b.idbar
           AND img_logo.image_type='logo'
           AND img_logo.idbar=b.idbar
           AND img_logo.is_deleted=0

WHERE IFNULL(a.is_deleted,0) = 0
  AND IFNULL(b.is_deleted,0) = 0
  AND a.idbar = @idbar
  AND (a.date_serment1 = @date_ OR a.date_serment2 = @date_);
"

        ' The command uses the shared CommandClass_.con, so the connection must be open before
        ' Fill runs.
        cc.Connect()
        Using cmd As New SQLiteCommand(req, CommandClass_.con)
            cmd.Parameters.AddWithValue("@idbar", idbar)
            ' The date is bound as its short-date string, so it only matches stored oath dates
            ' written in that same text form.
            cmd.Parameters.AddWithValue("@date_", date_.ToShortDateString)

            Dim ds As New DataSet1()
            ' Fill loads the query columns into the typed "Avocat" table by name. Turning
            ' constraints off lets rows load even if they break that table's schema rules.
            ds.EnforceConstraints = False

            Try
                Using da As New SQLiteDataAdapter(cmd)
                    da.Fill(ds.Tables("Avocat"))
                End Using
            Finally
                ' Closing in Finally frees the shared connection even when Fill throws.
                CommandClass_.con.Close()
            End Try


            ' Vérifier si la table est vide
            If ds.Tables("Avocat").Rows.Count = 0 Then
                ' On no rows the viewer keeps its report path but has no data source and is not
                ' refreshed.
                MsgBox("Aucun rapport ne correspond à cette recherche.", MsgBoxStyle.Critical, "Avertissement")
                Exit Sub
            End If

            For Each row As DataRow In ds.Tables("Avocat").Rows
                If Not IsDBNull(row("logo")) Then
                    Dim cheminImage = System.IO.Path.Combine(CommandClass_.imagesFolder, row("logo").ToString)
                    If File.Exists(cheminImage) Then
                        row("logo") = New Uri(cheminImage).AbsoluteUri
                    Else
                        row("logo") = Nothing
                    End If
                End If
            Next
            ' The name "DataSet1" must match the dataset name declared in Rapport_avocat.rdlc, or
            ' the report finds no data.
            Dim rds As New ReportDataSource("DataSet1", ds.Tables("Avocat"))
            Rep.LocalReport.DataSources.Add(rds)
            Rep.SetDisplayMode(DisplayMode.PrintLayout)
            Rep.ZoomMode = ZoomMode.Percent
            Rep.ZoomPercent = 100
            Rep.RefreshReport()
        End Using
    End Sub

    ' Procédure d'affichage du rapport par barre

    Sub Imprimer_rapport_statut(ByVal idbar As String, ByVal statut As String, ByVal Rep As ReportViewer)

        With Rep.LocalReport
            .ReportPath = Application.StartupPath & "\Rapport_avocat.rdlc"
            .DataSources.Clear()
            .EnableExternalImages = True
        End With

        Dim req As String

        ' Same columns and logo join as the oath-date report; only the last WHERE condition
        ' changes, matching the lawyer's statut exactly.
        req =
    $" SELECT 
    a.numero_ONA AS ONA,
    a.prenom || ' ' || a.nom || ' ' || a.postnom AS nom,
    a.idavocat AS idavocat,
    a.statut AS statut,
    b.contact AS contact,
    b.nom_bar AS nom_bar,
    img_logo.image_url AS logo,
    b.adresse AS adresse,
    a.date_serment1 AS date_serment1,
    a.date_serment2 AS date_serment2
FROM avocat a
JOIN barreau b 
    ON a.idbar = b.idbar
LEFT JOIN images_ img_logo
            ON img_logo.entity_type='barreau'
           AND img_logo.entity_id=b.idbar
           AND img_logo.image_type='logo'
           AND img_logo.idbar=b.idbar
           AND img_logo.is_deleted=0

WHERE IFNULL(a.is_deleted,0) = 0
  AND IFNULL(b.is_deleted,0) = 0
  AND a.idbar = @idbar
  AND (a.statut = @statut);
"

        ' The connection handling, empty-result check, logo conversion and binding that follow
        ' repeat the oath-date report step for step.
        cc.Connect()
        Using cmd As New SQLiteCommand(req, CommandClass_.con)
            cmd.Parameters.AddWithValue("@idbar", idbar)
            cmd.Parameters.AddWithValue("@statut", statut)

            Dim ds As New DataSet1()
            ds.EnforceConstraints = False

            Try
                Using da As New SQLiteDataAdapter(cmd)
                    da.Fill(ds.Tables("Avocat"))
                End Using
            Finally
                CommandClass_.con.Close()
            End Try


            ' Vérifier si la table est vide
            If ds.Tables("Avocat").Rows.Count = 0 Then
                MsgBox("Aucun rapport ne correspond à cette recherche.", MsgBoxStyle.Critical, "Avertissement")
                Exit Sub
            End If

            For Each row As DataRow In ds.Tables("Avocat").Rows
                If Not IsDBNull(row("logo")) Then
                    Dim cheminImage = System.IO.Path.Combine(CommandClass_.imagesFolder, row("logo").ToString)
                    If File.Exists(cheminImage) Then
                        row("logo") = New Uri(cheminImage).AbsoluteUri
                    Else
                        row("logo") = Nothing
                    End If
                End If
            Next
            Dim rds As New ReportDataSource("DataSet1", ds.Tables("Avocat"))
            Rep.LocalReport.DataSources.Add(rds)
            Rep.SetDisplayMode(DisplayMode.PrintLayout)
            Rep.ZoomMode = ZoomMode.Percent
            Rep.ZoomPercent = 100
            Rep.RefreshReport()
        End Using
    End Sub

    ''' <summary>
    ''' Despite its name, this overload applies no status filter. It lists every non-deleted lawyer
    ''' of the bar in the same report layout.
    ''' </summary>
    Sub Imprimer_rapport_statut(ByVal idbar As String, ByVal Rep As ReportViewer)

        With Rep.LocalReport
            .ReportPath = Application.StartupPath & "\Rapport_avocat.rdlc"
            .DataSources.Clear()
            .EnableExternalImages = True
        End With

        Dim req As String

        ' This string has no interpolated parts, so only @idbar is bound below.
        req =
" SELECT 
    a.numero_ONA AS ONA,
    a.prenom || ' ' || a.nom || ' ' || a.postnom AS nom,
    a.idavocat AS idavocat,
    a.statut AS statut,
    b.contact AS contact,
    b.nom_bar AS nom_bar,
     img_logo.image_url AS logo,
    b.adresse AS adresse,
    a.date_serment1 AS date_serment1,
    a.date_serment2 AS date_serment2
FROM avocat a
JOIN barreau b 
    ON a.idbar = b.idbar
LEFT JOIN images_ img_logo
            ON img_logo.entity_type='barreau'
           AND img_logo.entity_id=b.idbar
           AND img_logo.image_type='logo'
           AND img_logo.idbar=b.idbar
           AND img_logo.is_deleted=0

WHERE IFNULL(a.is_deleted,0) = 0
  AND IFNULL(b.is_deleted,0) = 0
  AND a.idbar = @idbar;
"

        cc.Connect()
        Using cmd As New SQLiteCommand(req, CommandClass_.con)
            cmd.Parameters.AddWithValue("@idbar", idbar)

            Dim ds As New DataSet1()
            ds.EnforceConstraints = False

            Try
                Using da As New SQLiteDataAdapter(cmd)
                    da.Fill(ds.Tables("Avocat"))
                End Using
            Finally
                CommandClass_.con.Close()
            End Try


            ' Vérifier si la table est vide
            If ds.Tables("Avocat").Rows.Count = 0 Then
                MsgBox("Aucun rapport ne correspond à cette recherche.", MsgBoxStyle.Critical, "Avertissement")
                Exit Sub
            End If

            For Each row As DataRow In ds.Tables("Avocat").Rows
                If Not IsDBNull(row("logo")) Then
                    Dim cheminImage = System.IO.Path.Combine(CommandClass_.imagesFolder, row("logo").ToString)
                    If File.Exists(cheminImage) Then
                        row("logo") = New Uri(cheminImage).AbsoluteUri
                    Else
                        row("logo") = Nothing
                    End If
                End If
            Next
            Dim rds As New ReportDataSource("DataSet1", ds.Tables("Avocat"))
            Rep.LocalReport.DataSources.Add(rds)
            Rep.SetDisplayMode(DisplayMode.PrintLayout)
            Rep.ZoomMode = ZoomMode.Percent
            Rep.ZoomPercent = 100
            Rep.RefreshReport()
        End Using
    End Sub

#End Region

#Region "Imprimer changement de statut"

#End Region

#Region "Imprimer bulletin de vote"
    ''' <summary>
    ''' Loads one ballot (a single vote of one candidature, session and election type) and shows it.
    ''' It then exports the same report to EMF and prints it on a background task.
    ''' </summary>
    Sub Imprimer_Bulletin_vote(ByVal idbar As String,
                               ByVal idcandidature As String,
                               ByVal Session As String,
                               ByVal Type_elec As String,
                               ByVal idvote As String,
                               ByVal Rep As ReportViewer)

        ' Any error, including a failed query, is shown in a message box instead of reaching the
        ' caller.
        Try
            With Rep.LocalReport
                .ReportPath = Application.StartupPath & "\Bulletin_vote.rdlc"
                .DataSources.Clear()
                .EnableExternalImages = True
            End With

            ' The candidature join matches the lawyer through idcandidat. The vote join on idbar
            ' alone is narrowed to this candidature by the WHERE clause. The photo comes from the
            ' candidature's images and the QR code from the vote's. Both are LEFT JOINs, so a
            ' missing image leaves NULL rather than dropping the ballot. Unlike the lawyer report,
            ' the name is built as nom, postnom, prenom.
            Dim req As String =
" SELECT 
    v.Type_elec AS Type_elec,
    a.nom || ' ' || a.postnom || ' ' || a.prenom AS Nom_candidat,
    v.Numero_candidat AS Numero_candidat,
    v.Session AS Session,
    b.Nom_bar AS Nom_bar,
    v.Date_ AS Date_,
    v.idVote AS idVote,
    img_qr.image_url AS Qr,
    img_photo.image_url AS Photo
FROM avocat a
JOIN candidature ca ON a.idbar = ca.idbar
                   AND a.idavocat = ca.idcandidat
JOIN vote v ON a.idbar = v.idbar
JOIN barreau b ON v.idbar = b.idbar
LEFT JOIN images_ img_photo
       ON img_photo.entity_type='candidature'
      AND img_photo.entity_id=v.idcandidature
      AND img_photo.image_type='photo'
      AND img_photo.idbar=v.idbar
      AND img_photo.is_deleted=0
LEFT JOIN images_ img_qr
       ON img_qr.entity_type='vote'
      AND img_qr.entity_id=v.idvote
      AND img_qr.image_type='Qr'
      AND img_qr.idbar=v.idbar
      AND img_qr.is_deleted=0
WHERE IFNULL(a.is_deleted,0)=0
  AND IFNULL(b.is_deleted,0)=0
  AND v.idbar=@idbar
  AND v.idcandidature=ca.idcandidature
  AND v.idcandidature=@idcandidature
  AND v.Session=@Session
  AND v.Type_elec=@Type_elec
  AND v.idvote=@idvote;

    "

            cc.Connect()
            Using cmd As New SQLiteCommand(req, CommandClass_.con)

                cmd.Parameters.AddWithValue("@idbar", idbar)
                cmd.Parameters.AddWithValue("@idcandidature", idcandidature)
                cmd.Parameters.AddWithValue("@Session", Session)
                cmd.Parameters.AddWithValue("@Type_elec", Type_elec)
                cmd.Parameters.AddWithValue("@idvote", idvote)

                ' Constraints are off for the same reason as in the lawyer report, here for the
                ' "Vote" table.
                Dim ds As New DataSet1() With {
                .EnforceConstraints = False
            }
                Try
                    Using da As New SQLiteDataAdapter(cmd)
                        da.Fill(ds.Tables("Vote"))
                    End Using
                Finally
                    CommandClass_.con.Close()
                End Try

                ' Exiting here also skips printing, so no empty ballot reaches the printer.
                If ds.Tables("Vote").Rows.Count = 0 Then
                    MsgBox("Aucun bulletin de vote n'est disponible.", MsgBoxStyle.Critical, "Avertissement")
                    Exit Sub
                End If

                ' Column lookups on a DataRow ignore case, so "photo" reaches the Photo column.
                ' Both image names become file URIs under imagesFolder, or are cleared when their
                ' file is missing.
                For Each row As DataRow In ds.Tables("Vote").Rows
                    If Not IsDBNull(row("photo")) Then
                        Dim cheminPhoto = System.IO.Path.Combine(CommandClass_.imagesFolder, row("photo").ToString)
                        If File.Exists(cheminPhoto) Then
                            row("photo") = New Uri(cheminPhoto).AbsoluteUri
                        Else
                            row("photo") = Nothing
                        End If
                    End If
                    If Not IsDBNull(row("Qr")) Then
                        Dim cheminQr = System.IO.Path.Combine(CommandClass_.imagesFolder, row("Qr").ToString)
                        If File.Exists(cheminQr) Then
                            row("Qr") = New Uri(cheminQr).AbsoluteUri
                        Else
                            row("Qr") = Nothing
                        End If
                    End If
                Next

                Dim rds As New ReportDataSource("DataSet1", ds.Tables("Vote"))
                Rep.LocalReport.DataSources.Add(rds)

                ' PRÉVISUALISATION
                Rep.SetDisplayMode(DisplayMode.PrintLayout)
                Rep.ZoomMode = ZoomMode.Percent
                Rep.ZoomPercent = 100
                Rep.RefreshReport()

                ' IMPRESSION SILENCIEUSE
                ' A previous ballot still printing shares m_streams and the page index, so it
                ' must finish before Export replaces them.
                If m_printTask IsNot Nothing Then m_printTask.Wait()
                Export(Rep.LocalReport)
                ' The task is kept so the next ballot can wait on it. This method returns right
                ' after starting the print, without waiting for it.
                m_printTask = Task.Run(Sub() Print())
            End Using

        Catch ex As Exception
            MsgBox("Erreur impression bulletin vote : " & ex.Message)
        End Try
    End Sub



    ' Tâche d'impression en cours en arrière-plan
    Private m_printTask As Task

    ' Exporte le rapport en fichiers EMF mémoire pour pouvoir y accéder plus tard
    Private Sub Export(ByVal report As LocalReport)

        ' The EMF page is 3.14961 x 5.39369 inches, which is 80 x 137 mm. This matches the 315 x
        ' 539 hundredths-of-an-inch paper size set in Print.
        Dim deviceInfo As String =
            "<DeviceInfo>" +
            "<OutputFormat>EMF</OutputFormat>" +
            "<PageWidth>3.14961in</PageWidth>" +   ' 80 mm
            "<PageHeight>5.39369in</PageHeight>" +     ' 137 mm
            "<MarginTop>0.1in</MarginTop>" +
            "<MarginLeft>0in</MarginLeft>" +
            "<MarginRight>0in</MarginRight>" +
            "<MarginBottom>0in</MarginBottom>" +
            "</DeviceInfo>"

        ' A new list replaces the previous pages, which is why any running print has to finish
        ' first.
        m_streams = New List(Of Stream)()
        Dim warnings() As Warning = Nothing

        ' The "Image" renderer calls CreateStream once for each stream it needs, so m_streams ends
        ' up holding the rendered pages in order.
        report.Render("Image", deviceInfo, AddressOf CreateStream, warnings)
        ' Each stream sits at its end after being written. Rewinding lets Metafile read each page
        ' from the start.
        For Each s As Stream In m_streams
            s.Position = 0
        Next
    End Sub

    ''' <summary>
    ''' The render callback ignores the name, extension, encoding and MIME type. It only supplies a
    ''' fresh MemoryStream and records it in m_streams.
    ''' </summary>
    Private Function CreateStream(ByVal name As String,
                                  ByVal fileNameExtension As String,
                                  ByVal encoding As System.Text.Encoding,
                                  ByVal mimeType As String,
                                  ByVal willSeek As Boolean) As Stream
        Dim stream As Stream = New MemoryStream()
        m_streams.Add(stream)
        Return stream
    End Function

    ' Envoie chaque page à l’imprimante sélectionnée
    Private Sub Print()
        ' Nothing was exported, so there is nothing to print.
        If m_streams Is Nothing OrElse m_streams.Count = 0 Then Return

        Try
            Dim printDoc As New PrintDocument()

            ' Vérifie si l'imprimante est présente dans la liste des imprimantes installées
            Dim printerName As String = "POS-80C"
            Dim installed As Boolean = False
            For Each p As String In PrinterSettings.InstalledPrinters
                If p.ToUpper() = printerName.ToUpper() Then
                    installed = True
                    Exit For
                End If
            Next

            If Not installed Then
                ' Pas d'imprimante disponible pour l'impression
                Return
            End If
            printDoc.PrinterSettings.PrinterName = printerName
            ' PaperSize takes hundredths of an inch: 315 x 539 gives about 80 x 137 mm. RawKind 0
            ' marks it as a custom size rather than a standard paper kind.
            Dim customSize As New PaperSize("BulletinVote", 315, 539)
            customSize.RawKind = 0
            printDoc.DefaultPageSettings.PaperSize = customSize
            printDoc.DefaultPageSettings.Margins = New Margins(0, 0, 0, 0)
            ' With zero margins, MarginBounds covers the whole page, so PrintPage stretches each
            ' EMF page over the full ballot.
            printDoc.OriginAtMargins = True
            printDoc.PrintController = New StandardPrintController() ' pas de boîte de dialogue

            AddHandler printDoc.PrintPage, AddressOf PrintPage

            ' The index must restart at 0 before each job, because PrintPage reads and advances it
            ' across calls.
            m_currentPageIndex = 0
            printDoc.Print()

        Catch ex As Exception
            ' Erreur silencieuse
        End Try
    End Sub

    ''' <summary>
    ''' Called once per printed page. With two streams, the first call draws page 0, sets the index
    ''' to 1 and asks for another page. The second call draws page 1, sets the index to 2 and ends
    ''' the job.
    ''' </summary>
    Private Sub PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        ' Convertit le flux suivant en Metafile
        Using pageImage As New Metafile(m_streams(m_currentPageIndex))

            ' Dessine cette page dans la zone des marges
            ev.Graphics.DrawImage(pageImage, ev.MarginBounds)
        End Using

        ' Passe à la page suivante
        m_currentPageIndex += 1
        ' Indique s’il reste des pages à imprimer
        ev.HasMorePages = (m_currentPageIndex < m_streams.Count)
    End Sub

#End Region

#End Region


End Module
