' Handles the login-page and menu actions of the main form for entries in the DB list: it moves
' focus between input fields on Enter, creates or edits login data for selected entries, prints,
' and opens the browser or help pages. Create_anmeldeseite and Edit_anmeldedata read the entry's
' INI file, decrypt its access value and check read rights before LoginManager is used. The menu
' handlers loop over the selected DB rows and pass each row's text to these methods. The current
' user in AktUser and the path in AktPfad are shared state for every check, and "/" in AktPfad
' marks the level where rows are opened rather than treated as entries.
Imports System.Text

Partial Public Class HS
    Inherits System.Windows.Forms.Form

#Region "Fenster Funktionen"
    Private Sub Benutzername_KeyDown(sender As Object, e As KeyEventArgs) Handles Benutzername.KeyDown
        ' Enter moves focus to the next input field: Benutzername to Email, Ort to Passwort, and
        ' Passwort to Infostxb.
        If e.KeyCode = Keys.Enter Then
            Email.Focus()
        End If
    End Sub

    Private Sub Ort_KeyDown(sender As Object, e As KeyEventArgs) Handles Ort.KeyDown
        If e.KeyCode = Keys.Enter Then
            Passwort.Focus()
        End If
    End Sub


    Private Sub Passwort_MouseDown(sender As Object, e As MouseEventArgs) Handles Passwort.MouseDown

    End Sub

    Private Sub Passwort_KeyDown(sender As Object, e As KeyEventArgs) Handles Passwort.KeyDown
        If e.KeyCode = Keys.Enter Then
            Infostxb.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Updatebutton
    ''' Öffnet den Browser mit der Update-Seite
    ''' </summary>
    Private Sub Update_Click(sender As Object, e As EventArgs) Handles Update.Click
        Adresse_öffnen("http://vendor-site.example")
    End Sub


    Private Sub Benutzername_Click(sender As Object, e As EventArgs) Handles Benutzername.Click

    End Sub

