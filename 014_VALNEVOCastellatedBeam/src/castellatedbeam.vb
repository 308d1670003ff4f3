Option Explicit On

Imports System.Runtime.InteropServices
Imports System.Math
Imports AxisVM
Imports System.Reflection
Imports Welravik.Apps.Core

''' <summary>
''' The form holds both the user interface and all model state. The collection fields below are
''' filled once in Setup and read by every other method, so Setup must have run before any button
''' handler or conversion method is used.
''' </summary>
Public Class castellatedbeam
    Inherits System.Windows.Forms.Form

#Region "GLOBAL VARIABLES FOR PROGRAM WABENTRÄGER"

#Region "PRIVATE"
    Private _InSelection As Boolean


    '     ==================================================
    Private Const STR_PRG_ID As String = "Axis Test"
    Private Const dblTol As Double = 0.0001


    ''' <summary>
    ''' Suffix appended to every resource key, so "title" &amp; "_DE" reads the entry named
    ''' title_DE; ChangeLanguage replaces it with an underscore and the chosen two-letter code.
    ''' </summary>
    Public ResourceEnding As String = "_DE"
    ''' <summary>
    ''' Tracks where the form is in a selection round trip: the eurAfterSelect values make
    ''' Wabenträger_Load resume the matching conversion, and FormClosing releases the model
    ''' references only in eurOK or eurNothing.
    ''' </summary>
    Public UserResult As EUserResult

    Private sentfromCode As Boolean = False
    Private ComeFromTxtChange As Boolean = True
    Private Path As String
    Private AxisCrossSections As AxisVMCrossSections
    Private AxisCrossSection As AxisVMCrossSection
    Private AxisSettings As AxisVMSettings
    ''' <summary>
    ''' Read in Setup to preselect the language item of cbSprache; any language other than German,
    ''' French or Italian falls back to EN.
    ''' </summary>
    Private AppSprache As AxisVM.ELanguage
    Private AxisGeschosse As AxisVMStoreys
    Private AxisMaterials As AxisVMMaterials
    Private AxisMaterial As AxisVMMaterial
    Public AxisMembers As AxisVMMembers
    Private AxisMember As AxisVMMember
    Public AxisModel As AxisVMModel
    Public AxisModels As AxisVMModels
    Private AxisNodes As AxisVMNodes
    Private AxisDomains As AxisVMDomains
    Private AxisDomain As AxisVMDomain
    Private AxisSurfaces As AxisVMSurfaces
    Private AxisSections As IAxisVMSections
    Private AxisSection As AxisVMCrossSection
    Private AxisSurface As AxisVMSurface
    Private AxisStoreys As AxisVMStoreys
    Public AxisLines As AxisVMLines
    Private AxisLine As AxisVMLine
    Private RPoint3D As RPoint3d
    Private AxisCalculation As AxisVMCalculation
    Private AxisResults As AxisVMResults
    Private AxisLines2d As IAxisVMLine2d
    Private AxisEvents As IAxisVMModelsEvents

    ''' <summary>
    ''' Lizenznehmer and Dongle are filled by test from the array the catalog call returns and
    ''' passed on to ClosetoUpdate in Setup.
    ''' </summary>
    Private Lizenznehmer As String
    Private parameters As String
    Private Dongle As Long
    'NEUE TYPENNAMEN SEIT AXISVM RELEASE 14 / V16
    Private AxisVMVersion As String
    Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Int64)


    ' Memory Settings
    Public Shared DemoVersion As Boolean = False

    Public timeStart As Date
    Public bw As New System.ComponentModel.BackgroundWorker
    Public booRunningSection As Boolean = False
    ''' <summary>
    ''' One entry per line that passed checkSelectedElements, filled by FillLineInfos. It keeps UIDs
    ''' rather than indices, and ChangeBeam turns them back into current indices with get_IndexOfUID
    ''' each time it reads an entry.
    ''' </summary>
    Private SelectedLinesInfo() As LineInfo
    ''' <summary>
    ''' Table-mode lookup of 46 rows built by fillSZStable; the row number is the position of the
    ''' section name in SZS_names, as returned by GetSectionIndex.
    ''' </summary>
    Private selSectionInfo As SectionInfo()
    '     =============================================================================
    '     ===            GLOBAL VARIABLES FOR THIS MODULE                           ===
    '     =============================================================================

    'CreatedPolygons
    Private AxisObjectCreator As AxisVMObjectCreator
    Private PolygonList_0 As AxisVMPolygon2dList
    Private PolygonList_1 As AxisVMPolygon2dList
    Private PolygonList_2 As AxisVMPolygon2dList

    ''' <summary>
    ''' Polygon4 is the solid outline; Polygon0 and Polygon1 are the top and bottom parts for list
    ''' 1, Polygon2 and Polygon3 those for list 2.
    ''' </summary>
    Private Polygon0 As AxisVMPolygon2d
    Private Polygon1 As AxisVMPolygon2d
    Private Polygon2 As AxisVMPolygon2d
    Private Polygon3 As AxisVMPolygon2d
    Private Polygon4 As AxisVMPolygon2d

    ''' <summary>
    ''' Reused edge variables; each getPolygonList method assigns a new Line2d to each one before
    ''' adding it, so no edge object is shared between polygons.
    ''' </summary>
    Private PolygonLine1 As AxisVMLine2d
    Private PolygonLine2 As AxisVMLine2d
    Private PolygonLine3 As AxisVMLine2d
    Private PolygonLine4 As AxisVMLine2d
    Private PolygonLine5 As AxisVMLine2d
    Private PolygonLine6 As AxisVMLine2d
    Private PolygonLine7 As AxisVMLine2d
    Private PolygonLine8 As AxisVMLine2d
    Private PolygonLine9 As AxisVMLine2d
    Private PolygonLine10 As AxisVMLine2d
    Private PolygonLine11 As AxisVMLine2d
    Private PolygonLine12 As AxisVMLine2d
    Private PolygonLine13 As AxisVMLine2d
    Private PolygonLine14 As AxisVMLine2d
    Private PolygonLine15 As AxisVMLine2d
    Private PolygonLine16 As AxisVMLine2d

    ''' <summary>
    ''' Outline vertices in section coordinates, Coord1 across the flange and Coord2 up the depth,
    ''' with the origin at mid-depth. The getPolygonList methods overwrite them and ChangeBeam then
    ''' passes points 1, 10, 9 and 8 to SetStressPoints, so the values left after each builder
    ''' matter.
    ''' </summary>
    Private PolygonPoint1 As RPoint2d
    Private PolygonPoint2 As RPoint2d
    Private PolygonPoint3 As RPoint2d
    Private PolygonPoint4 As RPoint2d
    Private PolygonPoint5 As RPoint2d
    Private PolygonPoint6 As RPoint2d
    Private PolygonPoint7 As RPoint2d
    Private PolygonPoint8 As RPoint2d
    Private PolygonPoint9 As RPoint2d
    Private PolygonPoint10 As RPoint2d
    ''' <summary>
    ''' Copies of the top vertices with Coord2 negated, used only by getPolygonList0 to close the
    ''' solid outline round the bottom flange.
    ''' </summary>
    Private PolygonPoint1bis As RPoint2d
    Private PolygonPoint2bis As RPoint2d
    Private PolygonPoint3bis As RPoint2d
    Private PolygonPoint6bis As RPoint2d
    Private PolygonPoint7bis As RPoint2d
    Private PolygonPoint8bis As RPoint2d
    Private PolygonPoint9bis As RPoint2d
    Private PolygonPoint10bis As RPoint2d



    '     =============================================================================
    '     ===            ENDE COMMON VARIABLES FOR THIS MODULE                      ===
    '     =============================================================================


    'Status globals
    Private to_exit As Boolean

    ''' <summary>
    ''' Process value of the last section checked in checkSelectedElements; ChangeBeam gives it to
    ''' every custom section it creates or reuses, so with several selected lines the last one
    ''' checked decides it.
    ''' </summary>
    Private SectionProcess As ECrossSectionProcess


    Private nresult As Long
    Private PolygonCustom As Long

    'Setup globals
    ' variabili globali da settare nel setup
    Private tf, tw, h, b, r1, h1 As Double
    ''' <summary>
    ''' Names of the section table, filled from get_Section_Names at the start of both conversions;
    ''' GetSectionIndex searches it with Array.IndexOf, which throws while it is still Nothing.
    ''' </summary>
    Private SZS_names As String()

    'ssistema delle variabili globali:
    'arc_center passato alla function come parametro nella custom definita
    'tx e ty passate alla funzione come parametri dei punti
    'tw, h1
    Private arc_center_left_top, arc_center_right_top, arc_center_left_bott, arc_center_right_bott As RPoint2d

    ''' <summary>
    ''' Upper bound, not count, of every table array: Dim x(totN) gives 46 slots, indices 0 to 45,
    ''' and the fill loops run while i &lt;= totN.
    ''' </summary>
    Private totN As Integer = 45

    Private ErrMess1, ErrMess2, ErrMess3, ErrMess5, ErrMess6, ErrMess7, ErrMess8, ErrMess9, ErrMess10, ErrMess11, ErrMess12, ErrMess13 As String

    ''' <summary>
    ''' Handler of the conversion button. It saves an undo point, asks before deleting every member
    ''' mesh, and passes a selection to COntinueAfterSelectionLinetoWAB; the form is closed
    ''' afterwards whether the conversion ran or not.
    ''' </summary>
    Private Sub Click_on_Button(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCastellatedBeam.Click
        On Error GoTo ErrorHandler
        Me.Hide()

        ' The undo point is saved before the meshes are deleted and before any line is split, and
        ' it is the point the undo question after a stopped run goes back to.
        AxisModel.SaveUndo(My.Resources.ResourceManager.GetString("title" & ResourceEnding))
        ' Cleared here because a stop or a close in an earlier run may have left it set, and every
        ' loop of the conversion ends as soon as it is True.
        Cancel_Clicked = False
        btnSTOP.Visible = True
        ' Lets the hidden form and the stop button repaint before the modal question below blocks
        ' the message loop.
        Application.DoEvents()

        msg = My.Resources.ResourceManager.GetString("pleaseDeleteAllMesh" & ResourceEnding)
        MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
        MsbStyle = vbYesNo + vbQuestion + vbSystemModal
        answer = MsgBox(msg, MsbStyle, MsbTitle)

        ' On No the application is shown again and nothing in the model has changed apart from the
        ' saved undo point.
        If answer = vbNo Then


            fAxApp.Visible = ELongBoolean.lbTrue

            Exit Sub
        End If

        ' Selecting every member makes DeleteMeshFromSelectedItems act on the whole model; the
        ' member selection is cleared right after and the model redrawn.
        AxisMembers.SelectAll(ELongBoolean.lbTrue)
        AxisMembers.DeleteMeshFromSelectedItems() ' cancella TUTTE le aree con mesh
        AxisMembers.SelectAll(ELongBoolean.lbFalse)
        AxisModel.Refresh()

        fAxApp.Visible = ELongBoolean.lbTrue

        Me.Cursor = Cursors.WaitCursor


        UserResult = EUserResult.eurSelectLinetoWAB
        Dim SelectedIds As Array
        ' Only a Nothing array skips the conversion; a selection that returns an array goes on,
        ' and COntinueAfterSelectionLinetoWAB then handles an empty one by its count.
        Dim N_selection As Integer = AxisLines.GetSelectedItemIds(SelectedIds)

        If SelectedIds Is Nothing Then

            Me.Close()
        Else
            ' COntinueAfterSelectionLinetoWAB sets the state to eurOK as its first step.
            UserResult = EUserResult.eurAfterSelectLinetoWAB
            COntinueAfterSelectionLinetoWAB()

        End If


        ' Reached after the conversion returns, so the form closes even when the conversion had
        ' shown it again.
        Me.Close()
        Exit Sub

' Any runtime error in this handler shows its number, description, Err.Erl and source, then makes
' the application visible and closes the form.
ErrorHandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & _
    vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & _
    MethodBase.GetCurrentMethod.Name)
        fAxApp.Visible = ELongBoolean.lbTrue
        Me.Close()  'end application
    End Sub


    'ParameterStruct
    Private initDisplay As EDisplay
    ''' <summary>
    ''' Shared result of the last MsgBox; each method sets it and tests it right away, so no value
    ''' carries from one method to another.
    ''' </summary>
    Private answer As MsgBoxResult
    ''' <summary>
    ''' One-shot flag for the material warning in FillLineInfos: it starts at 0, becomes 1 after the
    ''' first warning, and nothing shown resets it, so the warning appears at most once while the
    ''' form lives.
    ''' </summary>
    Private Count As Object = 0
    ''' <summary>
    ''' Position in SelectedLinesInfo of the line that ChangeBeam is converting; it also feeds the
    ''' one-based progress text.
    ''' </summary>
    Private Counter As Integer
    Private k As Integer
    ''' <summary>
    ''' Set by btnSTOP_Click and by a close during a run. ChangeBeam, its cutting loop and both
    ''' conversion loops read it right after Application.DoEvents, which is when a click can be
    ''' processed at all.
    ''' </summary>
    Private Cancel_Clicked As Boolean
    Private MsbStyle As MsgBoxStyle
    Private msg As String
    Private MsbTitle As String


#End Region

#Region "PUBLIC"
    ''' <summary>
    ''' Handle to the running application; Setup creates one only when none was assigned, and
    ''' FormClosing sets it to Nothing when no run is pending.
    ''' </summary>
    Public fAxApp As AxisVMApplication

#End Region
#End Region

#Region "GLOBAL FUNCTION FOR PROGRAM WABENTRÄGER OPEN APP"

    '=========================================================================
    '===            NUMBER OF AXISVM APPLEICATIRON OPENED WITH RELEASE
    '===            14 NO LONGER AN ISSUE
    '=========================================================================

    Public Function NumberOfAxisOpened() As Integer
        'restituisce errore quando più di una applicazione è aperta perchè una init non gestisce più di una app
        '---------------------------------------------------------------
        Dim MyAxis As System.Diagnostics.Process()
        Dim Nprocess As String
        ' Snapshot of every process on the machine; the loop counts those named like either build
        ' of the application.
        MyAxis = System.Diagnostics.Process.GetProcesses()
        Dim NumberOfProcess As Integer = 0

        For i As Integer = 0 To MyAxis.Length - 1
            ' ProcessName has no file extension, so the names are compared without ".exe". Mono reads the name
            ' live and throws for a process that has ended since GetProcesses; such a process is not counted.
            Try : Nprocess = MyAxis(i).ProcessName : Catch ex As InvalidOperationException : Nprocess = "" : End Try
            If Nprocess = "AxisVM_x64" Or Nprocess = "AxisVM_x32" Then
                NumberOfProcess = NumberOfProcess + 1
            End If
        Next
        ' Setup asks the user whether to go on when this count is above 1.
        Return NumberOfProcess
    End Function

#End Region

    '==========================================
    ' =============== ToDoBeforeExit ==========
    '==========================================
    Public Function ToDoBeforeExit()
        ' Restores what every exit path needs: the application visible, the run controls hidden
        ' and the form shown in front. Callers use it as a statement; it returns no value.
        fAxApp.Visible = ELongBoolean.lbTrue
        btnSTOP.Visible = False
        computation_info.Visible = False
        ProgressBar1.Visible = False


        Me.Show()
        Me.Focus()
        Me.BringToFront()


    End Function

    '=============================================
    '===   GENERIC FUNCTION FOR REMOVING 0s from an array
    '           ====================================================
    'generic function that removes the 0 components from an Array passed as parameter arr
    Dim N_of_unchanged_selected_Items As Integer

    ''' <summary>
    ''' Returns a two-item array: the number of zero entries dropped and a zero-based Integer array
    ''' of the other entries in their order. For {5, 0, 7} it returns 1 and {5, 7}. When every entry
    ''' is zero the kept array is {0} with length 1, so the count comes out one short, and callers
    ''' detect this case by that single 0.
    ''' </summary>
    Public Function RemoveZeroComponentsInArray(ByVal arr As Object)
        'lower bound and upper bound of the array passed by the user that we have to clean out from 0s

        Dim upbound As Object = arr.GetUpperBound(0)
        Dim lowbound As Object = arr.GetLowerBound(0)

        Dim N_useful_linesIDsfound As Object = upbound - lowbound
        'ArrayIndex holds the non-zero entries, Arraysize is its upper bound
        Dim ArrayIndex() As Integer
        Dim Arraysize As Integer = 0
        ' Starts with one slot; ReDim Preserve grows it only when a second nonzero entry is kept,
        ' so the first kept value fills slot 0 without resizing.
        ReDim ArrayIndex(Arraysize)

        Dim j As Integer = 0 'zero based
        Dim End_i As Object
        For End_i = lowbound To upbound Step 1
            If Not (arr(End_i) = 0) Then
                ReDim Preserve ArrayIndex(Arraysize)
                Arraysize = Arraysize + 1
                ArrayIndex(j) = arr(End_i)
                j = j + 1
            End If
        Next
        ' Entries minus kept entries: with 4 entries of which 3 are kept this is 1. The value also
        ' stays in the field of the same name.
        N_of_unchanged_selected_Items = arr.length - ArrayIndex.Length


        Return {N_of_unchanged_selected_Items, ArrayIndex}

    End Function


    ''' <summary>
    ''' Sets to 0 the id of every selected line that cannot be converted, in the array it was given
    ''' (an array is a reference type, so the caller's array changes too), and returns
    ''' RemoveZeroComponentsInArray's pair. A line passes only as a beam or rib with the same
    ''' section at both ends, a material name starting with S, a section name starting with H or I,
    ''' a table row in table mode, and a length of at least 4/3 of the section height.
    ''' </summary>
    Public Function checkSelectedElements(ByVal arr_SelectedIds)


        ' gestione errore
        On Error GoTo ErrorHandler
        Me.Show()

        Me.Focus()
        Me.BringToFront()


        Dim i, j As Integer
        Dim PStart As RPoint3d
        Dim PEnd As RPoint3d

        Dim arraycheck(0) As Boolean


        ' One flag per id; flags start False, so a line that is neither beam nor rib keeps False
        ' and is dropped without further checks.
        ReDim arraycheck(UBound(arr_SelectedIds, 1) - 1)


        ' Hiding the application during the checks is the user's choice on the form.
        If Me.RDBAxisInvisible.Checked = True Then
            fAxApp.Visible = ELongBoolean.lbFalse
        End If

        btnSTOP.Visible = True
        ProgressBar1.Visible = True
        ProgressBar1.Style = ProgressBarStyle.Marquee
        ProgressBar1.MarqueeAnimationSpeed = 100
        ProgressBar1.Update()

        computation_info.Visible = True
        computation_info.Text = My.Resources.ResourceManager.GetString("computation_info1" & ResourceEnding)


        Dim AxisLine As AxisVMLine
        Dim N_of_sections As Integer


        ' dichiarazioni

        Dim Material As AxisVMMaterial
        Dim SectionName As AxisVMCrossSection


        Dim Section_Index As Integer
        Dim Section_Index2 As Integer
        For N_of_sections = 0 To (UBound(arr_SelectedIds, 1) - 1) Step 1
            ' N_of_sections + 1 reads ids 1 to the upper bound, paired with flags 0 to upper bound
            ' - 1; the indexing assumes the id array starts at 1.
            AxisLine = AxisLines.Item(arr_SelectedIds(N_of_sections + 1))

            If AxisLine.LineType = ELineType.ltBeam Or AxisLine.LineType = ELineType.ltRib Then

                'controllo se è uno degli elementi ammessi per il programma (o beam e rib)
                arraycheck(N_of_sections) = True
                'controllo lo spessore dell'elemento
                'prima se è una linea allora è un beam
                If AxisLine.LineType = ELineType.ltBeam Then
                    ' The first output, j, serves below as the material index; the two section
                    ' outputs are the start and end sections, and a member whose ends differ is
                    ' rejected.
                    i = AxisLine.GetBeamData(j, Section_Index, Section_Index2, PStart, PEnd)

                    ' The tests only ever clear the flag, so one failed test is enough to reject
                    ' the line.
                    If Not Section_Index = Section_Index2 Then
                        arraycheck(N_of_sections) = False
                    End If


                ElseIf AxisLine.LineType = ELineType.ltRib Then
                    i = AxisLine.GetRibData(j, Section_Index, Section_Index2, PStart, PEnd)
                    If Not Section_Index = Section_Index2 Then

                        arraycheck(N_of_sections) = False
                    End If
                End If

                ' The start section's index goes to a UID and back to an index, which yields the
                ' same section; its Process is kept in SectionProcess for ChangeBeam.
                SectionName = AxisCrossSections.Item(AxisCrossSections.get_IndexOfUID(AxisCrossSections.get_UID(Section_Index)))
                SectionProcess = SectionName.Process
                Material = AxisMaterials(j)
                If Not Material.Name.Substring(0, 1) = "S" Then
                    arraycheck(N_of_sections) = False
                End If
                If Not SectionName.Name.Substring(0, 1) = "H" And Not SectionName.Name.Substring(0, 1) = "I" Then

                    arraycheck(N_of_sections) = False

                End If


                Dim SZS_sezione As Integer
                ' In table mode the section must also be found in SZS_names, directly or in the
                ' HEA/HEB spelling that GetSectionIndex rewrites, or the line is dropped.
                If radioButtonSZS.Checked = True Then
                    SZS_sezione = GetSectionIndex(SectionName.Name)
                    If SZS_sezione < 0 Then
                        arraycheck(N_of_sections) = False

                    End If
                End If


                ' Example: a section with h = 0.3 needs a line of at least 0.4.
                Dim mindepth As Double = 4 / 3 * SectionName.h

                If AxisLine.Length < mindepth Then
                    arraycheck(N_of_sections) = False
                End If
                '==============================================

            End If
        Next


        'Selezionare tutte le linee tipo beam o rib mettendo True or False where necessary
        btnSTOP.Visible = False
        ProgressBar1.Visible = False
        computation_info.Visible = False
        Dim arrayofzeros = LBound(arr_SelectedIds, 1)

        Dim z As Integer
        ' Runs from LBound to UBound of the id array against flags z - 1, the same 1-based pairing
        ' as the first loop.
        For z = LBound(arr_SelectedIds, 1) To UBound(arr_SelectedIds, 1) Step 1
            If Not arraycheck(z - 1) Then

                arr_SelectedIds(z) = 0

            End If

        Next

        Dim Cleaned_Arr = RemoveZeroComponentsInArray(arr_SelectedIds)

        Dim ArrSelectedIdsCleaned = Cleaned_Arr(0)

        Dim ArrSelectedIds0 = Cleaned_Arr(1)
        ' Item 0 is the count of dropped ids, item 1 the zero-based array of kept ids.
        Return {ArrSelectedIdsCleaned, ArrSelectedIds0}
' The Return above keeps the normal path out of the handler.
ErrorHandler:

        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & _
        vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & _
        MethodBase.GetCurrentMethod.Name)
        fAxApp.Visible = ELongBoolean.lbTrue
        Me.Close()
    End Function

    '=================================================================
    ' =============== ALL ARRAY ELEMENTS ARE EQUAL ========-=============
    '================================================================
    Public Function allElementsEqual(ByVal arr) As Boolean
        Dim i As Long

        ' Starts True, so an array with one element, or none, counts as all equal; the loop
        ' compares each later element with the first and stops at the first difference.
        allElementsEqual = True
        For i = LBound(arr, 1) + 1 To UBound(arr, 1) Step 1

            If arr(LBound(arr, 1)) <> arr(i) Then
                allElementsEqual = False
                Exit Function

            End If

        Next i

    End Function

    '===================================================================================================
    ' ============================== FillLineInfos =================================
    '====================================================================================================

    Public Sub FillLineInfos(ByVal SelectedLines As Array)
        On Error GoTo ErrorHandler

        Dim i As Integer
        ' Sized to the upper bound of the kept ids, so entry i matches SelectedLines(i) of the
        ' zero-based array from checkSelectedElements.
        ReDim SelectedLinesInfo(0)
        ReDim SelectedLinesInfo(UBound(SelectedLines))
        Dim tmpPStart, tmpPEnd As RPoint3d
        Dim tmpMatID, tmpCsUID As Integer
        Dim tmpCsUID2 As Integer
        Dim tmpLineType As Integer
        Dim tmpLineNonLinearity As ELineNonLinearity
        Dim tmpForceEccentricity As Double
        Dim AxisLine As AxisVMLine
        Dim Material As AxisVMMaterial

        ' i starts at the Integer default of 0, the first slot of the kept-id array.
        While i <= UBound(SelectedLines)
            SelectedLinesInfo(i) = New LineInfo
            AxisLine = AxisLines.Item(SelectedLines(i))
            If AxisLine.LineType = ELineType.ltBeam Then
                tmpLineType = AxisLine.GetBeamData(tmpMatID, tmpCsUID, tmpCsUID2, tmpPStart, tmpPEnd)
            ElseIf AxisLine.LineType = ELineType.ltRib Then
                tmpLineType = AxisLine.GetRibData(tmpMatID, tmpCsUID, tmpCsUID2, tmpPStart, tmpPEnd)
            ElseIf AxisLine.LineType = ELineType.ltTruss Then

                tmpLineType = AxisLine.GetTrussData(tmpMatID, tmpCsUID, tmpLineNonLinearity, tmpForceEccentricity)
            End If

            Material = AxisMaterials(tmpMatID)
            ' The warning fires in table mode for a material not named exactly "S 235" or "S 355",
            ' which matches GetShearAreaZ, whose table columns are chosen by a yield strength near
            ' 235·10^3 or 355·10^3; Count keeps it to one message.
            If radioButtonSZS.Checked = True And (Not Material.Name = "S 235") And (Not Material.Name = "S 355") And Count < 1 Then
                msg = My.Resources.ResourceManager.GetString("ErrMess5" & ResourceEnding)

                MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
                MsbStyle = vbInformation + vbSystemModal
                answer = MsgBox(msg, MsbStyle, MsbTitle)
                Count = 1
            End If
            ' UIDs are stored, not indices: ChangeBeam converts them to current indices with
            ' get_IndexOfUID when it needs them. The section kept is the start section.
            SelectedLinesInfo(i).UID = AxisLines.get_UID(SelectedLines(i))
            SelectedLinesInfo(i).MaterialID = tmpMatID
            SelectedLinesInfo(i).CrossSectionUID = AxisCrossSections.get_UID(tmpCsUID)

            i = i + 1
        End While
        Exit Sub

