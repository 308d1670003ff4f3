' Maps imported load cases onto the open AxisVM model's load cases and groups in the dgLoads grid.
' On OK, it reshapes the imported line loads and writes panel, line and point loads into the
' model. LoadLoadCasesPanel fills the grid from LoadCasesOrganization and from the model's case
' and group lists. btnOK_Click filters XMlLoads.LineLoads, reshapes them through the splitting and
' grouping functions chosen by the radio buttons, hands all loads to the Set… methods and then
' rewrites the load panel polygons through ReApplyAllLoads. The grouping functions empty the list
' they are given and return a new one, so their result has to replace XMlLoads.LineLoads.
Imports AxisVM
Imports System.Text
Imports System.Runtime.InteropServices
Imports System.Xml.Serialization
Imports System.Reflection
Imports Newtonsoft.Json
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills dgLoads with one row per LoadCasesOrganization entry and preselects, for each row,
    ''' either a matching model load case or a new load case with a unique name. ChangeFromCode
    ''' stays True until the end, so any handler reading it can tell these edits from the user's.
    ''' </summary>
    Public Sub LoadLoadCasesPanel()

        ChangeFromCode = True

        Dim j As Integer
        Dim k As Integer

        Dim clImportLC As DataGridViewComboBoxColumn
        clImportLC = DirectCast(dgLoads.Columns("clLoadCase"), DataGridViewComboBoxColumn)

        Dim clLoadgroup As DataGridViewComboBoxColumn
        clLoadgroup = DirectCast(dgLoads.Columns("clLoadgroup"), DataGridViewComboBoxColumn)

        ' Rows are added in LoadCasesOrganization order, so grid row j and
        ' LoadCasesOrganization(j) describe the same imported case; the loop below relies on this
        ' when it writes back through index j.
        For j = 0 To LoadCasesOrganization.Count - 1
            k = dgLoads.Rows.Add()
            dgLoads.Rows(k).Cells("clImport").Value = LoadCasesOrganization(j).ImportedLoadCase
        Next

        ' The group list is built as item 0 the "independent" entry, then the model's groups in
        ' AxisVM's 1-based order, then the "do not import" entry last, so a model group's combo
        ' index equals its AxisVM index.
        clLoadgroup.Items.Add(My.Resources.ResourceManager.GetString("str_unabhangig" & ResourceEnding))

        For j = 1 To AxLoadGroups.Count
            clLoadgroup.Items.Add(AxLoadGroups.Item(j).Name)
        Next

        clLoadgroup.Items.Add(My.Resources.ResourceManager.GetString("str_nichtimportieren" & ResourceEnding))

        ' Load cases use the same layout: item 0 is "new load case" and items 1 to Count are the
        ' model's cases, so IndexOf on a name gives the AxisVM load case index passed to
        ' get_LoadCaseType below.
        clImportLC.Items.Add(My.Resources.ResourceManager.GetString("str_neuerlastfall" & ResourceEnding))
        For j = 1 To AxLoadCases.Count
            clImportLC.Items.Add(AxLoadCases.get_Name(j))
        Next
        clImportLC.Items.Add(My.Resources.ResourceManager.GetString("str_nichtimportieren" & ResourceEnding))

        For j = 0 To dgLoads.Rows.Count - 1
            ' A row keeps an existing model case only when its imported name is found past item 0
            ' and that case is of standard type. IndexOf compares names exactly, letter case
            ' included. Every other row falls to the else branch and gets a new case.
            If ((clImportLC.Items.IndexOf(dgLoads.Rows(j).Cells("clImport").Value) > 0) And ((AxLoadCases.get_LoadCaseType(clImportLC.Items.IndexOf(dgLoads.Rows(j).Cells("clImport").Value)) = ELoadCaseType.lctStandard))) Then
                dgLoads.Rows(j).Cells("clLoadCase").Value = clImportLC.Items(clImportLC.Items.IndexOf(dgLoads.Rows(j).Cells("clImport").Value))
                ' Locked as the case's combo locks them (the grid raises no event for it here under Mono).
                dgLoads.Rows(j).Cells("clLoadgroup").ReadOnly = True : dgLoads.Rows(j).Cells("clNewName").ReadOnly = True
                ' UpdateCellValue makes the grid redraw the case cell with the value just
                ' assigned, before the edit round trip below.
                dgLoads.UpdateCellValue(dgLoads.Columns("clLoadCase").Index, j)

                ' After its value is set, the cell is put into and taken out of edit mode twice,
                ' so the grid's edit events run for a value that was set from code.
                dgLoads.CurrentCell = dgLoads("clLoadCase", j)
                dgLoads.BeginEdit(True)
                dgLoads.EndEdit()

                dgLoads.CurrentCell = dgLoads("clLoadCase", j)
                dgLoads.BeginEdit(True)
                dgLoads.EndEdit()
            Else
                ' New-case rows take item 0 of both combos, which is a new load case in no group,
                ' and a new name derived from the imported name.
                dgLoads.Rows(j).Cells("clLoadCase").Value = clImportLC.Items(0)
                dgLoads.Rows(j).Cells("clLoadgroup").Value = clLoadgroup.Items(0)
                Dim LoadcaseNewName As String
                LoadcaseNewName = dgLoads.Rows(j).Cells("clImport").Value
                ' The imported name gets a numeric suffix until no model case has it, compared
                ' without regard to letter case. If "Wind" and "Wind 1" exist, the loop tries
                ' "Wind 1" and settles on "Wind 2". The suffix is always added to the original
                ' name and never stacked.
                Dim i As Integer = 1
                While LoadNameExistsinAxisVMLoadCases(LoadcaseNewName)
                    LoadcaseNewName = dgLoads.Rows(j).Cells("clImport").Value & " " & CStr(i)
                    i += 1
                End While
                dgLoads.Rows(j).Cells("clNewName").Value = LoadcaseNewName
                ' The assignment that the cell events make from these values, also where the grid raises none for
                ' its read-only cells (Mono).
                LoadCasesOrganization(j).LoadCaseinModel = 0 : LoadCasesOrganization(j).LoadGroupinModel = 0 : LoadCasesOrganization(j).NewName = LoadcaseNewName

                dgLoads.UpdateCellValue(dgLoads.Columns("clLoadCase").Index, j)

                dgLoads.CurrentCell = dgLoads("clLoadCase", j)
                dgLoads.BeginEdit(True)
                dgLoads.EndEdit()

                dgLoads.CurrentCell = dgLoads("clLoadCase", j)
                dgLoads.BeginEdit(True)
                dgLoads.EndEdit()

                ' The group and name cells go through the same double edit-mode round trip as the
                ' case cell.
                dgLoads.UpdateCellValue(dgLoads.Columns("clLoadgroup").Index, j)

                dgLoads.CurrentCell = dgLoads("clLoadgroup", j)
                dgLoads.BeginEdit(True)
                dgLoads.EndEdit()

                dgLoads.CurrentCell = dgLoads("clLoadgroup", j)
                dgLoads.BeginEdit(True)
                dgLoads.EndEdit()

                dgLoads.CurrentCell = dgLoads("clNewName", j)
                dgLoads.BeginEdit(True)
                dgLoads.EndEdit()

                dgLoads.CurrentCell = dgLoads("clNewName", j)
                dgLoads.BeginEdit(True)
                dgLoads.EndEdit()

                dgLoads.CurrentCell = Nothing
            End If
        Next

        dgLoads.Refresh()

        dgLoads.CurrentCell = Nothing
        ChangeFromCode = False
    End Sub

    ''' <summary>
    ''' Returns True when any model load case has LCname, ignoring letter case. The loop checks all
    ''' cases from index 1 without stopping early, and a model with no load cases gives False.
    ''' </summary>
    Function LoadNameExistsinAxisVMLoadCases(ByVal LCname As String) As Boolean
        LoadNameExistsinAxisVMLoadCases = False
        For j = 1 To AxLoadCases.Count
            If StrComp(AxLoadCases.get_Name(j), LCname, CompareMethod.Text) = 0 Then
                LoadNameExistsinAxisVMLoadCases = True
            End If
        Next j
    End Function

    ''' <summary>
    ''' Applies the import: minimizes AxisVM, saves an undo point, reshapes the line loads, writes
    ''' all loads into the model and restores the window. The numbered labels let the handler report
    ''' the last label reached through Err.Erl. UserResult becomes eurOK only on the success path.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        On Error GoTo Hell

        ' The AxisVM main window stays minimized while the loads are written and is maximized
        ' again only after ReApplyAllLoads has finished without error.
        AxApp.MainFormWindowState = EWindowState.wsMinimized
1:      AxModel.SaveUndo(My.Resources.ResourceManager.GetString("str_importiertelastenloschen" & ResourceEnding))
2:      LoadPanelsIDs = New List(Of Integer)
3:      Me.Cursor = Cursors.WaitCursor

        ' Line loads failing IsValid or IsLengthValid are dropped before any reshaping. The
        ' branches below choose the reshaping from three radio groups: total length with total or
        ' positive/negative goes through the grouping functions, and mesh size goes through
        ' CalculateMedianofLines, with a positive/negative split first when that option is chosen.
        ' The user-defined option and any other combination pass the filtered list on unchanged.
        XMlLoads.LineLoads = XMlLoads.LineLoads.Where(Function(x) x.IsValid() = True And x.IsLengthValid = True).ToList() '// Filtering wrong lines and null length

4:      If rbDurchschnitt.Checked And rbTotalLenght.Checked And rbTotal.Checked Then
            '// total average

5:          XMlLoads.LineLoads = GroupLinesinTotalLenghtTotal(XMlLoads.LineLoads)
6:
        ElseIf rbDurchschnitt.Checked And rbTotalLenght.Checked And rbPosNeg.Checked Then
            '// only PosNeg force direction and total average

7:          XMlLoads.LineLoads = SplitLinesPosNeg(XMlLoads.LineLoads)
8:          XMlLoads.LineLoads = GroupLinesinTotalLenghtPosNeg(XMlLoads.LineLoads)
9:
        ElseIf rbDurchschnitt.Checked And rbMeshSize.Checked And rbTotal.Checked Then
            '// mesh size based total
10:         CalculateMedianofLines()
11:
        ElseIf rbDurchschnitt.Checked And rbMeshSize.Checked And rbPosNeg.Checked Then
            '// mesh size based pos neg

12:         XMlLoads.LineLoads = SplitLinesPosNeg(XMlLoads.LineLoads)
13:         CalculateMedianofLines()
14:
        ElseIf rbDurchschnitt.Checked And rbUserDef.Checked And rbTotal.Checked Then
15:
16:
        End If

17:     SetLoadPanels(XMlLoads.LoadPanel)
18:     SetLineLoads(XMlLoads.LineLoads)
19:     SetPointLoads(XMlLoads.PointLoads)


        ' Called after the Set… calls, so the rewrite covers the model's loads as they stand after
        ' the import.
        ReApplyAllLoads()

        AxApp.MainFormWindowState = EWindowState.wsMaximized

20:     Me.Cursor = Cursors.Default
21:     MsgBox(My.Resources.ResourceManager.GetString("str_done" & ResourceEnding))
        UserResult = EUserResult.eurOK
        Exit Sub

' Reports the error number, description, last numbered label, source and method name. None of the
' steps after the failing line run, and UserResult is not set.
Hell:
        MsgBox("Error: " & Err.Number & vbCrLf _
         & "Description: " & Err().Description & vbCrLf _
         & "Error Line: " & Err.Erl() & vbCrLf _
         & Err.Source & vbCrLf & vbCrLf _
         & System.Reflection.MethodInfo.GetCurrentMethod().Name)
    End Sub

    ''' <summary>
    ''' For each model load whose type is a load-panel polyline or polygon area, reads its polygon
    ''' with GetPoly and writes the same lines back with SetPoly. Other load types are skipped.
    ''' AxisVM load indices start at 1, hence the loop from 1 to Count.
    ''' </summary>
    Sub ReApplyAllLoads()

        On Error GoTo Hell
