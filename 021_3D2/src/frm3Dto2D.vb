' Declares a Windows Forms window that drives an AxisVM model through its COM object model: the
' designer-placed controls, a background worker, references to the application, the model and its
' collections, and the dictionaries and lists where node, domain, member and line data are
' gathered. The concurrent dictionaries map integer keys to nodes, AxisVM objects or lists of
' integer identifiers. Construction runs InitializeComponent before any control is touched, and
' Dispose releases the designer container before the base form.
Imports System.Collections.Concurrent
Imports Welravik.Apps.Core.Licensing
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm3Dto2D
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents rbMeshSize As System.Windows.Forms.RadioButton
    Friend WithEvents rbTotalLenght As System.Windows.Forms.RadioButton
    Friend WithEvents gbKonstant As System.Windows.Forms.GroupBox
    Friend WithEvents rbPosNeg As System.Windows.Forms.RadioButton
    Friend WithEvents rbTotal As System.Windows.Forms.RadioButton
    Friend WithEvents rbDurchschnitt As System.Windows.Forms.RadioButton
    Friend WithEvents rbDetailed As System.Windows.Forms.RadioButton
    Friend WithEvents btnSaveData As System.Windows.Forms.Button
    Friend WithEvents btnCompare As System.Windows.Forms.Button
    Friend WithEvents cbExportLoads As System.Windows.Forms.CheckBox
    Friend WithEvents cbAutomaticNames As System.Windows.Forms.CheckBox
    Friend WithEvents cbSprache As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' WithEvents lets methods declared with a Handles clause on bwReadInfo receive its DoWork,
    ''' ProgressChanged and RunWorkerCompleted events.
    ''' </summary>
    Friend WithEvents bwReadInfo As System.ComponentModel.BackgroundWorker
    Friend WithEvents cbNewLoadCases As System.Windows.Forms.CheckBox
    Friend WithEvents pbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblProgress As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents btnInfo As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSupport As System.Windows.Forms.Button

#Region "Local vars"

	''' <summary>
	''' Starts as eurNothing and keeps that value unless code assigns another result.
	''' </summary>
	Public UserResult As eUserResult = eUserResult.eurNothing

	' AxisVM
	Public AxApp As AxisVM.AxisVMApplication
	''' <summary>
	''' Only AxApp and AxModel are public; the collection references stay private to the form.
	''' </summary>
	Private AxModels As AxisVM.AxisVMModels
	Public AxModel As AxisVM.AxisVMModel
	Private AxLoads As AxisVM.AxisVMLoads
	Private AxLoadCases As AxisVM.AxisVMLoadCases
	Private AxLoadGroups As AxisVM.AxisVMLoadGroups
	Private AxLineSupports As AxisVM.AxisVMLineSupports
	Private AxNodalSupports As AxisVM.AxisVMNodalSupports
	Private AxSections As AxisVM.AxisVMSections
	Private AxDomains As AxisVM.AxisVMDomains
	Private AxLines As AxisVM.AxisVMLines
	Private AxEdgeConnections As AxisVM.AxisVMEdgeConnections
	Private AxNodes As AxisVM.AxisVMNodes
	Private AxCatalog As AxisVM.AxisVMCatalog
	Private AxSettings As AxisVM.AxisVMSettings
	Private AxMembers As AxisVM.AxisVMMembers
	Private AxMaterials As AxisVM.AxisVMMaterials
	Private AxCrossSections As AxisVM.AxisVMCrossSections
	Private AxForces As AxisVM.AxisVMForces
	Private AxResults As AxisVM.AxisVMResults
	Private AxObjectCreator As AxisVM.AxisVMObjectCreator
	Private AxSurfaces As AxisVM.AxisVMSurfaces

	Private ZToFind As Double
	Private _fgRunFromDLL As Boolean = False

	' formular vars
	Public Shared Lizenznehmer As String
	Public Shared Autor As String
	Public Dongle As Integer

	Public Const Modul As String = "3D2"
	''' <summary>
	''' Read from the executing assembly's version each time an instance is built, so a version
	''' 5.2.17 gives Version 5, SubVersion 2 and Release 17.
	''' </summary>
	Public Version As Integer = Reflection.Assembly.GetExecutingAssembly().GetName().Version.Major
	Public SubVersion As Integer = Reflection.Assembly.GetExecutingAssembly().GetName().Version.Minor
	Public Release As Integer = Reflection.Assembly.GetExecutingAssembly().GetName().Version.Build

	''' <summary>
	''' Shared fields hold one value for all instances of the form, so a change made through one
	''' instance shows in every other.
	''' </summary>
	Public Shared ResourceEnding As String = "_DE"
	Public Shared LicenseOK As Boolean = True

	Private OriginalFileName As String
	Private DemoVersion As Boolean

	Private ReadNodes As Boolean = False

	' Lists, where all information is gathered
	Private ListofNodes As ConcurrentDictionary(Of Integer, myNode)
	''' <summary>
	''' ConcurrentDictionary lets several threads add and read entries without explicit locks,
	''' though a List stored as a value is not itself synchronized.
	''' </summary>
	Private SurfaceUIDsOfDomains As ConcurrentDictionary(Of Integer, List(Of Integer))
	Private LineUIDsOfMembers As ConcurrentDictionary(Of Integer, List(Of Integer))

	Private AllAxMembers As ConcurrentDictionary(Of Integer, AxisVM.AxisVMMember)
	Private AllAxDomains As ConcurrentDictionary(Of Integer, AxisVM.AxisVMDomain)
	Private AllUsedAxLines As ConcurrentDictionary(Of Integer, AxisVM.AxisVMLine)

	''' <summary>
	''' Created empty here so adding to it never meets Nothing, unlike ChecksList, which is Nothing
	''' until assigned.
	''' </summary>
	Private DomainsToExport As List(Of MyDomain) = New List(Of MyDomain)
	Private SavedModelName As String
	Private ChecksList As List(Of MyChecks)

	Private BolAllowStop As Boolean = False
	Private BolCancelClicked As Boolean = False

	''' <summary>
	''' Created stopped; elapsed time counts only after Start or Restart is called.
	''' </summary>
	Private SW As Stopwatch = New Stopwatch

	Private DTol As Double = 0.01

	Private pbStyle As ProgressBarStyle

#End Region

    ''' <summary>
    ''' InitializeComponent must run first, because every control field is Nothing until it creates
    ''' and wires them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the container
        ' throws.
        Try
            ' Managed components are released only when disposing is True; components stays
            ' Nothing if the designer created nothing that needs disposal.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
