Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("HBCU200.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property LED_Gray() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LED_Gray", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 开关_断() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_断", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 电池1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("电池1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
