''' <summary>
''' Turns a grid of cells carrying reinforcement zone IDs into AxisVM actual reinforcement polygons,
''' one reinforcement layer at a time. SetReinforcement rebuilds the problem and dimension layers,
''' then calls GroupReinforcement for each requested layer. GroupReinforcement fills 4-connected
''' cells of equal ID into groups and passes each group to SetActualReinforcement. That method
''' traces the group's outline (getReinfPolygonsAroundZones, SortPolygon3dLines), merges straight
''' runs (CleanUpPolygon) and can clip the outline to the domain contour (RecheckPolygon with
''' GetIntersectionOfLines); it then adds a polygon reinforcement with a computed cover or, for a
''' layer's last zone, a filled shape on the problem layer. Module fields carry the layer IDs, the
''' debug grid and the created IDs between these calls, so SetReinforcement has to run first, and
''' BolAbbrechen is polled throughout to cancel.
''' </summary>
Module ReinforcementSetFunctions

    Private formdebugChart As frmDebugChart
    ''' <summary>
    ''' Debug grid window, created anew by each SetReinforcement call; GroupReinforcement writes
    ''' each cell's axb, axt, ayb and ayt values and a colour per ReinfID into it, and marks each
    ''' group's seed cell with an X.
    ''' </summary>
    Private formdebug As frmDebugGrid
    ''' <summary>
    ''' IDs of the reinforcement polygons added in the current SetReinforcement run: reset at its
    ''' start, appended by SetActualReinforcement for each ID above 0, and returned at the end.
    ''' </summary>
    Private CreatedReinfID As List(Of Integer)
    ''' <summary>
    ''' Layer IDs of the four problem layers, as returned by AddLayer. They are assigned only when
    ''' DomainListIndex is 0; for later domains the values from that earlier run are kept, since
    ''' module fields outlive each call.
    ''' </summary>
    Private LayerofProblemXt As Integer = 0
    Private LayerofProblemXb As Integer = 0
    Private LayerofProblemYt As Integer = 0
    Private LayerofProblemYb As Integer = 0
    ''' <summary>
    ''' Layer IDs of the four dimension layers, assigned only when DrawDimensions is set while the
    ''' layers are rebuilt; CreateDimensions draws on them.
    ''' </summary>
    Private LayerDimensionsXt As Integer = 0
    Private LayerDimensionsXb As Integer = 0
    Private LayerDimensionsYt As Integer = 0
    Private LayerDimensionsYb As Integer = 0
    ''' <summary>
    ''' Set True by MarkZoneNotEnoughReinf when a zone is drawn on a problem layer, and reset only
    ''' when the layers are rebuilt, so with DomainListIndex above 0 it carries over;
    ''' SetReinforcement shows a message when it is True.
    ''' </summary>
    Private LayersforProblemsHasDrawings As Boolean = False
    ''' <summary>
    ''' Rebuilds the problem and dimension layers, groups each requested layer (0 X top, 1 X bottom,
    ''' 2 Y top, 3 Y bottom, as in SetActualReinforcement) and returns the IDs of the created
    ''' reinforcement polygons. When cancelled through BolAbbrechen, it returns an empty list (the
    ''' run's reinforcement is undone).
    ''' </summary>
    Public Function SetReinforcement(LayerstoDo As List(Of Integer)) As List(Of Integer)
        ' State shared with GroupReinforcement and SetActualReinforcement is reset here, so this
        ' must run before them in each pass.
        CreatedReinfID = New List(Of Integer)
        formdebugChart = New frmDebugChart
        formdebug = New frmDebugGrid
        formdebug.DataGridDebug.GridColor = Color.Black

        Dim layerColor As Color, colorint As Integer
        ' The eight layer names, exactly as AddLayer creates them below, so that layers left from
        ' an earlier run can be found by name and deleted before they are made again.
        Dim LayerNames As New List(Of String)

        LayerNames.Add(My.Resources.Resources.ResourceManager.GetString("clReinfConstrXtop_HeaderText_" & Resourcelang))
        LayerNames.Add(My.Resources.Resources.ResourceManager.GetString("clReinfConstrXbottom_HeaderText_" & Resourcelang))
        LayerNames.Add(My.Resources.Resources.ResourceManager.GetString("clReinfConstrYtop_HeaderText_" & Resourcelang))
        LayerNames.Add(My.Resources.Resources.ResourceManager.GetString("clReinfConstrYbottom_HeaderText_" & Resourcelang))
        LayerNames.Add(My.Resources.Resources.ResourceManager.GetString("strDimensions_" & Resourcelang) & " " & My.Resources.Resources.ResourceManager.GetString("clReinfConstrXtop_HeaderText_" & Resourcelang))
        LayerNames.Add(My.Resources.Resources.ResourceManager.GetString("strDimensions_" & Resourcelang) & " " & My.Resources.Resources.ResourceManager.GetString("clReinfConstrXbottom_HeaderText_" & Resourcelang))
        LayerNames.Add(My.Resources.Resources.ResourceManager.GetString("strDimensions_" & Resourcelang) & " " & My.Resources.Resources.ResourceManager.GetString("clReinfConstrYtop_HeaderText_" & Resourcelang))
        LayerNames.Add(My.Resources.Resources.ResourceManager.GetString("strDimensions_" & Resourcelang) & " " & My.Resources.Resources.ResourceManager.GetString("clReinfConstrYbottom_HeaderText_" & Resourcelang))

        ' Layers are deleted and recreated only for the first entry of the domain list; for other
        ' entries the problem and dimension layer IDs from the earlier run are reused, and new
        ' drawings add to those layers.
        If AxisVMVariables.DomainListIndex = 0 Then
            LayersforProblemsHasDrawings = False
            Dim i As Integer = 1
            If AxLayers.Count > 0 Then
                ' AxLayers is indexed from 1, and Count is read again on each pass. Deleting
                ' shifts later layers down one place, so i is stepped back to test the same index
                ' again. If layers 3 and 4 both match, 3 is deleted, i goes back to 2 and then up
                ' to 3, which now holds the old layer 4.
                While i <= AxLayers.Count
                    If LayerNames.Contains(AxLayers.get_Name(i)) Then
                        AxLayers.DeleteLayer(i)
                        i -= 1
                    End If
                    i += 1
                End While
            End If
            ' Problem layers

            layerColor = Color.LightCoral
            ' Packs the colour as R*65536 + G*256 + B; LightCoral (240,128,128) gives 15728640 +
            ' 32768 + 128 = 15761536.
            colorint = layerColor.R * (256 * 256) + layerColor.G * 256 + layerColor.B
            ' The returned layer ID is kept in a module field for MarkZoneNotEnoughReinf and for
            ' the visible-layer list set at the end.
            LayerofProblemXt = AxLayers.AddLayer(My.Resources.Resources.ResourceManager.GetString("clReinfConstrXtop_HeaderText_" & Resourcelang), colorint, 3, 0.2)

            layerColor = Color.LightSteelBlue
            colorint = layerColor.R * (256 * 256) + layerColor.G * 256 + layerColor.B
            LayerofProblemXb = AxLayers.AddLayer(My.Resources.Resources.ResourceManager.GetString("clReinfConstrXbottom_HeaderText_" & Resourcelang), colorint, 3, 0.2)

            layerColor = Color.Khaki
            colorint = layerColor.R * (256 * 256) + layerColor.G * 256 + layerColor.B
            LayerofProblemYt = AxLayers.AddLayer(My.Resources.Resources.ResourceManager.GetString("clReinfConstrYtop_HeaderText_" & Resourcelang), colorint, 3, 0.2)

            layerColor = Color.LightGreen
            colorint = layerColor.R * (256 * 256) + layerColor.G * 256 + layerColor.B
            LayerofProblemYb = AxLayers.AddLayer(My.Resources.Resources.ResourceManager.GetString("clReinfConstrYbottom_HeaderText_" & Resourcelang), colorint, 3, 0.2)

            ' Dimension Layers

            If DrawDimensions Then
                ' One colour serves all four dimension layers; CreateDimensions reads the colour
                ' and pen back from each layer.
                layerColor = Color.MediumVioletRed
                colorint = layerColor.R * (256 * 256) + layerColor.G * 256 + layerColor.B
                LayerDimensionsXt = AxLayers.AddLayer(My.Resources.Resources.ResourceManager.GetString("strDimensions_" & Resourcelang) & " " & My.Resources.Resources.ResourceManager.GetString("clReinfConstrXtop_HeaderText_" & Resourcelang), colorint, 0, 0.2)

                LayerDimensionsXb = AxLayers.AddLayer(My.Resources.Resources.ResourceManager.GetString("strDimensions_" & Resourcelang) & " " & My.Resources.Resources.ResourceManager.GetString("clReinfConstrXbottom_HeaderText_" & Resourcelang), colorint, 0, 0.2)

                LayerDimensionsYt = AxLayers.AddLayer(My.Resources.Resources.ResourceManager.GetString("strDimensions_" & Resourcelang) & " " & My.Resources.Resources.ResourceManager.GetString("clReinfConstrYtop_HeaderText_" & Resourcelang), colorint, 0, 0.2)

                LayerDimensionsYb = AxLayers.AddLayer(My.Resources.Resources.ResourceManager.GetString("strDimensions_" & Resourcelang) & " " & My.Resources.Resources.ResourceManager.GetString("clReinfConstrYbottom_HeaderText_" & Resourcelang), colorint, 0, 0.2)
            End If
        End If

        ' Each entry is handed to GroupReinforcement as its layer index. DoEvents lets a pending
        ' cancel request be processed, so that BolAbbrechen can be seen between layers.
        For i As Integer = 0 To LayerstoDo.Count - 1
            Application.DoEvents()
            ' A cancel jumps to Abbruchfehler, which returns an empty list instead of
            ' CreatedReinfID.
            If BolAbbrechen Then GoTo Abbruchfehler
            GroupReinforcement(LayerstoDo(i))
        Next
        ' Debug.Print output appears only in debug builds and does not affect the result.
        Debug.Print("Xt" & AxLayers.IsEmpty(LayerofProblemXt))
        Debug.Print("XB" & AxLayers.IsEmpty(LayerofProblemXb))
        Debug.Print("yt" & AxLayers.IsEmpty(LayerofProblemYt))
        Debug.Print("yb" & AxLayers.IsEmpty(LayerofProblemYb))
        ' The flag is set by any MarkZoneNotEnoughReinf call since the layers were last rebuilt,
        ' so one message covers all layers of the run.
        If LayersforProblemsHasDrawings Then
            MsgBox(My.Resources.Resources.ResourceManager.GetString("str_ProblemLayers_" & Resourcelang))
        End If
        ' The active window shows the problem layers, and the dimension layers when they are drawn.
        Dim LayerList As Array = If(DrawDimensions, {LayerofProblemXt, LayerofProblemXb, LayerofProblemYt, LayerofProblemYb, LayerDimensionsXt, LayerDimensionsXb, LayerDimensionsYt, LayerDimensionsYb}, {LayerofProblemXt, LayerofProblemXb, LayerofProblemYt, LayerofProblemYb})
        AxWindows.SetVisibleLayerIDs(AxWindows.ActiveWindowIndex, LayerList)
        Return CreatedReinfID

Abbruchfehler:
        DoInErrorHandler()
        Return New List(Of Integer)
    End Function

    ''' <summary>
    ''' Returns True when the two cells share a full edge, tested in four orientations: item 2 to
    ''' the right of, above, to the left of or below item 1. Corner coordinates are compared exactly
    ''' on x, y and z, without the 0.001 tolerance of IsSameNode, so cells whose corners differ by
    ''' rounding do not count as touching.
    ''' </summary>
    Private Function GridElementsAreTouching(GridItem1 As GridItemInfo, GridItem2 As GridItemInfo) As Boolean
        ' Item 2 to the right: item 1's right edge (BR, TR) equals item 2's left edge (BL, TL).
        If GridItem1.BRCorner.x = GridItem2.BLCorner.x And GridItem1.BRCorner.y = GridItem2.BLCorner.y And GridItem1.BRCorner.z = GridItem2.BLCorner.z Then
            If GridItem1.TRCorner.x = GridItem2.TLCorner.x And GridItem1.TRCorner.y = GridItem2.TLCorner.y And GridItem1.TRCorner.z = GridItem2.TLCorner.z Then
                Return True
            End If
        End If

        ' Item 2 above: item 1's top edge (TL, TR) equals item 2's bottom edge (BL, BR).
        If GridItem1.TLCorner.x = GridItem2.BLCorner.x And GridItem1.TLCorner.y = GridItem2.BLCorner.y And GridItem1.TLCorner.z = GridItem2.BLCorner.z Then
            If GridItem1.TRCorner.x = GridItem2.BRCorner.x And GridItem1.TRCorner.y = GridItem2.BRCorner.y And GridItem1.TRCorner.z = GridItem2.BRCorner.z Then
                Return True
            End If
        End If

        ' Item 2 to the left: item 1's left edge (TL, BL) equals item 2's right edge (TR, BR).
        If GridItem1.TLCorner.x = GridItem2.TRCorner.x And GridItem1.TLCorner.y = GridItem2.TRCorner.y And GridItem1.TLCorner.z = GridItem2.TRCorner.z Then
            If GridItem1.BLCorner.x = GridItem2.BRCorner.x And GridItem1.BLCorner.y = GridItem2.BRCorner.y And GridItem1.BLCorner.z = GridItem2.BRCorner.z Then
                Return True
            End If
        End If

        ' Item 2 below: item 1's bottom edge (BL, BR) equals item 2's top edge (TL, TR).
        If GridItem1.BLCorner.x = GridItem2.TLCorner.x And GridItem1.BLCorner.y = GridItem2.TLCorner.y And GridItem1.BLCorner.z = GridItem2.TLCorner.z Then
            If GridItem1.BRCorner.x = GridItem2.TRCorner.x And GridItem1.BRCorner.y = GridItem2.TRCorner.y And GridItem1.BRCorner.z = GridItem2.TRCorner.z Then
                Return True
            End If
        End If

        Return False
    End Function
    ''' <summary>
    ''' Returns a two-element array {outer index, inner index} for the first inner list holding
    ''' Item, found with List.IndexOf and so by the item's Equals, or {-1, -1} when no list holds
    ''' it. Outer lists are searched in order, and the first hit ends the search.
    ''' </summary>
    Private Function getPositionInList(Item As GridItemInfo, List As List(Of List(Of GridItemInfo))) As Array

        Dim ItemPosition(1) As Integer
        ItemPosition(0) = -1
        ItemPosition(1) = -1

        Dim ix As Integer

        For i As Integer = 0 To List.Count - 1
            ix = List(i).IndexOf(Item)
            If ix > -1 Then
                ItemPosition(0) = i
                ItemPosition(1) = ix

                Exit For
            End If
        Next

        Return ItemPosition
    End Function
    ''' <summary>
    ''' Counts cells whose IsNone is True across all rows. GroupReinforcement uses IsNone to mark
    ''' cells already assigned to a group, so this count equals rows*cols once every cell is
    ''' grouped.
    ''' </summary>
    Private Function getNumberofNoneItems(Grid As List(Of List(Of GridItemInfo))) As Integer
        Dim sum As Integer = 0


        For Each GridRow As List(Of GridItemInfo) In Grid
            sum += GridRow.FindAll(Function(x) x.IsNone).Count
        Next

        Return sum

    End Function
    ''' <summary>
    ''' Builds a zero-filled table indexed [column][row], the transpose of Grid's [row][column]
    ''' layout: a grid of 3 rows by 5 columns gives 5 lists of 3 zeros. The column count is read
    ''' from Grid(0), so all rows are taken to be that long.
    ''' </summary>
    Private Function setEmpty2DList(Grid As List(Of List(Of GridItemInfo))) As List(Of List(Of Integer))
        Dim rows As Integer, cols As Integer
        rows = Grid.Count
        cols = Grid(0).Count
        Dim OutputList As New List(Of List(Of Integer))

        For col As Integer = 0 To cols - 1
            Dim lst As New List(Of Integer)
            OutputList.Add(lst)
            For row As Integer = 0 To rows - 1
                OutputList(col).Add(0)
            Next
        Next
        Return OutputList
    End Function
    ''' <summary>
    ''' Tests whether the pair {x, y} in A is already in the polygon by comparing the first two
    ''' elements of each entry; elements of Array are compared late-bound as Object. The scan is
    ''' linear, so each call from the corner test in GroupReinforcement walks the whole group built
    ''' so far.
    ''' </summary>
    Private Function ArrayIsContainedInList(current_polygon As List(Of Array), A As Array) As Boolean
        Dim test As Boolean = False
        For i As Integer = 0 To current_polygon.Count - 1
            If current_polygon(i)(0) = A(0) And current_polygon(i)(1) = A(1) Then
                test = True
                Exit For
            End If
        Next
        Return test
    End Function
    ''' <summary>
    ''' Splits GridInfo into groups of 4-connected cells sharing the same ReinfID(layer) by a
    ''' breadth-first fill, shows the values in the debug grid, and sends each group to
    ''' SetActualReinforcement unless its ID is -1 or -2. GridInfo is indexed [row][column], the
    ''' visit table lst [column][row], and queue and polygon entries hold {column, row}.
    ''' </summary>
    Private Sub GroupReinforcement(layer As Object)
        Dim current_color As GridItemInfo, row_coord As Integer, col_coord As Integer

        Dim current_polygonS As New List(Of List(Of Array))
        Dim col, row As Integer
        Dim GridRows, GridCols As Integer
            GridRows = GridInfo.Count
            GridCols = GridInfo(0).Count

            ' A grid with zero columns ends here with a message, and no groups are built for this
            ' layer.
            If GridRows = 0 Or GridCols = 0 Then
                MsgBox("Error - grid length is 0. Reinforcement pattern cannot be defined. Please contact Contoso. ")
                Exit Sub
            End If

            ' The debug grid mirrors GridInfo, with every cell set to 60 by 60.
            formdebug.DataGridDebug.ColumnCount = GridCols
            formdebug.DataGridDebug.RowCount = GridRows
            Dim column As DataGridViewColumn

            'Set the column width for all columns.
            For col = 0 To GridCols - 1
                column = formdebug.DataGridDebug.Columns(col)
                column.Width = 60
            Next

            'Set the height of all rows.
            For row = 0 To GridRows - 1
                formdebug.DataGridDebug.Rows(row).Height = 60
            Next

            For row = 0 To GridRows - 1
                For col = 0 To GridCols - 1
                    ' DoEvents on each cell lets a cancel request through while the debug grid
                    ' fills.
                    Application.DoEvents()
                    If BolAbbrechen Then GoTo Abbruchfehler
                Dim ReinfID As Integer = GridInfo(row)(col).ReinfID(layer)
                ' Rows are written mirrored (GridRows - 1 - row), so grid row 0 appears at the
                ' bottom of the debug grid.
                formdebug.DataGridDebug.Rows(GridRows - 1 - row).Cells(col).Value = "x " & GridInfo(row)(col).axb & " " & GridInfo(row)(col).axt & vbNewLine &
                    "y" & GridInfo(row)(col).ayb & GridInfo(row)(col).ayt
                ' ReinfID values 0 to 10 each get a colour; any other value, -1 and -2 included,
                ' keeps the default cell colour.
                If ReinfID = 0 Then
                    formdebug.DataGridDebug.Rows(GridRows - 1 - row).Cells(col).Style.BackColor = Color.Red
                ElseIf ReinfID = 1 Then
                    formdebug.DataGridDebug.Rows(GridRows - 1 - row).Cells(col).Style.BackColor = Color.Blue
                ElseIf ReinfID = 2 Then
                    formdebug.DataGridDebug.Rows(GridRows - 1 - row).Cells(col).Style.BackColor = Color.Green
                ElseIf ReinfID = 3 Then
                    formdebug.DataGridDebug.Rows(GridRows - 1 - row).Cells(col).Style.BackColor = Color.Gold
                ElseIf ReinfID = 4 Then
                    formdebug.DataGridDebug.Rows(GridRows - 1 - row).Cells(col).Style.BackColor = Color.HotPink
                ElseIf ReinfID = 5 Then
                    formdebug.DataGridDebug.Rows(GridRows - 1 - row).Cells(col).Style.BackColor = Color.LightSalmon
                ElseIf ReinfID = 6 Then
                    formdebug.DataGridDebug.Rows(GridRows - 1 - row).Cells(col).Style.BackColor = Color.Beige
                ElseIf ReinfID = 7 Then
                    formdebug.DataGridDebug.Rows(GridRows - 1 - row).Cells(col).Style.BackColor = Color.BlueViolet
                ElseIf ReinfID = 8 Then
                    formdebug.DataGridDebug.Rows(GridRows - 1 - row).Cells(col).Style.BackColor = Color.ForestGreen
                ElseIf ReinfID = 9 Then
                    formdebug.DataGridDebug.Rows(GridRows - 1 - row).Cells(col).Style.BackColor = Color.Indigo
                ElseIf ReinfID = 10 Then
                    formdebug.DataGridDebug.Rows(GridRows - 1 - row).Cells(col).Style.BackColor = Color.Magenta
                End If
            Next
            Next
            formdebug.DataGridDebug.Refresh()

            Dim queue As New List(Of Array)
            ' Sets every cell's IsNone to False; from here on, True means the cell is assigned to
            ' a group of this layer. The loop variables are named col and row, but they index
            ' GridInfo as [row][column], and each cell is still covered.
            For col = 0 To GridInfo.Count - 1
                For row = 0 To GridInfo(col).Count - 1
                    GridInfo(col)(row).IsNone = False
                Next
            Next
            ' Each pass builds one group from a new seed; the loop stops once every cell is
            ' assigned.
            While getNumberofNoneItems(GridInfo) < (GridRows * GridCols)

            Dim bolfound As Boolean = False
            ' Scans column by column, from row 0 upwards, and takes the first unassigned cell as
            ' the seed; its ReinfID(layer) is the value the whole group must match.
            For col_coord = 0 To GridCols - 1
                For row_coord = 0 To GridRows - 1
                    current_color = GridInfo(row_coord)(col_coord)
                    col = col_coord
                    row = row_coord
                    If current_color.IsNone = False Then
                        bolfound = True
                        Exit For
                    End If
                Next
                If bolfound = True Then
                    Exit For
                End If
            Next

            'Fill current polygon
            If current_color Is Nothing Then
                MsgBox("Problem with defining current_color. Please contact Contoso.")
                Exit Sub
            End If

            ' The seed is marked X and selected in the debug grid.
            formdebug.DataGridDebug.Rows(GridRows - 1 - row).Cells(col).Value = "X"
            formdebug.DataGridDebug.ClearSelection()
            formdebug.DataGridDebug.Rows(GridRows - 1 - row).Cells(col).Selected = True
            formdebug.DataGridDebug.Refresh()

            ' Queue entries are {column, row, depth}, and the seed has depth 1. In lst, 0 means
            ' not reached in this group, a positive value is the depth at which the cell was
            ' queued, and -1 marks a cell rejected from this group.
            queue.Add({col, row, 1})
            Dim current_polygon1 As New List(Of Array)
            Dim lst As List(Of List(Of Integer)) = setEmpty2DList(GridInfo)
            lst(col)(row) = 1

            ' Breadth-first order: queue(0) is taken first, so all cells of depth n are handled
            ' before any cell of depth n+1.
            While queue.Count > 0
                'dequeue
                Dim s As Array = queue(0)
                queue.Remove(s)
                Dim x, y, z_ As Integer
                x = s(0)
                y = s(1)
                z_ = s(2)

                ' bolNeighbor, bolNeighbor1, bolNeighbor2 and bolNeighbor3 stand for the right,
                ' left, upper and lower neighbour. Each is set when that neighbour is in range,
                ' not yet reached in this group, not assigned to an earlier group, and has the
                ' group's ReinfID.
                Dim bolNeighbor, bolNeighbor1, bolNeighbor2, bolNeighbor3 As Boolean
                bolNeighbor = False
                If (x + 1) < GridCols Then
                        If lst(x + 1)(y) = 0 And GridInfo(y)(x + 1).IsNone = False Then
                            bolNeighbor = GridInfo(y)(x + 1).ReinfID(layer) = current_color.ReinfID(layer)
                        End If
                    End If
                    bolNeighbor1 = False
                If (x - 1) >= 0 Then
                        If lst(x - 1)(y) = 0 And GridInfo(y)(x - 1).IsNone = False Then
                            bolNeighbor1 = GridInfo(y)(x - 1).ReinfID(layer) = current_color.ReinfID(layer)
                        End If
                    End If
                    bolNeighbor2 = False
                If (y + 1) < GridRows Then
                        If lst(x)(y + 1) = 0 And GridInfo(y + 1)(x).IsNone = False Then
                            bolNeighbor2 = GridInfo(y + 1)(x).ReinfID(layer) = current_color.ReinfID(layer)
                        End If
                    End If
                bolNeighbor3 = False
                If (y - 1) >= 0 Then
                    If lst(x)(y - 1) = 0 And GridInfo(y - 1)(x).IsNone = False Then
                        bolNeighbor3 = GridInfo(y - 1)(x).ReinfID(layer) = current_color.ReinfID(layer)
                    End If
                End If

                ' When the right neighbour can be taken, the current cell is rejected (-1) if a
                ' cell of the same depth lies two to the right, or diagonally right-up or
                ' right-down with the cell between not taken (<1). Traced: seed (3,2), where cell
                ' (3,1) differs; (2,1) and (4,1) get depth 3, and (2,0) and (4,0) depth 4. When
                ' (2,0) is handled, (3,0) is free and lst(4,0) = 4, so (2,0) is rejected; (4,0) is
                ' kept and takes (3,0), so the group does not close around (3,1).
                If bolNeighbor Then
                    If (x + 2) < GridCols Then
                        If lst(x + 2)(y) = z_ Then
                            lst(x)(y) = -1
                        End If
                    End If

                    If (y + 1) < GridRows Then
                        If lst(x + 1)(y + 1) = z_ And lst(x)(y + 1) < 1 Then
                            lst(x)(y) = -1
                        End If
                    End If

                    If (y - 1) >= 0 Then
                        If lst(x + 1)(y - 1) = z_ And lst(x)(y - 1) < 1 Then
                            lst(x)(y) = -1
                        End If
                    End If
                End If
                ' end Neighbor action

                'Neighbor 1 action
                If bolNeighbor1 Then
                        ' For the left neighbour the three tests form an ElseIf chain, so only one
                        ' runs: the two-to-the-left test when x >= 2, else the left-up diagonal
                        ' when in range, else the left-down diagonal.
                        If (x - 2) >= 0 Then
                            If lst(x - 2)(y) = z_ Then
                                lst(x)(y) = -1
                            End If
                        ElseIf (y + 1) < GridRows Then
                            If lst(x - 1)(y + 1) = z_ And lst(x)(y + 1) < 1 Then
                                lst(x)(y) = -1
                            End If
                        ElseIf (y - 1) >= 0 Then
                            If lst(x - 1)(y - 1) = z_ And lst(x)(y - 1) < 1 Then
                                lst(x)(y) = -1
                            End If
                        End If

                    End If

                    'Neighbor 2 action
                    If bolNeighbor2 Then

                        ' Upper neighbour: the same rule turned upward, checking the same-depth
                        ' cell two above, or diagonally above-right or above-left with the cell
                        ' beside the current one not taken.
                        If (y + 2) < GridRows Then
                            If lst(x)(y + 2) = z_ Then

                                lst(x)(y) = -1
                            End If
                        End If

                        If (x + 1) < GridCols Then
                            If lst(x + 1)(y + 1) = z_ And lst(x + 1)(y) < 1 Then

                                lst(x)(y) = -1
                            End If
                        End If

                        If (x - 1) >= 0 Then
                            If lst(x - 1)(y + 1) = z_ And lst(x - 1)(y) < 1 Then

                                lst(x)(y) = -1
                            End If
                        End If

                    End If
                    'eND OF NEIGHBOR 2n action

                    'Neighbor3 action
                    If bolNeighbor3 Then
                        ' Lower neighbour: the same rule turned downward.
                        If (y - 2) >= 0 Then
                            If lst(x)(y - 2) = z_ Then
                                lst(x)(y) = -1
                            End If
                        End If


                        If (x + 1) < GridCols Then
                            If lst(x + 1)(y - 1) = z_ And lst(x + 1)(y) < 1 Then
                                lst(x)(y) = -1
                            End If
                        End If

                        If (x - 1) >= 0 Then
                            If lst(x - 1)(y - 1) = z_ And lst(x - 1)(y) < 1 Then
                                lst(x)(y) = -1
                            End If
                        End If
                    End If
                    'end of NEIGHBOR3 Action
                    If (ArrayIsContainedInList(current_polygon1, New Integer() {x + 1, y + 1}) And
                        (Not ArrayIsContainedInList(current_polygon1, New Integer() {x, y + 1})) And
                        (Not ArrayIsContainedInList(current_polygon1, New Integer() {x + 1, y}))) Or
                       (ArrayIsContainedInList(current_polygon1, New Integer() {x + 1, y - 1}) And
                         (Not ArrayIsContainedInList(current_polygon1, New Integer() {x, y - 1})) And
                        (Not ArrayIsContainedInList(current_polygon1, New Integer() {x + 1, y}))) Or
                       (ArrayIsContainedInList(current_polygon1, New Integer() {x - 1, y + 1}) And
                       (Not ArrayIsContainedInList(current_polygon1, New Integer() {x, y + 1})) And
                        (Not ArrayIsContainedInList(current_polygon1, New Integer() {x - 1, y}))) Or
                       (ArrayIsContainedInList(current_polygon1, New Integer() {x - 1, y - 1}) And
                        (Not ArrayIsContainedInList(current_polygon1, New Integer() {x, y - 1})) And
                        (Not ArrayIsContainedInList(current_polygon1, New Integer() {x - 1, y}))) Then
                        ' A cell is also rejected when a diagonal cell is already in the polygon
                        ' but neither cell between them is, so the group never joins two cells at
                        ' a corner only. With (1,1) in the polygon and neither (1,2) nor (2,1),
                        ' cell (2,2) is rejected.
                        lst(x)(y) = -1
                End If

                    ' Only an accepted cell spreads. Each neighbour taken is queued at depth z_ +
                    ' 1 and marked in lst at once, so no cell is queued twice. The cell then joins
                    ' the polygon, and IsNone marks it assigned; a rejected cell stays unassigned
                    ' and is picked up by a later pass.
                    If lst(x)(y) <> -1 Then
                        If bolNeighbor Then
                            queue.Add({x + 1, y, z_ + 1})
                            lst(x + 1)(y) = z_ + 1
                        End If
                        If bolNeighbor1 Then
                            queue.Add({x - 1, y, z_ + 1})
                            lst(x - 1)(y) = z_ + 1
                        End If
                        If bolNeighbor2 Then
                            queue.Add({x, y + 1, z_ + 1})
                            lst(x)(y + 1) = z_ + 1
                        End If
                        If bolNeighbor3 Then
                            queue.Add({x, y - 1, z_ + 1})
                            lst(x)(y - 1) = z_ + 1
                        End If
                        current_polygon1.Add({x, y})
                        GridInfo(y)(x).IsNone = True
                    End If

            End While

                ' Each pass adds one group, so groups are listed in the order their seeds were
                ' found.
                current_polygonS.Add(current_polygon1)
            End While

        ' Each group's value is read from its first entry, the seed, which is accepted first.
        ' Groups with value -1 or -2 get neither reinforcement nor a problem shape.
        For Each current_polygon1 As List(Of Array) In current_polygonS
            Dim list_ As New List(Of GridItemInfo)
            Dim layerIDvalue As Integer = GridInfo(current_polygon1(0)(1))(current_polygon1(0)(0)).ReinfID(layer)

            If (Not layerIDvalue = -1) And (Not layerIDvalue = -2) Then
                For index As Integer = 0 To current_polygon1.Count - 1
                    Dim item_ As GridItemInfo = GridInfo(current_polygon1(index)(1))(current_polygon1(index)(0))
                    list_.Add(item_)
                Next

                ' layer arrives As Object and is converted here to the Integer parameter.
                Call SetActualReinforcement(list_, layer, layerIDvalue)

            End If
        Next
        formdebug.DataGridDebug.Refresh()

        Exit Sub

