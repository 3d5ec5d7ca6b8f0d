' Fills WinForms controls from the SQLite database: list views of candidates or users with photos,
' one candidate's details and photo, election results with percentages, and member counts by
' status and sex. It also checks voter codes, proxy rows and existing votes. Each database method
' calls cc.Connect() and then runs parameterised commands on the shared CommandClass_.con, and
' four of them close that connection in a Finally block. The list fillers clear their image list
' and list view, then add one image per row, so a row's position doubles as its item's image
' index. Errors are caught and shown in a message box, except in the two statistics loaders, which
' have no handler.
Imports System.Data.SQLite
Imports System.Drawing
Imports System.IO

Partial Module ChargerForm



    ''' <summary>
    ''' Takes column names as parameters so the same loader fits any table. The picture column is
    ''' used as a full path, not combined with a folder. Each row adds one image to image_list,
    ''' either the file or imagzError_, before its item is built, so the item's image index i points
    ''' at that row's picture.
    ''' </summary>
    Friend Sub Load_candidat(
    ByVal image_list As ImageList,
    ByVal listview_ As ListView,
    ByVal data_table As DataTable,
    ByVal imagzError_ As Image,
    ByVal column_Pic As String,
    ByVal column_id As String,
    ByVal column_name As String,
    ByVal column_lastname As String,
    ByVal column_secondname As String, ByVal column_numero As String
)
        Try
            image_list.Images.Clear()
            listview_.Items.Clear()

            For i As Integer = 0 To data_table.Rows.Count - 1
                Try
                    ' A DBNull cell gives an empty string here, and a Nothing cell gives Nothing;
                    ' both fall through to the error image below.
                    Dim imgPath As String = data_table.Rows(i)(column_Pic)?.ToString()
                    If Not String.IsNullOrEmpty(imgPath) AndAlso System.IO.File.Exists(imgPath) Then
                        Using fs As New System.IO.FileStream(imgPath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                            image_list.Images.Add(System.Drawing.Image.FromStream(fs))
                        End Using
                    Else
                        ' A missing or empty path still adds an image, which keeps image positions
                        ' equal to row positions.
                        image_list.Images.Add(imagzError_)
                    End If
                Catch
                    ' Any failure reading or decoding the file also adds the fallback, so one bad
                    ' file does not shift the images of later items.
                    image_list.Images.Add(imagzError_)
                End Try


                ' d'abord construction du texte
                Dim strAddress As String = data_table.Rows(i)(column_name).ToString() & " " &
                                   data_table.Rows(i)(column_lastname).ToString() & " " &
                                   data_table.Rows(i)(column_secondname).ToString() & vbCrLf & "N° " &
                                   data_table.Rows(i)(column_numero).ToString()


                ' ensuite création de l’item
                Dim lvi As ListViewItem = New ListViewItem(strAddress, i)
                ' Tag keeps the row's id, because the display text (for example three names, a new
                ' line, then 'N° 7') holds no id.
                lvi.Tag = data_table.Rows(i)(column_id)
                listview_.Items.Add(lvi)
            Next
        Catch ex As Exception
            ' An error outside the per-row Try, such as an unknown column name, stops the loop and
            ' leaves the items already added in place.
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try
    End Sub
    ''' <summary>
    ''' Loads the bar's non-deleted users into L as large icons, sorted by nom and then prenom.
    ''' </summary>
    Public Sub afficher_Users_ListView(ByVal idbar As String, ByVal L As ListView)
        Try
            cc.Connect()

            ' The photo conditions sit in the LEFT JOIN's ON clause, not in WHERE, so a user with
            ' no live photo row still comes back with image_url NULL. A user with two matching
            ' photo rows comes back twice.
            Dim sql As String = "
        SELECT u.idUtilisateur,
               u.prenom,
               u.nom,
               img.image_url
        FROM utilisateur u
        LEFT JOIN images_ img 
            ON img.entity_type = 'utilisateur'
           AND img.entity_id = u.idUtilisateur
           AND img.image_type = 'photo'
           AND img.idbar = u.idbar
           AND img.is_deleted = 0
        WHERE u.idbar = @idbar
          AND u.is_deleted = 0
        ORDER BY u.nom, u.prenom"

            Using cmd As New SQLiteCommand(sql, CommandClass_.con)
                cmd.Parameters.AddWithValue("@idbar", idbar)

                Dim dt As New DataTable()
                Using da As New SQLiteDataAdapter(cmd)
                    da.Fill(dt)
                End Using

                ' L is switched to large icons and bound to the shared Form1.ImageList7 before
                ' Load_Users_Safe clears and refills that same list, so the item image indices
                ' resolve against it.
                L.View = View.LargeIcon
                L.LargeImageList = Form1.ImageList7 ' ImageList 64x64

                ' Ici on remplit la ImageList et la ListView avec les utilisateurs
                Load_Users_Safe(Form1.ImageList7, L, dt, My.Resources.man, "image_url", "idUtilisateur", "prenom", "nom", CommandClass_.imagesFolder)
            End Using

        Catch ex As Exception
            MsgBox("Erreur chargement utilisateurs : " & ex.Message, MsgBoxStyle.Critical)
        Finally
            ' The connection is closed only when it exists and is open, so a failure before it
            ' opens does not raise a second exception here.
            If CommandClass_.con IsNot Nothing AndAlso CommandClass_.con.State = ConnectionState.Open Then
                CommandClass_.con.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Unlike Load_candidat, image_url holds a file name that is resolved under imagesFolder, and
    ''' the label is just prenom and nom separated by a space.
    ''' </summary>
    Friend Sub Load_Users_Safe(ByVal image_list As ImageList,
                           ByVal listview_ As ListView,
                           ByVal data_table As DataTable,
                           ByVal imagzError_ As Image,
                           ByVal column_Pic As String,
                           ByVal column_id As String,
                           ByVal column_prenom As String,
                           ByVal column_nom As String,
                           ByVal imagesFolder As String)
        Try
            image_list.Images.Clear()
            listview_.Items.Clear()

            For i As Integer = 0 To data_table.Rows.Count - 1
                Try
                    ' A NULL image_url from the LEFT JOIN becomes an empty string here and takes
                    ' the fallback image.
                    Dim imgFileName As String = data_table.Rows(i)(column_Pic).ToString()

                    If Not String.IsNullOrEmpty(imgFileName) Then
                        ' Path.Combine returns imgFileName unchanged when it is already an
                        ' absolute path, so stored full paths still resolve.
                        Dim imgPath As String = IO.Path.Combine(imagesFolder, imgFileName)

                        ' The file is read whole into memory and is not held open. The new Bitmap
                        ' copy that is added does not depend on the MemoryStream, so the temporary
                        ' bmp can be disposed at End Using.
                        If IO.File.Exists(imgPath) Then
                            ' On verrouille le fichier uniquement pendant le chargement dans la memoire
                            Using bmp As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(imgPath)))
                                ' Image complètement chargée en mémoire => on peut laisser le verrou se relâcher
                                image_list.Images.Add(New Bitmap(bmp))
                            End Using
                        Else
                            image_list.Images.Add(imagzError_)
                        End If
                    Else
                        image_list.Images.Add(imagzError_)
                    End If
                Catch
                    ' Decoding errors add the fallback, so the image count stays equal to the row
                    ' count.
                    image_list.Images.Add(imagzError_)
                End Try

                Dim strAddress As String = data_table.Rows(i)(column_prenom).ToString() & " " &
                                       data_table.Rows(i)(column_nom).ToString()

                ' Index i is the image just added for this row, because every branch above adds
                ' one image.
                Dim lvi As New ListViewItem(strAddress, i)
                lvi.Tag = data_table.Rows(i)(column_id)
                listview_.Items.Add(lvi)
            Next

        Catch ex As Exception
            MsgBox("Erreur Load_Users_Safe : " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same query as afficher_Users_ListView plus a name filter, but it does not set
    ''' L.View or L.LargeImageList. L must already use Form1.ImageList7, or the image indices point
    ''' into another list.
    ''' </summary>
    Public Sub afficher_Users_ListView_Par_nom(ByVal noms As String, ByVal idbar As String, ByVal L As ListView)
        Try
            ' Connexion à la base de données
            cc.Connect()

            ' Requête SQL pour afficher les utilisateurs avec leur image (schéma SQLite)
            Dim sql As String = "
        SELECT u.idUtilisateur,
               u.prenom,
               u.nom,
               img.image_url
        FROM utilisateur u
        LEFT JOIN images_ img
            ON img.entity_type = 'utilisateur'
           AND img.entity_id = u.idUtilisateur
           AND img.image_type = 'photo'
           AND img.idbar = u.idbar
           AND img.is_deleted = 0
        WHERE u.idbar = @idbar
          AND u.is_deleted = 0
          AND (u.nom LIKE @nom OR u.prenom LIKE @nom)
        ORDER BY u.nom, u.prenom
        "

            Using cmd As New SQLiteCommand(sql, CommandClass_.con)
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@idbar", idbar)
                ' The term is wrapped in % so it matches anywhere: 'an' becomes '%an%' and matches
                ' any nom or prenom containing it, case-insensitively for ASCII under SQLite's
                ' default LIKE. An empty noms gives '%%', which matches every non-null name, and
                ' any % or _ the user types acts as a wildcard.
                cmd.Parameters.AddWithValue("@nom", "%" & noms & "%")

                Dim dt As New DataTable()
                Using da As New SQLiteDataAdapter(cmd)
                    da.Fill(dt)
                End Using

                ' Charger les images et le texte dans la ListView
                Load_Users_Safe(Form1.ImageList7, L, dt, My.Resources.man, "image_url", "idUtilisateur", "prenom", "nom", CommandClass_.imagesFolder)
            End Using

        Catch ex As Exception
            MsgBox("Erreur chargement utilisateurs : " & ex.Message, MsgBoxStyle.Critical, "Erreur")
        Finally
            If Not CommandClass_.con Is Nothing AndAlso CommandClass_.con.State = ConnectionState.Open Then
                CommandClass_.con.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Shows one candidature's names, number and id in the given controls and its photo in pic. It
    ''' uses two queries on the same connection: the details from avocat joined to candidature, then
    ''' the photo file name from images_.
    ''' </summary>
    Public Sub Select_Candidat_byID(ByVal idcandidature As String, ByVal nom As Control, ByVal postnom As Control, ByVal prenom As Control, ByVal numero As Control, ByVal idcandidatureCtrl As Control, ByVal pic As PictureBox)

        Try

            cc.Connect()

            ' Vider les controles avant chargement
            nom.Text = ""
            postnom.Text = ""
            prenom.Text = ""
            numero.Text = ""
            idcandidatureCtrl.Text = ""

            ' Eviter le verrouillage de pic_Picture
            If pic.Image IsNot Nothing Then
                ' The image is detached from pic before it is disposed, so the box never holds a
                ' disposed image.
                Dim old As Image = pic.Image
                pic.Image = Nothing
                old.Dispose()
            End If


            ' Récupération des infos candidat (table candidature + avocat)
            Dim sqlText As String = "SELECT a.nom, a.postnom, a.prenom,
                ca.numero_candidat, ca.idcandidature
         FROM avocat a
         INNER JOIN candidature ca ON ca.idcandidat = a.idavocat
         WHERE ca.idcandidature = @id
           AND a.is_deleted = 0
           AND ca.is_deleted = 0"

            Using command As New SQLiteCommand(sqlText, CommandClass_.con)
                command.Parameters.AddWithValue("@id", idcandidature)
                Using reader As SQLiteDataReader = command.ExecuteReader()
                    ' Only the first matching row is used. If none matches, the controls stay
                    ' empty from the clearing above, and the photo lookup still runs.
                    If reader.Read() Then
                        nom.Text = reader("nom").ToString()
                        postnom.Text = reader("postnom").ToString()
                        prenom.Text = reader("prenom").ToString()
                        numero.Text = reader("numero_candidat").ToString()
                        idcandidatureCtrl.Text = reader("idcandidature").ToString()
                    End If
                End Using
            End Using

            ' Récupération de l'image depuis images_
            Dim imgFile As String = Nothing
            Dim sqlImg As String = "SELECT image_url 
             FROM images_ 
             WHERE entity_type='candidature' AND entity_id=@idcandidature 
               AND image_type='photo' AND idbar=@idbar AND is_deleted=0"
            Using cmdImg As New SQLiteCommand(sqlImg, CommandClass_.con)
                cmdImg.Parameters.AddWithValue("@idcandidature", idcandidature)
                ' The bar filter comes from Form1.lab_idbar.Text, not from a parameter of this
                ' method, so that label must hold the current bar's id.
                cmdImg.Parameters.AddWithValue("@idbar", Form1.lab_idbar.Text)
                Using readerImg As SQLiteDataReader = cmdImg.ExecuteReader()
                    If readerImg.Read() Then
                        ' If several photo rows match, only the first one returned is used.
                        imgFile = readerImg("image_url").ToString()
                    End If
                End Using
            End Using

            ' Chargement sécurisé de l'image
            If Not String.IsNullOrEmpty(imgFile) Then
                Dim imgPath As String = IO.Path.Combine(CommandClass_.imagesFolder, imgFile)
                If IO.File.Exists(imgPath) Then
                    ' Copying into a new Bitmap gives pic an independent image, so bm and its
                    ' MemoryStream can be disposed.
                    Using bm As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(imgPath)))
                        pic.Image = New Bitmap(bm)
                    End Using
                Else
                    ' A missing file and a missing image row both show the add_user resource.
                    pic.Image = My.Resources.add_user
                End If
            Else
                pic.Image = My.Resources.add_user
            End If

        Catch ex As Exception
            MsgBox("Erreur Select_Candidat_byID : " & ex.Message, MsgBoxStyle.Critical, "Erreur de chargement")
        Finally
            ' The connection is closed without checking its state, unlike in the list loaders.
            CommandClass_.con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Does the same two lookups as Select_Candidat_byID, but writes all the text into a single
    ''' control.
    ''' </summary>
    Public Sub Select_Candidat_byID_confirmation(ByVal idcandidature As String, ByVal nom As Control, ByVal pic As PictureBox)

        Try

            cc.Connect()

            ' Vider les controles avant chargement
            nom.Text = ""

            If pic.Image IsNot Nothing Then
                Dim old As Image = pic.Image
                pic.Image = Nothing
                old.Dispose()
            End If

            ' Récupération des infos candidat (table candidature + avocat)
            Dim sqlText As String = "SELECT a.nom, a.postnom, a.prenom,
                    ca.numero_candidat, ca.idcandidature
             FROM avocat a
             INNER JOIN candidature ca ON ca.idcandidat = a.idavocat
             WHERE ca.idcandidature = @id
               AND a.is_deleted = 0
               AND ca.is_deleted = 0"

            Using command As New SQLiteCommand(sqlText, CommandClass_.con)
                command.Parameters.AddWithValue("@id", idcandidature)
                Using reader As SQLiteDataReader = command.ExecuteReader()
                    If reader.Read() Then
                        ' For number 7 and names X, Y, Z this gives 'N° 7', a carriage return,
                        ' then 'X Y Z'. Only vbCr separates them, not the vbCrLf used in
                        ' Load_candidat.
                        nom.Text = "N° " & reader("numero_candidat").ToString() & vbCr & reader("nom").ToString() & " " & reader("postnom").ToString() & " " & reader("prenom").ToString()

                    End If
                End Using
            End Using

            ' Récupération de l'image depuis images_
            Dim imgFile As String = Nothing
            Dim sqlImg As String = "SELECT image_url
             FROM images_
             WHERE entity_type='candidature' AND entity_id=@idcandidature
               AND image_type='photo' AND idbar=@idbar AND is_deleted=0"
            Using cmdImg As New SQLiteCommand(sqlImg, CommandClass_.con)
                cmdImg.Parameters.AddWithValue("@idcandidature", idcandidature)
                ' As in Select_Candidat_byID, the bar comes from Form1.lab_idbar.Text.
                cmdImg.Parameters.AddWithValue("@idbar", Form1.lab_idbar.Text)
                Using readerImg As SQLiteDataReader = cmdImg.ExecuteReader()
                    If readerImg.Read() Then
                        imgFile = readerImg("image_url").ToString()
                    End If
                End Using
            End Using

            ' Chargement sécurisé de l'image
            If Not String.IsNullOrEmpty(imgFile) Then
                Dim imgPath As String = IO.Path.Combine(CommandClass_.imagesFolder, imgFile)
                If IO.File.Exists(imgPath) Then
                    Using bm As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(imgPath)))
                        pic.Image = New Bitmap(bm)
                    End Using
                Else
                    pic.Image = My.Resources.add_user
                End If
            Else
                pic.Image = My.Resources.add_user
            End If

        Catch ex As Exception
            MsgBox("Erreur Select_Candidat_byID_confirmation : " & ex.Message, MsgBoxStyle.Critical, "Erreur de chargement")
        Finally
            CommandClass_.con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the member whose code_vote matches within the bar. It then checks whether
    ''' procuration has a live row with that member as idavocat in the session shown in
    ''' Form1.lab_Session.Text. The outcome shows mainly in labidavocat.Text, which stays empty
    ''' unless the member is found with no such row.
    ''' </summary>
    Public Function Verifier_id_Electeur(ByVal code_vote As String, ByVal labidavocat As Control, ByVal idbar As String) As Boolean
        Try

            cc.Connect() ' connexion via la classe

            ' The label is cleared first so that an id from an earlier check cannot remain for
            ' this one.
            labidavocat.Text = ""

            Dim sql As String = "SELECT a.idavocat,
                p.idavocat AS avocat_procurant
         FROM avocat a
         LEFT JOIN procuration p
                ON p.idavocat = a.idavocat
               AND p.is_deleted = 0
               AND p.idbar = @idbar
               AND p.session=@session
         WHERE a.code_vote = @code_vote
           AND a.is_deleted = 0
           AND a.idbar = @idbar "

            Using commande As New SQLiteCommand(sql, CommandClass_.con)
                commande.Parameters.AddWithValue("@code_vote", code_vote)
                commande.Parameters.AddWithValue("@idbar", idbar)
                commande.Parameters.AddWithValue("@session", Form1.lab_Session.Text)

                Using reader As SQLiteDataReader = commande.ExecuteReader()
                    If reader.Read() Then
                        ' A non-null avocat_procurant means the LEFT JOIN found a procuration row
                        ' for this member, so the member is refused.
                        If Not IsDBNull(reader("avocat_procurant")) Then
                            labidavocat.Text = ""
                            FrmScanner_card.Lab_Message.Text = "Votant invalide"
                            ' A late-bound COM call to the Windows SAPI voice also speaks the
                            ' rejection aloud. If that object cannot be created, the exception
                            ' goes to the Catch below.
                            With CreateObject("sapi.spvoice")
                                .Speak("Votant invalide")
                            End With
                            Return False

                        Else
                            labidavocat.Text = reader("idavocat").ToString()

                        End If

                    Else
                        ' The label stays empty for an unknown code, a code from another bar, or a
                        ' deleted member.
                        labidavocat.Text = ""

                    End If
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Erreur de chargement")
        End Try
    End Function

    ''' <summary>
    ''' Finds the procuration row whose idavocat_procurer equals idvotant and returns that row's
    ''' idavocat. Because it is declared without As, it returns Object: the id string, or Nothing
    ''' when no row matches or the query fails.
    ''' </summary>
    Public Function Verifier_id_Proc(ByVal idvotant As String, ByVal session As String, ByVal idbar As String)
        Dim idprocurant As String
        Try
            cc.Connect() ' connexion via la classe

            Dim sql As String = "SELECT idavocat
             FROM procuration

             WHERE idavocat_procurer=@idavocat_procurer
               AND is_deleted = 0 AND idbar=@idbar AND session=@session"

            Using commande As New SQLiteCommand(sql, CommandClass_.con)
                commande.Parameters.AddWithValue("@idavocat_procurer", idvotant)
                commande.Parameters.AddWithValue("@idbar", idbar)
                commande.Parameters.AddWithValue("@session", session)

                Using reader As SQLiteDataReader = commande.ExecuteReader()
                    ' Only the first matching row is read.
                    If reader.Read() Then
                        idprocurant = reader("idavocat").ToString()

                    End If
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Erreur de chargement")
        End Try
        Return idprocurant
    End Function


    ''' <summary>
    ''' Runs the same lookup as Verifier_id_Proc but stores the pair in Prcuration_Selectionnes
    ''' instead of returning it: idprocurant gets idavocat, and Idvotant gets idavocat_procurer. It
    ''' adds at most one entry per call and does not check for an existing one, so calling it twice
    ''' for the same member adds two entries.
    ''' </summary>
    Public Sub Verifier_id_Procurant(ByVal idavocat As String, ByVal session As String, ByVal idbar As String)
        Try
            cc.Connect() ' connexion via la classe



            Dim sql As String = "SELECT p.idavocat_procurer, p.idavocat
             FROM procuration p
            
             WHERE p.is_deleted = 0 
                    AND p.idbar=@idbar  AND p.Session=@session  AND p.idavocat_procurer=@idavocat_procurer"

            Using commande As New SQLiteCommand(sql, CommandClass_.con)
                commande.Parameters.AddWithValue("@idavocat_procurer", idavocat)
                commande.Parameters.AddWithValue("@idbar", idbar)
                commande.Parameters.AddWithValue("@session", session)

                Using reader As SQLiteDataReader = commande.ExecuteReader()
                    If reader.Read() Then
                        Dim idel As String = reader("idavocat_procurer").ToString()
                        Dim idprocur As String = reader("idavocat").ToString()

                        Prcuration_Selectionnes.Add(New Procurant With {.idprocurant = idprocur, .Idvotant = idel})
                    End If
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Erreur de chargement")
        End Try
    End Sub

    ''' <summary>
    ''' Unlike Verifier_id_Electeur, this also requires etat = 'actif' and ignores proxies. On a
    ''' match it puts the id in labidavocat and returns True.
    ''' </summary>
    Public Function Verifier_id_Electeur_exitant(ByVal code_vote As String, ByVal labidavocat As Control, idbar As String)
        Dim te As Boolean
        Try
            cc.Connect() ' connexion via la classe

            labidavocat.Text = ""

            Dim sql As String = "SELECT a.idavocat
             FROM avocat a

             WHERE a.code_vote = @code_vote
               AND a.is_deleted = 0 AND a.idbar=@idbar AND a.etat='actif' "

            Using commande As New SQLiteCommand(sql, CommandClass_.con)
                commande.Parameters.AddWithValue("@code_vote", code_vote)
                commande.Parameters.AddWithValue("@idbar", idbar)

                Using reader As SQLiteDataReader = commande.ExecuteReader()
                    If reader.Read() Then
                        labidavocat.Text = reader("idavocat").ToString()
                        te = True
                    Else
                        labidavocat.Text = ""
                        te = False
                        ' Exit Function leaves before Return te, so this path returns the
                        ' function's own unassigned result, Nothing, not te. Using still disposes
                        ' the reader and the command on the way out.
                        Exit Function
                    End If
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Erreur de chargement")
        End Try
        ' After an error, te keeps its default of False.
        Return te
    End Function

    ''' <summary>
    ''' Counts the live vote rows for this member, session, election type and bar. Any count above
    ''' zero gives True (2 rows give True, 0 gives False). The result is an Object holding a
    ''' Boolean, and it is also False after an error.
    ''' </summary>
    Public Function Verifier_id_Electeur_dans_vote(ByVal idavocat As String, ByVal session As String, ByVal type_elec As String, ByVal idbar As String)
        Dim td As Boolean
        Try
            cc.Connect()

            Dim sql As String = "SELECT COUNT(*)
             FROM  vote
           
             WHERE idavocat = @idavocat AND session=@session AND type_elec=@type_elec
               AND is_deleted = 0 AND idbar=@idbar "

            Using commande As New SQLiteCommand(sql, CommandClass_.con)
                With commande.Parameters
                    .Clear()
                    .AddWithValue("@idavocat", idavocat)
                    .AddWithValue("@session", session)
                    .AddWithValue("@type_elec", type_elec)
                    .AddWithValue("@idbar", idbar)
                End With

                Dim count As Integer = Convert.ToInt32(commande.ExecuteScalar())

                If count = 0 Then

                    td = False
                Else

                    td = True
                End If
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Erreur de chargement")
        End Try
        Return td
    End Function

    ''' <summary>
    ''' Fills lv with one row per candidature of the session and election type, highest vote count
    ''' first, then writes the vote and candidate totals to the two labels.
    ''' </summary>
    Public Sub ChargerResultatsElectionSQLite(lv As ListView, session As String, typeElect As String, lblTotalVotants As Label, lblTotalCandidats As Label)

        cc.Connect()

        lv.Items.Clear()
        ' A new ImageList is created on each call, so its indices start at 0 together with the
        ' items.
        lv.SmallImageList = New ImageList()
        lv.SmallImageList.ImageSize = New Size(64, 64) ' taille ajustable
        lv.SmallImageList.ColorDepth = ColorDepth.Depth32Bit

        ' The LEFT JOIN on vote keeps candidates with no votes, and COUNT(v.idvote) gives them 0
        ' because it counts only matched rows. total_votants is the same subquery on every row.
        ' Candidates and votes are those of the bar shown in Form1.lab_idbar.
        Dim sql As String = "SELECT 
            c.idcandidature,
            c.idcandidat,
            c.Numero_candidat,
            a.Nom,
            a.Postnom,
            a.Prenom,
            c.photo,
            COUNT(v.idvote) AS total_voix,
            (SELECT COUNT(*) 
             FROM vote 
             WHERE is_deleted = 0 
             AND Type_elec = @typeElect 
             AND Session = @session
             AND Idbar = @idbar) AS total_votants
         FROM candidature c
         LEFT JOIN vote v 
            ON c.idcandidature = v.idcandidature 
            AND v.is_deleted = 0
         LEFT JOIN avocat a 
            ON c.idcandidat = a.idavocat
         WHERE c.is_deleted = 0
         AND c.Session = @session
         AND c.Type_elec = @typeElect
         AND c.Idbar = @idbar
         GROUP BY c.idcandidature
         ORDER BY total_voix DESC;"

        Using cmd As New SQLiteCommand(sql, CommandClass_.con)
            cmd.Parameters.AddWithValue("@session", session)
            cmd.Parameters.AddWithValue("@typeElect", typeElect)
            cmd.Parameters.AddWithValue("@idbar", Form1.lab_idbar.Text)
            Using reader As SQLiteDataReader = cmd.ExecuteReader()

                Dim index As Integer = 0
                Dim totalVotants As Integer = 0
                Dim totalCandidats As Integer = 0

                While reader.Read()

                    totalCandidats += 1

                    ' total_votants is the same on every row, so it is taken from the first row.
                    ' If that value is 0, the check repeats on each row without changing anything.
                    If totalVotants = 0 Then
                        totalVotants = Convert.ToInt32(reader("total_votants"))
                    End If

                    '  Gestion de l'image du candidat
                    Dim img As Image = Nothing
                    ' Photos here come from the candidature's photo BLOB, not from images_ files
                    ' as in the other loaders.
                    If Not IsDBNull(reader("photo")) Then
                        Dim buffer() As Byte = DirectCast(reader("photo"), Byte())
                        img = BytesToImage(buffer)
                    Else
                        ' A blank 64x64 bitmap keeps one image per candidate, so item.ImageIndex =
                        ' index stays aligned.
                        img = New Bitmap(64, 64) ' Image vide par défaut
                    End If
                    lv.SmallImageList.Images.Add(img)


                    Dim nomComplet As String = reader("Nom").ToString() & " " &
                                            reader("Postnom").ToString() & " " &
                                            reader("Prenom").ToString()


                    Dim totalVoix As Integer = Convert.ToInt32(reader("total_voix"))
                    Dim pourcentage As Double = 0
                    If totalVotants > 0 Then
                        ' VB's / operator does floating-point division, so 3 votes out of 8 give
                        ' 37.5, not 0. When there are no votes at all, the percentage stays 0.
                        pourcentage = (totalVoix / totalVotants) * 100
                    End If

                    ' Création de l’item de ListView avec image
                    Dim item As New ListViewItem()
                    ' The first column's text is left empty and shows only the image. The name,
                    ' number and votes go into subitems 1 to 3.
                    item.ImageIndex = index

                    item.SubItems.Add(nomComplet)
                    item.SubItems.Add(reader("Numero_candidat").ToString())
                    ' CStr applies no rounding and uses the current culture, so 1 vote out of 3
                    ' shows many decimal places with the culture's decimal separator.
                    item.SubItems.Add(CStr(totalVoix) & " Soit " & CStr(pourcentage) & "%")

                    lv.Items.Add(item)
                    index += 1
                End While

                ' With no candidates, both labels show 0.
                lblTotalVotants.Text = totalVotants.ToString()
                lblTotalCandidats.Text = totalCandidats.ToString()
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Counts the bar's non-deleted members grouped by statut and sexe in SQL. It then folds the
    ''' groups into two status buckets, each split by sex, plus global totals.
    ''' </summary>
    Public Sub ChargerStatsAvocats(lblHListe As Label, lblFListe As Label, lblTListe As Label,
                                   lblHTableau As Label, lblFTableau As Label, lblTTableau As Label,
                                   lblHStagiaire As Label, lblFStagiaire As Label, lblTStagiaire As Label,
                                   lblHGlobal As Label, lblFGlobal As Label, lblTGlobal As Label)
        cc.Connect()


        Dim sql As String = "SELECT 
            statut,
            sexe,
            COUNT(*) AS total
         FROM avocat
         WHERE is_deleted = 0 AND idbar=@idbar
         GROUP BY statut, sexe;"

        ' Variables pour stocker les compteurs
        Dim hListe As Integer = 0, fListe As Integer = 0
        Dim hTableau As Integer = 0, fTableau As Integer = 0


        Using cmd As New SQLiteCommand(sql, CommandClass_.con)
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@idbar", Form1.lab_idbar.Text)
            Using reader As SQLiteDataReader = cmd.ExecuteReader()
                While reader.Read()
                    ' Trimming and lower-casing let variants such as ' À la liste ' match. The
                    ' accented and unaccented spellings are both accepted below.
                    Dim statut As String = reader("statut").ToString().Trim().ToLower()
                    Dim sexe As String = reader("sexe").ToString().Trim().ToUpper()
                    Dim total As Integer = Convert.ToInt32(reader("total"))

                    ' Groups with any other statut are skipped, so they count in none of the
                    ' totals computed here.
                    If statut = "à la liste" OrElse statut = "a la liste" Then
                        ' Any value other than 'M' after upper-casing, including an empty or NULL
                        ' sexe, is counted in the F bucket.
                        If sexe = "M" Then
                            hListe += total
                        Else
                            fListe += total
                        End If
                    ElseIf statut = "au tableau" OrElse statut = "tableau" Then
                        If sexe = "M" Then
                            hTableau += total
                        Else
                            fTableau += total
                        End If
                    End If
                End While
            End Using
        End Using

        ' Mise à jour des Labels
        ' Liste
        lblHListe.Text = hListe.ToString()
        lblFListe.Text = fListe.ToString()
        lblTListe.Text = (hListe + fListe).ToString()

        ' Tableau
        lblHTableau.Text = hTableau.ToString()
        lblFTableau.Text = fTableau.ToString()
        lblTTableau.Text = (hTableau + fTableau).ToString()

        ' Global
        Dim hGlobal As Integer = hListe + hTableau
        Dim fGlobal As Integer = fListe + fTableau
        Dim tGlobal As Integer = hGlobal + fGlobal

        lblHGlobal.Text = hGlobal.ToString()
        lblFGlobal.Text = fGlobal.ToString()
        lblTGlobal.Text = tGlobal.ToString()

    End Sub

End Module
