Imports System.Threading
Imports KeyManager.My

''' <summary>
''' The rules the jobs rest on: INI storage, password rating, mail errors, error report, print and
''' launch options.
''' </summary>
<TestFixture, Apartment(ApartmentState.STA)>
Public Class RegelTests
    ''' <summary>
    ''' Set again before each test, so every test works in a fresh folder.
    ''' </summary>
    Private Ordner As String

    <SetUp>
    Public Sub Ordner_anlegen()
        Ordner = Neuer_Ordner()
    End Sub

    <Test>
    Public Sub Kontozähler_löschen_entfernt_nur_den_einen_Schlüssel()
        Dim Daten = MyProject.Forms.Used_data
        Daten.Write_Benutzer("anna")
        ' Two writes for the same account raise its counter to 2, and one write gives the other
        ' account 1.
        Daten.Write_Benutzer("anna")
        Daten.Write_Benutzer("bert")
        Dim Datei As String = Ordner & "/Used_Data/App_User.INI"
        Dim Wert As New Text.StringBuilder(1024)
        ' Sections are keyed by the encrypted account name; Wert is reused as the buffer and each
        ' read overwrites it.
        KeyManager.INIRead.Lesen(KeyManager.Verschlüsseln.Encrypt("anna"), "Anzahl", "", Wert, Wert.Capacity, Datei)
        Assert.AreEqual("2", Wert.ToString)
        Daten.Delete_Benutzer("anna")
        ' With the section gone, the read falls back to the given default "leer".
        KeyManager.INIRead.Lesen(KeyManager.Verschlüsseln.Encrypt("anna"), "Anzahl", "leer", Wert, Wert.Capacity, Datei)
        Assert.AreEqual("leer", Wert.ToString)
        KeyManager.INIRead.Lesen(KeyManager.Verschlüsseln.Encrypt("bert"), "Anzahl", "", Wert, Wert.Capacity, Datei)
        Assert.AreEqual("1", Wert.ToString)
    End Sub

    <Test>
    Public Sub Ort_wird_ohne_Groß_Kleinschreibung_und_Leerzeichen_gelesen_und_gekürzt()
        IO.Directory.CreateDirectory(Ordner & "/Einträge/anna/DB")
        Dim Lang As New String("x"c, 2000)
        ' The file uses upper-case names and padded spaces, and one value of 2000 characters.
        IO.File.WriteAllLines(Ordner & "/Einträge/anna/DB/Mail.INI", {"[ORT]", " WERT =  http://localhost/  ", "[Lang]", "Wert=" & Lang})
        ' Section and key are matched without regard to case, and the value comes back trimmed.
        Assert.AreEqual("http://localhost/", KeyManager.FileHandler.Get_Link("Mail", "anna"))
        ' The 2000-character value comes back cut to 1023 characters.
        Assert.AreEqual(1023, MyProject.Forms.Browser.get_data("anna", "Lang", "Mail").Length)
        Assert.AreEqual("", MyProject.Forms.Browser.get_data("anna", "Fehlt", "Mail"))
        ' A new key goes into its section, not to the end of the file.
        KeyManager.INIsave.WritePrivateProfileString("ort", "Neu", "1", Ordner & "/Einträge/anna/DB/Mail.INI")
        ' Written as "ort", the key still goes into the [ORT] section, right after its existing
        ' line at index 1.
        Assert.AreEqual("Neu=1", IO.File.ReadAllLines(Ordner & "/Einträge/anna/DB/Mail.INI")(2))
        ' Writing into a folder that does not exist returns False.
        Assert.IsFalse(KeyManager.INIsave.WritePrivateProfileString("A", "B", "C", Ordner & "/fehlt/x.INI"))
    End Sub

    <Test>
    Public Sub Passwortstärke_nach_Länge_und_Zeichenarten()
        Dim Haupt = MyProject.Forms.HS
        ' Worked cases: empty gives "--"; 3 lower-case letters, "Schwach"; 9 characters with
        ' upper, lower and digit, "Mittel"; the same plus "!", "Stark"; 14 characters with all
        ' four kinds, "Sehr stark".
        Haupt.Passwort.Text = ""
        Assert.AreEqual("--", Haupt.Safety.Text)
        Haupt.Passwort.Text = "abc"
        Assert.AreEqual("Schwach", Haupt.Safety.Text)
        Haupt.Passwort.Text = "Abcdefgh1"
        Assert.AreEqual("Mittel", Haupt.Safety.Text)
        Haupt.Passwort.Text = "Abcdefgh1!"
        Assert.AreEqual("Stark", Haupt.Safety.Text)
        Haupt.Passwort.Text = "Abcdefgh12!xyz"
        Assert.AreEqual("Sehr stark", Haupt.Safety.Text)
    End Sub

    <Test>
    Public Sub J24_Support_meldet_einen_Fehler_beim_Senden()
        Dim Vorher As Integer = MySettings.Default.SMTPPort
        ' Port 1 on the loopback has no server, so sending fails.
        MySettings.Default("SMTPPort") = 1
        Try
            MyProject.Forms.HS.ToolStripMenuItem14.PerformClick()
            Dim Form = MyProject.Forms.Support
            Antworte(OK)
            ' The first click, with empty fields, only gets the prompt to fill them in.
            Form.Senden.PerformClick()
            Warten()
            StringAssert.Contains("Bitte fülle alle Felder aus", Gesehen.Last)
            Form.Antwortadresse.Text = "anna@localhost"
            Form.Nachrichtentext.Text = "Hilfe"
            Antworte(OK)
            Form.Senden.PerformClick()
            Warten()
            StringAssert.Contains("Bei der Datenweiterleitung trat der Fehler", Gesehen.Last)
            ' After a failed send the form stays open, so the text is not lost.
            Assert.IsTrue(Form.Visible)
        Finally
            MySettings.Default("SMTPPort") = Vorher
        End Try
    End Sub

    <Test>
    Public Sub J24_Support_sendet_die_Nachricht_an_den_Support()
        ' While the server lives, SMTPPort points at it, so the form's mail reaches it.
        Using Server As New Postserver
            MyProject.Forms.HS.ToolStripMenuItem14.PerformClick()
            Dim Form = MyProject.Forms.Support
            Form.Antwortadresse.Text = "anna@localhost"
            Form.Nachrichtentext.Text = "Wie drucke ich?"
            Antworte(OK)
            Form.Senden.PerformClick()
            Warten()
            StringAssert.Contains("an den Support versendet", Gesehen.Last)
            StringAssert.Contains("To: support@reports.example", Server.Post.Single)
            ' Text decodes the body when it is base64, so the plain question can be found.
            StringAssert.Contains("Wie drucke ich?", Server.Text)
        End Using
    End Sub

    <Test>
    Public Sub J28_Fehlerbericht_zeigt_den_Fehler_und_Weiter_macht_weiter()
        Dim Bericht = MyProject.Forms.Handler_Of_App_errors
        Bericht.showerror("Kaputt", "Modul", "Quelle", "Daten")
        StringAssert.Contains("Fehler Beschreibung: Kaputt", Bericht.Bericht1.Text)
        ' The handler clicks Button4 while the dialog is open, and that click closes it with
        ' Ignore.
        Antworte(Sub(f) DirectCast(f, KeyManager.Handler_Of_App_errors).Button4.PerformClick())
        Assert.AreEqual(DialogResult.Ignore, Bericht.ShowDialog())
    End Sub

    <Test>
    Public Sub J28_Zwei_Anhänge_werden_gelistet_und_mit_dem_Bericht_gesendet()
        Dim Ordner As String = Neuer_Ordner()
        Dim Bericht = MyProject.Forms.Handler_Of_App_errors
        Bericht.showerror("Kaputt", "Modul", "Quelle", "Daten")
        Bericht.Show()
        ' Each file is picked in its own run of Button3, so the list keeps the order of picking.
        For Each Name In {"log1.txt", "log2.txt"}
            IO.File.WriteAllText(Ordner & "/" & Name, "Inhalt von " & Name)
            Antworte(Datei_wählen(Ordner & "/" & Name))
            Bericht.Button3.PerformClick()
            Warten()
        Next
        CollectionAssert.AreEqual({Ordner & "/log1.txt", Ordner & "/log2.txt"}, Bericht.ListBox1.Items)
        Using Server As New Postserver
            Antworte(OK)
            Bericht.Button1.PerformClick()
            Warten()
            StringAssert.Contains("Fehlerbericht wurde versendet", Gesehen.Last)
            ' Both file names appear in the raw mail data.
            StringAssert.Contains("log1.txt", Server.Post.Single)
            StringAssert.Contains("log2.txt", Server.Post.Single)
        End Using
        ' Once the report is sent, the form is hidden.
        Assert.IsFalse(Bericht.Visible)
    End Sub

    <Test>
    Public Sub J13_Drucken_gibt_die_gewählten_Einträge_an_den_Drucker()
        MyProject.Forms.HS.Show()
        Warten()
        Dim Bild As String = Konto_anlegen("anna", "Geheim1!", "blau")
        ' The entry is created for the account made on the line above.
        Eintrag_anlegen("Mail", "http://localhost:1/login", "a")
        MyProject.Forms.HS.AktPfad.Text = "/anna"
        KeyManager.GUITabelle.akt_tabelle()
        ' Printing works on the selected rows, so the first row is selected before logging in.
        MyProject.Forms.HS.DB.Items(0).Selected = True
        Antworte(Anmelden("Geheim1!", Bild, "blau"))
        MyProject.Forms.HS.ToolStripMenuItem20.PerformClick()
        Warten()
        Dim Vorschau = MyProject.Forms.Print
        Assert.IsTrue(Vorschau.Visible)
        ' .ci/run makes a cups-pdf printer the default; its pages go to ~/PDF.
        Dim Ablage As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "/PDF"
        IO.Directory.CreateDirectory(Ablage)
        Dim Vorher As Integer = IO.Directory.GetFiles(Ablage, "*.pdf").Length
        Vorschau.Button1.PerformClick()
        ' Up to 30 seconds, with DoEvents, so the forms keep running while the printer writes its
        ' file.
        Dim Ende As Date = Now.AddSeconds(30)
        While IO.Directory.GetFiles(Ablage, "*.pdf").Length = Vorher AndAlso Now < Ende
            Application.DoEvents()
            Thread.Sleep(100)
        End While
        ' Exactly one new PDF means one print job for the selected entry.
        Assert.AreEqual(Vorher + 1, IO.Directory.GetFiles(Ablage, "*.pdf").Length)
        Assert.IsFalse(Gesehen.Any(Function(t) t.Contains("konnten nicht geladen")))
    End Sub

    <Test>
    Public Sub J2_INIBrowser_öffnet_den_Browser_als_Hauptfenster()
        Dim Programm As New Process
        Programm.StartInfo.FileName = "mono"
        ' Runs the built program as its own mono process with the -INIBrowser switch.
        Programm.StartInfo.Arguments = """" & IO.Path.Combine(TestContext.CurrentContext.TestDirectory, "KeyManager.exe") & """ -INIBrowser"
        Programm.StartInfo.UseShellExecute = False
        Programm.Start()
        Try
            Dim Gefunden As Boolean = False
            ' Up to 60 tries, 500 ms apart (about 30 seconds), for a visible window with that
            ' title.
            For i = 1 To 60
                Dim Suche As New Process
                Suche.StartInfo = New ProcessStartInfo("xdotool", "search --onlyvisible --name ""Safe Key Browser""") With {.UseShellExecute = False, .RedirectStandardOutput = True}
                Suche.Start()
                Gefunden = Suche.StandardOutput.ReadToEnd.Trim <> ""
                Suche.WaitForExit()
                If Gefunden Then Exit For
                Thread.Sleep(500)
            Next
            Assert.IsTrue(Gefunden)
        Finally
            ' The process is killed even when the window never appears.
            Programm.Kill()
        End Try
    End Sub
End Class
