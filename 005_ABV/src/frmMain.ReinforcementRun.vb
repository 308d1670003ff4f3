' Runs the whole reinforcement design when the Set button is clicked. It reads the form's options
' and constraint grids into shared fields, then builds four lists of admissible reinforcement
' zones (x/y, top/bottom), each sorted by area and closed by a dummy zone. It then walks every
' group in DomainstoDesign: it may place a user-defined base reinforcement on each AxisVM domain,
' takes the x-direction angle and grid spacing from the group's first domain, and hands the chosen
' positions to ReinforcementGridFunctions.ReinforcementGrid and then
' ReinforcementSetFunctions.SetReinforcement. The IDs of everything it adds are kept in
' ReinfSetByApp, and weight and concrete volume are summed for the final report. BolAbbrechen is
' polled between steps, and a set flag jumps to EndOfforLoop, which restores the windows instead
' of reporting.
Option Strict Off
Option Explicit On

Imports System.Diagnostics
Imports System.Math
Imports System.Drawing.Drawing2D
imports System.Windows
imports System.Windows.Forms
Imports AxisVMDotNetPluginInterface
Imports Welravik.Apps.Core
Imports AxisVM

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Besides the steps below, the handler calls DoEvents between domain groups so the form keeps
    ''' responding during the long run.
    ''' </summary>
    Private Sub BtnSet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSet.Click
        ' Running totals over all domain groups, used only for the closing message; the second one
        ' is the divisor of the kg/m3 figure.
        Dim TotalWeightOfReinf As Double = 0.0 '[kg]
        Dim TotalVolumeOfStructure As Double = 0.0 '[m3]

        ' Clears the cancel flag and the shown-once flag so this run starts fresh; from here on
        ' BolAbbrechen is the only way out before the report.
        BolAbbrechen = False
        AlreadyShown = False
        ' The options are module flags that outlive the form: take them from this form's boxes.
        DrawDimensions = cbDimensions.Checked
        bolRecheckPolygon = CheckBoxRecheck.Checked
        ' Only the form's direct child controls are disabled, so nothing can start a second run
        ' while this one works. The cancel button is re-enabled right after, so it stays usable.
        For Each bEnabled As Control In Controls
            bEnabled.Enabled = False
        Next
        btnCancel.Enabled = True

        ' Stores an undo point in the AxisVM model before any reinforcement is deleted or added,
        ' so the whole run can be undone there as one step.
        AxModel.SaveUndo("Undo")
        '---------------------------------------------------------------------------------------------------------
        IndexofAddedReinforcement = New List(Of Integer)
        ' Check whether minimum spacing shall be considered or not
        If cbBs.Checked = True Then
            ' The minimum spacing is kept in model distance units via GeoDistanceMultiplier; an
            ' unchecked box gives 0.0, which switches the check off for later steps.
            bs = Convert.ToDouble(nudBs.Value) * Units.GeoDistanceMultiplier
        Else
            bs = 0.0
        End If
        Me.Cursor = Cursors.Default

        ProgressBar1.Visible = True

        'Nicht löschen, was andere gemacht haben
        '---------------------------------------------------------------------------------------------------------
        If Not ReinfSetByApp Is Nothing Then
            '---------------------------------------------------------------------------------------------------------
            'Löschen der durch Grouping vorherig zugewiesenen Reinforcmenets
            Debug.Print("ReinfSetApp is not Nothing")
            ' Deselects everything first so DeleteSelected removes only the reinforcements this
            ' tool added in its previous run, whose IDs are in ReinfSetByApp.
            AxModel.SelectAll(ELongBoolean.lbFalse)
            For Each Listitem In ReinfSetByApp
                AxActualReinforcement.set_Selected(Listitem, ELongBoolean.lbTrue)
            Next
            Dim result As Integer = AxActualReinforcement.DeleteSelected
            Debug.Print("deleted reinforcement  delete result" & result)
            ' The old IDs are gone from the model, so the list is emptied before it is replaced
            ' below.
            ReinfSetByApp.Clear()
        Else
            ' With no record of an earlier run, the user decides whether all existing
            ' reinforcement is cleared; answering No keeps it and adds the new reinforcement on
            ' top.
            Dim result As MsgBoxResult
            result = MsgBox(My.Resources.Resources.ResourceManager.GetString("str_MsgDeleteReinf_" & Resourcelang) & vbNewLine & My.Resources.Resources.ResourceManager.GetString("str_MsgDeleteReinf2_" & Resourcelang), MsgBoxStyle.YesNo)
            If result = MsgBoxResult.Yes Then
                AxActualReinforcement.Clear()
                Debug.Print("deleted all reinforcement")
            End If
        End If
        ' A fresh list collects every reinforcement ID added from here on; the next run deletes
        ' exactly these.
        ReinfSetByApp = New List(Of Integer)
        '----------------------------------------------------------------------------------------------------------
        If GridReinfParams.Rows.Count = 0 Then
            ' With no admissible reinforcement rows there is nothing to design, so the controls
            ' are restored and the handler ends without touching the model further.
            MsgBox(My.Resources.Resources.ResourceManager.GetString("strMsgNoReinf_" & Resourcelang))
            For Each bEnabled As Control In Controls
                bEnabled.Enabled = True
            Next
            btnCancel.Enabled = False
        Else
            ' Hides the AxisVM main window while the design runs; both the normal end and
            ' EndOfforLoop make it visible again.
            AxApp.Visible = ELongBoolean.lbFalse
            Me.WindowState = FormWindowState.Normal
            BringToFront()
            '----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Hier muessen die Reinforcementconstraint-Parameter wieder rein ausgelesen werden zur Uebergabe an die Reinforcementdesigntools
            XReinfConstraintsTop = New ReinfConstraints
            YReinfConstraintsTop = New ReinfConstraints

            ' Row 0 of each constraint column is a minimum length in display units, scaled to
            ' model units; row 1 is a minimum bar count.
            XReinfConstraintsTop.MinLenght = CDbl(dgvReinfConstr("clReinfConstrXtop", 0).Value) * Units.GeoDistanceMultiplier
            ' CDbl then CInt rounds to the nearest whole number with ties to even, so "3.6" gives
            ' 4 and "2.5" gives 2. A blank or non-numeric cell makes the conversion throw.
            XReinfConstraintsTop.MinRebars = CInt(CDbl(dgvReinfConstr("clReinfConstrXtop", 1).Value))

            YReinfConstraintsTop.MinLenght = CDbl(dgvReinfConstr("clReinfConstrYtop", 0).Value) * Units.GeoDistanceMultiplier
            YReinfConstraintsTop.MinRebars = CInt(CDbl(dgvReinfConstr("clReinfConstrYtop", 1).Value))

            XReinfConstraintsBottom = New ReinfConstraints
            YReinfConstraintsBottom = New ReinfConstraints

            XReinfConstraintsBottom.MinLenght = CDbl(dgvReinfConstr("clReinfConstrXbottom", 0).Value) * Units.GeoDistanceMultiplier
            XReinfConstraintsBottom.MinRebars = CInt(CDbl(dgvReinfConstr("clReinfConstrXbottom", 1).Value))

            YReinfConstraintsBottom.MinLenght = CDbl(dgvReinfConstr("clReinfConstrYbottom", 0).Value) * Units.GeoDistanceMultiplier
            YReinfConstraintsBottom.MinRebars = CInt(CDbl(dgvReinfConstr("clReinfConstrYbottom", 1).Value))
            '----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------

            MaxIt = Convert.ToInt32(nudMaxIt.Value)
            ZonesXTop = New List(Of ZoneInfo)()
            ZonesXBottom = New List(Of ZoneInfo)()
            ZonesYTop = New List(Of ZoneInfo)()
            ZonesYBottom = New List(Of ZoneInfo)()
            ' fillAdmissibleReinfParams may set BolAbbrechen, which is why the flag is checked
            ' right after it.
            Dim liste As List(Of AxisVMVariables.MyAdmissibleReinforcement) = fillAdmissibleReinfParams()
            If BolAbbrechen = True Then
                GoTo EndOfforLoop
            End If
            For i As Integer = 0 To liste.Count - 1
                Dim Zone As ZoneInfo = New ZoneInfo()
                ' Every zone shares the same cover and rebar type from the form; only diameter and
                ' spacing differ between rows.
                Zone.ActualReinf.Cover = Convert.ToDouble(NudCover.Value) * Units.PropThicknessMultiplier
                ' SelectedIndex 0, 1 and 2 map to ribbed, welded and smooth bars; any other index
                ' falls back to ribbed here without a message.
                If CbxRebarType.SelectedIndex = 0 Then
                    Zone.ActualReinf.RebarType = ERebarType.rtRibbed
                ElseIf CbxRebarType.SelectedIndex = 1 Then
                    Zone.ActualReinf.RebarType = ERebarType.rtWelded
                ElseIf CbxRebarType.SelectedIndex = 2 Then
                    Zone.ActualReinf.RebarType = ERebarType.rtSmooth
                Else
                    Zone.ActualReinf.RebarType = ERebarType.rtRibbed
                End If
                Zone.ActualReinf.ds = liste(i).Diameter
                Zone.ActualReinf.spacing = liste(i).Spacing
                ' Bar area per unit width: one bar's area divided by the spacing. For ds = 0.01
                ' and spacing = 0.1 this is 0.005^2 * PI / 0.1 ≈ 7.85E-4.
                Zone.A_s = (Zone.ActualReinf.ds / 2.0) ^ 2.0 * Math.PI / Zone.ActualReinf.spacing
                ' A single admissible row can feed up to four lists; each list gets its own
                ' ZoneInfo. ID 0 is a placeholder replaced after sorting.
                If liste(i).Xbottom = True Then
                    ZonesXBottom.Add(New ZoneInfo() With {
                                     .A_s = Zone.A_s,
                                     .ActualReinf = Zone.ActualReinf,
                                     .ID = 0})
                End If
                If liste(i).Ybottom = True Then
                    ZonesYBottom.Add(New ZoneInfo() With {
                                     .A_s = Zone.A_s,
                                     .ActualReinf = Zone.ActualReinf,
                                     .ID = 0})
                End If
                If liste(i).Xtop = True Then
                    ZonesXTop.Add(New ZoneInfo() With {
                                  .A_s = Zone.A_s,
                                  .ActualReinf = Zone.ActualReinf,
                                  .ID = 0})
                End If
                If liste(i).Ytop = True Then
                    ZonesYTop.Add(New ZoneInfo() With {
                                  .A_s = Zone.A_s,
                                  .ActualReinf = Zone.ActualReinf,
                                  .ID = 0})
                End If
            Next
            If BolAbbrechen = True Then
                GoTo EndOfforLoop
            End If

            ' Sorting ascending by A_s and then numbering by position makes a zone's ID its rank:
            ' ID 0 is the smallest area in that list. Areas 5E-4, 3E-4 and 8E-4 receive IDs 1, 0
            ' and 2.
            ZonesXBottom.Sort(Function(x As ZoneInfo, y As ZoneInfo) x.A_s.CompareTo(y.A_s))
            For i As Integer = 0 To ZonesXBottom.Count - 1
                ZonesXBottom(i).ID = i
            Next
            ZonesXTop.Sort(Function(x As ZoneInfo, y As ZoneInfo) x.A_s.CompareTo(y.A_s))
            For i As Integer = 0 To ZonesXTop.Count - 1
                ZonesXTop(i).ID = i
            Next

            ZonesYBottom.Sort(Function(x As ZoneInfo, y As ZoneInfo) x.A_s.CompareTo(y.A_s))
            For i As Integer = 0 To ZonesYBottom.Count - 1
                ZonesYBottom(i).ID = i
            Next
            ZonesYTop.Sort(Function(x As ZoneInfo, y As ZoneInfo) x.A_s.CompareTo(y.A_s))
            For i As Integer = 0 To ZonesYTop.Count - 1
                ZonesYTop(i).ID = i
            Next

            'If no minimal reinf. is given we have add a dummy zone
            Dim Zone1 As ZoneInfo = New ZoneInfo()
            Zone1.ActualReinf.Cover = Convert.ToDouble(NudCover.Value) * Units.PropThicknessMultiplier
            If CbxRebarType.SelectedIndex = 0 Then
                Zone1.ActualReinf.RebarType = ERebarType.rtRibbed
            ElseIf CbxRebarType.SelectedIndex = 1 Then
                Zone1.ActualReinf.RebarType = ERebarType.rtWelded
            ElseIf CbxRebarType.SelectedIndex = 2 Then
                Zone1.ActualReinf.RebarType = ERebarType.rtSmooth
            Else
                ' Unlike the zone loop, an unknown rebar type index is reported here before
                ' falling back to ribbed.
                MsgBox(My.Resources.Resources.ResourceManager.GetString("strMsgRebarType_" & Resourcelang))
                Zone1.ActualReinf.RebarType = ERebarType.rtRibbed
            End If
            Zone1.ActualReinf.ds = 0.03
            Zone1.ActualReinf.spacing = 0.1
            Zone1.A_s = 1.0E+8
            ' Zone1 is reused for all four lists; only its ID changes, set to each list's own
            ' count before adding.
            Zone1.ID = ZonesXTop.Count
            ZonesXTop.Add(New ZoneInfo() With {
                          .A_s = Zone1.A_s,
                          .ActualReinf = Zone1.ActualReinf,
                          .ID = Zone1.ID})
            Zone1.ID = ZonesXBottom.Count
            ZonesXBottom.Add(New ZoneInfo() With {
                             .A_s = Zone1.A_s,
                             .ActualReinf = Zone1.ActualReinf,
                             .ID = Zone1.ID})
            Zone1.ID = ZonesYTop.Count
            ZonesYTop.Add(New ZoneInfo() With {
                          .A_s = Zone1.A_s,
                          .ActualReinf = Zone1.ActualReinf,
                          .ID = Zone1.ID})
            Zone1.ID = ZonesYBottom.Count
            ZonesYBottom.Add(New ZoneInfo() With {
                             .A_s = Zone1.A_s,
                             .ActualReinf = Zone1.ActualReinf,
                             .ID = Zone1.ID})

            '-------------------------------------------------------------------------------------------------------------------------------------------
            XReinfConstraintsTop.MinGridsColumns = New Integer(ZonesXTop.Count - 1) {}
            YReinfConstraintsTop.MinGridsColumns = New Integer(ZonesYTop.Count - 1) {}

            XReinfConstraintsTop.MinGridsRows = New Integer(ZonesXTop.Count - 1) {}
            YReinfConstraintsTop.MinGridsRows = New Integer(ZonesYTop.Count - 1) {}

            XReinfConstraintsBottom.MinGridsColumns = New Integer(ZonesXBottom.Count - 1) {}
            YReinfConstraintsBottom.MinGridsColumns = New Integer(ZonesYBottom.Count - 1) {}

            XReinfConstraintsBottom.MinGridsRows = New Integer(ZonesXBottom.Count - 1) {}
            YReinfConstraintsBottom.MinGridsRows = New Integer(ZonesYBottom.Count - 1) {}
            If BolAbbrechen = True Then
                GoTo EndOfforLoop
            End If
            ' The wait cursor is set only now, after the cheap preparation, for the long
            ' per-domain work.
            Me.Cursor = Cursors.WaitCursor
            BtnSet.Enabled = False

            '-------------------------------------------------------------------------------------------------------------------------------------------
            For indexDomainList As Integer = 0 To DomainstoDesign.Count - 1

                ' DoEvents processes pending UI messages, so a click on the still-enabled cancel
                ' button can run between steps; the BolAbbrechen checks that follow act on it.
                Windows.Forms.Application.DoEvents()
                Debug.Print("Doing Domain " & indexDomainList & " with " & DomainstoDesign(indexDomainList).DomainsfromAxisVM.Count & " domains")
                If BolAbbrechen = True Then
                    GoTo EndOfforLoop
                End If
                ' DomainListIndex is a shared field holding the group being worked on; the mesh,
                ' angle, grid and volume steps of this iteration index by it.
                DomainListIndex = indexDomainList
                ' Base reinforcement is placed on every AxisVM domain of the group, each as its
                ' own domain reinforcement whose ID is recorded.
                If HasBaseReinforcement = True Then
                    'base reinforcement.
                    For indexDomainListDomain As Integer = 0 To DomainstoDesign(indexDomainList).DomainsfromAxisVM.Count - 1
                        ' Each array holds one element with lower bound 1, so the only valid index
                        ' is 1, as the assignments below use.
                        Dim MyRBArray As Array = Array.CreateInstance(GetType(RActualReinforcement), {1}, {1})
                        Dim MyRBArrayTopy As Array = Array.CreateInstance(GetType(RActualReinforcement), {1}, {1})
                        Dim MyRBArrayBottomx As Array = Array.CreateInstance(GetType(RActualReinforcement), {1}, {1})
                        Dim MyRBArrayBottomy As Array = Array.CreateInstance(GetType(RActualReinforcement), {1}, {1})

                        ' Alpha is never assigned, so it is passed on with its default value.
                        Dim xTopReinf, yBottomReinf, yTopReinf, xBottomReinf As RActualReinforcement

                        If CbxRebarType.SelectedIndex = 0 Then
                            xTopReinf.RebarType = ERebarType.rtRibbed
                            yBottomReinf.RebarType = ERebarType.rtRibbed
                            yTopReinf.RebarType = ERebarType.rtRibbed
                            xBottomReinf.RebarType = ERebarType.rtRibbed
                        ElseIf CbxRebarType.SelectedIndex = 1 Then
                            xTopReinf.RebarType = ERebarType.rtWelded
                            yBottomReinf.RebarType = ERebarType.rtWelded
                            yTopReinf.RebarType = ERebarType.rtWelded
                            xBottomReinf.RebarType = ERebarType.rtWelded
                        ElseIf CbxRebarType.SelectedIndex = 2 Then
                            xTopReinf.RebarType = ERebarType.rtSmooth
                            yBottomReinf.RebarType = ERebarType.rtSmooth
                            yTopReinf.RebarType = ERebarType.rtSmooth
                            xBottomReinf.RebarType = ERebarType.rtSmooth
                        Else
                            MsgBox(My.Resources.Resources.ResourceManager.GetString("strMsgRebarType_" & Resourcelang))
                            xTopReinf.RebarType = ERebarType.rtRibbed
                            yBottomReinf.RebarType = ERebarType.rtRibbed
                            yTopReinf.RebarType = ERebarType.rtRibbed
                            xBottomReinf.RebarType = ERebarType.rtRibbed
                        End If
                        ' Diameters and spacings come from the base reinforcement boxes, scaled
                        ' from display units by the rebar unit multipliers.
                        xTopReinf.ds = Convert.ToDouble(nudDxTop.Value) * Units.RebarDiaMultiplier
                        xTopReinf.spacing = Convert.ToDouble(nudSxTop.Value) * Units.RebarDistanceMultiplier
                        yTopReinf.ds = Convert.ToDouble(nudDyTop.Value) * Units.RebarDiaMultiplier
                        yTopReinf.spacing = Convert.ToDouble(nudSyTop.Value) * Units.RebarDistanceMultiplier

                        xBottomReinf.ds = Convert.ToDouble(nudDxBottom.Value) * Units.RebarDiaMultiplier
                        xBottomReinf.spacing = Convert.ToDouble(nudSxBottom.Value) * Units.RebarDistanceMultiplier
                        yBottomReinf.ds = Convert.ToDouble(nudDyBottom.Value) * Units.RebarDiaMultiplier
                        yBottomReinf.spacing = Convert.ToDouble(nudSyBottom.Value) * Units.RebarDistanceMultiplier
                        If BolAbbrechen = True Then
                            GoTo EndOfforLoop
                        End If

                        ' The AxisVM domain index is looked up from the UID stored in the design
                        ' data.
                        Dim DomainUID = AxDomains.get_IndexOfUID(DomainstoDesign(indexDomainList).DomainsfromAxisVM(indexDomainListDomain).UID)
                        'new dialog to get material parameters
                        If rbCoverfromSlab.Checked = True Then
                            Dim rp As RReinforcementParameters
                            Dim matparams As Array = Nothing
                            ' The domain's reinforcement parameters arrive as a raw array that is
                            ' then read as a code-specific structure.
                            Dim res As Integer = DomainstoDesign(indexDomainList).DomainsfromAxisVM(indexDomainListDomain).GetReinforcementParameters(rp, matparams)
                            Dim ct, cb As Double
                            Dim MainDirectionTop, MainDirectionBottom As EReinforcementDirection
                            Dim diaxt, diaxb, diayt, diayb As Double
                            ' The SIA and Eurocode branches convert the same array into different
                            ' structures. For any other design code none of ct, cb, the main
                            ' directions or the diameters is assigned, so they keep their default
                            ' values.
                            If AxSettings.NationalDesignCode = ENationalDesignCode.ndcSwiss_SIA26x Then
                                Dim reinfsia As RReinforcementParameters_SIA = CType(ByteArrayToStruct(DirectCast(ConvertToBytes(matparams), Byte()), GetType(RReinforcementParameters_SIA)), RReinforcementParameters_SIA)
                                ct = reinfsia.ct
                                cb = reinfsia.cb
                                MainDirectionTop = reinfsia.MainDirectionTop
                                MainDirectionBottom = reinfsia.MainDirectionBottom
                                diaxt = reinfsia.dxt
                                diaxb = reinfsia.dxb
                                diayt = reinfsia.dyt
                                diayb = reinfsia.dyb
                            ElseIf AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_GER Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_Austrian Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_UK Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_NL Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_FIN Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_HU Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_RO Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_CZ Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_B Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_PL Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_DK Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_S Or AxSettings.NationalDesignCode = ENationalDesignCode.ndcEuroCode_SK Then
                                Dim reinfec As RReinforcementParameters_EC = CType(ByteArrayToStruct(DirectCast(ConvertToBytes(matparams), Byte()), GetType(RReinforcementParameters_EC)), RReinforcementParameters_EC)
                                ct = reinfec.ct
                                cb = reinfec.cb
                                MainDirectionTop = reinfec.MainDirectionTop
                                MainDirectionBottom = reinfec.MainDirectionBottom
                                diaxt = reinfec.dxt
                                diaxb = reinfec.dxb
                                diayt = reinfec.dyt
                                diayb = reinfec.dyb
                            End If
                            ' The main-direction layer gets the plain cover. The cross layer gets
                            ' that cover plus half the main bar's diameter from the slab data:
                            ' with ct = 0.03 and dxt = 0.012, x top gets 0.03 and y top gets
                            ' 0.036.
                            If MainDirectionTop = EReinforcementDirection.rdX Then
                                xTopReinf.Cover = ct
                                yTopReinf.Cover = ct + diaxt / 2.0
                            Else
                                yTopReinf.Cover = ct
                                xTopReinf.Cover = ct + diayt / 2.0
                            End If
                            ' Same rule for the bottom. With main direction X, xBottomReinf gets cb
                            ' and yBottomReinf gets cb plus half of dxb.
                            If MainDirectionBottom = EReinforcementDirection.rdX Then
                                xBottomReinf.Cover = cb
                                yBottomReinf.Cover = cb + diaxb / 2.0
                            Else
                                yBottomReinf.Cover = cb
                                xBottomReinf.Cover = cb + diayb / 2.0
                            End If
                        Else
                            ' Without slab data all four layers share the single cover from
                            ' NudCover.
                            xTopReinf.Cover = Convert.ToDouble(NudCover.Value) * Units.PropThicknessMultiplier
                            xBottomReinf.Cover = Convert.ToDouble(NudCover.Value) * Units.PropThicknessMultiplier
                            yTopReinf.Cover = Convert.ToDouble(NudCover.Value) * Units.PropThicknessMultiplier
                            yBottomReinf.Cover = Convert.ToDouble(NudCover.Value) * Units.PropThicknessMultiplier
                        End If


                        'Add reinforcement only to designed directions
                        If cbxt.Checked = True Then
                            MyRBArray(1) = New RActualReinforcement() With {
                            .Alpha = xTopReinf.Alpha,
                            .Cover = xTopReinf.Cover,
                            .ds = xTopReinf.ds,
                            .RebarType = xTopReinf.RebarType,
                            .spacing = xTopReinf.spacing}
                        Else
                            MyRBArray(1) = New RActualReinforcement
                        End If
                        If cbxb.Checked = True Then
                            MyRBArrayBottomx(1) = New RActualReinforcement() With {
                            .Alpha = xBottomReinf.Alpha,
                            .Cover = xBottomReinf.Cover,
                            .ds = xBottomReinf.ds,
                            .RebarType = xBottomReinf.RebarType,
                            .spacing = xBottomReinf.spacing}
                        Else
                            MyRBArrayBottomx(1) = New RActualReinforcement
                        End If

                        If cbyt.Checked = True Then
                            MyRBArrayTopy(1) = New RActualReinforcement() With {
                            .Alpha = yTopReinf.Alpha,
                            .Cover = yTopReinf.Cover,
                            .ds = yTopReinf.ds,
                            .RebarType = yTopReinf.RebarType,
                            .spacing = yTopReinf.spacing}
                        Else
                            MyRBArrayTopy(1) = New RActualReinforcement
                        End If

                        If cbyb.Checked = True Then
                            MyRBArrayBottomy(1) = New RActualReinforcement() With {
                            .Alpha = yBottomReinf.Alpha,
                            .Cover = yBottomReinf.Cover,
                            .ds = yBottomReinf.ds,
                            .RebarType = yBottomReinf.RebarType,
                            .spacing = yBottomReinf.spacing}
                        Else
                            MyRBArrayBottomy(1) = New RActualReinforcement
                        End If

                        ' Refreshes the model before adding the domain reinforcement.
                        AxModel.Refresh()
                        Dim intDomainReinfId As Integer
                        ' The arrays are passed in the order x bottom, x top, y bottom, y top;
                        ' mixing them up would swap layers. The returned ID is recorded in both
                        ' lists.
                        intDomainReinfId = (AxActualReinforcement.AddDomainReinforcement_vb(DomainUID, MyRBArrayBottomx, MyRBArray, MyRBArrayBottomy, MyRBArrayTopy))

                        IndexofAddedReinforcement.Add(intDomainReinfId)
                        ReinfSetByApp.Add(intDomainReinfId)
                        '----------------------------------------------------------------------------------------------------------------------------------
                    Next

                End If

                'Nur auf dem ersten Domain.
                Dim Mesh As RDomainMeshParameters_V171
                Dim TrMatrix As RMatrix3x3
                DomainstoDesign(DomainListIndex).DomainsfromAxisVM(0).GetMeshParameters_V171(Mesh)
                DomainstoDesign(DomainListIndex).DomainsfromAxisVM(0).GetTrMatrix(TrMatrix)

                'Bestimmung der Winkel der xDir
                If (TrMatrix.e11 = 1 Or TrMatrix.e11 = -1) Then
                    DomainstoDesign(DomainListIndex).XDirectionAngle = 0
                ElseIf (TrMatrix.e12 = 1 Or TrMatrix.e12 = -1) Then
                    DomainstoDesign(DomainListIndex).XDirectionAngle = 90
                Else
                    ' Atan gives values between -90° and 90°. e11 = 0.866 and e12 = 0.5 give 30°,
                    ' while e11 = -0.866 and e12 = 0.5 give -30°.
                    Dim xDirectionRad As Double = Math.Atan(TrMatrix.e12 / TrMatrix.e11)
                    DomainstoDesign(DomainListIndex).XDirectionAngle = xDirectionRad * 180 / PI
                End If

                ' The grid spacing is the text box factor times the mesh size, the same in x and
                ' y: factor 2 with mesh size 0.5 gives 1.0. Non-numeric text makes CDbl throw.
                GridXDistance = CDbl(tbGrid.Text) * Mesh.MeshSize
                GridYDistance = CDbl(tbGrid.Text) * Mesh.MeshSize

                ' Runs the column and corner check for this group before the grid is built.
                CheckforColumnsandCorners(DomainListIndex)


                '------------------------------------------------------------------------------------------------------------
                Dim ListofRebartypes As List(Of Integer) = New List(Of Integer)
                If cbxt.Checked = True Then
                    ListofRebartypes.Add(ReinfPosition.erfXTop)
                End If
                If cbxb.Checked = True Then
                    ListofRebartypes.Add(ReinfPosition.erfXBottom)
                End If
                If cbyt.Checked = True Then
                    ListofRebartypes.Add(ReinfPosition.erfYTop)
                End If
                If cbyb.Checked = True Then
                    ListofRebartypes.Add(ReinfPosition.erfYBottom)
                End If
                ' Minimizes the AxisVM main window before the grid and placement steps of this
                ' group.
                AxApp.MainFormWindowState = EWindowState.wsMinimized
                If BolAbbrechen = True Then
                    GoTo EndOfforLoop
                End If
                ' Grid building has to come before SetReinforcement, which adds the reinforcements
                ' and returns their IDs for ReinfSetByApp.
                ReinforcementGridFunctions.ReinforcementGrid(ListofRebartypes)

                If BolAbbrechen = True Then
                    GoTo EndOfforLoop
                End If
                Windows.Forms.Application.DoEvents()
                ReinfSetByApp.AddRange(ReinforcementSetFunctions.SetReinforcement(ListofRebartypes))
                If BolAbbrechen = True Then
                    GoTo EndOfforLoop
                End If
                Windows.Forms.Application.DoEvents()


                ' Adds the weight returned for this group's designed positions.
                TotalWeightOfReinf += CalculateReinforcementWeigth(ListofRebartypes)

                'Calculate Volume of Concrete Domains
                'Sum up Volume of all domains even with columns
                For i As Integer = 0 To DomainstoDesign(indexDomainList).DomainsfromAxisVM.Count - 1
                    TotalVolumeOfStructure += DomainstoDesign(DomainListIndex).DomainsfromAxisVM(i).Volume
                Next


                If BolAbbrechen = True Then
                    GoTo EndOfforLoop
                End If
                System.Windows.Forms.Application.DoEvents()
            Next

            If BolAbbrechen = True Then
                GoTo EndOfforLoop
            End If
            ' Normal end: the AxisVM window returns to normal and the form is unlocked.
            AxApp.Visible = ELongBoolean.lbTrue
            AxApp.MainFormWindowState = EWindowState.wsNormal
            BtnSet.Enabled = True
            Me.Cursor = Cursors.Default

            ProgressBar1.Visible = False
            'Funktioniert nicht, ist ärgerlich
            BringToFront()
            ' Switching TopMost on and off again pushes the form in front of the AxisVM window
            ' without leaving it pinned on top.
            Me.TopMost = True
            Me.TopMost = False


            ' Re-enables every control, including ones disabled before this run, so the next lines
            ' set the dependent ones again.
            For Each bEnabled As Control In Controls
                bEnabled.Enabled = True
            Next
            'Falls keine Zentralstütze vorhanden ist, gbColumns Grid disabled setzen.
            gbColumns.Enabled = False
            For indexDomainList As Integer = 0 To DomainstoDesign.Count - 1
                If DomainstoDesign(indexDomainList).HasColumns = True Then
                    gbColumns.Enabled = True
                End If
            Next

            ' The critical option is only offered when the model has load groups.
            If AxLoadGroups.Count > 0 Then
                rbCritical.Enabled = True
            Else
                rbCritical.Enabled = False
            End If


            Dim kgmin3 As Double

            ' Average reinforcement density, e.g. 500 kg over 4 m3 gives 125.
            kgmin3 = TotalWeightOfReinf / TotalVolumeOfStructure
            ' Weight, volume and density are shown in the user's units. The density is divided by
            ' the ratio of mass to volume multiplier, so with both multipliers 1 it is shown
            ' unchanged.
            MsgBox(String.Format(My.Resources.Resources.ResourceManager.GetString("strMsgDone_" & Resourcelang), Math.Round(TotalWeightOfReinf / Units.PropMassMultiplier, Units.PropMassDec), Units.PropMassUnit, Math.Round(TotalVolumeOfStructure / Units.PropVolumeMultiplier, Units.PropVolumeDec), Units.PropVolumeUnit, Math.Round(kgmin3 / (Units.PropMassMultiplier / Units.PropVolumeMultiplier), Units.PropVolumeDec), Units.PropMassUnit & "/" & Units.PropVolumeUnit))
            TopMost = False

            ' Marks the run as finished; Exit Sub keeps the normal path out of the cancel code
            ' below.
            UserResult = EUserResult.eurOK
            Exit Sub
' Reached only by GoTo after BolAbbrechen was found set; the report is skipped. DoInErrorHandler
' runs first, then the form and the AxisVM window are restored the same way as on the normal end.
EndOfforLoop:
            DoInErrorHandler()
            For Each bEnabled As Control In Controls
                bEnabled.Enabled = True
            Next
            ' Cancel is turned off again because no run is active any more.
            btnCancel.Enabled = False

            AxApp.Visible = ELongBoolean.lbTrue
            AxApp.MainFormWindowState = EWindowState.wsNormal
            Me.Cursor = Cursors.Default
            ProgressBar1.Visible = False

            'Funktioniert nicht, ist ärgerlich
            BringToFront()
            TopMost = True
            TopMost = False


        End If
    End Sub

End Class
