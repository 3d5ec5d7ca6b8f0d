Imports System.Data.SQLite
Imports System.Net.Http
Imports System.Text
Public Class AbonnementManager
    ''' <summary>
    ''' Only its Connect call is used. Every SQL command in this class runs on the shared
    ''' CommandClass_.con, and each method that calls Connect closes that connection itself on each
    ''' normal return path.
    ''' </summary>
    Private cc As CommandClass_ = New CommandClass_()


    ' =======================================================
    '   1️CONVERSION DE LA VALEUR SELON LA DUREE
    '   Cette fonction prend l'unité de durée (jours, mois, ans, etc.)
    '   et retourne la modification en jours pour simplifier les calculs.
    ' =======================================================
    Public Function ConvertirEnJours(unite As String, valeur As Integer) As Integer
        ' ToLower makes the match case-insensitive. For example, "Mois" with 3 gives 90 and
        ' "An(s)" with 2 gives 730. Months are a flat 30 days and years 365 days, and unite must
        ' not be Nothing or ToLower throws.
        Select Case unite.ToLower()
            Case "jour(s)", "jour", "journalier"
                Return valeur
            Case "mois", "mensuel"
                Return valeur * 30
            Case "an(s)", "an", "annuel"
                Return valeur * 365
            ' Trial durations are already counted in days, so the value passes through unchanged.
            Case "teste", "essai"
                Return valeur 'Retourner le nombre de jours directement
            ' Any unrecognised unit is treated as days, so "semaine" with 2 returns 2.
            Case Else
                Return valeur
        End Select
    End Function

    ' =========================================================================
    '   2️ PREMIÈRE ACTIVATION D’UN ABONNEMENT
    '   Si aucun abonnement n’existe encore, cette fonction va créer
    '   un nouvel enregistrement complet dans la base locale.
    '   Elle calcule la date de début + date de fin pour la première fois.
    ' =========================================================================
    Public Sub InsererAbonnement(idbar As String, idabon As String, typeAbon As String, dureeUnite As Integer, unite As String)

        ' The duration is converted once, so date_fin and both day counters share the same number.
        ' For example, 1 "mois" gives 30 days and a date_fin 30 days after now.
        Dim totalJours As Integer = ConvertirEnJours(unite, dureeUnite)
        Dim dateCreation As DateTime = DateTime.Now
        Dim dateFin As DateTime = dateCreation.AddDays(totalJours)

        cc.Connect()

        ' INSERT OR REPLACE makes SQLite delete any row that conflicts on a unique constraint and
        ' insert this one, so a repeated call starts the counters over. The row starts inactive
        ' (abonnement_active 0), with nothing consumed, jours_restant equal to the total and
        ' synced 0.
        Dim cmd As New SQLiteCommand("
            INSERT OR REPLACE INTO abonnement (
                idbar, idabon, type_abon, duree_unite, unite,
                duree_jours_total, jours_consomme, jours_restant,
                date_creation, date_fin, abonnement_active, updated_at, is_deleted, synced
            ) VALUES (
                @idbar, @idabon, @type, @duree, @unite,
                @total, 0, @total,
                @creation, @fin, 0, @upd, 0, 0
            )
        ", CommandClass_.con)

        cmd.Parameters.AddWithValue("@idbar", idbar)
        cmd.Parameters.AddWithValue("@idabon", idabon)
        cmd.Parameters.AddWithValue("@type", typeAbon)
        cmd.Parameters.AddWithValue("@duree", dureeUnite)
        cmd.Parameters.AddWithValue("@unite", unite)
        cmd.Parameters.AddWithValue("@total", totalJours)
        cmd.Parameters.AddWithValue("@creation", dateCreation)
        cmd.Parameters.AddWithValue("@fin", dateFin)
        cmd.Parameters.AddWithValue("@upd", DateTime.Now)

        cmd.ExecuteNonQuery()
        CommandClass_.con.Close()
    End Sub

    ' =========================================================================
    '   3️ RENOUVELLEMENT D’UN ABONNEMENT
    '
    '   - Si l’abonnement actuel n’est pas expiré → prolongation.
    '   - S’il est expiré → on repart d’aujourd’hui.
    '   Les jours restants sont recalculés en fonction de la consommation actuelle = on ajoute les jours exécédentsde l'ancien abonnement au nouveau
    ' =========================================================================

    Public Sub RenouvelerAbonnement(idbar As String, nouveauIdAbon As String, dureeUnite As Integer, unite As String)

        ' Connect is called before the read so that the SELECT and the UPDATE both run on the same
        ' shared connection.
        cc.Connect()

        Dim ajoutJours As Integer = ConvertirEnJours(unite, dureeUnite)
        Dim aujourdHui As DateTime = DateTime.Now

        Dim cmdGet As New SQLiteCommand("
            SELECT date_fin, jours_restant
            FROM abonnement
            WHERE idbar = @idbar AND is_deleted = 0
        ", CommandClass_.con)

        cmdGet.Parameters.AddWithValue("@idbar", idbar)

        ' Only the first non-deleted row for the bar is read. If there is none, nothing is written
        ' and no message is shown.
        Dim r = cmdGet.ExecuteReader()

        If r.Read() Then

            Dim dateFinActuelle As DateTime = r.GetDateTime(0)
            Dim joursRestantsActuels As Integer = r.GetInt32(1)
            ' The reader is closed before the UPDATE runs so that the connection is free for the
            ' next command.
            r.Close()

            Dim nouvelleDateFin As DateTime
            Dim nouveauxJoursRestants As Integer

            ' The full timestamp is compared, so an end time later today still counts as running.
            ' Example: with the end in 10 days and 10 days left, adding 1 "mois" moves the end 30
            ' days later and leaves 40 days. If the end had passed, the new end is now plus 30
            ' days and 30 days remain.
            If dateFinActuelle >= aujourdHui Then
                ' Prolongation
                nouvelleDateFin = dateFinActuelle.AddDays(ajoutJours)
                nouveauxJoursRestants = joursRestantsActuels + ajoutJours
            Else
                ' Réabonnement depuis expiration
                nouvelleDateFin = aujourdHui.AddDays(ajoutJours)
                nouveauxJoursRestants = ajoutJours
            End If

            ' duree_jours_total accumulates every added period because MettreAJourConsommation
            ' counts consumption from the original date_creation against this total.
            ' abonnement_active goes back to 0, so the new idabon must be entered through
            ' ActiverAbonnement before MettreAJourConsommation accepts the row again. synced 0
            ' flags the row for upload.
            Dim cmdUpd As New SQLiteCommand("
                UPDATE abonnement SET
                    idabon = @idabon,
                    duree_jours_total = duree_jours_total + @ajout,
                    jours_restant = @rest,
                    date_fin = @fin,
                    abonnement_active = 0,  
                    updated_at = @upd,
                    synced=0
                WHERE idbar = @idbar
            ", CommandClass_.con)

            cmdUpd.Parameters.AddWithValue("@idabon", nouveauIdAbon)
            cmdUpd.Parameters.AddWithValue("@ajout", ajoutJours)
            cmdUpd.Parameters.AddWithValue("@rest", nouveauxJoursRestants)
            cmdUpd.Parameters.AddWithValue("@fin", nouvelleDateFin)
            cmdUpd.Parameters.AddWithValue("@upd", aujourdHui)
            cmdUpd.Parameters.AddWithValue("@idbar", idbar)
            cmdUpd.ExecuteNonQuery()

            ' The message appears only when a row existed and was updated.
            MsgBox("Opération effectuée", vbInformation, "Reussite")


        End If

        CommandClass_.con.Close()

    End Sub

    ''' <summary>
    ''' An existing non-deleted row for the bar is extended, otherwise a new row is inserted. Each
    ''' path closes the connection and shows its own message.
    ''' </summary>
    Public Sub InsererOuRenouveler(idbar As String, idabon As String, typeAbon As String, dureeUnite As Integer, unite As String)

        cc.Connect()

        Dim totalJoursAjoutes As Integer = ConvertirEnJours(unite, dureeUnite)
        Dim aujourdHui As DateTime = DateTime.Now

        ' 1️⃣ Vérifier si le bar a déjà un abonnement actif
        Dim cmdGet As New SQLiteCommand("
        SELECT date_fin, jours_restant
        FROM abonnement
        WHERE idbar = @idbar AND is_deleted = 0
    ", CommandClass_.con)
        cmdGet.Parameters.AddWithValue("@idbar", idbar)

        Dim r = cmdGet.ExecuteReader()

        If r.Read() Then

            ' --- CAS 1 : abonnement déjà existant → réabonnement pur ---
            Dim dateFinActuelle As DateTime = r.GetDateTime(0)
            Dim joursRestantsActuels As Integer = r.GetInt32(1)
            r.Close()

            Dim nouvelleDateFin As DateTime
            Dim nouveauxJoursRestants As Integer

            ' Same rule as RenouvelerAbonnement: a running subscription keeps its leftover days
            ' and extends its end date, while an expired one restarts from now with only the added
            ' days.
            If dateFinActuelle >= aujourdHui Then
                ' Prolongation
                nouvelleDateFin = dateFinActuelle.AddDays(totalJoursAjoutes)
                nouveauxJoursRestants = joursRestantsActuels + totalJoursAjoutes

            Else
                ' Réabonnement après expiration
                nouvelleDateFin = aujourdHui.AddDays(totalJoursAjoutes)
                nouveauxJoursRestants = totalJoursAjoutes
            End If

            ' Unlike RenouvelerAbonnement, this also overwrites the type, the unit and the unit
            ' count with the new purchase, and it sets synced to 1. AbonnementDirect calls this
            ' method only after the server has accepted the request.
            Dim cmdUpd As New SQLiteCommand("
            UPDATE abonnement SET
                idabon = @idabon,
                type_abon = @type,
                duree_unite = @u,
                unite = @unite,
                duree_jours_total = duree_jours_total + @ajout,
                jours_restant = @restant,
                date_fin = @fin,
                abonnement_active = 0,
                updated_at = @upd,
                synced=1
            WHERE idbar = @idbar
        ", CommandClass_.con)

            cmdUpd.Parameters.AddWithValue("@idabon", idabon)
            cmdUpd.Parameters.AddWithValue("@type", typeAbon)
            cmdUpd.Parameters.AddWithValue("@u", dureeUnite)
            cmdUpd.Parameters.AddWithValue("@unite", unite)
            cmdUpd.Parameters.AddWithValue("@ajout", totalJoursAjoutes)
            cmdUpd.Parameters.AddWithValue("@restant", nouveauxJoursRestants)
            cmdUpd.Parameters.AddWithValue("@fin", nouvelleDateFin)
            cmdUpd.Parameters.AddWithValue("@upd", aujourdHui)
            cmdUpd.Parameters.AddWithValue("@idbar", idbar)
            cmdUpd.ExecuteNonQuery()

            CommandClass_.con.Close()
            MsgBox("Renouvellement effectué avec succès.", vbInformation)
            ' Returning here skips the insert path below.
            Return
        End If

        ' --- CAS 2 : c’est un nouvel abonnement (première activation) ---
        r.Close()

        Dim dCreation As DateTime = DateTime.Now
        Dim dFin As DateTime = dCreation.AddDays(totalJoursAjoutes)

        ' The synced column is left out of this INSERT, so its value comes from the table's
        ' default. The row starts inactive, with jours_restant equal to the whole duration.
        Dim cmdIns As New SQLiteCommand("
        INSERT INTO abonnement (
            idbar, idabon, type_abon, duree_unite, unite,
            duree_jours_total, jours_consomme, jours_restant,
            date_creation, date_fin, abonnement_active, updated_at, is_deleted
        ) VALUES (
            @idbar, @idabon, @type, @duree, @unite,
            @total, 0, @total,
            @creation, @fin, 0, @upd, 0
        )
    ", CommandClass_.con)

        cmdIns.Parameters.AddWithValue("@idbar", idbar)
        cmdIns.Parameters.AddWithValue("@idabon", idabon)
        cmdIns.Parameters.AddWithValue("@type", typeAbon)
        cmdIns.Parameters.AddWithValue("@duree", dureeUnite)
        cmdIns.Parameters.AddWithValue("@unite", unite)
        cmdIns.Parameters.AddWithValue("@total", totalJoursAjoutes)
        cmdIns.Parameters.AddWithValue("@creation", dCreation)
        cmdIns.Parameters.AddWithValue("@fin", dFin)
        cmdIns.Parameters.AddWithValue("@upd", aujourdHui)
        cmdIns.ExecuteNonQuery()

        CommandClass_.con.Close()
        MsgBox("Nouvel abonnement créé avec succès.", vbInformation)

    End Sub

    ' ============================================================
    ' 🔹 FONCTION PRINCIPALE : Abonnement direct Programme → Serveur
    ' ============================================================
    ' ============================================================
    ' 1. ABONNEMENT DIRECT (envoi PHP → sync ensuite)
    ' ============================================================
    Public Sub AbonnementDirect(idbar As String, idabon As String, typeAbon As String, dureeUnite As Integer, unite As String)
        ' Every failure ends in the single connection-error message below. This includes a timeout
        ' and exceptions thrown by the email call or by the local update.
        Try
            ' Préparer payload avec durée en jours
            Dim joursAjout As Integer = ConvertirEnJours(unite, dureeUnite)

            ' jours_ajout carries the day count that has already been converted, so the server
            ' gets both the raw unit and the days. For example, 2 "an" sends duree_unite 2 and
            ' jours_ajout 730.
            Dim payload As New Dictionary(Of String, Object) From {
            {"idbar", idbar},
            {"idabon", idabon},
            {"type_abon", typeAbon},
            {"duree_unite", dureeUnite},
            {"unite", unite},
            {"jours_ajout", joursAjout}
            }

            Using client As HttpClient = CreateClient()
                ' No separator is inserted, so the PortailUrl setting has to end with the slash
                ' that precedes the script name.
                Dim url As String = $"{My.Settings.PortailUrl}api_v3.php"

                Dim jsonReq As String = Newtonsoft.Json.JsonConvert.SerializeObject(payload)
                Dim content As New StringContent(jsonReq, Encoding.UTF8, "application/json")

                ' Result blocks the calling thread until the request completes or the 30-second
                ' client timeout expires. A timeout surfaces as an exception handled by the Catch.
                Dim response = client.PostAsync(url, content).Result
                Dim responseText As String = response.Content.ReadAsStringAsync().Result

                If response.IsSuccessStatusCode Then
                    ' On success the response is logged and an email with idabon as the activation
                    ' code goes to the address in Form1.txtEmail_Ab. Only then is the local row
                    ' inserted or renewed through InsererOuRenouveler. On a failed status the
                    ' local database is left untouched.
                    SynchronisationManager.LogToFile($"📤 ABONNEMENT DIRECT OK | {responseText}")
                    ' Envoi Notification de renouvellement au client
                    VonageMultiChannelVB.EnvoyerEmail_Abonnement(Form1.txtEmail_Ab.Text, "REABONNEMENT", "Cher abonné ! " & vbNewLine &
                                                                 "Merci d'avoir souscrit à votre abonnement " & typeAbon & " de " & dureeUnite & " " & unite & "." & vbNewLine &
                                "Voici votre code pour le réactiver : " & idabon)

                    ' MAJ locale
                    InsererOuRenouveler(idbar, idabon, typeAbon, dureeUnite, unite)

                Else
                    SynchronisationManager.LogToFile($"❌ ABONNEMENT DIRECT FAIL | {responseText}")
                    MessageBox.Show("Erreur de synchronisation d'abonnement au serveur.",
                                "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End Using

        Catch ex As Exception
            MessageBox.Show("Erreur de connexion : " & ex.Message)
        End Try
    End Sub

    Private Function CreateClient() As HttpClient
        ' A new client is created for each request, and the callers dispose it through Using. The
        ' API key header is attached to every request sent with it.
        Dim cl = New HttpClient() With {.Timeout = TimeSpan.FromSeconds(30)}
        cl.DefaultRequestHeaders.Clear()
        cl.DefaultRequestHeaders.Add("X-API-KEY", ApiHelper.ApiKey)
        Return cl
    End Function

    ' =========================================================================
    '   5️⃣ ACTIVATION PAR CODE SERVEUR
    '   Après avoir reçu le code = idabon + code, le client le saisit.
    '   Ici on vérifie d’abord que le code inséré correspond à l’idabon stocké
    '   dans la BDD locale. Si oui, alors = abonnement confirmé comme activé.
    ' =========================================================================
    Public Function ActiverAbonnement(idbar As String, code As String) As Boolean

        cc.Connect()

        Dim idAbonLocal As String = ""

        ' Chercher l’abonnement existant pour cette station
        Using cmd As New SQLiteCommand("
            SELECT idabon FROM abonnement
            WHERE idbar = @idbar AND is_deleted = 0
        ", CommandClass_.con)

            cmd.Parameters.AddWithValue("@idbar", idbar)
            ' Only the first non-deleted row is checked. When there is no row the method returns
            ' False with no message, after closing the connection.
            Dim r = cmd.ExecuteReader()

            If Not r.Read() Then
                r.Close()
                CommandClass_.con.Close()
                Return False
            End If

            ' The stored idabon is the code sent by email in AbonnementDirect, and GetString needs
            ' it to hold text. The comparison below trims both sides but is case-sensitive, so "
            ' AB12 " matches "AB12" while "ab12" does not.
            idAbonLocal = r.GetString(0)
            r.Close()
        End Using

        ' Comparaison du code avec la BDD
        If idAbonLocal.Trim() <> code.Trim() Then
            CommandClass_.con.Close()
            Return False
        End If

        ' MAJ activation
        Using cmd2 As New SQLiteCommand("
            UPDATE abonnement
            SET abonnement_active = 1,
                date_activation = @now,
                updated_at = @now,
                synced=0
            WHERE idbar = @idbar
        ", CommandClass_.con)

            ' Setting abonnement_active to 1 is what lets MettreAJourConsommation count days
            ' again. date_activation and updated_at receive the same timestamp, and synced 0 marks
            ' the row for upload.
            cmd2.Parameters.AddWithValue("@idbar", idbar)
            cmd2.Parameters.AddWithValue("@now", DateTime.Now)
            cmd2.ExecuteNonQuery()
        End Using

        CommandClass_.con.Close()
        Return True
    End Function

    ' =========================================================================
    '   6️⃣ DÉCOMPTE AUTOMATIQUE JOUR PAR JOUR
    '
    '   - Chaque jour écoulé depuis la date de création = +1 jour consommé.
    '   - Lorsque jours_consommés dépasse duree_total → on met 0.
    '   - OK fonctionne hors-ligne
    ' =========================================================================
    Public Function MettreAJourConsommation(idbar As String) As Boolean

        cc.Connect()

        ' --- Récupération des infos depuis la table abonnement ---
        Dim dateCreation As DateTime
        Dim dateFin As DateTime
        Dim dureeTotal As Integer
        Dim activeFlag As Integer

        ' ORDER BY idabon DESC LIMIT 1 picks a single row even if the bar has several non-deleted
        ' rows. With text codes the choice follows code order.
        Using sel As New SQLiteCommand("
            SELECT date_creation, date_fin, duree_jours_total, abonnement_active
            FROM abonnement
            WHERE idbar = @idbar AND is_deleted = 0
            ORDER BY idabon DESC LIMIT 1
        ", CommandClass_.con)

            sel.Parameters.AddWithValue("@idbar", idbar)
            Dim rd = sel.ExecuteReader()

            If Not rd.Read() Then
                rd.Close()
                CommandClass_.con.Close()
                ' When no row exists, the message is shown only after the connection is closed,
                ' and the method returns False without writing anything.
                MessageBox.Show("Aucun abonnement trouvé.", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            dateCreation = rd.GetDateTime(0)
            dateFin = rd.GetDateTime(1)
            dureeTotal = rd.GetInt32(2)
            activeFlag = rd.GetInt32(3)
            rd.Close()
        End Using

        ' --- Vérifie si l'abonnement est activé ---
        If activeFlag = 0 Then
            ' An inactive row stops here without any change to its counters. Every insert or
            ' renewal in this class leaves the row in this state until its code is entered.
            MessageBox.Show("⚠ Votre abonnement n'est pas encore activé.
Veuillez cliquer sur 'Se réabonner' pour inserer votre code de réabonnement réçu.",
            "Activation requise",
            MessageBoxButtons.OK,
            MessageBoxIcon.Warning)

            CommandClass_.con.Close()
            Return False
        End If

        ' --- Calcul consommation ---
        Dim joursConsommes As Integer
        Dim joursRestants As Integer

        ' Consumption counts whole calendar days since date_creation, ignoring the time of day,
        ' and is never negative. Example: created 45 days ago with duree_jours_total 60 (30 days
        ' first plus a 30-day renewal) gives 45 days consumed and 15 remaining.
        joursConsommes = CInt(DateDiff(DateInterval.Day, dateCreation.Date, DateTime.Now.Date))
        If joursConsommes < 0 Then joursConsommes = 0

        joursRestants = dureeTotal - joursConsommes
        If joursRestants < 0 Then joursRestants = 0

        ' --- Si expiré → remise à zero ---
        If DateTime.Now.Date >= dateFin.Date Or joursRestants = 0 Then
            ' Both the date and the counter are checked because they can disagree. After a renewal
            ' from expiry, date_fin restarts from the renewal day while consumption still counts
            ' from date_creation. Reaching either limit writes 0 remaining and returns False.
            MettreAJourAbonnementFinal(idbar, joursConsommes, 0)
            MessageBox.Show("Votre abonnement est epuisé.
Veuillez renouveler pour continuer.",
            "Abonnement epuisé",
            MessageBoxButtons.OK,
            MessageBoxIcon.Error)
            ' The connection is closed here because MettreAJourAbonnementFinal runs on it and
            ' leaves it open.
            CommandClass_.con.Close()
            Return False
        End If

        ' --- Avertissement < 10 jours ---
        If joursRestants <= 10 Then
            ' The warning covers 1 to 10 days left. The method still saves the counters and
            ' returns True.
            MessageBox.Show("⚠ Il vous reste seulement : " & joursRestants & " jours.", "Avertissement", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

        ' --- Mise à jour en base ---
        MettreAJourAbonnementFinal(idbar, joursConsommes, joursRestants)
        CommandClass_.con.Close()
        Return True

    End Function

    ''' <summary>
    ''' Runs on the connection the caller has already opened and leaves it open. It writes to every
    ''' non-deleted row of the bar, sets updated_at to now and marks the rows synced 0.
    ''' </summary>
    Private Sub MettreAJourAbonnementFinal(idbar As String, joursConsomme As Integer, joursRestant As Integer)
        Using cmd As New SQLiteCommand("
            UPDATE abonnement 
            SET jours_consomme = @c,
                jours_restant = @r,
                updated_at = @u,
                synced=0
            WHERE idbar = @idbar AND is_deleted = 0
        ", CommandClass_.con)

            cmd.Parameters.AddWithValue("@c", joursConsomme)
            cmd.Parameters.AddWithValue("@r", joursRestant)
            cmd.Parameters.AddWithValue("@u", DateTime.Now)
            cmd.Parameters.AddWithValue("@idbar", idbar)

            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' =========================================================================
    '   7️⃣ MISE À JOUR VISUELLE DES BARRES DE PROGRESSION (BELLES)
    '
    '   Cette fonction :
    '      - récupère duree_total + jours_restant
    '      - calcule le pourcentage de temps restant (Guna ProgressBars)
    ' =========================================================================
    Public Sub MettreAJourProgressBar(progress As Guna.UI2.WinForms.Guna2CircleProgressBar, idbar As String)
        cc.Connect()
        Dim dureeTotal As Integer = 0
        Dim joursRestants As Integer = 0

        Using sel As New SQLiteCommand("
            SELECT duree_jours_total, jours_restant
            FROM abonnement
            WHERE idbar = @idbar AND is_deleted = 0
        ", CommandClass_.con)

            sel.Parameters.AddWithValue("@idbar", idbar)
            Dim rd = sel.ExecuteReader()

            ' When there is no row, both values stay 0, and the check below turns that into an
            ' empty gauge.
            If rd.Read() Then
                dureeTotal = rd.GetInt32(0)
                joursRestants = rd.GetInt32(1)
            End If

            rd.Close()
        End Using
        CommandClass_.con.Close()

        ' Guards the division below against a total of zero or less.
        If dureeTotal <= 0 Then
            progress.Value = 0
            Return
        End If

        ' Calcul de la valeur idéale pour L'affichage graphique
        Dim valeurGauge As Integer = CInt((joursRestants / dureeTotal) * 100)

        ' The result is clamped to the range 0 to 100 before it is assigned, whatever the stored
        ' counters hold.
        If valeurGauge < 0 Then valeurGauge = 0
        If valeurGauge > 100 Then valeurGauge = 100

        progress.Value = valeurGauge

    End Sub

    ' ============================================================
    '   8️⃣  Vérification de l'utilisateur + activation locale
    '       Retrouve la station de l'utilisateur dans la base locale
    '       puis active l’abonnement localement
    ' ============================================================
    Public Function VerifierUtilisateurEtActiver(email As String, password As String, codeRecu As String) As Boolean
        Try
            cc.Connect()

            Dim idbarTrouve As String = ""
            ' The user is matched on email_ and password_ exactly as given, among non-deleted
            ' users. Only the idbar of the first match is used.
            Using cmdUser As New SQLiteCommand("
            SELECT idbar 
            FROM utilisateur
            WHERE email_ = @e AND password_ = @p AND is_deleted = 0
        ", CommandClass_.con)

                cmdUser.Parameters.AddWithValue("@e", email)
                cmdUser.Parameters.AddWithValue("@p", password)

                Dim rdUser As SQLiteDataReader = cmdUser.ExecuteReader()

                If Not rdUser.Read() Then
                    rdUser.Close()
                    CommandClass_.con.Close()
                    MessageBox.Show("Email ou mot de passe incorrect.", "Erreur de connexion", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                idbarTrouve = rdUser("idbar").ToString()
                rdUser.Close()
            End Using

            ' The connection is closed before ActiverAbonnement, which connects again and supplies
            ' the result. A wrong code returns False with no message.
            CommandClass_.con.Close()

            ' Étape 3 : activation locale dans on vérifie le code entré avec l'IdAbon de la base de donnée
            Return ActiverAbonnement(idbarTrouve, codeRecu)

        Catch ex As Exception
            ' Exceptions raised inside ActiverAbonnement also land here, because it is called
            ' within the Try.
            MessageBox.Show("Erreur : " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Performs the same lookup, trimmed comparison and activation as ActiverAbonnement. The
    ''' difference is that it marks the row synced 1, and VerifierEtActiverDirect calls it only
    ''' after the server has validated the activation.
    ''' </summary>
    Private Function ActiverAbonnementLocal(idbar As String, code As String)
        cc.Connect()

        Dim idAbonLocal As String = ""

        Using cmd As New SQLiteCommand("
            SELECT idabon FROM abonnement
            WHERE idbar = @idbar AND is_deleted = 0
        ", CommandClass_.con)
            cmd.Parameters.AddWithValue("@idbar", idbar)
            Dim rd = cmd.ExecuteReader()

            If Not rd.Read() Then
                rd.Close()
                CommandClass_.con.Close()
                Return False
            End If

            idAbonLocal = rd.GetString(0)
            rd.Close()
        End Using

        If idAbonLocal.Trim() <> code.Trim() Then
            CommandClass_.con.Close()
            Return False
        End If

        Using cmd2 As New SQLiteCommand("
            UPDATE abonnement
            SET abonnement_active = 1,
                date_activation = @now,
                updated_at = @now,
                synced=1
            WHERE idbar = @idbar
        ", CommandClass_.con)

            cmd2.Parameters.AddWithValue("@idbar", idbar)
            cmd2.Parameters.AddWithValue("@now", DateTime.Now)
            cmd2.ExecuteNonQuery()
        End Using

        CommandClass_.con.Close()
        Return True
    End Function

    ''' <summary>
    ''' The email, password and code are checked by the server first. Local activation happens only
    ''' when the server confirms, and the idbar to activate comes from the server's reply.
    ''' </summary>
    Public Async Function VerifierEtActiverDirect(email As String, password As String, codeRecu As String) As Task(Of Boolean)
        Try
            Dim payload As New Dictionary(Of String, Object) From {
            {"email", email},
            {"password", password},
            {"code", codeRecu}
        }

            Using client As HttpClient = CreateClient()
                Dim url As String = $"{My.Settings.PortailUrl}sync_activation.php"
                Dim jsonReq As String = Newtonsoft.Json.JsonConvert.SerializeObject(payload)
                Dim content As New StringContent(jsonReq, Encoding.UTF8, "application/json")

                ' The call is awaited, so unlike AbonnementDirect it does not block the caller's
                ' thread while the request runs.
                Dim response = Await client.PostAsync(url, content)
                Dim responseText As String = Await response.Content.ReadAsStringAsync()
                ' The body must be a JSON object. Anything else throws, and the Catch reports it
                ' as a connection error.
                Dim result = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Dictionary(Of String, Object))(responseText)

                ' Newtonsoft reads a JSON true as a Boolean whose ToString is "True", so only a
                ' boolean true counts as success. A missing success or idbar key throws
                ' KeyNotFoundException and ends in the Catch.
                If response.IsSuccessStatusCode AndAlso result("success").ToString() = "True" Then
                    ' Le serveur a validé → on active localement
                    Dim idbarVal As String = result("idbar").ToString()
                    ActiverAbonnementLocal(idbarVal, codeRecu)
                    MessageBox.Show("Activation réussie sur le serveur !", "Succès", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return True
                Else
                    ' On a failed status or a false success flag, the server's error text is shown
                    ' when the reply contains one.
                    Dim msg As String = If(result.ContainsKey("error"), result("error").ToString(), "Erreur inconnue")
                    MessageBox.Show("Échec de l'activation : " & msg, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show("Erreur de connexion au serveur : " & ex.Message)
            Return False
        End Try
    End Function

End Class
