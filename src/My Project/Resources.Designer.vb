Namespace My.Resources

    'This class holds the bitmaps of My Project/Resources.resx, one property each.
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        'Returns the cached ResourceManager instance used by this module.
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("FotoView.NET.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        'Overrides the current thread's CurrentUICulture property for all resource lookups.
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property Caution() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Caution", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Close() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Close", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Folder() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Folder", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Help() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Help", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Images() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Images", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OK() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OK", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Pencil() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pencil", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Printer() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Printer", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Zoom() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Zoom", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
