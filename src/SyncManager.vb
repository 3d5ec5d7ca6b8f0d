Imports System.Net
Imports System.Windows.Forms
Imports Guna.UI2.WinForms
Imports MySql.Data.MySqlClient
Imports System.Threading.Tasks

''' <summary>
''' Shared sync state. The syncEnCours flag allows one sync at a time across the timer, manual,
''' startup and closing entry points.
''' </summary>
Public Class SyncManager
    Private Shared progressBar As Guna2ProgressBar
    Private Shared syncTimer As New Timer()
    Private Shared syncEnCours As Boolean = False
    Private Shared ReadOnly syncVerrou As New Object()

    ' ================================
    ' 🟢 INITIALISATION DE LA SYNCHRO
    ' ================================
    Public Shared Sub Initialize(pb As Guna2ProgressBar, Optional intervalMinutes As Integer = 5)
        progressBar = pb

        ' Only acts while the timer is stopped. Repeat calls therefore cannot attach a second Tick
        ' handler, which would start two syncs per tick.
        If syncTimer.Enabled = False Then
            ' Converts minutes to milliseconds, so the default of 5 gives 300000. Zero or negative
            ' minutes make the Interval setter throw.
            syncTimer.Interval = intervalMinutes * 60 * 1000
            AddHandler syncTimer.Tick, AddressOf SyncTimer_Tick
            syncTimer.Start()
            SynchronisationManager.LogToFile("🕒 Timer de synchronisation initialisé (" & intervalMinutes & " min)")
        End If
    End Sub

    ' ================================
    ' 🔄 SYNCHRONISATION MANUELLE
    ' ================================
    Public Shared Function SyncManuelle() As Task
        Return Task.Run(Async Function()
                     Await SyncManager.InitSync(True)
                 End Function)
    End Function

    ' ================================
    ' 🔄 SYNCHRONISATION MANUELLE ET FERMER LE FORM APRÈS
    ' ================================
    Public Shared Sub SyncManuelle_close_form()
        ' InitSync_close_form waits for a running sync to finish instead of starting its own.
        ' It runs on the calling thread so the wait form lives on the UI thread.
        Dim tacheFermeture As Task = SyncManager.InitSync_close_form(True)
    End Sub

    ''' <summary>
    ''' Returns at once. The request runs on a pool thread and its result only reaches the log.
    ''' </summary>
    Public Shared Sub NettoyerServeurAutomatique()
        Try
            Task.Run(Sub()
                         Try
                             Dim url As String = My.Settings.SyncServerUrl & "nettoyeur_images.php?token=YOUR_CLEANUP_TOKEN"
                             Using client As New System.Net.WebClient()
                                 client.DownloadString(url)
                             End Using
                             SynchronisationManager.LogToFile("🧹 Nettoyage du serveur lancé avec succès.")
                         Catch ex As Exception
                             SynchronisationManager.LogToFile("⚠️ Échec du nettoyage serveur : " & ex.Message)
                         End Try
                     End Sub)
        Catch

        End Try
    End Sub
    ' ================================
    ' ⏱️ EVENT TIMER
    ' ================================
    Private Shared Async Sub SyncTimer_Tick(sender As Object, e As EventArgs)
        ' The timer does not wait for this. A tick that arrives mid-sync is dropped by the
        ' syncEnCours check.
        Await InitSync(False)
    End Sub

    ' ================================
    ' 🔁 COEUR DE LA SYNCHRONISATION (TIMER)
    ' ================================
    Public Shared Async Function InitSync(Optional afficherMessage As Boolean = True) As Task
        ' Technique anti-croisement - délai aléatoire entre 1s et 10s
        If Not ChargerForm.CheckInternet_() Then Exit Function

        ' Empêche les collisions de sync
        SyncLock syncVerrou
            If syncEnCours Then Exit Function
            syncEnCours = True
        End SyncLock
        ' The upper bound is exclusive, so the wait is 1000 to 9999 ms.
        Await Task.Delay(New Random().Next(1000, 10000))

        Try
            ' 1. Lancer la synchronisation
            Await Task.Run(Sub()
                               SynchronisationManager.LancerSynchronisationAvecProgression(progressBar)
                           End Sub)

            ' The timer passes False, so only manual runs show a dialog.
            If afficherMessage = True Then
                MsgBox("Synchronisation terminée avec succès !", MsgBoxStyle.SystemModal Or MsgBoxStyle.Information, "Succès")
            End If

            SynchronisationManager.LogToFile("✅ Synchronisation terminée")

        Catch ex As Exception
            SynchronisationManager.LogToFile("❌ Erreur dans InitSync : " & ex.Message)
            If afficherMessage = True Then
                MessageBox.Show("Erreur lors de la synchronisation : " & ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Finally
            ' 3. Libérer le drapeau et la barre
            syncEnCours = False
            If progressBar IsNot Nothing Then
                ' Invoke moves the reset onto the UI thread, because this Finally can run on a
                ' pool thread.
                progressBar.Invoke(Sub() progressBar.Value = 0)
            End If
        End Try
    End Function

    ' ================================
    ' 🔁 COEUR DE LA SYNCHRONISATION (CLOSE_FORM)
    ' ================================
    Public Shared Async Function InitSync_close_form(Optional afficherMessage As Boolean = True) As Task
        ' Polls every 500 ms until the running sync clears the flag. It then exits without a sync
        ' of its own.
        If syncEnCours Then
            While syncEnCours
                Await Task.Delay(500)
            End While

            Application.Exit()
            Exit Function
        End If

        syncEnCours = True

        ' 2. Synchro
        Dim formWait As FrmSyncWait = Nothing
        Try
            SynchronisationManager.LogToFile("🧩 Synchronisation finale avant fermeture...")

            formWait = New FrmSyncWait()
            formWait.Show()
            ' Paints the wait form before the blocking work starts.
            formWait.Refresh()

            ' Progress is shown on the wait form's bar, not the main form's.
            Await Task.Run(Sub() SynchronisationManager.LancerSynchronisationAvecProgression(formWait.ProgressRef))

            formWait.Close()
            SynchronisationManager.LogToFile("✅ Sync finale réussie.")
        Catch ex As Exception
            SynchronisationManager.LogToFile("❌ Erreur Sync finale : " & ex.Message)
            If formWait IsNot Nothing Then formWait.Close()
        Finally
            ' 3. Libération et fermeture
            syncEnCours = False
            ' Exits whether the sync succeeded or failed, so an error never keeps the app open.
            Application.Exit()
        End Try
    End Function

    ' ================================
    ' 🚀 COEUR DE LA SYNCHRONISATION (LOAD_FORM)
    ' ================================
    Public Shared Async Function InitSync_load_form(Optional afficherMessage As Boolean = True) As Task
        ' Si une synchro est déjà en cours, on arrête pour éviter conflit
        SyncLock syncVerrou
            If syncEnCours Then Exit Function
            syncEnCours = True
        End SyncLock

        ' 1. Attente aléatoire (entre 1s et 8s)
        ' Indispensable pour éviter les collisions de sync entre postes
        Await Task.Delay(New Random().Next(1000, 8000))

        ' 2. Déclaration de formWait ici avant le Try pour qu'il
        '    soit accessible dans le Catch
        Dim formWait As FrmSyncWait = Nothing
        Try
            SynchronisationManager.LogToFile("🧩 Synchronisation au démarrage...")

            formWait = New FrmSyncWait()
            formWait.Show()
            formWait.Refresh()

            Await Task.Run(Sub() SynchronisationManager.LancerSynchronisationAvecProgression(formWait.ProgressRef))

            ' Reached only if the sync did not throw, so the server cleanup runs only after a
            ' successful startup sync.
            If formWait IsNot Nothing Then formWait.Close()

            ' Nettoyage automatique après synchro
            NettoyerServeurAutomatique()

        Catch ex As Exception
            SynchronisationManager.LogToFile("❌ Erreur InitSync_load_form : " & ex.Message)
            If formWait IsNot Nothing Then formWait.Close()
        Finally
            ' 3. Libération du flag
            syncEnCours = False
        End Try
    End Function

End Class
