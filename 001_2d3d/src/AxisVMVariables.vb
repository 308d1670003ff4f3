' Holds shared references to the AxisVM application, its models collection, one model and that
' model's collections, plus four integer ids and a resource-key suffix. Because every member is
' Shared, all code in the program reads and writes one common copy, so each reference must be
' assigned before any code uses it.
Imports AxisVM
Public Class AxisVMVariables
    Public Shared AxApp As AxisVMApplication
    Public Shared AxModels As AxisVMModels
    Public Shared AxModel As AxisVMModel
    Public Shared AxNodes As AxisVMNodes
    Public Shared AxLines As AxisVMLines
    Public Shared AxDomains As AxisVMDomains
    Public Shared AxEdgeHinges As AxisVMEdgeConnections
    Public Shared AxCatalog As AxisVMCatalog
    Public Shared AxSettings As AxisVMSettings
    Public Shared AxCrossSections As AxisVMCrossSections
    Public Shared AxStoreys As AxisVMStoreys
    Public Shared AxMaterials As AxisVMMaterials
    Public Shared AxReferences As AxisVMReferences
    Public Shared stdCSid As Integer
    Public Shared stdCMid As Integer
    Public Shared stdWMid As Integer
    Public Shared strWThick As Integer
    ''' <summary>
    ''' Appended to a base resource key to pick the localized string, so key "abc" is looked up as
    ''' "abc_DE".
    ''' </summary>
    Public Shared ResourceEnding As String = "_DE"
End Class
