Imports System.Drawing.Drawing2D

Module Abrunden
    ''' <summary>
    ''' Gives the control a rounded-rectangle Region; Radius is the corners' size.
    ''' </summary>
    Public Sub abrunden(Steuerelement As Control, X As Integer, Y As Integer, Breite As Integer, Höhe As Integer, Radius As Integer)
        Dim Pfad As New GraphicsPath
        Pfad.AddArc(X, Y, Radius, Radius, 180, 90)
        Pfad.AddArc(X + Breite - Radius, Y, Radius, Radius, 270, 90)
        Pfad.AddArc(X + Breite - Radius, Y + Höhe - Radius, Radius, Radius, 0, 90)
        Pfad.AddArc(X, Y + Höhe - Radius, Radius, Radius, 90, 90)
        Pfad.CloseFigure()
        Steuerelement.Region = New Region(Pfad)
    End Sub
End Module
