''' <summary>
''' Serializable on/off flag plus a starting and an ending Sifra number, mirroring the three
''' DEFAULT_PLACANJE_ARTIKLI_Filter settings named below.
''' </summary>
<Serializable()> _
Public Class cls_settings_filtrirani_artikli
    'DEFAULT_PLACANJE_ARTIKLI_Filter_USED, DEFAULT_PLACANJE_ARTIKLI_Filter_Sifra_POCETNA, DEFAULT_PLACANJE_ARTIKLI_Filter_Sifra_ZAVRSNA

    Public v_UKLJUCENO As Boolean
    Public v_Sifra_POCETNA As Integer
    Public v_Sifra_ZAVRSNA As Integer

End Class
