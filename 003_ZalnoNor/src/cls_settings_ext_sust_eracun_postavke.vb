''' <summary>
''' Serializable e-invoice options: two flags, a default text value and two day counts.
''' </summary>
<Serializable()> _
Public Class cls_settings_ext_sust_eracun_postavke

    Public var_CONFIG_ERacun_OPIS_STAVKE_U_XML As Boolean
    Public var_CONFIG_ERacun_PRIKAZ_OPCIJA As Boolean

    Public var_CONFIG_ERacun_POSLOVNI_PROCES_DEFAULT As String
    Public var_CONFIG_ERacun_DATUM_DOSPJECA_BROJ_DANA As Integer
    Public var_CONFIG_ERacun_DATUM_ISPORUKE_BROJ_DANA As Integer


End Class
