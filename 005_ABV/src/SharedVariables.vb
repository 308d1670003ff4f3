''' <summary>
''' Holds process-wide state as public module fields that any code in the project reads and writes
''' directly, so values persist between calls until overwritten. This state covers the version
''' numbers, licensing values, grid information, base reinforcement, zone lists and constraints for
''' each direction and face, iteration settings and unit settings. DoInErrorHandler and BolAbbrechen
''' handle aborting a run. FileExists checks a path with Dir.
''' </summary>
Module SharedVariables
    Public Const Modul As String = "ABV"
    Public AxisVMVersion, Path As String
    ''' <summary>
    ''' Version, Subversion and ReleaseNumber are set once, when the module is first used, from the
    ''' major, minor and build parts of the running assembly's version.
    ''' </summary>
    Public Version As Integer = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Major
    Public Subversion As Integer = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Minor
    Public ReleaseNumber As Integer = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Build
    Public DEMOVERSION As Boolean = False
    Public UpdaterUsed As Boolean = False
    Public bolCoverfromSlab As Boolean = False
    Public bolRecheckPolygon As Boolean = False
    ''' <summary>
    ''' Used as a suffix on resource keys, so "str_ProzedurAbgebrochen_" &amp; "en" looks up
    ''' "str_ProzedurAbgebrochen_en"; a suffix with no matching resource gives no text.
    ''' </summary>
    Public Resourcelang As String = "en"
    Public Parameters As String

#Region "Lizensierung"
    Public Lizenznehmer As String
    Public Dongle As Integer
    Public KundenName As String
#End Region

#Region "Grid"
    Public SelectedNodeInfoList As Integer = 0
    Public GridInfo As List(Of List(Of GridItemInfo))
    Public DrawDimensions As Boolean = False
#End Region
#Region "ReinforcementConfiguration"
    ''' <summary>
    ''' Each direction and face pair (X or Y, top or bottom) has an area value, in the fields ending
    ''' in As, next to its AxisVM reinforcement record.
    ''' </summary>
    Public BaseReinfXtopAs, BaseReinfXbottomAs, BaseReinfYtopAs, BaseReinfYbottomAs As Double
    Public BaseReinfXtop, BaseReinfXbottom, BaseReinfYtop, BaseReinfYbottom As AxisVM.RActualReinforcement
    Public HasBaseReinforcement As Boolean = False
    Public ZonesXTop As List(Of ZoneInfo)
    Public ZonesXBottom As List(Of ZoneInfo)
    Public ZonesYTop As List(Of ZoneInfo)
    Public ZonesYBottom As List(Of ZoneInfo)
    Public GridXDistance, GridYDistance As Double
    Public GridXDistanceCalc, GridYDistanceCalc As Double
    Public XReinfConstraintsTop As ReinfConstraints
    Public YReinfConstraintsTop As ReinfConstraints
    Public XReinfConstraintsBottom As ReinfConstraints
    Public YReinfConstraintsBottom As ReinfConstraints
    Public UserResult As EUserResult
    Public MaxIt As Integer
    Public Tolerance As Double
    Public bs As Double
    Public AxisVMPath As String
    Public AlreadyShown As Boolean = False
    ''' <summary>
    ''' Created at load with the defaults set in the UnitInformation constructor.
    ''' </summary>
    Public Units As New UnitInformation
    Public IndexofAddedReinforcement As List(Of Integer)
#End Region
    ''' <summary>
    ''' The message and Undo run only while AlreadyShown is False. Nothing here resets it, so later
    ''' calls skip both. BolAbbrechen stays set, so the callers up to the run's end stop too; the
    ''' next run or selection clears it.
    ''' </summary>
    Public Sub DoInErrorHandler()
        If SharedVariables.AlreadyShown = False Then
            MsgBox(My.Resources.Resources.ResourceManager.GetString("str_ProzedurAbgebrochen_" & Resourcelang))
            SharedVariables.AlreadyShown = True
            AxisVMVariables.AxApp.Visible = AxisVM.ELongBoolean.lbTrue
            AxisVMVariables.AxModel.Undo()
        End If
    End Sub
    Public Function FileExists(ByVal File As String) As Boolean
        'Diese Prozedur prüft, ob die Datei vorhanden ist
        On Error Resume Next
        ' Preset to False, so if Dir raises an error, the error is skipped by On Error Resume
        ' Next, the assignment below is skipped and the result stays False. Dir returns an empty
        ' string when nothing matches.
        FileExists = False
        FileExists = (Dir(File) <> "")
    End Function
    Public BolAbbrechen As Boolean = False
End Module
