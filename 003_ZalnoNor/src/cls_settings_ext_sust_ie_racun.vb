''' <summary>
''' Serializable settings holder with a token string and an email string.
''' </summary>
<Serializable()> Public Class cls_settings_ext_sust_ie_racun
    Public v_Token As String
    Public v_Email As String
End Class
