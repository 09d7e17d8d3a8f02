''' <summary>
''' Serializable settings holder with a single password string field.
''' </summary>
<Serializable()> Public Class cls_settings_ext_sust_cjenik_qr_kod
    Public v_Lozinka As String
End Class
