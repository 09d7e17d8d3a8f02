''' <summary>
''' A Serializable holder of a single password string, with no logic.
''' </summary>
<Serializable>
Public Class cls_settings_certifikat

    Public v_Password As String

End Class
