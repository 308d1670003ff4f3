Option Strict On
Option Explicit On


Namespace My.Resources

    '''<summary>
    '''  Eine stark typisierte Ressourcenklasse zum Suchen von lokalisierten Zeichenfolgen usw.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Gibt die zwischengespeicherte ResourceManager-Instanz zurück, die von dieser Klasse verwendet wird.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("_2d3d.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Überschreibt die CurrentUICulture-Eigenschaft des aktuellen Threads für alle
        '''  Ressourcenzuordnungen, die diese stark typisierte Ressourcenklasse verwenden.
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

        Friend ReadOnly Property _2D32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2D32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fuss() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fuss", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property IconCrossSection1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IconCrossSection1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property IconMaterial1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IconMaterial1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property kopf_print() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kopf_print", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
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
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nav_bg_disabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nav_bg_disabled", resourceCulture)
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

        Friend ReadOnly Property ReleaseNotes() As String
            Get
                Return ResourceManager.GetString("ReleaseNotes", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property setttings() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("setttings", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property setttings1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("setttings1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property str_3d_modell_CZ() As String
            Get
                Return ResourceManager.GetString("str_3d_modell_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_3d_modell_DE() As String
            Get
                Return ResourceManager.GetString("str_3d_modell_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_3d_modell_EN() As String
            Get
                Return ResourceManager.GetString("str_3d_modell_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_3d_modell_FR() As String
            Get
                Return ResourceManager.GetString("str_3d_modell_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_3d_modell_PL() As String
            Get
                Return ResourceManager.GetString("str_3d_modell_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_3d_modell_SK() As String
            Get
                Return ResourceManager.GetString("str_3d_modell_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_axisvm_apps_lastubertragung_CZ() As String
            Get
                Return ResourceManager.GetString("str_axisvm_apps_lastubertragung_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_axisvm_apps_lastubertragung_DE() As String
            Get
                Return ResourceManager.GetString("str_axisvm_apps_lastubertragung_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_axisvm_apps_lastubertragung_EN() As String
            Get
                Return ResourceManager.GetString("str_axisvm_apps_lastubertragung_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_axisvm_apps_lastubertragung_FR() As String
            Get
                Return ResourceManager.GetString("str_axisvm_apps_lastubertragung_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_axisvm_apps_lastubertragung_PL() As String
            Get
                Return ResourceManager.GetString("str_axisvm_apps_lastubertragung_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_axisvm_apps_lastubertragung_SK() As String
            Get
                Return ResourceManager.GetString("str_axisvm_apps_lastubertragung_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_axisvm_com_server_version_ist_nicht_CZ() As String
            Get
                Return ResourceManager.GetString("str_axisvm_com_server_version_ist_nicht_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_axisvm_com_server_version_ist_nicht_DE() As String
            Get
                Return ResourceManager.GetString("str_axisvm_com_server_version_ist_nicht_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_axisvm_com_server_version_ist_nicht_EN() As String
            Get
                Return ResourceManager.GetString("str_axisvm_com_server_version_ist_nicht_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_axisvm_com_server_version_ist_nicht_FR() As String
            Get
                Return ResourceManager.GetString("str_axisvm_com_server_version_ist_nicht_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_axisvm_com_server_version_ist_nicht_PL() As String
            Get
                Return ResourceManager.GetString("str_axisvm_com_server_version_ist_nicht_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_axisvm_com_server_version_ist_nicht_SK() As String
            Get
                Return ResourceManager.GetString("str_axisvm_com_server_version_ist_nicht_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzer_definierte_details_CZ() As String
            Get
                Return ResourceManager.GetString("str_benutzer_definierte_details_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzer_definierte_details_DE() As String
            Get
                Return ResourceManager.GetString("str_benutzer_definierte_details_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzer_definierte_details_EN() As String
            Get
                Return ResourceManager.GetString("str_benutzer_definierte_details_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzer_definierte_details_FR() As String
            Get
                Return ResourceManager.GetString("str_benutzer_definierte_details_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzer_definierte_details_PL() As String
            Get
                Return ResourceManager.GetString("str_benutzer_definierte_details_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzer_definierte_details_SK() As String
            Get
                Return ResourceManager.GetString("str_benutzer_definierte_details_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzer_entscheiden_kann_wie_das_CZ() As String
            Get
                Return ResourceManager.GetString("str_benutzer_entscheiden_kann_wie_das_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzer_entscheiden_kann_wie_das_DE() As String
            Get
                Return ResourceManager.GetString("str_benutzer_entscheiden_kann_wie_das_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzer_entscheiden_kann_wie_das_EN() As String
            Get
                Return ResourceManager.GetString("str_benutzer_entscheiden_kann_wie_das_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzer_entscheiden_kann_wie_das_FR() As String
            Get
                Return ResourceManager.GetString("str_benutzer_entscheiden_kann_wie_das_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzer_entscheiden_kann_wie_das_SK() As String
            Get
                Return ResourceManager.GetString("str_benutzer_entscheiden_kann_wie_das_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzer_PLtscheiden_kann_wie_das_PL() As String
            Get
                Return ResourceManager.GetString("str_benutzer_PLtscheiden_kann_wie_das_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzerinteraktion_bei_CZ() As String
            Get
                Return ResourceManager.GetString("str_benutzerinteraktion_bei_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzerinteraktion_bei_DE() As String
            Get
                Return ResourceManager.GetString("str_benutzerinteraktion_bei_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzerinteraktion_bei_EN() As String
            Get
                Return ResourceManager.GetString("str_benutzerinteraktion_bei_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzerinteraktion_bei_FR() As String
            Get
                Return ResourceManager.GetString("str_benutzerinteraktion_bei_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzerinteraktion_bei_PL() As String
            Get
                Return ResourceManager.GetString("str_benutzerinteraktion_bei_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_benutzerinteraktion_bei_SK() As String
            Get
                Return ResourceManager.GetString("str_benutzerinteraktion_bei_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bestatigen_CZ() As String
            Get
                Return ResourceManager.GetString("str_bestatigen_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bestatigen_DE() As String
            Get
                Return ResourceManager.GetString("str_bestatigen_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bestatigen_EN() As String
            Get
                Return ResourceManager.GetString("str_bestatigen_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bestatigen_FR() As String
            Get
                Return ResourceManager.GetString("str_bestatigen_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bestatigen_PL() As String
            Get
                Return ResourceManager.GetString("str_bestatigen_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bestatigen_SK() As String
            Get
                Return ResourceManager.GetString("str_bestatigen_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bitte_eine_zahl_fur_die_CZ() As String
            Get
                Return ResourceManager.GetString("str_bitte_eine_zahl_fur_die_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bitte_eine_zahl_fur_die_DE() As String
            Get
                Return ResourceManager.GetString("str_bitte_eine_zahl_fur_die_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bitte_eine_zahl_fur_die_EN() As String
            Get
                Return ResourceManager.GetString("str_bitte_eine_zahl_fur_die_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bitte_eine_zahl_fur_die_FR() As String
            Get
                Return ResourceManager.GetString("str_bitte_eine_zahl_fur_die_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bitte_eine_zahl_fur_die_PL() As String
            Get
                Return ResourceManager.GetString("str_bitte_eine_zahl_fur_die_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bitte_eine_zahl_fur_die_SK() As String
            Get
                Return ResourceManager.GetString("str_bitte_eine_zahl_fur_die_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bitte_eingabe_vervollstandigen_CZ() As String
            Get
                Return ResourceManager.GetString("str_bitte_eingabe_vervollstandigen_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bitte_eingabe_vervollstandigen_DE() As String
            Get
                Return ResourceManager.GetString("str_bitte_eingabe_vervollstandigen_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bitte_eingabe_vervollstandigen_EN() As String
            Get
                Return ResourceManager.GetString("str_bitte_eingabe_vervollstandigen_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bitte_eingabe_vervollstandigen_FR() As String
            Get
                Return ResourceManager.GetString("str_bitte_eingabe_vervollstandigen_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bitte_eingabe_vervollstandigen_PL() As String
            Get
                Return ResourceManager.GetString("str_bitte_eingabe_vervollstandigen_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bitte_eingabe_vervollstandigen_SK() As String
            Get
                Return ResourceManager.GetString("str_bitte_eingabe_vervollstandigen_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bitte_wahlen_sie_die_CZdmodell_datei_CZ() As String
            Get
                Return ResourceManager.GetString("str_bitte_wahlen_sie_die_CZdmodell_datei_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bitte_wahlen_sie_die_endmodell_datei_DE() As String
            Get
                Return ResourceManager.GetString("str_bitte_wahlen_sie_die_endmodell_datei_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bitte_wahlen_sie_die_endmodell_datei_EN() As String
            Get
                Return ResourceManager.GetString("str_bitte_wahlen_sie_die_endmodell_datei_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bitte_wahlen_sie_die_endmodell_datei_FR() As String
            Get
                Return ResourceManager.GetString("str_bitte_wahlen_sie_die_endmodell_datei_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bitte_wahlen_sie_die_PLdmodell_datei_PL() As String
            Get
                Return ResourceManager.GetString("str_bitte_wahlen_sie_die_PLdmodell_datei_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_bitte_wahlen_sie_die_SKdmodell_datei_SK() As String
            Get
                Return ResourceManager.GetString("str_bitte_wahlen_sie_die_SKdmodell_datei_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_checking_model_CZ() As String
            Get
                Return ResourceManager.GetString("str_checking_model_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_checking_model_DE() As String
            Get
                Return ResourceManager.GetString("str_checking_model_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_checking_model_EN() As String
            Get
                Return ResourceManager.GetString("str_checking_model_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_checking_model_FR() As String
            Get
                Return ResourceManager.GetString("str_checking_model_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_checking_model_PL() As String
            Get
                Return ResourceManager.GetString("str_checking_model_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_checking_model_SK() As String
            Get
                Return ResourceManager.GetString("str_checking_model_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_converting_line_support_CZ() As String
            Get
                Return ResourceManager.GetString("str_converting_line_support_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_converting_line_support_DE() As String
            Get
                Return ResourceManager.GetString("str_converting_line_support_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_converting_line_support_EN() As String
            Get
                Return ResourceManager.GetString("str_converting_line_support_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_converting_line_support_FR() As String
            Get
                Return ResourceManager.GetString("str_converting_line_support_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_converting_line_support_PL() As String
            Get
                Return ResourceManager.GetString("str_converting_line_support_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_converting_line_support_SK() As String
            Get
                Return ResourceManager.GetString("str_converting_line_support_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_converting_nodal_support_CZ() As String
            Get
                Return ResourceManager.GetString("str_converting_nodal_support_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_converting_nodal_support_DE() As String
            Get
                Return ResourceManager.GetString("str_converting_nodal_support_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_converting_nodal_support_EN() As String
            Get
                Return ResourceManager.GetString("str_converting_nodal_support_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_converting_nodal_support_FR() As String
            Get
                Return ResourceManager.GetString("str_converting_nodal_support_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_converting_nodal_support_PL() As String
            Get
                Return ResourceManager.GetString("str_converting_nodal_support_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_converting_nodal_support_SK() As String
            Get
                Return ResourceManager.GetString("str_converting_nodal_support_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_das_modell_CZ() As String
            Get
                Return ResourceManager.GetString("str_das_modell_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_das_modell_DE() As String
            Get
                Return ResourceManager.GetString("str_das_modell_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_das_modell_EN() As String
            Get
                Return ResourceManager.GetString("str_das_modell_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_das_modell_FR() As String
            Get
                Return ResourceManager.GetString("str_das_modell_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_das_modell_PL() As String
            Get
                Return ResourceManager.GetString("str_das_modell_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_das_modell_SK() As String
            Get
                Return ResourceManager.GetString("str_das_modell_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_das_modell_wurde_erfolgreich_CZ() As String
            Get
                Return ResourceManager.GetString("str_das_modell_wurde_erfolgreich_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_das_modell_wurde_erfolgreich_DE() As String
            Get
                Return ResourceManager.GetString("str_das_modell_wurde_erfolgreich_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_das_modell_wurde_erfolgreich_EN() As String
            Get
                Return ResourceManager.GetString("str_das_modell_wurde_erfolgreich_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_das_modell_wurde_erfolgreich_FR() As String
            Get
                Return ResourceManager.GetString("str_das_modell_wurde_erfolgreich_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_das_modell_wurde_erfolgreich_PL() As String
            Get
                Return ResourceManager.GetString("str_das_modell_wurde_erfolgreich_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_das_modell_wurde_erfolgreich_SK() As String
            Get
                Return ResourceManager.GetString("str_das_modell_wurde_erfolgreich_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_datei_verzeichnis_CZ() As String
            Get
                Return ResourceManager.GetString("str_datei_verzeichnis_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_datei_verzeichnis_DE() As String
            Get
                Return ResourceManager.GetString("str_datei_verzeichnis_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_datei_verzeichnis_EN() As String
            Get
                Return ResourceManager.GetString("str_datei_verzeichnis_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_datei_verzeichnis_FR() As String
            Get
                Return ResourceManager.GetString("str_datei_verzeichnis_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_datei_verzeichnis_PL() As String
            Get
                Return ResourceManager.GetString("str_datei_verzeichnis_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_datei_verzeichnis_SK() As String
            Get
                Return ResourceManager.GetString("str_datei_verzeichnis_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_definition_vom_gebaude_CZ() As String
            Get
                Return ResourceManager.GetString("str_definition_vom_gebaude_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_definition_vom_gebaude_DE() As String
            Get
                Return ResourceManager.GetString("str_definition_vom_gebaude_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_definition_vom_gebaude_EN() As String
            Get
                Return ResourceManager.GetString("str_definition_vom_gebaude_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_definition_vom_gebaude_FR() As String
            Get
                Return ResourceManager.GetString("str_definition_vom_gebaude_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_definition_vom_gebaude_PL() As String
            Get
                Return ResourceManager.GetString("str_definition_vom_gebaude_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_definition_vom_gebaude_SK() As String
            Get
                Return ResourceManager.GetString("str_definition_vom_gebaude_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_description_DE() As String
            Get
                Return ResourceManager.GetString("str_description_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_description_DE1() As String
            Get
                Return ResourceManager.GetString("str_description_DE1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_description_DE2() As String
            Get
                Return ResourceManager.GetString("str_description_DE2", resourceCulture)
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

        Friend ReadOnly Property str_die_nach_dem_import_entstandenen_CZ() As String
            Get
                Return ResourceManager.GetString("str_die_nach_dem_import_entstandenen_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_die_nach_dem_import_entstandenen_DE() As String
            Get
                Return ResourceManager.GetString("str_die_nach_dem_import_entstandenen_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_die_nach_dem_import_entstandenen_EN() As String
            Get
                Return ResourceManager.GetString("str_die_nach_dem_import_entstandenen_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_die_nach_dem_import_entstandenen_FR() As String
            Get
                Return ResourceManager.GetString("str_die_nach_dem_import_entstandenen_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_die_nach_dem_import_entstandenen_PL() As String
            Get
                Return ResourceManager.GetString("str_die_nach_dem_import_entstandenen_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_die_nach_dem_import_entstandenen_SK() As String
            Get
                Return ResourceManager.GetString("str_die_nach_dem_import_entstandenen_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_einstellungen_CZ() As String
            Get
                Return ResourceManager.GetString("str_einstellungen_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_einstellungen_DE() As String
            Get
                Return ResourceManager.GetString("str_einstellungen_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_einstellungen_EN() As String
            Get
                Return ResourceManager.GetString("str_einstellungen_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_einstellungen_FR() As String
            Get
                Return ResourceManager.GetString("str_einstellungen_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_einstellungen_PL() As String
            Get
                Return ResourceManager.GetString("str_einstellungen_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_einstellungen_SK() As String
            Get
                Return ResourceManager.GetString("str_einstellungen_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_enthalt_knoten_in_mehreren_hohen_soll_CZ() As String
            Get
                Return ResourceManager.GetString("str_enthalt_knoten_in_mehreren_hohen_soll_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_enthalt_knoten_in_mehreren_hohen_soll_DE() As String
            Get
                Return ResourceManager.GetString("str_enthalt_knoten_in_mehreren_hohen_soll_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_enthalt_knoten_in_mehreren_hohen_soll_EN() As String
            Get
                Return ResourceManager.GetString("str_enthalt_knoten_in_mehreren_hohen_soll_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_enthalt_knoten_in_mehreren_hohen_soll_FR() As String
            Get
                Return ResourceManager.GetString("str_enthalt_knoten_in_mehreren_hohen_soll_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_enthalt_knoten_in_mehreren_hohen_soll_SK() As String
            Get
                Return ResourceManager.GetString("str_enthalt_knoten_in_mehreren_hohen_soll_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_convert_line_support_CZ() As String
            Get
                Return ResourceManager.GetString("str_error_convert_line_support_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_convert_line_support_DE() As String
            Get
                Return ResourceManager.GetString("str_error_convert_line_support_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_convert_line_support_EN() As String
            Get
                Return ResourceManager.GetString("str_error_convert_line_support_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_convert_line_support_FR() As String
            Get
                Return ResourceManager.GetString("str_error_convert_line_support_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_convert_line_support_PL() As String
            Get
                Return ResourceManager.GetString("str_error_convert_line_support_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_convert_line_support_SK() As String
            Get
                Return ResourceManager.GetString("str_error_convert_line_support_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_creating_domain_CZ() As String
            Get
                Return ResourceManager.GetString("str_error_creating_domain_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_creating_domain_DE() As String
            Get
                Return ResourceManager.GetString("str_error_creating_domain_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_creating_domain_EN() As String
            Get
                Return ResourceManager.GetString("str_error_creating_domain_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_creating_domain_FR() As String
            Get
                Return ResourceManager.GetString("str_error_creating_domain_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_creating_domain_PL() As String
            Get
                Return ResourceManager.GetString("str_error_creating_domain_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_creating_domain_SK() As String
            Get
                Return ResourceManager.GetString("str_error_creating_domain_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_creating_line_CZ() As String
            Get
                Return ResourceManager.GetString("str_error_creating_line_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_creating_line_DE() As String
            Get
                Return ResourceManager.GetString("str_error_creating_line_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_creating_line_EN() As String
            Get
                Return ResourceManager.GetString("str_error_creating_line_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_creating_line_FR() As String
            Get
                Return ResourceManager.GetString("str_error_creating_line_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_creating_line_PL() As String
            Get
                Return ResourceManager.GetString("str_error_creating_line_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_creating_line_SK() As String
            Get
                Return ResourceManager.GetString("str_error_creating_line_SK", resourceCulture)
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

        Friend ReadOnly Property str_error_importing_model_CZ() As String
            Get
                Return ResourceManager.GetString("str_error_importing_model_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_importing_model_DE() As String
            Get
                Return ResourceManager.GetString("str_error_importing_model_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_importing_model_EN() As String
            Get
                Return ResourceManager.GetString("str_error_importing_model_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_importing_model_FR() As String
            Get
                Return ResourceManager.GetString("str_error_importing_model_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_importing_model_PL() As String
            Get
                Return ResourceManager.GetString("str_error_importing_model_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_importing_model_SK() As String
            Get
                Return ResourceManager.GetString("str_error_importing_model_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_line_CZ() As String
            Get
                Return ResourceManager.GetString("str_error_line_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_line_DE() As String
            Get
                Return ResourceManager.GetString("str_error_line_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_line_EN() As String
            Get
                Return ResourceManager.GetString("str_error_line_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_line_FR() As String
            Get
                Return ResourceManager.GetString("str_error_line_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_line_PL() As String
            Get
                Return ResourceManager.GetString("str_error_line_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_line_SK() As String
            Get
                Return ResourceManager.GetString("str_error_line_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_modell_import_CZ() As String
            Get
                Return ResourceManager.GetString("str_error_modell_import_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_modell_import_DE() As String
            Get
                Return ResourceManager.GetString("str_error_modell_import_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_modell_import_EN() As String
            Get
                Return ResourceManager.GetString("str_error_modell_import_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_modell_import_FR() As String
            Get
                Return ResourceManager.GetString("str_error_modell_import_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_modell_import_PL() As String
            Get
                Return ResourceManager.GetString("str_error_modell_import_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_modell_import_SK() As String
            Get
                Return ResourceManager.GetString("str_error_modell_import_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_opening_model_CZ() As String
            Get
                Return ResourceManager.GetString("str_error_opening_model_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_opening_model_DE() As String
            Get
                Return ResourceManager.GetString("str_error_opening_model_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_opening_model_EN() As String
            Get
                Return ResourceManager.GetString("str_error_opening_model_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_opening_model_FR() As String
            Get
                Return ResourceManager.GetString("str_error_opening_model_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_opening_model_PL() As String
            Get
                Return ResourceManager.GetString("str_error_opening_model_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_opening_model_SK() As String
            Get
                Return ResourceManager.GetString("str_error_opening_model_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_PL() As String
            Get
                Return ResourceManager.GetString("str_error_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_reading_node_coordinate_CZ() As String
            Get
                Return ResourceManager.GetString("str_error_reading_node_coordinate_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_reading_node_coordinate_DE() As String
            Get
                Return ResourceManager.GetString("str_error_reading_node_coordinate_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_reading_node_coordinate_EN() As String
            Get
                Return ResourceManager.GetString("str_error_reading_node_coordinate_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_reading_node_coordinate_FR() As String
            Get
                Return ResourceManager.GetString("str_error_reading_node_coordinate_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_reading_node_coordinate_PL() As String
            Get
                Return ResourceManager.GetString("str_error_reading_node_coordinate_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_reading_node_coordinate_SK() As String
            Get
                Return ResourceManager.GetString("str_error_reading_node_coordinate_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_reading_node_coordinate1_CZ() As String
            Get
                Return ResourceManager.GetString("str_error_reading_node_coordinate1_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_reading_node_coordinate1_DE() As String
            Get
                Return ResourceManager.GetString("str_error_reading_node_coordinate1_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_reading_node_coordinate1_EN() As String
            Get
                Return ResourceManager.GetString("str_error_reading_node_coordinate1_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_reading_node_coordinate1_FR() As String
            Get
                Return ResourceManager.GetString("str_error_reading_node_coordinate1_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_reading_node_coordinate1_PL() As String
            Get
                Return ResourceManager.GetString("str_error_reading_node_coordinate1_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_reading_node_coordinate1_SK() As String
            Get
                Return ResourceManager.GetString("str_error_reading_node_coordinate1_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_reading_node_coordinate2_CZ() As String
            Get
                Return ResourceManager.GetString("str_error_reading_node_coordinate2_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_reading_node_coordinate2_DE() As String
            Get
                Return ResourceManager.GetString("str_error_reading_node_coordinate2_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_reading_node_coordinate2_EN() As String
            Get
                Return ResourceManager.GetString("str_error_reading_node_coordinate2_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_reading_node_coordinate2_FR() As String
            Get
                Return ResourceManager.GetString("str_error_reading_node_coordinate2_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_reading_node_coordinate2_PL() As String
            Get
                Return ResourceManager.GetString("str_error_reading_node_coordinate2_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_reading_node_coordinate2_SK() As String
            Get
                Return ResourceManager.GetString("str_error_reading_node_coordinate2_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_reading_support_properties_CZ() As String
            Get
                Return ResourceManager.GetString("str_error_reading_support_properties_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_reading_support_properties_DE() As String
            Get
                Return ResourceManager.GetString("str_error_reading_support_properties_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_reading_support_properties_EN() As String
            Get
                Return ResourceManager.GetString("str_error_reading_support_properties_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_reading_support_properties_FR() As String
            Get
                Return ResourceManager.GetString("str_error_reading_support_properties_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_reading_support_properties_PL() As String
            Get
                Return ResourceManager.GetString("str_error_reading_support_properties_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_reading_support_properties_SK() As String
            Get
                Return ResourceManager.GetString("str_error_reading_support_properties_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_error_SK() As String
            Get
                Return ResourceManager.GetString("str_error_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_folien_mit_demselben_namen_werden_im_CZ() As String
            Get
                Return ResourceManager.GetString("str_folien_mit_demselben_namen_werden_im_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_folien_mit_demselben_namen_werden_im_DE() As String
            Get
                Return ResourceManager.GetString("str_folien_mit_demselben_namen_werden_im_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_folien_mit_demselben_namen_werden_im_EN() As String
            Get
                Return ResourceManager.GetString("str_folien_mit_demselben_namen_werden_im_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_folien_mit_demselben_namen_werden_im_FR() As String
            Get
                Return ResourceManager.GetString("str_folien_mit_demselben_namen_werden_im_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_folien_mit_demselben_namen_werden_im_PL() As String
            Get
                Return ResourceManager.GetString("str_folien_mit_demselben_namen_werden_im_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_folien_mit_demselben_namen_werden_im_SK() As String
            Get
                Return ResourceManager.GetString("str_folien_mit_demselben_namen_werden_im_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_folien_zusammenfugen_CZ() As String
            Get
                Return ResourceManager.GetString("str_folien_zusammenfugen_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_folien_zusammenfugen_DE() As String
            Get
                Return ResourceManager.GetString("str_folien_zusammenfugen_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_folien_zusammenfugen_EN() As String
            Get
                Return ResourceManager.GetString("str_folien_zusammenfugen_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_folien_zusammenfugen_FR() As String
            Get
                Return ResourceManager.GetString("str_folien_zusammenfugen_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_folien_zusammenfugen_PL() As String
            Get
                Return ResourceManager.GetString("str_folien_zusammenfugen_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_folien_zusammenfugen_SK() As String
            Get
                Return ResourceManager.GetString("str_folien_zusammenfugen_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_geschoss_addieren_CZ() As String
            Get
                Return ResourceManager.GetString("str_geschoss_addieren_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_geschoss_addieren_DE() As String
            Get
                Return ResourceManager.GetString("str_geschoss_addieren_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_geschoss_addieren_EN() As String
            Get
                Return ResourceManager.GetString("str_geschoss_addieren_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_geschoss_addieren_FR() As String
            Get
                Return ResourceManager.GetString("str_geschoss_addieren_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_geschoss_addieren_PL() As String
            Get
                Return ResourceManager.GetString("str_geschoss_addieren_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_geschoss_addieren_SK() As String
            Get
                Return ResourceManager.GetString("str_geschoss_addieren_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_geschoss_CZ() As String
            Get
                Return ResourceManager.GetString("str_geschoss_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_geschoss_DE() As String
            Get
                Return ResourceManager.GetString("str_geschoss_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_geschoss_EN() As String
            Get
                Return ResourceManager.GetString("str_geschoss_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_geschoss_FR() As String
            Get
                Return ResourceManager.GetString("str_geschoss_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_geschoss_index_CZ() As String
            Get
                Return ResourceManager.GetString("str_geschoss_index_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_geschoss_index_DE() As String
            Get
                Return ResourceManager.GetString("str_geschoss_index_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_geschoss_index_EN() As String
            Get
                Return ResourceManager.GetString("str_geschoss_index_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_geschoss_index_FR() As String
            Get
                Return ResourceManager.GetString("str_geschoss_index_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_geschoss_index_PL() As String
            Get
                Return ResourceManager.GetString("str_geschoss_index_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_geschoss_index_SK() As String
            Get
                Return ResourceManager.GetString("str_geschoss_index_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_geschoss_loschen_CZ() As String
            Get
                Return ResourceManager.GetString("str_geschoss_loschen_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_geschoss_loschen_DE() As String
            Get
                Return ResourceManager.GetString("str_geschoss_loschen_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_geschoss_loschen_EN() As String
            Get
                Return ResourceManager.GetString("str_geschoss_loschen_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_geschoss_loschen_FR() As String
            Get
                Return ResourceManager.GetString("str_geschoss_loschen_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_geschoss_loschen_PL() As String
            Get
                Return ResourceManager.GetString("str_geschoss_loschen_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_geschoss_loschen_SK() As String
            Get
                Return ResourceManager.GetString("str_geschoss_loschen_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_geschoss_PL() As String
            Get
                Return ResourceManager.GetString("str_geschoss_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_geschoss_SK() As String
            Get
                Return ResourceManager.GetString("str_geschoss_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_import_einstellungen_CZ() As String
            Get
                Return ResourceManager.GetString("str_import_einstellungen_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_import_einstellungen_DE() As String
            Get
                Return ResourceManager.GetString("str_import_einstellungen_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_import_einstellungen_EN() As String
            Get
                Return ResourceManager.GetString("str_import_einstellungen_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_import_einstellungen_FR() As String
            Get
                Return ResourceManager.GetString("str_import_einstellungen_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_import_einstellungen_PL() As String
            Get
                Return ResourceManager.GetString("str_import_einstellungen_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_import_einstellungen_SK() As String
            Get
                Return ResourceManager.GetString("str_import_einstellungen_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_importing_model_CZ() As String
            Get
                Return ResourceManager.GetString("str_importing_model_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_importing_model_DE() As String
            Get
                Return ResourceManager.GetString("str_importing_model_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_importing_model_EN() As String
            Get
                Return ResourceManager.GetString("str_importing_model_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_importing_model_FR() As String
            Get
                Return ResourceManager.GetString("str_importing_model_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_importing_model_PL() As String
            Get
                Return ResourceManager.GetString("str_importing_model_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_importing_model_SK() As String
            Get
                Return ResourceManager.GetString("str_importing_model_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_in_das_aktive_Detail_CZ() As String
            Get
                Return ResourceManager.GetString("str_in_das_aktive_Detail_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_in_das_aktive_Detail_DE() As String
            Get
                Return ResourceManager.GetString("str_in_das_aktive_Detail_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_in_das_aktive_Detail_EN() As String
            Get
                Return ResourceManager.GetString("str_in_das_aktive_Detail_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_in_das_aktive_Detail_FR() As String
            Get
                Return ResourceManager.GetString("str_in_das_aktive_Detail_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_in_das_aktive_Detail_PL() As String
            Get
                Return ResourceManager.GetString("str_in_das_aktive_Detail_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_in_das_aktive_Detail_SK() As String
            Get
                Return ResourceManager.GetString("str_in_das_aktive_Detail_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ist_leer_CZ() As String
            Get
                Return ResourceManager.GetString("str_ist_leer_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ist_leer_DE() As String
            Get
                Return ResourceManager.GetString("str_ist_leer_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ist_leer_EN() As String
            Get
                Return ResourceManager.GetString("str_ist_leer_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ist_leer_FR() As String
            Get
                Return ResourceManager.GetString("str_ist_leer_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ist_leer_PL() As String
            Get
                Return ResourceManager.GetString("str_ist_leer_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ist_leer_SK() As String
            Get
                Return ResourceManager.GetString("str_ist_leer_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ja_CZ() As String
            Get
                Return ResourceManager.GetString("str_ja_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ja_DE() As String
            Get
                Return ResourceManager.GetString("str_ja_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ja_EN() As String
            Get
                Return ResourceManager.GetString("str_ja_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ja_FR() As String
            Get
                Return ResourceManager.GetString("str_ja_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ja_PL() As String
            Get
                Return ResourceManager.GetString("str_ja_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ja_SK() As String
            Get
                Return ResourceManager.GetString("str_ja_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keine_gultige_lizenz_fur_das_app_CZ() As String
            Get
                Return ResourceManager.GetString("str_keine_gultige_lizenz_fur_das_app_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keine_gultige_lizenz_fur_das_app_DE() As String
            Get
                Return ResourceManager.GetString("str_keine_gultige_lizenz_fur_das_app_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keine_gultige_lizenz_fur_das_app_EN() As String
            Get
                Return ResourceManager.GetString("str_keine_gultige_lizenz_fur_das_app_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keine_gultige_lizenz_fur_das_app_FR() As String
            Get
                Return ResourceManager.GetString("str_keine_gultige_lizenz_fur_das_app_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keine_gultige_lizenz_fur_das_app_PL() As String
            Get
                Return ResourceManager.GetString("str_keine_gultige_lizenz_fur_das_app_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keine_gultige_lizenz_fur_das_app_SK() As String
            Get
                Return ResourceManager.GetString("str_keine_gultige_lizenz_fur_das_app_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keine_zeile_ausgewahlt_CZ() As String
            Get
                Return ResourceManager.GetString("str_keine_zeile_ausgewahlt_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keine_zeile_ausgewahlt_DE() As String
            Get
                Return ResourceManager.GetString("str_keine_zeile_ausgewahlt_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keine_zeile_ausgewahlt_EN() As String
            Get
                Return ResourceManager.GetString("str_keine_zeile_ausgewahlt_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keine_zeile_ausgewahlt_FR() As String
            Get
                Return ResourceManager.GetString("str_keine_zeile_ausgewahlt_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keine_zeile_ausgewahlt_PL() As String
            Get
                Return ResourceManager.GetString("str_keine_zeile_ausgewahlt_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_keine_zeile_ausgewahlt_SK() As String
            Get
                Return ResourceManager.GetString("str_keine_zeile_ausgewahlt_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_kontrollintervall_CZ() As String
            Get
                Return ResourceManager.GetString("str_kontrollintervall_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_kontrollintervall_DE() As String
            Get
                Return ResourceManager.GetString("str_kontrollintervall_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_kontrollintervall_EN() As String
            Get
                Return ResourceManager.GetString("str_kontrollintervall_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_kontrollintervall_FR() As String
            Get
                Return ResourceManager.GetString("str_kontrollintervall_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_kontrollintervall_PL() As String
            Get
                Return ResourceManager.GetString("str_kontrollintervall_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_kontrollintervall_SK() As String
            Get
                Return ResourceManager.GetString("str_kontrollintervall_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfalle_zusammenfugen_CZ() As String
            Get
                Return ResourceManager.GetString("str_lastfalle_zusammenfugen_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfalle_zusammenfugen_DE() As String
            Get
                Return ResourceManager.GetString("str_lastfalle_zusammenfugen_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfalle_zusammenfugen_EN() As String
            Get
                Return ResourceManager.GetString("str_lastfalle_zusammenfugen_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfalle_zusammenfugen_FR() As String
            Get
                Return ResourceManager.GetString("str_lastfalle_zusammenfugen_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfalle_zusammenfugen_PL() As String
            Get
                Return ResourceManager.GetString("str_lastfalle_zusammenfugen_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_lastfalle_zusammenfugen_SK() As String
            Get
                Return ResourceManager.GetString("str_lastfalle_zusammenfugen_SK", resourceCulture)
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

        Friend ReadOnly Property str_mit_den_originalen_namen_importieren_CZ() As String
            Get
                Return ResourceManager.GetString("str_mit_den_originalen_namen_importieren_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_mit_den_originalen_namen_importieren_DE() As String
            Get
                Return ResourceManager.GetString("str_mit_den_originalen_namen_importieren_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_mit_den_originalen_namen_importieren_EN() As String
            Get
                Return ResourceManager.GetString("str_mit_den_originalen_namen_importieren_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_mit_den_originalen_namen_importieren_FR() As String
            Get
                Return ResourceManager.GetString("str_mit_den_originalen_namen_importieren_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_mit_den_originalen_namen_importieren_PL() As String
            Get
                Return ResourceManager.GetString("str_mit_den_originalen_namen_importieren_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_mit_den_originalen_namen_importieren_SK() As String
            Get
                Return ResourceManager.GetString("str_mit_den_originalen_namen_importieren_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_andere_norm_CZ() As String
            Get
                Return ResourceManager.GetString("str_modell_andere_norm_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_andere_norm_DE() As String
            Get
                Return ResourceManager.GetString("str_modell_andere_norm_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_andere_norm_EN() As String
            Get
                Return ResourceManager.GetString("str_modell_andere_norm_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_andere_norm_FR() As String
            Get
                Return ResourceManager.GetString("str_modell_andere_norm_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_andere_norm_PL() As String
            Get
                Return ResourceManager.GetString("str_modell_andere_norm_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_andere_norm_SK() As String
            Get
                Return ResourceManager.GetString("str_modell_andere_norm_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_auswahlen_CZ() As String
            Get
                Return ResourceManager.GetString("str_modell_auswahlen_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_auswahlen_DE() As String
            Get
                Return ResourceManager.GetString("str_modell_auswahlen_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_auswahlen_EN() As String
            Get
                Return ResourceManager.GetString("str_modell_auswahlen_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_auswahlen_FR() As String
            Get
                Return ResourceManager.GetString("str_modell_auswahlen_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_auswahlen_PL() As String
            Get
                Return ResourceManager.GetString("str_modell_auswahlen_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_auswahlen_SK() As String
            Get
                Return ResourceManager.GetString("str_modell_auswahlen_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_CZ() As String
            Get
                Return ResourceManager.GetString("str_modell_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_DE() As String
            Get
                Return ResourceManager.GetString("str_modell_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_EN() As String
            Get
                Return ResourceManager.GetString("str_modell_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_FR() As String
            Get
                Return ResourceManager.GetString("str_modell_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_fur_das_generierte_modell_CZ() As String
            Get
                Return ResourceManager.GetString("str_modell_fur_das_generierte_modell_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_fur_das_generierte_modell_DE() As String
            Get
                Return ResourceManager.GetString("str_modell_fur_das_generierte_modell_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_fur_das_generierte_modell_EN() As String
            Get
                Return ResourceManager.GetString("str_modell_fur_das_generierte_modell_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_fur_das_generierte_modell_FR() As String
            Get
                Return ResourceManager.GetString("str_modell_fur_das_generierte_modell_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_fur_das_generierte_modell_PL() As String
            Get
                Return ResourceManager.GetString("str_modell_fur_das_generierte_modell_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_fur_das_generierte_modell_SK() As String
            Get
                Return ResourceManager.GetString("str_modell_fur_das_generierte_modell_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_generieren_CZ() As String
            Get
                Return ResourceManager.GetString("str_modell_generieren_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_generieren_DE() As String
            Get
                Return ResourceManager.GetString("str_modell_generieren_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_generieren_EN() As String
            Get
                Return ResourceManager.GetString("str_modell_generieren_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_generieren_FR() As String
            Get
                Return ResourceManager.GetString("str_modell_generieren_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_generieren_PL() As String
            Get
                Return ResourceManager.GetString("str_modell_generieren_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_generieren_SK() As String
            Get
                Return ResourceManager.GetString("str_modell_generieren_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_PL() As String
            Get
                Return ResourceManager.GetString("str_modell_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modell_SK() As String
            Get
                Return ResourceManager.GetString("str_modell_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modelldatei_CZ() As String
            Get
                Return ResourceManager.GetString("str_modelldatei_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modelldatei_DE() As String
            Get
                Return ResourceManager.GetString("str_modelldatei_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modelldatei_EN() As String
            Get
                Return ResourceManager.GetString("str_modelldatei_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modelldatei_FR() As String
            Get
                Return ResourceManager.GetString("str_modelldatei_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modelldatei_PL() As String
            Get
                Return ResourceManager.GetString("str_modelldatei_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modelldatei_SK() As String
            Get
                Return ResourceManager.GetString("str_modelldatei_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modelle_mit_anderer_norm_als_die_vom_CZ() As String
            Get
                Return ResourceManager.GetString("str_modelle_mit_anderer_norm_als_die_vom_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modelle_mit_anderer_norm_als_die_vom_DE() As String
            Get
                Return ResourceManager.GetString("str_modelle_mit_anderer_norm_als_die_vom_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modelle_mit_anderer_norm_als_die_vom_EN() As String
            Get
                Return ResourceManager.GetString("str_modelle_mit_anderer_norm_als_die_vom_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modelle_mit_anderer_norm_als_die_vom_FR() As String
            Get
                Return ResourceManager.GetString("str_modelle_mit_anderer_norm_als_die_vom_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modelle_mit_anderer_norm_als_die_vom_PL() As String
            Get
                Return ResourceManager.GetString("str_modelle_mit_anderer_norm_als_die_vom_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modelle_mit_anderer_norm_als_die_vom_SK() As String
            Get
                Return ResourceManager.GetString("str_modelle_mit_anderer_norm_als_die_vom_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modelle_mit_anderer_norm_als_die_vom1_CZ() As String
            Get
                Return ResourceManager.GetString("str_modelle_mit_anderer_norm_als_die_vom1_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modelle_mit_anderer_norm_als_die_vom1_DE() As String
            Get
                Return ResourceManager.GetString("str_modelle_mit_anderer_norm_als_die_vom1_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modelle_mit_anderer_norm_als_die_vom1_EN() As String
            Get
                Return ResourceManager.GetString("str_modelle_mit_anderer_norm_als_die_vom1_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modelle_mit_anderer_norm_als_die_vom1_FR() As String
            Get
                Return ResourceManager.GetString("str_modelle_mit_anderer_norm_als_die_vom1_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modelle_mit_anderer_norm_als_die_vom1_PL() As String
            Get
                Return ResourceManager.GetString("str_modelle_mit_anderer_norm_als_die_vom1_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_modelle_mit_anderer_norm_als_die_vom1_SK() As String
            Get
                Return ResourceManager.GetString("str_modelle_mit_anderer_norm_als_die_vom1_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_name_CZ() As String
            Get
                Return ResourceManager.GetString("str_name_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_name_DE() As String
            Get
                Return ResourceManager.GetString("str_name_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_name_EN() As String
            Get
                Return ResourceManager.GetString("str_name_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_name_FR() As String
            Get
                Return ResourceManager.GetString("str_name_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_name_PL() As String
            Get
                Return ResourceManager.GetString("str_name_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_name_SK() As String
            Get
                Return ResourceManager.GetString("str_name_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nein_CZ() As String
            Get
                Return ResourceManager.GetString("str_nein_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nein_DE() As String
            Get
                Return ResourceManager.GetString("str_nein_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nein_EN() As String
            Get
                Return ResourceManager.GetString("str_nein_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nein_FR() As String
            Get
                Return ResourceManager.GetString("str_nein_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nein_PL() As String
            Get
                Return ResourceManager.GetString("str_nein_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nein_PL1() As String
            Get
                Return ResourceManager.GetString("str_nein_PL1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nein_SK() As String
            Get
                Return ResourceManager.GetString("str_nein_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nicht_importieren_CZ() As String
            Get
                Return ResourceManager.GetString("str_nicht_importieren_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nicht_importieren_DE() As String
            Get
                Return ResourceManager.GetString("str_nicht_importieren_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nicht_importieren_EN() As String
            Get
                Return ResourceManager.GetString("str_nicht_importieren_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nicht_importieren_FR() As String
            Get
                Return ResourceManager.GetString("str_nicht_importieren_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nicht_importieren_PL() As String
            Get
                Return ResourceManager.GetString("str_nicht_importieren_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_nicht_importieren_SK() As String
            Get
                Return ResourceManager.GetString("str_nicht_importieren_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_norm_fur_modell_CZ() As String
            Get
                Return ResourceManager.GetString("str_norm_fur_modell_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_norm_fur_modell_DE() As String
            Get
                Return ResourceManager.GetString("str_norm_fur_modell_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_norm_fur_modell_EN() As String
            Get
                Return ResourceManager.GetString("str_norm_fur_modell_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_norm_fur_modell_FR() As String
            Get
                Return ResourceManager.GetString("str_norm_fur_modell_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_norm_fur_modell_PL() As String
            Get
                Return ResourceManager.GetString("str_norm_fur_modell_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_norm_fur_modell_SK() As String
            Get
                Return ResourceManager.GetString("str_norm_fur_modell_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_norm_ignorieren_CZ() As String
            Get
                Return ResourceManager.GetString("str_norm_ignorieren_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_norm_ignorieren_DE() As String
            Get
                Return ResourceManager.GetString("str_norm_ignorieren_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_norm_ignorieren_EN() As String
            Get
                Return ResourceManager.GetString("str_norm_ignorieren_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_norm_ignorieren_FR() As String
            Get
                Return ResourceManager.GetString("str_norm_ignorieren_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_norm_ignorieren_PL() As String
            Get
                Return ResourceManager.GetString("str_norm_ignorieren_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_norm_ignorieren_PL1() As String
            Get
                Return ResourceManager.GetString("str_norm_ignorieren_PL1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_norm_ignorieren_SK() As String
            Get
                Return ResourceManager.GetString("str_norm_ignorieren_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_PLthalt_knoten_in_mehreren_hohen_soll_PL() As String
            Get
                Return ResourceManager.GetString("str_PLthalt_knoten_in_mehreren_hohen_soll_PL", resourceCulture)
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

        Friend ReadOnly Property str_standard_geschosshohe_CZ() As String
            Get
                Return ResourceManager.GetString("str_standard_geschosshohe_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_standard_geschosshohe_DE() As String
            Get
                Return ResourceManager.GetString("str_standard_geschosshohe_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_standard_geschosshohe_EN() As String
            Get
                Return ResourceManager.GetString("str_standard_geschosshohe_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_standard_geschosshohe_FR() As String
            Get
                Return ResourceManager.GetString("str_standard_geschosshohe_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_standard_geschosshohe_PL() As String
            Get
                Return ResourceManager.GetString("str_standard_geschosshohe_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_standard_geschosshohe_SK() As String
            Get
                Return ResourceManager.GetString("str_standard_geschosshohe_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_starting_export_CZ() As String
            Get
                Return ResourceManager.GetString("str_starting_export_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_starting_export_DE() As String
            Get
                Return ResourceManager.GetString("str_starting_export_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_starting_export_EN() As String
            Get
                Return ResourceManager.GetString("str_starting_export_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_starting_export_FR() As String
            Get
                Return ResourceManager.GetString("str_starting_export_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_starting_export_PL() As String
            Get
                Return ResourceManager.GetString("str_starting_export_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_starting_export_SK() As String
            Get
                Return ResourceManager.GetString("str_starting_export_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_storeyid_CZ() As String
            Get
                Return ResourceManager.GetString("str_storeyid_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_storeyid_DE() As String
            Get
                Return ResourceManager.GetString("str_storeyid_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_storeyid_EN() As String
            Get
                Return ResourceManager.GetString("str_storeyid_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_storeyid_FR() As String
            Get
                Return ResourceManager.GetString("str_storeyid_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_storeyid_PL() As String
            Get
                Return ResourceManager.GetString("str_storeyid_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_storeyid_SK() As String
            Get
                Return ResourceManager.GetString("str_storeyid_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_storeyname_CZ() As String
            Get
                Return ResourceManager.GetString("str_storeyname_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_storeyname_DE() As String
            Get
                Return ResourceManager.GetString("str_storeyname_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_storeyname_EN() As String
            Get
                Return ResourceManager.GetString("str_storeyname_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_storeyname_FR() As String
            Get
                Return ResourceManager.GetString("str_storeyname_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_storeyname_PL() As String
            Get
                Return ResourceManager.GetString("str_storeyname_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_storeyname_SK() As String
            Get
                Return ResourceManager.GetString("str_storeyname_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_storeyz_CZ() As String
            Get
                Return ResourceManager.GetString("str_storeyz_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_storeyz_DE() As String
            Get
                Return ResourceManager.GetString("str_storeyz_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_storeyz_EN() As String
            Get
                Return ResourceManager.GetString("str_storeyz_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_storeyz_FR() As String
            Get
                Return ResourceManager.GetString("str_storeyz_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_storeyz_PL() As String
            Get
                Return ResourceManager.GetString("str_storeyz_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_storeyz_SK() As String
            Get
                Return ResourceManager.GetString("str_storeyz_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ungultige_lizenz_CZ() As String
            Get
                Return ResourceManager.GetString("str_ungultige_lizenz_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ungultige_lizenz_DE() As String
            Get
                Return ResourceManager.GetString("str_ungultige_lizenz_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ungultige_lizenz_EN() As String
            Get
                Return ResourceManager.GetString("str_ungultige_lizenz_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ungultige_lizenz_FR() As String
            Get
                Return ResourceManager.GetString("str_ungultige_lizenz_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ungultige_lizenz_PL() As String
            Get
                Return ResourceManager.GetString("str_ungultige_lizenz_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ungultige_lizenz_SK() As String
            Get
                Return ResourceManager.GetString("str_ungultige_lizenz_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_ursprung_PL() As String
            Get
                Return ResourceManager.GetString("str_ursprung_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_value_larger_than_zero_CZ() As String
            Get
                Return ResourceManager.GetString("str_value_larger_than_zero_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_value_larger_than_zero_DE() As String
            Get
                Return ResourceManager.GetString("str_value_larger_than_zero_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_value_larger_than_zero_EN() As String
            Get
                Return ResourceManager.GetString("str_value_larger_than_zero_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_value_larger_than_zero_FR() As String
            Get
                Return ResourceManager.GetString("str_value_larger_than_zero_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_value_larger_than_zero_PL() As String
            Get
                Return ResourceManager.GetString("str_value_larger_than_zero_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_value_larger_than_zero_SK() As String
            Get
                Return ResourceManager.GetString("str_value_larger_than_zero_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_version_PL() As String
            Get
                Return ResourceManager.GetString("str_version_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_wahlen_sie_das_verzeichnis_CZ() As String
            Get
                Return ResourceManager.GetString("str_wahlen_sie_das_verzeichnis_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_wahlen_sie_das_verzeichnis_DE() As String
            Get
                Return ResourceManager.GetString("str_wahlen_sie_das_verzeichnis_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_wahlen_sie_das_verzeichnis_EN() As String
            Get
                Return ResourceManager.GetString("str_wahlen_sie_das_verzeichnis_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_wahlen_sie_das_verzeichnis_FR() As String
            Get
                Return ResourceManager.GetString("str_wahlen_sie_das_verzeichnis_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_wahlen_sie_das_verzeichnis_PL() As String
            Get
                Return ResourceManager.GetString("str_wahlen_sie_das_verzeichnis_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_wahlen_sie_das_verzeichnis_SK() As String
            Get
                Return ResourceManager.GetString("str_wahlen_sie_das_verzeichnis_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_wahlen_sie_eine_datei_CZ() As String
            Get
                Return ResourceManager.GetString("str_wahlen_sie_eine_datei_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_wahlen_sie_eine_datei_DE() As String
            Get
                Return ResourceManager.GetString("str_wahlen_sie_eine_datei_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_wahlen_sie_eine_datei_EN() As String
            Get
                Return ResourceManager.GetString("str_wahlen_sie_eine_datei_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_wahlen_sie_eine_datei_FR() As String
            Get
                Return ResourceManager.GetString("str_wahlen_sie_eine_datei_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_wahlen_sie_eine_datei_PL() As String
            Get
                Return ResourceManager.GetString("str_wahlen_sie_eine_datei_PL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str_wahlen_sie_eine_datei_SK() As String
            Get
                Return ResourceManager.GetString("str_wahlen_sie_eine_datei_SK", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
