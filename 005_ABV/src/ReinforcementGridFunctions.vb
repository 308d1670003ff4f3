Imports Welravik.Apps.Core.Utilities
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math
Imports System.Windows.Forms.DataVisualization
Imports AxisVM
Imports System.Data
Imports System.Globalization, System.Threading
Imports System.Windows.Forms

Module ReinforcementGridFunctions

#Region "Declarations"

    ''' <summary>
    ''' Hold the grid extent. CreateGrid first fills them from the mesh nodes in global coordinates
    ''' to crop the candidate points, then overwrites them with the extent of the deduplicated
    ''' coordinates in the rotated and sheared grid frame, which is where the grid lines are laid
    ''' out.
    ''' </summary>
    Private Xmin As Double
    Private Xmax As Double
    Private YMin As Double
    Private YMax As Double
    Private LayertoCheck As Integer
    Private ZonetoCheck As Integer
    ''' <summary>
    ''' Four corners of the cell being processed, in outline order bottom-left, top-left, top-right,
    ''' bottom-right. They are kept at module level because the FindAll predicate
    ''' FindNodesInsidePolygon receives only the node, so CreateGrid must refill this array before
    ''' each FindAll call.
    ''' </summary>
    Private PtsToCheck(3) As AxisVM.RPoint3d

    ''' <summary>
    ''' First bar angle plus the domain's x-direction angle, stored in radians after CreateGrid.
    ''' Points are rotated by its negative to enter the grid frame and by its positive to return to
    ''' global coordinates.
    ''' </summary>
    Private AlphaAngle As Double
    ''' <summary>
    ''' Second bar angle minus 90 degrees, in radians, used as the shear angle of TranslatePoint.
    ''' For orthogonal bars it is 0 and the shear leaves points unchanged.
    ''' </summary>
    Private BetaAngle As Double

    ''' <summary>
    ''' Message, title, style and answer of the box shown when a contour or hole line has no member.
    ''' CreateGrid fills them just before MsgBox and then leaves.
    ''' </summary>
    Public msg As String 'message to display
    Public MsbTitle As String
    Public MsbStyle As MsgBoxStyle
    Public answer As MsgBoxResult


#End Region

#Region "Functions"

    ''' <summary>
    ''' Builds the grid once for the current domain, then runs the minimum-length passes for each
    ''' layer slot in LayerstoDo, in list order. Each pass writes only its own ReinfID slot and the
    ''' shared DrawAsProblem flag. Cancellation is checked between layers, and a cancelled run goes
    ''' to DoInErrorHandler without the short-bar message.
    ''' </summary>
    Public Sub ReinforcementGrid(LayerstoDo As List(Of Integer))

        'reads the model and creates the grid information into SharedVariables.GridInfo
        CreateGrid()

        'check for each layer if the zones can be extended to the minimal lengths
        For k = 0 To LayerstoDo.Count - 1
            ' A cancel request skips the remaining layers and the message below.
            If SharedVariables.BolAbbrechen Then GoTo ErrorHandler

            CheckMinimalGrids(LayerstoDo(k))
        Next

        ' A cell flagged DrawAsProblem in any row, by any layer pass, triggers one localized
        ' message picked by SharedVariables.Resourcelang. The flag does not record which layer set
        ' it, so a single message covers all layers.
        If SharedVariables.GridInfo.Exists(Function(x As List(Of GridItemInfo)) x.Exists(Function(y As GridItemInfo) y.DrawAsProblem)) Then MsgBox(My.Resources.Resources.ResourceManager.GetString("str_RebarsTooShort_" + SharedVariables.Resourcelang))

        Exit Sub

    ' Reached only through the cancel check in the loop above.
    ErrorHandler:
        SharedVariables.DoInErrorHandler()

    End Sub

    ''' <summary>
    ''' Rounds toward positive infinity at the given number of decimals. RoundUp(2.3, 0) = 3,
    ''' RoundUp(1.231, 2) = ceiling(123.1) / 100 = 1.24, and RoundUp(-2.3, 0) = -2. CreateGrid calls
    ''' it with 0 decimals to count the steps a gap needs so that no step is longer than the
    ''' requested spacing.
    ''' </summary>
    Private Function RoundUp(ByVal value As Double, ByVal decimals As Integer) As Double
        'This function rounds each zone up to the nearest integer

        Return Math.Ceiling(value * (10 ^ decimals)) / (10 ^ decimals)

    End Function

    ''' <summary>
    ''' Adds a segment section through the node along x, from NodeCoord.x - bs/2 to NodeCoord.x +
    ''' bs/2 at the node's y and z, with normal (0, 1, 0), L and R both bs/2, and the name "S "
    ''' followed by id. It returns the new section index only when the add succeeded and the section
    ''' cuts at least one segment chain. Otherwise it returns -1, so callers test for a positive
    ''' value before reading results.
    ''' </summary>
    Public Function SetSectionforColumn(NodeCoord As RPoint3d, id As Integer) As Integer

        Dim Section As RSection

        ' These flags make the section carry every result component in every result block, so
        ' ReadSectionResults can query load cases, combinations, envelopes and critical results on
        ' the same section.
        Section.DiagInPlane = ELongBoolean.lbFalse
        Section.DiagOnBothSide = ELongBoolean.lbTrue
        Section.DisplayMode = ESectionDisplayMode.sdmDiagramOnly
        Section.ForAllResultComponents = ELongBoolean.lbTrue
        Section.InAllResultBlocks = ELongBoolean.lbTrue
        Section.L = SharedVariables.bs / 2
        Section.R = SharedVariables.bs / 2
        Section.Name = "S " & id
        Section.P = New RPoint3d With {.x = NodeCoord.x - SharedVariables.bs / 2, .y = NodeCoord.y, .z = NodeCoord.z}

        Section.SegmentEndP = New RPoint3d With {.x = NodeCoord.x + SharedVariables.bs / 2, .y = NodeCoord.y, .z = NodeCoord.z}

        Section.N = New RPoint3d With {.x = 0, .y = 1, .z = 0}

        Section.SectionType = ESectionType.stSegment

        ' Only a positive return is treated as a created section.
        Dim ResultSection As Integer = AxisVMVariables.AxSections.Add(Section)


        If ResultSection > 0 Then
            ' Lets the host process the new section before its segment chains are counted. A
            ' section that cuts no chain has nothing to read, so it is reported as -1, like a
            ' failed add.
            System.Windows.Forms.Application.DoEvents()
            If AxisVMVariables.AxSections.GetSegmentChainCount(ResultSection) > 0 Then
                Return ResultSection
            Else
                Return -1
            End If
        Else
            Return -1
        End If


    End Function

    ''' <summary>
    ''' Builds a list whose positions follow a fixed order. First comes one entry per load case,
    ''' then one per load combination, then one per envelope that has result cases for its analysis
    ''' type, and finally, when load groups exist, one per valid combination type for critical
    ''' results. Only the entry at position SharedVariables.SelectedNodeInfoList is read from the
    ''' section; all others stay default ReinfResults. The list is therefore indexed by that same
    ''' position, as CreateGrid does with Results(SelectedNodeInfoList).
    ''' </summary>
    Public Function ReadSectionResults(ByVal SectionID As Integer) As List(Of ReinfResults)
        Dim ListSectionresults As New List(Of ReinfResults)

        ' Declared once for the whole method and starting at zero, so a component whose chain
        ' values are all negative ends at 0 rather than below it.
        Dim NodeResults As RNodeReinforcementValues 'this will allow to read results for each node

        Dim CountSegmentResChainItems As Integer
        CountSegmentResChainItems = AxisVMVariables.AxSections.GetSegmentChainCount(SectionID)

        ' The integrated resultant chain count sizes every result array. The arrays are made
        ' 1-based with Array.CreateInstance, so the loops must run from LBound to UBound rather
        ' than from 0 to Count - 1.
        Dim iCount As Integer = AxisVMVariables.AxSections.GetSegmentIntegratedResultantChainCount(SectionID)

        Dim iDimensions As Integer() = {iCount}
        Dim iLbounds As Integer() = {1}

        'first read load cases
        For i = 1 To AxisVMVariables.AxLoadCases.Count

            Dim singleresults As New ReinfResults

            ' The comparison runs before Add, so it is true exactly when this load case lands at
            ' index SelectedNodeInfoList. For example, with SelectedNodeInfoList = 2 only the
            ' third load case is read.
            If ListSectionresults.Count = SharedVariables.SelectedNodeInfoList Then

                Dim lnodpropvals As Array = Array.CreateInstance(GetType(RNodeReinforcementValues), iDimensions, iLbounds)

                Dim dmmString As Array = Array.CreateInstance(GetType(String), iDimensions, iLbounds)
                Dim neworigincoord As Array = Array.CreateInstance(GetType(RPoint3d), iDimensions, iLbounds)

                'read only longitudinal calculated reinforcement
                Dim nret As Integer = AxisVMVariables.AxSections.GetSegmentChainCalculatedReinforcementsByLoadCaseId(SectionID, 1, i, 1, EAnalysisType.atLinearStatic, neworigincoord, lnodpropvals, dmmString)

                ' Keeps the largest value of each of the four components over all chain points,
                ' component by component. The four maxima may therefore come from different points
                ' along the section.
                For j = LBound(lnodpropvals) To UBound(lnodpropvals)

                    If lnodpropvals(j).Astx > NodeResults.Astx Then
                        NodeResults.Astx = lnodpropvals(j).Astx
                    End If
                    If lnodpropvals(j).Asty > NodeResults.Asty Then
                        NodeResults.Asty = lnodpropvals(j).Asty
                    End If

                    If lnodpropvals(j).Asbx > NodeResults.Asbx Then
                        NodeResults.Asbx = lnodpropvals(j).Asbx
                    End If

                    If lnodpropvals(j).Asby > NodeResults.Asby Then
                        NodeResults.Asby = lnodpropvals(j).Asby
                    End If

                Next
                ' Component mapping used for every result kind in this method: Asbx to axb, Astx
                ' to axt, Asby to ayb and Asty to ayt.
                singleresults.axb = NodeResults.Asbx
                singleresults.axt = NodeResults.Astx
                singleresults.ayb = NodeResults.Asby
                singleresults.ayt = NodeResults.Asty

            End If
            ListSectionresults.Add(singleresults)
        Next

        'then read load combinations
        For i = 1 To AxisVMVariables.AxLoadCombinations.Count

            Dim singleresults As New ReinfResults

            ' Positions continue after the load cases. A combination is read only when the load
            ' case count plus its zero-based position equals SelectedNodeInfoList. For example,
            ' with 3 load cases and SelectedNodeInfoList = 4, the second combination is read.
            If ListSectionresults.Count = SharedVariables.SelectedNodeInfoList Then

                Dim lnodpropvals As Array = Array.CreateInstance(GetType(RNodeReinforcementValues), iDimensions, iLbounds)

                Dim dmmString As Array = Array.CreateInstance(GetType(String), iDimensions, iLbounds)
                Dim neworigincoord As Array = Array.CreateInstance(GetType(RPoint3d), iDimensions, iLbounds)

                'read only longitudinal calculated reinforcement
                AxisVMVariables.AxSections.GetSegmentChainCalculatedReinforcementsByLoadCombinationId(SectionID, 1, i, 1, EAnalysisType.atLinearStatic, neworigincoord, lnodpropvals, dmmString)

                ' Same component-wise maximum over the chain points as for load cases.
                For j = LBound(lnodpropvals) To UBound(lnodpropvals)

                    If lnodpropvals(j).Astx > NodeResults.Astx Then
                        NodeResults.Astx = lnodpropvals(j).Astx
                    End If
                    If lnodpropvals(j).Asty > NodeResults.Asty Then
                        NodeResults.Asty = lnodpropvals(j).Asty
                    End If

                    If lnodpropvals(j).Asbx > NodeResults.Asbx Then
                        NodeResults.Asbx = lnodpropvals(j).Asbx
                    End If

                    If lnodpropvals(j).Asby > NodeResults.Asby Then
                        NodeResults.Asby = lnodpropvals(j).Asby
                    End If

                Next
                singleresults.axb = NodeResults.Asbx
                singleresults.axt = NodeResults.Astx
                singleresults.ayb = NodeResults.Asby
                singleresults.ayt = NodeResults.Asty

            End If
            ListSectionresults.Add(singleresults)

        Next

        'read the envelopes
        For i = 1 To AxisVMVariables.AxEnvelopes.Count

            ' Each of the four envelope queries returns one reinforcement component, so each gets
            ' its own 1-based array. Only the matching field of each array is scanned below.
            Dim lnodpropvalsTx As Array = Array.CreateInstance(GetType(RNodeReinforcementValues), iDimensions, iLbounds)
            Dim lnodpropvalsTy As Array = Array.CreateInstance(GetType(RNodeReinforcementValues), iDimensions, iLbounds)
            Dim lnodpropvalsBx As Array = Array.CreateInstance(GetType(RNodeReinforcementValues), iDimensions, iLbounds)
            Dim lnodpropvalsBy As Array = Array.CreateInstance(GetType(RNodeReinforcementValues), iDimensions, iLbounds)
            Dim singleresults As New ReinfResults
            Dim anatype As EAnalysisType = AxisVMVariables.AxEnvelopes.get_AnalysisType(i)

            ' Points the calculated-reinforcement object at this envelope and its analysis type
            ' before the section queries run.
            AxisVMVariables.AxCalculatedReinforcement.EnvelopeUID = AxisVMVariables.AxEnvelopes.get_EnvelopeUID(i)
            AxisVMVariables.AxCalculatedReinforcement.AnalysisType = AxisVMVariables.AxEnvelopes.get_AnalysisType(i)

            ' An envelope whose analysis type has no result cases adds no entry at all. This moves
            ' every later envelope entry and critical entry one position earlier in the list.
            If AxisVMVariables.AxResults.get_ResultCaseCount(AxisVMVariables.AxEnvelopes.get_AnalysisType(i)) > 0 Then

                If ListSectionresults.Count = SharedVariables.SelectedNodeInfoList Then

                    Dim lnodpropvals As Array = Array.CreateInstance(GetType(RNodeReinforcementValues), iDimensions, iLbounds)
                    Dim dmmString As Array = Array.CreateInstance(GetType(String), iDimensions, iLbounds)
                    Dim neworigincoord As Array = Array.CreateInstance(GetType(RPoint3d), iDimensions, iLbounds)

                    ' The section object must know which envelope to read before the envelope
                    ' calls, because those calls take no envelope index.
                    AxisVMVariables.AxSections.EnvelopeUID = AxisVMVariables.AxEnvelopes.get_EnvelopeUID(i)

                    'read the results for each reinforcement direction

                    Dim nret As Integer = AxisVMVariables.AxSections.GetEnvelopeSegmentChainCalculatedReinforcements(SectionID, 1, EMinMaxType.mtMax, anatype, EReinforcement.rAsbx, neworigincoord, lnodpropvalsBx, dmmString)
                    nret = AxisVMVariables.AxSections.GetEnvelopeSegmentChainCalculatedReinforcements(SectionID, 1, EMinMaxType.mtMax, anatype, EReinforcement.rAstx, neworigincoord, lnodpropvalsTx, dmmString)
                    nret = AxisVMVariables.AxSections.GetEnvelopeSegmentChainCalculatedReinforcements(SectionID, 1, EMinMaxType.mtMax, anatype, EReinforcement.rAsby, neworigincoord, lnodpropvalsBy, dmmString)
                    nret = AxisVMVariables.AxSections.GetEnvelopeSegmentChainCalculatedReinforcements(SectionID, 1, EMinMaxType.mtMax, anatype, EReinforcement.rAsty, neworigincoord, lnodpropvalsTy, dmmString)
                    ' Separate accumulators per component start at zero, so no envelope maximum
                    ' goes below 0.
                    Dim maxTx As RNodeReinforcementValues
                    Dim maxTy As RNodeReinforcementValues
                    Dim maxBx As RNodeReinforcementValues
                    Dim maxBy As RNodeReinforcementValues

                    For j = LBound(lnodpropvalsTx) To UBound(lnodpropvalsTx)

                        If lnodpropvalsTx(j).Astx > maxTx.Astx Then
                            maxTx.Astx = lnodpropvalsTx(j).Astx
                        End If
                    Next

                    For j = LBound(lnodpropvalsTy) To UBound(lnodpropvalsTy)

                        If lnodpropvalsTy(j).Asty > maxTy.Asty Then
                            maxTy.Asty = lnodpropvalsTy(j).Asty
                        End If
                    Next

                    For j = LBound(lnodpropvalsBx) To UBound(lnodpropvalsBx)

                        If lnodpropvalsBx(j).Asbx > maxBx.Asbx Then
                            maxBx.Asbx = lnodpropvalsBx(j).Asbx
                        End If
                    Next

                    For j = LBound(lnodpropvalsBy) To UBound(lnodpropvalsBy)

                        If lnodpropvalsBy(j).Asby > maxBy.Asby Then
                            maxBy.Asby = lnodpropvalsBy(j).Asby
                        End If
                    Next


                    ' Unlike the load case and combination branches, NodeResults is fully
                    ' overwritten here, so nothing from an earlier entry carries in.
                    NodeResults.Astx = maxTx.Astx
                    NodeResults.Asty = maxTy.Asty
                    NodeResults.Asbx = maxBx.Asbx
                    NodeResults.Asby = maxBy.Asby


                    singleresults.axb = NodeResults.Asbx
                    singleresults.axt = NodeResults.Astx
                    singleresults.ayb = NodeResults.Asby
                    singleresults.ayt = NodeResults.Asty

                    lnodpropvals = Nothing
                    dmmString = Nothing
                    neworigincoord = Nothing
                End If
                ListSectionresults.Add(singleresults)
            End If

        Next

        'then critical of load groups

        If AxisVMVariables.AxLoadGroups.Count > 0 Then
            ' Critical results are read only when load groups are defined. The model supplies the
            ' valid combination types, and one entry is added per type in the returned order.
            Dim CombTypes As Array
            AxisVMVariables.AxLoadCombinations.GetValidCombinationTypes(CombTypes)
            For Each ResType As ECombinationType In CombTypes

                Dim lnodpropvals As Array = Array.CreateInstance(GetType(RNodeReinforcementValues), iDimensions, iLbounds)
                Dim dmmString As Array = Array.CreateInstance(GetType(String), iDimensions, iLbounds)
                Dim neworigincoord As Array = Array.CreateInstance(GetType(RPoint3d), iDimensions, iLbounds)

                Dim nodestTx As Array = Array.CreateInstance(GetType(RNodeReinforcementValues), iDimensions, iLbounds)
                Dim nodestTy As Array = Array.CreateInstance(GetType(RNodeReinforcementValues), iDimensions, iLbounds)
                Dim nodestBx As Array = Array.CreateInstance(GetType(RNodeReinforcementValues), iDimensions, iLbounds)
                Dim nodestBy As Array = Array.CreateInstance(GetType(RNodeReinforcementValues), iDimensions, iLbounds)
                Dim singleresults As New ReinfResults

                If ListSectionresults.Count = SharedVariables.SelectedNodeInfoList Then

                    ' Four queries, one per component, each asking for the maximum critical value
                    ' of the current combination type under linear static analysis.
                    Dim nret As Integer = AxisVMVariables.AxSections.GetCriticalSegmentChainCalculatedReinforcements(SectionID, 1, EMinMaxType.mtMax, ResType, EAnalysisType.atLinearStatic, EReinforcement.rAsty, neworigincoord, nodestTy, dmmString)

                    nret = AxisVMVariables.AxSections.GetCriticalSegmentChainCalculatedReinforcements(SectionID, 1, EMinMaxType.mtMax, ResType, EAnalysisType.atLinearStatic, EReinforcement.rAstx, neworigincoord, nodestTx, dmmString)


                    nret = AxisVMVariables.AxSections.GetCriticalSegmentChainCalculatedReinforcements(SectionID, 1, EMinMaxType.mtMax, ResType, EAnalysisType.atLinearStatic, EReinforcement.rAsbx, neworigincoord, nodestBx, dmmString)

                    nret = AxisVMVariables.AxSections.GetCriticalSegmentChainCalculatedReinforcements(SectionID, 1, EMinMaxType.mtMax, ResType, EAnalysisType.atLinearStatic, EReinforcement.rAsby, neworigincoord, nodestBy, dmmString)

                    Dim maxTx As RNodeReinforcementValues
                    Dim maxTy As RNodeReinforcementValues
                    Dim maxBx As RNodeReinforcementValues
                    Dim maxBy As RNodeReinforcementValues

                    For j = LBound(nodestTx) To UBound(nodestTx)

                        If nodestTx(j).Astx > maxTx.Astx Then
                            maxTx.Astx = nodestTx(j).Astx
                        End If
                    Next

                    For j = LBound(nodestTy) To UBound(nodestTy)

                        If nodestTy(j).Asty > maxTy.Asty Then
                            maxTy.Asty = nodestTy(j).Asty
                        End If
                    Next

                    For j = LBound(nodestBx) To UBound(nodestBx)

                        If nodestBx(j).Asbx > maxBx.Asbx Then
                            maxBx.Asbx = nodestBx(j).Asbx
                        End If
                    Next

                    For j = LBound(nodestBy) To UBound(nodestBy)

                        If nodestBy(j).Asby > maxBy.Asby Then
                            maxBy.Asby = nodestBy(j).Asby
                        End If
                    Next


                    NodeResults.Astx = maxTx.Astx
                    NodeResults.Asty = maxTy.Asty
                    NodeResults.Asbx = maxBx.Asbx
                    NodeResults.Asby = maxBy.Asby


                    singleresults.axb = NodeResults.Asbx
                    singleresults.axt = NodeResults.Astx
                    singleresults.ayb = NodeResults.Asby
                    singleresults.ayt = NodeResults.Asty

                End If
                ListSectionresults.Add(singleresults)
            Next

        End If

        ' When SelectedNodeInfoList lies beyond the end, the list is still returned, with every
        ' entry left at its default.
        Return ListSectionresults
    End Function

    ''' <summary>
    ''' Rebuilds SharedVariables.GridInfo for the domain group at DomainListIndex. It reads the bar
    ''' angles and the column section results, and lays out grid lines in a frame rotated by
    ''' AlphaAngle and sheared by BetaAngle. For every cell it stores the corners, the lengths, the
    ''' inside, outside or hole state, the largest node demand and the chosen zone in each of the
    ''' four ReinfID slots. A missing contour member shows a message and leaves the grid partly
    ''' built; cancellation goes to DoInErrorHandler.
    ''' </summary>
    Public Sub CreateGrid()
        'this functions will assign the atributes to the SharedVariables.GridInfo

        System.Windows.Forms.Application.DoEvents()

        'Coming into account that each domain can have different coordinates we need to displace all the grid to the minimum coordinate of our segment

        Dim params As RReinforcementParameters
        ' Reinforcement parameters come from the first domain of the group, and its angles are
        ' used for the whole group.
        Dim refparams As Array
        AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).DomainsfromAxisVM(0).GetReinforcementParameters(params, refparams)

        ' The angles come from the design-code parameter struct, which is decoded from the raw
        ' refparams bytes. ReinforcementType rtyp_Ortho, and every other code, means orthogonal bars at 0
        ' and 90 degrees.
        If AxisVMVariables.AxSettings.NationalDesignCode = ENationalDesignCode.ndcSwiss_SIA26x Then
            Dim params_SIA As RReinforcementParameters_SIA
            Dim byte_arr As Byte() = AxisVMVariables.ConvertToBytes(refparams)
            params_SIA = CType(AxisVMVariables.ByteArrayToStruct(byte_arr, GetType(RReinforcementParameters_SIA)), RReinforcementParameters_SIA)
            ' An orthogonal layout forces 0 and 90 degrees whatever angles are stored; otherwise
            ' both stored angles are taken as given, in degrees.
            If params_SIA.ReinforcementType = EReinforcementType.rtyp_Ortho Then
                AlphaAngle = 0
                BetaAngle = 90
            Else
                AlphaAngle = params_SIA.AlphaAngle
                BetaAngle = params_SIA.BetaAngle
            End If
        ElseIf AxisVMVariables.AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode Or AxisVMVariables.AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_SK Or AxisVMVariables.AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_GER Or AxisVMVariables.AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_Austrian Or AxisVMVariables.AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_UK Or AxisVMVariables.AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_NL Or AxisVMVariables.AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_FIN Or AxisVMVariables.AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_RO Or AxisVMVariables.AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_HU Or AxisVMVariables.AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_CZ Or AxisVMVariables.AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_B Or AxisVMVariables.AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_PL Or AxisVMVariables.AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_DK Or AxisVMVariables.AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_S Then
            'for this ones the IR angles are read from the eurocodes options
            Dim params_EC As RReinforcementParameters_EC
            Dim byte_arr As Byte() = AxisVMVariables.ConvertToBytes(refparams)
            params_EC = CType(AxisVMVariables.ByteArrayToStruct(byte_arr, GetType(RReinforcementParameters_EC)), RReinforcementParameters_EC)
            If params_EC.ReinforcementType = EReinforcementType.rtyp_Ortho Then
                AlphaAngle = 0
                BetaAngle = 90
            Else
                AlphaAngle = params_EC.AlphaAngle
                BetaAngle = params_EC.BetaAngle
            End If
        Else
            ' Design codes not listed fall back to the orthogonal 0 and 90 degree layout.
            AlphaAngle = 0
            BetaAngle = 90
        End If
        ' Worked example: angles 0 and 90 with a domain x-direction angle of 30 give AlphaAngle =
        ' 30 degrees = 0.5236 rad and BetaAngle = 0. Angles 15 and 60 with an x-direction of 0
        ' give AlphaAngle = 0.2618 rad and BetaAngle = -30 degrees = -0.5236 rad, so
        ' TranslatePoint shears with tan = -0.577.
        AlphaAngle = AlphaAngle + AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).XDirectionAngle
        BetaAngle = BetaAngle - 90
        'convert the inputs into radians
        AlphaAngle = (AlphaAngle * PI) / 180
        BetaAngle = (BetaAngle * PI) / 180

        ' Every corner gets the z of the first mesh node, so the grid lies in one plane of
        ' constant z. isInside later skips outline edges whose start z differs from it by 0.01 or
        ' more.
        Dim zdomain As Double = AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).NodesInfo(0).Coord.z

        Debug.Print("ZCoord Coord of domains " & zdomain)

        'first create rows list

        'then create each column of the row
        If Not SharedVariables.GridInfo Is Nothing Then
            ' The list is cleared rather than replaced, so rows from a previous run never mix with
            ' the new grid; a new list is made only when none exists yet.
            SharedVariables.GridInfo.Clear()
        Else
            SharedVariables.GridInfo = New List(Of List(Of GridItemInfo))
        End If


        ' For each column, a section is added between BeginUpdate and EndUpdate. When it cuts a
        ' segment chain, its ID and the list from ReadSectionResults are stored on the column
        ' entry. The node loop below uses column results only when SectionID is positive.
        If AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).HasColumns Then
            For Each col In AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).ColumnsCoord
                System.Windows.Forms.Application.DoEvents()
                AxisVMVariables.AxModel.BeginUpdate()
                Dim resarray As Integer = SetSectionforColumn(col.ColCoord, col.ID)
                AxisVMVariables.AxModel.EndUpdate()
                If resarray > 0 Then
                    col.SectionID = resarray

                    System.Windows.Forms.Application.DoEvents()

                    col.Results = ReadSectionResults(col.SectionID)

                End If
            Next
        End If

        'This part of code is for creating the mesh for our reinforcement
        'First the list with all fixed coords
        Dim AllCoords As New List(Of RPoint3d)

        ' The fixed coordinates of the domain become candidates for grid lines, together with the
        ' column corners added below.
        AllCoords = AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).FixedCoords
        ' When bs is 0, no column corners are added.
        If Not SharedVariables.bs = 0 Then
            'We need to make sure that the columns are represented in the mesh
            For i = 0 To AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).ColumnsCoord.Count - 1

                'add the 4 corners of each column
                Dim columnx1 As Double = Math.Round(AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).ColumnsCoord(i).ColCoord.x - (SharedVariables.bs / 2), 1)
                ' Corners at x and y plus or minus bs/2 around each column point, rounded to one
                ' decimal. A column at (3.27, 5.00) with bs = 0.4 gives x values 3.1 and 3.5 and y
                ' values 4.8 and 5.2.
                Dim columnx2 As Double = Math.Round(AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).ColumnsCoord(i).ColCoord.x + (SharedVariables.bs / 2), 1)
                Dim columny1 As Double = Math.Round(AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).ColumnsCoord(i).ColCoord.y - (SharedVariables.bs / 2), 1)
                Dim columny2 As Double = Math.Round(AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).ColumnsCoord(i).ColCoord.y + (SharedVariables.bs / 2), 1)

                AllCoords.Add(New RPoint3d With {.x = columnx1, .y = columny1, .z = AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).ColumnsCoord(i).ColCoord.z})
                AllCoords.Add(New RPoint3d With {.x = columnx2, .y = columny1, .z = AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).ColumnsCoord(i).ColCoord.z})
                AllCoords.Add(New RPoint3d With {.x = columnx1, .y = columny2, .z = AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).ColumnsCoord(i).ColCoord.z})
                AllCoords.Add(New RPoint3d With {.x = columnx2, .y = columny2, .z = AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).ColumnsCoord(i).ColCoord.z})

            Next
        End If


        'now we need to create the new list of points for our domain
        'Create 2 lists, 1 of Xs and 1 of Ys
        'Order the XList
        'IGnore all values below or above existing mesh coords
        'Interpolate over the gird spacing to each side of the new min and max

        Xmax = AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).NodesInfo.Max(Function(t As MeshNodeInfo) t.Coord.x)
        ' The bounding box of the mesh nodes, in global coordinates, crops the candidate points
        ' before any transformation, so fixed points or column corners beyond the mesh create no
        ' grid lines.
        YMax = AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).NodesInfo.Max(Function(t As MeshNodeInfo) t.Coord.y)
        Xmin = AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).NodesInfo.Min(Function(t As MeshNodeInfo) t.Coord.x)
        YMin = AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).NodesInfo.Min(Function(t As MeshNodeInfo) t.Coord.y)

        'First we need to exclude all points that are outside our boundaries
        AllCoords.RemoveAll(Function(t As RPoint3d) t.x < Xmin)
        AllCoords.RemoveAll(Function(t As RPoint3d) t.x > Xmax)
        AllCoords.RemoveAll(Function(t As RPoint3d) t.y < YMin)
        AllCoords.RemoveAll(Function(t As RPoint3d) t.y > YMax)

        'Calculate the centre of the points
        Dim xtotal As Double
        Dim ytotal As Double
        For k = 0 To AllCoords.Count - 1
            xtotal = xtotal + AllCoords(k).x
            ytotal = ytotal + AllCoords(k).y
        Next
        ' Centre of the kept points. The rotation and shear below pass 0 and 0 as the pivot, so
        ' they act about the global origin.
        Dim xc As Double = xtotal / AllCoords.Count
        Dim yc As Double = ytotal / AllCoords.Count

        'rotate the points by alpha and translate them by beta
        Dim RotatedCoords As New List(Of RPoint3d)

        For k = 0 To AllCoords.Count - 1
            ' Into the grid frame: rotate by -AlphaAngle, then shear by BetaAngle. The grid lines
            ' are placed after both steps, and the inverse further down undoes them in reverse
            ' order.
            RotatedCoords.Add(RotatePoint(AllCoords(k), -AlphaAngle, 0, 0))
        Next
        Dim TranslatedCoords As New List(Of RPoint3d)

        For k = 0 To RotatedCoords.Count - 1
            TranslatedCoords.Add(TranslatePoint(RotatedCoords(k), BetaAngle, 0, 0))
        Next

        Dim allx As New List(Of Double)
        Dim ally As New List(Of Double)

        For i As Integer = 0 To TranslatedCoords.Count - 1
            ' A coordinate starts a new grid line only if no kept value lies within a fifth of the
            ' spacing. With GridXDistance 0.5 the tolerance is 0.1, so 2.08 merges into an
            ' existing 2.00 while 2.12 becomes its own line. The first value seen wins, and the
            ' lists are sorted afterwards.
            If Not allx.Any(Function(myCoord) Math.Abs(myCoord - TranslatedCoords(i).x) < (SharedVariables.GridXDistance / 5)) Then allx.Add(TranslatedCoords(i).x)
            If Not ally.Any(Function(myCoord) Math.Abs(myCoord - TranslatedCoords(i).y) < (SharedVariables.GridYDistance / 5)) Then ally.Add(TranslatedCoords(i).y)
        Next
        allx.Sort()
        ally.Sort()

        Dim nrx, nry As Integer

        ' Replaces the mesh extents with the extents of the kept coordinates in the grid frame.
        ' These bound the grid lines from here on.
        Xmax = allx.Max
        YMax = ally.Max
        Xmin = allx.Min
        YMin = ally.Min

        Dim totlenghtx As Double = Xmax - Xmin
        Dim totalengthy As Double = YMax - YMin

        'When a point can't be found in Allx (in a range of +- grid spacing/5) it is added to the list

        'Then for the existing Allx, Ally coords
        'If the difference between allx and first x is > grid spacing then interpolate at grid spacing
        Dim listx As New List(Of Double)
        Dim listy As New List(Of Double)
        If allx.Count > 0 Then
            Dim previusx As Double = Xmin
            listx.Add(Xmin)
            nrx = 0
            For Each xítem As Double In allx
                ' The first sorted value equals Xmin, so its gap is zero, nrx is 0 and no line is
                ' added for it.
                nrx = RoundUp((xítem - previusx) / SharedVariables.GridXDistance, 0)
                'check the distribution with the old calues
                SharedVariables.GridXDistanceCalc = (xítem - previusx) / nrx
                For k = 0 To nrx - 1
                    ' Each line is placed relative to the previous one, so rounding errors build
                    ' up slightly and a kept coordinate is reached only to floating-point
                    ' accuracy.
                    listx.Add(listx(listx.Count - 1) + SharedVariables.GridXDistanceCalc)
                Next
                previusx = xítem

            Next
            ' Closing step up to Xmax. Because allx is sorted and Xmax is its maximum, this gap is
            ' zero here and adds no lines.
            nrx = RoundUp((Xmax - previusx) / SharedVariables.GridXDistance, 0)
            'check the distribution with the old calues
            SharedVariables.GridXDistanceCalc = (Xmax - previusx) / nrx
            For k = 0 To nrx - 1
                listx.Add(listx(listx.Count - 1) + SharedVariables.GridXDistanceCalc)
            Next
        Else
            ' Without kept coordinates, the whole span is split into equal steps no longer than
            ' GridXDistance.
            nrx = RoundUp((Xmax - Xmin) / SharedVariables.GridXDistance, 0)
            SharedVariables.GridXDistanceCalc = (Xmax - Xmin) / nrx
            listx.Add(Xmin)
            For k = 0 To nrx - 1
                listx.Add(listx(listx.Count - 1) + SharedVariables.GridXDistanceCalc)
            Next
        End If

        ' Same construction along y, using GridYDistance and GridYDistanceCalc.
        If ally.Count > 0 Then
            Dim previusy As Double = YMin
            listy.Add(YMin)
            nry = 0
            For Each yítem As Double In ally
                nry = RoundUp((yítem - previusy) / SharedVariables.GridYDistance, 0)
                SharedVariables.GridYDistanceCalc = (yítem - previusy) / nry
                For k = 0 To nry - 1
                    listy.Add(listy(listy.Count - 1) + SharedVariables.GridYDistanceCalc)
                Next
                previusy = yítem
            Next
            nry = RoundUp((YMax - previusy) / SharedVariables.GridYDistance, 0)
            SharedVariables.GridYDistanceCalc = (YMax - previusy) / nry
            For k = 0 To nry - 1
                listy.Add(listy(listy.Count - 1) + SharedVariables.GridYDistanceCalc)
            Next
        Else
            nry = RoundUp((YMax - YMin) / SharedVariables.GridYDistance, 0)
            SharedVariables.GridYDistanceCalc = (YMax - YMin) / nry
            listy.Add(YMin)
            For k = 0 To nry - 1
                listy.Add(listy(listy.Count - 1) + SharedVariables.GridYDistanceCalc)
            Next
        End If

        'copy this list of x and y into a list of 3dpoints
        Dim coordstoBeRotated As New List(Of RPoint3d)
        ' Points are stored row by row, with y outer and x inner, so the crossing of y line u and
        ' x line k sits at index u * listx.Count + k. The corner lookups below rely on this
        ' layout.
        For u = 0 To listy.Count - 1
            For k = 0 To listx.Count - 1
                Dim CurrentPt As New RPoint3d
                CurrentPt.x = listx(k) 'x
                CurrentPt.y = listy(u) 'y
                coordstoBeRotated.Add(CurrentPt)
            Next
        Next

        'rotate this list of x and y in reverse to previous and translate
        For k = 0 To coordstoBeRotated.Count - 1
            ' Back to global coordinates in reverse order: shear by -BetaAngle first, then rotate
            ' by +AlphaAngle, which exactly undoes the forward transform. With AlphaAngle = 90
            ' degrees and BetaAngle = 0, frame point (1, 0) returns to global (0, 1).
            Dim translated As RPoint3d = TranslatePoint(coordstoBeRotated(k), -BetaAngle, 0, 0)
            Dim RotatedPt As RPoint3d = RotatePoint(translated, AlphaAngle, 0, 0)
            coordstoBeRotated(k) = RotatedPt
        Next


        ' Every node starts unclaimed, also after a run that stopped before the reset at the end.
        For Each nodeitem As MeshNodeInfo In AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).NodesInfo
            nodeitem.Checked = False
        Next

        'use these coordinates to fill the grids with distance and check if within domain
        For RowtoCheck As Integer = 0 To listy.Count - 2
            'create a list of items for the current row

            Dim iCol As New List(Of GridItemInfo)
            ' One GridInfo row per pair of adjacent y lines, so GridInfo.Count = listy.Count - 1,
            ' and each row holds listx.Count - 1 cells. The cell is added before any of its fields
            ' are set.
            SharedVariables.GridInfo.Add(iCol)


            For ColtoCheck As Integer = 0 To listx.Count - 2
                System.Windows.Forms.Application.DoEvents()
                If SharedVariables.BolAbbrechen Then GoTo ErrorHandler
                Dim itemToCheck As New GridItemInfo

                SharedVariables.GridInfo(RowtoCheck).Add(itemToCheck)

                'corners of the current grid
                Dim bl As New RPoint3d
                Dim br As New RPoint3d
                Dim tr As New RPoint3d
                Dim tl As New RPoint3d
                ' Bottom-left is the crossing at this row and column, top-left is one y line
                ' further, top-right is one y line and one x line further, and bottom-right is one
                ' x line further. Bottom and top refer to lower and higher y line index in the
                ' grid frame, not to global directions.
                bl.x = coordstoBeRotated(RowtoCheck * listx.Count + ColtoCheck).x
                bl.y = coordstoBeRotated(RowtoCheck * listx.Count + ColtoCheck).y
                bl.z = zdomain
                tl.x = coordstoBeRotated((RowtoCheck + 1) * listx.Count + ColtoCheck).x
                tl.y = coordstoBeRotated((RowtoCheck + 1) * listx.Count + ColtoCheck).y
                tl.z = zdomain
                tr.x = coordstoBeRotated((RowtoCheck + 1) * listx.Count + ColtoCheck + 1).x
                tr.y = coordstoBeRotated((RowtoCheck + 1) * listx.Count + ColtoCheck + 1).y
                tr.z = zdomain
                br.x = coordstoBeRotated(RowtoCheck * listx.Count + ColtoCheck + 1).x
                br.y = coordstoBeRotated(RowtoCheck * listx.Count + ColtoCheck + 1).y
                br.z = zdomain


                bl.x = Math.Round(bl.x, 3)
                bl.y = Math.Round(bl.y, 3)
                bl.z = Math.Round(bl.z, 3)
                br.x = Math.Round(br.x, 3)
                br.y = Math.Round(br.y, 3)
                br.z = Math.Round(br.z, 3)
                tr.x = Math.Round(tr.x, 3)
                tr.y = Math.Round(tr.y, 3)
                tr.z = Math.Round(tr.z, 3)
                tl.x = Math.Round(tl.x, 3)
                tl.y = Math.Round(tl.y, 3)
                tl.z = Math.Round(tl.z, 3)

                ' A cell starts as outside and becomes inside as soon as any domain of the group
                ' accepts it, so a cell spanning two adjacent domains counts as inside.
                Dim isoutside As Boolean = True

                For icountdomain = 0 To AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).DomainsfromAxisVM.Count - 1
                    If SharedVariables.BolAbbrechen Then GoTo ErrorHandler
                    Dim arrPolyLines() As Integer
                    ' Contour lines are turned into the member IDs they belong to, each member
                    ' listed once, before SortPolygonLines chains them into an ordered outline.
                    Dim mycontourlines As Array = AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).DomainsfromAxisVM(icountdomain).ContourLines

                    For itemindex = LBound(mycontourlines) To UBound(mycontourlines)
                        Dim memberid As Integer = AxisVMVariables.AxLines(CInt(mycontourlines(itemindex))).MemberID
                        'now with each member find the Start and EndNodes
                        If memberid > 0 Then
                            'everytime we need to increment the redim of the memberID
                            If arrPolyLines Is Nothing Then
                                ' ReDim Preserve on a Nothing array creates it with one slot; each
                                ' later new member grows the array by one.
                                ReDim Preserve arrPolyLines(0)
                                arrPolyLines(0) = memberid
                            Else
                                If Not isInArray(memberid, arrPolyLines) Then
                                    ReDim Preserve arrPolyLines(UBound(arrPolyLines) + 1)
                                    arrPolyLines(UBound(arrPolyLines)) = memberid
                                End If
                            End If
                        Else
                            ' A line without a member stops CreateGrid at once. The rows built so
                            ' far stay in GridInfo, the node Checked flags are not reset at the
                            ' end, and control returns to ReinforcementGrid, which goes on to the
                            ' layer passes.
                            msg = "error reading member"
                            MsbTitle = "No Member found"
                            MsbStyle = MsgBoxStyle.Information Or _
                                       MsgBoxStyle.SystemModal
                            answer = MsgBox(msg, MsbStyle, CStr(MsbTitle))
                            Exit Sub
                        End If
                    Next
                    'now we should have a perfectly defined domain polyline
                    Dim SortedPolygon As Array = SortPolygonLines(arrPolyLines)
                    arrPolyLines = Nothing
                    'now check if the 4 edges of the grid are inside that polyline

                    If Not CheckifGridInDomain(SortedPolygon, bl, tl, tr, br) Then
                        'maybe this point is inside an existing hole
                    Else
                        ' Accepted by this domain under the rule of CheckifGridInDomain, where one
                        ' corner strictly inside is enough.
                        isoutside = False
                    End If
                    arrPolyLines = Nothing
                Next

                ' An inside cell can still be marked as a hole below. Outside and hole cells later
                ' get zone -2 in every slot.
                If isoutside Then SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).IsOutside = True Else SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).IsOutside = False
                SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).BLCorner = bl
                SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).TLCorner = tl
                SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).TRCorner = tr
                SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).BRCorner = br
                ' Lengths are the extent of the four corners along global x and y, not the side
                ' length of the cell. A 1 by 1 cell rotated by 30 degrees has LengthX = cos 30 +
                ' sin 30 = 1.366. The minimum-length passes add up these values along runs.
                SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).LengthX = Math.Max(Math.Max(bl.x, tl.x), Math.Max(tr.x, br.x)) - Math.Min(Math.Min(bl.x, tl.x), Math.Min(tr.x, br.x))
                SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).Lengthy = Math.Max(Math.Max(bl.y, tl.y), Math.Max(tr.y, br.y)) - Math.Min(Math.Min(bl.y, tl.y), Math.Min(tr.y, br.y))

                'check itemtoCheck 4 points if they are overlapped with Holes in any way
                PtsToCheck(0) = New AxisVM.RPoint3d()
                ' PtsToCheck is refilled with this cell's corners in outline order for
                ' FindNodesInsidePolygon. Each New assignment is replaced by the corner copy on
                ' the next line.
                PtsToCheck(0) = SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).BLCorner
                PtsToCheck(1) = New AxisVM.RPoint3d()
                PtsToCheck(1) = SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).TLCorner
                PtsToCheck(2) = New AxisVM.RPoint3d()
                PtsToCheck(2) = SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).TRCorner
                PtsToCheck(3) = New AxisVM.RPoint3d()
                PtsToCheck(3) = SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).BRCorner

                ' Each hole of each domain is tested on its own. A cell becomes a hole if it lies
                ' wholly inside any one of them, and CreateGrid does not clear the flag once it is
                ' set.
                For i = 0 To AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).DomainsfromAxisVM.Count - 1

                    If AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).DomainsfromAxisVM(i).HoleCount > 0 Then
                        'several holes can be inside the domain
                        For j = 1 To AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).DomainsfromAxisVM(i).HoleCount
                            Dim arrPolyLines() As Integer
                            Dim Holelines As Array = AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).DomainsfromAxisVM(i).get_HoleLines(j)
                            For itemindex = LBound(Holelines) To UBound(Holelines)
                                Dim memberid As Integer = AxisVMVariables.AxLines(CInt(Holelines(itemindex))).MemberID
                                'now with each member find the Start and EndNodes
                                If memberid > 0 Then
                                    'everytime we need to increment the redim of the memberID
                                    If arrPolyLines Is Nothing Then
                                        ReDim Preserve arrPolyLines(0)
                                        arrPolyLines(0) = memberid
                                    Else
                                        If Not isInArray(memberid, arrPolyLines) Then
                                            ReDim Preserve arrPolyLines(UBound(arrPolyLines) + 1)
                                            arrPolyLines(UBound(arrPolyLines)) = memberid
                                        End If
                                    End If
                                Else
                                    msg = "error reading member"
                                    MsbTitle = "No Member found"
                                    MsbStyle = MsgBoxStyle.Information Or
                                               MsgBoxStyle.SystemModal
                                    answer = MsgBox(msg, MsbStyle, CStr(MsbTitle))
                                    Exit Sub
                                End If
                            Next
                            'now we should have a perfectly defined hole polyline
                            Dim SortedPolygon As Array = SortPolygonLines(arrPolyLines)

                            ' Only a cell whose four corners are all strictly inside the hole
                            ' outline is a hole. A cell with a corner on the outline stays a
                            ' normal cell.
                            If CheckifGridInHole(SortedPolygon, bl, tl, tr, br) Then SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).IsHole = True
                            arrPolyLines = Nothing
                        Next
                    End If
                Next

                'Find for each Grid the maximum zone reinforcementneeded
                'check if there are nodes in grid (so that reinforcementispresent)
                Dim FoundGridNodes As List(Of MeshNodeInfo) = AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).NodesInfo.FindAll(AddressOf FindNodesInsidePolygon)

                'Since we are searching for nodes we need to check if we are using the restraint coords as nodes and then use the reinforcement results from the columns
                If Not FoundGridNodes Is Nothing And FoundGridNodes.Count > 0 Then
                    ' FindAll has run FindNodesInsidePolygon over every node of the domain. An
                    ' interior node is claimed by the first cell that finds it, through its
                    ' Checked flag. A node on one of the tested edges is not claimed and can count
                    ' in both neighbouring cells.
                    For FoundNode = 0 To FoundGridNodes.Count - 1
                        ' A node close to a column takes that column's section results when the
                        ' column has a positive SectionID. Otherwise, and for every other node,
                        ' the node's own results at SelectedNodeInfoList are used.
                        Dim closestrestraint As Integer = AxisVMInputData.CheckIfNodeClosetoColumn(FoundGridNodes(FoundNode).Coord)
                        Dim SingleReinfResults As New ReinfResults
                        If Not closestrestraint < 0 Then 'so i need to read the datasheet of the columns
                            If AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).ColumnsCoord(closestrestraint).SectionID > 0 Then
                                SingleReinfResults = AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).ColumnsCoord(closestrestraint).Results(SharedVariables.SelectedNodeInfoList)
                            Else
                                SingleReinfResults = FoundGridNodes(FoundNode).Results(SharedVariables.SelectedNodeInfoList)
                            End If
                        Else
                            SingleReinfResults = FoundGridNodes(FoundNode).Results(SharedVariables.SelectedNodeInfoList)
                        End If

                        ' Cell demand is the component-wise maximum over its nodes, starting from
                        ' the cell's initial values. A cell without nodes keeps those initial
                        ' values.
                        If SingleReinfResults.axb > SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).axb Then
                            SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).axb = SingleReinfResults.axb
                        End If

                        If SingleReinfResults.axt > SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).axt Then
                            SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).axt = SingleReinfResults.axt
                        End If

                        If SingleReinfResults.ayb > SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ayb Then
                            SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ayb = SingleReinfResults.ayb
                        End If

                        If SingleReinfResults.ayt > SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ayt Then
                            SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ayt = SingleReinfResults.ayt
                        End If

                    Next
                    ' HasNodes gates the vertical pass, which extends zones only from cells that
                    ' contain nodes.
                    SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).HasNodes = True
                Else
                    SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).HasNodes = False
                End If

                'substract base reinforcement
                If SharedVariables.HasBaseReinforcement Then
                    ' Base reinforcement is subtracted per component, so the zone only has to
                    ' cover the remainder, which can be zero or negative. For example, axt 6.2
                    ' with BaseReinfXtopAs 3.93 leaves 2.27.
                    SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).axb = SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).axb - SharedVariables.BaseReinfXbottomAs
                    SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).axt = SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).axt - SharedVariables.BaseReinfXtopAs
                    SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ayb = SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ayb - SharedVariables.BaseReinfYbottomAs
                    SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ayt = SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ayt - SharedVariables.BaseReinfYtopAs
                End If

                'find the zone to use (and store it in ReinfID(0), ReinfID(1), ReinfID(2), ReinfID(3))
                If SharedVariables.HasBaseReinforcement Then
                    'we should find here a zone that covers the remaining reinforcement
                    If SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).axt <= 0 Then
                        ' No remaining demand gives zone -1, which the layer passes treat as lower
                        ' than any real zone.
                        SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ReinfID(0) = -1
                    Else
                        ' Find returns the first zone in ZonesXTop order whose A_s exceeds the
                        ' remaining demand. With zone A_s values 3.93 and 7.85 in that order and a
                        ' demand of 4.2, the 7.85 zone is taken.
                        SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ReinfID(0) = SharedVariables.ZonesXTop.Find(Function(p) p.A_s > SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).axt).ID
                    End If

                    If SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).axb <= 0 Then
                        SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ReinfID(1) = -1
                    Else
                        SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ReinfID(1) = SharedVariables.ZonesXBottom.Find(Function(p) p.A_s > SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).axb).ID
                    End If

                    If SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ayt <= 0 Then
                        SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ReinfID(2) = -1
                    Else
                        SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ReinfID(2) = SharedVariables.ZonesYTop.Find(Function(p) p.A_s > SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ayt).ID
                    End If
                    If SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ayb <= 0 Then
                        SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ReinfID(3) = -1
                    Else
                        SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ReinfID(3) = SharedVariables.ZonesYBottom.Find(Function(p) p.A_s > SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ayb).ID
                    End If

                Else
                    'we need to assign if bar is in grid
                    SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ReinfID(0) = SharedVariables.ZonesXTop.Find(Function(p) p.A_s > SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).axt).ID
                    ' Without base reinforcement every cell gets a zone, even with zero demand:
                    ' the first zone whose A_s exceeds the demand. Slots 0 to 3 take their zones
                    ' from ZonesXTop, ZonesXBottom, ZonesYTop and ZonesYBottom, in that order.
                    SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ReinfID(1) = SharedVariables.ZonesXBottom.Find(Function(p) p.A_s > SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).axb).ID
                    SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ReinfID(2) = SharedVariables.ZonesYTop.Find(Function(p) p.A_s > SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ayt).ID
                    SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ReinfID(3) = SharedVariables.ZonesYBottom.Find(Function(p) p.A_s > SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ayb).ID
                End If


                ' -2 marks a cell with no bars. The minimum-length passes do not grow a run from a
                ' -2 cell, do not grow into one, and do not take one as a neighbour.
                If SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).IsOutside = True Or SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).IsHole = True Then
                    SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ReinfID(0) = -2
                    SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ReinfID(1) = -2
                    SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ReinfID(2) = -2
                    SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).ReinfID(3) = -2
                End If

                'draw the grid for user information of the operations
                Dim DrawGridDebug As Boolean
                ' Set to False here, so the block below runs only when this value is changed. It
                ' then deletes any layer named TEST, adds the layer again, and draws the cell
                ' outline and a label through DrawGrid.
                DrawGridDebug = False
                If DrawGridDebug = True Then

                    'add first a layer wich is the rectangular grid of all possibilites
                    Dim cc As Integer = AxisVMVariables.AxLayers.Count
                    For m = 1 To cc
                        If AxisVMVariables.AxLayers.get_Name(m) = "TEST" Then
                            AxisVMVariables.AxLayers.DeleteLayer(m)
                            Exit For
                        End If
                    Next
                    Dim newTESTLayID As Integer = AxisVMVariables.AxLayers.AddLayer("TEST", 0, 0, 0.2)


                    Dim lines3d As New AxisVM.AxisVMLines3dClass
                    lines3d = AxisVMVariables.AxObjectCreator.NewLines3d

                    Dim addline1 As New AxisVM.RLine3d
                    addline1.P1 = SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).BLCorner
                    addline1.P2 = SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).BRCorner
                    lines3d.Add(addline1)

                    Dim addline2 As New AxisVM.RLine3d
                    addline2.P1 = SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).BRCorner
                    addline2.P2 = SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).TRCorner
                    lines3d.Add(addline2)

                    Dim addline3 As New AxisVM.RLine3d
                    addline3.P1 = SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).TRCorner
                    addline3.P2 = SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).TLCorner
                    lines3d.Add(addline3)

                    Dim addline4 As New AxisVM.RLine3d
                    addline4.P1 = SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).TLCorner
                    addline4.P2 = SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).BLCorner
                    lines3d.Add(addline4)

                    AxisVMVariables.AxApp.Visible = ELongBoolean.lbTrue

                    DrawGrid(lines3d, newTESTLayID, SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).IsOutside, SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).axt, SharedVariables.GridInfo(RowtoCheck)(ColtoCheck).HasNodes)
                    AxisVMVariables.AxModel.Refresh()
                End If

                FoundGridNodes = Nothing
            Next
        Next


        ' Clears the Checked flags claimed during the node search, so the next CreateGrid starts
        ' with every node unclaimed. Cancellation is also checked here.
        For inode = 0 To AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).NodesInfo.Count - 1
            AxisVMVariables.DomainstoDesign(AxisVMVariables.DomainListIndex).NodesInfo(inode).Checked = False

            System.Windows.Forms.Application.DoEvents()
            If SharedVariables.BolAbbrechen Then GoTo ErrorHandler

        Next

        Exit Sub

