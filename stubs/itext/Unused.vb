' Stand-in for iText 7's iText.Kernel.Colors, iText.Kernel.Geom and iText.Layout.Borders: a plain
' stand-in written for this project. QUAREVAN imports these namespaces without using anything in
' them, so each holds only an empty type for the imports to resolve.
Namespace iText.Kernel.Colors
    Friend Class Placeholder
    End Class
End Namespace

Namespace iText.Kernel.Geom
    Friend Class Placeholder
    End Class
End Namespace

Namespace iText.Layout.Borders
    Friend Class Placeholder
    End Class
End Namespace
