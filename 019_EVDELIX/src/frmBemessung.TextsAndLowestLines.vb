' Fills the captions of the third input mask from resources and picks, from a set of AxisVM line
' indices, the horizontal lines lying at the lowest elevation. Every caption is read with a
' resource key joined to the shared ResourceEnding suffix, so the chosen language depends on that
' value being set before LoadTexts_Mask3 runs. FindLowestLines reads line and node geometry from
' the shared ClassAxisVMVariables.AxisLines and AxisNodes collections, which must already be
' filled from the model. Besides the list it returns, it hands back the two outermost endpoints of
' the selected lines through a ByRef array.
Imports AxisVM
Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmBemessung
    Inherits System.Windows.Forms.Form

#Region "Variablen"
#End Region

    ''' <summary>
    ''' Any runtime error in the body jumps to Err_, which reports the error and then closes the
    ''' whole form, so a missing control or grid column makes the mask unusable.
    ''' </summary>
    Sub LoadTexts_Mask3()
        On Error GoTo Err_
        Dim RM As System.Resources.ResourceManager
        RM = My.Resources.ResourceManager

        'Mask 3 (Basis Params)
        lbl_dravolio.Text = RM.GetString("txtMassg" + ResourceEnding)
        Label3.Text = RM.GetString("txtBewDukt" + ResourceEnding)
        btnSchritt1.Text = RM.GetString("txtSchritt1" + ResourceEnding)
        lblSchlankheit.Text = RM.GetString("txtSchlankheit" + ResourceEnding)
        btnSchritt2.Text = RM.GetString("txtSchritt2" + ResourceEnding)
        lbl_BewehrungRand.Text = RM.GetString("txtBRand" + ResourceEnding)
        lbl_BewehrungSteg.Text = RM.GetString("txtBSteg" + ResourceEnding)
        lbl_nr.Text = RM.GetString("txtStuckzahl" + ResourceEnding)
        lbl_sr.Text = RM.GetString("txtTeilung" + ResourceEnding)
        lbl_sw.Text = RM.GetString("txtTeilung" + ResourceEnding)
        lbl_BewehrungsgehaltR.Text = RM.GetString("txtBewGehalt" + ResourceEnding)
        lbl_BewehrungsgehaltW.Text = RM.GetString("txtBewGehalt" + ResourceEnding)
        lbl_BewehrungsgehaltT.Text = RM.GetString("txtTotBew" + ResourceEnding)
        btnSchritt3.Text = RM.GetString("txtSchritt3" + ResourceEnding)
        btnSchritt4.Text = RM.GetString("txtSchritt4" + ResourceEnding)
        btnSchritt5.Text = RM.GetString("txtSchritt5" + ResourceEnding)
        lbl_sh.Text = RM.GetString("txtTeilung" + ResourceEnding)
        btnSchritt6.Text = RM.GetString("txtSchritt6" + ResourceEnding)
        lbl_n_geschoss.Text = RM.GetString("txtAnzGes" + ResourceEnding)
        lbl_sv.Text = RM.GetString("txtTeilung" + ResourceEnding)
        lbl_BewehrungsgehaltV.Text = RM.GetString("txtBewGehalt" + ResourceEnding)
        ' Steps 7, 8 and 9 share one button, so their three captions are stacked on separate lines
        ' of its text.
        btnSchritt789.Text = RM.GetString("txtSchritt7" + ResourceEnding) & Environment.NewLine & RM.GetString("txtSchritt8" + ResourceEnding) & Environment.NewLine & RM.GetString("txtSchritt9" + ResourceEnding)
        gb_789.Text = RM.GetString("dgElastBer" + ResourceEnding)

        'DataGrid columns
        Dim strCol As String
        ' Grid columns are looked up by their design-time names, so renaming a column in the
        ' designer must be mirrored in these strings.
        strCol = "clGeschoss"
        dgElastisch.Columns(strCol).HeaderText = RM.GetString("txtGeschoss" + ResourceEnding)
        strCol = "clWRand"
        dgElastisch.Columns(strCol).HeaderText = RM.GetString("txtWSRand" + ResourceEnding) & "[m]"
        strCol = "clWInnen"
        dgElastisch.Columns(strCol).HeaderText = RM.GetString("txtWSInnen" + ResourceEnding) & "[m]"
        strCol = "clx"
        dgElastisch.Columns(strCol).HeaderText = RM.GetString("txtDruckzone" + ResourceEnding) & "x [m]"
        strCol = "clDBBew"
        dgElastisch.Columns(strCol).HeaderText = "ø [mm] " & RM.GetString("txtBugel" + ResourceEnding)
        strCol = "clSBBew"
        dgElastisch.Columns(strCol).HeaderText = "s [mm] " & RM.GetString("txtBugel" + ResourceEnding)

        'Fundation
        rb_selber.Text = RM.GetString("btnWerteAusfullen" + ResourceEnding)
        rb_vonAxis.Text = RM.GetString("btnWandFundAxis" + ResourceEnding)
        rb_Ausschalten.Text = RM.GetString("btnBemWandFundAus" + ResourceEnding)
        gbParameterF.Text = RM.GetString("txtParam" + ResourceEnding)
        lbl_einsp.Text = RM.GetString("txtWandEinsp" + ResourceEnding)
        btnSchritt10.Text = RM.GetString("btnBemWandFund" + ResourceEnding)
        gbFSchnitt.Text = RM.GetString("txtSchritt101" + ResourceEnding)
        gbFSchub.Text = RM.GetString("txtSchritt102" + ResourceEnding)
        gbFBiege.Text = RM.GetString("txtSchritt103" + ResourceEnding)
        ' Symbol and unit stay hard-coded around the translated word, so only the middle part
        ' changes with the language.
        lbl_UG.Text = "lw " + RM.GetString("txtUG" + ResourceEnding) + " [m]"
        lbl_hUG.Text = "h " + RM.GetString("txtUG" + ResourceEnding) + " [m]"
        lbl_bwUG.Text = "bw " + RM.GetString("txtUG" + ResourceEnding) + " [m]"
        lbl_NdUG.Text = "Nd " + RM.GetString("txtUG" + ResourceEnding) + " [kN]"
        lblVdEG.Text = "Vd " + RM.GetString("txtEG" + ResourceEnding) + " [kN]"
        lblMdEG.Text = "Md " + RM.GetString("txtEG" + ResourceEnding) + " [kNm]"
        lbl_VUG.Text = "V" + RM.GetString("txtUG" + ResourceEnding)
        lbl_Mo.Text = "M (" + RM.GetString("txtoben" + ResourceEnding) + ")"
        lbl_Mu.Text = "M (" + RM.GetString("txtunten" + ResourceEnding) + ")"
        lbl_sf.Text = RM.GetString("txtTeilung" + ResourceEnding)
        lbl_BewehrungRandF.Text = RM.GetString("txtBRand" + ResourceEnding)
        Label7.Text = RM.GetString("txtBSteg" + ResourceEnding)
        lbl_nrF.Text = RM.GetString("txtStuckzahl" + ResourceEnding)
        lbl_srF.Text = RM.GetString("txtTeilung" + ResourceEnding)
        lbl_swF.Text = RM.GetString("txtTeilung" + ResourceEnding)
        lbl_BewehrungsgehaltRF.Text = RM.GetString("txtBewGehalt" + ResourceEnding)
        lbl_BewehrungsgehaltWF.Text = RM.GetString("txtBewGehalt" + ResourceEnding)
        lbl_BewehrungsgehaltTF.Text = RM.GetString("txtTotBew" + ResourceEnding)
        gbDiagram.Text = RM.GetString("txtDiagramm" + ResourceEnding)
        btnDiagramm.Text = "⇣ ⇣ " & My.Resources.ResourceManager.GetString("btnDiagrammZeigen" + ResourceEnding)
        cbAxisZeigen.Text = RM.GetString("cbWandzeigen" + ResourceEnding)

        'Combobox leaden
        cb_LastTypeToRead.Items.Clear()
        cb_LastTypeToRead.Items.Add(RM.GetString("txtLastfall" + ResourceEnding))
        cb_LastTypeToRead.Items.Add(RM.GetString("txtLastkomb" + ResourceEnding))
        cb_LastTypeToRead.Items.Add(RM.GetString("txtGrenzwert" + ResourceEnding))

        'Letzte
        btnGo.Text = RM.GetString("btnWandBem" + ResourceEnding)

        RM = Nothing

        Exit Sub
