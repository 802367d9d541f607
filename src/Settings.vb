' Stores eleven yes/no options for each user in an INI file under Infos.Path/Settings, one
' numbered section per option with the key "Wert" holding an encrypted "True" or "False" string.
' On load the form reads the full array through Get_Settings and maps indexes 0–10 onto three
' radio buttons and eight check boxes. Speichern_Click collects the controls in that same order
' and writes them back through Write_Settings. Get_Settings first runs Override_check_Settings,
' which fills each empty section with its default from Get_default_Wert. Read_Setting gives other
' code a single value and creates the file from defaults if it does not exist yet.
Imports System.ComponentModel
Imports System.Text

Public Class Settings

    'Primitives INI-Datei
#Region "INI-Lösung"

    ''' <summary>
    ''' Number of stored options: the loops use sections "1" through Settings_Count, and array index
    ''' equals section number minus one.
    ''' </summary>
    Const Settings_Count As Integer = 11

#Region "Laden"
    Private Sub Settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim Benutzer As String = HS.AktUser.Text

        ' Unlike Read_Setting, loading does not create a missing file; it reports the error and
        ' closes the form.
        If My.Computer.FileSystem.FileExists(Infos.Path & "/Settings/" & Benutzer & "_Settings.INI") = False Then
            MsgBox("Einstellungsdatei wurde nicht gefunden! ", MsgBoxStyle.Critical)
            Close()
            Exit Sub
        End If

        Try
            Titel.Text = "Einstellungen von " & Benutzer
            Dim Werte() As String = Get_Settings(Benutzer)
            ' Stored strings are "True" or "False" and are converted implicitly to Boolean; any
            ' other text throws and ends in the Catch below.
            RadioButton1.Checked = Werte(0)
            RadioButton2.Checked = Werte(1)
            RadioButton3.Checked = Werte(2)
            CheckBox1.Checked = Werte(3)
            CheckBox2.Checked = Werte(4)
            CheckBox3.Checked = Werte(5)
            CheckBox4.Checked = Werte(6)
            CheckBox5.Checked = Werte(7)
            CheckBox6.Checked = Werte(8)
            CheckBox7.Checked = Werte(9)
            CheckBox8.Checked = Werte(10)

            TextBox1.Text = My.Settings.PasswortString
        Catch ex As Exception
            MsgBox("Fehler beim Laden der Daten! Fehler: " & ex.Message, MsgBoxStyle.Critical)
            Close()
        End Try


    End Sub
#End Region

