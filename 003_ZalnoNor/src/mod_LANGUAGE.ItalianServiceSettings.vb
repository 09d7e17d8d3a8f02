' Sets the interface wording used by the service and settings screens. A single routine assigns a
' fixed literal to each of many string variables: captions, labels, setting titles and
' descriptions, function-key hints, keyboard prompts and message-box questions. Nothing is
' computed, read or branched, and the #Region blocks only group the assignments by screen, so
' their order has no effect. Each run writes the same values, so calling it twice leaves the same
' state as calling it once.
Partial Public Module mod_LANGUAGE

#Region "ITALIAN LANGUAGE - SERVICE"
    ''' <summary>
    ''' Takes no arguments and returns nothing. Its only effect is writing to variables that are not
    ''' declared in this routine, since none of the names is introduced with Dim. Every assignment
    ''' replaces the variable's previous text. A variable this routine does not assign keeps
    ''' whatever an earlier call left in it, so switching sets can leave such a screen element in
    ''' the earlier wording. The strings are read later by name, so renaming a variable here means
    ''' renaming it at every place that reads it.
    ''' </summary>
    Public Sub SetLanguage_ITALIAN_SERVIS()

#Region "frm_Service_Administrator"

        ' The hint lists each action as key, hyphen and word, with four spaces between actions.
        ' The spacing is part of the literal, so it is shown exactly as written, and a longer
        ' phrase widens the whole hint line.
        frm_Service_Administrator_Foption = "F5 - Upis    F6 - Izmjena    F8 - Briši    ESC - Izlaz"
        frm_Service_Administrator_MainLabel = "LISTA ADMINISTRATORA"
        frm_Service_Administrator_Description = "Lista administratora koji imaju dozvolu pristupa kontrolnom centru Blue POS programa."
        frm_Service_Administrator_AskDelete = "Brisanje odabranog administratora?"
        ' Only the wording of the refusal lives here. No count of administrators is checked in
        ' this routine, so the rule the sentence states, that at least one must remain, is
        ' enforced wherever the message is raised.
        frm_Service_Administrator_DeleteError_LastAdmin = "Akcija brisanja nije dozvoljena. Mora postojati barem jedan administrator u Blue POS sistemu."

#End Region

#Region "frm_admin_Details"

        ' The four label strings are numbered in field order: full name, password, repeated
        ' password and card code. The keyboard prompts below follow the same order, so a new field
        ' needs both a label and a prompt.
        frm_admin_Details_LblMain = "DETALJI ADMINISTRATORA"
        frm_admin_Details_LblStat_1 = "Ime i prezime:"
        frm_admin_Details_LblStat_2 = "Šifra:"
        frm_admin_Details_LblStat_3 = "Šifra (ponovljena):"
        frm_admin_Details_LblStat_4 = "RF ID kartica:"
        frm_admin_Details_Foptions = "ENTER - Nastavak    F9 - Prihvati izmjene    ESC - Izlaz"
        frm_admin_Details_Keyboard_IME_I_PREZIME = "Unesite ime i prezime administratora"
        frm_admin_Details_Keyboard_PASSWORD = "Unesite šifru administratora"
        frm_admin_Details_Keyboard_PASSWORD_REPEAT = "Ponovite šifru administratora"
        frm_admin_Details_Keyboard_RF_ID = "Unesite RF ID kod kartice administratora"
        ' Each validation message opens with the same stopped-action phrase and then names one
        ' failed condition: empty name, empty password, mismatched repeat, short password, short
        ' card code and duplicate card code. Keeping that shared opening makes the refusals read
        ' alike.
        frm_admin_Details_Msg_EMPTY_NAME = "Akcija je zaustavljena. Definirajte ime i prezime administratora!"
        frm_admin_Details_Msg_EMPTY_PASSWORD = "Akcija je zaustavljena. Definirajte šifru administratora!"
        frm_admin_Details_Msg_PASSWORD_DONT_MATCH = "Akcija je zaustavljena. Ponovljena šifra ne odgovara glavnoj šifri administratora!"
        ' The minimums of 3 and 5 are plain text inside the literals and are not linked to any
        ' value checked in this routine. A changed limit therefore leaves these sentences stating
        ' the old number until they are edited by hand.
        frm_admin_Details_Msg_PASSWORD_TO_LOW = "Akcija je zaustavljena. Šifra mora sadržavati najmanje 3 broja!"
        frm_admin_Details_Msg_RF_ID_TO_LOW = "Akcija je zaustavljena. RF ID mora sadržavati najmanje 5 znakova!"
        frm_admin_Details_Msg_RF_ID_DUPLICATED = "Akcija je zaustavljena. RF ID kod je već prisutan u Blue POS sustavu za drugog administratora!"

#End Region

#Region "frm_Podes_IzgRac"

        ' From here on most settings come as a _main and _desc pair: a short uppercase title and a
        ' longer explanation of the same option. A new option row should get both halves, because
        ' each is its own variable.
        str_Podes_IzgRac_Caption = "Impostazioni di vista copia fatture attive"
        str_Podes_IzgRac_MainDescription = "Blue POS offre possib. per utente di definire la vista di COPIA fatt.attive secondo i propri desideri."
        str_Podes_IzgRac_Foptions = "ENTER - Camb.impostazioni    ESC - Uscita"

        'IZGLED RACUNA
        str_Podes_IzgledRacuna_LblStat_CENTERED_HEADER_main = "FRONTONE CONTO CENTRATO"
        ' By its own wording, centering the company header applies only to the copy printed on the
        ' PDV printer. The A4 output is not covered by this option.
        str_Podes_IzgledRacuna_LblStat_CENTERED_HEADER_desc = "Se i dati di ditta e impianto sono mostrati in centro di conto stampato (solo per copia PDV)."
        str_Podes_IzgledRacuna_LblStat_HEADER_SHOW_COMPANY_VLASNIK_main = "VISTA PROPRIET. DITTA"
        str_Podes_IzgledRacuna_LblStat_HEADER_SHOW_COMPANY_VLASNIK_desc = "La copia di conto mostra nome di proprietario di ditta o arte."
        str_Podes_IzgledRacuna_LblStat_ARTIKLI_RACUNA_2_LINIJE_main = "COPIA IPOST.IN 2 RIGHE"
        ' The description explains why two-line item printing exists: articles with longer names
        ' print correctly.
        str_Podes_IzgledRacuna_LblStat_ARTIKLI_RACUNA_2_LINIJE_desc = "Sono le partite mostrate in due righe sulla copia di conto. To omogućuje ispravan ispis artikala sa dužim nazivom."
        str_Podes_IzgledRacuna_LblStat_ZKI_JIR_2_LINIJE_main = "COPIA ZKI E JIR IN 2 RIGHE"
        ' Two-line printing of the ZKI and JIR numbers is justified in the text itself: otherwise
        ' those numbers may not fit and could be cut off on the printed bill.
        str_Podes_IzgledRacuna_LblStat_ZKI_JIR_2_LINIJE_desc = "Sono i Num. ZKI e JIR mostrate in due righe sulla copia di conto. In questo modo si evita l'errore potenziale quando questi Numeri non sono completamente visibili in conto."
        str_Podes_IzgledRacuna_LblStat_AUTO_LADICA_main = "APERTURA AUTOMATICA DI SCAFALE"
        ' The automatic drawer opening is described as working only for printers that print
        ' through the Windows driver. The logo, bottom image and barcode options below carry the
        ' same limit.
        str_Podes_IzgledRacuna_LblStat_AUTO_LADICA_desc = "Lo scafale si apre automaticamente dopo ogni consegna di conto. Opzione valida per stampanti che stampano il conto usando win. driver."

        str_Podes_IzgledRacuna_LblStat_SHOW_STOL_NUMBER_main = "VISTA SEGNO TAVOLA"
        str_Podes_IzgledRacuna_LblStat_SHOW_STOL_NUMBER_desc = "La copia di conto mostra segno (Num.) di tavola."

        str_Podes_IzgledRacuna_LblStat_SHOW_STOL_NAME_main = "VISTA NOME TAVOLA"
        str_Podes_IzgledRacuna_LblStat_SHOW_STOL_NAME_desc = "La copia di conto mostra numero completo di tavola."

        str_Podes_IzgledRacuna_LblStat_SHOW_KONOBAR_NAME_main = "VISTA NOME CAMERIERE"
        str_Podes_IzgledRacuna_LblStat_SHOW_KONOBAR_NAME_desc = "La copia di conto mostra nome e cognome del cameriere."

        str_Podes_IzgledRacuna_LblStat_SHOW_KASA_main = "VISTA NOME CASSA"
        str_Podes_IzgledRacuna_LblStat_SHOW_KASA_desc = "La copia di conto mostra il segno di cassa da cui il conto è consegnato."

        str_Podes_IzgledRacuna_LblStat_SHOW_OSOBA_main = "VISTA NOME PERSONA"
        str_Podes_IzgledRacuna_LblStat_SHOW_OSOBA_desc = "La copia di conto mostra nome di pers. per cui il conto è consegn."

        str_Podes_IzgledRacuna_LblStat_CENTERED_BOTTOM_main = "TEST FINALE CENTRATO"
        str_Podes_IzgledRacuna_LblStat_CENTERED_BOTTOM_desc = "La copia di conto è mostrata al centro di copia del conto (solo per stampa su PDV)."

        str_Podes_IzgledRacuna_LblStat_GRUPIRANJE_STAVKI_main = "GRUPIRANJE STAVKI RAČUNA"
        str_Podes_IzgledRacuna_LblStat_GRUPIRANJE_STAVKI_desc = "Da li se kod ispisa računa grupiraju stavke sa istom cijenom i poreznom grupom."

        str_Podes_IzgledRacuna_LblStat_SHOW_DORLAVIO_INFO_main = "VISTA PRODUTTORE IN CONTO"
        str_Podes_IzgledRacuna_LblStat_SHOW_DORLAVIO_INFO_desc = "La copia di conto mostra il nome di produttore."

        str_Podes_IzgledRacuna_LblStat_TEXT_VALJANOST_RACUNA_main = "TESTO SU VALIDITÀ DI CONTO"
        str_Podes_IzgledRacuna_LblStat_TEXT_VALJANOST_RACUNA_desc = "La copia di conto mostra il testo di validità che può essere per esempio: il conto è valido senza firma o sigillo."

        str_Podes_IzgledRacuna_LblStat_SHOW_VALJANOST_RACUNA_main = "VISTA VALIDITÀ DI CONTO"
        ' The description documents a four-value code for where the validity text appears. For
        ' example, 0 turns it off, 1 shows it only on the PDV copy, 2 on both the PDV and A4
        ' copies, and 3 only on A4. A stored value outside 0 to 3 has no meaning in this text.
        str_Podes_IzgledRacuna_LblStat_SHOW_VALJANOST_RACUNA_desc = "Definire in quali condizioni si mosra il testo su validità di conto. Possibili valori sono: 0 - Spento, 1 - Si mostra solo sulla copia PDV, 2 - Si mostra sulla copia PDV e copia A4, 3 - Si mostra solo sulla copia A4."

        str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_1_main = "TESTO FINALE DI CONTO (PRIMO)"
        str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_1_desc = "Testo arbitrario (primo) che si mostra in fondo del conto."

        ' The second and third closing-text titles carry the word BOLD and the first does not.
        ' That difference in style is stated only in these titles.
        str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_2_main = "TESTO FINALE DI CONTO(SECON.) BOLD"
        str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_2_desc = "Testo arbitrario (sedondo) che si mostra in fondo del conto."

        str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_3_main = "TESTO FINALE DI CONTO(TERZO) BOLD"
        str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_3_desc = "Testo arbitrario (terzo) che si mostra in fondo del conto."

        str_Podes_IzgledRacuna_LblStat_PRINT_RACUN_DUPLO_main = "COPIA DOPPIA DI CONTO"
        str_Podes_IzgledRacuna_LblStat_PRINT_RACUN_DUPLO_desc = "Durante la creazione il conto si stampa due volte."

        str_Podes_IzgledRacuna_LblStat_SHOW_IMAGE_LOGO_main = "COPIA LOGO DI DITTA (WIN. DRIVER)"
        str_Podes_IzgledRacuna_LblStat_SHOW_IMAGE_LOGO_desc = "Il logo di ditta si stampa su conto (solo per stampanti che stampano usando win. driver)."

        ' These width and height pairs for the logo, the bottom image and the barcode leave the
        ' LblStat segment out of their names, unlike the rows around them. A search on that
        ' segment will not find them.
        str_Podes_IzgledRacuna_LOGO_WIDTH_main = "LARGHEZ. COPIA LOGO"
        str_Podes_IzgledRacuna_LOGO_WIDTH_desc = "Larghezza di logo che si stampa su conto."

        str_Podes_IzgledRacuna_LOGO_HEIGHT_main = "ALTEZZA COPIA LOGO"
        str_Podes_IzgledRacuna_LOGO_HEIGHT_desc = "Altezza di logo che si stampa su conto."

        str_Podes_IzgledRacuna_LblStat_SHOW_IMAGE_BILL_main = "ISPIS SLIKE NA RAČUNU"
        str_Podes_IzgledRacuna_LblStat_SHOW_IMAGE_BILL_desc = "Da li se ispisuje dodatna slika na dnu računa (samo za printere koji vrše ispis preko win. drivera)."

        str_Podes_IzgledRacuna_BILL_IMAGE_WIDTH_main = "ŠIRINA ISPISA SLIKE NA RAČUNU"
        str_Podes_IzgledRacuna_BILL_IMAGE_WIDTH_desc = "Širina slike koja se ispisuje na dnu računa."

        str_Podes_IzgledRacuna_BILL_IMAGE_HEIGHT_main = "VISINA ISPISA SLIKE NA RAČUNU"
        str_Podes_IzgledRacuna_BILL_IMAGE_HEIGHT_desc = "Visina slike koja se ispisuje na dnu računa."

        str_Podes_IzgledRacuna_LblStat_SHOW_IMAGE_BARCODE_main = "COPIA COD.A BARRA DI IMMAG.(WIN. DRIVER)"
        str_Podes_IzgledRacuna_LblStat_SHOW_IMAGE_BARCODE_desc = "La copia mostra Num.codice a barra su conto (solo per stampanti che stampano usando win. driver)."

        str_Podes_IzgledRacuna_BARCODE_WIDTH_main = "LARGHEZZA COPIA COD.A BARRA DI IMMAG."
        str_Podes_IzgledRacuna_BARCODE_WIDTH_desc = "Larghezza codice a barra che si mostra in conto."

        str_Podes_IzgledRacuna_BARCODE_HEIGHT_main = "ALTEZZA COPIA COD.A BARRA DI IMMAG."
        str_Podes_IzgledRacuna_BARCODE_HEIGHT_desc = "Altezza codice a barra che si mostra in conto."

        str_Podes_IzgledRacuna_LblStat_SHOW_REPREZENTACIJA_POTPIS_main = "REPREZENTACIJA - POTPIS"
        ' This row applies only to bills whose payment type is REPREZENTACIJA. Per its text, such
        ' bills get a signature line for the manager.
        str_Podes_IzgledRacuna_LblStat_SHOW_REPREZENTACIJA_POTPIS_desc = "Da li se kod ispisa računa čija je vrsta plaćanja REPREZENTACIJA prikazuje mjesto za potpis voditelja."

        str_Podes_IzgledRacuna_LblStat_SHOW_NAPOMENA_main = "VISTA NOTE SU CONTO"
        str_Podes_IzgledRacuna_LblStat_SHOW_NAPOMENA_desc = "La copia di conto mostra la nota per conto."

        str_Podes_IzgledRacuna_LblStat_SHOW_KOPIJA_RACUNA_main = "STAMPARE LA COPIA DI CONTO"
        str_Podes_IzgledRacuna_LblStat_SHOW_KOPIJA_RACUNA_desc = "Tutti i conti stampati successiv. sul stampante, mostreranno l'info che si tratta di copia i conto."

        str_Podes_IzgledRacuna_LblStat_TEXT_VIRMAN_R1_IBAN_main = "NUM. IBAN ADDIZION.PER CONTI TRANS. E R1"
        ' The IBAN field may hold one or several numbers. It appears only on transfer and R1
        ' bills, and the next row's extra text has the same limit.
        str_Podes_IzgledRacuna_LblStat_TEXT_VIRMAN_R1_IBAN_desc = "Uno p più Numeri IBAN che si mostrano sulla copia di conti di tran. e conti R1."

        str_Podes_IzgledRacuna_LblStat_TEXT_VIRMAN_R1_TEXT_main = "TESTO ADDIZION.PER CONTI TRANS. E R1"
        str_Podes_IzgledRacuna_LblStat_TEXT_VIRMAN_R1_TEXT_desc = "Dodatni tekst koji se prikazuje na ispisu Virmanskih i R1 računa. Ne prikazuje se na računima koji nisu Virmanski ili R1 računi."

        str_Podes_IzgledRacuna_LblStat_PRINT_OPTIONS_ZA_RACUN_main = "ISPIS RAČUNA SA OPCIJAMA"
        ' The two print-option rows differ in scope. The first covers every bill issued from the
        ' waiter side, and the second covers only transaction bills. With either one off, printing
        ' goes straight to the POS printer, as both texts state.
        str_Podes_IzgledRacuna_LblStat_PRINT_OPTIONS_ZA_RACUN_desc = "Da li se prilikom izdavanja računa u konbarskom dijelu programa prikazuje opcija ispisa računa na POS / A4. Ukoliko je ova opcija isključena, ispis se vrši na POS printer."

        str_Podes_IzgledRacuna_LblStat_PRINT_OPTIONS_VIRMANSKI_RACUN_main = "ISPIS TRANSAKCIJSKOG RAČUNA SA OPCIJAMA"
        str_Podes_IzgledRacuna_LblStat_PRINT_OPTIONS_VIRMANSKI_RACUN_desc = "Da li se prilikom izdavanja SAMO TRANSAKCIJSKOG RAČUNA u konbarskom dijelu programa prikazuje opcija ispisa računa na POS / A4. Ukoliko je ova opcija isključena, ispis se vrši na POS printer."

        str_Podes_IzgledRacuna_LblStat_PRINT_RACUN_PRINTERI_NARUDZBA_main = "POS ISPIS - PRINTERI NARUDŽBE"
        ' When on, a bill printed on the POS printer is also sent to every order printer,
        ' according to this description.
        str_Podes_IzgledRacuna_LblStat_PRINT_RACUN_PRINTERI_NARUDZBA_desc = "Da li se prilikom ispisa računa na POS printer taj račun ispisuje i na sve printere za narudžbu."

        str_Podes_IzgledRacuna_LblStat_TEXT_FOOTER_A4_main = "A4 RAČUN - FOOTER TEKST"
        ' The footer text is free content for the A4 bill. The example inside the literal shows
        ' the kind of registration and capital wording meant to go there.
        str_Podes_IzgledRacuna_LblStat_TEXT_FOOTER_A4_desc = "Tekst koji se prikazuje u footer-u A4 računa. To je primjerice tekst 'Registrirano na trgovačkom sudu u Splitu, temeljni kapital itd ...'."

        str_Podes_IzgledRacuna_LblStat_A4_PRINT_FORMAT_main = "A4 FORMAT PAPIRA ZA RAČUN"
        ' Paper format is a two-value code: 0 selects A4 and 1 selects A5. Any other number is
        ' outside what the description offers.
        str_Podes_IzgledRacuna_LblStat_A4_PRINT_FORMAT_desc = "Da li se prilikom ispisa računa na A4 printer koristi format papira A4 ili A5. Dostupne su opcije: 0-A4, 1-A5."

