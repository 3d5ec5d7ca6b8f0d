' Saves an image as a PNG, creating the destination folder if needed and replacing any existing
' file.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO

Public Module ImageUtils
    Public Sub SaveImageSafe(srcImage As Image, destinationPath As String)
        ' A null image writes nothing and leaves any existing file in place.
        If srcImage Is Nothing Then Return

        Dim dir As String = Path.GetDirectoryName(destinationPath)
        If Not String.IsNullOrEmpty(dir) AndAlso Not Directory.Exists(dir) Then
            Directory.CreateDirectory(dir)
        End If

        If File.Exists(destinationPath) Then File.Delete(destinationPath)

        ' Redrawing onto a fresh 32bpp ARGB bitmap cleared to transparent gives the PNG an alpha
        ' channel whatever the source's pixel format.
        Using bmp As New Bitmap(srcImage.Width, srcImage.Height, PixelFormat.Format32bppArgb)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.Transparent)
                g.DrawImage(srcImage, 0, 0, srcImage.Width, srcImage.Height)
            End Using
            Using fs As New FileStream(destinationPath, FileMode.Create, FileAccess.Write, FileShare.None)
                bmp.Save(fs, ImageFormat.Png)
            End Using
        End Using
    End Sub

End Module
