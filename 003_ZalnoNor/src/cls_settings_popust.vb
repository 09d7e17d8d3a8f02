''' <summary>
''' Serializable pair of discount type and percentage; with no initializers both start at zero
''' values.
''' </summary>
<Serializable()> _
Public Class cls_settings_popust
    Public EnumPopustType As Enum_SISTEMSKI_POPUST_TYPE
    Public PopustPostotak As Double
End Class
