' Implements the plugin interface that AxisVM calls to show, label and run this plugin's menu
' entry. The entry is always enabled and visible, reports plugin version 2, and runs as a modal
' window. A click builds a frmMain, calls Setup, and hands the form to Execute. Execute shows the
' form again and again, doing model selections in between, until it ends with OK or is disposed.
' It then disconnects the form's AxisVM variables. Init, deinit and click each end with a forced
' garbage collection.
Imports Welravik.Apps.Core

Public Class AxisVMPluginFunctions
    Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3

    ''' <summary>
    ''' Handles that the host writes through the two properties at the end of the class; nothing
    ''' else in this class reads them.
    ''' </summary>
    Private _AxisVMMainFormHandle As Integer = 0
    Private _AxisVMApplicationHandle As Integer = 0

#Region "AxisVM interface functions"

    Public Sub DeinitPlugin(iAxisVMApp As AxisVM.AxisVMApplicationClass) Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.DeinitPlugin
        ' Forces a collection and waits for finalizers before control goes back to the host.
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()

 
    End Sub

    Public Function IsMenuItemEnabled(iAxisVMApp As AxisVM.AxisVMApplicationClass) As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsMenuItemEnabled
        ' Returns 1 whatever the model holds, so the entry is never greyed out.
        Return 1
    End Function

    Public Function IsMenuItemVisible(iAxisVMApp As AxisVM.AxisVMApplicationClass) As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsMenuItemVisible
        Return 1
    End Function

    ''' <summary>
    ''' The menu click: the form after Setup, shown again after each pick in the model that it closes for (an origin node
    ''' whose coordinates the origin fields take over, or the supports and domains to export), until it closes for good.
    ''' </summary>
    Public Function MenuItemClick_v2(iAxisVMApp As AxisVM.AxisVMApplicationClass) As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.MenuItemClick_v2
        ' The AxisVM application must be set before Setup runs.
        Dim f As New frmMain With {.AxApp = iAxisVMApp}
        f.Setup()
        Execute(f)
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()
        Return 0
    End Function

    Public Shared Sub Execute(f As frmMain)
        ' A pass in which the form closed for a model pick sets UserResult back to eurNothing, so
        ' the loop shows the form again. Any result other than eurOK keeps the loop going unless
        ' the form has been disposed.
        While Not f.IsDisposed AndAlso f.UserResult <> EUserResult.eurOK
            f.ShowDialog()
            Select Case f.UserResult
                Case EUserResult.eurSelectExport, EUserResult.eurSelectImport
                    Dim ids As Array = Nothing, p As AxisVM.RPoint3d
                    ' The selection-type string has one character per allowed type, here nodes
                    ' only. Coordinates are read only if the selection returns 1 and the selected
                    ' ids are fetched with result 1.
                    If f.AxModel.StartModalSelection("", AxisVM.ELongBoolean.lbTrue, ChrW(AxisVM.ESelectionType.seltNode)) = 1 AndAlso f.AxNodes.GetSelectedItemIds(ids) = 1 Then
                        ' Only the id at index 1 of the returned array is used, however many nodes
                        ' were picked.
                        f.AxNodes.GetNodeCoord(CInt(ids.GetValue(1)), p)
                        ' The request that closed the form decides which origin fields, export or
                        ' import, take the coordinates.
                        If f.UserResult = EUserResult.eurSelectExport Then
                            f.nudExpX.Value = CDec(p.x) : f.nudExpY.Value = CDec(p.y) : f.nudExpZ.Value = CDec(p.z)
                        Else
                            f.nudImpX.Value = CDec(p.x) : f.nudImpY.Value = CDec(p.y) : f.nudImpZ.Value = CDec(p.z)
                        End If
                    End If
                    ' Clears the pick request so it is not acted on again on the next pass.
                    f.UserResult = EUserResult.eurNothing
                Case EUserResult.eurSelDomains
                    ' Lets the user pick domains, nodal supports and line supports. Neither the
                    ' return value nor the picked ids are read here.
                    f.AxModel.StartModalSelection("", AxisVM.ELongBoolean.lbTrue, ChrW(AxisVM.ESelectionType.seltAllDomains) & ChrW(AxisVM.ESelectionType.seltNodalSupport) & ChrW(AxisVM.ESelectionType.seltLineSupport))
                    f.UserResult = EUserResult.eurNothing
            End Select
        End While
        ' Runs once, after the loop ends.
        f.DisconnectAxisVMVariables()
    End Sub

    Public Sub InitPlugin(iAxisVMApp As AxisVM.AxisVMApplicationClass) Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.InitPlugin

        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()



    End Sub

    ''' <summary>
    ''' Hier wird der Menütext eingestellt der günstigsten Fall mit der gesetzten Sprache 
    ''' </summary>
    ''' <param name="PrgLang"></param>
    ''' <returns></returns>
    Public Function GetTranslatedMenuItemText(PrgLang As AxisVM.ELanguage) As String Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.GetTranslatedMenuItemText
        ' Languages not listed fall back to the English text.
        Select Case PrgLang
            Case AxisVM.ELanguage.lngGerman
                Return "Lastübertragung"
            Case AxisVM.ELanguage.lngFrench
                Return "Transfert de charge"
            Case AxisVM.ELanguage.lngItalian
                Return "Trasferimento di carico"
            Case AxisVM.ELanguage.lngCzech
                Return "Přenos zatížení"
            Case AxisVM.ELanguage.lngSlovakian
                Return "Prenos zaťaženia"
            Case AxisVM.ELanguage.lngPolish
                Return "Import/eksport obciążeń"
            Case Else
                Return "Load transference"
        End Select

    End Function

    ' Returns the text for the menu entry
    Public ReadOnly Property MenuItemText As String Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.MenuItemText
        Get
            ' Returns the German text for every language. Translated texts come only from
            ' GetTranslatedMenuItemText.
            Return "Lastübertragung"
        End Get
    End Property

    ' Returns the plugin version for compatibility check
    Public ReadOnly Property PluginVersion As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.PluginVersion
        Get
            Return 2
        End Get
    End Property

    Public ReadOnly Property IsPluginModalWindow As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsPluginModalWindow
        Get
            ' 1 reports the plugin window as modal.
            Return 1
        End Get
    End Property

    Public Property AxisVMMainFormHandle As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.AxisVMMainFormHandle
        Get
            Return _AxisVMMainFormHandle
        End Get
        Set(value As Integer)
            _AxisVMMainFormHandle = value
        End Set
    End Property

    ' To be used as a paren windows in backstage functions
    Public Property AxisVMApplicationHandle As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.AxisVMApplicationHandle
        Get
            Return _AxisVMApplicationHandle
        End Get
        Set(value As Integer)
            _AxisVMApplicationHandle = value
        End Set
    End Property


#End Region

End Class
