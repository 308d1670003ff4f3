''' <summary>
''' Process-wide shared references to the AxisVM application and its model objects, so entry points
''' and forms can reach them without passing them along. fAxApp is set by each execute before its
''' dialog opens, and every other field starts as Nothing. AxisModel must be filled before execute's
''' selection step uses it. Because the fields are Shared, their values persist across runs in the
''' same process.
''' </summary>
Public Class AxisVMVariables

    Public Shared AxisSettings As AxisVM.AxisVMSettings
    Public Shared AppSprache As AxisVM.ELanguage
    Public Shared AxisGeschosse As AxisVM.AxisVMStoreys
    Public Shared AxisModel As AxisVM.AxisVMModel
    Public Shared AxisModels As AxisVM.AxisVMModels
    Public Shared AxisNodes As AxisVM.AxisVMNodes
    Public Shared AxisLoads As AxisVM.AxisVMLoads
    Public Shared AxisLoadGroups As AxisVM.AxisVMLoadGroups
    Public Shared AxisLoadCases As AxisVM.AxisVMLoadCases
    Public Shared AxisLoadCombinations As AxisVM.AxisVMLoadCombinations
    Public Shared AxisDomains As AxisVM.AxisVMDomains
    Public Shared AxisDomain As AxisVM.AxisVMDomain
    Public Shared AxisMembers As AxisVM.AxisVMMembers
    Public Shared AxisMember As AxisVM.AxisVMMember
    Public Shared AxisSurfaces As AxisVM.AxisVMSurfaces
    Public Shared AxisSurface As AxisVM.AxisVMSurface
    Public Shared AxisStoreys As AxisVM.AxisVMStoreys
    Public Shared AxisLines As AxisVM.AxisVMLines
    Public Shared AxisLine As AxisVM.AxisVMLine
    Public Shared AxisCalculation As AxisVM.AxisVMCalculation
    Public Shared AxisResults As AxisVM.AxisVMResults
    Public Shared AxisSeismicStoreys As AxisVM.AxisVMSeismicStoreys
    Public Shared fAxApp As AxisVM.AxisVMApplication = Nothing

End Class
