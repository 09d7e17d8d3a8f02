' Assigns the English wording for the management screens to named string variables: headlines,
' grid captions, message-box prompts, on-screen keyboard prompts and function-key option lines.
' All of it happens inside one parameterless sub that only assigns literals, so the texts hold
' these values only after that sub has run. Each block writes the strings for one screen, and most
' function-key hints are split into a first and a second line variable. Nothing here reads input
' or branches, so a repeated call writes the same text again.
Partial Public Module mod_LANGUAGE

    ''' <summary>
    ''' Takes no arguments, reads no state and returns nothing; every statement assigns a fixed
    ''' literal, so its result depends only on being called and not on call order within this sub.
    ''' </summary>
    Public Sub SetLanguage_ENGLISH_MANAGEMENT()
        'FORMS KEEP THIS STRUCTURE:
        'LblMain (first label - Form headline)
        'Gridcaption
        'msgBox_...
        'Keyboard_...
        'Foptions

        'IZVJESTAJ O NACINU PLACANJA + FM PARAGON
        frmManag_ChPayType_MAIN_STRING = "LIST OF ALL BILLS"
        ' The counter text ends with a colon and the grid caption on the next assignment does not;
        ' the two are separate variables, so rewording one leaves the other unchanged.
        frmManag_ChPayType_NumberOf = "Nr. of bills in list:"
        frmManag_ChPayType_GridCaption = "Nr. of bills in list"

        ' Worded as a yes/no question, unlike the refusal messages that follow, which state that
        ' an action was stopped.
        frmManag_ChPayType_MsgBox_BillCompanyOnStopList = "Company is on stop list. Do you wish to conclude the bill?"
        ' Each of the next three refusals covers a different case: changing the payment method on
        ' a cancelled bill, cancelling a bill that was already cancelled, and cancelling a bill
        ' that is itself a cancellation.
        frmManag_ChPayType_MsgBox_RacunJeVecStorniran = "Change method of payment is not allowed on cancelled bill!"
        frmManag_ChPayType_MsgBox_StorniranjeStorniranogRacuna = "Chosen bill is cancelled already!"
        frmManag_ChPayType_MsgBox_StorniranjeStorniranjiRacun = "Chosen bill is cancelled bill!"
        ' Separate refusal for a bill whose item lines hold a negative quantity; it names why
        ' cancelling stopped rather than just reporting a failure.
        frmManag_ChPayType_MsgBox_Storniranje_NegativnaKolicina = "Canceling bill action is stopped. Selected bill contains negative ammount of one or more articles!"
        frmManag_ChPayType_MsgBox_NePostojiStornoNacin = "CANCELLING THE BILL ISN'T POSSIBLE. CANCELLING METHOD OF PAYMENT ISN'T DEFINED!"

        ' Cancellation has three outcomes worded apart: this confirmation question, the refusals
        ' above, and the success text assigned further down.
        frmManag_ChPayType_MsgBox_Storno_ASK = "CANCELLING SELECTED BILL?"
        ' The two R1 refusals split by cause: one for a cancelled bill, one for a non-cash payment
        ' type.
        frmManag_ChPayType_MsgBox_R1NijeDozvoljen_STORNO = "Issuing R1 bills not allowed on cancelled bill!"
        frmManag_ChPayType_MsgBox_R1NijeDozvoljen_VIRMAN = "Issuing R1 bills not allowed on non-cash pay type!"

        ' Server and system error texts for this screen carry the same wording as the pair in the
        ' ManagFiskOdabrani block, but they are separate variables and must be edited in both
        ' places.
        frmManag_ChPayType_MsgBox_FiskError_SERVER_ERROR = "Server error."
        frmManag_ChPayType_MsgBox_FiskError_SYSTEM_ERROR = "System error"
        frmManag_ChPayType_MsgBox_StornoOK = "Bill successfully cancelled."

        ' Tells the user that a payment-type change is carried out as a cancellation followed by a
        ' new bill with the chosen payment type, then asks whether to continue.
        frmManag_ChPayType_MsgBox_IzmjenaPlacanja_ASK = "Option od pay type change will cancel selected bill and create new bill with selected pay type. Do you want to continue?"
        frmManag_ChPayType_MsgBox_IzmjenaPlacanja_OK = "Procedure of pay type change successfully completed."

        'IZVJESTAJ O POKRECANJU PROGRAMA
        frmMan_StartProgram_MainLabel = "HISTORY OF APPLICATION STARTING"
        ' Function-key hint line; the keys are separated by four spaces, the layout every option
        ' string in this sub follows.
        frmMan_StartProgram_Foptions = "F2 - Order    F7 - Print    ESC - Exit"
        frmMan_StartProgram_gridText = "Nr. of items in list:"

        'DNEVNI POLOZAK
        frmMan_DnevniPologList_MainLabel = "DAILY CASH DEPOSIT LIST"
        ' All five actions of the deposit list fit on this single option line, so this block has
        ' no second option variable.
        frmMan_DnevniPologList_Foptions = "F5 - Insert deposit    F6 - Change deposit    F7 - Print    F8 - Delete deposit    ESC - Exit"
        ' Column header texts for the deposit grid: the first is lower case, the second names the
        ' summed amount.
        frmMan_DnevniPologList_Header_VRIJEME = "date"
        frmMan_DnevniPologList_Header_IZNOS = "Sum daily deposit"
        frmMan_DnevniPologList_MsgBox_AskToDelete = "Delete selected daily deposit?"
        frmMan_DnevniPologList_MsgBox_AskPrint = "Print selected daily deposit?"
        frmMan_DnevniPologList_EMPTY_LIST = "List does not contain any daily deposit!"

        'Detalji dnevnog pologa
        frmMan_DnevniPologDetails_Caption = "Insert daily deposit"
        ' EDIT and NEW headlines pick the wording for changing or inserting a deposit; the caption
        ' assigned just above has the same text as the NEW headline.
        frmMan_DnevniPologDetails_Main_EDIT = "Change daily deposit"
        frmMan_DnevniPologDetails_Main_NEW = "Insert daily deposit"
        frmMan_DnevniPologDetails_Foptions_Main = "ENTER - Continue    F9 - Save changes    ESC - Exit"
        ' While the calendar has focus the hints come as a two-line pair, with navigation keys on
        ' the first line and date selection and saving on the second.
        frmMan_DnevniPologDetails_CalendarFocus_1 = "ENTER - Continue    ESC - Exit"
        frmMan_DnevniPologDetails_CalendarFocus_2 = "F4 - Select date    F9 - Save changes"
        ' Prompt for the on-screen keyboard when the deposit amount is entered.
        frmMan_DnevniPologDetails_Keyboard_IZNOS = "Insert sum daily deposit."

        'STANJE OTVORENIH RACUNA
        frmMan_OpenTablesList_MainLabel = "LIST OF OPEN BILLS"
        frmMan_OpenTablesList_NrOf = "Nr. of bills in list:"
        ' Label text ending with a colon, written before the total of all open bills.
        frmMan_OpenTablesList_LblStat_1 = "Total on all open bills:"
        frmMan_OpenTablesList_Btn_DETALJI_RACUNA = "Bill details"
        frmMan_OpenTablesList_F_Options = "ENTER - Open bill details    ESC - Exit"

        'DETALJI STANJA OTVORENIH RACUNA
        frmMan_OpenTablesDetail_Caption = "OPEN BILL DETAILS"
        ' F4 and F8 go on the first line, and F9 and ESC on the second.
        frmMan_OpenTablesDetail_Foptions_1 = "F4 - Reset open bill edit mode    F8 - Delete item"
        frmMan_OpenTablesDetail_Foptions_2 = "F9 - Delete entire open bill    ESC - Exit"
        frmMan_OpenTablesDetail_msgBox_DELETE_ITEM = "Delete selected bill from open bills list?"
        frmMan_OpenTablesDetail_msgBox_DELETE_ALL = "Delete all open bills?"
        frmMan_OpenTablesDetail_msgBox_EMPTY_ERROR = "Open bill has no entries!"
        ' Question for clearing the in-use state of an open bill, followed by the refusal text
        ' used when that action is stopped.
        frmMan_OpenTablesDetail_msgBox_RESET_IN_USE_ASK = "Clear usage of open bill?"
        frmMan_OpenTablesDetail_msgBox_RESET_IN_USE_NOT_NECESSARY = "Selected action is stopped. Selected open bill is in edit mode!"

        'ManagFiskNepotp
        frmManagFiskNepotp_Fopt_1 = "F2 - Order    F4 - Start bill signing"
        ' The two option lines here are word for word the same as the pair in the
        ' ManagFiskOdabrani block, yet each screen has its own variables.
        frmManagFiskNepotp_Fopt_2 = "F9 - View    ENTER - Bill details    ESC - Exit"
        frmManagFiskNepotp_FilterType_MainString = "DELIVERY OF UNSIGNED BILLS"
        frmManagFiskNepotp_Msgbox_AKCIJA_POTPISIVANJA_ZAVRSENA = "Subsequent bills signing procedure finished."
        ' Both count labels end with a colon, and both belong to the summary shown when the
        ' subsequent-signing run finishes.
        frmManagFiskNepotp_Msgbox_BROJ_POTPISANIH_RACUNA = "Nr. of signed bills:"
        frmManagFiskNepotp_Msgbox_BROJ_GRESAKA = "Nr. of errors:"
        ' Refusal for a signing run when the chosen time period holds no unsigned bills.
        frmManagFiskNepotp_Msgbox_POTPISIVANJE_ERROR_EMPTY_LIST = "Signing procedure stopped. There are no unsigned bills for selected time period!"

        frmManagFiskNepotp_Msgbox_POTPISIVANJE_ASK = "Start bills signing procedure?"

        'ManagFiskOdabrani
        frmManagFiskOdabrani_Fopt_1 = "F2 - Order    F4 - Start bill signing"
        frmManagFiskOdabrani_Fopt_2 = "F9 - View    ENTER - Bill details    ESC - Exit"
        ' Headline for the signed-bills screen, paired with the unsigned-bills headline in the
        ' block above.
        frmManagFiskOdabrani_FilterType_MainString = "DELIVERY OF SIGNED BILLS"
        frmManagFiskOdabrani_FiskError_SERVER_ERROR = "Server error."
        frmManagFiskOdabrani_FiskError_SYSTEM_ERROR = "System error"
        frmManagFiskOdabrani_FiskOK = "Fiscalization successfully finished."
        frmManagFiskOdabrani_ASK_TO_START = "Start procedure of re-signing bill?"
        ' Refusal used when the payment method of the chosen bill does not meet the fiscalization
        ' rules.
        frmManagFiskOdabrani_FiskError_PAYTYPE_FISK_NOT_SUPPORTED = "Procedure not allowed. Payment method for chosen bill isn't in accordance with the fiscalization rules."

        'Frm_Man_FiskParag
        frmManagFiskParag_Fopt_1 = "F2 - Order    F4 - Insert handwritten bill nr."
        frmManagFiskParag_Fopt_2 = "F9 - View    ENTER - Bill details    ESC - Exit"
        frmManagFiskParag_MainString = "INSERT HANDWRITTEN BILL NUMBERS"
        frmManagFiskParag_KeyboardText_INSERT_PARAGON_BROJ = "Insert handwritten bill nr."

        'Frm_ResListSchema
        str_ResListSchema_Caption = "Reservation list for day"
        ' Headline of the graphic table and reservation layout; the caption above names the
        ' reservation list for the day.
        str_ResListSchema_Headline = "GRAPHIC TABLES AND RESERVATIONS LAYOUT"

        ' Three count labels split reservations into total, checked-in and open; each ends with a
        ' colon.
        str_ResListSchema_BrRez_ALL = "Total reservations nr.:"
        str_ResListSchema_BrRez_CHECKED = "Check-In reservations nr.:"
        str_ResListSchema_BrRez_UNCHECKED = "Open reservations nr.:"

        ' Option lines for the layout screen: F6, F7 and F8 open the all, checked-in and open
        ' reservation lists, matching the three counts above.
        str_ResListSchema_Foptions_1 = "F2 - Refresh data    F4 - Chose terrace    F6 - All reservations list"
        str_ResListSchema_Foptions_2 = "F7 - Check-In reservations list    F8 - Open reservations list    ESC - Exit"

        ' Texts for the three list actions: details, change and check-in.
        str_ResListSchema_ListAction_DETALJI = "Reservation details"
        str_ResListSchema_ListAction_IZMJENA = "Change reservation"
        str_ResListSchema_ListAction_PREUZIMANJE = "Check-In reservation"

        str_ResListSchema_MsgBox_New_Ask = "Create reservation for selected table?"
        str_ResListSchema_MsgBox_Changed = "Reservation change finished successfully."
        str_ResListSchema_MsgBox_CheckedIn = "Table is checked-in for selected reservation."
        str_ResListSchema_MsgBox_ResAlreadyChecked = "Selected reservation is already checked-in in Blue POS system."

        ' Check-in refusal for a table that is not available, worded apart from the
        ' already-checked-in message above it.
        str_ResListSchema_MsgBox_CheckError_TableIsTaken = "Reservation check-in is stopped. Selected table isn't available."

        str_ResListSchema_MsgBox_Table_CheckedIn = "Reservation is successfully checked-in and table is open for orders and bill."
        str_ResListSchema_MsgBox_CheckIn_Ask = "Check-in reservation and open table?"

        ' Two table-entry messages: one asks for a table number, the other reports that the
        ' entered table does not exist.
        str_ResListSchema_MsgBox_Table_TxtEmpty = "Insert table number."
        str_ResListSchema_MsgBox_Table_NotExists = "Inserted table doesn't exist in Blue POS system."

        'frm_Reservation
        frm_Reservation_LblMain_PREGLED = "RESERVATION DETAILS"
        frm_Reservation_LblMain_IZMJENA = "RESERVATION EDIT"
        frm_Reservation_LblMain_UNOS = "INSERT RESERVATION"

        ' The read-only first option line is assigned an empty string, and ESC sits only on the
        ' second line.
        frm_Reservation_F_Option_ReadOnly1 = ""
        frm_Reservation_F_Option_ReadOnly2 = "ESC - Exit"

        ' In edit mode F2 to F5 go on the first line, and delete, save-and-exit and exit go on the
        ' second.
        frm_Reservation_F_Option_Edit1 = "F2 - Article quantity    F3 - Article note    F4 - Header definition"
        frm_Reservation_F_Option_Edit2 = "F5 - Insert article    F8 - Delete article    F9 - Exit and save changes    ESC - Exit"

        frm_Reservation_Msg_AskToExit = "Exit from reservation without saving?"
        frm_Reservation_Msg_DelArtikal_ASK = "Delete selected article from reservation?"
        ' The three missing-field refusals name reservation time, waiter and table, each starting
        ' with the same stopped-action sentence.
        frm_Reservation_Msg_EMPTY_DATUM_REZERVACIJE = "The action has been stopped. Define reservation time."
        frm_Reservation_Msg_EMPTY_KONOBAR = "The action has been stopped. Define responsible waiter for reservation."
        frm_Reservation_Msg_EMPTY_STOL = "The action has been stopped. Define table for reservation."

        frm_Reservation_Keyboard_Artikal_KOLICINA = "Insert quantity for article"
        frm_Reservation_Keyboard_Artikal_OPIS = "Insert note for article"

        ' Same headline text as the reservation details headline above, kept in its own variable.
        frm_ResDetails_Main = "RESERVATION DETAILS"
        frm_ResDetails_Foptiopns_Rest_1 = "ENTER - Continue"
        frm_ResDetails_Foptiopns_Rest_2 = "F9 - Save changes    ESC - Quit"

        ' Each focus state (waiter, table, calendar) gets its own first line naming its F4 choice,
        ' while every one of their second lines carries the same save and quit text.
        frm_ResDetails_Foptiopns_Sel_Konobar_1 = "F4 - Choose waiter    ENTER - Continue"
        frm_ResDetails_Foptiopns_Sel_Konobar_2 = "F9 - Save changes    ESC - Quit"
        frm_ResDetails_Foptiopns_Sel_Stol_1 = "F4 - Choose table    ENTER - Continue"
        frm_ResDetails_Foptiopns_Sel_Stol_2 = "F9 - Save changes    ESC - Quit"
        frm_ResDetails_Foptiopns_Calendar_1 = "F4 - Choose date    ENTER - Continue"
        frm_ResDetails_Foptiopns_Calendar_2 = "F9 - Save changes    ESC - Quit"

        ' Keyboard prompts for the person's name, contact mobile and note on a reservation.
        frm_ResDetails_Keyboard_OSOBA = "Insert person name for reservation."
        frm_ResDetails_Keyboard_MOB = "Insert contact mobile for reservation."
        frm_ResDetails_Keyboard_NAPOMENA = "Insert note for reservation."


        'frm_reservation_list
        frm_rezervation_list_Lbl_Main_Reservation_ALL = "RESERVATIONS LIST"
        frm_rezervation_list_Lbl_Main_Reservation_CHECKED = "LIST OF RECIVED RESERVATIONS"
        frm_rezervation_list_Lbl_Main_Reservation_UNCHECKED = "LIST OF OPENED RESERVATIONS"

        ' All list actions share a single option line, so this block has no second option
        ' variable.
        frm_rezervation_list_Fopt = "F2 - Order    F6 - Change reservation    F8 - Delete reservation    ENTER - Reservation details    ESC - Exit"
        frm_rezervation_list_GridCaption = "Nr. of reservations in list"
        frm_rezervation_list_Delete_Ask = "Delete selected reservation from Blue POS system?"
        frm_rezervation_list_Edit_Ask = "Change selected reservation?"

        'frmNarListFilter - FILTRIRANA LISTA NARUDZBI (OD NATKONOBARA)
        frmNarListFilter_Caption = "Filtered list of orders"
        ' Longer description text that tells the user to pick one or more criteria for the order
        ' filter.
        frmNarListFilter_Description = "Choose view list for orders based on one or more criteria. Choose the criteria you wish to include in orders filtering."
        ' The filter screen uses two line pairs: one for filter editing, the other when the
        ' calendar has focus, and F9 starts the query in both.
        frmNarListFilter_Foptions_1 = "ENTER - Continue    ESC - Quit    F9 - Start query"
        frmNarListFilter_Foptions_2 = "F4 - Define selected filter    BACK - Clear selected filter"
        frmNarListFilter_F_Option_CalendarText_1 = "ENTER - Continue    ESC - Quit"
        frmNarListFilter_F_Option_CalendarText_2 = "F4 - Select date    F9 - Start query"

        'frmListaNarudzbi - LISTA NARUDZBI
        frmListaNarudzbi_LblMain = "ORDERS LIST"
        frmListaNarudzbi_Fopt_1 = "F2 - Sort    F7 - Print    ENTER - Details    ESC - Exit"
        ' Second option line holds the delete actions, F8 for one order and F12 for all orders,
        ' each matched by a question below.
        frmListaNarudzbi_Fopt_2 = "F8 - Delete order    F12 - Delete all orders"
        frmListaNarudzbi_GridCaption = "Numer of orders in list:"
        frmListaNarudzbi_AskDelete = "Delete selected order?"
        frmListaNarudzbi_AskDelete_All = "Delete all orders from list?"
        frmListaNarudzbi_Msg_EmptyOrders = "There is no order in the list!"

        'frm_NarDetalji
        str_frm_NarDetalji_Caption = "Oder details"
        ' Order details show only a close key; the print text is a separate variable.
        str_frm_NarDetalji_Foptions = "ESC - Close"
        str_frm_NarDetalji_Print = "Print order"

        'frmKalkArtikla - LISTA KALKULACIJA
        str_frmKalkArtikla_Main = "ARTICLE CALCULATIONS LIST"
        ' Description text that explains the report covers purchase and selling costs of articles.
        str_frmKalkArtikla_Description = "A report with informations about article purchasing and selling costs."
        str_frmKalkArtikla_Foptions = "F7 - Print    ENTER - Calculation details    ESC - Exit"
        str_Btn_DETALJI_KALKULACIJE = "Calculation details"

        'KALKULACIJA ARTIKALA
        frm_KalkulacijaArtikla_Header = "ARTICLE CALCULATION"
        ' Describes the single-article calculation report, unlike the list description in the
        ' previous block, which covers all articles.
        frm_KalkulacijaArtikla_Description = "Report with details about purchasing and selling costs for selected article."
        frm_KalkulacijaArtikla_GridDesc = "The calculation of cost for specific article"
        frm_KalkulacijaArtikla_Foptions = "F7 - Print    ESC - Exit"

        'frm_NabNalog
        'MAIN LABEL
        frm_NabNalog_LblMain = "PURCHASE ORDER"
        'Gridcaption
        frm_NabNalog_Gridcaption_COUNT = "Number of materials in purchase order:"
        'Wait Message
        frm_NabNalog_WaitMsg_STANJE_SKLADISTA_NABAVNI_NALOG = "GETTING MATERIALS FOR PURCHASE ORDER"
        'Filter
        frm_NabNalog_FilterOption_ISPOD_MIN_VRIJEDNOSTI = "Below min. value"
        ' Three filter choices for the purchase order material list: below minimum, below zero and
        ' no filter.
        frm_NabNalog_FilterOption_BISPOD_NULTE_VRIJEDNOSTI = "Below zero value"
        frm_NabNalog_FilterOption_BEZ_FILTERA = "No filter"
        'MsgBox
        frm_NabNalog_msgBox_ExitWithoutSave_ASK = "Exit without saving changes?"
        ' Refusal used when no material is selected in the list.
        frm_NabNalog_msgBox_NoSirovina = "Action is stopped. There is no selected material in the list!"
        frm_NabNalog_msgBox_DelSirovina_ASK = "Delete selected material from purchase order?"
        'Foption_Edit
        frm_NabNalog_F_opt_Edit_1 = "F2 - Auto insert material    F4 - Header definition    F5 - Insert material    F6 - Change quantity"
        frm_NabNalog_F_opt_Edit_2 = "F8 - Delete material    F9 - Exit and save changes    ESC - Exit"
        'Foption_ReadOnly
        frm_NabNalog_F_opt_ReadOnly_1 = ""
        frm_NabNalog_F_opt_ReadOnly_2 = "F7 - Print    ESC - Exit"

        'frm_NabNalog_List
        'MAIN LABEL
        frm_NabNalog_List_LblMain = "PURCHASE ORDERS LIST"

        ' Insert and edit go on the first line; delete, details and close on the second.
        frm_NabNalog_List_Fopt_1 = "F5 - Insert purchase order    F6 - Edit purchase order"
        frm_NabNalog_List_Fopt_2 = "F8 - Delete purchase order   ENTER - Purchase order details    ESC - Close"
        frm_NabNalog_List_GridCaption_ItemNr = "Number of purchase orders in list:"
        'MSG BOX
        frm_NabNalog_List_MsgBox_EmptyList = "Action is stopped. There is no selected purchase order in the list!"
        frm_NabNalog_List_AskDelete = "Delete selected purchase order?"

        'frm_NabNalogZag
        'MAIN LABEL
        frm_NabNalogZag_LblMain = "OSNOVNI PURCHADE ORDER MAIN DATA"
        'Keyboard
        frm_NabNalogZag_Keyboard_BROJ_NALOGA = "Insert purchase order number"
        ' Keyboard prompt for the purchase order note; the order number prompt is assigned just
        ' before it.
        frm_NabNalogZag_Keyboard_NAPOMENA = "Insert purchase order note"
        'Foption_rest
        frm_NabNalogZag_Foptiopns_Rest_1 = "ENTER - Continue"
        frm_NabNalogZag_Foptiopns_Rest_2 = "F9 - Save changes    ESC - Quit"
        'Foption_F4_Select
        frm_NabNalogZag_Foptiopns_F4_Select_1 = "F4 - Select    BACK - Clear"
        frm_NabNalogZag_Foptiopns_F4_Select_2 = "F9 - Save changes    ENTER - Continue    ESC - Quit"
        'Foption_Calendar
        frm_NabNalogZag_Foptiopns_Calendar_1 = "F4 - Select date    ENTER - Continue"
        frm_NabNalogZag_Foptiopns_Calendar_2 = "F9 - Save changes    ESC - Quit"

        'frm_Ponuda
        'MAIN LABEL
        frm_Ponuda_LblMain = "OFFER"
        'Gridcaption
        frm_Ponuda_Gridcaption_COUNT = "Number of articles in offer:"
        'MsgBox
        frm_Ponuda_msgBox_ExitWithoutSave_ASK = "Exit without saving changes?"
        ' Refusal used when no article is selected in the offer.
        frm_Ponuda_msgBox_NoArtikal = "Action is stopped. There is not selected article in the offer!"
        frm_Ponuda_msgBox_DelArtikal_ASK = "Delete selected article from offer?"
        'Keyboard
        frm_Ponuda_Keyboard_CIJENA = "Insert article price"
        frm_Ponuda_Keyboard_POPUST = "Insert article discount"
        frm_Ponuda_Keyboard_KOLICINA = "Insert article ammount"
        'Foption_Edit
        frm_Ponuda_F_opt_Edit_1 = "F1 - Article price without dis.    F2 - Article price    F3 - Article discount    F4 - Header definition    F5 - Insert article"
        frm_Ponuda_F_opt_Edit_2 = "F6 - Change ammount    F8 - Delete article    F9 - Exit and save changes    F12 - Total discount    ESC - Close"
        'Foption_ReadOnly
        frm_Ponuda_F_opt_ReadOnly_1 = ""
        frm_Ponuda_F_opt_ReadOnly_2 = "F7 - Print    ESC - Close"
        'Print item
        frm_Ponuda_Print_Item = "Print offer"

        'frm_PonudaLista
        'MAIN LABEL
        frm_Ponuda_List_LblMain = "OFFERS LIST"
        'FUNCTION OPTIONS
        frm_Ponuda_List_Fopt_1 = "F5 - Create offer    F6 - Change offer"
        ' F9 inserts an offer into a bill; the two messages assigned at the end of this block ask
        ' to confirm it or refuse it.
        frm_Ponuda_List_Fopt_2 = "F8 - Delete offer   F9 - Insert offer into bill   ENTER - Offer details    ESC - Close"
        'Gridcaption
        frm_Ponuda_List_GridCaption_ItemNr = "Number of offfers in list:"
        'MsgBox
        frm_Ponuda_List_MsgBox_EmptyList = "Action is stopped. There is no offer selected in the list!"
        frm_Ponuda_List_MsgBox_AskDelete = "Delete selected offer?"
        frm_Ponuda_List_MsgBox_AskImportToRacun = "Insert offer into current bill?"
        ' Refusal stating that offers can be inserted into a bill only from the waiter part of the
        ' program.
        frm_Ponuda_List_MsgBox_ImportToRacunNotAlowed = "Action is stopped. Insert offers into bill is only allowed through waiter part of program!"

        'frm_PonudaZag
        'MAIN LABEL
        frm_PonudaZag_LblMain = "MAIN OFFER DATA"
        'Keyboard
        frm_PonudaZag_Keyboard_BROJ_PONUDE = "Insert offer number"
        ' Keyboard prompt for the offer note; the offer number prompt comes just before it.
        frm_PonudaZag_Keyboard_NAPOMENA = "Insert offer note"
        'Foption_rest
        frm_PonudaZag_Foptiopns_Rest_1 = "ENTER - Continue"
        frm_PonudaZag_Foptiopns_Rest_2 = "F9 - Save changes    ESC - Quit"
        'Foption_F4_Select
        frm_PonudaZag_Foptiopns_F4_Select_1 = "F4 - Select    BACK - Clear"
        frm_PonudaZag_Foptiopns_F4_Select_2 = "F9 - Save changes    ENTER - Continue    ESC - Quit"
        'Foption_Calendar
        frm_PonudaZag_Foptiopns_Calendar_1 = "F4 - Select date    ENTER - Continue"
        frm_PonudaZag_Foptiopns_Calendar_2 = "F9 - Save changes    ESC - Quit"


        'frm_popusti
        frm_popusti_Caption = "SYSTEM DISCOUNTS"
        ' Options when the discount is off: F3 whole-bill discount and F6 discount prices; when it
        ' is on, only clearing and closing are listed.
        frm_popusti_Foptions_ISKLJUCENO_1 = "F3 - Discount to whole bill"
        frm_popusti_Foptions_ISKLJUCENO_2 = "F6 - Discount prices    Esc - Close"
        frm_popusti_Foptions_UKLJUCENO_1 = "F8 - Clear discount"
        frm_popusti_Foptions_UKLJUCENO_2 = "Esc - Close"
        ' Status texts: inactive, active, and the two active modes, whole bill or discount prices.
        frm_popusti_POPUST_NEAKTIVAN = "DISCOUNT NOT ACTIVE IN SYSTEM"
        frm_popusti_POPUST_AKTIVAN = "DISCOUNT ACTIVE IN SYSTEM"
        frm_popusti_POPUST_AKTIVAN_CIJELI_RACUN = "DISCOUNT TO WHOLE BILL"
        frm_popusti_POPUST_AKTIVAN_POPUSTNE_CIJENE = "DISCOUNT PRICES"
        frm_popusti_MsgBox_AskPonistiPopust = "Clear system discount?"
        frm_popusti_MsgBox_PopustNotActive = "Action is stopped. System discount is not active!"
        ' Keyboard prompt asking for the discount as a percentage.
        frm_popusti_Keyboard_POPUST = "Insert discount percent"

        'frmKonzumacijeList
        frmKonzumacijeList_Headline = "Define filter for consumptions list report"
        ' Filter option pairs for the consumption report, where F9 gets the list instead of
        ' starting a query.
        frmKonzumacijeList_Filter_Foptions_1 = "ENTER - Continue    ESC - Quit    F9 - Get list"
        frmKonzumacijeList_Filter_Foptions_2 = "F4 - Define selected filter    BACK - Clear selected filter"
        frmKonzumacijeList_Foptions_CalendarText_1 = "ENTER - Continue    ESC - Quit"
        frmKonzumacijeList_Foptions_CalendarText_2 = "F4 - Select date    F9 - Get list"

        'frmListaKonzumacija - Lista konzumacija
        frmListaKonzumacija_LblMain = "CONSUMATION LIST"
        ' First line includes F4 for creating an izdatnica, and the second holds the single and
        ' all-consumation delete keys.
        frmListaKonzumacija_Fopt_1 = "F2 - Sort    F4 - Create izdatnica    F7 - Print    ENTER - Details"
        frmListaKonzumacija_Fopt_2 = "F8 - Delete consumation    F12 - Delete all consumations    ESC - Exit"
        frmListaKonzumacija_GridCaption = "Numer of consumations in list:"
        ' Only a single-item delete question is assigned here; the other string reports an empty
        ' list.
        frmListaKonzumacija_AskDelete = "Delete selected consumation?"
        frmListaKonzumacija_Msg_Empty = "There is no consumation in the list!"

        'frmKonzumacijaDetails - detalji konzumacije
        str_frm_konzumacijaDetails_Headline = "CONSUMATION DETAILS"

        'frm_adminPreg_DetaljiRacuna
        str_frm_adminPreg_DetaljiRacuna_Foptions = "F7 - Print consumation    ESC - Exit"
        ' Print text for the consumation shown by the admin bill details view.
        str_frm_adminPreg_DetaljiRacuna_Print_RACUN = "Print consumation"

        'frmKonzumacijaNaplata
        frmKonzumacijaNaplata_LblMain = "CONSUMATION PAYMENT"

        ' Edit and read-only payment modes both assign an empty first line; only edit mode offers
        ' F5 to create a bill.
        frmKonzumacijaNaplata_Edit_Fopt_1 = ""
        frmKonzumacijaNaplata_Edit_Fopt_2 = "F5 - Create bill    ENTER - Consumation details    ESC - Exit"

        ' Read-only mode keeps details and exit but not bill creation.
        frmKonzumacijaNaplata_ReadOnly_Fopt_1 = ""
        frmKonzumacijaNaplata_ReadOnly_Fopt_2 = "ENTER - Consumation details    ESC - Exit"

        'frmKonzumacijaOption
        str_frmKonzumacijaOption_Headline = "Select option for consumations"

    End Sub

End Module
