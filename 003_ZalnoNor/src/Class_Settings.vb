' Holds setup data as four plain serializable classes that have only public fields and no methods
' or constructors, so they carry no logic of their own. Each class groups one area of
' configuration: kasa identity, receipt printing, per-konobar permissions and general working
' options. Because each class is marked <Serializable()>, formatter-based serializers store every
' field by its name and type, so the set of fields also acts as the stored format. A new instance
' holds False, 0, 0.0 and Nothing in its fields until code assigns them.
#Region " Setup > Settings "

''' <summary>
''' The &lt;Serializable()&gt; mark lets formatter-based serialization persist all three fields.
''' Renaming or retyping one of them breaks reading data that was written earlier.
''' </summary>
<Serializable()>
Public Class cls_settings_kasa_info

    ''' <summary>
    ''' Kasa_ID is 0 until assigned, so this class alone cannot tell an unset ID from a real ID of
    ''' 0.
    ''' </summary>
    Public Kasa_ID As Integer
    Public Kasa_Name As String
    Public Kasa_Description As String

End Class

''' <summary>
''' Groups every receipt print option in one object so it can be serialized and passed around as a
''' unit. Boolean members are on/off switches, and String members hold printable text. Integer
''' members hold numeric values whose ranges this class never checks.
''' </summary>
<Serializable()>
Public Class cls_settings_print_izgled_racuna
  
    Public var_CONFIG_Printer_CENTERED_HEADER As Boolean
    Public var_CONFIG_Printer_CENTERED_BOTTOM As Boolean

    Public var_CONFIG_Printer_HEADER_SHOW_COMPANY_VLASNIK As Boolean
    Public var_CONFIG_Printer_HEADER_SHOW_COMPANY_TEL As Boolean
    Public var_CONFIG_Printer_HEADER_SHOW_COMPANY_FAX As Boolean

    Public var_CONFIG_Printer_SHOW_KONOBAR_NAME As Boolean
    Public var_CONFIG_Printer_SHOW_STOL_NUMBER As Boolean
    Public var_CONFIG_Printer_SHOW_STOL_NAME As Boolean
    Public var_CONFIG_Printer_SHOW_KASA As Boolean
    Public var_CONFIG_Printer_SHOW_OSOBA As Boolean
    Public var_CONFIG_Printer_SHOW_NAPOMENA As Boolean
    Public var_CONFIG_Printer_SHOW_KOPIJA_RACUNA As Boolean
    Public var_CONFIG_Printer_SHOW_PLAVO_INFO As Boolean
    Public var_CONFIG_Printer_SHOW_REPREZENTACIJA_POTPIS As Boolean
    Public var_CONFIG_Printer_SHOW_REPREZENTACIJA_IME_GOSTA As Boolean
    Public var_CONFIG_Printer_SHOW_REPREZENTACIJA_ODOBRIO As Boolean
    Public var_CONFIG_Printer_SHOW_POPUST As Boolean
    Public var_CONFIG_Printer_SHOW_REKAPITULACIJA_POREZA As Boolean
    Public var_CONFIG_Printer_ARTIKLI_RACUNA_2_LINIJE As Boolean

    Public var_CONFIG_Printer_PRINT_RACUN_DUPLO As Boolean
    Public var_CONFIG_Printer_PRINT_RACUN_DUPLO_REPREZENTACIJA As Boolean
    Public var_CONFIG_Printer_PRINT_RACUN_PRINERI_NARUDZBA As Boolean
    Public var_CONFIG_Printer_AUTO_LADICA As Boolean
    Public var_CONFIG_Printer_PRINT_OPTIONS_ZA_RACUN As Boolean
    Public var_CONFIG_Printer_PRINT_OPTIONS_VIRMANSKI_RACUN As Boolean

    Public var_CONFIG_Printer_FISKALIZACIJA_ZKI_JIR_2_LINIJE As Boolean
    ''' <summary>
    ''' Neither Integer has range limits here. Any value, including 0 or a negative one, is stored
    ''' exactly as given, so code that uses these values must bound them.
    ''' </summary>
    Public var_CONFIG_Printer_FISKALIZACIJA_QR_KOD_VELICINA As Integer
    Public var_CONFIG_Printer_FISKALIZACIJA_QR_KOD_POZICIJA As Integer

    Public var_CONFIG_Printer_SHOW_IMAGE_LOGO As Boolean
    Public var_CONFIG_Printer_SHOW_IMAGE_BILL As Boolean
    Public var_CONFIG_Printer_SHOW_IMAGE_BARCODE As Boolean

    Public var_CONFIG_Printer_GRUPIRANJE_STAVKI As Boolean

    ''' <summary>
    ''' Each width and height is an independent Integer. Nothing here keeps the pairs in proportion
    ''' or rejects 0.
    ''' </summary>
    Public var_CONFIG_Printer_LOGO_WIDTH As Integer
    Public var_CONFIG_Printer_LOGO_HEIGHT As Integer
    Public var_CONFIG_Printer_BILL_IMAGE_WIDTH As Integer
    Public var_CONFIG_Printer_BILL_IMAGE_HEIGHT As Integer
    Public var_CONFIG_Printer_BARCODE_WIDTH As Integer
    Public var_CONFIG_Printer_BARCODE_HEIGHT As Integer
    Public var_CONFIG_Printer_QRCODE_WIDTH As Integer
    Public var_CONFIG_Printer_QRCODE_HEIGHT As Integer

    ''' <summary>
    ''' This field is an Integer, while the SHOW_ fields around it are Boolean, so it can hold more
    ''' than two states. By name, it pairs with the String var_CONFIG_Printer_TEXT_VALJANOST_RACUNA.
    ''' </summary>
    Public var_CONFIG_Printer_SHOW_VALJANOST_RACUNA As Integer

    'A4 - format print
    Public var_CONFIG_Printer_A4_PRINT_FORMAT As Integer

    'Settings text
    Public var_CONFIG_Printer_TEXT_ZAVRSNI_1 As String
    ''' <summary>
    ''' Like every String field in these classes, these start as Nothing until assigned, so text
    ''' must be checked before it is printed or measured.
    ''' </summary>
    Public var_CONFIG_Printer_TEXT_ZAVRSNI_2 As String
    Public var_CONFIG_Printer_TEXT_ZAVRSNI_3 As String

    Public var_CONFIG_Printer_TEXT_FOOTER_A4 As String

    Public var_CONFIG_Printer_TEXT_VIRMAN_R1_IBAN As String
    Public var_CONFIG_Printer_TEXT_VIRMAN_R1_TEXT As String

    Public var_CONFIG_Printer_TEXT_VALJANOST_RACUNA As String

End Class

''' <summary>
''' Holds per-konobar permission settings. Most are Boolean, but RACUN_LISTA,
''' OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA and the SKLADISTE PRIMKE, IZDATNICE, OTPISI and INVENTURE
''' fields are Integer, so those can store more than allow or deny.
''' </summary>
<Serializable()>
Public Class cls_settings_konobar
    Public var_CONFIG_Konobar_LOGIN_SIFRA As Boolean
    Public var_CONFIG_Konobar_LOGIN_KARTICE As Boolean

    Public var_CONFIG_Konobar_RACUN_LISTA As Integer
    Public var_CONFIG_Konobar_RACUN_STORNIRANJE As Boolean

    Public var_CONFIG_Konobar_RACUN_IZMJENA_VRSTE_PLACANJA As Boolean
    Public var_CONFIG_Konobar_RACUN_POPUST_POSTOTAK As Boolean
    Public var_CONFIG_Konobar_RACUN_POPUST_POPUSTNE_CIJENE As Boolean
    Public var_CONFIG_Konobar_RACUN_ARTIKAL_CIJENA As Boolean
    Public var_CONFIG_Konobar_RACUN_UKUPAN_IZNOS As Boolean

    Public var_CONFIG_Konobar_RACUN_NAKNADNI_ISPIS As Boolean

    Public var_CONFIG_Konobar_OTVORENI_RACUN_DODJELA As Boolean
    ''' <summary>
    ''' This field is an Integer between Boolean neighbours, so changing it to Boolean would alter
    ''' its stored type and break existing serialized data.
    ''' </summary>
    Public var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA As Integer
    Public var_CONFIG_Konobar_OTVORENI_RACUN_IZMJENA_STAVKI As Boolean
    Public var_CONFIG_Konobar_OTVORENI_RACUN_PREBACIVANJE_STAVKI_NA_STOL As Boolean

    Public var_CONFIG_Konobar_NARUDZBE_IZDAVANJE As Boolean
    Public var_CONFIG_Konobar_NARUDZBE_PONISTAVANJE As Boolean
    Public var_CONFIG_Konobar_NARUDZBE_BRISANJE_NARUCENIH_STAVKI As Boolean
    Public var_CONFIG_Konobar_NARUDZBE_KOLICINA_NARUCENIH_STAVKI As Boolean
    Public var_CONFIG_Konobar_NARUDZBE_CIJENA_NARUCENIH_STAVKI As Boolean
    Public var_CONFIG_Konobar_NARUDZBE_POPUST_NA_RACUN_SA_POPUSTOM_NARUCENIH_STAVKI As Boolean
    Public var_CONFIG_Konobar_NARUDZBE_ISPIS_KOPIJE_NARUDZBE As Boolean
    Public var_CONFIG_Konobar_NARUDZBE_PORUKA As Boolean
    Public var_CONFIG_Konobar_NARUDZBE_ISPIS_UKUPNE_NARUDZBE As Boolean

    Public var_CONFIG_Konobar_KONZUMACIJA_BRISANJE As Boolean
    Public var_CONFIG_Konobar_KONZUMACIJA_POPUST_NA_RACUN As Boolean

    Public var_CONFIG_Konobar_IZVJ_DNEVNI_PROMET_KONOBARA As Boolean
    Public var_CONFIG_Konobar_IZVJ_DNEVNI_PROMET_UKUPNO As Boolean
    Public var_CONFIG_Konobar_IZVJ_DNEVNI_PROMET_PO_DANIMA As Boolean
    Public var_CONFIG_Konobar_IZVJ_DNEVNA_PRODAJA_ARTIKALA As Boolean
    Public var_CONFIG_Konobar_IZVJ_DNEVNA_PRODAJA_ARTIKALA_ZA_KONOBARA As Boolean
    Public var_CONFIG_Konobar_IZVJ_DNEVNA_NARUDZBE_ZA_KONOBARA As Boolean
    Public var_CONFIG_Konobar_IZVJ_DNEVNA_NARUDZBE As Boolean
    Public var_CONFIG_Konobar_IZVJ_DNEVNA_NAPOJNICE_ZA_KONOBARA As Boolean
    Public var_CONFIG_Konobar_IZVJ_DNEVNA_NAPOJNICE As Boolean
    Public var_CONFIG_Konobar_IZVJ_DNEVNA_PROMET_I_NAPOJNICE_ZA_KONOBARA As Boolean
    Public var_CONFIG_Konobar_IZVJ_DNEVNA_PROMET_I_NAPOJNICE As Boolean

    ''' <summary>
    ''' These four Integer fields start at 0, and nothing in this class restricts them to a fixed
    ''' set of values. SKLADISTE_PREGLED, which follows them, is a Boolean.
    ''' </summary>
    Public var_CONFIG_Konobar_SKLADISTE_PRIMKE As Integer
    Public var_CONFIG_Konobar_SKLADISTE_IZDATNICE As Integer
    Public var_CONFIG_Konobar_SKLADISTE_OTPISI As Integer
    Public var_CONFIG_Konobar_SKLADISTE_INVENTURE As Integer
    Public var_CONFIG_Konobar_SKLADISTE_PREGLED As Boolean

    Public var_CONFIG_Konobar_OPTION_FISKALIZACIJA_STATUS As Boolean
    Public var_CONFIG_Konobar_OPTION_PONUDE As Boolean
    Public var_CONFIG_Konobar_OPTION_SISTEMSKI_POPUST As Boolean
    Public var_CONFIG_Konobar_OPTION_TVRKTE As Boolean
    Public var_CONFIG_Konobar_OPTION_OSOBE As Boolean
    Public var_CONFIG_Konobar_OPTION_ARTIKLI As Boolean
    Public var_CONFIG_Konobar_OPTION_DNEVNI_POLOG As Boolean

