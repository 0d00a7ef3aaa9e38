Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>The alignment chooser's pictures (My/Resources.resx: blank placeholders, the art is not in the commit), embedded as talnotec.report8.gridprint.ultrawingrid.Resources.resources.</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Module Resources

        Friend ReadOnly Property ResourceManager As New Global.System.Resources.ResourceManager("talnotec.report8.gridprint.ultrawingrid.Resources", GetType(Resources).Assembly)

        Friend ReadOnly Property layout_center_32x32_shadow() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("layout_center_32x32_shadow"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property layout_east_32x32_shadow() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("layout_east_32x32_shadow"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property layout_north_32x32_shadow() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("layout_north_32x32_shadow"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property layout_northeast_32x32_shadow() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("layout_northeast_32x32_shadow"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property layout_northwest_32x32_shadow() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("layout_northwest_32x32_shadow"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property layout_south_32x32_shadow() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("layout_south_32x32_shadow"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property layout_southeast_32x32_shadow() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("layout_southeast_32x32_shadow"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property layout_southwest_32x32_shadow() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("layout_southwest_32x32_shadow"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property layout_west_32x32_shadow() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("layout_west_32x32_shadow"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property layout_center_16x16_plain() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("layout_center_16x16_plain"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property layout_north_16x16_plain() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("layout_north_16x16_plain"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property layout_northwest_16x16_plain() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("layout_northwest_16x16_plain"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property layout_south_16x16_plain() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("layout_south_16x16_plain"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property layout_southeast_16x16_plain() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("layout_southeast_16x16_plain"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property layout_southwest_16x16_plain() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("layout_southwest_16x16_plain"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property layout_northeast_png16x16_16x16_16x16_plain() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("layout_northeast_png16x16_16x16_16x16_plain"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property layout_east_png16x16_16x16_16x16_plain() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("layout_east_png16x16_16x16_16x16_plain"), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
