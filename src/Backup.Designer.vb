<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Backup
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
        Me.Liste = New System.Windows.Forms.ListBox()
        Me.Wiederherstellen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Liste
        '
        Me.Liste.Location = New System.Drawing.Point(12, 12)
        Me.Liste.Name = "Liste"
        Me.Liste.Size = New System.Drawing.Size(300, 212)
        '
        'Wiederherstellen
        '
        Me.Wiederherstellen.BackColor = System.Drawing.Color.SteelBlue
        Me.Wiederherstellen.ForeColor = System.Drawing.Color.White
        Me.Wiederherstellen.Location = New System.Drawing.Point(12, 232)
        Me.Wiederherstellen.Name = "Wiederherstellen"
        Me.Wiederherstellen.Size = New System.Drawing.Size(300, 28)
        Me.Wiederherstellen.Text = "Wiederherstellen"
        Me.Wiederherstellen.UseVisualStyleBackColor = False
        '
        'Backup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(324, 272)
        Me.Controls.Add(Me.Liste)
        Me.Controls.Add(Me.Wiederherstellen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Backup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Backups"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Liste As ListBox
    Friend WithEvents Wiederherstellen As Button
End Class
