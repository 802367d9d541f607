Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' The program's cipher for stored values, the hashes of passwords and answers, the password
''' generator and the password rating.
''' </summary>
Module Verschlüsseln
    Private ReadOnly Schlüssel As New Rfc2898DeriveBytes("KeyManager-Schlüssel", Encoding.UTF8.GetBytes("KeyManager-Salz"), 1000)
    Private ReadOnly AES_Key As Byte() = Schlüssel.GetBytes(32)
    Private ReadOnly AES_IV As Byte() = Schlüssel.GetBytes(16)

    ''' <summary>
    ''' AES with the program's own key and a fixed IV, so that the same text always gives the same
    ''' Base64 line (Login and Used_data compare and look up cipher texts).
    ''' </summary>
    Public Function Encrypt(Text As String) As String
        Using Aes As Aes = Aes.Create()
            Dim Bytes As Byte() = Encoding.UTF8.GetBytes(If(Text, ""))
            Return Convert.ToBase64String(Aes.CreateEncryptor(AES_Key, AES_IV).TransformFinalBlock(Bytes, 0, Bytes.Length))
        End Using
    End Function

    Public Function Decrypt(Text As String) As String
        If Text = Nothing Then Return ""
        Using Aes As Aes = Aes.Create()
            Dim Bytes As Byte() = Convert.FromBase64String(Text)
            Return Encoding.UTF8.GetString(Aes.CreateDecryptor(AES_Key, AES_IV).TransformFinalBlock(Bytes, 0, Bytes.Length))
        End Using
    End Function

    Public Function GetMD5FromString(Text As String) As String
        Using MD5 As MD5 = MD5.Create()
            Return BitConverter.ToString(MD5.ComputeHash(Encoding.UTF8.GetBytes(If(Text, "")))).Replace("-", "").ToLower
        End Using
    End Function

    ''' <summary>
    ''' A random password of that length from the character set in My.Settings.PasswortString.
    ''' </summary>
    Public Function RandomString(Length As Integer) As String
        Dim Zeichen As String = My.Settings.PasswortString
        Dim Ergebnis As New StringBuilder
        Using Zufall As New RNGCryptoServiceProvider
            Dim Zahl(3) As Byte
            For i = 1 To Length
                Zufall.GetBytes(Zahl)
                Ergebnis.Append(Zeichen(CInt(BitConverter.ToUInt32(Zahl, 0) Mod CUInt(Zeichen.Length))))
            Next
        End Using
        Return Ergebnis.ToString
    End Function

    ''' <summary>
    ''' Rates the password in Box by length and kinds of characters and shows the rating in Anzeige.
    ''' </summary>
    Public Sub PW_Safety(Box As TextBox, Anzeige As Label)
        Dim PW As String = Box.Text
        If PW = Nothing Then
            Anzeige.Text = "--"
            Anzeige.ForeColor = Color.Black
            Exit Sub
        End If
        Dim Punkte As Integer = 0
        If PW.Length >= 8 Then Punkte += 1
        If PW.Length >= 12 Then Punkte += 1
        If PW.Any(Function(c) Char.IsLower(c)) Then Punkte += 1
        If PW.Any(Function(c) Char.IsUpper(c)) Then Punkte += 1
        If PW.Any(Function(c) Char.IsDigit(c)) Then Punkte += 1
        If PW.Any(Function(c) Not Char.IsLetterOrDigit(c)) Then Punkte += 1
        Select Case Punkte
            Case Is <= 2
                Anzeige.Text = "Schwach"
                Anzeige.ForeColor = Color.Red
            Case 3, 4
                Anzeige.Text = "Mittel"
                Anzeige.ForeColor = Color.Orange
            Case 5
                Anzeige.Text = "Stark"
                Anzeige.ForeColor = Color.YellowGreen
            Case Else
                Anzeige.Text = "Sehr stark"
                Anzeige.ForeColor = Color.Green
        End Select
    End Sub
End Module
