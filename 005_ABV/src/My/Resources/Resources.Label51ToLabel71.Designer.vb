Namespace My.Resources
Partial Public Class Resources
    
    Public Shared ReadOnly Property Label51_Text_IT() As String
        Get
            Return ResourceManager.GetString("Label51_Text_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label51_ToolTip_CZ() As String
        Get
            Return ResourceManager.GetString("Label51_ToolTip_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label51_ToolTip_DE() As String
        Get
            Return ResourceManager.GetString("Label51_ToolTip_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label51_ToolTip_EN() As String
        Get
            Return ResourceManager.GetString("Label51_ToolTip_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label51_ToolTip_FR() As String
        Get
            Return ResourceManager.GetString("Label51_ToolTip_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label51_ToolTip_IT() As String
        Get
            Return ResourceManager.GetString("Label51_ToolTip_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label52_Text_CZ() As String
        Get
            Return ResourceManager.GetString("Label52_Text_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label52_Text_DE() As String
        Get
            Return ResourceManager.GetString("Label52_Text_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label52_Text_EN() As String
        Get
            Return ResourceManager.GetString("Label52_Text_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label52_Text_FR() As String
        Get
            Return ResourceManager.GetString("Label52_Text_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label52_Text_IT() As String
        Get
            Return ResourceManager.GetString("Label52_Text_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label52_ToolTip_CZ() As String
        Get
            Return ResourceManager.GetString("Label52_ToolTip_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label52_ToolTip_DE() As String
        Get
            Return ResourceManager.GetString("Label52_ToolTip_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label52_ToolTip_EN() As String
        Get
            Return ResourceManager.GetString("Label52_ToolTip_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label52_ToolTip_FR() As String
        Get
            Return ResourceManager.GetString("Label52_ToolTip_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label52_ToolTip_IT() As String
        Get
            Return ResourceManager.GetString("Label52_ToolTip_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label53_Text_CZ() As String
        Get
            Return ResourceManager.GetString("Label53_Text_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label53_Text_DE() As String
        Get
            Return ResourceManager.GetString("Label53_Text_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label53_Text_EN() As String
        Get
            Return ResourceManager.GetString("Label53_Text_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label53_Text_FR() As String
        Get
            Return ResourceManager.GetString("Label53_Text_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label53_Text_IT() As String
        Get
            Return ResourceManager.GetString("Label53_Text_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label53_ToolTip_CZ() As String
        Get
            Return ResourceManager.GetString("Label53_ToolTip_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label53_ToolTip_DE() As String
        Get
            Return ResourceManager.GetString("Label53_ToolTip_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label53_ToolTip_EN() As String
        Get
            Return ResourceManager.GetString("Label53_ToolTip_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label53_ToolTip_FR() As String
        Get
            Return ResourceManager.GetString("Label53_ToolTip_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label53_ToolTip_IT() As String
        Get
            Return ResourceManager.GetString("Label53_ToolTip_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label54_Text_CZ() As String
        Get
            Return ResourceManager.GetString("Label54_Text_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label54_Text_DE() As String
        Get
            Return ResourceManager.GetString("Label54_Text_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label54_Text_EN() As String
        Get
            Return ResourceManager.GetString("Label54_Text_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label54_Text_FR() As String
        Get
            Return ResourceManager.GetString("Label54_Text_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label54_Text_IT() As String
        Get
            Return ResourceManager.GetString("Label54_Text_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label54_ToolTip_CZ() As String
        Get
            Return ResourceManager.GetString("Label54_ToolTip_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label54_ToolTip_DE() As String
        Get
            Return ResourceManager.GetString("Label54_ToolTip_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label54_ToolTip_EN() As String
        Get
            Return ResourceManager.GetString("Label54_ToolTip_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label54_ToolTip_FR() As String
        Get
            Return ResourceManager.GetString("Label54_ToolTip_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label54_ToolTip_IT() As String
        Get
            Return ResourceManager.GetString("Label54_ToolTip_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label55_Text_CZ() As String
        Get
            Return ResourceManager.GetString("Label55_Text_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label55_Text_DE() As String
        Get
            Return ResourceManager.GetString("Label55_Text_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label55_Text_EN() As String
        Get
            Return ResourceManager.GetString("Label55_Text_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label55_Text_FR() As String
        Get
            Return ResourceManager.GetString("Label55_Text_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label55_Text_IT() As String
        Get
            Return ResourceManager.GetString("Label55_Text_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label55_ToolTip_CZ() As String
        Get
            Return ResourceManager.GetString("Label55_ToolTip_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label55_ToolTip_DE() As String
        Get
            Return ResourceManager.GetString("Label55_ToolTip_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label55_ToolTip_EN() As String
        Get
            Return ResourceManager.GetString("Label55_ToolTip_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label55_ToolTip_FR() As String
        Get
            Return ResourceManager.GetString("Label55_ToolTip_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label55_ToolTip_IT() As String
        Get
            Return ResourceManager.GetString("Label55_ToolTip_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label56_Text_CZ() As String
        Get
            Return ResourceManager.GetString("Label56_Text_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label56_Text_DE() As String
        Get
            Return ResourceManager.GetString("Label56_Text_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label56_Text_EN() As String
        Get
            Return ResourceManager.GetString("Label56_Text_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label56_Text_FR() As String
        Get
            Return ResourceManager.GetString("Label56_Text_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label56_Text_IT() As String
        Get
            Return ResourceManager.GetString("Label56_Text_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label56_ToolTip_CZ() As String
        Get
            Return ResourceManager.GetString("Label56_ToolTip_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label56_ToolTip_DE() As String
        Get
            Return ResourceManager.GetString("Label56_ToolTip_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label56_ToolTip_EN() As String
        Get
            Return ResourceManager.GetString("Label56_ToolTip_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label56_ToolTip_FR() As String
        Get
            Return ResourceManager.GetString("Label56_ToolTip_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label56_ToolTip_IT() As String
        Get
            Return ResourceManager.GetString("Label56_ToolTip_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label57_Text_CZ() As String
        Get
            Return ResourceManager.GetString("Label57_Text_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label57_Text_DE() As String
        Get
            Return ResourceManager.GetString("Label57_Text_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label57_Text_EN() As String
        Get
            Return ResourceManager.GetString("Label57_Text_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label57_Text_FR() As String
        Get
            Return ResourceManager.GetString("Label57_Text_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label57_Text_IT() As String
        Get
            Return ResourceManager.GetString("Label57_Text_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label57_ToolTip_CZ() As String
        Get
            Return ResourceManager.GetString("Label57_ToolTip_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label57_ToolTip_DE() As String
        Get
            Return ResourceManager.GetString("Label57_ToolTip_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label57_ToolTip_EN() As String
        Get
            Return ResourceManager.GetString("Label57_ToolTip_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label57_ToolTip_FR() As String
        Get
            Return ResourceManager.GetString("Label57_ToolTip_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label57_ToolTip_IT() As String
        Get
            Return ResourceManager.GetString("Label57_ToolTip_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label58_Text_CZ() As String
        Get
            Return ResourceManager.GetString("Label58_Text_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label58_Text_DE() As String
        Get
            Return ResourceManager.GetString("Label58_Text_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label58_Text_EN() As String
        Get
            Return ResourceManager.GetString("Label58_Text_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label58_Text_FR() As String
        Get
            Return ResourceManager.GetString("Label58_Text_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label58_Text_IT() As String
        Get
            Return ResourceManager.GetString("Label58_Text_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label58_ToolTip_CZ() As String
        Get
            Return ResourceManager.GetString("Label58_ToolTip_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label58_ToolTip_DE() As String
        Get
            Return ResourceManager.GetString("Label58_ToolTip_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label58_ToolTip_EN() As String
        Get
            Return ResourceManager.GetString("Label58_ToolTip_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label58_ToolTip_FR() As String
        Get
            Return ResourceManager.GetString("Label58_ToolTip_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label58_ToolTip_IT() As String
        Get
            Return ResourceManager.GetString("Label58_ToolTip_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label59_Text_CZ() As String
        Get
            Return ResourceManager.GetString("Label59_Text_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label59_Text_DE() As String
        Get
            Return ResourceManager.GetString("Label59_Text_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label59_Text_EN() As String
        Get
            Return ResourceManager.GetString("Label59_Text_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label59_Text_FR() As String
        Get
            Return ResourceManager.GetString("Label59_Text_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label59_Text_IT() As String
        Get
            Return ResourceManager.GetString("Label59_Text_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label59_ToolTip_CZ() As String
        Get
            Return ResourceManager.GetString("Label59_ToolTip_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label59_ToolTip_DE() As String
        Get
            Return ResourceManager.GetString("Label59_ToolTip_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label59_ToolTip_EN() As String
        Get
            Return ResourceManager.GetString("Label59_ToolTip_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label59_ToolTip_FR() As String
        Get
            Return ResourceManager.GetString("Label59_ToolTip_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label59_ToolTip_IT() As String
        Get
            Return ResourceManager.GetString("Label59_ToolTip_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label6_Text_CZ() As String
        Get
            Return ResourceManager.GetString("Label6_Text_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label6_Text_DE() As String
        Get
            Return ResourceManager.GetString("Label6_Text_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label6_Text_EN() As String
        Get
            Return ResourceManager.GetString("Label6_Text_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label6_Text_FR() As String
        Get
            Return ResourceManager.GetString("Label6_Text_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label6_Text_IT() As String
        Get
            Return ResourceManager.GetString("Label6_Text_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label6_ToolTip_CZ() As String
        Get
            Return ResourceManager.GetString("Label6_ToolTip_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label6_ToolTip_DE() As String
        Get
            Return ResourceManager.GetString("Label6_ToolTip_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label6_ToolTip_EN() As String
        Get
            Return ResourceManager.GetString("Label6_ToolTip_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label6_ToolTip_FR() As String
        Get
            Return ResourceManager.GetString("Label6_ToolTip_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label6_ToolTip_IT() As String
        Get
            Return ResourceManager.GetString("Label6_ToolTip_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label60_Text_CZ() As String
        Get
            Return ResourceManager.GetString("Label60_Text_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label60_Text_DE() As String
        Get
            Return ResourceManager.GetString("Label60_Text_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label60_Text_EN() As String
        Get
            Return ResourceManager.GetString("Label60_Text_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label60_Text_FR() As String
        Get
            Return ResourceManager.GetString("Label60_Text_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label60_Text_IT() As String
        Get
            Return ResourceManager.GetString("Label60_Text_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label60_ToolTip_CZ() As String
        Get
            Return ResourceManager.GetString("Label60_ToolTip_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label60_ToolTip_DE() As String
        Get
            Return ResourceManager.GetString("Label60_ToolTip_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label60_ToolTip_EN() As String
        Get
            Return ResourceManager.GetString("Label60_ToolTip_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label60_ToolTip_FR() As String
        Get
            Return ResourceManager.GetString("Label60_ToolTip_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label60_ToolTip_IT() As String
        Get
            Return ResourceManager.GetString("Label60_ToolTip_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label61_Text_CZ() As String
        Get
            Return ResourceManager.GetString("Label61_Text_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label61_Text_DE() As String
        Get
            Return ResourceManager.GetString("Label61_Text_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label61_Text_EN() As String
        Get
            Return ResourceManager.GetString("Label61_Text_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label61_Text_FR() As String
        Get
            Return ResourceManager.GetString("Label61_Text_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label61_Text_IT() As String
        Get
            Return ResourceManager.GetString("Label61_Text_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label61_ToolTip_CZ() As String
        Get
            Return ResourceManager.GetString("Label61_ToolTip_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label61_ToolTip_DE() As String
        Get
            Return ResourceManager.GetString("Label61_ToolTip_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label61_ToolTip_EN() As String
        Get
            Return ResourceManager.GetString("Label61_ToolTip_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label61_ToolTip_FR() As String
        Get
            Return ResourceManager.GetString("Label61_ToolTip_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label61_ToolTip_IT() As String
        Get
            Return ResourceManager.GetString("Label61_ToolTip_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label62_Text_CZ() As String
        Get
            Return ResourceManager.GetString("Label62_Text_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label62_Text_DE() As String
        Get
            Return ResourceManager.GetString("Label62_Text_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label62_Text_EN() As String
        Get
            Return ResourceManager.GetString("Label62_Text_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label62_Text_FR() As String
        Get
            Return ResourceManager.GetString("Label62_Text_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label62_Text_IT() As String
        Get
            Return ResourceManager.GetString("Label62_Text_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label62_ToolTip_CZ() As String
        Get
            Return ResourceManager.GetString("Label62_ToolTip_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label62_ToolTip_DE() As String
        Get
            Return ResourceManager.GetString("Label62_ToolTip_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label62_ToolTip_EN() As String
        Get
            Return ResourceManager.GetString("Label62_ToolTip_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label62_ToolTip_FR() As String
        Get
            Return ResourceManager.GetString("Label62_ToolTip_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label62_ToolTip_IT() As String
        Get
            Return ResourceManager.GetString("Label62_ToolTip_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label63_Text_CZ() As String
        Get
            Return ResourceManager.GetString("Label63_Text_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label63_Text_DE() As String
        Get
            Return ResourceManager.GetString("Label63_Text_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label63_Text_EN() As String
        Get
            Return ResourceManager.GetString("Label63_Text_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label63_Text_FR() As String
        Get
            Return ResourceManager.GetString("Label63_Text_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label63_Text_IT() As String
        Get
            Return ResourceManager.GetString("Label63_Text_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label63_ToolTip_CZ() As String
        Get
            Return ResourceManager.GetString("Label63_ToolTip_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label63_ToolTip_DE() As String
        Get
            Return ResourceManager.GetString("Label63_ToolTip_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label63_ToolTip_EN() As String
        Get
            Return ResourceManager.GetString("Label63_ToolTip_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label63_ToolTip_FR() As String
        Get
            Return ResourceManager.GetString("Label63_ToolTip_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label63_ToolTip_IT() As String
        Get
            Return ResourceManager.GetString("Label63_ToolTip_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label64_Text_CZ() As String
        Get
            Return ResourceManager.GetString("Label64_Text_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label64_Text_DE() As String
        Get
            Return ResourceManager.GetString("Label64_Text_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label64_Text_EN() As String
        Get
            Return ResourceManager.GetString("Label64_Text_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label64_Text_FR() As String
        Get
            Return ResourceManager.GetString("Label64_Text_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label64_Text_IT() As String
        Get
            Return ResourceManager.GetString("Label64_Text_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label64_ToolTip_CZ() As String
        Get
            Return ResourceManager.GetString("Label64_ToolTip_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label64_ToolTip_DE() As String
        Get
            Return ResourceManager.GetString("Label64_ToolTip_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label64_ToolTip_EN() As String
        Get
            Return ResourceManager.GetString("Label64_ToolTip_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label64_ToolTip_FR() As String
        Get
            Return ResourceManager.GetString("Label64_ToolTip_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label64_ToolTip_IT() As String
        Get
            Return ResourceManager.GetString("Label64_ToolTip_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label65_Text_CZ() As String
        Get
            Return ResourceManager.GetString("Label65_Text_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label65_Text_DE() As String
        Get
            Return ResourceManager.GetString("Label65_Text_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label65_Text_EN() As String
        Get
            Return ResourceManager.GetString("Label65_Text_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label65_Text_FR() As String
        Get
            Return ResourceManager.GetString("Label65_Text_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label65_Text_IT() As String
        Get
            Return ResourceManager.GetString("Label65_Text_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label65_ToolTip_CZ() As String
        Get
            Return ResourceManager.GetString("Label65_ToolTip_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label65_ToolTip_DE() As String
        Get
            Return ResourceManager.GetString("Label65_ToolTip_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label65_ToolTip_EN() As String
        Get
            Return ResourceManager.GetString("Label65_ToolTip_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label65_ToolTip_FR() As String
        Get
            Return ResourceManager.GetString("Label65_ToolTip_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label65_ToolTip_IT() As String
        Get
            Return ResourceManager.GetString("Label65_ToolTip_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label66_Text_CZ() As String
        Get
            Return ResourceManager.GetString("Label66_Text_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label66_Text_DE() As String
        Get
            Return ResourceManager.GetString("Label66_Text_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label66_Text_EN() As String
        Get
            Return ResourceManager.GetString("Label66_Text_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label66_Text_FR() As String
        Get
            Return ResourceManager.GetString("Label66_Text_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label66_Text_IT() As String
        Get
            Return ResourceManager.GetString("Label66_Text_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label66_ToolTip_CZ() As String
        Get
            Return ResourceManager.GetString("Label66_ToolTip_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label66_ToolTip_DE() As String
        Get
            Return ResourceManager.GetString("Label66_ToolTip_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label66_ToolTip_EN() As String
        Get
            Return ResourceManager.GetString("Label66_ToolTip_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label66_ToolTip_FR() As String
        Get
            Return ResourceManager.GetString("Label66_ToolTip_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label66_ToolTip_IT() As String
        Get
            Return ResourceManager.GetString("Label66_ToolTip_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label67_Text_CZ() As String
        Get
            Return ResourceManager.GetString("Label67_Text_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label67_Text_DE() As String
        Get
            Return ResourceManager.GetString("Label67_Text_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label67_Text_EN() As String
        Get
            Return ResourceManager.GetString("Label67_Text_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label67_Text_FR() As String
        Get
            Return ResourceManager.GetString("Label67_Text_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label67_Text_IT() As String
        Get
            Return ResourceManager.GetString("Label67_Text_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label67_ToolTip_CZ() As String
        Get
            Return ResourceManager.GetString("Label67_ToolTip_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label67_ToolTip_DE() As String
        Get
            Return ResourceManager.GetString("Label67_ToolTip_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label67_ToolTip_EN() As String
        Get
            Return ResourceManager.GetString("Label67_ToolTip_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label67_ToolTip_FR() As String
        Get
            Return ResourceManager.GetString("Label67_ToolTip_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label67_ToolTip_IT() As String
        Get
            Return ResourceManager.GetString("Label67_ToolTip_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label68_Text_CZ() As String
        Get
            Return ResourceManager.GetString("Label68_Text_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label68_Text_DE() As String
        Get
            Return ResourceManager.GetString("Label68_Text_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label68_Text_EN() As String
        Get
            Return ResourceManager.GetString("Label68_Text_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label68_Text_FR() As String
        Get
            Return ResourceManager.GetString("Label68_Text_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label68_Text_IT() As String
        Get
            Return ResourceManager.GetString("Label68_Text_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label68_ToolTip_CZ() As String
        Get
            Return ResourceManager.GetString("Label68_ToolTip_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label68_ToolTip_DE() As String
        Get
            Return ResourceManager.GetString("Label68_ToolTip_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label68_ToolTip_EN() As String
        Get
            Return ResourceManager.GetString("Label68_ToolTip_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label68_ToolTip_FR() As String
        Get
            Return ResourceManager.GetString("Label68_ToolTip_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label68_ToolTip_IT() As String
        Get
            Return ResourceManager.GetString("Label68_ToolTip_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label69_Text_CZ() As String
        Get
            Return ResourceManager.GetString("Label69_Text_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label69_Text_DE() As String
        Get
            Return ResourceManager.GetString("Label69_Text_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label69_Text_EN() As String
        Get
            Return ResourceManager.GetString("Label69_Text_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label69_Text_FR() As String
        Get
            Return ResourceManager.GetString("Label69_Text_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label69_Text_IT() As String
        Get
            Return ResourceManager.GetString("Label69_Text_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label69_ToolTip_CZ() As String
        Get
            Return ResourceManager.GetString("Label69_ToolTip_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label69_ToolTip_DE() As String
        Get
            Return ResourceManager.GetString("Label69_ToolTip_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label69_ToolTip_EN() As String
        Get
            Return ResourceManager.GetString("Label69_ToolTip_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label69_ToolTip_FR() As String
        Get
            Return ResourceManager.GetString("Label69_ToolTip_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label69_ToolTip_IT() As String
        Get
            Return ResourceManager.GetString("Label69_ToolTip_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label7_Text_CZ() As String
        Get
            Return ResourceManager.GetString("Label7_Text_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label7_Text_DE() As String
        Get
            Return ResourceManager.GetString("Label7_Text_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label7_Text_EN() As String
        Get
            Return ResourceManager.GetString("Label7_Text_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label7_Text_FR() As String
        Get
            Return ResourceManager.GetString("Label7_Text_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label7_Text_IT() As String
        Get
            Return ResourceManager.GetString("Label7_Text_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label7_ToolTip_CZ() As String
        Get
            Return ResourceManager.GetString("Label7_ToolTip_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label7_ToolTip_DE() As String
        Get
            Return ResourceManager.GetString("Label7_ToolTip_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label7_ToolTip_EN() As String
        Get
            Return ResourceManager.GetString("Label7_ToolTip_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label7_ToolTip_FR() As String
        Get
            Return ResourceManager.GetString("Label7_ToolTip_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label7_ToolTip_IT() As String
        Get
            Return ResourceManager.GetString("Label7_ToolTip_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label70_Text_CZ() As String
        Get
            Return ResourceManager.GetString("Label70_Text_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label70_Text_DE() As String
        Get
            Return ResourceManager.GetString("Label70_Text_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label70_Text_EN() As String
        Get
            Return ResourceManager.GetString("Label70_Text_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label70_Text_FR() As String
        Get
            Return ResourceManager.GetString("Label70_Text_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label70_Text_IT() As String
        Get
            Return ResourceManager.GetString("Label70_Text_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label70_ToolTip_CZ() As String
        Get
            Return ResourceManager.GetString("Label70_ToolTip_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label70_ToolTip_DE() As String
        Get
            Return ResourceManager.GetString("Label70_ToolTip_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label70_ToolTip_EN() As String
        Get
            Return ResourceManager.GetString("Label70_ToolTip_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label70_ToolTip_FR() As String
        Get
            Return ResourceManager.GetString("Label70_ToolTip_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label70_ToolTip_IT() As String
        Get
            Return ResourceManager.GetString("Label70_ToolTip_IT", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label71_Text_CZ() As String
        Get
            Return ResourceManager.GetString("Label71_Text_CZ", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label71_Text_DE() As String
        Get
            Return ResourceManager.GetString("Label71_Text_DE", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label71_Text_EN() As String
        Get
            Return ResourceManager.GetString("Label71_Text_EN", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label71_Text_FR() As String
        Get
            Return ResourceManager.GetString("Label71_Text_FR", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Label71_Text_IT() As String
        Get
            Return ResourceManager.GetString("Label71_Text_IT", resourceCulture)
        End Get
    End Property

End Class
End Namespace
