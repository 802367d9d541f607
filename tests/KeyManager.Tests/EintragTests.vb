Imports System.Threading
Imports KeyManager.My

''' <summary>
''' Drives the main form HS through entry work and checks the INI files it writes and the dialog
''' texts collected in Gesehen. That work covers saving, listing, viewing, password generation,
''' deleting, info, search and the clipboard hotkey. Each test starts from Mit_Konto's setup, so
''' there is a fresh data folder and anna is the current user. Answers are queued with Antworte
''' before the call that opens the dialogs, then Warten consumes them, so their count and order must
''' match the dialogs the program raises. The fixture runs on an STA thread, which the WinForms
''' clipboard and forms need.
''' </summary>
<TestFixture, Apartment(ApartmentState.STA)>
Public Class EintragTests
    Inherits Mit_Konto

    <Test>
    Public Sub J8_Speichern_schreibt_den_Eintrag_verschlüsselt()
        Eintrag_anlegen("Mail", "http://localhost:1/login", "Pässwort1")
        ' Each entry is one INI file named after the entry, under Einträge/<owner>/DB; Lesen reads
        ' the Wert key of a section.
        Dim Datei As String = Ordner & "/Einträge/anna/DB/Mail.INI"
        ' The stored password must equal Encrypt of the plain text, so Encrypt gives the same
        ' string each time it is called; Ort is kept unencrypted.
        Assert.AreEqual(KeyManager.Verschlüsseln.Encrypt("Pässwort1"), Lesen("Passwort", Datei))
        Assert.AreEqual("http://localhost:1/login", Lesen("Ort", Datei))
        ' Zugriff decrypts to the access list, here just the owner followed by a pipe.
        Assert.AreEqual("anna|", KeyManager.Verschlüsseln.Decrypt(Lesen("Zugriff", Datei)))
        Assert.AreEqual("nutzer_Mail", KeyManager.Verschlüsseln.Decrypt(Lesen("Benutzername", Datei)))
        ' Saving also records the encrypted user name as a section name of
        ' Used_Data/Benutzernamen.INI.
        CollectionAssert.Contains(KeyManager.INIsave.GetSectionNames(Ordner & "/Used_Data/Benutzernamen.INI"), KeyManager.Verschlüsseln.Encrypt("nutzer_Mail"))
        StringAssert.Contains("Eintrag Gespeichert", Gesehen.Last)
    End Sub

    <Test>
    Public Sub J8_Ohne_Namen_oder_ohne_Inhaber_wird_nicht_gespeichert()
        ' Add_eintrag raises one dialog before the panel opens, and it is cancelled just as in
        ' Eintrag_anlegen; each refused Speichern below then shows one message answered with OK.
        Antworte(Abbrechen)
        Haupt.Add_eintrag()
        Warten()
        Haupt.Bezeichnung.Text = ""
        Antworte(OK)
        Haupt.Button6.PerformClick()
        Warten()
        StringAssert.Contains("Bezeichnungsnamen", Gesehen.Last)
        Haupt.Bezeichnung.Text = "Bank"
        ' Item 0 of Zugriff is the owner, so unchecking it leaves the access list empty and saving
        ' is refused.
        Haupt.Zugriff.SetItemChecked(0, False)
        Antworte(OK)
        Haupt.Button6.PerformClick()
        Warten()
        StringAssert.Contains("Inhaber darf nicht", Gesehen.Last)
        Assert.IsFalse(IO.File.Exists(Ordner & "/Einträge/anna/DB/Bank.INI"))
    End Sub

    <Test>
    Public Sub J9_Klick_auf_ein_Konto_listet_seine_Einträge_und_Einstellung_4_versteckt_sie()
        Eintrag_anlegen("Mail", "http://localhost:1/login", "a")
        Eintrag_anlegen("Bank", "C:/bank.exe", "b")
        ' At path "/" the list shows accounts, and opening "anna" from there lists her entries and
        ' puts their count in the status bar.
        Haupt.AktPfad.Text = "/"
        KeyManager.GUITabelle.Open("anna")
        CollectionAssert.AreEquivalent({"Bank", "Mail"}, Tabelle)
        Assert.AreEqual("Einträge gefunden: 2", Haupt.Status.Text)
        ' Eleven setting values are written for anna; by the test name, one of them hides her
        ' entries from other users.
        Dim Werte As String() = {"True", "False", "False", "True", "True", "True", "False", "True", "True", "True", "False"}
        MyProject.Forms.Settings.Write_Settings(Werte, "anna")
        ' Konto_anlegen makes bert the current user, so the next open of anna's account is done by
        ' someone else and ends with one message instead of a list.
        Konto_anlegen("bert", "b", "b")
        Haupt.AktPfad.Text = "/"
        Antworte(OK)
        KeyManager.GUITabelle.Open("anna")
        Warten()
        CollectionAssert.IsEmpty(Tabelle)
        StringAssert.Contains("dürfen für andere Benutzer nicht angezeigt werden", Gesehen.Last)
    End Sub

    <Test>
    Public Sub J9_Klick_auf_das_dritte_Konto_und_Mausbewegung_über_der_Tabelle()
        Konto_anlegen("bert", "b", "b")
        Konto_anlegen("carl", "c", "c")
        Haupt.AktPfad.Text = "/"
        ' Refreshes the list at "/", which then holds the three accounts; Items(2) is the third
        ' row.
        KeyManager.GUITabelle.akt_tabelle()
        Dim Fehler As Exception = Nothing
        ' Exceptions thrown by UI event handlers during the mouse moves go to
        ' Application.ThreadException. Catching them here lets the last assert fail on them, and
        ' the handler is removed in Finally so later tests are unaffected.
        Dim Fang As ThreadExceptionEventHandler = Sub(s, a) Fehler = a.Exception
        AddHandler System.Windows.Forms.Application.ThreadException, Fang
        Try
            Dim Zeile As Drawing.Rectangle = Haupt.DB.Items(2).Bounds
            Dim Konto As String = Haupt.DB.Items(2).Text
            ' Clicks 40 pixels in and 5 down inside the third row; the point is converted to
            ' screen coordinates because xdotool moves the real pointer.
            Maus(Haupt.DB.PointToScreen(New Drawing.Point(Zeile.X + 40, Zeile.Y + 5)), "click 1")
            Assert.AreEqual("/" & Konto, Haupt.AktPfad.Text)
            ' Only moves, with no click, to 5 pixels above the bottom of the list's client area.
            Maus(Haupt.DB.PointToScreen(New Drawing.Point(Zeile.X + 40, Haupt.DB.ClientSize.Height - 5)), "")
        Finally
            RemoveHandler System.Windows.Forms.Application.ThreadException, Fang
        End Try
        Assert.IsNull(Fehler)
    End Sub

    ''' <summary>
    ''' Moves the real mouse pointer to Punkt with xdotool (and clicks when asked), then lets the
    ''' program handle the events.
    ''' </summary>
    Private Sub Maus(Punkt As Drawing.Point, Klick As String)
        ' Klick is appended to the xdotool arguments, so "click 1" also presses the left button
        ' and "" only moves; the process is awaited so the pointer has moved before events are
        ' pumped.
        Process.Start(New ProcessStartInfo("xdotool", "mousemove " & Punkt.X & " " & Punkt.Y & " " & Klick) With {.UseShellExecute = False}).WaitForExit()
        ' 20 rounds of DoEvents with 20 ms sleeps give the form about 400 ms to handle the input
        ' events.
        For i = 1 To 20
            Application.DoEvents()
            Thread.Sleep(20)
        Next
    End Sub

    <Test>
    Public Sub J10_Anschauen_füllt_die_Felder_nach_dem_Login_und_nur_mit_Rechten()
        Eintrag_anlegen("Mail", "http://localhost:1/login", "Pässwort1")
        Haupt.AktPfad.Text = "/anna"
        ' Panel2 is hidden first, so the last assert in this block shows that opening the entry
        ' made it visible.
        Haupt.Panel2.Visible = False
        ' Opening an entry asks for anna's login; the answer fills in password, picture and
        ' security answer.
        Antworte(Anmelden("Geheim1!", Bild, "blau"))
        KeyManager.GUITabelle.Open("Mail")
        Warten()
        Assert.AreEqual("Pässwort1", Haupt.Passwort.Text)
        Assert.AreEqual("Notiz zu Mail", Haupt.Infostxb.Text)
        ' The decrypted password is shown, but the box stays read-only.
        Assert.IsFalse(Haupt.Passwort.Enabled)
        Assert.IsTrue(Haupt.Panel2.Visible)
        ' bert is not on the access list.
        Dim Bild2 As String = Konto_anlegen("bert", "b", "b")
        ' bert logs in with his own picture, and OK then answers the no-rights message.
        Antworte(Anmelden("b", Bild2, "b"), OK)
        KeyManager.GUITabelle.Open("Mail")
        Warten()
        StringAssert.Contains("hat keine Rechte", Gesehen.Last)
    End Sub

    <Test>
    Public Sub J10_Generieren_nimmt_Länge_und_Zeichensatz_der_Einstellungen()
        ' MySettings.Default is shared by all tests, so the character set is restored in Finally.
        Dim Vorher As String = MySettings.Default.PasswortString
        MySettings.Default.PasswortString = "xyz"
        Try
            ' Cancel answers the dialog from Add_eintrag, then "16" answers the length InputBox
            ' that Button5 opens; the result must be 16 characters, each of x, y or z.
            Antworte(Abbrechen, Eingabe("16"))
            Haupt.Add_eintrag()
            Haupt.Button5.PerformClick()
            Warten()
            StringAssert.IsMatch("^[xyz]{16}$", Haupt.Passwort.Text)
            ' Safety shows the strength rating of the generated password.
            Assert.AreEqual("Mittel", Haupt.Safety.Text)
            ' A length that is no number leaves the password as it is.
            Antworte(Eingabe("zwölf"))
            Haupt.Button5.PerformClick()
            Warten()
            StringAssert.IsMatch("^[xyz]{16}$", Haupt.Passwort.Text)
        Finally
            MySettings.Default.PasswortString = Vorher
        End Try
    End Sub

    <Test>
    Public Sub J11_Löschen_nur_als_Besitzer_nach_Login_und_Frage()
        Eintrag_anlegen("Mail", "http://localhost:1/login", "a")
        ' Deleting asks for the owner's login, then a Yes to confirm, then one OK.
        Antworte(Anmelden("Geheim1!", Bild, "blau"), Ja, OK)
        KeyManager.FileHandler.Delete_File("anna", "Mail")
        Warten()
        Assert.IsFalse(IO.File.Exists(Ordner & "/Einträge/anna/DB/Mail.INI"))
        Eintrag_anlegen("Bank", "b", "b")
        Konto_anlegen("bert", "b", "b")
        ' bert is current now, and only one answer is queued, for the refusal message.
        Antworte(OK)
        KeyManager.FileHandler.Delete_File("anna", "Bank")
        Warten()
        StringAssert.Contains("nur als Besitzer", Gesehen.Last)
        Assert.IsTrue(IO.File.Exists(Ordner & "/Einträge/anna/DB/Bank.INI"))
    End Sub

    <Test>
    Public Sub J12_Informationen_zeigen_Besitzer_Ort_und_Zugriff()
        Eintrag_anlegen("Mail", "http://localhost:1/login", "a")
        Antworte(OK)
        ' The info message lists owner, place and access list, with each access name followed by a
        ' line break, so the text ends in "anna" and a newline.
        KeyManager.GUITabelle.Get_Infos_Out("anna", "Mail")
        Warten()
        StringAssert.Contains("Besitzer: anna", Gesehen.Last)
        StringAssert.Contains("Ort/URL: http://localhost:1/login", Gesehen.Last)
        StringAssert.EndsWith(vbNewLine & "anna" & vbNewLine, Gesehen.Last)
    End Sub

    <Test>
    Public Sub J14_Suche_nach_Konten_Einträgen_und_Adressen()
        Eintrag_anlegen("Mail", "http://localhost:1/login", "Pässwort1")
        Eintrag_anlegen("Bank", "C:/bank.exe", "b")
        Konto_anlegen("bert", "b", "b")
        ' Konto_anlegen left bert as the current user, so anna is set back in order to search her
        ' entries.
        Haupt.AktUser.Text = "anna"
        Haupt.AktPfad.Text = "/"
        ' At "/" the search runs over account names, and in an account's path it runs over that
        ' account's entry names.
        Suche("ber")
        CollectionAssert.AreEqual({"bert"}, Tabelle)
        Haupt.AktPfad.Text = "/anna"
        Suche("Ba")
        CollectionAssert.AreEqual({"Bank"}, Tabelle)
        ' The password box is emptied so the last assert shows that a search by address, once
        ' logged in, fills in the entry's password.
        Haupt.Passwort.Text = ""
        Antworte(Anmelden("Geheim1!", Bild, "blau"))
        Suche("http://localhost:1/login")
        CollectionAssert.AreEqual({"Mail"}, Tabelle)
        Assert.AreEqual("Pässwort1", Haupt.Passwort.Text)
    End Sub

    <Test>
    Public Sub J15_Hotkey_trägt_die_Zwischenablage_in_einen_neuen_Eintrag()
        Eintrag_anlegen("Mail", "http://localhost:1/login", "a")
        Haupt.Panel2.Visible = False
        Clipboard.SetText("aus der Ablage")
        ' The hotkey opens a new entry named "Neuer Eintrag" with the clipboard text as its
        ' password.
        Haupt.Hotkey_Passwort_Pressed()
        Assert.AreEqual("aus der Ablage", Haupt.Passwort.Text)
        Assert.AreEqual("Neuer Eintrag", Haupt.Bezeichnung.Text)
    End Sub

    Private Sub Suche(Text As String)
        Haupt.TextBox1.Text = Text
        ' TextBox1_KeyDown is not public, so it is called by reflection with an Enter key, as
        ' pressing Enter in the search box would do.
        Haupt.GetType.GetMethod("TextBox1_KeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Haupt, {Haupt.TextBox1, New KeyEventArgs(Keys.Enter)})
        Warten()
    End Sub
End Class
