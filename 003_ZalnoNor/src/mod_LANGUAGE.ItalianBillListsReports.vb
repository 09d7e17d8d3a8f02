' Sets the Italian interface text by assigning string literals to module-level variables of
' mod_LANGUAGE. SetLanguage_ITALIAN_PREGLEDI covers the bill lists, their filter dialog, bill
' details, the fiscalization and detailed lists, and multi-print. SetLanguage_ITALIAN_IZVJESTAJI
' covers the financial, sales, raw-material, turnover, hourly, auto-print and profit reports.
' Neither routine reads, tests or returns anything; each call only overwrites the current values,
' so text taken before a call keeps its earlier content. The two routines share no state and can
' run in either order, and repeating a call changes nothing further.
Imports System.Data.SqlClient

Partial Public Module mod_LANGUAGE

#Region "Preglediti racune"
    ''' <summary>
    ''' Assigns the Italian text for the bill-list screens. Each statement is a plain overwrite with
    ''' no checks, so calling it twice leaves the same values.
    ''' </summary>
    Public Sub SetLanguage_ITALIAN_PREGLEDI()
        frmPreg_Caption = "Lista conto"
        ' Key legends use one layout: "KEY - action" pairs separated by four spaces. The general
        ' legend offers F7 to print, while the two variants below drop F7, and only the Dnevni
        ' variant adds F6 to refresh.
        frmPreg_Fopt = "F1 - Ricerca    F2 - Ordine    F7 - Stampi conto    F9 - Vista    ENTER - Dettagli conto    ESC - Uscita"
        frmPreg_Fopt_SviRacuni = "F1 - Ricerca    F2 - Ordine    F9 - Vista    ENTER - Dettagli računa    ESC - Uscita"
        frmPreg_Fopt_Dnevni = "F1 - Ricerca    F2 - Ordine    F6 - Refresh    F9 - Vista    ENTER - Dettagli računa    ESC - Uscita"
        'MainStrings
        frmPreg_FilterType_MainString_LISTA_SVIH_RACUNA = "LISTA TUTTI CONTI"
        ' One heading per list filter type. The text tells the user which bills are shown: all
        ' bills, credit-card bills, storno bills, one payment method, one company or one day.
        frmPreg_FilterType_MainString_LISTA_RACUNA_ZA_TVRTKE = "LISTA CONTO ZA TVRTKE"
        frmPreg_FilterType_MainString_LISTA_RACUNI_KRED_KARTICE = "CONTI CARTE DI CREDITO"
        frmPreg_FilterType_MainString_LISTA_STORNIRANI_RACUNI = "LIST CONTO STORNO"
        frmPreg_FilterType_MainString_LISTA_NACINI_PLACANJA = "CONTI PAGAMENTO SPECIFICO"
        frmPreg_FilterType_MainString_LISTA_POJED_TVRTKE = "LISTA CONTI DITTA SPECIFICA"
        frmPreg_FilterType_MainString_LISTA_SVIH_RACUNA_ZA_DAN = "LISTA GIORNALIERA CONTi"
        'frmPregledi_RacuniFilter_k065
        frmPregledi_GridCaption = "Num. conto in lista"
        'frmPreg_MulPrint_k067
        frmPreg_Print_RACUN = "Stampi conto"
        'frm_adminPreg_DetaljiPrometa_k054
        str_frm_adminPreg_DetaljiRacuna_Caption = "Dettagli conto"
        ' Texts for the single-bill detail view. The three Lbl_POPUST labels cover the discount
        ' cases: none included, discount on the whole bill, and discount on special items.
        str_frm_adminPreg_DetaljiRacuna_Gbox_Fiskalizacija = "Fiscalizzazione"
        str_frm_adminPreg_DetaljiRacuna_Lbl_POPUST_NIJE_UKLJUCEN = "Sconto non incluso"
        str_frm_adminPreg_DetaljiRacuna_Lbl_POPUST_NA_CIJELI_RACUN = "Sconto per conto int."
        str_frm_adminPreg_DetaljiRacuna_Lbl_POPUST_NA_POSEBNE_ARTIKLE = "Per art.speciali"
        ' The detail footer offers only printing and exit, and the print text on the next line
        ' repeats the F7 wording.
        str_frm_adminPreg_DetaljiRacuna_Foptions = "F7 - Stampi conto    ESC - Uscita"
        str_frm_adminPreg_DetaljiRacuna_Print_RACUN = "Stampi conto"
        ' Filter dialog texts. Its key legend is split over Foptions_1 and Foptions_2, with ENTER,
        ' ESC and F9 on the first line and the filter keys F4 and BACK on the second.
        frmPregFilter_Caption = "Filtra lista conti"
        frmPregFilter_Description = "Scelga la vista liste conto secondo uno o più criteri dati. Scelga i criteri che vuole inserire in filtrazione del conto."
        frmPregFilter_Foptions_1 = "ENTER - Continui    ESC - Desista    F9 - Accetti cambiamenti"
        frmPregFilter_Foptions_2 = "F4 - Definisca filtro scelto    BACK - Cancella filtro scelto"
        ' Calendar legend pair: F4 defines a date instead of the selected filter, and F9 moves
        ' from the first line to the second.
        frmPregFilter_F_Option_CalendarText_1 = "ENTER - Continui    ESC - Desista"
        frmPregFilter_F_Option_CalendarText_2 = "F4 - Definisca data    F9 - Accetti cambiamenti"
        'mod_specPreg
        frmPreg_Special_GBox_QueryDetails = "Dettagli ricerca"
        ' The special-list footer has the same wording as frmPreg_Fopt but is a separate literal,
        ' so a key change must be made in both strings.
        frmPreg_Special_Fopt = "F1 - Ricerca    F2 - Ordine    F7 - Stampi conto    F9 - Vista    ENTER - Dettagli conto    ESC - Uscita"
        frmPreg_Special_MainString = "LISTA CONTO SPECIFICA"
        ' The fiscalization list reuses the general list caption, and its footer keeps its own
        ' copy of the same key set.
        frmPregFisk_Caption = "Lista conto"
        frmPregFisk_Fopt = "F1 - Rierca    F2 - Ordine    F7 - Stampi conto    F9 - Vista    ENTER - Dettagli conto    ESC - Uscita"
        'mod_fskPreg
        frmPregFisk_FilterType_MainString_LISTA_NEPOTPISANIH_RACUNA = "FISCALIZZAZIONE - LISTA CONTI SENZA FIRMA"
        frmPregFisk_FilterType_MainString_LISTA_RACUNA_PARAGON = "FISCALIZZAZIONE - LISTA CONTO INCASSO"
        frmPregFisk_FilterType_MainString_LISTA_RACUNI_NAKNADNO_POTPISANI = "FISCALIZZAZIONE - CONTI SUCCESSIV.FIRMATI "
        'mod_detaljePreg
        frmPregDet_Caption = "Lista conti dettagliata"
        ' Headings for the detailed bill list, with separate values for the daily and periodic
        ' forms and two more list variants.
        frmPregDet_MainString_LISTA_RACUNA_DNEVNA = "Lista conti dettagliati giornaliera"
        frmPregDet_MainString_LISTA_RACUNA_PERIOD = "LISTA CONTI DETTAGLIATI PERIODICA"
        frmPregDet_MainString_LISTA_RACUNA_VRIJEME = "LISTA RAČUNA U VREMENSKOM PERIODU"
        frmPregDet_MainString_LISTA_RACUNA_BROJEVI = "LISTA RAČUNA U INTERVALU BROJEVA"
        ' The detailed list's key legend spans two lines; per its text, (+/-) shows all details,
        ' and ENTER shows the details of the selected bill.
        frmPregDet_Fopt_1 = "F1 - Ricerca    F2 - Ordine    F4 - Vista    F7 - Stampi    F9 - Vista frontone"
        frmPregDet_Fopt_2 = "ENTER - Vista dettagli conto scelto    (+/-) - Vista tutti dettagli    ESC - Uscita"
        ' The two print choices for the detailed list: print without items or print with items.
        frmPregDet_PrintOption_BezStavki = "Stampi senza partite"
        frmPregDet_PrintOption_SaStavkama = "Stampi con partite"
        'Grid names
        frmPregDet_GridCaption_ZAGLAVLJE = "Num. conto in lista:"
        frmPregDet_GridCaption_STAVKE = "Totale Num. partite:"
        'frm_preglediti_multiprint
        str_frmPreg_MulPrint_Caption = "Stampi conto"
        ' Texts for the multi-print progress screen. The two LblStat labels pair the total number
        ' of bills with the number already printed.
        str_frmPreg_MulPrint_LblMain = "Stampi LISTE CONTO ATTIVE, ASPETTI UN MOMENTO..."
        str_frmPreg_MulPrint_LblStat_1 = "Totale Num. conto:"
        str_frmPreg_MulPrint_LblStat_2 = "Num. conti stampati:"
        ' ESC is the only key offered while bills print, to cancel the run.
        str_frmPreg_MulPrint_Foption = "ESC - Desista"
    End Sub
