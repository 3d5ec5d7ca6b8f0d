' Shows the candidates checked on the main form as large photo icons so the choice can be
' confirmed before voting continues. On load, Select_multiple_candidat builds the selection list
' from Form1's checked items, then afficher_Selected_Candidat_listview queries each candidate's
' name and photo and fills this form's list view. Both queries filter on the bar, session and
' election type read from Form1's labels, so those labels must be filled before this form opens.
' The continue button rebuilds the selection, swaps Form1's candidate tab for the election-type
' tab and opens the card scanner form.
Imports System.Data.SQLite
Public Class FrmConfirm_MultiCandidat_Choice
    ''' <summary>
    ''' Emptied and refilled on every Select_multiple_candidat call, so it only holds the items
    ''' checked at the last call.
    ''' </summary>
    Public candidatsSelectionnes As New List(Of CandidatInfo)

    Private Sub FrmConfirm_MultiCandidat_Choice_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim listView = ListView_candidat
        listView.View = View.LargeIcon
        listView.LargeImageList = ImageList1
        listView.SmallImageList = ImageList1
        Dim imgs = ImageList1
        ' Size and depth are set while the list is empty, and every image added later is scaled to
        ' 96 by 96.
        imgs.ImageSize = New Size(96, 96)
        imgs.ColorDepth = ColorDepth.Depth32Bit
        imgs.Images.Clear()
        ' Load also runs the selection, so with nothing checked the warning appears and the form
        ' opens with an empty list.
        Select_multiple_candidat(Form1.ListView_candidat)
        afficher_Selected_Candidat_listview(
        candidatsSelectionnes,
        Form1.lab_idbar.Text,
        Form1.lab_Session.Text,
        Form1.Lab_type_election.Text,
        ListView_candidat,
        CommandClass_.imagesFolder)

    End Sub
    ''' <summary>
    ''' Each checked item's Tag must be non-null because ToString is called on it directly; one
    ''' database query runs per checked item to get its number.
    ''' </summary>
    Sub Select_multiple_candidat(L As ListView)
        candidatsSelectionnes.Clear()
        Dim id As String = ""
        Dim Num As String = ""

        If L.CheckedItems.Count > 0 Then
            For Each life_item As ListViewItem In L.CheckedItems
                id = life_item.Tag.ToString
                Num = Charger_numero_candidat(id)
                candidatsSelectionnes.Add(New CandidatInfo With {.Id = id, .Numero = Num})

            Next
        Else
            ' The list was already cleared above, so callers detect this case by testing for a
            ' count of zero.
            MsgBox("Veuillez sélectionner au moins un candidat.", MsgBoxStyle.Exclamation, "Aucune sélection")
            Exit Sub
        End If
    End Sub
    Private Sub Guna2GradientButton22_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton22.Click
        Select_multiple_candidat(Form1.ListView_candidat)
        ' The selection is rebuilt here because the checks on Form1 may have changed since this
        ' form loaded.
        If candidatsSelectionnes.Count = 0 Then Exit Sub
        ' The candidate tab is removed before the election-type tab is added, so the election-type
        ' tab ends up last.
        Form1.Menu_vote.TabPages.Remove(Form1.T_Candidat)
        Form1.Menu_vote.TabPages.Add(Form1.T_Types_Election)

        Form1.Openchildreform(New FrmScanner_card)
    End Sub


    ''' <summary>
    ''' Returns an empty string when no active candidature matches the id and the current bar,
    ''' session and election type, or when the query fails after showing the error.
    ''' </summary>
    Public Function Charger_numero_candidat(idcandidature As String)
        Dim numeroCandidat As String = ""

        Try
            ChargerForm.cc.Connect()

            Dim requete As String = "SELECT numero_candidat
             FROM candidature 

             WHERE idcandidature = @idcandidature
               AND is_deleted = 0 AND session=@session AND type_elec = @type_elec AND idbar=@idbar"

            ' The command runs on the shared connection CommandClass_.con, which the Connect call
            ' above must leave open; this function does not close it.
            Using sqlcmd As New SQLite.SQLiteCommand(requete, CommandClass_.con)
                sqlcmd.Parameters.AddWithValue("@idcandidature", idcandidature)
                sqlcmd.Parameters.AddWithValue("@session", Form1.lab_Session.Text)
                sqlcmd.Parameters.AddWithValue("@type_elec", Form1.Lab_type_election.Text)
                sqlcmd.Parameters.AddWithValue("@idbar", Form1.lab_idbar.Text)
                Using rs As SQLite.SQLiteDataReader = sqlcmd.ExecuteReader()
                    ' Only the first matching row is read.
                    If rs.Read() Then

                        'Numéro
                        numeroCandidat = rs("numero_candidat").ToString()

                    End If
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Erreur de chargement")
        End Try
        Return numeroCandidat
    End Function

    Private Sub Guna2GradientButton21_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton21.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Candidates whose query returns no row are skipped, so the list view can end up with fewer
    ''' items than candidats.
    ''' </summary>
    Public Sub afficher_Selected_Candidat_listview(candidats As List(Of CandidatInfo), idbar As String, session As String, type_election As String, L As ListView, imagesFolder As String)
        Try
            ChargerForm.cc.Connect()

            ' Vider le ListView
            L.Items.Clear()
            ' Both lists are cleared together so image indices restart at 0 in step with the new
            ' items.
            ImageList1.Images.Clear()
            For Each candidat In candidats
                ' Récupérer candidature + avocat
                Dim query As String =
                "SELECT a.nom, a.postnom, a.prenom,
                    ca.numero_candidat,
                    img.image_url
             FROM avocat a
             INNER JOIN candidature ca ON ca.idcandidat = a.idavocat
             LEFT JOIN images_ img ON img.entity_type='candidature'
                                   AND img.entity_id=ca.idcandidature
                                   AND img.image_type='photo'
                                   AND img.idbar=@idbar
                                   AND img.is_deleted=0
             WHERE ca.idcandidature=@id
               AND ca.idbar=@idbar
               AND ca.session=@session
               AND ca.type_elec=@type_elec
               AND a.is_deleted=0
               AND ca.is_deleted=0"
                ' Requête SQL simplifiée : on suppose que la candidature est déjà liée à un avocat
                ' via candidature.idcandidat = avocat.idavocat
                Using sqlcmd As New SQLiteCommand(query, CommandClass_.con)
                    sqlcmd.Parameters.AddWithValue("@id", candidat.Id)
                    sqlcmd.Parameters.AddWithValue("@idbar", idbar)
                    sqlcmd.Parameters.AddWithValue("@session", session)
                    sqlcmd.Parameters.AddWithValue("@type_elec", type_election)

                    Using rs As SQLiteDataReader = sqlcmd.ExecuteReader()
                        ' The photo join can match several images; only the first row is used, so
                        ' each candidate gets at most one item.
                        If rs.Read() Then
                            ' Traiter l'image
                            Dim imagePath As String = rs("image_url").ToString()
                            Dim imageIndex As Integer
                            ' Charger l'image
                            If Not String.IsNullOrEmpty(imagePath) Then
                                ' image_url is stored relative to imagesFolder; Path.Combine
                                ' returns it unchanged if it is already a rooted path.
                                Dim fullpath As String = System.IO.Path.Combine(imagesFolder, imagePath)

                                If System.IO.File.Exists(fullpath) Then
                                    ' The file is read into memory and the bitmap copied, so the
                                    ' copy no longer depends on the stream or the file once bmp is
                                    ' disposed.
                                    Using bmp As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(fullpath)))
                                        ImageList1.Images.Add(New Bitmap(bmp))
                                    End Using
                                    imageIndex = ImageList1.Images.Count - 1
                                Else


                                    ' A missing file still adds a placeholder, so each displayed
                                    ' row adds exactly one image and Count - 1 is always that
                                    ' row's image index.
                                    ImageList1.Images.Add(My.Resources.add_user)
                                    imageIndex = ImageList1.Images.Count - 1

                                End If

                            Else
                                ImageList1.Images.Add(My.Resources.add_user)
                                imageIndex = ImageList1.Images.Count - 1
                            End If

                            ' Texte sous l'icône : Nom + Prénom
                            Dim itemText As String = rs("nom").ToString() & " " & rs("postnom").ToString() & " " & rs("prenom").ToString() & vbCrLf &
                         "N° " & rs("numero_candidat").ToString()
                            ' Recupérer l'ID réel
                            Dim item As New ListViewItem(itemText, imageIndex)
                            ' The Tag keeps the candidature id, just as the Tag on Form1's items
                            ' does.
                            item.Tag = candidat.Id
                            L.Items.Add(item)
                        End If
                    End Using
                End Using
            Next

        Catch ex As Exception
            MsgBox("Erreur affichage candidats : " & ex.Message, MsgBoxStyle.Critical)
        Finally
            ' The shared connection is closed here even after an error, which also closes the one
            ' left open by Charger_numero_candidat.
            CommandClass_.con.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Uses the row index k as the image index, so image_list must be empty beforehand and each row
    ''' must add exactly one image; for example, row 2 shows image 2 even when rows 0 and 1 fell
    ''' back to imagzError_.
    ''' </summary>
    Friend Sub Load_candidat_selected_safe(image_list As ImageList, listview_ As ListView, data_table As DataTable, imagzError_ As Image, column_Pic As String, column_id As String, column_name As String, column_lastname As String, column_secondname As String, column_numero As String, imagesFolder As String)
        Try
            For k As Integer = 0 To data_table.Rows.Count - 1

                Dim imagePath As String
                ' Récupérer le chemin de l'image depuis la DataTable
                Dim chemin_relatif As String
                Try
                    chemin_relatif = data_table.Rows(k)(column_Pic).ToString()
                    If Not String.IsNullOrEmpty(chemin_relatif) Then
                        imagePath = System.IO.Path.Combine(imagesFolder, chemin_relatif)
                        If System.IO.File.Exists(imagePath) Then
                            Using bmp As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(imagePath)))
                                image_list.Images.Add(New Bitmap(bmp))
                            End Using
                        Else
                            image_list.Images.Add(imagzError_)
                        End If
                    Else
                        image_list.Images.Add(imagzError_)
                    End If
                Catch ex As Exception
                    ' A file that exists but cannot be decoded still adds the fallback image,
                    ' keeping image slots aligned with rows.
                    image_list.Images.Add(imagzError_)
                End Try

                ' Texte sous l'icône : Nom + Prénom
                Dim itemText As String = data_table.Rows(k)(column_name).ToString() & " " & data_table.Rows(k)(column_lastname).ToString() & " " & data_table.Rows(k)(column_secondname).ToString() & vbCr &
                             "N° " & data_table.Rows(k)(column_numero).ToString()
                ' Recupérer l'ID réel
                Dim item As New ListViewItem(itemText, k)
                ' The raw column value is stored as the Tag, not its string form.
                item.Tag = data_table.Rows(k)(column_id) ' ID réel
                listview_.Items.Add(item)

            Next
        Catch ex As Exception
            ' A failure here stops the loop, leaving the items already added for earlier rows in
            ' the list view.
            MsgBox("Erreur Load_candidat_selected_safe : " & ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try

    End Sub

End Class
