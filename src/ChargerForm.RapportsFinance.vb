' Fills a ReportViewer with the Rapport_caisse.rdlc cash report built from one barreau's finance
' rows, each public method choosing rows by a different filter: one day, a date range, a calendar
' month, or no date, with or without an Etat value. Each method points the local report at the
' .rdlc and clears its data sources, then runs a parameterised SQLite query joining finance to its
' barreau and logo. It fills the Rapport_caisse table of a DataSet1, closes CommandClass_.con,
' turns logo paths under CommandClass_.imagesFolder into file URIs, attaches the table as DataSet1
' and refreshes.
Imports System.Data.SQLite
Imports System.IO
Imports Microsoft.Reporting.WinForms

Partial Module ChargerForm

    ''' <summary>
    ''' Shows the rows of one barreau dated on the day of date_ whose Etat equals etat; the time
    ''' part of date_ is ignored because only its yyyy-MM-dd text reaches the query.
    ''' </summary>
    Public Sub Imprimer_rapport_finance_journalier(idbar As String, date_ As Date, etat As Integer, Rep As ReportViewer)
        With (Rep.LocalReport)
            ' The report definition is read from the folder of the running executable, so
            ' Rapport_caisse.rdlc must be deployed beside it.
            .ReportPath = Application.StartupPath & "\Rapport_caisse.rdlc"
            ' Each call adds one data source named DataSet1 further down; clearing first keeps a
            ' previous call's data from staying attached to the same report.
            .DataSources.Clear()
            ' Needed for the report to load the logo from the file URI written into each row
            ' below; without it external images are not rendered.
            .EnableExternalImages = True
        End With

        ' The inner JOIN drops each finance row whose barreau is missing or soft-deleted, and
        ' IFNULL counts a NULL is_deleted as not deleted. The LEFT JOIN keeps finance rows without
        ' a logo, leaving logo NULL; a logo row matches only when its is_deleted is exactly 0, and
        ' each matching logo row yields its own copy of the finance row. DATE() on both sides
        ' compares day strings, so a stored value with a time part still matches the day of
        ' @Date_.
        Dim req = "SELECT 
            f.idfinance,
            f.echeance,
            f.montant,
            f.devise,
            f.motif,
            f.date_,

            b.nom_bar,
            b.adresse,
            b.contact,
            img_logo.image_url AS logo

        FROM finance f
        JOIN barreau b ON f.Idbar = b.idbar
            AND IFNULL(b.is_deleted, 0) = 0
