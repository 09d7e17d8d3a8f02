' Sets the module's shared text variables to English wording for the administration screens that
' manage master data: materials, waiters, suppliers, companies, persons, articles, tax groups,
' tables, touch screen groups, order notes, terraces, order sequences and shifts. One
' parameterless Sub does all of it as a flat run of literal assignments, with no branching and no
' variable read from another, so the order of the lines carries no meaning. The variables are
' module-level state, so a screen reading them sees this English text only after the Sub has run.
' Any later assignment to the same variables replaces it.
Partial Public Module mod_LANGUAGE

#Region "LANGUAGE"

    ''' <summary>
    ''' Assigns every English string in one pass and returns nothing. Each line stores a literal, so
    ''' calling the Sub twice leaves the same values, and a failure partway is not expected from
    ''' plain string assignment. A read made before the first call sees whatever the variable held
    ''' before, not this text.
    ''' </summary>
    Public Sub SetLanguage_ENGLISH_OSNOVNO()

#Region "ADMIN"

#Region "ADMIN - BIG LIST"

        ' One search prompt serves all the big lists, while articles get their own prompt further
        ' down. The uppercase titles that follow give one heading per list kind.
        str_Admin_ListBig_KeyboardMsg = "Insert text to search list."
        str_Admin_ListBig_MainString_LISTA_SIROVINA = "LIST OF MATERIALS"
        str_Admin_ListBig_MainString_KONOBARI = "LIST OF WAITERS"
        str_Admin_ListBig_MainString_DOBAVLJACI = "LIST OF SUPPLIERS"
        str_Admin_ListBig_MainString_TVRTKE = "LIST OF COMPANIES"
        str_Admin_ListBig_MainString_NARUCITELJI = "LIST OF PERSONS"

        ' Each big list has its key hints split across a pair of strings, Foption1 and Foption2,
        ' and the keys differ by list. Materials add F3 and F12, waiters add F12, companies add F4
        ' for their persons, and suppliers have neither filter nor extra key.
        str_Admin_ListBig_Foption1_LISTA_SIROVINA = "F2 - List order    F3 - Auto PDV wat change    F5 - Insert material    F6 - Edit material    F7 - Print"
        str_Admin_ListBig_Foption2_LISTA_SIROVINA = "F11 - Clear search    F8 - Delete material   F12 - Filter    (Letter) - Search    ENTER - Material details    ESC - Exit"
        str_Admin_ListBig_Foption1_KONOBARI = "F2 - List order    F5 - Insert waiter    F6 - Edit waiter    F7 - Print    F11 - Clear search"
        str_Admin_ListBig_Foption2_KONOBARI = "F8 - Delete waiter   F12 - Filter   (Letter) - Search    ENTER - Waiter details    ESC - Exit"
        str_Admin_ListBig_Foption1_DOBAVLJACI = "F2 - List order    F5 - Insert supplier    F6 - Edit supplier    F7 - Print    F11 - Clear search"
        str_Admin_ListBig_Foption2_DOBAVLJACI = "F8 - Delete supplier   (Letter) - Search    ENTER - Supplier details    ESC - Exit"
        str_Admin_ListBig_Foption1_TVRTKE = "F2 - List order    F5 - Insert company    F6 - Edit company    F7 - Prin    F11 - Clear searcht"
        str_Admin_ListBig_Foption2_TVRTKE = "F8 - Delete company   F4 - Persons list    (Letter) - Search    ENTER - Company details    ESC - Exit"

        'GRID CAPTION ... BROJ SLOGOVA U LISTI
        frm_admin_listSmall_gridCaption_SIROVINE = "No. of materials in list:"
        ' Grid captions end in a colon, one per big list, including the persons list that has a
        ' title above.
        frm_admin_listSmall_gridCaption_KONOBARI = "No. of waiters in list:"
        frm_admin_listSmall_gridCaption_DOBAVLJACI = "No. of suppliers  in list:"
        frm_admin_listSmall_gridCaption_TVRTKE = "No. of companies in list:"
        frm_admin_listSmall_gridCaption_NARUCITELJI = "No. of persons in list:"

        'FILTER OPCIJE U ADMIN LISTAMA
        str_Admin_ListBig_FilterOption_SVI_KONOBARI = "All waiters"
        ' Filter choices come in threes: all, active and inactive. They exist for waiters and
        ' materials, the two big lists whose key hints offer F12 - Filter.
        str_Admin_ListBig_FilterOption_AKTIVNI_KONOBARI = "Active waiters"
        str_Admin_ListBig_FilterOption_NEAKTIVNI_KONOBARI = "Inactive waiters"
        str_Admin_ListBig_FilterOption_SVE_SIROVINE = "All materials"
        str_Admin_ListBig_FilterOption_AKTIVNE_SIROVINE = "Active materials"
        str_Admin_ListBig_FilterOption_NEAKTIVNE_SIROVINE = "Inactive materials"

#End Region

#Region "ADMIN - MSG BOX ASK DELETE"


        'POZIV POTVRDE ZA BRISANJE KONOBAR
        str_frmKONOBARlist_AskDelete = "Delete selected waiter?"

        'POZIV POTVRDE ZA BRISANJE DOBAVLJAC
        str_frmDOBAVLJAClist_AskDelete = "Delete selected supplier?"

        'POZIV POTVRDE ZA BRSANJE SIROVINA
        str_frmSIROVINAlist_AskDelete = "Delete selected material?"

        'POZIV POTVRDE ZA BRISANJE TVRTKE
        str_frmTVRTKElist_AskDelete = "Delete selected company?"

        'POZIV POTVRDE ZA BRISANJE NARUCITELJI
        str_frmNARUCITELJIlist_AskDelete = "Delete selected person?"


#End Region

#Region "ADMIN - SMALL LIST"
        'fOPTIONs small list buduce liste
        frm_admin_listSmall_Foption_1 = "F5 - Insert    F6 - Edit"
        ' The small lists share one generic pair of key hints with no entity named, so the same
        ' two strings fit every small list. Only the captions and prompts below differ per list.
        frm_admin_listSmall_Foption_2 = "F8 - Delete     ESC - Exit"

        ' Seven caption strings, one per small list kind. Tables are not among them and get their
        ' own list strings later.
        frm_admin_listSmall_Caption_1_PDV_GRUPE = "VAT groups list"
        frm_admin_listSmall_Caption_1_PNP_GRUPE = "PNP groups list"
        frm_admin_listSmall_Caption_1_GRUPE_ARTIKALA = "Articles groups list"
        frm_admin_listSmall_Caption_1_NACINI_PLACANJA = "Payment types list"
        frm_admin_listSmall_Caption_1_MJESTA_OTPREME = "Remote locations list"
        frm_admin_listSmall_Caption_1_MJESTA_IZDAVANJA = "Delivery locations list"
        frm_admin_listSmall_Caption_1_GRUPA_SIROVINA = "Material groups list"

        'POZIV ZA BRISANJE STAVAKA U LISTAMA
        str_frmPDVlist_AskDelete = "Delete selected VAT group?"
        ' Delete confirmation prompts, one per small list kind, phrased as yes/no questions about
        ' the selected row.
        str_frmPNPlist_AskDelete = "Delete selected PNP group?"
        str_frmMjestaIzdavanja_AskDelete = "Delete selected delivery location?"
        str_frmMjestaOtpreme_AskDelete = "Delete selected remote location?"
        str_frmGrupaArtikala_AskDelete = "Delete selected article group?"
        str_frmGrupaSirovina_AskDelete = "Delete selected material group?"
        str_frmStolovi_AskDelete = "Delete selected table?"
        str_frmNacinPlacanja_AskDelete = "Delete selected payment type?"
        ' Unlike the prompts above, this is a refusal: it tells the user that the selected payment
        ' type can be neither changed nor deleted.
        str_frmNacinPlacanja_OstaloNoChange = "Selected payment type can not be changed or deleted."

        'txt PRILIKOM LISTAANJA
        frm_admin_listSmall_gridCaption_PDV_GRUPE = "No. of VAT groups:"
        ' Count captions for the small lists, eight in all, with a colon at the end like the big
        ' list captions.
        frm_admin_listSmall_gridCaption_PNP_GRUPE = "No. of PNP groups:"
        frm_admin_listSmall_gridCaption_GRUPE_ARTIKALA = "No. of article groups:"
        frm_admin_listSmall_gridCaption_STOLOVI = "No. of tables:"
        frm_admin_listSmall_gridCaption_NACINI_PLACANJA = "No. of payment types:"
        frm_admin_listSmall_gridCaption_MJESTA_OTPREME = "No. of remote locations:"
        frm_admin_listSmall_gridCaption_MJESTA_IZDAVANJA = "No. of delivery locations:"
        frm_admin_listSmall_gridCaption_GRUPE_SIROVINA = "No. of material groups:"


