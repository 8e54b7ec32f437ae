Option Strict On
Option Explicit On

Namespace My.Resources

    'The button images of the dictionary dialog. Resources.resx holds blank placeholders for them.
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("LANDMAN.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property _10() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_10", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _11() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_11", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _12() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_12", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _28() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_28", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
