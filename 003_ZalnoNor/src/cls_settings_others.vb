''' <summary>
''' Two serializable settings holders: one with a usage flag and start and end hours for two
''' periods, the other with four Enum_CUSTOM_OPTIONS slots. Neither checks its values.
''' </summary>
<Serializable()> _
Public Class cls_settings_radno_vrijeme

    Public Is_Used As Boolean
    Public Period_1_Hours_START As Integer
    Public Period_1_Hours_END As Integer
    Public Period_2_Hours_START As Integer
    Public Period_2_Hours_END As Integer

End Class

<Serializable()> _
Public Class cls_settings_custom_options

    Public CustomOption_1_Enum As Enum_CUSTOM_OPTIONS
    Public CustomOption_2_Enum As Enum_CUSTOM_OPTIONS
    Public CustomOption_3_Enum As Enum_CUSTOM_OPTIONS
    Public CustomOption_4_Enum As Enum_CUSTOM_OPTIONS

End Class
