Namespace My.Resources

    Partial Public Class Resources

        Public Shared ReadOnly Property nudSxTop_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("nudSxTop_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property nudSxTop_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("nudSxTop_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property nudSyBottom_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("nudSyBottom_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property nudSyBottom_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("nudSyBottom_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property nudSyBottom_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("nudSyBottom_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property nudSyBottom_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("nudSyBottom_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property nudSyBottom_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("nudSyBottom_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property nudSyDirection_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("nudSyDirection_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property nudSyDirection_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("nudSyDirection_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property nudSyDirection_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("nudSyDirection_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property nudSyDirection_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("nudSyDirection_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property nudSyDirection_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("nudSyDirection_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property nudSyTop_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("nudSyTop_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property nudSyTop_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("nudSyTop_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property nudSyTop_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("nudSyTop_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property nudSyTop_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("nudSyTop_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property nudSyTop_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("nudSyTop_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NUdxCover_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("NUdxCover_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NUdxCover_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("NUdxCover_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NUdxCover_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("NUdxCover_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NUdxCover_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("NUdxCover_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NUdxCover_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("NUdxCover_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Other_CZ() As String
            Get
                Return ResourceManager.GetString("Other_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Other_DE() As String
            Get
                Return ResourceManager.GetString("Other_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Other_EN() As String
            Get
                Return ResourceManager.GetString("Other_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Other_FR() As String
            Get
                Return ResourceManager.GetString("Other_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Other_IT() As String
            Get
                Return ResourceManager.GetString("Other_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PanelExpand_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("PanelExpand_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PanelExpand_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("PanelExpand_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PanelExpand_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("PanelExpand_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PanelExpand_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("PanelExpand_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PanelExpand_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("PanelExpand_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PictureBox1_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("PictureBox1_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PictureBox1_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("PictureBox1_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PictureBox1_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("PictureBox1_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PictureBox1_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("PictureBox1_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PictureBox1_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("PictureBox1_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PictureBox2_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("PictureBox2_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PictureBox2_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("PictureBox2_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PictureBox2_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("PictureBox2_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PictureBox2_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("PictureBox2_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PictureBox2_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("PictureBox2_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property plus_symbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("plus symbol", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property plus_symbol1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("plus symbol1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ProgressBar1_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("ProgressBar1_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ProgressBar1_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("ProgressBar1_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ProgressBar1_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("ProgressBar1_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ProgressBar1_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("ProgressBar1_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ProgressBar1_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("ProgressBar1_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbBaseAdditional_Text_CZ() As String
            Get
                Return ResourceManager.GetString("rbBaseAdditional_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbBaseAdditional_Text_DE() As String
            Get
                Return ResourceManager.GetString("rbBaseAdditional_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbBaseAdditional_Text_EN() As String
            Get
                Return ResourceManager.GetString("rbBaseAdditional_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbBaseAdditional_Text_FR() As String
            Get
                Return ResourceManager.GetString("rbBaseAdditional_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbBaseAdditional_Text_IT() As String
            Get
                Return ResourceManager.GetString("rbBaseAdditional_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbBaseAdditional_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("rbBaseAdditional_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbBaseAdditional_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("rbBaseAdditional_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbBaseAdditional_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("rbBaseAdditional_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbBaseAdditional_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("rbBaseAdditional_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbBaseAdditional_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("rbBaseAdditional_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCase_Text_CZ() As String
            Get
                Return ResourceManager.GetString("rbCase_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCase_Text_DE() As String
            Get
                Return ResourceManager.GetString("rbCase_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCase_Text_EN() As String
            Get
                Return ResourceManager.GetString("rbCase_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCase_Text_FR() As String
            Get
                Return ResourceManager.GetString("rbCase_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCase_Text_IT() As String
            Get
                Return ResourceManager.GetString("rbCase_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCoverfromSlab_Text_CZ() As String
            Get
                Return ResourceManager.GetString("rbCoverfromSlab_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCoverfromSlab_Text_DE() As String
            Get
                Return ResourceManager.GetString("rbCoverfromSlab_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCoverfromSlab_Text_EN() As String
            Get
                Return ResourceManager.GetString("rbCoverfromSlab_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCoverfromSlab_Text_FR() As String
            Get
                Return ResourceManager.GetString("rbCoverfromSlab_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCoverfromSlab_Text_IT() As String
            Get
                Return ResourceManager.GetString("rbCoverfromSlab_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCoverfromSlab_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("rbCoverfromSlab_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCoverfromSlab_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("rbCoverfromSlab_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCoverfromSlab_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("rbCoverfromSlab_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCoverfromSlab_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("rbCoverfromSlab_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCoverfromSlab_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("rbCoverfromSlab_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCoverValue_Text_CZ() As String
            Get
                Return ResourceManager.GetString("rbCoverValue_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCoverValue_Text_DE() As String
            Get
                Return ResourceManager.GetString("rbCoverValue_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCoverValue_Text_EN() As String
            Get
                Return ResourceManager.GetString("rbCoverValue_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCoverValue_Text_FR() As String
            Get
                Return ResourceManager.GetString("rbCoverValue_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCoverValue_Text_IT() As String
            Get
                Return ResourceManager.GetString("rbCoverValue_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCoverValue_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("rbCoverValue_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCoverValue_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("rbCoverValue_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCoverValue_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("rbCoverValue_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCoverValue_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("rbCoverValue_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCoverValue_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("rbCoverValue_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCritical_Text_CZ() As String
            Get
                Return ResourceManager.GetString("rbCritical_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCritical_Text_DE() As String
            Get
                Return ResourceManager.GetString("rbCritical_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCritical_Text_EN() As String
            Get
                Return ResourceManager.GetString("rbCritical_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCritical_Text_FR() As String
            Get
                Return ResourceManager.GetString("rbCritical_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbCritical_Text_IT() As String
            Get
                Return ResourceManager.GetString("rbCritical_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentEach_Text_CZ() As String
            Get
                Return ResourceManager.GetString("rbDifferentEach_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentEach_Text_DE() As String
            Get
                Return ResourceManager.GetString("rbDifferentEach_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentEach_Text_EN() As String
            Get
                Return ResourceManager.GetString("rbDifferentEach_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentEach_Text_FR() As String
            Get
                Return ResourceManager.GetString("rbDifferentEach_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentEach_Text_IT() As String
            Get
                Return ResourceManager.GetString("rbDifferentEach_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentEach_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("rbDifferentEach_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentEach_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("rbDifferentEach_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentEach_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("rbDifferentEach_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentEach_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("rbDifferentEach_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentEach_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("rbDifferentEach_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentTopBottom_Text_CZ() As String
            Get
                Return ResourceManager.GetString("rbDifferentTopBottom_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentTopBottom_Text_DE() As String
            Get
                Return ResourceManager.GetString("rbDifferentTopBottom_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentTopBottom_Text_EN() As String
            Get
                Return ResourceManager.GetString("rbDifferentTopBottom_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentTopBottom_Text_FR() As String
            Get
                Return ResourceManager.GetString("rbDifferentTopBottom_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentTopBottom_Text_IT() As String
            Get
                Return ResourceManager.GetString("rbDifferentTopBottom_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentTopBottom_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("rbDifferentTopBottom_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentTopBottom_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("rbDifferentTopBottom_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentTopBottom_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("rbDifferentTopBottom_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentTopBottom_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("rbDifferentTopBottom_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentTopBottom_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("rbDifferentTopBottom_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentXY_Text_CZ() As String
            Get
                Return ResourceManager.GetString("rbDifferentXY_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentXY_Text_DE() As String
            Get
                Return ResourceManager.GetString("rbDifferentXY_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentXY_Text_EN() As String
            Get
                Return ResourceManager.GetString("rbDifferentXY_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentXY_Text_FR() As String
            Get
                Return ResourceManager.GetString("rbDifferentXY_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentXY_Text_IT() As String
            Get
                Return ResourceManager.GetString("rbDifferentXY_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentXY_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("rbDifferentXY_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentXY_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("rbDifferentXY_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentXY_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("rbDifferentXY_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentXY_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("rbDifferentXY_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbDifferentXY_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("rbDifferentXY_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbEnvelope_Text_CZ() As String
            Get
                Return ResourceManager.GetString("rbEnvelope_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbEnvelope_Text_DE() As String
            Get
                Return ResourceManager.GetString("rbEnvelope_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbEnvelope_Text_EN() As String
            Get
                Return ResourceManager.GetString("rbEnvelope_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbEnvelope_Text_FR() As String
            Get
                Return ResourceManager.GetString("rbEnvelope_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbEnvelope_Text_IT() As String
            Get
                Return ResourceManager.GetString("rbEnvelope_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbNoBase_Text_CZ() As String
            Get
                Return ResourceManager.GetString("rbNoBase_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbNoBase_Text_DE() As String
            Get
                Return ResourceManager.GetString("rbNoBase_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbNoBase_Text_EN() As String
            Get
                Return ResourceManager.GetString("rbNoBase_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbNoBase_Text_FR() As String
            Get
                Return ResourceManager.GetString("rbNoBase_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbNoBase_Text_IT() As String
            Get
                Return ResourceManager.GetString("rbNoBase_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbNoBase_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("rbNoBase_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbNoBase_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("rbNoBase_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbNoBase_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("rbNoBase_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbNoBase_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("rbNoBase_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbNoBase_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("rbNoBase_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbSameforAll_Text_CZ() As String
            Get
                Return ResourceManager.GetString("rbSameforAll_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbSameforAll_Text_DE() As String
            Get
                Return ResourceManager.GetString("rbSameforAll_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbSameforAll_Text_EN() As String
            Get
                Return ResourceManager.GetString("rbSameforAll_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbSameforAll_Text_FR() As String
            Get
                Return ResourceManager.GetString("rbSameforAll_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbSameforAll_Text_IT() As String
            Get
                Return ResourceManager.GetString("rbSameforAll_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbSameforAll_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("rbSameforAll_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbSameforAll_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("rbSameforAll_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbSameforAll_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("rbSameforAll_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbSameforAll_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("rbSameforAll_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbSameforAll_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("rbSameforAll_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbSeparate_Text_CZ() As String
            Get
                Return ResourceManager.GetString("rbSeparate_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbSeparate_Text_DE() As String
            Get
                Return ResourceManager.GetString("rbSeparate_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbSeparate_Text_EN() As String
            Get
                Return ResourceManager.GetString("rbSeparate_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbSeparate_Text_FR() As String
            Get
                Return ResourceManager.GetString("rbSeparate_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbSeparate_Text_IT() As String
            Get
                Return ResourceManager.GetString("rbSeparate_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbSeparate_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("rbSeparate_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbSeparate_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("rbSeparate_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbSeparate_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("rbSeparate_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbSeparate_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("rbSeparate_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbSeparate_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("rbSeparate_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbTogether_Text_CZ() As String
            Get
                Return ResourceManager.GetString("rbTogether_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbTogether_Text_DE() As String
            Get
                Return ResourceManager.GetString("rbTogether_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbTogether_Text_EN() As String
            Get
                Return ResourceManager.GetString("rbTogether_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbTogether_Text_FR() As String
            Get
                Return ResourceManager.GetString("rbTogether_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbTogether_Text_IT() As String
            Get
                Return ResourceManager.GetString("rbTogether_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbTogether_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("rbTogether_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbTogether_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("rbTogether_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbTogether_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("rbTogether_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbTogether_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("rbTogether_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property rbTogether_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("rbTogether_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ReleaseNotes() As String
            Get
                Return ResourceManager.GetString("ReleaseNotes", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property save_list() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("save list", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property saveicon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("saveicon", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property saveicon1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("saveicon1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property SEG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SEG", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property SEG1() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("SEG1", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Public Shared ReadOnly Property setttings() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("setttings", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property SLS1_CZ() As String
            Get
                Return ResourceManager.GetString("SLS1_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SLS1_DE() As String
            Get
                Return ResourceManager.GetString("SLS1_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SLS1_EN() As String
            Get
                Return ResourceManager.GetString("SLS1_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SLS1_FR() As String
            Get
                Return ResourceManager.GetString("SLS1_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SLS1_IT() As String
            Get
                Return ResourceManager.GetString("SLS1_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SLS2_CZ() As String
            Get
                Return ResourceManager.GetString("SLS2_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SLS2_DE() As String
            Get
                Return ResourceManager.GetString("SLS2_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SLS2_EN() As String
            Get
                Return ResourceManager.GetString("SLS2_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SLS2_FR() As String
            Get
                Return ResourceManager.GetString("SLS2_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SLS2_IT() As String
            Get
                Return ResourceManager.GetString("SLS2_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SLS3_CZ() As String
            Get
                Return ResourceManager.GetString("SLS3_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SLS3_DE() As String
            Get
                Return ResourceManager.GetString("SLS3_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SLS3_EN() As String
            Get
                Return ResourceManager.GetString("SLS3_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SLS3_FR() As String
            Get
                Return ResourceManager.GetString("SLS3_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SLS3_IT() As String
            Get
                Return ResourceManager.GetString("SLS3_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext1_CZ() As String
            Get
                Return ResourceManager.GetString("str_errortext1_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext1_DE() As String
            Get
                Return ResourceManager.GetString("str_errortext1_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext1_EN() As String
            Get
                Return ResourceManager.GetString("str_errortext1_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext1_FR() As String
            Get
                Return ResourceManager.GetString("str_errortext1_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext1_IT() As String
            Get
                Return ResourceManager.GetString("str_errortext1_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext2_CZ() As String
            Get
                Return ResourceManager.GetString("str_errortext2_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext2_DE() As String
            Get
                Return ResourceManager.GetString("str_errortext2_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext2_EN() As String
            Get
                Return ResourceManager.GetString("str_errortext2_EN", resourceCulture)
            End Get
        End Property

    End Class
End Namespace