End Class

''' <summary>
''' Holds general working options that mix Boolean switches, Integer values, one Double and two
''' Strings. Serializing an instance stores each field under its own name.
''' </summary>
<Serializable()>
Public Class cls_settings_rad_osnovno
    Public varConfig_BLUEPOS_TOOLBAR_ON_FORMS As Boolean
    Public varConfig_BLUEPOS_MULTI_START As Boolean
    Public varConfig_BLUEPOS_POZADINSKA_SLIKA As Boolean
    Public varConfig_BLUEPOS_BARCODE_TYPE As Integer
    Public varConfig_BLUEPOS_DODATNI_SATI_NADNEVKA As Integer
    Public varConfig_BLUEPOS_NAREDBA_IZLAZ As String
    Public varConfig_BLUEPOS_JMJ_AUTO As String

    Public varConfig_FISKALIZACIJA_ON_START_EXIT As Boolean
    Public varConfig_FISKALIZACIJA_PROVJERA_PDV_GRUPA As Boolean

    ''' <summary>
    ''' This field is an Integer rather than a Boolean, so it is stored as a coded value instead of
    ''' an on/off flag, and a fresh instance holds 0.
    ''' </summary>
    Public varConfig_KONOBAR_AUTOLOGIN As Integer
    Public varConfig_KONOBAR_ODABIR_OSOBE_BEZ_RF_ID As Boolean
    Public varConfig_KONOBAR_STOLOVI_PRIKAZ_NAPOMENE As Boolean 'show dialog on table if note on the open bill is in use
    Public varConfig_KONOBAR_AUTO_PONISTAVANJE_KORISTENJA_OTVORENOG_RACUNA As Boolean 'if bill is oppened on other location auto revert of editing state
    Public varConfig_KONOBAR_IZVJESTAJ_GOTO_LOGIN As Boolean

    Public varConfig_TVRTKE_PROVJERA_OIB As Boolean

    Public varConfig_POLOG_INFO_NA_POKRETANJU As Boolean
    ''' <summary>
    ''' This is the only Double among these settings, and a new instance holds 0.0.
    ''' </summary>
    Public varConfig_POLOG_AUTOMATSKI As Double

    ''' <summary>
    ''' The three font size Integers are unchecked here, so 0 or negative values pass through
    ''' unchanged.
    ''' </summary>
    Public varConfig_FONT_SIZE_LIST_OSNOVNO As Integer
    Public varConfig_FONT_SIZE_LIST_RACUNI_PONUDE As Integer
    Public varConfig_FONT_SIZE_LIST_SKLADISTE_DOKUMENTI As Integer

    Public varConfig_SKLADISTE_PROVJERA_PRI_IZDAVANJU_RACUNA As Integer 'none / info / block
    ''' <summary>
    ''' This Integer is stored as it is given and has no bounds in this class.
    ''' </summary>
    Public varConfig_SKLADISTE_PREBACIVANJE_STANJA_PDV_POSTOTAK As Integer

    Public varConfig_SKLADISTE_PRIMKA_NEGATIVNA_KOLICINA As Boolean
    Public varConfig_SKLADISTE_PRIMKA_SISTEMSKI_BROJ_IZMJENA As Boolean
    Public varConfig_SKLADISTE_PRIMKA_UCITAVANJE_ZADNJIH_VRIJEDNOSTI_STAVKE As Boolean
    ''' <summary>
    ''' These four Booleans are independent switches, and a new instance has every one of them off.
    ''' </summary>
    Public varConfig_SKLADISTE_PRIMKA_UNOS_SIROVINA_TROSAK As Boolean ' Fakturna cijena umanjena za PDV

End Class

#End Region
