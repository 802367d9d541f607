Partial Public Class Login
    ''' <summary>
    ''' SBilder holds the six picture file names in display order. Index i belongs to box
    ''' SBild(i+1), and both Pic_Selected and Login_Acc rely on that order and on there being
    ''' exactly six entries.
    ''' </summary>
    Private SBilder As New List(Of String)
    ' The saved login outlives each dialog, since every Try_Login makes a new one.
    Private Shared Akt_Save_PW, Akt_Save_SAntwort, Akt_save_SBild, Akt_save_User As String
    ''' <summary>
    ''' Blocked accounts are turned away before anything else loads. After that the question and
    ''' pictures are filled in, and auto-login is tried when setting 1 is true. The picture panel is
    ''' hidden when setting 7 is off, and the question panel when setting 8 is off.
    ''' </summary>
    Private Sub Login_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim AktBenutzer As String = HS.AktUser.Text
        Titel.Text = "Sind sie " & AktBenutzer & "?"
        If IS_Possible_to_open(AktBenutzer) Then
            Set_Daten(AktBenutzer)
        Else
            Me.Close()
            ' Exit Sub keeps auto-login and the panel logic from running for an account that
            ' IS_Possible_to_open has rejected, because Close does not stop the rest of Load.
            Exit Sub
        End If
        If Settings.Read_Setting(1, HS.AktUser.Text) = True Then
            Check_Auto_Login(AktBenutzer)
        End If
        If Settings.Read_Setting(7, AktBenutzer) = False Then
            Panel2.Visible = False
        End If
        If Settings.Read_Setting(8, AktBenutzer) = False Then
            Panel3.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Reads the encrypted question and the encrypted chosen-picture name from the account INI,
    ''' decrypts both and builds the six picture choices. Any exception, including a missing image
    ''' in FromFile, only shows a message. If it happens after SBilder.Clear, the list can be left
    ''' too short, and Login_Acc then refuses to check.
    ''' </summary>
    Private Sub Set_Daten(benutzer As String)
        Dim SavePath As String = Get_Save_Path(benutzer)
        Try
            Dim Buffer As New System.Text.StringBuilder(1024)
            INIRead.Lesen("SFrage", "Wert", "", Buffer, Buffer.Capacity, SavePath)
            Frage.Text = Verschlüsseln.Decrypt(Buffer.ToString)
            Buffer.Clear()
            INIRead.Lesen("SBild", "Wert", "", Buffer, Buffer.Capacity, SavePath)
            Dim SBildFile As String = Verschlüsseln.Decrypt(Buffer.ToString)
            Buffer.Clear()

            ' Set_Bilder must fill SBilder before the six Set_Bild calls, which index it from 0 to
            ' 5.
            Set_Bilder(SBildFile)
            Set_Bild(SBild1, 0)
            Set_Bild(SBild2, 1)
            Set_Bild(SBild3, 2)
            Set_Bild(SBild4, 3)
            Set_Bild(SBild5, 4)
            Set_Bild(SBild6, 5)
        Catch ex As Exception
            MsgBox("Fehler beim Auslesen! Fehler: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Succeeds only when all four shared values come from an earlier successful login in this
    ''' process. Each value is checked again against the INI file through the same check functions,
    ''' and the stored user must equal this user. Otherwise the dialog stays open for manual entry.
    ''' </summary>
    Private Sub Check_Auto_Login(Benutzernamen As String)
        ' The "NULL" placeholders written by Login_Acc count as set here, so they pass this guard.
        If Not (Akt_Save_PW = Nothing Or Akt_Save_SAntwort = Nothing Or Akt_save_SBild = Nothing Or Akt_save_User = Nothing) Then
            If checkPW(Benutzernamen, Akt_Save_PW) = True And checkSFrage(Benutzernamen, Akt_Save_SAntwort) = True And checkSBild(Benutzernamen, Akt_save_SBild) = True And Benutzernamen = Akt_save_User Then
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks run in a fixed order: required fields, then file presence, then the six loaded
    ''' pictures, and only then the credential checks. Success stores the entries in the shared
    ''' fields for Check_Auto_Login. Failure counts down the attempts shown in Fehlversuche.
    ''' </summary>
    Private Sub Login_Acc()
        Dim AktUser As String = HS.AktUser.Text

        If Loginpasswort.Text = Nothing Then
            MsgBox("Bitte gib ein Passwort an!", MsgBoxStyle.Exclamation)
            Exit Sub
        ElseIf SelectedPic.Text = "0" And Settings.Read_Setting(7, AktUser) = True Then
            MsgBox("Bitte wähle ein Sicherheitsbild!", MsgBoxStyle.Exclamation)
            Exit Sub
        ElseIf SAntwort.Text = Nothing And Settings.Read_Setting(8, AktUser) = True Then
            MsgBox("Bitte beantworte die Sicherheitsfrage!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Not Is_Check_Possible(AktUser) Then
            MsgBox("Der Login ist nicht möglich da Dateien fehlen! Bitte suchen sie einen Administrator auf!")
            Exit Sub
        End If

        If Not SBilder.Count = 6 Then
            MsgBox("Sicherheitsbilder wurden nicht korrekt geladen. Starten sie die Seite neu!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' And, unlike AndAlso, evaluates all three checks, so each one reads the INI file even
        ' after an earlier one has failed.
        If checkPW(AktUser, Loginpasswort.Text) = True And checkSFrage(AktUser, SAntwort.Text) = True And checkSBild(AktUser, SelectedPic.Text) = True Then
            'Benutzer startet die Anwendung
            If Loginpasswort.Text <> Nothing Then
                Akt_Save_PW = Loginpasswort.Text
            Else
                Akt_Save_PW = "NULL"
            End If

            ' An empty answer or picture is stored as "NULL" so that Check_Auto_Login does not
            ' treat the field as unset.
            If SAntwort.Text <> Nothing Then
                Akt_Save_SAntwort = SAntwort.Text
            Else
                Akt_Save_SAntwort = "NULL"
            End If

            If SelectedPic.Text <> Nothing Then
                Akt_save_SBild = SelectedPic.Text
            Else
                Akt_save_SBild = "NULL"
            End If

            Akt_save_User = AktUser

            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            ' Worked example: if Fehlversuche shows "3", a wrong entry gives 2, which is shown and
            ' written back. The third wrong entry reaches 0 and locks the account.
            Dim Übrige_Versuche As Integer = CInt(Fehlversuche.Text)
            Übrige_Versuche -= 1
            MsgBox("Deine Angaben waren nicht richtig! Login Fehlgeschlagen! Fehlerversuche übrig: " & CStr(Übrige_Versuche), MsgBoxStyle.Critical)
            If Übrige_Versuche = 0 Then
                Me.DialogResult = DialogResult.No
                Me.Close()
                ' Overwriting the .RUN file with encrypted "false" makes IS_Possible_to_open
                ' reject this account on the next load, because the last line no longer equals
                ' encrypted "access".
                ReturnRunfile(Get_Save_Path(AktUser) & ".RUN")
                SQLHandler.set_Banned(AktUser)
                MsgBox("Der Account " & AktUser & " wurde gesperrt! ", MsgBoxStyle.Critical)
            Else
                Fehlversuche.Text = CStr(Übrige_Versuche)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Returns True only when the account INI exists and, if a picture has been chosen, its image
    ''' also exists under Ressourcen/AccPic.
    ''' </summary>
    Private Function Is_Check_Possible(Benutzer As String) As Boolean
        If Not My.Computer.FileSystem.FileExists(Get_Save_Path(Benutzer)) Then
            Is_Check_Possible = False
        ElseIf SelectedPic.Text <> "0" Then
            If Not My.Computer.FileSystem.FileExists(Path & "/Ressourcen/AccPic/" & SelectedPic.Text) Then
                Is_Check_Possible = False
            Else
                Is_Check_Possible = True
            End If
        Else
            Is_Check_Possible = True
        End If
    End Function
    ''' <summary>
    ''' Compares the stored value under Passwort/Wert with the MD5 of the entered text as a plain
    ''' string comparison. The stored hash must therefore use exactly the text format that
    ''' GetMD5FromString produces.
    ''' </summary>
    Private Function checkPW(Benutzer As String, passwort As String) As Boolean
        Dim Buffer As New System.Text.StringBuilder(1024)
        Dim SaveFile As String = Get_Save_Path(Benutzer)
        INIRead.Lesen("Passwort", "Wert", "", Buffer, Buffer.Capacity, SaveFile)
        Dim Passwort_Hash As String = Buffer.ToString
        Dim Eingabe_Hash As String = Verschlüsseln.GetMD5FromString(passwort)
        If Passwort_Hash = Eingabe_Hash Then
            checkPW = True
        Else
            checkPW = False
        End If
    End Function

    Private Function checkSFrage(Benutzer As String, Eingabe As String) As Boolean
        ' When setting 8 is off, the question counts as passed without the file being read, which
        ' is why Login_Acc can call this unconditionally.
        If Settings.Read_Setting(8, Benutzer) = False Then
            Return True
        Else
            Dim Buffer As New System.Text.StringBuilder(1024)
            Dim SaveFile As String = Get_Save_Path(Benutzer)
            INIRead.Lesen("Santwort", "Wert", "", Buffer, Buffer.Capacity, SaveFile)
            Dim SAntwort_Hash As String = Buffer.ToString
            Dim Eingabe_Hash As String = Verschlüsseln.GetMD5FromString(Eingabe)
            If SAntwort_Hash = Eingabe_Hash Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' The picture is stored encrypted rather than hashed, and it is compared by encrypting the
    ''' entered name. This works only if Encrypt returns the same output for the same input on every
    ''' call. When setting 7 is off, the check always passes.
    ''' </summary>
    Private Function checkSBild(Benutzer As String, Eingabe As String) As Boolean
        If Settings.Read_Setting(7, Benutzer) = False Then
            Return True
        Else
            Dim Buffer As New System.Text.StringBuilder(1024)
            Dim SaveFile As String = Get_Save_Path(Benutzer)
            INIRead.Lesen("SBild", "Wert", "", Buffer, Buffer.Capacity, SaveFile)
            Dim SBild_Wert As String = Buffer.ToString
            Dim Eingabe_Wert As String = Verschlüsseln.Encrypt(Eingabe)
            If SBild_Wert = Eingabe_Wert Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Creates the Account folder on every call if it is missing, then returns
    ''' Path/Account/name.INI. The lock file is that path with ".RUN" appended.
    ''' </summary>
    Public Function Get_Save_Path(name As String)
        If My.Computer.FileSystem.DirectoryExists(Path & "/Account/") = False Then
            MkDir(Path & "/Account/")
        End If
        Return Path & "/Account/" & name & ".INI"
    End Function

    ''' <summary>
    ''' The index must be between 0 and 5 and within SBilder. A missing file makes FromFile throw,
    ''' and Set_Daten catches that.
    ''' </summary>
    Private Sub Set_Bild(Control As PictureBox, index As Integer)
        Dim ImageName As String = SBilder(index)
        Control.Image = Drawing.Image.FromFile(Path & "/Ressourcen/AccPic/" & ImageName)
    End Sub

    ''' <summary>
    ''' Picks five distinct random names other than the chosen one, adds the chosen name as the
    ''' sixth and shuffles all six. The collection must contain at least five distinct file names
    ''' besides the chosen one, or the While loop never ends.
    ''' </summary>
    Private Sub Set_Bilder(gewaehltesBild As String)
        Dim Bildersammlung As New List(Of String)
        Bildersammlung.AddRange(SBild.Get_Bilder())
        SBilder.Clear()

        Dim Auswahl As New List(Of String)
        Dim Zufall As New Random
        Dim Zufallsindex As Integer
        While Auswahl.Count < 5
            Zufallsindex = Zufall.Next(0, Bildersammlung.Count)
            ' Only the file-name part of each entry is compared, because the INI stores a bare
            ' name and Set_Bild prefixes the folder itself.
            If Not IO.Path.GetFileName(Bildersammlung(Zufallsindex)) = gewaehltesBild And Not Auswahl.Contains(IO.Path.GetFileName(Bildersammlung(Zufallsindex))) Then
                Auswahl.Add(IO.Path.GetFileName(Bildersammlung(Zufallsindex)))
            End If
        End While
        Auswahl.Add(gewaehltesBild)
        SBilder.AddRange(ArrRnd(Auswahl.ToArray))
    End Sub

    ''' <summary>
    ''' Shuffles in place, swapping each position with a randomly chosen later one, and returns the
    ''' same array. For six names the upper bound is 5. At Index 0 with Rnd 0.5 the new index is
    ''' CInt(1 + 4*0.5) = 3, and at Index 4 it is always 5.
    ''' </summary>
    Public Function ArrRnd(ByRef sArray() As String)
        Dim intNewIndex As Integer
        Dim strTemp As String
        For Index As Integer = 0 To sArray.GetUpperBound(0) - 1
            intNewIndex = CInt(Index + 1 + (sArray.GetUpperBound(0) - (Index + 1)) * Rnd())
            strTemp = sArray(Index)
            sArray(Index) = sArray(intNewIndex)
            sArray(intNewIndex) = strTemp
        Next
        Return sArray
    End Function

    ''' <summary>
    ''' Each of the six blocks checks the sender by name. The clicked box gets a Fixed3D border and
    ''' writes its SBilder entry into SelectedPic, and every other box loses its border.
    ''' </summary>
    Private Sub Pic_Selected(sender As PictureBox)
        If Not sender.Name = SBild1.Name Then
            SBild1.BorderStyle = BorderStyle.None
        Else
            sender.BorderStyle = BorderStyle.Fixed3D
            SelectedPic.Text = SBilder(0)
        End If

        If Not sender.Name = SBild2.Name Then
            SBild2.BorderStyle = BorderStyle.None
        Else
            sender.BorderStyle = BorderStyle.Fixed3D
            SelectedPic.Text = SBilder(1)
        End If
        If Not sender.Name = SBild3.Name Then
            SBild3.BorderStyle = BorderStyle.None
        Else
            sender.BorderStyle = BorderStyle.Fixed3D
            SelectedPic.Text = SBilder(2)
        End If
        If Not sender.Name = SBild4.Name Then
            SBild4.BorderStyle = BorderStyle.None
        Else
            sender.BorderStyle = BorderStyle.Fixed3D
            SelectedPic.Text = SBilder(3)
        End If

        If Not sender.Name = SBild5.Name Then
            SBild5.BorderStyle = BorderStyle.None
        Else
            sender.BorderStyle = BorderStyle.Fixed3D
            SelectedPic.Text = SBilder(4)
        End If
        If Not sender.Name = SBild6.Name Then
            SBild6.BorderStyle = BorderStyle.None
        Else
            sender.BorderStyle = BorderStyle.Fixed3D
            SelectedPic.Text = SBilder(5)
        End If
    End Sub
    ''' <summary>
    ''' One handler serves all six picture boxes. The sender is passed on as a PictureBox.
    ''' </summary>
    Private Sub SBild1_Click(sender As Object, e As EventArgs) Handles SBild1.Click, SBild2.Click, SBild3.Click, SBild4.Click, SBild5.Click, SBild6.Click
        Pic_Selected(sender)
    End Sub

    Private Sub StartLogin_Click(sender As Object, e As EventArgs) Handles StartLogin.Click
        Login_Acc()
    End Sub

    Private Sub Login_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
    End Sub

    Private Sub Login_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Reads the .RUN file to its last line and allows access only if that line equals encrypted
    ''' "access". A missing or unreadable file shows a message and returns False.
    ''' </summary>
    Function IS_Possible_to_open(Benutzer As String) As Boolean
        Try
            Dim Zeile As String
            Using Reader As IO.StreamReader = IO.File.OpenText(Get_Save_Path(Benutzer) & ".RUN")
                Do While Reader.Peek >= 0
                    Zeile = Reader.ReadLine
                Loop
            End Using
            If Not Zeile = Verschlüsseln.Encrypt("access") Then
                MsgBox("Dieser Account wurde gesperrt, warscheinlich weil die Anzahl an falschen Angaben überschritten wurde! Nur ein Aministrator kann den Account freigeben!", MsgBoxStyle.Critical)
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            MsgBox("Es konnte nicht überprüft werden ob der Account freigegeben ist! Bitte Probieren sie es erneut!", MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    Sub ReturnRunfile(Pfad As String)
        ' CreateText replaces any existing content, so the file holds this one line, and the
        ' last-line read in IS_Possible_to_open sees it.
        Using writer As IO.StreamWriter = IO.File.CreateText(Pfad)
            writer.WriteLine(Verschlüsseln.Encrypt("false"))
        End Using
    End Sub

    Private Sub Loginpasswort_Click(sender As Object, e As EventArgs) Handles Loginpasswort.Click
        ' "Passwort" is the placeholder text. It is cleared only on the first click, and then the
        ' mask is set according to the user's setting 9.
        If Loginpasswort.Text = "Passwort" Then
            Loginpasswort.Text = Nothing
            set_passwort_char(HS.AktUser.Text)
        End If
    End Sub

    Private Sub Login_MouseDown(sender As Object, e As MouseEventArgs) Handles MyBase.MouseDown
    End Sub

    Private Sub Login_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyData = Keys.Enter Then
            Login_Acc()
        End If
    End Sub

    Private Sub PictureBox14_Click(sender As Object, e As EventArgs) Handles PictureBox14.Click
        ' Toggles the mask. The eye icon is shown while the text is masked, and the invisible icon
        ' while it is shown in clear.
        If Loginpasswort.PasswordChar = "*" Then
            Loginpasswort.PasswordChar = Nothing
            PictureBox14.Image = My.Resources.Invisible_64px_1
        Else
            Loginpasswort.PasswordChar = "*"
            PictureBox14.Image = My.Resources.Eye_64px_1
        End If
    End Sub
    Private Sub set_passwort_char(Benutzernamen As String)
        ' When setting 9 is false, the password is masked by default.
        If KeyManager.Settings.Read_Setting(9, Benutzernamen) = False Then
            Loginpasswort.PasswordChar = "*"
            PictureBox14.Image = My.Resources.Eye_64px_1
        Else
            Loginpasswort.PasswordChar = Nothing
            PictureBox14.Image = My.Resources.Invisible_64px_1
        End If
    End Sub

    Private Sub PictureBox17_Click(sender As Object, e As EventArgs) Handles PictureBox17.Click
        ' The on-screen keyboard writes into the field given as output. Show opens it without
        ' blocking, so the login dialog stays usable.
        Dim vtast As New VTastatur
        vtast.output = Loginpasswort
        vtast.Show()
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Dim vtast As New VTastatur
        vtast.output = SAntwort
        vtast.Show()
    End Sub

    Private Sub Loginpasswort_KeyDown(sender As Object, e As KeyEventArgs) Handles Loginpasswort.KeyDown
        ' Enter in the password field, the answer field or the form starts the same Login_Acc.
        If e.KeyCode = Keys.Enter Then
            Login_Acc()
        End If
    End Sub

    Private Sub SAntwort_TextChanged(sender As Object, e As EventArgs) Handles SAntwort.TextChanged

    End Sub

    Private Sub SAntwort_KeyDown(sender As Object, e As KeyEventArgs) Handles SAntwort.KeyDown
        If e.KeyCode = Keys.Enter Then
            Login_Acc()
        End If
    End Sub
End Class
