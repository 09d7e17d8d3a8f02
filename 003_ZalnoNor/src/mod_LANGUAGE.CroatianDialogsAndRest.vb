' Fills the Croatian user-interface text for dialogs, wait screens, selection lists, the startup
' and backup flow, fiscalization, reports, printing, email and activity logging. It does this by
' assigning literal strings to module-level variables of the partial module mod_LANGUAGE. The two
' subs only write values and hold no logic of their own. Any form or routine that reads one of
' these variables gets Croatian text only after the matching sub has run. Calling either sub again
' just rewrites the same values, so the order of the two calls does not matter.
Option Strict Off
Option Explicit On

Imports ClassLibrary1
Imports System.Data.SqlClient

Partial Public Module mod_LANGUAGE
    ''' <summary>
    ''' Covers the generic dialogs, wait screens, fiscalization progress, list pickers, display test
    ''' texts and person lookup. Every assignment is independent of the others, so lines can be
    ''' reordered or added without affecting the rest.
    ''' </summary>
    Sub SetLanguage_CROATIAN_FORMS_REST()

        ' Start FORMS CONSTANTS

        str_frmSearchBill_Msg_NO_BILL_PRESENT = "Uneseni račun ne postoji u trenutnoj listi!"
        ' Separate from the missing-bill message above, which lets the form tell an empty entry
        ' apart from a number that is not in the list.
        str_frmSearchBill_Msg_EMPTY_BILL_NUMBER = "Uneseni broj računa je prazan tekst!"

        ' Caption, heading, description and key hint for the error-detail window. The description
        ' points the user to the lower pane, so the form's layout has to keep the error text below
        ' it.
        frmErrorDesc_Caption = "Greška u radu programa"
        frmErrorDesc_LblMain = "GREŠKA U RADU PROGRAMA"
        frmErrorDesc_LblDescription = "Došlo je do greške u radu programa. Detaljni opis greške prikazan je u donjem prozoru."
        ' Key hints are plain text. They do not bind any key, so the key named here must match the
        ' key the form actually handles.
        frmErrorDesc_Fopt = "ESC - Zatvori"

        ' The message box and the timed message box get identical captions, but as separate
        ' variables. Changing one leaves the other untouched.
        str_frmMessageBox_Caption = "Info poruka"
        str_frmPleaseWait_Caption = "Akcija u tijeku. Pričekajte..."
        str_frmMessageBoxTimer_Caption = "Info poruka"
        ' The POS and order print dialogs also share the same wording through two separate
        ' variables.
        str_frmPrint_POS_Caption = "Ispis na pisač"
        str_frmPrint_NAR_Caption = "Ispis na pisač"


        ' Used for the database wait screen that shows progress. The simpler wait label is set
        ' further down in frmSDBwait_LblMain.
        str_DBPleaseWait_WithProgress_Caption = "Akcija u tijeku, pričekajte..."


        ' OBAVIJEST DA NEMA KONEKCIJE PREMA TAX SERVERU I DA TREBA NAKNADNO POTPISATI RACUN
        frmFiskConError_Caption = "Greška u spajanju na poreznu upravu"
        ' Tells the user that the issued document will have no JIR and must be signed later. It
        ' also advises turning fiscalization off for a while if the internet connection stays
        ' unavailable.
        frmFiskConError_Description = "Blue POS je detektirao grešku prilikom spajanja na server porezne uprave. Izdani dokument neće sadržavati JIR broj i potrebno ga je naknadno potpisati. Ukoliko je veza na internet trajno nedostupna, privremeno isključite opciju fiskalizacije."
        frmFiskConError_Fopt = "ENTER - Nastavak"

        ' Caption and heading of the fiscalization wait window. The heading says a connection to
        ' the Croatian tax system is in progress.
        str_FiskPleaseWait_Caption = "Fiskalizacija"
        str_FiskPleaseWait_DESCRIPTION = "SPAJANJE NA POREZNI SUSTAV RH"

        ' The three counter labels end with a colon and hold no number. The window must show the
        ' signed, processed and error counts, for example 5, 7 and 2, next to them.
        str_FiskPleaseWait_BR_POTPISANIH_STAVKI = "Broj potpisanih stavki:"
        str_FiskPleaseWait_BR_OBRADENIH_STAVKI = "Broj obrađenih stavki:"
        str_FiskPleaseWait_BR_ERROR_STAVKI = "Broj grešaka u obradi:"

        ' Only an ESC cancel is offered during fiscalization, which matches the stop question in
        ' str_FiskPleaseWait_MsgBox_Ask_STOP.
        str_FiskPleaseWait_Foptions = "ESC - Odustani"

        ' One main message per fiscalization step: echo test, business-premises registration, bill
        ' signing and later signing. The window shows whichever text matches the current step.
        str_FiskPleaseWait_MainMsg_ECHO = "PROVJERA VEZE SA POREZNIM SUSTAVOM U TIJEKU, PRIČEKAJTE TRENUTAK..."
        str_FiskPleaseWait_MainMsg_POSLOVNI_PROSTOR = "REGISTRACIJA PODATAKA O POSLOVNOM PROSTORU U TIJEKU, PRIČEKAJTE TRENUTAK..."
        str_FiskPleaseWait_MainMsg_POTPIS_RACUNA = "POTPISIVANJE RAČUNA U POREZNOM SUSTAVU (JIR) U TIJEKU, PRIČEKAJTE TRENUTAK..."
        str_FiskPleaseWait_MainMsg_NAKNADNI_POTPIS_RACUNA = "NAKNADNO POTPISIVANJE RAČUNA U POREZNI SUSTAV (JIR) U TIJEKU, PRIČEKAJTE TRENUTAK..."

        ' Asks whether to stop the later-signing run. It pairs with the ESC hint, and the answer
        ' decides whether unsigned bills stay unsigned.
        str_FiskPleaseWait_MsgBox_Ask_STOP = "Zaustavljanje postupka naknadnog potpisivanja računa?"


        ' frmSelListMedium
        str_frm_SelListMedium_Foptions_1 = "ENTER - Odaberi"
        ' The medium list picker splits its key hints over two variables, so they can sit on two
        ' lines or in two labels.
        str_frm_SelListMedium_Foptions_2 = "F11 - Poništi pretragu    ESC - Odustani"
        str_frm_SelListMedium_KeyboardMsg = "Upišite tekst za pretragu liste."

        'frmSelListMediumEdit
        str_frm_SelListMediumEdit_Foption_1 = "F11 - Poništi pretragu"
        ' The editable list picker offers only the F11 search reset and reuses the same keyboard
        ' prompt text, held as its own variable.
        str_frm_SelListMediumEdit_KeyboardMsg = "Upišite tekst za pretragu liste."

        ' frmSelTouchScrGrupeMulti
        str_TouchScrGrupeMulti_Caption = "Lista Touch Screen grupa"

        ' frmSelEmailRecipientsMulti
        str_EmailRecipients_Caption = "Lista Email primatelja"

        ' frmSelStoloviMulti
        str_SelStolovi_Caption = "Lista stolova"

        ' str_frmSelArtikliMulti 
        str_SelArtikli_Caption = "Lista artikala"

        ' frmSelOtvoreniRacuniMulti
        str_SelOtvoreniRacuni_Caption = "Lista otvorenih računa"

        ' frmSelSirovineMulti
        str_SelSirovine_Caption = "Lista sirovina"

        ' Key hints shared by all multi-select pickers above. ENTER toggles one row, F2 and F3
        ' mark or clear all rows, and F9 confirms.
        str_ListMulti_Foptions_1 = "ENTER - Označi/Poništi    F2 - Označi sve    F3 - Poništi sve"
        str_ListMulti_Foptions_2 = "F9 - Potvrdi odabir    ESC - Odustani"
        ' The first label is for the total row count and the second for the checked row count.
        ' With 20 rows and 3 checked, the numbers 20 and 3 go beside these labels.
        str_ListMulti_GridCaption_1 = "Broj stavki u listi:"
        str_ListMulti_GridCaption_2 = "Broj odabranih stavki:"

        ' frm_SelListSortBy
        str_frm_SelListSortBy_Caption = "Odaberite redoslijed"

        'frm_DA_NE 
        str_frm_DA_NE_Caption = "Odaberite jednu od opcija"

        'frm_Pub_InsertNumber 
        frm_Pub_InsertNumber_Caption = "Definiranje odabrane opcije"
        ' The number and text input dialogs share wording but keep separate variables for the
        ' caption and key hints.
        frm_Pub_InsertNumber_Foption = "ENTER - Prihvati    ESC - Odustani"
        ' Shown when the number dialog's input cannot be taken as a number. The text dialog has no
        ' such message because any text is accepted.
        frm_Pub_InsertNumber_msgbox_Error_NotNumber = "Unesena vrijednost nije broj!"

        'frm_Pub_InsertText
        frm_Pub_InsertText_Caption = "Definiranje odabrane opcije"
        frm_Pub_InsertText_Foption = "ENTER - Prihvati    ESC - Odustani"

        ' Label for the plain database wait form, unlike the progress variant set earlier.
        frmSDBwait_LblMain = "AKCIJA U TIJEKU, PRIČEKAJTE TRENUTAK..."

        ' STARTUP CONSTANTS

        str_TestDisplay_LINE_1_FULL = "Linija 1 full"
        ' Display test texts: a full line plus left and right halves for each of the two
        ' customer-display lines. Their length and fit depend on the display hardware.
        str_TestDisplay_LINE_1_LEFT = "Prva L"
        str_TestDisplay_LINE_1_RIGHT = "Prva D"

        str_TestDisplay_LINE_2_FULL = "Linija 2 full"
        str_TestDisplay_LINE_2_LEFT = "Druga L"
        str_TestDisplay_LINE_2_RIGHT = "Druga D"

        ' Describe the test modes: full text, top/bottom with a second variant, and blink start
        ' and stop.
        str_TestDisplay_SubText_UPDOWN = "Prikaz full teksta"
        str_TestDisplay_SubText_UPDOWN2 = "Prikaz gornji / donji 2"
        str_TestDisplay_SubText_UP2DOWN = "Prikaz gornji 2 / donji"
        str_TestDisplay_SubText_UP2DOWN2 = "Prikaz gornji 2 / donji 2"
        str_TestDisplay_SubText_BLINK_START = "Treperenje teksta"
        str_TestDisplay_SubText_BLINK_STOP = "Zaustavljanje treperenja teksta"

        ' MODULES CONSTANTS

        frmRacuniNr_GridCaption = "Broj računa u listi"
        ' Grid captions for the bills, items, articles and raw-materials lists. Unlike the
        ' multi-select labels, these have no trailing colon.
        frmItemNr_GridCaption = "Broj stavki u listi"
        frmArtikliNr_GridCaption = "Broj artikala u listi"
        frmSirovineNr_GridCaption = "Broj sirovina u listi"


        ' Caption of the small list picker.
        str_frm_SelListSmall_Caption = "Odaberite iz liste"

        ' frmSelOsobaSelect
        str_frmOsobaSelect_LblMain_PRETRAGA_OSOBE = "PRETRAGA OSOBE"
        str_frmOsobaSelect_LblMain_DETALJI_OSOBE = "DETALJI OSOBE"
        ' The three descriptions cover an empty scanned code, a code with no matching person, and
        ' a matching person whose data is shown in the upper part of the window.
        str_frmOsobaSelect_Desc_EMPTY_CARD_CODE = "Nije dozvoljena pretraga praznog bar kod broja. Pokušajte ponovno!"
        str_frmOsobaSelect_Desc_NO_OSOBA_FOUND = "Osoba sa skeniranim bar kod brojem ne postoji u Blue POS sustavu!"
        str_frmOsobaSelect_Desc_OSOBA_FOUND = "Osoba sa skeniranim bar kod brojem postoji u Blue POS sustavu. Registrirani podaci osobe su u gornjem tekstu prozora."
        ' Edit mode offers F4 to pick a person from a list. Read-only mode offers F9 to continue.
        ' ESC is available in both.
        str_frmOsobaSelect_Foptions_Edit_1 = "F4 - Odabir osobe iz liste"
        str_frmOsobaSelect_Foptions_Edit_2 = "ESC - Odustani"
        str_frmOsobaSelect_Foptions_ReadOnly_1 = "F9 - Nastavak akcije"
        str_frmOsobaSelect_Foptions_ReadOnly_2 = "ESC - Odustani"

    End Sub


    ''' <summary>
    ''' Covers the main window, bill-closing checks, backup, startup checks, time and period
    ''' selection, reports, keyboard prompts, the server display, printing, email, fiscal errors and
    ''' grid labels.
    ''' </summary>
    Public Sub SetLanguage_CROATIAN_REST()

        'moduleMAIN TEXTS
        strMAIN_TOP_ARTIKLI = "TOP PRODAJA"
        ' Two states of the main screen's unfiscalized-bills indicator: some bills are not yet
        ' fiscalized, or all are.
        strMAIN_BrojNefiskRacuna_POSTOJI = "Postoje nefiskalizirani računi"
        strMAIN_BrojNefiskRacuna_NE_POSTOJI = "Svi računi su fiskalizirani"

        'frmmain
        str_frmMain_Caption = "Blue POS"
        ' Status texts on the main window for fiscalization, demo mode and certificate state. The
        ' premises, device and sequence labels end with a colon so their values can follow.
        frmMAIN_Fisk = "Fiskalizacija"
        frmMAIN_Demo = "DEMO"
        frmMAIN_CERT_OK = "Certifikat: OK"
        frmMAIN_CERT_ERROR = "Certifikat: Greška"
        frmMAIN_POSL_PROSTOR = "Posl.prostor:"
        frmMAIN_NAP_UREDAJ = "Nap.uređaj:"
        frmMAIN_SLIJ = "Slij.:"

        ' Bill closing is refused with one of these messages when the business premises, the
        ' device mark or a valid certificate is missing.
        modPUB_CloseBill_ERR_EMPTY_POSLOVNI_PROSTOR = "Nije dozvoljeno zaključivanje računa. Poslovni prostor nije prijavljen u Blue POS sistemu."
        modPUB_CloseBill_ERR_EMPTY_NAPLATNI_UREDAJ = "Nije dozvoljeno zaključivanje računa. Nije definirana oznaka naplatnog uređaja u Blue POS sistemu."
        modPUB_CloseBill_ERR_EMPTY_CERTIFIKAT = "Nije dozvoljeno zaključivanje računa. Certifikat u Blue POS sistemu nije valjan."

        ' The same refusal for a waiter with no OIB or no waiter mark. Together with the three
        ' above, there are five distinct reasons.
        modPUB_CloseBill_ERR_EMPTY_OIB_KONOBARA = "Nije dozvoljeno zaključivanje računa. Nije definiran OIB konobara."
        modPUB_CloseBill_ERR_EMPTY_OZNAKA_KONOBARA = "Nije dozvoljeno zaključivanje računa. Nije definirana oznaka konobara."

        ' Prompt for choosing the bill print format.
        modPUB_ASK_PRINTER_DESTINATION = "Odaberite format ispisa računa."

        ' Caption and heading of the backup window.
        str_frmdb_BAK_backup_Caption = "Sigurnosna kopija"
        str_frmdb_BAK_backup_LblMain = "AKCIJA KREIRANJA SIGURNOSNE KOPIJE BAZE PODATAKA U TIJEKU..."

        ' The server backup shows four progress steps in order: SQL server test, file
        ' availability, BAK creation and GZIP packing.
        str_FrmServBaclup_Lbl_Main = "KREIRANJE SIGURNOSNE KOPIJE BLUE POS BAZE PODATAKA, PRIČEKAJTE..."
        str_FrmServBaclup_LblStat_test_sql = "Testiranje veze sa SQL serverom:"
        str_FrmServBaclup_LblStat_test_directory = "Testiranje dostupnosti datoteka:"
        str_FrmServBaclup_LblStat_create_bak = "Kreiranje BAK kopije baze podataka:"
        str_FrmServBaclup_LblStat_create_gzip = "Pakiranje u GZIP datoteku:"

        ' One error text for each step above, plus a fifth for deleting temporary files after
        ' packing.
        str_FrmServBaclup_ErrText_TEST_SQL = "Greška u testiranju SQL servera!"
        str_FrmServBaclup_ErrText_TEST_DIRECTORIES = "Greška u testiranju direktorija!"
        str_FrmServBaclup_ErrText_CREATE_BAK = "Greška u kreiranju BAK kopije baze podataka!"
        str_FrmServBaclup_ErrText_CREATE_GZIP = "Greška u pakiranju podataka u GZIP datoteku!"
        str_FrmServBaclup_ErrText_DELETE_FILES = "Greška u brisanju privremenih datoteka!"

        'restaurant module
        str_frm_db_backup_CONNECTING = "Spajanje na bazu podataka ..."

        'TEXT MAIN SERVERA
        str_frmMain_BPOS_Server_StandBy = "Blue POS server: Aktivan"

        'TEXTS DISPLAY
        str_frmPOSdisplay_Dorlavio = "Dorlavio POS display"
        str_frmPOSdisplay_Default_1 = "Dobrodošli"
        str_frmPOSdisplay_Default_2 = "Slijedeći kupac"


        ' EXIT
        str_Exit_ASK_NEPOTPISANI_RACUNI_1 = "Blue POS je detektirao da postoje nepotpisani računi."
        str_Exit_ASK_NEPOTPISANI_RACUNI_2 = "Broj nepotpisanih računa:"
        str_Exit_ASK_NEPOTPISANI_RACUNI_3 = "Da li želite potpisati te račune?"

        ' STARTUP 
        msgbox_startup_YearLessThanCurrent = "Sistemska godina ja manja od trenutne poslovne godine. Rad programa nije dozvoljen."
        msgbox_startup_UpdateDBsetings_NewYear = "Program je detektirao novu poslovnu godinu i napraviti će ažuriranje podataka."
        ' Startup messages for an expired licence and for open bills that were never closed.
        msgbox_startup_LicExpired = "Licenca program je istekla ili nije valjana. Rad programa je zaustavljen!"
        msgbox_startup_OtvoreniRacuni = "Program je detektirao da u Blue POS sustavu postoje otvoreni računi koji nisu zaključeni!"

        ' Result of opening a new business year.
        msgbox_startup_OtvaranjeGodine_OK = "Otvaranje poslovne godine je uspješno završeno."
        msgbox_startup_OtvaranjeGodine_ERROR = "Greška u otvaranju poslovne godine!"

        ' Shown when the COM port for the customer display cannot be opened.
        msgbox_startup_OpneDisplayPortError = "Greška pri otvaranju COM porta za display kupca"

        ' Three outcomes of carrying stock into the new year: no raw materials at all, no raw
        ' material above zero, or only some at zero or below. Items at zero or below are skipped.
        msgbox_startup_PrenosSkladista_NemaSirovine = "Prenos skladišta u novu poslovnu godinu je zaustavljen jer sustav nije detektirao ni jednu sirovinu u listi."
        msgbox_startup_PrenosSkladista_SveSirovineManjeOdNule = "Prenos skladišta u novu poslovnu godinu neće biti obavljen jer ni jedna sirovina nema količinu na skladištu veću od nulte vrijednosti."
        msgbox_startup_PrenosSkladista_PostojiSirovineManjeOdNule = "Detektirane su sirovine čija je količina na skladištu nula ili manja od nulte vrijednosti. Za te sirovine se neće obaviti prenos skladišta u novu poslovnu godinu."

        ' Startup stops when the computer cannot be identified, or when an instance of the program
        ' is already running.
        msgbox_startup_GET_HWID_Error = "BluePOS nije u mogućnosti identificirati računalo. Učitavanje programa je zaustavljeno!"
        msgbox_startup_InstanceExists = "BluePOS instanca programa je već pokrenuta!"

        ' Startup warnings for a missing tax-server connection and for a certificate that cannot
        ' be read.
        msgbox_startup_FiskConnectionError = "Blue POS je detektirao da ne postoji veza na server porezne uprave!"

        msgbox_startup_CertifikatError = "Blue POS je detektirao grešku u čitanju certifikata!"

        ' Remote mode stops when there are no remote users, or when the connection works but no
        ' program database exists on the remote machine.
        msgbox_startup_REMOTE_USER_EMPTY = "Blue POS nije detektirao ni jednog udaljenog korisnika! Nastavak rada nije dozvoljen!"
        msgbox_startup_DB_CONNECTION_OK_NO_DATABASES = "Veza sa udaljenom bazom podataka je u redu ali nije detektirna ni jedna Blue POS baza podataka na udaljenom računalu! Nastavak rada nije dozvoljen!"

        ' A remote database version lower or higher than the program's version both stop startup,
        ' each with its own message.
        msgbox_startup_REMOTE_DB_LOWER_THEN_PROGRAM = "Verzija udaljene baze podataka je manja od verzije Blue POS programa! Nastavak rada nije dozvoljen!"
        msgbox_startup_REMOTE_DB_BIGGER_THEN_PROGRAM = "Verzija udaljene baze podataka je veća od verzije Blue POS programa! Nastavak rada nije dozvoljen!"

        ' Result texts for running an SQL update script. An error count, for example 3, goes
        ' beside the last label.
        msgbox_startup_SSQL_DB_Update_OK = "Postupak izvršavanje SQL skripte uspješno završen."
        msgbox_startup_SSQL_DB_Update_Error = "Postupak izvršavanje SQL skripte završen sa greškom."
        msgbox_startup_SSQL_DB_Update_Error_Nr = "Broj grešaka:"

        ' Shown by the main window when the automatic database backup fails.
        frmMAIN_MsgBox_AutoBAK_Error = "Greška u automatskoj izradi sigurnosne kopije baze podataka!"

        ' STARTUP  TEXT
        str_frmStartup_Lbl_LIC_EXPIRE = "UPOZORENJE!!! VRIJEME DO ISTEKA AKTIVNOSTI PROGRAMA JE"
        str_frmStartup_TimeSpan_DAY = "D"
        str_frmStartup_TimeSpan_SAT = "H"
        str_frmStartup_TimeSpan_MIN = "MIN"

        ' BACKUP TEXT
        str_cls_back_Rd_SavingData = "Pohrana podataka..."
        str_cls_back_Rd_names_TABLE = "Čitanje imena tablica..."
        str_cls_back_Rd_names_SP = "Čitanje imena SQL procedura..."
        str_cls_back_Rd_SQL_names_TABLE = "Dohvaćanje SQL tablica..."
        str_cls_back_Rd_SQL_names_SP = "Dohvaćanje SQL procedura..."
        str_cls_back_Rd_Data = "Dohvaćanje podataka..."
        ' One error text for each failing backup phase: table list, procedure list, script
        ' generation and data export.
        str_cls_back_Err_GetNames_TABLE = "Greška u dohvaćanju liste tablica."
        str_cls_back_Err_GetNames_SP = "Greška u dohvaćanju liste SQL procedura."
        str_cls_back_Err_GetSQL_SCRIPT = "Greška u generiranju SQL skripti."
        str_cls_back_Err_ExportData = "Greška u dohvaćanju SQL podataka."

        'OPEN YEAR
        str_OpenYear_Skladiste_StartPrimka_Napomena = "Početno stanje skladišta za tekuću poslovnu godinu."


        ' MODULES TEXTS
        ''''''''''''''''''''''''''''
        ' frmSelTimeMain
        str_frmQueryTime_STANJE_SKLADISTA = "STANJE SKLADIŠTA"

        ' frmSelTimeDay
        'str_frmQueryDay_LblMain[read directly from form] 
        'str_frmQueryDay_LblDescription [read directly from form]
        str_frmQueryTime_SELECTED_DATE = "Odabrani nadnevak"
        str_frmQueryDay_F_options = "ENTER - Nastavak    ESC - Izlaz"

        ' frmSelTimePeriod
        'str_frmQueryPeriod_LblMain[read directly from form]
        'str_frmQueryPeriod_LblDescription [read directly from form]
        'str_frmQueryPeriod_CLblStat1 [read directly from form]
        str_frmQueryPeriod_CLblStat2 = "Od:"
        ' "Od:" and "Do:" label the start and end of the period. Their Stat1 label is also read
        ' from the form.
        str_frmQueryPeriod_CLblStat3 = "Do:"
        str_frmQueryPeriod_F_options = "F9 - Nastavak    ENTER - Prihvati    ESC - Izlaz"
        ' Shown when the start date is after the end date, for example 10.05. to 02.05.
        str_frmQueryPeriod_Msg_DatesInterval = "Početni nadnevak je veći od završnog."

        ' frmSelTime_F_options
        str_frmQueryTime_F_options_Caption = "Odabir vremena"
        str_frmQueryTime_F_options_LblMain = "ODABIR VREMENA"

        ' The first hint pairs ENTER to continue with F9 to accept. ESC is held separately in the
        ' second variable.
        str_frmQueryTime_F_options_1 = "ENTER - Nastavak    F9 - Privati unos"
        str_frmQueryTime_F_options_2 = "ESC - Odustani"

        ' frmSelTimePeriodTime
        str_frmQueryPeriodTime_LblMain = "VREMENSKI INTERVAL"
        ' The period-with-time form has four labels, a date and a time for each end of the
        ' interval.
        str_frmQueryPeriodTime_LblStat_1 = "Početni nadnevak:"
        str_frmQueryPeriodTime_LblStat_2 = "Početno vrijeme:"
        str_frmQueryPeriodTime_LblStat_3 = "Završni nadnevak:"
        str_frmQueryPeriodTime_LblStat_4 = "Završno vrijeme:"

        ' Key hints without and with the calendar. The calendar variant adds F4 to pick a date.
        str_frmQueryPeriodTime_Foptions_Main = "F9 - Prihvati unos    ESC - Odustani"
        str_frmQueryPeriodTime_Foptiopns_Calendar = "F4 - Odaberi datum    F9 - Prihvati unos    ESC - Odustani"

        ' Prompts for the virtual keyboard when entering hours and minutes for each end of the
        ' interval.
        str_frmQueryPeriodTime_Keyboard_POCETNI_SAT = "Početni sat"
        str_frmQueryPeriodTime_Keyboard_POCETNE_MINUTE = "Početne minute"
        str_frmQueryPeriodTime_Keyboard_ZAVRSNI_SAT = "Završni sat"
        str_frmQueryPeriodTime_Keyboard_ZAVRSNE_MINUTE = "Završne minute"

        ' Holds the same text as the date-only period form but is kept separate for the time form.
        str_frmQueryPeriodTime_Msg_DatesInterval = "Početni nadnevak je veći od završnog."

        ' Description for choosing the period of the detailed bill list.
        str_frmQueryPeriodTime_DESC_LISTA_RACUNA_DETALJNA = "Odaberite period za detaljnu listu računa."

        ' Titles of the financial turnover reports for a period: basic, and by waiter, payment,
        ' group, category, drinks category, cash register and shift.
        str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_OSNOVNO = "Promet - osnovno"
        str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_KONOBARIMA = "Promet - po konobarima"
        str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_KONOBARIMA_PLACANJA = "Promet - po konobarima i plaćanju"
        str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_GRUPAMA_ARTIKALA = "Promet - po grupama artikala"
        str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_KATEGORIJAMA_ARTIKALA = "Promet - po kateg. artikala"
        str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_KATEGORIJAMA_PICA = "Promet - po kateg. pića"
        str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_VRSTAMA_PLACANJA = "Promet - po vrstama plaćanja"
        str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_KASAMA = "Promet - po kasama"
        str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_SMJENAMA = "Promet - po smjenama"
        str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_SMJENI_KONOBARIMA_PLACANJA = "Promet - smjena, konobari i plaćanja"

        ' Titles of the material sales reports, including a filtered report and group breakdowns
        ' with and without the waiter.
        str_frmQueryPeriodTime_DESC_MATERIJALNO_PERIOD_PRODANI_ARTIKLI = "Prodaja artikala"
        str_frmQueryPeriodTime_DESC_MATERIJALNO_IZVJESTAJ_POSEBNO_IZVJESCE = "Filtrirani materijalni izvještaj prodaje artikala"
        str_frmQueryPeriodTime_DESC_MATERIJALNO_PERIOD_PRODANI_ARTIKLI_PO_GRUPAMA = "Prodaja artikala po grupama"
        str_frmQueryPeriodTime_DESC_MATERIJALNO_PERIOD_PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR = "Prodaja artikala po konobaru po grupama"

        'frmSelect_Brojeviracuna
        str_frmSelect_Brojeviracuna_LblMain = "DEFINICIJA INTERVALA RAČUNA"
        str_frmSelect_Brojeviracuna_LblStat_1 = "Početni broj računa:"
        str_frmSelect_Brojeviracuna_LblStat_2 = "Završni broj računa:"
        str_frmSelect_Brojeviracuna_Foptions = "F9 - Prihvati unos    ESC - Odustani"
        str_frmSelect_Brojeviracuna_Msg_ERROR_NOT_NUMERIC = "Upisane vrijednosti nisu brojevi!"
        str_frmSelect_Brojeviracuna_Msg_ERROR_ZAVRSNI_VECI_OD_POCETNOG = "Početni broj računa je veći od završnog!"
        ' Keyboard prompts for the start and end bill numbers.
        str_frmSelect_Brojeviracuna_Keyboard_POCETNI_BROJ_RACUNA = "Početni broj računa"
        str_frmSelect_Brojeviracuna_Keyboard_ZAVRSNI_BROJ_RACUNA = "Završni broj računa"

        ' frmSearchDoc 
        frm_SearchDoc_LblMain = "PRETRAGA DOKUMENTA PO BROJU"
        frm_SearchDoc_LblDescription = "Blue POS pruža mogućnost pronalaženja željenog dokumenta u listi. Unesite broj dokumenta koji želite pronaći."
        frm_SearchDoc_LblStat1 = "Broj dokumenta:"
        frm_SearchDoc_Foptions = "ENTER - Potvrdi    ESC - Odustani"

        ' frmKeyboard
        frm_keyboard_caption = "Virtualna tipkovnica"
        frm_keyboard_num_Caption = "Virtualna tipkovnica"
        frm_keyboard_CurVal = "Trenutna vrijednost:"
        ' Numeric keyboard message for input that is not a number, asking the user to try again.
        frm_keyboard_num_msgbox_Error_NotNumber = "Unesena vrijednost nije broj. Pokušajte ponovno!"

        ' Keyboard prompts by purpose: article code, quantity, bill note, bill discount, item
        ' discount, price and order message.
        frm_keyboard_Msg_UNOS_SIFRE_ARTIKLA = "Unesite šifru artikla."
        frm_keyboard_Msg_UNOS_KOLICINE_ARTIKLA = "Unesite količinu artikla."
        frm_keyboard_Msg_UNOS_NAPOMENA_RACUNA = "Unesite napomenu za račun."
        frm_keyboard_Msg_UNOS_POPUSTA_RACUNA = "Definirajte popust za račun."
        frm_keyboard_Msg_UNOS_POPUSTA_STAVKA = "Popust"
        frm_keyboard_Msg_UNOS_CIJENA_ARTIKLA = "Cijena artikla"
        frm_keyboard_Msg_UNOS_PORUKA_NARUDZBA = "Poruka za narudžbu"

        ' frmSlijedItem
        frm_SlijedItem_PONISTI = "Poništi slijed"

        'ActivityLogDescription
        ''''''''''''''''''''''''''''''''
        str_ActLog_PREBACIVANJE_STAVKI_NA_STOL = "Prebacivanje stavki na drugi stol"
        str_ActLog_PREGLED_LISTE_OTVORENIH_STOLOVA = "Pregled liste otvorenih računa"
        str_ActLog_STORNIRANJE_RACUNA = "Storniranje računa"
        str_ActLog_ISPIS_RACUNA_POS = "Naknadni ispis POS računa"
        str_ActLog_ISPIS_RACUNA_A4 = "Naknadni ispis A4 računa"
        str_ActLog_NAKNADNI_ISPIS_NARUDZBE = "Naknadni ispis narudžbe"

        ' Log descriptions for inserting, changing and deleting an article.
        str_ActLog_UPIS_ARTIKLA = "Upis artikla"
        str_ActLog_IZMJENA_ARTIKLA = "Izmjena artikla"
        str_ActLog_BRISANJE_ARTIKLA = "Brisanje artikla"


        ' blinks
        str_frmser_BLINK_Narudzba = "Narudžba:"
        str_frmser_BLINK_FinIzvj = "Financijsko izvjesce"
        str_frmser_BLINK_ZakljucakRacuna = "Zaključak računa:"
        str_frmser_BLINK_DetaljiRacuna = "Detalji računa:"
        str_frmser_BLINK_DetaljiArchiveRacuna = "Detalji arhiviranog računa:"
        str_frmser_BLINK_ListaOtvRacuna = "Lista otv. računa:"
        str_frmser_BLINK_InfoStolovaNarudzba = "Lista stolova za narudžbu:"
        str_frmser_BLINK_ListaRacuna = "Lista računa:"

        ' Blink labels for cancelling an order, testing the connection and data synchronization.
        str_frmser_BLINK_PonistavanjeNarudzbe = "Ponistavanje narudzbe:"
        str_frmser_BLINK_TestConnection = "Testiranje veze"
        str_frmser_BLINK_SyncData = "Sinhronizacija podataka"

        ' Blink labels for reservations, available tables and bill creation.
        str_frmser_BLINK_KreiranjeRezervacije = "Kreiranje rezervacije"
        str_frmser_BLINK_IzmjenaRezervacije = "Izmjena rezervacije"
        str_frmser_BLINK_PonistavanjeRezervacije = "Poništavanje rezervacije"
        str_frmser_BLINK_DetaljiRezervacije = "Detalji rezervacije"
        str_frmser_BLINK_RezervacijeZaKorisnika = "Kreirane rezervacije"
        str_frmser_BLINK_RezervacijeDnevne = "Kreirane rezervacije za dan"
        str_frmser_BLINK_DostupniStolovi = "Dostupni stolovi"
        str_frmser_BLINK_CreateBill = "Kreiranje računa"

        ' Blink label for a message.
        str_frmser_BLINK_Message = "Poruka"

        ' Blink labels for open bills, orders and stock status.
        str_frmser_BLINK_OtvoreniRacuniList = "Lista otvorenih računa"
        str_frmser_BLINK_OtvoreniRacun_Detalji = "Detalji otvorenog računa"
        str_frmser_BLINK_Narudzba_Lista = "Lista narudžbi"
        str_frmser_BLINK_Narudzba_Detalji = "Detalji narudžbe"
        str_frmser_BLINK_Stanje_Skladista = "Stanje skladišta"

        ' narpr TEXTS
        str_narpr_PRINTER = "Printer"
        str_narpr_KASNJENJE = "Kašnjenje"
        str_narpr_KODNA_STRANICA = "Kodna stranica"
        str_narpr_BR_PRAZNIH_LINIJA = "Broj prazih linija"
        str_narpr_KOREKCIJA_SLOVA = "Korekcija slova"

        ' Each of the three fonts has a name label and a size label, and all three size labels use
        ' the same word.
        str_narpr_FONT_NORMAL_NAME = "Font Normal"
        str_narpr_FONT_NORMAL_SIZE = "Veličina"

        str_narpr_FONT_BOLD_1_NAME = "Font Bold 1"
        str_narpr_FONT_BOLD_1_SIZE = "Veličina"

        str_narpr_FONT_BOLD_2_NAME = "Font Bold 2"
        str_narpr_FONT_BOLD_2_SIZE = "Veličina"

        ' Paper size labels: driver dimensions or predefined, plus left margin and paper width.
        str_narpr_DIMENZIJE_PAPIRA = "Dimenzije papira"

        str_narpr_DRIVER_DIMENZIJE = "Driver dimenzije"
        str_narpr_PREDEFINIRANO = "Predefinirano"

        str_narpr_LIJEVA_MARGINA = "Lijeva margina"
        str_narpr_SIRINA_PAPIRA = "Širina papira"


        ' frm_PrintSel
        frm_PrintSel_Caption = "Odabir ispisa"
        frm_PrintSel_LblMain = "ODABIR ISPISA"
        frm_PrintSel_LblDescription = "Blue POS pruža mogućnost ispisa odabranog izvještaja na različite medije."


        ' Button texts for the five targets: POS printer, A4 printer, PDF, Excel and email.
        frm_PrintSel_Btn_Print_POS = "Ispis na POS pisač"
        frm_PrintSel_Btn_Print_A4 = "Ispis na A4 pisač"
        frm_PrintSel_Btn_Print_PDF = "PDF dokument"
        frm_PrintSel_Btn_Print_ESCEL = "Excel dokument"
        frm_PrintSel_Btn_Print_EMAIL = "Šalji na E-mail"

        'frmEmailSend
        frmEmailSend_Caption = "Slanje Email-a"
        frmEmailSend_LblStat_1 = "Ukupan broj primatelja:"
        frmEmailSend_LblStat_2 = "Broj uspješnih slanja:"
        frmEmailSend_LblStat_3 = "Broj grešaka:"
        frmEmailSend_LblStat_4 = "Primatelj:"
        frmEmailSend_LblMain_CREATING_REPORT = "KREIRANJE IZVJEŠTAJA U TIJEKU, PRIČEKAJTE TRENUTAK..."
        frmEmailSend_LblMain_SEND_EMAIL = "SLANJE EMAIL-A U TIJEKU, PRIČEKAJTE TRENUTAK..."

        'moduleEmailSender 
        str_EmailSend_FooterDorlavioText = "Ova poruka poslana je automatski koristeći Blue POS sustav za ugostiteljestvo.     Dorlavio d.o.o.     www.dorlavio.example"
        ' Confirmation texts for a created Excel or PDF file.
        str_Excel_MsgBox_FILE_CREATED = "Excel datoteka je uspješno kreirana."
        str_PDF_MsgBox_FILE_CREATED = "PDF datoteka je uspješno kreirana."
        ' Summary labels after sending. Totals go beside them, for example 5 sends, 4 successful
        ' and 1 error.
        str_EmailSend_UKUPAN_BROJ_SLANJA = "Ukupan broj slanja:"
        str_EmailSend_BROJ_USPJESNIH_SLANJA = "Broj uspješnih slanja:"
        str_EmailSend_BROJ_GRESAKA = "Broj grešaka:"
        ' Sending stops when no recipient or no sender is defined. The next two texts are the
        ' final success and error messages.
        str_EmailSend_MsgBox_EMPTY_RECIPIENTS_LIST = "Akcija je zaustavljena. Nije definiran ni jedan Email primatelj u Blue POS sistemu!"
        str_EmailSend_MsgBox_EMPTY_SENDERS_LIST = "Akcija je zaustavljena. Nije definiran ni jedan Email pošiljatelj u Blue POS sistemu!"
        str_EmailSend_MsgBox_SENDED_OK = "SLANJE EMAIL-A USPJEŠNO ZAVRŠENO!"
        str_EmailSend_MsgBox_SENDED_ERROR = "GREŠKA U SLANJU EMAIL-A!"

        'fiskPOSDataClass
        fisk_msg_Error_XML = "Greška GetXML!  Greška:"
        fisk_msg_Error = "Greška:"
        fisk_msg_Error_GettingError = "Greška u dohvaćanju opisa greške iz povratne poruke!"
        fisk_msg_Error_GettingVrijemeObrade = "Greška u dohvaćanju vremena obrade iz povratne poruke!"
        fisk_msg_Error_GettingJIR = "Greška u dohvaćanju JIR broja iz povratne poruke!"
        fisk_msg_Error_XML_Sign = "Greška kod potpisivanja XML dokumenta:"
        fisk_msg_Error_Get_ZKI = "Greška kod dohvaćanja zaštitnog koda!"
        fisk_msg_Error_SignText = "Greška kod potpisivanja teksta!"
        fisk_msg_Error_ZKI_Conversion = "Greška kod konverzije zaštitnog koda!"
        fisk_msg_Error_SOAP_Send = "Greška kod slanja SOAP poruke."
        fisk_msg_Error_SOAP_Envelope = "Greška kod dodavanja SOAP envelop-a:"
        fisk_msg_Error_ReceiveResponse = "Greška kod primanja odgovora od strane servera."

        ' Two action labels for the order log, issuing and cancelling.
        str_LogOrders_INSERT = "IZDAVANJE"
        str_LogOrders_CANCEL = "PONIŠTAVANJE"

        ' Table status labels, in use and open.
        str_TABLE_IS_USED = "KORISTI SE"
        str_TABLE_OPENED = "OTVOREN"

        ' Labels for VAT groups, PNP groups, delivery locations, touch-screen groups, touch groups
        ' with articles, and articles.
        str_PDV_GRUPE = "PDV GRUPE"
        str_PNP_GRUPE = "PNP GRUPE"
        str_LOK_ISPORUKE = "LOK. ISPORUKE"
        str_TCH_SCR_GRUPE = "TCH.SCR. GRUPE"
        str_TOUCH_GRUPE_ARTIKLI = "TOUCH GRUPE / ARTIKLI"
        str_ARTIKLI = "ARTIKLI"

    End Sub

End Module