#End Region

#Region "ADMIN - ARTIKLI LIST"
        ' The articles list has more keys than fit in two hint strings, so its hints run over
        ' three: Foption1, Foption2 and Foption3.
        str_frmARTIKLIlist_MainString_LISTA_ARTIKALA = "ARTICLES LIST"
        str_frmARTIKLIlist_Foption1_LISTA_ARTIKALA = "F1 - View    F2 - List order    F12 - Filter    F3 - VAT auto change     F4 - Ingredients"
        str_frmARTIKLIlist_Foption2_LISTA_ARTIKALA = "F5 - Insert article    F6 - Change article    F7 - Print    F8 - Delete article    F11 - Clear search"
        str_frmARTIKLIlist_Foption3_LISTA_ARTIKALA = "F9 - PNP Auto change    (Letter) - Search    ENTER - Article details    ESC - Exit"
        ' These filter labels carry no entity name ("All", "Active", "Inactive"), unlike the
        ' waiter and material filter labels, which name their records.
        str_frmARTIKLIlist_FilterOption_SVI = "All"
        str_frmARTIKLIlist_FilterOption_AKTIVNI = "Active"
        str_frmARTIKLIlist_FilterOption_NEAKTIVNI = "Inactive"
        frm_admin_listSmall_gridCaption_ARTIKLI = "Nr. of articles in list:"
        str_frmARTIKLIlist_AskDelete = "Delete selected article?"
        ' Shown when the ingredients option (F4 in the hints above) is chosen but cannot be
        ' offered.
        str_frmARTIKLIlist_NormativNotIncludedInProgram = "Option ingredients is not allowed. Current version of Blue POS doesn't have a warehouse module."
        str_frmARTIKLIlist_KeyboardMsg = "Insert text to search list"
        ' Two success messages, one for the VAT auto change (F3 in the hints) and one for the PNP
        ' auto change (F9).
        str_frmARTIKLIlist_MsgbBox_AutoPDV_OK = "Procedure of VAT group auto change completed successfully."
        str_frmARTIKLIlist_MsgbBox_AutoPNP_OK = "Procedure of PNP group auto change completed successfully."
#End Region

#Region "ADMIN - FORM ARTIKLI"

#Region "ADMIN - ARTIKLI - NORMATIV"
        ' Texts for the ingredients screen of one article, where materials are linked to the
        ' selected article with a quantity.
        str_frmArticlesNormativ_Caption = "Ingredients item"
        str_frmArticlesNormativ_LblStat1 = "List of materials for selected article"
        str_frmArticlesNormativ_F_options_1 = "F2 - Load from article    F5 - Insert material     F8 - Delete material"
        ' F9 leaves with saving and ESC leaves without saving. This is why the next string asks
        ' for confirmation before discarding changes.
        str_frmArticlesNormativ_F_options_2 = "F9 - Exit and save changes    F7 - Print    ESC - Exit without saving"
        str_frmArticlesNormativ_MsgBox_AskNotToSave = "Exit from ingredient list without saving?"
        ' Prompt for the quantity of the material currently selected in the ingredient list.
        str_frmArticlesNormativ_KeyBoardMsg_CHANGE_KOLICINA = "Insert quantity value for selected material."
        ' Goes with F2 - Load from article. It reports that the chosen source article has no
        ' linked material, so nothing can be loaded.
        str_frmArticlesNormativ_Msg_EmptyArticleCopy = "Selected article does not contain any linked material."

#End Region

#Region "ADMIN - ARTIKLI - AUTO POREZI"
        ' The VAT and PNP auto change screens reuse one layout. Each string below comes in a PDV
        ' and a PNP version with the same wording apart from the group kind, and one description
        ' covers both.
        str_frmArticlesAutoPorez_Headline_PDV = "AUTO CHANGE VAT GROUP"
        str_frmArticlesAutoPorez_Headline_PNP = "AUTO CHANGE PNP GROUP"
        str_frmArticlesAutoPorez_Description = "Auto change of tax group is an option in which user defines current and new TAX group. Blue POS will automatically replace old with new TAX group."

        ' Labels next to the two group pickers: the group being replaced and the group taking its
        ' place.
        str_frmArticlesAutoPorez_lblStat_1_PDV = "Current VAT group:"
        str_frmArticlesAutoPorez_lblStat_2_PDV = "New VAT group:"
        str_frmArticlesAutoPorez_lblStat_1_PNP = "Current PNP group:"
        str_frmArticlesAutoPorez_lblStat_2_PNP = "New PNP group:"

        ' F4 picks the current group and F6 the new one. The second hint line, with F9 to save, is
        ' identical for both variants.
        str_frmArticlesAutoPorez_F_options_PDV_1 = "F4 - Choose current VAT group    F6 - Choose new VAT group"
        str_frmArticlesAutoPorez_F_options_PDV_2 = "F9 - Save changes    ENTER - Continue    ESC - Quit"
        str_frmArticlesAutoPorez_F_options_PNP_1 = "F4 - Choose current PNP group    F6 - Choose new PNP group"
        str_frmArticlesAutoPorez_F_options_PNP_2 = "F9 - Save changes    ENTER - Continue    ESC - Quit"

        ' Confirmation text shown before the change, followed by two labels for the current and
        ' new group names.
        str_frmArticlesAutoPorez_msg_ask_change_PDV = "Confirm change VAT group."
        str_frmArticlesAutoPorez_msg_ask_cur_PDV = "Current VAT group:"
        str_frmArticlesAutoPorez_msg_ask_new_PDV = "New VAT group:"
        str_frmArticlesAutoPorez_msg_ask_change_PNP = "Confirm change PNP group."
        str_frmArticlesAutoPorez_msg_ask_cur_PNP = "Current PNP group:"
        str_frmArticlesAutoPorez_msg_ask_new_PNP = "New PNP group:"

        ' Three stop messages cover the ways the two pickers can be unusable. No current group
        ' gives the first, no new group gives the second. The same group picked twice, say current
        ' 25% and new 25%, gives the third, since the change would replace a group with itself.
        str_frmArticlesAutoPorez_msgErr_CurGroup_Empty = "The action has been stopped. Define current tax group."
        str_frmArticlesAutoPorez_msgErr_NewGroup_Empty = "The action has been stopped. Define new tax group."
        str_frmArticlesAutoPorez_msgErr_Groups_Identical = "The action has been stopped. Current and new tax group are the same."
#End Region

