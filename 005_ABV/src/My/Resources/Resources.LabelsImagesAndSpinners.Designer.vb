Namespace My.Resources
    
    Partial Public Class Resources
        
        '''<summary>
        '''  Text für Label71_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property Label71_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label71_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label71_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property Label71_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label71_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label71_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property Label71_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label71_ToolTip_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label71_ToolTip_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property Label71_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label71_ToolTip_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label71_ToolTip_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property Label71_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label71_ToolTip_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label72_Text_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property Label72_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label72_Text_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label72_Text_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property Label72_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label72_Text_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label72_Text_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property Label72_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label72_Text_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label72_Text_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property Label72_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label72_Text_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label72_Text_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property Label72_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label72_Text_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label72_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property Label72_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label72_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label72_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property Label72_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label72_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label72_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property Label72_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label72_ToolTip_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label72_ToolTip_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property Label72_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label72_ToolTip_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label72_ToolTip_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property Label72_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label72_ToolTip_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label73_Text_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property Label73_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label73_Text_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label73_Text_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property Label73_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label73_Text_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label73_Text_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property Label73_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label73_Text_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label73_Text_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property Label73_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label73_Text_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label73_Text_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property Label73_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label73_Text_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label73_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property Label73_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label73_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label73_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property Label73_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label73_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label73_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property Label73_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label73_ToolTip_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label73_ToolTip_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property Label73_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label73_ToolTip_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label73_ToolTip_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property Label73_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label73_ToolTip_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label74_Text_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property Label74_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label74_Text_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label74_Text_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property Label74_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label74_Text_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label74_Text_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property Label74_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label74_Text_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label74_Text_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property Label74_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label74_Text_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label74_Text_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property Label74_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label74_Text_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label74_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property Label74_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label74_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label74_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property Label74_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label74_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label74_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property Label74_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label74_ToolTip_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label74_ToolTip_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property Label74_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label74_ToolTip_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label74_ToolTip_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property Label74_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label74_ToolTip_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label75_Text_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property Label75_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label75_Text_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label75_Text_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property Label75_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label75_Text_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label75_Text_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property Label75_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label75_Text_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label75_Text_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property Label75_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label75_Text_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label75_Text_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property Label75_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label75_Text_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label75_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property Label75_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label75_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label75_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property Label75_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label75_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label75_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property Label75_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label75_ToolTip_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label75_ToolTip_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property Label75_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label75_ToolTip_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label75_ToolTip_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property Label75_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label75_ToolTip_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label76_Text_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property Label76_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label76_Text_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label76_Text_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property Label76_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label76_Text_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label76_Text_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property Label76_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label76_Text_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label76_Text_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property Label76_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label76_Text_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label76_Text_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property Label76_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label76_Text_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label76_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property Label76_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label76_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label76_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property Label76_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label76_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label76_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property Label76_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label76_ToolTip_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label76_ToolTip_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property Label76_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label76_ToolTip_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label76_ToolTip_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property Label76_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label76_ToolTip_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label77_Text_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property Label77_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label77_Text_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label77_Text_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property Label77_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label77_Text_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label77_Text_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property Label77_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label77_Text_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label77_Text_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property Label77_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label77_Text_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label77_Text_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property Label77_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label77_Text_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label77_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property Label77_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label77_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label77_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property Label77_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label77_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label77_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property Label77_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label77_ToolTip_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label77_ToolTip_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property Label77_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label77_ToolTip_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label77_ToolTip_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property Label77_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label77_ToolTip_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label8_Text_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property Label8_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label8_Text_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label8_Text_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property Label8_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label8_Text_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label8_Text_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property Label8_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label8_Text_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label8_Text_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property Label8_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label8_Text_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label8_Text_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property Label8_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label8_Text_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label8_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property Label8_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label8_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label8_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property Label8_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label8_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label8_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property Label8_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label8_ToolTip_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label8_ToolTip_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property Label8_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label8_ToolTip_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label8_ToolTip_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property Label8_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label8_ToolTip_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label9_Text_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property Label9_Text_CZ() As String
            Get
                Return ResourceManager.GetString("Label9_Text_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label9_Text_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property Label9_Text_DE() As String
            Get
                Return ResourceManager.GetString("Label9_Text_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label9_Text_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property Label9_Text_EN() As String
            Get
                Return ResourceManager.GetString("Label9_Text_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label9_Text_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property Label9_Text_FR() As String
            Get
                Return ResourceManager.GetString("Label9_Text_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label9_Text_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property Label9_Text_IT() As String
            Get
                Return ResourceManager.GetString("Label9_Text_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label9_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property Label9_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("Label9_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label9_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property Label9_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("Label9_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label9_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property Label9_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("Label9_ToolTip_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label9_ToolTip_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property Label9_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("Label9_ToolTip_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für Label9_ToolTip_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property Label9_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("Label9_ToolTip_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lbl2Help_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property lbl2Help_CZ() As String
            Get
                Return ResourceManager.GetString("lbl2Help_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lbl2Help_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property lbl2Help_DE() As String
            Get
                Return ResourceManager.GetString("lbl2Help_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lbl2Help_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property lbl2Help_EN() As String
            Get
                Return ResourceManager.GetString("lbl2Help_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lbl2Help_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property lbl2Help_FR() As String
            Get
                Return ResourceManager.GetString("lbl2Help_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lbl2Help_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property lbl2Help_IT() As String
            Get
                Return ResourceManager.GetString("lbl2Help_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lbl3Help_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property lbl3Help_CZ() As String
            Get
                Return ResourceManager.GetString("lbl3Help_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lbl3Help_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property lbl3Help_DE() As String
            Get
                Return ResourceManager.GetString("lbl3Help_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lbl3Help_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property lbl3Help_EN() As String
            Get
                Return ResourceManager.GetString("lbl3Help_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lbl3Help_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property lbl3Help_FR() As String
            Get
                Return ResourceManager.GetString("lbl3Help_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lbl3Help_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property lbl3Help_IT() As String
            Get
                Return ResourceManager.GetString("lbl3Help_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lblBs_Text_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property lblBs_Text_CZ() As String
            Get
                Return ResourceManager.GetString("lblBs_Text_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lblBs_Text_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property lblBs_Text_DE() As String
            Get
                Return ResourceManager.GetString("lblBs_Text_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lblBs_Text_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property lblBs_Text_EN() As String
            Get
                Return ResourceManager.GetString("lblBs_Text_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lblBs_Text_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property lblBs_Text_FR() As String
            Get
                Return ResourceManager.GetString("lblBs_Text_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lblBs_Text_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property lblBs_Text_IT() As String
            Get
                Return ResourceManager.GetString("lblBs_Text_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lblCover_Text_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property lblCover_Text_CZ() As String
            Get
                Return ResourceManager.GetString("lblCover_Text_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lblCover_Text_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property lblCover_Text_DE() As String
            Get
                Return ResourceManager.GetString("lblCover_Text_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lblCover_Text_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property lblCover_Text_EN() As String
            Get
                Return ResourceManager.GetString("lblCover_Text_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lblCover_Text_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property lblCover_Text_FR() As String
            Get
                Return ResourceManager.GetString("lblCover_Text_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lblCover_Text_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property lblCover_Text_IT() As String
            Get
                Return ResourceManager.GetString("lblCover_Text_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lblCover_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property lblCover_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("lblCover_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lblCover_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property lblCover_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("lblCover_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lblCover_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property lblCover_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("lblCover_ToolTip_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lblCover_ToolTip_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property lblCover_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("lblCover_ToolTip_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lblCover_ToolTip_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property lblCover_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("lblCover_ToolTip_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lblm_Text_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property lblm_Text_CZ() As String
            Get
                Return ResourceManager.GetString("lblm_Text_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lblm_Text_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property lblm_Text_DE() As String
            Get
                Return ResourceManager.GetString("lblm_Text_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lblm_Text_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property lblm_Text_EN() As String
            Get
                Return ResourceManager.GetString("lblm_Text_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lblm_Text_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property lblm_Text_FR() As String
            Get
                Return ResourceManager.GetString("lblm_Text_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für lblm_Text_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property lblm_Text_IT() As String
            Get
                Return ResourceManager.GetString("lblm_Text_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public Shared ReadOnly Property load_to_list() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("load to list", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public Shared ReadOnly Property Logo_Welravik() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Logo_Welravik", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public Shared ReadOnly Property minus_symbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("minus symbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public Shared ReadOnly Property minus_symbol1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("minus symbol1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public Shared ReadOnly Property nav_bg_active() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nav_bg_active", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public Shared ReadOnly Property nav_bg_inactive() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nav_bg_inactive", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public Shared ReadOnly Property Neues_Logo_2020_rgb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Neues Logo 2020 rgb", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDAll_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDAll_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("nudDAll_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDAll_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDAll_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("nudDAll_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDAll_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDAll_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("nudDAll_ToolTip_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDAll_ToolTip_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDAll_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("nudDAll_ToolTip_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDAll_ToolTip_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDAll_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("nudDAll_ToolTip_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDBottomReinf_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDBottomReinf_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("nudDBottomReinf_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDBottomReinf_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDBottomReinf_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("nudDBottomReinf_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDBottomReinf_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDBottomReinf_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("nudDBottomReinf_ToolTip_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDBottomReinf_ToolTip_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDBottomReinf_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("nudDBottomReinf_ToolTip_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDBottomReinf_ToolTip_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDBottomReinf_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("nudDBottomReinf_ToolTip_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDTopReinf_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDTopReinf_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("nudDTopReinf_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDTopReinf_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDTopReinf_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("nudDTopReinf_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDTopReinf_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDTopReinf_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("nudDTopReinf_ToolTip_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDTopReinf_ToolTip_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDTopReinf_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("nudDTopReinf_ToolTip_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDTopReinf_ToolTip_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDTopReinf_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("nudDTopReinf_ToolTip_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDxBottom_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDxBottom_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("nudDxBottom_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDxBottom_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDxBottom_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("nudDxBottom_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDxBottom_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDxBottom_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("nudDxBottom_ToolTip_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDxBottom_ToolTip_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDxBottom_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("nudDxBottom_ToolTip_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDxBottom_ToolTip_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDxBottom_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("nudDxBottom_ToolTip_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDxDirection_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDxDirection_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("nudDxDirection_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDxDirection_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDxDirection_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("nudDxDirection_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDxDirection_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDxDirection_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("nudDxDirection_ToolTip_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDxDirection_ToolTip_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDxDirection_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("nudDxDirection_ToolTip_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDxDirection_ToolTip_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDxDirection_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("nudDxDirection_ToolTip_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDxTop_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDxTop_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("nudDxTop_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDxTop_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDxTop_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("nudDxTop_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDxTop_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDxTop_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("nudDxTop_ToolTip_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDxTop_ToolTip_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDxTop_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("nudDxTop_ToolTip_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDxTop_ToolTip_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDxTop_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("nudDxTop_ToolTip_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDyBottom_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDyBottom_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("nudDyBottom_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDyBottom_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDyBottom_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("nudDyBottom_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDyBottom_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDyBottom_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("nudDyBottom_ToolTip_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDyBottom_ToolTip_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDyBottom_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("nudDyBottom_ToolTip_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDyBottom_ToolTip_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDyBottom_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("nudDyBottom_ToolTip_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDyDirection_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDyDirection_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("nudDyDirection_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDyDirection_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDyDirection_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("nudDyDirection_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDyDirection_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDyDirection_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("nudDyDirection_ToolTip_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDyDirection_ToolTip_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDyDirection_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("nudDyDirection_ToolTip_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDyDirection_ToolTip_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDyDirection_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("nudDyDirection_ToolTip_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDyTop_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDyTop_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("nudDyTop_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDyTop_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDyTop_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("nudDyTop_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDyTop_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDyTop_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("nudDyTop_ToolTip_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDyTop_ToolTip_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDyTop_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("nudDyTop_ToolTip_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudDyTop_ToolTip_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property nudDyTop_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("nudDyTop_ToolTip_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudMaxIt_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property nudMaxIt_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("nudMaxIt_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudMaxIt_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property nudMaxIt_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("nudMaxIt_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudMaxIt_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property nudMaxIt_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("nudMaxIt_ToolTip_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudMaxIt_ToolTip_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property nudMaxIt_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("nudMaxIt_ToolTip_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudMaxIt_ToolTip_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property nudMaxIt_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("nudMaxIt_ToolTip_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSAll_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSAll_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("nudSAll_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSAll_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSAll_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("nudSAll_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSAll_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSAll_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("nudSAll_ToolTip_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSAll_ToolTip_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSAll_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("nudSAll_ToolTip_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSAll_ToolTip_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSAll_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("nudSAll_ToolTip_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSBottomReinf_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSBottomReinf_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("nudSBottomReinf_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSBottomReinf_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSBottomReinf_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("nudSBottomReinf_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSBottomReinf_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSBottomReinf_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("nudSBottomReinf_ToolTip_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSBottomReinf_ToolTip_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSBottomReinf_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("nudSBottomReinf_ToolTip_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSBottomReinf_ToolTip_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSBottomReinf_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("nudSBottomReinf_ToolTip_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSTopReinf_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSTopReinf_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("nudSTopReinf_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSTopReinf_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSTopReinf_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("nudSTopReinf_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSTopReinf_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSTopReinf_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("nudSTopReinf_ToolTip_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSTopReinf_ToolTip_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSTopReinf_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("nudSTopReinf_ToolTip_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSTopReinf_ToolTip_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSTopReinf_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("nudSTopReinf_ToolTip_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSxBottom_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSxBottom_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("nudSxBottom_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSxBottom_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSxBottom_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("nudSxBottom_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSxBottom_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSxBottom_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("nudSxBottom_ToolTip_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSxBottom_ToolTip_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSxBottom_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("nudSxBottom_ToolTip_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSxBottom_ToolTip_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSxBottom_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("nudSxBottom_ToolTip_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSxDirection_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSxDirection_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("nudSxDirection_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSxDirection_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSxDirection_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("nudSxDirection_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSxDirection_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSxDirection_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("nudSxDirection_ToolTip_EN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSxDirection_ToolTip_FR suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSxDirection_ToolTip_FR() As String
            Get
                Return ResourceManager.GetString("nudSxDirection_ToolTip_FR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSxDirection_ToolTip_IT suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSxDirection_ToolTip_IT() As String
            Get
                Return ResourceManager.GetString("nudSxDirection_ToolTip_IT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSxTop_ToolTip_CZ suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSxTop_ToolTip_CZ() As String
            Get
                Return ResourceManager.GetString("nudSxTop_ToolTip_CZ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSxTop_ToolTip_DE suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSxTop_ToolTip_DE() As String
            Get
                Return ResourceManager.GetString("nudSxTop_ToolTip_DE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Text für nudSxTop_ToolTip_EN suchen.
        '''</summary>
        Public Shared ReadOnly Property nudSxTop_ToolTip_EN() As String
            Get
                Return ResourceManager.GetString("nudSxTop_ToolTip_EN", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
