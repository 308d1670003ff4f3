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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("RENVEFEN.Resources", GetType(Resources).Assembly)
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
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property Abgebrochen_DE() As String
            Get
                Return ResourceManager.GetString("Abgebrochen_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Abgebrochen_EN() As String
            Get
                Return ResourceManager.GetString("Abgebrochen_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Abgebrochen_FR() As String
            Get
                Return ResourceManager.GetString("Abgebrochen_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AutoSec_CZ() As String
            Get
                Return ResourceManager.GetString("AutoSec_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AutoSec_DE() As String
            Get
                Return ResourceManager.GetString("AutoSec_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AutoSec_EN() As String
            Get
                Return ResourceManager.GetString("AutoSec_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AutoSec_FR() As String
            Get
                Return ResourceManager.GetString("AutoSec_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AutoSec_IT() As String
            Get
                Return ResourceManager.GetString("AutoSec_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AutoSec_SK() As String
            Get
                Return ResourceManager.GetString("AutoSec_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AxisCopy_CZ() As String
            Get
                Return ResourceManager.GetString("AxisCopy_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AxisCopy_DE() As String
            Get
                Return ResourceManager.GetString("AxisCopy_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AxisCopy_EN() As String
            Get
                Return ResourceManager.GetString("AxisCopy_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AxisCopy_FR() As String
            Get
                Return ResourceManager.GetString("AxisCopy_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AxisCopy_IT() As String
            Get
                Return ResourceManager.GetString("AxisCopy_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AxisCopy_SK() As String
            Get
                Return ResourceManager.GetString("AxisCopy_SK", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property background_demo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("background_demo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BtnSelection_CZ() As String
            Get
                Return ResourceManager.GetString("BtnSelection_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BtnSelection_DE() As String
            Get
                Return ResourceManager.GetString("BtnSelection_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BtnSelection_EN() As String
            Get
                Return ResourceManager.GetString("BtnSelection_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BtnSelection_FR() As String
            Get
                Return ResourceManager.GetString("BtnSelection_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BtnSelection_SK() As String
            Get
                Return ResourceManager.GetString("BtnSelection_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BtnSet_CZ() As String
            Get
                Return ResourceManager.GetString("BtnSet_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BtnSet_DE() As String
            Get
                Return ResourceManager.GetString("BtnSet_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BtnSet_EN() As String
            Get
                Return ResourceManager.GetString("BtnSet_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BtnSet_FR() As String
            Get
                Return ResourceManager.GetString("BtnSet_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BtnSet_SK() As String
            Get
                Return ResourceManager.GetString("BtnSet_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cancel_CZ() As String
            Get
                Return ResourceManager.GetString("cancel_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cancel_DE() As String
            Get
                Return ResourceManager.GetString("cancel_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cancel_EN() As String
            Get
                Return ResourceManager.GetString("cancel_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cancel_FR() As String
            Get
                Return ResourceManager.GetString("cancel_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cancel_IT() As String
            Get
                Return ResourceManager.GetString("cancel_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cancel_SK() As String
            Get
                Return ResourceManager.GetString("cancel_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cbRaster_CZ() As String
            Get
                Return ResourceManager.GetString("cbRaster_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cbRaster_DE() As String
            Get
                Return ResourceManager.GetString("cbRaster_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cbRaster_EN() As String
            Get
                Return ResourceManager.GetString("cbRaster_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cbRaster_FR() As String
            Get
                Return ResourceManager.GetString("cbRaster_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cbRaster_SK() As String
            Get
                Return ResourceManager.GetString("cbRaster_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CbxDeleteAllSEG_CZ() As String
            Get
                Return ResourceManager.GetString("CbxDeleteAllSEG_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CbxDeleteAllSEG_DE() As String
            Get
                Return ResourceManager.GetString("CbxDeleteAllSEG_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CbxDeleteAllSEG_EN() As String
            Get
                Return ResourceManager.GetString("CbxDeleteAllSEG_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CbxDeleteAllSEG_FR() As String
            Get
                Return ResourceManager.GetString("CbxDeleteAllSEG_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CbxDeleteAllSEG_SK() As String
            Get
                Return ResourceManager.GetString("CbxDeleteAllSEG_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CbxDeleteAllVB_CZ() As String
            Get
                Return ResourceManager.GetString("CbxDeleteAllVB_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CbxDeleteAllVB_DE() As String
            Get
                Return ResourceManager.GetString("CbxDeleteAllVB_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CbxDeleteAllVB_EN() As String
            Get
                Return ResourceManager.GetString("CbxDeleteAllVB_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CbxDeleteAllVB_FR() As String
            Get
                Return ResourceManager.GetString("CbxDeleteAllVB_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CbxDeleteAllVB_SK() As String
            Get
                Return ResourceManager.GetString("CbxDeleteAllVB_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CheckBoxInnerDomains_CZ() As String
            Get
                Return ResourceManager.GetString("CheckBoxInnerDomains_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CheckBoxInnerDomains_DE() As String
            Get
                Return ResourceManager.GetString("CheckBoxInnerDomains_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CheckBoxInnerDomains_EN() As String
            Get
                Return ResourceManager.GetString("CheckBoxInnerDomains_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CheckBoxInnerDomains_FR() As String
            Get
                Return ResourceManager.GetString("CheckBoxInnerDomains_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CheckBoxInnerDomains_SK() As String
            Get
                Return ResourceManager.GetString("CheckBoxInnerDomains_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBox1_CZ() As String
            Get
                Return ResourceManager.GetString("ComboBox1_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBox1_DE() As String
            Get
                Return ResourceManager.GetString("ComboBox1_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBox1_EN() As String
            Get
                Return ResourceManager.GetString("ComboBox1_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBox1_FR() As String
            Get
                Return ResourceManager.GetString("ComboBox1_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBox1_SK() As String
            Get
                Return ResourceManager.GetString("ComboBox1_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBox2_CZ() As String
            Get
                Return ResourceManager.GetString("ComboBox2_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBox2_DE() As String
            Get
                Return ResourceManager.GetString("ComboBox2_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBox2_EN() As String
            Get
                Return ResourceManager.GetString("ComboBox2_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBox2_FR() As String
            Get
                Return ResourceManager.GetString("ComboBox2_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBox2_SK() As String
            Get
                Return ResourceManager.GetString("ComboBox2_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBoxTextSlabs1_CZ() As String
            Get
                Return ResourceManager.GetString("ComboBoxTextSlabs1_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBoxTextSlabs1_DE() As String
            Get
                Return ResourceManager.GetString("ComboBoxTextSlabs1_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBoxTextSlabs1_EN() As String
            Get
                Return ResourceManager.GetString("ComboBoxTextSlabs1_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBoxTextSlabs1_FR() As String
            Get
                Return ResourceManager.GetString("ComboBoxTextSlabs1_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBoxTextSlabs1_SK() As String
            Get
                Return ResourceManager.GetString("ComboBoxTextSlabs1_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBoxTextSlabs2_CZ() As String
            Get
                Return ResourceManager.GetString("ComboBoxTextSlabs2_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBoxTextSlabs2_DE() As String
            Get
                Return ResourceManager.GetString("ComboBoxTextSlabs2_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBoxTextSlabs2_EN() As String
            Get
                Return ResourceManager.GetString("ComboBoxTextSlabs2_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBoxTextSlabs2_FR() As String
            Get
                Return ResourceManager.GetString("ComboBoxTextSlabs2_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBoxTextSlabs2_SK() As String
            Get
                Return ResourceManager.GetString("ComboBoxTextSlabs2_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBoxTextSlabs3_CZ() As String
            Get
                Return ResourceManager.GetString("ComboBoxTextSlabs3_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBoxTextSlabs3_DE() As String
            Get
                Return ResourceManager.GetString("ComboBoxTextSlabs3_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBoxTextSlabs3_EN() As String
            Get
                Return ResourceManager.GetString("ComboBoxTextSlabs3_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBoxTextSlabs3_FR() As String
            Get
                Return ResourceManager.GetString("ComboBoxTextSlabs3_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBoxTextSlabs3_SK() As String
            Get
                Return ResourceManager.GetString("ComboBoxTextSlabs3_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBoxTextSlabs4_CZ() As String
            Get
                Return ResourceManager.GetString("ComboBoxTextSlabs4_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBoxTextSlabs4_DE() As String
            Get
                Return ResourceManager.GetString("ComboBoxTextSlabs4_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBoxTextSlabs4_EN() As String
            Get
                Return ResourceManager.GetString("ComboBoxTextSlabs4_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBoxTextSlabs4_FR() As String
            Get
                Return ResourceManager.GetString("ComboBoxTextSlabs4_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ComboBoxTextSlabs4_SK() As String
            Get
                Return ResourceManager.GetString("ComboBoxTextSlabs4_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ConcernedWalls_CZ() As String
            Get
                Return ResourceManager.GetString("ConcernedWalls_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ConcernedWalls_DE() As String
            Get
                Return ResourceManager.GetString("ConcernedWalls_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ConcernedWalls_EN() As String
            Get
                Return ResourceManager.GetString("ConcernedWalls_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ConcernedWalls_FR() As String
            Get
                Return ResourceManager.GetString("ConcernedWalls_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ConcernedWalls_SK() As String
            Get
                Return ResourceManager.GetString("ConcernedWalls_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DemoVersion_CZ() As String
            Get
                Return ResourceManager.GetString("DemoVersion_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DemoVersion_DE() As String
            Get
                Return ResourceManager.GetString("DemoVersion_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DemoVersion_EN() As String
            Get
                Return ResourceManager.GetString("DemoVersion_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DemoVersion_FR() As String
            Get
                Return ResourceManager.GetString("DemoVersion_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DemoVersion_SK() As String
            Get
                Return ResourceManager.GetString("DemoVersion_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Edge_CZ() As String
            Get
                Return ResourceManager.GetString("Edge_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Edge_DE() As String
            Get
                Return ResourceManager.GetString("Edge_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Edge_EN() As String
            Get
                Return ResourceManager.GetString("Edge_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Edge_FR() As String
            Get
                Return ResourceManager.GetString("Edge_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Edge_SK() As String
            Get
                Return ResourceManager.GetString("Edge_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property error0_CZ() As String
            Get
                Return ResourceManager.GetString("error0_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property error0_DE() As String
            Get
                Return ResourceManager.GetString("error0_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property error0_EN() As String
            Get
                Return ResourceManager.GetString("error0_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property error0_FR() As String
            Get
                Return ResourceManager.GetString("error0_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property error0_IT() As String
            Get
                Return ResourceManager.GetString("error0_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property error0_SK() As String
            Get
                Return ResourceManager.GetString("error0_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorAxisVersion_CZ() As String
            Get
                Return ResourceManager.GetString("ErrorAxisVersion_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorAxisVersion_DE() As String
            Get
                Return ResourceManager.GetString("ErrorAxisVersion_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorAxisVersion_EN() As String
            Get
                Return ResourceManager.GetString("ErrorAxisVersion_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorAxisVersion_FR() As String
            Get
                Return ResourceManager.GetString("ErrorAxisVersion_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorAxisVersion_SK() As String
            Get
                Return ResourceManager.GetString("ErrorAxisVersion_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorNoMembersFound_CZ() As String
            Get
                Return ResourceManager.GetString("ErrorNoMembersFound_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorNoMembersFound_DE() As String
            Get
                Return ResourceManager.GetString("ErrorNoMembersFound_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorNoMembersFound_EN() As String
            Get
                Return ResourceManager.GetString("ErrorNoMembersFound_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorNoMembersFound_FR() As String
            Get
                Return ResourceManager.GetString("ErrorNoMembersFound_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorNoMembersFound_SK() As String
            Get
                Return ResourceManager.GetString("ErrorNoMembersFound_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorNoSlabsSelected_CZ() As String
            Get
                Return ResourceManager.GetString("ErrorNoSlabsSelected_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorNoSlabsSelected_DE() As String
            Get
                Return ResourceManager.GetString("ErrorNoSlabsSelected_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorNoSlabsSelected_EN() As String
            Get
                Return ResourceManager.GetString("ErrorNoSlabsSelected_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorNoSlabsSelected_FR() As String
            Get
                Return ResourceManager.GetString("ErrorNoSlabsSelected_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorNoSlabsSelected_SK() As String
            Get
                Return ResourceManager.GetString("ErrorNoSlabsSelected_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorNoStraightBorder_CZ() As String
            Get
                Return ResourceManager.GetString("ErrorNoStraightBorder_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorNoStraightBorder_DE() As String
            Get
                Return ResourceManager.GetString("ErrorNoStraightBorder_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorNoStraightBorder_EN() As String
            Get
                Return ResourceManager.GetString("ErrorNoStraightBorder_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorNoStraightBorder_FR() As String
            Get
                Return ResourceManager.GetString("ErrorNoStraightBorder_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorNoStraightBorder_SK() As String
            Get
                Return ResourceManager.GetString("ErrorNoStraightBorder_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorNoWallsSelected_CZ() As String
            Get
                Return ResourceManager.GetString("ErrorNoWallsSelected_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorNoWallsSelected_DE() As String
            Get
                Return ResourceManager.GetString("ErrorNoWallsSelected_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorNoWallsSelected_EN() As String
            Get
                Return ResourceManager.GetString("ErrorNoWallsSelected_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorNoWallsSelected_FR() As String
            Get
                Return ResourceManager.GetString("ErrorNoWallsSelected_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorNoWallsSelected_SK() As String
            Get
                Return ResourceManager.GetString("ErrorNoWallsSelected_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorNoWallsSelectedSEG_CZ() As String
            Get
                Return ResourceManager.GetString("ErrorNoWallsSelectedSEG_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorNoWallsSelectedSEG_DE() As String
            Get
                Return ResourceManager.GetString("ErrorNoWallsSelectedSEG_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorNoWallsSelectedSEG_EN() As String
            Get
                Return ResourceManager.GetString("ErrorNoWallsSelectedSEG_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorNoWallsSelectedSEG_FR() As String
            Get
                Return ResourceManager.GetString("ErrorNoWallsSelectedSEG_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorNoWallsSelectedSEG_SK() As String
            Get
                Return ResourceManager.GetString("ErrorNoWallsSelectedSEG_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property errorpercentage_CZ() As String
            Get
                Return ResourceManager.GetString("errorpercentage_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property errorpercentage_DE() As String
            Get
                Return ResourceManager.GetString("errorpercentage_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property errorpercentage_EN() As String
            Get
                Return ResourceManager.GetString("errorpercentage_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property errorpercentage_FR() As String
            Get
                Return ResourceManager.GetString("errorpercentage_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property errorpercentage_IT() As String
            Get
                Return ResourceManager.GetString("errorpercentage_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property errorpercentage_SK() As String
            Get
                Return ResourceManager.GetString("errorpercentage_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property errorposition_CZ() As String
            Get
                Return ResourceManager.GetString("errorposition_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property errorposition_EN() As String
            Get
                Return ResourceManager.GetString("errorposition_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property errorposition_FR() As String
            Get
                Return ResourceManager.GetString("errorposition_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property errorposition_SK() As String
            Get
                Return ResourceManager.GetString("errorposition_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorSelection_CZ() As String
            Get
                Return ResourceManager.GetString("ErrorSelection_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorSelection_DE() As String
            Get
                Return ResourceManager.GetString("ErrorSelection_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorSelection_EN() As String
            Get
                Return ResourceManager.GetString("ErrorSelection_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorSelection_FR() As String
            Get
                Return ResourceManager.GetString("ErrorSelection_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorSelection_SK() As String
            Get
                Return ResourceManager.GetString("ErrorSelection_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property errrorposition_DE() As String
            Get
                Return ResourceManager.GetString("errrorposition_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property errrorposition_IT() As String
            Get
                Return ResourceManager.GetString("errrorposition_IT", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fuss() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fuss", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GroupBoxSEGWallsSelection_CZ() As String
            Get
                Return ResourceManager.GetString("GroupBoxSEGWallsSelection_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GroupBoxSEGWallsSelection_DE() As String
            Get
                Return ResourceManager.GetString("GroupBoxSEGWallsSelection_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GroupBoxSEGWallsSelection_EN() As String
            Get
                Return ResourceManager.GetString("GroupBoxSEGWallsSelection_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GroupBoxSEGWallsSelection_FR() As String
            Get
                Return ResourceManager.GetString("GroupBoxSEGWallsSelection_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GroupBoxSEGWallsSelection_SK() As String
            Get
                Return ResourceManager.GetString("GroupBoxSEGWallsSelection_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GroupBoxSetVB_CZ() As String
            Get
                Return ResourceManager.GetString("GroupBoxSetVB_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GroupBoxSetVB_DE() As String
            Get
                Return ResourceManager.GetString("GroupBoxSetVB_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GroupBoxSetVB_EN() As String
            Get
                Return ResourceManager.GetString("GroupBoxSetVB_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GroupBoxSetVB_FR() As String
            Get
                Return ResourceManager.GetString("GroupBoxSetVB_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GroupBoxSetVB_SK() As String
            Get
                Return ResourceManager.GetString("GroupBoxSetVB_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HinweisAbstand_CZ() As String
            Get
                Return ResourceManager.GetString("HinweisAbstand_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HinweisAbstand_DE() As String
            Get
                Return ResourceManager.GetString("HinweisAbstand_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HinweisAbstand_EN() As String
            Get
                Return ResourceManager.GetString("HinweisAbstand_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HinweisAbstand_FR() As String
            Get
                Return ResourceManager.GetString("HinweisAbstand_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HinweisAbstand_IT() As String
            Get
                Return ResourceManager.GetString("HinweisAbstand_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HinweisAbstand_SK() As String
            Get
                Return ResourceManager.GetString("HinweisAbstand_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HinweisAnzahl_CZ() As String
            Get
                Return ResourceManager.GetString("HinweisAnzahl_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HinweisAnzahl_DE() As String
            Get
                Return ResourceManager.GetString("HinweisAnzahl_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HinweisAnzahl_EN() As String
            Get
                Return ResourceManager.GetString("HinweisAnzahl_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HinweisAnzahl_FR() As String
            Get
                Return ResourceManager.GetString("HinweisAnzahl_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HinweisAnzahl_IT() As String
            Get
                Return ResourceManager.GetString("HinweisAnzahl_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HinweisAnzahl_SK() As String
            Get
                Return ResourceManager.GetString("HinweisAnzahl_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property horizontal_CZ() As String
            Get
                Return ResourceManager.GetString("horizontal_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property horizontal_DE() As String
            Get
                Return ResourceManager.GetString("horizontal_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property horizontal_EN() As String
            Get
                Return ResourceManager.GetString("horizontal_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property horizontal_FR() As String
            Get
                Return ResourceManager.GetString("horizontal_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property horizontal_IT() As String
            Get
                Return ResourceManager.GetString("horizontal_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property horizontal_SK() As String
            Get
                Return ResourceManager.GetString("horizontal_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property id_CZ() As String
            Get
                Return ResourceManager.GetString("id_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property id_DE() As String
            Get
                Return ResourceManager.GetString("id_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property id_EN() As String
            Get
                Return ResourceManager.GetString("id_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property id_FR() As String
            Get
                Return ResourceManager.GetString("id_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property id_IT() As String
            Get
                Return ResourceManager.GetString("id_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property id_SK() As String
            Get
                Return ResourceManager.GetString("id_SK", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property image002() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("image002", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property InformationWalls_CZ() As String
            Get
                Return ResourceManager.GetString("InformationWalls_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property InformationWalls_DE() As String
            Get
                Return ResourceManager.GetString("InformationWalls_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property InformationWalls_EN() As String
            Get
                Return ResourceManager.GetString("InformationWalls_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property InformationWalls_FR() As String
            Get
                Return ResourceManager.GetString("InformationWalls_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property InformationWalls_SK() As String
            Get
                Return ResourceManager.GetString("InformationWalls_SK", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property kopf() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kopf", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property kopf_print() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kopf_print", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property loading_CZ() As String
            Get
                Return ResourceManager.GetString("loading_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property loading_DE() As String
            Get
                Return ResourceManager.GetString("loading_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property loading_EN() As String
            Get
                Return ResourceManager.GetString("loading_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property loading_FR() As String
            Get
                Return ResourceManager.GetString("loading_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property loading_IT() As String
            Get
                Return ResourceManager.GetString("loading_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property loading_SK() As String
            Get
                Return ResourceManager.GetString("loading_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LoadingText_CZ() As String
            Get
                Return ResourceManager.GetString("LoadingText_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LoadingText_DE() As String
            Get
                Return ResourceManager.GetString("LoadingText_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LoadingText_EN() As String
            Get
                Return ResourceManager.GetString("LoadingText_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LoadingText_FR() As String
            Get
                Return ResourceManager.GetString("LoadingText_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LoadingText_IT() As String
            Get
                Return ResourceManager.GetString("LoadingText_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LoadingText_SK() As String
            Get
                Return ResourceManager.GetString("LoadingText_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LocationLabel_CZ() As String
            Get
                Return ResourceManager.GetString("LocationLabel_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LocationLabel_DE() As String
            Get
                Return ResourceManager.GetString("LocationLabel_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LocationLabel_EN() As String
            Get
                Return ResourceManager.GetString("LocationLabel_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LocationLabel_FR() As String
            Get
                Return ResourceManager.GetString("LocationLabel_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LocationLabel_IT() As String
            Get
                Return ResourceManager.GetString("LocationLabel_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LocationLabel_SK() As String
            Get
                Return ResourceManager.GetString("LocationLabel_SK", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Logo_Welravik() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Logo_Welravik", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lowest_CZ() As String
            Get
                Return ResourceManager.GetString("lowest_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property lowest_DE() As String
            Get
                Return ResourceManager.GetString("lowest_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property lowest_EN() As String
            Get
                Return ResourceManager.GetString("lowest_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property lowest_FR() As String
            Get
                Return ResourceManager.GetString("lowest_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property lowest_IT() As String
            Get
                Return ResourceManager.GetString("lowest_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property lowest_SK() As String
            Get
                Return ResourceManager.GetString("lowest_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property msgboxcancel_CZ() As String
            Get
                Return ResourceManager.GetString("msgboxcancel_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property msgboxcancel_DE() As String
            Get
                Return ResourceManager.GetString("msgboxcancel_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property msgboxcancel_EN() As String
            Get
                Return ResourceManager.GetString("msgboxcancel_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property msgboxcancel_FR() As String
            Get
                Return ResourceManager.GetString("msgboxcancel_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property msgboxcancel_IT() As String
            Get
                Return ResourceManager.GetString("msgboxcancel_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property msgboxcancel_SK() As String
            Get
                Return ResourceManager.GetString("msgboxcancel_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property msgboxdone_CZ() As String
            Get
                Return ResourceManager.GetString("msgboxdone_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property msgboxdone_DE() As String
            Get
                Return ResourceManager.GetString("msgboxdone_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property msgboxdone_EN() As String
            Get
                Return ResourceManager.GetString("msgboxdone_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property msgboxdone_FR() As String
            Get
                Return ResourceManager.GetString("msgboxdone_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property msgboxdone_IT() As String
            Get
                Return ResourceManager.GetString("msgboxdone_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property msgboxdone_SK() As String
            Get
                Return ResourceManager.GetString("msgboxdone_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property name_CZ() As String
            Get
                Return ResourceManager.GetString("name_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property name_DE() As String
            Get
                Return ResourceManager.GetString("name_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property name_EN() As String
            Get
                Return ResourceManager.GetString("name_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property name_FR() As String
            Get
                Return ResourceManager.GetString("name_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property name_IT() As String
            Get
                Return ResourceManager.GetString("name_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property name_SK() As String
            Get
                Return ResourceManager.GetString("name_SK", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property nav_bg_active() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nav_bg_active", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property nav_bg_inactive() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nav_bg_inactive", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Neues_Logo_2020_rgb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Neues Logo 2020 rgb", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property noSlabSelected_CZ() As String
            Get
                Return ResourceManager.GetString("noSlabSelected_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property noSlabSelected_DE() As String
            Get
                Return ResourceManager.GetString("noSlabSelected_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property noSlabSelected_EN() As String
            Get
                Return ResourceManager.GetString("noSlabSelected_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property noSlabSelected_FR() As String
            Get
                Return ResourceManager.GetString("noSlabSelected_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property noSlabSelected_SK() As String
            Get
                Return ResourceManager.GetString("noSlabSelected_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property onlyselected_CZ() As String
            Get
                Return ResourceManager.GetString("onlyselected_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property onlyselected_DE() As String
            Get
                Return ResourceManager.GetString("onlyselected_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property onlyselected_EN() As String
            Get
                Return ResourceManager.GetString("onlyselected_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property onlyselected_FR() As String
            Get
                Return ResourceManager.GetString("onlyselected_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property onlyselected_IT() As String
            Get
                Return ResourceManager.GetString("onlyselected_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property onlyselected_SK() As String
            Get
                Return ResourceManager.GetString("onlyselected_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OverwriteExistingSEG_CZ() As String
            Get
                Return ResourceManager.GetString("OverwriteExistingSEG_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OverwriteExistingSEG_DE() As String
            Get
                Return ResourceManager.GetString("OverwriteExistingSEG_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OverwriteExistingSEG_EN() As String
            Get
                Return ResourceManager.GetString("OverwriteExistingSEG_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OverwriteExistingSEG_FR() As String
            Get
                Return ResourceManager.GetString("OverwriteExistingSEG_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OverwriteExistingSEG_SK() As String
            Get
                Return ResourceManager.GetString("OverwriteExistingSEG_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property parallel_CZ() As String
            Get
                Return ResourceManager.GetString("parallel_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property parallel_DE() As String
            Get
                Return ResourceManager.GetString("parallel_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property parallel_EN() As String
            Get
                Return ResourceManager.GetString("parallel_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property parallel_FR() As String
            Get
                Return ResourceManager.GetString("parallel_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property parallel_IT() As String
            Get
                Return ResourceManager.GetString("parallel_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property parallel_SK() As String
            Get
                Return ResourceManager.GetString("parallel_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PercentageLabel_CZ() As String
            Get
                Return ResourceManager.GetString("PercentageLabel_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PercentageLabel_DE() As String
            Get
                Return ResourceManager.GetString("PercentageLabel_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PercentageLabel_EN() As String
            Get
                Return ResourceManager.GetString("PercentageLabel_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PercentageLabel_FR() As String
            Get
                Return ResourceManager.GetString("PercentageLabel_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PercentageLabel_IT() As String
            Get
                Return ResourceManager.GetString("PercentageLabel_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PercentageLabel_SK() As String
            Get
                Return ResourceManager.GetString("PercentageLabel_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property positionGB_CZ() As String
            Get
                Return ResourceManager.GetString("positionGB_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property positionGB_DE() As String
            Get
                Return ResourceManager.GetString("positionGB_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property positionGB_EN() As String
            Get
                Return ResourceManager.GetString("positionGB_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property positionGB_FR() As String
            Get
                Return ResourceManager.GetString("positionGB_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property positionGB_IT() As String
            Get
                Return ResourceManager.GetString("positionGB_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property positionGB_SK() As String
            Get
                Return ResourceManager.GetString("positionGB_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrefixGB_CZ() As String
            Get
                Return ResourceManager.GetString("PrefixGB_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrefixGB_DE() As String
            Get
                Return ResourceManager.GetString("PrefixGB_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrefixGB_EN() As String
            Get
                Return ResourceManager.GetString("PrefixGB_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrefixGB_FR() As String
            Get
                Return ResourceManager.GetString("PrefixGB_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrefixGB_IT() As String
            Get
                Return ResourceManager.GetString("PrefixGB_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrefixGB_SK() As String
            Get
                Return ResourceManager.GetString("PrefixGB_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Properties_CZ() As String
            Get
                Return ResourceManager.GetString("Properties_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Properties_DE() As String
            Get
                Return ResourceManager.GetString("Properties_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Properties_EN() As String
            Get
                Return ResourceManager.GetString("Properties_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Properties_FR() As String
            Get
                Return ResourceManager.GetString("Properties_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Properties_SK() As String
            Get
                Return ResourceManager.GetString("Properties_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Quantity_CZ() As String
            Get
                Return ResourceManager.GetString("Quantity_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Quantity_DE() As String
            Get
                Return ResourceManager.GetString("Quantity_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Quantity_EN() As String
            Get
                Return ResourceManager.GetString("Quantity_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Quantity_FR() As String
            Get
                Return ResourceManager.GetString("Quantity_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Quantity_IT() As String
            Get
                Return ResourceManager.GetString("Quantity_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Quantity_SK() As String
            Get
                Return ResourceManager.GetString("Quantity_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_duplicateVB_CZ() As String
            Get
                Return ResourceManager.GetString("RDB_duplicateVB_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_duplicateVB_DE() As String
            Get
                Return ResourceManager.GetString("RDB_duplicateVB_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_duplicateVB_EN() As String
            Get
                Return ResourceManager.GetString("RDB_duplicateVB_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_duplicateVB_FR() As String
            Get
                Return ResourceManager.GetString("RDB_duplicateVB_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_duplicateVB_SK() As String
            Get
                Return ResourceManager.GetString("RDB_duplicateVB_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_overwriteVB_CZ() As String
            Get
                Return ResourceManager.GetString("RDB_overwriteVB_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_overwriteVB_DE() As String
            Get
                Return ResourceManager.GetString("RDB_overwriteVB_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_overwriteVB_EN() As String
            Get
                Return ResourceManager.GetString("RDB_overwriteVB_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_overwriteVB_FR() As String
            Get
                Return ResourceManager.GetString("RDB_overwriteVB_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_overwriteVB_SK() As String
            Get
                Return ResourceManager.GetString("RDB_overwriteVB_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_SEGSlabs_selection1_CZ() As String
            Get
                Return ResourceManager.GetString("RDB_SEGSlabs_selection1_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_SEGSlabs_selection1_DE() As String
            Get
                Return ResourceManager.GetString("RDB_SEGSlabs_selection1_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_SEGSlabs_selection1_EN() As String
            Get
                Return ResourceManager.GetString("RDB_SEGSlabs_selection1_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_SEGSlabs_selection1_FR() As String
            Get
                Return ResourceManager.GetString("RDB_SEGSlabs_selection1_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_SEGSlabs_selection1_SK() As String
            Get
                Return ResourceManager.GetString("RDB_SEGSlabs_selection1_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_SEGWalls_selection1_CZ() As String
            Get
                Return ResourceManager.GetString("RDB_SEGWalls_selection1_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_SEGWalls_selection1_DE() As String
            Get
                Return ResourceManager.GetString("RDB_SEGWalls_selection1_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_SEGWalls_selection1_EN() As String
            Get
                Return ResourceManager.GetString("RDB_SEGWalls_selection1_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_SEGWalls_selection1_FR() As String
            Get
                Return ResourceManager.GetString("RDB_SEGWalls_selection1_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_SEGWalls_selection1_SK() As String
            Get
                Return ResourceManager.GetString("RDB_SEGWalls_selection1_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_SEGWalls_selection2_CZ() As String
            Get
                Return ResourceManager.GetString("RDB_SEGWalls_selection2_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_SEGWalls_selection2_DE() As String
            Get
                Return ResourceManager.GetString("RDB_SEGWalls_selection2_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_SEGWalls_selection2_EN() As String
            Get
                Return ResourceManager.GetString("RDB_SEGWalls_selection2_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_SEGWalls_selection2_FR() As String
            Get
                Return ResourceManager.GetString("RDB_SEGWalls_selection2_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_SEGWalls_selection2_SK() As String
            Get
                Return ResourceManager.GetString("RDB_SEGWalls_selection2_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_VB_setVBgroupes_CZ() As String
            Get
                Return ResourceManager.GetString("RDB_VB_setVBgroupes_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_VB_setVBgroupes_DE() As String
            Get
                Return ResourceManager.GetString("RDB_VB_setVBgroupes_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_VB_setVBgroupes_EN() As String
            Get
                Return ResourceManager.GetString("RDB_VB_setVBgroupes_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_VB_setVBgroupes_FR() As String
            Get
                Return ResourceManager.GetString("RDB_VB_setVBgroupes_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_VB_setVBgroupes_SK() As String
            Get
                Return ResourceManager.GetString("RDB_VB_setVBgroupes_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_VB_setVBgroupesVertical_CZ() As String
            Get
                Return ResourceManager.GetString("RDB_VB_setVBgroupesVertical_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_VB_setVBgroupesVertical_DE() As String
            Get
                Return ResourceManager.GetString("RDB_VB_setVBgroupesVertical_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_VB_setVBgroupesVertical_EN() As String
            Get
                Return ResourceManager.GetString("RDB_VB_setVBgroupesVertical_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_VB_setVBgroupesVertical_FR() As String
            Get
                Return ResourceManager.GetString("RDB_VB_setVBgroupesVertical_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_VB_setVBgroupesVertical_SK() As String
            Get
                Return ResourceManager.GetString("RDB_VB_setVBgroupesVertical_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_VB_setVBseparately_CZ() As String
            Get
                Return ResourceManager.GetString("RDB_VB_setVBseparately_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_VB_setVBseparately_DE() As String
            Get
                Return ResourceManager.GetString("RDB_VB_setVBseparately_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_VB_setVBseparately_EN() As String
            Get
                Return ResourceManager.GetString("RDB_VB_setVBseparately_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_VB_setVBseparately_FR() As String
            Get
                Return ResourceManager.GetString("RDB_VB_setVBseparately_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RDB_VB_setVBseparately_SK() As String
            Get
                Return ResourceManager.GetString("RDB_VB_setVBseparately_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ReleaseNotes() As String
            Get
                Return ResourceManager.GetString("ReleaseNotes", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ReleaseNotes_CZ() As String
            Get
                Return ResourceManager.GetString("ReleaseNotes_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ReleaseNotes_DE() As String
            Get
                Return ResourceManager.GetString("ReleaseNotes_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ReleaseNotes_EN() As String
            Get
                Return ResourceManager.GetString("ReleaseNotes_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ReleaseNotes_FR() As String
            Get
                Return ResourceManager.GetString("ReleaseNotes_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ReleaseNotes_IT() As String
            Get
                Return ResourceManager.GetString("ReleaseNotes_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ReleaseNotes_SK() As String
            Get
                Return ResourceManager.GetString("ReleaseNotes_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property save_CZ() As String
            Get
                Return ResourceManager.GetString("save_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property save_DE() As String
            Get
                Return ResourceManager.GetString("save_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property save_EN() As String
            Get
                Return ResourceManager.GetString("save_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property save_FR() As String
            Get
                Return ResourceManager.GetString("save_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property save_SK() As String
            Get
                Return ResourceManager.GetString("save_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SectionLocationGB_CZ() As String
            Get
                Return ResourceManager.GetString("SectionLocationGB_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SectionLocationGB_DE() As String
            Get
                Return ResourceManager.GetString("SectionLocationGB_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SectionLocationGB_EN() As String
            Get
                Return ResourceManager.GetString("SectionLocationGB_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SectionLocationGB_FR() As String
            Get
                Return ResourceManager.GetString("SectionLocationGB_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SectionLocationGB_IT() As String
            Get
                Return ResourceManager.GetString("SectionLocationGB_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SectionLocationGB_SK() As String
            Get
                Return ResourceManager.GetString("SectionLocationGB_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SectionTypeGB_CZ() As String
            Get
                Return ResourceManager.GetString("SectionTypeGB_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SectionTypeGB_DE() As String
            Get
                Return ResourceManager.GetString("SectionTypeGB_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SectionTypeGB_EN() As String
            Get
                Return ResourceManager.GetString("SectionTypeGB_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SectionTypeGB_FR() As String
            Get
                Return ResourceManager.GetString("SectionTypeGB_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SectionTypeGB_IT() As String
            Get
                Return ResourceManager.GetString("SectionTypeGB_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SectionTypeGB_SK() As String
            Get
                Return ResourceManager.GetString("SectionTypeGB_SK", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property SEG() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("SEG", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SEG1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SEG1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SEGfinished_CZ() As String
            Get
                Return ResourceManager.GetString("SEGfinished_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SEGfinished_DE() As String
            Get
                Return ResourceManager.GetString("SEGfinished_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SEGfinished_EN() As String
            Get
                Return ResourceManager.GetString("SEGfinished_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SEGfinished_FR() As String
            Get
                Return ResourceManager.GetString("SEGfinished_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SEGfinished_SK() As String
            Get
                Return ResourceManager.GetString("SEGfinished_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SelectDomain_CZ() As String
            Get
                Return ResourceManager.GetString("SelectDomain_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SelectDomain_DE() As String
            Get
                Return ResourceManager.GetString("SelectDomain_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SelectDomain_EN() As String
            Get
                Return ResourceManager.GetString("SelectDomain_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SelectDomain_FR() As String
            Get
                Return ResourceManager.GetString("SelectDomain_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SelectDomain_IT() As String
            Get
                Return ResourceManager.GetString("SelectDomain_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SelectDomain_SK() As String
            Get
                Return ResourceManager.GetString("SelectDomain_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SelectionCancelled_CZ() As String
            Get
                Return ResourceManager.GetString("SelectionCancelled_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SelectionCancelled_DE() As String
            Get
                Return ResourceManager.GetString("SelectionCancelled_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SelectionCancelled_EN() As String
            Get
                Return ResourceManager.GetString("SelectionCancelled_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SelectionCancelled_FR() As String
            Get
                Return ResourceManager.GetString("SelectionCancelled_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SelectionCancelled_SK() As String
            Get
                Return ResourceManager.GetString("SelectionCancelled_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property selectionquestion_CZ() As String
            Get
                Return ResourceManager.GetString("selectionquestion_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property selectionquestion_DE() As String
            Get
                Return ResourceManager.GetString("selectionquestion_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property selectionquestion_EN() As String
            Get
                Return ResourceManager.GetString("selectionquestion_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property selectionquestion_FR() As String
            Get
                Return ResourceManager.GetString("selectionquestion_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property selectionquestion_IT() As String
            Get
                Return ResourceManager.GetString("selectionquestion_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property selectionquestion_SK() As String
            Get
                Return ResourceManager.GetString("selectionquestion_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property selectionquestiontitle_CZ() As String
            Get
                Return ResourceManager.GetString("selectionquestiontitle_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property selectionquestiontitle_DE() As String
            Get
                Return ResourceManager.GetString("selectionquestiontitle_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property selectionquestiontitle_EN() As String
            Get
                Return ResourceManager.GetString("selectionquestiontitle_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property selectionquestiontitle_FR() As String
            Get
                Return ResourceManager.GetString("selectionquestiontitle_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property selectionquestiontitle_IT() As String
            Get
                Return ResourceManager.GetString("selectionquestiontitle_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property selectionquestiontitle_SK() As String
            Get
                Return ResourceManager.GetString("selectionquestiontitle_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetSection_CZ() As String
            Get
                Return ResourceManager.GetString("SetSection_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetSection_DE() As String
            Get
                Return ResourceManager.GetString("SetSection_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetSection_EN() As String
            Get
                Return ResourceManager.GetString("SetSection_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetSection_FR() As String
            Get
                Return ResourceManager.GetString("SetSection_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetSection_IT() As String
            Get
                Return ResourceManager.GetString("SetSection_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetSection_SK() As String
            Get
                Return ResourceManager.GetString("SetSection_SK", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property RENVEFEN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RENVEFEN", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property RENVEFEN2() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("RENVEFEN2", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Slab_CZ() As String
            Get
                Return ResourceManager.GetString("Slab_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Slab_DE() As String
            Get
                Return ResourceManager.GetString("Slab_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Slab_EN() As String
            Get
                Return ResourceManager.GetString("Slab_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Slab_FR() As String
            Get
                Return ResourceManager.GetString("Slab_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Slab_SK() As String
            Get
                Return ResourceManager.GetString("Slab_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SlabSelection_CZ() As String
            Get
                Return ResourceManager.GetString("SlabSelection_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SlabSelection_DE() As String
            Get
                Return ResourceManager.GetString("SlabSelection_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SlabSelection_EN() As String
            Get
                Return ResourceManager.GetString("SlabSelection_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SlabSelection_FR() As String
            Get
                Return ResourceManager.GetString("SlabSelection_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SlabSelection_SK() As String
            Get
                Return ResourceManager.GetString("SlabSelection_SK", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property speichern_off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("speichern_off", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property speichern_on() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("speichern_on", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property String1() As String
            Get
                Return ResourceManager.GetString("String1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String3() As String
            Get
                Return ResourceManager.GetString("String3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TabPageVBorSEG1_CZ() As String
            Get
                Return ResourceManager.GetString("TabPageVBorSEG1_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TabPageVBorSEG1_DE() As String
            Get
                Return ResourceManager.GetString("TabPageVBorSEG1_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TabPageVBorSEG1_EN() As String
            Get
                Return ResourceManager.GetString("TabPageVBorSEG1_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TabPageVBorSEG1_FR() As String
            Get
                Return ResourceManager.GetString("TabPageVBorSEG1_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TabPageVBorSEG1_SK() As String
            Get
                Return ResourceManager.GetString("TabPageVBorSEG1_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TabPageVBorSEG2_CZ() As String
            Get
                Return ResourceManager.GetString("TabPageVBorSEG2_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TabPageVBorSEG2_DE() As String
            Get
                Return ResourceManager.GetString("TabPageVBorSEG2_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TabPageVBorSEG2_EN() As String
            Get
                Return ResourceManager.GetString("TabPageVBorSEG2_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TabPageVBorSEG2_FR() As String
            Get
                Return ResourceManager.GetString("TabPageVBorSEG2_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TabPageVBorSEG2_SK() As String
            Get
                Return ResourceManager.GetString("TabPageVBorSEG2_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TabPageWallSlab1_CZ() As String
            Get
                Return ResourceManager.GetString("TabPageWallSlab1_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TabPageWallSlab1_DE() As String
            Get
                Return ResourceManager.GetString("TabPageWallSlab1_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TabPageWallSlab1_EN() As String
            Get
                Return ResourceManager.GetString("TabPageWallSlab1_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TabPageWallSlab1_FR() As String
            Get
                Return ResourceManager.GetString("TabPageWallSlab1_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TabPageWallSlab1_SK() As String
            Get
                Return ResourceManager.GetString("TabPageWallSlab1_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TabPageWallSlab2_CZ() As String
            Get
                Return ResourceManager.GetString("TabPageWallSlab2_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TabPageWallSlab2_DE() As String
            Get
                Return ResourceManager.GetString("TabPageWallSlab2_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TabPageWallSlab2_EN() As String
            Get
                Return ResourceManager.GetString("TabPageWallSlab2_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TabPageWallSlab2_FR() As String
            Get
                Return ResourceManager.GetString("TabPageWallSlab2_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TabPageWallSlab2_SK() As String
            Get
                Return ResourceManager.GetString("TabPageWallSlab2_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property taskManager_CZ() As String
            Get
                Return ResourceManager.GetString("taskManager_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property taskManager_DE() As String
            Get
                Return ResourceManager.GetString("taskManager_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property taskManager_EN() As String
            Get
                Return ResourceManager.GetString("taskManager_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property taskManager_FR() As String
            Get
                Return ResourceManager.GetString("taskManager_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property taskManager_SK() As String
            Get
                Return ResourceManager.GetString("taskManager_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property title_CZ() As String
            Get
                Return ResourceManager.GetString("title_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property title_DE() As String
            Get
                Return ResourceManager.GetString("title_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property title_EN() As String
            Get
                Return ResourceManager.GetString("title_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property title_FR() As String
            Get
                Return ResourceManager.GetString("title_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property title_IT() As String
            Get
                Return ResourceManager.GetString("title_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property title_SK() As String
            Get
                Return ResourceManager.GetString("title_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolName_CZ() As String
            Get
                Return ResourceManager.GetString("ToolName_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolName_DE() As String
            Get
                Return ResourceManager.GetString("ToolName_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolName_EN() As String
            Get
                Return ResourceManager.GetString("ToolName_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolName_FR() As String
            Get
                Return ResourceManager.GetString("ToolName_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolName_IT() As String
            Get
                Return ResourceManager.GetString("ToolName_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolName_SK() As String
            Get
                Return ResourceManager.GetString("ToolName_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VBfinished_CZ() As String
            Get
                Return ResourceManager.GetString("VBfinished_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VBfinished_DE() As String
            Get
                Return ResourceManager.GetString("VBfinished_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VBfinished_EN() As String
            Get
                Return ResourceManager.GetString("VBfinished_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VBfinished_FR() As String
            Get
                Return ResourceManager.GetString("VBfinished_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VBfinished_SK() As String
            Get
                Return ResourceManager.GetString("VBfinished_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property width_CZ() As String
            Get
                Return ResourceManager.GetString("width_CZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property width_DE() As String
            Get
                Return ResourceManager.GetString("width_DE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property width_EN() As String
            Get
                Return ResourceManager.GetString("width_EN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property width_FR() As String
            Get
                Return ResourceManager.GetString("width_FR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property width_IT() As String
            Get
                Return ResourceManager.GetString("width_IT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property width_SK() As String
            Get
                Return ResourceManager.GetString("width_SK", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