ErrorHandler:
        SharedVariables.DoInErrorHandler()


    End Sub


    ''' <summary>
    ''' Counter-clockwise rotation by alpha radians about (xc, yc), leaving z unchanged. (1, 0)
    ''' rotated by pi/2 about the origin gives (0, 1), up to rounding.
    ''' </summary>
    Public Function RotatePoint(P As RPoint3d, alpha As Double, xc As Double, yc As Double) As RPoint3d
        Dim rot As New RPoint3d

        Dim Xt As Double = P.x - xc
        Dim Yt As Double = P.y - yc
        Dim Xprime As Double = (Xt * Cos(alpha)) - (Yt * Sin(alpha))
        Dim Yprime As Double = (Xt * Sin(alpha)) + (Yt * Cos(alpha))
        rot.x = Xprime + xc
        rot.y = Yprime + yc
        rot.z = P.z
        Return rot
    End Function

    ''' <summary>
    ''' Shear parallel to x about (xc, yc): x' = x + (y - yc) * tan(beta), with y and z unchanged.
    ''' With beta = -30 degrees in radians, (2, 1) becomes (1.423, 1). A beta of 0 leaves points
    ''' unchanged, and shearing by -beta undoes a shear by beta.
    ''' </summary>
    Public Function TranslatePoint(P As RPoint3d, beta As Double, xc As Double, yc As Double) As RPoint3d
        Dim trans As New RPoint3d

        Dim Xt As Double = P.x - xc
        Dim Yt As Double = P.y - yc
        Dim Xprime As Double = (Xt * 1) + (Yt * Math.Tan(beta))
        Dim Yprime As Double = (Xt * 0) + (Yt * 1)
        trans.x = Xprime + xc
        trans.y = Yprime + yc
        trans.z = P.z

        Return trans
    End Function

    ''' <summary>
    ''' Draws one cell outline from Polygon on layer LayID and writes a label at its centre. Outside
    ''' cells get "out" plus a note on nodes; inside cells get Valuetowrite with two decimals.
    ''' Outside cells keep the layer colour and inside cells are drawn in colour 1.
    ''' </summary>
    Public Sub DrawGrid(Polygon As AxisVM.AxisVMLines3d, LayID As Integer, isOutside As Boolean, Valuetowrite As Double, hasnodes As Boolean)

        'write text in the grid if it is outside and if it has Nodes
        Dim fdimsparam As RDimensionLineParameters
        fdimsparam.DisplayUnit = ELongBoolean.lbTrue
        fdimsparam.LabelDistance = 0
        fdimsparam.LabelInside = ELongBoolean.lbTrue
        fdimsparam.LabelOrientation = EDimensionLabelOrientation.dloAligned
        fdimsparam.LayerID = LayID
        fdimsparam.TickMarkStyle = EDimensionStyle.dsTriangleFilled


        Dim layershapeparam As RLayerShapeAttributes
        layershapeparam.Colour = AxisVMVariables.AxLayers.get_Colour(LayID)
        layershapeparam.LayerIndex = LayID
        layershapeparam.PenStyle = AxisVMVariables.AxLayers.get_PenStyle(LayID)
        layershapeparam.PenWidth = AxisVMVariables.AxLayers.get_PenWidth(LayID)

        Dim textparam As RLayerTextParams

        ' Start values for the centre search. minX is raised with Math.Max and maxX lowered with
        ' Math.Min, so after the loop minX holds the largest x and maxX the smallest; their
        ' average is still the midpoint.
        Dim minX As Double = -1000000000
        Dim maxX As Double = 1000000000
        Dim minY As Double = -1000000000
        Dim maxY As Double = 1000000000

        layershapeparam.PenWidth = 0.2

        Dim zcoord As Double
        Dim idxShape As Integer
        If isOutside Then
            idxShape = AxisVMVariables.AxLayers.AddShape(ELayerShapeType.lst3DLine, Polygon, layershapeparam)
        Else
            layershapeparam.Colour = 1
            idxShape = AxisVMVariables.AxLayers.AddShape(ELayerShapeType.lst3DLine, Polygon, layershapeparam)
        End If

        Dim centerpoint As AxisVM.RPoint3d
        Dim XDir As AxisVM.RPoint3d
        Dim textnodes As String

        'Find the extents of the lines and put the text into the center
        Dim nrLines As Integer = Polygon.Count
        Dim getitem As AxisVM.RLine3d
        For m As Integer = 1 To nrLines
            Polygon.GetItem(m, getitem)
            minX = Math.Max(minX, getitem.P1.x)
            minX = Math.Max(minX, getitem.P2.x)
            maxX = Math.Min(maxX, getitem.P1.x)
            maxX = Math.Min(maxX, getitem.P2.x)
            minY = Math.Max(minY, getitem.P1.y)
            minY = Math.Max(minY, getitem.P2.y)
            maxY = Math.Min(maxY, getitem.P1.y)
            maxY = Math.Min(maxY, getitem.P2.y)
            ' The label takes the z of the last line's start point.
            zcoord = getitem.P1.z
        Next
        centerpoint.x = (minX + maxX) / 2
        centerpoint.y = (minY + maxY) / 2
        centerpoint.z = zcoord

        ' Only XDir.x is set and the other components stay 0, so the text normal vector is (1, 0,
        ' 0).
        XDir.x = 1
        textparam.AlignmentPoint1 = centerpoint

        textparam.AlignmentPoint2 = centerpoint
        textparam.Angle = 0
        textparam.Colour = AxisVMVariables.AxLayers.get_Colour(LayID)
        textparam.FontSize = 0.12
        textparam.HorizontalAlignment = ETextHorizontalAlignment.thaCenter
        textparam.VerticalAlignment = ETextVerticalAlignment.tvaCenter
        textparam.LayerIndex = LayID
        textparam.NormalVector = XDir
        textparam.PenStyle = AxisVMVariables.AxLayers.get_PenStyle(LayID)
        textparam.PenWidth = AxisVMVariables.AxLayers.get_PenWidth(LayID)


        textnodes = ""
        If hasnodes Then textnodes = " Has Nodes" Else textnodes = " No Nodes"

        If isOutside Then
            Dim idxText As Integer = AxisVMVariables.AxLayers.AddText("out" & vbNewLine & textnodes, "Arial", textparam)
        Else
            Dim idxText As Integer = AxisVMVariables.AxLayers.AddText(FormatNumber(Valuetowrite, 2), "Arial", textparam)
        End If
    End Sub

    ''' <summary>
    ''' Accepts a cell if any corner is strictly inside the outline. With no corner inside, it
    ''' rejects the cell if any corner is outside, so a cell whose corners all lie on the outline,
    ''' such as one matching a rectangular domain exactly, still counts as inside. Corner results
    ''' Outside, OnLine, OnLine, Outside give False. isInside rounds the points of sortedPolygon in
    ''' place.
    ''' </summary>
    Public Function CheckifGridInDomain(sortedPolygon As AxisVM.RPoint3d(), Corner1 As RPoint3d, Corner2 As RPoint3d, Corner3 As RPoint3d, Corner4 As RPoint3d) As Boolean

        Dim result1 As InsideOutsideResult = isInside(sortedPolygon, sortedPolygon.Length, Corner1)
        Dim result2 As InsideOutsideResult = isInside(sortedPolygon, sortedPolygon.Length, Corner2)
        Dim result3 As InsideOutsideResult = isInside(sortedPolygon, sortedPolygon.Length, Corner3)
        Dim result4 As InsideOutsideResult = isInside(sortedPolygon, sortedPolygon.Length, Corner4)
        'if one of the points is inside then the grid is considered inside
        If result1 = InsideOutsideResult.iorInside Or result2 = InsideOutsideResult.iorInside Or result3 = InsideOutsideResult.iorInside Or result4 = InsideOutsideResult.iorInside Then
            Return True
        Else
            'havent found any point inside but if one point is outside it should be excluded
            If result1 = InsideOutsideResult.iorOutside Or result2 = InsideOutsideResult.iorOutside Or result3 = InsideOutsideResult.iorOutside Or result4 = InsideOutsideResult.iorOutside Then
                Return False
            Else
                Return True
            End If

        End If


    End Function

    ''' <summary>
    ''' Stricter than the domain test: every corner must be strictly inside the hole outline. OnLine
    ''' counts as not inside, so a cell lying exactly over a square hole is not marked.
    ''' </summary>
    Public Function CheckifGridInHole(sortedPolygon As AxisVM.RPoint3d(), Corner1 As RPoint3d, Corner2 As RPoint3d, Corner3 As RPoint3d, Corner4 As RPoint3d) As Boolean

        Dim result1 As InsideOutsideResult = isInside(sortedPolygon, sortedPolygon.Length, Corner1)
        Dim result2 As InsideOutsideResult = isInside(sortedPolygon, sortedPolygon.Length, Corner2)
        Dim result3 As InsideOutsideResult = isInside(sortedPolygon, sortedPolygon.Length, Corner3)
        Dim result4 As InsideOutsideResult = isInside(sortedPolygon, sortedPolygon.Length, Corner4)
        'the grid is in the hole only if all of its points are inside the hole
        If result1 = InsideOutsideResult.iorInside And result2 = InsideOutsideResult.iorInside And result3 = InsideOutsideResult.iorInside And result4 = InsideOutsideResult.iorInside Then
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' Linear search that returns True if any element equals Value. It scans the whole array
    ''' without stopping at the first match, using LBound and UBound so any lower bound works. The
    ''' callers in CreateGrid create the array before calling it.
    ''' </summary>
    Public Function isInArray(ByVal Value As Integer, ByVal A As System.Array) As Boolean

        If A.Length = 0 Or A Is Nothing Then
            MsgBox("Error in function isInArray. Array is nothing.")
        End If

        isInArray = False

        For i As Integer = LBound(A, 1) To UBound(A, 1)
            If A(i) = Value Then isInArray = True
        Next i

    End Function

    ''' <summary>
    ''' Turns a set of member IDs into an ordered outline of corner points. Members are chained end
    ''' to end by matching node coordinates within the 0.002 tolerance of IsSamePoint, and then
    ''' points where the direction does not change are dropped. The result is open: the closing edge
    ''' from the last point back to the first is left implicit, as isInside expects.
    ''' </summary>
    Public Function SortPolygonLines(ByVal arrLines As Integer()) As System.Array

        Dim spointo As AxisVM.RPoint3d
        Dim epointo As AxisVM.RPoint3d

        Dim spoint As Integer
        Dim epoint As Integer

        Dim arrLinesAdded() As AxisVM.RPoint3d


        'convert into a list and delete the lines whenever they are added
        Dim Llistf As List(Of Integer) = arrLines.ToList
        ' Duplicates are removed so that a member listed twice is chained once.
        Dim Llist As List(Of Integer) = Llistf.Distinct.ToList
        Dim index As Integer = 0


        ' The first member contributes only its end point. Each later step looks for a member that
        ' starts or ends at the last point added and appends its other end. A square with members
        ' p0-p1, p1-p2, p2-p3 and p3-p0 yields p1, p2, p3, p0, where the last member brings back
        ' p0.
        While Not Llist.Count = 0

            'take line from the list
            Dim linst As Integer = Llist(index)
            Dim thatline As AxisVM.AxisVMMember = AxisVMVariables.AxMembers(linst)

            spoint = AxisVMVariables.AxNodes.GetNodeCoord(thatline.StartNode, spointo)
            epoint = AxisVMVariables.AxNodes.GetNodeCoord(thatline.EndNode, epointo)

            If Not arrLinesAdded Is Nothing Then

                ' A member may run either way along the outline, so both its ends are tried
                ' against the last point.
                If IsSamePoint(arrLinesAdded(UBound(arrLinesAdded, 1)), epointo, True) Then
                    ReDim Preserve arrLinesAdded(arrLinesAdded.Length)
                    arrLinesAdded(UBound(arrLinesAdded, 1)) = spointo
                    Llist.RemoveAt(index)
                    ' After a match, index is set to -1 so the increment below restarts the search
                    ' at the first remaining member.
                    index = -1
                Else
                    If IsSamePoint(arrLinesAdded(UBound(arrLinesAdded, 1)), spointo, True) Then
                        ReDim Preserve arrLinesAdded(arrLinesAdded.Length)
                        arrLinesAdded(UBound(arrLinesAdded, 1)) = epointo
                        Llist.RemoveAt(index)
                        index = -1
                    End If
                End If

            Else
                ReDim arrLinesAdded(0)
                arrLinesAdded(UBound(arrLinesAdded, 1)) = epointo
                Llist.RemoveAt(index)
                index = -1
            End If

            ' Without a match the search moves to the next member, wrapping to 0 at the end of the
            ' list.
            If index < Llist.Count - 1 Then
                index = index + 1
            Else
                index = 0
            End If


        End While

        'now define the angle of the lines and compare them
        'check for segments to remove
        Dim remove(arrLinesAdded.Length) As Boolean

        ' remove is one slot longer than the point list; True keeps a point as a corner and False
        ' drops it. For each interior point, the direction angles of the arriving and the leaving
        ' segment are compared after rounding to three decimals in radians. Points (0,0), (1,0),
        ' (2,0) give 0 and 0, so (1,0) is dropped; (1,0), (2,0), (2,2) give 0 and pi/2, so (2,0)
        ' is kept.
        For index = 0 To UBound(arrLinesAdded, 1) - 2

            Dim bellaangle As Double = Math.Round(Math.Atan2((arrLinesAdded(index + 1).y - arrLinesAdded(index).y), (arrLinesAdded(index + 1).x - arrLinesAdded(index).x)), 3)
            Dim bellaangle2 As Double = Math.Round(Math.Atan2((arrLinesAdded(index + 2).y - arrLinesAdded(index + 1).y), (arrLinesAdded(index + 2).x - arrLinesAdded(index + 1).x)), 3)
            If bellaangle = bellaangle2 Then
                remove(index + 1) = False
            Else
                remove(index + 1) = True
            End If

        Next

        ' The last point is judged by its arriving segment and by the closing segment back to the
        ' first point.
        Dim bellaangleL As Double = Math.Round(Math.Atan2((arrLinesAdded(UBound(arrLinesAdded, 1)).y - arrLinesAdded(UBound(arrLinesAdded, 1) - 1).y), (arrLinesAdded(UBound(arrLinesAdded, 1)).x - arrLinesAdded(UBound(arrLinesAdded, 1) - 1).x)), 3)
        Dim bellaangleL1 As Double = Math.Round(Math.Atan2((arrLinesAdded(0).y - arrLinesAdded(UBound(arrLinesAdded, 1)).y), (arrLinesAdded(0).x - arrLinesAdded(UBound(arrLinesAdded, 1)).x)), 3)
        If bellaangleL = bellaangleL1 Then
            remove(UBound(arrLinesAdded, 1)) = False
        Else
            remove(UBound(arrLinesAdded, 1)) = True
        End If

        ' The first point is judged by the closing segment arriving at it and by the first segment
        ' leaving it.
        bellaangleL = Math.Round(Math.Atan2((arrLinesAdded(0).y - arrLinesAdded(UBound(arrLinesAdded, 1)).y), (arrLinesAdded(0).x - arrLinesAdded(UBound(arrLinesAdded, 1)).x)), 3)
        bellaangleL1 = Math.Round(Math.Atan2((arrLinesAdded(1).y - arrLinesAdded(0).y), (arrLinesAdded(1).x - arrLinesAdded(0).x)), 3)
        If bellaangleL = bellaangleL1 Then
            remove(0) = False
        Else
            remove(0) = True
        End If

        'keep only the corner points of the polyline
        Dim newArray() As AxisVM.RPoint3d
        ' The extra last slot of remove stays False, so it adds no point.
        For index = 0 To UBound(remove)
            If remove(index) Then
                If newArray Is Nothing Then
                    ReDim newArray(0)
                Else
                    ReDim Preserve newArray(UBound(newArray) + 1)
                End If
                newArray(UBound(newArray)) = arrLinesAdded(index)
            End If
        Next
        Return newArray

    End Function

    ''' <summary>
    ''' Points match when every compared coordinate differs by less than 0.002; with checkZ False,
    ''' only x and y are compared. Values 0.0019 apart match, while values 0.002 apart do not.
    ''' </summary>
    Public Function IsSamePoint(Point1 As AxisVM.RPoint3d, Point2 As AxisVM.RPoint3d, checkZ As Boolean) As Boolean

        Dim tol As Double = 0.002
        IsSamePoint = False
        If checkZ = True Then
            If Math.Abs(Point1.x - Point2.x) < tol And Math.Abs(Point1.y - Point2.y) < tol And Math.Abs(Point1.z - Point2.z) < tol Then IsSamePoint = True
        Else
            If Math.Abs(Point1.x - Point2.x) < tol And Math.Abs(Point1.y - Point2.y) < tol Then IsSamePoint = True
        End If
    End Function

    ''' <summary>
    ''' Repeats the vertical and horizontal zone-growing passes for layer slot i until a full round
    ''' changes nothing or the round count exceeds SharedVariables.MaxIt. X slots grow vertically
    ''' first and Y slots horizontally first. With MaxIt 10, if the 11th round still reports
    ''' changes, a message is shown and the loop stops.
    ''' </summary>
    Public Sub CheckMinimalGrids(i As Integer)

        Dim cntYTop As Integer = 0 'this var will count number of vertical changes so that when it reaches 0 terminates
        Dim cntXTop As Integer = 0 'this var will count number of horizontal changes
        Dim cntIt As Integer = 0 'this var will count number of cycles

        ' Both passes rewrite cells in place, so their order decides which direction claims
        ' neighbouring cells first.
        If i = ReinfPosition.erfXTop Or i = ReinfPosition.erfXBottom Then 'if we are checking for the First X Side or the second X Side

            cntIt = 0
            ' The exit test reads as (both counts zero) Or (limit exceeded), because And binds
            ' tighter than Or.
            Do
                'vertical changes
                cntYTop = ChangeVertically(i) 'will change the grid reinfIDSs vertically
                'horizontal changes
                cntXTop = ChangeHorizontally(i)
                cntIt = cntIt + 1
                If cntIt > SharedVariables.MaxIt And (cntYTop <> 0 Or cntXTop <> 0) Then
                    MsgBox("the number of iterations wasn't enough to find an adequate solution")
                End If
            Loop Until (cntYTop = 0 And cntXTop = 0 Or cntIt > SharedVariables.MaxIt)
        Else
            'Else Change first horizontal then vertical
            cntIt = 0

            Do
                'horizontal changes
                cntXTop = ChangeHorizontally(i)
                'vertical changes
                cntYTop = ChangeVertically(i) 'will change the grid reinfIDSs vertically

                cntIt = cntIt + 1
                If cntIt > SharedVariables.MaxIt And (cntYTop <> 0 Or cntXTop <> 0) Then
                    MsgBox("the number of iterations wasn't enough to find an adequate solution")
                End If
            Loop Until (cntYTop = 0 And cntXTop = 0 Or cntIt > SharedVariables.MaxIt)

        End If

    End Sub

    ''' <summary>
    ''' Outcome of one growing step. rLeft, rRight, rTop and rBottom lift the single cell just past
    ''' the run on that side to the current zone. rSelf lifts the whole run, the current cell
    ''' included, to a neighbour's zone. rNone changes nothing.
    ''' </summary>
    Public Enum ESideToChange
        rLeft
        rRight
        rTop
        rBottom
        rSelf
        rNone
    End Enum

    ''' <summary>
    ''' ecpGrid limits the Checkto* scans to the given number of cells, while ecpLength lets them
    ''' scan to the edge of the grid.
    ''' </summary>
    Public Enum EChecktoPerform
        ecpLength
        ecpGrid
    End Enum

    ''' <summary>
    ''' One vertical pass for slot i. Zones are visited from index Count - 2 down to 0. For each
    ''' cell with that zone and with nodes, the run of equal zone above and below is grown until it
    ''' reaches minlength, either by lifting a neighbour cell to the current zone or by lifting the
    ''' whole run to a neighbour's higher zone. It returns the number of steps that changed
    ''' something, and CheckMinimalGrids runs again while this is not zero.
    ''' </summary>
    Public Function ChangeVertically(i As Integer) As Integer
        'checks if the vertical grid option is possible and extends the zones vertically

        Dim changes As Integer = 0
        Dim CheckedTop As CheckedResult
        Dim CheckedBottom As CheckedResult
        Dim CheckedTopnew As CheckedResult    'will store the value of the new check in this case
        Dim CheckedBottomnew As CheckedResult 'will store the value of the new check in this case
        Dim ZoneValue As Integer
        Dim u As Integer

        Dim minlength As Double

        'First go for each zone starting with the most remote
        Dim ZoneListofZones As List(Of ZoneInfo)
        ' Kept across the steps of one cell so the fallback can alternate between top and bottom;
        ' it is reset to rNone after each cell.
        Dim sidetochange = ESideToChange.rNone

        If i = ReinfPosition.erfXTop Then
            ZoneListofZones = SharedVariables.ZonesXTop
        ElseIf i = ReinfPosition.erfXBottom Then
            ZoneListofZones = SharedVariables.ZonesXBottom
        ElseIf i = ReinfPosition.erfYTop Then
            ZoneListofZones = SharedVariables.ZonesYTop
        ElseIf i = ReinfPosition.erfYBottom Then
            ZoneListofZones = SharedVariables.ZonesYBottom
        End If

        ' now ZoneListofZones have the list of zones depending on which value we are checking
        Dim zScale As Integer = ZoneListofZones.Count - 1
        ' zScale is the highest zone index. Cells at that zone are not processed, and a neighbour
        ' at it is not used. Because every rSelf lifts a run to a higher zone index, which this
        ' descending pass has already visited, such a run is looked at again only in the next
        ' round.
        Dim NewzScale As Integer = ZoneListofZones.Count - 2
        For zon = NewzScale To 0 Step -1
            'starting from the second Zone Position Id until the last

            For Row = 0 To SharedVariables.GridInfo.Count - 1
                For col = 0 To SharedVariables.GridInfo(Row).Count - 1
                    System.Windows.Forms.Application.DoEvents()

                    If SharedVariables.BolAbbrechen Then GoTo ErrorHandler

                    ' Only cells with nodes grow vertically.
                    If SharedVariables.GridInfo(Row)(col).ReinfID(i) = zon And SharedVariables.GridInfo(Row)(col).HasNodes Then

                        'then find out if i can extend up
                        If i = ReinfPosition.erfXTop Then
                            ' For X slots the vertical target is (MinRebars - 1) times the zone's
                            ' spacing; for example, 4 bars at 0.15 give 0.45. For Y slots it is
                            ' the configured minimum length.
                            minlength = (SharedVariables.XReinfConstraintsTop.MinRebars - 1) * ZoneListofZones(zon).ActualReinf.spacing
                        ElseIf i = ReinfPosition.erfXBottom Then
                            minlength = (SharedVariables.XReinfConstraintsBottom.MinRebars - 1) * ZoneListofZones(zon).ActualReinf.spacing
                        ElseIf i = ReinfPosition.erfYTop Then
                            minlength = SharedVariables.YReinfConstraintsTop.MinLenght
                        ElseIf i = ReinfPosition.erfYBottom Then
                            minlength = SharedVariables.YReinfConstraintsBottom.MinLenght
                        End If

                        ' Runs of cells with the same zone directly above (smaller row index) and
                        ' below, not counting the cell itself. NrChecked is the cell count and
                        ' TotLength the summed Lengthy.
                        CheckedTop = ChecktoTheTop(Row, col, 0, i, minlength, EChecktoPerform.ecpLength)
                        CheckedBottom = ChecktoTheBottom(Row, col, 0, i, minlength, EChecktoPerform.ecpLength)

                        'contain all options for corner assoc
                        Dim cornupdatere As Integer = -2
                        Dim cornupdateri As Integer = -2
                        Dim cornupdateli As Integer = -2
                        Dim cornupdatele As Integer = -2
                        ' Diagonal neighbours: re is row - 1, col + 1; ri is row + 1, col + 1; li
                        ' is row - 1, col - 1; le is row + 1, col - 1. An index off the grid
                        ' throws and is swallowed, leaving -2, which never equals the current zone
                        ' because that is 0 or more.
                        Try
                            cornupdatere = SharedVariables.GridInfo(Row - 1)(col + 1).ReinfID(i)
                        Catch
                        End Try
                        Try
                            cornupdateri = SharedVariables.GridInfo(Row + 1)(col + 1).ReinfID(i)
                        Catch
                        End Try
                        Try
                            cornupdateli = SharedVariables.GridInfo(Row - 1)(col - 1).ReinfID(i)
                        Catch
                        End Try
                        Try
                            cornupdatele = SharedVariables.GridInfo(Row + 1)(col - 1).ReinfID(i)
                        Catch
                        End Try

                        ' The loop grows the run while the run above, the run below and the cell's
                        ' own Lengthy add up to less than minlength. stayaway ends it when a step
                        ' leaves both run counts unchanged. With minlength 0.45, Lengthy 0.2 per
                        ' cell and one equal cell above, 0.2 + 0.2 = 0.4 is short, so another step
                        ' runs.
                        Dim stayaway As Boolean = False
                        CheckedTopnew = CheckedTop
                        CheckedBottomnew = CheckedBottom

                        'use loop because i need to ensure the grid in between the two values is not interrupted
                        Do Until CheckedTop.TotLength + CheckedBottom.TotLength + SharedVariables.GridInfo(Row)(col).Lengthy >= minlength Or stayaway
                            'first check if top and bottom of point have values
                            Dim checkleftpos As Boolean = False
                            Dim checkrightpos As Boolean = False
                            Dim finalcheckleft As Integer = -2
                            Dim finalcheckright As Integer = -2
                            ' Here checkleftpos and finalcheckleft refer to the cell just above
                            ' the run, and checkrightpos and finalcheckright to the cell just
                            ' below it. A neighbour is unusable if it is off the grid, marked -2,
                            ' or at the highest zone zScale. With neither side usable, nothing
                            ' changes and the recheck ends the loop.
                            If (Row - CheckedTop.NrChecked - 1) >= 0 Then checkleftpos = True
                            If Row + CheckedBottom.NrChecked + 1 <= SharedVariables.GridInfo.Count - 1 Then checkrightpos = True
                            If checkleftpos Then
                                finalcheckleft = SharedVariables.GridInfo(Row - CheckedTop.NrChecked - 1)(col).ReinfID(i)
                                If finalcheckleft = -2 Or finalcheckleft = zScale Then checkleftpos = False
                            End If
                            If checkrightpos Then
                                finalcheckright = SharedVariables.GridInfo(Row + CheckedBottom.NrChecked + 1)(col).ReinfID(i)
                                If finalcheckright = -2 Or finalcheckright = zScale Then checkrightpos = False
                            End If

                            If checkrightpos And checkleftpos Then

                                ' Same zone above and below. If it is lower than the current zone,
                                ' one side is lifted to the current zone: the top if a diagonal in
                                ' row - 1 already holds it, the bottom if one in row + 1 does,
                                ' otherwise alternating top, bottom, top over the steps. If it is
                                ' higher, the whole run joins that zone.
                                If finalcheckright = finalcheckleft Then

                                    'if top is smaller than zone we are changing to
                                    If finalcheckleft < SharedVariables.GridInfo(Row)(col).ReinfID(i) Then

                                        'then check corners and change to Top or Bottom
                                        If cornupdateli = SharedVariables.GridInfo(Row)(col).ReinfID(i) Or cornupdatere = SharedVariables.GridInfo(Row)(col).ReinfID(i) Then
                                            sidetochange = ESideToChange.rTop
                                            ZoneValue = SharedVariables.GridInfo(Row)(col).ReinfID(i)
                                        ElseIf cornupdatele = SharedVariables.GridInfo(Row)(col).ReinfID(i) Or cornupdateri = SharedVariables.GridInfo(Row)(col).ReinfID(i) Then
                                            sidetochange = ESideToChange.rBottom
                                            ZoneValue = SharedVariables.GridInfo(Row)(col).ReinfID(i)
                                        Else
                                            'alternate between Top and Bottom
                                            If sidetochange = ESideToChange.rTop Then
                                                sidetochange = ESideToChange.rBottom
                                                ZoneValue = SharedVariables.GridInfo(Row)(col).ReinfID(i)
                                            Else
                                                sidetochange = ESideToChange.rTop
                                                ZoneValue = SharedVariables.GridInfo(Row)(col).ReinfID(i)
                                            End If
                                        End If

                                    Else
                                        'this is the case that in between we have reinforcement higher than zone
                                        sidetochange = ESideToChange.rSelf
                                        ZoneValue = finalcheckleft
                                    End If
                                Else
                                    'the values top and bottom are different

                                    'This is the case that both top and bottom are higher than our grid initial
                                    If SharedVariables.GridInfo(Row)(col).ReinfID(i) < finalcheckright And SharedVariables.GridInfo(Row)(col).ReinfID(i) < finalcheckleft Then
                                        ' Both neighbours are higher, so the run is lifted to the
                                        ' smaller of the two. Current 1 with 3 above and 2 below
                                        ' gives 2.
                                        sidetochange = ESideToChange.rSelf
                                        ZoneValue = Math.Min(finalcheckleft, finalcheckright)

                                    ElseIf SharedVariables.GridInfo(Row)(col).ReinfID(i) > finalcheckright And SharedVariables.GridInfo(Row)(col).ReinfID(i) < finalcheckleft Then
                                        ' The current zone lies between the neighbours, with the
                                        ' higher one above, so the run is lifted to the zone
                                        ' above.
                                        sidetochange = ESideToChange.rSelf
                                        ZoneValue = finalcheckleft

                                    ElseIf SharedVariables.GridInfo(Row)(col).ReinfID(i) < finalcheckright And SharedVariables.GridInfo(Row)(col).ReinfID(i) > finalcheckleft Then
                                        ' The current zone lies between the neighbours, with the
                                        ' higher one below, so the run is lifted to the zone
                                        ' below.
                                        sidetochange = ESideToChange.rSelf
                                        ZoneValue = finalcheckright
                                    Else
                                        'Other possibilites, which are if top or bottom = currentGrid value
                                        If finalcheckright < finalcheckleft Then
                                            ' Remaining case, where both neighbours are lower than
                                            ' the current zone: the smaller one is lifted to the
                                            ' current zone. Current 2 with 1 above and 0 below
                                            ' lifts the cell below to 2.
                                            sidetochange = ESideToChange.rBottom
                                            ZoneValue = SharedVariables.GridInfo(Row)(col).ReinfID(i)
                                        Else
                                            sidetochange = ESideToChange.rTop
                                            ZoneValue = SharedVariables.GridInfo(Row)(col).ReinfID(i)
                                        End If
                                    End If
                                End If

                            ElseIf checkleftpos And Not checkrightpos Then
                                'if we have one but not the other
                                'Which is the smaller among current value and the decided value
                                If finalcheckleft < SharedVariables.GridInfo(Row)(col).ReinfID(i) Then
                                    ' Only the cell above is usable. It is lifted to the current
                                    ' zone if it is lower; otherwise the run is lifted to its
                                    ' zone.
                                    sidetochange = ESideToChange.rTop
                                    ZoneValue = SharedVariables.GridInfo(Row)(col).ReinfID(i)
                                Else
                                    sidetochange = ESideToChange.rSelf
                                    ZoneValue = finalcheckleft
                                End If
                            ElseIf Not checkleftpos And checkrightpos Then
                                'Which is the smaller among current value and the decided value
                                If finalcheckright < SharedVariables.GridInfo(Row)(col).ReinfID(i) Then
                                    ' Only the cell below is usable, handled the same way as the
                                    ' top-only case.
                                    sidetochange = ESideToChange.rBottom
                                    ZoneValue = SharedVariables.GridInfo(Row)(col).ReinfID(i)
                                Else
                                    sidetochange = ESideToChange.rSelf
                                    ZoneValue = finalcheckright
                                End If
                            Else
                                'no reinforcement on top and bottom side
                                sidetochange = ESideToChange.rNone

                            End If


                            If sidetochange = ESideToChange.rSelf Then
                                ' rSelf writes ZoneValue over the run above, the cell and the run
                                ' below; the cell itself is written twice, at u = 0.
                                For u = 0 To CheckedTop.NrChecked
                                    SharedVariables.GridInfo(Row - u)(col).ReinfID(i) = ZoneValue
                                Next
                                For u = 0 To CheckedBottom.NrChecked
                                    SharedVariables.GridInfo(Row + u)(col).ReinfID(i) = ZoneValue
                                Next
                                changes = changes + 1

                            End If
                            If sidetochange = ESideToChange.rTop Then
                                ' Lifting the cell just past the run above lengthens that run by
                                ' one cell at the next measurement.
                                SharedVariables.GridInfo(Row - CheckedTop.NrChecked - 1)(col).ReinfID(i) = ZoneValue
                                changes = changes + 1

                            End If
                            If sidetochange = ESideToChange.rBottom Then
                                SharedVariables.GridInfo(Row + CheckedBottom.NrChecked + 1)(col).ReinfID(i) = ZoneValue
                                changes = changes + 1

                            End If
                            ' The runs are measured again for the cell's current zone. If neither
                            ' count grew, the step made no progress, the loop ends, and a run that
                            ' is still short flags the cell DrawAsProblem for the message in
                            ' ReinforcementGrid.
                            CheckedTopnew = ChecktoTheTop(Row, col, 0, i, minlength, EChecktoPerform.ecpLength)
                            CheckedBottomnew = ChecktoTheBottom(Row, col, 0, i, minlength, EChecktoPerform.ecpLength)

                            If CheckedTopnew.NrChecked = CheckedTop.NrChecked And CheckedBottomnew.NrChecked = CheckedBottom.NrChecked Then
                                stayaway = True
                                If CheckedTopnew.TotLength + CheckedBottomnew.TotLength + SharedVariables.GridInfo(Row)(col).Lengthy < minlength Then SharedVariables.GridInfo(Row)(col).DrawAsProblem = True
                            End If
                            CheckedTop = CheckedTopnew
                            CheckedBottom = CheckedBottomnew
                        Loop

                    End If
                    ' Reset per cell, so the alternation in the next cell starts with the top.
                    sidetochange = ESideToChange.rNone
                Next
            Next
        Next

        ' This counts steps that rewrote cells, not the number of cells rewritten.
        ChangeVertically = changes
        Exit Function

