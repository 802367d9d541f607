<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Bildwatcher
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
        Me.Anzeige = New System.Windows.Forms.PictureBox()
        CType(Me.Anzeige, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Anzeige
        '
        Me.Anzeige.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Anzeige.Name = "Anzeige"
        Me.Anzeige.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Anzeige.TabStop = False
        '
        'Bildwatcher
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.Anzeige)
        Me.Name = "Bildwatcher"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bild"
        CType(Me.Anzeige, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Anzeige As PictureBox
End Class
