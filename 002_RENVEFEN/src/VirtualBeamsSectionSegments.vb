' A Windows form that declares its controls and fields and checks the AxisVM host's licence
' through test. test reads an array from the AxisVM catalog. Entry 3 can mark the session as full
' right away. Otherwise it requires a host major version of at least 16, stores entries 1 and 2,
' and runs LicenseCheck against the Plugins folder. Any runtime error goes to one handler, which
' reports it and makes AxisVM visible again.
Imports AxisVM
Imports System.ComponentModel
Imports Welravik.Apps.Core
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class VirtualBeamsSectionSegments
    Inherits System.Windows.Forms.Form

#Region "Deklarationen"
    Const STR_PRG_ID As String = "Axis Test"
    ''' <summary>
    ''' Version, Subversion and Release are the major, minor and build numbers of the executing
    ''' assembly; only Version is passed to the licence check.
    ''' </summary>
    Public Version As Integer = Reflection.Assembly.GetExecutingAssembly.GetName.Version.Major
    Public Subversion As Integer = Reflection.Assembly.GetExecutingAssembly.GetName.Version.Minor
    Public Release As Integer = Reflection.Assembly.GetExecutingAssembly.GetName.Version.Build
    Public Modul As String = "RENVEFEN"
    Public UserResult As eUserResult = eUserResult.eurNothing


    Private ClosedbyCode As Boolean = False
    Dim changefromcode As Boolean = False

    Private _fgRunFromDLL As Boolean = False
    ' declaration API functions
    ' ... sleep
    Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Long)
    ''' <summary>
    ''' test reads this first, so it must be assigned before test is called.
    ''' </summary>
    Private fAxApp As AxisVM.AxisVMApplication
    Private S
    Public Shared ResourceEnding As String = "_DE"
    Public Shared bw As New BackgroundWorker
#End Region

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents CbxSegWalls As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxSEGSlabsSelection As System.Windows.Forms.GroupBox
    Friend WithEvents BtnSelectionSlabs As System.Windows.Forms.Button
    Friend WithEvents RDB_Slabs_selection2 As System.Windows.Forms.RadioButton
    Friend WithEvents RDB_Slabs_selection1 As System.Windows.Forms.RadioButton
    Friend WithEvents GbxPosition As System.Windows.Forms.GroupBox
    Friend WithEvents TbxOffset As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gpbPosition As System.Windows.Forms.GroupBox
    Friend WithEvents CbxDeleteAllSEG As System.Windows.Forms.CheckBox
    Friend WithEvents BtnShowOnlyVisible As System.Windows.Forms.Button
    Friend WithEvents lblHinweis As System.Windows.Forms.Label
    Friend WithEvents RDB_VB_setVBgroupesVertical As System.Windows.Forms.RadioButton
    Friend WithEvents btnInfo As System.Windows.Forms.Button
    Friend WithEvents pbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents cbSprache As System.Windows.Forms.ComboBox
    Friend WithEvents btnSelectionVB As System.Windows.Forms.Button
    Friend WithEvents gbOtherSettings As System.Windows.Forms.GroupBox
    Friend WithEvents tpSectionSegment As System.Windows.Forms.TabControl
    Friend WithEvents tpSectionSegments As System.Windows.Forms.TabPage
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnSupport As Button

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Each check either sets licence flags and returns early or falls through to the next check,
    ''' so the order of the checks decides which flags are written.
    ''' </summary>
    Public Sub test()
        On Error GoTo L0

        Dim axcat As AxisVM.AxisVMCatalog
        Dim arrMaterialNames As Array
        Dim nMaterialCount

        axcat = fAxApp.Catalog
        ' The array is filled by the call. Indexes 1 to 3 are read below, so an array without
        ' them raises an error that lands in L0.
        nMaterialCount = axcat.GetMaterialNames(CType(-84542731, ENationalDesignCode), arrMaterialNames)

        ' If entry 3 is 3 or 4, DemoVersion is cleared and the version and licence checks are
        ' skipped; with any other value the method goes on.
        If arrMaterialNames(3) = 3 Or arrMaterialNames(3) = 4 Then
            AxisVMVariables.DemoVersion = False
            Exit Sub
        End If
        Dim AxApp_version As Integer
        ' The first two characters are implicitly converted to Integer. For example, "16.0" gives
        ' 16 and passes, while "15.5" gives 15 and is rejected. A shorter or non-numeric string
        ' raises an error that lands in L0.
        AxApp_version = fAxApp.Version.Substring(0, 2)

        If AxApp_version < 16 Then
            MsgBox("Nur kompatibel mit AxisVM X6")
            Exit Sub
        End If

        AxisVMVariables.Dongle = arrMaterialNames(1)
        AxisVMVariables.Lizenznehmer = arrMaterialNames(2)
        ' Takes the folder of the running AxisVM executable and appends "\Plugins\", ending in a
        ' backslash.
        Dim sPluginPath As String = (System.IO.Path.GetDirectoryName(fAxApp.FullExePath) & "\Plugins\")


        ' Only a failing check changes the flags here; a passing check leaves DemoVersion and
        ' LicenseOK as they already were.
        If LicenseCheck.IsLicenseOK(AxisVMVariables.Dongle, Modul, Version, sPluginPath) = False Then
            AxisVMVariables.DemoVersion = True
            AxisVMVariables.LicenseOK = False
            Exit Sub
        End If

        Exit Sub
' With abbrechen set, DoInErrorHandler runs; otherwise the error number, description, Erl, source
' and method name are shown.
L0:
        If AxisVMVariables.abbrechen = True Then
            DoInErrorHandler()

        Else
            MsgBox("Error: " & Err.Number & ControlChars.CrLf & "Description: " & Err.Description & ControlChars.CrLf & "Error Line: " & Err.Erl & ControlChars.CrLf & Err.Source & ControlChars.CrLf & ControlChars.CrLf & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End If
        ' Reached on both handler paths, so AxisVM is made visible after every error.
        fAxApp.Visible = 1
    End Sub
End Class
