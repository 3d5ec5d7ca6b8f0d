' Runs a webcam preview that outlines detected faces in red and captures a still into a PictureBox
' on Form1 or FrmModifier_PassWord. The device's NewFrame handler stores the newest frame in
' frameToDetect and queues a preview to the UI thread. A background thread copies that frame, runs
' Haar detection and publishes rectangles in lastDetectedFaces, with both sides sharing these
' fields under facesLock. The button cycles etatCamera through Arret, EnCours and Capture, and
' closing the form stops the device before joining the thread.
Imports System.Threading
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports Guna.UI2.WinForms
Imports Accord.Video.DirectShow
Imports Accord.Vision.Detection
Imports Accord.Vision.Detection.Cascades
Imports System.Drawing.Drawing2D

Public Class FrmWebcam
    Dim videoDevices As FilterInfoCollection
    Dim videoSource As VideoCaptureDevice

    ''' <summary>
    ''' Drives btnWebcam: Arret starts the camera, EnCours captures, Capture restarts;
    ''' Video_NewFrame ignores frames in any state but EnCours.
    ''' </summary>
    Dim etatCamera As String = "Arret"
    ''' <summary>
    ''' Used only by the detection thread, which feeds it half-size frames.
    ''' </summary>
    Dim faceDetector As New HaarObjectDetector(New FaceHaarCascade()) With {
            .SearchMode = ObjectDetectorSearchMode.Average,
            .ScalingFactor = 1.5F,
            .ScalingMode = ObjectDetectorScalingMode.GreaterToSmaller,
            .UseParallelProcessing = True,
            .Suppression = 3
        }
    Dim facesLock As Object = New Object()
    ''' <summary>
    ''' Starts empty so nothing is drawn before the first detection; replaced as a whole array under
    ''' facesLock.
    ''' </summary>
    Dim lastDetectedFaces As Rectangle() = New Rectangle(-1) {}
    ''' <summary>
    ''' Newest raw frame: Video_NewFrame disposes the previous one before replacing it, and readers
    ''' clone it while holding facesLock.
    ''' </summary>
    Dim frameToDetect As Bitmap = Nothing
    Dim detectionThread As Thread
    Dim detectionStopRequested As Boolean = False

    Private Sub FrmWebcam_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            videoDevices = New FilterInfoCollection(FilterCategory.VideoInputDevice)

            If videoDevices.Count = 0 Then
                MessageBox.Show("Aucune webcam détectée !")
                Me.Close()
            Else
                StartCamera()
            End If

            photo.SizeMode = PictureBoxSizeMode.Normal
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "erreur")
        End Try
    End Sub

    Private Sub StartCamera()
        Try
            If videoDevices.Count = 0 Then
                Exit Sub
            End If

            ' Detaching and waiting for the old device keeps two sources from feeding
            ' Video_NewFrame at once, as when restarting from Capture while the device still runs.
            If videoSource IsNot Nothing Then
                RemoveHandler videoSource.NewFrame, AddressOf Video_NewFrame
                videoSource.SignalToStop()
                videoSource.WaitForStop()
            End If
            videoSource = New VideoCaptureDevice(videoDevices(videoDevices.Count - 1).MonikerString)
            AddHandler videoSource.NewFrame, AddressOf Video_NewFrame
            videoSource.Start()
            etatCamera = "EnCours"
            btnWebcam.Image = My.Resources.capture
            detectionStopRequested = False
            ' Restarting from Capture finds the thread alive, so it is reused rather than
            ' duplicated.
            If detectionThread Is Nothing OrElse Not detectionThread.IsAlive Then
                detectionThread = New Thread(AddressOf DetectionLoop)
                detectionThread.IsBackground = True
                detectionThread.Start()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "erreur")
        End Try
    End Sub

    Private Sub StopCamera()
        Try
            ' The device stops first so no new frames arrive, then the loop is flagged and joined;
            ' it exits after at most one detection pass and its sleep.
            If videoSource IsNot Nothing AndAlso videoSource.IsRunning Then
                videoSource.SignalToStop()
                videoSource.WaitForStop()
            End If
            detectionStopRequested = True
            If detectionThread IsNot Nothing AndAlso detectionThread.IsAlive Then
                detectionThread.Join()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "erreur")
        End Try
    End Sub
    Private Sub CapturePhoto()
        Try
            Dim capturedFrame As Bitmap = Nothing

            SyncLock facesLock
                If frameToDetect IsNot Nothing Then
                    capturedFrame = CType(frameToDetect.Clone(), Bitmap)
                End If
            End SyncLock

            ' No frame received yet means the click does nothing.
            If capturedFrame Is Nothing Then Exit Sub

            ' ResizeAndCrop disposes capturedFrame; the result becomes owned by photo.
            Dim resizedFrame As Bitmap = ResizeAndCrop(capturedFrame, photo.Width, photo.Height)

            If photo.Image IsNot Nothing Then
                photo.Image.Dispose()
            End If
            photo.Image = resizedFrame

            ' Tests the default-instance backing field so Form1 is only updated when it already
            ' exists rather than created here.
            If My.Forms.m_Form1 IsNot Nothing Then
                UpdateForm1Photos(resizedFrame)
            End If

            ' This freezes the preview, because Video_NewFrame drops frames outside EnCours while
            ' the device keeps running.
            etatCamera = "Capture"
            btnWebcam.Image = My.Resources.camera
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "erreur")
        End Try
    End Sub

    Private Sub UpdateForm1Photos(bmp As Bitmap)
        Dim targetPhoto As PictureBox = Nothing

        ' Form1.camera_state picks the target; user-photo targets also tick their check box, and
        ' an unmatched state changes nothing.
        Select Case Form1.camera_state
            Case "Enrollement"
                targetPhoto = Form1.photo
            Case "Carte"
                targetPhoto = Form1.photo_A_carte
            Case "Candidature"
                targetPhoto = Form1.photo_candidat
            Case "User"
                targetPhoto = Form1.Photo_user
                Form1.check_photo_user.Checked = True
            Case "First_User"
                targetPhoto = Form1.Photo_first_user
                Form1.check_photo_user.Checked = True
            Case "User_inno"
                targetPhoto = Form1.photo_user_inno
                Form1.check_photo_user.Checked = True
            Case "User_edit"
                targetPhoto = FrmModifier_PassWord.Photo_user_edit
                FrmModifier_PassWord.check_photo_user.Checked = True

        End Select

        If targetPhoto IsNot Nothing Then
            If targetPhoto.Image IsNot Nothing Then
                targetPhoto.Image.Dispose()
            End If
            ' Cloned because the caller keeps bmp as photo.Image, so each control owns and
            ' disposes its own copy.
            targetPhoto.Image = CType(bmp.Clone(), Bitmap)
        End If
    End Sub

    Private Sub Video_NewFrame(sender As Object, e As Accord.Video.NewFrameEventArgs)
        Try
            If etatCamera <> "EnCours" Then Exit Sub

            ' Copied so bitmaps kept after the handler returns are independent of the event's
            ' frame; this copy is disposed once its clones exist.
            Dim frame As Bitmap = CType(e.Frame.Clone(), Bitmap)


            SyncLock facesLock
                If frameToDetect IsNot Nothing Then
                    frameToDetect.Dispose()
                End If
                frameToDetect = CType(frame.Clone(), Bitmap)
            End SyncLock


            Dim liveBmp As Bitmap = CType(frame.Clone(), Bitmap)
            SyncLock facesLock
                Using g As Graphics = Graphics.FromImage(liveBmp)
                    ' Rectangles come from the latest finished detection, so they may lag the
                    ' frame they are drawn on.
                    For Each r As Rectangle In lastDetectedFaces
                        g.DrawRectangle(Pens.Red, r)
                    Next
                End Using
            End SyncLock

            ' BeginInvoke runs later on the UI thread and disposes the previous live image.
            ' ResizeAndCrop disposes liveBmp.
            photo.BeginInvoke(Sub()
                             Dim resizedBmp As Bitmap = ResizeAndCrop(liveBmp, photo.Width, photo.Height)
                             If photo.Image IsNot Nothing Then photo.Image.Dispose()
                             photo.Image = resizedBmp
                         End Sub)

            frame.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DetectionLoop()
        While Not detectionStopRequested
            Dim frame As Bitmap = Nothing

            SyncLock facesLock
                If frameToDetect IsNot Nothing Then
                    frame = CType(frameToDetect.Clone(), Bitmap)
                End If
            End SyncLock

            If frame IsNot Nothing Then

                ' For example, a 640x480 frame is searched at 320x240.
                Dim infoImage As New Bitmap(frame, frame.Width \ 2, frame.Height \ 2)
                Dim faces As Rectangle() = faceDetector.ProcessFrame(infoImage)

                For i As Integer = 0 To faces.Length - 1
                    ' Maps back to full size: a hit at (50,40) sized 60x60 becomes (100,80) sized
                    ' 120x120.
                    faces(i) = New Rectangle(faces(i).X * 2, faces(i).Y * 2, faces(i).Width * 2, faces(i).Height * 2)
                Next

                SyncLock facesLock
                    lastDetectedFaces = faces
                End SyncLock

                infoImage.Dispose()
                frame.Dispose()
            End If

            Thread.Sleep(50)
        End While
    End Sub
    ''' <summary>
    ''' Covers the target while keeping aspect ratio, centres, crops the overflow and disposes the
    ''' input. For 640x480 into 200x200: ratioX 0.3125, ratioY about 0.417, the larger wins, giving
    ''' 267x200 drawn at offsetX (200-267)\2 = -33, cutting about 33 pixels from each side.
    ''' </summary>
    Private Function ResizeAndCrop(img As Bitmap, targetWidth As Integer, targetHeight As Integer) As Bitmap

        Dim ratioX As Double = CDbl(targetWidth) / img.Width
        Dim ratioY As Double = CDbl(targetHeight) / img.Height
        Dim ratio As Double = Math.Max(ratioX, ratioY)

        Dim newWidth As Integer = CInt(img.Width * ratio)
        Dim newHeight As Integer = CInt(img.Height * ratio)

        Dim resizedBmp As New Bitmap(targetWidth, targetHeight)
        Using g As Graphics = Graphics.FromImage(resizedBmp)
            g.InterpolationMode = InterpolationMode.HighQualityBicubic
            Dim offsetX As Integer = (targetWidth - newWidth) \ 2
            Dim offsetY As Integer = (targetHeight - newHeight) \ 2
            g.DrawImage(img, offsetX, offsetY, newWidth, newHeight)
        End Using

        img.Dispose()
        Return resizedBmp
    End Function


    Private Sub btnWebcam_Click(sender As Object, e As EventArgs) Handles btnWebcam.Click
        Select Case etatCamera
            Case "Arret"
                StartCamera()

            Case "EnCours"
                CapturePhoto()

            Case "Capture"
                StartCamera()
        End Select
    End Sub
    Private Sub FrmWebcam_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Stops the device and the detection thread so neither keeps running after the form
        ' closes.
        StopCamera()
    End Sub
    Private Sub BtnCloseForm_Click(sender As Object, e As EventArgs) Handles BtnCloseForm.Click
        Me.Close()
    End Sub
End Class
