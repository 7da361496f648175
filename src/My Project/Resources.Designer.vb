Namespace My.Resources
    ''' <summary>
    ''' The images that the forms' designers use, read from My Project/Resources.resx.
    ''' </summary>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("RENVETOR.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Close() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Close"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property EXCELOUT() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EXCELOUT"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GarbageEmpty() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GarbageEmpty"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SAVER() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SAVER"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add_2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add_2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_left() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_left"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_right() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_right"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property check() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("check"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property logo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("logo"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property print() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("print"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property renew() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("renew"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
