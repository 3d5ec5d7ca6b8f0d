' Stand-in for the DigitalPersona fingerprint SDK (DPFP): a plain stand-in written for this project.
' DPFP.Template is an enrolled finger. Its bytes (kept in SQLite BLOB columns by the program) are
' the 4 ASCII bytes "QFP1" followed by the 32-byte digest of the finger (see Finger.vb).
Imports System.Text

Namespace DPFP
    Public Class Template
        Private Shared ReadOnly Magic As Byte() = Encoding.ASCII.GetBytes("QFP1")

        Friend FingerDigest As Byte()

        Public Sub New()
        End Sub

        Friend Sub New(digest As Byte())
            FingerDigest = digest
        End Sub

        Public Sub Serialize(ByRef bytes As Byte())
            If FingerDigest Is Nothing Then
                Throw New InvalidOperationException("Le modèle d'empreinte est vide.")
            End If
            Dim data(Magic.Length + FingerDigest.Length - 1) As Byte
            Magic.CopyTo(data, 0)
            FingerDigest.CopyTo(data, Magic.Length)
            bytes = data
        End Sub

        Public Sub DeSerialize(bytes As Byte())
            If bytes Is Nothing OrElse bytes.Length <> Magic.Length + Finger.DigestLength Then
                Throw New ArgumentException("Données de modèle d'empreinte invalides.")
            End If
            For i As Integer = 0 To Magic.Length - 1
                If bytes(i) <> Magic(i) Then
                    Throw New ArgumentException("Données de modèle d'empreinte invalides.")
                End If
            Next
            Dim digest(Finger.DigestLength - 1) As Byte
            Array.Copy(bytes, Magic.Length, digest, 0, digest.Length)
            FingerDigest = digest
        End Sub
    End Class
End Namespace