ErrorHandler:

        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & _
        vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & _
        MethodBase.GetCurrentMethod.Name)
        fAxApp.Visible = ELongBoolean.lbTrue
        Me.Close()
    End Sub


    ''' <summary>
    ''' Builds selSectionInfo from four parallel tables; row i pairs name i with e, h1 and htot i,
    ''' so the tables must keep the same order and the same length.
    ''' </summary>
    Public Sub fillSZStable()
        On Error GoTo ErrorHandler

        ReDim selSectionInfo(0)
        ReDim selSectionInfo(totN)

        Dim sec_name = get_Section_Names()
        Dim sec_e_values = get_e_values()
        Dim sec_h1_values = get_h1_values()
        Dim sec_htot_values = get_htot_values()


        Dim i As Integer = 0

        While i <= totN
            selSectionInfo(i) = New SectionInfo
            selSectionInfo(i).initName = sec_name(i)
            ' Every table name starts with "IP" or "HE", so changedName is set for every row: "IPE
            ' 300" becomes "WPE 300" and "HE  300 B" becomes "WE  300 B", keeping the double
            ' space.
            Dim sectype As String = sec_name(i).Substring(0, 2)

            If sectype = "IP" Then
                selSectionInfo(i).changedName = Replace(sec_name(i), "IPE", "WPE")
            ElseIf sectype = "HE" Then
                selSectionInfo(i).changedName = Replace(sec_name(i), "HE", "WE")
            End If

            selSectionInfo(i).e = sec_e_values(i)
            selSectionInfo(i).h1 = sec_h1_values(i)
            selSectionInfo(i).htot = sec_htot_values(i)
            i = i + 1
        End While
        Exit Sub

