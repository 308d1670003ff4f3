' Holds the state of the main form: public references to AxisVM application, model and collection
' objects, the selection arrays and load-case list that go with them, and the Windows Forms
' controls of the dialog. The controls are declared WithEvents, so their events can be bound with
' Handles clauses. Every reference field starts as Nothing until it is assigned.
Imports System.Resources
Imports TELTEREL.AxisGlobal
Imports Welravik.Net
Imports Welravik.Net.Abstractions

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public UserResult As EUserResult
    ''' <summary>
    ''' Shared, so one value serves all frmMain instances and can be read without a form instance.
    ''' </summary>
    Public Shared Lizenznehmer As String
    Public Shared Autor As String
    Public Dongle As Integer


    ''' <summary>
    ''' These AxisVM references start as Nothing and must be assigned before any member is called on
    ''' them, or a NullReferenceException is raised.
    ''' </summary>
    Public AxApp As AxisVM.AxisVMApplication
    Public AxModel As AxisVM.AxisVMModel
    Public AxModels As AxisVM.AxisVMModels
    Public AxCatalog As AxisVM.AxisVMCatalog
    Public AxLoadGroups As AxisVM.AxisVMLoadGroups
    Public AxLoadCases As AxisVM.AxisVMLoadCases
    Public AxLoadCombinations As AxisVM.AxisVMLoadCombinations
    Public AxLines As AxisVM.AxisVMLines
    Public AxNodes As AxisVM.AxisVMNodes
    Public AxResults As AxisVM.AxisVMResults
    Public AxLoads As AxisVM.AxisVMLoads
    Public AxDomains As AxisVM.AxisVMDomains
    Public AxMembers As AxisVM.AxisVMMembers
    Public AxSettings As AxisVM.AxisVMSettings
    Public AxLoadPanels As AxisVM.AxisVMLoadPanels
    Public AxMaterials As AxisVM.AxisVMMaterials
    Public AxCrossSections As AxisVM.AxisVMCrossSections
    Public AxNodalSupports As AxisVM.AxisVMNodalSupports
    Public AxLineSupports As AxisVM.AxisVMLineSupports
    Public AxLayers As AxisVM.AxisVMLayers
    ''' <summary>
    ''' The list itself starts as Nothing and must be created with New before items are added.
    ''' </summary>
    Public LoadCasesOrganization As List(Of LoadCaseOrganization)

    ''' <summary>
    ''' G is private and starts at 0 until it is set.
    ''' </summary>
    Private G As Double
    Private GDir As AxisVM.RPoint3d
    ''' <summary>
    ''' Private and Nothing until created, like the public list above.
    ''' </summary>
    Private LoadPanelsIDs As List(Of Integer)
    ''' <summary>
    ''' These are typed as plain System.Array, so elements read from them come back as Object and
    ''' need a conversion before typed use.
    ''' </summary>
    Public SelectedDomains As Array
    Public SelectedNodalSupports As Array
    Public SelectedLineSupports As Array

    ''' <summary>
    ''' Designer container for the form's non-control components.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend WithEvents gives the whole assembly access and lets event handlers attach to these
    ''' controls through Handles clauses.
    ''' </summary>
    Friend WithEvents dgLoads As System.Windows.Forms.DataGridView
    Friend WithEvents btnDXFexp As System.Windows.Forms.Button
    Friend WithEvents clImport As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Combo box columns, so these cells take values from a list rather than free text, unlike the
    ''' text box columns beside them.
    ''' </summary>
    Friend WithEvents clLoadCase As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents clLoadgroup As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents clNewName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gbLoadDistr As System.Windows.Forms.GroupBox
    Friend WithEvents rbDetailed As System.Windows.Forms.RadioButton
    Friend WithEvents gbKonstant As System.Windows.Forms.GroupBox
    Friend WithEvents rbPosNeg As System.Windows.Forms.RadioButton
    Friend WithEvents rbTotal As System.Windows.Forms.RadioButton
    Friend WithEvents rbDurchschnitt As System.Windows.Forms.RadioButton
    Friend WithEvents gbWandsegment As System.Windows.Forms.GroupBox
    Friend WithEvents tbUserDef As System.Windows.Forms.TextBox
    Friend WithEvents rbUserDef As System.Windows.Forms.RadioButton
    Friend WithEvents rbMeshSize As System.Windows.Forms.RadioButton
    Friend WithEvents rbTotalLenght As System.Windows.Forms.RadioButton
    Friend WithEvents btnDXFimp As System.Windows.Forms.Button
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents pbVerteilung As System.Windows.Forms.PictureBox
    Friend WithEvents btnKeine As System.Windows.Forms.Button
    Friend WithEvents btnAlle As System.Windows.Forms.Button
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, so it needs a conversion before Double arithmetic.
    ''' </summary>
    Friend WithEvents nudExpZ As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gbKomponenten As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each check box is toggled on its own, so any combination of the components can be selected.
    ''' </summary>
    Friend WithEvents cbRx As System.Windows.Forms.CheckBox
    Friend WithEvents cbRzz As System.Windows.Forms.CheckBox
    Friend WithEvents cbRyy As System.Windows.Forms.CheckBox
    Friend WithEvents cbRxx As System.Windows.Forms.CheckBox
    Friend WithEvents cbRz As System.Windows.Forms.CheckBox
    Friend WithEvents cbRy As System.Windows.Forms.CheckBox
    Friend WithEvents cbRt As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnInfo As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents pbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents cbSprache As ComboBox
    Friend WithEvents lblW As Label
    Friend WithEvents lblS As Label
    Friend WithEvents btnCoordImp As Button
    Friend WithEvents btnSupport As Button
    Friend WithEvents lblMeldung As Label
End Class
