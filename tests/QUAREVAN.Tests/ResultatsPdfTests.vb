Imports System.Threading

''' <summary>J35's export of the election results to PDF (btnImprimerPDF on T_Resultat).</summary>
Public Class ResultatsPdfTests

    Public Sub New()
        App.Demarrer()
    End Sub

    ''' <summary>
    ''' A bar with a session, three lawyers standing for Batonnier and votes written as
    ''' valider_candidature and Voter write them: 3 for Mbala, 1 for Tshala (and a deleted one), none
    ''' for Ilunga.
    ''' </summary>
    Private Sub Election(idbar As String, session As String)
        ' Mbala (number 1) gets 3 live votes and Tshala (number 2) gets 1. Ilunga (number 3) gets
        ' none. Live total: 4.
        Barreau(idbar, idbar & "@barreau.example", "secret")
        Executer("INSERT OR REPLACE INTO session (idsession, session, Date_, Idbar, updated_at, is_deleted) VALUES (@p0, @p1, '2025-03-01', @p2, CURRENT_TIMESTAMP, 0)", "S" & idbar, session, idbar)
        Dim candidats = {("Mbala", "Kasongo", "Jean", 3), ("Tshala", "Mwamba", "Rose", 1), ("Ilunga", "Kalala", "Paul", 0)}
        For i = 0 To candidats.Length - 1
            Dim c = candidats(i), idavocat = idbar & "AV" & i, idcand = idbar & "CA" & i
            Executer("INSERT OR REPLACE INTO avocat (idavocat, Nom, Postnom, Prenom, Sexe, Idbar, is_deleted) VALUES (@p0, @p1, @p2, @p3, 'M', @p4, 0)", idavocat, c.Item1, c.Item2, c.Item3, idbar)
            Executer("INSERT OR REPLACE INTO candidature (idcandidature, idcandidat, session, type_elec, numero_candidat, date_, idbar, updated_at, is_deleted)
                      VALUES (@p0, @p1, @p2, 'Batonnier', @p3, '2025-03-01', @p4, CURRENT_TIMESTAMP, 0)", idcand, idavocat, session, CStr(i + 1), idbar)
            ' For Tshala (i = 1) the loop runs one extra time, to 2, and the second vote is
            ' written with is_deleted = 1. Voter ids idbar & "EL" & i & v are unique per vote.
            For v = 1 To c.Item4 + If(i = 1, 1, 0)
                ' Tshala's second vote was deleted.
                Executer("INSERT OR REPLACE INTO Vote (idvote, idavocat, Type_elec, Numero_candidat, idcandidature, Session, Date_, Idbar, updated_at, is_deleted)
                          VALUES (@p0, @p1, 'Batonnier', @p2, @p3, @p4, '2025-03-01', @p5, CURRENT_TIMESTAMP, @p6)",
                         idbar & "VT" & i & v, idbar & "EL" & i & v, CStr(i + 1), idcand, session, idbar, If(i = 1 AndAlso v = 2, 1, 0))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Clicks the button on the program's thread without waiting, then answers its save dialog
    ''' with the file name given (or cancels it when chemin is Nothing). Gives the dialog's form, to be
    ''' disposed once the handler is done (Mono's form fails when it is finalized at exit).
    ''' </summary>
    Private Function Enregistrer(bouton As Button, chemin As String) As Form
        ' BeginInvoke returns at once. The handler's modal dialog would block a synchronous call,
        ' so the dialog is looked for every 200 ms for up to 30 s.
        Fenetre.BeginInvoke(New Action(AddressOf bouton.PerformClick))
        Dim limite = Date.Now.AddSeconds(30)
        Do
            Thread.Sleep(200)
            Dim repondu = Ui(Function()
                                 Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.GetType().Name = "DialogForm" AndAlso x.Visible)
                                 If f Is Nothing Then Return Nothing
                                 If chemin Is Nothing Then
                                     f.CancelButton.PerformClick()
                                 Else
                                     ' The file-name box is found by the default name it shows.
                                     ' Single fails unless exactly one combo shows it.
                                     Dim nom = Descendants(f).OfType(Of ComboBox)().Single(Function(c) c.Text = "Resultats_Election.pdf")
                                     nom.Text = chemin
                                     f.AcceptButton.PerformClick()
                                 End If
                                 Return f
                             End Function)
            If repondu IsNot Nothing Then Return repondu
        Loop While Date.Now < limite
        ' The timeout message lists the open forms, with hidden ones marked, plus the messages.
        Throw New TimeoutException("pas de boîte d'enregistrement; fenêtres : " &
                                   Ui(Function() String.Join(", ", Application.OpenForms.Cast(Of Form)().Select(Function(f) f.GetType().Name & If(f.Visible, "", "(cachée)")))) &
                                   "; messages : " & Lus())
    End Function

    Private Shared Function Sortie(programme As String, arguments As String) As String
        ' Standard output is read to the end before WaitForExit, so a full output pipe cannot hold
        ' the child process.
        Using p = Process.Start(New ProcessStartInfo(programme, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Sortie = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
        End Using
    End Function

    <Fact>
    Public Sub J35_les_resultats_charges_s_exportent_en_PDF()
        Election("B35", "Session B35")
        Connecter("B35@barreau.example", "secret")
        Ui(Sub()
               Fenetre.Menu_.SelectedTab = Fenetre.T_Votes
               Fenetre.Menu_vote.SelectedTab = Fenetre.T_Resultat
               Fenetre.Guna2TabControl6.SelectedTab = Fenetre.TabPage8
               Fenetre.cosession_resultat.SelectedIndex = Fenetre.cosession_resultat.FindStringExact("Session B35")
               Fenetre.coType_elec_resultat.SelectedItem = "Batonnier"
               Fenetre.Guna2GradientButton27.PerformClick()
           End Sub)
        ' One list row per candidate, including Ilunga, who has no vote.
        Assert.Equal(3, Ui(Function() Fenetre.ListView_Resultat.Items.Count))
        Lus()

        ' The GUID in "N" format gives a unique temporary file name for each run.
        Dim pdf = Path.Combine(Path.GetTempPath(), "J35-" & Guid.NewGuid().ToString("N") & ".pdf")
        Try
            Dim dialogue = Enregistrer(Fenetre.btnImprimerPDF, pdf)
            Assert.Contains("PDF généré avec succès", Attendre("PDF généré"))
            Ui(Sub() dialogue.Dispose())
            ' -layout keeps each table row on one line, which the patterns below need; "-" sends
            ' the text to standard output.
            Dim texte = Sortie("pdftotext", $"-layout ""{pdf}"" -")
            Assert.Contains("RESULTAT DE L'ELECTION DE BATONNIER", texte)
            Assert.Matches("Nombre total des votants\s*:\s*4\b", texte)
            Assert.Matches("Nombre total des candidats\s*:\s*3\b", texte)
            ' Percentages are out of the 4 live votes: 3/4 = 75%, 1/4 = 25%, 0/4 = 0%. (?s) lets
            ' .* cross lines, so the three rows must appear in this order.
            Assert.Matches("(?s)Mbala Kasongo Jean\s+1\s+3 Soit 75%.*Tshala Mwamba Rose\s+2\s+1 Soit 25%.*Ilunga Kalala Paul\s+3\s+0 Soit 0%", texte)
            Assert.Contains("Fait le " & Date.Now.ToShortDateString(), texte)
            ' The chart of the loaded results is drawn below the table.
            Assert.Single(Text.RegularExpressions.Regex.Matches(Sortie("pdfimages", $"-list ""{pdf}"""), "^\s*1\s+\d+\s+image\s", Text.RegularExpressions.RegexOptions.Multiline))

            ' A cancelled dialog writes nothing.
            File.Delete(pdf)
            dialogue = Enregistrer(Fenetre.btnImprimerPDF, Nothing)
            ' Gives the handler time to finish after the dialog is cancelled.
            Thread.Sleep(500)
            Ui(Sub() dialogue.Dispose())
            Assert.False(File.Exists(pdf))
            ' A cancelled save must leave no message at all.
            Assert.Equal("", Lus())
        Finally
            ' File.Delete does not throw when the file is already gone.
            File.Delete(pdf)
        End Try
        Deconnecter()
    End Sub
End Class
