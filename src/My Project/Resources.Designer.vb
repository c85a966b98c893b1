Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource module, for looking up the images in Resources.resx.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Controlled_restrictions_windows.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property LOGO() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LOGO"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property renlanix_computer_logo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("renlanix_computer_logo"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ds() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ds"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property en() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("en"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wucltux_62_7_48x48x32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wucltux_62_7_48x48x32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property user32_102_6_48x48x32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("user32_102_6_48x48x32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BG() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BG"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
