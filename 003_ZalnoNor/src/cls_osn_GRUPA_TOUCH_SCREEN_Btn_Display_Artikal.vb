''' <summary>
''' Plain holder for a font name, size, flag and icon size.
''' </summary>
Public Class cls_osn_GRUPA_TOUCH_SCREEN_Btn_Display_Artikal
    Public FontSize As Integer
    Public FontName As String
    Public FontBoolean As Boolean
    Public IconSize As Integer

End Class
