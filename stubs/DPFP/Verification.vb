' Stand-in for the DigitalPersona fingerprint SDK (DPFP): a plain stand-in written for this project.
' Verify compares the finger of a touch with the finger of an enrolled template.

Namespace DPFP.Verification
    Public Class Verification
        Public Class Result
            Private verifiedValue As Boolean

            Public Property Verified As Boolean
                Get
                    Return verifiedValue
                End Get
                Friend Set(value As Boolean)
                    verifiedValue = value
                End Set
            End Property
        End Class

        Public Sub New()
        End Sub

        Public Sub Verify(featureSet As DPFP.FeatureSet, template As DPFP.Template, ByRef result As Result)
            If featureSet Is Nothing Then Throw New ArgumentNullException(NameOf(featureSet))
            If template Is Nothing Then Throw New ArgumentNullException(NameOf(template))
            If result Is Nothing Then result = New Result()
            result.Verified = Finger.SameDigest(featureSet.FingerDigest, template.FingerDigest)
        End Sub
    End Class
End Namespace
