Public Class AddAccount
    Private Sub Hinzufügen_Click(sender As Object, e As EventArgs) Handles Hinzufügen.Click
        ' Delegates all account creation to AddUser.Adduser; this handler passes no arguments and
        ' checks no result.
        AddUser.Adduser()
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        ' Get_Random_Pic returns a string array: element 0 is used as the image file path and
        ' element 1 is shown in Zahl.
        Dim Bilderdatei As String() = Global.KeyManager.SBild.Get_Random_Pic()
        ' Image.FromFile keeps its source file locked until the image is disposed, so the previous
        ' image is released before it is replaced.
        SBild.Image?.Dispose()
        SBild.Image = Image.FromFile(Bilderdatei(0))
        Zahl.Text = Bilderdatei(1)
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        ' Same random-picture steps as the PictureBox3 handler.
        Dim Bilderdatei As String() = Global.KeyManager.SBild.Get_Random_Pic()
        SBild.Image?.Dispose()
        SBild.Image = Image.FromFile(Bilderdatei(0))
        Zahl.Text = Bilderdatei(1)
    End Sub

    Private Sub AddAccount_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim File_To_Open As New OpenFileDialog
        File_To_Open.Filter = "Bilder|*.png;*.jpeg;*.bmp;*.jpg"
        File_To_Open.Multiselect = False
        File_To_Open.RestoreDirectory = True
        File_To_Open.ShowDialog()
        ' A cancelled dialog leaves FileName empty, and VB's = treats an empty string as equal to
        ' Nothing, so nothing is copied on cancel.
        If Not File_To_Open.FileName = Nothing Then
            ' The True argument overwrites any existing file of the same name in the AccPic
            ' folder.
            My.Computer.FileSystem.CopyFile(File_To_Open.FileName, Path + "/Ressourcen/AccPic/" + File_To_Open.SafeFileName, True)
            SBild.Image = Image.FromFile(File_To_Open.FileName)
            Zahl.Text = File_To_Open.SafeFileName
        End If
    End Sub

    Private Sub Passwort_TextChanged(sender As Object, e As EventArgs) Handles Passwort.TextChanged
        ' Runs on every keystroke, so PW_Safety re-evaluates the whole current text each time.
        PW_Safety(Passwort, Safety)
    End Sub

    Private Sub ProgressBar1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub PictureBox17_Click(sender As Object, e As EventArgs) Handles PictureBox17.Click
        Dim VT As New VTastatur
        ' The target text box is assigned before Show; Show opens the window without blocking this
        ' form.
        VT.output = Passwort
        VT.Show()
    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        Dim VT As New VTastatur
        VT.output = Benutzernamen
        VT.Show()
    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        Dim VT As New VTastatur
        VT.output = SFrage
        VT.Show()
    End Sub

    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click

    End Sub

    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click
        Dim VT As New VTastatur
        VT.output = SAntwort
        VT.Show()
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' Fixes the height at 500 and turns on scrolling so controls below that height can still
        ' be reached.
        Me.Height = 500
        Me.AutoScroll = True
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Adresse_öffnen("https://keymanager-help.example/Wiki/KeyManager_Wiki.html")
    End Sub
End Class
