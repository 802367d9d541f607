' Runs the main form's startup sequence when it loads, in a fixed order: command-line options
' first, then folders, table loading, backup, hotkeys, a desktop shortcut, SQL registration and
' update setup. Get_Parameter reads the command-line options. "-StartMinimized" only minimizes the
' form. "-INIBrowser" also makes a new Browser form the application's main form and loads the
' entry stored in settings.
Imports System.Drawing.Printing
Imports System.IO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class HS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each hotkey object exists from construction, before Load runs, so Makehotkeys works on live
    ''' instances; WithEvents lets Handles clauses receive their events.
    ''' </summary>
    Public WithEvents Hotkey_Link As Hotkey = New Hotkey()
    Public WithEvents Hotkey_Name As Hotkey = New Hotkey()
    Public WithEvents Hotkey_Benutzer As Hotkey = New Hotkey()
    Public WithEvents Hotkey_Passwort As Hotkey = New Hotkey()
    Public WithEvents Hotkey_Mail As Hotkey = New Hotkey()
    Public WithEvents Hotkey_Save As Hotkey = New Hotkey()
    Public WithEvents Hotkey_Search As Hotkey = New Hotkey()

    Private components As System.ComponentModel.IContainer
    Friend WithEvents ToolStripSeparator10 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem19 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem20 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As ToolStripSeparator
    Friend WithEvents HilfeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PictureBox21 As PictureBox
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents LinkLabel2 As LinkLabel
    Friend WithEvents PictureBox24 As PictureBox

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub HS_Load(sender As Object, e As EventArgs) Handles Me.Load

        CreateBrowserKey(False)
        ' Options are applied before the rest of loading, so a minimized or browser start still
        ' runs every later step.
        Get_Parameter()
        Abrunden.abrunden(PictureBox1, 0, 0, PictureBox1.Width, PictureBox1.Height, 35)

        Create_Folders()
        Load_Tabelle()
        HS_Akt()

        Backup.Create_Backup()
        Makehotkeys()
        ' The shortcut passes "-INIBrowser", so launching through it takes the Browser branch in
        ' Get_Parameter.
        MakeShortcut(Infos.Path & "/KeyManager.exe", Environment.GetFolderPath(Environment.SpecialFolder.Desktop), "Safe Key Browser", Infos.Path, "-INIBrowser", "Browser_Icon.ico")
        iconp.AllowDrop = True
        Version.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Register_in_SQL()
        start_Prog()
        set_Update()

    End Sub

    Sub Get_Parameter()
        Dim args() As String = Environment.GetCommandLineArgs()

        ' "KeyManager.exe -StartMinimized" gives two elements; with no options there is one and
        ' nothing changes.
        If args.Length > 1 Then

            ' Index 0 holds the program path, so scanning starts at 1.
            For i = 1 To args.Length - 1

                ' Each option is compared in turn, and the match is exact and case-sensitive.
                If args(i) = "-StartMinimized" Then
                    Me.WindowState = FormWindowState.Minimized
                End If

                If args(i) = "-INIBrowser" Then
                    Me.WindowState = FormWindowState.Minimized

                    Dim Browser As New Browser
                    ' After this call, closing the Browser form rather than this one ends the
                    ' application under the default shutdown mode.
                    My.Application.ChangeMainForm(Browser)
                    Browser.Load_Eintrag(My.Settings.Standarthome)
                End If

            Next
        End If

    End Sub

End Class