#End Region

#Region "frm_Podes_IzgNarudzbe"

        ' The order-printout screen uses the same _main and _desc pattern, with its own caption,
        ' description and single key hint.
        str_Podes_IzgNarudzbe_Caption = "Impostazioni di vista d'ordinazione"
        str_Podes_IzgNarudzbe_MainDescription = "Blue POS offre la possibilità che l'utente può definire la vista della copia d'ordinazione secondo i propri desideri."
        str_Podes_IzgNarudzbe_Foptions = "ENTER - Cambia impostazione    ESC - Uscita"

        str_Podes_IzgledNarudzbe_LblStat_Print_NASLOV_BOLD_main = "NASLOV NARUDŽBE BOLD"
        str_Podes_IzgledNarudzbe_LblStat_Print_NASLOV_BOLD_desc = "Da li se na ispisu narudžbe naslov NARUDŽBA prikazuje sa bold fontom ili ne."

        str_Podes_IzgledNarudzbe_LblStat_Print_STAVKE_2_REDA_main = "COPIA PARTITE DI ORDIN. IN DUE RIGHE"
        str_Podes_IzgledNarudzbe_LblStat_Print_STAVKE_2_REDA_desc = "Le partite d'ordinazione si stampano in due righe."

        str_Podes_IzgledNarudzbe_LblStat_Print_FONT_STAVKI_main = "FONT DI PARTITE D'ORDINAZIONE"
        ' This option counts from 1, unlike the 0-based codes elsewhere in this routine. Here 1 is
        ' normal, 2 is Bold1 and 3 is Bold2, so a stored 0 matches no listed font.
        str_Podes_IzgledNarudzbe_LblStat_Print_FONT_STAVKI_desc = "Definizione su font usato durante la stampa delle partite d'ordinazione. Opzioni possibile sono: 1 - Normal font, 2 - Bold1 font, 3 - Bold2 font."

        str_Podes_IzgledNarudzbe_LblStat_SHOW_BROJ_UKUPNI_main = "COPIA NUM. TOT.D'ORDINAZIONE"
        ' Both order-number options state a dependency: the number shows only if order saving is
        ' also switched on in the basic program settings. The daily number starts again at 1 each
        ' day, while the total number does not reset.
        str_Podes_IzgledNarudzbe_LblStat_SHOW_BROJ_UKUPNI_desc = "Opzione di copia di Num.totale d'ordinazione. Tranne questa opzione, è necessario accendere l'opzione di salvare le ordinazioni anche nelle opzioni base di programma."

        str_Podes_IzgledNarudzbe_LblStat_SHOW_BROJ_DNEVNI_main = "COPIA NUM. GIORN.D'ORDINAZ."
        str_Podes_IzgledNarudzbe_LblStat_SHOW_BROJ_DNEVNI_desc = "Opzione di copia di Num. giornaliero d'opzione (che per ogni giorno inizia da Num. 1). Tranne questa opzione, è necessario accendere l'opzione di salvare le ordinazioni anche nelle opzioni base di programma."

        str_Podes_IzgledNarudzbe_LblStat_ISPIS_PONISTAVANJA_PREKO_ANDROIDA_main = "ISPIS PONIŠTENIH STAVKI - ANDROID"
        ' This applies only to cancellations made from an Android device. It decides whether the
        ' cancelled order also prints on the POS printer.
        str_Podes_IzgledNarudzbe_LblStat_ISPIS_PONISTAVANJA_PREKO_ANDROIDA_desc = "Da li se prilikom poništavanja narudžbe preko Android uređaja poništena narudžba ispisuje na POS pisač ili ne."

#End Region

#Region "frm_Podes_IzgPonude"

        ' The offer-printout screen has a headline, one key hint and three closing-text titles.
        ' None of these rows has a _desc partner.
        str_Podes_IzgPonude_Lbl_Main = "POSTAVKE ISPISA PONUDE"
        str_Podes_IzgPonude_Foptions = "ENTER - Izmjeni postavku    ESC - Izlaz"

        str_Podes_IzgPonude_LblStat_ZAVRSNI_TEXT_1_main = "ZAVRŠNI TEKST PONUDE 1"
        str_Podes_IzgPonude_LblStat_ZAVRSNI_TEXT_2_main = "ZAVRŠNI TEKST PONUDE 2"
        str_Podes_IzgPonude_LblStat_ZAVRSNI_TEXT_3_main = "ZAVRŠNI TEKST PONUDE 3"

#End Region

#Region "frm_SetPrint"

        ' The report-print screen keeps a caption and a headline as separate variables, although
        ' they carry the same phrase in different case.
        frm_SetPrint_Caption = "Impostazioni supplem. stampa rapporto"
        frm_SetPrint_Headline = "IMPOSTAZIONI SUPPLEM. STAMPA"
        frm_SetPrint_description = "Blue POS offre la possibilità di definire stampa rapporto secondo propria volontà in modo che certe informazioni si accendono o spengono dalla vista."
        frm_SetPrint_Foptions = "ENTER - Cambiam. impostazioni    ESC - Uscita"

        frm_SetPrint_lbl_stat_SHOW_VRIJEME_ISPISA_main = "VISTA ORA NEI RAPPORTI"
        frm_SetPrint_lbl_stat_SHOW_VRIJEME_ISPISA_desc = "Vista datazione e ora in ogni rapporto in Blue POS sistema."

        frm_SetPrint_lbl_stat_SHOW_GRAF_A4_main = "VISTA GRAF. SU RAPPORTI A4"
        frm_SetPrint_lbl_stat_SHOW_GRAF_A4_desc = "Vista grafica degli articoli singli stampati in formato A4."

        frm_SetPrint_lbl_stat_AUTOPRINT_SLEEP_LISTA_RACUNA_main = "PAUSA TRA STAMPE DI PIÙ CONTI"
        ' The two pause settings have different titles, one for bill lists and one for material
        ' reports. They hold identical description literals, so editing one does not change the
        ' other.
        frm_SetPrint_lbl_stat_AUTOPRINT_SLEEP_LISTA_RACUNA_desc = "Con stampa automatica di più conti, questa opzione definisce la durata di pausa di sistema tra due stampe."

        frm_SetPrint_lbl_stat_AUTOPRINT_SLEEP_DNEVNO_MATERIJALNO_main = "PAUSA TRA STAMPE DI PIÙ RAPPPORTI MATERIALI"
        frm_SetPrint_lbl_stat_AUTOPRINT_SLEEP_DNEVNO_MATERIJALNO_desc = "Con stampa automatica di più conti, questa opzione definisce la durata di pausa di sistema tra due stampe."

        frm_SetPrint_lbl_stat_FIN_KONOBARI_PLACANJA_INDEX_main = "FIN.IZVJ PO KONOBARIMA PLAĆANJA"
        ' Payment detail in the waiter and payment financial report is a two-value code. 0 shows
        ' detailed payment types and 1 shows system payment types.
        frm_SetPrint_lbl_stat_FIN_KONOBARI_PLACANJA_INDEX_desc = "Opcija da li se u financijskom izvještaju po konobarima i plaćanjima prikazuju detaljna ili sistemska vrsta plaćanja. Dostupne su opcije: 0 - Prikaz detaljnih vrsta plaćanja, 1 - Prikaz sistemskih vrsta plaćanja."

        ' The two header texts share one description. By that description, each prints at the top
        ' of every report.
        frm_SetPrint_lbl_stat_TEXT_ZAGLAVLJE_1_main = "TESTO SUPPLEMENTARE PER FRONTONE 1"
        frm_SetPrint_lbl_stat_TEXT_ZAGLAVLJE_1_desc = "Testo supplementare che viene su frontone di tutte le stampe."

        frm_SetPrint_lbl_stat_TEXT_ZAGLAVLJE_2_main = "TESTO SUPPLEMENTARE PER FRONTONE 2"
        frm_SetPrint_lbl_stat_TEXT_ZAGLAVLJE_2_desc = "Testo supplementare che viene su frontone di tutte le stampe."

        frm_SetPrint_lbl_stat_SHOW_POREZI_main = "PRIKAZ POREZA NA IZVJEŠTAJIMA"
        ' This single switch covers tax values and recaps on all reports, as its description
        ' states.
        frm_SetPrint_lbl_stat_SHOW_POREZI_desc = "Da li se na svim izvještajima prikazuju vrijednosti i rekapitulacije PDV poreza."

