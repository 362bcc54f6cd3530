Option Strict On
Option Explicit On

Namespace My.Resources

    'The project's images; all of them are one blank placeholder (Resources\placeholder.ico).
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("IPEATplus.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property home_icon_red() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("home_icon_red", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property home_icon_blue() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("home_icon_blue", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property home_icon_black() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("home_icon_black", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property edit_icon_red() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("edit_icon_red", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property edit_icon_blue() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("edit_icon_blue", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property edit_icon_black() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("edit_icon_black", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property observations_icon_red() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("observations_icon_red", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property observations_icon_blue() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("observations_icon_blue", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property observations_icon_black() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("observations_icon_black", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property parameters_icon_red() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("parameters_icon_red", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property parameters_icon_blue() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("parameters_icon_blue", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property parameters_icon_black() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("parameters_icon_black", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property settings_icon_main_red() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("settings_icon_main_red", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property settings_icon_main_blue() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("settings_icon_main_blue", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property settings_icon_main_black() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("settings_icon_main_black", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property settings_icon_red() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("settings_icon_red", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property settings_icon_blue() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("settings_icon_blue", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property settings_icon_dark() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("settings_icon_dark", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
