<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VTastatur
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Tasten = New System.Windows.Forms.FlowLayoutPanel()
        Me.Umschalt = New System.Windows.Forms.CheckBox()
        Me.Leertaste = New System.Windows.Forms.Button()
        Me.Rücktaste = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Tasten
        '
        Me.Tasten.Location = New System.Drawing.Point(8, 8)
        Me.Tasten.Name = "Tasten"
        Me.Tasten.Size = New System.Drawing.Size(920, 210)
        '
        'Umschalt
        '
        Me.Umschalt.Appearance = System.Windows.Forms.Appearance.Button
        Me.Umschalt.Location = New System.Drawing.Point(8, 224)
        Me.Umschalt.Name = "Umschalt"
        Me.Umschalt.Size = New System.Drawing.Size(100, 36)
        Me.Umschalt.Text = "⇧ Shift"
        Me.Umschalt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Leertaste
        '
        Me.Leertaste.Location = New System.Drawing.Point(114, 224)
        Me.Leertaste.Name = "Leertaste"
        Me.Leertaste.Size = New System.Drawing.Size(300, 36)
        Me.Leertaste.Text = "Leertaste"
        '
        'Rücktaste
        '
        Me.Rücktaste.Location = New System.Drawing.Point(420, 224)
        Me.Rücktaste.Name = "Rücktaste"
        Me.Rücktaste.Size = New System.Drawing.Size(100, 36)
        Me.Rücktaste.Text = "←"
        '
        'VTastatur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(936, 268)
        Me.Controls.Add(Me.Tasten)
        Me.Controls.Add(Me.Umschalt)
        Me.Controls.Add(Me.Leertaste)
        Me.Controls.Add(Me.Rücktaste)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "VTastatur"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Virtuelle Tastatur"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Tasten As FlowLayoutPanel
    Friend WithEvents Umschalt As CheckBox
    Friend WithEvents Leertaste As Button
    Friend WithEvents Rücktaste As Button
End Class
