''' <summary>
''' Holds a candidate's identifier and number, both kept as strings.
''' </summary>
Public Class CandidatInfo
    Public Property Id As String
    Public Property Numero As String
End Class
