' Assigns English column-header text to a fixed set of str_GridHeader_ string variables, one
' literal per statement, with no branching, input or return value, so each call leaves every
' listed variable holding the same text. The one-line headers come first. The later blocks split
' one header into numbered parts (_1, _2 and sometimes _3) whose suffix gives the top-to-bottom
' row order. Many concepts exist both as a one-line variable and as a split variant, and the two
' are separate variables. Rewording one therefore leaves the other unchanged.
Partial Module mod_LANGUAGE
    ''' <summary>
    ''' Calling it again gives the same state, because every statement assigns a constant and none
    ''' reads another variable. It cannot fail on empty or missing data. It only touches the
    ''' variables named below, so any str_GridHeader_ variable not listed keeps whatever it held
    ''' before. Strings are immutable, so header text a grid copied before the call stays as it was;
    ''' only reads made after the call see the English wording.
    ''' </summary>
    Public Sub SetLanguage_ENGLISH_PUBLIC_GRID_HEADERS()
        ' Each variable is independent even where texts match: "Note" sits in ZABILJESKA, NAPOMENA
        ' and BILJESKA, and "Bill no." sits in BROJ_RACUNA and BR_RACUNA. Changing a wording means
        ' finding every variable that carries it.
        str_GridHeader_BROJ = "No."  '311
        str_GridHeader_OIB = "OIB"
        str_GridHeader_ADRESA = "Address"
        str_GridHeader_MJESTO = "City"
        str_GridHeader_JMJ = "UoM"  'Jedinica mjere
        str_GridHeader_OZNAKA = "Sign"
        str_GridHeader_NAZIV_SIROVINE = "Material name" '306        
        'OVE HEADERE NE PREPISIVATI
        str_GridHeader_NAZIV_ARTIKLA = "Article name" '305        
        str_GridHeader_SIROVINA = "Material" '304
        str_GridHeader_KATEGORIJA = "Category"
        str_GridHeader_GRUPA_ARTIKALA = "Articles group"  'Grupa artikala
        ' GRUPA_SIROVINA holds the plural "Materials group", while GRUPA_SIROVINA_1 and _2 further
        ' down give "Material" over "group".
        str_GridHeader_GRUPA_SIROVINA = "Materials group" '289
        str_GridHeader_MB = "Tax no." '302
        str_GridHeader_TELEFON = "Phone" '303
        str_GridHeader_ZABILJESKA = "Note" '301
        str_GridHeader_NAZIV = "Name" '300
        str_GridHeader_OSNOVICA = "Tax base" '298
        str_GridHeader_PDV = "VAT" '297
        ' PNP keeps the Croatian abbreviation as its English text. PNP_GRUPA and POTROSNJA_PNP_2
        ' below use the same letters, so renaming it means updating all three.
        str_GridHeader_PNP = "PNP" '<--- PNP 
        str_GridHeader_IZNOS = "Sum" '296
        str_GridHeader_UKUPNO = "Total" '295
        str_GridHeader_NADNEVAK = "Day" '233
        str_GridHeader_OPIS = "Description"
        str_GridHeader_CIJENA = "Price" '281
        str_GridHeader_SIFRA = "Code" '282
        str_GridHeader_KOLICINA = "Quantity" '283
        str_GridHeader_NAPOMENA = "Note" '150
        str_GridHeader_BROJ_RACUNA = "Bill no." '229 
        str_GridHeader_KONOBAR = "Waiter" '285 - ,,Konobar''
        str_GridHeader_KASA = "C.reg." '280 - Kasa - blagajna
        str_GridHeader_TVRTKA = "Company" '279 - Tvrta - tvrtka
        str_GridHeader_STOL = "Table" '275
        str_GridHeader_VRIJEME = "Time" '231
        str_GridHeader_DATUM = "Datum" '230 - Datum
        str_GridHeader_GRUPA = "Group"  'Grupa 100% uvijek
        str_GridHeader_P_PERCENT = "P(%)"
        str_GridHeader_PLACANJE = "Payment" '284
        str_GridHeader_OSOBA = "Person"
        str_GridHeader_PDV_GRUPA = "VAT group" '320
        str_GridHeader_FISK_UUID = "Fisk. UUID" '321
        ' VRIJEME_SLANJA, VRIJEME_OBRADE, PARAGON_BROJ and ZASTITNI_KOD also have two-row forms in
        ' the split blocks below. A wording change here does not reach those parts.
        str_GridHeader_VRIJEME_SLANJA = "Sending time" '322
        str_GridHeader_VRIJEME_OBRADE = "Processing time" '323
        str_GridHeader_JIR_RACUNA = "JIR" '324
        str_GridHeader_PARAGON_BROJ = "Handwritten no." '325
        str_GridHeader_OZN_PP = "Mk.PP" 'ZNAK POSLOVNOG PROSTORA
        str_GridHeader_OZN_NU = "Mk.NU" 'ZNAK NAPLATNOG UREDAJA
        str_GridHeader_ZASTITNI_KOD = "ZKI code" 'ZAŠTITNI KÔD
        str_GridHeader_ND = "ND" '348 - Nadnevka
        str_GridHeader_ST = "CAN"
        str_GridHeader_RN_POVEZNICA = "Bill link" '349 - Račun povezan
        str_GridHeader_NP = "NP" '350 - Nadnevak povezani
        ' The one-line NAZIV_TVRTKE reads "Name of company", while NAZIV_TVRTKE_1 and _2 below
        ' read "Company" over "name". The two forms differ in word order as well as layout.
        str_GridHeader_NAZIV_TVRTKE = "Name of company" '356
        str_GridHeader_KONTAKT_OSOBA = "Contact person" '357
        str_GridHeader_SEL = "Sel."
        str_GridHeader_KATEG = "Categ."
        str_GridHeader_NAZIV_POSTAVKE = "Settings name" '359 
        str_GridHeader_VRIJEDNOST_POSTAVKE = "Settings value" '360
        ' VRIJ and VRIJEDNOST further down both hold "Value", while VRIJEDNOST_POSTAVKE above
        ' holds the longer "Settings value".
        str_GridHeader_VRIJ = "Value" '360
        str_GridHeader_NAZIV_POREZA = "Tax name" '361
        ' POCETNO_VRIJEME and VRIJEME_POKRETANJA further down both read "Start time", so two
        ' different columns can show identical headers.
        str_GridHeader_POCETNO_VRIJEME = "Start time" '365
        str_GridHeader_ZAVRSNO_VRIJEME = "End time" '366
        str_GridHeader_POCETNO_STANJE = "Start quantity" '367
        str_GridHeader_ZAVRSNO_STANJE = "End quantity" '368 
        str_GridHeader_RAZLIKA_STANJA = "Quantity Diff." '369
        str_GridHeader_AKCIJA = "Action"
        str_GridHeader_GL_BROJ = "Main Nr." '373
        str_GridHeader_DN_BROJ = "Day Nr." '374
        str_GridHeader_MJ_IZDAVANJA = "Delivery Loc." '375
        str_GridHeader_SLIJED = "Order" '376
        str_GridHeader_UD_LOKACIJA = "Remote loc." '377
        str_GridHeader_UDALJENA_LOKACIJA = "Remote location" '379
        str_GridHeader_BILJESKA = "Note" '380
        str_GridHeader_BR_ART = "Art.No." 'broj artikala  '381
        str_GridHeader_PNP_GRUPA = "PNP group" '<-- PNP
        str_GridHeader_POSTOTAK = "Percentage" '526
        str_GridHeader_IME_KONOBARA = "Waiter name" 'ime konobara '530
        'novi hederi
        str_GridHeader_MOBITEL = "Cell" '49
        ' Statement order carries no meaning anywhere in this sub, since no assignment depends on
        ' another. Entries can be moved between blocks without changing any result.
        str_GridHeader_IME_DOBAVLJACA = "Supplier name" '50
        str_GridHeader_BARKOD = "Barcode" '51
        str_GridHeader_IME_OSOBE = "Name of person" '53
        str_GridHeader_KOL = "Qty" '54
        str_GridHeader_AKTIVNA = "Active" '55
        str_GridHeader_BROJ_ARTIKALA = "Articles nr." '59
        str_GridHeader_KOLICINA_ZA_PONISTITI = "Quant.cancel" '63
        str_GridHeader_KOLICINA_ZA_NAPLATU = "Quant.pay" '64
        str_GridHeader_KOLICINA_PREBACI = "Quant.sel." '65
        str_GridHeader_VEZANO = "Linked" '68
        str_GridHeader_DOBAVLJAC = "Supplier" '61
        str_GridHeader_UKUPNA_PRODAJA = "Total sale" '74
        str_GridHeader_DNEVNI_PERIOD = "Daily period" '75
        ' UDIO_U_PRODAJI reads "Percent" while POSTOTAK above reads "Percentage"; they are
        ' separate variables with separate texts.
        str_GridHeader_UDIO_U_PRODAJI = "Percent" '78
        str_GridHeader_BR_SIR = "No. of mat." '87
        str_GridHeader_TG = "TG" '90
        str_GridHeader_NAZIV_SLIJEDA = "Sequence name" '97
        str_GridHeader_B = "C" '98
        str_GridHeader_V = "S" '99
        str_GridHeader_N = "N" '100
        str_GridHeader_ZADNJA_PROS_NAB_VPC = "Last Av.WSP" '103
        str_GridHeader_UK_POS_NAB_VPC = "Total by WSP" '104
        str_GridHeader_NAZIV_PJESME = "Song name" '111
        ' The percent sign is part of the header text itself, as in P_PERCENT, so a column using
        ' either shows the unit in its header.
        str_GridHeader_POPUST = "Discount (%)" '118
        str_GridHeader_PRIKAZ = "View" '139
        str_GridHeader_STATUS = "Status" '146
        str_GridHeader_BR_RACUNA = "Bill no." '147
        str_GridHeader_POCETNI_RACUN = "Start bill" '167
        str_GridHeader_ZAVRSNI_RACUN = "End bill" '168
        str_GridHeader_RB = "R.b." '174
        str_GridHeader_NAZIV_KLIJENTA = "Client name" '182
        str_GridHeader_VRSTA = "Type" '187
        str_GridHeader_KUCNA_ADRESA = "Home address" '207
        str_GridHeader_ISPIS_VEZ = "Print linked" '226
        str_GridHeader_AKT = "Act." '270
        str_GridHeader_PRIORITET = "Priority" '207
        str_GridHeader_NAZIV_TERASE = "Terrace name" '243
        ' LOK_ISP holds the one-line "Del.loc.", LOK_ISPORUKE holds "Delivery loc.", and LOK_ISP_1
        ' and _2 below split it into "Del." over "Loc.".
        str_GridHeader_LOK_ISP = "Del.loc." '331
        str_GridHeader_CIJ_POP = "Disc.price" '343
        str_GridHeader_KATEG_PICA = "Drink categ." 'Kateg. pića
        str_GridHeader_SFR = "Code" 'Šifra
        str_GridHeader_KAT = "Categ." 'Kat.
        str_GridHeader_TOUCH_SCREEN_GRUPA = "Touch Screen group" 'Touch screen grupa
        str_GridHeader_RED = "Red." 'Red
        str_GridHeader_BR_NAP = "Note no." 'Br.nap.
        str_GridHeader_AKT_CIJENA = "Act. price" 'Akt.cijena
        str_GridHeader_POP = "Pop." 'Pop.
        str_GridHeader_KNJIZENJE = "Book entry" 'Knjiženje
        ' TIP and VRSTA both hold "Type"; likewise KATEG and KAT both hold "Categ.", and SFR and
        ' SIFRA both hold "Code".
        str_GridHeader_TIP = "Type" 'Tip
        str_GridHeader_VRIJEME_POKRETANJA = "Start time" 'Vrijeme pokretanja
        str_GridHeader_PRIJ = "CheckIn" 'Prij.-"CheckIn"
        str_GridHeader_BR_DOK = "Doc.Nr." 'Br.dok.
        str_GridHeader_ORIG = "(orig.)" '(orig.)
        str_GridHeader_EKST = "(ext.)" '(ext.)
        str_GridHeader_NAZIV_AKCIJE = "Action name" 'Naziv akcije
        str_GridHeader_OPIS_AKCIJE = "Action description" 'Opis akcije
        str_GridHeader_LOK_ISPORUKE = "Delivery loc." 'Lok.isporuke
        str_GridHeader_SUCELJE = "Port" 'Sučelje
        str_GridHeader_NAZIV_PISACA = "Printer name" 'Naziv pisača
        str_GridHeader_OPIS_PISACA = "Printer description" 'Opis pisača
        str_GridHeader_NAZIV_KASE = "Register name" 'Naziv kase
        str_GridHeader_OPIS_KASE = "Description" 'Opis
        str_GridHeader_POV_NAK = "Ret.Amm." 'Pov.nak.
        str_GridHeader_DOZ_OTPIS = "All.Wr.off" 'Doz.otpis
        str_GridHeader_BROJ_STOLA = "Table number" ' "Broj stola"
        str_GridHeader_IZNOS_MARZE = "Price diff" 'Iznos marže
        str_GridHeader_VRIJEDNOST = "Value" 'Vrijednost
        str_GridHeader_ART_MENI = "Art/Menu" 'Art/Meni
        str_GridHeader_POREZ = "Tax" 'Porez
        str_GridHeader_IZNOS_BEZ_POPUSTA = "Tot.no dis." 'Iznos bez popusta
        ' CIJ_POP_2 and CIJ_POP_3 carry their number inside the text, so the three discount-price
        ' headers stay distinct from CIJ_POP's "Disc.price".
        str_GridHeader_CIJ_POP_2 = "Pri.Dis 2" '<-- Sa  '417
        str_GridHeader_CIJ_POP_3 = "Pri.Dis 3" '<-- Sa  '418
        str_GridHeader_NAZIV_OPCIJE = "Option name" 'Naziv opcije
        str_GridHeader_IME_I_PREZIME = "Name" 'Ime i prezime
        str_GridHeader_RF_ID = "RF ID" 'RF ID
        str_GridHeader_TCH_SCR = "Tch.Scr." 'Tch.Scr.
        str_GridHeader_TOUCH_SCREEN = "Touch Screen" 'Touch Screen
        str_GridHeader_GRUPA_PICA = "Drink group" 'Grupa pića
        str_GridHeader_AKTIVAN = "Active" 'Aktivan
        ' The database-connection headers (host, name, user, password) are plain labels. This sub
        ' sets only their caption text.
        str_GridHeader_ADRESA_BAZE = "DB host" 'Adresa-Baze
        str_GridHeader_IME_BAZE = "DB name" 'Ime baze
        str_GridHeader_KORISNIK = "User" 'Korisnik
        str_GridHeader_LOZINKA = "Password" 'Lozinka
        str_GridHeader_INDEX = "Index" 'Index
        str_GridHeader_PROMET = "Traffic" 'PROMET
        str_GridHeader_GOTOVINA = "Cash" 'GOTOVINA
        str_GridHeader_KARTICE = "Cards" 'KARTICE
        str_GridHeader_REPREZENT = "Represent." 'Reprezent.
        str_GridHeader_BEZ_REPREZENT = "no Repres." 'bez Reprez.
        str_GridHeader_TRANSAKCIJA = "Transact." 'Transakcija
        str_GridHeader_STANJE_SKLADISTA = "Warehouse state"
        str_GridHeader_KOLICINA_ZA_NABAVU = "Ammount to buy" 'Količina za nabavu
        str_GridHeader_NORMATIV = "Regulatory" 'Normativ
        str_GridHeader_ARTIKAL = "Article" 'Artikal
        ' Language names are set as English words, so a column labelled with one of these shows
        ' "Croatian", "German" and so on.
        str_GridHeader_HRVATSKI = "Croatian" 'Hrvatski
        str_GridHeader_ENGLESKI = "English" 'Engleski
        str_GridHeader_NJEMACKI = "German" 'Njemački
        str_GridHeader_TALIJANSKI = "Italian" 'Talijanski
        str_GridHeader_OSTALO = "Rest" 'Ostalo
        str_GridHeader_MJESEC = "Month" 'Mjesec
        str_GridHeader_UTROSAK = "Consumption" 'Utrošak
        str_GridHeader_NABAVA = "Purchase" 'Nabava
        str_GridHeader_PROFIT = "Profit" 'Profit
        str_GridHeader_OBJEKT = "Object" 'Objekt
        str_GridHeader_LICENCA = "Licence" 'Licenca
        str_GridHeader_BAZA_PODATAKA = "Database" 'Baza podataka
        str_GridHeader_POSTAVKE_ISPISA = "Print settings" 'Postavke ispisa
        str_GridHeader_KARTICA = "Card" 'Kartica
        str_GridHeader_PRINTER = "Printer" 'Printer
        str_GridHeader_TEXT = "Text" 'Text 
        str_GridHeader_NORMAL = "Normal" 'Normalno
        str_GridHeader_BOLD_1 = "Bold 1"
        str_GridHeader_BOLD_2 = "Bold 2"
        'NABAVNI MODUL
        'na ovim lokacijama se prilagođava za 2 header reda
        str_GridHeader_KOLICINA_ZA_RACUN_1 = "Ammount"
        ' Split headers start here. The suffix gives the row order: KOLICINA_ZA_RACUN reads
        ' "Ammount" on the first row and "for bill" on the second. Both parts must be set for the
        ' two-row header to read fully.
        str_GridHeader_KOLICINA_ZA_RACUN_2 = "for bill"
        str_GridHeader_STANJE_NAKON_RACUNA_1 = "Ammount"
        str_GridHeader_STANJE_NAKON_RACUNA_2 = "after bill"
        str_GridHeader_GRUPA_ARTIKALA_1 = "Article"
        ' GRUPA_ARTIKALA_1 and _2 give the singular "Article" over "group", while the one-line
        ' GRUPA_ARTIKALA above holds "Articles group".
        str_GridHeader_GRUPA_ARTIKALA_2 = "group" 'Grupa artikala           
        str_GridHeader_LOK_ISP_1 = "Del." 'Lok. Ispor.
        str_GridHeader_LOK_ISP_2 = "Loc."
        str_GridHeader_PRODAJNA_VPC_CIJENA_1 = "Selling"
        str_GridHeader_PRODAJNA_VPC_CIJENA_2 = "price"
        str_GridHeader_PROSJECNA_NABAVNA_VPC_CIJENA_1 = "Aver. buy"
        str_GridHeader_PROSJECNA_NABAVNA_VPC_CIJENA_2 = "price"
        'Novo Analitika prodaje
        str_GridHeader_KOLICINA_U_NORMATIVU_1 = "Material"
        ' Each pair in this block puts the field on the first row and the object on the second.
        ' For example, NADNEVAK_RACUNA gives "Day" over "Bill" and IZNOS_RACUNA gives "Sum" over
        ' "Bill".
        str_GridHeader_KOLICINA_U_NORMATIVU_2 = "quantity" 'Količina
        str_GridHeader_VPC_CIJENA_ZA_ARTIKAL_1 = "Article"
        str_GridHeader_VPC_CIJENA_ZA_ARTIKAL_2 = "price" 'VPC.Cij.
        str_GridHeader_NADNEVAK_RACUNA_1 = "Day"
        str_GridHeader_NADNEVAK_RACUNA_2 = "Bill" 'Nadn. Rač.
        str_GridHeader_IZNOS_RACUNA_1 = "Sum"
        str_GridHeader_IZNOS_RACUNA_2 = "Bill" 'Izn. Rač.
        str_GridHeader_BROJ_RACUNA_1 = "No."
        str_GridHeader_BROJ_RACUNA_2 = "Bill" 'Br. Rač. 
        str_GridHeader_VRIJEME_RACUNA_1 = "Time"
        str_GridHeader_VRIJEME_RACUNA_2 = "Bill" 'Vrij. Rač.
        str_GridHeader_DATUM_KNJIZENJA_1 = "Date"
        str_GridHeader_DATUM_KNJIZENJA_2 = "Book entry" 'Dat. Knjiž. 
        str_GridHeader_VRSTA_PLACANJA_1 = "Type"
        str_GridHeader_VRSTA_PLACANJA_2 = "Payment" 'plaćanja
        str_GridHeader_POREZ_PDV_1 = "Tax"
        ' POREZ_PDV_2 keeps the Croatian tax abbreviation in parentheses, "(PDV)", while the
        ' one-line PDV above maps to "VAT".
        str_GridHeader_POREZ_PDV_2 = "(PDV)"
        str_GridHeader_DATUM_DOSPIJECA_1 = "Lag" 'Datum
        str_GridHeader_DATUM_DOSPIJECA_2 = "date" 'dospijeća
        str_GridHeader_KOLICINA_U_JMJ_1 = "Quantity"
        str_GridHeader_KOLICINA_U_JMJ_2 = "in UoM"
        str_GridHeader_STANJE_SKLADISTA_1 = "Warehouse"
        str_GridHeader_STANJE_SKLADISTA_2 = "status" 'skladišta
        str_GridHeader_VRIJEME_SLANJA_1 = "Sending"
        ' These parts split the same wording as the one-line VRIJEME_SLANJA and VRIJEME_OBRADE set
        ' earlier, so a wording change belongs in both places.
        str_GridHeader_VRIJEME_SLANJA_2 = "time" 'slanja
        str_GridHeader_VRIJEME_OBRADE_1 = "Processing"
        str_GridHeader_VRIJEME_OBRADE_2 = "time" 'obrade
        str_GridHeader_PARAGON_BROJ_1 = "Handw."
        ' PARAGON_BROJ_1 and _2 give "Handw." over "bil nr.", a shorter form than the one-line
        ' "Handwritten no.".
        str_GridHeader_PARAGON_BROJ_2 = "bil nr." 'paragon
        str_GridHeader_ZASTITNI_KOD_1 = "ZKI"
        ' ZASTITNI_KOD_1 and _2 split "ZKI code" exactly as the one-line ZASTITNI_KOD holds it.
        str_GridHeader_ZASTITNI_KOD_2 = "code" '(ZKI)    
        str_GridHeader_RACUN_POVEZNICA_ID_1 = "Bill"
        str_GridHeader_RACUN_POVEZNICA_ID_2 = "link" 'povezanice
        str_GridHeader_POTROSNJA_PNP_1 = "Consumption"
        str_GridHeader_POTROSNJA_PNP_2 = "(PNP)" '(PNP)
        str_GridHeader_ID_PRIMKE_1 = "Invoice"
        str_GridHeader_ID_PRIMKE_2 = "ID" 'ID-prih. F. 
        str_GridHeader_BROJ_PRIMKE_1 = "Invoice"
        str_GridHeader_BROJ_PRIMKE_2 = "number" 'broj. Prih. F.         
        str_GridHeader_DATUM_PRIMKE_1 = "Invoice"
        str_GridHeader_DATUM_PRIMKE_2 = "date" 'datum prih. F.        
        str_GridHeader_GRUPA_SIROVINA_1 = "Material"
        str_GridHeader_GRUPA_SIROVINA_2 = "group" 'grupa sirovina
        str_GridHeader_NABAV_KOLICINA_1 = "Supply"
        str_GridHeader_NABAV_KOLICINA_2 = "quantity" 'nabav. količ.
        str_GridHeader_FINANCIJSKA_VRIJ_NABAVE_1 = "Financial"
        str_GridHeader_FINANCIJSKA_VRIJ_NABAVE_2 = "supply value" 'finan. Vrij. Nabav.        
        str_GridHeader_UTROSENA_KOLICINA_1 = "Spent"
        str_GridHeader_UTROSENA_KOLICINA_2 = "quantity" 'utroš. količ.
        str_GridHeader_UTROSENA_FIN_VRIJED_1 = "Fin.value"
        str_GridHeader_UTROSENA_FIN_VRIJED_2 = "spent" 'utrošena fin. vrijedno.
        str_GridHeader_SREDNJA_NAB_CIJENA_1 = "Average"
        str_GridHeader_SREDNJA_NAB_CIJENA_2 = "buy.price" 'sred. Nabav. cijena
        str_GridHeader_MINIMALNA_KOLICINA_1 = "Minimal"
        str_GridHeader_MINIMALNA_KOLICINA_2 = "quantity" 'minimalna količina
        str_GridHeader_CIJENA_SIROVINE_1 = "Mat.purch."
        str_GridHeader_CIJENA_SIROVINE_2 = "price" 'cijena sirovine
        str_GridHeader_PDV_GRUPA_1 = "VAT"
        str_GridHeader_PDV_GRUPA_2 = "group"
        str_GridHeader_NABAVNA_CIJENA_1 = "Buying"
        str_GridHeader_NABAVNA_CIJENA_2 = "price" 'nabav. cijena
        str_GridHeader_RED_BROJ_1 = "Num"
        ' RED_BROJ is split inside one word, "Num" over "ber". Joined with a space the parts would
        ' read "Num ber", so they only read correctly when each sits on its own row.
        str_GridHeader_RED_BROJ_2 = "ber" 'broj
        str_GridHeader_NAZIV_DOBAVLJACA_1 = "Supplier"
        str_GridHeader_NAZIV_DOBAVLJACA_2 = "name" 'naziv dobavljača
        str_GridHeader_NAZIV_TVRTKE_1 = "Company"
        str_GridHeader_NAZIV_TVRTKE_2 = "name" 'naziv tvrtke        
        str_GridHeader_KONTAKT_MOBITEL_1 = "Contact"
        str_GridHeader_KONTAKT_MOBITEL_2 = "mobile" 'kontakt-mobitel
        str_GridHeader_VRIJEME_REZERVACIJE_1 = "Reservation"
        str_GridHeader_VRIJEME_REZERVACIJE_2 = "time" 'vrijeme rezervacije
        str_GridHeader_VRIJEME_KREIRANJA_1 = "Creation"
        str_GridHeader_VRIJEME_KREIRANJA_2 = "time" 'vrijeme stvaranja
        str_GridHeader_KORISNIK_KARTICE_1 = "Card"
        str_GridHeader_KORISNIK_KARTICE_2 = "User" 'korisnik kartice
        str_GridHeader_BROJ_KARTICE_1 = "Card"
        str_GridHeader_BROJ_KARTICE_2 = "No." 'broj kartice
        str_GridHeader_KATEGORIJA_SIROVINE_1 = "Material"
        str_GridHeader_KATEGORIJA_SIROVINE_2 = "category" 'kategorija sirovine
        ' From here some headers use three parts, _1 to _3, one word per row.
        ' ZATECENO_STANJE_NA_SKLADISTU reads "Existing", "warehouse", "status" from top to bottom.
        str_GridHeader_ZATECENO_STANJE_NA_SKLADISTU_1 = "Existing"
        str_GridHeader_ZATECENO_STANJE_NA_SKLADISTU_2 = "warehouse"
        str_GridHeader_ZATECENO_STANJE_NA_SKLADISTU_3 = "status"
        str_GridHeader_STANJE_PREMA_BLAGAJNI_1 = "Status"
        str_GridHeader_STANJE_PREMA_BLAGAJNI_2 = "by"
        str_GridHeader_STANJE_PREMA_BLAGAJNI_3 = "counter"
        str_GridHeader_PROSJECNA_NABAVNA_CIJENA_1 = "Average"
        str_GridHeader_PROSJECNA_NABAVNA_CIJENA_2 = "buying"
        str_GridHeader_PROSJECNA_NABAVNA_CIJENA_3 = "price"
        ' This header is set in two parts only, "Difference" over "in status", between three-part
        ' neighbours.
        str_GridHeader_RAZLIKA_U_STANJU_NA_SKLADISTU_1 = "Difference"
        str_GridHeader_RAZLIKA_U_STANJU_NA_SKLADISTU_2 = "in status"
        str_GridHeader_KOLICINA_NA_SKLADISTU_1 = "Quantity"
        str_GridHeader_KOLICINA_NA_SKLADISTU_2 = "at"
        str_GridHeader_KOLICINA_NA_SKLADISTU_3 = "warehouse"
        ' SREDNJA_NABAVNA_CIJENA and PROSJECNA_NABAVNA_CIJENA both hold "Average", "buying",
        ' "price", while the two-part SREDNJA_NAB_CIJENA above uses "Average" over "buy.price".
        str_GridHeader_SREDNJA_NABAVNA_CIJENA_1 = "Average"
        str_GridHeader_SREDNJA_NABAVNA_CIJENA_2 = "buying"
        str_GridHeader_SREDNJA_NABAVNA_CIJENA_3 = "price"
        str_GridHeader_FINANCIJSKA_VRIJEDNOST_STANJA_1 = "Financial"
        str_GridHeader_FINANCIJSKA_VRIJEDNOST_STANJA_2 = "value"
        str_GridHeader_FINANCIJSKA_VRIJEDNOST_STANJA_3 = "status"
        str_GridHeader_ZATECENO_FIN_STANJE_1 = "Existing"
        str_GridHeader_ZATECENO_FIN_STANJE_2 = "financ."
        str_GridHeader_ZATECENO_FIN_STANJE_3 = "state"
        ' The middle and last rows here match those of ZATECENO_FIN_STANJE and RAZLIKA_FIN_STANJA
        ' ("financ." and "state"). Only the first row differs: "Existing", "Financ.", "Diff.".
        str_GridHeader_FIN_STANJE_BLAGAJNA_1 = "Financ."
        str_GridHeader_FIN_STANJE_BLAGAJNA_2 = "comput."
        str_GridHeader_FIN_STANJE_BLAGAJNA_3 = "state"
        str_GridHeader_RAZLIKA_FIN_STANJA_1 = "Diff."
        str_GridHeader_RAZLIKA_FIN_STANJA_2 = "financ."
        str_GridHeader_RAZLIKA_FIN_STANJA_3 = "state"
        ' RAZLIKA_POV_NAK spreads "Diff." "return" "amount" over three rows, while the one-line
        ' POV_NAK above holds "Ret.Amm.".
        str_GridHeader_RAZLIKA_POV_NAK_1 = "Diff."
        str_GridHeader_RAZLIKA_POV_NAK_2 = "return"
        str_GridHeader_RAZLIKA_POV_NAK_3 = "amount"
    End Sub
End Module
