' Declares the references to the form's controls and the state fields that the form's other
' members share; this part of the class has no methods of its own. The controls are declared
' WithEvents. This lets handlers with Handles clauses bind to whichever instance is assigned, and
' assigning a new instance moves those handlers to it. All the fields live for the whole life of
' the form instance, so values written by one handler are seen by every later call. A native Sleep
' import is also declared, for pausing the calling thread.
Imports Welravik.Apps.Core
Imports System.Data.OleDb
Imports System.IO
Imports System.Threading
Imports System.ComponentModel
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Runtime.Remoting
Imports System.Windows.Forms
Imports System.Runtime
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Diagnostics.Eventing.Reader
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ErsatzKraftMaske 'Lokale Globale Variablen werden deklariert ---------------------------------------------------------------------------------------------------
    Inherits System.Windows.Forms.Form

    'Wird von WinForms-Designer benötigt.
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' Being Friend, these controls can be read or replaced from anywhere in the assembly, not only
    ''' from this form.
    ''' </summary>
    Friend WithEvents tvSLastfaelle As TreeView
    Friend WithEvents lblLasten As Label
    Friend WithEvents tvSLastkombi As TreeView
    Friend WithEvents rbLastkombi As RadioButton
    Friend WithEvents rbLastfaelle As RadioButton
    Friend WithEvents cbTPlateau As CheckBox
    ''' <summary>
    ''' The lblT* fields are RichTextBox instances while the lbT* fields are plain Label instances.
    ''' The prefix does not reliably show the control type, so check the declaration before casting
    ''' or setting type-specific properties.
    ''' </summary>
    Friend WithEvents lblTx1 As RichTextBox
    Friend WithEvents lblTy1 As RichTextBox
    Friend WithEvents lblTy2 As RichTextBox
    Friend WithEvents lblTx2 As RichTextBox
    Friend WithEvents lblTy3 As RichTextBox
    Friend WithEvents lblTx3 As RichTextBox
    Friend WithEvents lblTy4 As RichTextBox
    Friend WithEvents lblTx4 As RichTextBox
    Friend WithEvents lbTy1 As Label
    Friend WithEvents lbTx1 As Label
    Friend WithEvents lbTy2 As Label
    Friend WithEvents lbTx2 As Label
    Friend WithEvents lbTy3 As Label
    Friend WithEvents lbTx3 As Label
    Friend WithEvents lbTy4 As Label
    Friend WithEvents lbTx4 As Label
    Friend WithEvents lblZErklaerung As Label
    Friend WithEvents lblTorsion As Label
    Friend WithEvents pB1 As ProgressBar
    Friend WithEvents cbNorm As ComboBox
    ''' <summary>
    ''' These two are GroupBox controls despite the lbl prefix, so they can hold child controls.
    ''' </summary>
    Friend WithEvents lblBGKlasse As GroupBox
    Friend WithEvents lblBWKlasse As GroupBox
    Friend WithEvents lblBeta As RichTextBox
    Friend WithEvents tbBeta As TextBox
    Friend WithEvents TabBericht As TabPage
    Friend WithEvents Panel2 As Panel
    Friend WithEvents rbBericht As RadioButton
    Friend WithEvents rbBerichtnachWallis As RadioButton
    Friend WithEvents rbKeinBericht As RadioButton
    Friend WithEvents Panel3 As Panel
    Friend WithEvents btnInfo As Button
    Friend WithEvents Panel4 As Panel
    Friend WithEvents pbLogo As PictureBox
    Friend WithEvents cbSprache As ComboBox
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents lblNorm As GroupBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents rbDecken2 As RadioButton
    Friend WithEvents rbDecken As RadioButton
    Friend WithEvents btnSupport As Button

    ''' <summary>
    ''' This array is declared without a size, so it is Nothing until assigned, and indexing it
    ''' before then throws NullReferenceException. The same holds for the array fields below, but
    ''' MaterialUniqueValues starts empty.
    ''' </summary>
    Public FdiX As Double()
    Public FdiY As Double()
    ''' <summary>
    ''' These public strings can be set by any caller without checks and start as Nothing.
    ''' </summary>
    Public DatenFürKontroll As String
    Public ParameterFürKontroll As String
    Public Norm As String
    Public LoadsSTR As String
    Public UserResult As eUserResult

    ''' <summary>
    ''' Because System.IO is imported, a bare Path inside this class resolves to this String field,
    ''' not to System.IO.Path. Its static helpers must therefore be written as IO.Path.
    ''' </summary>
    Private Path As String
    Private Path2 As String

    Private SeismicEq As AxisVM.RSeismicEq
    Private RPoint3D As AxisVM.RPoint3d
    Private SeismicSensitivityResults As AxisVM.RSeismicSensitivityResults_V171
    Private SelNodeLF As Integer
    Private SelNodeLK As Integer
    ''' <summary>
    ''' Because it starts as a zero-length array, For Each and Length work on it before any
    ''' assignment, with no Nothing check.
    ''' </summary>
    Private MaterialUniqueValues As AxisVM.EMaterialType() = {}
    Private LC As Integer
    Private Cancel_Clicked As Boolean
    ''' <summary>
    ''' These counters and scratch values are class fields, not locals. A loop using i that calls
    ''' another member which also uses i will have its counter overwritten.
    ''' </summary>
    Private i As Integer
    Private n As Integer
    Private y As Integer
    Private x As String
    Private Ct As Double
    Private AnzahlGeschosse As Integer
    Private GeschossToAdd As Double
    Private DeletedItem As Double
    Private CheckPlusMinus As String
    Private NodeSelection As Boolean
    ''' <summary>
    ''' In VB.NET, Long is a 64-bit integer, so these counts are wider than Integer.
    ''' </summary>
    Private NNodes As Long
    Private Adder As Long
    Private SelectNodes As Long
    Private FreqX As Double
    Private FreqY As Double
    Private SeismicCheck As Long
    Private Schwingung As Boolean
    Private StoreyIndex As Long
    Private LinesIDs As Integer()
    Private LineDatas As Integer()
    Private LengthId As Integer
    Private ESH As Double
    Private SdX As Double
    Private SdY As Double
    Private LoadsFromComb As Long
    Private NumberofLoadGroups As Long
    Private NumberofLoadCases As Long
    Private NumberofLoads As Long
    Private AnzahlGeschosseErdbeben As Integer
    Private AnzahlQk As Integer
    Private NumberLoadsPerCase As Long
    Private TotalLast As Double
    Private TotalVolumen As Double
    Private TotalArea As Double
    Private FormLoaded As Boolean
    Private LoadInfo As AxisVM.RLoadNodalForce
    Private HResult As Long
    Private LinePosition As Long
    Private Timerticks As Long
    Private BGKlasse As Long
    Private Ssel As Double
    Private Tbsel As Double
    Private Tcsel As Double
    Private Tdsel As Double
    Private Gammasel As Double
    Private BWKlasse As Long
    Private Agd As Double
    Private q As Double
    Private Tx As Double
    Private Ty As Double
    Private Fall As Double()
    Private Komb As Double()
    Private ZixGxQ As Double()
    Private ZixGxQTOTAL As Double
    Private GeschosseHöheZ As Double()
    Private GeschosseHöhe As Double()
    Private LevelZinAxis As Double()
    Private GeschosseHöheZTOTAL As Double
    Private FdX As Double
    Private FdY As Double
    Private tvn As TreeNode
    Private tvn2 As TreeNode
    Private Beta As Double
    Private SeismicEquivalentsX As Double()
    Private SeismicEquivalentsY As Double()
    Private ux As Double
    Private uy As Double
    Private curCheckNode1 As System.Windows.Forms.TreeNode
    Private curCheckNode2 As System.Windows.Forms.TreeNode
    Private AxisVMVersion As String
    Private Parameters As String
    ''' <summary>
    ''' Starts at 0 until a caller assigns it, and it is public, so any code can change it.
    ''' </summary>
    Public Dongle As Integer

    Private Lizenznehmer As String

    ''' <summary>
    ''' Blocks the calling thread for the given milliseconds. If called on the UI thread, the form
    ''' neither repaints nor handles input until it returns. The Integer is passed as the 32-bit
    ''' DWORD, so -1 arrives as 0xFFFFFFFF, which is INFINITE, and the thread never wakes.
    ''' </summary>
    Private Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)

End Class
