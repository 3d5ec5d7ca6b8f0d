' Stand-in for the DigitalPersona fingerprint SDK (DPFP): a plain stand-in written for this project.
' The program imports these namespaces without using anything from them; one empty type in each
' makes them exist.

Namespace DPFP.Capture
    Friend Class NamespaceMarker
    End Class
End Namespace

Namespace DPFP.Processing
    Friend Class NamespaceMarker
    End Class
End Namespace

Namespace DPFPVerNET
    Friend Class NamespaceMarker
    End Class
End Namespace

Namespace DPFPShrNET
    Friend Class NamespaceMarker
    End Class
End Namespace

Namespace DPFPGuiNET
    Friend Class NamespaceMarker
    End Class
End Namespace
