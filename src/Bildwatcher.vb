Public Class Bildwatcher
    ''' <summary>
    ''' Shows the picture large, fitted to the window.
    ''' </summary>
    Public Sub Load_Me(Bild As Image)
        Anzeige.Image = Bild
        Me.Show()
    End Sub
End Class
