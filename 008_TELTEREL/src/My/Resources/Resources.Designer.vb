Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("TELTEREL.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property fuss() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fuss", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property kopf() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kopf", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property kopf_print() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kopf_print", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TELTEREL() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("TELTEREL", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property TELTEREL_exakt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TELTEREL_exakt", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TELTEREL_Mittelwert() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TELTEREL_Mittelwert", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TELTEREL_Mittelwert_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TELTEREL_Mittelwert_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TELTEREL_Netz() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TELTEREL_Netz", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TELTEREL_Netz_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TELTEREL_Netz_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TELTEREL_Teilung() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TELTEREL_Teilung", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TELTEREL_Teilung_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TELTEREL_Teilung_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nav_bg_active() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nav_bg_active", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nav_bg_inactive() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nav_bg_inactive", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nav_bg_pressed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nav_bg_pressed", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Neues_Logo_2020_rgb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Neues Logo 2020 rgb", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ReleaseNotes() As String
            Get
                Return ResourceManager.GetString("ReleaseNotes", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_abbrechen_CZ() As String
            Get
                Return ResourceManager.GetString("str_abbrechen_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_abbrechen_DE() As String
            Get
                Return ResourceManager.GetString("str_abbrechen_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_abbrechen_EN() As String
            Get
                Return ResourceManager.GetString("str_abbrechen_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_abbrechen_FR() As String
            Get
                Return ResourceManager.GetString("str_abbrechen_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_abbrechen_PL() As String
            Get
                Return ResourceManager.GetString("str_abbrechen_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_abbrechen_PL1() As String
            Get
                Return ResourceManager.GetString("str_abbrechen_PL1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_abbrechen_SK() As String
            Get
                Return ResourceManager.GetString("str_abbrechen_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_alle_CZ() As String
            Get
                Return ResourceManager.GetString("str_alle_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_alle_DE() As String
            Get
                Return ResourceManager.GetString("str_alle_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_alle_EN() As String
            Get
                Return ResourceManager.GetString("str_alle_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_alle_FR() As String
            Get
                Return ResourceManager.GetString("str_alle_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_alle_PL() As String
            Get
                Return ResourceManager.GetString("str_alle_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_alle_SK() As String
            Get
                Return ResourceManager.GetString("str_alle_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_alleelemente_CZ() As String
            Get
                Return ResourceManager.GetString("str_alleelemente_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_alleelemente_DE() As String
            Get
                Return ResourceManager.GetString("str_alleelemente_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_alleelemente_EN() As String
            Get
                Return ResourceManager.GetString("str_alleelemente_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_alleelemente_FR() As String
            Get
                Return ResourceManager.GetString("str_alleelemente_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_alleelemente_PL() As String
            Get
                Return ResourceManager.GetString("str_alleelemente_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_alleelemente_SK() As String
            Get
                Return ResourceManager.GetString("str_alleelemente_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_auflager_CZ() As String
            Get
                Return ResourceManager.GetString("str_auflager_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_auflager_DE() As String
            Get
                Return ResourceManager.GetString("str_auflager_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_auflager_EN() As String
            Get
                Return ResourceManager.GetString("str_auflager_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_auflager_FR() As String
            Get
                Return ResourceManager.GetString("str_auflager_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_auflager_PL() As String
            Get
                Return ResourceManager.GetString("str_auflager_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_auflager_SK() As String
            Get
                Return ResourceManager.GetString("str_auflager_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_auswahl_CZ() As String
            Get
                Return ResourceManager.GetString("str_auswahl_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_auswahl_DE() As String
            Get
                Return ResourceManager.GetString("str_auswahl_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_auswahl_EN() As String
            Get
                Return ResourceManager.GetString("str_auswahl_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_auswahl_FR() As String
            Get
                Return ResourceManager.GetString("str_auswahl_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_auswahl_PL() As String
            Get
                Return ResourceManager.GetString("str_auswahl_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_auswahl_SK() As String
            Get
                Return ResourceManager.GetString("str_auswahl_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_automatischekombination_CZ() As String
            Get
                Return ResourceManager.GetString("str_automatischekombination_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_automatischekombination_DE() As String
            Get
                Return ResourceManager.GetString("str_automatischekombination_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_automatischekombination_EN() As String
            Get
                Return ResourceManager.GetString("str_automatischekombination_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_automatischekombination_FR() As String
            Get
                Return ResourceManager.GetString("str_automatischekombination_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_automatischekombination_PL() As String
            Get
                Return ResourceManager.GetString("str_automatischekombination_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_automatischekombination_SK() As String
            Get
                Return ResourceManager.GetString("str_automatischekombination_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_axisvmappslastubertragung_CZ() As String
            Get
                Return ResourceManager.GetString("str_axisvmappslastubertragung_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_axisvmappslastubertragung_DE() As String
            Get
                Return ResourceManager.GetString("str_axisvmappslastubertragung_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_axisvmappslastubertragung_EN() As String
            Get
                Return ResourceManager.GetString("str_axisvmappslastubertragung_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_axisvmappslastubertragung_FR() As String
            Get
                Return ResourceManager.GetString("str_axisvmappslastubertragung_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_axisvmappslastubertragung_PL() As String
            Get
                Return ResourceManager.GetString("str_axisvmappslastubertragung_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_axisvmappslastubertragung_SK() As String
            Get
                Return ResourceManager.GetString("str_axisvmappslastubertragung_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_belastung_CZ() As String
            Get
                Return ResourceManager.GetString("str_belastung_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_belastung_DE() As String
            Get
                Return ResourceManager.GetString("str_belastung_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_belastung_EN() As String
            Get
                Return ResourceManager.GetString("str_belastung_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_belastung_FR() As String
            Get
                Return ResourceManager.GetString("str_belastung_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_belastung_PL() As String
            Get
                Return ResourceManager.GetString("str_belastung_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_belastung_SK() As String
            Get
                Return ResourceManager.GetString("str_belastung_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzerdefiniert_CZ() As String
            Get
                Return ResourceManager.GetString("str_benutzerdefiniert_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzerdefiniert_DE() As String
            Get
                Return ResourceManager.GetString("str_benutzerdefiniert_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzerdefiniert_EN() As String
            Get
                Return ResourceManager.GetString("str_benutzerdefiniert_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzerdefiniert_FR() As String
            Get
                Return ResourceManager.GetString("str_benutzerdefiniert_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzerdefiniert_PL() As String
            Get
                Return ResourceManager.GetString("str_benutzerdefiniert_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzerdefiniert_SK() As String
            Get
                Return ResourceManager.GetString("str_benutzerdefiniert_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzerdefinierte_CZ() As String
            Get
                Return ResourceManager.GetString("str_benutzerdefinierte_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzerdefinierte_DE() As String
            Get
                Return ResourceManager.GetString("str_benutzerdefinierte_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzerdefinierte_EN() As String
            Get
                Return ResourceManager.GetString("str_benutzerdefinierte_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzerdefinierte_FR() As String
            Get
                Return ResourceManager.GetString("str_benutzerdefinierte_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzerdefinierte_PL() As String
            Get
                Return ResourceManager.GetString("str_benutzerdefinierte_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzerdefinierte_SK() As String
            Get
                Return ResourceManager.GetString("str_benutzerdefinierte_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bittewahlendieelementezum_CZ() As String
            Get
                Return ResourceManager.GetString("str_bittewahlendieelementezum_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bittewahlendieelementezum_DE() As String
            Get
                Return ResourceManager.GetString("str_bittewahlendieelementezum_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bittewahlendieelementezum_EN() As String
            Get
                Return ResourceManager.GetString("str_bittewahlendieelementezum_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bittewahlendieelementezum_FR() As String
            Get
                Return ResourceManager.GetString("str_bittewahlendieelementezum_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bittewahlendieelementezum_PL() As String
            Get
                Return ResourceManager.GetString("str_bittewahlendieelementezum_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bittewahlendieelementezum_SK() As String
            Get
                Return ResourceManager.GetString("str_bittewahlendieelementezum_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bittewahlensieeinenpunktals_CZ() As String
            Get
                Return ResourceManager.GetString("str_bittewahlensieeinenpunktals_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bittewahlensieeinenpunktals_DE() As String
            Get
                Return ResourceManager.GetString("str_bittewahlensieeinenpunktals_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bittewahlensieeinenpunktals_EN() As String
            Get
                Return ResourceManager.GetString("str_bittewahlensieeinenpunktals_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bittewahlensieeinenpunktals_FR() As String
            Get
                Return ResourceManager.GetString("str_bittewahlensieeinenpunktals_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bittewahlensieeinenpunktals_PL() As String
            Get
                Return ResourceManager.GetString("str_bittewahlensieeinenpunktals_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bittewahlensieeinenpunktals_SK() As String
            Get
                Return ResourceManager.GetString("str_bittewahlensieeinenpunktals_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bittewahlensienureinenknoten_CZ() As String
            Get
                Return ResourceManager.GetString("str_bittewahlensienureinenknoten_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bittewahlensienureinenknoten_DE() As String
            Get
                Return ResourceManager.GetString("str_bittewahlensienureinenknoten_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bittewahlensienureinenknoten_EN() As String
            Get
                Return ResourceManager.GetString("str_bittewahlensienureinenknoten_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bittewahlensienureinenknoten_FR() As String
            Get
                Return ResourceManager.GetString("str_bittewahlensienureinenknoten_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bittewahlensienureinenknoten_PL() As String
            Get
                Return ResourceManager.GetString("str_bittewahlensienureinenknoten_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bittewahlensienureinenknoten_SK() As String
            Get
                Return ResourceManager.GetString("str_bittewahlensienureinenknoten_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_dateieinstellungen_CZ() As String
            Get
                Return ResourceManager.GetString("str_dateieinstellungen_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_dateieinstellungen_DE() As String
            Get
                Return ResourceManager.GetString("str_dateieinstellungen_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_dateieinstellungen_EN() As String
            Get
                Return ResourceManager.GetString("str_dateieinstellungen_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_dateieinstellungen_FR() As String
            Get
                Return ResourceManager.GetString("str_dateieinstellungen_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_dateieinstellungen_PL() As String
            Get
                Return ResourceManager.GetString("str_dateieinstellungen_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_dateieinstellungen_SK() As String
            Get
                Return ResourceManager.GetString("str_dateieinstellungen_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_description_DE() As String
            Get
                Return ResourceManager.GetString("str_description_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_description_EN() As String
            Get
                Return ResourceManager.GetString("str_description_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_description_FR() As String
            Get
                Return ResourceManager.GetString("str_description_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_description_PL() As String
            Get
                Return ResourceManager.GetString("str_description_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_description_PL1() As String
            Get
                Return ResourceManager.GetString("str_description_PL1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_dieerdbeschleunigungwirktnicht_CZ() As String
            Get
                Return ResourceManager.GetString("str_dieerdbeschleunigungwirktnicht_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_dieerdbeschleunigungwirktnicht_DE() As String
            Get
                Return ResourceManager.GetString("str_dieerdbeschleunigungwirktnicht_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_dieerdbeschleunigungwirktnicht_EN() As String
            Get
                Return ResourceManager.GetString("str_dieerdbeschleunigungwirktnicht_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_dieerdbeschleunigungwirktnicht_FR() As String
            Get
                Return ResourceManager.GetString("str_dieerdbeschleunigungwirktnicht_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_dieerdbeschleunigungwirktnicht_PL() As String
            Get
                Return ResourceManager.GetString("str_dieerdbeschleunigungwirktnicht_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_dieerdbeschleunigungwirktnicht_SK() As String
            Get
                Return ResourceManager.GetString("str_dieerdbeschleunigungwirktnicht_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_done_CZ() As String
            Get
                Return ResourceManager.GetString("str_done_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_done_DE() As String
            Get
                Return ResourceManager.GetString("str_done_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_done_EN() As String
            Get
                Return ResourceManager.GetString("str_done_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_done_FR() As String
            Get
                Return ResourceManager.GetString("str_done_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_done_PL() As String
            Get
                Return ResourceManager.GetString("str_done_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_done_PL1() As String
            Get
                Return ResourceManager.GetString("str_done_PL1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_done_SK() As String
            Get
                Return ResourceManager.GetString("str_done_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_dxfmodulenotavailable_CZ() As String
            Get
                Return ResourceManager.GetString("str_dxfmodulenotavailable_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_dxfmodulenotavailable_DE() As String
            Get
                Return ResourceManager.GetString("str_dxfmodulenotavailable_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_dxfmodulenotavailable_EN() As String
            Get
                Return ResourceManager.GetString("str_dxfmodulenotavailable_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_dxfmodulenotavailable_FR() As String
            Get
                Return ResourceManager.GetString("str_dxfmodulenotavailable_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_dxfmodulenotavailable_PL() As String
            Get
                Return ResourceManager.GetString("str_dxfmodulenotavailable_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_dxfmodulenotavailable_SK() As String
            Get
                Return ResourceManager.GetString("str_dxfmodulenotavailable_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_eigengewichtautomatischberechnen_CZ() As String
            Get
                Return ResourceManager.GetString("str_eigengewichtautomatischberechnen_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_eigengewichtautomatischberechnen_DE() As String
            Get
                Return ResourceManager.GetString("str_eigengewichtautomatischberechnen_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_eigengewichtautomatischberechnen_EN() As String
            Get
                Return ResourceManager.GetString("str_eigengewichtautomatischberechnen_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_eigengewichtautomatischberechnen_FR() As String
            Get
                Return ResourceManager.GetString("str_eigengewichtautomatischberechnen_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_eigengewichtautomatischberechnen_PL() As String
            Get
                Return ResourceManager.GetString("str_eigengewichtautomatischberechnen_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_eigengewichtautomatischberechnen_SK() As String
            Get
                Return ResourceManager.GetString("str_eigengewichtautomatischberechnen_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_einfugepunkt_CZ() As String
            Get
                Return ResourceManager.GetString("str_einfugepunkt_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_einfugepunkt_DE() As String
            Get
                Return ResourceManager.GetString("str_einfugepunkt_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_einfugepunkt_EN() As String
            Get
                Return ResourceManager.GetString("str_einfugepunkt_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_einfugepunkt_FR() As String
            Get
                Return ResourceManager.GetString("str_einfugepunkt_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_einfugepunkt_PL() As String
            Get
                Return ResourceManager.GetString("str_einfugepunkt_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_einfugepunkt_SK() As String
            Get
                Return ResourceManager.GetString("str_einfugepunkt_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_elemente_CZ() As String
            Get
                Return ResourceManager.GetString("str_elemente_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_elemente_DE() As String
            Get
                Return ResourceManager.GetString("str_elemente_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_elemente_EN() As String
            Get
                Return ResourceManager.GetString("str_elemente_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_elemente_FR() As String
            Get
                Return ResourceManager.GetString("str_elemente_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_elemente_PL() As String
            Get
                Return ResourceManager.GetString("str_elemente_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_elemente_SK() As String
            Get
                Return ResourceManager.GetString("str_elemente_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_CZ() As String
            Get
                Return ResourceManager.GetString("str_error_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_DE() As String
            Get
                Return ResourceManager.GetString("str_error_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_EN() As String
            Get
                Return ResourceManager.GetString("str_error_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_FR() As String
            Get
                Return ResourceManager.GetString("str_error_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_PL() As String
            Get
                Return ResourceManager.GetString("str_error_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_SK() As String
            Get
                Return ResourceManager.GetString("str_error_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_erroraddinglineload_CZ() As String
            Get
                Return ResourceManager.GetString("str_erroraddinglineload_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_erroraddinglineload_DE() As String
            Get
                Return ResourceManager.GetString("str_erroraddinglineload_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_erroraddinglineload_EN() As String
            Get
                Return ResourceManager.GetString("str_erroraddinglineload_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_erroraddinglineload_FR() As String
            Get
                Return ResourceManager.GetString("str_erroraddinglineload_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_erroraddinglineload_PL() As String
            Get
                Return ResourceManager.GetString("str_erroraddinglineload_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_erroraddinglineload_SK() As String
            Get
                Return ResourceManager.GetString("str_erroraddinglineload_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_erroraddingnodalload_CZ() As String
            Get
                Return ResourceManager.GetString("str_erroraddingnodalload_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_erroraddingnodalload_DE() As String
            Get
                Return ResourceManager.GetString("str_erroraddingnodalload_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_erroraddingnodalload_EN() As String
            Get
                Return ResourceManager.GetString("str_erroraddingnodalload_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_erroraddingnodalload_FR() As String
            Get
                Return ResourceManager.GetString("str_erroraddingnodalload_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_erroraddingnodalload_PL() As String
            Get
                Return ResourceManager.GetString("str_erroraddingnodalload_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_erroraddingnodalload_SK() As String
            Get
                Return ResourceManager.GetString("str_erroraddingnodalload_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_errorexportingdxf_CZ() As String
            Get
                Return ResourceManager.GetString("str_errorexportingdxf_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_errorexportingdxf_DE() As String
            Get
                Return ResourceManager.GetString("str_errorexportingdxf_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_errorexportingdxf_EN() As String
            Get
                Return ResourceManager.GetString("str_errorexportingdxf_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_errorexportingdxf_FR() As String
            Get
                Return ResourceManager.GetString("str_errorexportingdxf_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_errorexportingdxf_PL() As String
            Get
                Return ResourceManager.GetString("str_errorexportingdxf_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_errorexportingdxf_SK() As String
            Get
                Return ResourceManager.GetString("str_errorexportingdxf_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_errorimportingdxf_CZ() As String
            Get
                Return ResourceManager.GetString("str_errorimportingdxf_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_errorimportingdxf_DE() As String
            Get
                Return ResourceManager.GetString("str_errorimportingdxf_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_errorimportingdxf_EN() As String
            Get
                Return ResourceManager.GetString("str_errorimportingdxf_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_errorimportingdxf_FR() As String
            Get
                Return ResourceManager.GetString("str_errorimportingdxf_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_errorimportingdxf_PL() As String
            Get
                Return ResourceManager.GetString("str_errorimportingdxf_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_errorimportingdxf_SK() As String
            Get
                Return ResourceManager.GetString("str_errorimportingdxf_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_errorline_CZ() As String
            Get
                Return ResourceManager.GetString("str_errorline_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_errorline_DE() As String
            Get
                Return ResourceManager.GetString("str_errorline_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_errorline_EN() As String
            Get
                Return ResourceManager.GetString("str_errorline_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_errorline_FR() As String
            Get
                Return ResourceManager.GetString("str_errorline_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_errorline_PL() As String
            Get
                Return ResourceManager.GetString("str_errorline_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_errorline_SK() As String
            Get
                Return ResourceManager.GetString("str_errorline_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_errorreadinglineforces_CZ() As String
            Get
                Return ResourceManager.GetString("str_errorreadinglineforces_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_errorreadinglineforces_DE() As String
            Get
                Return ResourceManager.GetString("str_errorreadinglineforces_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_errorreadinglineforces_EN() As String
            Get
                Return ResourceManager.GetString("str_errorreadinglineforces_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_errorreadinglineforces_FR() As String
            Get
                Return ResourceManager.GetString("str_errorreadinglineforces_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_errorreadinglineforces_PL() As String
            Get
                Return ResourceManager.GetString("str_errorreadinglineforces_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_errorreadinglineforces_SK() As String
            Get
                Return ResourceManager.GetString("str_errorreadinglineforces_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_essindkeineergebnissevorhanden_CZ() As String
            Get
                Return ResourceManager.GetString("str_essindkeineergebnissevorhanden_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_essindkeineergebnissevorhanden_DE() As String
            Get
                Return ResourceManager.GetString("str_essindkeineergebnissevorhanden_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_essindkeineergebnissevorhanden_EN() As String
            Get
                Return ResourceManager.GetString("str_essindkeineergebnissevorhanden_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_essindkeineergebnissevorhanden_FR() As String
            Get
                Return ResourceManager.GetString("str_essindkeineergebnissevorhanden_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_essindkeineergebnissevorhanden_PL() As String
            Get
                Return ResourceManager.GetString("str_essindkeineergebnissevorhanden_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_essindkeineergebnissevorhanden_SK() As String
            Get
                Return ResourceManager.GetString("str_essindkeineergebnissevorhanden_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ganzelange_CZ() As String
            Get
                Return ResourceManager.GetString("str_ganzelange_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ganzelange_DE() As String
            Get
                Return ResourceManager.GetString("str_ganzelange_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ganzelange_EN() As String
            Get
                Return ResourceManager.GetString("str_ganzelange_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ganzelange_FR() As String
            Get
                Return ResourceManager.GetString("str_ganzelange_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ganzelange_PL() As String
            Get
                Return ResourceManager.GetString("str_ganzelange_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ganzelange_SK() As String
            Get
                Return ResourceManager.GetString("str_ganzelange_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_genaueverteilung_CZ() As String
            Get
                Return ResourceManager.GetString("str_genaueverteilung_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_genaueverteilung_DE() As String
            Get
                Return ResourceManager.GetString("str_genaueverteilung_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_genaueverteilung_EN() As String
            Get
                Return ResourceManager.GetString("str_genaueverteilung_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_genaueverteilung_FR() As String
            Get
                Return ResourceManager.GetString("str_genaueverteilung_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_genaueverteilung_PL() As String
            Get
                Return ResourceManager.GetString("str_genaueverteilung_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_genaueverteilung_SK() As String
            Get
                Return ResourceManager.GetString("str_genaueverteilung_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_hilfsdxfexportieren_CZ() As String
            Get
                Return ResourceManager.GetString("str_hilfsdxfexportieren_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_hilfsdxfexportieren_DE() As String
            Get
                Return ResourceManager.GetString("str_hilfsdxfexportieren_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_hilfsdxfexportieren_EN() As String
            Get
                Return ResourceManager.GetString("str_hilfsdxfexportieren_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_hilfsdxfexportieren_FR() As String
            Get
                Return ResourceManager.GetString("str_hilfsdxfexportieren_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_hilfsdxfexportieren_PL() As String
            Get
                Return ResourceManager.GetString("str_hilfsdxfexportieren_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_hilfsdxfexportieren_SK() As String
            Get
                Return ResourceManager.GetString("str_hilfsdxfexportieren_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_hilfsdxfimportieren_CZ() As String
            Get
                Return ResourceManager.GetString("str_hilfsdxfimportieren_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_hilfsdxfimportieren_DE() As String
            Get
                Return ResourceManager.GetString("str_hilfsdxfimportieren_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_hilfsdxfimportieren_EN() As String
            Get
                Return ResourceManager.GetString("str_hilfsdxfimportieren_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_hilfsdxfimportieren_FR() As String
            Get
                Return ResourceManager.GetString("str_hilfsdxfimportieren_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_hilfsdxfimportieren_PL() As String
            Get
                Return ResourceManager.GetString("str_hilfsdxfimportieren_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_hilfsdxfimportieren_SK() As String
            Get
                Return ResourceManager.GetString("str_hilfsdxfimportieren_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_importdatei_CZ() As String
            Get
                Return ResourceManager.GetString("str_importdatei_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_importdatei_DE() As String
            Get
                Return ResourceManager.GetString("str_importdatei_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_importdatei_EN() As String
            Get
                Return ResourceManager.GetString("str_importdatei_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_importdatei_FR() As String
            Get
                Return ResourceManager.GetString("str_importdatei_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_importdatei_PL() As String
            Get
                Return ResourceManager.GetString("str_importdatei_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_importdatei_SK() As String
            Get
                Return ResourceManager.GetString("str_importdatei_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_importiertelastenloschen_CZ() As String
            Get
                Return ResourceManager.GetString("str_importiertelastenloschen_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_importiertelastenloschen_DE() As String
            Get
                Return ResourceManager.GetString("str_importiertelastenloschen_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_importiertelastenloschen_EN() As String
            Get
                Return ResourceManager.GetString("str_importiertelastenloschen_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_importiertelastenloschen_FR() As String
            Get
                Return ResourceManager.GetString("str_importiertelastenloschen_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_importiertelastenloschen_PL() As String
            Get
                Return ResourceManager.GetString("str_importiertelastenloschen_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_importiertelastenloschen_SK() As String
            Get
                Return ResourceManager.GetString("str_importiertelastenloschen_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_importierterlastfall_CZ() As String
            Get
                Return ResourceManager.GetString("str_importierterlastfall_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_importierterlastfall_DE() As String
            Get
                Return ResourceManager.GetString("str_importierterlastfall_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_importierterlastfall_EN() As String
            Get
                Return ResourceManager.GetString("str_importierterlastfall_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_importierterlastfall_FR() As String
            Get
                Return ResourceManager.GetString("str_importierterlastfall_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_importierterlastfall_PL() As String
            Get
                Return ResourceManager.GetString("str_importierterlastfall_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_importierterlastfall_SK() As String
            Get
                Return ResourceManager.GetString("str_importierterlastfall_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keine_CZ() As String
            Get
                Return ResourceManager.GetString("str_keine_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keine_DE() As String
            Get
                Return ResourceManager.GetString("str_keine_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keine_EN() As String
            Get
                Return ResourceManager.GetString("str_keine_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keine_FR() As String
            Get
                Return ResourceManager.GetString("str_keine_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keine_PL() As String
            Get
                Return ResourceManager.GetString("str_keine_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keine_SK() As String
            Get
                Return ResourceManager.GetString("str_keine_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keinegultigelizenzfurdasappwurde_CZ() As String
            Get
                Return ResourceManager.GetString("str_keinegultigelizenzfurdasappwurde_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keinegultigelizenzfurdasappwurde_DE() As String
            Get
                Return ResourceManager.GetString("str_keinegultigelizenzfurdasappwurde_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keinegultigelizenzfurdasappwurde_EN() As String
            Get
                Return ResourceManager.GetString("str_keinegultigelizenzfurdasappwurde_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keinegultigelizenzfurdasappwurde_FR() As String
            Get
                Return ResourceManager.GetString("str_keinegultigelizenzfurdasappwurde_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keinegultigelizenzfurdasappwurde_PL() As String
            Get
                Return ResourceManager.GetString("str_keinegultigelizenzfurdasappwurde_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keinegultigelizenzfurdasappwurde_SK() As String
            Get
                Return ResourceManager.GetString("str_keinegultigelizenzfurdasappwurde_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_konstanteverteilung_CZ() As String
            Get
                Return ResourceManager.GetString("str_konstanteverteilung_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_konstanteverteilung_DE() As String
            Get
                Return ResourceManager.GetString("str_konstanteverteilung_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_konstanteverteilung_EN() As String
            Get
                Return ResourceManager.GetString("str_konstanteverteilung_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_konstanteverteilung_FR() As String
            Get
                Return ResourceManager.GetString("str_konstanteverteilung_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_konstanteverteilung_PL() As String
            Get
                Return ResourceManager.GetString("str_konstanteverteilung_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_konstanteverteilung_SK() As String
            Get
                Return ResourceManager.GetString("str_konstanteverteilung_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastenexportieren_CZ() As String
            Get
                Return ResourceManager.GetString("str_lastenexportieren_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastenexportieren_DE() As String
            Get
                Return ResourceManager.GetString("str_lastenexportieren_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastenexportieren_EN() As String
            Get
                Return ResourceManager.GetString("str_lastenexportieren_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastenexportieren_FR() As String
            Get
                Return ResourceManager.GetString("str_lastenexportieren_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastenexportieren_PL() As String
            Get
                Return ResourceManager.GetString("str_lastenexportieren_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastenexportieren_SK() As String
            Get
                Return ResourceManager.GetString("str_lastenexportieren_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastenimportieren_CZ() As String
            Get
                Return ResourceManager.GetString("str_lastenimportieren_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastenimportieren_DE() As String
            Get
                Return ResourceManager.GetString("str_lastenimportieren_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastenimportieren_EN() As String
            Get
                Return ResourceManager.GetString("str_lastenimportieren_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastenimportieren_FR() As String
            Get
                Return ResourceManager.GetString("str_lastenimportieren_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastenimportieren_PL() As String
            Get
                Return ResourceManager.GetString("str_lastenimportieren_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastenimportieren_SK() As String
            Get
                Return ResourceManager.GetString("str_lastenimportieren_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfalleladen_CZ() As String
            Get
                Return ResourceManager.GetString("str_lastfalleladen_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfalleladen_DE() As String
            Get
                Return ResourceManager.GetString("str_lastfalleladen_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfalleladen_EN() As String
            Get
                Return ResourceManager.GetString("str_lastfalleladen_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfalleladen_FR() As String
            Get
                Return ResourceManager.GetString("str_lastfalleladen_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfalleladen_PL() As String
            Get
                Return ResourceManager.GetString("str_lastfalleladen_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfalleladen_SK() As String
            Get
                Return ResourceManager.GetString("str_lastfalleladen_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfallgruppe_CZ() As String
            Get
                Return ResourceManager.GetString("str_lastfallgruppe_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfallgruppe_DE() As String
            Get
                Return ResourceManager.GetString("str_lastfallgruppe_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfallgruppe_EN() As String
            Get
                Return ResourceManager.GetString("str_lastfallgruppe_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfallgruppe_FR() As String
            Get
                Return ResourceManager.GetString("str_lastfallgruppe_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfallgruppe_PL() As String
            Get
                Return ResourceManager.GetString("str_lastfallgruppe_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfallgruppe_SK() As String
            Get
                Return ResourceManager.GetString("str_lastfallgruppe_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfallimmodell_CZ() As String
            Get
                Return ResourceManager.GetString("str_lastfallimmodell_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfallimmodell_DE() As String
            Get
                Return ResourceManager.GetString("str_lastfallimmodell_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfallimmodell_EN() As String
            Get
                Return ResourceManager.GetString("str_lastfallimmodell_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfallimmodell_FR() As String
            Get
                Return ResourceManager.GetString("str_lastfallimmodell_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfallimmodell_PL() As String
            Get
                Return ResourceManager.GetString("str_lastfallimmodell_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfallimmodell_SK() As String
            Get
                Return ResourceManager.GetString("str_lastfallimmodell_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfallnameexistiertbereits_CZ() As String
            Get
                Return ResourceManager.GetString("str_lastfallnameexistiertbereits_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfallnameexistiertbereits_DE() As String
            Get
                Return ResourceManager.GetString("str_lastfallnameexistiertbereits_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfallnameexistiertbereits_EN() As String
            Get
                Return ResourceManager.GetString("str_lastfallnameexistiertbereits_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfallnameexistiertbereits_FR() As String
            Get
                Return ResourceManager.GetString("str_lastfallnameexistiertbereits_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfallnameexistiertbereits_PL() As String
            Get
                Return ResourceManager.GetString("str_lastfallnameexistiertbereits_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfallnameexistiertbereits_SK() As String
            Get
                Return ResourceManager.GetString("str_lastfallnameexistiertbereits_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfallzuweisung_CZ() As String
            Get
                Return ResourceManager.GetString("str_lastfallzuweisung_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfallzuweisung_DE() As String
            Get
                Return ResourceManager.GetString("str_lastfallzuweisung_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfallzuweisung_EN() As String
            Get
                Return ResourceManager.GetString("str_lastfallzuweisung_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfallzuweisung_FR() As String
            Get
                Return ResourceManager.GetString("str_lastfallzuweisung_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfallzuweisung_PL() As String
            Get
                Return ResourceManager.GetString("str_lastfallzuweisung_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfallzuweisung_SK() As String
            Get
                Return ResourceManager.GetString("str_lastfallzuweisung_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastubergabe_CZ() As String
            Get
                Return ResourceManager.GetString("str_lastubergabe_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastubergabe_DE() As String
            Get
                Return ResourceManager.GetString("str_lastubergabe_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastubergabe_EN() As String
            Get
                Return ResourceManager.GetString("str_lastubergabe_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastubergabe_FR() As String
            Get
                Return ResourceManager.GetString("str_lastubergabe_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastubergabe_PL() As String
            Get
                Return ResourceManager.GetString("str_lastubergabe_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastubergabe_SK() As String
            Get
                Return ResourceManager.GetString("str_lastubergabe_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastubernahme_CZ() As String
            Get
                Return ResourceManager.GetString("str_lastubernahme_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastubernahme_DE() As String
            Get
                Return ResourceManager.GetString("str_lastubernahme_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastubernahme_EN() As String
            Get
                Return ResourceManager.GetString("str_lastubernahme_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastubernahme_FR() As String
            Get
                Return ResourceManager.GetString("str_lastubernahme_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastubernahme_PL() As String
            Get
                Return ResourceManager.GetString("str_lastubernahme_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastubernahme_SK() As String
            Get
                Return ResourceManager.GetString("str_lastubernahme_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastubertragung_CZ() As String
            Get
                Return ResourceManager.GetString("str_lastubertragung_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastubertragung_DE() As String
            Get
                Return ResourceManager.GetString("str_lastubertragung_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastubertragung_EN() As String
            Get
                Return ResourceManager.GetString("str_lastubertragung_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastubertragung_FR() As String
            Get
                Return ResourceManager.GetString("str_lastubertragung_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastubertragung_PL() As String
            Get
                Return ResourceManager.GetString("str_lastubertragung_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastubertragung_SK() As String
            Get
                Return ResourceManager.GetString("str_lastubertragung_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastverteilung_CZ() As String
            Get
                Return ResourceManager.GetString("str_lastverteilung_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastverteilung_DE() As String
            Get
                Return ResourceManager.GetString("str_lastverteilung_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastverteilung_EN() As String
            Get
                Return ResourceManager.GetString("str_lastverteilung_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastverteilung_FR() As String
            Get
                Return ResourceManager.GetString("str_lastverteilung_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastverteilung_PL() As String
            Get
                Return ResourceManager.GetString("str_lastverteilung_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastverteilung_SK() As String
            Get
                Return ResourceManager.GetString("str_lastverteilung_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lizenznehmer_CZ() As String
            Get
                Return ResourceManager.GetString("str_lizenznehmer_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lizenznehmer_DE() As String
            Get
                Return ResourceManager.GetString("str_lizenznehmer_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lizenznehmer_EN() As String
            Get
                Return ResourceManager.GetString("str_lizenznehmer_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lizenznehmer_FR() As String
            Get
                Return ResourceManager.GetString("str_lizenznehmer_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lizenznehmer_PL() As String
            Get
                Return ResourceManager.GetString("str_lizenznehmer_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lizenznehmer_SK() As String
            Get
                Return ResourceManager.GetString("str_lizenznehmer_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_loadcaseid_CZ() As String
            Get
                Return ResourceManager.GetString("str_loadcaseid_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_loadcaseid_DE() As String
            Get
                Return ResourceManager.GetString("str_loadcaseid_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_loadcaseid_EN() As String
            Get
                Return ResourceManager.GetString("str_loadcaseid_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_loadcaseid_FR() As String
            Get
                Return ResourceManager.GetString("str_loadcaseid_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_loadcaseid_PL() As String
            Get
                Return ResourceManager.GetString("str_loadcaseid_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_loadcaseid_SK() As String
            Get
                Return ResourceManager.GetString("str_loadcaseid_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_loadtransference_CZ() As String
            Get
                Return ResourceManager.GetString("str_loadtransference_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_loadtransference_DE() As String
            Get
                Return ResourceManager.GetString("str_loadtransference_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_loadtransference_EN() As String
            Get
                Return ResourceManager.GetString("str_loadtransference_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_loadtransference_PL() As String
            Get
                Return ResourceManager.GetString("str_loadtransference_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_loadtransference_SK() As String
            Get
                Return ResourceManager.GetString("str_loadtransference_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_mehrereinstanzenvonaxisvmsind_CZ() As String
            Get
                Return ResourceManager.GetString("str_mehrereinstanzenvonaxisvmsind_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_mehrereinstanzenvonaxisvmsind_DE() As String
            Get
                Return ResourceManager.GetString("str_mehrereinstanzenvonaxisvmsind_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_mehrereinstanzenvonaxisvmsind_EN() As String
            Get
                Return ResourceManager.GetString("str_mehrereinstanzenvonaxisvmsind_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_mehrereinstanzenvonaxisvmsind_FR() As String
            Get
                Return ResourceManager.GetString("str_mehrereinstanzenvonaxisvmsind_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_mehrereinstanzenvonaxisvmsind_PL() As String
            Get
                Return ResourceManager.GetString("str_mehrereinstanzenvonaxisvmsind_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_mehrereinstanzenvonaxisvmsind_SK() As String
            Get
                Return ResourceManager.GetString("str_mehrereinstanzenvonaxisvmsind_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nachlastfall_CZ() As String
            Get
                Return ResourceManager.GetString("str_nachlastfall_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nachlastfall_DE() As String
            Get
                Return ResourceManager.GetString("str_nachlastfall_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nachlastfall_EN() As String
            Get
                Return ResourceManager.GetString("str_nachlastfall_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nachlastfall_FR() As String
            Get
                Return ResourceManager.GetString("str_nachlastfall_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nachlastfall_PL() As String
            Get
                Return ResourceManager.GetString("str_nachlastfall_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nachlastfall_SK() As String
            Get
                Return ResourceManager.GetString("str_nachlastfall_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nachlastkombination_CZ() As String
            Get
                Return ResourceManager.GetString("str_nachlastkombination_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nachlastkombination_DE() As String
            Get
                Return ResourceManager.GetString("str_nachlastkombination_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nachlastkombination_EN() As String
            Get
                Return ResourceManager.GetString("str_nachlastkombination_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nachlastkombination_FR() As String
            Get
                Return ResourceManager.GetString("str_nachlastkombination_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nachlastkombination_PL() As String
            Get
                Return ResourceManager.GetString("str_nachlastkombination_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nachlastkombination_SK() As String
            Get
                Return ResourceManager.GetString("str_nachlastkombination_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_netzgrosse_CZ() As String
            Get
                Return ResourceManager.GetString("str_netzgrosse_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_netzgrosse_DE() As String
            Get
                Return ResourceManager.GetString("str_netzgrosse_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_netzgrosse_EN() As String
            Get
                Return ResourceManager.GetString("str_netzgrosse_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_netzgrosse_FR() As String
            Get
                Return ResourceManager.GetString("str_netzgrosse_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_netzgrosse_PL() As String
            Get
                Return ResourceManager.GetString("str_netzgrosse_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_netzgrosse_SK() As String
            Get
                Return ResourceManager.GetString("str_netzgrosse_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_neuerlastfall_CZ() As String
            Get
                Return ResourceManager.GetString("str_neuerlastfall_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_neuerlastfall_DE() As String
            Get
                Return ResourceManager.GetString("str_neuerlastfall_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_neuerlastfall_EN() As String
            Get
                Return ResourceManager.GetString("str_neuerlastfall_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_neuerlastfall_FR() As String
            Get
                Return ResourceManager.GetString("str_neuerlastfall_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_neuerlastfall_PL() As String
            Get
                Return ResourceManager.GetString("str_neuerlastfall_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_neuerlastfall_SK() As String
            Get
                Return ResourceManager.GetString("str_neuerlastfall_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_neuerlastfallname_CZ() As String
            Get
                Return ResourceManager.GetString("str_neuerlastfallname_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_neuerlastfallname_DE() As String
            Get
                Return ResourceManager.GetString("str_neuerlastfallname_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_neuerlastfallname_EN() As String
            Get
                Return ResourceManager.GetString("str_neuerlastfallname_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_neuerlastfallname_FR() As String
            Get
                Return ResourceManager.GetString("str_neuerlastfallname_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_neuerlastfallname_PL() As String
            Get
                Return ResourceManager.GetString("str_neuerlastfallname_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_neuerlastfallname_SK() As String
            Get
                Return ResourceManager.GetString("str_neuerlastfallname_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nichtimportieren_CZ() As String
            Get
                Return ResourceManager.GetString("str_nichtimportieren_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nichtimportieren_DE() As String
            Get
                Return ResourceManager.GetString("str_nichtimportieren_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nichtimportieren_EN() As String
            Get
                Return ResourceManager.GetString("str_nichtimportieren_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nichtimportieren_FR() As String
            Get
                Return ResourceManager.GetString("str_nichtimportieren_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nichtimportieren_PL() As String
            Get
                Return ResourceManager.GetString("str_nichtimportieren_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nichtimportieren_SK() As String
            Get
                Return ResourceManager.GetString("str_nichtimportieren_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nodeid_CZ() As String
            Get
                Return ResourceManager.GetString("str_nodeid_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nodeid_DE() As String
            Get
                Return ResourceManager.GetString("str_nodeid_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nodeid_EN() As String
            Get
                Return ResourceManager.GetString("str_nodeid_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nodeid_FR() As String
            Get
                Return ResourceManager.GetString("str_nodeid_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nodeid_PL() As String
            Get
                Return ResourceManager.GetString("str_nodeid_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nodeid_SK() As String
            Get
                Return ResourceManager.GetString("str_nodeid_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nurausgewahlte_CZ() As String
            Get
                Return ResourceManager.GetString("str_nurausgewahlte_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nurausgewahlte_DE() As String
            Get
                Return ResourceManager.GetString("str_nurausgewahlte_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nurausgewahlte_EN() As String
            Get
                Return ResourceManager.GetString("str_nurausgewahlte_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nurausgewahlte_FR() As String
            Get
                Return ResourceManager.GetString("str_nurausgewahlte_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nurausgewahlte_PL() As String
            Get
                Return ResourceManager.GetString("str_nurausgewahlte_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nurausgewahlte_SK() As String
            Get
                Return ResourceManager.GetString("str_nurausgewahlte_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ok_CZ() As String
            Get
                Return ResourceManager.GetString("str_ok_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ok_DE() As String
            Get
                Return ResourceManager.GetString("str_ok_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ok_EN() As String
            Get
                Return ResourceManager.GetString("str_ok_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ok_FR() As String
            Get
                Return ResourceManager.GetString("str_ok_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ok_PL() As String
            Get
                Return ResourceManager.GetString("str_ok_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ok_SK() As String
            Get
                Return ResourceManager.GetString("str_ok_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_positivnegativ_CZ() As String
            Get
                Return ResourceManager.GetString("str_positivnegativ_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_positivnegativ_DE() As String
            Get
                Return ResourceManager.GetString("str_positivnegativ_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_positivnegativ_EN() As String
            Get
                Return ResourceManager.GetString("str_positivnegativ_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_positivnegativ_FR() As String
            Get
                Return ResourceManager.GetString("str_positivnegativ_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_positivnegativ_PL() As String
            Get
                Return ResourceManager.GetString("str_positivnegativ_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_positivnegativ_SK() As String
            Get
                Return ResourceManager.GetString("str_positivnegativ_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_profile_CZ() As String
            Get
                Return ResourceManager.GetString("str_profile_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_profile_DE() As String
            Get
                Return ResourceManager.GetString("str_profile_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_profile_EN() As String
            Get
                Return ResourceManager.GetString("str_profile_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_profile_FR() As String
            Get
                Return ResourceManager.GetString("str_profile_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_profile_PL() As String
            Get
                Return ResourceManager.GetString("str_profile_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_profile_SK() As String
            Get
                Return ResourceManager.GetString("str_profile_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_rander_CZ() As String
            Get
                Return ResourceManager.GetString("str_rander_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_rander_DE() As String
            Get
                Return ResourceManager.GetString("str_rander_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_rander_EN() As String
            Get
                Return ResourceManager.GetString("str_rander_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_rander_FR() As String
            Get
                Return ResourceManager.GetString("str_rander_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_rander_PL() As String
            Get
                Return ResourceManager.GetString("str_rander_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_rander_SK() As String
            Get
                Return ResourceManager.GetString("str_rander_SK", resourceCulture)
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

        Friend ReadOnly Property str_stutzen_CZ() As String
            Get
                Return ResourceManager.GetString("str_stutzen_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_stutzen_DE() As String
            Get
                Return ResourceManager.GetString("str_stutzen_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_stutzen_EN() As String
            Get
                Return ResourceManager.GetString("str_stutzen_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_stutzen_FR() As String
            Get
                Return ResourceManager.GetString("str_stutzen_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_stutzen_PL() As String
            Get
                Return ResourceManager.GetString("str_stutzen_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_stutzen_SK() As String
            Get
                Return ResourceManager.GetString("str_stutzen_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_total_CZ() As String
            Get
                Return ResourceManager.GetString("str_total_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_total_DE() As String
            Get
                Return ResourceManager.GetString("str_total_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_total_EN() As String
            Get
                Return ResourceManager.GetString("str_total_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_total_FR() As String
            Get
                Return ResourceManager.GetString("str_total_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_total_PL() As String
            Get
                Return ResourceManager.GetString("str_total_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_total_SK() As String
            Get
                Return ResourceManager.GetString("str_total_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ubernehmen_CZ() As String
            Get
                Return ResourceManager.GetString("str_ubernehmen_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ubernehmen_DE() As String
            Get
                Return ResourceManager.GetString("str_ubernehmen_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ubernehmen_EN() As String
            Get
                Return ResourceManager.GetString("str_ubernehmen_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ubernehmen_FR() As String
            Get
                Return ResourceManager.GetString("str_ubernehmen_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ubernehmen_PL() As String
            Get
                Return ResourceManager.GetString("str_ubernehmen_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ubernehmen_SK() As String
            Get
                Return ResourceManager.GetString("str_ubernehmen_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_unabhangig_CZ() As String
            Get
                Return ResourceManager.GetString("str_unabhangig_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_unabhangig_DE() As String
            Get
                Return ResourceManager.GetString("str_unabhangig_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_unabhangig_EN() As String
            Get
                Return ResourceManager.GetString("str_unabhangig_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_unabhangig_FR() As String
            Get
                Return ResourceManager.GetString("str_unabhangig_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_unabhangig_PL() As String
            Get
                Return ResourceManager.GetString("str_unabhangig_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_unabhangig_SK() As String
            Get
                Return ResourceManager.GetString("str_unabhangig_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_unabhangig1_CZ() As String
            Get
                Return ResourceManager.GetString("str_unabhangig1_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_unabhangig1_DE() As String
            Get
                Return ResourceManager.GetString("str_unabhangig1_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_unabhangig1_EN() As String
            Get
                Return ResourceManager.GetString("str_unabhangig1_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_unabhangig1_FR() As String
            Get
                Return ResourceManager.GetString("str_unabhangig1_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_unabhangig1_PL() As String
            Get
                Return ResourceManager.GetString("str_unabhangig1_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_unabhangig1_SK() As String
            Get
                Return ResourceManager.GetString("str_unabhangig1_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ungultigelizenz_CZ() As String
            Get
                Return ResourceManager.GetString("str_ungultigelizenz_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ungultigelizenz_DE() As String
            Get
                Return ResourceManager.GetString("str_ungultigelizenz_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ungultigelizenz_EN() As String
            Get
                Return ResourceManager.GetString("str_ungultigelizenz_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ungultigelizenz_FR() As String
            Get
                Return ResourceManager.GetString("str_ungultigelizenz_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ungultigelizenz_PL() As String
            Get
                Return ResourceManager.GetString("str_ungultigelizenz_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ungultigelizenz_SK() As String
            Get
                Return ResourceManager.GetString("str_ungultigelizenz_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ursprung_CZ() As String
            Get
                Return ResourceManager.GetString("str_ursprung_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ursprung_DE() As String
            Get
                Return ResourceManager.GetString("str_ursprung_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ursprung_EN() As String
            Get
                Return ResourceManager.GetString("str_ursprung_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ursprung_FR() As String
            Get
                Return ResourceManager.GetString("str_ursprung_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ursprung_PL() As String
            Get
                Return ResourceManager.GetString("str_ursprung_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ursprung_SK() As String
            Get
                Return ResourceManager.GetString("str_ursprung_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_version_CZ() As String
            Get
                Return ResourceManager.GetString("str_version_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_version_DE() As String
            Get
                Return ResourceManager.GetString("str_version_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_version_EN() As String
            Get
                Return ResourceManager.GetString("str_version_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_version_FR() As String
            Get
                Return ResourceManager.GetString("str_version_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_version_PL() As String
            Get
                Return ResourceManager.GetString("str_version_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_version_SK() As String
            Get
                Return ResourceManager.GetString("str_version_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_wande_CZ() As String
            Get
                Return ResourceManager.GetString("str_wande_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_wande_DE() As String
            Get
                Return ResourceManager.GetString("str_wande_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_wande_EN() As String
            Get
                Return ResourceManager.GetString("str_wande_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_wande_FR() As String
            Get
                Return ResourceManager.GetString("str_wande_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_wande_PL() As String
            Get
                Return ResourceManager.GetString("str_wande_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_wande_SK() As String
            Get
                Return ResourceManager.GetString("str_wande_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_wandsegment_CZ() As String
            Get
                Return ResourceManager.GetString("str_wandsegment_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_wandsegment_DE() As String
            Get
                Return ResourceManager.GetString("str_wandsegment_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_wandsegment_EN() As String
            Get
                Return ResourceManager.GetString("str_wandsegment_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_wandsegment_FR() As String
            Get
                Return ResourceManager.GetString("str_wandsegment_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_wandsegment_PL() As String
            Get
                Return ResourceManager.GetString("str_wandsegment_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_wandsegment_SK() As String
            Get
                Return ResourceManager.GetString("str_wandsegment_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_zusatzfuraufbau_CZ() As String
            Get
                Return ResourceManager.GetString("str_zusatzfuraufbau_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_zusatzfuraufbau_DE() As String
            Get
                Return ResourceManager.GetString("str_zusatzfuraufbau_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_zusatzfuraufbau_EN() As String
            Get
                Return ResourceManager.GetString("str_zusatzfuraufbau_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_zusatzfuraufbau_FR() As String
            Get
                Return ResourceManager.GetString("str_zusatzfuraufbau_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_zusatzfuraufbau_PL() As String
            Get
                Return ResourceManager.GetString("str_zusatzfuraufbau_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_zusatzfuraufbau_SK() As String
            Get
                Return ResourceManager.GetString("str_zusatzfuraufbau_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strKomponenten_CZ() As String
            Get
                Return ResourceManager.GetString("strKomponenten_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strKomponenten_DE() As String
            Get
                Return ResourceManager.GetString("strKomponenten_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strKomponenten_EN() As String
            Get
                Return ResourceManager.GetString("strKomponenten_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strKomponenten_FR() As String
            Get
                Return ResourceManager.GetString("strKomponenten_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strKomponenten_PL() As String
            Get
                Return ResourceManager.GetString("strKomponenten_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strKomponenten_SK() As String
            Get
                Return ResourceManager.GetString("strKomponenten_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strLastExport_CZ() As String
            Get
                Return ResourceManager.GetString("strLastExport_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strLastExport_DE() As String
            Get
                Return ResourceManager.GetString("strLastExport_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strLastExport_EN() As String
            Get
                Return ResourceManager.GetString("strLastExport_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strLastExport_FR() As String
            Get
                Return ResourceManager.GetString("strLastExport_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strLastExport_PL() As String
            Get
                Return ResourceManager.GetString("strLastExport_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strLastExport_SK() As String
            Get
                Return ResourceManager.GetString("strLastExport_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strLastImport_CZ() As String
            Get
                Return ResourceManager.GetString("strLastImport_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strLastImport_DE() As String
            Get
                Return ResourceManager.GetString("strLastImport_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strLastImport_EN() As String
            Get
                Return ResourceManager.GetString("strLastImport_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strLastImport_FR() As String
            Get
                Return ResourceManager.GetString("strLastImport_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strLastImport_PL() As String
            Get
                Return ResourceManager.GetString("strLastImport_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strLastImport_SK() As String
            Get
                Return ResourceManager.GetString("strLastImport_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strMainFormTitle_CZ() As String
            Get
                Return ResourceManager.GetString("strMainFormTitle_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strMainFormTitle_DE() As String
            Get
                Return ResourceManager.GetString("strMainFormTitle_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strMainFormTitle_EN() As String
            Get
                Return ResourceManager.GetString("strMainFormTitle_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strMainFormTitle_FR() As String
            Get
                Return ResourceManager.GetString("strMainFormTitle_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strMainFormTitle_PL() As String
            Get
                Return ResourceManager.GetString("strMainFormTitle_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strMainFormTitle_SK() As String
            Get
                Return ResourceManager.GetString("strMainFormTitle_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strMeldung_CZ() As String
            Get
                Return ResourceManager.GetString("strMeldung_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strMeldung_DE() As String
            Get
                Return ResourceManager.GetString("strMeldung_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strMeldung_EN() As String
            Get
                Return ResourceManager.GetString("strMeldung_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strMeldung_FR() As String
            Get
                Return ResourceManager.GetString("strMeldung_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strMeldung_PL() As String
            Get
                Return ResourceManager.GetString("strMeldung_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property strMeldung_SK() As String
            Get
                Return ResourceManager.GetString("strMeldung_SK", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
