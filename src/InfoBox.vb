Public Class InfoBox
    Private Sub InfoBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Titel.Text = My.Application.Info.Title
        Version.Text = "Version " & My.Application.Info.Version.ToString
        Copyright.Text = My.Application.Info.Copyright
        Beschreibung.Text = My.Application.Info.Description
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        Me.Close()
    End Sub
End Class