1:      AxApp.MainFormWindowState = EWindowState.wsMinimized
2:      Dim lOwnPanelLoadGeo As New List(Of LoadPanelPolyArea)

3:      Dim iLoadType As ELoadType

4:      For i As Integer = 1 To AxLoads.Count
5:          iLoadType = AxLoads.get_LoadType(i)
6:          If iLoadType = ELoadType.ltLoadPanelPolyLine Or iLoadType = ELoadType.ltLoadPanelPolyArea Then
7:              Dim Lines As AxisVMLines3d
8:              AxLoads.GetPoly(i, Lines)
9:              AxLoads.SetPoly(i, Lines)
            End If
        Next

        AxApp.MainFormWindowState = EWindowState.wsMaximized
        Exit Sub
Hell:
        MsgBox("Error: " & Err.Number & vbCrLf _
         & "Description: " & Err().Description & vbCrLf _
         & "Error Line: " & Err.Erl() & vbCrLf _
         & Err.Source & vbCrLf & vbCrLf _
         & System.Reflection.MethodInfo.GetCurrentMethod().Name)
    End Sub

    ''' <summary>
    ''' Converts each element of MyArray with CByte into a byte array, returned as Object. CByte
    ''' rounds fractions to the nearest even number and raises an overflow outside 0 to 255, so {1,
    ''' 2.5, 255} gives {1, 2, 255} while 256 fails. On any error the handler shows the message,
    ''' closes the form, and the function returns Nothing.
    ''' </summary>
    Private Function ConvertToBytes(MyArray As System.Array)

        On Error GoTo Hell
