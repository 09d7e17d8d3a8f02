''' <summary>
''' Serializable settings holder with a single sound-signal flag and no logic.
''' </summary>
<Serializable()> _
Public Class cls_settings_kartica

    Public Kartica_SoundSignal As Boolean

    Public Sub New()

    End Sub


End Class
