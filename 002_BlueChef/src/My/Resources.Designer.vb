'------------------------------------------------------------------------------
' My.Resources of Blue Chef: the status images the order panels show (cls_NARUDZBA_ITEM_GUI).
' The images are blank placeholders in My/Resources.resx.
'------------------------------------------------------------------------------
Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Blue_Chef.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property OtvRacun_Status_EDIT() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OtvRacun_Status_EDIT", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OtvRacun_Status_FREE() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OtvRacun_Status_FREE", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Status_DONE() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Status_DONE", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Status_EDIT() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Status_EDIT", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
