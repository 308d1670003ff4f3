' Event handlers for a form that creates virtual beams or section segments for walls and slabs in
' an AxisVM model. Most handlers copy the state of a control into My.Settings and save at once, so
' the form reopens with the same options. BtnSet_Click picks the generator from the two tab
' controls, hides fAxApp while it runs, then refreshes the model. The error handlers use numbered
' lines so that Err.Erl reports where the error happened, and they read the shared abbrechen flag
' set by BtnSTOP. Several handlers, and FormClosing, depend on ClosedbyCode and UserResult to
' decide whether to save tab state and release the AxisVM references.
Imports AxisVM
Imports System.Math
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Reflection
Imports System.ComponentModel
Imports Welravik.Apps.Core

Partial Public Class VirtualBeamsSectionSegments
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows BtnSelectionWalls only when the first wall-selection option is unchecked, with white
    ''' text. When the option is checked, the button is hidden.
    ''' </summary>
    Private Sub GroupBoxSEGWallsSelectionChanged(sender As Object, e As EventArgs) Handles RDB_SEGWalls_selection1.CheckedChanged
        My.Settings.RDB_SEGWalls_selection1 = RDB_SEGWalls_selection1.Checked
        My.Settings.Save()

        ' The handler is only set here, after the setting has been saved, so an exception from
        ' My.Settings.Save goes to the caller rather than to ErrorHandler. The numbered lines
        ' below give Err.Erl its value.
        On Error GoTo ErrorHandler
1017:   If RDB_SEGWalls_selection1.Checked = True Then
1018:       BtnSelectionWalls.Visible = False
1019:
1020:
        Else
1021:       BtnSelectionWalls.Visible = True
1022:       BtnSelectionWalls.ForeColor = Color.White
1023:
        End If
        Exit Sub
ErrorHandler:
        ' This handler differs from its siblings. It shows the message only when abbrechen is
        ' False, always calls DoInErrorHandler afterwards, and leaves the form open.
        If abbrechen = False Then
            MsgBox("Error: " & Err.Number & ControlChars.CrLf &
                       "Description: " & Err.Description & ControlChars.CrLf &
                       "Error Line: " & Err.Erl & ControlChars.CrLf &
                        Err.Source & ControlChars.CrLf & ControlChars.CrLf &
             System.Reflection.MethodBase.GetCurrentMethod().Name)
        End If

        Call DoInErrorHandler()
    End Sub
    ''' <summary>
    ''' Same pattern for the virtual-beam selection. btnSelectionVB is visible only while the first
    ''' selection option is unchecked.
    ''' </summary>
    Private Sub GroupBoxVBSelectionChanged(sender As Object, e As EventArgs) Handles RDB_VB_selection1.CheckedChanged
        My.Settings.RDB_VB_selection1 = RDB_VB_selection1.Checked
        My.Settings.Save()

        On Error GoTo ErrorHandler
        ' Change Form
1:      If RDB_VB_selection1.Checked = True Then
2:          btnSelectionVB.Visible = False
3:
4:
        Else
5:          btnSelectionVB.Visible = True
6:          btnSelectionVB.ForeColor = Color.White
7:
        End If
        Exit Sub
ErrorHandler:
        ' If the user pressed STOP (abbrechen True), the message box is skipped. In both branches
        ' the form is then closed.
        If abbrechen = True Then
            Call DoInErrorHandler()
        Else
            MsgBox("Error: " & Err.Number & ControlChars.CrLf &
                       "Description: " & Err.Description & ControlChars.CrLf &
                       "Error Line: " & Err.Erl & ControlChars.CrLf &
                        Err.Source & ControlChars.CrLf & ControlChars.CrLf &
             System.Reflection.MethodBase.GetCurrentMethod().Name)
        End If

        ' fAxApp is made visible again before closing. ClosedbyCode is cleared so that
        ' sectionsegment_FormClosing treats this as a user close and runs its save-and-release
        ' block when UserResult is not eurOk.
        fAxApp.Visible = True
        ClosedbyCode = False
        Me.Close()

    End Sub
    ''' <summary>
    ''' Same show/hide pattern for BtnSelectionSlabs. Its error path also restores fAxApp and closes
    ''' the form.
    ''' </summary>
    Private Sub GroupBoxSEGSlabsSelectionChanged(sender As Object, e As EventArgs) Handles RDB_Slabs_selection1.CheckedChanged
        My.Settings.RDB_Slabs_selection1 = RDB_Slabs_selection1.Checked
        My.Settings.Save()

        On Error GoTo ErrorHandler
        ' Change Form
