' Holds the form's state flags, two numeric constants and one ToolTip per detail. The constructor
' builds the designer layout, and Dispose releases the designer component container before the
' base form.
Imports System
Imports System.Drawing
Imports System.Math
Imports System.Windows.Forms

Partial Public Class frmBemessung
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Private bolHasSeismicLoadCases As Boolean = False

    Public bolCalculationDone As Boolean = False

    Private k1 As Double = 0.85
    ''' <summary>
    ''' k2 is exactly half of k1 (0.425 = 0.85 / 2).
    ''' </summary>
    Private k2 As Double = 0.425

    Public blWandfundationBem As Boolean = True

    ''' <summary>
    ''' The three verification flags start as True.
    ''' </summary>
    Public blPlVerified As Boolean = True
    Public blElVerified As Boolean = True
    Public blFundVerified As Boolean = True

    Private ChangeFromUser As Boolean = True


#Region "Membervariablen"
    ''' <summary>
    ''' Each ToolTip is created during field initialization, which runs before the constructor body
    ''' calls InitializeComponent.
    ''' </summary>
    Private ttx As New ToolTip()
    Private ttVPRd As New ToolTip()
    Private ttschl As New ToolTip()
    Private ttdr As New ToolTip()
    Private ttdw As New ToolTip()
    Private ttlc As New ToolTip()
    Private ttMrd As New ToolTip()
    Private ttRhor As New ToolTip()
    Private ttRhot As New ToolTip()
    Private ttRhow As New ToolTip()
    Private ttsr As New ToolTip()
    Private ttsw As New ToolTip()
    Private ttbw0 As New ToolTip()
    Private ttbw As New ToolTip()
    Private ttdh As New ToolTip()
    Private ttsh As New ToolTip()
    Private ttdv As New ToolTip()
    Private ttsv As New ToolTip()
    Private ttVUG As New ToolTip()
    Private ttMrd_F As New ToolTip()
    Private ttwwd As New ToolTip()
    Private ttkc As New ToolTip()
    Private ttBewehrungRand As New ToolTip()
    Private ttdiag As New ToolTip()
    Private ttN As New ToolTip()
    Private ttNormalkraft As New ToolTip()
    Private CloseAllowed As Boolean = False

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone. A Nothing container is skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Because this sits in Finally, the base Dispose still runs if releasing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
