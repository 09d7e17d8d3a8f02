' Holds the English display text for report titles and for the login, table-selection and
' bill-entry screens, as public module-level strings filled by four Subs, one per region. Module
' members are implicitly Shared, so there is one copy of each string for the whole program, and
' any other partial part of mod_LANGUAGE reads them without qualification. Each field is Nothing
' until the Sub of its region runs, so that Sub must be called before any screen or report reads
' the text. Each Sub assigns only the fields declared in its own region, with fixed literals and
' no branching.
Partial Public Module mod_LANGUAGE

    '****************************
    ' FINANCIJSKA IZVJEŠĆA / FILE PRINT
#Region "FINANCIJSKA IZVJEŠĆA / FILE PRINT"

    ''' <summary>
    ''' Titles for the master-data list reports. Like every field in this module, each is a writable
    ''' shared String that stays Nothing until its setter runs. Concatenating Nothing with &amp;
    ''' still works, but calling a member such as .Length or .Trim on it throws a
    ''' NullReferenceException.
    ''' </summary>
    Public str_Report_Title_LISTA_ARTIKALA As String
    Public str_Report_Title_LISTA_SIROVINA As String
    Public str_Report_Title_KONOBARI As String
    Public str_Report_Title_DOBAVLJACI As String
    Public str_Report_Title_TVRTKE As String
    Public str_Report_Title_ARTIKAL_NORMATIV As String


    ''' <summary>
    ''' Titles for the financial report family. Most of their assigned values start with a FIN or F.
    ''' abbreviation, which keeps each title short.
    ''' </summary>
    Public str_Report_Title_FIN_OSNOVNO As String
    Public str_Report_Title_FIN_KASE As String
    Public str_Report_Title_FIN_GRUPE_ARTIKALA As String
    Public str_Report_Title_FIN_KATEG_ARTIKALA As String
    Public str_Report_Title_FIN_POREZ_NA_POTROSNJU As String
    Public str_Report_Title_FIN_KONOBARI As String
    Public str_Report_Title_FIN_VRSTE_PLACANJA As String
    Public str_Report_Title_FIN_KONOBARI_PLACANJA As String
    Public str_Report_Title_FIN_SMJENE As String


    ''' <summary>
    ''' Titles for the material reports. Each value assigned below starts with "MAT.", so the
    ''' variants read as one group.
    ''' </summary>
    Public str_Report_Title_MATERIJALNO_POSEBNO As String
    Public str_Report_Title_MATERIJALNO_PRODANI_ARTIKLI As String
    Public str_Report_Title_MATERIJALNO_PRODANI_ARTIKLI_PO_GRUPAMA As String
    Public str_Report_Title_MATERIJALNO_UTROSAK_SIROVINE As String


    ''' <summary>
    ''' Titles for the day-by-day and month-by-month reports. The three daily variants share the DAY
    ''' TRAFFIC wording and differ only in the suffix that follows it.
    ''' </summary>
    Public str_Report_Title_DNEVNI_PROMET_PO_DANIMA_OSNOVNO As String
    Public str_Report_Title_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA As String
    Public str_Report_Title_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA As String
    Public str_Report_Title_PROMET_PO_MJESECIMA As String


    ''' <summary>
    ''' Separate titles for single reports, including the title used for one bill, the top-sales
    ''' list and the sales breakdowns by hour and by day.
    ''' </summary>
    Public str_Report_Title_IZVJ_PROFIT As String
    Public str_Report_Title_RACUN As String
    Public str_Report_Title_KNJIGA_NORMATIVA As String
    Public str_Report_Title_TOP_LISTA_ARTIKALA As String
    Public str_Report_Title_PRODAJA_PO_SATIMA As String
    Public str_Report_Title_PRODAJA_ARTIKLA_PO_DANIMA As String
    Public str_Report_Title_ARTIKLI_ODREDENE_SIROVINE As String


    ''' <summary>
    ''' Titles for the filtered bill lists. Every value assigned to them ends in BILL LIST except
    ''' the discount one, which reads BILLS WITH DISCOUNT.
    ''' </summary>
    Public str_Report_Title_RACUNI_DNEVNA_LISTA As String
    Public str_Report_Title_RACUNI_ZA_TVRTKE As String
    Public str_Report_Title_RACUNI_ZA_KRED_KARTICE As String
    Public str_Report_Title_RACUNI_STORNO As String
    Public str_Report_Title_RACUNI_POPUST As String
    Public str_Report_Title_RACUNI_ZA_NACIN_PLACANJA As String
    Public str_Report_Title_RACUNI_TVRTKA As String
    Public str_Report_Title_RACUNI_NEPOTPISANI As String
    Public str_Report_Title_RACUNI_PARAGON As String
    Public str_Report_Title_RACUNI_NAKNADNO_POTPISANI As String
    Public str_Report_Title_RACUNI_FILTRIRANI As String
    Public str_Report_Title_RACUNI_DETALJNO As String

    ''' <summary>
    ''' Title for the list of orders, kept apart from the bill-list titles above.
    ''' </summary>
    Public str_Report_Title_NARUDZBE_LISTA As String

    ''' <summary>
    ''' Titles for the two log reports: waiter activity and program start.
    ''' </summary>
    Public str_Report_Title_ACTIVITY_LOG As String
    Public str_Report_Title_START_LOG As String

    ''' <summary>
    ''' Title for the internal act document, assigned with a FISC prefix below.
    ''' </summary>
    Public str_Report_Title_FISK_INTERNI_AKT As String

    ''' <summary>
    ''' Titles for warehouse documents and their list views. The single-document form and the list
    ''' form are separate fields, so rewording one does not carry over to its list counterpart. For
    ''' example, changing PRIMKA leaves LISTA_PRIMKE unchanged.
    ''' </summary>
    Public str_Report_Title_NABAVNI_NALOG As String
    Public str_Report_Title_PONUDA As String
    Public str_Report_Title_KONZUMACIJA As String
    Public str_Report_Title_KONZUMACIJE_LISTA As String
    Public str_Report_Title_INVENTURA As String
    Public str_Report_Title_IZDATNICA As String
    Public str_Report_Title_OTPIS As String
    Public str_Report_Title_PRIMKA As String
    Public str_Report_Title_LISTA_PRIMKE As String
    Public str_Report_Title_LISTA_IZDATNICE As String
    Public str_Report_Title_LISTA_OTPISA As String
    Public str_Report_Title_STANJE_SKLADISTA As String
    Public str_Report_Title_NABAVA_UTROSAK As String
    Public str_Report_Title_LISTA_INVENTURA As String
    Public str_Report_Title_KARTICA_SIROVINE As String

    ''' <summary>
    ''' Assigns each report-title field declared in this region a fixed English literal. It reads no
    ''' input and has no conditions, so calling it a second time simply restores these values over
    ''' anything other code stored in the fields in the meantime.
    ''' </summary>
    Public Sub SetLanguage_ENGLISH_PRINT_FILE_NAMES()
        str_Report_Title_LISTA_ARTIKALA = "ARTICLES LIST"
        str_Report_Title_LISTA_SIROVINA = "MATERIALS LIST"
        str_Report_Title_KONOBARI = "WAITERS LIST"
        str_Report_Title_DOBAVLJACI = "SUPPLIERS LIST"
        str_Report_Title_TVRTKE = "COMPANIES LIST"
        str_Report_Title_ARTIKAL_NORMATIV = "ARTICLE COMPONENTS"

        str_Report_Title_FIN_OSNOVNO = "FIN. REPORT BASE"
        str_Report_Title_FIN_KASE = "FIN.REP. REGISTERS"
        str_Report_Title_FIN_GRUPE_ARTIKALA = "F.REP. ARTICLE GROUPS"
        str_Report_Title_FIN_KATEG_ARTIKALA = "FIN.REP. ARTICLE CAT."
        str_Report_Title_FIN_POREZ_NA_POTROSNJU = "POREZ NA POTROSNJU"

        str_Report_Title_FIN_KONOBARI = "FIN.REP. WAITERS"
        str_Report_Title_FIN_VRSTE_PLACANJA = "FIN.REPORT PAY TYPES"
        str_Report_Title_FIN_KONOBARI_PLACANJA = "F.REP. WAITERS TYPES"
        str_Report_Title_FIN_SMJENE = "FIN.REPORT SHIFTS"

        str_Report_Title_MATERIJALNO_POSEBNO = "MAT. SPECIAL REPORT"
        str_Report_Title_MATERIJALNO_PRODANI_ARTIKLI = "MAT. ARTICLE SALES"
        str_Report_Title_MATERIJALNO_PRODANI_ARTIKLI_PO_GRUPAMA = "MAT. BY GROUPS"
        str_Report_Title_MATERIJALNO_UTROSAK_SIROVINE = "MAT. CONSUMPTION"

        str_Report_Title_DNEVNI_PROMET_PO_DANIMA_OSNOVNO = "DAY TRAFFIC BOOK"
        str_Report_Title_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA = "DAY TRAFFIC - TAXES"
        str_Report_Title_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA = "DAY TRAFFIC - PAY TYPES"
        str_Report_Title_PROMET_PO_MJESECIMA = "TRAFFIC BY MONTHS"

        str_Report_Title_IZVJ_PROFIT = "PROFIT"
        str_Report_Title_RACUN = "BILL"
        str_Report_Title_KNJIGA_NORMATIVA = "NORMATIVE BOOK"
        str_Report_Title_TOP_LISTA_ARTIKALA = "SALES TOP LIST"
        str_Report_Title_PRODAJA_PO_SATIMA = "SALES BY HOURS"
        str_Report_Title_PRODAJA_ARTIKLA_PO_DANIMA = "ARTICLE DAY SALE"
        str_Report_Title_ARTIKLI_ODREDENE_SIROVINE = "MATERIALS IN ARTICLES"

        str_Report_Title_RACUNI_DNEVNA_LISTA = "DAY BILL LIST"
        str_Report_Title_RACUNI_ZA_TVRTKE = "COMPANIES BILL LIST"
        str_Report_Title_RACUNI_ZA_KRED_KARTICE = "CARD BILL LIST"
        str_Report_Title_RACUNI_STORNO = "CANCELED BILL LIST"
        str_Report_Title_RACUNI_POPUST = "BILLS WITH DISCOUNT"
        str_Report_Title_RACUNI_ZA_NACIN_PLACANJA = "PAYTYPE BILL LIST"
        str_Report_Title_RACUNI_TVRTKA = "COMPANIES BILL LIST"
        str_Report_Title_RACUNI_NEPOTPISANI = "UNSIGNED BILL LIST"
        str_Report_Title_RACUNI_PARAGON = "PARAGON BILL LIST"
        str_Report_Title_RACUNI_NAKNADNO_POTPISANI = "L.SIGN. BILL LIST"
        str_Report_Title_RACUNI_FILTRIRANI = "FILTERED BILL LIST"
        str_Report_Title_RACUNI_DETALJNO = "DETAIL BILL LIST"

        str_Report_Title_NARUDZBE_LISTA = "ORDERS LIST"

        str_Report_Title_ACTIVITY_LOG = "WAITERS ACTIVITY"
        str_Report_Title_START_LOG = "PROGRAM START"

        str_Report_Title_FISK_INTERNI_AKT = "FISC - INTERNAL ACT"

        str_Report_Title_NABAVNI_NALOG = "PURCHASE ORDER"
        str_Report_Title_PONUDA = "OFFER"
        str_Report_Title_KONZUMACIJA = "CONSUMATION"
        str_Report_Title_KONZUMACIJE_LISTA = "CONSUMATIONS LIST"
        str_Report_Title_INVENTURA = "INVENTORY"
        str_Report_Title_IZDATNICA = "DELIVERY"
        str_Report_Title_OTPIS = "DEDUCTION"
        str_Report_Title_PRIMKA = "INVOICE"
        str_Report_Title_LISTA_PRIMKE = "INVOICES LIST"
        str_Report_Title_LISTA_IZDATNICE = "DELIVERIES LIST"
        str_Report_Title_LISTA_OTPISA = "DEDUCTIONS LIST"
        str_Report_Title_STANJE_SKLADISTA = "WAREHOUSE STATE"
        str_Report_Title_NABAVA_UTROSAK = "PURCHASE CONSUMPTION"
        str_Report_Title_LISTA_INVENTURA = "INVENTORY LIST"
        str_Report_Title_KARTICA_SIROVINE = "MATERIAL CARD"
    End Sub


#End Region

    '****************************
    ' UC_LOGIN
#Region "UC_LOGIN"

    ''' <summary>
    ''' Login-screen texts: one prompt label, plus message-box strings for an empty password, for a
    ''' password that matches no waiter, and for an exit confirmation.
    ''' </summary>
    Public str_UC_Login_LblStat1 As String
    Public str_UC_Login_MsgBox_PasswordEmpty As String
    Public str_UC_Login_MsgBox_PasswordNotCorrect As String
    Public str_UC_Login_MsgBox_AskForExit As String

    ''' <summary>
    ''' Fills the four login strings. It must run before the login screen reads them, because until
    ''' then they are still Nothing.
    ''' </summary>
    Public Sub SetLanguage_ENGLISH_UC_LOGIN()
        str_UC_Login_LblStat1 = "Insert code:"
        str_UC_Login_MsgBox_PasswordEmpty = "Insert password to enter program!"
        str_UC_Login_MsgBox_PasswordNotCorrect = "No waiter with the entered password exists!"
        str_UC_Login_MsgBox_AskForExit = "Exit from Blue POS program?"
    End Sub

#End Region

    '****************************
    ' UC_STOL
#Region "UC_STOL"

    ''' <summary>
    ''' Table-screen texts: five button captions, two status labels, two hotkey help lines and six
    ''' message-box strings.
    ''' </summary>
    Public str_UC_Stol_Btn_PREDAVANJE_STOLOVA As String
    Public str_UC_Stol_Btn_LISTA_OTVORENIH_RACUNA As String
    Public str_UC_Stol_Btn_KALKULATOR As String
    Public str_UC_Stol_Btn_LOGIN As String
    Public str_UC_Stol_Btn_REFRESH As String
    Public str_UC_Stol_LblStat1 As String
    Public str_UC_Stol_LblStat2 As String
    Public str_UC_Stol_Foptions_Main_1 As String
    Public str_UC_Stol_Foptions_Main_2 As String
    Public str_UC_Stol_MsgBox_Exit As String
    Public str_UC_Stol_MsgBox_StolEmpty As String
    Public str_UC_Stol_MsgBox_TableChangeNotExist As String
    Public str_UC_Stol_MsgBox_TableAlreadyTakenByKonobar As String
    Public str_UC_Stol_MsgBox_StolError As String
    Public str_UC_Stol_MsgBox_KonobarNemaOtvoreniRacun As String


    ''' <summary>
    ''' Assigns every table-screen string declared above, in the same order as the declarations. A
    ''' field added to the region also needs a line here, or it keeps Nothing.
    ''' </summary>
    Public Sub SetLanguage_ENGLISH_UC_STOL()
        str_UC_Stol_Btn_PREDAVANJE_STOLOVA = "Transfer open bills"
        str_UC_Stol_Btn_LISTA_OTVORENIH_RACUNA = "Open bills"
        str_UC_Stol_Btn_KALKULATOR = "Calculator"
        str_UC_Stol_Btn_LOGIN = "Return"
        str_UC_Stol_Btn_REFRESH = "Refresh data"
        str_UC_Stol_LblStat1 = "Table sign:"
        str_UC_Stol_LblStat2 = "Waiter name:"
        ' The hotkey help is split over two strings, and both use four spaces between entries. A
        ' new entry should use the same spacing so it lines up with the rest of the line.
        str_UC_Stol_Foptions_Main_1 = "F2 - Refresh data    F3 - Open bills list    F4 - Select terrace"
        str_UC_Stol_Foptions_Main_2 = "F6 - Transfer open bills    F10 - Calculator    F12 - Cash Drawer    ESC - Login screen"
        str_UC_Stol_MsgBox_Exit = "Exit from Blue POS program?"
        str_UC_Stol_MsgBox_StolEmpty = "Insert table sign!"
        str_UC_Stol_MsgBox_TableChangeNotExist = "Inserted table not exist in tables database."
        ' Ends with a colon and a space so that a waiter name appended with & reads cleanly. For
        ' example, appending X yields "...occupied by waiter: X".
        str_UC_Stol_MsgBox_TableAlreadyTakenByKonobar = "Inserted table is already occupied by waiter: "
        ' Empty table input and non-numeric table input have separate texts, StolEmpty and
        ' StolError, so each case can report its own reason.
        str_UC_Stol_MsgBox_StolError = "Table sign has to be number!"
        str_UC_Stol_MsgBox_KonobarNemaOtvoreniRacun = "Current waiter has no open bills!"
    End Sub

#End Region

    '****************************
    ' UC_KONOBAR
#Region "UC_KONOBAR"

    ''' <summary>
    ''' Status-label texts for the bill-entry screen. Most end in a colon so that a value can be
    ''' shown right after them.
    ''' </summary>
    Public str_UC_Konobar_LblStat_IZNOS_BEZ_POPUSTA As String
    Public str_UC_Konobar_LblStat_KONOBAR As String
    Public str_UC_Konobar_LblStat_STOL As String
    Public str_UC_Konobar_LblStat_PDV As String
    Public str_UC_Konobar_LblStat_PNP As String
    Public str_UC_Konobar_LblStat_PREDHODNI_RACUN As String
    Public str_UC_Konobar_LblStat_BILL_ID As String
    Public str_UC_Konobar_LblStat_IZNOS_PR_RACUNA As String
    Public str_UC_Konobar_LblStat_NAPOMENA As String
    Public str_UC_Konobar_LblStat_TRENUTNI_SLIJED As String
    Public str_UC_Konobar_LblStat_NIJE_DEFINIRAN As String
    Public str_UC_Konobar_LblStat_DorlavioInfo_1 As String
    Public str_UC_Konobar_LblStat_DorlavioInfo_2 As String
    Public str_UC_Konobar_LblStat_DorlavioInfo As String
    Public str_UC_Konobar_LblStat_FiskError_SYS_ERROR As String
    Public str_UC_Konobar_LblStat_FiskError_SERVER_ERROR As String
    Public str_UC_Konobar_LblStat_FiskError_VRIJEME_OBRADE As String
    Public str_UC_Konobar_LblStat_Popust_ArticlesWithPrice As String
    Public str_UC_Konobar_LblStat_Popust_EntireBill As String

    ''' <summary>
    ''' Column header texts for the bill item grid. They cover code, bar code, name, unit, prices,
    ''' tax percentages, quantity, sums, tax groups, order note, delivery location and sequence.
    ''' </summary>
    Public str_UC_Konobar_GridHeader_SIFRA As String
    Public str_UC_Konobar_GridHeader_BAR_CODE As String
    Public str_UC_Konobar_GridHeader_NAZIV As String
    Public str_UC_Konobar_GridHeader_JMJ As String
    Public str_UC_Konobar_GridHeader_ARTIKAL_CIJENA As String
    Public str_UC_Konobar_GridHeader_ARTIKAL_CIJENA_POPUST As String
    Public str_UC_Konobar_GridHeader_PNP_POSTOTAK As String
    Public str_UC_Konobar_GridHeader_PDV_POSTOTAK As String
    Public str_UC_Konobar_GridHeader_KOLICINA As String
    Public str_UC_Konobar_GridHeader_CIJENA_BEZ_POPUSTA As String
    Public str_UC_Konobar_GridHeader_CIJENA As String
    Public str_UC_Konobar_GridHeader_POPUST As String
    Public str_UC_Konobar_GridHeader_IZNOS_BEZ_POPUSTA As String
    Public str_UC_Konobar_GridHeader_IZNOS As String
    Public str_UC_Konobar_GridHeader_IZNOS_PNP As String
    Public str_UC_Konobar_GridHeader_IZNOS_PDV As String
    Public str_UC_Konobar_GridHeader_PNP_GRUPA_NAME As String
    Public str_UC_Konobar_GridHeader_PDV_GRUPA_NAME As String
    Public str_UC_Konobar_GridHeader_NARUDZBA_NAPOMENA As String
    Public str_UC_Konobar_GridHeader_MJ_IZD_ID As String
    Public str_UC_Konobar_GridHeader_MJ_IZD_NAME As String
    Public str_UC_Konobar_GridHeader_SLIJED As String

    ''' <summary>
    ''' Upper-case captions for the buttons on the bill-entry screen.
    ''' </summary>
    Public str_UC_Konobar_Btn_KOL As String
    Public str_UC_Konobar_Btn_UNOS_SIFRE As String
    Public str_UC_Konobar_Btn_DODAJ_ARTIKAL As String
    Public str_UC_Konobar_Btn_BRISI_STAVKU As String
    Public str_UC_Konobar_Btn_BRISI_SVE_STAVKE As String
    Public str_UC_Konobar_Btn_NAPOMENA_ZA_NARUDZBU As String
    Public str_UC_Konobar_Btn_ARTIKAL_POPUST As String
    Public str_UC_Konobar_Btn_CIJENA_ARTIKLA As String
    Public str_UC_Konobar_Btn_POMOC As String
    Public str_UC_Konobar_Btn_IZLAZ_IZ_RACUNA As String
    Public str_UC_Konobar_Btn_OTVORI_LADICU As String
    Public str_UC_Konobar_Btn_NAPOMENA As String
    Public str_UC_Konobar_Btn_ZAKLJUCAK_OPCIJE As String
    Public str_UC_Konobar_Btn_O_PROGRAMU As String
    Public str_UC_Konobar_Btn_IZBORNIK As String
    Public str_UC_Konobar_Btn_POPUST As String
    Public str_UC_Konobar_Btn_PARAGON_RACUN As String
    Public str_UC_Konobar_Btn_KALENDAR As String
    Public str_UC_Konobar_Btn_NARUDZBA As String
    Public str_UC_Konobar_Btn_ZAKLJUCAK As String
    Public str_UC_Konobar_Btn_AKCIJE As String
    Public str_UC_Konobar_Btn_SLIKA As String

    ''' <summary>
    ''' Three hotkey help lines. The first lists F1 to F5, the second F6 to F10, and the third only
    ''' ESC.
    ''' </summary>
    Public str_UC_Konobar_Foptions_1 As String
    Public str_UC_Konobar_Foptions_2 As String
    Public str_UC_Konobar_Foptions_3 As String
    ''' <summary>
    ''' Message-box texts for confirmations and refusals on the bill screen, such as blocking bill
    ''' creation while unordered articles remain.
    ''' </summary>
    Public str_UC_Konobar_MsgBox_Exit As String
    Public str_UC_Konobar_MsgBox_ClearCurrentBill As String
    Public str_UC_Konobar_MsgBox_BillStoppedUnorderedArticles As String
    Public str_UC_Konobar_MsgBox_RemoveAllArticles As String
    Public str_UC_Konobar_MsgBox_NoArticles As String
    Public str_UC_Konobar_MsgBox_BarCodeNoArticles As String
    Public str_UC_Konobar_MsgBox_CanNotEditOrderedArticles As String
    Public str_UC_Konobar_MsgBox_NoUnorderedArticles As String
    Public str_UC_Konobar_MsgBox_NoOrderedArticles As String
    Public str_UC_Konobar_MsgBox_NotAllowedOption As String

    ''' <summary>
    ''' Texts for the return-choice prompt: one title and two option captions, one returning to
    ''' login and one to the table list.
    ''' </summary>
    Public str_UC_Konobar_MsgAsk_ODABIR_AKCIJE_POVRATKA As String
    Public str_UC_Konobar_MsgAsk_POVRATAK_LOGIN As String
    Public str_UC_Konobar_MsgAsk_POVRATAK_LISTA_STOLOVA As String
    Public str_UC_Konobar_MsgBox_ZakljucakViseRacunaBezStavki As String
    Public str_UC_Konobar_MsgBox_PrebacivanjeArtikliStolBezStavki As String
    Public str_UC_Konobar_MsgBox_RacunIzKonzumacijaKreiran As String
    Public str_UC_Konobar_MsgBox_NoOstaloNP As String

    ''' <summary>
    ''' Texts for edits the screen refuses. All are written in capitals except the payment-date
    ''' message.
    ''' </summary>
    Public str_UC_Konobar_MsgBox_ERROR_DELETE_UNORDERED_ARTICLE As String
    Public str_UC_Konobar_MsgBox_ERROR_DELETE_ALL_UNORDERED_ARTICLES As String
    Public str_UC_Konobar_MsgBox_ERROR_KONTROLNI_CENTAR_WRONG_PSWD As String
    Public str_UC_Konobar_MsgBox_ERROR_DATUM_DOSPIJECA_MANJI_OD_TRENUTNOG As String

    Public str_UC_Konobar_MsgBox_EXIT_KONOBAR_BEZ_ZAKLJUCKA As String
    Public str_UC_Konobar_MsgBox_SELECT_MENU_NOT_ALL_DEFINED As String
    Public str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena As String
    Public str_UC_Konobar_MsgBox_WaiterAlreadyCreateBill As String
    Public str_UC_Konobar_MsgBox_WaiterAlreadyCreateBill_Ask_Reset As String
    Public str_UC_Konobar_MsgBox_InitTable_UnespectedError As String
    Public str_UC_Konobar_MsgBox_PorukaNarudzbaEmpty As String

    ''' <summary>
    ''' Exit confirmation used when open bills still exist. It is separate from the plain
    ''' MsgBox_Exit text.
    ''' </summary>
    Public str_UC_Konobar_MsgBox_Exit_OtvoreniRacuni As String

    Public str_UC_Konobar_MsgBox_ERROR_LOGIN_ON_ZAKLJUCAK As String
    Public str_UC_Konobar_MsgBox_ERROR_IZDAVANJE_RACUNA As String

    Public str_UC_Konobar_MsgBox_ERROR_KOLICINA_UNORDERED_ARTICLE As String

    ''' <summary>
    ''' Prompts shown for keyboard input. NapomenaNarudzba and INSERT_NAPOMENA_NARUDZBA both carry
    ''' an order-note prompt in slightly different wording, so changing one leaves the other as it
    ''' was.
    ''' </summary>
    Public str_UC_Konobar_KeyboardMsg_NapomenaNarudzba As String
    Public str_UC_Konobar_KeyboardMsg_INSERT_PARAGON_BROJ As String
    Public str_UC_Konobar_KeyboardMsg_INSERT_POPUST As String
    Public str_UC_Konobar_KeyboardMsg_INSERT_NAPOMENA_RACUN As String
    Public str_UC_Konobar_KeyboardMsg_INSERT_NAPOMENA_NARUDZBA As String
    Public str_UC_Konobar_KeyboardMsg_INSERT_KONOBAR_PSWD As String

    ''' <summary>
    ''' Labels for two financial report variants: by payment type, and by waiter and payment type.
    ''' </summary>
    Public str_UC_Konobar_FinIzvj_PO_PLACANJIMA As String
    Public str_UC_Konobar_FinIzvj_PO_KONOBARIMA_PLACANJIMA As String

    ''' <summary>
    ''' Texts for the warehouse report choice: one prompt plus options for the current state and for
    ''' the state history.
    ''' </summary>
    Public str_UC_Konobar_Select_Skladiste_Msg As String
    Public str_UC_Konobar_Select_Skladiste_TRENUTNO As String
    Public str_UC_Konobar_Select_Skladiste_POVIJEST As String


    ''' <summary>
    ''' Assigns every bill-screen string declared above. The assignments are grouped differently
    ''' from the declarations (for example, the MsgAsk texts come near the end here), so when adding
    ''' a field, check both lists. A field that is declared but left out here keeps Nothing.
    ''' </summary>
    Public Sub SetLanguage_ENGLISH_UC_KONOBAR()
        str_UC_Konobar_LblStat_IZNOS_BEZ_POPUSTA = "Sum without discount:"
        str_UC_Konobar_LblStat_KONOBAR = "Waiter:"
        str_UC_Konobar_LblStat_STOL = "Table:"
        str_UC_Konobar_LblStat_PDV = "VAT:"
        str_UC_Konobar_LblStat_PNP = "PNP:"
        str_UC_Konobar_LblStat_PREDHODNI_RACUN = "Previous bill:"
        str_UC_Konobar_LblStat_BILL_ID = "Bill ID:"
        str_UC_Konobar_LblStat_IZNOS_PR_RACUNA = "Prev. bill sum:"
        str_UC_Konobar_LblStat_NAPOMENA = "Note:"
        str_UC_Konobar_LblStat_TRENUTNI_SLIJED = "Current sequence:"
        str_UC_Konobar_LblStat_NIJE_DEFINIRAN = "Isn't defined"
        ' Information text given in two forms: as two separate lines (_1 and _2) and as one
        ' combined line below. A change to one form is not reflected in the other.
        str_UC_Konobar_LblStat_DorlavioInfo_1 = "Blue POS - program"
        str_UC_Konobar_LblStat_DorlavioInfo_2 = "Sample Vendor d.o.o.    www.sample-vendor.example"
        str_UC_Konobar_LblStat_DorlavioInfo = "Blue POS - Program          Sample Vendor d.o.o.    www.sample-vendor.example    info@sample-vendor.example"
        str_UC_Konobar_LblStat_FiskError_SYS_ERROR = "System error!"
        ' Error status texts that separate a local system error from a server reply that arrived
        ' but reports an error. VRIJEME_OBRADE is the label shown before a processing time.
        str_UC_Konobar_LblStat_FiskError_SERVER_ERROR = "The result of the request is successfully received frm the server but contain error!"
        str_UC_Konobar_LblStat_FiskError_VRIJEME_OBRADE = "Processing time:"
        ' Two labels that show which discount mode is active: by price level, or across the whole
        ' bill.
        str_UC_Konobar_LblStat_Popust_ArticlesWithPrice = "Discount: Price level"
        str_UC_Konobar_LblStat_Popust_EntireBill = "Discount: On the whole bill"

        str_UC_Konobar_GridHeader_SIFRA = "Code"
        str_UC_Konobar_GridHeader_BAR_CODE = "Bar code"
        str_UC_Konobar_GridHeader_NAZIV = "Name"
        str_UC_Konobar_GridHeader_JMJ = "UoM"
        str_UC_Konobar_GridHeader_ARTIKAL_CIJENA = "Price"
        str_UC_Konobar_GridHeader_ARTIKAL_CIJENA_POPUST = "Discount price"
        str_UC_Konobar_GridHeader_PNP_POSTOTAK = "PNP (%)"
        str_UC_Konobar_GridHeader_PDV_POSTOTAK = "VAT (%)"
        str_UC_Konobar_GridHeader_KOLICINA = "Quantity"
        str_UC_Konobar_GridHeader_CIJENA_BEZ_POPUSTA = "Price without discount"
        str_UC_Konobar_GridHeader_CIJENA = "Price"
        str_UC_Konobar_GridHeader_POPUST = "P(%)"
        str_UC_Konobar_GridHeader_IZNOS_BEZ_POPUSTA = "Sum without discount"
        str_UC_Konobar_GridHeader_IZNOS = "Sum"
        str_UC_Konobar_GridHeader_IZNOS_PNP = "PNP sum"
        str_UC_Konobar_GridHeader_IZNOS_PDV = "VAT sum"
        str_UC_Konobar_GridHeader_PNP_GRUPA_NAME = "PNP group"
        str_UC_Konobar_GridHeader_PDV_GRUPA_NAME = "VAT group"
        str_UC_Konobar_GridHeader_NARUDZBA_NAPOMENA = "Order notes"
        str_UC_Konobar_GridHeader_MJ_IZD_ID = "Del.Loc. ID"
        str_UC_Konobar_GridHeader_MJ_IZD_NAME = "Del.Loc."
        ' Single-character header for the sequence column, matching the "Current sequence:" status
        ' label above.
        str_UC_Konobar_GridHeader_SLIJED = "O"


        str_UC_Konobar_Btn_KOL = "QTY."
        str_UC_Konobar_Btn_UNOS_SIFRE = "ENTER CODE"
        str_UC_Konobar_Btn_DODAJ_ARTIKAL = "ADD ARTICLE"
        str_UC_Konobar_Btn_BRISI_STAVKU = "DELETE ARTICLE"
        str_UC_Konobar_Btn_BRISI_SVE_STAVKE = "DELETE ALL ARTICLES"
        str_UC_Konobar_Btn_NAPOMENA_ZA_NARUDZBU = "ORDER NOTE"
        str_UC_Konobar_Btn_ARTIKAL_POPUST = "DISCOUNT"
        str_UC_Konobar_Btn_CIJENA_ARTIKLA = "ARTICLE PRICE"
        str_UC_Konobar_Btn_POMOC = "HELP"
        str_UC_Konobar_Btn_IZLAZ_IZ_RACUNA = "RETURN"
        str_UC_Konobar_Btn_OTVORI_LADICU = "OPEN CASH DRAWER"
        str_UC_Konobar_Btn_NAPOMENA = "BILL NOTE"
        str_UC_Konobar_Btn_ZAKLJUCAK_OPCIJE = "PAYMENT OPTIONS"
        str_UC_Konobar_Btn_O_PROGRAMU = "ABOUT PROGRAM"
        str_UC_Konobar_Btn_IZBORNIK = "MENU"
        str_UC_Konobar_Btn_POPUST = "DISCOUNT"
        str_UC_Konobar_Btn_PARAGON_RACUN = "CLOSE HANDWRITTEN BILL"
        str_UC_Konobar_Btn_KALENDAR = "CALENDAR"
        str_UC_Konobar_Btn_NARUDZBA = "ORDER"
        str_UC_Konobar_Btn_ZAKLJUCAK = "CLOSE BILL"
        str_UC_Konobar_Btn_AKCIJE = "ACTIONS"
        str_UC_Konobar_Btn_SLIKA = "IMAGE"


        str_UC_Konobar_Foptions_1 = "F1 - Item options    F2 - Menu    F3 - Articles    F4 - Create bill options    F5 - Create bill"
        str_UC_Konobar_Foptions_2 = "F6 - Order    F7 - Order options    F8 - Delete article    F9 - Delete all articles    F10 - Actions"
        str_UC_Konobar_Foptions_3 = "ESC - Back to login"

        str_UC_Konobar_MsgBox_Exit = "Exit Blue POS program?"
        str_UC_Konobar_MsgBox_ClearCurrentBill = "Clear all articles in bill?"
        str_UC_Konobar_MsgBox_BillStoppedUnorderedArticles = "Creating bill not allowed. There are unordered articles in bill."
        str_UC_Konobar_MsgBox_RemoveAllArticles = "Delete all articles in list?"
        str_UC_Konobar_MsgBox_NoArticles = "Bill has no articles in the list!"
        str_UC_Konobar_MsgBox_BarCodeNoArticles = "There is no articles with the scanned bar code!"
        str_UC_Konobar_MsgBox_NoUnorderedArticles = "No articles to order!"
        str_UC_Konobar_MsgBox_NotAllowedOption = "Current waiter can not start selected action!"
        str_UC_Konobar_MsgBox_NoOrderedArticles = "No articles to cancel order!"
        str_UC_Konobar_MsgBox_CanNotEditOrderedArticles = "Can not edit ordered articles!"
        str_UC_Konobar_MsgBox_ZakljucakViseRacunaBezStavki = "Creating bill not allowed. Bill has no articles."
        str_UC_Konobar_MsgBox_PrebacivanjeArtikliStolBezStavki = "Transfer article to another table not allowed. Bill has no article."
        str_UC_Konobar_MsgBox_RacunIzKonzumacijaKreiran = "The bill from the list of consumations for person is successfully created."
        ' Refuses a multiple-payment close when no payment type has the REST category, which this
        ' message names as required for that mode.
        str_UC_Konobar_MsgBox_NoOstaloNP = "Closing bill with multiple payment types not allowed. There is no payment type with category REST."
        str_UC_Konobar_MsgBox_ERROR_DELETE_UNORDERED_ARTICLE = "DELETE ORDERD ITEMS IS NOT ALLOWED!"
        str_UC_Konobar_MsgBox_ERROR_DELETE_ALL_UNORDERED_ARTICLES = "DELETE NOT ALLOWED. THERE ARE ORDERED ITEMS PRESENT!"
        str_UC_Konobar_MsgBox_ERROR_KONTROLNI_CENTAR_WRONG_PSWD = "ACCESS DENIED. WRONG PASSWORD!"
        str_UC_Konobar_MsgBox_ERROR_DATUM_DOSPIJECA_MANJI_OD_TRENUTNOG = "Action is stopped! Payment date can not be lower than bill date!"

        str_UC_Konobar_MsgBox_EXIT_KONOBAR_BEZ_ZAKLJUCKA = "Back to login screen without closing Bill?"
        str_UC_Konobar_MsgBox_SELECT_MENU_NOT_ALL_DEFINED = "Not defined all the menu items!"
        str_UC_Konobar_MsgBox_OpcijaNijeDozvoljena = "Selected option is not allowed in BluePOS system."

        str_UC_Konobar_MsgBox_WaiterAlreadyCreateBill = "Selected waiter already edit selected open bill!"
        ' Phrased as a yes/no question that offers to reset the usage and enter the bill.
        ' WaiterAlreadyCreateBill, by contrast, only informs.
        str_UC_Konobar_MsgBox_WaiterAlreadyCreateBill_Ask_Reset = "Current waiter already using selected open bill. Do you want to reset usage and enter open bill?"
        str_UC_Konobar_MsgBox_InitTable_UnespectedError = "Unexpected error occurred!"
        str_UC_Konobar_MsgBox_PorukaNarudzbaEmpty = "Order message empty!"

        str_UC_Konobar_MsgBox_Exit_OtvoreniRacuni = "There are open bills in Blue POS system! Do you want exit Blue POS program?"

        ' Rejects a login whose code differs from the waiter who started the current bill. It
        ' pairs with the INSERT_KONOBAR_PSWD prompt, which asks for that extra login before a bill
        ' is created.
        str_UC_Konobar_MsgBox_ERROR_LOGIN_ON_ZAKLJUCAK = "Inserted waiter code does not match code of waiter who creates current bill!"
        str_UC_Konobar_MsgBox_ERROR_IZDAVANJE_RACUNA = "Error creating bill! Please, try again!"
        str_UC_Konobar_MsgBox_ERROR_KOLICINA_UNORDERED_ARTICLE = "It is not allowed to change the amount of the ordered articles!"

        ' The return-choice title and its two upper-case option captions, assigned together here
        ' even though they are declared among the message-box fields.
        str_UC_Konobar_MsgAsk_ODABIR_AKCIJE_POVRATKA = "Choose action for return"
        str_UC_Konobar_MsgAsk_POVRATAK_LOGIN = "RETURN TO LOGIN SCREEN"
        str_UC_Konobar_MsgAsk_POVRATAK_LISTA_STOLOVA = "RETURN TO TABLE LIST"

        str_UC_Konobar_KeyboardMsg_NapomenaNarudzba = "Insert note for order"
        str_UC_Konobar_KeyboardMsg_INSERT_PARAGON_BROJ = "Insert handw. bill number."
        str_UC_Konobar_KeyboardMsg_INSERT_POPUST = "Insert bill discount."
        str_UC_Konobar_KeyboardMsg_INSERT_NAPOMENA_RACUN = "Insert bill note."
        str_UC_Konobar_KeyboardMsg_INSERT_NAPOMENA_NARUDZBA = "Insert order note."
        str_UC_Konobar_KeyboardMsg_INSERT_KONOBAR_PSWD = "Additional login before creating bill."

        str_UC_Konobar_FinIzvj_PO_PLACANJIMA = "By payment types"
        str_UC_Konobar_FinIzvj_PO_KONOBARIMA_PLACANJIMA = "By waiters and pay types"

        ' Prompt and option captions for choosing between the current warehouse state and its
        ' history.
        str_UC_Konobar_Select_Skladiste_Msg = "Select warehouse report"
        str_UC_Konobar_Select_Skladiste_TRENUTNO = "Current warehouse state"
        str_UC_Konobar_Select_Skladiste_POVIJEST = "Warehouse state history"

    End Sub

#End Region

End Module