#End Region

    ''' <summary>
    ''' Falls AktuserName aktualisiert wird datei User vom Disk laden
    ''' </summary>
    Private Sub AktUser_TextChanged(sender As Object, e As EventArgs) Handles AktUser.TextChanged
        ' "---" is the placeholder user name, so it is never written through Used_data.
        If Not AktUser.Text = "---" Then
            Used_data.Write_Benutzer(AktUser.Text)
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ToolStripMenuItem16_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem16.Click
        'Selected Index and Active User
        If DB.SelectedIndices.Count = 0 Or AktPfad.Text = "/" Then
            ' Or evaluates both operands, and either an empty selection or the root path "/" stops
            ' the action.
            MsgBox("Bitte wählen sie erst einen Eintrag in der Tabelle!", MsgBoxStyle.Exclamation)
        Else
            ' Each selected row runs Create_anmeldeseite on its own, so rights messages and login
            ' prompts can appear once per row.
            For Each item In DB.SelectedIndices
                'Eintrag auslesen
                Dim text As String = DB.Items.Item(item).Text
                'Ruft die Funktion auf sie Create_anmeldeseite
                Create_anmeldeseite(text)
                '---------------------
            Next
        End If
    End Sub

    ''' <summary>
    ''' Erstellt eine Anmeldeseite für einen Dbeintrag
    ''' </summary>
    ''' <param name="text">Name des Eintrages</param>
    Public Sub Create_anmeldeseite(text As String)
        Dim builder As New StringBuilder(1024)
        ' The path is built as Infos.Path/<Get_User result>/DB/<entry>.INI. For example, with
        ' Get_User returning "u1" and entry "Mail", it ends in "/u1/DB/Mail.INI".
        Dim ini As String = Infos.Path & "/" & FileHandler.Get_User(AktUser.Text) & "/DB" & "/" & text & ".INI"
        'Ini Wert einlesen vom Namen im Dataleistung Spalte
        INIRead.Lesen("Zugriff", "Wert", "", builder, builder.Capacity, ini)
        ' The Zugriff/Wert value is stored encrypted, so it is decrypted before the rights check.
        ' The builder is cleared afterwards because its 1024-character capacity bounds this read.
        Dim zugriffnow As String = Verschlüsseln.Decrypt(builder.ToString)
        builder.Clear()
        If Not FileHandler.Has_Rights_To_Read(zugriffnow) Then
            MsgBox("Der Account: " & AktUser.Text & " hat keine Rechte den Eintrag für " & text & " zu Laden! Bitte kontaktieren sie den Inhaber des Eintrages!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        'Loginmanager activate
        If Not Settings.Read_Setting(10, AktUser.Text) = True OrElse Try_Login() Then

            'Überprüft ob für diesen key schon anmeldedaten bestehen
            If LoginManager.Exist_Anmeldedata(text, AktUser.Text).Count = 0 Then
                '-------------------------------------------------------
                'Erstellt das Anmeldefenster
                Dim mlogin As New LoginManager
                mlogin.Load_eintrag(AktUser.Text, text)
                '---------------------------
            Else
                MsgBox("Für diesen Eintrag besteht schon eine Anmeldeseite! Bearbeite sie bitte", MsgBoxStyle.Information)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Erstellt eine Anmeldeseite für den Eintrag der nun erstellt wird
    ''' </summary>
    Private Sub ToolStripMenuItem15_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem15.Click
        '------------
        Add_eintrag_with_anmeldedata()
    End Sub
    Public Sub Add_eintrag_with_anmeldedata()
        'User bestimmen
        Select_App_User()

        ' The user is chosen first so that setting 10 and Try_Login apply to that user. When
        ' setting 10 is False, the new entry is created without a login.
        If Settings.Read_Setting(10, AktUser.Text) = False Then
            Dim mLogin As New LoginManager
            mLogin.New_Eintrag_with_erstellen()
        Else
            'Login überprüfen
            If Try_Login() Then
                Dim mlogin As New LoginManager
                mlogin.New_Eintrag_with_erstellen()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Bearbeitet einen Dbeintrag
    ''' </summary>
    ''' <param name="text">Name des Eintrages</param>
    Public Sub Edit_anmeldedata(text As String)

        ' Performs the same INI read, decryption and read-rights check as Create_anmeldeseite
        ' before any login data is touched.
        Dim builder As New StringBuilder(1024)
        Dim ini As String = Infos.Path & "/" & FileHandler.Get_User(AktUser.Text) & "/DB" & "/" & text & ".INI"
        'Ini Wert einlesen vom Namen im Dataleistung Spalte
        INIRead.Lesen("Zugriff", "Wert", "", builder, builder.Capacity, ini)
        Dim zugriffnow As String = Verschlüsseln.Decrypt(builder.ToString)
        builder.Clear()
        If Not FileHandler.Has_Rights_To_Read(zugriffnow) Then
            MsgBox("Der Account: " & AktUser.Text & " hat keine Rechte den Eintrag für " & text & " zu Laden! Bitte kontaktieren sie den Inhaber des Eintrages!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        'Überprüft ob für diesen key schon anmeldedaten bestehen
        If LoginManager.Exist_Anmeldedata(text, AktUser.Text).Count = 0 Then
            'Datenerstellung
            MsgBox("Für diesen Eintrag besteht noch keine Anmeldeseite! Erstelle sie bitte", MsgBoxStyle.Information)
            '--------------------
        Else
            If Try_Login() Then
                'Loginanmanager starten
                Dim mlogin As New LoginManager
                mlogin.Load_eintrag(AktUser.Text, text)
                '--------------------
            End If
        End If

    End Sub

    Private Sub ToolStripMenuItem17_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem17.Click
        'Selected Index and Active User
        If DB.SelectedIndices.Count = 0 Or AktPfad.Text = "/" Then
            MsgBox("Bitte wählen sie erst einen Eintrag in der Tabelle!", MsgBoxStyle.Exclamation)
        Else
            ' Each selected row is edited through Edit_anmeldedata, which performs its own rights
            ' and login checks.
            For Each item In DB.SelectedIndices
                'Eintrag auslesen
                Dim text As String = DB.Items.Item(item).Text
                'Ruft die Funktion auf sie Edit_anmeldedata
                Edit_anmeldedata(text)
                '---------------------
            Next
        End If
    End Sub

#Region "DB Click Events"
    Private Sub DB_MouseClick(sender As Object, e As MouseEventArgs) Handles DB.MouseClick
    End Sub

    Private Sub DB_MouseDown(sender As Object, e As MouseEventArgs) Handles DB.MouseDown
        ' Only the left button reacts. GetItemAt is looked up from the click coordinates, and
        ' nothing happens when the click misses a row.
        If e.Button = MouseButtons.Left Then
            If Not DB.GetItemAt(e.X, e.Y) Is Nothing Then
                DB.GetItemAt(e.X, e.Y).Selected = True
                Dim text As String = DB.GetItemAt(e.X, e.Y).Text
                ' At the root path the clicked row is opened. Otherwise a context menu is built
                ' for the entry, using whether it can open in the browser and its host, and shown
                ' at the click point.
                If AktPfad.Text = "/" Then
                    GUITabelle.Open(text)
                Else
                    GUITabelle.Eintrag_Context(text, Browser.Is_Browser_possible(text), Browser.Get_host_out_of_name(text)).Show(DB, New Point(e.X, e.Y))
                End If
            End If

        End If
    End Sub

#End Region

    Private Sub ToolStripMenuItem18_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem18.Click
        ' Opens a new Browser on the start page stored in My.Settings.Standarthome.
        Dim mbrowser As New Browser
        mbrowser.Load_Eintrag(My.Settings.Standarthome)
    End Sub

    Private Sub ToolStripMenuItem19_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem19.Click
        Dim mstarthelp As New Starthilfe
        mstarthelp.Show()
    End Sub

    Private Sub ToolStripMenuItem20_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem20.Click
        'Selected Index and Active User
        If DB.SelectedIndices.Count = 0 Or AktPfad.Text = "/" Then
            MsgBox("Bitte wählen sie erst einen Eintrag in der Tabelle!", MsgBoxStyle.Exclamation)
        Else
            ' Remove(0, 1) drops the leading "/" from the path, so "/anna" becomes "anna", and
            ' printing is allowed only when that equals the current user.
            If Not AktPfad.Text.Remove(0, 1) = AktUser.Text Then
                MsgBox("Du versuchst einen Eintrag von " & AktPfad.Text.Remove(0, 1) & " zu Drucken! Drucken ist nur als Besitzer möglich!", MsgBoxStyle.Critical)
                Exit Sub
            End If

            If Try_Login() Then
                ' The selection and path are checked again after the login dialog, and Print opens
                ' only if the rows are still valid.
                If DB.SelectedIndices.Count = 0 Or AktPfad.Text = "/" Then
                    MsgBox("Bitte wählen sie erst einen Eintrag in der Tabelle!", MsgBoxStyle.Exclamation)
                Else
                    Print.Show()
                End If
            End If
        End If
    End Sub
#Region "Hilfe"
    Private Sub HilfeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HilfeToolStripMenuItem.Click
        ' The help menu item and both link labels open the same wiki page through Adresse_öffnen.
        Adresse_öffnen("https://wiki.vendor-site.example/Wiki/KeyManager_Wiki.html")
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Adresse_öffnen("https://wiki.vendor-site.example/Wiki/KeyManager_Wiki.html")
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Adresse_öffnen("https://wiki.vendor-site.example/Wiki/KeyManager_Wiki.html")
    End Sub
#End Region

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
