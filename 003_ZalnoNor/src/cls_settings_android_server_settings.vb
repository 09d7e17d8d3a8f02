''' <summary>
''' Holds serializable configuration values as public fields. One class has integer and boolean
''' options for the receipt table. The other has server options and an integer that names a table
''' excluded from the automatic receipt option. Client table spacing defaults to 140 and 80, and
''' every other field starts at its type default.
''' </summary>
<Serializable()> Public Class cls_settings_rad_tablica_racun
    Public var_CONFIG_TablicaRacun_FONT_SIZE_PC As Integer
    Public var_CONFIG_TablicaRacun_FONT_SIZE_TOUCH As Integer
    Public var_CONFIG_TablicaRacun_ADD_ARTICLE_SIFRA_OR_BARCODE As Integer
    Public var_CONFIG_TablicaRacun_ADD_ARTICLE_LIST As Integer
    Public var_CONFIG_TablicaRacun_SEL_NEW_ROW_CELL As Integer
    Public var_CONFIG_TablicaRacun_DETALJNO As Boolean
    Public var_CONFIG_TablicaRacun_PRIKAZ_ARTIKAL_NAPOMENA As Boolean
    Public var_CONFIG_TablicaRacun_CHANGE_KOL_VAGA As Integer

End Class

    <Serializable()> Public Class cls_settings_android_server_settings
    Public var_CONFIG_Server_Blink As Boolean
    Public var_CONFIG_Client_Table_Space_Additional_X As Integer = 140
    Public var_CONFIG_Client_Table_Space_Additional_Y As Integer = 80
    Public var_CONFIG_Narudzba_Automatski_racun As Boolean
    Public var_CONFIG_Narudzba_Automatski_racun_Stol_Exclude As Integer
    Public var_CONFIG_Racun_ZabranaReprezentacije As Boolean

End Class