ErrorHandler:

        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & _
        vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & _
        MethodBase.GetCurrentMethod.Name)
        fAxApp.Visible = ELongBoolean.lbTrue
        Me.Close()
    End Sub


    '===============CALCULATION OF THE NEW STARTING AND ENDING NODES ==========================================================================
    Public Function addNodeAlongLine(ByVal SNode As RNode, ByVal ENode As RNode, ByVal NodeDistance As Double) As Long
        ' Distanza fra i punti iniziale e finale per calcolare i coseni direttori
        Dim DirectionCosines As RPoint3d
        Dim dx, dy, length As Double

        ' The difference vector is scaled to unit length, so NodeDistance is measured along the
        ' line from SNode. Example: SNode (0, 0, 0), ENode (3, 4, 0) and a distance of 1 give the
        ' unit vector (0.6, 0.8, 0) and a node at (0.6, 0.8, 0).
        DirectionCosines.x = ENode.x - SNode.x
        DirectionCosines.y = ENode.y - SNode.y
        DirectionCosines.z = ENode.z - SNode.z
        ' Equal end nodes would give length 0 and a division by zero; lines that reach ChangeBeam
        ' have passed the minimum-length check.
        length = Math.Sqrt(DirectionCosines.x ^ 2 + DirectionCosines.y ^ 2 + DirectionCosines.z ^ 2)
        dx = DirectionCosines.x / length
        dy = DirectionCosines.y / length
        DirectionCosines.z = DirectionCosines.z / length

        ' Returns the new node's index from AxisNodes.Add. ChangeBeam always passes the original
        ' start node, so its distances are cumulative from that node rather than from the last
        ' cut.
        Return AxisNodes.Add(SNode.x + dx * (NodeDistance), SNode.y + dy * (NodeDistance), SNode.z + DirectionCosines.z * (NodeDistance))
    End Function

    '===============SECTION NAMES AND E, H1, HTOT VALUES                                                                                     ==========================================================================
    Public Function get_Section_Names()
        ' Rows 0 to 11 are IPE sizes, 12 to 28 HE ... A sizes and 29 to 45 HE ... B sizes; the HE
        ' names carry two spaces after HE, the spelling GetSectionIndex builds from HEA and HEB
        ' names. The other tables follow this row order.
        Dim SectionsNames(totN) As String

        SectionsNames(0) = "IPE 200"
        SectionsNames(1) = "IPE 220"
        SectionsNames(2) = "IPE 240"
        SectionsNames(3) = "IPE 270"
        SectionsNames(4) = "IPE 300"
        SectionsNames(5) = "IPE 330"
        SectionsNames(6) = "IPE 360"
        SectionsNames(7) = "IPE 400"
        SectionsNames(8) = "IPE 450"
        SectionsNames(9) = "IPE 500"
        SectionsNames(10) = "IPE 550"
        SectionsNames(11) = "IPE 600"
        SectionsNames(12) = "HE  200 A"
        SectionsNames(13) = "HE  220 A"
        SectionsNames(14) = "HE  240 A"
        SectionsNames(15) = "HE  260 A"
        SectionsNames(16) = "HE  280 A"
        SectionsNames(17) = "HE  300 A"
        SectionsNames(18) = "HE  320 A"
        SectionsNames(19) = "HE  340 A"
        SectionsNames(20) = "HE  360 A"
        SectionsNames(21) = "HE  400 A"
        SectionsNames(22) = "HE  450 A"
        SectionsNames(23) = "HE  500 A"
        SectionsNames(24) = "HE  550 A"
        SectionsNames(25) = "HE  600 A"
        SectionsNames(26) = "HE  650 A"
        SectionsNames(27) = "HE  700 A"
        SectionsNames(28) = "HE  800 A"
        SectionsNames(29) = "HE  200 B"
        SectionsNames(30) = "HE  220 B"
        SectionsNames(31) = "HE  240 B"
        SectionsNames(32) = "HE  260 B"
        SectionsNames(33) = "HE  280 B"
        SectionsNames(34) = "HE  300 B"
        SectionsNames(35) = "HE  320 B"
        SectionsNames(36) = "HE  340 B"
        SectionsNames(37) = "HE  360 B"
        SectionsNames(38) = "HE  400 B"
        SectionsNames(39) = "HE  450 B"
        SectionsNames(40) = "HE  500 B"
        SectionsNames(41) = "HE  550 B"
        SectionsNames(42) = "HE  600 B"
        SectionsNames(43) = "HE  650 B"
        SectionsNames(44) = "HE  700 B"
        SectionsNames(45) = "HE  800 B"

        Return SectionsNames

    End Function

    ''' <summary>
    ''' Value e per row, in the name order. In every row of the three tables h1 equals e / 2 and
    ''' htot equals 3·e; for IPE 200 that gives e = 0.1, h1 = 0.05 and htot = 0.3.
    ''' </summary>
    Public Function get_e_values()

        Dim S_e_Values(totN) As Double

        S_e_Values(0) = 0.1
        S_e_Values(1) = 0.11
        S_e_Values(2) = 0.12
        S_e_Values(3) = 0.135
        S_e_Values(4) = 0.15
        S_e_Values(5) = 0.165
        S_e_Values(6) = 0.18
        S_e_Values(7) = 0.2
        S_e_Values(8) = 0.225
        S_e_Values(9) = 0.25
        S_e_Values(10) = 0.275
        S_e_Values(11) = 0.3

        S_e_Values(12) = 0.095
        S_e_Values(13) = 0.105
        S_e_Values(14) = 0.115
        S_e_Values(15) = 0.125
        S_e_Values(16) = 0.135
        S_e_Values(17) = 0.145
        S_e_Values(18) = 0.155
        S_e_Values(19) = 0.165
        S_e_Values(20) = 0.175
        S_e_Values(21) = 0.195
        S_e_Values(22) = 0.22
        S_e_Values(23) = 0.245
        S_e_Values(24) = 0.27
        S_e_Values(25) = 0.295
        S_e_Values(26) = 0.32
        S_e_Values(27) = 0.345
        S_e_Values(28) = 0.395

        S_e_Values(29) = 0.1
        S_e_Values(30) = 0.11
        S_e_Values(31) = 0.12
        S_e_Values(32) = 0.13
        S_e_Values(33) = 0.14
        S_e_Values(34) = 0.15
        S_e_Values(35) = 0.16
        S_e_Values(36) = 0.17
        S_e_Values(37) = 0.18
        S_e_Values(38) = 0.2
        S_e_Values(39) = 0.225
        S_e_Values(40) = 0.25
        S_e_Values(41) = 0.275
        S_e_Values(42) = 0.3
        S_e_Values(43) = 0.325
        S_e_Values(44) = 0.35
        S_e_Values(45) = 0.4
        Return S_e_Values

    End Function
    ''' <summary>
    ''' h1 is the depth, measured from the outer face of each flange, that the top and bottom parts
    ''' keep in section (b); see getPolygonList1.
    ''' </summary>
    Public Function get_h1_values()

        Dim S_h1_Values(totN) As Double

        S_h1_Values(0) = 0.05
        S_h1_Values(1) = 0.055
        S_h1_Values(2) = 0.06
        S_h1_Values(3) = 0.0675
        S_h1_Values(4) = 0.075
        S_h1_Values(5) = 0.0825
        S_h1_Values(6) = 0.09
        S_h1_Values(7) = 0.1
        S_h1_Values(8) = 0.1125
        S_h1_Values(9) = 0.125
        S_h1_Values(10) = 0.1375
        S_h1_Values(11) = 0.15
        S_h1_Values(12) = 0.0475
        S_h1_Values(13) = 0.0525
        S_h1_Values(14) = 0.0575
        S_h1_Values(15) = 0.0625
        S_h1_Values(16) = 0.0675
        S_h1_Values(17) = 0.0725
        S_h1_Values(18) = 0.0775
        S_h1_Values(19) = 0.0825
        S_h1_Values(20) = 0.0875
        S_h1_Values(21) = 0.0975
        S_h1_Values(22) = 0.11
        S_h1_Values(23) = 0.1225
        S_h1_Values(24) = 0.135
        S_h1_Values(25) = 0.1475
        S_h1_Values(26) = 0.16
        S_h1_Values(27) = 0.1725
        S_h1_Values(28) = 0.1975


        S_h1_Values(29) = 0.05
        S_h1_Values(30) = 0.055
        S_h1_Values(31) = 0.06
        S_h1_Values(32) = 0.065
        S_h1_Values(33) = 0.07
        S_h1_Values(34) = 0.075
        S_h1_Values(35) = 0.08
        S_h1_Values(36) = 0.085
        S_h1_Values(37) = 0.09
        S_h1_Values(38) = 0.1
        S_h1_Values(39) = 0.1125
        S_h1_Values(40) = 0.125
        S_h1_Values(41) = 0.1375
        S_h1_Values(42) = 0.15
        S_h1_Values(43) = 0.1625
        S_h1_Values(44) = 0.175
        S_h1_Values(45) = 0.2
        Return S_h1_Values

    End Function
    ''' <summary>
    ''' htot becomes the depth h of all three custom sections in table mode, while flange width,
    ''' thicknesses and root radius keep their catalog values.
    ''' </summary>
    Public Function get_htot_values()

        Dim S_htot_Values(totN) As Double

        S_htot_Values(0) = 0.3
        S_htot_Values(1) = 0.33
        S_htot_Values(2) = 0.36
        S_htot_Values(3) = 0.405
        S_htot_Values(4) = 0.45
        S_htot_Values(5) = 0.495
        S_htot_Values(6) = 0.54
        S_htot_Values(7) = 0.6
        S_htot_Values(8) = 0.675
        S_htot_Values(9) = 0.75
        S_htot_Values(10) = 0.825
        S_htot_Values(11) = 0.9
        S_htot_Values(12) = 0.285
        S_htot_Values(13) = 0.315
        S_htot_Values(14) = 0.345
        S_htot_Values(15) = 0.375
        S_htot_Values(16) = 0.405
        S_htot_Values(17) = 0.435
        S_htot_Values(18) = 0.465
        S_htot_Values(19) = 0.495
        S_htot_Values(20) = 0.525
        S_htot_Values(21) = 0.585
        S_htot_Values(22) = 0.66
        S_htot_Values(23) = 0.735
        S_htot_Values(24) = 0.81
        S_htot_Values(25) = 0.885
        S_htot_Values(26) = 0.96
        S_htot_Values(27) = 1.035
        S_htot_Values(28) = 1.185

        S_htot_Values(29) = 0.3
        S_htot_Values(30) = 0.33
        S_htot_Values(31) = 0.36
        S_htot_Values(32) = 0.39
        S_htot_Values(33) = 0.42
        S_htot_Values(34) = 0.45
        S_htot_Values(35) = 0.48
        S_htot_Values(36) = 0.51
        S_htot_Values(37) = 0.54
        S_htot_Values(38) = 0.6
        S_htot_Values(39) = 0.675
        S_htot_Values(40) = 0.75
        S_htot_Values(41) = 0.825
        S_htot_Values(42) = 0.9
        S_htot_Values(43) = 0.975
        S_htot_Values(44) = 1.05
        S_htot_Values(45) = 1.2

        Return S_htot_Values

    End Function
    ''' <summary>
    ''' Two columns per row: GetShearAreaZ reads column 0 when the yield strength is near 235·10^3
    ''' and column 1 when it is near 355·10^3. In every row column 1 is about 1.51 times column 0,
    ''' close to 355 / 235.
    ''' </summary>
    Public Function get_VRdz()
        Dim VRdz(totN, 1) As Double
        VRdz(0, 0) = 49.9
        VRdz(1, 0) = 58.0
        VRdz(2, 0) = 66.6
        VRdz(3, 0) = 79.1
        VRdz(4, 0) = 93.9
        VRdz(5, 0) = 109.0
        VRdz(6, 0) = 127.0
        VRdz(7, 0) = 150.0
        VRdz(8, 0) = 182.0
        VRdz(9, 0) = 219.0
        VRdz(10, 0) = 260.0
        VRdz(11, 0) = 306.0
        VRdz(12, 0) = 66.6
        VRdz(13, 0) = 79.6
        VRdz(14, 0) = 93.6
        VRdz(15, 0) = 102.0
        VRdz(16, 0) = 116.0
        VRdz(17, 0) = 133.0
        VRdz(18, 0) = 151.0
        VRdz(19, 0) = 167.0
        VRdz(20, 0) = 184.0
        VRdz(21, 0) = 218.0
        VRdz(22, 0) = 253.0
        VRdz(23, 0) = 289.0
        VRdz(24, 0) = 323.0
        VRdz(25, 0) = 358.0
        VRdz(26, 0) = 396.0
        VRdz(27, 0) = 449.0
        VRdz(28, 0) = 518.0
        VRdz(29, 0) = 98.9
        VRdz(30, 0) = 115.0
        VRdz(31, 0) = 133.0
        VRdz(32, 0) = 145.0
        VRdz(33, 0) = 164.0
        VRdz(34, 0) = 184.0
        VRdz(35, 0) = 204.0
        VRdz(36, 0) = 224.0
        VRdz(37, 0) = 243.0
        VRdz(38, 0) = 283.0
        VRdz(39, 0) = 322.0
        VRdz(40, 0) = 363.0
        VRdz(41, 0) = 401.0
        VRdz(42, 0) = 440.0
        VRdz(43, 0) = 482.0
        VRdz(44, 0) = 538.0
        VRdz(45, 0) = 615.0

        VRdz(0, 1) = 75.3
        VRdz(1, 1) = 87.6
        VRdz(2, 1) = 101.0
        VRdz(3, 1) = 120.0
        VRdz(4, 1) = 142.0
        VRdz(5, 1) = 164.0
        VRdz(6, 1) = 192.0
        VRdz(7, 1) = 227.0
        VRdz(8, 1) = 276.0
        VRdz(9, 1) = 330.0
        VRdz(10, 1) = 392.0
        VRdz(11, 1) = 462.0
        VRdz(12, 1) = 101.0
        VRdz(13, 1) = 120.0
        VRdz(14, 1) = 141.0
        VRdz(15, 1) = 154.0
        VRdz(16, 1) = 176.0
        VRdz(17, 1) = 201.0
        VRdz(18, 1) = 227.0
        VRdz(19, 1) = 252.0
        VRdz(20, 1) = 278.0
        VRdz(21, 1) = 330.0
        VRdz(22, 1) = 382.0
        VRdz(23, 1) = 436.0
        VRdz(24, 1) = 488.0
        VRdz(25, 1) = 541.0
        VRdz(26, 1) = 598.0
        VRdz(27, 1) = 678.0
        VRdz(28, 1) = 782.0
        VRdz(29, 1) = 149.0
        VRdz(30, 1) = 174.0
        VRdz(31, 1) = 201.0
        VRdz(32, 1) = 219.0
        VRdz(33, 1) = 247.0
        VRdz(34, 1) = 278.0
        VRdz(35, 1) = 308.0
        VRdz(36, 1) = 338.0
        VRdz(37, 1) = 368.0
        VRdz(38, 1) = 427.0
        VRdz(39, 1) = 486.0
        VRdz(40, 1) = 548.0
        VRdz(41, 1) = 605.0
        VRdz(42, 1) = 665.0
        VRdz(43, 1) = 728.0
        VRdz(44, 1) = 813.0
        VRdz(45, 1) = 929.0
        Return VRdz

    End Function
    '====================================================================================================================================================10052021
    '============= shearAreaZ for custom Web Section ====================================
    Public Function GetShearAreaZ(ByVal pos As Integer, ByVal fy As Double, ByVal ee As Double) As Double
        ' In table mode the shear area is back-calculated from the tabulated value: aZ =
        ' VRdz·√3·1.05 / fy. For row 0 at fy = 235000 this is 49.9·1.8187 / 235000, about
        ' 3.86·10^-4. A yield strength more than 1000 away from both 235000 and 355000 leaves the
        ' result at 0, as does a state with neither radio button checked.
        If radioButtonSZS.Checked = True Then

            Dim gammaM0 As Double = 1.05
            Dim delta_approx_demension As Double = 1 * 10 ^ (3)

            Dim VRdz As Array = get_VRdz()

            If (Abs(fy - 235 * 10 ^ (3)) < delta_approx_demension) Then

                GetShearAreaZ = (VRdz(pos, 0) / fy) * Sqrt(3) * gammaM0
            ElseIf (Abs(fy - 355 * 10 ^ (3)) < delta_approx_demension) Then

                GetShearAreaZ = (VRdz(pos, 1) / fy) * Sqrt(3) * gammaM0
            End If
        ElseIf radioButtonCustom.Checked = True Then


            ' The custom branch reads the shared h, h1, tf and tw, so ChangeBeam must call it
            ' after setting h1 from the input and before it overwrites h1 for section (c).
            Dim alpha As Double = 5.34
            Dim deltah1 As Double = h - 2 * h1

            Dim newh As Double = h - 2 * tf


            Dim Awebh1 As Double = newh * tw
            ' The fraction simplifies to (newh - deltah1) / ee, and newh - deltah1 equals 2·h1 -
            ' 2·tf, so psi = 0.75·(2·h1 - 2·tf) / e.
            Dim psi As Double = 3 / 4 * (((newh - deltah1) ^ 2) / (ee * (newh - deltah1)))
            Dim ks As Double = (1 - deltah1 / newh) * Math.Sqrt(psi / (1 + psi))
            Dim Bh1 As Double = (ks * Awebh1)

            ' Example: h = 0.5, tf = 0.025, tw = 0.01, h1 = 0.1 and e = 0.1 give deltah1 = 0.3,
            ' newh = 0.45, psi = 1.125, ks = 0.333·√(1.125 / 2.125), about 0.2425, and a result of
            ' 0.2425·0.0045, about 1.09·10^-3.
            GetShearAreaZ = (Bh1)
        End If

    End Function


    ''' <summary>
    ''' Converts the line at position ArrayIndextoRead of SelectedLinesInfo. It sets the shared
    ''' geometry, builds or reuses three custom sections, (a) solid, (b) with an opening between two
    ''' parts of depth h1, and (c) with a narrower opening, then cuts the line into repeating runs
    ''' of four pieces with sections (a), (c) to (b), (b), and (b) to (c). The spare length is split
    ''' equally between both ends, which stay in section (a).
    ''' </summary>
    Public Sub ChangeBeam(ByVal ArrayIndextoRead As Integer)

        On Error GoTo ErrorHandler
        Application.DoEvents()
        ' A stop clicked while the previous line was converted is seen here, before any model
        ' change for this line.
        If Cancel_Clicked Then
            ToDoBeforeExit()
            Exit Sub
        End If


        If RDBAxisInvisible.Checked = True Then
            fAxApp.Visible = ELongBoolean.lbFalse
        End If

        ' Set on every line; COntinueAfterSelectionLinetoWAB later compares the display with
        ' initDisplay and offers to switch back.
        AxisModel.Display = EDisplay.dRendered

        Dim InitS As String
        Dim id As Long
        ' The UID stored by FillLineInfos is turned into the section's current index here.
        id = AxisCrossSections.get_IndexOfUID(SelectedLinesInfo(ArrayIndextoRead).CrossSectionUID)
        Dim CrossSection1 As AxisVMCrossSection
        CrossSection1 = AxisCrossSections.Item(id)
        'acquisizione proprietà Materiale (Snervamento e modulo lineare elastico
        AxisMaterial = AxisMaterials(SelectedLinesInfo(ArrayIndextoRead).MaterialID)


        Dim f_y As Double = AxisMaterial.Fy

        ' acquisizione proprietà iniziale sezione (se essa è classificabile come IPE o HE (in più si utilizza anche il dato formato)
        Dim Section1 = AxisCrossSections.Item(id)
        ' In custom mode x may be -1; it is then used only as the pos argument of GetShearAreaZ,
        ' whose custom branch does not read it.
        Dim x As Integer = GetSectionIndex(Section1.Name)

        Dim ee As Double

        If radioButtonSZS.Checked = True Then
            ee = selSectionInfo(x).e
        Else
            ' Text is converted to Double implicitly with the current culture's number format;
            ' text that is not a number raises an error and ends in the handler below.
            ee = tbxeValue.Text
        End If

        ' Flange and web thicknesses, width and root radius come from the catalog section in both
        ' modes; only the depth and the opening values change.
        tf = Section1.tf
        tw = Section1.tw
        b = Section1.b
        r1 = Section1.r1
        ' Q is 0 only for a section named exactly "IPE 500"; with DemoVersion set, every other
        ' section ends the run here with to_exit set.
        Dim Q As Integer = String.Compare(Section1.Name, "IPE 500")


        ' acquisizione proprietà geometriche iniziali sezione
        'se versione Demo --> solo le prime 5 grandezze
        If DemoVersion And Q <> 0 Then
            ProgressBar1.Visible = False
            progress_info.Visible = False
            btnSTOP.Visible = False
            '=================================================================================================
            Dim Aboutform01 As New msgboxL1
            Aboutform01.demo_explanation.Text = My.Resources.ResourceManager.GetString("demoversion" & ResourceEnding)
            Dim MyVBdialogresult As DialogResult = Aboutform01.ShowDialog
            to_exit = True
            ToDoBeforeExit()
            Exit Sub
        End If

        'ad i tipi standard va aggiunto tutto, perchè così, partendo con un IPE 220 o HE 260 B, comunque il tipo di sezione andrà acquisito e tutto verrà impostato
        'comunque c'è il problema che le sezioni alternative delle varie travi vengano definite in funzione delle proporzioni prefissate
        'partendo sempre da un qualcosa di standard in input, pertanto non ci può essere scelte opzionali nella finestra iniziale, saprà poi ad ogni modo l'utente
        'se si trova una trave IPE o HPE da convertire, questo per evitare il problema delle IPEv piuttosto che non delle HEB ed appoggiarsi direttamente al programma
        'prioritariamente per lo standard SZS magari altrimenti in più allora ci mettiamo anche le ULL e le HEAA. La differenza tra un WPE o WE è però che
        'non è definita una sezione standard in relazione ad essa e quindi il standard wabenträger comunemente  usata (WPE e WE) è data dalla combinazione
        'con determinati rapporti fra altezza totale sezione e altezza del foro. --> Non viene in questo caso considerata l'opzione di cui il programma corretto
        'recuperi la versione nuova per questo tipo di wabenträger

        'acquisizione proprietà geometriche sezione definite dall'utente
        If radioButtonSZS.Checked = True Then
            h = selSectionInfo(x).htot
        Else
            ' Custom mode takes the total depth from its text box, converted to Double like e
            ' above.
            h = tbxhtot.Text
        End If

        'Porre uguale alla coordinata questa

        Dim Origin As RPoint3d
        Origin.x = 0
        Origin.y = 0
        Origin.z = 0


        'Creare un oggetto poligono
        AxisObjectCreator = fAxApp.ObjectCreator

        PolygonList_0 = AxisObjectCreator.NewPolygon2dList()
        PolygonList_1 = AxisObjectCreator.NewPolygon2dList()
        PolygonList_2 = AxisObjectCreator.NewPolygon2dList()

        Polygon0 = AxisObjectCreator.NewPolygon2d()
        Polygon1 = AxisObjectCreator.NewPolygon2d()
        Polygon2 = AxisObjectCreator.NewPolygon2d()
        Polygon3 = AxisObjectCreator.NewPolygon2d()
        Polygon4 = AxisObjectCreator.NewPolygon2d()

        ' Fillet centers lie r1 beside the web face and r1 below the inner face of the flange,
        ' mirrored to all four corners. Example: tw = 0.01, r1 = 0.02, h = 0.3 and tf = 0.01 put
        ' the top-left center at (-0.025, 0.12).
        arc_center_left_top.Coord1 = -tw / 2 - r1
        arc_center_left_top.Coord2 = h / 2 - tf - r1

        arc_center_right_top.Coord1 = -arc_center_left_top.Coord1
        arc_center_right_top.Coord2 = arc_center_left_top.Coord2

        arc_center_left_bott.Coord1 = arc_center_left_top.Coord1
        arc_center_left_bott.Coord2 = -arc_center_left_top.Coord2

        arc_center_right_bott.Coord1 = -arc_center_left_top.Coord1
        arc_center_right_bott.Coord2 = -arc_center_right_top.Coord2

        ' Must follow the fillet centers, which the arc edges read.
        getPolygonList0()
        Dim sectionName As String

        If radioButtonSZS.Checked = True Then

            sectionName = selSectionInfo(x).changedName & " (a)"
        Else
            sectionName = Section1.Name & " " & My.Resources.ResourceManager.GetString("Name" & ResourceEnding) & " (a)"
        End If
        Dim swissCustomIndex As Long
        ' A section with this name already in the model is reused as it is: no outline is built
        ' and its stress points are not reset. The name is built from the base section only, so a
        ' later run with other input values finds and reuses the same section.
        swissCustomIndex = AxisCrossSections.IndexOf(sectionName)
        Dim swissCustomIndex_0, swissCustomIndex_1, swissCustomIndex_2 As Integer
        If swissCustomIndex < 0 Then
            swissCustomIndex_0 = AxisCrossSections.AddCustom(sectionName, PolygonList_0, SectionProcess)
            ' SetStressPoints receives the top-flange points left by getPolygonList0.
            SetStressPoints(swissCustomIndex_0, PolygonPoint1, PolygonPoint10, PolygonPoint9, PolygonPoint8)

        Else

            swissCustomIndex_0 = swissCustomIndex

        End If
        AxisCrossSection = AxisCrossSections.Item(swissCustomIndex_0)
        AxisCrossSection.Process = SectionProcess
        ' The shear area aY of the solid section is copied onto section (b) below.
        Dim aYh As Double = AxisCrossSection.aY

        If radioButtonSZS.Checked = True Then

            h1 = selSectionInfo(x).h1
        Else

            h1 = tbxh1Value.Text


        End If


        ' Must run after h1 is set, since h1 fixes points 4 and 5 of both parts.
        getPolygonList1()

        If radioButtonSZS.Checked = True Then

            sectionName = selSectionInfo(x).changedName & " (b)"
        Else
            sectionName = Section1.Name & " " & My.Resources.ResourceManager.GetString("Name" & ResourceEnding) & " (b)"
        End If
        swissCustomIndex = AxisCrossSections.IndexOf(sectionName)
        If swissCustomIndex < 0 Then
            swissCustomIndex_1 = AxisCrossSections.AddCustom(sectionName, PolygonList_1, SectionProcess)
            AxisCrossSection = AxisCrossSections.Item(swissCustomIndex_1)
            SetStressPoints(swissCustomIndex_1, PolygonPoint1, PolygonPoint10, PolygonPoint9, PolygonPoint8)
        Else
            swissCustomIndex_1 = swissCustomIndex

        End If
        AxisCrossSection = AxisCrossSections.Item(swissCustomIndex_1)
        AxisCrossSection.Process = SectionProcess
        ' GetShearAreaZ runs before h1 is changed for section (c), so its custom formula sees the
        ' user's h1.
        AxisCrossSection.aZ = GetShearAreaZ(x, f_y, ee)
        AxisCrossSection.aY = aYh ' 2-3 perchè hanno senso solo le verifiche sulw
        ' Section (c) uses h1 = 0.45·h, leaving an opening of 0.1·h. Example: h = 0.45 gives h1 =
        ' 0.2025 and an opening of 0.045.
        h1 = h / 2 - 0.05 * h


        getPolygonList2()


        If radioButtonSZS.Checked = True Then
            'Verificare nomenclatura e come si fa in germania
            sectionName = selSectionInfo(x).changedName & " (c)"

        Else
            sectionName = Section1.Name & " " & My.Resources.ResourceManager.GetString("Name" & ResourceEnding) & " (c)"
        End If
        swissCustomIndex = AxisCrossSections.IndexOf(sectionName)
        If swissCustomIndex < 0 Then
            swissCustomIndex_2 = AxisCrossSections.AddCustom(sectionName, PolygonList_2, SectionProcess)
            AxisCrossSection = AxisCrossSections.Item(swissCustomIndex_2)
            SetStressPoints(swissCustomIndex_2, PolygonPoint1, PolygonPoint10, PolygonPoint9, PolygonPoint8)

        Else
            swissCustomIndex_2 = swissCustomIndex


        End If

        AxisCrossSection = AxisCrossSections.Item(swissCustomIndex_2)
        AxisCrossSection.Process = SectionProcess

        ' Row iz - 1 gives the start and end section of piece iz in each run of four: (a, a), (c,
        ' b), (b, b), (b, c).
        Dim ind_F_N(4, 2) As Integer

        Dim li As Integer

        ' The line is found by its stored UID rather than by a stored index.
        li = AxisLines.get_IndexOfUID(SelectedLinesInfo(ArrayIndextoRead).UID)

        AxisLine = AxisLines.Item(li)

        Dim linelength As Double = AxisLine.Length
        Dim mindepth As Double = ee
        Dim phih As Double

        If radioButtonSZS.Checked = True Then

            ' Table mode always uses 60 degrees; in custom mode the text box value in degrees is
            ' converted to radians.
            phih = 60 * PI / 180
        Else
            phih = tbxPhiValue.Text * PI / 180

        End If


        Dim NumberOfFirstSquareFirstDivision As Integer
        ' The number of whole cycles is the usable length, less one e, divided by the pitch of
        ' one cycle, 2·e·(1 + 1/tan(phih)). With e = 0.1 and phih = 60° the pitch is
        ' 0.2·1.5774 = 0.3155. A 3.0 line gives 2.9/0.3155 = 9.19, stored as 9. Math.Floor cuts
        ' off the fraction, so 9.6 is stored as 9 too and the offset below is never negative.
        NumberOfFirstSquareFirstDivision = Math.Floor((linelength - ee) / (2 * ee * (1 + 1 / (Math.Tan(phih)))))

        Dim NumberOfSquaresperDivision As Integer = (NumberOfFirstSquareFirstDivision * 4) + 1


        Dim M_m As RNode
        Dim M_n As RNode

        Dim arresult1 As Integer
        Dim arresult2 As Integer
        ' The end nodes of the unsplit line stay in M_m and M_n for the whole loop, and every cut
        ' position is measured from M_m.
        arresult1 = AxisNodes.GetNode(AxisLine.StartNode, M_m)
        arresult2 = AxisNodes.GetNode(AxisLine.EndNode, M_n)


        Dim P_m1M As System.Array
        P_m1M = System.Array.CreateInstance(GetType(Double), 5)

        P_m1M(0) = 0
        ind_F_N(0, 0) = swissCustomIndex_0
        ind_F_N(0, 1) = swissCustomIndex_0
        ind_F_N(1, 0) = swissCustomIndex_2
        ind_F_N(1, 1) = swissCustomIndex_1
        ind_F_N(2, 0) = swissCustomIndex_1
        ind_F_N(2, 1) = swissCustomIndex_1
        ind_F_N(3, 0) = swissCustomIndex_1
        ind_F_N(3, 1) = swissCustomIndex_2

        'ATTENZIONE !!! CONTROLLO PER NumberOfSquare2 NON DA SEMPRE DISPARI ==> CARE
        Dim iz As Integer
        Dim NumberOfSquare2 As Double ' Occhio che la suddivisione potrebbe essere anche dispari
        Dim PStart, PEnd As RPoint3d
        Dim rib_cs_start, rib_cs_end As Integer

        ' Half of what is left after one e and the whole runs, so both ends get the same extra
        ' length. Continuing the example above: 3.0 - 0.1 - 9·0.3155 = 0.0608, half of it is
        ' 0.0304, and the first cut lands at 0.0304 + 0.1 = 0.1304.
        NumberOfSquare2 = 0.5 * (linelength - ee - Math.Floor(NumberOfFirstSquareFirstDivision) * 2 * ee * (1 + 1 / Math.Tan(phih)))
        P_m1M(0) = 0 + NumberOfSquare2
        Dim point_newlines As AxisVMLine
        ' point_newlines always holds the part not yet cut, starting with the whole line.
        point_newlines = AxisLine

        k = 0


        ' Each pass cuts one run of four pieces off the front of the remaining part. In the
        ' example the remainder falls from 3.0 to 2.6541 after the first pass and to 0.1304 after
        ' the ninth, below the pitch 0.3155, so the end piece is as long as the start piece.
        While point_newlines.Length > 2 * ee * (1 + 1 / Math.Tan(phih))

            Application.DoEvents()
            If Cancel_Clicked Then
                ToDoBeforeExit()
                Exit Sub
            End If

            ' P_m1M holds cumulative distances from the start node: solid e, a taper of e /
            ' tan(phih), open e, a second taper; slot 0 then moves to the run's end for the next
            ' pass. With e = 0.1 and 60 degrees each taper is 0.0577.
            P_m1M(1) = P_m1M(0) + ee
            P_m1M(2) = P_m1M(1) + (ee / Math.Tan(phih))
            P_m1M(3) = P_m1M(2) + ee
            P_m1M(4) = P_m1M(3) + (ee / Math.Tan(phih))
            P_m1M(0) = P_m1M(4)

            Dim res As Long
            For iz = 1 To 4 Step 1

                ' The cut node is placed at that distance on the original line, so it lies on the
                ' part still to be cut.
                res = addNodeAlongLine(M_m, M_n, P_m1M(iz))

                'per risolvere questo problema -->bisogna usare la versione due di split by node dove in automatico lo fa anche lui
                '=======================

                Dim id_d1, id_d2 As Long
                Dim ok As Integer
                ' SplitByNode returns the two pieces in id_d1 and id_d2; when L1 starts where the
                ' other piece ends, the ids are swapped, so L1 is the piece before the cut, which
                ' gets this piece's sections, and point_newlines the part after it, which is cut
                ' further.
                ok = point_newlines.SplitByNode(res, id_d1, id_d2)
                Dim L1 As AxisVMLine = AxisLines.Item(id_d1)
                point_newlines = AxisLines.Item(id_d2)
                Dim id_d2inv As Integer = id_d1
                If L1.StartNode = point_newlines.EndNode Then
                    id_d1 = id_d2
                    id_d2 = id_d2inv


                End If
                L1 = AxisLines.Item(id_d1)
                point_newlines = AxisLines.Item(id_d2)
                ' The original line's type decides beam or rib for every piece. A beam piece has
                ' its element deleted and redefined with zero eccentricity at both ends.
                If AxisLine.LineType = ELineType.ltBeam Then
                    Dim beam1unsplitted As Integer = L1.DeleteLineElement()
                    Dim error_id1 As Integer = L1.DefineAsBeam(SelectedLinesInfo(ArrayIndextoRead).MaterialID, ind_F_N(iz - 1, 0), ind_F_N(iz - 1, 1), Origin, Origin)
                ElseIf AxisLine.LineType = ELineType.ltRib Then

                    ' A rib piece first reads its own eccentricity points so that DefineAsRib
                    ' keeps them; the material output of that call is written into the stored
                    ' MaterialID.
                    Dim result_rib_data As Integer = L1.GetRibData(SelectedLinesInfo(ArrayIndextoRead).MaterialID, rib_cs_start, rib_cs_end, PStart, PEnd)
                    Dim error_id1 As Integer = L1.DefineAsRib(SelectedLinesInfo(ArrayIndextoRead).MaterialID, ind_F_N(iz - 1, 0), ind_F_N(iz - 1, 1), PStart, PEnd)

                End If

            Next

        End While
        ' The part left after the loop is the end piece and takes section (a) at both ends; if the
        ' loop never ran, this is the whole line.
        If (point_newlines.LineType = ELineType.ltBeam) = True Then
            Dim error_id2 As Integer = point_newlines.DefineAsBeam(SelectedLinesInfo(ArrayIndextoRead).MaterialID, swissCustomIndex_0, swissCustomIndex_0, Origin, Origin)

        ElseIf (AxisLine.LineType = ELineType.ltRib) Then
            Dim result_rib_data As Integer = point_newlines.GetRibData(SelectedLinesInfo(ArrayIndextoRead).MaterialID, rib_cs_start, rib_cs_end, PStart, PEnd)
            Dim error_id2 As Integer = point_newlines.DefineAsRib(SelectedLinesInfo(ArrayIndextoRead).MaterialID, swissCustomIndex_0, swissCustomIndex_0, PStart, PEnd)


        End If

        ' Refresh and the update bracket redraw the model once per converted line.
        AxisModel.Refresh()
        AxisModel.BeginUpdate()
        AxisModel.EndUpdate()


        Exit Sub