#Region "Speichern"
    Private Sub Speichern_Click(sender As Object, e As EventArgs) Handles Speichern.Click

        Try
            ' The order must match Settings_Load: indexes 0–2 are the radio buttons and 3–10 are
            ' the check boxes.
            Dim Werte() As String = {RadioButton1.Checked.ToString, RadioButton2.Checked.ToString, RadioButton3.Checked.ToString,
                CheckBox1.Checked.ToString, CheckBox2.Checked.ToString, CheckBox3.Checked.ToString,
                CheckBox4.Checked.ToString, CheckBox5.Checked.ToString, CheckBox6.Checked.ToString,
                CheckBox7.Checked.ToString, CheckBox8.Checked.ToString}

            Write_Settings(Werte, HS.AktUser.Text)
            MsgBox("Einstellungen wurden gespeichert!", MsgBoxStyle.Information)

            Close()
        Catch ex As Exception
            MsgBox("Fehler beim Speichern der Einstellungen! Fehler: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Settings_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
    End Sub
#End Region

#Region "INI-Dateien Verwalten"

    Public Sub Write_Standard_Ini(Benutzer As String)
        Dim Werte() As String =
            {Get_default_Wert(0), Get_default_Wert(1), Get_default_Wert(2),
            Get_default_Wert(3), Get_default_Wert(4), Get_default_Wert(5), Get_default_Wert(6),
            Get_default_Wert(7), Get_default_Wert(8), Get_default_Wert(9), Get_default_Wert(10)}
        Write_Settings(Werte, Benutzer)
    End Sub

    Public Sub Write_Settings(Werte As Array, Benutzer As String)

        If My.Computer.FileSystem.DirectoryExists(Infos.Path & "/Settings") = False Then MkDir(Infos.Path & "/Settings")

        ' Section i receives Werte(i - 1); for example, i = 1 stores index 0 (RadioButton1). Werte
        ' needs at least Settings_Count elements.
        For i = 1 To Settings_Count Step 1
            INIsave.WritePrivateProfileString(i.ToString, "Wert", Verschlüsseln.Encrypt(Werte(i - 1)), pfad(Benutzer))
        Next

        ' The stored password is only replaced when the box is non-empty, so a cleared box keeps
        ' the old value. Write_Standard_Ini also reaches this step with the form's current
        ' TextBox1.
        If TextBox1.Text <> Nothing Then
            My.Settings.PasswortString = TextBox1.Text
        End If
    End Sub

    ''' <summary>
    ''' The index order must match the control order used in Settings_Load and Speichern_Click.
    ''' </summary>
    Public Function Get_default_Wert(Index As Integer) As String

        ' Among the radio-button defaults only index 0 is True, so a fresh file selects the first
        ' option.
        Select Case Index
            Case 0
                Return True.ToString

            Case 1
                Return False.ToString

            Case 2
                Return False.ToString

            Case 3
                Return True.ToString

            Case 4
                Return False.ToString

            Case 5
                Return True.ToString

            Case 6
                Return False.ToString

            Case 7
                Return True.ToString

            Case 8
                Return True.ToString

            Case 9
                Return True.ToString

            Case 10
                Return False.ToString

            Case Else

        End Select
    End Function

    Public Function Read_Setting(Index As Integer, Benutzer As String) As Object
        ' A missing file is first built entirely from defaults, so the read below finds every
        ' section.
        If My.Computer.FileSystem.FileExists(pfad(Benutzer)) = False Then
            Write_Standard_Ini(Benutzer)
        End If

        Try
            ' The whole decrypted array is read and then indexed; an Index outside 0–10 throws and
            ' is reported in the message box.
            Return Get_Settings(Benutzer)(Index)
        Catch ex As Exception
            MsgBox("Fehler beim Laden der Einstellungen! Fehler: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function

    Private Sub Write_One_Setting(Index As Integer, benutzer As String)
        ' Index is zero-based and the section is one-based, so index 0 writes section "1".
        INIsave.WritePrivateProfileString((Index + 1).ToString, "Wert", Verschlüsseln.Encrypt(Get_default_Wert(Index)), pfad(benutzer))
    End Sub

    Public Function Get_Settings(Benutzer As String) As Array
        Override_check_Settings(Benutzer)
        ' One buffer is reused for every section, and its capacity is passed as the maximum length
        ' to read.
        Dim Wert As New StringBuilder(1024)
        Dim Werte(Settings_Count - 1) As String
        For i = 1 To Settings_Count Step 1
            INIRead.Lesen(i.ToString, "Wert", "", Wert, Wert.Capacity, pfad(Benutzer))
            Werte(i - 1) = Verschlüsseln.Decrypt(Wert.ToString)
        Next
        Return Werte
    End Function

    ''' <summary>
    ''' Built the same way as the existence check in Settings_Load, so both must change together.
    ''' </summary>
    Private Function pfad(benutzer As String)
        Return Infos.Path & "/Settings/" & benutzer & "_Settings.INI"
    End Function

#End Region

    Private Sub Override_check_Settings(Benutzer As String)
        Dim Wert As New StringBuilder(1024)
        For i = 1 To Settings_Count Step 1
            INIRead.Lesen(i.ToString, "Wert", "", Wert, Wert.Capacity, pfad(Benutzer))
            ' An empty read counts as unset, because the default passed to Lesen is "". Only that
            ' entry is rewritten with its default, and the other sections are left as they are.
            If Wert.ToString = Nothing Then
                Write_One_Setting(i - 1, Benutzer)
            End If
        Next
    End Sub

#End Region

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Adresse_öffnen("https://wiki.example/Wiki/KeyManager_Wiki.html")
    End Sub
End Class
