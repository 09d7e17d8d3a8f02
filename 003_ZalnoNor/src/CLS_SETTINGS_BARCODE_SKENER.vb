''' <summary>
''' Serializable settings holder for the barcode scanner; fields start at their defaults and nothing
''' here validates them.
''' </summary>
<Serializable()> _
Public Class cls_settings_barcode_skener

    Public BarCode_IsUsed As Boolean

    Public BarCode_Type_Enum As MOD_CONSTANTS.Enum_BARCODE_PARSER_TYPE

    Public BarCode_MinCodeLength As Integer
    Public BarCode_ReadCodeTimeout_MiliSec As Integer
    Public BarCode_SoundSignal As Boolean

    Public Sub New()


    End Sub


End Class
