' Hosts a dialog that rearranges the host AxisVM model's windows to show concrete reinforcement
' results side by side. ShowDialog must run first: it stores the application, model 1, its windows
' and the catalog, which every later handler reads. The Load handler sets the language, runs an
' update check and pre-selects the result-type radio button from the active window. Checking any
' radio button calls ChangeWindow. ChangeWindow splits or trims the windows, gives each window one
' reinforcement component and then aligns their views.
Imports AxisVM
Imports Welravik
Imports Welravik.Apps
Imports Welravik.Apps.Core
Imports Welravik.Apps.VALNEVO.Info

Public Class MainMsgBox
    ''' <summary>
    ''' Set only in ShowDialog; nothing else in the class reads it.
    ''' </summary>
    Private _fgRunFromDLL As Boolean = Nothing
    Private AxApp As AxisVM.AxisVMApplication = Nothing
    Private AxModels As AxisVM.AxisVMModels
    Private AxModel As AxisVM.AxisVMModel
    Private axWindows As AxisVM.AxisVMWindows
    Private axisCatalog As AxisVM.AxisVMCatalog
    ''' <summary>
    ''' Holds the language code last applied by ChangeLanguage. It starts as "EN" until the combo
    ''' box selection changes.
    ''' </summary>
    Private Resourcelang As String = "EN"
    Dim ExtDispParams As AxisVM.RExtendedDisplayParameters_V153
    Dim LoadCase As Integer
    Dim Sections As Array
    ''' <summary>
    ''' Becomes True only at the end of the Load handler. The checkbox handlers test it, so changes
    ''' made while the form is still being set up do not touch the model's windows.
    ''' </summary>
    Private AppIsLoaded As Boolean = False
    ''' <summary>
    ''' Runs after ShowDialog has set AxModel, axisCatalog and axWindows, which it reads. Setting
    ''' cbSprache.SelectedItem raises SelectedIndexChanged, so the captions are translated before
    ''' the form appears.
    ''' </summary>
    Private Sub MainMsgBox_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dummy.Dummyfunction()
        UIHelper.ApplyTheme(Me)
        If AxModel.Settings.ProgramLanguage = ELanguage.lngGerman Then
            cbSprache.SelectedItem = "DE"
        ElseIf AxModel.Settings.ProgramLanguage = ELanguage.lngFrench Then
            cbSprache.SelectedItem = "FR"
        ElseIf AxModel.Settings.ProgramLanguage = ELanguage.lngItalian Then
            cbSprache.SelectedItem = "IT"
        ElseIf AxModel.Settings.ProgramLanguage = ELanguage.lngHungarian Then
            cbSprache.SelectedItem = "HU"
        Else
            cbSprache.SelectedItem = "EN"
        End If
        '----------------------------------------------------------------------
        Dim version, ingversion As String
        Dim build As Integer
        Dim CyvoTroText As Array
        Dim err As Long
        '********** Check for Update **********
        err = axisCatalog.GetMaterialNames(CType(-84542731, ENationalDesignCode), CyvoTroText)
        If IsNumeric(CyvoTroText(1)) Then
            build = CInt(CyvoTroText(1))
            ingversion = CStr(CyvoTroText(2))
            ' Only the first two characters of the host version string are compared.
            version = AxApp.Version.Substring(0, 2)
            ' If ClosetoUpdate returns True, the form closes and ChangeWindow is never reached.
            If CyvoTroInfo.ClosetoUpdate(version, ingversion, build, AxApp.FullExePath, CStr(cbSprache.SelectedItem)) Then
                Me.Close()
            End If
        End If
        '********** Check for Update **********
        Dim ExtDispParams As AxisVM.RExtendedDisplayParameters_V153
        Dim OnlyExistingSectionsOnCurrentLoadCase As Integer
        Dim Sections As Array

        '161227 We don't use OnlyExistingSectionsOnCurrentLoadCase yet
        axWindows.GetRCDesignDisplayParameters_V153(axWindows.ActiveWindowIndex,
                                                 ExtDispParams,
                                                 OnlyExistingSectionsOnCurrentLoadCase,
                                                 Sections)
        ' Pre-selects the result-type radio button from the component the active window already
        ' shows. Checking it raises CheckedChanged, which calls ChangeWindow. If the component is
        ' none of the twelve listed, no result type is checked.
        If ExtDispParams.BasicDispParams.ResultComponent = EResultComponent.rc_arAsxt _
           Or ExtDispParams.BasicDispParams.ResultComponent = EResultComponent.rc_arAsxb _
               Or ExtDispParams.BasicDispParams.ResultComponent = EResultComponent.rc_arAsyt _
           Or ExtDispParams.BasicDispParams.ResultComponent = EResultComponent.rc_arAsyb Then

            rbActualReinf.Checked = True
        ElseIf ExtDispParams.BasicDispParams.ResultComponent = EResultComponent.rc_rAstx _
               Or ExtDispParams.BasicDispParams.ResultComponent = EResultComponent.rc_rAsbx _
               Or ExtDispParams.BasicDispParams.ResultComponent = EResultComponent.rc_rAsty _
               Or ExtDispParams.BasicDispParams.ResultComponent = EResultComponent.rc_rAsby Then

            rbReqReinf.Checked = True
        ElseIf ExtDispParams.BasicDispParams.ResultComponent = EResultComponent.rc_rdAsxt _
               Or ExtDispParams.BasicDispParams.ResultComponent = EResultComponent.rc_rdAsxb _
               Or ExtDispParams.BasicDispParams.ResultComponent = EResultComponent.rc_rdAsyt _
               Or ExtDispParams.BasicDispParams.ResultComponent = EResultComponent.rc_rdAsyb Then

            rbReinfDiff.Checked = True
        End If
        ' Set last, so the checkbox handlers ignore events raised during loading.
        AppIsLoaded = True
    End Sub
    Private Sub ChangeLanguage(lang As String)
        Resourcelang = lang
        ' Resource keys have the form Name_text_lang. For example, cbSprache = "DE" looks up
        ' "MainMsgBox_text_DE" for the title bar.
        Text = My.Resources.ResourceManager.GetString(Me.Name & "_text_" & lang)
        For Each CT As Control In Me.Controls
            ChangeControlLanguage(CT, lang)
        Next
    End Sub
    Private Sub ChangeControlLanguage(ctrl As Control, lang As String)
        ' The combo box, the info button and number fields keep their text. Because the method
        ' returns before recursing, their child controls are also left unchanged.
        If ctrl.GetType = GetType(NumericUpDown) Or ctrl.Name = "cbSprache" Or ctrl.Name = "btnInfo" Then Exit Sub
        ctrl.Text = My.Resources.ResourceManager.GetString(ctrl.Name & "_text_" & lang)

        For Each CT As Control In ctrl.Controls
            ChangeControlLanguage(CT, lang)
        Next
    End Sub
    ''' <summary>
    ''' Replaces Form.ShowDialog so the caller must hand over the host application. Model 1 and its
    ''' windows are cached before the form loads, because the Load handler depends on them.
    ''' </summary>
    Public Shadows Function ShowDialog(ByVal fgRunFromDLL As Boolean, ByVal iAxisVMApp As AxisVM.IAxisVMApplication) As DialogResult
        On Error GoTo err_

        _fgRunFromDLL = fgRunFromDLL

        AxApp = iAxisVMApp
        AxModels = AxApp.Models
        AxModel = AxModels.Item(1)
        axWindows = AxModel.Windows
        axisCatalog = AxApp.Catalog
        Return MyBase.ShowDialog()

