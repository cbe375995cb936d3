Option Strict On
Option Explicit On

Namespace My.Resources

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
Friend Module Resources

    Private resourceMan As Global.System.Resources.ResourceManager

    Private resourceCulture As Global.System.Globalization.CultureInfo

    Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                resourceMan = New Global.System.Resources.ResourceManager("Image2PDF.Resources", GetType(Resources).Assembly)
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

    Friend ReadOnly Property arrow_back() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("arrow_back", resourceCulture), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property arrow_forward() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("arrow_forward", resourceCulture), System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property wrong_22x22() As System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("wrong_22x22", resourceCulture), System.Drawing.Bitmap)
        End Get
    End Property

End Module
End Namespace
