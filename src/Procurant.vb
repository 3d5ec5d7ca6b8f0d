Imports Microsoft.VisualBasic.ApplicationServices

''' <summary>
''' Holds two string identifiers, Idvotant and idprocurant, with no logic of its own.
''' </summary>
Public Class Procurant

    Public Property Idvotant As String
    Public Property idprocurant As String
End Class
