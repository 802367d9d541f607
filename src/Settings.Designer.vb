<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Titel = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Speichern = New System.Windows.Forms.Button()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("News Cycle", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(30, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 24)
        Me.Label6.TabIndex = 172
        Me.Label6.Text = "Sicherheit:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(30, 486)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(519, 20)
        Me.Label3.TabIndex = 171
        Me.Label3.Text = "___________________________________________________"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.Controls.Add(Me.Titel)
        Me.Panel1.Location = New System.Drawing.Point(1, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(846, 61)
        Me.Panel1.TabIndex = 169
        '
        'Titel
        '
        Me.Titel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Titel.AutoSize = True
        Me.Titel.Font = New System.Drawing.Font("News Cycle", 20.25!)
        Me.Titel.Location = New System.Drawing.Point(26, 8)
        Me.Titel.Name = "Titel"
        Me.Titel.Size = New System.Drawing.Size(155, 40)
        Me.Titel.TabIndex = 146
        Me.Titel.Text = "Einstellungen"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.RadioButton1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.RadioButton1.Location = New System.Drawing.Point(40, 112)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(397, 21)
        Me.RadioButton1.TabIndex = 173
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Indentitätsprüfung bei jedem Datenabruf notwendig"
        Me.ToolTip1.SetToolTip(Me.RadioButton1, "Bei jeder Datenanforderung musst du in Form eines Loginfensters bestätigen dass d" &
        "u es bist")
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.RadioButton2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.RadioButton2.Location = New System.Drawing.Point(40, 150)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(412, 21)
        Me.RadioButton2.TabIndex = 174
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Indentitätsprüfung beim ersten Datenabruf notwendig"
        Me.ToolTip1.SetToolTip(Me.RadioButton2, "Du musst dich in jeder Programmlaufzeit nur 1 mal einloggen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " und kannst dan" &
        "ach frei Daten anfordern und bearbeiten")
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.RadioButton3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.RadioButton3.Location = New System.Drawing.Point(40, 189)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(276, 21)
        Me.RadioButton3.TabIndex = 175
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Indentitätsprüfung nicht notwendig"
        Me.ToolTip1.SetToolTip(Me.RadioButton3, "Du wirst bei KEINER Datenanforderung oder Bearbeitung nach deinem Passwort gefrag" &
        "t." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Achtung:  Dadurch kann auch jeder deine Daten lesen")
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.CheckBox1.Location = New System.Drawing.Point(40, 225)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(441, 38)
        Me.CheckBox1.TabIndex = 177
        Me.CheckBox1.Text = "Account Sperre kann durch eine Passwortzurücksetzung " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "aufgehoben werden"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, resources.GetString("CheckBox1.ToolTip"))
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Speichern
        '
        Me.Speichern.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Speichern.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Speichern.FlatAppearance.BorderSize = 0
        Me.Speichern.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Speichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Speichern.ForeColor = System.Drawing.SystemColors.Control
        Me.Speichern.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Speichern.Location = New System.Drawing.Point(214, 629)
        Me.Speichern.Name = "Speichern"
        Me.Speichern.Size = New System.Drawing.Size(145, 39)
        Me.Speichern.TabIndex = 178
        Me.Speichern.Text = "Speichern"
        Me.Speichern.UseVisualStyleBackColor = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.CheckBox2.Location = New System.Drawing.Point(40, 547)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(344, 21)
        Me.CheckBox2.TabIndex = 179
        Me.CheckBox2.Text = "Einträge vor anderen Benutzern verstecken"
        Me.ToolTip1.SetToolTip(Me.CheckBox2, "Wenn angehakt können keine anderen Benutzer ihre erstellten Einträge anschauen. " &
        Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wichtig: sie müssen sich einloggen um ihre Einträge zu sehen")
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("News Cycle", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(30, 507)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 24)
        Me.Label1.TabIndex = 180
        Me.Label1.Text = "Privat:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(36, 595)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(519, 20)
        Me.Label2.TabIndex = 182
        Me.Label2.Text = "___________________________________________________"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.CheckBox3.Location = New System.Drawing.Point(40, 276)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(476, 21)
        Me.CheckBox3.TabIndex = 183
        Me.CheckBox3.Text = "Admintoken darf verwendet werden um Account zu entsperren"
        Me.ToolTip1.SetToolTip(Me.CheckBox3, "Wenn angehakt kann ein Admintoken, der vom Support angefordert wurde, benutzt wer" &
        "den " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "um das Passwort zu entsperren. Alle Sicherheitsabfragen werden umgangen")
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.CheckBox4.Location = New System.Drawing.Point(40, 584)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(344, 21)
        Me.CheckBox4.TabIndex = 184
        Me.CheckBox4.Text = "Einträge Informationen mit Passwortabfrage"
        Me.ToolTip1.SetToolTip(Me.CheckBox4, "Braucht man um Informationen eines Eintrages zu laden einen Indentitätsbestätigun" &
        "g")
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.CheckBox5.Location = New System.Drawing.Point(40, 314)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(229, 21)
        Me.CheckBox5.TabIndex = 185
        Me.CheckBox5.Text = "Sicherheitsstufe 2 Abfragen"
        Me.ToolTip1.SetToolTip(Me.CheckBox5, "Soll bei einem Login-Dialog das Sicherheits-Bild abgefragt werden?")
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.CheckBox6.Location = New System.Drawing.Point(40, 353)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(229, 21)
        Me.CheckBox6.TabIndex = 186
        Me.CheckBox6.Text = "Sicherheitsstufe 3 Abfragen"
        Me.ToolTip1.SetToolTip(Me.CheckBox6, "Soll bei einem Login-Dialog die Sicherheits-Frage abgefragt werden?")
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.CheckBox7.Location = New System.Drawing.Point(40, 393)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(286, 21)
        Me.CheckBox7.TabIndex = 187
        Me.CheckBox7.Text = "Login Passwort in Klartext anzeigen"
        Me.ToolTip1.SetToolTip(Me.CheckBox7, "Wenn angehakt, wird im Loginfenster das eingegebene Passwort in Klartext angezei" &
        "gt. Umstellung ist aber im Dialog möglich." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wenn nicht angehakt wird das Pa" &
        "sswort erst nicht klar gezeigt")
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label4.Location = New System.Drawing.Point(37, 458)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(171, 34)
        Me.Label4.TabIndex = 189
        Me.Label4.Text = "Passwort Zugelassene" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Zeichen:"
        Me.ToolTip1.SetToolTip(Me.Label4, "Dies Zeichen werden beim generieren eines Passwortes verwendet")
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.CheckBox8.Location = New System.Drawing.Point(40, 428)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(374, 21)
        Me.CheckBox8.TabIndex = 190
        Me.CheckBox8.Text = "Indentitäsabfrage zum erstellen eines Eintrages"
        Me.ToolTip1.SetToolTip(Me.CheckBox8, "Wenn angehakt, musst du beim erstellen eines neuen Eintrages bestätigen, dass du " &
        "es bist")
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.TextBox1.Location = New System.Drawing.Point(214, 455)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(341, 39)
        Me.TextBox1.TabIndex = 188
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LinkLabel2.Location = New System.Drawing.Point(564, 65)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(36, 17)
        Me.LinkLabel2.TabIndex = 192
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Hilfe"
        '
        'PictureBox24
        '
        Me.PictureBox24.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox24.Image = CType(resources.GetObject("PictureBox24.Image"), System.Drawing.Image)
        Me.PictureBox24.Location = New System.Drawing.Point(540, 64)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(23, 20)
        Me.PictureBox24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox24.TabIndex = 191
        Me.PictureBox24.TabStop = False
        '
        'Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(602, 671)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.PictureBox24)
        Me.Controls.Add(Me.CheckBox8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.CheckBox7)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.Speichern)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label6 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Titel As Label
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents Speichern As Button
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents LinkLabel2 As LinkLabel
    Friend WithEvents PictureBox24 As PictureBox
End Class
