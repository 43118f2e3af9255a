Namespace My.Resources

    'This module was generated from Resources.resx: one property a resource.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property help24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help24"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property license24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("license24"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ptd72() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ptd72"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pth72() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pth72"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ptt72() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ptt72"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ptj72() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ptj72"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