Err_:
        MsgBox("Error: " & Err.Number & vbNewLine & "Description: " & Err.Description & vbNewLine & "Error Line: " & Erl() & vbNewLine & Err.Source & vbNewLine & vbNewLine & System.Reflection.MethodBase.GetCurrentMethod.Name)
        Me.Close()
    End Sub


    ''' <summary>
    ''' The result lists only those lines whose two end nodes differ in z by less than dblTol and
    ''' whose start z lies within dblTol of the lowest such z. If no line is horizontal, the result
    ''' is empty and pntOuterNodes is left as the caller passed it.
    ''' </summary>
    Public Function FindLowestLines(arrLineIndex As Array, ByRef pntOuterNodes As RPoint3d()) As List(Of Long)
        Dim out As New List(Of Long)
        Dim tmpPntL() As RPoint3d
        Dim AxisLine As AxisVMLine
        Dim tmpP1 As RNode, tmpP2 As RNode
        ' Starts far above any real elevation, so the first horizontal line always replaces it.
        Dim dblzRef As Double = 1.0E+300
        Dim lLineIndex As Long
        Dim dblTol As Double = 0.0001
        For Each lLineIndex In arrLineIndex
            AxisLine = ClassAxisVMVariables.AxisLines.Item(lLineIndex)
            ClassAxisVMVariables.AxisNodes.GetNode(AxisLine.StartNode, tmpP1)
            ClassAxisVMVariables.AxisNodes.GetNode(AxisLine.EndNode, tmpP2)
            ' Lines are treated as horizontal within a 0.0001 tolerance; for example, ends at z
            ' 0.00005 and 0 count as level. The minimum is tracked with the end node's z.
            If Abs(tmpP2.z - tmpP1.z) < dblTol Then
                out.Add(lLineIndex)
                If dblzRef > tmpP2.z Then dblzRef = tmpP2.z
            End If
        Next
        'entferne höhere Linien
        For i As Integer = out.Count - 1 To 0 Step -1
            lLineIndex = out(i)
            AxisLine = ClassAxisVMVariables.AxisLines.Item(lLineIndex)
            ClassAxisVMVariables.AxisNodes.GetNode(AxisLine.StartNode, tmpP1)
            If Abs(dblzRef - tmpP1.z) > dblTol Then out.RemoveAt(i)
        Next


        If out.Count >= 1 Then

            ' Two slots per line hold the start point and then the end point, so line k fills
            ' slots 2k and 2k+1, with LL recording the line index for each slot.
            ReDim tmpPntL(out.Count * 2 - 1)
            Dim recount As Integer = 0
            Dim LL(out.Count * 2 - 1) As Long

            For Each lLineIndex In out
                AxisLine = ClassAxisVMVariables.AxisLines.Item(lLineIndex)
                ClassAxisVMVariables.AxisNodes.GetNode(AxisLine.StartNode, tmpP1)
                ClassAxisVMVariables.AxisNodes.GetNode(AxisLine.EndNode, tmpP2)
                LL(recount) = lLineIndex
                tmpPntL(recount).x = tmpP1.x
                tmpPntL(recount).y = tmpP1.y
                tmpPntL(recount).z = tmpP1.z : recount += 1
                LL(recount) = lLineIndex
                tmpPntL(recount).x = tmpP2.x
                tmpPntL(recount).y = tmpP2.y
                tmpPntL(recount).z = tmpP2.z : recount += 1

            Next
            ' Sentinels of ±1E+200 let the first point set every extreme. The strict comparisons
            ' keep the first point found when several share an extreme value.
            Dim xmin As Double = 1.0E+200, ixmin As Integer = 0, ymin As Double = 1.0E+200, iymin As Integer = 0
            Dim xmax As Double = -1.0E+200, ixmax As Integer = 0, ymax As Double = -1.0E+200, iymax As Integer = 0
            For recount = 0 To tmpPntL.Count - 1
                If xmin > tmpPntL(recount).x Then xmin = tmpPntL(recount).x : ixmin = recount
                If xmax < tmpPntL(recount).x Then xmax = tmpPntL(recount).x : ixmax = recount
                If ymax < tmpPntL(recount).y Then ymax = tmpPntL(recount).y : iymax = recount
                If ymin > tmpPntL(recount).y Then ymin = tmpPntL(recount).y : iymin = recount
            Next

            ' ReDim creates a new two-element array, and ByRef replaces the caller's array with
            ' it.
            ReDim pntOuterNodes(1)
            ' If all points share one x within tolerance, the lines run along y, and the extremes
            ' are taken along y instead. For example, points (2,0), (2,4) and (2,7) yield (2,0)
            ' and (2,7); otherwise the points with the smallest and largest x are used.
            If Abs(xmin - xmax) < dblTol Then
                pntOuterNodes(0) = tmpPntL(iymin)
                pntOuterNodes(1) = tmpPntL(iymax)
            Else
                pntOuterNodes(0) = tmpPntL(ixmin)
                pntOuterNodes(1) = tmpPntL(ixmax)
            End If


        End If
        ' The returned indices are in the same order as arrLineIndex, with higher and sloping
        ' lines removed.
        Return out
    End Function




End Class