#End Region

#Region "frmCalculator"
        str_frmCalculator_Caption = "Calcolatore"
#End Region

#Region "frmServ_Kalendar"
        frmServ_Kalendar_Caption = "Calendario"
#End Region

#Region "frm_Podes_Tiskaci"

        ' The receipt-printer screen builds its hints from _1 and _2 pairs, one pair per edit
        ' state. Every editing state except the default one puts an F4 chooser in the first half.
        ' The second half is the same accept-or-cancel text in each editing state.
        str_Podes_Tiskaci_Caption_GLAVNI_TISKAC = "Definire PDV stampante per consegna dei conti"
        str_Podes_Tiskaci_MainLabel = "Opzione per definire interfaccia per stampare su PDV stampante. Blue POS programma offre la possibilità di stampare su PDV stampante usando COM/LPT interfaccia e stampare in database."
        str_Podes_Tiskaci_Gbox_Main_GLAVNI_TISKAC = "Parametri PDV stampante per conto"
        ' These keyboard prompts name, in turn, each numeric field of the printer: COM port,
        ' speed, line delay, code page, blank lines, three font sizes, left margin and paper
        ' width.
        str_Podes_Tiskaci_Keyboard_COM_NR = "Inser. Num. COM porta."
        str_Podes_Tiskaci_Keyboard_COM_SPEED = "Inser. velocità COM porta."
        str_Podes_Tiskaci_Keyboard_TISAK_KASNJENJE = "Inser. tardaz. di linea stampa."
        str_Podes_Tiskaci_Keyboard_KODNA_STRANICA = "Inser. codice pagina di copia."
        str_Podes_Tiskaci_Keyboard_BR_PRAZNIH_LINIJA = "Inser. Num. linee vuote."
        str_Podes_Tiskaci_Keyboard_FONT_NORMAL = "Inser. misura fonta NORMAL."
        str_Podes_Tiskaci_Keyboard_FONT_BOLD_1 = "Inser. misura fonta BOLD 1."
        str_Podes_Tiskaci_Keyboard_FONT_BOLD_2 = "Inser. misura fonta BOLD 2."
        str_Podes_Tiskaci_Keyboard_LIJEVA_MARGINA = "Lijeva margina ispisa"
        str_Podes_Tiskaci_Keyboard_SIRINA_TRAKE = "Širina trake ispisa"
        str_Podes_Tiskaci_Foptions_ReadOnly_1 = "F6 - Cambiam.    F7 - Stampa test pagina"
        str_Podes_Tiskaci_Foptions_ReadOnly_2 = "ESC - Uscita"
        str_Podes_Tiskaci_Foptions_Edit_Default_1 = "ENTER - Continui"
        str_Podes_Tiskaci_Foptions_Edit_Default_2 = "F9 - Accetti cambiam.    ESC - Desista"
        str_Podes_Tiskaci_Foptions_Edit_Interface_1 = "F4 - Scelga interfaccia per stampante   ENTER - Continui"
        str_Podes_Tiskaci_Foptions_Edit_Interface_2 = "F9 - Accetti cambiam.    ESC - Desista"
        str_Podes_Tiskaci_Foptions_Edit_ComSpeed_1 = "F4 - Scelga velocità porta    ENTER - Continui"
        str_Podes_Tiskaci_Foptions_Edit_ComSpeed_2 = "F9 - Accetti cambiam.    ESC - Desista"
        str_Podes_Tiskaci_Foptions_Edit_PrinterType_1 = "F4 - Scelga stampante    ENTER - Continui"
        str_Podes_Tiskaci_Foptions_Edit_PrinterType_2 = "F9 - Accetti cambiam.    ESC - Desista"
        str_Podes_Tiskaci_Foptions_Edit_MjOtpreme_1 = "F4 - Scelga locaz.consegna     ENTER - Continui"
        str_Podes_Tiskaci_Foptions_Edit_MjOtpreme_2 = "F9 - Accetti cambiam.    ESC - Desista"
        str_Podes_Tiskaci_Foptions_Edit_NazivPrintera_1 = "F4 - Scelga windows stampante    ENTER - Continui"
        str_Podes_Tiskaci_Foptions_Edit_NazivPrintera_2 = "F9 - Accetti cambiam.    ESC - Desista"
        str_Podes_Tiskaci_Foptions_Edit_FontSelect_1 = "F4 - Scelga font    ENTER - Continui"
        str_Podes_Tiskaci_Foptions_Edit_FontSelect_2 = "F9 - Accetti cambiam.    ESC - Desista"
        ' The three errors match the three connection kinds. COM needs port number, speed and
        ' printer type. LPT needs port number and type. The driver route needs every field filled.
        str_Podes_Tiskaci_Msgbox_ERROR_COM = "Scelga Num. COM porta, velocità e tipo stampante."
        str_Podes_Tiskaci_Msgbox_ERROR_LPT = "Scelga Num. LPT porta e tipo stampante."
        str_Podes_Tiskaci_Msgbox_ERROR_DRIVER = "Riempia tutti i campi nella definiz.stampante."

        str_Podes_Tiskaci_Description_PaperSize = "Opcija definiranja lijeve margine početka ispisa te širina trake za ispis. Ukoliko želite koristiti navedene postavke dimenzija trake direktno iz drivera za printer, donje postavke trebaju biti prazne."

#End Region

#Region "frm_Podes_Jezik"

        ' The language names are written in the set's own wording, so the language picker lists
        ' them as they read under this set.
        str_Podes_Jezik_Caption = "Lingua programma"
        str_Podes_Jezik_Description = "Blue POS offre la possibilità di scegliere la lingua specifica per lavorare cassa. Tutte le opzioni di programma come stampare rapporti saranno in lingua scelta."
        str_Podes_Jezik_LblStat_1 = "Lingua momentanea:"
        frm_Podes_Jezik_Foptions = "F6 - Cambiam. lingua    ESC - Uscita"

        str_Podes_Jezik_CROATIAN = "Croato"
        str_Podes_Jezik_ENGLISH = "Inglese"
        str_Podes_Jezik_ITALIAN = "Italiano"

#End Region

#Region "frm_Podes_StoloviPrikaz"

        str_Podes_StoloviPrikaz_Caption = "Vista tavole"
        str_Podes_StoloviPrikaz_Headline = "VISTA GRAF.TAVOLE"
        str_Podes_StoloviPrikaz_Description = "Blue POS offre opzione di def.il colore di vista e dimensione di ogni tavola in vista terrazza."
        str_Podes_StoloviPrikaz_LblStat_1 = "BNumero tavole in terrazza:"
        ' Table colours are entered as codes 1 to 3, with the mapping given in this label. The
        ' next label bounds table size to 60 to 250 pixels, so 60 is the smallest accepted size
        ' and 250 the largest by the stated rule.
        str_Podes_StoloviPrikaz_LblStat_2 = "1 - Blu    2 - Giallo    3 - Grigio"
        str_Podes_StoloviPrikaz_LblStat_3 = "Dimensione tavola date in pixels (px) con valore 60-250."

        str_Podes_StoloviPrikaz_Foptions_1_ReadOnly = ""
        str_Podes_StoloviPrikaz_Foptions_2_ReadOnly = "F6 - Cambiam.    ESC - Uscita"

        str_Podes_StoloviPrikaz_Foptions_1_Edit = "ENTER - Continuare    F9 - Accetti cambiam."
        str_Podes_StoloviPrikaz_Foptions_2_Edit = "ESC - Desista"

        str_Podes_StoloviPrikaz_DimenzijaStola_KeyboardText = "Inser. dimensione tavola"
        str_Podes_StoloviPrikaz_BojaStola_KeyboardText = "Definite colore tavola"

#End Region

#Region "frm_Podes_Kon_Vod_Dio"

        ' The waiter screen and the manager screen share one list of permission labels and one key
        ' hint. Only the caption, main label and description differ per role, so a new permission
        ' label shows on both screens.
        str_Podes_KonDio_Caption_KONOBAR = "Adattamento diritti camerieri"
        str_Podes_KonDio_LblMain_KONOBAR = "DIRITTI CAMER."
        str_Podes_KonDio_Description_KONOBAR = "Blue POS offre possibilità di definire i diritti dei camerieri in modo che le specifiche opzioni di programma sono permesse o proibite."
        str_Podes_KonDio_Caption_VODITELJ = "Adattamento diritti gestore"
        str_Podes_KonDio_LblMain_VODITELJ = "DIRITTI GESTORE"
        str_Podes_KonDio_Description_VODITELJ = "Blue POS offre possibilità di definire i diritti dei gestori in modo che le specifiche opzioni di programma sono permesse o proibite."
        str_Podes_KonDio_Foptions = "ENTER - Cambia postazione    ESC - Uscita"

        ' Permission rows have only a _main title and no _desc explanation, unlike the bill and
        ' order settings above.
        str_Podes_KonDio_LblStat_DNEVNI_PROMET_KONOBARA_main = "Acesso al traffico giornaliero"
        str_Podes_KonDio_LblStat_DNEVNI_PROMET_UKUPNO_main = "Acesso al traf. giornaliero totale"
        str_Podes_KonDio_LblStat_KNJIGA_DNEVNIH_PROMETA_main = "Acesso al registro del traffico giorn."
        str_Podes_KonDio_LblStat_STORNIRANJE_RACUNA_main = "Possibilità storno conto"
        str_Podes_KonDio_LblStat_POPUST_NA_RACUN_POSTOTAK_main = "Possibilità di scontare il conto (percentuale)"
        str_Podes_KonDio_LblStat_POPUST_NA_RACUN_POPUSTNE_CIJENE_main = "Possibilità di scontare il conto (prezzo)"
        str_Podes_KonDio_LblStat_DODJELA_OTVORENIH_RACUNA_main = "Possibilità consegnare conti attivi"
        str_Podes_KonDio_LblStat_PRISTUP_SVIM_OTVORENIM_RACUNA_main = "Acesso tutti conti attivi"
        str_Podes_KonDio_LblStat_LOGIN_SIFRA_main = "Opzione di login con un password"
        str_Podes_KonDio_LblStat_LOGIN_KARTICA_main = "Opzione di login con la carta"
        str_Podes_KonDio_LblStat_SKLADISTE_PRIMKE_main = "Possibilità registr. ricevute in magazzino"
        str_Podes_KonDio_LblStat_SKLADISTE_PREGLED_main = "Vista stato momentaneo in magazzino"
        str_Podes_KonDio_LblStat_IZMJENA_CIJENE_ARTIKLA_main = "Cambiam. prezzo articoli mentre si crea il conto"
        str_Podes_KonDio_LblStat_FISKALIZACIJA_STATUS_main = "Cameriere può spegnere fiscalizzazione"
        str_Podes_KonDio_LblStat_DNEVNA_PRODAJA_ARTIKALA_main = "Vendita articoli giornaliera"
        str_Podes_KonDio_LblStat_IZDAVANJE_NARUDZBE_main = "Dozvola izdavanja narudžbi"
        str_Podes_KonDio_LblStat_BRISANJE_NARUCENIH_STAVKI_main = "Cancell. partite ordinate durante creazione conto"
        str_Podes_KonDio_LblStat_PONISTAVANJE_NARUDZBE_main = "Usare cancell. partite ordinate naručenih stavki"
        str_Podes_KonDio_LblStat_PORUKA_NARUDZBE_main = "Izdavanje poruka narudžbe"
        str_Podes_KonDio_LblStat_IZMJENA_VRSTE_PLACANJA_main = "Izmjena vrste plaćanja računa"
        str_Podes_KonDio_LblStat_PONUDE_main = "Dozvola izdavanja ponuda"
        str_Podes_KonDio_LblStat_ISPIS_KOPIJE_NARUDZBE_main = "Ispis kopije narudžbe"
        str_Podes_KonDio_LblStat_NAKNADNI_ISPIS_RACUNA_main = "Naknadni ispis računa"
