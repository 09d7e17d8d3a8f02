' Supplies the Croatian wording for printed point-of-sale output: report titles, table column
' headers, field labels and value words, each held in a module-level string variable. The single
' procedure only assigns literals, so whatever reads these variables sees this wording only after
' it has run. Running it again rewrites the same values. Titles that need two printed lines are
' split into _1 and _2 pairs. Column headers come without a trailing colon, field labels end in
' one, and a few headings are letter-spaced.
Partial Public Module mod_LANGUAGE

    ''' <summary>
    ''' Assigns literals only: it reads no input, checks nothing and has no branches, so each call
    ''' leaves every listed variable with the same text. No statement depends on another, so the
    ''' statements can be reordered freely. Any variable not assigned here keeps whatever value it
    ''' held before the call.
    ''' </summary>
    Public Sub SetLanguage_PRINT_POS()
        ' Captions from here on are upper-case report titles; names without a numeric suffix print
        ' on one line.
        str_PRINT_Caption_FINANCIJSKO_IZVJESCE_MAIN = "IZVJEŠTAJ PROMETA"
        str_PRINT_Caption_FINANCIJSKO_OSNOVNO = "OSNOVNO"
        str_PRINT_Caption_FINANC_KONOBAR = "PO KONOBARIMA"
        str_PRINT_Caption_FINANC_KASA = "PO KASAMA"

        ' A _1/_2 pair holds one title broken over two lines; the halves are separate variables,
        ' so a new translation must keep the split sensible in both halves.
        str_PRINT_Caption_FINANC_KATEGORIJE_1 = "PO KATEGORIJAMA"
        str_PRINT_Caption_FINANC_KATEGORIJE_2 = "ARTIKALA"

        ' Same text as FINANC_KASA above; the two are independent variables, so editing one leaves
        ' the other unchanged and the two titles can drift apart.
        str_PRINT_Caption_FINANC_KASE = "PO KASAMA"
        ' Literals such as this contain Croatian letters outside ASCII (Ć, Č, Š, Ž, Đ), so
        ' whatever writes them to a device has to encode them rather than assume one byte per
        ' plain letter.
        str_PRINT_Caption_FINANC_PLACANJE = "PO VRSTAMA PLAĆANJA"

        str_PRINT_Caption_FINANC_PO_GRUPAMA_ARTIKALA_1 = "PO GRUPAMA"
        str_PRINT_Caption_FINANC_PO_GRUPAMA_ARTIKALA_2 = "ARTIKALA"

        ' Worked split: joined with a space the two halves make 40 characters, while each half
        ' alone is 19 and 20, so the pair needs roughly half the line width of the full title.
        str_PRINT_Caption_FINANC_POREZ_NA_POTROSNJU_1 = "IZVJEŠTAJ POREZA NA"
        str_PRINT_Caption_FINANC_POREZ_NA_POTROSNJU_2 = "POTROŠNJU (PP-MI-PO)"

        str_PRINT_Caption_FINANC_NACINI_PLACANJA = "PO NAČINIMA PLAĆANJA"
        str_PRINT_Caption_FINANC_SMJENE = "PO SMJENAMA"
        str_PRINT_Caption_FINANC_KONOBAR_1 = "FIN.IZVJEŠTAJ"
        str_PRINT_Caption_FINANC_KONOBAR_2 = "ZA KONOBARA"

        ' The first variable holds the whole title on one line, and _1 and _2 hold the same words
        ' split in two, so either layout can be printed from the same text set.
        str_PRINT_Caption_MATERIJALO_IZVJESCE = "LISTA PRODAJE ARTIKALA"
        str_PRINT_Caption_MATERIJALO_IZVJESCE_1 = "LISTA PRODAJE"
        str_PRINT_Caption_MATERIJALO_IZVJESCE_2 = "ARTIKALA"

        str_PRINT_Caption_MAT_UTROSAK_SIROVINE_1 = "IZVJEŠTAJ POTROŠNJE"
        str_PRINT_Caption_MAT_UTROSAK_SIROVINE_2 = "SIROVINE"

        str_PRINT_Caption_MAT_POSEBNO_1 = "FILTRIRANA LISTA"
        str_PRINT_Caption_MAT_POSEBNO_2 = "PRODAJE ARTIKALA"

        str_PRINT_Caption_PRODAJA_ARTIKALA_PO_GRUPAMA_1 = "PRODAJA ARTIKALA"
        str_PRINT_Caption_PRODAJA_ARTIKALA_PO_GRUPAMA_2 = "PO GRUPAMA"

        str_PRINT_Caption_DNEVNI_PROMET_DANI_1 = "KNJIGA DNEVNIH"
        str_PRINT_Caption_DNEVNI_PROMET_DANI_2 = "PROMETA"

        ' Unlike the neighbouring captions this pair is written in mixed case; nothing here
        ' converts case, so it stays as written.
        str_PRINT_Caption_PROMET_PO_MJESECIMA_1 = "Promet po"
        str_PRINT_Caption_PROMET_PO_MJESECIMA_2 = "mjesecima"

        str_PRINT_Caption_PROFIT_1 = "IZVJEŠTAJ"
        str_PRINT_Caption_PROFIT_2 = "PROFITA"

        str_PRINT_Caption_PO_PLACANJIMA = "PO PLAĆANJIMA"
        str_PRINT_Caption_PO_POREZIMA = "PO POREZIMA"

        str_PRINT_Caption_PRODAJA_PO_SATIMA_1 = "STATISTIKA"
        str_PRINT_Caption_PRODAJA_PO_SATIMA_2 = "PRODAJE"

        str_PRINT_Caption_POVIJEST_AKTIVNOSTI_1 = "POVIJEST"
        str_PRINT_Caption_POVIJEST_AKTIVNOSTI_2 = "AKTIVNOSTI"

        str_PRINT_Caption_LISTA_RACUNA = "LISTA RAČUNA"

        ' Short qualifier words rather than full titles (specific, daily, unsigned, subsequently
        ' signed), which read as fragments to stand beside another caption.
        str_PRINT_Caption_POSEBNA = "SPECIFIČNA"
        str_PRINT_Caption_DNEVNA = "DNEVNA"

        str_PRINT_Caption_NEPOTPISANI = "NEPOTPISANI"
        str_PRINT_Caption_PARAGON = "PARAGON"
        str_PRINT_Caption_NAKNADNO_POTPISANI = "NAKNAD. POTPISANI"

        ' Qualifiers for filtered receipt lists; STORNIRANI is the word for cancelled receipts.
        str_PRINT_Caption_ZA_LISTA_TVRTKE = "RAČUNI-TVRTKE"
        str_PRINT_Caption_ZA_LISTA_KRED_KARTICE = "KARTICE"
        str_PRINT_Caption_ZA_LISTA_NACIN_PLACANJA = "ZA VRSTU PLAĆANJA"
        str_PRINT_Caption_ZA_LISTA_POJED_TVRTKE = "ODABRANA TVRTKA"
        str_PRINT_Caption_ZA_LISTA_STORNIRANI = "STORNIRANI"

        str_PRINT_Caption_TOP_LISTA_PROD_ARTIKALA_1 = "RANG LISTA"
        str_PRINT_Caption_TOP_LISTA_PROD_ARTIKALA_2 = "PRODAJE ARTIKALA"

        str_PRINT_Caption_NARUDZBA = "NARUDŽBA"

        str_PRINT_Caption_NARUDZBA_CANCEL_1 = "PONIŠTAVANJE"
        str_PRINT_Caption_NARUDZBA_CANCEL_2 = "NARUDŽBE"

        str_PRINT_Caption_POLOG_GOTOVINE = "POLOG GOTOVINE"
        str_PRINT_Caption_LISTA_ARTIKALA = "LISTA ARTIKALA"
        str_PRINT_Caption_LISTA_SIROVINA = "LISTA SIROVINA"
        str_PRINT_Caption_LISTA_KONOBARA = "LISTA KONOBARA"

        str_PRINT_Caption_LISTA_TVRTKI = "LISTA TVRTKI"
        str_PRINT_Caption_LISTA_DOBAVLJACA = "LISTA DOBAVLJAČA"
        str_PRINT_Caption_LISTA_PRIMKI = "LISTA PRIMKI"
        str_PRINT_Caption_LISTA_OTPISA = "LISTA OTPISA"
        str_PRINT_Caption_LISTA_IZDATNICA = "LISTA IZDATNICA"
        str_PRINT_Caption_LISTA_INVENTURA = "LISTA INVENTURA"

        str_PRINT_Caption_LISTA_KALKULACIJE_ARTIKALA_1 = "KALKULACIJE"
        str_PRINT_Caption_LISTA_KALKULACIJE_ARTIKALA_2 = "ARTIKALA"

        str_PRINT_Caption_KALKULACIJA_ARTIKLA_1 = "KALKULACIJA"
        str_PRINT_Caption_KALKULACIJA_ARTIKLA_2 = "ARTIKALA"

        str_PRINT_Caption_STANJE_SKLADISTA_1 = "STANJE"
        str_PRINT_Caption_STANJE_SKLADISTA_2 = "SKLADIŠTA"

        str_PRINT_Caption_NABAVA_UTROSAK_SIROVINA_1 = "NABAVA I UTROŠAK"
        str_PRINT_Caption_NABAVA_UTROSAK_SIROVINA_2 = "SIROVINA"

        str_PRINT_Caption_PRODAJA_ARTIKLA_PO_DANIMA_1 = "PRODAJA ARTIKLA"
        str_PRINT_Caption_PRODAJA_ARTIKLA_PO_DANIMA_2 = "PO DANIMA"

        str_PRINT_Caption_POVIJEST_POKRETANJA_1 = "POVIJEST POKRETANJA"
        str_PRINT_Caption_POVIJEST_POKRETANJA_2 = "PROGRAMA"

        str_PRINT_Caption_BLUE_POS_LICENCE = "BLUE POS LICENCA"
        str_PRINT_Caption_BLUE_POS_PRINT_TEST = "BLUE POS PRINT TEST"

        ' Letter-spaced captions put a space between every letter, so a word of n letters takes 2n
        ' - 1 characters: P R I M K A is 9 characters for a 5-letter word.
        str_PRINT_Caption_PRIMKA = "P R I M K A"

        str_PRINT_Caption_OTPIS = "O T P I S"

        str_PRINT_Caption_IZDATNICA = "IZDATNICA"

        str_PRINT_Caption_INVENTURA = "INVENTURA"

        str_PRINT_Caption_LISTA_NARUDZBI = "LISTA NARUDŽBI"

        str_PRINT_Caption_MAT_KARTICA_1 = "MATERIJALNA"
        str_PRINT_Caption_MAT_KARTICA_2 = "KARTICA"

        str_PRINT_Caption_INTERNI_AKT_1 = "INTERNI AKT"
        str_PRINT_Caption_INTERNI_AKT_2 = "FISKALIZACIJA"

        str_PRINT_Caption_NARUDZBA_PORUKA_1 = "PORUKA ZA"
        str_PRINT_Caption_NARUDZBA_PORUKA_2 = "NARUDŽBU"

        str_PRINT_Caption_POCETNE_VRIJEDNOSTI = "POČETNE VRIJEDNOSTI"
        str_PRINT_Caption_ZAVRSNE_VRIJEDNOSTI = "ZAVRŠNE VRIJEDNOSTI"

        str_PRINT_Caption_UKUPNE_VRIJEDNOSTI = "UKUPNE VRIJEDNOSTI"

        str_PRINT_Caption_PONUDA = "PONUDA"
        str_PRINT_Caption_NABAVNI_NALOG = "NABAVNI NALOG"

        str_PRINT_Caption_NORMATIV_ZA_ARTIKAL_1 = "NORMATIV ZA"
        str_PRINT_Caption_NORMATIV_ZA_ARTIKAL_2 = "ARTIKAL"

        str_PRINT_Caption_SA_POPUSTOM = "SA POPUSTOM"

        str_PRINT_Caption_KONZUMACIJA = "KONZUMACIJA"
        str_PRINT_Caption_LISTA_KONZUMACIJA = "LISTA KONZUMACIJA"

        ' The Cap_ prefix starts a group of section headings for data and settings printouts; from
        ' PRINTER on they are letter-spaced with wider gaps between words.
        str_PRINT_Cap_PODACI_O_ARTIKLU = "PODACI O ARTIKLU"
        str_PRINT_Cap_PODACI_O_TVRTCI = "PODACI O TVRTCI"
        str_PRINT_Cap_PODACI_O_OBJEKTU = "PODACI O OBJEKTU"
        str_PRINT_Cap_PODACI_O_REGISTRACIJI = "PODACI O REGISTRACIJI"
        str_PRINT_Cap_POSTAVKE_PROGRAMA = "POSTAVKE PROGRAMA"
        str_PRINT_Cap_DETALJI_PRETRAGE = "DETALJI PRETRAGE"
        ' Word gaps here are three or four spaces, wider than the single space between letters, so
        ' words stay apart. K O N T R O L N I   T E K S T is 17 + 3 + 9 = 29 characters.
        str_PRINT_Cap_PRINTER = "P R I N T E R"
        str_PRINT_Cap_BROJ_ZNAKOVA = "B R O J   Z N A K O V A"
        str_PRINT_Cap_KONTROLNI_TEXT = "K O N T R O L N I   T E K S T"
        str_PRINT_Cap_TEST_ISPISA = "T E S T    I S P I S A"
        ' Same 11-character text as str_PRINT_KOPIJA further down; the two are set separately.
        str_PRINT_Cap_KOPIJA = "K O P I J A"

        str_PRINT_Cap_POSLOVNI_PROSTOR = "POSLOVNI PROSTOR"
        str_PRINT_Cap_NAPLATNI_UREDAJI = "NAPLATNI UREĐAJI"
        str_PRINT_Cap_OPERATERI = "OPERATERI"

        ' Column header texts, written without the colon that the field labels further down carry.
        str_PRINT_GR_HEAD_NAZIV_ARTIKLA = "Naziv artikla"
        str_PRINT_GR_HEAD_NAZIV_SIFRA_ARTIKLA = "Šifra i naziv artikla"
        str_PRINT_GR_HEAD_NAZIV_SIROVINE = "Naziv sirovine"
        str_PRINT_GR_HEAD_NAZIV_SIROVINE_JMJ = "Naziv sirovine / JMJ"
        str_PRINT_GR_HEAD_CIJENA = "Cijena"
        str_PRINT_GR_HEAD_NAB_CIJENA = "Nab. cijena"
        str_PRINT_GR_HEAD_KOL = "Kol"
        str_PRINT_GR_HEAD_KOLICINA = "Količina"
        str_PRINT_GR_HEAD_OSNOVNA_CIJENA = "Osnovna cijena"
        str_PRINT_GR_HEAD_POPUST = "Popust"
        str_PRINT_GR_HEAD_JMJ = "JMJ"
        str_PRINT_GR_HEAD_NADNEVAK = "Nadnevak"
        str_PRINT_GR_HEAD_TIP = "Tip"
        str_PRINT_GR_HEAD_NABAVA = "Nabava"
        ' Abbreviated header of 13 characters. The next two variables lack the GR_HEAD_ prefix,
        ' although they hold the same header-style text without a colon.
        str_PRINT_GR_HEAD_ZAD_PROS_NAB_VPC = "Zad.Pr.nb.VPC"
        str_PRINT_UK_PO_PROS_NAB_VPC = "Uk.Pr.nab.VPC"
        str_PRINT_UTROSAK = "Utrošak"
        str_PRINT_GR_HEAD_STANJE = "Stanje"
        str_PRINT_GR_HEAD_BROJ = "Broj"
        str_PRINT_GR_HEAD_MJ_OTPREME = "ud.lok."
        ' START_TIME and VRIJEME below hold the same word. START_DATE further down uses Datum
        ' while NADNEVAK uses Nadnevak, so date columns can be titled differently depending on
        ' which variable a table reads.
        str_PRINT_GR_HEAD_START_TIME = "Vrijeme"
        str_PRINT_GR_HEAD_OPIS = "Opis"
        str_PRINT_GR_HEAD_ADRESA = "Adresa"
        str_PRINT_GR_HEAD_MJESTO = "Mjesto"
        str_PRINT_GR_HEAD_OIB = "OIB"
        str_PRINT_GR_HEAD_OSOBA = "Osoba"
        str_PRINT_GR_HEAD_OSNOVICA = "Osnovica"
        str_PRINT_GR_HEAD_PDV = "PDV"
        str_PRINT_GR_HEAD_PNP = "PNP"
        str_PRINT_GR_HEAD_UKUPNO = "Ukupno"
        str_PRINT_GR_HEAD_PERIOD = "Period"
        str_PRINT_GR_HEAD_POSTOTAK = "Postotak"
        str_PRINT_GR_HEAD_BR_RAC = "Br.rač."
        str_PRINT_GR_HEAD_IZNOS = "Iznos"
        str_PRINT_GR_HEAD_VRSTA_PLACANJA = "Plaćanje"
        str_PRINT_GR_HEAD_BROJ_RACUNA = "Broj računa"
        str_PRINT_GR_HEAD_VRIJEME = "Vrijeme"
        str_PRINT_GR_HEAD_KONOBAR = "Konobar"
        str_PRINT_GR_HEAD_ACTIVITY = "Aktivnost"
        str_PRINT_GR_HEAD_JIR = "JIR"
        str_PRINT_GR_HEAD_PARAGON_BROJ = "Paragon broj računa"
        str_PRINT_GR_HEAD_ULAZ = "Ulaz"
        str_PRINT_GR_HEAD_IZLAZ = "Izlaz"
        str_PRINT_GR_HEAD_NACIN_PLACANJA = "Vrsta plaćanja"
        str_PRINT_GR_HEAD_SIFRA = "Šifra"
        str_PRINT_GR_HEAD_NAZIV_KONOBARA = "Naziv konobara"
        str_PRINT_GR_HEAD_OZNAKA = "Oznaka"
        str_PRINT_GR_HEAD_MOBITEL = "Mobitel"
        str_PRINT_GR_HEAD_TELEFON = "Telefon"
        str_PRINT_GR_HEAD_FAX = "Fax"
        str_PRINT_GR_HEAD_KONTAKT_OSOBA = "Kontakt osoba"
        str_PRINT_GR_HEAD_NAZIV_DOBAVLJACA = "Naziv dobavljača"
        str_PRINT_GR_HEAD_NAZIV_TVRTKE = "Naziv tvrtke"
        str_PRINT_GR_HEAD_NAZIV_POREZA = "Naziv poreza"
        ' Same text as OIB above, and SIROVINA below repeats NAZIV_SIROVINE; each variable is
        ' still set independently.
        str_PRINT_GR_HEAD_NAZIV_OIB = "OIB"
        str_PRINT_GR_HEAD_KATEGORIJA = "Kategorija"

        str_PRINT_GR_HEAD_START_DATE = "Datum"
        str_PRINT_GR_HEAD_SIROVINA = "Naziv sirovine"
        str_PRINT_GR_HEAD_KOL_MIN = "Min.kol."
        str_PRINT_GR_HEAD_KOL_NA_SKLADISTU = "Kol.sklad."
        str_PRINT_GR_HEAD_NABAVLJENO = "Nabavljeno"
        str_PRINT_GR_HEAD_UTROSENO = "Utrošeno"
        str_PRINT_GR_HEAD_DOBAVLJAC = "Dobavljač"
        ' DAT_KNJIZENJA and KNJIZENJE receive identical header text.
        str_PRINT_GR_HEAD_DAT_KNJIZENJA = "Knjiženje"
        str_PRINT_GR_HEAD_KNJIZENJE = "Knjiženje"
        str_PRINT_GR_HEAD_STANJE_KASA = "Stanje po kasi"
        ' Cash-count headers: the balance by register, the balance actually found, and their
        ' difference. The UK_FIN_PO_BLAGAJNI and UK_FIN_ZATECENO labels further down give the
        ' matching totals.
        str_PRINT_GR_HEAD_STANJE_ZATECENO = "Zatečeno stanje"
        str_PRINT_GR_HEAD_STANJE_RAZLIKA = "Razlika"

        str_PRINT_GR_HEAD_POCETNO_STANJE = "Početno stanje"
        str_PRINT_GR_HEAD_ZAVRSNO_STANJE = "Završno stanje"

        ' Abbreviated headers for the business premises mark, the payment device mark, and the
        ' first and last receipt numbers; these fit narrow columns.
        str_PRINT_GR_HEAD_OZNAKA_PP = "Ozn.Pos.Pros."
        str_PRINT_GR_HEAD_OZNAKA_NAP_UREDAJA = "Ozn.nap.uređaja"
        str_PRINT_GR_HEAD_POCETNI_RACUN = "Poč.račun"
        str_PRINT_GR_HEAD_ZAVRSNI_RACUN = "Zav.račun"
        str_PRINT_GR_HEAD_BROJ_FULL_DNEVNI = "Uk/Dnev. broj"
        str_PRINT_GR_HEAD_POCETNO_VRIJEME = "Početno vrijeme"
        str_PRINT_GR_HEAD_ZAVRSNO_VRIJEME = "Završno vrijeme"
        str_PRINT_GR_HEAD_NABAVNA_VPC = "Nabavna VPC"
        str_PRINT_GR_HEAD_PRODAJNA_VPC = "Prodajna VPC"
        str_PRINT_GR_HEAD_MARZA = "Marža"
        str_PRINT_GR_HEAD_VPC_CIJENA = "VPC cijena"
        str_PRINT_GR_HEAD_PDV_GRUPA = "PDV grupa"
        str_PRINT_GR_HEAD_POREZ = "Porez"
        str_PRINT_GR_HEAD_MJESEC = "Mjesec"
        str_PRINT_GR_HEAD_KOL_ZA_NABAVU = "Kol.nabava"
        str_PRINT_GR_HEAD_KORISNIK = "Korisnik"


        ' Field labels from here on end with a colon, unlike the column headers above.
        str_PRINT_VRIJEME_ISPISA = "Vrijeme ispisa:"
        str_PRINT_NaDan = "Na dan:"
        str_PRINT_ZaDan = "Za dan:"
        str_PRINT_ZaPeriod = "Za period:"
        str_PRINT_POVRATNA_NAKNADA = "Povratna naknada:"
        str_PRINT_OSNOVICA = "Osnovica:"
        str_PRINT_UKUPAN_BROJ_RACUNA = "Uk. broj računa:"
        str_PRINT_POCETNI_RACUN = "Početni račun:"
        str_PRINT_ZAVRSNI_RACUN = "Završni račun:"
        str_PRINT_IZNOS = "Iznos:"
        str_PRINT_KOLICINA = "Količina:"
        ' Letter-spaced like the captions, with the same text as Cap_KOPIJA.
        str_PRINT_KOPIJA = "K O P I J A"
        str_PRINT_UK_KOLICINA = "Uk. količina:"
        str_PRINT_IZNOS_BEZ_POPUSTA = "Iznos bez popusta:"
        str_PRINT_IZNOS_POSTOTAK_POPUSTA = "Postotak popusta (%):"
        str_PRINT_TIP_POPUSTA = "Tip popusta:"
        str_PRINT_POLOG_GOTOVINE = "Polog gotovine:"
        str_PRINT_UK_POLOG_GOTOVINE = "Uk. polog gotovine:"

        ' The text speaks of the cash balance held in the register, although the variable name
        ' says total; go by this text when matching it to printed output.
        str_PRINT_UKUPNO_U_KASI = "Stanje gotovine u blagajni:"

        str_PRINT_UKUPNE_VRIJEDNOSTI = "Ukupne vrijednosti"

        str_PRINT_POREZ_NAZIV = "Porez"

        str_PRINT_UKUPNO = "Ukupno:"
        str_PRINT_TOTAL = "Total:"
        str_PRINT_POPUST = "Popust(%):"
        str_PRINT_VRIJEDNOST_POPUSTA = "Vrijednost popusta:"
        str_PRINT_PDV = "PDV:"
        str_PRINT_PNP = "PNP:"
        str_PRINT_NADNEVAK = "Nadnevak:"
        str_PRINT_VRIJEME = "Vrijeme:"
        str_PRINT_KNJIZENJE = "Knjiženje:"
        str_PRINT_NAPOMENA = "Napomena:"
        str_PRINT_FILTER = "Filter:"
        str_PRINT_ULAZ = "Ulaz:"
        str_PRINT_IZLAZ = "Izlaz:"
        str_PRINT_OSOBA = "Ime osobe:"
        str_PRINT_PRODAJNA_CIJENA = "Prodajna cijena:"
        str_PRINT_PPROIZVODNA_CIJENA = "Proizvodna cijena:"
        str_PRINT_RAZLIKA_U_CIJENI = "Razlika u cijeni:"
        str_PRINT_SIFRA_ARTIKLA = "Šifra artikla:"
        str_PRINT_NAZIV_ARTIKLA = "Naziv artikla:"
        str_PRINT_JMJ = "JMJ:"
        str_PRINT_KATEGORIJA = "Kategorija:"
        str_PRINT_KUPAC = "Kupac:"
        str_PRINT_MB = "MB:"
        str_PRINT_OIB = "OIB:"
        str_PRINT_RACUN_BROJ = "Račun broj:"
        str_PRINT_VLASNIK = "Vlasnik:"
        ' KONOBAR and KONOBAR_NAME hold operator wording, while KONOBARI below keeps the waiter
        ' wording. STOL_OZNAKA and STOL_NAZIV share the text Oznaka stola:.
        str_PRINT_KONOBAR = "Operater:"
        str_PRINT_KONOBAR_NAME = "Ime operatera:"
        str_PRINT_STOL_OZNAKA = "Oznaka stola:"
        str_PRINT_KONOBAR_OZNAKA = "Oznaka operatera:"
        str_PRINT_KONOBAR_OIB = "OIB operatera:"
        str_PRINT_MJESTO_IZDAVANJA = "Lokacija isporuke:"
        str_PRINT_SLIJED = "Slijed:"
        str_PRINT_RAZDOBLJE = "Razdoblje:"
        str_PRINT_NAZIV_SIROVINE = "Naziv sirovine:"
        str_PRINT_GRUPA_SIROVINA = "Grupa sirovina:"
        str_PRINT_NACIN_PLACANJA = "Plaćanje:"
        str_PRINT_ZA_SVA_PLACANJA_OSIM = "Za sva plaćanja osim:"
        str_PRINT_UK_FIN_RAZLIKA = "Fin.razlika:"
        str_PRINT_STOL = "Stol:"
        str_PRINT_STOL_NAZIV = "Oznaka stola:"
        str_PRINT_TVRTKA = "Tvrtka:"
        str_PRINT_NARUCITELJ = "Osoba:"
        str_PRINT_REDOSLIJED = "Redoslijed:"
        str_PRINT_SVEUKUPNO_OSTVARENO = "Sveukupno ostvareno:"
        str_PRINT_ODOBR_POPUST = "Odobreni popust gostima:"
        str_PRINT_KASA = "Kasa:"
        str_PRINT_ARTIKAL = "Artikal:"
        str_PRINT_SEARCH_TEXT = "Tekst pretrage:"

        ' Each label precedes an item count at the end of a printed list, with one label per list
        ' type.
        str_PRINT_BR_UNOSA_U_LISTI = "Broj stavki u listi:"
        str_PRINT_BR_TROSKOVA_U_LISTI = "Broj troškova u listi:"
        str_PRINT_BR_ARTIKALA_U_LISTI = "Broj artikala u listi:"
        str_PRINT_BR_SIROVINA_U_LISTI = "Broj sirovina u listi:"
        str_PRINT_BR_KONOBARA_U_LISTI = "Broj konobara u listi:"
        str_PRINT_BR_TVRTKI_U_LISTI = "Broj tvrtki u listi:"
        str_PRINT_BR_DOBAVLJACA_U_LISTI = "Broj dobavljaca u listi:"
        str_PRINT_BR_RACUNA_U_LISTI = "Broj računa u listi:"
        str_PRINT_BR_PRIMKI_U_LISTI = "Broj primki u listi:"
        str_PRINT_BR_INVENTURA_U_LISTI = "Broj inventura u listi:"
        str_PRINT_BR_OTPISA_U_LISTI = "Broj otpisa u listi:"
        str_PRINT_BR_IZDATNICA_U_LISTI = "Broj izdatnica u listi:"
        str_PRINT_BR_NARUDZBI_U_LISTI = "Broj narudžbi u listi:"
        str_PRINT_BR_KONZUMACIJA_U_LISTI = "Broj konzumacija u listi:"
        str_PRINT_TOT_IZNOS_TROSKOVI = "Ukupan iznos troškova:"

        str_PRINT_NAZIV_TVRTKE = "Naziv tvrtke:"
        str_PRINT_ADRESA = "Adresa:"
        str_PRINT_MJESTO = "Mjesto:"
        str_PRINT_ZIRO_RACUN = "Žiro račun:"
        str_PRINT_TEL = "Tel:"
        str_PRINT_FAX = "Fax:"
        str_PRINT_VRSTA_OBJEKTA = "Vrsta objekta:"
        str_PRINT_NAZIV_OBJEKTA = "Naziv objekta:"
        str_PRINT_SIFRA = "Sifra:"
        str_PRINT_CIJENA = "Cijena:"
        str_PRINT_DATUM_REGISTRACIJE = "Datum registracije:"
        str_PRINT_AKTIV_KLJUC = "Aktivacijski ključ:"
        str_PRINT_HWID = "HW ID:"
        str_PRINT_HWID_IZRACUNATI = "HW ID izrač."
        str_PRINT_TIP_REGISTRACIJE = "Tip registracije:"
        str_PRINT_VRIJEME_ISTEKA = "Vrijeme isteka:"
        str_PRINT_UPOZORENJE = "Upozorenje (dana):"
        str_PRINT_VALJANOST_REGISTRACIJE = "Valjanost reg:"
        str_PRINT_STOLOVI = "Stolovi:"
        str_PRINT_KONOBARI = "Konobari:"
        str_PRINT_NARUDZBA = "Narudžba:"
        str_PRINT_POMOCNA_LOZINKA = "Pomoćna lozinka:"
        ' Printer configuration labels, grouped after the letter-spaced PRINTER and test-print
        ' headings above.
        str_PRINT_NAZIV_PRINTERA = "Naziv printera:"
        str_PRINT_SUCELJE_PRINTERA = "Sučelje printera:"
        str_PRINT_BROJ_PORTA = "Broj porta:"
        str_PRINT_BRZINA_PORTA = "Brzina porta:"
        str_PRINT_KODNA_STRANICA = "Kodna stranica:"
        str_PRINT_KASNJENJE_ISPISA = "Kašnjenje ispisa:"
        str_PRINT_2_KOLONE = "2 kolone:"
        str_PRINT_3_KOLONE = "3 kolone:"
        str_PRINT_3_KOLONE_RACUN = "3 kolone račun:"
        str_PRINT_4_KOLONE = "4 kolone:"
        str_PRINT_TEXT = "Tekst:"
        str_PRINT_TEXT_BOLD_1 = "Tekst bold 1:"
        str_PRINT_TEXT_BOLD_2 = "Tekst bold 2:"
        str_PRINT_OTVARANJE_LADICE = "Otvaranje ladice:"
        str_PRINT_REZAC_PAPIRA = "Rezač papira:"

        ' Warehouse document labels: receipt, write-off and issue note numbers, followed by
        ' posting and due times.
        str_PRINT_BROJ_PRIMKE = "Broj primke:"
        str_PRINT_SIST_BROJ = "Sist. broj:"
        str_PRINT_BROJ_OTPISA = "Broj otpisa:"
        str_PRINT_BROJ_IZDATNICE = "Broj izdatnice:"
        str_PRINT_DOZVOLJENI_OTPIS = "Dozvoljeni otpis:"
        str_PRINT_VRIJEME_KNJIZENJA = "Vrijeme knjiženja:"
        str_PRINT_VRIJEME_DOSPIJECA = "Vrijeme dospijeća:"
        str_PRINT_DOBAVLJAC = "Dobavljač:"
        str_PRINT_UKUPNI_RABAT = "Ukupni rabat:"
        str_PRINT_MJESTO_OTPREME = "Ud. lokacija:"
        ' ZKI and JIR are the protective code and unique invoice identifier used in Croatian
        ' fiscalisation. JIR_NIJE_DOBAVLJIV below has no colon, so it reads as a value text rather
        ' than a label.
        str_PRINT_ZASTITNI_KOD = "ZKI:"
        str_PRINT_PARAGON_BROJ = "Paragon broj:"
        str_PRINT_JIR = "JIR:"
        str_PRINT_JIR_NIJE_DOBAVLJIV = "Nije dobavljiv"
        str_PRINT_IZNOSI_PO_PLACANJIMA = "IZNOSI PO PLAĆANJIMA"
        str_PRINT_OZNAKA = "Oznaka:"
        str_PRINT_RADNO_VRIJEME = "Radno vrijeme:"
        str_PRINT_OZNAKA_SLIJEDNOSTI = "Oznaka slijednosti:"
        str_PRINT_SYS_BROJ = "Ukupni br.:"
        str_PRINT_DNEVNI_BROJ = "Dnevni br.:"
        str_PRINT_POCETNO_VRIJEME = "Početno vrijeme:"
        str_PRINT_ZAVRSNO_VRIJEME = "Završno vrijeme:"

        str_PRINT_TIP_AKCIJE = "Tip akcije:"
        str_PRINT_SISTEMSKI_BROJ = "Sistemski broj:"

        str_PRINT_UK_NAB_VPC = "Uk.nab.VPC:"
        str_PRINT_PRODAJNA_VPC = "Prodajna VPC:"
        str_PRINT_MARZA = "Marža:"

        ' Opening and closing stock labels come in matching threes: quantity, average price and
        ' financial value.
        str_PRINT_POC_STANJE_SKLADISTA = "Poč.stanje skladišta:"
        str_PRINT_POC_SREDNJA_CIJENA_JMJ = "Poč.srednja cijena:"
        str_PRINT_POC_FIN_VRIJ_SKLADISTA = "Poč.fin.vrij. skladišta:"
        str_PRINT_ZAV_STANJE_SKLADISTA = "Zav.stanje skladišta:"
        str_PRINT_ZAV_SREDNJA_CIJENA = "Zav.srednja cijena:"
        str_PRINT_ZAV_FIN_VRIJ_SKLADISTA = "Zav.fin.vrij. skladišta:"
        str_PRINT_UK_NAB_KOL_JMJ = "Uk.nab.kol.JMJ:"
        str_PRINT_UK_NAB_FIN_VRIJ = "Uk.nab.fin.vrij.:"
        str_PRINT_UK_UTROS_KOL = "Uk.utros.kol.:"
        str_PRINT_UK_UTROS_FIN_NAB_VRIJ = "Uk.utros.fin.nab.vrij.:"
        str_PRINT_RAZLIKA_POV_NAK = "Razlika pov.nak.:"
        str_PRINT_UK_FIN_PO_BLAGAJNI = "Uk.fin.po blagajni:"
        str_PRINT_UK_FIN_ZATECENO = "Uk.fin.zatečeno:"
        str_PRINT_ZA_INTERVAL_BROJEVA = "Za interval brojeva:"
        str_PRINT_UK_FIN_NABAVA = "Uk.Fin. nabava:"
        str_PRINT_UK_FIN_UTROSAK = "Uk.Fin. utrošak:"

        str_PRINT_POTPIS = "Potpis:"
        str_PRINT_GOTOVINA = "Gotovina:"
        str_PRINT_KARTICE = "Kartice:"
        str_PRINT_REPREZENTACIJA = "Reprezentacija:"

        str_PRINT_TRANSAKCIJA = "Transakcija:"
        str_PRINT_NABAVA = "Nabava:"
        str_PRINT_PROFIT = "Profit:"
        str_PRINT_POSLOVNA_GODINA = "Poslovna godina:"
        str_PRINT_KATEGORIJA_SIROVINA = "Kategegorija sirovine:"
        str_PRINT_GRUPA = "Grupa:"
        str_PRINT_UKUPNO_BEZ_POPUSTA = "Ukupno bez popusta:"
        str_PRINT_ODOBRENI_POPUST = "Odobreni popust:"
        str_PRINT_DIMENZIJE_PAPIRA = "Dimenzije papira:"
        str_PRINT_CUSTOM = "Custom"
        str_PRINT_LIJEVA_MARGINA = "Lijeva margina:"
        str_PRINT_SIRINA_PAPIRA = "Širina papira:"
        str_PRINT_SVI_DOKUMENTI = "Svi dokumenti"

        ' Upper-case section headings inside reports, longer than the captions. The longest,
        ' OSTVARENI PROMET PO SVIM PLAĆANJIMA, is 35 characters.
        str_PRINT_PROMET_PO_KONOBARIMA = "PROMET PO KONOBARIMA"
        str_PRINT_PROMET_PO_GRUPAMA_ARTIKALA = "PROMET PO GRUPAMA ARTIKALA"
        str_PRINT_PROMET_PO_KASAMA = "PROMET PO KASAMA"
        str_PRINT_PROMET_PO_KATEGORIJAMA_ARTIKALA = "PROMET PO KATEGORIJAMA ARTIKALA"
        str_PRINT_PROMET_PO_KONOBARIMA_I_PLACANJIMA = "PROMET PO KONOBARIMA I PLAĆANJIMA"
        str_PRINT_PROMET_PO_SVIM_PLACANJIMA = "OSTVARENI PROMET PO SVIM PLAĆANJIMA"
        str_PRINT_STANJE_GOTOVINE_U_BLAGAJNI = "STANJE GOTOVINE U BLAGAJNI"
        str_PRINT_PROMET_PO_KATEGORIJAMA_PICA = "PROMET PO KATEGORIJAMA PIĆA"
        str_PRINT_PROMET_PO_SMJENAMA = "PROMET PO SMJENAMA"

        ' Plain words without colons for bank account, IBAN and due-date details, and for items
        ' with no group.
        str_PRINT_ZiroRacun = "Žiro račun"
        str_PRINT_IBAN = "IBAN"
        str_PRINT_DatumDospijeca = "Datum dospijeća"
        str_PRINT_BezGrupe = "Bez grupe"

        str_PRINT_VRSTE_PLACANJA = "VRSTE PLAĆANJA"

        str_PRINT_REKAPITULACIJA_POREZA = "REKAPITULACIJA POREZA"

        str_PRINT_LISTA_SIROVINA_ZA_ARTIKAL = "Lista sirovina za artikal"

        str_PRINT_PROMET_PO_VRSTAMA_PLACANJA = "PROMET PO VRSTAMA PLAĆANJA"
        str_PRINT_UKUPNO_PO_SYS_PLACANJIMA = "PO SISTEMSKIM PLAĆANJIMA"
        str_PRINT_UKUPNO_PO_PLACANJIMA = "UKUPNO PO PLAĆANJIMA"
        str_PRINT_UKUPNO_PO_OSNOVNIM_PLACANJIMA = "PO OSNOVNIM PLAĆANJIMA"
        str_PRINT_RACUN_NIJE_VALJAN = "RAČUN NIJE VALJAN"

        str_PRINT_PREZENTACIJSKI_MOD_RADA = "PREZENTACIJSKI MOD RADA"
        str_PRINT_UKLJUCENI_SVI_SKLADISNI_DOKUMENTI = "UKLJUČENI SVI SKLADIŠNI DOKUMENTI"
        str_PRINT_UKLJUCENI_IZLAZNI_RACUNI = "UKLJUČENI IZLAZNI RAČUNI"

        str_PRINT_UKUPNO_PO_POREZIMA = "UKUPNO PO POREZIMA"

        ' Four category names, each repeated inside an Ukupno (...) total label below. Renaming a
        ' category means editing both lines to keep them matching.
        str_PRINT_PICE = "Piće"
        str_PRINT_HRANA = "Hrana"
        str_PRINT_OSTALO = "Ostalo"
        str_PRINT_TRGOVINA = "Trgovina"

        str_PRINT_UKUPNO_PICE = "Ukupno (Piće):"
        str_PRINT_UKUPNO_HRANA = "Ukupno (Hrana):"
        str_PRINT_UKUPNO_OSTALO = "Ukupno (Ostalo):"
        str_PRINT_UKUPNO_TRGOVINA = "Ukupno (Trgovina):"

        str_PRINT_PROVIZIJA_SHORT = "Prov."

        ' Registration status texts, written as values without colons. They cover the
        ' unregistered, permanent and timed states, plus outcomes such as a wrong HWID, a wrong
        ' checksum or a processing error.
        str_PRINT_NEREGISTRIRANO = "Neregistrirano"
        str_PRINT_TRAJNO = "Trajno"
        str_PRINT_VREM_PERIOD = "Vrem. period"
        str_PRINT_VREM_PERIOD_ISTEKAO = "Istekao period"
        str_PRINT_TRAJNA_REG_OK = "Trajna reg. OK"
        str_PRINT_VREMENSKA_REG_OK = "Vrem. reg. OK"
        str_PRINT_ISTEK_PERIODA = "Istek perioda"
        str_PRINT_POGRESAN_HWID = "Pogrešan HWID"
        str_PRINT_POGRESAN_CHECKSUM = "Pogrešan checksum"
        str_PRINT_GRESKA_PRI_OBRADI = "Greška pri obradi"
        str_PRINT_NIJE_U_REDU = "Nije u redu"

        ' Period words for daily and yearly.
        str_PRINT_DNEVNI = "Dnevni"
        str_PRINT_GODISNJI = "Godišnji"

        ' Printer interface names. COM and LPT match the standard port names, DATOTEKA is the
        ' Croatian word for file, and DRIVER is left in English.
        str_PRINT_COM = "COM"
        str_PRINT_LPT = "LPT"
        str_PRINT_DATOTEKA = "DATOTEKA"
        str_PRINT_DRIVER = "DRIVER"

        ' Letter-spaced font sample headings: F O N T    N O R M A L is 7 + 4 + 11 = 22
        ' characters, and each bold heading is 7 + 2 + 7 + 2 + 1 = 19.
        str_PRINT_FONT_NORMAL = "F O N T    N O R M A L"
        str_PRINT_FONT_BOLD_1 = "F O N T  B O L D  1"
        str_PRINT_FONT_BOLD_2 = "F O N T  B O L D  2"

        ' Croatian yes and no words, in upper case.
        str_PRINT_DA = "DA"
        str_PRINT_NE = "NE"

        ' A fixed footer line, assigned like every other text here and rewritten on each call.
        str_PRINT_FOOTER_PLAVO = "BluePOS - www.pos-vendor.example"

    End Sub


End Module