#Region "ADMIN - ARTIKLI - DETAILS"
        ' The article form has three captions for three modes: new, edit and view. View mode pairs
        ' with the hint string that offers only ESC.
        str_frmArticlesDetails_Caption_New = "New article"
        str_frmArticlesDetails_Caption_Edit = "Edit article"
        str_frmArticlesDetails_Caption_View = "Article details"
        ' The default hint string is replaced by a field-specific variant when a picker field has
        ' focus. Each variant puts its F4 action first and keeps F9 to save and ESC to quit.
        str_frmArticlesDetails_F_options_Default = "F12 - Touch screen groups    F9 - Save changes    ENTER - Continue    ESC - Quit"
        str_frmArticlesDetails_F_options_Choose_KATEGORIJA = "F4 - Select category    F9 - Save changes    ENTER - Continue    ESC - Quit"
        ' The colour and size index variants add BACK to delete the index, so these two fields can
        ' be emptied as well as chosen.
        str_frmArticlesDetails_F_options_IndexColor = "F4 - Select colour    BACK - Delete index    F9 - Save changes    ENTER - Continue    ESC - Quit"
        str_frmArticlesDetails_F_options_IndexSize = "F4 - Select size    BACK - Delete index    F9 - Save changes    ENTER - Continue    ESC - Quit"
        str_frmArticlesDetails_F_options_Choose_GRUPA_PICA = "F4 - Select drink group    F9 - Save changes    ENTER - Continue    ESC - Quit"
        str_frmArticlesDetails_F_options_Choose_GRUPA_ARTIKALA = "F4 - Select article group   BACK - Delete    ENTER - Continue    F9 - Save changes    ESC - Quit"
        str_frmArticlesDetails_F_options_Choose_PDV = "F4 - Select PDV group    BACK - Clear PDV group    ENTER - Continue    F9 - Save changes    ESC - Quit"
        str_frmArticlesDetails_F_options_Choose_PNP = "F4 - Select PNP group    BACK - Clear PNP group    ENTER - Continue    F9 - Save changes    ESC - Quit"
        str_frmArticlesDetails_F_options_Choose_JMJ = "F4 - Select UoM    BACK - Clear PNP group    ENTER - Continue    F9 - Save changes    ESC - Quit"
        str_frmArticlesDetails_F_options_Choose_MJESTO_IZDAVANJA = "F4 - Select del.loc.    BACK - Clear del.loc.    ENTER - Continue    F9 - Save changes    ESC - Quit"
        ' For yes/no fields the hint offers the Y and N keys instead of an F4 picker.
        str_frmArticlesDetails_F_options_Choose_AUTO_DA_NE = "Y/N - Select    ENTER - Continue    F9 - Save changes    ESC - Quit"
        str_frmArticlesDetails_F_options_Choose_ARTIKAL_MENU = "F4 - Select article/menu    F9 - Save changes    ENTER - Continue    ESC - Quit"
        str_frmArticlesDetails_F_options_View = "ESC - Exit"
        ' Titles for the two file chooser dialogs: one for an icon image and one for a picture.
        str_frmArticlesDetails_OpenFile_PNG = "Choose icon"
        str_frmArticlesDetails_OpenFile_JPG = "Choose picture"
        ' On-screen keyboard prompts, one per editable article field, including three separate
        ' discount prices.
        str_frmArticlesDetails_Keyboard_SIFRA = "Insert article code"
        str_frmArticlesDetails_Keyboard_JMJ = "Insert article UoM"
        str_frmArticlesDetails_Keyboard_NAZIV = "Insert article name"
        str_frmArticlesDetails_Keyboard_CIJENA = "Insert article price"
        str_frmArticlesDetails_Keyboard_CIJENA_POPUST = "Insert article price with discount"
        str_frmArticlesDetails_Keyboard_CIJENA_POPUST_2 = "Insert 2nd discount price"
        str_frmArticlesDetails_Keyboard_CIJENA_POPUST_3 = "Insert 3rd discount price"
        str_frmArticlesDetails_Keyboard_BAR_CODE = "Insert article BarCode"
        str_frmArticlesDetails_Keyboard_OPIS = "Insert article description"
        ' The prompt states a range of 1 to 3 for button size, and three size labels (Normal, XL,
        ' XXL) are set at the end of this region.
        str_frmArticlesDetails_Keyboard_INDEX_BUTTON_SIZE = "Insert button size (1-3)"
        ' Required-field errors for the article form: a name, a code and a VAT group must each be
        ' present before saving.
        str_frmArticlesDetails_MsgBox_Error_EmptyName = "Insert article name and retry!"
        str_frmArticlesDetails_MsgBox_Error_EmptySifra = "Insert article code and retry!"
        str_frmArticlesDetails_MsgBox_Error_NoPDV_Group = "Select article VAT group."
        str_frmArticlesDetails_MsgBox_Error_AutoNorm_SirovExists = "Automatic creation of ingredients is stopped. The name of material already exists in database."
        ' Numeric checks: the code, the price and the discount price each get their own "must be
        ' numeric" message.
        str_frmArticlesDetails_MsgBox_Error_SifraNotNumber = "Inserted article code must be numeric value."
        str_frmArticlesDetails_MsgBox_Error_CijenaNotNumber = "Inserted article price must be numeric value."
        str_frmArticlesDetails_MsgBox_Error_CijenaSPopustomNotNumber = "Inserted article price with discount must be numeric value."
        ' Compares the discount price with the regular price. For example, a regular price of
        ' 10.00 with a discount price of 12.00 produces this message.
        str_frmArticlesDetails_MsgBox_Error_CijenaSPopustomVelika = "Inserted article price with discount is bigger than regular price."
        ' These two messages concern drinks: one for a category that is not a drink type, one for
        ' a drink with no drink group chosen.
        str_frmArticlesDetails_MsgBox_Error_ArtikalNotPice = "Chosen article category isn't drink type!"
        str_frmArticlesDetails_MsgBox_Error_GrupaPicaEmpty = "Choose drink group for article!"
        ' Three messages with the same stem reject forbidden letters in the article name, UoM or
        ' description. Each says the action was stopped.
        str_frmArticlesDetails_MsgBox_Error_Naziv_AndroidCharError = "The action has been stopped. Article name contains forbiden letters."
        str_frmArticlesDetails_MsgBox_Error_JMJ_AndroidCharError = "The action has been stopped. Article UoM contains forbiden letters."
        str_frmArticlesDetails_MsgBox_Error_Opis_AndroidCharError = "The action has been stopped. Article description contains forbiden letters."

        ' Size labels in ascending order; their count matches the 1 to 3 range in the button size
        ' prompt.
        str_frmArticlesDetails_SizeList_NORMAL = "Normal"
        str_frmArticlesDetails_SizeList_XL = "XL"
        str_frmArticlesDetails_SizeList_XXL = "XXL"

#End Region

#End Region

#Region "ADMIN - FORM DOBAVLJAC"
        ' Supplier form texts: view mode offers only ESC, edit mode adds ENTER and F9. The three
        ' captions match view, edit and insert.
        str_frmDobavljaci_Foptions_View = "ESC - Exit"
        str_frmDobavljaci_Foptions_Edit = "ENTER - Continue    F9 - Save changes    ESC - Quit"
        str_frmDobavljaci_Caption_View = "Supplier details"
        str_frmDobavljaci_Caption_Edit = "Edit supplier"
        str_frmDobavljaci_Caption_New = "Insert supplier"
        ' The supplier needs both a name and an OIB. A separate message covers an OIB that fails
        ' validation, and another a supplier code already in use.
        str_frmDobavljaci_MsgBox_Error_EmptyNameOrOIB = "Insert name and OIB of supplier."
        str_frmDobavljaci_MsgBox_Error_Wrong_OIB = "Inserted OIB of supplier isn't valid."
        str_frmDobavljaci_MsgBox_Error_SIFRA_EXISTS = "Supplier code already exists in Blue POS system!"
        ' Keyboard prompts, one per supplier field, from name through note and code.
        str_frmDobavljaci_Keyboard_NAME = "Insert name of supplier."
        str_frmDobavljaci_Keyboard_ADDRESS = "Insert address of supplier."
        str_frmDobavljaci_Keyboard_PLACE = "Insert city of supplier."
        str_frmDobavljaci_Keyboard_DRZAVA = "Insert supplier state."
        str_frmDobavljaci_Keyboard_POREZNI_BROJ = "Insert supplier tax number."
        str_frmDobavljaci_Keyboard_MB = "Insert tax no. of supplier."
        str_frmDobavljaci_Keyboard_OIB = "Insert OIB of supplier."
        str_frmDobavljaci_Keyboard_TEL = "Insert phone no. of supplier."
        str_frmDobavljaci_Keyboard_FAX = "Insert fax no. of supplier."
        str_frmDobavljaci_Keyboard_ZIRO_RACUN = "Insert IBAN of supplier."
        str_frmDobavljaci_Keyboard_KONTAKT_PERSON = "Insert supplier's contact person."
        str_frmDobavljaci_Keyboard_KONTAKT_PERSON_MOB = "Insert mobile number of supplier's contact."
        str_frmDobavljaci_Keyboard_NOTE = "Insert note of supplier."
        str_frmDobavljaci_Keyboard_SIFRA = "Unesite supplier code"

#End Region

