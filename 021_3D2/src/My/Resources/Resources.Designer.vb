Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("_3D2.Resources", GetType(Resources).Assembly)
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
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property cbNewLoadCases_Text_CZ() As String
            Get
                Return ResourceManager.GetString("cbNewLoadCases_Text_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cbNewLoadCases_Text_DE() As String
            Get
                Return ResourceManager.GetString("cbNewLoadCases_Text_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cbNewLoadCases_Text_EN() As String
            Get
                Return ResourceManager.GetString("cbNewLoadCases_Text_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cbNewLoadCases_Text_FR() As String
            Get
                Return ResourceManager.GetString("cbNewLoadCases_Text_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cbNewLoadCases_Text_HU() As String
            Get
                Return ResourceManager.GetString("cbNewLoadCases_Text_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cbNewLoadCases_Text_PL() As String
            Get
                Return ResourceManager.GetString("cbNewLoadCases_Text_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cbNewLoadCases_Text_SK() As String
            Get
                Return ResourceManager.GetString("cbNewLoadCases_Text_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property fuss() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fuss", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property kopf_print() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kopf_print", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TELTEREL_exakt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TELTEREL-exakt", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TELTEREL_Mittelwert() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TELTEREL-Mittelwert", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TELTEREL_Mittelwert_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TELTEREL-Mittelwert+", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TELTEREL_Netz() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TELTEREL-Netz", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TELTEREL_Netz_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TELTEREL-Netz+", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TELTEREL_Teilung() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TELTEREL-Teilung", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TELTEREL_Teilung_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TELTEREL-Teilung+", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ModulName_CZ() As String
            Get
                Return ResourceManager.GetString("ModulName_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ModulName_DE() As String
            Get
                Return ResourceManager.GetString("ModulName_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ModulName_EN() As String
            Get
                Return ResourceManager.GetString("ModulName_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ModulName_FR() As String
            Get
                Return ResourceManager.GetString("ModulName_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ModulName_HU() As String
            Get
                Return ResourceManager.GetString("ModulName_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ModulName_PL() As String
            Get
                Return ResourceManager.GetString("ModulName_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ModulName_SK() As String
            Get
                Return ResourceManager.GetString("ModulName_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nav_bg_active() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nav_bg_active", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nav_bg_disabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nav_bg_disabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nav_bg_inactive() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nav_bg_inactive", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nav_bg_pressed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nav_bg_pressed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ReleaseInfo_CZ() As String
            Get
                Return ResourceManager.GetString("ReleaseInfo_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ReleaseInfo_DE() As String
            Get
                Return ResourceManager.GetString("ReleaseInfo_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ReleaseInfo_EN() As String
            Get
                Return ResourceManager.GetString("ReleaseInfo_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ReleaseInfo_FR() As String
            Get
                Return ResourceManager.GetString("ReleaseInfo_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ReleaseInfo_HU() As String
            Get
                Return ResourceManager.GetString("ReleaseInfo_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ReleaseInfo_PL() As String
            Get
                Return ResourceManager.GetString("ReleaseInfo_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ReleaseInfo_SK() As String
            Get
                Return ResourceManager.GetString("ReleaseInfo_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ReleaseNotes() As String
            Get
                Return ResourceManager.GetString("ReleaseNotes", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Abbrechen_CZ() As String
            Get
                Return ResourceManager.GetString("str_Abbrechen_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Abbrechen_DE() As String
            Get
                Return ResourceManager.GetString("str_Abbrechen_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Abbrechen_EN() As String
            Get
                Return ResourceManager.GetString("str_Abbrechen_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Abbrechen_FR() As String
            Get
                Return ResourceManager.GetString("str_Abbrechen_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Abbrechen_HU() As String
            Get
                Return ResourceManager.GetString("str_Abbrechen_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Abbrechen_PL() As String
            Get
                Return ResourceManager.GetString("str_Abbrechen_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Abbrechen_SK() As String
            Get
                Return ResourceManager.GetString("str_Abbrechen_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_and_LineLenght_CZ() As String
            Get
                Return ResourceManager.GetString("str_and_LineLenght_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_and_LineLenght_DE() As String
            Get
                Return ResourceManager.GetString("str_and_LineLenght_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_and_LineLenght_EN() As String
            Get
                Return ResourceManager.GetString("str_and_LineLenght_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_and_LineLenght_FR() As String
            Get
                Return ResourceManager.GetString("str_and_LineLenght_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_and_LineLenght_HU() As String
            Get
                Return ResourceManager.GetString("str_and_LineLenght_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_and_LineLenght_PL() As String
            Get
                Return ResourceManager.GetString("str_and_LineLenght_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_and_LineLenght_SK() As String
            Get
                Return ResourceManager.GetString("str_and_LineLenght_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Automatisch_generierten_Namen_CZ() As String
            Get
                Return ResourceManager.GetString("str_Automatisch_generierten_Namen_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Automatisch_generierten_Namen_DE() As String
            Get
                Return ResourceManager.GetString("str_Automatisch_generierten_Namen_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Automatisch_generierten_Namen_EN() As String
            Get
                Return ResourceManager.GetString("str_Automatisch_generierten_Namen_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Automatisch_generierten_Namen_FR() As String
            Get
                Return ResourceManager.GetString("str_Automatisch_generierten_Namen_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Automatisch_generierten_Namen_HU() As String
            Get
                Return ResourceManager.GetString("str_Automatisch_generierten_Namen_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Automatisch_generierten_Namen_PL() As String
            Get
                Return ResourceManager.GetString("str_Automatisch_generierten_Namen_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Automatisch_generierten_Namen_SK() As String
            Get
                Return ResourceManager.GetString("str_Automatisch_generierten_Namen_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_AxisVM_Apps_Lastubertragung_CZ() As String
            Get
                Return ResourceManager.GetString("str_AxisVM_Apps_Lastubertragung_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_AxisVM_Apps_Lastubertragung_DE() As String
            Get
                Return ResourceManager.GetString("str_AxisVM_Apps_Lastubertragung_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_AxisVM_Apps_Lastubertragung_EN() As String
            Get
                Return ResourceManager.GetString("str_AxisVM_Apps_Lastubertragung_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_AxisVM_Apps_Lastubertragung_FR() As String
            Get
                Return ResourceManager.GetString("str_AxisVM_Apps_Lastubertragung_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_AxisVM_Apps_Lastubertragung_HU() As String
            Get
                Return ResourceManager.GetString("str_AxisVM_Apps_Lastubertragung_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_AxisVM_Apps_Lastubertragung_PL() As String
            Get
                Return ResourceManager.GetString("str_AxisVM_Apps_Lastubertragung_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_AxisVM_Apps_Lastubertragung_SK() As String
            Get
                Return ResourceManager.GetString("str_AxisVM_Apps_Lastubertragung_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Benutzerdefiniert_CZ() As String
            Get
                Return ResourceManager.GetString("str_Benutzerdefiniert_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Benutzerdefiniert_DE() As String
            Get
                Return ResourceManager.GetString("str_Benutzerdefiniert_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Benutzerdefiniert_EN() As String
            Get
                Return ResourceManager.GetString("str_Benutzerdefiniert_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Benutzerdefiniert_FR() As String
            Get
                Return ResourceManager.GetString("str_Benutzerdefiniert_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Benutzerdefiniert_HU() As String
            Get
                Return ResourceManager.GetString("str_Benutzerdefiniert_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Benutzerdefiniert_PL() As String
            Get
                Return ResourceManager.GetString("str_Benutzerdefiniert_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Benutzerdefiniert_SK() As String
            Get
                Return ResourceManager.GetString("str_Benutzerdefiniert_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Cleaning_up_model_CZ() As String
            Get
                Return ResourceManager.GetString("str_Cleaning_up_model_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Cleaning_up_model_DE() As String
            Get
                Return ResourceManager.GetString("str_Cleaning_up_model_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Cleaning_up_model_EN() As String
            Get
                Return ResourceManager.GetString("str_Cleaning_up_model_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Cleaning_up_model_FR() As String
            Get
                Return ResourceManager.GetString("str_Cleaning_up_model_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Cleaning_up_model_HU() As String
            Get
                Return ResourceManager.GetString("str_Cleaning_up_model_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Cleaning_up_model_PL() As String
            Get
                Return ResourceManager.GetString("str_Cleaning_up_model_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Cleaning_up_model_SK() As String
            Get
                Return ResourceManager.GetString("str_Cleaning_up_model_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_COM_Server_Version_CZ() As String
            Get
                Return ResourceManager.GetString("str_COM_Server_Version_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_COM_Server_Version_DE() As String
            Get
                Return ResourceManager.GetString("str_COM_Server_Version_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_COM_Server_Version_EN() As String
            Get
                Return ResourceManager.GetString("str_COM_Server_Version_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_COM_Server_Version_FR() As String
            Get
                Return ResourceManager.GetString("str_COM_Server_Version_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_COM_Server_Version_HU() As String
            Get
                Return ResourceManager.GetString("str_COM_Server_Version_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_COM_Server_Version_PL() As String
            Get
                Return ResourceManager.GetString("str_COM_Server_Version_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_COM_Server_Version_SK() As String
            Get
                Return ResourceManager.GetString("str_COM_Server_Version_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Compare_CZ() As String
            Get
                Return ResourceManager.GetString("str_Compare_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Compare_DE() As String
            Get
                Return ResourceManager.GetString("str_Compare_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Compare_EN() As String
            Get
                Return ResourceManager.GetString("str_Compare_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Compare_FR() As String
            Get
                Return ResourceManager.GetString("str_Compare_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Compare_HU() As String
            Get
                Return ResourceManager.GetString("str_Compare_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Compare_PL() As String
            Get
                Return ResourceManager.GetString("str_Compare_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Compare_SK() As String
            Get
                Return ResourceManager.GetString("str_Compare_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_concentrated_load_CZ() As String
            Get
                Return ResourceManager.GetString("str_Creating_concentrated_load_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_concentrated_load_DE() As String
            Get
                Return ResourceManager.GetString("str_Creating_concentrated_load_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_concentrated_load_EN() As String
            Get
                Return ResourceManager.GetString("str_Creating_concentrated_load_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_concentrated_load_FR() As String
            Get
                Return ResourceManager.GetString("str_Creating_concentrated_load_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_concentrated_load_HU() As String
            Get
                Return ResourceManager.GetString("str_Creating_concentrated_load_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_concentrated_load_PL() As String
            Get
                Return ResourceManager.GetString("str_Creating_concentrated_load_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_concentrated_load_SK() As String
            Get
                Return ResourceManager.GetString("str_Creating_concentrated_load_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_line_load_CZ() As String
            Get
                Return ResourceManager.GetString("str_Creating_line_load_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_line_load_DE() As String
            Get
                Return ResourceManager.GetString("str_Creating_line_load_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_line_load_EN() As String
            Get
                Return ResourceManager.GetString("str_Creating_line_load_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_line_load_FR() As String
            Get
                Return ResourceManager.GetString("str_Creating_line_load_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_line_load_HU() As String
            Get
                Return ResourceManager.GetString("str_Creating_line_load_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_line_load_PL() As String
            Get
                Return ResourceManager.GetString("str_Creating_line_load_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_line_load_SK() As String
            Get
                Return ResourceManager.GetString("str_Creating_line_load_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_line_support_CZ() As String
            Get
                Return ResourceManager.GetString("str_Creating_line_support_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_line_support_DE() As String
            Get
                Return ResourceManager.GetString("str_Creating_line_support_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_line_support_EN() As String
            Get
                Return ResourceManager.GetString("str_Creating_line_support_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_line_support_FR() As String
            Get
                Return ResourceManager.GetString("str_Creating_line_support_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_line_support_HU() As String
            Get
                Return ResourceManager.GetString("str_Creating_line_support_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_line_support_PL() As String
            Get
                Return ResourceManager.GetString("str_Creating_line_support_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_line_support_SK() As String
            Get
                Return ResourceManager.GetString("str_Creating_line_support_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_model_domains_CZ() As String
            Get
                Return ResourceManager.GetString("str_Creating_model_domains_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_model_domains_DE() As String
            Get
                Return ResourceManager.GetString("str_Creating_model_domains_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_model_domains_EN() As String
            Get
                Return ResourceManager.GetString("str_Creating_model_domains_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_model_domains_FR() As String
            Get
                Return ResourceManager.GetString("str_Creating_model_domains_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_model_domains_HU() As String
            Get
                Return ResourceManager.GetString("str_Creating_model_domains_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_model_domains_PL() As String
            Get
                Return ResourceManager.GetString("str_Creating_model_domains_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_model_domains_SK() As String
            Get
                Return ResourceManager.GetString("str_Creating_model_domains_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_nodal_support_CZ() As String
            Get
                Return ResourceManager.GetString("str_Creating_nodal_support_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_nodal_support_DE() As String
            Get
                Return ResourceManager.GetString("str_Creating_nodal_support_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_nodal_support_EN() As String
            Get
                Return ResourceManager.GetString("str_Creating_nodal_support_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_nodal_support_FR() As String
            Get
                Return ResourceManager.GetString("str_Creating_nodal_support_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_nodal_support_HU() As String
            Get
                Return ResourceManager.GetString("str_Creating_nodal_support_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_nodal_support_PL() As String
            Get
                Return ResourceManager.GetString("str_Creating_nodal_support_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Creating_nodal_support_SK() As String
            Get
                Return ResourceManager.GetString("str_Creating_nodal_support_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Decken_in_der_gleichen_Hohe_CZ() As String
            Get
                Return ResourceManager.GetString("str_Decken_in_der_gleichen_Hohe_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Decken_in_der_gleichen_Hohe_DE() As String
            Get
                Return ResourceManager.GetString("str_Decken_in_der_gleichen_Hohe_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Decken_in_der_gleichen_Hohe_EN() As String
            Get
                Return ResourceManager.GetString("str_Decken_in_der_gleichen_Hohe_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Decken_in_der_gleichen_Hohe_FR() As String
            Get
                Return ResourceManager.GetString("str_Decken_in_der_gleichen_Hohe_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Decken_in_der_gleichen_Hohe_HU() As String
            Get
                Return ResourceManager.GetString("str_Decken_in_der_gleichen_Hohe_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Decken_in_der_gleichen_Hohe_PL() As String
            Get
                Return ResourceManager.GetString("str_Decken_in_der_gleichen_Hohe_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Decken_in_der_gleichen_Hohe_SK() As String
            Get
                Return ResourceManager.GetString("str_Decken_in_der_gleichen_Hohe_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Der_Prozedur_wurde_abgebrochen_CZ() As String
            Get
                Return ResourceManager.GetString("str_Der_Prozedur_wurde_abgebrochen_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Der_Prozedur_wurde_abgebrochen_DE() As String
            Get
                Return ResourceManager.GetString("str_Der_Prozedur_wurde_abgebrochen_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Der_Prozedur_wurde_abgebrochen_EN() As String
            Get
                Return ResourceManager.GetString("str_Der_Prozedur_wurde_abgebrochen_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Der_Prozedur_wurde_abgebrochen_FR() As String
            Get
                Return ResourceManager.GetString("str_Der_Prozedur_wurde_abgebrochen_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Der_Prozedur_wurde_abgebrochen_HU() As String
            Get
                Return ResourceManager.GetString("str_Der_Prozedur_wurde_abgebrochen_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Der_Prozedur_wurde_abgebrochen_PL() As String
            Get
                Return ResourceManager.GetString("str_Der_Prozedur_wurde_abgebrochen_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Der_Prozedur_wurde_abgebrochen_SK() As String
            Get
                Return ResourceManager.GetString("str_Der_Prozedur_wurde_abgebrochen_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Domain_with_index_not_found_CZ() As String
            Get
                Return ResourceManager.GetString("str_Domain_with_index_not_found_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Domain_with_index_not_found_DE() As String
            Get
                Return ResourceManager.GetString("str_Domain_with_index_not_found_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Domain_with_index_not_found_EN() As String
            Get
                Return ResourceManager.GetString("str_Domain_with_index_not_found_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Domain_with_index_not_found_FR() As String
            Get
                Return ResourceManager.GetString("str_Domain_with_index_not_found_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Domain_with_index_not_found_HU() As String
            Get
                Return ResourceManager.GetString("str_Domain_with_index_not_found_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Domain_with_index_not_found_PL() As String
            Get
                Return ResourceManager.GetString("str_Domain_with_index_not_found_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Domain_with_index_not_found_SK() As String
            Get
                Return ResourceManager.GetString("str_Domain_with_index_not_found_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Domains_CZ() As String
            Get
                Return ResourceManager.GetString("str_Domains_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Domains_DE() As String
            Get
                Return ResourceManager.GetString("str_Domains_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Domains_EN() As String
            Get
                Return ResourceManager.GetString("str_Domains_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Domains_FR() As String
            Get
                Return ResourceManager.GetString("str_Domains_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Domains_HU() As String
            Get
                Return ResourceManager.GetString("str_Domains_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Domains_PL() As String
            Get
                Return ResourceManager.GetString("str_Domains_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Domains_SK() As String
            Get
                Return ResourceManager.GetString("str_Domains_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Adding_Line_CZ() As String
            Get
                Return ResourceManager.GetString("str_Error_Adding_Line_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Adding_Line_DE() As String
            Get
                Return ResourceManager.GetString("str_Error_Adding_Line_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Adding_Line_EN() As String
            Get
                Return ResourceManager.GetString("str_Error_Adding_Line_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Adding_Line_FR() As String
            Get
                Return ResourceManager.GetString("str_Error_Adding_Line_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Adding_Line_HU() As String
            Get
                Return ResourceManager.GetString("str_Error_Adding_Line_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Adding_Line_PL() As String
            Get
                Return ResourceManager.GetString("str_Error_Adding_Line_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Adding_Line_SK() As String
            Get
                Return ResourceManager.GetString("str_Error_Adding_Line_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_CZ() As String
            Get
                Return ResourceManager.GetString("str_Error_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_DE() As String
            Get
                Return ResourceManager.GetString("str_Error_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_EN() As String
            Get
                Return ResourceManager.GetString("str_Error_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_FR() As String
            Get
                Return ResourceManager.GetString("str_Error_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_HU() As String
            Get
                Return ResourceManager.GetString("str_Error_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Line_CZ() As String
            Get
                Return ResourceManager.GetString("str_Error_Line_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Line_DE() As String
            Get
                Return ResourceManager.GetString("str_Error_Line_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Line_EN() As String
            Get
                Return ResourceManager.GetString("str_Error_Line_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Line_FR() As String
            Get
                Return ResourceManager.GetString("str_Error_Line_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Line_HU() As String
            Get
                Return ResourceManager.GetString("str_Error_Line_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Line_PL() As String
            Get
                Return ResourceManager.GetString("str_Error_Line_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Line_SK() As String
            Get
                Return ResourceManager.GetString("str_Error_Line_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_PL() As String
            Get
                Return ResourceManager.GetString("str_Error_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Read_Section_CZ() As String
            Get
                Return ResourceManager.GetString("str_Error_Read_Section_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Read_Section_DE() As String
            Get
                Return ResourceManager.GetString("str_Error_Read_Section_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Read_Section_EN() As String
            Get
                Return ResourceManager.GetString("str_Error_Read_Section_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Read_Section_FR() As String
            Get
                Return ResourceManager.GetString("str_Error_Read_Section_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Read_Section_HU() As String
            Get
                Return ResourceManager.GetString("str_Error_Read_Section_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Read_Section_PL() As String
            Get
                Return ResourceManager.GetString("str_Error_Read_Section_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Read_Section_SK() As String
            Get
                Return ResourceManager.GetString("str_Error_Read_Section_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_saving_model_CZ() As String
            Get
                Return ResourceManager.GetString("str_Error_saving_model_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_saving_model_DE() As String
            Get
                Return ResourceManager.GetString("str_Error_saving_model_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_saving_model_EN() As String
            Get
                Return ResourceManager.GetString("str_Error_saving_model_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_saving_model_FR() As String
            Get
                Return ResourceManager.GetString("str_Error_saving_model_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_saving_model_HU() As String
            Get
                Return ResourceManager.GetString("str_Error_saving_model_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_saving_model_PL() As String
            Get
                Return ResourceManager.GetString("str_Error_saving_model_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_saving_model_SK() As String
            Get
                Return ResourceManager.GetString("str_Error_saving_model_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Section_ID_CZ() As String
            Get
                Return ResourceManager.GetString("str_Error_Section_ID_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Section_ID_DE() As String
            Get
                Return ResourceManager.GetString("str_Error_Section_ID_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Section_ID_EN() As String
            Get
                Return ResourceManager.GetString("str_Error_Section_ID_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Section_ID_FR() As String
            Get
                Return ResourceManager.GetString("str_Error_Section_ID_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Section_ID_HU() As String
            Get
                Return ResourceManager.GetString("str_Error_Section_ID_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Section_ID_PL() As String
            Get
                Return ResourceManager.GetString("str_Error_Section_ID_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_Section_ID_SK() As String
            Get
                Return ResourceManager.GetString("str_Error_Section_ID_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error_SK() As String
            Get
                Return ResourceManager.GetString("str_Error_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error1_CZ() As String
            Get
                Return ResourceManager.GetString("str_Error1_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error1_DE() As String
            Get
                Return ResourceManager.GetString("str_Error1_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error1_EN() As String
            Get
                Return ResourceManager.GetString("str_Error1_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error1_FR() As String
            Get
                Return ResourceManager.GetString("str_Error1_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error1_HU() As String
            Get
                Return ResourceManager.GetString("str_Error1_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error1_PL() As String
            Get
                Return ResourceManager.GetString("str_Error1_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Error1_SK() As String
            Get
                Return ResourceManager.GetString("str_Error1_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Exporteinstellungen_CZ() As String
            Get
                Return ResourceManager.GetString("str_Exporteinstellungen_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Exporteinstellungen_DE() As String
            Get
                Return ResourceManager.GetString("str_Exporteinstellungen_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Exporteinstellungen_EN() As String
            Get
                Return ResourceManager.GetString("str_Exporteinstellungen_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Exporteinstellungen_FR() As String
            Get
                Return ResourceManager.GetString("str_Exporteinstellungen_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Exporteinstellungen_HU() As String
            Get
                Return ResourceManager.GetString("str_Exporteinstellungen_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Exporteinstellungen_PL() As String
            Get
                Return ResourceManager.GetString("str_Exporteinstellungen_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Exporteinstellungen_SK() As String
            Get
                Return ResourceManager.GetString("str_Exporteinstellungen_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Exportieren_CZ() As String
            Get
                Return ResourceManager.GetString("str_Exportieren_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Exportieren_DE() As String
            Get
                Return ResourceManager.GetString("str_Exportieren_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Exportieren_EN() As String
            Get
                Return ResourceManager.GetString("str_Exportieren_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Exportieren_FR() As String
            Get
                Return ResourceManager.GetString("str_Exportieren_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Exportieren_HU() As String
            Get
                Return ResourceManager.GetString("str_Exportieren_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Exportieren_PL() As String
            Get
                Return ResourceManager.GetString("str_Exportieren_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Exportieren_SK() As String
            Get
                Return ResourceManager.GetString("str_Exportieren_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Fertig_CZ() As String
            Get
                Return ResourceManager.GetString("str_Fertig_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Fertig_DE() As String
            Get
                Return ResourceManager.GetString("str_Fertig_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Fertig_EN() As String
            Get
                Return ResourceManager.GetString("str_Fertig_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Fertig_FR() As String
            Get
                Return ResourceManager.GetString("str_Fertig_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Fertig_HU() As String
            Get
                Return ResourceManager.GetString("str_Fertig_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Fertig_PL() As String
            Get
                Return ResourceManager.GetString("str_Fertig_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Fertig_SK() As String
            Get
                Return ResourceManager.GetString("str_Fertig_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_for_load_case_CZ() As String
            Get
                Return ResourceManager.GetString("str_for_load_case_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_for_load_case_DE() As String
            Get
                Return ResourceManager.GetString("str_for_load_case_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_for_load_case_EN() As String
            Get
                Return ResourceManager.GetString("str_for_load_case_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_for_load_case_FR() As String
            Get
                Return ResourceManager.GetString("str_for_load_case_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_for_load_case_HU() As String
            Get
                Return ResourceManager.GetString("str_for_load_case_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_for_load_case_PL() As String
            Get
                Return ResourceManager.GetString("str_for_load_case_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_for_load_case_SK() As String
            Get
                Return ResourceManager.GetString("str_for_load_case_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ganze_Lange_CZ() As String
            Get
                Return ResourceManager.GetString("str_Ganze_Lange_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ganze_Lange_DE() As String
            Get
                Return ResourceManager.GetString("str_Ganze_Lange_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ganze_Lange_EN() As String
            Get
                Return ResourceManager.GetString("str_Ganze_Lange_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ganze_Lange_FR() As String
            Get
                Return ResourceManager.GetString("str_Ganze_Lange_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ganze_Lange_HU() As String
            Get
                Return ResourceManager.GetString("str_Ganze_Lange_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ganze_Lange_PL() As String
            Get
                Return ResourceManager.GetString("str_Ganze_Lange_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ganze_Lange_SK() As String
            Get
                Return ResourceManager.GetString("str_Ganze_Lange_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Genaue_Verteilung_CZ() As String
            Get
                Return ResourceManager.GetString("str_Genaue_Verteilung_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Genaue_Verteilung_DE() As String
            Get
                Return ResourceManager.GetString("str_Genaue_Verteilung_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Genaue_Verteilung_EN() As String
            Get
                Return ResourceManager.GetString("str_Genaue_Verteilung_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Genaue_Verteilung_FR() As String
            Get
                Return ResourceManager.GetString("str_Genaue_Verteilung_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Genaue_Verteilung_HU() As String
            Get
                Return ResourceManager.GetString("str_Genaue_Verteilung_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Genaue_Verteilung_PL() As String
            Get
                Return ResourceManager.GetString("str_Genaue_Verteilung_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Genaue_Verteilung_SK() As String
            Get
                Return ResourceManager.GetString("str_Genaue_Verteilung_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Gültigen_Ordner_CZ() As String
            Get
                Return ResourceManager.GetString("str_Gültigen_Ordner_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Gültigen_Ordner_DE() As String
            Get
                Return ResourceManager.GetString("str_Gültigen_Ordner_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Gültigen_Ordner_EN() As String
            Get
                Return ResourceManager.GetString("str_Gültigen_Ordner_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Gültigen_Ordner_FR() As String
            Get
                Return ResourceManager.GetString("str_Gültigen_Ordner_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Gültigen_Ordner_HU() As String
            Get
                Return ResourceManager.GetString("str_Gültigen_Ordner_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Gültigen_Ordner_PL() As String
            Get
                Return ResourceManager.GetString("str_Gültigen_Ordner_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Gültigen_Ordner_SK() As String
            Get
                Return ResourceManager.GetString("str_Gültigen_Ordner_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_kein_Netz_CZ() As String
            Get
                Return ResourceManager.GetString("str_kein_Netz_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_kein_Netz_DE() As String
            Get
                Return ResourceManager.GetString("str_kein_Netz_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_kein_Netz_EN() As String
            Get
                Return ResourceManager.GetString("str_kein_Netz_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_kein_Netz_HU() As String
            Get
                Return ResourceManager.GetString("str_kein_Netz_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_kein_Netz_PL() As String
            Get
                Return ResourceManager.GetString("str_kein_Netz_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_kein_Netz_SK() As String
            Get
                Return ResourceManager.GetString("str_kein_Netz_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keine_Ergebnisse_CZ() As String
            Get
                Return ResourceManager.GetString("str_keine_Ergebnisse_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keine_Ergebnisse_DE() As String
            Get
                Return ResourceManager.GetString("str_keine_Ergebnisse_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keine_Ergebnisse_EN() As String
            Get
                Return ResourceManager.GetString("str_keine_Ergebnisse_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keine_Ergebnisse_FR() As String
            Get
                Return ResourceManager.GetString("str_keine_Ergebnisse_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keine_Ergebnisse_HU() As String
            Get
                Return ResourceManager.GetString("str_keine_Ergebnisse_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keine_Ergebnisse_PL() As String
            Get
                Return ResourceManager.GetString("str_keine_Ergebnisse_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keine_Ergebnisse_SK() As String
            Get
                Return ResourceManager.GetString("str_keine_Ergebnisse_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Keine_gultige_Lizenz_CZ() As String
            Get
                Return ResourceManager.GetString("str_Keine_gultige_Lizenz_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Keine_gultige_Lizenz_DE() As String
            Get
                Return ResourceManager.GetString("str_Keine_gultige_Lizenz_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Keine_gultige_Lizenz_EN() As String
            Get
                Return ResourceManager.GetString("str_Keine_gultige_Lizenz_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Keine_gultige_Lizenz_FR() As String
            Get
                Return ResourceManager.GetString("str_Keine_gultige_Lizenz_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Keine_gultige_Lizenz_HU() As String
            Get
                Return ResourceManager.GetString("str_Keine_gultige_Lizenz_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Keine_gultige_Lizenz_PL() As String
            Get
                Return ResourceManager.GetString("str_Keine_gultige_Lizenz_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Keine_gultige_Lizenz_SK() As String
            Get
                Return ResourceManager.GetString("str_Keine_gultige_Lizenz_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Konstante_Verteilung_CZ() As String
            Get
                Return ResourceManager.GetString("str_Konstante_Verteilung_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Konstante_Verteilung_DE() As String
            Get
                Return ResourceManager.GetString("str_Konstante_Verteilung_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Konstante_Verteilung_EN() As String
            Get
                Return ResourceManager.GetString("str_Konstante_Verteilung_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Konstante_Verteilung_FR() As String
            Get
                Return ResourceManager.GetString("str_Konstante_Verteilung_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Konstante_Verteilung_HU() As String
            Get
                Return ResourceManager.GetString("str_Konstante_Verteilung_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Konstante_Verteilung_PL() As String
            Get
                Return ResourceManager.GetString("str_Konstante_Verteilung_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Konstante_Verteilung_SK() As String
            Get
                Return ResourceManager.GetString("str_Konstante_Verteilung_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Lasten_aus_oberen_Geschossen_CZ() As String
            Get
                Return ResourceManager.GetString("str_Lasten_aus_oberen_Geschossen_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Lasten_aus_oberen_Geschossen_DE() As String
            Get
                Return ResourceManager.GetString("str_Lasten_aus_oberen_Geschossen_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Lasten_aus_oberen_Geschossen_EN() As String
            Get
                Return ResourceManager.GetString("str_Lasten_aus_oberen_Geschossen_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Lasten_aus_oberen_Geschossen_FR() As String
            Get
                Return ResourceManager.GetString("str_Lasten_aus_oberen_Geschossen_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Lasten_aus_oberen_Geschossen_HU() As String
            Get
                Return ResourceManager.GetString("str_Lasten_aus_oberen_Geschossen_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Lasten_aus_oberen_Geschossen_PL() As String
            Get
                Return ResourceManager.GetString("str_Lasten_aus_oberen_Geschossen_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Lasten_aus_oberen_Geschossen_SK() As String
            Get
                Return ResourceManager.GetString("str_Lasten_aus_oberen_Geschossen_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Lastverteilung_CZ() As String
            Get
                Return ResourceManager.GetString("str_Lastverteilung_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Lastverteilung_DE() As String
            Get
                Return ResourceManager.GetString("str_Lastverteilung_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Lastverteilung_EN() As String
            Get
                Return ResourceManager.GetString("str_Lastverteilung_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Lastverteilung_FR() As String
            Get
                Return ResourceManager.GetString("str_Lastverteilung_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Lastverteilung_HU() As String
            Get
                Return ResourceManager.GetString("str_Lastverteilung_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Lastverteilung_PL() As String
            Get
                Return ResourceManager.GetString("str_Lastverteilung_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Lastverteilung_SK() As String
            Get
                Return ResourceManager.GetString("str_Lastverteilung_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Lizenznehmer_CZ() As String
            Get
                Return ResourceManager.GetString("str_Lizenznehmer_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Lizenznehmer_DE() As String
            Get
                Return ResourceManager.GetString("str_Lizenznehmer_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Lizenznehmer_EN() As String
            Get
                Return ResourceManager.GetString("str_Lizenznehmer_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Lizenznehmer_FR() As String
            Get
                Return ResourceManager.GetString("str_Lizenznehmer_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Lizenznehmer_HU() As String
            Get
                Return ResourceManager.GetString("str_Lizenznehmer_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Lizenznehmer_PL() As String
            Get
                Return ResourceManager.GetString("str_Lizenznehmer_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Lizenznehmer_SK() As String
            Get
                Return ResourceManager.GetString("str_Lizenznehmer_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Namen_CZ() As String
            Get
                Return ResourceManager.GetString("str_Namen_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Namen_DE() As String
            Get
                Return ResourceManager.GetString("str_Namen_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Namen_EN() As String
            Get
                Return ResourceManager.GetString("str_Namen_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Namen_FR() As String
            Get
                Return ResourceManager.GetString("str_Namen_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Namen_HU() As String
            Get
                Return ResourceManager.GetString("str_Namen_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Namen_PL() As String
            Get
                Return ResourceManager.GetString("str_Namen_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Namen_SK() As String
            Get
                Return ResourceManager.GetString("str_Namen_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Netzgrosse_CZ() As String
            Get
                Return ResourceManager.GetString("str_Netzgrosse_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Netzgrosse_DE() As String
            Get
                Return ResourceManager.GetString("str_Netzgrosse_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Netzgrosse_EN() As String
            Get
                Return ResourceManager.GetString("str_Netzgrosse_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Netzgrosse_FR() As String
            Get
                Return ResourceManager.GetString("str_Netzgrosse_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Netzgrosse_HU() As String
            Get
                Return ResourceManager.GetString("str_Netzgrosse_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Netzgrosse_PL() As String
            Get
                Return ResourceManager.GetString("str_Netzgrosse_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Netzgrosse_SK() As String
            Get
                Return ResourceManager.GetString("str_Netzgrosse_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_No_Line_CZ() As String
            Get
                Return ResourceManager.GetString("str_No_Line_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_No_Line_DE() As String
            Get
                Return ResourceManager.GetString("str_No_Line_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_No_Line_EN() As String
            Get
                Return ResourceManager.GetString("str_No_Line_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_No_Line_FR() As String
            Get
                Return ResourceManager.GetString("str_No_Line_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_No_Line_HU() As String
            Get
                Return ResourceManager.GetString("str_No_Line_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_No_Line_PL() As String
            Get
                Return ResourceManager.GetString("str_No_Line_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_No_Line_SK() As String
            Get
                Return ResourceManager.GetString("str_No_Line_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_no_slab_selected_CZ() As String
            Get
                Return ResourceManager.GetString("str_no_slab_selected_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_no_slab_selected_DE() As String
            Get
                Return ResourceManager.GetString("str_no_slab_selected_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_no_slab_selected_EN() As String
            Get
                Return ResourceManager.GetString("str_no_slab_selected_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_no_slab_selected_FR() As String
            Get
                Return ResourceManager.GetString("str_no_slab_selected_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_no_slab_selected_HU() As String
            Get
                Return ResourceManager.GetString("str_no_slab_selected_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_no_slab_selected_PL() As String
            Get
                Return ResourceManager.GetString("str_no_slab_selected_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_no_slab_selected_SK() As String
            Get
                Return ResourceManager.GetString("str_no_slab_selected_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_OK_CZ() As String
            Get
                Return ResourceManager.GetString("str_OK_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_OK_DE() As String
            Get
                Return ResourceManager.GetString("str_OK_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_OK_EN() As String
            Get
                Return ResourceManager.GetString("str_OK_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_OK_FR() As String
            Get
                Return ResourceManager.GetString("str_OK_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_OK_HU() As String
            Get
                Return ResourceManager.GetString("str_OK_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_OK_PL() As String
            Get
                Return ResourceManager.GetString("str_OK_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_OK_SK() As String
            Get
                Return ResourceManager.GetString("str_OK_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ordner_CZ() As String
            Get
                Return ResourceManager.GetString("str_Ordner_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ordner_DE() As String
            Get
                Return ResourceManager.GetString("str_Ordner_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ordner_EN() As String
            Get
                Return ResourceManager.GetString("str_Ordner_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ordner_FR() As String
            Get
                Return ResourceManager.GetString("str_Ordner_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ordner_fur_exportierte_Modelle_CZ() As String
            Get
                Return ResourceManager.GetString("str_Ordner_fur_exportierte_Modelle_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ordner_fur_exportierte_Modelle_DE() As String
            Get
                Return ResourceManager.GetString("str_Ordner_fur_exportierte_Modelle_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ordner_fur_exportierte_Modelle_EN() As String
            Get
                Return ResourceManager.GetString("str_Ordner_fur_exportierte_Modelle_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ordner_fur_exportierte_Modelle_FR() As String
            Get
                Return ResourceManager.GetString("str_Ordner_fur_exportierte_Modelle_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ordner_fur_exportierte_Modelle_HU() As String
            Get
                Return ResourceManager.GetString("str_Ordner_fur_exportierte_Modelle_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ordner_fur_exportierte_Modelle_PL() As String
            Get
                Return ResourceManager.GetString("str_Ordner_fur_exportierte_Modelle_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ordner_fur_exportierte_Modelle_SK() As String
            Get
                Return ResourceManager.GetString("str_Ordner_fur_exportierte_Modelle_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ordner_HU() As String
            Get
                Return ResourceManager.GetString("str_Ordner_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ordner_nach_dem_Exportieren_offnen_CZ() As String
            Get
                Return ResourceManager.GetString("str_Ordner_nach_dem_Exportieren_offnen_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ordner_nach_dem_Exportieren_offnen_DE() As String
            Get
                Return ResourceManager.GetString("str_Ordner_nach_dem_Exportieren_offnen_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ordner_nach_dem_Exportieren_offnen_EN() As String
            Get
                Return ResourceManager.GetString("str_Ordner_nach_dem_Exportieren_offnen_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ordner_nach_dem_Exportieren_offnen_FR() As String
            Get
                Return ResourceManager.GetString("str_Ordner_nach_dem_Exportieren_offnen_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ordner_nach_dem_Exportieren_offnen_HU() As String
            Get
                Return ResourceManager.GetString("str_Ordner_nach_dem_Exportieren_offnen_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ordner_nach_dem_Exportieren_offnen_PL() As String
            Get
                Return ResourceManager.GetString("str_Ordner_nach_dem_Exportieren_offnen_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ordner_nach_dem_Exportieren_offnen_SK() As String
            Get
                Return ResourceManager.GetString("str_Ordner_nach_dem_Exportieren_offnen_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ordner_PL() As String
            Get
                Return ResourceManager.GetString("str_Ordner_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ordner_PL1() As String
            Get
                Return ResourceManager.GetString("str_Ordner_PL1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ordner_SK() As String
            Get
                Return ResourceManager.GetString("str_Ordner_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_pbVerteilung_CZ() As String
            Get
                Return ResourceManager.GetString("str_pbVerteilung_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_pbVerteilung_DE() As String
            Get
                Return ResourceManager.GetString("str_pbVerteilung_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_pbVerteilung_EN() As String
            Get
                Return ResourceManager.GetString("str_pbVerteilung_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_pbVerteilung_FR() As String
            Get
                Return ResourceManager.GetString("str_pbVerteilung_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_pbVerteilung_HU() As String
            Get
                Return ResourceManager.GetString("str_pbVerteilung_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_pbVerteilung_PL() As String
            Get
                Return ResourceManager.GetString("str_pbVerteilung_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_pbVerteilung_SK() As String
            Get
                Return ResourceManager.GetString("str_pbVerteilung_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Positiv_Negativ_CZ() As String
            Get
                Return ResourceManager.GetString("str_Positiv_Negativ_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Positiv_Negativ_DE() As String
            Get
                Return ResourceManager.GetString("str_Positiv_Negativ_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Positiv_Negativ_EN() As String
            Get
                Return ResourceManager.GetString("str_Positiv_Negativ_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Positiv_Negativ_FR() As String
            Get
                Return ResourceManager.GetString("str_Positiv_Negativ_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Positiv_Negativ_HU() As String
            Get
                Return ResourceManager.GetString("str_Positiv_Negativ_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Positiv_Negativ_PL() As String
            Get
                Return ResourceManager.GetString("str_Positiv_Negativ_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Positiv_Negativ_SK() As String
            Get
                Return ResourceManager.GetString("str_Positiv_Negativ_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Preparing_Domain_CZ() As String
            Get
                Return ResourceManager.GetString("str_Preparing_Domain_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Preparing_Domain_DE() As String
            Get
                Return ResourceManager.GetString("str_Preparing_Domain_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Preparing_Domain_EN() As String
            Get
                Return ResourceManager.GetString("str_Preparing_Domain_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Preparing_Domain_FR() As String
            Get
                Return ResourceManager.GetString("str_Preparing_Domain_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Preparing_Domain_HU() As String
            Get
                Return ResourceManager.GetString("str_Preparing_Domain_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Preparing_Domain_PL() As String
            Get
                Return ResourceManager.GetString("str_Preparing_Domain_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Preparing_Domain_SK() As String
            Get
                Return ResourceManager.GetString("str_Preparing_Domain_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_column_information_for_CZ() As String
            Get
                Return ResourceManager.GetString("str_Reading_column_information_for_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_column_information_for_DE() As String
            Get
                Return ResourceManager.GetString("str_Reading_column_information_for_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_column_information_for_EN() As String
            Get
                Return ResourceManager.GetString("str_Reading_column_information_for_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_column_information_for_FR() As String
            Get
                Return ResourceManager.GetString("str_Reading_column_information_for_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_column_information_for_HU() As String
            Get
                Return ResourceManager.GetString("str_Reading_column_information_for_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_column_information_for_load_CZ() As String
            Get
                Return ResourceManager.GetString("str_Reading_column_information_for_load_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_column_information_for_load_DE() As String
            Get
                Return ResourceManager.GetString("str_Reading_column_information_for_load_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_column_information_for_load_EN() As String
            Get
                Return ResourceManager.GetString("str_Reading_column_information_for_load_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_column_information_for_load_FR() As String
            Get
                Return ResourceManager.GetString("str_Reading_column_information_for_load_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_column_information_for_load_HU() As String
            Get
                Return ResourceManager.GetString("str_Reading_column_information_for_load_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_column_information_for_load_PL() As String
            Get
                Return ResourceManager.GetString("str_Reading_column_information_for_load_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_column_information_for_load_SK() As String
            Get
                Return ResourceManager.GetString("str_Reading_column_information_for_load_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_column_information_for_PL() As String
            Get
                Return ResourceManager.GetString("str_Reading_column_information_for_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_column_information_for_SK() As String
            Get
                Return ResourceManager.GetString("str_Reading_column_information_for_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_domain_contour_CZ() As String
            Get
                Return ResourceManager.GetString("str_Reading_domain_contour_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_domain_contour_DE() As String
            Get
                Return ResourceManager.GetString("str_Reading_domain_contour_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_domain_contour_EN() As String
            Get
                Return ResourceManager.GetString("str_Reading_domain_contour_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_domain_contour_FR() As String
            Get
                Return ResourceManager.GetString("str_Reading_domain_contour_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_domain_contour_HU() As String
            Get
                Return ResourceManager.GetString("str_Reading_domain_contour_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_domain_contour_PL() As String
            Get
                Return ResourceManager.GetString("str_Reading_domain_contour_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_domain_contour_SK() As String
            Get
                Return ResourceManager.GetString("str_Reading_domain_contour_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_Domain_CZ() As String
            Get
                Return ResourceManager.GetString("str_Reading_Domain_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_Domain_DE() As String
            Get
                Return ResourceManager.GetString("str_Reading_Domain_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_Domain_EN() As String
            Get
                Return ResourceManager.GetString("str_Reading_Domain_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_Domain_FR() As String
            Get
                Return ResourceManager.GetString("str_Reading_Domain_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_Domain_HU() As String
            Get
                Return ResourceManager.GetString("str_Reading_Domain_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_Domain_PL() As String
            Get
                Return ResourceManager.GetString("str_Reading_Domain_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_Domain_SK() As String
            Get
                Return ResourceManager.GetString("str_Reading_Domain_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_nodes_in_level_CZ() As String
            Get
                Return ResourceManager.GetString("str_Reading_nodes_in_level_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_nodes_in_level_DE() As String
            Get
                Return ResourceManager.GetString("str_Reading_nodes_in_level_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_nodes_in_level_EN() As String
            Get
                Return ResourceManager.GetString("str_Reading_nodes_in_level_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_nodes_in_level_FR() As String
            Get
                Return ResourceManager.GetString("str_Reading_nodes_in_level_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_nodes_in_level_HU() As String
            Get
                Return ResourceManager.GetString("str_Reading_nodes_in_level_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_nodes_in_level_PL() As String
            Get
                Return ResourceManager.GetString("str_Reading_nodes_in_level_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_nodes_in_level_SK() As String
            Get
                Return ResourceManager.GetString("str_Reading_nodes_in_level_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_selected_domains_CZ() As String
            Get
                Return ResourceManager.GetString("str_Reading_selected_domains_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_selected_domains_DE() As String
            Get
                Return ResourceManager.GetString("str_Reading_selected_domains_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_selected_domains_EN() As String
            Get
                Return ResourceManager.GetString("str_Reading_selected_domains_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_selected_domains_FR() As String
            Get
                Return ResourceManager.GetString("str_Reading_selected_domains_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_selected_domains_HU() As String
            Get
                Return ResourceManager.GetString("str_Reading_selected_domains_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_selected_domains_PL() As String
            Get
                Return ResourceManager.GetString("str_Reading_selected_domains_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_selected_domains_SK() As String
            Get
                Return ResourceManager.GetString("str_Reading_selected_domains_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_Wall_connected_to_Domain_CZ() As String
            Get
                Return ResourceManager.GetString("str_Reading_Wall_connected_to_Domain_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_Wall_connected_to_Domain_DE() As String
            Get
                Return ResourceManager.GetString("str_Reading_Wall_connected_to_Domain_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_Wall_connected_to_Domain_EN() As String
            Get
                Return ResourceManager.GetString("str_Reading_Wall_connected_to_Domain_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_Wall_connected_to_Domain_FR() As String
            Get
                Return ResourceManager.GetString("str_Reading_Wall_connected_to_Domain_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_Wall_connected_to_Domain_HU() As String
            Get
                Return ResourceManager.GetString("str_Reading_Wall_connected_to_Domain_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_Wall_connected_to_Domain_PL() As String
            Get
                Return ResourceManager.GetString("str_Reading_Wall_connected_to_Domain_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_Wall_connected_to_Domain_SK() As String
            Get
                Return ResourceManager.GetString("str_Reading_Wall_connected_to_Domain_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_wall_information_for_load_CZ() As String
            Get
                Return ResourceManager.GetString("str_Reading_wall_information_for_load_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_wall_information_for_load_DE() As String
            Get
                Return ResourceManager.GetString("str_Reading_wall_information_for_load_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_wall_information_for_load_EN() As String
            Get
                Return ResourceManager.GetString("str_Reading_wall_information_for_load_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_wall_information_for_load_FR() As String
            Get
                Return ResourceManager.GetString("str_Reading_wall_information_for_load_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_wall_information_for_load_HU() As String
            Get
                Return ResourceManager.GetString("str_Reading_wall_information_for_load_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_wall_information_for_load_PL() As String
            Get
                Return ResourceManager.GetString("str_Reading_wall_information_for_load_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_wall_information_for_load_SK() As String
            Get
                Return ResourceManager.GetString("str_Reading_wall_information_for_load_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_wall_information_for_support_CZ() As String
            Get
                Return ResourceManager.GetString("str_Reading_wall_information_for_support_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_wall_information_for_support_DE() As String
            Get
                Return ResourceManager.GetString("str_Reading_wall_information_for_support_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_wall_information_for_support_EN() As String
            Get
                Return ResourceManager.GetString("str_Reading_wall_information_for_support_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_wall_information_for_support_FR() As String
            Get
                Return ResourceManager.GetString("str_Reading_wall_information_for_support_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_wall_information_for_support_HU() As String
            Get
                Return ResourceManager.GetString("str_Reading_wall_information_for_support_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_wall_information_for_support_PL() As String
            Get
                Return ResourceManager.GetString("str_Reading_wall_information_for_support_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Reading_wall_information_for_support_SK() As String
            Get
                Return ResourceManager.GetString("str_Reading_wall_information_for_support_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Returning_to_original_model_CZ() As String
            Get
                Return ResourceManager.GetString("str_Returning_to_original_model_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Returning_to_original_model_DE() As String
            Get
                Return ResourceManager.GetString("str_Returning_to_original_model_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Returning_to_original_model_EN() As String
            Get
                Return ResourceManager.GetString("str_Returning_to_original_model_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Returning_to_original_model_FR() As String
            Get
                Return ResourceManager.GetString("str_Returning_to_original_model_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Returning_to_original_model_HU() As String
            Get
                Return ResourceManager.GetString("str_Returning_to_original_model_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Returning_to_original_model_PL() As String
            Get
                Return ResourceManager.GetString("str_Returning_to_original_model_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Returning_to_original_model_SK() As String
            Get
                Return ResourceManager.GetString("str_Returning_to_original_model_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Save_CZ() As String
            Get
                Return ResourceManager.GetString("str_Save_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Save_DE() As String
            Get
                Return ResourceManager.GetString("str_Save_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Save_EN() As String
            Get
                Return ResourceManager.GetString("str_Save_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Save_FR() As String
            Get
                Return ResourceManager.GetString("str_Save_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Save_HU() As String
            Get
                Return ResourceManager.GetString("str_Save_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Save_PL() As String
            Get
                Return ResourceManager.GetString("str_Save_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Save_SK() As String
            Get
                Return ResourceManager.GetString("str_Save_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Schrage_Bereiche_Rampen_CZ() As String
            Get
                Return ResourceManager.GetString("str_Schrage_Bereiche_Rampen_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Schrage_Bereiche_Rampen_DE() As String
            Get
                Return ResourceManager.GetString("str_Schrage_Bereiche_Rampen_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Schrage_Bereiche_Rampen_EN() As String
            Get
                Return ResourceManager.GetString("str_Schrage_Bereiche_Rampen_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Schrage_Bereiche_Rampen_FR() As String
            Get
                Return ResourceManager.GetString("str_Schrage_Bereiche_Rampen_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Schrage_Bereiche_Rampen_HU() As String
            Get
                Return ResourceManager.GetString("str_Schrage_Bereiche_Rampen_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Schrage_Bereiche_Rampen_PL() As String
            Get
                Return ResourceManager.GetString("str_Schrage_Bereiche_Rampen_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Schrage_Bereiche_Rampen_SK() As String
            Get
                Return ResourceManager.GetString("str_Schrage_Bereiche_Rampen_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_seismicLoad_CZ() As String
            Get
                Return ResourceManager.GetString("str_seismicLoad_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_seismicLoad_DE() As String
            Get
                Return ResourceManager.GetString("str_seismicLoad_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_seismicLoad_EN() As String
            Get
                Return ResourceManager.GetString("str_seismicLoad_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_seismicLoad_FR() As String
            Get
                Return ResourceManager.GetString("str_seismicLoad_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_seismicLoad_HU() As String
            Get
                Return ResourceManager.GetString("str_seismicLoad_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_seismicLoad_PL() As String
            Get
                Return ResourceManager.GetString("str_seismicLoad_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_seismicLoad_SK() As String
            Get
                Return ResourceManager.GetString("str_seismicLoad_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Select_domains_to_export_CZ() As String
            Get
                Return ResourceManager.GetString("str_Select_domains_to_export_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Select_domains_to_export_DE() As String
            Get
                Return ResourceManager.GetString("str_Select_domains_to_export_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Select_domains_to_export_EN() As String
            Get
                Return ResourceManager.GetString("str_Select_domains_to_export_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Select_domains_to_export_FR() As String
            Get
                Return ResourceManager.GetString("str_Select_domains_to_export_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Select_domains_to_export_HU() As String
            Get
                Return ResourceManager.GetString("str_Select_domains_to_export_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Select_domains_to_export_PL() As String
            Get
                Return ResourceManager.GetString("str_Select_domains_to_export_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Select_domains_to_export_SK() As String
            Get
                Return ResourceManager.GetString("str_Select_domains_to_export_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Select_JSON_file_CZ() As String
            Get
                Return ResourceManager.GetString("str_Select_JSON_file_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Select_JSON_file_DE() As String
            Get
                Return ResourceManager.GetString("str_Select_JSON_file_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Select_JSON_file_EN() As String
            Get
                Return ResourceManager.GetString("str_Select_JSON_file_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Select_JSON_file_FR() As String
            Get
                Return ResourceManager.GetString("str_Select_JSON_file_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Select_JSON_file_HU() As String
            Get
                Return ResourceManager.GetString("str_Select_JSON_file_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Select_JSON_file_PL() As String
            Get
                Return ResourceManager.GetString("str_Select_JSON_file_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Select_JSON_file_SK() As String
            Get
                Return ResourceManager.GetString("str_Select_JSON_file_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Several_AxisVM_domains_found_CZ() As String
            Get
                Return ResourceManager.GetString("str_Several_AxisVM_domains_found_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Several_AxisVM_domains_found_DE() As String
            Get
                Return ResourceManager.GetString("str_Several_AxisVM_domains_found_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Several_AxisVM_domains_found_EN() As String
            Get
                Return ResourceManager.GetString("str_Several_AxisVM_domains_found_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Several_AxisVM_domains_found_FR() As String
            Get
                Return ResourceManager.GetString("str_Several_AxisVM_domains_found_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Several_AxisVM_domains_found_HU() As String
            Get
                Return ResourceManager.GetString("str_Several_AxisVM_domains_found_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Several_AxisVM_domains_found_PL() As String
            Get
                Return ResourceManager.GetString("str_Several_AxisVM_domains_found_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Several_AxisVM_domains_found_SK() As String
            Get
                Return ResourceManager.GetString("str_Several_AxisVM_domains_found_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Several_AxisVM_members_found_CZ() As String
            Get
                Return ResourceManager.GetString("str_Several_AxisVM_members_found_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Several_AxisVM_members_found_DE() As String
            Get
                Return ResourceManager.GetString("str_Several_AxisVM_members_found_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Several_AxisVM_members_found_EN() As String
            Get
                Return ResourceManager.GetString("str_Several_AxisVM_members_found_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Several_AxisVM_members_found_FR() As String
            Get
                Return ResourceManager.GetString("str_Several_AxisVM_members_found_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Several_AxisVM_members_found_HU() As String
            Get
                Return ResourceManager.GetString("str_Several_AxisVM_members_found_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Several_AxisVM_members_found_PL() As String
            Get
                Return ResourceManager.GetString("str_Several_AxisVM_members_found_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Several_AxisVM_members_found_SK() As String
            Get
                Return ResourceManager.GetString("str_Several_AxisVM_members_found_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Sind_Sie_sicher_dass_Sie_den_Prozedur_CZ() As String
            Get
                Return ResourceManager.GetString("str_Sind_Sie_sicher_dass_Sie_den_Prozedur_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Sind_Sie_sicher_dass_Sie_den_Prozedur_DE() As String
            Get
                Return ResourceManager.GetString("str_Sind_Sie_sicher_dass_Sie_den_Prozedur_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Sind_Sie_sicher_dass_Sie_den_Prozedur_EN() As String
            Get
                Return ResourceManager.GetString("str_Sind_Sie_sicher_dass_Sie_den_Prozedur_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Sind_Sie_sicher_dass_Sie_den_Prozedur_FR() As String
            Get
                Return ResourceManager.GetString("str_Sind_Sie_sicher_dass_Sie_den_Prozedur_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Sind_Sie_sicher_dass_Sie_den_Prozedur_HU() As String
            Get
                Return ResourceManager.GetString("str_Sind_Sie_sicher_dass_Sie_den_Prozedur_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Sind_Sie_sicher_dass_Sie_den_Prozedur_PL() As String
            Get
                Return ResourceManager.GetString("str_Sind_Sie_sicher_dass_Sie_den_Prozedur_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Sind_Sie_sicher_dass_Sie_den_Prozedur_SK() As String
            Get
                Return ResourceManager.GetString("str_Sind_Sie_sicher_dass_Sie_den_Prozedur_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_sprache_CZ() As String
            Get
                Return ResourceManager.GetString("str_sprache_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_sprache_DE() As String
            Get
                Return ResourceManager.GetString("str_sprache_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_sprache_EN() As String
            Get
                Return ResourceManager.GetString("str_sprache_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_sprache_FR() As String
            Get
                Return ResourceManager.GetString("str_sprache_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_sprache_HU() As String
            Get
                Return ResourceManager.GetString("str_sprache_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_sprache_PL() As String
            Get
                Return ResourceManager.GetString("str_sprache_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_sprache_SK() As String
            Get
                Return ResourceManager.GetString("str_sprache_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Start_node_not_found_CZ() As String
            Get
                Return ResourceManager.GetString("str_Start_node_not_found_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Start_node_not_found_DE() As String
            Get
                Return ResourceManager.GetString("str_Start_node_not_found_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Start_node_not_found_EN() As String
            Get
                Return ResourceManager.GetString("str_Start_node_not_found_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Start_node_not_found_FR() As String
            Get
                Return ResourceManager.GetString("str_Start_node_not_found_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Start_node_not_found_HU() As String
            Get
                Return ResourceManager.GetString("str_Start_node_not_found_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Start_node_not_found_PL() As String
            Get
                Return ResourceManager.GetString("str_Start_node_not_found_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Start_node_not_found_SK() As String
            Get
                Return ResourceManager.GetString("str_Start_node_not_found_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Starting_export_CZ() As String
            Get
                Return ResourceManager.GetString("str_Starting_export_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Starting_export_DE() As String
            Get
                Return ResourceManager.GetString("str_Starting_export_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Starting_export_EN() As String
            Get
                Return ResourceManager.GetString("str_Starting_export_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Starting_export_FR() As String
            Get
                Return ResourceManager.GetString("str_Starting_export_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Starting_export_HU() As String
            Get
                Return ResourceManager.GetString("str_Starting_export_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Starting_export_PL() As String
            Get
                Return ResourceManager.GetString("str_Starting_export_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Starting_export_SK() As String
            Get
                Return ResourceManager.GetString("str_Starting_export_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_to_CZ() As String
            Get
                Return ResourceManager.GetString("str_to_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_to_DE() As String
            Get
                Return ResourceManager.GetString("str_to_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_to_EN() As String
            Get
                Return ResourceManager.GetString("str_to_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_to_FR() As String
            Get
                Return ResourceManager.GetString("str_to_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_to_HU() As String
            Get
                Return ResourceManager.GetString("str_to_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_to_PL() As String
            Get
                Return ResourceManager.GetString("str_to_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_to_SK() As String
            Get
                Return ResourceManager.GetString("str_to_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Total_CZ() As String
            Get
                Return ResourceManager.GetString("str_Total_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Total_DE() As String
            Get
                Return ResourceManager.GetString("str_Total_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Total_EN() As String
            Get
                Return ResourceManager.GetString("str_Total_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Total_FR() As String
            Get
                Return ResourceManager.GetString("str_Total_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Total_HU() As String
            Get
                Return ResourceManager.GetString("str_Total_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Total_PL() As String
            Get
                Return ResourceManager.GetString("str_Total_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Total_SK() As String
            Get
                Return ResourceManager.GetString("str_Total_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ungultige_Lizenz_CZ() As String
            Get
                Return ResourceManager.GetString("str_Ungultige_Lizenz_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ungultige_Lizenz_DE() As String
            Get
                Return ResourceManager.GetString("str_Ungultige_Lizenz_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ungultige_Lizenz_EN() As String
            Get
                Return ResourceManager.GetString("str_Ungultige_Lizenz_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ungultige_Lizenz_FR() As String
            Get
                Return ResourceManager.GetString("str_Ungultige_Lizenz_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ungultige_Lizenz_HU() As String
            Get
                Return ResourceManager.GetString("str_Ungultige_Lizenz_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ungultige_Lizenz_PL() As String
            Get
                Return ResourceManager.GetString("str_Ungultige_Lizenz_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Ungultige_Lizenz_SK() As String
            Get
                Return ResourceManager.GetString("str_Ungultige_Lizenz_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Version_CZ() As String
            Get
                Return ResourceManager.GetString("str_Version_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Version_DE() As String
            Get
                Return ResourceManager.GetString("str_Version_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Version_EN() As String
            Get
                Return ResourceManager.GetString("str_Version_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Version_FR() As String
            Get
                Return ResourceManager.GetString("str_Version_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Version_HU() As String
            Get
                Return ResourceManager.GetString("str_Version_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Version_PL() As String
            Get
                Return ResourceManager.GetString("str_Version_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Version_SK() As String
            Get
                Return ResourceManager.GetString("str_Version_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Wall_CZ() As String
            Get
                Return ResourceManager.GetString("str_Wall_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Wall_DE() As String
            Get
                Return ResourceManager.GetString("str_Wall_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Wall_EN() As String
            Get
                Return ResourceManager.GetString("str_Wall_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Wall_FR() As String
            Get
                Return ResourceManager.GetString("str_Wall_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Wall_HU() As String
            Get
                Return ResourceManager.GetString("str_Wall_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Wall_PL() As String
            Get
                Return ResourceManager.GetString("str_Wall_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Wall_SK() As String
            Get
                Return ResourceManager.GetString("str_Wall_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Wandsegment_CZ() As String
            Get
                Return ResourceManager.GetString("str_Wandsegment_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Wandsegment_DE() As String
            Get
                Return ResourceManager.GetString("str_Wandsegment_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Wandsegment_EN() As String
            Get
                Return ResourceManager.GetString("str_Wandsegment_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Wandsegment_FR() As String
            Get
                Return ResourceManager.GetString("str_Wandsegment_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Wandsegment_HU() As String
            Get
                Return ResourceManager.GetString("str_Wandsegment_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Wandsegment_PL() As String
            Get
                Return ResourceManager.GetString("str_Wandsegment_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_Wandsegment_SK() As String
            Get
                Return ResourceManager.GetString("str_Wandsegment_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_when_adding_Load_CZ() As String
            Get
                Return ResourceManager.GetString("str_when_adding_Load_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_when_adding_Load_DE() As String
            Get
                Return ResourceManager.GetString("str_when_adding_Load_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_when_adding_Load_EN() As String
            Get
                Return ResourceManager.GetString("str_when_adding_Load_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_when_adding_Load_FR() As String
            Get
                Return ResourceManager.GetString("str_when_adding_Load_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_when_adding_Load_HU() As String
            Get
                Return ResourceManager.GetString("str_when_adding_Load_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_when_adding_Load_PL() As String
            Get
                Return ResourceManager.GetString("str_when_adding_Load_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_when_adding_Load_SK() As String
            Get
                Return ResourceManager.GetString("str_when_adding_Load_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_with_LoadIntensity_CZ() As String
            Get
                Return ResourceManager.GetString("str_with_LoadIntensity_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_with_LoadIntensity_DE() As String
            Get
                Return ResourceManager.GetString("str_with_LoadIntensity_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_with_LoadIntensity_EN() As String
            Get
                Return ResourceManager.GetString("str_with_LoadIntensity_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_with_LoadIntensity_FR() As String
            Get
                Return ResourceManager.GetString("str_with_LoadIntensity_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_with_LoadIntensity_HU() As String
            Get
                Return ResourceManager.GetString("str_with_LoadIntensity_HU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_with_LoadIntensity_PL() As String
            Get
                Return ResourceManager.GetString("str_with_LoadIntensity_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_with_LoadIntensity_SK() As String
            Get
                Return ResourceManager.GetString("str_with_LoadIntensity_SK", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
