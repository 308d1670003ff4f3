' Shared accessors hand out the embedded logo bitmap, the updater icon and the support link string
' from the project resources, so no instance is needed.
Imports System.Drawing

Public Class AppsResourceManager

    Public Shared Function GetLogo() As Bitmap
        Return My.Resources.Neues_Logo_2020_rgb
    End Function

    Public Shared Function GetUpdaterIcon() As Icon
        Return My.Resources.UPD
    End Function

    Public Shared Function GetSupportLink() As String
        Return My.Resources.SupportLink
    End Function

End Class
