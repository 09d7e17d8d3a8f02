''' <summary>
''' Serializable holder for one printer name string, with no other state.
''' </summary>
<Serializable()> _
Public Class cls_settings_printer_a4
    Public WinCurrentPRINTER_Name As String

End Class