#End Region

#Region "frm_Podes_Fiskalizacija_Postavke"

        str_Podes_FiskSettings_Caption = "Impostazioni per fiscalizzazione"
        str_Podes_FiskSettings_LblMain = "IMPOSTAZIONI PER FISCALIZZAZIONE"
        str_Podes_FiskSettings_Description = "Fiscalizazzione é il processo di collegamento di r.di cassa con un sistema corrispondente con lo scopo di registrare e controllare secondo la legge il traffico in contanti."
        ' The text describes the off state. The bill is saved unsigned and must be signed later to
        ' get a JIR, whereas in the on state each issued bill fetches its JIR at issue time.
        str_Podes_FiskSettings_LblFiskUseDesc = "Se l'uso di fiscalizzazione é spento, durante creazione di conto, la cassa non si collegerà al server dell'ufficio delle imposte ma salverà il conto non firmato che bisogna firmare dopo (prendere Num. JIR). Se l'opzione é accesa, durante ogni consegna del conto, programma prendera Num. JIR dall'ufficio delle imposte."
        str_Podes_FiskSettings_Foptions_2 = "ENTER - Cambiam. impostaz.    ESC - Uscita"

        str_Podes_FiskSettings_LblStat_HOST_main = "Indir. server di WEB SERVIZIO"
        str_Podes_FiskSettings_LblStat_HOST_desc = "Indirizzo di servera uff.delle imposte per colleg.con web servizio nel processo di fiscalizzazione."
        str_Podes_FiskSettings_LblStat_U_SUSTAVU_PDV_main = "SOGGETTO NEL SISTEMA IVA"
        str_Podes_FiskSettings_LblStat_U_SUSTAVU_PDV_desc = "segno per mostrare se contribuente é in sistema IVA o no."
        str_Podes_FiskSettings_LblStat_OZNAKA_SLIJEDNOSTI_main = "SEGNO ORDINE"
        ' Sequence marking is a two-letter choice. P numbers bills centrally per business
        ' premises, and N numbers them per payment device.
        str_Podes_FiskSettings_LblStat_OZNAKA_SLIJEDNOSTI_desc = "Segno ordine Num. conti o se il Num. dei conti si assegna centralmente al livello di pubblico esercizio o individualmente per ogni macchina di pagamento. (P) - per Pubblico eseczizio, (N) - per macchina di pagamanto."
        str_Podes_FiskSettings_LblStat_OZNAKA_NAPLATNOG_UREDAJA_main = "SEGNO DI MACCHINA PAGAMENTO"
        ' The stated format is digits 0 to 9 only, with no leading zero, so 12 fits and 012 does
        ' not. The value also becomes part of the bill number, per the same text.
        str_Podes_FiskSettings_LblStat_OZNAKA_NAPLATNOG_UREDAJA_desc = "Semplicemente segna il pagamento e deve essere unico per almeno un pubblico esercizio del contribuente. Si usa come la parte di conto Num.  Puo contenere solo num. 0-9. Zero principali non sono permesse."
        str_Podes_FiskSettings_LblStat_OZNAKA_POSL_PROSTORA_main = "POSLOVNI PROSTOR"
        str_Podes_FiskSettings_LblStat_OZNAKA_POSL_PROSTORA_desc = "Jedinstveno označava oznaku poslovnog prostora u postupku fiskalizacije računa."

        ' These on, off and test messages have their own copies under the FiskInfo screen below.
        ' The two sets are separate variables, so wording changed here does not reach that screen.
        str_Podes_Fisk_MsgBox_AskUse_OFF = "Spegnere l'opzione di fiscalizzazione?"
        str_Podes_Fisk_MsgBox_AskUse_ON = "Accenderel'opzione difiscalizzazione?"
        str_Podes_Fisk_MsgBox_Ask_TEST = "Test il collegam. con server per fiscalizzazione?"
        str_Podes_Fisk_MsgBox_TEST_OK = "Collegam. con server per fiscalizzazione funziona!"
        str_Podes_Fisk_MsgBox_TEST_NOT_OK = "Collegam. con server per fiscalizzazione non funziona!"
        str_Podes_Fisk_MsgBox_DEMO_PASSWORD_WRONG = "Password non é corretto. Riprovi."

        str_Podes_FiskSettings_DemoPswd_Description = "Accendere / spegnere modo demo richiede autorizzazione."
        str_Podes_FiskSettings_MsgBox_ERROR = "Errore"
        str_Podes_FiskSettings_MsgBox_ERROR_DESC = "Errore non usuale per richieste ECHO."

#End Region

#Region "frm_Podes_Certifikat"

        str_Podes_Certifikat_Caption = "Dettagli certificato"
        str_Podes_Certifikat_LblMain = "CERTIFICATO"
        ' The certificate description explains its two uses: signing bill elements electronically
        ' and identifying the taxpayer during data exchange.
        str_Podes_Certifikat_Description = "Tutti contribuenti di fiscalizzazione in traffico di contanti sono obligati ottenere certificato di produzione applicativo che si usa per firmare in modo eletronico elementi del contoe per identificare il contribuente durante lo scambio elettronico dei dati."

        str_Podes_Certifikat_LblStat_1 = "Traente:"
        str_Podes_Certifikat_LblStat_2 = "Data di consegna:"
        str_Podes_Certifikat_LblStat_3 = "data di scadenza:"
        str_Podes_Certifikat_LblStat_4 = "Num.di serie:"
        str_Podes_Certifikat_LblStat_5 = "Verzione:"
        str_Podes_Certifikat_LblStat_6 = "Sogetto:"
        str_Podes_Certifikat_LblStat_7 = "Descr. addizion.:"
        str_Podes_Certifikat_LblStat_9 = "Circost. di test (per presentazione):"
        str_Podes_Certifikat_LblStat_10 = "Password certificato:"

        ' F8 is the single action key on the certificate screen, and the button label and insert
        ' prompt below name the same password action.
        str_Podes_Certifikat_Foptions_1 = "F8 - Password certificato"
        str_Podes_Certifikat_Foptions_2 = "ESC - Uscita"

        str_Podes_Certifikat_Btn_SIFRA_CERTIFIKATA = "Password certificato"
        str_Podes_Certifikat_Message_INSERT_PASSWORD = "Inserite password certificato."
#End Region

#Region "frm_Fisk_PoslProstor"

        str_Fisk_PoslProstor_Caption = "Dettagli certificato"
        str_Fisk_PoslProstor_LblMain = "FISCALIZZAZIONE - REGISTRAZIONE PUBBLICO ESERCIZIO"
        str_Fisk_PoslProstor_LblMain_CurSettings = "IMPOSTAZIONI MOMENTANEE PUBBLICO ESERCIZIO"
        str_Fisk_PoslProstor_LblMain_HistSettings = "STORIA IMPOSTAZIONI  PUBBLICO ESERCIZIO"
        str_Fisk_PoslProstor_Description = "Contribuente di fiscalizzazione consegna i dati su pubblico esercizio per entrare is sistema di fiscalizzazione per tutti esercizi dove consegna i conti, e che sono parte di fiscalizzazione."

        str_Fisk_PoslProstor_Gbox_Adresa = "Indirizzo"
        str_Fisk_PoslProstor_Gbox_OsnPodaci = "Dati base"

        str_Fisk_PoslProstor_btn_DetaljiPrijave = "Dettagli registrazione local."
        str_Fisk_PoslProstor_btn_ZatvaranjeProstora = "Chiusura del pubblico esercizio"
        str_Fisk_PoslProstor_btn_PrijavaProstora = "Registrazione del pubblico esercizio"
        str_Fisk_PoslProstor_btn_IspisInternogAkta = "Copia atto interno"

        ' The key hint and the four button labels describe the same actions: F3 shows registration
        ' details, F5 registers, F7 prints the internal act and F8 closes the premises.
        str_Fisk_PoslProstor_Foptions_1 = "F3 - Dettagli registrazione del pubblico esercizio    F5 - Registrazione del pubblico esercizio    F7 - Copia atto interno"
        str_Fisk_PoslProstor_Foptions_2 = "F8 - Chiusura pubblico esercizio    ESC - Uscita"

        ' The grid headers are kept very short, some as abbreviations or one letter, so that many
        ' columns of premises data fit side by side. The closing flag is the single letter C.
        str_Fisk_PoslProstor_Head_VRIJEME_SLANJA = "D.spediz."
        str_Fisk_PoslProstor_Head_OIB = "OIB"
        str_Fisk_PoslProstor_Head_OZNAKA = "Segno"
        str_Fisk_PoslProstor_Head_ADR_ULICA = "Via"
        str_Fisk_PoslProstor_Head_ADR_KUCNI_BROJ = "Num."
        str_Fisk_PoslProstor_Head_ADR_DOD_BROJU = "DB"
        str_Fisk_PoslProstor_Head_ADR_BR_POSTE = "Posta"
        str_Fisk_PoslProstor_Head_ADR_NASELJE = "Villaggio"
        str_Fisk_PoslProstor_Head_ADR_OPCINA = "Comune"
        str_Fisk_PoslProstor_Head_ADR_OSTALI_TIP = "Altri tipi"
        str_Fisk_PoslProstor_Head_RADNO_VRIJEME = "Orario"
        str_Fisk_PoslProstor_Head_DATUM_POCETKA = "D.inizio"
        str_Fisk_PoslProstor_Head_OZNAKA_ZATVARANJA = "C"

        str_Fisk_PoslProstor_MsgBox_Error_DETALJI_PRIJAVE = "Non esiste l'iscrizione di pubblico esercizio in lista."
        str_Fisk_PoslProstor_MsgBox_ZATVARANJE_OK = "Processo chiusura pubblico esercizio realizzato con successo."
        str_Fisk_PoslProstor_MsgBox_PRIJAVA_OK = "Processo  registrazione pubblico esercizio realizzato con successo."
        ' The confirmation warns that the internal act is valid only when the company has exactly
        ' one location. The three error texts after it stop printing when premises, employees or
        ' payment devices are missing.
        str_Fisk_PoslProstor_PrintMsg_Ask_INTERNI_AKT = "NOTA! Copia atto interno évalido solo nel caso che la ditta ha solo una locazzione, una pubblico esercizio. Vuole continuare?"
        str_Fisk_PoslProstor_PrintMsg_Err_NEMA_POSL_PROSTORA = "Azione é fermata. Publico esercizio non é definito."
        str_Fisk_PoslProstor_PrintMsg_Err_NEMA_DJELATNIKA = "Azione é fermata. Non esiste nessun impiegato in sistema."
        str_Fisk_PoslProstor_PrintMsg_Err_NEMA_NAPLATNOG_UREDAJA = "Azione é fermata. Non esiste nessuna macchna d'incasso in sistema."

#End Region

#Region "frm_PoslProsItem"

        str_PoslProsItem_Caption = "Dettagli pubblico esercizio"
        ' One detail form serves three modes. Each of viewing, registering and closing a business
        ' premises has its own headline variable.
        str_PoslProsItem_LblMain_PREGLED = "VISTA PUBBLICO ESERCIZIO"
        str_PoslProsItem_LblMain_INSERT = "REGISTRAZIONE PUBBLICO ESERCIZIO"
        str_PoslProsItem_LblMain_CLOSE = "CHIUSURA PUBBLICO ESERCIZIO"

        str_PoslProsItem_GBox_Adresa = "Indirizzo"
        str_PoslProsItem_GBox_OstaliTipovi = "Altri tipi di pubblico esercizio"

        ' The free-registration field is for premises without an address, such as online or mobile
        ' trade. Per this text it must stay empty whenever an address exists.
        str_PoslProsItem_LblStat_15 = "É prevvista registr. libera per casi specifici quando non esiste l'indirizzo del pubblico esercizio (Internet commercio, commercio mobile ecc.). Nel caso quando c'è l'indir. dell'impianto, QUESTA DATA DEVE ESSERE VUOTA."

        str_PoslProsItem_Foptions_Main_1 = "ENTER - Continui"
        str_PoslProsItem_Foptions_Main_2 = "F9 - Conferma azione    ESC - Desista"

        str_PoslProsItem_Foptions_ReadOnly_1 = ""
        str_PoslProsItem_Foptions_ReadOnly_2 = "ESC - Uscita"

        ' The date-entry state adds F4 to open a date chooser before ENTER. Its accept-or-cancel
        ' half matches the general editing state.
        str_PoslProsItem_Foptions_CalPocPrimjene_1 = "F4 - Scegli data    ENTER - Continui"
        str_PoslProsItem_Foptions_CalPocPrimjene_2 = "F9 - Conferma azione    ESC - Desista"

        frm_PoslProsItem_Keyboard_OZNAKA_POSL_PROSTORA = "Inser. segno pubblico esercizio"
        frm_PoslProsItem_Keyboard_ULICA = "Inser. via pubblico esercizio"
        frm_PoslProsItem_Keyboard_KUCNI_BROJ = "Inser.Num. casa pubblico esercizio"
        frm_PoslProsItem_Keyboard_DOD_KUCNOM_BROJU = "Inser. aggiunta Num.casa pubblico esercizio"
        frm_PoslProsItem_Keyboard_BROJ_POSTE = "Inser. Num. posta pubblico esercizio"
        frm_PoslProsItem_Keyboard_NASELJE = "Inser. villaggio pubblico esercizio"
        frm_PoslProsItem_Keyboard_OPCINA = "Inser. comune pubblico esercizio"
        frm_PoslProsItem_Keyboard_OSTALI_TIPOVI = "Inser. tipo (altri) pubblico esercizio"
        frm_PoslProsItem_Keyboard_RADNO_VRIJEME = "Inser. orariopubblico esercizio"

        frm_PoslProsItem_MsgBox_ASK_ACTION = "Inizii processo di collegamento a server dell'ufficio delle imposte?"
        frm_PoslProsItem_MsgBox_SYS_ERROR = " Sistema errore"
        frm_PoslProsItem_MsgBox_SERVER_ERROR = "Server errore"
        frm_PoslProsItem_MsgBox_NO_OZNAKA_ERROR = "Akcija je zaustavljena! Unesite oznaku poslovnog prostora!"

