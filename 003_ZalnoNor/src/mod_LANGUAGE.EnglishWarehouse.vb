' Fills a set of shared string variables with English wording for the warehouse screens. These
' cover the lists and editors for invoices, deductions and deliveries, their item and header
' dialogs, the availability check, the export to an external system, the material card, warehouse
' status, the supply-and-consumption report and inventory. One parameterless Sub does all the work
' by plain assignment: it reads nothing and returns nothing, so the assignments are independent
' and their order carries no meaning. The target variables are declared outside this file, and
' because the module is Partial, other parts of it may live in other files.
Partial Public Module mod_LANGUAGE

    ''' <summary>
    ''' A Sub with no access modifier in a module is Public by default, so any code in the project
    ''' can call it. Each call overwrites every variable named below with a fixed literal, and
    ''' variables not named here keep whatever they held before. Running it twice writes the same
    ''' values again.
    ''' </summary>
    Sub SetLanguage_ENGLISH_SKLADISTE()

        ' The three list headings sit in separate variables, one per document kind, so changing
        ' one leaves the others as they are.
        frm_Sklad_List_PrimOtpisIzdat_Primka_MainLabel = "INVOICES LIST"
        frm_Sklad_List_PrimOtpisIzdat_Otpis_MainLabel = "DEDUCTIONS LIST"
        frm_Sklad_List_PrimOtpisIzdat_Izdatnice_MainLabel = "DELIVERIES LIST"

        ' Each list's key hints are split across a _1 and a _2 string. The split point only
        ' divides the text, so a key can move between the two strings without changing the full
        ' hint. Only the invoice list text offers F4 search by number, and only the deduction list
        ' text offers F10.
        frm_Sklad_List_PrimOtpisIzdat_Primka_Foption_1 = "F2 - Order    F4 - Search by number    F6 - Edit invoice"
        frm_Sklad_List_PrimOtpisIzdat_Primka_Foption_2 = " F7 - Print    ENTER - Invoice details    ESC - Exit"
        frm_Sklad_List_PrimOtpisIzdat_Otpis_Foption_1 = "F2 - Order    F6 - Change deduction    F7 - Print"
        frm_Sklad_List_PrimOtpisIzdat_Otpis_Foption_2 = "F10 - Auto allowed deduction    ENTER - Deduction details    ESC - Exit"
        frm_Sklad_List_PrimOtpisIzdat_Izdatnice_Foption_1 = "F2 - Order    F6 - Edit delivery"
        frm_Sklad_List_PrimOtpisIzdat_Izdatnice_Foption_2 = "F7 - Print    ENTER - Delivery details    ESC - Exit"

        ' Count captions end with a colon and hold no number. Any count shown beside them is not
        ' part of these strings.
        frm_Sklad_List_PrimOtpisIzdat_Primka_NrOf_Static = "Nr. of invoices in list:"
        frm_Sklad_List_PrimOtpisIzdat_Otpis_NrOf_Static = "Nr. of deductions in list:"
        frm_Sklad_List_PrimOtpisIzdat_Izdatnica_NrOf_Static = "Nor. of deliveries in list:"

        ' Texts ending in a question mark are worded as yes/no prompts, while the NOT_OK texts
        ' state a refusal. All are plain literals with no placeholders, so nothing here can carry
        ' a document number or other value into the message.
        frm_Sklad_List_PrimOtpisIzdat_Primke_MsgBox_ISPRAVAK = "Change selected invoice?"
        frm_Sklad_List_PrimOtpisIzdat_Primke_MsgBox_IZMJENA_NOT_OK = "Correction of selected invoice isn't possible. There is loaded invoice already!"
        frm_Sklad_List_PrimOtpisIzdat_Otpis_MsgBox_ISPRAVAK = "Change selected deduction?"
        frm_Sklad_List_PrimOtpisIzdat_Otpis_MsgBox_IZMJENA_NOT_OK = "Correction of selected deduction isn't possible. There is loaded deduction already!"
        ' One auto-deduction text reports that the chosen period produced no items, and the next
        ' asks for confirmation. The POSTOJI text says the action stops because an editable
        ' deduction already exists.
        frm_Sklad_List_PrimOtpisIzdat_Otpis_MsgBox_AUTO_OTPIS_EMPTY = "Auto allowed deduction for selected period does not contain any item!"
        frm_Sklad_List_PrimOtpisIzdat_Otpis_MsgBox_AUTO_OTPIS = "Create allowed deduction?"
        frm_Sklad_List_PrimOtpisIzdat_Otpis_MsgBox_POSTOJI_NEPROKNJIZENI_OTPIS = "Action is stopped. There is already editable deduction in system!"
        frm_Sklad_List_PrimOtpisIzdat_Izdatnica_MsgBox_ISPRAVAK = "Change selected delivery?"
        frm_Sklad_List_PrimOtpisIzdat_Izdatnica_MsgBox_IZMJENA_NOT_OK = "Correction of selected delivery isn't possible. There is loaded delivery already!"

        ' Invoice editor wording: two main labels, one for creating and one for viewing, then a
        ' read-only pair and an edit pair of key hints. ReadOnly1 is an empty string, so the whole
        ' read-only hint sits in ReadOnly2.
        frm_Primka_MainLabel_KREIRANJE_PRIMKE = "CREATE INVOICE"
        frm_Primka_MainLabel_PREGLED_PRIMKE = "INVOICE OVERVIEW"
        frm_Primka_F_Option_ReadOnly1 = ""
        frm_Primka_F_Option_ReadOnly2 = "F2 - List order    F7 - Print    ESC - Exit"
        frm_Primka_F_Option_Edit1 = "F2 - List order    F4 - Header definition    F5 - Insert material    F6 - Change material    F7 - Copy Tot.val."
        frm_Primka_F_Option_Edit2 = "F8 - Delete material    F9 - Insert invoice in system    F12 - Delete invoice    ENTER - Material details    ESC - Exit"
        ' Confirmation prompts for deleting a line, deleting the invoice, inserting it into the
        ' system and leaving without saving. They are all phrased as questions.
        frm_Primka_DelSirovina_ASK = "Delete selected material from invoice?"
        frm_Primka_PonistiPrimku_ASK = "Do you want to delete this invoice?"
        frm_Primka_KnjiziPrimku_ASK = "Do you want to insert invoice in system?"
        frm_Primka_AskToExit_PORUKA_BEZ_SNIMANJA_PROMJENA = "Do you want to exit invoice editing?"
        frm_Primka_CopyTotalValues_ASK = "Copy total values into invoice header?"
        ' The two NeKnjizi texts each name one condition under which their wording refuses
        ' insertion: no booking date, or no material lines.
        frm_Primka_NeKnjizi_NEMA_DATUM_KNJIZENJA = "Inserting invoice in system not allowed. Define book entry date!"
        frm_Primka_NeKnjizi_NEMA_STAVKI = "Inserting invoice in system not allowed. Invoice doesn't contain any material!"

        ' Delivery editor wording follows the same label and hint-pair layout as the invoice
        ' editor. Its read-only hint also offers F4 export as invoice, and its edit hint uses F7
        ' for adding from article.
        frm_Izdatnica_MainLabel_IZMJENA_IZDATNICE = "DELIVERY EDIT"
        frm_Izdatnica_MainLabel_PREGLED_IZDATNICE = "DELIVERY OVERVIEW"
        frm_Izdatnica_F_Option_ReadOnly1 = ""
        frm_Izdatnica_F_Option_ReadOnly2 = "F2 - List order    F4 - Export as invoice    F7 - Print    ESC - Exit"
        frm_Izdatnica_F_Option_Edit1 = "F2 - List order    F4 - Header definition    F5 - Insert material    F6 - Change material    F7 - Add from article"
        frm_Izdatnica_F_Option_Edit2 = "F8 - Delete material    F9 - Insert delivery in system    F12 - Delete delivery    ENTER - Material details    ESC - Exit"
        frm_Izdatnica_DelSirovina_ASK = "Delete selected material from delivery?"
        frm_Izdatnica_PonistiIzdatnicu_ASK = "Do you want to delete this delivery?"
        frm_Izdatnica_KnjiziPrimku_ASK = "Do you want to insert delivery in system?"
        frm_Izdatnica_AskToExit_PORUKA_BEZ_SNIMANJA_PROMJENA = "Do you want to exit editing delivery?"
        ' The Knjizenje refusal texts cover a missing date, a missing remote location, an empty
        ' list and no external databases defined. AddSirovinaNorAlowed_EmptyData refuses adding
        ' material while the delivery date is unset.
        frm_Izdatnica_Knjizenje_NemaDatuma = "Insert delivery in system not allowed. Define delivery date."
        frm_Izdatnica_Knjizenje_NemaMjestaOtpreme = "Insert delivery in system not allowed. Define remote location."
        frm_Izdatnica_Knjizenje_NemaStavki = "Insert delivery in system not allowed. Delivery doesn't contain any material in list."
        frm_Izdatnica_AddSirovinaNorAlowed_EmptyData = "Inserting material not allowed. Date of delivery not set."
        frm_Izdatnica_Knjizenje_NemaExternihBaza = "Action is stopped. There is no external databases defined in Blue POS system."
        ' ExportPrimkaDescription is a fixed description literal in capitals, and ExportPrimka_OK
        ' is the success message for the export.
        frm_Izdatnica_ExportPrimkaDescription = "AUTO IMPORT FROM DELIVERY"
        frm_Izdatnica_ExportPrimka_OK = "Delivery has been successfully imported into external Blue POS system as invoice."

        ' Deduction editor wording, again with create/view labels and two hint pairs. Here F7
        ' means insert from article, while the invoice editor text uses F7 to copy total values.
        ' The same key is worded differently per screen, so each screen's hint must be edited on
        ' its own.
        frm_Otpis_MainLabel_IZMJENA_OTPISA = "EDIT DEDUCTION"
        frm_Otpis_MainLabel_PREGLED_OTPISA = "DEDUCTION OVERVIEW"
        frm_Otpis_F_Option_ReadOnly1 = ""
        frm_Otpis_F_Option_ReadOnly2 = "F2 - List order    F7 - Print    ESC - Exit"
        frm_Otpis_F_Option_Edit1 = "F2 - List order    F4 - Header definition    F5 - Insert material    F6 - Change material    F8 - Delete material"
        frm_Otpis_F_Option_Edit2 = "F7 - Insert from article    F9 - Insert in system    F12 - Delete deduction    ENTER - Material details    ESC - Exit"
        frm_Otpis_DelSirovina_ASK = "Delete selected material from deduction?"
        frm_Otpis_PonistiOtpis_ASK = "Delete deduction?"
        frm_Otpis_KnjiziOtpis_ASK = "Do you want to insert deduction in system?"
        frm_Otpis_AskToExit_PORUKA_BEZ_SNIMANJA_PROMJENA = "Exit deduction?"

        ' The three refusal texts cover a missing deduction date, no material lines and adding
        ' material before the date is set. AutoOtpis_Napomena is a fixed note literal.
        frm_Otpis_Knjizenje_NemaDatuma = "Insert deduction in system not allowed. Define deduction date!"
        frm_Otpis_Knjizenje_NemaStavki = "Insert deduction in system not allowed. Insert at least one material!"
        frm_Otpis_AddSirovinaNorAlowed_EmptyData = "Inserting material not allowed. Date of deduction is not set."
        frm_Otpis_AutoOtpis_Napomena = "Auto created allowed deduction."

        ' Wording for the invoice line dialog. Caption is the window title, and the GBox strings
        ' name its sections: material, purchase, rebate, VAT group, main price and totals.
        str_frmPrimkaItem_Caption = "Purchase details in invoice"
        str_frmPrimkaItem_GBox_SIROVINA = "Material info"
        str_frmPrimkaItem_GBox_NABAVA = "Purchase"
        str_frmPrimkaItem_GBox_RABAT = "Rebate"
        str_frmPrimkaItem_GBox_PDV_GRUPA = "VAT group"
        str_frmPrimkaItem_GBox_JED_CIJENE = "Main price"
        str_frmPrimkaItem_GBox_UKUPNO = "Total values"

        ' Each Keyboard string asks for exactly one value and ends with a full stop. The VPC term
        ' is kept as written inside the text.
        str_frmPrimkaItem_Keyboard_OSN_NAB_CIJENA = "Insert main base value."
        str_frmPrimkaItem_Keyboard_KOLICINA = "Insert quantity."
        str_frmPrimkaItem_Keyboard_RABAT_POSTO = "Insert percentage of rebate."
        str_frmPrimkaItem_Keyboard_TOT_OSNOVICA = "Insert base value."
        str_frmPrimkaItem_Keyboard_TOT_UKUPNO = "Insert total value."
        str_frmPrimkaItem_Keyboard_TOT_POV_NAK = "Insert total return value."
        str_frmPrimkaItem_Keyboard_JED_CIJENA_NETTO = "Insert basic (VPC) price."

        ' Two hint sets: the general one, and a PDV_GRUPA variant that adds F4 to choose VAT and
        ' BACKSPACE to delete it. ReadOnly holds only the exit key.
        str_frmPrimkaItem_Foptions_1 = "ENTER - Continue    ESC - Quit"
        str_frmPrimkaItem_Foptions_2 = "F5 - info    F9 - Save changes"
        str_frmPrimkaItem_ReadOnly = "ESC - Exit"

        str_frmPrimkaItem_Foptions_PDV_GRUPA_1 = "F9 - Save changes   ENTER - Continue   ESC - Quit"
        str_frmPrimkaItem_Foptions_PDV_GRUPA_2 = "F5 - info   F4 - Choose VAT   BACKSPACE - Delete VAT"

        ' Delivery line dialog. Caption and GBox_SIROVINA hold identical text, so changing one
        ' does not change the other.
        str_frmIzdatnicaItem_Caption = "Material info"
        str_frmIzdatnicaItem_GBox_SIROVINA = "Material info"
        str_frmIzdatnicaItem_GBox_PDV_GRUPA = "VAT group"
        str_frmIzdatnicaItem_GBox_CJENIK_DOSADASNJA_NABAVA = "Info on material purchasing"
        str_frmIzdatnicaItem_GBox_CJENIK_KOLICINA = "Price and quantity info"
        str_frmIzdatnicaItem_GBox_UKUPNO = "Total values"

        ' Prompts for the delivery line values. The quantity prompt here says sold quantity,
        ' unlike the plain quantity prompt in the deduction line dialog.
        str_frmIzdatnicaItem_Keyboard_OSNOVNA_CIJENA = "Insert regular price."
        str_frmIzdatnicaItem_Keyboard_KOLICINA = "Insert sold quantity."
        str_frmIzdatnicaItem_Keyboard_UKUPNO_OSNOVICA = "Insert total base value."
        str_frmIzdatnicaItem_Keyboard_UKUPNO_TOTAL = "Insert total value."
        str_frmIzdatnicaItem_Keyboard_UKUPNO_POV_NAK = "Insert total return value."

        str_frmIzdatnicaItem_Foptions_1 = "ENTER - Continue    ESC - Quit"
        str_frmIzdatnicaItem_Foptions_2 = "F9 - Save changes"
        str_frmIzdatnicaItem_ReadOnly = "ESC - Exit"

        ' The VAT-group hint for delivery lines says BACK where the deduction counterpart says
        ' BACKSPACE. Each literal is independent, so the two can be worded differently.
        str_frmIzdatnicaItem_Foptions_PDV_GRUPA_1 = "F9 - Save changes    ENTER - Continue    ESC - Quit"
        str_frmIzdatnicaItem_Foptions_PDV_GRUPA_2 = "F4 - Choose VAT group    BACK - Delete VAT group"

        ' A single message that stops the action when the quantity is zero.
        str_frmIzdatnicaItem_MsgBox_KolicinaNula = "Action is stopped. Amount can not be zero."

        ' Deduction line dialog, almost word for word the same as the delivery one, but stored in
        ' its own variables.
        str_frmOtpisItem_Caption = "Material info"
        str_frmOtpisItem_GBox_SIROVINA = "Material info"
        str_frmOtpisItem_GBox_PDV_GRUPA = "VAT group"
        str_frmOtpisItem_GBox_CJENIK_DOSADASNJA_NABAVA = "Info on material purchasing"
        str_frmOtpisItem_GBox_CJENIK_KOLICINA = "Info on price and quantity"
        str_frmOtpisItem_GBox_UKUPNO = "Total values"

        str_frmOtpisItem_Keyboard_OSNOVNA_CIJENA = "Insert regular price."
        str_frmOtpisItem_Keyboard_KOLICINA = "Insert quantity."
        str_frmOtpisItem_Keyboard_UK_OSNOVICA = "Insert base value."
        str_frmOtpisItem_Keyboard_UK_TOTAL = "Insert total value."
        str_frmOtpisItem_Keyboard_UK_POV_NAK = "Insert total return value."

        str_frmOtpisItem_Foptions_1 = "ENTER - Continue    ESC - Quit"
        str_frmOtpisItem_Foptions_2 = "F9 - Save changes"
        str_frmOtpisItem_ReadOnly = "ESC - Exit"

        str_frmOtpisItem_Foptions_PDV_GRUPA_1 = "F9 - Save changes    ENTER - Continue    ESC - Quit"
        str_frmOtpisItem_Foptions_PDV_GRUPA_2 = "F4 - Choose VAT group    BACKSPACE - Delete VAT group"

        ' Availability check wording. There are two main labels, one for some materials missing
        ' and one for all available, three statistic captions, and two hint strings: one offers F9
        ' to close the bill, the other only ESC.
        frmSklad_ProvjeraDostupnosti_Caption = "Warehouse availability"
        frmSklad_ProvjeraDostupnosti_Lbl_Main_NEDOSTUPNI = "THERE ARE MATERIALS WHICH ARE NOT AVAILABLE ON WAREHOUSE"
        frmSklad_ProvjeraDostupnosti_Lbl_Main_DOSTUPNI = "ALL MATERIALS ARE AVAILABLE ON WAREHOUSE"
        frmSklad_ProvjeraDostupnosti_Lbl_Description = "A list of raw materials related to the current bill with information of warewhouse availability."
        frmSklad_ProvjeraDostupnosti_LblStat_1 = "Number of materials for bill:"
        frmSklad_ProvjeraDostupnosti_LblStat_2 = "Available materials:"
        frmSklad_ProvjeraDostupnosti_LblStat_3 = "Unavailable materials:"
        frmSklad_ProvjeraDostupnosti_F_Option_CLOSE_BILL = "F9 - Close bill    ESC - Cancel"
        frmSklad_ProvjeraDostupnosti_F_Option_INFO_ONLY = "ESC - Exit"

        ' Export summary wording. The Description_OK and Description_ERROR texts describe the two
        ' outcomes of the material check, and the FOption pair matches them: ERROR offers only
        ' ESC, while OK adds F9 to create the invoice.
        frmSklad_ExportPrimkaInfo_Caption = "INVOICE DETAILS FOR EXPORT"
        frmSklad_ExportPrimkaInfo_Description_OK = "All raw materials in the list are passed test with external system and export procedure is allowed."
        frmSklad_ExportPrimkaInfo_Description_ERROR = "All raw materials in the list are not passed test with external system and export procedure is not allowed!"
        frmSklad_ExportPrimkaInfo_LblMain = "LIST OF MATERIALS AND QUANTITY TO BE EXPORRTED TO BLUE POS EXTERNAL POS SYSTEM IN THE FORM OF INVOICE"
        ' Four statistic captions, each ending with a colon, for the total, material errors, tax
        ' group errors and the target system.
        frmSklad_ExportPrimkaInfo_LblStat_1 = "Total materials number:"
        frmSklad_ExportPrimkaInfo_LblStat_2 = "Material errors:"
        frmSklad_ExportPrimkaInfo_LblStat_3 = "TAX goups errors:"
        frmSklad_ExportPrimkaInfo_LblStat_4 = "External system for importing invoice:"
        frmSklad_ExportPrimkaInfo_FOption_ERROR = "ESC - Exit"
        frmSklad_ExportPrimkaInfo_FOption_OK = "F9 - Create invoice    ESC - Cancel"
        frmSklad_ExportPrimkaInfo_MagBox_Create_ASK = "Create invoice in external Blue POS system?"

        ' Material card wording. Its LblStat captions are numbered 3 to 8 and this Sub assigns no
        ' _1 or _2 for this screen. They pair up as start and end values for amount, average price
        ' and financial state.
        frm_MatKartica_List_MainDesc = "MATERIAL CARD"
        frm_MatKartica_List_Foptions_1 = "F1 - Graph    F5 - Graph text    F6 - Total graph view    (+/-) - Zoom graph    ENTER - Document details"
        frm_MatKartica_List_Foptions_2 = "(<-/->) - Graph movement    F7 - Print    F8 - Graph home    F9 - Graph end    F12 - Edit document    ESC - Exit"
        frm_MatKartica_List_Chart_Empty = "No info for selected report in Blue POS system."
        frm_MatKartica_List_LblStat_3 = "Start warehouse amount:"
        frm_MatKartica_List_LblStat_4 = "Start average price:"
        frm_MatKartica_List_LblStat_5 = "Start fin. warehouse:"
        frm_MatKartica_List_LblStat_6 = "End warehouse amount:"
        frm_MatKartica_List_LblStat_7 = "End average price:"
        frm_MatKartica_List_LblStat_8 = "End fin. warehouse:"

        ' Six capitalised labels, one per movement kind: daily sale, invoice, deduction, delivery,
        ' inventory and bill.
        frm_MatKartica_Cls_DNEVNI_UTROSAK = "DAILY SALE"
        frm_MatKartica_Cls_NABAVA = "INVOICE"
        frm_MatKartica_Cls_OTPIS = "DEDUCTION"
        frm_MatKartica_Cls_IZDATNICA = "DELIVERY"
        frm_MatKartica_Cls_INVENTURA = "INVENTORY"
        frm_MatKartica_Cls_RACUN = "BILL"

        ' Warehouse status wording. There are two main strings for the basic and detailed views,
        ' and the key hints span three strings instead of two.
        frm_StanjeSklad_TRENUTNO_STANJE = "For current day"
        frm_StanjeSklad_MainString_OSNOVNO = "WAREHOUSE STATUS - BASIC"
        frm_StanjeSklad_MainString_DETALJNO = "WAREHOUSE STATUS - DETAILS"
        frm_StanjeSklad_StatLabel = "Total financial buying VPC value:"
        frm_StanjeSklad_Foption_1 = "F1 - Graph    F2 - Order     F3 - Material groups    F4 - Material category    F5 - Graph text"
        frm_StanjeSklad_Foption_2 = "F6 - Total graph view    (+/-) - Zoom graph    (<-/->) - Graph movement    F7 - Print    F8 - Graph home"
        frm_StanjeSklad_Foption_3 = "F9 - Graph end    F11 - Cancel search    F12 - Filter    ENTER - Material details    ESC - Exit"
        frm_StanjeSklad_CountLabel = "Number of materials in list:"
        frm_StanjeSklad_GrupaSirReset = "Clear group"
        frm_StanjeSklad_Chart_Empty = "No info for selected report in Blue POS system."
        ' The three filter option texts: no filter, below minimum and below zero.
        frm_StanjeSklad_FilterOption_BEZ_FILTERA = "No filter"
        frm_StanjeSklad_FilterOption_ISPOD_MIN_VRIJEDNOSTI = "Amount below min."
        frm_StanjeSklad_FilterOption_ISPOD_NULTE_VRIJEDNOSTI = "Amount below zero"

        ' Supply-and-consumption report wording. It has two statistic captions, three hint strings
        ' and an empty-chart message whose text matches the ones for the material card and
        ' warehouse status.
        frm_Sklad_PosObr_NabavaUtrosakDoDana_MainString = "SUPPLY AND CONSUMPTION OF MATERIALS"
        frm_Sklad_PosObr_NabavaUtrosakDoDana_LblStat_1 = "Tot.Fin. purchase value:"
        frm_Sklad_PosObr_NabavaUtrosakDoDana_LblStat_2 = "Tot. consumption Fin. value:"
        frm_Sklad_PosObr_NabavaUtrosakDoDana_Foptions_1 = "F2 - Order    F3 Materials group    F4 - Materials category"
        frm_Sklad_PosObr_NabavaUtrosakDoDana_Foptions_2 = "F1 - Graph    F5 - Graph text    F6 - Total graph view    (+/-) - Zoom graph    (<-/->) - Graph movement"
        frm_Sklad_PosObr_NabavaUtrosakDoDana_Foptions_3 = "F7 - Print    F8 - Graph home    F9 - Graph end    ENTER - Material details    ESC - Exit"
        frm_Sklad_PosObr_NabavaUtrosakDoDana_Chart_Empty = "No info for selected report in Blue POS system."

        ' Invoice header dialog. Its hint pairs come in three variants: Rest for plain fields,
        ' Dobavljac for the supplier field with F4 and BACK, and Calendar for the date field with
        ' F4. The Foptiopns part of the names is used as spelled.
        frm_Primka_Zaglavlje_Main = "INVOICE HEADER"
        frm_Primka_Zaglavlje_Foptiopns_Rest_1 = "ENTER - Continue"
        frm_Primka_Zaglavlje_Foptiopns_Rest_2 = "F9 - Save changes    ESC - Quit"
        frm_Primka_Zaglavlje_Foptiopns_Dobavljac_1 = "F4 - Select supplier    BACK - Clear supplier"
        frm_Primka_Zaglavlje_Foptiopns_Dobavljac_2 = "F9 - Save changes    ENTER - Continue    ESC - Quit"
        frm_Primka_Zaglavlje_Foptiopns_Calendar_1 = "F4 - Select date    ENTER - Continue"
        frm_Primka_Zaglavlje_Foptiopns_Calendar_2 = "F9 - Save changes    ESC - Quit"
        ' Header prompts, one value each, ending with a full stop.
        frm_Primka_Zaglavlje_Keyboard_BROJ_PRIMKE = "Insert invoice number."
        frm_Primka_Zaglavlje_Keyboard_POVRATNA_NAKNADA = "Insert return amount value."
        frm_Primka_Zaglavlje_Keyboard_OSNOVICA = "Insert base value."
        frm_Primka_Zaglavlje_Keyboard_PDV = "Insert value VAT-a."
        frm_Primka_Zaglavlje_Keyboard_UKUPNO = "Insert total value."
        frm_Primka_Zaglavlje_Keyboard_NAPOMENA = "Insert note for invoice."

        ' Deduction header dialog, with only the Rest and Calendar hint variants plus two prompts.
        frm_Otpis_Zaglavlje_Main = "DEDUCTION HEADER"
        frm_Otpis_Zaglavlje_Foptiopns_Rest_1 = "ENTER - Continue"
        frm_Otpis_Zaglavlje_Foptiopns_Rest_2 = "F9 - Save changes    ESC - Quit"
        frm_Otpis_Zaglavlje_Foptiopns_Calendar_1 = "F4 - Select date    ENTER - Continue"
        frm_Otpis_Zaglavlje_Foptiopns_Calendar_2 = "F9 - Save changes    ESC - Quit"
        frm_Otpis_Zaglavlje_Keyboard_OPIS = "Insert description for deduction."
        frm_Otpis_Zaglavlje_Keyboard_NAPOMENA = "Insert note for deduction."

        ' Delivery header dialog. MjOtpreme is its third hint variant for the location field, and
        ' its Calendar_1 text lists ENTER before F4, unlike the other two headers.
        frm_Izdatnica_Zaglavlje_Main = "DELIVERY HEADER"
        frm_Izdatnica_Zaglavlje_Foptiopns_Rest_1 = "ENTER - Continue"
        frm_Izdatnica_Zaglavlje_Foptiopns_Rest_2 = "F9 - Save changes    ESC - Quit"
        frm_Izdatnica_Zaglavlje_Foptiopns_MjOtpreme_1 = "F4 - Select location    BACK - Clear location"
        frm_Izdatnica_Zaglavlje_Foptiopns_MjOtpreme_2 = "F9 - Save changes    ENTER - Continue    ESC - Quit"
        frm_Izdatnica_Zaglavlje_Foptiopns_Calendar_1 = "ENTER - Continue    F4 - Select date"
        frm_Izdatnica_Zaglavlje_Foptiopns_Calendar_2 = "F9 - Save changes    ESC - Quit"
        frm_Izdatnica_Zaglavlje_Keyboard_OPIS = "Insert description for delivery."
        frm_Izdatnica_Zaglavlje_Keyboard_NAPOMENA = "Insert note for delivery."

        ' Inventory screen wording. ReadOnly_1 is an empty string, so the whole hint, including F9
        ' print empty, sits in ReadOnly_2.
        frm_inventura_LblMain = "INVENTORY"
        frm_inventura_F_opt_ReadOnly_1 = ""
        frm_inventura_F_opt_ReadOnly_2 = "F2 - Order    F7 - Print    F9 - Print empty    ESC - Exit"
        frm_inventura_Gridcaption_COUNT = "Nr. of materials in list:"
        ' Messages for no material available, a finished auto insert and a delete prompt.
        frm_inventura_msgBox_NoSirovina = "System doesn't have any material in the list."
        frm_inventura_msgBox_insertSirDone = "Auto insert of materials successfully finished."
        frm_inventura_msgBox_DelSirovina_ASK = "Delete material from inventory?"

        ' Inventory list wording. Its hints offer F12 auto correction, which no other hint in this
        ' Sub names.
        frm_inventura_List_LblMain = "LIST OF INVENTORIES"
        frm_inventura_List_Fopt_1 = "F6 - Edit inventory    F7 - Print"
        frm_inventura_List_Fopt_2 = "F12 - Auto correction    ENTER - Inventory details    ESC - Exit"
        frm_inventura_List_GridCaption_ItemNr = "Nr. of inventories in list:"

        ' Inventory line dialog. Two main labels separate adding from editing, and six prompts
        ' cover quantity, price and difference values.
        frm_inventura_SirDet_Caption = "Material details"
        frm_inventura_SirDet_LblMain_INSERT = "ADDING MATERIAL TO INVENTORY"
        frm_inventura_SirDet_LblMain_EDIT = "EDIT MATERIAL IN INVENTORY"
        frm_inventura_SirDet_Fopt_1 = "F9 - Save changes"
        frm_inventura_SirDet_Fopt_2 = "ENTER - Continue    ESC - Quit"
        frm_inventura_SirDet_Keyboard_ZAT_KOLICINA = "Insert existing material quantity"
        frm_inventura_SirDet_Keyboard_NAB_CIJENA = "Insert average material buying price"
        frm_inventura_SirDet_Keyboard_RAZLIKA_POVRATNA_NAKNADA = "Insert return value dierence."
        frm_inventura_SirDet_Keyboard_KOLICINA_RAZLIKA = "Insert amount diference."
        frm_inventura_SirDet_Keyboard_FIN_STANJE_ZATECENO = "Insert existing fin. state."
        frm_inventura_SirDet_Keyboard_FIN_STANJE_RAZLIKA = "Insert fin. state difference."

        ' Inventory header dialog, with insert/edit labels, a plain hint pair, a calendar-focus
        ' hint pair and one note prompt.
        frm_inventura_Zagl_Caption = "Inventory header"
        frm_inventura_Zagl_LblMain_INSERT = "INSERT INVENTORY"
        frm_inventura_Zagl_LblMain_EDIT = "EDIT INVENTORY"
        frm_inventura_Zagl_Fopt_1 = "F9 - Save changes"
        frm_inventura_Zagl_Fopt_2 = "ENTER - Continue    ESC - Quit"
        frm_inventura_Zagl_Fopt_CalendarFocus_1 = "F4 - Select date    F9 - Save changes"
        frm_inventura_Zagl_Fopt_CalendarFocus_2 = "ENTER - Continue    ESC - Quit"
        frm_inventura_Keyboard_NAPOMENA = "Insert note for inventory"

    End Sub

End Module
