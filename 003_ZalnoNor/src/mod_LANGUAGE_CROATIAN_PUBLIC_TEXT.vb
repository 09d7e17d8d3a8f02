Partial Public Module mod_LANGUAGE

    ''' <summary>
    ''' Fills the module's shared text fields with Croatian wording. Every call overwrites each
    ''' field listed here with the same value, so calling it again changes nothing. The most recent
    ''' language setter to run decides what all later reads see. Any field this routine does not
    ''' assign keeps whatever value it already held.
    ''' </summary>
    Public Sub SetLanguage_CROATIAN_PUBLIC_TEXT()

        ' The full words and the single-letter forms are separate fields. Changing one pair leaves
        ' the other pair as it is.
        str_DA = "DA"
        str_NE = "NE"

        ' The letters here are the first letters of DA and NE, but nothing in this routine derives
        ' one from the other, so each value holds only its literal text.
        str_D = "D"
        str_N = "N"

        ' The text is not Croatian-specific, but assigning it here still makes this field one that
        ' the routine writes on each call.
        str_OK = "OK"

        ' Many strings in this routine contain Croatian letters such as Š, č, ž and ć. The file
        ' must stay in an encoding that keeps these letters, or the compiled strings will show the
        ' wrong characters.
        str_GRESKA = "GREŠKA"

        ' BAK and GZIP are capital words with no colon, in the style of the interface words
        ' further down rather than the str_PT_ labels.
        str_BAK = "BAK"
        str_GZIP = "GZIP"

        ' Fields with the str_PT_ prefix carry their punctuation inside the value. Adding or
        ' removing a colon here changes it everywhere the field is read.
        str_PT_JMJ = "JMJ:"
        str_PT_SIFRA = "Šifra:"
        str_PT_DOBAVLJAC = "Dobavljač:"
        str_PT_MJESTO = "Mjesto:"
        str_PT_ADRESA = "Adresa:"

        ' MB and OIB are kept as abbreviations in the value, with only the colon added.
        str_PT_MB = "MB:"
        str_PT_OIB = "OIB:"

        str_PT_TEL = "Tel:"
        str_PT_FAX = "Fax:"
        str_PT_OSNOVICA = "Osnovica:"
        ' PNP and PDV appear here as bare labels and again inside longer labels such as the group
        ' names and totals further down. Each of those is its own literal, so the abbreviation is
        ' repeated in each one rather than shared.
        str_PT_PNP = "PNP:"
        str_PT_PDV = "PDV:"
        ' This labelled form ends with a colon. The plain str_FILTER near the end of the routine
        ' holds the same word without it.
        str_PT_FILTER = "Filter:"
        str_PT_ZA_DAN = "Za dan:"
        str_PT_ZA_PERIOD = "Za period:"

        str_PT_KONOBAR = "Konobar:"
        str_PT_VRSTA_PLACANJA = "Vrsta plaćanja:"
        str_PT_TVRTKA = "Tvrtka:"
        str_PT_OSOBA = "Osoba:"

        str_PT_STOL = "Stol:"
        str_PT_KASA = "Kasa:"
        str_PT_ARTIKAL = "Artikal:"
        str_PT_ZIRO_RACUN = "Žiro račun:"

        str_PT_IZNOS = "Iznos:"

        str_PT_STATUS = "Status:"
        str_PT_GRUPA = "Grupa:"
        str_PT_NAZIV = "Naziv:"
        str_PT_NAPOMENA = "Napomena:"
        str_PT_OPIS = "Opis:"
        str_PT_VRIJEME = "Vrijeme:"
        ' Nadnevak: and the later Datum: both name a date, but they are distinct fields with
        ' distinct words, so renaming one leaves the other unchanged.
        str_PT_NADNEVAK = "Nadnevak:"
        str_PT_DAN = "Dan:"
        str_PT_KATEGORIJA = "Kategorija:"
        ' Plaćanje: is separate from the numbered Plaćanje 1: to 3: fields and from Vrsta
        ' plaćanja: above.
        str_PT_PLACANJE = "Plaćanje:"

        str_PT_DRZAVA = "Država:"
        str_PT_POREZNI_BROJ = "Porezni broj:"
        str_PT_IME_I_PREZIME = "Ime i prezime:"
        str_PT_NAZIV_SIROVINE = "Naziv sirovine:"
        str_PT_NAZIV_TVRTKE = "Naziv tvrtke:"
        str_PT_NAZIV_ARTIKLA = "Naziv artikla:"

        str_PT_NAZIV_TERASE = "Naziv Terase:"

        str_PT_NAZIV_VEZE = "Naziv veze:"
        str_PT_OPIS_VEZE = "Opis veze:"
        str_PT_PDV_GRUPA = "PDV grupa:"
        str_PT_BROJ_STOLA = "Broj stola:"
        str_PT_OPIS_STOLA = "Opis stola:"
        str_PT_PNP_GRUPA = "PNP grupa:"
        ' This abbreviated form and the longer delivery-location labels further down are separate
        ' fields. Editing one of them does not change the others.
        str_PT_LOK_ISPOR = "Lok.ispor.:"
        str_PT_VRSTA_PICA = "Vrsta pića:"
        ' The value is the plural Vrsta artikala while the field name ends in ARTIKLA. Readers of
        ' the field get this plural text.
        str_PT_VRSTA_ARTIKLA = "Vrsta artikala:"
        str_PT_SLIKA_ARTIKLA = "Slika artikla:"
        str_PT_BAR_CODE = "Bar code:"
        str_PT_ARTIKAL_AKTIVAN = "Artikal aktivan:"
        str_PT_OPIS_ARTIKLA = "Opis artikla:"
        str_PT_IKONA_ARTIKLA = "Ikona artikla:"
        str_PT_INDEX_BOJE = "Index boje:"
        str_PT_INDEX_VELICINE = "Index veličine:"
        ' Grupa artikala: and Grupa sirovina: use plural forms. The singular Grupa sirovine: is a
        ' different field set later.
        str_PT_GRUPA_ARTIKALA = "Grupa artikala:"
        str_PT_GRUPA_SIROVINA = "Grupa sirovina:"
        str_PT_DATUM = "Datum:"
        str_PT_BROJ_RACUNA = "Broj računa:"
        str_PT_DNEVNI_BROJ = "Dnevni broj:"
        str_PT_PERIOD = "Period:"
        str_PT_PRETRAGA = "Pretraga:"
        ' This label and Ukupno bez popusta: further down are separate fields with different first
        ' words, though both describe an amount before discount.
        str_PT_IZNOS_BEZ_POPUSTA = "Iznos bez popusta:"
        str_PT_PROSJECNA_NABAVNA_CIJENA = "Prosječna nabavna cijena:"

        str_PT_ADRESA_BAZE_PODATAKA = "Adresa baze podataka:"
        str_PT_NAZIV_BAZE_PODATAKA = "Naziv baze podataka:"
        str_PT_KORISNICKO_IME = "Korisničko ime:"
        str_PT_LOZINKA = "Lozinka:"

        ' The single-word discount label is independent of the price-level, percentage and
        ' discount-type labels set elsewhere in this routine.
        str_PT_POPUST = "Popust:"

        str_PT_INDEKS_PRIKAZA = "Indeks prikaza:"
        str_PT_POSLOVNA_GODINA = "Poslovna godina:"

        str_PT_PRODAJNA_CIJENA = "Prodajna cijena:"
        ' The unnumbered discount price label stands apart from Popustna cijena 2: and 3: set
        ' later. No field here carries the number 1.
        str_PT_POPUSTNA_CIJENA = "Popustna cijena:"

        ' Lok. isporuke: has a space after the period, while the earlier Lok.ispor.: has none.
        ' Both spellings are stored exactly as given.
        str_PT_LOK_ISPORUKE = "Lok. isporuke:"
        str_PT_LOKACIJA_ISPORUKE = "Lokacija isporuke:"
        str_PT_UDALJENA_LOKACIJA = "Udaljena lokacija:"

        ' This label and Prosječna nabavna cijena: above are separate fields. The longer one
        ' spells out its whole wording and does not reuse the shorter field.
        str_PT_PROSJECNA_NABAVNA_CIJENA_PO_KOLICINI = "Prosječna nabavna cijena po količini:"

        str_PT_SISTEMSKI_BROJ = "Sistemski broj:"
        str_PT_KNJIZENJE_INVENTURE = "Knjiženje inventure:"
        str_PT_NADNEVAK_IZDATNICE = "Nadnevak izdatnice:"
        str_PT_OPIS_IZDATNICE = "Opis izdatnice:"
        str_PT_BROJ_IZDATNICE = "Broj izdatnice:"
        ' These three str_PT_ values end without a colon, unlike the labels just above and below
        ' them, so readers of these fields receive no trailing colon.
        str_PT_BROJ_KONZUMACIJE = "Broj konzumacije"
        str_PT_LISTA_KONZUMACIJA = "Lista konzumacija"
        str_PT_UKUPNI_RACUN = "Ukupni račun"
        str_PT_ZADNJA_NABAVNA_CIJENA = "Zadnja nabavna cijena:"
        str_PT_OSNOVICA_BEZ_PDV = "Osnovica (bez PDV-a):"
        ' The parentheses are part of the value. PDV-a and PDV-om carry different grammatical
        ' endings, so each label spells its own tax word.
        str_PT_UKUPNO_SA_PDV = "Ukupno (sa PDV-om):"
        str_PT_DATUM_KNJIZENJA = "Datum knjiženja:"
        str_PT_DATUM_DOSPIJECA = "Datum dospijeća:"
        str_PT_BROJ_PRIMKE = "Broj primke:"
        str_PT_DATUM_PRIMKE = "Datum primke:"
        str_PT_ULICA = "Ulica:"
        str_PT_KUCNI_BROJ = "Kućni broj:"
        str_PT_DODATAK_KUCNOM_BROJU = "Dodatak kućnom broju:"
        str_PT_BROJ_POSTE = "Broj pošte:"
        str_PT_NASELJE = "Naselje:"
        str_PT_OPCINA = "Općina:"
        str_PT_OZNAKA_POSLOVNOG_PROSTORA = "Oznaka poslovnog prostora:"
        str_PT_RADNO_VRIJEME = "Radno vrijeme:"
        str_PT_DATUM_POCETKA_PRIMJENE = "Datum početka primjene:"
        ' These two lack both the str_PT_ prefix and a colon, matching the caption style of the
        ' other unprefixed fields.
        str_OTVORENE_KONZUMACIJE = "Otvorene konzumacije"
        str_ZATVORENE_KONZUMACIJE = "Zatvorene konzumacije"
        str_PT_BROJ_OTPISA = "Broj otpisa:"
        str_PT_OPIS_OTPISA = "Opis otpisa:"
        str_PT_DOZVOLJENI_OTPIS = "Dozvoljeni otpis:"
        ' The percent sign belongs to the label text itself. The field without the sign is a
        ' separate value.
        str_PT_DOZVOLJENI_OTPIS_PERCENT = "Dozvoljeni otpis (%):"
        str_PT_VRIJEME_REZERVACIJE = "Vrijeme rezervacije:"
        str_PT_UUID = "UUID:"
        str_PT_OZNAKA_STOLA = "Oznaka stola:"
        str_PT_UKUPAN_BROJ_RACUNA = "Ukupan broj računa:"
        str_PT_POCETNI_RACUN = "Početni račun:"
        str_PT_ZAVRSNI_RACUN = "Završni račun:"
        str_PT_DNEVNI_POLOG = "Dnevni polog:"
        ' Stanje gotovine u blagajni: and Gotovina u blagajni: are two fields for cash in the
        ' till. They differ in wording and are set independently.
        str_PT_STANJE_GOTOVINE = "Stanje gotovine u blagajni:"
        str_PT_GOTOVINA_U_BLAGAJNI = "Gotovina u blagajni:"
        str_PT_TIP_AKCIJE = "Tip akcije:"
        ' The numbered phone labels use Tel. with a period and a space, while str_PT_TEL above has
        ' no period. Telefon: two lines down is the unabbreviated form.
        str_PT_TEL_1 = "Tel. 1:"
        str_PT_TEL_2 = "Tel. 2:"
        str_PT_TELEFON = "Telefon:"
        str_PT_ADRESA_BROJ = "Adresa broj:"
        str_PT_CIJENA = "Cijena:"
        str_PT_POP_CIJENA = "Pop. cijena:"
        str_PT_PROD_CIJENA = "Prod. cijena:"
        str_PT_NAZIV_PNP_GRUPE = "Naziv PNP grupe:"
        str_PT_NAZIV_PDV_GRUPE = "Naziv PDV grupe:"
        str_PT_NAZIV_GRUPE = "Naziv grupe:"
        str_PT_NAZIV_PLACANJA = "Naziv plaćanja:"
        str_PT_GRUPA_SIROVINE = "Grupa sirovine:"
        str_PT_VREMENSKI_INTERVAL = "Vremenski interval:"
        str_PT_OZNAKA = "Oznaka:"
        str_PT_SUCELJE = "Sučelje:"
        str_PT_BROJ_PORTA = "Broj porta:"
        str_PT_TIP_PISACA = "Tip pisača:"
        str_PT_BRZINA_PORTA = "Brzina porta:"
        ' The unit ms is written into the label text, as the percent sign is in Rabat (%): further
        ' down. Changing the unit means editing the text.
        str_PT_KASNJENJE_MS = "Kašnjenje (ms):"
        str_PT_KODNA_STRANICA = "Kodna stranica:"
        str_PT_KOREKCIJA_SLOVA = "Korekcija slova:"
        str_PT_BROJ_ZAVRSNIH_PRAZNIH_REDOVA = "Broj završnih praznih redova:"
        str_PT_FONT_NORMAL = "Font normal:"
        str_PT_FONT_BOLD_1 = "Font bold 1:"
        str_PT_FONT_BOLD_2 = "Font bold 2:"
        str_PT_VELICINA_FONTA = "Veličina fonta:"
        str_PT_NAZIV_PISACA = "Naziv pisača:"
        ' Interface and option words are plain capitals with no colon, unlike the str_PT_ labels
        ' around them.
        str_COM = "COM"
        str_LPT = "LPT"
        str_DATOTEKA = "DATOTEKA"
        str_DRIVER = "DRIVER"
        str_PT_KONTAKT_MOBITEL = "Kontakt mobitel:"
        str_PT_KONTAKT_OSOBA = "Kontakt osoba:"
        ' Uk. rabat: is the abbreviated counterpart of Ukupni rabat: set a few lines later. The
        ' two are independent literals.
        str_PT_UK_RABAT = "Uk. rabat:"
        str_PT_DATUM_REZERVACIJE = "Datum rezervacije:"
        str_PT_NAZIV_OSOBE = "Naziv osobe:"
        ' Kontakt mobitel:, Kontakt mob: and the later Kontakt osoba mob: are three wordings of a
        ' contact mobile label, each in its own field.
        str_PT_KONTAKT_MOB = "Kontakt mob:"
        ' The long and short wordings for the administrator OIB are separate fields. Both must be
        ' edited to keep them in step.
        str_PT_OIB_OBVEZNIKA_FISKALIZACIJE = "OIB obveznika fiskalizacije:"
        str_PT_OIB_BLUEPOS_ADMINISTRATORA = "OIB BluePOS administratora:"
        str_PT_OIB_BLUEPOS_ADMIN = "OIB Blue POS Admin:"
        str_PT_UKUPNI_RABAT = "Ukupni rabat:"
        str_PT_OIB_KORISNIKA_PROGRAMA = "OIB korisnika programa:"
        str_PT_NAZIV_KONOBARA = "Naziv konobara:"
        str_PT_OSTVARENI_PROMET = "Ostvareni promet:"
        str_PT_VRIJEME_KREIRANJA = "Vrijeme kreiranja:"
        str_PT_OSOBA_VEZANA_ZA_REZERVACIJU_STOLA = "Osoba vezana za rezervaciju stola:"
        str_PT_KONTAKT_MOBITEL_OSOBE_ZA_REZERVACIJU = "Kontakt mobitel osobe za rezervaciju:"
        str_PT_DATUM_RACUNA = "Datum računa:"
        str_PT_VRIJEME_ZAHTJEVA = "Vrijeme zahtjeva:"
        str_PT_OZNAKA_ZATVARANJA = "Oznaka zatvaranja:"
        str_PT_TIP_POSLOVNOG_PROSTORA = "Tip poslovnog prostora:"
        str_PT_ZATECENA_KOLICINA = "Zatečena količina:"
        str_PT_NADNEVAK_INVENTURE = "Nadnevak inventure:"
        str_PT_POCETNO_VRIJEME = "Početno vrijeme:"
        str_PT_ZAVRSNO_VRIJEME = "Završno vrijeme:"
        str_PT_OSNOVNA_CIJENA_SIROVINE_ZA_OTPIS = "Osnovna cijena sirovine za otpis:"
        str_PT_OTPISANA_KOLICINA_SIROVINE_U_JMJ = "Otpisana količina sirovine u JMJ:"
        str_PT_KOLICINA_SIROVINE_U_JMJ = "Količina sirovine u JMJ:"
        str_PT_OSNOVNA_CIJENA_SIROVINE_ZA_IZDATNICU = "Osnovna cijena sirovine za izdatnicu:"
        str_PT_STAVKE = "Stavke:"
        ' The success value ends without a colon, while the failure value on the next line ends
        ' with one. The two values therefore differ in more than the NE prefix.
        str_PT_USPJESNO = "USPJEŠNO"
        str_PT_NEUSPJESNO = "NEUSPJEŠNO:"
        str_PT_TRENUTNE_POSTAVKE = "Trenutne postavke:"
        ' Trenutna posl. god.:, Nova poslovna godina: and Nova godina: are separate year labels.
        ' The first shortens poslovna godina with periods inside the value.
        str_PT_TRENUTNA_POSL_GOD = "Trenutna posl. god.:"
        str_PT_NOVA_POSLOVNA_GODINA = "Nova poslovna godina:"
        str_PT_NOVA_GODINA = "Nova godina:"
        str_PT_NAK_DOS = "Nak.dost:"
        str_PT_UKUPNA_FINANCIJSKA_RAZLIKA = "Ukupna financijska razlika:"
        str_PT_POSTOTAK_POPUSTA = "Postotak popusta:"
        str_PT_PRIKAZ_STOLA = "Prikaz stola:"
        str_PT_GRUPA_AKTIVNA = "Grupa aktivna:"
        str_PT_REDOSLIJED = "Redoslijed:"
        ' The long Touch Screen grupa: and the short TS. grupa: further down are separate fields,
        ' and the plural Touch Screen grupe: is a third.
        str_PT_TOUCH_SCREEN_GRUPA = "Touch Screen grupa:"
        str_PT_CIJENA_S_POPUSTOM = "Cijena s popustom:"
        str_PT_POCETNI_DAN = "Početni dan:"
        str_PT_ZAVRSNI_DAN = "Završni dan:"
        str_PT_POSTOTAK_POREZA = "Postotak poreza:"
        str_PT_BOJA_BOTUNA = "Boja botuna:"
        str_PT_VELICINA_BOTUNA = "Veličina botuna:"
        str_PT_TOUCH_SCREEN_GRUPE = "Touch Screen grupe:"
        str_PT_NAZIV_SLIJEDA = "Naziv slijeda:"
        str_PT_OZNAKA_SLIJEDA = "Oznaka slijeda:"
        str_PT_KONTAKT_OSOBA_MOB = "Kontakt osoba mob:"
        str_PT_ODGODA_PLAC = "Odgoda plać.:"
        str_PT_INTERVAL_IZVJESTAJA = "Interval izvještaja:"
        str_PT_UKUPAN_BROJ_IZVJESTAJA = "Ukupan broj izvještaja:"
        str_PT_BROJ_ISPISANIH_IZVJESTAJA = "Broj ispisanih izvještaja:"
        str_PT_TS_GRUPA = "TS. grupa:"
        str_PT_TERASA_AKTIVNA = "Terasa aktivna:"
        str_PT_KREIRANJE_SIROVINE_I_NORMATIVA = "Kreiranje sirovine i normativa:"
        str_PT_LOZINKA_ZA_RAD = "Lozinka za rad:"
        str_PT_TELEFON_U_TVRTCI = "Telefon u tvrtci:"
        str_PT_PRIVATNI_TELEFON = "Privatni telefon:"
        str_PT_DJELATNO_MJESTO = "Djelatno mjesto:"
        str_PT_MIN_KOLICINA_NA_SKLADISTU = "Min. količina na skladištu:"
        str_PT_SISTEMSKA_KATEGORIJA_PLACANJA = "Sistemska kategorija plaćanja:"
        str_PT_BROJ_OSOBA_TVRTKE = "Broj osoba tvrtke:"
        ' The digit in each payment label is typed into the text and matches the digit in its
        ' field name. No loop or format string builds these values.
        str_PT_PLACANJE_1 = "Plaćanje 1:"
        str_PT_PLACANJE_2 = "Plaćanje 2:"
        str_PT_PLACANJE_3 = "Plaćanje 3:"
        str_PT_VRIJEME_SLANJA = "Vrijeme slanja:"
        str_PT_VRIJEME_OBRADE = "Vrijeme obrade:"
        str_PT_OZN_POSL_PROSTORA = "Ozn. posl. prostora:"
        str_PT_OZN_NAP_UREDAJA = "Ozn. nap. uredaja:"
        str_PT_BR_PARAGON_RACUNA = "Br. paragon računa:"
        str_PT_RACUN_POVEZNICA = "Račun poveznica:"
        str_PT_ZASTITNI_KOD = "Zaštitni kod:"
        str_PT_JIR = "JIR:"
        str_PT_STORNO = "Storno:"
        str_PT_KONTAKT_TELEFON = "Kontakt telefon:"
        str_PT_POCETAK_RADA = "Početak rada:"
        str_PT_ZAVRSETAK_RADA = "Završetak rada:"
        str_PT_ZABILJESKA = "Zabilješka:"
        str_PT_BROJ_KARTICE = "Broj kartice:"
        str_PT_PP_MI_PO = "PP-MI-PO:"
        str_PT_UKUPNA_PRODANA_KOLICINA = "Ukupna prodana količina:"
        str_PT_POREZ_NA_POTROSNJU_PNP = "Porez na potrošnju (PNP):"
        str_PT_POREZ_NA_DOD_VRIJEDNOST_PDV = "Porez na dod. vrijednost (PDV):"
        str_PT_UKUPNA_FINANCIJSKA_VRIJEDNOST = "Ukupna financijska vrijednost:"
        ' The text assigned here reads "without tax". What appears on screen is this value, not
        ' the field name.
        str_PT_OSNOVICA_BEZ_POPUSTA = "Osnovica (bez poreza):"
        str_PT_UKUPNO = "Ukupno:"
        ' Total: is an English word in the Croatian set, next to Ukupno: on the previous line.
        ' Both are assigned, and each stays independent of the other.
        str_PT_TOTAL = "Total:"
        str_PT_PREUZETO = "Preuzeto:"

        str_PT_OSN_CIJENA = "Osn. cijena:"
        str_PT_KOLICINA = "Količina:"
        ' The percent sign is inside this label as well, while the amount label Iznos rabata: on
        ' the next line has none.
        str_PT_RABAT = "Rabat (%):"
        str_PT_IZNOS_RABATA = "Iznos rabata:"
        str_PT_JED_CIJENA_NETTO = "Jed. cijena netto:"
        str_PT_JED_PDV = "Jed. PDV:"
        str_PT_JED_CIJENA_BRUTO = "Jed. cijena bruto:"

        str_PT_IDENTIFIKATOR_PORUKE = "Identifikator poruke:"
        str_PT_VRIJEME_PRIJAVE = "Vrijeme prijave:"

        str_PT_OSTALI_TIPOVI = "Ostali tipovi:"
        str_PT_UKUPAN_DNEVNI_POLOG = "Ukupan dnevni polog:"

        str_PT_NADNEVAK_OTPISA = "Nadnevak otpisa:"

        str_PT_NAZIV_DOBAVLJACA = "Naziv dobavljača:"
        str_PT_IZNOS_OSNOVICE = "Iznos osnovice:"
        str_PT_IZNOS_PDV = "Iznos PDV-a:"
        str_PT_UKUPNI_IZNOS = "Ukupni iznos:"
        str_PT_LOKACIJA_KOPIJE = "Lokacija kopije:"
        str_PT_ODREDISNA_DATOTEKA = "Odredišna datoteka:"
        str_PT_DATUM_INVENTURE = "Datum inventure:"
        ' Zatečena količina:, Upisana zatečena količina: and Izmjenjena zatečena količina: are
        ' three fields for the found quantity, each holding its full wording.
        str_PT_UPISANA_ZATECENA_KOLICINA = "Upisana zatečena količina:"

        str_PT_IZMJENJENA_ZATECENA_KOLICINA = "Izmjenjena zatečena količina:"
        ' The start and end date captions here end without a colon, unlike Početni dan: and
        ' Završni dan: set earlier.
        str_PT_POCETNI_DATUM = "Početni datum"
        str_PT_ZAVRSNI_DATUM = "Završni datum"
        str_PT_POVRATNA_NAKNADA_PO_JMJ = "Povratna naknada (po JMJ):"
        str_PT_POVRATNA_NAKNADA = "Povratna naknada:"

        ' The unit refund fee, total refund fee and the two shorter refund labels are four
        ' independent fields. They are also separate from the full wordings set just above. A
        ' change of wording has to be repeated in each field that should match.
        str_PT_UK_JED_POV_NAK = "Jed.pov.nak.:"
        str_PT_UK_POV_NAK = "Uk.pov.nak.:"
        str_PT_POV_NAKNADA = "Pov.naknada:"
        str_PT_POV_NAK = "Pov.nak.:"
        str_PT_UKUPNA_NABAVNA_VPC = "Ukupna nabavna VPC:"
        str_PT_PRODAJNA_VPC = "Prodajna VPC:"
        str_PT_VRIJEDNOST_MARZE = "Vrijednost marže:"

        str_PT_ZA_SVA_PLACANJA_OSIM = "Za sve vrste plaćanja osim:"

        str_PT_KOLICINA_PREMA_BLAGAJNI = "Količina prema blagajni:"
        str_PT_RAZLIKA_U_KOLICINI = "Razlika u količini:"
        str_PT_FIN_STANJE_PO_BLAGAJNI = "Fin. stanje po blagajni:"
        str_PT_FIN_ZATECENO_STANJE = "Fin. zatečeno stanje:"
        str_PT_RAZLIKA_FIN_STANJA = "Razlika fin. stanja:"
        str_PT_UKUPNO_FIN_PO_BLAGAJNI = "Ukupno fin. po blagajni:"
        str_PT_UKUPNO_FIN_ZATECENO = "Ukupno fin. zatečeno:"
        str_PT_RAZLIKA_POV_NAK = "Razlika pov.nak.:"

        str_PT_KONOBAR_AKTIVAN = "Konobar aktivan:"
        str_PT_SIROVINA_AKTIVNA = "Sirovina aktivna:"
        str_PT_SIFRA_SIROVINE = "Šifra sirovine:"

        ' These range captions carry no colon, unlike most nearby labels.
        str_ZA_BROJEVE_RACUNA = "Za brojeve računa"
        str_BROJEVI = "Brojevi"

        str_ZA_VRIJEME = "Za vrijeme"

        str_PT_TIP_OBJEKTA = "Tip objekta:"
        str_PT_NAZIV_OBJEKTA = "Naziv objekta:"
        str_PT_VLASNIK = "Vlasnik:"
        str_PT_IBAN = "IBAN:"
        str_PT_STOLOVI = "Stolovi:"
        str_PT_KONOBARI = "Konobari:"
        str_PT_NARUDZBA = "Narudžba:"
        str_PT_ADMIN_OIB = "Admin OIB:"
        str_PT_SKLADISTE = "Skladište:"

        str_PT_ANDROID_SERVER = "Android server:"

        ' The program version caption has neither the str_PT_ prefix nor a colon, while the
        ' registration and hardware labels after it have both.
        str_INACICA_PROGRAMA = "Inačica programa"
        str_PT_DATUM_REGISTRACIJE = "Datum registracije:"
        str_PT_GLAVNI_HW_BROJ = "Glavni HW broj:"
        str_PT_IZRAC_HW_BROJ = "Izrač. HW broj:"
        str_PT_KATEGORIJA_SIROVINA = "Kategorija sirovina:"
        str_PT_DOSTUPNOST_DATOTEKA = "Dostupnost dateoteka:"
        str_PT_KREIRANJE_IZVJESTAJA = "Kreiranje izvještaja:"
        str_PT_DATOTEKA = "Datoteka:"
        str_PT_BROJ_IZVJESTAJA = "Broj izvještaja:"

        str_PT_SLANJE_EMAIL_PORUKE = "Slanje Email poruke:"
        str_PT_EMAIL_POSILJATELJ = "Email pošiljatelj:"
        str_PT_EMAIL_PRIMATELJ = "Email primatelj:"

        str_PT_BROJ_NALOGA = "Broj naloga:"
        str_PT_KREATOR = "Kreator:"
        str_PT_BROJ_PONUDE = "Broj ponude:"
        str_PT_KUPAC = "Kupac:"
        str_PT_TIP_POPUSTA = "Tip popusta:"
        ' The four category totals share the Ukupno prefix and put the category in parentheses.
        ' Each is a full literal, so another category would need its own field and assignment.
        str_PT_UKUPNO_PICE = "Ukupno (Piće):"
        str_PT_UKUPNO_HRANA = "Ukupno (Hrana):"
        str_PT_UKUPNO_OSTALO = "Ukupno (Ostalo):"
        str_PT_UKUPNO_TRGOVINA = "Ukupno (Trgovina):"

        ' Status lines for included documents are kept in capitals inside the value, so no case
        ' conversion is needed where they appear.
        str_UKLJUCENI_SVI_SKLADISNI_DOKUMENTI = "UKLJUČENI SVI SKLADIŠNI DOKUMENTI"
        str_UKLJUCENI_IZLAZNI_RACUNI = "UKLJUČENI IZLAZNI RAČUNI"

        str_UNESITE_VRIJEDNOST = "Unesite vrijednost"

        str_IZVJESTAJI = "Izvještaji"

        ' The trailing three periods are ordinary characters in the value, so the text has no
        ' separate ellipsis character.
        str_U_TIJEKU = "U TIJEKU..."
        str_USPJESNO_ZAVRSENO = "USPJEŠNO ZAVRŠENO"

        ' The exclamation mark is stored with the message, so the punctuation comes along wherever
        ' the field is read.
        str_GRESKA_U_AKCIJI = "Greška u akciji!"

        str_PT_MOBITEL = "Mobitel:"

        str_PT_TVRTKA_DUZNIK = "Tvrtka dužnik:"

        ' Both financial report labels begin with Fin.izvj. with no space after the period, and
        ' they are kept exactly as assigned.
        str_PT_FIN_IZVJ_KONOBAR = "Fin.izvj. za konobara:"
        str_PT_FIN_IZVJ_SVE = "Fin.izvj. ukupni:"

        str_PT_PONISTAVANJE_NARUDZBE = "Poništavanje narudžbi:"
        str_PT_IZDAVANJE_RACUNA = "Izdavanje računa:"
        str_PT_PREGLED_NARUDZBI = "Pregled narudžbi:"
        str_PT_PREGLED_OTVORENI_STOLOVI = "Pregled otvorenih stolova:"
        str_PT_STANJE_SKLADISTA = "Stanje skladišta:"

        str_PT_SLANJE_PORUKE = "Opcija slanja poruke:"

        str_PT_ISPIS_RACUNA_POS = "Ispis računa na POS printer:"

        str_PT_OTVORENI_RACUN = "Otvoreni račun:"
        str_PT_BROJ_NARUDZBE = "Broj narudžbe:"

        str_PT_UKUPNO_BEZ_POPUSTA = "Ukupno bez popusta:"
        str_PT_ODOBRENI_POPUST = "Odobreni popust:"

        str_PT_LIJEVA_MARGINA = "Lijeva margina:"
        str_PT_SIRINA_TRAKE = "Širina trake:"

        str_PT_POPUSTNA_CIJENA_2 = "Popustna cijena 2:"
        str_PT_POPUSTNA_CIJENA_3 = "Popustna cijena 3:"

        ' This field labels a price level. The descriptions of the discount levels are set at the
        ' end of this routine in fields of their own.
        str_PT_NIVO_CIJENA = "Nivo cijena:"

        ' Poništi, Svi dokumenti and Filter are plain captions with no colon. They follow the
        ' unprefixed caption style rather than the str_PT_ style.
        str_PONISTI = "Poništi"
        str_SVI_DOKUMENTI = "Svi dokumenti"
        str_FILTER = "Filter"


        ' Descriptions for discount levels 1 to 3. The number in each field name ties a
        ' description to its level. Moving a text to another field changes the name shown for that
        ' level.
        str_Nivo_POPUST_1_Description = "Popust za reprezentaciju"
        str_Nivo_POPUST_2_Description = "Popust za djelatnike"
        str_Nivo_POPUST_3_Description = "Popust za happy hour"

    End Sub

End Module
