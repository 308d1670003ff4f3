<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class msgboxL1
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
            Me.Label1 = New System.Windows.Forms.Label()
            Me.LinkLabelApps = New System.Windows.Forms.LinkLabel()
            Me.Label2 = New System.Windows.Forms.Label()
            Me.Label3 = New System.Windows.Forms.Label()
            Me.Label4 = New System.Windows.Forms.Label()
            Me.LinkLabelFR = New System.Windows.Forms.LinkLabel()
            Me.LinkLabelGER = New System.Windows.Forms.LinkLabel()
            Me.Button1 = New System.Windows.Forms.Button()
            Me.SuspendLayout()
            '
            'Label1
            '
            Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label1.Location = New System.Drawing.Point(14, 10)
            Me.Label1.Name = "Label1"
            Me.Label1.Size = New System.Drawing.Size(415, 42)
            Me.Label1.TabIndex = 0
            Me.Label1.Text = "No license has been found for this App. A license file can be obtained via the f" &
    "ollowing link:"
            '
            'LinkLabelApps
            '
            Me.LinkLabelApps.AutoSize = True
            Me.LinkLabelApps.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LinkLabelApps.Location = New System.Drawing.Point(100, 52)
            Me.LinkLabelApps.Name = "LinkLabelApps"
            Me.LinkLabelApps.Size = New System.Drawing.Size(173, 17)
            Me.LinkLabelApps.TabIndex = 4
            Me.LinkLabelApps.TabStop = True
            Me.LinkLabelApps.Text = "www.welravik.example/axisvmapps"
            '
            'Label2
            '
            Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label2.Location = New System.Drawing.Point(14, 87)
            Me.Label2.Name = "Label2"
            Me.Label2.Size = New System.Drawing.Size(415, 26)
            Me.Label2.TabIndex = 5
            Me.Label2.Text = "A demonstration video of the App can be found under following link: "
            '
            'Label3
            '
            Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label3.Location = New System.Drawing.Point(14, 114)
            Me.Label3.Name = "Label3"
            Me.Label3.Size = New System.Drawing.Size(99, 26)
            Me.Label3.TabIndex = 6
            Me.Label3.Text = "in FRENCH:"
            '
            'Label4
            '
            Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label4.Location = New System.Drawing.Point(14, 142)
            Me.Label4.Name = "Label4"
            Me.Label4.Size = New System.Drawing.Size(99, 26)
            Me.Label4.TabIndex = 7
            Me.Label4.Text = "in GERMAN:"
            '
            'LinkLabelFR
            '
            Me.LinkLabelFR.AutoSize = True
            Me.LinkLabelFR.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LinkLabelFR.Location = New System.Drawing.Point(141, 114)
            Me.LinkLabelFR.Name = "LinkLabelFR"
            Me.LinkLabelFR.Size = New System.Drawing.Size(178, 17)
            Me.LinkLabelFR.TabIndex = 8
            Me.LinkLabelFR.TabStop = True
            Me.LinkLabelFR.Text = "https://youtu.be/f02LzCGhRt8"
            '
            'LinkLabelGER
            '
            Me.LinkLabelGER.AutoSize = True
            Me.LinkLabelGER.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LinkLabelGER.Location = New System.Drawing.Point(141, 142)
            Me.LinkLabelGER.Name = "LinkLabelGER"
            Me.LinkLabelGER.Size = New System.Drawing.Size(179, 17)
            Me.LinkLabelGER.TabIndex = 9
            Me.LinkLabelGER.TabStop = True
            Me.LinkLabelGER.Text = "https://youtu.be/sv5fPTw1E9A"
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
            Me.Button1.Location = New System.Drawing.Point(339, 154)
            Me.Button1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
            Me.Button1.Name = "Button1"
            Me.Button1.Size = New System.Drawing.Size(93, 34)
            Me.Button1.TabIndex = 10
            Me.Button1.Text = "OK"
            Me.Button1.UseVisualStyleBackColor = False
            '
            'msgboxL1
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.BackColor = System.Drawing.Color.White
            Me.ClientSize = New System.Drawing.Size(444, 199)
            Me.Controls.Add(Me.Button1)
            Me.Controls.Add(Me.LinkLabelGER)
            Me.Controls.Add(Me.LinkLabelFR)
            Me.Controls.Add(Me.Label4)
            Me.Controls.Add(Me.Label3)
            Me.Controls.Add(Me.Label2)
            Me.Controls.Add(Me.LinkLabelApps)
            Me.Controls.Add(Me.Label1)
            Me.Font = New System.Drawing.Font("Roboto", 9.0!)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
            Me.Name = "msgboxL1"
            Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "No license file found"
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LinkLabelApps As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LinkLabelFR As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelGER As System.Windows.Forms.LinkLabel
    Friend WithEvents Button1 As Button
End Class