#End Region

#Region "frm_Podes_FiskInfo"

        str_Podes_FiskInfo_Caption = "Fiscalizzazione info"
        str_Podes_FiskInfo_LblMain = "STATO FISCALIZZAZIONE"
        ' One of these two status sentences is shown for the current fiscalization state. Each is
        ' a complete sentence, so neither is combined with other text.
        str_Podes_FiskInfo_STARTED = "Fiscalizzazione é accesa in sistema Blue POS."
        str_Podes_FiskInfo_NOT_STARTED = "Fiscalizzazione non é accesa in sistema Blue POS."

        str_Podes_FiskInfo_Foptions_1 = "F5 - Accendi / Spegni fiscalizzazione"
        str_Podes_FiskInfo_Foptions_2 = "F8 - Test web server    ESC - Uscita"

        str_Podes_FiskInfo_MsgBox_AskUse_OFF = "Spegnere l'opzione di fiscalizzazione?"
        str_Podes_FiskInfo_MsgBox_AskUse_ON = "Accendere l'opzione di fiscalizzazione?"
        str_Podes_FiskInfo_MsgBox_Ask_TEST = "Test collegamento con server per fiscalizzazione?"
        str_Podes_FiskInfo_MsgBox_TEST_OK = "Collegam. con server per fiscalizzazione funziona!"
        str_Podes_FiskInfo_MsgBox_TEST_NOT_OK = "Collegam. con server per fiscalizzazione non funziona!"

        str_Podes_FiskInfo_MsgBox_ERROR = "Errore"
        ' The error pair is split into a short title and a longer detail about unusual ECHO
        ' replies, as in the settings screen above.
        str_Podes_FiskInfo_MsgBox_ERROR_DESC = "Errore non usuale per richieste ECHO."

#End Region

#Region "frm_Podes_ListaKasa"

        str_frmPodListaKasa_Caption = "Lista cassa"
        str_frmPodListaKasa_Description = "Blue POS da le possibilità di casse multiple in rete e divisione di dati. Lista di casse registrate è mostrata in tabella  giù."
        ' This fallback name labels a cash register that has no name defined.
        str_frmPodListaKasa_UNKNOWN_NAME = "INDEFINITO"

        ' F9 and F10 sign a register into the system and remove that identification. The two
        ' confirmation questions below match these keys.
        str_frmPodListaKasa_Foptions_1 = "F5 - Inserire    F6 - Cambiam.    F8- Cancellaz.    F9 - Identificazione"
        str_frmPodListaKasa_Foptions_2 = "F10 - Cancell. identificazione    ESC - Uscita"

        str_frmPodListaKasa_LblStat1 = "Nome d'identificazione di cassa:"
        str_frmPodListaKasa_LblStat2 = "Descr. cassa:"

        str_frmPodListaKasa_AskDelete = "Cancell. cassa scelta dal sistema?"
        str_frmPodListaKasa_AskToSignKasa = "Confermi definiz. di cassa in sistema?"
        str_frmPodListaKasa_AskToUnsignKasa = "Cancell. definiz. di cassa in sistema?"

        str_frmPodListaKasa_GrHead_KasaNr = "Num. cassa in sistema:"

#End Region

#Region "frm_Podes_ListaKasaDET"

        ' The register detail screen keeps separate caption and headline pairs for adding a new
        ' register and for editing one.
        str_frmPodListaKasaDet_Caption_New = "Aggiung. nuove casse"
        str_frmPodListaKasaDet_Caption_Edit = "Cambiam. info cassa"
        str_frmPodListaKasaDet_MainLabel_New = "AGGIUNG. CASSA IN SISTEMA"
        str_frmPodListaKasaDet_MainLabel_Edit = "CAMBIAM. INFO CASSA"

        str_frmPodListaKasaDet_Foptions = "ENTER - cONTINUI    F9 - Accetti cambiam.    ESC - Uscita"

        ' The empty-name error and the name keyboard prompt hold the same literal. They are still
        ' two variables.
        str_frmPodListaKasaDet_EmptyName = "Inserisca nome cassa."
        str_frmPodListaKasaDet_Keyboard_NAZIV = "Inserisca nome cassa."
        str_frmPodListaKasaDet_Keyboard_OPIS = "Inserisca descr. cassa."
        str_frmPodListaKasaDet_LblStat1 = "Nome cassa:"
        str_frmPodListaKasaDet_LblStat2 = "Descr.:"


#End Region

#Region "frm_Skin"

        frm_Skin_Caption = "Blue POS skin"
        ' This description tells the user to pick a colour from the offered list and then confirm
        ' with the change option. The five grid values below are that list, with the first marked
        ' as standard.
        frm_Skin_Description = "Blue POS offre possibil. di scelta secondo i desideri d'utente (i colori di interfaccia grafica di prog. intero). Da lista di colori offerta segni il colore addatto e premi l'opzione Cambi"
        frm_Skin_Stat_1 = "Trenutno aktivni skin:"
        frm_Skin_Stat_3 = "Tipo tasto:"
        frm_Skin_Stat_Foptions_1 = "ENTER - Cambi skin    ESC - Uscita"
        frm_Skin_Stat_Foptions_2 = "F5 - Cambiam. tipo tasto"
        frm_Skin_MsgBox_AskToChangeSkin = "Aprire skin scelto?"

        frm_Skin_GridVal_PLAVA = "Blue (Standard)"
        frm_Skin_GridVal_CRNA = "Nero"
        frm_Skin_GridVal_NARANCASTA = "Arancione"
        frm_Skin_GridVal_ZELENA = "Verde"
        frm_Skin_GridVal_CRVENA = "Rosso"

#End Region

#Region "frm_EmailRecipients"

        frm_EmailRecipients_Caption = "Lista  indir. Email destinatario"
        frm_EmailRecipients_Lbl_Main = "LISTA  INDIR. EMAIL DESTINATARIO"
        frm_EmailRecipients_Lbl_Description = "Lista  indir. Email destinatario a cui l'utente manda rapporto. Utente può definire più indir. Email, e durante la spediz. l'utente vede la lista da cui sceglie indir. Email dove si manda rapporto adeguato."
        ' F2 changes an address's display index, which decides its position in the list offered
        ' when sending. F5, F6 and F8 add, change and delete addresses.
        frm_EmailRecipients_Foption_1 = "F2 - Cambiam. index    F5 - Inser. Emaila    F6 - Cambiam. Emaila"
        frm_EmailRecipients_Foption_2 = "F8 - Cancelli Email    ESC - Uscita"
        frm_EmailRecipients_gridCaption = "Num. indir.Email:"

        frm_EmailRecipients_Msg_InsertEmail = "Inserisca nuovo indir. Email del destinatario"
        frm_EmailRecipients_Msg_EditEmail = "Cambi lo indir. Email scelto del destinatario"
        frm_EmailRecipients_Msg_AskDelete = "Cancelli indir. Email scelto dalla lista?"
        frm_EmailRecipients_Msg_EditIndex = "Definisca index di vista per indir. Email scelto"
        ' Two separate refusals exist: one for text that is not a valid address and one for empty
        ' input.
        frm_EmailRecipients_Msg_EmailFormatError = "Indir.Email inserito non è valido. Riprovi."
        frm_EmailRecipients_Msg_EmailEmpty = "Azione fermata. Indir. Email inserito e testo vuoto. Riprovi."

#End Region

#Region "frm_EmailText"

        frm_EmailText_Caption = "Contenuto del messag. Email"
        frm_EmailText_Lbl_Main = "CONTENUTO DEL MESSAG. EMAIL"
        ' The mail content screen stores one subject, one body and five bottom lines. The seven
        ' stat labels and the seven insert prompts follow that same order.
        frm_EmailText_Lbl_Description = "Blue POS offre l'opzione di definire il contenuto del mess. Email che l'utente usa in suo agire in modo che può predefinire il titolo e il testo del mess. che manda."
        frm_EmailText_gbox_naslov = "Titolo messag."
        frm_EmailText_gbox_sadrzaj = "Contenuto messag."
        frm_EmailText_gbox_donji_text = "Testo in fondo di messag."

        ' The subject description says a report-specific text is appended to the preset subject
        ' when sending. The stored subject is therefore only the fixed start of what goes out.
        frm_EmailText_Lbl_desc_naslov = "Titolo messag. che si manda. Tranne titolo predef., Blue POS durante spediz.d' Email aggiunge su titolo predefinito automaticamente il testo aggiunto con descr.di rapporto che momentamente si sped."
        frm_EmailText_Lbl_desc_sadrzaj = "Testo predef.di messag. che si manda con rapporto specif."
        frm_EmailText_Lbl_desc_donji_text = "Testo predefinito di messag.Email in fondo che ha il suo scopo di mostrare i dati su mittente (per esempio nome e cognome, email, Num. cell. ecc)."

        frm_EmailText_Lbl_stat_1 = "Titolo:"
        frm_EmailText_Lbl_stat_2 = "Contenuto:"
        frm_EmailText_Lbl_stat_3 = "Testo 1:"
        frm_EmailText_Lbl_stat_4 = "Testo 2:"
        frm_EmailText_Lbl_stat_5 = "Testo 3:"
        frm_EmailText_Lbl_stat_6 = "Testo 4:"
        frm_EmailText_Lbl_stat_7 = "Testo 5:"

        frm_EmailText_Foption_READONLY = "F6 - Cambiam.    ESC - Uscita"
        frm_EmailText_Foption_EDIT = "F9 - Accetti cambiam.    ENTER - Continui    ESC - Desista"

        frm_EmailText_Msg_Insert_NASLOV = "Inser. titolo di messag.Email"
        frm_EmailText_Msg_Insert_SADRZAJ = "Inser. contenuto di messag.Email"
        frm_EmailText_Msg_Insert_DONJI_TEXT_1 = "Inser. testo in fondo 1"
        frm_EmailText_Msg_Insert_DONJI_TEXT_2 = "Inser. testo in fondo 2"
        frm_EmailText_Msg_Insert_DONJI_TEXT_3 = "Inser. testo in fondo 3"
        frm_EmailText_Msg_Insert_DONJI_TEXT_4 = "Inser. testo in fondo 4"
        frm_EmailText_Msg_Insert_DONJI_TEXT_5 = "Inser. testo in fondo 5"

#End Region

#Region "frm_TopListTouchGr"

        frm_TopListTouchGr_Caption = "Gruppo Touch screen - Top articoli"
        frm_TopListTouchGr_Lbl_Main = "GRUPPO TOUCH SCREEN DEI ARTIC. - TOP ARTICOLI"
        ' The top-articles touch group needs its data entered and its use switched on. The three
        ' stat labels cover the on switch, the number of articles shown and their display order.
        frm_TopListTouchGr_Lbl_Description = "Blue POS offre l'opzione pruža di usare i gruppi Touch Screen speciali in parte di program. per camerieri che mostra gli articoli più venduti per certo periodo. Per attivare questa opzione, inser. i dati adeguati e accenda l'opzione di uso. In stesso modo, è possibile definire Num. dei articoli per postargli in Gruppo Touch Screen come anche il loro ordine."
        frm_TopListTouchGr_Lbl_stat_1 = "Usare Graduatoria del gruppo Touch Screen:"
        frm_TopListTouchGr_Lbl_stat_2 = "Num. articolo che si ostra in gruppo TS:"
        frm_TopListTouchGr_Lbl_stat_3 = "Ordine di vista dei art.in gruppo TS:"

        frm_TopListTouchGr_Foption_READONLY = "F6 - Cambiam.    ESC - Uscita"
        frm_TopListTouchGr_Foption_EDIT = "F9 - Accetti cambiam.    ENTER - Continui    ESC - Desista"
        ' This edit hint adds F4 for fields that open a chooser. The plain edit hint above it
        ' applies where no list exists.
        frm_TopListTouchGr_Foption_EDIT_WITH_SELECT = "F4 - Scelga    F9 - Accetti cambiam.    ENTER - Continui    ESC - Desista"

#End Region

