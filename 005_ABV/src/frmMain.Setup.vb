' Sets up the main form of an add-in that drives an AxisVM instance. Setup starts or reuses the
' AxisVM application and waits for it to load. It then reads the user's display units into the
' shared Units values, which ChangeAllnud uses to scale the numeric inputs. Next it sets the
' language, checks the licence, may close for a demo or an update, and finally makes AxisVM
' visible and loads saved settings. fillAdmissibleReinfParams later turns grid rows back into
' base-unit values with the same multipliers, and closing the form saves and releases only when
' UserResult is OK.
Imports AxisVM
Imports Welravik.Apps.Core
Imports System.Text.RegularExpressions

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns fixed base-unit limits into display-unit limits by dividing by the unit multiplier, so
    ''' it must run after Setup has filled Units. With a rebar diameter multiplier of 0.001, the
    ''' diameter fields get a range of 6 to 30, a value of 30 and a step of 2.
    ''' </summary>
    Sub ChangeAllnud()

        ' Liste wird bei jedem Einstellen mit Unit auf Null gesetzt
        ' deshalb hier nicht in den Optionen kontrollierten Fenstern setzen

        ' Diameter und Cover
        ' ************************
        Dim myDiaList As New List(Of NumericUpDown)

        myDiaList.Add(nudDAll)
        myDiaList.Add(nudDBottomReinf)
        myDiaList.Add(nudDTopReinf)
        myDiaList.Add(nudDxBottom)
        myDiaList.Add(nudDxDirection)
        myDiaList.Add(nudDxTop)
        myDiaList.Add(nudDyBottom)
        myDiaList.Add(nudDyDirection)
        myDiaList.Add(nudDyTop)
        myDiaList.Add(nudDAll)

        For Each UDown As NumericUpDown In myDiaList
            Try
                ' Maximum is set before Minimum and Value, so the new value always falls inside
                ' the range. A failure on one control is swallowed so the remaining controls are
                ' still set.
                UDown.Maximum = 0.03 / Units.RebarDiaMultiplier
                UDown.Minimum = 0.006 / Units.RebarDiaMultiplier
                UDown.Value = 0.03 / Units.RebarDiaMultiplier
                UDown.DecimalPlaces = Units.RebarDiaDec
                UDown.Increment = 0.002 / Units.RebarDiaMultiplier
            Catch ex As Exception

            End Try
        Next

        myDiaList.Clear()


        ' Spacing
        ' ********************************************
        Dim myDistanceList As New List(Of NumericUpDown)

        myDistanceList.Add(nudSAll)
        myDistanceList.Add(nudSBottomReinf)
        myDistanceList.Add(nudSTopReinf)
        myDistanceList.Add(nudSxBottom)
        myDistanceList.Add(nudSxDirection)
        myDistanceList.Add(nudSxTop)
        myDistanceList.Add(nudSyBottom)
        myDistanceList.Add(nudSyDirection)
        myDistanceList.Add(nudSyTop)

        ' No Value is set here. NumericUpDown clamps the current value into the new range instead.
        ' With a multiplier of 0.01, the range becomes 5 to 50 with a step of 2.5.
        For Each UDown As NumericUpDown In myDistanceList
            Try
                UDown.DecimalPlaces = Units.RebarDistanceDec
                UDown.Increment = 0.025 / Units.RebarDistanceMultiplier
                UDown.Minimum = 0.05 / Units.RebarDistanceMultiplier
                UDown.Maximum = 0.5 / Units.RebarDistanceMultiplier
            Catch ex As Exception

            End Try
        Next

        Try
            ' The cover is reset to zero on every call, and its upper limit is one base unit of
            ' thickness in display units.
            NudCover.DecimalPlaces = Units.PropThicknessDec
            NudCover.Minimum = 0.0
            NudCover.Value = NudCover.Minimum
            NudCover.Maximum = 1.0 / Units.PropThicknessMultiplier
        Catch ex As Exception

        End Try

    End Sub

    Sub Setup()

        ' A pending reset request restores the default settings once; the flag is then cleared so
        ' the next start keeps the user's values.
        If My.Settings.ResetSettings = True Then
            My.Settings.Reset()
        End If

        My.Settings.ResetSettings = False

        ' An existing application object is reused, so Setup does not start a second AxisVM
        ' instance.
        If AxApp Is Nothing Then
            AxApp = New AxisVM.AxisVMApplication
        End If

        ' Spins without pausing until AxisVM reports it has loaded, so no model or settings access
        ' below runs early.
        Do Until AxApp.Loaded
        Loop

        ' Runs before every AxisSettings and AxisModel access below.
        InitiateAxisVMVariables()

        AxApp.MainFormTab = EMainFormTab.mftRCDesign

        ' Einheiten-Variable setzen
        Dim paramNames As Array
        ' Each query below overwrites paramNames and UnitParam. UsedID indexes the unit name the
        ' user chose, and ConversionBaseID indexes the base unit, in paramNames.
        Dim UnitParam As AxisVM.RUnitParameters

        ' Einheit ReinfArea
        AxSettings.GetUnitParams_RC_design(ERCDesignUnitType.rcdut_ReinfArea, ELongBoolean.lbFalse, ELongBoolean.lbFalse, paramNames, UnitParam)
        Units.ReinfAreaMultiplier = UnitParam.Multiplier
        Units.ReinfAreaUnit = paramNames(UnitParam.UsedID)
        Units.ReinfAreaDec = UnitParam.DecimalPlaces

        Debug.Print("Units for ReinfArea")
        Debug.Print("Base Unit = " & paramNames(UnitParam.ConversionBaseID))
        Debug.Print("User Unit = " & paramNames(UnitParam.UsedID))
        Debug.Print("Multiplier = " & Units.ReinfAreaMultiplier)

        ' Einheit RebarDia
        AxSettings.GetUnitParams_RC_design(ERCDesignUnitType.rcdut_RebarDia, ELongBoolean.lbFalse, ELongBoolean.lbFalse, paramNames, UnitParam)
        Units.RebarDiaMultiplier = UnitParam.Multiplier
        Units.RebarDiaUnit = paramNames(UnitParam.UsedID)
        Units.RebarDiaDec = UnitParam.DecimalPlaces

        Debug.Print("Units for RebarDia")
        Debug.Print("Base Unit = " & paramNames(UnitParam.ConversionBaseID))
        Debug.Print("User Unit = " & paramNames(UnitParam.UsedID))
        Debug.Print("Multiplier = " & UnitParam.Multiplier)

        ' Einheit RebarDistance
        AxSettings.GetUnitParams_RC_design(ERCDesignUnitType.rcdut_RebarDistance, ELongBoolean.lbFalse, ELongBoolean.lbFalse, paramNames, UnitParam)
        Units.RebarDistanceMultiplier = UnitParam.Multiplier
        Units.RebarDistanceUnit = paramNames(UnitParam.UsedID)
        Units.RebarDistanceDec = UnitParam.DecimalPlaces

        Debug.Print("Units for RebarDistance")
        Debug.Print("Base Unit = " & paramNames(UnitParam.ConversionBaseID))
        Debug.Print("User Unit = " & paramNames(UnitParam.UsedID))
        Debug.Print("Multiplier = " & UnitParam.Multiplier)

        ' Einheit GeoDistance
        AxSettings.GetUnitParams_Geometry(EGeometryUnitType.gut_Geom_Distance, ELongBoolean.lbFalse, ELongBoolean.lbFalse, paramNames, UnitParam)
        Units.GeoDistanceMultiplier = UnitParam.Multiplier
        Units.GeoDistanceUnit = paramNames(UnitParam.UsedID)
        Units.GeoDistanceDec = UnitParam.DecimalPlaces

        Debug.Print("Units for GeoDistance")
        Debug.Print("Base Unit = " & paramNames(UnitParam.ConversionBaseID))
        Debug.Print("User Unit = " & paramNames(UnitParam.UsedID))
        Debug.Print("Multiplier = " & UnitParam.Multiplier)

        ' Einheit PropThickness
        AxSettings.GetUnitParams_Properties(EPropertiesUnitType.put_Thickness, ELongBoolean.lbFalse, ELongBoolean.lbFalse, paramNames, UnitParam)
        Units.PropThicknessMultiplier = UnitParam.Multiplier
        Units.PropThicknessUnit = paramNames(UnitParam.UsedID)
        Units.PropThicknessDec = UnitParam.DecimalPlaces

        Debug.Print("Units for PropThickness")
        Debug.Print("Base Unit = " & paramNames(UnitParam.ConversionBaseID))
        Debug.Print("User Unit = " & paramNames(UnitParam.UsedID))
        Debug.Print("Multiplier = " & UnitParam.Multiplier)

        ' Einheit PropVolume
        AxSettings.GetUnitParams_Properties(EPropertiesUnitType.put_Volume, ELongBoolean.lbFalse, ELongBoolean.lbFalse, paramNames, UnitParam)
        Units.PropVolumeMultiplier = UnitParam.Multiplier
        Units.PropVolumeUnit = paramNames(UnitParam.UsedID)
        Units.PropVolumeDec = UnitParam.DecimalPlaces

        ' Einheit PropMass
        AxSettings.GetUnitParams_Properties(EPropertiesUnitType.put_Mass, ELongBoolean.lbFalse, ELongBoolean.lbFalse, paramNames, UnitParam)
        Units.PropMassMultiplier = UnitParam.Multiplier
        Units.PropMassUnit = paramNames(UnitParam.UsedID)
        Units.PropMassDec = UnitParam.DecimalPlaces

        ' Must follow the unit queries, because the control limits are divided by these
        ' multipliers.
        ChangeAllnud()

        Try
            ' Any language other than the four checked falls back to English. testLizenz shares
            ' this Try, so an exception in either is only shown as a message and setup continues.
            If AxModel.Settings.ProgramLanguage = ELanguage.lngGerman Then
                ChangeLanguage("DE")
            ElseIf AxModel.Settings.ProgramLanguage = ELanguage.lngFrench Then
                ChangeLanguage("FR")
            ElseIf AxModel.Settings.ProgramLanguage = ELanguage.lngItalian Then
                ChangeLanguage("IT")
            ElseIf AxModel.Settings.ProgramLanguage = ELanguage.lngCzech Then
                ChangeLanguage("CZ")
            Else
                ChangeLanguage("EN")
            End If

            testLizenz()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' In demo mode the AxisVM references are released and the form closes before the update
        ' check and grid setup, so Setupdone stays unset.
        If DEMOVERSION Then
            ReleaseAxisVMVariables()
            Close()
            Exit Sub
        End If

        ' Neue Add-In-Versionen prüfen
        ' ****************************************

        Dim nummer As Integer = CInt(AxApp.Version.Substring(0, 2))

        Dim versionInfo As New VersionInfo(Version, Subversion, ReleaseNumber)
        Dim AddInInfo As New ModulInfo() With {.ModulName = "ABV",
            .InstallierteVersion = versionInfo}

        Dim startPath As String = System.IO.Path.GetDirectoryName(AxApp.FullExePath)

        ' The update check only runs when CheckOnStart allows it for the Plugins folder next to
        ' the AxisVM executable. The language code passed on keeps only letters and spaces.
        If WelravikUpdater.CheckOnStart(startPath + "\Plugins\") Then
            Dim myInfoList As New List(Of ModulInfo)(New ModulInfo() {AddInInfo})
            Dim ergebnis As EUpdaterResult = WelravikUpdater.RunUpdateCheck(myInfoList, nummer, Lizenznehmer, Dongle,
                                                                       startPath + "\Plugins\", True, Regex.Replace(Resourcelang, "[^a-zA-Z ]", ""))


            ' When an update was chosen, the form closes at once and the rest of the setup is
            ' skipped.
            If ergebnis = EUpdaterResult.urUpdate Then
                Close()
                Exit Sub
            End If
        End If

        ' Initialize DataGridView
        ' **********************************
        GridReinfParams.DefaultCellStyle.Font = New Font("Segoe UI", 9)

        ' The diameter, spacing and area columns hold integers, which fillAdmissibleReinfParams
        ' reads back with CDbl.
        ColumnDiameter.ValueType = GetType(Integer)
        ColumnSpacing.ValueType = GetType(Integer)
        clAs.ValueType = GetType(Integer)

        ' Editing Tolerance
        ' **********************************

        Tolerance = AxSettings.EditingTolerance

        ' AxisVM Window sichtbar schalten
        ' **********************************

        AxApp.Visible = ELongBoolean.lbTrue

        ' Load user settings from MySettingData
        LoadMySettingData()

        ' Setze Ausgabe dieser Form auf "Nichts"
        UserResult = EUserResult.eurNothing

        ' Set only when every step above ran without an early exit.
        Setupdone = True

    End Sub

    ''' <summary>
    ''' Applies the shared theme when the form loads, independently of Setup.
    ''' </summary>
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UIHelper.ApplyTheme(Me)
    End Sub

    Private Sub frmMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ' Settings are saved and the AxisVM references released only for an OK result. Setup
        ' starts UserResult at eurNothing, so other closes do neither.
        If UserResult = EUserResult.eurOK Then
            SaveSettings()
            ReleaseAxisVMVariables()
        End If

    End Sub

    ''' <summary>
    ''' Builds one entry per filled grid row and skips the empty new-row placeholder. Diameter and
    ''' spacing are multiplied back into base units, so 12 with a multiplier of 0.001 becomes 0.012.
    ''' Cells are located by column name, so renaming a column breaks this lookup. An empty cell
    ''' gives 0 through CDbl and False through CBool.
    ''' </summary>
    Public Function fillAdmissibleReinfParams() As List(Of AxisVMVariables.MyAdmissibleReinforcement)

        Dim AdReinfForUser As New List(Of AxisVMVariables.MyAdmissibleReinforcement)

        For Each row As DataGridViewRow In GridReinfParams.Rows
            If row.IsNewRow Then Continue For
            Dim AdReinf As New AxisVMVariables.MyAdmissibleReinforcement()
            AdReinf.Diameter = CDbl(row.Cells(GridReinfParams.Columns("ColumnDiameter").Index).Value) * Units.RebarDiaMultiplier
            AdReinf.Spacing = CDbl(row.Cells(GridReinfParams.Columns("ColumnSpacing").Index).Value) * Units.RebarDistanceMultiplier
            Dim XTop As Boolean = CBool(row.Cells(GridReinfParams.Columns("ColumnOptionXTop").Index).Value)
            Dim XBottom As Boolean = CBool(row.Cells(GridReinfParams.Columns("ColumnOptionXBottom").Index).Value)
            Dim YTop As Boolean = CBool(row.Cells(GridReinfParams.Columns("ColumnOptionYTop").Index).Value)
            Dim Ybottom As Boolean = CBool(row.Cells(GridReinfParams.Columns("ColumnOptionYBottom").Index).Value)
            AdReinf.Xbottom = XBottom
            AdReinf.Ybottom = Ybottom
            AdReinf.Xtop = XTop
            AdReinf.Ytop = YTop
            AdReinfForUser.Add(AdReinf)
        Next

        Return AdReinfForUser

    End Function

End Class
