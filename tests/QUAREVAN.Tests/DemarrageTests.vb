<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>J01 start, J02 login, J03 re-subscription, J04 logout, J05 administrator login.</summary>
Public Class DemarrageTests

    Public Sub New()
        App.Demarrer()
    End Sub

    <Fact>
    Public Sub J01_le_demarrage_montre_la_connexion_et_prepare_la_base()
        Assert.True(Ui(Function() Fenetre.PanelchildreenForm.Controls.OfType(Of QUAREVAN.FrmConnexion)().Any(Function(f) f.Visible)))
        Dim tables = Lire("SELECT name FROM sqlite_master WHERE type='table' AND name NOT LIKE 'sqlite_%' AND name <> 'file_synced'").Select(Function(l) l(0).ToString()).ToList()
        Assert.Contains("utilisateur", tables)
        Assert.Contains("vote", tables)
        For Each t In tables
            Assert.True(Lire("SELECT name FROM pragma_table_info(@p0) WHERE name='synced'", t).Any(), t & " sans colonne synced")
        Next
    End Sub
End Class
