''' <summary>
''' An on-screen keyboard that builds its buttons at load, one per character of Reihen with that
''' character in Tag. Key, space and backspace clicks edit output's Text, and Umschalt switches the
''' letters to upper case.
''' </summary>
Public Class VTastatur
    ''' <summary>
    ''' The field the keys write into; the caller sets it.
    ''' </summary>
    Public output As Control

    Private ReadOnly Reihen As String() = {"1234567890ß", "qwertzuiopü", "asdfghjklöä", "yxcvbnm", "!""§$%&/()=?+*#-_.:,;@<>"}

    Private Sub VTastatur_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each Reihe As String In Reihen
            For Each Zeichen As Char In Reihe
                Dim Taste As New Button With {.Text = Zeichen, .Size = New Size(36, 36), .Tag = Zeichen}
                AddHandler Taste.Click, AddressOf Taste_Click
                Tasten.Controls.Add(Taste)
            Next
            ' Breaking the flow after each row's last button puts each string of Reihen on its own
            ' line.
            Tasten.SetFlowBreak(Tasten.Controls(Tasten.Controls.Count - 1), True)
        Next
    End Sub

    Private Sub Taste_Click(sender As Object, e As EventArgs)
        ' Tag always keeps the lower-case character, so case comes only from Umschalt; ToUpper
        ' leaves digits and punctuation as they are.
        Dim Zeichen As String = sender.Tag.ToString
        If Umschalt.Checked Then Zeichen = Zeichen.ToUpper
        output.Text &= Zeichen
    End Sub

    Private Sub Umschalt_CheckedChanged(sender As Object, e As EventArgs) Handles Umschalt.CheckedChanged
        For Each Taste As Control In Tasten.Controls
            Taste.Text = If(Umschalt.Checked, Taste.Tag.ToString.ToUpper, Taste.Tag.ToString)
        Next
    End Sub

    Private Sub Leertaste_Click(sender As Object, e As EventArgs) Handles Leertaste.Click
        output.Text &= " "
    End Sub

    Private Sub Rücktaste_Click(sender As Object, e As EventArgs) Handles Rücktaste.Click
        ' Without this check, Remove(-1) on empty text would throw.
        If output.Text.Length > 0 Then output.Text = output.Text.Remove(output.Text.Length - 1)
    End Sub
End Class
