' Stores, loads and deletes password entries as INI files under Infos.Path and moves their values
' between those files and the fields of the HS form. Savefile checks the form, writes each value
' under key "Wert" in its own section and encrypts every value except Ort; ReadFile reverses this.
' ReadFile decrypts the access list first and stops before filling any value field unless the
' current user is on it. The access list is built from the checked items of HS.Zugriff, whose
' items come from the .INI files in the Account folder, and is stored as names joined by "|". One
' entry can own a .INI, a .png and a .INI.RUN file, all in Infos.Path/Einträge/<owner>/DB/.
Imports KeyManager.INIRead
Imports KeyManager.INIsave
Imports System.IO
Imports MySql.Data.MySqlClient

Module FileHandler
    ''' <summary>
    ''' Returns the owner's folder relative to Infos.Path, for example "user1" gives
    ''' "Einträge/user1", which callers put between Infos.Path and "/DB/".
    ''' </summary>
    Public Function Get_User(ByVal Benutzer As String) As String
        Return "Einträge/" & Benutzer
    End Function

    Public Sub Savefile()
        ' Bezeichnung becomes the file name, so without it no path can be built and nothing is
        ' changed.
        If HS.Bezeichnung.Text = Nothing Then
            MsgBox("Bitte gib einen Bezeichnungsnamen an", vbExclamation)
            Exit Sub
        End If
        ' Empty fields are replaced in the form itself with the text "NULL", so that text is
        ' encrypted, stored, passed to Used_data and left showing in the boxes.
        If HS.Benutzername.Text = Nothing Then
            HS.Benutzername.Text = "NULL"
        End If
        If HS.Passwort.Text = Nothing Then
            HS.Passwort.Text = "NULL"
        End If
        If HS.Email.Text = Nothing Then
            HS.Email.Text = "NULL"
        End If
        If HS.Ort.Text = Nothing Then
            HS.Ort.Text = "NULL"
        End If
        If HS.Infostxb.Text = Nothing Then
            HS.Infostxb.Text = "NULL"
        End If
        Try
            ' The owner must stay checked in Zugriff; this check runs before any file is written,
            ' so a refused save leaves the old file untouched.
            If IS_Inhaber_Zugriff(HS.Inhaber.Text) = False Then
                MsgBox("Der Inhaber darf nicht von der Zugriffsliste genommen werden! ", MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' Example: owner "user1" and name "Bank" give Infos.Path &
            ' "/Einträge/user1/DB/Bank.INI".
            Dim Pfad As String = Infos.Path & "/" & Get_User(HS.Inhaber.Text) & "/DB/" & HS.Bezeichnung.Text & ".INI"

            ' The INI writes below need the DB folder to exist, so it is created first.
            Create_Folder(Pfad)

            WritePrivateProfileString("Benutzername", "Wert", Verschlüsseln.Encrypt(HS.Benutzername.Text), Pfad)
            WritePrivateProfileString("Passwort", "Wert", Verschlüsseln.Encrypt(HS.Passwort.Text), Pfad)
            WritePrivateProfileString("Email", "Wert", Verschlüsseln.Encrypt(HS.Email.Text), Pfad)
            ' Ort is stored in plain text, and both ReadFile and Get_Link read it without
            ' decrypting, so all three must change together.
            WritePrivateProfileString("Ort", "Wert", HS.Ort.Text, Pfad)
            WritePrivateProfileString("Infos", "Wert", Verschlüsseln.Encrypt(HS.Infostxb.Text), Pfad)
            'Bild Kopieren:
            If HS.Bild.Text <> Nothing Then
                ' The picture is copied only when Bild holds a path; otherwise an existing .png
                ' for this entry is kept.
                Save_Pic(HS.Bezeichnung.Text, HS.Inhaber.Text)
            End If


            ' The stored access list always ends with "|" or is "NULL", as built by
            ' get_Zugriff_String.
            WritePrivateProfileString("Zugriff", "Wert", Verschlüsseln.Encrypt(get_Zugriff_String), Pfad)
            'Dialogfeld
            Used_data.Write_Benutzernamen(HS.Benutzername.Text)
            Used_data.Write_Email(HS.Email.Text)
            MsgBox("Eintrag Gespeichert!", MsgBoxStyle.Information)
            ' The server is updated only after the local save has succeeded, and only if
            ' Servereintrag_exist reports the entry; the values are encrypted again for this call.
            If Servereintrag_exist(HS.Inhaber.Text, HS.Bezeichnung.Text) = True Then
                If Update_eintrag(HS.Bezeichnung.Text, Verschlüsseln.Encrypt(HS.Passwort.Text), Verschlüsseln.Encrypt(HS.Email.Text), HS.Ort.Text, Verschlüsseln.Encrypt(HS.Infostxb.Text), HS.Inhaber.Text, Verschlüsseln.Encrypt(get_Zugriff_String), Verschlüsseln.Encrypt(HS.Benutzername.Text)) = True Then
                    MsgBox("Server Aktualisiert", MsgBoxStyle.Information)
                End If
            End If
            HS.HS_Akt()
        Catch ex As Exception
            ' Any failure lands here, and INI values written before it stay in the file.
            MsgBox("Fehler beim Speichern der Werte! Fehler: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Pastes the clipboard text into Ziel. The window is set to Normal while this runs and its
    ''' earlier state is restored on every exit path.
    ''' </summary>
    Public Sub Load_With_Hotkey(ByVal Ziel As TextBox)
        Dim LastState As FormWindowState = HS.WindowState
        HS.WindowState = FormWindowState.Normal

        'Angezeigte Daten
        If My.Computer.Clipboard.GetText() = Nothing Then
            MsgBox("Bitte Kopiere erst einen Inhalt in deine Zwischenablage! ", vbExclamation)
            HS.WindowState = LastState
            Exit Sub
        End If
        ' Pasting into Ort always starts a fresh entry. Other fields start one only when Panel2 is
        ' hidden, that is, when no entry is open.
        If Ziel.Name = HS.Ort.Name Then
            'Eintrag erstellen für Icon
            Load_Ersteller()
        Else
            If HS.Panel2.Visible = False Then
                Load_Ersteller()
            End If
        End If
        ' The paste comes after Load_Ersteller because that call clears every value field.
        Ziel.Text = My.Computer.Clipboard.GetText()
        HS.WindowState = LastState
        System.Media.SystemSounds.Asterisk.Play()
    End Sub

    ''' <summary>
    ''' Resets the form for a new entry owned by the logged-in user.
    ''' </summary>
    Public Sub Load_Ersteller()
        ' The current user must have an account file, because it becomes the owner and the only
        ' checked access entry.
        If My.Computer.FileSystem.FileExists(Infos.Path & "/Account/" & HS.AktUser.Text & ".INI") = False Then
            MsgBox("Bitte logge dich mit einem vorhandenen Account ein! ", vbExclamation)
            Exit Sub
        End If

        HS.Bezeichnung.Text = "Neuer Eintrag" 'Nötig!

        HS.Zugriff.Items.Clear()
        ' Every account .INI becomes an access item, and only the current user is checked, so a
        ' save passes IS_Inhaber_Zugriff unless that item is unchecked. The extension test is
        ' case-sensitive, so ".ini" files are skipped.
        For Each Datei As String In Directory.GetFiles(Infos.Path & "/Account")
            If IO.Path.GetExtension(Datei) = ".INI" Then
                If IO.Path.GetFileNameWithoutExtension(Datei) = HS.AktUser.Text Then
                    HS.Zugriff.Items.Add(IO.Path.GetFileNameWithoutExtension(Datei), True)
                Else
                    HS.Zugriff.Items.Add(IO.Path.GetFileNameWithoutExtension(Datei), False)
                End If
            End If
        Next
        HS.Inhaber.Text = HS.AktUser.Text

        ' These fields are enabled again because ReadFile disables them when an entry is shown.
        HS.Bezeichnung.Enabled = True
        HS.iconp.Image = My.Resources.icons8_Key_64px
        HS.Panel2.Visible = True
        HS.Passwort.Text = Nothing
        HS.Passwort.Enabled = True
        HS.Benutzername.Text = Nothing
        HS.Benutzername.Enabled = True
        HS.Email.Text = Nothing
        HS.Email.Enabled = True
        HS.Ort.Text = Nothing
        HS.Ort.Enabled = True
        HS.Infostxb.Text = Nothing
        HS.Infostxb.Enabled = True
        HS.Bild.Text = Nothing
        HS.Bild.Enabled = True
        HS.Focus()
    End Sub


    ''' <summary>
    ''' Name is given without an extension, and the endings are added below.
    ''' </summary>
    Public Sub Delete_File(Benutzer As String, Name As String)
        Dim Pfad As String = Infos.Path & "/" & Get_User(Benutzer) & "/DB/" & Name
        ' Only the owner may delete, and the login check runs again before the confirmation
        ' prompt.
        If Benutzer <> HS.AktUser.Text Then
            MsgBox("Du versuchst einen Eintrag von " & Benutzer & " zu löschen! Löschen ist nur als Besitzer möglich!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If HS.Try_Login() = False Then
            Exit Sub
        End If
        If MsgBox("Willst du wirklich den Eintrag " & Name & " unwiederruflich löschen?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            Try

                ' Each of the three entry files is deleted only if it exists, so a partly present
                ' entry can still be removed.
                If My.Computer.FileSystem.FileExists(Pfad & ".INI") = True Then
                    My.Computer.FileSystem.DeleteFile(Pfad & ".INI")
                End If
                If My.Computer.FileSystem.FileExists(Pfad & ".png") = True Then
                    My.Computer.FileSystem.DeleteFile(Pfad & ".png")
                End If
                If My.Computer.FileSystem.FileExists(Pfad & ".INI.RUN") = True Then
                    My.Computer.FileSystem.DeleteFile(Pfad & ".INI.RUN")
                End If

                MsgBox("Eintrag wurde gelöscht!", MsgBoxStyle.Information)
                ' The server delete is attempted only after the local files are gone.
                If Delete_eintrag(Benutzer, Name) = True Then
                    MsgBox("Server Aktualisiert!", MsgBoxStyle.Information)
                End If
                HS.HS_Akt()
            Catch ex As Exception
                MsgBox("Fehler beim löschen! Fehler: " & ex.Message, MsgBoxStyle.OkOnly)
                Exit Sub
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns the plain-text Ort value of an entry; the read is given "" as its default.
    ''' </summary>
    Public Function Get_Link(Name As String, Benutzer As String)
        Dim Wert As New System.Text.StringBuilder(1024)
        Dim File As String = Infos.Path & "/" & Get_User(Benutzer) & "/DB/" & Name & ".INI"
        INIRead.Lesen("Ort", "Wert", "", Wert, Wert.Capacity, File)
        Dim OutputString As String = Wert.ToString
        Wert.Clear()
        Return OutputString
    End Function

    Public Sub ReadFile(Name As String, Benutzer As String)
        Try

            Dim Wert As New System.Text.StringBuilder(1024)
            ' The name is shown before the rights check, so a refused entry still leaves its name
            ' in Bezeichnung.
            HS.Bezeichnung.Text = Name
            Dim File As String = Infos.Path & "/" & Get_User(Benutzer) & "/DB/" & Name & ".INI"

            'Get Access:
            INIRead.Lesen("Zugriff", "Wert", "", Wert, Wert.Capacity, File)
            Dim Access As String = Verschlüsseln.Decrypt(Wert.ToString)
            Wert.Clear()
            ' A user who is not on the list gets no values loaded into the form.
            If Has_Rights_To_Read(Access) = False Then
                MsgBox("Der Account: " & HS.AktUser.Text & " hat keine Rechte den Eintrag für " & Name & " zu Laden! Bitte kontaktieren sie den Inhaber des Eintrages!", MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' The access checkboxes are rebuilt from the stored list against the accounts that
            ' exist now.
            Set_Zugriff(Access)
            HS.Inhaber.Text = Benutzer
            'Benutzername
            INIRead.Lesen("Benutzername", "Wert", "", Wert, Wert.Capacity, File)
            HS.Benutzername.Text = Verschlüsseln.Decrypt(Wert.ToString)
            Wert.Clear()
            'Passwort
            INIRead.Lesen("Passwort", "Wert", "", Wert, Wert.Capacity, File)
            HS.Passwort.Text = Verschlüsseln.Decrypt(Wert.ToString)
            Wert.Clear()
            'Email
            INIRead.Lesen("Email", "Wert", "", Wert, Wert.Capacity, File)
            HS.Email.Text = Verschlüsseln.Decrypt(Wert.ToString)
            Wert.Clear()
            'Ort
            INIRead.Lesen("Ort", "Wert", "", Wert, Wert.Capacity, File)
            HS.Ort.Text = Wert.ToString
            Wert.Clear()
            'Infos
            INIRead.Lesen("Infos", "Wert", "", Wert, Wert.Capacity, File)
            HS.Infostxb.Text = Verschlüsseln.Decrypt(Wert.ToString)
            Wert.Clear()

            'Logopfad
            HS.Bild.Text = Load_Pic(Name, Benutzer)

            If HS.Bild.Text <> Nothing Then
                ' The bytes are loaded through a MemoryStream so that the Image does not keep the
                ' .png file locked, which would block Save_Pic from overwriting it or Delete_File
                ' from removing it.
                HS.iconp.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(Load_Pic(Name, Benutzer))))
            Else
                HS.iconp.Image = My.Resources.icons8_Key_64px
            End If

            ' Loaded entries are shown read-only, while Bild and Zugriff stay editable.
            HS.Bezeichnung.Enabled = False
            HS.Benutzername.Enabled = False
            HS.Passwort.Enabled = False
            HS.Email.Enabled = False
            HS.Infostxb.Enabled = False
            HS.Ort.Enabled = False
            HS.Panel2.Visible = True
        Catch ex As Exception
            MsgBox("Fehler beim Auslesen! Fehler: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub


    'Rightcheck
    Public Function Has_Rights_To_Read(Input As String) As Boolean
        Try
            ' A trailing "|" gives an empty last element, which never matches a user. A stored
            ' "NULL" matches only an account of that name, and a failed split returns False.
            Dim List() As String = Input.Split("|")
            If List.Contains(HS.AktUser.Text) Then
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    Public Sub Save_Pic(name As String, Benutzer As String)
        Try
            'png sicherer!
            Dim DestPfad As String = Infos.Path & "/" & Get_User(Benutzer) & "/DB/" & name & ".png"
            ' When an entry is reopened, Bild already points at the stored .png, and copying a
            ' file onto itself would fail, so the copy is skipped.
            If HS.Bild.Text <> DestPfad Then My.Computer.FileSystem.CopyFile(HS.Bild.Text, DestPfad, True)
        Catch ex As Exception
            MsgBox("Fehler beim Speichern des Icons! Fehler: " & ex.Message, MsgBoxStyle.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the stored .png path, or Nothing when there is none, which makes ReadFile show the
    ''' default key icon.
    ''' </summary>
    Public Function Load_Pic(Name As String, Benutzer As String) As String
        Dim DestPfad As String = Infos.Path & "/" & Get_User(Benutzer) & "/DB/" & Name & ".png"
        If My.Computer.FileSystem.FileExists(DestPfad) Then
            Return DestPfad
        Else
            Return Nothing
        End If
    End Function

    Private Function Get_Zugriff() As List(Of String)
        Dim NewSet As New List(Of String)
        For Each user In HS.Zugriff.CheckedItems
            NewSet.Add(user.ToString)
        Next
        Return NewSet
    End Function

    Private Sub Set_Zugriff(Input As String)
        HS.Zugriff.Items.Clear()
        ' The list may contain names of deleted accounts; they are simply not shown.
        Dim List() As String = Input.Split("|")

        For Each Datei As String In Directory.GetFiles(Infos.Path & "/Account")
            If IO.Path.GetExtension(Datei) = ".INI" Then
                If List.Contains(IO.Path.GetFileNameWithoutExtension(Datei)) Then
                    HS.Zugriff.Items.Add(IO.Path.GetFileNameWithoutExtension(Datei), True)
                Else
                    HS.Zugriff.Items.Add(IO.Path.GetFileNameWithoutExtension(Datei), False)
                End If
            End If
        Next
    End Sub

    Private Sub Create_Folder(Pfad As String)
        If My.Computer.FileSystem.DirectoryExists(IO.Path.GetDirectoryName(Pfad)) = False Then
            MkDir(IO.Path.GetDirectoryName(Pfad))
        End If
    End Sub

    ''' <summary>
    ''' Example: with user1 and user2 checked, the result is "user1|user2|"; with nothing checked,
    ''' it is "NULL".
    ''' </summary>
    Private Function get_Zugriff_String() As String
        Dim Output As String
        For Each Line As String In Get_Zugriff()
            Output = Output & Line & "|"
        Next
        If Output = Nothing Then
            Output = "NULL"
        End If
        Return Output
    End Function

    ''' <summary>
    ''' Checks whether the owner is among the checked access items; the match is exact and
    ''' case-sensitive.
    ''' </summary>
    Private Function IS_Inhaber_Zugriff(inhaber As String) As Boolean
        For Each Line As String In Get_Zugriff()
            If inhaber = Line Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Creates the Account and Backups folders under Infos.Path when they are missing.
    ''' </summary>
    Public Sub Create_Folders() 'Verzeichnisse erstellen
        If My.Computer.FileSystem.DirectoryExists(Infos.Path & "/Account") = False Then
            MkDir(Infos.Path & "/Account")
        End If
        If My.Computer.FileSystem.DirectoryExists(Infos.Path & "/Backups") = False Then
            MkDir(Infos.Path & "/Backups")
        End If
    End Sub
End Module
