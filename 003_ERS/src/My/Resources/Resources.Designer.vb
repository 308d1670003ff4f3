Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ERS.Resources", GetType(Resources).Assembly)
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
        
        Friend ReadOnly Property Abbrechen_CZ() As String
            Get
                Return ResourceManager.GetString("Abbrechen_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Abbrechen_DE() As String
            Get
                Return ResourceManager.GetString("Abbrechen_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Abbrechen_EN() As String
            Get
                Return ResourceManager.GetString("Abbrechen_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Abbrechen_FR() As String
            Get
                Return ResourceManager.GetString("Abbrechen_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Abbrechen_IT() As String
            Get
                Return ResourceManager.GetString("Abbrechen_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Addieren_CZ() As String
            Get
                Return ResourceManager.GetString("Addieren_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Addieren_DE() As String
            Get
                Return ResourceManager.GetString("Addieren_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Addieren_EN() As String
            Get
                Return ResourceManager.GetString("Addieren_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Addieren_FR() As String
            Get
                Return ResourceManager.GetString("Addieren_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Addieren_IT() As String
            Get
                Return ResourceManager.GetString("Addieren_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Analyse_CZ() As String
            Get
                Return ResourceManager.GetString("Analyse_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Analyse_DE() As String
            Get
                Return ResourceManager.GetString("Analyse_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Analyse_EN() As String
            Get
                Return ResourceManager.GetString("Analyse_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Analyse_FR() As String
            Get
                Return ResourceManager.GetString("Analyse_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Analyse_IT() As String
            Get
                Return ResourceManager.GetString("Analyse_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property background_demo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("background_demo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Baugrundklasse_CZ() As String
            Get
                Return ResourceManager.GetString("Baugrundklasse_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Baugrundklasse_DE() As String
            Get
                Return ResourceManager.GetString("Baugrundklasse_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Baugrundklasse_EN() As String
            Get
                Return ResourceManager.GetString("Baugrundklasse_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Baugrundklasse_FR() As String
            Get
                Return ResourceManager.GetString("Baugrundklasse_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Baugrundklasse_IT() As String
            Get
                Return ResourceManager.GetString("Baugrundklasse_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Bauwerksklasse_CZ() As String
            Get
                Return ResourceManager.GetString("Bauwerksklasse_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Bauwerksklasse_DE() As String
            Get
                Return ResourceManager.GetString("Bauwerksklasse_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Bauwerksklasse_EN() As String
            Get
                Return ResourceManager.GetString("Bauwerksklasse_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Bauwerksklasse_FR() As String
            Get
                Return ResourceManager.GetString("Bauwerksklasse_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Bauwerksklasse_IT() As String
            Get
                Return ResourceManager.GetString("Bauwerksklasse_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Beenden_CZ() As String
            Get
                Return ResourceManager.GetString("Beenden_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Beenden_DE() As String
            Get
                Return ResourceManager.GetString("Beenden_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Beenden_EN() As String
            Get
                Return ResourceManager.GetString("Beenden_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Beenden_FR() As String
            Get
                Return ResourceManager.GetString("Beenden_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Beenden_IT() As String
            Get
                Return ResourceManager.GetString("Beenden_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Benutzerdefiniert_CZ() As String
            Get
                Return ResourceManager.GetString("Benutzerdefiniert_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Benutzerdefiniert_DE() As String
            Get
                Return ResourceManager.GetString("Benutzerdefiniert_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Benutzerdefiniert_EN() As String
            Get
                Return ResourceManager.GetString("Benutzerdefiniert_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Benutzerdefiniert_FR() As String
            Get
                Return ResourceManager.GetString("Benutzerdefiniert_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Benutzerdefiniert_IT() As String
            Get
                Return ResourceManager.GetString("Benutzerdefiniert_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Berechnung1_CZ() As String
            Get
                Return ResourceManager.GetString("Berechnung1_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Berechnung1_DE() As String
            Get
                Return ResourceManager.GetString("Berechnung1_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Berechnung1_EN() As String
            Get
                Return ResourceManager.GetString("Berechnung1_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Berechnung1_FR() As String
            Get
                Return ResourceManager.GetString("Berechnung1_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Berechnung1_IT() As String
            Get
                Return ResourceManager.GetString("Berechnung1_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Berechnung2_CZ() As String
            Get
                Return ResourceManager.GetString("Berechnung2_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Berechnung2_DE() As String
            Get
                Return ResourceManager.GetString("Berechnung2_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Berechnung2_EN() As String
            Get
                Return ResourceManager.GetString("Berechnung2_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Berechnung2_FR() As String
            Get
                Return ResourceManager.GetString("Berechnung2_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Berechnung2_IT() As String
            Get
                Return ResourceManager.GetString("Berechnung2_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Berechnung3_CZ() As String
            Get
                Return ResourceManager.GetString("Berechnung3_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Berechnung3_DE() As String
            Get
                Return ResourceManager.GetString("Berechnung3_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Berechnung3_EN() As String
            Get
                Return ResourceManager.GetString("Berechnung3_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Berechnung3_FR() As String
            Get
                Return ResourceManager.GetString("Berechnung3_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Berechnung3_IT() As String
            Get
                Return ResourceManager.GetString("Berechnung3_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Bericht_CZ() As String
            Get
                Return ResourceManager.GetString("Bericht_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Bericht_DE() As String
            Get
                Return ResourceManager.GetString("Bericht_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Bericht_EN() As String
            Get
                Return ResourceManager.GetString("Bericht_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Bericht_FR() As String
            Get
                Return ResourceManager.GetString("Bericht_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Bericht_IT() As String
            Get
                Return ResourceManager.GetString("Bericht_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property box() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("box", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property brAl_CZ() As String
            Get
                Return ResourceManager.GetString("brAl_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAl_DE() As String
            Get
                Return ResourceManager.GetString("brAl_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAl_EN() As String
            Get
                Return ResourceManager.GetString("brAl_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAl_FR() As String
            Get
                Return ResourceManager.GetString("brAl_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAl_IT() As String
            Get
                Return ResourceManager.GetString("brAl_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAlDe_CZ() As String
            Get
                Return ResourceManager.GetString("brAlDe_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAlDe_DE() As String
            Get
                Return ResourceManager.GetString("brAlDe_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAlDe_EN() As String
            Get
                Return ResourceManager.GetString("brAlDe_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAlDe_FR() As String
            Get
                Return ResourceManager.GetString("brAlDe_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAlDe_IT() As String
            Get
                Return ResourceManager.GetString("brAlDe_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAlFuPl_CZ() As String
            Get
                Return ResourceManager.GetString("brAlFuPl_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAlFuPl_DE() As String
            Get
                Return ResourceManager.GetString("brAlFuPl_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAlFuPl_EN() As String
            Get
                Return ResourceManager.GetString("brAlFuPl_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAlFuPl_FR() As String
            Get
                Return ResourceManager.GetString("brAlFuPl_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAlFuPl_IT() As String
            Get
                Return ResourceManager.GetString("brAlFuPl_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAlSt_CZ() As String
            Get
                Return ResourceManager.GetString("brAlSt_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAlSt_DE() As String
            Get
                Return ResourceManager.GetString("brAlSt_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAlSt_EN() As String
            Get
                Return ResourceManager.GetString("brAlSt_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAlSt_FR() As String
            Get
                Return ResourceManager.GetString("brAlSt_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAlSt_IT() As String
            Get
                Return ResourceManager.GetString("brAlSt_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAlWa_CZ() As String
            Get
                Return ResourceManager.GetString("brAlWa_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAlWa_DE() As String
            Get
                Return ResourceManager.GetString("brAlWa_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAlWa_EN() As String
            Get
                Return ResourceManager.GetString("brAlWa_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAlWa_FR() As String
            Get
                Return ResourceManager.GetString("brAlWa_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAlWa_IT() As String
            Get
                Return ResourceManager.GetString("brAlWa_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAus_CZ() As String
            Get
                Return ResourceManager.GetString("brAus_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAus_DE() As String
            Get
                Return ResourceManager.GetString("brAus_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAus_EN() As String
            Get
                Return ResourceManager.GetString("brAus_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAus_FR() As String
            Get
                Return ResourceManager.GetString("brAus_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brAus_IT() As String
            Get
                Return ResourceManager.GetString("brAus_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brBe_CZ() As String
            Get
                Return ResourceManager.GetString("brBe_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brBe_DE() As String
            Get
                Return ResourceManager.GetString("brBe_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brBe_EN() As String
            Get
                Return ResourceManager.GetString("brBe_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brBe_FR() As String
            Get
                Return ResourceManager.GetString("brBe_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brBe_IT() As String
            Get
                Return ResourceManager.GetString("brBe_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brBeMa_CZ() As String
            Get
                Return ResourceManager.GetString("brBeMa_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brBeMa_DE() As String
            Get
                Return ResourceManager.GetString("brBeMa_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brBeMa_EN() As String
            Get
                Return ResourceManager.GetString("brBeMa_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brBeMa_FR() As String
            Get
                Return ResourceManager.GetString("brBeMa_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brBeMa_IT() As String
            Get
                Return ResourceManager.GetString("brBeMa_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brBew_CZ() As String
            Get
                Return ResourceManager.GetString("brBew_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brBew_DE() As String
            Get
                Return ResourceManager.GetString("brBew_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brBew_EN() As String
            Get
                Return ResourceManager.GetString("brBew_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brBew_FR() As String
            Get
                Return ResourceManager.GetString("brBew_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brBew_IT() As String
            Get
                Return ResourceManager.GetString("brBew_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brBeweg_CZ() As String
            Get
                Return ResourceManager.GetString("brBeweg_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brBeweg_DE() As String
            Get
                Return ResourceManager.GetString("brBeweg_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brBeweg_EN() As String
            Get
                Return ResourceManager.GetString("brBeweg_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brBeweg_FR() As String
            Get
                Return ResourceManager.GetString("brBeweg_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brBeweg_IT() As String
            Get
                Return ResourceManager.GetString("brBeweg_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brBoPla_CZ() As String
            Get
                Return ResourceManager.GetString("brBoPla_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brBoPla_DE() As String
            Get
                Return ResourceManager.GetString("brBoPla_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brBoPla_EN() As String
            Get
                Return ResourceManager.GetString("brBoPla_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brBoPla_FR() As String
            Get
                Return ResourceManager.GetString("brBoPla_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brBoPla_IT() As String
            Get
                Return ResourceManager.GetString("brBoPla_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brDeBeMa_CZ() As String
            Get
                Return ResourceManager.GetString("brDeBeMa_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brDeBeMa_DE() As String
            Get
                Return ResourceManager.GetString("brDeBeMa_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brDeBeMa_EN() As String
            Get
                Return ResourceManager.GetString("brDeBeMa_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brDeBeMa_FR() As String
            Get
                Return ResourceManager.GetString("brDeBeMa_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brDeBeMa_IT() As String
            Get
                Return ResourceManager.GetString("brDeBeMa_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brDuKl_CZ() As String
            Get
                Return ResourceManager.GetString("brDuKl_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brDuKl_DE() As String
            Get
                Return ResourceManager.GetString("brDuKl_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brDuKl_EN() As String
            Get
                Return ResourceManager.GetString("brDuKl_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brDuKl_FR() As String
            Get
                Return ResourceManager.GetString("brDuKl_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brDuKl_IT() As String
            Get
                Return ResourceManager.GetString("brDuKl_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brEinf_CZ() As String
            Get
                Return ResourceManager.GetString("brEinf_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brEinf_DE() As String
            Get
                Return ResourceManager.GetString("brEinf_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brEinf_EN() As String
            Get
                Return ResourceManager.GetString("brEinf_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brEinf_FR() As String
            Get
                Return ResourceManager.GetString("brEinf_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brEinf_IT() As String
            Get
                Return ResourceManager.GetString("brEinf_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brEr_CZ() As String
            Get
                Return ResourceManager.GetString("brEr_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brEr_DE() As String
            Get
                Return ResourceManager.GetString("brEr_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brEr_EN() As String
            Get
                Return ResourceManager.GetString("brEr_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brEr_FR() As String
            Get
                Return ResourceManager.GetString("brEr_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brEr_IT() As String
            Get
                Return ResourceManager.GetString("brEr_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brErd_CZ() As String
            Get
                Return ResourceManager.GetString("brErd_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brErd_DE() As String
            Get
                Return ResourceManager.GetString("brErd_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brErd_EN() As String
            Get
                Return ResourceManager.GetString("brErd_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brErd_FR() As String
            Get
                Return ResourceManager.GetString("brErd_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brErd_IT() As String
            Get
                Return ResourceManager.GetString("brErd_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brFuPlBeMa_CZ() As String
            Get
                Return ResourceManager.GetString("brFuPlBeMa_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brFuPlBeMa_DE() As String
            Get
                Return ResourceManager.GetString("brFuPlBeMa_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brFuPlBeMa_EN() As String
            Get
                Return ResourceManager.GetString("brFuPlBeMa_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brFuPlBeMa_FR() As String
            Get
                Return ResourceManager.GetString("brFuPlBeMa_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brFuPlBeMa_IT() As String
            Get
                Return ResourceManager.GetString("brFuPlBeMa_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHinw_CZ() As String
            Get
                Return ResourceManager.GetString("brHinw_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHinw_DE() As String
            Get
                Return ResourceManager.GetString("brHinw_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHinw_EN() As String
            Get
                Return ResourceManager.GetString("brHinw_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHinw_FR() As String
            Get
                Return ResourceManager.GetString("brHinw_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHinw_IT() As String
            Get
                Return ResourceManager.GetString("brHinw_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHinw2_CZ() As String
            Get
                Return ResourceManager.GetString("brHinw2_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHinw2_DE() As String
            Get
                Return ResourceManager.GetString("brHinw2_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHinw2_EN() As String
            Get
                Return ResourceManager.GetString("brHinw2_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHinw2_FR() As String
            Get
                Return ResourceManager.GetString("brHinw2_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHinw2_IT() As String
            Get
                Return ResourceManager.GetString("brHinw2_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHo_CZ() As String
            Get
                Return ResourceManager.GetString("brHo_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHo_DE() As String
            Get
                Return ResourceManager.GetString("brHo_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHo_EN() As String
            Get
                Return ResourceManager.GetString("brHo_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHo_FR() As String
            Get
                Return ResourceManager.GetString("brHo_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHo_IT() As String
            Get
                Return ResourceManager.GetString("brHo_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHoDe_CZ() As String
            Get
                Return ResourceManager.GetString("brHoDe_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHoDe_DE() As String
            Get
                Return ResourceManager.GetString("brHoDe_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHoDe_EN() As String
            Get
                Return ResourceManager.GetString("brHoDe_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHoDe_FR() As String
            Get
                Return ResourceManager.GetString("brHoDe_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHoDe_IT() As String
            Get
                Return ResourceManager.GetString("brHoDe_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHoFuPl_CZ() As String
            Get
                Return ResourceManager.GetString("brHoFuPl_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHoFuPl_DE() As String
            Get
                Return ResourceManager.GetString("brHoFuPl_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHoFuPl_EN() As String
            Get
                Return ResourceManager.GetString("brHoFuPl_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHoFuPl_FR() As String
            Get
                Return ResourceManager.GetString("brHoFuPl_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHoFuPl_IT() As String
            Get
                Return ResourceManager.GetString("brHoFuPl_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHoSt_CZ() As String
            Get
                Return ResourceManager.GetString("brHoSt_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHoSt_DE() As String
            Get
                Return ResourceManager.GetString("brHoSt_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHoSt_EN() As String
            Get
                Return ResourceManager.GetString("brHoSt_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHoSt_FR() As String
            Get
                Return ResourceManager.GetString("brHoSt_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHoSt_IT() As String
            Get
                Return ResourceManager.GetString("brHoSt_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHoWa_CZ() As String
            Get
                Return ResourceManager.GetString("brHoWa_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHoWa_DE() As String
            Get
                Return ResourceManager.GetString("brHoWa_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHoWa_EN() As String
            Get
                Return ResourceManager.GetString("brHoWa_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHoWa_FR() As String
            Get
                Return ResourceManager.GetString("brHoWa_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brHoWa_IT() As String
            Get
                Return ResourceManager.GetString("brHoWa_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brImp_CZ() As String
            Get
                Return ResourceManager.GetString("brImp_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brImp_DE() As String
            Get
                Return ResourceManager.GetString("brImp_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brImp_EN() As String
            Get
                Return ResourceManager.GetString("brImp_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brImp_FR() As String
            Get
                Return ResourceManager.GetString("brImp_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brImp_IT() As String
            Get
                Return ResourceManager.GetString("brImp_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brLa_CZ() As String
            Get
                Return ResourceManager.GetString("brLa_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brLa_DE() As String
            Get
                Return ResourceManager.GetString("brLa_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brLa_EN() As String
            Get
                Return ResourceManager.GetString("brLa_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brLa_FR() As String
            Get
                Return ResourceManager.GetString("brLa_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brLa_IT() As String
            Get
                Return ResourceManager.GetString("brLa_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brLaGrKo_CZ() As String
            Get
                Return ResourceManager.GetString("brLaGrKo_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brLaGrKo_DE() As String
            Get
                Return ResourceManager.GetString("brLaGrKo_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brLaGrKo_EN() As String
            Get
                Return ResourceManager.GetString("brLaGrKo_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brLaGrKo_FR() As String
            Get
                Return ResourceManager.GetString("brLaGrKo_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brLaGrKo_IT() As String
            Get
                Return ResourceManager.GetString("brLaGrKo_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brMa_CZ() As String
            Get
                Return ResourceManager.GetString("brMa_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brMa_DE() As String
            Get
                Return ResourceManager.GetString("brMa_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brMa_EN() As String
            Get
                Return ResourceManager.GetString("brMa_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brMa_FR() As String
            Get
                Return ResourceManager.GetString("brMa_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brMa_IT() As String
            Get
                Return ResourceManager.GetString("brMa_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brMaDe_CZ() As String
            Get
                Return ResourceManager.GetString("brMaDe_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brMaDe_DE() As String
            Get
                Return ResourceManager.GetString("brMaDe_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brMaDe_EN() As String
            Get
                Return ResourceManager.GetString("brMaDe_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brMaDe_FR() As String
            Get
                Return ResourceManager.GetString("brMaDe_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brMaDe_IT() As String
            Get
                Return ResourceManager.GetString("brMaDe_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brMaFuPl_CZ() As String
            Get
                Return ResourceManager.GetString("brMaFuPl_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brMaFuPl_DE() As String
            Get
                Return ResourceManager.GetString("brMaFuPl_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brMaFuPl_EN() As String
            Get
                Return ResourceManager.GetString("brMaFuPl_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brMaFuPl_FR() As String
            Get
                Return ResourceManager.GetString("brMaFuPl_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brMaFuPl_IT() As String
            Get
                Return ResourceManager.GetString("brMaFuPl_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brMaSt_CZ() As String
            Get
                Return ResourceManager.GetString("brMaSt_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brMaSt_DE() As String
            Get
                Return ResourceManager.GetString("brMaSt_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brMaSt_EN() As String
            Get
                Return ResourceManager.GetString("brMaSt_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brMaSt_FR() As String
            Get
                Return ResourceManager.GetString("brMaSt_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brMaSt_IT() As String
            Get
                Return ResourceManager.GetString("brMaSt_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brMaWa_CZ() As String
            Get
                Return ResourceManager.GetString("brMaWa_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brMaWa_DE() As String
            Get
                Return ResourceManager.GetString("brMaWa_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brMaWa_EN() As String
            Get
                Return ResourceManager.GetString("brMaWa_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brMaWa_FR() As String
            Get
                Return ResourceManager.GetString("brMaWa_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brMaWa_IT() As String
            Get
                Return ResourceManager.GetString("brMaWa_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brPuOv_CZ() As String
            Get
                Return ResourceManager.GetString("brPuOv_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brPuOv_DE() As String
            Get
                Return ResourceManager.GetString("brPuOv_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brPuOv_EN() As String
            Get
                Return ResourceManager.GetString("brPuOv_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brPuOv_FR() As String
            Get
                Return ResourceManager.GetString("brPuOv_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brPuOv_IT() As String
            Get
                Return ResourceManager.GetString("brPuOv_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brSchn_CZ() As String
            Get
                Return ResourceManager.GetString("brSchn_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brSchn_DE() As String
            Get
                Return ResourceManager.GetString("brSchn_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brSchn_EN() As String
            Get
                Return ResourceManager.GetString("brSchn_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brSchn_FR() As String
            Get
                Return ResourceManager.GetString("brSchn_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brSchn_IT() As String
            Get
                Return ResourceManager.GetString("brSchn_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brSt_CZ() As String
            Get
                Return ResourceManager.GetString("brSt_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brSt_DE() As String
            Get
                Return ResourceManager.GetString("brSt_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brSt_EN() As String
            Get
                Return ResourceManager.GetString("brSt_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brSt_FR() As String
            Get
                Return ResourceManager.GetString("brSt_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brSt_IT() As String
            Get
                Return ResourceManager.GetString("brSt_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStae_CZ() As String
            Get
                Return ResourceManager.GetString("brStae_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStae_DE() As String
            Get
                Return ResourceManager.GetString("brStae_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStae_EN() As String
            Get
                Return ResourceManager.GetString("brStae_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStae_FR() As String
            Get
                Return ResourceManager.GetString("brStae_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStae_IT() As String
            Get
                Return ResourceManager.GetString("brStae_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStaen_CZ() As String
            Get
                Return ResourceManager.GetString("brStaen_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStaen_DE() As String
            Get
                Return ResourceManager.GetString("brStaen_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStaen_EN() As String
            Get
                Return ResourceManager.GetString("brStaen_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStaen_FR() As String
            Get
                Return ResourceManager.GetString("brStaen_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStaen_IT() As String
            Get
                Return ResourceManager.GetString("brStaen_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStat_CZ() As String
            Get
                Return ResourceManager.GetString("brStat_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStat_DE() As String
            Get
                Return ResourceManager.GetString("brStat_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStat_EN() As String
            Get
                Return ResourceManager.GetString("brStat_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStat_FR() As String
            Get
                Return ResourceManager.GetString("brStat_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStat_IT() As String
            Get
                Return ResourceManager.GetString("brStat_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBe_CZ() As String
            Get
                Return ResourceManager.GetString("brStBe_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBe_DE() As String
            Get
                Return ResourceManager.GetString("brStBe_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBe_EN() As String
            Get
                Return ResourceManager.GetString("brStBe_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBe_FR() As String
            Get
                Return ResourceManager.GetString("brStBe_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBe_IT() As String
            Get
                Return ResourceManager.GetString("brStBe_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBeDe_CZ() As String
            Get
                Return ResourceManager.GetString("brStBeDe_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBeDe_DE() As String
            Get
                Return ResourceManager.GetString("brStBeDe_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBeDe_EN() As String
            Get
                Return ResourceManager.GetString("brStBeDe_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBeDe_FR() As String
            Get
                Return ResourceManager.GetString("brStBeDe_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBeDe_IT() As String
            Get
                Return ResourceManager.GetString("brStBeDe_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBeFuPl_CZ() As String
            Get
                Return ResourceManager.GetString("brStBeFuPl_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBeFuPl_DE() As String
            Get
                Return ResourceManager.GetString("brStBeFuPl_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBeFuPl_EN() As String
            Get
                Return ResourceManager.GetString("brStBeFuPl_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBeFuPl_FR() As String
            Get
                Return ResourceManager.GetString("brStBeFuPl_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBeFuPl_IT() As String
            Get
                Return ResourceManager.GetString("brStBeFuPl_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBeMa_CZ() As String
            Get
                Return ResourceManager.GetString("brStBeMa_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBeMa_DE() As String
            Get
                Return ResourceManager.GetString("brStBeMa_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBeMa_EN() As String
            Get
                Return ResourceManager.GetString("brStBeMa_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBeMa_FR() As String
            Get
                Return ResourceManager.GetString("brStBeMa_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBeMa_IT() As String
            Get
                Return ResourceManager.GetString("brStBeMa_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBeSt_CZ() As String
            Get
                Return ResourceManager.GetString("brStBeSt_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBeSt_DE() As String
            Get
                Return ResourceManager.GetString("brStBeSt_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBeSt_EN() As String
            Get
                Return ResourceManager.GetString("brStBeSt_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBeSt_FR() As String
            Get
                Return ResourceManager.GetString("brStBeSt_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBeSt_IT() As String
            Get
                Return ResourceManager.GetString("brStBeSt_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBeWa_CZ() As String
            Get
                Return ResourceManager.GetString("brStBeWa_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBeWa_DE() As String
            Get
                Return ResourceManager.GetString("brStBeWa_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBeWa_EN() As String
            Get
                Return ResourceManager.GetString("brStBeWa_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBeWa_FR() As String
            Get
                Return ResourceManager.GetString("brStBeWa_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStBeWa_IT() As String
            Get
                Return ResourceManager.GetString("brStBeWa_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStDe_CZ() As String
            Get
                Return ResourceManager.GetString("brStDe_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStDe_DE() As String
            Get
                Return ResourceManager.GetString("brStDe_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStDe_EN() As String
            Get
                Return ResourceManager.GetString("brStDe_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStDe_FR() As String
            Get
                Return ResourceManager.GetString("brStDe_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStDe_IT() As String
            Get
                Return ResourceManager.GetString("brStDe_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStFuPl_CZ() As String
            Get
                Return ResourceManager.GetString("brStFuPl_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStFuPl_DE() As String
            Get
                Return ResourceManager.GetString("brStFuPl_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStFuPl_EN() As String
            Get
                Return ResourceManager.GetString("brStFuPl_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStFuPl_FR() As String
            Get
                Return ResourceManager.GetString("brStFuPl_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStFuPl_IT() As String
            Get
                Return ResourceManager.GetString("brStFuPl_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStSt_CZ() As String
            Get
                Return ResourceManager.GetString("brStSt_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStSt_DE() As String
            Get
                Return ResourceManager.GetString("brStSt_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStSt_EN() As String
            Get
                Return ResourceManager.GetString("brStSt_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStSt_FR() As String
            Get
                Return ResourceManager.GetString("brStSt_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStSt_IT() As String
            Get
                Return ResourceManager.GetString("brStSt_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStWa_CZ() As String
            Get
                Return ResourceManager.GetString("brStWa_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStWa_DE() As String
            Get
                Return ResourceManager.GetString("brStWa_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStWa_EN() As String
            Get
                Return ResourceManager.GetString("brStWa_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStWa_FR() As String
            Get
                Return ResourceManager.GetString("brStWa_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brStWa_IT() As String
            Get
                Return ResourceManager.GetString("brStWa_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brUn_CZ() As String
            Get
                Return ResourceManager.GetString("brUn_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brUn_DE() As String
            Get
                Return ResourceManager.GetString("brUn_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brUn_EN() As String
            Get
                Return ResourceManager.GetString("brUn_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brUn_FR() As String
            Get
                Return ResourceManager.GetString("brUn_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brUn_IT() As String
            Get
                Return ResourceManager.GetString("brUn_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brVe_CZ() As String
            Get
                Return ResourceManager.GetString("brVe_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brVe_DE() As String
            Get
                Return ResourceManager.GetString("brVe_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brVe_EN() As String
            Get
                Return ResourceManager.GetString("brVe_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brVe_FR() As String
            Get
                Return ResourceManager.GetString("brVe_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brVe_IT() As String
            Get
                Return ResourceManager.GetString("brVe_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brVo_CZ() As String
            Get
                Return ResourceManager.GetString("brVo_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brVo_DE() As String
            Get
                Return ResourceManager.GetString("brVo_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brVo_EN() As String
            Get
                Return ResourceManager.GetString("brVo_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brVo_FR() As String
            Get
                Return ResourceManager.GetString("brVo_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brVo_IT() As String
            Get
                Return ResourceManager.GetString("brVo_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brVorsp_CZ() As String
            Get
                Return ResourceManager.GetString("brVorsp_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brVorsp_DE() As String
            Get
                Return ResourceManager.GetString("brVorsp_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brVorsp_EN() As String
            Get
                Return ResourceManager.GetString("brVorsp_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brVorsp_FR() As String
            Get
                Return ResourceManager.GetString("brVorsp_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brVorsp_IT() As String
            Get
                Return ResourceManager.GetString("brVorsp_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brWaBeMa_CZ() As String
            Get
                Return ResourceManager.GetString("brWaBeMa_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brWaBeMa_DE() As String
            Get
                Return ResourceManager.GetString("brWaBeMa_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brWaBeMa_EN() As String
            Get
                Return ResourceManager.GetString("brWaBeMa_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brWaBeMa_FR() As String
            Get
                Return ResourceManager.GetString("brWaBeMa_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brWaBeMa_IT() As String
            Get
                Return ResourceManager.GetString("brWaBeMa_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brWin_CZ() As String
            Get
                Return ResourceManager.GetString("brWin_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brWin_DE() As String
            Get
                Return ResourceManager.GetString("brWin_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brWin_EN() As String
            Get
                Return ResourceManager.GetString("brWin_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brWin_FR() As String
            Get
                Return ResourceManager.GetString("brWin_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brWin_IT() As String
            Get
                Return ResourceManager.GetString("brWin_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brZeAb_CZ() As String
            Get
                Return ResourceManager.GetString("brZeAb_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brZeAb_DE() As String
            Get
                Return ResourceManager.GetString("brZeAb_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brZeAb_EN() As String
            Get
                Return ResourceManager.GetString("brZeAb_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brZeAb_FR() As String
            Get
                Return ResourceManager.GetString("brZeAb_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property brZeAb_IT() As String
            Get
                Return ResourceManager.GetString("brZeAb_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cb1Ord_CZ() As String
            Get
                Return ResourceManager.GetString("cb1Ord_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cb1Ord_DE() As String
            Get
                Return ResourceManager.GetString("cb1Ord_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cb1Ord_EN() As String
            Get
                Return ResourceManager.GetString("cb1Ord_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cb1Ord_FR() As String
            Get
                Return ResourceManager.GetString("cb1Ord_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cb1Ord_IT() As String
            Get
                Return ResourceManager.GetString("cb1Ord_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cb2Ord_CZ() As String
            Get
                Return ResourceManager.GetString("cb2Ord_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cb2Ord_DE() As String
            Get
                Return ResourceManager.GetString("cb2Ord_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cb2Ord_EN() As String
            Get
                Return ResourceManager.GetString("cb2Ord_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cb2Ord_FR() As String
            Get
                Return ResourceManager.GetString("cb2Ord_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cb2Ord_IT() As String
            Get
                Return ResourceManager.GetString("cb2Ord_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cbDeckDia_CZ() As String
            Get
                Return ResourceManager.GetString("cbDeckDia_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cbDeckDia_DE() As String
            Get
                Return ResourceManager.GetString("cbDeckDia_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cbDeckDia_EN() As String
            Get
                Return ResourceManager.GetString("cbDeckDia_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cbDeckDia_FR() As String
            Get
                Return ResourceManager.GetString("cbDeckDia_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cbDeckDia_IT() As String
            Get
                Return ResourceManager.GetString("cbDeckDia_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cbEM_CZ() As String
            Get
                Return ResourceManager.GetString("cbEM_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cbEM_DE() As String
            Get
                Return ResourceManager.GetString("cbEM_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cbEM_EN() As String
            Get
                Return ResourceManager.GetString("cbEM_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cbEM_FR() As String
            Get
                Return ResourceManager.GetString("cbEM_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cbEM_IT() As String
            Get
                Return ResourceManager.GetString("cbEM_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cbKKML_CZ() As String
            Get
                Return ResourceManager.GetString("cbKKML_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cbKKML_DE() As String
            Get
                Return ResourceManager.GetString("cbKKML_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cbKKML_EN() As String
            Get
                Return ResourceManager.GetString("cbKKML_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cbKKML_FR() As String
            Get
                Return ResourceManager.GetString("cbKKML_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cbKKML_IT() As String
            Get
                Return ResourceManager.GetString("cbKKML_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cbKM_CZ() As String
            Get
                Return ResourceManager.GetString("cbKM_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cbKM_DE() As String
            Get
                Return ResourceManager.GetString("cbKM_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cbKM_EN() As String
            Get
                Return ResourceManager.GetString("cbKM_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cbKM_FR() As String
            Get
                Return ResourceManager.GetString("cbKM_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cbKM_IT() As String
            Get
                Return ResourceManager.GetString("cbKM_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cbKML_CZ() As String
            Get
                Return ResourceManager.GetString("cbKML_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cbKML_DE() As String
            Get
                Return ResourceManager.GetString("cbKML_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cbKML_EN() As String
            Get
                Return ResourceManager.GetString("cbKML_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cbKML_FR() As String
            Get
                Return ResourceManager.GetString("cbKML_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property cbKML_IT() As String
            Get
                Return ResourceManager.GetString("cbKML_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CT1_CZ() As String
            Get
                Return ResourceManager.GetString("CT1_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CT1_DE() As String
            Get
                Return ResourceManager.GetString("CT1_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CT1_EN() As String
            Get
                Return ResourceManager.GetString("CT1_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CT1_FR() As String
            Get
                Return ResourceManager.GetString("CT1_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CT1_IT() As String
            Get
                Return ResourceManager.GetString("CT1_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CT2_CZ() As String
            Get
                Return ResourceManager.GetString("CT2_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CT2_DE() As String
            Get
                Return ResourceManager.GetString("CT2_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CT2_EN() As String
            Get
                Return ResourceManager.GetString("CT2_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CT2_FR() As String
            Get
                Return ResourceManager.GetString("CT2_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CT2_IT() As String
            Get
                Return ResourceManager.GetString("CT2_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CT3_CZ() As String
            Get
                Return ResourceManager.GetString("CT3_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CT3_DE() As String
            Get
                Return ResourceManager.GetString("CT3_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CT3_EN() As String
            Get
                Return ResourceManager.GetString("CT3_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CT3_FR() As String
            Get
                Return ResourceManager.GetString("CT3_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CT3_IT() As String
            Get
                Return ResourceManager.GetString("CT3_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Czech_CZ() As String
            Get
                Return ResourceManager.GetString("Czech_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Czech_DE() As String
            Get
                Return ResourceManager.GetString("Czech_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Czech_EN() As String
            Get
                Return ResourceManager.GetString("Czech_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Czech_FR() As String
            Get
                Return ResourceManager.GetString("Czech_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Czech_IT() As String
            Get
                Return ResourceManager.GetString("Czech_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DEMOVERSION_CZ() As String
            Get
                Return ResourceManager.GetString("DEMOVERSION_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DEMOVERSION_DE() As String
            Get
                Return ResourceManager.GetString("DEMOVERSION_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DEMOVERSION_EN() As String
            Get
                Return ResourceManager.GetString("DEMOVERSION_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DEMOVERSION_FR() As String
            Get
                Return ResourceManager.GetString("DEMOVERSION_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DEMOVERSION_IT() As String
            Get
                Return ResourceManager.GetString("DEMOVERSION_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Deutsch_CZ() As String
            Get
                Return ResourceManager.GetString("Deutsch_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Deutsch_DE() As String
            Get
                Return ResourceManager.GetString("Deutsch_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Deutsch_EN() As String
            Get
                Return ResourceManager.GetString("Deutsch_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Deutsch_FR() As String
            Get
                Return ResourceManager.GetString("Deutsch_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Deutsch_IT() As String
            Get
                Return ResourceManager.GetString("Deutsch_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Dominant_CZ() As String
            Get
                Return ResourceManager.GetString("Dominant_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Dominant_DE() As String
            Get
                Return ResourceManager.GetString("Dominant_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Dominant_EN() As String
            Get
                Return ResourceManager.GetString("Dominant_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Dominant_FR() As String
            Get
                Return ResourceManager.GetString("Dominant_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Dominant_IT() As String
            Get
                Return ResourceManager.GetString("Dominant_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EC() As String
            Get
                Return ResourceManager.GetString("EC", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EC_Alt_CZ() As String
            Get
                Return ResourceManager.GetString("EC_Alt_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EC_Alt_DE() As String
            Get
                Return ResourceManager.GetString("EC_Alt_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EC_Alt_EN() As String
            Get
                Return ResourceManager.GetString("EC_Alt_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EC_Alt_FR() As String
            Get
                Return ResourceManager.GetString("EC_Alt_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EC_Alt_IT() As String
            Get
                Return ResourceManager.GetString("EC_Alt_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EG_CZ() As String
            Get
                Return ResourceManager.GetString("EG_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EG_DE() As String
            Get
                Return ResourceManager.GetString("EG_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EG_EN() As String
            Get
                Return ResourceManager.GetString("EG_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EG_FR() As String
            Get
                Return ResourceManager.GetString("EG_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EG_IT() As String
            Get
                Return ResourceManager.GetString("EG_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Eigenschwingung_CZ() As String
            Get
                Return ResourceManager.GetString("Eigenschwingung_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Eigenschwingung_DE() As String
            Get
                Return ResourceManager.GetString("Eigenschwingung_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Eigenschwingung_EN() As String
            Get
                Return ResourceManager.GetString("Eigenschwingung_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Eigenschwingung_FR() As String
            Get
                Return ResourceManager.GetString("Eigenschwingung_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Eigenschwingung_IT() As String
            Get
                Return ResourceManager.GetString("Eigenschwingung_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Einspannhorizont_CZ() As String
            Get
                Return ResourceManager.GetString("Einspannhorizont_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Einspannhorizont_DE() As String
            Get
                Return ResourceManager.GetString("Einspannhorizont_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Einspannhorizont_EN() As String
            Get
                Return ResourceManager.GetString("Einspannhorizont_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Einspannhorizont_FR() As String
            Get
                Return ResourceManager.GetString("Einspannhorizont_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Einspannhorizont_IT() As String
            Get
                Return ResourceManager.GetString("Einspannhorizont_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EmpirischeFormel_CZ() As String
            Get
                Return ResourceManager.GetString("EmpirischeFormel_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EmpirischeFormel_DE() As String
            Get
                Return ResourceManager.GetString("EmpirischeFormel_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EmpirischeFormel_EN() As String
            Get
                Return ResourceManager.GetString("EmpirischeFormel_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EmpirischeFormel_FR() As String
            Get
                Return ResourceManager.GetString("EmpirischeFormel_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EmpirischeFormel_IT() As String
            Get
                Return ResourceManager.GetString("EmpirischeFormel_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Englisch_CZ() As String
            Get
                Return ResourceManager.GetString("Englisch_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Englisch_DE() As String
            Get
                Return ResourceManager.GetString("Englisch_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Englisch_EN() As String
            Get
                Return ResourceManager.GetString("Englisch_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Englisch_FR() As String
            Get
                Return ResourceManager.GetString("Englisch_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Englisch_IT() As String
            Get
                Return ResourceManager.GetString("Englisch_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Erd_CZ() As String
            Get
                Return ResourceManager.GetString("Erd_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Erd_DE() As String
            Get
                Return ResourceManager.GetString("Erd_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Erd_EN() As String
            Get
                Return ResourceManager.GetString("Erd_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Erd_FR() As String
            Get
                Return ResourceManager.GetString("Erd_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Erd_IT() As String
            Get
                Return ResourceManager.GetString("Erd_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Erdbebenparameter_CZ() As String
            Get
                Return ResourceManager.GetString("Erdbebenparameter_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Erdbebenparameter_DE() As String
            Get
                Return ResourceManager.GetString("Erdbebenparameter_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Erdbebenparameter_EN() As String
            Get
                Return ResourceManager.GetString("Erdbebenparameter_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Erdbebenparameter_FR() As String
            Get
                Return ResourceManager.GetString("Erdbebenparameter_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Erdbebenparameter_IT() As String
            Get
                Return ResourceManager.GetString("Erdbebenparameter_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Erdbebensicherheit_von_Bauwerken() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Erdbebensicherheit_von_Bauwerken", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Erdbebensicherheit_von_Bauwerken_Wallis_DVBU() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Erdbebensicherheit_von_Bauwerken_Wallis_DVBU", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Erdbebensicherheit_von_Bauwerken_Wallis_FR() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Erdbebensicherheit_von_Bauwerken_Wallis_FR", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property ErdWallis_CZ() As String
            Get
                Return ResourceManager.GetString("ErdWallis_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErdWallis_DE() As String
            Get
                Return ResourceManager.GetString("ErdWallis_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErdWallis_EN() As String
            Get
                Return ResourceManager.GetString("ErdWallis_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErdWallis_FR() As String
            Get
                Return ResourceManager.GetString("ErdWallis_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErdWallis_IT() As String
            Get
                Return ResourceManager.GetString("ErdWallis_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErfParameter_CZ() As String
            Get
                Return ResourceManager.GetString("ErfParameter_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErfParameter_DE() As String
            Get
                Return ResourceManager.GetString("ErfParameter_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErfParameter_EN() As String
            Get
                Return ResourceManager.GetString("ErfParameter_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErfParameter_FR() As String
            Get
                Return ResourceManager.GetString("ErfParameter_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErfParameter_IT() As String
            Get
                Return ResourceManager.GetString("ErfParameter_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ERS() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ERS", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ERS1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ERS1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ERS2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ERS2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Ersatzkraft_CZ() As String
            Get
                Return ResourceManager.GetString("Ersatzkraft_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Ersatzkraft_DE() As String
            Get
                Return ResourceManager.GetString("Ersatzkraft_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Ersatzkraft_EN() As String
            Get
                Return ResourceManager.GetString("Ersatzkraft_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Ersatzkraft_FR() As String
            Get
                Return ResourceManager.GetString("Ersatzkraft_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Ersatzkraft_IT() As String
            Get
                Return ResourceManager.GetString("Ersatzkraft_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Ersatzkraftverfahren_CZ() As String
            Get
                Return ResourceManager.GetString("Ersatzkraftverfahren_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Ersatzkraftverfahren_DE() As String
            Get
                Return ResourceManager.GetString("Ersatzkraftverfahren_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Ersatzkraftverfahren_EN() As String
            Get
                Return ResourceManager.GetString("Ersatzkraftverfahren_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Ersatzkraftverfahren_FR() As String
            Get
                Return ResourceManager.GetString("Ersatzkraftverfahren_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Ersatzkraftverfahren_IT() As String
            Get
                Return ResourceManager.GetString("Ersatzkraftverfahren_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EU_typ1_CZ() As String
            Get
                Return ResourceManager.GetString("EU_typ1_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EU_typ1_DE() As String
            Get
                Return ResourceManager.GetString("EU_typ1_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EU_typ1_EN() As String
            Get
                Return ResourceManager.GetString("EU_typ1_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EU_typ1_FR() As String
            Get
                Return ResourceManager.GetString("EU_typ1_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EU_typ1_IT() As String
            Get
                Return ResourceManager.GetString("EU_typ1_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EU_typ2_CZ() As String
            Get
                Return ResourceManager.GetString("EU_typ2_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EU_typ2_DE() As String
            Get
                Return ResourceManager.GetString("EU_typ2_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EU_typ2_EN() As String
            Get
                Return ResourceManager.GetString("EU_typ2_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EU_typ2_FR() As String
            Get
                Return ResourceManager.GetString("EU_typ2_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EU_typ2_IT() As String
            Get
                Return ResourceManager.GetString("EU_typ2_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fall_CZ() As String
            Get
                Return ResourceManager.GetString("Fall_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fall_DE() As String
            Get
                Return ResourceManager.GetString("Fall_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fall_EN() As String
            Get
                Return ResourceManager.GetString("Fall_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fall_FR() As String
            Get
                Return ResourceManager.GetString("Fall_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fall_IT() As String
            Get
                Return ResourceManager.GetString("Fall_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fehler_AxisVMVersion_CZ() As String
            Get
                Return ResourceManager.GetString("Fehler_AxisVMVersion_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fehler_AxisVMVersion_DE() As String
            Get
                Return ResourceManager.GetString("Fehler_AxisVMVersion_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fehler_AxisVMVersion_EN() As String
            Get
                Return ResourceManager.GetString("Fehler_AxisVMVersion_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fehler_AxisVMVersion_FR() As String
            Get
                Return ResourceManager.GetString("Fehler_AxisVMVersion_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fehler_AxisVMVersion_IT() As String
            Get
                Return ResourceManager.GetString("Fehler_AxisVMVersion_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fehler_Key_CZ() As String
            Get
                Return ResourceManager.GetString("Fehler_Key_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fehler_Key_DE() As String
            Get
                Return ResourceManager.GetString("Fehler_Key_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fehler_Key_EN() As String
            Get
                Return ResourceManager.GetString("Fehler_Key_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fehler_Key_FR() As String
            Get
                Return ResourceManager.GetString("Fehler_Key_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fehler_Key_IT() As String
            Get
                Return ResourceManager.GetString("Fehler_Key_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fehler_Key2_CZ() As String
            Get
                Return ResourceManager.GetString("Fehler_Key2_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fehler_Key2_DE() As String
            Get
                Return ResourceManager.GetString("Fehler_Key2_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fehler_Key2_EN() As String
            Get
                Return ResourceManager.GetString("Fehler_Key2_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fehler_Key2_FR() As String
            Get
                Return ResourceManager.GetString("Fehler_Key2_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fehler_Key2_IT() As String
            Get
                Return ResourceManager.GetString("Fehler_Key2_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Frage1_LF_CZ() As String
            Get
                Return ResourceManager.GetString("Frage1_LF_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Frage1_LF_DE() As String
            Get
                Return ResourceManager.GetString("Frage1_LF_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Frage1_LF_EN() As String
            Get
                Return ResourceManager.GetString("Frage1_LF_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Frage1_LF_FR() As String
            Get
                Return ResourceManager.GetString("Frage1_LF_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Frage1_LF_IT() As String
            Get
                Return ResourceManager.GetString("Frage1_LF_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Frage2_LF_CZ() As String
            Get
                Return ResourceManager.GetString("Frage2_LF_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Frage2_LF_DE() As String
            Get
                Return ResourceManager.GetString("Frage2_LF_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Frage2_LF_EN() As String
            Get
                Return ResourceManager.GetString("Frage2_LF_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Frage2_LF_FR() As String
            Get
                Return ResourceManager.GetString("Frage2_LF_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Frage2_LF_IT() As String
            Get
                Return ResourceManager.GetString("Frage2_LF_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property French_CZ() As String
            Get
                Return ResourceManager.GetString("French_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property French_DE() As String
            Get
                Return ResourceManager.GetString("French_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property French_EN() As String
            Get
                Return ResourceManager.GetString("French_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property French_FR() As String
            Get
                Return ResourceManager.GetString("French_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property French_IT() As String
            Get
                Return ResourceManager.GetString("French_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property gbDiaph_CZ() As String
            Get
                Return ResourceManager.GetString("gbDiaph_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property gbDiaph_DE() As String
            Get
                Return ResourceManager.GetString("gbDiaph_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property gbDiaph_EN() As String
            Get
                Return ResourceManager.GetString("gbDiaph_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property gbDiaph_FR() As String
            Get
                Return ResourceManager.GetString("gbDiaph_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property gbDiaph_IT() As String
            Get
                Return ResourceManager.GetString("gbDiaph_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property gbKonvB_CZ() As String
            Get
                Return ResourceManager.GetString("gbKonvB_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property gbKonvB_DE() As String
            Get
                Return ResourceManager.GetString("gbKonvB_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property gbKonvB_EN() As String
            Get
                Return ResourceManager.GetString("gbKonvB_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property gbKonvB_FR() As String
            Get
                Return ResourceManager.GetString("gbKonvB_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property gbKonvB_IT() As String
            Get
                Return ResourceManager.GetString("gbKonvB_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property gbM_CZ() As String
            Get
                Return ResourceManager.GetString("gbM_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property gbM_DE() As String
            Get
                Return ResourceManager.GetString("gbM_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property gbM_EN() As String
            Get
                Return ResourceManager.GetString("gbM_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property gbM_FR() As String
            Get
                Return ResourceManager.GetString("gbM_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property gbM_IT() As String
            Get
                Return ResourceManager.GetString("gbM_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property gbSteif_CZ() As String
            Get
                Return ResourceManager.GetString("gbSteif_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property gbSteif_DE() As String
            Get
                Return ResourceManager.GetString("gbSteif_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property gbSteif_EN() As String
            Get
                Return ResourceManager.GetString("gbSteif_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property gbSteif_FR() As String
            Get
                Return ResourceManager.GetString("gbSteif_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property gbSteif_IT() As String
            Get
                Return ResourceManager.GetString("gbSteif_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Geschoss_CZ() As String
            Get
                Return ResourceManager.GetString("Geschoss_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Geschoss_DE() As String
            Get
                Return ResourceManager.GetString("Geschoss_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Geschoss_EN() As String
            Get
                Return ResourceManager.GetString("Geschoss_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Geschoss_FR() As String
            Get
                Return ResourceManager.GetString("Geschoss_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Geschoss_IT() As String
            Get
                Return ResourceManager.GetString("Geschoss_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property geschosse() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("geschosse", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Geschosse_CZ() As String
            Get
                Return ResourceManager.GetString("Geschosse_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Geschosse_DE() As String
            Get
                Return ResourceManager.GetString("Geschosse_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Geschosse_EN() As String
            Get
                Return ResourceManager.GetString("Geschosse_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Geschosse_FR() As String
            Get
                Return ResourceManager.GetString("Geschosse_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Geschosse_IT() As String
            Get
                Return ResourceManager.GetString("Geschosse_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property GrundschwingzeitT_CZ() As String
            Get
                Return ResourceManager.GetString("GrundschwingzeitT_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property GrundschwingzeitT_DE() As String
            Get
                Return ResourceManager.GetString("GrundschwingzeitT_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property GrundschwingzeitT_EN() As String
            Get
                Return ResourceManager.GetString("GrundschwingzeitT_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property GrundschwingzeitT_FR() As String
            Get
                Return ResourceManager.GetString("GrundschwingzeitT_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property GrundschwingzeitT_IT() As String
            Get
                Return ResourceManager.GetString("GrundschwingzeitT_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property image002() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("image002", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Italian_CZ() As String
            Get
                Return ResourceManager.GetString("Italian_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Italian_DE() As String
            Get
                Return ResourceManager.GetString("Italian_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Italian_EN() As String
            Get
                Return ResourceManager.GetString("Italian_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Italian_FR() As String
            Get
                Return ResourceManager.GetString("Italian_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Italian_IT() As String
            Get
                Return ResourceManager.GetString("Italian_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property KeinBereich_CZ() As String
            Get
                Return ResourceManager.GetString("KeinBereich_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property KeinBereich_DE() As String
            Get
                Return ResourceManager.GetString("KeinBereich_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property KeinBereich_EN() As String
            Get
                Return ResourceManager.GetString("KeinBereich_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property KeinBereich_FR() As String
            Get
                Return ResourceManager.GetString("KeinBereich_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property KeinBereich_IT() As String
            Get
                Return ResourceManager.GetString("KeinBereich_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property KeinBereich2_CZ() As String
            Get
                Return ResourceManager.GetString("KeinBereich2_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property KeinBereich2_DE() As String
            Get
                Return ResourceManager.GetString("KeinBereich2_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property KeinBereich2_EN() As String
            Get
                Return ResourceManager.GetString("KeinBereich2_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property KeinBereich2_FR() As String
            Get
                Return ResourceManager.GetString("KeinBereich2_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property KeinBereich2_IT() As String
            Get
                Return ResourceManager.GetString("KeinBereich2_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property KeinBericht_CZ() As String
            Get
                Return ResourceManager.GetString("KeinBericht_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property KeinBericht_DE() As String
            Get
                Return ResourceManager.GetString("KeinBericht_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property KeinBericht_EN() As String
            Get
                Return ResourceManager.GetString("KeinBericht_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property KeinBericht_FR() As String
            Get
                Return ResourceManager.GetString("KeinBericht_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property KeinBericht_IT() As String
            Get
                Return ResourceManager.GetString("KeinBericht_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property KeineSchwingung_CZ() As String
            Get
                Return ResourceManager.GetString("KeineSchwingung_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property KeineSchwingung_DE() As String
            Get
                Return ResourceManager.GetString("KeineSchwingung_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property KeineSchwingung_EN() As String
            Get
                Return ResourceManager.GetString("KeineSchwingung_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property KeineSchwingung_FR() As String
            Get
                Return ResourceManager.GetString("KeineSchwingung_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property KeineSchwingung_IT() As String
            Get
                Return ResourceManager.GetString("KeineSchwingung_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property kopf() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kopf", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property kopf1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kopf1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Lasten_CZ() As String
            Get
                Return ResourceManager.GetString("Lasten_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Lasten_DE() As String
            Get
                Return ResourceManager.GetString("Lasten_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Lasten_EN() As String
            Get
                Return ResourceManager.GetString("Lasten_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Lasten_FR() As String
            Get
                Return ResourceManager.GetString("Lasten_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Lasten_IT() As String
            Get
                Return ResourceManager.GetString("Lasten_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Lastfälle_CZ() As String
            Get
                Return ResourceManager.GetString("Lastfälle_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Lastfälle_DE() As String
            Get
                Return ResourceManager.GetString("Lastfälle_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Lastfälle_EN() As String
            Get
                Return ResourceManager.GetString("Lastfälle_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Lastfälle_FR() As String
            Get
                Return ResourceManager.GetString("Lastfälle_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Lastfälle_IT() As String
            Get
                Return ResourceManager.GetString("Lastfälle_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Lastfallkombinationen_CZ() As String
            Get
                Return ResourceManager.GetString("Lastfallkombinationen_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Lastfallkombinationen_DE() As String
            Get
                Return ResourceManager.GetString("Lastfallkombinationen_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Lastfallkombinationen_EN() As String
            Get
                Return ResourceManager.GetString("Lastfallkombinationen_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Lastfallkombinationen_FR() As String
            Get
                Return ResourceManager.GetString("Lastfallkombinationen_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Lastfallkombinationen_IT() As String
            Get
                Return ResourceManager.GetString("Lastfallkombinationen_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblAnzahlSchwin_CZ() As String
            Get
                Return ResourceManager.GetString("lblAnzahlSchwin_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblAnzahlSchwin_DE() As String
            Get
                Return ResourceManager.GetString("lblAnzahlSchwin_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblAnzahlSchwin_EN() As String
            Get
                Return ResourceManager.GetString("lblAnzahlSchwin_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblAnzahlSchwin_FR() As String
            Get
                Return ResourceManager.GetString("lblAnzahlSchwin_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblAnzahlSchwin_IT() As String
            Get
                Return ResourceManager.GetString("lblAnzahlSchwin_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblBM_CZ() As String
            Get
                Return ResourceManager.GetString("lblBM_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblBM_DE() As String
            Get
                Return ResourceManager.GetString("lblBM_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblBM_EN() As String
            Get
                Return ResourceManager.GetString("lblBM_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblBM_FR() As String
            Get
                Return ResourceManager.GetString("lblBM_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblBM_IT() As String
            Get
                Return ResourceManager.GetString("lblBM_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblBMassen_CZ() As String
            Get
                Return ResourceManager.GetString("lblBMassen_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblBMassen_DE() As String
            Get
                Return ResourceManager.GetString("lblBMassen_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblBMassen_EN() As String
            Get
                Return ResourceManager.GetString("lblBMassen_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblBMassen_FR() As String
            Get
                Return ResourceManager.GetString("lblBMassen_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblBMassen_IT() As String
            Get
                Return ResourceManager.GetString("lblBMassen_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblEVK_CZ() As String
            Get
                Return ResourceManager.GetString("lblEVK_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblEVK_DE() As String
            Get
                Return ResourceManager.GetString("lblEVK_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblEVK_EN() As String
            Get
                Return ResourceManager.GetString("lblEVK_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblEVK_FR() As String
            Get
                Return ResourceManager.GetString("lblEVK_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblEVK_IT() As String
            Get
                Return ResourceManager.GetString("lblEVK_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblEWK_CZ() As String
            Get
                Return ResourceManager.GetString("lblEWK_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblEWK_DE() As String
            Get
                Return ResourceManager.GetString("lblEWK_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblEWK_EN() As String
            Get
                Return ResourceManager.GetString("lblEWK_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblEWK_FR() As String
            Get
                Return ResourceManager.GetString("lblEWK_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblEWK_IT() As String
            Get
                Return ResourceManager.GetString("lblEWK_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblMAI_CZ() As String
            Get
                Return ResourceManager.GetString("lblMAI_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblMAI_DE() As String
            Get
                Return ResourceManager.GetString("lblMAI_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblMAI_EN() As String
            Get
                Return ResourceManager.GetString("lblMAI_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblMAI_FR() As String
            Get
                Return ResourceManager.GetString("lblMAI_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblMAI_IT() As String
            Get
                Return ResourceManager.GetString("lblMAI_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblMM_CZ() As String
            Get
                Return ResourceManager.GetString("lblMM_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblMM_DE() As String
            Get
                Return ResourceManager.GetString("lblMM_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblMM_EN() As String
            Get
                Return ResourceManager.GetString("lblMM_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblMM_FR() As String
            Get
                Return ResourceManager.GetString("lblMM_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblMM_IT() As String
            Get
                Return ResourceManager.GetString("lblMM_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblNorm_CZ() As String
            Get
                Return ResourceManager.GetString("lblNorm_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblNorm_DE() As String
            Get
                Return ResourceManager.GetString("lblNorm_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblNorm_EN() As String
            Get
                Return ResourceManager.GetString("lblNorm_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblNorm_FR() As String
            Get
                Return ResourceManager.GetString("lblNorm_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lblNorm_IT() As String
            Get
                Return ResourceManager.GetString("lblNorm_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Löschen_CZ() As String
            Get
                Return ResourceManager.GetString("Löschen_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Löschen_DE() As String
            Get
                Return ResourceManager.GetString("Löschen_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Löschen_EN() As String
            Get
                Return ResourceManager.GetString("Löschen_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Löschen_FR() As String
            Get
                Return ResourceManager.GetString("Löschen_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Löschen_IT() As String
            Get
                Return ResourceManager.GetString("Löschen_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Modellparameter_CZ() As String
            Get
                Return ResourceManager.GetString("Modellparameter_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Modellparameter_DE() As String
            Get
                Return ResourceManager.GetString("Modellparameter_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Modellparameter_EN() As String
            Get
                Return ResourceManager.GetString("Modellparameter_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Modellparameter_FR() As String
            Get
                Return ResourceManager.GetString("Modellparameter_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Modellparameter_IT() As String
            Get
                Return ResourceManager.GetString("Modellparameter_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgLast_CZ() As String
            Get
                Return ResourceManager.GetString("msgLast_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgLast_DE() As String
            Get
                Return ResourceManager.GetString("msgLast_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgLast_EN() As String
            Get
                Return ResourceManager.GetString("msgLast_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgLast_FR() As String
            Get
                Return ResourceManager.GetString("msgLast_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgLast_IT() As String
            Get
                Return ResourceManager.GetString("msgLast_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgNum_CZ() As String
            Get
                Return ResourceManager.GetString("msgNum_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgNum_DE() As String
            Get
                Return ResourceManager.GetString("msgNum_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgNum_EN() As String
            Get
                Return ResourceManager.GetString("msgNum_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgNum_FR() As String
            Get
                Return ResourceManager.GetString("msgNum_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgNum_IT() As String
            Get
                Return ResourceManager.GetString("msgNum_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property nav_bg_active() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nav_bg_active", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property nav_bg_inactive() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nav_bg_inactive", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Parameter_CZ() As String
            Get
                Return ResourceManager.GetString("Parameter_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Parameter_DE() As String
            Get
                Return ResourceManager.GetString("Parameter_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Parameter_EN() As String
            Get
                Return ResourceManager.GetString("Parameter_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Parameter_FR() As String
            Get
                Return ResourceManager.GetString("Parameter_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Parameter_IT() As String
            Get
                Return ResourceManager.GetString("Parameter_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Plateauwert_CZ() As String
            Get
                Return ResourceManager.GetString("Plateauwert_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Plateauwert_DE() As String
            Get
                Return ResourceManager.GetString("Plateauwert_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Plateauwert_EN() As String
            Get
                Return ResourceManager.GetString("Plateauwert_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Plateauwert_FR() As String
            Get
                Return ResourceManager.GetString("Plateauwert_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Plateauwert_IT() As String
            Get
                Return ResourceManager.GetString("Plateauwert_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbAlleMassen_CZ() As String
            Get
                Return ResourceManager.GetString("rbAlleMassen_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbAlleMassen_DE() As String
            Get
                Return ResourceManager.GetString("rbAlleMassen_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbAlleMassen_EN() As String
            Get
                Return ResourceManager.GetString("rbAlleMassen_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbAlleMassen_FR() As String
            Get
                Return ResourceManager.GetString("rbAlleMassen_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbAlleMassen_IT() As String
            Get
                Return ResourceManager.GetString("rbAlleMassen_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbDiag_CZ() As String
            Get
                Return ResourceManager.GetString("rbDiag_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbDiag_DE() As String
            Get
                Return ResourceManager.GetString("rbDiag_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbDiag_EN() As String
            Get
                Return ResourceManager.GetString("rbDiag_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbDiag_FR() As String
            Get
                Return ResourceManager.GetString("rbDiag_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbDiag_IT() As String
            Get
                Return ResourceManager.GetString("rbDiag_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbKons_CZ() As String
            Get
                Return ResourceManager.GetString("rbKons_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbKons_DE() As String
            Get
                Return ResourceManager.GetString("rbKons_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbKons_EN() As String
            Get
                Return ResourceManager.GetString("rbKons_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbKons_FR() As String
            Get
                Return ResourceManager.GetString("rbKons_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbKons_IT() As String
            Get
                Return ResourceManager.GetString("rbKons_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbLM_CZ() As String
            Get
                Return ResourceManager.GetString("rbLM_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbLM_DE() As String
            Get
                Return ResourceManager.GetString("rbLM_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbLM_EN() As String
            Get
                Return ResourceManager.GetString("rbLM_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbLM_FR() As String
            Get
                Return ResourceManager.GetString("rbLM_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbLM_IT() As String
            Get
                Return ResourceManager.GetString("rbLM_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbM_CZ() As String
            Get
                Return ResourceManager.GetString("rbM_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbM_DE() As String
            Get
                Return ResourceManager.GetString("rbM_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbM_EN() As String
            Get
                Return ResourceManager.GetString("rbM_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbM_FR() As String
            Get
                Return ResourceManager.GetString("rbM_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbM_IT() As String
            Get
                Return ResourceManager.GetString("rbM_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbRedS_CZ() As String
            Get
                Return ResourceManager.GetString("rbRedS_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbRedS_DE() As String
            Get
                Return ResourceManager.GetString("rbRedS_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbRedS_EN() As String
            Get
                Return ResourceManager.GetString("rbRedS_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbRedS_FR() As String
            Get
                Return ResourceManager.GetString("rbRedS_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbRedS_IT() As String
            Get
                Return ResourceManager.GetString("rbRedS_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbUberGeschoss_CZ() As String
            Get
                Return ResourceManager.GetString("rbUberGeschoss_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbUberGeschoss_DE() As String
            Get
                Return ResourceManager.GetString("rbUberGeschoss_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbUberGeschoss_EN() As String
            Get
                Return ResourceManager.GetString("rbUberGeschoss_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbUberGeschoss_FR() As String
            Get
                Return ResourceManager.GetString("rbUberGeschoss_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbUberGeschoss_IT() As String
            Get
                Return ResourceManager.GetString("rbUberGeschoss_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbUberZ_CZ() As String
            Get
                Return ResourceManager.GetString("rbUberZ_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbUberZ_DE() As String
            Get
                Return ResourceManager.GetString("rbUberZ_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbUberZ_EN() As String
            Get
                Return ResourceManager.GetString("rbUberZ_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbUberZ_FR() As String
            Get
                Return ResourceManager.GetString("rbUberZ_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbUberZ_IT() As String
            Get
                Return ResourceManager.GetString("rbUberZ_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbUrsS_CZ() As String
            Get
                Return ResourceManager.GetString("rbUrsS_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbUrsS_DE() As String
            Get
                Return ResourceManager.GetString("rbUrsS_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbUrsS_EN() As String
            Get
                Return ResourceManager.GetString("rbUrsS_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbUrsS_FR() As String
            Get
                Return ResourceManager.GetString("rbUrsS_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rbUrsS_IT() As String
            Get
                Return ResourceManager.GetString("rbUrsS_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ReleaseNotes() As String
            Get
                Return ResourceManager.GetString("ReleaseNotes", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Sécurité_parasismique_de_Bâtiments() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Sécurité_parasismique_de_Bâtiments", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property SIA() As String
            Get
                Return ResourceManager.GetString("SIA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SIA_261() As String
            Get
                Return ResourceManager.GetString("SIA_261", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SIAAlternativ_CZ() As String
            Get
                Return ResourceManager.GetString("SIAAlternativ_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SIAAlternativ_DE() As String
            Get
                Return ResourceManager.GetString("SIAAlternativ_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SIAAlternativ_EN() As String
            Get
                Return ResourceManager.GetString("SIAAlternativ_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SIAAlternativ_FR() As String
            Get
                Return ResourceManager.GetString("SIAAlternativ_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SIAAlternativ_IT() As String
            Get
                Return ResourceManager.GetString("SIAAlternativ_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sprache_CZ() As String
            Get
                Return ResourceManager.GetString("Sprache_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sprache_DE() As String
            Get
                Return ResourceManager.GetString("Sprache_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sprache_EN() As String
            Get
                Return ResourceManager.GetString("Sprache_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sprache_FR() As String
            Get
                Return ResourceManager.GetString("Sprache_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sprache_IT() As String
            Get
                Return ResourceManager.GetString("Sprache_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property StatischeLasten_CZ() As String
            Get
                Return ResourceManager.GetString("StatischeLasten_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property StatischeLasten_DE() As String
            Get
                Return ResourceManager.GetString("StatischeLasten_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property StatischeLasten_EN() As String
            Get
                Return ResourceManager.GetString("StatischeLasten_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property StatischeLasten_FR() As String
            Get
                Return ResourceManager.GetString("StatischeLasten_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property StatischeLasten_IT() As String
            Get
                Return ResourceManager.GetString("StatischeLasten_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property strLoadsNotCalculated_CZ() As String
            Get
                Return ResourceManager.GetString("strLoadsNotCalculated_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property strLoadsNotCalculated_DE() As String
            Get
                Return ResourceManager.GetString("strLoadsNotCalculated_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property strLoadsNotCalculated_EN() As String
            Get
                Return ResourceManager.GetString("strLoadsNotCalculated_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property strLoadsNotCalculated_FR() As String
            Get
                Return ResourceManager.GetString("strLoadsNotCalculated_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property strLoadsNotCalculated_IT() As String
            Get
                Return ResourceManager.GetString("strLoadsNotCalculated_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property strMeldungSchw_CZ() As String
            Get
                Return ResourceManager.GetString("strMeldungSchw_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property strMeldungSchw_DE() As String
            Get
                Return ResourceManager.GetString("strMeldungSchw_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property strMeldungSchw_EN() As String
            Get
                Return ResourceManager.GetString("strMeldungSchw_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property strMeldungSchw_FR() As String
            Get
                Return ResourceManager.GetString("strMeldungSchw_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property strMeldungSchw_IT() As String
            Get
                Return ResourceManager.GetString("strMeldungSchw_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property strSaveModel_CZ() As String
            Get
                Return ResourceManager.GetString("strSaveModel_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property strSaveModel_DE() As String
            Get
                Return ResourceManager.GetString("strSaveModel_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property strSaveModel_EN() As String
            Get
                Return ResourceManager.GetString("strSaveModel_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property strSaveModel_FR() As String
            Get
                Return ResourceManager.GetString("strSaveModel_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property strSaveModel_IT() As String
            Get
                Return ResourceManager.GetString("strSaveModel_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property T2_Formel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("T2_Formel", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property T3_Formel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("T3_Formel", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property T4_Formel1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("T4_Formel1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Torsionswirkung_CZ() As String
            Get
                Return ResourceManager.GetString("Torsionswirkung_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Torsionswirkung_DE() As String
            Get
                Return ResourceManager.GetString("Torsionswirkung_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Torsionswirkung_EN() As String
            Get
                Return ResourceManager.GetString("Torsionswirkung_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Torsionswirkung_FR() As String
            Get
                Return ResourceManager.GetString("Torsionswirkung_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Torsionswirkung_IT() As String
            Get
                Return ResourceManager.GetString("Torsionswirkung_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property UnterkanteEG_CZ() As String
            Get
                Return ResourceManager.GetString("UnterkanteEG_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property UnterkanteEG_DE() As String
            Get
                Return ResourceManager.GetString("UnterkanteEG_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property UnterkanteEG_EN() As String
            Get
                Return ResourceManager.GetString("UnterkanteEG_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property UnterkanteEG_FR() As String
            Get
                Return ResourceManager.GetString("UnterkanteEG_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property UnterkanteEG_IT() As String
            Get
                Return ResourceManager.GetString("UnterkanteEG_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Verteilung_Gleich_CZ() As String
            Get
                Return ResourceManager.GetString("Verteilung_Gleich_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Verteilung_Gleich_DE() As String
            Get
                Return ResourceManager.GetString("Verteilung_Gleich_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Verteilung_Gleich_EN() As String
            Get
                Return ResourceManager.GetString("Verteilung_Gleich_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Verteilung_Gleich_FR() As String
            Get
                Return ResourceManager.GetString("Verteilung_Gleich_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Verteilung_Gleich_IT() As String
            Get
                Return ResourceManager.GetString("Verteilung_Gleich_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Verteilung_Proportional_CZ() As String
            Get
                Return ResourceManager.GetString("Verteilung_Proportional_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Verteilung_Proportional_DE() As String
            Get
                Return ResourceManager.GetString("Verteilung_Proportional_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Verteilung_Proportional_EN() As String
            Get
                Return ResourceManager.GetString("Verteilung_Proportional_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Verteilung_Proportional_FR() As String
            Get
                Return ResourceManager.GetString("Verteilung_Proportional_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Verteilung_Proportional_IT() As String
            Get
                Return ResourceManager.GetString("Verteilung_Proportional_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VomModell_CZ() As String
            Get
                Return ResourceManager.GetString("VomModell_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VomModell_DE() As String
            Get
                Return ResourceManager.GetString("VomModell_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VomModell_EN() As String
            Get
                Return ResourceManager.GetString("VomModell_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VomModell_FR() As String
            Get
                Return ResourceManager.GetString("VomModell_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VomModell_IT() As String
            Get
                Return ResourceManager.GetString("VomModell_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VonModellText_CZ() As String
            Get
                Return ResourceManager.GetString("VonModellText_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VonModellText_DE() As String
            Get
                Return ResourceManager.GetString("VonModellText_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VonModellText_EN() As String
            Get
                Return ResourceManager.GetString("VonModellText_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VonModellText_FR() As String
            Get
                Return ResourceManager.GetString("VonModellText_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VonModellText_IT() As String
            Get
                Return ResourceManager.GetString("VonModellText_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Wert_CZ() As String
            Get
                Return ResourceManager.GetString("Wert_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Wert_DE() As String
            Get
                Return ResourceManager.GetString("Wert_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Wert_EN() As String
            Get
                Return ResourceManager.GetString("Wert_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Wert_FR() As String
            Get
                Return ResourceManager.GetString("Wert_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Wert_IT() As String
            Get
                Return ResourceManager.GetString("Wert_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property xRichtung_CZ() As String
            Get
                Return ResourceManager.GetString("xRichtung_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property xRichtung_DE() As String
            Get
                Return ResourceManager.GetString("xRichtung_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property xRichtung_EN() As String
            Get
                Return ResourceManager.GetString("xRichtung_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property xRichtung_FR() As String
            Get
                Return ResourceManager.GetString("xRichtung_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property xRichtung_IT() As String
            Get
                Return ResourceManager.GetString("xRichtung_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property yRichtung_CZ() As String
            Get
                Return ResourceManager.GetString("yRichtung_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property yRichtung_DE() As String
            Get
                Return ResourceManager.GetString("yRichtung_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property yRichtung_EN() As String
            Get
                Return ResourceManager.GetString("yRichtung_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property yRichtung_FR() As String
            Get
                Return ResourceManager.GetString("yRichtung_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property yRichtung_IT() As String
            Get
                Return ResourceManager.GetString("yRichtung_IT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Z_OG_CZ() As String
            Get
                Return ResourceManager.GetString("Z_OG_CZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Z_OG_DE() As String
            Get
                Return ResourceManager.GetString("Z_OG_DE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Z_OG_EN() As String
            Get
                Return ResourceManager.GetString("Z_OG_EN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Z_OG_FR() As String
            Get
                Return ResourceManager.GetString("Z_OG_FR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Z_OG_IT() As String
            Get
                Return ResourceManager.GetString("Z_OG_IT", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
