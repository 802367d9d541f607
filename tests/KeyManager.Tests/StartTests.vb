Imports System.Threading
Imports KeyManager.My

<TestFixture, Apartment(ApartmentState.STA)>
Public Class StartTests
    <Test>
    Public Sub J1_Start_legt_Ordner_an_und_zeigt_die_Konten()
        Dim Ordner As String = Neuer_Ordner()
        ' An empty account file is enough for the account to show up in the list.
        IO.Directory.CreateDirectory(Ordner & "/Account")
        IO.File.WriteAllText(Ordner & "/Account/anna.INI", "")
        ' Reset so the start builds the server form anew.
        MyProject.Forms.SQLServer = Nothing
        Haupt.Show()
        Warten()
        ' The start makes a backup folder named after today's date.
        Assert.That(IO.Directory.Exists(Ordner & "/Backups/" & Now.ToString("yyyy-MM-dd")))
        CollectionAssert.AreEqual({"anna"}, Haupt.DB.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Assert.AreEqual("Einträge gefunden: 1", Haupt.Status.Text)
        StringAssert.StartsWith("Version 1.0.0", Haupt.Version.Text)
        ' No message box is shown during a normal start.
        CollectionAssert.IsEmpty(Gesehen)
        ' The start shows the server offline without touching "Beim Programmstart verbinden".
        Assert.IsFalse(MySettings.Default.StartSQL)
        ' The desktop shortcut starts the program in INI browser mode.
        StringAssert.Contains("Arguments=-INIBrowser", IO.File.ReadAllText(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "/Safe Key Browser.lnk"))
    End Sub
End Class
