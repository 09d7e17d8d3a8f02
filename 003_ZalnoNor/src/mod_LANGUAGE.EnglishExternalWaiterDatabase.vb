Partial Module mod_LANGUAGE

    ''' <summary>
    ''' Fills the English texts for the import/export screens. Every statement assigns a literal, so
    ''' no line depends on another and the order inside the sub carries no meaning.
    ''' </summary>
    Public Sub SetLanguage_ENGLISH_EXTERNAL()
        'FORMS EXTERNAL   
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        frmExt_Main_Headline = "BLUE POS IMPORT / EXPORT"
        ' The description names two routes, a direct database connection and an XML file, and each
        ' export screen below offers matching views: a grid title and an XML title.
        frmExt_Main_Description = "Blue POS provides the option to sync and sharing articles and bills with external systems via direct connection to the database or using XML file."
        ' Worded as a yes/no question in capitals, the same style as the other ask texts in this
        ' module, such as the bill cancel ask and the connection test ask.
        frmExt_Main_MsgBox_EXIT_ASK = "EXIT BLUE POS IMPORT / EXPORT PROGRAM?"
        ' One text covers any failure to read the configuration file. It names neither the file
        ' nor the cause, so any detail has to come from elsewhere.
        frmExt_Main_MsgBox_ERROR_READING_CONFIG = "ERROR READING CONFIGURATION FILE!"

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++        
        frmExt_Artikli_Headline = "ARTICLES LIST IN BLUE POS SYSTEM"
        ' Ends with a colon and carries no count of its own.
        frmExt_Artikli_ArticleNr = "Number of articles in list:"
        ' Grid and XML titles come as a pair for each export screen. The bill screen repeats the
        ' pattern with BILL in place of ARTICLE, so a new view would need a title on both screens.
        frmExt_Artikli_Title_Grid = "ARTICLE LIST IN TABLE"
        frmExt_Artikli_Title_XML = "ARTICLE LIST IN XML DOCUMENT"
        ' Function key hints keep one layout throughout this module: "KEY - Action", with four
        ' spaces between entries.
        frmExt_Artikli_Lbl_Foptions = "F5 - Save XML file    ESC - Exit"
        ' By this wording, an empty XML text produces no file at all rather than an empty one.
        frmExt_Artikli_MsgBox_LOG_EMPTY = "XML text is empty and saving is canceled!"
        ' Carries no cause or path. It ends with a period, so anything appended after it reads as
        ' a new sentence.
        frmExt_Artikli_MsgBox_ERROR_SAVING_FILE = "Error saving file."
        ' "File" and "successfully created." are fragments with no leading or trailing space, so
        ' anything that joins them around a file name has to supply the spacing itself.
        frmExt_Artikli_MsgBox_DATOTEKA = "File"
        ' Joined with a name such as export.xml, "File" & " " & name & " " & "successfully
        ' created." gives "File export.xml successfully created." Dropping either space runs the
        ' words together.
        frmExt_Artikli_MsgBox_JE_USPJESNO_KREIRANA = "successfully created."

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++                
        frmExt_Racuni_Headline = "BILL LIST FOR EXPORT"
        frmExt_Racuni_Title_Grid = "BILL LIST IN TABLE"
        frmExt_Racuni_Title_XML = "BILL LIST IN XML DOCUMENT"
        ' The bill screen spreads its key hints over two lines and keeps the four-space layout. F9
        ' here shows headers, while on the daily bill list F9 switches the list view.
        frmExt_Racuni_Lbl_Foptions_1 = "F4 - View    F5 - Save XML file    F9 - Show headers"
        ' ENTER shows details only for the selected bill, while (+/-) shows details for all. On
        ' the waiter financial report the same (+/-) keys move up and down, so a key's meaning
        ' depends on the screen it belongs to.
        frmExt_Racuni_Lbl_Foptions_2 = "ENTER - Show selected bill details    (+/-) - Show all details    ESC - Exit"
        ' These message texts repeat the article export set above, so rewording one set should
        ' reword the other.
        frmExt_Racuni_MsgBox_LOG_EMPTY = "XML text is empty and saving is canceled!"
        ' Ends with a period like its article twin, so the two message boxes read the same.
        frmExt_Racuni_MsgBox_ERROR_SAVING_FILE = "Error saving file."
        ' Same fragment pair as on the article export screen, kept word for word; neither piece
        ' carries its own spacing.
        frmExt_Racuni_MsgBox_DATOTEKA = "File"
        frmExt_Racuni_MsgBox_JE_USPJESNO_KREIRANA = "successfully created."

    End Sub


    ''' <summary>
    ''' Fills the English texts for the waiter screens: article search, reports, bill lists,
    ''' payments, tables, order notes and change calculation. Only literals are assigned, so line
    ''' order does not matter.
    ''' </summary>
    Public Sub SetLanguage_ENGLISH_KONOBAR_FORMS()
        'FORMS KONOBAR   
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++        
        str_frmkonARTIKLIlist_Caption = "Article list"
        ' F11 clears the search whose text the keyboard prompt below asks for. ENTER and ESC keep
        ' the select and exit roles they have on the other list screens.
        str_frmkonARTIKLIlist_GridHead_Foptions = "ENTER - Select article    F11 - Clear search    ESC - Exit"
        ' Ends with a period instead of the colon most field prompts in this module use, since it
        ' is a full sentence rather than a field label.
        str_frmkonARTIKLIlist_KeyboardMsg = "Insert text for search article."

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++        
        frm_Kon_FinIzvj_MainLabel = "WAITER FINANCIAL REPORT"
        ' F7 prints here, the same key the daily bill list variants use for printing.
        frm_Kon_FinIzvj_Foptions = "(+/-) Up/Down    F7 - Print    ESC - Exit"

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++     
        frm_Kon_ListaRacuna_Caption = "Bills list for current day"
        ' Most screen blocks here pair a mixed-case caption with a main label in capitals. A new
        ' screen fits in by supplying both.
        frm_Kon_ListaRacuna_MainLabel = "DAILY LIST OF BILLS"
        ' Every variant except DEFAULT opens with F1 - Search. DEFAULT carries F9, ENTER and ESC
        ' instead.
        frm_Kon_ListaRacuna_Fopt_STORNIRANJE = "F1 - Search    F4 - Cancel bill    F7 - Print bill"
        ' Each action variant names its own key: F4 cancel, F3 note, F6 person, F8 due date, F5
        ' R1/R2 and F2 pay type. No two actions share a key, and F7 print is the entry most
        ' variants repeat.
        frm_Kon_ListaRacuna_Fopt_IZMJ_NAPOMENE = "F1 - Search    F3 - Change bill note    F7 - Print bill"
        frm_Kon_ListaRacuna_Fopt_IZMJ_PLACANJA_ZA_OSOBU = "F1 - Search    F6 - Def. person for bill    F7 - Print bill"
        frm_Kon_ListaRacuna_Fopt_IZMJ_DATUMA_DOSPIJECA = "F1 - Search    F8 - Fall due date bill    F7 - Print bill"
        frm_Kon_ListaRacuna_Fopt_IZDAVANJE_R1R2_RACUNA = "F1 - Search    F5 - Create R1/R2 bill    F7 - Print bill"
        ' Unlike the other variants, F7 here selects a canceled bill instead of printing one.
        frm_Kon_ListaRacuna_Fopt_STORNO_TO_SELECT = "F1 - Search    F7 - Select canceled bill"
        ' Along with the select-canceled variant, this is the only variant with no F7 print entry.
        ' It lists just search and the pay type change.
        frm_Kon_ListaRacuna_Fopt_IZMJENA_PLACANJA = "F1 - Search    F2 - Change pay type"
        frm_Kon_ListaRacuna_Fopt_DEFAULT = "F9 - List view    ENTER - Bill details    ESC - Exit"
        ' Ends with a colon and carries no count of its own.
        frm_Kon_ListaRacuna_NrOf = "Nr. of bills in list:"
        ' The bill is already canceled when this text applies, and only fiscalization failed. The
        ' wording must not suggest that the cancel itself failed.
        frm_Kon_ListaRacuna_FiskError_STORNO = "Bill has been canceled but fiscalization is not successful."
        ' The server and system texts name no detail of the failure. They stand apart from the
        ' cancel text above, which reports a bill that is already canceled.
        frm_Kon_ListaRacuna_FiskError_SERVER_ERROR = "Server error."
        frm_Kon_ListaRacuna_FiskError_SYSTEM_ERROR = "System error"
        ' Success counterpart to the fiscalization texts above: this one reports a cancel with no
        ' failure attached.
        frm_Kon_ListaRacuna_StornoOK = "Bill successfully cancelled."

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++        
        frmKon_ChPayType_MsgBox_BillCompanyOnStopList = "Company is on stop list. Do you wish to create bill?"
        ' These three texts refuse actions on a cancelled bill: changing its pay type, cancelling
        ' it again and creating an R1 bill for it. Another action barred on cancelled bills would
        ' need its own text in the same style.
        frmKon_ChPayType_MsgBox_RacunJeVecStorniran = "Change payment type not allowed for cancelled bills!"
        frmKon_ChPayType_MsgBox_StorniranjeStorniranogRacuna = "Selected bill is already cancelled!"
        frmKon_ChPayType_MsgBox_Storno_ASK = "CANCELLING SELECTED BILL?"
        frmKon_ChPayType_MsgBox_R1NijeDozvoljen_STORNO = "Creating R1 bill not allowed for cancelled bills!"

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++                
        str_frmVisePlacanja_Caption = "Multiple pay types for bill"
        ' Same words as the caption above, in capitals.
        str_frmVisePlacanja_LblMain = "MULTIPLE PAY TYPES FOR BILL"
        ' The description states the rule that PayTypesTotalDontMatch also words: the slot sums
        ' must add up to the bill total. By that wording a 50.00 bill paid as 30.00 + 20.00
        ' passes, while 30.00 + 15.00 is refused.
        str_frmVisePlacanja_LblDescription = "Blue POS has option of creating bills with multiple pay types per single bill. Insert appropriate payment types and sum of each payment. Blue POS will not allow the bills creation if the sum of the amounts for each payment is not equal to the sum of total bill."
        ' Payment texts come in threes, one per slot: name label, sum label, and both per-slot
        ' error texts. A fourth slot would need a full matching set of its own.
        str_frmVisePlacanja_LblStat_PlacanjeName_1 = "Payment method 1:"
        ' Each label carries its slot number in the text itself, so it is fixed to that slot and
        ' cannot serve another one.
        str_frmVisePlacanja_LblStat_PlacanjeIznos_1 = "Sum payment 1:"
        str_frmVisePlacanja_LblStat_PlacanjeName_2 = "Payment method 2:"
        str_frmVisePlacanja_LblStat_PlacanjeIznos_2 = "Sum payment 2:"
        str_frmVisePlacanja_LblStat_PlacanjeName_3 = "Payment method 3:"
        str_frmVisePlacanja_LblStat_PlacanjeIznos_3 = "Sum payment 3:"
        ' Calculate and Total label the button and the result for the slot sums. By the
        ' description above, Total must equal the bill total before a bill is created.
        str_frmVisePlacanja_LblStat_Izracunaj = "Calculate"
        str_frmVisePlacanja_LblStat_Ukupno = "Total:"
        ' F2 - Calculate appears only in the default set. The select set uses F4 and BACK to
        ' choose and clear a pay type instead.
        str_frmVisePlacanja_F_options_Default_1 = "F2 - Calculate total value    F5 - Create bill"
        str_frmVisePlacanja_F_options_Default_2 = "F7 - Create bill (R1/R2)    F9 - Create bill for person"
        str_frmVisePlacanja_F_options_Default_3 = "ENTER - Continue    ESC - Quit"
        ' Both option sets are split over three lines, and both list the same create-bill keys F5,
        ' F7 and F9.
        str_frmVisePlacanja_F_options_SelectPlacanje_1 = "F4 - Select pay type    BACK - Clear pay type"
        str_frmVisePlacanja_F_options_SelectPlacanje_2 = "F5 - Create bill    F7 - Create bill (R1/R2)"
        str_frmVisePlacanja_F_options_SelectPlacanje_3 = "F9 - Create bill for person    ENTER - Continue    ESC - Quit"
        ' Ends in a colon and names no pay type, so the text alone does not say which slot is
        ' being filled.
        str_frmVisePlacanja_Keyboard_TOTAL = "Insert sum for payment type:"
        ' Covers the case where no slot is filled. The per-slot texts below cover faults inside a
        ' single slot.
        str_frmVisePlacanja_MsgBox_Error_NoPayTypes = "Creating bill not allowed. Define at least one payment type."
        ' One text per slot for a sum entered wrongly. The slot number is in the text, so a fault
        ' in Payment 2 matches only the _2 text.
        str_frmVisePlacanja_MsgBox_Error_PayTypesTotalError_1 = "Creating bill not allowed. Total value input error for Payment 1."
        str_frmVisePlacanja_MsgBox_Error_PayTypesTotalError_2 = "Creating bill not allowed. Total value input error for Payment 2."
        str_frmVisePlacanja_MsgBox_Error_PayTypesTotalError_3 = "Creating bill not allowed. Total value input error for Payment 3."
        ' Covers a slot with a sum but no pay type. For example, 20.00 typed into slot 3 with its
        ' pay type left empty matches the _3 text here, not the total-error text above.
        str_frmVisePlacanja_MsgBox_Error_NoPayTypeName_WithTotal_1 = "Creating bill not allowed. Total value defined, but not pay type of payment 1."
        str_frmVisePlacanja_MsgBox_Error_NoPayTypeName_WithTotal_2 = "Creating bill not allowed. Total value defined, but not pay type of payment 2."
        str_frmVisePlacanja_MsgBox_Error_NoPayTypeName_WithTotal_3 = "Creating bill not allowed. Total value defined, but not pay type of payment 3."
        ' Unlike the per-slot texts, this one speaks of all slots together, so it carries no slot
        ' number.
        str_frmVisePlacanja_MsgBox_Error_PayTypesTotalDontMatch = "Creating bill not allowed. Total value is not the sum of pay types total values."
        ' Worded as a question: the final confirm before a bill with the chosen pay types is
        ' created.
        str_frmVisePlacanja_MsgBox_AskToStart = "Creating bill with chosen payment types?"

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++                
        str_frmUserTools_Caption = "Waiter menu"
        ' Menu labels are short and in mixed case. Several name actions that other screens here
        ' also offer, such as Cancel bill and the cancel key on the daily bill list.
        str_frmUserTools_Option_DayUserFinance = "Daily waiter report"
        str_frmUserTools_Option_RacunNapomena = "Note for bill"
        str_frmUserTools_Option_DayFinanceAccount = "Daily financial report"
        str_frmUserTools_Option_DayTrafficByDays = "Book of daily traffic"
        str_frmUserTools_Option_LoadDiscountPrices = "Reloading discount prices"
        str_frmUserTools_Option_Rezervacije = "Tables reservation"
        ' Cancel bill and Cancel order are separate entries. The order entry matches the CANCEL
        ' ORDER caption on the article selection screen.
        str_frmUserTools_Option_BillStorno = "Cancel bill"
        str_frmUserTools_Option_PonistavanjeNarudzbe = "Cancel order"
        str_frmUserTools_Option_ChangeNapomena = "Change created bills note"
        str_frmUserTools_Option_ChangePerson = "Def. person for bill"
        ' This entry and the transfer entry below match the two article selection captions further
        ' down: one for splitting a bill and one for moving articles to another table.
        str_frmUserTools_Option_ViseRacunaZaStol = "Multiple bills single table"
        str_frmUserTools_Option_PrebacivanjeArtikalaNaStol = "Transfer articles another table"
        ' Matches the change-table headline on the table selection screen.
        str_frmUserTools_Option_ChangeTable = "Change table for bill"
        str_frmUserTools_Option_Skladiste_Primke = "Invoices"
        str_frmUserTools_Option_Skladiste_Pregled = "Warehouse status"
        str_frmUserTools_Option_IzmjenaDatumaDospijeca = "Fall due transac. bill"
        str_frmUserTools_Option_Fisk_ZakljucakParagonracuna = "Closing handwritten bill"
        str_frmUserTools_Option_Fisk_Status = "Fiscalization status"
        str_frmUserTools_Option_Fisk_DnevnaProdajaArtikala = "Daily article sale"
        str_frmUserTools_Option_Zakljucak_VisePlacanja = "Close bill multiple pay types"
        str_frmUserTools_Option_Skladiste_Dostupnost = "Warehouse availability for bill"
        str_frmUserTools_Option_PorukaNarudzba = "Order message"
        str_frmUserTools_Option_IzmjenaVrstePlacanja = "Change bill pay type"
        str_frmUserTools_Option_Ponude = "Offers"
        str_frmUserTools_Option_PonovnoIzdavanjeNarudzbe = "Print order again"
        str_frmUserTools_Option_NabavniNalozi = "Purchase orders"
        str_frmUserTools_Option_Konzumacije = "Consumations"
        ' Calculator and Calendar lack the Option_ part that the other menu entries carry, so a
        ' search for Option_ names finds neither.
        str_frmUserTools_Kalkulator = "Calculator"
        str_frmUserTools_Kalendar = "Calendar"
        str_frmUserTools_Option_About = "About program"

        ' Shown for any waiter menu option above; the wording names no particular option.
        str_frmUserTools_MsgBox_OptionNotAllowed = "Selected option is not allowed for current waiter!"

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++                
        str_Konobar_Polog_Info_LblStat_1 = "Daily deposit info"
        ' The first deposit label is a title; the two labels after it end with colons.
        str_Konobar_Polog_Info_LblStat_2 = "Working day:"
        str_Konobar_Polog_Info_LblStat_3 = "Deposit value:"
        ' Offers ENTER only; the text gives the screen no exit key.
        str_Konobar_Polog_Info_Foptions = "ENTER - Continue"
        ' The two Desc pairs describe opposite states: one for a day with a deposit, one for a day
        ' without. Only one pair fits a given working day, and each pair reads as a statement
        ' followed by a next step.
        str_Konobar_Polog_Info_Lbl_Desc_1_POLOG_PRISUTAN = "Daily deposit is defined for the current working day."
        str_Konobar_Polog_Info_Lbl_Desc_2_POLOG_PRISUTAN = "Confirm to continue working with Blue POS program."
        str_Konobar_Polog_Info_Lbl_Desc_1_POLOG_NIJE_PRISUTAN = "Daily deposit is not defined for the current working day!"
        str_Konobar_Polog_Info_Lbl_Desc_2_POLOG_NIJE_PRISUTAN = "Blue POS recommends to define the daily money deposit or to use automatic daily deposit!"

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++                
        str_SelectStol_IZMJENA_STOLA_ZA_RACUN_Headline = "CHANGE TABLE FOR CURRENT BILL"
        str_SelectStol_PREBACIVANJE_STAVKI_NA_STOL_Headline = "CHOOSE TABLE FOR TRANSFER"
        ' The current and new table labels both end in colons and carry no sign of their own.
        str_SelectStol_LblStat_1 = "Current table sign:"
        str_SelectStol_LblStat_2 = "New table sign:"
        str_SelectStol_Foptions = "F2 - Refresh data    F4 - Chose terrace    ENTER - Confirm new table    ESC - Quit"
        ' Three texts reject the typed sign: empty, not a number (for example 12A) and unknown to
        ' the database.
        str_SelectStol_Msg_StolEmpty = "Insert table sign!"
        str_SelectStol_Msg_StolNotNumber = "Table sign must be number!"
        str_SelectStol_Msg_WrongStol = "Inserted table not exist in database!"
        ' Ends in a colon and names no waiter itself, so the text alone is incomplete.
        str_SelectStol_Msg_StolTaken = "Inserted table is already occupied by waiter:"
        ' Separate from the occupied text: that one concerns another waiter holding the table,
        ' while this one concerns an open bill on it.
        str_SelectStol_Msg_StolHaveBill = "Inserted table already has an open bill!"

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++                
        str_OdabirStola_Caption = "Choose table"
        str_OdabirStola_Headline = "CHOOSE TABLE"
        ' Same keys as the table change screen; only the ENTER wording differs.
        str_OdabirStola_Foptions = "F2 - Refresh data    F4 - Chose terrace    ENTER - Confirm table input    ESC - Quit"
        ' Button text for the same refresh that F2 offers in the hint line above.
        str_OdabirStola_Btn_refresh = "Refresh data"
        ' These messages match the table-change set above in meaning, so keep both sets in step
        ' when rewording.
        str_OdabirStola_Msg_StolEmpty = "Insert table sign!"
        str_OdabirStola_Msg_StolNotNumber = "Table sign must be number!"
        str_OdabirStola_Msg_WrongStol = "Inserted table not exist in database!"
        ' Ends in a colon and names no waiter itself, same as the table-change message.
        str_OdabirStola_Msg_StolTaken = "Inserted table is already occupied by waiter:"
        str_OdabirStola_Msg_StolHaveBill = "Inserted table already has an open bill!"

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++                
        frm_kon_NapNar_Caption = "List notes for chosen article"
        frm_kon_NapNar_LblMain = "LIST OF NOTES FOR ARTICLE"
        ' A count caption ending with a colon, like the counters on the other list screens.
        frm_kon_NapNar_gridCaption = "Nr. of notes in list:"
        ' F4 manual input and F12 clear note sit on the first line, with select and quit on the
        ' second.
        frm_kon_NapNar_Foption_1 = "F4 - Manual input    F12 - Clear note"
        frm_kon_NapNar_Foption_2 = "ENTER - Select note    ESC - Quit"

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++                
        str_MultiSelStavkeRacuna_PREB_STAVKI_NA_STOL_Caption = "Transfer articles to other table"
        str_MultiSelStavkeRacuna_PREB_STAVKI_NA_STOL_Lbl_Description = "Choose articles from current bill for transfer to other table."
        str_MultiSelStavkeRacuna_VISE_RACUNA_ZA_STOL_Caption = "Multiple bills for sigle table"
        str_MultiSelStavkeRacuna_VISE_RACUNA_ZA_STOL_Lbl_Description = "Chose Articles from current bill for new bill."
        str_MultiSelStavkeRacuna_PONISTAVANJE_STAVKI_NARUDZBE_Caption = "CANCEL ORDER"
        ' Unlike the other two descriptions, this one mentions quantities, in line with the (+)
        ' and (-) keys below that raise and lower a selected amount.
        str_MultiSelStavkeRacuna_PONISTAVANJE_STAVKI_NARUDZBE_Lbl_Description = "Blue POS provides the option to cancel the ordered articles. Select articles and quantities from the list of ordered items that you want to cancel."
        ' The option hints for this screen are split across two lines, and both lines keep the
        ' four-space layout.
        str_MultiSelStavkeRacuna_Foptions_1 = "(+) - Increas quantity    (-) - Decreas quantity    F1 - Select all"
        str_MultiSelStavkeRacuna_Foptions_2 = "F3 - Clear all    F9 - Continue    ENTER - Value    ESC - Quit"
        ' The two grid captions count listed and selected articles separately, and both end with a
        ' colon.
        str_MultiSelStavkeRacuna_GridCaption_1 = "No. of articles in list:"
        str_MultiSelStavkeRacuna_GridCaption_2 = "No. of sel. articles:"
        ' Reports the empty-selection case: with zero articles selected, the action stops.
        str_MultiSelStavkeRacuna_NoSelectedItem = "Article transfer for bill is stopped. No article is selected."
        ' Has no colon or period at its end, unlike most prompts here.
        str_MultiSelStavkeRacuna_Keyboard = "Insert amount for transfer"

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++                
        frm_KonOst_PC_Caption = "Calculating the amount to return"
        frm_KonOst_PC_Headline = "AMOUNT TO RETURN"
        ' By this description, a bill sum of 37.50 and a received sum of 50.00 give 12.50 to
        ' return.
        frm_KonOst_PC_Description = "Insert sum received from buyer for bill payment and Blue POS will automatically calculate value of the rest you should return to buyer."
        ' Bill sum and received sum are the two inputs, and the amount to return is their
        ' difference.
        frm_KonOst_PC_LblStat_1 = "Bill sum:"
        frm_KonOst_PC_LblStat_2 = "Received sum:"
        ' ENTER triggers the calculation and ESC exits.
        frm_KonOst_PC_Foptions = "ENTER - Calculate amount to return    ESC - exit"

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++                
        frm_KonOst_TOUCH_Caption = "Calculating the amount to return"
        frm_KonOst_TOUCH_Headline = "AMOUNT TO RETURN"
        frm_KonOst_TOUCH_Description = "Insert sum received from buyer for bill payment and Blue POS will automatically calculate value of the rest you should return to buyer."
        frm_KonOst_TOUCH_LblStat_1 = "Bill sum:"
        frm_KonOst_TOUCH_LblStat_2 = "Received sum:"

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++                
        frmKonAction_Caption = "Waiter actions"
        ' Short prompt above the action buttons.
        frmKonAction_Description = "Choose action"
        frmKonAction_Btn_napomena_racun = "Bill note"
        frmKonAction_Btn_napomena_narudzba = "Article note for order"
        frmKonAction_Btn_zakljucak_R1 = "Close R1R2 bill"
        frmKonAction_Btn_zakljucak_nacini_placanja = "Close bill pay type"
        frmKonAction_Btn_kolicina_artikla = "Article quantity"
        frmKonAction_Btn_dodaj_artikal = "Add article into bill"
        frmKonAction_Btn_unos_sifre = "Add article by code"
        frmKonAction_Btn_izmjena_cijene_artikla = "Change article price"
        ' Article discount and bill discount are separate buttons: one applies to a single article
        ' and the other to the whole bill.
        frmKonAction_Btn_popust_na_artikal = "Article discount"
        frmKonAction_Btn_popust_na_racun = "Bill discount"

    End Sub

    ''' <summary>
    ''' Fills the English texts for database connection setup, script execution, backup, restore and
    ''' the external database list. Only literals are assigned.
    ''' </summary>
    Public Sub SetLanguage_ENGLISH_DATABASE_FORMS()
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++             
        str_frmDbExternal_Foptions_READ_ONLY = "ESC - Exit"
        ' Read-only mode offers only ESC. Edit mode adds ENTER, and F9 to accept changes.
        str_frmDbExternal_Foptions_EDIT = "ENTER - Continue    F9 - Accept changes    ESC - Exit"
        ' The external connection prompts carry no closing period, unlike the database setup
        ' prompts below, which end with one.
        str_frmDbExternal_Keyboard_DB_ADRESA = "Insert database host"
        str_frmDbExternal_Keyboard_DB_NAME = "Insert database name"
        str_frmDbExternal_Keyboard_DB_USER = "Insert database user"
        str_frmDbExternal_Keyboard_DB_PASSWORD = "Insert database password"
        ' Asks for a show index rather than starting with Insert, unlike the other prompts in this
        ' set.
        str_frmDbExternal_Keyboard_DB_INDEX = "Database show index"
        str_frmDbExternal_Keyboard_DB_CONN_NAME = "Insert connection name"
        str_frmDbExternal_Keyboard_DB_CONN_DESCRIPTION = "Insert connection description"
        ' One text covers any missing field and names none of them.
        str_frmDbExternal_MsgBox_Error_EMPTY_FIELDS = "Action is stopped. Define all fields and try again!"

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        str_dbupdate_progress_Caption = "Database action"
        ' Ends with an ellipsis and a request to wait, as a progress text while scripts run.
        str_dbupdate_progress_LblMain = "Executing SQL scripts on Blue POS database in progress, please wait..."
        ' Each label ends with a colon and carries no count of its own.
        str_dbupdate_progress_LblStat_1 = "Total actions number:"
        str_dbupdate_progress_LblStat_2 = "Finished actions number:"
        str_dbupdate_progress_LblStat_3 = "Errors number:"
        ' Names the target database next to the counts above it.
        str_dbupdate_progress_LblStat_4 = "Database:"
        str_dbupdate_progress_Gbox_Errors = "Errors"

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++            
        dbback_Caption = "Creating database backup"
        ' The backup screen has three group boxes: action info, info messages and errors.
        dbback_gbox_tijek_akcije = "Action info"
        dbback_gbox_info_poruke = "Info messages"
        dbback_gbox_errors = "Errors"

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++            
        str_frmDbNotOK_Caption = "Database definition"
        ' States that the stored database info is invalid and asks for correct values.
        str_frmDbNotOK_Description_BLAGAJNA = "Database info in Blue POS program is not valid. Insert correct values."
        str_frmDbNotOK_Foptions = "F8 - Continue    ESC - Exit"
        ' Offers only ENTER, with no exit key, unlike the Foptions line above.
        str_frmDbNotOK_Foptions_OK = "ENTER - Continue loading program"
        ' The ERROR and OK texts are a pair in capitals; after a connection attempt only one of
        ' them applies.
        str_frmDbNotOK_ActionInfo_ERROR = "DATABASE CONECTION NOT SUCCESSFUL."
        str_frmDbNotOK_ActionInfo_OK = "DATABASE CONECTION SUCCESSFUL."
        ' Worded as a question; exiting here leaves the database unconfigured.
        str_frmDbNotOK_MsgBox_AskToExit = "Exit from program without configuring database?"
        ' Setup asks only for address, user and password, while the external connection form above
        ' also asks for a database name.
        str_frmDbNotOK_KeyBoardMsg_DB_ADDRESS = "Insert database address."
        str_frmDbNotOK_KeyBoardMsg_DB_USER = "Insert database user."
        str_frmDbNotOK_KeyBoardMsg_DB_PASSWORD = "Insert database password."

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++        
        str_cls_dbrestore_READING_RESTORE_FILE = "Reading file in progress..."
        str_cls_dbrestore_CREATING_DATABASE = "Creating database..."
        str_cls_dbrestore_CREATING_DATABASE_DONE = "Creating database successful."
        str_cls_dbrestore_CLEARING_DATABASE_DONE = "Deleting database successful."
        str_cls_dbrestore_Importing_TABLE_NAMES = "Import tables in database..."
        str_cls_dbrestore_Importing_SP_NAMES = "Import procedures in database..."
        str_cls_dbrestore_Importing_DATA = "Import data in database..."
        ' The two error texts keep data import failures apart from SQL procedure failures.
        str_cls_dbrestore_ErrorImporting_DATA = "Error import tables data."
        str_cls_dbrestore_ErrorExecuting_SQL = "Error executing SQL procedures."
        ' Each drop text reports one finished step and carries no count.
        str_cls_dbrestore_DROP_STORED_PROCEDURES = "Drop SQL procedure finished."
        str_cls_dbrestore_DROP_VIEWS = "Drop Views finished."
        str_cls_dbrestore_DROP_FUNCTIONS = "Drop Functions finished."
        str_cls_dbrestore_DROP_FOREIGN_KEYS = "Drop Foreign keys finished."
        str_cls_dbrestore_DROP_PRIMARY_KEYS = "Drop Primary keys finished."
        str_cls_dbrestore_DROP_TABLES = "Drop Tables finished."

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++        
        str_Ser_ExtDBlist_LblMain = "EXTERNAL BLUE POS DATABASES"
        ' Describes the list that the F-keys below act on.
        str_Ser_ExtDBlist_LblDescription = "List of external Blue POS databases that can be used for automatic transfer of raw materials in the form of auto deliveries."
        ' F12 tests the connection, which the AskTest, OK and DB_ERROR texts below word.
        str_Ser_ExtDBlist_Foption = "F5 - Insert    F6 - Edit    F8 - Delete    F12 - Test    ESC - Exit"
        ' Delete and test are both worded as questions asked before acting.
        str_Ser_ExtDBlist_Msgbox_AskDelete = "Delete selected database from list?"
        str_Ser_ExtDBlist_Msgbox_AskTest = "TEST CONNECTION WITH SELECTED DATABASE?"
        ' OK and NOT OK form the test result pair, both in capitals.
        str_Ser_ExtDBlist_Msgbox_OK = "EXTERNAL DATABASE CONNECTION OK!"
        str_Ser_ExtDBlist_Msgbox_DB_ERROR = "EXTERNAL DATABASE CONNECTION NOT OK!"

    End Sub

    ''' <summary>
    ''' Fills the English database error messages. Only literals are assigned.
    ''' </summary>
    Public Sub SetLanguage_ENGLISH_DATABASE_ERRORS()
        'DATABASE ERRORS      
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++        
        DBaseError_N_O___C_O_N_N_E_C_T_I_O_N = "Error in connecting to database."
        ' Covers any action refused for breaking database consistency, with no detail of which
        ' record is involved.
        DBaseError_R_E_F_E_R_E_N_C_E___C_O_N_S_T_R_A_I_N_T = "Current action not allowed for violations of database consistency."

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        DBaseError_Admin_Osnovno_STOLOVI_NameExits = "Table sign already exist in database."
        DBaseError_Admin_Osnovno_NACINI_PLACANJA_NameExits = "Inserted payment type already exist in database."
        DBaseError_Admin_Osnovno_GRUPE_PDV_NameExits = "Inserted VAT group already exist in database."
        DBaseError_Admin_Osnovno_GRUPE_PNP_NameExits = "Inserted PNP group already exist in database."
        DBaseError_Admin_Osnovno_GRUPE_ARTIKALA_NameExits = "Inserted article group already exist in database."
        DBaseError_Admin_Osnovno_GRUPE_SIROVINA_NameExits = "Inserted material group already exist in database."
        DBaseError_Admin_Osnovno_MJESTA_IZDAVANJA_NameExits = "Inserted delivery location already exist in database."
        DBaseError_Admin_Osnovno_MJESTA_OTPREME_NameExits = "Inserted remote location already exist in database."
        DBaseError_Admin_Osnovno_ARTIKLI_NameExits = "Inserted article name already exist in database."
        ' Article name and article code each have their own duplicate text.
        DBaseError_Admin_Osnovno_ARTIKLI_SifraExits = "Inserted article code already exist in database."
        DBaseError_Admin_Osnovno_DOBAVLJACI_NameExits = "Inserted supplier name already exist in database."
        DBaseError_Admin_Osnovno_KONOBARI_NameExits = "Inserted waiter's name already exist in database."
        DBaseError_Admin_Osnovno_KONOBARI_SifraExits = "Inserted waiter's code already exist in database."
        ' The third waiter field with a duplicate check, after name and code.
        DBaseError_Admin_Osnovno_KONOBARI_OznakaExits = "Inserted waiter's sign already exist in database."
        DBaseError_Admin_Osnovno_SIROVINE_NameExits = "Inserted material name already exist in database."
        DBaseError_Admin_Osnovno_SIROVINE_SifraExits = "Inserted material code already exist in database."
        DBaseError_Admin_Osnovno_NARUCITELJI_NameExits = "Inserted client's name already exist in database."
        DBaseError_Admin_Osnovno_TVRTKE_NameExits = "Inserted company name already exist in database."
        DBaseError_Admin_Osnovno_TouchScreenGrupaExists = "Inserted Touch screen name group already exist in database."
        DBaseError_Admin_Osnovno_TeraseExists = "Inserted Terrace name already exist in database."
        DBaseError_Admin_Osnovno_NapomenaExists = "Inserted notes already exist in database."
        ' These two texts cover a duplicate administrator password and a duplicate cash drawer
        ' name.
        DBaseError_Admin_Servis_UpdatePasswordAlreadyExists = "Inserted password for administrator already exist in database."
        DBaseError_Admin_Servis_UpdateKasaAlreadyExists = "Inserted cash drawer name already exist in database."
        ' Sequence name and sequence sign each have their own duplicate text.
        DBaseError_Admin_Osnovno_SlijedNameExists = "Inserted sequence name already exist in database."
        DBaseError_Admin_Osnovno_SlijedOznakaExists = "Inserted sequence sign already exist in database."
        ' This pair covers a duplicate administrator name and a duplicate entry for the password
        ' variable. Keep the two texts distinct so the clashing field stays clear.
        DBaseError_Admin_DuplicateName = "Error saving data. There is already administrator with inserted name!"
        DBaseError_Admin_DuplicatePassword = "Error saving data. There is already administrator with inserted code!"

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++        
        DBaseError_Kon_ExitRacun_Error_NotExists = "Error in saving open bills. Id doesn not exist in system any more (probably been deleted from another location in network mode work). Open bill will be re-created!"
    End Sub

End Module
