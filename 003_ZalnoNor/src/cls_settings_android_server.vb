''' <summary>
''' Serializable holder for a server port, an address and an auto-start flag.
''' </summary>
<Serializable()> _
Public Class cls_settings_android_server
    Public var_ServerPort As Integer
    Public var_ServerAddress As String
    Public var_ServerAutoStart As Boolean
End Class
