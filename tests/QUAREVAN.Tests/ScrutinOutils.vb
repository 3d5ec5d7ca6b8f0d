Imports System.Threading

''' <summary>
''' What the election tests share: lawyers written as Save_avocat and the card desk write them,
''' with their enrolled finger; the way a person reaches a button, types on a card reader and
''' walks the voting desk.
''' </summary>
Friend Module ScrutinOutils

    Private modeleLu As Byte()

    ''' <summary>
    ''' A lawyer row as Save_avocat writes it, with the card code valider_cartes_Avocat adds, and his
    ''' fp_avocat template enrolled from the finger `doigt` as Form1.3.vb:260 serializes it.
    ''' </summary>
    Public Sub Avocat(idbar As String, idavocat As String, nom As String, code As String, Optional doigt As String = Nothing, Optional etat As String = "actif")
        Executer("INSERT INTO avocat (idavocat, numero_ONA, Nom, Postnom, Prenom, Sexe, Nationalite, Date_serment1, Email, statut, Etat, code_vote,
                  Telephone, Date_, Idbar, idutilisateur, updated_at, is_deleted)
                  VALUES (@p0, @p1, @p2, 'Kalala', 'Jean', 'M', 'Congolaise', '2010-01-15', 'avocat@barreau.example', 'au tableau', @p3, @p4,
                  '0990000000', '2026-01-01', @p5, @p6, CURRENT_TIMESTAMP, 0)", idavocat, "ONA-" & idavocat, nom, etat, code, idbar, "U" & idbar)
        If doigt Is Nothing Then Return
        Dim modele = Ui(Function()
                            Using ec As New DPFP.Gui.Enrollment.EnrollmentControl()
                                AddHandler ec.OnEnroll, AddressOf Inscrire
                                ec.LayFinger(doigt)
                            End Using
                            Return modeleLu
                        End Function)
        Executer("INSERT INTO fp_avocat (idfp, Idavocat, FTemp, FingerMask, idbar, IdUtilisateur, updated_at, is_deleted)
                  VALUES (@p0, @p1, @p2, 1, @p3, @p4, CURRENT_TIMESTAMP, 0)", "FP" & idavocat, idavocat, modele, idbar, "U" & idbar)
    End Sub

    Private Sub Inscrire(c As Object, masque As Integer, t As DPFP.Template, ByRef statut As DPFP.Gui.EventHandlerStatus)
        t.Serialize(modeleLu)
    End Sub

    Public Sub Session(idbar As String, nom As String)
        Executer("INSERT INTO session (idsession, session, Date_, Idbar, updated_at, is_deleted) VALUES (@p0, @p1, '2026-01-01', @p2, CURRENT_TIMESTAMP, 0)",
                 "SE" & Guid.NewGuid().ToString("N").Substring(0, 14), nom, idbar)
    End Sub

    ''' <summary>A candidacy as valider_candidature writes it.</summary>
    Public Sub Candidature(idbar As String, id As String, idavocat As String, session As String, type As String, numero As String)
        Executer("INSERT INTO candidature (idcandidature, idcandidat, session, type_elec, numero_candidat, date_, idbar, updated_at, is_deleted)
                  VALUES (@p0, @p1, @p2, @p3, @p4, '2026-01-01', @p5, CURRENT_TIMESTAMP, 0)", id, idavocat, session, type, numero, idbar)
    End Sub

    ''' <summary>A proxy as Save_Procuration writes it: `procurant` gives his vote to `porteur`.</summary>
    Public Sub Procuration(idbar As String, procurant As String, porteur As String, session As String)
        Executer("INSERT INTO procuration (IdProcuration, idavocat, idavocat_procurer, Session, Idbar, updated_at, is_deleted)
                  VALUES (@p0, @p1, @p2, @p3, @p4, CURRENT_TIMESTAMP, 0)", "PC" & procurant & porteur, procurant, porteur, session, idbar)
    End Sub

    Public Function Votes(sql As String, ParamArray valeurs() As Object) As Long
        Return CLng(Lire("SELECT COUNT(*) FROM vote WHERE is_deleted=0 AND " & sql, valeurs)(0)(0))
    End Function

    ''' <summary>Every control inside `c`, at any depth.</summary>
    Public Function Descendants(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

    ''' <summary>Brings forward every tab page that holds the control, as a person clicking through the menus.</summary>
    Public Sub Montrer(c As Control)
        Dim x = c
        While x IsNot Nothing
            If TypeOf x Is TabPage AndAlso TypeOf x.Parent Is TabControl Then CType(x.Parent, TabControl).SelectedTab = CType(x, TabPage)
            x = x.Parent
        End While
    End Sub

    Public Sub Cliquer(b As Button)
        Montrer(b)
        b.PerformClick()
    End Sub

    ''' <summary>Picks the item of a combo box that shows `texte`.</summary>
    Public Sub Choisir(combo As ComboBox, texte As String)
        Montrer(combo)
        combo.SelectedIndex = Enumerable.Range(0, combo.Items.Count).First(Function(i) combo.GetItemText(combo.Items(i)) = texte)
    End Sub

    ''' <summary>What a card reader does: it types the code into the focused box, then Enter.</summary>
    Public Sub Taper(box As TextBox, code As String)
        Ui(Sub()
               Montrer(box)
               box.Focus()
               box.AppendText(code)
               GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {New KeyEventArgs(Keys.Enter)})
           End Sub)
    End Sub

    ''' <summary>The form of type T shown in Form1's panel, or Nothing.</summary>
    Public Function Enfant(Of T As Form)() As T
        Return Ui(Function() Fenetre.PanelchildreenForm.Controls.OfType(Of T)().FirstOrDefault(Function(f) Not f.IsDisposed AndAlso f.Visible))
    End Function

    ''' <summary>Waits up to 30 s for work the program goes on with after a handler returns.</summary>
    Public Sub Patienter(condition As Func(Of Boolean), quoi As String)
        Dim limite = Date.Now.AddSeconds(30)
        While Not condition()
            If Date.Now > limite Then Throw New TimeoutException(quoi & " " & Lus())
            Thread.Sleep(100)
        End While
    End Sub

    ''' <summary>
    ''' From the election page (or the election types page once a vote is done) to the card reader:
    ''' session, type, self or proxy, candidate(s), confirmation. Gives the scanner form.
    ''' </summary>
    Public Function VersLeScanner(session As String, type As String, moi As Boolean, candidatures As String(), Optional cocher As Boolean = True) As QUAREVAN.FrmScanner_card
        Ui(Sub()
               If Fenetre.Menu_vote.TabPages.Contains(Fenetre.T_Election) Then
                   Choisir(Fenetre.cosession_Acc, session)
                   Cliquer(Fenetre.Guna2GradientButton23)
               End If
               Cliquer(If(type = "Batonnier", Fenetre.Guna2GradientButton18, Fenetre.Guna2GradientButton19))
               Dim categorie = Enfant(Of QUAREVAN.FrmCategorieVote)()
               Cliquer(If(moi, categorie.Guna2GradientButton22, categorie.Guna2GradientButton21))
               Montrer(Fenetre.ListView_candidat)
               For Each item As ListViewItem In Fenetre.ListView_candidat.Items
                   If Not candidatures.Contains(item.Tag.ToString()) Then Continue For
                   If cocher AndAlso Fenetre.ListView_candidat.CheckBoxes Then item.Checked = True
                   item.Selected = True
               Next
               Cliquer(Fenetre.Guna2GradientButton22)
               If type = "Batonnier" Then
                   Cliquer(Enfant(Of QUAREVAN.FrmConfirm_Candidat_Choice)().Guna2GradientButton22)
               Else
                   Cliquer(Enfant(Of QUAREVAN.FrmConfirm_MultiCandidat_Choice)().Guna2GradientButton22)
               End If
           End Sub)
        Return Enfant(Of QUAREVAN.FrmScanner_card)()
    End Function

    ''' <summary>
    ''' The fingerprint check of the voter shown by FrmVerifier_Electeur; waits until the vote is
    ''' recorded and the form closed, or, for a finger not recognised, until the check is over.
    ''' </summary>
    Public Sub PoserLeDoigt(doigt As String, Optional reconnu As Boolean = True)
        Patienter(Function() Enfant(Of QUAREVAN.FrmVerifier_Electeur)() IsNot Nothing, "vérification de l'électeur")
        Ui(Sub() Enfant(Of QUAREVAN.FrmVerifier_Electeur)().VerificationControl1.LayFinger(doigt))
        If reconnu Then
            Patienter(Function() Enfant(Of QUAREVAN.FrmVerifier_Electeur)() Is Nothing, "vote enregistré")
        Else
            Patienter(Function() Ui(Function() Not Application.OpenForms.OfType(Of QUAREVAN.FrmWait)().Any()), "fin de la vérification")
        End If
    End Sub

    ''' <summary>Scans a card on the voting desk's reader and waits until the scanner asks for the next one.</summary>
    Public Sub Scanner(sc As QUAREVAN.FrmScanner_card, code As String, message As String)
        Taper(sc.txtrechercher, code)
        Patienter(Function() Ui(Function() sc.Lab_Message.Text.StartsWith(message) AndAlso sc.txtrechercher.Text = ""), message)
    End Sub
End Module
