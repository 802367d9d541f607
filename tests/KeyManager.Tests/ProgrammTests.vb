Imports System.Threading
Imports KeyManager.My

''' <summary>
''' The tests click menus and open WinForms dialogs, which need a single-threaded apartment.
''' </summary>
<TestFixture, Apartment(ApartmentState.STA)>
Public Class ProgrammTests
    Inherits Mit_Konto

    <Test>
    Public Sub J3_Tutorial_hat_13_Seiten_und_markiert_die_Einführung()
        ' Starting from False lets the test see that only the last page sets the flag.
        MySettings.Default.Einführung = False
        ' This menu item opens the Starthilfe form, which the next line finds among the open
        ' forms.
        Haupt.ToolStripMenuItem19.PerformClick()
        Dim Hilfe = Application.OpenForms.OfType(Of KeyManager.Starthilfe).Single
        ' The text is measured in a font the system can draw (Mono: the installed Averia Sans).
        Assert.Less(Hilfe.Textlbl.PreferredSize.Height, Hilfe.Height)
        ' OnClick is protected, so reflection raises the picture's click directly; the assertion
        ' then checks that the viewer shows the very same Image object.
        Hilfe.Bild.GetType.GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Hilfe.Bild, {EventArgs.Empty})
        Assert.AreSame(Hilfe.Bild.Image, Application.OpenForms.OfType(Of KeyManager.Bildwatcher).Single.Anzeige.Image)
        ' The tutorial opens on page 1, so twelve clicks reach page 13, and the flag is still
        ' False there.
        For Seite = 1 To 12
            Hilfe.Weiter.PerformClick()
        Next
        Assert.AreEqual("13", Hilfe.Aktsite.Text)
        Assert.IsFalse(MySettings.Default.Einführung)
        ' The thirteenth click, on the last page, sets Einführung and closes the form.
        Hilfe.Weiter.PerformClick()
        Assert.IsTrue(MySettings.Default.Einführung)
        Assert.IsTrue(Hilfe.IsDisposed)
    End Sub

    <Test>
    Public Sub Beim_Beenden_werden_die_Einstellungen_mit_ihren_Werten_gespeichert()
        ' OnShutdown is protected on the application object, so it is called through reflection;
        ' the test relies on this call being where the settings get saved.
        Dim Beenden As Action = Sub() MyProject.Application.GetType.GetMethod("OnShutdown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(MyProject.Application, Nothing)
        Beenden()
        ' Mono keeps user.config under a folder of the test host; the newest one is this save.
        Dim Datei As String = IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", IO.SearchOption.AllDirectories).OrderBy(Function(f) IO.File.GetLastWriteTime(f)).Last
        ' A first start that only finishes the tutorial.
        IO.File.Delete(Datei)
        ' After the file is deleted, Reload and a second save leave a user.config that holds only
        ' this run's values.
        MySettings.Default.Reload()
        MySettings.Default.Einführung = True
        Beenden()
        Dim Gespeichert As String = IO.File.ReadAllText(Datei)
        IO.File.Delete(Datei)
        ' The expected value is not one the test sets, so it shows that settings still at their
        ' default are written with their value.
        StringAssert.Contains("<value>https://example.org</value>", Gespeichert)
    End Sub

    <Test>
    Public Sub J18_Einstellungen_nach_Login_gespeichert_je_Konto()
        ' Logs in with password, picture and colour, then answers the following message with OK.
        Antworte(Anmelden("Geheim1!", Bild, "blau"), OK)
        Haupt.EinstellungenToolStripMenuItem.PerformClick()
        Warten()
        Dim Form = MyProject.Forms.Settings
        ' The setting starts unticked for a fresh account, so the later True can only come from
        ' this save.
        Assert.IsFalse(Form.CheckBox2.Checked)
        Form.CheckBox2.Checked = True
        Form.Speichern.PerformClick()
        Warten()
        StringAssert.Contains("Einstellungen wurden gespeichert", Gesehen.Last)
        ' Index 4 is read per account: the logged-in one now holds True, while the second account
        ' keeps False.
        Assert.IsTrue(CBool(Form.Read_Setting(4, "anna")))
        Assert.IsFalse(CBool(Form.Read_Setting(4, "bert")))
    End Sub

    <Test>
    Public Sub J18_Leerer_Abschnitt_bekommt_seinen_Standardwert()
        Dim Datei As String = Ordner & "/Settings/anna_Settings.INI"
        ' Section "5" holds index 4 of Get_Settings, so blanking its value here is what the next
        ' line reads.
        KeyManager.INIsave.WritePrivateProfileString("5", "Wert", "", Datei)
        Assert.AreEqual("False", MyProject.Forms.Settings.Get_Settings("anna")(4))
        ' Reading the empty value also writes the encrypted default back into the file.
        Assert.AreEqual(KeyManager.Verschlüsseln.Encrypt("False"), Lesen("5", Datei))
    End Sub

    <Test>
    Public Sub J19_Werkseinstellungen_löschen_Konten_und_Einträge()
        ' An entry is made first so the entries folder exists before the reset removes it.
        Eintrag_anlegen("Mail", "x", "a")
        Haupt.ToolStripMenuItem7.PerformClick()
        Warten()
        Assert.IsFalse(IO.Directory.Exists(Ordner & "/Account"))
        Assert.IsFalse(IO.Directory.Exists(Ordner & "/Einträge"))
    End Sub

    <Test>
    Public Sub J20_Autostart_ja_schreibt_beim_Start_die_Verknüpfung_nein_löscht_sie()
        Dim Verknüpfung As String = Environment.GetFolderPath(Environment.SpecialFolder.Startup) & "/KeyManager.lnk"
        ' Ja to the autostart question; the shortcut only appears once start_Prog runs with
        ' Autostart set.
        Antworte(Ja)
        Haupt.AutostartToolStripMenuItem.PerformClick()
        Warten()
        Assert.IsTrue(MySettings.Default.Autostart)
        KeyManager.Programmstart.start_Prog()
        ' The shortcut written for autostart starts the program minimized.
        StringAssert.Contains("Arguments=-StartMinimized", IO.File.ReadAllText(Verknüpfung))
        Antworte(Nein)
        Haupt.AutostartToolStripMenuItem.PerformClick()
        Warten()
        Assert.IsFalse(MySettings.Default.Autostart)
        ' Answering Nein clears the setting and removes the shortcut right away.
        Assert.IsFalse(IO.File.Exists(Verknüpfung))
    End Sub

    <Test>
    Public Sub J21_Textdatei_verschlüsseln_und_entschlüsseln()
        Dim Datei As String = Ordner & "/notiz.txt"
        ' The umlaut and the CRLF check that text and line breaks survive both ways.
        IO.File.WriteAllText(Datei, "Geheime Nötiz" & vbCrLf & "Zeile 2")
        ' Answers in order: the file picker, Ja, then OK.
        Antworte(Datei_wählen(Datei), Ja, OK)
        Haupt.ToolStripMenuItem11.PerformClick()
        Warten()
        Dim Kopie As String = Ordner & "/notiz_Verschlüsselt.txt"
        ' Encrypting leaves the source file in place and writes the result to a copy with
        ' _Verschlüsselt added to the name.
        Assert.AreEqual(KeyManager.Verschlüsseln.Encrypt("Geheime Nötiz" & vbCrLf & "Zeile 2"), IO.File.ReadAllText(Kopie))
        Antworte(Datei_wählen(Kopie), OK)
        Haupt.ToolStripMenuItem12.PerformClick()
        Warten()
        ' Decrypting overwrites that copy in place with the plain text.
        Assert.AreEqual("Geheime Nötiz" & vbCrLf & "Zeile 2", IO.File.ReadAllText(Kopie))
        StringAssert.Contains("entschlüsselt", Gesehen.Last)
    End Sub

    <Test>
    Public Sub J22_Backup_wird_wiederhergestellt()
        MyProject.Forms.Backup.Create_Backup()
        ' Removing an account file after the backup gives the restore something to bring back.
        IO.File.Delete(Ordner & "/Account/anna.INI")
        Haupt.ToolStripMenuItem9.PerformClick()
        Dim Form = MyProject.Forms.Backup
        ' Only today's backup exists, listed by its date in yyyy-MM-dd form.
        CollectionAssert.AreEqual({Now.ToString("yyyy-MM-dd")}, Form.Liste.Items)
        Form.Liste.SelectedIndex = 0
        Antworte(Ja, OK)
        Form.Wiederherstellen.PerformClick()
        Warten()
        Assert.IsTrue(IO.File.Exists(Ordner & "/Account/anna.INI"))
    End Sub

    <Test>
    Public Sub J23_Über_zeigt_Titel_und_Version()
        Haupt.ToolStripMenuItem3.PerformClick()
        Dim Info = MyProject.Forms.InfoBox
        Assert.AreEqual("KeyManager", Info.Titel.Text)
        Assert.AreEqual("Version " & MyProject.Application.Info.Version.ToString, Info.Version.Text)
    End Sub

    <Test>
    Public Sub J25_Hilfe_gibt_die_Wiki_Adresse_an_den_Desktop()
        Dim Bin As String = IO.Path.Combine(IO.Path.GetTempPath, "km_bin_" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(Bin)
        Dim Aufruf As String = Bin & "/aufruf.txt"
        ' This xdg-open script writes its first argument to aufruf.txt instead of opening
        ' anything.
        IO.File.WriteAllText(Bin & "/xdg-open", "#!/bin/sh" & vbLf & "echo ""$1"" > '" & Aufruf & "'" & vbLf)
        Process.Start("chmod", "+x " & Bin & "/xdg-open").WaitForExit()
        Dim Pfad As String = Environment.GetEnvironmentVariable("PATH")
        ' Putting Bin first in PATH makes the program find the script before any system xdg-open.
        Environment.SetEnvironmentVariable("PATH", Bin & ":" & Pfad)
        Try
            Haupt.HilfeToolStripMenuItem.PerformClick()
            ' The launcher runs as its own process, so the file is polled for up to 5 seconds.
            Dim Ende As Date = Now.AddSeconds(5)
            While Not IO.File.Exists(Aufruf) AndAlso Now < Ende
                Thread.Sleep(50)
            End While
            Assert.AreEqual("https://wiki.vendor-site.example/Wiki/KeyManager_Wiki.html", IO.File.ReadAllText(Aufruf).Trim)
        Finally
            ' PATH is restored even if the assertion fails, so later tests launch the real tools.
            Environment.SetEnvironmentVariable("PATH", Pfad)
        End Try
    End Sub

    <Test>
    Public Sub J27_Update_zeigt_die_neuere_Version()
        Dim Vorher As String = MySettings.Default.UpdateURL
        Dim Server As New Net.HttpListener
        ' A fixed local port stands in for the update address, which is restored in Finally.
        Server.Prefixes.Add("http://127.0.0.1:18233/")
        Server.Start()
        Dim Antwort As String = "99.0.0.0"
        Dim Dienst As New Thread(Sub()
                                     ' The listener answers exactly two requests, one for each
                                     ' call to set_Update.
                                     For i = 1 To 2
                                         Dim Anfrage = Server.GetContext()
                                         ' Antwort is read inside the lambda at each request, so
                                         ' changing it before the second call changes the second
                                         ' reply.
                                         Dim Daten As Byte() = Text.Encoding.UTF8.GetBytes(Antwort)
                                         Anfrage.Response.OutputStream.Write(Daten, 0, Daten.Length)
                                         Anfrage.Response.Close()
                                     Next
                                 End Sub)
        Dienst.Start()
        Try
            MySettings.Default("UpdateURL") = "http://127.0.0.1:18233/version.txt"
            KeyManager.Programmstart.set_Update()
            Assert.AreEqual("99.0.0.0", Haupt.Update.Text)
            Antwort = "0.9"
            KeyManager.Programmstart.set_Update()
            ' 0.9 is below the running version, so the label reads "Aktuell".
            Assert.AreEqual("Aktuell", Haupt.Update.Text)
        Finally
            MySettings.Default("UpdateURL") = Vorher
            Server.Stop()
        End Try
    End Sub
End Class
