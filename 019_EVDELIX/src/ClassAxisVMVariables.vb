' Holds the program's shared state for working with a running AxisVM application: the application
' handle, stored references to the first model's collections, license results and version numbers.
' ConnectAxisVMVariables fills the collection fields from AxisApp, so AxisApp must be assigned
' first. testLizenz reads AxisCatalog, so it can only run after the connect step. Every member is
' Shared, so all callers see one copy of this state.
Imports System.IO
Imports System.Drawing
Imports System.Runtime.CompilerServices
Imports System.Runtime.Remoting
Imports Welravik.Apps.Core

Public Class ClassAxisVMVariables

    Public Shared bolEVDELIX As Boolean = True
    ''' <summary>
    ''' Starts True and only testLizenz changes it, and only to False, so it stays True when the
    ''' check is skipped or passes.
    ''' </summary>
    Public Shared LicenseOK As Boolean = True
    Public Shared Lizenznehmer As String
    Public Shared Dongle As Integer
    Public Shared AxisApp As AxisVM.AxisVMApplication
    Public Shared Einspannhorizont As Double
    Public Shared WallQuantity As Integer
    Public Shared WallDomainArrays() As List(Of DomainInfos)
    Public Shared WallImages() As Bitmap
    Public Shared ShowAxis As Boolean
    Public Shared AxisVMPath As String
    Public Const Modul As String = "EVDELIX"      ' Name von VB-Modul
    ''' <summary>
    ''' Read once from the executing assembly's version when the class is first used; version 5.2.17
    ''' gives Version 5, SubVersion 2 and Release 17. Version is passed on to the license check.
    ''' </summary>
    Public Shared Version As Integer = Reflection.Assembly.GetExecutingAssembly().GetName.Version.Major
    Public Shared SubVersion As Integer = Reflection.Assembly.GetExecutingAssembly().GetName.Version.Minor
    Public Shared Release As Integer = Reflection.Assembly.GetExecutingAssembly().GetName.Version.Build
    Public Shared Autor As String                   ' Name der Programmbibliothek
    Public Shared AxisModels As AxisVM.AxisVMModels              ' Hilfsvariable
    Public Shared AxisModel As AxisVM.AxisVMModel                ' Hilfsvariable
    Public Shared AxisCatalog As AxisVM.AxisVMCatalog            ' Hilfsvariable
    Public Shared AxisDomains As AxisVM.AxisVMDomains            ' Hilfsvariable
    Public Shared AxisDomain As AxisVM.AxisVMDomain              ' Hilfsvariable
    Public Shared AxisLines As AxisVM.AxisVMLines                ' Hilfsvariable
    Public Shared AxisNodes As AxisVM.AxisVMNodes                ' Hilfsvariable
    Public Shared AxisMaterials As AxisVM.AxisVMMaterials        ' Hilfsvariable
    Public Shared AxisEdgeConnections As AxisVM.AxisVMEdgeConnections ' Hilfsvariable
    Public Shared AxisSeismicStoreys As AxisVM.AxisVMSeismicStoreys ' Hilfsvariable
    Public Shared AxisStoreys As AxisVM.AxisVMStoreys            ' Hilfsvariable
    Public Shared AxisWindows As AxisVM.AxisVMWindows            ' Hilfsvariable
    Public Shared AxisSettings As AxisVM.AxisVMSettings     ' Hilfsvariable
    Public Shared AxisSpectrum As AxisVM.AxisVMSpectrum     ' Hilfsvariable
    Public Shared AxisSections As AxisVM.AxisVMSections     ' Hilfsvariable
    Public Shared AxisResults As AxisVM.AxisVMResults     ' Hilfsvariable
    Public Shared AxisLoadGroups As AxisVM.AxisVMLoadGroups      ' Hilfsvariable
    Public Shared AxisLoadCombinations As AxisVM.AxisVMLoadCombinations ' Hilfsvariable
    Public Shared AxisLoadCases As AxisVM.AxisVMLoadCases        ' Hilfsvariable
    Public Enum EUserResult
        eurNothing = 0                      ' nicht verwendet
        eurOK = 1                           ' nicht verwendet
        eurSelectDomain = 2                 ' nicht verwendet  
        eurAfterSelectDomain = 3            ' nicht verwendet
        eurSelectNodes = 4                  ' Knoten selektieren
        eurAfterSelectNodes = 5             ' nicht verwendet
        eurSelectNodesHoriz = 6             ' nicht verwendet
        eurAfterSelectNodesHoriz = 7        ' nicht verwendet
        eurCancel = 8                       ' nicht verwendet
    End Enum
    Public Shared UserResult As EUserResult
    Public Shared bolWithoutModel As Boolean = False
    Public Shared _fgRunFromDLL As Boolean = False

#Region "Connect to existing AxisVM Objects"

    ''' <summary>
    ''' Takes model 1 of AxisApp.Models and stores its sub-collections plus the application catalog
    ''' in the shared fields; calling it again reassigns every field from the current model at once.
    ''' </summary>
    Public Shared Sub ConnectAxisVMVariables()
        AxisModels = AxisApp.Models
        AxisModel = AxisModels.Item(1)
        AxisDomains = AxisModel.Domains
        AxisLines = AxisModel.Lines
        AxisNodes = AxisModel.Nodes
        AxisMaterials = AxisModel.Materials
        AxisEdgeConnections = AxisModel.EdgeConnections
        AxisSeismicStoreys = AxisModel.SeismicStoreys
        AxisStoreys = AxisModel.Storeys
        AxisWindows = AxisModel.Windows
        AxisSettings = AxisModel.Settings
        AxisSpectrum = AxisModel.SpectrumH
        AxisSections = AxisModel.Sections
        AxisResults = AxisModel.Results
        AxisLoadGroups = AxisModel.LoadGroups
        AxisLoadCombinations = AxisModel.LoadCombinations
        AxisLoadCases = AxisModel.LoadCases
        AxisCatalog = AxisApp.Catalog

    End Sub

#End Region


    ''' <summary>
    ''' Decides whether the program may start by asking the catalog for material names with a fixed
    ''' code and reading the returned array; Dongle and Lizenznehmer are filled only when the full
    ''' check runs.
    ''' </summary>
    Public Shared Sub testLizenz()
        'Test, ob Program gestartet werden darf

        Dim aryMaterialNames As Array = Nothing
        Dim lngRet As Long = AxisCatalog.GetMaterialNames(CType(-84542731, AxisVM.ENationalDesignCode), aryMaterialNames)
        ' Elements are read through late binding because the array is untyped, and Or evaluates
        ' both comparisons; when element 3 equals 3 or 4, LicenseOK keeps its current value.
        If (aryMaterialNames(3) = 3) Or (aryMaterialNames(3) = 4) Then
            ' nix machen, Start ist erlaubt, müssen nicht testen
        Else
            ' Elements 1 and 2 of the same array are converted implicitly to Integer and String
            ' for the dongle number and the licensee.
            Dongle = aryMaterialNames(1)
            Lizenznehmer = aryMaterialNames(2)
            Dim DLLPath As String
            ' The plugin folder sits next to the AxisVM executable, and the path keeps a trailing
            ' separator; an executable in folder X gives X\Plugins\.
            DLLPath = IO.Path.GetDirectoryName(AxisApp.FullExePath) & "\Plugins\"
            ' A False result is the only way the license is marked as failed here; a True result
            ' leaves LicenseOK unchanged.
            If LicenseCheck.IsLicenseOK(Dongle, Modul, Version, DLLPath) Then
            Else
                LicenseOK = False
            End If
        End If
    End Sub
End Class