#Region "ADMIN - FORM KONOBAR"
        ' The waiter form has three hint variants. The calendar variant replaces ENTER with F4 to
        ' pick a date and BACK to clear it, for when a date field has focus.
        str_frmKonobar_Foptions_View = "ESC - Exit"
        str_frmKonobar_Foptions_Classic = "ENTER - Continue    F9 - Save changes    ESC - Exit"
        str_frmKonobar_Foptions_CalendarFocus = "F4 - Select date    BACK - Clear date    F9 - Save changes    ESC - Exit"
        str_frmKonobar_Caption_View = "Waiter details"
        str_frmKonobar_Caption_Edit = "Edit waiter"
        str_frmKonobar_Caption_New = "Insert new waiter"
        ' Unlike the button captions beside them, these two hold single letters rather than
        ' readable words.
        str_frmKonobar_Status_KONOBAR = "K"
        str_frmKonobar_Status_VODITELJ = "V"
        str_frmKonobar_Btn_Konobar = "Waiter"
        str_frmKonobar_Btn_Voditelj = "Manager"

        'MGS BOX ERROR
        str_frmKonobar_MsgBox_Error_EmptyFields = "Insert name, sign, password and OIB of waiter."
        ' Waiter errors: a card number already present, a name with forbidden letters, and an
        ' invalid OIB. The empty-fields message above lists name, sign, password and OIB as
        ' required.
        str_frmKonobar_MsgBox_Error_BarCodeExists = "Card no. exists in system."
        str_frmKonobar_MsgBox_Error_Naziv_AndroidCharError = "The action has been stopped. Name of waiter can't contain forbiden letters."
        str_frmKonobar_MsgBox_Error_Wrong_OIB = "Inserted OIB of waiter isn't valid. Insert correct value."


        'KEYBOARD MSG
        str_frmKonobar_Keyboard_NAME = "Insert waiter's name."
        ' Keyboard prompts for the waiter fields, one string per field, including card number and
        ' password.
        str_frmKonobar_Keyboard_OZNAKA = "Insert waiter's sign."
        str_frmKonobar_Keyboard_OIB = "Insert OIB of waiter."
        str_frmKonobar_Keyboard_CARD = "Insert waiter's card number."
        str_frmKonobar_Keyboard_PASSWORD = "Insert waiter's password."
        str_frmKonobar_Keyboard_ADDRESS = "Insert waiter's address."
        str_frmKonobar_Keyboard_PLACE = "Insert waiter's city."
        str_frmKonobar_Keyboard_TEL1 = "Insert waiter's phone number."
        str_frmKonobar_Keyboard_TEL2 = "Insert waiter's mobile number."
        str_frmKonobar_Keyboard_NOTE = "Insert waiter's note."

#End Region

#Region "ADMIN - FORM NARUCITELJI"
        ' The person form has a view hint and a default hint. When the company field has focus,
        ' the choose-company hints are split across two strings, with F4 to pick and BACK to
        ' remove.
        str_frmNarucitelji_Foptions_View = "ESC - Exit"
        str_frmNarucitelji_Foptions_Default = "ENTER - Continue    F9 - Save changes    ESC - Exit"
        str_frmNarucitelji_Foptions_ChooseCompany_1 = "F4 - Choose company    F9 - Save changes"
        str_frmNarucitelji_Foptions_ChooseCompany_2 = "BACK - Delete company    ENTER - Continue    ESC - Exit"

        str_frmNarucitelji_Caption_View = "Person details"
        str_frmNarucitelji_Caption_Edit = "Edit person"
        str_frmNarucitelji_Caption_New = "Insert person"

        'MESSAGE BOX
        str_frmNarucitelji_MsgBox_Error_EmptyFields = "Insert person name."
        ' Raised when the card code entered for a person is already in use; the message above
        ' covers a missing name.
        str_frmNarucitelji_MsgBox_Error_KARTICA_EXISTS = "Person card already exists in Blue POS system!"

        'KEYBOARD MSG
        str_frmNarucitelji_Keyboard_NAME = "Insert person's name and surname."
        ' Prompts for the person fields, ending with card code and discount.
        str_frmNarucitelji_Keyboard_DJEL_MJESTO = "Insert person's work city."
        str_frmNarucitelji_Keyboard_TEL_COMPANY = "Insert person's business phone number."
        str_frmNarucitelji_Keyboard_TEL_PRIVATE = "Insert person's private phone number."
        str_frmNarucitelji_Keyboard_MOB_PRIVATE = "Insert person's mobile number."
        str_frmNarucitelji_Keyboard_ADDRESS = "Insert person's address."
        str_frmNarucitelji_Keyboard_PLACE = "Insert person's city."
        str_frmNarucitelji_Keyboard_ZABILJESKA = "Insert person's note."
        str_frmNarucitelji_Keyboard_KARTICA = "Insert person's card code"
        str_frmNarucitelji_Keyboard_POPUST = "Insert person's discount"
#End Region

#Region "ADMIN - FORM SIROVINE DETAILS"
        ' Material form captions for insert, edit and view mode.
        str_frmSirovineDetails_Caption_New = "Insert material"
        str_frmSirovineDetails_Caption_Edit = "Edit material"
        str_frmSirovineDetails_Caption_View = "Material details"

        ' Read-only mode offers only ESC. Each picker state (category, group, UoM) splits its
        ' hints into two strings, with F9 and ESC always on the second.
        str_frmSirovineDetails_F_options_ReadOnly = "ESC - Close"
        str_frmSirovineDetails_F_options_Default = "ENTER - Continue    F9 - Save changes    ESC - Quit"
        str_frmSirovineDetails_F_options_ChooseCategory_1 = "F4 - Choose category    ENTER - Continue"
        str_frmSirovineDetails_F_options_ChooseCategory_2 = "F9 - Save changes    ESC - Quit"
        str_frmSirovineDetails_F_options_ChooseGroup_1 = "F4 - Choose group    BACK - Clear group    ENTER - Continue"
        str_frmSirovineDetails_F_options_ChooseGroup_2 = "F9 - Save changes    ESC - Quit"
        str_frmSirovineDetails_F_options_ChooseJMJ_1 = "F4 - Choose UoM    BACK - Clear group    ENTER - Continue"
        str_frmSirovineDetails_F_options_ChooseJMJ_2 = "F9 - Save changes    ESC - Quit"

        ' A material needs a name and a code; each missing one has its own message.
        str_frmSirovineDetails_MsgBox_Error_EmptyName = "Insert name of material."
        str_frmSirovineDetails_MsgBox_Error_EmptySifra = "Insert material code."

        ' The name and code prompts reuse the wording of the two errors above. The remaining
        ' prompts cover UoM, minimum stock quantity, return amount and allowed write-off.
        str_frmSirovineDetails_Keyboard_NAME = "Insert name of material."
        str_frmSirovineDetails_Keyboard_SIFRA = "Insert material code."
        str_frmSirovineDetails_Keyboard_JMJ = "Insert material unit of measure."
        str_frmSirovineDetails_Keyboard_MIN_KOLICINA = "Insert material min. quantity on storage."
        str_frmSirovineDetails_Keyboard_POVRATNA_NAKNADA = "Insert return amount value for material."
        str_frmSirovineDetails_Keyboard_DOZVOLJEN_OTPIS = "Insert allowed write-off amount."

#End Region

#Region "ADMIN - FORM TVRTKE"
        ' The edit and new hint strings for companies hold the same text, while view mode offers
        ' only ESC.
        str_frmTvrtke_Foptions_View = "ESC - Exit"
        str_frmTvrtke_Foptions_Edit = "ENTER - Continue    F9 - Save changes    ESC - Exit"
        str_frmTvrtke_Foptions_New = "ENTER - Continue    F9 - Save changes    ESC - Exit"

        str_frmTvrtke_Caption_View = "Company details"
        str_frmTvrtke_Caption_Edit = "Edit company"
        str_frmTvrtke_Caption_New = "New company"

        'MESSAGE BOX
        str_frmTvrtke_MsgBox_Error_EmptyName = "Insert name and OIB of company."
        ' These messages describe an either-or rule for OIB and tax number. If both are empty, the
        ' first message applies; if both are filled, the second applies. An entered OIB that fails
        ' validation gets the third.
        str_frmTvrtke_MsgBox_Error_Empty_OIB_OR_POREZNI_BROJ = "Insert company OIB or TAX number."
        str_frmTvrtke_MsgBox_Error_Filled_OIB_AND_POREZNI_BROJ = "Enter OIB for Croatian company or tax number for foreign company. Blue POS does not support entering both numbers!"
        str_frmTvrtke_MsgBox_Error_Wrong_OIB = "Inserted OIB of company isn't valid."

        'KEYBOARD
        str_frmTvrtke_Keyboard_NAME = "Insert company name."
        ' Prompts for the company fields, including general discount and payment delay in days.
        str_frmTvrtke_Keyboard_ADDRESS = "Insert company address."
        str_frmTvrtke_Keyboard_PLACE = "Insert company city."
        str_frmTvrtke_Keyboard_DRZAVA = "Insert company state."
        str_frmTvrtke_Keyboard_POREZNI_BROJ = "Insert company tax number."
        str_frmTvrtke_Keyboard_MB = "Insert company tax number."
        str_frmTvrtke_Keyboard_OIB = "Insert company OIB of company."
        str_frmTvrtke_Keyboard_TEL = "Insert company phone number."
        str_frmTvrtke_Keyboard_POSTANSKI_BROJ = "Insert zip code."
        str_frmTvrtke_Keyboard_EMAIL = "Insert company Email."
        str_frmTvrtke_Keyboard_ZIRO_RACUN = "Insert company IBAN."
        str_frmTvrtke_Keyboard_CONTACT_PERSON = "Insert company's contact name."
        str_frmTvrtke_Keyboard_NOTE = "Insert company note."
        str_frmTvrtke_Keyboard_GENERALNI_POPUST = "Insert companmy general discount."
        str_frmTvrtke_Keyboard_DANI_ODGODE = "Insert company payment delay days."

        'frmTvrtkeNarucitelji
        str_frmTvrtkeNarucitelji_Caption = "List of company peoples"
        ' The list of a company's persons is view-only, so its hints offer just ESC.
        str_frmTvrtkeNarucitelji_Foptions = "ESC - Exit"

