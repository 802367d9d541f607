Public Class Starthilfe


    ''' <summary>
    ''' Each label keeps the size and style set in the designer; only the font object is replaced.
    ''' </summary>
    Private Sub Startdialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ülbl.Font = AveriaSans.GetInstance(Ülbl.Font.Size, Ülbl.Font.Style)
        Ülbl.UseCompatibleTextRendering = True
        Textlbl.Font = AveriaSans.GetInstance(Textlbl.Font.Size, Textlbl.Font.Style)
        Textlbl.UseCompatibleTextRendering = True
        Gesanzahl.Font = AveriaSans.GetInstance(Gesanzahl.Font.Size, Gesanzahl.Font.Style)
        Gesanzahl.UseCompatibleTextRendering = True
        Aktsite.Font = AveriaSans.GetInstance(Aktsite.Font.Size, Aktsite.Font.Style)
        Aktsite.UseCompatibleTextRendering = True
        CheckBox1.Font = AveriaSans.GetInstance(CheckBox1.Font.Size, CheckBox1.Font.Style)
        CheckBox1.UseCompatibleTextRendering = True
    End Sub

    ''' <summary>
    ''' Shows one page: picture, heading, wrapped text and page number. The page number is written
    ''' back to Aktsite, which Akt reads as the counter.
    ''' </summary>
    Sub EIntragshower(ByVal Bildp As Bitmap, ByVal Überschrift As String, ByVal Text As String, ByVal anzahl As Integer)
        Dim Entragtext As String = Text
        Dim Entragtext2 As String
        Dim maxlen As Integer = 42
        Dim nexstop As Integer = 0
        For i = 1 To Len(Entragtext)
            ' A break goes before the first space found once maxlen more characters have passed,
            ' so the space starts the new line. nexstop moves by maxlen, not to the break: a break
            ' at 45 makes the next threshold 84, not 87.
            If i >= nexstop + maxlen And Mid(Entragtext, i, 1) = " " Then
                Entragtext2 = Entragtext2 & vbCrLf
                nexstop = nexstop + maxlen
            End If
            Entragtext2 = Entragtext2 & Mid(Entragtext, i, 1)
        Next
        ' With empty text the loop never runs and Entragtext2 stays Nothing, so the label shows
        ' nothing.
        Entragtext = Entragtext2
        Entragtext2 = ""
        Bild.Image = Bildp
        Ülbl.Text = Überschrift
        Textlbl.Text = Entragtext
        Aktsite.Text = anzahl.ToString
    End Sub

    Private Sub Startdialog_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Setting Checked raises CheckedChanged, which writes the same value back to the setting.
        If My.Settings.Starthilfe = True Then
            CheckBox1.Checked = True
        End If
        ' Aktsite starts at "1" from the designer, so the first page is shown.
        Akt()
    End Sub

    Sub Akt()
        Dim gsAnzahl As Integer
        gsAnzahl = 13
        ' The label text is the page counter and must hold an integer; it is converted implicitly.
        Dim act As Integer = Aktsite.Text
        Gesanzahl.Text = "/" & gsAnzahl
        ' Past the last page the introduction counts as finished. Close does not leave this Sub,
        ' but no Case matches, so no page is loaded.
        If act > gsAnzahl Then
            My.Settings.Einführung = True
            Me.Close()
        End If
        ' Cases must run from 1 to gsAnzahl; adding a page needs a new Case and a larger gsAnzahl.
        Select Case act
            Case 1
                EIntragshower(My.Resources.Start, "Willkommen✎", "Willkommen in der KeyManager Programm Einführung. Klicke auf 'Weiter' und lerne alle Funktionen des Programmes kennen, um dich besser zurechtzufinden.", act)
            Case 2
                EIntragshower(My.Resources.AddUser, "Nutzer hinzufügen✎", "Du kannst beliebig viele Nutzer erstellen die das Programm nutzen. Gib für jeden Benutzer 3 Sicherheitsstufen an, ein Passwort, ein Sicherheitsbild und eine Sicherheitsfrage, die du selbst festlegst. Außerdem deine E-Mail, um dein Passwort zu ändern, wenn du es vergessen hast.", act)
            Case 3
                EIntragshower(My.Resources.EntragAdd, "Neue Einträge↘↙", "Registrierst du dich auf einer Website oder einem Programm klicke im KeyManager auf 'Neuer Eintrag'. Fülle dann alle Felder, aus die du angeben willst und speichere deinen Eintrag. Die Angaben sind nun sicher! ALTERNATIV: Mit Hotkeys, speziellen Tastenkombinationen, kannst du Angaben aus der Registrierung kopieren und direkt in den KeyManager eintragen. Die Kombinationen bekommst du, indem du mit dem Mauszeiger über die Überschriften fährst.", act)
            Case 4
                EIntragshower(My.Resources.Anmeldeseite, "Einträge mit Anmeldeseite↘↙", "beim klick im KeyManager auf 'Neuer Eintrag mit Anmeldeseite' kannst du deine Eingaben und die Eingabefelder speichern. Schreibe dafür einfach deine Eingaben in ein Textfeld und wähle danach aus als was die Angabe gesepichert werden soll. Öffnest du später den Eintrag im Programmeigenen sicheren Browser, werden die Daten automatisch geladen und die Felder ausgefüllt ", act)
            Case 5
                EIntragshower(My.Resources.browser, "Programm Browser↘↙", "Benutzt du den Programm Browser, kannst du durch klicken auf das Schloss die aktuelle Seite direkt als Eintrag speichern, eine Anmeldeseite erstellen und alle Daten auslesen und in die Seite schreiben. Du findest den KeyManager sicheren Browser auch auf deinem Desktop und kannst so schnell los surfen", act)
            Case 6
                EIntragshower(My.Resources.Passwortgenerieren, "Passwort generieren✎", "Mit einem Klick auf 'Generieren' erstellt dir das Programm ein besonders sicheres Passwort für deine Wunschlänge. Dieses sichere Passwort solltest du bei der Registrierung auf z.B Websites verwenden da es schwer zu knacken ist. ", act)
            Case 7
                EIntragshower(My.Resources.Virtuelle_Tastatur, "Virtuelle Tastatur", "Findest du ein Symbol, wie im Bild links, kannst du dort die Virtuelle Tastatur aufrufen. Diese verhindert das Spy Trojaner die Tastendrücke aufzeichnen können und Passwörter aufzeichnen.", act)
            Case 8
                EIntragshower(My.Resources.LinkOrt, "Links✎", "Im Textfeld 'Link/Ort kannst du einen Link zur Anmeldeseite des Dienstes, den du benutzen möchtest, erstellen'. Bei fast allen Seiten lädt dir das Tool automatisch das Anzeige Icon/Symbol der Seite herunter. Mit einem Klick auf 'Ausführen' kannst du das Programm starten oder den Link in deinem Standardbrowser öffnen.", act)
            Case 9
                EIntragshower(My.Resources.Zugriff, "Zugfiff System✉", "Bei jedem Eintrag hast du die Möglichkeit auszuwählen, welche der anderen Benutzer deine Einträge ansehen dürfen und welche nicht. Andere Nutzer können Einträge aber nicht entfernen.", act)
            Case 10
                EIntragshower(My.Resources.changeuser, "Benutzer wechseln/Bearbeiten✉", "Um einen anderen Benutzer auszuwählen klicke oben rechts auf das Benutzer Symbol mit dem aktuellen Benutzer. In einer Auswahlbox kannst du dann den Benutzer wählen sowie darunter den Benutzer bearbeiten. .", act)
            Case 11
                EIntragshower(My.Resources.Drucken, "Drucken✉", "Möchtest du deine Passwörter nicht nur Digital speichern, kannst du die Einträge auch ausdrucken und abheften.", act)
            Case 12
                EIntragshower(My.Resources.Server, "Server✉", "Möchtest du deine Daten und Benutzer auch auf anderen Geräten haben kannst du das Programm mit einer MySQL-Datenbank verbinden. Diese kann für wenig Geld, meist kostenlos im Internet erstellt werden. Alle Programm die dann zu diesem Server verbunden werden können die Dateien benutzen, keine Angst, natürlich nur unter Eingabe der richtigen Login-Daten", act)
            Case 13
                EIntragshower(My.Resources.Einstellungen, "0000✉", "In den Einstellungen kannst du alles mögliche zum Thema Sicherheit und Privatsphäre einstellen. Voreingestellt sind die Sichersten aller Möglichkeiten.", act)
        End Select
    End Sub

    Private Sub BspSerververöffentlichen_Click(sender As Object, e As EventArgs) Handles BspSerververöffentlichen.Click
        ' String plus number adds numerically, so "3" becomes "4" before Akt reads it.
        Aktsite.Text = Aktsite.Text + 1
        Akt()
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' This setting decides whether the introduction opens on every start.
        If CheckBox1.Checked Then
            My.Settings.Starthilfe = True
        Else
            My.Settings.Starthilfe = False
        End If
    End Sub

    Private Sub Bild_Click(sender As Object, e As EventArgs) Handles Bild.Click
        Dim bildshow As New Bildwatcher
        bildshow.Load_Me(Bild.Image)
    End Sub
End Class
