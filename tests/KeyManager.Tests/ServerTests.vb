Imports System.Threading
Imports KeyManager.My
Imports MySql.Data.MySqlClient

''' <summary>
''' J26 against the MariaDB that .ci/run starts: database keymanager_test, user km on 127.0.0.1.
''' </summary>
<TestFixture, Apartment(ApartmentState.STA)>
Public Class ServerTests
    Private Const Verbindung As String = "Server=127.0.0.1;Port=3306;Database=keymanager_test;Uid=km;Pwd=km-pass"

    Private Function Abfrage(Sql As String, ParamArray Werte() As String) As String
        Using Con As New MySqlConnection(Verbindung)
            Con.Open()
            Dim Befehl As New MySqlCommand(Sql, Con)
            For i = 0 To Werte.Length - 1
                Befehl.Parameters.AddWithValue("@p" & i, Werte(i))
            Next
            Return Convert.ToString(Befehl.ExecuteScalar())
        End Using
    End Function

    <Test>
    Public Sub J26_Verbinden_und_Abgleich_in_beide_Richtungen()
        Abfrage("DROP TABLE IF EXISTS nutzer, Einträge")
        Dim Erster As String = Neuer_Ordner()
        Haupt.Show()
        Warten()
        Dim Bild As String = Konto_anlegen("anna", "Geheim1!", "blau")
        Eintrag_anlegen("Mail", "http://localhost:1/login", "Pässwort1")
        Try
            Haupt.Server.GetType.GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Haupt.Server, {EventArgs.Empty})
            Dim Form = MyProject.Forms.SQLServer
            Form.Loginadresse.Text = "127.0.0.1"
            Form.ServerPort.Text = "3306"
            Form.Datenbank.Text = "keymanager_test"
            Form.Loginpasswort.Text = "km-pass"
            ' The user name still holds its placeholder.
            Antworte(OK)
            Form.Verbinden.PerformClick()
            Warten()
            StringAssert.Contains("Bitte fülle alle Felder aus", Gesehen.Last)
            Form.LoginName.Text = "km"
            Antworte(OK, Ja)
            Form.Verbinden.PerformClick()
            Warten()
            StringAssert.Contains("Server Verbindung hergestellt", Gesehen(Gesehen.Count - 2))
            Assert.AreEqual(KeyManager.Verschlüsseln.GetMD5FromString("Geheim1!"), Abfrage("SELECT Passwort FROM nutzer WHERE Username = @p0", "anna"))
            Assert.AreEqual("http://localhost:1/login", Abfrage("SELECT Ort FROM Einträge WHERE Owner = @p0 AND Name = @p1", "anna", "Mail"))
            Assert.AreEqual(KeyManager.Verschlüsseln.Encrypt("km"), Lesen("UserID", Erster & "/Ressourcen/SQL.INI"))

            ' Saving an entry the server holds updates the server copy.
            Haupt.Panel2.Visible = True
            Haupt.Passwort.Text = "Neu!"
            Antworte(OK, OK)
            Haupt.Button6.PerformClick()
            Warten()
            Assert.AreEqual(KeyManager.Verschlüsseln.Encrypt("Neu!"), Abfrage("SELECT Passwort FROM Einträge WHERE Name = @p0", "Mail"))
            ' A new account password reaches the server as the hash that the login checks.
            Antworte(OK, OK)
            KeyManager.AddUser.Set_Passwort("anna", "Neu2?")
            Warten()
            Assert.AreEqual(KeyManager.Verschlüsseln.GetMD5FromString("Neu2?"), Abfrage("SELECT Passwort FROM nutzer WHERE Username = @p0", "anna"))

            ' A second computer with the stored connection and StartSQL on fetches both at start.
            Antworte(OK)
            Form.Button1.PerformClick()
            Warten()
            ' Unticked in one session, the box stays so when the form is built in the next;
            ' ticked again, the next start reconnects.
            Form.CheckBox1.Checked = False
            MyProject.Forms.SQLServer = Nothing
            MyProject.Forms.SQLServer.Show()
            Warten()
            Assert.IsFalse(MyProject.Forms.SQLServer.CheckBox1.Checked Or MySettings.Default.StartSQL)
            Dim Zweiter As String = Neuer_Ordner()
            IO.File.Copy(Erster & "/Ressourcen/SQL.INI", Zweiter & "/Ressourcen/SQL.INI")
            MyProject.Forms.SQLServer.Show()
            MyProject.Forms.SQLServer.CheckBox1.Checked = True
            Antworte(OK)
            Haupt.Show()
            Warten()
            CollectionAssert.AreEqual({"anna"}, Tabelle)
            Assert.AreEqual(KeyManager.Verschlüsseln.GetMD5FromString("Neu2?"), Lesen("Passwort", Zweiter & "/Account/anna.INI"))
            Assert.AreEqual(KeyManager.Verschlüsseln.Encrypt("anna@localhost"), Lesen("Email", Zweiter & "/Account/anna.INI"))
            Assert.AreEqual(KeyManager.Verschlüsseln.Encrypt("Neu!"), Lesen("Passwort", Zweiter & "/Einträge/anna/DB/Mail.INI"))
        Finally
            KeyManager.SQLHandler.Disconnect()
            Warten()
            ' No connection at all, as after a restart.
            GetType(KeyManager.SQLHandler).GetField("Con", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, Nothing)
        End Try
    End Sub
End Class
