' Queries a SQLite database through the shared connection CommandClass_.con, after cc.Connect(),
' and pushes the results into WinForms controls: labels, list views, grids, a picture box, a
' progress bar and ReportViewer reports. Each procedure builds a parameterised command, reads rows
' with a reader, an adapter or a scalar, and writes the values straight into the controls passed
' in. Every query is scoped to a bar id (idbar), and most skip rows whose is_deleted is set. The
' lawyer lookup and the quorum counters also update controls on Form1. The counters can trigger a
' sound and speech alert once attendance reaches half the active lawyers.
Imports System.Data.SQLite
Imports System.IO
Imports System.Media
Imports System.Speech.Synthesis
Imports Guna.UI2.WinForms
Imports Microsoft.Reporting.WinForms


Partial Module ChargerForm

    ''' <summary>
    ''' Counts users of one bar grouped by the sexe column and shows the male, female and combined
    ''' totals. Values are trimmed and lower-cased, so "M", " homme" and "Homme" all count as male.
    ''' Any other value, including NULL (which reads as ""), falls into neither count and is left
    ''' out of the total.
    ''' </summary>
    Public Sub AfficherStatSexeUtilisateurs_(idbar As String, lblHomme As Label, lblFemme As Label, lblTotal As Label)
        Try
            Dim requete As String = "
            SELECT sexe, COUNT(*) AS nombre
            FROM utilisateur
            WHERE idbar = @idbar
            GROUP BY sexe
        "

            cc.Connect()
            Using cmd As New SQLiteCommand(requete, CommandClass_.con)
                cmd.Parameters.AddWithValue("@idbar", idbar)

                Dim homme As Integer = 0
                Dim femme As Integer = 0

                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    While reader.Read()
                        Dim sexe As String = reader("sexe").ToString().Trim().ToLower()
                        Dim nombre As Integer = Convert.ToInt32(reader("nombre"))

                        ' Each matching group replaces the count rather than adding to it. So if
                        ' both "m" (3 rows) and "homme" (2 rows) groups exist, whichever is read
                        ' last wins, giving 3 or 2 rather than 5.
                        If sexe = "m" OrElse sexe = "homme" Then
                            homme = nombre
                        ElseIf sexe = "f" OrElse sexe = "femme" Then
                            femme = nombre
                        End If
                    End While
                End Using

                Dim total As Integer = homme + femme

                lblHomme.Text = homme.ToString()
                lblFemme.Text = femme.ToString()
                lblTotal.Text = total.ToString()
            End Using

        Catch ex As Exception
            MessageBox.Show("Erreur : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills a ListView with one item per DataTable row, labelled "name lastname" and tagged with
    ''' the id column as a string. The item's picture comes from an ImageList that is rebuilt in
    ''' parallel. Any error outside the per-image load aborts the remaining rows and shows a
    ''' critical message box.
    ''' </summary>
    Friend Sub Load_Users(ByVal image_list As ImageList,
                      ByVal listview_ As ListView,
                      ByVal data_table As DataTable,
                      ByVal imageError_ As Image,
                      ByVal column_ImagePath As String,
                      ByVal column_id As String,
                      ByVal column_name As String,
                      ByVal column_lastname As String)
        Try
            ' Both collections are cleared together so that image index i and item i stay aligned
            ' from zero; each row adds exactly one image.
            image_list.Images.Clear()
            listview_.Items.Clear()

            For i As Integer = 0 To data_table.Rows.Count - 1
                ' Starts from the fallback image, so a NULL path, a missing file or an unreadable
                ' file all end up with imageError_.
                Dim UserImage As Image = imageError_

                Try
                    ' Vérifier si le chemin d'image existe et que le fichier est présent
                    If Not IsDBNull(data_table.Rows(i)(column_ImagePath)) Then
                        Dim imgPath = data_table.Rows(i)(column_ImagePath).ToString()

                        If IO.File.Exists(imgPath) Then
                            Using fs As New IO.FileStream(imgPath, IO.FileMode.Open, IO.FileAccess.Read)
                                Using img As Image = Image.FromStream(fs)
                                    ' The decoded image is copied into a new Bitmap because a GDI+
                                    ' image made by FromStream needs its stream for its whole
                                    ' life. The copy outlives the FileStream closed just below,
                                    ' and the file is not kept locked.
                                    UserImage = New Bitmap(img)
                                End Using
                            End Using
                        End If
                    End If
                Catch
                    UserImage = imageError_ ' Erreur lors du chargement → image par défaut
                End Try

                ' Ajouter à la liste images
                image_list.Images.Add(UserImage)

                Dim fullName = data_table.Rows(i)(column_name).ToString() & " " & data_table.Rows(i)(column_lastname).ToString()
                ' Image index i points at the image added just above for the same row.
                Dim lstVI As New ListViewItem(fullName, i)
                lstVI.Tag = data_table.Rows(i)(column_id).ToString()
                listview_.Items.Add(lstVI)
            Next

        Catch ex As Exception
            MsgBox("Erreur Load_Users : " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Refills an unbound DataGridView with the non-deleted users of a bar whose nom or prenom
    ''' contains the given text. An empty search text gives the pattern "%%", which lists every user
    ''' of the bar. The grid needs at least five columns in the order id, prenom, Nom, profil,
    ''' Date_.
    ''' </summary>
    Public Sub rechercher_User(idbar As String,
                                nom As String,
                                dt As DataGridView)
        cc.Connect()
        Try


            dt.Rows.Clear()


            ' The same @nom parameter is used for both LIKE tests. SQLite's LIKE ignores case only
            ' for ASCII letters, so accented letters must match case exactly.
            Using cmd As New SQLiteCommand("SELECT * FROM Utilisateur  where  idbar=@idbar AND  is_deleted=0   AND (nom like @nom Or prenom Like @nom) ", CommandClass_.con)
                With cmd
                    With .Parameters
                        .Clear()

                        .AddWithValue("@idbar", idbar)
                        ' Wrapping in % on the parameter value, not in the SQL text, gives a
                        ' substring match while keeping the input parameterised. For example, "lu"
                        ' becomes "%lu%".
                        .AddWithValue("@nom", "%" & nom & "%")

                    End With

                    Using dr = cmd.ExecuteReader
                        While dr.Read = True
                            ' The values are added by position, so this array order must match the
                            ' grid's column order.
                            dt.Rows.Add({dr.Item("idutilisateur"),
                                            dr.Item("prenom"),
                                         dr.Item("Nom"),
                                         dr.Item("profil"),
                                         dr.Item("Date_")})

                        End While
                    End Using
                End With
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")

        End Try
    End Sub

    ''' <summary>
    ''' Same as rechercher_User but without the name filter. It lists every non-deleted user of the
    ''' bar into the same five-column grid layout.
    ''' </summary>
    Public Sub afficher_User(idbar As String, dt As DataGridView)
        cc.Connect()
        Try


            dt.Rows.Clear()


            Using cmd As New SQLiteCommand("SELECT * FROM Utilisateur  where idbar=@idbar  AND is_deleted=0", CommandClass_.con)
                With cmd
                    With .Parameters
                        .Clear()
                        .AddWithValue("@idbar", idbar)
                    End With

                    Using dr = cmd.ExecuteReader
                        While dr.Read = True
                            dt.Rows.Add({dr.Item("idutilisateur"),
                                            dr.Item("prenom"),
                                         dr.Item("Nom"),
                                         dr.Item("profil"),
                                         dr.Item("Date_")})

                        End While
                    End Using
                End With
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")

        End Try
    End Sub


    ''' <summary>
    ''' Unticks every checkbox that is a direct child of the given container; nested containers are
    ''' not searched.
    ''' </summary>
    Public Sub checked_false(GB As Control)
        For Each ctrl As Control In GB.Controls
            If TypeOf ctrl Is CheckBox Then
                CType(ctrl, CheckBox).Checked = False
            ElseIf TypeOf ctrl Is Guna2CheckBox Then
                CType(ctrl, CheckBox).Checked = False
            End If
        Next

    End Sub

    ''' <summary>
    ''' Looks up a lawyer by voting code in the bar shown on Form1, then fills the given controls
    ''' with id, ONA number, full name, status, state and photo. In every outcome it shows a mark or
    ''' warning animation on Form1, stops FocusManager's focus keeping, and unchecks Form1's two
    ''' scan toggle buttons. The idbar comes from Form1.lab_idbar rather than a parameter.
    ''' </summary>
    Public Sub Select_Votant_Procuration(code_vote As String, id_ As Control, Num_ONA As Control, noms As Control, Statut As Control, Etat As Control, pic As PictureBox)
        Try
            cc.Connect()
            ' The outputs are cleared first, so a rejected or unknown code never leaves the
            ' previous lawyer's data on screen.
            noms.Text = ""
            Num_ONA.Text = ""
            Statut.Text = ""
            id_.Text = ""
            Etat.Text = ""
            pic.Image = Nothing

            ' Vérifier si l'avocat est actif et inscrit dans ce barreau
            Dim queryCheck As String = "
            SELECT COUNT(*) FROM avocat a
            WHERE a.Code_vote = @Code_vote
              AND a.idbar=@idbar
              AND a.Etat='actif'
              AND a.is_deleted = 0"

            Using cmdCheck As New SQLiteCommand(queryCheck, CommandClass_.con)
                cmdCheck.Parameters.AddWithValue("@Code_vote", code_vote)
                cmdCheck.Parameters.AddWithValue("@idbar", Form1.lab_idbar.Text)
                ' The first query adds Etat='actif'; the second does not. A code that passes here
                ' is therefore known to be active before its details are loaded.
                Dim exists As Integer = Convert.ToInt32(cmdCheck.ExecuteScalar())

                ' The early Return skips both the detail load and the photo, leaving the outputs
                ' blank from the reset above.
                If exists = 0 Then
                    ' Avocat inconnu ou inactif
                    FrmScanner_card.AnimateTransition(Form1.pic_feed_back, My.Resources.warning)
                    FocusManager.StopKeepFocus()
                    Form1.Guna2ImageButton21.Checked = False
                    Form1.Guna2ImageButton36.Checked = False
                    Return
                End If
            End Using

            ' Charger les données de l’avocat
            Dim query As String = "
            SELECT a.idavocat, a.numero_ONA, a.nom, a.postnom, a.prenom, a.Statut, a.Etat
            FROM avocat a
            WHERE a.Code_vote = @Code_vote AND a.idbar=@idbar
              AND a.is_deleted = 0"

            Dim idAvocat As String = Nothing

            Using cmd As New SQLiteCommand(query, CommandClass_.con)
                cmd.Parameters.AddWithValue("@Code_vote", code_vote)
                cmd.Parameters.AddWithValue("@idbar", Form1.lab_idbar.Text)

                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    ' Only the first matching row is used if several lawyers share the code in the
                    ' bar.
                    If reader.Read() Then
                        idAvocat = reader("idavocat").ToString()
                        ' The display name is built as nom, postnom, prenom, separated by single
                        ' spaces.
                        noms.Text = reader("nom").ToString() & " " & reader("postnom").ToString() & " " & reader("prenom").ToString()
                        Num_ONA.Text = reader("numero_ONA").ToString()
                        Statut.Text = reader("Statut").ToString()
                        Etat.Text = reader("Etat").ToString()
                        id_.Text = idAvocat
                        FocusManager.StopKeepFocus()
                        FrmScanner_card.AnimateTransition(Form1.pic_feed_back, My.Resources.mark)
                        Form1.Guna2ImageButton21.Checked = False
                        Form1.Guna2ImageButton36.Checked = False
                    Else
                        FrmScanner_card.AnimateTransition(Form1.pic_feed_back, My.Resources.warning)
                        FocusManager.StopKeepFocus()
                        Form1.Guna2ImageButton21.Checked = False
                        Form1.Guna2ImageButton36.Checked = False
                        'inconnu
                    End If
                End Using
            End Using

            ' --- Charger la photo de l'avocat ---
            Dim imageName As String = Form1.Get_Image_Path("avocat", idAvocat, "photo", Form1.lab_idbar.Text)
            If Not String.IsNullOrEmpty(imageName) Then
                ' Chemin complet vers l’image
                Dim imagePath As String = Path.Combine(CommandClass_.imagesFolder, imageName)
                If File.Exists(imagePath) Then
                    ' Reading all bytes into memory before decoding means the image file on disk
                    ' is not held open. The second Bitmap copy detaches the displayed image from
                    ' the temporary one that is disposed.
                    Using bmpTemp As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(imagePath)))
                        pic.Image = New Bitmap(bmpTemp)
                    End Using
                Else
                    pic.Image = My.Resources.man ' ou une image par défaut
                End If
            Else
                ' Pas d’image, utiliser image par défaut
                pic.Image = My.Resources.man
            End If

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Erreur de chargement")
        End Try
    End Sub


    ''' <summary>
    ''' Plays the system exclamation sound, then speaks "Quorum atteint" at full volume and normal
    ''' speed. SpeakAsync returns at once, so the caller is not blocked while the phrase is spoken.
    ''' </summary>
    Private Sub DéclencherAlarme()
        Try
            SystemSounds.Exclamation.Play()

            Dim synth As New SpeechSynthesizer()
            synth.Volume = 100 ' Volume de 0 à 100
            synth.Rate = 0     ' Vitesse de la voix (-10 à 10)
            synth.SpeakAsync("Quorum atteint")

        Catch ex As Exception
            MsgBox("Erreur alarme : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Computes the attendance counters for a session and bar and updates the labels and Form1's
    ''' circular progress bar. It runs three COUNT queries in turn on one reused command. Present
    ''' equals physical attendees plus proxies, compared with the active, non-deleted lawyers of the
    ''' bar.
    ''' </summary>
    Public Sub AfficherCompteurs(sessionActuelle As String, idBarreau As String, lblTotalAvocats As Label, lblPhysiques As Label, lblProcurations As Label, lblTotal As Label)
        Try
            cc.Connect()
            Using cmd As New SQLiteCommand(CommandClass_.con)
                ' --- TOTAL D'AVOCATS INSCRITS AU BARREAU ---
                cmd.CommandText = "
                    SELECT COUNT(*) 
                    FROM avocat 
                    WHERE is_deleted = 0 
                      AND Idbar = @idbar AND etat='actif'"
                ' Parameters are cleared before each query because the command is reused and named
                ' parameters would otherwise be added a second time.
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@idbar", idBarreau)
                Dim total As Integer = Convert.ToInt32(cmd.ExecuteScalar())
                lblTotalAvocats.Text = "TOTAL D'AVOCATS INSCRITS AU BARREAU : " & total.ToString()

                ' --- NOMBRE PROCURATIONS ---
                cmd.CommandText = "
                    SELECT COUNT(*)
                    FROM procuration
                    WHERE Session = @session
                      AND Idbar = @idbar
                      AND is_deleted = 0"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@session", sessionActuelle)
                cmd.Parameters.AddWithValue("@idbar", idBarreau)
                Dim procurations As Integer = Convert.ToInt32(cmd.ExecuteScalar())
                lblProcurations.Text = procurations.ToString()

                ' --- NOMBRE PHYSIQUE ---
                cmd.CommandText = "
                    SELECT COUNT(*)
                    FROM quorum q
                    WHERE q.Session = @session
                      AND q.Idbar = @idbar
                      AND q.is_deleted = 0
                      AND q.idavocat NOT IN (
                            SELECT idavocat
                            FROM procuration
                            WHERE Session = @session
                              AND Idbar = @idbar
                              AND is_deleted = 0
                      )"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@session", sessionActuelle)
                cmd.Parameters.AddWithValue("@idbar", idBarreau)
                Dim reelsPresents As Integer = Convert.ToInt32(cmd.ExecuteScalar())
                lblPhysiques.Text = reelsPresents.ToString()

                ' TOTAL 
                Dim PresentTotal As Integer = reelsPresents + procurations
                ' Shown as "present / total", for example "23 / 40".
                lblTotal.Text = PresentTotal.ToString() & " / " & total.ToString()

                ' The result is a percentage of the active lawyers. For example, 23 present out of
                ' 40 gives 57.5, which CInt rounds to 58 for the progress bar.
                Dim progress As Double = (PresentTotal * 100) / total
                Form1.Guna2CircleProgressBar1.Value = CInt(progress)
                ' ALARME QUORUM
                Dim quorum As Integer = Math.Ceiling(total / 2)

                ' There is no "already announced" flag, so the alarm sounds again on every call
                ' while attendance is at or above quorum.
                If PresentTotal >= quorum Then

                    DéclencherAlarme()

                End If

            End Using

        Catch ex As Exception
            MsgBox("Erreur lors du calcul des compteurs : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a lawyer's card in a ReportViewer from carte_avocat.rdlc, located next to the
    ''' executable. It fills the typed DataSet1 table "carteavocat" for the given bar and voting
    ''' code, and turns the stored image names into file URIs. It then binds the table as report
    ''' dataset "DataSet1" and renders in print layout at 100%.
    ''' </summary>
    Public Sub Imprimer_carte_Avocat(idbar As String, code_vote As String, Rep As ReportViewer)
        Try
            ' -- configuration rapport --
            With Rep.LocalReport
                .ReportPath = Application.StartupPath & "\carte_avocat.rdlc"
                .DataSources.Clear()
                ' External images must be enabled so the report can load the photo, QR and
                ' signature from the file URIs set below.
                .EnableExternalImages = True
            End With

            ' -- requête carte avocat --
            Dim QryCarte As String = "
        SELECT 
            a.numero_ONA AS ONA,
            a.prenom || ' ' || a.nom || ' ' || a.postnom AS nom,
            a.Date_ AS date_,
            a.idavocat,
            a.statut,
            b.ville,
            b.batonnier,
            img_photo.image_url AS photo,
            img_qr.image_url AS qr,
            img_signature.image_url AS signature,
            a.code_vote
        FROM avocat a
        JOIN barreau b ON a.idbar = b.idbar
        LEFT JOIN images_ img_photo 
            ON img_photo.entity_type='avocat'
           AND img_photo.entity_id=a.idavocat
           AND img_photo.image_type='photo'
           AND img_photo.idbar=a.idbar
           AND img_photo.is_deleted=0
        LEFT JOIN images_ img_qr
            ON img_qr.entity_type='avocat'
           AND img_qr.entity_id=a.idavocat
           AND img_qr.image_type='qr'
           AND img_qr.idbar=a.idbar
           AND img_qr.is_deleted=0

 LEFT JOIN images_ img_signature
            ON img_signature.entity_type='barreau'
           AND img_signature.entity_id=b.idbar
           AND img_signature.image_type='signature'
           AND img_signature.idbar=b.idbar
           AND img_signature.is_deleted=0
        WHERE a.idbar=@idbar AND a.code_vote=@code_vote AND a.is_deleted=0;
        "

            cc.Connect()
            Dim ds As New DataSet1()
            ' Constraint checks are turned off so the adapter can load the query's columns into
            ' the typed table without them being rejected by the table's schema rules.
            ds.EnforceConstraints = False

            Using cmd As New SQLiteCommand(QryCarte, CommandClass_.con)
                cmd.Parameters.AddWithValue("@idbar", idbar)
                cmd.Parameters.AddWithValue("@code_vote", code_vote)


                Using da As New SQLiteDataAdapter(cmd)
                    da.Fill(ds.Tables("carteavocat"))

                End Using
            End Using
            ' The shared connection is closed straight after the fill, since the rest of the
            ' method works only on the in-memory table.
            CommandClass_.con.Close()

            ' When nothing matches, the method stops before binding, so the viewer is left with no
            ' data source.
            If ds.Tables("carteavocat").Rows.Count = 0 Then
                MsgBox("Aucune donnée pour la carte.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' -- corriger les chemins images --
            For Each row As DataRow In ds.Tables("carteavocat").Rows

                ' -- Traiter la colonne photo --
                If Not IsDBNull(row("photo")) Then
                    Dim photoPath As String = Path.Combine(CommandClass_.imagesFolder, row("photo").ToString())
                    If IO.File.Exists(photoPath) Then
                        row("photo") = New Uri(photoPath).AbsoluteUri
                    Else
                        ' A name whose file is missing is blanked so that the report shows no
                        ' image for it.
                        row("photo") = Nothing
                    End If
                End If

                ' -- Traiter la colonne QR --
                If Not IsDBNull(row("qr")) Then
                    Dim qrPath As String = Path.Combine(CommandClass_.imagesFolder, row("qr").ToString())
                    If IO.File.Exists(qrPath) Then
                        row("qr") = New Uri(qrPath).AbsoluteUri
                    Else
                        row("qr") = Nothing
                    End If
                End If

                ' -- Traiter la colonne signature --
                If Not IsDBNull(row("signature")) Then
                    Dim signaturePath As String = Path.Combine(CommandClass_.imagesFolder, row("signature").ToString())
                    If IO.File.Exists(signaturePath) Then
                        row("signature") = New Uri(signaturePath).AbsoluteUri
                    Else
                        row("signature") = Nothing
                    End If
                End If


            Next

            ' -- associer dataset --
            Rep.LocalReport.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", ds.Tables("carteavocat")))
            Rep.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            Rep.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
            Rep.ZoomPercent = 100
            Rep.RefreshReport()

        Catch ex As Exception
            MsgBox("Erreur impression carte : " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Prints a payment receipt from Recu_paiement.rdlc for one finance record of a bar. It joins
    ''' the paying lawyer, the bar's details and the lawyer's QR image. Unlike the card, it has no
    ''' Try, so database or report errors reach the caller.
    ''' </summary>
    Public Sub Imprimer_recu_de_paiement(idbar As String, idfinance As String, Rep As ReportViewer)
        With Rep.LocalReport
            .ReportPath = Application.StartupPath & "\Recu_paiement.rdlc"
            .DataSources.Clear()
            .EnableExternalImages = True

        End With

        ' Rows are kept only when the lawyer, the finance record and the bar all share @idbar and
        ' the finance record is not deleted. IFNULL counts a NULL is_deleted as not deleted. ORDER
        ' BY only matters if one idfinance yields several rows.
        Dim QryPaiement As String = "SELECT 
    a.prenom || ' ' || a.nom || ' ' || a.postnom AS noms,
    f.Date_        AS date_,
    f.Montant      AS montant,
    f.Motif        AS motif,
    b.ville        AS ville,
    b.contact      AS contact,
    b.adresse      AS adresse,
    f.echeance     AS echeance,
    b.nom_bar      AS nom_bar,
    f.idfinance    AS idfinance,
    img_qr.image_url AS qr,
    f.devise         AS devise
    
    
FROM avocat a 

JOIN finance f
ON a.idbar = f.idbar
    AND IFNULL(a.is_deleted,0) = 0
    AND a.idbar=@idbar
    AND a.idavocat=f.idavocat
JOIN barreau b 
    ON f.idbar = b.idbar
    AND IFNULL(f.is_deleted,0) = 0
    AND f.idbar=@idbar

 LEFT JOIN images_ img_qr
            ON img_qr.entity_type='avocat'
           AND img_qr.entity_id=a.idavocat
           AND img_qr.image_type='qr'
           AND img_qr.idbar=a.idbar
           AND img_qr.is_deleted=0

WHERE f.idfinance=@idfinance 
ORDER BY f.Date_, a.idavocat;
"

        cc.Connect()
        Using cmd As New SQLiteCommand(QryPaiement, CommandClass_.con)
            cmd.Parameters.AddWithValue("@idbar", idbar)
            cmd.Parameters.AddWithValue("@idfinance", idfinance)



            Dim ds As New DataSet1()
            ' Constraint checks are off for the same reason as in the card: the query's columns
            ' are loaded into the typed "paiement" table as they are.
            ds.EnforceConstraints = False

            Using da As New SQLiteDataAdapter(cmd)
                da.Fill(ds.Tables("paiement"))
            End Using
            CommandClass_.con.Close()

            ' An empty result is treated as an incomplete record: a warning is shown and the
            ' viewer is left unbound.
            If ds.Tables("paiement").Rows.Count = 0 Then
                MsgBox("le réçu n'est pas disponible pour l'instant, veuillez le vérifier vous rassurer que toutes les information sont complètes", MsgBoxStyle.Critical, "Avertissement")
                Exit Sub
            End If

            ' -- corriger les chemins images --
            For Each row As DataRow In ds.Tables("paiement").Rows

                ' Chemin du QR
                If Not IsDBNull(row("qr")) Then
                    Dim qrPath As String = Path.Combine(CommandClass_.imagesFolder, row("qr").ToString())

                    If File.Exists(qrPath) Then
                        ' The QR name is converted to a file URI the same way as on the card; a
                        ' missing file blanks the value.
                        row("qr") = New Uri(qrPath).AbsoluteUri
                    Else
                        row("qr") = Nothing
                    End If
                End If


            Next

            ' Remplissage du report
            Dim rds As New ReportDataSource("DataSet1", ds.Tables("paiement"))
            Rep.LocalReport.DataSources.Add(rds)
            Rep.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            Rep.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
            Rep.ZoomPercent = 100
            Rep.RefreshReport()
        End Using

    End Sub

    ''' <summary>
    ''' Prints an exit voucher from bon_sortie.rdlc using the finance record and bar details only,
    ''' with no lawyer join, into the same typed "paiement" table. The qr column comes straight from
    ''' finance.qr and is passed on as stored. External images are not enabled and no empty-result
    ''' check is made, so a missing record renders an empty report.
    ''' </summary>
    Public Sub Imprimer_bon_de_sortie(idbar As String, idfinance As String, Rep As ReportViewer)
        With Rep.LocalReport
            .ReportPath = Application.StartupPath & "\bon_sortie.rdlc"
            .DataSources.Clear()

        End With

        Dim QryPaiement As String = "SELECT 
    f.Date_          AS date_,
    f.Montant        AS montant,
    f.Motif          AS motif,
    b.ville          AS ville,
    b.contact        AS contact,
    b.adresse        AS adresse,
    b.nom_bar        AS nom_bar,
    f.idfinance      AS idfinance,
    f.qr             AS qr,
    f.devise         AS devise
    
    
FROM finance f
JOIN barreau b 
    ON f.idbar = b.idbar
    AND IFNULL(f.is_deleted,0) = 0
    AND f.idbar=@idbar
WHERE f.idfinance=@idfinance 
ORDER BY f.Date_ DESC;
"

        cc.Connect()
        Using cmd As New SQLiteCommand(QryPaiement, CommandClass_.con)
            cmd.Parameters.AddWithValue("@idbar", idbar)
            cmd.Parameters.AddWithValue("@idfinance", idfinance)

            Dim ds As New DataSet1()
            ds.EnforceConstraints = False

            Using da As New SQLiteDataAdapter(cmd)
                da.Fill(ds.Tables("paiement"))
            End Using
            CommandClass_.con.Close()

            ' Remplissage du report
            Dim rds As New ReportDataSource("DataSet1", ds.Tables("paiement"))
            Rep.LocalReport.DataSources.Add(rds)
            Rep.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            Rep.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
            Rep.ZoomPercent = 100
            Rep.RefreshReport()
        End Using

    End Sub

End Module
