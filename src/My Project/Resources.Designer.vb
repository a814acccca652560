Namespace My.Resources
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("RoundIt.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property save_16_h() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("save_16_h", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Shutdown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Shutdown", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property copy_clipboard_16_h() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("copy_clipboard_16_h", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property paste_clipboard_16_h() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("paste_clipboard_16_h", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Green_dollar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Green_dollar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property InfoBox() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("InfoBox", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property open_document_32_h() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("open_document_32_h", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
