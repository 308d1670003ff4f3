Namespace My.Resources

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Partial Public Class Resources

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
            MyBase.New()
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ABV.Resources", GetType(Resources).Assembly)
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
        Public Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Public Shared ReadOnly Property ABVCOM17_DE() As String
            Get
                Return ResourceManager.GetString("ABVCOM17_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ABVCOM17_EN() As String
            Get
                Return ResourceManager.GetString("ABVCOM17_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ABVCOM17_FR() As String
            Get
                Return ResourceManager.GetString("ABVCOM17_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property background_demo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("background_demo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property background2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("background2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property background21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("background21", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property BEW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BEW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property BtnAddRow_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("BtnAddRow_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property BtnAddRow_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("BtnAddRow_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property BtnAddRow_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("BtnAddRow_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property BtnAddRow_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("BtnAddRow_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property BtnAddRow_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("BtnAddRow_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnCancel_Text_CZ() As String
            Get
                Return ResourceManager.GetString("btnCancel_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnCancel_Text_DE() As String
            Get
                Return ResourceManager.GetString("btnCancel_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnCancel_Text_EN() As String
            Get
                Return ResourceManager.GetString("btnCancel_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnCancel_Text_FR() As String
            Get
                Return ResourceManager.GetString("btnCancel_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnCancel_Text_IT() As String
            Get
                Return ResourceManager.GetString("btnCancel_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnExpand_Text_CZ() As String
            Get
                Return ResourceManager.GetString("btnExpand_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnExpand_Text_DE() As String
            Get
                Return ResourceManager.GetString("btnExpand_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnExpand_Text_EN() As String
            Get
                Return ResourceManager.GetString("btnExpand_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnExpand_Text_FR() As String
            Get
                Return ResourceManager.GetString("btnExpand_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnExpand_Text_IT() As String
            Get
                Return ResourceManager.GetString("btnExpand_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnExpand_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("btnExpand_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnExpand_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("btnExpand_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnExpand_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("btnExpand_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnExpand_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("btnExpand_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnExpand_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("btnExpand_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnHelp_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("btnHelp_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnHelp_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("btnHelp_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnHelp_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("btnHelp_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnHelp_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("btnHelp_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnHelp_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("btnHelp_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnInfo_Text_CZ() As String
            Get
                Return ResourceManager.GetString("btnInfo_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnInfo_Text_DE() As String
            Get
                Return ResourceManager.GetString("btnInfo_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnInfo_Text_EN() As String
            Get
                Return ResourceManager.GetString("btnInfo_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnInfo_Text_FR() As String
            Get
                Return ResourceManager.GetString("btnInfo_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnInfo_Text_IT() As String
            Get
                Return ResourceManager.GetString("btnInfo_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnLoad_Text_CZ() As String
            Get
                Return ResourceManager.GetString("btnLoad_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnLoad_Text_DE() As String
            Get
                Return ResourceManager.GetString("btnLoad_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnLoad_Text_EN() As String
            Get
                Return ResourceManager.GetString("btnLoad_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnLoad_Text_FR() As String
            Get
                Return ResourceManager.GetString("btnLoad_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnLoad_Text_IT() As String
            Get
                Return ResourceManager.GetString("btnLoad_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnLoadBew_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("btnLoadBew_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnLoadBew_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("btnLoadBew_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnLoadBew_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("btnLoadBew_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnLoadBew_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("btnLoadBew_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnLoadBew_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("btnLoadBew_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property BtnRemoveRow_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("BtnRemoveRow_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property BtnRemoveRow_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("BtnRemoveRow_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property BtnRemoveRow_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("BtnRemoveRow_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property BtnRemoveRow_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("BtnRemoveRow_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property BtnRemoveRow_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("BtnRemoveRow_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnReset_Text_CZ() As String
            Get
                Return ResourceManager.GetString("btnReset_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnReset_Text_DE() As String
            Get
                Return ResourceManager.GetString("btnReset_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnReset_Text_EN() As String
            Get
                Return ResourceManager.GetString("btnReset_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnReset_Text_FR() As String
            Get
                Return ResourceManager.GetString("btnReset_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnReset_Text_IT() As String
            Get
                Return ResourceManager.GetString("btnReset_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnSAVE_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("btnSAVE_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnSAVE_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("btnSAVE_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnSAVE_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("btnSAVE_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnSAVE_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("btnSAVE_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnSAVE_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("btnSAVE_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnSaveBew_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("btnSaveBew_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnSaveBew_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("btnSaveBew_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnSaveBew_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("btnSaveBew_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnSaveBew_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("btnSaveBew_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property btnSaveBew_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("btnSaveBew_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property BtnSet_Text_CZ() As String
            Get
                Return ResourceManager.GetString("BtnSet_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property BtnSet_Text_DE() As String
            Get
                Return ResourceManager.GetString("BtnSet_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property BtnSet_Text_EN() As String
            Get
                Return ResourceManager.GetString("BtnSet_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property BtnSet_Text_FR() As String
            Get
                Return ResourceManager.GetString("BtnSet_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property BtnSet_Text_IT() As String
            Get
                Return ResourceManager.GetString("BtnSet_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property BtnSet_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("BtnSet_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property BtnSet_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("BtnSet_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property BtnSet_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("BtnSet_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property BtnSet_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("BtnSet_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property BtnSet_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("BtnSet_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Button1_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Button1_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Button1_Text_DE() As String
            Get
                Return ResourceManager.GetString("Button1_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Button1_Text_EN() As String
            Get
                Return ResourceManager.GetString("Button1_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Button1_Text_FR() As String
            Get
                Return ResourceManager.GetString("Button1_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Button1_Text_IT() As String
            Get
                Return ResourceManager.GetString("Button1_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Button1_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Button1_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Button1_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Button1_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Button1_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Button1_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Button1_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Button1_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Button1_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Button1_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Button2_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Button2_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Button2_Text_DE() As String
            Get
                Return ResourceManager.GetString("Button2_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Button2_Text_EN() As String
            Get
                Return ResourceManager.GetString("Button2_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Button2_Text_FR() As String
            Get
                Return ResourceManager.GetString("Button2_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Button2_Text_IT() As String
            Get
                Return ResourceManager.GetString("Button2_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Button2_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Button2_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Button2_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Button2_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Button2_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Button2_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Button2_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Button2_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Button2_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Button2_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbBs_Text_CZ() As String
            Get
                Return ResourceManager.GetString("cbBs_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbBs_Text_DE() As String
            Get
                Return ResourceManager.GetString("cbBs_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbBs_Text_EN() As String
            Get
                Return ResourceManager.GetString("cbBs_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbBs_Text_FR() As String
            Get
                Return ResourceManager.GetString("cbBs_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbBs_Text_IT() As String
            Get
                Return ResourceManager.GetString("cbBs_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbDimensions_Text_CZ() As String
            Get
                Return ResourceManager.GetString("cbDimensions_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbDimensions_Text_DE() As String
            Get
                Return ResourceManager.GetString("cbDimensions_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbDimensions_Text_EN() As String
            Get
                Return ResourceManager.GetString("cbDimensions_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbDimensions_Text_FR() As String
            Get
                Return ResourceManager.GetString("cbDimensions_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbDimensions_Text_IT() As String
            Get
                Return ResourceManager.GetString("cbDimensions_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbxb_Text_CZ() As String
            Get
                Return ResourceManager.GetString("cbxb_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbxb_Text_DE() As String
            Get
                Return ResourceManager.GetString("cbxb_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbxb_Text_EN() As String
            Get
                Return ResourceManager.GetString("cbxb_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbxb_Text_FR() As String
            Get
                Return ResourceManager.GetString("cbxb_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbxb_Text_IT() As String
            Get
                Return ResourceManager.GetString("cbxb_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CbxRebarType_Items_CZ() As String
            Get
                Return ResourceManager.GetString("CbxRebarType_Items_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CbxRebarType_Items_DE() As String
            Get
                Return ResourceManager.GetString("CbxRebarType_Items_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CbxRebarType_Items_EN() As String
            Get
                Return ResourceManager.GetString("CbxRebarType_Items_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CbxRebarType_Items_FR() As String
            Get
                Return ResourceManager.GetString("CbxRebarType_Items_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CbxRebarType_Items_IT() As String
            Get
                Return ResourceManager.GetString("CbxRebarType_Items_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CbxRebarType_Items1_CZ() As String
            Get
                Return ResourceManager.GetString("CbxRebarType_Items1_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CbxRebarType_Items1_DE() As String
            Get
                Return ResourceManager.GetString("CbxRebarType_Items1_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CbxRebarType_Items1_EN() As String
            Get
                Return ResourceManager.GetString("CbxRebarType_Items1_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CbxRebarType_Items1_FR() As String
            Get
                Return ResourceManager.GetString("CbxRebarType_Items1_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CbxRebarType_Items1_IT() As String
            Get
                Return ResourceManager.GetString("CbxRebarType_Items1_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CbxRebarType_Items2_CZ() As String
            Get
                Return ResourceManager.GetString("CbxRebarType_Items2_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CbxRebarType_Items2_DE() As String
            Get
                Return ResourceManager.GetString("CbxRebarType_Items2_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CbxRebarType_Items2_EN() As String
            Get
                Return ResourceManager.GetString("CbxRebarType_Items2_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CbxRebarType_Items2_FR() As String
            Get
                Return ResourceManager.GetString("CbxRebarType_Items2_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CbxRebarType_Items2_IT() As String
            Get
                Return ResourceManager.GetString("CbxRebarType_Items2_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CbxRebarType_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("CbxRebarType_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CbxRebarType_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("CbxRebarType_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CbxRebarType_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("CbxRebarType_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CbxRebarType_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("CbxRebarType_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CbxRebarType_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("CbxRebarType_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbxt_Text_CZ() As String
            Get
                Return ResourceManager.GetString("cbxt_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbxt_Text_DE() As String
            Get
                Return ResourceManager.GetString("cbxt_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbxt_Text_EN() As String
            Get
                Return ResourceManager.GetString("cbxt_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbxt_Text_FR() As String
            Get
                Return ResourceManager.GetString("cbxt_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbxt_Text_IT() As String
            Get
                Return ResourceManager.GetString("cbxt_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbyb_Text_CZ() As String
            Get
                Return ResourceManager.GetString("cbyb_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbyb_Text_DE() As String
            Get
                Return ResourceManager.GetString("cbyb_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbyb_Text_EN() As String
            Get
                Return ResourceManager.GetString("cbyb_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbyb_Text_FR() As String
            Get
                Return ResourceManager.GetString("cbyb_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbyb_Text_IT() As String
            Get
                Return ResourceManager.GetString("cbyb_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbyt_Text_CZ() As String
            Get
                Return ResourceManager.GetString("cbyt_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbyt_Text_DE() As String
            Get
                Return ResourceManager.GetString("cbyt_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbyt_Text_EN() As String
            Get
                Return ResourceManager.GetString("cbyt_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbyt_Text_FR() As String
            Get
                Return ResourceManager.GetString("cbyt_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property cbyt_Text_IT() As String
            Get
                Return ResourceManager.GetString("cbyt_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CheckBoxRecheck_Text_CZ() As String
            Get
                Return ResourceManager.GetString("CheckBoxRecheck_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CheckBoxRecheck_Text_DE() As String
            Get
                Return ResourceManager.GetString("CheckBoxRecheck_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CheckBoxRecheck_Text_EN() As String
            Get
                Return ResourceManager.GetString("CheckBoxRecheck_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CheckBoxRecheck_Text_FR() As String
            Get
                Return ResourceManager.GetString("CheckBoxRecheck_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CheckBoxRecheck_Text_IT() As String
            Get
                Return ResourceManager.GetString("CheckBoxRecheck_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CheckBoxRecheck_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("CheckBoxRecheck_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CheckBoxRecheck_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("CheckBoxRecheck_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CheckBoxRecheck_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("CheckBoxRecheck_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CheckBoxRecheck_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("CheckBoxRecheck_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CheckBoxRecheck_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("CheckBoxRecheck_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clAs_HeaderText_CZ() As String
            Get
                Return ResourceManager.GetString("clAs_HeaderText_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clAs_HeaderText_DE() As String
            Get
                Return ResourceManager.GetString("clAs_HeaderText_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clAs_HeaderText_EN() As String
            Get
                Return ResourceManager.GetString("clAs_HeaderText_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clAs_HeaderText_FR() As String
            Get
                Return ResourceManager.GetString("clAs_HeaderText_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clAs_HeaderText_IT() As String
            Get
                Return ResourceManager.GetString("clAs_HeaderText_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clAs_ToolTipText_CZ() As String
            Get
                Return ResourceManager.GetString("clAs_ToolTipText_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clAs_ToolTipText_DE() As String
            Get
                Return ResourceManager.GetString("clAs_ToolTipText_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clAs_ToolTipText_EN() As String
            Get
                Return ResourceManager.GetString("clAs_ToolTipText_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clAs_ToolTipText_FR() As String
            Get
                Return ResourceManager.GetString("clAs_ToolTipText_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clAs_ToolTipText_IT() As String
            Get
                Return ResourceManager.GetString("clAs_ToolTipText_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clear_symbol1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("clear symbol1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrAll_HeaderText_CZ() As String
            Get
                Return ResourceManager.GetString("clReinfConstrAll_HeaderText_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrAll_HeaderText_DE() As String
            Get
                Return ResourceManager.GetString("clReinfConstrAll_HeaderText_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrAll_HeaderText_EN() As String
            Get
                Return ResourceManager.GetString("clReinfConstrAll_HeaderText_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrAll_HeaderText_FR() As String
            Get
                Return ResourceManager.GetString("clReinfConstrAll_HeaderText_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrAll_HeaderText_IT() As String
            Get
                Return ResourceManager.GetString("clReinfConstrAll_HeaderText_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrBottom_HeaderText_CZ() As String
            Get
                Return ResourceManager.GetString("clReinfConstrBottom_HeaderText_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrBottom_HeaderText_DE() As String
            Get
                Return ResourceManager.GetString("clReinfConstrBottom_HeaderText_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrBottom_HeaderText_EN() As String
            Get
                Return ResourceManager.GetString("clReinfConstrBottom_HeaderText_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrBottom_HeaderText_FR() As String
            Get
                Return ResourceManager.GetString("clReinfConstrBottom_HeaderText_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrBottom_HeaderText_IT() As String
            Get
                Return ResourceManager.GetString("clReinfConstrBottom_HeaderText_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrTop_HeaderText_CZ() As String
            Get
                Return ResourceManager.GetString("clReinfConstrTop_HeaderText_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrTop_HeaderText_DE() As String
            Get
                Return ResourceManager.GetString("clReinfConstrTop_HeaderText_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrTop_HeaderText_EN() As String
            Get
                Return ResourceManager.GetString("clReinfConstrTop_HeaderText_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrTop_HeaderText_FR() As String
            Get
                Return ResourceManager.GetString("clReinfConstrTop_HeaderText_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrTop_HeaderText_IT() As String
            Get
                Return ResourceManager.GetString("clReinfConstrTop_HeaderText_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrX_HeaderText_CZ() As String
            Get
                Return ResourceManager.GetString("clReinfConstrX_HeaderText_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrX_HeaderText_DE() As String
            Get
                Return ResourceManager.GetString("clReinfConstrX_HeaderText_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrX_HeaderText_EN() As String
            Get
                Return ResourceManager.GetString("clReinfConstrX_HeaderText_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrX_HeaderText_FR() As String
            Get
                Return ResourceManager.GetString("clReinfConstrX_HeaderText_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrX_HeaderText_IT() As String
            Get
                Return ResourceManager.GetString("clReinfConstrX_HeaderText_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrXbottom_HeaderText_CZ() As String
            Get
                Return ResourceManager.GetString("clReinfConstrXbottom_HeaderText_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrXbottom_HeaderText_DE() As String
            Get
                Return ResourceManager.GetString("clReinfConstrXbottom_HeaderText_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrXbottom_HeaderText_EN() As String
            Get
                Return ResourceManager.GetString("clReinfConstrXbottom_HeaderText_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrXbottom_HeaderText_FR() As String
            Get
                Return ResourceManager.GetString("clReinfConstrXbottom_HeaderText_FR", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
