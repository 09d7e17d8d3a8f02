''' <summary>
''' Holds twenty-four public Boolean flags and no behaviour: three named with the _Settings_ prefix,
''' followed by twenty-one named with the _Use_ prefix, each defaulting to False until code
''' elsewhere assigns it. The Serializable attribute lets .NET runtime serialization persist the
''' whole object field by field. Renaming, retyping or removing a field changes that serialized
''' shape, so previously stored instances may no longer load as expected. Callers read and write the
''' fields directly.
''' </summary>
<Serializable()> Public Class cls_settings_sys_povijest_aktivnosti
    Public var_PovAkt_Settings_PRACENJE_DA_NE As Boolean
    Public var_PovAkt_Settings_PRISTUP_DA_NE As Boolean
    Public var_PovAkt_Settings_BRISANJE_DA_NE As Boolean
    Public var_PovAkt_Use_KONOBAR_LOGIN As Boolean
    Public var_PovAkt_Use_KONOBAR_PREGLED_PROMETA As Boolean
    Public var_PovAkt_Use_KONOBAR_OTV_RACUN_BRISANJE_STAVKE As Boolean
    Public var_PovAkt_Use_KONOBAR_OTV_RACUN_BRISANJE_SVIH_STAVKI As Boolean
    Public var_PovAkt_Use_KONOBAR_OTV_RACUN_PREBACIVANJE_STAVKI_NA_STOL As Boolean
    Public var_PovAkt_Use_KONOBAR_NARUDZBA_PONOVNO_IZDAVANJE As Boolean
    Public var_PovAkt_Use_KONOBAR_NARUDZBA_ISPIS_UKUPNE As Boolean
    Public var_PovAkt_Use_ADMIN_NARUDZBA_BRISANJE As Boolean
    Public var_PovAkt_Use_ADMIN_NARUDZBA_BRISANJE_SVE As Boolean
    Public var_PovAkt_Use_ADMIN_OTVORENI_RACUN_BRISANJE_STAVKA As Boolean
    Public var_PovAkt_Use_ADMIN_OTVORENI_RACUN_BRISANJE_SVE1 As Boolean
    Public var_PovAkt_Use_ADMIN_KONZUMACIJA_BRISANJE_STAVKA As Boolean
    Public var_PovAkt_Use_ADMIN_KONZUMACIJA_BRISANJE_SVE As Boolean
    Public var_PovAkt_Use_ARTIKAL_UNOS_IZMJENA_BRISANJE As Boolean
    Public var_PovAkt_Use_NORMATIV_IZMJENA As Boolean
    Public var_PovAkt_Use_KONOBAR_UNOS As Boolean
    Public var_PovAkt_Use_RACUN_NAKNADNI_ISPIS As Boolean
    Public var_PovAkt_Use_PRIMKE_RAD As Boolean
    Public var_PovAkt_Use_IZDATNICE_RAD As Boolean
    Public var_PovAkt_Use_OTPIS_RAD As Boolean
    Public var_PovAkt_Use_INVENTURE_RAD As Boolean
End Class
