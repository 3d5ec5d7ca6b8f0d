' Provides an accent-insensitive autocomplete list for bar names under a Guna text box, plus
' loaders that read bars, lawyers, users and their images through CommandClass_.con into grids,
' list views, text boxes and picture boxes. AutocompleteCustom_Ecole must run first: it caches
' every non-deleted bar name in allNames, builds a new owner-drawn list under the box and wires
' the handlers. After that, each keystroke filters the cache in txt_TextChanged, and Enter or a
' click hands the chosen item to ChoisirSuggestion_Ecole. The handlers share module-level state
' (ecoleTextBox, suggestionsBox, fadeTimer, fadeOpacity), so they always work on the most recently
' set up text box. The image loaders copy each file into a new Bitmap and use a supplied default
' image when the file is absent or unreadable.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports Accord.Video.DirectShow

Imports QUAREVAN.ChargerForm


Imports Microsoft
Imports Microsoft.Reporting.WinForms
Imports System.Data.SQLite

Partial Module ChargerForm

#Region "fonction autocomplete"

    ' Retire tous les accents et diacritiques
    Private ReadOnly RemoveDiacritics As Func(Of String, String) =
        Function(input As String) As String
            ' Null and empty strings come back unchanged, so callers can pass raw text box
            ' contents.
            If String.IsNullOrEmpty(input) Then
                Return input
            Else
                ' FormD splits an accented letter into its base letter plus a combining mark, for
                ' example "é" into "e" and U+0301, so the loop below can drop the mark and keep
                ' the letter.
                Dim normalizedString As String = input.Normalize(NormalizationForm.FormD)
                Dim sb As New StringBuilder()

                For Each ch As Char In normalizedString
                    If Globalization.CharUnicodeInfo.GetUnicodeCategory(ch) <> Globalization.UnicodeCategory.NonSpacingMark Then
                        sb.Append(ch)
                    End If
                Next

                ' Recomposing to FormC gives "Équateur" back as "Equateur", with no stray
                ' decomposed characters left.
                Return sb.ToString().Normalize(NormalizationForm.FormC)
            End If
        End Function
    ' The text box that AutocompleteCustom_Ecole last set up, read by its named handlers below.
    Private ecoleTextBox As Guna.UI2.WinForms.Guna2TextBox

    Public Sub AutocompleteCustom_Ecole(c As Guna.UI2.WinForms.Guna2TextBox)
        ecoleTextBox = c
        ' ecoleTextBox is assigned before this check, so later handlers read this box even when no
        ' list could be built for it.
        If c.Parent Is Nothing Then Exit Sub

        ' The previous list is removed and disposed before a new one is made, so calling this
        ' again does not stack several lists on the parent.
        If suggestionsBox IsNot Nothing AndAlso c.Parent.Controls.Contains(suggestionsBox) Then
            c.Parent.Controls.Remove(suggestionsBox)
        End If
        If suggestionsBox IsNot Nothing Then suggestionsBox.Dispose()

        suggestionsBox = New ListBox()
        ' Left and Bottom are in the parent's coordinates, and the list is added to that same
        ' parent, so it sits directly under the text box.
        suggestionsBox.Location = New Point(c.Left, c.Bottom)


        ' The name cache is rebuilt from the database on every call. Names are trimmed, and blank
        ' ones are skipped, so an empty entry can never match.
        allNames.Clear()
        Try
            cc.Connect()

            Using cmd As New SQLiteCommand("SELECT nom_bar  FROM barreau WHERE  is_deleted=0", CommandClass_.con)
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        Dim fn As String = $"{r("nom_bar")}".Trim()
                        If Not String.IsNullOrWhiteSpace(fn) Then allNames.Add(fn)
                    End While
                End Using
            End Using
        Catch ex As Exception
            ' When loading fails, the list is still built below with whatever names were read
            ' before the error.
            MsgBox("Erreur lors du chargement du Barreau : " & ex.Message, MsgBoxStyle.Critical)
        Finally
            ' The connection is closed in Finally whether the read succeeded or not.
            If CommandClass_.con IsNot Nothing Then
                CommandClass_.con.Close()
            End If
        End Try

        With suggestionsBox
            .Visible = False
            .Font = c.Font
            .Width = c.Width
            ' OwnerDrawFixed hands all row painting to listbox_DrawItem, with every row at the
            ' same ItemHeight.
            .DrawMode = DrawMode.OwnerDrawFixed
            .HorizontalScrollbar = True
            .BackColor = Color.FromArgb(19, 23, 28)
            .ForeColor = Color.Silver
            .BorderStyle = BorderStyle.None
            ' Row height is the font height plus 6, but never below 18. For example, a font height
            ' of 15.6 gives CInt(21.6) = 22 pixels.
            .ItemHeight = Math.Max(18, CInt(c.Font.GetHeight() + 6))
            ' The list is added to the text box's parent and brought to front, so it overlaps the
            ' sibling controls below the box.
            c.Parent.Controls.Add(suggestionsBox)
            suggestionsBox.BringToFront()
        End With

        ' The shared timer is reset to zero opacity. Its handler is removed before it is added, so
        ' repeated setups attach FadeTickHandler only once.
        fadeTimer.Stop()
        fadeOpacity = 0
        fadeTimer.Interval = 15
        RemoveHandler fadeTimer.Tick, AddressOf FadeTickHandler
        AddHandler fadeTimer.Tick, AddressOf FadeTickHandler

        AddHandler suggestionsBox.DrawItem, AddressOf listbox_DrawItem
        ' Hovering moves the selection to the row under the pointer, which is the item that
        ' Sugg_Click then picks. IndexFromPoint returns -1 over empty space, and that case is
        ' ignored.
        AddHandler suggestionsBox.MouseMove, Sub(sender, e)
                                                  Dim index = suggestionsBox.IndexFromPoint(e.Location)

                                                  If index >= 0 AndAlso index <> suggestionsBox.SelectedIndex Then
                                                      suggestionsBox.SelectedIndex = index
                                                  End If
                                              End Sub

        ' Removing before adding keeps one TextChanged and one KeyDown handler on a box that is
        ' set up more than once. The handlers on suggestionsBox need no removal because the list
        ' is new on each call.
        RemoveHandler c.TextChanged, AddressOf txt_TextChanged
        AddHandler c.TextChanged, AddressOf txt_TextChanged
        RemoveHandler c.KeyDown, AddressOf txt_KeyDown
        AddHandler c.KeyDown, AddressOf txt_KeyDown
        AddHandler suggestionsBox.KeyDown, AddressOf sugg_KeyDown
        AddHandler suggestionsBox.Click, AddressOf Sugg_Click
        ' Focus that moves into the list, for example through the Down arrow, keeps it open. Any
        ' other loss of focus hides it.
        AddHandler c.LostFocus, Sub(sender, e)
                                    If Not suggestionsBox.Focused Then
                                        suggestionsBox.Visible = False
                                    End If
                                End Sub
        ' A click on the parent's empty area closes the list.
        AddHandler c.Parent.Click, Sub()
                                       suggestionsBox.Visible = False
                                   End Sub
    End Sub

    ' Draws a suggestion in white with the typed part in red, found without accents or case.
    Private Sub listbox_DrawItem(sender As Object, e As DrawItemEventArgs)
        ' The list raises DrawItem with index -1 when it has no items, so out-of-range indexes
        ' draw nothing.
        If e.Index < 0 OrElse e.Index >= suggestionsBox.Items.Count Then Exit Sub
        e.DrawBackground()
        Dim itemText = suggestionsBox.Items(e.Index).ToString()
        Dim inputText = ecoleTextBox.Text
        ' Both brushes take their alpha from fadeOpacity, so the text fades in with the timer. For
        ' example, fadeOpacity 0.5 gives CInt(127.5) = 128.
        Using f As New Font(ecoleTextBox.Font.FontFamily, ecoleTextBox.Font.Size, FontStyle.Regular),
              brushWhite As New SolidBrush(Color.FromArgb(CInt(255 * fadeOpacity), Color.White)),
              brushRed As New SolidBrush(Color.FromArgb(CInt(255 * fadeOpacity), Color.Red))
            ' The whole item is drawn in white first. The matched part is then drawn over it in
            ' red at the same baseline.
            e.Graphics.DrawString(itemText, f, brushWhite, e.Bounds.X + 4, e.Bounds.Y + 2)
            ' The match is found on accent-stripped copies but used as an index into the original
            ' text. For example, item "Kinshasa-Gombe" with input "gom" gives index 9, so
            ' "Kinshasa-" is measured and "Gom" is drawn in red.
            Dim startIndex = RemoveDiacritics(itemText).IndexOf(RemoveDiacritics(inputText), StringComparison.OrdinalIgnoreCase)
            ' IndexOf of an empty string returns 0, so without the length test an empty input
            ' would try to highlight a zero-length span.
            If startIndex >= 0 AndAlso inputText.Length > 0 Then
                ' NoPadding and an unbounded size measure only the glyph width of the prefix, with
                ' no wrapping, so the red text lines up with the white.
                Dim beforeWidth = TextRenderer.MeasureText(e.Graphics, itemText.Substring(0, startIndex), f, New Size(Int32.MaxValue, Int32.MaxValue), TextFormatFlags.NoPadding).Width
                e.Graphics.DrawString(itemText.Substring(startIndex, inputText.Length), f, brushRed, e.Bounds.X + 4 + beforeWidth, e.Bounds.Y + 2)
            End If
        End Using
        ' Draws the focus rectangle over the selected row after the text has been drawn.
        e.DrawFocusRectangle()
    End Sub

    ' Lists the bars whose name contains the typed text, ignoring accents and case.
    Private Sub txt_TextChanged(sender As Object, e As EventArgs)
        ' Both sides are lowercased and then stripped of accents, so "ECOLE" and "école" both
        ' match an entry containing "Ecole".
        Dim input = RemoveDiacritics(ecoleTextBox.Text.ToLower())
        suggestionsBox.Items.Clear()
        ' Whitespace-only input leaves the list empty, which hides it below.
        If Not String.IsNullOrWhiteSpace(input) Then
            For Each Item In allNames
                If RemoveDiacritics(Item.ToLower()).Contains(input) Then suggestionsBox.Items.Add(Item)
            Next
        End If
        If suggestionsBox.Items.Count > 0 Then
            suggestionsBox.Visible = True
            suggestionsBox.BringToFront()
            ' The fade restarts only when it is not already running, so fast typing does not flash
            ' the list back to transparent.
            If Not fadeTimer.Enabled Then
                ' Opacity is set to 0 and the list repainted before the timer starts, so the first
                ' paint is fully transparent.
                fadeOpacity = 0
                suggestionsBox.Invalidate()
                fadeTimer.Start()
            End If
        Else
            suggestionsBox.Visible = False
        End If
    End Sub

    Private Sub txt_KeyDown(sender As Object, e As KeyEventArgs)
        ' Down arrow moves focus into the open list and selects its first row. Handled stops the
        ' text box from also processing the key.
        If e.KeyCode = Keys.Down AndAlso suggestionsBox.Visible Then
            suggestionsBox.Focus()
            suggestionsBox.SelectedIndex = 0
            e.Handled = True
        End If
    End Sub

    Private Sub sugg_KeyDown(sender As Object, e As KeyEventArgs)
        ' Enter picks the selected row. SuppressKeyPress keeps the key from also producing a
        ' KeyPress in the list.
        If e.KeyCode = Keys.Enter AndAlso suggestionsBox.SelectedItem IsNot Nothing Then
            ChoisirSuggestion_Ecole()
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub Sugg_Click(sender As Object, e As EventArgs)
        ' The selection comes from the MouseMove hover handler, so a click picks the row under the
        ' pointer.
        If suggestionsBox.SelectedItem IsNot Nothing Then ChoisirSuggestion_Ecole()
    End Sub

    ' Puts the chosen name in the text box; the list is hidden after setting Text, whose
    ' TextChanged would show it again.
    Private Sub ChoisirSuggestion_Ecole()
        ecoleTextBox.Text = suggestionsBox.SelectedItem.ToString()
        suggestionsBox.Visible = False
        ecoleTextBox.Focus()
        ' Puts the caret at the end of the chosen name.
        ecoleTextBox.SelectionStart = ecoleTextBox.Text.Length
        ' Stops any fade still running and repaints the now hidden list.
        fadeTimer.Stop()
        suggestionsBox.Invalidate()
    End Sub

