Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("VSC.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Logo_Cydeto() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Logo_Cydeto"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ReleaseNotes() As String
            Get
                Return ResourceManager.GetString("ReleaseNotes")
            End Get
        End Property
    End Module
End Namespace
