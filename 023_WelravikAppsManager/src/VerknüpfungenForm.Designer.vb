<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VerknüpfungenForm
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
        Me.clbFiles = New System.Windows.Forms.CheckedListBox()
        Me.btnVerk = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'clbFiles
        '
        Me.clbFiles.FormattingEnabled = True
        Me.clbFiles.Location = New System.Drawing.Point(12, 3)
        Me.clbFiles.Name = "clbFiles"
        Me.clbFiles.Size = New System.Drawing.Size(313, 184)
        Me.clbFiles.TabIndex = 3
        '
        'btnVerk
        '
        Me.btnVerk.BackColor = System.Drawing.Color.Red
        Me.btnVerk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVerk.FlatAppearance.BorderSize = 0
        Me.btnVerk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnVerk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnVerk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVerk.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnVerk.ForeColor = System.Drawing.Color.White
        Me.btnVerk.Location = New System.Drawing.Point(12, 190)
        Me.btnVerk.Name = "btnVerk"
        Me.btnVerk.Size = New System.Drawing.Size(314, 35)
        Me.btnVerk.TabIndex = 2
        Me.btnVerk.Text = "Verknüpfungen erstellen"
        Me.btnVerk.UseVisualStyleBackColor = False
        '
        'VerknüpfungenForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(340, 237)
        Me.Controls.Add(Me.clbFiles)
        Me.Controls.Add(Me.btnVerk)
        Me.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "VerknüpfungenForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Verknüpfungen"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents clbFiles As CheckedListBox
    Friend WithEvents btnVerk As Button
End Class