#End Region

#Region "ADMIN - FORM GRUPA"
        str_frmGroup_Foptions_Normal_1 = ""
        ' In the plain state every key sits on the second hint line. The select-category state
        ' puts F4 and BACK on the first line and keeps the same second line.
        str_frmGroup_Foptions_Normal_2 = "F9 - Save changes    ESC - Quit"

        str_frmGroup_Foptions_SelCategory_1 = "F4 - Select category   BACK - Clear category"
        str_frmGroup_Foptions_SelCategory_2 = "F9 - Save changes    ESC - Quit"

        'POruke ako se nije popunilo sve sta treba
        str_frmGroup_EmptyName = "Insert group name."

        'KEYBOARD
        str_frmGroup_Artikli_Keyboard_NAME = "Insert group name."

#End Region

#Region "ADMIN - FORM PNP/PDV"
        ' PNP and VAT groups share one form and one hint string. Only the captions differ by group
        ' kind and by new or edit.
        str_frmPNPGroup_Foptions = "ENTER - Continue    F9 - Save changes    ESC - Quit"
        str_frmPNPGroup_Caption_PNP_New = "Create PNP group"
        str_frmPNPGroup_Caption_PNP_Edit = "Edit PNP group"
        str_frmPNPGroup_Caption_PDV_New = "Create VAT group"
        str_frmPNPGroup_Caption_PDV_Edit = "Edit VAT group"

        ' One prompt for the percentage field serves both tax group kinds.
        str_frmPNPGroup_Keyboard_POSTOTAK = "Insert percentage of tax group."

#End Region

#Region "ADMIN - FORM MJESTA"
        'MJESTA ZA OTPREMU I Primanje
        str_frmMjesto_Foptions = "ENTER - Continue    F9 - Save changes    ESC - Exit"
        ' Both location kinds share one hint string and one empty-name error. Each kind has its
        ' own new and edit headline and its own prompts.
        str_frmMjesto_Otpreme_MainLabel_New = "INSERT REMOTE LOCATION"
        str_frmMjesto_Otpreme_MainLabel_Edit = "EDIT REMOTE LOCATION"
        str_frmMjesto_Izdavanja_MainLabel_New = "INSERT DELIVERY LOCATION"
        str_frmMjesto_Izdavanja_MainLabel_Edit = "EDIT DELIVERY LOCATION"

        ' Used for both location kinds when the name field is empty.
        str_frmMjesto_Error_EmptyOznaka = "Define field 'name'."

        ' Prompts for the name and description fields of one location kind.
        str_frmMjesto_Otpreme_Keyboard_OZNAKA = "Insert name of remote location."
        str_frmMjesto_Otpreme_Keyboard_OPIS = "Insert description of remote location."

        ' The same two prompts for the other location kind.
        str_frmMjesto_Izdavanja_Keyboard_OZNAKA = "Insert name of delivery location."
        str_frmMjesto_Izdavanja_Keyboard_OPIS = "Insert description of delivery location."
#End Region

#Region "ADMIN - FORM NACIN_PLACANJA"
        ' Captions for inserting or editing a payment type.
        str_frmPDVGroup_Caption_New = "Insert payment type"
        str_frmPDVGroup_Caption_Edit = "Edit payment type"

        'OPIS FUNCKIJA
        str_frmPayType_InfoString_K = "K - Card payment"
        ' Each info string starts with the same letter its variable name ends with (K, G, B, P,
        ' O), followed by a dash and a label.
        str_frmPayType_InfoString_G = "G - Cash payment"
        str_frmPayType_InfoString_B = "B - Non-cash payment"
        str_frmPayType_InfoString_P = "P - Prezentation"
        str_frmPayType_InfoString_O = "O - Rest"

        ' Hint string for the payment type form.
        str_frmPayType_Foptions = "ENTER - Continue    F9 - Save changes    ESC - Exit"


        'TEXT NACINA PLACANJA
        str_frmPayType_KARTICE = "Card payment"
        ' Two sets of payment labels: plain text strings and button captions. They share wording
        ' except where the button text differs.
        str_frmPayType_GOTOVINSKO = "Cash payment"
        str_frmPayType_BEZGOTOVINSKO = "Non-cash payment"
        str_frmPayType_PREZENTACIJA = "Prezentation"
        str_frmPayType_OSTALO = "Rest"
        str_frmPayType_Btn_KARTICE = "Card payment"
        str_frmPayType_Btn_GOTOVINA = "Cash payment"
        str_frmPayType_Btn_VIRMAN = "Non-cash payment"
        str_frmPayType_Btn_PREZENTACIJA = "Prezentation"
        str_frmPayType_Btn_OSTALO = "Ostalo"

        ' Error for an empty payment type name.
        str_frmPayType_Error_EmptyName = "Insert type of payment name."

        ' Keyboard prompt for the payment type name.
        str_frmPayType_Keyboard_NAME = "Insert payment type name."

#End Region

#Region "ADMIN - FORM STOLOVI "
        ' Headline and description of the tables list.
        frm_admin_listStolovi_LblMain = "TABLES LIST"
        frm_admin_listStolovi_LblDescription = "List of all tables in the Blue POS system."

        'listBox stat
        frm_admin_listStolovi_gridCaption_NrOf = "No. of tables:"

        'FOPTIONS
        frm_admin_listStolovi_Foption_1 = "F2 - Auto insert    F5 - Insert table"
        ' The table list hints are split in two, with F2 for automatic insertion alongside manual
        ' insert, edit and delete.
        frm_admin_listStolovi_Foption_2 = "F6 - Edit table    F8 - Delete table     ESC - Exit"

        ' Hint string for the table form, shared by new and edit mode.
        str_frmTable_Foptions = "ENTER - Continue    F9 - Save changes    ESC - Exit"

        ' Captions for the table form in new and edit mode.
        str_frmTable_Caption_New = "Insert table"
        str_frmTable_Caption_Edit = "Edit table"

        ' Six shape index values stored as text, "1" to "6", for the table shape index that the
        ' prompt below asks for.
        str_frmTable_ShpIndex_1 = "1"
        str_frmTable_ShpIndex_2 = "2"
        str_frmTable_ShpIndex_3 = "3"
        str_frmTable_ShpIndex_4 = "4"
        str_frmTable_ShpIndex_5 = "5"
        str_frmTable_ShpIndex_6 = "6"

        'MSG BOX ERROR
        str_frmTable_MsgBox_Error_EmptyName = "Insert table number."
        ' A missing table number and forbidden letters in the description each have their own
        ' message.
        str_frmTable_Error_Naziv_AndroidCharError = "The action has been stopped. Description of table can't contain forbiden letters."
        'KEYBOARD
        str_frmTable_Keyboard_OZNAKA = "Insert table number."
        ' Keyboard prompts for table number, description and shape index.
        str_frmTable_Keyboard_OPIS = "Insert table description."
        str_frmTable_Keyboard_SHAPE = "Insert table shape index."

#End Region

#Region "ADMIN - FORM TOUCH SCREEN GROUP"

