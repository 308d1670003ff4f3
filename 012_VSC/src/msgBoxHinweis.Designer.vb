<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class msgBoxHinweis
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblHinweis = New System.Windows.Forms.Label()
        Me.cbNotShow = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblHinweis
        '
        Me.lblHinweis.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHinweis.Location = New System.Drawing.Point(0, 0)
        Me.lblHinweis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHinweis.Name = "lblHinweis"
        Me.lblHinweis.Padding = New System.Windows.Forms.Padding(12, 11, 12, 11)
        Me.lblHinweis.Size = New System.Drawing.Size(483, 72)
        Me.lblHinweis.TabIndex = 0
        Me.lblHinweis.Text = "Label1"
        '
        'cbNotShow
        '
        Me.cbNotShow.AutoSize = True
        Me.cbNotShow.Location = New System.Drawing.Point(14, 100)
        Me.cbNotShow.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbNotShow.Name = "cbNotShow"
        Me.cbNotShow.Size = New System.Drawing.Size(86, 18)
        Me.cbNotShow.TabIndex = 1
        Me.cbNotShow.Text = "CheckBox1"
        Me.cbNotShow.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Red
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(359, 85)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 34)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'msgBoxHinweis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(483, 125)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cbNotShow)
        Me.Controls.Add(Me.lblHinweis)
        Me.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "msgBoxHinweis"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Hinweis"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblHinweis As Label
    Friend WithEvents cbNotShow As CheckBox
    Friend WithEvents Button1 As Button
End Class