LEFT JOIN images_ img_logo
            ON img_logo.entity_type='barreau'
           AND img_logo.entity_id=b.idbar
           AND img_logo.image_type='logo'
           AND img_logo.idbar=b.idbar
           AND img_logo.is_deleted=0

        WHERE f.Idbar = @Idbar
          AND DATE(f.Date_) = DATE(@Date_)
          AND f.Etat = @Etat
          AND IFNULL(f.is_deleted, 0) = 0"

        cc.Connect()

        Using cmde As New SQLiteCommand(req, CommandClass_.con)
            cmde.Parameters.AddWithValue("@Idbar", idbar)
            ' The date is sent as yyyy-MM-dd text, the same form DATE() returns, so the query
            ' compares strings of equal format.
            cmde.Parameters.AddWithValue("@Date_", date_.ToString("yyyy-MM-dd"))
            cmde.Parameters.AddWithValue("@Etat", etat)

            Dim DS = New DataSet1
            ' Lets Fill load the query rows without raising an error when they break constraints
            ' declared on the typed Rapport_caisse table.
            DS.EnforceConstraints = False

            Using adapt As New SQLiteDataAdapter(cmde)
                adapt.Fill(DS.Tables("Rapport_caisse"))
            End Using
            ' Closed before the row loop and rendering; everything after this works on the
            ' in-memory table only.
            CommandClass_.con.Close()

            ' On an empty result the method returns before attaching any data source or
            ' refreshing, so the viewer is left with a report path and no data source and is not
            ' redrawn. Leaving through Return still disposes cmde through its Using block.
            If DS.Tables("Rapport_caisse").Rows.Count = 0 Then
                MsgBox("Aucun rapport ne correspond à cette recherche.", MsgBoxStyle.Critical, "Avertissement")
                Return
            End If

            For Each RowRapport_caisse As DataRow In DS.Tables("Rapport_caisse").Rows
                If Not IsDBNull(RowRapport_caisse("logo")) Then
                    Dim filePath As String = Path.Combine(CommandClass_.imagesFolder, RowRapport_caisse("logo").ToString())
                    If File.Exists(filePath) Then
                        RowRapport_caisse("logo") = New Uri(filePath).AbsoluteUri ' Charger l'image depuis imagesFolder
                    Else
                        RowRapport_caisse("logo") = Nothing ' Si l'image n'existe pas, on met Nothing

                    End If
                End If
            Next
            ' The name DataSet1 must match the dataset name declared in Rapport_caisse.rdlc, or
            ' the report cannot bind its fields to this table.
            Dim reportDataSource1 = New ReportDataSource("DataSet1", DS.Tables("Rapport_caisse"))
            Rep.LocalReport.DataSources.Add(reportDataSource1)
            Rep.SetDisplayMode(DisplayMode.PrintLayout)
            ' ZoomPercent is only applied when ZoomMode is Percent, so the mode is set first.
            Rep.ZoomMode = ZoomMode.Percent
            Rep.ZoomPercent = 100
            ' Renders the report with the data source just added.
            Rep.RefreshReport()
        End Using
    End Sub
    ''' <summary>
    ''' Same day filter as Imprimer_rapport_finance_journalier but without the Etat condition, so
    ''' rows of any Etat value on that day are listed.
    ''' </summary>
    Public Sub Imprimer_rapport_Tout_finance_journalier(idbar As String, date_ As Date, Rep As ReportViewer)
        With (Rep.LocalReport)
            .ReportPath = Application.StartupPath & "\Rapport_caisse.rdlc"
            .DataSources.Clear()
            .EnableExternalImages = True
        End With

        ' Identical to the single-day query except that f.Etat is not tested; the barreau, logo
        ' and soft-delete rules are unchanged.
        Dim req = "SELECT 
            f.idfinance,
            f.echeance,
            f.montant,
            f.devise,
            f.motif,
            f.date_,

            b.nom_bar,
            b.adresse,
            b.contact,
            img_logo.image_url AS logo

        FROM finance f
        JOIN barreau b ON f.Idbar = b.idbar
            AND IFNULL(b.is_deleted, 0) = 0

LEFT JOIN images_ img_logo
            ON img_logo.entity_type='barreau'
           AND img_logo.entity_id=b.idbar
           AND img_logo.image_type='logo'
           AND img_logo.idbar=b.idbar
           AND img_logo.is_deleted=0

        WHERE f.Idbar = @Idbar
          AND DATE(f.Date_) = DATE(@Date_)
          AND IFNULL(f.is_deleted, 0) = 0"

        cc.Connect()

        Using cmde As New SQLiteCommand(req, CommandClass_.con)
            cmde.Parameters.AddWithValue("@Idbar", idbar)
            ' No @Etat parameter is bound because this query has no such placeholder.
            cmde.Parameters.AddWithValue("@Date_", date_.ToString("yyyy-MM-dd"))

            Dim DS = New DataSet1
            DS.EnforceConstraints = False

            Using adapt As New SQLiteDataAdapter(cmde)
                adapt.Fill(DS.Tables("Rapport_caisse"))
            End Using
            CommandClass_.con.Close()

            ' A day with no rows for this barreau, or only soft-deleted ones, ends here with the
            ' warning box.
            If DS.Tables("Rapport_caisse").Rows.Count = 0 Then
                MsgBox("Aucun rapport ne correspond à cette recherche.", MsgBoxStyle.Critical, "Avertissement")
                Return
            End If

            ' Same logo rewriting as the single-day report: an existing file becomes an absolute
            ' file URI, a missing one clears the value.
            For Each RowRapport_caisse As DataRow In DS.Tables("Rapport_caisse").Rows
                If Not IsDBNull(RowRapport_caisse("logo")) Then
                    Dim filePath As String = Path.Combine(CommandClass_.imagesFolder, RowRapport_caisse("logo").ToString())
                    If File.Exists(filePath) Then
                        RowRapport_caisse("logo") = New Uri(filePath).AbsoluteUri ' Charger l'image depuis imagesFolder
                    Else
                        RowRapport_caisse("logo") = Nothing ' Si l'image n'existe pas, on met Nothing

                    End If
                End If
            Next
            Dim reportDataSource1 = New ReportDataSource("DataSet1", DS.Tables("Rapport_caisse"))
            Rep.LocalReport.DataSources.Add(reportDataSource1)
            Rep.SetDisplayMode(DisplayMode.PrintLayout)
            Rep.ZoomMode = ZoomMode.Percent
            Rep.ZoomPercent = 100
            Rep.RefreshReport()
        End Using
    End Sub
    ''' <summary>
    ''' Lists each non-deleted finance row of the barreau regardless of date or Etat, through the
    ''' same report definition and logo handling.
    ''' </summary>
    Public Sub Imprimer_rapport_Tout_finance_(idbar As String, Rep As ReportViewer)
        With (Rep.LocalReport)
            .ReportPath = Application.StartupPath & "\Rapport_caisse.rdlc"
            .DataSources.Clear()
            .EnableExternalImages = True
        End With

        ' Only the barreau id and the soft-delete flags filter rows, so the result covers the
        ' whole history of the barreau.
        Dim req = "SELECT 
            f.idfinance,
            f.echeance,
            f.montant,
            f.devise,
            f.motif,
            f.date_,

            b.nom_bar,
            b.adresse,
            b.contact,
            img_logo.image_url AS logo

        FROM finance f
        JOIN barreau b ON f.Idbar = b.idbar
            AND IFNULL(b.is_deleted, 0) = 0

