' Keeps two list boxes of equal length in step: lbGeschosse holds numbered storey labels and lbZ
' holds storey heights measured from the tbEinspannH value. Heights come either from nodes
' selected in the AxisVM model (AfterSelection) or from text typed into tbAdd, and both paths go
' through CheckAddNode, which rejects any height within 0.01 of one already listed. Labels are
' always inserted and removed at index 0, so they stay numbered 01 to N while lbZ is sorted on its
' own. Each add or delete copies the count to AnzahlGeschosseErdbeben and calls Chart2Update.
Imports AxisVM

Partial Class ErsatzKraftMaske
    Inherits System.Windows.Forms.Form

    Private Sub lbGeschosse_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbGeschosse.SelectedIndexChanged
On Error GoTo ErrorHandler

        ' Both lists have the same length, so a selection is mirrored by index alone.
        lbZ.SelectedIndex = lbGeschosse.SelectedIndex
        Exit Sub
ErrorHandler:
        MsgBox("Error: " & Err.Number & vbNewLine & "Description: " & Err().Description & vbNewLine & "Error Line: " & Err().Erl & vbNewLine & Err().Source & vbNewLine & vbNewLine & System.Reflection.MethodBase.GetCurrentMethod().Name)
        Me.Close()
    End Sub

    Private Sub btnVonModell_Click(sender As Object, e As EventArgs) Handles btnVonModell.Click
        UserResult = eUserResult.eurSelect
        Me.Close()
    End Sub

    ''' <summary>
    ''' Takes an absolute height and subtracts tbEinspannH before comparing it with the stored
    ''' relative heights. For example, with nodeZ 6.005, a clamping value of 1 and a stored 5.0, the
    ''' gap is 0.005, which is below 0.01, so the function returns False.
    ''' </summary>
    Public Function CheckAddNode(nodeZ As Double) As Boolean
        Dim bres As Boolean = True
        i = 0
        While Not i = lbZ.Items.Count
            If Math.Abs(nodeZ - Convert.ToDouble(tbEinspannH.Value) - lbZ.Items(i)) < 0.01 Then
                bres = False
                Exit While
            End If

            i = i + 1
        End While
        ' The demo limit is checked even when the height is new, so a fourth storey is refused and
        ' the dialog is shown.
        If DemoVersion Then
            If lbGeschosse.Items.Count >= 3 Then
                bres = False
                FakeMsgBoxx.ResEnd = ResourceEnding
                FakeMsgBoxx.ShowDialog()
            End If

        End If


        Return bres
    End Function

    Public Sub AfterSelection()
On Error GoTo ErrorHandler

        Dim m_SelectedNodeIds As Array = Array.CreateInstance(GetType(Integer), LengthIdS, LowerBounds)
        Dim m_SelectedNodes As Array = Array.CreateInstance(GetType(Integer), LengthIdS, LowerBounds)
        '8.
        NNodes = AxisVMVariables.AxisNodes.GetSelectedNodes(m_SelectedNodeIds, m_SelectedNodes)
        '9.
        n = 1
        '10.
        While Not (n > NNodes)
            '11.
            AxisVMVariables.AxisNodes.set_Selected(n, ELongBoolean.lbFalse)
            ' Each node is deselected as it is read, and its absolute z is passed on because
            ' CheckAddNode subtracts the clamping value itself.
            Dim bres As Boolean = CheckAddNode(m_SelectedNodes(n).z)
            '25.
            If bres Then
                '26.
                lbGeschosse.Items.Insert(0, My.Resources.Resources.ResourceManager.GetString("Geschoss" & ResourceEnding) & " " & (lbGeschosse.Items.Count + 1).ToString("00"))
                '27.
                lbZ.Items.Add(m_SelectedNodes(n).z - tbEinspannH.Value)
                '28.
            End If
            '29.
            n = n + 1
            '30.
        End While
        '31.
        SortItems(lbZ)
        '32.
        AnzahlGeschosseErdbeben = lbGeschosse.Items.Count
        '33.
        Chart2Update()
        '34.
        AxisVMVariables.AxisNodes.SelectAll(ELongBoolean.lbFalse)

        Exit Sub
ErrorHandler:
        MsgBox("Error: " & Err.Number & vbNewLine & "Description: " & Err().Description & vbNewLine & "Error Line: " & Err().Erl & vbNewLine & Err().Source & vbNewLine & vbNewLine & System.Reflection.MethodBase.GetCurrentMethod().Name)
        Me.Close()
    End Sub

    Private Sub btnLoschen_Click(sender As Object, e As EventArgs) Handles btnLoschen.Click
On Error GoTo ErrorHandler

        If lbGeschosse.SelectedItems.Count = 0 Then Exit Sub
        DeletedItem = lbGeschosse.SelectedIndex
        lbZ.Items.RemoveAt(DeletedItem)
        ' The height at the selected index is removed, but the label at index 0 is removed. That
        ' label carries the highest number, so the labels left over still run without gaps.
        lbGeschosse.Items.RemoveAt(0)
        lbZ.ClearSelected()
        lbGeschosse.ClearSelected()
        If lbZ.Items.Count > 0 Then
            ' The selection stays at the same position when it can. For example, after deleting
            ' index 2 of 3 items, 2 items remain, so index 1 is selected.
            If DeletedItem < lbZ.Items.Count Then
                lbZ.SelectedIndex = DeletedItem
                lbGeschosse.SelectedIndex = DeletedItem
            Else
                lbZ.SelectedIndex = lbZ.Items.Count - 1
                lbGeschosse.SelectedIndex = lbZ.Items.Count - 1
            End If
        End If

        AnzahlGeschosseErdbeben = lbGeschosse.Items.Count
        Chart2Update()
        Exit Sub
ErrorHandler:
        MsgBox("Error: " & Err.Number & vbNewLine & "Description: " & Err().Description & vbNewLine & "Error Line: " & Err().Erl & vbNewLine & Err().Source & vbNewLine & vbNewLine & System.Reflection.MethodBase.GetCurrentMethod().Name)
        Me.Close()
    End Sub

    Private Sub btnAddieren_Click(sender As Object, e As EventArgs) Handles btnAddieren.Click
On Error GoTo ErrorHandler

        If Not tbAdd.Text = "" Then
            ' tbAdd.Text is converted here. Non-numeric text raises an error, which
            ' goes to the handler and closes the form.
            If CheckAddNode(CDbl(tbAdd.Text) + Convert.ToDouble(tbEinspannH.Value)) = False Then Exit Sub
            ' CheckAddNode received the typed value plus tbEinspannH and subtracts that amount
            ' again, so the typed relative height is what gets compared. The new label is numbered
            ' from the count before the insert, so 3 existing labels give "04".
            lbGeschosse.Items.Insert(0, My.Resources.Resources.ResourceManager.GetString("Geschoss" & ResourceEnding) & " " & (lbGeschosse.Items.Count + 1).ToString("00"))
            CheckPlusMinus = tbAdd.Text
            If Not CheckPlusMinus = "" Then
                CheckPlusMinus = CheckPlusMinus.Substring(0, 1)
                ' A leading "+" is cut off before conversion, so "+3.5" is stored as 3.5, while a
                ' "-" stays part of the number.
                If CheckPlusMinus = "-" Then
                    lbZ.Items.Add(CDbl(tbAdd.Text))
                Else
                    If CheckPlusMinus = "+" Then
                        lbZ.Items.Add(CDbl(tbAdd.Text.Substring(1, tbAdd.Text.Length - 1)))
                    Else
                        lbZ.Items.Add(CDbl(tbAdd.Text))
                    End If
                End If
                SortItems(lbZ)
            End If
        End If

        ' When tbAdd is empty, nothing is added, but the box is still cleared and the chart is
        ' redrawn.
        AnzahlGeschosseErdbeben = lbGeschosse.Items.Count

        SortItems(lbZ)
        tbAdd.Text = ""
        Chart2Update()
        Exit Sub
ErrorHandler:
        MsgBox("Error: " & Err.Number & vbNewLine & "Description: " & Err().Description & vbNewLine & "Error Line: " & Err().Erl & vbNewLine & Err().Source & vbNewLine & vbNewLine & System.Reflection.MethodBase.GetCurrentMethod().Name)
        Me.Close()

    End Sub
    Private Sub tbEinspannH_ValueChanged(sender As Object, e As EventArgs) Handles tbEinspannH.ValueChanged
On Error GoTo ErrorHandler

        i = 0
        While Not i = lbZ.Items.Count
            ' ESH still holds the previous clamping value here. Each relative height is shifted by
            ' old minus new, so height plus clamping value is unchanged. For example, a move from
            ' 1 to 1.5 turns 4.0 into 3.5.
            lbZ.Items(i) = CDbl(lbZ.Items(i)) + (ESH - Convert.ToDouble(tbEinspannH.Value))
            i = i + 1
        End While
        Chart2Update()
        ' ESH is updated only after the loop, because the loop needs the old value to compute the
        ' shift.
        ESH = Convert.ToDouble(tbEinspannH.Value)
        Exit Sub
ErrorHandler:
        MsgBox("Error: " & Err.Number & vbNewLine & "Description: " & Err().Description & vbNewLine & "Error Line: " & Err().Erl & vbNewLine & Err().Source & vbNewLine & vbNewLine & System.Reflection.MethodBase.GetCurrentMethod().Name)
        Me.Close()
    End Sub

End Class
