<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Login
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Login))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Titel = New System.Windows.Forms.Label()
        Me.StartLogin = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.Loginpasswort = New System.Windows.Forms.TextBox()
        Me.SBild1 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.SAntwort = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SBild4 = New System.Windows.Forms.PictureBox()
        Me.SBild5 = New System.Windows.Forms.PictureBox()
        Me.SBild2 = New System.Windows.Forms.PictureBox()
        Me.SBild6 = New System.Windows.Forms.PictureBox()
        Me.SBild3 = New System.Windows.Forms.PictureBox()
        Me.Frage = New System.Windows.Forms.Label()
        Me.SelectedPic = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Fehlversuche = New System.Windows.Forms.Label()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.Panel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SBild1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SBild4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SBild5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SBild2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SBild6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SBild3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.Controls.Add(Me.Titel)
        Me.Panel1.Location = New System.Drawing.Point(-4, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(846, 61)
        Me.Panel1.TabIndex = 149
        '
        'Titel
        '
        Me.Titel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Titel.AutoSize = True
        Me.Titel.Font = New System.Drawing.Font("News Cycle", 20.25!)
        Me.Titel.Location = New System.Drawing.Point(26, 8)
        Me.Titel.Name = "Titel"
        Me.Titel.Size = New System.Drawing.Size(74, 40)
        Me.Titel.TabIndex = 146
        Me.Titel.Text = "Login"
        '
        'StartLogin
        '
        Me.StartLogin.BackColor = System.Drawing.SystemColors.ControlDark
        Me.StartLogin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StartLogin.FlatAppearance.BorderSize = 0
        Me.StartLogin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.StartLogin.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold)
        Me.StartLogin.ForeColor = System.Drawing.SystemColors.Control
        Me.StartLogin.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.StartLogin.Location = New System.Drawing.Point(379, 469)
        Me.StartLogin.Name = "StartLogin"
        Me.StartLogin.Size = New System.Drawing.Size(131, 39)
        Me.StartLogin.TabIndex = 163
        Me.StartLogin.Text = "Login"
        Me.StartLogin.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Controls.Add(Me.Loginpasswort)
        Me.Panel6.Location = New System.Drawing.Point(35, 82)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(338, 33)
        Me.Panel6.TabIndex = 159
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.PictureBox12)
        Me.Panel7.Location = New System.Drawing.Point(0, -1)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(38, 33)
        Me.Panel7.TabIndex = 153
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(7, 4)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(20, 24)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 152
        Me.PictureBox12.TabStop = False
        '
        'Loginpasswort
        '
        Me.Loginpasswort.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Loginpasswort.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Loginpasswort.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Loginpasswort.Location = New System.Drawing.Point(44, 4)
        Me.Loginpasswort.Name = "Loginpasswort"
        Me.Loginpasswort.Size = New System.Drawing.Size(260, 17)
        Me.Loginpasswort.TabIndex = 149
        Me.Loginpasswort.Text = "Passwort"
        '
        'SBild1
        '
        Me.SBild1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SBild1.Location = New System.Drawing.Point(35, 37)
        Me.SBild1.Name = "SBild1"
        Me.SBild1.Size = New System.Drawing.Size(126, 74)
        Me.SBild1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SBild1.TabIndex = 176
        Me.SBild1.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(26, 66)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 15)
        Me.Label10.TabIndex = 175
        Me.Label10.Text = "Antwort:"
        '
        'SAntwort
        '
        Me.SAntwort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SAntwort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SAntwort.Location = New System.Drawing.Point(78, 64)
        Me.SAntwort.Name = "SAntwort"
        Me.SAntwort.Size = New System.Drawing.Size(399, 22)
        Me.SAntwort.TabIndex = 174
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(26, 38)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 15)
        Me.Label9.TabIndex = 173
        Me.Label9.Text = "Frage:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(12, 429)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(519, 20)
        Me.Label7.TabIndex = 172
        Me.Label7.Text = "___________________________________________________"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("News Cycle", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(25, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(115, 24)
        Me.Label8.TabIndex = 171
        Me.Label8.Text = "SicherheitsFrage:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(13, 337)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(519, 20)
        Me.Label5.TabIndex = 169
        Me.Label5.Text = "___________________________________________________"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("News Cycle", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 24)
        Me.Label6.TabIndex = 168
        Me.Label6.Text = "SicherheitsBild:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(12, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(519, 20)
        Me.Label3.TabIndex = 167
        Me.Label3.Text = "___________________________________________________"
        '
        'SBild4
        '
        Me.SBild4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SBild4.Location = New System.Drawing.Point(35, 117)
        Me.SBild4.Name = "SBild4"
        Me.SBild4.Size = New System.Drawing.Size(126, 74)
        Me.SBild4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SBild4.TabIndex = 177
        Me.SBild4.TabStop = False
        '
        'SBild5
        '
        Me.SBild5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SBild5.Location = New System.Drawing.Point(167, 117)
        Me.SBild5.Name = "SBild5"
        Me.SBild5.Size = New System.Drawing.Size(126, 74)
        Me.SBild5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SBild5.TabIndex = 179
        Me.SBild5.TabStop = False
        '
        'SBild2
        '
        Me.SBild2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SBild2.Location = New System.Drawing.Point(167, 37)
        Me.SBild2.Name = "SBild2"
        Me.SBild2.Size = New System.Drawing.Size(126, 74)
        Me.SBild2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SBild2.TabIndex = 178
        Me.SBild2.TabStop = False
        '
        'SBild6
        '
        Me.SBild6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SBild6.Location = New System.Drawing.Point(299, 117)
        Me.SBild6.Name = "SBild6"
        Me.SBild6.Size = New System.Drawing.Size(126, 74)
        Me.SBild6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SBild6.TabIndex = 181
        Me.SBild6.TabStop = False
        '
        'SBild3
        '
        Me.SBild3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SBild3.Location = New System.Drawing.Point(299, 37)
        Me.SBild3.Name = "SBild3"
        Me.SBild3.Size = New System.Drawing.Size(126, 74)
        Me.SBild3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SBild3.TabIndex = 180
        Me.SBild3.TabStop = False
        '
        'Frage
        '
        Me.Frage.AutoSize = True
        Me.Frage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frage.Location = New System.Drawing.Point(75, 38)
        Me.Frage.Name = "Frage"
        Me.Frage.Size = New System.Drawing.Size(42, 15)
        Me.Frage.TabIndex = 182
        Me.Frage.Text = "Frage:"
        '
        'SelectedPic
        '
        Me.SelectedPic.AutoSize = True
        Me.SelectedPic.Location = New System.Drawing.Point(436, 174)
        Me.SelectedPic.Name = "SelectedPic"
        Me.SelectedPic.Size = New System.Drawing.Size(13, 13)
        Me.SelectedPic.TabIndex = 183
        Me.SelectedPic.Text = "0"
        Me.SelectedPic.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 455)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 13)
        Me.Label1.TabIndex = 184
        Me.Label1.Text = "Fehlversuche Übrig:"
        '
        'Fehlversuche
        '
        Me.Fehlversuche.AutoSize = True
        Me.Fehlversuche.Location = New System.Drawing.Point(127, 455)
        Me.Fehlversuche.Name = "Fehlversuche"
        Me.Fehlversuche.Size = New System.Drawing.Size(13, 13)
        Me.Fehlversuche.TabIndex = 185
        Me.Fehlversuche.Text = "3"
        '
        'PictureBox14
        '
        Me.PictureBox14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox14.Image = Global.KeyManager.My.Resources.Resources.Invisible_64px_1
        Me.PictureBox14.Location = New System.Drawing.Point(376, 88)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(23, 20)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 186
        Me.PictureBox14.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.SelectedPic)
        Me.Panel2.Controls.Add(Me.SBild6)
        Me.Panel2.Controls.Add(Me.SBild3)
        Me.Panel2.Controls.Add(Me.SBild5)
        Me.Panel2.Controls.Add(Me.SBild2)
        Me.Panel2.Controls.Add(Me.SBild4)
        Me.Panel2.Controls.Add(Me.SBild1)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Location = New System.Drawing.Point(35, 150)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(507, 196)
        Me.Panel2.TabIndex = 187
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.PictureBox1)
        Me.Panel3.Controls.Add(Me.Frage)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.SAntwort)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Location = New System.Drawing.Point(17, 357)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(525, 86)
        Me.Panel3.TabIndex = 188
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(487, 64)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(28, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 183
        Me.PictureBox1.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox17.Image = CType(resources.GetObject("PictureBox17.Image"), System.Drawing.Image)
        Me.PictureBox17.Location = New System.Drawing.Point(405, 87)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(28, 20)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox17.TabIndex = 189
        Me.PictureBox17.TabStop = False
        '
        'Login
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(557, 521)
        Me.Controls.Add(Me.PictureBox17)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.Fehlversuche)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.StartLogin)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Login"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SBild1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SBild4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SBild5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SBild2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SBild6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SBild3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents Titel As Label
    Friend WithEvents StartLogin As Button
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents PictureBox12 As PictureBox
    Friend WithEvents Loginpasswort As TextBox
    Friend WithEvents SBild1 As PictureBox
    Friend WithEvents Label10 As Label
    Friend WithEvents SAntwort As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents SBild4 As PictureBox
    Friend WithEvents SBild5 As PictureBox
    Friend WithEvents SBild2 As PictureBox
    Friend WithEvents SBild6 As PictureBox
    Friend WithEvents SBild3 As PictureBox
    Friend WithEvents Frage As Label
    Friend WithEvents SelectedPic As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Fehlversuche As Label
    Friend WithEvents PictureBox14 As PictureBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents PictureBox17 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
End Class
