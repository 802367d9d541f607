Imports System.Threading
Imports KeyManager.My

''' <summary>
''' Checks account handling in HS and its forms: creating an account and its files, choosing an
''' account, login with locking after failed tries, the account menu and the on-screen keyboard.
''' This fixture does not inherit Mit_Konto, so each test calls Neuer_Ordner itself for a fresh data
''' folder and makes its accounts with Konto_anlegen. Answers are queued with Antworte in the order
''' the program opens its dialogs, and Warten or the blocking call consumes them. Gesehen keeps the
''' text of each dialog seen. An account lives in Account/&lt;name&gt;.INI, with a .RUN file beside
''' it that holds the lock state.
''' </summary>
<TestFixture, Apartment(ApartmentState.STA)>
Public Class KontoTests
    <Test>
    Public Sub J4_Neues_Konto_schreibt_Konto_Einstellungen_und_Ordner()
        ' Neuer_Ordner also resets the shared settings and starts the timer that answers dialogs,
        ' so it must come before any form work.
        Dim Ordner As String = Neuer_Ordner()
        Dim Bild As String = Konto_anlegen("anna", "Geheim1!", "blau")
        Dim Konto As String = Ordner & "/Account/anna.INI"
        ' The password is stored only as an MD5 hash, while the picture name and the user name are
        ' stored encrypted.
        Assert.AreEqual(KeyManager.Verschlüsseln.GetMD5FromString("Geheim1!"), Lesen("Passwort", Konto))
        Assert.AreEqual(KeyManager.Verschlüsseln.Encrypt(Bild), Lesen("SBild", Konto))
        Assert.AreEqual("anna", KeyManager.Verschlüsseln.Decrypt(Lesen("Benutzername", Konto)))
        ' An unlocked account's .RUN file holds Encrypt("access"); the lock tests below expect
        ' Encrypt("false") there.
        Assert.AreEqual(KeyManager.Verschlüsseln.Encrypt("access"), IO.File.ReadAllText(Konto & ".RUN").Trim)
        Assert.That(IO.File.Exists(Ordner & "/Settings/anna_Settings.INI"))
        Assert.That(IO.Directory.Exists(Ordner & "/Einträge/anna/DB"))
        ' The new account is registered as an encrypted section name in Used_Data/App_User.INI.
        CollectionAssert.Contains(KeyManager.INIsave.GetSectionNames(Ordner & "/Used_Data/App_User.INI"), KeyManager.Verschlüsseln.Encrypt("anna"))
        StringAssert.Contains("Account wurde erstellt", Gesehen.Last)
    End Sub

    <Test>
    Public Sub J4_Eigenes_Bild_wird_zum_Sicherheitsbild()
        Dim Ordner As String = Neuer_Ordner()
        ' Any file can act as a picture, so a copy of a shipped one is placed outside the picture
        ' folder.
        IO.File.Copy(Ordner & "/Ressourcen/AccPic/Bild1.png", Ordner & "/Mein Bild.png")
        Konto_anlegen("carl", "Geheim1!", "blau", Ordner & "/Mein Bild.png")
        ' The chosen picture is copied into Ressourcen/AccPic under its own file name, and that
        ' name then works as the login picture.
        Assert.That(IO.File.Exists(Ordner & "/Ressourcen/AccPic/Mein Bild.png"))
        Antworte(Anmelden("Geheim1!", "Mein Bild.png", "blau"))
        Assert.IsTrue(Haupt.Try_Login())
    End Sub

    <Test>
    Public Sub J4_Leere_Felder_werden_abgelehnt()
        Dim Ordner As String = Neuer_Ordner()
        KeyManager.AddUser.Run_Site()
        MyProject.Forms.AddAccount.Benutzernamen.Text = "anna"
        Antworte(OK)
        MyProject.Forms.AddAccount.Hinzufügen.PerformClick()
        Warten()
        ' Single proves that exactly one dialog came, the request to fill in all fields, and no
        ' account file was written.
        StringAssert.Contains("Bitte fülle alle Felder aus", Gesehen.Single)
        Assert.IsFalse(IO.File.Exists(Ordner & "/Account/anna.INI"))
    End Sub

    <Test>
    Public Sub J5_Kontowahl_listet_nach_Gebrauch_und_setzt_den_Nutzer()
        Neuer_Ordner()
        Konto_anlegen("anna", "a", "a")
        Konto_anlegen("bert", "b", "b")
        ' AktUser is set to "---" and then to bert, so bert is the last user set before the
        ' chooser opens.
        Haupt.AktUser.Text = "---"
        Haupt.AktUser.Text = "bert"
        Dim Liste As String() = Nothing
        ' Select_App_User shows Used_data modally, so the list is read inside the answer before
        ' the dialog closes.
        Antworte(Sub(f)
                     Dim Wahl As KeyManager.Used_data = f
                     Liste = Wahl.DB.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray
                     ' Row 1 is anna. DB_ItemActivate is not public and is called by reflection,
                     ' as a double click would be.
                     Wahl.DB.Items(1).Selected = True
                     Wahl.GetType.GetMethod("DB_ItemActivate", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Wahl, {Wahl.DB, EventArgs.Empty})
                 End Sub)
        Haupt.Select_App_User()
        ' bert, the last user set, is listed first.
        CollectionAssert.AreEqual({"bert", "anna"}, Liste)
        Assert.AreEqual("anna", Haupt.AktUser.Text)
    End Sub

    <Test>
    Public Sub J6_Login_nimmt_die_richtigen_Angaben()
        Neuer_Ordner()
        Dim Bild As String = Konto_anlegen("anna", "Geheim1!", "blau")
        Antworte(Anmelden("Geheim1!", Bild, "blau"))
        Assert.IsTrue(Haupt.Try_Login())
        ' Gesehen(0) is the account-created message, so skipping it leaves only the login dialog,
        ' and that must carry no failure text.
        CollectionAssert.IsEmpty(Gesehen.Skip(1).Where(Function(t) t.Contains("Fehl")))
    End Sub

    <Test>
    Public Sub J6_Falsche_Angaben_zählen_herunter_und_der_letzte_Versuch_sperrt()
        Dim Ordner As String = Neuer_Ordner()
        Dim Bild As String = Konto_anlegen("anna", "Geheim1!", "blau")
        ' Anderes is the first picture in the folder whose name differs from anna's, so it is a
        ' wrong picture that exists.
        Dim Anderes As String = IO.Directory.GetFiles(Ordner & "/Ressourcen/AccPic").Select(Function(d) IO.Path.GetFileName(d)).First(Function(n) n <> Bild)
        ' Three logins each get one part wrong (password, answer, picture), and each is followed
        ' by a message. The last attempt brings two messages, the final one saying the account is
        ' locked.
        Antworte(Anmelden("falsch", Bild, "blau"), OK, Anmelden("Geheim1!", Bild, "rot"), OK, Anmelden("Geheim1!", Anderes, "blau"), OK, OK)
        Assert.IsFalse(Haupt.Try_Login(), String.Join(" / ", Gesehen))
        ' Gesehen(0) is the account message, (1) the first login and (2) its error, so the tries
        ' left count down from 2 at index 2 to 1 at index 4.
        StringAssert.Contains("übrig: 2", Gesehen(2))
        StringAssert.Contains("übrig: 1", Gesehen(4))
        StringAssert.Contains("gesperrt", Gesehen.Last)
        Assert.AreEqual(KeyManager.Verschlüsseln.Encrypt("false"), IO.File.ReadAllText(Ordner & "/Account/anna.INI.RUN").Trim)
        ' A locked account refuses the dialog at once.
        Antworte(OK)
        Assert.IsFalse(Haupt.Try_Login())
        StringAssert.Contains("gesperrt", Gesehen.Last)
    End Sub

    <Test>
    Public Sub J6_Gespeicherter_Login_lässt_den_nächsten_Dialog_durch()
        Neuer_Ordner()
        Dim Bild As String = Konto_anlegen("anna", "Geheim1!", "blau")
        ' These eleven values differ from the default set; by the test name they keep the login
        ' saved for the next dialog.
        Dim Werte As String() = {"False", "True", "False", "True", "False", "True", "False", "True", "True", "True", "False"}
        MyProject.Forms.Settings.Write_Settings(Werte, "anna")
        Antworte(Anmelden("Geheim1!", Bild, "blau"))
        Assert.IsTrue(Haupt.Try_Login())
        ' The second login must open no dialog at all, so the count of seen dialogs stays the
        ' same.
        Dim Vorher As Integer = Gesehen.Count
        Assert.IsTrue(Haupt.Try_Login())
        Assert.AreEqual(Vorher, Gesehen.Count)
        ' Once locked, the account is refused even with the saved login.
        Antworte(Ja, OK)
        Menüpunkt("Lock_user")
        Antworte(OK)
        Assert.IsFalse(Haupt.Try_Login())
        StringAssert.Contains("gesperrt", Gesehen.Last)
    End Sub

    <Test>
    Public Sub J7_Kontomenü_Sperren_und_Admintoken()
        Dim Ordner As String = Neuer_Ordner()
        Dim Bild As String = Konto_anlegen("anna", "Geheim1!", "blau")
        ' Without a saved login, Lock_user first asks for the login, then for Yes, then shows one
        ' OK message.
        Antworte(Anmelden("Geheim1!", Bild, "blau"), Ja, OK)
        Menüpunkt("Lock_user")
        Assert.AreEqual(KeyManager.Verschlüsseln.Encrypt("false"), IO.File.ReadAllText(Ordner & "/Account/anna.INI.RUN").Trim)
        ' The token file: client = MD5(user), issuer = MD5("Admin").
        Dim Token As String = Ordner & "/token.INI"
        KeyManager.INIsave.WritePrivateProfileString("Client", "Wert", KeyManager.Verschlüsseln.GetMD5FromString("anna"), Token)
        KeyManager.INIsave.WritePrivateProfileString("Aussteller", "Wert", KeyManager.Verschlüsseln.GetMD5FromString("Admin"), Token)
        ' token_login opens a file dialog, which gets the token path, then shows the message that
        ' the account is unlocked.
        Antworte(Datei_wählen(Token), OK)
        Menüpunkt("token_login")
        StringAssert.Contains("entsperrt", Gesehen.Last)
        Assert.AreEqual(KeyManager.Verschlüsseln.Encrypt("access"), IO.File.ReadAllText(Ordner & "/Account/anna.INI.RUN").Trim)
        ' After unlocking, the issuer in the token is overwritten with MD5("Verbraucht").
        Assert.AreEqual(KeyManager.Verschlüsseln.GetMD5FromString("Verbraucht"), Lesen("Aussteller", Token))
    End Sub

    <Test>
    Public Sub J7_Kontomenü_Passwort_ändern_bearbeiten_und_löschen()
        Dim Ordner As String = Neuer_Ordner()
        Dim Bild As String = Konto_anlegen("anna", "Geheim1!", "blau")
        ' Postserver collects the mail sent inside the Using block.
        Using Server As New Postserver
            ' The answers are the login, the new password typed into an InputBox, and two OK
            ' messages.
            Antworte(Anmelden("Geheim1!", Bild, "blau"), Eingabe("Neu2?"), OK, OK)
            Menüpunkt("Password_change")
            StringAssert.Contains("Passwort wurde geändert", Gesehen.Last)
            ' The mail tells of the change without the password the user chose.
            StringAssert.DoesNotContain("Neu2?", Server.Text)
        End Using
        ' Only the MD5 of the new password is kept, replacing the old hash.
        Assert.AreEqual(KeyManager.Verschlüsseln.GetMD5FromString("Neu2?"), Lesen("Passwort", Ordner & "/Account/anna.INI"))
        Antworte(Anmelden("Neu2?", Bild, "blau"))
        ' After the login, Edit_user fills AddAccount with the account's stored name and question.
        Menüpunkt("Edit_user")
        Assert.AreEqual("anna", MyProject.Forms.AddAccount.Benutzernamen.Text)
        Assert.AreEqual("Lieblingsfarbe?", MyProject.Forms.AddAccount.SFrage.Text)
        ' Deleting asks for the login, a Yes to confirm, then one OK; the account file is gone
        ' afterwards.
        Antworte(Anmelden("Neu2?", Bild, "blau"), Ja, OK)
        Menüpunkt("Delete_user")
        Assert.IsFalse(IO.File.Exists(Ordner & "/Account/anna.INI"))
    End Sub

    <Test>
    Public Sub J7_Passwort_vergessen_fragt_die_Sicherheitsfrage()
        Dim Ordner As String = Neuer_Ordner()
        Konto_anlegen("anna", "Geheim1!", "blau")
        ' Password_forget needs no login and asks the security question in an InputBox; a wrong
        ' answer leaves the hash unchanged.
        Antworte(Eingabe("rot"), OK)
        Menüpunkt("Password_forget")
        StringAssert.Contains("Antwort stimmt nicht", Gesehen.Last)
        Assert.AreEqual(KeyManager.Verschlüsseln.GetMD5FromString("Geheim1!"), Lesen("Passwort", Ordner & "/Account/anna.INI"))
        ' Right answer, but the mail cannot go out: the old password stays.
        Antworte(Eingabe("blau"), OK)
        Menüpunkt("Password_forget")
        StringAssert.Contains("Datenweiterleitung", Gesehen.Last)
        Assert.AreEqual(KeyManager.Verschlüsseln.GetMD5FromString("Geheim1!"), Lesen("Passwort", Ordner & "/Account/anna.INI"))
        ' Right answer: a new random password is set and mailed.
        Using Server As New Postserver
            ' The answer, then two OK messages, the last telling the user to look in the mailbox.
            Antworte(Eingabe("blau"), OK, OK)
            Menüpunkt("Password_forget")
            StringAssert.Contains("neue Passwort finden sie in ihrem Email-Postfach", Gesehen.Last)
            StringAssert.Contains("To: anna@localhost", Server.Post.Single)
            ' The new password is the text after "lautet: " up to the next CRLF in the mail; its
            ' MD5 must be what the account now stores.
            Dim Neu As String = Server.Text.Split({"lautet: "}, StringSplitOptions.None)(1).Split({vbCrLf}, StringSplitOptions.None)(0)
            Assert.AreEqual(KeyManager.Verschlüsseln.GetMD5FromString(Neu), Lesen("Passwort", Ordner & "/Account/anna.INI"))
        End Using
    End Sub

    <Test>
    Public Sub J4_Virtuelle_Tastatur_schreibt_ins_Feld()
        Neuer_Ordner()
        KeyManager.AddUser.Run_Site()
        Dim Formular = MyProject.Forms.AddAccount
        ' OnClick is protected, so it is called by reflection to open the on-screen keyboard for
        ' the password field.
        Formular.PictureBox17.GetType.GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Formular.PictureBox17, {EventArgs.Empty})
        Dim Tastatur = Application.OpenForms.OfType(Of KeyManager.VTastatur).Single
        Dim Taste = Function(t As String) Alle(Tastatur).OfType(Of Button).First(Function(b) b.Text = t)
        Taste("a").PerformClick()
        ' Shift stays on, and the keys are then found by the labels "B" and "!".
        Tastatur.Umschalt.Checked = True
        Taste("B").PerformClick()
        Taste("7").PerformClick()
        Tastatur.Leertaste.PerformClick()
        Taste("!").PerformClick()
        ' Backspace removes the "!", leaving "aB7 " with its trailing space.
        Tastatur.Rücktaste.PerformClick()
        Assert.AreEqual("aB7 ", Formular.Passwort.Text)
    End Sub

    Private Sub Menüpunkt(Name As String)
        ' Menu handlers are not public and are called by name through reflection with no sender;
        ' Warten then lets the queued answers run.
        Haupt.GetType.GetMethod(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Haupt, {Nothing, EventArgs.Empty})
        Warten()
    End Sub
End Class
