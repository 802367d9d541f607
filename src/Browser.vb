Public Class Browser
    ''' <summary>
    ''' Shows the window and opens the address.
    ''' </summary>
    Public Sub Load_Eintrag(Adresse As String)
        Me.Show()
        Adressleiste.Text = Adresse
        WebBrowser1.Navigate(Adresse)
    End Sub

    Private Sub Adressleiste_KeyDown(sender As Object, e As KeyEventArgs) Handles Adressleiste.KeyDown
        If e.KeyCode = Keys.Enter Then WebBrowser1.Navigate(Adressleiste.Text)
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Adressleiste.Text = WebBrowser1.Url.ToString
        Seite_ausfüllen()
    End Sub

    Private Sub Schloss_Click(sender As Object, e As EventArgs) Handles Schloss.Click
        Schlossmenü.Show(Schloss, New Point(0, Schloss.Height))
    End Sub

    Private Sub Als_Eintrag_Click(sender As Object, e As EventArgs) Handles Als_Eintrag.Click
        Dim mlogin As New LoginManager
        mlogin.Create_anmeldedata_with_ersteller(Adressleiste.Text)
    End Sub

    Private Sub Anmeldeseite_Click(sender As Object, e As EventArgs) Handles Anmeldeseite.Click
        Dim mlogin As New LoginManager
        mlogin.Create_anmeldedata(Adressleiste.Text)
    End Sub

    Private Sub Ausfüllen_Click(sender As Object, e As EventArgs) Handles Ausfüllen.Click
        Seite_ausfüllen()
    End Sub

    ''' <summary>
    ''' Puts the stored content of each entry of the current user whose Ort is this page into the
    ''' page elements whose IDs the login page stored (sections AMPasswort, AMBenutzername, …).
    ''' </summary>
    Private Sub Seite_ausfüllen()
        If WebBrowser1.Document Is Nothing Then Exit Sub
        Dim Benutzer As String = HS.AktUser.Text
        Dim Seite, Ort As Uri
        Uri.TryCreate(Adressleiste.Text, UriKind.Absolute, Seite)
        For Each Name As String In GUITabelle.Get_einträge(Benutzer)
            ' Compared as addresses: "https://example.org" is the page "https://example.org/".
            If Uri.TryCreate(FileHandler.Get_Link(Name, Benutzer), UriKind.Absolute, Ort) AndAlso Ort = Seite AndAlso FileHandler.Has_Rights_To_Read(Verschlüsseln.Decrypt(get_data(Benutzer, "Zugriff", Name))) Then
                For Each Art As String In {"Passwort", "Benutzername", "Email", "Infos"}
                    Dim Feld As String = get_data(Benutzer, "AM" & Art, Name)
                    If Feld <> Nothing AndAlso WebBrowser1.Document.GetElementById(Feld) IsNot Nothing Then
                        WebBrowser1.Document.GetElementById(Feld).SetAttribute("value", Verschlüsseln.Decrypt(get_data(Benutzer, Art, Name)))
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' True when the entry of the owner shown has a web address as Ort.
    ''' </summary>
    Public Function Is_Browser_possible(Name As String) As Boolean
        Dim Ort As String = Get_host_out_of_name(Name)
        Return Ort.StartsWith("http://") Or Ort.StartsWith("https://")
    End Function

    Public Function Get_host_out_of_name(Name As String) As String
        Return FileHandler.Get_Link(Name, HS.AktPfad.Text.Remove(0, 1))
    End Function

    ''' <summary>
    ''' The "Wert" of Abschnitt in the entry Name of Benutzer.
    ''' </summary>
    Public Function get_data(Benutzer As String, Abschnitt As String, Name As String) As String
        Dim Wert As New System.Text.StringBuilder(1024)
        INIRead.Lesen(Abschnitt, "Wert", "", Wert, Wert.Capacity, Infos.Path & "/" & FileHandler.Get_User(Benutzer) & "/DB/" & Name & ".INI")
        Return Wert.ToString
    End Function
End Class
