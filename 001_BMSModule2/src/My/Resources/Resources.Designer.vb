Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("BMS_Module2.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property Main() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Main", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bypass() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bypass", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LED_Gray() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LED_Gray", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LED亮() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LED亮", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property c1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("c1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property c2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("c2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property c3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("c3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 开关_合() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_合", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 开关_断() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_断", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 开关_竖上合() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_竖上合", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 开关_竖上开() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_竖上开", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 开关_竖下合() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_竖下合", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 开关_竖下开() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("开关_竖下开", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
