''' <summary>
''' This form opens a login page in an embedded browser, lets the user pick the focused HTML input
''' as password, user name, email or extra-info field, and shows or deletes what is stored per
''' entry. Each public entry method sets up the panels, navigates to a link, attaches the handler
''' that decides what the save button does, and then shows the form. Picked values collect in four
''' fields, which two of the save handlers copy into HS controls after FileHandler.Load_Ersteller
''' runs, while the other two handlers only close. Stored data lives in an INI file at
''' Infos.Path/&lt;Get_User result&gt;/DB/&lt;entry name&gt;.INI, in sections named "AM" plus the
''' kind, each holding a key "Wert".
''' </summary>
Public Class LoginManager
    ''' <summary>
    ''' Passwort, Email, Benutzername and ZInfos hold the value attribute of the element last picked
    ''' for each kind. They stay Nothing until picked, and a failed pick sets them back to Nothing.
    ''' </summary>
    Dim Passwort As String
    Dim Email As String
    Dim Benutzername As String
    Dim ZInfos As String
    ''' <summary>
    ''' Only attaches the save handler and shows the form. The panels keep their designer state, so
    ''' the user starts at the name and link steps.
    ''' </summary>
    Sub New_Eintrag_with_erstellen()
        AddHandler save.Click, AddressOf Save_New_Eintrag
        Me.Show()
    End Sub
    ''' <summary>
    ''' The setup matches Create_anmeldedata, but here save copies the picked values into HS before
    ''' closing.
    ''' </summary>
    Sub Create_anmeldedata_with_ersteller(host As String)
        Link.Text = host
        Panel2.Visible = True
        Panel3.Visible = True
        Panel5.Visible = True
        Button6.Visible = False
        Button3.Visible = False
        Try
            ' A navigation error is only reported. The handler is still attached and the form is
            ' still shown.
            WebBrowser1.Navigate(Me.Link.Text)
        Catch ex As Exception
            MsgBox("Fehler beim Verbinden zum Link! Fehler: " & ex.Message)
        End Try
        ' The handler attached here is what makes save behave differently from the other entry
        ' methods.
        AddHandler save.Click, AddressOf load_and_close
        Me.Show()
    End Sub
    Sub Create_anmeldedata(host As String)
        Link.Text = host
        Panel2.Visible = True
        Panel3.Visible = True
        Panel5.Visible = True
        Button6.Visible = False
        Button3.Visible = False
        Try
            WebBrowser1.Navigate(Me.Link.Text)
        Catch ex As Exception
            MsgBox("Fehler beim Verbinden zum Link! Fehler: " & ex.Message)
        End Try
        AddHandler save.Click, AddressOf Save_Create_anmeldedata
        Me.Show()
    End Sub
    ''' <summary>
    ''' Opens an existing entry: its stored location (section "Ort", key "Wert") becomes the link,
    ''' and the entry name is locked.
    ''' </summary>
    Sub Load_eintrag(benutzer As String, Name As String)
        Dim sb As New Text.StringBuilder(1024)
        HS.Bezeichnung.Text = Name
        ' For example, benutzer "u1" and Name "Mail" give Infos.Path + "/" + Get_User("u1") +
        ' "/DB/Mail.INI".
        Dim pfad As String = Infos.Path + "/" + FileHandler.Get_User(benutzer) + "/DB/" + Name + ".INI"
        ' The read is limited to the builder's capacity of 1024. A missing key gives the default
        ' "", so Link ends up empty.
        INIRead.Lesen("Ort", "Wert", "", sb, sb.Capacity, pfad)
        Link.Text = sb.ToString
        sb.Clear()
        EName.Text = Name
        Panel2.Visible = True
        Panel3.Visible = True
        Panel5.Visible = True
        Button6.Visible = False
        Button3.Visible = False
        ' Locking the name keeps the INI path fixed for Akt_Labels and Delete_Entry while the form
        ' is open.
        EName.Enabled = False
        Titel.Text = "Anmeldeseite Bearbeiten"
        ' EName was just set to Name, so an empty Name exits here, before any save handler is
        ' attached and before the form is shown.
        If EName.Text = vbNullString Then
            MsgBox("Bitte gib einen Namen an!", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
        End If
        Try
            Akt_Labels()
            WebBrowser1.Navigate(Link.Text)
        Catch ex As Exception
            MsgBox("Fehler beim Verbinden zum Link! Fehler: " & ex.Message)
        End Try
        AddHandler save.Click, AddressOf Save_Load_eintrag
        Me.Show()
    End Sub
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' Keeps Link in step with redirects and clicked links, so later steps see the page that
        ' actually loaded.
        Link.Text = WebBrowser1.Url.ToString
    End Sub
    ''' <summary>
    ''' Takes the focused element and looks it up again by its Id. An element without an Id ends in
    ''' the catch. It opens a Create_Anmeldedata dialog with the kind, entry name, id, name, tab
    ''' index, link, outer HTML and current value, and returns that value. It returns Nothing when
    ''' no document is loaded or an error occurs.
    ''' </summary>
    Private Function get_text(Art As String) As String
        Try
            If WebBrowser1.Document IsNot Nothing Then
                Dim Element As HtmlElement = WebBrowser1.Document.ActiveElement
                Dim Feld As HtmlElement = WebBrowser1.Document.GetElementById(Element.Id)
                Dim Dialog As New Create_Anmeldedata
                Call Dialog.Show_New_Entry(Art, Me.EName.Text, Element.Id.ToString, Element.Name.ToString, Element.TabIndex.ToString, Me.Link.Text, Element.OuterHtml.ToString, Feld.GetAttribute("value"))
                ' Akt_Labels takes no parameters; VB's relaxed delegate conversion lets it handle
                ' FormClosing, so the labels refresh once the dialog closes.
                AddHandler Dialog.FormClosing, AddressOf Akt_Labels
                Return (Feld.GetAttribute("value"))
            End If
        Catch ex As Exception
            MsgBox("Fehler beim Anfordern wichtiger Informationen des elementes! Gehen sie sicher dess sie eine Textbox im Focus gesetzt habe und dass das element über eine ID verfügt! genauer Fehler: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
        Return (Nothing)
    End Function
    ''' <summary>
    ''' For each of the four kinds, asks Browser.get_data for the value stored under the current
    ''' user and entry name and shows it prefixed with "ID: ".
    ''' </summary>
    Sub Akt_Labels()
        Passwortxt.Text = "ID: " + Browser.get_data(HS.AktUser.Text, "AMPasswort", EName.Text)
        benutzertxt.Text = "ID: " + Browser.get_data(HS.AktUser.Text, "AMBenutzername", EName.Text)
        Infostxt.Text = "ID: " + Browser.get_data(HS.AktUser.Text, "AMInfos", EName.Text)
        emailtxt.Text = "ID: " + Browser.get_data(HS.AktUser.Text, "AMEmail", EName.Text)
    End Sub
    Private Sub LoginManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub LoginManager_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

    End Sub

    ''' <summary>
    ''' Before the picking panel opens, checks that a name is given and that no INI file exists yet
    ''' for that name under the current user.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If EName.Text = vbNullString Then
            MsgBox("Bitte gib einen Namen an!", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
        End If

        If My.Computer.FileSystem.FileExists(Infos.Path + "/" + FileHandler.Get_User(HS.AktUser.Text) + "/DB/" + Me.EName.Text + ".INI") Then
            MsgBox("Dieser Eintrag existiert bereits! Bearbeite ihn oder füge ihm die Anmeldeseite hinzu!", MsgBoxStyle.Exclamation)
            Exit Sub

        End If
        Try
            WebBrowser1.Navigate(Me.Link.Text)
            Me.Panel5.Visible = True
            Me.Panel3.Visible = False
        Catch ex As Exception
            MsgBox("Fehler beim Verbinden zum Link! Fehler: " & ex.Message)
        End Try
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If EName.Text = vbNullString Then
            MsgBox("Gebe erst einen Eintragnamen an!", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
        End If
        ' Any result, Nothing included, replaces the previously picked password.
        Passwort = get_text("Passwort")
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If EName.Text = vbNullString Then
            MsgBox("Gebe erst einen Eintragnamen an!", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
        End If
        Benutzername = get_text("Benutzername")
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        If EName.Text = vbNullString Then
            MsgBox("Gebe erst einen Eintragnamen an!", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
        End If
        Email = get_text("Email")
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        If EName.Text = vbNullString Then
            MsgBox("Gebe erst einen Eintragnamen an!", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
        End If
        ZInfos = get_text("Infos")
    End Sub
    ''' <summary>
    ''' Removes the whole section "AM" + Art, so Art "Email" targets "AMEmail". Returns Nothing on
    ''' success or the exception message on failure. Callers compare with vbNullString, which
    ''' Nothing equals in VB string comparison.
    ''' </summary>
    Function Delete_Entry(Art As String, name As String) As String
        Try
            Dim pfad As String = Infos.Path + "/" + FileHandler.Get_User(HS.AktUser.Text) + "/DB/" + name + ".INI"
            INIsave.DeletePrivateProfileSection("AM" + Art, 0, 0, pfad)
            Return Nothing
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Returns an empty list when the file is missing or all four sections are empty. Otherwise it
    ''' returns four strings in the order Passwort, Benutzername, Email, Infos. For example, if only
    ''' AMEmail holds "x", the result is {"NULL","NULL","x","NULL"}.
    ''' </summary>
    Function Exist_Anmeldedata(Name As String, benutzer As String) As List(Of String)
        Dim ergebnis As New List(Of String)
        Dim pfad As String = Infos.Path + "/" + FileHandler.Get_User(benutzer) + "/DB/" + Name + ".INI"
        If My.Computer.FileSystem.FileExists(pfad) = False Then
            Return (ergebnis)
        Else
        End If
        Dim sb As New Text.StringBuilder(1024)
        'Passwort auswertung
        INIRead.Lesen("AMPasswort", "Wert", "", sb, sb.Capacity, pfad)
        Dim ID_Passwort As String = sb.ToString
        ' An empty read becomes "NULL" so that each of the four positions is always filled with
        ' something distinct from a real value.
        If ID_Passwort = vbNullString Then ID_Passwort = "NULL"
        sb.Clear()
        'Benutzername auswertung
        INIRead.Lesen("AMBenutzername", "Wert", "", sb, sb.Capacity, pfad)
        Dim ID_Benutzername As String = sb.ToString
        If ID_Benutzername = vbNullString Then ID_Benutzername = "NULL"
        sb.Clear()
        'email auswertung
        INIRead.Lesen("AMEmail", "Wert", "", sb, sb.Capacity, pfad)
        Dim ID_Email As String = sb.ToString
        If ID_Email = vbNullString Then ID_Email = "NULL"
        sb.Clear()
        'Infos auswertung
        INIRead.Lesen("AMInfos", "Wert", "", sb, sb.Capacity, pfad)
        Dim ID_Infos As String = sb.ToString
        If ID_Infos = vbNullString Then ID_Infos = "NULL"
        sb.Clear()

        If ID_Passwort = "NULL" And ID_Benutzername = "NULL" And ID_Email = "NULL" And ID_Infos = "NULL" Then
            Return (ergebnis)
        Else
        End If
        ' The order here fixes which index means which kind for callers.
        ergebnis.AddRange(New String() {ID_Passwort, ID_Benutzername, ID_Email, ID_Infos})
        Return (ergebnis)
    End Function

    Private Sub Panel3_Paint(sender As Object, e As PaintEventArgs) Handles Panel3.Paint

    End Sub

    Private Sub Panel5_Paint(sender As Object, e As PaintEventArgs) Handles Panel5.Paint

    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Try
            ' Takes the entry name from the domain of the current link. The panel switch happens
            ' only if extraction succeeds.
            EName.Text = Icon_URL.Get_Domain_out_of_URL(Me.Link.Text)
            Panel3.Visible = True
            Panel2.Visible = False
        Catch ex As Exception
            MsgBox("Der Aktuelle Link verurasacht Fehler! Es können keine Informationen vom host geladen werden! Fehler: " + ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub save_Click(sender As Object, e As EventArgs) Handles save.Click

    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        ' Reloads the current Link, which may differ from the typed text once DocumentCompleted
        ' has overwritten it.
        If EName.Text = vbNullString Then
            MsgBox("Bitte gib einen Namen an!", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
        End If
        Try
            WebBrowser1.Navigate(Me.Link.Text)

        Catch ex As Exception
            MsgBox("Fehler beim Verbinden zum Link! Fehler: " & ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs)
        MsgBox(EName.Text.ToString)
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' The deletion runs only on Yes. The labels are refreshed whatever the answer.
        Dim msg As MsgBoxResult = MsgBox("Willst du die Anmeldeinformation wirklich löschen?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If msg = MsgBoxResult.Yes Then
            Dim ergebnis = Delete_Entry("Passwort", EName.Text)
            If ergebnis = vbNullString Then
                MsgBox("Anmeldeinformation wurde gelöscht!", MsgBoxStyle.Information)
            Else
                MsgBox("Fehler beim löschen! Fehler: " + ergebnis, MsgBoxStyle.Critical)
            End If
        End If
        Akt_Labels()
    End Sub
    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        Dim msg As MsgBoxResult = MsgBox("Willst du die Anmeldeinformation wirklich löschen?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If msg = MsgBoxResult.Yes Then
            Dim ergebnis = Delete_Entry("Benutzername", EName.Text)
            If ergebnis = vbNullString Then
                MsgBox("Anmeldeinformation wurde gelöscht!", MsgBoxStyle.Information)
            Else
                MsgBox("Fehler beim löschen! Fehler: " + ergebnis, MsgBoxStyle.Critical)
            End If
        End If
        Akt_Labels()
    End Sub
    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        Dim msg As MsgBoxResult = MsgBox("Willst du die Anmeldeinformation wirklich löschen?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If msg = MsgBoxResult.Yes Then
            Dim ergebnis = Delete_Entry("Email", EName.Text)
            If ergebnis = vbNullString Then
                MsgBox("Anmeldeinformation wurde gelöscht!", MsgBoxStyle.Information)
            Else
                MsgBox("Fehler beim löschen! Fehler: " + ergebnis, MsgBoxStyle.Critical)
            End If
        End If
        Akt_Labels()
    End Sub
    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        Dim msg As MsgBoxResult = MsgBox("Willst du die Anmeldeinformation wirklich löschen?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If msg = MsgBoxResult.Yes Then
            Dim ergebnis = Delete_Entry("Infos", EName.Text)
            If ergebnis = vbNullString Then
                MsgBox("Anmeldeinformation wurde gelöscht!", MsgBoxStyle.Information)
            Else
                MsgBox("Fehler beim löschen! Fehler: " + ergebnis, MsgBoxStyle.Critical)
            End If
        End If
        Akt_Labels()
    End Sub

    Private Sub Button1_Click_2(sender As Object, e As EventArgs) Handles Button1.Click
        Dim length As String = InputBox("Passwortlänge: ")
        ' An empty input, which includes Cancel, or one that is no number leaves the clipboard
        ' unchanged.
        If Not IsNumeric(length) Then Exit Sub
        ' IsNumeric also accepts decimals, which CLng rounds to even: "3.7" gives RandomString(4),
        ' and "2.5" gives RandomString(2).
        My.Computer.Clipboard.SetText(Verschlüsseln.RandomString(CLng(length)))
        MsgBox("Passwort wurde in die Zwischenablage geschreiben! ", MsgBoxStyle.Information)
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Adresse_öffnen("https://wiki.example/Wiki/KeyManager_Wiki.html")
    End Sub
    ''' <summary>
    ''' Calls FileHandler.Load_Ersteller first, then fills HS with the entry name, link and picked
    ''' values. It locks HS.Bezeichnung and closes this form.
    ''' </summary>
    Private Sub Save_New_Eintrag()
        FileHandler.Load_Ersteller()
        HS.Bezeichnung.Text = EName.Text
        HS.Ort.Text = Link.Text
        HS.Bezeichnung.Enabled = False
        HS.Benutzername.Text = Benutzername
        HS.Email.Text = Email
        HS.Passwort.Text = Passwort
        HS.Infostxb.Text = ZInfos
        Me.Close()
    End Sub
    ''' <summary>
    ''' Takes the same steps as Save_New_Eintrag; this one is attached by
    ''' Create_anmeldedata_with_ersteller.
    ''' </summary>
    Private Sub load_and_close()
        FileHandler.Load_Ersteller()
        HS.Bezeichnung.Text = EName.Text
        HS.Ort.Text = Link.Text
        HS.Bezeichnung.Enabled = False
        HS.Benutzername.Text = Benutzername
        HS.Email.Text = Email
        HS.Passwort.Text = Passwort
        HS.Infostxb.Text = ZInfos
        Me.Close()
    End Sub
    ''' <summary>
    ''' Only closes. Picked values are not passed on here; what the dialog opened by get_text does
    ''' with them is outside this form.
    ''' </summary>
    Private Sub Save_Create_anmeldedata()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Only closes, just like Save_Create_anmeldedata.
    ''' </summary>
    Private Sub Save_Load_eintrag()
        Me.Close()
    End Sub
End Class
