''' <summary>
''' Shows a dialog describing a chosen page element, and once save is clicked writes the element's
''' ID and host into the current user's INI file for the given entry, optionally adding the
''' element's content encrypted.
''' </summary>
Public Class Create_Anmeldedata
    Private Sub Create_Anmeldedata_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' The save handler is attached on each call and captures these parameters, so a click writes
    ''' the values passed here.
    ''' </summary>
    Public Sub Show_New_Entry(Art As String, Eintrag As String, Id As String, name As String, tabindex As String, host As String, Html As String, Inhalt As String)
        Titel.Text = "Setze Eingabefeld für '" + Art + "'"
        Textmsg.Text = "Name: " + name + vbNewLine + "ID: " + Id + vbNewLine + "Tabindex: " + tabindex + vbNewLine + "Host: " + host + vbNewLine + "Html: " + Html
        Show()
        AddHandler save.Click, Sub()
                                   Try
                                       ' The INI path joins Path, the user resolved from
                                       ' HS.AktUser's text, and Eintrag, e.g. Eintrag "Mail" gives
                                       ' .../DB/Mail.INI.
                                       Dim data = Path + "/" + Get_User(HS.AktUser.Text) + "/DB/" + Eintrag + ".INI"
                                       ' The ID goes under section "AM" plus Art, while the
                                       ' section named Art alone may later receive the encrypted
                                       ' content.
                                       WritePrivateProfileString("AM" + Art, "Wert", Id, data)
                                       WritePrivateProfileString("Ort", "Wert", host, data)
                                       MsgBox("Element wurde gesetzt!", vbInformation, Nothing)
                                       ' VB compares a string with Nothing as an empty string, so
                                       ' empty content also skips the prompt.
                                       If Inhalt <> Nothing Then
                                           If MsgBox("Willst du den Inhalt des ausgewählten Elements als " + Art + " eintragen?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + vbDefaultButton1, Nothing) = MsgBoxResult.Yes Then
                                               WritePrivateProfileString(Art, "Wert", Encrypt(Inhalt), data)
                                           End If
                                       End If
                                       ' A failing write jumps to the Catch, so the form only
                                       ' closes after every write succeeds.
                                       Me.Close()
                                   Catch ex As Exception
                                       MsgBox("Fehler beim schreiben der Daten! Fehler: " + ex.Message)
                                   End Try
                               End Sub

    End Sub
    Private Sub save_Click(sender As Object, e As EventArgs) Handles save.Click
    End Sub
End Class
