' Fills the program's shared interface text variables with Italian wording, one assignment per
' variable, inside a single parameterless Sub. Nothing here reads a variable, branches or returns
' a value, so the result depends only on the literals. Calling the Sub again rewrites the same
' text, and the assignments can run in any order. Most values are field captions that end in a
' colon, and a smaller set are bare words, headings or status messages. Text set in these
' variables earlier is replaced once the Sub has run.
Partial Public Module mod_LANGUAGE

    'ITALIANO->ITALIANO PUBLIC->mod_LANGUAGE_PUBLIC_TEXT   

#Region "ITALIANO PUBLIC->mod_LANGUAGE_PUBLIC_TEXT"

    ''' <summary>
    ''' Assigns every variable unconditionally, with no checks or early exit, so each variable named
    ''' here holds exactly its literal after the Sub returns; any variable not named keeps whatever
    ''' value it had before the call.
    ''' </summary>
    Public Sub SetLanguage_ITALIAN_PUBLIC_TEXT()

        ' Two forms of the yes/no answer: full words and one-letter forms, each short form being
        ' the first letter of its long one (S from SI, N from NO), so the two pairs stay
        ' consistent with each other.
        str_DA = "SI"
        str_NE = "NO"
        str_D = "S"
        str_N = "N"

        ' OK is the same word in Italian and needs no translation, while the error word is
        ' translated; both are bare status words with no trailing colon.
        str_OK = "OK"
        str_GRESKA = "ERRORE"

        ' These two values equal their own variable names and are not translated, because BAK and
        ' GZIP are abbreviations rather than words.
        str_BAK = "BAK"
        str_GZIP = "GZIP"

        ' From here on most variables prefixed str_PT_ hold captions with the colon stored inside
        ' the text itself, so the colon travels with the value wherever it is shown.
        str_PT_JMJ = "UnM:"

        str_PT_SIFRA = "Codice:"
        str_PT_DOBAVLJAC = "Fornitore:"
        str_PT_MJESTO = "Posto:"
        str_PT_ADRESA = "Indir.:"
        ' NI and OIB, like PNP below and JIR and UUID further on, are kept as short codes rather
        ' than spelled out, which keeps these captions brief.
        str_PT_MB = "NI:"
        str_PT_OIB = "OIB:"
        str_PT_TEL = "Tel:"
        str_PT_FAX = "Fax:"
        str_PT_OSNOVICA = "Imponib.:"
        str_PT_PNP = "PNP:"
        ' The PDV variables use the Italian tax abbreviation IVA, here and in the grouped and
        ' total captions further down, such as str_PT_PDV_GRUPA and str_PT_UKUPNO_SA_PDV.
        str_PT_PDV = "IVA:"
        str_PT_FILTER = "Filtro:"
        str_PT_ZA_DAN = "Per gior.:"
        str_PT_ZA_PERIOD = "Per periodo:"
        str_PT_KONOBAR = "Camer.:"
        str_PT_VRSTA_PLACANJA = "Tipo pagam.:"
        str_PT_TVRTKA = "Ditta:"
        str_PT_OSOBA = "Pers.:"
        str_PT_STOL = "Tav.:"
        str_PT_KASA = "Cassa:"
        str_PT_ARTIKAL = "Articolo:"
        str_PT_ZIRO_RACUN = "Giroconto:"
        str_PT_IZNOS = "Somma:"
        str_PT_STATUS = "Stato:"
        str_PT_GRUPA = "Gruppo:"
        str_PT_NAZIV = "Nome:"
        str_PT_NAPOMENA = "Nota:"
        str_PT_OPIS = "Desc.:"
        str_PT_VRIJEME = "Ora:"
        ' Two words serve as date captions: str_PT_NADNEVAK and every caption built on NADNEVAK
        ' use Datazione, while str_PT_DATUM and every caption built on DATUM use Data; edits
        ' should keep each family on its own word.
        str_PT_NADNEVAK = "Datazione:"
        str_PT_DAN = "Gior.:"
        str_PT_KATEGORIJA = "Categoria:"
        str_PT_PLACANJE = "Pagamento:"
        str_PT_DRZAVA = "Paese:"
        str_PT_POREZNI_BROJ = "Num. fiscale.:"
        str_PT_IME_I_PREZIME = "Nome e cognome:"

        ' Compound captions here and below shorten long words with a period, as in mat.prima or
        ' d.consegna, so that most labels stay short.
        str_PT_NAZIV_SIROVINE = "Nome mat.prima:"
        str_PT_NAZIV_TVRTKE = "Nome ditta:"
        str_PT_NAZIV_ARTIKLA = "Nome articolo:"
        str_PT_NAZIV_TERASE = "Nome terrazza:"
        str_PT_NAZIV_VEZE = "Nome connessione:"
        str_PT_OPIS_VEZE = "Descrizione connessione:"
        str_PT_PDV_GRUPA = "Gruppo IVA:"
        str_PT_BROJ_STOLA = "Num. tavola:"
        str_PT_OPIS_STOLA = "Desc. tavola:"

        str_PT_PNP_GRUPA = "PNP grupa:"
        str_PT_LOK_ISPOR = "Loc.consegna:"
        str_PT_VRSTA_PICA = "Tipo bibita:"
        str_PT_VRSTA_ARTIKLA = "Tipo articolo:"
        str_PT_SLIKA_ARTIKLA = "Imag. articolo:"
        str_PT_BAR_CODE = "Barcode:"
        str_PT_ARTIKAL_AKTIVAN = "Artic. attivo:"
        str_PT_OPIS_ARTIKLA = "Descr. articolo:"
        str_PT_IKONA_ARTIKLA = "Icona articolo:"
        str_PT_INDEX_BOJE = "Index colore:"
        str_PT_INDEX_VELICINE = "Index misura:"

        str_PT_GRUPA_ARTIKALA = "Gruppo articoli:"
        str_PT_GRUPA_SIROVINA = "Gruppo mat.prima:"

        ' Document date and numbering captions; Num. is the shared abbreviation for number
        ' throughout the Sub, as in Num. conto and Num.giorn.
        str_PT_DATUM = "Data:"
        str_PT_BROJ_RACUNA = "Num. conto:"
        str_PT_DNEVNI_BROJ = "Num.giorn.:"

        str_PT_PERIOD = "Periodo:"
        str_PT_PRETRAGA = "Ricerca:"
        str_PT_IZNOS_BEZ_POPUSTA = "Somma s. sconto:"
        str_PT_PROSJECNA_NABAVNA_CIJENA = "Prezzo d'acquisto medio:"

        ' Database connection captions; str_PT_LOZINKA and the later str_PT_LOZINKA_ZA_RAD are
        ' separate variables worded Passw. and Password lav., so changing one leaves the other as
        ' it is.
        str_PT_ADRESA_BAZE_PODATAKA = "Indir. senza dati:"
        str_PT_NAZIV_BAZE_PODATAKA = "Nome database:"
        str_PT_KORISNICKO_IME = "Nome di utente:"
        str_PT_LOZINKA = "Passw.:"

        ' str_PT_PRODAJNA_CIJENA and the later str_PT_PROD_CIJENA hold the same text, as do
        ' str_PT_NAPOMENA and str_PT_ZABILJESKA (Nota:), so equal text on screen does not tell
        ' which variable produced it.
        str_PT_POPUST = "Sconto:"
        str_PT_INDEKS_PRIKAZA = "Indeks prikaza:"
        str_PT_POSLOVNA_GODINA = "Anno di affari:"
        str_PT_PRODAJNA_CIJENA = "Prezzo vendita:"
        str_PT_POPUSTNA_CIJENA = "Prez.scontato:"
        ' The delivery location has three captions of rising length: str_PT_LOK_ISPOR above has 13
        ' characters, str_PT_LOK_ISPORUKE 15 and str_PT_LOKACIJA_ISPORUKE 18.
        str_PT_LOK_ISPORUKE = "Loc.d.consegna:"
        str_PT_LOKACIJA_ISPORUKE = "Locaz.di consegna:"
        str_PT_UDALJENA_LOKACIJA = "Locaz.remota:"
        str_PT_PROSJECNA_NABAVNA_CIJENA_PO_KOLICINI = "Prezzo acq. medio per quantità:"
        str_PT_SISTEMSKI_BROJ = "Num.sistema:"
        str_PT_KNJIZENJE_INVENTURE = "Registr. inventario:"

        str_PT_NADNEVAK_IZDATNICE = "Datazione d.consegna:"
        str_PT_OPIS_IZDATNICE = "Descr. d.consegna:"
        str_PT_BROJ_IZDATNICE = "Num. d.consegna:"

        ' These three values carry no trailing colon, so in form they differ from the str_PT_
        ' captions around them.
        str_PT_BROJ_KONZUMACIJE = "Broj konzumacije"
        str_PT_LISTA_KONZUMACIJA = "Lista konzumacija"
        str_PT_UKUPNI_RACUN = "Ukupni račun"

        str_PT_ZADNJA_NABAVNA_CIJENA = "Ultimo prez.acqu.:"
        str_PT_OSNOVICA_BEZ_PDV = "Imponib.(sen. IVA):"
        str_PT_UKUPNO_SA_PDV = "Totale (con IVA):"

        str_PT_DATUM_KNJIZENJA = "Data Registr.:"
        str_PT_DATUM_DOSPIJECA = "Data scadenza:"

        str_PT_BROJ_PRIMKE = "Num. ricevu.:"
        str_PT_DATUM_PRIMKE = "Data ricevu.:"

        str_PT_ULICA = "Via:"
        str_PT_KUCNI_BROJ = "Num.casa:"
        str_PT_DODATAK_KUCNOM_BROJU = "Aggiunta num.casa:"
        str_PT_BROJ_POSTE = "Num. posta:"

        str_PT_NASELJE = "Abitato:"
        str_PT_OPCINA = "Municip.:"

        str_PT_OZNAKA_POSLOVNOG_PROSTORA = "Segno pubblico esercizio:"
        str_PT_RADNO_VRIJEME = "Orario:"
        str_PT_DATUM_POCETKA_PRIMJENE = "Data inizio applicaz.:"

        ' These two lack both the PT part of the prefix and the colon, matching the other
        ' bare-word variables such as str_COM and str_DATOTEKA.
        str_OTVORENE_KONZUMACIJE = "Otvorene konzumacije"
        str_ZATVORENE_KONZUMACIJE = "Zatvorene konzumacije"

        str_PT_BROJ_OTPISA = "Num. cancel.:"
        str_PT_OPIS_OTPISA = "Descr. cancel.:"

        ' The percent variant adds (%) to the same caption, so the two differ only in the unit
        ' shown.
        str_PT_DOZVOLJENI_OTPIS = "Cancel. permessa:"
        str_PT_DOZVOLJENI_OTPIS_PERCENT = "Cancel. permessa (%):"

        str_PT_VRIJEME_REZERVACIJE = "Ora prenotazione:"
        str_PT_UUID = "UUID:"

        str_PT_OZNAKA_STOLA = "Segno tavola:"

        str_PT_UKUPAN_BROJ_RACUNA = "Totale Num. conto:"
        str_PT_POCETNI_RACUN = "Conto iniziale:"
        str_PT_ZAVRSNI_RACUN = "Conto finale:"

        str_PT_DNEVNI_POLOG = "Depos. giorn.:"
        str_PT_STANJE_GOTOVINE = "Stato fondo casa:"
        str_PT_GOTOVINA_U_BLAGAJNI = "Fondo cassa:"
        str_PT_TIP_AKCIJE = "Tipo azione:"
        ' Numbered variants follow a base caption plus an index, as with Tel. 1 and Tel. 2 here
        ' and later Pagamento 1 to 3 and Font bold 1 and 2.
        str_PT_TEL_1 = "Tel. 1:"
        str_PT_TEL_2 = "Tel. 2:"
        str_PT_TELEFON = "Telefono:"
        str_PT_ADRESA_BROJ = "Num.casa:"
        str_PT_CIJENA = "Prezzo:"
        str_PT_POP_CIJENA = "Pop. Prezzo:"
        str_PT_PROD_CIJENA = "Prezzo vendita:"
        str_PT_NAZIV_PNP_GRUPE = "Nome PNP gruppo:"
        str_PT_NAZIV_PDV_GRUPE = "Nome gruppo IVA:"
        str_PT_NAZIV_GRUPE = "Nome gruppo:"
        str_PT_NAZIV_PLACANJA = "Nome pagamen.:"
        str_PT_GRUPA_SIROVINE = "Gruppo mat.prima:"
        str_PT_VREMENSKI_INTERVAL = "Intervallo:"
        str_PT_OZNAKA = "Segno:"
        str_PT_SUCELJE = "Interf.:"
        str_PT_BROJ_PORTA = "Num. porta:"
        str_PT_TIP_PISACA = "Tipo stamp.:"
        str_PT_BRZINA_PORTA = "Velocità porto:"
        ' The unit ms is part of the caption text itself rather than something added separately.
        str_PT_KASNJENJE_MS = "Ritardo (ms):"
        str_PT_KODNA_STRANICA = "Stazione kodice.:"
        str_PT_KOREKCIJA_SLOVA = "Correz. lettere:"
        str_PT_BROJ_ZAVRSNIH_PRAZNIH_REDOVA = "Num. finale linee vuote:"
        str_PT_FONT_NORMAL = "Font normale:"
        str_PT_FONT_BOLD_1 = "Font bold 1:"
        str_PT_FONT_BOLD_2 = "Font bold 2:"
        str_PT_VELICINA_FONTA = "Misura font:"
        str_PT_NAZIV_PISACA = "Nome stamp.:"
        ' Port and driver type names keep their literal upper-case form, while str_DATOTEKA,
        ' assigned among them, is translated to Archivio.
        str_COM = "COM"
        str_LPT = "LPT"
        str_DATOTEKA = "Archivio"
        str_DRIVER = "DRIVER"
        str_PT_KONTAKT_MOBITEL = "Contatto cellul.:"
        str_PT_KONTAKT_OSOBA = "Contatto persona:"
        str_PT_UK_RABAT = "Tot. ribasso:"
        str_PT_DATUM_REZERVACIJE = "Data prenotazione:"
        str_PT_NAZIV_OSOBE = "Nome persona:"
        str_PT_KONTAKT_MOB = "Contatto cell.:"
        ' The two administrator tax ID variables assigned right after this one are separate, with
        ' different wording (OIB ... administratore and NID ... Admin), so each must be edited on
        ' its own.
        str_PT_OIB_OBVEZNIKA_FISKALIZACIJE = "OIB contrib. fiscalizzaz.:"
        str_PT_OIB_BLUEPOS_ADMINISTRATORA = "OIB BluePOS administratore:"
        str_PT_OIB_BLUEPOS_ADMIN = "NID Blue POS Admin:"
        str_PT_UKUPNI_RABAT = "Ribas. totale:"
        str_PT_OIB_KORISNIKA_PROGRAMA = "OIB utente programma:"
        str_PT_NAZIV_KONOBARA = "Nome cameriere:"
        str_PT_OSTVARENI_PROMET = "Traffico attuato:"
        str_PT_VRIJEME_KREIRANJA = "Tempo creazione:"
        ' The longest captions in this Sub are here, at roughly fifty and sixty characters, so
        ' space sized for the shorter labels may not fit these two.
        str_PT_OSOBA_VEZANA_ZA_REZERVACIJU_STOLA = "Persona collegata con la prenotazione della tavola:"
        str_PT_KONTAKT_MOBITEL_OSOBE_ZA_REZERVACIJU = "Contatto cell. della pers. che coordina tutta prenotazione:"
        str_PT_DATUM_RACUNA = "Data conto:"
        str_PT_VRIJEME_ZAHTJEVA = "Ora richiesta:"
        str_PT_OZNAKA_ZATVARANJA = "Segno chiusura:"
        str_PT_TIP_POSLOVNOG_PROSTORA = "Tipo pubblico esercizio:"
        str_PT_ZATECENA_KOLICINA = "Quantità trovata:"
        str_PT_NADNEVAK_INVENTURE = "Datazione inventario:"
        str_PT_POCETNO_VRIJEME = "Ora iniziale:"
        str_PT_ZAVRSNO_VRIJEME = "Ora finale:"
        str_PT_OSNOVNA_CIJENA_SIROVINE_ZA_OTPIS = "Prezzo base mat.prima per cancell.:"
        str_PT_OTPISANA_KOLICINA_SIROVINE_U_JMJ = "Quantità cancell. mat.prima un.mis.:"
        str_PT_KOLICINA_SIROVINE_U_JMJ = "Quantità mat.prima un.mis.:"
        str_PT_OSNOVNA_CIJENA_SIROVINE_ZA_IZDATNICU = "Prezzo base mat.prima per bol.conseg.:"
        str_PT_STAVKE = "Partite:"
        ' Both outcome words are upper-case, like str_U_TIJEKU and str_USPJESNO_ZAVRSENO further
        ' down, but only the failure text ends in a colon.
        str_PT_USPJESNO = "SUCCESSO"
        str_PT_NEUSPJESNO = "INSUCCESSO:"
        str_PT_TRENUTNE_POSTAVKE = "Impostazioni momentanee:"
        str_PT_TRENUTNA_POSL_GOD = "Anno fisc. momentaneo:"
        str_PT_NOVA_POSLOVNA_GODINA = "Nuovo anno fiscale:"
        str_PT_NOVA_GODINA = "Nuovo anno:"
        str_PT_NAK_DOS = "Cons.succ.:"
        str_PT_UKUPNA_FINANCIJSKA_RAZLIKA = "Diferenza finanziaria totale:"
        str_PT_POSTOTAK_POPUSTA = "Percent. sconto:"
        str_PT_PRIKAZ_STOLA = "Presen. tavola:"
        str_PT_GRUPA_AKTIVNA = "Gruppo attivo:"
        str_PT_REDOSLIJED = "Ordine:"

        str_PT_TOUCH_SCREEN_GRUPA = "Gruppo Touch Screen:"
        str_PT_CIJENA_S_POPUSTOM = "Prezzo scontato:"
        str_PT_POCETNI_DAN = "Gior.iniziale:"
        str_PT_ZAVRSNI_DAN = "Gior.finale:"

        str_PT_POSTOTAK_POREZA = "Percent.tassa:"
        str_PT_BOJA_BOTUNA = "Colore puls.:"
        str_PT_VELICINA_BOTUNA = "Grand. puls.:"
        str_PT_TOUCH_SCREEN_GRUPE = "Gruppi Touch Screen:"

        str_PT_NAZIV_SLIJEDA = "Nome ordine:"
        str_PT_OZNAKA_SLIJEDA = "Segno ordine:"

        str_PT_KONTAKT_OSOBA_MOB = "Cell. pers.contatto:"

        str_PT_ODGODA_PLAC = "Rinvio pagam.:"

        str_PT_INTERVAL_IZVJESTAJA = "Intervallo rapporto:"
        str_PT_UKUPAN_BROJ_IZVJESTAJA = "Totale Num. rapporti:"
        str_PT_BROJ_ISPISANIH_IZVJESTAJA = "Num.rapporti stampati:"
        str_PT_TS_GRUPA = "TS. gruppo:"
        str_PT_TERASA_AKTIVNA = "Terrazza attiva:"
        str_PT_KREIRANJE_SIROVINE_I_NORMATIVA = "Creazione mat.prima e normativo:"
        str_PT_LOZINKA_ZA_RAD = "Password lav.:"
        str_PT_TELEFON_U_TVRTCI = "Telefono ditta:"
        str_PT_PRIVATNI_TELEFON = "Telefono privato:"
        str_PT_DJELATNO_MJESTO = "Posto di lavoro:"
        str_PT_MIN_KOLICINA_NA_SKLADISTU = "Quantità min.in magazzino:"
        str_PT_SISTEMSKA_KATEGORIJA_PLACANJA = "Categoria pagamento sistema:"
        str_PT_BROJ_OSOBA_TVRTKE = "Num. pers.ditta:"
        str_PT_PLACANJE_1 = "Pagamento 1:"
        str_PT_PLACANJE_2 = "Pagamento 2:"
        str_PT_PLACANJE_3 = "Pagamento 3:"
        str_PT_VRIJEME_SLANJA = "Ora spediz.:"
        str_PT_VRIJEME_OBRADE = "Ora lavoraz.:"

        ' Fiscal receipt captions; JIR is kept as a short code in the same way as OIB.
        str_PT_OZN_POSL_PROSTORA = "Segn. pubblico esercizio:"
        str_PT_OZN_NAP_UREDAJA = "Segn. sistema incasso:"
        str_PT_BR_PARAGON_RACUNA = "Num. conto incasso:"
        str_PT_RACUN_POVEZNICA = "Conto collegam.:"
        str_PT_ZASTITNI_KOD = "Codice prottetivo:"
        str_PT_JIR = "JIR:"

        str_PT_STORNO = "Storno:"

        str_PT_KONTAKT_TELEFON = "Telefono contat.:"
        str_PT_POCETAK_RADA = "Inizio lavoro:"
        str_PT_ZAVRSETAK_RADA = "Fine lavoro:"

        str_PT_ZABILJESKA = "Nota:"
        str_PT_BROJ_KARTICE = "Num. carta:"
        ' PP-MI-PO is kept exactly as written, hyphens included.
        str_PT_PP_MI_PO = "PP-MI-PO:"
        str_PT_UKUPNA_PRODANA_KOLICINA = "Quanti venduta totale:"
        ' The consumption tax caption spells the tax out with the abbreviation TC in brackets,
        ' while the earlier str_PT_PNP caption keeps PNP; the two values are independent.
        str_PT_POREZ_NA_POTROSNJU_PNP = "tassa consumazione (TC):"
        str_PT_POREZ_NA_DOD_VRIJEDNOST_PDV = "Imposta valore aggiunto (IVA):"
        str_PT_UKUPNA_FINANCIJSKA_VRIJEDNOST = "Valore finanziario totale:"
        str_PT_OSNOVICA_BEZ_POPUSTA = "base (senza tasse):"
        ' str_PT_UKUPNO and str_PT_TOTAL are separate variables with near-identical text, Totale:
        ' and Total:.
        str_PT_UKUPNO = "Totale:"
        str_PT_TOTAL = "Total:"
        str_PT_PREUZETO = "Preso:"
        str_PT_OSN_CIJENA = "Prezzo base:"
        str_PT_KOLICINA = "Quantità:"
        str_PT_RABAT = "Ribasso (%):"
        str_PT_IZNOS_RABATA = "Somma ribasso:"
        str_PT_JED_CIJENA_NETTO = "Prezzo uni.netto:"
        str_PT_JED_PDV = "Un. IVA:"
        str_PT_JED_CIJENA_BRUTO = "Un. prezzo lordo:"

        str_PT_IDENTIFIKATOR_PORUKE = "Identificatore mess.:"
        str_PT_VRIJEME_PRIJAVE = "Ora registr.:"
        str_PT_OSTALI_TIPOVI = "Altri tipi:"
        str_PT_UKUPAN_DNEVNI_POLOG = "Deposito giorn. totale:"
        str_PT_NADNEVAK_OTPISA = "Datazione cancell. :"
        str_PT_NAZIV_DOBAVLJACA = "Nome fornitore:"
        str_PT_IZNOS_OSNOVICE = "Somma base:"
        str_PT_IZNOS_PDV = "Somma IVA:"
        str_PT_UKUPNI_IZNOS = "Somma totale:"
        str_PT_LOKACIJA_KOPIJE = "Locaz.copia:"
        str_PT_ODREDISNA_DATOTEKA = "Database destinataria:"
        str_PT_DATUM_INVENTURE = "Data inventario:"
        str_PT_UPISANA_ZATECENA_KOLICINA = "Quantità trovata registr.:"
        str_PT_IZMJENJENA_ZATECENA_KOLICINA = "Cambiam. quantità trovata:"
        str_PT_POCETNI_DATUM = "Data iniziale"
        str_PT_ZAVRSNI_DATUM = "Data finale"

        ' Six deposit captions run from the full Cauzione (UMi): down to Cauz.:, and
        ' str_PT_POVRATNA_NAKNADA and str_PT_POV_NAKNADA share the same text.
        str_PT_POVRATNA_NAKNADA_PO_JMJ = "Cauzione (UMi):"
        str_PT_POVRATNA_NAKNADA = "Cauzione:"
        str_PT_UK_JED_POV_NAK = "Unit. cauzione.:"
        str_PT_UK_POV_NAK = "Caz. tot.:"
        str_PT_POV_NAKNADA = "Cauzione:"
        str_PT_POV_NAK = "Cauz.:"

        str_PT_UKUPNA_NABAVNA_VPC = "Totale prezzo acq.:"
        str_PT_PRODAJNA_VPC = "Vend. Pr.Ing.:"
        str_PT_VRIJEDNOST_MARZE = "Valore margine:"

        str_PT_ZA_SVA_PLACANJA_OSIM = "Tutti tipi pagam. tranne:"

        ' Comparison captions: what the register shows (cassa), what was found (trovato) and the
        ' difference between them (Differ.), for quantity and for financial state, plus a deposit
        ' difference at the end.
        str_PT_KOLICINA_PREMA_BLAGAJNI = "Quantità cassa:"
        str_PT_RAZLIKA_U_KOLICINI = "Differ. in quantità:"
        str_PT_FIN_STANJE_PO_BLAGAJNI = "St. fin.per cassa:"
        str_PT_FIN_ZATECENO_STANJE = "Stato fin.trovato:"
        str_PT_RAZLIKA_FIN_STANJA = "Differ. stato fin.:"
        str_PT_UKUPNO_FIN_PO_BLAGAJNI = "Totale fin.per cassa:"
        str_PT_UKUPNO_FIN_ZATECENO = "totale fin. trovato:"
        str_PT_RAZLIKA_POV_NAK = "Diff. cauzione:"
        str_PT_KONOBAR_AKTIVAN = "Cameriere attiva:"
        str_PT_SIROVINA_AKTIVNA = "Materiale attivo:"
        str_PT_SIFRA_SIROVINE = "Šifra sirovine:"

        str_ZA_BROJEVE_RACUNA = "Za brojeve računa"
        str_BROJEVI = "Brojevi"
        str_ZA_VRIJEME = "Za vrijeme"

        str_PT_TIP_OBJEKTA = "Tipo impianto:"
        str_PT_NAZIV_OBJEKTA = "Nome impianto:"
        str_PT_VLASNIK = "Proprietario:"
        str_PT_IBAN = "IBAN:"

        str_PT_STOLOVI = "Tavole:"
        str_PT_KONOBARI = "Camerieri:"
        str_PT_NARUDZBA = "Ordinaz.:"

        str_PT_ADMIN_OIB = "OIB Admin:"

        str_PT_SKLADISTE = "Magazzino:"
        str_PT_ANDROID_SERVER = "Android server:"

        ' str_INACICA_PROGRAMA has the str_ prefix without PT yet still ends in a colon, so the
        ' prefix alone does not tell whether a value carries one.
        str_INACICA_PROGRAMA = "Variante progr.:"

        ' Registration captions; HW stays as an abbreviation in both hardware number labels.
        str_PT_DATUM_REGISTRACIJE = "Data registrazione:"
        str_PT_GLAVNI_HW_BROJ = "Principale HW Num.:"
        str_PT_IZRAC_HW_BROJ = "Calc. HW Num.:"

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
        str_PT_UKUPNO_PICE = "Ukupno (Piće):"
        str_PT_UKUPNO_HRANA = "Ukupno (Hrana):"
        str_PT_UKUPNO_OSTALO = "Ukupno (Ostalo):"
        str_PT_UKUPNO_TRGOVINA = "Ukupno (Trgovina):"

        str_UKLJUCENI_SVI_SKLADISNI_DOKUMENTI = "UKLJUČENI SVI SKLADIŠNI DOKUMENTI"
        str_UKLJUCENI_IZLAZNI_RACUNI = "UKLJUČENI IZLAZNI RAČUNI"

        str_UNESITE_VRIJEDNOST = "Unesite vrijednost"

        str_IZVJESTAJI = "Izvještaji"

        ' Progress and completion text is upper-case with no colon, and the progress text ends in
        ' an ellipsis.
        str_U_TIJEKU = "IN CORSO..."
        str_USPJESNO_ZAVRSENO = "FINITO CON SUCCESSO"
        str_GRESKA_U_AKCIJI = "Greška u akciji!"

        str_PT_MOBITEL = "Mobitel:"
        str_PT_TVRTKA_DUZNIK = "Tvrtka dužnik:"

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
        str_PT_NIVO_CIJENA = "Nivo cijena:"

        str_PONISTI = "Poništi"
        str_SVI_DOKUMENTI = "Svi dokumenti"
        str_FILTER = "Filter"

        ' Descriptions for discount levels 1 to 3, numbered in their variable names; each is a
        ' separate value from the price-level captions str_PT_POPUSTNA_CIJENA_2 and
        ' str_PT_POPUSTNA_CIJENA_3.
        str_Nivo_POPUST_1_Description = "Popust za reprezentaciju"
        str_Nivo_POPUST_2_Description = "Popust za djelatnike"
        str_Nivo_POPUST_3_Description = "Popust za happy hour"

    End Sub
#End Region

End Module
