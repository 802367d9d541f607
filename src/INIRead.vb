Imports System.Text

''' <summary>
''' Reads the program's INI files.
''' </summary>
Module INIRead
    ''' <summary>
    ''' Puts the value of Key in [Section] into Buffer, replacing what it held, cut to Size - 1
    ''' characters; Default when the file, section or key is missing. Returns the length put in.
    ''' </summary>
    Public Function Lesen(Section As String, Key As String, StandardWert As String, Buffer As StringBuilder, Size As Integer, Datei As String) As Integer
        Dim Wert As String = If(StandardWert, "")
        Dim Zeilen As List(Of String) = INIsave.Zeilen_lesen(Datei)
        Dim Zeile As Integer = INIsave.Schlüssel_finden(Zeilen, INIsave.Abschnitt_finden(Zeilen, Section), Key)
        If Zeile >= 0 Then Wert = Zeilen(Zeile).Substring(Zeilen(Zeile).IndexOf("="c) + 1).Trim
        If Wert.Length > Size - 1 Then Wert = Wert.Substring(0, Math.Max(Size - 1, 0))
        Buffer.Clear()
        Buffer.Append(Wert)
        Return Wert.Length
    End Function
End Module
