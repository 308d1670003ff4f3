Option Strict On
Option Explicit On

Namespace My.Resources

    Partial Public Class Resources

        Public Shared ReadOnly Property Label31_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label31_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label31_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label31_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label31_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label31_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label31_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label31_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label31_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label31_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label31_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label31_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label31_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label31_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label32_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label32_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label32_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label32_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label32_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label32_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label32_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label32_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label32_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label32_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label32_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label32_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label32_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label32_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label32_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label32_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label32_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label32_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label32_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label32_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label33_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label33_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label33_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label33_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label33_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label33_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label33_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label33_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label33_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label33_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label33_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label33_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label33_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label33_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label33_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label33_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label33_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label33_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label33_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label33_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label34_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label34_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label34_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label34_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label34_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label34_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label34_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label34_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label34_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label34_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label34_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label34_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label34_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label34_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label34_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label34_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label34_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label34_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label34_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label34_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label35_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label35_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label35_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label35_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label35_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label35_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label35_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label35_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label35_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label35_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label35_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label35_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label35_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label35_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label35_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label35_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label35_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label35_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label35_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label35_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label36_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label36_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label36_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label36_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label36_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label36_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label36_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label36_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label36_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label36_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label36_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label36_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label36_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label36_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label36_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label36_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label36_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label36_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label36_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label36_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label37_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label37_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label37_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label37_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label37_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label37_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label37_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label37_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label37_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label37_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label37_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label37_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label37_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label37_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label37_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label37_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label37_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label37_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label37_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label37_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label38_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label38_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label38_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label38_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label38_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label38_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label38_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label38_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label38_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label38_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label38_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label38_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label38_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label38_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label38_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label38_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label38_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label38_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label38_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label38_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label39_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label39_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label39_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label39_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label39_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label39_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label39_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label39_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label39_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label39_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label39_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label39_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label39_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label39_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label39_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label39_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label39_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label39_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label39_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label39_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label4_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label4_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label4_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label4_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label4_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label4_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label4_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label4_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label4_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label4_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label4_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label4_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label4_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label4_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label4_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label4_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label4_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label4_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label4_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label4_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label40_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label40_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label40_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label40_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label40_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label40_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label40_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label40_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label40_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label40_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label40_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label40_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label40_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label40_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label40_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label40_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label40_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label40_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label40_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label40_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label41_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label41_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label41_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label41_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label41_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label41_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label41_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label41_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label41_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label41_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label41_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label41_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label41_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label41_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label41_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label41_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label41_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label41_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label41_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label41_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label42_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label42_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label42_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label42_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label42_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label42_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label42_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label42_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label42_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label42_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label42_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label42_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label42_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label42_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label42_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label42_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label42_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label42_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label42_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label42_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label43_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label43_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label43_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label43_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label43_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label43_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label43_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label43_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label43_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label43_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label43_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label43_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label43_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label43_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label43_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label43_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label43_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label43_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label43_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label43_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label44_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label44_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label44_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label44_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label44_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label44_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label44_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label44_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label44_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label44_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label44_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label44_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label44_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label44_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label44_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label44_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label44_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label44_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label44_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label44_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label45_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label45_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label45_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label45_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label45_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label45_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label45_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label45_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label45_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label45_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label45_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label45_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label45_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label45_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label45_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label45_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label45_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label45_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label45_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label45_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label46_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label46_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label46_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label46_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label46_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label46_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label46_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label46_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label46_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label46_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label46_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label46_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label46_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label46_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label46_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label46_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label46_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label46_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label46_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label46_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label47_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label47_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label47_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label47_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label47_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label47_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label47_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label47_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label47_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label47_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label47_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label47_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label47_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label47_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label47_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label47_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label47_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label47_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label47_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label47_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label48_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label48_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label48_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label48_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label48_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label48_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label48_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label48_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label48_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label48_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label48_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label48_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label48_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label48_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label48_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label48_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label48_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label48_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label48_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label48_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label49_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label49_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label49_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label49_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label49_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label49_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label49_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label49_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label49_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label49_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label49_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label49_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label49_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label49_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label49_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label49_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label49_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label49_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label49_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label49_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label5_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label5_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label5_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label5_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label5_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label5_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label5_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label5_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label5_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label5_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label5_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label5_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label5_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label5_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label5_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label5_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label5_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label5_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label5_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label5_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label50_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label50_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label50_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label50_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label50_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label50_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label50_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label50_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label50_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label50_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label50_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label50_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label50_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label50_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label50_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label50_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label50_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label50_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label50_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label50_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label51_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label51_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label51_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label51_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label51_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label51_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label51_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label51_Text_FR", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
