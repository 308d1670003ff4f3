Public Class AxisVMPluginFunctions : Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3

    '***************************************************************************
    '***************************************************************************
    '*** Propreties of the class AxisVMPluginFunctions                       ***
    '*** ONLY READ                                                           ***
    '***************************************************************************
    '***************************************************************************

    '***************************************************************************
    '*** Caption of the menu item of the AxisVM plugin menu (e.g. [Run PlugIn]) 
    '*** This text would be displayed in the AxisVM plugin menu 
    '*** Maximum characters : 255
    '*** MUST DEFINE IT
    '***************************************************************************
    ReadOnly Property MenuItemText() As String Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.MenuItemText
        Get
            ' Same text as the German entry in GetTranslatedMenuItemText.
            Return "Bemessung von Erdbebenwänden"
        End Get
    End Property

    '***************************************************************************
    '*** If the plugin uses Modal Window or not 
    '    0 - USE NO MODAL WINDOW (the plugin needs to define a REALTIME CALCULATE FUNCTION that is always called)
    '    1 - USES MODAL WINDOW (IF THE WINDOW IS CLOSED WITHOUT ANY NEW MODAL SELECTION, IT WILL BE CONSIDERED CANCELLED)
    '*** DONT CALL IAxisVMApplication.SetEventWindowByForm(Me.Handle,this) or any modal selection function by IAxisVMModel with False value!
    '*** MUST DEFINE IT
    '***************************************************************************
    ReadOnly Property IsPluginModalWindow() As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsPluginModalWindow
        Get
            ' 1 declares a modal window. If the window closes without a new modal selection,
            ' AxisVM treats the run as cancelled.
            Return 1
        End Get
    End Property

    '***************************************************************************
    '*** The version of the IAxisVMDotNetPluginInterface() which is implemented 
    '    0 - IMPLEMENTS EVERY METHODS WITHOUT CHECKING THE PARMETERS (DO NOT USE IT)
    '    1 - IMPLEMENTS ONLY IAxisVMDotNetPluginInterface() and checks that the iAxisVMApp != null in every method    
    '***************************************************************************
    ReadOnly Property PluginVersion() As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.PluginVersion
        Get
            Return 2
        End Get
    End Property

    '***************************************************************************
    '***************************************************************************
    '*** Constructor of the class AxisVMPluginFunctions                      ***
    '*** DONT even define constructors for the class, the default one       ***
    '*** will be used in any case no matter if you define one or not.       ***
    '***************************************************************************
    '***************************************************************************

    '***************************************************************************
    '***************************************************************************
    '*** Proceties used for the communication with AxisVM                    ***
    '*** Can be WRITE or READ according to need of the plugin               ***
    '***************************************************************************
    '***************************************************************************

    '***************************************************************************
    '*** Handle of AxisVM's main window : IAxisVMApplication.MainFormHandle *** 
    '*** Can be used as 'this.Handle.ToInt32()' in the 'InitPlugin()' method ***
    '***************************************************************************
    Private _AxisVMMainFormHandle As Integer = 0
    Property AxisVMMainFormHandle() As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.AxisVMMainFormHandle
        Get
            Return _AxisVMMainFormHandle
        End Get
        Set(ByVal value As Integer)
            ' Stored as given; this class only reads it back.
            _AxisVMMainFormHandle = value
        End Set
    End Property

    '***************************************************************************
    '*** Handle of AxisVM's InterOp application object : IAxisVMApplication ***
    '*** DO NOT FREE OR DELETE THIS OBJECT, IT WILL BE SET TO NOTHING      ***
    '*** WHEN THE PLUGIN IS DEINITALIZED                                   ***
    '***************************************************************************
    Private _AxisVMApplicationHandle As Integer = 0
    Property AxisVMApplicationHandle() As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.AxisVMApplicationHandle
        Get
            Return _AxisVMApplicationHandle
        End Get
        Set(ByVal value As Integer)
            ' Stored as given; this class only reads it back.
            _AxisVMApplicationHandle = value
        End Set
    End Property

    '***************************************************************************
    '***************************************************************************
    '*** Methods of the class AxisVMPluginFunctions                          ***
    '***************************************************************************
    '***************************************************************************

    '***************************************************************************
    '*** COMDeInit is the last method of the plugin 
    '*** that will be called when the plugin is deinitialized
    '*** DO NOT TRY TO RESTART THE APPLICATION HERE! 
    '*** Put the code to deinitialize if something should be done
    '*** THE VARIABLES AND PROPERTIES ARE READABLE HERE 
    '***************************************************************************
    Sub DeinitPlugin(ByVal iAxisVMApp As AxisVM.AxisVMApplicationClass) _
    Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.DeinitPlugin
        'Don't remove the following lines
        System.GC.Collect()
        ' Collect and then wait for finalizers, so objects left by the plugin are finalized while
        ' AxisVM deinitializes it.
        System.GC.WaitForPendingFinalizers()
    End Sub

    '***************************************************************************
    '***************************************************************************
    '*** Callback functions that are called from AxisVM                      ***
    '***************************************************************************
    '***************************************************************************

    '***************************************************************************
    '*** IsMenuItemEnabled is used to define if the menu item should be enabled 
    '*** Must return a value in the interval [0,1]
    '*** The functions is called when AxisVM makes a calculation on 
    '*** enabling/disabling the menu items if needed.
    '*** MUST DEFINE IT
    '***************************************************************************
    Function IsMenuItemEnabled(ByVal iAxisVMApp As AxisVM.AxisVMApplicationClass) As Integer _
    Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsMenuItemEnabled
        ' Always enabled, whatever the state of the model.
        Return 1
    End Function

    '***************************************************************************
    '*** IsMenuItemVisible is used to define if the menu item should be visible 
    '*** Must return a value in the interval [0,1]
    '*** The functions is called when AxisVM makes a calculation on 
    '*** visibility of the menu items if needed. 
    '*** MUST DEFINE IT
    '***************************************************************************
    Function IsMenuItemVisible(ByVal iAxisVMApp As AxisVM.AxisVMApplicationClass) As Integer _
    Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsMenuItemVisible
        ' Always visible, whatever the state of the model.
        Return 1
    End Function

    '***************************************************************************
    '*** This function is the function called when the user clicks on the menu.
    '***  iAxisApp contains an IAxisApp object corresponding with the actual state 
    '***  of the AxisVM application.
    '*** The function must return with an integer value, which shows the 
    '*** status of the execution: 
    '***     <0: error, >=0 OK
    '***************************************************************************
    Public Function MenuItemClick_v2(iAxisVMApp As AxisVM.AxisVMApplicationClass) As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.MenuItemClick_v2

        ' One dialog instance is created per menu click and reused for every pass of the loop
        ' below, so its state carries over between the selection steps.
        Dim scrWallDefinition As New WallDefinition

        ' Set before Setup and the loop, since everything below reaches AxisVM through
        ' ClassAxisVMVariables.
        ClassAxisVMVariables.AxisApp = iAxisVMApp

        Dim iResult As Integer = 0

        Try
            Dim sPictogramm As String
            Dim dummy As Integer

            ' The result of Setup becomes a suffix for every resource key below. For a result "X",
            ' the node prompt is read from "txtKnoten_X". The four keys used below must exist for
            ' every suffix Setup can return.
            sPictogramm = "_" & scrWallDefinition.Setup

            ' The dialog is shown again until it ends with OK or Cancel. Each selection branch
            ' below sets an "After" state, so the next pass reopens the dialog with the selection
            ' done in AxisVM.
            Do While ClassAxisVMVariables.UserResult <> ClassAxisVMVariables.EUserResult.eurOK And ClassAxisVMVariables.UserResult <> ClassAxisVMVariables.EUserResult.eurCancel
                scrWallDefinition.ShowDialog()

                'Aktualisiert das Modell (AxisVM) um das Pictogramm und die Beschriftung der Domänen zu löschen.
                ClassAxisVMVariables.AxisModel.Refresh()

                ' AxisVM is made visible after the dialog closes, so the engineer can pick in the
                ' model during the modal selection.
                ClassAxisVMVariables.AxisApp.Visible = AxisVM.ELongBoolean.lbTrue

                If ClassAxisVMVariables.UserResult = ClassAxisVMVariables.EUserResult.eurSelectDomain Then
                    'Die Fläche auswählen, für die die Stahlbetonbemessung ausgeführt werden soll.
                    dummy = ClassAxisVMVariables.AxisModel.StartModalSelection _
                        (My.Resources.ResourceManager.GetString("txtBereichMeldung" & sPictogramm), AxisVM.ELongBoolean.lbTrue, ChrW(17))
                    ' Without this state change the loop would start the same selection again
                    ' instead of returning to the dialog.
                    ClassAxisVMVariables.UserResult = ClassAxisVMVariables.EUserResult.eurAfterSelectDomain
                End If

                If ClassAxisVMVariables.UserResult = ClassAxisVMVariables.EUserResult.eurSelectNodes Then
                    dummy = ClassAxisVMVariables.AxisModel.StartModalSelection _
                        (My.Resources.ResourceManager.GetString("txtKnoten" & sPictogramm), AxisVM.ELongBoolean.lbTrue, ChrW(1))

                    'Aktualisiert das Modell (AxisVM) um das Pictogramm und die Beschriftung der Knoten zu löschen.
                    'Die Knoten im ResultDiagram werten aus welche Knoten bearbeitet werden sollen. Die Auswahl kommt aus AxisVM
                    'weshalb das Löschen der Knoten-Pictogramme sonst nicht funktioniert. 
                    ClassAxisVMVariables.AxisModel.Refresh()
                    ' Hands the node selection back to the dialog on the next pass.
                    ClassAxisVMVariables.UserResult = ClassAxisVMVariables.EUserResult.eurAfterSelectNodes
                End If

                If ClassAxisVMVariables.UserResult = ClassAxisVMVariables.EUserResult.eurSelectNodesHoriz Then
                    Dim dummy2 As Integer = 0
                    ' Repeats until exactly one node is selected; a selection of zero or several
                    ' nodes shows a message and starts the selection again. Selecting exactly one
                    ' node is the only way out of this loop.
                    Do While dummy2 <> 1
                        dummy = ClassAxisVMVariables.AxisModel.StartModalSelection _
                            (My.Resources.ResourceManager.GetString("txtKnotenEinsp" & sPictogramm), AxisVM.ELongBoolean.lbTrue, ChrW(1))
                        Dim par As System.Array = Nothing
                        ' Only the return value, compared with 1 as the number of selected nodes,
                        ' decides here; the ids in par are not used.
                        dummy2 = ClassAxisVMVariables.AxisNodes.GetSelectedItemIds(par)
                        If dummy2 <> 1 Then
                            MsgBox(My.Resources.ResourceManager.GetString("txtNurEinen" & sPictogramm))
                        End If

                    Loop

                    ' Only set after exactly one clamping node has been selected.
                    ClassAxisVMVariables.UserResult = ClassAxisVMVariables.EUserResult.eurAfterSelectNodesHoriz
                End If
            Loop

        Catch ex As Exception

            iResult = -1

            ' With no dongle text the crash is logged under "0000". Exceptions are only logged;
            ' they are not rethrown.
            If ClassAxisVMVariables.Dongle.ToString <> "" Then
                Welravik.Apps.Core.AppUseLogger.LogAppCrash(Str(ClassAxisVMVariables.Dongle), "EVDELIX", CStr(ClassAxisVMVariables.Version))
            Else
                Welravik.Apps.Core.AppUseLogger.LogAppCrash("0000", "EVDELIX", CStr(ClassAxisVMVariables.Version))
            End If

        End Try

        'The following lines are only necessary in case of newer AxisVM versions and closing in the plugin.
        ClassAxisVMVariables.AxisApp.ApplicationClose = AxisVM.EApplicationClose.acEnableNoWarning
        ' Releases this reference to the application object, so the collection below can free it.
        ClassAxisVMVariables.AxisApp = Nothing

        'This approach solves the problem of the memory overflow.
        'This prevents usage of objects that doesnt cleared from memory (see dongl-object). 
        System.GC.Collect()
        ' Collect and then wait for finalizers, so wrappers released above are finalized before
        ' control returns to AxisVM.
        System.GC.WaitForPendingFinalizers()

        ' 0 (OK), or -1 when an exception was caught and logged above.
        Return iResult

    End Function

    '***************************************************************************
    '*** COMInitPlugin is the before the first menu item clicked 
    '*** THE VARIABLES AND PROPERTIES ARE READABLE HERE 
    '*** DO NOT TRY TO RESTART THE APPLICATION HERE! 
    '***************************************************************************
    Sub InitPlugin(ByVal iAxisVMApp As AxisVM.AxisVMApplicationClass) _
    Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.InitPlugin
        'Don't remove the following lines
        System.GC.Collect()
        ' Same collect-and-wait sequence as in DeinitPlugin, run before the first menu click.
        System.GC.WaitForPendingFinalizers()
    End Sub

    ''' <summary>
    ''' Only German, French and Portuguese have their own text here.
    ''' </summary>
    Function GetTranslatedMenuItemText(PrgLang As AxisVM.ELanguage) As String Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.GetTranslatedMenuItemText
        Select Case PrgLang
            Case AxisVM.ELanguage.lngGerman : Return "Bemessung von Erdbebenwänden"
            Case AxisVM.ELanguage.lngFrench : Return "Dimensionnement de refends parasismiques"
            Case AxisVM.ELanguage.lngPortuguese : Return "Dimensionamento de paredes sísmicas"
        End Select
        ' Every other language, English included, gets this English text.
        Return "Capacity design of walls"
    End Function

End Class