1:      If RDB_Slabs_selection1.Checked = True Then
2:          BtnSelectionSlabs.Visible = False
3:
4:
        Else
5:          BtnSelectionSlabs.Visible = True
6:          BtnSelectionSlabs.ForeColor = Color.White
7:
        End If
        Exit Sub
ErrorHandler:
        If abbrechen = True Then
            Call DoInErrorHandler()
        Else
            MsgBox("Error: " & Err.Number & ControlChars.CrLf &
                       "Description: " & Err.Description & ControlChars.CrLf &
                       "Error Line: " & Err.Erl & ControlChars.CrLf &
                        Err.Source & ControlChars.CrLf & ControlChars.CrLf &
             System.Reflection.MethodBase.GetCurrentMethod().Name)
        End If

        fAxApp.Visible = True
        ClosedbyCode = False
        Me.Close()

    End Sub
    ''' <summary>
    ''' This handler has no On Error, so an exception raised by the generators goes to the caller,
    ''' and the steps after the dispatch (showing fAxApp, EnableMask) do not run.
    ''' </summary>
    Private Sub BtnSet_Click(sender As Object, e As EventArgs) Handles BtnSet.Click
        error_information = "Error in function : BtnSet_Click()"
        ' Both selected tabs are read before DisableMask, so the dispatch below uses the tabs that
        ' were active when the button was pressed.
        activatedTab = TabControlVBorSEG.SelectedTab
        activatedTabWallSlab = TabControlWallSlab.SelectedTab
        DisableMask()
        fAxApp.Visible = ELongBoolean.lbFalse

        Me.WindowState = FormWindowState.Normal
        Me.BringToFront()

        ' The slab tab takes precedence: when it is active, the inner virtual-beam/section-segment
        ' tab is ignored. For walls, a tab with any other name runs no generator.
        If activatedTabWallSlab.Name = "TabPageSlabs" Then
            Call setSectionSegmentsSlabs()

        Else
            '***for walls TabPageWalls'***
            ' Determine which TAB was activated.
            If activatedTab.Name = "TabPageVirtualBeams" Then
                Call SetVirtualBeams()
            ElseIf activatedTab.Name = "TabPageSectionSegments" Then
                Call setSectionSegments()
            End If
        End If

        ' The empty BeginUpdate/EndUpdate pair after Refresh is the same sequence that
        ' BtnShowOnlyVisible_Click uses at its end.
        AxisModel.Refresh()
        AxisModel.BeginUpdate()
        AxisModel.EndUpdate()
        Me.WindowState = FormWindowState.Normal
        fAxApp.Visible = ELongBoolean.lbTrue
        EnableMask()

    End Sub
    ''' <summary>
    ''' Writes the model back to its current AxisModel.FileName, passing lbTrue as the second
    ''' argument. Any failure goes to the close-the-form error path.
    ''' </summary>
    Private Sub btnSAVE_Click(sender As Object, e As EventArgs) Handles btnSAVE.Click
        On Error GoTo ErrorHandler

        ' Save Model
        ' Saves over the file name the model currently has.
1:      AxisModel.SaveToFile(AxisModel.FileName, ELongBoolean.lbTrue)

2:      Exit Sub

        'ErrorHandler
ErrorHandler:
        If abbrechen = True Then
            Call DoInErrorHandler()
        Else
            MsgBox("Error: " & Err.Number & ControlChars.CrLf &
                       "Description: " & Err.Description & ControlChars.CrLf &
                       "Error Line: " & Err.Erl & ControlChars.CrLf &
                        Err.Source & ControlChars.CrLf & ControlChars.CrLf &
             System.Reflection.MethodBase.GetCurrentMethod().Name)
        End If

        fAxApp.Visible = True
        ClosedbyCode = False
        Me.Close()

    End Sub
    ''' <summary>
    ''' All three selection buttons call the same selectInputElements. They differ only in the
    ''' error_information text and in how their error handlers report.
    ''' </summary>
    Private Sub BtnSelectionVB_Click(sender As Object, e As EventArgs) Handles btnSelectionVB.Click
        On Error GoTo ErrorHandler
        ' Define the error message
        error_information = "Error in selecting walls (Sub BtnSelectionVB_Click). "
        selectInputElements()
        Exit Sub

        'ErrorHandler
