''' <summary>
''' A Serializable set of five Double settings for articles and Sirovina. It holds values only and
''' has no logic.
''' </summary>
<Serializable>
Public Class cls_settings_auto_porez

    Public Insert_Artikal_PICE_PDV As Double
    Public Insert_Artikal_PICE_PNP As Double
    Public Insert_Artikal_HRANA_PDV As Double
    Public Insert_Artikal_OSTALO_PDV As Double
    Public Insert_Sirovina_PDV As Double

End Class
