' Computes reinforcement weight over a grid of cells, groups selected AxisVM domains into design
' sets, and validates the reinforcement parameter grid on the form. CalculateReinforcementWeigth
' walks GridInfo with the zone lists and base reinforcement for each layer, and rebuilds each
' cell's Weight before summing them. CheckDomainsTogether fills DomainstoDesign, using
' SearchAttachedDomain and ContainsAny to pull neighbouring domains with matching mesh and cover
' settings into one group. The grid handlers run in the order the DataGridView raises them:
' RowValidating rejects bad or repeated diameter/spacing rows through IsDiameterGood,
' IsSpacingGood and NotRepeated, then RowValidated writes the derived area into the clAs column.
Imports AxisVM
Imports AxisVMUI
Imports DataTable = System.Data.DataTable
Imports System.Drawing.Bitmap
Imports System.Windows.Forms
Imports System.Math
Imports Welravik.Apps.Core


Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the total weight of all grid cells for the given layers, and rewrites each cell's
    ''' Weight on the way. For each layer, bar count is the cross length divided by spacing, and
    ''' each bar weighs diameter² · π/4 · covered length · Steell. Example: diameter 0.01, spacing
    ''' 0.2, lenghttop 1, coveredlength 2 gives 5 bars of about 1.2331 each, so about 6.165 for that
    ''' layer. Base reinforcement, when present, adds a second term built the same way.
    ''' </summary>
    Public Function CalculateReinforcementWeigth(LayerstoDo As List(Of Integer)) As Double
        ' The factor that turns bar volume into weight. Lengths and diameters must be in
        ' consistent units for the result to mean anything.
        Dim Steell As Double = 7850
        Dim reinfweight(3) As Double
        Dim basereinfweight(3) As Double
        ' Per-diameter totals. Mesh and base bars with the same diameter add into one entry.
        Dim reinftypeW As New Dictionary(Of Double, Double)

        For i = 0 To GridInfo.Count - 1
            For j = 0 To GridInfo(i).Count - 1
                ' Reset first, because the loop below only adds to Weight. Without the reset,
                ' repeated calls would pile up old weights.
                GridInfo(i)(j).Weight = 0
                Dim reinfweighttemp As Double = 0
                Dim basereinfweighttemp As Double = 0
                For k = 0 To LayerstoDo.Count - 1
                    Dim zones As List(Of ZoneInfo)
                    Dim coveredlength As Double
                    Dim lenghttop As Double
                    Dim basereinfdiam As Double
                    Dim basereinfspacing As Double
                    ' X layers run their bars along the cell's X length and count bars across its
                    ' Y length. The Y branches swap the two lengths.
                    If LayerstoDo(k) = ReinfPosition.erfXTop Then
                        zones = ZonesXTop
                        coveredlength = GridInfo(i)(j).LengthX
                        lenghttop = GridInfo(i)(j).Lengthy
                        If HasBaseReinforcement Then basereinfdiam = BaseReinfXtop.ds
                        If HasBaseReinforcement Then basereinfspacing = BaseReinfXtop.spacing
                    ElseIf LayerstoDo(k) = ReinfPosition.erfXBottom Then
                        zones = ZonesXBottom
                        coveredlength = GridInfo(i)(j).LengthX
                        lenghttop = GridInfo(i)(j).Lengthy
                        If HasBaseReinforcement Then basereinfdiam = BaseReinfXbottom.ds
                        If HasBaseReinforcement Then basereinfspacing = BaseReinfXbottom.spacing
                    ElseIf LayerstoDo(k) = ReinfPosition.erfYTop Then
                        zones = ZonesYTop
                        coveredlength = GridInfo(i)(j).Lengthy
                        lenghttop = GridInfo(i)(j).LengthX
                        If HasBaseReinforcement Then basereinfdiam = BaseReinfYtop.ds
                        If HasBaseReinforcement Then basereinfspacing = BaseReinfYtop.spacing
                    ElseIf LayerstoDo(k) = ReinfPosition.erfYBottom Then
                        zones = ZonesYBottom
                        coveredlength = GridInfo(i)(j).Lengthy
                        lenghttop = GridInfo(i)(j).LengthX
                        If HasBaseReinforcement Then basereinfdiam = BaseReinfYbottom.ds
                        If HasBaseReinforcement Then basereinfspacing = BaseReinfYbottom.spacing
                    End If

                    ' Mesh weight is counted only when the cell has a zone index that is not the
                    ' last zone of the list, and the cell is neither a hole nor outside. Every
                    ' other case adds 0 for the mesh.
                    If GridInfo(i)(j).ReinfID(LayerstoDo(k)) >= 0 And GridInfo(i)(j).ReinfID(LayerstoDo(k)) <> zones.Count - 1 And Not GridInfo(i)(j).IsHole And Not GridInfo(i)(j).IsOutside Then

                        Dim meshdiam As Double = zones(GridInfo(i)(j).ReinfID(LayerstoDo(k))).ActualReinf.ds
                        Dim meshspacing As Double = zones(GridInfo(i)(j).ReinfID(LayerstoDo(k))).ActualReinf.spacing
                        Dim reinfbarrows As Double = lenghttop / meshspacing
                        Dim Amesh As Double = meshdiam ^ 2 * PI / 4 * coveredlength * Steell

                        reinfweighttemp = reinfbarrows * Amesh
                        If reinftypeW.ContainsKey(meshdiam) Then
                            reinftypeW(meshdiam) += reinfweighttemp
                        Else
                            reinftypeW.Add(meshdiam, reinfweighttemp)
                        End If

                    Else
                        reinfweighttemp = 0

                    End If

                    ' Base reinforcement covers every cell inside the slab, whatever its zone. So
                    ' it is added even where the mesh term was 0.
                    If HasBaseReinforcement And Not GridInfo(i)(j).IsHole And Not GridInfo(i)(j).IsOutside Then
                        Dim barrowsbase As Double = lenghttop / basereinfspacing
                        Dim Abase As Double = basereinfdiam ^ 2 * PI / 4 * coveredlength * Steell

                        basereinfweighttemp = barrowsbase * Abase

                        If reinftypeW.ContainsKey(basereinfdiam) Then
                            reinftypeW(basereinfdiam) += basereinfweighttemp
                        Else
                            reinftypeW.Add(basereinfdiam, basereinfweighttemp)
                        End If
                    Else
                        basereinfweighttemp = 0

                    End If

                    reinfweight(k) += reinfweighttemp
                    basereinfweight(k) += basereinfweighttemp
                    ' The cell's weight collects both terms over all requested layers.
                    GridInfo(i)(j).Weight += reinfweighttemp + basereinfweighttemp
                Next
            Next
        Next

        ' The sum comes from the Weight values just rebuilt, so the result reflects only the
        ' layers in LayerstoDo.
        Return GridInfo.Sum(Function(T) T.Sum(Function(t2) t2.Weight))

    End Function

    ''' <summary>
    ''' Splits the selected domain indexes into groups and stores one DomaintoDesignInfo per group
    ''' in DomainstoDesign. Each outer pass starts a group from the first remaining index. When
    ''' rbTogether is checked, the group keeps growing with attached domains until none qualifies.
    ''' When it is not checked, each domain forms a group on its own.
    ''' </summary>
    Public Sub CheckDomainsTogether(ByVal SelectedDomainsIndexes As Array)
        ''Aufteilen in benachbarte Domains

        DomainstoDesign = New List(Of DomaintoDesignInfo)

        Dim SelDomain As New List(Of Integer)
        ' Elements are read from index 1 to the upper bound, so index 0 of the passed array is not
        ' taken.
        For i = 1 To UBound(SelectedDomainsIndexes)
            Application.DoEvents()
            SelDomain.Add(SelectedDomainsIndexes(i))
        Next

        For j = 0 To SelDomain.Count - 1
            Debug.Print("Sel Domain ID " & SelDomain(j))
        Next


        ''Zuweisen
        Do While SelDomain.Count > 0
            Dim Domains As New List(Of AxisVMDomain)
            Dim DomainToDesign As New DomaintoDesignInfo
            Application.DoEvents()
            ' DoEvents lets the UI set BolAbbrechen, which stops grouping. DomainstoDesign then
            ' keeps the groups finished so far.
            If BolAbbrechen Then GoTo Abbrechen
            Domains.Clear()
            Dim nextindex As Integer = 0
            Dim indextoselect As Integer
            Do While nextindex <> -1
                Application.DoEvents()
                indextoselect = SelDomain(nextindex)

                Debug.Print("Domain in list of seldomain" & indextoselect & "DOMAINUID = " & AxDomains(indextoselect).UID)
                ' Each domain placed in a group is also marked selected in the AxisVM model.
                AxDomains.set_Selected(indextoselect, ELongBoolean.lbTrue)
                Domains.Add(AxDomains.Item(indextoselect))

                ' Removing the taken index before searching matters, because SearchAttachedDomain
                ' returns a position in this shrunken list, which is read at the next pass. Each
                ' pass removes one entry, so both loops end.
                SelDomain.Remove(SelDomain(nextindex))
                If rbTogether.Checked Then
                    nextindex = SearchAttachedDomain(Domains, SelDomain)
                Else
                    nextindex = -1
                End If

            Loop
            For k = 0 To Domains.Count - 1
                Debug.Print("Domain added (id) " & AxDomains.get_IndexOfUID(Domains(k).UID) & "Sel Domain UID " & Domains(k).UID)
            Next

            DomainToDesign.DomainsfromAxisVM = Domains
            DomainstoDesign.Add(DomainToDesign)
            DomainToDesign = Nothing
        Loop
        Debug.Print("DomainstoDesign = " & DomainstoDesign.Count)
        Exit Sub
Abbrechen:
        DoInErrorHandler()
    End Sub

    ''' <summary>
    ''' Returns the position in ListtoSearch of the first domain that shares a contour line with any
    ''' domain in DomainList and matches the group's first domain in mesh size. Both domains must
    ''' also have reinforcement parameters with equal ct, cb, AlphaAngle and BetaAngle. Otherwise it
    ''' returns -1.
    ''' </summary>
    Public Function SearchAttachedDomain(ByVal DomainList As List(Of AxisVMDomain), ByVal ListtoSearch As List(Of Integer)) As Integer
        'Durch die Liste durchgehen
        'In Selected Domains nach den Vorhandenen LIniennummern suchen und bei Übereinstimmung die Domain hinzufügen

        Dim ContourLinstoSearch As New List(Of Integer)

        ' Line IDs of the whole group are pooled, so a candidate may touch any group member, not
        ' only the first.
        For Each domsr In DomainList
            Dim lines = domsr.ContourLines
            For t = 1 To UBound(lines)
                ContourLinstoSearch.Add(lines(t))
            Next
        Next

        For i = 0 To ListtoSearch.Count - 1
            Dim dominlist As AxisVMDomain = AxDomains.Item(ListtoSearch(i))
            Dim cLines = dominlist.ContourLines
            Dim ContourLinesID As New List(Of Integer)
            For t = 1 To UBound(cLines)
                ContourLinesID.Add(cLines(t))
            Next

            If ContainsAny(ContourLinstoSearch, ContourLinesID) Then
                'Überprüfen, ob Meshsize gleich ist und wenn es Bestehende Bewehrungsparamter gibt, ob die gleich sind
                Dim meshparams1 As RDomainMeshParameters_V171
                Dim meshparams2 As RDomainMeshParameters_V171

                dominlist.GetMeshParameters_V171(meshparams1)
                ' Mesh and reinforcement settings are always compared against DomainList(0), the
                ' domain that started the group.
                DomainList(0).GetMeshParameters_V171(meshparams2)

                If meshparams1.MeshSize = meshparams2.MeshSize Then
                    Dim reinfparam1 As RReinforcementParameters
                    Dim reinfparam2 As RReinforcementParameters
                    Dim reinfparam1a As Array
                    Dim reinfparam2a As Array

                    ' If either domain lacks reinforcement parameters, the candidate is passed
                    ' over even when the mesh size matches.
                    If DomainList(0).ReinforcementParametersExists = ELongBoolean.lbTrue And dominlist.ReinforcementParametersExists = ELongBoolean.lbTrue Then
                        DomainList(0).GetReinforcementParameters(reinfparam1, reinfparam1a)
                        dominlist.GetReinforcementParameters(reinfparam2, reinfparam2a)

                        ' The raw parameter array is reinterpreted as the structure for the active
                        ' design code. Under a code that is neither SIA nor one of the listed
                        ' Eurocode variants, no candidate passes.
                        If AxSettings.NationalDesignCode = ENationalDesignCode.ndcSwiss_SIA26x Then
                            Dim sia1 As RReinforcementParameters_SIA = ByteArrayToStruct(ConvertToBytes(reinfparam1a), GetType(RReinforcementParameters_SIA))
                            Dim sia2 As RReinforcementParameters_SIA = ByteArrayToStruct(ConvertToBytes(reinfparam2a), GetType(RReinforcementParameters_SIA))
                            If sia1.ct = sia2.ct And sia1.cb = sia2.cb And sia1.AlphaAngle = sia2.AlphaAngle And sia1.BetaAngle = sia2.BetaAngle Then
                                Return i
                            End If

                        ElseIf AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_GER Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_Austrian Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_UK Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_NL Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_FIN Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_HU Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_RO Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_CZ Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_B Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_PL Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_DK Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_S Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_SK Then
                            Dim EC1 As RReinforcementParameters_EC = ByteArrayToStruct(ConvertToBytes(reinfparam1a), GetType(RReinforcementParameters_EC))
                            Dim EC2 As RReinforcementParameters_EC = ByteArrayToStruct(ConvertToBytes(reinfparam2a), GetType(RReinforcementParameters_EC))

                            If EC1.ct = EC2.ct And EC1.cb = EC2.cb And EC1.AlphaAngle = EC2.AlphaAngle And EC1.BetaAngle = EC2.BetaAngle Then
                                Return i
                            End If
                        End If

                    End If
                End If

            End If

        Next

        Return -1
    End Function

    ''' <summary>
    ''' Reports whether the two collections share at least one element. A null argument gives False,
    ''' and the same instance passed twice gives True, even if it is empty.
    ''' </summary>
    Public Function ContainsAny(Of T)(ByVal col1 As IEnumerable(Of T), ByVal col2 As IEnumerable(Of T)) As Boolean
        If col1 Is Nothing OrElse col2 Is Nothing Then
            Return False
        End If

        If col1 Is col2 Then
            Return True
        End If

        ' The hash set is built from the smaller collection, and the larger one is scanned. Count
        ' enumerates each sequence once to decide which is which.
        If col1.Count < col2.Count Then
            Dim itemSet As New HashSet(Of T)(col1)
            For Each item In col2
                If itemSet.Contains(item) Then
                    Return True
                End If
            Next
        Else
            Dim itemSet As New HashSet(Of T)(col2)
            For Each item In col1
                If itemSet.Contains(item) Then
                    Return True
                End If
            Next
        End If

        Return False
    End Function

    Private Sub btnSAVE_Click(sender As Object, e As EventArgs)
        ' An error or a failed save is shown to the user.
        On Error GoTo Abbrechen
        ' The model is saved back to the file name it already has.
        Dim filename = AxModel.FileName
        Dim result = AxModel.SaveToFile(filename, ELongBoolean.lbTrue)
        If result <> ELongBoolean.lbTrue Then MsgBox("The model could not be saved to " & filename & ".")
        Exit Sub
Abbrechen:
        MsgBox(Err.Source & vbNewLine & Err.Description)
    End Sub

    Private Sub BtnAddRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddRow.Click
        ' Adds one empty row to the parameter grid.
        GridReinfParams.Rows.Add(1)
        GridReinfParams.BeginEdit(True)
        GridReinfParams.EndEdit()
    End Sub

    Private Sub BtnRemoveRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemoveRow.Click
        If GridReinfParams.CurrentCell IsNot Nothing Then
            ' Removes the row holding the current cell. With no current cell, only a message is
            ' shown.
            GridReinfParams.Rows.RemoveAt(GridReinfParams.CurrentCell.RowIndex)
            If GridReinfParams.RowCount > 0 Then
                GridReinfParams.BeginEdit(True)
                GridReinfParams.EndEdit()
            End If

        Else
            MsgBox("No row has been selected.")
        End If
    End Sub

    ''' <summary>
    ''' A content click on a header cell (RowIndex -1) of any column after the first three sets
    ''' every check box in that column to the inverse of row 0's value. Example: rows True, False,
    ''' True become False, False, False.
    ''' </summary>
    Private Sub GridReinfParams_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridReinfParams.CellContentClick
        Dim BolValue As Boolean
        If e.ColumnIndex <> 0 And e.ColumnIndex <> 1 And e.ColumnIndex <> 2 Then
            If e.RowIndex = -1 Then
                For iRow As Integer = 0 To GridReinfParams.RowCount - 1
                    Dim cellToggle As DataGridViewCheckBoxCell = CType(GridReinfParams(e.ColumnIndex, iRow), DataGridViewCheckBoxCell)
                    If iRow = 0 Then
                        BolValue = Not cellToggle.Value
                    End If
                    cellToggle.Value = BolValue
                Next iRow
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs before the grid leaves a row. Setting e.Cancel keeps the focus on the row until it is
    ''' corrected. A row with an empty diameter or spacing cell is not checked and passes.
    ''' </summary>
    Public Sub GridReinfParams_RowValidating(sender As Object, e As DataGridViewCellCancelEventArgs) Handles GridReinfParams.RowValidating
        Try
            If (GridReinfParams.Rows(e.RowIndex).IsNewRow) Then Exit Sub
            Dim row As DataGridViewRow = GridReinfParams.Rows(e.RowIndex)
            Dim dCell As DataGridViewCell = row.Cells(GridReinfParams.Columns("ColumnDiameter").Index)
            Dim sCell As DataGridViewCell = row.Cells(GridReinfParams.Columns("ColumnSpacing").Index)
            row.ErrorText = ""
            If dCell.Value IsNot Nothing And sCell.Value IsNot Nothing Then
                ' Or evaluates both checks, so both cells receive their error text. The row is
                ' rejected when either check fails; otherwise it goes on to the duplicate check.
                If Not IsDiameterGood(dCell) Or Not IsSpacingGood(sCell) Then
                    e.Cancel = True
                    ' Error texts are looked up by a resource key suffixed with Resourcelang, so
                    ' each language needs its own entry.
                    row.ErrorText = My.Resources.Resources.ResourceManager.GetString("str_errortext1_" & Resourcelang)
                Else
                    If Not NotRepeated(dCell, sCell) Then
                        e.Cancel = True
                        row.ErrorText = My.Resources.Resources.ResourceManager.GetString("str_errortext2_" & Resourcelang)
                    Else
                    End If
                End If
            Else
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & ex.Source & vbNewLine & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when the cell holds text that parses as a Double and is not the exact text "0".
    ''' A null or empty value returns False without an error text. A zero or non-numeric value
    ''' returns False and sets the same message on both the cell and the row.
    ''' </summary>
    Private Function IsDiameterGood(ByRef cell As DataGridViewCell) As Boolean
        cell.ErrorText = ""
        If cell.Value Is Nothing Then
            Return False
        Else
            If cell.Value.ToString() <> "" Then
                ' The zero test compares text, so it matches "0" but not a value written as "0.0".
                If cell.Value.ToString().Equals("0") Then
                    cell.ErrorText = My.Resources.Resources.ResourceManager.GetString("str_errortext3_" & Resourcelang)
                    GridReinfParams.Rows(cell.RowIndex).ErrorText = My.Resources.Resources.ResourceManager.GetString("str_errortext3_" & Resourcelang)
                    Return False
                End If

                Dim test As Double

                If Not Double.TryParse(cell.Value.ToString(), test) Then
                    cell.ErrorText = My.Resources.Resources.ResourceManager.GetString("str_errortext4_" & Resourcelang)
                    GridReinfParams.Rows(cell.RowIndex).ErrorText = My.Resources.Resources.ResourceManager.GetString("str_errortext4_" & Resourcelang)
                    Return False
                End If

                If Double.TryParse(cell.Value.ToString(), test) Then
                End If
            Else
                Return False
            End If
            Return True
        End If
    End Function

    ''' <summary>
    ''' Same rules as IsDiameterGood, applied to the spacing cell with the spacing error messages.
    ''' </summary>
    Private Function IsSpacingGood(ByRef cell As DataGridViewCell) As Boolean
        cell.ErrorText = ""
        If cell.Value Is Nothing Then
            Return False
        Else
            If cell.Value.ToString() <> "" Then
                If cell.Value.ToString().Equals("0") Then
                    cell.ErrorText = My.Resources.Resources.ResourceManager.GetString("str_errortext6_" & Resourcelang)
                    GridReinfParams.Rows(cell.RowIndex).ErrorText = My.Resources.Resources.ResourceManager.GetString("str_errortext6_" & Resourcelang)
                    Return False
                End If
                Dim testSpacing As Double

                If Not Double.TryParse(cell.Value.ToString(), testSpacing) Then
                    cell.ErrorText = My.Resources.Resources.ResourceManager.GetString("str_errortext7_" & Resourcelang)
                    GridReinfParams.Rows(cell.RowIndex).ErrorText = My.Resources.Resources.ResourceManager.GetString("str_errortext7_" & Resourcelang)
                    Return False
                End If

                If Double.TryParse(cell.Value.ToString(), testSpacing) Then
                    Dim intSpacing As Integer
                    Double.TryParse(cell.Value.ToString(), intSpacing)

                End If
            Else
                Return False
            End If
            Return True
        End If
    End Function

    ''' <summary>
    ''' Returns False when any other row, the new row included, has the same diameter and spacing
    ''' values as the row being validated. Values are compared as objects, so the check depends on
    ''' the runtime equality of the cell contents.
    ''' </summary>
    Private Function NotRepeated(ByRef Dcell As DataGridViewCell, ByRef Scell As DataGridViewCell) As Boolean
        For Each row As DataGridViewRow In GridReinfParams.Rows
            If row.Index <> Dcell.RowIndex Then
                If row.Cells(GridReinfParams.Columns("ColumnDiameter").Index).Value = Dcell.Value And row.Cells(GridReinfParams.Columns("ColumnSpacing").Index).Value = Scell.Value Then
                    Return False
                End If
            Else
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Returns the index of the first row whose diameter and spacing equal the given numbers, or -1
    ''' if none does.
    ''' </summary>
    Public Function ReinfExists(ByVal Dcellvalue As Integer, ByVal Scellvalue As Integer) As Integer
        For Each row As DataGridViewRow In GridReinfParams.Rows
            If row.Cells(GridReinfParams.Columns("ColumnDiameter").Index).Value = Dcellvalue And row.Cells(GridReinfParams.Columns("ColumnSpacing").Index).Value = Scellvalue Then
                Return row.Index
            Else
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Runs after a row has passed validation and fills its clAs cell with the bar area per unit
    ''' width, (d/2)² · π / s. The inputs are scaled by the unit multipliers, and the result is
    ''' rounded to Units.ReinfAreaDec decimals. Example with all multipliers 1: d 10, s 200 gives 25
    ''' · π / 200 ≈ 0.3927.
    ''' </summary>
    Private Sub GridReinfParams_RowValidated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridReinfParams.RowValidated
        Dim row As DataGridViewRow = GridReinfParams.Rows(e.RowIndex)
        Dim dCell As DataGridViewCell = row.Cells(GridReinfParams.Columns("ColumnDiameter").Index)
        Dim sCell As DataGridViewCell = row.Cells(GridReinfParams.Columns("ColumnSpacing").Index)

        Dim compara As Double = dCell.Value * Units.RebarDiaMultiplier
        Dim comparas As Double = sCell.Value * Units.RebarDistanceMultiplier

        row.Cells(GridReinfParams.Columns("clAs").Index).Value = Math.Round((compara / 2) ^ 2 * Math.PI / comparas / Units.ReinfAreaMultiplier, Units.ReinfAreaDec)
    End Sub

End Class
