' Shows a TableLayoutPanel grid of checkboxes and a small DataGridView of option flags. Row 2
' holds the column header boxes, column 0 holds the row header boxes, and every header's Text is a
' number. Clicking a header checks or clears its whole row or column. Clicking a data cell
' recolors it and keeps both of its headers in line with whether the row or column is uniform. The
' AutoCheck field is the shared state that stops a header set by code from spreading back across
' its row or column. Button2 turns each checked data cell into a pair of keys, then adds or
' updates rows in the calling frmMain grid and closes the form.
Imports System.Drawing
Partial Public Class frmHelp
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBox129 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox128 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox127 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox126 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox125 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox124 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox123 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox122 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox121 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button2 As System.Windows.Forms.Button
    ''' <summary>
    ''' This form's own option grid. Button2_Click reads new-row values from its last row and update
    ''' values from its row 0, while CellContentClick keeps its grouped options in step.
    ''' </summary>
    Friend WithEvents GridReinfParams As System.Windows.Forms.DataGridView
    Friend WithEvents ColumnOptionAll As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColumnOptionTop As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColumnOptionBottom As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColumnOptionX As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColumnOptionY As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColumnOptionXTop As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColumnOptionXBottom As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColumnOptionYTop As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColumnOptionYBottom As System.Windows.Forms.DataGridViewCheckBoxColumn

    ''' <summary>
    ''' Must be set before Button2 is clicked, because Button2_Click calls its ReinfExists and
    ''' writes into its GridReinfParams. That grid needs columns named like the option columns of
    ''' this form's grid.
    ''' </summary>
    Public myCaller As frmMain

    Private Sub Buttons_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim myButton As Button = CType(sender, Button)
    End Sub

    ''' <summary>
    ''' Walks every column of row RI and sets each checkbox found there, skipping empty cells and
    ''' other controls. Each box that actually flips raises CheckBoxes_CheckedChanged, so it
    ''' recolors and re-syncs its column header. Boxes already in the requested state raise nothing.
    ''' </summary>
    Public Sub SelectEntireRow(RI As Integer, cellchecked As Boolean)
        Dim i As Integer
        For i = 0 To TableLayoutPanel1.ColumnCount - 1
            Dim myControl As Control = TableLayoutPanel1.GetControlFromPosition(i, RI)
            If TypeOf (myControl) Is CheckBox Then
                Dim mycheckbox As CheckBox = DirectCast(myControl, CheckBox)
                mycheckbox.Checked = cellchecked
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same as SelectEntireRow, but walks every row of column CI, so flipped boxes re-sync their
    ''' row headers.
    ''' </summary>
    Public Sub SelectEntireColumn(CI As Integer, cellchecked As Boolean)
        Dim i As Integer
        For i = 0 To TableLayoutPanel1.RowCount - 1
            Dim myControl As Control = TableLayoutPanel1.GetControlFromPosition(CI, i)
            If TypeOf (myControl) Is CheckBox Then
                Dim mycheckbox As CheckBox = DirectCast(myControl, CheckBox)
                mycheckbox.Checked = cellchecked

            End If
        Next
    End Sub

    ''' <summary>
    ''' Gates header propagation in CheckBoxes_CheckedChanged and starts False as a Boolean field
    ''' default. The shown code sets it True at the end of both CheckifEntire functions and after
    ''' each header write by code. It is set False around those writes so a header changed by code
    ''' does not run SelectEntireRow or SelectEntireColumn again.
    ''' </summary>
    Private AutoCheck As Boolean

    Private Sub CheckBoxes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
           CheckBox121.CheckedChanged, CheckBox122.CheckedChanged, CheckBox123.CheckedChanged, CheckBox124.CheckedChanged, CheckBox125.CheckedChanged, CheckBox126.CheckedChanged, CheckBox127.CheckedChanged, CheckBox128.CheckedChanged, CheckBox129.CheckedChanged, _
           CheckBox110.CheckedChanged, CheckBox111.CheckedChanged, CheckBox112.CheckedChanged, CheckBox113.CheckedChanged, CheckBox114.CheckedChanged, CheckBox115.CheckedChanged, CheckBox116.CheckedChanged, CheckBox117.CheckedChanged, CheckBox118.CheckedChanged, CheckBox119.CheckedChanged, CheckBox120.CheckedChanged, _
            CheckBox100.CheckedChanged, CheckBox101.CheckedChanged, CheckBox102.CheckedChanged, CheckBox103.CheckedChanged, CheckBox104.CheckedChanged, CheckBox105.CheckedChanged, CheckBox106.CheckedChanged, CheckBox107.CheckedChanged, CheckBox108.CheckedChanged, CheckBox109.CheckedChanged, _
            CheckBox93.CheckedChanged, CheckBox94.CheckedChanged, CheckBox95.CheckedChanged, CheckBox96.CheckedChanged, CheckBox97.CheckedChanged, CheckBox98.CheckedChanged, CheckBox99.CheckedChanged, _
            CheckBox88.CheckedChanged, CheckBox89.CheckedChanged, CheckBox90.CheckedChanged, CheckBox91.CheckedChanged, CheckBox92.CheckedChanged, _
            CheckBox83.CheckedChanged, CheckBox84.CheckedChanged, CheckBox85.CheckedChanged, CheckBox86.CheckedChanged, CheckBox87.CheckedChanged, _
            CheckBox77.CheckedChanged, CheckBox78.CheckedChanged, CheckBox79.CheckedChanged, CheckBox80.CheckedChanged, CheckBox81.CheckedChanged, CheckBox82.CheckedChanged, _
            CheckBox71.CheckedChanged, CheckBox72.CheckedChanged, CheckBox73.CheckedChanged, CheckBox74.CheckedChanged, CheckBox75.CheckedChanged, CheckBox76.CheckedChanged, _
            CheckBox66.CheckedChanged, CheckBox67.CheckedChanged, CheckBox68.CheckedChanged, CheckBox69.CheckedChanged, CheckBox70.CheckedChanged, _
            CheckBox60.CheckedChanged, CheckBox61.CheckedChanged, CheckBox62.CheckedChanged, CheckBox63.CheckedChanged, CheckBox64.CheckedChanged, CheckBox65.CheckedChanged, _
            CheckBox55.CheckedChanged, CheckBox56.CheckedChanged, CheckBox57.CheckedChanged, CheckBox58.CheckedChanged, CheckBox59.CheckedChanged, _
            CheckBox49.CheckedChanged, CheckBox50.CheckedChanged, CheckBox51.CheckedChanged, CheckBox52.CheckedChanged, CheckBox53.CheckedChanged, CheckBox54.CheckedChanged, _
            CheckBox44.CheckedChanged, CheckBox45.CheckedChanged, CheckBox46.CheckedChanged, CheckBox47.CheckedChanged, CheckBox48.CheckedChanged, _
            CheckBox38.CheckedChanged, CheckBox39.CheckedChanged, CheckBox40.CheckedChanged, CheckBox41.CheckedChanged, CheckBox42.CheckedChanged, CheckBox43.CheckedChanged, _
            CheckBox33.CheckedChanged, CheckBox34.CheckedChanged, CheckBox35.CheckedChanged, CheckBox36.CheckedChanged, CheckBox37.CheckedChanged, _
             CheckBox27.CheckedChanged, CheckBox28.CheckedChanged, CheckBox29.CheckedChanged, CheckBox30.CheckedChanged, CheckBox31.CheckedChanged, CheckBox32.CheckedChanged, _
         CheckBox22.CheckedChanged, CheckBox23.CheckedChanged, CheckBox24.CheckedChanged, CheckBox25.CheckedChanged, CheckBox26.CheckedChanged, _
         CheckBox16.CheckedChanged, CheckBox17.CheckedChanged, CheckBox18.CheckedChanged, CheckBox19.CheckedChanged, CheckBox20.CheckedChanged, CheckBox21.CheckedChanged, _
         CheckBox5.CheckedChanged, CheckBox6.CheckedChanged, CheckBox7.CheckedChanged, CheckBox8.CheckedChanged, CheckBox9.CheckedChanged, CheckBox10.CheckedChanged, _
         CheckBox14.CheckedChanged, CheckBox15.CheckedChanged, CheckBox12.CheckedChanged, CheckBox13.CheckedChanged, CheckBox11.CheckedChanged, CheckBox4.CheckedChanged, CheckBox1.CheckedChanged, CheckBox2.CheckedChanged, CheckBox3.CheckedChanged, CheckBox130.CheckedChanged, CheckBox131.CheckedChanged

        ' The box's cell in TableLayoutPanel1 decides its role: row 2 is the column header row,
        ' column 0 is the row header column, and every other position is a data cell.
        Dim myCheckBox As CheckBox = CType(sender, CheckBox)
        Dim myrow As Integer = TableLayoutPanel1.GetRow(myCheckBox)
        Dim mycolumn As Integer = TableLayoutPanel1.GetColumn(myCheckBox)

        ' Example: checking the box at column 4, row 2 checks all of column 4, and the box at
        ' column 0, row 7 checks all of row 7. The box at column 0, row 2 does both, and the row
        ' and column headers it sets then spread the change through their own events.
        If AutoCheck Then
            If myrow = 2 Then SelectEntireColumn(mycolumn, myCheckBox.Checked)
            If mycolumn = 0 Then SelectEntireRow(myrow, myCheckBox.Checked)
        End If
        ' Checked boxes of either kind turn IndianRed. When unchecked, headers return to the
        ' system control color and data cells go LightGray.
        If myCheckBox.Checked Then
            myCheckBox.BackColor = Color.IndianRed
        Else
            If myrow = 2 Or mycolumn = 0 Then myCheckBox.BackColor = SystemColors.Control Else myCheckBox.BackColor = Color.LightGray
        End If
        ' Only data cells enter this block. Headers changed by code skip it, which is what ends
        ' the chain of nested events.
        If myrow <> 2 And mycolumn <> 0 Then
            ' when single checkbox is checked, check if entire row or column is same
            If myCheckBox.Checked Then
                ' Example: checking the last unchecked box of row 5 makes every box from column 2
                ' onward match. The row header at column 0, row 5 is then checked with AutoCheck
                ' off, so the rest of the row is not touched again.
                If CheckifEntireRowisSame(myrow, mycolumn) Then
                    ' A checkbox must sit at column 0 of this row, otherwise the cast or the
                    ' assignment below fails.
                    Dim dummycheckbox = CType(TableLayoutPanel1.GetControlFromPosition(0, myrow), CheckBox)
                    AutoCheck = False
                    dummycheckbox.Checked = myCheckBox.Checked
                    AutoCheck = True
                End If
                ' Same check down the column; a checkbox must sit at row 2 of this column to act
                ' as its header.
                If CheckifEntireColumnisSame(myrow, mycolumn) Then
                    Dim dummycheckbox = CType(TableLayoutPanel1.GetControlFromPosition(mycolumn, 2), CheckBox)
                    AutoCheck = False
                    dummycheckbox.Checked = myCheckBox.Checked
                    AutoCheck = True
                End If
            Else
                ' else automatically uncheck the headers
                Dim dummycheckbox = CType(TableLayoutPanel1.GetControlFromPosition(mycolumn, 2), CheckBox)
                ' Clearing a data cell means neither its row nor its column can still be fully
                ' checked, so both headers are cleared. With AutoCheck off, those header events
                ' only recolor the headers and leave the other cells of the row and column as they
                ' are.
                AutoCheck = False
                dummycheckbox.Checked = myCheckBox.Checked

                Dim dummycheckbox2 = CType(TableLayoutPanel1.GetControlFromPosition(0, myrow), CheckBox)
                AutoCheck = False
                dummycheckbox2.Checked = myCheckBox.Checked
                ' Turned back on only after both headers are written, so neither header write
                ' spreads.
                AutoCheck = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Compares each checkbox from column 2 to the last column of myrow with the box at mycolumn,
    ''' and returns False at the first mismatch or True when none is found. Columns 0 and 1 never
    ''' affect the result. Reading Checked raises no events, and AutoCheck is left True on both
    ''' return paths.
    ''' </summary>
    Public Function CheckifEntireRowisSame(myrow As Integer, mycolumn As Integer) As Boolean
        AutoCheck = False
        Dim mycheckbox = CType(TableLayoutPanel1.GetControlFromPosition(mycolumn, myrow), CheckBox)
        Dim i As Integer
        For i = 2 To TableLayoutPanel1.ColumnCount - 1
            Dim myControl As Control = TableLayoutPanel1.GetControlFromPosition(i, myrow)
            If TypeOf (myControl) Is CheckBox Then
                Dim allCheckBoxes As CheckBox = DirectCast(myControl, CheckBox)
                If Not allCheckBoxes.Checked = mycheckbox.Checked Then
                    AutoCheck = True
                    Return False
                End If
            End If
        Next
        AutoCheck = True
        Return True
    End Function

    ''' <summary>
    ''' Compares each checkbox from row 3 down in mycolumn with the box at myrow and returns False
    ''' at the first mismatch. Rows 0 to 2, including the header row, are left out. AutoCheck is
    ''' True again on both return paths.
    ''' </summary>
    Public Function CheckifEntireColumnisSame(myrow As Integer, mycolumn As Integer) As Boolean
        AutoCheck = False
        Dim mycheckbox = CType(TableLayoutPanel1.GetControlFromPosition(mycolumn, myrow), CheckBox)
        Dim i As Integer
        For i = 3 To TableLayoutPanel1.RowCount - 1
            Dim myControl As Control = TableLayoutPanel1.GetControlFromPosition(mycolumn, i)
            If TypeOf (myControl) Is CheckBox Then
                Dim allCheckBoxes As CheckBox = DirectCast(myControl, CheckBox)

                If Not allCheckBoxes.Checked = mycheckbox.Checked Then
                    AutoCheck = True
                    Return False
                End If
            End If
        Next
        AutoCheck = True
        Return True

    End Function


    ''' <summary>
    ''' Handles only checked data cells, meaning row above 2 and column above 1. Each cell's keys
    ''' are its row header Text and column header Text passed through CInt, so both must be numeric
    ''' text or the call throws. The code treats a ReinfExists result of -1 as "add a new row" and
    ''' any other value as the caller row index to update.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Controls are visited in collection order, so new rows are appended to the caller grid in
        ' that order.
        For Each _control As Control In TableLayoutPanel1.Controls
            If TypeOf _control Is CheckBox Then
                Dim myCheckbox = DirectCast(_control, CheckBox)
                If myCheckbox.Checked Then
                    Dim row As Integer = TableLayoutPanel1.GetRow(myCheckbox)
                    Dim column As Integer = TableLayoutPanel1.GetColumn(myCheckbox)

                    If row > 2 And column > 1 Then
                        Dim ReinfExists = myCaller.ReinfExists(CInt(TableLayoutPanel1.GetControlFromPosition(0, row).Text), CInt(TableLayoutPanel1.GetControlFromPosition(column, 2).Text))
                        If ReinfExists = -1 Then
                            ' add the row
                            myCaller.GridReinfParams.Rows.Add(1)
                            ' Rows.Add(1) appends one row, so RowCount - 1 addresses it in the
                            ' writes below. The two key cells receive the header texts as strings,
                            ' not the parsed integers.
                            myCaller.GridReinfParams.BeginEdit(False)
                            myCaller.GridReinfParams.Item(0, myCaller.GridReinfParams.RowCount - 1).Value = TableLayoutPanel1.GetControlFromPosition(0, row).Text
                            myCaller.GridReinfParams.Item(1, myCaller.GridReinfParams.RowCount - 1).Value = TableLayoutPanel1.GetControlFromPosition(column, 2).Text

                            ' Each option column is copied from the last row of this form's grid
                            ' into the new caller row. Columns are looked up by name in each grid,
                            ' so their positions may differ between the two.
                            Dim cellAll = CType(myCaller.GridReinfParams.Item(myCaller.GridReinfParams.Columns("ColumnOptionAll").Index, myCaller.GridReinfParams.RowCount - 1), DataGridViewCheckBoxCell)
                            cellAll.Value = Me.GridReinfParams.Item(GridReinfParams.Columns("ColumnOptionAll").Index, GridReinfParams.RowCount - 1).Value
                            Dim cellTop = CType(myCaller.GridReinfParams.Item(myCaller.GridReinfParams.Columns("ColumnOptionTop").Index, myCaller.GridReinfParams.RowCount - 1), DataGridViewCheckBoxCell)
                            cellTop.Value = Me.GridReinfParams.Item(GridReinfParams.Columns("ColumnOptionTop").Index, GridReinfParams.RowCount - 1).Value
                            Dim cellBottom = CType(myCaller.GridReinfParams.Item(myCaller.GridReinfParams.Columns("ColumnOptionBottom").Index, myCaller.GridReinfParams.RowCount - 1), DataGridViewCheckBoxCell)
                            cellBottom.Value = Me.GridReinfParams.Item(GridReinfParams.Columns("ColumnOptionBottom").Index, GridReinfParams.RowCount - 1).Value
                            Dim cellx = CType(myCaller.GridReinfParams.Item(myCaller.GridReinfParams.Columns("ColumnOptionX").Index, myCaller.GridReinfParams.RowCount - 1), DataGridViewCheckBoxCell)
                            cellx.Value = Me.GridReinfParams.Item(GridReinfParams.Columns("ColumnOptionX").Index, GridReinfParams.RowCount - 1).Value
                            Dim celly = CType(myCaller.GridReinfParams.Item(myCaller.GridReinfParams.Columns("ColumnOptionY").Index, myCaller.GridReinfParams.RowCount - 1), DataGridViewCheckBoxCell)
                            celly.Value = Me.GridReinfParams.Item(GridReinfParams.Columns("ColumnOptionY").Index, GridReinfParams.RowCount - 1).Value
                            Dim cellXTop = CType(myCaller.GridReinfParams.Item(myCaller.GridReinfParams.Columns("ColumnOptionXTop").Index, myCaller.GridReinfParams.RowCount - 1), DataGridViewCheckBoxCell)
                            cellXTop.Value = Me.GridReinfParams.Item(GridReinfParams.Columns("ColumnOptionXTop").Index, GridReinfParams.RowCount - 1).Value
                            Dim cellXbottom = CType(myCaller.GridReinfParams.Item(myCaller.GridReinfParams.Columns("ColumnOptionXBottom").Index, myCaller.GridReinfParams.RowCount - 1), DataGridViewCheckBoxCell)
                            cellXbottom.Value = Me.GridReinfParams.Item(GridReinfParams.Columns("ColumnOptionXBottom").Index, GridReinfParams.RowCount - 1).Value
                            Dim cellYTop = CType(myCaller.GridReinfParams.Item(myCaller.GridReinfParams.Columns("ColumnOptionYTop").Index, myCaller.GridReinfParams.RowCount - 1), DataGridViewCheckBoxCell)
                            cellYTop.Value = Me.GridReinfParams.Item(GridReinfParams.Columns("ColumnOptionYTop").Index, GridReinfParams.RowCount - 1).Value
                            Dim cellYbottom = CType(myCaller.GridReinfParams.Item(myCaller.GridReinfParams.Columns("ColumnOptionYBottom").Index, myCaller.GridReinfParams.RowCount - 1), DataGridViewCheckBoxCell)
                            cellYbottom.Value = Me.GridReinfParams.Item(GridReinfParams.Columns("ColumnOptionYBottom").Index, GridReinfParams.RowCount - 1).Value

                            ' Moving the current cell to the new row and calling EndEdit closes
                            ' the edit opened by BeginEdit above before the next cell is handled.
                            myCaller.GridReinfParams.CurrentCell = myCaller.GridReinfParams.Item(0, myCaller.GridReinfParams.RowCount - 1)
                            myCaller.GridReinfParams.EndEdit()
                        Else
                            ' modify the row
                            For Each col As DataGridViewColumn In Me.GridReinfParams.Columns
                                ' Only options that are True in row 0 of this form's grid are
                                ' written. An existing caller row can therefore gain options here
                                ' but never loses one it already has.
                                If GridReinfParams.Item(col.Index, 0).Value = True Then
                                    ' The target column is matched by Name in the caller grid, and
                                    ' the ReinfExists result serves as the caller row index.
                                    Dim cell = CType(myCaller.GridReinfParams.Item(myCaller.GridReinfParams.Columns(col.Name).Index, ReinfExists), DataGridViewCheckBoxCell)
                                    cell.Value = GridReinfParams.Item(col.Index, 0).Value
                                End If
                            Next
                        End If
                    End If
                End If
            End If
        Next
        ' The caller's current cell moves to its first displayed cell, when one exists, and
        ' EndEdit commits any remaining edit before this form closes.
        If myCaller.GridReinfParams.FirstDisplayedCell IsNot Nothing Then myCaller.GridReinfParams.CurrentCell = myCaller.GridReinfParams.FirstDisplayedCell
        myCaller.GridReinfParams.EndEdit()
        Close()

    End Sub

    Private Sub frmHelp_Load(sender As Object, e As EventArgs)

    End Sub

    Private Sub GridReinfParams_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridReinfParams.CellContentClick
        ' when grouped by X and Y is clicked, the subgroup Xtop, Xbottom amd Ytop, Ybottom become checked
        ' and vice versa depending if horizontal or vertical reinf
        If GridReinfParams.IsHandleCreated And e.RowIndex <> -1 Then
            ' A clicked checkbox cell has not yet put its new state into Value, so CommitEdit runs
            ' first to let the reads below see it. Rows with index -1, the column header row, were
            ' skipped just above.
            GridReinfParams.CommitEdit(DataGridViewDataErrorContexts.Commit)
            ' X and Y copy their value into their two sub-options, and Top and Bottom copy theirs
            ' into the X and Y sub-option of that side. ColumnOptionAll is linked to nothing here.
            ' Example: unchecking ColumnOptionTop clears ColumnOptionXTop and ColumnOptionYTop in
            ' the same row.
            If e.ColumnIndex = GridReinfParams.Columns("ColumnOptionX").Index Then
                GridReinfParams.Rows(e.RowIndex).Cells("ColumnOptionXTop").Value = GridReinfParams.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
                GridReinfParams.Rows(e.RowIndex).Cells("ColumnOptionXBottom").Value = GridReinfParams.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            End If
            If e.ColumnIndex = GridReinfParams.Columns("ColumnOptionY").Index Then
                GridReinfParams.Rows(e.RowIndex).Cells("ColumnOptionYTop").Value = GridReinfParams.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
                GridReinfParams.Rows(e.RowIndex).Cells("ColumnOptionYBottom").Value = GridReinfParams.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            End If
            If e.ColumnIndex = GridReinfParams.Columns("ColumnOptionTop").Index Then
                GridReinfParams.Rows(e.RowIndex).Cells("ColumnOptionXTop").Value = GridReinfParams.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
                GridReinfParams.Rows(e.RowIndex).Cells("ColumnOptionYTop").Value = GridReinfParams.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            End If
            If e.ColumnIndex = GridReinfParams.Columns("ColumnOptionBottom").Index Then
                GridReinfParams.Rows(e.RowIndex).Cells("ColumnOptionXBottom").Value = GridReinfParams.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
                GridReinfParams.Rows(e.RowIndex).Cells("ColumnOptionYBottom").Value = GridReinfParams.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            End If
        End If

    End Sub

End Class