#Region "frm_lic"

        frm_lic_caption = "Blue POS licenza"
        ' The licence headline is one of two texts chosen by licence state: expired or invalid, or
        ' valid.
        frm_lic_main_NOT_REGISTERED = "LICENZA DI PROG. È SCADUTA E NON È VALIDA"
        frm_lic_main_REGISTERED = "LICENZA DI PROG. È VALIDA"

        frm_lic_stat_main_1 = "Info su impianto"
        frm_lic_stat_main_2 = "Info su ditta"
        frm_lic_stat_main_3 = "Impostaz. base"
        frm_lic_stat_main_6 = "Num.attivazione:"

        frm_lic_btn_PRIHVATI_IZMJENE = "Accetti cambiam."

        ' Two read-only hints exist under different prefixes. One offers only exit, while the
        ' other also offers F12 edit and F7 print.
        str_lic_Foptions_READ_ONLY = "ESC - Uscita"
        frm_lic_Foption_READONLY = "F12 - Edit    F7 - Stampi    ESC - Uscita"
        frm_lic_Foption_EDIT = "F6 - Registrazione online    ESC - Desista"

        frm_lic_msgbox_TESTNI_PODACI_question = "Avviare info di test per licenza?"
        frm_lic_msgbox_Wrong_User_OIB = "OIB d'utente inserito non è valido."
        frm_lic_msgbox_Wrong_Admin_OIB = "OIB d'amministratore non è valido."
        frm_lic_msgbox_ESCAPE_question = "Uscita senza inserire licenza?"
        ' The three check results separate a correct licence, a wrong one and a correct but
        ' expired one. Only the first says the licence will be stored.
        frm_lic_msgbox_LICENCE_OK = "Licenza è corretta e sarà memorizzata in sistema Blue POS."
        frm_lic_msgbox_LICENCE_NOT_OK = "Licenza non è corretta! Riprovi."
        frm_lic_msgbox_LICENCE_OK_BUT_EXPIRED = "Licenza è corretta ma scaduta! Riprovi."

        ' These registration errors separate client-side and server-side failures, an unknown
        ' administrator password, and failures while sending the SOAP message or receiving its
        ' reply.
        frm_lic_msgbox_LicError_CLIENT_ERROR = "Došlo je greške na klijentu u postupku registracije!"
        frm_lic_msgbox_LicError_SERVER_ERROR = "Došlo je greške na serveru u postupku registracije!"
        frm_lic_msgbox_LicError_WRONG_USER = "Greška u registraciji. Unesena šifra administratora ne postoji u Blue POS sustavu!"
        frm_lic_msgbox_Error_ReceiveResponse = "Greška u primanju povratne poruke!"
        frm_lic_msgbox_Error_SOAP_Send = "Greška u slanju SOAP poruke!"

        frm_lic_regInfo_Keyboard_PASSWORD = "Inserisca password per registrazione online."
        frm_lic_regInfo_Keyboard_PASSWORD_EMPTY = "Password per registrazione online non è definita."
        frm_lic_regInfo_Keyboard_INSERT = "Unesite odabranu vrijednost"

#End Region

#Region "FORMA: STATIC FORMS - frm_about"

        var_frm_about_caption = "Di programma"
        var_frm_about_F_option = "ESC - Chiuda"

        ' The static labels are numbered in display order. Numbers 1, 4 and 11 are section
        ' headings for the program, the producer and the warning, with the field labels between
        ' them.
        var_frm_about_string_static_1 = "Di programma"
        var_frm_about_string_static_2 = "Nome programma:"
        var_frm_about_string_static_3 = "Verzija programa:"

        var_frm_about_string_static_4 = "Di produttore"
        var_frm_about_string_static_5 = "Nome:"
        var_frm_about_string_static_6 = "Indiriz.:"
        var_frm_about_string_static_7 = "Mob 1:"
        var_frm_about_string_static_8 = "Mob 2:"
        var_frm_about_string_static_9 = "Email:"
        var_frm_about_string_static_10 = "Web:"
        var_frm_about_string_static_11 = "Avviso"

        ' These values fill the about screen's name, address, phone, mail and web fields, matching
        ' static labels 5 through 10.
        var_frm_about_string_prog_name = "Blue POS"
        var_frm_about_string_company_name = "Example Soft d.o.o."
        var_frm_about_string_company_address = "Ulica Primjera 1, 10000 Grad"
        var_frm_about_string_company_mob_1 = "000/000-0001"
        var_frm_about_string_company_mob_2 = "000/000-0002"
        var_frm_about_string_company_mail = "info@example-soft.example"
        var_frm_about_string_company_web = "www.example-soft.example"

        var_frm_about_string_WARNING_TEXT = "Programma Blue POS è completamente prodotto da ditta Example Soft d.o.o. che ha tutti i dirittii su tutte le sue parti. È vietata ogni separazione, rivendita, ed è vietato usare qualsiasi parte di questo programma per qualsiasi scopo tranne scopo originale presritto dal produttore. Contravvenire disposizioni dette può causare sanzioni penali, una procedura e la pena massima possibile prevvista dalla legge Croata."
        var_frm_about_BluePOS_main = "Blue POS - sistema    www.example-soft.example"

#End Region

#Region "frmChooseBussYear (rad sa bazama)"

        ' The business-year picker lists databases with their name and year columns, and ENTER
        ' picks the highlighted row.
        str_frmChooseBussYear_Caption = "Scelta d'anno fiscale"
        str_frmChooseBussYear_Description = "Scelga l'anno fiscale in lista e prema ENTER."
        str_frmChooseBussYear_Foptions = "ENTER - Scelga    ESC - Uscita"
        str_frmChooseBussYear_GridHeader_IME_BAZE = "Nome database"
        str_frmChooseBussYear_GridHeader_POSL_GOD = "Anno fiscale"
        str_frmChooseBussYear_GridHeader_NrOf = "Num. database in lista:"

#End Region

#Region "frmDbBackup (rad sa bazama)"

        str_frmDbBackup_Caption = "Creare copie di database"
        str_frmDbBackup_Description = "Blue POS offre l'opzione di creare copie di sicurezza di database. Prima di iniziare l'azione, controlli i dati di database per creare copie."
        str_frmDbBackup_Foption_1 = "F5 - Creare copia    F6 - Cambiam. database destinazione"
        str_frmDbBackup_Foption_2 = "ESC - Uscita"
        str_frmDbBackup_MsgBox_AskBackup = "Iniziare il processo di creazione di copia di sicurezza?"

#End Region

#Region "frm_BAKbackup"

        str_Frm_BAKbackup_Caption = "BAK copia di sicurezza"

        str_Frm_BAKbackup_LblMain = "OPZIONE DI CREAZIONE DI COPIA DI SICUREZZA BAK  DI DATABASE"
        ' The long description explains why backups matter, since the database holds articles,
        ' bills and receipts.
        str_Frm_BAKbackup_LblDescription = "Blue POS mette l'accento speciale sulla creazione di cop. di sic. di database che contiene articloi, conti, ricevute e altri documenti importanti. Esiste Num. grande delle situazioni imprevedibili dove l'utente può perdere i dati, e l'esistenza della copia di sicurezza può permettere o far più facile la restaurazione del sistema in stato precedente (coretto)."

        ' This note states that the backup runs only on the computer with SQL Server installed.
        ' The archive file location refers to that computer, not to the one showing this screen.
        str_Frm_BAKbackup_LblNapomena = "NAPOMENA: Izrada sigurnosne kopije baze podataka izvodi se isključivo na računalu na kojem je instaliran SQL server. Lokacija datoteke za arhiviranje odnosi se na računalo na kojem je pokrenut SQL server."

        str_Frm_BAKbackup_LblStat_1 = "Database destinazione:"
        str_Frm_BAKbackup_LblStat_2 = "Indirizzo database:"
        str_Frm_BAKbackup_LblStat_3 = "Nome database:"
        str_Frm_BAKbackup_LblStat_4 = "Nome utente:"
        str_Frm_BAKbackup_LblStat_5 = "Password:"
        str_Frm_BAKbackup_LblStat_6 = "Usare l'opzione d'archivio automatico durante chiusura di programma:"
        str_Frm_BAKbackup_LblStat_7 = "Format kreirane sigurnosne kopije:"

        ' F2 switches the backup format, F8 makes a BAK copy and F9 makes a GZIP copy. F4 toggles
        ' the automatic backup at program exit, confirmed by the on and off questions below.
        str_Frm_BAKbackup_Foptions_1 = "F2 - Cambia formato    F4 - Accend./Spegn. auto backup    F8 - Fà copia BAK"
        str_Frm_BAKbackup_Foptions_2 = "F9 - Fà copia GZIP    F6 - Cambiam. database destinazione    ESC - Uscita"

        str_Frm_BAKbackup_Keyboard_DestinationDir = "Inserisca passaggio a database"

        str_Frm_BAKbackup_frm_AskBackup = "iniziare il processo di creazione di copia?"
        str_Frm_BAKbackup_MsgBox_BackupDone_OK = "Processo di creazione di copia fatta con successo."
        str_Frm_BAKbackup_MsgBox_BackupDone_ERROR = "Errore in processo di creazione di copia di sicurezza."
        str_Frm_BAKbackup_MsgBox_AskUse_ON = "Accendere l'opzione di archivio automatico prima di uscire dal programma?"
        str_Frm_BAKbackup_MsgBox_AskUse_OFF = "Spegnere l'opzione di archivio automatico prima di uscire dal programma?"

        str_Frm_BAKbackup_MsgBox_Select_Format = "Format siguronosne kopije"
#End Region

#Region "frm_Podes_Tiskaci_NARUDZBE"

        ' The order-printer screen repeats the receipt-printer set under a _Nar_ infix. It adds an
        ' error for a missing issue location and has fewer keyboard prompts.
        str_Podes_Tiskaci_Nar_Caption_GLAVNI_TISKAC = "Definire PDV stampante per ordinazioni"
        str_Podes_Tiskaci_Nar_MainLabel = "Opzione di definizione d'interfaccia per stampare con POS stampante durante creazione d'ordinazione. Blue POS programma offre la possibilità di stampara con POS stampante usando COM/LPT interfaccia e copia in database."
        str_Podes_Tiskaci_Nar_Gbox_Main_GLAVNI_TISKAC = "Parametri di POS stampante per ordinazione"

        str_Podes_Tiskaci_Nar_Keyboard_COM_SPEED = "Inserite la velocità di COM port."
        str_Podes_Tiskaci_Nar_Keyboard_TISAK_KASNJENJE = "Inser. il tardare di linea di stampa."
        str_Podes_Tiskaci_Nar_Keyboard_KODNA_STRANICA = "Inser. pagina codice di copia."

        str_Podes_Tiskaci_Nar_Foptions_ReadOnly_1 = "F6 - Cambiam.    F7 - STapmpa pagina test"
        str_Podes_Tiskaci_Nar_Foptions_ReadOnly_2 = "ESC - Uscita"
        str_Podes_Tiskaci_Nar_Foptions_Edit_Default_1 = "ENTER - Continui"
        str_Podes_Tiskaci_Nar_Foptions_Edit_Default_2 = "F9 - Accetti cambiam.    ESC - Desista"
        str_Podes_Tiskaci_Nar_Foptions_Edit_Interface_1 = "F4 - Scelga interf.per stampante    ENTER - Continui"
        str_Podes_Tiskaci_Nar_Foptions_Edit_Interface_2 = "F9 - Accetti cambiam.    ESC - Desista"
        str_Podes_Tiskaci_Nar_Foptions_Edit_ComSpeed_1 = "F4 - Scelga velocità porto    ENTER - Continui"
        str_Podes_Tiskaci_Nar_Foptions_Edit_ComSpeed_2 = "F9 - Accetti cambiam.    ESC - Desista"
        str_Podes_Tiskaci_Nar_Foptions_Edit_NazivPrintera_1 = "F4 - Scelga windows stampante    ENTER - Continui"
        str_Podes_Tiskaci_Nar_Foptions_Edit_NazivPrintera_2 = "F9 - Accetti cambiam.    ESC - Desista"
        str_Podes_Tiskaci_Nar_Foptions_Edit_FontSelect_1 = "F4 - Scelga font    ENTER - Continui"
        str_Podes_Tiskaci_Nar_Foptions_Edit_FontSelect_2 = "F9 - Accetti cambiam.    ESC - Desista"
        str_Podes_Tiskaci_Nar_Foptions_Edit_PrinterType_1 = "F4 - Scelga stamp.    ENTER - Continui"
        str_Podes_Tiskaci_Nar_Foptions_Edit_PrinterType_2 = "F9 - Accetti cambiam.    ESC - Desista"
        str_Podes_Tiskaci_Nar_Foptions_Edit_MjOtpreme_1 = "F4 - Scelga lozazione rem.    ENTER - Continui"
        str_Podes_Tiskaci_Nar_Foptions_Edit_MjOtpreme_2 = "F9 - Accetti cambiam.    ESC - Desista"
        str_Podes_Tiskaci_Nar_Msgbox_ERROR_COM = "Scelga Num.di COM port, velocità e tipo stamp."
        str_Podes_Tiskaci_Nar_Msgbox_ERROR_LPT = "Scelga Num. LPT port e tipo stamp."
        str_Podes_Tiskaci_Nar_Msgbox_ERROR_MJESTO_IZDAVANJA = "Scelga locazione consegna."
        str_Podes_Tiskaci_Nar_Msgbox_ERROR_DRIVER = "Inser. tutti campi in definiz. stampante."

