' Assigns the Italian interface text to shared variables of mod_LANGUAGE: captions, labels, key
' hints and messages for dialogs, plus service, startup, backup, report, printing, e-mail,
' fiscalization and constant labels. SetLanguage_ITALIAN_FORMS_REST handles the dialog and list
' forms, and SetLanguage_ITALIAN_REST handles everything else. Neither sub reads state, branches
' or calls the other, so the full Italian set needs both calls. They assign different variables,
' so their order doesn't matter. Each assignment replaces whatever an earlier language setup
' stored in the same variable, so whichever language sub runs last decides the stored text.
Imports Infragistics.Win.UltraWinGrid
Imports F23.StringSimilarity
Partial Public Module mod_LANGUAGE

    ''' <summary>
    ''' Only plain assignments of literals, so repeated calls leave the same values. The numbered
    ''' section comments tie each group to the form its variable names point to. Keep a new variable
    ''' inside the matching section so the groups stay easy to scan.
    ''' </summary>
    Public Sub SetLanguage_ITALIAN_FORMS_REST()
        '****************************************************************************
        ' FORMS STRINGS
        '****************************************************************************
        '56. frmSearchBill
        str_frmSearchBill_Msg_NO_BILL_PRESENT = "Conto inserito non esiste in lista momentanea!"
        ' Separate from NO_BILL_PRESENT above, so an empty entry and a number missing from the
        ' list can carry different text.
        str_frmSearchBill_Msg_EMPTY_BILL_NUMBER = "Num.  conto inserito è testo vuoto!"

        '10. frmErrorDesc
        frmErrorDesc_Caption = "Errore in corso di programma"
        ' The upper-case label and the mixed-case caption are separate variables, so the title bar
        ' and the heading can be worded or cased differently.
        frmErrorDesc_LblMain = "ERRORE IN CORSO DI PROGRAMMA"
        ' Describes a detail view that is held elsewhere. This variable carries only the lead-in
        ' sentence, not the error itself.
        frmErrorDesc_LblDescription = "Errore in corso di programma. Descrizione dettagliata dell'errore è mostrata in finestra giù."
        ' Key hints here follow the pattern key, space, hyphen, space, action. Every Fopt, Foption
        ' and Foptions value in both subs keeps that pattern, so translations should keep it too.
        frmErrorDesc_Fopt = "ESC - Chiuda"

        '12. frmMessageBox
        str_frmMessageBox_Caption = "Info messaggio"

        '21. FrmPleasewait
        str_frmPleaseWait_Caption = "Azione in corso. Aspetti un momento..."

        '38. frmMessageBoxTimer
        str_frmMessageBoxTimer_Caption = "Info messaggio"

        '43. frmPrint_POS
        str_frmPrint_POS_Caption = "Stampa con stampante"

        '44. frmPrint_NAR
        str_frmPrint_NAR_Caption = "Stampa con stampante"

        '46. DB_PleaseWait_WithProgress
        str_DBPleaseWait_WithProgress_Caption = "Azione in corso, aspetti un momento..."

        '48. frmFiskConError
        frmFiskConError_Caption = "Errore in conn. all'ufficio delle imposte"
        ' The underscore continues the statement and the ampersands join three literals into one
        ' string. The first piece ends with a space and the third starts with one, so the join
        ' reads "...imposte. Conto..." and "...internet è...". Dropping either space would run the
        ' words together.
        frmFiskConError_Description = _
            "Blue POS ha scoperto errore durante connezione a server di ufficio delle imposte. " & _
            "Conto consegnato non avrà Num.JIR e deve essere firmato. Se la connezione su internet" & _
            " è permanentemente non disponibile, spenga l'opzione di fiscalizzazione temporaneamente."
        ' ENTER is the only key offered, unlike most other hints that also list ESC.
        frmFiskConError_Fopt = "ENTER - Continuare"


        '54. frmFiskPleaseWait
        str_FiskPleaseWait_Caption = "Fiskalizacija"
        ' Stays constant while the MainMsg values below change, one per stage: connection echo,
        ' premises registration, signing, and later signing of earlier bills.
        str_FiskPleaseWait_DESCRIPTION = "COLLEGAMENTO A SISTEMA D'IMPOSTE RH"
        ' The three counter labels end with a colon, like the other count labels in both subs, so
        ' each reads as a lead-in to a figure.
        str_FiskPleaseWait_BR_POTPISANIH_STAVKI = "Num. conti firmati:"
        str_FiskPleaseWait_BR_OBRADENIH_STAVKI = "Num. conti editati:"
        str_FiskPleaseWait_BR_ERROR_STAVKI = "Num. errori in edizione:"
        str_FiskPleaseWait_Foptions = "ESC - Desista"
        str_FiskPleaseWait_MainMsg_ECHO = "CONTROLLO DI COLLEGAMENTO CON SISTEMA D'IMPOSTE IN CORSO, ASPETTI UN MOMENTO..."
        str_FiskPleaseWait_MainMsg_POSLOVNI_PROSTOR = "REGISTRAZIONE DEI DATI SU PUBBLICO ESERCIZIO IN CORSO, ASPETTI UN MOMENTO..."
        str_FiskPleaseWait_MainMsg_POTPIS_RACUNA = "FIRMA DEL CONTO IN SISTEMA D'IMPOSTE (JIR) IN CORSO, ASPETTI UN MOMENTO..."
        str_FiskPleaseWait_MainMsg_NAKNADNI_POTPIS_RACUNA = "FIRMA DEL CONTO SUCCESSIVA IN SISTEMA D'IMPOSTE (JIR) IN CORSO, ASPETTI UN MOMENTO..."
        ' Worded as a yes/no question about stopping the later-signing run. It pairs with the ESC
        ' hint just above.
        str_FiskPleaseWait_MsgBox_Ask_STOP = "Fermare processo di firma del conto successiva?"


        '55. frm_SelListMedium
        str_frm_SelListMedium_Foptions_1 = "ENTER - Scelga"
        ' Hints for this form are split across _1 and _2 so they can sit on two lines. Several
        ' key/action pairs on one line are separated by four spaces.
        str_frm_SelListMedium_Foptions_2 = "F11 - Cancella ricerca    ESC - Desista"
        ' Same text as str_frm_SelListMediumEdit_KeyboardMsg, but a separate variable, so either
        ' form's prompt can change without touching the other.
        str_frm_SelListMedium_KeyboardMsg = "Inserisca testo per ricerca di lista."

        '56. frm_SelListMediumEdit
        str_frm_SelListMediumEdit_Foption_1 = "F11 - Cancella ricerca"
        ' Only one Foption exists for the edit variant, while the plain list form above has two
        ' hint lines.
        str_frm_SelListMediumEdit_KeyboardMsg = "Inserisca testo per ricerca di lista."

        '58. frm_TouchScrGrupeMulti
        str_TouchScrGrupeMulti_Caption = "Lista gruppo Touch Screen"

        '60. frmEmailRecipients
        str_EmailRecipients_Caption = "Lista Email destinatari"

        '61. frmSelStolovaMulti
        str_SelStolovi_Caption = "Lista tavole"
        '62. frmSelArtikliMulti
        str_SelArtikli_Caption = "Lista articoli"
        '63. frmSelOtvoreniRacuniMulti
        str_SelOtvoreniRacuni_Caption = "Lista conti attivi"
        '64. frmSelSirovineMulti
        str_SelSirovine_Caption = "Lista mat.prime"

        '64. frm_ListMulti
        str_ListMulti_Foptions_1 = "ENTER - Segni/Cancell.    F2 - Segni tutto    F3 - Cancelli tutto"
        ' The second hint line holds confirm and cancel, and the first holds the marking keys (F2
        ' all, F3 none). Together they cover the multi-select list.
        str_ListMulti_Foptions_2 = "F9 - Conferma scelta    ESC - Desista"
        ' The total and the selected count are separate labels, both ending in a colon.
        str_ListMulti_GridCaption_1 = "Num. partite in lista:"
        str_ListMulti_GridCaption_2 = "Num. partite scelte:"

        '67. frm_SelListSortBy
        str_frm_SelListSortBy_Caption = "Scelga ordine"

        '69. frm_DA_NE
        str_frm_DA_NE_Caption = "Scelga una delle opzioni"

        '71. frm_Pub_InsertNumber
        frm_Pub_InsertNumber_Caption = "Definizione odabrane opcije"
        ' Same hint text as frm_Pub_InsertText_Foption, kept in its own variable.
        frm_Pub_InsertNumber_Foption = "ENTER - Accetti    ESC - Desista"
        ' The message for a non-numeric entry in the number-input form. The text form below has no
        ' matching message.
        frm_Pub_InsertNumber_msgbox_Error_NotNumber = "Unesena vrijednost nije Num.!"

        '72. frm_Pub_InsertText
        frm_Pub_InsertText_Caption = "Definizione opzione scelta"
        ' Mirrors the number form's hint but has no validation message.
        frm_Pub_InsertText_Foption = "ENTER - Accetti    ESC - Desista"

        '75. frmSDBwait
        frmSDBwait_LblMain = "AZIONE IN CORSO, ASPETTI UN MOMENTO..."

        '76. frmTestDisplay
        str_TestDisplay_LINE_1_FULL = "Linea 1 intera"
        str_TestDisplay_LINE_1_LEFT = "Prima S"
        str_TestDisplay_LINE_1_RIGHT = "Prima D"
        str_TestDisplay_LINE_2_FULL = "Linea 2 intera"
        str_TestDisplay_LINE_2_LEFT = "Seconda S"
        str_TestDisplay_LINE_2_RIGHT = "Seconda D"
        ' SubText values name the view modes and blink start/stop. The UP2/DOWN2 suffixes combine
        ' in all four ways.
        str_TestDisplay_SubText_UPDOWN = "Vista testo intero"
        str_TestDisplay_SubText_UPDOWN2 = "Vista sopra / sotto 2"
        str_TestDisplay_SubText_UP2DOWN = "Vista sopra 2 / sotto"
        ' The last of the four view-mode combinations, followed by the two blink controls.
        str_TestDisplay_SubText_UP2DOWN2 = "Vista sopra 2 / sotto 2"
        str_TestDisplay_SubText_BLINK_START = "Lampeggiare di testo"
        ' Blink start and stop are separate labels, so the test can offer both actions.
        str_TestDisplay_SubText_BLINK_STOP = "Fermi lampeggiare di testo"

        '77. frmRacuniNr
        frmRacuniNr_GridCaption = "Num. conti in lista"

        '78. frmItemNr
        frmItemNr_GridCaption = "Num. partite in lista"

        '79. frmArtikliNr
        frmArtikliNr_GridCaption = "Num. articoli in lista"

        '80. frmSirovineNr
        frmSirovineNr_GridCaption = "Num. mat.prime in lista"

        '81. frm_SelListSmall
        str_frm_SelListSmall_Caption = "Odaberite iz liste"

        '82. frmOsobaSelect
        str_frmOsobaSelect_LblMain_PRETRAGA_OSOBE = "PRETRAGA OSOBE"
        ' One heading for searching, one for showing the found person's details.
        str_frmOsobaSelect_LblMain_DETALJI_OSOBE = "DETALJI OSOBE"
        ' Three outcome texts: empty code entered, no match, and match found. Each is a complete
        ' sentence.
        str_frmOsobaSelect_Desc_EMPTY_CARD_CODE = "Nije dozvoljena pretraga praznog bar kod broja. Pokušajte ponovno!"
        str_frmOsobaSelect_Desc_NO_OSOBA_FOUND = "Osoba sa skeniranim bar kod brojem ne postoji u Blue POS sustavu!"
        str_frmOsobaSelect_Desc_OSOBA_FOUND = "Osoba sa skeniranim bar kod brojem postoji u Blue POS sustavu. Registrirani podaci osobe su u gornjem tekstu prozora."
        ' The Edit hints offer list selection and cancel. The ReadOnly hints below offer continue
        ' and cancel. Both sets end with the same cancel text in separate variables.
        str_frmOsobaSelect_Foptions_Edit_1 = "F4 - Odabir osobe iz liste"
        str_frmOsobaSelect_Foptions_Edit_2 = "ESC - Odustani"
        str_frmOsobaSelect_Foptions_ReadOnly_1 = "F9 - Nastavak akcije"
        str_frmOsobaSelect_Foptions_ReadOnly_2 = "ESC - Odustani"

    End Sub

    ''' <summary>
    ''' Covers service status, startup checks, backup, queries, reports, keyboard prompts, action
    ''' log, service requests, printer setup, e-mail, fiscalization errors and constant labels. It
    ''' needs no call order relative to SetLanguage_ITALIAN_FORMS_REST.
    ''' </summary>
    Public Sub SetLanguage_ITALIAN_REST()

        '****************************************************************************
        ' SERVICE
        '****************************************************************************
        strMAIN_TOP_ARTIKLI = "TOP VENDITA"
        ' The two alternatives of one status, one for unfiscalized bills present and one for none.
        strMAIN_BrojNefiskRacuna_POSTOJI = "Esistono conti nonfiscalizzati"
        strMAIN_BrojNefiskRacuna_NE_POSTOJI = "Tutti conti sono fiscalizzati"
        str_frmMain_Caption = "Blue POS"
        frmMAIN_Fisk = "Fiscalizzazione"
        frmMAIN_Demo = "DEMO"
        ' A matching OK/error pair for the certificate state. Each carries its own "Certificato:"
        ' prefix instead of sharing one.
        frmMAIN_CERT_OK = "Certificato: OK"
        frmMAIN_CERT_ERROR = "Certificato: Errore"
        ' These three short labels end with a colon.
        frmMAIN_POSL_PROSTOR = "Pubblico Eserc.:"
        frmMAIN_NAP_UREDAJ = "Impianti di pag.:"
        frmMAIN_SLIJ = "Ord.:"
        ' All five CloseBill messages open with the same refusal sentence and then name one
        ' missing setting: premises, payment device, certificate, waiter OIB or waiter mark.
        modPUB_CloseBill_ERR_EMPTY_POSLOVNI_PROSTOR = "Non è permesso bloccare il conto. Pubblico esercizio non è notificato in sistema Blue POS."
        modPUB_CloseBill_ERR_EMPTY_NAPLATNI_UREDAJ = "Non è permesso bloccare il conto. Segno d'impianto di pagamento non è definita in sistema Blue POS."
        modPUB_CloseBill_ERR_EMPTY_CERTIFIKAT = "Non è permesso bloccare il conto. Certificato in sistema Blue POS non è valido."
        modPUB_CloseBill_ERR_EMPTY_OIB_KONOBARA = "Non è permesso bloccare il conto. OIB di cameriere non è definito."
        modPUB_CloseBill_ERR_EMPTY_OZNAKA_KONOBARA = "Non è permesso bloccare il conto. Segno cameriere non è definito."
        ' The prompt asking which copy format to print the bill in.
        modPUB_ASK_PRINTER_DESTINATION = "Scelga formato di copia conto."

        '15.frmdb_BAK_backup
        str_frmdb_BAK_backup_Caption = "Copia di sicurezza"
        ' Progress heading for the database backup form. Its caption above is in mixed case.
        str_frmdb_BAK_backup_LblMain = "CREAZIONE DI COPIA DI SICUREZZA DI DATABASE IN CORSO..."

        '16.FrmServBaclup
        str_FrmServBaclup_Lbl_Main = "KREIRANJE SIGURNOSNE KOPIJE BLUE POS BAZE PODATAKA, PRIČEKAJTE..."
        ' The four LblStat labels name the backup stages in order: SQL test, directory test, BAK
        ' creation, GZIP packing.
        str_FrmServBaclup_LblStat_test_sql = "Testiranje veze sa SQL serverom:"
        str_FrmServBaclup_LblStat_test_directory = "Testiranje dostupnosti datoteka:"
        str_FrmServBaclup_LblStat_create_bak = "Kreiranje BAK kopije baze podataka:"
        str_FrmServBaclup_LblStat_create_gzip = "Pakiranje u GZIP datoteku:"
        ' One error text per stage, in the same order as the LblStat labels, plus DELETE_FILES for
        ' removing temporary files after packing.
        str_FrmServBaclup_ErrText_TEST_SQL = "Greška u testiranju SQL servera!"
        str_FrmServBaclup_ErrText_TEST_DIRECTORIES = "Greška u testiranju direktorija!"
        str_FrmServBaclup_ErrText_CREATE_BAK = "Greška u kreiranju BAK kopije baze podataka!"
        str_FrmServBaclup_ErrText_CREATE_GZIP = "Greška u pakiranju podataka u GZIP datoteku!"
        str_FrmServBaclup_ErrText_DELETE_FILES = "Greška u brisanju privremenih datoteka!"

        '18.frm_db_backup
        str_frm_db_backup_CONNECTING = "Connezione con database..."

        '22. FrmMain
        str_frmMain_BPOS_Server_StandBy = "Blue POS server: Attivo"

        '35. frmPOSdisplay
        str_frmPOSdisplay_Dorlavio = "Blu POS display"
        ' Two default display lines, a greeting and a next-customer line, stored separately for
        ' the two rows.
        str_frmPOSdisplay_Default_1 = "Benvenuti"
        str_frmPOSdisplay_Default_2 = "Cliente successivo"

        '34. frmExitAppl
        str_Exit_ASK_NEPOTPISANI_RACUNI_1 = "Blue POS ha scoperto conti non firmati."
        ' The three parts build one prompt: statement, count label ending in a colon, then the
        ' yes/no question.
        str_Exit_ASK_NEPOTPISANI_RACUNI_2 = "Num. conti non firmati:"
        str_Exit_ASK_NEPOTPISANI_RACUNI_3 = "Vuole firmare questi conti?"

        '39. frmStartup
        msgbox_startup_YearLessThanCurrent = "Anni di sistema è più corto di anno fiscale momentaneo. Lavorazione di programma non è permesso."
        msgbox_startup_UpdateDBsetings_NewYear = "Programma ha scoperto nuovo anno fiscale e farà aggiornamento dei dati."
        msgbox_startup_LicExpired = "Licenza di programma è scaduta o non è valida. Programma fermato!"
        msgbox_startup_OtvoreniRacuni = "Programma ha scoperto che in sistema Blue POS esistono conti attivi non chiusi!"
        msgbox_startup_OtvaranjeGodine_OK = "Iniziare anno fiscale finito con successo."
        msgbox_startup_OtvaranjeGodine_ERROR = "Greška u otvaranju poslovne godine!"
        msgbox_startup_OpneDisplayPortError = "Errore durante apertura di COM port per display di cliente"
        ' Three stock-transfer texts for the new fiscal year: no raw materials at all, none with
        ' quantity above zero, and some at zero or below that are skipped.
        msgbox_startup_PrenosSkladista_NemaSirovine = "Trans. magazzino in nuovo anno fiscale è fermato perché sistema non ha scoperto essuna mat.prima in lista."
        msgbox_startup_PrenosSkladista_SveSirovineManjeOdNule = "Trans. magazzino in nuovo anno fiscale non sarà fatto perché nessuna mat.prima non ha valore di quantità in magazzino più grande di zero."
        msgbox_startup_PrenosSkladista_PostojiSirovineManjeOdNule = "Sono scoperte mat.prime di cui quantità in magazzino è di valore zero o meno di zero. Per queste mat.prime non sarà fatto il transf. di magazzino in nuovo anno fiscale."
        msgbox_startup_GET_HWID_Error = "BluePOS non può identificare il computer. Caricare programma fermato!"
        msgbox_startup_InstanceExists = "BluePOS istanza di programma è già iniziata!"
        msgbox_startup_FiskConnectionError = "Blue POS ha scoperto il collegamento con server d'ufficio d'imposte!"
        msgbox_startup_CertifikatError = "Blue POS ha coperto errore in lettura di certificato!"
        ' The four remote-database texts cover: no remote user, connection fine but no database,
        ' remote version lower, remote version higher.
        msgbox_startup_REMOTE_USER_EMPTY = "Blue POS nije detektirao ni jednog udaljenog korisnika! Nastavak rada nije dozvoljen!"
        msgbox_startup_DB_CONNECTION_OK_NO_DATABASES = "Veza sa udaljenom bazom podataka je u redu ali nije detektirna ni jedna Blue POS baza podataka na udaljenom računalu! Nastavak rada nije dozvoljen!"
        msgbox_startup_REMOTE_DB_LOWER_THEN_PROGRAM = "Verzija udaljene baze podataka je manja od verzije Blue POS programa! Nastavak rada nije dozvoljen!"
        msgbox_startup_REMOTE_DB_BIGGER_THEN_PROGRAM = "Verzija udaljene baze podataka je veća od verzije Blue POS programa! Nastavak rada nije dozvoljen!"
        ' The SQL script result comes as OK or error, and the error variant is followed by a count
        ' label ending in a colon.
        msgbox_startup_SSQL_DB_Update_OK = "Processo di esercizio di codice SQL finito con successo."
        msgbox_startup_SSQL_DB_Update_Error = "Processo di esercizio di codice SQL finito con errore."
        msgbox_startup_SSQL_DB_Update_Error_Nr = "Num. errori:"

        '37. frmMain
        frmMAIN_MsgBox_AutoBAK_Error = "Errore in creazione automatica della copia di sicurezza di database!"

        '47. frmStartupWarning
        str_frmStartup_Lbl_LIC_EXPIRE = "AVVISO!!! IL TEMPO RIMASTO PRIMA DI SCADENZA È"
        ' Short unit markers for the licence countdown, paired by name with DAY, SAT and MIN.
        str_frmStartup_TimeSpan_DAY = "G"
        str_frmStartup_TimeSpan_SAT = "O"
        str_frmStartup_TimeSpan_MIN = "MIN"

        '17. cls_background_sync
        str_cls_back_Rd_SavingData = "Archivio dati..."
        ' The first group holds progress texts for background sync: saving, reading names,
        ' fetching tables and procedures, fetching data.
        str_cls_back_Rd_names_TABLE = "Lettura nom i tabelle..."
        str_cls_back_Rd_names_SP = "Lettura nomi procedure SQL..."
        str_cls_back_Rd_SQL_names_TABLE = "Prendere tabelle SQL..."
        str_cls_back_Rd_SQL_names_SP = "Prendere procedure SQL..."
        str_cls_back_Rd_Data = "Prendere datia..."

        ' Error texts for the sync stages: table list, procedure list, script creation and data
        ' export.
        str_cls_back_Err_GetNames_TABLE = "Errore in presa di lista tabelle."
        str_cls_back_Err_GetNames_SP = "Errore in presa di lista procedure SQL."
        str_cls_back_Err_GetSQL_SCRIPT = "Errore in creaz. di codice SQL."
        str_cls_back_Err_ExportData = "Errore in presa di dati SQL."

        '9. modOSS
        str_OpenYear_Skladiste_StartPrimka_Napomena = "Stato iniziale di magazzino per anno fiscale momentaneo."

        '49. frmQueryTime
        str_frmQueryTime_STANJE_SKLADISTA = "STATO MAGAZZINO"
        ' The query-time labels: stock state heading and chosen date.
        str_frmQueryTime_SELECTED_DATE = "Datazione scelta"

        '52. frmQueryDay
        str_frmQueryDay_F_options = "ENTER - Continui    ESC - Uscita"

        '53. frmQueryPeriod
        str_frmQueryPeriod_CLblStat2 = "Da:"
        ' From and to labels for the period query. The interval message below covers a start date
        ' after the end date.
        str_frmQueryPeriod_CLblStat3 = "A:"
        str_frmQueryPeriod_F_options = "F9 - Continui    ENTER - Accetti    ESC - Uscita"
        str_frmQueryPeriod_Msg_DatesInterval = "Datazione iniziale è più grande di datazione finale."

        '57. frmQueryTime_F_options
        str_frmQueryTime_F_options_Caption = "Scegliere tempo"
        str_frmQueryTime_F_options_LblMain = "SCEGLIERE TEMPO"
        ' Two hint lines. F9 opens custom time entry and ESC is on the second line.
        str_frmQueryTime_F_options_1 = "ENTER - Continui    F9 - Insr. privato"
        str_frmQueryTime_F_options_2 = "ESC - Desista"

        '59. frmQueryPeriodTime
        str_frmQueryPeriodTime_LblMain = "VREMENSKI INTERVAL"
        ' Four field labels: start date, start time, end date, end time. The Keyboard_ values are
        ' prompts for the hour and minute parts of each.
        str_frmQueryPeriodTime_LblStat_1 = "Početni nadnevak:"
        str_frmQueryPeriodTime_LblStat_2 = "Početno vrijeme:"
        str_frmQueryPeriodTime_LblStat_3 = "Završni nadnevak:"
        str_frmQueryPeriodTime_LblStat_4 = "Završno vrijeme:"
        str_frmQueryPeriodTime_Foptions_Main = "F9 - Prihvati unos    ESC - Odustani"
        ' The calendar variant adds F4 for date picking in front of the main hint's F9 and ESC.
        str_frmQueryPeriodTime_Foptiopns_Calendar = "F4 - Odaberi datum    F9 - Prihvati unos    ESC - Odustani"
        str_frmQueryPeriodTime_Keyboard_POCETNI_SAT = "Početni sat"
        str_frmQueryPeriodTime_Keyboard_POCETNE_MINUTE = "Početne minute"
        str_frmQueryPeriodTime_Keyboard_ZAVRSNI_SAT = "Završni sat"
        str_frmQueryPeriodTime_Keyboard_ZAVRSNE_MINUTE = "Završne minute"
        ' Same meaning as the period form's interval message, kept separate for this form.
        str_frmQueryPeriodTime_Msg_DatesInterval = "Početni nadnevak je veći od završnog."

        ' Report descriptions for the period-and-time picker. The FINANCIJSKO entries are turnover
        ' breakdowns, and the MATERIJALNO entries are item-sales breakdowns.
        str_frmQueryPeriodTime_DESC_LISTA_RACUNA_DETALJNA = "Odaberite period za detaljnu listu računa."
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
        str_frmQueryPeriodTime_DESC_MATERIJALNO_PERIOD_PRODANI_ARTIKLI = "Prodaja artikala"
        str_frmQueryPeriodTime_DESC_MATERIJALNO_IZVJESTAJ_POSEBNO_IZVJESCE = "Filtrirani materijalni izvještaj prodaje artikala"
        str_frmQueryPeriodTime_DESC_MATERIJALNO_PERIOD_PRODANI_ARTIKLI_PO_GRUPAMA = "Prodaja artikala po grupama"
        str_frmQueryPeriodTime_DESC_MATERIJALNO_PERIOD_PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR = "Prodaja artikala po konobaru po grupama"

        '73. frmSelect_Brojeviracuna
        str_frmSelect_Brojeviracuna_LblMain = "DEFINICIJA INTERVALA RAČUNA"
        ' Start and end bill-number labels. The two Msg values cover non-numeric entry and a start
        ' number above the end number.
        str_frmSelect_Brojeviracuna_LblStat_1 = "Početni broj računa:"
        str_frmSelect_Brojeviracuna_LblStat_2 = "Završni broj računa:"
        str_frmSelect_Brojeviracuna_Foptions = "F9 - Prihvati unos    ESC - Odustani"
        str_frmSelect_Brojeviracuna_Msg_ERROR_NOT_NUMERIC = "Upisane vrijednosti nisu brojevi!"
        str_frmSelect_Brojeviracuna_Msg_ERROR_ZAVRSNI_VECI_OD_POCETNOG = "Početni broj računa je veći od završnog!"
        str_frmSelect_Brojeviracuna_Keyboard_POCETNI_BROJ_RACUNA = "Početni broj računa"
        str_frmSelect_Brojeviracuna_Keyboard_ZAVRSNI_BROJ_RACUNA = "Završni broj računa"

        '77. frmSearchDoc
        frm_SearchDoc_LblMain = "RICERCA CONTI PER NUM."
        ' The description prompts for a number, and LblStat1 labels that field with a colon.
        frm_SearchDoc_LblDescription = "Blue POS offre la possibilità di trovare conto desiserato in lista. Inserisca Num. conto che vuole trovare."
        frm_SearchDoc_LblStat1 = "Num. conto:"
        frm_SearchDoc_Foptions = "ENTER - Confermi    ESC - Desista"

        '78. frm_keyboard
        frm_keyboard_caption = "Tastiera virtuale"
        ' Both keyboard variants use the same caption text in separate variables.
        frm_keyboard_num_Caption = "Tastiera virtuale"
        frm_keyboard_CurVal = "Valore momentaneo:"
        ' Error text for a non-numeric entry on the numeric keyboard.
        frm_keyboard_num_msgbox_Error_NotNumber = "Valore inserito non è Num. Riprova!"
        ' Msg_ prompts, one per kind of entry: article code, quantity, bill note, bill discount,
        ' item discount, price and order message.
        frm_keyboard_Msg_UNOS_SIFRE_ARTIKLA = "Inserisca codice articolo."
        frm_keyboard_Msg_UNOS_KOLICINE_ARTIKLA = "Inserisca quantità articolo."
        frm_keyboard_Msg_UNOS_NAPOMENA_RACUNA = "Inserisca nota per conto."
        frm_keyboard_Msg_UNOS_POPUSTA_RACUNA = "Definisca sconto per conto."
        frm_keyboard_Msg_UNOS_POPUSTA_STAVKA = "Sconto"
        frm_keyboard_Msg_UNOS_CIJENA_ARTIKLA = "Prezzo articolo"
        frm_keyboard_Msg_UNOS_PORUKA_NARUDZBA = "Poruka za narudžbu"

        '84. frmSlijedItem
        frm_SlijedItem_PONISTI = "Cancell. ordine"


        '85. ActLog
        str_ActLog_PREBACIVANJE_STAVKI_NA_STOL = "Trasf.partite su altra tavole"
        ' Action log descriptions, one per logged operation: table transfer, open list view,
        ' cancel, POS and A4 reprint, order reprint, and item insert, change and delete.
        str_ActLog_PREGLED_LISTE_OTVORENIH_STOLOVA = "Vista lilsta conti attivi"
        str_ActLog_STORNIRANJE_RACUNA = "Stornare conto"
        str_ActLog_ISPIS_RACUNA_POS = "POS Copia conto successiva"
        str_ActLog_ISPIS_RACUNA_A4 = "A4 Copia conto successiva"
        str_ActLog_NAKNADNI_ISPIS_NARUDZBE = "Naknadni ispis narudžbe"
        str_ActLog_UPIS_ARTIKLA = "Upis artikla"
        str_ActLog_IZMJENA_ARTIKLA = "Izmjena artikla"
        str_ActLog_BRISANJE_ARTIKLA = "Brisanje artikla"

        '87. frmServiceCheck
        str_frmser_BLINK_Narudzba = "ordinaz.:"
        ' Labels for service request types. Some end in a colon and others don't, so keep each
        ' one's ending when editing.
        str_frmser_BLINK_FinIzvj = "Rapporto finanziario"
        str_frmser_BLINK_ZakljucakRacuna = "Chiudere conto:"
        str_frmser_BLINK_DetaljiRacuna = "Dettagli conto:"
        str_frmser_BLINK_DetaljiArchiveRacuna = "Dettaglli di conto arhiviato:"
        str_frmser_BLINK_ListaOtvRacuna = "Lista conti att.:"
        str_frmser_BLINK_InfoStolovaNarudzba = "Table list for order:"
        str_frmser_BLINK_ListaRacuna = "Lista conti:"
        str_frmser_BLINK_PonistavanjeNarudzbe = "Cancell. ordinazione:"
        str_frmser_BLINK_TestConnection = "Test colleg."
        str_frmser_BLINK_SyncData = "Sincronizzare dati"
        str_frmser_BLINK_KreiranjeRezervacije = "Creare prenotazione"
        str_frmser_BLINK_IzmjenaRezervacije = "Cambiam. prenotazione"
        str_frmser_BLINK_PonistavanjeRezervacije = "Cancell. prenotazione"
        str_frmser_BLINK_DetaljiRezervacije = "dettagli prenotazione"
        ' The same text as KreiranjeRezervacije, in a separate variable.
        str_frmser_BLINK_RezervacijeZaKorisnika = "Creare prenotazione"
        str_frmser_BLINK_RezervacijeDnevne = "Creare prenotazione per giorno"
        str_frmser_BLINK_DostupniStolovi = "Tavole disponibili"
        str_frmser_BLINK_CreateBill = "Creare conto"
        str_frmser_BLINK_Message = "Messag."
        str_frmser_BLINK_OtvoreniRacuniList = "Lista otvorenih računa"
        str_frmser_BLINK_OtvoreniRacun_Detalji = "Detalji otvorenog računa"
        str_frmser_BLINK_Narudzba_Lista = "Lista narudžbi"
        str_frmser_BLINK_Narudzba_Detalji = "Detalji narudžbe"
        str_frmser_BLINK_Stanje_Skladista = "Stanje skladišta"

        '88. frm_narPrinter_Pos
        str_narpr_PRINTER = "Stampante"
        ' Printer settings labels. The three _SIZE labels share the same word, each paired with
        ' its own font name label.
        str_narpr_KASNJENJE = "Tardazione"
        str_narpr_KODNA_STRANICA = "Pagina codice"
        str_narpr_BR_PRAZNIH_LINIJA = "Num. linee vuote"
        str_narpr_KOREKCIJA_SLOVA = "Correz.lettere"
        str_narpr_FONT_NORMAL_NAME = "Font Normal"
        str_narpr_FONT_NORMAL_SIZE = "Misura"
        str_narpr_FONT_BOLD_1_NAME = "Font Bold 1"
        str_narpr_FONT_BOLD_1_SIZE = "Misura"
        str_narpr_FONT_BOLD_2_NAME = "Font Bold 2"
        str_narpr_FONT_BOLD_2_SIZE = "Misura"
        ' Paper size, driver size, default, left margin and width labels for the printer setup.
        str_narpr_DIMENZIJE_PAPIRA = "Dimenzije papira"
        str_narpr_DRIVER_DIMENZIJE = "Driver dimenzije"
        str_narpr_PREDEFINIRANO = "Predefinirano"
        str_narpr_LIJEVA_MARGINA = "Lijeva margina"
        str_narpr_SIRINA_PAPIRA = "Širina papira"

        '89. Frm_PrintSel
        frm_PrintSel_Caption = "Selez. stampa"
        ' The print-selection form offers five output targets: POS printer, A4 printer, PDF, Excel
        ' and e-mail. Each has its own button label.
        frm_PrintSel_LblMain = "SELEZ. STAMPA"
        frm_PrintSel_LblDescription = "Blue POS offre la possibilità di stampare rapporto selezionato su media diversi."
        frm_PrintSel_Btn_Print_POS = "Stampa con PDV stamp."
        frm_PrintSel_Btn_Print_A4 = "Stampa con A4 stamp."
        frm_PrintSel_Btn_Print_PDF = "PDF documento"
        frm_PrintSel_Btn_Print_ESCEL = "Excel documento"
        frm_PrintSel_Btn_Print_EMAIL = "Manda su E-mail"


        '90. frmEmailSend
        frmEmailSend_Caption = "Mandare Email-a"
        ' Four counters for the e-mail send form: total recipients, successful sends, errors and a
        ' recipients label, each ending in a colon.
        frmEmailSend_LblStat_1 = "Num. totale destinatari:"
        frmEmailSend_LblStat_2 = "Num. spedizioni con succ.:"
        frmEmailSend_LblStat_3 = "Num. errori:"
        frmEmailSend_LblStat_4 = "Destinatari:"
        ' Two phase headings: one while the report is built, one while the e-mail goes out.
        frmEmailSend_LblMain_CREATING_REPORT = "CREAZIONE DI RAPPORTO IN CORSO, ASPETTI UN MOMENTO..."
        frmEmailSend_LblMain_SEND_EMAIL = "MANDAZIONE DI EMAIL-A IN CORSO, ASPETTI UN MOMENTO..."

        ' A single literal used as the e-mail footer. Its parts are separated by runs of five
        ' spaces instead of line breaks.
        str_EmailSend_FooterDorlavioText = "Questo messaggio è spedito automaticam. usando sistema Blue POS per industria alberghiera.     Example Company d.o.o.     www.company.example"
        ' Confirmation texts for Excel and PDF file creation.
        str_Excel_MsgBox_FILE_CREATED = "Excel database creata con succ."
        str_PDF_MsgBox_FILE_CREATED = "PDF database creata con succ."
        ' Send totals for the e-mail result, parallel to the form counters above but in separate
        ' variables.
        str_EmailSend_UKUPAN_BROJ_SLANJA = "Num. totale di spediz.:"
        str_EmailSend_BROJ_USPJESNIH_SLANJA = "Num. spediz. con successo:"
        str_EmailSend_BROJ_GRESAKA = "Num. errori:"
        ' Two stop messages, one for an empty recipients list and one for an empty senders list.
        str_EmailSend_MsgBox_EMPTY_RECIPIENTS_LIST = "Azione è fermata. Non è definito nessun Email destinatario insistema Blue POS!"
        str_EmailSend_MsgBox_EMPTY_SENDERS_LIST = "Azione è fermata. Non è definito nessun Email mittente in sistema Blue POS!"
        ' Final e-mail outcome, one text for full success and one for any errors.
        str_EmailSend_MsgBox_SENDED_OK = "SPEDIZ. EMAIL FINITO CON SUCCESSO!"
        str_EmailSend_MsgBox_SENDED_ERROR = "ERRORI IN SPEDIZIONE EMAIL!"

        '95. Fiskalizacija
        fisk_msg_Error_XML = "Errore PrendaXML!  Errore:"
        fisk_msg_Error = "Errore:"
        fisk_msg_Error_GettingError = "Errore in presa di descr.di errore dal messagg.risposta!"
        ' Errors for reading parts of the server reply: error description, processing time and
        ' JIR.
        fisk_msg_Error_GettingVrijemeObrade = "Errore in presa di tempo di editazione dal messaggio di risp.!"
        fisk_msg_Error_GettingJIR = "Errore in presa di Num. JIR dal messaggio di risp.!"
        fisk_msg_Error_XML_Sign = "Errore in firma di documento XML:"
        ' Errors for the protection code: fetching it, signing the text and converting it.
        fisk_msg_Error_Get_ZKI = "Errore in presa di codice di prottezione!"
        fisk_msg_Error_SignText = "Errore in firma di testo!"
        fisk_msg_Error_ZKI_Conversion = "Errore in conversione di codice prottetivo!"
        ' Transport errors: sending the SOAP message, adding the envelope and receiving the reply.
        fisk_msg_Error_SOAP_Send = "Errore in spedizione di messaggio SOAP."
        fisk_msg_Error_SOAP_Envelope = "Errore in aggiunta di SOAP envelope:"
        fisk_msg_Error_ReceiveResponse = "Errore in presa di risposta da parte di server."

        '****************************************************************************
        ' CONSTANTS
        '****************************************************************************
        '1. mod_CONSTANTS
        str_LogOrders_INSERT = "CONSEGNA"
        ' Order log labels for a new order and a cancellation.
        str_LogOrders_CANCEL = "CANCELLAZIONE"
        ' Table state labels, one for in use and one for open.
        str_TABLE_IS_USED = "USATO"
        str_TABLE_OPENED = "APERTO"
        ' Group list labels. These stay in the same upper-case style as the rest of the CONSTANTS
        ' section.
        str_PDV_GRUPE = "PDV GRUPE"
        str_PNP_GRUPE = "PNP GRUPE"
        str_LOK_ISPORUKE = "LOK. ISPORUKE"
        str_TCH_SCR_GRUPE = "TCH.SCR. GRUPE"
        str_TOUCH_GRUPE_ARTIKLI = "TOUCH GRUPE / ARTIKLI"
        str_ARTIKLI = "ARTIKLI"
    End Sub

End Module
