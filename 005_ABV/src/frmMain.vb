' Declares part of the main window form: designer-managed controls declared WithEvents, plus
' private flags and collections that hold the form's state.
Imports IWSetEngine
Imports System.ComponentModel
Imports System.Windows.Forms.DataVisualization.Charting
Imports Welravik.Apps.Core

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Erforderlich für den Windows Form-Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events with Handles clauses, and assigning a
    ''' new control to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents ColumnOptionYBottom As DataGridViewCheckBoxColumn
    Friend WithEvents btnClearAll As Button
    Friend WithEvents cbDimensions As CheckBox
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnReset As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnInfo As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents pbLogo As PictureBox
    Friend WithEvents cbSprache As ComboBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents btnSupport As Button

    ''' <summary>
    ''' Boolean fields start as False until code sets them.
    ''' </summary>
    Private ChangeFromCode As Boolean
    Private SelectedSlabs As Boolean
    Private dgvIsChanging As Boolean
    Private SelDomains As Array
    Private Setupdone As Boolean
    ''' <summary>
    ''' Dim at class level makes this field Private, and it stays Nothing until a list is assigned.
    ''' </summary>
    Dim ReinfSetByApp As List(Of Integer)

End Class
