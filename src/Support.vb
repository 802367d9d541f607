Imports System.Net
Imports System.Net.Mail

Public Class Support
    ''' <summary>
    ''' Sends the message to the support address through the program's mail server, the way
    ''' Handler_Of_App_errors.Senden sends a report.
    ''' </summary>
    Private Sub Senden_Click(sender As Object, e As EventArgs) Handles Senden.Click
        ' In VB an empty string equals Nothing, so this catches blank fields; a field holding only
        ' spaces still passes.
        If Nachrichtentext.Text = Nothing Or Antwortadresse.Text = Nothing Then
            MsgBox("Bitte fülle alle Felder aus!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Try
            Dim Nachricht = New MailMessage()
            Nachricht.From = New MailAddress(Infos.SMTPMail)
            Nachricht.To.Add("support@reports.example")
            ' A malformed reply address throws here and lands in the Catch, so nothing is sent and
            ' the form stays open.
            Nachricht.ReplyToList.Add(Antwortadresse.Text)
            Nachricht.Subject = "Support-KeyManager"
            ' The reply address is also written at the top of the body, so it shows in the message
            ' text itself.
            Nachricht.Body = "Antwort an: " & Antwortadresse.Text & vbCrLf & vbCrLf & Nachrichtentext.Text
            Dim SMTP = New SmtpClient(Infos.SMTPServer)
            SMTP.Port = Infos.SMTPPort
            SMTP.Credentials = New NetworkCredential(Infos.SMTPMail, Infos.SMTPPasswort)
            SMTP.EnableSsl = True
            SMTP.Send(Nachricht)
            MsgBox("Ihre Nachricht wurde an den Support versendet!", MsgBoxStyle.Information)
            ' Reached only after Send returned; on any failure the form stays open with the typed
            ' text kept for another try.
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Bei der Datenweiterleitung trat der Fehler '" & ex.Message & "' auf! Bitte Probiere es später erneut", "Support anfordern", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