#End Region

#Region "frm_Podes_Tiskaci_Nar_LIST"

        str_Podes_Tiskaci_NarList_List_Caption = "POS stamp.per ordinazioni"
        str_Podes_Tiskaci_NarList_List_Main = "LISTA POS STAMP. PER ORDINAZIONI"

        ' The order-printer list offers insert, change and delete plus a test-page print, and asks
        ' before deleting.
        str_Podes_Tiskaci_NarList_List_Foptions_1 = "F5 - Inser. stamp.    F6 - Cambiam. stamp.    F8 - Cancelli stamp."
        str_Podes_Tiskaci_NarList_List_Foptions_2 = "F7 - Stampa pagine test    ESC - Uscita"

        str_Podes_Tiskaci_NarList_MsgBox_AskToDelete = "Cancell. stamp.scelto dalla lista per ordinazioni?"


#End Region

#Region "frmActivity"

        frmActivity_Caption = "Storia di attività"
        frmActivity_Main = "STORIA DI ATTIVITÀ"

        frmActivity_F_Options_1 = "F2 - Ordine    F4 - Cancelli tutte partite in lista    F7 - Stampa"
        frmActivity_F_Options_2 = "F8 - Cancelli partita scelta    ESC - Chiuda"

        ' Both period fragments carry their own spaces, one trailing and one on each side. Joined
        ' with two values X and Y, they read "PER PERIODO DA X A Y" with no extra separator.
        frmActivity_PERIOD_START = "PER PERIODO DA "
        frmActivity_PERIOD_END = " A "
        frmActivity_GrihCaption_NUMBER_OF_ITEMS = "Num. entrate in lista:"

        ' Two deletion questions match the two delete keys in the hint above: F8 for the chosen
        ' entry and F4 for all entries.
        frmActivity_MsgBox_DeleteItem = "Cancell. partite scelte in lista?"
        frmActivity_MsgBox_DeleteAll = "Cancell. tutte partite in lista?"

#End Region

#Region "frm_podeaddDisplay"

        str_Podes_AddDisplay_Caption = "Display per cliente"
        str_Podes_AddDisplay_MainLabel = "Blue POS offre possibilità di usare display supplementare che mostra info su conto momentaneo (display per cliente)."
        str_Podes_AddDisplay_LblStat_1 = "Usare display per cliente:"
        str_Podes_AddDisplay_LblStat_2 = "Tipo display per cliente:"

        ' These item labels name the customer display settings: COM port and speed, left and right
        ' text for two lines, characters per line, letter correction and cursor display.
        frm_Podes_AddDisplay_Item_BAR_COM_PORT_NR = "Num.ci COM port"
        frm_Podes_AddDisplay_Item_BAR_COM_PORT_SPEED = "Velocità di COM port"
        frm_Podes_AddDisplay_Item_BROJ_LINIJA_LINE1_LEFT = "Linea 1 - testo a sinis."
        frm_Podes_AddDisplay_Item_BROJ_LINIJA_LINE1_RIGHT = "Linea 1 - testo a dest."
        frm_Podes_AddDisplay_Item_BROJ_LINIJA_LINE2_LEFT = "Linea 2 - testo a sinis."
        frm_Podes_AddDisplay_Item_BROJ_LINIJA_LINE2_RIGHT = "Linea 2 - testo a dest."
        frm_Podes_AddDisplay_Item_BROJ_ZNAKOVA_PO_LINIJI = "Num. segni per linea"
        frm_Podes_AddDisplay_Item_CORRECT_CRO_LETTERS = "Correzione segni croati"
        frm_Podes_AddDisplay_Item_DISPLAY_CURSOR = "Vista cursore su schermo"

        str_Podes_AddDisplay_Btn_Izmjeni = "Cambiam. impostaz. in lista"
        str_Podes_AddDisplay_Btn_Ukljucivanje = "Accendere spegnere display"
        str_Podes_AddDisplay_Btn_SelectDevice = "Selezionai attrez."
        str_Podes_AddDisplay_Btn_TestDevice = "Test attrez."

        str_Podes_AddDisplay_Foptions_1 = "F4 - Scelga attrez.    F6 - Accendere/spegnere display"
        str_Podes_AddDisplay_Foptions_2 = "F9 - Test display    ENTER - Cambiam. postavke u listi    ESC - Uscita"

        str_Podes_AddDisplay_MsgBox_AskDisplay_ON = "Accendere opzione display per cliente?"
        str_Podes_AddDisplay_MsgBox_AskDisplay_OFF = "Spegnere opzioni di display per clliente?"
        ' The display test refuses to start until a device type is chosen, and the question after
        ' it confirms the test itself.
        str_Podes_AddDisplay_MsgBox_ErrorTest_NoDevice = "Test display attrez. è fermato. Scelga tipo d'attrez.!"
        str_Podes_AddDisplay_MsgBox_AskTest = "Iniziare processo di test attrezat.?"
#End Region

#Region "frm_podesKartica"

        str_Podes_Kartica_Caption = "Carte per camerieri"
        ' Per this description, cards are read through a PS2 or USB interface acting as a
        ' keyboard. The barcode reader below works the same way.
        str_Podes_Kartica_MainLabel = "Blue POS offre possibilità di usare le carte digitali per identif. dei camer. e aprire una sessione in Blue POS sistema con PS2 o USB interfaccia in forma di una tastiera virtuale."

        str_Podes_Kartica_LblStat_2 = "Seg. sonoro di scanner.:"

        str_Podes_Kartica_Btn_Ukljucivanje = "Accendere / spegnere lettore di carte"
        str_Podes_Kartica_Btn_Ukljucivanje_Zvuka = "Accendere / spegnere suono"

        str_Podes_Kartica_Foptions = "F8 - Accendere / spegnere suono    ESC - Uscita"

        str_Podes_Kartica_MsgBox_AskSkener_ON = "Accendere opzione carte per camerieri?"
        str_Podes_Kartica_MsgBox_AskSkener_OFF = "Spegnere opzione carte per camerierie?"
        str_Podes_Kartica_MsgBox_AskSkenerSound_ON = "Accendere opzioni suono di scan?"
        str_Podes_Kartica_MsgBox_AskSkenerSound_OFF = "Spegnere opzioni suono di scan?"
#End Region

#Region "str_Podes_BarCodeSkener"

        str_Podes_BarCodeSkener_Caption = "Lettore di c.a barra"
        ' The reader description includes a condition: another option must be switched off before
        ' codes can be read.
        str_Podes_BarCodeSkener_MainLabel = "Blue POS offre la possibilità di inserire articoli in conto usando lettore (PS2 o USB interfaccia come tastiera virtuale). Per sistema di poter leggere i codici a barra, bisogna spegnere l'opzione fondo."
        str_Podes_BarCodeSkener_LblStat_1 = "Usare lettore di c.a barra:"

        frm_Podes_BarCodeSkener_Item_MIN_CODE_LENGTH = "Min.Num. di segni di cod.a b."
        ' The read timeout for the barcode reader is given in milliseconds, per this label.
        frm_Podes_BarCodeSkener_Item_READ_CODE_TIMEOUT = "Timeout di scanner.di cod.a.b.(milisek.)"
        frm_Podes_BarCodeSkener_Item_SOUND_SIGNAL = "Segnale sonoro di scan"

        str_Podes_BarCodeSkener_Btn_Izmjeni = "Cambiam. ipostazioni in lista"
        str_Podes_BarCodeSkener_Btn_Ukljucivanje = "Accendere / spegnere lettore"

        str_Podes_BarCodeSkener_Foptions_1 = "F6 - Accendere / spegnere lettore    F8 - Scanner type    F12 - Test"
        str_Podes_BarCodeSkener_Foptions_2 = "ENTER - Cambiam. impostazioni in lista    ESC - Uscita"

        str_Podes_BarCodeSkener_MsgBox_AskSkener_ON = "Accendere opz. di lettore di cod.a barra?"
        str_Podes_BarCodeSkener_MsgBox_AskSkener_OFF = "Spegnere opz. di lettore di cod.a barra?"

#End Region

#Region "frm_ser"

        str_frmser_Caption = "Blue POS server mobile"
        str_frmser_Headline = "Blue POS server mobile - server per controllo di ordinazioni remote dei camerieri."
        str_frmser_lblStat1 = "Num. port:"
        str_frmser_lblStat2 = "Indir. servera:"
        str_frmser_lblStat3 = "Stato servera:"
        str_frmser_lblStat4 = "Auto start:"
        str_frmser_lblStat5 = "Num.tot.dei thread d'applicazione:"
        str_frmser_lblStat6 = "ID del thread principale di programma:"
        str_frmser_lblStat7 = "ID di thread di Blue POS servera:"
        str_frmser_lblStat8 = "Stampa messaggio di Blue POS server:"

        str_frmser_btn_Settings = "Impostazioni server"
        str_frmser_btn_StartStop_Server = "Start/Stop server"
        str_frmser_btn_ClearMessages = "Cancell messaggio"
        str_frmser_btn_DebugMessages = "Stampa messaggio"

        str_frmser_gb_connection = "Info base"
        str_frmser_gb_threads = "Informazioni sui thread"
        str_frmser_gb_debug = "Info su attività di server"

        ' Both server status words are uppercase. One of the two is shown according to the
        ' server's state.
        str_frmser_status_STOPPED = "STOPPED"
        str_frmser_status_RUNNING = "RUNNING"

        str_frmser_Foptions = "F2 - Impostazioni server    F4 - Start/Stop server    F6 - Stampa messaggio    F8 - Cancell messaggio    ESC - Uscita"

        str_frmser_msg_IncorrectPort = "Inserite port di server coretto."
        str_frmser_msg_ErrorStarting = "Errore in inizamento di Blue POS server. Controlla rientri i dati e riprova!"
        str_frmser_msg_StartServer = "Iniziare Blue POS mobile server?"
        str_frmser_msg_StopServer = "Fermi Blue POS server mobile ?"
        str_frmser_msg_ClearDebug = "Cancell tutti gli scritti messaggi di server?"
        ' The settings refusal applies while the server runs. Per its wording, the server must be
        ' stopped before its settings can change.
        str_frmser_msg_SettingsNotAlowed = "Impostazioni Blue POS server non è possibile cambiare finche il server si ferma!"

#End Region

#Region "frmser_mobser"

        str_Podes_mobser_Caption = "Blue POS impostazioni di server mobile"
        str_Podes_mobser_Description = "Impostazioni base di Blue POS server per prendere ordinazioni remote."

        str_Podes_mobser_Lbl_stat_1 = "Indir. di server:"
        str_Podes_mobser_Lbl_stat_2 = "Num. porta:"
        str_Podes_mobser_Lbl_stat_3 = "Auto.Start:"

        str_Podes_mobser_Foptions_1 = "F9 - Accetti cambiam."
        str_Podes_mobser_Foptions_2 = "ENTER - Continui    ESC - Desista"

        str_Podes_mobser_keyboard_InsertAddress = "Inserite l'indir. di server"
        str_Podes_mobser_keyboard_InsertPort = "Inserite port di servera"

        ' Saving the mobile server settings is refused when the server address is empty, per this
        ' message.
        str_Podes_mobser_msg_ServernameEmpty = "Salvare impostazioni non e' corretto. Definisci l'indirrizzo di server."

#End Region

#Region "frm_set_mobusers"

        frm_set_mobusers_MainLabel = "BLUE POS ANDROID UTENTI"
        frm_set_mobusers_Description = "Lista Android utenti registrati con l'accesso a Blue POS server."
        frm_set_mobusers_Foptions_1 = "F5 - Inser. utente    F6 - Cambiam. utente"
        frm_set_mobusers_Foptions_2 = "F8 - Cancell. utente    ESC - Uscita"

        frm_set_mobusers_gridCount = "Num. utente in lista:"
        ' Column headers are split into two parts, _1 and _2, so each header spans two short
        ' lines.
        frm_set_mobusers_gridHeader_ANDROID_SERIAL_1 = "Seriale"
        frm_set_mobusers_gridHeader_ANDROID_SERIAL_2 = "Num."
        frm_set_mobusers_gridHeader_DESCRIPTION_1 = "Descriz."
        frm_set_mobusers_gridHeader_DESCRIPTION_2 = "utente"

        frm_set_mobusers_gridHeader_DOZVOLJENE_AKCIJE = "Dozvoljene akcije"

        frm_set_mobusers_MsgBox_AskDelete = "Cancell. utente da Lista Android?"

#End Region

