''' <summary>
''' Serializable settings: a SHOW_NAPOMENA flag, three ZAVRSNI text lines and a SHOW_IMAGE_BARCODE
''' flag.
''' </summary>
<Serializable()> _
Public Class cls_settings_print_izgled_ponude
    Public var_CONFIG_Printer_SHOW_NAPOMENA As Boolean

    Public var_CONFIG_Printer_TEXT_ZAVRSNI_1 As String
    Public var_CONFIG_Printer_TEXT_ZAVRSNI_2 As String
    Public var_CONFIG_Printer_TEXT_ZAVRSNI_3 As String
    Public var_CONFIG_Printer_SHOW_IMAGE_BARCODE As Boolean

End Class