5001:   Dim d As New List(Of Byte)
5002:   For Each itm In MyArray
5003:       d.Add(CByte((itm)))
5004:   Next
5005:   ConvertToBytes = d.ToArray()
        Exit Function
Hell:
        MsgBox("Error: " & Err.Number & vbCrLf _
         & "Description: " & Err().Description & vbCrLf _
         & "Error Line: " & Err.Erl() & vbCrLf _
         & Err.Source & vbCrLf & vbCrLf _
         & System.Reflection.MethodInfo.GetCurrentMethod().Name)
        Me.Close()
    End Function

    ''' <summary>
    ''' Copies btData into a block of unmanaged memory and reads it back as an instance of
    ''' StructType. The array length must equal Marshal.SizeOf of the type, otherwise Nothing is
    ''' returned. For a structure of two Int32 fields the size is 8, so a 7-byte array yields
    ''' Nothing.
    ''' </summary>
    Private Function ByteArrayToStruct(ByVal btData() As Byte, ByVal StructType As System.Type)

        On Error GoTo Hell
6001:   Dim nSize As Integer = Marshal.SizeOf(StructType)
6002:   If nSize <> btData.Length Then
6003:       Return Nothing
6004:   End If
6005:   Dim ptr As IntPtr = Marshal.AllocHGlobal(nSize)
6006:   Marshal.Copy(btData, 0, ptr, nSize)
6007:   Dim StructureContent = Marshal.PtrToStructure(ptr, StructType)
6008:   Marshal.FreeHGlobal(ptr)
6009:   Return StructureContent
        Exit Function
