Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  Eine stark typisierte Ressourcenklasse zum Suchen von lokalisierten Zeichenfolgen usw.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Public Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Gibt die zwischengespeicherte ResourceManager-Instanz zurück, die von dieser Klasse verwendet wird.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Welravik.Apps.Core.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Überschreibt die CurrentUICulture-Eigenschaft des aktuellen Threads für alle
        '''  Ressourcenzuordnungen, die diese stark typisierte Ressourcenklasse verwenden.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property CheckBoxStart_DE() As String
            Get
                Return ResourceManager.GetString("CheckBoxStart_DE", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property CheckBoxStart_EN() As String
            Get
                Return ResourceManager.GetString("CheckBoxStart_EN", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property CheckBoxStart_FR() As String
            Get
                Return ResourceManager.GetString("CheckBoxStart_FR", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property DEMOVERSION_CZ() As String
            Get
                Return ResourceManager.GetString("DEMOVERSION_CZ", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property DEMOVERSION_DE() As String
            Get
                Return ResourceManager.GetString("DEMOVERSION_DE", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property DEMOVERSION_EN() As String
            Get
                Return ResourceManager.GetString("DEMOVERSION_EN", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property DEMOVERSION_FR() As String
            Get
                Return ResourceManager.GetString("DEMOVERSION_FR", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property DEMOVERSION_IT() As String
            Get
                Return ResourceManager.GetString("DEMOVERSION_IT", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property DEMOVERSION_PTBR() As String
            Get
                Return ResourceManager.GetString("DEMOVERSION_PTBR", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die Es sind keine Updates verfügbar ähnelt.
        '''</summary>
        Public ReadOnly Property KeineUpdates_DE() As String
            Get
                Return ResourceManager.GetString("KeineUpdates_DE", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die No updates available ähnelt.
        '''</summary>
        Public ReadOnly Property KeineUpdates_EN() As String
            Get
                Return ResourceManager.GetString("KeineUpdates_EN", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die Aucune mise à jour disponible ähnelt.
        '''</summary>
        Public ReadOnly Property KeineUpdates_FR() As String
            Get
                Return ResourceManager.GetString("KeineUpdates_FR", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property nav_bg_active() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nav_bg_active", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property nav_bg_disabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nav_bg_disabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property nav_bg_inactive() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nav_bg_inactive", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property nav_bg_pressed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nav_bg_pressed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Neues_Logo_2020_rgb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Neues_Logo_2020_rgb", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die Folgende Version ist verfügbar: ähnelt.
        '''</summary>
        Public ReadOnly Property neueVersion_DE() As String
            Get
                Return ResourceManager.GetString("neueVersion_DE", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die Following version is available: ähnelt.
        '''</summary>
        Public ReadOnly Property neueVersion_EN() As String
            Get
                Return ResourceManager.GetString("neueVersion_EN", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die Nouvelle version disponible: ähnelt.
        '''</summary>
        Public ReadOnly Property neueVersion_FR() As String
            Get
                Return ResourceManager.GetString("neueVersion_FR", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property solutions_logo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("solutions logo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property SupportLink() As String
            Get
                Return ResourceManager.GetString("SupportLink", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon ähnlich wie (Symbol).
        '''</summary>
        Public ReadOnly Property UPD() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("UPD", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property UPD16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UPD16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property UPD24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UPD24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property UPD32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UPD32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property UPD48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UPD48", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property UPD64() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UPD64", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die Es steht ein neues Update zur Verfügung: ähnelt.
        '''</summary>
        Public ReadOnly Property UpdateGefunden_DE() As String
            Get
                Return ResourceManager.GetString("UpdateGefunden_DE", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die An update is available: ähnelt.
        '''</summary>
        Public ReadOnly Property UpdateGefunden_EN() As String
            Get
                Return ResourceManager.GetString("UpdateGefunden_EN", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die Une mise à jour est disponible: ähnelt.
        '''</summary>
        Public ReadOnly Property UpdateGefunden_FR() As String
            Get
                Return ResourceManager.GetString("UpdateGefunden_FR", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
