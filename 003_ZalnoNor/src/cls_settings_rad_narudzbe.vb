Imports System.Data.SqlClient

<Serializable()>
Public Class cls_settings_rad_narudzbe

    Public var_CONFIG_ZAKLJUCAK_RACUNA_AUTO As Boolean

    Public var_CONFIG_OBAVEZNA_PRIJE_RACUNA As Boolean

    Public var_CONFIG_AUTO_NARUDZBA_PRIJE_UKUPNE_NARUDZBE As Boolean

    Public var_CONFIG_OBAVEZNA_PRIJE_UKUPNE_NARUDZBE As Boolean

    Public var_CONFIG_ISPIS_UKUPNE_NARUDZBE_BRISI_OTVORENI_STOL As Boolean

    Public var_CONFIG_OBAVEZNA_PRIJE_POVRATKA_NA_LOGIN As Boolean

    Public var_CONFIG_SPREMANJE_U_BAZU As Boolean

    Public var_CONFIG_SLIJEDOVI As Boolean

    Public var_CONFIG_SLIJEDOVI_DEFAULTNI_SLIJED As Boolean

    'Akcija nakon unosa artikla u narudzbu
    'var_CONFIG_ACTION_AFTER
    'RADNI NALOG; NARUDZBENICA; ISCRPAK NARUDZBE; RACUN;
    'ŠTO DALJE??? NOVI RADNI NALOG; NOVA NARUDZBENICA; NOVI ISCRPAK NARUDZBE; NOVI RACUN; BACK TO LOGIN;
    Public var_CONFIG_ACTION_AFTER As Integer

    Public var_CONFIG_PREDEFINIRANA_NAPOMENA_EXTEND As Boolean

    Public var_CONFIG_PREDEFINIRANA_NAPOMENA_MULTISELECT As Boolean

    Public var_CONFIG_PONISTAVANJE_SELECT_ALL_BY_DEFAULT As Boolean

    Public var_CONFIG_POPUSTNE_CIJENE_PRIJE_IZDAVANJA As Boolean

    Public Sub New()
    End Sub



End Class