ErrorHandler:     'Fehler
        MsgBox("Fehler " & Err.Description & vbCrLf & Err.Erl & InitS)
        fAxApp.Visible = ELongBoolean.lbTrue
        Me.Close()  'end application

    End Sub


    Public Sub getPolygonList0()
        On Error GoTo ErrorHandler
        ' Example with b = 0.15, h = 0.3 and tf = 0.01: point 1 is (-0.075, 0.14) and point 10 is
        ' (-0.075, 0.15).
        PolygonPoint1.Coord1 = -b / 2
        PolygonPoint1.Coord2 = h / 2 - tf

        PolygonPoint2.Coord1 = -tw / 2 - r1
        PolygonPoint2.Coord2 = h / 2 - tf

        PolygonPoint3.Coord1 = -tw / 2
        PolygonPoint3.Coord2 = h / 2 - tf - r1


        PolygonPoint6.Coord1 = tw / 2
        PolygonPoint6.Coord2 = h / 2 - tf - r1

        PolygonPoint7.Coord1 = tw / 2 + r1
        PolygonPoint7.Coord2 = h / 2 - tf

        PolygonPoint8.Coord1 = b / 2
        PolygonPoint8.Coord2 = h / 2 - tf

        PolygonPoint9.Coord1 = b / 2
        PolygonPoint9.Coord2 = h / 2

        PolygonPoint10.Coord1 = -b / 2
        PolygonPoint10.Coord2 = h / 2
        '============================================
        PolygonPoint1bis.Coord1 = PolygonPoint1.Coord1
        ' The bis points negate only Coord2, mirroring each top vertex to the bottom flange.
        PolygonPoint1bis.Coord2 = -PolygonPoint1.Coord2

        PolygonPoint2bis.Coord1 = PolygonPoint2.Coord1
        PolygonPoint2bis.Coord2 = -PolygonPoint2.Coord2

        PolygonPoint3bis.Coord1 = PolygonPoint3.Coord1
        PolygonPoint3bis.Coord2 = -PolygonPoint3.Coord2

        PolygonPoint6bis.Coord1 = PolygonPoint6.Coord1
        PolygonPoint6bis.Coord2 = -PolygonPoint6.Coord2

        PolygonPoint7bis.Coord1 = PolygonPoint7.Coord1
        PolygonPoint7bis.Coord2 = -PolygonPoint7.Coord2

        PolygonPoint8bis.Coord1 = PolygonPoint8.Coord1
        PolygonPoint8bis.Coord2 = -PolygonPoint8.Coord2

        PolygonPoint9bis.Coord1 = PolygonPoint9.Coord1
        PolygonPoint9bis.Coord2 = -PolygonPoint9.Coord2

        PolygonPoint10bis.Coord1 = PolygonPoint10.Coord1
        PolygonPoint10bis.Coord2 = -PolygonPoint10.Coord2

        PolygonLine1 = AxisObjectCreator.NewLine2d()
        PolygonLine1.SetLinePoints(PolygonPoint1, PolygonPoint2)
        nresult = Polygon4.AddLine(PolygonLine1)

        PolygonLine2 = AxisObjectCreator.NewLine2d()
        PolygonLine2.LineType = ELine2dType.ltCircleArc
        ' Each arc edge needs its center set; both endpoints here lie r1 from that center.
        PolygonLine2.SetCircleArcCenter(arc_center_left_top)
        PolygonLine2.SetLinePoints(PolygonPoint2, PolygonPoint3)
        nresult = Polygon4.AddLine(PolygonLine2)

        PolygonLine3 = AxisObjectCreator.NewLine2d()
        PolygonLine3.SetLinePoints(PolygonPoint3, PolygonPoint3bis)
        nresult = Polygon4.AddLine(PolygonLine3)

        PolygonLine4 = AxisObjectCreator.NewLine2d()
        PolygonLine4.LineType = ELine2dType.ltCircleArc
        PolygonLine4.SetCircleArcCenter(arc_center_left_bott)
        PolygonLine4.SetLinePoints(PolygonPoint3bis, PolygonPoint2bis)
        nresult = Polygon4.AddLine(PolygonLine4)

        PolygonLine5 = AxisObjectCreator.NewLine2d()
        PolygonLine5.SetLinePoints(PolygonPoint2bis, PolygonPoint1bis)
        nresult = Polygon4.AddLine(PolygonLine5)

        PolygonLine6 = AxisObjectCreator.NewLine2d()
        PolygonLine6.SetLinePoints(PolygonPoint1bis, PolygonPoint10bis)
        nresult = Polygon4.AddLine(PolygonLine6)

        PolygonLine7 = AxisObjectCreator.NewLine2d()
        PolygonLine7.SetLinePoints(PolygonPoint10bis, PolygonPoint9bis)
        nresult = Polygon4.AddLine(PolygonLine7)

        PolygonLine8 = AxisObjectCreator.NewLine2d()
        PolygonLine8.SetLinePoints(PolygonPoint9bis, PolygonPoint8bis)
        nresult = Polygon4.AddLine(PolygonLine8)

        PolygonLine9 = AxisObjectCreator.NewLine2d()
        PolygonLine9.SetLinePoints(PolygonPoint8bis, PolygonPoint7bis)
        nresult = Polygon4.AddLine(PolygonLine9)

        PolygonLine10 = AxisObjectCreator.NewLine2d()
        PolygonLine10.LineType = ELine2dType.ltCircleArc
        PolygonLine10.SetCircleArcCenter(arc_center_right_bott)
        PolygonLine10.SetLinePoints(PolygonPoint7bis, PolygonPoint6bis)
        nresult = Polygon4.AddLine(PolygonLine10)

        PolygonLine11 = AxisObjectCreator.NewLine2d()
        PolygonLine11.SetLinePoints(PolygonPoint6bis, PolygonPoint6)
        nresult = Polygon4.AddLine(PolygonLine11)

        PolygonLine12 = AxisObjectCreator.NewLine2d()
        PolygonLine12.LineType = ELine2dType.ltCircleArc
        PolygonLine12.SetCircleArcCenter(arc_center_right_top)
        PolygonLine12.SetLinePoints(PolygonPoint6, PolygonPoint7)
        nresult = Polygon4.AddLine(PolygonLine12)

        PolygonLine13 = AxisObjectCreator.NewLine2d()
        PolygonLine13.SetLinePoints(PolygonPoint7, PolygonPoint8)
        nresult = Polygon4.AddLine(PolygonLine13)

        PolygonLine14 = AxisObjectCreator.NewLine2d()
        PolygonLine14.SetLinePoints(PolygonPoint8, PolygonPoint9)
        nresult = Polygon4.AddLine(PolygonLine14)

        PolygonLine15 = AxisObjectCreator.NewLine2d()
        PolygonLine15.SetLinePoints(PolygonPoint9, PolygonPoint10)
        nresult = Polygon4.AddLine(PolygonLine15)

        PolygonLine16 = AxisObjectCreator.NewLine2d()
        PolygonLine16.SetLinePoints(PolygonPoint10, PolygonPoint1)
        nresult = Polygon4.AddLine(PolygonLine16)

        ' Only Polygon4 goes into list 0; the other polygons belong to lists 1 and 2.
        PolygonCustom = PolygonList_0.Add(Polygon4)
        Exit Sub