#Region "str_AndroidUser"

        str_AndroidUser_Caption = "DETALJI ANDROID KORISNIKA"
        str_AndroidUser_Foptions = "ENTER - Izmjena    F9 - Izlaz i snimanje promjena    ESC - Odustani"

        str_AndroidUser_MsgBox_AskExitWithoutSave = "Izlaz bez snimanja promjena?"
        ' The Android user detail screen refuses an empty serial number and a serial number that
        ' already exists in the database.
        str_AndroidUser_MsgBox_Error_EmptySerial = "Akcija je zaustavljena! Unesite serijski broj Android korisnika!"
        str_AndroidUser_MsgBox_Error_SerialExists = "Akcija je zaustavljena! Serijski broj Android korisnika već postoji u bazi podataka!"

        str_AndroidUser_LblStat_SERIJSKI_BROJ_main = "SERIJSKI BROJ"
        str_AndroidUser_LblStat_SERIJSKI_BROJ_desc = "Serijski broj licence Android Blue POS programa koji ima ulogu identifikacije svakog uređaja."
        str_AndroidUser_LblStat_NAPOMENA_main = "NAPOMENA"
        str_AndroidUser_LblStat_NAPOMENA_desc = "Napomena za odabranog korisnika."

#End Region

#Region "str_Podes_IzgledRacuna - Android Options"

        ' These rows keep the str_Podes_IzgledRacuna prefix but describe per-device Android
        ' permissions, so searching by the bill-layout prefix returns them too.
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

        ' This identifier contains the letter Ş instead of a plain S. A search or reference must
        ' use that exact character to match it.
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_PREGLED_ŞKLADISTA_main = "PREGLED STANJA SKLADIŠTA"
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_PREGLED_ŞKLADISTA_desc = "Da li je odabranom Android uređaju dozvoljen pregled stanja skladišta u Blue POS sustavu."

        str_Podes_IzgledRacuna_LblStat_DOZVOLA_SLANJE_PORUKE_main = "SLANJE PORUKE"
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_SLANJE_PORUKE_desc = "Da li je odabranom Android uređaju dozvoljeno slanje poruka na Blue POS server."

        str_Podes_IzgledRacuna_LblStat_ISPIS_RACUNA_NA_POS_PRINTER_main = "ISPIS RAČUNA NA POS PRINTER"
        str_Podes_IzgledRacuna_LblStat_ISPIS_RACUNA_NA_POS_PRINTER_desc = "Da li se prilikom kreiranja računa na Android uređaju račun ispisuje na glavnom POS printeru."

#End Region


#Region "frm_PodesavanjeTouchFonts - Font Settings for Article Matrices"
        frm_PodesavanjeTouchFonts_Lbl_Main_View_Standard = "FONT TOUCH SCREEN ARTIKALA - STANDARD"
        frm_PodesavanjeTouchFonts_Lbl_Main_View_Prosirena = "FONT TOUCH SCREEN ARTIKALA - PROŠIRENO"
        frm_PodesavanjeTouchFonts_Lbl_Description = "Definiranje veličine fonta svih definiranih matrica prikaza Touch screen artikala u konobarskom dijelu Blue POS programa."
        frm_PodesavanjeTouchFonts_Foption = "ENTER - Izmjena postavke    ESC - Izlaz"

        ' Each option name writes both numbers with two digits. For example, 10_X_03 carries the
        ' label text "10 x 3". The 04_X_02 style keeps names of the same width.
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

        ' The second group of matrix sizes continues the same naming, with each size again written
        ' as two-digit pairs in the name.
        frm_PodesavanjeTouchFonts_Option_04_X_04 = "Article matrix font 4 x 4"
        frm_PodesavanjeTouchFonts_Option_04_X_05 = "Article matrix font 4 x 5"
        frm_PodesavanjeTouchFonts_Option_05_X_05 = "Article matrix font 5 x 5"
        frm_PodesavanjeTouchFonts_Option_05_X_06 = "Article matrix font 5 x 6"
        frm_PodesavanjeTouchFonts_Option_05_X_07 = "Article matrix font 5 x 7"
        frm_PodesavanjeTouchFonts_Option_06_X_07 = "Article matrix font 6 x 7"
        frm_PodesavanjeTouchFonts_Option_06_X_08 = "Article matrix font 6 x 8"
        frm_PodesavanjeTouchFonts_Option_07_X_08 = "Article matrix font 7 x 8"
        frm_PodesavanjeTouchFonts_Option_08_X_08 = "Article matrix font 8 x 8"
        frm_PodesavanjeTouchFonts_Option_08_X_09 = "Article matrix font 8 x 9"
        frm_PodesavanjeTouchFonts_Option_09_X_09 = "Article matrix font 9 x 9"
        frm_PodesavanjeTouchFonts_Option_09_X_10 = "Article matrix font 9 x 10"
        frm_PodesavanjeTouchFonts_Option_10_X_10 = "Article matrix font 10 x 10"

#End Region

#Region "frm_Podes_AutoPorez - Mogućnost definiranja servisnih postavki programa"
        str_Podes_AutoPorez_Caption = "Suggerimento automatico dei tassi"
        str_Podes_AutoPorez_Main = "SUGGERIMENTO AUTOMATICO DEI GRUPPI DI TASSI"
        ' The note says a suggestion is not completed when the suggested tax value is not in the
        ' list of defined taxes.
        str_Podes_AutoPorez_Description = "Blue POS offre l'opzione di suggerimento automatica per definire i tassi per categorie diverse degli articloiin modo che utente definisce da solo la cifra di tasso che si mostra come suggerimento.NOTA: Se il valore di tasso non esiste in suggerimento non esiste in lista delle imposte definite, suggerimento non sarà completato."
        str_Podes_AutoPorez_Foptions = "ENTER - Cambi impostazioni    ESC - Uscita"

        ' The suggestion rows cover drinks with VAT and PNP, food with VAT, and other items with
        ' VAT. Each category has its own _main and _desc pair.
        str_Podes_AutoPorez_LblStat_Artikal_PICE_PDV_main = "DEFINIZIONE ARTICOLO - BIBITE - TASSO IVA"
        str_Podes_AutoPorez_LblStat_Artikal_PICE_PDV_desc = "Opzione di suggerimento automatico di tassa IVA durante definzione d'articolo classificato come Bibita."
        str_Podes_AutoPorez_LblStat_Artikal_PICE_PNP_main = "DEFINIZIONE ARTICOLO - BIBITE - TASSO PNP"
        str_Podes_AutoPorez_LblStat_Artikal_PICE_PNP_desc = "Opzione di suggerimento automatico di tassa PNP durante definzione d'articolo classificato come Bibita."
        str_Podes_AutoPorez_LblStat_Artikal_HRANA_PDV_main = "DEFINIZIONE ARTICOLO - CIBO - TASSO IVA"
        str_Podes_AutoPorez_LblStat_Artikal_HRANA_PDV_desc = "Opzione di suggerimento automatico di tassa IVA durante definzione d'articolo classificato come Cibo."
        str_Podes_AutoPorez_LblStat_Artikal_OSTALO_PDV_main = "DEFINIZIONE ARTICOLO - OSTALO - TASSO IVA"
        str_Podes_AutoPorez_LblStat_Artikal_OSTALO_PDV_desc = "Opzione di suggerimento automatico di tassa IVA durante definzione d'articolo classificato come Resto."

#End Region

#Region "frm_MessageReceived - Pregled poruke primljene na Blue POS Servisu"
        str_frmSer_Message_LblMain = "Mess. ricevuti"
        str_frmSer_Message_LblStat1 = "Ora di messeg. :"
        str_frmSer_Message_Foptions = "ESC - Uscita"
#End Region

#Region "frm_SistPos - Opcija definiranja Blue POS sistemskih postavki"
        frm_SistPos_Caption = "SISTEMSKE POSTAVKE BLUE POS PROGRAMA"
        frm_SistPos_Description = "Sistemske postavke Blue POS programa koje može mijenjati samo super administrator"
        frm_SistPos_Foptions = "ENTER - Cambiam. IMPOSTAZIONI    ESC - Uscita"
        ' Per this message, changed system settings need a program restart, and the user confirms
        ' the exit.
        frm_SistPos_MsgBox_SETTINGS_CHANGED_PROGRAM_EXIT = "Izmjenjene su sistemske postavke koje zahtjevaju ponovno pokretanje programa. Potvrdite izlaz iz programa."
        frm_SistPos_MsgBox_SETTINGS_INSERT_PASSWORD = "Dodatna autorizacija za nastavak rada"
        frm_SistPos_MsgBox_WRONG_PASSWORD = "Pogrešna lozinka. Pokušajte ponovno!"

#End Region

#Region "frm_Podes_frmLogo"
        str_Podes_FrmLogo_LblMain = "LOGO TVRTKE I DODATNA SLIKA ZA RAČUN"
        str_Podes_FrmLogo_Lbl_Stat_1 = "Logo tvrtke koji se ispisuje na računu i različitim dokumentima."
        str_Podes_FrmLogo_Lbl_Stat_2 = "Dodatna slika koja se ispisuje na dnu računa."
        ' The logo screen handles two separate images, a company logo and an extra bottom image
        ' for bills. Each has its own select and delete key, and one delete question serves both.
        str_Podes_FrmLogo_Foptions_1 = "F2 - Odaberi sliku za račun    F4 - Briši sliku za račun"
        str_Podes_FrmLogo_Foptions_2 = "F6 - Odaberi logo    F8 - Briši logo    ESC - Izlaz"
        str_Podes_FrmLogo_OpenFile_BMP = "Odaberite sliku"
        str_Podes_FrmLogo_MsgBox_AskDelete = "Poništavanje odabrane slike?"
#End Region

#Region "frm_Podes_NivoCijena - Prikaz nivoa cijena i mogućnost definiranja opisa"
        str_Podes_NivoCijena_Headline = "NIVO CIJENA U BLUE POS SUSTAVU"
        ' The price-level description counts four levels: the standard price list plus three
        ' discount levels. Only the three discount levels get labels below.
        str_Podes_NivoCijena_Description = "Blue POS sustav pruža mogućnost 4 nivoa cijena. To uključuje standardni cijenik i tri vrste popustnih cijena. Isto tako, moguće je definirati opis za svaki nivo popustne cijene u svrhu lakšeg snalaženja korisnika."
        str_Podes_NivoCijena_Foptions = "ENTER - Izmjeni postavku    ESC - Izlaz"

        str_Podes_NivoCijena_POPUST_1_main = "Nivo cijena - Popust 1"
        str_Podes_NivoCijena_POPUST_2_main = "Nivo cijena - Popust 2"
        str_Podes_NivoCijena_POPUST_3_main = "Nivo cijena - Popust 3"
#End Region

#Region "frm_Pod_Nivo_Cijena_Postavke"
        frm_Pod_Nivo_Cijena_Postavke_Caption = "POSTAVKE RADA SA NIVOIMA CIJENA"
        frm_Pod_Nivo_Cijena_Postavke_description = "Postavke vezane za rad sa nivoima cijena u Blue POS sustavu."
        frm_Pod_Nivo_Cijena_Postavke_Foptions = "ENTER - Izmjeni postavku    ESC - Izlaz"

        frm_Pod_Nivo_Cijena_lbl_stat_REPREZENTACIJA_AUTO_POPUSTNE_CIJENE_main = "REPREZENTACIJA - POPUSTNE CIJENE"
        ' Automatic discount prices for REPREZENTACIJA bills use a 0 to 3 code: 0 is off, and 1 to
        ' 3 pick a discount level. The text advises keeping this and the next option from being on
        ' together.
        frm_Pod_Nivo_Cijena_lbl_stat_REPREZENTACIJA_AUTO_POPUSTNE_CIJENE_desc = "Da li prilikom izdavanja računa sa vrstom plaćanja REPREZENTACIJA automatski koristi predefinirani nivo popustnih cijena. NAPOMENA: Ukoliko je ova opcija uključena, opcija AUTOMATSKOG POPUSTA ZA REPREZENTACIJU bi trebala biti isključena. Dostupne opcije su: 0 - Opcija isključena, 1 - Nivo popustih cijena 1, 2 - Nivo popustih cijena 2, 3 - Nivo popustih cijena 3."
        frm_Pod_Nivo_Cijena_lbl_stat_PREZENTACIJA_AUTO_POPUST_main = "AUTO POPUST ZA REPREZENTACIJU"
        frm_Pod_Nivo_Cijena_lbl_stat_PREZENTACIJA_AUTO_POPUST_desc = "Opcija koja definira automatsku sugestiju popusta na račun čija je vrsta plaćanja Reprezentacija. Program automatski ne daje popust već se konobaru prikazuje poruka sa opcijom davanja popusta koju mora odobriti. Ukoliko je ova opcija uključena, opcija REPREZENTACIJA - POPUSTNE CIJENE bi trebala biti isključena."
        frm_Pod_Nivo_Cijena_lbl_stat_OSOBA_POPUST_INDEX_main = "AUTO POPUST ZA OSOBU"
        ' The per-person discount code runs 0 to 4. 0 is off and 1 to 3 pick a discount price
        ' level. 4 applies a percentage discount to the whole bill, defined separately for each
        ' person.
        frm_Pod_Nivo_Cijena_lbl_stat_OSOBA_POPUST_INDEX_desc = "Da li se prilikom izdavanja računa za osobu automatski koristi predefinirani popust. Dostupne opcije su: 0 - Opcija isključena, 1 - Nivo popustih cijena 1, 2 - Nivo popustih cijena 2, 3 - Nivo popustih cijena 3, 4 - Postotak popusta na cijeli račun (definiran za svaku osobu)."
#End Region

    End Sub

#End Region

End Module
