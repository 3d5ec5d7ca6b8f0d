' Sends notifications over three channels: email through an SMTP server configured from
' application settings, and WhatsApp or SMS through Vonage's HTTP APIs using key/secret Basic
' authentication. The email methods build a new SmtpClient and MailMessage on each call and report
' failures in a message box instead of rethrowing. The two async functions each create their own
' HttpClient, post a JSON body and write the raw response text to the console without checking the
' status code. A plain VoteItem data class sits alongside the module.
Imports System.Net
Imports System.Net.Mail
Imports System.Net.Http
Imports System.Text
Imports System.Threading.Tasks
Imports Newtonsoft.Json

Module VonageMultiChannelVB

    ' --- Variables de configuration Vonage / SMTP ---
    Private apiKey As String = "YOUR_VONAGE_API_KEY"
    Private apiSecret As String = "YOUR_VONAGE_API_SECRET"
    Private vonageNumber As String = "+15555550100"
    ''' <summary>
    ''' The SMTP fields are read from My.Settings once, when the module initializes, so settings
    ''' changed later at runtime are not seen here.
    ''' </summary>
    Private emailFrom As String = My.Settings.EmailFrom
    Private emailFromName As String = "Mon BarreauApp"
    Private smtpHost As String = My.Settings.SmtpHost
    Private smtpPort As Integer = My.Settings.SmtpPort
    Private smtpUser As String = My.Settings.SmtpUser
    Private smtpPass As String = My.Settings.SmtpPass

    ' --- ENVOI EMAIL ---
    Public Sub EnvoyerEmail(toEmail As String, subject As String, body As String)
        Try
            ' With EnableSsl set, the server on smtpPort must accept TLS, or Send fails and the
            ' error ends up in the Catch block.
            Dim smtpClient As New SmtpClient(smtpHost) With {
            .Port = smtpPort,
            .EnableSsl = True,
            .Credentials = New NetworkCredential(smtpUser, smtpPass)
        }

            Dim mail As New MailMessage() With {
            .From = New MailAddress(emailFrom, emailFromName),
            .Subject = subject,
            .Body = body,
            .IsBodyHtml = False
        }
            ' An empty or malformed address throws here, inside the Try, so it is reported through
            ' the same error box as a send failure.
            mail.To.Add(toEmail)

            smtpClient.Send(mail)
        Catch ex As Exception
            MessageBox.Show("Erreur Email à " & toEmail & " : " & ex.Message, "Erreur SMTP", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub EnvoyerEmail_Abonnement(toEmail As String, subject As String, body As String)
        Try
            Dim smtpClient As New SmtpClient(smtpHost) With {
            .Port = smtpPort,
            .EnableSsl = True,
            .Credentials = New NetworkCredential(smtpUser, smtpPass)
        }

            Dim mail As New MailMessage() With {
            .From = New MailAddress(emailFrom, emailFromName),
            .Subject = subject,
            .Body = body,
            .IsBodyHtml = False
        }
            mail.To.Add(toEmail)

            smtpClient.Send(mail)
            ' This success box is the only difference from EnvoyerEmail, and it appears only if
            ' Send returned without an exception.
            MessageBox.Show("Abonnement envoyé à l'adresse E-mail : " & toEmail, "Succès", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Erreur  d'envoie E-mail à " & toEmail & " : " & ex.Message, "Erreur SMTP", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ' --- ENVOI WHATSAPP ---
    Public Async Function EnvoyerWhatsApp(toNumber As String, message As String) As Task
        Using client As New HttpClient()
            ' Key and secret are joined with a colon, UTF-8 encoded, then Base64 encoded; for
            ' example key "k" and secret "s" give "k:s", which becomes "azpz".
            Dim auth = Convert.ToBase64String(Encoding.UTF8.GetBytes($"{apiKey}:{apiSecret}"))
            client.DefaultRequestHeaders.Add("Authorization", "Basic " & auth)

            Dim json = JsonConvert.SerializeObject(New With {
                .[from] = vonageNumber,
                .[to] = toNumber,
                .channel = "whatsapp",
                .message = New With {.content = New With {.type = "text", .text = message}}
            })

            ' A non-success HTTP status does not throw; only transport errors do, and with no Try
            ' they propagate to the awaiting caller.
            Dim response = Await client.PostAsync("https://api.nexmo.com/v1/messages", New StringContent(json, Encoding.UTF8, "application/json"))
            Dim result = Await response.Content.ReadAsStringAsync()
            Console.WriteLine("WhatsApp Response: " & result)
        End Using
    End Function

    ' --- ENVOI SMS ---
    Public Async Function EnvoyerSMS(toNumber As String, message As String) As Task
        Using client As New HttpClient()
            Dim auth = Convert.ToBase64String(Encoding.UTF8.GetBytes($"{apiKey}:{apiSecret}"))
            client.DefaultRequestHeaders.Add("Authorization", "Basic " & auth)

            Dim json = JsonConvert.SerializeObject(New With {
                .[from] = vonageNumber,
                .[to] = toNumber,
                .text = message
            })

            Dim response = Await client.PostAsync("https://rest.nexmo.com/sms/json", New StringContent(json, Encoding.UTF8, "application/json"))
            Dim result = Await response.Content.ReadAsStringAsync()
            Console.WriteLine("SMS Response: " & result)
        End Using
    End Function

End Module

''' <summary>
''' Plain property holder with no validation: votes and id start at 0 and the strings at Nothing
''' until set.
''' </summary>
Public Class VoteItem
    Public Property id As Integer
    Public Property nom As String
    Public Property numero As String
    Public Property votes As Integer
    Public Property photo As String
End Class
