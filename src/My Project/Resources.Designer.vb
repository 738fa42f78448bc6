' My.Resources: the images in My Project/Resources.resx (embedded as "Resources.resources"), in the shape the designer generates.
Namespace My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property GS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GSMARK_OUT() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GSMARK_OUT", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RALSAREN_OUT() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("RALSAREN_OUT", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CW45() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CW45", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CW90() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CW90", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CW135() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CW135", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CW180() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CW180", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CW225() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CW225", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CW270() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CW270", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CW315() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CW315", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CW360() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CW360", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CCW45() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CCW45", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CCW90() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CCW90", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CCW135() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CCW135", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CCW180() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CCW180", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CCW225() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CCW225", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CCW270() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CCW270", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CCW315() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CCW315", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CCW360() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CCW360", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MotorLayer2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MotorLayer2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MotorLayer3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MotorLayer3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
