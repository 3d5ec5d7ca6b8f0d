' Manages the lawyer (avocat) enrolment screen and fingerprint lookup for one bar, using a SQLite
' database and an image folder. A lawyer is found by id or by exact full name. ChargerAvocat then
' fills the enrolment fields, photo and QR image from avocat and images_ rows, and points the
' document boxes at the expected PDF paths under the bar folder. Saving first copies the photo, QR
' and PDFs into barreau_{idbar} under CommandClass_.imagesFolder, then passes relative paths to
' Save_avocat. Fingerprint lookup checks a captured feature set against stored templates and fills
' the card tab with the first match that belongs to the current bar. Most queries filter on
' lab_idbar.Text and is_deleted=0, and all share CommandClass_.con.
Imports System.Collections.Generic
Imports System.IO
Imports System.Data.SQLite
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports DPFP
Imports DPFP.Capture
Imports DPFP.Gui.Verification
Imports DPFP.Verification
Imports System.Linq
Imports System.Net.Mail
Imports NHunspell
Imports System.Net.Http
Imports Newtonsoft.Json
Imports System.Runtime.InteropServices
Imports Guna.UI2.Shared
Imports Guna.UI2.WinForms
Imports Accord.Video
Imports Accord.Video.DirectShow


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns Nothing for a missing file, so callers can assign the result straight to a
    ''' PictureBox and leave it empty. FileShare.ReadWrite lets the file open even while another
    ''' handle has it open for writing.
    ''' </summary>
    Function LoadImageSafe(path As String) As Image
        If Not File.Exists(path) Then Return Nothing

        Using fs As New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            ' The bitmap and stream are disposed on return, so the caller gets a new bitmap
            ' copied from bmp, which does not depend on the stream.
            Using bmp As New Bitmap(fs)
                Return New Bitmap(bmp)
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Fills the enrolment tab for one lawyer in three steps: the avocat row, then the images_
    ''' rows, then the derived PDF paths. The Finally block closes the shared connection on every
    ''' exit, including the Exit Sub for an unknown id, because Exit Sub inside Try still runs
    ''' Finally.
    ''' </summary>
    Sub ChargerAvocat(idavocat As String)
        Try
            cc.Connect()

            ' Both filters apply, so an id that exists only in another bar, or only as a deleted
            ' row, is reported as not found.
            Dim reqAvocat As String = "
            SELECT *
            FROM avocat
            WHERE idavocat=@idavocat
              AND is_deleted=0
              AND idbar=@idbar
        "

            Using cmd As New SQLiteCommand(reqAvocat, CommandClass_.con)
                cmd.Parameters.AddWithValue("@idavocat", idavocat)
                cmd.Parameters.AddWithValue("@idbar", lab_idbar.Text)

                Using r As SQLiteDataReader = cmd.ExecuteReader()

                    ' Only the first matching row is read. The Using blocks dispose the reader
                    ' before the second command runs on the same connection.
                    If Not r.Read() Then
                        MsgBox("Avocat introuvable.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If

                    With r
                        txtId_Av.Text = .Item("idavocat").ToString()
                        txtnum_ONA_AV.Text = .Item("numero_ONA").ToString()
                        txtnom_AV_Enr.Text = .Item("nom").ToString()
                        txtPostnom_Av_Enr.Text = .Item("postnom").ToString()
                        txtPrenom_Av_Enr.Text = .Item("prenom").ToString()
                        coSexe_Av_Enr.Text = .Item("sexe").ToString()
                        txtNationalite_Av_Enr.Text = .Item("nationalite").ToString()
                        txtEmail_Av_Enr.Text = .Item("email").ToString()
                        txtAdresse_phys_Av.Text = .Item("adresse_phys").ToString()
                        txtAdresse_prof_Av.Text = .Item("adresse_prof").ToString()
                        Costatut_Av_Enr.Text = .Item("statut").ToString()
                        txtEtat_Av_Enr.Text = .Item("etat").ToString()
                        txtTelephone_Av_Enr.Text = .Item("telephone").ToString()

                        ' A NULL date resets the picker to today, so no value from the previously
                        ' loaded lawyer remains.
                        If Not IsDBNull(.Item("date_serment1")) Then
                            Date_serment_Av_Enr.Value = CDate(.Item("date_serment1"))
                        Else
                            Date_serment_Av_Enr.Value = Date.Today
                        End If
                        If Not IsDBNull(.Item("date_serment2")) Then
                            date_ren_Serment.Value = CDate(.Item("date_serment2"))
                        Else
                            date_ren_Serment.Value = Date.Today
                        End If
                    End With

                End Using
            End Using
            ' Both images are cleared before the images_ query, so a lawyer without image rows
            ' does not keep the previous lawyer's pictures on screen.
            If photo.Image IsNot Nothing Then
                photo.Image.Dispose()
                photo.Image = Nothing
            End If

            If Pic_QR_.Image IsNot Nothing Then
                Pic_QR_.Image.Dispose()
                Pic_QR_.Image = Nothing
            End If

            Dim reqImgs As String = "
SELECT image_type, image_url
FROM images_
WHERE entity_type='avocat'
  AND entity_id=@idavocat
  AND idbar=@idbar
  AND is_deleted=0
"

            Using cmd2 As New SQLiteCommand(reqImgs, CommandClass_.con)
                cmd2.Parameters.AddWithValue("@idavocat", idavocat)
                cmd2.Parameters.AddWithValue("@idbar", lab_idbar.Text)
                Using imgR As SQLiteDataReader = cmd2.ExecuteReader()

                    While imgR.Read()

                        Dim img_path As String = Path.Combine(CommandClass_.imagesFolder, imgR.Item("image_url").ToString())
                        ' The type is lower-cased before matching, so "Photo" and "PHOTO" both
                        ' select the photo box. Types other than photo and qr are ignored. If
                        ' several rows share a type, the last row read stays shown.
                        Dim type As String = imgR.Item("image_type").ToString().ToLower()

                        Select Case type
                            Case "photo"
                                photo.Image = LoadImageSafe(img_path)
                            Case "qr"
                                Pic_QR_.Image = LoadImageSafe(img_path)
                        End Select

                    End While
                End Using
            End Using
            ' These paths are set without checking that the files exist. On a later save,
            ' CopyPdfSafe sees that the source equals the destination, or that the source is
            ' missing, and copies nothing, so the stored PDFs stay in place.
            Dim pdfFolder As String = Path.Combine(CommandClass_.imagesFolder, $"barreau_{lab_idbar.Text}\pdf")
            txtDiplome_Enr.Text = Path.Combine(pdfFolder, $"avocat_{idavocat}_diplome.pdf")
            txtCV_Enr.Text = Path.Combine(pdfFolder, $"avocat_{idavocat}_cv.pdf")
            txtPV_Enr.Text = Path.Combine(pdfFolder, $"avocat_{idavocat}_pv.pdf")
            txtAtt_Div_Enr.Text = Path.Combine(pdfFolder, $"avocat_{idavocat}_attest_divers.pdf")
            ' The labels show short display names such as "{id}_dipl.pdf", not the stored file
            ' names, which end in _diplome, _cv, _pv and _attest_divers.
            Lab_cv.Text = $"{idavocat}_cv.pdf"
            Lab_Attest.Text = $"{idavocat}_att.pdf"
            Lab_PV.Text = $"{idavocat}_pv.pdf"
            Lab_Diplome.Text = $"{idavocat}_dipl.pdf"
        Catch ex As Exception
            MsgBox("Erreur chargement avocat : " & ex.Message, MsgBoxStyle.Critical)
        Finally
            CommandClass_.con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Resolves a typed full name to an id and hands it to ChargerAvocat, which does its own
    ''' connect and close.
    ''' </summary>
    Sub importerAvocat(nomComplet As String)
        Try
            cc.Connect()

            ' The match is exact on nom, postnom and prenom joined by single spaces. For nom "A",
            ' postnom "B" and prenom "C", only "A B C" matches. In SQLite, || with a NULL postnom
            ' yields NULL, so such a row never matches. Extra spaces or a different order also
            ' miss.
            Dim req As String = "
            SELECT idavocat
            FROM avocat
            WHERE nom || ' ' || postnom || ' ' || prenom = @nom
              AND is_deleted=0
              AND idbar=@idbar
        "

            Using cmd As New SQLiteCommand(req, CommandClass_.con)
                cmd.Parameters.AddWithValue("@nom", nomComplet)
                cmd.Parameters.AddWithValue("@idbar", lab_idbar.Text)

                ' ExecuteScalar returns the first column of the first row, so when two lawyers
                ' share a full name, only the first row found is loaded. It returns Nothing when
                ' no row matches.
                Dim result = cmd.ExecuteScalar()

                If result Is Nothing Then
                    MsgBox("Avocat introuvable.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                ChargerAvocat(result.ToString())
            End Using

        Catch ex As Exception
            MsgBox("Erreur recherche avocat : " & ex.Message, MsgBoxStyle.Critical)
        Finally
            CommandClass_.con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Writes files before the database row: the folders, then the JPEG photo, then the QR, then
    ''' the four PDFs, then Save_avocat, then a form reset and chargement. If any step throws, the
    ''' catch shows the message and the later steps do not run, but files already written stay on
    ''' disk.
    ''' </summary>
    Private Sub btnEnreg_A_Click(sender As Object, e As EventArgs) Handles btnEnreg_A.Click
        Try
            Dim basePath As String = CommandClass_.imagesFolder
            Dim barFolder As String = Path.Combine(basePath, $"barreau_{lab_idbar.Text}")
            Dim pdfFolder As String = Path.Combine(barFolder, "pdf")

            ' CreateDirectory does nothing when the folder already exists, so repeated saves for
            ' the same bar are fine.
            Directory.CreateDirectory(barFolder)
            Directory.CreateDirectory(pdfFolder)

            ' The relative path keeps the barreau_{idbar} prefix and has the same shape that
            ' ChargerAvocat joins to imagesFolder when it reads image_url. For idbar 3 and id 15
            ' it is barreau_3\avocat_15_photo.jpg.
            Dim relPatP As String = $"barreau_{lab_idbar.Text}\avocat_{txtId_Av.Text}_photo.jpg"
            Dim absPathP As String = Path.Combine(basePath, relPatP)

            ' The photo is re-encoded as JPEG at quality 70 whatever format was chosen, so a PNG
            ' picked in photo_Click is stored under the .jpg name.
            SaveImageCompressedSafe(photo.Image, absPathP, 70)

            Dim relPathQr As String = $"barreau_{lab_idbar.Text}\avocat_{txtId_Av.Text}_qr.png"
            Dim absPathQr As String = Path.Combine(basePath, relPathQr)

            SaveImageSafe(Pic_QR_.Image, absPathQr)

            ' ================= DIPLOME =================
            CopyPdfSafe(
    txtDiplome_Enr.Text,
    Path.Combine(pdfFolder, $"avocat_{txtId_Av.Text}_diplome.pdf")
)

            ' ================= CV =================
            CopyPdfSafe(
    txtCV_Enr.Text,
    Path.Combine(pdfFolder, $"avocat_{txtId_Av.Text}_cv.pdf")
)

            ' ================= PV =================
            CopyPdfSafe(
    txtPV_Enr.Text,
    Path.Combine(pdfFolder, $"avocat_{txtId_Av.Text}_pv.pdf")
)

            ' ================= ATTESTATION =================
            CopyPdfSafe(
    txtAtt_Div_Enr.Text,
    Path.Combine(pdfFolder, $"avocat_{txtId_Av.Text}_attest_divers.pdf")
)


            ' ================= SAVE AVOCAT =================
            cc.Save_avocat(
                txtId_Av.Text,
                txtnum_ONA_AV.Text,
                txtnom_AV_Enr.Text,
                txtPostnom_Av_Enr.Text,
                txtPrenom_Av_Enr.Text,
                coSexe_Av_Enr.Text,
                txtNationalite_Av_Enr.Text,
                Date_serment_Av_Enr.Value.ToShortDateString,
                date_ren_Serment.Value.ToShortDateString,
                txtEmail_Av_Enr.Text,
                txtAdresse_phys_Av.Text,
                Now.ToString("yyyy-MM-dd"),
                txtAdresse_prof_Av.Text,
                Costatut_Av_Enr.Text,
                txtEtat_Av_Enr.Text,
                txtTelephone_Av_Enr.Text,
                relPatP,
                relPathQr,
                lab_idbar.Text,
                lab_idutilisateur.Text,
                $"barreau_{lab_idbar.Text}\pdf\avocat_{txtId_Av.Text}_diplome.pdf",
                $"barreau_{lab_idbar.Text}\pdf\avocat_{txtId_Av.Text}_cv.pdf",
                $"barreau_{lab_idbar.Text}\pdf\avocat_{txtId_Av.Text}_pv.pdf",
                $"barreau_{lab_idbar.Text}\pdf\avocat_{txtId_Av.Text}_attest_divers.pdf"
            )

            MsgBox("✅ Avocat enregistré / mis à jour avec succès", MsgBoxStyle.Information)
            ' The reset runs only after Save_avocat returns, so a failed save leaves the entered
            ' data on screen for another try.
            cc.annuler(T_Enregistrement)
            cc.Annuler_checked(Me)
            photo.Image = My.Resources.add_user
            Pic_QR_.Image = Nothing
            Lab_cv.Text = ""
            Lab_Attest.Text = ""
            Lab_PV.Text = ""
            Lab_Diplome.Text = ""

            chargement()

        Catch ex As Exception
            MsgBox("Erreur enregistrement avocat : " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True after the JPEG is written and False after showing an error, so callers can test
    ''' the outcome. FileMode.Create overwrites an existing file of the same name.
    ''' </summary>
    Public Function SaveImageCompressedSafe(sourceImage As Image,
    fullPath As String,
    Optional qualite As Long = 70) As Boolean

        Try
            Dim dir As String = Path.GetDirectoryName(fullPath)

            If Not Directory.Exists(dir) Then
                Directory.CreateDirectory(dir)
            End If

            ' Encodes a fresh copy, so the output never goes through the source image's own file.
            ' A Nothing source throws here and ends in the False branch. The file is written through
            ' a FileStream: under Mono, GDI+ takes a path as given, so a "\" in it names no folder.
            Using bmp As New Bitmap(sourceImage), fs As New FileStream(fullPath, FileMode.Create)
                Dim jpgEncoder As ImageCodecInfo = ObtenirEncodeur(ImageFormat.Jpeg)
                Dim encoderParams As New EncoderParameters(1)
                ' qualite is the JPEG encoder's quality level. GDI+ takes 0 to 100, where lower
                ' means smaller files and more loss, and the default here is 70.
                encoderParams.Param(0) = New EncoderParameter(System.Drawing.Imaging.Encoder.Quality, qualite)
                bmp.Save(fs, jpgEncoder, encoderParams)
            End Using

            Return True

        Catch ex As Exception
            MsgBox("Erreur compression image : " & ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Scans the installed GDI+ encoders and matches on the format GUID. Returns Nothing when no
    ''' installed encoder handles the format.
    ''' </summary>
    Private Function ObtenirEncodeur(format As ImageFormat) As ImageCodecInfo
        Dim codecs As ImageCodecInfo() = ImageCodecInfo.GetImageEncoders()
        For Each codec In codecs
            If codec.FormatID = format.Guid Then
                Return codec
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Copies a user-chosen PDF to its stored location. An empty path or a missing source returns
    ''' without doing anything, so an existing stored copy is kept.
    ''' </summary>
    Sub CopyPdfSafe(src As String, dst As String)

        If String.IsNullOrWhiteSpace(src) Then Exit Sub
        If Not File.Exists(src) Then Exit Sub

        Dim srcFull = Path.GetFullPath(src)
        Dim dstFull = Path.GetFullPath(dst)

        ' Both paths are made absolute before the comparison, so relative and absolute forms of
        ' the same file compare equal. The case-insensitive comparison suits Windows file names.
        ' Without this check, opening the destination with FileMode.Create would truncate the very
        ' file being read, as happens after ChargerAvocat sets the boxes to the stored paths.
        If String.Equals(srcFull, dstFull, StringComparison.OrdinalIgnoreCase) Then Exit Sub

        Directory.CreateDirectory(Path.GetDirectoryName(dstFull))

        Using fsSrc As New FileStream(srcFull, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            ' FileShare.None keeps other handles off the destination while it is being written.
            Using fsDst As New FileStream(dstFull, FileMode.Create, FileAccess.Write, FileShare.None)
                fsSrc.CopyTo(fsDst)
            End Using
        End Using

    End Sub
    Private Sub photo_Click(sender As Object, e As EventArgs) Handles photo.Click
        Try
            OpenFileDialog1.Filter = "Images|*.jpg;*.jpeg;*.png"
            OpenFileDialog1.Title = "Choisir une image"

            ' Cancelling the dialog unchecks check_photo_ but keeps the current image.
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                Try
                    ' LoadImageSafe copies the pixels, so the chosen file is not kept locked. The
                    ' save writes to a separate path under the bar folder.
                    Dim oldPhoto As Image = photo.Image
                    photo.Image = LoadImageSafe(OpenFileDialog1.FileName)
                    ' The old image is disposed only after the new one is assigned, so the
                    ' PictureBox never holds a disposed image. When LoadImageSafe returns Nothing
                    ' for a vanished file, the box ends up empty.
                    If oldPhoto IsNot Nothing Then oldPhoto.Dispose()
                    photo.SizeMode = PictureBoxSizeMode.Zoom
                    check_photo_.Checked = True

                Catch ex As Exception
                    MessageBox.Show("Impossible de charger l'image : " & ex.Message)
                End Try
            Else
                check_photo_.Checked = False
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' This handler and the next three share OpenFileDialog2. The text box keeps the full source
    ''' path that CopyPdfSafe reads at save time. The label shows only the file name.
    ''' </summary>
    Private Sub Guna2ImageButton14_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton14.Click
        OpenFileDialog2.Title = "Choisir un ficher PDF"
        OpenFileDialog2.Filter = "PDF | *.pdf"

        OpenFileDialog2.Multiselect = False

        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            txtDiplome_Enr.Text = OpenFileDialog2.FileName
            Lab_Diplome.Text = IO.Path.GetFileName(OpenFileDialog2.FileName)
        End If
    End Sub

    Private Sub Guna2ImageButton15_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton15.Click
        OpenFileDialog2.Title = "Choisir un ficher PDF"
        OpenFileDialog2.Filter = "PDF | *.pdf"

        OpenFileDialog2.Multiselect = False

        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            txtCV_Enr.Text = OpenFileDialog2.FileName
            Lab_cv.Text = IO.Path.GetFileName(OpenFileDialog2.FileName)
        End If
    End Sub

    Private Sub Guna2ImageButton22_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton22.Click

        OpenFileDialog2.Title = "Choisir un ficher PDF"
        OpenFileDialog2.Filter = "PDF | *.pdf"

        OpenFileDialog2.Multiselect = False

        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            txtPV_Enr.Text = OpenFileDialog2.FileName
            Lab_PV.Text = IO.Path.GetFileName(OpenFileDialog2.FileName)
        End If
    End Sub

    Private Sub Guna2ImageButton23_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton23.Click

        OpenFileDialog2.Title = "Choisir un ficher PDF"
        OpenFileDialog2.Filter = "PDF | *.pdf"

        OpenFileDialog2.Multiselect = False

        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            txtAtt_Div_Enr.Text = OpenFileDialog2.FileName
            Lab_Attest.Text = IO.Path.GetFileName(OpenFileDialog2.FileName)
        End If
    End Sub

    Private Sub Guna2ImageButton7_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton7.Click
        Dim frml As New FrmListeAvocat(Me)
        Openchildreform(frml)
    End Sub

    ''' <summary>
    ''' Clears the same labels and images that the save handler clears after success, but does not
    ''' call Annuler_checked or chargement.
    ''' </summary>
    Private Sub Guna2GradientButton45_Click(sender As Object, e As EventArgs) Handles Guna2GradientButton45.Click
        cc.annuler(T_Enregistrement)
        Lab_cv.Text = ""
        Lab_Attest.Text = ""
        Lab_PV.Text = ""
        Lab_Diplome.Text = ""
        photo.Image = My.Resources.add_user

        Pic_QR_.Image = Nothing
    End Sub
    Private Sub txtRecherce_Av_Enr_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRecherce_Av_Enr.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' SuppressKeyPress stops the Enter key from reaching the text box after the search has
            ' been started.
            e.SuppressKeyPress = True
            importerAvocat(txtRecherce_Av_Enr.Text)
        End If
    End Sub

    ''' <summary>
    ''' Turns off every verification control here and on the two other forms' default instances, so
    ''' no capture is listening. Capture on this form starts again only when a fingerprint checkbox
    ''' such as Check_fp1 is ticked.
    ''' </summary>
    Private Sub Guna2ImageButton2_Click(sender As Object, e As EventArgs) Handles Guna2ImageButton2.Click
        txtrech_Av_biom.Enabled = True
        ChargerForm.SetupAutocompleteCustom_Biometrie(txtrech_Av_biom)
        VerificationControl2.Active = False
        VerificationControl1.Active = False
        VerificationControl3.Active = False
        VerificationControl4.Active = False

        Photo_A_Biom.Image = My.Resources.add_user
        FrmVerifier_Electeur.VerificationControl1.Active = False

        FrmVerificarion_fp_User_inno.VerificationControl1.Active = False
    End Sub
    Private Sub TabPage10_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub TabPage21_Click(sender As Object, e As EventArgs)

    End Sub

    Sub setcolor(v As DPFP.Gui.Verification.VerificationControl)
        v.BackColor = SystemColors.Control
    End Sub

    ''' <summary>
    ''' One-shot: the tick restores VerificationControl1's background and stops the timer. The timer
    ''' is started after each verification outcome in VerificationControl1_OnComplete, with the 2000
    ''' ms interval set when Check_fp1 is ticked.
    ''' </summary>
    Private Sub ResetControlBackColor(sender As Object, e As EventArgs) Handles resetTimer.Tick
        setcolor(VerificationControl1)
        resetTimer.Stop()
    End Sub
    ''' <summary>
    ''' Ticking Check_fp1 unticks the other three, so only one finger mode is on at a time, and
    ''' activates only VerificationControl1. Unticking does nothing.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles Check_fp1.CheckedChanged
        If Check_fp1.Checked Then
            Check_fp2.Checked = False
            Check_fp3.Checked = False
            Check_fp4.Checked = False
            ' Each handler is removed before VerificationControl1's is added again, so ticking the
            ' box repeatedly does not stack more subscriptions.
            RemoveHandler VerificationControl2.OnComplete, AddressOf VerificationControl2_OnComplete
            RemoveHandler VerificationControl3.OnComplete, AddressOf VerificationControl3_OnComplete
            RemoveHandler VerificationControl4.OnComplete, AddressOf VerificationControl4_OnComplete
            RemoveHandler VerificationControl1.OnComplete, AddressOf VerificationControl1_OnComplete
            AddHandler VerificationControl1.OnComplete, AddressOf VerificationControl1_OnComplete
            resetTimer.Stop()
            resetTimer.Interval = 2000
            VerificationControl1.Active = True
            VerificationControl3.Active = False
            VerificationControl4.Active = False
            VerificationControl2.Active = False
        End If
    End Sub
    ''' <summary>
    ''' Runs when the SDK finishes a capture on VerificationControl1. The handler reports the
    ''' outcome through the ByRef EventHandlerStatus. On a match it fills the card tab from avocat
    ''' joined to barreau and shows the lawyer's photo. In all cases it shows a tooltip below the
    ''' control and starts resetTimer.
    ''' </summary>
    Private Sub VerificationControl1_OnComplete(ByVal Control As Object, ByVal FeatureSet As DPFP.FeatureSet, ByRef EventHandlerStatus As DPFP.Gui.EventHandlerStatus) Handles VerificationControl1.OnComplete
        Try
            ' The card tab is cleared before matching, so a failed or erroneous scan never leaves
            ' the previous lawyer's details visible.
            cc.annuler(T_Cartes)
            CoSexe_Av_Carte.Text = Nothing
            txtid_Av_Carte.Text = ""
            check_photo_.Checked = False
            photo_A_carte.Image = My.Resources.add_user

            Dim verific As New DPFP.Verification.Verification
            ' One Result object is reused. Each Verify call overwrites it, so result.Verified
            ' always refers to the template just tested.
            Dim result As New DPFP.Verification.Verification.Result()
            ' Templates from every bar are loaded, so a match counts only when the lawyer belongs
            ' to this bar, as the lawyer query below requires.
            Dim templates As List(Of Tuple(Of String, DPFP.Template)) = GetAllTemplates()
            Dim foundId As String = Nothing

            ' Linear scan in row order; the first template of this bar that verifies wins, even if
            ' a later one would also match.
            For Each tpl In templates
                ' Each verified candidate costs one more query through AvocatDansBarreau. Example:
                ' rows ("7", t1) and ("12", t2), where t1 verifies but lawyer 7 is in another bar.
                ' The scan moves on, and if t2 verifies and 12 is in this bar, foundId becomes
                ' "12".
                verific.Verify(FeatureSet, tpl.Item2, result)
                If result.Verified AndAlso AvocatDansBarreau(tpl.Item1) Then
                    foundId = tpl.Item1
                    Exit For
                End If
            Next

            If foundId IsNot Nothing Then
                EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Success
                resetTimer.Start()
                myToolTip.Hide(VerificationControl1)

                cc.Connect()
                Dim sql As String = "
                SELECT a.idavocat, a.Nom, a.Postnom, a.Prenom, a.Sexe, a.code_vote, b.* 
                FROM avocat a
                JOIN barreau b ON a.idbar = b.idbar
                WHERE a.idavocat=@FoundId AND a.is_deleted=0 AND b.idbar=@idbar
            "

                Using cmd As New SQLiteCommand(sql, CommandClass_.con)
                    cmd.Parameters.AddWithValue("@FoundId", foundId)
                    cmd.Parameters.AddWithValue("@idbar", lab_idbar.Text)

                    Using dr As SQLiteDataReader = cmd.ExecuteReader()
                        ' The join also requires b.idbar to equal the current bar. If the row is
                        ' missing, the fields stay as cleared above while the status still reports
                        ' success.
                        If dr.Read() Then
                            txtnum_Carte.Text = dr.Item("code_vote").ToString()
                            txtid_Av_Carte.Text = dr.Item("idavocat").ToString()
                            txtnom_Av_Carte.Text = dr.Item("Nom").ToString()
                            txtPostnom_Av_Carte.Text = dr.Item("Postnom").ToString()
                            txtPrenom_Av_Carte.Text = dr.Item("Prenom").ToString()
                            CoSexe_Av_Carte.Text = dr.Item("Sexe").ToString()
                        End If
                    End Using
                End Using

                ' --- Récupérer photo depuis table images_ ---
                Dim sql2 As String = "SELECT * FROM images_ WHERE entity_type='avocat' AND entity_id=@idavocat AND image_type='photo' AND idbar=@idbar AND is_deleted=0"
                Using cmdImg As New SQLiteCommand(sql2, CommandClass_.con)
                    cmdImg.Parameters.AddWithValue("@idavocat", foundId)
                    cmdImg.Parameters.AddWithValue("@idbar", lab_idbar.Text)
                    ' Only the first photo row is used. The file is copied into a new Bitmap, as
                    ' in LoadImageSafe, so photoPath is not kept locked. A missing file leaves the
                    ' placeholder set at the start.
                    Using drImg As SQLiteDataReader = cmdImg.ExecuteReader()
                        If drImg.Read() Then
                            Dim photoPath As String = Path.Combine(CommandClass_.imagesFolder, drImg.Item("image_url").ToString())
                            If File.Exists(photoPath) Then
                                If photo_A_carte.Image IsNot Nothing Then
                                    Dim oldImg = photo_A_carte.Image
                                    photo_A_carte.Image = Nothing
                                    oldImg.Dispose()
                                End If
                                Using fs As New FileStream(photoPath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                                    Using bmp As New Bitmap(fs)
                                        photo_A_carte.Image = New Bitmap(bmp)
                                    End Using
                                End Using
                            End If
                        End If
                    End Using
                End Using

                ' The tooltip sits 5 pixels below the control and shows for 3000 ms. The error
                ' tooltip further down stays for 4000 ms.
                myToolTip.Show("✅ " & txtnom_Av_Carte.Text & " " & txtPrenom_Av_Carte.Text & " reconnu", VerificationControl1, 0, VerificationControl1.Height + 5, 3000)

            Else
                EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Failure
                resetTimer.Start()
                myToolTip.Show("❌ Empreinte non reconnue", VerificationControl1, 0, VerificationControl1.Height + 5, 3000)
            End If

        Catch ex As Exception
            EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Failure
            resetTimer.Start()
            myToolTip.Show("⚠ Erreur : " & ex.Message, VerificationControl1, 0, VerificationControl1.Height + 5, 4000)
        Finally
            ' Closes the connection that this handler, GetAllTemplates and AvocatDansBarreau
            ' opened, on success, failure and exception alike.
            CommandClass_.con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns one (idavocat, template) pair per non-deleted fp_avocat row from all bars, so a
    ''' lawyer with several enrolled fingers appears several times. The connection is left open for
    ''' the caller to close.
    ''' </summary>
    Public Function GetAllTemplates() As List(Of Tuple(Of String, DPFP.Template))
        Dim templates As New List(Of Tuple(Of String, DPFP.Template))

        Try
            cc.Connect()
            Dim sql As String = "SELECT idavocat, FTemp FROM fp_avocat WHERE is_deleted=0"
            Using cmd As New SQLiteCommand(sql, CommandClass_.con)
                Using dr As SQLiteDataReader = cmd.ExecuteReader()
                    While dr.Read()
                        Dim foundId As String = dr.Item("idavocat").ToString()
                        ' A row whose FTemp is not a byte array, such as a NULL, fails this cast.
                        ' The catch then shows the error and the function returns the templates
                        ' read before that row.
                        Dim templateBytes As Byte() = CType(dr.Item("FTemp"), Byte())
                        Dim tpl As New DPFP.Template()
                        tpl.DeSerialize(templateBytes)
                        templates.Add(New Tuple(Of String, DPFP.Template)(foundId, tpl))
                    End While
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur récupération templates : " & ex.Message)
        End Try

        Return templates
    End Function

    ''' <summary>
    ''' True when at least one non-deleted avocat row has this id in the current bar. SQLite returns
    ''' COUNT(*) as a 64-bit integer, hence Convert.ToInt64. The connection is left open, and the
    ''' caller's Finally closes it.
    ''' </summary>
    Private Function AvocatDansBarreau(idavocat As String) As Boolean
        cc.Connect()
        Using cmd As New SQLiteCommand("SELECT COUNT(*) FROM avocat WHERE idavocat=@id AND is_deleted=0 AND idbar=@idbar", CommandClass_.con)
            cmd.Parameters.AddWithValue("@id", idavocat)
            cmd.Parameters.AddWithValue("@idbar", lab_idbar.Text)
            Return Convert.ToInt64(cmd.ExecuteScalar()) > 0
        End Using
    End Function

End Class
