Imports AxisVM

''' <summary>
''' The host's objects and the settings the form shares. AxisModel must be assigned before
''' ConnectAxisVMVariables.
''' </summary>
Module AxisVMVariables
    Public fAxApp As AxisVMApplication
    Public AxisModel As AxisVMModel
    Public AxisDomains As AxisVMDomains
    Public AxisDomain As AxisVMDomain
    Public AxisLoads As AxisVMLoads
    Public AxisLoadCases As AxisVMLoadCases
    Public AxisNodes As AxisVMNodes
    Public AxisLines As AxisVMLines
    Public AxisSettings As AxisVMSettings
    Public AppSprache As ELanguage
    Public ResourceEnding As String
    Public Lizenznehmer As String
    Public Dongle As Integer
    Public error_information As String
    Public abbrechen As Boolean = False

    Public Sub ConnectAxisVMVariables()
        AxisDomains = AxisModel.Domains
        AxisLoads = AxisModel.Loads
        AxisLoadCases = AxisModel.LoadCases
        AxisNodes = AxisModel.Nodes
        AxisLines = AxisModel.Lines
        AxisSettings = AxisModel.Settings
        AppSprache = AxisSettings.ProgramLanguage

        ' Dongle number (1) and licensee (2) for the update check.
        Dim arrMaterialNames As Array = Nothing
        fAxApp.Catalog.GetMaterialNames(CType(-84542731, ENationalDesignCode), arrMaterialNames)
        Dongle = arrMaterialNames(1)
        Lizenznehmer = arrMaterialNames(2)
    End Sub
End Module
