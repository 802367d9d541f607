Imports System.Reflection
Imports KeyManager.My

''' <summary>
''' What the tests share: a fresh data folder for each test and answers to the program's dialogs.
''' </summary>
Friend Module Hilfe
    Private WithEvents Uhr As New Timer With {.Interval = 100}
    Private ReadOnly Antworten As New Queue(Of Action(Of Form))
    ''' <summary>
    ''' The text of each dialog answered, in order.
    ''' </summary>
    Public ReadOnly Gesehen As New List(Of String)

    Public ReadOnly Ja As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.Yes
    Public ReadOnly Nein As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.No
    Public ReadOnly OK As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.OK

    Public ReadOnly Property Haupt As KeyManager.HS
        Get
            Return MyProject.Forms.HS
        End Get
    End Property

    ''' <summary>
    ''' Points the program at a new data folder holding the security pictures, and resets the
    ''' settings a test may have changed.
    ''' </summary>
    Public Function Neuer_Ordner() As String
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            f.Dispose()
        Next
        Antworten.Clear()
        Gesehen.Clear()
        Dim Ordner As String = IO.Path.Combine(IO.Path.GetTempPath, "km_" & Guid.NewGuid.ToString("N"))
        FileIO.FileSystem.CopyDirectory(IO.Path.Combine(TestContext.CurrentContext.TestDirectory, "Ressourcen"), Ordner & "/Ressourcen")
        KeyManager.Infos.Path = Ordner
        MySettings.Default.Einführung = True
        MySettings.Default.Starthilfe = False
        MySettings.Default.StartSQL = False
        Uhr.Start()
        Return Ordner
    End Function

    ''' <summary>
    ''' Queues the answers to the next modal dialogs; a dialog that finds no answer is cancelled and
    ''' noted as "UNERWARTET".
    ''' </summary>
    Public Sub Antworte(ParamArray Schritte() As Action(Of Form))
        For Each Schritt In Schritte
            Antworten.Enqueue(Schritt)
        Next
    End Sub

    Private Beschäftigt As Boolean

    ''' <summary>
    ''' Answers the newest open modal dialog. The answer is posted, so that the timer keeps ticking
    ''' for the dialogs it opens in turn.
    ''' </summary>
    Private Sub Uhr_Tick(sender As Object, e As EventArgs) Handles Uhr.Tick
        If Beschäftigt Then Exit Sub
        For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse.ToList
            If f.Visible AndAlso f.Modal AndAlso f.DialogResult = DialogResult.None Then
                Dim Feld As FieldInfo = f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Gesehen.Add(f.Text & ": " & If(Feld IsNot Nothing, Feld.GetValue(f), ""))
                Dim Schritt As Action(Of Form) = Sub(d) d.DialogResult = DialogResult.Cancel
                If Antworten.Count = 0 Then
                    Gesehen.Add("UNERWARTET")
                Else
                    Schritt = Antworten.Dequeue()
                End If
                Beschäftigt = True
                f.BeginInvoke(Sub()
                                  Beschäftigt = False
                                  Schritt(f)
                              End Sub)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Waits until the queued answers are used up (or five seconds).
    ''' </summary>
    Public Sub Warten()
        Dim Ende As Date = Now.AddSeconds(5)
        While (Antworten.Count > 0 Or Beschäftigt) AndAlso Now < Ende
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Answers the login dialog with password, picture and security answer.
    ''' </summary>
    Public Function Anmelden(Passwort As String, Bild As String, Antwort As String) As Action(Of Form)
        Return Sub(f)
                   Dim Login As KeyManager.Login = f
                   Login.Loginpasswort.Text = Passwort
                   Login.SelectedPic.Text = Bild
                   Login.SAntwort.Text = Antwort
                   Login.StartLogin.PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Creates an account the way the "+Nutzer" form does and makes it the current user; returns
    ''' the security picture chosen for it (the random one, or Eigenes_Bild through "Bild wählen").
    ''' </summary>
    Public Function Konto_anlegen(Name As String, Passwort As String, Antwort As String, Optional Eigenes_Bild As String = Nothing) As String
        KeyManager.AddUser.Run_Site()
        Dim Formular = MyProject.Forms.AddAccount
        If Eigenes_Bild IsNot Nothing Then
            Antworte(Datei_wählen(Eigenes_Bild))
            Formular.Button1.PerformClick()
            Warten()
        End If
        Dim Bild As String = Formular.Zahl.Text
        Formular.Benutzernamen.Text = Name
        Formular.Passwort.Text = Passwort
        Formular.SFrage.Text = "Lieblingsfarbe?"
        Formular.SAntwort.Text = Antwort
        Formular.Email.Text = Name & "@localhost"
        Antworte(OK)
        Formular.Hinzufügen.PerformClick()
        Warten()
        Haupt.AktUser.Text = Name
        Return Bild
    End Function

    Public Function Lesen(Section As String, Datei As String) As String
        Dim Wert As New Text.StringBuilder(1024)
        KeyManager.INIRead.Lesen(Section, "Wert", "", Wert, Wert.Capacity, Datei)
        Return Wert.ToString
    End Function
End Module

Friend Module Dialoghilfe
    Public Iterator Function Alle(Steuerelement As Control) As IEnumerable(Of Control)
        For Each Kind As Control In Steuerelement.Controls
            Yield Kind
            For Each Enkel In Alle(Kind)
                Yield Enkel
            Next
        Next
    End Function

    ''' <summary>
    ''' Types Text into an InputBox and confirms it.
    ''' </summary>
    Public Function Eingabe(Text As String) As Action(Of Form)
        Return Sub(f)
                   Alle(f).OfType(Of TextBox).First.Text = Text
                   f.DialogResult = DialogResult.OK
               End Sub
    End Function

    ''' <summary>
    ''' Picks a file in a file dialog.
    ''' </summary>
    Public Function Datei_wählen(Pfad As String) As Action(Of Form)
        Return Sub(f)
                   Alle(f).OfType(Of ComboBox).First(Function(c) c.GetType Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = Pfad
                   Alle(f).OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
               End Sub
    End Function
End Module

Friend Module Eintraghilfe
    Public ReadOnly Abbrechen As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.Cancel

    ''' <summary>
    ''' Fills the entry panel of a new entry the way "Neuer Eintrag Hinzufügen" opens it, and
    ''' saves it with "Speichern".
    ''' </summary>
    Public Sub Eintrag_anlegen(Name As String, Ort As String, Passwort As String)
        Antworte(Abbrechen)
        Haupt.Add_eintrag()
        Warten()
        Haupt.Bezeichnung.Text = Name
        Haupt.Benutzername.Text = "nutzer_" & Name
        Haupt.Email.Text = Name & "@localhost"
        Haupt.Ort.Text = Ort
        Haupt.Passwort.Text = Passwort
        Haupt.Infostxb.Text = "Notiz zu " & Name
        Antworte(OK)
        Haupt.Button6.PerformClick()
        Warten()
    End Sub

    Public Function Tabelle() As String()
        Return Haupt.DB.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray
    End Function
End Module

''' <summary>
''' Fixtures whose tests begin with a new data folder, HS shown and the account anna.
''' </summary>
Public MustInherit Class Mit_Konto
    Protected Ordner, Bild As String

    <SetUp>
    Public Sub Konto()
        Ordner = Neuer_Ordner()
        Haupt.Show()
        Warten()
        Bild = Konto_anlegen("anna", "Geheim1!", "blau")
    End Sub
End Class
