Imports System.IO

''' <summary>
''' Writes the program's INI files (sections in brackets, one "Key=Value" a line).
''' </summary>
Module INIsave
    ''' <summary>
    ''' Sets Key in [Section], adding the section or key as needed. The file is created, a missing
    ''' folder is not: then nothing is written and False comes back. Value Nothing removes the key.
    ''' </summary>
    Public Function WritePrivateProfileString(Section As String, Key As String, Value As Object, Datei As String) As Boolean
        If Not Directory.Exists(IO.Path.GetDirectoryName(IO.Path.GetFullPath(Datei))) Then Return False
        Dim Zeilen As List(Of String) = Zeilen_lesen(Datei)
        Dim Kopf As Integer = Abschnitt_finden(Zeilen, Section)
        Dim Zeile As Integer = Schlüssel_finden(Zeilen, Kopf, Key)
        If Value Is Nothing Then
            If Zeile < 0 Then Return True
            Zeilen.RemoveAt(Zeile)
        ElseIf Zeile >= 0 Then
            Zeilen(Zeile) = Key & "=" & CStr(Value)
        ElseIf Kopf < 0 Then
            Zeilen.Add("[" & Section & "]")
            Zeilen.Add(Key & "=" & CStr(Value))
        Else
            Zeilen.Insert(Abschnitt_Ende(Zeilen, Kopf), Key & "=" & CStr(Value))
        End If
        File.WriteAllLines(Datei, Zeilen)
        Return True
    End Function

    ''' <summary>
    ''' Removes [Section] with all its keys.
    ''' </summary>
    Public Function DeletePrivateProfileSection(Section As String, NoKey As Integer, NoSetting As Integer, Datei As String) As Boolean
        Dim Zeilen As List(Of String) = Zeilen_lesen(Datei)
        Dim Kopf As Integer = Abschnitt_finden(Zeilen, Section)
        If Kopf < 0 Then Return True
        Zeilen.RemoveRange(Kopf, Abschnitt_Ende(Zeilen, Kopf) - Kopf)
        File.WriteAllLines(Datei, Zeilen)
        Return True
    End Function

    ''' <summary>
    ''' The section names in file order; none when the file is missing.
    ''' </summary>
    Public Function GetSectionNames(Datei As String) As String()
        Dim Namen As New List(Of String)
        For Each Zeile As String In Zeilen_lesen(Datei)
            If Abschnitt_Name(Zeile) IsNot Nothing Then Namen.Add(Abschnitt_Name(Zeile))
        Next
        Return Namen.ToArray
    End Function

    Friend Function Zeilen_lesen(Datei As String) As List(Of String)
        If Not File.Exists(Datei) Then Return New List(Of String)
        Return File.ReadAllLines(Datei).ToList
    End Function

    Private Function Abschnitt_Name(Zeile As String) As String
        Dim Text As String = Zeile.Trim
        If Text.StartsWith("[") AndAlso Text.EndsWith("]") Then Return Text.Substring(1, Text.Length - 2).Trim
        Return Nothing
    End Function

    ''' <summary>
    ''' The line of the section's header, or -1. Names match without regard to case.
    ''' </summary>
    Friend Function Abschnitt_finden(Zeilen As List(Of String), Section As String) As Integer
        For i = 0 To Zeilen.Count - 1
            If String.Equals(Abschnitt_Name(Zeilen(i)), Section, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    ''' <summary>
    ''' The line after the section's last line that holds something.
    ''' </summary>
    Private Function Abschnitt_Ende(Zeilen As List(Of String), Kopf As Integer) As Integer
        Dim Ende As Integer = Kopf + 1
        For i = Kopf + 1 To Zeilen.Count - 1
            If Abschnitt_Name(Zeilen(i)) IsNot Nothing Then Exit For
            If Zeilen(i).Trim <> "" Then Ende = i + 1
        Next
        Return Ende
    End Function

    ''' <summary>
    ''' The line of Key in the section that starts at Kopf, or -1. Keys match without regard to case.
    ''' </summary>
    Friend Function Schlüssel_finden(Zeilen As List(Of String), Kopf As Integer, Key As String) As Integer
        If Kopf < 0 Then Return -1
        For i = Kopf + 1 To Zeilen.Count - 1
            If Abschnitt_Name(Zeilen(i)) IsNot Nothing Then Exit For
            Dim Gleich As Integer = Zeilen(i).IndexOf("="c)
            If Gleich > 0 AndAlso String.Equals(Zeilen(i).Substring(0, Gleich).Trim, Key, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function
End Module
