''' <summary>
''' Shared integer codes for the whole program, held as enumerations in one module with no
''' executable code. Most enums give each member an explicit value, so moving a line changes
''' nothing. Enum_SelectListMedium, Enum_Form_Data_DeleteAsk, Enum_Form_Data_DeleteError,
''' Enum_FinReport_Data and Enum_PrintIndex are different: some of their members take the previous
''' value plus one, so inserting a line there renumbers every member after it. The larger enums
''' split their range into bands of hundreds or tens. Some bands run in the same order as a smaller
''' enum, for example the LISTA_RACUNA_DETAIL entries against Enum_Period_Type.
''' </summary>
Public Module mod_CONSTANTS


    ''' <summary>
    ''' Zero is _NONE, so a variable of this type that is never assigned reads as _NONE rather than
    ''' as one of the user kinds 1 to 3.
    ''' </summary>
    Public Enum Enum_KORISNIK_INDEX

        _NONE = 0
        BLAGAJNA = 1
        UDALJENI_PRISTUP = 2
        KNJIGOVODSTVO = 3

    End Enum

    ''' <summary>
    ''' No member is 0, so an unassigned variable holds a value that neither TRENUTNO_STANJE nor
    ''' POVIJEST_STANJA matches.
    ''' </summary>
    Public Enum Enum_SkladVrijeme

        TRENUTNO_STANJE = 1
        POVIJEST_STANJA = 2

    End Enum

    ''' <summary>
    ''' Values fall into numeric bands: OSN_PODACI 1 to 25, IZVJESCE 30 to 91, PREGLEDI 200 to 215,
    ''' SKLADISTE 300 to 322, MANAGEMENT 401 to 435, SERVIS 500 to 504, and one custom entry at 600.
    ''' Every member is numbered by hand, so a new entry needs a free number picked from its band.
    ''' Gaps such as 26 to 29, 39, 55, 207 and 503 are simply unused.
    ''' </summary>
    Public Enum Enum_AdminWorker

        'FORM WORK INFO
        BASE_OSN_PODACI_ARTIKLI_LISTA = 1
        BASE_OSN_PODACI_ARTIKLI_IMAGE_INFO = 2
        BASE_OSN_PODACI_ARTIKLI_KPD_SIFRARNIK = 3
        BASE_OSN_PODACI_SIROVINE = 4
        BASE_OSN_PODACI_SIR_EXT_SIROVINE = 5
        BASE_OSN_PODACI_SIR_EXT_EXTERNAL = 6
        BASE_OSN_PODACI_KONOBARI = 7
        BASE_OSN_PODACI_DOBAVLJACI = 8
        BASE_OSN_PODACI_TVRTKE = 9
        BASE_OSN_PODACI_NARUCITELJI = 10
        BASE_OSN_PODACI_NAPOMENE_LIST = 11
        BASE_OSN_PODACI_NAPOMENE_ARTIKLI = 12
        BASE_OSN_PODACI_NARUDZBE_SLIJEDOVI = 13
        BASE_OSN_PODACI_PDV_GRUPE = 14
        BASE_OSN_PODACI_PNP_GRUPE = 15
        BASE_OSN_PODACI_TOUCH_SCREEN_GRUPE = 16
        BASE_OSN_PODACI_SMJENE = 17
        BASE_OSN_PODACI_GRUPE_ARTIKALA = 18
        BASE_OSN_PODACI_GRUPE_SIROVINA = 19
        BASE_OSN_PODACI_STOLOVI = 20
        BASE_OSN_PODACI_NACINI_PLACANJA = 21
        BASE_OSN_PODACI_MJESTA_OTPREME = 22
        BASE_OSN_PODACI_MJESTA_IZDAVANJA = 23
        BASE_OSN_PODACI_TERASE = 24
        BASE_OSN_PODACI_TERASE_STOLOVI = 25


        'FORM WORK INFO
        BASE_IZVJESCE_FINANCIJSKO_DNEVNO_OSNOVNO = 30
        BASE_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KONOBARIMA = 31
        BASE_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KONOBARIMA_PLACANJA = 32
        BASE_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KATEGORIJAMA_ARTIKALA = 33
        BASE_IZVJESCE_FINANCIJSKO_DNEVNO_PO_GRUPAMA_ARTIKALA = 34
        BASE_IZVJESCE_FINANCIJSKO_DNEVNO_PO_VRSTAMA_PLACANJA = 35
        BASE_IZVJESCE_FINANCIJSKO_DNEVNO_PO_VRSTAMA_PLACANJA_POREZI = 36
        BASE_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KASAMA = 37
        BASE_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KASAMA_PLACANJA = 38
        BASE_IZVJESCE_FINANCIJSKO_DNEVNO_PO_SMJENAMA = 40
        BASE_IZVJESCE_FINANCIJSKO_DNEVNO_PO_SMJENI_KONOBARIMA_PLACANJA = 41
        BASE_IZVJESCE_FINANCIJSKO_DNEVNO_NAPOJNICE = 42
        BASE_IZVJESCE_FINANCIJSKO_DNEVNO_NAPOJNICE_KONOBAR = 43
        BASE_IZVJESCE_FINANCIJSKO_DNEVNO_PROMET_I_NAPOJNICE = 44
        BASE_IZVJESCE_FINANCIJSKO_DNEVNO_PROMET_I_NAPOJNICE_KONOBAR = 45

        'FORM WORK INFO
        BASE_IZVJESCE_FINANCIJSKO_PERIOD_OSNOVNO = 46
        ''' <summary>
        ''' Each PERIOD member here equals the DNEVNO member of the same name plus 16. For example,
        ''' OSNOVNO 30 becomes 46, PO_SMJENAMA 40 becomes 56 and PROMET_I_NAPOJNICE_KONOBAR 45
        ''' becomes 61, so the unused 39 in the daily block reappears as the unused 55 here.
        ''' </summary>
        BASE_IZVJESCE_FINANCIJSKO_PERIOD_PO_KONOBARIMA = 47
        BASE_IZVJESCE_FINANCIJSKO_PERIOD_PO_KONOBARIMA_PLACANJA = 48
        BASE_IZVJESCE_FINANCIJSKO_PERIOD_PO_KATEGORIJAMA_ARTIKALA = 49
        BASE_IZVJESCE_FINANCIJSKO_PERIOD_PO_GRUPAMA_ARTIKALA = 50
        BASE_IZVJESCE_FINANCIJSKO_PERIOD_PO_VRSTAMA_PLACANJA = 51
        BASE_IZVJESCE_FINANCIJSKO_PERIOD_PO_VRSTAMA_PLACANJA_POREZI = 52
        BASE_IZVJESCE_FINANCIJSKO_PERIOD_PO_KASAMA = 53
        BASE_IZVJESCE_FINANCIJSKO_PERIOD_PO_KASAMA_PLACANJA = 54
        BASE_IZVJESCE_FINANCIJSKO_PERIOD_PO_SMJENAMA = 56
        BASE_IZVJESCE_FINANCIJSKO_PERIOD_PO_SMJENI_KONOBARIMA_PLACANJA = 57
        BASE_IZVJESCE_FINANCIJSKO_PERIOD_NAPOJNICE = 58
        BASE_IZVJESCE_FINANCIJSKO_PERIOD_NAPOJNICE_KONOBAR = 59
        BASE_IZVJESCE_FINANCIJSKO_PERIOD_PROMET_I_NAPOJNICE = 60
        BASE_IZVJESCE_FINANCIJSKO_PERIOD_PROMET_I_NAPOJNICE_KONOBAR = 61

        'FORM WORK INFO
        BASE_IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI = 62
        BASE_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE = 63
        BASE_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE_PO_PLACANJU = 64
        BASE_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE_BEZ_PLACANJA = 65
        BASE_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE_SVI_SKLAD_DOKUMENTI = 66
        BASE_IZVJESCE_MATERIJALNO_DNEVNO_POSEBNO_IZVJESCE = 67
        BASE_IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI_PO_GRUPAMA = 68
        BASE_IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR = 69

        'FORM WORK INFO
        BASE_IZVJESCE_MATERIJALNO_PERIOD_PRODANI_ARTIKLI = 70
        ''' <summary>
        ''' The materijalno PERIOD block 70 to 77 pairs by name with the DNEVNO block 62 to 69 at an
        ''' offset of 8. For example, UTROSAK_SIROVINE is 63 and 71, and
        ''' PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR is 69 and 77.
        ''' </summary>
        BASE_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE = 71
        BASE_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE_PO_PLACANJU = 72
        BASE_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE_BEZ_PLACANJA = 73
        BASE_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE_SVI_SKLAD_DOKUMENTI = 74
        BASE_IZVJESCE_MATERIJALNO_PERIOD_POSEBNO_IZVJESCE = 75
        BASE_IZVJESCE_MATERIJALNO_PERIOD_PRODANI_ARTIKLI_PO_GRUPAMA = 76
        BASE_IZVJESCE_MATERIJALNO_PERIOD_PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR = 77

        'FORM WORK INFO
        BASE_IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI_AUTOPRINT = 78
        ''' <summary>
        ''' From 78 to 91 the values run one per report with no gaps, and the next explicit value is
        ''' 200, so 92 to 199 are all free.
        ''' </summary>
        BASE_IZVJESCE_POREZ_NA_POTROSNJU = 79
        BASE_IZVJESCE_TOP_LISTA_ARTIKALA = 80
        BASE_IZVJESCE_PRODAJA_PO_SATIMA = 81
        BASE_IZVJESCE_ARTIKALI_ODREDENE_SIROVINE = 82
        BASE_IZVJESCE_KNJIGA_NORMATIVA = 83
        BASE_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_OSNOVNO = 84
        BASE_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA = 85
        BASE_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA = 86
        BASE_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA = 87
        BASE_IZVJESCE_PRODAJA_ARTIKLA_PO_DANIMA = 88
        BASE_IZVJESCE_MJESECNI_PROMETI = 89
        BASE_IZVJESCE_PROFIT = 90
        BASE_IZVJESCE_KNJIGA_IZLAZNIH_RACUNA = 91

        BASE_PREGLEDI_SVI_RACUNI = 200
        BASE_PREGLEDI_SVI_RACUNI_ZA_DAN = 201
        BASE_PREGLEDI_RACUNI_POSEBNI = 202
        BASE_PREGLEDI_RACUNI_ZA_TVRTKE = 203
        BASE_PREGLEDI_RACUNI_ZA_KRED_KARTICE = 204
        BASE_PREGLEDI_RACUNI_PO_NACINU_PLACANJA = 205
        BASE_PREGLEDI_RACUNI_PO_POJEDINIM_TVRTKAMA = 206

        BASE_PREGLEDI_STORNIRANI_RACUNI = 208
        ''' <summary>
        ''' DETAIL_DNEVNO 209, DETAIL_PERIOD 210, DETAIL_VRIJEME 211 and DETAIL_BROJEVI 212 follow
        ''' the same order as Enum_Period_Type DNEVNO 1 to BROJEVI 4, each 208 higher.
        ''' </summary>
        BASE_PREGLEDI_LISTA_RACUNA_DETAIL_DNEVNO = 209
        BASE_PREGLEDI_LISTA_RACUNA_DETAIL_PERIOD = 210
        BASE_PREGLEDI_LISTA_RACUNA_DETAIL_VRIJEME = 211
        BASE_PREGLEDI_LISTA_RACUNA_DETAIL_BROJEVI = 212

        ''' <summary>
        ''' These three views, 213 to 215, run in the same order as Enum_Racuni_FiskalList_Data:
        ''' NEPOTPISANI 1, PARAGON 2, NAKNADNO_POTPISANI 3, each 212 higher.
        ''' </summary>
        BASE_PREGLEDI_FISKALIZACIJA_NEPOTPISANI_RACUNI = 213
        BASE_PREGLEDI_FISKALIZACIJA_PARAGON_RACUNI = 214
        BASE_PREGLEDI_FISKALIZACIJA_NAKNADNO_DOSTAVLJENI_RACUNI = 215


        'FORM WORK INFO
        BASE_SKLADISTE_STANJE_SKLADISTA_DETALJNO_TRENUTNO = 300
        ''' <summary>
        ''' In the first four SKLADISTE entries, the even value is the TRENUTNO form and the odd
        ''' value is the POVIJEST form of the same report: 300 and 301 for DETALJNO, 302 and 303 for
        ''' OSNOVNO. Enum_SkladVrijeme numbers the same two states 1 and 2.
        ''' </summary>
        BASE_SKLADISTE_STANJE_SKLADISTA_DETALJNO_POVIJEST = 301
        BASE_SKLADISTE_STANJE_SKLADISTA_OSNOVNO_TRENUTNO = 302
        BASE_SKLADISTE_STANJE_SKLADISTA_OSNOVNO_POVIJEST = 303
        BASE_SKLADISTE_KARTICA_SIROVINE = 304
        BASE_SKLADISTE_KARTICA_SIROVINA_MULTI_U_PDF = 305
        BASE_SKLADISTE_AUTO_KOREKCIJA_NORMATIVA = 306
        BASE_SKLADISTE_PRIMKE_UPIS = 307
        BASE_SKLADISTE_PRIMKE_PREGLED = 308
        BASE_SKLADISTE_OTPIS_UPIS = 309
        BASE_SKLADISTE_OTPIS_PREGLED = 310
        BASE_SKLADISTE_IZDATNICE_UPIS = 311
        BASE_SKLADISTE_IZDATNICE_PREGLED = 312
        BASE_SKLADISTE_NABAVA_UTROSAK = 313
        BASE_SKLADISTE_INVENTURA_UPIS = 314
        BASE_SKLADISTE_INVENTURA_PREGLED = 315
        BASE_SKLADISTE_KALKULACIJA_ARTIKALA = 316
        BASE_SKLADISTE_KALKULACIJA_ARTIKLA = 317
        BASE_SKLADISTE_NEUSKLADENE_SIROVINE = 318
        BASE_SKLADISTE_ANALIZA_SKLADISTA = 319
        BASE_SKLADISTE_ANALIZA_NABAVA_UTROSAK_SKLADISTE = 320
        BASE_SKLADISTE_REKALKULACIJA_SKLADISNIH_DOKUMENATA = 321
        BASE_SKLADISTE_EKSTERNE_PRIMKE = 322

        'FORM WORK INFO
        BASE_MANAGEMENT_RACUN_UREDIVANJE_STORNIRANJE = 401
        ''' <summary>
        ''' MANAGEMENT leaves 400, 403 to 405 and 407 to 408 unused before continuing at 409, so
        ''' neighbouring names do not always have consecutive values.
        ''' </summary>
        BASE_MANAGEMENT_RACUN_UREDIVANJE_IZMJENA_PLACANJA = 402
        BASE_MANAGEMENT_RACUN_UREDIVANJE_KARTICNO_PLACANJE = 406
        BASE_MANAGEMENT_RACUN_UREDIVANJE_E_RACUN_LISTA_PERIOD = 409
        BASE_MANAGEMENT_RACUN_UREDIVANJE_E_RACUN_LISTA_CEKANJE = 410
        BASE_MANAGEMENT_RACUN_UREDIVANJE_E_RACUN_TRANSAK_RACUNI_ZA_TVRTKE = 411

        BASE_MANAGEMENT_KONZUMACIJE_LISTA = 412
        BASE_MANAGEMENT_KONZUMACIJE_NAPLATA = 413
        BASE_MANAGEMENT_KONZUMACIJE_UTROSAK_ARTIKALA = 414
        BASE_MANAGEMENT_KONZUMACIJE_UTROSAK_SIROVINA = 415
        BASE_MANAGEMENT_NAPOJNICE_IZDAVANJE = 416

        BASE_MANAGEMENT_FISKALIZACIJA_UNOS_PARAGON_BROJEVA = 417
        BASE_MANAGEMENT_FISKALIZACIJA_DOSTAVA_NEPOTPISANIH_RACUNA = 418
        BASE_MANAGEMENT_FISKALIZACIJA_DOSTAVA_ODABRANIH_RACUNA = 419

        BASE_MANAGEMENT_FISKALIZACIJA_DOSTAVA_NEPOTPISANIH_NAPOJNICA = 420
        BASE_MANAGEMENT_FISKALIZACIJA_DOSTAVA_ODABRANE_NAPOJNICE = 421

        BASE_MANAGEMENT_DNEVNI_POLOG = 422
        BASE_MANAGEMENT_OTVORENI_STOLOVI = 423
        BASE_MANAGEMENT_POPUSTI_NA_RACUN = 424
        BASE_MANAGEMENT_POPUSTI_DETALJI = 425

        BASE_MANAGEMENT_REZERVACIJE_STOLOVA_DNEVNO = 426
        BASE_MANAGEMENT_REZERVACIJE_STOLOVA_PERIOD = 427

        BASE_MANAGEMENT_NARUDZBE_LIST = 428
        BASE_MANAGEMENT_NARUDZBE_UTROSAK_ARTIKALA = 429
        BASE_MANAGEMENT_NARUDZBE_UTROSAK_ARTIKALA_RAZLIKA = 430
        BASE_MANAGEMENT_NARUDZBE_UTROSAK_ARTIKALA_RAZLIKA_FULL = 431
        BASE_MANAGEMENT_NARUDZBE_UTROSAK_SIROVINA = 432
        BASE_MANAGEMENT_NARUDZBE_UTROSAK_SIROVINA_RAZLIKA = 433


        BASE_MANAGEMENT_PONUDE = 434
        BASE_MANAGEMENT_NABAVNI_NALOZI = 435


        'FORM WORK INFO
        BASE_SERVIS_START_TIME_LOG = 500
        ''' <summary>
        ''' 503 is skipped, so the SERVIS entries are 500, 501, 502 and 504.
        ''' </summary>
        BASE_SERVIS_LOG = 501
        BASE_SERVIS_PODESAVANJE_ID_KASE = 502
        BASE_SERVIS_ADMINISTRATORI = 504

        'FORM WORK INFO PRIVATE
        BASE_CUSTOM_IZVJESTAJI_M2PAY_TRANSAKCIJE = 600

    End Enum

    Public Enum Enum_ViewMode

        BASIC = 1
        DETAILS = 2

    End Enum

    Public Enum Enum_SelectTable

        IZMJENA_STOLA_ZA_RACUN = 1
        PREBACIVANJE_STAVKI_NA_STOL = 2

    End Enum

    ''' <summary>
    ''' ADMINISTRATOR is 0, the value every variable of this type holds until it is assigned. A
    ''' default-initialised field or array element therefore reads as ADMINISTRATOR, not KONOBAR.
    ''' </summary>
    Public Enum Enum_USER_WORK_INDEX

        ADMINISTRATOR = 0
        KONOBAR = 1

    End Enum

    ''' <summary>
    ''' Numbered 1 to 4 with no zero member; the LISTA_RACUNA_DETAIL entries of Enum_AdminWorker
    ''' list the same four cases in the same order.
    ''' </summary>
    Public Enum Enum_Period_Type
        DNEVNO = 1
        PERIOD = 2
        VRIJEME = 3
        BROJEVI = 4
    End Enum

    'POSLOVNI PROSTOR
    Public Enum Enum_PoslovniProstorAction

        PREGLED = 1
        PRIJAVA = 2
        ZATVARANJE = 3

    End Enum

    Public Enum Enum_TouchArtikliFont

        VIEW_STANDARD = 0
        VIEW_PROSIRENA = 1

    End Enum

    ''' <summary>
    ''' Values are explicit and not in listing order. ZAKLJUCAK_GOTOVINA 16 and ZAKLJUCAK_KARTICE 17
    ''' sit before ZAKLJUCAK_KONZUMACIJE 14, and NAPOMENA_STAVKA 15 sits between 5 and 6. Sorting
    ''' members by value gives a different order from the listing, and 12 and 18 to 49 are unused.
    ''' </summary>
    Public Enum Enum_CUSTOM_OPTIONS

        KALKULATOR = 1

        LADICA = 2

        ZAKLJUCAK_VRSTE_PLACANJA1 = 3
        ZAKLJUCAK_GOTOVINA = 16
        ZAKLJUCAK_KARTICE = 17
        ZAKLJUCAK_KONZUMACIJE = 14

        POPUST_RACUN = 4
        POPUST_STAVKA = 5
        NAPOMENA_STAVKA = 15

        RACUN_NAPOMENA = 6

        CIJENA_ARTIKLA = 7

        UCITAVANJE_POPUSTNIH_CIJENA = 8
        IZVJESTAJI = 9
        PONUDE = 10

        TVRTKE = 11

        FISKALIZACIJA = 13

        VAGA_KOLICINA = 50

        SLIJEDOVI = 71
        UKUPNA_NARUDZBA = 72
        NARUDZBA_PONISTAVANJE_ALL = 73

        LISTA_STOLOVA = 80

        OSTATAK_ZA_VRACANJE = 60

        NAPOJNICE = 90

    End Enum

    ''' <summary>
    ''' These are plain codes, not bit flags. NO_ICON 2 Or NO_IMAGE 3 gives 3, which is NO_IMAGE, so
    ''' NO_ICON_OR_IMAGE is its own value 4 and must be chosen directly.
    ''' </summary>
    Public Enum Enum_Artikli_Print_Idex

        ALL = 1
        NO_ICON = 2
        NO_IMAGE = 3
        NO_ICON_OR_IMAGE = 4

    End Enum

    ''' <summary>
    ''' PIE is 0, so an unassigned chart type reads as PIE.
    ''' </summary>
    Public Enum Enum_ChartType

        PIE = 0
        BARCHART = 1

    End Enum

    ''' <summary>
    ''' NO_LABEL is 0 and is the default. CHART_AND_ASIX_TEXT is a separate code 2, not a
    ''' combination of CHART_TEXT 1 and ASIX_TEXT 3.
    ''' </summary>
    Public Enum Enum_ChartView

        NO_LABEL = 0
        CHART_TEXT = 1
        CHART_AND_ASIX_TEXT = 2
        ASIX_TEXT = 3

    End Enum

    'DB WAIT OPERATIONS
    Public Enum Enum_DB_Wait

        ''' <summary>
        ''' Operation codes run from 1 to 31 with 6, 8 to 11 and 20 to 22 unused. Nothing here
        ''' numbers them automatically, so a new code must avoid every value already taken.
        ''' </summary>
        BRISI_ACTIVITY_LOG = 1
        AUTO_IZMJENA_PDV_ARTIKLI = 2
        AUTO_IZMJENA_PNP_ARTIKLI = 3
        UPIS_PRIMKE = 4
        REINDEX_DB = 5
        TEST_DATABASE = 7

        PROVJERA_DOSTUPNOSTI_SIROVINA = 12
        EXPORT_IZDATNICA_TO_PRIMKA = 13
        KARTICA_SIROVINE = 14
        KARTICA_SIROVINE_2 = 15

        REGISTRACIJA = 16
        LISTA_PRIMKI = 17

        WEB_VERZIJA_INFO = 18

        TEST_DISPLAY = 19

        TEST_QR_KOD_WEB_CJENIK = 23
        UPLOAD_QR_KOD_WEB_CJENIK = 24

        AUTO_IZMJENA_PDV_SIROVINE = 25

        EXPORT_XML_ARTIKLI = 26
        EXPORT_XML_RACUNI = 27

        LOAD_IMAGE_LIBRARY = 28

        GET_IZDATNICA_FROM_KONZUMACIJA = 29
        GET_IZDATNICA_FROM_KONZUMACIJA_LIST = 30

        EXECUTE_SQL_SCRIPT = 31

    End Enum


    'WAIT WITH PROGRESS
    Public Enum Enum_DB_Wait_With_Progress

        ''' <summary>
        ''' Codes 1 to 21 run without gaps; the entries after them jump to 50, 51 and 52.
        ''' </summary>
        KALKULACIJA_ARTIKALA = 1
        DNEVNI_PROMETI_PO_DANIMA = 2
        DNEVNI_PROMETI_PO_DANIMA_PO_POREZIMA = 3
        DNEVNI_PROMETI_PO_DANIMA_PO_PLACANJIMA = 4
        DNEVNI_PROMETI_PO_DANIMA_PO_PLACANJIMA_POREZI = 5
        STANJE_SKLADISTA = 6
        MATARIJALNO_UTROSAK_SIROVINE = 7
        NABAVA_UTROSAK_SIROVINA = 8
        NEUSKLADENE_SIROVINE = 9
        STANJE_SKLADISTA_NABAVNI_NALOG_AUTO = 10
        STANJE_SKLADISTA_NABAVNI_NALOG_SELECT = 11
        GALERIJA_SLIKA_OPTIMIZACIJA = 12
        STOLOVI_AUTO_UNOS = 13
        INVENTURA_KALKULACIJA_SIROVINA = 14
        INVENTURA_UNOS_SIROVINA_GRUPNO = 15
        INVENTURA_UNOS_SIROVINA_GRUPA = 16
        AUTO_KOREKCIJA_INVENTURA = 17
        AUTO_KOREKCIJA_IZDATNICA = 18
        AUTO_KOREKCIJA_OTPIS = 19
        KNJIGA_IZLAZNIH_RACUNA = 20
        MATERIJALNA_KARTICA_SIROVINA_MULTI_PDF = 21

        'INDIVIDUALNE POSEBNE AKCIJE
        MATARIJALNO_UTROSAK_SIROVINE_OTPISI_CALVATEC = 50

        'ANALIZA
        ANALIZA_SKLADISTA = 51
        ''' <summary>
        ''' This member has the same value 51 as ANALIZA_SKLADISTA, so the two compare equal and a
        ''' Select Case cannot tell them apart. Converting 51 back to text yields only one of the
        ''' two names.
        ''' </summary>
        ANALIZA_RAZLIKA_NABAVE_UTROSKA_STANJA = 51

        AUTO_OTPIS = 52

    End Enum

    'DB WAIT OPERATIONS
    Public Enum Enum_Wait_SameThread
        UPDATE_WHEN_EXIT_ADMIN = 1
        AUTO_UNOS_SLIKE_IKONE = 2
    End Enum

    'INFO ENUMS AND STRUCTURES
    Public Enum Enum_Info_PLACANJE_UPOZORENJE

        ''' <summary>
        ''' BEZ_IZMJENE is -1 and PONISTI is 0, so an unassigned variable of this type reads as
        ''' PONISTI, not BEZ_IZMJENE. The positive values 1 to 4 name the remaining cases.
        ''' </summary>
        BEZ_IZMJENE = -1
        PONISTI = 0
        OSNOVNA_PORUKA = 1
        POPUP_PORUKA = 2
        OGRANICENI_RAD = 3
        OGRANICENO_VRIJEME = 4

    End Enum

    Public Enum Enum_EXTERNAL_SIROVINA_TYPE

        ''' <summary>
        ''' NEDEFINIRANO is -1 while 0 is SIROVINA, so a default-initialised variable reads as
        ''' SIROVINA rather than NEDEFINIRANO.
        ''' </summary>
        NEDEFINIRANO = -1
        SIROVINA = 0
        TROSAK = 1

    End Enum

    Public Enum Enum_SISTEMSKI_POPUST_TYPE

        ''' <summary>
        ''' ISKLJUCENO is 0 and so is the default. The three POPUSTNE_CIJENE levels are 1 to 3, and
        ''' POPUST_NA_CIJELI_RACUN follows at 4.
        ''' </summary>
        ISKLJUCENO = 0
        POPUSTNE_CIJENE = 1
        POPUSTNE_CIJENE_2 = 2
        POPUSTNE_CIJENE_3 = 3
        POPUST_NA_CIJELI_RACUN = 4

    End Enum

    Public Enum Enum_BARCODE_PARSER_TYPE

        ''' <summary>
        ''' BARCODE_CLASSIC is 0 and is the default; the three KOLICINA parser variants take 1 to 3.
        ''' </summary>
        BARCODE_CLASSIC = 0
        BARCODE_KOLICINA_1 = 1
        BARCODE_KOLICINA_2 = 2
        BARCODE_KOLICINA_3 = 3

    End Enum

    Public Enum Enum_SKLADISNI_DOKUMENT_NABAVA_UTROSAK_TYPE

        NABAVA = 1
        UTROSAK = 2

    End Enum

    Public Enum Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA

        EXIT_BEZ_SNIMANJA_PROMJENA = 1
        EXIT_SNIMANJE_PROMJENA_NEPROKNJIZENO = 2

    End Enum

    Public Enum Enum_Info_AKTIVNOST_KONOBARA

        ''' <summary>
        ''' Codes are grouped by hundreds by subject, not by who acts. The 200s hold NARUDZBA
        ''' entries for both KONOBAR (202, 203) and ADMIN (200, 201), and KONZUMACIJA uses 701 and
        ''' 702 with 700 unused. In the 600s each stock document kind takes a consecutive run:
        ''' INVENTURA 600 to 602, OTPIS 603 to 606, IZDATNICA 607 to 609, PRIMKA 610 to 613.
        ''' </summary>
        KONOBAR_LOGIN = 100
        KONOBAR_PREGLED_PROMETA = 101
        KONOBAR_OTVORENI_RACUN_BRISANJE_STAVKE = 102
        KONOBAR_OTVORENI_RACUN_BRISANJE_SVIH_STAVKI = 103
        KONOBAR_OTVORENI_RACUN_PREBACIVANJE_STAVKI_NA_STOL = 104

        KONOBAR_NARUDZBA_PONOVNO_IZDAVANJE = 202
        KONOBAR_NARUDZBA_ISPIS_UKUPNE = 203

        ADMIN_NARUDZBA_BRISANJE = 200
        ADMIN_NARUDZBA_BRISANJE_SVE = 201

        ADMIN_KONZUMACIJA_BRISANJE = 701
        ADMIN_KONZUMACIJA_BRISANJE_SVE = 702

        ADMIN_OTVORENI_RACUN_BRISANJE_STAVKA = 300
        ADMIN_OTVORENI_RACUN_BRISANJE_SVE = 301

        ADMIN_ARTIKAL_UNOS = 400
        ADMIN_ARTIKAL_IZMJENA = 401
        ADMIN_ARTIKAL_BRISANJE = 402
        ADMIN_NORMATIV_IZMJENA = 403
        ADMIN_KONOBAR_UNOS = 404
        ADMIN_NORMATIV_AUTO_IZMJENA = 405

        RACUN_ISPIS_POS = 500
        RACUN_ISPIS_A4 = 501

        SKLAD_INVENTURA_KNJIZENJE = 600
        SKLAD_INVENTURA_BRISANJE = 601
        SKLAD_INVENTURA_IZMJENA = 602

        SKLAD_OTPIS_KNJIZENJE = 603
        SKLAD_OTPIS_BRISANJE = 604
        SKLAD_OTPIS_IZMJENA = 605
        SKLAD_OTPIS_AUTOMATSKI = 606

        SKLAD_IZDATNICA_KNJIZENJE = 607
        SKLAD_IZDATNICA_BRISANJE = 608
        SKLAD_IZDATNICA_IZMJENA = 609

        SKLAD_PRIMKA_IZ_IZDATNICE = 610
        SKLAD_PRIMKA_KNJIZENJE = 611
        SKLAD_PRIMKA_BRISANJE = 612
        SKLAD_PRIMKA_IZMJENA = 613

    End Enum

    Public Enum Enum_KonobarActions

        NAPOMENA_RACUN = 1
        NAPOMENA_NARUDZBA = 2
        ZAKLJUCAK_R1 = 3
        ZAKLJUCAK_NACINI_PLACANJA = 4
        KOLICINA_ARTIKLA = 5
        DODAJ_ARTIKAL = 6
        UNOS_SIFRE = 7
        IZMJENA_CIJENE_ARTIKLA = 8
        POPUST_NA_ARTIKAL = 9
        POPUST_NA_RACUN = 10

    End Enum

    Public Enum Enum_FormRacuniStavkeMultiselect

        ''' <summary>
        ''' PREBACIVANJE_STAVKI_NA_DRUGI_STOL is 0 and is therefore what an unassigned variable of
        ''' this type holds.
        ''' </summary>
        PREBACIVANJE_STAVKI_NA_DRUGI_STOL = 0
        VISE_RACUNA_ZA_STOL = 1

        PONISTAVANJE_STAVKI_NARUDZBE = 2

    End Enum

    Public Enum Enum_Info_VERSION_UPDATE_TYPE

        ON_STARTUP = 0
        ON_PING = 1

    End Enum

    Public Enum Enum_Info_VERSION_DOWNLOAD_TYPE

        BEZ_AKCIJE = -1

        MANUALNO = 1
        PORUKA = 2
        OBAVEZNO = 3
        BACKGROUND = 4

    End Enum

    ''' <summary>
    ''' These line up by number with Enum_Info_VERSION_DOWNLOAD_TYPE: BEZ_AKCIJE -1, 1 MANUALNO with
    ''' UPDATE_MANUALNO, 2 PORUKA with UPDATE_PORUKA, 3 OBAVEZNO with UPDATE_OBAVEZAN, and 4
    ''' BACKGROUND with UPDATE_AUTOMATSKI. Only this enum names 0, as UPDATE_PONISTI, so a 0 in the
    ''' download type has no name there.
    ''' </summary>
    Public Enum Enum_UPDATE_TYPES

        BEZ_AKCIJE = -1

        UPDATE_PONISTI = 0

        UPDATE_MANUALNO = 1
        UPDATE_PORUKA = 2
        UPDATE_OBAVEZAN = 3
        UPDATE_AUTOMATSKI = 4

    End Enum

    Public Enum Enum_Info_SELECT_BUTTON

        M2PLAY_POS_DEVICES = 1

    End Enum

    'OPCIJE
    Public Enum Enum_PrintDestination

        PRINT_DEST_POS = 1
        PRINT_DEST_A4 = 2
        PRINT_DEST_PDF = 3
        PRINT_DEST_EXCEL = 4
        PRINT_DEST_EMAIL = 5

    End Enum

    Public Enum Enum_Program_Version_Compare

        NEW_EQUAL_OLD = 1
        NEW_LOWER_THEN_OLD = 2
        NEW_BIGGER_THEN_OLD = 3

    End Enum

    Public Enum Enum_DB_Program_Version_Result

        ''' <summary>
        ''' Both version-comparison enums use 1 for equal, 2 for lower and 3 for bigger, so a value
        ''' from one corresponds by number to the same case in the other. Neither has a 0 member.
        ''' </summary>
        DB_EQUAL_PROGRAM = 1
        DB_LOWER_THEN_PROGRAM = 2
        DB_BIGGER_THEN_PROGRAM = 3

    End Enum

    Public Enum Enum_DB_Program_Version_Mismatch

        ALLOW_DB_UPDATE = 1
        NOT_ALOW_DB_UPDATE = 2

    End Enum

    Public Enum Enum_DB_Backup_Format

        ''' <summary>
        ''' BAK is 0 and is the default format; GZIP must be chosen explicitly as 1.
        ''' </summary>
        BAK = 0
        GZIP = 1

    End Enum

    Public Enum Enum_DialogMode

        VIEW_NEW = 1
        VIEW_EDIT = 2
        VIEW_READONLY = 3
        VIEW_PROGRESS = 4

    End Enum

    ''' <summary>
    ''' Every value is explicit. 14, 17, 29 and 31 are unused, so the list's order on screen, if
    ''' taken from the values, skips them without shifting anything.
    ''' </summary>
    Public Enum Enum_SelectListSmall

        KATEGORIJE_ARTIKALA = 1

        EMAIL_SENDER_LIST = 2
        EMAIL_RECIPIENT_LIST = 3

        NACINI_PLACANJA = 4

        MJESTO_IZDAVANJA = 5

        PDV_GRUPE = 6
        PNP_GRUPE = 7

        VELICINA_BOTUNA = 8

        REGISTRACIJA_TRAJNA_VREMENSKA = 9

        DISPLAY_ZA_KUPCA = 10

        LANGUAGE = 11

        PRINT_INTERFACE = 12
        COM_PORT_SPEED = 13

        SLIJEDOVI = 15

        LISTA_TERASA = 16

        WINDOWS_PRINTERS = 18

        TOP_LISTA_TOUCH_ARTIKALA_REDOSLIJED = 19
        TOP_LISTA_TOUCH_ARTIKALA_BROJ = 20

        GRUPE_SIROVINA = 21
        GRUPE_ARTIKALA = 22

        GRUPE_PICA = 23

        SYSTEM_KATEGORIJE_SIROVINA = 24

        PRINT_RACUN_LISTA_STAVKE_BEZ_STAVKI = 25

        LISTA_KASA = 26

        REZERVACIJA_STOLA_AKCIJE = 27

        VRSTA_BOTUNA_GUI = 28

        SMJENE = 30

        STANJE_SKLADISTA_FILTER = 32
        LISTA_ARTIKALA_FILTER = 33
        LISTA_KONOBARA_FILTER = 34
        LISTA_SIROVINA_FILTER = 35

        BLUE_POS_IMPORT_TAB_SELECT = 36

        KATEGORIJE_SIROVINA = 37

        LISTA_JMJ = 38

        NABAVNI_NALOG_FILTER = 39

        KONOBAR_FIN_IZVJ_OPCIJE = 40

        FILTER_KONZUMACIJE_LIST = 41

        NIVO_CIJENA = 42
        OPCIJA_POPUSTA = 43

        NEUSKLADENI_ARTIKLI_FILTER = 44

        BAR_CODE_TYPE = 45

        EXTERNAL_PRIMKE_STATUSI = 46

        EXTERNAL_SIROVINA_TIP = 47

        DA_NE = 48

        RACUNI_POPUST_OPCIJE = 49

        PROGRAM_TYPES = 50
        PROGRAM_USER_TYPES = 51

        ERACUN_PROVIDERS = 52

        SIROVINE_TYPES = 53
        ARTIKLI_TYPES = 54

        EMAIL_DEFAULT_PROVIDERS = 55
        LISTA_ARTIKALA_IMAGE_INFO_TYPE = 56

        NARUDZBA_TYPES = 57
        TIP_LICENCE = 58

        EMAIL_SEND_POSTAVKE = 59

        VAGA_TYPE = 60

        M2PAY_TIP_UREDAJA = 61

        OPCIJE_RACUNI_SA_BEZ_NAPOJNICE = 62

        TIP_FISKALIZACIJE = 63

        TIP_POREZA = 64

    End Enum

    Public Enum Enum_SelectListMedium

        SIROVINE = 1

        TVRTKE = 2
        NARUCITELJI = 3
        KONOBARI = 4

        STOLOVI = 5

        ARTIKLI = 6

        DOBAVLJACI = 7

        MJESTA_OTPREME = 8

        EXTERNAL_DATABASES = 9

        CUSTOM_OPTIONS_ACTION = 10

        GRUPE_SLIKA = 11
        GRUPE_ARTIKALA = 12

        KPD_TREE_A = 20
        ''' <summary>
        ''' From here the members count up from KPD_TREE_A = 20: KPD_TREE_00 is 21, KPD_TREE_00x0
        ''' 22, KPD_TREE_00x00 23, KPD_TREE_00x00x0 24 and POSLOVNI_PROCESI 25. Inserting a line
        ''' between them shifts every later value by one.
        ''' </summary>
        KPD_TREE_00
        KPD_TREE_00x0
        KPD_TREE_00x00
        KPD_TREE_00x00x0

        POSLOVNI_PROCESI

    End Enum

    Public Enum Enum_SelectListBig

        REMOTE_USERS = 1
        PRINTERS = 2

        WINDOWS_SERVICES = 3

    End Enum

    Public Enum Enum_IMAGE_TYPE

        IMAGES = 1
        ICONS = 2

    End Enum

    Public Enum Enum_InsertNumber

        NR_INTEGER = 1
        NR_DOUBLE = 2

    End Enum

    ''' <summary>
    ''' Many member names are shared with Enum_SelectListMedium, but the numbers differ. TVRTKE is 2
    ''' in both, yet DOBAVLJACI is 3 here and 7 there, and NARUCITELJI is 7 here and 3 there. A
    ''' value converted between the two by number therefore lands on a different entry.
    ''' </summary>
    Public Enum Enum_SelectListMediumEdit

        SIROVINE = 1

        TVRTKE = 2
        DOBAVLJACI = 3
        MJESTA_OTPREME = 4

        GRUPE_ARTIKALA = 5
        GRUPE_SIROVINA = 6

        NARUCITELJI = 7

    End Enum

    Public Enum Enum_MultiSelectList

        TOUCH_SCREEN_GRUPE = 1
        EMAIL_RECIPIENTS = 2
        STOLOVI = 3
        ARTIKLI = 4
        OTVORENI_RACUNI = 5
        SIROVINE = 6

    End Enum

    Public Enum Enum_FormListView

        LIST_FULL_SCREEN = 0
        LIST_AND_GRAPH = 1
        GRAPH_FULL_SCREEN = 2

    End Enum

    Public Enum Enum_Racuni_FiskalList_Data

        NEPOTPISANI = 1
        PARAGON = 2
        NAKNADNO_POTPISANI = 3

    End Enum

    Public Enum Enum_Racuni_MailList_Data

        SVI = 1
        TVRTKE = 2
        KREDITNE_KARTICE = 3
        NACIN_PLACANJA = 4
        POJEDINE_TVRTKE = 5
        STORNO = 6
        DNEVNO = 7

    End Enum

    Public Enum Enum_MULTISELECT_TYPE

        SELECTED = 1
        UNSELECTED = 2

    End Enum

    Public Enum Enum_DialogData

        GRUPA_PDV = 1
        GRUPA_PNP = 2

    End Enum

    Public Enum Enum_EMAIL_SENDER

        PREDEFINIRANI = 1
        PRILAGODENI = 2

    End Enum

    ''' <summary>
    ''' ne_definiran and NONE share -1, so they compare equal and converting -1 to text gives only
    ''' one of the two names. The value 0 is NEREGISTRIRANO, which an unassigned variable holds.
    ''' </summary>
    Public Enum Enum_Lic_Type

        ne_definiran = -1
        NONE = -1
        NEREGISTRIRANO = 0
        TRAJNO = 1
        SEZONSKI = 2
        NAJAM = 3

    End Enum

    ''' <summary>
    ''' The numbers differ from Enum_Lic_Type. Here NEREGISTRIRANO is 1 instead of 0, and the three
    ''' licence kinds are 10 to 12 instead of 1 to 3, so TRAJNA_LICENCA 10 is TRAJNO 1 plus 9.
    ''' NEREGISTRIRANO does not follow that offset, and 0 here means PONISTI_AKCIJU_LICENCE.
    ''' </summary>
    Public Enum Enum_MASTER_LICENCA_ACTION

        PONISTI_AKCIJU_LICENCE = 0
        ne_definiran = -1
        NEREGISTRIRANO = 1
        TRAJNA_LICENCA = 10
        SEZONSKA_LICENCA = 11
        NAJAM_LICENCA = 12

    End Enum

    Public Enum Enum_Program_Status

        NEAKTIVNO = 0
        AKTIVNO = 1
        ARHIVA = 2

    End Enum

    Public Enum Enum_PROGRAM_TYPE

        ''' <summary>
        ''' _NONE is 0 and so is the default when no program type has been set; PC and TOUCH are 1
        ''' and 2.
        ''' </summary>
        _NONE = 0
        PC = 1
        TOUCH = 2

    End Enum

    Public Enum Enum_MessageBox

        MSG_INFO = 1
        MSG_ERROR = 2
        MSG_QUESTION = 3

    End Enum

    Public Enum Enum_KarticaSirovineRowType

        PRIMKA = 1
        IZDATNICA = 2
        OTPIS = 3
        INVENTURA = 4
        DNEVNI_PROMET = 5
        RACUN = 6

    End Enum

    Public Enum Enum_ProvjeraDostupnostiSkladista

        INFO_ONLY = 0
        MANJE_OD_NULE_BEZ_ZAKLJUCKA = 1
        MANJE_OD_NULE_SA_ZAKLJUCKOM = 2

    End Enum

    ''' <summary>
    ''' Each member's value equals the digit in its name, VIEW_0 = 0 through VIEW_7 = 7, so the enum
    ''' converts directly to and from a zero-based index in that range.
    ''' </summary>
    Public Enum Enum_Racuni_View_Index

        VIEW_0 = 0
        VIEW_1 = 1
        VIEW_2 = 2
        VIEW_3 = 3
        VIEW_4 = 4
        VIEW_5 = 5
        VIEW_6 = 6
        VIEW_7 = 7

    End Enum

    Public Enum Enum_Reservacije_List_View

        SVE = 1
        PREUZETE = 2
        OTVORENE = 3

    End Enum

    Public Enum Enum_STAVKE_OTVORENOG_RACUNA

        SVE = 0
        NARUCENE = 1
        NENARUCENE = 2

    End Enum

    ''' <summary>
    ''' The values 3 to 5 are unused. These numbers do not follow Enum_AdminWorker by a fixed
    ''' offset: STORNIRANJE and IZMJENA_PLACANJA are 401 and 402 there, but KARTICNO_PLACANJE is 406
    ''' there and 7 here.
    ''' </summary>
    Public Enum Enum_UREDIVANJE_RACUNA_INDEX

        STORNIRANJE = 1
        IZMJENA_PLACANJA = 2
        UCITAVANJE_STORNO_RACUNA = 6
        KARTICNO_PLACANJE = 7

    End Enum

    ''' <summary>
    ''' Only MJESTA_IZDAVANJA is numbered; the rest count up from it. GRUPE_ARTIKALA is 2 through
    ''' NARUDZBE_NAPOMENE 6, then ARTIKLI 7 and SIROVINE 8, so inserting a line renumbers every
    ''' member below it.
    ''' </summary>
    Public Enum Enum_Form_Data_DeleteAsk

        MJESTA_IZDAVANJA = 1
        GRUPE_ARTIKALA
        GRUPE_SIROVINA
        TERASE
        TOUCH_SCREEN_GRUPE
        NARUDZBE_NAPOMENE

        'IZMJENA
        ARTIKLI
        SIROVINE

    End Enum

    Public Enum Enum_Form_Data_DeleteError

        ''' <summary>
        ''' The members count up from DOBAVLJACI = 1 to SIROVINE = 10. Names shared with
        ''' Enum_Form_Data_DeleteAsk carry other numbers here, for example ARTIKLI is 9 here and 7
        ''' there.
        ''' </summary>
        DOBAVLJACI = 1
        MJESTA_OTPREME
        NARUCITELJI
        TVRTKE
        STOLOVI
        KONOBAR
        GRUPE_PNP
        GRUPE_PDV
        ARTIKLI
        SIROVINE

    End Enum

    Public Enum Enum_FinReport_Data

        ''' <summary>
        ''' The members count up from KONOBARI = 1 to SMJENE = 8, with KASE at 7.
        ''' </summary>
        KONOBARI = 1
        KATEGORIJE_ARTIKALA
        GRUPE_ARTIKALA
        POREZ_NA_POTROSNJU
        VRSTE_PLACANJA
        VRSTE_PLACANJA_POREZI
        KASE
        SMJENE

    End Enum

    Public Enum Enum_Info_REGISTRATION_RESULT

        ''' <summary>
        ''' Only REGISTRATION_OK (1) means success, and 2 to 5 name the error sources. There is no
        ''' 0, so an unassigned result matches none of them.
        ''' </summary>
        REGISTRATION_OK = 1
        USER_ERROR = 2
        SERVER_ERROR = 3
        CLIENT_ERROR = 4
        VERSION_ERROR = 5

    End Enum

    Public Enum Enum_PrintInterface

        ''' <summary>
        ''' The interfaces are spaced in tens, COM 10 through DRIVER 40, leaving room between them
        ''' for further values.
        ''' </summary>
        COM = 10
        LPT = 20
        FILE = 30
        DRIVER = 40

    End Enum

    Public Enum Enum_Napojnica_Izracun
        IZNOS_NAPOJNICE = 1
        POSTOTAK_NAPOJNICE = 2
        PRIMLJENI_IZNOS = 3
    End Enum

    Public Enum Enum_WebService_Info

        ECHO = 1

        RACUN_SINGLE = 2
        RACUN_LISTA = 3

        NAPOJNICA_SINGLE = 4
        NAPOJNICA_LISTA = 5

    End Enum

    Public Enum Enum_PrintIndex

        'DATA ARTIKLI
        PRINT_OSNOVNO_LISTA_ARTIKALA = 1
        ''' <summary>
        ''' The explicit 2 is the same value counting would give. The members below count on from
        ''' it: SIROVINA 3, KONOBARA 4, DOBAVLJACA 5, TVRTKI 6 and ARTIKAL_NORMATIV 7.
        ''' </summary>
        PRINT_OSNOVNO_LISTA_ARTIKALA_IMAGE_INFO = 2
        PRINT_OSNOVNO_LISTA_SIROVINA
        PRINT_OSNOVNO_LISTA_KONOBARA
        PRINT_OSNOVNO_LISTA_DOBAVLJACA
        PRINT_OSNOVNO_LISTA_TVRTKI
        PRINT_OSNOVNO_ARTIKAL_NORMATIV

        'IZVJESTAJI FINANCIJSKO
        PRINT_IZVJ_FIN_OSNOVNO = 100
        ''' <summary>
        ''' This block counts up from 100 to PROMET_NAPOJNICE_ZBIRNO_KONOBAR at 115. The next block
        ''' is pinned at 116, so one more member here would take 116 and equal
        ''' PRINT_IZVJ_MAT_PRODANI_ARTIKLI.
        ''' </summary>
        PRINT_IZVJ_FIN_PO_KONOBARIMA
        PRINT_IZVJ_FIN_PO_KONOBARIMA_PLACANJA
        PRINT_IZVJ_FIN_PO_KATEGORIJAMA_ARTIKALA
        PRINT_IZVJ_FIN_PO_GRUPAMA_ARTIKALA
        PRINT_IZVJ_FIN_PO_VRSTAMA_PLACANJA
        PRINT_IZVJ_FIN_PO_VRSTAMA_PLACANJA_POREZI
        PRINT_IZVJ_FIN_PO_KASAMA
        PRINT_IZVJ_FIN_PO_KASAMA_PLACANJA
        PRINT_IZVJ_FIN_PO_SMJENAMA
        PRINT_IZVJ_FIN_POREZ_NA_POTROSNJU
        PRINT_IZVJ_FIN_PO_VRSTAMA_PLACANJA_KONOBAR

        PRINT_IZVJ_FIN_NAPOJNICE
        PRINT_IZVJ_FIN_NAPOJNICE_KONOBAR
        PRINT_IZVJ_FIN_PROMET_NAPOJNICE_ZBIRNO
        PRINT_IZVJ_FIN_PROMET_NAPOJNICE_ZBIRNO_KONOBAR

        'IZVJESTAJI MATERIJALNO
        PRINT_IZVJ_MAT_PRODANI_ARTIKLI = 116
        ''' <summary>
        ''' The MAT block takes 116 to 119, which fills the space up to the TOP_LISTA entry at 120.
        ''' A member appended here would receive 120 and compare equal to
        ''' PRINT_IZVJ_TOP_LISTA_ARTIKALA.
        ''' </summary>
        PRINT_IZVJ_MAT_UTROSAK_SIROVINE
        PRINT_IZVJ_MAT_POSEBNO_IZVJESCE
        PRINT_IZVJ_MAT_PRODANI_ARTIKLI_PO_GRUPAMA

        'IZVJESTAJI OSTALO
        PRINT_IZVJ_TOP_LISTA_ARTIKALA = 120
        ''' <summary>
        ''' This block counts up from 120 to PRINT_IZVJ_KNJIGA_IZLAZNIH_RACUNA at 131, and the next
        ''' band starts at 200.
        ''' </summary>
        PRINT_IZVJ_PRODAJA_ARTIKLA_PO_DANIMA
        PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_OSNOVNO
        PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA
        PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA
        PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA
        PRINT_IZVJ_PROMET_PO_MJESECIMA
        PRINT_IZVJ_PROFIT_OSNOVNO
        PRINT_IZVJ_PRODAJA_PO_SATIMA
        PRINT_IZVJ_ARTIKLI_ODREDENE_SIROVINE
        PRINT_IZVJ_KNJIGA_NORMATIVA
        PRINT_IZVJ_KNJIGA_IZLAZNIH_RACUNA

        'PREGLEDI
        PRINT_PREGLEDI_LISTA_RACUNA_POSEBNA = 200
        PRINT_PREGLEDI_LISTA_RACUNA_ZA_TVRTKE
        PRINT_PREGLEDI_LISTA_RACUNA_ZA_KREDITNE_KARTICE
        PRINT_PREGLEDI_LISTA_RACUNA_ZA_NACIN_PLACANJA
        PRINT_PREGLEDI_LISTA_RACUNA_ZA_POJEDINE_TVRTKE
        PRINT_PREGLEDI_LISTA_RACUNA_STORNO
        ''' <summary>
        ''' After STORNO at 205, DNEVNA_LISTA is pinned at 207, leaving 206 unused. The members
        ''' below continue from 207: DETALJNO 208 through TISAK_RACUNA_A4_FOR_ERACUN 216.
        ''' </summary>
        PRINT_PREGLEDI_LISTA_RACUNA_DNEVNA_LISTA = 207

        PRINT_PREGLEDI_LISTA_RACUNA_DETALJNO
        PRINT_PREGLEDI_LISTA_RACUNA_DETALJNO_BEZ_STAVKI
        PRINT_PREGLEDI_LISTA_RACUNA_DETALJNO_SA_STAVKAMA
        PRINT_PREGLEDI_FISKALIZACIJA_NEPOTPISANI_RACUNI
        PRINT_PREGLEDI_FISKALIZACIJA_PARAGON_RACUNI
        PRINT_PREGLEDI_FISKALIZACIJA_NAKNADNO_POTPISANI_RACUNI
        PRINT_PREGLEDI_TISAK_RACUNA_POS
        PRINT_PREGLEDI_TISAK_RACUNA_A4
        PRINT_PREGLEDI_TISAK_RACUNA_A4_FOR_ERACUN

        'MANAGEMENT
        PRINT_MANAG_POKRETANJE_PROGRAMA = 300
        ''' <summary>
        ''' The MANAGEMENT block counts up from 300: NARUDZBA is 304, KONZUMACIJA 314 and
        ''' KONZUMACIJE_UTROSAK_SIROVINA 318.
        ''' </summary>
        PRINT_MANAG_POLOG
        PRINT_MANAG_PONUDA
        PRINT_MANAG_NABAVNI_NALOG
        PRINT_MANAG_NARUDZBA
        PRINT_MANAG_NARUDZBA_STAVKA
        PRINT_MANAG_NARUDZBA_PORUKA
        PRINT_MANAG_NARUDZBA_LIST
        PRINT_MANAG_NARUDZBA_UKUPNA
        PRINT_MANAG_NARUDZBA_UTROSAK_ARTIKALA
        PRINT_MANAG_NARUDZBA_UTROSAK_ARTIKALA_RAZLIKA
        PRINT_MANAG_NARUDZBA_UTROSAK_ARTIKALA_RAZLIKA_FULL
        PRINT_MANAG_NARUDZBA_UTROSAK_SIROVINA
        PRINT_MANAG_NARUDZBA_UTROSAK_SIROVINA_RAZLIKA

        PRINT_MANAG_KONZUMACIJA
        PRINT_MANAG_KONZUMACIJA_UKUPNA
        PRINT_MANAG_KONZUMACIJE_LISTA
        PRINT_MANAG_KONZUMACIJE_UTROSAK_ARTIKALA
        PRINT_MANAG_KONZUMACIJE_UTROSAK_SIROVINA

        'SKLADISTE
        PRINT_SKLADISTE_PRIMKA = 400
        PRINT_SKLADISTE_OTPIS = 401
        PRINT_SKLADISTE_IZDATNICA = 402
        PRINT_SKLADISTE_INVENTURA = 403
        ''' <summary>
        ''' The first four SKLADISTE values are explicit, 400 to 403. From here counting resumes:
        ''' INVENTURA_EMPTY is 404, LISTA_PRIMKI 405 and NEUSKLADENE_SIROVINE 415.
        ''' </summary>
        PRINT_SKLADISTE_INVENTURA_EMPTY
        PRINT_SKLADISTE_LISTA_PRIMKI
        PRINT_SKLADISTE_LISTA_OTPISA
        PRINT_SKLADISTE_LISTA_IZDATNICA
        PRINT_SKLADISTE_LISTA_INVENTURA
        PRINT_SKLADISTE_STANJE_SKLADISTA_OSNOVNO
        PRINT_SKLADISTE_STANJE_SKLADISTA_DETALJNO

        PRINT_SKLADISTE_MAT_KARTICA_SIROVINE
        PRINT_SKLADISTE_NAB_UTROSAK_SIROVINE
        PRINT_SKLADISTE_KALKULACIJA_ARTIKALA_LISTA
        PRINT_SKLADISTE_KALKULACIJA_ARTIKALA_ITEM
        PRINT_SKLADISTE_NEUSKLADENE_SIROVINE

        'SERVIS
        PRINT_SERVIS_LICENCA = 600
        ''' <summary>
        ''' The SERVIS block counts 600 to 602. The entries after it each open a band of their own
        ''' at 700, 800, 900 and 1000 to 1003.
        ''' </summary>
        PRINT_SERVIS_ACTIVITY_LOG
        PRINT_SERVIS_FISKALIZACIJA_INTERNI_AKT

        'REST MODUL
        PRINT_REST_KPD_SIFRARNIK_ARTIKLI = 700

        'TEST
        PRINT___T_E_S_T = 800

        'LADICA
        PRINT___L_A_D_I_CA = 900

        'CIGARETE
        PRINT_BELNERIO_CIGARETE = 1000
        PRINT_BELNERIO_IZVJ_FIN_PO_VRSTAMA_PLACANJA = 1001

        'M2PAY
        PRINT_M2PAY_TRANSAKCIJE = 1002
        PRINT_M2PAY_SALE_INFO = 1003

    End Enum

End Module
