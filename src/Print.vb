Imports System.Drawing.Printing
Public Class Print
    ''' <summary>
    ''' Binding the preview to PrintDocument1 makes it render through the same PrintPage handler as
    ''' real printing, so any layout change shows in both.
    ''' </summary>
    Private Sub Print_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PrintPreviewControl1.Document = PrintDocument1
    End Sub
    ''' <summary>
    ''' Reads one entry's INI file from the DB folder of the user given by FileHandler.Get_User and
    ''' returns eight strings in a fixed order: access list, user name, password, email, location,
    ''' info, creation time, last write time. PrintPage reads them by index, so the two must change
    ''' together.
    ''' </summary>
    Private Function Get_Infos_Out(Benutzer As String, Name As String) As Array
        ' One buffer is reused for every key and cleared after each read. Its capacity is passed
        ' to each read as the size limit.
        Dim Wert As New System.Text.StringBuilder(1024)
        Dim File As String = Infos.Path & "/" & FileHandler.Get_User(Benutzer) & "/DB/" & Name & ".INI"
        INIRead.Lesen("Zugriff", "Wert", "", Wert, Wert.Capacity, File)
        Dim Zugriff As String = Verschlüsseln.Decrypt(Wert.ToString)
        Wert.Clear()
        Dim Zugriffe As String() = Zugriff.Split("|"c)
        Dim Zugriff_Out As String = ""
        ' Each item gets ", " appended, so "A|B" becomes "A, B, " with a trailing separator.
        For Each item In Zugriffe
            Zugriff_Out += item + ", "
        Next
        INIRead.Lesen("Benutzername", "Wert", "", Wert, Wert.Capacity, File)
        Dim Benutzername As String = Verschlüsseln.Decrypt(Wert.ToString)
        Wert.Clear()
        INIRead.Lesen("Passwort", "Wert", "", Wert, Wert.Capacity, File)
        Dim Passwort As String = Verschlüsseln.Decrypt(Wert.ToString)
        Wert.Clear()
        INIRead.Lesen("Email", "Wert", "", Wert, Wert.Capacity, File)
        Dim Email As String = Verschlüsseln.Decrypt(Wert.ToString)
        Wert.Clear()
        INIRead.Lesen("Ort", "Wert", "", Wert, Wert.Capacity, File)
        ' Location is the only value used as stored, without decryption.
        Dim Ort As String = Wert.ToString
        Wert.Clear()
        INIRead.Lesen("Infos", "Wert", "", Wert, Wert.Capacity, File)
        Dim Info As String = Verschlüsseln.Decrypt(Wert.ToString)
        Wert.Clear()
        Dim DateiInfo As New IO.FileInfo(File)
        ' CStr formats the timestamps in the current culture.
        Dim Erstellt As String = CStr(DateiInfo.CreationTime)
        Dim Geändert As String = CStr(DateiInfo.LastWriteTime)
        Return {Zugriff_Out, Benutzername, Passwort, Email, Ort, Info, Erstellt, Geändert}
    End Function
    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
            For Each Index In HS.DB.SelectedIndices
                Dim Name As String = HS.DB.Items.Item(Index).Text
                ' The user passed on is the AktPfad text minus its first character. The returned
                ' Array is assigned to a String() by implicit conversion.
                Dim Daten As String() = Get_Infos_Out(HS.AktPfad.Text.Remove(0, 1), Name)
                ' Create fonts.
                Dim Font1 As New Font("Time New Roman", 18)
                Dim Font2 As New Font("Time New Roman", 14)
                Dim Font3 As New Font("Time New Roman", 12)
                ' Each line is drawn at Startpy + 25 and Startpy then grows by 25. The heading
                ' sits at 100, Startpy becomes 125, the first label lands at 150 and its value at
                ' 175.
                Dim Startpy As Int32 = 100
                'Überschrift
                e.Graphics.DrawString("Daten von " & Name, Font1, Brushes.Chocolate, 100, Startpy)
                Startpy += 25
                e.Graphics.DrawString("Speicherort/URL: ", Font3, Brushes.CornflowerBlue, 100, Startpy + 25)
                Startpy += 25
                e.Graphics.DrawString(Daten(4), Font3, Brushes.Black, 100, Startpy + 25)
                Startpy += 25
                e.Graphics.DrawString("Email: ", Font3, Brushes.CornflowerBlue, 100, Startpy + 25)
                Startpy += 25
                e.Graphics.DrawString(Daten(3), Font3, Brushes.Black, 100, Startpy + 25)
                Startpy += 25
                e.Graphics.DrawString("Zusatzinfos: ", Font3, Brushes.CornflowerBlue, 100, Startpy + 25)
                Startpy += 25
                e.Graphics.DrawString(Daten(5), Font3, Brushes.Black, 100, Startpy + 25)
                Startpy += 25
                e.Graphics.DrawString("Zugriffsrechte(Accounts): ", Font3, Brushes.CornflowerBlue, 100, Startpy + 25)
                Startpy += 25
                e.Graphics.DrawString(Daten(0), Font3, Brushes.Black, 100, Startpy + 25)
                Startpy += 25
                e.Graphics.DrawString("Passwort: ", Font3, Brushes.CornflowerBlue, 100, Startpy + 25)
                Startpy += 25
                e.Graphics.DrawString(Daten(2), Font3, Brushes.Black, 100, Startpy + 25)
                Startpy += 25
                ' The double step leaves one empty 25-unit row before the file info block.
                Startpy += 25
                e.Graphics.DrawString("Dateiinfo: ", Font2, Brushes.CornflowerBlue, 100, Startpy + 25)
                Startpy += 25
                e.Graphics.DrawString("Erstellt: " & Daten(6), Font3, Brushes.Black, 100, Startpy + 25)
                Startpy += 25
                e.Graphics.DrawString("Zuletzt geändert: " & Daten(7), Font3, Brushes.Black, 100, Startpy + 25)
                Startpy += 25
                e.Graphics.DrawString("Gedruckt mit KeyManager: " & Now.ToShortDateString & " " & Now.ToShortTimeString, Font3, Brushes.Black, 100, Startpy + 25)
                Font1.Dispose() : Font2.Dispose() : Font3.Dispose()
            Next
        Catch ex As Exception
            ' Any failure, such as a missing file, a failed decryption or a short result, ends the
            ' loop. The page keeps whatever was drawn before the failure.
            MsgBox("Daten konnten nicht geladen werden! Fehler: " & ex.Message, vbCritical)
        End Try
    End Sub

    ''' <summary>
    ''' Binding the dialog applies the chosen printer settings to PrintDocument1. Its result is
    ''' ignored, and Print is called only from Button1.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim printDialog As New PrintDialog()
        printDialog.Document = PrintDocument1

        printDialog.ShowDialog()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Drucken ohne dialog. The printer's controller again: Mono's preview leaves its own on the
        ' document.
        PrintDocument1.PrintController = New PrintControllerWithStatusDialog(New StandardPrintController)
        PrintDocument1.Print()
    End Sub
End Class
