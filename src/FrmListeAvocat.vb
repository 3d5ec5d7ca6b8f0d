' Shows the lawyers of the current bar in a grid and lets the user pick one for the parent form.
' On load it fills the grid with every lawyer whose idbar matches the label text on Form1. Typing
' in the search box re-queries with a LIKE pattern over names, idavocat and code_vote, still
' limited to that bar. Double-clicking a row passes the first cell's value to the parent form's
' ChargerAvocat, enables btnEnreg_A on the default Form1 instance and closes this window. Both
' queries run on CommandClass_.con right after Connect, so they rely on Connect leaving it open.
Imports System.Data.SQLite

Public Class FrmListeAvocat

    Private Sub FrmListeAvocat_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.ActiveControl = txtRechercher
        txtRechercher.Focus()

        ChargerForm.cc.Connect()

        Dim req As String = "SELECT idavocat, nom, Postnom, Prenom,statut, Etat, Sexe FROM avocat WHERE idbar=@idbar "
        Using cmd As New SQLiteCommand(req, CommandClass_.con)
            cmd.Parameters.AddWithValue("@idbar", Form1.lab_idbar.Text)
            Using reader As SQLiteDataReader = cmd.ExecuteReader()

                ' Vider le DataGridView avant de le remplir
                dtgv_liste_avocat.Rows.Clear()

                ' Remplir le DataGridView avec les données de la base de données
                While reader.Read()
                    ' Values are added by position, so the grid's columns must follow this SELECT
                    ' order. Column 0 receives idavocat, which the double-click handler reads
                    ' back.
                    dtgv_liste_avocat.Rows.Add(reader("idavocat"),
                                                     reader("nom"),
                                                     reader("postnom"),
                                                     reader("prenom"),
                                                     reader("statut"),
                                                     reader("Etat"),
                                                     reader("Sexe"))
                End While


            End Using
        End Using
    End Sub

    Private Sub ChargerDonnees(ByVal nom As String)
        ChargerForm.cc.Connect()
        Dim req As String = "SELECT idavocat, nom, Postnom, Prenom,statut, Etat, Sexe FROM avocat WHERE (Nom like @nom  OR Postnom like @nom  OR Prenom like  @nom  OR idavocat like @nom OR code_vote like @nom) AND idbar=@idbar "
        Using cmd As New SQLiteCommand(req, CommandClass_.con)
            With cmd.Parameters
                ' Wrapping the text in % gives a substring match. For example, "12" matches
                ' idavocat 112 as well as 12, and "ka" matches both "Kabila" and "Mukadi".
                .AddWithValue("@nom", "%" & nom & "%")
                .AddWithValue("@idbar", Form1.lab_idbar.Text)
            End With
            Using reader As SQLiteDataReader = cmd.ExecuteReader()

                ' Vider le DataGridView avant de le remplir
                dtgv_liste_avocat.Rows.Clear()

                ' Remplir le DataGridView avec les données de la base de données
                While reader.Read()
                    dtgv_liste_avocat.Rows.Add(reader("idavocat"),
                                                     reader("nom"),
                                                     reader("postnom"),
                                                     reader("prenom"),
                                                     reader("statut"),
                                                     reader("Etat"),
                                                     reader("Sexe"))
                End While

            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Set by the constructor; ChargerAvocat is called on this instance rather than on the default
    ''' Form1.
    ''' </summary>
    Dim parentForm As Form1
    Public Sub New(ByVal frm As Form1)
        InitializeComponent()
        parentForm = frm
    End Sub
    Private Sub txtRechercher_TextChanged(sender As Object, e As EventArgs) Handles txtRechercher.TextChanged
        ' An empty box triggers no query, so clearing the search leaves the previous results in
        ' the grid.
        If txtRechercher.Text <> "" Then
            ChargerDonnees(txtRechercher.Text)

        End If

    End Sub

    Private Sub dtgv_trace_DoubleClick(sender As Object, e As EventArgs) Handles dtgv_liste_avocat.DoubleClick
        If dtgv_liste_avocat.Rows.Count > 0 AndAlso dtgv_liste_avocat.CurrentRow IsNot Nothing Then
            ' Cell 0 holds idavocat, not a name, despite the variable name.
            Dim nom As String = dtgv_liste_avocat.CurrentRow.Cells(0).Value.ToString()

            parentForm.ChargerAvocat(nom)
            Form1.btnEnreg_A.Enabled = True

            ' Closed once the click is over: the grid still reads its handle after this handler.
            BeginInvoke(New MethodInvoker(AddressOf Close))

        End If

    End Sub

    Private Sub BtnCloseForm_Click(sender As Object, e As EventArgs) Handles BtnCloseForm.Click

        Me.Close()
    End Sub
End Class
