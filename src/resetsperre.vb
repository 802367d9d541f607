Imports System.Net.Mail
Imports System.IO
Module resetsperre
    Public Sub load_token(User As String)
        ' The setting is read for HS.AktUser.Text, not for the User argument.
        If Settings.Read_Setting(5, HS.AktUser.Text) = False Then
            MsgBox("Für diesen Account werden keine Admintokens akzeptiert! ", vbExclamation)
        Else
            Dim Speicherort As New OpenFileDialog
            Speicherort.Multiselect = False
            Speicherort.Title = "Token auswählen"
            Speicherort.ShowDialog()
            ' Cancelling leaves FileName as "", which VB treats as equal to Nothing, so nothing
            ' happens.
            If Not Speicherort.FileName = Nothing Then
                If (Not resetkey(Speicherort.FileName, User)) Then MsgBox("Dieser Token ist nicht richtig! Benutze einen gültigen Token! ", vbCritical)
            End If
        End If
    End Sub
    ''' <summary>
    ''' A token is valid when its Client value equals the MD5 of the user name and its Aussteller
    ''' value equals the MD5 of "Admin". Any exception yields False, which the caller reports as an
    ''' invalid token.
    ''' </summary>
    Private Function resetkey(File As String, User As String) As Boolean
        Try
            If Not IO.Path.GetExtension(File) = ".INI" Then Return False
            Dim Wert As New System.Text.StringBuilder(1024)
            INIRead.Lesen("Client", "Wert", "", Wert, Wert.Capacity, File)
            Dim Client As String = Wert.ToString
            Wert.Clear()
            INIRead.Lesen("Aussteller", "Wert", "", Wert, Wert.Capacity, File)
            Dim Aussteller As String = Wert.ToString
            Wert.Clear()
            Dim Client_Hash As String = GetMD5FromString(User)
            Dim Admin_Hash As String = GetMD5FromString("Admin")
            If Client = Client_Hash And Aussteller = Admin_Hash Then
                ' Unlocking runs the user's .RUN file before the token is marked used.
                Runfile(Get_Save_Path(User) & ".RUN")
                ' Overwriting Aussteller with another hash makes this token fail the Admin check
                ' on any later use.
                INIsave.WritePrivateProfileString("Aussteller", "Wert", GetMD5FromString("Verbraucht"), File)
                MsgBox("Account wurde entsperrt!", vbInformation)
                Edit_Account(User)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Sub resetpw(benutzer As String)
        Try
            Dim Frage_und_Antwort As String() = get_SFrage_and_Antwort(benutzer) 'Index 0 = frage, Index1 = antwort
            ' The entered answer is hashed with MD5 before it is compared, so the stored answer
            ' must also be an MD5 hash.
            Dim Antwort As String = GetMD5FromString(InputBox(Frage_und_Antwort(0)))
            If Not Antwort = Frage_und_Antwort(1) Then
                MsgBox("Zugriff verweigert, Antwort stimmt nicht überein!", vbCritical)
                Exit Sub
            End If
            ' The new 12-character password is mailed first. Set_Passwort runs only after Send
            ' succeeds, so a mail failure keeps the old password.
            Dim Neues_Passwort As String = RandomString(12)
            Using MI As New MailMessage
                MI.From = New MailAddress(SMTPMail) 'Absender
                MI.To.Add(Get_Email(benutzer)) 'Empfänger
                MI.Subject = "Passwort Zurücksetzen -KeyManager"
                MI.Body = "Ihr Passwort für den Benutzer: " & benutzer & " wurde am " & Now.ToShortDateString & " um " & Now.ToShortTimeString & " zurückgesetzt! Ihr neues Passwort lautet: " & Neues_Passwort & vbNewLine & "Diese Email wurde automatisch versendet! Bitte antworten sie nicht auf diese Email"
                Threading.Thread.Sleep(200)
                Using SMTP As New SmtpClient(SMTPServer)
                    SMTP.Port = SMTPPort
                    SMTP.Credentials = New System.Net.NetworkCredential(SMTPMail, SMTPPasswort)
                    ' The connection to SMTPServer on SMTPPort is made with SSL turned on.
                    SMTP.EnableSsl = True
                    SMTP.Send(MI)
                End Using
            End Using
            Set_Passwort(benutzer, Neues_Passwort)
            ' When setting 3 is on and the login check fails, the account is unlocked through its
            ' .RUN file.
            If Settings.Read_Setting(3, benutzer) = True Then
                If Login.IS_Possible_to_open(benutzer) = False Then
                    Runfile(Get_Save_Path(benutzer) & ".RUN")
                    MsgBox("Account wurde entsperrt!", vbInformation)
                End If
            End If
            MsgBox("Passwort wurde geändert! Das neue Passwort finden sie in ihrem Email-Postfach", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Bei der Datenweiterleitung trat der Fehler '" & ex.Message & "' auf! Bitte Probiere es später erneut", vbCritical)
            Exit Sub
        End Try
    End Sub
    Public Sub updatepw(benutzer As String)
        ' A failed login check stops the change before any input is taken.
        If Not HS.Try_Login() Then Exit Sub
        Try
            Dim Passwort As String = InputBox("Wie lautet ihr neues Passwort?", "Update Passwort")
            ' An empty entry or a cancelled box gives "", which counts as Nothing and aborts.
            If Passwort = Nothing Then Exit Sub
            ' The password is saved before the mail is sent. If sending fails, the new password
            ' still stays in force and only the mail error is shown.
            Set_Passwort(benutzer, Passwort)
            Using MI As New MailMessage
                MI.From = New MailAddress(SMTPMail) 'Absender
                MI.To.Add(Get_Email(benutzer)) 'Empfänger
                MI.Subject = "Passwort Aktualisiert -KeyManager"
                MI.Body = "Ihr Passwort für den Benutzer: " & benutzer & " wurde am " & Now.ToShortDateString & " um " & Now.ToShortTimeString & " geändert!" & vbNewLine & "Diese Email wurde automatisch versendet! Bitte antworten sie nicht auf diese Email"
                Threading.Thread.Sleep(200)
                Using SMTP As New SmtpClient(SMTPServer)
                    SMTP.Port = SMTPPort
                    SMTP.Credentials = New System.Net.NetworkCredential(SMTPMail, SMTPPasswort)
                    SMTP.EnableSsl = True
                    SMTP.Send(MI)
                End Using
            End Using
            MsgBox("Passwort wurde geändert!", vbInformation)
        Catch ex As Exception
            MsgBox("Bei der Datenweiterleitung per Email trat der Fehler '" & ex.Message & "' auf! Bitte Probiere es später erneut", vbCritical)
            Exit Sub
        End Try
    End Sub
End Module
