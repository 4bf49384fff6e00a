Namespace My.Resources

    ''' <summary>The program's images (blank placeholders, see README).</summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("TelvaRa.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _10mp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_10mp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1mp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1mp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _20p() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_20p", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2mp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_2mp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _5mp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_5mp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property buscar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("buscar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cart_add() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cart_add", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property close() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("close", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property edit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("edit", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property excel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("excel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property excel1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("excel1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property import() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("import", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property impresora() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("impresora", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refresh() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("refresh", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property repcompraventa() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("repcompraventa", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property save() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("save", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property user() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("user", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property validate() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("validate", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
