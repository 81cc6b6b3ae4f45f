Namespace My.Resources

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("CalbeRa.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property back_main() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("back_main", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property english() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("english", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property german() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("german", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property calbera_logo_big_b_48() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("calbera_logo_big_b_48", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property back_blank() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("back_blank", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Loading() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Loading", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property back_newmail() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("back_newmail", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property round_delete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("round_delete", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property round_checkmark() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("round_checkmark", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property back_contacts() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("back_contacts", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CCLizens() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CCLizens", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property back_menu() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("back_menu", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property spechbubble() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("spechbubble", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property checkbox_unchecked() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("checkbox_unchecked", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
