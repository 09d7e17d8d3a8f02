' Switches the program's visible text to one language by assigning its localized string variables
' in a fixed sequence. Each of the three public entry subs calls one setter per program area for
' its language, then the two shared print setters, which have no language in their names and are
' identical calls in every entry sub. The Croatian grid-header setter fills the str_GridHeader_*
' variables with literals, some as whole headers and some as numbered pieces. Switching language
' means calling another entry sub, whose plain assignments overwrite the values the previous one
' left.
Partial Public Module mod_LANGUAGE

    ''' <summary>
    ''' Croatian entry point. Every setter here is a plain call with no arguments or return value,
    ''' so the whole switch is a sequence of overwrites. Keep the two print setters at the end: they
    ''' run after every Croatian area setter, so anything they read from the values assigned above
    ''' is already in Croatian.
    ''' </summary>
    Public Sub SetLanguage_CROATIAN()
        ' A setter added for a new area belongs in this list and in the matching place in the
        ' ENGLISH and ITALIAN entry subs; if a language omits it, that area's variables keep
        ' whatever the previously chosen language assigned.
        SetLanguage_CROATIAN_PUBLIC_GRID_HEADERS()
        SetLanguage_CROATIAN_PUBLIC_BUTTONS()
        SetLanguage_CROATIAN_PUBLIC_SORT_BY()
        SetLanguage_CROATIAN_PUBLIC_TEXT()
        SetLanguage_CROATIAN_OSNOVNO()
        SetLanguage_CROATIAN_PREGLEDI()
        SetLanguage_CROATIAN_IZVJESTAJI()
        SetLanguage_CROATIAN_SKLADISTE()
        SetLanguage_CROATIAN_MANAGEMENT()
        SetLanguage_CROATIAN_SERVIS()
        SetLanguage_CROATIAN_EXTERNAL()
        SetLanguage_CROATIAN_KONOBAR_FORMS()
        SetLanguage_CROATIAN_DATABASE_FORMS()
        SetLanguage_CROATIAN_DATABASE_ERRORS()
        SetLanguage_CROATIAN_FORMS_REST()
        SetLanguage_CROATIAN_REST()
        SetLanguage_CROATIAN_PRINT_FILE_NAMES()
        SetLanguage_CROATIAN_UC_LOGIN()
        SetLanguage_CROATIAN_UC_STOL()
        SetLanguage_CROATIAN_UC_KONOBAR()
        SetLanguage_CROATIAN_UC_ADMIN()

        ' These two are shared by all three entry subs and carry no language suffix; they are
        ' placed after the language-specific setters in each list.
        SetLanguage_PRINT_POS()
        SetLanguage_PRINT_A4()
    End Sub

    ''' <summary>
    ''' English entry point, call for call the same as the Croatian list with ENGLISH setters in the
    ''' same order. Keeping the three lists parallel is what makes every area get relabelled on a
    ''' switch.
    ''' </summary>
    Public Sub SetLanguage_ENGLISH()
        SetLanguage_ENGLISH_PUBLIC_GRID_HEADERS()
        SetLanguage_ENGLISH_PUBLIC_BUTTONS()
        SetLanguage_ENGLISH_PUBLIC_SORT_BY()
        SetLanguage_ENGLISH_PUBLIC_TEXT()
        SetLanguage_ENGLISH_OSNOVNO()
        SetLanguage_ENGLISH_PREGLEDI()
        SetLanguage_ENGLISH_IZVJESTAJI()
        SetLanguage_ENGLISH_SKLADISTE()
        SetLanguage_ENGLISH_MANAGEMENT()
        SetLanguage_ENGLISH_SERVIS()
        SetLanguage_ENGLISH_EXTERNAL()
        SetLanguage_ENGLISH_KONOBAR_FORMS()
        SetLanguage_ENGLISH_DATABASE_FORMS()
        SetLanguage_ENGLISH_DATABASE_ERRORS()
        SetLanguage_ENGLISH_FORMS_REST()
        SetLanguage_ENGLISH_REST()
        SetLanguage_ENGLISH_PRINT_FILE_NAMES()
        SetLanguage_ENGLISH_UC_LOGIN()
        SetLanguage_ENGLISH_UC_STOL()
        SetLanguage_ENGLISH_UC_KONOBAR()
        SetLanguage_ENGLISH_UC_ADMIN()

        ' Same shared print setters as the other languages, again run last.
        SetLanguage_PRINT_POS()
        SetLanguage_PRINT_A4()
    End Sub

    ''' <summary>
    ''' Italian entry point, following the same sequence as the Croatian and English lists.
    ''' </summary>
    Public Sub SetLanguage_ITALIAN()
        SetLanguage_ITALIAN_PUBLIC_GRID_HEADERS()
        SetLanguage_ITALIAN_PUBLIC_BUTTONS()
        SetLanguage_ITALIAN_PUBLIC_SORT_BY()
        SetLanguage_ITALIAN_PUBLIC_TEXT()
        SetLanguage_ITALIAN_OSNOVNO()
        SetLanguage_ITALIAN_PREGLEDI()
        SetLanguage_ITALIAN_IZVJESTAJI()
        SetLanguage_ITALIAN_SKLADISTE()
        SetLanguage_ITALIAN_MANAGEMENT()
        SetLanguage_ITALIAN_SERVIS()
        SetLanguage_ITALIAN_EXTERNAL()
        SetLanguage_ITALIAN_KONOBAR_FORMS()
        SetLanguage_ITALIAN_DATABASE_FORMS()
        SetLanguage_ITALIAN_DATABASE_ERRORS()
        SetLanguage_ITALIAN_FORMS_REST()
        SetLanguage_ITALIAN_REST()
        SetLanguage_ITALIAN_PRINT_FILE_NAMES()
        SetLanguage_ITALIAN_UC_LOGIN()
        SetLanguage_ITALIAN_UC_STOL()
        SetLanguage_ITALIAN_UC_KONOBAR()
        SetLanguage_ITALIAN_UC_ADMIN()

        ' Shared print setters, run after all Italian area setters as in the other two lists.
        SetLanguage_PRINT_POS()
        SetLanguage_PRINT_A4()
    End Sub

    ''' <summary>
    ''' Assigns Croatian column-header text to the str_GridHeader_* variables. The sub only writes
    ''' values and reads nothing, so running it again just restores these literals, which lets it
    ''' run on every switch back to Croatian.
    ''' </summary>
    Public Sub SetLanguage_CROATIAN_PUBLIC_GRID_HEADERS()

        ' Several headers exist as both a full and a shortened variable, for example BROJ_RACUNA
        ' "Broj računa" and BR_RACUNA "Br. računa", or KOLICINA and KOL. They are separate
        ' variables, so a change in wording must be made in every variant that should follow it.
        str_GridHeader_BROJ = "Broj"
        str_GridHeader_OIB = "OIB"
        str_GridHeader_ADRESA = "Adresa"
        str_GridHeader_MJESTO = "Mjesto"
        str_GridHeader_JMJ = "JMJ"
        str_GridHeader_OZNAKA = "Oznaka"
        str_GridHeader_NAZIV_SIROVINE = "Naziv sirovine"
        str_GridHeader_NAZIV_ARTIKLA = "Naziv artikla"
        str_GridHeader_SIROVINA = "Sirovina"
        str_GridHeader_KATEGORIJA = "Kategorija"
        str_GridHeader_GRUPA_ARTIKALA = "Grupa artikala"
        str_GridHeader_GRUPA_SIROVINA = "Grupa sirovina"
        str_GridHeader_MB = "Matični broj"
        str_GridHeader_TELEFON = "Telefon"
        str_GridHeader_ZABILJESKA = "Zabilješka"
        str_GridHeader_NAZIV = "Naziv"
        str_GridHeader_OSNOVICA = "Osnovica"
        str_GridHeader_PDV = "PDV"
        str_GridHeader_PNP = "PNP"
        str_GridHeader_IZNOS = "Iznos"
        str_GridHeader_UKUPNO = "Ukupno"
        str_GridHeader_NADNEVAK = "Nadnevak"
        str_GridHeader_OPIS = "Opis"
        str_GridHeader_CIJENA = "Cijena"
        ' Literals such as this one contain non-ASCII letters. The source file has to stay in an
        ' encoding the compiler decodes correctly, such as UTF-8, or these headers come out
        ' garbled on screen.
        str_GridHeader_SIFRA = "Šifra"
        str_GridHeader_KOLICINA = "Količina"
        str_GridHeader_NAPOMENA = "Napomena"
        str_GridHeader_BROJ_RACUNA = "Broj računa"
        str_GridHeader_KONOBAR = "Konobar"
        str_GridHeader_KASA = "Kasa"
        str_GridHeader_TVRTKA = "Tvrtka"
        str_GridHeader_STOL = "Stol"
        str_GridHeader_VRIJEME = "Vrijeme"
        str_GridHeader_DATUM = "Datum"
        str_GridHeader_GRUPA = "Grupa"
        str_GridHeader_P_PERCENT = "P(%)"
        str_GridHeader_PLACANJE = "Plaćanje"
        str_GridHeader_OSOBA = "Osoba"
        str_GridHeader_PDV_GRUPA = "PDV grupa"
        str_GridHeader_FISK_UUID = "Fisk. UUID"
        str_GridHeader_VRIJEME_SLANJA = "Vrijeme slanja"
        str_GridHeader_VRIJEME_OBRADE = "Vrijeme obrade"
        str_GridHeader_JIR_RACUNA = "JIR računa"
        str_GridHeader_PARAGON_BROJ = "Paragon broj"
        str_GridHeader_OZN_PP = "Ozn.PP"
        str_GridHeader_OZN_NU = "Ozn.NU"
        str_GridHeader_ZASTITNI_KOD = "Zaštitni kod"
        str_GridHeader_ND = "ND"
        str_GridHeader_ST = "ST"
        str_GridHeader_RN_POVEZNICA = "Rn.poveznica"
        str_GridHeader_NP = "NP"
        str_GridHeader_NAZIV_TVRTKE = "Naziv tvrtke"
        str_GridHeader_KONTAKT_OSOBA = "Kontakt osoba"
        str_GridHeader_SEL = "Sel."
        str_GridHeader_KATEG = "Kateg."
        str_GridHeader_NAZIV_POSTAVKE = "Naziv postavke"
        str_GridHeader_VRIJEDNOST_POSTAVKE = "Vrijednost postavke"
        str_GridHeader_VRIJ = "Vrij."
        str_GridHeader_NAZIV_POREZA = "Naziv poreza"
        str_GridHeader_POCETNO_VRIJEME = "Početno vrijeme"
        str_GridHeader_ZAVRSNO_VRIJEME = "Završno vrijeme"
        str_GridHeader_POCETNO_STANJE = "Početno stanje"
        str_GridHeader_ZAVRSNO_STANJE = "Završno stanje"
        str_GridHeader_RAZLIKA_STANJA = "Razlika stanja"
        str_GridHeader_AKCIJA = "Akcija"
        str_GridHeader_GL_BROJ = "Gl.broj"
        str_GridHeader_DN_BROJ = "Dn.broj"
        str_GridHeader_MJ_IZDAVANJA = "Mj.Izdavanja"
        str_GridHeader_SLIJED = "Slijed"
        str_GridHeader_UD_LOKACIJA = "Ud. lokacija"
        str_GridHeader_UDALJENA_LOKACIJA = "Udaljena lokacija"
        str_GridHeader_BILJESKA = "Bilješka"
        str_GridHeader_BR_ART = "Br.Art."
        str_GridHeader_PNP_GRUPA = "PNP grupa"
        str_GridHeader_POSTOTAK = "Postotak"
        str_GridHeader_IME_KONOBARA = "Ime konobara"
        str_GridHeader_MOBITEL = "Mobitel"
        str_GridHeader_IME_DOBAVLJACA = "Ime dobavljača"
        str_GridHeader_BARKOD = "Barkod"
        str_GridHeader_IME_OSOBE = "Ime osobe"
        str_GridHeader_KOL = "Kol."
        str_GridHeader_AKTIVNA = "Aktivna"
        str_GridHeader_BROJ_ARTIKALA = "Broj artikala"
        str_GridHeader_KOLICINA_ZA_PONISTITI = "Kol.poništi"
        str_GridHeader_KOLICINA_ZA_NAPLATU = "Kol.naplata"
        str_GridHeader_KOLICINA_PREBACI = "Kol.prebaci"
        str_GridHeader_VEZANO = "Vezano"
        str_GridHeader_DOBAVLJAC = "Dobavljač"
        str_GridHeader_UKUPNA_PRODAJA = "Ukupna prodaja"
        str_GridHeader_DNEVNI_PERIOD = "Dnevni period"
        str_GridHeader_UDIO_U_PRODAJI = "Udio u prodaji"
        str_GridHeader_BR_SIR = "Br. sir."
        str_GridHeader_TG = "TG"
        str_GridHeader_NAZIV_SLIJEDA = "Naziv slijeda"
        str_GridHeader_B = "B"
        str_GridHeader_V = "V"
        str_GridHeader_N = "N"
        str_GridHeader_ZADNJA_PROS_NAB_VPC = "Zad.Pr.Nb.VPC"
        str_GridHeader_UK_POS_NAB_VPC = "Uk.po nab.VPC"
        str_GridHeader_NAZIV_PJESME = "Naziv pjesme"
        str_GridHeader_POPUST = "Popust (%)"
        str_GridHeader_PRIKAZ = "Prikaz"
        str_GridHeader_STATUS = "Status"
        str_GridHeader_BR_RACUNA = "Br. računa"
        str_GridHeader_POCETNI_RACUN = "Početni račun"
        str_GridHeader_ZAVRSNI_RACUN = "Završni račun"
        str_GridHeader_RB = "R.b."
        str_GridHeader_NAZIV_KLIJENTA = "Naziv klijenta"
        str_GridHeader_VRSTA = "Vrsta"
        str_GridHeader_KUCNA_ADRESA = "Kućna adresa"
        str_GridHeader_ISPIS_VEZ = "Ispis vez."
        str_GridHeader_AKT = "Akt."
        str_GridHeader_PRIORITET = "Prioritet"
        str_GridHeader_NAZIV_TERASE = "Naziv terase"
        str_GridHeader_LOK_ISP = "Lok. isp."
        str_GridHeader_CIJ_POP = "Cij.pop."
        str_GridHeader_KATEG_PICA = "Kateg. pića"
        str_GridHeader_SFR = "Šfr."
        str_GridHeader_KAT = "Kat."
        str_GridHeader_TOUCH_SCREEN_GRUPA = "Touch Screen grupa"
        str_GridHeader_RED = "Red."
        str_GridHeader_BR_NAP = "Br.nap."
        str_GridHeader_AKT_CIJENA = "Akt. cijena"
        str_GridHeader_POP = "Pop."
        str_GridHeader_KNJIZENJE = "Knjiženje"
        str_GridHeader_TIP = "Tip"
        str_GridHeader_VRIJEME_POKRETANJA = "Vrijeme pokretanja"
        str_GridHeader_PRIJ = "Prij."
        str_GridHeader_BR_DOK = "Br.Dok."
        ' The parentheses are part of the stored text here, as they are in P(%), Popust (%) and
        ' (PDV) further down, so the value is used exactly as written.
        str_GridHeader_ORIG = "(orig.)"
        str_GridHeader_EKST = "(ekst.)"
        str_GridHeader_NAZIV_AKCIJE = "Naziv akcije"
        str_GridHeader_OPIS_AKCIJE = "Opis akcije"
        str_GridHeader_LOK_ISPORUKE = "Lok. isporuke"
        str_GridHeader_SUCELJE = "Sučelje"
        str_GridHeader_NAZIV_PISACA = "Naziv pisača"
        str_GridHeader_OPIS_PISACA = "Opis pisača"
        str_GridHeader_NAZIV_KASE = "Naziv kase"
        str_GridHeader_OPIS_KASE = "Opis kase"
        str_GridHeader_BROJ_STOLA = "Broj stola"
        str_GridHeader_POV_NAK = "Pov.Nak."
        str_GridHeader_DOZ_OTPIS = "Doz.Otpis"
        str_GridHeader_IZNOS_MARZE = "Iznos marže"
        str_GridHeader_VRIJEDNOST = "Vrijednost"
        str_GridHeader_ART_MENI = "Art/Meni"
        str_GridHeader_POREZ = "Porez"
        str_GridHeader_IZNOS_BEZ_POPUSTA = "Izn.bez pop."
        str_GridHeader_CIJ_POP_2 = "Cij.Pop 2"
        str_GridHeader_CIJ_POP_3 = "Cij.Pop 3"
        str_GridHeader_NAZIV_OPCIJE = "Naziv opcije"
        str_GridHeader_IME_I_PREZIME = "Ime i prezime"

        str_GridHeader_RF_ID = "RF ID"
        str_GridHeader_TCH_SCR = "Tch.Scr."
        str_GridHeader_TOUCH_SCREEN = "Touch Screen"

        str_GridHeader_GRUPA_PICA = "Grupa pića"

        ' AKTIVAN here and AKTIVNA above hold different word forms in separate variables, and AKT
        ' is a third, shorter form. They are not interchangeable when a column is relabelled.
        str_GridHeader_AKTIVAN = "Aktivan"

        str_GridHeader_ADRESA_BAZE = "Adresa baze"
        str_GridHeader_IME_BAZE = "Ime baze"
        str_GridHeader_KORISNIK = "Korisnik"
        str_GridHeader_LOZINKA = "Lozinka"

        str_GridHeader_INDEX = "Indeks"

        str_GridHeader_PROMET = "Promet"
        str_GridHeader_GOTOVINA = "Gotovina"
        str_GridHeader_KARTICE = "Kartice"

        str_GridHeader_REPREZENT = "Reprez."
        str_GridHeader_BEZ_REPREZENT = "bez Repr."

        str_GridHeader_TRANSAKCIJA = "Transakcija"

        str_GridHeader_STANJE_SKLADISTA = "Stanje skladišta"
        str_GridHeader_KOLICINA_ZA_NABAVU = "Količina za nabavu"

        str_GridHeader_NORMATIV = "Normativ"
        str_GridHeader_ARTIKAL = "Artikal"
        str_GridHeader_HRVATSKI = "Hrvatski"
        str_GridHeader_ENGLESKI = "Engleski"
        str_GridHeader_NJEMACKI = "Njemački"
        str_GridHeader_TALIJANSKI = "Talijanski"
        str_GridHeader_OSTALO = "Ostalo"

        str_GridHeader_MJESEC = "Mjesec"
        str_GridHeader_UTROSAK = "Utrošak"
        str_GridHeader_NABAVA = "Nabava"
        str_GridHeader_PROFIT = "Profit"

        str_GridHeader_OBJEKT = "Objekt"
        str_GridHeader_LICENCA = "Licenca"
        str_GridHeader_BAZA_PODATAKA = "Baza podataka"
        str_GridHeader_POSTAVKE_ISPISA = "Postavke ispisa"
        str_GridHeader_KARTICA = "Kartica"
        str_GridHeader_PRINTER = "Printer"
        str_GridHeader_TEXT = "Tekst"
        str_GridHeader_NORMAL = "Normal"
        str_GridHeader_BOLD_1 = "Bold 1"
        str_GridHeader_BOLD_2 = "Bold 2"

        ' From here on, headers are stored in pieces. The numeric suffix gives their order, and
        ' the pieces of one header read _1, then _2, give its full wording. For example,
        ' KOLICINA_ZA_RACUN_1 "Količina za" followed by _2 "račun" gives "Količina za račun". Each
        ' piece is its own variable, so changing one leaves its partners untouched.
        str_GridHeader_KOLICINA_ZA_RACUN_1 = "Količina za"
        str_GridHeader_KOLICINA_ZA_RACUN_2 = "račun"
        str_GridHeader_STANJE_NAKON_RACUNA_1 = "Stanje nakon"
        str_GridHeader_STANJE_NAKON_RACUNA_2 = "računa"

        str_GridHeader_GRUPA_ARTIKALA_1 = "Grupa"
        str_GridHeader_GRUPA_ARTIKALA_2 = "artikala"
        str_GridHeader_LOK_ISP_1 = "Lok."
        str_GridHeader_LOK_ISP_2 = "Isp."
        ' PRODAJNA_VPC_CIJENA_2 and PROSJECNA_NABAVNA_VPC_CIJENA_2 hold identical text, "VPC
        ' cijena", but are separate variables; rewording one does not change the other.
        str_GridHeader_PRODAJNA_VPC_CIJENA_1 = "Prodajna"
        str_GridHeader_PRODAJNA_VPC_CIJENA_2 = "VPC cijena"
        str_GridHeader_PROSJECNA_NABAVNA_VPC_CIJENA_1 = "Pros. nabavna"
        str_GridHeader_PROSJECNA_NABAVNA_VPC_CIJENA_2 = "VPC cijena"
        str_GridHeader_KOLICINA_U_NORMATIVU_1 = "Količina u"
        str_GridHeader_KOLICINA_U_NORMATIVU_2 = "normativu"
        str_GridHeader_VPC_CIJENA_ZA_ARTIKAL_1 = "VPC cijena"
        str_GridHeader_VPC_CIJENA_ZA_ARTIKAL_2 = "za artikal"

        str_GridHeader_NADNEVAK_RACUNA_1 = "Nadnevak"
        str_GridHeader_NADNEVAK_RACUNA_2 = "računa"
        str_GridHeader_IZNOS_RACUNA_1 = "Iznos"
        str_GridHeader_IZNOS_RACUNA_2 = "računa"

        ' BROJ_RACUNA_1/_2 repeat the single-variable BROJ_RACUNA header set near the top, as
        ' PARAGON_BROJ, ZASTITNI_KOD, VRIJEME_SLANJA, STANJE_SKLADISTA and PDV_GRUPA do below. The
        ' split and unsplit forms are independent, so keep both in step when rewording.
        str_GridHeader_BROJ_RACUNA_1 = "Broj"
        str_GridHeader_BROJ_RACUNA_2 = "računa"
        str_GridHeader_VRIJEME_RACUNA_1 = "Vrijeme"
        str_GridHeader_VRIJEME_RACUNA_2 = "računa"
        str_GridHeader_DATUM_KNJIZENJA_1 = "Datum"
        str_GridHeader_DATUM_KNJIZENJA_2 = "knjiženja"
        str_GridHeader_VRSTA_PLACANJA_1 = "Vrsta"
        str_GridHeader_VRSTA_PLACANJA_2 = "plaćanja"
        str_GridHeader_POREZ_PDV_1 = "Porez"
        str_GridHeader_POREZ_PDV_2 = "(PDV)"
        str_GridHeader_DATUM_DOSPIJECA_1 = "Datum"
        str_GridHeader_DATUM_DOSPIJECA_2 = "dospijeća"

        str_GridHeader_KOLICINA_U_JMJ_1 = "Količina"
        str_GridHeader_KOLICINA_U_JMJ_2 = "u JMJ"

        str_GridHeader_STANJE_SKLADISTA_1 = "Stanje"
        str_GridHeader_STANJE_SKLADISTA_2 = "skladišta"

        str_GridHeader_VRIJEME_SLANJA_1 = "Vrijeme"
        str_GridHeader_VRIJEME_SLANJA_2 = "slanja"
        str_GridHeader_VRIJEME_OBRADE_1 = "Vrijeme"
        str_GridHeader_VRIJEME_OBRADE_2 = "obrade"

        str_GridHeader_PARAGON_BROJ_1 = "Paragon"
        str_GridHeader_PARAGON_BROJ_2 = "broj"

        str_GridHeader_ZASTITNI_KOD_1 = "Zaštitni"
        str_GridHeader_ZASTITNI_KOD_2 = "kod"

        str_GridHeader_RACUN_POVEZNICA_ID_1 = "Račun"
        str_GridHeader_RACUN_POVEZNICA_ID_2 = "poveznica"

        str_GridHeader_POTROSNJA_PNP_1 = "Potrošnja"
        str_GridHeader_POTROSNJA_PNP_2 = "(PNP)"

        ' The three _PRIMKE pairs share the same second piece, "primke", each in its own variable,
        ' so a change there has to be repeated for ID, BROJ and DATUM.
        str_GridHeader_ID_PRIMKE_1 = "ID"
        str_GridHeader_ID_PRIMKE_2 = "primke"
        str_GridHeader_BROJ_PRIMKE_1 = "Broj"
        str_GridHeader_BROJ_PRIMKE_2 = "primke"
        str_GridHeader_DATUM_PRIMKE_1 = "Datum"
        str_GridHeader_DATUM_PRIMKE_2 = "primke"

        str_GridHeader_GRUPA_SIROVINA_1 = "Grupa"
        str_GridHeader_GRUPA_SIROVINA_2 = "sirovina"
        str_GridHeader_NABAV_KOLICINA_1 = "Nabav."
        str_GridHeader_NABAV_KOLICINA_2 = "količina"
        str_GridHeader_FINANCIJSKA_VRIJ_NABAVE_1 = "Financijska"
        str_GridHeader_FINANCIJSKA_VRIJ_NABAVE_2 = "vrij. nabave"
        str_GridHeader_UTROSENA_KOLICINA_1 = "Utrošena"
        str_GridHeader_UTROSENA_KOLICINA_2 = "količina"
        str_GridHeader_UTROSENA_FIN_VRIJED_1 = "Utrošena"
        str_GridHeader_UTROSENA_FIN_VRIJED_2 = "fin. vrijed."
        str_GridHeader_SREDNJA_NAB_CIJENA_1 = "Srednja"
        str_GridHeader_SREDNJA_NAB_CIJENA_2 = "nab.cij."
        str_GridHeader_MINIMALNA_KOLICINA_1 = "Minimalna"
        str_GridHeader_MINIMALNA_KOLICINA_2 = "količina"
        str_GridHeader_CIJENA_SIROVINE_1 = "Cijena"
        str_GridHeader_CIJENA_SIROVINE_2 = "sirovine"
        str_GridHeader_PDV_GRUPA_1 = "PDV"
        str_GridHeader_PDV_GRUPA_2 = "grupa"

        str_GridHeader_NABAVNA_CIJENA_1 = "Nabavna"
        str_GridHeader_NABAVNA_CIJENA_2 = "cijena"

        str_GridHeader_RED_BROJ_1 = "Red."
        str_GridHeader_RED_BROJ_2 = "broj"
        str_GridHeader_NAZIV_DOBAVLJACA_1 = "Naziv"
        str_GridHeader_NAZIV_DOBAVLJACA_2 = "dobavljača"
        str_GridHeader_NAZIV_TVRTKE_1 = "Naziv"
        str_GridHeader_NAZIV_TVRTKE_2 = "tvrtke"
        str_GridHeader_KONTAKT_MOBITEL_1 = "Kontakt"
        str_GridHeader_KONTAKT_MOBITEL_2 = "mobitel"

        str_GridHeader_VRIJEME_REZERVACIJE_1 = "Vrijeme"
        str_GridHeader_VRIJEME_REZERVACIJE_2 = "rezervacije"

        str_GridHeader_VRIJEME_KREIRANJA_1 = "Vrijeme"
        str_GridHeader_VRIJEME_KREIRANJA_2 = "kreiranja"
        str_GridHeader_KORISNIK_KARTICE_1 = "Korisnik"
        str_GridHeader_KORISNIK_KARTICE_2 = "kartice"
        str_GridHeader_BROJ_KARTICE_1 = "Broj"
        str_GridHeader_BROJ_KARTICE_2 = "kartice"

        ' KATEGORIJA_SIROVINE_1/_2 is still a two-piece header. The three-piece groups start right
        ' after it.
        str_GridHeader_KATEGORIJA_SIROVINE_1 = "Kategorija"
        str_GridHeader_KATEGORIJA_SIROVINE_2 = "sirovine"
        ' Three-piece headers start here, and each run of _1 to _3 makes one header. For example,
        ' ZATECENO_STANJE_NA_SKLADISTU reads "Zatečeno" + "stanje na" + "skladištu". Any piece a
        ' language's setter leaves out keeps its value from the language set before.
        str_GridHeader_ZATECENO_STANJE_NA_SKLADISTU_1 = "Zatečeno"
        str_GridHeader_ZATECENO_STANJE_NA_SKLADISTU_2 = "stanje na"
        str_GridHeader_ZATECENO_STANJE_NA_SKLADISTU_3 = "skladištu"
        str_GridHeader_STANJE_PREMA_BLAGAJNI_1 = "Stanje"
        str_GridHeader_STANJE_PREMA_BLAGAJNI_2 = "prema"
        str_GridHeader_STANJE_PREMA_BLAGAJNI_3 = "blagajni"
        str_GridHeader_PROSJECNA_NABAVNA_CIJENA_1 = "Prosječna"
        str_GridHeader_PROSJECNA_NABAVNA_CIJENA_2 = "nabavna"
        str_GridHeader_PROSJECNA_NABAVNA_CIJENA_3 = "cijena"
        ' RAZLIKA_U_STANJU_NA_SKLADISTU has only _1 and _2, unlike the three-piece groups around
        ' it, so it reads "Razlika" + "u stanju" and has no third variable to fill.
        str_GridHeader_RAZLIKA_U_STANJU_NA_SKLADISTU_1 = "Razlika"
        str_GridHeader_RAZLIKA_U_STANJU_NA_SKLADISTU_2 = "u stanju"
        str_GridHeader_KOLICINA_NA_SKLADISTU_1 = "Količina"
        str_GridHeader_KOLICINA_NA_SKLADISTU_2 = "na"
        str_GridHeader_KOLICINA_NA_SKLADISTU_3 = "skladištu"
        str_GridHeader_SREDNJA_NABAVNA_CIJENA_1 = "Srednja"
        str_GridHeader_SREDNJA_NABAVNA_CIJENA_2 = "nabavna"
        str_GridHeader_SREDNJA_NABAVNA_CIJENA_3 = "cijena"
        ' FINANCIJSKA_VRIJEDNOST_STANJA spells its first piece out in full, while
        ' ZATECENO_FIN_STANJE, FIN_STANJE_BLAGAJNA and RAZLIKA_FIN_STANJA below use the shortened
        ' "Financ."; each spelling is stored on its own.
        str_GridHeader_FINANCIJSKA_VRIJEDNOST_STANJA_1 = "Financijska"
        str_GridHeader_FINANCIJSKA_VRIJEDNOST_STANJA_2 = "vrijednost"
        str_GridHeader_FINANCIJSKA_VRIJEDNOST_STANJA_3 = "stanja"
        str_GridHeader_ZATECENO_FIN_STANJE_1 = "Zatečeno"
        str_GridHeader_ZATECENO_FIN_STANJE_2 = "Financ."
        str_GridHeader_ZATECENO_FIN_STANJE_3 = "stanje"
        str_GridHeader_FIN_STANJE_BLAGAJNA_1 = "Financ."
        str_GridHeader_FIN_STANJE_BLAGAJNA_2 = "stanje po"
        str_GridHeader_FIN_STANJE_BLAGAJNA_3 = "blagajni"
        str_GridHeader_RAZLIKA_FIN_STANJA_1 = "Razlika"
        str_GridHeader_RAZLIKA_FIN_STANJA_2 = "financ."
        str_GridHeader_RAZLIKA_FIN_STANJA_3 = "stanja"
        ' RAZLIKA_POV_NAK is the last three-piece group. It is stored apart from the
        ' single-variable POV_NAK header "Pov.Nak." set near the top, so the two do not change
        ' together.
        str_GridHeader_RAZLIKA_POV_NAK_1 = "Razlika"
        str_GridHeader_RAZLIKA_POV_NAK_2 = "povrat."
        str_GridHeader_RAZLIKA_POV_NAK_3 = "naknade"

    End Sub

End Module
