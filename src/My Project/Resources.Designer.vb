Namespace My.Resources

    'The images the designers name; each is the one blank placeholder PNG (Resources\blank.png).
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("PrintWin.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property 未命名_44() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("未命名_44", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property media_1_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("media_1_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property uk7() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("uk7", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property yy2y() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("yy2y", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_close() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btn_close", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
