<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Used_data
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Used_data))
        Me.DB = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SuspendLayout()
        '
        'DB
        '
        Me.DB.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DB.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.DB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.DB.ForeColor = System.Drawing.SystemColors.Highlight
        Me.DB.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.DB.Location = New System.Drawing.Point(0, 0)
        Me.DB.Name = "DB"
        Me.DB.Size = New System.Drawing.Size(356, 188)
        Me.DB.TabIndex = 4
        Me.DB.UseCompatibleStateImageBehavior = False
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 403
        '
        'Used_data
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(356, 188)
        Me.Controls.Add(Me.DB)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Used_data"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Used_data"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DB As ListView
    Friend WithEvents ColumnHeader2 As ColumnHeader
End Class
