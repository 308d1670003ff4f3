<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class LastenMaske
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
        Me.btnSavetoTXT = New System.Windows.Forms.Button()
        Me.btnSchliessen = New System.Windows.Forms.Button()
        Me.LastList = New System.Windows.Forms.ListView()
        Me.ParamList = New System.Windows.Forms.ListView()
        Me.SuspendLayout()
        '
        'btnSavetoTXT
        '
        Me.btnSavetoTXT.BackColor = System.Drawing.Color.Red
        Me.btnSavetoTXT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSavetoTXT.FlatAppearance.BorderSize = 0
        Me.btnSavetoTXT.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnSavetoTXT.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnSavetoTXT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSavetoTXT.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSavetoTXT.ForeColor = System.Drawing.Color.White
        Me.btnSavetoTXT.Location = New System.Drawing.Point(210, 173)
        Me.btnSavetoTXT.Name = "btnSavetoTXT"
        Me.btnSavetoTXT.Size = New System.Drawing.Size(182, 37)
        Me.btnSavetoTXT.TabIndex = 7
        Me.btnSavetoTXT.Text = "als TXT-Datei speichern"
        Me.btnSavetoTXT.UseVisualStyleBackColor = False
        '
        'btnSchliessen
        '
        Me.btnSchliessen.BackColor = System.Drawing.Color.Red
        Me.btnSchliessen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSchliessen.FlatAppearance.BorderSize = 0
        Me.btnSchliessen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnSchliessen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnSchliessen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSchliessen.Font = New System.Drawing.Font("Roboto", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnSchliessen.ForeColor = System.Drawing.Color.White
        Me.btnSchliessen.Location = New System.Drawing.Point(210, 215)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(182, 37)
        Me.btnSchliessen.TabIndex = 8
        Me.btnSchliessen.Text = "Schliessen"
        Me.btnSchliessen.UseVisualStyleBackColor = False
        '
        'LastList
        '
        Me.LastList.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.LastList.HideSelection = False
        Me.LastList.Location = New System.Drawing.Point(210, 5)
        Me.LastList.Name = "LastList"
        Me.LastList.Size = New System.Drawing.Size(182, 162)
        Me.LastList.TabIndex = 9
        Me.LastList.UseCompatibleStateImageBehavior = False
        Me.LastList.View = System.Windows.Forms.View.Details
        '
        'ParamList
        '
        Me.ParamList.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.ParamList.HideSelection = False
        Me.ParamList.Location = New System.Drawing.Point(5, 5)
        Me.ParamList.Name = "ParamList"
        Me.ParamList.Size = New System.Drawing.Size(199, 247)
        Me.ParamList.TabIndex = 10
        Me.ParamList.UseCompatibleStateImageBehavior = False
        Me.ParamList.View = System.Windows.Forms.View.Details
        '
        'LastenMaske
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(396, 257)
        Me.Controls.Add(Me.ParamList)
        Me.Controls.Add(Me.LastList)
        Me.Controls.Add(Me.btnSchliessen)
        Me.Controls.Add(Me.btnSavetoTXT)
        Me.Font = New System.Drawing.Font("Roboto", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "LastenMaske"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Erzeugte Lasten"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnSavetoTXT As Button
    Friend WithEvents btnSchliessen As Button
    Friend WithEvents LastList As ListView
    Friend WithEvents ParamList As ListView
End Class
