Namespace My.Resources

    ''' <summary>
    ''' The payroll module's images (blank placeholders where the art is missing), read from
    ''' My Project\Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("BELMEVEL.Payroll.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Close() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Close", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _26x26_ActivityHistoryView() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_26x26_ActivityHistoryView", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property close_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("close_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property edit_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("edit_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property export_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("export_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property print_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("print_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property printpreview_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("printpreview_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refresh_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("refresh_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property schedule_showmonth_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("schedule_showmonth_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property search_32x32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("search_32x32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property userSecurity16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("userSecurity16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Icon1() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("Icon1", resourceCulture), System.Drawing.Icon)
            End Get
        End Property

    End Module

End Namespace
