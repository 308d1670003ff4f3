Option Strict On
Option Explicit On


Namespace My.Resources

    Partial Public Class Resources

        Public Shared ReadOnly Property str_errortext2_FR() As String
            Get
                Return ResourceManager.GetString("str_errortext2_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext2_IT() As String
            Get
                Return ResourceManager.GetString("str_errortext2_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext3_CZ() As String
            Get
                Return ResourceManager.GetString("str_errortext3_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext3_DE() As String
            Get
                Return ResourceManager.GetString("str_errortext3_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext3_EN() As String
            Get
                Return ResourceManager.GetString("str_errortext3_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext3_FR() As String
            Get
                Return ResourceManager.GetString("str_errortext3_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext3_IT() As String
            Get
                Return ResourceManager.GetString("str_errortext3_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext4_CZ() As String
            Get
                Return ResourceManager.GetString("str_errortext4_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext4_DE() As String
            Get
                Return ResourceManager.GetString("str_errortext4_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext4_EN() As String
            Get
                Return ResourceManager.GetString("str_errortext4_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext4_FR() As String
            Get
                Return ResourceManager.GetString("str_errortext4_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext4_IT() As String
            Get
                Return ResourceManager.GetString("str_errortext4_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext5_CZ() As String
            Get
                Return ResourceManager.GetString("str_errortext5_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext5_DE() As String
            Get
                Return ResourceManager.GetString("str_errortext5_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext5_EN() As String
            Get
                Return ResourceManager.GetString("str_errortext5_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext5_FR() As String
            Get
                Return ResourceManager.GetString("str_errortext5_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext5_IT() As String
            Get
                Return ResourceManager.GetString("str_errortext5_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext6_CZ() As String
            Get
                Return ResourceManager.GetString("str_errortext6_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext6_DE() As String
            Get
                Return ResourceManager.GetString("str_errortext6_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext6_EN() As String
            Get
                Return ResourceManager.GetString("str_errortext6_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext6_FR() As String
            Get
                Return ResourceManager.GetString("str_errortext6_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext6_IT() As String
            Get
                Return ResourceManager.GetString("str_errortext6_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext7_CZ() As String
            Get
                Return ResourceManager.GetString("str_errortext7_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext7_DE() As String
            Get
                Return ResourceManager.GetString("str_errortext7_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext7_EN() As String
            Get
                Return ResourceManager.GetString("str_errortext7_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext7_FR() As String
            Get
                Return ResourceManager.GetString("str_errortext7_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext7_IT() As String
            Get
                Return ResourceManager.GetString("str_errortext7_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext8_CZ() As String
            Get
                Return ResourceManager.GetString("str_errortext8_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext8_DE() As String
            Get
                Return ResourceManager.GetString("str_errortext8_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext8_EN() As String
            Get
                Return ResourceManager.GetString("str_errortext8_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext8_FR() As String
            Get
                Return ResourceManager.GetString("str_errortext8_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_errortext8_IT() As String
            Get
                Return ResourceManager.GetString("str_errortext8_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_Handbuch_CZ() As String
            Get
                Return ResourceManager.GetString("str_Handbuch_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_Handbuch_DE() As String
            Get
                Return ResourceManager.GetString("str_Handbuch_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_Handbuch_EN() As String
            Get
                Return ResourceManager.GetString("str_Handbuch_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_Handbuch_FR() As String
            Get
                Return ResourceManager.GetString("str_Handbuch_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_Handbuch_IT() As String
            Get
                Return ResourceManager.GetString("str_Handbuch_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_keine_gultige_lizenz_fur_das_app_CZ() As String
            Get
                Return ResourceManager.GetString("str_keine_gultige_lizenz_fur_das_app_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_keine_gultige_lizenz_fur_das_app_DE() As String
            Get
                Return ResourceManager.GetString("str_keine_gultige_lizenz_fur_das_app_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_keine_gultige_lizenz_fur_das_app_EN() As String
            Get
                Return ResourceManager.GetString("str_keine_gultige_lizenz_fur_das_app_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_keine_gultige_lizenz_fur_das_app_FR() As String
            Get
                Return ResourceManager.GetString("str_keine_gultige_lizenz_fur_das_app_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_keine_gultige_lizenz_fur_das_app_IT() As String
            Get
                Return ResourceManager.GetString("str_keine_gultige_lizenz_fur_das_app_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_mehrereinstanzenvonaxisvmsind_CZ() As String
            Get
                Return ResourceManager.GetString("str_mehrereinstanzenvonaxisvmsind_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_mehrereinstanzenvonaxisvmsind_DE() As String
            Get
                Return ResourceManager.GetString("str_mehrereinstanzenvonaxisvmsind_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_mehrereinstanzenvonaxisvmsind_EN() As String
            Get
                Return ResourceManager.GetString("str_mehrereinstanzenvonaxisvmsind_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_mehrereinstanzenvonaxisvmsind_FR() As String
            Get
                Return ResourceManager.GetString("str_mehrereinstanzenvonaxisvmsind_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_mehrereinstanzenvonaxisvmsind_IT() As String
            Get
                Return ResourceManager.GetString("str_mehrereinstanzenvonaxisvmsind_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_MsgDeleteReinf_CZ() As String
            Get
                Return ResourceManager.GetString("str_MsgDeleteReinf_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_MsgDeleteReinf_DE() As String
            Get
                Return ResourceManager.GetString("str_MsgDeleteReinf_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_MsgDeleteReinf_EN() As String
            Get
                Return ResourceManager.GetString("str_MsgDeleteReinf_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_MsgDeleteReinf_FR() As String
            Get
                Return ResourceManager.GetString("str_MsgDeleteReinf_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_MsgDeleteReinf_IT() As String
            Get
                Return ResourceManager.GetString("str_MsgDeleteReinf_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_MsgDeleteReinf2_CZ() As String
            Get
                Return ResourceManager.GetString("str_MsgDeleteReinf2_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_MsgDeleteReinf2_DE() As String
            Get
                Return ResourceManager.GetString("str_MsgDeleteReinf2_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_MsgDeleteReinf2_EN() As String
            Get
                Return ResourceManager.GetString("str_MsgDeleteReinf2_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_MsgDeleteReinf2_FR() As String
            Get
                Return ResourceManager.GetString("str_MsgDeleteReinf2_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_MsgDeleteReinf2_IT() As String
            Get
                Return ResourceManager.GetString("str_MsgDeleteReinf2_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_PluginTitle_CZ() As String
            Get
                Return ResourceManager.GetString("str_PluginTitle_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_PluginTitle_DE() As String
            Get
                Return ResourceManager.GetString("str_PluginTitle_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_PluginTitle_EN() As String
            Get
                Return ResourceManager.GetString("str_PluginTitle_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_PluginTitle_FR() As String
            Get
                Return ResourceManager.GetString("str_PluginTitle_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_PluginTitle_IT() As String
            Get
                Return ResourceManager.GetString("str_PluginTitle_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_ProblemLayers_CZ() As String
            Get
                Return ResourceManager.GetString("str_ProblemLayers_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_ProblemLayers_DE() As String
            Get
                Return ResourceManager.GetString("str_ProblemLayers_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_ProblemLayers_EN() As String
            Get
                Return ResourceManager.GetString("str_ProblemLayers_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_ProblemLayers_FR() As String
            Get
                Return ResourceManager.GetString("str_ProblemLayers_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_ProblemLayers_IT() As String
            Get
                Return ResourceManager.GetString("str_ProblemLayers_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_ProzedurAbgebrochen_CZ() As String
            Get
                Return ResourceManager.GetString("str_ProzedurAbgebrochen_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_ProzedurAbgebrochen_DE() As String
            Get
                Return ResourceManager.GetString("str_ProzedurAbgebrochen_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_ProzedurAbgebrochen_EN() As String
            Get
                Return ResourceManager.GetString("str_ProzedurAbgebrochen_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_ProzedurAbgebrochen_FR() As String
            Get
                Return ResourceManager.GetString("str_ProzedurAbgebrochen_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_ProzedurAbgebrochen_IT() As String
            Get
                Return ResourceManager.GetString("str_ProzedurAbgebrochen_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_RebarsTooShort_CZ() As String
            Get
                Return ResourceManager.GetString("str_RebarsTooShort_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_RebarsTooShort_DE() As String
            Get
                Return ResourceManager.GetString("str_RebarsTooShort_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_RebarsTooShort_EN() As String
            Get
                Return ResourceManager.GetString("str_RebarsTooShort_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_RebarsTooShort_FR() As String
            Get
                Return ResourceManager.GetString("str_RebarsTooShort_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_RebarsTooShort_IT() As String
            Get
                Return ResourceManager.GetString("str_RebarsTooShort_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_ungultige_lizenz_CZ() As String
            Get
                Return ResourceManager.GetString("str_ungultige_lizenz_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_ungultige_lizenz_DE() As String
            Get
                Return ResourceManager.GetString("str_ungultige_lizenz_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_ungultige_lizenz_EN() As String
            Get
                Return ResourceManager.GetString("str_ungultige_lizenz_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_ungultige_lizenz_FR() As String
            Get
                Return ResourceManager.GetString("str_ungultige_lizenz_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property str_ungultige_lizenz_IT() As String
            Get
                Return ResourceManager.GetString("str_ungultige_lizenz_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strChooseSlab_CZ() As String
            Get
                Return ResourceManager.GetString("strChooseSlab_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strChooseSlab_DE() As String
            Get
                Return ResourceManager.GetString("strChooseSlab_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strChooseSlab_EN() As String
            Get
                Return ResourceManager.GetString("strChooseSlab_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strChooseSlab_FR() As String
            Get
                Return ResourceManager.GetString("strChooseSlab_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strChooseSlab_IT() As String
            Get
                Return ResourceManager.GetString("strChooseSlab_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strDiameter_CZ() As String
            Get
                Return ResourceManager.GetString("strDiameter_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strDiameter_DE() As String
            Get
                Return ResourceManager.GetString("strDiameter_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strDiameter_EN() As String
            Get
                Return ResourceManager.GetString("strDiameter_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strDiameter_FR() As String
            Get
                Return ResourceManager.GetString("strDiameter_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strDiameter_IT() As String
            Get
                Return ResourceManager.GetString("strDiameter_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strDimensions_CZ() As String
            Get
                Return ResourceManager.GetString("strDimensions_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strDimensions_DE() As String
            Get
                Return ResourceManager.GetString("strDimensions_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strDimensions_EN() As String
            Get
                Return ResourceManager.GetString("strDimensions_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strDimensions_FR() As String
            Get
                Return ResourceManager.GetString("strDimensions_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strDimensions_IT() As String
            Get
                Return ResourceManager.GetString("strDimensions_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strGrid_CZ() As String
            Get
                Return ResourceManager.GetString("strGrid_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strGrid_DE() As String
            Get
                Return ResourceManager.GetString("strGrid_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strGrid_EN() As String
            Get
                Return ResourceManager.GetString("strGrid_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strGrid_FR() As String
            Get
                Return ResourceManager.GetString("strGrid_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strGrid_IT() As String
            Get
                Return ResourceManager.GetString("strGrid_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMaximumReinfValue_CZ() As String
            Get
                Return ResourceManager.GetString("strMaximumReinfValue_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMaximumReinfValue_DE() As String
            Get
                Return ResourceManager.GetString("strMaximumReinfValue_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMaximumReinfValue_EN() As String
            Get
                Return ResourceManager.GetString("strMaximumReinfValue_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMaximumReinfValue_FR() As String
            Get
                Return ResourceManager.GetString("strMaximumReinfValue_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMaximumReinfValue_IT() As String
            Get
                Return ResourceManager.GetString("strMaximumReinfValue_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMaxLength_CZ() As String
            Get
                Return ResourceManager.GetString("strMaxLength_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMaxLength_DE() As String
            Get
                Return ResourceManager.GetString("strMaxLength_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMaxLength_EN() As String
            Get
                Return ResourceManager.GetString("strMaxLength_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMaxLength_FR() As String
            Get
                Return ResourceManager.GetString("strMaxLength_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMaxLength_IT() As String
            Get
                Return ResourceManager.GetString("strMaxLength_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMinRebar_CZ() As String
            Get
                Return ResourceManager.GetString("strMinRebar_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMinRebar_DE() As String
            Get
                Return ResourceManager.GetString("strMinRebar_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMinRebar_EN() As String
            Get
                Return ResourceManager.GetString("strMinRebar_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMinRebar_FR() As String
            Get
                Return ResourceManager.GetString("strMinRebar_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMinRebar_IT() As String
            Get
                Return ResourceManager.GetString("strMinRebar_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMissingReinf_CZ() As String
            Get
                Return ResourceManager.GetString("strMissingReinf_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMissingReinf_DE() As String
            Get
                Return ResourceManager.GetString("strMissingReinf_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMissingReinf_EN() As String
            Get
                Return ResourceManager.GetString("strMissingReinf_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMissingReinf_FR() As String
            Get
                Return ResourceManager.GetString("strMissingReinf_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMissingReinf_IT() As String
            Get
                Return ResourceManager.GetString("strMissingReinf_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMsgDone_CZ() As String
            Get
                Return ResourceManager.GetString("strMsgDone_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMsgDone_DE() As String
            Get
                Return ResourceManager.GetString("strMsgDone_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMsgDone_EN() As String
            Get
                Return ResourceManager.GetString("strMsgDone_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMsgDone_FR() As String
            Get
                Return ResourceManager.GetString("strMsgDone_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMsgDone_IT() As String
            Get
                Return ResourceManager.GetString("strMsgDone_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMsgNoReinf_CZ() As String
            Get
                Return ResourceManager.GetString("strMsgNoReinf_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMsgNoReinf_DE() As String
            Get
                Return ResourceManager.GetString("strMsgNoReinf_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMsgNoReinf_EN() As String
            Get
                Return ResourceManager.GetString("strMsgNoReinf_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMsgNoReinf_FR() As String
            Get
                Return ResourceManager.GetString("strMsgNoReinf_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMsgNoReinf_IT() As String
            Get
                Return ResourceManager.GetString("strMsgNoReinf_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMsgRebarType_CZ() As String
            Get
                Return ResourceManager.GetString("strMsgRebarType_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMsgRebarType_DE() As String
            Get
                Return ResourceManager.GetString("strMsgRebarType_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMsgRebarType_EN() As String
            Get
                Return ResourceManager.GetString("strMsgRebarType_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMsgRebarType_FR() As String
            Get
                Return ResourceManager.GetString("strMsgRebarType_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strMsgRebarType_IT() As String
            Get
                Return ResourceManager.GetString("strMsgRebarType_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strNoParameter_CZ() As String
            Get
                Return ResourceManager.GetString("strNoParameter_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strNoParameter_DE() As String
            Get
                Return ResourceManager.GetString("strNoParameter_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strNoParameter_EN() As String
            Get
                Return ResourceManager.GetString("strNoParameter_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strNoParameter_FR() As String
            Get
                Return ResourceManager.GetString("strNoParameter_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strNoParameter_IT() As String
            Get
                Return ResourceManager.GetString("strNoParameter_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strNoSlab_CZ() As String
            Get
                Return ResourceManager.GetString("strNoSlab_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strNoSlab_DE() As String
            Get
                Return ResourceManager.GetString("strNoSlab_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strNoSlab_EN() As String
            Get
                Return ResourceManager.GetString("strNoSlab_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strNoSlab_FR() As String
            Get
                Return ResourceManager.GetString("strNoSlab_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strNoSlab_IT() As String
            Get
                Return ResourceManager.GetString("strNoSlab_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strReinfArea_CZ() As String
            Get
                Return ResourceManager.GetString("strReinfArea_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strReinfArea_DE() As String
            Get
                Return ResourceManager.GetString("strReinfArea_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strReinfArea_EN() As String
            Get
                Return ResourceManager.GetString("strReinfArea_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strReinfArea_FR() As String
            Get
                Return ResourceManager.GetString("strReinfArea_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strReinfArea_IT() As String
            Get
                Return ResourceManager.GetString("strReinfArea_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strSelCanceled_CZ() As String
            Get
                Return ResourceManager.GetString("strSelCanceled_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strSelCanceled_DE() As String
            Get
                Return ResourceManager.GetString("strSelCanceled_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strSelCanceled_EN() As String
            Get
                Return ResourceManager.GetString("strSelCanceled_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strSelCanceled_FR() As String
            Get
                Return ResourceManager.GetString("strSelCanceled_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strSelCanceled_IT() As String
            Get
                Return ResourceManager.GetString("strSelCanceled_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strSpacing_CZ() As String
            Get
                Return ResourceManager.GetString("strSpacing_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strSpacing_DE() As String
            Get
                Return ResourceManager.GetString("strSpacing_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strSpacing_EN() As String
            Get
                Return ResourceManager.GetString("strSpacing_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strSpacing_FR() As String
            Get
                Return ResourceManager.GetString("strSpacing_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property strSpacing_IT() As String
            Get
                Return ResourceManager.GetString("strSpacing_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage1_Text_CZ() As String
            Get
                Return ResourceManager.GetString("TabPage1_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage1_Text_DE() As String
            Get
                Return ResourceManager.GetString("TabPage1_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage1_Text_EN() As String
            Get
                Return ResourceManager.GetString("TabPage1_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage1_Text_FR() As String
            Get
                Return ResourceManager.GetString("TabPage1_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage1_Text_IT() As String
            Get
                Return ResourceManager.GetString("TabPage1_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage1_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("TabPage1_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage1_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("TabPage1_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage1_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("TabPage1_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage1_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("TabPage1_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage1_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("TabPage1_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage2_Text_CZ() As String
            Get
                Return ResourceManager.GetString("TabPage2_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage2_Text_DE() As String
            Get
                Return ResourceManager.GetString("TabPage2_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage2_Text_EN() As String
            Get
                Return ResourceManager.GetString("TabPage2_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage2_Text_FR() As String
            Get
                Return ResourceManager.GetString("TabPage2_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage2_Text_IT() As String
            Get
                Return ResourceManager.GetString("TabPage2_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage2_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("TabPage2_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage2_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("TabPage2_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage2_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("TabPage2_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage2_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("TabPage2_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage2_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("TabPage2_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage3_Text_CZ() As String
            Get
                Return ResourceManager.GetString("TabPage3_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage3_Text_DE() As String
            Get
                Return ResourceManager.GetString("TabPage3_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage3_Text_EN() As String
            Get
                Return ResourceManager.GetString("TabPage3_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage3_Text_FR() As String
            Get
                Return ResourceManager.GetString("TabPage3_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage3_Text_IT() As String
            Get
                Return ResourceManager.GetString("TabPage3_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage3_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("TabPage3_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage3_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("TabPage3_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage3_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("TabPage3_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage3_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("TabPage3_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabPage3_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("TabPage3_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbGrid_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tbGrid_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbGrid_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tbGrid_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbGrid_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tbGrid_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbGrid_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tbGrid_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbGrid_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tbGrid_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaAll_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaAll_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaAll_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaAll_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaAll_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaAll_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaAll_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaAll_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaAll_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaAll_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaBottomReinf_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaBottomReinf_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaBottomReinf_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaBottomReinf_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaBottomReinf_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaBottomReinf_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaBottomReinf_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaBottomReinf_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaBottomReinf_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaBottomReinf_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaTopReinf_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaTopReinf_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaTopReinf_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaTopReinf_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property tbReinfAreaTopReinf_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("tbReinfAreaTopReinf_ToolTip_EN", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
