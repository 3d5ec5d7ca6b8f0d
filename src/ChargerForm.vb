' Builds autocomplete suggestion lists of lawyer names from the SQLite avocat table for Guna text
' boxes, and fills ListViews with candidate photos and labels. The four SetupAutocompleteCustom_
' methods share one module-level ListBox, name list, fade timer and opacity. Each call disposes
' the previous list, reloads the names and wires new handlers onto the given text box. While the
' user types, the TextChanged handler filters allNames and starts fadeTimer, whose FadeTickHandler
' raises fadeOpacity that the DrawItem handler uses as alpha. afficher_Candidat_listview resolves
' a photo path for each candidature through the images_ table before handing the table to
' Load_candidat, and Load_candidat_selected builds ListView items from such a table, one image per
' row.
Imports System.Globalization
Imports System.Net.Http.Headers
Imports System.Text
Imports Guna.UI2.WinForms
Imports System.Data.SQLite
Imports Guna.UI2.AnimatorNS
Imports Microsoft.Reporting.WinForms
Imports System.IO
Imports System.Drawing.Imaging

Partial Module ChargerForm

    Private Const MaxHeight As Integer = 150
    Private m_streams As List(Of Stream)
    Private m_currentPageIndex As Integer
    ''' <summary>
    ''' Shared command helper: each database method here calls cc.Connect() before its commands use
    ''' the shared CommandClass_.con connection.
    ''' </summary>
    Public cc As New CommandClass_

    ' Indique si une connexion internet est disponible
    Public Function CheckInternet_() As Boolean
        ' Sends a request to My.Settings.InternetCheckUrl and returns True once a response
        ' arrives. When GetResponse throws, the Catch exits without a Return, so the function
        ' yields the Boolean default False. Creating the request sits outside the Try, so an
        ' invalid URL setting raises an error to the caller.
        Dim request As System.Net.WebRequest
        request = System.Net.WebRequest.Create(New Uri(My.Settings.InternetCheckUrl))
        Try
            ' The response is closed at once because only its arrival matters; its body is never
            ' read.
            request.GetResponse().Close()
            Return True
        Catch ex As Exception
            request = Nothing
        End Try
    End Function
    Public Sub check_()

        ' A connection is attempted only after the check succeeds, so an offline machine shows the
        ' message instead of a connection error.
        If CheckInternet_() = True Then
            cc.Connect()
        Else
            MsgBox("Veuillesz verifier votre connexion internet", vbOKOnly,
                   "Saving")
        End If

    End Sub


    ''' <summary>
    ''' Holds the full names loaded by the most recent SetupAutocompleteCustom_ call. Every
    ''' TextChanged filter wired here reads this one list.
    ''' </summary>
    Private allNames As New List(Of String)
    ''' <summary>
    ''' Replaced and disposed at the start of each setup call. The event lambdas read this module
    ''' field when they run, not a copy, so they always reach the newest list.
    ''' </summary>
    Private suggestionsBox As New ListBox ' Listbox partagee
    ''' <summary>
    ''' Runs the fade-in of the suggestion rows. FadeTickHandler is attached once per setup call,
    ''' right after a RemoveHandler.
    ''' </summary>
    Private fadeTimer As New Timer
    ''' <summary>
    ''' Alpha factor from 0 to 1 read by DrawItem. CInt(255 * fadeOpacity) turns it into the brush
    ''' alpha, e.g. 0.12 gives 31 and 1 gives 255.
    ''' </summary>
    Private fadeOpacity As Double = 0
    Public Prcuration_Selectionnes As New List(Of Procurant)

    ''' <summary>
    ''' Wires c to a suggestion list of the current bar's lawyers. It rebuilds the shared ListBox
    ''' under c's parent, reloads allNames filtered by Form1.lab_idbar, and attaches drawing, hover,
    ''' filter, keyboard and click handlers. Nothing happens when c has no parent, because the list
    ''' has to be added to that parent's Controls.
    ''' </summary>
    Public Sub SetupAutocompleteCustom_Enregistrement(c As Guna2TextBox)


        ' Verification si Nothing
        If c.Parent IsNot Nothing Then

            ' Supprime ancien suggestionsBox du parent si deja existant
            If suggestionsBox IsNot Nothing AndAlso c.Parent.Controls.Contains(suggestionsBox) Then
                ' The old list is removed here only if it sits under this text box's parent. A list
                ' placed under another parent is released by the Dispose below.
                c.Parent.Controls.Remove(suggestionsBox)
            End If
            ' Disposes whatever list the previous call created, wherever it sits, before the field
            ' is overwritten.
            If suggestionsBox IsNot Nothing Then suggestionsBox.Dispose()


            ' Recharge a chaque appel
            suggestionsBox = New ListBox()
            ' Placed directly under the text box in the parent's coordinates, since both are
            ' children of that parent.
            suggestionsBox.Location = New Point(c.Left, c.Bottom)

            ' Charge les noms depuis la base
            Dim remove_accent = Function(input As String) As String
                                    ' Strips accents by decomposing to FormD, dropping non-spacing
                                    ' marks and recomposing to FormC, so "É" becomes "E". Null or
                                    ' empty input is returned unchanged.
                                    If String.IsNullOrEmpty(input) Then Return input
                                    Dim normalized = input.Normalize(NormalizationForm.FormD)
                                    Dim sb As New StringBuilder()
                                    For Each ch As Char In normalized
                                        If CharUnicodeInfo.GetUnicodeCategory(ch) <> UnicodeCategory.NonSpacingMark Then
                                            sb.Append(ch)
                                        End If
                                    Next
                                    Return sb.ToString().Normalize(NormalizationForm.FormC)
                                End Function
            allNames.Clear() ' Oubliez pas sinon double ajout !
            ' Names are loaded again on every setup call, so lawyers added or deleted since the
            ' last call are reflected.
            Try
                cc.Connect()
                ' Lists only the non-deleted lawyers of the bar whose id is shown in
                ' Form1.lab_idbar. The id is bound as a parameter rather than pasted into the SQL.
                Using cmd As New SQLiteCommand("SELECT nom, postnom, prenom FROM avocat WHERE idbar=@idbar AND is_deleted=0", CommandClass_.con)
                    cmd.Parameters.AddWithValue("@idbar", Form1.lab_idbar.Text)
                    Using reader = cmd.ExecuteReader()
                        While reader.Read()
                            Dim fullName = $"{reader("nom")} {reader("postnom")} {reader("prenom")}".Trim() ' Trim pour eviter espaces doubles
                            ' A row whose three name parts are all empty yields an empty string
                            ' and is skipped, so the list never offers a blank entry.
                            If Not String.IsNullOrWhiteSpace(fullName) Then
                                allNames.Add(fullName)
                            End If
                        End While
                    End Using
                End Using
            Catch ex As Exception
                ' After a failure allNames keeps only the names read before the error, possibly
                ' none, and the setup continues with them.
                MsgBox("Erreur lors du chargement des noms : " & ex.Message, MsgBoxStyle.Critical)
            Finally
                ' Runs whether the load succeeded or failed, so the shared connection is closed
                ' before the handlers are wired.
                If CommandClass_.con IsNot Nothing Then CommandClass_.con.Close()
            End Try

            ' Configuration ListBox
            With suggestionsBox
                ' Hidden until the TextChanged handler finds at least one match.
                .Visible = False
                .Font = c.Font
                .Width = c.Width
                ' OwnerDrawFixed hands the painting of every row to the DrawItem handler below,
                ' which is where the fade and the red highlight are applied.
                .DrawMode = DrawMode.OwnerDrawFixed
                .HorizontalScrollbar = True
                .BackColor = Color.FromArgb(19, 23, 28)
                .ForeColor = Color.Silver
                .BorderStyle = BorderStyle.None
                ' Row height follows the text box font plus 6 pixels of padding but is never less
                ' than 18, e.g. a font 15 pixels high gives 21.
                .ItemHeight = Math.Max(18, CInt(c.Font.GetHeight() + 6))
            End With

            ' Ajoute au parent
            c.Parent.Controls.Add(suggestionsBox)
            ' Keeps the list above sibling controls that lie below the text box.
            suggestionsBox.BringToFront()

            ' Stopping the timer and zeroing the opacity keeps a fade left over from an earlier
            ' setup from carrying into the new list.
            fadeTimer.Stop()
            fadeOpacity = 0
            fadeTimer.Interval = 15
            ' Removing before adding keeps exactly one FadeTickHandler on the shared timer,
            ' however many setups have run. A second copy would double the step of each tick.
            RemoveHandler fadeTimer.Tick, AddressOf FadeTickHandler
            AddHandler fadeTimer.Tick, AddressOf FadeTickHandler

            ' ==== Dessin personnalise ListBox ====

            AddHandler suggestionsBox.DrawItem,
                Sub(sender, e)
                    ' DrawItem can be raised with index -1, for example on an empty list, and such
                    ' a call has nothing to draw.
                    If e.Index < 0 OrElse e.Index >= suggestionsBox.Items.Count Then Exit Sub

                    e.DrawBackground() ' Background standard

                    Dim itemText = suggestionsBox.Items(e.Index).ToString()
                    Dim inputText = c.Text

                    ' Text en blanc standard
                    Using fontNormal As New Font(c.Font.FontFamily, c.Font.Size, FontStyle.Regular)
                        ' The whole name is drawn first in white, with the alpha taken from
                        ' fadeOpacity so the row fades in as the timer ticks. The 4 and 2 pixel
                        ' offsets leave a small margin inside the row.
                        Using brushWhite As New SolidBrush(Color.FromArgb(CInt(255 * fadeOpacity), Color.White))
                            e.Graphics.DrawString(itemText, fontNormal, brushWhite, e.Bounds.X + 4, e.Bounds.Y + 2)
                        End Using
                    End Using

                    ' Superposer texte tape en rouge
                    Using fontHighlight As New Font(c.Font.FontFamily, c.Font.Size, FontStyle.Regular),
                          brushRed As New SolidBrush(Color.FromArgb(CInt(255 * fadeOpacity), Color.Red))

                        ' Both strings are stripped of accents so this match agrees with the
                        ' TextChanged filter, e.g. an item beginning with "É" is found for typed
                        ' "e".
                        Dim normalizedItem = remove_accent(itemText)
                        Dim normalizedInput = remove_accent(inputText)

                        ' OrdinalIgnoreCase handles upper and lower case here, because this
                        ' handler does not lowercase the text.
                        Dim startIndex = normalizedItem.IndexOf(normalizedInput, StringComparison.OrdinalIgnoreCase)

                        ' The red overlay is drawn only when something has been typed and it
                        ' occurs in the item; otherwise the row stays all white.
                        If startIndex >= 0 AndAlso inputText.Length > 0 Then
                            ' The index found in the accent-free copy is applied to the original
                            ' item text, and the red run takes as many characters as were typed.
                            Dim beforeText = itemText.Substring(0, startIndex)
                            Dim highlightText = itemText.Substring(startIndex, inputText.Length)

                            ' The measured width of the text before the match, without padding, is
                            ' the x offset of the red run, so it is drawn 4 pixels plus that width
                            ' into the row, on top of the white text.
                            Dim beforeWidth = TextRenderer.MeasureText(e.Graphics, beforeText, fontHighlight, New Size(Int32.MaxValue, Int32.MaxValue), TextFormatFlags.NoPadding).Width
                            e.Graphics.DrawString(highlightText, fontHighlight, brushRed, e.Bounds.X + 4 + beforeWidth, e.Bounds.Y + 2)
                        End If
                    End Using
                    e.DrawFocusRectangle() ' Pas si moche, un petit rectangle focus
                End Sub

            ' ==== Mouvement souris pour hover ====

            AddHandler suggestionsBox.MouseMove,
                Sub(sender, e)
                    ' IndexFromPoint returns -1 when the pointer is over no item, such as the
                    ' empty area below the last row, and that case leaves the selection as it is.
                    Dim index = suggestionsBox.IndexFromPoint(e.Location)
                    If index >= 0 Then
                        ' SelectedIndex is set only when it changes, which avoids a reselect and
                        ' repaint on every mouse move over the same row.
                        If index <> suggestionsBox.SelectedIndex Then
                            suggestionsBox.SelectedIndex = index
                        End If
                    End If
                End Sub

            ' Evenement TextChanged
            AddHandler c.TextChanged,
                Sub(sender, e)
                    Dim original = c.Text
                    ' The input is lowercased and then stripped of accents, and each name goes
                    ' through the same steps, so typed "eme" matches a name containing "Émé"
                    ' anywhere, not only at its start.
                    Dim input = remove_accent(original.ToLower())

                    ' The list is rebuilt from the full allNames on every text change.
                    suggestionsBox.Items.Clear()

                    ' Empty or whitespace-only input leaves the list empty, which hides it below.
                    If Not String.IsNullOrWhiteSpace(input) Then
                        For Each Item In allNames
                            Dim itemNorm = remove_accent(Item.ToLower())
                            If itemNorm.Contains(input) Then
                                suggestionsBox.Items.Add(Item)
                            End If
                        Next
                    End If

                    If suggestionsBox.Items.Count > 0 Then
                        suggestionsBox.Visible = True
                        suggestionsBox.BringToFront()

                        ' A fade already running is left alone, so fast typing does not restart it
                        ' from transparent. A new fade starts only after the previous one has
                        ' reached full opacity and stopped.
                        If Not fadeTimer.Enabled Then
                            fadeOpacity = 0
                            ' Repainting at opacity 0 before the first tick keeps the rows from
                            ' showing at full strength and then jumping back.
                            suggestionsBox.Invalidate()
                            fadeTimer.Start()
                        End If
                    Else
                        suggestionsBox.Visible = False
                    End If
                End Sub

            ' Evenements clavier / selection
            AddHandler c.KeyDown,
                Sub(sender, e)
                    ' Down moves focus into the visible list and selects its first row. Handled
                    ' keeps the text box from also acting on the key.
                    If e.KeyCode = Keys.Down AndAlso suggestionsBox.Visible Then
                        suggestionsBox.Focus()
                        suggestionsBox.SelectedIndex = 0
                        e.Handled = True
                    End If
                End Sub

            AddHandler suggestionsBox.KeyDown,
                Sub(sender, e)
                    If e.KeyCode = Keys.Enter AndAlso suggestionsBox.SelectedItem IsNot Nothing Then
                        ' Assigning c.Text raises TextChanged, which filters again and makes the
                        ' list visible. The hiding and the timer stop therefore have to come after
                        ' this line.
                        c.Text = suggestionsBox.SelectedItem.ToString()
                        suggestionsBox.Visible = False
                        c.Focus()
                        ' Puts the caret at the end of the chosen name.
                        c.SelectionStart = c.Text.Length
                        ' Keeps the Enter key from going on as a key press once the choice is
                        ' made.
                        e.SuppressKeyPress = True

                        ' Stops the fade that the TextChanged raised by the assignment above may
                        ' have started.
                        fadeTimer.Stop()
                        suggestionsBox.Invalidate()
                    End If
                End Sub


            AddHandler suggestionsBox.Click,
                Sub(sender, e)
                    ' A click on empty space leaves no selected item and is ignored.
                    If suggestionsBox.SelectedItem Is Nothing Then Exit Sub
                    ' Same order as the Enter handler: assign the text first, then hide the list,
                    ' return focus and stop any fade that the assignment started.
                    c.Text = suggestionsBox.SelectedItem.ToString()
                    suggestionsBox.Visible = False
                    c.Focus()
                    c.SelectionStart = c.Text.Length

                    fadeTimer.Stop()
                    suggestionsBox.Invalidate()
                End Sub

            AddHandler c.LostFocus,
                Sub(sender, e)
                    ' The list stays open when focus has moved into it, as after the Down key; any
                    ' other loss of focus hides it.
                    If Not suggestionsBox.Focused Then
                        suggestionsBox.Visible = False
                    End If
                End Sub

            ' A click on an empty area of the parent closes the list.
            AddHandler c.Parent.Click,
                Sub(sender, e)
                    suggestionsBox.Visible = False
                End Sub
        End If

    End Sub


    ''' <summary>
    ''' Wires c exactly as SetupAutocompleteCustom_Enregistrement does, with the same query filtered
    ''' by the bar id in Form1.lab_idbar. Calling it replaces the shared list box and name list used
    ''' by any earlier setup.
    ''' </summary>
    Public Sub SetupAutocompleteCustom_Biometrie(c As Guna2TextBox)

        ' Verification si Nothing
        If c.Parent IsNot Nothing Then

            ' Supprime ancien suggestionsBox du parent si deja existant
            If suggestionsBox IsNot Nothing AndAlso c.Parent.Controls.Contains(suggestionsBox) Then
                c.Parent.Controls.Remove(suggestionsBox)
            End If
            ' The previous list is disposed whether or not it sat under this parent, before a new
            ' one is made.
            If suggestionsBox IsNot Nothing Then suggestionsBox.Dispose()


            ' Recharge a chaque appel
            suggestionsBox = New ListBox()
            suggestionsBox.Location = New Point(c.Left, c.Bottom)

            ' Charge les noms depuis la base
            Dim remove_accent = Function(input As String) As String
                                    ' Same accent stripping as the other setup methods: decompose,
                                    ' drop non-spacing marks, recompose. Empty input is returned
                                    ' as is.
                                    If String.IsNullOrEmpty(input) Then Return input
                                    Dim normalized = input.Normalize(NormalizationForm.FormD)
                                    Dim sb As New StringBuilder()
                                    For Each ch As Char In normalized
                                        If CharUnicodeInfo.GetUnicodeCategory(ch) <> UnicodeCategory.NonSpacingMark Then
                                            sb.Append(ch)
                                        End If
                                    Next
                                    Return sb.ToString().Normalize(NormalizationForm.FormC)
                                End Function
            ' Cleared before the query so names from an earlier setup never stay in the list.
            allNames.Clear() ' Oubliez pas sinon double ajout !
            Try
                cc.Connect()
                Using cmd As New SQLiteCommand("SELECT nom, postnom, prenom FROM avocat WHERE idbar=@idbar AND is_deleted=0", CommandClass_.con)
                    ' The bar id is read from the label's text when the setup runs, not each time
                    ' the user types.
                    cmd.Parameters.AddWithValue("@idbar", Form1.lab_idbar.Text)
                    Using reader = cmd.ExecuteReader()
                        While reader.Read()
                            Dim fullName = $"{reader("nom")} {reader("postnom")} {reader("prenom")}".Trim() ' Trim pour eviter espaces doubles
                            If Not String.IsNullOrWhiteSpace(fullName) Then
                                allNames.Add(fullName)
                            End If
                        End While
                    End Using
                End Using
            Catch ex As Exception
                MsgBox("Erreur lors du chargement des noms : " & ex.Message, MsgBoxStyle.Critical)
            Finally
                ' Closes the shared connection even after a load error.
                If CommandClass_.con IsNot Nothing Then CommandClass_.con.Close()
            End Try

            ' Configuration ListBox
            With suggestionsBox
                .Visible = False
                .Font = c.Font
                .Width = c.Width
                .DrawMode = DrawMode.OwnerDrawFixed
                .HorizontalScrollbar = True
                .BackColor = Color.FromArgb(19, 23, 28)
                .ForeColor = Color.Silver
                .BorderStyle = BorderStyle.None
                ' Rows are at least 18 pixels high, or the font height plus 6 when that is larger.
                .ItemHeight = Math.Max(18, CInt(c.Font.GetHeight() + 6))
            End With

            ' Ajoute au parent
            c.Parent.Controls.Add(suggestionsBox)
            suggestionsBox.BringToFront()

            fadeTimer.Stop()
            fadeOpacity = 0
            fadeTimer.Interval = 15
            ' Keeps a single FadeTickHandler subscription on the shared timer.
            RemoveHandler fadeTimer.Tick, AddressOf FadeTickHandler
            AddHandler fadeTimer.Tick, AddressOf FadeTickHandler

            ' ==== Dessin personnalise ListBox ====

            AddHandler suggestionsBox.DrawItem,
                Sub(sender, e)
                    ' Guards against the -1 index that DrawItem receives when there is no item to
                    ' draw.
                    If e.Index < 0 OrElse e.Index >= suggestionsBox.Items.Count Then Exit Sub

                    e.DrawBackground() ' Background standard

                    Dim itemText = suggestionsBox.Items(e.Index).ToString()
                    Dim inputText = c.Text

                    ' Text en blanc standard
                    Using fontNormal As New Font(c.Font.FontFamily, c.Font.Size, FontStyle.Regular)
                        ' The alpha follows fadeOpacity, so rows start transparent and reach full
                        ' white after the fade.
                        Using brushWhite As New SolidBrush(Color.FromArgb(CInt(255 * fadeOpacity), Color.White))
                            e.Graphics.DrawString(itemText, fontNormal, brushWhite, e.Bounds.X + 4, e.Bounds.Y + 2)
                        End Using
                    End Using

                    ' Superposer texte tape en rouge
                    Using fontHighlight As New Font(c.Font.FontFamily, c.Font.Size, FontStyle.Regular),
                          brushRed As New SolidBrush(Color.FromArgb(CInt(255 * fadeOpacity), Color.Red))

                        Dim normalizedItem = remove_accent(itemText)
                        Dim normalizedInput = remove_accent(inputText)

                        ' Finds the typed text in the accent-free item, ignoring case, to place
                        ' the red overlay.
                        Dim startIndex = normalizedItem.IndexOf(normalizedInput, StringComparison.OrdinalIgnoreCase)

                        If startIndex >= 0 AndAlso inputText.Length > 0 Then
                            Dim beforeText = itemText.Substring(0, startIndex)
                            Dim highlightText = itemText.Substring(startIndex, inputText.Length)

                            ' The x position of the red run is the measured width of the item text
                            ' before the match, plus the 4 pixel margin.
                            Dim beforeWidth = TextRenderer.MeasureText(e.Graphics, beforeText, fontHighlight, New Size(Int32.MaxValue, Int32.MaxValue), TextFormatFlags.NoPadding).Width
                            e.Graphics.DrawString(highlightText, fontHighlight, brushRed, e.Bounds.X + 4 + beforeWidth, e.Bounds.Y + 2)
                        End If
                    End Using
                    e.DrawFocusRectangle() ' Pas si moche, un petit rectangle focus
                End Sub

            ' ==== Mouvement souris pour hover ====

            AddHandler suggestionsBox.MouseMove,
                Sub(sender, e)
                    Dim index = suggestionsBox.IndexFromPoint(e.Location)
                    If index >= 0 Then
                        If index <> suggestionsBox.SelectedIndex Then
                            suggestionsBox.SelectedIndex = index
                        End If
                    End If
                End Sub

            ' Evenement TextChanged
            AddHandler c.TextChanged,
                Sub(sender, e)
                    Dim original = c.Text
                    ' Lowercase and accent-free input is compared with names treated the same way,
                    ' so case and accents never block a match.
                    Dim input = remove_accent(original.ToLower())

                    suggestionsBox.Items.Clear()

                    If Not String.IsNullOrWhiteSpace(input) Then
                        For Each Item In allNames
                            Dim itemNorm = remove_accent(Item.ToLower())
                            If itemNorm.Contains(input) Then
                                suggestionsBox.Items.Add(Item)
                            End If
                        Next
                    End If

                    If suggestionsBox.Items.Count > 0 Then
                        suggestionsBox.Visible = True
                        suggestionsBox.BringToFront()

                        ' Starts the fade only when no fade is already running.
                        If Not fadeTimer.Enabled Then
                            fadeOpacity = 0
                            suggestionsBox.Invalidate()
                            fadeTimer.Start()
                        End If
                    Else
                        suggestionsBox.Visible = False
                    End If
                End Sub

            ' Evenements clavier / selection
            AddHandler c.KeyDown,
                Sub(sender, e)
                    If e.KeyCode = Keys.Down AndAlso suggestionsBox.Visible Then
                        suggestionsBox.Focus()
                        ' The first row is selected so that Enter can pick it at once.
                        suggestionsBox.SelectedIndex = 0
                        e.Handled = True
                    End If
                End Sub

            AddHandler suggestionsBox.KeyDown,
                Sub(sender, e)
                    If e.KeyCode = Keys.Enter AndAlso suggestionsBox.SelectedItem IsNot Nothing Then
                        ' Setting c.Text shows the list again through TextChanged, hence the
                        ' Visible = False and fadeTimer.Stop() that follow.
                        c.Text = suggestionsBox.SelectedItem.ToString()
                        suggestionsBox.Visible = False
                        c.Focus()
                        c.SelectionStart = c.Text.Length
                        e.SuppressKeyPress = True

                        fadeTimer.Stop()
                        suggestionsBox.Invalidate()
                    End If
                End Sub


            AddHandler suggestionsBox.Click,
                Sub(sender, e)
                    ' Nothing is chosen when the click lands outside every item.
                    If suggestionsBox.SelectedItem Is Nothing Then Exit Sub
                    c.Text = suggestionsBox.SelectedItem.ToString()
                    suggestionsBox.Visible = False
                    c.Focus()
                    c.SelectionStart = c.Text.Length

                    fadeTimer.Stop()
                    suggestionsBox.Invalidate()
                End Sub

            AddHandler c.LostFocus,
                Sub(sender, e)
                    ' Focus moving into the list itself does not close it.
                    If Not suggestionsBox.Focused Then
                        suggestionsBox.Visible = False
                    End If
                End Sub

            AddHandler c.Parent.Click,
                Sub(sender, e)
                    suggestionsBox.Visible = False
                End Sub
        End If

    End Sub


    ''' <summary>
    ''' Same wiring as SetupAutocompleteCustom_Enregistrement, for another text box, with names
    ''' filtered by the bar id in Form1.lab_idbar. It replaces the shared list box, names and fade
    ''' state.
    ''' </summary>
    Public Sub SetupAutocompleteCustom_Carte(c As Guna2TextBox)


        ' Verification si Nothing
        If c.Parent IsNot Nothing Then

            ' Supprime ancien suggestionsBox du parent si deja existant
            If suggestionsBox IsNot Nothing AndAlso c.Parent.Controls.Contains(suggestionsBox) Then
                c.Parent.Controls.Remove(suggestionsBox)
            End If
            ' Releases the previous list box before the field points at the new one.
            If suggestionsBox IsNot Nothing Then suggestionsBox.Dispose()


            ' Recharge a chaque appel
            suggestionsBox = New ListBox()
            ' The new list starts just below c's bottom edge, at its left edge.
            suggestionsBox.Location = New Point(c.Left, c.Bottom)

            ' Charge les noms depuis la base
            Dim remove_accent = Function(input As String) As String
                                    ' Accent stripping as in the other setups, used both for
                                    ' filtering and for placing the highlight.
                                    If String.IsNullOrEmpty(input) Then Return input
                                    Dim normalized = input.Normalize(NormalizationForm.FormD)
                                    Dim sb As New StringBuilder()
                                    For Each ch As Char In normalized
                                        If CharUnicodeInfo.GetUnicodeCategory(ch) <> UnicodeCategory.NonSpacingMark Then
                                            sb.Append(ch)
                                        End If
                                    Next
                                    Return sb.ToString().Normalize(NormalizationForm.FormC)
                                End Function
            ' Clearing first means a failed load leaves only the names read before the error.
            allNames.Clear() ' Oubliez pas sinon double ajout !
            Try
                cc.Connect()
                ' Deleted lawyers are excluded by is_deleted=0, and only the bar given by
                ' Form1.lab_idbar is read.
                Using cmd As New SQLiteCommand("SELECT nom, postnom, prenom FROM avocat WHERE idbar=@idbar AND is_deleted=0", CommandClass_.con)
                    cmd.Parameters.AddWithValue("@idbar", Form1.lab_idbar.Text)
                    Using reader = cmd.ExecuteReader()
                        While reader.Read()
                            Dim fullName = $"{reader("nom")} {reader("postnom")} {reader("prenom")}".Trim() ' Trim pour eviter espaces doubles
                            If Not String.IsNullOrWhiteSpace(fullName) Then
                                allNames.Add(fullName)
                            End If
                        End While
                    End Using
                End Using
            Catch ex As Exception
                ' An error is reported, but the list box is still configured and the handlers are
                ' still attached.
                MsgBox("Erreur lors du chargement des noms : " & ex.Message, MsgBoxStyle.Critical)
            Finally
                If CommandClass_.con IsNot Nothing Then CommandClass_.con.Close()
            End Try

            ' Configuration ListBox
            With suggestionsBox
                .Visible = False
                .Font = c.Font
                .Width = c.Width
                .DrawMode = DrawMode.OwnerDrawFixed
                .HorizontalScrollbar = True
                .BackColor = Color.FromArgb(19, 23, 28)
                .ForeColor = Color.Silver
                .BorderStyle = BorderStyle.None
                ' For example, a 12 pixel font gives 18 by either rule: 12 plus 6, or the minimum.
                .ItemHeight = Math.Max(18, CInt(c.Font.GetHeight() + 6))
            End With

            ' Ajoute au parent
            c.Parent.Controls.Add(suggestionsBox)
            suggestionsBox.BringToFront()

            fadeTimer.Stop()
            fadeOpacity = 0
            fadeTimer.Interval = 15
            ' Removing first keeps a single FadeTickHandler on the timer.
            RemoveHandler fadeTimer.Tick, AddressOf FadeTickHandler
            AddHandler fadeTimer.Tick, AddressOf FadeTickHandler

            ' ==== Dessin personnalise ListBox ====

            AddHandler suggestionsBox.DrawItem,
                Sub(sender, e)
                    If e.Index < 0 OrElse e.Index >= suggestionsBox.Items.Count Then Exit Sub

                    e.DrawBackground() ' Background standard

                    Dim itemText = suggestionsBox.Items(e.Index).ToString()
                    Dim inputText = c.Text

                    ' Text en blanc standard
                    Using fontNormal As New Font(c.Font.FontFamily, c.Font.Size, FontStyle.Regular)
                        Using brushWhite As New SolidBrush(Color.FromArgb(CInt(255 * fadeOpacity), Color.White))
                            e.Graphics.DrawString(itemText, fontNormal, brushWhite, e.Bounds.X + 4, e.Bounds.Y + 2)
                        End Using
                    End Using

                    ' Superposer texte tape en rouge
                    Using fontHighlight As New Font(c.Font.FontFamily, c.Font.Size, FontStyle.Regular),
                          brushRed As New SolidBrush(Color.FromArgb(CInt(255 * fadeOpacity), Color.Red))

                        Dim normalizedItem = remove_accent(itemText)
                        Dim normalizedInput = remove_accent(inputText)

                        ' Case-insensitive search in the accent-free item text.
                        Dim startIndex = normalizedItem.IndexOf(normalizedInput, StringComparison.OrdinalIgnoreCase)

                        ' Without typed text or a match, only the white name is drawn.
                        If startIndex >= 0 AndAlso inputText.Length > 0 Then
                            Dim beforeText = itemText.Substring(0, startIndex)
                            Dim highlightText = itemText.Substring(startIndex, inputText.Length)

                            Dim beforeWidth = TextRenderer.MeasureText(e.Graphics, beforeText, fontHighlight, New Size(Int32.MaxValue, Int32.MaxValue), TextFormatFlags.NoPadding).Width
                            e.Graphics.DrawString(highlightText, fontHighlight, brushRed, e.Bounds.X + 4 + beforeWidth, e.Bounds.Y + 2)
                        End If
                    End Using
                    e.DrawFocusRectangle() ' Pas si moche, un petit rectangle focus
                End Sub

            ' ==== Mouvement souris pour hover ====

            AddHandler suggestionsBox.MouseMove,
                Sub(sender, e)
                    Dim index = suggestionsBox.IndexFromPoint(e.Location)
                    If index >= 0 Then
                        If index <> suggestionsBox.SelectedIndex Then
                            suggestionsBox.SelectedIndex = index
                        End If
                    End If
                End Sub

            ' Evenement TextChanged
            AddHandler c.TextChanged,
                Sub(sender, e)
                    Dim original = c.Text
                    ' The same normalisation is applied to every stored name inside the loop
                    ' below, once per name per keystroke.
                    Dim input = remove_accent(original.ToLower())

                    suggestionsBox.Items.Clear()

                    If Not String.IsNullOrWhiteSpace(input) Then
                        For Each Item In allNames
                            Dim itemNorm = remove_accent(Item.ToLower())
                            If itemNorm.Contains(input) Then
                                suggestionsBox.Items.Add(Item)
                            End If
                        Next
                    End If

                    If suggestionsBox.Items.Count > 0 Then
                        suggestionsBox.Visible = True
                        suggestionsBox.BringToFront()

                        ' A fade in progress keeps running; opacity is reset only when the timer
                        ' is idle.
                        If Not fadeTimer.Enabled Then
                            fadeOpacity = 0
                            suggestionsBox.Invalidate()
                            fadeTimer.Start()
                        End If
                    Else
                        suggestionsBox.Visible = False
                    End If
                End Sub

            ' Evenements clavier / selection
            AddHandler c.KeyDown,
                Sub(sender, e)
                    ' Down only acts while the list is showing.
                    If e.KeyCode = Keys.Down AndAlso suggestionsBox.Visible Then
                        suggestionsBox.Focus()
                        suggestionsBox.SelectedIndex = 0
                        e.Handled = True
                    End If
                End Sub

            AddHandler suggestionsBox.KeyDown,
                Sub(sender, e)
                    If e.KeyCode = Keys.Enter AndAlso suggestionsBox.SelectedItem IsNot Nothing Then
                        ' The assignment refires TextChanged, so the list is hidden and the fade
                        ' stopped afterwards.
                        c.Text = suggestionsBox.SelectedItem.ToString()
                        suggestionsBox.Visible = False
                        c.Focus()
                        c.SelectionStart = c.Text.Length
                        e.SuppressKeyPress = True

                        fadeTimer.Stop()
                        suggestionsBox.Invalidate()
                    End If
                End Sub


            AddHandler suggestionsBox.Click,
                Sub(sender, e)
                    ' Ignores clicks that leave no item selected.
                    If suggestionsBox.SelectedItem Is Nothing Then Exit Sub
                    c.Text = suggestionsBox.SelectedItem.ToString()
                    suggestionsBox.Visible = False
                    c.Focus()
                    c.SelectionStart = c.Text.Length

                    fadeTimer.Stop()
                    suggestionsBox.Invalidate()
                End Sub

            AddHandler c.LostFocus,
                Sub(sender, e)
                    ' Hides the list unless the list itself has received the focus.
                    If Not suggestionsBox.Focused Then
                        suggestionsBox.Visible = False
                    End If
                End Sub

            AddHandler c.Parent.Click,
                Sub(sender, e)
                    suggestionsBox.Visible = False
                End Sub
        End If

    End Sub

    ''' <summary>
    ''' Wires c like the other setups but loads every non-deleted lawyer, whatever the bar. The
    ''' query therefore has no parameter and does not read Form1.lab_idbar.
    ''' </summary>
    Public Sub SetupAutocompleteCustom_Tout_Avocat(c As Guna2TextBox)


        ' Verification si Nothing
        If c.Parent IsNot Nothing Then

            ' Supprime ancien suggestionsBox du parent si deja existant
            If suggestionsBox IsNot Nothing AndAlso c.Parent.Controls.Contains(suggestionsBox) Then
                c.Parent.Controls.Remove(suggestionsBox)
            End If
            ' Disposes the old list even when it belonged to another parent.
            If suggestionsBox IsNot Nothing Then suggestionsBox.Dispose()

            ' Recharge a chaque appel
            suggestionsBox = New ListBox()
            suggestionsBox.Location = New Point(c.Left, c.Bottom)

            ' Charge les noms depuis la base
            Dim remove_accent = Function(input As String) As String
                                    ' Accent stripping: FormD, drop non-spacing marks, FormC.
                                    If String.IsNullOrEmpty(input) Then Return input
                                    Dim normalized = input.Normalize(NormalizationForm.FormD)
                                    Dim sb As New StringBuilder()
                                    For Each ch As Char In normalized
                                        If CharUnicodeInfo.GetUnicodeCategory(ch) <> UnicodeCategory.NonSpacingMark Then
                                            sb.Append(ch)
                                        End If
                                    Next
                                    Return sb.ToString().Normalize(NormalizationForm.FormC)
                                End Function
            allNames.Clear() ' Oubliez pas sinon double ajout !
            Try
                cc.Connect()
                ' No bar filter: all lawyers not marked deleted are loaded.
                Using cmd As New SQLiteCommand("SELECT nom, postnom, prenom FROM avocat WHERE  is_deleted=0", CommandClass_.con)
                    Using reader = cmd.ExecuteReader()
                        While reader.Read()
                            Dim fullName = $"{reader("nom")} {reader("postnom")} {reader("prenom")}".Trim() ' Trim pour eviter espaces doubles
                            If Not String.IsNullOrWhiteSpace(fullName) Then
                                allNames.Add(fullName)
                            End If
                        End While
                    End Using
                End Using
            Catch ex As Exception
                MsgBox("Erreur lors du chargement des noms : " & ex.Message, MsgBoxStyle.Critical)
            Finally
                ' The connection is closed in the Finally, whether the read succeeded or not.
                If CommandClass_.con IsNot Nothing Then CommandClass_.con.Close()
            End Try

            ' Configuration ListBox
            With suggestionsBox
                .Visible = False
                .Font = c.Font
                .Width = c.Width
                .DrawMode = DrawMode.OwnerDrawFixed
                .HorizontalScrollbar = True
                .BackColor = Color.FromArgb(19, 23, 28)
                .ForeColor = Color.Silver
                .BorderStyle = BorderStyle.None
                .ItemHeight = Math.Max(18, CInt(c.Font.GetHeight() + 6))
            End With

            ' Ajoute au parent
            c.Parent.Controls.Add(suggestionsBox)
            suggestionsBox.BringToFront()

            fadeTimer.Stop()
            fadeOpacity = 0
            fadeTimer.Interval = 15
            ' Removing before adding avoids a second subscription of FadeTickHandler.
            RemoveHandler fadeTimer.Tick, AddressOf FadeTickHandler
            AddHandler fadeTimer.Tick, AddressOf FadeTickHandler

            ' ==== Dessin personnalise ListBox ====
            AddHandler suggestionsBox.DrawItem,
                Sub(sender, e)
                    ' Skips the -1 index that an empty list passes in.
                    If e.Index < 0 OrElse e.Index >= suggestionsBox.Items.Count Then Exit Sub

                    e.DrawBackground() ' Background standard

                    Dim itemText = suggestionsBox.Items(e.Index).ToString()
                    Dim inputText = c.Text

                    ' Text en blanc standard
                    Using fontNormal As New Font(c.Font.FontFamily, c.Font.Size, FontStyle.Regular)
                        Using brushWhite As New SolidBrush(Color.FromArgb(CInt(255 * fadeOpacity), Color.White))
                            e.Graphics.DrawString(itemText, fontNormal, brushWhite, e.Bounds.X + 4, e.Bounds.Y + 2)
                        End Using
                    End Using

                    ' Superposer texte tape en rouge
                    Using fontHighlight As New Font(c.Font.FontFamily, c.Font.Size, FontStyle.Regular),
                          brushRed As New SolidBrush(Color.FromArgb(CInt(255 * fadeOpacity), Color.Red))

                        Dim normalizedItem = remove_accent(itemText)
                        Dim normalizedInput = remove_accent(inputText)

                        ' The match is found in the accent-free item text, ignoring case.
                        Dim startIndex = normalizedItem.IndexOf(normalizedInput, StringComparison.OrdinalIgnoreCase)

                        If startIndex >= 0 AndAlso inputText.Length > 0 Then
                            Dim beforeText = itemText.Substring(0, startIndex)
                            Dim highlightText = itemText.Substring(startIndex, inputText.Length)

                            ' The red run is drawn at the width of the preceding text plus the 4
                            ' pixel margin, over the white name.
                            Dim beforeWidth = TextRenderer.MeasureText(e.Graphics, beforeText, fontHighlight, New Size(Int32.MaxValue, Int32.MaxValue), TextFormatFlags.NoPadding).Width
                            e.Graphics.DrawString(highlightText, fontHighlight, brushRed, e.Bounds.X + 4 + beforeWidth, e.Bounds.Y + 2)
                        End If
                    End Using
                    e.DrawFocusRectangle() ' Pas si moche, un petit rectangle focus
                End Sub

            ' ==== Mouvement souris pour hover ====

            AddHandler suggestionsBox.MouseMove,
                Sub(sender, e)
                    Dim index = suggestionsBox.IndexFromPoint(e.Location)
                    If index >= 0 Then
                        If index <> suggestionsBox.SelectedIndex Then
                            suggestionsBox.SelectedIndex = index
                        End If
                    End If
                End Sub

            ' Evenement TextChanged
            AddHandler c.TextChanged,
                Sub(sender, e)
                    Dim original = c.Text
                    Dim input = remove_accent(original.ToLower())

                    suggestionsBox.Items.Clear()

                    ' Whitespace-only input matches nothing, so the list is hidden.
                    If Not String.IsNullOrWhiteSpace(input) Then
                        For Each Item In allNames
                            Dim itemNorm = remove_accent(Item.ToLower())
                            If itemNorm.Contains(input) Then
                                suggestionsBox.Items.Add(Item)
                            End If
                        Next
                    End If

                    If suggestionsBox.Items.Count > 0 Then
                        suggestionsBox.Visible = True
                        suggestionsBox.BringToFront()

                        ' Typing during a fade does not restart it.
                        If Not fadeTimer.Enabled Then
                            fadeOpacity = 0
                            suggestionsBox.Invalidate()
                            fadeTimer.Start()
                        End If
                    Else
                        suggestionsBox.Visible = False
                    End If
                End Sub

            ' Evenements clavier / selection
            AddHandler c.KeyDown,
                Sub(sender, e)
                    If e.KeyCode = Keys.Down AndAlso suggestionsBox.Visible Then
                        suggestionsBox.Focus()
                        suggestionsBox.SelectedIndex = 0
                        e.Handled = True
                    End If
                End Sub

            AddHandler suggestionsBox.KeyDown,
                Sub(sender, e)
                    If e.KeyCode = Keys.Enter AndAlso suggestionsBox.SelectedItem IsNot Nothing Then
                        ' TextChanged fires here and would leave the list showing, so it is hidden
                        ' after the assignment.
                        c.Text = suggestionsBox.SelectedItem.ToString()
                        suggestionsBox.Visible = False
                        c.Focus()
                        c.SelectionStart = c.Text.Length
                        e.SuppressKeyPress = True

                        fadeTimer.Stop()
                        suggestionsBox.Invalidate()
                    End If
                End Sub


            AddHandler suggestionsBox.Click,
                Sub(sender, e)
                    ' A click that selected nothing is ignored.
                    If suggestionsBox.SelectedItem Is Nothing Then Exit Sub
                    c.Text = suggestionsBox.SelectedItem.ToString()
                    suggestionsBox.Visible = False
                    c.Focus()
                    c.SelectionStart = c.Text.Length

                    fadeTimer.Stop()
                    suggestionsBox.Invalidate()
                End Sub

            AddHandler c.LostFocus,
                Sub(sender, e)
                    ' Keeps the list open while it holds the focus.
                    If Not suggestionsBox.Focused Then
                        suggestionsBox.Visible = False
                    End If
                End Sub

            AddHandler c.Parent.Click,
                Sub(sender, e)
                    suggestionsBox.Visible = False
                End Sub
        End If

    End Sub

    ''' <summary>
    ''' Each 15 ms tick adds 0.12 to the opacity and repaints the list. After 9 ticks the value is
    ''' 1.08, so it is clamped to 1 and the timer stops, giving a fade of about 135 ms.
    ''' </summary>
    Private Sub FadeTickHandler(sender As Object, e As EventArgs)
        fadeOpacity += 0.12
        If fadeOpacity >= 1 Then
            fadeOpacity = 1
            fadeTimer.Stop()
        End If
        suggestionsBox.Invalidate()
    End Sub
    ''' <summary>
    ''' Fills listview_ from data_table and pairs row i with image i in image_list. Each branch of
    ''' the inner Try adds one image, either the photo or imagzError_, so the item's image index
    ''' always points at that row's picture.
    ''' </summary>
    Friend Sub Load_candidat_selected(ByVal image_list As ImageList, ByVal listview_ As ListView, ByVal data_table As DataTable,
                             ByVal imagzError_ As Image, ByVal column_Pic As String,
                             ByVal column_id As String, ByVal column_name As String, ByVal column_lastname As String, ByVal column_secondname As String, ByVal column_numero As String)

        Try
            ' Both are cleared together so that image indices and rows both start again at 0.
            image_list.Images.Clear()
            listview_.Items.Clear()
            For i As Integer = 0 To data_table.Rows.Count - 1
                Try
                    Dim imagePath As String = data_table.Rows(i)(column_Pic).ToString()

                    ' Empty paths and files that no longer exist fall back to imagzError_.
                    ' ReadAllBytes opens and closes the file by itself, so the photo file is not
                    ' kept open through the image.
                    If Not String.IsNullOrEmpty(imagePath) AndAlso IO.File.Exists(imagePath) Then
                        ' The image is read from the file's bytes, and the Using releases it right
                        ' after the Add.
                        Using imgOriginal As Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(imagePath)))
                            image_list.Images.Add(imgOriginal)
                        End Using
                    Else
                        image_list.Images.Add(imagzError_)
                    End If
                Catch ex As Exception
                    ' Any failure while reading or decoding the photo still adds the fallback,
                    ' keeping one image per row.
                    image_list.Images.Add(imagzError_)
                End Try

                ' The label is the three name columns separated by spaces, then a carriage return
                ' and "N° " followed by the number, e.g. number 7 gives "N° 7".
                Dim image_text As String = data_table.Rows(i)(column_name).ToString & " " & data_table.Rows(i)(column_lastname).ToString & " " & data_table.Rows(i)(column_secondname).ToString & Chr(13) & "N° " & data_table.Rows(i)(column_numero).ToString
                Dim item As New ListViewItem(image_text, i)
                ' Tag keeps the row's id so a selected item can be traced back to its record.
                item.Tag = data_table.Rows(i)(column_id)
                listview_.Items.Add(item)
            Next
        Catch ex As Exception
            ' An error outside the per-row Try stops the loop; items already added stay in the
            ' ListView.
            MsgBox("Erreur : " & ex.Message, vbCritical, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the non-deleted candidatures for one bar, session and election type, together with
    ''' their lawyer's names and ordered by nom, postnom, prenom. It stores each one's photo path in
    ''' a photo_temp column, then passes the table to Load_candidat with Form1.ImageList4, the
    ''' add_user resource as the fallback picture, and the column names to read.
    ''' </summary>
    Public Sub afficher_Candidat_listview(idbar$, session$, type_election$, L As ListView)
        Try
            cc.Connect()
            Dim query_affiche As String = "
        SELECT ca.idcandidature, a.nom, a.prenom, a.postnom, ca.numero_candidat
        FROM candidature ca
        INNER JOIN avocat a ON ca.idcandidat = a.idavocat
        WHERE ca.idbar=@idbar
          AND ca.session=@session
          AND ca.type_elec=@type_elec
          AND ca.is_deleted=0
        ORDER BY a.nom, a.postnom, a.prenom
        "

            Using cmd As New SQLiteCommand(query_affiche, CommandClass_.con)
                cmd.Parameters.AddWithValue("@idbar", idbar)
                cmd.Parameters.AddWithValue("@session", session)
                cmd.Parameters.AddWithValue("@type_elec", type_election)

                Dim data_affiche As New DataTable
                Using da As New SQLiteDataAdapter(cmd)
                    da.Fill(data_affiche)
                End Using

                ' photo_temp is not a database column; it is added so that each row can carry its
                ' resolved photo file path.
                If Not data_affiche.Columns.Contains("photo_temp") Then
                    data_affiche.Columns.Add("photo_temp", GetType(String))
                End If

                For Each row As DataRow In data_affiche.Rows
                    Dim id_candidature = row("idcandidature").ToString()
                    Dim image_url As String = Nothing

                    ' One lookup per candidature: the non-deleted photo row in images_ for this
                    ' candidature in the same bar.
                    Using imgCmd As New SQLiteCommand("
                SELECT image_url
                FROM images_
                WHERE entity_type='candidature'
                  AND entity_id=@entity_id
                  AND image_type='photo'
                  AND idbar=@idbar
                  AND is_deleted=0", CommandClass_.con)
                        imgCmd.Parameters.AddWithValue("@entity_id", id_candidature)
                        imgCmd.Parameters.AddWithValue("@idbar", idbar)
                        ' ExecuteScalar returns Nothing when no image row exists, and a DBNull url
                        ' becomes an empty string through ToString; both cases are treated as no
                        ' photo below. When several rows match, only the first is used.
                        Dim res = imgCmd.ExecuteScalar()
                        If res IsNot Nothing Then image_url = res.ToString()
                    End Using

                    If Not String.IsNullOrEmpty(image_url) Then
                        ' The stored url is joined onto CommandClass_.imagesFolder with
                        ' Path.Combine, e.g. "a.jpg" becomes that folder followed by a separator
                        ' and "a.jpg".
                        row("photo_temp") = IO.Path.Combine(CommandClass_.imagesFolder, image_url)
                    Else
                        ' Rows without a photo keep no path in photo_temp.
                        row("photo_temp") = Nothing
                    End If
                Next
                Load_candidat(Form1.ImageList4, L, data_affiche, My.Resources.add_user, "photo_temp", "idcandidature", "nom", "postnom", "prenom", "numero_candidat")
            End Using
        Catch ex As Exception
            ' Any error in the queries or the loading is shown in a message box, and the ListView
            ' is left as Load_candidat last left it, or unchanged if it was never called.
            MsgBox("Erreur : " & ex.Message, vbCritical, "Erreur de chargement")
        End Try
    End Sub


End Module
