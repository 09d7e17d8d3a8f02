' Sets the English texts for the control-center screen by assigning one fixed string to each
' str_UC_Admin_ variable in a single routine. SetLanguage_ENGLISH_UC_ADMIN takes no input and has
' no branches. Each call therefore writes the same value to every variable and overwrites whatever
' an earlier call left there. The assignments come in blocks: screen captions and group-box titles
' first, then menu-item captions grouped by name prefix, then message-box texts, then wait-screen
' texts. Once the routine has run, any code that reads these variables gets these English values.
Partial Public Module mod_LANGUAGE

#Region "ENGLISH"
    ''' <summary>
    ''' The routine is one straight list of assignments that never reads a variable, so the order of
    ''' the lines does not change the result. A new caption only needs one more assignment anywhere
    ''' in the Sub. Running it twice leaves exactly the same texts as running it once.
    ''' </summary>
    Public Sub SetLanguage_ENGLISH_UC_ADMIN()
        ' This window caption spells the product name as one word. Several later literals write it
        ' as two words, so renaming the product means editing each literal on its own. No shared
        ' constant holds the name.
        str_UC_Admin_Caption = "BluePOS control center"
        ' Holds only the label wording with a trailing colon. No year value is assigned anywhere
        ' in this routine.
        str_UC_Admin_LblStat3 = "Business year:"
        ' The spaces between the letters and the wider gap between the two words are characters of
        ' the literal itself. Trimming or re-spacing this string changes how the heading looks.
        str_UC_Admin_LblStat_KonCentar = "C O N T R O L     C  E  N  T  E  R"
        str_UC_Admin_PleaseWait = "Getting data in progress, please wait ..."
        ' Seven GroupBox_ titles are set here, from Main through Servis. They are the only section
        ' headings in the routine. The tool_ entries further down come in blocks ordered by their
        ' second prefix: osn, izv, racuni, sklad, man, then ser.
        str_UC_Admin_GroupBox_Main = "System info"
        str_UC_Admin_GroupBox_OsnovniPodaci = "Menu"
        str_UC_Admin_GroupBox_Pregledi = "Bills"
        str_UC_Admin_GroupBox_Izvjestaji = "Reports"
        str_UC_Admin_GroupBox_Skladiste = "Warehouse"
        str_UC_Admin_GroupBox_Management = "Management"
        str_UC_Admin_GroupBox_Servis = "Service"
        ' tool_EXIT is the only menu entry without a block prefix, and it is assigned before every
        ' block.
        str_UC_Admin_tool_EXIT = "Exit"
        ' In the osn block, some names are extended by longer ones, for example GRUPE by GRUPE_PDV
        ' and GRUPE_PNP. The longer entries hold full captions such as "VAT group" rather than
        ' repeating the shorter entry's word, so each text reads on its own.
        str_UC_Admin_tool_osn_ARTIKLI = "Articles"
        str_UC_Admin_tool_osn_SIROVINE = "Materials"
        str_UC_Admin_tool_osn_KONOBARI = "Waiters"
        str_UC_Admin_tool_osn_GRUPE = "Groups"
        str_UC_Admin_tool_osn_GRUPE_PDV = "VAT group"
        str_UC_Admin_tool_osn_GRUPE_PNP = "PNP group"
        str_UC_Admin_tool_osn_GRUPE_ARTIKALA = "Articles group"
        str_UC_Admin_tool_osn_GRUPE_SIROVINA = "Materials group"
        str_UC_Admin_tool_osn_GRUPE_TOUCH_SCREEN = "Touch screen group"
        str_UC_Admin_tool_osn_GRUPE_SMJENE = "Shifts"
        str_UC_Admin_tool_osn_PARTNERI = "Partners"
        str_UC_Admin_tool_osn_PARTNERI_DOBAVLJACI = "Suppliers"
        str_UC_Admin_tool_osn_PARTNERI_TVRTKE = "Companies"
        str_UC_Admin_tool_osn_PARTNERI_OSOBE = "Persons"
        str_UC_Admin_tool_osn_LOKACIJE = "Locations"
        str_UC_Admin_tool_osn_LOKACIJE_ISPORUKE = "Delivery locations"
        str_UC_Admin_tool_osn_LOKACIJE_UDALJENE = "Remote locations"
        ' osn_NARUDZBE and man_NARUDZBE are both given "Orders". They are separate variables, so
        ' changing one literal leaves the other unchanged.
        str_UC_Admin_tool_osn_NARUDZBE = "Orders"
        str_UC_Admin_tool_osn_NARUDZBE_LIST = "Order notes"
        str_UC_Admin_tool_osn_NARUDZBE_ARTIKLI = "Articles for notes"
        str_UC_Admin_tool_osn_NARUDZBE_SLIJED = "Order sequences"
        ' TERASE and TERASE_LIST get the identical text "Terraces". Translating one of them does
        ' not update the other.
        str_UC_Admin_tool_osn_TERASE = "Terraces"
        str_UC_Admin_tool_osn_TERASE_STOLOVI = "Table layout"
        str_UC_Admin_tool_osn_TERASE_LIST = "Terraces"
        str_UC_Admin_tool_osn_STOLOVI = "Tables"
        str_UC_Admin_tool_osn_NACINI_PLACANJA = "Payment types"
        ' The izv block starts here. Names ending in _DNEV and _PER receive "Daily" and
        ' "Periodical" captions, and the FIN_ and MAT_ names below them hold the individual report
        ' titles.
        str_UC_Admin_tool_izv_FIN_DNEV = "Daily fin. report"
        str_UC_Admin_tool_izv_FIN_PER = "Periodical fin. report"
        str_UC_Admin_tool_izv_FIN_OSNOVNO = "Basic"
        str_UC_Admin_tool_izv_FIN_PO_KONOBARIMA = "By waiters"
        str_UC_Admin_tool_izv_FIN_PO_KONOBARIMA_PLACANJA = "By waiters and payment types"
        str_UC_Admin_tool_izv_FIN_PO_KATEGORIJI_ARTIKALA = "By article categories"
        str_UC_Admin_tool_izv_FIN_PO_GRUPAMA_ARTIKALA = "By article groups"
        str_UC_Admin_tool_izv_FIN_PO_VRSTAMA_PLACANJA = "By payment types"
        str_UC_Admin_tool_izv_FIN_PO_KASAMA = "By C. registers"
        str_UC_Admin_tool_izv_FIN_PO_SMJENAMA = "By shifts"
        str_UC_Admin_tool_izv_FIN_PO_SMJENI_DETALJNO = "By shift in details"
        ' The MAT_ entries follow the same daily/periodical split as the FIN_ entries above. The
        ' PRODANI_ARTIKLI and UTROSAK_SIROVINE names are each extended by suffixes whose texts add
        ' a qualifier to the base caption.
        str_UC_Admin_tool_izv_MAT_DNEV = "Daily mat. report"
        str_UC_Admin_tool_izv_MAT_PER = "Periodical mat. report"
        str_UC_Admin_tool_izv_MAT_PRODANI_ARTIKLI = "Article sale"
        str_UC_Admin_tool_izv_MAT_PRODANI_ARTIKLI_FILTRIRANI = "Filtered article sale"
        str_UC_Admin_tool_izv_MAT_PRODANI_ARTIKLI_PO_GRUPAMA = "Article sale by group"
        str_UC_Admin_tool_izv_MAT_PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR = "Article sale by group for waiter"
        str_UC_Admin_tool_izv_MAT_PRODANI_ARTIKLI_AUTOPRINT = "Daily article sale auto print"
        str_UC_Admin_tool_izv_MAT_UTROSAK_SIROVINE = "Materials consumption"
        str_UC_Admin_tool_izv_MAT_UTROSAK_SIROVINE_PO_PLACANJU = "Materials consumption by pay type"
        str_UC_Admin_tool_izv_MAT_UTROSAK_SIROVINE_BEZ_PLACANJA = "Materials consumption without pay type"
        str_UC_Admin_tool_izv_MAT_UTROSAK_SIROVINE_SVI_SKLAD_DOK = "Materials consumption - All warehouse documents"
        ' The KNJIGA_DNEVNIH_PROMETA captions embed the base title before a dash. Editing the base
        ' wording means editing all four extended literals as well as this one.
        str_UC_Admin_tool_izv_KNJIGA_DNEVNIH_PROMETA = "Book of daily turnovers"
        str_UC_Admin_tool_izv_KNJIGA_DNEVNIH_PROMETA_OSNOVNO = "Book of daily turnovers - Basic"
        str_UC_Admin_tool_izv_KNJIGA_DNEVNIH_PROMETA_PO_POREZIMA = "Book of daily turnovers - By taxes"
        str_UC_Admin_tool_izv_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA_OSNOVNO = "Book of daily turnovers - By pay types -Basic"
        str_UC_Admin_tool_izv_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA_SISTEMSKO = "Book of daily turnovers - By pay types - System"
        str_UC_Admin_tool_izv_SPECIFICNA = "Specific reports"
        str_UC_Admin_tool_izv_SPECIFICNA_TOP_ARTIKLI = "Sale ranking list"
        str_UC_Admin_tool_izv_SPECIFICNA_ATRIKLI_PO_SIROVINI = "Part of materials in ingredients"
        str_UC_Admin_tool_izv_SPECIFICNA_PRODAJA_PO_SATIMA = "Sale by hours"
        str_UC_Admin_tool_izv_SPECIFICNA_PROMET_PO_MJESECIMA = "Traffic by months"
        str_UC_Admin_tool_izv_SPECIFICNA_PROFIT = "Profit report"
        str_UC_Admin_tool_izv_PRODAJA_ARTIKLA_PO_DANIMA = "Article sale by day"
        str_UC_Admin_tool_izv_KNJIGA_NORMATIVA = "Ingredients book"
        ' The racuni block starts here. Entries named DETALJNA_ and RADNI_ extend their base
        ' names, and their texts add the period, time or number qualifier.
        str_UC_Admin_tool_racuni_SVI = "All bills list"
        str_UC_Admin_tool_racuni_DNEVNI = "Daily list of bills"
        str_UC_Admin_tool_racuni_DETALJNA = "Detail list of bills"
        str_UC_Admin_tool_racuni_DETALJNA_DNEVNO = "Detail daily bills list"
        str_UC_Admin_tool_racuni_DETALJNA_PERIOD = "Detail periodic bills list"
        str_UC_Admin_tool_racuni_DETALJNA_VRIJEME = "Detail time view"
        str_UC_Admin_tool_racuni_DETALJNA_BROJEVI = "Detail view between numbers"
        str_UC_Admin_tool_racuni_RADNI = "Working bills list"
        str_UC_Admin_tool_racuni_RADNI_NEPOTPISANI = "Unsigned bills list"
        str_UC_Admin_tool_racuni_RADNI_PARAGON = "Handwritten bills list"
        str_UC_Admin_tool_racuni_RADNI_NAKNADNO = "Subsequently del. bills list"
        str_UC_Admin_tool_racuni_POSEBNI = "Specific list of bills"
        str_UC_Admin_tool_racuni_TVRTKE = "Bills list for company"
        str_UC_Admin_tool_racuni_KRED_KARTICE = "Credit card bills"
        str_UC_Admin_tool_racuni_NACIN_PLACANJA = "Specific payment bills"
        str_UC_Admin_tool_racuni_POJED_TVRTKE = "Specific company bills"
        str_UC_Admin_tool_racuni_STORNIRANI = "Cancelled bills"
        str_UC_Admin_tool_racuni_POPUST = "Bill list with discount"
        ' PRIMKE, IZDATNICE and OTPIS each follow the same four-entry pattern: a base caption,
        ' then LISTA for a period list, LISTA_ALL for the full list, and UPIS for inserting one
        ' document. Keeping that pattern makes the three warehouse document kinds read alike.
        str_UC_Admin_tool_sklad_PRIMKE = "Invoices"
        str_UC_Admin_tool_sklad_PRIMKE_LISTA = "Invoices list for period"
        str_UC_Admin_tool_sklad_PRIMKE_LISTA_ALL = "All Invoices list"
        str_UC_Admin_tool_sklad_PRIMKE_UPIS = "Insert invoice"
        str_UC_Admin_tool_sklad_IZDATNICE = "Deliveries"
        str_UC_Admin_tool_sklad_IZDATNICE_LISTA = "Deliveries list for period"
        str_UC_Admin_tool_sklad_IZDATNICE_LISTA_ALL = "All Deliveries list"
        str_UC_Admin_tool_sklad_IZDATNICE_UPIS = "Insert delivery"
        str_UC_Admin_tool_sklad_OTPIS = "Deductions"
        str_UC_Admin_tool_sklad_OTPIS_LISTA = "Deductions list for period"
        str_UC_Admin_tool_sklad_OTPIS_LISTA_ALL = "All Deductions list"
        str_UC_Admin_tool_sklad_OTPIS_UPIS = "Insert deduction"
        str_UC_Admin_tool_sklad_INVENTURA = "Inventory"
        str_UC_Admin_tool_sklad_NEUSKLADENE_SIROVINE = "Unmatched materials"
        ' The SKLADISTE_STANJE_ names pair OSNOVNO and DETALJNO, each extended by TRENUTNO for a
        ' current-state caption and POVIJEST for a history caption.
        str_UC_Admin_tool_sklad_SKLADISTE_STANJE_OSNOVNO = "Warehouse Basic"
        str_UC_Admin_tool_sklad_SKLADISTE_STANJE_OSNOVNO_TRENUTNO = "Current warehouse state - Basic"
        str_UC_Admin_tool_sklad_SKLADISTE_STANJE_OSNOVNO_POVIJEST = "Warehouse history - Basic"
        str_UC_Admin_tool_sklad_SKLADISTE_STANJE_DETALJNO = "Warehouse Details"
        str_UC_Admin_tool_sklad_SKLADISTE_STANJE_DETALJNO_TRENUTNO = "Current warehouse state - Details"
        str_UC_Admin_tool_sklad_SKLADISTE_STANJE_DETALJNO_POVIJEST = "Warehouse history - Details"
        str_UC_Admin_tool_sklad_KALKULACIJA_ARTIKALA = "Articles calculation"
        str_UC_Admin_tool_sklad_KARTICA_SIROVINE = "Material card"
        str_UC_Admin_tool_sklad_NABAVA_UTROSAK = "Purchase and consumption"
        ' The man block starts here. The three FISK_ entries are not grouped together: FISK_RACUNI
        ' appears later in the block with the text "Fiscalization actions".
        str_UC_Admin_tool_man_FISK_UNOS_PARAGON_BROJEVA = "Insert handwritten nr."
        str_UC_Admin_tool_man_FISK_DOSTAVA_NEPOTPISANIH_RACUNA = "Deliver unsigned bills"
        str_UC_Admin_tool_man_FISK_DOSTAVA_ODABRANOG_RACUNA = "Deliver selected bills"
        str_UC_Admin_tool_man_REZERVACIJE_STOLOVA = "Tables reservation"
        str_UC_Admin_tool_man_REZERVACIJE_STOLOVA_DNEVNO = "Reservation daily view"
        str_UC_Admin_tool_man_REZERVACIJE_STOLOVA_PERIOD = "Reservation list in period"
        str_UC_Admin_tool_man_OTVORENI_RACUNI = "Open bills"
        str_UC_Admin_tool_man_NARUDZBE = "Orders"
        str_UC_Admin_tool_man_FISK_RACUNI = "Fiscalization actions"
        str_UC_Admin_tool_man_PONUDE = "Offers"
        str_UC_Admin_tool_man_NABAVNI_NALOZI = "Purchase orders"
        str_UC_Admin_tool_man_KONZUMACIJE = "Consumations"
        str_UC_Admin_tool_man_KONZUMACIJE_LISTA = "Consumations list"
        str_UC_Admin_tool_man_KONZUMACIJE_NAPLATA = "Consumations playment"
        ' The ser block is the largest. Its POD_ names nest further, for example POD_ISPIS with
        ' suffixes for layouts, options, printers and logo. The captions of the nested entries do
        ' not repeat their group's wording.
        str_UC_Admin_tool_ser_AUTO_SISTEMSKI_POPUST = "System discount"
        str_UC_Admin_tool_ser_DNEVNI_POLOG = "Daily deposit"
        str_UC_Admin_tool_ser_POKRETANJE_PROGRAMA = "Start log"
        str_UC_Admin_tool_ser_POSTAVKE_PROGRAMA = "Program settings"
        str_UC_Admin_tool_ser_POD_EXT = "External devices"
        str_UC_Admin_tool_ser_POD_EXT_BAR_CODE_CITAC = "Bar code scanner"
        str_UC_Admin_tool_ser_POD_EXT_KARTICE_KONOBARI = "Waiter's card"
        str_UC_Admin_tool_ser_POD_EXT_DISPLAY_KUPAC = "Buyers display"
        str_UC_Admin_tool_ser_POD_FIS = "CRO fiscalization"
        str_UC_Admin_tool_ser_POD_FIS_PODESAVANJE = "Fiscalization settings"
        str_UC_Admin_tool_ser_POD_FIS_CERTIFIKAT = "Fiscalization certificate"
        str_UC_Admin_tool_ser_POD_FIS_STATUS = "Fiscalization status"
        str_UC_Admin_tool_ser_POD_EMAIL = "Email settings"
        str_UC_Admin_tool_ser_POD_EMAIL_RECIPIENTS = "Email recipients"
        str_UC_Admin_tool_ser_POD_EMAIL_TEXT = "Email text"
        str_UC_Admin_tool_ser_POD_ISPIS = "Print settings"
        str_UC_Admin_tool_ser_POD_ISPIS_IZGLED_RACUNA = "Bill layout"
        str_UC_Admin_tool_ser_POD_ISPIS_IZGLED_NARUDZBE = "Order layout"
        str_UC_Admin_tool_ser_POD_ISPIS_IZGLED_PONUDE = "Offer layout"
        str_UC_Admin_tool_ser_POD_ISPIS_OPCIJE = "Print options"
        str_UC_Admin_tool_ser_POD_ISPIS_PRINTER_RACUN = "POS printer for bill"
        str_UC_Admin_tool_ser_POD_ISPIS_PRINTER_NARUDZBE = "POS printer for order"
        str_UC_Admin_tool_ser_POD_ISPIS_LOGO = "Company logo"
        str_UC_Admin_tool_ser_POD_DOD = "Additional settings"
        str_UC_Admin_tool_ser_POD_SYS_OSNOVNO = "System settings"
        str_UC_Admin_tool_ser_POD_DOD_KASA = "Cash register identity"
        str_UC_Admin_tool_ser_POD_RADA_PRAVA_KONOBAR = "Waiter's rights"
        str_UC_Admin_tool_ser_POD_RADA_PRAVA_VODITELJ = "Manager's rights"
        str_UC_Admin_tool_ser_POD_RADA = "Work settings"
        str_UC_Admin_tool_ser_POD_DOD_AUTO_POREZ = "Auto TAX suggestion"
        str_UC_Admin_tool_ser_POD_DOD_SKINS = "Blue POS skin"
        str_UC_Admin_tool_ser_POD_DOD_JEZIK = "Language settings"
        str_UC_Admin_tool_ser_POD_DOD_STOLOVI = "Table settings"
        str_UC_Admin_tool_ser_DBASE = "Database"
        str_UC_Admin_tool_ser_DBASE_INFO = "Database info"
        str_UC_Admin_tool_ser_DBASE_MDF_BACKUP = "BAK backup"
        str_UC_Admin_tool_ser_DBASE_REINDEX = "Databse reindex"
        str_UC_Admin_tool_ser_DBASE_EXTERNAL = "Blue POS external databases"
        str_UC_Admin_tool_ser_INFO = "Info"
        str_UC_Admin_tool_ser_INFO_O_PROGRAMU = "About program"
        ' LICENCA_WORK and LICENCA_MAIN are told apart in text only by the word "main". Both keep
        ' the one-word product spelling.
        str_UC_Admin_tool_ser_INFO_LICENCA_WORK = "BluePOS licence"
        str_UC_Admin_tool_ser_INFO_LICENCA_MAIN = "BluePOS main licence"
        str_UC_Admin_tool_ser_INFO_KALKULATOR = "Calculator"
        str_UC_Admin_tool_ser_INFO_KALENDAR = "Calendar"
        str_UC_Admin_tool_ser_ADMINISTRATORI = "Administrators"
        str_UC_Admin_tool_ser_POSLOVNA_GODINA = "Business year"
        str_UC_Admin_tool_ser_POVIJEST_AKTIVNOSTI = "Activity history"
        str_UC_Admin_tool_ser_ANDROID_SERVER = "Blue POS server"
        ' POD_NIVO_CIJENA and POD_NIVO_CIJENA_POSTAVKE both receive "Price level settings".
        ' Wherever both captions are shown, they read the same unless one literal is changed.
        str_UC_Admin_tool_ser_POD_NIVO_CIJENA = "Price level settings"
        str_UC_Admin_tool_ser_POD_NIVO_CIJENA_NAZIVI = "Price level names"
        str_UC_Admin_tool_ser_POD_NIVO_CIJENA_POSTAVKE = "Price level settings"
        ' From here the assignments hold message-box texts rather than menu captions. Most are
        ' complete sentences with final punctuation.
        str_UC_Admin_MsgBox_Dbbackup_OK = "Export data successfully completed."
        str_UC_Admin_MsgBox_Dbbackup_DirectoryNotExist = "Data export is stopped. The system did not found the folder to export data."
        str_UC_Admin_MsgBox_Support_Password_Incorrect = "Password not correct. Please, try again!"
        str_UC_Admin_MsgBox_Support_PasswordDescription = "Selected option requires additional user login!"
        str_UC_Admin_MsgBox_Mat_AutoPrint_Complete = "Automatic printing of article daily sales successfully completed."
        ' These action-stopped texts each state why an action did not run: a missing shift, a
        ' system setting, or a user or waiter restriction.
        str_UC_Admin_MsgBox_NO_SMJENA = "Action is stopped. There is no shift defined in Blue POS system!"
        str_UC_Admin_MsgBox_ACTION_STOPPED_SUPERADMIN = "Selected action not allowed in Blue POS system settings!"
        str_UC_Admin_MsgBox_OPTION_NOT_ACCESSIBLE = "The selected option is not allowed for current user!"
        str_UC_Admin_MsgBox_ACTION_STOPPED_KONOBAR_NAKNADNI_ISPIS_RACUNA = "Action is stopped! Current waiter can not print bill copy!"
        ' askAdminExit and askDBase_Reindex are worded as questions ending in "?". Any translation
        ' should stay a yes/no question.
        str_UC_Admin_MsgBox_askAdminExit = "Exit from Blue POS control center?"
        str_UC_Admin_MsgBox_NemaTerase = "No active terrace in system!"
        str_UC_Admin_MsgBox_askDBase_Reindex = "Re-index Blue POS database?"
        ' Re-index success text; it pairs with the question in askDBase_Reindex above.
        str_UC_Admin_MsgBox_Base_Reindex_OK = "Database re-index completed successfully."
        ' WaitMsg_ texts are written entirely in capitals, unlike the other strings in this
        ' routine. New entries in this group should keep that style.
        str_UC_Admin_WaitMsg_NABAVA_INFO = "GETTING INFORMATION ABOUT MATERIAL PURCHASING"
        str_UC_Admin_WaitMsg_KALKULACIJA_ARTIKLA = "GETTING ARTICLE CALCULATION LIST"
        str_UC_Admin_WaitMsg_DNEVNI_PROMETI_PO_DANIMA_PO_POREZIMA = "GETTING DAILY BOOK TRAFFIC  - BY TAXES"
        str_UC_Admin_WaitMsg_DNEVNI_PROMETI_PO_DANIMA_PO_PLACANJIMA = "GETTING DAILY BOOK TRAFFIC  - BY PAY TYPES"
        str_UC_Admin_WaitMsg_NABAVA_UTROSAK_SIROVINE = "GETTING MATERIALS PURCHASE AND CONSUMPTION REPORT"
        str_UC_Admin_WaitMsg_MATERIJALNO_UTROSAK_SIROVINE = "GETTING MATERIALS CONSUMPTION REPORT"
        str_UC_Admin_WaitMsg_STANJE_SKLADISTA = "GETTING WAREHOUSE STATE REPORT"
        ' Main_EXIT_ADMIN and Desc_EXIT_ADMIN form a pair: a capitalised headline and a
        ' sentence-case description, both tied to leaving the control center.
        str_UC_Admin_WaitMsg_Main_EXIT_ADMIN = "UPDATING DATA IN PROGRESS, PLEASE WAIT..."
        str_UC_Admin_WaitMsg_Desc_EXIT_ADMIN = "Blue POS performs data refresh."
    End Sub

#End Region

End Module
