' Assigns English text to the module's shared string variables for the bill-list, bill-detail,
' filter and print screens, and for the financial, sales, material, ingredient and turnover
' reports. Each of the two methods is a flat run of assignments with no branches or reads, so
' running one again simply rewrites the same values. Every value stays in place until some other
' code assigns that variable again, and text read before one of these methods runs will not be the
' English text set here. The two methods write disjoint sets of variables, so either can run
' without the other.
Partial Public Module mod_LANGUAGE

    ''' <summary>
    ''' Covers the bill-list family: list captions, key-hint lines, filter headlines, the detail and
    ''' fiscal lists, and the multi-bill print screen. None of the assignments depends on another,
    ''' so their order can change freely.
    ''' </summary>
    Public Sub SetLanguage_ENGLISH_PREGLEDI()

        '*********************** PREGLEDI *********************** 
        frmPreg_Caption = "List of bills"
        frmPreg_Fopt = "F1 - Search    F2 - Order    F7 - Print bills    F9 - View    ENTER - Bill details    ESC - Exit"
        frmPreg_Fopt_SviRacuni = "F1 - Search    F2 - Order    F9 - View    ENTER - Bill details    ESC - Exit"
        frmPreg_Fopt_Dnevni = "F1 - Search    F2 - Order    F6 - Refresh    F9 - View    ENTER - Bill details    ESC - Exit"

        'filtriranja (parametar LISTA_SVIH_RACUNA) 
        frmPreg_FilterType_MainString_LISTA_SVIH_RACUNA = "LIST OF ALL BILLS"
        ' One upper-case headline for each kind of bill list (all, company, card, cancelled,
        ' payment type, single company, daily). Each kind has its own variable, so changing one
        ' headline leaves the others as they are.
        frmPreg_FilterType_MainString_LISTA_RACUNA_ZA_TVRTKE = "COMPANIES BILLS LIST"
        frmPreg_FilterType_MainString_LISTA_RACUNI_KRED_KARTICE = "CREDIT CARD BILLS"
        frmPreg_FilterType_MainString_LISTA_STORNIRANI_RACUNI = "LIST OF CANCELLED BILLS"
        frmPreg_FilterType_MainString_LISTA_NACINI_PLACANJA = "SPECIFIC PAYMENT BILLS"
        frmPreg_FilterType_MainString_LISTA_POJED_TVRTKE = "SPECIFIC COMPANIES BILLS"
        frmPreg_FilterType_MainString_LISTA_SVIH_RACUNA_ZA_DAN = "DAILY LIST OF BILLS"

        frmPregledi_GridCaption = "Nr. of bills in list"
        frmPreg_Print_RACUN = "Print bills"

        '******************* CLASS_ADM_PREG_DetaljiRacuna.vb
        str_frm_adminPreg_DetaljiRacuna_Caption = "Bill details"
        ' Group-box title for the fiscal data in the bill-detail view.
        str_frm_adminPreg_DetaljiRacuna_Gbox_Fiskalizacija = "Fiscalization"
        ' Three discount-state labels follow: discount off, discount on the whole bill, and
        ' discount on separate articles.
        str_frm_adminPreg_DetaljiRacuna_Lbl_POPUST_NIJE_UKLJUCEN = "Discount off"
        str_frm_adminPreg_DetaljiRacuna_Lbl_POPUST_NA_CIJELI_RACUN = "Total bill discount"
        str_frm_adminPreg_DetaljiRacuna_Lbl_POPUST_NA_POSEBNE_ARTIKLE = "On separate articles"
        str_frm_adminPreg_DetaljiRacuna_Foptions = "F7 - Print bills    ESC - Exit"
        str_frm_adminPreg_DetaljiRacuna_Print_RACUN = "Print bills"

        '******************* CLASS_ADM_PREG_Filter.vb
        frmPregFilter_Caption = "Filtered list of bills"
        frmPregFilter_Description = "Choose view list for bills based on one or more criteria. Choose the criteria you wish to include in bills filtering."
        ' The filter form's hint text is split over two variables. Keys such as F9 appear in both
        ' pairs (36/37 and 38/39), so a change to one key's wording has to be made in both places.
        frmPregFilter_Foptions_1 = "ENTER - Continue    ESC - Quit    F9 - Save changes"
        frmPregFilter_Foptions_2 = "F4 - Define selected filter    BACK - Clear selected filter"
        ' Second hint pair for the filter form's calendar state, where F4 picks a date instead of
        ' defining a filter.
        frmPregFilter_F_Option_CalendarText_1 = "ENTER - Continue    ESC - Quit"
        frmPregFilter_F_Option_CalendarText_2 = "F4 - Select date    F9 - Save changes"

        '******************* CLASS_ADM_PREG_Special.vb
        frmPreg_Special_GBox_QueryDetails = "Details of search"
        frmPreg_Special_Fopt = "F1 - Search    F2 - Order    F7 - Print bills    F9 - View    ENTER - Bill details    ESC - Exit"
        frmPreg_Special_MainString = "SPECIFIC LIST OF BILLS"

        '******************* CLASS_PREGLEDI_FISK.vb
        frmPregFisk_Caption = "Bills list" : frmPregFisk_Fopt = "F1 - Search    F2 - Order    F7 - Print bill    F9 - View    ENTER - Bill details    ESC - Exit"
        frmPregFisk_FilterType_MainString_LISTA_NEPOTPISANIH_RACUNA = "FISCALIZATION - LIST OF UNSIGNED BILLS"
        frmPregFisk_FilterType_MainString_LISTA_RACUNA_PARAGON = "FISCALIZATION - LIST OF HANDWRITTEN BILLS"
        frmPregFisk_FilterType_MainString_LISTA_RACUNI_NAKNADNO_POTPISANI = "FISCALIZATION - SUBSEQUENTLY SIGNED BILLS"

        '******************* CLASS_Admin_Pregledi_DETALJNO.vb
        frmPregDet_Caption = "Detail list of bills"
        ' Four headlines for the detail list: daily, period, time period, and range of bill
        ' numbers.
        frmPregDet_MainString_LISTA_RACUNA_DNEVNA = "DAILY DETAIL LIST OF BILLS"
        frmPregDet_MainString_LISTA_RACUNA_PERIOD = "PERIODICAL DETAIL LIST OF BILLS"
        frmPregDet_MainString_LISTA_RACUNA_VRIJEME = "TIME PERIODICAL DETAIL LIST OF BILLS"
        frmPregDet_MainString_LISTA_RACUNA_BROJEVI = "DETAIL LIST OF BILLS BETWEEN NUMBERS"
        ' Hint text for the detail list is split over two lines. The second line carries ENTER,
        ' the (+/-) all-details toggle and ESC.
        frmPregDet_Fopt_1 = "F1 - Search    F2 - Order    F4 - View    F7 - Print    F9 - View header"
        frmPregDet_Fopt_2 = "ENTER - View details of selected bill    (+/-) - View all details    ESC - Exit"
        ' The two print choices differ only in whether bill items are included.
        frmPregDet_PrintOption_BezStavki = "Print without bill items"
        frmPregDet_PrintOption_SaStavkama = "Print with bill items"
        ' Both grid captions end with a colon, so a count can be placed directly after them.
        frmPregDet_GridCaption_ZAGLAVLJE = "Nr. of bills in list:"
        frmPregDet_GridCaption_STAVKE = "Total nr. of bill items:"
        '======================================================================================================================

        '****************** FORMA : FRM_PREG_MULTIPLEprint **************

        str_frmPreg_MulPrint_Caption = "Print bills"
        str_frmPreg_MulPrint_LblMain = "PRINTING LIST OF BILLS IN PROGRESS, PLEASE WAIT..."
        str_frmPreg_MulPrint_LblStat_1 = "Total bills nr.:"
        str_frmPreg_MulPrint_LblStat_2 = "Nr. of printed bills:"
        str_frmPreg_MulPrint_Foption = "ESC - Quit"


    End Sub


    ''' <summary>
    ''' Covers the report family: financial report captions and column headings, sold-article,
    ''' material-consumption, group, daily, hourly, monthly, ingredient and profit reports, plus the
    ''' auto-print screen.
    ''' </summary>
    Public Sub SetLanguage_ENGLISH_IZVJESTAJI()


        '************** FINANCIJSKO IZVJEŠĆE *****************
        str_frmReportFin_Caption_FINANC_DNEVNO___M_A_I_N = "DAILY FINANCIAL REPORT"
        str_frmReportFin_Caption_FINANC_PERIOD___M_A_I_N = "PERIODICAL FINANCIAL REPORT"

        str_frmReportFin_Caption = "Financial report"
        str_frmReportFin_Caption_OSNOVNO = "BASIC"
        str_frmReportFin_Caption_PO_KONOBARIMA = "BY WAITERS"
        str_frmReportFin_Caption_PO_KONOBARIMA_PLACANJIMA = "BY WAITERS AND PAYMENT TYPES"
        str_frmReportFin_Caption_PO_KATEG_ARTIKALA = "BY ARTICLES CATEGORIES"
        str_frmReportFin_Caption_PO_GRUPAMA_ARTIKALA = "BY ARTICLE GROUPS"
        str_frmReportFin_Caption_POREZ_NA_POTROSNJU = "IZVJEŠTAJ POREZA NA POTROŠNJU (PP-MI-PO)"
        str_frmReportFin_Caption_PO_VRSTAMA_PLACANJA = "BY PAYMENT TYPES"
        str_frmReportFin_Caption_PO_KASAMA = "BY CASH REGISTERS"
        str_frmReportFin_Caption_PO_SMJENAMA = "BY SHIFTS"
        str_frmReportFin_Caption_PROMET_PO_KONOBARIMA = "               BY WAITERS               "
        str_frmReportFin_Caption_PROMET_PO_KONOBARIMA_PLACANJA = "     BY WAITERS AND PAYMENT TYPES       "
        str_frmReportFin_Caption_PROMET_PO_GRUPAMA_ARTIKALA = "           BY ARTICLE GROUPS            "
        str_frmReportFin_Caption_PROMET_PO_KATEGORIJAMA_ARTIKALA = "         BY ARTICLES CATEGORIES         "
        str_frmReportFin_Caption_PROMET_POREZ_NA_POTROSNJU = "      IZVJEŠTAJ POREZA NA POTROŠNJU     "
        str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA = "            BY PAYMENT TYPES            "
        str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA_ZBIRNO = "        BY SYSTEM PAYMENT TYPES         "
        str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA_OSNOVNO = "         BY MAIN PAYMENT TYPES          "
        str_frmReportFin_Caption_PROMET_PO_KASAMA = "           BY CASH REGISTERS            "
        str_frmReportFin_Caption_PROMET_PO_SMJENAMA = "               BY SHIFTS                "
        ' This heading is letter-spaced and 24 characters long, not 40, so it does not line up
        ' with the padded headings around it.
        str_frmReportFin_Caption_UKUPNE_VRIJEDNOSTI_LONG = " T O T A L  V A L U E S "
        ' Tax recapitulation headings come as two-line pairs, 106 with 107 and 108 with 109. Each
        ' half is padded to 40 characters so the two lines stack centred.
        str_frmReportFin_Caption_REKAPITULACIJA_POREZA_1 = "                 T A X                  "
        str_frmReportFin_Caption_REKAPITULACIJA_POREZA_2 = "      R E C A P I T U L A T I O N       "
        str_frmReportFin_Caption_REKAPITULACIJA_PO_PLACANJIMA_1 = "           TAX RECAPITULATION           "
        str_frmReportFin_Caption_REKAPITULACIJA_PO_PLACANJIMA_2 = "            BY EACH PAY TYPE            "

        'GLAVNI TEKSTOVI - labeli IZVJEŠĆA
        str_frmReportFin_PROMET_PO_SVIM_PLACANJIMA = "TRAFFIC WITH ALL PAY TYPES INCLUDED"
        str_frmReportFin_UKUPNO_OSTVARENI_PROMET = "TOTAL TRAFFIC"
        str_frmReportFin_STANJE_GOTOVINE_U_BLAGAJNI = "THE CASH AMOUNT IN REGISTER"
        str_frmReportFin_PO_SISTEMSKIM_PLACANJIMA = "BY SYSTEM PAYMENTS"
        str_frmReportFin_PO_OSNOVNIM_PLACANJIMA = "BY BASIC PAYMENTS"
        str_frmReportFin_DETALJNO_PO_PLACANJIMA = "BY PAYMENTS - IN DETAIL"

        ' Three hint variants: the basic view scrolls with (+/-), the detailed view adds F3 graph
        ' type and F5 graph text, and the short one has only F3.
        str_frmReportFin_Foptions_Osnovno = "(+/-) Up/Down    F7 - Print    ESC - Exit"
        str_frmReportFin_Foptions_Detaljno = "F3 - Graph type    F5 - Graph text    F7 - Print    ESC - Exit"
        str_frmReportFin_Foptions_Short = "F3 - Graph type    F7 - Print    ESC - Exit"
        str_frmReportFin_Chart_Empty = "No info for selected report in Blue POS system."

        ' The leading and trailing spaces are part of the value, so text joined with it reads "A
        ' and B" and not "Aand B".
        str_frmReportFin_Veznik = " and "

        '************** FINANCIJSKO IZVJEŠĆE **********************************************************************

        '************ FORMA: FRM_IZVJ_PRODANI_ARTIKLI (START) *******************
        frmReport_ProdArtikli_F_option_1 = "F1 - Graph    F2 - Order    F5 - Graph text    F6 - Total graph view    (+/-) - Zoom graph"
        frmReport_ProdArtikli_F_option_2 = "(<-/->) - Graph movement    F7 - Print    F8 - Graph home    F9 - Graph end    ESC - Exit"
        frmReport_ProdArtikli_Caption = "Item sale report"
        frmReport_ProdArtikli_DAY_PRODANI_ARTIKLI = "DAILY LIST OF ARTICLE SALE"
        frmReport_ProdArtikli_PERIOD_PRODANI_ARTIKLI = "PERIODICAL LIST OF ARTICLES SALE"
        frmReport_ProdArtikli_LblStat_PICE = "Drink"
        frmReport_ProdArtikli_LblStat_HRANA = "Food"
        frmReport_ProdArtikli_LblStat_OSTALO = "Other"
        frmReport_ProdArtikli_LblStat_TRGOVINA = "Market:"
        frmReport_ProdArtikli_Chart_Empty = "No info for chosen report in Blue POS system."
        '***************** FORMA: FRM_IZVJ_PRODANI_ARTIKLI (KRAJ) ********************'

        '***************** FORM : FRM_REPORT_UTROSAK_SIROVINE (START) *********'
        frmReport_UtrosakSirovine_DNEVNO_IZVJESCE = "DAILY REPORT OF MATERIAL CONSUMPTION"
        frmReport_UtrosakSirovine_PERIOD_IZVJESCE = "PERIODICAL REPORT OF MATERIAL CONSUMPTION"
        frmReport_UtrosakSirovine_F_option_1 = "F1 - Graph    F2 - Order    F5 - Graph text    F6 - Total graph view    (+/-) - Zoom graph"
        frmReport_UtrosakSirovine_F_option_2 = "(<-/->) - Graph movement    F7 - Print    F8 - Graph home    F9 - Graph end    F12 - Filter    ESC - Exit"
        frmReport_UtrosakSirovine_Caption = "Report on consumption of materials"
        frmReport_UtrosakSirovine_Chart_Empty = "No info for chosen report in Blue POS system."
        '***************** FORM : FRM_REPORT_UTROSAK_SIROVINE (KRAJ) ********************'

        '***************** FORMA: FRM_IZVJ_PRODANI_ARTIKLI_FILTER (START) *****************
        frmIzvjFilter_MAIN_LABEL = "FILTERD SOLD ARTICLE LIST"
        frmIzvjFilter_Description = "Choose the filtered list view for sold articles based on one or more criteria. Choose the criteria you wish to include in report filtering."
        frmIzvjFilter_Foptions_1 = "F4 - Define selected filter    BACK - Clear selected filter"
        frmIzvjFilter_Foptions_2 = "F9 - Accept    ENTER - Continue   ESC - Quit"
        '***************** FORMA: FRM_IZVJ_PRODANI_ARTIKLI_FILTER (KRAJ) ******************

        '************************** FORMA: FRM_IZVJ_POSEBNO *********************** 
        frmReport_PosIzvjesce_Caption = "Special report"
        ' Daily and period headlines for the filtered special report.
        frmReport_PosIzvjesce_DAY_POSEBNO_IZVJESCE = "FILTERED DAILY REPORT LIST OF SOLD ARTICLES"
        frmReport_PosIzvjesce_PERIOD_POSEBNO_IZVJESCE = "FILTERED PERIODICAL REPORT LIST OF SOLD ARTICLES"
        frmReport_PosIzvjesce_F_Options_1 = "F1 - Graph    F2 - Order    F5 - Graph text    F6 - Total graph view    (+/-) - Zoom graph"
        frmReport_PosIzvjesce_F_Options_2 = "(<-/->) - Graph movement    F7 - Print    F8 - Graph home    F9 - Graph end    ESC - Exit"
        frmPreg_PosIzvjesce_Chart_Empty = "No info for chosen report in Blue POS system."
        '*********************************************************************************

        '**************** FORMA: FRM_IZVJ_PRODANI_ARTIKLI_PO_GRUPAMA (START) ************
        frmReport_ProdArtikliPoGrupama_Caption = "Article sale report by group"
        frmReport_ProdArtikliPoGrupama_DAY_PRODANI_ARTIKLI = "DAILY LIST OF ARTICLE SALE BY GROUP"
        frmReport_ProdArtikliPoGrupama_PERIOD_PRODANI_ARTIKLI = "PERIODICAL LIST OF ARTICLE SALE BY GROUP"
        ' Group report key help takes three lines. The third adds header view, drilling into the
        ' chosen group with ENTER, and showing all items with (A/N), and ESC moves onto it.
        frmReport_ProdArtikliPoGrupama_F_option_1 = "F1 - Graph    F2 - Order    F5 - Graph text    F6 - Total graph view    (+/-) - Zoom graph"
        frmReport_ProdArtikliPoGrupama_F_option_2 = "<-/->) - Graph movement    F7 - Print    F8 - Graph home    F9 - Graph end"
        frmReport_ProdArtikliPoGrupama_F_option_3 = "F4 - View header    ENTER - View chosen group articles    (A/N) - View all items    ESC - Exit"
        frmReport_PrArPoGrp_Chart_Empty = "No info for chosen report in Blue POS system."
        '*** FORMA: FRM_IZVJ_PRODANI_ARTIKLI_PO_GRUPAMA (KRAJ) ***********************************

        '*** FORMA: FRM_IZVJ_PROMET_PO_DANIMA (START) ***********************************************
        frmReport_DnevPrometPoDanima_F_Options_1 = "F1 - Graph    F5 - Graph text    F6 - Total graph view    (+/-) - Zoom graph"
        frmReport_DnevPrometPoDanima_F_Options_2 = "(<-/->) - Graph movement    F7 - Print    F8 - Graph home    F9 - Graph end    ESC - Exit"
        frmReport_DnevPrometPoDanima_F_Options_Adv_1 = "F1 - Graph    F5 - Graph text    F6 - Total graph view    (+/-) - Zoom graph"
        frmReport_DnevPrometPoDanima_F_Options_Adv_2 = "<-/->) - Graph movement    F7 - Print    F8 - Graph home    F9 - Graph end"
        frmReport_DnevPrometPoDanima_F_Options_Adv_3 = "F4 - View header    ENTER - View selected row    (A/N) - View all rows    ESC - Exit"
        ' One headline for each way of breaking down the daily trades book: basic, by taxes, and
        ' by main or system payments.
        frmReport_DnevPrometPoDanima_MAIN_LABEL_OSNOVNO = "DAILY TRADES BOOK - BASIC"
        frmReport_DnevPrometPoDanima_MAIN_LABEL_PO_POREZIMA = "DAILY TRADES BOOK - BY TAXES"
        frmReport_DnevPrometPoDanima_MAIN_LABEL_PO_PLACANJIMA_OSNOVNA = "DAILY TRADES BOOK - PO PLAĆANJIMA - BASIC"
        frmReport_DnevPrometPoDanima_MAIN_LABEL_PO_PLACANJIMA_SISTEMSKA = "DAILY TRADES BOOK - PO PLAĆANJIMA - SYSTEM"
        ' A fragment pair with built-in spaces, so the heading is assembled as "FOR PERIOD FROM "
        ' + start + " TO " + end. Removing the spaces would run the dates into the words.
        frmReport_DnevPrometPoDanima_PERIOD_START = "FOR PERIOD FROM "
        frmReport_DnevPrometPoDanima_PERIOD_END = " TO "
        frmReport_DnevPrometPoDanima_Chart_Empty = "No info for chosen report in Blue POS system."
        '****************** FORMA: FRM_IZVJ_PRODANI_ARTIKLI_PO_DANIMA_ADVANCED (START) ********************************
        str_frmAdRep_ProdArtPoDanima_LblMain = "SINGLE ARTICLE SALES BY DAY"
        str_frmAdRep_ProdArtPoDanima_Gbox_Artikal = "Item info"
        str_frmAdRep_ProdArtPoDanima_Gbox_UkVrij = "Total values"
        str_frmAdRep_ProdArtPoDanima_GridCount = "Nr. of inputs in list:"
        str_frmAdRep_ProdArtPoDanima_Foptions_1 = "F1 - Graph    F2 - Order    F5 - Graph text    F6 - Total graph view    (+/-) - Zoom graph"
        str_frmAdRep_ProdArtPoDanima_Foptions_2 = "(<-/->) - Graph movement    F7 - Print    F8 - Graph home    F9 - Graph end    ESC - Exit"
        str_frmAdRep_ProdArtPoDanima_Period_OD = "For period from"
        str_frmAdRep_ProdArtPoDanima_Period_DO = "to"
        str_frmAdRep_ProdArtPoDanima_Chart_Empty = "No info for chosen report in Blue POS system."

        '**************** CLASS_POS_IZVJ_SIROVINE_ARTIKALA.vb (START) ***************
        frmReport_PosIzv_SirArt_MainDesc = "AMOUNT OF MATERIALS IN ARTICLE INGREDIENTS REPORT"
        ' The ingredient report's hints use arrows for one material's articles and (+/-) for all
        ' materials. F4 switches between detailed and compact views.
        frmReport_PosIzv_SirArt_Foptions_1 = "(<-/->) - Articles of selected material    (+/-) - View article list of all materials"
        frmReport_PosIzv_SirArt_Foptions_2 = "F4 - Detail/Non-detail list view    F8 - Normativ    F7 - Print    ESC - Exit"


        '**************************** CLASS_POS_TOP_LISTA_ARTIKALA ********************************************
        frmReport_PosIzv_TopListaArt_Foption_1 = "F1 - Graph    F5 - Graph text    F6 - Total graph view    (+/-) - Zoom graph"
        frmReport_PosIzv_TopListaArt_Foption_2 = "(<-/->) - Graph movement    F7 - Print    F8 - Graph home    F9 - Graph end    ESC - Exit"
        frmReport_PosIzv_TopListaArt_MainLab1 = "ARTICLES SALE RANK LIST"
        ' "FOR PERIOD: " and " - " carry their own spaces and join as "FOR PERIOD: start - end".
        frmReport_PosIzv_TopListaArt_MainLab2a = "FOR PERIOD: "
        frmReport_PosIzv_TopListaArt_MainLab2b = " - "
        frmReport_PosIzv_PrintMsg_Chart_Empty = "No info for chosen report in Blue POS system."
        '***************************** CLASS_POS_KNJIGA_NORMATIVA ********************************
        frmReport_KnjigaNormativa_MainLabel = "INGREDIENTS BOOK"
        frmReport_KnjigaNormativa_NumberOfArticles = "Nr. of articles in list:"
        ' The ingredients book hint is split over two lines. ENTER opens article details, and
        ' arrows or (+/-) show the ingredients for one article or for all.
        frmReport_KnjigaNormativa_Foptions_1 = "F2 - Order    F4 - Details/Non-detail view    F7 - Print    ENTER - Article details"
        frmReport_KnjigaNormativa_Foptions_2 = "F8 - Normativ    (<-/->) - View ingredients    (+/-) - View all ingredients    ESC - Exit"
        ' Grid captions for the two grids: articles, and the materials of the selected article.
        frmReport_KnjigaNormativa_GridCaption_ARTIKAL = "Article"
        frmReport_KnjigaNormativa_GridCaption_SIROVINE_ZA_ARTIKAL = "Materials for article"
        'FORMA: frm_posIzvj_product_po_satima
        frmProdajaPoSatima_Main = "SALE BY HOURS STATISTICS"
        frmProdajaPoSatima_F_Options_1 = "F1 - Graph    F2 - Order    F5 - Graph text    F6 - Total graph view    (+/-) - Zoom graph"
        frmProdajaPoSatima_F_Options_2 = "(<-/->) - Graph movement    F7 - Print    F8 - Graph home    F9 - Graph end    ESC - Exit"
        frmProdajaPoSatima_PERIOD_START = "FOR PERIOD FROM "
        frmProdajaPoSatima_PERIOD_END = " TO "
        frmProdajaPoSatima_Chart_Empty = "No info for chosen report in Blue POS system."


        '************************ FORMA frm_izvj_matIzvjAutoPrint ***************************************************************

        str_frmIzvj_matIzvjAutoPrint_Caption = "Sold items auto print"
        str_frmIzvj_matIzvjAutoPrint_F_options_STANDBY = "ENTER - Start    ESC - Quit"
        str_frmIzvj_matIzvjAutoPrint_F_options_PROGRESS = "ESC - Quit"
        ' Confirmation questions asked before starting and before cancelling the auto print.
        str_frmIzvj_matIzvjAutoPrint_MsgBox_START = "Start of auto print for sold articles report?"
        str_frmIzvj_matIzvjAutoPrint_MsgBox_CANCEL = "Stop auto print for sold articles report?"
        str_frmIzvj_matIzvjAutoPrint_LblMain_STANDBY = "ITEM SALE MATERIAL REPORT FOR EACH DAY PRINT OPTION."
        str_frmIzvj_matIzvjAutoPrint_LblMain_PROGRESS = "ITEM SALE MATERIAL REPORT FOR EACH DAY PRINT IN PROGRESS, PLEASE WAIT..."
        str_frmIzvj_matIzvjAutoPrint_LblMain_TRY_TO_STOP = "ITEM SALE MATERIAL REPORT PRINT STOPPING IN PROGRESS, PLEASE WAIT..."

        '**************************** CLASS_FRM_IZVJ_FIN_PROMET_PO_MJESECIMA ********************************
        frmReport_PrometPoMjesecima_MAIN_LABEL_OSNOVNO = "TURNOVER BY MONTHS"
        frmReport_PrometPoMjesecima_F_Options_1 = "F1 - Graph    F5 - Graph text    F6 - Total graph view    (+/-) - Zoom graph"
        frmReport_PrometPoMjesecima_F_Options_2 = "(<-/->) - Graph movement    F7 - Print    F8 - Graph home    F9 - Graph end    ESC - Exit"

        ' Two statements on one line: the profit report headline, then its hint line, which offers
        ' only print and exit.
        frmProfit_LblMain = "PROFIT REPORT" : frmProfit_F_Options = "F7 - Print    ESC - Exit"

    End Sub

End Module
