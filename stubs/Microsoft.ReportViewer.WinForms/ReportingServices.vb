' Stand-in for the Microsoft.ReportingServices namespace of Microsoft Report Viewer: a plain stand-in
' written for this project. QUAREVAN imports this namespace and uses nothing from it; this Friend type
' only makes the namespace exist so the Imports resolves.
Namespace Microsoft.ReportingServices

    Friend NotInheritable Class NamespaceMarker
    End Class

End Namespace
