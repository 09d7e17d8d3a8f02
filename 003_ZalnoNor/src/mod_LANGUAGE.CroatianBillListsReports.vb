' Fills the module's shared text variables with Croatian wording for the bill list screens and the
' report screens, using two routines that only assign string literals.
' SetLanguage_CROATIAN_PREGLEDI covers bill lists, bill details, list filters, fiscalization
' lists, detailed lists and the multiple-bill print window. SetLanguage_CROATIAN_IZVJESTAJI covers
' financial, article sales, raw material, normative, hourly, monthly and profit reports. Nothing
' is read or computed here: each assignment overwrites the variable's previous value, so a screen
' shows whatever was written last before it reads the variable. The two routines assign disjoint
' sets of variables, so they can run in either order.
Partial Public Module mod_LANGUAGE

    ''' <summary>
    ''' Assigns every text used by the bill list family of screens. A screen reading one of these
    ''' variables before this routine has run sees the variable's earlier value, not this wording.
    ''' </summary>
    Public Sub SetLanguage_CROATIAN_PREGLEDI()

        frmPreg_Caption = "Lista računa"

        ' Three footer variants for the same list. The all-bills variant drops the F7 print key,
        ' and the daily variant swaps F7 for F6 (refresh). Keep each footer in step with the keys
        ' its list actually handles.
        frmPreg_Fopt = "F1 - Pretraga    F2 - Redoslijed    F7 - Ispis računa    F9 - Prikaz    ENTER - Detalji računa    ESC - Izlaz"
        frmPreg_Fopt_SviRacuni = "F1 - Pretraga    F2 - Redoslijed    F9 - Prikaz    ENTER - Detalji računa    ESC - Izlaz"
        frmPreg_Fopt_Dnevni = "F1 - Pretraga    F2 - Redoslijed    F6 - Osvježi    F9 - Prikaz    ENTER - Detalji računa    ESC - Izlaz"

        ' One heading per kind of bill list: all bills, company bills, credit card bills,
        ' cancelled bills, bills of a given payment type, bills of one company, and the daily
        ' list.
        frmPreg_FilterType_MainString_LISTA_SVIH_RACUNA = "LISTA SVIH RAČUNA"
        frmPreg_FilterType_MainString_LISTA_RACUNA_ZA_TVRTKE = "LISTA RAČUNA ZA TVRTKE"
        frmPreg_FilterType_MainString_LISTA_RACUNI_KRED_KARTICE = "RAČUNI KREDITNIH KARTICA"
        frmPreg_FilterType_MainString_LISTA_STORNIRANI_RACUNI = "LISTA STORNIRANIH RAČUNA"
        frmPreg_FilterType_MainString_LISTA_NACINI_PLACANJA = "RAČUNI SPECIFIČNOG PLAĆANJA"
        frmPreg_FilterType_MainString_LISTA_POJED_TVRTKE = "LISTA RAČUNA SPECIFIČNE TVRTKE"
        frmPreg_FilterType_MainString_LISTA_SVIH_RACUNA_ZA_DAN = "DNEVNA LISTA RAČUNA"
        ' Has no trailing colon, unlike the two detail-grid captions further down, which end in
        ' ":" before the count.
        frmPregledi_GridCaption = "Broj računa u listi"

        frmPreg_Print_RACUN = "Ispis računa"

        str_frm_adminPreg_DetaljiRacuna_Caption = "Detalji računa"
        str_frm_adminPreg_DetaljiRacuna_Gbox_Fiskalizacija = "Fiskalizacija"

        ' Three mutually exclusive discount states shown in bill details: no discount, a discount
        ' on the whole bill, or a discount on particular items only.
        str_frm_adminPreg_DetaljiRacuna_Lbl_POPUST_NIJE_UKLJUCEN = "Popust nije uključen"
        str_frm_adminPreg_DetaljiRacuna_Lbl_POPUST_NA_CIJELI_RACUN = "Popust na cijeli račun"
        str_frm_adminPreg_DetaljiRacuna_Lbl_POPUST_NA_POSEBNE_ARTIKLE = "Na posebne artikle"
        str_frm_adminPreg_DetaljiRacuna_Foptions = "F7 - Ispis računa    ESC - Izlaz"
        str_frm_adminPreg_DetaljiRacuna_Print_RACUN = "Ispis računa"

        frmPregFilter_Caption = "Filter liste računa"
        frmPregFilter_Description = "Odaberite prikaz liste računa prema jednom ili više ponuđenih kriterija. Odaberite kriterije koje želite uključiti u fitriranje računa."
        ' The filter window's key help is split across two lines. The calendar variants below
        ' replace it while a date is being chosen, with F4 defining the date instead of the
        ' selected filter.
        frmPregFilter_Foptions_1 = "ENTER - Nastavak    ESC - Odustani    F9 - Prihvati izmjene"
        frmPregFilter_Foptions_2 = "F4 - Definiraj odabrani filter    BACK - Poništi odabrani filter"
        frmPregFilter_F_Option_CalendarText_1 = "ENTER - Nastavak    ESC - Odustani"
        frmPregFilter_F_Option_CalendarText_2 = "F4 - Definiraj datum    F9 - Prihvati izmjene"
        frmPreg_Special_GBox_QueryDetails = "Detalji pretrage"

        ' Holds the same text as frmPreg_Fopt but is a separate variable, so the special list's
        ' footer can change without affecting the normal list.
        frmPreg_Special_Fopt = "F1 - Pretraga    F2 - Redoslijed    F7 - Ispis računa    F9 - Prikaz    ENTER - Detalji računa    ESC - Izlaz"
        frmPreg_Special_MainString = "SPECIFIČNA LISTA RAČUNA"

        'FISKALIZACIJA OSVJEZENJE
        frmPregFisk_Caption = "Lista računa"
        ' Repeats frmPreg_Fopt word for word, yet remains independent, so editing one leaves the
        ' other unchanged.
        frmPregFisk_Fopt = "F1 - Pretraga    F2 - Redoslijed    F7 - Ispis računa    F9 - Prikaz    ENTER - Detalji računa    ESC - Izlaz"

        ' Headings for the fiscalization lists: bills not yet signed, paragon bills, and bills
        ' signed later.
        frmPregFisk_FilterType_MainString_LISTA_NEPOTPISANIH_RACUNA = "FISKALIZACIJA - LISTA NEPOTPISANIH RAČUNA"
        frmPregFisk_FilterType_MainString_LISTA_RACUNA_PARAGON = "FISKALIZACIJA - LISTA PARAGON RAČUNA"
        frmPregFisk_FilterType_MainString_LISTA_RACUNI_NAKNADNO_POTPISANI = "FISKALIZACIJA - NAKNADNO POTPISANI RAČUNI"

        '********************************************************************************************
        '********************************************************************************************
        'DETALJI
        '********************************************************************************************
        '********************************************************************************************
        frmPregDet_Caption = "Detaljna lista računa"
        ' Four headings for the detailed list, one per way of choosing bills: by day, by period,
        ' by time range, or by a range of bill numbers.
        frmPregDet_MainString_LISTA_RACUNA_DNEVNA = "DETALJNA DNEVNA LISTA RAČUNA"
        frmPregDet_MainString_LISTA_RACUNA_PERIOD = "DETALJNA PERIODIČNA LISTA RAČUNA"
        frmPregDet_MainString_LISTA_RACUNA_VRIJEME = "LISTA RAČUNA U VREMENSKOM PERIODU"
        frmPregDet_MainString_LISTA_RACUNA_BROJEVI = "LISTA RAČUNA U INTERVALU BROJEVA"
        ' Two-line footer for the detailed list. Here F4 toggles the view, F9 shows headers, and
        ' (+/-) expands all details. These key meanings differ from the plain bill list, so each
        ' list needs its own footer.
        frmPregDet_Fopt_1 = "F1 - Pretraga    F2 - Redoslijed    F4 - Prikaz    F7 - Ispis    F9 - Prikaz zaglavlja"
        frmPregDet_Fopt_2 = "ENTER - Prikaz detalja odabranog računa    (+/-) - Prikaz svih detalja    ESC - Izlaz"
        ' Labels for the two print choices of the detailed list: headers only, or headers with
        ' their line items.
        frmPregDet_PrintOption_BezStavki = "Ispis bez stavki"
        frmPregDet_PrintOption_SaStavkama = "Ispis sa stavkama"
        ' Both captions end in a colon so a number can follow directly. The first counts bills
        ' (headers) and the second counts line items.
        frmPregDet_GridCaption_ZAGLAVLJE = "Broj računa u listi:"
        frmPregDet_GridCaption_STAVKE = "Ukupan broj stavki:"

        str_frmPreg_MulPrint_Caption = "Ispis računa"
        ' Main label shown while many bills are printed in one run. LblStat_1 and LblStat_2 label
        ' the total number of bills and the number already printed.
        str_frmPreg_MulPrint_LblMain = "ISPIS LISTE RAČUNA U TIJEKU, PRIČEKAJTE TRENUTAK..."
        str_frmPreg_MulPrint_LblStat_1 = "Ukupan broj računa:"
        str_frmPreg_MulPrint_LblStat_2 = "Broj ispisanih računa:"
        str_frmPreg_MulPrint_Foption = "ESC - Odustani"

    End Sub

    ''' <summary>
    ''' Assigns every text used by the report screens. Like the bill list routine, it only
    ''' overwrites variables and reads nothing back.
    ''' </summary>
    Public Sub SetLanguage_CROATIAN_IZVJESTAJI()

        '********************************************************************************************
        '********************************************************************************************
        'FINANCIJSKO IZVJESCE
        '********************************************************************************************
        '********************************************************************************************

        str_frmReportFin_Caption_FINANC_DNEVNO___M_A_I_N = "DNEVNI FINANCIJSKI PROMET"
        ' Main titles of the financial report, one for a single day and one for a period.
        str_frmReportFin_Caption_FINANC_PERIOD___M_A_I_N = "PERIODIČNI FINANCIJSKI PROMET"


        str_frmReportFin_Caption = "Financijski izvještaj"

        ' Short, unpadded names for each breakdown of the financial report (basic, by waiter, by
        ' waiter and payment, by article category or group, consumption tax, by payment type, by
        ' till, by shift). The padded headings below repeat most of these as printed titles.
        str_frmReportFin_Caption_OSNOVNO = "OSNOVNO"
        str_frmReportFin_Caption_PO_KONOBARIMA = "PO KONOBARIMA"
        str_frmReportFin_Caption_PO_KONOBARIMA_PLACANJIMA = "PO KONOBARIMA I VRSTAMA PLAĆANJA"
        str_frmReportFin_Caption_PO_KATEG_ARTIKALA = "PO KATEG. ARTIKALA"
        str_frmReportFin_Caption_PO_GRUPAMA_ARTIKALA = "PO GRUPAMA ARTIKALA"
        str_frmReportFin_Caption_POREZ_NA_POTROSNJU = "IZVJEŠTAJ POREZA NA POTROŠNJU (PP-MI-PO)"

        str_frmReportFin_Caption_PO_VRSTAMA_PLACANJA = "PO VRSTAMA PLAĆANJA"
        str_frmReportFin_Caption_PO_KASAMA = "PO KASAMA"
        str_frmReportFin_Caption_PO_SMJENAMA = "PO SMJENAMA"

        ' Every padded heading from here through the tax recapitulation lines is exactly 40
        ' characters, with the text centred by spaces. For example, "PROMET PO KONOBARIMA" is 20
        ' characters with 10 spaces on each side. Keep new text at 40 characters (Č and similar
        ' letters count as one) so these headings match each other in width.
        str_frmReportFin_Caption_PROMET_PO_KONOBARIMA = "          PROMET PO KONOBARIMA          "
        str_frmReportFin_Caption_PROMET_PO_KONOBARIMA_PLACANJA = "   PROMET PO KONOBARIMA I PLAĆANJIMA    "
        str_frmReportFin_Caption_PROMET_PO_GRUPAMA_ARTIKALA = "       PROMET PO GRUPAMA ARTIKALA       "
        str_frmReportFin_Caption_PROMET_PO_KATEGORIJAMA_ARTIKALA = "     PROMET PO KATEGORIJAMA ARTIKALA    "
        str_frmReportFin_Caption_PROMET_POREZ_NA_POTROSNJU = "      IZVJEŠTAJ POREZA NA POTROŠNJU     "
        str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA = "       PROMET PO VRSTAMA PLAĆANJA       "
        str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA_ZBIRNO = "    PROMET PO SISTEMSKIM PLAĆANJIMA     "
        str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA_OSNOVNO = "     PROMET PO OSNOVNIM PLAĆANJIMA      "
        str_frmReportFin_Caption_PROMET_PO_KASAMA = "            PROMET PO KASAMA            "
        str_frmReportFin_Caption_PROMET_PO_SMJENAMA = "              PO SMJENAMA               "

        ' Spells the words letter by letter, but at 38 characters it is two short of the 40 used
        ' by its neighbours.
        str_frmReportFin_Caption_UKUPNE_VRIJEDNOSTI_LONG = "  U K U P N E    V R I J E D N O S T I"
        ' The tax recapitulation heading is split into two 40-character lines, spaced letter by
        ' letter: 7 + 27 + 6 and 14 + 11 + 15 characters.
        str_frmReportFin_Caption_REKAPITULACIJA_POREZA_1 = "       R E K A P I T U L A C I J A      "
        str_frmReportFin_Caption_REKAPITULACIJA_POREZA_2 = "              P O R E Z A               "

        ' A second two-line, 40-character heading: 8 + 24 + 8 and 10 + 21 + 9 characters.
        str_frmReportFin_Caption_REKAPITULACIJA_PO_PLACANJIMA_1 = "        REKAPITULACIJA POREZA PO        "
        str_frmReportFin_Caption_REKAPITULACIJA_PO_PLACANJIMA_2 = "          SVIM VRSTAMA PLAĆANJA         "

        str_frmReportFin_PROMET_PO_SVIM_PLACANJIMA = "OSTVARENI PROMET PO SVIM PLAĆANJIMA"
        str_frmReportFin_UKUPNO_OSTVARENI_PROMET = "UKUPNI OSTVARENI PROMET"
        str_frmReportFin_STANJE_GOTOVINE_U_BLAGAJNI = "STANJE GOTOVINE U BLAGAJNI"


        ' Unpadded forms of the system-payment and basic-payment breakdowns, whose padded forms
        ' are set above.
        str_frmReportFin_PO_SISTEMSKIM_PLACANJIMA = "PO SISTEMSKIM PLAĆANJIMA"
        str_frmReportFin_PO_OSNOVNIM_PLACANJIMA = "PO OSNOVNIM PLAĆANJIMA"
        str_frmReportFin_DETALJNO_PO_PLACANJIMA = "DETALJNO PO PLAĆANJIMA"

        ' Key help for the financial report's views. The detailed view adds F5 (chart text) to the
        ' short one, and the basic view offers zoom with (+/-) and no chart keys.
        str_frmReportFin_Foptions_Osnovno = "(+/-) Povećaj/Smanji    F7 - Ispis    ESC - Izlaz"
        str_frmReportFin_Foptions_Detaljno = "F3 - Tip grafa    F5 - Tekst grafa    F7 - Ispis    ESC - Izlaz"
        str_frmReportFin_Foptions_Short = "F3 - Tip grafa    F7 - Ispis    ESC - Izlaz"

        ' Several reports get this identical no-data sentence through separate variables, so each
        ' report's message can be reworded on its own.
        str_frmReportFin_Chart_Empty = "Nema podataka za odabrani izvještaj u Blue POS sistemu."

        ' The spaces on both sides are part of the value, so joining two names gives, for example,
        ' "A" & " i " & "B" = "A i B" without the caller adding spaces.
        str_frmReportFin_Veznik = " i "


        '********************************************************************************************
        '********************************************************************************************
        'PRODAJA ARTIKALA - DNEVNA i PERIODICNA
        '********************************************************************************************
        '********************************************************************************************
        frmReport_ProdArtikli_F_option_1 = "F1 - Graf    F2 - Redoslijed    F5 - Tekst grafa    F6 - Cjeli prikaz grafa    (+/-) - Zoom grafa"
        ' The first line (F1 chart, F2 order, F5 chart text, F6 whole chart, zoom) and this second
        ' line (move, print, chart start and end, exit) make up the two-line chart footer. Most
        ' chart reports below reuse this pair.
        frmReport_ProdArtikli_F_option_2 = "(<-/->) - Pomicanje grafa    F7 - Ispis    F8 - Graf početak    F9 - Graf kraj    ESC - Izlaz"
        frmReport_ProdArtikli_Caption = "Izvještaj prodaje artikala"
        frmReport_ProdArtikli_DAY_PRODANI_ARTIKLI = "DNEVNA LISTA PRODAJE ARTIKALA"
        frmReport_ProdArtikli_PERIOD_PRODANI_ARTIKLI = "PERIODIČNA LISTA PRODAJE ARTIKALA"
        ' Stat labels for the article sales report, splitting sales into drinks, food, other and
        ' retail.
        frmReport_ProdArtikli_LblStat_PICE = "Piće"
        frmReport_ProdArtikli_LblStat_HRANA = "Hrana"
        frmReport_ProdArtikli_LblStat_OSTALO = "Ostalo"
        frmReport_ProdArtikli_LblStat_TRGOVINA = "Trgovina:"
        frmReport_ProdArtikli_Chart_Empty = "Nema podataka za odabrani izvještaj u Blue POS sistemu."

        '********************************************************************************************
        '********************************************************************************************
        'IZVJESCE O UTROSKU SIROVINE
        '********************************************************************************************
        '********************************************************************************************

        frmReport_UtrosakSirovine_DNEVNO_IZVJESCE = "DNEVNI IZVJEŠTAJ POTROŠNJE SIROVINE"
        ' Daily and period titles for the raw material consumption report.
        frmReport_UtrosakSirovine_PERIOD_IZVJESCE = "PERIODIČNI IZVJEŠTAJ POTROŠNJE SIROVINE"

        frmReport_UtrosakSirovine_F_option_1 = "F1 - Graf    F2 - Redoslijed    F5 - Tekst grafa    F6 - Cjeli prikaz grafa    (+/-) - Zoom grafa"
        ' Matches the article sales footer except for the added F12 key, which opens a filter for
        ' this report.
        frmReport_UtrosakSirovine_F_option_2 = "(<-/->) - Pomicanje grafa    F7 - Ispis    F8 - Graf početak    F9 - Graf kraj    F12 - Filter    ESC - Izlaz"

        frmReport_UtrosakSirovine_Caption = "Izvještaj potrošnje sirovine"

        frmReport_UtrosakSirovine_Chart_Empty = "Nema podataka za odabrani izvještaj u Blue POS sistemu."

        '********************************************************************************************
        '********************************************************************************************
        'FILTER
        '********************************************************************************************
        '********************************************************************************************

        frmIzvjFilter_MAIN_LABEL = "FILTIRANA LISTA PRODANIH ARTIKALA"
        ' Text for the filter window of the filtered sold-articles report. Its key help splits
        ' into a line for defining or clearing a filter and a line for accepting, continuing or
        ' cancelling.
        frmIzvjFilter_Description = "Odaberite prikaz filtrirane liste prodanih artikala prema jednom ili više ponuđenih kriterija. Odaberite kriterije koje želite uključiti u fitriranje izvještaja."
        frmIzvjFilter_Foptions_1 = "F4 - Definiranje odabranog filtera    BACK - Poništi odabrani filter"
        frmIzvjFilter_Foptions_2 = "F9 - Prihvati unos    ENTER - Nastavak   ESC - Odustani"

        '********************************************************************************************
        '********************************************************************************************
        'FRMREPORTPOSIZVJESCE POSEBNO IZVJESCE
        '********************************************************************************************
        '********************************************************************************************

        frmReport_PosIzvjesce_Caption = "Posebno izvješće"

        ' Daily and period titles for the filtered list of sold articles. The (+/-) key zooms the
        ' chart here, not detail rows.
        frmReport_PosIzvjesce_DAY_POSEBNO_IZVJESCE = "DNEVNA FILTRIRANA LISTA PRODANIH ARTIKALA"
        frmReport_PosIzvjesce_PERIOD_POSEBNO_IZVJESCE = "PERIODIČNA FILTRIRANA LISTA PRODANIH ARTIKALA"

        frmReport_PosIzvjesce_F_Options_1 = "F1 - Graf    F2 - Redoslijed    F5 - Tekst grafa    F6 - Cjeli prikaz grafa    (+/-) - Zoom grafa"
        frmReport_PosIzvjesce_F_Options_2 = "(<-/->) - Pomicanje grafa    F7 - Ispis    F8 - Graf početak    F9 - Graf kraj    ESC - Izlaz"

        ' Set here with the special report's texts despite its frmPreg_ prefix; the bill list
        ' routine does not assign it.
        frmPreg_PosIzvjesce_Chart_Empty = "Nema podataka za odabrani izvještaj u Blue POS sistemu."

        '********************************************************************************************
        '********************************************************************************************
        'PRODAJA ARTIKALA PO GRUPAMA
        '********************************************************************************************
        '********************************************************************************************

        frmReport_ProdArtikliPoGrupama_Caption = "Izvještaj prodaje artikala po grupama"

        ' Daily and period titles for article sales grouped by article group.
        frmReport_ProdArtikliPoGrupama_DAY_PRODANI_ARTIKLI = "DNEVNA LISTA PRODAJE ARTIKALA PO GRUPAMA"
        frmReport_ProdArtikliPoGrupama_PERIOD_PRODANI_ARTIKLI = "PERIODIČNA LISTA PRODAJE ARTIKALA PO GRUPAMA"

        ' The grouped report's footer runs over three lines, because the grid adds header display
        ' (F4), showing one group's articles (ENTER) and showing all articles (A/N) on top of the
        ' chart keys.
        frmReport_ProdArtikliPoGrupama_F_option_1 = "F1 - Graf    F2 - Redoslijed    F5 - Tekst grafa    F6 - Cjeli prikaz grafa    (+/-) - Zoom grafa"
        frmReport_ProdArtikliPoGrupama_F_option_2 = "<-/->) - Pomicanje grafa    F7 - Ispis    F8 - Graf početak    F9 - Graf kraj"
        frmReport_ProdArtikliPoGrupama_F_option_3 = "F4 - Prikaz zaglavlja    ENTER - Prikaz artikala odabrane grupe    (A/N) - Prikaz svih artikala    ESC - Izlaz"

        frmReport_PrArPoGrp_Chart_Empty = "Nema podataka za odabrani izvještaj u Blue POS sistemu."


        '********************************************************************************************
        '********************************************************************************************
        'DNEVNI PROMET PO DANIMA - FRMREPORTDNEVPROM 
        '********************************************************************************************
        '********************************************************************************************

        frmReport_DnevPrometPoDanima_F_Options_1 = "F1 - Graf    F5 - Tekst grafa    F6 - Cjeli prikaz grafa    (+/-) - Zoom grafa"
        ' The basic daily turnover footer uses two lines. The _Adv_ set uses three, adding F4 for
        ' headers, ENTER for the selected row and A/N for all rows.
        frmReport_DnevPrometPoDanima_F_Options_2 = "(<-/->) - Pomicanje grafa    F7 - Ispis    F8 - Graf početak    F9 - Graf kraj    ESC - Izlaz"
        frmReport_DnevPrometPoDanima_F_Options_Adv_1 = "F1 - Graf    F5 - Tekst grafa    F6 - Cjeli prikaz grafa    (+/-) - Zoom grafa"
        frmReport_DnevPrometPoDanima_F_Options_Adv_2 = "<-/->) - Pomicanje grafa    F7 - Ispis    F8 - Graf početak    F9 - Graf kraj"
        frmReport_DnevPrometPoDanima_F_Options_Adv_3 = "F4 - Prikaz zaglavlja    ENTER - Prikaz odabranog redka    (A/N) - Prikaz svih redaka    ESC - Izlaz"

        ' Four titles for the daily turnover book: basic, by tax, by basic payments and by system
        ' payments.
        frmReport_DnevPrometPoDanima_MAIN_LABEL_OSNOVNO = "KNJIGA DNEVNIH PROMETA - OSNOVNO"
        frmReport_DnevPrometPoDanima_MAIN_LABEL_PO_POREZIMA = "KNJIGA DNEVNIH PROMETA - PO POREZIMA"
        frmReport_DnevPrometPoDanima_MAIN_LABEL_PO_PLACANJIMA_OSNOVNA = "KNJIGA DNEVNIH PROMETA - PO PLAĆANJIMA - OSNOVNA"
        frmReport_DnevPrometPoDanima_MAIN_LABEL_PO_PLACANJIMA_SISTEMSKA = "KNJIGA DNEVNIH PROMETA - PO PLAĆANJIMA - SISTEMSKA"

        ' The trailing and surrounding spaces let the pieces be joined as "ZA PERIOD OD " & A & "
        ' DO " & B, which gives "ZA PERIOD OD A DO B". The same convention applies to the top list
        ' and hourly report pairs below.
        frmReport_DnevPrometPoDanima_PERIOD_START = "ZA PERIOD OD "
        frmReport_DnevPrometPoDanima_PERIOD_END = " DO "

        frmReport_DnevPrometPoDanima_Chart_Empty = "Nema podataka za odabrani izvještaj u Blue POS sistemu."

        '********************************************************************************************
        '********************************************************************************************
        'PRODAJA ARTIKLA PO DANIMA - FRMADMINREPROMETAPODANIMA
        '********************************************************************************************
        '********************************************************************************************

        str_frmAdRep_ProdArtPoDanima_LblMain = "PRODAJA ARTIKLA PO DANIMA"
        ' Group box titles and the entry-count caption for the screen showing one article's sales
        ' per day.
        str_frmAdRep_ProdArtPoDanima_Gbox_Artikal = "Podaci o artiklu"
        str_frmAdRep_ProdArtPoDanima_Gbox_UkVrij = "Ukupne vrijednosti"
        str_frmAdRep_ProdArtPoDanima_GridCount = "Broj unosa u listi:"
        str_frmAdRep_ProdArtPoDanima_Foptions_1 = "F1 - Graf    F2 - Redoslijed    F5 - Tekst grafa    F6 - Cjeli prikaz grafa    (+/-) - Zoom grafa"
        str_frmAdRep_ProdArtPoDanima_Foptions_2 = "(<-/->) - Pomicanje grafa    F7 - Ispis    F8 - Graf početak    F9 - Graf kraj    ESC - Izlaz"

        ' Unlike the upper-case period pieces elsewhere, these have no surrounding spaces, so any
        ' code joining them to dates must add its own spaces.
        str_frmAdRep_ProdArtPoDanima_Period_OD = "Za period od"
        str_frmAdRep_ProdArtPoDanima_Period_DO = "do"
        str_frmAdRep_ProdArtPoDanima_Chart_Empty = "Nema podataka za odabrani izvještaj u Blue POS sistemu."


        '********************************************************************************************
        '********************************************************************************************
        'FRMREPORTPOSIZVARTSIR  - UDJELI SIROVINE U NORMATIVIMA
        '********************************************************************************************
        '********************************************************************************************
        frmReport_PosIzv_SirArt_MainDesc = "IZVJEŠTAJ UDJELA SIROVINA U NORMATIVIMA"


        ' Footer for the raw material share report. Here the arrow keys and (+/-) list articles
        ' for one or all raw materials, not scroll or zoom a chart.
        frmReport_PosIzv_SirArt_Foptions_1 = "(<-/->) - Prikaz liste artikala odabrane sirovine    (+/-) - Prikaz liste artikala svih sirovina"
        frmReport_PosIzv_SirArt_Foptions_2 = "F4 - Detaljni/Nedetaljni prikaz liste    F8 - Normativ    F7 - Ispis    ESC - Izlaz"

        '********************************************************************************************
        '********************************************************************************************
        'FRMREPORTPOSIZVTOPLISTAART - TOP LISTA PRODANIH ARTIKALA (PRODAJA PO DANIMA - REPORT GENERATOR)  
        '********************************************************************************************
        '********************************************************************************************

        frmReport_PosIzv_TopListaArt_Foption_1 = "F1 - Graf    F5 - Tekst grafa    F6 - Cjeli prikaz grafa    (+/-) - Zoom grafa"
        ' Two-line chart footer for the top list of sold articles. The title follows in two parts,
        ' a fixed first line and a spaced period line.
        frmReport_PosIzv_TopListaArt_Foption_2 = "(<-/->) - Pomicanje grafa    F7 - Ispis    F8 - Graf početak    F9 - Graf kraj    ESC - Izlaz"

        frmReport_PosIzv_TopListaArt_MainLab1 = "RANG LISTA PRODAJE ARTIKALA"
        frmReport_PosIzv_TopListaArt_MainLab2a = "ZA PERIOD OD "
        frmReport_PosIzv_TopListaArt_MainLab2b = " DO "

        frmReport_PosIzv_PrintMsg_Chart_Empty = "Nema podataka za odabrani izvještaj u Blue POS sistemu."


        '********************************************************************************************
        '********************************************************************************************

        'FRMREPORTKNJNORMATIVA - KNJIGA NORMATIVA

        '********************************************************************************************

        '********************************************************************************************

        frmReport_KnjigaNormativa_MainLabel = "KNJIGA NORMATIVA"
        ' Count caption, key help and grid captions for the normative book. Its arrows and (+/-)
        ' show one or all normatives, and the two grid captions label an article and that
        ' article's raw materials.
        frmReport_KnjigaNormativa_NumberOfArticles = "Broj artikala u listi:"
        frmReport_KnjigaNormativa_Foptions_1 = "F2 - Redoslijed    F4 - Detalji/Nedetaljni prikaz    F7 - Ispis    ENTER - Detalji artikla"
        frmReport_KnjigaNormativa_Foptions_2 = "F8 - Normativ    (<-/->) - Prikaz normativa    (+/-) - Prikaz svih normativa    ESC - Izlaz"
        frmReport_KnjigaNormativa_GridCaption_ARTIKAL = "Artikal"
        frmReport_KnjigaNormativa_GridCaption_SIROVINE_ZA_ARTIKAL = "Sirovine za artikal"


        '********************************************************************************************
        '********************************************************************************************

        'FRMPROGAJAPOSATIMA - STATISTIKA PRODAJE PO SATIMA PO DANIMA

        '********************************************************************************************

        '********************************************************************************************


        frmProdajaPoSatima_Main = "STATISTIKA PRODAJE PO SATIMA"


        ' Chart footer and spaced period pieces for sales statistics by hour, following the same
        ' joining pattern as the daily turnover book.
        frmProdajaPoSatima_F_Options_1 = "F1 - Graf    F2 - Redoslijed    F5 - Tekst grafa    F6 - Cjeli prikaz grafa    (+/-) - Zoom grafa"
        frmProdajaPoSatima_F_Options_2 = "(<-/->) - Pomicanje grafa    F7 - Ispis    F8 - Graf početak    F9 - Graf kraj    ESC - Izlaz"


        frmProdajaPoSatima_PERIOD_START = "ZA PERIOD OD "
        frmProdajaPoSatima_PERIOD_END = " DO "
        frmProdajaPoSatima_Chart_Empty = "Nema podataka za odabrani izvještaj u Blue POS sistemu."

        '********************************************************************************************
        '********************************************************************************************

        str_frmIzvj_matIzvjAutoPrint_Caption = "Auto ispis prodaje artikala"

        ' The footer switches between a standby text (ENTER to start) and a running text (ESC to
        ' interrupt), depending on whether the automatic print is in progress.
        str_frmIzvj_matIzvjAutoPrint_F_options_STANDBY = "ENTER - Start    ESC - Odustani"
        str_frmIzvj_matIzvjAutoPrint_F_options_PROGRESS = "ESC - Prekid"

        ' Confirmation questions shown before starting and before stopping the automatic per-day
        ' print of the article sales report.
        str_frmIzvj_matIzvjAutoPrint_MsgBox_START = "Pokretanje automatskog ispisa materijalnog izvješća prodaje artikala?"
        str_frmIzvj_matIzvjAutoPrint_MsgBox_CANCEL = "Zaustavljanje automatskog ispisa materijalnog izvješća prodaje artikala?"

        ' Three main-label states of the automatic print: waiting to start, printing each day
        ' separately, and stopping.
        str_frmIzvj_matIzvjAutoPrint_LblMain_STANDBY = "OPCIJA ISPISA ROBNOG IZVJEŠĆA PRODAJE ARTIKALA ZA SVAKI DAN POSEBNO."
        str_frmIzvj_matIzvjAutoPrint_LblMain_PROGRESS = "ISPIS ROBNOG IZVJEŠĆA PRODAJE ARTIKALA ZA SVAKI DAN POSEBNO U TIJEKU, PRIČEKAJTE TRENUTAK..."
        str_frmIzvj_matIzvjAutoPrint_LblMain_TRY_TO_STOP = "ZAUSTAVLJANJE ISPISA ROBNOG IZVJEŠĆA PRODAJE ARTIKALA U TIJEKU, PRIČEKAJTE TRENUTAK..."

        '********************************************************************************************
        '********************************************************************************************

        'FRMREPORTPRMJES - FRMREPORTKONOMJES- MJESECNI PROMET

        '********************************************************************************************

        '********************************************************************************************

        frmReport_PrometPoMjesecima_MAIN_LABEL_OSNOVNO = "PROMETI PO MJESECIMA"

        ' Chart footer for the monthly turnover screens. Like the daily turnover book, it lacks an
        ' F2 order key.
        frmReport_PrometPoMjesecima_F_Options_1 = "F1 - Graf    F5 - Tekst grafa    F6 - Cjeli prikaz grafa    (+/-) - Zoom grafa"
        frmReport_PrometPoMjesecima_F_Options_2 = "(<-/->) - Pomicanje grafa    F7 - Ispis    F8 - Graf početak    F9 - Graf kraj    ESC - Izlaz"

        '********************************************************************************************
        '********************************************************************************************
        'FORMA PROFITA PROMET
        '********************************************************************************************
        '********************************************************************************************

        frmProfit_LblMain = "IZVJEŠTAJ PROFITA"

        ' The profit report offers only printing and exit, so its footer is a single short line.
        frmProfit_F_Options = "F7 - Ispis    ESC - Izlaz"


    End Sub

End Module
