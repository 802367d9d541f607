Imports Microsoft.Win32

''' <summary>
''' What HS_Load and HS_Closing set up and clear around the main window.
''' </summary>
Module Programmstart
    ''' <summary>
    ''' Lets the program's WebBrowser controls render as Internet Explorer 11. Überschreiben says
    ''' whether a value already there is replaced.
    ''' </summary>
    Public Sub CreateBrowserKey(Überschreiben As Boolean)
        Dim Programm As String = IO.Path.GetFileName(Application.ExecutablePath)
        Using Schlüssel As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Internet Explorer\Main\FeatureControl\FEATURE_BROWSER_EMULATION")
            If Überschreiben OrElse Schlüssel.GetValue(Programm) Is Nothing Then
                Schlüssel.SetValue(Programm, 11001, RegistryValueKind.DWord)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Writes the shortcut Ordner/Name.lnk through the Windows Script Host.
    ''' </summary>
    Public Sub MakeShortcut(Ziel As String, Ordner As String, Name As String, Arbeitsordner As String, Argumente As String, Icon As String)
        Try
            Dim Shell As Object = CreateObject("WScript.Shell")
            Dim Verknüpfung As Object = Shell.CreateShortcut(Ordner & "/" & Name & ".lnk")
            Verknüpfung.TargetPath = Ziel
            Verknüpfung.Arguments = Argumente
            Verknüpfung.WorkingDirectory = Arbeitsordner
            Verknüpfung.IconLocation = Icon
            Verknüpfung.Save()
        Catch ex As Exception
            MsgBox("Fehler beim Erstellen der Verknüpfung " & Name & "! Fehler: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Hands a web address to the desktop's browser; where Process.Start cannot (Mono), through
    ''' xdg-open.
    ''' </summary>
    Public Sub Adresse_öffnen(Adresse As String)
        Try
            Process.Start(Adresse)
        Catch ex As ComponentModel.Win32Exception
            Process.Start("xdg-open", Adresse)
        End Try
    End Sub

    ''' <summary>
    ''' The server counts as offline until Try_SQL_Startup or the Server form connects.
    ''' </summary>
    Public Sub Register_in_SQL()
        SQLServer.Set_Server_Offline()
    End Sub

    ''' <summary>
    ''' With Autostart on, the program starts minimised with the computer.
    ''' </summary>
    Public Sub start_Prog()
        If My.Settings.Autostart = True Then
            MakeShortcut(Infos.Path & "/KeyManager.exe", Environment.GetFolderPath(Environment.SpecialFolder.Startup), "KeyManager", Infos.Path, "-StartMinimized", "")
        End If
    End Sub

    ''' <summary>
    ''' Shows the newest version from the address in UpdateURL when it is newer than this one,
    ''' else "Aktuell"; leaves the label as it is when the address cannot be read.
    ''' </summary>
    Public Sub set_Update()
        Try
            Dim Neueste As New Version(New Net.WebClient().DownloadString(My.Settings.UpdateURL).Trim)
            If Neueste > My.Application.Info.Version Then
                HS.Update.Text = Neueste.ToString
            Else
                HS.Update.Text = "Aktuell"
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes the open browser windows, so that they let go of the files in Temp.
    ''' </summary>
    Public Sub Clear_browser()
        For Each Fenster As Form In Application.OpenForms.Cast(Of Form).ToList
            If TypeOf Fenster Is Browser Then Fenster.Close()
        Next
    End Sub
End Module
