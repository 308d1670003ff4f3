Option Strict On
Option Explicit On

Namespace My.Resources

    Partial Public Class Resources

        Public Shared ReadOnly Property txtMeldungHandbuch_IT() As String
            Get
                Return ResourceManager.GetString("txtMeldungHandbuch_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULS1_CZ() As String
            Get
                Return ResourceManager.GetString("ULS1_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULS1_DE() As String
            Get
                Return ResourceManager.GetString("ULS1_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULS1_EN() As String
            Get
                Return ResourceManager.GetString("ULS1_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULS1_FR() As String
            Get
                Return ResourceManager.GetString("ULS1_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULS1_IT() As String
            Get
                Return ResourceManager.GetString("ULS1_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULS2_CZ() As String
            Get
                Return ResourceManager.GetString("ULS2_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULS2_DE() As String
            Get
                Return ResourceManager.GetString("ULS2_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULS2_EN() As String
            Get
                Return ResourceManager.GetString("ULS2_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULS2_FR() As String
            Get
                Return ResourceManager.GetString("ULS2_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULS2_IT() As String
            Get
                Return ResourceManager.GetString("ULS2_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULS3_CZ() As String
            Get
                Return ResourceManager.GetString("ULS3_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULS3_DE() As String
            Get
                Return ResourceManager.GetString("ULS3_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULS3_EN() As String
            Get
                Return ResourceManager.GetString("ULS3_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULS3_FR() As String
            Get
                Return ResourceManager.GetString("ULS3_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULS3_IT() As String
            Get
                Return ResourceManager.GetString("ULS3_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSa_CZ() As String
            Get
                Return ResourceManager.GetString("ULSa_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSa_DE() As String
            Get
                Return ResourceManager.GetString("ULSa_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSa_EN() As String
            Get
                Return ResourceManager.GetString("ULSa_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSa_FR() As String
            Get
                Return ResourceManager.GetString("ULSa_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSa_IT() As String
            Get
                Return ResourceManager.GetString("ULSa_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA1_CZ() As String
            Get
                Return ResourceManager.GetString("ULSA1_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA1_DE() As String
            Get
                Return ResourceManager.GetString("ULSA1_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA1_EN() As String
            Get
                Return ResourceManager.GetString("ULSA1_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA1_FR() As String
            Get
                Return ResourceManager.GetString("ULSA1_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA1_IT() As String
            Get
                Return ResourceManager.GetString("ULSA1_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA2_CZ() As String
            Get
                Return ResourceManager.GetString("ULSA2_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA2_DE() As String
            Get
                Return ResourceManager.GetString("ULSA2_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA2_EN() As String
            Get
                Return ResourceManager.GetString("ULSA2_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA2_FR() As String
            Get
                Return ResourceManager.GetString("ULSA2_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA2_IT() As String
            Get
                Return ResourceManager.GetString("ULSA2_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA3_CZ() As String
            Get
                Return ResourceManager.GetString("ULSA3_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA3_DE() As String
            Get
                Return ResourceManager.GetString("ULSA3_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA3_EN() As String
            Get
                Return ResourceManager.GetString("ULSA3_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA3_FR() As String
            Get
                Return ResourceManager.GetString("ULSA3_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA3_IT() As String
            Get
                Return ResourceManager.GetString("ULSA3_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA4_CZ() As String
            Get
                Return ResourceManager.GetString("ULSA4_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA4_DE() As String
            Get
                Return ResourceManager.GetString("ULSA4_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA4_EN() As String
            Get
                Return ResourceManager.GetString("ULSA4_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA4_FR() As String
            Get
                Return ResourceManager.GetString("ULSA4_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA4_IT() As String
            Get
                Return ResourceManager.GetString("ULSA4_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA5_CZ() As String
            Get
                Return ResourceManager.GetString("ULSA5_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA5_DE() As String
            Get
                Return ResourceManager.GetString("ULSA5_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA5_EN() As String
            Get
                Return ResourceManager.GetString("ULSA5_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA5_FR() As String
            Get
                Return ResourceManager.GetString("ULSA5_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA5_IT() As String
            Get
                Return ResourceManager.GetString("ULSA5_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA6_CZ() As String
            Get
                Return ResourceManager.GetString("ULSA6_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA6_DE() As String
            Get
                Return ResourceManager.GetString("ULSA6_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA6_EN() As String
            Get
                Return ResourceManager.GetString("ULSA6_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA6_FR() As String
            Get
                Return ResourceManager.GetString("ULSA6_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA6_IT() As String
            Get
                Return ResourceManager.GetString("ULSA6_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA7_CZ() As String
            Get
                Return ResourceManager.GetString("ULSA7_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA7_DE() As String
            Get
                Return ResourceManager.GetString("ULSA7_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA7_EN() As String
            Get
                Return ResourceManager.GetString("ULSA7_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA7_FR() As String
            Get
                Return ResourceManager.GetString("ULSA7_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA7_IT() As String
            Get
                Return ResourceManager.GetString("ULSA7_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA8_CZ() As String
            Get
                Return ResourceManager.GetString("ULSA8_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA8_DE() As String
            Get
                Return ResourceManager.GetString("ULSA8_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA8_EN() As String
            Get
                Return ResourceManager.GetString("ULSA8_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA8_FR() As String
            Get
                Return ResourceManager.GetString("ULSA8_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSA8_IT() As String
            Get
                Return ResourceManager.GetString("ULSA8_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSab_CZ() As String
            Get
                Return ResourceManager.GetString("ULSab_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSab_DE() As String
            Get
                Return ResourceManager.GetString("ULSab_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSab_EN() As String
            Get
                Return ResourceManager.GetString("ULSab_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSab_FR() As String
            Get
                Return ResourceManager.GetString("ULSab_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSab_IT() As String
            Get
                Return ResourceManager.GetString("ULSab_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSALL_CZ() As String
            Get
                Return ResourceManager.GetString("ULSALL_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSALL_DE() As String
            Get
                Return ResourceManager.GetString("ULSALL_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSALL_EN() As String
            Get
                Return ResourceManager.GetString("ULSALL_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSALL_FR() As String
            Get
                Return ResourceManager.GetString("ULSALL_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSALL_IT() As String
            Get
                Return ResourceManager.GetString("ULSALL_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSALLab_CZ() As String
            Get
                Return ResourceManager.GetString("ULSALLab_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSALLab_DE() As String
            Get
                Return ResourceManager.GetString("ULSALLab_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSALLab_EN() As String
            Get
                Return ResourceManager.GetString("ULSALLab_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSALLab_FR() As String
            Get
                Return ResourceManager.GetString("ULSALLab_FR", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSALLab_IT() As String
            Get
                Return ResourceManager.GetString("ULSALLab_IT", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSb_CZ() As String
            Get
                Return ResourceManager.GetString("ULSb_CZ", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSb_DE() As String
            Get
                Return ResourceManager.GetString("ULSb_DE", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSb_EN() As String
            Get
                Return ResourceManager.GetString("ULSb_EN", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ULSb_IT() As String
            Get
                Return ResourceManager.GetString("ULSb_IT", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
