''' <summary>
''' Manages local user accounts, each stored as an INI file under Path/Account named after the user.
''' Password and security answer are kept as MD5 hashes, and the other values are passed through
''' Verschlüsseln.Encrypt. Run_Site and Edit_Account fill the shared AddAccount form and show it.
''' Adduser then checks that form, may push changes to the server, and writes the INI, a ".RUN"
''' companion file, default settings and a DB folder. Delete and Sperren act on the same INI and
''' .RUN pair only after HS.Try_Login returns True and the user confirms, and they report server
''' results separately from local ones.
''' </summary>
Module AddUser
    Public Sub Adduser()
        ' All five text fields must be filled. Zahl is not checked here; Run_Site and Edit_Account
        ' fill it from the chosen picture.
        If AddAccount.Benutzernamen.Text = Nothing Or AddAccount.Passwort.Text = Nothing Or AddAccount.SFrage.Text = Nothing Or AddAccount.SAntwort.Text = Nothing Or AddAccount.Email.Text = Nothing Then
            MsgBox("Bitte fülle alle Felder aus!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' An existing INI means the name is taken, and only the user shown in HS.AktUser may edit
        ' it. After the server update the code does not exit, so it falls through and rewrites the
        ' local file below.
        If My.Computer.FileSystem.FileExists(Get_Save_Path(AddAccount.Benutzernamen.Text)) Then

            If HS.AktUser.Text <> AddAccount.Benutzernamen.Text Then
                MsgBox("Sie haben keine Rechte den vorhandenen Eintrag zu Bearbeiten!", MsgBoxStyle.Exclamation)
                Exit Sub
            Else
                If Update_Account(AddAccount.Benutzernamen.Text, Verschlüsseln.GetMD5FromString(AddAccount.Passwort.Text), Verschlüsseln.Encrypt(AddAccount.SFrage.Text), Verschlüsseln.GetMD5FromString(AddAccount.SAntwort.Text), Verschlüsseln.Encrypt(AddAccount.Zahl.Text), Verschlüsseln.Encrypt(AddAccount.Email.Text)) = True Then
                    MsgBox("Server Aktualisiert!", MsgBoxStyle.Information)
                End If
            End If
        End If
        ' Each value sits in its own section under the key "Wert". Password and answer are hashed,
        ' so they can only be compared, not read back.
        Try
            Dim Datei As String = Get_Save_Path(AddAccount.Benutzernamen.Text)
            WritePrivateProfileString("Benutzername", "Wert", Verschlüsseln.Encrypt(AddAccount.Benutzernamen.Text), Datei)
            WritePrivateProfileString("Passwort", "Wert", Verschlüsseln.GetMD5FromString(AddAccount.Passwort.Text), Datei)
            WritePrivateProfileString("SFrage", "Wert", Verschlüsseln.Encrypt(AddAccount.SFrage.Text), Datei)
            WritePrivateProfileString("Santwort", "Wert", Verschlüsseln.GetMD5FromString(AddAccount.SAntwort.Text), Datei)
            WritePrivateProfileString("SBild", "Wert", Verschlüsseln.Encrypt(AddAccount.Zahl.Text), Datei)
            WritePrivateProfileString("Email", "Wert", Verschlüsseln.Encrypt(AddAccount.Email.Text), Datei)
            ' The .RUN file sits beside the INI, e.g. Path/Account/demo.INI.RUN.
            Runfile(Datei & ".RUN")
            Settings.Write_Standard_Ini(AddAccount.Benutzernamen.Text)
            Used_data.Write_Benutzer(AddAccount.Benutzernamen.Text)
            ' The result of Get_User names the per-user folder under Path that receives a DB
            ' subfolder.
            If Not My.Computer.FileSystem.DirectoryExists(Path & "/" & Get_User(AddAccount.Benutzernamen.Text) & "/DB/") Then
                MkDir(Path & "/" & Get_User(AddAccount.Benutzernamen.Text) & "/DB/")
            End If
            MsgBox("Account wurde erstellt! ", MsgBoxStyle.Information)
            HS.HS_Akt()
            AddAccount.Close()
        Catch ex As Exception
            MsgBox("Fehler beim erstellen des Accounts! Fehler: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns two elements: the decrypted question, and the answer exactly as stored. The answer
    ''' is still an MD5 hash, so callers must hash their input before comparing.
    ''' </summary>
    Public Function get_SFrage_and_Antwort(benutzer As String) As Array
        Dim retur As New Text.StringBuilder(1024)
        Dim Datei As String = Get_Save_Path(benutzer)
        Lesen("SFrage", "Wert", "", retur, retur.Capacity, Datei)
        Dim SFrage As String = Decrypt(retur.ToString)
        ' The buffer is reused; clearing it keeps the question text from being prefixed to the
        ' answer.
        retur.Clear()
        Lesen("Santwort", "Wert", "", retur, retur.Capacity, Datei)
        Dim SAntwort As String = retur.ToString
        Return {SFrage, SAntwort}
    End Function
    ''' <summary>
    ''' CreateText overwrites any existing file, so running Adduser again resets the marker to the
    ''' single encrypted "access" line.
    ''' </summary>
    Sub Runfile(ByVal Pfad As String)
        Using sw As IO.StreamWriter = IO.File.CreateText(Pfad)
            sw.WriteLine(Verschlüsseln.Encrypt("access"))
        End Using
    End Sub

    ''' <summary>
    ''' Creates Path/Account on first use as a side effect. For the name "demo" the result is
    ''' Path/Account/demo.INI.
    ''' </summary>
    Public Function Get_Save_Path(ByVal name As String)
        If Not My.Computer.FileSystem.DirectoryExists(Path & "/Account/") Then
            MkDir(Path & "/Account/")
        End If
        Return Path & "/Account/" & name & ".INI"
    End Function
    ''' <summary>
    ''' The local write happens first and is reported even if the server update then returns False.
    ''' </summary>
    Sub Set_Passwort(ByVal Benutzer As String, ByVal newpasswort As String)
        WritePrivateProfileString("Passwort", "Wert", Verschlüsseln.GetMD5FromString(newpasswort), Get_Save_Path(Benutzer))
        MsgBox("Passwort wurde Aktualisiert!", MsgBoxStyle.Information)

        If Update_Passwort(Benutzer, Verschlüsseln.GetMD5FromString(newpasswort)) = True Then
            MsgBox("Server wurde Aktualisiert!", MsgBoxStyle.Information)
        End If
    End Sub
    Sub Run_Site()
        AddAccount.Titel.Text = "Nutzer Anlegen"
        ' Bild(0) is loaded as the picture and Bild(1) goes to Zahl, which Adduser later encrypts
        ' into the SBild key.
        Dim Bild As String() = Get_Random_Pic()
        AddAccount.SBild.Image = Image.FromFile(Bild(0))
        AddAccount.Zahl.Text = Bild(1)
        AddAccount.Show()
    End Sub
    Sub Edit_Account(ByVal Benutzername As String)
        AddAccount.Titel.Text = "Nutzer Bearbeiten " & Benutzername
        AddAccount.Benutzernamen.Text = Benutzername
        AddAccount.SBild.Image = Image.FromFile(Get_User_Pic(Benutzername))
        ' Zahl receives only the file name, matching what Get_User_Pic reads back and prefixes
        ' with the AccPic folder.
        AddAccount.Zahl.Text = System.IO.Path.GetFileName(Get_User_Pic(Benutzername))
        AddAccount.SFrage.Text = Get_SFrage(Benutzername)
        AddAccount.Email.Text = Get_Email(Benutzername)
        AddAccount.Show()

    End Sub
    Sub Delete(ByVal Benutzer As String)
        Dim File As String = Get_Save_Path(Benutzer)
        If HS.Try_Login = True Then
            If MsgBox("Willst du wirklich den Account " & Benutzer & " unwiederruflich löschen?", MsgBoxStyle.Question + vbYesNo) = vbYes Then
                Try
                    ' Each file is removed only if present, so a missing .RUN raises nothing. The
                    ' server deletion runs afterwards, and only its success is reported.
                    If My.Computer.FileSystem.FileExists(File) Then
                        My.Computer.FileSystem.DeleteFile(File)
                    End If
                    If My.Computer.FileSystem.FileExists(File & ".RUN") Then
                        My.Computer.FileSystem.DeleteFile(File + ".RUN")
                    End If
                    MsgBox("Account wurde gelöscht!", MsgBoxStyle.Information)
                    If Delete_Account(Benutzer) Then
                        MsgBox("Server wurde Aktualisiert", MsgBoxStyle.Information)
                    End If
                    HS.HS_Akt()
                Catch ex As Exception
                    MsgBox("Fehler beim löschen! Fehler: " & ex.Message, MsgBoxStyle.Critical)
                End Try
            End If
        End If
    End Sub
    Sub Sperren(ByVal Benutzer As String)
        Dim File As String = Get_Save_Path(Benutzer)
        If HS.Try_Login = True Then
            If MsgBox("Willst du wirklich den Account " & Benutzer & " Sperren?, Nur ein Administrator kann den Account wieder freigeben", MsgBoxStyle.Question + vbYesNo) = vbYes Then
                Try
                    ' Only the .RUN path is passed to Login.ReturnRunfile; the INI file stays in
                    ' place.
                    Login.ReturnRunfile(File + ".RUN")
                    MsgBox("Account wurde Gesperrt!", MsgBoxStyle.Information)
                    If set_Banned(Benutzer) = True Then MsgBox("Server wurde Aktualisiert!", MsgBoxStyle.Information)
                    HS.HS_Akt()
                Catch ex As Exception
                    MsgBox("Fehler beim Sperren! Fehler: " & ex.Message, MsgBoxStyle.Critical)

                End Try
            End If
        End If
    End Sub
    Private Function Get_User_Pic(ByVal Benutzer As String) As String
        Dim retur As New Text.StringBuilder(1024)
        Lesen("SBild", "Wert", "", retur, retur.Capacity, Get_Save_Path(Benutzer))
        ' The stored SBild value is a bare file name, resolved under Path/Ressourcen/AccPic.
        Dim fileNameExt As String = Decrypt(retur.ToString)
        Return Path & "/Ressourcen/AccPic/" & fileNameExt
    End Function
    Private Function Get_SFrage(ByVal Benutzer As String) As String

        Dim retur As New Text.StringBuilder(1024)
        Lesen("SFrage", "Wert", "", retur, retur.Capacity, Get_Save_Path(Benutzer))
        Return Decrypt(retur.ToString)

    End Function
    Public Function Get_Email(ByVal Benutzer As String) As String

        Dim retur As New Text.StringBuilder(1024)
        Lesen("Email", "Wert", "", retur, retur.Capacity, Get_Save_Path(Benutzer))
        Return Decrypt(retur.ToString)

    End Function

End Module
