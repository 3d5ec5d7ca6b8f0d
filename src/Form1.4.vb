' Handles the candidate and election-results screens of Form1: picking and saving a candidate's
' photo and application, showing a selected candidate, and presenting vote results. Both results
' buttons rebuild ListView_Resultat's columns and hook its owner-draw handlers. They then fill the
' list through ChargerForm and build a column chart from the rows. The PDF export and
' RemplirGraphiqueTransparent read the same ListView sub-items by position, so the column order
' set by the buttons is shared state. A separate routine counts lawyers per status and sex from
' SQLite into labels and a chart, and another turns a user photo into bytes kept in imgs_user.
Imports System.IO
Imports System.Data.SQLite
Imports QUAREVAN.CommandClass_
Imports iText.Kernel.Pdf
Imports iText.Layout
Imports iText.Layout.Element
Imports iText.Kernel.Font
Imports iText.Layout.Properties
Imports System.Windows.Forms.DataVisualization.Charting
Imports Color = System.Drawing.Color
Imports FontStyle = System.Drawing.FontStyle

Partial Public Class Form1
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Byte content of the user photo, written only by serializeByte_User; a failed call leaves the
    ''' previous bytes in place.
    ''' </summary>
    Public imgs_user As Byte()

    ''' <summary>
    ''' Its FileName is the path serializeByte_User reads when check_photo_user is checked.
    ''' </summary>
    Friend WithEvents OpenFileDialog2 As OpenFileDialog
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Dialog used to choose the candidate photo shown in photo_candidat.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents Guna2ImageButton21 As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents Guna2ImageButton36 As Guna.UI2.WinForms.Guna2ImageButton

    ''' <summary>
    ''' Lets the user pick a JPG or PNG for the candidate photo. check_photo_ records whether a
    ''' picked file was loaded: it is set on success and cleared when the dialog is cancelled. A
    ''' load failure shows the message and leaves the checkbox as it was. Anything thrown outside
    ''' the inner block is swallowed.
    ''' </summary>
    Private Sub Guna2PictureBox2_Click(sender As Object, e As EventArgs) Handles photo_candidat.Click
        Try
            OpenFileDialog1.Filter = "Images|*.jpg;*.jpeg;*.png"
            OpenFileDialog1.Title = "Choisir une image"

            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                Try
                    ' Charger l'image
                    Dim oldPhoto As System.Drawing.Image = photo_candidat.Image
                    photo_candidat.Image = LoadImageSafe(OpenFileDialog1.FileName)
                    ' The old image is disposed only after the new one is assigned, so the
                    ' PictureBox never holds a disposed image and the replaced bitmap's resources
                    ' are released.
                    If oldPhoto IsNot Nothing Then oldPhoto.Dispose()
                    photo_candidat.SizeMode = PictureBoxSizeMode.Zoom
                    check_photo_.Checked = True
                Catch ex As Exception
                    MessageBox.Show("Impossible de charger l'image : " & ex.Message)
                End Try
            Else
                ' Si le dialogue est annulé
                check_photo_.Checked = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Passes the bar id label and the current session and election type selections to
    ''' cc.Numero_Candidat. The returned text replaces whatever is already in the number box.
    ''' </summary>
    Private Sub Guna2ImageButton25_Click(sender As Object, e As EventArgs) Handles btn_generer_num_candidat.Click
        txtnumero_candidat.Text = (cc.Numero_Candidat(lab_idbar.Text, cosesion_candidat.Text, cotype_elec_candiature.Text))
    End Sub


    ''' <summary>
    ''' Saves a candidature from the form fields, then resets the form and disables the button until
    ''' it is enabled again elsewhere.
    ''' </summary>
    Private Sub btnValider_candidature_Click(sender As Object, e As EventArgs) Handles btnValider_candidature.Click
        Try
            ' All five fields are required. Exit Try leaves the block before anything is saved, so
            ' no partial record is written.
            If String.IsNullOrWhiteSpace(txtId_candiature_Av.Text) OrElse
               String.IsNullOrWhiteSpace(txtid_candidat.Text) OrElse
               String.IsNullOrWhiteSpace(txtnumero_candidat.Text) OrElse
               String.IsNullOrWhiteSpace(cosesion_candidat.Text) OrElse
               String.IsNullOrWhiteSpace(cotype_elec_candiature.Text) Then

                MsgBox("Veuillez remplir tous les champs obligatoires.", MsgBoxStyle.Critical)
                Exit Try
            End If
            Dim img_candidat As System.Drawing.Image = Nothing
            If photo_candidat.Image IsNot Nothing Then
                ' A new Bitmap copy is passed rather than the PictureBox's own image, because that
                ' image is replaced by the placeholder a few lines later.
                img_candidat = New Bitmap(photo_candidat.Image)
            End If

            Dim soubassement As String = Nothing
            ' The soubassement path is passed only when it names an existing file. An empty box or
            ' a missing file sends Nothing.
            If Not String.IsNullOrWhiteSpace(txtsoubassement_ct.Text) AndAlso File.Exists(txtsoubassement_ct.Text) Then
                soubassement = txtsoubassement_ct.Text
            End If

            ' The date is sent as text in yyyy-MM-dd form, for example 2000-01-31 for 31 January
            ' 2000, whatever the machine's culture.
            cc.valider_candidature(txtId_candiature_Av.Text, txtid_candidat.Text, cosesion_candidat.Text,
                                      cotype_elec_candiature.Text, txtnumero_candidat.Text, soubassement, img_candidat,
                                      Now.ToString("yyyy-MM-dd"), lab_idbar.Text)
            ' The reset runs only after valider_candidature returns. If that call throws, the
            ' catch shows the error and the form keeps its entries.
            cc.annuler(T_Candidature)
            cc.Annuler_checked(Me)

            photo_candidat.Image = My.Resources.add_user
            btnValider_candidature.Enabled = False


        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try
    End Sub

    Private Sub Label115_Click(sender As Object, e As EventArgs) Handles Lab_postnom_candidat.Click

    End Sub


    ''' <summary>
    ''' The fields are cleared before the selection test because the event also fires when the
    ''' selection is removed; without the clear, the previous candidate would stay on screen. Each
    ''' item's Tag must hold the id passed to Select_Candidat_byID, which fills the labels and the
    ''' photo.
    ''' </summary>
    Private Sub ListView_candidat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView_candidat.SelectedIndexChanged
        Lab_idcandidature.Text = ""
        lab_nom_candidat.Text = ""
        Lab_postnom_candidat.Text = ""
        Lab_Prenom_candidat.Text = ""
        Lab_numero_candidat.Text = ""
        photo_candidat_choix.Image = Nothing
        Lab_postnom_candidat.Visible = True
        Lab_Prenom_candidat.Visible = True
        Lab_numero_candidat.Visible = True
        photo_candidat_choix.Visible = True
        If ListView_candidat.SelectedItems.Count > 0 Then
            ChargerForm.Select_Candidat_byID(ListView_candidat.SelectedItems(0).Tag.ToString, lab_nom_candidat, Lab_postnom_candidat, Lab_Prenom_candidat, Lab_numero_candidat, Lab_idcandidature, photo_candidat_choix)
        End If
    End Sub

    Private Sub Lab_idavocat_Click(sender As Object, e As EventArgs) Handles Lab_idavocat.Click

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Two-phase fade driven by the fadingOut and fadingIn flags. It fades the form down to half
    ''' opacity, shows FrmLoading, and then fades the form back to full opacity.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs)
        If fadingOut Then
            ' Diminuer l'opacité progressivement
            If Me.Opacity > 0.5 Then
                ' From 1.0, about ten ticks of 0.05 bring opacity to 0.5. The next tick stops the
                ' timer and moves to the loading dialog.
                Me.Opacity -= 0.05 ' Réduit l'opacité
            Else
                Timer1.Stop()
                fadingOut = False
                Dim loadingForm As New FrmLoading()
                ' ShowDialog blocks until FrmLoading closes, so the fade-in only starts after it
                ' is dismissed.
                loadingForm.ShowDialog()
                fadingIn = True
                Timer1.Start()
            End If
        ElseIf fadingIn Then
            ' Augmenter l'opacité progressivement
            If Me.Opacity < 1.0 Then
                Me.Opacity += 0.05 ' Augmente l'opacité
            Else
                ' Opacity is pinned to exactly 1.0 so that accumulated floating-point steps do not
                ' leave it just short of full.
                Me.Opacity = 1.0 ' Déjà visible
                Timer1.Stop() ' Arrêter la minuterie
                fadingIn = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads results for the session and election type chosen on the results tab and shows the
    ''' list. It then charts the rows, and any error is shown in a message box.
    ''' </summary>
    Private Sub Guna2GradientButton27_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton27.Click
        Try
            With ListView_Resultat
                .View = View.Details
                .Columns.Clear()
                ' The column positions are relied on elsewhere. Index 1 is the name, 2 the
                ' candidate number and 3 the votes, and RemplirGraphiqueTransparent and the PDF
                ' export read SubItems(1) to (3). Column 0 is an unlabelled narrow column.
                .Columns.Add("", 70)
                .Columns.Add("Nom complet", 450)
                .Columns.Add("N° candidat", 100)
                .Columns.Add("Voix obtenues", 250)

                .Columns(1).TextAlign = System.Windows.Forms.HorizontalAlignment.Left
                .Columns(2).TextAlign = System.Windows.Forms.HorizontalAlignment.Center
                .Columns(3).TextAlign = System.Windows.Forms.HorizontalAlignment.Left

                .FullRowSelect = True
                .GridLines = True
                .OwnerDraw = True

            End With
            ListView_Resultat.OwnerDraw = True
            ' Removing before adding keeps exactly one copy of each handler however many times the
            ' button is clicked. Without it every click would attach another handler and repaint
            ' headers repeatedly. Removing a handler that is not attached does nothing.
            RemoveHandler ListView_Resultat.DrawColumnHeader, AddressOf LV_DrawColumnHeader
            RemoveHandler ListView_Resultat.DrawItem, AddressOf LV_DrawItem
            RemoveHandler ListView_Resultat.DrawSubItem, AddressOf LV_DrawSubItem
            AddHandler ListView_Resultat.DrawColumnHeader, AddressOf LV_DrawColumnHeader
            AddHandler ListView_Resultat.DrawItem, AddressOf LV_DrawItem
            AddHandler ListView_Resultat.DrawSubItem, AddressOf LV_DrawSubItem

            ListView_Resultat.Visible = True
            ChargerForm.ChargerResultatsElectionSQLite(ListView_Resultat, cosession_resultat.Text, coType_elec_resultat.Text, lblTotalVotants, lblTotalCandidats)
            ' The chart is built from the ListView rows, so it must run after the list has been
            ' loaded.
            RemplirGraphiqueTransparent(ListView_Resultat, Chart_Resultats)

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try
    End Sub
    ''' <summary>
    ''' Paints each header cell with a dark background and centred bold white text.
    ''' </summary>
    Private Sub LV_DrawColumnHeader(sender As Object, e As DrawListViewColumnHeaderEventArgs)
        Dim BackColor As Color = Color.FromArgb(19, 23, 28)
        Dim ForeColor As Color = Color.White

        Using headerBackBrush As New SolidBrush(BackColor)
            e.Graphics.FillRectangle(headerBackBrush, e.Bounds)
        End Using

        Using headerfont As New System.Drawing.Font("Segoe UI", 13, FontStyle.Bold)
            TextRenderer.DrawText(e.Graphics, e.Header.Text, headerfont, e.Bounds, ForeColor,
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Using
        ' With DrawDefault False the system does not paint over the custom header.
        e.DrawDefault = False
    End Sub

    Private Sub LV_DrawItem(sender As Object, e As DrawListViewItemEventArgs)

    End Sub
    Private Sub LV_DrawSubItem(sender As Object, e As DrawListViewSubItemEventArgs)
        ' The cells themselves are left to the system's default drawing; only the headers are
        ' custom.
        e.DrawDefault = True

    End Sub

    ''' <summary>
    ''' Rebuilds the chart from scratch on every call, with one transparent area and one column
    ''' series holding one point per ListView row in list order. Clearing series and areas first
    ''' stops repeated calls from stacking series.
    ''' </summary>
    Public Sub RemplirGraphiqueTransparent(ByVal lv As ListView, ByVal chart As DataVisualization.Charting.Chart)
        chart.Series.Clear()
        chart.ChartAreas.Clear()

        Dim area As New DataVisualization.Charting.ChartArea("ResultatsArea")
        chart.ChartAreas.Add(area)

        chart.BackColor = Color.Transparent
        area.BackColor = Color.Transparent

        area.AxisX.LabelStyle.ForeColor = Color.DodgerBlue
        area.AxisY.LabelStyle.ForeColor = Color.DodgerBlue

        area.AxisX.MajorGrid.LineColor = Color.FromArgb(80, Color.White)
        area.AxisY.MajorGrid.LineColor = Color.FromArgb(80, Color.White)

        area.AxisX.TitleForeColor = System.Drawing.Color.Red
        area.AxisY.TitleForeColor = System.Drawing.Color.Red

        area.AxisX.TitleFont = New System.Drawing.Font("Segoe UI", 12, FontStyle.Regular)
        area.AxisY.TitleFont = New System.Drawing.Font("Segoe UI", 12, FontStyle.Regular)

        Dim serieVoix As New DataVisualization.Charting.Series("Voix")
        serieVoix.ChartType = DataVisualization.Charting.SeriesChartType.Column
        serieVoix.XValueType = DataVisualization.Charting.ChartValueType.String
        serieVoix.YValueType = DataVisualization.Charting.ChartValueType.Int32
        serieVoix.Color = Color.FromArgb(255, 0, 122, 204)
        chart.Series.Add(serieVoix)

        For Each item As ListViewItem In lv.Items
            Dim nom As String = item.SubItems(1).Text
            ' The vote count is the text of sub-item 3 up to its first space, so "125 voix" gives
            ' 125. A first token that is not a number makes Convert.ToInt32 throw, and the
            ' exception reaches the calling handler.
            Dim voix As Integer = Convert.ToInt32(item.SubItems(3).Text.Split(" "c)(0))
            serieVoix.Points.AddXY(nom, voix)
        Next

        chart.ChartAreas(0).AxisX.LabelStyle.Angle = -45
        ' An interval of 1 shows a label for every candidate instead of letting the axis skip
        ' some. The -45 degree angle keeps long names from overlapping.
        chart.ChartAreas(0).AxisX.Interval = 1
        chart.ChartAreas(0).AxisY.Title = "Nombre de voix"
        chart.ChartAreas(0).AxisX.Title = "Candidats"
    End Sub

    ''' <summary>
    ''' Same as the results button, but it reads the session and election type from the statistics
    ''' tab and shows the chart rather than the list. Header alignment also differs. Any exception,
    ''' including a bad vote count while charting, is swallowed without a message.
    ''' </summary>
    Private Sub Guna2GradientButton29_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton29.Click
        Try
            With ListView_Resultat
                .View = View.Details
                .Columns.Clear()
                .Columns.Add("", 70)
                .Columns.Add("Nom complet", 450)
                .Columns.Add("N° candidat", 100)
                .Columns.Add("Voix obtenues", 250)
                .Columns(1).TextAlign = System.Windows.Forms.HorizontalAlignment.Left
                .Columns(2).TextAlign = System.Windows.Forms.HorizontalAlignment.Right
                .Columns(3).TextAlign = System.Windows.Forms.HorizontalAlignment.Center
                .FullRowSelect = True
                .GridLines = True
                .OwnerDraw = True
            End With
            ListView_Resultat.OwnerDraw = True
            RemoveHandler ListView_Resultat.DrawColumnHeader, AddressOf LV_DrawColumnHeader
            RemoveHandler ListView_Resultat.DrawItem, AddressOf LV_DrawItem
            RemoveHandler ListView_Resultat.DrawSubItem, AddressOf LV_DrawSubItem
            AddHandler ListView_Resultat.DrawColumnHeader, AddressOf LV_DrawColumnHeader
            AddHandler ListView_Resultat.DrawItem, AddressOf LV_DrawItem
            AddHandler ListView_Resultat.DrawSubItem, AddressOf LV_DrawSubItem

            ChargerForm.ChargerResultatsElectionSQLite(ListView_Resultat, cosession_stat.Text, Cotype_elec_Stat.Text, lblTotalVotants, lblTotalCandidats)
            Chart_Resultats.Visible = True
            RemplirGraphiqueTransparent(ListView_Resultat, Chart_Resultats)


        Catch ex As Exception

        End Try
    End Sub

    Private Sub Guna2ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cotype_elec_Stat.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Writes the current results to a PDF chosen by the user. The PDF contains a title, the voter
    ''' and candidate totals, a table of the ListView rows, the chart as an image if it has a
    ''' series, and a date line.
    ''' </summary>
    Private Sub btnImprimerPDF_Click(sender As Object, e As EventArgs) Handles btnImprimerPDF.Click
        Try
            Dim saveFileDialog As New SaveFileDialog()
            saveFileDialog.Filter = "Fichiers PDF|*.pdf"
            saveFileDialog.FileName = "Resultats_Election.pdf"

            If saveFileDialog.ShowDialog() = DialogResult.OK Then
                ' Création du PDF
                Dim pdfWriter As New PdfWriter(saveFileDialog.FileName)
                Dim pdfDoc As New PdfDocument(pdfWriter)
                ' Closing the Document at the end also finishes the PdfDocument and writer built
                ' here, which completes the file on disk.
                Dim document As New Document(pdfDoc)

                ' Définir les marges (20 mm sur toute la page)
                Dim margeGenerale As Single = 56.7F ' 20 mm en points PDF (1 mm = 2.83465 points)
                document.SetMargins(margeGenerale, margeGenerale, margeGenerale, margeGenerale)

                ' Définir la police pour le titre
                Dim fontTitre As PdfFont = PdfFontFactory.CreateFont("Helvetica-Bold")
                ' The title always uses the election type from the results tab's combo box,
                ' whichever button filled the list.
                Dim titre As String = "RESULTAT DE L'ELECTION DE " & coType_elec_resultat.Text.ToUpper()
                Dim paragraphTitre As New Paragraph(titre)
                paragraphTitre.SetFont(fontTitre)
                paragraphTitre.SetFontSize(14) ' Taille du titre
                paragraphTitre.SetTextAlignment(TextAlignment.CENTER)
                document.Add(paragraphTitre)

                ' Ajouter un espace après le titre
                document.Add(New Paragraph(vbCrLf))
                document.Add(New Paragraph(vbCrLf))

                ' Ajouter les informations supplémentaires (nombre total de votants et de candidats)
                Dim paragraphVotants As New Paragraph("Nombre total des votants  : " & lblTotalVotants.Text)
                Dim fontNormal As PdfFont = PdfFontFactory.CreateFont("Courier")
                paragraphVotants.SetFont(fontNormal)
                paragraphVotants.SetFontSize(10) ' Taille du texte pour les informations supplémentaires
                paragraphVotants.SetTextAlignment(TextAlignment.LEFT)
                document.Add(paragraphVotants)

                document.Add(New Paragraph(vbCrLf))
                Dim paragraphCandidats As New Paragraph("Nombre total des candidats  : " & lblTotalCandidats.Text)
                paragraphCandidats.SetFont(fontNormal)
                paragraphCandidats.SetFontSize(10) ' Taille du texte pour les informations supplémentaires
                paragraphCandidats.SetTextAlignment(TextAlignment.LEFT)
                document.Add(paragraphCandidats)
                document.Add(New Paragraph(vbCrLf))



                ' Créer le tableau avec les résultats de la ListView (3 colonnes : Nom, N° candidat, Voix obtenues)
                Dim table As New Table(3)  ' 3 colonnes
                ' Setting the width to 100 percent makes the three columns fill the space between
                ' the margins.
                table.SetWidth(UnitValue.CreatePercentValue(100))

                ' Ajouter les entêtes de colonne
                table.AddHeaderCell("Nom/Post-nom/Prénom")
                table.AddHeaderCell("N° candidat")
                table.AddHeaderCell("Voix obtenues")

                ' Ajouter les données de la ListView dans le tableau
                For Each item As ListViewItem In ListView_Resultat.Items
                    ' The table is filled row by row, so three AddCell calls per item make one
                    ' row. ListView column 0 is not exported.
                    table.AddCell(item.SubItems(1).Text) ' Nom
                    table.AddCell(item.SubItems(2).Text) ' N° candidat
                    table.AddCell(item.SubItems(3).Text) ' Voix obtenues
                Next

                ' Ajouter le tableau au document
                document.Add(table)

                ' Ajouter un espace avant d'ajouter l'image du graphique
                document.Add(New Paragraph(vbCrLf))
                ' The chart is exported only when it has been filled at least once. A chart with
                ' no series adds no image.
                If Chart_Resultats.Series.Count > 0 Then
                    Using stream As New MemoryStream()
                        Chart_Resultats.SaveImage(stream, ChartImageFormat.Png)
                        stream.Position = 0
                        Dim img As New iText.Layout.Element.Image(iText.IO.Image.ImageDataFactory.Create(stream.ToArray()))
                        ' ScaleToFit keeps the aspect ratio while keeping the image within 500 by
                        ' 400 points.
                        img.ScaleToFit(500, 400) ' Redimensionner l'image
                        img.SetHorizontalAlignment(HorizontalAlignment.CENTER)
                        document.Add(img)
                    End Using
                End If

                ' Ajouter un espace avant la date de finalisation
                document.Add(New Paragraph(vbCrLf))

                ' Ajouter la date de finalisation
                Dim paragraphDateFinale As New Paragraph("Fait le " & Now().ToShortDateString())
                ' ToShortDateString uses the current culture, so the date format follows the
                ' machine's settings.
                paragraphDateFinale.SetFont(fontNormal)
                paragraphDateFinale.SetFontSize(10) ' Taille du texte pour la date
                paragraphDateFinale.SetTextAlignment(TextAlignment.RIGHT)

                document.Add(paragraphDateFinale)

                ' Fermer le document
                document.Close()

                ' The success message appears only after Close returns; any earlier exception goes
                ' to the catch instead.
                MessageBox.Show("PDF généré avec succès !", "Succès", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try
    End Sub


    ''' <summary>
    ''' Counts the lawyers of the current bar by status and sex. It fills nine labels with men,
    ''' women and totals for "liste", "tableau" and both combined, and draws a two-column chart of
    ''' the per-status totals.
    ''' </summary>
    Public Sub ChargerStatistiquesAvocats_SQLite(ByVal lblHListe As Label, ByVal lblFListe As Label, ByVal lblTListe As Label, ByVal lblHTableau As Label, ByVal lblFTableau As Label, ByVal lblTTableau As Label, ByVal lblHGlobal As Label, ByVal lblFGlobal As Label, ByVal lblTGlobal As Label, ByVal chartStats As DataVisualization.Charting.Chart)
        Dim liste_hommes_a_liste As Integer = 0
        Dim liste_femmes_a_liste As Integer = 0
        Dim tableau_hommes_au_tableau As Integer = 0
        Dim tableau_femmes_au_tableau As Integer = 0

        ' One row per distinct statut for the current idbar, with separate counts for sexe 'M' and
        ' 'F'. Rows with any other sexe value fall into neither count.
        Dim sql As String = "SELECT 
            statut,
            SUM(CASE WHEN sexe = 'M' THEN 1 ELSE 0 END) AS total_hommes,
            SUM(CASE WHEN sexe = 'F' THEN 1 ELSE 0 END) AS total_femmes
         FROM avocat WHERE idbar=@idbar
         GROUP BY statut;"
        cc.Connect()
        Using cmd As New SQLiteCommand(sql, con)
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@idbar", lab_idbar.Text)

            Using reader As SQLiteDataReader = cmd.ExecuteReader()
                While reader.Read()
                    ' Trimming and lowercasing let spellings such as "Au Tableau " match. Rows
                    ' whose status matches none of the listed spellings are ignored entirely.
                    Dim statut As String = reader("statut").ToString().Trim().ToLower()

                    If statut = "liste" OrElse statut = "à la liste" OrElse statut = "a la liste" Then
                        ' Each matching row adds to these counts. If both "liste" and
                        ' "à la liste" occur as separate groups, all of them are counted.
                        liste_hommes_a_liste += CInt(reader("total_hommes"))
                        liste_femmes_a_liste += CInt(reader("total_femmes"))

                    ElseIf statut = "tableau" OrElse statut = "au tableau" Then
                        tableau_hommes_au_tableau += CInt(reader("total_hommes"))
                        tableau_femmes_au_tableau += CInt(reader("total_femmes"))

                    End If
                End While
            End Using
        End Using

        ' Calcul des totaux par colonne
        Dim total_hommes As Integer = liste_hommes_a_liste + tableau_hommes_au_tableau
        ' Example: groups ("liste", 3, 2) and ("au tableau", 5, 4) give 8 men, 6 women and a
        ' global total of 14. The liste total is 5 and the tableau total is 9.
        Dim total_femmes As Integer = liste_femmes_a_liste + tableau_femmes_au_tableau
        Dim total_global As Integer = total_hommes + total_femmes

        ' Affichage dans les labels
        lblHListe.Text = liste_hommes_a_liste
        ' The integers are turned into label text by implicit conversion.
        lblFListe.Text = liste_femmes_a_liste
        lblTListe.Text = liste_hommes_a_liste + liste_femmes_a_liste

        lblHTableau.Text = tableau_hommes_au_tableau
        lblFTableau.Text = tableau_femmes_au_tableau
        lblTTableau.Text = tableau_hommes_au_tableau + tableau_femmes_au_tableau

        lblHGlobal.Text = total_hommes
        lblFGlobal.Text = total_femmes
        lblTGlobal.Text = total_global

        ' Configuration du chart
        chartStats.Series.Clear()
        ' Clearing the series and areas before adding new ones keeps repeated calls from stacking
        ' old columns.
        chartStats.ChartAreas.Clear()

        Dim area As New DataVisualization.Charting.ChartArea("Area")
        chartStats.ChartAreas.Add(area)
        chartStats.BackColor = Color.Transparent
        area.BackColor = Color.Transparent

        area.AxisX.LabelStyle.ForeColor = Color.White
        area.AxisY.LabelStyle.ForeColor = Color.White
        area.AxisX.TitleForeColor = Color.White
        area.AxisY.TitleForeColor = Color.White

        area.AxisX.TitleFont = New System.Drawing.Font("Segoe UI", 12, FontStyle.Bold)
        area.AxisY.TitleFont = New System.Drawing.Font("Segoe UI", 12, FontStyle.Bold)

        area.AxisX.MajorGrid.LineColor = Color.FromArgb(50, Color.White)
        area.AxisY.MajorGrid.LineColor = Color.FromArgb(50, Color.White)

        Dim serie As New DataVisualization.Charting.Series("Avocats")
        serie.ChartType = DataVisualization.Charting.SeriesChartType.Column
        serie.Color = Color.FromArgb(255, 0, 122, 204)
        serie.XValueType = DataVisualization.Charting.ChartValueType.String
        serie.YValueType = DataVisualization.Charting.ChartValueType.Int32
        chartStats.Series.Add(serie)

        ' Ajouter les points au graphique
        serie.Points.AddXY("À la liste", liste_hommes_a_liste + liste_femmes_a_liste)
        ' The chart shows only the combined totals per status; the split by sex appears only in
        ' the labels.
        serie.Points.AddXY("Au tableau", tableau_hommes_au_tableau + tableau_femmes_au_tableau)

        area.AxisX.Interval = 1
        area.AxisX.LabelStyle.Angle = -45
        area.AxisY.Title = "Nombre d'avocats"
        area.AxisX.Title = "Statuts"
    End Sub


    Private Sub Guna2CustomGradientPanel3_Paint(sender As Object, e As PaintEventArgs) Handles Guna2CustomGradientPanel3.Paint

    End Sub
    ''' <summary>
    ''' Shows the selected tab's title in upper case and unchecks the two image buttons on each tab
    ''' change. A change that leaves no tab selected does nothing.
    ''' </summary>
    Private Sub Menu__SelectedIndexChanged(sender As Object, e As EventArgs) Handles Menu_.SelectedIndexChanged

        If Menu_.SelectedTab IsNot Nothing Then

            Lab_titre.Text = Menu_.SelectedTab.Text.ToUpper()
            FocusManager.StopKeepFocus()
            Guna2ImageButton21.Checked = False
            Guna2ImageButton36.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Fills imgs_user with photo bytes. When check_photo_user is checked, the raw bytes of the
    ''' picked file are kept in their original format. Otherwise the PictureBox image is re-encoded
    ''' as PNG. An error, such as an empty PictureBox, shows a message and leaves imgs_user
    ''' unchanged.
    ''' </summary>
    Public Sub serializeByte_User(ByVal p As PictureBox)
        Try
            If check_photo_user.Checked = True Then
                ' The whole file is read into memory in one call, using the stream length as the
                ' byte count.
                Using img As New FileStream(OpenFileDialog2.FileName, FileMode.Open, FileAccess.Read)
                    Using r As New BinaryReader(img)
                        imgs_user = r.ReadBytes(Int(img.Length))
                    End Using
                End Using
            Else
                ' PNG encoding here means that a JPG already displayed is stored as PNG bytes, not
                ' as the original file.
                Dim ms As New MemoryStream
                p.Image.Save(ms, System.Drawing.Imaging.ImageFormat.Png) ' Sauvegarder l'image dans le flux
                imgs_user = ms.ToArray() ' Convertir en tableau de bytes
            End If

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub
End Class
