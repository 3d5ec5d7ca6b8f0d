Imports System.Reflection
Imports System.Threading

''' <summary>
''' Starts the program the way its users do (its entry point, on a thread of its own) and hands
''' the tests its main window. Message boxes are answered and recorded instead of waiting for a
''' person: each box gets the next answer queued in Reponses, else Yes or OK.
''' </summary>
Public Module App

    Public Fenetre As QUAREVAN.Form1
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Reponses As New Queue(Of DialogResult)
    Private WithEvents Surveillance As System.Windows.Forms.Timer

    ''' <summary>Starts the program once; later calls put the login form back if a test left another.</summary>
    Public Sub Demarrer()
        If Fenetre IsNot Nothing Then
            If Connexion() Is Nothing Then Ui(Sub() Fenetre.Openchildreform(New QUAREVAN.FrmConnexion()))
            Return
        End If
        Serveur.Demarrer()
        Dim pret As New ManualResetEventSlim()
        Dim t As New Thread(Sub()
                                ' The first Idle of the program's thread comes once Form1 is shown
                                ' and its Load has run.
                                Dim auRepos As EventHandler = Nothing
                                auRepos = Sub()
                                              RemoveHandler Application.Idle, auRepos
                                              Fenetre = Application.OpenForms.OfType(Of QUAREVAN.Form1)().First()
                                              pret.Set()
                                          End Sub
                                AddHandler Application.Idle, auRepos
                                GetType(QUAREVAN.Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        If Not pret.Wait(TimeSpan.FromSeconds(60)) Then Throw New TimeoutException("Form1 n'est pas apparu")
        Fenetre.Invoke(Sub()
                           Surveillance = New System.Windows.Forms.Timer With {.Interval = 50}
                           Surveillance.Start()
                       End Sub)
        ' The startup sync (Timer3: fade out, sync, fade in) shares the program's connection: the
        ' tests begin once it is over, when Timer3 has stopped at full opacity.
        Dim limite = Date.Now.AddSeconds(60)
        While Not Ui(Function() Not Fenetre.Timer3.Enabled AndAlso Fenetre.Opacity >= 1)
            If Date.Now > limite Then Throw New TimeoutException("la synchronisation du démarrage ne finit pas")
            Thread.Sleep(200)
        End While
    End Sub

    ''' <summary>Runs a piece of a test on the program's thread.</summary>
    Public Sub Ui(action As Action)
        Fenetre.Invoke(action)
    End Sub

    Public Function Ui(Of T)(f As Func(Of T)) As T
        Return CType(Fenetre.Invoke(f), T)
    End Function

    ''' <summary>The messages shown since the last call, and forgets them.</summary>
    Public Function Lus() As String
        SyncLock Messages
            Lus = String.Join(vbLf, Messages)
            Messages.Clear()
        End SyncLock
    End Function

    ''' <summary>
    ''' Waits (up to 30 s) until a message holding texte has been shown, for work that goes on after
    ''' the handler returns; gives the messages shown and forgets them.
    ''' </summary>
    Public Function Attendre(texte As String) As String
        Dim limite = Date.Now.AddSeconds(30)
        Do
            SyncLock Messages
                If Messages.Any(Function(m) m.Contains(texte)) Then Return Lus()
            End SyncLock
            Thread.Sleep(100)
        Loop While Date.Now < limite
        Return Lus()
    End Function

    ' The boxes answered, disposed once closed: Mono's message box is never disposed, and its
    ' finalizer fails at the end of the run.
    Private ReadOnly Repondues As New List(Of Form)

    Private Sub Surveillance_Tick(sender As Object, e As EventArgs) Handles Surveillance.Tick
        For Each f In Repondues.Where(Function(b) Not Application.OpenForms.Cast(Of Form)().Contains(b) AndAlso Not b.InvokeRequired).ToList()
            f.Dispose()
            Repondues.Remove(f)
        Next
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name <> "MessageBoxForm" OrElse f.DialogResult <> DialogResult.None Then Continue For
            Dim texte = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
            Dim boutons = CType(f.GetType().GetField("msgbox_buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), MessageBoxButtons)
            SyncLock Messages
                Messages.Add(f.Text & ": " & texte)
            End SyncLock
            Repondues.Add(f)
            If Reponses.Count > 0 Then
                f.DialogResult = Reponses.Dequeue()
            ElseIf boutons = MessageBoxButtons.YesNo OrElse boutons = MessageBoxButtons.YesNoCancel Then
                f.DialogResult = DialogResult.Yes
            Else
                f.DialogResult = DialogResult.OK
            End If
        Next
    End Sub
End Module
