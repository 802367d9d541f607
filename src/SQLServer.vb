''' <summary>
''' Collects database login data (user, password, server address, port and database name), checks it
''' against each field's placeholder text, hands it to SQLHandler.Start to connect, and then stores
''' each value through Verschlüsseln.Encrypt in SQL.INI. On load, the StartSQL setting decides
''' through CheckBox1 whether readout fills the fields back from that file. Set_Server_Online and
''' Set_Server_Offline show the connection state on this form's icon and on HS's icon. When the user
''' closes the window it is only hidden, so the instance and its field values remain for the next
''' time it is shown.
''' </summary>
Public Class SQLServer

    Private Sub Verbinden_Click(sender As Object, e As EventArgs) Handles Verbinden.Click
        ' Start is reached here only when Is_possible passes, so it gets no field that is empty or
        ' still shows its placeholder.
        If Is_possible() = False Then
            MsgBox("Bitte fülle alle Felder aus!", MsgBoxStyle.Exclamation)
        Else
            ' If Start throws, Create_Save and Akt_ALL are skipped, so the settings are stored
            ' only after Start returns.
            SQLHandler.Start(Loginadresse.Text, Datenbank.Text, LoginName.Text, Loginpasswort.Text, ServerPort.Text)
            Create_Save()
            ' Akt_ALL runs only after Start has returned and the settings have been written.
            SQLHandler.Akt_ALL()
        End If

    End Sub

    Public Sub Set_Server_Online()
        ' Both icons are set together so that the two views show the same state.
        HS.Servericon.Image = My.Resources.Ok_48px
        Me.Servericon.Image = My.Resources.Ok_48px
    End Sub

    Public Sub Set_Server_Offline()
        HS.Servericon.Image = My.Resources.Delete_40px
        Servericon.Image = My.Resources.Delete_40px
    End Sub

    Private Sub Create_Save()
        ' Create_Save and readout build the same path, so a change here must also be made in
        ' readout.
        Dim INIPath As String = Path + "/Ressourcen/SQL.INI"
        ' Each value gets its own section, all under the key Wert, and is written only in
        ' encrypted form. readout reads the same five sections back.
        INIsave.WritePrivateProfileString("UserID", "Wert", Verschlüsseln.Encrypt(LoginName.Text), INIPath)
        INIsave.WritePrivateProfileString("Loginpasswort", "Wert", Verschlüsseln.Encrypt(Loginpasswort.Text), INIPath)
        INIsave.WritePrivateProfileString("Loginadresse", "Wert", Verschlüsseln.Encrypt(Loginadresse.Text), INIPath)
        INIsave.WritePrivateProfileString("ServerPort", "Wert", Verschlüsseln.Encrypt(ServerPort.Text), INIPath)
        INIsave.WritePrivateProfileString("Datenbank", "Wert", Verschlüsseln.Encrypt(Datenbank.Text), INIPath)
    End Sub

    Public Function Is_possible() As Boolean
        ' In Visual Basic, comparing a string to Nothing with = also matches an empty string, so
        ' each test rejects both empty text and the field's placeholder. The first failing field
        ' returns False. For example, ServerPort still reading ServerPort gives False even if
        ' every other field is filled.
        If LoginName.Text = Nothing Or LoginName.Text = "UserID" Then
            Return False
        ElseIf Loginpasswort.Text = Nothing Or Loginpasswort.Text = "Passwort" Then
            Return False
        ElseIf Loginadresse.Text = Nothing Or Loginadresse.Text = "ServerAdresse" Then
            Return False
        ElseIf ServerPort.Text = Nothing Or ServerPort.Text = "ServerPort" Then
            Return False
        ElseIf Datenbank.Text = Nothing Or Datenbank.Text = "Datenbank" Then
            Return False
        End If
        Return True
    End Function

    Public Sub readout()
        ' Nothing is read unless CheckBox1 is ticked and the file exists. Otherwise the fields
        ' keep their current text.
        If CheckBox1.Checked = True Then
            Dim File As String = Path + "/Ressourcen/SQL.INI"
            If My.Computer.FileSystem.FileExists(File) Then
                ' One buffer of 1024 characters serves all five reads, and its Capacity is passed
                ' as the size limit.
                Dim Werte As New System.Text.StringBuilder(1024)

                HS.Bezeichnung.Text = Me.Name
                ' An empty default is given, so a missing section yields empty text, and that
                ' empty text is then passed to Decrypt.
                INIRead.Lesen("UserID", "Wert", "", Werte, Werte.Capacity, File)
                LoginName.Text = Verschlüsseln.Decrypt(Werte.ToString)
                ' Clearing the buffer between reads keeps the previous value out of the next one.
                Werte.Clear()

                INIRead.Lesen("Loginpasswort", "Wert", "", Werte, Werte.Capacity, File)
                Loginpasswort.Text = Verschlüsseln.Decrypt(Werte.ToString)
                Werte.Clear()

                INIRead.Lesen("Loginadresse", "Wert", "", Werte, Werte.Capacity, File)
                Loginadresse.Text = Verschlüsseln.Decrypt(Werte.ToString)
                Werte.Clear()

                INIRead.Lesen("ServerPort", "Wert", "", Werte, Werte.Capacity, File)
                ServerPort.Text = Verschlüsseln.Decrypt(Werte.ToString)
                Werte.Clear()

                INIRead.Lesen("Datenbank", "Wert", "", Werte, Werte.Capacity, File)
                Datenbank.Text = Verschlüsseln.Decrypt(Werte.ToString)
                Werte.Clear()

            End If
        End If
    End Sub

    Private Sub SQLServer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The box is set before readout is called because readout checks it.
        CheckBox1.Checked = My.Settings.StartSQL
        readout()
    End Sub

    Private Sub LoginName_TextChanged(sender As Object, e As EventArgs) Handles LoginName.TextChanged

    End Sub

    Private Sub LoginName_Click(sender As Object, e As EventArgs) Handles LoginName.Click
        ' Clicking a field clears its placeholder text but leaves typed input alone.
        If LoginName.Text = "UserID" Then
            LoginName.Text = ""
        End If
    End Sub

    Private Sub Loginpasswort_TextChanged(sender As Object, e As EventArgs) Handles Loginpasswort.TextChanged

    End Sub

    Private Sub Loginpasswort_Click(sender As Object, e As EventArgs) Handles Loginpasswort.Click

    End Sub

    Private Sub Loginadresse_TextChanged(sender As Object, e As EventArgs) Handles Loginadresse.TextChanged

    End Sub

    Private Sub Loginadresse_Click(sender As Object, e As EventArgs) Handles Loginadresse.Click
        If Loginadresse.Text = "ServerAdresse" Then
            Loginadresse.Text = ""
        End If
    End Sub

    Private Sub ServerPort_TextChanged(sender As Object, e As EventArgs) Handles ServerPort.TextChanged

    End Sub

    Private Sub ServerPort_Click(sender As Object, e As EventArgs) Handles ServerPort.Click
        If ServerPort.Text = "ServerPort" Then
            ServerPort.Text = ""
        End If
    End Sub

    Private Sub Datenbank_TextChanged(sender As Object, e As EventArgs) Handles Datenbank.TextChanged

    End Sub

    Private Sub Datenbank_Click(sender As Object, e As EventArgs) Handles Datenbank.Click
        If Datenbank.Text = "Datenbank" Then
            Datenbank.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Each of these picture boxes only shows a help text for one field.
    ''' </summary>
    Private Sub PictureBox16_Click(sender As Object, e As EventArgs) Handles PictureBox16.Click
        MsgBox("Benutzernamen der Datenbank", MsgBoxStyle.Information)
    End Sub

    Private Sub PictureBox15_Click(sender As Object, e As EventArgs) Handles PictureBox15.Click
        MsgBox("Passwort der Datenbank", MsgBoxStyle.Information)
    End Sub

    Private Sub PictureBox14_Click(sender As Object, e As EventArgs) Handles PictureBox14.Click
        MsgBox("IP Adresse des Servers", MsgBoxStyle.Information)
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        MsgBox("Port des Servers", MsgBoxStyle.Information)
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        MsgBox("Name der Datenbank", MsgBoxStyle.Information)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Only the connection is dropped. The fields and SQL.INI stay as they are.
        SQLHandler.Disconnect()
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' This keeps StartSQL in step with the box, and Load reads it back. The designer's tick
        ' comes before the form has a handle and leaves StartSQL as saved.
        If IsHandleCreated Then My.Settings.StartSQL = CheckBox1.Checked

    End Sub

    Private Sub SQLServer_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only a user close is cancelled and turned into a hide. Every other reason has an empty
        ' case, so that close goes ahead.
        Select Case e.CloseReason
            Case CloseReason.ApplicationExitCall
            Case CloseReason.FormOwnerClosing
            Case CloseReason.MdiFormClosing
            Case CloseReason.None
            Case CloseReason.TaskManagerClosing
            Case CloseReason.UserClosing
                e.Cancel = True
                Me.Hide()
            Case CloseReason.WindowsShutDown
        End Select
    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

    End Sub

    Private Sub LinkLabel1_LinkClicked_1(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Both links go through Adresse_öffnen with a fixed address.
        Adresse_öffnen("https://www.freemysqlhosting.net/register/ ")
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Adresse_öffnen("https://wiki.example/Wiki/KeyManager_Wiki.html")
    End Sub
End Class