#End Region

#Region "Izvjestajni"
    ''' <summary>
    ''' Assigns the Italian text for the report screens. Like the bill-list routine it only
    ''' overwrites values, so it can run alone or after that routine.
    ''' </summary>
    Public Sub SetLanguage_ITALIAN_IZVJESTAJI()
        'frmReportFinancial_k014
        str_frmReportFin_Caption_FINANC_DNEVNO___M_A_I_N = "INCASSO GIORNALIERO"
        str_frmReportFin_Caption_FINANC_PERIOD___M_A_I_N = "INCASSO PERIODICO"
        str_frmReportFin_Caption = "Rapporto finanziario"
        str_frmReportFin_Caption_OSNOVNO = "BASE"
        str_frmReportFin_Caption_PO_KONOBARIMA = "PER CAMER:"
        str_frmReportFin_Caption_PO_KONOBARIMA_PLACANJIMA = "PER CAMER: E TIPO PAGAMENTO"
        str_frmReportFin_Caption_PO_KATEG_ARTIKALA = "PER CATEG. ARTICOLO"
        str_frmReportFin_Caption_PO_GRUPAMA_ARTIKALA = "PER GRUPPO ARTICOLI"
        str_frmReportFin_Caption_POREZ_NA_POTROSNJU = "IZVJEŠTAJ POREZA NA POTROŠNJU (PP-MI-PO)"
        str_frmReportFin_Caption_PO_VRSTAMA_PLACANJA = "PER TIPO PAGAM."
        str_frmReportFin_Caption_PO_KASAMA = "PER CASSA"
        str_frmReportFin_Caption_PO_SMJENAMA = "PO SMJENAMA"
        'frm_Report_ProgressDaily_k015
        str_frmReportFin_Caption_PROMET_PO_KONOBARIMA = "          INCASSO PER CAMERIERE         "
        str_frmReportFin_Caption_PROMET_PO_KONOBARIMA_PLACANJA = "   INCASSO PER CAMERIERE E TIPO PAGAMENTO    "
        str_frmReportFin_Caption_PROMET_PO_GRUPAMA_ARTIKALA = "       INCASSO PER GRUPPI ARTICOLI       "
        str_frmReportFin_Caption_PROMET_PO_KATEGORIJAMA_ARTIKALA = "     INCASSO PER CATEGORIE ARTICOLI    "
        str_frmReportFin_Caption_PROMET_POREZ_NA_POTROSNJU = "      IZVJEŠTAJ POREZA NA POTROŠNJU     "
        str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA = "       INCASSO PER TIPI PAGAMENTO      "
        str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA_ZBIRNO = "    INCASSO PER SISTEMI PAGAMENTO     "
        str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA_OSNOVNO = "    INCASSO PER PRINCIPALE PAGAMENTO    "
        str_frmReportFin_Caption_PROMET_PO_KASAMA = "            INCASSO PER CASSA            "
        str_frmReportFin_Caption_PROMET_PO_SMJENAMA = "              PO SMJENAMA               "
        ' Ukupne vrijednosti ' ostvareni promet ' stanje u blagajni ' REKAPITULACIJE
        str_frmReportFin_Caption_UKUPNE_VRIJEDNOSTI_LONG = "  V A L O R I  T O T A L I"
        str_frmReportFin_Caption_REKAPITULACIJA_POREZA_1 = "    R E C A P I T U L A Z Z I O N E "
        str_frmReportFin_Caption_REKAPITULACIJA_POREZA_2 = "         D I  T A S S A             "
        ' The payment recapitulation is likewise one heading split over _1 and _2.
        str_frmReportFin_Caption_REKAPITULACIJA_PO_PLACANJIMA_1 = "        RECAPITULAZIONE DI TASSA        "
        str_frmReportFin_Caption_REKAPITULACIJA_PO_PLACANJIMA_2 = "          PER TUTTI TIPI PAGAMENTO      "
        ' Totals labels: income over all payment types, total income, cash in the till, and
        ' payments grouped by system, by basic type or in detail.
        str_frmReportFin_PROMET_PO_SVIM_PLACANJIMA = "INCASSO PER TUTTI I TIPI DI PAGAMANETO"
        str_frmReportFin_UKUPNO_OSTVARENI_PROMET = "INCASSO TOTALE"
        str_frmReportFin_STANJE_GOTOVINE_U_BLAGAJNI = "STATO DI CONTANTI IN CASSA"
        str_frmReportFin_PO_SISTEMSKIM_PLACANJIMA = "PER SISTEMA PAGAMENTO"
        str_frmReportFin_PO_OSNOVNIM_PLACANJIMA = "PER PAGAMENTI BASE"
        str_frmReportFin_DETALJNO_PO_PLACANJIMA = "DATTAGLIATO PER PAGAMENTI"
        ' Footer variants. The basic footer offers (+/-) for more or less detail. The detailed
        ' footer drops (+/-) and adds F3 and F5 for the chart, and the short footer keeps only F3,
        ' F7 and ESC.
        str_frmReportFin_Foptions_Osnovno = "(+/-) Più/Meno    F7 - Stampi    ESC - Uscita"
        str_frmReportFin_Foptions_Detaljno = "F3 - Tipo di grafico    F5 - Testo grafico    F7 - Stampi    ESC - Uscita"
        str_frmReportFin_Foptions_Short = "F3 - Tipo grafico    F7 - Stampi    ESC - Uscita"
        ' Text for an empty result; it states that no data exist for the chosen report.
        str_frmReportFin_Chart_Empty = "Non esiste data per selezionato rapporto per rapporto scelto nel sistmea PDV sistema."
        ' Veznik carries a space on each side, so it can sit between two parts with no extra
        ' separator. For example, "A" & " e " & "B" gives "A e B".
        str_frmReportFin_Veznik = " e "
        'frmReportProdArtikli_k021
        frmReport_ProdArtikli_F_option_1 = "F1 - Grafico    F2 - Ordine    F5 - Testo grafico    F6 - Rap. intera grafico   (+/-) - Zoom grafico"
        frmReport_ProdArtikli_F_option_2 = "(<-/->) - Muovere graf.    F7 - Stampi    F8 - Grafico inizio    F9 - Grafico fine    ESC - Uscita"
        frmReport_ProdArtikli_Caption = "Rapporto vedita articoli"
        ' MainLabel
        frmReport_ProdArtikli_DAY_PRODANI_ARTIKLI = "LISTA VENDITA ARTICOLI GIORNALIERA"
        frmReport_ProdArtikli_PERIOD_PRODANI_ARTIKLI = "LISTA VENDITA ARTICOLI PERIODICA"
        ' LblStat
        frmReport_ProdArtikli_LblStat_PICE = "Bibite"
        frmReport_ProdArtikli_LblStat_HRANA = "Cibo"
        frmReport_ProdArtikli_LblStat_OSTALO = "Resto"
        frmReport_ProdArtikli_LblStat_TRGOVINA = "Trgovina:"
        frmReport_ProdArtikli_Chart_Empty = "Non ci sono i dati per rapporto selezionato in Blue POS sistema."
        'frmReportUtrosakSirovine_k024
        frmReport_UtrosakSirovine_DNEVNO_IZVJESCE = "RAPPORTO GIORNALIERO DEL CONSUMO MATERIE PRIME"
        frmReport_UtrosakSirovine_PERIOD_IZVJESCE = "RAPPORTO PERIODICO DEL CONSUMO MATERIE PRIME"
        frmReport_UtrosakSirovine_F_option_1 = "F1 - Grafico    F2 - Ordine    F5 - Testo grafico    F6 - Rap. intera grafico   (+/-) - Zoom grafico"
        frmReport_UtrosakSirovine_F_option_2 = "(<-/->) - Muovere graf.    F7 - Stampi    F8 - Grafico inizio    F9 - Grafico fine    F12 - Filtro    ESC - Uscita"
        frmReport_UtrosakSirovine_Caption = "Rapporto consumo materia prima"
        frmReport_UtrosakSirovine_Chart_Empty = "Non ci sono i dati per rapporto selezionato in Blue POS sistema."
        'frmIzvjFilter_k025
        frmIzvjFilter_MAIN_LABEL = "LISTA FILTRATA ARTICOLI VENDUTI"
        frmIzvjFilter_Description = "Scelga vista della lista filtrata degli articoli venduti secondo uno o più criteri offerti. Scelga i criteri per includere in filtrazione del rapporto."
        frmIzvjFilter_Foptions_1 = "F4 - Definire filtro scelto    BACK - Cancella filtro scelto"
        frmIzvjFilter_Foptions_2 = "F9 - Accetti regis.    ENTER - Continui   ESC - Desista"
        'frmReportPOS_k026
        frmReport_PosIzvjesce_Caption = "Rapporto speciale"
        frmReport_PosIzvjesce_DAY_POSEBNO_IZVJESCE = "LISTA GIORNALIERA FILTRATA ARTICOLI VENDUTI"
        frmReport_PosIzvjesce_PERIOD_POSEBNO_IZVJESCE = "LISTA PERIODICA FILTRATA ARTICOLI VENDUTI"
        frmReport_PosIzvjesce_F_Options_1 = "F1 - Grafico    F2 - Ordine    F5 - Muovere graf.    F6 - Rap. intera grafico    (+/-) - Zoom grafico"
        frmReport_PosIzvjesce_F_Options_2 = "(<-/->) - Muovere graf.    F7 - Stampi    F8 - Grafico inizio    F9 - Grafico fine    ESC - Uscita"
        frmPreg_PosIzvjesce_Chart_Empty = "Non ci sono i dati per rapporto selezionato in Blue POS sistema."
        'frmReportProdArtikliPoGrupama_k027
        frmReport_ProdArtikliPoGrupama_Caption = "Rapporto su vendita degli art. per gruppi"
        frmReport_ProdArtikliPoGrupama_DAY_PRODANI_ARTIKLI = "LISTA GIORNALIERA DELLA VENDITA ART.PER GRUPPI"
        frmReport_ProdArtikliPoGrupama_PERIOD_PRODANI_ARTIKLI = "LISTA PERIOD. DELLA VENDITA ART.PER GRUPPI"
        frmReport_ProdArtikliPoGrupama_F_option_1 = "F1 - Grafico    F2 - Ordine    F5 - Muovere graf.    F6 - Rap. intera grafico    (+/-) - Zoom grafico"
        frmReport_ProdArtikliPoGrupama_F_option_2 = "<-/->) - Muovere graf.    F7 - Stampi    F8 - Grafico inizio    F9 - Grafico fine"
        frmReport_ProdArtikliPoGrupama_F_option_3 = "F4 - Vista frontone    ENTER - Vista articoli gruppi selez.    (A/N) - Vista tutti articoli    ESC - Uscita"
        frmReport_PrArPoGrp_Chart_Empty = "Non ci sono i dati per rapporto selezionato in Blue POS sistema."
        'frmReportDnevniPrometPoDanima_k028
        frmReport_DnevPrometPoDanima_F_Options_1 = "F1 - Graf.    F5 - Muovere graf.    F6 - Rap. intera grafico    (+/-) - Zoom grafa"
        frmReport_DnevPrometPoDanima_F_Options_2 = "(<-/->) - Muovere graf.    F7 - Stampi    F8 - Grafico inizio    F9 - Graf. fine    ESC - Uscita"
        frmReport_DnevPrometPoDanima_F_Options_Adv_1 = "F1 - Grafico    F5 - Muovere graf.    F6 - Rap. intera grafico    (+/-) - Zoom grafico"
        frmReport_DnevPrometPoDanima_F_Options_Adv_2 = "<-/->) - Muovere graf.    F7 - Stampi    F8 - Grafico inizio    F9 - Grafico fine"
        frmReport_DnevPrometPoDanima_F_Options_Adv_3 = "F4 - Vista frontone    ENTER - Vista fila selez.    (A/N) - Vista tutti fila    ESC - Uscita"
        ' Four headings for the daily register: basic, by taxes, and by payment type in the basic
        ' or system form.
        frmReport_DnevPrometPoDanima_MAIN_LABEL_OSNOVNO = "REGISTRO TRAFFICO GIORNALIERO - DI BASE"
        frmReport_DnevPrometPoDanima_MAIN_LABEL_PO_POREZIMA = "REGISTRO TRAFFICO GIORNALIERO - DA TASSE"
        frmReport_DnevPrometPoDanima_MAIN_LABEL_PO_PLACANJIMA_OSNOVNA = "REGISTRO TRAFFICO GIORNALIERO - DA PAGARE TIPO - BASIC"
        frmReport_DnevPrometPoDanima_MAIN_LABEL_PO_PLACANJIMA_SISTEMSKA = "REGISTRO TRAFFICO GIORNALIERO - DA PAGARE TIPO - SYSTEM"
        ' PERIOD_START ends with a space and PERIOD_END has a space on both sides, so a range
        ' joins as PERIOD_START, first date, PERIOD_END, last date, e.g. "PER PERIODO DA X A Y".
        frmReport_DnevPrometPoDanima_PERIOD_START = "PER PERIODO DA "
        frmReport_DnevPrometPoDanima_PERIOD_END = " A "
        frmReport_DnevPrometPoDanima_Chart_Empty = "Non ci sono i dati per rapporto selezionato in Blue POS sistema."
        'frmAdvPosIzvj_prArtikliPoDanima_k036
        str_frmAdRep_ProdArtPoDanima_LblMain = "VENDITA ARTICOLO PER GIORNO"
        str_frmAdRep_ProdArtPoDanima_Gbox_Artikal = "Dati per articolo"
        str_frmAdRep_ProdArtPoDanima_Gbox_UkVrij = "Valore totale"
        str_frmAdRep_ProdArtPoDanima_GridCount = "Num. regis. in lista"
        str_frmAdRep_ProdArtPoDanima_Foptions_1 = "F1 - Graf.    F2 - Ordine    F5 - Muovere graf.    F6 - Rap. intera grafico    (+/-) - Zoom grafico"
        str_frmAdRep_ProdArtPoDanima_Foptions_2 = "(<-/->) - Muovere graf.    F7 - Stampi    F8 - Graf inizio    F9 - Graf fine    ESC - Uscita"
        str_frmAdRep_ProdArtPoDanima_Period_OD = "Per periodo da"
        str_frmAdRep_ProdArtPoDanima_Period_DO = "a"
        str_frmAdRep_ProdArtPoDanima_Chart_Empty = "Non ci sono i dati per rapporto selezionato in Blue POS sistema."
        'frmReportPOS_SirArt_k048
        frmReport_PosIzv_SirArt_MainDesc = "RAPPORTO DEL PERCENTUALE DELLA MATERIA PRIMA IN NORMATIVI"
        frmReport_PosIzv_SirArt_Foptions_1 = "(<-/->) - Vista lista art. della mat.pr.scelta    (+/-) - Vista lista art.tutte mat.prime"
        frmReport_PosIzv_SirArt_Foptions_2 = "F4 - Vista di lista dettagl./Nondett.    F8 - Normativ    F7 - Stampi    ESC - Uscita"
        'frmReportPOS_TopListaArt_k049
        frmReport_PosIzv_TopListaArt_Foption_1 = "F1 - Graf    F5 - Muovere graf.    Rap. intera grafico    (+/-) - Zoom graf."
        frmReport_PosIzv_TopListaArt_Foption_2 = "(<-/->) - Muovere graf.    F7 - Stampi    F8 - Graf. inizio    F9 - Graf. fine    ESC - Uscita"
        frmReport_PosIzv_TopListaArt_MainLab1 = "GRADUATORIA DELLA VEND.ART."
        frmReport_PosIzv_TopListaArt_MainLab2a = "PER PERIODO DA "
        frmReport_PosIzv_TopListaArt_MainLab2b = " A "
        'frmReportPOS_PosebniIzv_PrintMsg_k050
        frmReport_PosIzv_PrintMsg_Chart_Empty = "Non ci sono i dati per rapporto selezionato in Blue POS sistema."
        'frmReportPOS_KnjigaNormativa_k052
        frmReport_KnjigaNormativa_MainLabel = "REGIST.NORMATIVI"
        frmReport_KnjigaNormativa_NumberOfArticles = "Num. art. IN LISTA:"
        frmReport_KnjigaNormativa_Foptions_1 = "F2 - Ordine    F4 - Vista dettagl./Nondett.    F7 - Stampi    ENTER - Dett. articolo"
        frmReport_KnjigaNormativa_Foptions_2 = "F8 - Normativ    (<-/->) - Vista normativi    (+/-) - Vista tutti normativi    ESC - Uscita"
        frmReport_KnjigaNormativa_GridCaption_ARTIKAL = "Articolo"
        frmReport_KnjigaNormativa_GridCaption_SIROVINE_ZA_ARTIKAL = "Mat.prime pre articolo"
        'frmReportProdajaPoSatima_k059
        frmProdajaPoSatima_Main = "STATISTICA VENDITA PER ORA"
        frmProdajaPoSatima_F_Options_1 = "F1 - Graf.    F2 - Ordine    F5 - Muovere graf.    F6 - Rap. intera grafico   (+/-) - Zoom grafico"
        frmProdajaPoSatima_F_Options_2 = "(<-/->) - Muovere graf.    F7 - Stampi    F8 - Graf. inizio    F9 - Graf. fine    ESC - Uscita"
        frmProdajaPoSatima_PERIOD_START = "PER PERIODO DA "
        frmProdajaPoSatima_PERIOD_END = " A "
        frmProdajaPoSatima_Chart_Empty = "Non ci sono i dati per rapporto selezionato in Blue POS sistema."
        'frmReportAutoPrint_k062
        str_frmIzvj_matIzvjAutoPrint_Caption = "Auto Stampi vendita articoli"
        str_frmIzvj_matIzvjAutoPrint_F_options_STANDBY = "ENTER - Inizio    ESC - Desista"
        str_frmIzvj_matIzvjAutoPrint_F_options_PROGRESS = "ESC - Sospen."
        ' Both prompts are questions: one asks whether to start the automatic print, the other
        ' whether to stop it.
        str_frmIzvj_matIzvjAutoPrint_MsgBox_START = "Iniziare Stampi automatica del rapporto materiale della vendita degli articoli?"
        str_frmIzvj_matIzvjAutoPrint_MsgBox_CANCEL = "Fermare Stampi automatica del rapporto materiale della vendita degli articoli?"
        str_frmIzvj_matIzvjAutoPrint_LblMain_STANDBY = "OPZIONE Stampi RAP. DI MERCI - VENDITA DEGLI ARTICOLI PER OGNI GIORNO SEPARATO."
        str_frmIzvj_matIzvjAutoPrint_LblMain_PROGRESS = "Stampi RAP. DI MERCI - VENDITA ARTICOLI PER OGNI GIORNO SEPARATO IN CORSO, ASPETTI UN MOMENTO..."
        str_frmIzvj_matIzvjAutoPrint_LblMain_TRY_TO_STOP = "CANCELLAZIONE RAP.MERCI - VENDITA ARTICOLI PER OGNI GIORNO SEPARATO IN CORSO, ASPETTI UN MOMENTO..."
        'frmReportPrometPoMjesecima_k094
        frmReport_PrometPoMjesecima_MAIN_LABEL_OSNOVNO = "PROMETI PO MJESECIMA"
        frmReport_PrometPoMjesecima_F_Options_1 = "F1 - Graf.    F5 - Muovere graf.    F6 - Rap. intera grafico    (+/-) - Zoom grafa"
        frmReport_PrometPoMjesecima_F_Options_2 = "(<-/->) - Muovere graf.    F7 - Stampi    F8 - Grafico inizio    F9 - Graf. fine    ESC - Uscita"
        'frmReportProfit_k104
        frmProfit_LblMain = "IZVJEŠTAJ PROFITA"
        frmProfit_F_Options = "F7 - Stampi    ESC - Uscita"
    End Sub
#End Region

End Module