#End Region

#Region "BARREAU"

    ''' <summary>
    ''' The grid needs six columns in this order: id, name, bâtonnier, contact, province, town. Rows
    ''' are listed newest Date_ first.
    ''' </summary>
    Public Sub afficher_Barreau_configure(dt As DataGridView)
        cc.Connect()
        Try
            dt.Rows.Clear()
            Using sql As New SQLiteCommand("SELECT * FROM barreau WHERE is_deleted=0 ORDER BY Date_ DESC", CommandClass_.con)
                Using read As SQLiteDataReader = sql.ExecuteReader()
                    While (read.Read())
                        dt.Rows.Add(read("idbar"),
                                     read("Nom_bar"),
                                     read("batonnier"),
                                     read("contact"),
                                     read("province"),
                                     read("ville"))
                    End While
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' The same query fills a four-column grid: id, name, contact, email.
    ''' </summary>
    Public Sub afficher_Barreau_pour_Reabonnement(dt As DataGridView)
        cc.Connect()
        Try
            dt.Rows.Clear()
            Using sql As New SQLiteCommand("SELECT * FROM barreau WHERE is_deleted=0 ORDER BY Date_ DESC", CommandClass_.con)
                Using read As SQLiteDataReader = sql.ExecuteReader()
                    While (read.Read())
                        dt.Rows.Add(read("idbar"),
                                     read("Nom_bar"),
                                     read("contact"),
                                     read("email"))
                    End While
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' LIKE "%nom%" matches the text anywhere in the name, and % or _ typed in nom act as
    ''' wildcards. No order is imposed on the rows.
    ''' </summary>
    Public Sub afficher_Barreau_pour_Reabonnement_par_nom(nom As String, dt As DataGridView)
        cc.Connect()
        Try
            dt.Rows.Clear()
            Using sql As New SQLiteCommand("SELECT * FROM barreau WHERE is_deleted=0 AND nom_bar LIKE @nom", CommandClass_.con)
                sql.Parameters.Clear()
                sql.Parameters.AddWithValue("@nom", "%" & nom & "%")
                Using read As SQLiteDataReader = sql.ExecuteReader()
                    While (read.Read())
                        dt.Rows.Add(read("idbar"),
                    read("Nom_bar"),
                    read("contact"),
                    read("email"))
                    End While
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub


    ''' <summary>
    ''' Lists the lawyers of the bar whose id is shown in Form1.lab_idbar.Text.
    ''' </summary>
    Public Sub afficher__Avocat_dans_communication(dt As DataGridView)
        cc.Connect()
        Try
            dt.Rows.Clear()
            Using sql As New SQLiteCommand("SELECT * FROM avocat WHERE idbar=@idbar AND is_deleted=0 ORDER BY idavocat DESC", CommandClass_.con)
                sql.Parameters.AddWithValue("@idbar", Form1.lab_idbar.Text)
                Using read As SQLiteDataReader = sql.ExecuteReader()
                    While (read.Read())
                        ' Trim strips only the ends. For example, nom "Mbala", empty postnom and
                        ' prenom "Jean" show as "Mbala  Jean" with a double space inside.
                        Dim fn As String = $"{read("nom")} {read("postnom")} {read("prenom")}".Trim()
                        dt.Rows.Add(read("idavocat"),
                                    fn,
                                    read("Telephone"),
                                    read("email"),
                                    read("statut"))
                    End While
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub


    ''' <summary>
    ''' This is an exact match on the name that SQLite builds as nom, postnom and prenom joined by
    ''' single spaces. It is case-sensitive under the default comparison. A NULL in any part makes
    ''' that name NULL, so such a row never matches.
    ''' </summary>
    Public Sub Rechercher__Avocat_dans_communication(dt As DataGridView, nom As String)
        cc.Connect()
        Try
            dt.Rows.Clear()
            Using sql As New SQLiteCommand("SELECT idavocat, telephone, email, statut, nom || ' ' || postnom || ' ' || prenom AS NomComplet FROM avocat WHERE idbar=@idbar  AND NomComplet=@NomComplet           
            AND is_deleted=0 ORDER BY idavocat DESC", CommandClass_.con)
                sql.Parameters.AddWithValue("@idbar", Form1.lab_idbar.Text)
                sql.Parameters.AddWithValue("@NomComplet", nom)
                Using read As SQLiteDataReader = sql.ExecuteReader()
                    While (read.Read())
                        Dim fn As String = $"{read("NomComplet")}".Trim()
                        dt.Rows.Add(read("idavocat"),
                                    fn,
                                    read("Telephone"),
                                    read("email"),
                                    read("statut"))
                    End While
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    Public Sub Retourner_nom_Barreaue(tb As Control, Nombar As String)
        ' The box is cleared and the checkbox unchecked first, so a failed lookup leaves both
        ' empty.
        tb.Text = ""
        Form1.Check_bar.Checked = False
        cc.Connect()
        Dim id As String
        Dim query As String = "
        SELECT idbar, Nom_bar
        FROM barreau
        WHERE LOWER(Nom_bar) LIKE @Nom_bar AND is_deleted=0
    "

        Using sql As New SQLiteCommand(query, CommandClass_.con)
            ' The LIKE keeps rows whose name contains the typed text. SQLite's LIKE ignores ASCII
            ' case, so LOWER on the column alone still matches mixed-case input.
            sql.Parameters.AddWithValue("@Nom_bar", "%" & Nombar & "%")

            Using reader As SQLiteDataReader = sql.ExecuteReader()
                ' Rows returned by LIKE are tested in turn until one passes the StartsWith check.
                If reader.Read() Then
                    ' IMPORTANT : vérifie la correspondance avec ce qu'a tapé l'utilisateur
                    Do While Not Nombar.Trim().ToLower().StartsWith(reader("Nom_bar").ToString().Trim().ToLower())
                        ' No candidate passed the prefix test, so the method exits quietly with
                        ' the checkbox unchecked. Leaving the Using blocks disposes the reader.
                        If Not reader.Read() Then
                            Form1.Check_bar.Checked = False

                            Exit Sub
                        End If
                    Loop
                    ' Because LIKE already needs the typed text inside the name, passing the
                    ' StartsWith test as well means the names agree apart from case and padding.
                    ' For example, typing "Kin" finds "Kinshasa" by LIKE but fails here.
                    id = reader("idbar").ToString()

                    tb.Text = id
                    Form1.Check_bar.Checked = True
                Else
                    ' The message appears only when the LIKE query returns no row at all.
                    MsgBox("Barreau introuvable ou supprimée", MsgBoxStyle.Critical, "Avertissement")
                End If
            End Using
        End Using
    End Sub


    ''' <summary>
    ''' Does the reverse lookup, from id to name. The box stays empty when the id is unknown or the
    ''' bar is marked deleted.
    ''' </summary>
    Public Sub Retourner_id_Barreaue(tb As Control, id As String)
        tb.Text = ""
        cc.Connect()
        Dim Nombar As String
        Dim query As String = "
        SELECT idbar, Nom_bar
        FROM barreau
        WHERE idbar=@idbar AND is_deleted=0
    "

        Using sql As New SQLiteCommand(query, CommandClass_.con)
            sql.Parameters.AddWithValue("@idbar", id)

            Using reader As SQLiteDataReader = sql.ExecuteReader()
                If reader.Read() Then
                    Nombar = reader("nom_bar").ToString()
                    tb.Text = Nombar
                End If
            End Using
        End Using
    End Sub


    ''' <summary>
    ''' Fills a five-column user grid, most recently updated first.
    ''' </summary>
    Public Sub afficher_User_inno(dt As DataGridView)
        cc.Connect()
        Try
            dt.Rows.Clear()
            Using sql As New SQLiteCommand("SELECT * FROM Users  where  is_deleted=0 ORDER BY updated_at DESC", CommandClass_.con)
                Using read As SQLiteDataReader = sql.ExecuteReader()
                    While (read.Read())
                        dt.Rows.Add(read("IdUser"),
                                     read("prenom"),
                                     read("Nom"),
                                     read("profil"),
                                     read("Date_"))
                    End While
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    Public Sub afficher_User_inno_par_nom(dt As DataGridView, nom As String)
        cc.Connect()
        Try
            dt.Rows.Clear()
            ' The filter matches the text inside either the last name or the first name. No order
            ' is imposed on the rows.
            Using sql As New SQLiteCommand("SELECT * FROM Users  where  is_deleted=0 
                                            AND (nom LIKE @Nom_user OR prenom LIKE @Nom_user )", CommandClass_.con)
                sql.Parameters.Clear()

                sql.Parameters.AddWithValue("@Nom_user", "%" & nom & "%")
                Using read As SQLiteDataReader = sql.ExecuteReader()
                    While (read.Read())
                        dt.Rows.Add(read("IdUser"),
                                     read("prenom"),
                                     read("nom"),
                                     read("profil"),
                                     read("Date_"))
                    End While
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub


    Public Sub afficher_User_inno_listview(L As ListView)
        Try
            cc.Connect()
            Using sql As New SQLiteCommand("
            SELECT IdUser, Prenom, Nom
            FROM Users
            WHERE is_deleted=0
            ORDER BY updated_at DESC
        ", CommandClass_.con)

                ' All rows are read into a DataTable before Load_user_inno runs its own image
                ' query for each row on the same connection.
                Dim dt As New DataTable()
                Using da As New SQLiteDataAdapter(sql)
                    da.Fill(dt)
                End Using

                Load_user_inno(
                Form1.ImageList7,
                L,
                dt,
                My.Resources.man,
                "utilisateur",
                "IdUser",
                "Prenom",
                "Nom"
            )
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical)
        Finally
            ' The connection is closed only after Load_user_inno returns, because its image
            ' queries for each row also run on CommandClass_.con.
            If CommandClass_.con IsNot Nothing AndAlso CommandClass_.con.State = ConnectionState.Open Then
                CommandClass_.con.Close()
            End If
        End Try
    End Sub


    Friend Sub Load_user_inno(
    image_list As ImageList,
    listview_ As ListView,
    ByVal data_table As DataTable,
    ByVal imageError_ As Image,
    entityType As String,
    column_id As String,
    column_name As String,
    column_lastname As String
)
        ' Both lists are cleared together, because each list item refers to its image by position.
        image_list.Images.Clear()
        listview_.Items.Clear()

        ' Row i always adds exactly one image, either loaded or the default, so image index i
        ' matches row i.
        For i = 0 To data_table.Rows.Count - 1

            Dim userId As String = data_table.Rows(i)(column_id).ToString()
            Dim imagePath As String = Nothing

            ' Récupération IMAGE PHYSIQUE
            Using sql As New SQLiteCommand("
            SELECT image_url
            FROM images_
            WHERE entity_type=@type
              AND entity_id=@id
              AND image_type='photo'
              AND is_deleted=0
        ", CommandClass_.con)

                sql.Parameters.AddWithValue("@type", entityType)
                sql.Parameters.AddWithValue("@id", userId)

                Dim result = sql.ExecuteScalar()
                ' ExecuteScalar returns Nothing when no photo row exists. A NULL image_url becomes
                ' an empty string, which the IsNullOrEmpty test below also treats as no image.
                If result IsNot Nothing Then imagePath = result.ToString()
            End Using

            ' Chargement image
            Dim img As Image = imageError_

            If Not String.IsNullOrEmpty(imagePath) Then
                ' The stored path is relative and is resolved against CommandClass_.imagesFolder.
                Dim fullPath = IO.Path.Combine(CommandClass_.imagesFolder, imagePath)

                If IO.File.Exists(fullPath) Then
                    Try
                        ' Copying into a new Bitmap lets the stream close, so the file is not held
                        ' open while the image stays in the list.
                        Using fs As New FileStream(fullPath, FileMode.Open, FileAccess.Read)
                            Using loaded As Image = Image.FromStream(fs)
                                img = New Bitmap(loaded)
                            End Using
                        End Using
                    Catch
                        ' An unreadable or corrupt file falls back to the default image, so the
                        ' count of images still matches the count of rows.
                        img = imageError_
                    End Try
                End If
            End If

            ' Affichage
            image_list.Images.Add(img)

            Dim itemName As String =
            data_table.Rows(i)(column_name).ToString() & " " &
            data_table.Rows(i)(column_lastname).ToString()

            ' The item uses image index i and stores the user id as a string in Tag.
            Dim listItem As New ListViewItem(itemName, i)
            listItem.Tag = userId

            listview_.Items.Add(listItem)
        Next

    End Sub
    ''' <summary>
    ''' Loads pictures stored as bytes in column_Pic, instead of files referenced through images_.
    ''' </summary>
    Friend Sub Load_user(ByVal image_list As ImageList,
                    ByVal listview_ As ListView,
                    ByVal data_table As DataTable,
                    ByVal imagzError_ As Image,
                    ByVal column_Pic As String,
                    ByVal column_id As String,
                    ByVal column_name As String, ByVal column_lastname As String)

        Try
            Dim largeur_ As Integer = data_table.Rows.Count - 1
            Dim d As Byte()
            image_list.Images.Clear()
            listview_.Items.Clear()

            For i = 0 To largeur_
                Try
                    ' A NULL or non-byte value fails this conversion. The inner Catch then adds
                    ' the default image, so row positions stay aligned.
                    d = data_table.Rows(i)(column_Pic)
                    ' mem is kept, not disposed, because an image made by Image.FromStream reads
                    ' from its stream for as long as the image lives.
                    Dim mem As New IO.MemoryStream()
                    mem.Write(d, 0, d.Length)
                    mem.Position = 0
                    image_list.Images.Add(Image.FromStream(mem, True))
                Catch ex As Exception
                    image_list.Images.Add(imagzError_)
                End Try

                Dim itm As String = data_table.Rows(i)(column_name) & " " & data_table.Rows(i)(column_lastname)
                Dim LItem As New ListViewItem(itm, i)
                ' Tag holds the raw id value from the table, not a string as in Load_user_inno.
                LItem.Tag = data_table.Rows(i)(column_id)
                listview_.Items.Add(LItem)
            Next i

        Catch ex As Exception
            ' Any other failure ends the loop, leaving the rows added so far in the list.
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub
    ''' <summary>
    ''' Same as afficher_User_inno_listview, with a name filter, ImageList5 and a different default
    ''' image.
    ''' </summary>
    Public Sub afficher_User_inno_listview_Par_nom(nom As String, L As ListView)
        Try
            cc.Connect()
            Using cmd As New SQLiteCommand("SELECT IdUser, Prenom, Nom FROM Users WHERE is_deleted = 0 AND (Nom LIKE @nom OR Prenom LIKE @nom) ORDER BY updated_at DESC", CommandClass_.con)
                cmd.Parameters.AddWithValue("@nom", "%" & nom & "%")

                Dim dt As New DataTable()
                Dim da As New SQLiteDataAdapter(cmd)
                da.Fill(dt)

                ' Affichage dans la ListView
                Load_user_inno(Form1.ImageList5, L, dt, My.Resources.image__2_, "utilisateur", "IdUser", "Prenom", "Nom")
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Erreur de chargement")
        End Try
    End Sub

    ''' <summary>
    ''' Same six-column layout as afficher_Barreau_configure, filtered by a name that contains the
    ''' text, with no order imposed.
    ''' </summary>
    Public Sub Rechercher_Barreau_configure(nom As String, dt As DataGridView)
        cc.Connect()
        Try
            dt.Rows.Clear()
            Using sql As New SQLiteCommand("SELECT * FROM barreau WHERE Nom_bar LIKE @Nom_bar   AND is_deleted=0", CommandClass_.con)
                sql.Parameters.Clear()

                sql.Parameters.AddWithValue("@Nom_bar", "%" & nom & "%")
                Using read As SQLiteDataReader = sql.ExecuteReader()
                    While (read.Read())
                        dt.Rows.Add(read("idbar"),
                                read("Nom_bar"),
                                read("batonnier"),
                                read("contact"),
                                read("province"),
                                 read("ville"))
                    End While
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub


    ''' <summary>
    ''' Copies one bar's fields into Form1's edit boxes and enables btnValide_Bar, then loads its
    ''' logo and signature.
    ''' </summary>
    Public Sub Load_Barreau_ByID(idBar As String)
        Try
            cc.Connect()

            Dim query As String = "
        SELECT idbar, Nom_bar, batonnier, Contact, Email, Province, Ville,
               Commune, Adresse, Date_, IdUtilisateur, etat
        FROM barreau
        WHERE idbar=@idbar AND is_deleted=0
        "

            Using sql As New SQLiteCommand(query, CommandClass_.con)
                sql.Parameters.AddWithValue("@idbar", idBar)

                Using reader As SQLiteDataReader = sql.ExecuteReader()
                    If reader.Read() Then

                        With Form1
                            .txtid_barreau_R.Text = reader("idbar").ToString()
                            .txtnom_barreau.Text = reader("Nom_bar").ToString()
                            .txtnom_batonnier.Text = reader("batonnier").ToString()
                            .txtcontact_Bar.Text = reader("Contact").ToString()
                            .txtemail_Bar.Text = reader("Email").ToString()
                            .txtProvince_Bar.Text = reader("Province").ToString()
                            .txtVille_Bar.Text = reader("Ville").ToString()
                            .txtCommune_Bar.Text = reader("Commune").ToString()
                            .txtadresse_Bar.Text = reader("Adresse").ToString()
                            .btnValide_Bar.Enabled = True
                        End With

                    Else
                        MsgBox("Aucun barreau trouvé pour cet ID.", MsgBoxStyle.Exclamation, "Introuvable")
                        ' Return skips the image loading, but Finally still closes the connection.
                        Return
                    End If
                End Using
            End Using

            ' ================================
            ' Chargement des images
            ' ================================

            Load_Image_To_PictureBox("barreau", idBar, "logo", Form1.logo, My.Resources.sign__1_)
            ' Each image type has its own default picture, shown when no file is found.
            Load_Image_To_PictureBox("barreau", idBar, "signature", Form1.Signature, My.Resources.image__2_)

        Catch ex As Exception
            MsgBox("Erreur de chargement : " & ex.Message, MsgBoxStyle.Critical, "Exception")
        Finally
            If CommandClass_.con IsNot Nothing AndAlso CommandClass_.con.State = ConnectionState.Open Then
                CommandClass_.con.Close()
            End If
        End Try
    End Sub


    Public Sub Load_Image_To_PictureBox(entityType As String,
                                    entityId As String,
                                    imageType As String,
                                    pic As PictureBox,
                                    defaultImage As Image)

        Try
            ' The folder prefix is always added, so path is never empty. An empty lookup gives a
            ' path ending in "\", which File.Exists reports as false, so the default image is
            ' used.
            Dim path As String = CommandClass_.imagesFolder & "\" &
                             Get_Image_Path(entityType, entityId, imageType)

            If Not String.IsNullOrEmpty(path) AndAlso IO.File.Exists(path) Then
                Using fs As New IO.FileStream(path, IO.FileMode.Open, IO.FileAccess.Read)
                    Using loaded As Image = Image.FromStream(fs)
                        ' The image is copied into a new Bitmap so the file stream can close
                        ' without leaving the file open.
                        pic.Image = New Bitmap(loaded)
                    End Using
                End Using
            Else
                pic.Image = defaultImage
            End If

        Catch
            ' Any failure, such as a corrupt file or a failed lookup, shows the default image
            ' rather than an error.
            pic.Image = defaultImage
        End Try
    End Sub

#End Region

End Module
