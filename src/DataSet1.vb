' The data set the reports are filled into (the typed DataSet1 of the .rdlc files): one table per
' report, named as the callers in ChargerForm.3/6/7.vb name it, with the columns of the queries that
' fill it. Amounts are numbers, every other column is text (image columns hold file URIs). paiement
' has no qr column: the receipt fills it with a file URI and the voucher with the BLOB of finance.qr,
' and a data adapter fills a byte array into no column of another type, so Fill adds it as each query
' gives it.
Public Class DataSet1
    Inherits DataSet

    Public Sub New()
        DataSetName = "DataSet1"
        AddTable("carteavocat", "ONA", "nom", "date_", "idavocat", "statut", "ville", "batonnier", "photo", "qr", "signature", "code_vote")
        AddTable("paiement", "noms", "date_", "montant", "motif", "ville", "contact", "adresse", "echeance", "nom_bar", "idfinance", "devise")
        AddTable("Rapport_caisse", "idfinance", "echeance", "montant", "devise", "motif", "date_", "nom_bar", "adresse", "contact", "logo")
        AddTable("Avocat", "ONA", "nom", "idavocat", "statut", "contact", "nom_bar", "adresse", "date_serment1", "date_serment2", "logo")
        AddTable("Vote", "Type_elec", "Nom_candidat", "Numero_candidat", "Session", "Nom_bar", "Date_", "idVote", "Qr", "Photo")
        Tables("paiement").Columns("montant").DataType = GetType(Double)
        Tables("Rapport_caisse").Columns("montant").DataType = GetType(Double)
    End Sub

    Private Sub AddTable(name As String, ParamArray columns() As String)
        Dim table = Tables.Add(name)
        For Each column In columns
            table.Columns.Add(column, GetType(String))
        Next
    End Sub
End Class
