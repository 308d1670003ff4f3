Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("VALNEVO.ReinforcementDisplay.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property BewFenster_alle2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BewFenster_alle2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BewFenster_o2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BewFenster_o2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BewFenster_reset2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BewFenster_reset2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BewFenster_u2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BewFenster_u2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BewFenster_x2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BewFenster_x2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BewFenster_y2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BewFenster_y2"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