Hell:
        MsgBox("Error: " & Err.Number & vbCrLf _
         & "Description: " & Err().Description & vbCrLf _
         & "Error Line: " & Err.Erl() & vbCrLf _
         & Err.Source & vbCrLf & vbCrLf _
         & System.Reflection.MethodInfo.GetCurrentMethod().Name)
        Me.Close()
    End Function

    ''' <summary>
    ''' Merges touching, same-direction line loads that share load case, load group, export type and
    ''' member into single lines carrying a uniform load. It empties LLines as it goes and returns
    ''' the merged lines. Seeds are taken in list order, and candidates are searched from the end of
    ''' the list.
    ''' </summary>
    Function GroupLinesinTotalLenghtTotal(ByVal LLines As List(Of LineLoadParameterXML)) As List(Of LineLoadParameterXML)
        Dim newLines As New List(Of LineLoadParameterXML)

        While LLines.Count > 0

            ' Leading lines with an invalid length are discarded instead of being used as seeds.
            While LLines.Count > 0 AndAlso Not LLines(0).IsLengthValid
                LLines.RemoveAt(0)
            End While

            If LLines.Count = 0 Then
                Exit While
            End If

            Dim NLine As LineLoadParameterXML = LLines(0)

            Dim newLine As New LineLoadParameterXML With {
            .ExportType = NLine.ExportType,
            .LoadCaseName = NLine.LoadCaseName,
            .LoadGroupName = NLine.LoadGroupName,
            .MemberID = NLine.MemberID
        }
            newLine.LineGeo.P1 = NLine.LineGeo.P1
            newLine.LineGeo.P2 = NLine.LineGeo.P2

            LLines.RemoveAt(0)

            Dim A = newLine.LineGeo.P1
            Dim b = newLine.LineGeo.P2
            Dim AB As RPoint3d = CalculateVector(A, b)

            ' TTAVG holds the seed's resultant, the mean of its two end intensities times its
            ' length. A 2 m seed with Fz 3 and 5 at its ends gives (3+5)/2·2 = 8, spread as a
            ' uniform 4 on both ends. Length is read from newLine after its end points have been
            ' set.
            Dim TTAVG As New LineLoadComponents With {
            .Fx = (NLine.Load.Fx + NLine.Load2.Fx) / 2.0 * newLine.Length,
            .Fy = (NLine.Load.Fy + NLine.Load2.Fy) / 2.0 * newLine.Length,
            .Fz = (NLine.Load.Fz + NLine.Load2.Fz) / 2.0 * newLine.Length,
            .Mx = (NLine.Load.Mx + NLine.Load2.Mx) / 2.0 * newLine.Length
        }
            ' With a zero length the intensities keep the values the new object was created with,
            ' so there is no division by zero.
            If newLine.Length > 0 Then
                newLine.Load = TTAVG / newLine.Length
                newLine.Load2 = TTAVG / newLine.Length
            End If

            Dim gefunden As Boolean = True
            ' After each merge the scan restarts from the end of the list, because the merged line
            ' has new end points that other lines may now touch. The loop ends when a full pass
            ' finds no candidate.
            While gefunden
                gefunden = False
                For i As Integer = LLines.Count - 1 To 0 Step -1
                    Dim CLoad = LLines(i)
                    If (CLoad.LoadCaseName = newLine.LoadCaseName) And CLoad.LoadGroupName = newLine.LoadGroupName And CLoad.ExportType = newLine.ExportType And CLoad.MemberID = newLine.MemberID And
                    CLoad.IsLengthValid() Then
                        Dim C = CLoad.LineGeo.P1
                        Dim d = CLoad.LineGeo.P2
                        Dim CD As RPoint3d = CalculateVector(C, d)

                        Dim lcAVG As New LineLoadComponents With {
                            .Fx = (CLoad.Load.Fx + CLoad.Load2.Fx) / 2.0 * CLoad.Length,
                            .Fy = (CLoad.Load.Fy + CLoad.Load2.Fy) / 2.0 * CLoad.Length,
                            .Fz = (CLoad.Load.Fz + CLoad.Load2.Fz) / 2.0 * CLoad.Length,
                            .Mx = (CLoad.Load.Mx + CLoad.Load2.Mx) / 2.0 * CLoad.Length
                            }
                        ' A matching line is joined only if it shares an end point with the merged
                        ' line, and that shared end is replaced by the candidate's other end.
                        ' Continuing the example, a candidate from 2 m to 3 m with Fz 6 at both
                        ' ends adds 6 to the resultant, giving 14 over 3 m, about 4.67 on both
                        ' ends.
                        If VectorsareSameDirection(AB, CD) Then
                            If (C = newLine.LineGeo.P1) Then
                                newLine.LineGeo.P1 = d
                            ElseIf (C = newLine.LineGeo.P2) Then
                                newLine.LineGeo.P2 = d
                            ElseIf (d = newLine.LineGeo.P1) Then
                                newLine.LineGeo.P1 = C
                            ElseIf (d = newLine.LineGeo.P2) Then
                                newLine.LineGeo.P2 = C
                            Else
                                Continue For
                            End If

                            TTAVG.Fx += lcAVG.Fx
                            TTAVG.Fy += lcAVG.Fy
                            TTAVG.Fz += lcAVG.Fz
                            TTAVG.Mx += lcAVG.Mx

                            ' Here the total is spread over the distance between the new end
                            ' points, not over a sum of the merged pieces' lengths.
                            If newLine.Length > 0 Then
                                newLine.Load = TTAVG / newLine.Length
                                newLine.Load2 = TTAVG / newLine.Length
                            End If

                            A = newLine.LineGeo.P1
                            b = newLine.LineGeo.P2
                            AB = CalculateVector(A, b)

                            ' The candidate is removed and the For loop is left at once, so the
                            ' removed index is never read again.
                            LLines.RemoveAt(i)
                            gefunden = True
                            Exit For
                        End If
                    End If
                Next
            End While
            newLines.Add(newLine)
        End While
        Return newLines
    End Function

    ''' <summary>
    ''' Merges line loads as GroupLinesinTotalLenghtTotal does, with two differences. Lines whose Fz
    ''' changes sign along their length are first split at the zero point, and a candidate is joined
    ''' only if its mean Fz has the same sign as the merged line's current Fz. LLines is emptied and
    ''' the merged lines are returned.
    ''' </summary>
    Function GroupLinesinTotalLenghtPosNeg(ByVal LLines As List(Of LineLoadParameterXML)) As List(Of LineLoadParameterXML)
        Dim newLines As New List(Of LineLoadParameterXML)

        Dim Z As Integer = 0
        While Z < LLines.Count
            Dim CLoad = LLines(Z)
            ' A negative product means the two end values of Fz have opposite signs. A line with
            ' Fz zero at one end gives a product of zero and is left whole.
            If (CLoad.IsLengthValid() AndAlso CLoad.Load.Fz * CLoad.Load2.Fz < 0) Then
                Dim T1 = CLoad.Load.Fz
                Dim T2 = CLoad.Load2.Fz
                ' VT is the fraction of the length at which the linearly varying Fz reaches zero.
                ' With Fz -2 at P1 and 6 at P2 on a 4 m line, VT = 2/8 = 0.25, so the new point
                ' lies 1 m from P1.
                Dim VT = (Math.Abs(T1) / (Math.Abs(T1) + Math.Abs(T2)))

                Dim newpoint As New MyRPoint3d
                Dim C = CLoad.LineGeo.P1
                Dim d = CLoad.LineGeo.P2

                newpoint.x = C.x + (VT * (d.x - C.x))
                newpoint.y = C.y + (VT * (d.y - C.y))
                newpoint.z = C.z + (VT * (d.z - C.z))

                ' At the split point the other components are interpolated at the same fraction
                ' and Fz is set to exactly 0. The first piece therefore runs from the original
                ' start load to nLoad, and the second from nLoad to the original end load.
                Dim nLoad As New LineLoadComponents
                With nLoad
                    .Fx = CLoad.Load.Fx + (VT * (CLoad.Load2.Fx - CLoad.Load.Fx))
                    .Fy = CLoad.Load.Fy + (VT * (CLoad.Load2.Fy - CLoad.Load.Fy))
                    .Fz = 0.0
                    .Mx = CLoad.Load.Mx + (VT * (CLoad.Load2.Mx - CLoad.Load.Mx))
                End With

                Dim nline As New LineLoadParameterXML With {
                    .MemberID = CLoad.MemberID,
                    .ExportType = CLoad.ExportType,
                    .LoadCaseName = CLoad.LoadCaseName,
                    .LoadGroupName = CLoad.LoadGroupName
                }
                nline.LineGeo.P1 = C
                nline.LineGeo.P2 = newpoint
                nline.Load = CLoad.Load
                nline.Load2 = nLoad

                Dim nline2 As New LineLoadParameterXML With {
                    .MemberID = CLoad.MemberID,
                    .ExportType = CLoad.ExportType,
                    .LoadCaseName = CLoad.LoadCaseName,
                    .LoadGroupName = CLoad.LoadGroupName
                }
                nline2.LineGeo.P1 = newpoint
                nline2.LineGeo.P2 = d
                nline2.Load = nLoad
                nline2.Load2 = CLoad.Load2

                ' Inserting nline2 and then nline at Z puts nline first, so the two pieces replace
                ' the original in order. Z then skips both pieces, and neither needs another check
                ' because each has Fz 0 at one end.
                LLines.RemoveAt(Z)
                LLines.Insert(Z, nline2)
                LLines.Insert(Z, nline)

                Z += 2
            Else
                Z += 1
            End If
        End While

        While LLines.Count > 0

            While LLines.Count > 0 AndAlso Not LLines(0).IsLengthValid
                LLines.RemoveAt(0)
            End While

            If LLines.Count = 0 Then
                Exit While
            End If

            Dim CLine = LLines(0)
            LLines.RemoveAt(0)

            Dim newLine As New LineLoadParameterXML
            With newLine
                .MemberID = CLine.MemberID
                .ExportType = CLine.ExportType
                .LoadCaseName = CLine.LoadCaseName
                .LoadGroupName = CLine.LoadGroupName
                .LineGeo.P1 = CLine.LineGeo.P1
                .LineGeo.P2 = CLine.LineGeo.P2
            End With


            ' The end points are copied field by field into AxisVM.RPoint3d values for
            ' CalculateVector, and A and B are updated the same way after each merge.
            Dim A As New AxisVM.RPoint3d With {
            .x = newLine.LineGeo.P1.x,
            .y = newLine.LineGeo.P1.y,
            .z = newLine.LineGeo.P1.z
        }
            Dim B As New AxisVM.RPoint3d With {
            .x = newLine.LineGeo.P2.x,
            .y = newLine.LineGeo.P2.y,
            .z = newLine.LineGeo.P2.z
        }

            Dim AB As RPoint3d = CalculateVector(A, B)

            ' Unlike the other grouping, the length here is accumulated from the pieces actually
            ' merged, and the resultant is divided by that sum.
            Dim TTSUMLength = newLine.Length

            Dim TTAVG As New LineLoadComponents With {
                .Fx = (CLine.Load.Fx + CLine.Load2.Fx) / 2.0 * CLine.Length,
                .Fy = (CLine.Load.Fy + CLine.Load2.Fy) / 2.0 * CLine.Length,
                .Fz = (CLine.Load.Fz + CLine.Load2.Fz) / 2.0 * CLine.Length,
                .Mx = (CLine.Load.Mx + CLine.Load2.Mx) / 2.0 * CLine.Length
            }

            If TTSUMLength > 0 Then
                newLine.Load = TTAVG / TTSUMLength
                newLine.Load2 = TTAVG / TTSUMLength
            End If

            Dim gefunden As Boolean = True
            While gefunden
                gefunden = False
                For i As Integer = LLines.Count - 1 To 0 Step -1
                    Dim CLoad = LLines(i)
                    ' Candidates must match member, export type, load case and load group and have
                    ' a valid length; AndAlso stops at the first field that differs.
                    If (CLoad.MemberID = newLine.MemberID AndAlso CLoad.ExportType = newLine.ExportType AndAlso CLoad.LoadCaseName = newLine.LoadCaseName AndAlso CLoad.LoadGroupName = newLine.LoadGroupName AndAlso
                        CLoad.IsLengthValid) Then

                        Dim C = CLoad.LineGeo.P1
                        Dim d = CLoad.LineGeo.P2

                        Dim CPoint As New RPoint3d With {
                        .x = C.x,
                        .y = C.y,
                        .z = C.z
                        }
                        Dim DPoint As New RPoint3d With {
                        .x = d.x,
                        .y = d.y,
                        .z = d.z
                        }

                        Dim CD = CalculateVector(CPoint, DPoint)

                        If (VectorsareSameDirection(AB, CD)) Then

                            ' Math.Sign yields -1, 0 or 1, so a merged line with negative Fz only
                            ' takes candidates whose mean Fz is negative. A line with zero Fz only
                            ' takes candidates averaging exactly zero. The two pieces of a split
                            ' line therefore end up in separate merged lines.
                            Dim vz1 = Math.Sign(newLine.Load.Fz)
                            Dim vz2 = Math.Sign((CLoad.Load.Fz + CLoad.Load2.Fz) / 2.0)

                            If vz1 = vz2 Then

                                If (C = newLine.LineGeo.P1) Then
                                    newLine.LineGeo.P1 = d
                                ElseIf (C = newLine.LineGeo.P2) Then
                                    newLine.LineGeo.P2 = d
                                ElseIf (d = newLine.LineGeo.P1) Then
                                    newLine.LineGeo.P1 = C
                                ElseIf (d = newLine.LineGeo.P2) Then
                                    newLine.LineGeo.P2 = C
                                Else
                                    Continue For
                                End If

                                ' The resultant uses the same rule as for the seed: the mean end
                                ' intensity times the candidate's length.
                                Dim TTSumLoadLength = CLoad.Length

                                Dim AVG As New LineLoadComponents With {
                                    .Fx = (CLoad.Load.Fx + CLoad.Load2.Fx) / 2.0 * TTSumLoadLength,
                                    .Fy = (CLoad.Load.Fy + CLoad.Load2.Fy) / 2.0 * TTSumLoadLength,
                                    .Fz = (CLoad.Load.Fz + CLoad.Load2.Fz) / 2.0 * TTSumLoadLength,
                                    .Mx = (CLoad.Load.Mx + CLoad.Load2.Mx) / 2.0 * TTSumLoadLength
                                }

                                TTSUMLength += TTSumLoadLength

                                TTAVG.Fx += AVG.Fx
                                TTAVG.Fy += AVG.Fy
                                TTAVG.Fz += AVG.Fz
                                TTAVG.Mx += AVG.Mx

                                If TTSUMLength > 0 Then
                                    newLine.Load = TTAVG / TTSUMLength
                                    newLine.Load2 = TTAVG / TTSUMLength
                                End If

                                A.x = newLine.LineGeo.P1.x
                                A.y = newLine.LineGeo.P1.y
                                A.z = newLine.LineGeo.P1.z
                                B.x = newLine.LineGeo.P2.x
                                B.y = newLine.LineGeo.P2.y
                                B.z = newLine.LineGeo.P2.z
                                AB = CalculateVector(A, B)

                                LLines.RemoveAt(i)
                                gefunden = True
                                Exit For
                            End If
                        End If
                    End If
                Next
            End While
            newLines.Add(newLine)
        End While

        Return newLines
    End Function


End Class
