' Reads image paths, reference lists and activity logs from a SQLite database and copies the
' results into WinForms controls: list boxes, combo boxes, a label and data grids. Two helpers
' also turn an Image into PNG bytes and back. Every query method first calls cc.Connect() and then
' runs its command on the shared CommandClass_.con. The list-box, lookup and label loaders close
' that connection in Finally, while the image-path, combo and grid loaders leave it open after
' use. Several methods read the current bar id from Form1.lab_idbar.Text, and most queries skip
' rows whose is_deleted flag is not 0.
Imports System.Data.SQLite
Imports System.IO
Imports System.Drawing

Partial Module ChargerForm

    '*********************Tb Session ************************
    '**********GET Images:
    Public Function Get_Image_Path(entityType As String, entityId As String, imageType As String) As String
        ' There is no Try block here, so a failure in cc.Connect() or in the query reaches the
        ' caller, and the connection is not closed afterwards.
        cc.Connect()
        Dim sql As String =
        "
        SELECT image_url
        FROM images_
        WHERE entity_type=@entity_type
          AND entity_id=@entity_id
          AND image_type=@image_type
          AND is_deleted=0
        LIMIT 1"

        Using cmd As New SQLiteCommand(sql, CommandClass_.con)
            cmd.Parameters.AddWithValue("@entity_type", entityType)
            cmd.Parameters.AddWithValue("@entity_id", entityId)
            cmd.Parameters.AddWithValue("@image_type", imageType)

            ' ExecuteScalar gives Nothing when no non-deleted row matches, and the function then
            ' returns Nothing. A stored NULL comes back as DBNull, which is not Nothing, so it
            ' goes through ToString instead. LIMIT 1 keeps one row when several match, and with no
            ' ORDER BY nothing decides which one.
            Dim res = cmd.ExecuteScalar()
            Return If(res Is Nothing, Nothing, res.ToString())
        End Using
    End Function
    ''' <summary>
    ''' Re-encodes any image as PNG whatever its source format, so the returned bytes always hold
    ''' PNG data; Nothing in gives Nothing out.
    ''' </summary>
    Public Function ImageToBytes(img As Image) As Byte()
        If img Is Nothing Then Return Nothing

        Using ms As New MemoryStream()
            img.Save(ms, Imaging.ImageFormat.Png) ' ou .Jpeg si tu préfères
            Return ms.ToArray()
        End Using
    End Function
    ''' <summary>
    ''' Returns Nothing for a missing or empty array. Bytes that are not a readable image make
    ''' Image.FromStream throw, and that exception reaches the caller.
    ''' </summary>
    Public Function BytesToImage(bytes As Byte()) As Image
        If bytes Is Nothing OrElse bytes.Length = 0 Then Return Nothing

        Using ms As New MemoryStream(bytes)
            ' GDI+ needs the source stream to stay open for as long as an image loaded from it is
            ' used, so the image is copied into a new Bitmap. The copy outlives both Using blocks
            ' and belongs to the caller.
            Using img As Image = Image.FromStream(ms)
                Return New Bitmap(img)
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Clears the list before querying, so after an error it is left empty or partly filled. Names
    ''' come sorted ascending and are limited to one bar.
    ''' </summary>
    Public Sub Load_Session_ListBox(ByVal list As ListBox)
        Try

            cc.Connect()
            list.Items.Clear()

            Dim sql As String =
            "
            SELECT  session AS libelle
            FROM session
            WHERE is_deleted = 0 AND idbar=@idbar
            ORDER BY session ASC
        "

            Using cmd As New SQLiteCommand(sql, CommandClass_.con)

                ' The bar id is read from the label's text at call time, so Form1.lab_idbar must
                ' already show the current bar.
                cmd.Parameters.AddWithValue("@idbar", Form1.lab_idbar.Text)

                Using reader = cmd.ExecuteReader()
                    While reader.Read()
                        list.Items.Add(reader("libelle").ToString())
                    End While
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical)
        Finally
            ' Runs on success and on error alike, so the shared connection is closed after every
            ' call.
            CommandClass_.con.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Same flow as Load_Session_ListBox, over the echeance table.
    ''' </summary>
    Public Sub Load_Echeance_ListBox(ByVal list As ListBox)
        Try

            cc.Connect()
            list.Items.Clear()

            Dim sql As String =
            "
            SELECT echeance AS libelle
            FROM echeance
            WHERE is_deleted = 0 AND idbar=@idbar
            ORDER BY echeance ASC
        "

            Using cmd As New SQLiteCommand(sql, CommandClass_.con)

                cmd.Parameters.AddWithValue("@idbar", Form1.lab_idbar.Text)

                Using reader = cmd.ExecuteReader()
                    While reader.Read()
                        list.Items.Add(reader("libelle").ToString())
                    End While
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical)
        Finally
            CommandClass_.con.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Looks the session up by its display name. If several non-deleted rows of the bar share that
    ''' name, only the first row returned is read. When nothing matches, the text boxes keep their
    ''' old values and the buttons keep their current state.
    ''' </summary>
    Public Sub Load_Session_From_ListBox(ByVal Session As String)

        Try

            cc.Connect()

            Dim sql As String =
            "
            SELECT idsession, session, Date_, Idbar
            FROM session
            WHERE session = @session AND idbar=@idbar AND is_deleted = 0
        "

            Using cmd As New SQLiteCommand(sql, CommandClass_.con)

                ' The name must match exactly, since SQLite compares text with = case-sensitively
                ' unless the column declares another collation.
                cmd.Parameters.AddWithValue("@session", Session)
                cmd.Parameters.AddWithValue("@idbar", Form1.lab_idbar.Text)

                Using reader = cmd.ExecuteReader()
                    If reader.Read() Then

                        Form1.txtid_session.Text = reader("idsession").ToString()
                        Form1.txtdenom_session.Text = reader("session").ToString()

                        ' btnCloturer_session and BtnValider_session_P are enabled only once a
                        ' session row has been found and loaded into the form.
                        Form1.btnCloturer_session.Enabled = True
                        Form1.BtnValider_session_P.Enabled = True
                    End If
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur de chargement session : " & ex.Message, MsgBoxStyle.Critical)
        Finally
            CommandClass_.con.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Mirrors Load_Session_From_ListBox for echeance rows. On a match it fills the id and name
    ''' boxes and enables the name box; on no match it changes nothing.
    ''' </summary>
    Public Sub Load_Echeance_From_ListBox(ByVal Echeance As String)

        Try

            cc.Connect()

            Dim sql As String =
            "
            SELECT idecheance, echeance, Date_, Idbar
            FROM echeance
            WHERE echeance = @echeance AND idbar=@idbar AND is_deleted = 0
        "

            Using cmd As New SQLiteCommand(sql, CommandClass_.con)

                cmd.Parameters.AddWithValue("@echeance", Echeance)
                cmd.Parameters.AddWithValue("@idbar", Form1.lab_idbar.Text)

                Using reader = cmd.ExecuteReader()
                    If reader.Read() Then

                        Form1.txtid_echance.Text = reader("idecheance").ToString()
                        Form1.txtDenom_echeance.Text = reader("echeance").ToString()

                        Form1.txtDenom_echeance.Enabled = True

                    End If
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur de chargement échéance : " & ex.Message, MsgBoxStyle.Critical)
        Finally
            CommandClass_.con.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Reads every session name of the bar and filters in memory rather than in SQL. A keyword that
    ''' is empty or only spaces keeps all names. Otherwise a name is kept when its lowercase form
    ''' contains the lowercase keyword, so "jan" keeps "Session Janvier". The keyword is trimmed
    ''' only for the emptiness test, so " jan" with a leading space must match that space too.
    ''' </summary>
    Public Sub Search_Session_ListBox(ByVal list As ListBox, ByVal keyword As String)
        Try

            cc.Connect()

            list.Items.Clear()

            Dim sql As String =
            "
            SELECT  session AS libelle
            FROM session
            WHERE is_deleted = 0 AND idbar=@idbar
            ORDER BY session ASC
        "

            Using cmd As New SQLiteCommand(sql, CommandClass_.con)

                cmd.Parameters.AddWithValue("@idbar", Form1.lab_idbar.Text)

                Using reader = cmd.ExecuteReader()
                    While reader.Read()
                        Dim libelle As String = reader("libelle").ToString()

                        ' When at least one row is read, a Nothing keyword makes Trim throw here;
                        ' the Catch shows the message and the list stays empty.
                        If String.IsNullOrEmpty(keyword.Trim()) Then
                            list.Items.Add(libelle)

                        ElseIf libelle.ToLower().Contains(keyword.ToLower()) Then
                            list.Items.Add(libelle)
                        End If
                    End While
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur recherche session : " & ex.Message, MsgBoxStyle.Critical)
        Finally
            CommandClass_.con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Same in-memory filter as Search_Session_ListBox, applied to echeance names.
    ''' </summary>
    Public Sub Search_Echeance_ListBox(ByVal list As ListBox, ByVal keyword As String)
        Try

            cc.Connect()

            list.Items.Clear()

            Dim sql As String =
            "
            SELECT echeance AS libelle
            FROM echeance
            WHERE is_deleted = 0 AND idbar=@idbar
            ORDER BY echeance ASC
        "

            Using cmd As New SQLiteCommand(sql, CommandClass_.con)

                cmd.Parameters.AddWithValue("@idbar", Form1.lab_idbar.Text)

                Using reader = cmd.ExecuteReader()
                    While reader.Read()
                        Dim libelle As String = reader("libelle").ToString()

                        If String.IsNullOrEmpty(keyword.Trim()) Then
                            list.Items.Add(libelle)

                        ElseIf libelle.ToLower().Contains(keyword.ToLower()) Then
                            list.Items.Add(libelle)
                        End If
                    End While
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur recherche échéance : " & ex.Message, MsgBoxStyle.Critical)
        Finally
            CommandClass_.con.Close()
        End Try
    End Sub
    '**********************Chargement des comboBox*************************
    Public Sub ChargerSessionsParBarreau_(ByVal combo As ComboBox, ByVal idBar As String)
        ' Each item is an anonymous object whose ID keeps the reader's value as an Object and
        ' whose Nom holds the text. The bar id comes from the idBar argument, not from Form1.
        Try
            combo.Items.Clear()
            Dim sql As String = "SELECT idsession, session 
             FROM session 
             WHERE idBar = @idBar AND is_deleted = 0 
             ORDER BY session"
            cc.Connect()
            Using cmd As New SQLiteCommand(sql, CommandClass_.con)
                cmd.Parameters.AddWithValue("@idBar", idBar)
                Using reader = cmd.ExecuteReader()
                    While reader.Read()
                        combo.Items.Add(New With {.ID = reader("idsession"), .Nom = reader("session").ToString()})
                    End While
                End Using
            End Using

            ' These are set after filling. If the query fails, the Catch skips these lines and the
            ' combo keeps whatever display settings it had, while DisplayMember makes it show Nom
            ' for each item.
            combo.DisplayMember = "Nom"
            combo.ValueMember = "ID"

        Catch ex As Exception
            ' There is no Finally here, so the connection is left open after this method.
            MessageBox.Show("Erreur chargement sessions SQLite : " & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Same as ChargerSessionsParBarreau_, over the echeance table, with idecheance as ID.
    ''' </summary>
    Public Sub Charger_Echeance_Par_Barreau_(ByVal combo As ComboBox, ByVal idBar As String)
        Try
            combo.Items.Clear()
            Dim sql As String = "SELECT idecheance, echeance 
             FROM echeance 
             WHERE idBar = @idBar AND is_deleted = 0 
             ORDER BY echeance"
            cc.Connect()
            Using cmd As New SQLiteCommand(sql, CommandClass_.con)
                cmd.Parameters.AddWithValue("@idBar", idBar)
                Using reader = cmd.ExecuteReader()
                    While reader.Read()
                        combo.Items.Add(New With {.ID = reader("idecheance"), .Nom = reader("echeance").ToString()})
                    End While
                End Using
            End Using

            combo.DisplayMember = "Nom"
            combo.ValueMember = "ID"

        Catch ex As Exception
            MessageBox.Show("Erreur chargement sessions SQLite : " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the label first, so an unknown or deleted bar id leaves it empty. If several rows
    ''' matched, the loop would leave the last name shown.
    ''' </summary>
    Public Sub Load_barreau(ByVal idbar As String, ByVal L As Label)
        Try

            cc.Connect()

            L.Text = ""

            Dim sql As String =
            "
            SELECT Nom_bar 
            FROM barreau
            WHERE is_deleted = 0 AND idbar=@idbar
        "

            Using cmd As New SQLiteCommand(sql, CommandClass_.con)
                cmd.Parameters.AddWithValue("@idbar", idbar)

                Using reader = cmd.ExecuteReader()
                    While reader.Read()
                        L.Text = reader("Nom_bar").ToString()
                    End While
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical)
        Finally
            CommandClass_.con.Close()
        End Try
    End Sub
    '*********************user_This_trace*************
    Public Sub afficher_trace_users_inno(ByVal dt As DataGridView)
        ' cc.Connect() is outside Try, so its failure reaches the caller, while failures in the
        ' query are shown in a message box instead.
        cc.Connect()
        Try

            ' The grid must already have columns in the order date, heure, nom, action and must
            ' not be bound to a DataSource, because Rows.Add places the values by position.
            dt.Rows.Clear()

            ' Reads all trace_users rows with no bar or deletion filter, newest updated_at first.
            Using cmd As New SQLiteCommand("SELECT date_,heure,nom,action FROM trace_users  order by updated_at desc", CommandClass_.con)
                Using reader = cmd.ExecuteReader()

                    While reader.Read()

                        dt.Rows.Add(
                        reader("date_"),
                        reader("heure"),
                        reader("nom"),
                        reader("action"))
                    End While
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub
    ''' <summary>
    ''' Partial name match: "min" becomes "%min%" and matches "Admin", since SQLite LIKE ignores
    ''' case for ASCII letters. A % or _ typed in nom acts as a wildcard. Rows come back in no set
    ''' order.
    ''' </summary>
    Public Sub afficher_trace_users_inno_byname(ByVal nom As String, ByVal dt As DataGridView)
        cc.Connect()
        Try

            dt.Rows.Clear()

            Using cmd As New SQLiteCommand("SELECT date_,heure,nom,action FROM trace_users Where nom LIKE @nom ", CommandClass_.con)
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@nom", "%" & nom & "%")
                Using reader = cmd.ExecuteReader()

                    While reader.Read()

                        dt.Rows.Add(
                        reader("date_"),
                        reader("heure"),
                        reader("nom"),
                        reader("action"))
                    End While
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub
    ''' <summary>
    ''' The date is split into a four-digit year and a two-digit month, so a March date gives "03",
    ''' the form strftime('%m') produces; a plain "3" would never match. strftime returns NULL for a
    ''' Date_ value it cannot parse, so such rows are never listed.
    ''' </summary>
    Public Sub afficher_trace_users_inno_By_Month(ByVal targetDate As Date, ByVal dt As DataGridView)

        cc.Connect()
        Try

            Dim year As String = targetDate.ToString("yyyy")
            Dim month As String = targetDate.ToString("MM")

            dt.Rows.Clear()

            Using cmd As New SQLiteCommand("SELECT date_,heure,nom,action FROM trace_users WHERE 
                             strftime('%Y', Date_) = @year
                              AND strftime('%m', Date_) = @month ORDER BY updated_at DESC", CommandClass_.con)

                With cmd.Parameters
                    .Clear()
                    .AddWithValue("@year", year)
                    .AddWithValue("@month", month)
                End With

                Using reader = cmd.ExecuteReader()

                    While reader.Read()

                        dt.Rows.Add(reader("date_"),
                                    reader("heure"),
                                    reader("nom"),
                                    reader("action"))
                    End While
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub
    ''' <summary>
    ''' date_ is compared as text with "yyyy-MM-dd", so only rows stored in exactly that form, with
    ''' no time part, match the chosen day.
    ''' </summary>
    Public Sub afficher_trace_users_inno_By_date(targetDate As Date, dt As DataGridView)

        cc.Connect()
        Try

            dt.Rows.Clear()

            Using cmd As New SQLiteCommand("SELECT date_, heure, nom, action FROM trace_users WHERE  date_ =@date_  ORDER BY updated_at DESC", CommandClass_.con)
                With cmd.Parameters
                    .Clear()
                    .AddWithValue("@date_", targetDate.ToString("yyyy-MM-dd"))
                End With

                Using reader = cmd.ExecuteReader()

                    While reader.Read()

                        dt.Rows.Add(reader("date_"),
                                    reader("heure"),
                                    reader("nom"),
                                    reader("action"))
                    End While
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub
    '*******************Tracer*********************
    Public Sub afficher_trace_Par_date(idbar As String, Date_ As Date, dt As DataGridView)

        ' Same grid fill as afficher_trace_users_inno_By_date, but over the trace table and
        ' limited to one bar. SQLite column names ignore case, so Date_ and date_ name the same
        ' column.
        cc.Connect()
        Try

            dt.Rows.Clear()

            Using cmd As New SQLiteCommand("SELECT date_,heure,nom,action FROM trace  where idbar=@idbar AND Date_=@date_ ORDER BY updated_at DESC", CommandClass_.con)
                With cmd.Parameters
                    .AddWithValue("@idbar", idbar)
                    .AddWithValue("@date_", Date_.ToString("yyyy-MM-dd"))
                End With

                Using reader = cmd.ExecuteReader()

                    While reader.Read()

                        dt.Rows.Add(reader("date_"),
                                    reader("heure"),
                                    reader("nom"),
                                    reader("action"))
                    End While
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub
    ''' <summary>
    ''' Combines the bar filter with the same year and month text match as
    ''' afficher_trace_users_inno_By_Month.
    ''' </summary>
    Public Sub afficher_trace_Par_Mois(idbar As String, targetDate As Date, dt As DataGridView)

        cc.Connect()
        Try

            Dim year As String = targetDate.ToString("yyyy")
            Dim month As String = targetDate.ToString("MM")

            dt.Rows.Clear()
            ' SELECT * returns every column, but only date_, heure, nom and action are read by
            ' name, so extra columns do not change the grid.
            Using cmd As New SQLiteCommand("SELECT * FROM trace  where idbar=@idbar AND  strftime('%Y', Date_) = @year
                              AND strftime('%m', Date_) = @month   ORDER BY updated_at DESC", CommandClass_.con)

                With cmd.Parameters
                    .AddWithValue("@idbar", idbar)
                    .AddWithValue("@year", year)
                    .AddWithValue("@month", month)
                End With

                Using reader = cmd.ExecuteReader()
                    While reader.Read()

                        dt.Rows.Add(reader("date_"),
                                    reader("heure"),
                                    reader("nom"),
                                    reader("action"))
                    End While
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub
    ''' <summary>
    ''' Lists all trace rows of one bar, newest updated_at first, with the same four-column grid
    ''' layout.
    ''' </summary>
    Public Sub afficher_tracer(idbar As String, dt As DataGridView)

        cc.Connect()
        Try
            dt.Rows.Clear()

            Using cmd As New SQLiteCommand("SELECT * FROM trace  where idbar=@idbar  order by updated_at desc", CommandClass_.con)
                cmd.Parameters.AddWithValue("@idbar", idbar)
                Using reader = cmd.ExecuteReader()

                    While reader.Read()

                        dt.Rows.Add(
                        reader("date_"),
                        reader("heure"),
                        reader("nom"),
                        reader("action"))
                    End While
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub
    ''' <summary>
    ''' Bar filter plus the %nom% partial match used by afficher_trace_users_inno_byname, sorted
    ''' newest first.
    ''' </summary>
    Public Sub afficher_trace_Par_nom(idbar As String, nom As String, dt As DataGridView)

        cc.Connect()
        Try
            dt.Rows.Clear()

            Using cmd As New SQLiteCommand("SELECT date_, heure, nom, action FROM trace  where idbar=@idbar  AND nom LIKE @Nom ORDER BY updated_at DESC", CommandClass_.con)

                With cmd.Parameters
                    .AddWithValue("@idbar", idbar)
                    .AddWithValue("@Nom", "%" & nom & "%")
                End With

                Using reader = cmd.ExecuteReader()
                    While reader.Read()

                        dt.Rows.Add(
                        reader("date_"),
                        reader("heure"),
                        reader("nom"),
                        reader("action"))
                    End While
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub
    '********************Utilisateur configuration************************
    Public Sub afficher_Userconfig(dt As DataGridView)

        cc.Connect()
        Try

            dt.Rows.Clear()

            ' The comma join keeps only users whose bar row exists and is not deleted, so a user
            ' of a deleted bar does not appear in the list.
            Using cmd As New SQLiteCommand("SELECT u.idutilisateur, u.prenom, u.Nom, u.profil, u.Date_, b.nom_bar FROM Utilisateur u, barreau b WHERE b.idbar= u.idbar AND u.is_deleted=0 AND b.is_deleted=0 ORDER BY u.updated_at DESC", CommandClass_.con)
                Using reader = cmd.ExecuteReader()
                    While reader.Read()

                        ' Values go in the order id, prenom, Nom, profil, nom_bar, Date_, which
                        ' differs from the SELECT list; the grid's columns must follow this order.
                        dt.Rows.Add(reader("idutilisateur"),
                                    reader("prenom"),
                                    reader("Nom"),
                                    reader("profil"),
                                    reader("nom_bar"),
                                    reader("Date_"))
                    End While
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub
    Public Sub rechecher_Userconfig(ByVal Filtre As String, ByVal dt As DataGridView)
        cc.Connect()
        Try

            dt.Rows.Clear()

            Using cmd As New SQLiteCommand("SELECT  u.idutilisateur, u.prenom, u.Nom, u.profil, u.Date_, b.nom_bar FROM Utilisateur u, barreau b WHERE  b.idbar= u.idbar AND (u.Nom LIKE @Filtre OR u.Prenom LIKE @Filtre) AND u.is_deleted=0 AND b.is_deleted=0 ", CommandClass_.con)
                cmd.Parameters.AddWithValue("@Filtre", "%" & Filtre & "%")
                Using reader = cmd.ExecuteReader()
                    While reader.Read()

                        dt.Rows.Add(reader("idutilisateur"),
                                    reader("prenom"),
                                    reader("Nom"),
                                    reader("profil"),
                                    reader("nom_bar"),
                                    reader("Date_"))
                    End While
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

End Module
