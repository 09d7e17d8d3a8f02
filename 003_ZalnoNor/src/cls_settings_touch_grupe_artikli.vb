''' <summary>
''' Serializable holder with one varConfig_ field for each Touch_ setting listed below, split into
''' GRUPE and ARTIKLI options.
''' </summary>
<Serializable()> _
Public Class cls_settings_touch_grupe_artikli
    'Touch_VIEW_INDEX, Touch_GRUPE_FONT_SIZE, Touch_GRUPE_FONT_NAME, Touch_GRUPE_USE_COLORS, Touch_ARTIKLI_USE_DISPLAY_ICONS, Touch_ARTIKLI_USE_DISPLAY_CIJENA, Touch_ARTIKLI_USE_AUTO_KOLICINA, Touch_ARTIKLI_USE_REDOSLIJED, Touch_ARTIKLI_USE_COLORS_INDEX, Touch_ARTIKLI_USE_SIZE_INDEX

    Public varConfig_Touch_VIEW_INDEX As Integer = 0
    Public varConfig_Touch_GRUPE_FONT_SIZE As Integer
    ''' <summary>
    ''' Starts as Nothing, not an empty string, so code that reads it before it is set gets no font
    ''' name.
    ''' </summary>
    Public varConfig_Touch_GRUPE_FONT_NAME As String
    Public varConfig_Touch_GRUPE_USE_COLORS As Boolean
    Public varConfig_Touch_ARTIKLI_USE_DISPLAY_ICONS As Boolean
    Public varConfig_Touch_ARTIKLI_USE_DISPLAY_CIJENA As Boolean
    Public varConfig_Touch_ARTIKLI_USE_AUTO_KOLICINA As Boolean
    Public varConfig_Touch_ARTIKLI_USE_REDOSLIJED As Integer
    Public varConfig_Touch_ARTIKLI_USE_COLORS_INDEX As Integer
    Public varConfig_Touch_ARTIKLI_USE_SIZE_INDEX As Boolean

End Class