LEFT JOIN images_ img_logo
            ON img_logo.entity_type='barreau'
           AND img_logo.entity_id=b.idbar
           AND img_logo.image_type='logo'
           AND img_logo.idbar=b.idbar
           AND img_logo.is_deleted=0 

        WHERE f.Idbar = @Idbar
          AND IFNULL(f.is_deleted, 0) = 0"

        cc.Connect()

        Using cmde As New SQLiteCommand(req, CommandClass_.con)
            ' idbar is the only parameter; an id with no finance rows leads to the warning box
            ' below.
            cmde.Parameters.AddWithValue("@Idbar", idbar)

            Dim DS = New DataSet1
            DS.EnforceConstraints = False

            Using adapt As New SQLiteDataAdapter(cmde)
                adapt.Fill(DS.Tables("Rapport_caisse"))
            End Using
            CommandClass_.con.Close()

            If DS.Tables("Rapport_caisse").Rows.Count = 0 Then
                MsgBox("Aucun rapport ne correspond à cette recherche.", MsgBoxStyle.Critical, "Avertissement")
                Return
            End If

            For Each RowRapport_caisse As DataRow In DS.Tables("Rapport_caisse").Rows
                If Not IsDBNull(RowRapport_caisse("logo")) Then
                    Dim filePath As String = Path.Combine(CommandClass_.imagesFolder, RowRapport_caisse("logo").ToString())
                    If File.Exists(filePath) Then
                        RowRapport_caisse("logo") = New Uri(filePath).AbsoluteUri ' Charger l'image depuis imagesFolder
                    Else
                        RowRapport_caisse("logo") = Nothing ' Si l'image n'existe pas, on met Nothing

                    End If
                End If
            Next
            Dim reportDataSource1 = New ReportDataSource("DataSet1", DS.Tables("Rapport_caisse"))
            Rep.LocalReport.DataSources.Add(reportDataSource1)
            Rep.SetDisplayMode(DisplayMode.PrintLayout)
            Rep.ZoomMode = ZoomMode.Percent
            Rep.ZoomPercent = 100
            Rep.RefreshReport()
        End Using
    End Sub
    ''' <summary>
    ''' Lists rows of the barreau with the given Etat whose day lies between date_1 and date_2, both
    ''' days included.
    ''' </summary>
    Public Sub Imprimer_rapport_finance_Periodique(idbar As String, date_1 As Date, date_2 As Date, etat As Integer, Rep As ReportViewer)
        With (Rep.LocalReport)
            .ReportPath = Application.StartupPath & "\Rapport_caisse.rdlc"
            .DataSources.Clear()
            .EnableExternalImages = True
        End With

        ' BETWEEN is inclusive at both ends and compares yyyy-MM-dd strings, which sort in date
        ' order. With a range from the 1st to the 10th of a month, rows of both the 1st and the
        ' 10th are kept, including ones with a time part. If date_1 is later than date_2 nothing
        ' matches and the warning is shown.
        Dim req = "SELECT 
            f.idfinance,
            f.echeance,
            f.montant,
            f.devise,
            f.motif,
            f.date_,

            b.nom_bar,
            b.adresse,
            b.contact,
            img_logo.image_url AS logo

        FROM finance f
        JOIN barreau b ON f.Idbar = b.idbar
            AND IFNULL(b.is_deleted, 0) = 0

