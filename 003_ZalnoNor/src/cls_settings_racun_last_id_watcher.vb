''' <summary>
''' Serializable holder for a previous and a current Racun ID.
''' </summary>
<System.Serializable()> Public Class cls_settings_racun_last_id_watcher
    Public var_CONFIG_Racun_ID_PREVIOUS As Integer
    Public var_CONFIG_Racun_ID_CURRENT As Integer
End Class
