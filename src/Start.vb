''' <summary>
''' On load, passes its bounds and 30 to Abrunden.abrunden and makes its coral background
''' transparent.
''' </summary>
Public Class Start
    Private Sub Start_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Abrunden.abrunden(Me, 0, 0, Me.Width, Me.Height, 30)
        Me.BackColor = Color.Coral
        Me.TransparencyKey = Me.BackColor
    End Sub
End Class
