' Shows an error report in a form, lets the user add files to it, and mails the report with those
' files over SMTP. showerror builds the report text into a field and displays it, and Senden later
' reads that field and the attachment list, so showerror must run before sending or the mail
' carries no report. Attachments build up over repeated file picks for as long as the form is
' open. Two other buttons close the form with Ignore or Cancel as its dialog result.
Imports System.Net
Imports System.Net.Mail
Imports System.Threading

Public Class Handler_Of_App_errors
    Dim Fehlerbericht As String
    ''' <summary>
    ''' Paths gathered by Button3 are never removed or checked for repeats, so a file picked twice
    ''' is attached twice.
    ''' </summary>
    Dim anhänge As New List(Of String)
    Private Sub Handler_Of_App_errors_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Public Sub showerror(Beschreibung As String, Moduletarget As String, Source As String, Ausnahme As String)

        ' Order is description, source, module, exception, then an apology line; Bericht1 shows
        ' the same string that Senden mails.
        Fehlerbericht = "Fehler Beschreibung: " & Beschreibung & vbCrLf & vbCrLf & "Fehler aufgetreten in: " & Source & vbCrLf & "Fehler in Modul: " & Moduletarget & vbCrLf & "Fehler exeption: " & Ausnahme & vbCrLf & vbCrLf & "Der Entwickler entschuldigt sich für alle unanehmlichkeiten"
        Bericht1.Text = Fehlerbericht
    End Sub

    Private Sub Handler_Of_App_errors_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The form stays disabled while the synchronous send runs, so the report cannot go out
        ' twice. Senden enables it again: after a failure, and before it closes on success, as
        ' Mono's Form ignores a close while it is disabled.
        Me.Enabled = False
        Senden()
    End Sub
    Public Sub Senden()
        Try
            ' Disposing the message also disposes its attachments, which releases the attached
            ' files once the send is done or has failed.
            Using Nachricht = New MailMessage()
                Nachricht.From = New MailAddress(Infos.SMTPMail)
                Nachricht.To.Add("support@reports.example")

                Nachricht.Subject = "Fehlerbericht-KeyManager"


                Nachricht.Body = Date.Today & " Ein neuer Fehlerbericht wurde erstellt: " & Fehlerbericht
                For Each anhang In anhänge
                    ' A path that no longer exists makes Attachment throw, which goes to the Catch
                    ' below, and nothing is sent.
                    Nachricht.Attachments.Add(New Attachment(anhang))
                Next

                Thread.Sleep(200)
                Using SMTP = New SmtpClient(Infos.SMTPServer)
                    ' Server, port, sender address and password all come from Infos, and SSL is
                    ' turned on for every send.
                    SMTP.Port = Infos.SMTPPort
                    SMTP.Credentials = New NetworkCredential(Infos.SMTPMail, Infos.SMTPPasswort)
                    SMTP.EnableSsl = True
                    SMTP.Send(Nachricht)
                End Using
            End Using
            MsgBox("Der Fehlerbericht wurde versendet! Wir danken ihnen dass sie uns dabei unterstützen das Programm weiter zu verbessern. Sollten die Probleme weiterhin bestehen kontaktieren sie bitte den Support ", MsgBoxStyle.Information, vbNullString)
            Me.Enabled = True
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Bei der Datenweiterleitung trat der Fehler '" & ex.Message & "' auf! Bitte Probiere es später erneut", "Support anfordern", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Enabled = True
        End Try
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim Dialog As New OpenFileDialog
        Dialog.Title = "Wähle einen oder mehrere Screenhots oder Logs aus"
        Dialog.Multiselect = True
        If Dialog.ShowDialog = DialogResult.OK Then
            For Each Datei As String In Dialog.FileNames
                anhänge.Add(Datei)
            Next
        End If
        ' Filled item by item: a ListBox with SelectionMode None takes no DataSource under Mono.
        ListBox1.Items.Clear()
        ListBox1.Items.AddRange(anhänge.ToArray)
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' A caller using ShowDialog gets Ignore from this button and Cancel from Button5.
        Me.DialogResult = DialogResult.Ignore
        Me.Close()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