#Region "ADMIN - TOUCH SCREEN GROUP LIST"

        ' Headline and description of the touch screen group list.
        frm_admin_TSGrupe_MainLabel = "TOUCH SCREEN GROUP"
        frm_admin_TSGrupe_Description = "List of Touch Screen group. Eeach group containing a list of articles that appears in the waiters part of the program."

        'FOPTIONS
        frm_admin_TSGrupe_Foption_1 = "F5 - Insert group    F6 - Edit group    F8 - Delete group"
        ' ENTER on a group opens its articles list rather than its details.
        frm_admin_TSGrupe_Foption_2 = "ENTER - Articles list    ESC - Exit"
        frm_admin_TSGrupe_gridCaption = "Number of groups in the list:"

        'MSG BOX - ASK DELETE
        frm_admin_TSGrupe_AskDelete = "Delete selected Touch Screen group?"

        ' A refusal shown when the group count limit is reached, so no new group is added.
        frm_admin_TSGrupe_MaxNrReached = "Not allow to add new group. Maximum number of groups is reached!"

#End Region

#Region "ADMIN - TOUCH SCREEN GROUP DETAILS"
        ' Captions for the group form in new and edit mode.
        frm_admin_TSGrupe_Details_New = "Insert Touch Screen group"
        frm_admin_TSGrupe_Details_Edit = "Edit Touch Screen group"

        frm_admin_TSGrupe_Details_Foptions = "ENTER - Continue    F9 - Save changes    ESC - Quit"

        'MSG BOX
        frm_admin_TSGrupe_Details_Msg_EMPTY_NAME = "Insert group name."
        ' Empty name and forbidden letters each stop saving a group.
        frm_admin_TSGrupe_Error_Naziv_AndroidCharError = "The action has been stopped. Name of group can't contain forbiden letters."
        'KEYBOARD
        frm_admin_TSGrupe_Keyboard_NAZIV = "Insert name of Touch Screen group."
        ' The order prompt sets the group's position, separate from its name.
        frm_admin_TSGrupe_Keyboard_REDOSLIJED = "Insert order of Touch Screen group."
#End Region

#Region "ADMIN - TOUCH SCREEN GROUP LIST OF ARTICLES"

        ' Texts for the articles inside one touch screen group.
        frm_admin_TSGrupe_DetArtikli_MainLabel = "TOUCH SCREEN GROUP LIST OF ARTICLES"

        'LISTBOX STAT
        frm_admin_TSGrupe_DetArtikli_GridCaption = "Nr. of articles in list:"

        'FOPTIONS
        frm_admin_TSGrupe_DetArtikli_Foption_1 = "F5 - Insert article     F8 - Delete article    F9 - Delete all articles"
        ' F8 removes one article and F9 removes all. The + and - keys move the selected article up
        ' or down in the list.
        frm_admin_TSGrupe_DetArtikli_Foption_2 = "(+) - Position up    (-) - Position down    ESC - Exit"

        'MSGBOX ASK DELETE
        frm_admin_TSGrupe_DetArtikli_Msg_AskDelete = "Delete selected article from Touch screen group?"
        ' The two delete questions match F8 for one article and F9 for all articles.
        frm_admin_TSGrupe_DetArtikli_Msg_AskDeleteAll = "Delete all articles from Touch screen group?"

        'MSGBOX Max Number
        frm_admin_TSGrupe_DetArtikli_Msg_MaxNrReached = "All articles are not added in the list. Max. nr. of articles is reached!"
        ' The first message reports that some articles were added before the limit stopped the
        ' rest. The second reports that nothing can be added because the list is already full.
        frm_admin_TSGrupe_DetArtikli_Msg_MaxNr_StopAdd = "Not allowed to add new articles in the list. Max. number is reached!"
#End Region

#End Region

#Region "ADMIN - FORM OSN NAPOMENE"

#Region "ADMIN - FORM OSN NAPOMENE - LIST"

        ' Headline of the list of order notes.
        frm_admin_OsnNap_MainLabel = "LIST OF ORDER NOTES"

        'FOPTIONS
        frm_admin_OsnNap_Foption_1 = "F5 - Insert note    F6 - Edit note"
        ' Second hint line for the notes list, with delete and exit.
        frm_admin_OsnNap_Foption_2 = "F8 - Delete note    ESC - Exit"

        ' Count caption for the notes list.
        frm_admin_OsnNap_gridCaption = "Nr. of notes in list:"

        'MSG BOX   ask delete
        frm_admin_OsnNap_AskDelete = "Delete selected note from list?"

#End Region

#Region "ADMIN - FORM OSN NAPOMENE - LIST ARTIKLI"

        ' The articles-with-notes list uses a single hint string, with F4 to open the notes list.
        frm_admin_NapArtList_LblMain = "LIST OF ARTICLES AND ORDERING NOTES"
        'F4 - Notes list    ESC - Exit
        frm_admin_NapArtList_Foptions = "F4 - Notes list    ESC - Exit"

        ' Count caption for the articles in that list.
        frm_admin_NapArtList_gridCaption = "Nr. of articles in list:"

#End Region

#Region "ADMIN - FORM OSN NAPOMENE - ITEM DETAILS"

        frm_admin_OsnNapItem_Caption = "Defining note for order"
        ' Label for the note field, under the caption for defining an order note.
        frm_admin_OsnNapItem_LblStat1 = "Note:"

        ' ENTER accepts the note and ESC quits.
        frm_admin_OsnNapItem_Foptions = "ENTER - Accept    ESC - Quit"

        'KEYBOARD MSG BOX
        frm_admin_OsnNapItem_Keyboard_INSERT_NAPOMENA = "Insert note for order."

        'MSG BOX
        frm_admin_OsnNapItem_Msg_EMPTY_NARUDZBA = "Insert note for order."
        ' An empty note and forbidden letters each have their own message.
        frm_admin_OsnNapItem_Msg_Error_Naziv_AndroidCharError = "The action has been stopped. Reference can't contain forbiden letters."

#End Region

#End Region

#Region "ADMIN - FORM ARTIKLI NAPOMENE"
        'FORM za formu napomene
        str_NapListMulti_Caption = "List of notes"
        ' The multi-select notes list toggles one note with ENTER, or all notes with F2 and F3. F9
        ' accepts the chosen set and ESC quits.
        str_NapListMulti_Foptions_1 = "ENTER - Sel. / Unsel.    F2 - Sel. all    F3 - Unsel. all    F5 - Insert note"
        str_NapListMulti_Foptions_2 = "F6 - Edit note    F8 - Delete note    F9 - Accept    ESC - Quit"
        ' Two counters sit side by side: notes in the list and notes chosen. With 8 notes shown
        ' and 3 marked, they read 8 and 3.
        str_NapListMulti_GridCaption_1 = "Nr. of notes in list:"
        str_NapListMulti_GridCaption_2 = "Nr. of chosen notes:"
        'MSG BOX ASK DELETE
        str_NapListMulti_AskDelete = "Delete selected note?"


        'NAPORUKA
#Region "ADMIN - FORM NARUDZBA NAPOMENA - LIST"

        'label main
        frm_admin_NapArtikalList_LblMain = "LIST OF NOTES FOR ARTICLE"

        'FOPTIONS
        frm_admin_NapArtikalList_Foption_1 = "F5 - Insert note     F8 - Delete note"
        ' F8 deletes one note and F9 deletes all, matching the two delete questions below.
        frm_admin_NapArtikalList_Foption_2 = "F9 - Delete all notes    ESC - Exit"

        'listbox stat
        frm_admin_NapArtikalList_GridCaption = "Nr. of notes in list:"

        'MSG BOX - Max nr of NAPOMENA
        frm_admin_NapArtikalList_MsgBox_MaxNr = "Maximum nr. of notes for article is reached!"
        'MSG BOX - ask delete note
        frm_admin_NapArtikalList_MsgBox_Delete = "Delete note from list?"
        'MSG BOX - ask delete all notes
        frm_admin_NapArtikalList_MsgBox_DeleteAll = "Delete all notes from list?"

#End Region

#End Region

#Region "ADMIN - TERASE I STOLOVI"

