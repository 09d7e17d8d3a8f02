' Sets the English wording for the administration and settings screens by assigning one fixed
' string literal to each named text variable. The assignments are grouped under comments that name
' the form each group serves. The single procedure takes no arguments, reads no state, branches
' nowhere and returns nothing, so running it is the whole job. Once it has run, each name it
' assigns holds the English wording, and running it again writes the same values. Most groups
' follow one pattern: a caption or heading, a description, key-hint lines, field labels, keyboard
' prompts and message-box questions or errors.
Partial Public Module mod_LANGUAGE

    ''' <summary>
    ''' Runs top to bottom as plain assignments, with no loop, condition or error handler, so no
    ''' input can send it down a different path. Each statement replaces whatever text the name held
    ''' before, and that is how choosing English overwrites an earlier language's wording. A text
    ''' name that this procedure does not assign keeps its earlier value after the call. Being
    ''' Public in a Module, it can be called by its bare name from anywhere in the project.
    ''' </summary>
    Public Sub SetLanguage_ENGLISH_SERVIS()

        'frmSerAdministrator()
        frm_Service_Administrator_Foption = "F5 - Insert    F6 - Edit    F8 - Delete    ESC - Exit"
        frm_Service_Administrator_MainLabel = "ADMINISTRATORS LIST"
        frm_Service_Administrator_Description = "A list of administrators who have permission to access the control center of Blue POS system."
        frm_Service_Administrator_AskDelete = "Delete selected administrator?"
        ' The rule of keeping at least one administrator exists here only as message wording.
        ' Nothing in this procedure counts administrators, so if that minimum ever changes, this
        ' sentence has to be edited by hand to match.
        frm_Service_Administrator_DeleteError_LastAdmin = "Delete action is not allowed. There must be at least 1 administrator in Blue POS system."

        'frmAdmin_details()
        frm_admin_Details_LblMain = "ADMINISTRATOR DETAILS"
        ' The numeric suffixes 1 to 4 follow the order the labels read: name, code, repeated code,
        ' card. Every target is a plain string, so swapping two literals swaps the captions with
        ' no compile error. The label suffix is the only thing tying a caption to its field.
        frm_admin_Details_LblStat_1 = "Name:"
        frm_admin_Details_LblStat_2 = "Code:"
        frm_admin_Details_LblStat_3 = "Code (repeat):"
        frm_admin_Details_LblStat_4 = "RF ID card:"
        ' Key hints use the layout key, space, dash, space, action, with four spaces between
        ' entries. The key names are display text only: nothing here binds F9 or ESC, so editing a
        ' hint does not change what a key does.
        frm_admin_Details_Foptions = "ENTER - Continue    F9 - Accept changes    ESC - Exit"
        ' Each keyboard prompt is stored apart from its field label, so one field can show one
        ' caption as a label and another as an input prompt. For example, the name field is
        ' labelled "Name:" but prompts for first and last name.
        frm_admin_Details_Keyboard_IME_I_PREZIME = "Insert administrator first and last name"
        frm_admin_Details_Keyboard_PASSWORD = "Insert administrator code"
        frm_admin_Details_Keyboard_PASSWORD_REPEAT = "Repeat administrator code"
        frm_admin_Details_Keyboard_RF_ID = "Insert administrator RF ID code"
        ' The validation messages in this group share the opening "Action is stopped." followed by
        ' the reason. Keeping that opening on any new message keeps the set consistent.
        frm_admin_Details_Msg_EMPTY_NAME = "Action is stopped. Define administrator first and last name!"
        frm_admin_Details_Msg_EMPTY_PASSWORD = "Action is stopped. Define administrator code!"
        frm_admin_Details_Msg_PASSWORD_DONT_MATCH = "Action is stopped. Original and repeated code does not match!"
        ' The minimum of 3 is written in the text only, and no check here enforces it. If the
        ' required length changes, this number must be changed too, or the message will state a
        ' limit the input no longer follows.
        frm_admin_Details_Msg_PASSWORD_TO_LOW = "Action is stopped. Code must contain at least 3 numbers!"
        ' This is the same kind of text-only limit, here 5 characters for the card code. It is
        ' independent of the 3 used for the numeric code above, so changing one does not affect
        ' the other.
        frm_admin_Details_Msg_RF_ID_TO_LOW = "Action is stopped. RF ID code must contain at least 5 letters!"
        ' The duplicate warning speaks of another administrator, so its wording assumes the card
        ' code of the record being edited is not counted against itself.
        frm_admin_Details_Msg_RF_ID_DUPLICATED = "Action is stopped. RF ID code already exists in Blue POS system for another administrator!"

        'frmPodIzgledRacuna()
        str_Podes_IzgRac_Caption = "Bill layout settings"
        ' The bill layout group opens with a caption, a one-line description and a key hint. The
        ' settings that follow come in pairs sharing a stem: one ending in _main holds a short
        ' uppercase title, the other ending in _desc holds the explaining sentence.
        str_Podes_IzgRac_MainDescription = "Blue POS has option that user can define print layout of bills."
        str_Podes_IzgRac_Foptions = "ENTER - Change item    ESC - Exit"
        ' When a new layout setting is added, both halves of its pair need a literal here. A half
        ' left out keeps whatever value the name had before, which in practice means the previous
        ' language's text.
        str_Podes_IzgledRacuna_LblStat_CENTERED_HEADER_main = "BILL HEADER CENTERED"
        ' The "for POS print only" note separates POS-printer behaviour from A4 output. The
        ' centred footer setting further down carries the same qualifier.
        str_Podes_IzgledRacuna_LblStat_CENTERED_HEADER_desc = "Whether the data about the company is displayed in the middle of bill print layout (for POS print only)."
        str_Podes_IzgledRacuna_LblStat_HEADER_SHOW_COMPANY_VLASNIK_main = "SHOW COMPANY OWNER"
        str_Podes_IzgledRacuna_LblStat_HEADER_SHOW_COMPANY_VLASNIK_desc = "Whether the company owner name is displayed in the bill print layout."
        str_Podes_IzgledRacuna_LblStat_ARTIKLI_RACUNA_2_LINIJE_main = "PRINT ENTRY IN 2 ROWS"
        str_Podes_IzgledRacuna_LblStat_ARTIKLI_RACUNA_2_LINIJE_desc = "Whether in the bill article items are printed in 2 rows. This allows the correct print of articles with a longer name."
        str_Podes_IzgledRacuna_LblStat_ZKI_JIR_2_LINIJE_main = "PRINT ZKI AND JIR IN 2 ROWS"
        str_Podes_IzgledRacuna_LblStat_ZKI_JIR_2_LINIJE_desc = "Whether ZKI and JIR numbers are printed in 2 rows. This may avoid a potential error that these numbers are not fully visible in the bill layout."
        str_Podes_IzgledRacuna_LblStat_AUTO_LADICA_main = "AUTO OPEN CASH DRAWER"
        ' The driver qualifier splits printers into those driven directly and those printing
        ' through the operating system driver, and this option is described as covering only the
        ' first kind. The logo, bill image and bar code options carry the opposite qualifier.
        str_Podes_IzgledRacuna_LblStat_AUTO_LADICA_desc = "Whether cash drawer automatically opens after each bill print. This option is not applied for printers that uses widnows driver for printing."
        str_Podes_IzgledRacuna_LblStat_SHOW_STOL_NUMBER_main = "SHOW TABLE SIGN"
        str_Podes_IzgledRacuna_LblStat_SHOW_STOL_NUMBER_desc = "Whether the table sign (number) is displayed in the bill print layout."
        str_Podes_IzgledRacuna_LblStat_SHOW_STOL_NAME_main = "SHOW TABLE NAME"
        str_Podes_IzgledRacuna_LblStat_SHOW_STOL_NAME_desc = "Whether the table name is displayed in the bill print layout."
        str_Podes_IzgledRacuna_LblStat_SHOW_KONOBAR_NAME_main = "SHOW WAITER'S NAME"
        str_Podes_IzgledRacuna_LblStat_SHOW_KONOBAR_NAME_desc = "Whether the waiter's name is displayed in the bill print layout."
        str_Podes_IzgledRacuna_LblStat_SHOW_KASA_main = "SHOW C.REGISTER SIGN"
        str_Podes_IzgledRacuna_LblStat_SHOW_KASA_desc = "Whether the cash register sign is displayed in the bill print layout."
        str_Podes_IzgledRacuna_LblStat_SHOW_OSOBA_main = "SHOW PERSON NAME"
        str_Podes_IzgledRacuna_LblStat_SHOW_OSOBA_desc = "Whether the person name is displayed in the bill print layout."
        str_Podes_IzgledRacuna_LblStat_CENTERED_BOTTOM_main = "FOOTER TEXT CENTERED"
        str_Podes_IzgledRacuna_LblStat_CENTERED_BOTTOM_desc = "Whether the bill footer text is displayed in the middle of bill print layout (for POS print only)."
        str_Podes_IzgledRacuna_LblStat_GRUPIRANJE_STAVKI_main = "BILL ITEMS GROUPING"
        ' Grouping is described as merging items that match on both price and tax group. Two items
        ' with the same price but different tax groups stay on separate lines under this
        ' description.
        str_Podes_IzgledRacuna_LblStat_GRUPIRANJE_STAVKI_desc = "Option for grouping bill items with the same price and tax group in print layout."
        str_Podes_IzgledRacuna_LblStat_SHOW_DORLAVIO_INFO_main = "SHOW MANUFACTURER NAME"
        str_Podes_IzgledRacuna_LblStat_SHOW_DORLAVIO_INFO_desc = "Whether at the bottom of the bill print layout shows the name of the manufacturer."
        str_Podes_IzgledRacuna_LblStat_TEXT_VALJANOST_RACUNA_main = "BILL VALIDATION TEXT"
        str_Podes_IzgledRacuna_LblStat_TEXT_VALJANOST_RACUNA_desc = "Bill validation text that is displayed on the bill print layout."
        str_Podes_IzgledRacuna_LblStat_SHOW_VALJANOST_RACUNA_main = "BILL VALIDATION TEXT DISPLAY"
        ' The description encodes four numeric choices. Worked through: 0 hides the validation
        ' text, 1 shows it on POS print, 2 on both POS and A4, and 3 on A4 only. These meanings
        ' exist only in this sentence, so a change to the codes has to be reflected here by hand.
        str_Podes_IzgledRacuna_LblStat_SHOW_VALJANOST_RACUNA_desc = "Defining on which cindition bill validation text will be displayed. Available options are: 0 - No display, 1 - Display on POS print layout, 2 - Display on POS and A4 print layout, 3 - Display on A4 print layout."
        str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_1_main = "END TEXT (FIRST)"
        ' The three end texts are numbered first to third, and only the second has BOLD in its
        ' title. The matching _desc sentences are identical apart from the ordinal.
        str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_1_desc = "Arbitrary text (first) that is displayed on the bottom of the bill print layout."
        str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_2_main = "END TEXT (SECOND) BOLD"
        str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_2_desc = "Arbitrary text (second) that is displayed on the bottom of the bill print layout."
        str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_3_main = "END TEXT (THIRD)"
        str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_3_desc = "Arbitrary text (third) that is displayed on the bottom of the bill print layout."
        str_Podes_IzgledRacuna_LblStat_PRINT_RACUN_DUPLO_main = "DOUBLE BILL PRINT"
        ' This describes a single print action producing two copies. It is a separate option from
        ' the later one that marks reprints as copies.
        str_Podes_IzgledRacuna_LblStat_PRINT_RACUN_DUPLO_desc = "Whether the printing bill action will print 2 copies of the bill."
        ' Three images follow the same trio: a show flag, a width and a height. The trios are
        ' company logo, bill image and bar code, and each show flag notes that it applies to
        ' driver-based printers only.
        str_Podes_IzgledRacuna_LblStat_SHOW_IMAGE_LOGO_main = "PRINT COMPANY LOGO"
        str_Podes_IzgledRacuna_LblStat_SHOW_IMAGE_LOGO_desc = "Whether the company logo image is displayed in the bill print layout (only for windows driver printers)."
        ' The width and height entries state no unit in their text. A unit would have to be added
        ' to these sentences if users need one.
        str_Podes_IzgledRacuna_LOGO_WIDTH_main = "IMAGE LOGO WIDTH"
        str_Podes_IzgledRacuna_LOGO_WIDTH_desc = "Width of company logo image that is printed."
        str_Podes_IzgledRacuna_LOGO_HEIGHT_main = "IMAGE LOGO HEIGTH"
        str_Podes_IzgledRacuna_LOGO_HEIGHT_desc = "Heigth of company logo image that is printed."
        str_Podes_IzgledRacuna_LblStat_SHOW_IMAGE_BILL_main = "PRINT BILL IMAGE"
        str_Podes_IzgledRacuna_LblStat_SHOW_IMAGE_BILL_desc = "Whether the bill image is printed at the bottom of bill print layout (only for windows driver printers)."
        str_Podes_IzgledRacuna_BILL_IMAGE_WIDTH_main = "BILL IMAGE WIDTH"
        str_Podes_IzgledRacuna_BILL_IMAGE_WIDTH_desc = "Width of image printed at the bottom of print layout."
        str_Podes_IzgledRacuna_BILL_IMAGE_HEIGHT_main = "BILL IMAGE HEIGTH"
        str_Podes_IzgledRacuna_BILL_IMAGE_HEIGHT_desc = "Heigth of image printed at the bottom of print layout."
        str_Podes_IzgledRacuna_LblStat_SHOW_IMAGE_BARCODE_main = "PRINT BAR CODE"
        str_Podes_IzgledRacuna_LblStat_SHOW_IMAGE_BARCODE_desc = "Whether the bar code image is displayed in the bill print layout (only for windows driver printers)."
        str_Podes_IzgledRacuna_BARCODE_WIDTH_main = "BAR CODE IMAGE WIDTH"
        str_Podes_IzgledRacuna_BARCODE_WIDTH_desc = "Width of barcode image that is printed."
        str_Podes_IzgledRacuna_BARCODE_HEIGHT_main = "BAR CODE IMAGE HEIGTH"
        str_Podes_IzgledRacuna_BARCODE_HEIGHT_desc = "Heigth of barcode image that is printed."
        str_Podes_IzgledRacuna_LblStat_SHOW_REPREZENTACIJA_POTPIS_main = "REPREZENTACIJA - SIGN"
        ' The signature-place option applies only to bills whose pay type is REPRESENTATION. That
        ' same pay type appears again in the price level settings at the end of this procedure.
        str_Podes_IzgledRacuna_LblStat_SHOW_REPREZENTACIJA_POTPIS_desc = "Wether the bill with REPRESENTATION pay type will print sign place on print layout."
        str_Podes_IzgledRacuna_LblStat_SHOW_NAPOMENA_main = "SHOW BILL NOTE"
        str_Podes_IzgledRacuna_LblStat_SHOW_NAPOMENA_desc = "Whether the bill note is displayed in the bill print layout."
        str_Podes_IzgledRacuna_LblStat_SHOW_KOPIJA_RACUNA_main = "PRINT BILL COPY INFO"
        ' This describes marking bills printed after the original with copy text. Applied to a
        ' bill that has already been printed once, the next print would carry the copy notice.
        str_Podes_IzgledRacuna_LblStat_SHOW_KOPIJA_RACUNA_desc = "On all bill afterwards printed, the copy info text will be shown on bill print layout."
        str_Podes_IzgledRacuna_LblStat_TEXT_VIRMAN_R1_IBAN_main = "ADDITIONAL IBAN NUMBERS FOR TRANSACTION BILLS"
        ' The IBAN entry can hold one or more numbers, so the text does not limit the count. How
        ' several numbers are separated is not stated here.
        str_Podes_IzgledRacuna_LblStat_TEXT_VIRMAN_R1_IBAN_desc = "One or more IBAN numnbers that are showed on the transacion bills print."
        str_Podes_IzgledRacuna_LblStat_TEXT_VIRMAN_R1_TEXT_main = "ADDITIONAL TEXT FOR TRANSACTION BILLS"
        str_Podes_IzgledRacuna_LblStat_TEXT_VIRMAN_R1_TEXT_desc = "Additional text that is showed on the transacion bills print."
        str_Podes_IzgledRacuna_LblStat_TEXT_VIRMAN_R1_TEXT_desc = "Additional text that is showed on the transacion and R1 bills print. Additional text is not printed on bills which are not Transacion or R1 bills."
        str_Podes_IzgledRacuna_LblStat_PRINT_OPTIONS_ZA_RACUN_main = "PRINT BILL OPTIONS"
        ' This option and the next differ in scope: this one covers bill creation in general, the
        ' next only transaction bills. Both fall back to the POS printer when switched off.
        str_Podes_IzgledRacuna_LblStat_PRINT_OPTIONS_ZA_RACUN_desc = "When creating bill, program will show print option to choose bill print on POS / A4. If this option is turned off, the print will pe performed on POS printer."
        str_Podes_IzgledRacuna_LblStat_PRINT_OPTIONS_VIRMANSKI_RACUN_main = "PRINT TRANSACTION BILL OPTIONS"
        str_Podes_IzgledRacuna_LblStat_PRINT_OPTIONS_VIRMANSKI_RACUN_desc = "When creating ONLY TRANSACTION BILLS, program will show print option to choose bill print on POS / A4. If this option is turned off, the print will pe performed on POS printer."
        str_Podes_IzgledRacuna_LblStat_PRINT_RACUN_PRINTERI_NARUDZBA_main = "POS PRINT - ORDER PRINTERS"
        ' This option sends the bill to every printer defined for orders, which ties bill printing
        ' to the order printer list set up in its own group further down.
        str_Podes_IzgledRacuna_LblStat_PRINT_RACUN_PRINTERI_NARUDZBA_desc = "Print bill on all printers that are defined for orders."
        str_Podes_IzgledRacuna_LblStat_TEXT_FOOTER_A4_main = "A4 BILL - FOOTER TEXT"
        ' The example sentence is wording shown to the user and is not a value the program fills
        ' in.
        str_Podes_IzgledRacuna_LblStat_TEXT_FOOTER_A4_desc = "Fotter text of A4 bills. Example text is 'Registered at the Commercial Court in Split, the start capital value, etc ...'."
        str_Podes_IzgledRacuna_LblStat_A4_PRINT_FORMAT_main = "A4 BILL PRINT FORMAT"
        ' Two numeric choices are given: 0 means A4 paper and 1 means A5. A stored value of 1
        ' would therefore, by this text, print the A4 layout on A5 paper.
        str_Podes_IzgledRacuna_LblStat_A4_PRINT_FORMAT_desc = "Option to select whether bill A4 printing use paper size A4 or A5. The options are: 0-A4, 1-A5."

        'frmPodIzgNarudzbi()
        str_Podes_IzgNarudzbe_Caption = "Order layout settings"
        ' The order layout group reuses the caption, description and key-hint layout of the bill
        ' group. Its key hint is word for word the same but is a separate variable, so the two can
        ' diverge.
        str_Podes_IzgNarudzbe_MainDescription = "Blue POS has option that user can define order print layout."
        str_Podes_IzgNarudzbe_Foptions = "ENTER - Change item    ESC - Exit"
        str_Podes_IzgledNarudzbe_LblStat_Print_NASLOV_BOLD_main = "ORDER TITLE BOLD"
        str_Podes_IzgledNarudzbe_LblStat_Print_NASLOV_BOLD_desc = "Print order title with bold font."
        str_Podes_IzgledNarudzbe_LblStat_Print_STAVKE_2_REDA_main = "PRINT ORDER ITEM IN 2 ROWS"
        str_Podes_IzgledNarudzbe_LblStat_Print_STAVKE_2_REDA_desc = "Whether the articles in the list are printed in 2 lines (rows)."
        str_Podes_IzgledNarudzbe_LblStat_Print_FONT_STAVKI_main = "ARTICLE PRINT FONT"
        ' The three font codes use the same names as the NORMAL, BOLD 1 and BOLD 2 prompts in the
        ' main printer group. If one set is renamed and the other is not, users will see two names
        ' for the same size.
        str_Podes_IzgledNarudzbe_LblStat_Print_FONT_STAVKI_desc = "Definition of font size that is used when printing article name. The options are: 1 - Normal font, 2 - Bold1 font, 3 - Bold2 font."
        str_Podes_IzgledNarudzbe_LblStat_SHOW_BROJ_UKUPNI_main = "PRINT TOTAL ORDER NUMBER"
        ' Both order-number options say they depend on a separate saving option in the main
        ' program settings. That dependency is stated to the user here and is not checked by this
        ' procedure.
        str_Podes_IzgledNarudzbe_LblStat_SHOW_BROJ_UKUPNI_desc = "Option of printing total order number. In addition to this option, you must turn on Saving Order option in main program settings."
        str_Podes_IzgledNarudzbe_LblStat_SHOW_BROJ_DNEVNI_main = "PRINT DAILY ORDER NUMBER"
        ' The daily number is described as restarting at 1 each day, while the total number above
        ' does not restart. For example, the third order on a new day would be daily number 3 but
        ' might have a much larger total number.
        str_Podes_IzgledNarudzbe_LblStat_SHOW_BROJ_DNEVNI_desc = "Option of printing daily order number (starting from number 1 for each day). In addition to this option, you must turn on Saving Order option in main program settings."
        str_Podes_IzgledNarudzbe_LblStat_ISPIS_PONISTAVANJA_PREKO_ANDROIDA_main = "PRINT CANCELED ORDERS - ANDROID"
        ' This option is limited to cancellations that come from an Android device, and it
        ' switches their POS printing on or off.
        str_Podes_IzgledNarudzbe_LblStat_ISPIS_PONISTAVANJA_PREKO_ANDROIDA_desc = "Option to turn on and off POS printing of canceled orders created with Android device."


        'frmPodIzgPonude()
        str_Podes_IzgPonude_Lbl_Main = "OFFER LAYOUT SETTINGS"
        str_Podes_IzgPonude_Foptions = "ENTER - Change item    ESC - Exit"
        str_Podes_IzgPonude_LblStat_ZAVRSNI_TEXT_1_main = "BOTTOM TEXT 1"
        str_Podes_IzgPonude_LblStat_ZAVRSNI_TEXT_2_main = "BOTTOM TEXT 2"
        str_Podes_IzgPonude_LblStat_ZAVRSNI_TEXT_3_main = "BOTTOM TEXT 3"

        'frmSetPrint
        frm_SetPrint_Caption = "Additional print options"
        frm_SetPrint_Headline = "ADDITIONAL PRINT OPTIONS"
        ' The SetPrint group describes report-wide print options rather than bill options. Its
        ' entries apply to reports, not to single bills.
        frm_SetPrint_description = "Blue POS offers the option to define report specific behaviour in the way that certain informations can be included or excluded from the print playout."
        frm_SetPrint_Foptions = "ENTER - Change settings    ESC - Exit"
        frm_SetPrint_lbl_stat_SHOW_VRIJEME_ISPISA_main = "DISPLAY PRINT TIME ON REPORTS"
        frm_SetPrint_lbl_stat_SHOW_VRIJEME_ISPISA_desc = "Display print date and time on each report in the Blue POS system."
        frm_SetPrint_lbl_stat_SHOW_GRAF_A4_main = "DISPLAY CHARTS ON A4 REPORTS"
        frm_SetPrint_lbl_stat_SHOW_GRAF_A4_desc = "Chart display of specific reports on A4 format printing."
        frm_SetPrint_lbl_stat_AUTOPRINT_SLEEP_LISTA_RACUNA_main = "PAUSE BETWEEN PRINTING MULTILE BILLS"
        ' The two pause settings describe a wait between automatic prints: one for bill lists, one
        ' for material reports. No unit of time appears in either sentence.
        frm_SetPrint_lbl_stat_AUTOPRINT_SLEEP_LISTA_RACUNA_desc = "For automatic printing multiple bills, this option defined how much time the system waits between the two prints."
        frm_SetPrint_lbl_stat_AUTOPRINT_SLEEP_DNEVNO_MATERIJALNO_main = "PAUSE BETWEEN PRINTING MATERIAL REPORTS"
        frm_SetPrint_lbl_stat_AUTOPRINT_SLEEP_DNEVNO_MATERIJALNO_desc = "For automatic printing multiple material reports, this option defined how much time the system waits between the two prints."
        frm_SetPrint_lbl_stat_FIN_KONOBARI_PLACANJA_INDEX_main = "FIN.REP WAITERS PAYTYPES"
        ' Two codes: 0 shows detailed pay types and 1 shows the system pay types in the waiter
        ' financial report. The meaning of each code lives only in this text.
        frm_SetPrint_lbl_stat_FIN_KONOBARI_PLACANJA_INDEX_desc = "Option whether the financial report of the waiters and payment types show detailed or system pay types. Available options are: 0 - Show detail pay types, 1 - Show system pay types."
        frm_SetPrint_lbl_stat_TEXT_ZAGLAVLJE_1_main = "ADDITIONAL HEADER TEXT 1"
        ' The two header text entries share identical descriptions and differ only in the numeral
        ' in their titles.
        frm_SetPrint_lbl_stat_TEXT_ZAGLAVLJE_1_desc = "Additional header text displayed on all reports."
        frm_SetPrint_lbl_stat_TEXT_ZAGLAVLJE_2_main = "ADDITIONAL HEADER TEXT 2"
        frm_SetPrint_lbl_stat_TEXT_ZAGLAVLJE_2_desc = "Additional header text displayed on all reports."
        frm_SetPrint_lbl_stat_SHOW_POREZI_main = "SHOW TAX ON REPORTS"
        ' This option covers both the tax values and their recapitulations across all printed
        ' reports, not a single report.
        frm_SetPrint_lbl_stat_SHOW_POREZI_desc = "Show PDV tax value and recapitulations on all print reports."


        'frmCalculator()
        str_frmCalculator_Caption = "Calculator"

        'frmServ_Kalendar()
        frmServ_Kalendar_Caption = "Calendar"

        ' frmPodesavanjeTiskaca()
        str_Podes_Tiskaci_Caption_GLAVNI_TISKAC = "Main POS printer for bills"
        ' The description lists the interfaces offered for the main bill printer: COM, LPT, USB
        ' and print to file. The order printer group further down words its list differently.
        str_Podes_Tiskaci_MainLabel = "Interface selection for POS printer. Blue POS program use POS printers over COM, LPT, USB ports and print to file interface."
        str_Podes_Tiskaci_Gbox_Main_GLAVNI_TISKAC = "POS printer parameters"
        ' The keyboard prompts cover port settings (number, speed), timing (print delay), encoding
        ' (code page), feed (empty lines) and the three font sizes. Each prompt is shown when its
        ' field is being edited.
        str_Podes_Tiskaci_Keyboard_COM_NR = "Insert COM Port number."
        str_Podes_Tiskaci_Keyboard_COM_SPEED = "Insert COM Port speed."
        str_Podes_Tiskaci_Keyboard_TISAK_KASNJENJE = "Insert print delay."
        str_Podes_Tiskaci_Keyboard_KODNA_STRANICA = "Insert print code page."
        str_Podes_Tiskaci_Keyboard_BR_PRAZNIH_LINIJA = "Insert number of empty lines."
        str_Podes_Tiskaci_Keyboard_FONT_NORMAL = "Insert font size NORMAL."
        str_Podes_Tiskaci_Keyboard_FONT_BOLD_1 = "Insert font size BOLD 1."
        str_Podes_Tiskaci_Keyboard_FONT_BOLD_2 = "Insert font size BOLD 2."
        ' The margin and paper width prompts carry no trailing period, unlike the prompts above.
        ' The explanation for both appears in the paper size description at the end of this group.
        str_Podes_Tiskaci_Keyboard_LIJEVA_MARGINA = "Left margin"
        str_Podes_Tiskaci_Keyboard_SIRINA_TRAKE = "Paper width size"
        ' Every screen state in this group has a pair of hint lines, _1 and _2. In read-only mode
        ' the first line offers change and test print and the second offers exit.
        str_Podes_Tiskaci_Foptions_ReadOnly_1 = "F6 - Change    F7 - Print test page"
        str_Podes_Tiskaci_Foptions_ReadOnly_2 = "ESC - Exit"
        ' In every edit state the second hint line is the same save-or-quit text. Only the first
        ' line changes, adding the F4 chooser that suits the field. For example, the interface
        ' state shows "F4 - Choose print port" before ENTER.
        str_Podes_Tiskaci_Foptions_Edit_Default_1 = "ENTER - Continue"
        str_Podes_Tiskaci_Foptions_Edit_Default_2 = "F9 - Save changes    ESC - Quit"
        str_Podes_Tiskaci_Foptions_Edit_Interface_1 = "F4 - Choose print port    ENTER - Continue"
        str_Podes_Tiskaci_Foptions_Edit_Interface_2 = "F9 - Save changes    ESC - Quit"
        str_Podes_Tiskaci_Foptions_Edit_ComSpeed_1 = "F4 - Choose speed Port    ENTER - Continue"
        str_Podes_Tiskaci_Foptions_Edit_ComSpeed_2 = "F9 - Save changes    ESC - Quit"
        str_Podes_Tiskaci_Foptions_Edit_PrinterType_1 = "F4 - Choose printer    ENTER - Continue"
        str_Podes_Tiskaci_Foptions_Edit_PrinterType_2 = "F9 - Save changes    ESC - Quit"
        str_Podes_Tiskaci_Foptions_Edit_MjOtpreme_1 = "F4 - Choose delivery loca.     ENTER - Continue"
        str_Podes_Tiskaci_Foptions_Edit_MjOtpreme_2 = "F9 - Save changes    ESC - Quit"
        str_Podes_Tiskaci_Foptions_Edit_NazivPrintera_1 = "F4 - Choose windows printer    ENTER - Continue"
        str_Podes_Tiskaci_Foptions_Edit_NazivPrintera_2 = "F9 - Save changes    ESC - Quit"
        str_Podes_Tiskaci_Foptions_Edit_FontSelect_1 = "F4 - Choose font    ENTER - Continue"
        str_Podes_Tiskaci_Foptions_Edit_FontSelect_2 = "F9 - Save changes    ESC - Quit"
        ' Each interface has its own completeness message. COM needs a port number, speed and
        ' printer type; LPT needs a port number and type; a driver printer needs every field. A
        ' new interface would need its own message here.
        str_Podes_Tiskaci_Msgbox_ERROR_COM = "Select COM Port number, speed and printer type."
        str_Podes_Tiskaci_Msgbox_ERROR_LPT = "Select LPT Port number and printer type."
        str_Podes_Tiskaci_Msgbox_ERROR_DRIVER = "Define all fields for printer definition."
        ' Empty margin and width values are described as the way to keep the driver's own
        ' settings. So an empty value carries a meaning for these two fields rather than being a
        ' missing value.
        str_Podes_Tiskaci_Description_PaperSize = "The option of defining the left margin paper width for printing. If you want to use original driver settings, the these settings should be empty."

        'frmPodesavanjeJezika()
        str_Podes_Jezik_Caption = "Program language"
        ' The language screen says all options and reports will switch language. That holds only
        ' for text names that the chosen language's procedure assigns.
        str_Podes_Jezik_Description = "Blue POS has option of multiple language user interface. All program options and reportsw will be on chosen language."
        str_Podes_Jezik_LblStat_1 = "Current language:"
        frm_Podes_Jezik_Foptions = "F6 - Change language    ESC - Exit"
        ' The three language names are written in English in this set, so an English interface
        ' lists Croatian, English and Italian by their English names.
        str_Podes_Jezik_CROATIAN = "Croatian"
        str_Podes_Jezik_ENGLISH = "English"
        str_Podes_Jezik_ITALIAN = "Italian"

        ' DISPLAY STOLOVA
        str_Podes_StoloviPrikaz_Caption = "View tables"
        ' The table display group has three status lines: a colour label, the colour codes and the
        ' size range, followed by read-only and edit key hints.
        str_Podes_StoloviPrikaz_Headline = "TABLES GRAPHIC LAYOUT"
        str_Podes_StoloviPrikaz_Description = "Blue POS offers different colour and dimension of tables in terrace view."

        str_Podes_StoloviPrikaz_LblStat_1 = "Table colour at terrace:"
        ' Colour codes run 1 to 3. Worked through: 1 is blue, 2 yellow, 3 gray. A value outside
        ' that range has no wording here.
        str_Podes_StoloviPrikaz_LblStat_2 = "1 - Blue    2 - Yellow    3 - Gray"
        ' The allowed size is 60 to 250 pixels, stated only in this text. For example, 250 is the
        ' largest size the sentence allows and 59 falls below the range. The value is not checked
        ' here.
        str_Podes_StoloviPrikaz_LblStat_3 = "Table dimensions are set in pixels (px) with value of 60-250."

        str_Podes_StoloviPrikaz_Foptions_1_ReadOnly = ""
        ' As in the printer group, read-only and edit states each have two hint lines. Edit mode
        ' puts continue and save together on the first line and quit on the second.
        str_Podes_StoloviPrikaz_Foptions_2_ReadOnly = "F6 - Change    ESC - Exit"
        str_Podes_StoloviPrikaz_Foptions_1_Edit = "ENTER - Continue    F9 - Save changes"
        str_Podes_StoloviPrikaz_Foptions_2_Edit = "ESC - Quit"

        str_Podes_StoloviPrikaz_DimenzijaStola_KeyboardText = "Insert table dimension"
        str_Podes_StoloviPrikaz_BojaStola_KeyboardText = "Define table colour"

        ' Konobarske i voditeljske razine 
        str_Podes_KonDio_Caption_KONOBAR = "Waiter rights settings"
        str_Podes_KonDio_LblMain_KONOBAR = "WAITER RIGHTS"
        str_Podes_KonDio_Description_KONOBAR = "Blue POS has option of defining rights of waiter so that specific option of program for waiter can be allowed or not allowed."
        str_Podes_KonDio_Caption_VODITELJ = "Manager rights settings "
        str_Podes_KonDio_LblMain_VODITELJ = "MANAGER RIGHTS"
        str_Podes_KonDio_Description_VODITELJ = "Blue POS has option of defining rights of manager so that specific option of program for manager can be allowed or not allowed."
        str_Podes_KonDio_Foptions = "ENTER - Change settings    ESC - Exit"

        ' Each right has only a _main title, with no description. The list mixes access to
        ' reports, bill actions, login methods, warehouse views and order actions.
        str_Podes_KonDio_LblStat_DNEVNI_PROMET_KONOBARA_main = "Access to own daily turnover"
        str_Podes_KonDio_LblStat_DNEVNI_PROMET_UKUPNO_main = "Access to total daily turnover"
        str_Podes_KonDio_LblStat_KNJIGA_DNEVNIH_PROMETA_main = "Access to book of daily turnovers"
        str_Podes_KonDio_LblStat_STORNIRANJE_RACUNA_main = "Access to cancelled bills"
        str_Podes_KonDio_LblStat_POPUST_NA_RACUN_POSTOTAK_main = "Access to granting discount on bill (percent)"
        str_Podes_KonDio_LblStat_POPUST_NA_RACUN_POPUSTNE_CIJENE_main = "Access to granting discount on bill (discount prices)"
        str_Podes_KonDio_LblStat_DODJELA_OTVORENIH_RACUNA_main = "Access to grant open bills"
        str_Podes_KonDio_LblStat_PRISTUP_SVIM_OTVORENIM_RACUNA_main = "Access to all open bills"
        ' The two login entries cover logging in with an access code and with a card. They are
        ' listed as separate rights, so a role can be given either one independently.
        str_Podes_KonDio_LblStat_LOGIN_SIFRA_main = "Logging to program with access code"
        str_Podes_KonDio_LblStat_LOGIN_KARTICA_main = "Logging to program with card"
        str_Podes_KonDio_LblStat_SKLADISTE_PRIMKE_main = "Access to insert invoices in warehouse"
        str_Podes_KonDio_LblStat_SKLADISTE_PREGLED_main = "View current warehouse status"
        str_Podes_KonDio_LblStat_IZMJENA_CIJENE_ARTIKLA_main = "Change price of article when creating bill"
        str_Podes_KonDio_LblStat_FISKALIZACIJA_STATUS_main = "Waiter can turn-off fiscalization"
        str_Podes_KonDio_LblStat_DNEVNA_PRODAJA_ARTIKALA_main = "Daily articles sale"
        str_Podes_KonDio_LblStat_IZDAVANJE_NARUDZBE_main = "Allow creating orders"
        str_Podes_KonDio_LblStat_BRISANJE_NARUCENIH_STAVKI_main = "Delete ordered articles from current bill"
        str_Podes_KonDio_LblStat_PONISTAVANJE_NARUDZBE_main = "Use cancel order option"
        str_Podes_KonDio_LblStat_PORUKA_NARUDZBE_main = "Create order messages"
        str_Podes_KonDio_LblStat_IZMJENA_VRSTE_PLACANJA_main = "Change bill pay type"
        str_Podes_KonDio_LblStat_PONUDE_main = "Allow creating offers"
        str_Podes_KonDio_LblStat_ISPIS_KOPIJE_NARUDZBE_main = "Print order copy"
        str_Podes_KonDio_LblStat_NAKNADNI_ISPIS_RACUNA_main = "Print copy of bill"

        ' frmPodesavanjeFiskSettings()
        str_Podes_FiskSettings_Caption = "Fiscalization settings"
        str_Podes_FiskSettings_LblMain = "FISCALIZATION SETTINGS"
        str_Podes_FiskSettings_Description = "Fiscalization is procedure of connecting Blue POS program with fiscalization server."
        ' This sentence gives both outcomes. Switched off, bills are stored without a JIR number
        ' and must be signed later; switched on, each bill is signed as it is created.
        str_Podes_FiskSettings_LblFiskUseDesc = "If fiscalization is turned off, when creating bills, program will not connect to Fiscalization server and bills will be stored without JIR number. Those bills must be signed later. If this option is turned on, program will automatically sign a bill with JIR number."
        str_Podes_FiskSettings_Foptions_2 = "ENTER - Change item    ESC - Exit"
        ' The fiscalization settings follow the _main and _desc pair pattern of the layout groups,
        ' with titles in uppercase.
        str_Podes_FiskSettings_LblStat_HOST_main = "WEB SERVICE ADDRESS"
        str_Podes_FiskSettings_LblStat_HOST_desc = "Server address of Fiscalization server for accessing web service at fiscalization procedure."
        str_Podes_FiskSettings_LblStat_U_SUSTAVU_PDV_main = "SUBJECT IN VAT SYSTEM"
        str_Podes_FiskSettings_LblStat_U_SUSTAVU_PDV_desc = "User in VAT system or not."
        str_Podes_FiskSettings_LblStat_OZNAKA_SLIJEDNOSTI_main = "SIGN OF CONSISTENCY"
        ' The consistency sign takes one of two letters: P counts bill numbers across the whole
        ' business unit, N counts them per cash register. The letter meanings exist only in this
        ' wording.
        str_Podes_FiskSettings_LblStat_OZNAKA_SLIJEDNOSTI_desc = "Sign of bill nr. consistency, based on bussiness unit (central) or individually on each cash register. (P) - on business unit level, (N) - on cash register level."
        str_Podes_FiskSettings_LblStat_OZNAKA_NAPLATNOG_UREDAJA_main = "CASH REGISTER SIGN"
        ' The register sign is described as digits 0 to 9 only and unique within one business
        ' unit. Neither rule is checked in this procedure.
        str_Podes_FiskSettings_LblStat_OZNAKA_NAPLATNOG_UREDAJA_desc = "It is unique for each cash register in single bussiness unit. It can contain only number letters 0-9."
        str_Podes_FiskSettings_LblStat_OZNAKA_POSL_PROSTORA_main = "BUSINESS SPACE"
        str_Podes_FiskSettings_LblStat_OZNAKA_POSL_PROSTORA_desc = "Uniquely indicates the business space in the process of fiscalization of the bills."


        ' These five messages are the on, off, test question, test success and test failure texts
        ' for the settings screen. The fiscal info screen has its own five under different names.
        str_Podes_Fisk_MsgBox_AskUse_OFF = "Turn off fiscalization?"
        str_Podes_Fisk_MsgBox_AskUse_ON = "Turn on fiscalization?"
        str_Podes_Fisk_MsgBox_Ask_TEST = "Test server connection for fiscalization?"
        str_Podes_Fisk_MsgBox_TEST_OK = "Server connection for fiscalization successful!"
        str_Podes_Fisk_MsgBox_TEST_NOT_OK = "Server connection for fiscalization not successful!"

        ' The demo-mode switch asks for a separate authorisation password, and this message covers
        ' a wrong entry.
        str_Podes_Fisk_MsgBox_DEMO_PASSWORD_WRONG = "Inserted password incorrect. Try again."
        str_Podes_FiskSettings_DemoPswd_Description = "Turn on/off fiscalization demo mode requires authorisation."

        str_Podes_FiskSettings_MsgBox_ERROR = "Error"
        ' This error names the ECHO request used in the connection test. It is the fallback for
        ' failures that have no more specific message.
        str_Podes_FiskSettings_MsgBox_ERROR_DESC = "Unknown error at ECHO request."

        ' frmPodCertifikat()
        str_Podes_Certifikat_Caption = "Certificate details"
        ' The certificate screen shows read-only details. Its only action is the F8 certificate
        ' code, which also has a button caption and an input prompt.
        str_Podes_Certifikat_LblMain = "CERTIFICATE"
        str_Podes_Certifikat_Description = "All fiscalization taxpayers are obliged to implement fiscalization in real cash work. All of them must provide a production certificate which uniquely identifies them in the whole fiscalization system."
        str_Podes_Certifikat_LblStat_1 = "Issuer:"
        str_Podes_Certifikat_LblStat_2 = "Issuing date:"
        str_Podes_Certifikat_LblStat_3 = "Expiry date:"
        str_Podes_Certifikat_LblStat_4 = "Serial nr.:"
        str_Podes_Certifikat_LblStat_5 = "Version:"
        str_Podes_Certifikat_LblStat_6 = "Subject:"
        str_Podes_Certifikat_LblStat_7 = "Additional note:"
        ' The test environment label is grouped with the certificate fields, so the screen shows
        ' whether the certificate belongs to the test setting.
        str_Podes_Certifikat_LblStat_9 = "Test environment (for representations):"
        str_Podes_Certifikat_LblStat_10 = "Certificate code:"
        str_Podes_Certifikat_Foptions_1 = "F8 - Certificate code"
        str_Podes_Certifikat_Foptions_2 = "ESC - Exit"
        str_Podes_Certifikat_Btn_SIFRA_CERTIFIKATA = "Certificate code"

        str_Podes_Certifikat_Message_INSERT_PASSWORD = "Insert certificate code."

        ' frmFiskalPoslProstor()
        str_Fisk_PoslProstor_Caption = "Business unit"
        ' The business unit screen has separate headings for current and history settings, and two
        ' group-box captions splitting address from basic data.
        str_Fisk_PoslProstor_LblMain = "FISCALIZATION - BUSINESS UNIT"
        str_Fisk_PoslProstor_LblMain_CurSettings = "BUSINESS UNIT CURRENT SETTINGS"
        str_Fisk_PoslProstor_LblMain_HistSettings = "BUSINESS UNIT HISTORY SETTINGS"
        str_Fisk_PoslProstor_Description = "Fiscalization Taxpayer initially must provide informations on business unit to fiscalization online system."
        str_Fisk_PoslProstor_Gbox_Adresa = "Address"
        str_Fisk_PoslProstor_Gbox_OsnPodaci = "Basic info"
        str_Fisk_PoslProstor_btn_DetaljiPrijave = "Business unit details"
        str_Fisk_PoslProstor_btn_ZatvaranjeProstora = "Closing business unit"
        str_Fisk_PoslProstor_btn_PrijavaProstora = "Business unit registration"
        str_Fisk_PoslProstor_btn_IspisInternogAkta = "Print internal act"
        ' The four actions are split over two hint lines. F3, F5 and F7 are on the first, and F8
        ' sits on the second beside ESC.
        str_Fisk_PoslProstor_Foptions_1 = "F3 - Business unit details    F5 - Business unit registration    F7 - Print internal act"
        str_Fisk_PoslProstor_Foptions_2 = "F8 - Closing business unit    ESC - Exit"

        ' The column headers are short so they fit a grid: dates become "D.", and the post code
        ' and suffix are abbreviated. The single-letter last header is used as it stands.
        str_Fisk_PoslProstor_Head_VRIJEME_SLANJA = "D.sending"
        str_Fisk_PoslProstor_Head_OIB = "OIB"
        str_Fisk_PoslProstor_Head_OZNAKA = "Sign"
        str_Fisk_PoslProstor_Head_ADR_ULICA = "Street"
        str_Fisk_PoslProstor_Head_ADR_KUCNI_BROJ = "No."
        str_Fisk_PoslProstor_Head_ADR_DOD_BROJU = "Suf."
        str_Fisk_PoslProstor_Head_ADR_BR_POSTE = "Post.code"
        str_Fisk_PoslProstor_Head_ADR_NASELJE = "Community"
        str_Fisk_PoslProstor_Head_ADR_OPCINA = "Municipality"
        str_Fisk_PoslProstor_Head_ADR_OSTALI_TIP = "Other type"
        str_Fisk_PoslProstor_Head_RADNO_VRIJEME = "Working hours"
        str_Fisk_PoslProstor_Head_DATUM_POCETKA = "D.Start"
        str_Fisk_PoslProstor_Head_OZNAKA_ZATVARANJA = "Z"

        ' The details action reports that there is nothing to show when the list holds no business
        ' unit application.
        str_Fisk_PoslProstor_MsgBox_Error_DETALJI_PRIJAVE = "There is no application of business unit in list."
        str_Fisk_PoslProstor_MsgBox_ZATVARANJE_OK = "Procedure of closing business unit successfully finished."
        str_Fisk_PoslProstor_MsgBox_PRIJAVA_OK = "Procedure of applying business unit successfully finished."

        ' The internal act print asks for confirmation and warns that it is valid only for a
        ' company with one business unit. The three error messages after it cover a missing unit,
        ' operator and cash register.
        str_Fisk_PoslProstor_PrintMsg_Ask_INTERNI_AKT = "WARNING! Print internal act is valid only in the case if the company has one bussiness unit. Do you want to continue?"
        str_Fisk_PoslProstor_PrintMsg_Err_NEMA_POSL_PROSTORA = "Action is stopped. There is no bussiness unit defined in the system."
        str_Fisk_PoslProstor_PrintMsg_Err_NEMA_DJELATNIKA = "Action is stopped. There is no operator present in the system."
        str_Fisk_PoslProstor_PrintMsg_Err_NEMA_NAPLATNOG_UREDAJA = "Action is stopped. There is no cash register present in the system."

        ' frmPoslProsItem()
        str_PoslProsItem_Caption = "Business unit details"
        ' The item form has three main-label variants for viewing details, applying and closing a
        ' unit. The mode decides which heading the same form shows.
        str_PoslProsItem_LblMain_PREGLED = "BUSINESS UNIT DETAILS"
        str_PoslProsItem_LblMain_INSERT = "BUSINESS UNIT APPLICATION"
        str_PoslProsItem_LblMain_CLOSE = "CLOSING BUSINESS UNIT"
        str_PoslProsItem_GBox_Adresa = "Address"
        str_PoslProsItem_GBox_OstaliTipovi = "Other types business units"
        ' The free-entry field is meant for units with no street address. The rule that it stays
        ' empty when an address exists is stated here only as guidance.
        str_PoslProsItem_LblStat_15 = "It is allowed to insert free entry for specific cases where there is no business address space (Internet commerce, mobile commerce, etc.). In the case that there is an address present, this information must be empty."
        ' Edit and read-only states each have two hint lines. The date field state adds F4 for
        ' choosing a date, and its second line is the confirm-or-quit text.
        str_PoslProsItem_Foptions_Main_1 = "ENTER - Continue"
        str_PoslProsItem_Foptions_Main_2 = "F9 - Confirm action    ESC - Quit"
        str_PoslProsItem_Foptions_ReadOnly_1 = ""
        str_PoslProsItem_Foptions_ReadOnly_2 = "ESC - Exit"
        str_PoslProsItem_Foptions_CalPocPrimjene_1 = "F4 - Choose date    ENTER - Continue"
        str_PoslProsItem_Foptions_CalPocPrimjene_2 = "F9 - Confirm action    ESC - Quit"

        ' There is one keyboard prompt per field, listed in address order from sign through
        ' street, number, suffix, post code, community and municipality, then other type and
        ' working hours.
        frm_PoslProsItem_Keyboard_OZNAKA_POSL_PROSTORA = "Insert business unit sign"
        frm_PoslProsItem_Keyboard_ULICA = "Insert business unit street"
        frm_PoslProsItem_Keyboard_KUCNI_BROJ = "Insert business unit house number"
        frm_PoslProsItem_Keyboard_DOD_KUCNOM_BROJU = "Insert business unit house number suffix"
        frm_PoslProsItem_Keyboard_BROJ_POSTE = "Insert business unit postal code"
        frm_PoslProsItem_Keyboard_NASELJE = "Insert business unit community"
        frm_PoslProsItem_Keyboard_OPCINA = "Insert business unit municipality"
        frm_PoslProsItem_Keyboard_OSTALI_TIPOVI = "Insert business unit other type"
        frm_PoslProsItem_Keyboard_RADNO_VRIJEME = "Insert business unit working hours"
        ' The confirmation question comes before contacting the fiscalization server. The system
        ' and server error captions separate local failures from failures reported back.
        frm_PoslProsItem_MsgBox_ASK_ACTION = "Start procedure of connecting to Fiscalization server?"
        frm_PoslProsItem_MsgBox_SYS_ERROR = "System error"
        frm_PoslProsItem_MsgBox_SERVER_ERROR = "Server error"
        frm_PoslProsItem_MsgBox_NO_OZNAKA_ERROR = "Action was stopped! Enter business place number!"

        ' frmPodFiskInfo()
        str_Podes_FiskInfo_Caption = "Fiscalization info"
        str_Podes_FiskInfo_LblMain = "FISCALIZATION STATUS"
        ' The status text is a pair, one line for fiscalization on and one for off. One of them is
        ' shown depending on the current state.
        str_Podes_FiskInfo_STARTED = "Fiscalization is turned on at Blue POS system."
        str_Podes_FiskInfo_NOT_STARTED = "Fiscalization is turned off at Blue POS system."
        str_Podes_FiskInfo_Foptions_1 = "F5 - Turn on/off fiscalization"
        str_Podes_FiskInfo_Foptions_2 = "F8 - Test web server    ESC - Exit"

        ' These repeat the fiscalization questions and results for the status screen as separate
        ' variables. A wording change in the settings group does not reach these.
        str_Podes_FiskInfo_MsgBox_AskUse_OFF = "Turn off fiscalization?"
        str_Podes_FiskInfo_MsgBox_AskUse_ON = "Turn on fiscalization?"
        str_Podes_FiskInfo_MsgBox_Ask_TEST = "Test server connection for fiscalization?"
        str_Podes_FiskInfo_MsgBox_TEST_OK = "Server connection for fiscalization successfully!"
        str_Podes_FiskInfo_MsgBox_TEST_NOT_OK = "Server connection for fiscalization not successful!"

        str_Podes_FiskInfo_MsgBox_ERROR = "Error"
        str_Podes_FiskInfo_MsgBox_ERROR_DESC = "Unknown error at ECHO request."

        ' frmPodListaKasa()
        str_frmPodListaKasa_Caption = "List of cash registers"
        ' The register list screen describes several registers working together as one. The
        ' UNDEFINED text covers a register entry that has no name.
        str_frmPodListaKasa_Description = "Blue POS has option that multiple registers can work in network mode and behave as single register. List of registered cash registers is shown at lower table."
        str_frmPodListaKasa_UNKNOWN_NAME = "UNDEFINED"

        ' Seven key actions are spread over two hint lines. F9 and F10 set and clear a register's
        ' identity, and each has its own confirmation question below.
        str_frmPodListaKasa_Foptions_1 = "F5 - Insert    F6 - Change    F8- Delete    F9 - Identity"
        str_frmPodListaKasa_Foptions_2 = "F10 - Clear identity    ESC - Exit"
        str_frmPodListaKasa_LblStat1 = "Cash register sign:"
        str_frmPodListaKasa_LblStat2 = "Description:"
        str_frmPodListaKasa_AskDelete = "Delete selected register from system?"
        str_frmPodListaKasa_AskToSignKasa = "Confirm defining register in system?"
        str_frmPodListaKasa_AskToUnsignKasa = "Unsign register from system?"
        str_frmPodListaKasa_GrHead_KasaNr = "No. of cash registers in system:"

        ' frmPodListaKasaDet()
        str_frmPodListaKasaDet_Caption_New = "Insert new cash register"
        str_frmPodListaKasaDet_Caption_Edit = "Edit cash register info"
        str_frmPodListaKasaDet_MainLabel_New = "INSERT CASH REGISTER"
        str_frmPodListaKasaDet_MainLabel_Edit = "EDIT CASH REGISTER"
        str_frmPodListaKasaDet_Foptions = "ENTER - Continue    F9 - Save changes    ESC - Exit"

        ' The empty-name message and the name prompt hold identical text in separate variables.
        ' Editing one leaves the other unchanged.
        str_frmPodListaKasaDet_EmptyName = "Insert name of C.register."

        str_frmPodListaKasaDet_Keyboard_NAZIV = "Insert name of C.register."
        str_frmPodListaKasaDet_Keyboard_OPIS = "Insert description of C.register."
        str_frmPodListaKasaDet_LblStat1 = "Name of register:"
        str_frmPodListaKasaDet_LblStat2 = "Description:"

        ' frmSkin()
        frm_Skin_Caption = "Blue POS skin"
        ' The skin screen tells the user to pick a colour from a list and then apply it. The
        ' confirmation question and the five list values follow.
        frm_Skin_Description = "Blue POS has option to define custom Blue POS skin (graphic UI of program). From the list of colours mark colour you prefer the most and select Change option."
        frm_Skin_Stat_1 = "Active skin:"
        frm_Skin_Stat_3 = "Button type:"
        frm_Skin_Stat_Foptions_1 = "ENTER - Change skin    ESC - Exit"
        frm_Skin_Stat_Foptions_2 = "F5 - Change button type"

        frm_Skin_MsgBox_AskToChangeSkin = "Apply skin?"

        ' Five skin colours are listed, and the first is marked as the standard one. These are
        ' display strings for the list rows.
        frm_Skin_GridVal_PLAVA = "Blue (Standard)"
        frm_Skin_GridVal_CRNA = "Black"
        frm_Skin_GridVal_NARANCASTA = "Orange"
        frm_Skin_GridVal_ZELENA = "Green"
        frm_Skin_GridVal_CRVENA = "Red"

        ' FrmEmailRecipients()
        frm_EmailRecipients_Caption = "Recipient Email addresses lsit"
        frm_EmailRecipients_Lbl_Main = "RECIPIENT EMAIL ADDRESSES LIST"
        ' The recipient list allows several addresses for reports. Each can be given a sort index
        ' through F2 and the index prompt.
        frm_EmailRecipients_Lbl_Description = "Email addresses list of recipients Email reports. The user can define multiple email addresses for reports."
        frm_EmailRecipients_Foption_1 = "F2 - Change index    F5 - Insert Emaila    F6 - Edit Emaila"
        frm_EmailRecipients_Foption_2 = "F8 - Delete Email    ESC - Exit"
        frm_EmailRecipients_gridCaption = "Number of Emails in list:"
        frm_EmailRecipients_Msg_InsertEmail = "Insert new Email address of recipient"
        frm_EmailRecipients_Msg_EditEmail = "Change selected Email address of recipient"
        frm_EmailRecipients_Msg_AskDelete = "Delete selected Email address from the list?"
        frm_EmailRecipients_Msg_EditIndex = "Define sort index for the selected Email address"
        ' Two separate failures are reported: an address in a bad format, and an empty one. Each
        ' has its own wording.
        frm_EmailRecipients_Msg_EmailFormatError = "Inserted Email address is not valid. Try again."
        frm_EmailRecipients_Msg_EmailEmpty = "Action is stopped. Inserted Email address is empty text. Try again."

        '  frmEmailText()
        frm_EmailText_Caption = "Email content"
        frm_EmailText_Lbl_Main = "EMAIL CONTENT"
        ' Email content has three parts: title, body and bottom text. The title description notes
        ' that extra text naming the report is added to the predefined title.
        frm_EmailText_Lbl_Description = "Blue POS provides the option of defining the title and content of email messages that user uses in operations of sending Email reports."
        frm_EmailText_gbox_naslov = "Message title"
        frm_EmailText_gbox_sadrzaj = "Message content"
        frm_EmailText_gbox_donji_text = "Bottom message"
        frm_EmailText_Lbl_desc_naslov = "Title of outgoing Email message. In addition to predefined title, Blue POS add additional text which describe report that is currently being sent."
        frm_EmailText_Lbl_desc_sadrzaj = "Predefined Email message body text that is sent with the specific report."
        frm_EmailText_Lbl_desc_donji_text = "Predefined Email text message to the bottom that has purpose of displaying sender data (eg. name, email, phone number, etc.)."
        ' The status labels run 1 to 7: 1 is the title, 2 the content, 3 to 7 the five bottom
        ' texts. For example, label 5 reads "Text 3:" and pairs with the third bottom-text prompt,
        ' an offset of two between the label suffix and the text number.
        frm_EmailText_Lbl_stat_1 = "Title:"
        frm_EmailText_Lbl_stat_2 = "Content:"
        frm_EmailText_Lbl_stat_3 = "Text 1:"
        frm_EmailText_Lbl_stat_4 = "Text 2:"
        frm_EmailText_Lbl_stat_5 = "Text 3:"
        frm_EmailText_Lbl_stat_6 = "Text 4:"
        frm_EmailText_Lbl_stat_7 = "Text 5:"
        frm_EmailText_Foption_READONLY = "F6 - Change    ESC - Exit"
        frm_EmailText_Foption_EDIT = "F9 - Accept changes    ENTER - Continue    ESC - Cancel"

        ' The seven insert prompts match the seven status labels in order, so the bottom-text
        ' prompts 1 to 5 match labels 3 to 7.
        frm_EmailText_Msg_Insert_NASLOV = "Insert Email title"
        frm_EmailText_Msg_Insert_SADRZAJ = "Insert Email content"
        frm_EmailText_Msg_Insert_DONJI_TEXT_1 = "Insert bottom text 1"
        frm_EmailText_Msg_Insert_DONJI_TEXT_2 = "Insert bottom text 2"
        frm_EmailText_Msg_Insert_DONJI_TEXT_3 = "Insert bottom text 3"
        frm_EmailText_Msg_Insert_DONJI_TEXT_4 = "Insert bottom text 4"
        frm_EmailText_Msg_Insert_DONJI_TEXT_5 = "Insert bottom text 5"

        '  FrmTopListTouchGr()
        frm_TopListTouchGr_Caption = "Touch screen group - Top articles"
        frm_TopListTouchGr_Lbl_Main = "TOUCH SCREEN GROUP - TOP ARTICLES"
        ' The top-list group lets a special touch group show best-selling articles over a period.
        ' It has three settings: use, count and display order.
        frm_TopListTouchGr_Lbl_Description = "Blue POS provides the option to use special Touch Screen group of articles that displays the best-selling articles for a specific period. To activate this option, fill in the appropriate settings and turn on the option to use. Also, it is possible to define the number and order of articles which will be displayed in the Touch Screen group."
        frm_TopListTouchGr_Lbl_stat_1 = "Using Top list Touch Screen group:"
        frm_TopListTouchGr_Lbl_stat_2 = "Number of articles in TS group:"
        frm_TopListTouchGr_Lbl_stat_3 = "Display order of articles in TS group:"
        ' Three hint strings cover read-only mode, plain edit and edit on a field that has a
        ' chooser. The third adds F4 in front of the same edit keys.
        frm_TopListTouchGr_Foption_READONLY = "F6 - Edit    ESC - Exit"
        frm_TopListTouchGr_Foption_EDIT = "F9 - Accept changes    ENTER - Continue    ESC - Cancel"
        frm_TopListTouchGr_Foption_EDIT_WITH_SELECT = "F4 - Choose    F9 - Accept changes    ENTER - Continue    ESC - Cancel"

        '  frm_lic()
        frm_lic_caption = "Blue POS licence"
        ' The licence screen heading has two states, invalid-or-expired and valid. The form shows
        ' whichever matches the licence check result.
        frm_lic_main_NOT_REGISTERED = "PROGRAM LICENCE IS EXPIRED OR NOT VALID"
        frm_lic_main_REGISTERED = "PROGRAM LICENCE IS VALID"
        ' The section labels are numbered 1, 2, 3 and 6: business unit, company data, basic
        ' settings and activation code.
        frm_lic_stat_main_1 = "Business unit"
        frm_lic_stat_main_2 = "Company info"
        frm_lic_stat_main_3 = "Basic settings"
        frm_lic_stat_main_6 = "Activation code:"
        frm_lic_btn_PRIHVATI_IZMJENE = "Save changes"

        ' There are two read-only hints for the licence: a plain exit line, and a fuller one with
        ' edit and print. Edit mode offers test data and online registration.
        str_lic_Foptions_READ_ONLY = "ESC - Exit"
        frm_lic_Foption_READONLY = "F12 - Edit    F7 - Print    ESC - Exit"
        frm_lic_Foption_EDIT = "F2 - Fill test data    F6 - Online registration    ESC - Quit"

        ' Licence results fall into three outcomes: valid, invalid, and valid but expired. Each
        ' has its own message, and the expired case asks the user to try again.
        frm_lic_msgbox_TESTNI_PODACI_question = "Insert test data?"
        frm_lic_msgbox_Wrong_User_OIB = "Inserted user OIB isn't valid."
        frm_lic_msgbox_Wrong_Admin_OIB = "Inserted Administrator OIB isn't valid."
        frm_lic_msgbox_ESCAPE_question = "Exit without inserting licence?"
        frm_lic_msgbox_LICENCE_OK = "Licence is valid and will be saved in Blue POS system."
        frm_lic_msgbox_LICENCE_NOT_OK = "Licence not valid! Try again."
        frm_lic_msgbox_LICENCE_OK_BUT_EXPIRED = "Licence valid, but expired! Try again."

        ' Online registration errors name where the failure happened: on the client, on the
        ' server, an unknown administrator password, receiving the reply, or sending the SOAP
        ' message.
        frm_lic_msgbox_LicError_CLIENT_ERROR = "Registration error on client!"
        frm_lic_msgbox_LicError_SERVER_ERROR = "Registration error on server!"
        frm_lic_msgbox_LicError_WRONG_USER = "Error in registration process. The entered administrator password does not exists in the Blue POS system!"
        frm_lic_msgbox_Error_ReceiveResponse = "Error receiving returned message!"
        frm_lic_msgbox_Error_SOAP_Send = "Error sending SOAP message!"

        '  frm_lic_regInfo()
        frm_lic_regInfo_Keyboard_PASSWORD = "Insert password for online registration."
        frm_lic_regInfo_Keyboard_PASSWORD_EMPTY = "Password for online registration not valid."
        frm_lic_regInfo_Keyboard_INSERT = "Insert desired value"

        '  frm_about()
        var_frm_about_caption = "About program"
        var_frm_about_F_option = "ESC - Close"
        ' The about screen pairs static labels with value strings. Label 1 and label 4 head the
        ' program and vendor sections, and label 11 heads the warning paragraph.
        var_frm_about_string_static_1 = "About program"
        var_frm_about_string_static_2 = "Program name:"
        var_frm_about_string_static_3 = "Program version:"
        var_frm_about_string_static_4 = "About vendor"
        var_frm_about_string_static_5 = "Name:"
        var_frm_about_string_static_6 = "Address:"
        var_frm_about_string_static_7 = "Mob 1:"
        var_frm_about_string_static_8 = "Mob 2:"
        var_frm_about_string_static_9 = "Email:"
        var_frm_about_string_static_10 = "Web:"
        var_frm_about_string_static_11 = "Warning"

        var_frm_about_string_prog_name = "Blue POS"

        ' The vendor values follow the order of static labels 5 to 10: name, address, two mobile
        ' numbers, email and web. Each must stay under the matching label name for the screen to
        ' read correctly.
        var_frm_about_string_company_name = "Example Vendor Ltd."
        var_frm_about_string_company_address = "Sample Street 1, 00000 Sampletown"
        var_frm_about_string_company_mob_1 = "000/000-0001"
        var_frm_about_string_company_mob_2 = "000/000-0002"
        var_frm_about_string_company_mail = "info@vendor.example"
        var_frm_about_string_company_web = "www.vendor.example"
        ' The warning paragraph is one long literal shown under the Warning label. Its legal
        ' wording is display text only.
        var_frm_about_string_WARNING_TEXT = "Blue POS program is owned and operated by Example Vendor Ltd. Unless otherwise specified, all materials appearing in program, including the text, design, as well as the selection, assembly and arrangement thereof, are the sole property of Example Vendor Ltd. No materials from Blue POS can not be copied, reproduced, modified, republished, uploaded, posted, transmitted, or distributed in any form or by any means without Example Vendor Ltd."
        var_frm_about_BluePOS_main = "Blue POS - system    www.vendor.example"

        '  frmChooseBussYear()  Izbor poslovne god
        str_frmChooseBussYear_Caption = "Choose bussiness year"

        ' The business year chooser lists databases with a name and a year column and a count
        ' line. ENTER selects a row.
        str_frmChooseBussYear_Description = "Chose business year in the list."

        str_frmChooseBussYear_Foptions = "ENTER - Select    ESC - Exit"

        str_frmChooseBussYear_GridHeader_IME_BAZE = "Name of database"
        str_frmChooseBussYear_GridHeader_POSL_GOD = "Bussiness year"
        str_frmChooseBussYear_GridHeader_NrOf = "Nr. of databases in list:"

        ' Backup()
        str_frmDbBackup_Caption = "Database backup"

        ' The simple backup screen asks the user to check database details first. It offers making
        ' the copy or changing the folder name.
        str_frmDbBackup_Description = "Blue POS offers creating backup of database. Before starting, check database info."
        str_frmDbBackup_Foption_1 = "F5 - Make copy    F6 - Change folder name"
        str_frmDbBackup_Foption_2 = "ESC - Exit"

        str_frmDbBackup_MsgBox_AskBackup = "Starting backup operation?"

        ' frmBAKbackup()
        str_Frm_BAKbackup_Caption = "BAK database backup"

        str_Frm_BAKbackup_LblMain = "BAK DATABASE BACKUP"
        str_Frm_BAKbackup_LblDescription = "Blue POS emphasizes the importance of database backups of articles, bills, invoices and other important documents. There are number of contingencies in which the user can be left without data. A backup copy with all data can be restored."
        ' The note says the backup file path is on the computer running SQL Server, not
        ' necessarily the one running this program. A path that exists only on the local machine
        ' would not be where the file is written.
        str_Frm_BAKbackup_LblNapomena = "NOTE: Backing up the database is done exclusively on a computer that is running SQL Server. Backup file path refers to a computer that is running SQL Server."

        str_Frm_BAKbackup_LblStat_1 = "Output file:"
        str_Frm_BAKbackup_LblStat_2 = "Database address:"
        str_Frm_BAKbackup_LblStat_3 = "Database name:"
        str_Frm_BAKbackup_LblStat_4 = "User name:"
        str_Frm_BAKbackup_LblStat_5 = "Password:"
        ' Automatic backup on program exit is a separate switch, toggled with F4 and confirmed by
        ' the on and off questions below.
        str_Frm_BAKbackup_LblStat_6 = "Using automatic backup when exit Blue POS program:"
        str_Frm_BAKbackup_LblStat_7 = "Created database copy format:"

        ' Two backup formats have their own keys: F8 makes a BAK file and F9 a GZIP file. F2
        ' changes the default format named by the format status label.
        str_Frm_BAKbackup_Foptions_1 = "F2 - Change format    F4 - Turn On/Off auto backup    F8 - Make BAK backup"
        str_Frm_BAKbackup_Foptions_2 = "F9 - Make GZIP backup    F6 - Change output file    ESC - Exit"

        str_Frm_BAKbackup_Keyboard_DestinationDir = "Insert path to output file"

        str_Frm_BAKbackup_frm_AskBackup = "Start procedure of creating copy?"
        str_Frm_BAKbackup_MsgBox_BackupDone_OK = "Process of creating copy successfully finished."
        str_Frm_BAKbackup_MsgBox_BackupDone_ERROR = "Error in procedure of creating backup."

        str_Frm_BAKbackup_MsgBox_AskUse_ON = "Turn ON automatic backup on program exit?"
        str_Frm_BAKbackup_MsgBox_AskUse_OFF = "Turn OFF automatic backup on program exit?"
        str_Frm_BAKbackup_MsgBox_Select_Format = "Created database copy format"

        ' frmPodesavanjeTiskacaNarudzbe()
        str_Podes_Tiskaci_Nar_Caption_GLAVNI_TISKAC = "Define POS printer for orders"
        ' The order printer group mirrors the main printer group. It has no prompts for COM port
        ' number or font sizes, and it adds an error for a missing delivery location.
        str_Podes_Tiskaci_Nar_MainLabel = "Interface selection for POS printer used for orders. Blue POS program has option to print over COM/LPT, print to file and print over driver."
        str_Podes_Tiskaci_Nar_Gbox_Main_GLAVNI_TISKAC = "Order POS printer parameters"
        str_Podes_Tiskaci_Nar_Keyboard_COM_SPEED = "Insert COM Port speed."
        str_Podes_Tiskaci_Nar_Keyboard_TISAK_KASNJENJE = "Insert printer delay."
        str_Podes_Tiskaci_Nar_Keyboard_KODNA_STRANICA = "Insert printer code page."
        str_Podes_Tiskaci_Nar_Foptions_ReadOnly_1 = "F6 - Change    F7 - Print test page"
        str_Podes_Tiskaci_Nar_Foptions_ReadOnly_2 = "ESC - Exit"
        str_Podes_Tiskaci_Nar_Foptions_Edit_Default_1 = "ENTER - Continue"
        str_Podes_Tiskaci_Nar_Foptions_Edit_Default_2 = "F9 - Save changes    ESC - Quit"
        str_Podes_Tiskaci_Nar_Foptions_Edit_Interface_1 = "F4 - Select interface    ENTER - Continue"
        str_Podes_Tiskaci_Nar_Foptions_Edit_Interface_2 = "F9 - Save changes    ESC - Quit"
        str_Podes_Tiskaci_Nar_Foptions_Edit_ComSpeed_1 = "F4 - Select port speed    ENTER - Continue"
        str_Podes_Tiskaci_Nar_Foptions_Edit_ComSpeed_2 = "F9 - Save changes    ESC - Quit"
        str_Podes_Tiskaci_Nar_Foptions_Edit_NazivPrintera_1 = "F4 - Select windows printer    ENTER - Continue"
        str_Podes_Tiskaci_Nar_Foptions_Edit_NazivPrintera_2 = "F9 - Save changes    ESC - Quit"
        str_Podes_Tiskaci_Nar_Foptions_Edit_FontSelect_1 = "F4 - Select font    ENTER - Continue"
        str_Podes_Tiskaci_Nar_Foptions_Edit_FontSelect_2 = "F9 - Save changes    ESC - Quit"
        ' The printer-type and location states are listed in a different order from the main
        ' printer group. Names, not order, tie each hint to its state.
        str_Podes_Tiskaci_Nar_Foptions_Edit_PrinterType_1 = "F4 - Select printer    ENTER - Continue"
        str_Podes_Tiskaci_Nar_Foptions_Edit_PrinterType_2 = "F9 - Save changes    ESC - Quit"
        str_Podes_Tiskaci_Nar_Foptions_Edit_MjOtpreme_1 = "F4 - Select location    ENTER - Continue"
        str_Podes_Tiskaci_Nar_Foptions_Edit_MjOtpreme_2 = "F9 - Save changes    ESC - Quit"
        str_Podes_Tiskaci_Nar_Msgbox_ERROR_COM = "Select COM Port nr., speed and printer."
        str_Podes_Tiskaci_Nar_Msgbox_ERROR_LPT = "Select LPT Port nr and printer."
        ' The delivery location error exists only for order printers, since each order printer is
        ' tied to a location.
        str_Podes_Tiskaci_Nar_Msgbox_ERROR_MJESTO_IZDAVANJA = "Select delivery location."
        str_Podes_Tiskaci_Nar_Msgbox_ERROR_DRIVER = "Fill all fields for printer definition."

        ' frm_SetPrinters_printerList
        str_Podes_Tiskaci_NarList_List_Caption = "POS printer for orders"
        ' The order printer list screen has insert, edit, delete and test print actions. Deleting
        ' a printer asks for confirmation first.
        str_Podes_Tiskaci_NarList_List_Main = "LIST OF POS PRINTERS FOR ORDERS"
        str_Podes_Tiskaci_NarList_List_Foptions_1 = "F5 - Insert printer    F5 - Edit printer    F8 - Delete printer"
        str_Podes_Tiskaci_NarList_List_Foptions_2 = "F7 - Print test page    ESC - Exit"

        str_Podes_Tiskaci_NarList_MsgBox_AskToDelete = "Delete selected printer from list?"

        ' frmPodesavanjeActivity()
        frmActivity_Caption = "Activity history"

        frmActivity_Main = "ACTIVITY HISTORY"
        ' The activity history hints include ordering, deleting all entries, printing and deleting
        ' one entry. Each delete has its own confirmation question.
        frmActivity_F_Options_1 = "F2 - Order    F4 - Delete all entries from list    F7 - Print"
        frmActivity_F_Options_2 = "F8 - Delete selected entry    ESC - Close"

        ' The trailing space is part of the value. Removing it would run this text straight into
        ' anything appended after it.
        frmActivity_PERIOD_START = "FOR PERIOD FROM "
        frmActivity_PERIOD_END = " DO "

        ' The grid caption ends with a colon, like the other count captions, so a count can follow
        ' it.
        frmActivity_GrihCaption_NUMBER_OF_ITEMS = "Nr. of items in list:"

        frmActivity_MsgBox_DeleteItem = "Delete selected item from list?"
        frmActivity_MsgBox_DeleteAll = "Delete all items from list?"

        ' frm_set_addDisplay()
        str_Podes_AddDisplay_Caption = "Display for buyers"
        ' The customer display group uses the same item-list style as the barcode group. Items
        ' cover the COM port, two lines with left and right text, line width, letter correction
        ' and the cursor.
        str_Podes_AddDisplay_MainLabel = "Blue POS provide option of using additional display that shows information of the current bill (display for buyer)."
        str_Podes_AddDisplay_LblStat_1 = "Use display for buyer:"
        str_Podes_AddDisplay_LblStat_2 = "Type of display:"
        frm_Podes_AddDisplay_Item_BAR_COM_PORT_NR = "COM Port number."
        frm_Podes_AddDisplay_Item_BAR_COM_PORT_SPEED = "COM Port speed"
        frm_Podes_AddDisplay_Item_BROJ_LINIJA_LINE1_LEFT = "Line 1 - left text"
        frm_Podes_AddDisplay_Item_BROJ_LINIJA_LINE1_RIGHT = "Line 1 - right text"
        frm_Podes_AddDisplay_Item_BROJ_LINIJA_LINE2_LEFT = "Line 2 - left text"
        frm_Podes_AddDisplay_Item_BROJ_LINIJA_LINE2_RIGHT = "Line 2 - right text"
        frm_Podes_AddDisplay_Item_BROJ_ZNAKOVA_PO_LINIJI = "Nr. of letters per line"
        frm_Podes_AddDisplay_Item_CORRECT_CRO_LETTERS = "Correct Croatian letters"
        frm_Podes_AddDisplay_Item_DISPLAY_CURSOR = "Display cursor"

        str_Podes_AddDisplay_Btn_Izmjeni = "Change selected item"
        str_Podes_AddDisplay_Btn_Ukljucivanje = "Turn on/off display"
        str_Podes_AddDisplay_Btn_SelectDevice = "Choose device"
        str_Podes_AddDisplay_Btn_TestDevice = "Test device"

        ' Device choice, on/off and test have their own keys. ENTER changes the selected item. The
        ' test asks first and stops with a message if no device type is chosen.
        str_Podes_AddDisplay_Foptions_1 = "F4 - Choose device    F6 - Turn on/off display"
        str_Podes_AddDisplay_Foptions_2 = "F9 - Test display    ENTER - Change selected item    ESC - Exit"

        str_Podes_AddDisplay_MsgBox_AskDisplay_ON = "Turn on display for buyer?"
        str_Podes_AddDisplay_MsgBox_AskDisplay_OFF = "Turn off display for buyer?"
        str_Podes_AddDisplay_MsgBox_ErrorTest_NoDevice = "Display devices is stopped. Chose device type!"
        str_Podes_AddDisplay_MsgBox_AskTest = "Start device test?"

        ' frm_set_card()
        str_Podes_Kartica_Caption = "Waiter's card"
        ' The card reader group covers RFID cards read through PS2 or USB. Its settings are the
        ' reader switch and the scan sound.
        str_Podes_Kartica_MainLabel = "Blue POS has option use of digital RFID cards for waiter Identification and logging in BluePOS system over PS2 or USB port."
        str_Podes_Kartica_LblStat_2 = "Scan beep:"

        str_Podes_Kartica_Btn_Ukljucivanje = "Turn on/off card reader"
        str_Podes_Kartica_Btn_Ukljucivanje_Zvuka = "Turn on/off sound"

        str_Podes_Kartica_Foptions = "F8 - Turn on/off sound    ESC - Exit"

        ' The reader and the scan sound each have on and off questions. Their wording differs
        ' slightly, but each pair covers one switch.
        str_Podes_Kartica_MsgBox_AskSkener_ON = "Turn ON cards for waiters?"
        str_Podes_Kartica_MsgBox_AskSkener_OFF = "Turn OFF card for waiters?"

        str_Podes_Kartica_MsgBox_AskSkenerSound_ON = "Turn ON sound scan?"
        str_Podes_Kartica_MsgBox_AskSkenerSound_OFF = "Turn OFF beep sound?"

        ' frm_set_barcode_skener()
        str_Podes_BarCodeSkener_Caption = "Bar code scanner"
        ' Barcode reading is described as needing the switch below to be on. The three settings
        ' are minimum code length, read timeout and scan beep.
        str_Podes_BarCodeSkener_MainLabel = "Blue POS has option to add articles into bill using the barcode scanner (PS2 or USB interface). In order for the system to read bar codes, it is necessary to turn ON an option below."
        str_Podes_BarCodeSkener_LblStat_1 = "Use bar code scanner:"
        frm_Podes_BarCodeSkener_Item_MIN_CODE_LENGTH = "Minimum characters number."
        ' The timeout label gives its unit as milliseconds, the only unit stated among these
        ' settings.
        frm_Podes_BarCodeSkener_Item_READ_CODE_TIMEOUT = "Scan timeout (milsec.)"
        frm_Podes_BarCodeSkener_Item_SOUND_SIGNAL = "Beep scan"


        str_Podes_BarCodeSkener_Btn_Izmjeni = "Change settings"
        str_Podes_BarCodeSkener_Btn_Ukljucivanje = "Turn on/off scanner"

        ' F8 selects a scanner type and F12 runs a test, besides the on/off switch and changing
        ' settings.
        str_Podes_BarCodeSkener_Foptions_1 = "F6 - Turn on/off scanner    F8 - Scanner type    F12 - Test"
        str_Podes_BarCodeSkener_Foptions_2 = "ENTER - Change settings    ESC - Exit"

        str_Podes_BarCodeSkener_MsgBox_AskSkener_ON = "Turn ON bar code scanner?"
        str_Podes_BarCodeSkener_MsgBox_AskSkener_OFF = "Turn OFF bar code scanner?"

        ' frmSer()
        str_frmser_Caption = "Blue POS mobile server"
        ' The mobile server screen shows connection data, thread data and a log of server
        ' activity, each in its own group box.
        str_frmser_Headline = "Blue POS mobile server - server for remote orders."
        str_frmser_lblStat1 = "Port nr.:"
        str_frmser_lblStat2 = "Server address:"
        str_frmser_lblStat3 = "Server status:"
        str_frmser_lblStat4 = "Auto start:"
        ' Three thread labels cover the application thread number, the main thread ID and the
        ' server thread ID, shown so the two threads can be told apart.
        str_frmser_lblStat5 = "App. thread number:"
        str_frmser_lblStat6 = "Main thread ID:"
        str_frmser_lblStat7 = "Blue POS server thread ID:"
        str_frmser_lblStat8 = "Print Blue POS server messages:"

        str_frmser_btn_Settings = "Server settings"
        str_frmser_btn_StartStop_Server = "Start/Stop server"
        str_frmser_btn_ClearMessages = "Clear messages"
        str_frmser_btn_DebugMessages = "Print messages"

        str_frmser_gb_connection = "Connection info"
        str_frmser_gb_threads = "Information about threads"
        str_frmser_gb_debug = "Info about server activity"

        ' Server status shows one of two words, STOPPED or RUNNING.
        str_frmser_status_STOPPED = "STOPPED"
        str_frmser_status_RUNNING = "RUNNING"

        str_frmser_Foptions = "F2 - Server settings    F4 - Start/Stop server    F6 - Print messages    F8 - Clear messages    ESC - Exit"

        str_frmser_msg_IncorrectPort = "Insert correct server port!"
        str_frmser_msg_ErrorStarting = "Error starting Blue POS server. Check your settings and retry!"
        str_frmser_msg_StartServer = "Start Blue POS mobile server?"
        str_frmser_msg_StopServer = "Stopp Blue POS mobile server?"
        str_frmser_msg_ClearDebug = "Clear debug messages?"
        ' Entering settings is refused while the server runs. The message tells the user to stop
        ' the server before changing its address or port.
        str_frmser_msg_SettingsNotAlowed = "Can not enter settings while Blue POS server is running!"

        ' frmPodesavanjeMobServer() 
        str_Podes_mobser_Caption = "Blue POS mobile server settings"
        ' The server settings screen has three fields: address, port and auto start. A missing
        ' address has its own error message.
        str_Podes_mobser_Description = "Blue POS server settings for remote orders."
        str_Podes_mobser_Lbl_stat_1 = "Server address:"
        str_Podes_mobser_Lbl_stat_2 = "Port number:"
        str_Podes_mobser_Lbl_stat_3 = "Auto start:"
        str_Podes_mobser_Foptions_1 = "F9 - Save changes"
        str_Podes_mobser_Foptions_2 = "ENTER - Continue    ESC - Quit"
        str_Podes_mobser_keyboard_InsertAddress = "Insert server address"
        str_Podes_mobser_keyboard_InsertPort = "Insert server port"
        str_Podes_mobser_msg_ServernameEmpty = "Define address server and try again."

        ' frmAndroidUsers()
        frm_set_mobusers_MainLabel = "BLUE POS ANDROID USERS"
        ' The Android user list counts registered devices allowed to connect to the mobile server.
        ' Its grid headers for serial and description are split into two words each.
        frm_set_mobusers_Description = "List of registered Android users allowed to connect on Blue POS mobile server."
        frm_set_mobusers_Foptions_1 = "F5 - Insert user    F6 - Edit user"
        frm_set_mobusers_Foptions_2 = "F8 - Delete user    ESC - Exit"
        frm_set_mobusers_gridCount = "No. of user in list:"
        ' Each header is stored as a _1 and _2 pair holding its two words. A header made of one
        ' word would leave one half unused.
        frm_set_mobusers_gridHeader_ANDROID_SERIAL_1 = "Licence"
        frm_set_mobusers_gridHeader_ANDROID_SERIAL_2 = "number"
        frm_set_mobusers_gridHeader_DESCRIPTION_1 = "Device"
        frm_set_mobusers_gridHeader_DESCRIPTION_2 = "description"
        frm_set_mobusers_gridHeader_DOZVOLJENE_AKCIJE = "Allowed actions"
        frm_set_mobusers_MsgBox_AskDelete = "Delete user from Android list?"

        ' frmAndroidUser()
        str_AndroidUser_Caption = "ANDROID USER DETAILS"
        ' F9 saves and leaves, while ESC cancels and asks about leaving without saving. A missing
        ' serial and a duplicate serial each stop the save with their own message.
        str_AndroidUser_Foptions = "ENTER - Edit    F9 - Exit and save changes    ESC - Cancel"
        str_AndroidUser_MsgBox_AskExitWithoutSave = "Exit without saving changes?"
        str_AndroidUser_MsgBox_Error_EmptySerial = "Action is stopped! Insert Android licence serial number!"
        str_AndroidUser_MsgBox_Error_SerialExists = "Action is stopped! Inserted serial number already exists in Blue POS system!"
        str_AndroidUser_LblStat_SERIJSKI_BROJ_main = "SERIAL NUMBER"
        str_AndroidUser_LblStat_SERIJSKI_BROJ_desc = "Blue POS Android licence serail number. It is use for device identification in whole Blue POS system."
        str_AndroidUser_LblStat_NAPOMENA_main = "NOTE"
        str_AndroidUser_LblStat_NAPOMENA_desc = "Additional note for specific device."
        ' These Android permission entries carry the same prefix as the bill layout group but
        ' describe device rights. Searching by their DOZVOLA stems finds them more reliably than
        ' searching by prefix.
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_FIN_IZVJ_KONOBAR_main = "WEITER FIN. REPORT"
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_FIN_IZVJ_KONOBAR_desc = "Android device has access to financial report for specific waiter."
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_FIN_IZVJ_TOTAL_main = "TOTAL FIN. REPORT"
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_FIN_IZVJ_TOTAL_desc = "Android device has access to total financial report."
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_PONISTAVANJE_NARUDZBE_main = "CANCEL ORDERS"
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_PONISTAVANJE_NARUDZBE_desc = "Android device can cancel selected order items."
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_IZDAVANJE_RACUNA_main = "CREATE BILLS"
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_IZDAVANJE_RACUNA_desc = "Android device can create bills."
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_PREGLED_NARUDZBI_main = "ORDERS OVERIVIEW"
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_PREGLED_NARUDZBI_desc = "Android device has access to orders list report."
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_PREGLED_OTVORENIH_RACUNA_main = "OPEN BILLS OVERIVIEW"
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_PREGLED_OTVORENIH_RACUNA_desc = "Android device has access to open bills report."
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_PREGLED_ŞKLADISTA_main = "WAREHOUSE STATE"
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_PREGLED_ŞKLADISTA_desc = "Android device has access to warehouse state report."
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_SLANJE_PORUKE_main = "SEND MESSAGE"
        str_Podes_IzgledRacuna_LblStat_DOZVOLA_SLANJE_PORUKE_desc = "Android device can send custom message to Blue POS server."
        ' The last device entry decides whether a bill made on an Android device also prints on
        ' the main POS printer.
        str_Podes_IzgledRacuna_LblStat_ISPIS_RACUNA_NA_POS_PRINTER_main = "PRINT BILL ON POS PRINTER"
        str_Podes_IzgledRacuna_LblStat_ISPIS_RACUNA_NA_POS_PRINTER_desc = "Whether bill is printed on main POS printer when it is created on Android device."

        '  frmPodesavanjeTouchFonts()
        frm_PodesavanjeTouchFonts_Lbl_Main_View_Standard = "TOUCH SCREEN ARTICLES FONT - STANDARD"
        frm_PodesavanjeTouchFonts_Lbl_Main_View_Prosirena = "TOUCH SCREEN ARTICLES FONT - PROŠIRENO"
        ' Touch font settings cover every article matrix size. Each entry is named by rows and
        ' columns padded to two digits while the text is not padded. For example, the entry ending
        ' _10_X_04 reads "10 x 4".
        frm_PodesavanjeTouchFonts_Lbl_Description = "Font sizes of all defined touch matrics which is displayed in the Waiter part of Blue POS software."

        frm_PodesavanjeTouchFonts_Foption = "ENTER - Change item    ESC - Exit"

        frm_PodesavanjeTouchFonts_Option_04_X_02 = "Article matrix font 4 x 2"
        frm_PodesavanjeTouchFonts_Option_04_X_03 = "Article matrix font 4 x 3"
        frm_PodesavanjeTouchFonts_Option_05_X_03 = "Article matrix font 5 x 3"
        frm_PodesavanjeTouchFonts_Option_06_X_03 = "Article matrix font 6 x 3"
        frm_PodesavanjeTouchFonts_Option_07_X_03 = "Article matrix font 7 x 3"
        frm_PodesavanjeTouchFonts_Option_08_X_03 = "Article matrix font 8 x 3"
        frm_PodesavanjeTouchFonts_Option_09_X_03 = "Article matrix font 9 x 3"
        frm_PodesavanjeTouchFonts_Option_10_X_03 = "Article matrix font 10 x 3"
        frm_PodesavanjeTouchFonts_Option_08_X_04 = "Article matrix font 8 x 4"
        frm_PodesavanjeTouchFonts_Option_09_X_04 = "Article matrix font 9 x 4"
        frm_PodesavanjeTouchFonts_Option_10_X_04 = "Article matrix font 10 x 4"
        frm_PodesavanjeTouchFonts_Option_11_X_04 = "Article matrix font 11 x 4"
        frm_PodesavanjeTouchFonts_Option_12_X_04 = "Article matrix font 12 x 4"
        frm_PodesavanjeTouchFonts_Option_10_X_05 = "Article matrix font 10 x 5"
        frm_PodesavanjeTouchFonts_Option_11_X_05 = "Article matrix font 11 x 5"
        frm_PodesavanjeTouchFonts_Option_12_X_05 = "Article matrix font 12 x 5"
        frm_PodesavanjeTouchFonts_Option_04_X_05 = "Article matrix font 4 x 5"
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

        '  frmPodesavanjeAutoPorez()
        str_Podes_AutoPorez_Caption = "Automatic Tax group suggestion"
        str_Podes_AutoPorez_Main = "AUTOMATIC TAX GROUP SUGGESTION"
        ' The note says a suggested rate is ignored when no tax group with that value exists. So a
        ' suggestion depends on the tax group list as well as on this setting.
        str_Podes_AutoPorez_Description = "Blue POS option provides automatic suggestions when defining tax rates for different article categories in such a way that the user himself defines the amount of the tax rate that will be automaticaly linked as a suggestion. NOTE: If the value of the tax rate in the suggestion does not exist in the list of defined tax groups in the system, suggestion will not be active."
        str_Podes_AutoPorez_Foptions = "ENTER - Change settings    ESC - Exit"
        ' Suggestions are split by article category: drink with two taxes, food and other. Each
        ' has a title and a description.
        str_Podes_AutoPorez_LblStat_Artikal_PICE_PDV_main = "EDIT ARTICLE - DRINK - VAT RATE"
        str_Podes_AutoPorez_LblStat_Artikal_PICE_PDV_desc = "Optional automatic suggestion of VAT tax rate when edit article that is classified as a drink."
        str_Podes_AutoPorez_LblStat_Artikal_PICE_PNP_main = "EDIT ARTICLE - DRINK - VAT RATE"
        str_Podes_AutoPorez_LblStat_Artikal_PICE_PNP_desc = "Optional automatic suggestion of PNP tax rate when edit article that is classified as a drink."
        str_Podes_AutoPorez_LblStat_Artikal_HRANA_PDV_main = "EDIT ARTICLE - FOOD - VAT RATE"
        str_Podes_AutoPorez_LblStat_Artikal_HRANA_PDV_desc = "Optional automatic suggestion of VAT tax rate when edit article that is classified as a Food."
        str_Podes_AutoPorez_LblStat_Artikal_OSTALO_PDV_main = "EDIT ARTICLE - OTHER - VAT RATE"
        str_Podes_AutoPorez_LblStat_Artikal_OSTALO_PDV_desc = "Optional automatic suggestion of VAT tax rate when edit article that is classified as a Other."

        '   frmSer_Message()   - Prikazuje primljenu poruku
        str_frmSer_Message_LblMain = "RECEIVED MESSAGE"
        ' The received-message screen shows the time the message arrived and has exit as its only
        ' key.
        str_frmSer_Message_LblStat1 = "Message time:"
        str_frmSer_Message_Foptions = "ESC - Exit"

        'frm_SistPos
        frm_SistPos_Caption = "BLUE POS SYSTEM SETTINGS"
        ' These system settings are described as editable only by the super administrator. A
        ' change asks for a restart, and a wrong password has its own message.
        frm_SistPos_Description = "Blue POS System settings that can be changed only by the super administrator"
        frm_SistPos_Foptions = "ENTER - Change settings    ESC - Exit"

        frm_SistPos_MsgBox_SETTINGS_CHANGED_PROGRAM_EXIT = "System settings are changed and program must be restarted. Confirm Blue POS exit."
        frm_SistPos_MsgBox_SETTINGS_INSERT_PASSWORD = "Additional  authorization for edit data za nastavak rada"
        frm_SistPos_MsgBox_WRONG_PASSWORD = "Wrong password. Please, try again!"

        'frmPodesLogo
        str_Podes_FrmLogo_LblMain = "COMPANY LOGO AND ADDITIONAL BILL IMAGE"
        ' The logo screen holds two images: the company logo for bills and documents, and an extra
        ' image printed at the bottom of bills.
        str_Podes_FrmLogo_Lbl_Stat_1 = "Company logo which is printed on bill and other documents."
        str_Podes_FrmLogo_Lbl_Stat_2 = "Additional image which is printed on the bottom of bill."
        str_Podes_FrmLogo_Foptions_1 = "F2 - Select bill image    F4 - Select bill image"
        str_Podes_FrmLogo_Foptions_2 = "F6 - Select logo    F8 - Delete logo    ESC - Exit"

        ' The open-file title covers choosing the logo, and the delete question covers removing
        ' it.
        str_Podes_FrmLogo_OpenFile_BMP = "Chose company logo"
        str_Podes_FrmLogo_MsgBox_AskDelete = "Clear company logo?"


        ' frmPodesavanjeNivoCijena()
        str_Podes_NivoCijena_Headline = "PRICE LEVELS IN BLUE POS YSTEM"
        ' Four price levels are described: the standard price and three discount levels. Only the
        ' three discount levels have title names here, since the standard level needs no
        ' description.
        str_Podes_NivoCijena_Description = "Blue POS system provides 4-level prices. This includes the standard price and three types of discount prices. It is also possible to define a description for each level of discount price."
        str_Podes_NivoCijena_Foptions = "ENTER - Change settings    ESC - Exit"

        str_Podes_NivoCijena_POPUST_1_main = "Price level - Discount 1"
        str_Podes_NivoCijena_POPUST_2_main = "Price level - Discount 2"
        str_Podes_NivoCijena_POPUST_3_main = "Price level - Discount 3"

        ' frmPodesavanjeNivoCijena()
        frm_Pod_Nivo_Cijena_Postavke_Caption = "SETTINGS OF PRICE LEVELS IN BLUE POS"
        ' These settings control how price levels are applied. The two representation options
        ' below each say the other must be off.
        frm_Pod_Nivo_Cijena_Postavke_description = "Settings related with operations of the price levels in the Blue POS system."
        frm_Pod_Nivo_Cijena_Postavke_Foptions = "ENTER - Change settings    ESC - Exit"

        frm_Pod_Nivo_Cijena_lbl_stat_REPREZENTACIJA_AUTO_POPUSTNE_CIJENE_main = "REPRESENTATION - DISCOUNT PRICES"
        ' The mutual exclusion is stated in both descriptions. It is text for the user, and this
        ' procedure does not enforce it.
        frm_Pod_Nivo_Cijena_lbl_stat_REPREZENTACIJA_AUTO_POPUSTNE_CIJENE_desc = "Automatic discount prices of all bill items in case when pay type for current bill is REPRESENTATION. NOTE: If this option is enabled, option of REPRESENTATION AUTO DISCOUNT must be disabled."
        frm_Pod_Nivo_Cijena_lbl_stat_PREZENTACIJA_AUTO_POPUST_main = "REPRESENTATION AUTO DISCOUNT"
        frm_Pod_Nivo_Cijena_lbl_stat_PREZENTACIJA_AUTO_POPUST_desc = "The option that defines the automatic suggestion of discount for Presentation payment type. The program does not automatically gives a discount. It offers a message for discount and it must be approved by waiter. NOTE: If this option is enabled, option of REPRESENTATION - DISCOUNT PRICES must be disabled."
        frm_Pod_Nivo_Cijena_lbl_stat_OSOBA_POPUST_INDEX_main = "AUTO POPUST ZA OSOBU"
        frm_Pod_Nivo_Cijena_lbl_stat_OSOBA_POPUST_INDEX_desc = "Da li se prilikom izdavanja računa za osobu automatski koristi predefinirani popust. Dostupne opcije su: 0 - Opcija isključena, 1 - Nivo popustih cijena 1, 2 - Nivo popustih cijena 2, 3 - Nivo popustih cijena 3, 4 - Postotak popusta na cijeli račun (definiran za svaku osobu)."

    End Sub


End Module
