<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Starthilfe
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Starthilfe))
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Gesanzahl = New System.Windows.Forms.Label()
        Me.Aktsite = New System.Windows.Forms.Label()
        Me.Weiter = New System.Windows.Forms.Button()
        Me.Textlbl = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Ülbl = New System.Windows.Forms.Label()
        Me.Bild = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel2.SuspendLayout()
        CType(Me.Bild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox1.Font = New System.Drawing.Font("Averia Sans", 9.0!)
        Me.CheckBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox1.Location = New System.Drawing.Point(6, 292)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(195, 17)
        Me.CheckBox1.TabIndex = 7
        Me.CheckBox1.Text = "Starthilfe bei jedem Start öffnen"
        Me.CheckBox1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Gesanzahl)
        Me.Panel2.Controls.Add(Me.Aktsite)
        Me.Panel2.Controls.Add(Me.Weiter)
        Me.Panel2.Controls.Add(Me.Textlbl)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.Ülbl)
        Me.Panel2.Controls.Add(Me.Bild)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(6, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(761, 281)
        Me.Panel2.TabIndex = 6
        '
        'Gesanzahl
        '
        Me.Gesanzahl.AutoSize = True
        Me.Gesanzahl.BackColor = System.Drawing.Color.Transparent
        Me.Gesanzahl.Font = New System.Drawing.Font("Averia Sans", 9.0!)
        Me.Gesanzahl.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Gesanzahl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Gesanzahl.Location = New System.Drawing.Point(723, 4)
        Me.Gesanzahl.Name = "Gesanzahl"
        Me.Gesanzahl.Size = New System.Drawing.Size(18, 13)
        Me.Gesanzahl.TabIndex = 138
        Me.Gesanzahl.Text = "/1"
        '
        'Aktsite
        '
        Me.Aktsite.AutoSize = True
        Me.Aktsite.BackColor = System.Drawing.Color.Transparent
        Me.Aktsite.Font = New System.Drawing.Font("Averia Sans", 9.0!)
        Me.Aktsite.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Aktsite.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Aktsite.Location = New System.Drawing.Point(709, 4)
        Me.Aktsite.Name = "Aktsite"
        Me.Aktsite.Size = New System.Drawing.Size(13, 13)
        Me.Aktsite.TabIndex = 137
        Me.Aktsite.Text = "1"
        '
        'Weiter
        '
        Me.Weiter.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Weiter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Weiter.FlatAppearance.BorderSize = 0
        Me.Weiter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Weiter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Weiter.ForeColor = System.Drawing.Color.White
        Me.Weiter.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Weiter.Location = New System.Drawing.Point(642, 253)
        Me.Weiter.Name = "Weiter"
        Me.Weiter.Size = New System.Drawing.Size(107, 23)
        Me.Weiter.TabIndex = 136
        Me.Weiter.Text = ">Weiter"
        Me.Weiter.UseVisualStyleBackColor = False
        '
        'Textlbl
        '
        Me.Textlbl.AutoSize = True
        Me.Textlbl.BackColor = System.Drawing.Color.Transparent
        Me.Textlbl.Font = New System.Drawing.Font("Averia Sans", 12.0!)
        Me.Textlbl.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Textlbl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Textlbl.Location = New System.Drawing.Point(338, 55)
        Me.Textlbl.Name = "Textlbl"
        Me.Textlbl.Size = New System.Drawing.Size(94, 17)
        Me.Textlbl.TabIndex = 3
        Me.Textlbl.Text = "Willkommen"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(361, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 3)
        Me.Panel1.TabIndex = 2
        '
        'Ülbl
        '
        Me.Ülbl.AutoSize = True
        Me.Ülbl.Font = New System.Drawing.Font("Averia Sans", 15.75!)
        Me.Ülbl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Ülbl.Location = New System.Drawing.Point(357, 18)
        Me.Ülbl.Name = "Ülbl"
        Me.Ülbl.Size = New System.Drawing.Size(124, 23)
        Me.Ülbl.TabIndex = 1
        Me.Ülbl.Text = "Willkommen"
        '
        'Bild
        '
        Me.Bild.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bild.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Bild.Location = New System.Drawing.Point(11, 8)
        Me.Bild.Name = "Bild"
        Me.Bild.Size = New System.Drawing.Size(314, 268)
        Me.Bild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Bild.TabIndex = 0
        Me.Bild.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Bild, "Klicke um das Bild zu vergrößern")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(0, 264)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(811, 13)
        Me.Label1.TabIndex = 140
        Me.Label1.Text = "______________________________________________________________________________________________________________________________________"
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'Starthilfe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(774, 315)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Starthilfe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Wie funktioniert der KeyManager?"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.Bild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Gesanzahl As System.Windows.Forms.Label
    Friend WithEvents Aktsite As System.Windows.Forms.Label
    Friend WithEvents Weiter As System.Windows.Forms.Button
    Friend WithEvents Textlbl As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Ülbl As System.Windows.Forms.Label
    Friend WithEvents Bild As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ToolTip1 As ToolTip
End Class
