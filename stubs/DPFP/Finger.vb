' Stand-in for the DigitalPersona fingerprint SDK (DPFP): a plain stand-in written for this project.
' A "finger" here is a name typed by a person or given by a test (e.g. "alice-right-index"). What
' the reader takes from it is the SHA-256 digest of the name, trimmed and in lower case, so two
' touches match only when they name the same finger.
Imports System.Security.Cryptography
Imports System.Text

Namespace DPFP
    Friend Module Finger
        Public Const DigestLength As Integer = 32

        Public Function Digest(fingerName As String) As Byte()
            Using sha As SHA256 = SHA256.Create()
                Return sha.ComputeHash(Encoding.UTF8.GetBytes(fingerName.Trim().ToLowerInvariant()))
            End Using
        End Function

        Public Function SameDigest(a As Byte(), b As Byte()) As Boolean
            If a Is Nothing OrElse b Is Nothing OrElse a.Length <> b.Length Then Return False
            For i As Integer = 0 To a.Length - 1
                If a(i) <> b(i) Then Return False
            Next
            Return True
        End Function
    End Module
End Namespace
