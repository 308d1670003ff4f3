Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Public Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("EVDELIX.Resources", GetType(Resources).Assembly)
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
        Public Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Public ReadOnly Property Bericht_Deckblatt() As String
            Get
                Return ResourceManager.GetString("Bericht_Deckblatt", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Bericht_Deckblatt_FRA() As String
            Get
                Return ResourceManager.GetString("Bericht_Deckblatt_FRA", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Bericht_Elastisch() As String
            Get
                Return ResourceManager.GetString("Bericht_Elastisch", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Bericht_Elastisch_FRA() As String
            Get
                Return ResourceManager.GetString("Bericht_Elastisch_FRA", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Bericht_EVDELIX() As String
            Get
                Return ResourceManager.GetString("Bericht_EVDELIX", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Bericht_EVDELIX_FRA() As String
            Get
                Return ResourceManager.GetString("Bericht_EVDELIX_FRA", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bild_Grau_Hintergrung() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bild_Grau_Hintergrung", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property bild_plastischer_Bereich_FRA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_plastischer_Bereich_FRA", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bild_randelement_FRA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bild_randelement_FRA", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property bildplastischerBereich() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bildplastischerBereich", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bildrandelement() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bildrandelement", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property btnBemWandFund_DE() As String
            Get
                Return ResourceManager.GetString("btnBemWandFund_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnBemWandFund_EN() As String
            Get
                Return ResourceManager.GetString("btnBemWandFund_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnBemWandFund_FR() As String
            Get
                Return ResourceManager.GetString("btnBemWandFund_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnBemWandFund_PTBR() As String
            Get
                Return ResourceManager.GetString("btnBemWandFund_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnBemWandFundAus_DE() As String
            Get
                Return ResourceManager.GetString("btnBemWandFundAus_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnBemWandFundAus_EN() As String
            Get
                Return ResourceManager.GetString("btnBemWandFundAus_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnBemWandFundAus_FR() As String
            Get
                Return ResourceManager.GetString("btnBemWandFundAus_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnBemWandFundAus_PTBR() As String
            Get
                Return ResourceManager.GetString("btnBemWandFundAus_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnBereich_DE() As String
            Get
                Return ResourceManager.GetString("btnBereich_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnBereich_EN() As String
            Get
                Return ResourceManager.GetString("btnBereich_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnBereich_FR() As String
            Get
                Return ResourceManager.GetString("btnBereich_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnBereich_PTBR() As String
            Get
                Return ResourceManager.GetString("btnBereich_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnBereichLos_DE() As String
            Get
                Return ResourceManager.GetString("btnBereichLos_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnBereichLos_EN() As String
            Get
                Return ResourceManager.GetString("btnBereichLos_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnBereichLos_FR() As String
            Get
                Return ResourceManager.GetString("btnBereichLos_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnBereichLos_PTBR() As String
            Get
                Return ResourceManager.GetString("btnBereichLos_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnBericht_DE() As String
            Get
                Return ResourceManager.GetString("btnBericht_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnBericht_EN() As String
            Get
                Return ResourceManager.GetString("btnBericht_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnBericht_FR() As String
            Get
                Return ResourceManager.GetString("btnBericht_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnBericht_PTBR() As String
            Get
                Return ResourceManager.GetString("btnBericht_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnDiagrammVerstecken_DE() As String
            Get
                Return ResourceManager.GetString("btnDiagrammVerstecken_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnDiagrammVerstecken_EN() As String
            Get
                Return ResourceManager.GetString("btnDiagrammVerstecken_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnDiagrammVerstecken_FR() As String
            Get
                Return ResourceManager.GetString("btnDiagrammVerstecken_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnDiagrammVerstecken_PTBR() As String
            Get
                Return ResourceManager.GetString("btnDiagrammVerstecken_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnDiagrammZeigen_DE() As String
            Get
                Return ResourceManager.GetString("btnDiagrammZeigen_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnDiagrammZeigen_EN() As String
            Get
                Return ResourceManager.GetString("btnDiagrammZeigen_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnDiagrammZeigen_FR() As String
            Get
                Return ResourceManager.GetString("btnDiagrammZeigen_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnDiagrammZeigen_PTBR() As String
            Get
                Return ResourceManager.GetString("btnDiagrammZeigen_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnEinsp_DE() As String
            Get
                Return ResourceManager.GetString("btnEinsp_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnEinsp_EN() As String
            Get
                Return ResourceManager.GetString("btnEinsp_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnEinsp_FR() As String
            Get
                Return ResourceManager.GetString("btnEinsp_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnEinsp_PTBR() As String
            Get
                Return ResourceManager.GetString("btnEinsp_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnimMod_DE() As String
            Get
                Return ResourceManager.GetString("btnimMod_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnimMod_EN() As String
            Get
                Return ResourceManager.GetString("btnimMod_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnimMod_FR() As String
            Get
                Return ResourceManager.GetString("btnimMod_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnimMod_PTBR() As String
            Get
                Return ResourceManager.GetString("btnimMod_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnWand_DE() As String
            Get
                Return ResourceManager.GetString("btnWand_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnWand_EN() As String
            Get
                Return ResourceManager.GetString("btnWand_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnWand_FR() As String
            Get
                Return ResourceManager.GetString("btnWand_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnWand_PTBR() As String
            Get
                Return ResourceManager.GetString("btnWand_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnWandBem_DE() As String
            Get
                Return ResourceManager.GetString("btnWandBem_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnWandBem_EN() As String
            Get
                Return ResourceManager.GetString("btnWandBem_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnWandBem_FR() As String
            Get
                Return ResourceManager.GetString("btnWandBem_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnWandBem_PTBR() As String
            Get
                Return ResourceManager.GetString("btnWandBem_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnWandFundAxis_DE() As String
            Get
                Return ResourceManager.GetString("btnWandFundAxis_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnWandFundAxis_EN() As String
            Get
                Return ResourceManager.GetString("btnWandFundAxis_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnWandFundAxis_FR() As String
            Get
                Return ResourceManager.GetString("btnWandFundAxis_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnWandFundAxis_PTBR() As String
            Get
                Return ResourceManager.GetString("btnWandFundAxis_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnWandLos_DE() As String
            Get
                Return ResourceManager.GetString("btnWandLos_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnWandLos_EN() As String
            Get
                Return ResourceManager.GetString("btnWandLos_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnWandLos_FR() As String
            Get
                Return ResourceManager.GetString("btnWandLos_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnWandLos_PTBR() As String
            Get
                Return ResourceManager.GetString("btnWandLos_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnWandMod_DE() As String
            Get
                Return ResourceManager.GetString("btnWandMod_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnWandMod_EN() As String
            Get
                Return ResourceManager.GetString("btnWandMod_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnWandMod_FR() As String
            Get
                Return ResourceManager.GetString("btnWandMod_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnWandMod_PTBR() As String
            Get
                Return ResourceManager.GetString("btnWandMod_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnWerteAusfullen_DE() As String
            Get
                Return ResourceManager.GetString("btnWerteAusfullen_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnWerteAusfullen_EN() As String
            Get
                Return ResourceManager.GetString("btnWerteAusfullen_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnWerteAusfullen_FR() As String
            Get
                Return ResourceManager.GetString("btnWerteAusfullen_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnWerteAusfullen_PTBR() As String
            Get
                Return ResourceManager.GetString("btnWerteAusfullen_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnZeileHinz_DE() As String
            Get
                Return ResourceManager.GetString("btnZeileHinz_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnZeileHinz_EN() As String
            Get
                Return ResourceManager.GetString("btnZeileHinz_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnZeileHinz_FR() As String
            Get
                Return ResourceManager.GetString("btnZeileHinz_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnZeileHinz_PTBR() As String
            Get
                Return ResourceManager.GetString("btnZeileHinz_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnZeileLos_DE() As String
            Get
                Return ResourceManager.GetString("btnZeileLos_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnZeileLos_EN() As String
            Get
                Return ResourceManager.GetString("btnZeileLos_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnZeileLos_FR() As String
            Get
                Return ResourceManager.GetString("btnZeileLos_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property btnZeileLos_PTBR() As String
            Get
                Return ResourceManager.GetString("btnZeileLos_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property cbWandzeigen_DE() As String
            Get
                Return ResourceManager.GetString("cbWandzeigen_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property cbWandzeigen_EN() As String
            Get
                Return ResourceManager.GetString("cbWandzeigen_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property cbWandzeigen_FR() As String
            Get
                Return ResourceManager.GetString("cbWandzeigen_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property cbWandzeigen_PTBR() As String
            Get
                Return ResourceManager.GetString("cbWandzeigen_PTBR", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property check() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("check", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property dgBericht_DE() As String
            Get
                Return ResourceManager.GetString("dgBericht_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgBericht_EN() As String
            Get
                Return ResourceManager.GetString("dgBericht_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgBericht_FR() As String
            Get
                Return ResourceManager.GetString("dgBericht_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgBericht_PTBR() As String
            Get
                Return ResourceManager.GetString("dgBericht_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgElastBer_DE() As String
            Get
                Return ResourceManager.GetString("dgElastBer_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgElastBer_EN() As String
            Get
                Return ResourceManager.GetString("dgElastBer_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgElastBer_FR() As String
            Get
                Return ResourceManager.GetString("dgElastBer_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgElastBer_PTBR() As String
            Get
                Return ResourceManager.GetString("dgElastBer_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgElastisch_DE() As String
            Get
                Return ResourceManager.GetString("dgElastisch_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgElastisch_EN() As String
            Get
                Return ResourceManager.GetString("dgElastisch_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgElastisch_FR() As String
            Get
                Return ResourceManager.GetString("dgElastisch_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgElastisch_PTBR() As String
            Get
                Return ResourceManager.GetString("dgElastisch_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgPlastBer_DE() As String
            Get
                Return ResourceManager.GetString("dgPlastBer_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgPlastBer_EN() As String
            Get
                Return ResourceManager.GetString("dgPlastBer_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgPlastBer_FR() As String
            Get
                Return ResourceManager.GetString("dgPlastBer_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgPlastBer_PTBR() As String
            Get
                Return ResourceManager.GetString("dgPlastBer_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgPlastisch_DE() As String
            Get
                Return ResourceManager.GetString("dgPlastisch_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgPlastisch_EN() As String
            Get
                Return ResourceManager.GetString("dgPlastisch_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgPlastisch_FR() As String
            Get
                Return ResourceManager.GetString("dgPlastisch_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgPlastisch_PTBR() As String
            Get
                Return ResourceManager.GetString("dgPlastisch_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgWandfund_DE() As String
            Get
                Return ResourceManager.GetString("dgWandfund_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgWandfund_EN() As String
            Get
                Return ResourceManager.GetString("dgWandfund_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgWandfund_FR() As String
            Get
                Return ResourceManager.GetString("dgWandfund_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgWandfund_PTBR() As String
            Get
                Return ResourceManager.GetString("dgWandfund_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgWandfundation_DE() As String
            Get
                Return ResourceManager.GetString("dgWandfundation_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgWandfundation_EN() As String
            Get
                Return ResourceManager.GetString("dgWandfundation_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgWandfundation_FR() As String
            Get
                Return ResourceManager.GetString("dgWandfundation_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property dgWandfundation_PTBR() As String
            Get
                Return ResourceManager.GetString("dgWandfundation_PTBR", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property elastischebemessung() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("elastischebemessung", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property hinwAbstGrossen_DE() As String
            Get
                Return ResourceManager.GetString("hinwAbstGrossen_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwAbstGrossen_EN() As String
            Get
                Return ResourceManager.GetString("hinwAbstGrossen_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwAbstGrossen_FR() As String
            Get
                Return ResourceManager.GetString("hinwAbstGrossen_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwAbstGrossen_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwAbstGrossen_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwAbstUmsch_DE() As String
            Get
                Return ResourceManager.GetString("hinwAbstUmsch_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwAbstUmsch_EN() As String
            Get
                Return ResourceManager.GetString("hinwAbstUmsch_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwAbstUmsch_FR() As String
            Get
                Return ResourceManager.GetString("hinwAbstUmsch_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwAbstUmsch_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwAbstUmsch_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwBewAbst_DE() As String
            Get
                Return ResourceManager.GetString("hinwBewAbst_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwBewAbst_EN() As String
            Get
                Return ResourceManager.GetString("hinwBewAbst_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwBewAbst_FR() As String
            Get
                Return ResourceManager.GetString("hinwBewAbst_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwBewAbst_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwBewAbst_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwBewGehalt_DE() As String
            Get
                Return ResourceManager.GetString("hinwBewGehalt_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwBewGehalt_EN() As String
            Get
                Return ResourceManager.GetString("hinwBewGehalt_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwBewGehalt_FR() As String
            Get
                Return ResourceManager.GetString("hinwBewGehalt_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwBewGehalt_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwBewGehalt_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwBewIO_DE() As String
            Get
                Return ResourceManager.GetString("hinwBewIO_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwBewIO_EN() As String
            Get
                Return ResourceManager.GetString("hinwBewIO_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwBewIO_FR() As String
            Get
                Return ResourceManager.GetString("hinwBewIO_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwBewIO_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwBewIO_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwDruckzoneIO_DE() As String
            Get
                Return ResourceManager.GetString("hinwDruckzoneIO_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwDruckzoneIO_EN() As String
            Get
                Return ResourceManager.GetString("hinwDruckzoneIO_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwDruckzoneIO_FR() As String
            Get
                Return ResourceManager.GetString("hinwDruckzoneIO_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwDruckzoneIO_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwDruckzoneIO_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwDruckzoneNichtIO_DE() As String
            Get
                Return ResourceManager.GetString("hinwDruckzoneNichtIO_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwDruckzoneNichtIO_EN() As String
            Get
                Return ResourceManager.GetString("hinwDruckzoneNichtIO_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwDruckzoneNichtIO_FR() As String
            Get
                Return ResourceManager.GetString("hinwDruckzoneNichtIO_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwDruckzoneNichtIO_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwDruckzoneNichtIO_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwDurchErh_DE() As String
            Get
                Return ResourceManager.GetString("hinwDurchErh_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwDurchErh_EN() As String
            Get
                Return ResourceManager.GetString("hinwDurchErh_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwDurchErh_FR() As String
            Get
                Return ResourceManager.GetString("hinwDurchErh_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwDurchErh_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwDurchErh_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwDurchKlein_DE() As String
            Get
                Return ResourceManager.GetString("hinwDurchKlein_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwDurchKlein_EN() As String
            Get
                Return ResourceManager.GetString("hinwDurchKlein_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwDurchKlein_FR() As String
            Get
                Return ResourceManager.GetString("hinwDurchKlein_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwDurchKlein_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwDurchKlein_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwEntspricht_DE() As String
            Get
                Return ResourceManager.GetString("hinwEntspricht_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwEntspricht_EN() As String
            Get
                Return ResourceManager.GetString("hinwEntspricht_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwEntspricht_FR() As String
            Get
                Return ResourceManager.GetString("hinwEntspricht_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwEntspricht_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwEntspricht_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwEntsprichtNorm_DE() As String
            Get
                Return ResourceManager.GetString("hinwEntsprichtNorm_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwEntsprichtNorm_EN() As String
            Get
                Return ResourceManager.GetString("hinwEntsprichtNorm_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwEntsprichtNorm_FR() As String
            Get
                Return ResourceManager.GetString("hinwEntsprichtNorm_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwEntsprichtNorm_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwEntsprichtNorm_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwEntsprichtNormNicht_DE() As String
            Get
                Return ResourceManager.GetString("hinwEntsprichtNormNicht_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwEntsprichtNormNicht_EN() As String
            Get
                Return ResourceManager.GetString("hinwEntsprichtNormNicht_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwEntsprichtNormNicht_FR() As String
            Get
                Return ResourceManager.GetString("hinwEntsprichtNormNicht_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwEntsprichtNormNicht_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwEntsprichtNormNicht_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwHoheMode_DE() As String
            Get
                Return ResourceManager.GetString("hinwHoheMode_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwHoheMode_EN() As String
            Get
                Return ResourceManager.GetString("hinwHoheMode_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwHoheMode_FR() As String
            Get
                Return ResourceManager.GetString("hinwHoheMode_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwHoheMode_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwHoheMode_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwIO_DE() As String
            Get
                Return ResourceManager.GetString("hinwIO_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwIO_EN() As String
            Get
                Return ResourceManager.GetString("hinwIO_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwIO_FR() As String
            Get
                Return ResourceManager.GetString("hinwIO_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwIO_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwIO_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwIterationen_DE() As String
            Get
                Return ResourceManager.GetString("hinwIterationen_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwIterationen_EN() As String
            Get
                Return ResourceManager.GetString("hinwIterationen_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwIterationen_FR() As String
            Get
                Return ResourceManager.GetString("hinwIterationen_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwIterationen_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwIterationen_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwJedeStab_DE() As String
            Get
                Return ResourceManager.GetString("hinwJedeStab_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwJedeStab_EN() As String
            Get
                Return ResourceManager.GetString("hinwJedeStab_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwJedeStab_FR() As String
            Get
                Return ResourceManager.GetString("hinwJedeStab_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwJedeStab_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwJedeStab_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwJedeZweite_DE() As String
            Get
                Return ResourceManager.GetString("hinwJedeZweite_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwJedeZweite_EN() As String
            Get
                Return ResourceManager.GetString("hinwJedeZweite_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwJedeZweite_FR() As String
            Get
                Return ResourceManager.GetString("hinwJedeZweite_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwJedeZweite_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwJedeZweite_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwKc_DE() As String
            Get
                Return ResourceManager.GetString("hinwKc_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwKc_EN() As String
            Get
                Return ResourceManager.GetString("hinwKc_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwKc_FR() As String
            Get
                Return ResourceManager.GetString("hinwKc_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwKc_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwKc_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwKc2_DE() As String
            Get
                Return ResourceManager.GetString("hinwKc2_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwKc2_EN() As String
            Get
                Return ResourceManager.GetString("hinwKc2_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwKc2_FR() As String
            Get
                Return ResourceManager.GetString("hinwKc2_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwKc2_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwKc2_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwKCNorm_DE() As String
            Get
                Return ResourceManager.GetString("hinwKCNorm_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwKCNorm_EN() As String
            Get
                Return ResourceManager.GetString("hinwKCNorm_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwKCNorm_FR() As String
            Get
                Return ResourceManager.GetString("hinwKCNorm_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwKCNorm_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwKCNorm_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwKCNorm2_DE() As String
            Get
                Return ResourceManager.GetString("hinwKCNorm2_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwKCNorm2_EN() As String
            Get
                Return ResourceManager.GetString("hinwKCNorm2_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwKCNorm2_FR() As String
            Get
                Return ResourceManager.GetString("hinwKCNorm2_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwKCNorm2_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwKCNorm2_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwKrummIO_DE() As String
            Get
                Return ResourceManager.GetString("hinwKrummIO_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwKrummIO_EN() As String
            Get
                Return ResourceManager.GetString("hinwKrummIO_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwKrummIO_FR() As String
            Get
                Return ResourceManager.GetString("hinwKrummIO_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwKrummIO_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwKrummIO_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwKrummNichtIO_DE() As String
            Get
                Return ResourceManager.GetString("hinwKrummNichtIO_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwKrummNichtIO_EN() As String
            Get
                Return ResourceManager.GetString("hinwKrummNichtIO_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwKrummNichtIO_FR() As String
            Get
                Return ResourceManager.GetString("hinwKrummNichtIO_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwKrummNichtIO_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwKrummNichtIO_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwLC1_DE() As String
            Get
                Return ResourceManager.GetString("hinwLC1_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwLC1_EN() As String
            Get
                Return ResourceManager.GetString("hinwLC1_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwLC1_FR() As String
            Get
                Return ResourceManager.GetString("hinwLC1_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwLC1_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwLC1_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwLC2_DE() As String
            Get
                Return ResourceManager.GetString("hinwLC2_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwLC2_EN() As String
            Get
                Return ResourceManager.GetString("hinwLC2_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwLC2_FR() As String
            Get
                Return ResourceManager.GetString("hinwLC2_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwLC2_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwLC2_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwMaxDurch_DE() As String
            Get
                Return ResourceManager.GetString("hinwMaxDurch_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwMaxDurch_EN() As String
            Get
                Return ResourceManager.GetString("hinwMaxDurch_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwMaxDurch_FR() As String
            Get
                Return ResourceManager.GetString("hinwMaxDurch_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwMaxDurch_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwMaxDurch_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwMeldungMaskeAusfullen_DE() As String
            Get
                Return ResourceManager.GetString("hinwMeldungMaskeAusfullen_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwMeldungMaskeAusfullen_EN() As String
            Get
                Return ResourceManager.GetString("hinwMeldungMaskeAusfullen_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwMeldungMaskeAusfullen_FR() As String
            Get
                Return ResourceManager.GetString("hinwMeldungMaskeAusfullen_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwMeldungMaskeAusfullen_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwMeldungMaskeAusfullen_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwMeldungQ_DE() As String
            Get
                Return ResourceManager.GetString("hinwMeldungQ_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwMeldungQ_EN() As String
            Get
                Return ResourceManager.GetString("hinwMeldungQ_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwMeldungQ_FR() As String
            Get
                Return ResourceManager.GetString("hinwMeldungQ_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwMeldungQ_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwMeldungQ_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwMrd_DE() As String
            Get
                Return ResourceManager.GetString("hinwMrd_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwMrd_EN() As String
            Get
                Return ResourceManager.GetString("hinwMrd_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwMrd_FR() As String
            Get
                Return ResourceManager.GetString("hinwMrd_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwMrd_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwMrd_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwNicht_DE() As String
            Get
                Return ResourceManager.GetString("hinwNicht_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwNicht_EN() As String
            Get
                Return ResourceManager.GetString("hinwNicht_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwNicht_FR() As String
            Get
                Return ResourceManager.GetString("hinwNicht_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwNicht_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwNicht_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwNichtEntspricht_DE() As String
            Get
                Return ResourceManager.GetString("hinwNichtEntspricht_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwNichtEntspricht_EN() As String
            Get
                Return ResourceManager.GetString("hinwNichtEntspricht_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwNichtEntspricht_FR() As String
            Get
                Return ResourceManager.GetString("hinwNichtEntspricht_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwNichtEntspricht_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwNichtEntspricht_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwNichtIO_DE() As String
            Get
                Return ResourceManager.GetString("hinwNichtIO_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwNichtIO_EN() As String
            Get
                Return ResourceManager.GetString("hinwNichtIO_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwNichtIO_FR() As String
            Get
                Return ResourceManager.GetString("hinwNichtIO_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwNichtIO_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwNichtIO_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwPlastGelenkErf_DE() As String
            Get
                Return ResourceManager.GetString("hinwPlastGelenkErf_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwPlastGelenkErf_EN() As String
            Get
                Return ResourceManager.GetString("hinwPlastGelenkErf_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwPlastGelenkErf_FR() As String
            Get
                Return ResourceManager.GetString("hinwPlastGelenkErf_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwPlastGelenkErf_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwPlastGelenkErf_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwPlastGelenkIO_DE() As String
            Get
                Return ResourceManager.GetString("hinwPlastGelenkIO_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwPlastGelenkIO_EN() As String
            Get
                Return ResourceManager.GetString("hinwPlastGelenkIO_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwPlastGelenkIO_FR() As String
            Get
                Return ResourceManager.GetString("hinwPlastGelenkIO_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwPlastGelenkIO_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwPlastGelenkIO_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwPlastGelenkNichtErf_DE() As String
            Get
                Return ResourceManager.GetString("hinwPlastGelenkNichtErf_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwPlastGelenkNichtErf_EN() As String
            Get
                Return ResourceManager.GetString("hinwPlastGelenkNichtErf_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwPlastGelenkNichtErf_FR() As String
            Get
                Return ResourceManager.GetString("hinwPlastGelenkNichtErf_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwPlastGelenkNichtErf_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwPlastGelenkNichtErf_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwPlastGelenkNichtIO_DE() As String
            Get
                Return ResourceManager.GetString("hinwPlastGelenkNichtIO_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwPlastGelenkNichtIO_EN() As String
            Get
                Return ResourceManager.GetString("hinwPlastGelenkNichtIO_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwPlastGelenkNichtIO_FR() As String
            Get
                Return ResourceManager.GetString("hinwPlastGelenkNichtIO_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwPlastGelenkNichtIO_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwPlastGelenkNichtIO_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwQDukt_DE() As String
            Get
                Return ResourceManager.GetString("hinwQDukt_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwQDukt_EN() As String
            Get
                Return ResourceManager.GetString("hinwQDukt_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwQDukt_FR() As String
            Get
                Return ResourceManager.GetString("hinwQDukt_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwQDukt_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwQDukt_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwQElast_DE() As String
            Get
                Return ResourceManager.GetString("hinwQElast_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwQElast_EN() As String
            Get
                Return ResourceManager.GetString("hinwQElast_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwQElast_FR() As String
            Get
                Return ResourceManager.GetString("hinwQElast_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwQElast_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwQElast_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwRBew_DE() As String
            Get
                Return ResourceManager.GetString("hinwRBew_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwRBew_EN() As String
            Get
                Return ResourceManager.GetString("hinwRBew_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwRBew_FR() As String
            Get
                Return ResourceManager.GetString("hinwRBew_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwRBew_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwRBew_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwRBewGross_DE() As String
            Get
                Return ResourceManager.GetString("hinwRBewGross_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwRBewGross_EN() As String
            Get
                Return ResourceManager.GetString("hinwRBewGross_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwRBewGross_FR() As String
            Get
                Return ResourceManager.GetString("hinwRBewGross_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwRBewGross_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwRBewGross_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwRBewKlein_DE() As String
            Get
                Return ResourceManager.GetString("hinwRBewKlein_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwRBewKlein_EN() As String
            Get
                Return ResourceManager.GetString("hinwRBewKlein_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwRBewKlein_FR() As String
            Get
                Return ResourceManager.GetString("hinwRBewKlein_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwRBewKlein_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwRBewKlein_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwRBG_DE() As String
            Get
                Return ResourceManager.GetString("hinwRBG_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwRBG_EN() As String
            Get
                Return ResourceManager.GetString("hinwRBG_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwRBG_FR() As String
            Get
                Return ResourceManager.GetString("hinwRBG_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwRBG_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwRBG_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwRDurchGross_DE() As String
            Get
                Return ResourceManager.GetString("hinwRDurchGross_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwRDurchGross_EN() As String
            Get
                Return ResourceManager.GetString("hinwRDurchGross_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwRDurchGross_FR() As String
            Get
                Return ResourceManager.GetString("hinwRDurchGross_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwRDurchGross_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwRDurchGross_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwReichen_DE() As String
            Get
                Return ResourceManager.GetString("hinwReichen_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwReichen_EN() As String
            Get
                Return ResourceManager.GetString("hinwReichen_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwReichen_FR() As String
            Get
                Return ResourceManager.GetString("hinwReichen_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwReichen_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwReichen_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwReichenNicht_DE() As String
            Get
                Return ResourceManager.GetString("hinwReichenNicht_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwReichenNicht_EN() As String
            Get
                Return ResourceManager.GetString("hinwReichenNicht_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwReichenNicht_FR() As String
            Get
                Return ResourceManager.GetString("hinwReichenNicht_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwReichenNicht_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwReichenNicht_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSBew_DE() As String
            Get
                Return ResourceManager.GetString("hinwSBew_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSBew_EN() As String
            Get
                Return ResourceManager.GetString("hinwSBew_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSBew_FR() As String
            Get
                Return ResourceManager.GetString("hinwSBew_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSBew_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwSBew_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSBewGross_DE() As String
            Get
                Return ResourceManager.GetString("hinwSBewGross_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSBewGross_EN() As String
            Get
                Return ResourceManager.GetString("hinwSBewGross_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSBewGross_FR() As String
            Get
                Return ResourceManager.GetString("hinwSBewGross_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSBewGross_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwSBewGross_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSBewKlein_DE() As String
            Get
                Return ResourceManager.GetString("hinwSBewKlein_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSBewKlein_EN() As String
            Get
                Return ResourceManager.GetString("hinwSBewKlein_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSBewKlein_FR() As String
            Get
                Return ResourceManager.GetString("hinwSBewKlein_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSBewKlein_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwSBewKlein_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSBG_DE() As String
            Get
                Return ResourceManager.GetString("hinwSBG_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSBG_EN() As String
            Get
                Return ResourceManager.GetString("hinwSBG_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSBG_FR() As String
            Get
                Return ResourceManager.GetString("hinwSBG_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSBG_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwSBG_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSchlank_DE() As String
            Get
                Return ResourceManager.GetString("hinwSchlank_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSchlank_EN() As String
            Get
                Return ResourceManager.GetString("hinwSchlank_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSchlank_FR() As String
            Get
                Return ResourceManager.GetString("hinwSchlank_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSchlank_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwSchlank_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSchubbewMeldung_DE() As String
            Get
                Return ResourceManager.GetString("hinwSchubbewMeldung_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSchubbewMeldung_EN() As String
            Get
                Return ResourceManager.GetString("hinwSchubbewMeldung_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSchubbewMeldung_FR() As String
            Get
                Return ResourceManager.GetString("hinwSchubbewMeldung_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSchubbewMeldung_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwSchubbewMeldung_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSDurchGross_DE() As String
            Get
                Return ResourceManager.GetString("hinwSDurchGross_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSDurchGross_EN() As String
            Get
                Return ResourceManager.GetString("hinwSDurchGross_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSDurchGross_FR() As String
            Get
                Return ResourceManager.GetString("hinwSDurchGross_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwSDurchGross_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwSDurchGross_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwStegdicke_DE() As String
            Get
                Return ResourceManager.GetString("hinwStegdicke_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwStegdicke_EN() As String
            Get
                Return ResourceManager.GetString("hinwStegdicke_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwStegdicke_FR() As String
            Get
                Return ResourceManager.GetString("hinwStegdicke_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwStegdicke_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwStegdicke_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwStuckzahlSeite_DE() As String
            Get
                Return ResourceManager.GetString("hinwStuckzahlSeite_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwStuckzahlSeite_EN() As String
            Get
                Return ResourceManager.GetString("hinwStuckzahlSeite_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwStuckzahlSeite_FR() As String
            Get
                Return ResourceManager.GetString("hinwStuckzahlSeite_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwStuckzahlSeite_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwStuckzahlSeite_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTabElas_DE() As String
            Get
                Return ResourceManager.GetString("hinwTabElas_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTabElas_EN() As String
            Get
                Return ResourceManager.GetString("hinwTabElas_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTabElas_FR() As String
            Get
                Return ResourceManager.GetString("hinwTabElas_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTabElas_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwTabElas_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTBew_DE() As String
            Get
                Return ResourceManager.GetString("hinwTBew_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTBew_EN() As String
            Get
                Return ResourceManager.GetString("hinwTBew_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTBew_FR() As String
            Get
                Return ResourceManager.GetString("hinwTBew_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTBew_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwTBew_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTBewGross_DE() As String
            Get
                Return ResourceManager.GetString("hinwTBewGross_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTBewGross_EN() As String
            Get
                Return ResourceManager.GetString("hinwTBewGross_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTBewGross_FR() As String
            Get
                Return ResourceManager.GetString("hinwTBewGross_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTBewGross_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwTBewGross_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTBewGrossS_DE() As String
            Get
                Return ResourceManager.GetString("hinwTBewGrossS_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTBewGrossS_EN() As String
            Get
                Return ResourceManager.GetString("hinwTBewGrossS_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTBewGrossS_FR() As String
            Get
                Return ResourceManager.GetString("hinwTBewGrossS_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTBewGrossS_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwTBewGrossS_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTBewKlein_DE() As String
            Get
                Return ResourceManager.GetString("hinwTBewKlein_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTBewKlein_EN() As String
            Get
                Return ResourceManager.GetString("hinwTBewKlein_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTBewKlein_FR() As String
            Get
                Return ResourceManager.GetString("hinwTBewKlein_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTBewKlein_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwTBewKlein_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTBewKleinS_DE() As String
            Get
                Return ResourceManager.GetString("hinwTBewKleinS_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTBewKleinS_EN() As String
            Get
                Return ResourceManager.GetString("hinwTBewKleinS_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTBewKleinS_FR() As String
            Get
                Return ResourceManager.GetString("hinwTBewKleinS_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTBewKleinS_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwTBewKleinS_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTeilRand_DE() As String
            Get
                Return ResourceManager.GetString("hinwTeilRand_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTeilRand_EN() As String
            Get
                Return ResourceManager.GetString("hinwTeilRand_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTeilRand_FR() As String
            Get
                Return ResourceManager.GetString("hinwTeilRand_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTeilRand_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwTeilRand_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTeilSteg_DE() As String
            Get
                Return ResourceManager.GetString("hinwTeilSteg_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTeilSteg_EN() As String
            Get
                Return ResourceManager.GetString("hinwTeilSteg_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTeilSteg_FR() As String
            Get
                Return ResourceManager.GetString("hinwTeilSteg_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTeilSteg_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwTeilSteg_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTeilung_DE() As String
            Get
                Return ResourceManager.GetString("hinwTeilung_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTeilung_EN() As String
            Get
                Return ResourceManager.GetString("hinwTeilung_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTeilung_FR() As String
            Get
                Return ResourceManager.GetString("hinwTeilung_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTeilung_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwTeilung_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTeilung2_DE() As String
            Get
                Return ResourceManager.GetString("hinwTeilung2_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTeilung2_EN() As String
            Get
                Return ResourceManager.GetString("hinwTeilung2_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTeilung2_FR() As String
            Get
                Return ResourceManager.GetString("hinwTeilung2_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwTeilung2_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwTeilung2_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwUberf_DE() As String
            Get
                Return ResourceManager.GetString("hinwUberf_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwUberf_EN() As String
            Get
                Return ResourceManager.GetString("hinwUberf_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwUberf_FR() As String
            Get
                Return ResourceManager.GetString("hinwUberf_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwUberf_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwUberf_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwVrdsc_DE() As String
            Get
                Return ResourceManager.GetString("hinwVrdsc_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwVrdsc_EN() As String
            Get
                Return ResourceManager.GetString("hinwVrdsc_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwVrdsc_FR() As String
            Get
                Return ResourceManager.GetString("hinwVrdsc_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwVrdsc_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwVrdsc_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwWandstarke_DE() As String
            Get
                Return ResourceManager.GetString("hinwWandstarke_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwWandstarke_EN() As String
            Get
                Return ResourceManager.GetString("hinwWandstarke_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwWandstarke_FR() As String
            Get
                Return ResourceManager.GetString("hinwWandstarke_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwWandstarke_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwWandstarke_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwWWd_DE() As String
            Get
                Return ResourceManager.GetString("hinwWWd_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwWWd_EN() As String
            Get
                Return ResourceManager.GetString("hinwWWd_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwWWd_FR() As String
            Get
                Return ResourceManager.GetString("hinwWWd_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwWWd_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwWWd_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwWWd2_DE() As String
            Get
                Return ResourceManager.GetString("hinwWWd2_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwWWd2_EN() As String
            Get
                Return ResourceManager.GetString("hinwWWd2_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwWWd2_FR() As String
            Get
                Return ResourceManager.GetString("hinwWWd2_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property hinwWWd2_PTBR() As String
            Get
                Return ResourceManager.GetString("hinwWWd2_PTBR", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property EVDELIX() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EVDELIX", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Public ReadOnly Property EVDELIX1() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("EVDELIX1", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property kopf() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kopf", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property meldGrenzwert_DE() As String
            Get
                Return ResourceManager.GetString("meldGrenzwert_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property meldGrenzwert_EN() As String
            Get
                Return ResourceManager.GetString("meldGrenzwert_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property meldGrenzwert_EN1() As String
            Get
                Return ResourceManager.GetString("meldGrenzwert_EN1", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property meldGrenzwert_FR() As String
            Get
                Return ResourceManager.GetString("meldGrenzwert_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property meldGrenzwert_PTBR() As String
            Get
                Return ResourceManager.GetString("meldGrenzwert_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property meldKeineLastkomb_DE() As String
            Get
                Return ResourceManager.GetString("meldKeineLastkomb_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property meldKeineLastkomb_EN() As String
            Get
                Return ResourceManager.GetString("meldKeineLastkomb_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property meldKeineLastkomb_FR() As String
            Get
                Return ResourceManager.GetString("meldKeineLastkomb_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property meldKeineLastkomb_PTBR() As String
            Get
                Return ResourceManager.GetString("meldKeineLastkomb_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property meldKeinGrenzwert_DE() As String
            Get
                Return ResourceManager.GetString("meldKeinGrenzwert_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property meldKeinGrenzwert_EN() As String
            Get
                Return ResourceManager.GetString("meldKeinGrenzwert_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property meldKeinGrenzwert_FR() As String
            Get
                Return ResourceManager.GetString("meldKeinGrenzwert_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property meldKeinGrenzwert_PTBR() As String
            Get
                Return ResourceManager.GetString("meldKeinGrenzwert_PTBR", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property not_check() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("not_check", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Randelementbewehrung() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Randelementbewehrung", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property ReleaseNotes() As String
            Get
                Return ResourceManager.GetString("ReleaseNotes", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property ttNormalkraft_DE() As String
            Get
                Return ResourceManager.GetString("ttNormalkraft_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property ttNormalkraft_EN() As String
            Get
                Return ResourceManager.GetString("ttNormalkraft_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property ttNormalkraft_EN1() As String
            Get
                Return ResourceManager.GetString("ttNormalkraft_EN1", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property ttNormalkraft_FR() As String
            Get
                Return ResourceManager.GetString("ttNormalkraft_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property ttNormalkraft_PTBR() As String
            Get
                Return ResourceManager.GetString("ttNormalkraft_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtAnzGes_DE() As String
            Get
                Return ResourceManager.GetString("txtAnzGes_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtAnzGes_EN() As String
            Get
                Return ResourceManager.GetString("txtAnzGes_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtAnzGes_FR() As String
            Get
                Return ResourceManager.GetString("txtAnzGes_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtAnzGes_PTBR() As String
            Get
                Return ResourceManager.GetString("txtAnzGes_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtAutoLastkomb_DE() As String
            Get
                Return ResourceManager.GetString("txtAutoLastkomb_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtAutoLastkomb_EN() As String
            Get
                Return ResourceManager.GetString("txtAutoLastkomb_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtAutoLastkomb_FR() As String
            Get
                Return ResourceManager.GetString("txtAutoLastkomb_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtAutoLastkomb_PTBR() As String
            Get
                Return ResourceManager.GetString("txtAutoLastkomb_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBemWand_DE() As String
            Get
                Return ResourceManager.GetString("txtBemWand_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBemWand_EN() As String
            Get
                Return ResourceManager.GetString("txtBemWand_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBemWand_FR() As String
            Get
                Return ResourceManager.GetString("txtBemWand_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBemWand_PTBR() As String
            Get
                Return ResourceManager.GetString("txtBemWand_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBerechOhneAxis_DE() As String
            Get
                Return ResourceManager.GetString("txtBerechOhneAxis_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBerechOhneAxis_EN() As String
            Get
                Return ResourceManager.GetString("txtBerechOhneAxis_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBerechOhneAxis_FR() As String
            Get
                Return ResourceManager.GetString("txtBerechOhneAxis_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBerechOhneAxis_PTBR() As String
            Get
                Return ResourceManager.GetString("txtBerechOhneAxis_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBereich_DE() As String
            Get
                Return ResourceManager.GetString("txtBereich_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBereich_EN() As String
            Get
                Return ResourceManager.GetString("txtBereich_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBereich_FR() As String
            Get
                Return ResourceManager.GetString("txtBereich_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBereich_PTBR() As String
            Get
                Return ResourceManager.GetString("txtBereich_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBereichLos_DE() As String
            Get
                Return ResourceManager.GetString("txtBereichLos_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBereichLos_EN() As String
            Get
                Return ResourceManager.GetString("txtBereichLos_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBereichLos_FR() As String
            Get
                Return ResourceManager.GetString("txtBereichLos_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBereichLos_PTBR() As String
            Get
                Return ResourceManager.GetString("txtBereichLos_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBereichMeldung_DE() As String
            Get
                Return ResourceManager.GetString("txtBereichMeldung_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBereichMeldung_EN() As String
            Get
                Return ResourceManager.GetString("txtBereichMeldung_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBereichMeldung_FR() As String
            Get
                Return ResourceManager.GetString("txtBereichMeldung_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBereichMeldung_PTBR() As String
            Get
                Return ResourceManager.GetString("txtBereichMeldung_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBerELA_DE() As String
            Get
                Return ResourceManager.GetString("txtBerELA_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBerELA_EN() As String
            Get
                Return ResourceManager.GetString("txtBerELA_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBerELA_FR() As String
            Get
                Return ResourceManager.GetString("txtBerELA_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBerELA_PTBR() As String
            Get
                Return ResourceManager.GetString("txtBerELA_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBerichtMeldung1_DE() As String
            Get
                Return ResourceManager.GetString("txtBerichtMeldung1_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBerichtMeldung1_EN() As String
            Get
                Return ResourceManager.GetString("txtBerichtMeldung1_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBerichtMeldung1_FR() As String
            Get
                Return ResourceManager.GetString("txtBerichtMeldung1_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBerichtMeldung1_PTBR() As String
            Get
                Return ResourceManager.GetString("txtBerichtMeldung1_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBerichtMeldung2_DE() As String
            Get
                Return ResourceManager.GetString("txtBerichtMeldung2_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBerichtMeldung2_EN() As String
            Get
                Return ResourceManager.GetString("txtBerichtMeldung2_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBerichtMeldung2_FR() As String
            Get
                Return ResourceManager.GetString("txtBerichtMeldung2_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBerichtMeldung2_PTBR() As String
            Get
                Return ResourceManager.GetString("txtBerichtMeldung2_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBerEVDELIX_DE() As String
            Get
                Return ResourceManager.GetString("txtBerEVDELIX_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBerEVDELIX_EN() As String
            Get
                Return ResourceManager.GetString("txtBerEVDELIX_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBerEVDELIX_FR() As String
            Get
                Return ResourceManager.GetString("txtBerEVDELIX_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBerEVDELIX_PTBR() As String
            Get
                Return ResourceManager.GetString("txtBerEVDELIX_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBewDukt_DE() As String
            Get
                Return ResourceManager.GetString("txtBewDukt_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBewDukt_EN() As String
            Get
                Return ResourceManager.GetString("txtBewDukt_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBewDukt_FR() As String
            Get
                Return ResourceManager.GetString("txtBewDukt_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBewDukt_PTBR() As String
            Get
                Return ResourceManager.GetString("txtBewDukt_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBewGehalt_DE() As String
            Get
                Return ResourceManager.GetString("txtBewGehalt_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBewGehalt_EN() As String
            Get
                Return ResourceManager.GetString("txtBewGehalt_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBewGehalt_FR() As String
            Get
                Return ResourceManager.GetString("txtBewGehalt_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBewGehalt_PTBR() As String
            Get
                Return ResourceManager.GetString("txtBewGehalt_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBRand_DE() As String
            Get
                Return ResourceManager.GetString("txtBRand_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBRand_EN() As String
            Get
                Return ResourceManager.GetString("txtBRand_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBRand_FR() As String
            Get
                Return ResourceManager.GetString("txtBRand_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBRand_PTBR() As String
            Get
                Return ResourceManager.GetString("txtBRand_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBSteg_DE() As String
            Get
                Return ResourceManager.GetString("txtBSteg_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBSteg_EN() As String
            Get
                Return ResourceManager.GetString("txtBSteg_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBSteg_FR() As String
            Get
                Return ResourceManager.GetString("txtBSteg_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBSteg_PTBR() As String
            Get
                Return ResourceManager.GetString("txtBSteg_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBugel_DE() As String
            Get
                Return ResourceManager.GetString("txtBugel_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBugel_EN() As String
            Get
                Return ResourceManager.GetString("txtBugel_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBugel_FR() As String
            Get
                Return ResourceManager.GetString("txtBugel_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtBugel_PTBR() As String
            Get
                Return ResourceManager.GetString("txtBugel_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtDefWand_DE() As String
            Get
                Return ResourceManager.GetString("txtDefWand_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtDefWand_EN() As String
            Get
                Return ResourceManager.GetString("txtDefWand_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtDefWand_FR() As String
            Get
                Return ResourceManager.GetString("txtDefWand_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtDefWand_PTBR() As String
            Get
                Return ResourceManager.GetString("txtDefWand_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtDiagramm_DE() As String
            Get
                Return ResourceManager.GetString("txtDiagramm_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtDiagramm_EN() As String
            Get
                Return ResourceManager.GetString("txtDiagramm_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtDiagramm_FR() As String
            Get
                Return ResourceManager.GetString("txtDiagramm_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtDiagramm_PTBR() As String
            Get
                Return ResourceManager.GetString("txtDiagramm_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtDruckzone_DE() As String
            Get
                Return ResourceManager.GetString("txtDruckzone_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtDruckzone_EN() As String
            Get
                Return ResourceManager.GetString("txtDruckzone_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtDruckzone_FR() As String
            Get
                Return ResourceManager.GetString("txtDruckzone_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtDruckzone_PTBR() As String
            Get
                Return ResourceManager.GetString("txtDruckzone_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtEG_DE() As String
            Get
                Return ResourceManager.GetString("txtEG_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtEG_EN() As String
            Get
                Return ResourceManager.GetString("txtEG_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtEG_FR() As String
            Get
                Return ResourceManager.GetString("txtEG_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtEG_PTBR() As String
            Get
                Return ResourceManager.GetString("txtEG_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtEinspWandLos_DE() As String
            Get
                Return ResourceManager.GetString("txtEinspWandLos_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtEinspWandLos_EN() As String
            Get
                Return ResourceManager.GetString("txtEinspWandLos_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtEinspWandLos_FR() As String
            Get
                Return ResourceManager.GetString("txtEinspWandLos_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtEinspWandLos_PTBR() As String
            Get
                Return ResourceManager.GetString("txtEinspWandLos_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtELABem_DE() As String
            Get
                Return ResourceManager.GetString("txtELABem_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtELABem_EN() As String
            Get
                Return ResourceManager.GetString("txtELABem_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtELABem_FR() As String
            Get
                Return ResourceManager.GetString("txtELABem_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtELABem_PTBR() As String
            Get
                Return ResourceManager.GetString("txtELABem_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtErfullt_DE() As String
            Get
                Return ResourceManager.GetString("txtErfullt_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtErfullt_EN() As String
            Get
                Return ResourceManager.GetString("txtErfullt_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtErfullt_FR() As String
            Get
                Return ResourceManager.GetString("txtErfullt_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtErfullt_PTBR() As String
            Get
                Return ResourceManager.GetString("txtErfullt_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtFehlerKey_DE() As String
            Get
                Return ResourceManager.GetString("txtFehlerKey_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtFehlerKey_EN() As String
            Get
                Return ResourceManager.GetString("txtFehlerKey_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtFehlerKey_FR() As String
            Get
                Return ResourceManager.GetString("txtFehlerKey_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtFehlerKey_PTBR() As String
            Get
                Return ResourceManager.GetString("txtFehlerKey_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtFehlerSchritt_DE() As String
            Get
                Return ResourceManager.GetString("txtFehlerSchritt_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtFehlerSchritt_EN() As String
            Get
                Return ResourceManager.GetString("txtFehlerSchritt_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtFehlerSchritt_FR() As String
            Get
                Return ResourceManager.GetString("txtFehlerSchritt_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtFehlerSchritt_PTBR() As String
            Get
                Return ResourceManager.GetString("txtFehlerSchritt_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtFigur_DE() As String
            Get
                Return ResourceManager.GetString("txtFigur_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtFigur_EN() As String
            Get
                Return ResourceManager.GetString("txtFigur_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtFigur_FR() As String
            Get
                Return ResourceManager.GetString("txtFigur_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtFigur_PTBR() As String
            Get
                Return ResourceManager.GetString("txtFigur_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtFundationLeer_DE() As String
            Get
                Return ResourceManager.GetString("txtFundationLeer_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtFundationLeer_EN() As String
            Get
                Return ResourceManager.GetString("txtFundationLeer_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtFundationLeer_FR() As String
            Get
                Return ResourceManager.GetString("txtFundationLeer_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtFundationLeer_PTBR() As String
            Get
                Return ResourceManager.GetString("txtFundationLeer_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtGelenkeX_DE() As String
            Get
                Return ResourceManager.GetString("txtGelenkeX_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtGelenkeX_EN() As String
            Get
                Return ResourceManager.GetString("txtGelenkeX_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtGelenkeX_FR() As String
            Get
                Return ResourceManager.GetString("txtGelenkeX_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtGelenkeX_PTBR() As String
            Get
                Return ResourceManager.GetString("txtGelenkeX_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtGeschoss_DE() As String
            Get
                Return ResourceManager.GetString("txtGeschoss_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtGeschoss_DE1() As String
            Get
                Return ResourceManager.GetString("txtGeschoss_DE1", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtGeschoss_EN() As String
            Get
                Return ResourceManager.GetString("txtGeschoss_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtGeschoss_FR() As String
            Get
                Return ResourceManager.GetString("txtGeschoss_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtGeschoss_FR1() As String
            Get
                Return ResourceManager.GetString("txtGeschoss_FR1", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtGeschoss_PTBR() As String
            Get
                Return ResourceManager.GetString("txtGeschoss_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtGeschossErk_DE() As String
            Get
                Return ResourceManager.GetString("txtGeschossErk_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtGeschossErk_EN() As String
            Get
                Return ResourceManager.GetString("txtGeschossErk_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtGeschossErk_FR() As String
            Get
                Return ResourceManager.GetString("txtGeschossErk_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtGeschossErk_PTBR() As String
            Get
                Return ResourceManager.GetString("txtGeschossErk_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtGrenzwert_DE() As String
            Get
                Return ResourceManager.GetString("txtGrenzwert_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtGrenzwert_EN() As String
            Get
                Return ResourceManager.GetString("txtGrenzwert_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtGrenzwert_FR() As String
            Get
                Return ResourceManager.GetString("txtGrenzwert_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtGrenzwert_PTBR() As String
            Get
                Return ResourceManager.GetString("txtGrenzwert_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtHandbuch_DE() As String
            Get
                Return ResourceManager.GetString("txtHandbuch_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtHandbuch_EN() As String
            Get
                Return ResourceManager.GetString("txtHandbuch_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtHandbuch_FR() As String
            Get
                Return ResourceManager.GetString("txtHandbuch_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtHandbuch_PTBR() As String
            Get
                Return ResourceManager.GetString("txtHandbuch_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtInElastischenBereich_DE() As String
            Get
                Return ResourceManager.GetString("txtInElastischenBereich_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtInElastischenBereich_EN() As String
            Get
                Return ResourceManager.GetString("txtInElastischenBereich_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtInElastischenBereich_FR() As String
            Get
                Return ResourceManager.GetString("txtInElastischenBereich_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtInElastischenBereich_PTBR() As String
            Get
                Return ResourceManager.GetString("txtInElastischenBereich_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKAPanw_DE() As String
            Get
                Return ResourceManager.GetString("txtKAPanw_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKAPanw_EN() As String
            Get
                Return ResourceManager.GetString("txtKAPanw_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKAPanw_FR() As String
            Get
                Return ResourceManager.GetString("txtKAPanw_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKAPanw_PTBR() As String
            Get
                Return ResourceManager.GetString("txtKAPanw_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKeineLast_DE() As String
            Get
                Return ResourceManager.GetString("txtKeineLast_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKeineLast_EN() As String
            Get
                Return ResourceManager.GetString("txtKeineLast_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKeineLast_FR() As String
            Get
                Return ResourceManager.GetString("txtKeineLast_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKeineLast_PTBR() As String
            Get
                Return ResourceManager.GetString("txtKeineLast_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKeineWand_DE() As String
            Get
                Return ResourceManager.GetString("txtKeineWand_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKeineWand_EN() As String
            Get
                Return ResourceManager.GetString("txtKeineWand_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKeineWand_FR() As String
            Get
                Return ResourceManager.GetString("txtKeineWand_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKeineWand_PTBR() As String
            Get
                Return ResourceManager.GetString("txtKeineWand_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKeinGesch_DE() As String
            Get
                Return ResourceManager.GetString("txtKeinGesch_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKeinGesch_EN() As String
            Get
                Return ResourceManager.GetString("txtKeinGesch_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKeinGesch_FR() As String
            Get
                Return ResourceManager.GetString("txtKeinGesch_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKeinGesch_PTBR() As String
            Get
                Return ResourceManager.GetString("txtKeinGesch_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKeinGeschossEH_DE() As String
            Get
                Return ResourceManager.GetString("txtKeinGeschossEH_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKeinGeschossEH_EN() As String
            Get
                Return ResourceManager.GetString("txtKeinGeschossEH_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKeinGeschossEH_FR() As String
            Get
                Return ResourceManager.GetString("txtKeinGeschossEH_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKeinGeschossEH_PTBR() As String
            Get
                Return ResourceManager.GetString("txtKeinGeschossEH_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKnoten_DE() As String
            Get
                Return ResourceManager.GetString("txtKnoten_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKnoten_EN() As String
            Get
                Return ResourceManager.GetString("txtKnoten_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKnoten_FR() As String
            Get
                Return ResourceManager.GetString("txtKnoten_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKnoten_PTBR() As String
            Get
                Return ResourceManager.GetString("txtKnoten_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKnotenEinsp_DE() As String
            Get
                Return ResourceManager.GetString("txtKnotenEinsp_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKnotenEinsp_EN() As String
            Get
                Return ResourceManager.GetString("txtKnotenEinsp_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKnotenEinsp_FR() As String
            Get
                Return ResourceManager.GetString("txtKnotenEinsp_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtKnotenEinsp_PTBR() As String
            Get
                Return ResourceManager.GetString("txtKnotenEinsp_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtLastfall_DE() As String
            Get
                Return ResourceManager.GetString("txtLastfall_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtLastfall_EN() As String
            Get
                Return ResourceManager.GetString("txtLastfall_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtLastfall_FR() As String
            Get
                Return ResourceManager.GetString("txtLastfall_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtLastfall_PTBR() As String
            Get
                Return ResourceManager.GetString("txtLastfall_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtLastkomb_DE() As String
            Get
                Return ResourceManager.GetString("txtLastkomb_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtLastkomb_EN() As String
            Get
                Return ResourceManager.GetString("txtLastkomb_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtLastkomb_FR() As String
            Get
                Return ResourceManager.GetString("txtLastkomb_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtLastkomb_PTBR() As String
            Get
                Return ResourceManager.GetString("txtLastkomb_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtListeWand_DE() As String
            Get
                Return ResourceManager.GetString("txtListeWand_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtListeWand_EN() As String
            Get
                Return ResourceManager.GetString("txtListeWand_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtListeWand_FR() As String
            Get
                Return ResourceManager.GetString("txtListeWand_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtListeWand_PTBR() As String
            Get
                Return ResourceManager.GetString("txtListeWand_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtMassg_DE() As String
            Get
                Return ResourceManager.GetString("txtMassg_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtMassg_EN() As String
            Get
                Return ResourceManager.GetString("txtMassg_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtMassg_FR() As String
            Get
                Return ResourceManager.GetString("txtMassg_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtMassg_PTBR() As String
            Get
                Return ResourceManager.GetString("txtMassg_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtMeldungHandbuch_DE() As String
            Get
                Return ResourceManager.GetString("txtMeldungHandbuch_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtMeldungHandbuch_EN() As String
            Get
                Return ResourceManager.GetString("txtMeldungHandbuch_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtMeldungHandbuch_FR() As String
            Get
                Return ResourceManager.GetString("txtMeldungHandbuch_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtMeldungHandbuch_PTBR() As String
            Get
                Return ResourceManager.GetString("txtMeldungHandbuch_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtNichtErfullt_DE() As String
            Get
                Return ResourceManager.GetString("txtNichtErfullt_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtNichtErfullt_EN() As String
            Get
                Return ResourceManager.GetString("txtNichtErfullt_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtNichtErfullt_FR() As String
            Get
                Return ResourceManager.GetString("txtNichtErfullt_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtNichtErfullt_PTBR() As String
            Get
                Return ResourceManager.GetString("txtNichtErfullt_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtNurEinen_DE() As String
            Get
                Return ResourceManager.GetString("txtNurEinen_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtNurEinen_EN() As String
            Get
                Return ResourceManager.GetString("txtNurEinen_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtNurEinen_FR() As String
            Get
                Return ResourceManager.GetString("txtNurEinen_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtNurEinen_PTBR() As String
            Get
                Return ResourceManager.GetString("txtNurEinen_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtoben_DE() As String
            Get
                Return ResourceManager.GetString("txtoben_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtoben_EN() As String
            Get
                Return ResourceManager.GetString("txtoben_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtoben_FR() As String
            Get
                Return ResourceManager.GetString("txtoben_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtoben_PTBR() As String
            Get
                Return ResourceManager.GetString("txtoben_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtOG_DE() As String
            Get
                Return ResourceManager.GetString("txtOG_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtOG_EN() As String
            Get
                Return ResourceManager.GetString("txtOG_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtOG_FR() As String
            Get
                Return ResourceManager.GetString("txtOG_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtOG_PTBR() As String
            Get
                Return ResourceManager.GetString("txtOG_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtParam_DE() As String
            Get
                Return ResourceManager.GetString("txtParam_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtParam_EN() As String
            Get
                Return ResourceManager.GetString("txtParam_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtParam_FR() As String
            Get
                Return ResourceManager.GetString("txtParam_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtParam_PTBR() As String
            Get
                Return ResourceManager.GetString("txtParam_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchlankheit_DE() As String
            Get
                Return ResourceManager.GetString("txtSchlankheit_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchlankheit_EN() As String
            Get
                Return ResourceManager.GetString("txtSchlankheit_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchlankheit_FR() As String
            Get
                Return ResourceManager.GetString("txtSchlankheit_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchlankheit_PTBR() As String
            Get
                Return ResourceManager.GetString("txtSchlankheit_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt1_DE() As String
            Get
                Return ResourceManager.GetString("txtSchritt1_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt1_EN() As String
            Get
                Return ResourceManager.GetString("txtSchritt1_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt1_FR() As String
            Get
                Return ResourceManager.GetString("txtSchritt1_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt1_PTBR() As String
            Get
                Return ResourceManager.GetString("txtSchritt1_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt101_DE() As String
            Get
                Return ResourceManager.GetString("txtSchritt101_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt101_EN() As String
            Get
                Return ResourceManager.GetString("txtSchritt101_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt101_FR() As String
            Get
                Return ResourceManager.GetString("txtSchritt101_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt101_PTBR() As String
            Get
                Return ResourceManager.GetString("txtSchritt101_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt102_DE() As String
            Get
                Return ResourceManager.GetString("txtSchritt102_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt102_EN() As String
            Get
                Return ResourceManager.GetString("txtSchritt102_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt102_FR() As String
            Get
                Return ResourceManager.GetString("txtSchritt102_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt102_PTBR() As String
            Get
                Return ResourceManager.GetString("txtSchritt102_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt103_DE() As String
            Get
                Return ResourceManager.GetString("txtSchritt103_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt103_EN() As String
            Get
                Return ResourceManager.GetString("txtSchritt103_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt103_FR() As String
            Get
                Return ResourceManager.GetString("txtSchritt103_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt103_PTBR() As String
            Get
                Return ResourceManager.GetString("txtSchritt103_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt2_DE() As String
            Get
                Return ResourceManager.GetString("txtSchritt2_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt2_EN() As String
            Get
                Return ResourceManager.GetString("txtSchritt2_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt2_FR() As String
            Get
                Return ResourceManager.GetString("txtSchritt2_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt2_PTBR() As String
            Get
                Return ResourceManager.GetString("txtSchritt2_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt3_DE() As String
            Get
                Return ResourceManager.GetString("txtSchritt3_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt3_EN() As String
            Get
                Return ResourceManager.GetString("txtSchritt3_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt3_FR() As String
            Get
                Return ResourceManager.GetString("txtSchritt3_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt3_PTBR() As String
            Get
                Return ResourceManager.GetString("txtSchritt3_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt4_DE() As String
            Get
                Return ResourceManager.GetString("txtSchritt4_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt4_EN() As String
            Get
                Return ResourceManager.GetString("txtSchritt4_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt4_FR() As String
            Get
                Return ResourceManager.GetString("txtSchritt4_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt4_PTBR() As String
            Get
                Return ResourceManager.GetString("txtSchritt4_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt5_DE() As String
            Get
                Return ResourceManager.GetString("txtSchritt5_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt5_EN() As String
            Get
                Return ResourceManager.GetString("txtSchritt5_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt5_FR() As String
            Get
                Return ResourceManager.GetString("txtSchritt5_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt5_PTBR() As String
            Get
                Return ResourceManager.GetString("txtSchritt5_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt6_DE() As String
            Get
                Return ResourceManager.GetString("txtSchritt6_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt6_EN() As String
            Get
                Return ResourceManager.GetString("txtSchritt6_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt6_FR() As String
            Get
                Return ResourceManager.GetString("txtSchritt6_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt6_PTBR() As String
            Get
                Return ResourceManager.GetString("txtSchritt6_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt7_DE() As String
            Get
                Return ResourceManager.GetString("txtSchritt7_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt7_EN() As String
            Get
                Return ResourceManager.GetString("txtSchritt7_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt7_FR() As String
            Get
                Return ResourceManager.GetString("txtSchritt7_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt7_PTBR() As String
            Get
                Return ResourceManager.GetString("txtSchritt7_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt8_DE() As String
            Get
                Return ResourceManager.GetString("txtSchritt8_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt8_EN() As String
            Get
                Return ResourceManager.GetString("txtSchritt8_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt8_FR() As String
            Get
                Return ResourceManager.GetString("txtSchritt8_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt8_PTBR() As String
            Get
                Return ResourceManager.GetString("txtSchritt8_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt9_DE() As String
            Get
                Return ResourceManager.GetString("txtSchritt9_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt9_EN() As String
            Get
                Return ResourceManager.GetString("txtSchritt9_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt9_FR() As String
            Get
                Return ResourceManager.GetString("txtSchritt9_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSchritt9_PTBR() As String
            Get
                Return ResourceManager.GetString("txtSchritt9_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSoftEnt_DE() As String
            Get
                Return ResourceManager.GetString("txtSoftEnt_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSoftEnt_EN() As String
            Get
                Return ResourceManager.GetString("txtSoftEnt_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSoftEnt_FR() As String
            Get
                Return ResourceManager.GetString("txtSoftEnt_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSoftEnt_PTBR() As String
            Get
                Return ResourceManager.GetString("txtSoftEnt_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSteifigkeit_DE() As String
            Get
                Return ResourceManager.GetString("txtSteifigkeit_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSteifigkeit_EN() As String
            Get
                Return ResourceManager.GetString("txtSteifigkeit_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSteifigkeit_FR() As String
            Get
                Return ResourceManager.GetString("txtSteifigkeit_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtSteifigkeit_PTBR() As String
            Get
                Return ResourceManager.GetString("txtSteifigkeit_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtStuckzahl_DE() As String
            Get
                Return ResourceManager.GetString("txtStuckzahl_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtStuckzahl_EN() As String
            Get
                Return ResourceManager.GetString("txtStuckzahl_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtStuckzahl_FR() As String
            Get
                Return ResourceManager.GetString("txtStuckzahl_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtStuckzahl_PTBR() As String
            Get
                Return ResourceManager.GetString("txtStuckzahl_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtTechUnt_DE() As String
            Get
                Return ResourceManager.GetString("txtTechUnt_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtTechUnt_EN() As String
            Get
                Return ResourceManager.GetString("txtTechUnt_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtTechUnt_FR() As String
            Get
                Return ResourceManager.GetString("txtTechUnt_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtTechUnt_PTBR() As String
            Get
                Return ResourceManager.GetString("txtTechUnt_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtTeilung_DE() As String
            Get
                Return ResourceManager.GetString("txtTeilung_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtTeilung_EN() As String
            Get
                Return ResourceManager.GetString("txtTeilung_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtTeilung_FR() As String
            Get
                Return ResourceManager.GetString("txtTeilung_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtTeilung_PTBR() As String
            Get
                Return ResourceManager.GetString("txtTeilung_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtTFehlerSchliessen_DE() As String
            Get
                Return ResourceManager.GetString("txtTFehlerSchliessen_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtTFehlerSchliessen_EN() As String
            Get
                Return ResourceManager.GetString("txtTFehlerSchliessen_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtTFehlerSchliessen_FR() As String
            Get
                Return ResourceManager.GetString("txtTFehlerSchliessen_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtTFehlerSchliessen_PTBR() As String
            Get
                Return ResourceManager.GetString("txtTFehlerSchliessen_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtTitel_DE() As String
            Get
                Return ResourceManager.GetString("txtTitel_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtTitel_EN() As String
            Get
                Return ResourceManager.GetString("txtTitel_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtTitel_FR() As String
            Get
                Return ResourceManager.GetString("txtTitel_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtTitel_PTBR() As String
            Get
                Return ResourceManager.GetString("txtTitel_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtTotBew_DE() As String
            Get
                Return ResourceManager.GetString("txtTotBew_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtTotBew_EN() As String
            Get
                Return ResourceManager.GetString("txtTotBew_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtTotBew_FR() As String
            Get
                Return ResourceManager.GetString("txtTotBew_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtTotBew_PTBR() As String
            Get
                Return ResourceManager.GetString("txtTotBew_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtUG_DE() As String
            Get
                Return ResourceManager.GetString("txtUG_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtUG_EN() As String
            Get
                Return ResourceManager.GetString("txtUG_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtUG_FR() As String
            Get
                Return ResourceManager.GetString("txtUG_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtUG_PTBR() As String
            Get
                Return ResourceManager.GetString("txtUG_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtunten_DE() As String
            Get
                Return ResourceManager.GetString("txtunten_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtunten_EN() As String
            Get
                Return ResourceManager.GetString("txtunten_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtunten_FR() As String
            Get
                Return ResourceManager.GetString("txtunten_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtunten_PTBR() As String
            Get
                Return ResourceManager.GetString("txtunten_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtUntenEinsp_DE() As String
            Get
                Return ResourceManager.GetString("txtUntenEinsp_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtUntenEinsp_EN() As String
            Get
                Return ResourceManager.GetString("txtUntenEinsp_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtUntenEinsp_FR() As String
            Get
                Return ResourceManager.GetString("txtUntenEinsp_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtUntenEinsp_PTBR() As String
            Get
                Return ResourceManager.GetString("txtUntenEinsp_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtVerschieben_DE() As String
            Get
                Return ResourceManager.GetString("txtVerschieben_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtVerschieben_EN() As String
            Get
                Return ResourceManager.GetString("txtVerschieben_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtVerschieben_FR() As String
            Get
                Return ResourceManager.GetString("txtVerschieben_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtVerschieben_PTBR() As String
            Get
                Return ResourceManager.GetString("txtVerschieben_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtWand_DE() As String
            Get
                Return ResourceManager.GetString("txtWand_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtWand_EN() As String
            Get
                Return ResourceManager.GetString("txtWand_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtWand_FR() As String
            Get
                Return ResourceManager.GetString("txtWand_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtWand_PTBR() As String
            Get
                Return ResourceManager.GetString("txtWand_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtWandEinsp_DE() As String
            Get
                Return ResourceManager.GetString("txtWandEinsp_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtWandEinsp_EN() As String
            Get
                Return ResourceManager.GetString("txtWandEinsp_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtWandEinsp_FR() As String
            Get
                Return ResourceManager.GetString("txtWandEinsp_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtWandEinsp_PTBR() As String
            Get
                Return ResourceManager.GetString("txtWandEinsp_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtWandMeldung_DE() As String
            Get
                Return ResourceManager.GetString("txtWandMeldung_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtWandMeldung_EN() As String
            Get
                Return ResourceManager.GetString("txtWandMeldung_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtWandMeldung_FR() As String
            Get
                Return ResourceManager.GetString("txtWandMeldung_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtWandMeldung_PTBR() As String
            Get
                Return ResourceManager.GetString("txtWandMeldung_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtWSInnen_DE() As String
            Get
                Return ResourceManager.GetString("txtWSInnen_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtWSInnen_EN() As String
            Get
                Return ResourceManager.GetString("txtWSInnen_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtWSInnen_FR() As String
            Get
                Return ResourceManager.GetString("txtWSInnen_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtWSInnen_PTBR() As String
            Get
                Return ResourceManager.GetString("txtWSInnen_PTBR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtWSRand_DE() As String
            Get
                Return ResourceManager.GetString("txtWSRand_DE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtWSRand_EN() As String
            Get
                Return ResourceManager.GetString("txtWSRand_EN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtWSRand_FR() As String
            Get
                Return ResourceManager.GetString("txtWSRand_FR", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property txtWSRand_PTBR() As String
            Get
                Return ResourceManager.GetString("txtWSRand_PTBR", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property white_backgroung() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("white_backgroung", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
