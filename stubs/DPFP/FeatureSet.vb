' Stand-in for the DigitalPersona fingerprint SDK (DPFP): a plain stand-in written for this project.
' DPFP.FeatureSet is one touch of a finger on the reader, as handed to OnComplete.

Namespace DPFP
    Public Class FeatureSet
        Friend ReadOnly FingerDigest As Byte()

        Friend Sub New(digest As Byte())
            FingerDigest = digest
        End Sub
    End Class
End Namespace