ErrorHandler:
        If abbrechen = True Then
            ' In this handler the trace line and DoInErrorHandler run in both branches. Unlike the
            ' slab and wall handlers, the message does not include error_information.
            Trace.WriteLine("In Subroutine: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
            Call DoInErrorHandler()
        Else
            MsgBox("Error: " & Err.Number & ControlChars.CrLf &
                       "Description: " & Err.Description & ControlChars.CrLf &
                       "Error Line: " & Err.Erl & ControlChars.CrLf &
                        Err.Source & ControlChars.CrLf & ControlChars.CrLf &
             System.Reflection.MethodBase.GetCurrentMethod().Name & ControlChars.CrLf)
            Trace.WriteLine("In Subroutine: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
            Call DoInErrorHandler()
        End If

        fAxApp.Visible = True
        ClosedbyCode = False
        Me.Close()

    End Sub
    ''' <summary>
    ''' If the user did not press STOP, the error message shows error_information, which is set just
    ''' above. The form is closed afterwards in either case.
    ''' </summary>
    Private Sub BtnSelectionSlabs_Click(sender As Object, e As EventArgs) Handles BtnSelectionSlabs.Click
        On Error GoTo ErrorHandler
        ' Define the error message
        error_information = "Error in selecting slabs (Sub BtnSelectionSlabs_Click). "

        selectInputElements()
        Exit Sub

        'ErrorHandler
ErrorHandler:
        If abbrechen = True Then
            Call DoInErrorHandler()
        Else
            MsgBox("Error: " & Err.Number & ControlChars.CrLf &
                       "Description: " & Err.Description & ControlChars.CrLf &
                       "Error Line: " & Err.Erl & ControlChars.CrLf &
                        Err.Source & ControlChars.CrLf & ControlChars.CrLf &
             System.Reflection.MethodBase.GetCurrentMethod().Name & ControlChars.CrLf &
             error_information)
        End If

        fAxApp.Visible = True
        ClosedbyCode = False
        Me.Close()
    End Sub
    ''' <summary>
    ''' Same flow as BtnSelectionSlabs_Click, with a wall-specific error_information text.
    ''' </summary>
    Private Sub BtnSelectionWalls_Click(sender As Object, e As EventArgs) Handles BtnSelectionWalls.Click
        On Error GoTo ErrorHandler
        ' Define the error message
        error_information = "Error in selecting walls (Sub BtnSelectionWalls_Click). "

        selectInputElements()

        Exit Sub

        'ErrorHandler
ErrorHandler:
        If abbrechen = True Then
            Call DoInErrorHandler()
        Else
            MsgBox("Error: " & Err.Number & ControlChars.CrLf &
                       "Description: " & Err.Description & ControlChars.CrLf &
                       "Error Line: " & Err.Erl & ControlChars.CrLf &
                        Err.Source & ControlChars.CrLf & ControlChars.CrLf &
             System.Reflection.MethodBase.GetCurrentMethod().Name & ControlChars.CrLf &
             error_information)
        End If

        fAxApp.Visible = True
        ClosedbyCode = False
        Me.Close()
    End Sub
    ''' <summary>
    ''' Sets the shared abbrechen flag that the error handlers in this file test to skip their
    ''' message boxes. Nothing in this file clears it again.
    ''' </summary>
    Private Sub BtnSTOP_Click(sender As Object, e As EventArgs) Handles BtnSTOP.Click
        abbrechen = True     ' Event aus
    End Sub
    ''' <summary>
    ''' The block runs only when the user did not confirm (UserResult is not eurOk) and the close
    ''' did not come from code (ClosedbyCode False). Otherwise the form closes without saving tab
    ''' state or releasing references.
    ''' </summary>
    Private Sub sectionsegment_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If UserResult <> eUserResult.eurOk And ClosedbyCode = False Then

            ' TypeforRENVEFEN stores "Wall" or "Slab". SEGorVB is written only for walls: 0 for
            ' section segments, 1 for virtual beams. For slabs it keeps its previous value.
            If TabControlWallSlab.SelectedTab Is TabPageWalls Then
                My.Settings.TypeforRENVEFEN = "Wall"
                If TabControlVBorSEG.SelectedTab Is TabPageSectionSegments Then
                    My.Settings.SEGorVB = 0
                Else
                    My.Settings.SEGorVB = 1
                End If
            Else
                My.Settings.TypeforRENVEFEN = "Slab"
            End If
            My.Settings.Save()
            ' fAxApp is made visible before its reference is dropped below.
            fAxApp.Visible = ELongBoolean.lbTrue


            Debug.Print("sectionsegment_formclosing inside if")

            ' The shared AxisVM references are set to Nothing here, so any handler that uses them
            ' must not run after this point.
            AxisCrossSections = Nothing
            AxisLines = Nothing
            AxisNodes = Nothing
            AxisSurfaces = Nothing
            AxisSections = Nothing
            AxisDomains = Nothing
            AxisModel = Nothing
            bw = Nothing
            fAxApp = Nothing
            Debug.Print("AxisVM Is nothing")

            UserResult = eUserResult.eurCancel
        End If
    End Sub
    ''' <summary>
    ''' Both tab handlers write the same setting, nActivatedTabWallSlab, so it holds the index of
    ''' whichever tab control changed last.
    ''' </summary>
    Private Sub TabControlVBorSEG_TabChange(sender As Object, e As EventArgs) Handles TabControlVBorSEG.SelectedIndexChanged

        Dim selected As Integer = TabControlVBorSEG.SelectedIndex
        My.Settings.nActivatedTabWallSlab = selected
        My.Settings.Save()
    End Sub
    Private Sub TabControlWallSlab_TabChange(sender As Object, e As EventArgs) Handles TabControlWallSlab.SelectedIndexChanged

        Dim selected As Integer = TabControlWallSlab.SelectedIndex
        My.Settings.nActivatedTabWallSlab = selected
        My.Settings.Save()
    End Sub
    Private Sub ComboBoxVB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxVB.SelectedIndexChanged
        My.Settings.ComboBoxVB = ComboBoxVB.SelectedIndex
        My.Settings.Save()
    End Sub
    Private Sub CbxSegWalls_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbxSegWalls.SelectedIndexChanged
        'Setting the SelectedIndex value for the SectionSegmentGroup ComboBox
        My.Settings.CbxSegWalls = CbxSegWalls.SelectedIndex
        My.Settings.Save()
    End Sub
    Private Sub CbxDeleteAllSEG_CheckedChanged(sender As Object, e As EventArgs) Handles CbxDeleteAllSEG.CheckedChanged
        ' Setting yes / no checkbox for deleting all previously defined section segments
        My.Settings.CbxDeleteAllSEG = CbxDeleteAllSEG.Checked
        My.Settings.Save()
    End Sub
    Private Sub RDB_Slabs_selection1_CheckedChanged(sender As Object, e As EventArgs) Handles RDB_VB_setVBseparately.CheckedChanged
        My.Settings.RDB_Slabs_selection1 = RDB_Slabs_selection1.Checked
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Both radio buttons share this handler. It stores 0 for overwrite and 1 for duplicate, and
    ''' skips saving while the form is hidden, for the same reason given in tbxPrefix_TextChanged.
    ''' </summary>
    Private Sub RDB_overwriteVB_CheckedChanged(sender As Object, e As EventArgs) Handles RDB_overwriteVB.CheckedChanged, RDB_duplicateVB.CheckedChanged
        If Not Visible Then Return
        ' Setting radio button's (0 or 1) value for overwriting or duplicating Virtual Beams
        If RDB_overwriteVB.Checked = True Then
            My.Settings.RDB_overwriteorduplicate = 0
        Else
            My.Settings.RDB_overwriteorduplicate = 1
        End If
        My.Settings.Save()
    End Sub
    Private Sub RDB_VB_selection2_CheckedChanged(sender As Object, e As EventArgs) Handles RDB_VB_selection2.CheckedChanged
        My.Settings.RDB_VB_selection2 = RDB_VB_selection2.Checked
        My.Settings.Save()
    End Sub
    Private Sub CheckBoxInnerDomains_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxInnerDomains.CheckedChanged
        If Not Visible Then Return
        My.Settings.CheckBoxInnerDomains = CheckBoxInnerDomains.Checked
        My.Settings.Save()
    End Sub
    Private Sub CbxDeleteAllVB_CheckedChanged(sender As Object, e As EventArgs) Handles CbxDeleteAllVB.CheckedChanged
        My.Settings.CbxDeleteAllVB = CbxDeleteAllVB.Checked
        My.Settings.Save()
    End Sub
    Private Sub RDB_SEGWalls_selection2_CheckedChanged(sender As Object, e As EventArgs) Handles RDB_SEGWalls_selection2.CheckedChanged
        My.Settings.RDB_SEGWalls_selection2 = RDB_SEGWalls_selection2.Checked
        My.Settings.Save()
    End Sub
    Private Sub rbnLocationLowest_CheckedChanged(sender As Object, e As EventArgs) Handles rbnLocationLowest.CheckedChanged
        My.Settings.rbnLocationLowest = rbnLocationLowest.Checked
        My.Settings.Save()
    End Sub
    Private Sub rbnLocationWidth_CheckedChanged(sender As Object, e As EventArgs) Handles rbnLocationWidth.CheckedChanged
        My.Settings.rbnLocationWidth = rbnLocationWidth.Checked
        My.Settings.Save()
    End Sub
    Private Sub rbnTypeHorizontal_CheckedChanged(sender As Object, e As EventArgs) Handles rbnTypeHorizontal.CheckedChanged
        My.Settings.rbnTypeHorizontal = rbnTypeHorizontal.Checked
        My.Settings.Save()
    End Sub
    Private Sub rbnTypeParallel_CheckedChanged(sender As Object, e As EventArgs) Handles rbnTypeParallel.CheckedChanged
        My.Settings.rbnTypeParallel = rbnTypeParallel.Checked
        My.Settings.Save()
    End Sub
    Private Sub rbtName_CheckedChanged(sender As Object, e As EventArgs) Handles rbtName.CheckedChanged
        My.Settings.rbtName = rbtName.Checked
        My.Settings.Save()
    End Sub
    Private Sub rbtID_CheckedChanged(sender As Object, e As EventArgs) Handles rbtID.CheckedChanged
        My.Settings.rbtID = rbtID.Checked
        My.Settings.Save()
    End Sub
    Private Sub rbAnzahl_CheckedChanged(sender As Object, e As EventArgs) Handles rbAnzahl.CheckedChanged
        My.Settings.rbAnzahl = rbAnzahl.Checked
        My.Settings.Save()
    End Sub
    Private Sub rbCM_CheckedChanged(sender As Object, e As EventArgs) Handles rbCM.CheckedChanged
        My.Settings.rbCM = rbCM.Checked
        My.Settings.Save()
    End Sub
    Private Sub rbnCMeters_CheckedChanged(sender As Object, e As EventArgs) Handles rbnCMeters.CheckedChanged
        My.Settings.rbnCMeters = rbnCMeters.Checked
        My.Settings.Save()
    End Sub
    Private Sub rbnPercentage_CheckedChanged(sender As Object, e As EventArgs) Handles rbnPercentage.CheckedChanged
        My.Settings.rbnPercentage = rbnPercentage.Checked
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Invalid input is replaced by the saved value. Assigning Text raises TextChanged again, which
    ''' then validates and re-saves that value. The comparison with 0 converts the text to a number,
    ''' so "-2" and "0" are rejected and "0.5" is stored.
    ''' </summary>
    Private Sub tbxPosition_TextChanged(sender As Object, e As EventArgs) Handles tbxPosition.TextChanged
        If Not Visible Then Return
        'validate value (number, strictly positive)
        If Not IsNumeric(tbxPosition.Text) Then
            MsgBox("Entered value is not numeric. Please enter a numeric value.")
            tbxPosition.Text = My.Settings.tbxPosition
            Exit Sub
        ElseIf tbxPosition.Text = "" Then
            MsgBox("No value given. Please enter a value.")
            tbxPosition.Text = My.Settings.tbxPosition
        ElseIf tbxPosition.Text <= 0 Then
            MsgBox("Value non admissible. Please enter a strictly positive value.")
            tbxPosition.Text = My.Settings.tbxPosition
        Else
            My.Settings.tbxPosition = tbxPosition.Text
            My.Settings.Save()
        End If
    End Sub
    Private Sub tbxPrefix_TextChanged(sender As Object, e As EventArgs) Handles tbxPrefix.TextChanged
        ' Saves only while the form is shown: the defaults that the designer and SetLanguage write would replace the saved option.
        If Not Visible Then Return
        My.Settings.tbxPrefix = tbxPrefix.Text
        My.Settings.Save()
    End Sub
    Private Sub tbRasterAbstand_TextChanged(sender As Object, e As EventArgs) Handles tbRasterAbstand.TextChanged
        If Not Visible Then Return
        'validate value (positive, integer)
        Dim parsedValue As Integer


        ' The text is converted to Double and back to a string before Integer.TryParse, so "3.0"
        ' becomes "3" and is accepted, while "2.5" stays "2.5" and fails. A value too large for an
        ' Integer, such as "1e10", also fails the parse and is rejected.
        If Not IsNumeric(tbRasterAbstand.Text) OrElse Not Integer.TryParse(CStr(CDbl(tbRasterAbstand.Text)), parsedValue) Then
            MsgBox("Entered value is not an integer. Please enter an integer.")
            tbRasterAbstand.Text = My.Settings.tbRasterAbstand
            Exit Sub
        ElseIf tbRasterAbstand.Text = "" Then
            MsgBox("No value given. Please enter a value.")
            tbRasterAbstand.Text = My.Settings.tbRasterAbstand
        ElseIf tbRasterAbstand.Text <= 0 Then
            MsgBox("Value non admissible. Please enter a strictly positive value.")
            tbRasterAbstand.Text = My.Settings.tbRasterAbstand
        Else
            My.Settings.tbRasterAbstand = tbRasterAbstand.Text
            My.Settings.Save()
        End If
    End Sub
    ''' <summary>
    ''' For each selected slab, takes the Z of the start node of the contour line at index 1 of
    ''' ContourLines. From the active window's visible sections it keeps those whose point P lies at
    ''' that height, then makes only those visible. Finally it deselects the slabs.
    ''' </summary>
    Private Sub BtnShowOnlyVisible_Click(sender As Object, e As EventArgs) Handles BtnShowOnlyVisible.Click
        '1 Get selected slabs
        Dim selectedSlabIDs As Array = Nothing
        AxisDomains.GetSelectedSlabIds(selectedSlabIDs)
        Dim activeWindowIndex = AxisWindows.ActiveWindowIndex()
        ' Tolerance on the height match: with a slab at Z 3.000, a section with P.Z 3.004
        ' (difference 0.004) is kept and one at 3.02 is dropped.
        Dim eps = 10 ^ -2

        Dim section As RSection = New RSection
        Dim domain As AxisVMDomain
        Dim contourarray As Array = Nothing
        Dim line As AxisVMLine
        Dim node As RNode = New RNode
        Dim zi As Double
        Dim vvisiblesectionIDs() As Integer = Nothing
        If selectedSlabIDs IsNot Nothing Then
            For index = LBound(selectedSlabIDs) To UBound(selectedSlabIDs)
                domain = AxisDomains.Item(selectedSlabIDs(index))
                contourarray = domain.ContourLines
                line = AxisLines.Item(contourarray(1))
                AxisNodes.GetNode(line.StartNode, node)
                zi = node.Z

                Dim vnumberofvisibleSections As Integer
                Dim visiblesectionIDs As Array = Nothing

                ' The visible list is re-read for every slab. It does not change inside the loop,
                ' so each slab is tested against the same set of sections.
                vnumberofvisibleSections = AxisWindows.GetVisibleSectionIDs(activeWindowIndex, visiblesectionIDs)
                For i = 1 To vnumberofvisibleSections
                    ' The index is offset by LBound, so the loop reads the first
                    ' vnumberofvisibleSections entries whatever lower bound the returned array
                    ' has.
                    Dim sectionID As Integer = visiblesectionIDs(LBound(visiblesectionIDs) + i - 1)

                    AxisSections.GetItem(sectionID, section)

                    If Abs(section.P.Z - zi) < eps Then
                        ' The result array grows by one slot per match. A section that matches
                        ' more than one slab's height is added once per slab. If nothing matches,
                        ' the array stays Nothing and is passed as such to SetVisibleSectionIDs.
                        If vvisiblesectionIDs Is Nothing Then
                            ReDim vvisiblesectionIDs(0)
                            vvisiblesectionIDs(0) = sectionID
                        Else
                            ReDim Preserve vvisiblesectionIDs(vvisiblesectionIDs.Length)
                            vvisiblesectionIDs(vvisiblesectionIDs.Length - 1) = sectionID
                        End If

                    End If
                Next
            Next

        Else
            ' With no slab selected, a localized message is shown and the method returns without
            ' changing visibility.
            msg = My.Resources.ResourceManager.GetString("noSlabSelected" & ResourceEnding)
            MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
            MsbStyle = vbYesNo + vbQuestion + vbSystemModal
            answer = MsgBox(msg, MsbStyle, MsbTitle)
            Exit Sub
        End If

        'update model before refresh
        AxisModel.BeginUpdate()
        Call AxisWindows.SetVisibleSectionIDs(activeWindowIndex, vvisiblesectionIDs)
        AxisModel.EndUpdate()

        '2 Force refresh:
        AxisModel.Refresh()
        ' After Refresh, the list just set is read back and written again to the same window
        ' before the slabs are deselected.
        Dim visiblesectionIDs2 As Array = Nothing
        AxisWindows.GetVisibleSectionIDs(activeWindowIndex, visiblesectionIDs2)
        AxisWindows.SetVisibleSectionIDs(activeWindowIndex, visiblesectionIDs2)
        '3 deselect slabs
        AxisDomains.SelectAllSlabs(ELongBoolean.lbFalse)
        AxisModel.Refresh()
        AxisModel.BeginUpdate()
        AxisModel.EndUpdate()
    End Sub
    ''' <summary>
    ''' Checks only that each of the three boxes holds a number, with no check for sign. Resetting a
    ''' box to its saved value raises that box's TextChanged handler, which then applies its own
    ''' stricter checks.
    ''' </summary>
    Public Sub checkEnteredValues()

        'check the text boxes hold a valid value type: try converting the string to the specified value type.
        'if the conversion is NOT successful, then set the property to the underlying default value (personalised default from .settings file)

        'validate value (numeric, not empty)
        If Not IsNumeric(TbxOffset.Text) Then
            MsgBox("Entered value is not numeric. Please enter a numeric value.")
            TbxOffset.Text = My.Settings.TbxOffset
        ElseIf TbxOffset.Text = "" Then
            MsgBox("No value given. Please enter a value.")
            TbxOffset.Text = My.Settings.TbxOffset
        End If

        'validate value (numeric, not empty)
        If Not IsNumeric(tbxPosition.Text) Then
            MsgBox("Entered value is not numeric. Please enter a numeric value.")
            tbxPosition.Text = My.Settings.tbxPosition
        ElseIf tbxPosition.Text = "" Then
            MsgBox("No value given. Please enter a value.")
            tbxPosition.Text = My.Settings.tbxPosition
        End If

        'validate value (numeric, not empty)
        If Not IsNumeric(tbRasterAbstand.Text) Then
            MsgBox("Entered value is not numeric. Please enter a numeric value.")
            tbRasterAbstand.Text = My.Settings.tbRasterAbstand
        ElseIf tbRasterAbstand.Text = "" Then
            MsgBox("No value given. Please enter a value.")
            tbRasterAbstand.Text = My.Settings.tbRasterAbstand
        End If

    End Sub
    ''' <summary>
    ''' Same checks as tbxPosition, but this handler has no Visible guard and never writes
    ''' My.Settings.TbxOffset. A valid entry therefore stays only in the text box.
    ''' </summary>
    Private Sub TbxOffset_TextChanged(sender As Object, e As EventArgs) Handles TbxOffset.TextChanged
        'validate value (number, strictly positive)
        If Not IsNumeric(TbxOffset.Text) Then
            MsgBox("Entered value is not numeric. Please enter a numeric value.")
            TbxOffset.Text = My.Settings.TbxOffset
            Exit Sub
        ElseIf TbxOffset.Text = "" Then
            MsgBox("No value given. Please enter a value.")
            TbxOffset.Text = My.Settings.TbxOffset
        ElseIf TbxOffset.Text <= 0 Then
            MsgBox("Value non admissible. Please enter a strictly positive value.")
            TbxOffset.Text = My.Settings.TbxOffset
        End If

    End Sub
    ''' <summary>
    ''' Opens the shared info dialog with the localized title, this assembly's version, the release
    ''' notes resource, the AxisVM executable path and the DemoVersion value.
    ''' </summary>
    Private Sub btnInfo_Click(sender As Object, e As EventArgs) Handles btnInfo.Click
        AppInfo.ShowInfo(Me,
                             My.Resources.ResourceManager.GetString("title" & ResourceEnding),
                             System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString(),
                             My.Resources.ReleaseNotes,
                             fAxApp.FullExePath,
                             DemoVersion)
    End Sub

End Class
