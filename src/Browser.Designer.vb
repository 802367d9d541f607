<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Browser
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
        Me.components = New System.ComponentModel.Container()
        Me.Leiste = New System.Windows.Forms.Panel()
        Me.Adressleiste = New System.Windows.Forms.TextBox()
        Me.Schloss = New System.Windows.Forms.PictureBox()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Schlossmenü = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Als_Eintrag = New System.Windows.Forms.ToolStripMenuItem()
        Me.Anmeldeseite = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ausfüllen = New System.Windows.Forms.ToolStripMenuItem()
        Me.Leiste.SuspendLayout()
        CType(Me.Schloss, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Schlossmenü.SuspendLayout()
        Me.SuspendLayout()
        '
        'Leiste
        '
        Me.Leiste.BackColor = System.Drawing.Color.SteelBlue
        Me.Leiste.Controls.Add(Me.Adressleiste)
        Me.Leiste.Controls.Add(Me.Schloss)
        Me.Leiste.Dock = System.Windows.Forms.DockStyle.Top
        Me.Leiste.Name = "Leiste"
        Me.Leiste.Size = New System.Drawing.Size(1000, 40)
        '
        'Adressleiste
        '
        Me.Adressleiste.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Adressleiste.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.Adressleiste.Location = New System.Drawing.Point(46, 8)
        Me.Adressleiste.Name = "Adressleiste"
        Me.Adressleiste.Size = New System.Drawing.Size(944, 24)
        '
        'Schloss
        '
        Me.Schloss.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Schloss.Image = Global.KeyManager.My.Resources.Resources.Password_52px
        Me.Schloss.Location = New System.Drawing.Point(8, 4)
        Me.Schloss.Name = "Schloss"
        Me.Schloss.Size = New System.Drawing.Size(32, 32)
        Me.Schloss.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Schloss.TabStop = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        '
        'Schlossmenü
        '
        Me.Schlossmenü.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Als_Eintrag, Me.Anmeldeseite, Me.Ausfüllen})
        Me.Schlossmenü.Name = "Schlossmenü"
        '
        'Als_Eintrag
        '
        Me.Als_Eintrag.Name = "Als_Eintrag"
        Me.Als_Eintrag.Text = "Seite als Eintrag speichern"
        '
        'Anmeldeseite
        '
        Me.Anmeldeseite.Name = "Anmeldeseite"
        Me.Anmeldeseite.Text = "Anmeldeseite erstellen"
        '
        'Ausfüllen
        '
        Me.Ausfüllen.Name = "Ausfüllen"
        Me.Ausfüllen.Text = "Anmeldedaten eintragen"
        '
        'Browser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.Leiste)
        Me.Name = "Browser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Safe Key Browser"
        Me.Leiste.ResumeLayout(False)
        Me.Leiste.PerformLayout()
        CType(Me.Schloss, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Schlossmenü.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Leiste As Panel
    Friend WithEvents Adressleiste As TextBox
    Friend WithEvents Schloss As PictureBox
    Friend WithEvents WebBrowser1 As WebBrowser
    Friend WithEvents Schlossmenü As ContextMenuStrip
    Friend WithEvents Als_Eintrag As ToolStripMenuItem
    Friend WithEvents Anmeldeseite As ToolStripMenuItem
    Friend WithEvents Ausfüllen As ToolStripMenuItem
End Class