#Region "ADMIN - TERACE I STOLOVI - FORM"

        'FORME
        str_TerStolovi_LblMain = "TERRACE AND TABLE LAYOUT"
        ' Describes the terrace and table layout editor, where tables are placed to match the
        ' venue.
        str_TerStolovi_LblDescription = "The user can define table layout according to their own needs and the restaurant indoor/outdoor actual appearance."

        'FOPTIONS
        str_TerStolovi_Foptions_1 = "F4 - Select terrace    F5 - Insert table    F8 - Delete table    F11 - Delete all tables"
        ' On this screen ESC saves and exits, unlike the detail forms, where ESC quits without
        ' saving.
        str_TerStolovi_Foptions_2 = "ESC - Save changes and Exit"

        'MSG BOX - ask delete all tables
        str_TerStolovi_MsgBox_AskToDelete = "Delete all tables from terrace?"

#End Region

#Region "ADMIN - TERACE - LIST"

        'LABELS
        frm_admin_Terase_MainLabel = "LIST OF TERRACES"
        ' Each terrace holds one graphic table layout.
        frm_admin_Terase_Description = "List of terraces of which each represents graphic layout of tables."

        'FOPTIONS
        frm_admin_Terase_Foption_1 = "F8 - Delete terrace    ESC - Exit"
        ' Here the first hint line holds F8 and ESC, and the second holds F5 and F6.
        frm_admin_Terase_Foption_2 = "F5 - Insert terrace    F6 - Edit terrace"
        ' Count caption for the terrace list.
        frm_admin_Terase_gridCaption = "Nr. of terrace in list:"

        'MSG BOX - ask delete terrace
        frm_admin_Terase_AskDelete = "Delete selected terrace?"

        'MSE BOX - max nr of terraces reached
        frm_admin_Terase_MaxNrReached = "Not allow to add new terrace. Maximum nr. of terraces reached!"


#End Region

#Region "ADMIN - TERACE - DETAILS"

        '- label main
        frm_admin_Terase_Details_New = "Insert terrace"
        ' Captions for the terrace form in new and edit mode.
        frm_admin_Terase_Details_Edit = "Edit terrace"
        'FOPTIONS
        frm_admin_Terase_Details_Foptions = "ENTER - Continue    F9 - Save changes    ESC - Quit"

        'MSG BOX
        frm_admin_Terase_Details_Msg_EMPTY_NAME = "Insert name of terrace."
        ' An empty name and forbidden letters each stop saving a terrace.
        frm_admin_Terase_Error_Naziv_AndroidCharError = "The action has been stopped. Name of terrace can't contain signs forbiden letters."
        'KEYBORA
        frm_admin_Terase_Keyboard_NAZIV = "Insert name of terrace."
#End Region

#End Region

#Region "FORM DELETE ERROR"

        ' The delete-error screen can only be closed with ESC, so deletion is blocked rather than
        ' confirmed. It is used for records linked to bills, invoices, deliveries or deductions.
        str_FrmDeleteError_LblMain = "DELETE NOT ALLOWED!"
        str_FrmDeleteError_Foption = "ESC - Exit"

        'DESCRIPTION
        str_FrmDeleteError_Desc_DOBAVLJACI = "Blue POS doesn't allow deletion of chosen supplier. If has been detected that in database exists one or more invoices which are linked with supplier you are trying to delete."
        ' One description per entity names the kind of linked record that blocks deletion.
        str_FrmDeleteError_Desc_MJESTA_OTPREME = "Blue POS doesn't allow deletion of chosen remote location. If has been detected that in database exists one or more deliveries which are linked with remote location you are trying to delete."
        str_FrmDeleteError_Desc_NARUCITELJI = "Blue POS doesn't allow deletion of chosen person. If has been detected that in database exists one or more bills which are linked with person you are trying to delete."
        str_FrmDeleteError_Desc_TVRTKE = "Blue POS doesn't allow deletion of chosen company. If has been detected that in database contain bills or person which are linked with company you are trying to delete."
        str_FrmDeleteError_Desc_STOLOVI = "Blue POS doesn't allow deletion of chosen table. If has been detected that in database contain bills or open bills which are linked with table you are trying to delete."
        str_FrmDeleteError_Desc_KONOBAR = "Blue POS doesn't allow deletion of chosen waiter. If has been detected that in database contain bills or open bills which are linked with waiter you are trying to delete."
        str_FrmDeleteError_Desc_GRUPE_PNP = "Blue POS doesn't allow deletion of chosen PNP group. If has been detected that in database exist item or bill which are linked with PNP group you are trying to delete."
        str_FrmDeleteError_Desc_GRUPE_PDV = "Blue POS doesn't allow deletion of chosen VAT group. If has been detected that in database exist item, bill, invoice, delivery or deduction which are linked with VAT group you are trying to delete."
        str_FrmDeleteError_Desc_ARTIKAL = "Blue POS doesn't allow deletion of chosen article. If has been detected that in database contain bills or open bills which are linked with articles you are trying to delete."
        str_FrmDeleteError_Desc_SIROVINA = "Blue POS doesn't allow deletion of chosen material. If has been detected that in database exist invoice, delivery or deduction which are linked with materials you are trying to delete."

        '- iformations (MSG BOX)
        str_FrmDeleteError_DOBAVLJACI_Cntr_PRIMKA = "Nr. of invoices linked with chosen supplier:"
        ' Counter labels that go with the descriptions above. Some entities have several counters:
        ' tables and waiters have two (bills and open bills), VAT groups and materials have three.
        str_FrmDeleteError_MJ_OTPR_Cntr_IZDATNICA = "Nr. of deliveries linked with chosen remote location:"
        str_FrmDeleteError_NARUCITELJI_Cntr_RACUNI = "Nr. of bills linked with chosen person:"
        str_FrmDeleteError_TVRTKE_Cntr_RACUNI = "Nr. of bills linked with chosen company:"
        str_FrmDeleteError_TVRTKE_Cntr_NARUCITELJI = "Nr. of persons linked with chosen company:"
        str_FrmDeleteError_STOLOVI_Cntr_RACUNI = "Nr. of bills linked with chosen table:"
        str_FrmDeleteError_STOLOVI_Cntr_OTV_RACUNI = "Nr. of open bills linked with chosen table:"
        str_FrmDeleteError_KONOBAR_Cntr_RACUNI = "Nr. of bills linked with chosen waiter:"
        str_FrmDeleteError_KONOBAR_Cntr_OTV_RACUNI = "Nr. of open bills linked with chosen waiter:"
        str_FrmDeleteError_GRUPE_PNP_Cntr_ARTIKLI = "Nr. of items linked with chosen PNP group:"
        str_FrmDeleteError_GRUPE_PNP_Cntr_RACUNI_STAVKE = "Nr. of entry bills linked with chosen PNP group:"
        str_FrmDeleteError_GRUPE_PDV_Cntr_ARTIKLI = "Nr. of items linked with chosen VAT group:"
        str_FrmDeleteError_GRUPE_PDV_Cntr_RACUNI_STAVKE = "Nr. of entry bills linked with chosen VAT group:"
        str_FrmDeleteError_GRUPE_PDV_Cntr_PRIMKE_OTPIS_IZDATNICE = "Nr. of invoices/deliveries/deductions linked with chosen VAT group:"
        str_FrmDeleteError_ARTIKLI_Cntr_OTV_RACUNI = "Nr. of open bills linked with chosen article:"
        str_FrmDeleteError_ARTIKLI_Cntr_RACUNI = "Nr. of bills linked with chosen article:"
        str_FrmDeleteError_SIROVINE_Cntr_PRIMKE = "Nr. of invoices linked with chosen material:"
        str_FrmDeleteError_SIROVINE_Cntr_OTPIS = "Nr. of deductions linked with chosen material:"
        str_FrmDeleteError_SIROVINE_Cntr_IZDATNICE = "Nr. of deliveries linked with chosen material:"

#End Region

