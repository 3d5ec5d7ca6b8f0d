' Stand-in for Accord.NET DirectShow capture (Accord.Video.DirectShow): a plain stand-in written
' for this project. The only video input device is the stand-in camera of VideoCaptureDevice.vb.
Imports System.Collections.ObjectModel

Namespace Accord.Video.DirectShow
    Public NotInheritable Class FilterCategory
        Public Shared ReadOnly VideoInputDevice As New Guid("860bb310-5d01-11d0-bd3b-00a0c911ce86")

        Private Sub New()
        End Sub
    End Class

    Public Class FilterInfo
        Public Sub New(name As String, monikerString As String)
            Me.Name = name
            Me.MonikerString = monikerString
        End Sub

        Public ReadOnly Property Name As String
        Public ReadOnly Property MonikerString As String
    End Class

    Public Class FilterInfoCollection
        Inherits ReadOnlyCollection(Of FilterInfo)

        Public Sub New(category As Guid)
            MyBase.New(New List(Of FilterInfo)())
            If category = FilterCategory.VideoInputDevice Then
                Items.Add(New FilterInfo(VideoCaptureDevice.CameraName, VideoCaptureDevice.CameraMoniker))
            End If
        End Sub
    End Class
End Namespace
