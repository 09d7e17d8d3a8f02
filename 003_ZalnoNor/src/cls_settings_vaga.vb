''' <summary>
''' Serializable settings for a COM-port device: an on/off flag, a type name, port number, speed and
''' data bits, the text to send with its line-ending choices, and a sound flag.
''' </summary>
<Serializable()> _
Public Class cls_settings_vaga

    Public USE_VAGA As Boolean

    Public VagaType_Name As String

    Public com_port_NUMBER As Integer
    Public com_port_SPEED As Integer
    Public com_port_DATA_BITS As Integer

    Public sending_TEXT As String
    Public sending_USE_WRITE_LINE As Boolean
    Public sending_USE_ENTER As Boolean

    Public Zvucni_Signal As Boolean

End Class
