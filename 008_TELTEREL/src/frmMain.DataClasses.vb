' Holds plain data: a nested class pairing an RLoadPanelPolyArea with AxisVMLines3d, and a record
' linking an imported load case name to model indices.
Imports Newtonsoft.Json
Imports Welravik.Apps.Core
Imports AxisVM


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Class LoadPanelPolyArea
        Public Property PolyAreaInfo As RLoadPanelPolyArea
        Public Property PolyLines As AxisVMLines3d
    End Class


End Class

Public Class LoadCaseOrganization
    Public ImportedLoadCase As String
    ''' <summary>
    ''' Both model indices start at -1 until code assigns a value.
    ''' </summary>
    Public LoadCaseinModel As Integer = -1
    Public LoadGroupinModel As Integer = -1
    Public NewName As String
End Class
