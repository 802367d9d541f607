<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
 Partial Class Create_Anmeldedata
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Create_Anmeldedata))
        Me.save = New System.Windows.Forms.Button()
        Me.Titel = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Textmsg = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'save
        '
        Me.save.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.save.Cursor = System.Windows.Forms.Cursors.Hand
        Me.save.FlatAppearance.BorderSize = 0
        Me.save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.save.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.save.ForeColor = System.Drawing.Color.White
        Me.save.Location = New System.Drawing.Point(455, 208)
        Me.save.Name = "save"
        Me.save.Size = New System.Drawing.Size(147, 25)
        Me.save.TabIndex = 188
        Me.save.Text = ">Setzen/Speichern"
        Me.save.UseVisualStyleBackColor = False
        '
        'Titel
        '
        Me.Titel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Titel.AutoSize = True
        Me.Titel.Font = New System.Drawing.Font("News Cycle", 20.25!)
        Me.Titel.Location = New System.Drawing.Point(3, 3)
        Me.Titel.Name = "Titel"
        Me.Titel.Size = New System.Drawing.Size(252, 40)
        Me.Titel.TabIndex = 146
        Me.Titel.Text = "Anmeldaten Hizufügen"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.Controls.Add(Me.Titel)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(602, 49)
        Me.Panel1.TabIndex = 187
        '
        'Textmsg
        '
        Me.Textmsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Textmsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Textmsg.Location = New System.Drawing.Point(10, 57)
        Me.Textmsg.Multiline = True
        Me.Textmsg.Name = "Textmsg"
        Me.Textmsg.Size = New System.Drawing.Size(577, 145)
        Me.Textmsg.TabIndex = 189
        '
        'Create_Anmeldedata
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(603, 236)
        Me.Controls.Add(Me.Textmsg)
        Me.Controls.Add(Me.save)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Create_Anmeldedata"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create_Anmeldedata"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents save As Button
    Friend WithEvents Titel As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Textmsg As TextBox
End Class