ErrorHandler:

        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & _
         vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & _
         MethodBase.GetCurrentMethod.Name)
        fAxApp.Visible = ELongBoolean.lbTrue
        Me.Close()  'end application
    End Sub


    ''' <summary>
    ''' Builds section (b): a top part made of the top flange, its fillets and a web stub ending h1
    ''' below the outer face, then the same part mirrored to the bottom, both added to
    ''' PolygonList_1. Between them lies an opening of depth h - 2·h1. Example: h = 0.3 and h1 =
    ''' 0.05 put the stub ends at ±0.1 and leave an opening of 0.2.
    ''' </summary>
    Public Sub getPolygonList1()
        On Error GoTo ErrorHandler

        '=====================ATTENZIONE: NON NEGATIVO

        PolygonPoint1.Coord1 = -b / 2
        PolygonPoint1.Coord2 = h / 2 - tf

        PolygonPoint2.Coord1 = -tw / 2 - r1
        PolygonPoint2.Coord2 = h / 2 - tf

        PolygonPoint3.Coord1 = -tw / 2
        PolygonPoint3.Coord2 = h / 2 - tf - r1


        ' The stub from point 3 to point 4 runs downward only while h1 is larger than tf + r1.
        PolygonPoint4.Coord1 = -tw / 2
        PolygonPoint4.Coord2 = h / 2 - h1

        PolygonPoint5.Coord1 = tw / 2
        PolygonPoint5.Coord2 = h / 2 - h1

        PolygonPoint6.Coord1 = tw / 2
        PolygonPoint6.Coord2 = h / 2 - tf - r1

        PolygonPoint7.Coord1 = tw / 2 + r1
        PolygonPoint7.Coord2 = h / 2 - tf

        PolygonPoint8.Coord1 = b / 2
        PolygonPoint8.Coord2 = h / 2 - tf

        PolygonPoint9.Coord1 = b / 2
        PolygonPoint9.Coord2 = h / 2

        PolygonPoint10.Coord1 = -b / 2
        PolygonPoint10.Coord2 = h / 2

        PolygonLine1 = AxisObjectCreator.NewLine2d()
        PolygonLine1.SetLinePoints(PolygonPoint1, PolygonPoint2)
        nresult = Polygon0.AddLine(PolygonLine1)

        PolygonLine2 = AxisObjectCreator.NewLine2d()
        PolygonLine2.LineType = ELine2dType.ltCircleArc
        PolygonLine2.SetCircleArcCenter(arc_center_left_top)
        PolygonLine2.SetLinePoints(PolygonPoint2, PolygonPoint3)

        nresult = Polygon0.AddLine(PolygonLine2)

        PolygonLine3 = AxisObjectCreator.NewLine2d()
        PolygonLine3.SetLinePoints(PolygonPoint3, PolygonPoint4)
        nresult = Polygon0.AddLine(PolygonLine3)

        PolygonLine4 = AxisObjectCreator.NewLine2d()
        PolygonLine4.SetLinePoints(PolygonPoint4, PolygonPoint5)
        nresult = Polygon0.AddLine(PolygonLine4)

        PolygonLine5 = AxisObjectCreator.NewLine2d()
        PolygonLine5.SetLinePoints(PolygonPoint5, PolygonPoint6)
        nresult = Polygon0.AddLine(PolygonLine5)


        PolygonLine6 = AxisObjectCreator.NewLine2d()
        PolygonLine6.LineType = ELine2dType.ltCircleArc
        PolygonLine6.SetCircleArcCenter(arc_center_right_top)
        PolygonLine6.SetLinePoints(PolygonPoint6, PolygonPoint7)
        nresult = Polygon0.AddLine(PolygonLine6)

        PolygonLine7 = AxisObjectCreator.NewLine2d()
        PolygonLine7.SetLinePoints(PolygonPoint7, PolygonPoint8)
        nresult = Polygon0.AddLine(PolygonLine7)

        PolygonLine8 = AxisObjectCreator.NewLine2d()
        PolygonLine8.SetLinePoints(PolygonPoint8, PolygonPoint9)
        nresult = Polygon0.AddLine(PolygonLine8)

        PolygonLine9 = AxisObjectCreator.NewLine2d()
        PolygonLine9.SetLinePoints(PolygonPoint9, PolygonPoint10)
        nresult = Polygon0.AddLine(PolygonLine9)

        PolygonLine10 = AxisObjectCreator.NewLine2d()
        PolygonLine10.SetLinePoints(PolygonPoint10, PolygonPoint1)
        nresult = Polygon0.AddLine(PolygonLine10)

        PolygonCustom = PolygonList_1.Add(Polygon0)

        ' Negating every Coord2 mirrors the top part to the bottom. The points stay mirrored after
        ' the method returns and are what ChangeBeam passes to SetStressPoints, which adds both
        ' signs, so the stress points come out the same.
        PolygonPoint1.Coord2 = -PolygonPoint1.Coord2
        PolygonPoint2.Coord2 = -PolygonPoint2.Coord2
        PolygonPoint3.Coord2 = -PolygonPoint3.Coord2
        PolygonPoint4.Coord2 = -PolygonPoint4.Coord2
        PolygonPoint5.Coord2 = -PolygonPoint5.Coord2
        PolygonPoint6.Coord2 = -PolygonPoint6.Coord2
        PolygonPoint7.Coord2 = -PolygonPoint7.Coord2
        PolygonPoint8.Coord2 = -PolygonPoint8.Coord2
        PolygonPoint9.Coord2 = -PolygonPoint9.Coord2
        PolygonPoint10.Coord2 = -PolygonPoint10.Coord2

        ' Mirroring reverses the turning direction of an outline, so the bottom part visits the
        ' points in reverse order, 1, 10, 9 and on to 2, to keep both outlines turning the same
        ' way.
        PolygonLine1 = AxisObjectCreator.NewLine2d()
        PolygonLine1.SetLinePoints(PolygonPoint1, PolygonPoint10)

        nresult = Polygon1.AddLine(PolygonLine1)

        PolygonLine2 = AxisObjectCreator.NewLine2d()
        PolygonLine2.SetLinePoints(PolygonPoint10, PolygonPoint9)

        nresult = Polygon1.AddLine(PolygonLine2)

        PolygonLine3 = AxisObjectCreator.NewLine2d()
        PolygonLine3.SetLinePoints(PolygonPoint9, PolygonPoint8)
        nresult = Polygon1.AddLine(PolygonLine3)

        PolygonLine4 = AxisObjectCreator.NewLine2d()
        PolygonLine4.SetLinePoints(PolygonPoint8, PolygonPoint7)
        nresult = Polygon1.AddLine(PolygonLine4)

        PolygonLine5 = AxisObjectCreator.NewLine2d()
        PolygonLine5.LineType = ELine2dType.ltCircleArc
        PolygonLine5.SetCircleArcCenter(arc_center_right_bott)
        PolygonLine5.SetLinePoints(PolygonPoint7, PolygonPoint6)
        nresult = Polygon1.AddLine(PolygonLine5)

        PolygonLine6 = AxisObjectCreator.NewLine2d()
        PolygonLine6.SetLinePoints(PolygonPoint6, PolygonPoint5)
        nresult = Polygon1.AddLine(PolygonLine6)

        PolygonLine7 = AxisObjectCreator.NewLine2d()
        PolygonLine7.SetLinePoints(PolygonPoint5, PolygonPoint4)
        nresult = Polygon1.AddLine(PolygonLine7)


        PolygonLine8 = AxisObjectCreator.NewLine2d()
        PolygonLine8.SetLinePoints(PolygonPoint4, PolygonPoint3)
        nresult = Polygon1.AddLine(PolygonLine8)
        PolygonLine9 = AxisObjectCreator.NewLine2d()


        PolygonLine9.LineType = ELine2dType.ltCircleArc
        ' The mirrored fillets use the bottom centers, whose Coord2 is already negated.
        PolygonLine9.SetCircleArcCenter(arc_center_left_bott)
        PolygonLine9.SetLinePoints(PolygonPoint3, PolygonPoint2)
        nresult = Polygon1.AddLine(PolygonLine9)

        PolygonLine10 = AxisObjectCreator.NewLine2d()


        PolygonLine10.SetLinePoints(PolygonPoint2, PolygonPoint1)
        nresult = Polygon1.AddLine(PolygonLine10)

        PolygonCustom = PolygonList_1.Add(Polygon1)

        Exit Sub

