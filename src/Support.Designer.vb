<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Support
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Antwortadresse = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Nachrichtentext = New System.Windows.Forms.TextBox()
        Me.Senden = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 18)
        Me.Label1.Text = "Ihre Email-Adresse für die Antwort:"
        '
        'Antwortadresse
        '
        Me.Antwortadresse.Location = New System.Drawing.Point(12, 32)
        Me.Antwortadresse.Name = "Antwortadresse"
        Me.Antwortadresse.Size = New System.Drawing.Size(400, 20)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(400, 18)
        Me.Label2.Text = "Ihre Nachricht:"
        '
        'Nachrichtentext
        '
        Me.Nachrichtentext.Location = New System.Drawing.Point(12, 82)
        Me.Nachrichtentext.Multiline = True
        Me.Nachrichtentext.Name = "Nachrichtentext"
        Me.Nachrichtentext.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Nachrichtentext.Size = New System.Drawing.Size(400, 180)
        '
        'Senden
        '
        Me.Senden.BackColor = System.Drawing.Color.SteelBlue
        Me.Senden.ForeColor = System.Drawing.Color.White
        Me.Senden.Location = New System.Drawing.Point(312, 272)
        Me.Senden.Name = "Senden"
        Me.Senden.Size = New System.Drawing.Size(100, 28)
        Me.Senden.Text = "Senden"
        Me.Senden.UseVisualStyleBackColor = False
        '
        'Support
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(424, 312)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Antwortadresse)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Nachrichtentext)
        Me.Controls.Add(Me.Senden)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Support"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Support"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Antwortadresse As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Nachrichtentext As TextBox
    Friend WithEvents Senden As Button
End Class
