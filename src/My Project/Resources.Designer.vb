Namespace My.Resources

    '厳密に型指定されたリソース モジュールです。画像は Resources フォルダーの空のプレースホルダーです。
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("test.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property add() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property back1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("back1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property backa() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("backa"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property black() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("black"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ctree() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ctree"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property edit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("edit"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property explain() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("explain"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property load() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("load"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property remove() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("remove"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property setting() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("setting"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tree() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tree"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property under() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("under"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