ErrorHandler:

        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & _
        vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & _
        MethodBase.GetCurrentMethod.Name)
        fAxApp.Visible = ELongBoolean.lbTrue
        Me.Close()  'end application
    End Sub

    ''' <summary>
    ''' Replaces all stress points of a section with nine: the centroid, the four given points and
    ''' those four with z negated, reading Coord1 as y and Coord2 as z. ChangeBeam passes flange
    ''' points 1, 10, 9 and 8, so the nine are the centroid and the inner and outer corners of both
    ''' flanges at both edges; which flange the given points lie on does not change the set.
    ''' </summary>
    Public Sub SetStressPoints(ByVal SectionIndex As Integer, ByVal Point2 As RPoint2d, ByVal Point3 As RPoint2d, ByVal Point4 As RPoint2d, ByVal Point5 As RPoint2d)

        On Error GoTo ErrorHandler
        Dim StressCenter As RPoint2d
        Dim AxisCrossSection2 As AxisVMCrossSection
        AxisCrossSection2 = AxisCrossSections.Item(SectionIndex)
        Dim center As RStressPoint
        Dim up_right As RStressPoint
        Dim down_right As RStressPoint
        Dim down_left As RStressPoint
        Dim up_left As RStressPoint
        Dim up_right2 As RStressPoint
        Dim down_right2 As RStressPoint
        Dim down_left2 As RStressPoint
        Dim up_left2 As RStressPoint
        Dim stressPointCount As Integer = AxisCrossSection2.StressPointCount()
        Dim deleted_point As Integer
        'StressPoints
        Dim k As Integer = stressPointCount
        'Step 1 most important to avoid crash

        While AxisCrossSection2.StressPointCount <> 0
            ' Deletes from the highest index down while the count is not zero, so each delete
            ' leaves the lower indices unchanged.
            deleted_point = AxisCrossSection2.DeleteStressPoint(k)

            k = k - 1

        End While
        'la definizione dei punti forse richiede l'uso delle coordinate yz o dalla ID Coord1 e Coord2
        StressCenter.Coord1 = 0
        StressCenter.Coord2 = 0
        center.y = StressCenter.Coord1
        center.z = StressCenter.Coord2
        up_right.y = Point2.Coord1
        up_right.z = Point2.Coord2
        down_right.y = Point3.Coord1
        down_right.z = Point3.Coord2
        down_left.y = Point4.Coord1
        down_left.z = Point4.Coord2
        down_right2.y = Point5.Coord1
        down_right2.z = Point5.Coord2
        up_left.y = Point2.Coord1
        up_left.z = -Point2.Coord2
        down_left2.y = Point5.Coord1
        down_left2.z = -Point5.Coord2
        up_right2.y = Point4.Coord1
        up_right2.z = -Point4.Coord2
        up_left2.y = Point3.Coord1
        up_left2.z = -Point3.Coord2

        deleted_point = AxisCrossSection2.AddStressPoint(center)
        deleted_point = AxisCrossSection2.AddStressPoint(up_right)
        deleted_point = AxisCrossSection2.AddStressPoint(down_right)
        deleted_point = AxisCrossSection2.AddStressPoint(down_left)
        deleted_point = AxisCrossSection2.AddStressPoint(down_right2)
        deleted_point = AxisCrossSection2.AddStressPoint(up_left)
        deleted_point = AxisCrossSection2.AddStressPoint(down_left2)
        deleted_point = AxisCrossSection2.AddStressPoint(up_right2)
        deleted_point = AxisCrossSection2.AddStressPoint(up_left2)

        Exit Sub

ErrorHandler:

        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & _
        vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & _
        MethodBase.GetCurrentMethod.Name)
        fAxApp.Visible = -1
        Me.Close()  'end application
    End Sub


    ''' <summary>
    ''' Same outline steps as getPolygonList1, into Polygon2, Polygon3 and PolygonList_2; ChangeBeam
    ''' calls it after setting h1 to 0.45·h, so the parts are deeper and the opening is 0.1·h.
    ''' </summary>
    Public Sub getPolygonList2()
        On Error GoTo ErrorHandler

        PolygonPoint1.Coord1 = -b / 2
        PolygonPoint1.Coord2 = h / 2 - tf

        PolygonPoint2.Coord1 = -tw / 2 - r1
        PolygonPoint2.Coord2 = h / 2 - tf

        PolygonPoint3.Coord1 = -tw / 2
        PolygonPoint3.Coord2 = h / 2 - tf - r1

        PolygonPoint4.Coord1 = -tw / 2
        PolygonPoint4.Coord2 = h / 2 - h1

        PolygonPoint5.Coord1 = tw / 2
        PolygonPoint5.Coord2 = h / 2 - h1

        PolygonPoint6.Coord1 = tw / 2
        PolygonPoint6.Coord2 = h / 2 - tf - r1

        PolygonPoint7.Coord1 = tw / 2 + r1
        PolygonPoint7.Coord2 = h / 2 - tf

        PolygonPoint8.Coord1 = b / 2
        PolygonPoint8.Coord2 = h / 2 - tf

        PolygonPoint9.Coord1 = b / 2
        PolygonPoint9.Coord2 = h / 2

        PolygonPoint10.Coord1 = -b / 2
        PolygonPoint10.Coord2 = h / 2

        PolygonLine1 = AxisObjectCreator.NewLine2d()
        PolygonLine1.SetLinePoints(PolygonPoint1, PolygonPoint2)
        nresult = Polygon2.AddLine(PolygonLine1)

        PolygonLine2 = AxisObjectCreator.NewLine2d()
        PolygonLine2.LineType = ELine2dType.ltCircleArc
        PolygonLine2.SetCircleArcCenter(arc_center_left_top)
        PolygonLine2.SetLinePoints(PolygonPoint2, PolygonPoint3)

        nresult = Polygon2.AddLine(PolygonLine2)

        PolygonLine3 = AxisObjectCreator.NewLine2d()
        PolygonLine3.SetLinePoints(PolygonPoint3, PolygonPoint4)
        nresult = Polygon2.AddLine(PolygonLine3)

        PolygonLine4 = AxisObjectCreator.NewLine2d()
        PolygonLine4.SetLinePoints(PolygonPoint4, PolygonPoint5)
        nresult = Polygon2.AddLine(PolygonLine4)

        PolygonLine5 = AxisObjectCreator.NewLine2d()
        PolygonLine5.SetLinePoints(PolygonPoint5, PolygonPoint6)
        nresult = Polygon2.AddLine(PolygonLine5)


        PolygonLine6 = AxisObjectCreator.NewLine2d()
        PolygonLine6.LineType = ELine2dType.ltCircleArc
        PolygonLine6.SetCircleArcCenter(arc_center_right_top)
        PolygonLine6.SetLinePoints(PolygonPoint6, PolygonPoint7)
        nresult = Polygon2.AddLine(PolygonLine6)

        PolygonLine7 = AxisObjectCreator.NewLine2d()
        PolygonLine7.SetLinePoints(PolygonPoint7, PolygonPoint8)
        nresult = Polygon2.AddLine(PolygonLine7)

        PolygonLine8 = AxisObjectCreator.NewLine2d()
        PolygonLine8.SetLinePoints(PolygonPoint8, PolygonPoint9)
        nresult = Polygon2.AddLine(PolygonLine8)

        PolygonLine9 = AxisObjectCreator.NewLine2d()
        PolygonLine9.SetLinePoints(PolygonPoint9, PolygonPoint10)
        nresult = Polygon2.AddLine(PolygonLine9)

        PolygonLine10 = AxisObjectCreator.NewLine2d()
        PolygonLine10.SetLinePoints(PolygonPoint10, PolygonPoint1)
        nresult = Polygon2.AddLine(PolygonLine10)

        PolygonCustom = PolygonList_2.Add(Polygon2)

        ' Left mirrored, as in getPolygonList1, before ChangeBeam sets the stress points of
        ' section (c).
        PolygonPoint1.Coord2 = -PolygonPoint1.Coord2
        PolygonPoint2.Coord2 = -PolygonPoint2.Coord2
        PolygonPoint3.Coord2 = -PolygonPoint3.Coord2
        PolygonPoint4.Coord2 = -PolygonPoint4.Coord2
        PolygonPoint5.Coord2 = -PolygonPoint5.Coord2
        PolygonPoint6.Coord2 = -PolygonPoint6.Coord2
        PolygonPoint7.Coord2 = -PolygonPoint7.Coord2
        PolygonPoint8.Coord2 = -PolygonPoint8.Coord2
        PolygonPoint9.Coord2 = -PolygonPoint9.Coord2
        PolygonPoint10.Coord2 = -PolygonPoint10.Coord2


        PolygonLine1 = AxisObjectCreator.NewLine2d()
        PolygonLine1.SetLinePoints(PolygonPoint1, PolygonPoint10)

        nresult = Polygon3.AddLine(PolygonLine1)

        PolygonLine2 = AxisObjectCreator.NewLine2d()
        PolygonLine2.SetLinePoints(PolygonPoint10, PolygonPoint9)

        nresult = Polygon3.AddLine(PolygonLine2)

        PolygonLine3 = AxisObjectCreator.NewLine2d()
        PolygonLine3.SetLinePoints(PolygonPoint9, PolygonPoint8)
        nresult = Polygon3.AddLine(PolygonLine3)

        PolygonLine4 = AxisObjectCreator.NewLine2d()
        PolygonLine4.SetLinePoints(PolygonPoint8, PolygonPoint7)
        nresult = Polygon3.AddLine(PolygonLine4)


        PolygonLine5 = AxisObjectCreator.NewLine2d()
        PolygonLine5.LineType = ELine2dType.ltCircleArc
        PolygonLine5.SetCircleArcCenter(arc_center_right_bott)
        PolygonLine5.SetLinePoints(PolygonPoint7, PolygonPoint6)

        nresult = Polygon3.AddLine(PolygonLine5)

        PolygonLine6 = AxisObjectCreator.NewLine2d()
        PolygonLine6.SetLinePoints(PolygonPoint6, PolygonPoint5)

        nresult = Polygon3.AddLine(PolygonLine6)


        PolygonLine7 = AxisObjectCreator.NewLine2d()
        PolygonLine7.SetLinePoints(PolygonPoint5, PolygonPoint4)
        nresult = Polygon3.AddLine(PolygonLine7)


        PolygonLine8 = AxisObjectCreator.NewLine2d()
        PolygonLine8.SetLinePoints(PolygonPoint4, PolygonPoint3)
        nresult = Polygon3.AddLine(PolygonLine8)
        PolygonLine9 = AxisObjectCreator.NewLine2d()

        PolygonLine9.LineType = ELine2dType.ltCircleArc
        PolygonLine9.SetCircleArcCenter(arc_center_left_bott)
        PolygonLine9.SetLinePoints(PolygonPoint3, PolygonPoint2)

        nresult = Polygon3.AddLine(PolygonLine9)

        PolygonLine10 = AxisObjectCreator.NewLine2d()

        PolygonLine10.SetLinePoints(PolygonPoint2, PolygonPoint1)

        nresult = Polygon3.AddLine(PolygonLine10)

        PolygonCustom = PolygonList_2.Add(Polygon3)

        Exit Sub

