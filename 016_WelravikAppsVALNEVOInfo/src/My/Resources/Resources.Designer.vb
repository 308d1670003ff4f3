Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Public Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Welravik.Apps.VALNEVO.Info.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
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
        
        Public ReadOnly Property btnVerk_DE() As String
            Get
                Return ResourceManager.GetString("btnVerk_DE", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property btnVerk_EN() As String
            Get
                Return ResourceManager.GetString("btnVerk_EN", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property btnVerk_FR() As String
            Get
                Return ResourceManager.GetString("btnVerk_FR", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property btnVerk_HU() As String
            Get
                Return ResourceManager.GetString("btnVerk_HU", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property btnVerk_IT() As String
            Get
                Return ResourceManager.GetString("btnVerk_IT", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Handbuch_DE() As String
            Get
                Return ResourceManager.GetString("Handbuch_DE", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Handbuch_EN() As String
            Get
                Return ResourceManager.GetString("Handbuch_EN", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Handbuch_FR() As String
            Get
                Return ResourceManager.GetString("Handbuch_FR", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Handbuch_HU() As String
            Get
                Return ResourceManager.GetString("Handbuch_HU", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Handbuch_IT() As String
            Get
                Return ResourceManager.GetString("Handbuch_IT", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Manual() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Manual", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Public ReadOnly Property nav_bg_active() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nav_bg_active", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property nav_bg_inactive() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nav_bg_inactive", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property ReleaseInfo_DE() As String
            Get
                Return ResourceManager.GetString("ReleaseInfo_DE", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property ReleaseInfo_EN() As String
            Get
                Return ResourceManager.GetString("ReleaseInfo_EN", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property ReleaseInfo_FR() As String
            Get
                Return ResourceManager.GetString("ReleaseInfo_FR", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property ReleaseInfo_HU() As String
            Get
                Return ResourceManager.GetString("ReleaseInfo_HU", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property ReleaseInfo_IT() As String
            Get
                Return ResourceManager.GetString("ReleaseInfo_IT", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property ReleaseNotes() As String
            Get
                Return ResourceManager.GetString("ReleaseNotes", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property tabVerk_DE() As String
            Get
                Return ResourceManager.GetString("tabVerk_DE", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property tabVerk_EN() As String
            Get
                Return ResourceManager.GetString("tabVerk_EN", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property tabVerk_FR() As String
            Get
                Return ResourceManager.GetString("tabVerk_FR", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property tabVerk_HU() As String
            Get
                Return ResourceManager.GetString("tabVerk_HU", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property tabVerk_IT() As String
            Get
                Return ResourceManager.GetString("tabVerk_IT", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property TWKName_DE() As String
            Get
                Return ResourceManager.GetString("TWKName_DE", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property TWKName_EN() As String
            Get
                Return ResourceManager.GetString("TWKName_EN", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property TWKName_FR() As String
            Get
                Return ResourceManager.GetString("TWKName_FR", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property TWKName_HU() As String
            Get
                Return ResourceManager.GetString("TWKName_HU", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property TWKName_IT() As String
            Get
                Return ResourceManager.GetString("TWKName_IT", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property txtMeldungVerk_DE() As String
            Get
                Return ResourceManager.GetString("txtMeldungVerk_DE", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property txtMeldungVerk_EN() As String
            Get
                Return ResourceManager.GetString("txtMeldungVerk_EN", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property txtMeldungVerk_FR() As String
            Get
                Return ResourceManager.GetString("txtMeldungVerk_FR", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property txtMeldungVerk_HU() As String
            Get
                Return ResourceManager.GetString("txtMeldungVerk_HU", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property txtMeldungVerk_IT() As String
            Get
                Return ResourceManager.GetString("txtMeldungVerk_IT", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
