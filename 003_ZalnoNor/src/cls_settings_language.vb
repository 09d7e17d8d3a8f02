''' <summary>
''' A Serializable wrapper around one Integer, Language_Index, with no logic of its own.
''' </summary>
<Serializable>
Public Class cls_settings_language

    Public Language_Index As Integer

End Class