#Region "FORM DELETE ASK"

        ' The delete-ask screen offers ENTER to confirm, so in these cases deletion can go ahead
        ' after a warning and the linked records are unlinked.
        str_FrmDeleteAsk_LblMain = "WARNING!"
        str_FrmDeleteAsk_Foption = "ENTER - Confirm    ESC - Quit"

        'ask
        str_FrmDeleteAsk_ASK = "CONTINUE DELETE PROCESS?"

        'DESCRIPTION
        str_FrmDeleteAsk_Desc_MJESTA_IZDAVANJA = "Blue POS has detected that chosen delivery location in database is linked with certain items."
        ' Descriptions of what the chosen record is linked to: items, materials, tables or
        ' articles.
        str_FrmDeleteAsk_Desc_GRUPE_ARTIKALA = "Blue POS has detected that chosen group items in database is linked with certain items."
        str_FrmDeleteAsk_Desc_GRUPE_SIROVINA = "Blue POS has detected that chosen raw group in database is linked with certain materials."
        str_FrmDeleteAsk_Desc_TERASE = "Blue POS has detected that chosen terrace in database is linked with certain tables."
        str_FrmDeleteAsk_Desc_TOUCH_SCREEN_GRUPE = "Blue POS has detected that chosen Touch Screen group in database is linked with certain articles."
        str_FrmDeleteAsk_Desc_NARUDZBE_NAPOMENE = "Blue POS has detected that chosen Note for order in database is linked with certain articles."
        str_FrmDeleteAsk_Desc_ARTIKLI = "Blue POS has detected that chosen article in database contain define ingredients, Touch Screen group or note for order."
        str_FrmDeleteAsk_Desc_SIROVINE = "Blue POS has detected that chosen material in database is linked over ingredients with one or more articles."

        'CONTINUE
        str_FrmDeleteAsk_Continue_MJESTA_IZDAVANJA = "Delete chosen Delivery location will unlink certain articles."
        ' Each continue text states what deletion will unlink for its entity, matching the
        ' description of the same entity above.
        str_FrmDeleteAsk_Continue_GRUPE_ARTIKALA = "Delete chosen Item group will unlink certain articles."
        str_FrmDeleteAsk_Continue_GRUPE_SIROVINA = "Delete chosen raw group will unlink certain materials."
        str_FrmDeleteAsk_Continue_TERASE = "Delete chosen Terrace will unlink certain tables."
        str_FrmDeleteAsk_Continue_TOUCH_SCREEN_GRUPE = "Delete chosen Touch Screen group will unlink certain articles."
        str_FrmDeleteAsk_Continue_NARUDZBE_NAPOMENE = "Delete chosen Notes for order will unlink certain articles."
        str_FrmDeleteAsk_Continue_ARTIKLI = "Delete chosen article will unlink Ingredients, TS groups and notes for order linked to that article."
        str_FrmDeleteAsk_Continue_SIROVINE = "Delete chosen material will unlink info on ingredients which are linked to that material."

        'iformations (MSG BOX)
        str_FrmDeleteAsk_MJ_IZDAVANJA_Cntr_ARTIKLI = "Nr. of articles which are linked for chosen delivery location:"
        ' Counters for the links that would be broken. An article has three: ingredients, notes
        ' and TS groups.
        str_FrmDeleteAsk_GRUPE_ARTIKALA_Cntr_ARTIKLI = "Nr. of articles which are linked for chosen group items:"
        str_FrmDeleteAsk_GRUPE_SIROVINA_Cntr_SIROVINE = "Nr. of materials which are linked for chosen material group:"
        str_FrmDeleteAsk_TERASE_Cntr_STOLOVI = "Nr. of tables which are linked for chosen terrace:"
        str_FrmDeleteAsk_TOUCH_SCREEN_GRUPE_Cntr_ARTIKLI = "Nr. of articles which are linked for chosen TS group:"
        str_FrmDeleteAsk_NARUDZBE_NAPOMENE_Cntr_ARTIKLI = "Nr. of articles which are linked for chosen note:"
        str_FrmDeleteAsk_ARTIKLI_Cntr_NORMATIVI = "Nr. of ingredients which are linked for chosen article:"
        str_FrmDeleteAsk_ARTIKLI_Cntr_NAPOMENE = "Nr. of notes which are linked for chosen article:"
        str_FrmDeleteAsk_ARTIKLI_Cntr_TS_GRUPE = "Nr. of TS group which are linked for chosen article:"
        str_FrmDeleteAsk_SIROVINE_Cntr_NORMATIVI = "Nr. of ingredients which are linked for chosen material:"

#End Region

#Region "ADMIN - NARUDZBE - SLIJEDOVI"

        'LABELS
        frm_admin_NarSlijed_MainLabel = "LIST OF ORDER SEQUENCES"
        ' The text is built from two literals joined with + across a continued line. The first
        ' part ends in a space, so "specifically " + "defined" gives "specifically defined" with
        ' no words run together.
        frm_admin_NarSlijed_Description = "When creating orders, Blue POS provides option to print items in a way that items are grouped in specifically " +
                                          "defined sequences. In this way, employees in the kitchen can distinguish eg. appetizer from desert."


        ' F3 changes a sequence's priority; the messages that follow ask for it and reject an
        ' invalid value.
        frm_admin_NarSlijed_Foption_1 = "F3 - Change priority    F5 - Insert sequence"
        frm_admin_NarSlijed_Foption_2 = "F6 - Change sequence    F8 - Delete sequence    ESC - Exit"
        ' Count caption for the sequence list.
        frm_admin_NarSlijed_gridCaption = "Nr. of sequences in list:"

        'MSG BOX - ask delete
        frm_admin_NarSlijed_Msg_AskDelete = "Delete selected sequence?"
        'MSG BOX - ask change priority
        frm_admin_NarSlijed_Msg_ChangePriority = "Change priority for selected sequence"
        'MSG BOX - error
        frm_admin_NarSlijed_Msg_NewPriorityError = "New priority value isn't valid. Insert correct value."

#End Region

#Region "ADMIN - NARUDZBE SLIJEDOVI - FORMA"

        'LABELS
        frm_admin_SlijedItem_LblMain_New = "INSERT SEQUENCE"
        ' Headlines for the sequence form in new and edit mode.
        frm_admin_SlijedItem_LblMain_Edit = "EDIT SEQUENCE"


        'FOPTIONS
        frm_admin_SlijedItem_Foptions = "ENTER - Continue    F9 - Save changes    ESC - Quit"


        'KEYBOARDS
        frm_admin_SlijedItem_Keyboard_NAZIV = "Insert name of sequence"
        ' A sequence has both a name and a sign, each with its own prompt.
        frm_admin_SlijedItem_Keyboard_OZNAKA = "Insert sequence sign"

        'MSG BOX - error
        frm_admin_SlijedItem_Msg_EMPTY_NAME = "Insert name of sequence!"
        ' The name and the sign each have their own empty-field error.
        frm_admin_SlijedItem_Msg_EMPTY_OZNAKA = "Insert sequence sign!"

#End Region

#Region "ADMIN - Osn_SMJENE_LIST (OSNOVNO)"

        'FORME
        frm_Osn_Smjene_List_MainLabel = "LIST OF SHIFTS"
        ' Shifts split one working day and are used for per-shift reports.
        frm_Osn_Smjene_List_Description = "Blue POS gives the option to define list of shifts for one working day, and provides various reports for specific shift."

        'FOPTIONS
        frm_Osn_Smjene_List_Foption = "F5 - Insert    F6 - Edit    F8 - Delete    ESC - Exit"
        ' Count caption for the shift list.
        frm_Osn_Smjene_List_gridCaption = "Number of shifts in list:"

        'MSG BOX - ask delete
        frm_Osn_Smjene_List_AskDelete = "Delete selected shift?"


#End Region

#Region "ADMIN - Osn_SMJENE_LIST (OSNOVNO) details"


        'GRID HEDERS
        str_GridHeader_SMJENA = "Shift"
        ' Column header texts for the shift grid, one string per header, four in all.
        str_GridHeader_POCETAK = "Begin"
        str_GridHeader_KRAJ = "End"
        str_GridHeader_RADA = "of shift"


        'LABELS
        str_frmSmjena_Header = "SHIFT DETAILS"

        ' Labels for the shift name, start and end fields in the shift details form.
        str_frmSmjena_LblStat_1 = "Shift:"
        str_frmSmjena_LblStat_2 = "Shift start:"
        str_frmSmjena_LblStat_3 = "Shift end:"

        'FOPTIONS
        str_frmSmjena_F_options_1 = "ENTER - Continue"
        ' On the shift form F9 accepts and ESC cancels, while ENTER on the first line moves on.
        str_frmSmjena_F_options_2 = "F9 - Accept changes    ESC - Cancel"

        'MSG BOX
        str_frmSmjena_MsgBox_Error_EmptyName = "Shift name is empty!"

        'KEYBOARDS
        str_frmSmjena_Keyboard_NAME = "Insert shift name"


#End Region


#End Region

    End Sub


#End Region

End Module
