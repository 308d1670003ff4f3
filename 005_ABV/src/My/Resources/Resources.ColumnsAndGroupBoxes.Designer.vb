Namespace My.Resources

    Partial Public Class Resources

        Public Shared ReadOnly Property clReinfConstrXbottom_HeaderText_IT() As String
            Get
                Return ResourceManager.GetString("clReinfConstrXbottom_HeaderText_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrXtop_HeaderText_CZ() As String
            Get
                Return ResourceManager.GetString("clReinfConstrXtop_HeaderText_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrXtop_HeaderText_DE() As String
            Get
                Return ResourceManager.GetString("clReinfConstrXtop_HeaderText_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrXtop_HeaderText_EN() As String
            Get
                Return ResourceManager.GetString("clReinfConstrXtop_HeaderText_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrXtop_HeaderText_FR() As String
            Get
                Return ResourceManager.GetString("clReinfConstrXtop_HeaderText_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrXtop_HeaderText_IT() As String
            Get
                Return ResourceManager.GetString("clReinfConstrXtop_HeaderText_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrY_HeaderText_CZ() As String
            Get
                Return ResourceManager.GetString("clReinfConstrY_HeaderText_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrY_HeaderText_DE() As String
            Get
                Return ResourceManager.GetString("clReinfConstrY_HeaderText_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrY_HeaderText_EN() As String
            Get
                Return ResourceManager.GetString("clReinfConstrY_HeaderText_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrY_HeaderText_FR() As String
            Get
                Return ResourceManager.GetString("clReinfConstrY_HeaderText_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrY_HeaderText_IT() As String
            Get
                Return ResourceManager.GetString("clReinfConstrY_HeaderText_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrYbottom_HeaderText_CZ() As String
            Get
                Return ResourceManager.GetString("clReinfConstrYbottom_HeaderText_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrYbottom_HeaderText_DE() As String
            Get
                Return ResourceManager.GetString("clReinfConstrYbottom_HeaderText_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrYbottom_HeaderText_EN() As String
            Get
                Return ResourceManager.GetString("clReinfConstrYbottom_HeaderText_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrYbottom_HeaderText_FR() As String
            Get
                Return ResourceManager.GetString("clReinfConstrYbottom_HeaderText_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrYbottom_HeaderText_IT() As String
            Get
                Return ResourceManager.GetString("clReinfConstrYbottom_HeaderText_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrYtop_HeaderText_CZ() As String
            Get
                Return ResourceManager.GetString("clReinfConstrYtop_HeaderText_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrYtop_HeaderText_DE() As String
            Get
                Return ResourceManager.GetString("clReinfConstrYtop_HeaderText_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrYtop_HeaderText_EN() As String
            Get
                Return ResourceManager.GetString("clReinfConstrYtop_HeaderText_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrYtop_HeaderText_FR() As String
            Get
                Return ResourceManager.GetString("clReinfConstrYtop_HeaderText_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property clReinfConstrYtop_HeaderText_IT() As String
            Get
                Return ResourceManager.GetString("clReinfConstrYtop_HeaderText_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnDiameter_HeaderText_CZ() As String
            Get
                Return ResourceManager.GetString("ColumnDiameter_HeaderText_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnDiameter_HeaderText_DE() As String
            Get
                Return ResourceManager.GetString("ColumnDiameter_HeaderText_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnDiameter_HeaderText_EN() As String
            Get
                Return ResourceManager.GetString("ColumnDiameter_HeaderText_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnDiameter_HeaderText_FR() As String
            Get
                Return ResourceManager.GetString("ColumnDiameter_HeaderText_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnDiameter_HeaderText_IT() As String
            Get
                Return ResourceManager.GetString("ColumnDiameter_HeaderText_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnDiameter_ToolTipText_CZ() As String
            Get
                Return ResourceManager.GetString("ColumnDiameter_ToolTipText_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnDiameter_ToolTipText_DE() As String
            Get
                Return ResourceManager.GetString("ColumnDiameter_ToolTipText_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnDiameter_ToolTipText_EN() As String
            Get
                Return ResourceManager.GetString("ColumnDiameter_ToolTipText_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnDiameter_ToolTipText_FR() As String
            Get
                Return ResourceManager.GetString("ColumnDiameter_ToolTipText_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnDiameter_ToolTipText_IT() As String
            Get
                Return ResourceManager.GetString("ColumnDiameter_ToolTipText_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionAll_HeaderText_CZ() As String
            Get
                Return ResourceManager.GetString("ColumnOptionAll_HeaderText_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionAll_HeaderText_DE() As String
            Get
                Return ResourceManager.GetString("ColumnOptionAll_HeaderText_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionAll_HeaderText_EN() As String
            Get
                Return ResourceManager.GetString("ColumnOptionAll_HeaderText_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionAll_HeaderText_FR() As String
            Get
                Return ResourceManager.GetString("ColumnOptionAll_HeaderText_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionAll_HeaderText_IT() As String
            Get
                Return ResourceManager.GetString("ColumnOptionAll_HeaderText_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionBottom_HeaderText_CZ() As String
            Get
                Return ResourceManager.GetString("ColumnOptionBottom_HeaderText_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionBottom_HeaderText_DE() As String
            Get
                Return ResourceManager.GetString("ColumnOptionBottom_HeaderText_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionBottom_HeaderText_EN() As String
            Get
                Return ResourceManager.GetString("ColumnOptionBottom_HeaderText_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionBottom_HeaderText_FR() As String
            Get
                Return ResourceManager.GetString("ColumnOptionBottom_HeaderText_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionBottom_HeaderText_IT() As String
            Get
                Return ResourceManager.GetString("ColumnOptionBottom_HeaderText_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionTop_HeaderText_CZ() As String
            Get
                Return ResourceManager.GetString("ColumnOptionTop_HeaderText_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionTop_HeaderText_DE() As String
            Get
                Return ResourceManager.GetString("ColumnOptionTop_HeaderText_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionTop_HeaderText_EN() As String
            Get
                Return ResourceManager.GetString("ColumnOptionTop_HeaderText_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionTop_HeaderText_FR() As String
            Get
                Return ResourceManager.GetString("ColumnOptionTop_HeaderText_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionTop_HeaderText_IT() As String
            Get
                Return ResourceManager.GetString("ColumnOptionTop_HeaderText_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionX_HeaderText_CZ() As String
            Get
                Return ResourceManager.GetString("ColumnOptionX_HeaderText_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionX_HeaderText_DE() As String
            Get
                Return ResourceManager.GetString("ColumnOptionX_HeaderText_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionX_HeaderText_EN() As String
            Get
                Return ResourceManager.GetString("ColumnOptionX_HeaderText_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionX_HeaderText_FR() As String
            Get
                Return ResourceManager.GetString("ColumnOptionX_HeaderText_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionX_HeaderText_IT() As String
            Get
                Return ResourceManager.GetString("ColumnOptionX_HeaderText_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionXBottom_HeaderText_CZ() As String
            Get
                Return ResourceManager.GetString("ColumnOptionXBottom_HeaderText_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionXBottom_HeaderText_DE() As String
            Get
                Return ResourceManager.GetString("ColumnOptionXBottom_HeaderText_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionXBottom_HeaderText_EN() As String
            Get
                Return ResourceManager.GetString("ColumnOptionXBottom_HeaderText_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionXBottom_HeaderText_FR() As String
            Get
                Return ResourceManager.GetString("ColumnOptionXBottom_HeaderText_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionXBottom_HeaderText_IT() As String
            Get
                Return ResourceManager.GetString("ColumnOptionXBottom_HeaderText_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionXTop_HeaderText_CZ() As String
            Get
                Return ResourceManager.GetString("ColumnOptionXTop_HeaderText_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionXTop_HeaderText_DE() As String
            Get
                Return ResourceManager.GetString("ColumnOptionXTop_HeaderText_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionXTop_HeaderText_EN() As String
            Get
                Return ResourceManager.GetString("ColumnOptionXTop_HeaderText_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionXTop_HeaderText_FR() As String
            Get
                Return ResourceManager.GetString("ColumnOptionXTop_HeaderText_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionXTop_HeaderText_IT() As String
            Get
                Return ResourceManager.GetString("ColumnOptionXTop_HeaderText_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionY_HeaderText_CZ() As String
            Get
                Return ResourceManager.GetString("ColumnOptionY_HeaderText_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionY_HeaderText_DE() As String
            Get
                Return ResourceManager.GetString("ColumnOptionY_HeaderText_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionY_HeaderText_EN() As String
            Get
                Return ResourceManager.GetString("ColumnOptionY_HeaderText_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionY_HeaderText_FR() As String
            Get
                Return ResourceManager.GetString("ColumnOptionY_HeaderText_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionY_HeaderText_IT() As String
            Get
                Return ResourceManager.GetString("ColumnOptionY_HeaderText_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionYBottom_HeaderText_CZ() As String
            Get
                Return ResourceManager.GetString("ColumnOptionYBottom_HeaderText_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionYBottom_HeaderText_DE() As String
            Get
                Return ResourceManager.GetString("ColumnOptionYBottom_HeaderText_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionYBottom_HeaderText_EN() As String
            Get
                Return ResourceManager.GetString("ColumnOptionYBottom_HeaderText_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionYBottom_HeaderText_FR() As String
            Get
                Return ResourceManager.GetString("ColumnOptionYBottom_HeaderText_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionYBottom_HeaderText_IT() As String
            Get
                Return ResourceManager.GetString("ColumnOptionYBottom_HeaderText_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionYTop_HeaderText_CZ() As String
            Get
                Return ResourceManager.GetString("ColumnOptionYTop_HeaderText_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionYTop_HeaderText_DE() As String
            Get
                Return ResourceManager.GetString("ColumnOptionYTop_HeaderText_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionYTop_HeaderText_EN() As String
            Get
                Return ResourceManager.GetString("ColumnOptionYTop_HeaderText_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionYTop_HeaderText_FR() As String
            Get
                Return ResourceManager.GetString("ColumnOptionYTop_HeaderText_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnOptionYTop_HeaderText_IT() As String
            Get
                Return ResourceManager.GetString("ColumnOptionYTop_HeaderText_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnSpacing_HeaderText_CZ() As String
            Get
                Return ResourceManager.GetString("ColumnSpacing_HeaderText_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnSpacing_HeaderText_DE() As String
            Get
                Return ResourceManager.GetString("ColumnSpacing_HeaderText_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnSpacing_HeaderText_EN() As String
            Get
                Return ResourceManager.GetString("ColumnSpacing_HeaderText_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnSpacing_HeaderText_FR() As String
            Get
                Return ResourceManager.GetString("ColumnSpacing_HeaderText_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnSpacing_HeaderText_IT() As String
            Get
                Return ResourceManager.GetString("ColumnSpacing_HeaderText_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnSpacing_ToolTipText_CZ() As String
            Get
                Return ResourceManager.GetString("ColumnSpacing_ToolTipText_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnSpacing_ToolTipText_DE() As String
            Get
                Return ResourceManager.GetString("ColumnSpacing_ToolTipText_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnSpacing_ToolTipText_EN() As String
            Get
                Return ResourceManager.GetString("ColumnSpacing_ToolTipText_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnSpacing_ToolTipText_FR() As String
            Get
                Return ResourceManager.GetString("ColumnSpacing_ToolTipText_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnSpacing_ToolTipText_IT() As String
            Get
                Return ResourceManager.GetString("ColumnSpacing_ToolTipText_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property dgvReinfConstr_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("dgvReinfConstr_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property dgvReinfConstr_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("dgvReinfConstr_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property dgvReinfConstr_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("dgvReinfConstr_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property dgvReinfConstr_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("dgvReinfConstr_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property dgvReinfConstr_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("dgvReinfConstr_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property frmMain_Text_CZ() As String
            Get
                Return ResourceManager.GetString("frmMain_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property frmMain_Text_DE() As String
            Get
                Return ResourceManager.GetString("frmMain_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property frmMain_Text_EN() As String
            Get
                Return ResourceManager.GetString("frmMain_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property frmMain_Text_FR() As String
            Get
                Return ResourceManager.GetString("frmMain_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property frmMain_Text_IT() As String
            Get
                Return ResourceManager.GetString("frmMain_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property fuss() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fuss", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property gbBaseReinf_Text_CZ() As String
            Get
                Return ResourceManager.GetString("gbBaseReinf_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbBaseReinf_Text_DE() As String
            Get
                Return ResourceManager.GetString("gbBaseReinf_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbBaseReinf_Text_EN() As String
            Get
                Return ResourceManager.GetString("gbBaseReinf_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbBaseReinf_Text_FR() As String
            Get
                Return ResourceManager.GetString("gbBaseReinf_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbBaseReinf_Text_IT() As String
            Get
                Return ResourceManager.GetString("gbBaseReinf_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbBaseReinf_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("gbBaseReinf_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbBaseReinf_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("gbBaseReinf_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbBaseReinf_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("gbBaseReinf_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbBaseReinf_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("gbBaseReinf_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbBaseReinf_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("gbBaseReinf_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbColumns_Text_CZ() As String
            Get
                Return ResourceManager.GetString("gbColumns_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbColumns_Text_DE() As String
            Get
                Return ResourceManager.GetString("gbColumns_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbColumns_Text_EN() As String
            Get
                Return ResourceManager.GetString("gbColumns_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbColumns_Text_FR() As String
            Get
                Return ResourceManager.GetString("gbColumns_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbColumns_Text_IT() As String
            Get
                Return ResourceManager.GetString("gbColumns_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbLayers_Text_CZ() As String
            Get
                Return ResourceManager.GetString("gbLayers_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbLayers_Text_DE() As String
            Get
                Return ResourceManager.GetString("gbLayers_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbLayers_Text_EN() As String
            Get
                Return ResourceManager.GetString("gbLayers_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbLayers_Text_FR() As String
            Get
                Return ResourceManager.GetString("gbLayers_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbLayers_Text_IT() As String
            Get
                Return ResourceManager.GetString("gbLayers_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbLayers_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("gbLayers_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbLayers_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("gbLayers_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbLayers_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("gbLayers_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbLayers_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("gbLayers_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbLayers_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("gbLayers_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbLayerSelect_Text_CZ() As String
            Get
                Return ResourceManager.GetString("gbLayerSelect_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbLayerSelect_Text_DE() As String
            Get
                Return ResourceManager.GetString("gbLayerSelect_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbLayerSelect_Text_EN() As String
            Get
                Return ResourceManager.GetString("gbLayerSelect_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbLayerSelect_Text_FR() As String
            Get
                Return ResourceManager.GetString("gbLayerSelect_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbLayerSelect_Text_IT() As String
            Get
                Return ResourceManager.GetString("gbLayerSelect_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbSlabOptions_Text_CZ() As String
            Get
                Return ResourceManager.GetString("gbSlabOptions_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbSlabOptions_Text_DE() As String
            Get
                Return ResourceManager.GetString("gbSlabOptions_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbSlabOptions_Text_EN() As String
            Get
                Return ResourceManager.GetString("gbSlabOptions_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbSlabOptions_Text_FR() As String
            Get
                Return ResourceManager.GetString("gbSlabOptions_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbSlabOptions_Text_IT() As String
            Get
                Return ResourceManager.GetString("gbSlabOptions_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbSlabOptions_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("gbSlabOptions_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbSlabOptions_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("gbSlabOptions_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbSlabOptions_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("gbSlabOptions_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbSlabOptions_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("gbSlabOptions_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbSlabOptions_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("gbSlabOptions_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbxReinfParams_Text_CZ() As String
            Get
                Return ResourceManager.GetString("gbxReinfParams_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbxReinfParams_Text_DE() As String
            Get
                Return ResourceManager.GetString("gbxReinfParams_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbxReinfParams_Text_EN() As String
            Get
                Return ResourceManager.GetString("gbxReinfParams_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbxReinfParams_Text_FR() As String
            Get
                Return ResourceManager.GetString("gbxReinfParams_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbxReinfParams_Text_IT() As String
            Get
                Return ResourceManager.GetString("gbxReinfParams_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbxReinfParams_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("gbxReinfParams_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbxReinfParams_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("gbxReinfParams_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbxReinfParams_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("gbxReinfParams_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbxReinfParams_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("gbxReinfParams_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property gbxReinfParams_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("gbxReinfParams_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property GridReinfParams_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("GridReinfParams_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property GridReinfParams_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("GridReinfParams_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property GridReinfParams_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("GridReinfParams_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property GridReinfParams_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("GridReinfParams_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property GridReinfParams_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("GridReinfParams_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property GroupBox2_Text_CZ() As String
            Get
                Return ResourceManager.GetString("GroupBox2_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property GroupBox2_Text_DE() As String
            Get
                Return ResourceManager.GetString("GroupBox2_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property GroupBox2_Text_EN() As String
            Get
                Return ResourceManager.GetString("GroupBox2_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property GroupBox2_Text_FR() As String
            Get
                Return ResourceManager.GetString("GroupBox2_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property GroupBox2_Text_IT() As String
            Get
                Return ResourceManager.GetString("GroupBox2_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property GroupBox2_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("GroupBox2_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property GroupBox2_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("GroupBox2_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property GroupBox2_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("GroupBox2_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property GroupBox2_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("GroupBox2_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property GroupBox2_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("GroupBox2_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property kopf() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kopf", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property kopf_print() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kopf_print", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property Label1_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label1_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label1_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label1_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label1_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label1_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label1_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label1_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label1_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label1_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label1_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label1_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label1_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label1_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label1_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label1_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label1_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label1_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label1_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label1_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label10_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label10_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label10_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label10_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label10_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label10_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label10_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label10_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label10_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label10_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label10_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label10_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label10_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label10_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label10_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label10_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label10_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label10_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label10_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label10_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label11_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label11_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label11_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label11_Text_DE", resourceCulture)
            End Get
        End Property

    End Class
End Namespace
