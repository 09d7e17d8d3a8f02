' Supplies the Croatian wording for the service, administration and settings screens. A single
' routine with no parameters stores one string literal in each of a long run of variables, grouped
' by screen. No statement reads another variable or branches, so the order of the assignments does
' not affect the result, and a repeated call leaves the same values behind. Most names follow a
' few patterns: _main and _desc pairs hold an option title and its explanation, _Foptions values
' hold function-key hints, often split into _1 and _2 halves, Keyboard values hold input prompts,
' and MsgBox or Msg values hold questions and errors.
Partial Public Module mod_LANGUAGE
    ''' <summary>
    ''' Sets the Croatian strings for every group below in one pass and returns nothing. Each
    ''' statement stands alone, so a group can be moved, or an entry added or removed, without
    ''' affecting its neighbours. A new line only compiles if its target variable is declared
    ''' somewhere the module can reach, when Option Explicit is on, which is the Visual Basic
    ''' default. After this routine runs, each variable holds the text shown here until other code
    ''' assigns it again.
    ''' </summary>
    Public Sub SetLanguage_CROATIAN_SERVIS()

        ' Administrator list group. The key-hint text names F5 for insert, F6 for edit, F8 for
        ' delete and ESC for exit. It separates entries with four spaces, the same separator the
        ' other hint strings in this routine use, so new hints should keep that spacing to match.
        frm_Service_Administrator_Foption = "F5 - Upis    F6 - Izmjena    F8 - Briši    ESC - Izlaz"
        frm_Service_Administrator_MainLabel = "LISTA ADMINISTRATORA"
        frm_Service_Administrator_Description = "Lista administratora koji imaju dozvolu pristupa kontrolnom centru Blue POS programa."
        frm_Service_Administrator_AskDelete = "Brisanje odabranog administratora?"
        ' Wording for the refusal to delete the last administrator. The rule it states is that at
        ' least one administrator must always remain. This routine only supplies the text and
        ' performs no such check, so whatever does the check has to stay in line with this
        ' message.
        frm_Service_Administrator_DeleteError_LastAdmin = "Akcija brisanja nije dozvoljena. Mora postojati barem jedan administrator u Blue POS sistemu."

        ' Administrator detail group. The numbered LblStat_1 to LblStat_4 labels follow the field
        ' order: full name, password, repeated password and RF ID card. The numeric suffix, not
        ' the name, says which field a label belongs to.
        frm_admin_Details_LblMain = "DETALJI ADMINISTRATORA"
        frm_admin_Details_LblStat_1 = "Ime i prezime:"
        frm_admin_Details_LblStat_2 = "Šifra:"
        frm_admin_Details_LblStat_3 = "Šifra (ponovljena):"
        frm_admin_Details_LblStat_4 = "RF ID kartica:"
        ' The detail form's key hint lists ENTER to move on, F9 to accept changes and ESC to
        ' leave. This is the same three-key layout used by several other detail forms in this
        ' routine.
        frm_admin_Details_Foptions = "ENTER - Nastavak    F9 - Prihvati izmjene    ESC - Izlaz"
        ' Input prompts, one per field in the same order as the labels above. Each one asks the
        ' user to enter the named value: name, password, repeated password and card code.
        frm_admin_Details_Keyboard_IME_I_PREZIME = "Unesite ime i prezime administratora"
        frm_admin_Details_Keyboard_PASSWORD = "Unesite šifru administratora"
        frm_admin_Details_Keyboard_PASSWORD_REPEAT = "Ponovite šifru administratora"
        frm_admin_Details_Keyboard_RF_ID = "Unesite RF ID kod kartice administratora"
        ' Validation messages for the administrator form. All of them begin with the same "Akcija
        ' je zaustavljena." prefix, meaning the action was stopped, followed by the specific
        ' reason. New messages in this group should keep that prefix so the wording stays uniform.
        frm_admin_Details_Msg_EMPTY_NAME = "Akcija je zaustavljena. Definirajte ime i prezime administratora!"
        frm_admin_Details_Msg_EMPTY_PASSWORD = "Akcija je zaustavljena. Definirajte šifru administratora!"
        frm_admin_Details_Msg_PASSWORD_DONT_MATCH = "Akcija je zaustavljena. Ponovljena šifra ne odgovara glavnoj šifri administratora!"
        ' The limits written into these two messages are at least three digits for a password and
        ' at least five characters for an RF ID. They are plain text; nothing here enforces them.
        ' If the actual length checks change, these sentences must be edited by hand to match.
        frm_admin_Details_Msg_PASSWORD_TO_LOW = "Akcija je zaustavljena. Šifra mora sadržavati najmanje 3 broja!"
        frm_admin_Details_Msg_RF_ID_TO_LOW = "Akcija je zaustavljena. RF ID mora sadržavati najmanje 5 znakova!"
        ' Duplicate-card message. It says the RF ID code is already registered to another
        ' administrator, so card codes are described as unique across administrators.
        frm_admin_Details_Msg_RF_ID_DUPLICATED = "Akcija je zaustavljena. RF ID kod je već prisutan u Blue POS sustavu za drugog administratora!"

        ' Receipt print-layout group. A caption, a description and a key hint, which offers ENTER
        ' to change a setting and ESC to leave, are followed by many options. Each option is a
        ' pair: the _main value is a short upper-case title and the matching _desc value explains
        ' what turning it on does.
        str_Podes_IzgRac_Caption = "Postavke prikaza ispisa izlaznog računa"
        str_Podes_IzgRac_MainDescription = "Blue POS pruža mogućnost da korisnik može definirati izgled ispisa izlaznog računa prema svojim željama."
        str_Podes_IzgRac_Foptions = "ENTER - Izmjeni postavku    ESC - Izlaz"
        str_Podes_IzgledRacuna_LblStat_CENTERED_HEADER_main = "CENTRIRANO ZAGLAVLJE"
        ' Both the centred header here and the centred closing text further down are marked in
        ' their descriptions as applying to POS printing only, not A4.
        str_Podes_IzgledRacuna_LblStat_CENTERED_HEADER_desc = "Da li se podaci o tvrtci i objektu prikazuju na sredini ispisa računa (samo za POS ispis)."
        str_Podes_IzgledRacuna_LblStat_HEADER_SHOW_COMPANY_VLASNIK_main = "PRIKAZ VLASNIKA TVRTKE"
        str_Podes_IzgledRacuna_LblStat_HEADER_SHOW_COMPANY_VLASNIK_desc = "Da li se na ispisu računa prikazuje ime vlasnika tvrtke ili obrta."
        str_Podes_IzgledRacuna_LblStat_ARTIKLI_RACUNA_2_LINIJE_main = "ISPIS STAVKI U 2 REDA"
        ' This description repeats its own title before the explanation, unlike most pairs in the
        ' group. The explanation says two-line items let articles with longer names print
        ' correctly.
        str_Podes_IzgledRacuna_LblStat_ARTIKLI_RACUNA_2_LINIJE_desc = "ISPIS STAVKI U 2 REDA - Da li se u ispisu računa stavke ispisuju u 2 reda. To omogućuje ispravan ispis artikala sa dužim nazivom."
        str_Podes_IzgledRacuna_LblStat_ZKI_JIR_2_LINIJE_main = "FISKALIZACIJA - ZKI I JIR U 2 REDA"
        ' Printing the fiscal ZKI and JIR numbers on two lines is described as a way to keep those
        ' long numbers fully visible on the receipt.
        str_Podes_IzgledRacuna_LblStat_ZKI_JIR_2_LINIJE_desc = "Da li se ZKI i JIR brojevi ispisuju u 2 reda. Na taj način se izbjegava potencijalna greška da ti brojevi nisu u potpunosti vidljivi na računu."
        str_Podes_IzgledRacuna_LblStat_AUTO_LADICA_main = "AUTOMATSKO OTVARANJE LADICE"
        ' The automatic cash-drawer option is described as having no effect for printers that
        ' print through a Windows driver. Any change to which printer types support the drawer
        ' should be mirrored here.
        str_Podes_IzgledRacuna_LblStat_AUTO_LADICA_desc = "Da li se nakon svakog izdavanja računa automatski otvara ladica. Ta opcija ne vrijedni za printere koji ispisuju račun preko win. driver-a."
        str_Podes_IzgledRacuna_LblStat_SHOW_STOL_NUMBER_main = "PRIKAZ OZNAKE STOLA"
        str_Podes_IzgledRacuna_LblStat_SHOW_STOL_NUMBER_desc = "Da li se na ispisu računa prikazuje oznaka (broj) stola."
        str_Podes_IzgledRacuna_LblStat_SHOW_STOL_NAME_main = "PRIKAZ NAZIVA STOLA"
        str_Podes_IzgledRacuna_LblStat_SHOW_STOL_NAME_desc = "Da li se na ispisu računa prikazuje potpuni naziv stola."
        str_Podes_IzgledRacuna_LblStat_SHOW_KONOBAR_NAME_main = "PRIKAZ IMENA KONOBARA"
        str_Podes_IzgledRacuna_LblStat_SHOW_KONOBAR_NAME_desc = "Da li se na ispisu računa prikazuje ime i prezime konobara."
        str_Podes_IzgledRacuna_LblStat_SHOW_KASA_main = "PRIKAZ NAZIVA KASE"
        str_Podes_IzgledRacuna_LblStat_SHOW_KASA_desc = "Da li se na ispisu računa prikazuje oznaka blagajne sa koje je izdan račun."
        str_Podes_IzgledRacuna_LblStat_SHOW_OSOBA_main = "PRIKAZ OSOBE"
        ' The person block is described as printing the person's name, address, place, OIB and an
        ' optional note. Adding or removing a printed field should be reflected in this sentence.
        str_Podes_IzgledRacuna_LblStat_SHOW_OSOBA_desc = "Da li se na ispisu računa prikazuje osoba za koju se izdan račun. Ispis uključuje ime i prezime osobe, adresu, mjesto, OIB te eventualnu napomenu za osobu."
        str_Podes_IzgledRacuna_LblStat_CENTERED_BOTTOM_main = "CENTRIRANI ZAVRŠNI TEKST"
        str_Podes_IzgledRacuna_LblStat_CENTERED_BOTTOM_desc = "Da li se završni tekst prikazuje na sredini ispisa računa (samo za POS ispis)."
        str_Podes_IzgledRacuna_LblStat_GRUPIRANJE_STAVKI_main = "GRUPIRANJE STAVKI RAČUNA"
        ' Grouping merges receipt items that share both the same price and the same tax group.
        ' Items differing in either one stay on separate lines.
        str_Podes_IzgledRacuna_LblStat_GRUPIRANJE_STAVKI_desc = "Da li se kod ispisa računa grupiraju stavke sa istom cijenom i poreznom grupom."
        str_Podes_IzgledRacuna_LblStat_SHOW_PLAVO_INFO_main = "PRIKAZ PROIZVOĐAČA"
        str_Podes_IzgledRacuna_LblStat_SHOW_PLAVO_INFO_desc = "Da li se na dnu ispisa računa prikazuje naziv proizvođača."
        str_Podes_IzgledRacuna_LblStat_TEXT_VALJANOST_RACUNA_main = "TEKST VALJANOSTI RAČUNA"
        ' This pair and the next one refer to each other. The validity text defined here is only
        ' printed according to the mode chosen by the PRIKAZ VALJANOSTI RAČUNA option, and each
        ' description quotes the other's title. Renaming either title means updating the other
        ' description to match.
        str_Podes_IzgledRacuna_LblStat_TEXT_VALJANOST_RACUNA_desc = "Da li se na ispisu računa prikazuje tekst o valjanosti koji može biti npr. račun je pravovaljan bez potpisa i pečata (potrebno je uključiti opciju PRIKAZ VALJANOSTI RAČUNA da se definira na koji format ispisa POS/A4 se prikazuje poruka)."
        str_Podes_IzgledRacuna_LblStat_SHOW_VALJANOST_RACUNA_main = "PRIKAZ VALJANOSTI RAČUNA"
        ' The display mode values written here are 0 off, 1 POS printout only, 2 both POS and A4,
        ' and 3 A4 only. For example, setting the value to 2 prints the validity text on both
        ' kinds of receipt. Any new mode needs a new entry in this sentence.
        str_Podes_IzgledRacuna_LblStat_SHOW_VALJANOST_RACUNA_desc = "Definiranje pod kojim uvjetima se prikazuje tekst o valjanosti računa. Moguće vrijednosti su: 0 - Isključeno, 1 - Prikazuje se na POS ispisu, 2 - Prikazuje se na POS i A4 ispisu, 3 - Prikazuje se na A4 ispisu (Tekst prikaza se definira u opciji TEKST VALJANOSTI RAČUNA)."
        str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_1_main = "ZAVRŠNI TEKST RAČUNA (PRVI)"
        ' Three free closing texts for the bottom of the receipt, all marked POS-only. Only the
        ' second one carries BOLD in its title, which separates it from the first and third.
        str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_1_desc = "Proizvoljni tekst (prvi) koji se prikazuje na dnu računa (samo za POS ispis)."
        str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_2_main = "ZAVRŠNI TEKST RAČUNA (DRUGI) BOLD"
        str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_2_desc = "Proizvoljni tekst (drugi) koji se prikazuje na dnu računa (samo za POS ispis)."
        str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_3_main = "ZAVRŠNI TEKST RAČUNA (TREĆI)"
        str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_3_desc = "Proizvoljni tekst (treći) koji se prikazuje na dnu računa (samo za POS ispis)."
        str_Podes_IzgledRacuna_LblStat_PRINT_RACUN_DUPLO_main = "DUPLI ISPIS RAČUNA"
        ' The duplicate-print option is described as printing each receipt twice when it is
        ' created.
        str_Podes_IzgledRacuna_LblStat_PRINT_RACUN_DUPLO_desc = "Da li se prilikom kreiranja račun ispisuje 2 puta."
        ' The images come in three blocks: company logo, an extra image at the bottom of the bill,
        ' and the HUB3 barcode. Each on/off option is followed by width and height pairs. The size
        ' variables have no LblStat_ infix, so references to them must use the exact names shown.
        str_Podes_IzgledRacuna_LblStat_SHOW_IMAGE_LOGO_main = "ISPIS LOGO SLIKE TVRTKE"
        ' Both the logo and the extra bill image are described as available only for printers that
        ' print through a Windows driver.
        str_Podes_IzgledRacuna_LblStat_SHOW_IMAGE_LOGO_desc = "Da li se ispisuje logo tvrtke na računu (samo za printere koji vrše ispis preko win. drivera)."
        str_Podes_IzgledRacuna_LOGO_WIDTH_main = "ŠIRINA ISPISA LOGO SLIKE"
        str_Podes_IzgledRacuna_LOGO_WIDTH_desc = "Širina logo slike koja se ispisuje na računu."
        str_Podes_IzgledRacuna_LOGO_HEIGHT_main = "VISINA ISPISA LOGO SLIKE"
        str_Podes_IzgledRacuna_LOGO_HEIGHT_desc = "Visina logo slike koja se ispisuje na računu."
        str_Podes_IzgledRacuna_LblStat_SHOW_IMAGE_BILL_main = "ISPIS SLIKE NA RAČUNU"
        str_Podes_IzgledRacuna_LblStat_SHOW_IMAGE_BILL_desc = "Da li se ispisuje dodatna slika na dnu računa (samo za printere koji vrše ispis preko win. drivera)."
        str_Podes_IzgledRacuna_BILL_IMAGE_WIDTH_main = "ŠIRINA ISPISA SLIKE NA RAČUNU"
        str_Podes_IzgledRacuna_BILL_IMAGE_WIDTH_desc = "Širina slike koja se ispisuje na dnu računa."
        str_Podes_IzgledRacuna_BILL_IMAGE_HEIGHT_main = "VISINA ISPISA SLIKE NA RAČUNU"
        str_Podes_IzgledRacuna_BILL_IMAGE_HEIGHT_desc = "Visina slike koja se ispisuje na dnu računa."
        str_Podes_IzgledRacuna_LblStat_SHOW_IMAGE_BARCODE_main = "ISPIS SLIKE HUB3 BAR KODA"
        ' The HUB3 barcode is described as allowing payment by photo order and as requiring an
        ' IBAN in the user's licence, so its description should change if that requirement
        ' changes.
        str_Podes_IzgledRacuna_LblStat_SHOW_IMAGE_BARCODE_desc = "Da li se ispisuje HUB3 barkod preko kojeg je moguće vršiti plaćanje Foto nalogom (zahtjeva IBAN broj u licenci korisnika)."
        str_Podes_IzgledRacuna_BARCODE_WIDTH_main = "ŠIRINA ISPISA BARKOD SLIKE"
        str_Podes_IzgledRacuna_BARCODE_WIDTH_desc = "Širina barkoda koja se ispisuje na računu."
        str_Podes_IzgledRacuna_BARCODE_HEIGHT_main = "VISINA ISPISA BARKOD SLIKE"
        str_Podes_IzgledRacuna_BARCODE_HEIGHT_desc = "Visina barkoda koja se ispisuje na računu."
        str_Podes_IzgledRacuna_LblStat_SHOW_REPREZENTACIJA_POTPIS_main = "REPREZENTACIJA - POTPIS"
        ' The signature line is described as applying only to receipts whose payment type is
        ' REPREZENTACIJA.
        str_Podes_IzgledRacuna_LblStat_SHOW_REPREZENTACIJA_POTPIS_desc = "Da li se kod ispisa računa čija je vrsta plaćanja REPREZENTACIJA prikazuje mjesto za potpis voditelja."
        str_Podes_IzgledRacuna_LblStat_SHOW_NAPOMENA_main = "PRIKAZ NAPOMENE NA RAČUNU"
        str_Podes_IzgledRacuna_LblStat_SHOW_NAPOMENA_desc = "Da li se na ispisu računa prikazuje napomena za račun."
        str_Podes_IzgledRacuna_LblStat_SHOW_KOPIJA_RACUNA_main = "PRIKAZ KOPIJE RAČUNA"
        ' Unlike the yes/no wording of most descriptions, this one states an effect: every receipt
        ' printed again later is marked as a copy.
        str_Podes_IzgledRacuna_LblStat_SHOW_KOPIJA_RACUNA_desc = "Na svim računima koji su naknadno ispisani na pisač, biti će prikazana informacija da se radi o kopiji računa."
        str_Podes_IzgledRacuna_LblStat_TEXT_VIRMAN_R1_IBAN_main = "IBAN VIRMANSKIH/R1 RAČUNA"
        ' The IBAN list and the extra text are described as appearing only on transfer (virmanski)
        ' and R1 receipts. The second description states outright that other receipts never show
        ' the text.
        str_Podes_IzgledRacuna_LblStat_TEXT_VIRMAN_R1_IBAN_desc = "Jedan ili više IBAN brojeva koji se prikazuju na ispisu Virmanskih i R1 računa."
        str_Podes_IzgledRacuna_LblStat_TEXT_VIRMAN_R1_TEXT_main = "TEKST VIRMANSKIH/R1 RAČUNA"
        str_Podes_IzgledRacuna_LblStat_TEXT_VIRMAN_R1_TEXT_desc = "Dodatni tekst koji se prikazuje na ispisu Virmanskih i R1 računa. Ne prikazuje se na računima koji nisu Virmanski ili R1 računi."
        str_Podes_IzgledRacuna_LblStat_PRINT_OPTIONS_ZA_RACUN_main = "ISPIS RAČUNA SA OPCIJAMA"
        ' Both print-with-options descriptions state the fallback: with the option off, the
        ' receipt goes to the POS printer. The second pair limits that choice to transaction-only
        ' receipts.
        str_Podes_IzgledRacuna_LblStat_PRINT_OPTIONS_ZA_RACUN_desc = "Da li se prilikom izdavanja računa u konbarskom dijelu programa prikazuje opcija ispisa računa na POS ili A4 pisač. Ukoliko je ova opcija isključena, ispis se vrši na POS printer."
        str_Podes_IzgledRacuna_LblStat_PRINT_OPTIONS_VIRMANSKI_RACUN_main = "ISPIS TRANSAKCIJSKOG RAČUNA SA OPCIJAMA"
        str_Podes_IzgledRacuna_LblStat_PRINT_OPTIONS_VIRMANSKI_RACUN_desc = "Da li se prilikom izdavanja SAMO TRANSAKCIJSKOG RAČUNA u konbarskom dijelu programa prikazuje opcija ispisa računa na POS ili A4 pisač. Ukoliko je ova opcija isključena, ispis se vrši na POS printer."
        str_Podes_IzgledRacuna_LblStat_PRINT_RACUN_PRINTERI_NARUDZBA_main = "POS ISPIS - PRINTERI NARUDŽBE"
        ' The description says each receipt printed on the POS printer is also sent to every order
        ' printer.
        str_Podes_IzgledRacuna_LblStat_PRINT_RACUN_PRINTERI_NARUDZBA_desc = "Da li se prilikom ispisa računa na POS printer taj račun ispisuje i na sve printere za narudžbu."
        str_Podes_IzgledRacuna_LblStat_TEXT_FOOTER_A4_main = "A4 RAČUN - FOOTER TEKST"
        ' The example footer sits in single quotes inside a double-quoted literal. Visual Basic
        ' needs no escaping for single quotes; only a double quote inside the text would have to
        ' be doubled.
        str_Podes_IzgledRacuna_LblStat_TEXT_FOOTER_A4_desc = "Tekst koji se prikazuje u footer-u A4 računa. To je primjerice tekst 'Registrirano na trgovačkom sudu u Splitu, temeljni kapital itd ...'."
        str_Podes_IzgledRacuna_LblStat_A4_PRINT_FORMAT_main = "A4 FORMAT PAPIRA ZA RAČUN"
        ' The paper format values are given as 0 for A4 and 1 for A5. Any further format needs its
        ' number added to this sentence.
        str_Podes_IzgledRacuna_LblStat_A4_PRINT_FORMAT_desc = "Da li se prilikom ispisa računa na A4 printer koristi format papira A4 ili A5. Dostupne su opcije: 0-A4, 1-A5."

        ' Order print-layout group. It uses the same caption, description and key-hint shape as
        ' the receipt group, but the option titles here are mixed case with a "NARUDŽBA -" prefix.
        str_Podes_IzgNarudzbe_Caption = "Postavke prikaza ispisa narudžbe"
        str_Podes_IzgNarudzbe_MainDescription = "Blue POS pruža mogućnost da korisnik može definirati izgled ispisa narudžbe prema svojim željama."
        str_Podes_IzgNarudzbe_Foptions = "ENTER - Izmjeni postavku    ESC - Izlaz"
        str_Podes_IzgledNarudzbe_LblStat_Print_NASLOV_BOLD_main = "NARUDŽBA - Naslov Bold"
        str_Podes_IzgledNarudzbe_LblStat_Print_NASLOV_BOLD_desc = "Da li se na ispisu narudžbe naslov NARUDŽBA prikazuje sa bold fontom ili ne."
        str_Podes_IzgledNarudzbe_LblStat_Print_STAVKE_2_REDA_main = "NARUDŽBA - Stavke u 2 reda"
        str_Podes_IzgledNarudzbe_LblStat_Print_STAVKE_2_REDA_desc = "Da li se stavke narudžbe ispisuju u 2 reda."
        str_Podes_IzgledNarudzbe_LblStat_Print_FONT_STAVKI_main = "NARUDŽBA - Font stavki"
        ' The font choice is described as applying only when an order is printed without prices.
        ' The values are 1 normal, 2 Bold1 and 3 Bold2, the same three font names the printer
        ' settings prompts use further down.
        str_Podes_IzgledNarudzbe_LblStat_Print_FONT_STAVKI_desc = "Definicija koji font se koristi prilikom ispisa stavki narudžbe (samo u slučaju kad se narudžba ispisuje bez cijena). Dostupne su opcije: 1 - Normal font, 2 - Bold1 font, 3 - Bold2 font."
        str_Podes_IzgledNarudzbe_LblStat_SHOW_BROJ_UKUPNI_main = "NARUDŽBA - Prikaz ukupnog broja"
        ' Both order-number options state that saving orders must also be switched on in the basic
        ' program options. The daily number is described as restarting at 1 each day, while the
        ' total number is not.
        str_Podes_IzgledNarudzbe_LblStat_SHOW_BROJ_UKUPNI_desc = "Opcija ispisa ukupnog broja narudžbe. Osim ove opcije, potrebno je uključiti i opciju pohrane narudžbi u osnovnim opcijama programa."
        str_Podes_IzgledNarudzbe_LblStat_SHOW_BROJ_DNEVNI_main = "NARUDŽBA - Prikaz dnevnog broja"
        str_Podes_IzgledNarudzbe_LblStat_SHOW_BROJ_DNEVNI_desc = "Opcija ispisa dnevnog broja narudžbe (koji za svaki dan počinje od broja 1). Osim ove opcije, potrebno je uključiti i opciju pohrane narudžbi u osnovnim opcijama programa."
        str_Podes_IzgledNarudzbe_LblStat_ISPIS_PONISTAVANJA_PREKO_ANDROIDA_main = "NARUDŽBA - Ispis poništavanja Android"
        ' This option covers only orders cancelled from an Android device. It decides whether the
        ' cancellation is printed on the POS printer.
        str_Podes_IzgledNarudzbe_LblStat_ISPIS_PONISTAVANJA_PREKO_ANDROIDA_desc = "Da li se prilikom poništavanja narudžbe preko Android uređaja poništena narudžba ispisuje na POS pisač ili ne."

        ' Offer print group. The three closing texts have titles only; no _desc values are set for
        ' them in this group.
        str_Podes_IzgPonude_Lbl_Main = "POSTAVKE ISPISA PONUDE"
        str_Podes_IzgPonude_Foptions = "ENTER - Izmjeni postavku    ESC - Izlaz"
        str_Podes_IzgPonude_LblStat_ZAVRSNI_TEXT_1_main = "ZAVRŠNI TEKST 1"
        str_Podes_IzgPonude_LblStat_ZAVRSNI_TEXT_2_main = "ZAVRŠNI TEKST 2"
        str_Podes_IzgPonude_LblStat_ZAVRSNI_TEXT_3_main = "ZAVRŠNI TEKST 3"


        ' Extra report print settings, with the same title-and-description pairs. Here the
        ' variables use a lower-case lbl_stat infix.
        frm_SetPrint_Caption = "Dodatne postavke ispisa izvještaja"
        frm_SetPrint_Headline = "DODATNE OPCIJE ISPISA"
        frm_SetPrint_description = "Blue POS nudi mogućnost definiranja ispisa izvještaja po vlastitoj želji na način da se određene informacije uključe ili isključe iz prikaza."
        frm_SetPrint_Foptions = "ENTER - Izmjena postavke    ESC - Izlaz"
        frm_SetPrint_lbl_stat_SHOW_VRIJEME_ISPISA_main = "VRIJEME ISPISA"
        frm_SetPrint_lbl_stat_SHOW_VRIJEME_ISPISA_desc = "Prikaz nadnevka i vremena na svakom izvještaju u Blue POS sustavu."
        frm_SetPrint_lbl_stat_SHOW_GRAF_A4_main = "ISPIS GRAFA"
        frm_SetPrint_lbl_stat_SHOW_GRAF_A4_desc = "Grafički prikaz pojedinih izvještaja na A4 formatu ispisa."
        frm_SetPrint_lbl_stat_AUTOPRINT_SLEEP_LISTA_RACUNA_main = "PAUZA IZMEĐU ISPISA RAČUNA"
        ' These two pauses set how long the system waits between prints during automatic printing,
        ' one for receipt lists and one for material reports. Neither text gives a unit.
        frm_SetPrint_lbl_stat_AUTOPRINT_SLEEP_LISTA_RACUNA_desc = "Kod automatskog ispisa više računa, ovom opcijom se definira koliko sustav čeka između dva ispisa."
        frm_SetPrint_lbl_stat_AUTOPRINT_SLEEP_DNEVNO_MATERIJALNO_main = "PAUZA IZMEĐU ISPISA MAT. IZVJ."
        frm_SetPrint_lbl_stat_AUTOPRINT_SLEEP_DNEVNO_MATERIJALNO_desc = "Kod automatskog ispisa materijalnog izvještaja, ovom opcijom se definira koliko sustav čeka između dva ispisa."
        frm_SetPrint_lbl_stat_FIN_KONOBARI_PLACANJA_INDEX_main = "FIN.IZVJ PO KONOBARIMA PLAĆANJA"
        ' The values written here are 0 to show detailed payment types and 1 to show system
        ' payment types in the financial report by waiter and payment.
        frm_SetPrint_lbl_stat_FIN_KONOBARI_PLACANJA_INDEX_desc = "Opcija da li se u financijskom izvještaju po konobarima i plaćanjima prikazuju detaljna ili sistemska vrsta plaćanja. Dostupne su opcije: 0 - Prikaz detaljnih vrsta plaćanja, 1 - Prikaz sistemskih vrsta plaćanja."
        frm_SetPrint_lbl_stat_TEXT_ZAGLAVLJE_1_main = "DODATNI TEXT ZAGLAVLJA 1"
        ' The two extra header texts have identical descriptions and differ only by the number in
        ' their titles. Both are described as appearing in the header of every printout.
        frm_SetPrint_lbl_stat_TEXT_ZAGLAVLJE_1_desc = "Dodatni tekst koji se prikazuje u zaglavlju svih ispisa."
        frm_SetPrint_lbl_stat_TEXT_ZAGLAVLJE_2_main = "DODATNI TEXT ZAGLAVLJA 2"
        frm_SetPrint_lbl_stat_TEXT_ZAGLAVLJE_2_desc = "Dodatni tekst koji se prikazuje u zaglavlju svih ispisa."
        frm_SetPrint_lbl_stat_SHOW_POREZI_main = "PRIKAZ POREZA NA IZVJEŠTAJIMA"
        ' The tax option is described as covering every report, showing VAT (PDV) values and their
        ' recapitulation.
        frm_SetPrint_lbl_stat_SHOW_POREZI_desc = "Da li se na svim izvještajima prikazuju vrijednosti i rekapitulacije PDV poreza."

        ' Titles for the calculator and calendar dialogs.
        str_frmCalculator_Caption = "Kalkulator"

        frmServ_Kalendar_Caption = "Kalendar"

        ' POS printer settings for receipts. The description names COM and LPT interfaces and
        ' printing to a file. The keyboard prompts that follow cover port number and speed, line
        ' delay, code page, blank lines, the three font sizes, left margin and strip width.
        str_Podes_Tiskaci_Caption_GLAVNI_TISKAC = "Definiranje POS pisača za izdavanje računa"
        str_Podes_Tiskaci_MainLabel = "Opcija definiranja sučelja za ispis na POS pisač. Blue POS program pruža mogućnost ispisa na POS pisače preko COM/LPT sučelja te ispis u datoteku."
        str_Podes_Tiskaci_Gbox_Main_GLAVNI_TISKAC = "Parametri POS pisača za račun"
        str_Podes_Tiskaci_Keyboard_COM_NR = "Unesite broj COM porta."
        str_Podes_Tiskaci_Keyboard_COM_SPEED = "Unesite brzinu COM porta."
        str_Podes_Tiskaci_Keyboard_TISAK_KASNJENJE = "Unesite kašnjenje linije ispisa."
        str_Podes_Tiskaci_Keyboard_KODNA_STRANICA = "Unesite kodnu stranicu tiska."
        str_Podes_Tiskaci_Keyboard_BR_PRAZNIH_LINIJA = "Unesite broj praznih linija."
        str_Podes_Tiskaci_Keyboard_FONT_NORMAL = "Unesite veličinu fonta NORMAL."
        str_Podes_Tiskaci_Keyboard_FONT_BOLD_1 = "Unesite veličinu fonta BOLD 1."
        str_Podes_Tiskaci_Keyboard_FONT_BOLD_2 = "Unesite veličinu fonta BOLD 2."
        str_Podes_Tiskaci_Keyboard_LIJEVA_MARGINA = "Lijeva margina ispisa"
        str_Podes_Tiskaci_Keyboard_SIRINA_TRAKE = "Širina trake ispisa"
        ' Key hints come in _1 and _2 halves for each screen state: read-only, default edit and
        ' one edit state per selectable field. In every edit state the second half is the same F9
        ' accept and ESC cancel text, while the first half names what F4 selects in that state.
        str_Podes_Tiskaci_Foptions_ReadOnly_1 = "F6 - Izmjena    F7 - Ispis test stranice"
        str_Podes_Tiskaci_Foptions_ReadOnly_2 = "ESC - Izlaz"
        str_Podes_Tiskaci_Foptions_Edit_Default_1 = "ENTER - Nastavak"
        str_Podes_Tiskaci_Foptions_Edit_Default_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        str_Podes_Tiskaci_Foptions_Edit_Interface_1 = "F4 - Odaberi sučelje za pisač    ENTER - Nastavak"
        str_Podes_Tiskaci_Foptions_Edit_Interface_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        str_Podes_Tiskaci_Foptions_Edit_ComSpeed_1 = "F4 - Odaberi brzinu porta    ENTER - Nastavak"
        str_Podes_Tiskaci_Foptions_Edit_ComSpeed_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        str_Podes_Tiskaci_Foptions_Edit_PrinterType_1 = "F4 - Odaberi pisač    ENTER - Nastavak"
        str_Podes_Tiskaci_Foptions_Edit_PrinterType_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        str_Podes_Tiskaci_Foptions_Edit_MjOtpreme_1 = "F4 - Odaberi lok. isporuke     ENTER - Nastavak"
        str_Podes_Tiskaci_Foptions_Edit_MjOtpreme_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        str_Podes_Tiskaci_Foptions_Edit_NazivPrintera_1 = "F4 - Odaberi windows printer    ENTER - Nastavak"
        str_Podes_Tiskaci_Foptions_Edit_NazivPrintera_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        str_Podes_Tiskaci_Foptions_Edit_FontSelect_1 = "F4 - Odaberi font    ENTER - Nastavak"
        str_Podes_Tiskaci_Foptions_Edit_FontSelect_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        ' One error per interface type. COM needs port, speed and printer type, LPT needs port and
        ' printer type, and a driver printer needs every field filled in.
        str_Podes_Tiskaci_Msgbox_ERROR_COM = "Odaberite broj COM porta, brzinu te tip pisača."
        str_Podes_Tiskaci_Msgbox_ERROR_LPT = "Odaberite broj LPT porta te tip pisača."
        str_Podes_Tiskaci_Msgbox_ERROR_DRIVER = "Popunite sva polja u definiciji pisača."
        ' The paper-size note says the margin and width fields should be left empty to use the
        ' dimensions from the printer driver instead.
        str_Podes_Tiskaci_Description_PaperSize = "Opcija definiranja lijeve margine početka ispisa te širina trake za ispis. Ukoliko želite koristiti navedene postavke dimenzija trake direktno iz drivera za printer, donje postavke trebaju biti prazne."

        ' Language screen strings. The three language names are Croatian, English and Italian,
        ' each written in Croatian, and the key hint offers F6 to change the language.
        str_Podes_Jezik_Caption = "Jezik programa"
        str_Podes_Jezik_Description = "Blue POS pruža mogućnost odabira specifičnog jezika za rad sa blagajnom. Sve opcije u programu kao i ispis izvještaja će biti na odabranom jeziku."
        str_Podes_Jezik_LblStat_1 = "Trenutni jezik:"
        frm_Podes_Jezik_Foptions = "F6 - Izmjena jezika    ESC - Izlaz"
        str_Podes_Jezik_CROATIAN = "Hrvatski"
        str_Podes_Jezik_ENGLISH = "Engleski"
        str_Podes_Jezik_ITALIAN = "Talijanski"

        ' Table display group. The colour choices are written as 1 blue, 2 yellow and 3 grey.
        ' Table sizes are stated in pixels with an allowed range of 60 to 250. Those bounds are
        ' text only, so a changed limit must be edited here as well.
        str_Podes_StoloviPrikaz_Caption = "Prikaz stolova"
        str_Podes_StoloviPrikaz_Headline = "GRAFIČKI PRIKAZ STOLOVA"
        str_Podes_StoloviPrikaz_Description = "Blue POS pruža opciju definiranja boje prikaza te dimenzije svake vrste stolova u prikazu terasa."
        str_Podes_StoloviPrikaz_LblStat_1 = "Boja stolova u terasama:"
        str_Podes_StoloviPrikaz_LblStat_2 = "1 - Plava    2 - Žuta    3 - Siva"
        str_Podes_StoloviPrikaz_LblStat_3 = "Dimenzije stolova izraženi su u pixelima (px) a mogu imati vrijednost od 60-250."
        str_Podes_StoloviPrikaz_Foptions_1_ReadOnly = ""
        ' This screen's key hints are split by state: a read-only pair offering F6 to edit and ESC
        ' to leave, and an edit pair offering ENTER, F9 to accept and ESC to cancel.
        str_Podes_StoloviPrikaz_Foptions_2_ReadOnly = "F6 - Izmjena    ESC - Izlaz"
        str_Podes_StoloviPrikaz_Foptions_1_Edit = "ENTER - Nastavak    F9 - Prihvati izmjene"
        str_Podes_StoloviPrikaz_Foptions_2_Edit = "ESC - Odustani"
        str_Podes_StoloviPrikaz_DimenzijaStola_KeyboardText = "Unesite dimenziju stola"
        str_Podes_StoloviPrikaz_BojaStola_KeyboardText = "Definirajte boju stola"

        ' Rights group for two roles. Caption, main label and description each come in a KONOBAR
        ' (waiter) and a VODITELJ (manager) variant. The key hint and the option titles that
        ' follow carry neither suffix.
        str_Podes_KonDio_Caption_KONOBAR = "Podešavanje prava konobara"
        str_Podes_KonDio_LblMain_KONOBAR = "PRAVA KONOBARA"
        str_Podes_KonDio_Description_KONOBAR = "Blue POS pruža mogućnost definiranja prava konobara na način da se specifične opcije programa konobaru mogu dozvoliti ili zabraniti."
        str_Podes_KonDio_Caption_VODITELJ = "Podešavanje prava voditelja"
        str_Podes_KonDio_LblMain_VODITELJ = "PRAVA VODITELJA"
        str_Podes_KonDio_Description_VODITELJ = "Blue POS pruža mogućnost definiranja prava voditelja na način da se specifične opcije programa voditelju mogu dozvoliti ili zabraniti."
        str_Podes_KonDio_Foptions = "ENTER - Izmjeni postavku    ESC - Izlaz"
        ' The option titles start with an area prefix such as IZVJEŠTAJ (report), RAČUN (receipt),
        ' OTVORENI RAČUN (open receipt), PRIJAVA RADA (login), SKLADIŠTE (warehouse),
        ' FISKALIZACIJA, NARUDŽBA (order) or PONUDE (offers), which groups them by area. No _desc
        ' values are set for them.
        str_Podes_KonDio_LblStat_DNEVNI_PROMET_KONOBARA_main = "IZVJEŠTAJ - Dnevni promet konobara"
        str_Podes_KonDio_LblStat_DNEVNI_PROMET_UKUPNO_main = "IZVJEŠTAJ - Ukupan dnevni promet"
        str_Podes_KonDio_LblStat_KNJIGA_DNEVNIH_PROMETA_main = "IZVJEŠTAJ - Knjiga dnevnih prometa"
        str_Podes_KonDio_LblStat_STORNIRANJE_RACUNA_main = "RAČUN - Mogućnost storniranja računa"
        str_Podes_KonDio_LblStat_POPUST_NA_RACUN_POSTOTAK_main = "RAČUN - Popust na račun (postotak)"
        str_Podes_KonDio_LblStat_POPUST_NA_RACUN_POPUSTNE_CIJENE_main = "RAČUN - Popust na račun (pop.cijene)"
        str_Podes_KonDio_LblStat_DODJELA_OTVORENIH_RACUNA_main = "OTVORENI RAČUN - Mogućnost dodjele"
        str_Podes_KonDio_LblStat_PRISTUP_SVIM_OTVORENIM_RACUNA_main = "OTVORENI RAČUN - Pristup svim"
        str_Podes_KonDio_LblStat_LOGIN_SIFRA_main = "PRIJAVA RADA - Pomoću upisa šifre"
        str_Podes_KonDio_LblStat_LOGIN_KARTICA_main = "PRIJAVA RADA - Pomoću RF ID kartice"
        str_Podes_KonDio_LblStat_SKLADISTE_PRIMKE_main = "SKLADIŠTE - Pristup primkama"
        str_Podes_KonDio_LblStat_SKLADISTE_PREGLED_main = "SKLADIŠTE - Pristup stanju skladišta"
        str_Podes_KonDio_LblStat_IZMJENA_CIJENE_ARTIKLA_main = "RAČUN - Izmjena cijene artikla"
        str_Podes_KonDio_LblStat_FISKALIZACIJA_STATUS_main = "FISKALIZACIJA - Pristup statusu"
        str_Podes_KonDio_LblStat_DNEVNA_PRODAJA_ARTIKALA_main = "IZVJEŠTAJ - Dnevna prodaja artikala"
        str_Podes_KonDio_LblStat_IZDAVANJE_NARUDZBE_main = "NARUDŽBA - Izdavanje narudžbi"
        str_Podes_KonDio_LblStat_BRISANJE_NARUCENIH_STAVKI_main = "NARUDŽBA - Brisanje naručenih stavki"
        str_Podes_KonDio_LblStat_PONISTAVANJE_NARUDZBE_main = "NARUDŽBA - Poništavanje narudžbi"
        str_Podes_KonDio_LblStat_PORUKA_NARUDZBE_main = "NARUDŽBA - Ispis poruka narudžbe"
        str_Podes_KonDio_LblStat_IZMJENA_VRSTE_PLACANJA_main = "RAČUN - Izmjena vrste plaćanja računa"
        str_Podes_KonDio_LblStat_PONUDE_main = "PONUDE - Pristup ponudama"
        str_Podes_KonDio_LblStat_ISPIS_KOPIJE_NARUDZBE_main = "NARUDŽBA - Ispis kopije narudžbe"
        str_Podes_KonDio_LblStat_NAKNADNI_ISPIS_RACUNA_main = "RAČUN - Naknadni ispis računa"

        ' Fiscalization settings group. The long explanation states what happens when
        ' fiscalization is off: receipts are saved unsigned and must be signed later by fetching
        ' the JIR number. When it is on, a JIR number is fetched for every receipt as it is
        ' issued.
        str_Podes_FiskSettings_Caption = "Postavke za fiskalizaciju"
        str_Podes_FiskSettings_LblMain = "POSTAVKE ZA FISKALIZACIJU"
        str_Podes_FiskSettings_Description = "Fiskalizacija je postupak povezivanja blagajne na odgovarajući sustav u funkciju evidentiranja i kontrole gotovinskog prometa suglasno zakonu."
        str_Podes_FiskSettings_LblFiskUseDesc = "Ukoliko je korištenje fiskalizacije isključeno, prilikom izdavanja računa blagajna se nece spajati na server porezne uprave već ce spremiti nepotpisani račun kojeg je potrebno naknadno potpisati (dohvatiti JIR broj). Ukoliko je ova opcija uključena, prilikom svakog izdavanja računa program će od porezne uprave dohvaćati JIR broj."
        str_Podes_FiskSettings_Foptions_2 = "ENTER - Izmjena stavke    ESC - Izlaz"
        str_Podes_FiskSettings_LblStat_HOST_main = "ADRESA POSLUŽITELJA"
        str_Podes_FiskSettings_LblStat_HOST_desc = "Adresa servera porezne uprave za pristupanje web servisu kod postupka fiskalizacije."
        str_Podes_FiskSettings_LblStat_U_SUSTAVU_PDV_main = "SUBJEKT U SUSTAVU PDV-A"
        str_Podes_FiskSettings_LblStat_U_SUSTAVU_PDV_desc = "Oznaka je li obveznik u sustavu PDV-a ili nije."
        str_Podes_FiskSettings_LblStat_OZNAKA_SLIJEDNOSTI_main = "OZNAKA SLIJEDNOSTI"
        ' The sequence mark takes two letter values: P when receipt numbers are assigned per
        ' business premises and N when they are assigned per payment device.
        str_Podes_FiskSettings_LblStat_OZNAKA_SLIJEDNOSTI_desc = "Oznaka slijednosti brojeva računa tj. dodjeljuje li se broj računa centralno na razini poslovnog prostora ili pojedinačno na svakom naplatnom uređaju. (P) - na nivou poslovnog prostora, (N) - na nivou naplatnog uređaja."
        str_Podes_FiskSettings_LblStat_OZNAKA_NAPLATNOG_UREDAJA_main = "NAPLATNI UREĐAJ"
        ' The device mark is described as unique within one business premises, part of the receipt
        ' number, digits 0 to 9 only, and without leading zeros. For example, 12 fits that
        ' description while 012 does not. This routine does not check any of it.
        str_Podes_FiskSettings_LblStat_OZNAKA_NAPLATNOG_UREDAJA_desc = "Jedinstveno označava naplatni uređaj i mora biti jedinstvena na razini jednog poslovnog prostora obveznika. Koristi se kao dio broja računa. Može sadržavati samo znamenke 0-9. Nisu dozvoljene vodeće nule."
        str_Podes_FiskSettings_LblStat_OZNAKA_POSL_PROSTORA_main = "POSLOVNI PROSTOR"
        str_Podes_FiskSettings_LblStat_OZNAKA_POSL_PROSTORA_desc = "Jedinstveno označava oznaku poslovnog prostora u postupku fiskalizacije računa."
        ' These fiscalization questions and results repeat, word for word, the ones set later in
        ' the fiscalization info group. They are separate variables, so editing one copy leaves
        ' the other unchanged.
        str_Podes_Fisk_MsgBox_AskUse_OFF = "Isključivanje opcije rada fiskalizacije?"
        str_Podes_Fisk_MsgBox_AskUse_ON = "Uključivanje opcije rada fiskalizacije?"
        str_Podes_Fisk_MsgBox_Ask_TEST = "Testiranje veze sa serverom za fiskalizaciju?"
        str_Podes_Fisk_MsgBox_TEST_OK = "Veza sa serverom za fiskalizaciju uspješna!"
        str_Podes_Fisk_MsgBox_TEST_NOT_OK = "Veza sa serverom za fiskalizaciju nije uspješna!"
        str_Podes_Fisk_MsgBox_DEMO_PASSWORD_WRONG = "Unesena lozinka nije ispravna. Pokušajte ponovno."
        str_Podes_FiskSettings_DemoPswd_Description = "Uključivanje / isključivanje demo načina rada zahtjeva autorizaciju."
        str_Podes_FiskSettings_MsgBox_ERROR = "Greška"
        ' The error description refers to an unusual error during the ECHO request, the connection
        ' test offered by the test questions above.
        str_Podes_FiskSettings_MsgBox_ERROR_DESC = "Greška koja nije uobičajena kod ECHO zahtjeva."

        ' Certificate details group. The field labels are numbered 1 to 7, then 9 and 10, with no
        ' _8 label set here, so a suffix does not always match a position.
        str_Podes_Certifikat_Caption = "Detalji certifikata"
        str_Podes_Certifikat_LblMain = "CERTIFIKAT"
        str_Podes_Certifikat_Description = "Svi obveznici fiskalizacije dužni su radi provedbe fiskalizacije u prometu gotovinom nabaviti produkcijski aplikativni certifikat koji se u postupku fiskalizacije koristi za elektroničko potpisivanje elemenata računa te za identifikaciju obveznika fiskalizacije prilikom elektroničke razmjene podataka."
        str_Podes_Certifikat_LblStat_1 = "Izdavatelj:"
        str_Podes_Certifikat_LblStat_2 = "Datum izdavanja:"
        str_Podes_Certifikat_LblStat_3 = "Datum isteka:"
        str_Podes_Certifikat_LblStat_4 = "Serijski broj:"
        str_Podes_Certifikat_LblStat_5 = "Verzija:"
        str_Podes_Certifikat_LblStat_6 = "Subjekt:"
        str_Podes_Certifikat_LblStat_7 = "Dodatan opis:"
        ' Label 9 marks a test environment for presentation use and label 10 the certificate
        ' password. The password is also the target of the F8 key hint and the button text below.
        str_Podes_Certifikat_LblStat_9 = "Testno okruženje (za prezentaciju):"
        str_Podes_Certifikat_LblStat_10 = "Šifra certifikata:"
        str_Podes_Certifikat_Foptions_1 = "F8 - Šifra certifikata"
        str_Podes_Certifikat_Foptions_2 = "ESC - Izlaz"
        str_Podes_Certifikat_Btn_SIFRA_CERTIFIKATA = "Šifra certifikata"
        str_Podes_Certifikat_Message_INSERT_PASSWORD = "Unesite šifru certifikata."

        ' Business premises registration group. Its main labels separate the current settings from
        ' the history of settings.
        str_Fisk_PoslProstor_Caption = "Detalji certifikata"
        str_Fisk_PoslProstor_LblMain = "FISKALIZACIJA - PRIJAVA POSLOVNOG PROSTORA"
        str_Fisk_PoslProstor_LblMain_CurSettings = "TRENUTNE POSTAVKE POSLOVNOG PROSTORA"
        str_Fisk_PoslProstor_LblMain_HistSettings = "POVIJEST POSTAVKI POSLOVNOG PROSTORA"
        str_Fisk_PoslProstor_Description = "Obveznik fiskalizacije inicijalno dostavlja podatke o poslovnim prostorima prilikom uključivanja u sustav fiskalizacije za sve poslovne prostore u kojima izdaje račune, a koji podliježu fiskalizaciji."
        str_Fisk_PoslProstor_Gbox_Adresa = "Adresa"
        str_Fisk_PoslProstor_Gbox_OsnPodaci = "Osnovni podaci"
        str_Fisk_PoslProstor_btn_DetaljiPrijave = "Detalji prijave prostora"
        str_Fisk_PoslProstor_btn_ZatvaranjeProstora = "Zatvaranje poslovnog prostora"
        str_Fisk_PoslProstor_btn_PrijavaProstora = "Prijava poslovnog prostora"
        str_Fisk_PoslProstor_btn_IspisInternogAkta = "Ispis internog akta"
        str_Fisk_PoslProstor_Foptions_1 = "F3 - Detalji prijave prostora    F5 - Prijava poslovnog prostora    F7 - Ispis internog akta"
        str_Fisk_PoslProstor_Foptions_2 = "F8 - Zatvaranje poslovnog prostora    ESC - Izlaz"
        ' Column headers for the premises table, kept short to fit narrow columns. Several are
        ' abbreviations, such as D.slanja for sending date, DB for house-number suffix and Z for
        ' the closing mark.
        str_Fisk_PoslProstor_Head_VRIJEME_SLANJA = "D.slanja"
        str_Fisk_PoslProstor_Head_OIB = "OIB"
        str_Fisk_PoslProstor_Head_OZNAKA = "Oznaka"
        str_Fisk_PoslProstor_Head_ADR_ULICA = "Ulica"
        str_Fisk_PoslProstor_Head_ADR_KUCNI_BROJ = "Broj"
        str_Fisk_PoslProstor_Head_ADR_DOD_BROJU = "DB"
        str_Fisk_PoslProstor_Head_ADR_BR_POSTE = "Pošta"
        str_Fisk_PoslProstor_Head_ADR_NASELJE = "Naselje"
        str_Fisk_PoslProstor_Head_ADR_OPCINA = "Općina"
        str_Fisk_PoslProstor_Head_ADR_OSTALI_TIP = "Ostali tip"
        str_Fisk_PoslProstor_Head_RADNO_VRIJEME = "Radno vrijeme"
        str_Fisk_PoslProstor_Head_DATUM_POCETKA = "D.Početka"
        str_Fisk_PoslProstor_Head_OZNAKA_ZATVARANJA = "Z"
        str_Fisk_PoslProstor_MsgBox_Error_DETALJI_PRIJAVE = "Nema ni jedne prijave poslovnog prostora u listi."
        str_Fisk_PoslProstor_MsgBox_ZATVARANJE_OK = "Postupak zatvaranja poslovnog prostora uspješno završen."
        str_Fisk_PoslProstor_MsgBox_PRIJAVA_OK = "Postupak prijave poslovnog prostora uspješno završen."
        ' Before the internal act is printed, the user is asked to confirm after being told the
        ' act is informative and may not be valid when there is more than one premises.
        str_Fisk_PoslProstor_PrintMsg_Ask_INTERNI_AKT = "NAPOMENA! Ispis internog akta je informativan dokument i ne mora nužno biti valjan (ukoliko postoji više  poslovnih prostora). Želite li nastaviti?"
        ' The three print refusals cover a missing business premises, no employee in the system
        ' and no payment device in the system.
        str_Fisk_PoslProstor_PrintMsg_Err_NEMA_POSL_PROSTORA = "Akcija je zaustavljena. Nije definiran poslovni prostor."
        str_Fisk_PoslProstor_PrintMsg_Err_NEMA_DJELATNIKA = "Akcija je zaustavljena. Ne postoji ni jedan djelatnik u sistemu."
        str_Fisk_PoslProstor_PrintMsg_Err_NEMA_NAPLATNOG_UREDAJA = "Akcija je zaustavljena. Ne postoji ni jedan naplatni uređaj u sistemu."
        ' The premises item form has three main labels, one each for viewing, registering and
        ' closing. The key hints follow the usual _1/_2 split, with one pair for the main edit
        ' state, one for read-only and one for picking the start date with F4.
        str_PoslProsItem_Caption = "Detalji poslovnog prostora"
        str_PoslProsItem_LblMain_PREGLED = "PREGLED POSLOVNOG PROSTORA"
        str_PoslProsItem_LblMain_INSERT = "PRIJAVA POSLOVNOG PROSTORA"
        str_PoslProsItem_LblMain_CLOSE = "ZATVARANJE POSLOVNOG PROSTORA"
        str_PoslProsItem_GBox_Adresa = "Adresa"
        str_PoslProsItem_GBox_OstaliTipovi = "Ostali tipovi poslovnog prostora"
        ' The free-entry type is described as being for premises with no address, such as internet
        ' or mobile shops. It must be empty whenever an address exists.
        str_PoslProsItem_LblStat_15 = "Predviđen je slobodan unos za specifične slučajeve kada ne postoji adresa poslovnog prostora (Internet trgovina, pokretna trgovina i sl). U slučaju kada postoji adresa objekta, OVAJ PODATAK MORA BITI PRAZAN."
        str_PoslProsItem_Foptions_Main_1 = "ENTER - Nastavak"
        str_PoslProsItem_Foptions_Main_2 = "F9 - Potvrdi akciju    ESC - Odustani"
        str_PoslProsItem_Foptions_ReadOnly_1 = ""
        str_PoslProsItem_Foptions_ReadOnly_2 = "ESC - Izlaz"
        str_PoslProsItem_Foptions_CalPocPrimjene_1 = "F4 - Odaberi datum    ENTER - Nastavak"
        str_PoslProsItem_Foptions_CalPocPrimjene_2 = "F9 - Potvrdi akciju    ESC - Odustani"
        frm_PoslProsItem_Keyboard_OZNAKA_POSL_PROSTORA = "Unesite oznaku poslovnog prostora"
        frm_PoslProsItem_Keyboard_ULICA = "Unesite ulicu poslovnog prostora"
        frm_PoslProsItem_Keyboard_KUCNI_BROJ = "Unesite kućni broj poslovnog prostora"
        frm_PoslProsItem_Keyboard_DOD_KUCNOM_BROJU = "Unesite dodatak kućnom broju poslovnog prostora"
        frm_PoslProsItem_Keyboard_BROJ_POSTE = "Unesite broj pošte poslovnog prostora"
        frm_PoslProsItem_Keyboard_NASELJE = "Unesite naselje poslovnog prostora"
        frm_PoslProsItem_Keyboard_OPCINA = "Unesite općinu poslovnog prostora"
        frm_PoslProsItem_Keyboard_OSTALI_TIPOVI = "Unesite tip (Ostali) poslovnog prostora"
        frm_PoslProsItem_Keyboard_RADNO_VRIJEME = "Unesite radno vrijeme poslovnog prostora"
        ' Messages for the premises form: the question before connecting to the tax authority
        ' server, the system error and server error titles, and the stop when the premises mark is
        ' missing.
        frm_PoslProsItem_MsgBox_ASK_ACTION = "Pokretanje postupka spajanja na server porezne uprave?"
        frm_PoslProsItem_MsgBox_SYS_ERROR = "Sistemska greška"
        frm_PoslProsItem_MsgBox_SERVER_ERROR = "Greška na serveru"
        frm_PoslProsItem_MsgBox_NO_OZNAKA_ERROR = "Akcija je zaustavljena! Unesite oznaku poslovnog prostora!"

        ' Fiscalization status screen. It has one sentence for fiscalization being on and one for
        ' it being off, and key hints for switching it with F5 and testing the web server with F8.
        str_Podes_FiskInfo_Caption = "Fiskalizacija info"
        str_Podes_FiskInfo_LblMain = "STATUS FISKALIZACIJE"
        str_Podes_FiskInfo_STARTED = "Fiskalizacija je uključena u Blue POS sistemu."
        str_Podes_FiskInfo_NOT_STARTED = "Fiskalizacija nije uključena u Blue POS sistemu."
        str_Podes_FiskInfo_Foptions_1 = "F5 - Uključi / Isključi fiskalizaciju"
        str_Podes_FiskInfo_Foptions_2 = "F8 - Test web poslužitelja    ESC - Izlaz"
        str_Podes_FiskInfo_MsgBox_AskUse_OFF = "Isključivanje opcije rada fiskalizacije?"
        str_Podes_FiskInfo_MsgBox_AskUse_ON = "Uključivanje opcije rada fiskalizacije?"
        str_Podes_FiskInfo_MsgBox_Ask_TEST = "Testiranje veze sa serverom za fiskalizaciju?"
        str_Podes_FiskInfo_MsgBox_TEST_OK = "Veza sa serverom za fiskalizaciju uspješna!"
        str_Podes_FiskInfo_MsgBox_TEST_NOT_OK = "Veza sa serverom za fiskalizaciju nije uspješna!"
        str_Podes_FiskInfo_MsgBox_ERROR = "Greška"
        str_Podes_FiskInfo_MsgBox_ERROR_DESC = "Greška koja nije uobičajena kod ECHO zahtjeva."


        ' Cash register list group. NEDEFINIRANO ("undefined") is the text given for a register
        ' without a name. The key hints list F9 to identify and F10 to cancel identification, and
        ' the two confirmation questions match those actions.
        str_frmPodListaKasa_Caption = "Lista kasa"
        str_frmPodListaKasa_Description = "Blue POS pruža mogućnost rada više kasa u mrežnom okruženju i dijeljenje podataka. Lista registriranih kasa prikazana je u donjoj tablici."
        str_frmPodListaKasa_UNKNOWN_NAME = "NEDEFINIRANO"
        str_frmPodListaKasa_Foptions_1 = "F5 - Unos    F6 - Izmjena    F8- Brisanje    F9 - Identifikacija"
        str_frmPodListaKasa_Foptions_2 = "F10 - Poništavanje indetifikacije    ESC - Izlaz"
        str_frmPodListaKasa_LblStat1 = "Identifikacijsko ime kase:"
        str_frmPodListaKasa_LblStat2 = "Opis kase:"
        str_frmPodListaKasa_AskDelete = "Brisanje odabrane kase iz sistema?"
        str_frmPodListaKasa_AskToSignKasa = "Potvrda definicije kase u sistemu?"
        str_frmPodListaKasa_AskToUnsignKasa = "Poništavanje definicije kase u sistemu?"
        str_frmPodListaKasa_GrHead_KasaNr = "Broj kasa u sistemu:"


        ' Register detail form, with separate captions and main labels for adding and for editing.
        ' The empty-name message and the name prompt carry identical text in two separate
        ' variables.
        str_frmPodListaKasaDet_Caption_New = "Dodavanje nove kase"
        str_frmPodListaKasaDet_Caption_Edit = "Izmjena podataka kase"
        str_frmPodListaKasaDet_MainLabel_New = "DODAVANJE KASE U SUSTAV"
        str_frmPodListaKasaDet_MainLabel_Edit = "IZMJENA PODATAKA KASE"
        str_frmPodListaKasaDet_Foptions = "ENTER - Nastavak    F9 - Prihvati izmjene    ESC - Izlaz"
        str_frmPodListaKasaDet_EmptyName = "Unesite naziv kase."
        str_frmPodListaKasaDet_Keyboard_NAZIV = "Unesite naziv kase."
        str_frmPodListaKasaDet_Keyboard_OPIS = "Unesite opis kase."
        str_frmPodListaKasaDet_LblStat1 = "Naziv kase:"
        str_frmPodListaKasaDet_LblStat2 = "Opis:"

        ' Skin selection group. The colour list has five names, with blue marked as the standard
        ' one. A separate label and an F5 hint cover changing the button type.
        frm_Skin_Caption = "Blue POS skin"
        frm_Skin_Description = "Blue POS pruža mogućnost odabira skina po želji korisnika (boje grafičkog sučelja cijelog programa). Iz ponuđene liste boja označite boju koja Vam najviše odgovara u radu i odaberite opciju Izmjeni."
        frm_Skin_Stat_1 = "Trenutno aktivni skin:"
        frm_Skin_Stat_3 = "Vrsta botuna:"
        frm_Skin_Stat_Foptions_1 = "ENTER - Izmjeni skin    ESC - Izlaz"
        frm_Skin_Stat_Foptions_2 = "F5 - Izmjena vrste botuna"
        frm_Skin_MsgBox_AskToChangeSkin = "Postavljanje odabranog skina?"
        frm_Skin_GridVal_PLAVA = "Plava (Standard)"
        frm_Skin_GridVal_CRNA = "Crna"
        frm_Skin_GridVal_NARANCASTA = "Narančasta"
        frm_Skin_GridVal_ZELENA = "Zelena"
        frm_Skin_GridVal_CRVENA = "Crvena"

        ' Email recipient list. The F2 hint and the index prompt let the user set a display index
        ' per address. The two errors separate a malformed address from an empty one.
        frm_EmailRecipients_Caption = "Lista Email adresa primatelja"
        frm_EmailRecipients_Lbl_Main = "LISTA EMAIL ADRESA PRIMATELJA"
        frm_EmailRecipients_Lbl_Description = "Lista Email adresa primatelja kojima korisnik šalje izvještaje. Korisnik može definirati više email adresa, a prilikom slanja korisniku se prikaže lista iz koje odabere Email adrese kojima želi poslati odgovarajući izvještaj."
        frm_EmailRecipients_Foption_1 = "F2 - Izmjena indeksa    F5 - Upis Emaila    F6 - Izmjena Emaila"
        frm_EmailRecipients_Foption_2 = "F8 - Briši Email    ESC - Izlaz"
        frm_EmailRecipients_gridCaption = "Broj Email adresa:"
        frm_EmailRecipients_Msg_InsertEmail = "Unesite novu Email adresu primatelja"
        frm_EmailRecipients_Msg_EditEmail = "Izmjenite odabranu Email adresu primatelja"
        frm_EmailRecipients_Msg_AskDelete = "Brisanje odabrane Email adrese iz liste?"
        frm_EmailRecipients_Msg_EditIndex = "Definirajte indeks prikaza za odabranu Email adresu"
        frm_EmailRecipients_Msg_EmailFormatError = "Upisana Email adresa nije ispravna. Pokušajte ponovno."
        frm_EmailRecipients_Msg_EmailEmpty = "Akcija zaustavljena. Upisana Email adresa je prazan tekst. Pokušajte ponovno."


        ' Email message content group. Title, body and up to five bottom lines can be predefined.
        ' The description notes that the sender adds text describing the current report to the
        ' predefined title when sending.
        frm_EmailText_Caption = "Sadržaj Email poruke"
        frm_EmailText_Lbl_Main = "SADRŽAJ EMAIL PORUKE"
        frm_EmailText_Lbl_Description = "Blue POS pruža opciju definiranja sadržaja Email poruke koju korisnik koristi u svom poslovanju na način da može predefinirati naslov i tekst poruke koja se šalje."
        frm_EmailText_gbox_naslov = "Naslov poruke"
        frm_EmailText_gbox_sadrzaj = "Sadržaj poruke"
        frm_EmailText_gbox_donji_text = "Donji tekst poruke"
        frm_EmailText_Lbl_desc_naslov = "Naslov poruke koja se šalje. Osim predefiniranog naslova, Blue POS prilikom slanja Email-a automatski na predefinirani naslov dodaje dodatan tekst sa opisom izvještaja koji se trenutno šalje."
        frm_EmailText_Lbl_desc_sadrzaj = "Predefinirani tekst poruke koja se šalje sa specifičnim izvještajem."
        frm_EmailText_Lbl_desc_donji_text = "Predefinirani tekst Email poruke na dnu koji ima svrhu prikaza podataka o pošiljatelju (npr ime i prezime, email, broj mobitela i ostalo)."
        ' Labels 1 and 2 name the title and body. Labels 3 to 7 name the bottom texts 1 to 5, so
        ' the label number is two higher than the text number: Lbl_stat_5 reads "Tekst 3:".
        frm_EmailText_Lbl_stat_1 = "Naslov:"
        frm_EmailText_Lbl_stat_2 = "Sadrzaj:"
        frm_EmailText_Lbl_stat_3 = "Tekst 1:"
        frm_EmailText_Lbl_stat_4 = "Tekst 2:"
        frm_EmailText_Lbl_stat_5 = "Tekst 3:"
        frm_EmailText_Lbl_stat_6 = "Tekst 4:"
        frm_EmailText_Lbl_stat_7 = "Tekst 5:"
        frm_EmailText_Foption_READONLY = "F6 - Izmjena    ESC - Izlaz"
        frm_EmailText_Foption_EDIT = "F9 - Prihvati izmjene    ENTER - Nastavak    ESC - Odustani"
        frm_EmailText_Msg_Insert_NASLOV = "Unesite naslov Email poruke"
        frm_EmailText_Msg_Insert_SADRZAJ = "Unesite sadržaj Email poruke"
        frm_EmailText_Msg_Insert_DONJI_TEXT_1 = "Unesite donji tekst 1"
        frm_EmailText_Msg_Insert_DONJI_TEXT_2 = "Unesite donji tekst 2"
        frm_EmailText_Msg_Insert_DONJI_TEXT_3 = "Unesite donji tekst 3"
        frm_EmailText_Msg_Insert_DONJI_TEXT_4 = "Unesite donji tekst 4"
        frm_EmailText_Msg_Insert_DONJI_TEXT_5 = "Unesite donji tekst 5"

        ' Top-sellers touch group settings. The description says it shows the best-selling
        ' articles for a period, with a configurable article count and order. The edit key hint
        ' has a second form that adds F4 for fields chosen from a list.
        frm_TopListTouchGr_Caption = "Touch screen grupa - Top artikli"
        frm_TopListTouchGr_Lbl_Main = "TOUCH SCREEN GRUPA ARTIKALA - TOP ARTIKLI"
        frm_TopListTouchGr_Lbl_Description = "Blue POS pruža opciju korištenja posebne Touch Screen grupe u konobarskom dijelu programa koja prikazuje najprodavanije artikle za određeni period. Za aktiviranje ove opcije, popunite odgovarajuće podatke i uključite opciju korištenja. Isto tako, moguće je definirati broj artikala koji će se prikazivati u Touch Screen grupi kao i njihov redoslijed."
        frm_TopListTouchGr_Lbl_stat_1 = "Korištenje Top liste Touch Screen grupe:"
        frm_TopListTouchGr_Lbl_stat_2 = "Broj artikala koji se prikazuju u TS grupi:"
        frm_TopListTouchGr_Lbl_stat_3 = "Redoslijed prikaza artikala u TS grupi:"
        frm_TopListTouchGr_Foption_READONLY = "F6 - Izmjena    ESC - Izlaz"
        frm_TopListTouchGr_Foption_EDIT = "F9 - Prihvati izmjene    ENTER - Nastavak    ESC - Odustani"
        frm_TopListTouchGr_Foption_EDIT_WITH_SELECT = "F4 - Odaberi    F9 - Prihvati izmjene    ENTER - Nastavak    ESC - Odustani"

        ' Licence screen group, with separate main labels for a valid licence and an expired or
        ' invalid one. The key hints differ between read-only mode (F12 edit, F7 print) and edit
        ' mode (F2 test data, F6 online registration).
        frm_lic_caption = "Blue POS licenca"
        frm_lic_main_NOT_REGISTERED = "LICENCA PROGRAMA JE ISTEKLA ILI NIJE VALJANA"
        frm_lic_main_REGISTERED = "LICENCA PROGRAMA JE VALJANA"
        frm_lic_stat_main_1 = "Podaci o objektu"
        frm_lic_stat_main_2 = "Podaci o tvrtki"
        frm_lic_stat_main_3 = "Osnovne postavke"
        frm_lic_stat_main_6 = "Aktivacijski broj:"
        frm_lic_btn_PRIHVATI_IZMJENE = "Prihvati izmjene"
        str_lic_Foptions_READ_ONLY = "ESC - Izlaz"
        frm_lic_Foption_READONLY = "F12 - Izmjena    F7 - Ispis    ESC - Izlaz"
        frm_lic_Foption_EDIT = "F2 - Testni podaci    F6 - Online registracija    ESC - Odustani"
        frm_lic_msgbox_TESTNI_PODACI_question = "Postavljanje tesnih podataka licence?"
        ' Two OIB checks are described, one for the user and one for the administrator. The
        ' licence results separate valid, invalid, and valid but expired. The success message
        ' states that the program must be restarted after registration.
        frm_lic_msgbox_Wrong_User_OIB = "Upisani OIB korisnika nije valjan."
        frm_lic_msgbox_Wrong_Admin_OIB = "Upisani OIB Administratora nije valjan."
        frm_lic_msgbox_ESCAPE_question = "Izlaz bez unosa licence?"
        frm_lic_msgbox_LICENCE_OK = "Licenca je ispravna i biti će memorirana u Blue POS sistemu. Registracija zahtjeva ponovno pokretanje Blue POS programa!"
        frm_lic_msgbox_LICENCE_NOT_OK = "Licenca nije ispravna! Pokušajte ponovno."
        frm_lic_msgbox_LICENCE_OK_BUT_EXPIRED = "Licenca je ispravna ali je istekla! Pokušajte ponovno."
        ' Registration errors cover client and server failures, an administrator code not found,
        ' and failures receiving the reply or sending the SOAP message.
        frm_lic_msgbox_LicError_CLIENT_ERROR = "Došlo je greške na klijentu u postupku registracije!"
        frm_lic_msgbox_LicError_SERVER_ERROR = "Došlo je greške na serveru u postupku registracije!"
        frm_lic_msgbox_LicError_WRONG_USER = "Greška u registraciji. Unesena šifra administratora ne postoji u Blue POS sustavu!"
        frm_lic_msgbox_Error_ReceiveResponse = "Greška u primanju povratne poruke!"
        frm_lic_msgbox_Error_SOAP_Send = "Greška u slanju SOAP poruke!"
        frm_lic_regInfo_Keyboard_PASSWORD = "Unesite lozinku za online registraciju."
        frm_lic_regInfo_Keyboard_PASSWORD_EMPTY = "Lozinku za online registraciju nije definirana."
        frm_lic_regInfo_Keyboard_INSERT = "Unesite odabranu vrijednost"

        ' About screen group. static_1 to static_11 are field labels, while the values that follow
        ' fill them with the program name, vendor contact details and the ownership warning.
        ' Changing contact details means editing only the value lines, not the labels.
        var_frm_about_caption = "O programu"
        var_frm_about_F_option = "ESC - Zatvori"
        var_frm_about_string_static_1 = "O programu"
        var_frm_about_string_static_2 = "Naziv programa:"
        var_frm_about_string_static_3 = "Verzija programa:"
        var_frm_about_string_static_4 = "O proizvodaču"
        var_frm_about_string_static_5 = "Ime:"
        var_frm_about_string_static_6 = "Adresa:"
        var_frm_about_string_static_7 = "Mob 1:"
        var_frm_about_string_static_8 = "Mob 2:"
        var_frm_about_string_static_9 = "Email:"
        var_frm_about_string_static_10 = "Web:"
        var_frm_about_string_static_11 = "Upozorenje"
        var_frm_about_string_prog_name = "Blue POS"
        var_frm_about_string_company_name = "Example Software d.o.o."
        var_frm_about_string_company_address = "Primjerna ulica 1, 10000 Grad"
        var_frm_about_string_company_mob_1 = "000/000-0001"
        var_frm_about_string_company_mob_2 = "000/000-0002"
        var_frm_about_string_company_mail = "info@vendor.example"
        var_frm_about_string_company_web = "www.vendor.example"
        var_frm_about_string_WARNING_TEXT = "Blue POS program je u potpunosti kreirala tvrtka Example Software d.o.o. i polaže apsolutna prava na svaki njegov dio. Zabranjeno je razdvajanje, preprodaja ili korištenje bilo kojeg dijela ovog programa u bilo kakvu svrhu osim onu za koju je predviđena i koju je propisao proizvođač. Kršenje navedenih odredbi mogu prouzročiti kaznene sankcije u sudskom postupku i biti će procesuirane do maksimalne kazne koju omogućuje zakon Republike Hrvatske."
        var_frm_about_BluePOS_main = "Blue POS - system    www.vendor.example"

        ' Business year picker. The grid headers name the database and the business year, and the
        ' count label shows how many databases are listed.
        str_frmChooseBussYear_Caption = "Odabir poslovne godine"
        str_frmChooseBussYear_Description = "Odaberite poslovnu godinu u listi i pritisnite ENTER."
        str_frmChooseBussYear_Foptions = "ENTER - Odaberi    ESC - Izlaz"
        str_frmChooseBussYear_GridHeader_IME_BAZE = "Naziv baze podataka"
        str_frmChooseBussYear_GridHeader_POSL_GOD = "Poslovna godina"
        str_frmChooseBussYear_GridHeader_NrOf = "Broj baza podataka u listi:"

        ' Database backup screens. The BAK backup group notes that the backup runs only on the
        ' computer where SQL Server is installed. The destination file path is read on that server
        ' computer, not on the machine running this program.
        str_frmDbBackup_Caption = "Kreiranje kopije baze podataka"
        str_frmDbBackup_Description = "Blue POS pruža opciju kreiranja sigurnosne kopije baze podataka. Prije pokretanja akcije provjerite podatke o bazi podataka za kreiranje kopije."
        str_frmDbBackup_Foption_1 = "F5 - Izradi kopiju    F6 - Izmjena odredišne datoteke"
        str_frmDbBackup_Foption_2 = "ESC - Izlaz"
        str_frmDbBackup_MsgBox_AskBackup = "Pokretanje postupka izrade sigurnosne kopije?"

        str_Frm_BAKbackup_Caption = "BAK sigurnosna kopija"
        str_Frm_BAKbackup_LblMain = "OPCIJA KREIRANJA SIGURNOSNE BAK KOPIJE BAZE PODATAKA"
        str_Frm_BAKbackup_LblDescription = "Blue POS posebno naglašava važnost izrade sigurnosnih kopija baze podataka koja sadrži artikle, račune, primke i ostale važne dokumente. Postoji velik broj nepredviđenih situacija u kojima korisnik može ostati bez podataka, a postojanje sigurnosne kopije može omogućiti ili olakšati povratak sustava u prvobitno (ispravno) stanje."
        str_Frm_BAKbackup_LblNapomena = "NAPOMENA: Izrada sigurnosne kopije baze podataka izvodi se isključivo na računalu na kojem je instaliran SQL server. Lokacija datoteke za arhiviranje odnosi se na računalo na kojem je pokrenut SQL server."
        str_Frm_BAKbackup_LblStat_1 = "Odredišna datoteka:"
        str_Frm_BAKbackup_LblStat_2 = "Adresa baze podataka:"
        str_Frm_BAKbackup_LblStat_3 = "Naziv baze podataka:"
        str_Frm_BAKbackup_LblStat_4 = "Korisničko ime:"
        str_Frm_BAKbackup_LblStat_5 = "Lozinka:"
        str_Frm_BAKbackup_LblStat_6 = "Korištenje opcije automatskog arhiviranja prilikom izlaza iz programa:"
        str_Frm_BAKbackup_LblStat_7 = "Format kreirane sigurnosne kopije:"
        ' The BAK screen offers two backup formats, BAK via F8 and GZIP via F9. F2 changes the
        ' format and F4 switches automatic backup on program exit.
        str_Frm_BAKbackup_Foptions_1 = "F2 - Izmjena formata    F4 - Uključi/Isključi auto backup    F8 - Izradi BAK kopiju"
        str_Frm_BAKbackup_Foptions_2 = "F9 - Izradi GZIP kopiju    F6 - Izmjena odredišne datoteke    ESC - Izlaz"
        str_Frm_BAKbackup_Keyboard_DestinationDir = "Unesite put do odredišne datoteke"
        str_Frm_BAKbackup_frm_AskBackup = "Pokretanje postupka izrade kopije?"
        str_Frm_BAKbackup_MsgBox_BackupDone_OK = "Postupka izrade kopije uspješno završen."
        str_Frm_BAKbackup_MsgBox_BackupDone_ERROR = "Greška u postupka izrade sigurnosne kopije"
        str_Frm_BAKbackup_MsgBox_AskUse_ON = "Uključivanje opcije automatskog arhiviranja prilikom izlaza iz programa?"
        str_Frm_BAKbackup_MsgBox_AskUse_OFF = "Isključivanje opcije automatskog arhiviranja prilikom izlaza iz programa?"
        str_Frm_BAKbackup_MsgBox_Select_Format = "Format siguronosne kopije"

        ' Order printer group. It repeats the receipt printer group with a _Nar_ infix but sets
        ' fewer keyboard prompts, only COM speed, line delay and code page. It adds an error for a
        ' missing delivery location, so the two groups are not exact copies.
        str_Podes_Tiskaci_Nar_Caption_GLAVNI_TISKAC = "Definiranje POS pisača za narudžbe"
        str_Podes_Tiskaci_Nar_MainLabel = "Opcija definiranja sučelja za ispis na POS pisač prilikom kreiranja narudžbi. Blue POS program pruža mogućnost ispisa na POS pisače preko COM/LPT sučelja te ispis u datoteku."
        str_Podes_Tiskaci_Nar_Gbox_Main_GLAVNI_TISKAC = "Parametri POS pisača za narudžbu"
        str_Podes_Tiskaci_Nar_Keyboard_COM_SPEED = "Unesite brzinu COM porta."
        str_Podes_Tiskaci_Nar_Keyboard_TISAK_KASNJENJE = "Unesite kašnjenje linije tiska."
        str_Podes_Tiskaci_Nar_Keyboard_KODNA_STRANICA = "Unesite kodnu stranicu ispisa."
        str_Podes_Tiskaci_Nar_Foptions_ReadOnly_1 = "F6 - Izmjena    F7 - Ispis test stranice"
        str_Podes_Tiskaci_Nar_Foptions_ReadOnly_2 = "ESC - Izlaz"
        str_Podes_Tiskaci_Nar_Foptions_Edit_Default_1 = "ENTER - Nastavak"
        str_Podes_Tiskaci_Nar_Foptions_Edit_Default_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        str_Podes_Tiskaci_Nar_Foptions_Edit_Interface_1 = "F4 - Odaberi sučenje za pisač    ENTER - Nastavak"
        str_Podes_Tiskaci_Nar_Foptions_Edit_Interface_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        str_Podes_Tiskaci_Nar_Foptions_Edit_ComSpeed_1 = "F4 - Odaberi brzinu porta    ENTER - Nastavak"
        str_Podes_Tiskaci_Nar_Foptions_Edit_ComSpeed_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        str_Podes_Tiskaci_Nar_Foptions_Edit_NazivPrintera_1 = "F4 - Odaberi windows printer    ENTER - Nastavak"
        str_Podes_Tiskaci_Nar_Foptions_Edit_NazivPrintera_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        str_Podes_Tiskaci_Nar_Foptions_Edit_FontSelect_1 = "F4 - Odaberi font    ENTER - Nastavak"
        str_Podes_Tiskaci_Nar_Foptions_Edit_FontSelect_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        str_Podes_Tiskaci_Nar_Foptions_Edit_PrinterType_1 = "F4 - Odaberi pisač    ENTER - Nastavak"
        str_Podes_Tiskaci_Nar_Foptions_Edit_PrinterType_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        str_Podes_Tiskaci_Nar_Foptions_Edit_MjOtpreme_1 = "F4 - Odaberi ud. lokaciju    ENTER - Nastavak"
        str_Podes_Tiskaci_Nar_Foptions_Edit_MjOtpreme_2 = "F9 - Prihvati izmjene    ESC - Odustani"
        str_Podes_Tiskaci_Nar_Msgbox_ERROR_COM = "Odaberite broj COM porta, brzinu te tip pisača."
        str_Podes_Tiskaci_Nar_Msgbox_ERROR_LPT = "Odaberite broj LPT porta te tip pisača."
        str_Podes_Tiskaci_Nar_Msgbox_ERROR_MJESTO_IZDAVANJA = "Odaberite lokaciju isporuke."
        str_Podes_Tiskaci_Nar_Msgbox_ERROR_DRIVER = "Popunite sva polja u definiciji pisača."

        ' Order printer list, with F5, F6 and F8 to add, edit and delete a printer, F7 for a test
        ' page, and a delete confirmation.
        str_Podes_Tiskaci_NarList_List_Caption = "POS pisači za narudžbe"
        str_Podes_Tiskaci_NarList_List_Main = "LISTA POS PISAČA ZA NARUDŽBE"
        str_Podes_Tiskaci_NarList_List_Foptions_1 = "F5 - Unos pisača    F6 - Izmjena pisača    F8 - Briši pisač"
        str_Podes_Tiskaci_NarList_List_Foptions_2 = "F7 - Ispis testne stranice    ESC - Izlaz"
        str_Podes_Tiskaci_NarList_MsgBox_AskToDelete = "Brisanje odabranog pisača iz liste za narudžbe?"

        ' Activity history group. F2 changes the sort order, F4 deletes every item and F8 deletes
        ' the selected one, and each deletion has its own question.
        frmActivity_Caption = "Povijest aktivnosti"
        frmActivity_Main = "POVIJEST AKTIVNOSTI"
        frmActivity_F_Options_1 = "F2 - Redoslijed    F4 - Briši sve stavke u listi    F7 - Ispis"
        frmActivity_F_Options_2 = "F8 - Briši odabranu stavku    ESC - Zatvori"
        ' These two fragments carry surrounding spaces inside the literals. Text joined around
        ' them stays separated, for example "ZA PERIOD OD " then a start date, then " DO ", then
        ' an end date. Trimming the spaces would run the words together.
        frmActivity_PERIOD_START = "ZA PERIOD OD "
        frmActivity_PERIOD_END = " DO "
        frmActivity_GrihCaption_NUMBER_OF_ITEMS = "Broj unosa u listi:"
        frmActivity_MsgBox_DeleteItem = "Brisanje odabrane stavke iz liste?"
        frmActivity_MsgBox_DeleteAll = "Brisanje svih stavki iz liste?"


        str_Podes_AddDisplay_Caption = "Display za kupca"
        str_Podes_AddDisplay_MainLabel = "Blue POS pruža mogućnost korištenja dodanog display-a koji prikazuje informacije o trenutnom računu (display za kupca)."
        str_Podes_AddDisplay_LblStat_1 = "Korištenje display-a za kupca:"
        str_Podes_AddDisplay_LblStat_2 = "Tip display-a za kupca:"
        frm_Podes_AddDisplay_Item_BAR_COM_PORT_NR = "Broj COM porta"
        frm_Podes_AddDisplay_Item_BAR_COM_PORT_SPEED = "Brzina COM porta"
        frm_Podes_AddDisplay_Item_BROJ_LINIJA_LINE1_LEFT = "Linija 1 - lijevi tekst"
        frm_Podes_AddDisplay_Item_BROJ_LINIJA_LINE1_RIGHT = "Linija 1 - desni tekst"
        frm_Podes_AddDisplay_Item_BROJ_LINIJA_LINE2_LEFT = "Linija 2 - lijevi tekst"
        frm_Podes_AddDisplay_Item_BROJ_LINIJA_LINE2_RIGHT = "Linija 2 - desni tekst"
        frm_Podes_AddDisplay_Item_BROJ_ZNAKOVA_PO_LINIJI = "Broj znakova po liniji"
        frm_Podes_AddDisplay_Item_CORRECT_CRO_LETTERS = "Ispravak hrvatskih znakova"
        frm_Podes_AddDisplay_Item_DISPLAY_CURSOR = "Prikaz kursora na zaslonu"
        str_Podes_AddDisplay_Btn_Izmjeni = "Izmjena postavke u listi"
        str_Podes_AddDisplay_Btn_Ukljucivanje = "Uključivanje isključivanje display-a"
        str_Podes_AddDisplay_Btn_SelectDevice = "Odabir uređaja"
        str_Podes_AddDisplay_Btn_TestDevice = "Test uređaja"
        str_Podes_AddDisplay_Foptions_1 = "F4 - Odaberi uređaj    F6 - Uključivanje/isključivanje display-a"
        str_Podes_AddDisplay_Foptions_2 = "F9 - Test display    ENTER - Izmjena postavke u listi    ESC - Izlaz"
        str_Podes_AddDisplay_MsgBox_AskDisplay_ON = "Uključivanje opcije display-a za kupca?"
        str_Podes_AddDisplay_MsgBox_AskDisplay_OFF = "Isključivanje opcije display-a za kupca?"
        str_Podes_AddDisplay_MsgBox_ErrorTest_NoDevice = "Test display uređaja je zaustavljen. Odaberite tip uređaja!"
        str_Podes_AddDisplay_MsgBox_AskTest = "Pokretanje postupka testa uređaja?"

        ' Waiter card group. The description says the card reader acts as a virtual keyboard over
        ' PS2 or USB. The on and off questions cover both the reader and its scan sound.
        str_Podes_Kartica_Caption = "Kartice za konobare"
        str_Podes_Kartica_MainLabel = "Blue POS pruža mogućnost korištenja digitalnih kartica za indetifikaciju konobara i logiranje u BluePOS sustav preko PS2 ili USB sučelja u obliku virtualne tipkovnice."
        str_Podes_Kartica_LblStat_2 = "Zvučni signal skeniranja:"
        str_Podes_Kartica_Btn_Ukljucivanje = "Uključivanje / isključivanje čitača kartica"
        str_Podes_Kartica_Btn_Ukljucivanje_Zvuka = "Uključivanje / isključivanje zvuka"
        str_Podes_Kartica_Foptions = "F8 - Uključivanje / isključivanje zvuka    ESC - Izlaz"
        str_Podes_Kartica_MsgBox_AskSkener_ON = "Uključivanje opcije kartica za konobare?"
        str_Podes_Kartica_MsgBox_AskSkener_OFF = "Isključivanje opcije kartica za konobare?"
        str_Podes_Kartica_MsgBox_AskSkenerSound_ON = "Uključivanje opcije zvuka skeniranja?"
        str_Podes_Kartica_MsgBox_AskSkenerSound_OFF = "Isključivanje opcije zvuka skeniranja?"

        ' Barcode scanner group. The description says scanning only works once the option below is
        ' on. The timeout item states its unit as milliseconds, and the minimum code length item
        ' sets how many characters a barcode needs.
        str_Podes_BarCodeSkener_Caption = "Barkod skener"
        str_Podes_BarCodeSkener_MainLabel = "Blue POS pruža mogućnost unosa artikala u račun korištenjem skenera (PS2 ili USB sučelje kao virtualna tipkovnica). Da bi sustav mogao čitati barkodove, potrebno je uključiti donju opciju."
        str_Podes_BarCodeSkener_LblStat_1 = "Korištenje bar kod skenera:"
        frm_Podes_BarCodeSkener_Item_MIN_CODE_LENGTH = "Minimalni broj znakova bar koda"
        frm_Podes_BarCodeSkener_Item_READ_CODE_TIMEOUT = "Timeout skeniranja bar koda (milisek.)"
        frm_Podes_BarCodeSkener_Item_SOUND_SIGNAL = "Zvučni signal skeniranja"
        str_Podes_BarCodeSkener_Btn_Izmjeni = "Izmjena postavke u listi"
        str_Podes_BarCodeSkener_Btn_Ukljucivanje = "Uključivanje / isključivanje skenera"
        str_Podes_BarCodeSkener_Foptions_1 = "F6 - Uklj./isklj.skenera    F8 - Tip skenera    F12 - Test"
        str_Podes_BarCodeSkener_Foptions_2 = "ENTER - Izmjena postavke u listi    ESC - Izlaz"
        str_Podes_BarCodeSkener_MsgBox_AskSkener_ON = "Uključivanje opcije barkod skenera?"
        str_Podes_BarCodeSkener_MsgBox_AskSkener_OFF = "Isključivanje opcije barkod skenera?"

        ' Android server screen. The labels cover port, address, status, auto start, thread counts
        ' and IDs, and message output. The two status words are English, unlike the rest of the
        ' Croatian set.
        str_frmser_Caption = "Blue POS Android server"
        str_frmser_Headline = "Blue POS Android server - server za kontrolu daljinskih narudžbi konobara."
        str_frmser_lblStat1 = "Broj porta:"
        str_frmser_lblStat2 = "Adresa servera:"
        str_frmser_lblStat3 = "Status servera:"
        str_frmser_lblStat4 = "Auto start:"
        str_frmser_lblStat5 = "Uk. broj thread-ova aplikacije:"
        str_frmser_lblStat6 = "ID glavnog thread-a programa:"
        str_frmser_lblStat7 = "ID threada Android servera:"
        str_frmser_lblStat8 = "Ispis poruka Android servera:"
        str_frmser_btn_Settings = "Postavke servera"
        str_frmser_btn_StartStop_Server = "Start/Stop server"
        str_frmser_btn_ClearMessages = "Brisanje poruka"
        str_frmser_btn_DebugMessages = "Ispis poruka"
        str_frmser_gb_connection = "Osnovne informacije"
        str_frmser_gb_threads = "Informacije o thread-ovima"
        str_frmser_gb_debug = "Informacije o aktivnosti servera"
        str_frmser_status_STOPPED = "STOPPED"
        str_frmser_status_RUNNING = "RUNNING"
        str_frmser_Foptions = "F2 - Postavke servera    F4 - Start/Stop server    F6 - Ispis poruka    F8 - Brisanje poruka    ESC - Izlaz"
        ' Server messages cover an invalid port, a start failure, start and stop confirmations and
        ' clearing messages. The last one states that settings cannot be changed while the server
        ' is running.
        str_frmser_msg_IncorrectPort = "Unesite ispravan port servera!"
        str_frmser_msg_ErrorStarting = "Greška u pokretanju Blue POS Android servera. Provjerite unesene podatke i pokušajte ponovno!"
        str_frmser_msg_StartServer = "Pokretanje Blue POS Android servera?"
        str_frmser_msg_StopServer = "Zaustavljanje Blue POS Android servera?"
        str_frmser_msg_ClearDebug = "Poništavanje svih ispisanih poruka servera?"
        str_frmser_msg_SettingsNotAlowed = "Postavke Blue POS Android servera nije moguće mijenjati dok je server pokrenut!"

        ' Android server settings form. The save is refused with the last message when the server
        ' address is empty.
        str_Podes_mobser_Caption = "Blue POS Android server postavke"
        str_Podes_mobser_Description = "Osnovne postavke Blue POS Android servera za primanje daljinskih narudzbi."
        str_Podes_mobser_Lbl_stat_1 = "Adresa servera:"
        str_Podes_mobser_Lbl_stat_2 = "Broj porta:"
        str_Podes_mobser_Lbl_stat_3 = "Auto.Start:"
        str_Podes_mobser_Foptions_1 = "F9 - Prihvati izmjene"
        str_Podes_mobser_Foptions_2 = "ENTER - Nastavak    ESC - Odustani"
        str_Podes_mobser_keyboard_InsertAddress = "Unesite adresu servera"
        str_Podes_mobser_keyboard_InsertPort = "Unesite port servera"
        str_Podes_mobser_msg_ServernameEmpty = "Snimanje postavki nije dozvoljeno. Definirajte adresu servera."

        ' Android user list. The serial number and description grid headers are each split into
        ' two parts, _1 and _2, so a header can take two rows.
        frm_set_mobusers_MainLabel = "BLUE POS ANDROID KORISNICI"
        frm_set_mobusers_Description = "Lista registriranih Android korisnika kojima je dozvoljen pristup Blue POS Android serveru."
        frm_set_mobusers_Foptions_1 = "F5 - Unos korisnika    F6 - Izmjena korisnika"
        frm_set_mobusers_Foptions_2 = "F8 - Briši korisnika    ESC - Izlaz"
        frm_set_mobusers_gridCount = "Broj korisnika u listi:"
        frm_set_mobusers_gridHeader_ANDROID_SERIAL_1 = "Serijski"
        frm_set_mobusers_gridHeader_ANDROID_SERIAL_2 = "broj"
        frm_set_mobusers_gridHeader_DESCRIPTION_1 = "Opis"
        frm_set_mobusers_gridHeader_DESCRIPTION_2 = "korisnika"
        frm_set_mobusers_gridHeader_DOZVOLJENE_AKCIJE = "Dozvoljene akcije"
        frm_set_mobusers_MsgBox_AskDelete = "Brisanje korisnika iz Android liste?"

        ' Android user detail form. F9 exits and saves, ESC cancels and asks before leaving
        ' unsaved. The errors cover an empty serial number and one that already exists.
        str_AndroidUser_Caption = "DETALJI ANDROID KORISNIKA"
        str_AndroidUser_Foptions = "ENTER - Izmjena    F9 - Izlaz i snimanje promjena    ESC - Odustani"
        str_AndroidUser_MsgBox_AskExitWithoutSave = "Izlaz bez snimanja promjena?"
        str_AndroidUser_MsgBox_Error_EmptySerial = "Akcija je zaustavljena! Unesite serijski broj Android korisnika!"
        str_AndroidUser_MsgBox_Error_SerialExists = "Akcija je zaustavljena! Serijski broj Android korisnika već postoji u bazi podataka!"
        str_AndroidUser_LblStat_SERIJSKI_BROJ_main = "SERIJSKI BROJ"
        str_AndroidUser_LblStat_SERIJSKI_BROJ_desc = "Serijski broj licence Android Blue POS programa koji ima ulogu identifikacije svakog uređaja."
        str_AndroidUser_LblStat_NAPOMENA_main = "NAPOMENA"
        str_AndroidUser_LblStat_NAPOMENA_desc = "Napomena za odabranog korisnika."

        ' Although these variables share the receipt-layout prefix, their texts describe
        ' permissions for a single Android device: waiter and total financial reports, cancelling
        ' orders, issuing receipts, viewing orders, open receipts and stock, and sending messages.
        ' The last pair decides whether receipts made on the device print on the main POS printer.
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_FIN_IZVJ_KONOBAR_main = "FIN. IZVJEŠTAJ KONOBARA"
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_FIN_IZVJ_KONOBAR_desc = "Da li je odabranom Android uređaju dozvoljen pristup financijskom izvještaju za specifičnog konobara."
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_FIN_IZVJ_TOTAL_main = "FIN. IZVJEŠTAJ UKUPNI"
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_FIN_IZVJ_TOTAL_desc = "Da li je odabranom Android uređaju dozvoljen pristup ukupnom financijskom izvještaju."
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_PONISTAVANJE_NARUDZBE_main = "PONIŠTAVANJE NARUDŽBI"
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_PONISTAVANJE_NARUDZBE_desc = "Da li je odabranom Android uređaju dozvoljena akcija poništavanja naručenih stavki."
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_IZDAVANJE_RACUNA_main = "IZDAVANJE RAČUNA"
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_IZDAVANJE_RACUNA_desc = "Da li je odabranom Android uređaju dozvoljeno kreiranje računa."
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_PREGLED_NARUDZBI_main = "PREGLED NARUDŽBI"
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_PREGLED_NARUDZBI_desc = "Da li je odabranom Android uređaju dozvoljen pregled narudžbi u Blue POS sustavu."
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_PREGLED_OTVORENIH_RACUNA_main = "PREGLED OTVORENIH RAČUNA"
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_PREGLED_OTVORENIH_RACUNA_desc = "Da li je odabranom Android uređaju dozvoljen pristup otvorenih računa u Blue POS sustavu."
        ' The identifiers in this pair contain a non-ASCII letter. Any reference to them must use
        ' exactly the same character to resolve.
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_PREGLED_ŞKLADISTA_main = "PREGLED STANJA SKLADIŠTA"
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_PREGLED_ŞKLADISTA_desc = "Da li je odabranom Android uređaju dozvoljen pregled stanja skladišta u Blue POS sustavu."
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_SLANJE_PORUKE_main = "SLANJE PORUKE"
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_SLANJE_PORUKE_desc = "Da li je odabranom Android uređaju dozvoljeno slanje poruka na Blue POS server."
        str_Podes_IzgledRacuna_LblStat_ISPIS_RACUNA_NA_POS_PRINTER_main = "ISPIS RAČUNA NA POS PRINTER"
        str_Podes_IzgledRacuna_LblStat_ISPIS_RACUNA_NA_POS_PRINTER_desc = "Da li se prilikom kreiranja računa na Android uređaju račun ispisuje na glavnom POS printeru."

        ' Touch-screen font sizes for the article matrices, with standard and extended view
        ' titles. The option names pad the first dimension to two digits while the text does not,
        ' so Option_04_X_02 reads "4 x 2".
        frm_PodesavanjeTouchFonts_Lbl_Main_View_Standard = "FONT TOUCH SCREEN ARTIKALA - STANDARD"
        frm_PodesavanjeTouchFonts_Lbl_Main_View_Prosirena = "FONT TOUCH SCREEN ARTIKALA - PROŠIRENO"
        frm_PodesavanjeTouchFonts_Lbl_Description = "Definiranje veličine fonta svih definiranih matrica prikaza Touch screen artikala u konobarskom dijelu Blue POS programa."
        frm_PodesavanjeTouchFonts_Foption = "ENTER - Izmjena postavke    ESC - Izlaz"
        frm_PodesavanjeTouchFonts_Option_04_X_02 = "Font matrice artikala 4 x 2"
        frm_PodesavanjeTouchFonts_Option_04_X_03 = "Font matrice artikala 4 x 3"
        frm_PodesavanjeTouchFonts_Option_05_X_03 = "Font matrice artikala 5 x 3"
        frm_PodesavanjeTouchFonts_Option_06_X_03 = "Font matrice artikala 6 x 3"
        frm_PodesavanjeTouchFonts_Option_07_X_03 = "Font matrice artikala 7 x 3"
        frm_PodesavanjeTouchFonts_Option_08_X_03 = "Font matrice artikala 8 x 3"
        frm_PodesavanjeTouchFonts_Option_09_X_03 = "Font matrice artikala 9 x 3"
        frm_PodesavanjeTouchFonts_Option_10_X_03 = "Font matrice artikala 10 x 3"
        frm_PodesavanjeTouchFonts_Option_08_X_04 = "Font matrice artikala 8 x 4"
        frm_PodesavanjeTouchFonts_Option_09_X_04 = "Font matrice artikala 9 x 4"
        frm_PodesavanjeTouchFonts_Option_10_X_04 = "Font matrice artikala 10 x 4"
        frm_PodesavanjeTouchFonts_Option_11_X_04 = "Font matrice artikala 11 x 4"
        frm_PodesavanjeTouchFonts_Option_12_X_04 = "Font matrice artikala 12 x 4"
        frm_PodesavanjeTouchFonts_Option_10_X_05 = "Font matrice artikala 10 x 5"
        frm_PodesavanjeTouchFonts_Option_11_X_05 = "Font matrice artikala 11 x 5"
        frm_PodesavanjeTouchFonts_Option_12_X_05 = "Font matrice artikala 12 x 5"
        frm_PodesavanjeTouchFonts_Option_04_X_04 = "Font matrice artikala 4 x 4"
        frm_PodesavanjeTouchFonts_Option_04_X_05 = "Font matrice artikala 4 x 5"
        frm_PodesavanjeTouchFonts_Option_05_X_05 = "Font matrice artikala 5 x 5"
        frm_PodesavanjeTouchFonts_Option_05_X_06 = "Font matrice artikala 5 x 6"
        frm_PodesavanjeTouchFonts_Option_05_X_07 = "Font matrice artikala 5 x 7"
        frm_PodesavanjeTouchFonts_Option_06_X_07 = "Font matrice artikala 6 x 7"
        frm_PodesavanjeTouchFonts_Option_06_X_08 = "Font matrice artikala 6 x 8"
        frm_PodesavanjeTouchFonts_Option_07_X_08 = "Font matrice artikala 7 x 8"
        frm_PodesavanjeTouchFonts_Option_08_X_08 = "Font matrice artikala 8 x 8"
        frm_PodesavanjeTouchFonts_Option_08_X_09 = "Font matrice artikala 8 x 9"
        frm_PodesavanjeTouchFonts_Option_09_X_09 = "Font matrice artikala 9 x 9"
        frm_PodesavanjeTouchFonts_Option_09_X_10 = "Font matrice artikala 9 x 10"
        frm_PodesavanjeTouchFonts_Option_10_X_10 = "Font matrice artikala 10 x 10"

        ' Automatic tax-rate suggestion group. The description warns that a suggestion is skipped
        ' when its rate does not exist in the defined tax list. Only drinks get both a PDV and a
        ' PNP suggestion; food and other articles get PDV only.
        str_Podes_AutoPorez_Caption = "Automatska sugestija poreznih stopa"
        str_Podes_AutoPorez_Main = "AUTOMATSKA SUGESTIJA POREZNIH GRUPA"
        str_Podes_AutoPorez_Description = "Blue POS pruža opciju automatske sugestije definiranja poreznih stopa za različite kategorije artikala na način da korisnik sam definira iznos porezne stope koja će se prikazati kao sugestija. NAPOMENA: Ako vrijednost porezne stope u sugestiji ne postoji u listi definiranih poreza, sugestija neće biti izvršena."
        str_Podes_AutoPorez_Foptions = "ENTER - Izmjeni postavku    ESC - Izlaz"
        str_Podes_AutoPorez_LblStat_Artikal_PICE_PDV_main = "UNOS ARTIKLA - PIĆE - PDV STOPA"
        str_Podes_AutoPorez_LblStat_Artikal_PICE_PDV_desc = "Opcija automatske sugestije PDV stope poreza prilikom definiranja artikla koji je klasificiran kao Piće."
        str_Podes_AutoPorez_LblStat_Artikal_PICE_PNP_main = "UNOS ARTIKLA - PIĆE - PNP STOPA"
        str_Podes_AutoPorez_LblStat_Artikal_PICE_PNP_desc = "Opcija automatske sugestije PNP stope poreza prilikom definiranja artikla koji je klasificiran kao Piće."
        str_Podes_AutoPorez_LblStat_Artikal_HRANA_PDV_main = "UNOS ARTIKLA - HRANA - PDV STOPA"
        str_Podes_AutoPorez_LblStat_Artikal_HRANA_PDV_desc = "Opcija automatske sugestije PDV stope poreza prilikom definiranja artikla koji je klasificiran kao Hrana."
        str_Podes_AutoPorez_LblStat_Artikal_OSTALO_PDV_main = "UNOS ARTIKLA - OSTALO - PDV STOPA"
        str_Podes_AutoPorez_LblStat_Artikal_OSTALO_PDV_desc = "Opcija automatske sugestije PDV stope poreza prilikom definiranja artikla koji je klasificiran kao Ostalo."

        ' Received message dialog, with a main label, a time label and an ESC hint.
        str_frmSer_Message_LblMain = "PRIMLJENA PORUKA"
        str_frmSer_Message_LblStat1 = "Vrijeme poruke:"
        str_frmSer_Message_Foptions = "ESC - Izlaz"

        ' System settings group, described as changeable only by the super administrator. The
        ' messages ask for an extra password, reject a wrong one, and state that some changes
        ' require confirming a program exit.
        frm_SistPos_Caption = "SISTEMSKE POSTAVKE BLUE POS PROGRAMA"
        frm_SistPos_Description = "Sistemske postavke Blue POS programa koje može mijenjati samo super administrator"
        frm_SistPos_Foptions = "ENTER - Izmjena postavke    ESC - Izlaz"
        frm_SistPos_MsgBox_SETTINGS_CHANGED_PROGRAM_EXIT = "Izmjenjene su sistemske postavke koje zahtjevaju ponovno pokretanje programa. Potvrdite izlaz iz programa."
        frm_SistPos_MsgBox_SETTINGS_INSERT_PASSWORD = "Dodatna autorizacija za nastavak rada"
        frm_SistPos_MsgBox_WRONG_PASSWORD = "Pogrešna lozinka. Pokušajte ponovno!"


        ' Logo and bill image group. F2 and F4 choose and delete the bill image, and F6 and F8
        ' choose and delete the logo. One delete question serves both.
        str_Podes_FrmLogo_LblMain = "LOGO TVRTKE I DODATNA SLIKA ZA RAČUN"
        str_Podes_FrmLogo_Lbl_Stat_1 = "Logo tvrtke koji se ispisuje na računu i različitim dokumentima."
        str_Podes_FrmLogo_Lbl_Stat_2 = "Dodatna slika koja se ispisuje na dnu računa."
        str_Podes_FrmLogo_Foptions_1 = "F2 - Odaberi sliku za račun    F4 - Briši sliku za račun"
        str_Podes_FrmLogo_Foptions_2 = "F6 - Odaberi logo    F8 - Briši logo    ESC - Izlaz"
        str_Podes_FrmLogo_OpenFile_BMP = "Odaberite sliku"
        str_Podes_FrmLogo_MsgBox_AskDelete = "Poništavanje odabrane slike?"

        ' Price level group. The description gives four levels, the standard list plus three
        ' discount levels, and only the three discount levels receive titles here.
        str_Podes_NivoCijena_Headline = "NIVO CIJENA U BLUE POS SUSTAVU"
        str_Podes_NivoCijena_Description = "Blue POS sustav pruža mogućnost 4 nivoa cijena. To uključuje standardni cijenik i tri vrste popustnih cijena. Isto tako, moguće je definirati opis za svaki nivo popustne cijene u svrhu lakšeg snalaženja korisnika."
        str_Podes_NivoCijena_Foptions = "ENTER - Izmjeni postavku    ESC - Izlaz"
        str_Podes_NivoCijena_POPUST_1_main = "Nivo cijena - Popust 1"
        str_Podes_NivoCijena_POPUST_2_main = "Nivo cijena - Popust 2"
        str_Podes_NivoCijena_POPUST_3_main = "Nivo cijena - Popust 3"

        frm_Pod_Nivo_Cijena_Postavke_Caption = "POSTAVKE RADA SA NIVOIMA CIJENA"
        frm_Pod_Nivo_Cijena_Postavke_description = "Postavke vezane za rad sa nivoima cijena u Blue POS sustavu."
        frm_Pod_Nivo_Cijena_Postavke_Foptions = "ENTER - Izmjeni postavku    ESC - Izlaz"
        frm_Pod_Nivo_Cijena_lbl_stat_REPREZENTACIJA_AUTO_POPUSTNE_CIJENE_main = "RAČUN - AUTO POPUST ZA REPREZENTACIJU"
        ' The values written here are 0 off, 1 to 3 for the matching discount price level, and 4
        ' for a percentage discount on the whole receipt. For example, 2 applies discount price
        ' level 2 to a REPREZENTACIJA receipt. Value 4 uses the percentage described in the next
        ' pair.
        frm_Pod_Nivo_Cijena_lbl_stat_REPREZENTACIJA_AUTO_POPUSTNE_CIJENE_desc = "Da li prilikom izdavanja računa sa vrstom plaćanja REPREZENTACIJA automatski koristi popust. Dostupne opcije su: 0 - Opcija isključena, 1 - Nivo popustih cijena 1, 2 - Nivo popustih cijena 2, 3 - Nivo popustih cijena 3, 4 - Postotak popusta na cijeli račun (Potrebno definirati postotak popusta)."
        frm_Pod_Nivo_Cijena_lbl_stat_PREZENTACIJA_AUTO_POPUST_main = "RAČUN - POSTOTAK POPUSTA ZA REPREZENTACIJU"
        frm_Pod_Nivo_Cijena_lbl_stat_PREZENTACIJA_AUTO_POPUST_desc = "Opcija koja definira automatski popust na račun čija je vrsta plaćanja Reprezentacija."
        frm_Pod_Nivo_Cijena_lbl_stat_OSOBA_POPUST_INDEX_main = "RAČUN - AUTO POPUST ZA OSOBU"
        ' The person discount uses the same 0 to 4 scheme as the REPREZENTACIJA option above. With
        ' value 4, the percentage is described as set for each person rather than once for all.
        frm_Pod_Nivo_Cijena_lbl_stat_OSOBA_POPUST_INDEX_desc = "Da li se prilikom izdavanja računa za osobu automatski koristi predefinirani popust. Dostupne opcije su: 0 - Opcija isključena, 1 - Nivo popustih cijena 1, 2 - Nivo popustih cijena 2, 3 - Nivo popustih cijena 3, 4 - Postotak popusta na cijeli račun (definiran za svaku osobu)."

    End Sub


End Module
