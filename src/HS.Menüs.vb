' Wires up the main form's user actions: Ctrl+letter hotkeys, the icon buttons beside each entry
' field, the account context menu, the table menu items and the text file encrypt and decrypt
' commands. Most handlers hand the real work to members outside this file, such as
' Load_With_Hotkey, Savefile, akt_tabelle, Settings.Read_Setting and Verschlüsseln. The state they
' share is the form's controls. AktUser holds the current user name that every account action and
' settings check reads. AktPfad holds the current table path, where "/" means the top level. On
' Shown the form runs the SQL startup, may show the start help, and then selects the app user.
Imports System.Drawing.Printing

Partial Public Class HS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each value is a key flag combined with the Control modifier by Or, so Keys.L Or Keys.Control
    ''' stands for Ctrl+L. Each Pressed handler below belongs to one of these seven hotkeys.
    ''' </summary>
    Sub Makehotkeys()
        Hotkey_Link.Value = Keys.L Or Keys.Control
        Hotkey_Name.Value = Keys.N Or Keys.Control
        Hotkey_Benutzer.Value = Keys.B Or Keys.Control
        Hotkey_Passwort.Value = Keys.P Or Keys.Control
        Hotkey_Mail.Value = Keys.M Or Keys.Control
        Hotkey_Save.Value = Keys.S Or Keys.Control
        Hotkey_Search.Value = Keys.F Or Keys.Control
    End Sub

    ''' <summary>
    ''' The link hotkey fills two fields by calling Load_With_Hotkey twice: first the location box
    ''' Ort, then the name box Bezeichnung.
    ''' </summary>
    Sub Hotkey_Link_Pressed() Handles Hotkey_Link.Pressed
        Load_With_Hotkey(Ort)
        Load_With_Hotkey(Bezeichnung)
    End Sub
    Sub Hotkey_Name_Pressed() Handles Hotkey_Name.Pressed
        Load_With_Hotkey(Bezeichnung)

    End Sub
    Sub Hotkey_Benutzer_Pressed() Handles Hotkey_Benutzer.Pressed
        Load_With_Hotkey(Benutzername)

    End Sub
    Sub Hotkey_Passwort_Pressed() Handles Hotkey_Passwort.Pressed
        Load_With_Hotkey(Passwort)

    End Sub
    Sub Hotkey_Mail_Pressed() Handles Hotkey_Mail.Pressed
        Load_With_Hotkey(Email)
    End Sub
    Sub Hotkey_Save_Pressed() Handles Hotkey_Save.Pressed
        Savefile()
    End Sub
    ''' <summary>
    ''' Searches entries using whatever text is on the clipboard, passed as a link.
    ''' Clipboard.GetText returns an empty string when the clipboard holds no text.
    ''' </summary>
    Sub Hotkey_Search_Pressed() Handles Hotkey_Search.Pressed
        Show_Einträge_Suche_Link(My.Computer.Clipboard.GetText)
    End Sub
    ''' <summary>
    ''' Connects only when the StartSQL setting is on. SQLServer.readout runs before Is_possible is
    ''' checked. The five connection values (address, database, login name, password, port) are then
    ''' read straight from the SQLServer form's text boxes, and Akt_All refreshes the view only
    ''' after Start has been called.
    ''' </summary>
    Private Sub Try_SQL_Startup()
        If My.Settings.StartSQL = True Then
            SQLServer.readout()
            If SQLServer.Is_possible = True Then
                SQLHandler.Start(SQLServer.Loginadresse.Text, SQLServer.Datenbank.Text, SQLServer.LoginName.Text, SQLServer.Loginpasswort.Text, SQLServer.ServerPort.Text)
                Akt_All()
            End If
        End If
    End Sub
    Sub HS_Akt()
        Akt_All()
        Panel2.Visible = False
    End Sub
    ''' <summary>
    ''' The order matters. SQL startup comes first so the later steps can see a connection.
    ''' ShowDialog is modal, so user selection waits until the start help is closed.
    ''' </summary>
    Private Sub HS_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try_SQL_Startup()
        ' The start help appears if Starthilfe is on or if Einführung has not been set yet. Either
        ' condition alone is enough.
        If My.Settings.Starthilfe = True Or My.Settings.Einführung = False Then
            Starthilfe.ShowDialog()

        End If

        Select_App_User()

    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Savefile()
    End Sub
    ''' <summary>
    ''' Returns True without asking when setting 2 is on for the current user; that setting lets the
    ''' user skip the login prompt. Otherwise a modal Login dialog decides. Only DialogResult.OK
    ''' counts as success, so Cancel or closing the dialog gives False. Edit_user, Add_eintrag, the
    ''' export item and the settings menu call this before they proceed.
    ''' </summary>
    Function Try_Login() As Boolean
        If Settings.Read_Setting(2, AktUser.Text) = True Then
            Return True
        Else
            Dim form As New Login
            Dim result As DialogResult = form.ShowDialog

            If result = DialogResult.OK Then
                Return True
            Else
                Return False
            End If
        End If

    End Function
    Private Sub PictureBox3_Click(sender As Object, e As EventArgs)
        Changeeditmode(Bezeichnung)
    End Sub
    ''' <summary>
    ''' Flips a text box between editable and locked. A locked box gets the No cursor and an
    ''' editable one gets the I-beam, so two clicks bring the box back to where it started.
    ''' </summary>
    Private Sub Changeeditmode(sender As TextBox)
        If sender.Enabled = True Then
            sender.Enabled = False
            sender.Cursor = Cursors.No
        Else
            sender.Enabled = True
            sender.Cursor = Cursors.IBeam
        End If
    End Sub
    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        Changeeditmode(Benutzername)
        System.Media.SystemSounds.Asterisk.Play()
    End Sub

    Private Sub PictureBox8_Click(sender As Object, e As EventArgs) Handles PictureBox8.Click
        Changeeditmode(Email)
        System.Media.SystemSounds.Asterisk.Play()
    End Sub

    Private Sub PictureBox12_Click(sender As Object, e As EventArgs) Handles PictureBox12.Click
        Changeeditmode(Ort)
        System.Media.SystemSounds.Asterisk.Play()
    End Sub

    Private Sub PictureBox13_Click(sender As Object, e As EventArgs) Handles PictureBox13.Click
        Changeeditmode(Passwort)
        System.Media.SystemSounds.Asterisk.Play()
    End Sub

    Private Sub PictureBox16_Click(sender As Object, e As EventArgs) Handles PictureBox16.Click
        Changeeditmode(Infostxb)
        System.Media.SystemSounds.Asterisk.Play()
    End Sub

    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click
        My.Computer.Clipboard.SetText(Bezeichnung.Text)
        System.Media.SystemSounds.Asterisk.Play()
    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        My.Computer.Clipboard.SetText(Benutzername.Text)
        System.Media.SystemSounds.Asterisk.Play()

    End Sub

    Private Sub PictureBox7_Click(sender As Object, e As EventArgs) Handles PictureBox7.Click
        My.Computer.Clipboard.SetText(Email.Text)
        System.Media.SystemSounds.Asterisk.Play()

    End Sub

    Private Sub PictureBox10_Click(sender As Object, e As EventArgs) Handles PictureBox10.Click
        My.Computer.Clipboard.SetText(Passwort.Text)
        System.Media.SystemSounds.Asterisk.Play()
    End Sub

    Private Sub PictureBox15_Click(sender As Object, e As EventArgs) Handles PictureBox15.Click
        My.Computer.Clipboard.SetText(Infostxb.Text)
        System.Media.SystemSounds.Asterisk.Play()
    End Sub

    Private Sub PictureBox9_Click(sender As Object, e As EventArgs) Handles PictureBox9.Click
        ' Overwrites the e-mail box with the current user name, for accounts where the two are the
        ' same.
        Email.Text = Benutzername.Text
        System.Media.SystemSounds.Asterisk.Play()
    End Sub

    Private Sub PictureBox11_Click(sender As Object, e As EventArgs) Handles PictureBox11.Click
        My.Computer.Clipboard.SetText(Ort.Text)
        System.Media.SystemSounds.Asterisk.Play()
    End Sub

    ''' <summary>
    ''' When the dialog is cancelled, FileName stays empty and the check below leaves Ort unchanged.
    ''' Setting Ort.Text also fires Ort_TextChanged, which looks up an icon for the new path.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim openFileDialog1 As New OpenFileDialog With {
            .Multiselect = False,
            .RestoreDirectory = True,
            .Title = "Wähle dein Programm..."
        }
        openFileDialog1.ShowDialog()
        If Not openFileDialog1.FileName = Nothing Then
            Ort.Text = openFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Process.Start opens whatever Ort holds: a program, a document or a link. The sound plays
    ''' only if Start did not throw. Any failure, such as an empty or missing path, goes to the
    ''' error box instead.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Try
            Process.Start(Ort.Text)
            System.Media.SystemSounds.Asterisk.Play()

        Catch ex As Exception
            MsgBox("Fehler beim starten!, Fehler: " & ex.Message, MsgBoxStyle.Critical)

        End Try
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim laenge As String = InputBox("Passwortlänge: ", "")

        ' InputBox returns "" on Cancel or empty input, and then, as for any input that is no
        ' number, no password is generated. The sound plays either way.
        If IsNumeric(laenge) Then
            Passwort.Text = RandomString(laenge)
        End If
        System.Media.SystemSounds.Asterisk.Play()
    End Sub

    ''' <summary>
    ''' PasswordChar Nothing is the null character, which turns masking off. So the box switches
    ''' between showing "*" and showing the plain text.
    ''' </summary>
    Private Sub PictureBox14_Click(sender As Object, e As EventArgs) Handles PictureBox14.Click
        If Passwort.PasswordChar = "*" Then
            Passwort.PasswordChar = Nothing
        Else
            Passwort.PasswordChar = "*"
        End If
    End Sub

    ''' <summary>
    ''' Picks an image file for the entry. The path goes to Bild and the picture to iconp. A
    ''' cancelled dialog leaves an empty FileName and changes nothing.
    ''' </summary>
    Private Sub PictureBox18_Click(sender As Object, e As EventArgs) Handles PictureBox18.Click
        Dim openFileDialog1 As New OpenFileDialog With {
            .Filter = "Bilder|*.png;*.jpeg;*.bmp;*.jpg",
            .Multiselect = False,
            .RestoreDirectory = True
        }
        openFileDialog1.ShowDialog()


        If Not openFileDialog1.FileName = Nothing Then
            Bild.Text = openFileDialog1.FileName
            iconp.Image = Image.FromFile(openFileDialog1.FileName)
            System.Media.SystemSounds.Asterisk.Play()
        End If

    End Sub

    ''' <summary>
    ''' The hover colours work as a pair: entering the panel lightens it, and Panel3_MouseLeave sets
    ''' it back to SteelBlue.
    ''' </summary>
    Private Sub Panel3_MouseEnter(sender As Object, e As EventArgs) Handles Panel3.MouseEnter
        Panel3.BackColor = Color.LightSteelBlue
    End Sub

    Private Sub Panel3_MouseLeave(sender As Object, e As EventArgs) Handles Panel3.MouseLeave
        Panel3.BackColor = Color.SteelBlue

    End Sub

    Private Sub AktUser_Click(sender As Object, e As EventArgs) Handles AktUser.Click
        Context_Menü_system()
    End Sub

    ''' <summary>
    ''' Entering the user label lights Panel3 just as entering the panel does. Only leaving Panel3
    ''' resets the colour.
    ''' </summary>
    Private Sub AktUser_MouseEnter(sender As Object, e As EventArgs) Handles AktUser.MouseEnter
        Panel3.BackColor = Color.LightSteelBlue
    End Sub

    Private Sub ServerErstellenbtn_Click(sender As Object, e As EventArgs) Handles ServerErstellenbtn.Click
        Run_Site()
    End Sub
    ''' <summary>
    ''' Used_data gets AktUser as its output control, and show_App_User is then called on it. Every
    ''' account action and every per-user setting check reads the name from that label.
    ''' </summary>
    Sub Select_App_User()
        Dim Ausgabe As New Used_data With {.output = AktUser}

        Ausgabe.show_App_User()
    End Sub
    ''' <summary>
    ''' Builds a new menu with seven account actions each time it is opened. Each item's Click
    ''' handler passes AktUser.Text on to AddUser or resetsperre. Clicking the user label and
    ''' clicking Panel3 both open this menu.
    ''' </summary>
    Private Sub Context_Menü_system()
        Dim ContextMenüS As New ContextMenuStrip
        Dim newuser As New ToolStripMenuItem("Anderen Benutzer verwenden") With {.Image = My.Resources.Resources.User_Male_52px}
        ContextMenüS.Items.Add(newuser)

        AddHandler newuser.Click, AddressOf Change_user


        Dim Edituser As New ToolStripMenuItem("Account bearbeiten") With {.Image = My.Resources.Resources.icons8_Pencil_Drawing_48px}
        ContextMenüS.Items.Add(Edituser)
        Dim Deluser As New ToolStripMenuItem("Account löschen") With {.Image = My.Resources.Resources.Delete_40px}
        ContextMenüS.Items.Add(Deluser)
        Dim Lockuser As New ToolStripMenuItem("Account Sperren") With {.Image = My.Resources.Resources.Password_52px}
        ContextMenüS.Items.Add(Lockuser)


        Dim pwchange As New ToolStripMenuItem("Passwort ändern") With {.Image = My.Resources.Resources.Password_52px}
        ContextMenüS.Items.Add(pwchange)
        Dim pwforget As New ToolStripMenuItem("Passwort vergessen (zurücksetzen)") With {.Image = My.Resources.Resources.Password_52px}
        ContextMenüS.Items.Add(pwforget)
        Dim admintoken As New ToolStripMenuItem("Admintoken verwenden") With {.Image = My.Resources.Resources.Password_52px}
        ContextMenüS.Items.Add(admintoken)

        AddHandler Edituser.Click, AddressOf Edit_user
        AddHandler Deluser.Click, AddressOf Delete_user
        AddHandler Lockuser.Click, AddressOf Lock_user
        AddHandler pwchange.Click, AddressOf Password_change
        AddHandler pwforget.Click, AddressOf Password_forget
        AddHandler admintoken.Click, AddressOf token_login
        ContextMenüS.Show(AktUser, AktUser.Location)

    End Sub
    Private Sub Change_user(sender As Object, e As EventArgs)
        Select_App_User()
    End Sub
    ''' <summary>
    ''' This is the only account action here that goes through Try_Login. Delete, lock and the three
    ''' password items pass the name on without a login.
    ''' </summary>
    Private Sub Edit_user(sender As Object, e As EventArgs)
        If Try_Login() Then AddUser.Edit_Account(AktUser.Text)
    End Sub
    Private Sub Delete_user(sender As Object, e As EventArgs)
        AddUser.Delete(AktUser.Text)
    End Sub
    Private Sub Lock_user(sender As Object, e As EventArgs)
        AddUser.Sperren(AktUser.Text)
    End Sub
    Private Sub Password_change(sender As Object, e As EventArgs)
        resetsperre.updatepw(AktUser.Text)
    End Sub
    Private Sub Password_forget(sender As Object, e As EventArgs)
        resetsperre.resetpw(AktUser.Text)
    End Sub
    Private Sub token_login(sender As Object, e As EventArgs)
        resetsperre.load_token(AktUser.Text)
    End Sub
    Private Sub ServerStartenbtn_Click(sender As Object, e As EventArgs) Handles ServerStartenbtn.Click

    End Sub

    Private Sub PictureBox17_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Panel3_Click(sender As Object, e As EventArgs) Handles Panel3.Click
        Context_Menü_system()
    End Sub

    Private Sub DB_ItemActivate(sender As Object, e As EventArgs) Handles DB.ItemActivate

    End Sub

    ''' <summary>
    ''' "/" is the top level of the table. At that level the search looks up accounts and not
    ''' entries, and akt_tabelle then reloads the list.
    ''' </summary>
    Private Sub PictureBox20_Click(sender As Object, e As EventArgs) Handles PictureBox20.Click
        AktPfad.Text = "/"
        akt_tabelle()

    End Sub

    Private Sub Akt_Click(sender As Object, e As EventArgs) Handles Akt.Click
        HS_Akt()
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs)

        Panel2.Visible = False
        AktPfad.Text = "/"
        akt_tabelle()

    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        Add_eintrag()
    End Sub
    ''' <summary>
    ''' The user is selected again first, because setting 10 is read for whoever is current after
    ''' that step. When the setting is off, the entry creator opens at once. When it is on, it opens
    ''' only after a successful login.
    ''' </summary>
    Sub Add_eintrag()
        Select_App_User()
        If Settings.Read_Setting(10, AktUser.Text) = False Then


            Load_Ersteller()
        Else
            If Try_Login() = True Then
                Load_Ersteller()

            End If
        End If

    End Sub
    Private Sub DB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DB.SelectedIndexChanged


    End Sub

    ''' <summary>
    ''' Deleting needs a selected row and a path below "/". At the top level the rows are accounts,
    ''' not entries.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        If DB.SelectedIndices.Count = 0 Or AktPfad.Text = "/" Then
            MsgBox("Bitte wählen sie erst einen Eintrag in der Tabelle!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        For Each Index In DB.SelectedIndices
            Dim Eintrag = DB.Items.Item(Index).Text
            ' Remove(0, 1) drops the leading slash, so a path of "/Mail" passes "Mail" as the
            ' folder. Delete_File is called once for each selected row.
            Delete_File(AktPfad.Text.Remove(0, 1), Eintrag)
        Next
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        Adresse_öffnen("https://wiki.example/Wiki/KeyManager_Wiki.html")
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub
    ''' <summary>
    ''' The Uri constructor accepts only absolute URIs. A plain word such as "mail" throws
    ''' UriFormatException and gives False. A drive path like "C:\x" parses as a file URI and gives
    ''' True. Any other exception, for example on Nothing, also ends in False.
    ''' </summary>
    Function Is_URI(Text As String) As Boolean
        Try
            Dim found As New Uri(Text)
            Return True
        Catch ex As UriFormatException
        Catch ex As Exception
        End Try
        Return False
    End Function
    ''' <summary>
    ''' On Enter, text that parses as a URI is searched as an entry link. Otherwise the search
    ''' depends on where the table is: at "/" it searches accounts, and below it searches entries.
    ''' </summary>
    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyData = Keys.Enter Then
            If Is_URI(TextBox1.Text) = True Then

                Show_Einträge_Suche_Link(TextBox1.Text)
            Else
                If AktPfad.Text = "/" Then
                    Show_Accounts_Suche(TextBox1.Text)
                Else
                    Show_Einträge_Suche(TextBox1.Text)

                End If
            End If
        End If
    End Sub

    Private Sub TextBox1_Click(sender As Object, e As EventArgs) Handles TextBox1.Click

        ' "Suche..." is placeholder text. It is cleared on the first click so the user does not
        ' have to delete it before typing.
        If TextBox1.Text = "Suche..." Then TextBox1.Text = ""


    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' In VB an empty string compares equal to Nothing, so an emptied search box gets its
    ''' placeholder back when the mouse enters Panel1.
    ''' </summary>
    Private Sub Panel1_MouseEnter(sender As Object, e As EventArgs) Handles Panel1.MouseEnter
        If TextBox1.Text = Nothing Then
            TextBox1.Text = "Suche..."
        End If

    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        InfoBox.Show()
    End Sub

    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        ' Each folder under Path is deleted permanently after its own confirmation dialog.
        ' UICancelOption.DoNothing means cancelling one dialog skips that folder without an
        ' exception, and the second folder is still offered.
        My.Computer.FileSystem.DeleteDirectory(Path & "/Account", FileIO.UIOption.AllDialogs, FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.DoNothing)
        My.Computer.FileSystem.DeleteDirectory(Path & "/Einträge", FileIO.UIOption.AllDialogs, FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.DoNothing)

    End Sub

    ''' <summary>
    ''' Strength is checked again on every change to the password text, and the result is shown in
    ''' the Safety control.
    ''' </summary>
    Private Sub Passwort_TextChanged(sender As Object, e As EventArgs) Handles Passwort.TextChanged
        Verschlüsseln.PW_Safety(Passwort, Safety)
    End Sub
    Private Sub Server_Click(sender As Object, e As EventArgs) Handles Server.Click
        SQLServer.Show()
    End Sub

    Private Sub PictureBox3_Click_1(sender As Object, e As EventArgs) Handles PictureBox3.Click
        Panel2.Visible = False
    End Sub

    ''' <summary>
    ''' Draws two fixed strings at (100, 100) and (100, 125). Both fonts are disposed once the page
    ''' has been drawn.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim textFont1 As New Font("Time New Roman", 14)
        Dim textFont2 As New Font("Time New Roman", 12)

        e.Graphics.DrawString("test", textFont1, Brushes.Chocolate, 100, 100)
        e.Graphics.DrawString("body", textFont2, Brushes.CornflowerBlue, 100, 125)
        textFont1.Dispose() : textFont2.Dispose()
    End Sub

    ''' <summary>
    ''' Exports the details of each selected entry, using the same path rule as the delete item.
    ''' </summary>
    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click

        If DB.SelectedIndices.Count = 0 Or AktPfad.Text = "/" Then
            MsgBox("Bitte wählen sie erst einen Eintrag in der Tabelle!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        For Each Index In DB.SelectedIndices
            Dim Eintrag = DB.Items.Item(Index).Text
            ' Setting 6 is read inside the loop. When it is on, Try_Login runs once for each
            ' selected row, so selecting three entries can show the login dialog three times.
            If Settings.Read_Setting(6, AktUser.Text) = False Then


                Get_Infos_Out(AktPfad.Text.Remove(0, 1), Eintrag)
            Else
                If Try_Login() = True Then

                    Get_Infos_Out(AktPfad.Text.Remove(0, 1), Eintrag)
                End If
            End If

        Next

    End Sub

    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click
        Backup.Show()
    End Sub

    ''' <summary>
    ''' Encrypts a whole text file. Yes writes a copy next to the original, so "notes.txt" becomes
    ''' "notes_Verschlüsselt.txt". No overwrites the original in place. A cancelled file dialog does
    ''' nothing, and read or write errors end in a message box.
    ''' </summary>
    Private Sub ToolStripMenuItem11_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem11.Click
        Dim openFileDialog1 As New OpenFileDialog With {
            .Filter = "Textdokumente|*.txt",
            .Multiselect = False,
            .RestoreDirectory = True
        }

        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                Dim eintrag As String

                ' ReadToEnd takes the whole stream, so Peek returns -1 afterwards and the loop
                ' ends after one pass. An empty file never enters the loop and leaves eintrag as
                ' Nothing.
                Using sr As IO.StreamReader = IO.File.OpenText(openFileDialog1.FileName)
                    Do While sr.Peek >= 0
                        eintrag = sr.ReadToEnd
                    Loop
                End Using

                Dim newtext As String = Verschlüsseln.Encrypt(eintrag)

                If MsgBox("Soll eine Kopie der Datei: " & openFileDialog1.SafeFileName & " verschlüsselt werden? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                    Using sw As IO.StreamWriter = IO.File.CreateText(IO.Path.GetDirectoryName(openFileDialog1.FileName) & "/" & IO.Path.GetFileNameWithoutExtension(openFileDialog1.FileName) & "_Verschlüsselt.txt")
                        sw.Write(newtext)
                    End Using
                Else
                    Using sw As IO.StreamWriter = IO.File.CreateText(openFileDialog1.FileName)
                        sw.Write(newtext)
                    End Using

                End If
                MsgBox("Datei wurde verschlüsselt", MsgBoxStyle.Information)

            Catch ex As Exception
                MsgBox("Fehler beim erstellen der Datei! Fehler: " & ex.Message, MsgBoxStyle.Exclamation)

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Decryption always overwrites the chosen file in place. Unlike encryption, it offers no copy.
    ''' </summary>
    Private Sub ToolStripMenuItem12_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem12.Click
        Dim openFileDialog1 As New OpenFileDialog With {
            .Filter = "Textdokumente|*.txt",
            .Multiselect = False,
            .RestoreDirectory = True
        }

        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                Dim eintrag As String

                Using sr As IO.StreamReader = IO.File.OpenText(openFileDialog1.FileName)
                    Do While sr.Peek >= 0
                        eintrag = sr.ReadToEnd
                    Loop
                End Using

                Dim newtext As String = Verschlüsseln.Decrypt(eintrag)

                Using sw As IO.StreamWriter = IO.File.CreateText(openFileDialog1.FileName)
                    sw.Write(newtext)
                End Using
                MsgBox("Datei wurde entschlüsselt", MsgBoxStyle.Information)

            Catch ex As Exception
                MsgBox("Fehler beim erstellen der Datei! Fehler: " & ex.Message, MsgBoxStyle.Exclamation)

            End Try
        End If
    End Sub

    ''' <summary>
    ''' The settings window opens only after Try_Login succeeds, whether the login was skipped by
    ''' setting or confirmed in the dialog.
    ''' </summary>
    Private Sub EinstellungenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EinstellungenToolStripMenuItem.Click
        If Try_Login() = True Then
            Settings.Show()
        End If

    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint

    End Sub

    ''' <summary>
    ''' GetData is asked for a bitmap, with conversion allowed. When the dropped data has no bitmap
    ''' form, it returns Nothing and the picture box is cleared.
    ''' </summary>
    Private Sub iconp_DragDrop(sender As Object, e As DragEventArgs) Handles iconp.DragDrop
        iconp.Image = e.Data.GetData(DataFormats.Bitmap, True)
    End Sub

    Private Sub iconp_DragEnter(sender As Object, e As DragEventArgs) Handles iconp.DragEnter

        If e.Data.GetDataPresent(DataFormats.Bitmap) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        AktPfad.Text = "/"
        akt_tabelle()
    End Sub

    Private Sub ToolStripMenuItem14_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem14.Click
        Support.Show()
    End Sub

    ''' <summary>
    ''' The local iconp holds the icon path and hides the form's picture box of the same name, so
    ''' the box is reached through Me. Get_Icon returns Nothing when there is no icon, and then the
    ''' current picture stays.
    ''' </summary>
    Private Sub Ort_TextChanged(sender As Object, e As EventArgs) Handles Ort.TextChanged
        Dim iconp As String = Icon_URL.Get_Icon(Ort.Text)
        If Not iconp = Nothing Then

            Bild.Text = iconp
            ' The old image is disposed before it is replaced. Image.FromFile keeps its source
            ' file open for as long as the image lives.
            Me.iconp.Image?.Dispose()
            Me.iconp.Image = Image.FromFile(iconp)
        End If

    End Sub

    ''' <summary>
    ''' Clears the browser data and then removes the Temp folder with all its contents. Any error
    ''' from the deletion is swallowed, so closing always goes on.
    ''' </summary>
    Private Sub HS_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Clear_browser()
        If My.Computer.FileSystem.DirectoryExists(Path & "/Temp") Then

            Try
                My.Computer.FileSystem.DeleteDirectory(Path & "/Temp", FileIO.DeleteDirectoryOption.DeleteAllContents)

            Catch ex As Exception
            End Try

        End If
    End Sub


    Private Sub AutostartToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AutostartToolStripMenuItem.Click
        ' Only the No answer removes the startup shortcut. Autostart is set off first, so it is off
        ' even when there is no shortcut to delete. A Yes answer only sets the setting and writes
        ' no shortcut here.
        If MsgBox("Willst du dass sich KeyManager automatisch beim Computerstart startet?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then

            Try
                My.Settings.Autostart = False
                My.Computer.FileSystem.DeleteFile(Environment.GetFolderPath(Environment.SpecialFolder.Startup) & "/KeyManager.lnk")
            Catch ex As Exception
            End Try


        Else
            My.Settings.Autostart = True

        End If


    End Sub

    ''' <summary>
    ''' Opens the on-screen keyboard without blocking, with the password box as the field it types
    ''' into.
    ''' </summary>
    Private Sub PictureBox17_Click_1(sender As Object, e As EventArgs) Handles PictureBox17.Click
        Dim use As New VTastatur With {.output = Passwort}


        use.Show()

    End Sub

    Private Sub PictureBox21_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Shows the stored user names through Used_data, with the user name box set as its output
    ''' control.
    ''' </summary>
    Private Sub PictureBox22_Click(sender As Object, e As EventArgs) Handles PictureBox22.Click
        Dim use As New Used_data With {.output = Benutzername}

        use.show_Benutzernamen()
    End Sub

    ''' <summary>
    ''' Same pattern as the user name picker, with the e-mail box as the output control.
    ''' </summary>
    Private Sub PictureBox23_Click(sender As Object, e As EventArgs) Handles PictureBox23.Click
        Dim use As New Used_data With {.output = Email}

        use.show_Email()
    End Sub

    Private Sub Email_TextChanged(sender As Object, e As EventArgs) Handles Email.TextChanged

    End Sub

    Private Sub Benutzername_TextChanged(sender As Object, e As EventArgs) Handles Benutzername.TextChanged

    End Sub

    Private Sub Benutzername_MouseDown(sender As Object, e As MouseEventArgs) Handles Benutzername.MouseDown
    End Sub

    ''' <summary>
    ''' Enter moves on to the location field, continuing the chain name → user name and e-mail →
    ''' location.
    ''' </summary>
    Private Sub Email_KeyDown(sender As Object, e As KeyEventArgs) Handles Email.KeyDown
        If e.KeyCode = Keys.Enter Then
            Ort.Focus()
        End If
    End Sub

    Private Sub Bezeichnung_TextChanged(sender As Object, e As EventArgs) Handles Bezeichnung.TextChanged

    End Sub

    ''' <summary>
    ''' Enter in the name box moves focus to the user name box.
    ''' </summary>
    Private Sub Bezeichnung_KeyDown(sender As Object, e As KeyEventArgs) Handles Bezeichnung.KeyDown
        If e.KeyCode = Keys.Enter Then
            Benutzername.Focus()
        End If
    End Sub
End Class
