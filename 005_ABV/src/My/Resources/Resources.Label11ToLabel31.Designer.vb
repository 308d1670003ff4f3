Namespace My.Resources

    Partial Public Class Resources

        Public Shared ReadOnly Property Label11_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label11_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label11_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label11_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label11_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label11_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label11_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label11_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label11_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label11_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label11_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label11_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label11_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label11_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label11_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label11_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label12_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label12_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label12_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label12_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label12_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label12_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label12_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label12_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label12_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label12_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label12_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label12_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label12_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label12_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label12_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label12_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label12_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label12_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label12_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label12_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label13_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label13_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label13_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label13_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label13_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label13_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label13_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label13_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label13_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label13_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label13_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label13_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label13_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label13_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label13_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label13_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label13_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label13_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label13_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label13_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label14_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label14_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label14_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label14_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label14_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label14_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label14_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label14_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label14_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label14_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label14_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label14_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label14_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label14_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label14_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label14_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label14_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label14_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label14_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label14_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label15_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label15_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label15_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label15_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label15_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label15_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label15_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label15_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label15_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label15_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label15_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label15_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label15_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label15_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label15_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label15_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label15_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label15_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label15_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label15_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label16_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label16_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label16_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label16_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label16_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label16_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label16_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label16_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label16_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label16_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label16_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label16_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label16_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label16_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label16_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label16_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label16_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label16_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label16_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label16_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label17_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label17_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label17_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label17_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label17_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label17_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label17_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label17_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label17_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label17_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label17_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label17_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label17_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label17_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label17_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label17_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label17_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label17_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label17_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label17_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label18_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label18_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label18_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label18_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label18_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label18_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label18_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label18_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label18_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label18_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label18_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label18_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label18_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label18_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label18_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label18_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label18_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label18_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label18_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label18_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label19_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label19_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label19_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label19_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label19_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label19_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label19_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label19_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label19_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label19_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label19_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label19_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label19_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label19_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label19_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label19_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label19_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label19_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label19_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label19_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label2_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label2_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label2_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label2_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label2_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label2_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label2_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label2_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label2_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label2_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label2_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label2_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label2_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label2_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label2_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label2_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label2_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label2_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label2_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label2_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label20_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label20_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label20_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label20_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label20_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label20_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label20_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label20_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label20_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label20_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label20_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label20_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label20_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label20_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label20_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label20_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label20_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label20_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label20_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label20_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label21_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label21_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label21_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label21_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label21_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label21_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label21_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label21_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label21_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label21_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label21_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label21_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label21_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label21_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label21_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label21_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label21_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label21_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label21_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label21_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label22_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label22_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label22_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label22_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label22_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label22_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label22_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label22_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label22_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label22_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label22_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label22_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label22_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label22_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label22_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label22_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label22_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label22_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label22_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label22_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label23_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label23_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label23_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label23_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label23_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label23_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label23_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label23_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label23_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label23_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label23_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label23_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label23_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label23_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label23_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label23_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label23_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label23_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label23_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label23_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label24_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label24_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label24_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label24_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label24_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label24_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label24_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label24_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label24_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label24_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label24_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label24_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label24_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label24_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label24_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label24_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label24_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label24_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label24_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label24_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label25_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label25_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label25_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label25_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label25_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label25_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label25_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label25_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label25_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label25_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label25_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label25_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label25_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label25_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label25_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label25_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label25_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label25_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label25_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label25_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label26_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label26_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label26_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label26_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label26_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label26_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label26_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label26_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label26_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label26_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label26_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label26_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label26_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label26_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label26_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label26_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label26_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label26_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label26_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label26_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label27_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label27_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label27_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label27_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label27_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label27_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label27_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label27_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label27_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label27_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label27_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label27_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label27_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label27_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label27_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label27_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label27_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label27_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label27_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label27_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label28_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label28_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label28_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label28_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label28_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label28_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label28_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label28_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label28_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label28_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label28_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label28_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label28_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label28_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label28_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label28_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label28_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label28_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label28_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label28_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label29_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label29_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label29_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label29_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label29_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label29_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label29_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label29_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label29_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label29_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label29_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label29_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label29_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label29_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label29_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label29_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label29_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label29_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label29_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label29_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label3_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label3_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label3_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label3_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label3_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label3_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label3_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label3_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label3_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label3_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label3_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label3_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label3_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label3_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label3_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label3_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label3_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label3_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label3_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label3_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label30_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label30_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label30_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label30_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label30_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label30_Text_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label30_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label30_Text_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label30_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label30_Text_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label30_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label30_ToolTip_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label30_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label30_ToolTip_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label30_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label30_ToolTip_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label30_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label30_ToolTip_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label30_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label30_ToolTip_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label31_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label31_Text_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label31_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label31_Text_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Label31_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label31_Text_EN", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
