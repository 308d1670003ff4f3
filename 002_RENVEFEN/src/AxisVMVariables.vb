' Holds plugin-wide shared state as public shared fields with no locking: AxisVM object
' references, licence data, message-box values and UI flags. Plugin code such as MenuItemClick_v2
' reads AxisModel and Dongle directly, so these fields act as one global context for a session.
' ConnectAxisVMVariables fills the collection fields from AxisModel and must run after AxisModel
' has been assigned. Values stay in place between menu clicks until they are overwritten.
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports AxisVM

Public Class AxisVMVariables
    Public Shared DemoVersion As Boolean = False

    Public Shared Path As String

    Public Shared fAxApp As AxisVMApplication

    Public Shared AxisCrossSections As AxisVMCrossSections

    Public Shared AxisCrossSection As AxisVMCrossSection

    Public Shared AxisSettings As AxisVMSettings

    Public Shared AppSprache As ELanguage

    Public Shared AxisGeschosse As AxisVMStoreys

    Public Shared AxisMembers As AxisVMMembers
    Public Shared AxisMember As AxisVMMember

    Public Shared AxisModel As AxisVMModel

    Public Shared AxisModels As AxisVMModels

    Public Shared AxisNodes As AxisVMNodes

    Public Shared AxisDomains As AxisVMDomains

    Public Shared AxisDomain As AxisVMDomain

    Public Shared AxisSurfaces As AxisVMSurfaces

    Public Shared AxisSections As AxisVMSections

    Public Shared AxisSurface As AxisVMSurface

    Public Shared AxisStoreys As AxisVMStoreys

    Public Shared AxisLines As AxisVMLines

    Public Shared AxisLine As AxisVMLine

    Public Shared AxisWindow As AxisVMWindow

    Public Shared AxisWindows As AxisVMWindows


    Public Shared RPoint3D As RPoint3d

    Public Shared AxisCalculation As AxisVMCalculation

    Public Shared AxisResults As AxisVMResults

    Public Shared AxisReferences As AxisVMReferences

    Public Shared AxisVirtualBeams As AxisVMVirtualBeams

    Public Shared LicenseOK As Boolean

    Public Shared Lizenznehmer As String
    Public Shared parameters As String

    ''' <summary>
    ''' Passed through Str to the crash logger, and Str adds a leading space to non-negative values.
    ''' </summary>
    Public Shared Dongle As Long

    Public Shared AxisVMVersion As String


    Public Shared timeStart As DateTime

    Public Shared ProblemDomain_ID As Integer

    Public Shared sentfromCode As Boolean = False


    Public Shared booRunningSection As Boolean = False

    Public Shared ComeFromTxtChange As Boolean = True

    ''' <summary>
    ''' Declared without a type, so it is an Object holding the Double 0.01, and arithmetic with it
    ''' is late-bound.
    ''' </summary>
    Public Shared tolerance = 0.01

    'Variable to break asynchron processes

    Public Shared abbrechen As Boolean = False

    Public Shared activatedTab As TabPage

    Public Shared VBParamstest As RVirtualBeamParams

    Public Shared msg As String
    Public Shared MsbTitle As String
    Public Shared MsbStyle As MsgBoxStyle
    Public Shared answer As MsgBoxResult

    Public Shared error_information As String

    Public Shared activatedTabWallSlab As TabPage

    Public Shared activatedTabVBorSEG As TabPage

    Public Shared countBW As Integer = 0

    ''' <summary>
    ''' needed for resource management: suffix appended to resource keys
    ''' </summary>
    Public Shared ResourceEnding As String

    ''' <summary>
    ''' counting variable
    ''' </summary>
    Public Shared lngCount As Long

    ''' <summary>
    ''' Caches the model's collections and settings in the shared fields. AxisModel must already be
    ''' set, or the first access throws a NullReferenceException. AxisSettings is assigned before
    ''' AppSprache reads its ProgramLanguage, so that order must stay.
    ''' </summary>
    Public Shared Sub ConnectAxisVMVariables()
        AxisLines = AxisModel.Lines
        AxisNodes = AxisModel.Nodes
        AxisSurfaces = AxisModel.Surfaces
        AxisSections = AxisModel.Sections
        AxisDomains = AxisModel.Domains
        AxisReferences = AxisModel.References
        AxisVirtualBeams = AxisModel.VirtualBeams
        AxisMembers = AxisModel.Members
        AxisWindows = AxisModel.Windows
        AxisSettings = AxisModel.Settings
        AppSprache = AxisSettings.ProgramLanguage
        AxisStoreys = AxisModel.Storeys
    End Sub
End Class