' Reached only on cancel. The result was never assigned, so the function returns 0.
ErrorHandler:
        SharedVariables.DoInErrorHandler()
    End Function

    ''' <summary>
    ''' Mirror of ChangeVertically along a row. Runs to the left and right are summed with LengthX,
    ''' and the cell itself counts with its LengthX. Unlike the vertical pass, cells are processed
    ''' whether or not they contain nodes. Left takes the place of top and right the place of bottom
    ''' in the decision rules.
    ''' </summary>
    Public Function ChangeHorizontally(i As Integer) As Integer
        'checks if the horizontal grid option is possible and extends the zones horizontally

        Dim changes As Integer = 0
        Dim CheckedRight As CheckedResult
        Dim CheckedLeft As CheckedResult
        Dim CheckedRightnew As CheckedResult
        Dim CheckedLeftnew As CheckedResult
        Dim ZoneValue As Integer
        Dim minlength As Double
        Dim u As Integer

        'First go for each zone starting with the most remote
        Dim ZoneListofZones As List(Of ZoneInfo)

        Dim sidetochange = ESideToChange.rNone

        If i = ReinfPosition.erfXTop Then
            ZoneListofZones = SharedVariables.ZonesXTop
        ElseIf i = ReinfPosition.erfXBottom Then
            ZoneListofZones = SharedVariables.ZonesXBottom
        ElseIf i = ReinfPosition.erfYTop Then
            ZoneListofZones = SharedVariables.ZonesYTop
        ElseIf i = ReinfPosition.erfYBottom Then
            ZoneListofZones = SharedVariables.ZonesYBottom
        End If

        ' now ZoneListofZones have the list of zones depending on which value we are checking
        Dim zScale As Integer = ZoneListofZones.Count - 1
        ' zScale is the highest zone index. Cells at it are not processed and a neighbour at it is
        ' not used, as in the vertical pass.
        Dim NewzScale As Integer = ZoneListofZones.Count - 2
        For zon = NewzScale To 0 Step -1
            'starting from the second Zone Position Id until the last

            For Row = 0 To SharedVariables.GridInfo.Count - 1
                For col = 0 To SharedVariables.GridInfo(Row).Count - 1
                    System.Windows.Forms.Application.DoEvents()
                    If SharedVariables.BolAbbrechen Then GoTo ErrorHandler
                    If SharedVariables.GridInfo(Row)(col).ReinfID(i) = zon Then
                        'then find out if i can extend to the sides
                        If i = ReinfPosition.erfXTop Then
                            ' For X slots the horizontal target is the configured minimum length;
                            ' for Y slots it is (MinRebars - 1) times the zone's spacing, the
                            ' reverse of the vertical pass.
                            minlength = SharedVariables.XReinfConstraintsTop.MinLenght
                        ElseIf i = ReinfPosition.erfXBottom Then
                            minlength = SharedVariables.XReinfConstraintsBottom.MinLenght
                        ElseIf i = ReinfPosition.erfYTop Then
                            minlength = (SharedVariables.YReinfConstraintsTop.MinRebars - 1) * ZoneListofZones(zon).ActualReinf.spacing

                        ElseIf i = ReinfPosition.erfYBottom Then
                            minlength = (SharedVariables.YReinfConstraintsBottom.MinRebars - 1) * ZoneListofZones(zon).ActualReinf.spacing
                        End If

                        CheckedRight = ChecktoTheRight(Row, col, 0, i, minlength, EChecktoPerform.ecpLength)
                        CheckedLeft = ChecktoTheLeft(Row, col, 0, i, minlength, EChecktoPerform.ecpLength)

                        'contain all options for corner assoc
                        Dim cornupdatere As Integer = -2
                        Dim cornupdateri As Integer = -2
                        Dim cornupdateli As Integer = -2
                        Dim cornupdatele As Integer = -2
                        ' Diagonal lookups as in the vertical pass. Here li and le favour lifting
                        ' the left neighbour, and re and ri favour the right.
                        Try
                            cornupdatere = SharedVariables.GridInfo(Row - 1)(col + 1).ReinfID(i)
                        Catch
                        End Try
                        Try
                            cornupdateri = SharedVariables.GridInfo(Row + 1)(col + 1).ReinfID(i)
                        Catch
                        End Try
                        Try
                            cornupdateli = SharedVariables.GridInfo(Row - 1)(col - 1).ReinfID(i)
                        Catch
                        End Try
                        Try
                            cornupdatele = SharedVariables.GridInfo(Row + 1)(col - 1).ReinfID(i)
                        Catch
                        End Try

                        Dim stayaway As Boolean = False
                        CheckedRightnew = CheckedRight
                        CheckedLeftnew = CheckedLeft
                        'use loop because i need to ensure the grid in between the two values is not interrupted
                        Do Until CheckedRight.TotLength + CheckedLeft.TotLength + SharedVariables.GridInfo(Row)(col).LengthX >= minlength Or stayaway
                            'first check if left and right of point have values
                            Dim checkleftpos As Boolean = False
                            Dim checkrightpos As Boolean = False
                            Dim finalcheckleft As Integer = -2
                            Dim finalcheckright As Integer = -2
                            ' finalcheckright is the cell just right of the run and finalcheckleft
                            ' the cell just left of it. Cells off the grid, at -2 or at zScale are
                            ' not used.
                            If (col + CheckedRight.NrChecked + 1) <= SharedVariables.GridInfo(Row).Count - 1 Then checkrightpos = True
                            If (col - CheckedLeft.NrChecked - 1) >= 0 Then checkleftpos = True
                            If checkrightpos Then
                                finalcheckright = SharedVariables.GridInfo(Row)(col + CheckedRight.NrChecked + 1).ReinfID(i)
                                If finalcheckright = -2 Or finalcheckright = zScale Then checkrightpos = False
                            End If
                            If checkleftpos Then
                                finalcheckleft = SharedVariables.GridInfo(Row)(col - CheckedLeft.NrChecked - 1).ReinfID(i)
                                If finalcheckleft = -2 Or finalcheckleft = zScale Then checkleftpos = False
                            End If

                            ' Same decision table as the vertical pass. For example, both
                            ' neighbours at 0 with current 1 lift the left cell first when no
                            ' diagonal holds 1.
                            If checkrightpos AndAlso checkleftpos Then
                                If finalcheckleft = finalcheckright Then

                                    'if left is smaller than zone we are changing to
                                    If finalcheckleft < SharedVariables.GridInfo(Row)(col).ReinfID(i) Then

                                        'then check corners and change to Left or Right
                                        If cornupdateli = SharedVariables.GridInfo(Row)(col).ReinfID(i) Or cornupdatele = SharedVariables.GridInfo(Row)(col).ReinfID(i) Then
                                            sidetochange = ESideToChange.rLeft
                                            ZoneValue = SharedVariables.GridInfo(Row)(col).ReinfID(i)
                                        ElseIf cornupdatere = SharedVariables.GridInfo(Row)(col).ReinfID(i) Or cornupdateri = SharedVariables.GridInfo(Row)(col).ReinfID(i) Then
                                            sidetochange = ESideToChange.rRight
                                            ZoneValue = SharedVariables.GridInfo(Row)(col).ReinfID(i)
                                        Else
                                            'alternate between Left and Right
                                            If sidetochange = ESideToChange.rLeft Then
                                                sidetochange = ESideToChange.rRight
                                                ZoneValue = SharedVariables.GridInfo(Row)(col).ReinfID(i)
                                            Else
                                                sidetochange = ESideToChange.rLeft
                                                ZoneValue = SharedVariables.GridInfo(Row)(col).ReinfID(i)
                                            End If


                                        End If

                                    Else
                                        'this is the case that in between we have reinforcement higher than zone
                                        sidetochange = ESideToChange.rSelf
                                        ' Reads the left neighbour directly, which is the same
                                        ' value as finalcheckleft.
                                        ZoneValue = SharedVariables.GridInfo(Row)(col - CheckedLeft.NrChecked - 1).ReinfID(i)
                                    End If
                                Else
                                    'the values left and right are different
                                    'This is the case that both the left and right are higher than our grid initial
                                    If SharedVariables.GridInfo(Row)(col).ReinfID(i) < finalcheckright And SharedVariables.GridInfo(Row)(col).ReinfID(i) < finalcheckleft Then
                                        sidetochange = ESideToChange.rSelf
                                        ZoneValue = Math.Min(finalcheckleft, finalcheckright)

                                    ElseIf SharedVariables.GridInfo(Row)(col).ReinfID(i) > finalcheckright And SharedVariables.GridInfo(Row)(col).ReinfID(i) < finalcheckleft Then
                                        sidetochange = ESideToChange.rSelf
                                        ZoneValue = finalcheckleft
                                    ElseIf SharedVariables.GridInfo(Row)(col).ReinfID(i) < finalcheckright And SharedVariables.GridInfo(Row)(col).ReinfID(i) > finalcheckleft Then
                                        sidetochange = ESideToChange.rSelf
                                        ZoneValue = finalcheckright
                                    Else
                                        'Other possibilites, which are if left or right = currentGrid value
                                        If finalcheckright < finalcheckleft Then
                                            ' Both neighbours are lower, so the smaller one is
                                            ' lifted to the current zone: the right one when it is
                                            ' smaller, otherwise the left one.
                                            sidetochange = ESideToChange.rRight
                                            ZoneValue = SharedVariables.GridInfo(Row)(col).ReinfID(i)
                                        Else
                                            sidetochange = ESideToChange.rLeft
                                            ZoneValue = SharedVariables.GridInfo(Row)(col).ReinfID(i)
                                        End If
                                    End If
                                End If

                            ElseIf Not checkrightpos And checkleftpos Then
                                'if we have one but not the other
                                'Which is the smaller among current value and the decided value
                                If finalcheckleft < SharedVariables.GridInfo(Row)(col).ReinfID(i) Then
                                    sidetochange = ESideToChange.rLeft
                                    ZoneValue = SharedVariables.GridInfo(Row)(col).ReinfID(i)
                                Else
                                    sidetochange = ESideToChange.rSelf
                                    ZoneValue = finalcheckleft
                                End If
                            ElseIf checkrightpos And Not checkleftpos Then
                                'Which is the smaller among current value and the decided value
                                If finalcheckright < SharedVariables.GridInfo(Row)(col).ReinfID(i) Then
                                    sidetochange = ESideToChange.rRight

                                    ZoneValue = SharedVariables.GridInfo(Row)(col).ReinfID(i)
                                Else
                                    sidetochange = ESideToChange.rSelf
                                    ZoneValue = finalcheckright
                                End If

                            Else
                                'no reinforcement on left and right side
                                sidetochange = ESideToChange.rNone

                            End If


                            ' rSelf rewrites the run on both sides and the cell itself.
                            If sidetochange = ESideToChange.rSelf Then
                                For u = 0 To CheckedRight.NrChecked
                                    SharedVariables.GridInfo(Row)(col + u).ReinfID(i) = ZoneValue
                                Next
                                For u = 0 To CheckedLeft.NrChecked
                                    SharedVariables.GridInfo(Row)(col - u).ReinfID(i) = ZoneValue
                                Next
                                changes = changes + 1

                            End If
                            If sidetochange = ESideToChange.rLeft Then
                                SharedVariables.GridInfo(Row)(col - CheckedLeft.NrChecked - 1).ReinfID(i) = ZoneValue
                                changes = changes + 1

                            End If

                            If sidetochange = ESideToChange.rRight Then
                                SharedVariables.GridInfo(Row)(col + CheckedRight.NrChecked + 1).ReinfID(i) = ZoneValue
                                changes = changes + 1

                            End If
                            ' Re-measures both runs. If neither grew, the loop ends, and a cell
                            ' that is still short is flagged DrawAsProblem.
                            CheckedRightnew = ChecktoTheRight(Row, col, 0, i, minlength, EChecktoPerform.ecpLength)
                            CheckedLeftnew = ChecktoTheLeft(Row, col, 0, i, minlength, EChecktoPerform.ecpLength)

                            If CheckedLeftnew.NrChecked = CheckedLeft.NrChecked And CheckedRightnew.NrChecked = CheckedRight.NrChecked Then
                                stayaway = True
                                If CheckedRightnew.TotLength + CheckedLeftnew.TotLength + SharedVariables.GridInfo(Row)(col).LengthX < minlength Then SharedVariables.GridInfo(Row)(col).DrawAsProblem = True
                            End If
                            CheckedRight = CheckedRightnew
                            CheckedLeft = CheckedLeftnew
                        Loop

                    End If
                    sidetochange = ESideToChange.rNone

                Next
            Next
        Next

        ChangeHorizontally = changes
        Exit Function