Abbruchfehler:
        ' A cancel ends this layer; SetReinforcement checks BolAbbrechen again before any further
        ' layer.
        DoInErrorHandler()
        Exit Sub
    End Sub
    ''' <summary>
    ''' Compares each coordinate with a tolerance of 0.001: x values of 1.0005 and 1.0 match, while
    ''' 1.002 and 1.0 do not.
    ''' </summary>
    Public Function IsSameNode(Node1 As AxisVM.RPoint3d, Node2 As AxisVM.RPoint3d) As Boolean
        Dim Delta As Double = 0.001
        If Math.Abs(Node1.x - Node2.x) < Delta And Math.Abs(Node1.y - Node2.y) < Delta And Math.Abs(Node1.z - Node2.z) < Delta Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Counts the list entries equal to LinetoSearch in either direction, with endpoints matched by
    ''' IsSameNode.
    ''' </summary>
    Public Function getNumberOfLinesinList(List As List(Of AxisVM.RLine3d), LinetoSearch As AxisVM.RLine3d) As Integer
        Dim NumberofFound As Integer = 0
        For Each Line1 As AxisVM.RLine3d In List
            If IsSameNode(Line1.P1, LinetoSearch.P1) And IsSameNode(Line1.P2, LinetoSearch.P2) Then
                NumberofFound += 1
            ElseIf IsSameNode(Line1.P1, LinetoSearch.P2) And IsSameNode(Line1.P2, LinetoSearch.P1) Then
                NumberofFound += 1
            End If
        Next
        Return NumberofFound
    End Function
    ''' <summary>
    ''' Builds the outline of a group. Each cell gives its four edges, and an edge shared by two
    ''' cells of the group appears twice, once per cell, in either direction. Keeping only edges
    ''' found exactly once leaves the outline: two cells side by side give 8 edges, the shared one
    ''' twice (BR-TR of the left cell, BL-TL of the right), so 6 remain. Coordinates are matched
    ''' exactly.
    ''' </summary>
    Private Function getReinfPolygonsAroundZones(List As List(Of GridItemInfo)) As AxisVM.AxisVMLines3d
        Dim linesAroundReinfZones As New List(Of AxisVM.RLine3d)
        For Each GridItem As GridItemInfo In List
            Dim reinfline As AxisVM.RLine3d
            'Line1
            reinfline = New AxisVM.RLine3d With {
                .LineType = AxisVM.ELine3dType.ltStraightLine3d,
                .P1 = GridItem.BLCorner,
                .P2 = GridItem.TLCorner
            }
            linesAroundReinfZones.Add(reinfline)
            'Line2
            reinfline = New AxisVM.RLine3d With {
                .LineType = AxisVM.ELine3dType.ltStraightLine3d,
                .P1 = GridItem.TRCorner,
                .P2 = GridItem.TLCorner
            }
            linesAroundReinfZones.Add(reinfline)
            'Line3
            reinfline = New AxisVM.RLine3d With {
                .LineType = AxisVM.ELine3dType.ltStraightLine3d,
                .P1 = GridItem.BRCorner,
                .P2 = GridItem.TRCorner
            }
            linesAroundReinfZones.Add(reinfline)
            'Line4
            reinfline = New AxisVM.RLine3d With {
                .LineType = AxisVM.ELine3dType.ltStraightLine3d,
                .P1 = GridItem.BRCorner,
                .P2 = GridItem.BLCorner
            }
            linesAroundReinfZones.Add(reinfline)
        Next

        Dim LineList As New List(Of AxisVM.RLine3d)
        For n As Integer = 0 To linesAroundReinfZones.Count - 1
            Dim CurrentLine As AxisVM.RLine3d = linesAroundReinfZones(n)
            Dim ResultList As List(Of AxisVM.RLine3d)
            ResultList = linesAroundReinfZones.FindAll(Function(x) (x.P1.x = CurrentLine.P1.x And x.P1.y = CurrentLine.P1.y And x.P1.z = CurrentLine.P1.z And
                                                   x.P2.x = CurrentLine.P2.x And x.P2.y = CurrentLine.P2.y And x.P2.z = CurrentLine.P2.z) Or
                                                   (x.P1.x = CurrentLine.P2.x And x.P1.y = CurrentLine.P2.y And x.P1.z = CurrentLine.P2.z And
                                                   x.P2.x = CurrentLine.P1.x And x.P2.y = CurrentLine.P1.y And x.P2.z = CurrentLine.P1.z))
            If ResultList.Count = 1 Then
                If Not LineList.Contains(linesAroundReinfZones(n)) Then LineList.Add(linesAroundReinfZones(n))
            End If
        Next
        ' SortPolygon3dLines removes each line it chains from LineList, so LineList is empty
        ' afterwards only when every outline edge joined the one chain; the test before the return
        ' relies on this.
        Dim SortedLineList As List(Of AxisVM.RLine3d) = SortPolygon3dLines(LineList)

        Dim nodelist1 As New List(Of AxisVM.RPoint3d)
        Dim nodelist2 As New List(Of AxisVM.RPoint3d)
        For Each Line1 As AxisVM.RLine3d In SortedLineList
            nodelist1.Add(Line1.P1)
            nodelist1.Add(Line1.P2)
        Next
        ' Control node list that each node does only occur twice in the grouped node list
        Dim ListHasDoubleNodes As Boolean = False
        For n As Integer = 0 To nodelist1.Count - 1
            Dim CurrentNode As AxisVM.RPoint3d = nodelist1(n)
            ' In a single closed loop, each vertex occurs exactly twice, as the end of one line
            ' and the start of the next. A group that touches itself at one corner makes that
            ' vertex occur four times, and an unclosed chain leaves an end that occurs once;
            ' either case sets the flag.
            nodelist2 = nodelist1.FindAll(Function(x) x.x = CurrentNode.x And x.y = CurrentNode.y And x.z = CurrentNode.z)
            If nodelist2.Count <> 2 Then
                ListHasDoubleNodes = True
                Exit For
            End If
        Next
        ' Assign sorted lines into a new Lines3d object
        Dim ReinfLines3D As New List(Of AxisVM.AxisVMLines3d)
        Dim NewReinfLines3D As AxisVM.AxisVMLines3d
        ' The sorted lines are copied into a Lines3d object, the form the AxisVM calls below take.
        NewReinfLines3D = AxObjectCreator.NewLines3d()
        For j As Integer = 0 To SortedLineList.Count - 1
            NewReinfLines3D.Add(SortedLineList(j))
        Next
        ' Nothing tells SetActualReinforcement to skip the zone, as do lines left unchained.
        If Not ListHasDoubleNodes And LineList.Count = 0 Then
            Return NewReinfLines3D
        Else
            Return Nothing
        End If

    End Function
    ''' <summary>
    ''' Chains the lines head to tail, turning a line round where needed so each P1 equals the
    ''' previous P2. The passed list is emptied. After each match the scan restarts at index 0,
    ''' because -1 plus the increment gives 0. When no line left continues the chain (a second
    ''' loop), the chain ends there and those lines stay in the passed list.
    ''' </summary>
    Public Function SortPolygon3dLines(ListLine As List(Of AxisVM.RLine3d)) As List(Of AxisVM.RLine3d)
        Dim ListLine1 As New List(Of AxisVM.RLine3d)
        Dim SortedListLine As New List(Of AxisVM.RLine3d)
        Dim NewSortedLine As AxisVM.RLine3d
        Dim index As Integer = 0
        While (ListLine.Count <> 0)
            If index < ListLine.Count Then
                If SortedListLine.Count > 0 Then
                    If IsSamePoint(SortedListLine.Item(SortedListLine.Count - 1).P2, ListLine.Item(index).P2, True) Then
                        NewSortedLine.LineType = AxisVM.ELine3dType.ltStraightLine3d
                        NewSortedLine.P1 = ListLine.Item(index).P2
                        NewSortedLine.P2 = ListLine.Item(index).P1
                        SortedListLine.Add(NewSortedLine)
                        ListLine.RemoveAt(index)
                        index = -1
                    ElseIf IsSamePoint(SortedListLine.Item(SortedListLine.Count - 1).P2, ListLine.Item(index).P1, True) Then
                        NewSortedLine.LineType = AxisVM.ELine3dType.ltStraightLine3d
                        NewSortedLine.P1 = ListLine.Item(index).P1
                        NewSortedLine.P2 = ListLine.Item(index).P2
                        SortedListLine.Add(NewSortedLine)
                        ListLine.RemoveAt(index)
                        index = -1
                    End If
                Else
                    ' With an empty chain, the line at the current index (index 0 on the first
                    ' pass) starts the chain unchanged.
                    NewSortedLine.LineType = AxisVM.ELine3dType.ltStraightLine3d
                    NewSortedLine.P1 = ListLine.Item(index).P1
                    NewSortedLine.P2 = ListLine.Item(index).P2
                    SortedListLine.Add(NewSortedLine)
                    ListLine.RemoveAt(index)
                    index = -1
                End If
            Else
                Exit While
            End If
            index += 1
        End While
        Return SortedListLine
    End Function
    ''' <summary>
    ''' Turns one group of cells into actual reinforcement, or into a problem shape, on one layer.
    ''' ZoneID indexes that layer's zone list (ZonesXTop and the others); the last index of the list
    ''' goes to the problem layer. Covers come either from the zone data or from the slab's
    ''' reinforcement parameters, chosen by bolCoverfromSlab.
    ''' </summary>
    Private Sub SetActualReinforcement(GroupedZones As List(Of GridItemInfo), layer As Integer, ZoneID As Integer)
        ' The numeric labels through this method let the error handler report Err.Erl, the last
        ' label passed before the error.
        On Error GoTo ErrHandler
1:      Application.DoEvents()
        If BolAbbrechen Then GoTo Abbruchfehler
        Dim bottomcovertop As Double
        Dim bottomcoverbottom As Double
        Dim dxt, dxb, dyt, dyb As Double
        Dim DirectionTop, DirectionBottom As AxisVM.EReinforcementDirection
        ' Nothing comes back when the outline could not be chained into one closed loop; the zone
        ' is then left without reinforcement and without a problem shape.
        Dim Polygon As AxisVM.AxisVMLines3d = getReinfPolygonsAroundZones(GroupedZones)
2:      If Polygon Is Nothing Then
            AxModel.Refresh()
            AxApp.Visible = AxisVM.ELongBoolean.lbTrue
            MsgBox("Error in function getReinfPolygonsAroundZones - contour Polygon could not be found. Reinforcement for zone cannot be defined. Please contact Contoso.")
            Exit Sub
        End If

        ' These arrays feed Array.CreateInstance(type, lengths, lowerBounds).
        Dim LowerBounds = New Integer(0) {1}
        Dim NumberOfElements = New Integer(0) {1}
4:      Dim NoElements(0) As Integer
        ' The lengths are NoElements {0} and the lower bounds NumberOfElements {1}, giving an
        ' empty array indexed from 1; it fills the reinforcement slots that are not being set.
        Dim ReinfParams_array As Array = Array.CreateInstance(GetType(AxisVM.RActualReinforcement), NoElements, NumberOfElements)
        Dim Pol As AxisVM.AxisVMLines3d
        ' Edges running in the same direction are merged, so each straight side becomes one line
        ' before clipping.
        Pol = CleanUpPolygon(Polygon)

5:      If bolRecheckPolygon Then
6:          Pol = RecheckPolygon(Pol)
        Else
7:          Pol = Pol
        End If

        Dim AddReinfringID As Integer

8:      Debug.Print(ZonesXTop.Max(Function(x) x.ActualReinf.ds))

        ' Get concrete cover of reinforcement
        Dim CoverXTop As Double
        Dim CoverXBottom As Double
        Dim CoverYTop As Double
        Dim CoverYBottom As Double
        Dim zoneList As New List(Of ZoneInfo)
        Dim rect_ReinforcementParams As AxisVM.RReinforcementParameters
        Dim ReinfParams_arrayIN As System.Array
9:      AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).DomainsfromAxisVM(0).GetReinforcementParameters(rect_ReinforcementParams, ReinfParams_arrayIN)
        ' The parameter array is read as the structure for the active design code: ndcSwiss_SIA26x uses
        ' the SIA layout and the codes listed below use the EC layout. For any other code the covers,
        ' directions and d values keep their defaults, and a Nothing from ByteArrayToStruct also
        ' gives a default structure.
        If AxisVMVariables.AxSettings.NationalDesignCode = AxisVM.ENationalDesignCode.ndcSwiss_SIA26x Then

10:         Dim objValue As Object = ByteArrayToStruct(ConvertToBytes(ReinfParams_arrayIN), GetType(AxisVM.RReinforcementParameters_SIA))
            Dim structtempror_SIA As AxisVM.RReinforcementParameters_SIA

            structtempror_SIA = If((objValue Is Nothing), New AxisVM.RReinforcementParameters_SIA(), CType(objValue, AxisVM.RReinforcementParameters_SIA))
            bottomcovertop = structtempror_SIA.ct
            bottomcoverbottom = structtempror_SIA.cb
            DirectionTop = structtempror_SIA.MainDirectionTop
            DirectionBottom = structtempror_SIA.MainDirectionBottom

            dxt = structtempror_SIA.dxt
            dxb = structtempror_SIA.dxb
            dyt = structtempror_SIA.dyt
            dyb = structtempror_SIA.dyb
        ElseIf (AxisVMVariables.AxSettings.NationalDesignCode = AxisVM.ENationalDesignCode.ndcEuroCode Or
                        AxisVMVariables.AxSettings.NationalDesignCode = AxisVM.ENationalDesignCode.ndcEuroCode_SK Or
                        AxisVMVariables.AxSettings.NationalDesignCode = AxisVM.ENationalDesignCode.ndcEuroCode_GER Or
                        AxisVMVariables.AxSettings.NationalDesignCode = AxisVM.ENationalDesignCode.ndcEuroCode_Austrian Or
                        AxisVMVariables.AxSettings.NationalDesignCode = AxisVM.ENationalDesignCode.ndcEuroCode_UK Or
                        AxisVMVariables.AxSettings.NationalDesignCode = AxisVM.ENationalDesignCode.ndcEuroCode_NL Or
                        AxisVMVariables.AxSettings.NationalDesignCode = AxisVM.ENationalDesignCode.ndcEuroCode_FIN Or
                        AxisVMVariables.AxSettings.NationalDesignCode = AxisVM.ENationalDesignCode.ndcEuroCode_RO Or
                        AxisVMVariables.AxSettings.NationalDesignCode = AxisVM.ENationalDesignCode.ndcEuroCode_HU Or
                        AxisVMVariables.AxSettings.NationalDesignCode = AxisVM.ENationalDesignCode.ndcEuroCode_CZ Or
                        AxisVMVariables.AxSettings.NationalDesignCode = AxisVM.ENationalDesignCode.ndcEuroCode_B Or
                        AxisVMVariables.AxSettings.NationalDesignCode = AxisVM.ENationalDesignCode.ndcEuroCode_PL Or
                        AxisVMVariables.AxSettings.NationalDesignCode = AxisVM.ENationalDesignCode.ndcEuroCode_DK Or
                        AxisVMVariables.AxSettings.NationalDesignCode = AxisVM.ENationalDesignCode.ndcEuroCode_S) Then

11:         Dim objValue As Object = ByteArrayToStruct(ConvertToBytes(ReinfParams_arrayIN), GetType(AxisVM.RReinforcementParameters_EC))
            Dim structtempror_EC As AxisVM.RReinforcementParameters_EC
            structtempror_EC = If((objValue Is Nothing), New AxisVM.RReinforcementParameters_EC(), CType(objValue, AxisVM.RReinforcementParameters_EC))

            bottomcovertop = structtempror_EC.ct
            bottomcoverbottom = structtempror_EC.cb
            DirectionTop = structtempror_EC.MainDirectionTop
            DirectionBottom = structtempror_EC.MainDirectionBottom

            dxt = structtempror_EC.dxt
            dxb = structtempror_EC.dxb
            dyt = structtempror_EC.dyt
            dyb = structtempror_EC.dyb
        End If

        ' The main direction gets the cover itself, and the other direction that cover plus an
        ' offset. Without bolCoverfromSlab, the main cover is the first zone's Cover and the other
        ' adds the largest bar diameter ds of the zones except the last: 30 and 12 give 42. With
        ' it, the main cover is ct and the other is ct + dxt/2: 30 and 20 give 40.
        If DirectionTop = AxisVM.EReinforcementDirection.rdX Then
12:         zoneList.AddRange(ZonesXTop)
            ' The last zone is the one sent to the problem layer, so its ds does not count toward
            ' the maximum.
            zoneList.RemoveAt(zoneList.Count - 1)
            If Not bolCoverfromSlab Then

                CoverXTop = ZonesXTop(0).ActualReinf.Cover
                CoverYTop = CoverXTop + zoneList.Max(Function(x) x.ActualReinf.ds)
            Else
                CoverXTop = bottomcovertop
                CoverYTop = bottomcovertop + dxt / 2

            End If
        Else
13:         zoneList.AddRange(ZonesYTop)
            zoneList.RemoveAt(zoneList.Count - 1)
            If Not bolCoverfromSlab Then

                CoverYTop = ZonesYTop(0).ActualReinf.Cover
                CoverXTop = CoverYTop + zoneList.Max(Function(x) x.ActualReinf.ds)
            Else
                CoverYTop = bottomcovertop
                CoverXTop = bottomcovertop + dyt / 2
            End If
        End If
        ' Cleared so that the bottom maximum uses bottom zones only.
        zoneList.Clear()
        ' Bottom side: the same rule, using cb and dxb or dyb.
        If DirectionBottom = AxisVM.EReinforcementDirection.rdX Then
14:         zoneList.AddRange(ZonesXBottom)
            zoneList.RemoveAt(zoneList.Count - 1)
            If Not bolCoverfromSlab Then

                CoverXBottom = ZonesXBottom(0).ActualReinf.Cover
                CoverYBottom = CoverXBottom + zoneList.Max(Function(x) x.ActualReinf.ds)
            Else
                CoverXBottom = bottomcoverbottom
                CoverYBottom = bottomcoverbottom + dxb / 2
            End If
        Else
15:         zoneList.AddRange(ZonesYBottom)
            zoneList.RemoveAt(zoneList.Count - 1)
            If Not bolCoverfromSlab Then

                CoverYBottom = ZonesYBottom(0).ActualReinf.Cover
                CoverXBottom = CoverYBottom + zoneList.Max(Function(x) x.ActualReinf.ds)
            Else
                CoverYBottom = bottomcoverbottom
                CoverXBottom = bottomcoverbottom + dyb / 2
            End If
        End If
        Dim actualReinf As New AxisVM.RActualReinforcement
        Dim ActualReinfSet As System.Array
        ' Here the lengths are {1} and the lower bounds {1}, giving one element at index 1, which
        ' ActualReinfSet(1) fills below.
        ActualReinfSet = Array.CreateInstance(GetType(AxisVM.RActualReinforcement), LowerBounds, NumberOfElements)

        ' Each layer reads its own zone list and cover.
        If layer = ReinfPosition.erfXTop Then
16:         If ZoneID = ZonesXTop.Count - 1 Then 'This is the last zone with remaining area, it must go in Problems layer
17:             MarkZoneNotEnoughReinf(Pol, LayerofProblemXt)
            Else
18:             actualReinf = ZonesXTop(ZoneID).ActualReinf
                actualReinf.Cover = CoverXTop
                ActualReinfSet(1) = actualReinf
19:             AddReinfringID = AxActualReinforcement.AddPolygonReinforcement_vb(Pol, ReinfParams_array, ActualReinfSet, ReinfParams_array, ReinfParams_array)
                ' IDs of 0 or below are not recorded.
                If AddReinfringID > 0 Then CreatedReinfID.Add(AddReinfringID)
20:             If DrawDimensions Then CreateDimensions(Pol, LayerDimensionsXt)
            End If

        ElseIf layer = ReinfPosition.erfXBottom Then
21:         If ZoneID = ZonesXBottom.Count - 1 Then 'This is the last zone with remaining area, it must go in Problems layer
                MarkZoneNotEnoughReinf(Pol, LayerofProblemXb)
            Else
                actualReinf = ZonesXBottom(ZoneID).ActualReinf
                actualReinf.Cover = CoverXBottom
                ActualReinfSet(1) = actualReinf
                AddReinfringID = AxActualReinforcement.AddPolygonReinforcement_vb(Pol, ActualReinfSet, ReinfParams_array, ReinfParams_array, ReinfParams_array)
                If AddReinfringID > 0 Then CreatedReinfID.Add(AddReinfringID)

                If DrawDimensions Then CreateDimensions(Pol, LayerDimensionsXb)
            End If

        ElseIf layer = ReinfPosition.erfYTop Then
22:         If ZoneID = ZonesYTop.Count - 1 Then 'This is the last zone with remaining area, it must go in Problems layer
                MarkZoneNotEnoughReinf(Pol, LayerofProblemYt)
            Else
                actualReinf = ZonesYTop(ZoneID).ActualReinf
                actualReinf.Cover = CoverYTop
                ActualReinfSet(1) = actualReinf
                AddReinfringID = AxActualReinforcement.AddPolygonReinforcement_vb(Pol, ReinfParams_array, ReinfParams_array, ReinfParams_array, ActualReinfSet)
                If AddReinfringID > 0 Then CreatedReinfID.Add(AddReinfringID)
                If DrawDimensions Then CreateDimensions(Pol, LayerDimensionsYt)
            End If

        ElseIf layer = ReinfPosition.erfYBottom Then
23:         If ZoneID = ZonesYBottom.Count - 1 Then 'This is the last zone with remaining area, it must go in Problems layer
                MarkZoneNotEnoughReinf(Pol, LayerofProblemYb)
            Else
                actualReinf = ZonesYBottom(ZoneID).ActualReinf
                actualReinf.Cover = CoverYBottom
                ActualReinfSet(1) = actualReinf
                AddReinfringID = AxActualReinforcement.AddPolygonReinforcement_vb(Pol, ReinfParams_array, ReinfParams_array, ActualReinfSet, ReinfParams_array)
                If AddReinfringID > 0 Then CreatedReinfID.Add(AddReinfringID)
                If DrawDimensions Then CreateDimensions(Pol, LayerDimensionsYb)
            End If
        End If
24:     AxModel.Refresh()

        Exit Sub

ErrHandler:
        ' Reports the error number, the label from Erl and the description, then leaves without
        ' adding anything further.
        MsgBox(Err.Number & " on line " & Err.Erl & vbNewLine & Err.Description) : Exit Sub
Abbruchfehler:
        ' Reached when BolAbbrechen is set at the start.
        DoInErrorHandler()
    End Sub

    ''' <summary>
    ''' For each polygon edge, draws on layer LayID a dimension line moved 0.15 to the left of the
    ''' edge's P1-to-P2 direction, four short ticks at its ends, and the edge length as text at its
    ''' middle. For an edge from (0,0) to (2,0): P1 - P2 = (-2,0) turns to (0,-2), unit (0,-1), and
    ''' times -0.15 gives a shift of (0,0.15), so the line runs from (0,0.15) to (2,0.15), labelled
    ''' 2 m.
    ''' </summary>
    Public Sub CreateDimensions(Polygon As AxisVM.AxisVMLines3d, LayID As Integer)
        Dim RDimensionParams As New AxisVM.RDimensionLineParameters
        Dim RLayerShapeAttributes As New AxisVM.RLayerShapeAttributes
        Dim RlayerTextParams As New AxisVM.RLayerTextParams
        RDimensionParams.DisplayUnit = 1
        RDimensionParams.LabelDistance = 0
        RDimensionParams.LabelInside = 1
        RDimensionParams.LabelOrientation = AxisVM.EDimensionLabelOrientation.dloHorizontal
        RDimensionParams.LayerID = LayID
        RDimensionParams.TickMarkStyle = AxisVM.EDimensionStyle.dsNormalTick
        RLayerShapeAttributes.Colour = AxLayers.get_Colour(LayID)
        RLayerShapeAttributes.LayerIndex = LayID
        RLayerShapeAttributes.PenStyle = AxLayers.get_PenStyle(LayID)
        RLayerShapeAttributes.PenWidth = AxLayers.get_PenWidth(LayID)
        ' Polygon items are read from index 1 to Count.
        For n As Integer = 1 To Polygon.Count
            Dim line1 As AxisVM.RLine3d
            Polygon.GetItem(n, line1)
            Dim Dimline As AxisVM.RLine3d
            Dim LengthText As String
            ' Each shape gets its own one-line Lines3d object, since AddShape takes a Lines3d.
            Dim Dimlines As AxisVM.AxisVMLines3d = New AxisVM.AxisVMLines3dClass()
            Dim NewLine1 As AxisVM.AxisVMLines3d = New AxisVM.AxisVMLines3dClass()
            Dim NewLine2 As AxisVM.AxisVMLines3d = New AxisVM.AxisVMLines3dClass()
            Dim NewLine3 As AxisVM.AxisVMLines3d = New AxisVM.AxisVMLines3dClass()
            Dim NewLine4 As AxisVM.AxisVMLines3d = New AxisVM.AxisVMLines3dClass()
            Dim AbstandZurMasslinie As Double = -0.15

            'amount to move
            Dim translate As AxisVM.RPoint3d = VectorSubstraction(line1.P1, line1.P2)
            Dim offset As AxisVM.RPoint3d = getOffsetVector(translate)
            Dim OffsetLength As Double = VectorLength(offset)
            Dim DirectionVector As New AxisVM.RPoint3d
            ' The unit normal is rounded to three decimals; its z is not set.
            DirectionVector.x = Math.Round(offset.x / OffsetLength, 3)
            DirectionVector.y = Math.Round(offset.y / OffsetLength, 3)
            'moveNode1
            Dim NewP1 As New AxisVM.RPoint3d
            NewP1.x = Math.Round(line1.P1.x + DirectionVector.x * AbstandZurMasslinie, 3)
            NewP1.y = Math.Round(line1.P1.y + DirectionVector.y * AbstandZurMasslinie, 3)
            NewP1.z = Math.Round(line1.P1.z, 3)
            Dimline.P1 = NewP1
            Dim LineTickP1 As New AxisVM.RLine3d
            ' The first tick crosses the end at a fixed 45 degrees, 0.05 each way in x and y; the
            ' second runs along the normal, 0.05 to each side.
            LineTickP1.P1.x = NewP1.x + 0.05
            LineTickP1.P1.y = NewP1.y + 0.05
            LineTickP1.P1.z = NewP1.z
            LineTickP1.P2.x = NewP1.x - 0.05
            LineTickP1.P2.y = NewP1.y - 0.05
            LineTickP1.P2.z = NewP1.z
            Dim LineTickP1_2 As New AxisVM.RLine3d
            LineTickP1_2.P1.x = NewP1.x + (DirectionVector.x * 0.05)
            LineTickP1_2.P1.y = NewP1.y + (DirectionVector.y * 0.05)
            LineTickP1_2.P1.z = NewP1.z
            LineTickP1_2.P2.x = NewP1.x - (DirectionVector.x * 0.05)
            LineTickP1_2.P2.y = NewP1.y - (DirectionVector.y * 0.05)
            LineTickP1_2.P2.z = NewP1.z
            'moveNode2
            Dim NewP2 As New AxisVM.RPoint3d
            NewP2.x = Math.Round(line1.P2.x + DirectionVector.x * AbstandZurMasslinie, 3)
            NewP2.y = Math.Round(line1.P2.y + DirectionVector.y * AbstandZurMasslinie, 3)
            NewP2.z = Math.Round(line1.P2.z, 3)
            Dimline.P2 = NewP2
            Dim LineTickP2 As New AxisVM.RLine3d
            LineTickP2.P1.x = NewP2.x + 0.05
            LineTickP2.P1.y = NewP2.y + 0.05
            LineTickP2.P1.z = NewP2.z
            LineTickP2.P2.x = NewP2.x - 0.05
            LineTickP2.P2.y = NewP2.y - 0.05
            LineTickP2.P2.z = NewP2.z
            Dim LineTickP2_2 As New AxisVM.RLine3d
            LineTickP2_2.P1.x = NewP2.x + (DirectionVector.x * 0.05)
            LineTickP2_2.P1.y = NewP2.y + (DirectionVector.y * 0.05)
            LineTickP2_2.P1.z = NewP2.z
            LineTickP2_2.P2.x = NewP2.x - (DirectionVector.x * 0.05)
            LineTickP2_2.P2.y = NewP2.y - (DirectionVector.y * 0.05)
            LineTickP2_2.P2.z = NewP2.z
            Dimlines.Add(Dimline)
            NewLine1.Add(LineTickP1)
            NewLine2.Add(LineTickP2)
            NewLine3.Add(LineTickP1_2)
            NewLine4.Add(LineTickP2_2)
            ' The dimension line is drawn at pen width 0.2 and the ticks at 0.4, overriding the
            ' layer width copied above.
            RLayerShapeAttributes.PenWidth = 0.2
            AxLayers.AddShape(AxisVM.ELayerShapeType.lst3DLine, Dimlines, RLayerShapeAttributes)
            RLayerShapeAttributes.PenWidth = 0.4
            AxLayers.AddShape(AxisVM.ELayerShapeType.lst3DLine, NewLine1, RLayerShapeAttributes)
            AxLayers.AddShape(AxisVM.ELayerShapeType.lst3DLine, NewLine2, RLayerShapeAttributes)
            AxLayers.AddShape(AxisVM.ELayerShapeType.lst3DLine, NewLine3, RLayerShapeAttributes)
            AxLayers.AddShape(AxisVM.ELayerShapeType.lst3DLine, NewLine4, RLayerShapeAttributes)
            Dim textPos As New AxisVM.RPoint3d
            textPos.x = (NewP1.x + NewP2.x) / 2
            textPos.y = (NewP1.y + NewP2.y) / 2
            textPos.z = (NewP1.z + NewP2.z) / 2

            RlayerTextParams.AlignmentPoint1 = textPos
            RlayerTextParams.AlignmentPoint2 = textPos
            RlayerTextParams.Angle = 0
            RlayerTextParams.Colour = AxLayers.get_Colour(LayID)
            RlayerTextParams.FontSize = 0.12
            ' A normal with an x part, as on vertical or sloped sides, gives a label turned 90
            ' degrees and moved 0.1 toward -x. A horizontal side, whose normal lies only in y,
            ' gets an unrotated label aligned left.
            If DirectionVector.x <> 0 Then
                RlayerTextParams.Angle = 90
                RlayerTextParams.AlignmentPoint1.x -= 0.1
                RlayerTextParams.AlignmentPoint2.x -= 0.1
                RlayerTextParams.HorizontalAlignment = AxisVM.ETextHorizontalAlignment.thaCenter
                RlayerTextParams.VerticalAlignment = AxisVM.ETextVerticalAlignment.tvaBottom
            ElseIf DirectionVector.y <> 0 Then
                RlayerTextParams.Angle = 0
                RlayerTextParams.HorizontalAlignment = AxisVM.ETextHorizontalAlignment.thaLeft
                RlayerTextParams.VerticalAlignment = AxisVM.ETextVerticalAlignment.tvaCenter
            Else
                RlayerTextParams.HorizontalAlignment = AxisVM.ETextHorizontalAlignment.thaLeft
                RlayerTextParams.VerticalAlignment = AxisVM.ETextVerticalAlignment.tvaBottom
            End If

            RlayerTextParams.LayerIndex = LayID
            RlayerTextParams.NormalVector = DirectionVector
            RlayerTextParams.PenStyle = AxLayers.get_PenStyle(LayID)
            RlayerTextParams.PenWidth = AxLayers.get_PenWidth(LayID)


            ' FormatNumber with no decimals rounds the length, so 2.4 gives 2 m and 2.6 gives 3 m.
            LengthText = FormatNumber(VectorLength(translate), 0) & " m"

            Dim textref = AxLayers.AddText(LengthText, "Arial", RlayerTextParams)

        Next
    End Sub

    ''' <summary>
    ''' Euclidean length rounded to three decimals: (3,4,0) gives 5.
    ''' </summary>
    Public Function VectorLength(Vector1 As AxisVM.RPoint3d) As Double
        Return Math.Round(Math.Sqrt(Math.Pow(Vector1.x, 2) + Math.Pow(Vector1.y, 2) + Math.Pow(Vector1.z, 2)), 3)
    End Function
    ''' <summary>
    ''' Component-wise Vector1 - Vector2, each component rounded to three decimals.
    ''' </summary>
    Public Function VectorSubstraction(Vector1 As AxisVM.RPoint3d, Vector2 As AxisVM.RPoint3d) As AxisVM.RPoint3d
        Dim VectorOut As New AxisVM.RPoint3d With {
        .x = Math.Round(Vector1.x - Vector2.x, 3),
        .y = Math.Round(Vector1.y - Vector2.y, 3),
        .z = Math.Round(Vector1.z - Vector2.z, 3)
        }
        Return VectorOut
    End Function
    ''' <summary>
    ''' Turns the vector 90 degrees counter-clockwise in the xy-plane, (x,y) to (-y,x), so (2,0)
    ''' gives (0,2); only x and y are set.
    ''' </summary>
    Public Function getOffsetVector(RefVector As AxisVM.RNode) As AxisVM.RNode
        Dim OffsetVect As New AxisVM.RNode()
        OffsetVect.x = -RefVector.y
        OffsetVect.y = RefVector.x
        Return OffsetVect
    End Function
    ''' <summary>
    ''' The same turn for RPoint3d; CreateDimensions builds its edge normals with it.
    ''' </summary>
    Public Function getOffsetVector(RefVector As AxisVM.RPoint3d) As AxisVM.RPoint3d
        Dim OffsetVect As New AxisVM.RPoint3d()
        OffsetVect.x = -RefVector.y
        OffsetVect.y = RefVector.x
        Return OffsetVect
    End Function
    Public Function CleanUpPolygon(Polygon As AxisVM.AxisVMLines3d) As AxisVM.AxisVMLines3d
        Dim Angle1, Angle2 As Double
        Dim OutPut As AxisVM.AxisVMLines3d = New AxisVM.AxisVMLines3dClass
        Dim CheckArray(Polygon.Count) As Boolean
        Dim FirstRLine3D, Rline3D As AxisVM.RLine3d
        For n As Integer = 1 To Polygon.Count - 1
            Polygon.GetItem(n, FirstRLine3D)
            Polygon.GetItem(n + 1, Rline3D)
            Angle1 = Math.Atan2(FirstRLine3D.P2.y - FirstRLine3D.P1.y, FirstRLine3D.P2.x - FirstRLine3D.P1.x)
            Angle2 = Math.Atan2(Rline3D.P2.y - Rline3D.P1.y, Rline3D.P2.x - Rline3D.P1.x)
            If Angle1 = Angle2 Then
                CheckArray(n + 1) = False
            Else
                CheckArray(n + 1) = True
            End If
        Next
        Polygon.GetItem(Polygon.Count, FirstRLine3D)
        Polygon.GetItem(1, Rline3D)
        Angle1 = Math.Atan2(FirstRLine3D.P2.y - FirstRLine3D.P1.y, FirstRLine3D.P2.x - FirstRLine3D.P1.x)
        Angle2 = Math.Atan2(Rline3D.P2.y - Rline3D.P1.y, Rline3D.P2.x - Rline3D.P1.x)
        If Angle1 = Angle2 Then
            CheckArray(1) = False
        Else
            CheckArray(1) = True
        End If
        Dim LastIndex As Integer = 0
        Dim OutLine As New AxisVM.RLine3d
        ' Finds the first corner line: index 0 is False, so LastIndex stops on the first True
        ' entry from index 1 on.
        While CheckArray(LastIndex) = False
            LastIndex += 1
        End While
        Dim i As Integer = LastIndex
        Dim Line1 As AxisVM.RLine3d
        Polygon.GetItem(i, Line1)
        OutLine.P1 = Line1.P1
        i += 1
        While i <> LastIndex
            If CheckArray(i) Then
                Polygon.GetItem(i, Line1)
                OutLine.P2 = Line1.P1
                OutPut.Add(OutLine)
                OutLine = New AxisVM.RLine3d()
                OutLine.P1 = Line1.P1
            End If
            If i < UBound(CheckArray, 1) Then
                i += 1
            Else
                i = 1
            End If
        End While
        ' The last open edge ends at the start of the first corner line, which closes the loop.
        Polygon.GetItem(LastIndex, Line1)
        OutLine.P2 = Line1.P1
        OutPut.Add(OutLine)
        Return OutPut

    End Function

    ''' <summary>
    ''' Draws the zone as a filled polygon in the problem layer's own colour and pen, sets
    ''' LayersforProblemsHasDrawings, and returns Nothing.
    ''' </summary>
    Public Function MarkZoneNotEnoughReinf(Pol As AxisVM.AxisVMLines3d, LayerID As Integer) As Object
        Dim RShapeAttr As New AxisVM.RLayerShapeAttributes
        RShapeAttr.Colour = AxLayers.get_Colour(LayerID)
        RShapeAttr.LayerIndex = LayerID
        RShapeAttr.PenStyle = AxLayers.get_PenStyle(LayerID)
        RShapeAttr.PenWidth = AxLayers.get_PenWidth(LayerID)
        AxLayers.AddShape(AxisVM.ELayerShapeType.lst3DPolygonFilled, Pol, RShapeAttr)
        LayersforProblemsHasDrawings = True
        Return Nothing
    End Function
    ''' <summary>
    ''' Clips the reinforcement outline to the outer contour of the current design entry's domains.
    ''' Contour vertices come from SortPolygonLines over the contour's members. Each outline edge is
    ''' then kept, cut at a contour crossing, or left out, and gaps where the outline ran outside
    ''' are closed by following contour vertices from the exit point to the entry point.
    ''' </summary>
    Public Function RecheckPolygon(ExistingPolygon As AxisVM.AxisVMLines3d) As AxisVM.AxisVMLines3d
        Dim NewPolygon As AxisVM.AxisVMLines3d = New AxisVM.AxisVMLines3dClass
        Dim ReinfCurrent As AxisVM.RLine3d
        Dim members() As Integer
        Dim LineIDs As Array
        Dim CounterClockwisePolygon As Array
        Dim membersIDHash As New List(Of Integer)
        For n As Integer = 0 To AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).DomainsfromAxisVM.Count - 1
            Dim ConturLineId As Array = AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).DomainsfromAxisVM(n).ContourLines
            For i As Integer = LBound(ConturLineId) To UBound(ConturLineId)
                membersIDHash.Add(ConturLineId(i))
            Next
        Next
        ' A contour line ID found more than once is shared by two domains and lies inside the
        ' combined area, so all its copies are removed: IDs {1,2,3,4} and {4,5,6,7} leave
        ' {1,2,3,5,6,7}.
        Dim ListOnlyFirstnumber As List(Of Integer) = membersIDHash.GroupBy(Function(m) m) _
                                                .Where(Function(g) g.Count > 1) _
                                                .Select(Function(g) g.Key).ToList
        For i As Integer = 0 To ListOnlyFirstnumber.Count - 1
            Dim min As Integer = ListOnlyFirstnumber(i)
            membersIDHash.RemoveAll(Function(value) value = min)
        Next

        Dim LowerBound As Integer() = New Integer(0) {1}
        Dim NumberOfElements As Integer() = New Integer() {membersIDHash.Count}
        ' Lengths {count} and lower bounds {1} give a 1-based array, filled from index 1.
        LineIDs = Array.CreateInstance(GetType(Integer), NumberOfElements, LowerBound)

        For i As Integer = 0 To membersIDHash.Count - 1
            LineIDs(i + 1) = membersIDHash(i)
        Next
        Dim MemId As Integer
        For m As Integer = LBound(LineIDs) To UBound(LineIDs)
            ' Each contour line must belong to a member; the first line without one ends the
            ' function with a message and a Nothing result.
            MemId = AxLines(CInt(LineIDs(m))).MemberID
            If MemId > 0 Then
                ' Each member is collected once, growing the array by one each time, so several
                ' lines of one member add it only once.
                If members Is Nothing Then
                    ReDim Preserve members(0)
                    members(0) = MemId
                ElseIf Not isInArray(MemId, members) Then
                    ReDim Preserve members(UBound(members) + 1)
                    members(UBound(members)) = MemId
                End If
            Else
                msg = "error reading member"
                MsbTitle = "No Member found"
                MsbStyle = MsgBoxStyle.Information Or MsgBoxStyle.SystemModal
                answer = MsgBox(msg, MsbStyle, MsbTitle)
                Exit Function
            End If

        Next
        ' The result is used as a ring of RPoint3d vertices indexed from 0: edge n runs from
        ' vertex n to n + 1, and the last edge runs back to vertex 0.
        CounterClockwisePolygon = SortPolygonLines(members)

        members = Nothing

        ' Store information about the cut lines in variables
        Dim CutLine As New CutLineInfo
        ' CutLine holds the contour edge (as a vertex pair) where the outline last crossed, and
        ' CutPoint the point there; CutLineStart holds the contour edge of the current crossing.
        ' bolLastPointOutside is True while a gap is open.
        Dim CutLineStart As New CutLineInfo
        Dim bolLastPointOutside As Boolean = False
        Dim CutPoint As AxisVM.RPoint3d

        ' For each line in contour vertices
        ' for every grouped inf where cut line status is start cut, end cut is stored in cutline
        For CurrentLine As Integer = 1 To ExistingPolygon.Count
            ExistingPolygon.GetItem(CurrentLine, ReinfCurrent)

            ' isInside classifies each end against the contour; any result other than iorOutside
            ' lets the end count as kept.
            Dim bolP1Inside As InsideOutsideResult = isInside(CounterClockwisePolygon, CounterClockwisePolygon.Length, ReinfCurrent.P1)
            Dim bolP2Inside As InsideOutsideResult = isInside(CounterClockwisePolygon, CounterClockwisePolygon.Length, ReinfCurrent.P2)
            ' An edge with neither end outside is kept whole, and bolLastPointOutside is cleared.
            If bolP1Inside <> InsideOutsideResult.iorOutside And bolP2Inside <> InsideOutsideResult.iorOutside Then
                NewPolygon.Add(ReinfCurrent)
                If bolLastPointOutside Then bolLastPointOutside = False
            ElseIf (bolP1Inside = InsideOutsideResult.iorInside And bolP2Inside = InsideOutsideResult.iorInside) Then
                Dim LastLine As AxisVM.RLine3d
                If NewPolygon.Count > 0 Then
                    NewPolygon.GetItem(NewPolygon.Count, LastLine)
                    CutPoint = LastLine.P2
                    bolLastPointOutside = True
                End If
            Else
                ' Otherwise each contour edge is tested for a crossing with this outline edge; the
                ' first crossing handled ends the search for this edge.
                For n As Integer = 0 To UBound(CounterClockwisePolygon)
                    Dim vertex1, vertex2 As Integer
                    Dim PoI As IntersectionData

                    If n = UBound(CounterClockwisePolygon) Then
                        vertex1 = n
                        vertex2 = 0
                    Else
                        vertex1 = n
                        vertex2 = n + 1
                    End If
                    Dim Q1 As AxisVM.RPoint3d = CType(CounterClockwisePolygon(vertex1), AxisVM.RPoint3d)
                    Dim Q2 As AxisVM.RPoint3d = CType(CounterClockwisePolygon(vertex2), AxisVM.RPoint3d)
                    PoI = GetIntersectionOfLines(ReinfCurrent.P1, ReinfCurrent.P2, Q1, Q2)
                    While PoI.IntersectionIsValid And PoI.IntersectionIsOnLines
                        If PoI.IntersectionIsOnLines And PoI.IntersectionIsValid Then
                            CutLineStart.StartNodeid = vertex1
                            CutLineStart.EndNodeid = vertex2
                            ' On re-entry after a gap, contour vertices are added from CutPoint
                            ' until CutLine reaches the crossing's contour edge, stepping forward
                            ' when both indexes of the new edge are higher and backward otherwise;
                            ' if it is the same edge, LineStatus becomes lctEndCut instead. For an
                            ' exit on edge 1-2 and an entry on edge 3-4, CutPoint-V2 and V2-V3 are
                            ' added, CutLine becomes 3-4, and the code below adds V3 to the entry
                            ' point.
                            If bolLastPointOutside And CutLine.LineStatus <> ELineCutStatus.lctNotCut Then
                                If CutLineStart.StartNodeid = CutLine.StartNodeid And CutLineStart.EndNodeid = CutLine.EndNodeid Then
                                    CutLine.LineStatus = ELineCutStatus.lctEndCut
                                Else
                                    While (Not (CutLineStart.StartNodeid = CutLine.StartNodeid And CutLineStart.EndNodeid = CutLine.EndNodeid))
                                        If CutLineStart.StartNodeid > CutLine.StartNodeid And CutLineStart.EndNodeid > CutLine.EndNodeid Then
                                            Dim Pol As AxisVM.RLine3d
                                            Pol.P1 = CutPoint
                                            Pol.P2 = CType(CounterClockwisePolygon(CutLine.EndNodeid), AxisVM.RPoint3d)
                                            NewPolygon.Add(Pol)
                                            CutPoint = CType(CounterClockwisePolygon(CutLine.EndNodeid), AxisVM.RPoint3d)
                                            CutLine.StartNodeid = CutLine.EndNodeid
                                            If CutLine.EndNodeid = UBound(CounterClockwisePolygon) Then
                                                CutLine.EndNodeid = 0
                                            Else
                                                CutLine.EndNodeid += 1
                                            End If
                                        Else
                                            Dim Pol As AxisVM.RLine3d
                                            Pol.P1 = CutPoint
                                            Pol.P2 = CType(CounterClockwisePolygon(CutLine.StartNodeid), AxisVM.RPoint3d)
                                            NewPolygon.Add(Pol)
                                            CutPoint = CType(CounterClockwisePolygon(CutLine.StartNodeid), AxisVM.RPoint3d)
                                            CutLine.EndNodeid = CutLine.StartNodeid
                                            If CutLine.StartNodeid = 0 Then
                                                CutLine.StartNodeid = UBound(CounterClockwisePolygon)
                                            Else
                                                CutLine.StartNodeid -= 1
                                            End If
                                        End If
                                    End While

                                End If
                            End If
                            If Not PoI.IntersectionIsOnExistingPoint Then
                                ' An edge that comes in keeps its part from the crossing on, after
                                ' the gap from CutPoint; an edge that goes out keeps its part up to it.
                                If bolP1Inside = InsideOutsideResult.iorOutside Then
                                    If bolLastPointOutside Then
                                        Dim Pol As AxisVM.RLine3d
                                        Pol.P1 = CutPoint
                                        Pol.P2 = PoI.IntersectionPoint
                                        NewPolygon.Add(Pol)
                                        bolLastPointOutside = False
                                    End If
                                    Dim Pol1 As AxisVM.RLine3d
                                    Pol1.P1 = PoI.IntersectionPoint
                                    Pol1.P2 = ReinfCurrent.P2
                                    NewPolygon.Add(Pol1)
                                Else
                                    If bolLastPointOutside Then
                                        Dim Pol As AxisVM.RLine3d
                                        Pol.P1 = PoI.IntersectionPoint
                                        Pol.P2 = CutPoint
                                        NewPolygon.Add(Pol)
                                        bolLastPointOutside = False
                                    End If
                                    Dim Pol1 As AxisVM.RLine3d
                                    Pol1.P1 = ReinfCurrent.P1
                                    Pol1.P2 = PoI.IntersectionPoint
                                    NewPolygon.Add(Pol1)
                                End If
                                ' After a mid-edge crossing, the outline counts as outside from
                                ' this crossing on when the edge goes out, and the search for this
                                ' edge ends.
                                bolLastPointOutside = (bolP1Inside <> InsideOutsideResult.iorOutside)
                                ' The crossing's contour edge becomes CutLine and the crossing
                                ' becomes CutPoint, ready for the next gap.
                                CutLine.StartNodeid = vertex1
                                CutLine.EndNodeid = vertex2
                                CutLine.LineStatus = ELineCutStatus.lctStartCut
                                CutPoint = PoI.IntersectionPoint
                                GoTo EndSearch
                            End If
                            ' An end of the outline edge lies on a contour vertex: an open gap
                            ' closes with a line from CutPoint to that point, and otherwise a gap
                            ' opens there.
                            If PoI.IntersectionIsOnExistingPoint Then
                                If bolLastPointOutside Then
                                    Dim Pol As AxisVM.RLine3d
                                    Pol.P1 = CutPoint
                                    Pol.P2 = PoI.IntersectionPoint
                                    NewPolygon.Add(Pol)
                                    bolLastPointOutside = False
                                Else
                                    bolLastPointOutside = True
                                    CutPoint = PoI.IntersectionPoint
                                    CutLine.StartNodeid = vertex1
                                    CutLine.EndNodeid = vertex2
                                    CutLine.LineStatus = ELineCutStatus.lctStartCut

                                End If
                                GoTo EndSearch
                            End If
                        End If
                        If bolLastPointOutside Then
                            Q1 = CutPoint
                            Q2 = CType(CounterClockwisePolygon(vertex2), AxisVM.RPoint3d)
                            PoI = GetIntersectionOfLines(ReinfCurrent.P1, ReinfCurrent.P2, Q1, Q2)
                        Else
                            PoI.IntersectionIsValid = False
                        End If

                    End While
                Next
EndSearch:
            End If


        Next

        Return NewPolygon
    End Function
    ''' <summary>
    ''' Intersects segments p1-p2 and q1-q2 in the xy-plane, ignoring z; the coordinate differences
    ''' are rounded to three decimals before use.
    ''' </summary>
    Public Function GetIntersectionOfLines(
                                           ByVal p1 As AxisVM.RPoint3d, ByVal p2 As AxisVM.RPoint3d, ByVal q1 As AxisVM.RPoint3d, ByVal q2 As AxisVM.RPoint3d) _
                                                      As IntersectionData

        'calculate the intersection. For details about the calculations, read
        'this article: http://www.codeproject.com/KB/math/Intersection_of_two_lines.aspx

        'Vektor d, n
        Dim r_x As Double = Math.Round(p2.x - p1.x, 3)
        Dim r_y As Double = Math.Round(p2.y - p1.y, 3)

        Dim s_x As Double = Math.Round(q1.x - p1.x, 3)
        Dim s_y As Double = Math.Round(q1.y - p1.y, 3)

        Dim t_x As Double = Math.Round(q2.x - q1.x, 3)
        Dim t_y As Double = Math.Round(q2.y - q1.y, 3)

        'r x s
        Dim deduced As Double = t_x * r_y - r_x * t_y

        Dim intersectionD As New IntersectionData()
        intersectionD.IntersectionIsOnExistingPoint = False
        'lines are parallel and cannot cross
        If deduced = 0 Then
            ' A zero cross product means parallel or collinear segments, reported as neither valid
            ' nor on the lines, even when collinear segments overlap.
            intersectionD.IntersectionIsValid = False
            intersectionD.IntersectionIsOnLines = False
            Return intersectionD
        End If
        'If one vertex is the same is the intersect of two lines
        If (p1.x = q1.x And p1.y = q1.y) Or (p1.x = q2.x And p1.y = q2.y) Then
            ' A p end equal in x and y to a q end is returned as the crossing before any range
            ' test.
            intersectionD.IntersectionIsValid = True
            intersectionD.IntersectionIsOnExistingPoint = True
            intersectionD.IntersectionIsOnLines = True

            intersectionD.IntersectionPoint = p1

            Return intersectionD
        ElseIf (p2.x = q1.x And p2.y = q1.y) Or (p2.x = q2.x And p2.y = q2.y) Then
            intersectionD.IntersectionIsValid = True
            intersectionD.IntersectionIsOnExistingPoint = True
            intersectionD.IntersectionIsOnLines = True

            intersectionD.IntersectionPoint = p2

            Return intersectionD
        End If
        intersectionD.IntersectionIsValid = True
        ' deduced1 and deduced2 are the positions along p and along q, 0 at the start and 1 at the
        ' end. For p (0,0)-(2,0) and q (1,-1)-(1,1): r = (2,0), s = (1,-1), t = (0,2), deduced =
        ' 0*0 - 2*2 = -4, deduced1 = (0*-1 - 1*2)/-4 = 0.5 and deduced2 = (2*-1 - 1*0)/-4 = 0.5,
        ' so the point is (1,0) and lies on both lines.
        Dim deduced1 As Double = (t_x * s_y - s_x * t_y) / deduced
        Dim deduced2 As Double = (r_x * s_y - s_x * r_y) / deduced

        'determine if the intersection point is on the line, or only the extended line...
        intersectionD.IntersectionIsOnLines = (deduced1 >= 0 AndAlso deduced1 <= 1 AndAlso deduced2 >= 0 AndAlso deduced2 <= 1)
        'calculate the intersectionpoint
        Dim resultX As Double = p1.x + (p2.x - p1.x) * deduced1
        Dim resultY As Double = p1.y + (p2.y - p1.y) * deduced1
        Dim resultpoint As New AxisVM.RPoint3d()
        resultpoint.x = resultX
        resultpoint.y = resultY
        intersectionD.IntersectionPoint = resultpoint

        Return intersectionD
    End Function
    ''' <summary>
    ''' Cut state of CutLine in RecheckPolygon: lctNotCut until the first crossing, lctStartCut once
    ''' a crossing is recorded, and lctEndCut when the outline comes back across the same contour
    ''' edge it left by.
    ''' </summary>
    Public Enum ELineCutStatus
        lctNotCut = 0
        lctStartCut = 1
        lctEndCut = 2
    End Enum
    ''' <summary>
    ''' A contour edge, given by the indexes of its two vertices in the ring that RecheckPolygon
    ''' builds; EndNodeid is StartNodeid + 1, or 0 after the last vertex.
    ''' </summary>
    Public Class CutLineInfo
        Public StartNodeid As Integer
        Public EndNodeid As Integer
        Public StartNode As AxisVM.RPoint3d
        Public EndNode As AxisVM.RPoint3d

        Public LineStatus As ELineCutStatus = ELineCutStatus.lctNotCut
    End Class
    ''' <summary>
    ''' Result of GetIntersectionOfLines; RecheckPolygon also sets IntersectionIsValid to False to
    ''' end its crossing loop.
    ''' </summary>
    Public Class IntersectionData
        Public IntersectionIsValid As Boolean
        Public IntersectionIsOnLines As Boolean 'is the intersection on the lines or only the extended lines
        Public IntersectionIsOnExistingPoint As Boolean 'is the interseciton result identical to and existing point of the two lines
        Public IntersectionPoint As AxisVM.RPoint3d
    End Class
End Module