LEFT JOIN images_ img_logo
            ON img_logo.entity_type='barreau'
           AND img_logo.entity_id=b.idbar
           AND img_logo.image_type='logo'
           AND img_logo.idbar=b.idbar
           AND img_logo.is_deleted=0

        WHERE f.Idbar = @Idbar
          AND (DATE(f.Date_) BETWEEN  DATE(@Date1) AND DATE(@Date2))
          AND f.Etat = @Etat
          AND IFNULL(f.is_deleted, 0) = 0"

        cc.Connect()

        Using cmde As New SQLiteCommand(req, CommandClass_.con)
            cmde.Parameters.AddWithValue("@Idbar", idbar)
            ' Both bounds are reduced to their day, so a time part in date_1 or date_2 does not
            ' shorten the range.
            cmde.Parameters.AddWithValue("@Date1", date_1.ToString("yyyy-MM-dd"))
            cmde.Parameters.AddWithValue("@Date2", date_2.ToString("yyyy-MM-dd"))
            cmde.Parameters.AddWithValue("@Etat", etat)
            Dim DS = New DataSet1
            DS.EnforceConstraints = False

            Using adapt As New SQLiteDataAdapter(cmde)
                adapt.Fill(DS.Tables("Rapport_caisse"))
            End Using
            CommandClass_.con.Close()

            If DS.Tables("Rapport_caisse").Rows.Count = 0 Then
                MsgBox("Aucun rapport ne correspond à cette recherche.", MsgBoxStyle.Critical, "Avertissement")
                Return
            End If

            For Each RowRapport_caisse As DataRow In DS.Tables("Rapport_caisse").Rows
                If Not IsDBNull(RowRapport_caisse("logo")) Then
                    Dim filePath As String = Path.Combine(CommandClass_.imagesFolder, RowRapport_caisse("logo").ToString())
                    If File.Exists(filePath) Then
                        RowRapport_caisse("logo") = New Uri(filePath).AbsoluteUri ' Charger l'image depuis imagesFolder
                    Else
                        RowRapport_caisse("logo") = Nothing ' Si l'image n'existe pas, on met Nothing

                    End If
                End If
            Next
            Dim reportDataSource1 = New ReportDataSource("DataSet1", DS.Tables("Rapport_caisse"))
            Rep.LocalReport.DataSources.Add(reportDataSource1)
            Rep.SetDisplayMode(DisplayMode.PrintLayout)
            Rep.ZoomMode = ZoomMode.Percent
            Rep.ZoomPercent = 100
            Rep.RefreshReport()
        End Using
    End Sub
    ''' <summary>
    ''' Range version without the Etat filter: all rows of the barreau between the two days, both
    ''' included.
    ''' </summary>
    Public Sub Imprimer_rapport_Tout_finance_Periodique(idbar As String, date_1 As Date, date_2 As Date, Rep As ReportViewer)
        With (Rep.LocalReport)
            .ReportPath = Application.StartupPath & "\Rapport_caisse.rdlc"
            .DataSources.Clear()
            .EnableExternalImages = True
        End With

        Dim req = "SELECT 
            f.idfinance,
            f.echeance,
            f.montant,
            f.devise,
            f.motif,
            f.date_,

            b.nom_bar,
            b.adresse,
            b.contact,
            img_logo.image_url AS logo

        FROM finance f
        JOIN barreau b ON f.Idbar = b.idbar
            AND IFNULL(b.is_deleted, 0) = 0

