' Fills a set of string variables with English user-interface text: window captions, label
' headings, key-hint footers, prompts, status lines and error or confirmation messages. Both
' procedures only assign string literals, with no branching and no reads of other state. They can
' run in either order, and running them again reassigns the same values. The forms and routines
' that show this text get English wording once these procedures have run; anything read earlier
' keeps whatever value it already held. Multi-sentence messages are joined with & and the _ line
' continuation, so every sentence break relies on the spacing inside the literal pieces.
Partial Public Module mod_LANGUAGE
#Region "SetLanguage"
    ''' <summary>
    ''' Covers dialogs, pickers, wait screens, the test display, fiscalization progress and
    ''' card-reader text. It touches none of the variables set by SetLanguage_ENGLISH_REST, so
    ''' either procedure can be called alone or both in any order without one overwriting the other.
    ''' </summary>
    Public Sub SetLanguage_ENGLISH_FORMS_REST() 'FORMS_REST
        '-----------------------------------------------------------

        str_frmSearchBill_Msg_NO_BILL_PRESENT = "Inserted bill number does not exist in current bill list!"
        str_frmSearchBill_Msg_EMPTY_BILL_NUMBER = "Inserted bill number is empty text!"

        ' The caption and the main label say the same thing in different case, the second all
        ' upper-case, so the two can be reworded independently.
        frmErrorDesc_Caption = "Error occurred"
        frmErrorDesc_LblMain = "ERROR OCCURRED"
        ' The two literals are joined at run time into one sentence pair. The first piece ends
        ' with a space, giving "...program work. Detailed description...". If that trailing space
        ' is dropped, the sentences run together as "work.Detailed".
        frmErrorDesc_LblDescription = "There was an error in the program work. " & _
                                    "Detailed description of the error is displayed in the lower text."
        ' Key hints follow the pattern key, " - ", action. Several hints on one line are separated
        ' by four spaces, as in "ENTER - Accept    ESC - Quit" further down.
        frmErrorDesc_Fopt = "ESC - Close"


        ' The plain message box and the timed message box each have their own variable, although
        ' both hold "Message", so each caption can be changed without affecting the other.
        str_frmMessageBox_Caption = "Message"

        str_frmPleaseWait_Caption = "Action in progress. Please wait..."


        str_frmMessageBoxTimer_Caption = "Message"

        ' The POS and NAR print captions are also separate variables with identical text, for the
        ' same reason.
        str_frmPrint_POS_Caption = "Printing"
        str_frmPrint_NAR_Caption = "Printing"

        str_DBPleaseWait_WithProgress_Caption = "Action in progress, please wait..."

        '----------------------------------------------------------------------------
        frmFiskConError_Caption = "Error connecting to Fiscalization server"
        ' Three literals become one paragraph. The first and second pieces end with a space, so
        ' the result reads "...Fiscalization server. Created bill..." and "...later. If
        ' internet...". Losing a trailing space glues two sentences together.
        frmFiskConError_Description = "Blue POS has detected error in connecting to Fiscalization server. " & _
                "Created bill will not contain JIR number, and it is necessary to subsequently sign it later. " & _
                "If internet connection is not available, you can turn off fiscalization."
        frmFiskConError_Fopt = "ENTER - Continue"

        'Fisk Please wait Form
        str_FiskPleaseWait_Caption = "Fiscalization"
        ' Upper-case heading for the fiscalization wait screen. Its wording should match the tone
        ' of the step-specific messages that follow.
        str_FiskPleaseWait_DESCRIPTION = "CONNECTING THE RH TAX SYSTEM"

        ' Three counter labels, for signed, processed and failed items. Each ends with a colon and
        ' no trailing space.
        str_FiskPleaseWait_BR_POTPISANIH_STAVKI = "Nr. of signed items:"
        str_FiskPleaseWait_BR_OBRADENIH_STAVKI = "NR. of processed items:"
        str_FiskPleaseWait_BR_ERROR_STAVKI = "NR. of errors in process:"
        str_FiskPleaseWait_Foptions = "ESC - Quit"

        ' Each of these four upper-case messages names one fiscalization step: connection check,
        ' business-unit registration, bill signing, and signing done afterwards. All four share
        ' the closing "PLEASE WAIT...".
        str_FiskPleaseWait_MainMsg_ECHO = "CONNECTION CHECK TO THE RH TAX SYSTEM IN PROGRESS, PLEASE WAIT..."
        str_FiskPleaseWait_MainMsg_POSLOVNI_PROSTOR = "BUSINESS UNIT DATA REGISTRATION IN PROGRESS, PLEASE WAIT..."

        str_FiskPleaseWait_MainMsg_POTPIS_RACUNA = "BILL SIGNING AT THE RH TAX SYSTEM (JIR) IN PROGRESS, PLEASE WAIT..."
        str_FiskPleaseWait_MainMsg_NAKNADNI_POTPIS_RACUNA = "AFTERWARDS BILL SIGNING AT THE RH TAX SYSTEM (JIR) IN PROGRESS, PLEASE WAIT..."

        ' Phrased as a question, so the text expects a yes/no style answer about stopping the
        ' later signing run.
        str_FiskPleaseWait_MsgBox_Ask_STOP = "Stopping procedure of afterwards signing bills?"

        '----------------------------------------------------------------------------
        str_frm_SelListMedium_Foptions_1 = "ENTER - Select"
        str_frm_SelListMedium_Foptions_2 = "F11 - Clear search    ESC - Quit"
        str_frm_SelListMedium_KeyboardMsg = "Insert text to search list."

        ' The editable list variant has only the clear-search hint, plus the same keyboard prompt
        ' as the non-editable list.
        str_frm_SelListMediumEdit_Foption_1 = "F11 - Clear search"
        str_frm_SelListMediumEdit_KeyboardMsg = "Insert text to search list."


        ' The list-window captions all take the form "<items> list", one per kind of picker.
        str_TouchScrGrupeMulti_Caption = "Touch Screen groups list"

        str_EmailRecipients_Caption = "Email recipients list"

        str_SelStolovi_Caption = "Tables list"
        str_SelArtikli_Caption = "Articles list"
        str_SelOtvoreniRacuni_Caption = "Open bills list"
        str_SelSirovine_Caption = "Materials list"

        '----------------------------------------------------------------------------
        'Lista za višestrukim selectima
        str_ListMulti_Foptions_1 = "ENTER - Select/Unselect    F2 - Select all    F3 - Unselect all"
        str_ListMulti_Foptions_2 = "F9 - Confirm    ESC - Cancel"

        ' Both grid captions end with a colon. The count-only grid captions further down do not.
        str_ListMulti_GridCaption_1 = "Number of items in list:"
        str_ListMulti_GridCaption_2 = "Number of selected items:"
        '----------------------------------------------------------------------------
        str_frm_SelListSortBy_Caption = "Select order"

        '----------------------------------------------------------------------------
        str_frm_DA_NE_Caption = "Option select"
        '----------------------------------------------------------------------------
        frm_Pub_InsertNumber_Caption = "Insert number"
        ' The number and text input dialogs use identical footer text, held in separate variables.
        ' The number dialog also has its own not-a-number error.
        frm_Pub_InsertNumber_Foption = "ENTER - Accept    ESC - Quit"
        frm_Pub_InsertNumber_msgbox_Error_NotNumber = "Inserted value not number!"

        frm_Pub_InsertText_Caption = "Insert"
        frm_Pub_InsertText_Foption = "ENTER - Accept    ESC - Quit"

        '----------------------------------------------------------------------------
        frmSDBwait_LblMain = "ACTION IN PROGRESS, PLEASE WAIT..."

        ' Six sample strings: for each of two display lines there is a full-width text, a left
        ' part and a right part.
        str_TestDisplay_LINE_1_FULL = "Line 1 full"
        str_TestDisplay_LINE_1_LEFT = "First L"
        str_TestDisplay_LINE_1_RIGHT = "First R"
        str_TestDisplay_LINE_2_FULL = "Line 2 full"
        str_TestDisplay_LINE_2_LEFT = "Second L"
        str_TestDisplay_LINE_2_RIGHT = "Second R"

        ' Labels for the display test modes: full text, the four upper/lower combinations, and
        ' starting and stopping the flickering text.
        str_TestDisplay_SubText_UPDOWN = "Full text view"
        str_TestDisplay_SubText_UPDOWN2 = "Upper / lower 2 view"
        str_TestDisplay_SubText_UP2DOWN = "Upper 2 / lower view"
        str_TestDisplay_SubText_UP2DOWN2 = "Upper 2 / lower 2 view"
        str_TestDisplay_SubText_BLINK_START = "Flickering text"
        str_TestDisplay_SubText_BLINK_STOP = "Stopping flickering text"
        '----------------------------------------------------------------------------
        frmRacuniNr_GridCaption = "Number of bills in list"
        frmItemNr_GridCaption = "Number of items in list"
        frmArtikliNr_GridCaption = "Number of articles in list"
        frmSirovineNr_GridCaption = "Number of materials in list"
        '----------------------------------------------------------------------------
        str_frm_SelListSmall_Caption = "Select from list"
        '----------------------------------------------------------------------------

        '----------------------------------------------------------------------------
        'Card reader START
        str_frmOsobaSelect_LblMain_PRETRAGA_OSOBE = "SEARCH PERSON"
        str_frmOsobaSelect_LblMain_DETALJI_OSOBE = "PERSON DETAILS"


        ' Three descriptions for three scan outcomes: an empty code, a code with no matching
        ' person, and a code that matches a person.
        str_frmOsobaSelect_Desc_EMPTY_CARD_CODE = "Searches of empty bar code number are not allowed. Please, try again!"
        str_frmOsobaSelect_Desc_NO_OSOBA_FOUND = "The person with the scanned bar code number does not exists in Blue POS system!"
        str_frmOsobaSelect_Desc_OSOBA_FOUND = "The person with the scanned bar code number exists in Blue POS system. Perosn data are displayed in above text."

        ' The Edit pair (F4 to pick from a list, ESC) and the ReadOnly pair (F9 to continue, ESC)
        ' are separate sets of key hints. Both pairs share the ESC - Cancel text in their own
        ' variables.
        str_frmOsobaSelect_Foptions_Edit_1 = "F4 - Choose person from list"
        str_frmOsobaSelect_Foptions_Edit_2 = "ESC - Cancel"


        str_frmOsobaSelect_Foptions_ReadOnly_1 = "F9 - Continue selected action"
        str_frmOsobaSelect_Foptions_ReadOnly_2 = "ESC - Cancel"
        'Card reader END
        '----------------------------------------------------------------------------
    End Sub


    '--------------------------------------------------------------------------------------------
    Public Sub SetLanguage_ENGLISH_REST()
        '-----------------------------------------------------------
        strMAIN_TOP_ARTIKLI = "TOP SALES"
        ' Start of SetLanguage_ENGLISH_REST, which covers the main window, startup checks,
        ' backups, query dialogs, report names, keyboard prompts, activity log, server status,
        ' printer settings, email and fiscal errors. The two status texts that follow are
        ' opposites, one for when unsigned bills remain and one for when all are signed.
        strMAIN_BrojNefiskRacuna_POSTOJI = "There are unsigned bills"
        strMAIN_BrojNefiskRacuna_NE_POSTOJI = "All bills are signed"

        str_frmMain_Caption = "Blue POS"

        ' These are short labels, some ending in a colon, sized for a compact status area.
        ' "C.register:" and "Ord.:" are abbreviated on purpose, so keep replacements short.
        frmMAIN_Fisk = "Fiscalization"
        frmMAIN_Demo = "DEMO"
        frmMAIN_CERT_OK = "Certificate: OK"
        frmMAIN_CERT_ERROR = "Certificate: Error"
        frmMAIN_POSL_PROSTOR = "Business unit:"
        frmMAIN_NAP_UREDAJ = "C.register:"
        frmMAIN_SLIJ = "Ord.:"

        ' Five refusals to close a bill. Each starts with the same sentence and then names one
        ' missing prerequisite: business unit, cash register, certificate, waiter's OIB or
        ' waiter's sign.
        modPUB_CloseBill_ERR_EMPTY_POSLOVNI_PROSTOR = "It is not allowed to close bill. Business unit is not registered in Blue POS system."
        modPUB_CloseBill_ERR_EMPTY_NAPLATNI_UREDAJ = "It is not allowed to close bill. Cash register is not registered in Blue POS system."
        modPUB_CloseBill_ERR_EMPTY_CERTIFIKAT = "It is not allowed to close bill. Certificate in Blue POS system isn't valid."
        modPUB_CloseBill_ERR_EMPTY_OIB_KONOBARA = "It is not allowed to close bill. Waiter's OIB is not defined in Blue POS system."
        modPUB_CloseBill_ERR_EMPTY_OZNAKA_KONOBARA = "It is not allowed to close bill. Waiter's sign is not defined in Blue POS system."

        modPUB_ASK_PRINTER_DESTINATION = "Choose printer destination."
        '----------------------------------------------------------------------------
        str_frmdb_BAK_backup_Caption = "Backup"
        str_frmdb_BAK_backup_LblMain = "BACKUP DATABASE IN PROGRESS ..."

        str_FrmServBaclup_Lbl_Main = "CREATING BLUE POS DATABASE ARCHIVE, PLEASE WAIT..."

        ' Status labels for each backup stage: SQL test, directory test, BAK copy and GZIP
        ' packing. Each ends with a colon.
        str_FrmServBaclup_LblStat_test_sql = "Test SQL connection:"
        str_FrmServBaclup_LblStat_test_directory = "Test filesystem:"
        str_FrmServBaclup_LblStat_create_bak = "Create database BAK copy:"
        str_FrmServBaclup_LblStat_create_gzip = "Create GZIP file:"

        ' Error texts for the backup stages listed above, plus one more for deleting temporary
        ' files. That makes five error texts against four status labels.
        str_FrmServBaclup_ErrText_TEST_SQL = "Error in testing SQL server!"
        str_FrmServBaclup_ErrText_TEST_DIRECTORIES = "Error in directory testing!"
        str_FrmServBaclup_ErrText_CREATE_BAK = "Error creating database BAK copy!"
        str_FrmServBaclup_ErrText_CREATE_GZIP = "Error packing and creating GZIP file!"
        str_FrmServBaclup_ErrText_DELETE_FILES = "Error deleting temporary files!"

        str_frm_db_backup_CONNECTING = "Connecting to database ..."

        str_frmMain_BPOS_Server_StandBy = "Blue POS server: Active"

        str_frmPOSdisplay_Dorlavio = "Blue POS display"

        str_frmPOSdisplay_Default_1 = "Welcome"
        str_frmPOSdisplay_Default_2 = "Next customer"

        ' A three-part exit prompt: a statement, a count label ending in a colon, and the
        ' question.
        str_Exit_ASK_NEPOTPISANI_RACUNI_1 = "Blue POS has detected that there are unsigned bills."
        str_Exit_ASK_NEPOTPISANI_RACUNI_2 = "Nr. of unsigned bills:"
        str_Exit_ASK_NEPOTPISANI_RACUNI_3 = "Do you want to sign those bills?"

        ' Concatenated messages for startup. In each, the first piece ends with a space so the
        ' sentences stay separated.
        msgbox_startup_YearLessThanCurrent = "System year is less than the current business year. " & _
                                             "Working with Blue POS is not allowed."
        msgbox_startup_UpdateDBsetings_NewYear = "Program has detected new business year and " & _
                                                 "will make the db settings update."
        msgbox_startup_LicExpired = "Program licence has expired or isn't valid. " & _
                                    "Working with Blue POS is stopped!"

        ' Warns only that open bills exist. It gives no count.
        msgbox_startup_OtvoreniRacuni = "Program has detected that there are open bills in Blue POS system!"

        msgbox_startup_OtvaranjeGodine_OK = "Opening business year was successfuly finished."
        msgbox_startup_OtvaranjeGodine_ERROR = "Error opening business year!"
        msgbox_startup_OpneDisplayPortError = "Error opening COM Port for buyer display"

        ' Three outcomes of the warehouse transfer into a new business year: no materials at all,
        ' all quantities below zero, or some below zero. Only the last continues onto a third
        ' literal piece.
        msgbox_startup_PrenosSkladista_NemaSirovine = "Transfer warehouse in new business year is stopped. " & _
                                                      "Blue POS didn't detect any material in list."
        msgbox_startup_PrenosSkladista_SveSirovineManjeOdNule = "Transfer warehouse in new business year won't be executed " & _
                                                      "because all of materials has quantity in warehouse smallet than zero value."
        msgbox_startup_PrenosSkladista_PostojiSirovineManjeOdNule = "Blue POS detected that some materials has warehouse quantity " & _
                                                                    "is less than zero value. Because of that, " & _
                                                                    "warehouse transfer in new business year will be skipped."

        ' Startup failures that end the program: the computer cannot be identified, or an instance
        ' is already running.
        msgbox_startup_GET_HWID_Error = "BluePOS isn't able to identify the computer. Program will exit!"
        msgbox_startup_InstanceExists = "BluePOS program instance is already running!"

        msgbox_startup_FiskConnectionError = "Blue POS has detected there is no connection to Fiscalization server!"
        msgbox_startup_CertifikatError = "Blue POS has detected error in reading certificate!"

        'Client - Server insert messages
        msgbox_startup_REMOTE_USER_EMPTY = "Blue POS did not detect any remote user defined! Blue POS will be stopped!"
        ' Client-server startup failures. Each message ends with the same "will be stopped!"
        ' sentence, covering no databases, a remote version lower than the program, and a remote
        ' version higher than the program.
        msgbox_startup_DB_CONNECTION_OK_NO_DATABASES = "The connection to the remote database is OK but there is no Blue POS database on a remote computer! Blue POS will be stopped!"
        msgbox_startup_REMOTE_DB_LOWER_THEN_PROGRAM = "Version of remote database is lower than version of Blue POS program! Blue POS will be stopped!"
        msgbox_startup_REMOTE_DB_BIGGER_THEN_PROGRAM = "Version of remote database is bigger than version of Blue POS program! Blue POS will be stopped!"

        ' Results of running SQL scripts. The error count label ends with a colon, unlike the two
        ' result sentences.
        msgbox_startup_SSQL_DB_Update_OK = "The procedure of executing SQL scripts successfully completed."
        msgbox_startup_SSQL_DB_Update_Error = "The procedure of executing SQL scripts completed with error."
        msgbox_startup_SSQL_DB_Update_Error_Nr = "Errors number:"
        'frmMAIN_MsgBox

        frmMAIN_MsgBox_AutoBAK_Error = "Error creating database copy!"

        'frmStartup
        str_frmStartup_Lbl_LIC_EXPIRE = "WARNING!!! PROGRAM LICENCE WILL EXPIRE"

        ' Time-unit abbreviations for the licence-expiry countdown: "D" and "H" are single letters
        ' and "MIN" is three.
        str_frmStartup_TimeSpan_DAY = "D"
        str_frmStartup_TimeSpan_SAT = "H"
        str_frmStartup_TimeSpan_MIN = "MIN"

        'DBWork_Back
        str_cls_back_Rd_SavingData = "Saving data..."
        ' Progress texts for the backup steps, each ending with "...", followed by the matching
        ' error sentences for each fetch or generation step.
        str_cls_back_Rd_names_TABLE = "Reading table names..."
        str_cls_back_Rd_names_SP = "Reading SQL procedures..."
        str_cls_back_Rd_SQL_names_TABLE = "Fetching SQL tables..."
        str_cls_back_Rd_SQL_names_SP = "Fetching SQL procedures..."
        str_cls_back_Rd_Data = "Fetching data..."

        str_cls_back_Err_GetNames_TABLE = "Error in fetching tables list."
        str_cls_back_Err_GetNames_SP = "Error in fetching SQL procedures list."
        str_cls_back_Err_GetSQL_SCRIPT = "Error in generating SQL script."
        str_cls_back_Err_ExportData = "Error in fetching SQL data."

        ' Note text for the opening warehouse receipt of the current business year.
        str_OpenYear_Skladiste_StartPrimka_Napomena = "Initial warehouse status for current business year."

        'frmQueryTime
        str_frmQueryTime_STANJE_SKLADISTA = "WAREHOUSE STATUS"
        str_frmQueryTime_SELECTED_DATE = "Selected date"

        'frmQueryDAY
        str_frmQueryDay_F_options = "ENTER - Continue    ESC - Exit"

        'frmQueryPeriod
        str_frmQueryPeriod_CLblStat2 = "From:"
        ' The period dialog's F-options offer both F9 and ENTER to continue. The period-plus-time
        ' dialog below uses F9 to accept.
        str_frmQueryPeriod_CLblStat3 = "To:"
        str_frmQueryPeriod_F_options = "F9 - Continue    ENTER - Continue    ESC - Exit"

        ' Shown when the start date is later than the end date.
        str_frmQueryPeriod_Msg_DatesInterval = "The start date is greater than end date!"

        'frmQueryTime

        str_frmQueryTime_F_options_Caption = "Select time"
        ' The time-selection caption and main label say the same thing in different case. Its key
        ' hints are split over two variables.
        str_frmQueryTime_F_options_LblMain = "SELECT TIME"
        str_frmQueryTime_F_options_1 = "ENTER - Next    F9 - Accept"
        str_frmQueryTime_F_options_2 = "ESC - Quit"

        'frmQuertPeriodTime

        str_frmQueryPeriodTime_LblMain = "TIME PERIOD"
        ' The four period-plus-time labels pair a start or end date with a start or end time, each
        ' ending with a colon. The keyboard prompts name hour and minute separately for start and
        ' end.
        str_frmQueryPeriodTime_LblStat_1 = "Start date:"
        str_frmQueryPeriodTime_LblStat_2 = "Start time:"
        str_frmQueryPeriodTime_LblStat_3 = "End date:"
        str_frmQueryPeriodTime_LblStat_4 = "End time:"

        str_frmQueryPeriodTime_Foptions_Main = "F9 - Accept changes    ESC - Cancel"
        ' This is the footer variant that adds F4 to choose a date from a calendar. The main
        ' variant omits it.
        str_frmQueryPeriodTime_Foptiopns_Calendar = "F4 - Choose date    F9 - Accept changes    ESC - Cancel"

        str_frmQueryPeriodTime_Keyboard_POCETNI_SAT = "Start hour"
        str_frmQueryPeriodTime_Keyboard_POCETNE_MINUTE = "Start minute"
        str_frmQueryPeriodTime_Keyboard_ZAVRSNI_SAT = "End hour"
        str_frmQueryPeriodTime_Keyboard_ZAVRSNE_MINUTE = "End minute"

        ' The wording refers to time, not date. It is a separate variable from the date-only
        ' interval message above.
        str_frmQueryPeriodTime_Msg_DatesInterval = "Start time is bigger then end time."

        str_frmQueryPeriodTime_DESC_LISTA_RACUNA_DETALJNA = "Define period for bill list."

        ' Financial report names share the "Fin.report - " prefix and abbreviations such as
        ' "categ." and "C.registers", which keeps them short.
        str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_OSNOVNO = "Fin.report - Basic"
        str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_KONOBARIMA = "Fin.report - by waiters"
        str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_KONOBARIMA_PLACANJA = "Fin.report - by waiters and payment"

        str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_GRUPAMA_ARTIKALA = "Fin.report - by articles groups"
        str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_KATEGORIJAMA_ARTIKALA = "Fin.report - by article categ."
        str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_KATEGORIJAMA_PICA = "Fin.report - by drink categories"

        str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_VRSTAMA_PLACANJA = "Fin.report - by payment types"

        str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_KASAMA = "Fin.report - by C.registers"
        str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_SMJENAMA = "Fin.report - by shifts"
        str_frmQueryPeriodTime_DESC_FINANCIJSKO_PERIOD_PO_SMJENI_KONOBARIMA_PLACANJA = "Fin.report - shift, waiters and pay types"

        ' Material (sales) report names have no prefix, unlike the financial ones.
        str_frmQueryPeriodTime_DESC_MATERIJALNO_PERIOD_PRODANI_ARTIKLI = "Article sale"
        str_frmQueryPeriodTime_DESC_MATERIJALNO_IZVJESTAJ_POSEBNO_IZVJESCE = "Filtered sale report"
        str_frmQueryPeriodTime_DESC_MATERIJALNO_PERIOD_PRODANI_ARTIKLI_PO_GRUPAMA = "Article sale by group"
        str_frmQueryPeriodTime_DESC_MATERIJALNO_PERIOD_PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR = "Article sale by waiters and groups"

        str_frmSelect_Brojeviracuna_LblMain = "BILL PERIOD DEFINITION"
        ' Labels for the bill-number range, plus two validation errors: values that are not
        ' numeric, and a start number greater than the end number.
        str_frmSelect_Brojeviracuna_LblStat_1 = "Start bill number:"
        str_frmSelect_Brojeviracuna_LblStat_2 = "End bill number:"
        str_frmSelect_Brojeviracuna_Foptions = "F9 - Accept changes    ESC - Cancel"

        str_frmSelect_Brojeviracuna_Msg_ERROR_NOT_NUMERIC = "Inserted values are not numbers!"
        str_frmSelect_Brojeviracuna_Msg_ERROR_ZAVRSNI_VECI_OD_POCETNOG = "Start bill number is greater then end bill number!"

        str_frmSelect_Brojeviracuna_Keyboard_POCETNI_BROJ_RACUNA = "Start bill number"
        str_frmSelect_Brojeviracuna_Keyboard_ZAVRSNI_BROJ_RACUNA = "End bill number"

        'Traenje specificnog racuna u listi
        frm_SearchDoc_LblMain = "FIND BILL BY NUMBER"
        ' The two-sentence description relies on the trailing space after "list." to separate the
        ' sentences.
        frm_SearchDoc_LblDescription = "Blue POS offers the possibility to find the specific bill in the list. " & _
                                        "Enter the number of the bill that you want to find."
        frm_SearchDoc_LblStat1 = "Bill number:"
        frm_SearchDoc_Foptions = "ENTER - Confirm    ESC - Cancel"

        ' Both keyboard captions hold "Virtual keyboard" in separate variables. The prompts below
        ' are full sentences for code, quantity, note and bill discount, and short nouns for item
        ' discount, price and order message.
        frm_keyboard_caption = "Virtual keyboard"
        frm_keyboard_num_Caption = "Virtual keyboard"
        frm_keyboard_CurVal = "Current value:"

        frm_keyboard_num_msgbox_Error_NotNumber = "Inserted value not number. Try again!"
        frm_keyboard_Msg_UNOS_SIFRE_ARTIKLA = "Insert article code."
        frm_keyboard_Msg_UNOS_KOLICINE_ARTIKLA = "Insert article quantity."
        frm_keyboard_Msg_UNOS_NAPOMENA_RACUNA = "Insert note for bill."
        frm_keyboard_Msg_UNOS_POPUSTA_RACUNA = "Define discount for bill."
        frm_keyboard_Msg_UNOS_POPUSTA_STAVKA = "Discount"
        frm_keyboard_Msg_UNOS_CIJENA_ARTIKLA = "Article price"
        frm_keyboard_Msg_UNOS_PORUKA_NARUDZBA = "Order message"

        'mod_novi_RACUN
        frm_SlijedItem_PONISTI = "Clear sequence"

        'mod_SHIFT
        '-----------------------------------------------------------


        str_ActLog_PREBACIVANJE_STAVKI_NA_STOL = "Transfer articles to another table"
        ' Activity-log action names, one short phrase per logged action type.
        str_ActLog_PREGLED_LISTE_OTVORENIH_STOLOVA = "View list open bills"
        str_ActLog_STORNIRANJE_RACUNA = "Cancelling bill"
        str_ActLog_ISPIS_RACUNA_POS = "Subsequent POS bill print"
        str_ActLog_ISPIS_RACUNA_A4 = "Subsequent A4 bill print"
        str_ActLog_NAKNADNI_ISPIS_NARUDZBE = "Print order copy"
        str_ActLog_UPIS_ARTIKLA = "Insert article"
        str_ActLog_IZMJENA_ARTIKLA = "Edit article"
        str_ActLog_BRISANJE_ARTIKLA = "Delete article"

        '-----------------------------------------------------------

        str_frmser_BLINK_Narudzba = "Order:"

        ' Server status labels. Those that identify a specific object end with a colon, such as
        ' "Order:" or "Bill list:"; general actions such as "Connection test" do not.
        str_frmser_BLINK_FinIzvj = "Financial report"
        str_frmser_BLINK_ZakljucakRacuna = "Closing bill:"

        str_frmser_BLINK_DetaljiRacuna = "Bill details:"
        str_frmser_BLINK_DetaljiArchiveRacuna = "Archived bill details:"

        str_frmser_BLINK_ListaOtvRacuna = "Open bill list:"
        str_frmser_BLINK_InfoStolovaNarudzba = "Table list for order:"

        str_frmser_BLINK_ListaRacuna = "Bill list:"
        str_frmser_BLINK_PonistavanjeNarudzbe = "Cancel order:"
        str_frmser_BLINK_TestConnection = "Connection test"
        str_frmser_BLINK_SyncData = "Synchronization"

        str_frmser_BLINK_KreiranjeRezervacije = "Creating reservation"
        str_frmser_BLINK_IzmjenaRezervacije = "Change reservation"
        str_frmser_BLINK_PonistavanjeRezervacije = "Cancel reservation"
        str_frmser_BLINK_DetaljiRezervacije = "Reservation details"
        str_frmser_BLINK_RezervacijeZaKorisnika = "Created reservation for user"
        str_frmser_BLINK_RezervacijeDnevne = "Created reservation for day"
        str_frmser_BLINK_DostupniStolovi = "Available tables"
        str_frmser_BLINK_CreateBill = "Create bill"
        str_frmser_BLINK_Message = "Message"

        str_frmser_BLINK_OtvoreniRacuniList = "Open bills list"
        str_frmser_BLINK_OtvoreniRacun_Detalji = "Open bills details"

        str_frmser_BLINK_Narudzba_Lista = "Orders list"
        str_frmser_BLINK_Narudzba_Detalji = "Order details"

        str_frmser_BLINK_Stanje_Skladista = "Warehouse state"

        ' Printer setting labels. The font block repeats "Size" three times, once per font name.
        str_narpr_PRINTER = "Printer"
        str_narpr_KASNJENJE = "Delay"
        str_narpr_KODNA_STRANICA = "Code page"
        str_narpr_BR_PRAZNIH_LINIJA = "Nr. of blank lines"
        str_narpr_KOREKCIJA_SLOVA = "Letter correction"

        'Fontovi
        str_narpr_FONT_NORMAL_NAME = "Font Normal"
        str_narpr_FONT_NORMAL_SIZE = "Size"
        str_narpr_FONT_BOLD_1_NAME = "Font Bold 1"
        str_narpr_FONT_BOLD_1_SIZE = "Size"
        str_narpr_FONT_BOLD_2_NAME = "Font Bold 2"
        str_narpr_FONT_BOLD_2_SIZE = "Size"

        ' Labels for paper dimensions and the related driver, predefined, margin and width
        ' options.
        str_narpr_DIMENZIJE_PAPIRA = "Paper dimensions"
        str_narpr_DRIVER_DIMENZIJE = "Driver dimensions"
        str_narpr_PREDEFINIRANO = "Predefined"
        str_narpr_LIJEVA_MARGINA = "Left margin"
        str_narpr_SIRINA_PAPIRA = "Paper width"

        'Opcija za printanje, slanje emaila i tako dalje
        frm_PrintSel_Caption = "Print options"
        ' Print option texts: a caption, an upper-case heading, a description and one button label
        ' per output (POS printer, A4, PDF, Excel, e-mail).
        frm_PrintSel_LblMain = "PRINT OPTIONS"
        frm_PrintSel_LblDescription = "Blue POS provides the ability to send report over several interfaces."

        frm_PrintSel_Btn_Print_POS = "Print on POS printer"
        frm_PrintSel_Btn_Print_A4 = "Print on A4 printer"

        frm_PrintSel_Btn_Print_PDF = "Create PDF document"
        frm_PrintSel_Btn_Print_ESCEL = "Create Excel document"
        frm_PrintSel_Btn_Print_EMAIL = "Send E-mail"

        'frmEmailSend
        frmEmailSend_Caption = "Sending Email"
        ' Progress labels for sending e-mail, each ending with a colon, plus two upper-case phases
        ' for creating the report and sending it.
        frmEmailSend_LblStat_1 = "Recipients number:"
        frmEmailSend_LblStat_2 = "Send OK nr.:"
        frmEmailSend_LblStat_3 = "Errors nr.:"
        frmEmailSend_LblStat_4 = "Recipient:"


        frmEmailSend_LblMain_CREATING_REPORT = "CREATING REPORT IN PROGRESS, PLEASE WAIT..."
        frmEmailSend_LblMain_SEND_EMAIL = "SENDING EMAIL IN PROGRESS, PLEASE WAIT..."

        ' The footer is joined from three literals. The second and third each start with five
        ' spaces, which creates the gaps after the first sentence.
        str_EmailSend_FooterDorlavioText = "This message was sent automatically using Blue POS restaurant system." & _
                                        "     Contoso d.o.o." & _
                                        "     www.contoso.example"
        str_Excel_MsgBox_FILE_CREATED = "Excel file successfully created."
        str_PDF_MsgBox_FILE_CREATED = "PDF file successfully created."

        ' Summary labels and final messages for e-mail sending. The two "Action is stopped" texts
        ' distinguish an empty recipient list from an empty sender list.
        str_EmailSend_UKUPAN_BROJ_SLANJA = "Total actions nr.:"
        str_EmailSend_BROJ_USPJESNIH_SLANJA = "Total send nr.:"
        str_EmailSend_BROJ_GRESAKA = "Errors nr.:"
        str_EmailSend_MsgBox_EMPTY_RECIPIENTS_LIST = "Action is stopped. There is no Email recipient defined in Blue POS system!"
        str_EmailSend_MsgBox_EMPTY_SENDERS_LIST = "Action is stopped. There is no Email sender defined in Blue POS system!"
        str_EmailSend_MsgBox_SENDED_OK = "EMAIL SENDING SUCCESSFULLY COMPLETED!"
        str_EmailSend_MsgBox_SENDED_ERROR = "ERROR SENDING EMAIL!"

        'CLS_FISK
        'ERRORI
        fisk_msg_Error_XML = "Error GetXML!  Error:"
        ' Fiscal error prefixes. Those ending in a colon are the prefixes, and those ending in "!"
        ' or "." are complete sentences.
        fisk_msg_Error = "Error:"
        fisk_msg_Error_GettingError = "Error getting error description from incoming message!"
        fisk_msg_Error_GettingVrijemeObrade = "Error getting process time from incoming message!"
        fisk_msg_Error_GettingJIR = "Error getting JIR number from incoming message!"
        fisk_msg_Error_XML_Sign = "Error signing XML document:"

        fisk_msg_Error_Get_ZKI = "Error getting ZKI number!"
        fisk_msg_Error_SignText = "Error signing text!"
        fisk_msg_Error_ZKI_Conversion = "ZKI conversion error!"


        fisk_msg_Error_SOAP_Send = "Error sending SOAP message."
        fisk_msg_Error_SOAP_Envelope = "Error adding SOAP envelope:"
        fisk_msg_Error_ReceiveResponse = "Error receiving response from server."

        '------------------------------------------------------------------
        'KO
        str_LogOrders_INSERT = "CREATE"
        str_LogOrders_CANCEL = "CANCEL"

        '-----------------------------------------------------------
        'frm_Touch_Table_AddDel - Touchs
        str_TABLE_IS_USED = "USED"
        str_TABLE_OPENED = "OPENED"

        '-----------------------------------------------------------
        'ARTIKLI
        str_PDV_GRUPE = "PDV GROUPS"
        str_PNP_GRUPE = "PNP GROUPS"
        str_LOK_ISPORUKE = "DEL. LOCATIONS"
        str_TCH_SCR_GRUPE = "TCH.SCR. GROUPS"
        str_TOUCH_GRUPE_ARTIKLI = "TOUCH GROUPS / ARTICLES"
        str_ARTIKLI = "ARTICLES"

    End Sub

#End Region 'SetLanguage
End Module
