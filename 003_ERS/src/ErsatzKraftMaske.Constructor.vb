' Form-level state and construction for the ERS input form: assembly version numbers, module
' settings, status flags, 1-based integer arrays and fixed coefficient tables, plus disposal of
' the designer's component container.
Imports System.Windows.Forms
Imports Welravik.Apps.Core

Partial Public Class ErsatzKraftMaske
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Public Version As Integer = Reflection.Assembly.GetExecutingAssembly.GetName.Version.Major
    ''' <summary>
    ''' Version, Subversion and Release take the major, minor and build parts of the executing
    ''' assembly's version each time a form is created.
    ''' </summary>
    Public Subversion As Integer = Reflection.Assembly.GetExecutingAssembly.GetName.Version.Minor
    Public Release As Integer = Reflection.Assembly.GetExecutingAssembly.GetName.Version.Build
    Public ResourceEnding As String = "_DE"
    Public Modul As String = "ERS"
    Private askCancelled As Boolean = False
    Private FakeMsgBoxx As New fakemsgbox

    Public DemoVersion As Boolean = False
    Private sentfromCode As Boolean = False
    Private ComeFromTxtChange As Boolean = True


    Private LengthIdS() As Integer = {100}
    Private lowerBounds() As Integer = {1}
    Private LengthFsS() As Integer = {50}

    ''' <summary>
    ''' CreateInstance with lower bound 1 makes a 50-element Integer array indexed 1 to 50, not 0 to
    ''' 49.
    ''' </summary>
    Private Fs As Array = Array.CreateInstance(GetType(Integer), LengthFsS, lowerBounds)
    ''' <summary>
    ''' VB bounds are inclusive, so this holds 101 by 101 values, indices 0 to 100.
    ''' </summary>
    Private CombinationIndexandLoads(100, 100) As Long

    Dim CheckedLoadsfromCombinations As Array = Array.CreateInstance(GetType(Integer), LengthIdS, lowerBounds)

    Dim LoadFactors As Array = Array.CreateInstance(GetType(Integer), LengthIdS, lowerBounds)

#Region "Sicherheitstabellen"
    ''' <summary>
    ''' Each table has three rows of five columns, except Gamma, which has four.
    ''' </summary>
    Private S(,) As Double = {{1, 1.2, 1.15, 1.35, 1.4}, {1, 1.2, 1.15, 1.35, 1.4}, {1, 1.35, 1.5, 1.8, 1.6}}

    Private Tb(,) As Double = {{0.15, 0.15, 0.2, 0.2, 0.15}, {0.15, 0.15, 0.2, 0.2, 0.15}, {0.05, 0.05, 0.1, 0.1, 0.05}}
    Private Tc(,) As Double = {{0.4, 0.5, 0.6, 0.8, 0.5}, {0.4, 0.5, 0.6, 0.8, 0.5}, {0.25, 0.25, 0.25, 0.3, 0.25}}
    Private Td(,) As Double = {{2, 2, 2, 2, 2}, {2, 2, 2, 2, 2}, {1.2, 1.2, 1.2, 1.2, 1.2}}
    Private Gamma(,) As Double = {{1, 1.2, 1.4, 0}, {0.8, 1, 1.2, 1.4}, {0.8, 1, 1.2, 1.4}}

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block runs the base disposal even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
