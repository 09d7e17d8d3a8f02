Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("BluePOS.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property bcimg_St_Circ_Empty_Blue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Circ_Empty_Blue", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Circ_Empty_Gray() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Circ_Empty_Gray", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Circ_Empty_PRESS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Circ_Empty_PRESS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Circ_Empty_Yellow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Circ_Empty_Yellow", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Circ_Full_DrugiKon_BezPristupa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Circ_Full_DrugiKon_BezPristupa", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Circ_Full_DrugiKon_SaPristupom() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Circ_Full_DrugiKon_SaPristupom", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Circ_Full_PRESS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Circ_Full_PRESS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Circ_Full_TrenutniKonobar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Circ_Full_TrenutniKonobar", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Hor_Empty_Blue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Hor_Empty_Blue", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Hor_Empty_Gray() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Hor_Empty_Gray", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Hor_Empty_PRESS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Hor_Empty_PRESS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Hor_Empty_Yellow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Hor_Empty_Yellow", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Hor_Full_DrugiKon_BezPristupa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Hor_Full_DrugiKon_BezPristupa", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Hor_Full_DrugiKon_SaPristupom() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Hor_Full_DrugiKon_SaPristupom", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Hor_Full_PRESS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Hor_Full_PRESS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Hor_Full_TrenutniKonobar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Hor_Full_TrenutniKonobar", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_HorRound_Empty_Blue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_HorRound_Empty_Blue", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_HorRound_Empty_Gray() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_HorRound_Empty_Gray", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_HorRound_Empty_PRESS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_HorRound_Empty_PRESS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_HorRound_Empty_Yellow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_HorRound_Empty_Yellow", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_HorRound_Full_DrugiKon_BezPristupa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_HorRound_Full_DrugiKon_BezPristupa", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_HorRound_Full_DrugiKon_SaPristupom() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_HorRound_Full_DrugiKon_SaPristupom", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_HorRound_Full_PRESS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_HorRound_Full_PRESS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_HorRound_Full_TrenutniKonobar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_HorRound_Full_TrenutniKonobar", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Kocka_Empty_Blue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Kocka_Empty_Blue", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Kocka_Empty_Gray() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Kocka_Empty_Gray", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Kocka_Empty_PRESS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Kocka_Empty_PRESS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Kocka_Empty_Yellow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Kocka_Empty_Yellow", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Kocka_Full_DrugiKon_BezPristupa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Kocka_Full_DrugiKon_BezPristupa", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Kocka_Full_DrugiKon_SaPristupom() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Kocka_Full_DrugiKon_SaPristupom", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Kocka_Full_PRESS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Kocka_Full_PRESS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Kocka_Full_TrenutniKonobar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Kocka_Full_TrenutniKonobar", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Ver_Empty_Blue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Ver_Empty_Blue", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Ver_Empty_Gray() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Ver_Empty_Gray", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Ver_Empty_PRESS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Ver_Empty_PRESS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Ver_Empty_Yellow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Ver_Empty_Yellow", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Ver_Full_DrugiKon_BezPristupa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Ver_Full_DrugiKon_BezPristupa", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Ver_Full_DrugiKon_SaPristupom() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Ver_Full_DrugiKon_SaPristupom", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Ver_Full_PRESS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Ver_Full_PRESS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_Ver_Full_TrenutniKonobar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_Ver_Full_TrenutniKonobar", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_VerRound_Empty_Blue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_VerRound_Empty_Blue", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_VerRound_Empty_Gray() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_VerRound_Empty_Gray", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_VerRound_Empty_PRESS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_VerRound_Empty_PRESS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_VerRound_Empty_Yellow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_VerRound_Empty_Yellow", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_VerRound_Full_DrugiKon_BezPristupa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_VerRound_Full_DrugiKon_BezPristupa", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_VerRound_Full_DrugiKon_SaPristupom() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_VerRound_Full_DrugiKon_SaPristupom", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_VerRound_Full_PRESS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_VerRound_Full_PRESS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bcimg_St_VerRound_Full_TrenutniKonobar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bcimg_St_VerRound_Full_TrenutniKonobar", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property img_article_empty_400_x_300() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_article_empty_400_x_300", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property img_article_empty_48_x_48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_article_empty_48_x_48", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property img_barcode_empty_170_x_46() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_barcode_empty_170_x_46", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property img_bluepos_logo_300_x_100() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_bluepos_logo_300_x_100", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property img_custom_m2pay_print() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_custom_m2pay_print", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