' Reached only on cancel, and the function then returns 0.
ErrorHandler:
        SharedVariables.DoInErrorHandler()
    End Function


    ''' <summary>
    ''' Counts consecutive cells to the right in the same row that share the current cell's zone in
    ''' slot ReinfZone and are neither hole nor outside, summing their LengthX. The scan stops at
    ''' the first cell that fails. With ecpGrid it looks at no more than NrofColumns cells;
    ''' otherwise it runs to the row end. When no cell matches, both result properties stay Nothing,
    ''' which the callers' late-bound arithmetic and comparisons treat as zero.
    ''' </summary>
    Public Function ChecktoTheRight(CurrentGridRow As Integer, CurrentGridColumn As Integer, NrofColumns As Integer, ReinfZone As Integer, minLength As Double, whichCheck As EChecktoPerform) As CheckedResult
        'This should check the columns on one side of the current gridItem to check if they can be assigned the same grid zone 

        Dim nrchecked As Integer = 0
        Dim Lengthchecked As Double = 0
        Dim result As New CheckedResult
        Dim scalebar As Integer
        If whichCheck = EChecktoPerform.ecpGrid Then scalebar = NrofColumns Else scalebar = SharedVariables.GridInfo(CurrentGridRow).Count - 1 - CurrentGridColumn

        For i = 1 To scalebar

            ' Keeps the scan inside the row when NrofColumns exceeds the cells left.
            If CurrentGridColumn <= SharedVariables.GridInfo(CurrentGridRow).Count - 1 - i Then
                If SharedVariables.GridInfo(CurrentGridRow)(CurrentGridColumn + i).ReinfID(ReinfZone) = SharedVariables.GridInfo(CurrentGridRow)(CurrentGridColumn).ReinfID(ReinfZone) And Not SharedVariables.GridInfo(CurrentGridRow)(CurrentGridColumn + i).IsHole And Not SharedVariables.GridInfo(CurrentGridRow)(CurrentGridColumn + i).IsOutside Then
                    nrchecked = nrchecked + 1
                    Lengthchecked = Lengthchecked + SharedVariables.GridInfo(CurrentGridRow)(CurrentGridColumn + i).LengthX
                    result.NrChecked = nrchecked
                    result.TotLength = Lengthchecked
                Else
                    Exit For

                End If
            End If

        Next

        Return result
    End Function

    ''' <summary>
    ''' Same scan toward column 0, summing LengthX and stopping at the first cell that differs, is a
    ''' hole or is outside.
    ''' </summary>
    Public Function ChecktoTheLeft(CurrentGridRow As Integer, CurrentGridColumn As Integer, NrofColumns As Integer, ReinfZone As Integer, minLength As Double, whichCheck As EChecktoPerform) As CheckedResult
        'This should check the columns on one side of the current gridItem to check if they can be assigned the same grid zone 
        Dim nrchecked As Integer = 0
        Dim Lengthchecked As Double = 0
        Dim result As New CheckedResult
        Dim scalebar As Integer

        If whichCheck = EChecktoPerform.ecpGrid Then scalebar = NrofColumns Else scalebar = CurrentGridColumn
        For i = 1 To scalebar
            If CurrentGridColumn >= 0 + i Then
                If SharedVariables.GridInfo(CurrentGridRow)(CurrentGridColumn - i).ReinfID(ReinfZone) = SharedVariables.GridInfo(CurrentGridRow)(CurrentGridColumn).ReinfID(ReinfZone) And Not SharedVariables.GridInfo(CurrentGridRow)(CurrentGridColumn - i).IsHole And Not SharedVariables.GridInfo(CurrentGridRow)(CurrentGridColumn - i).IsOutside Then
                    nrchecked = nrchecked + 1
                    Lengthchecked = Lengthchecked + SharedVariables.GridInfo(CurrentGridRow)(CurrentGridColumn - i).LengthX
                    result.NrChecked = nrchecked
                    result.TotLength = Lengthchecked
                Else
                    Exit For
                End If
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' Same scan up the column toward row 0 (smaller row index), summing Lengthy.
    ''' </summary>
    Public Function ChecktoTheTop(CurrentGridRow As Integer, CurrentGridColumn As Integer, NrofRows As Integer, ReinfZone As Integer, minLength As Double, whichCheck As EChecktoPerform) As CheckedResult
        'This should check the rows on the upper side of the current gridItem to check if they can be assigned the same grid zone 
        Dim nrchecked As Integer = 0
        Dim Lengthchecked As Double = 0
        Dim result As New CheckedResult
        Dim scalebar As Integer

        If whichCheck = EChecktoPerform.ecpGrid Then scalebar = NrofRows Else scalebar = CurrentGridRow
        For i = 1 To scalebar
            If CurrentGridRow >= 0 + i Then
                If SharedVariables.GridInfo(CurrentGridRow - i)(CurrentGridColumn).ReinfID(ReinfZone) = SharedVariables.GridInfo(CurrentGridRow)(CurrentGridColumn).ReinfID(ReinfZone) And Not SharedVariables.GridInfo(CurrentGridRow - i)(CurrentGridColumn).IsHole And Not SharedVariables.GridInfo(CurrentGridRow - i)(CurrentGridColumn).IsOutside Then
                    nrchecked = nrchecked + 1
                    Lengthchecked = Lengthchecked + SharedVariables.GridInfo(CurrentGridRow - i)(CurrentGridColumn).Lengthy
                    result.NrChecked = nrchecked
                    result.TotLength = Lengthchecked
                Else
                    Exit For
                End If
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' Same scan down the column toward the last row, summing Lengthy.
    ''' </summary>
    Public Function ChecktoTheBottom(CurrentGridRow As Integer, CurrentGridColumn As Integer, NrofRows As Integer, ReinfZone As Integer, minLength As Double, whichCheck As EChecktoPerform) As CheckedResult
        'This should check the rows on the lower side of the current gridItem to check if they can be assigned the same grid zone 
        Dim nrchecked As Integer = 0
        Dim Lengthchecked As Double = 0
        Dim result As New CheckedResult
        Dim scalebar As Integer

        If whichCheck = EChecktoPerform.ecpGrid Then scalebar = NrofRows Else scalebar = SharedVariables.GridInfo.Count - 1 - CurrentGridRow
        For i = 1 To scalebar
            If CurrentGridRow <= SharedVariables.GridInfo.Count - 1 - i Then
                If SharedVariables.GridInfo(CurrentGridRow + i)(CurrentGridColumn).ReinfID(ReinfZone) = SharedVariables.GridInfo(CurrentGridRow)(CurrentGridColumn).ReinfID(ReinfZone) And Not SharedVariables.GridInfo(CurrentGridRow + i)(CurrentGridColumn).IsHole And Not SharedVariables.GridInfo(CurrentGridRow + i)(CurrentGridColumn).IsOutside Then
                    nrchecked = nrchecked + 1
                    Lengthchecked = Lengthchecked + SharedVariables.GridInfo(CurrentGridRow + i)(CurrentGridColumn).Lengthy
                    result.NrChecked = nrchecked
                    result.TotLength = Lengthchecked
                Else
                    Exit For
                End If
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' Tests a node against the axis-aligned box of the corner points in the grid frame, after the
    ''' corners and the node are rotated by -AlphaAngle and sheared by BetaAngle. The transformed
    ''' corners are written back into the shared PtsToCheck array.
    ''' </summary>
    Private Function FindNodesInsideRectangle(myNode As MeshNodeInfo) As Boolean
        Dim maxX As Double = -10000000
        Dim minX As Double = 10000000
        Dim maxY As Double = -10000000
        Dim minY As Double = 10000000
        For j = 0 To UBound(PtsToCheck) - 1
            PtsToCheck(j) = RotatePoint(PtsToCheck(j), -AlphaAngle, 0, 0)
            PtsToCheck(j) = TranslatePoint(PtsToCheck(j), BetaAngle, 0, 0)
        Next
        Dim v3 As New RPoint3d
        v3.x = myNode.Coord.x
        v3.y = myNode.Coord.y
        v3.z = myNode.Coord.z
        v3 = RotatePoint(v3, -AlphaAngle, 0, 0)
        v3 = TranslatePoint(v3, BetaAngle, 0, 0)

        For i = 0 To UBound(PtsToCheck) - 1
            maxX = Math.Max(PtsToCheck(i).x, maxX)
            maxY = Math.Max(PtsToCheck(i).y, maxY)
            minX = Math.Min(PtsToCheck(i).x, minX)
            minY = Math.Min(PtsToCheck(i).y, minY)
        Next
        If v3.x <= maxX And v3.x >= minX And v3.y <= maxY And v3.y >= minY Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' FindAll predicate for the cell currently in PtsToCheck. A node on one of the outline
    ''' segments tested in the loop is accepted and left unclaimed, so the neighbouring cell sharing
    ''' that edge takes it too. Any other node is accepted only when isInside does not report it
    ''' outside and no earlier cell has claimed it; it is then marked Checked so later cells skip
    ''' it.
    ''' </summary>
    Private Function FindNodesInsidePolygon(myNode As MeshNodeInfo) As Boolean

        For j = 0 To UBound(PtsToCheck) - 1
            If IsPointOnLine(PtsToCheck(j), PtsToCheck(j + 1), myNode.Coord) = True Then
                myNode.Checked = False
                Return True
            End If
        Next

        ' isInside rounds the PtsToCheck entries in place on each call.
        Dim answer As InsideOutsideResult = isInside(PtsToCheck, PtsToCheck.Length, myNode.Coord)

        If Not myNode.Checked And Not answer = InsideOutsideResult.iorOutside Then
            myNode.Checked = True
            Return True
        Else
            Return False
        End If

    End Function
#End Region

#Region "PolygonInside Points"

    ''' <summary>
    ''' Result of isInside. iorInside = 0 is also what isInside returns after its error handler,
    ''' since that is the default value of the enum.
    ''' </summary>
    Public Enum InsideOutsideResult
        iorInside = 0
        iorOutside = 1
        iorOnLine = 2
    End Enum

    Public Class LineInfo
        Public Property myStartNodex As Double
        Public Property myStartNodey As Double
        Public Property myEndNodex As Double
        Public Property myEndNodey As Double
    End Class

    ''' <summary>
    ''' Treats the point as on segment A-B when the cross product of A-&gt;point and A-&gt;B is
    ''' below 0.001 in size, then checks that it lies between A and B along the axis the segment
    ''' spans more. The cross product equals distance times segment length, so longer segments allow
    ''' a smaller distance. A (0,0), B (2,0) and point (1, 0.0004) give a cross product of -0.0008,
    ''' and 0 &lt;= 1 &lt;= 2, so the result is True.
    ''' </summary>
    Private Function IsPointOnLine(linePointA As AxisVM.RPoint3d, linePointB As AxisVM.RPoint3d, point As AxisVM.RPoint3d)
        Dim p1x As Double = point.x - linePointA.x
        Dim p2y As Double = point.y - linePointA.y
        Dim p3x As Double = linePointB.x - linePointA.x
        Dim p4y As Double = linePointB.y - linePointA.y
        Dim clss As Double = p1x * p4y - p2y * p3x

        If Math.Abs(clss) < 0.001 Then
            ' The range test uses the longer axis so that it is not done on a coordinate that
            ' barely changes, such as x along a vertical segment.
            If Math.Abs(p3x) >= Math.Abs(p4y) Then
                If p3x > 0 Then
                    Return linePointA.x <= point.x And point.x <= linePointB.x
                Else
                    Return linePointB.x <= point.x And point.x <= linePointA.x
                End If
            Else
                If p4y > 0 Then
                    Return linePointA.y <= point.y And point.y <= linePointB.y
                Else
                    Return linePointB.y <= point.y And point.y <= linePointA.y
                End If
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Sign of the cross product of p-&gt;q and q-&gt;r: 0 means collinear, 1 means Val &gt; 0, and
    ''' 2 covers the rest. p (0,0), q (1,0), r (1,1) give Val = 0 * 0 - 1 * 1 = -1, so the result is
    ''' 2. An error shows a message and returns 0.
    ''' </summary>
    Public Function orientation(p As AxisVM.RPoint3d, q As AxisVM.RPoint3d, r As AxisVM.RPoint3d) As Integer
        'The orientation() function returns the direction of two line segments.

        On Error GoTo ErrorHandler

        Dim Val As Double = (q.y - p.y) * (r.x - q.x) - (q.x - p.x) * (r.y - q.y)
        If Val = 0 Then
            Return 0
        End If

        If Val > 0 Then
            Return 1
        End If

        Return 2

ErrorHandler:
        MsgBox("error")
        Exit Function
    End Function

    ''' <summary>
    ''' A bounding-box test only: q is accepted if it lies within the x and y range of p and r. It
    ''' answers the on-segment question only when q is already known to be collinear, which is how
    ''' doIntersect and isInside use it. An error returns False.
    ''' </summary>
    Public Function onSegment(p As AxisVM.RPoint3d, q As AxisVM.RPoint3d, r As AxisVM.RPoint3d) As Boolean
        'onSegment() detects, if a point lies on a line segment, created from two points.

        On Error GoTo ErrorHandler

        If q.x <= Math.Max(p.x, r.x) And q.x >= Math.Min(p.x, r.x) And q.y <= Math.Max(p.y, r.y) And q.y >= Math.Min(p.y, r.y) Then
            Return True
        End If

        Return False

