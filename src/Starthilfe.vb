''' <summary>
''' Shows a thirteen-page introduction, one page at a time, each with a picture, a heading and
''' wrapped text. The current page number is kept only in the Aktsite label. Akt reads that number,
''' picks the page's content and hands it to Seite_anzeigen, which wraps the text and writes the
''' number back into Aktsite. The Weiter button raises the number and calls Akt again. Past the last
''' page, Akt sets the Einführung setting and closes the form.
''' </summary>
Public Class Starthilfe


    ''' <summary>
    ''' Replaces the font on each label and on the checkbox with an AveriaSans font of the same size
    ''' and style. UseCompatibleTextRendering makes those controls draw their text with GDI+.
    ''' </summary>
    Private Sub Starthilfe_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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
    ''' Wraps Text into lines of about maxlen characters, then puts the picture, heading, wrapped
    ''' text and page number on the form. A break only goes at a space, so a line can run past 42
    ''' characters. Text with no spaces after that point is never broken.
    ''' </summary>
    Sub Seite_anzeigen(ByVal Bild_Seite As Bitmap, ByVal Überschrift As String, ByVal Text As String, ByVal anzahl As Integer)
        Dim Seitentext As String = Text
        Dim Umbrochener_Text As String
        ' Fewest characters a line must pass before a break is looked for.
        Dim maxlen As Integer = 42
        ' Running threshold: the k-th break is sought from k times maxlen onward.
        Dim Nächste_Grenze As Integer = 0
        For i = 1 To Len(Seitentext)
            ' A break goes before the first space found once maxlen more characters have passed,
            ' so the space starts the new line. Nächste_Grenze moves by maxlen, not to the break:
            ' a break at 45 makes the next threshold 84, not 87.
            If i >= Nächste_Grenze + maxlen And Mid(Seitentext, i, 1) = " " Then
                Umbrochener_Text = Umbrochener_Text & vbCrLf
                Nächste_Grenze = Nächste_Grenze + maxlen
            End If
            Umbrochener_Text = Umbrochener_Text & Mid(Seitentext, i, 1)
        Next
        ' With empty text the loop never runs and Umbrochener_Text stays Nothing, so the label
        ' shows nothing.
        Seitentext = Umbrochener_Text
        Umbrochener_Text = ""
        ' Bild_Click later opens whatever image is set here.
        Bild.Image = Bild_Seite
        Ülbl.Text = Überschrift
        Textlbl.Text = Seitentext
        ' Writing the number back keeps Aktsite as the page state that Akt and the Weiter handler
        ' both read.
        Aktsite.Text = anzahl.ToString
    End Sub

    ''' <summary>
    ''' Runs once the form is visible. It restores the checkbox from the saved setting, then draws
    ''' the page that Aktsite starts on. Checking the box here fires CheckedChanged, which writes
    ''' the same value back.
    ''' </summary>
    Private Sub Starthilfe_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If My.Settings.Starthilfe = True Then
            CheckBox1.Checked = True
        End If
        Akt()
    End Sub

    ''' <summary>
    ''' Shows the page whose number Aktsite holds, or ends the introduction when that number is past
    ''' the last page.
    ''' </summary>
    Sub Akt()
        Dim Seitenanzahl As Integer
        Seitenanzahl = 13
        ' Aktsite.Text is converted implicitly to Integer, so the label must hold digits whenever
        ' Akt runs.
        Dim Seite As Integer = Aktsite.Text
        Gesanzahl.Text = "/" & Seitenanzahl
        ' After page 13, Weiter makes the number 14, so Einführung is set and the form closes. The
        ' Select below then matches no Case and draws nothing.
        If Seite > Seitenanzahl Then
            My.Settings.Einführung = True
            Me.Close()
        End If
        ' Cases must run from 1 to Seitenanzahl; adding a page needs a new Case and a larger
        ' Seitenanzahl.
        Select Case Seite
            ' Each Case passes Seite through, so Seite_anzeigen writes the same number back to
            ' Aktsite.
            Case 1
                Seite_anzeigen(My.Resources.Start, "Willkommen✎", "Willkommen in der KeyManager Programm Einführung. Klicke auf 'Weiter' und lerne alle Funktionen des Programmes kennen, um dich besser zurechtzufinden.", Seite)
            Case 2
                Seite_anzeigen(My.Resources.AddUser, "Nutzer hinzufügen✎", "Du kannst beliebig viele Nutzer erstellen die das Programm nutzen. Gib für jeden Benutzer 3 Sicherheitsstufen an, ein Passwort, ein Sicherheitsbild und eine Sicherheitsfrage, die du selbst festlegst. Außerdem deine E-Mail, um dein Passwort zu ändern, wenn du es vergessen hast.", Seite)
            Case 3
                Seite_anzeigen(My.Resources.EntragAdd, "Neue Einträge↘↙", "Registrierst du dich auf einer Website oder einem Programm klicke im KeyManager auf 'Neuer Eintrag'. Fülle dann alle Felder, aus die du angeben willst und speichere deinen Eintrag. Die Angaben sind nun sicher! ALTERNATIV: Mit Hotkeys, speziellen Tastenkombinationen, kannst du Angaben aus der Registrierung kopieren und direkt in den KeyManager eintragen. Die Kombinationen bekommst du, indem du mit dem Mauszeiger über die Überschriften fährst.", Seite)
            Case 4
                Seite_anzeigen(My.Resources.Anmeldeseite, "Einträge mit Anmeldeseite↘↙", "beim klick im KeyManager auf 'Neuer Eintrag mit Anmeldeseite' kannst du deine Eingaben und die Eingabefelder speichern. Schreibe dafür einfach deine Eingaben in ein Textfeld und wähle danach aus als was die Angabe gesepichert werden soll. Öffnest du später den Eintrag im Programmeigenen sicheren Browser, werden die Daten automatisch geladen und die Felder ausgefüllt ", Seite)
            Case 5
                Seite_anzeigen(My.Resources.browser, "Programm Browser↘↙", "Benutzt du den Programm Browser, kannst du durch klicken auf das Schloss die aktuelle Seite direkt als Eintrag speichern, eine Anmeldeseite erstellen und alle Daten auslesen und in die Seite schreiben. Du findest den KeyManager sicheren Browser auch auf deinem Desktop und kannst so schnell los surfen", Seite)
            Case 6
                Seite_anzeigen(My.Resources.Passwortgenerieren, "Passwort generieren✎", "Mit einem Klick auf 'Generieren' erstellt dir das Programm ein besonders sicheres Passwort für deine Wunschlänge. Dieses sichere Passwort solltest du bei der Registrierung auf z.B Websites verwenden da es schwer zu knacken ist. ", Seite)
            Case 7
                Seite_anzeigen(My.Resources.Virtuelle_Tastatur, "Virtuelle Tastatur", "Findest du ein Symbol, wie im Bild links, kannst du dort die Virtuelle Tastatur aufrufen. Diese verhindert das Spy Trojaner die Tastendrücke aufzeichnen können und Passwörter aufzeichnen.", Seite)
            Case 8
                Seite_anzeigen(My.Resources.LinkOrt, "Links✎", "Im Textfeld 'Link/Ort kannst du einen Link zur Anmeldeseite des Dienstes, den du benutzen möchtest, erstellen'. Bei fast allen Seiten lädt dir das Tool automatisch das Anzeige Icon/Symbol der Seite herunter. Mit einem Klick auf 'Ausführen' kannst du das Programm starten oder den Link in deinem Standardbrowser öffnen.", Seite)
            Case 9
                Seite_anzeigen(My.Resources.Zugriff, "Zugfiff System✉", "Bei jedem Eintrag hast du die Möglichkeit auszuwählen, welche der anderen Benutzer deine Einträge ansehen dürfen und welche nicht. Andere Nutzer können Einträge aber nicht entfernen.", Seite)
            Case 10
                Seite_anzeigen(My.Resources.changeuser, "Benutzer wechseln/Bearbeiten✉", "Um einen anderen Benutzer auszuwählen klicke oben rechts auf das Benutzer Symbol mit dem aktuellen Benutzer. In einer Auswahlbox kannst du dann den Benutzer wählen sowie darunter den Benutzer bearbeiten. .", Seite)
            Case 11
                Seite_anzeigen(My.Resources.Drucken, "Drucken✉", "Möchtest du deine Passwörter nicht nur Digital speichern, kannst du die Einträge auch ausdrucken und abheften.", Seite)
            Case 12
                Seite_anzeigen(My.Resources.Server, "Server✉", "Möchtest du deine Daten und Benutzer auch auf anderen Geräten haben kannst du das Programm mit einer MySQL-Datenbank verbinden. Diese kann für wenig Geld, meist kostenlos im Internet erstellt werden. Alle Programm die dann zu diesem Server verbunden werden können die Dateien benutzen, keine Angst, natürlich nur unter Eingabe der richtigen Login-Daten", Seite)
            Case 13
                Seite_anzeigen(My.Resources.Einstellungen, "0000✉", "In den Einstellungen kannst du alles mögliche zum Thema Sicherheit und Privatsphäre einstellen. Voreingestellt sind die Sichersten aller Möglichkeiten.", Seite)
        End Select
    End Sub

    ''' <summary>
    ''' Despite its name, this handles Weiter and advances one page per click.
    ''' </summary>
    Private Sub BspSerververöffentlichen_Click(sender As Object, e As EventArgs) Handles Weiter.Click
        ' The string is converted to a number, so this is addition: "3" + 1 gives 4, stored back
        ' as "4", and Akt then shows page 4.
        Aktsite.Text = Aktsite.Text + 1
        Akt()
    End Sub

    ''' <summary>
    ''' Keeps the Starthilfe setting equal to the checkbox. Starthilfe_Shown reads it back to
    ''' pre-check the box the next time.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            My.Settings.Starthilfe = True
        Else
            My.Settings.Starthilfe = False
        End If
    End Sub

    ''' <summary>
    ''' Creates a new Bildwatcher on each click and gives it the current page's picture.
    ''' </summary>
    Private Sub Bild_Click(sender As Object, e As EventArgs) Handles Bild.Click
        Dim bildshow As New Bildwatcher
        bildshow.Load_Me(Bild.Image)
    End Sub
End Class
