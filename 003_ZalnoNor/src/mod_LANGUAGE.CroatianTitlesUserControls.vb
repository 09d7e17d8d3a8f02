' Assigns fixed Croatian text to shared module-level variables: report titles, and the captions,
' labels, prompts and message texts for the login, table-selection and waiter screens. Each of the
' four Subs fills one group of variables, marked by the prefixes str_Report_Title_, str_UC_Login_,
' str_UC_Stol_ and str_UC_Konobar_. The Subs read nothing, call nothing and only overwrite, so
' running one again resets its whole group. No variable is assigned by more than one Sub, so they
' can run in any order without clobbering one another.
Partial Public Module mod_LANGUAGE

#Region "CROATIAN"

    ''' <summary>
    ''' Sets every report title in one pass, grouped by the banner comments: basic lists, financial,
    ''' material, daily turnover, bill lists, orders and logs, fiscal documents, purchase orders and
    ''' offers, and warehouse. Each line is a plain assignment, so adding a report means adding a
    ''' variable here and in every other language's equivalent routine, or that title keeps its
    ''' previous value.
    ''' </summary>
    Public Sub SetLanguage_CROATIAN_PRINT_FILE_NAMES()
        '---------------------- Osnovne liste ---------------------------
        str_Report_Title_LISTA_ARTIKALA = "LISTA ARTIKALA"
        str_Report_Title_LISTA_SIROVINA = "LISTA SIROVINA"
        str_Report_Title_KONOBARI = "LISTA KONOBARA"
        str_Report_Title_DOBAVLJACI = "LISTA DOBAVLJAČA"
        str_Report_Title_TVRTKE = "LISTA TVRTKI"
        str_Report_Title_ARTIKAL_NORMATIV = "NORMATIV ZA ARTIKAL"
        '----------------------------------------------------------------
        'DALJI IZVJESTAJI
        '-------------------------- FINANCIJSKI IZVJESTAJI --------------------------
        str_Report_Title_FIN_OSNOVNO = "FINANC.IZV. OSNOVNO"
        ' Financial titles share the "FIN.IZVJ." abbreviation, while the first one spells
        ' "FINANC.IZV." out further; keep the style consistent when editing.
        str_Report_Title_FIN_KASE = "FIN.IZVJ. KASE"
        str_Report_Title_FIN_GRUPE_ARTIKALA = "FIN.IZVJ. GRUPE ARTIKALA"
        str_Report_Title_FIN_KATEG_ARTIKALA = "FIN.IZVJ. KATEG. ARTIKALA"
        str_Report_Title_FIN_POREZ_NA_POTROSNJU = "POREZ NA POTROSNJU"
        str_Report_Title_FIN_KONOBARI = "FIN.IZVJ. KONOBARI"
        str_Report_Title_FIN_VRSTE_PLACANJA = "FIN.IZVJ. VRSTE PLAĆANJA"
        ' This title is abbreviated harder ("F.IZV.") than its neighbours so that waiters plus
        ' payments fits; its wording pairs with the waiter-screen choice "Po konobarima i
        ' plaćanjima", which is a separate variable and must be edited separately.
        str_Report_Title_FIN_KONOBARI_PLACANJA = "F.IZV. KONOBARI PLAĆANJA"
        str_Report_Title_FIN_SMJENE = "FIN.IZVJ. SMJENE"
        '------------------------------------------------------------------------------
        '------------------------------- MATERIJALNI IZVJESTAJ ----------------------------
        str_Report_Title_MATERIJALNO_POSEBNO = "MATERIJALNO IZVJ. POSEBNO"
        ' Material-report titles, for sold articles overall, sold articles by group, and
        ' raw-material consumption; they use "MAT.IZVJ." the way the financial group uses
        ' "FIN.IZVJ.".
        str_Report_Title_MATERIJALNO_PRODANI_ARTIKLI = "MAT.IZVJ. PRODANI ARTIKLI"
        str_Report_Title_MATERIJALNO_PRODANI_ARTIKLI_PO_GRUPAMA = "MAT.IZVJ. PO GRUPAMA"
        str_Report_Title_MATERIJALNO_UTROSAK_SIROVINE = "MAT.IZVJ. UTROŠAK SIROVINE"
        '----------------------------------------------------------------------------------
        '------------------------- KNJIGA DNEVNIH PROMETA ---------------------------------
        str_Report_Title_DNEVNI_PROMET_PO_DANIMA_OSNOVNO = "KNJIGA DNEVNIH PROMETA"
        ' The three daily-turnover-book titles share the "KNJIGA ... PROMETA" stem: the basic
        ' book, then split by taxes and by payments.
        str_Report_Title_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA = "KNJIGA PROMETA - POREZI"
        str_Report_Title_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA = "KNJIGA PROMETA - PLAĆANJA"
        '---------------------------------------------------------------------------------
        'PROMET PO MJESECIMA
        str_Report_Title_PROMET_PO_MJESECIMA = "PROMET PO MJESECIMA"
        'IZVJSETAJ O PROFITU
        str_Report_Title_IZVJ_PROFIT = "PROFIT"
        'IZGLED RAČUNA
        str_Report_Title_RACUN = "RAČUN"
        'KNJIGA NORMATIVA
        str_Report_Title_KNJIGA_NORMATIVA = "KNJIGA NORMATIVA"
        'TOP LISTA PRODAJE
        str_Report_Title_TOP_LISTA_ARTIKALA = "TOP LISTA PRODAJE"
        'PRODAJA PO SATIMA
        str_Report_Title_PRODAJA_PO_SATIMA = "PRODAJA PO SATIMA"
        'PRODAJA ARTIKLA PO DANIMA
        str_Report_Title_PRODAJA_ARTIKLA_PO_DANIMA = "PRODAJA ARTIKLA PO DANIMA"
        'UDIO SIROVINE
        str_Report_Title_ARTIKLI_ODREDENE_SIROVINE = "UDIO SIROVINA - NORMATIVI"
        '------------------- izvjestaj po racunima  -----------------------------------
        str_Report_Title_RACUNI_DNEVNA_LISTA = "DNEVNA LISTA RAČUNA"
        ' Bill-list titles differ only in the filter they name (companies, credit cards,
        ' cancelled, discounted, payment type, a single company), so keep each wording distinct or
        ' the printed headings become indistinguishable.
        str_Report_Title_RACUNI_ZA_TVRTKE = "RAČUNI ZA TVRTKE"
        str_Report_Title_RACUNI_ZA_KRED_KARTICE = "RAČUNI ZA KREDITNE KARTICE"
        str_Report_Title_RACUNI_STORNO = "STORNIRANI RAČUNI"
        str_Report_Title_RACUNI_POPUST = "RAČUNI POPUST"
        str_Report_Title_RACUNI_ZA_NACIN_PLACANJA = "RAČUNI ZA VRSTU PLAĆANJA"
        str_Report_Title_RACUNI_TVRTKA = "RAČUNI ZA TVRTKU"
        ' Unsigned, paragon and subsequently signed bill lists are separate titles even though
        ' they cover related bill states; each needs its own text.
        str_Report_Title_RACUNI_NEPOTPISANI = "LISTA NEPOTPISANIH RAČUNA"
        str_Report_Title_RACUNI_PARAGON = "LISTA PARAGON RAČUNA"
        str_Report_Title_RACUNI_NAKNADNO_POTPISANI = "NAKNADNO POTPISANI RAČUNI"
        str_Report_Title_RACUNI_FILTRIRANI = "LISTA FILTRIRANIH RAČUNA"
        str_Report_Title_RACUNI_DETALJNO = "DETALJNA LISTA RAČUNA"
        '--------------------------- IZVJ. NARUDŽBI I ACTIVITY LOG -----------------------------------------------------------------------------
        str_Report_Title_NARUDZBE_LISTA = "LISTA NARUDŽBI"
        ' Order list, waiter activity log and program start log titles; the last two describe logs
        ' rather than sales data.
        str_Report_Title_ACTIVITY_LOG = "AKTIVNOST KONOBARA"
        str_Report_Title_START_LOG = "POKRETANJE PROGRAMA"
        '------------------------------------------------------------------------------------------------------------------------
        '------------------------- INTERNI AKTI FISKALIZACIJE -----------------------------------------------------------------
        str_Report_Title_FISK_INTERNI_AKT = "FISKALIZACIJA - INTERNI AKT"
        '----------------------------------------------------------------------------------------------------------------------
        '------------------------- NARUDŽBENICE I PONUDE -----------------------------------------------------------------------
        str_Report_Title_NABAVNI_NALOG = "NABAVNI NALOG"
        ' Offer and consumption titles sit beside a consumption list title; singular and plural
        ' forms are two separate variables.
        str_Report_Title_PONUDA = "PONUDA"
        str_Report_Title_KONZUMACIJA = "KONZUMACIJA"
        str_Report_Title_KONZUMACIJE_LISTA = "LISTA KONZUMACIJA"
        '-----------------------------------------------------------------------------------------------------------------------
        '-------------------------- Modul skladišta -------------------------------------------------------------------------
        str_Report_Title_INVENTURA = "INVENTURA"
        ' Single warehouse document titles (inventory, issue note, write-off, receipt); their list
        ' counterparts follow under the next banner as separate variables.
        str_Report_Title_IZDATNICA = "IZDATNICA"
        str_Report_Title_OTPIS = "OTPIS"
        str_Report_Title_PRIMKA = "PRIMKA"
        '-------------------------- Modul skladišta -------------------------------------------------------------------------
        '-------------------------- Liste modul skladišta -------------------------------------------------------------------------
        str_Report_Title_LISTA_PRIMKE = "LISTA PRIMKI"
        str_Report_Title_LISTA_IZDATNICE = "LISTA IZDATNICA"
        str_Report_Title_LISTA_OTPISA = "LISTA OTPISA"
        ' Stock-state title; the waiter screen has its own "current" and "history" stock-state
        ' choices that are separate variables.
        str_Report_Title_STANJE_SKLADISTA = "STANJE SKLADIŠTA"
        str_Report_Title_NABAVA_UTROSAK = "NABAVA I UTROŠAK"
        str_Report_Title_LISTA_INVENTURA = "LISTA INVENTURA"
        str_Report_Title_KARTICA_SIROVINE = "KARTICA SIROVINE"
        str_Report_Title_KALKULACIJA_ARTIKALA = "KALKULACIJA ARTIKALA"
        '--------------------------------------------------------------------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' Login-screen text: a field label and three prompts, covering an empty password, a password
    ''' matching no waiter, and confirming exit.
    ''' </summary>
    Public Sub SetLanguage_CROATIAN_UC_LOGIN()
        str_UC_Login_LblStat1 = "Unos šifre:"
        str_UC_Login_MsgBox_PasswordEmpty = "Upišite lozinku za ulaz u program!"
        str_UC_Login_MsgBox_PasswordNotCorrect = "Ne postoji konobar sa unesenom lozinkom!"
        ' The same exit question also appears in the table and waiter groups as separate
        ' variables, so changing the wording here leaves those two untouched.
        str_UC_Login_MsgBox_AskForExit = "Izlaz iz Blue POS programa?"
    End Sub

    ''' <summary>
    ''' Table-selection screen text: button captions, two field labels, two function-key hint lines
    ''' and the message texts.
    ''' </summary>
    Public Sub SetLanguage_CROATIAN_UC_STOL()

        str_UC_Stol_Btn_PREDAVANJE_STOLOVA = "Dodjela računa"
        str_UC_Stol_Btn_LISTA_OTVORENIH_RACUNA = "Otvoreni računi"
        str_UC_Stol_Btn_KALKULATOR = "Kalkulator"
        str_UC_Stol_Btn_LOGIN = "Povratak"
        str_UC_Stol_Btn_REFRESH = "Osvježi podatke"

        str_UC_Stol_LblStat1 = "Oznaka stola:"
        str_UC_Stol_LblStat2 = "Naziv konobara:"

        ' The function-key hints are split across two variables, one per display line; editing
        ' them changes only the text, not which keys do anything, so keep them in step with the
        ' actual key handling.
        str_UC_Stol_Foptions_Main_1 = "F2 - Osvježi podatke    F3 - Lista otvorenih računa    F4 - Odabir terase"
        str_UC_Stol_Foptions_Main_2 = "F6 - Prebacivanje računa    F10 - Kalkulator    F12 - Ladica    ESC - Povratak"

        str_UC_Stol_MsgBox_Exit = "Izlaz iz Blue POS programa?"
        str_UC_Stol_MsgBox_StolEmpty = "Upišite oznaku stola!"
        str_UC_Stol_MsgBox_TableChangeNotExist = "Definiranje stola nije dozvoljeno. Uneseni stol ne postoji u bazi podataka stolova."
        ' Ends with a colon and a space so that text appended after it, such as the occupying
        ' waiter, reads as a continuation; keep the trailing space when rewording.
        str_UC_Stol_MsgBox_TableAlreadyTakenByKonobar = "Definiranje stola nije dozvoljeno. Uneseni stol je već zauzet od strane konobara: "
        ' Message text stating that the table mark must be a number; the check itself is not done
        ' here.
        str_UC_Stol_MsgBox_StolError = "Oznaka stola mora biti broj!"
        str_UC_Stol_MsgBox_KonobarNemaOtvoreniRacun = "trenutni konobar nema ni jedan otvoreni račun!"


    End Sub

    ''' <summary>
    ''' Waiter-screen text, the largest group: status labels, info lines, fiscal error labels,
    ''' discount-mode labels, grid column headers, button captions, function-key hints, message and
    ''' question texts, keyboard prompts and report or warehouse choice texts.
    ''' </summary>
    Public Sub SetLanguage_CROATIAN_UC_KONOBAR()
        'Konobar stats labels
        str_UC_Konobar_LblStat_IZNOS_BEZ_POPUSTA = "Iznos bez popusta:"
        str_UC_Konobar_LblStat_KONOBAR = "Konobar:"
        str_UC_Konobar_LblStat_STOL = "Stol:"
        str_UC_Konobar_LblStat_PDV = "PDV:"
        str_UC_Konobar_LblStat_PNP = "PNP:"
        str_UC_Konobar_LblStat_NADNEVAK = "Nadnevak:"
        str_UC_Konobar_LblStat_PLACANJE = "Plaćanje:"
        str_UC_Konobar_LblStat_PREDHODNI_RACUN = "Predhodni račun:"
        str_UC_Konobar_LblStat_BILL_ID = "Račun ID:"
        str_UC_Konobar_LblStat_IZNOS_PR_RACUNA = "Iznos pr. računa:"
        str_UC_Konobar_LblStat_NAPOMENA = "Napomena:"
        str_UC_Konobar_LblStat_TRENUTNI_SLIJED = "Trenutni slijed:"
        ' Unlike the labels above it, this has no trailing colon; it is a value text meaning "not
        ' defined", not a field label.
        str_UC_Konobar_LblStat_NIJE_DEFINIRAN = "Nije definiran"

        str_UC_Konobar_LblStat_DorlavioInfo_1 = "Blue POS - program za ugostiteljstvo"
        str_UC_Konobar_LblStat_DorlavioInfo_2 = "Primjer d.o.o.    www.primjer-pos.example"
        str_UC_Konobar_LblStat_DorlavioInfo = "Blue POS - Program za ugostiteljstvo    Primjer d.o.o.    www.primjer-pos.example    info@primjer-pos.example"

        ' Fiscalization error texts distinguish a local system error from a server reply that
        ' arrived but reports an error, plus a label for the processing time.
        str_UC_Konobar_LblStat_FiskError_SYS_ERROR = "Sistemska greška!"
        str_UC_Konobar_LblStat_FiskError_SERVER_ERROR = "Rezultat zahtjeva za račun je uspješno primljen od strane servera ali sadrži grešku!"
        str_UC_Konobar_LblStat_FiskError_VRIJEME_OBRADE = "Vrijeme obrade:"

        ' The two discount-mode labels name a price-level discount versus a discount on the whole
        ' bill.
        str_UC_Konobar_LblStat_Popust_ArticlesWithPrice = "Popust: Nivo cijena"
        str_UC_Konobar_LblStat_Popust_EntireBill = "Popust: Na cijeli račun"

        'Konobar grid headers
        str_UC_Konobar_GridHeader_SIFRA = "Šifra"
        ' Grid header captions; several pairs are close in meaning, such as price with discount
        ' versus price without discount, and amount versus amount without discount, so each must
        ' stay distinct for columns to be told apart.
        str_UC_Konobar_GridHeader_BAR_CODE = "Bar kod"
        str_UC_Konobar_GridHeader_NAZIV = "Naziv"
        str_UC_Konobar_GridHeader_JMJ = "JMJ"
        str_UC_Konobar_GridHeader_ARTIKAL_CIJENA = "Cijena artikla"
        str_UC_Konobar_GridHeader_ARTIKAL_CIJENA_POPUST = "Cijena artikla s popustom"
        str_UC_Konobar_GridHeader_PNP_POSTOTAK = "PNP (%)"
        str_UC_Konobar_GridHeader_PDV_POSTOTAK = "PDV (%)"
        str_UC_Konobar_GridHeader_KOLICINA = "Kol."
        str_UC_Konobar_GridHeader_CIJENA_BEZ_POPUSTA = "Cijena artikla bez popusta"
        str_UC_Konobar_GridHeader_CIJENA = "Cijena"
        str_UC_Konobar_GridHeader_POPUST = "P(%)"
        str_UC_Konobar_GridHeader_IZNOS_BEZ_POPUSTA = "Iznos bez popusta"
        str_UC_Konobar_GridHeader_IZNOS = "Iznos"
        str_UC_Konobar_GridHeader_IZNOS_PNP = "PNP iznos"
        str_UC_Konobar_GridHeader_IZNOS_PDV = "PDV iznos"
        str_UC_Konobar_GridHeader_PNP_GRUPA_NAME = "PNP grupa"
        str_UC_Konobar_GridHeader_PDV_GRUPA_NAME = "PDV grupa"
        str_UC_Konobar_GridHeader_NARUDZBA_NAPOMENA = "Napomena narudžbe"
        str_UC_Konobar_GridHeader_MJ_IZD_ID = "Mj.Izd.ID."
        str_UC_Konobar_GridHeader_MJ_IZD_NAME = "Mj.Izd."
        ' A one-character header, kept short for a narrow column; the longer wording for the same
        ' idea is the status label "Trenutni slijed:".
        str_UC_Konobar_GridHeader_SLIJED = "S"

        'BTN KONOBAR
        str_UC_Konobar_Btn_KOL = "KOL."
        ' Button captions are upper-case and heavily abbreviated in places ("KOL.", "NAP.
        ' NARUDŽ.") so that they fit on buttons; keep replacements similarly short.
        str_UC_Konobar_Btn_UNOS_SIFRE = "UNOS ŠIFRE"
        str_UC_Konobar_Btn_DODAJ_ARTIKAL = "DODAJ ARTIKAL"
        str_UC_Konobar_Btn_BRISI_STAVKU = "BRIŠI STAVKU"
        str_UC_Konobar_Btn_BRISI_SVE_STAVKE = "BRIŠI SVE STAVKE"
        str_UC_Konobar_Btn_NAPOMENA_ZA_NARUDZBU = "NAP. NARUDŽ."
        str_UC_Konobar_Btn_ARTIKAL_POPUST = "POPUST NA STAVKU"
        str_UC_Konobar_Btn_CIJENA_ARTIKLA = "CIJENA ARTIKLA"
        str_UC_Konobar_Btn_POMOC = "POMOĆ"
        str_UC_Konobar_Btn_IZLAZ_IZ_RACUNA = "POVRATAK"
        str_UC_Konobar_Btn_OTVORI_LADICU = "OTVORI LADICU"
        str_UC_Konobar_Btn_NAPOMENA = "NAPOMENA ZA RAČUN"
        str_UC_Konobar_Btn_ZAKLJUCAK_OPCIJE = "ZAKLJUČAK OPCIJE"
        str_UC_Konobar_Btn_O_PROGRAMU = "O PROGRAMU"
        str_UC_Konobar_Btn_IZBORNIK = "IZBORNIK"
        str_UC_Konobar_Btn_POPUST = "POPUST NA RAČUN"
        str_UC_Konobar_Btn_PARAGON_RACUN = "ZAKLJUČAK PARAGON RAČUNA"
        str_UC_Konobar_Btn_KALENDAR = "KALENDAR"
        str_UC_Konobar_Btn_NARUDZBA = "NARUDŽBA"
        str_UC_Konobar_Btn_ZAKLJUCAK = "ZAKLJUČAK"
        str_UC_Konobar_Btn_AKCIJE = "AKCIJE"
        str_UC_Konobar_Btn_SLIKA = "SLIKA"

        'FOptions Labels UC_KONOBAR
        str_UC_Konobar_Foptions_1 = "F1 - Opcije stavke    F2 - Izbornik    F3 - Artikli    F4 - Opcije zaključka računa    F5 - Zaključak računa"
        str_UC_Konobar_Foptions_2 = "F6 - Narudžba    F7 - Opcije Narudžbe    F8 - Briši stavku    F9 - Briši sve stavke    F10 - Akcije"
        str_UC_Konobar_Foptions_3 = "ESC - Povratak na login"

        'MsgBox - Konobar
        str_UC_Konobar_MsgBox_Exit = "Izlaz iz Blue POS programa?"
        str_UC_Konobar_MsgBox_ClearCurrentBill = "Poništavanje svih stavki u računu?"
        str_UC_Konobar_MsgBox_BillStoppedUnorderedArticles = "Akcija nije dozvoljena. Postoje artikli koji nisu naručeni."
        str_UC_Konobar_MsgBox_RemoveAllArticles = "Brisanje svih artikala iz liste?"
        str_UC_Konobar_MsgBox_NoArticles = "Račun nema ni jedan artikal u listi!"
        str_UC_Konobar_MsgBox_BarCodeNoArticles = "Ne postoji artikal sa skeniranim bar kodom!"
        str_UC_Konobar_MsgBox_CanNotEditOrderedArticles = "Nije dozvoljeno mijenjanje naručenih artikala!"
        str_UC_Konobar_MsgBox_NoUnorderedArticles = "Nema artikala za narudžbu!"
        str_UC_Konobar_MsgBox_NotAllowedOption = "Trenutni konobar nema ovlasti za odabranu opciju!"
        str_UC_Konobar_MsgBox_NoOrderedArticles = "Nema artikala za poništavanje narudžbe!"
        str_UC_Konobar_MsgBox_ZakljucakViseRacunaBezStavki = "Zaključak računa nije dozvoljen. Račun ne sadrži ni jednu stavku."
        str_UC_Konobar_MsgBox_PrebacivanjeArtikliStolBezStavki = "Prebacivanje artikala na stol nije dozvoljen. Račun ne sadrži ni jednu stavku."
        str_UC_Konobar_MsgBox_RacunIzKonzumacijaKreiran = "Račun iz liste konzumacija za osobu je uspješno kreiran."
        str_UC_Konobar_MsgBox_NoOstaloNP = "Zaključak računa za više plaćanja nije dozvoljen. Ne postoji ni jedan način plaćanja kategorije OSTALO."
        ' Despite the variable names, both texts forbid deleting articles that are already
        ' ordered.
        str_UC_Konobar_MsgBox_ERROR_DELETE_UNORDERED_ARTICLE = "NEDOZVOLJENO BRISANJE NARUČENOG ARTIKLA!"
        str_UC_Konobar_MsgBox_ERROR_DELETE_ALL_UNORDERED_ARTICLES = "NEDOZVOLJENO BRISANJE. POSTOJE NARUČENI ARTIKLI!"
        str_UC_Konobar_MsgBox_ERROR_KONTROLNI_CENTAR_WRONG_PSWD = "PRISTUP NIJE DOZVOLJEN. LOZINKA NIJE ISPRAVNA!"
        ' The text states the rule that a bill's due date may not be earlier than the bill date.
        str_UC_Konobar_MsgBox_ERROR_DATUM_DOSPIJECA_MANJI_OD_TRENUTNOG = "Akcija je zaustavljena! Datum dospijeća računa ne može biti manji od nadnevka računa!"
        str_UC_Konobar_MsgBox_EXIT_KONOBAR_BEZ_ZAKLJUCKA = "Povratak na login ekran bez zaključivanja računa?"
        str_UC_Konobar_MsgBox_SELECT_MENU_NOT_ALL_DEFINED = "Nisu definirani svi artikli u meniju!"
        str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena = "Odabrana opcija nije dozvoljena u BluePOS sustavu."
        str_UC_Konobar_MsgBox_WaiterAlreadyCreateBill = "Odabrani konobar već kreira račun!"
        ' A yes/no question offering to reset the waiter's current use of an open bill and open it
        ' anew; it differs from the plain notice just above it.
        str_UC_Konobar_MsgBox_WaiterAlreadyCreateBill_Ask_Reset = "Trenutni konobar već koristi odabrani otvoreni račun. Da li želite poništiti korištenje i otvoriti otvoreni račun?"
        str_UC_Konobar_MsgBox_InitTable_UnespectedError = "Desila se neočekivana greška!"
        str_UC_Konobar_MsgBox_PorukaNarudzbaEmpty = "Poruka za narudžbu je prazan tekst!"
        ' A second exit question, for when open bills exist, separate from the plain exit question
        ' at the top of this group.
        str_UC_Konobar_MsgBox_Exit_OtvoreniRacuni = "Postoje otvoreni računi u sustavu! Da li želite izaći iz Blue POS programa?"
        str_UC_Konobar_MsgBox_ERROR_LOGIN_ON_ZAKLJUCAK = "Unesena šifra konobara nije ista kao i šifra konobara koji kreira račun!"
        str_UC_Konobar_MsgBox_ERROR_IZDAVANJE_RACUNA = "Greška u izdavanju računa! Ponovite postupak!"
        str_UC_Konobar_MsgBox_ERROR_KOLICINA_UNORDERED_ARTICLE = "Nije dozvoljeno mijenjati količinu naručenog artikla!"
        ' A prompt title followed by two choice captions for where to go back to: the login screen
        ' or the table list.
        str_UC_Konobar_MsgAsk_ODABIR_AKCIJE_POVRATKA = "Odaberite akciju povratka"
        str_UC_Konobar_MsgAsk_POVRATAK_LOGIN = "POVRATAK NA LOGIN EKRAN"
        str_UC_Konobar_MsgAsk_POVRATAK_LISTA_STOLOVA = "POVRATAK NA LISTU STOLOVA"

        'Tastaturni messages
        str_UC_Konobar_KeyboardMsg_NapomenaNarudzba = "Unesite napomenu za narudžbu"
        ' Keyboard-entry prompts; the order-note prompt appears twice, once with and once without
        ' a final period, as separate variables.
        str_UC_Konobar_KeyboardMsg_INSERT_PARAGON_BROJ = "Unesite paragon broj računa."
        str_UC_Konobar_KeyboardMsg_INSERT_POPUST = "Unesite popust za račun."
        str_UC_Konobar_KeyboardMsg_INSERT_NAPOMENA_RACUN = "Unesite napomenu za račun."
        str_UC_Konobar_KeyboardMsg_INSERT_NAPOMENA_NARUDZBA = "Unesite napomenu za narudžbu."
        str_UC_Konobar_KeyboardMsg_INSERT_KONOBAR_PSWD = "Provjera prije izdavanja računa."

        'IZVJESTAJI
        str_UC_Konobar_FinIzvj_PO_PLACANJIMA = "Po vrstama plaćanjima"
        str_UC_Konobar_FinIzvj_PO_KONOBARIMA_PLACANJIMA = "Po konobarima i plaćanjima"

        'Select ladica izvjestaj stanja skladista
        str_UC_Konobar_Select_Skladiste_Msg = "Odaberite izvještaj stanja skladišta"
        str_UC_Konobar_Select_Skladiste_TRENUTNO = "Trenutno stanje skladišta"
        str_UC_Konobar_Select_Skladiste_POVIJEST = "Povijest stanja skladišta"
    End Sub
#End Region

End Module
