Namespace My.Resources

    Partial Public Class Resources

        Public Shared ReadOnly Property tbReinfAreaTopReinf_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaTopReinf_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaTopReinf_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaTopReinf_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaxBottom_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaxBottom_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaxBottom_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaxBottom_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaxBottom_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaxBottom_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaxBottom_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaxBottom_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaxBottom_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaxBottom_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaxDirection_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaxDirection_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaxDirection_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaxDirection_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaxDirection_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaxDirection_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaxDirection_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaxDirection_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaxDirection_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaxDirection_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaxTop_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaxTop_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaxTop_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaxTop_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaxTop_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaxTop_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaxTop_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaxTop_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaxTop_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaxTop_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreayBottom_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tbReinfAreayBottom_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreayBottom_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tbReinfAreayBottom_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreayBottom_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tbReinfAreayBottom_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreayBottom_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tbReinfAreayBottom_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreayBottom_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tbReinfAreayBottom_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreayDirection_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tbReinfAreayDirection_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreayDirection_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tbReinfAreayDirection_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreayDirection_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tbReinfAreayDirection_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreayDirection_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tbReinfAreayDirection_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreayDirection_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tbReinfAreayDirection_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreayTop_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tbReinfAreayTop_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreayTop_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tbReinfAreayTop_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreayTop_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tbReinfAreayTop_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreayTop_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tbReinfAreayTop_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreayTop_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tbReinfAreayTop_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqAll_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tbReqAll_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqAll_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tbReqAll_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqAll_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tbReqAll_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqAll_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tbReqAll_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqAll_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tbReqAll_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqBottomReinf_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tbReqBottomReinf_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqBottomReinf_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tbReqBottomReinf_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqBottomReinf_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tbReqBottomReinf_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqBottomReinf_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tbReqBottomReinf_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqBottomReinf_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tbReqBottomReinf_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqTopReinf_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tbReqTopReinf_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqTopReinf_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tbReqTopReinf_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqTopReinf_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tbReqTopReinf_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqTopReinf_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tbReqTopReinf_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqTopReinf_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tbReqTopReinf_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqxBottom_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tbReqxBottom_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqxBottom_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tbReqxBottom_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqxBottom_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tbReqxBottom_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqxBottom_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tbReqxBottom_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqxBottom_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tbReqxBottom_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqxDirection_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tbReqxDirection_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqxDirection_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tbReqxDirection_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqxDirection_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tbReqxDirection_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqxDirection_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tbReqxDirection_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqxDirection_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tbReqxDirection_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqxTop_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tbReqxTop_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqxTop_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tbReqxTop_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqxTop_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tbReqxTop_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqxTop_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tbReqxTop_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqxTop_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tbReqxTop_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqyBottom_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tbReqyBottom_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqyBottom_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tbReqyBottom_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqyBottom_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tbReqyBottom_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqyBottom_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tbReqyBottom_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqyBottom_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tbReqyBottom_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqyDirection_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tbReqyDirection_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqyDirection_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tbReqyDirection_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqyDirection_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tbReqyDirection_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqyDirection_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tbReqyDirection_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqyDirection_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tbReqyDirection_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqyTop_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tbReqyTop_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqyTop_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tbReqyTop_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqyTop_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tbReqyTop_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqyTop_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tbReqyTop_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReqyTop_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tbReqyTop_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tcBaseReinf_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tcBaseReinf_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tcBaseReinf_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tcBaseReinf_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tcBaseReinf_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tcBaseReinf_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tcBaseReinf_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tcBaseReinf_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tcBaseReinf_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tcBaseReinf_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tcMain_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tcMain_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tcMain_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tcMain_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tcMain_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tcMain_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tcMain_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tcMain_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tcMain_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tcMain_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseAllLayers_Text_CZ() As String
            Get
                Return ResourceManager.GetString("tpBaseAllLayers_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseAllLayers_Text_DE() As String
            Get
                Return ResourceManager.GetString("tpBaseAllLayers_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseAllLayers_Text_EN() As String
            Get
                Return ResourceManager.GetString("tpBaseAllLayers_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseAllLayers_Text_FR() As String
            Get
                Return ResourceManager.GetString("tpBaseAllLayers_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseAllLayers_Text_IT() As String
            Get
                Return ResourceManager.GetString("tpBaseAllLayers_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseAllLayers_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tpBaseAllLayers_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseAllLayers_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tpBaseAllLayers_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseAllLayers_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tpBaseAllLayers_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseAllLayers_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tpBaseAllLayers_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseAllLayers_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tpBaseAllLayers_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseBottomReinf_Text_CZ() As String
            Get
                Return ResourceManager.GetString("tpBaseBottomReinf_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseBottomReinf_Text_DE() As String
            Get
                Return ResourceManager.GetString("tpBaseBottomReinf_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseBottomReinf_Text_EN() As String
            Get
                Return ResourceManager.GetString("tpBaseBottomReinf_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseBottomReinf_Text_FR() As String
            Get
                Return ResourceManager.GetString("tpBaseBottomReinf_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseBottomReinf_Text_IT() As String
            Get
                Return ResourceManager.GetString("tpBaseBottomReinf_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseBottomReinf_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tpBaseBottomReinf_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseBottomReinf_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tpBaseBottomReinf_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseBottomReinf_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tpBaseBottomReinf_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseBottomReinf_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tpBaseBottomReinf_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseBottomReinf_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tpBaseBottomReinf_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseTopReinf_Text_CZ() As String
            Get
                Return ResourceManager.GetString("tpBaseTopReinf_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseTopReinf_Text_DE() As String
            Get
                Return ResourceManager.GetString("tpBaseTopReinf_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseTopReinf_Text_EN() As String
            Get
                Return ResourceManager.GetString("tpBaseTopReinf_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseTopReinf_Text_FR() As String
            Get
                Return ResourceManager.GetString("tpBaseTopReinf_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseTopReinf_Text_IT() As String
            Get
                Return ResourceManager.GetString("tpBaseTopReinf_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseTopReinf_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tpBaseTopReinf_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseTopReinf_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tpBaseTopReinf_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseTopReinf_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tpBaseTopReinf_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseTopReinf_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tpBaseTopReinf_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseTopReinf_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tpBaseTopReinf_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexBottom_Text_CZ() As String
            Get
                Return ResourceManager.GetString("tpBasexBottom_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexBottom_Text_DE() As String
            Get
                Return ResourceManager.GetString("tpBasexBottom_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexBottom_Text_EN() As String
            Get
                Return ResourceManager.GetString("tpBasexBottom_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexBottom_Text_FR() As String
            Get
                Return ResourceManager.GetString("tpBasexBottom_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexBottom_Text_IT() As String
            Get
                Return ResourceManager.GetString("tpBasexBottom_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexBottom_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tpBasexBottom_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexBottom_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tpBasexBottom_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexBottom_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tpBasexBottom_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexBottom_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tpBasexBottom_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexBottom_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tpBasexBottom_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexDirection_Text_CZ() As String
            Get
                Return ResourceManager.GetString("tpBasexDirection_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexDirection_Text_DE() As String
            Get
                Return ResourceManager.GetString("tpBasexDirection_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexDirection_Text_EN() As String
            Get
                Return ResourceManager.GetString("tpBasexDirection_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexDirection_Text_FR() As String
            Get
                Return ResourceManager.GetString("tpBasexDirection_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexDirection_Text_IT() As String
            Get
                Return ResourceManager.GetString("tpBasexDirection_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexDirection_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tpBasexDirection_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexDirection_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tpBasexDirection_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexDirection_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tpBasexDirection_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexDirection_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tpBasexDirection_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexDirection_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tpBasexDirection_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexTop_Text_CZ() As String
            Get
                Return ResourceManager.GetString("tpBasexTop_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexTop_Text_DE() As String
            Get
                Return ResourceManager.GetString("tpBasexTop_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexTop_Text_EN() As String
            Get
                Return ResourceManager.GetString("tpBasexTop_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexTop_Text_FR() As String
            Get
                Return ResourceManager.GetString("tpBasexTop_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexTop_Text_IT() As String
            Get
                Return ResourceManager.GetString("tpBasexTop_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexTop_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tpBasexTop_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexTop_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tpBasexTop_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexTop_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tpBasexTop_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexTop_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tpBasexTop_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBasexTop_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tpBasexTop_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseYBottom_Text_CZ() As String
            Get
                Return ResourceManager.GetString("tpBaseYBottom_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseYBottom_Text_DE() As String
            Get
                Return ResourceManager.GetString("tpBaseYBottom_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseYBottom_Text_EN() As String
            Get
                Return ResourceManager.GetString("tpBaseYBottom_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseYBottom_Text_FR() As String
            Get
                Return ResourceManager.GetString("tpBaseYBottom_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseYBottom_Text_IT() As String
            Get
                Return ResourceManager.GetString("tpBaseYBottom_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseYBottom_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tpBaseYBottom_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseYBottom_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tpBaseYBottom_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseYBottom_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tpBaseYBottom_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseYBottom_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tpBaseYBottom_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseYBottom_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tpBaseYBottom_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseyDirection_Text_CZ() As String
            Get
                Return ResourceManager.GetString("tpBaseyDirection_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseyDirection_Text_DE() As String
            Get
                Return ResourceManager.GetString("tpBaseyDirection_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseyDirection_Text_EN() As String
            Get
                Return ResourceManager.GetString("tpBaseyDirection_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseyDirection_Text_FR() As String
            Get
                Return ResourceManager.GetString("tpBaseyDirection_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseyDirection_Text_IT() As String
            Get
                Return ResourceManager.GetString("tpBaseyDirection_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseyDirection_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tpBaseyDirection_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseyDirection_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tpBaseyDirection_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseyDirection_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tpBaseyDirection_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseyDirection_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tpBaseyDirection_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseyDirection_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tpBaseyDirection_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseyTop_Text_CZ() As String
            Get
                Return ResourceManager.GetString("tpBaseyTop_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseyTop_Text_DE() As String
            Get
                Return ResourceManager.GetString("tpBaseyTop_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseyTop_Text_EN() As String
            Get
                Return ResourceManager.GetString("tpBaseyTop_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseyTop_Text_FR() As String
            Get
                Return ResourceManager.GetString("tpBaseyTop_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseyTop_Text_IT() As String
            Get
                Return ResourceManager.GetString("tpBaseyTop_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseyTop_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tpBaseyTop_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseyTop_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tpBaseyTop_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseyTop_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tpBaseyTop_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseyTop_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tpBaseyTop_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tpBaseyTop_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tpBaseyTop_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property txtMeldungHandbuch_CZ() As String
            Get
                Return ResourceManager.GetString("txtMeldungHandbuch_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property txtMeldungHandbuch_DE() As String
            Get
                Return ResourceManager.GetString("txtMeldungHandbuch_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property txtMeldungHandbuch_EN() As String
            Get
                Return ResourceManager.GetString("txtMeldungHandbuch_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property txtMeldungHandbuch_FR() As String
            Get
                Return ResourceManager.GetString("txtMeldungHandbuch_FR", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
