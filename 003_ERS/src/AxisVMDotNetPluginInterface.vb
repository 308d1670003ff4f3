''' <summary>
''' Two host-facing classes let AxisVM start an equivalent-force dialog: one through the menu-plugin
''' interface and one through the add-on interface, which adds a toolbar button. Both answer the
''' host's queries with fixed values: labels per language, enabled and visible flags, version
''' numbers and a modal flag. Both also store the window handles the host hands over. On a click or
''' execute call, each class runs its own execute. That method puts the application into the shared
''' AxisVMVariables.fAxApp, sets up an ErsatzKraftMaske form and reshows it until the user confirms,
''' starting an AxisVM modal selection in between when asked. After init, deinit and execution
''' calls, a forced garbage collection releases .NET wrappers around AxisVM COM objects.
''' </summary>
Public Class AxisVMPluginFunctions
    Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3


    ' Private variables
    '
    Private _AxisVMMainFormHandle As Integer = 0
    ''' <summary>
    ''' The host-supplied handles are only stored and returned; nothing in this class reads them.
    ''' </summary>
    Private _AxisVMApplicationHandle As Integer = 0

    '
    ' Standard Plugin Interface
    '
    Public Property AxisVMApplicationHandle() As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.AxisVMApplicationHandle
        Get
            Return _AxisVMApplicationHandle
        End Get
        Set(ByVal value As Integer)
            _AxisVMApplicationHandle = value
        End Set
    End Property


    Public Property AxisVMMainFormHandle() As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.AxisVMMainFormHandle
        Get
            Return _AxisVMMainFormHandle
        End Get
        Set(ByVal value As Integer)
            _AxisVMMainFormHandle = value
        End Set
    End Property


    ''' <summary>
    ''' Collect finds unreachable runtime-callable wrappers and WaitForPendingFinalizers lets their
    ''' finalizers run, so COM references to AxisVM are dropped now rather than at a later
    ''' collection. Collect alone only queues those finalizers, which is why the wait must follow
    ''' it.
    ''' </summary>
    Public Sub DeinitPlugin(ByVal iAxisVMApp As AxisVM.AxisVMApplicationClass) Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.DeinitPlugin
        ' GARBAGE COLLECTION OF AxisVM COM OBJECT
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()
    End Sub


    ''' <summary>
    ''' Returns 1 without looking at the application, so the menu item is enabled in every model
    ''' state.
    ''' </summary>
    Public Function IsMenuItemEnabled(ByVal iAxisVMApp As AxisVM.AxisVMApplicationClass) As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsMenuItemEnabled
        IsMenuItemEnabled = 1
    End Function


    ''' <summary>
    ''' Likewise returns 1 in every state, keeping the menu item visible.
    ''' </summary>
    Public Function IsMenuItemVisible(ByVal iAxisVMApp As AxisVM.AxisVMApplicationClass) As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsMenuItemVisible
        IsMenuItemVisible = 1
    End Function


    ''' <summary>
    ''' The dialog runs synchronously inside execute. The collection afterwards releases COM
    ''' wrappers created during the run before control returns to AxisVM, and the result is 0 in
    ''' every case that returns.
    ''' </summary>
    Public Function MenuItemClick_v2(ByVal iAxisVMApp As AxisVM.AxisVMApplicationClass) As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.MenuItemClick_v2

        execute(iAxisVMApp)

        ' GARBAGE COLLECTION OF AxisVM COM OBJECT
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()
        MenuItemClick_v2 = 0
    End Function
    ''' <summary>
    ''' This class's own copy of the dialog run. Exceptions from the form are not caught here and
    ''' pass to the caller, unlike ErsatzkraftAddOn.execute, which logs them.
    ''' </summary>
    Public Sub execute(ByVal iaxApp As AxisVM.AxisVMApplication)

        Dim EKF As New ErsatzKraftMaske
        ' The application is stored in the shared AxisVMVariables before Setup and the dialog run,
        ' so anything that reads fAxApp during them refers to this call's application. It stays
        ' set after the method returns.
        AxisVMVariables.fAxApp = iaxApp

        EKF.Setup()

        ' The loop ends only when UserResult is eurOK. Trace: the user asks to select, so the
        ' result is eurSelect; the AxisVM selection runs; the result becomes eurAfterSelection;
        ' the loop reopens the dialog; the user confirms, giving eurOK, and the loop exits.
        Do Until EKF.UserResult = eUserResult.eurOK
            EKF.ShowDialog()
            If EKF.UserResult = eUserResult.eurSelect Then
                ' The prompt is looked up under "VonModellText" followed by the form's
                ' ResourceEnding, so each ending needs a matching resource key; GetString returns
                ' Nothing for a missing key. AxisModel is not assigned here and must already hold
                ' the model.
                AxisVMVariables.AxisModel.StartModalSelection(My.Resources.ResourceManager.GetString("VonModellText" + EKF.ResourceEnding), AxisVM.ELongBoolean.lbTrue, ChrW(1))
                EKF.UserResult = eUserResult.eurAfterSelection
            End If
        Loop
        EKF.Dispose()
    End Sub

    ''' <summary>
    ''' No setup happens at init besides the collection; all state for a run is created in execute.
    ''' </summary>
    Public Sub InitPlugin(ByVal iAxisVMApp As AxisVM.AxisVMApplicationClass) Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.InitPlugin

        ' GARBAGE COLLECTION OF AxisVM COM OBJECT
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()
    End Sub


    ''' <summary>
    ''' The label is chosen from the host's language enum; English and any language not listed fall
    ''' through to the English text.
    ''' </summary>
    Public Function GetTranslatedMenuItemText(ByVal PrgLang As AxisVM.ELanguage) As String Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.GetTranslatedMenuItemText

        Select Case PrgLang
            Case AxisVM.ELanguage.lngGerman

                ' Translate menu item text to German
                GetTranslatedMenuItemText = "Ersatzkraftverfahren"

            Case AxisVM.ELanguage.lngFrench

                ' Translate menu item text to French
                GetTranslatedMenuItemText = "Forces de remplacement"

            Case AxisVM.ELanguage.lngItalian

                ' Translate menu item text to Italian
                GetTranslatedMenuItemText = "Forze equivalenti"

            Case AxisVM.ELanguage.lngCzech

                ' Translate menu item text to Czech
                GetTranslatedMenuItemText = "Ekvivalentní síly"

            Case Else
                ' Default language is English
                GetTranslatedMenuItemText = "Equivalent Forces"

        End Select

    End Function


    ''' <summary>
    ''' Returns a fixed German label regardless of language; GetTranslatedMenuItemText supplies the
    ''' per-language variants.
    ''' </summary>
    Public ReadOnly Property MenuItemText() As String Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.MenuItemText
        Get
            MenuItemText = "Ersatzkraftverfahren"
        End Get
    End Property


    Public ReadOnly Property PluginVersion() As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.PluginVersion
        Get
            PluginVersion = 2
        End Get
    End Property


    ''' <summary>
    ''' Returns 1 here, while ErsatzkraftAddOn reports 0 for both of its modal flags.
    ''' </summary>
    Public ReadOnly Property IsPluginModalWindow() As Integer Implements AxisVMDotNetPluginInterface_v2_3.IAxisVMDotNetPluginInterface_v2_3.IsPluginModalWindow
        Get
            IsPluginModalWindow = 1
        End Get
    End Property


End Class

''' <summary>
''' Add-on variant of the same tool. It offers a toolbar button (icon, hint text and placement ids)
''' and a menu entry whose enabled and visible queries both return 0, and it runs the dialog through
''' its own execute with crash logging.
''' </summary>
Public Class ErsatzkraftAddOn
    Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0

    ''' <summary>
    ''' This one field backs both Addon_FormHandle and AxisVMMainFormHandle, so setting either
    ''' property changes what both return.
    ''' </summary>
    Private _AxisVMMainFormHandle As Integer = 0
    Private _AxisVMApplicationHandle As Integer = 0


    Public ReadOnly Property Addon_ButtonPlaceFormId() As Integer Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0.Addon_ButtonPlaceFormId
        Get
            Return 0
        End Get
    End Property


    Public ReadOnly Property Addon_ButtonPlaceToolbarId() As Integer Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0.Addon_ButtonPlaceToolbarId
        Get
            Return 2
        End Get
    End Property


    Public Sub Addon_Deinit(ByVal iAxisVMApp As Object) Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0.Addon_Deinit

        ' GARBAGE COLLECTION OF AxisVM COM OBJECT
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()
    End Sub


    ''' <summary>
    ''' The Object argument is cast with CType, which throws InvalidCastException if it is not an
    ''' AxisVMApplication; that happens before execute's Try block, so such a failure is not logged.
    ''' </summary>
    Public Function Addon_Execute(ByVal iAxisVMApp As Object) As Integer Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0.Addon_Execute
        execute(CType(iAxisVMApp, AxisVM.AxisVMApplication))
        ' GARBAGE COLLECTION OF AxisVM COM OBJECT
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()
        Return 0
    End Function


    Public Property Addon_FormHandle() As Integer Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0.Addon_FormHandle
        Get
            Return _AxisVMMainFormHandle
        End Get
        Set(ByVal value As Integer)
            _AxisVMMainFormHandle = value
        End Set
    End Property


    ''' <summary>
    ''' Takes integer language codes rather than the enum: 2, 10, 5 and 13 pick the German, French,
    ''' Italian and Czech texts, and every other value picks English.
    ''' </summary>
    Public Function Addon_GetTranslatedHintText(ByVal PrgLang As Integer) As String Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0.Addon_GetTranslatedHintText

        Select Case PrgLang
            Case 2

                ' Translate menu item text to German
                Addon_GetTranslatedHintText = "Ersatzkraftverfahren"

            Case 10

                ' Translate menu item text to French
                Addon_GetTranslatedHintText = "Forces de remplacement"

            Case 5

                ' Translate menu item text to Italian
                Addon_GetTranslatedHintText = "Forze equivalenti"

            Case 13

                ' Translate menu item text to Czech
                Addon_GetTranslatedHintText = "Ekvivalentní síly"

            Case Else
                ' Default language is English
                Addon_GetTranslatedHintText = "Equivalent Forces"

        End Select
    End Function


    Public ReadOnly Property Addon_HintText() As String Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0.Addon_HintText
        Get
            Return "Ersatzkraftverfahren"
        End Get
    End Property


    ''' <summary>
    ''' Each read rebuilds the icon. The ERS2 resource is shrunk to 22×22 with GetThumbnailImage,
    ''' copied into a new Bitmap, encoded as BMP into a memory stream and returned as a byte array.
    ''' </summary>
    Public ReadOnly Property Addon_IconBitmap() As Byte() Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0.Addon_IconBitmap
        Get

            Dim aTempBitmap As Bitmap = My.Resources.ERS2

            Dim AddOnWidth As Integer = 22
            Dim AddOnHeight As Integer = 22


            ' resize image

            Dim AddOnThumbnail As Drawing.Image = aTempBitmap.GetThumbnailImage(AddOnWidth, AddOnHeight, Nothing, IntPtr.Zero)
            Dim AddOnThumbnailBitmap As New Bitmap(AddOnThumbnail)
            ' convert image to stream
            Dim AddOnImageInMemoryStream As New IO.MemoryStream
            AddOnThumbnailBitmap.Save(AddOnImageInMemoryStream, System.Drawing.Imaging.ImageFormat.Bmp)
            ' write stream to byte () array
            Dim AddOnBytes As Byte() = AddOnImageInMemoryStream.ToArray()
            ' ToArray has already copied the buffer, so disposing the stream and the images
            ' afterwards leaves AddOnBytes intact.
            AddOnImageInMemoryStream.Dispose()
            AddOnThumbnailBitmap.Dispose()
            AddOnThumbnail.Dispose()
            aTempBitmap.Dispose()
            Return AddOnBytes


        End Get
    End Property


    Public ReadOnly Property Addon_IconBitmapTransparentColor() As Integer Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0.Addon_IconBitmapTransparentColor
        Get
            Dim TransparentColor As Integer
            ' Color.White.ToArgb() is 0xFFFFFFFF, which as a signed Integer is -1; that number is
            ' what the host receives as the icon's transparent colour.
            TransparentColor = System.Drawing.Color.White.ToArgb()
            Return TransparentColor
        End Get
    End Property


    Public Sub Addon_Init(ByVal iAxisVMApp As Object) Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0.Addon_Init

        ' GARBAGE COLLECTION OF AxisVM COM OBJECT
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()
    End Sub


    ''' <summary>
    ''' Unlike the menu queries further down, the toolbar button is reported enabled here and
    ''' visible below in every state.
    ''' </summary>
    Public Function Addon_IsItemEnabled(ByVal iAxisVMApp As Object) As Integer Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0.Addon_IsItemEnabled

        ' GARBAGE COLLECTION OF AxisVM COM OBJECT
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()
        Return 1
    End Function


    Public Function Addon_IsItemVisible(ByVal iAxisVMApp As Object) As Integer Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0.Addon_IsItemVisible

        ' GARBAGE COLLECTION OF AxisVM COM OBJECT
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()
        Return 1
    End Function


    ''' <summary>
    ''' Returns 0, marking the add-on window as not modal; Plugin_IsModalWindow also returns 0.
    ''' </summary>
    Public ReadOnly Property Addon_IsModalWindow() As Integer Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0.Addon_IsModalWindow
        Get
            Return 0
        End Get
    End Property


    Public Property AxisVMApplicationHandle() As Integer Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0.AxisVMApplicationHandle
        Get
            Return _AxisVMApplicationHandle
        End Get
        Set(ByVal value As Integer)
            _AxisVMApplicationHandle = value
        End Set
    End Property


    Public Property AxisVMMainFormHandle() As Integer Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0.AxisVMMainFormHandle
        Get
            Return _AxisVMMainFormHandle
        End Get
        Set(ByVal value As Integer)
            _AxisVMMainFormHandle = value
        End Set
    End Property


    Public Sub Plugin_Deinit(ByVal iAxisVMApp As Object) Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0.Plugin_Deinit
        ' GARBAGE COLLECTION OF AxisVM COM OBJECT
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()
    End Sub


    ''' <summary>
    ''' Follows the same path as Addon_Execute, so the button route and the menu route run the
    ''' identical dialog and logging.
    ''' </summary>
    Public Function Plugin_Execute(ByVal iAxisVMApp As Object) As Integer Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0.Plugin_Execute
        execute(CType(iAxisVMApp, AxisVM.AxisVMApplication))
        ' GARBAGE COLLECTION OF AxisVM COM OBJECT
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()
        Return 0
    End Function

    Public Function Plugin_GetTranslatedMenuItemText(ByVal PrgLang As Integer) As String Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0.Plugin_GetTranslatedMenuItemText

        Select Case PrgLang
            Case 2

                ' Translate menu item text to German
                Return "Ersatzkraftverfahren"

            Case 10

                ' Translate menu item text to French
                Return "Forces de remplacement"

            Case 5

                ' Translate menu item text to Italian
                Return "Forze equivalenti"

            Case 13

                ' Translate menu item text to Czech
                Return "Ekvivalentní síly"

            Case Else
                ' Default language is English
                Return "Equivalent Forces"

        End Select
    End Function

    Public Sub Plugin_Init(ByVal iAxisVMApp As Object) Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0.Plugin_Init
        ' GARBAGE COLLECTION OF AxisVM COM OBJECT
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()
    End Sub


    ''' <summary>
    ''' Returns 0 after the collection, so the menu entry is reported disabled, and
    ''' Plugin_IsMenuItemVisible reports it hidden.
    ''' </summary>
    Public Function Plugin_IsMenuItemEnabled(ByVal iAxisVMApp As Object) As Integer Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0.Plugin_IsMenuItemEnabled
        ' GARBAGE COLLECTION OF AxisVM COM OBJECT
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()

        Return 0  ' Menu item is disabled


    End Function


    Public Function Plugin_IsMenuItemVisible(ByVal iAxisVMApp As Object) As Integer Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0.Plugin_IsMenuItemVisible
        ' GARBAGE COLLECTION OF AxisVM COM OBJECT
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()
        Return 0
    End Function


    Public ReadOnly Property Plugin_IsModalWindow() As Integer Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0.Plugin_IsModalWindow
        Get
            Return 0
        End Get
    End Property


    Public ReadOnly Property Plugin_MenuItemText() As String Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0.Plugin_MenuItemText
        Get
            Return "Ersatzkraftverfahren"
        End Get
    End Property


    Public ReadOnly Property SubVersion() As Integer Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0.SubVersion
        Get
            Return 0
        End Get
    End Property


    Public ReadOnly Property Version() As Integer Implements AxisVMDotNetAddonPluginInterface_v1_0.IAxisVMDotNetAddonPluginInterface_v1_0.Version
        Get
            Return 2
        End Get
    End Property

    ''' <summary>
    ''' Runs the same dialog loop as AxisVMPluginFunctions.execute, but an exception from Setup, the
    ''' dialog or the selection is caught, logged as a crash and not rethrown.
    ''' </summary>
    Public Sub execute(ByVal iaxApp As AxisVM.AxisVMApplication)
        Dim EKF As New ErsatzKraftMaske
        AxisVMVariables.fAxApp = iaxApp

        Try
            EKF.Setup()

            Do Until EKF.UserResult = eUserResult.eurOK
                EKF.ShowDialog()
                If EKF.UserResult = eUserResult.eurSelect Then
                    AxisVMVariables.AxisModel.StartModalSelection(My.Resources.ResourceManager.GetString("VonModellText" + EKF.ResourceEnding), AxisVM.ELongBoolean.lbTrue, ChrW(1))
                    EKF.UserResult = eUserResult.eurAfterSelection
                End If
            Loop

        Catch ex As System.Exception
            ' A non-empty Dongle value is passed through Str as the crash id; otherwise the fixed
            ' id "0000" is logged. Modul and Version come from the same form, as it stood when the
            ' exception occurred.
            If EKF.Dongle.ToString <> "" Then
                Welravik.Apps.Core.AppUseLogger.LogAppCrash(Str(EKF.Dongle), EKF.Modul, CStr(EKF.Version))
            Else
                Welravik.Apps.Core.AppUseLogger.LogAppCrash("0000", EKF.Modul, CStr(EKF.Version))
            End If
        Finally
            ' Finally disposes the form on both the normal path and the exception path.
            EKF.Dispose()
        End Try

    End Sub
End Class
