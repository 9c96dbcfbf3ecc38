Namespace My.Resources

    'The pictures of My Project\Resources.resx.
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("pclock.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property about() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("about"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property aurora_header() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("aurora_header"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property jin() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("jin"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pc1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pc1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property setup() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("setup"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
