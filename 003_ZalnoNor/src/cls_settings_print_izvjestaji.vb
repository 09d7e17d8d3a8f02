''' <summary>
''' These are public fields with no constructor or defaults. Until they are loaded, the Booleans
''' read False, the Int32 fields 0 and the two header strings Nothing. All fields are serialized
''' with the object.
''' </summary>
<Serializable()> Public Class cls_settings_print_izvjestaji


    'Setting za ispis na printer Izvjestaja
    'Settingsi koji ce se snimati i iscitavati iz DataSeta cfgSettings_MenadzerPrinter
    Public Config_SHOW_VRIJEME_ISPISA As Boolean
    Public Config_SHOW_GRAF_A4 As Boolean
    Public Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA As Boolean
    Public Config_SHOW_MAT_IZVJESTAJ_2_LINIJE As Boolean
    Public Config_SHOW_POREZI As Boolean
    Public Config_SHOW_IZVJESTAJI_PERIOD_VRIJEME As Boolean
    Public Config_AUTOPRINT_SLEEP_LISTA_RACUNA As Int32
    Public Config_AUTOPRINT_SLEEP_DNEVNO_MATERIJALNO As Int32

    'BOSS_OPERATER_KONOBAR_PLACANJA
    Public Config_FIN_KONOBARI_PLACANJA_INDEX As Int32
    'BOSS_OPERATER_KASE
    Public Config_FIN_KASE_PLACANJA_INDEX As Int32
    'Za pdf i XLS filove da li nakon ispisa otvoriti file
    Public Config_OPEN_FILE_AFTER_PRINT_PDF As Boolean
    Public Config_OPEN_FILE_AFTER_PRINT_XLS As Boolean
    'Poruka koja se ispisuje na zaglavlju tablice u vlastitIM PRINTOVIMA
    Public Config_TEXT_ZAGLAVLJE_1 As String
    Public Config_TEXT_ZAGLAVLJE_2 As String


End Class