' If any host call above fails, the error number, description and source are shown and the form is
' closed.
err_:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf _
                 & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf _
                & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        Me.Close()
    End Function
    ''' <summary>
    ''' Works in two steps. First it reads which arrangement radio button is checked; if none is, it
    ''' does nothing. Then it reads which result-type button is checked and picks that type's four
    ''' reinforcement components. The arrangement decides how many windows are kept or created and
    ''' which component each window shows.
    ''' </summary>
    Public Sub ChangeWindow()
        'Arrangement is choosen
        Dim ArrangementNumber As Integer
        If rbX.Checked Then
            ArrangementNumber = 1
        ElseIf rbY.Checked Then
            ArrangementNumber = 2
        ElseIf rbTop.Checked Then
            ArrangementNumber = 3
        ElseIf rbBottom.Checked Then
            ArrangementNumber = 4
        ElseIf rbAll.Checked Then
            ArrangementNumber = 5
        ElseIf rbReset.Checked Then
            ArrangementNumber = 0
        Else
            Exit Sub
        End If
        Dim L_Win As AxisVM.AxisVMWindow
        Dim r_win As AxisVM.AxisVMWindow
        Dim summary_win As AxisVM.AxisVMWindow
        Dim bottomHorizontal_win As AxisVM.AxisVMWindow

        'Component Names
        Dim section_T_comp As AxisVM.EResultComponent
        Dim section_B_comp As AxisVM.EResultComponent
        Dim section_R_comp As AxisVM.EResultComponent
        Dim section_L_comp As AxisVM.EResultComponent
        'ResultType is choosen
        If rbActualReinf.Checked Then
            section_T_comp = EResultComponent.rc_arAsxt
            section_B_comp = EResultComponent.rc_arAsxb
            section_R_comp = EResultComponent.rc_arAsyt
            section_L_comp = EResultComponent.rc_arAsyb
        ElseIf rbReqReinf.Checked Then
            section_T_comp = EResultComponent.rc_rAstx
            section_B_comp = EResultComponent.rc_rAsbx
            section_R_comp = EResultComponent.rc_rAsty
            section_L_comp = EResultComponent.rc_rAsby
        ElseIf rbReinfDiff.Checked Then
            section_T_comp = EResultComponent.rc_rdAsxt
            section_B_comp = EResultComponent.rc_rdAsxb
            section_R_comp = EResultComponent.rc_rdAsyt
            section_L_comp = EResultComponent.rc_rdAsyb
        End If
        ' Arrangements 1 to 4 use two windows side by side. With three windows open, window 3 is
        ' removed and windows 1 and 2 are reused if their heights are equal. With one window, it
        ' is split vertically in half.
        If ArrangementNumber = 1 Or ArrangementNumber = 2 Or ArrangementNumber = 3 Or ArrangementNumber = 4 Then
            Dim Create_LR As Boolean = False
            If axWindows.Count >= 2 Then
                ' Windows are removed from the highest index down, so windows 1 and 2 stay in
                ' place.
                While Not axWindows.Count = 2
                    axWindows.Remove(axWindows.Count)
                End While
                L_Win = axWindows.Item(1)
                r_win = axWindows.Item(2)
                If Not L_Win.Height = r_win.Height Then Create_LR = True
            Else
                Create_LR = True
            End If

            If Create_LR Then
                ' Two windows of unequal height are no pair: only window 1 is kept and split.
                While Not axWindows.Count = 1
                    axWindows.Remove(axWindows.Count)
                End While
                L_Win = axWindows.Item(1)
                Dim LR_Win_create_returns As Integer
                ' Splits window 1 vertically at 0.5, so the new window becomes item 2.
                LR_Win_create_returns = axWindows.Duplicate(1,
                              EWindowSplit.wsVertical,
                              0.5)
                'If the window can not be created then LR_Win_create_returns is 0
                If LR_Win_create_returns > 0 Then
                    r_win = axWindows.Item(2)
                End If
            End If
            Dim ExtDispParams As AxisVM.RExtendedDisplayParameters_V153
            Dim LoadCase As Integer
            Dim Sections As Array
            ' Root window's extended display parameters are set
            L_Win.GetRCDesignDisplayParameters_V153(ExtDispParams,
                                            LoadCase, Sections)
            ' The parameters read from window 1 are reused for every window. Only DisplayMode and
            ' ResultComponent change, so load case and section choices carry over.
            ExtDispParams.BasicDispParams.DisplayMode = EDisplayMode.dmConcreteDesign
            ' Component pairs for the left and right windows: 1 uses B and T, 2 uses L and R, 3
            ' uses T and R, 4 uses B and L.
            If ArrangementNumber = 1 Then
                ExtDispParams.BasicDispParams.ResultComponent = section_B_comp
                L_Win.SetRCDesignDisplayParameters_V153(ExtDispParams,
                                                  LoadCase, Sections)
                ExtDispParams.BasicDispParams.ResultComponent = section_T_comp
                r_win.SetRCDesignDisplayParameters_V153(ExtDispParams,
                                                  LoadCase, Sections)
            ElseIf ArrangementNumber = 2 Then
                ExtDispParams.BasicDispParams.ResultComponent = section_L_comp
                L_Win.SetRCDesignDisplayParameters_V153(ExtDispParams,
                                                  LoadCase, Sections)
                ExtDispParams.BasicDispParams.ResultComponent = section_R_comp
                r_win.SetRCDesignDisplayParameters_V153(ExtDispParams,
                                                  LoadCase, Sections)

            ElseIf ArrangementNumber = 3 Then

                ExtDispParams.BasicDispParams.ResultComponent = section_T_comp
                L_Win.SetRCDesignDisplayParameters_V153(ExtDispParams,
                                                  LoadCase, Sections)
                ExtDispParams.BasicDispParams.ResultComponent = section_R_comp
                r_win.SetRCDesignDisplayParameters_V153(ExtDispParams,
                                                  LoadCase, Sections)
            ElseIf ArrangementNumber = 4 Then

                ExtDispParams.BasicDispParams.ResultComponent = section_B_comp
                L_Win.SetRCDesignDisplayParameters_V153(ExtDispParams,
                                                  LoadCase, Sections)
                ExtDispParams.BasicDispParams.ResultComponent = section_L_comp
                r_win.SetRCDesignDisplayParameters_V153(ExtDispParams,
                                                  LoadCase, Sections)
            End If
        ElseIf ArrangementNumber = 5 Then
            Dim Windows_Create As Boolean = False
            If axWindows.Count >= 4 Then
                While Not axWindows.Count = 4
                    axWindows.Remove(axWindows.Count)
                End While
                'Create variables for easier handling
                L_Win = axWindows.Item(1)
                r_win = axWindows.Item(2)
                summary_win = axWindows.Item(3)
                bottomHorizontal_win = axWindows.Item(4)

            Else
                Windows_Create = True
                '                windows creation -  closes the not needed windows
                While Not axWindows.Count = 1
                    axWindows.Remove(axWindows.Count)
                End While
            End If

            If Windows_Create Then

                L_Win = axWindows.Item(1)
                Dim LR_Win_create_returns As Integer
                LR_Win_create_returns = axWindows.Duplicate(1,
                              EWindowSplit.wsVertical,
                              0.5)
                'If the window can not be created then LR_Win_create_returns is 0
                If LR_Win_create_returns > 0 Then
                    r_win = axWindows.Item(2)
                End If
                'The summary window is created on the Mainsection that id D(0)
                Dim LRB_Win_create_returns As Integer
                ' The order matters. Window 1 is split vertically (new window 2), then window 1
                ' horizontally (new window 3), then window 2 horizontally (new window 4), giving a
                ' two-by-two grid.
                LRB_Win_create_returns = axWindows.Duplicate(1,
                                  EWindowSplit.wsHorizontal,
                                  0.5)
                'If the window can not be created then LR_Win_create_returns is 0
                If LRB_Win_create_returns > 0 Then
                    summary_win = axWindows.Item(3)
                End If
                'The bottom horizontal window is created
                Dim bot_win_create_returns As Integer
                bot_win_create_returns = axWindows.Duplicate(2,
                                  EWindowSplit.wsHorizontal,
                                  0.5)
                'If the window can not be created then LR_Win_create_returns is 0
                If bot_win_create_returns > 0 Then
                    bottomHorizontal_win = axWindows.Item(4)
                End If
            End If

            Dim ExtDispParams As AxisVM.RExtendedDisplayParameters_V153
            Dim LoadCase As Integer
            Dim Sections As Array
            L_Win.GetRCDesignDisplayParameters_V153(ExtDispParams,
                                            LoadCase, Sections)
            ExtDispParams.BasicDispParams.DisplayMode = EDisplayMode.dmConcreteDesign
            'Argument values are set
            ExtDispParams.BasicDispParams.ResultComponent = section_T_comp
            L_Win.SetRCDesignDisplayParameters_V153(ExtDispParams,
                                              LoadCase, Sections)
            ExtDispParams.BasicDispParams.ResultComponent = section_R_comp
            r_win.SetRCDesignDisplayParameters_V153(ExtDispParams,
                                              LoadCase, Sections)
            ExtDispParams.BasicDispParams.ResultComponent = section_B_comp
            summary_win.SetRCDesignDisplayParameters_V153(ExtDispParams,
                                              LoadCase, Sections)
            ExtDispParams.BasicDispParams.ResultComponent = section_L_comp
            bottomHorizontal_win.SetRCDesignDisplayParameters_V153(ExtDispParams,
                                                             LoadCase, Sections)
        ElseIf ArrangementNumber = 0 Then
            While Not axWindows.Count = 1
                axWindows.Remove(axWindows.Count)
            End While
        End If

        'Funchtion is called that displays the different wall pouszbed symbols
        DisplayReinfDomain_Params()
        AxModel.FitInView()
        Dim L_Rectangle As RWorldRectangle
        ' The active window's world rectangle becomes the reference. Each window in turn is made
        ' active, given that rectangle and fitted, so all panes show the same region.
        CType(axWindows.ActiveWindow, AxisVM.AxisVMWindow).GetWorldRectangle(L_Rectangle)
        Dim jx As Integer
        For jx = 1 To axWindows.Count
            axWindows.ActiveWindowIndex = jx
            axWindows.Item(jx).SetWorldRectangle(L_Rectangle)
            AxModel.FitInView()
        Next

        AxModel.Refresh()
        ' Makes the host application visible after the rearrangement.
        AxApp.Visible = ELongBoolean.lbTrue
    End Sub

    ''' <summary>
    ''' CheckedChanged fires for the button that loses its check as well as the one that gains it.
    ''' Switching result type therefore runs ChangeWindow twice, and the same happens for the next
    ''' two handlers.
    ''' </summary>
    Private Sub rbReinfDiff_CheckedChanged(sender As Object, e As EventArgs) Handles rbReinfDiff.CheckedChanged
        ChangeWindow()

    End Sub

    Private Sub rbReqReinf_CheckedChanged(sender As Object, e As EventArgs) Handles rbReqReinf.CheckedChanged
        ChangeWindow()
    End Sub

    Private Sub rbActualReinf_CheckedChanged(sender As Object, e As EventArgs) Handles rbActualReinf.CheckedChanged
        ChangeWindow()

    End Sub


    ''' <summary>
    ''' Shared by all six arrangement buttons. Only the button that became checked triggers
    ''' ChangeWindow, so each switch rearranges the windows once. Any exception during the
    ''' rearrangement is swallowed.
    ''' </summary>
    Private Sub rbReset_CheckedChanged(sender As Object, e As EventArgs) Handles _
        rbX.CheckedChanged, rbY.CheckedChanged, rbTop.CheckedChanged, rbBottom.CheckedChanged, rbAll.CheckedChanged, rbReset.CheckedChanged
        Dim rb_actual As RadioButton
        rb_actual = sender
        Try
            If rb_actual.Checked Then
                ChangeWindow()
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Releases the cached host objects. It also sets the last-release flags to false, so the host
    ''' does not close or prompt to save when this form drops its references.
    ''' </summary>
    Private Sub MainMsgBox_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        axisCatalog = Nothing


        axWindows = Nothing
        AxModel = Nothing
        AxModels = Nothing

        AxApp.CloseOnLastReleased = ELongBoolean.lbFalse
        AxApp.AskCloseOnLastReleased = ELongBoolean.lbFalse
        AxApp.AskSaveOnLastReleased = ELongBoolean.lbFalse

        AxApp = Nothing
    End Sub

    ''' <summary>
    ''' Runs over windows 1 to Count. For each window it reads the current display options, sets the
    ''' ReinfDomain and ReinfParams symbol flags from the two checkboxes, and writes the options
    ''' back. Labels and switches are written back unchanged.
    ''' </summary>
    Public Sub DisplayReinfDomain_Params()
        Dim Window_Nr As Integer = axWindows.Count
        For i As Integer = 1 To Window_Nr
            Dim L_s As AxisVM.RShowSymbols
            Dim L_l As AxisVM.RShowLabels
            Dim L_sw As AxisVM.RShowSwitches
            axWindows.Item(i).GetDisplayOptions(L_s, L_l, L_sw)
            If CbxReinfDomains.Checked = True Then L_s.ShowGraphicSymbols.ReinfDomain = ELongBoolean.lbTrue
            If CbxReinfDomains.Checked = False Then L_s.ShowGraphicSymbols.ReinfDomain = ELongBoolean.lbFalse
            If CbxReinfParams.Checked = True Then L_s.ShowGraphicSymbols.ReinfParams = ELongBoolean.lbTrue
            If CbxReinfParams.Checked = False Then L_s.ShowGraphicSymbols.ReinfParams = ELongBoolean.lbFalse
            axWindows.Item(i).SetDisplayOptions(L_s, L_l, L_sw)
        Next
    End Sub

    Private Sub CbxReinfDomains_CheckedChanged(sender As Object, e As EventArgs) Handles CbxReinfDomains.CheckedChanged
        If AppIsLoaded Then DisplayReinfDomain_Params()
    End Sub

    Private Sub CbxReinfParams_CheckedChanged(sender As Object, e As EventArgs) Handles CbxReinfParams.CheckedChanged
        If AppIsLoaded Then DisplayReinfDomain_Params()
    End Sub

    ''' <summary>
    ''' Passes the host's executable path and this form as owner to the info dialog.
    ''' </summary>
    Private Sub ButtonInfo_Click(sender As Object, e As EventArgs) Handles btnInfo.Click
        CyvoTroInfo.ShowInfo(AxApp.FullExePath, Me)
    End Sub

    ''' <summary>
    ''' Also fires when the Load handler sets the selection, which is how the initial translation
    ''' happens.
    ''' </summary>
    Private Sub cbSprache_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbSprache.SelectedIndexChanged
        ChangeLanguage(CStr(cbSprache.SelectedItem))
    End Sub

    ''' <summary>
    ''' Opens the support link with the system's default handler.
    ''' </summary>
    Private Sub btnSupport_Click(sender As Object, e As EventArgs) Handles btnSupport.Click
        Process.Start(AppsResourceManager.GetSupportLink())
    End Sub

End Class