ErrorHandler:

        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & _
        vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & _
        MethodBase.GetCurrentMethod.Name)
        fAxApp.Visible = ELongBoolean.lbTrue
        Me.Close()  'end application
    End Sub


    ''' <summary>
    ''' Finds the table row of a section name: an exact match after Trim first, then the HEA/HEB
    ''' spelling rewritten to the table's. Example: "HEB 300" becomes "HE  300 B", row 34. Any other
    ''' name returns -1, which checkSelectedElements treats as a rejection in table mode.
    ''' </summary>
    Public Function GetSectionIndex(ByVal sectionName As String) As Integer


        Dim secName As String = sectionName.Trim()

        Dim index As Integer = Array.IndexOf(SZS_names, secName)
        If index >= 0 Then
            Return index
        ElseIf secName.StartsWith("HEA ") OrElse secName.StartsWith("HEB ") Then

            ' Substring(4) keeps what follows "HEA " or "HEB ", so "HEA 260" gives "260" and then
            ' "HE  260 A".
            Dim secSize As String = secName.Substring(4).Trim()
            Dim secSuffix As String = If(secName.StartsWith("HEA "), " A", " B")

            secName = "HE  " & secSize & secSuffix
            Return Array.IndexOf(SZS_names, secName)
        Else
            Return -1
        End If

    End Function


    ''' <summary>
    ''' Connects to the application and its first model and fills the collection fields every other
    ''' method reads. When no application object was assigned it creates one and waits in 1 ms steps
    ''' until Loaded is nonzero. It sets cbSprache from the program language, which raises
    ''' SelectedIndexChanged and so ChangeLanguage when the item changes, runs test, and closes the
    ''' form when ClosetoUpdate returns True.
    ''' </summary>
    Public Sub Setup()

        UserResult = EUserResult.eurNothing


        If fAxApp Is Nothing Then
            fAxApp = New AxisVMApplication
            'Warteschleife
            Do While fAxApp.Loaded = 0
                System.Threading.Thread.Sleep(1)
            Loop
        End If

        fAxApp.Visible = ELongBoolean.lbTrue
        fAxApp.CloseOnLastReleased = ELongBoolean.lbTrue
        fAxApp.AskCloseOnLastReleased = ELongBoolean.lbFalse
        fAxApp.ApplicationClose = EApplicationClose.acEnableNoWarning
        AxisModels = fAxApp.Models
        ' Models(1) is the first open model; every later method works on that model only.
        AxisModel = AxisModels(1)

        Dim AxisVMOpendNumber As Integer = NumberOfAxisOpened()
        ' More than one running process leads to a Yes/No question; No closes the form before any
        ' collection field is filled.
        If AxisVMOpendNumber > 1 Then
            msg = My.Resources.ResourceManager.GetString("taskManager" & ResourceEnding)

            MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
            MsbStyle = vbYesNo + vbQuestion + vbSystemModal
            answer = MsgBox(msg, MsbStyle, MsbTitle)

            If answer = vbNo Then
                Me.Close()
                Exit Sub
            End If
        End If
        AxisCrossSections = AxisModel.CrossSections
        AxisMaterials = AxisModel.Materials
        AxisLines = AxisModel.Lines
        AxisNodes = AxisModel.Nodes
        AxisSurfaces = AxisModel.Surfaces
        AxisSections = AxisModel.Sections
        AxisDomains = AxisModel.Domains
        AxisMembers = AxisModel.Members

        AxisSettings = AxisModel.Settings

        AppSprache = AxisSettings.ProgramLanguage
        'Language Adjustment
        If AppSprache = ELanguage.lngGerman Then
            cbSprache.SelectedItem = "DE"
        ElseIf AppSprache = ELanguage.lngFrench Then
            cbSprache.SelectedItem = "FR"
        ElseIf AppSprache = ELanguage.lngItalian Then
            cbSprache.SelectedItem = "IT"
        Else
            cbSprache.SelectedItem = "EN"
        End If

        Path = fAxApp.FullExePath
        ' Keeps everything before the last directory separator (a backslash on Windows), that is, the folder of the executable.
        Path = Path.Substring(0, Path.LastIndexOf(IO.Path.DirectorySeparatorChar))

        ' Only the first two characters of the version string are kept and passed to
        ' ClosetoUpdate.
        AxisVMVersion = fAxApp.Version.Substring(0, 2)
        AxisVMVersion = fAxApp.Version.Substring(0, 2)

        ' test must run before ClosetoUpdate, which receives the Lizenznehmer and Dongle values
        ' that test sets.
        test()
        If Welravik.Apps.VALNEVO.Info.CyvoTroInfo.ClosetoUpdate(AxisVMVersion, Lizenznehmer, Dongle, fAxApp.FullExePath, ResourceEnding) Then
            ' Me.Close does not end this method, so the undo point below is still saved.
            Me.Close()
        End If


        'NEU NODE REFERENCES LINE============================
        Dim refnodes As Array = Array.CreateInstance(GetType(Long), 0)


        AxisModel.SaveUndo(My.Resources.ResourceManager.GetString("title" & ResourceEnding))

        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Sets ResourceEnding from the chosen item, for example "_IT", and reloads every caption and
    ''' tool tip under that suffix. ResourceManager.GetString returns Nothing for a missing key,
    ''' which leaves that caption empty.
    ''' </summary>
    Public Sub ChangeLanguage()


        ' Visual 1 konfigurieren
        ResourceEnding = "_" & cbSprache.SelectedItem
        Dim objResourceManager As System.Resources.ResourceManager
        objResourceManager = My.Resources.ResourceManager
        Me.Text = objResourceManager.GetString("title" & ResourceEnding)

        radioButtonCustom.Text = objResourceManager.GetString("radioButtonCustom" & ResourceEnding)

        radioButtonSZS.Text = objResourceManager.GetString("radioButtonSZS" & ResourceEnding)


        text_1.Text = objResourceManager.GetString("text_1" & ResourceEnding)
        text_2.Text = objResourceManager.GetString("text_2" & ResourceEnding)
        text_3.Text = objResourceManager.GetString("text_3" & ResourceEnding)
        tbxhtotValue.Text = objResourceManager.GetString("tbxhtotValue" & ResourceEnding)

        GroupBox1.Text = objResourceManager.GetString("GroupBox1" & ResourceEnding)

        RDBAxisVisible.Text = objResourceManager.GetString("RDBAxisVisible" & ResourceEnding)

        RDBAxisInvisible.Text = objResourceManager.GetString("RDBAxisInvisible" & ResourceEnding)

        btnSTOP.Text = objResourceManager.GetString("STOP" & ResourceEnding)

        GroupBox2.Text = objResourceManager.GetString("title" & ResourceEnding)
        objResourceManager = Nothing


        ToolTip1.SetToolTip(radioButtonSZS, My.Resources.ResourceManager.GetString("explanation" & ResourceEnding))
        ToolTip_BtnCAST.SetToolTip(btnCastellatedBeam, My.Resources.ResourceManager.GetString("btnCastelledBeam" & ResourceEnding))
        ToolTip_BtnSetBack.SetToolTip(setInitSectBtn, My.Resources.ResourceManager.GetString("explanationBtnSetBack" & ResourceEnding))

    End Sub

    ''' <summary>
    ''' On load the theme is applied and a pending selection state resumes its conversion; whichever
    ''' path ran, the state ends as eurOK.
    ''' </summary>
    Public Sub Wabenträger_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dummy.Dummyfunction()
        UIHelper.ApplyTheme(Me)
        If UserResult = EUserResult.eurAfterSelectWABtoLine Then
            COntinueAfterSelectionWABtoLine()
        End If
        If UserResult = EUserResult.eurAfterSelectLinetoWAB Then

            COntinueAfterSelectionLinetoWAB()
        End If
        UserResult = EUserResult.eurOK


    End Sub


    Public Sub test()
        Dim Args As Array
        On Error GoTo ErrorHandler
        '=====================================================================
        '=== RAW
        Dim AxisCatalog1 As AxisVMCatalog
        Args = Array.CreateInstance(GetType(String), 0)
        AxisCatalog1 = fAxApp.Catalog
        Dim MyNativeReturn As Long
        ' The call fills Args; when item 3 is 3 or 4 DemoVersion is set False and the method ends,
        ' otherwise item 1 goes to Dongle and item 2 to Lizenznehmer.
        MyNativeReturn = AxisCatalog1.GetMaterialNames(&HFAF5FAF5, Args)
        ''=== End RAW
        ''=====================================================================

        If Args(3) = 3 Or Args(3) = 4 Then
            DemoVersion = False

            Exit Sub

        End If

        Dongle = Args(1)
        Lizenznehmer = Args(2)


        Exit Sub
ErrorHandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & _
        vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & _
        MethodBase.GetCurrentMethod.Name)

        fAxApp.Visible = 1
        Me.Close()  'end application
    End Sub


    ' ===========================================================================
    ' ===                CLICK EVENT: SET ORIGINAL BACK
    ' ===========================================================================
    Private Sub setInitSectBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setInitSectBtn.Click
        ' Starts the reverse conversion on the selected lines, and a Nothing selection closes the
        ' form. Unlike the forward button there is no mesh question; the undo point is saved
        ' inside COntinueAfterSelectionWABtoLine.
        On Error GoTo ErrorHandler


        UserResult = EUserResult.eurSelectWABtoLine


        Dim SelectedIds As Array
        Dim N_selection As Integer = AxisLines.GetSelectedItemIds(SelectedIds)

        If SelectedIds Is Nothing Then

            Me.Close()
        Else
            UserResult = EUserResult.eurAfterSelectWABtoLine
            COntinueAfterSelectionWABtoLine()

        End If

        Exit Sub

ErrorHandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & _
        vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & _
        MethodBase.GetCurrentMethod.Name)

        fAxApp.Visible = ELongBoolean.lbTrue

    End Sub

    ''' <summary>
    ''' Main conversion. It filters the selected lines, records them, fills the SZS table when
    ''' needed and runs ChangeBeam on each line. It then offers to save and to reset the display,
    ''' or after a cancel only to undo. SZS_names is set first because checkSelectedElements and
    ''' ChangeBeam call GetSectionIndex.
    ''' </summary>
    Sub COntinueAfterSelectionLinetoWAB()


        On Error GoTo ErrorHandler
        UserResult = EUserResult.eurOK
        ' The display before the run is kept so that, after ChangeBeam has switched to rendered,
        ' the user can be offered the old one back.
        initDisplay = AxisModel.Display

        SZS_names = get_Section_Names()


        Dim n_of_lines As Integer
        Dim selected_linesid As Array
        ' The selection is read again here rather than taken from the button handler.
        n_of_lines = AxisLines.GetSelectedItemIds(selected_linesid)
        Dim useful_linesid As Array


        If n_of_lines > 0 Then

            ' errore in questo comando restituisce il comando remove piuttosto che
            ' la verifica sulle linee abilitate
            Dim find_function As Object = checkSelectedElements(selected_linesid)
            ' Item 0 is the count of rejected lines and item 1 the zero-based ids that passed. A
            ' single 0 in item 1 means every line was rejected; that test must come before the
            ' count test, which can also be above 0 in that case.
            Dim RemovedZerosArray As Object = find_function(0)
            useful_linesid = find_function(1)

            '==============================================================
            ' ================= RESULTING SELECTION ARRAY STATUS ========= 
            '================================================================

            If useful_linesid(0) = 0 And useful_linesid.Length = 1 Then

                msg = My.Resources.ResourceManager.GetString("ErrMess6" & ResourceEnding) & vbCrLf & vbCrLf & _
                My.Resources.ResourceManager.GetString("reason1" & ResourceEnding) & vbCrLf & _
                My.Resources.ResourceManager.GetString("reason2" & ResourceEnding) & vbCrLf & _
                My.Resources.ResourceManager.GetString("reason3" & ResourceEnding) & vbCrLf & _
                My.Resources.ResourceManager.GetString("reason4" & ResourceEnding) & vbCrLf & _
                My.Resources.ResourceManager.GetString("reason5" & ResourceEnding) & vbCrLf & _
                My.Resources.ResourceManager.GetString("reason6" & ResourceEnding)
                MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
                MsbStyle = vbInformation + vbSystemModal
                answer = MsgBox(msg, MsbStyle, MsbTitle)
                fAxApp.Visible = ELongBoolean.lbTrue
                Exit Sub

            ElseIf RemovedZerosArray > 0 Then
                ' Some lines were rejected: the reasons are listed and No stops before any change
                ' to the model.
                msg = My.Resources.ResourceManager.GetString("ErrMess7" & ResourceEnding) & vbCrLf & vbCrLf & _
                My.Resources.ResourceManager.GetString("reason1" & ResourceEnding) & vbCrLf & _
                My.Resources.ResourceManager.GetString("reason2" & ResourceEnding) & vbCrLf & _
                My.Resources.ResourceManager.GetString("reason3" & ResourceEnding) & vbCrLf & _
                My.Resources.ResourceManager.GetString("reason4" & ResourceEnding) & vbCrLf & _
                My.Resources.ResourceManager.GetString("reason5" & ResourceEnding) & vbCrLf & _
                My.Resources.ResourceManager.GetString("reason6" & ResourceEnding) & vbCrLf & vbCrLf & _
                My.Resources.ResourceManager.GetString("question1" & ResourceEnding)
                MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
                MsbStyle = vbYesNo + vbInformation + vbSystemModal

                answer = MsgBox(msg, MsbStyle, MsbTitle)
                If answer = vbNo Then

                    ToDoBeforeExit()
                    Exit Sub

                End If

            End If

            '========================================================================================================================
            ' ====================================================================================================================

            FillLineInfos(useful_linesid)
            ' FillLineInfos has run first; both tables must be complete before ChangeBeam reads
            ' them.
            If radioButtonSZS.Checked = True Then
                fillSZStable()
            End If
        Else
            ' No line selected: an error message, then back to the form.
            msg = My.Resources.ResourceManager.GetString("ErrMess3" & ResourceEnding)


            MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
            MsbStyle = vbCritical + vbQuestion + vbSystemModal
            answer = MsgBox(msg, MsbStyle, MsbTitle)

            ToDoBeforeExit()
            Exit Sub

        End If


        If SelectedLinesInfo IsNot Nothing Then

            Counter = 0

            ProgressBar1.Visible = True
            progress_info.Visible = True

            ProgressBar1.Visible = True
            ProgressBar1.Style = ProgressBarStyle.Marquee
            ProgressBar1.MarqueeAnimationSpeed = 100
            btnSTOP.Visible = True


            While Counter <= UBound(SelectedLinesInfo)

                ' Counter + 1 and UBound + 1 give one-based numbers, such as 3/10 for the third of
                ' ten lines.
                progress_info.Text = My.Resources.ResourceManager.GetString("element" & ResourceEnding) & " " & Counter + 1 & "/" & UBound(SelectedLinesInfo) + 1 & "  " & My.Resources.ResourceManager.GetString("progress_info" & ResourceEnding)
                ChangeBeam(Counter)
                Counter = Counter + 1
                ' ChangeBeam sets to_exit when the DemoVersion check stops it.
                If to_exit Then
                    ToDoBeforeExit()
                    Exit Sub
                End If


                ' With DemoVersion set, the run stops after five lines, because Counter has
                ' already been incremented when this test runs.
                If DemoVersion And Counter > 4 Then
                    ProgressBar1.Visible = False
                    btnSTOP.Visible = False
                    progress_info.Visible = False

                    Dim Aboutform01 As New msgboxL1
                    Aboutform01.demo_explanation.Text = My.Resources.ResourceManager.GetString("demoversion" & ResourceEnding)
                    Dim MyVBdialogresult As DialogResult = Aboutform01.ShowDialog


                    ToDoBeforeExit()

                    Exit Sub
                End If

                Application.DoEvents()

                ' DoEvents lets a click on btnSTOP set Cancel_Clicked; ChangeBeam sees it between
                ' cuts and this loop after the current line.
                If Cancel_Clicked Then
                    Exit While
                End If
            End While
        End If
        progress_info.Visible = False

        ToDoBeforeExit()
        msg = My.Resources.ResourceManager.GetString("Finished_please_save" & ResourceEnding)
        MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
        MsbStyle = vbYesNo + vbCritical + vbQuestion + vbSystemModal
        If Cancel_Clicked Then
            ' A stopped run is not offered for saving; the undo offer below follows.
            answer = vbNo
        Else
            answer = MsgBox(msg, MsbStyle, MsbTitle)
        End If

        ' Saves under the model's current file name.
        If answer = vbYes Then
            Dim file_name As String
            Dim err_save_file As Boolean
            file_name = AxisModel.FileName
            err_save_file = AxisModel.SaveToFile(file_name, ELongBoolean.lbFalse)

        End If

        ToDoBeforeExit()
        Me.Cursor = Cursors.Default
        If to_exit Then

            fAxApp.Visible = ELongBoolean.lbTrue
            fAxApp.BringToFront()
            Me.Show()
            Me.Focus()
            Me.BringToFront()
            Exit Sub


        End If


        ' After a stop the user may undo to the point saved by the conversion button, which
        ' reverses the splits made so far.
        If Cancel_Clicked Then

            msg = My.Resources.ResourceManager.GetString("undo" & ResourceEnding)
            MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
            MsbStyle = vbYesNo + vbQuestion + vbSystemModal
            answer = MsgBox(msg, MsbStyle, MsbTitle)
            If answer = vbYes Then
                AxisModel.Undo()
            End If
            Exit Sub

        End If


        ' Asked only when the display differs from the one saved at the start of the run.
        If Not (initDisplay = AxisModel.Display) Then

            msg = My.Resources.ResourceManager.GetString("display" & ResourceEnding)
            MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
            MsbStyle = vbYesNo + vbQuestion + vbSystemModal
            answer = MsgBox(msg, MsbStyle, MsbTitle)
            If answer = vbYes Then
                AxisModel.Display = initDisplay
            End If

        End If

        ToDoBeforeExit()
        btnSTOP.Visible = False

        Exit Sub

ErrorHandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & _
        vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & _
        MethodBase.GetCurrentMethod.Name)

        fAxApp.Visible = ELongBoolean.lbTrue
        Me.Close()  'end application

    End Sub

    ''' <summary>
    ''' Reverses a conversion on the selected lines: each beam or rib gets its base catalog section
    ''' back, found by name or added from the catalog, with its material and eccentricity points
    ''' kept. An undo point is saved first, so a stop can roll back the lines done so far. The cut
    ''' nodes are then removed with RemoveSelectedIntermedNodes, which works on the node selection.
    ''' </summary>
    Sub COntinueAfterSelectionWABtoLine()

        UserResult = EUserResult.eurOK

        ' Both flags are reset here because this method can also start from Wabenträger_Load.
        to_exit = False
        Cancel_Clicked = False

        AxisModel.SaveUndo(My.Resources.ResourceManager.GetString("title" & ResourceEnding))
        If RDBAxisVisible.Checked = True Then
            fAxApp.Visible = ELongBoolean.lbTrue
        Else
            fAxApp.Visible = ELongBoolean.lbFalse
        End If
        Me.Show()
        Me.Focus()
        Me.BringToFront()
        SZS_names = get_Section_Names()

        Dim useful_linesid As Array
        Dim n_of_lines As Integer
        ' The ids are used with their own LBound and UBound here, without the offset that
        ' checkSelectedElements applies.
        n_of_lines = AxisLines.GetSelectedItemIds(useful_linesid)
        Dim AxisLine As AxisVMLine
        Dim useful_nodesid As Array
        Dim nnodes As Integer
        nnodes = AxisNodes.GetSelectedItemIds(useful_nodesid)
        ProgressBar1.Visible = True
        ProgressBar1.Style = ProgressBarStyle.Marquee
        ProgressBar1.MarqueeAnimationSpeed = 100
        ProgressBar1.Update()
        If n_of_lines > 0 Then
            ProgressBar1.Visible = True

            btnSTOP.Visible = True
            ProgressBar1.Style = ProgressBarStyle.Marquee
            ProgressBar1.MarqueeAnimationSpeed = 100

            Dim i, sid, eid As Integer
            Dim Pstart, Pend As RPoint3d
            Dim resulting_unsvd As Long


            Dim CrossSection As AxisVMCrossSection

            Dim CrossSectionName As String
            Dim lSectionIndex As Integer


            Dim LSectionType As ECrossSectionShape

            For i = LBound(useful_linesid) To UBound(useful_linesid) Step 1
                Application.DoEvents()

                AxisLine = AxisLines.Item(useful_linesid(i))
                If AxisLine.LineType = ELineType.ltBeam Or AxisLine.LineType = ELineType.ltRib Then

                    'Berechnung in Profilnumer Ändern

                    Application.DoEvents()

                    'Acquisisce cosa è definito sotto
                    If AxisLine.LineType = ELineType.ltBeam Then
                        ' sid receives the material and lSectionIndex the start section; only the
                        ' start section's name is used, and any of (a), (b) or (c) leads to the
                        ' same base name.
                        resulting_unsvd = AxisLine.GetBeamData(sid, lSectionIndex, eid, Pstart, Pend)
                    ElseIf AxisLine.LineType = ELineType.ltRib Then
                        resulting_unsvd = AxisLine.GetRibData(sid, lSectionIndex, eid, Pstart, Pend)
                    End If

                    ' The index goes to a UID and back, which yields the same section.
                    CrossSection = AxisCrossSections.Item(AxisCrossSections.get_IndexOfUID(AxisCrossSections.get_UID(lSectionIndex)))

                    'Abfangen, ob Wabenträger bereits erstellt wurde
                    CrossSectionName = CrossSection.Name
                    ' Examples: "WPE 300 (b)" becomes "WPE 300" and then "IPE 300"; "WE  300 B
                    ' (c)" becomes "WE  300 B" and then "HE  300 B". The fixed lengths 7 and 9
                    ' fit the table names, whose sizes all have three digits.
                    ' A custom HE name loses its last two words: "HEA 260 CB (a)" becomes "HEA 260".
                    If CrossSection.Name.Substring(0, 3) = "WPE" Then
                        CrossSectionName = Replace(CrossSection.Name.Remove(7), "WPE", "IPE")

                    ElseIf CrossSection.Name.Substring(0, 2) = "WE" Then
                        CrossSectionName = Replace(CrossSection.Name.Remove(9), "WE", "HE")

                    ElseIf CrossSection.Name.Substring(0, 2) = "HE" And CrossSection.Name.Length > 9 Then
                        CrossSectionName = CrossSection.Name.Remove(CrossSection.Name.LastIndexOf(" ", CrossSection.Name.Length - 5))
                    ElseIf CrossSection.Name.Substring(0, 3) = "IPE" And CrossSection.Name.Length > 7 Then
                        CrossSectionName = CrossSection.Name.Remove(7)

                    End If

                    LSectionType = ECrossSectionShape.cssAll
                    ' AddFromCatalog is called with cssAll and the base name only when IndexOf
                    ' finds no section of that name in the model.
                    lSectionIndex = AxisCrossSections.IndexOf(CrossSectionName)
                    If lSectionIndex < 0 Then
                        lSectionIndex = AxisCrossSections.AddFromCatalog(LSectionType, CrossSectionName)


                    End If

                    If (AxisLine.LineType = ELineType.ltBeam) = True Then
                        AxisLine.DeleteLineElement()

                        ' The eccentricity points read above are passed back unchanged, and both
                        ' ends get the base section.
                        resulting_unsvd = AxisLine.DefineAsBeam(sid, lSectionIndex, lSectionIndex, Pstart, Pend)

                    ElseIf AxisLine.LineType = ELineType.ltRib Then
                        AxisLine.DeleteLineElement()


                        resulting_unsvd = AxisLine.DefineAsRib(sid, lSectionIndex, lSectionIndex, Pstart, Pend)

                    End If

                End If
                ' A stop asks about undo at once and leaves the loop; with No, the lines done so
                ' far keep their base section.
                If Cancel_Clicked Then
                    msg = My.Resources.ResourceManager.GetString("undo" & ResourceEnding)
                    MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
                    MsbStyle = vbYesNo + vbQuestion + vbSystemModal
                    answer = MsgBox(msg, MsbStyle, MsbTitle)
                    If answer = vbYes Then
                        AxisModel.Undo()
                    End If
                    Exit For

                End If
            Next i

            If Cancel_Clicked Then

                ToDoBeforeExit()
                Exit Sub
            End If

            ' Removes the intermediate nodes in the current node selection and then clears that
            ' selection.
            Dim number_of_rempved_nodes As Integer = AxisNodes.RemoveSelectedIntermedNodes()
            AxisNodes.SelectAll(ELongBoolean.lbFalse)
            ToDoBeforeExit()
            fAxApp.Visible = ELongBoolean.lbTrue
            MsgBox(My.Resources.ResourceManager.GetString("setBackOK" & ResourceEnding), MsgBoxStyle.OkCancel, 3)

        End If
        ProgressBar1.MarqueeAnimationSpeed = 0


    End Sub


    ''' <summary>
    ''' Decides what a close means: during a run it only requests a stop; otherwise, in a finished
    ''' or initial state, it shows the application and drops the model references this form holds.
    ''' </summary>
    Private Sub Wabenträger_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing


        On Error GoTo ErrorHandler


        ' While a selection state is pending, the COM references are kept. A close during a run
        ' stops it as btnSTOP does, and the references stay for the run to end.
        If btnSTOP.Visible Then
            Cancel_Clicked = True
        ElseIf UserResult = EUserResult.eurOK Or UserResult = EUserResult.eurNothing Then


            fAxApp.Visible = ELongBoolean.lbTrue
            AxisCrossSections = Nothing
            AxisMaterials = Nothing
            AxisLines = Nothing
            AxisNodes = Nothing
            AxisSurfaces = Nothing
            AxisSections = Nothing
            AxisDomains = Nothing
            AxisModel = Nothing
            fAxApp = Nothing

        End If


        Exit Sub


ErrorHandler:

        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & _
        vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & _
        MethodBase.GetCurrentMethod.Name)
        fAxApp.Visible = ELongBoolean.lbTrue
        Me.Close()  'end application

    End Sub
    ''' <summary>
    ''' Greys out the custom input labels and disables the four text boxes while table mode is on,
    ''' and restores them otherwise; radioButtonCustom_CheckedChanged sets Enabled on the same
    ''' controls for the same click.
    ''' </summary>
    Private Sub BenutzerdefiniertChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioButtonSZS.CheckedChanged
        If radioButtonSZS.Checked = True Then
            radioButtonCustom.ForeColor = Color.Black
            radioButtonSZS.ForeColor = Color.Black
            text_1.ForeColor = Color.LightGray
            text_2.ForeColor = Color.LightGray
            text_3.ForeColor = Color.LightGray
            text_4.ForeColor = Color.LightGray

            tbxPhiValue.Enabled = False
            tbxeValue.Enabled = False
            tbxh1Value.Enabled = False
            tbxhtot.Enabled = False

            text_phi.ForeColor = Color.LightGray
            text_e.ForeColor = Color.LightGray
            text_h1.ForeColor = Color.LightGray
            unit_1.ForeColor = Color.LightGray
            unit_2.ForeColor = Color.LightGray
            unit_3.ForeColor = Color.LightGray

            tbxhtotValue.ForeColor = Color.LightGray
            text_htot.ForeColor = Color.LightGray
            tbxhtot.ForeColor = Color.LightGray

        Else


            radioButtonCustom.ForeColor = Color.Black
            text_1.ForeColor = Color.Black
            text_2.ForeColor = Color.Black
            text_3.ForeColor = Color.Black
            text_4.ForeColor = Color.Black


            tbxPhiValue.Enabled = True
            tbxeValue.Enabled = True
            tbxh1Value.Enabled = True
            tbxhtot.Enabled = True


            text_phi.ForeColor = Color.Black
            text_e.ForeColor = Color.Black
            text_h1.ForeColor = Color.Black
            unit_1.ForeColor = Color.Black
            unit_2.ForeColor = Color.Black
            unit_3.ForeColor = Color.Black

            tbxhtotValue.ForeColor = Color.Black
            text_htot.ForeColor = Color.Black
            tbxhtot.ForeColor = Color.Black

        End If


    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs)
        Welravik.Apps.VALNEVO.Info.CyvoTroInfo.ShowInfo(fAxApp.FullExePath, Me)
    End Sub

    ' ==============================================================================================================================
    ' === STOP COMPUTATIONS EVENT === BY THIS EVENT BEFOR COMPLETION COMPUTATION CAN BE STOPPED. IN THIS CASE WILL EVERYTHING UNDONE ==
    ' ==============================================================================================================================
    Private Sub btnSTOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSTOP.Click

        On Error GoTo ErrorHandler
        ' Only the flag is set here; the loops end at their next check after DoEvents, so the
        ' model call in progress finishes first.
        Cancel_Clicked = True
        fAxApp.Visible = ELongBoolean.lbTrue
        progress_info.Visible = False
        btnSTOP.Visible = False
        computation_info.Visible = False
        ProgressBar1.Visible = False
        Me.Show()
        Me.Focus()
        Me.BringToFront()

        Exit Sub

