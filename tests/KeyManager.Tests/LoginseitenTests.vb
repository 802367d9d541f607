Imports System.Threading
Imports KeyManager.My

''' <summary>
''' Tests the login-page feature through LoginManager and Create_Anmeldedata, opening a web entry in
''' the Browser form, and loading an entry's icon from its web address. Mit_Konto's setup runs first
''' and gives a fresh folder with anna. This fixture's own setup then saves the entry Mail with a
''' localhost address and goes to anna's path. Dialogs are answered through Antworte and Warten, as
''' in the other fixtures.
''' </summary>
<TestFixture, Apartment(ApartmentState.STA)>
Public Class LoginseitenTests
    Inherits Mit_Konto

    <SetUp>
    Public Sub Eintrag()
        Eintrag_anlegen("Mail", "http://localhost:1/login", "Pässwort1")
        Haupt.AktPfad.Text = "/anna"
    End Sub

    <Test>
    Public Sub J16_Feld_markieren_speichert_ID_und_Inhalt_löschen_entfernt_die_ID()
        ' Opens the login-page form for Mail, filled from the saved entry's name and address.
        Haupt.Create_anmeldeseite("Mail")
        Dim Seite = Application.OpenForms.OfType(Of KeyManager.LoginManager).Single
        Assert.AreEqual("Mail", Seite.EName.Text)
        Assert.AreEqual("http://localhost:1/login", Seite.Link.Text)
        ' What marking the focused password field hands on.
        Dim Feld As New KeyManager.Create_Anmeldedata
        ' The arguments carry the field's ID "pw" and the value "vom Feld" for the entry Mail.
        Feld.Show_New_Entry("Passwort", "Mail", "pw", "passwort", "2", "http://localhost:1/login", "<input id=""pw"">", "vom Feld")
        ' Saving shows one OK message and then asks a Yes question.
        Antworte(OK, Ja)
        Feld.save.PerformClick()
        Warten()
        Dim Datei As String = Ordner & "/Einträge/anna/DB/Mail.INI"
        ' The marked field's ID is stored under AMPasswort, and the field's content replaces the
        ' entry's encrypted password.
        Assert.AreEqual("pw", Lesen("AMPasswort", Datei))
        Assert.AreEqual("vom Feld", KeyManager.Verschlüsseln.Decrypt(Lesen("Passwort", Datei)))
        Assert.AreEqual(4, Seite.Exist_Anmeldedata("Mail", "anna").Count)
        Seite.Akt_Labels()
        Assert.AreEqual("ID: pw", Seite.Passwortxt.Text)
        ' A page exists now: the menu item refuses a second one.
        Antworte(OK)
        ' Mail now has a login page, so the menu item shows one message and opens no second page.
        Haupt.Create_anmeldeseite("Mail")
        Warten()
        StringAssert.Contains("schon eine Anmeldeseite", Gesehen.Last)
        ' PictureBox1 asks Yes, then shows one OK. It clears the stored ID, blanks the label and
        ' leaves no login data.
        Antworte(Ja, OK)
        Seite.PictureBox1.GetType.GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Seite.PictureBox1, {EventArgs.Empty})
        Warten()
        Assert.AreEqual("", Lesen("AMPasswort", Datei))
        Assert.AreEqual("ID: ", Seite.Passwortxt.Text)
        CollectionAssert.IsEmpty(Seite.Exist_Anmeldedata("Mail", "anna"))
    End Sub

    <Test>
    Public Sub J16_Name_aus_der_Domain_der_Adresse()
        Dim Seite As New KeyManager.LoginManager
        Seite.New_Eintrag_with_erstellen()
        Seite.Link.Text = "https://www.example.org/login?x=1"
        Seite.Button6.PerformClick()
        Assert.AreEqual("example.org", Seite.EName.Text)
        Seite.Panel2.Visible = True
        Seite.Link.Text = "keine Adresse"
        ' With Panel2 visible, an address that is no URL gives one error message.
        Antworte(OK)
        Seite.Button6.PerformClick()
        Warten()
        StringAssert.Contains("verurasacht Fehler", Gesehen.Last)
        ' A password length that is no number is not taken.
        Antworte(Eingabe("zwölf"))
        Seite.Button1.PerformClick()
        Warten()
        ' UNERWARTET would show that a further dialog came after the InputBox, for which no answer
        ' was queued.
        CollectionAssert.DoesNotContain(Gesehen, "UNERWARTET")
    End Sub

    <Test>
    Public Sub J17_Kontextmenü_öffnet_eine_Webadresse_im_Browser()
        ' A web address allows the browser, but a local program path does not.
        Assert.IsTrue(MyProject.Forms.Browser.Is_Browser_possible("Mail"))
        Eintrag_anlegen("Bank", "C:/bank.exe", "b")
        Assert.IsFalse(MyProject.Forms.Browser.Is_Browser_possible("Bank"))
        ' The menu built for Mail carries "Im Browser öffnen", which opens the Browser form at the
        ' entry's address.
        Dim Menü As ContextMenuStrip = KeyManager.GUITabelle.Eintrag_Context("Mail", True, MyProject.Forms.Browser.Get_host_out_of_name("Mail"))
        Dim Punkt = Menü.Items.Cast(Of ToolStripItem).First(Function(i) i.Text = "Im Browser öffnen")
        Punkt.PerformClick()
        Dim Fenster = Application.OpenForms.OfType(Of KeyManager.Browser).Single
        Assert.IsTrue(Fenster.Visible)
        Assert.AreEqual("http://localhost:1/login", Fenster.Adressleiste.Text)
        ' Closing the main form also disposes the Browser form.
        Haupt.Close()
        Assert.IsTrue(Fenster.IsDisposed)
    End Sub

    <Test>
    Public Sub J10_Icon_einer_Webadresse_wird_geladen()
        Dim Server As New Net.HttpListener
        Server.Prefixes.Add("http://127.0.0.1:18234/")
        Server.Start()
        Dim Dienst As New Thread(Sub()
                                     Dim Anfrage = Server.GetContext()
                                     Dim Daten As Byte() = IO.File.ReadAllBytes(Ordner & "/Ressourcen/AccPic/Bild1.png")
                                     Anfrage.Response.StatusCode = If(Anfrage.Request.Url.AbsolutePath = "/favicon.ico", 200, 404)
                                     Anfrage.Response.OutputStream.Write(Daten, 0, Daten.Length)
                                     Anfrage.Response.Close()
                                 End Sub)
        Dienst.Start()
        Try
            Haupt.Ort.Text = "http://127.0.0.1:18234/konto/login"
            Assert.AreEqual(Ordner & "/Temp/127.0.0.1_18234.ico", Haupt.Bild.Text)
            Assert.IsNotNull(Haupt.iconp.Image)
            ' A local program path yields no icon.
            Assert.IsNull(KeyManager.Icon_URL.Get_Icon("C:/bank.exe"))
        Finally
            ' The listener is stopped in Finally, so the port is released even when an assert
            ' fails.
            Server.Stop()
        End Try
    End Sub
End Class
