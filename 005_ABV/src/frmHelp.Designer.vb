Partial Class frmHelp
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataSet1 As DataSet
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Button83 As Button
    Friend WithEvents Button74 As Button
    Friend WithEvents Button65 As Button
    Friend WithEvents Button56 As Button
    Friend WithEvents Button47 As Button
    Friend WithEvents Button38 As Button
    Friend WithEvents Button29 As Button
    Friend WithEvents Button20 As Button
    Friend WithEvents Button146 As Button
    Friend WithEvents Button23 As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents CheckBox110 As CheckBox
    Friend WithEvents CheckBox109 As CheckBox
    Friend WithEvents CheckBox108 As CheckBox
    Friend WithEvents CheckBox107 As CheckBox
    Friend WithEvents CheckBox106 As CheckBox
    Friend WithEvents CheckBox105 As CheckBox
    Friend WithEvents CheckBox104 As CheckBox
    Friend WithEvents CheckBox103 As CheckBox
    Friend WithEvents CheckBox102 As CheckBox
    Friend WithEvents CheckBox101 As CheckBox
    Friend WithEvents CheckBox100 As CheckBox
    Friend WithEvents CheckBox99 As CheckBox
    Friend WithEvents CheckBox98 As CheckBox
    Friend WithEvents CheckBox97 As CheckBox
    Friend WithEvents CheckBox96 As CheckBox
    Friend WithEvents CheckBox95 As CheckBox
    Friend WithEvents CheckBox94 As CheckBox
    Friend WithEvents CheckBox93 As CheckBox
    Friend WithEvents CheckBox92 As CheckBox
    Friend WithEvents CheckBox91 As CheckBox
    Friend WithEvents CheckBox90 As CheckBox
    Friend WithEvents CheckBox89 As CheckBox
    Friend WithEvents CheckBox88 As CheckBox
    Friend WithEvents CheckBox87 As CheckBox
    Friend WithEvents CheckBox86 As CheckBox
    Friend WithEvents CheckBox85 As CheckBox
    Friend WithEvents CheckBox84 As CheckBox
    Friend WithEvents CheckBox83 As CheckBox
    Friend WithEvents CheckBox82 As CheckBox
    Friend WithEvents CheckBox81 As CheckBox
    Friend WithEvents CheckBox80 As CheckBox
    Friend WithEvents CheckBox79 As CheckBox
    Friend WithEvents CheckBox78 As CheckBox
    Friend WithEvents CheckBox77 As CheckBox
    Friend WithEvents CheckBox76 As CheckBox
    Friend WithEvents CheckBox75 As CheckBox
    Friend WithEvents CheckBox74 As CheckBox
    Friend WithEvents CheckBox73 As CheckBox
    Friend WithEvents CheckBox72 As CheckBox
    Friend WithEvents CheckBox71 As CheckBox
    Friend WithEvents CheckBox70 As CheckBox
    Friend WithEvents CheckBox69 As CheckBox
    Friend WithEvents CheckBox68 As CheckBox
    Friend WithEvents CheckBox67 As CheckBox
    Friend WithEvents CheckBox66 As CheckBox
    Friend WithEvents CheckBox65 As CheckBox
    Friend WithEvents CheckBox64 As CheckBox
    Friend WithEvents CheckBox63 As CheckBox
    Friend WithEvents CheckBox62 As CheckBox
    Friend WithEvents CheckBox61 As CheckBox
    Friend WithEvents CheckBox60 As CheckBox
    Friend WithEvents CheckBox59 As CheckBox
    Friend WithEvents CheckBox58 As CheckBox
    Friend WithEvents CheckBox57 As CheckBox
    Friend WithEvents CheckBox56 As CheckBox
    Friend WithEvents CheckBox55 As CheckBox
    Friend WithEvents CheckBox54 As CheckBox
    Friend WithEvents CheckBox53 As CheckBox
    Friend WithEvents CheckBox52 As CheckBox
    Friend WithEvents CheckBox51 As CheckBox
    Friend WithEvents CheckBox50 As CheckBox
    Friend WithEvents CheckBox49 As CheckBox
    Friend WithEvents CheckBox48 As CheckBox
    Friend WithEvents CheckBox47 As CheckBox
    Friend WithEvents CheckBox46 As CheckBox
    Friend WithEvents CheckBox45 As CheckBox
    Friend WithEvents CheckBox44 As CheckBox
    Friend WithEvents CheckBox43 As CheckBox
    Friend WithEvents CheckBox42 As CheckBox
    Friend WithEvents CheckBox41 As CheckBox
    Friend WithEvents CheckBox40 As CheckBox
    Friend WithEvents CheckBox39 As CheckBox
    Friend WithEvents CheckBox38 As CheckBox
    Friend WithEvents CheckBox37 As CheckBox
    Friend WithEvents CheckBox36 As CheckBox
    Friend WithEvents CheckBox35 As CheckBox
    Friend WithEvents CheckBox34 As CheckBox
    Friend WithEvents CheckBox33 As CheckBox
    Friend WithEvents CheckBox32 As CheckBox
    Friend WithEvents CheckBox31 As CheckBox
    Friend WithEvents CheckBox30 As CheckBox
    Friend WithEvents CheckBox29 As CheckBox
    Friend WithEvents CheckBox28 As CheckBox
    Friend WithEvents CheckBox27 As CheckBox
    Friend WithEvents CheckBox26 As CheckBox

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Table of 12 columns and 15 rows: spacing boxes in row 2 (columns 2-11), diameter boxes in column 0
    ''' (rows 4-14) and one box per diameter and spacing between them; below it the layer flags and OK.
    ''' </summary>
    Private Sub InitializeComponent()
        Me.ToolTip1 = New ToolTip()
        Me.TableLayoutPanel1 = New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 12, .RowCount = 15}
        Me.Label1 = New Label With {.AutoSize = True, .Anchor = AnchorStyles.Left}
        Me.Label2 = New Label With {.AutoSize = True, .Dock = DockStyle.Top, .Padding = New Padding(6)}
        Me.Label3 = New Label With {.AutoSize = True, .Anchor = AnchorStyles.Left}
        Me.Button2 = New Button With {.Text = "OK", .Dock = DockStyle.Bottom, .Height = 30}
        Me.GridReinfParams = New DataGridView With {.Dock = DockStyle.Bottom, .Height = 70, .AllowUserToAddRows = False, .RowHeadersVisible = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        Me.ColumnOptionAll = New DataGridViewCheckBoxColumn With {.Name = "ColumnOptionAll"}
        Me.ColumnOptionTop = New DataGridViewCheckBoxColumn With {.Name = "ColumnOptionTop"}
        Me.ColumnOptionBottom = New DataGridViewCheckBoxColumn With {.Name = "ColumnOptionBottom"}
        Me.ColumnOptionX = New DataGridViewCheckBoxColumn With {.Name = "ColumnOptionX"}
        Me.ColumnOptionY = New DataGridViewCheckBoxColumn With {.Name = "ColumnOptionY"}
        Me.ColumnOptionXTop = New DataGridViewCheckBoxColumn With {.Name = "ColumnOptionXTop"}
        Me.ColumnOptionXBottom = New DataGridViewCheckBoxColumn With {.Name = "ColumnOptionXBottom"}
        Me.ColumnOptionYTop = New DataGridViewCheckBoxColumn With {.Name = "ColumnOptionYTop"}
        Me.ColumnOptionYBottom = New DataGridViewCheckBoxColumn With {.Name = "ColumnOptionYBottom"}
        Me.GridReinfParams.Columns.AddRange(New DataGridViewColumn() {Me.ColumnOptionAll, Me.ColumnOptionTop, Me.ColumnOptionBottom, Me.ColumnOptionX, Me.ColumnOptionY, Me.ColumnOptionXTop, Me.ColumnOptionXBottom, Me.ColumnOptionYTop, Me.ColumnOptionYBottom})
        For i As Integer = 0 To 11
            Me.TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0! / 12))
        Next
        For i As Integer = 0 To 14
            Me.TableLayoutPanel1.RowStyles.Add(If(i < 4, New RowStyle(SizeType.AutoSize), New RowStyle(SizeType.Percent, 100.0! / 11)))
        Next
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 2, 1)
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 3)
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label3, 2)
        Dim n As Integer = 0
        For row As Integer = 2 To 14
            For col As Integer = 0 To 11
                If (row = 2 AndAlso col >= 2) OrElse (row >= 4 AndAlso col <> 1) Then
                    n += 1
                    Dim box As New CheckBox With {.Name = "CheckBox" & n, .Appearance = Appearance.Button, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .Margin = New Padding(1)}
                    GetType(frmHelp).GetProperty(box.Name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(Me, box)
                    Me.TableLayoutPanel1.Controls.Add(box, col, row)
                End If
            Next
        Next
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GridReinfParams)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label2)
        Me.ClientSize = New Size(760, 560)
        Me.Name = "frmHelp"
        Me.StartPosition = FormStartPosition.CenterParent
    End Sub
End Class
