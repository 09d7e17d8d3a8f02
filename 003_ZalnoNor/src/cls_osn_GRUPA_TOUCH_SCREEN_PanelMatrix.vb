''' <summary>
''' Maximum panel counts across and down. Both stay 0 until a caller sets them.
''' </summary>
Public Class cls_osn_GRUPA_TOUCH_SCREEN_PanelMatrix
    Public Panel_max_HORIZONTAL_nr As Integer
    Public Panel_max_VERTICAL_nr As Integer

End Class