ErrorHandler:

        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & _
        vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & _
        MethodBase.GetCurrentMethod.Name)
        fAxApp.Visible = ELongBoolean.lbTrue
        Me.Close()  'end application

    End Sub


    ' ===================================================================
    ' ================== BTN_SAVE ===============================================
    ' ======================================================================

    Private Sub btnSAVE_Click(sender As Object, e As EventArgs)

        On Error GoTo ErrorHandler
        Dim file_name As String
        Dim err_save_file As ELongBoolean
        file_name = AxisModel.FileName
        ' Saves the model under its current file name.
        err_save_file = AxisModel.SaveToFile(file_name, ELongBoolean.lbFalse)

        Exit Sub

ErrorHandler:

        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & _
        vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & _
        MethodBase.GetCurrentMethod.Name)
        fAxApp.Visible = ELongBoolean.lbTrue
        Me.Close()  'end application
    End Sub

    ''' <summary>
    ''' Every custom-input control is enabled exactly when radioButtonCustom is checked.
    ''' </summary>
    Private Sub radioButtonCustom_CheckedChanged(sender As Object, e As EventArgs) Handles radioButtonCustom.CheckedChanged
        text_1.Enabled = radioButtonCustom.Checked
        text_2.Enabled = radioButtonCustom.Checked
        text_3.Enabled = radioButtonCustom.Checked
        tbxhtotValue.Enabled = radioButtonCustom.Checked
        text_phi.Enabled = radioButtonCustom.Checked
        text_h1.Enabled = radioButtonCustom.Checked
        text_htot.Enabled = radioButtonCustom.Checked
        text_e.Enabled = radioButtonCustom.Checked


        tbxPhiValue.Enabled = radioButtonCustom.Checked
        tbxh1Value.Enabled = radioButtonCustom.Checked
        tbxhtot.Enabled = radioButtonCustom.Checked
        tbxeValue.Enabled = radioButtonCustom.Checked
        unit_1.Enabled = radioButtonCustom.Checked
        unit_2.Enabled = radioButtonCustom.Checked
        unit_3.Enabled = radioButtonCustom.Checked
        text_4.Enabled = radioButtonCustom.Checked

    End Sub

    ''' <summary>
    ''' Shows the help form modally with this form as owner.
    ''' </summary>
    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        Dim dlg = New frmHelp()
        dlg.ShowDialog(Me)
        dlg = Nothing

    End Sub

    Private Sub ButtonInfo_Click(sender As Object, e As EventArgs) Handles btnInfo.Click
        Welravik.Apps.VALNEVO.Info.CyvoTroInfo.ShowInfo(fAxApp.FullExePath, Me)
    End Sub
    ''' <summary>
    ''' Also reached when Setup sets cbSprache.SelectedItem.
    ''' </summary>
    Private Sub cbSprache_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbSprache.SelectedIndexChanged
        ChangeLanguage()

    End Sub

    Private Sub btnSupport_Click(sender As Object, e As EventArgs) Handles btnSupport.Click

        ' Opens the support link from the resource manager with the system's default handler.
        Process.Start(AppsResourceManager.GetSupportLink())

    End Sub
End Class