LEFT JOIN images_ img_logo
            ON img_logo.entity_type='barreau'
           AND img_logo.entity_id=b.idbar
           AND img_logo.image_type='logo'
           AND img_logo.idbar=b.idbar
           AND img_logo.is_deleted=0

        WHERE f.Idbar = @Idbar
          AND (DATE(f.Date_) BETWEEN  DATE(@Date1) AND DATE(@Date2))
          AND IFNULL(f.is_deleted, 0) = 0"

        cc.Connect()

        Using cmde As New SQLiteCommand(req, CommandClass_.con)
            cmde.Parameters.AddWithValue("@Idbar", idbar)
            cmde.Parameters.AddWithValue("@Date1", date_1.ToString("yyyy-MM-dd"))
            cmde.Parameters.AddWithValue("@Date2", date_2.ToString("yyyy-MM-dd"))
            Dim DS = New DataSet1
            DS.EnforceConstraints = False

            Using adapt As New SQLiteDataAdapter(cmde)
                adapt.Fill(DS.Tables("Rapport_caisse"))
            End Using
            CommandClass_.con.Close()

            ' An empty range, including one where date_1 is after date_2, ends here.
            If DS.Tables("Rapport_caisse").Rows.Count = 0 Then
                MsgBox("Aucun rapport ne correspond à cette recherche.", MsgBoxStyle.Critical, "Avertissement")
                Return
            End If

            For Each RowRapport_caisse As DataRow In DS.Tables("Rapport_caisse").Rows
                If Not IsDBNull(RowRapport_caisse("logo")) Then
                    Dim filePath As String = Path.Combine(CommandClass_.imagesFolder, RowRapport_caisse("logo").ToString())
                    If File.Exists(filePath) Then
                        RowRapport_caisse("logo") = New Uri(filePath).AbsoluteUri ' Charger l'image depuis imagesFolder
                    Else
                        RowRapport_caisse("logo") = Nothing ' Si l'image n'existe pas, on met Nothing

                    End If
                End If
            Next
            Dim reportDataSource1 = New ReportDataSource("DataSet1", DS.Tables("Rapport_caisse"))
            Rep.LocalReport.DataSources.Add(reportDataSource1)
            Rep.SetDisplayMode(DisplayMode.PrintLayout)
            Rep.ZoomMode = ZoomMode.Percent
            Rep.ZoomPercent = 100
            Rep.RefreshReport()
        End Using
    End Sub
    ''' <summary>
    ''' Lists rows with the given Etat whose date falls in the calendar month of targetDate; the day
    ''' and time of targetDate are ignored.
    ''' </summary>
    Public Sub Imprimer_rapport_finance_par_Mois(idbar As String, targetDate As Date, etat As Integer, Rep As ReportViewer)

        Dim yr As String = targetDate.ToString("yyyy")
        ' strftime returns the year as four digits and the month as two digits with a leading
        ' zero, so the same widths are produced here: a targetDate in March gives mo = "03", while
        ' the format "M" would give "3" and match no row.
        Dim mo As String = targetDate.ToString("MM")

        With (Rep.LocalReport)
            .ReportPath = Application.StartupPath & "\Rapport_caisse.rdlc"
            .DataSources.Clear()
            .EnableExternalImages = True
        End With

        ' Year and month are compared as separate strings; strftime returns NULL for a Date_ it
        ' cannot parse, so such rows never match.
        Dim req = "SELECT 
            f.idfinance,
            f.echeance,
            f.montant,
            f.devise,
            f.motif,
            f.date_,

            b.nom_bar,
            b.adresse,
            b.contact,
            img_logo.image_url AS logo


        FROM finance f
        JOIN barreau b ON f.Idbar = b.idbar
            AND IFNULL(b.is_deleted, 0) = 0