ErrorHandler:
        MsgBox("error")
        Exit Function
    End Function

    ''' <summary>
    ''' Segments p1-q1 and p2-q2 intersect when each straddles the other, meaning their orientations
    ''' differ pairwise, or when an endpoint is collinear with the other segment and lies within it.
    ''' Touching at an endpoint counts as an intersection, and an error returns False.
    ''' </summary>
    Public Function doIntersect(p1 As AxisVM.RPoint3d, q1 As AxisVM.RPoint3d, p2 As AxisVM.RPoint3d, q2 As AxisVM.RPoint3d) As Boolean
        'doIntersect() checks, if two line segments intersect each other.

        On Error GoTo ErrorHandler

        Dim o1 As Integer = orientation(p1, q1, p2)
        Dim o2 As Integer = orientation(p1, q1, q2)
        Dim o3 As Integer = orientation(p2, q2, p1)
        Dim o4 As Integer = orientation(p2, q2, q1)

        If o1 <> o2 And o3 <> o4 Then
            Return True
        End If

        If o1 = 0 And onSegment(p1, p2, q1) Then
            Return True
        End If
        If o2 = 0 And onSegment(p1, q2, q1) Then
            Return True
        End If
        If o3 = 0 And onSegment(p2, p1, q2) Then
            Return True
        End If
        If o4 = 0 And onSegment(p2, q1, q2) Then
            Return True
        End If

        Return False

ErrorHandler:
        MsgBox("error")
        Exit Function
    End Function

    ''' <summary>
    ''' Ray-casting test that counts crossings of the polygon edges with a segment from p to a far
    ''' point; an odd count means inside. A polygon with fewer than 3 points treats every point as
    ''' inside. A point on an edge returns iorOnLine before crossings are counted, and edges whose
    ''' start z differs from p by 0.01 or more are not counted.
    ''' </summary>
    Public Function isInside(polygon As AxisVM.RPoint3d(), n As Integer, p As AxisVM.RPoint3d) As InsideOutsideResult
        'isInside() detects, if a point is inside a polygon.
        '0 means p is inside polygon
        '1 means p is not inside polygon
        '2 means p is on the surrounding line
        On Error GoTo ErrorHandler

        If n < 3 Then
            'If polygon is a line or point, then it is not a 2D object and the point is treated as inside
            Return InsideOutsideResult.iorInside
        End If

        'The out point has absurd coordinates and creates a ray from p.
        Dim out As RPoint3d
        ' The far point is at x = 10,000,000 with y raised by 2, so the ray is slightly inclined.
        ' Such a ray is less likely to pass exactly through polygon vertices than a horizontal ray
        ' at p.y.
        out.x = 10000000
        out.y = p.y + 2
        out.z = p.z

        'The points have to always have the same precision to avoid wrong results.
        p = AxisVMInputData.RoundCoord(p)
        ' p is reassigned only locally, but the polygon entries are rounded in place, so the
        ' caller's array (PtsToCheck or a sorted outline) keeps the rounded coordinates.
        For i As Integer = 0 To UBound(polygon, 1)
            polygon(i) = AxisVMInputData.RoundCoord(polygon(i))
        Next

        'Count how many times the ray intersects the polygon lines.
        'odd -> p is inside polygon
        'even -> p is not inside polygon
        Dim count As Integer = 0
        Dim i2 As Integer = 0

        Do
            ' Each edge runs from a point to the next, wrapping from the last point back to index
            ' 0, so the outline closes without repeating its first point.
            Dim [next] As Integer = (i2 + 1) Mod n

            'Check if point is a line chain part.
            If IsPointOnLine(polygon(i2), polygon([next]), p) = True Then
                Return InsideOutsideResult.iorOnLine
            End If

            'Check if the line segment from p to 'out' intersects with the line segment from p1 to p2.
            If doIntersect(polygon(i2), polygon([next]), p, out) And (orientation(polygon(i2), p, out) <> 0 Or orientation(polygon([next]), p, out) <> 0) And Math.Abs(polygon(i2).z - p.z) < 0.01 Then

                'If the point 'p' is colinear with line segment 'i-next', then return if it lies on the segment
                Dim retvalue As Boolean = onSegment(polygon(i2), p, polygon([next]))
                If orientation(polygon(i2), p, polygon([next])) = 0 Then
                    Return retvalue
                End If
                ' For the square (0,0), (4,0), (4,4), (0,4) and p (2,2), only the right edge x = 4
                ' meets the ray, at about y = 2.0000004. The count is 1, so p is inside.
                count += 1
            End If

            i2 = [next]
        Loop While i2 <> 0

        'return inside if count is odd, outside otherwise
        If (count Mod 2) = 0 Then Return InsideOutsideResult.iorOutside Else Return InsideOutsideResult.iorInside

' Any error shows a message and returns iorInside, the enum default.
ErrorHandler:
        MsgBox("error in function isInside()")
        Exit Function
    End Function

    ''' <summary>
    ''' Even-odd test built from per-edge line equations. For edge (j, i), the x on that edge at
    ''' height y is y * multiple(i) + constant(i), where multiple is the inverse slope and constant
    ''' = x_i - y_i * multiple. For each edge spanning p.y, out flips when that x lies left of p.x,
    ''' so an odd number of crossings to the left gives True. The result is a Boolean, so a point on
    ''' the outline gets no separate answer.
    ''' </summary>
    Private Function pointInPolygon(polygon() As AxisVM.RPoint3d, n As Integer, p As AxisVM.RPoint3d) As Boolean
        Dim constant(n) As Double
        Dim multiple(n) As Double
        Dim i As Integer
        Dim j As Integer = n - 1
        Dim [out] As Boolean
        For i = 0 To n - 1
            ' A horizontal edge gets multiple 0 and constant x_i. The spanning test below never
            ' selects such an edge, because both its ends sit on the same side of p.y.
            If polygon(j).y = polygon(i).y Then
                constant(i) = polygon(i).x
                multiple(i) = 0
            Else
                constant(i) = polygon(i).x - polygon(i).y * polygon(j).x / (polygon(j).y - polygon(i).y) + polygon(i).y * polygon(i).x / (polygon(j).y - polygon(i).y)
                multiple(i) = (polygon(j).x - polygon(i).x) / (polygon(j).y - polygon(i).y)
            End If
            j = i
        Next

        [out] = False
        For i = 0 To n - 1
            If polygon(i).y < p.y AndAlso polygon(j).y >= p.y OrElse polygon(j).y < p.y AndAlso polygon(i).y >= p.y Then [out] = [out] Xor p.y * multiple(i) + constant(i) < p.x
            j = i
        Next
        Return [out]
    End Function

#End Region

#Region "CheckInclusion between grids"

    ''' <summary>
    ''' Result of a Checkto* scan. NrChecked is the number of matching cells found beyond the
    ''' current one and TotLength is their summed length. Both are typed Object and stay Nothing
    ''' when no cell matched.
    ''' </summary>
    Public Class CheckedResult
        Public Property TotLength As Object
        Public Property NrChecked As Object
    End Class

#End Region

End Module
