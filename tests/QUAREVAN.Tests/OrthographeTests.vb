Imports System.Text.RegularExpressions
Imports System.Threading

''' <summary>J60's French spell check in txtMessage (T_Communication): marks after the pause, suggestions, replacement.</summary>
Public Class OrthographeTests

    Public Sub New()
        App.Demarrer()
    End Sub

    ''' <summary>Logs in as a bar, opens the communication tab and picks "Tous", which loads the dictionaries, then types texte.</summary>
    Private Sub Ecrire(idbar As String, texte As String)
        Barreau(idbar, idbar & "@barreau.example", "secret")
        Connecter(idbar & "@barreau.example", "secret")
        Ui(Sub()
               Fenetre.Menu_.SelectedTab = Fenetre.T_Communication
               Fenetre.RB_Tous.Checked = True
               Fenetre.txtMessage.Text = texte
           End Sub)
    End Sub

    ''' <summary>The words of the message shown in red underlined.</summary>
    Private Function Soulignes() As List(Of String)
        Return Ui(Function()
                      Dim rtb = Fenetre.txtMessage
                      Dim debut = rtb.SelectionStart, longueur = rtb.SelectionLength
                      Dim mots As New List(Of String)
                      For Each m As Match In Regex.Matches(rtb.Text, "[\p{L}\p{M}'-]+")
                          rtb.Select(m.Index, m.Length)
                          If rtb.SelectionColor.ToArgb() = Color.Red.ToArgb() AndAlso rtb.SelectionFont.Underline Then mots.Add(m.Value)
                      Next
                      rtb.Select(debut, longueur)
                      Return mots
                  End Function)
    End Function

    ''' <summary>The words marked once the pause after typing has passed (the check runs 0.7 s after the last change).</summary>
    Private Function SoulignesApresPause() As List(Of String)
        Dim limite = Date.Now.AddSeconds(10)
        Do
            Thread.Sleep(500)
            SoulignesApresPause = Soulignes()
        Loop While SoulignesApresPause.Count = 0 AndAlso Date.Now < limite
    End Function

    ''' <summary>Opens txtMessage's context menu with the mouse over the first letters of mot; gives its items.</summary>
    Private Function Menu(mot As String) As List(Of ToolStripItem)
        Return Ui(Function()
                      Dim rtb = Fenetre.txtMessage
                      Dim p = rtb.GetPositionFromCharIndex(rtb.Text.IndexOf(mot) + 1)
                      p.Offset(1, rtb.Font.Height \ 2)
                      Cursor.Position = rtb.PointToScreen(p)
                      rtb.ContextMenuStrip.Show(rtb, p)
                      Return rtb.ContextMenuStrip.Items.Cast(Of ToolStripItem)().ToList()
                  End Function)
    End Function

    <Fact>
    Public Sub J60_une_faute_est_soulignee_apres_la_pause_et_corrigee_par_le_menu()
        Ecrire("B60", "Bonjour maître, le dossier est arivé.")
        Assert.Empty(Soulignes())
        Assert.Equal({"arivé"}, SoulignesApresPause())

        Dim items = Menu("arivé")
        Assert.Equal("arrivé", items(0).Text)
        Ui(Sub()
               items(0).PerformClick()
               Fenetre.txtMessage.ContextMenuStrip.Close()
           End Sub)
        Assert.Equal("Bonjour maître, le dossier est arrivé.", Ui(Function() Fenetre.txtMessage.Text))
        Assert.Empty(Soulignes())
        Deconnecter()
    End Sub

    <Fact>
    Public Sub J60_les_mots_elides_et_composes_sont_verifies_par_parties()
        ' "m'avocat" passes on its last part, a compound fails on any wrong part, digits split words;
        ' the menu of a correct word only says so.
        Ecrire("B60a", "Maître, m'avocat d'arivé le porte-documant 2025 de l'Ordre, peut-être aujourd'hui.")
        Assert.Equal({"d'arivé", "porte-documant"}, SoulignesApresPause())

        Dim correct = Menu("Ordre")
        Assert.Equal("Mot correct", correct(0).Text)
        Assert.False(correct(0).Enabled)
        Ui(Sub() Fenetre.txtMessage.ContextMenuStrip.Close())
        Deconnecter()
    End Sub
End Class