LEFT JOIN images_ img_logo
            ON img_logo.entity_type='barreau'
           AND img_logo.entity_id=b.idbar
           AND img_logo.image_type='logo'
           AND img_logo.idbar=b.idbar
           AND img_logo.is_deleted=0

        WHERE f.Idbar = @Idbar
          AND strftime('%Y', f.Date_) = @year
          AND strftime('%m', f.Date_) = @month
          AND f.Etat = @Etat
          AND IFNULL(f.is_deleted, 0) = 0 "

        cc.Connect()

        Using cmde As New SQLiteCommand(req, CommandClass_.con)
            ' The parameter names must stay equal to the @year, @month and @Etat placeholders in
            ' the query text.
            With (cmde.Parameters)
                .AddWithValue("@Idbar", idbar)
                .AddWithValue("@year", yr)
                .AddWithValue("@month", mo)
                .AddWithValue("@Etat", etat)
            End With
            Dim DS = New DataSet1
            DS.EnforceConstraints = False

            Using adapt As New SQLiteDataAdapter(cmde)
                adapt.Fill(DS.Tables("Rapport_caisse"))
            End Using
            CommandClass_.con.Close()

            If DS.Tables("Rapport_caisse").Rows.Count = 0 Then
                MsgBox("Aucun rapport ne correspond à cette recherche.", MsgBoxStyle.Critical, "Avertissement")
                Return
            End If

            For Each RowRapport_caisse As DataRow In DS.Tables("Rapport_caisse").Rows
                If Not IsDBNull(RowRapport_caisse("logo")) Then
                    Dim filePath As String = Path.Combine(CommandClass_.imagesFolder, RowRapport_caisse("logo").ToString())
                    If File.Exists(filePath) Then
                        RowRapport_caisse("logo") = New Uri(filePath).AbsoluteUri ' Charger l'image depuis imagesFolder
                    Else
                        RowRapport_caisse("logo") = Nothing ' Si l'image n'existe pas, on met Nothing

                    End If
                End If
            Next
            Dim reportDataSource1 = New ReportDataSource("DataSet1", DS.Tables("Rapport_caisse"))
            Rep.LocalReport.DataSources.Add(reportDataSource1)
            Rep.SetDisplayMode(DisplayMode.PrintLayout)
            Rep.ZoomMode = ZoomMode.Percent
            Rep.ZoomPercent = 100
            Rep.RefreshReport()
        End Using
    End Sub
    ''' <summary>
    ''' Month version without the Etat filter, covering all rows of the barreau in the month of
    ''' targetDate.
    ''' </summary>
    Public Sub Imprimer_rapport_Tout_finance_par_Mois(idbar As String, targetDate As Date, Rep As ReportViewer)

        ' Same four-digit year and two-digit month widths as the strftime output the query
        ' compares against.
        Dim yr As String = targetDate.ToString("yyyy")
        Dim mo As String = targetDate.ToString("MM")

        With (Rep.LocalReport)
            .ReportPath = Application.StartupPath & "\Rapport_caisse.rdlc"
            .DataSources.Clear()
            .EnableExternalImages = True
        End With

        Dim req = "SELECT 
            f.idfinance,
            f.echeance,
            f.montant,
            f.devise,
            f.motif,
            f.date_,

            b.nom_bar,
            b.adresse,
            b.contact,
            img_logo.image_url AS logo


        FROM finance f
        JOIN barreau b ON f.Idbar = b.idbar
            AND IFNULL(b.is_deleted, 0) = 0

LEFT JOIN images_ img_logo
            ON img_logo.entity_type='barreau'
           AND img_logo.entity_id=b.idbar
           AND img_logo.image_type='logo'
           AND img_logo.idbar=b.idbar
           AND img_logo.is_deleted=0

        WHERE f.Idbar = @Idbar
          AND strftime('%Y', f.Date_) = @year
          AND strftime('%m', f.Date_) = @month
          AND IFNULL(f.is_deleted, 0) = 0 "

        cc.Connect()

        Using cmde As New SQLiteCommand(req, CommandClass_.con)
            With (cmde.Parameters)
                .AddWithValue("@Idbar", idbar)
                .AddWithValue("@year", yr)
                .AddWithValue("@month", mo)
            End With
            Dim DS = New DataSet1
            DS.EnforceConstraints = False

            Using adapt As New SQLiteDataAdapter(cmde)
                adapt.Fill(DS.Tables("Rapport_caisse"))
            End Using
            CommandClass_.con.Close()

            If DS.Tables("Rapport_caisse").Rows.Count = 0 Then
                MsgBox("Aucun rapport ne correspond à cette recherche.", MsgBoxStyle.Critical, "Avertissement")
                Return
            End If

            ' The logo path is made a file URI here too, as in the other cash reports.
            For Each RowRapport_caisse As DataRow In DS.Tables("Rapport_caisse").Rows
                If Not IsDBNull(RowRapport_caisse("logo")) Then
                    Dim filePath As String = Path.Combine(CommandClass_.imagesFolder, RowRapport_caisse("logo").ToString())
                    ' One If expression does the work of the If/Else used in the other methods:
                    ' the URI when the file exists, otherwise Nothing.
                    RowRapport_caisse("logo") = If(File.Exists(filePath), New Uri(filePath).AbsoluteUri, Nothing)
                End If
            Next
            Dim reportDataSource1 = New ReportDataSource("DataSet1", DS.Tables("Rapport_caisse"))
            Rep.LocalReport.DataSources.Add(reportDataSource1)
            Rep.SetDisplayMode(DisplayMode.PrintLayout)
            Rep.ZoomMode = ZoomMode.Percent
            Rep.ZoomPercent = 100
            ' The refresh comes only after the data source is attached, as in the other methods.
            Rep.RefreshReport()
        End Using
    End Sub


End Module
