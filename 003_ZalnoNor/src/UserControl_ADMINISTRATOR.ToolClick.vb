' Turns a click on any toolbar tool of the administrator control into a call to one StartOption_
' method, chosen by the clicked tool's Key string, and then repaints the control. The shared
' var_IsPleaseWaitActive flag gates the whole dispatch: while it is True every click is ignored,
' and the error path is the place in this handler that sets it back to False. An exception raised
' inside a started option comes back into this handler. The handler then restores the normal view
' with SetView_NORMAL, shows a modal error dialog built from the exception text, writes the full
' exception to the error log and clears the wait flag.
Imports System.Data.SqlClient
Imports System.ServiceProcess
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Shared
Imports System.Management
Imports Newtonsoft.Json
Imports Infragistics.Documents.Excel

Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

#Region " -- Event Handlers"

    ''' <summary>
    ''' Raised by the toolbars manager for every tool click. The tool key is compared with the Case
    ''' labels as plain strings, so a key that matches no label starts nothing and only leads to the
    ''' repaint after End Select. Renaming a tool key without renaming its Case label here silently
    ''' disconnects that tool.
    ''' </summary>
    Private Sub UltraToolbarsManager_ToolClick(ByVal sender As Object, ByVal e As ToolClickEventArgs) Handles UltraToolbarsManager.ToolClick
        ' The wait-flag check sits inside the Try. Its Exit Sub leaves before the closing
        ' Me.Refresh, so a blocked click causes no repaint either. An exception thrown anywhere
        ' inside a called StartOption_ method lands in the Catch below rather than going back to
        ' the toolbars manager.
        Try

            ' ** Prevent pending jobs to start new task
            If var_IsPleaseWaitActive = True Then Exit Sub

            ' *** Option Select ***
            Select Case e.Tool.Key


                ' Osnovni podaci
                Case "tool_osn_artikli_lista" : StartOption_OSN_PODACI_ARTIKLI_LISTA()
                ' Each Case uses the one-line "Case key : call" form, which keeps a label and its
                ' target on the same line. Adding an option means adding one such line plus the
                ' StartOption_ method it calls.
                Case "tool_osn_artikli_image_info" : StartOption_OSN_PODACI_ARTIKLI_IMAGE_INFO()
                Case "tool_osn_artikli_kpd_sifrarnik" : StartOption_OSN_PODACI_ARTIKLI_KPD_SIFRARNIK()

                ' The keys use the order sirovine_ext while the method names use SIR_EXT, so
                ' searching for one spelling will not find the other.
                Case "tool_osn_sirovine_main" : StartOption_OSN_PODACI_SIROVINE()
                Case "tool_osn_sirovine_ext_sirovine" : StartOption_OSN_PODACI_SIR_EXT_SIROVINE()
                Case "tool_osn_sirovine_ext_external" : StartOption_OSN_PODACI_SIR_EXT_EXTERNAL()

                ' The partneri_osobe key calls the NARUCITELJI method, not a method named after
                ' its last word, so searching by key text will not find its target.
                Case "tool_osn_partneri_dobavljaci" : StartOption_OSN_PODACI_DOBAVLJACI()
                Case "tool_osn_partneri_tvrtke" : StartOption_OSN_PODACI_TVRTKE()
                Case "tool_osn_partneri_osobe" : StartOption_OSN_PODACI_NARUCITELJI()

                Case "tool_osn_narudzbe_napomene_list" : StartOption_OSN_PODACI_NAPOMENE_LIST()
                Case "tool_osn_narudzbe_napomene_artikli" : StartOption_OSN_PODACI_NAPOMENE_ARTIKLI()
                Case "tool_osn_narudzbe_slijedovi" : StartOption_OSN_PODACI_NARUDZBE_SLIJEDOVI()

                ' The group keys all share the tool_osn_grupe_ prefix, but the smjene key calls a
                ' method named SMJENE with no GRUPE in it.
                Case "tool_osn_grupe_pdv" : StartOption_OSN_PODACI_PDV_GRUPE()
                Case "tool_osn_grupe_pnp" : StartOption_OSN_PODACI_PNP_GRUPE()
                Case "tool_osn_grupe_touch_screen" : StartOption_OSN_PODACI_TOUCH_SCREEN_GRUPE()
                Case "tool_osn_grupe_smjene" : StartOption_OSN_PODACI_SMJENE()
                Case "tool_osn_grupe_artikala" : StartOption_OSN_PODACI_GRUPE_ARTIKALA()
                Case "tool_osn_grupe_sirovina" : StartOption_OSN_PODACI_GRUPE_SIROVINA()

                ' The two location keys end in the same word as the method they call.
                Case "tool_osn_lokacije_mjesta_otpreme" : StartOption_OSN_PODACI_MJESTA_OTPREME()
                Case "tool_osn_lokacije_mjesta_izdavanja" : StartOption_OSN_PODACI_MJESTA_IZDAVANJA()

                Case "tool_osn_terase_list" : StartOption_OSN_PODACI_TERASE()
                Case "tool_osn_terase_stolovi" : StartOption_OSN_PODACI_TERASE_STOLOVI()

                ' --- Financije
                ' ** Izvjescea Financije Dnevno
                Case "tool_izv_fin_dnev_Osnovno" : StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_OSNOVNO()
                ' Daily financial reports. Each of the eleven dnev keys has a period key further
                ' down with the same suffix, so a new daily report normally needs a matching
                ' period Case as well.
                Case "tool_izv_fin_dnev_Po_Konobarima" : StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KONOBARIMA()
                Case "tool_izv_fin_dnev_Po_Konobarima_Placanja" : StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KONOBARIMA_PLACANJA()
                Case "tool_izv_fin_dnev_Po_Grupama_Artikala" : StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_GRUPAMA_ARTIKALA()
                Case "tool_izv_fin_dnev_Po_Kateg_Artikala" : StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KATEGORIJAMA_ARTIKALA()
                Case "tool_izv_fin_dnev_Po_Vrstama_Placanja" : StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_VRSTAMA_PLACANJA()
                Case "tool_izv_fin_dnev_Po_Vrstama_Placanja_Porezi" : StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_VRSTAMA_PLACANJA_POREZI()
                Case "tool_izv_fin_dnev_Po_Kasama" : StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KASAMA()
                Case "tool_izv_fin_dnev_Po_Kasama_Placanja" : StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_KASAMA_PLACANJA()
                Case "tool_izv_fin_dnev_Po_Smjenama" : StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_SMJENAMA()
                ' The Detaljno key breaks the suffix-to-method naming of its neighbours and calls
                ' the PO_SMJENI_KONOBARIMA_PLACANJA method. Its period twin does the same.
                Case "tool_izv_fin_dnev_Po_Smjenama_Detaljno" : StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_PO_SMJENI_KONOBARIMA_PLACANJA()

                ' ** Izvjescea Financije Period
                Case "tool_izv_fin_period_Osnovno" : StartOption_IZVJESCE_FINANCIJSKO_PERIOD_OSNOVNO()
                ' The period block keeps the daily order exactly, so a missing twin shows up when
                ' the two blocks are compared line by line.
                Case "tool_izv_fin_period_Po_Konobarima" : StartOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_KONOBARIMA()
                Case "tool_izv_fin_period_Po_Konobarima_Placanja" : StartOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_KONOBARIMA_PLACANJA()
                Case "tool_izv_fin_period_Po_Grupama_Artikala" : StartOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_GRUPAMA_ARTIKALA()
                Case "tool_izv_fin_period_Po_Kateg_Artikala" : StartOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_KATEGORIJAMA_ARTIKALA()
                Case "tool_izv_fin_period_Po_Vrstama_Placanja" : StartOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_VRSTAMA_PLACANJA()
                Case "tool_izv_fin_period_Po_Vrstama_Placanja_Porezi" : StartOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_VRSTAMA_PLACANJA_POREZI()
                Case "tool_izv_fin_period_Po_Kasama" : StartOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_KASAMA()
                Case "tool_izv_fin_period_Po_Kasama_Placanja" : StartOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_KASAMA_PLACANJA()
                Case "tool_izv_fin_period_Po_Smjenama" : StartOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_SMJENAMA()
                Case "tool_izv_fin_period_Po_Smjenama_Detaljno" : StartOption_IZVJESCE_FINANCIJSKO_PERIOD_PO_SMJENI_KONOBARIMA_PLACANJA()


                ' --- Materijalno knjigovodstvo
                ' ** Izvjesce Materijalno Dnevno
                Case "tool_izv_mat_dnev_ProdaniArtikli" : StartOption_IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI()
                ' The four UtrosakSirovine keys reappear with identical suffixes in the period
                ' block, each calling the PERIOD counterpart of the DNEVNO method here.
                Case "tool_izv_mat_dnev_UtrosakSirovine" : StartOption_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE()
                Case "tool_izv_mat_dnev_UtrosakSirovine_Po_Placanju" : StartOption_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE_PO_PLACANJU()
                Case "tool_izv_mat_dnev_UtrosakSirovine_Bez_Placanja" : StartOption_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE_BEZ_PLACANJA()
                Case "tool_izv_mat_dnev_UtrosakSirovine_SviSkladDok" : StartOption_IZVJESCE_MATERIJALNO_DNEVNO_UTROSAK_SIROVINE_SVI_SKLAD_DOKUMENTI()
                ' The Filtrirani key calls the POSEBNO_IZVJESCE method, whose name shares nothing
                ' with the key.
                Case "tool_izv_mat_dnev_ProdaniArtikli_Filtrirani" : StartOption_IZVJESCE_MATERIJALNO_DNEVNO_POSEBNO_IZVJESCE()
                Case "tool_izv_mat_dnev_ProdaniArtikli_PoGrupama" : StartOption_IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI_PO_GRUPAMA()
                Case "tool_izv_mat_dnev_ProdaniArtikli_PoGrupama_Konobar" : StartOption_IZVJESCE_MATERIJALNO_DNEVNO_PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR()
                ' AutoPrint exists only in the daily block. The period block has eight materials
                ' keys against nine here, so this one has no period twin.
                Case "tool_izv_mat_dnev_ProdaniArtikli_AutoPrint" : StartOption_IZVJESCE_MATERIJALNO_DNEVNO_PRODAJA_ARTIKALA_AUTOPRINT()

                ' ** Izvjesce Materijalno Period
                Case "tool_izv_mat_period_ProdaniArtikli" : StartOption_IZVJESCE_MATERIJALNO_PERIOD_PRODANI_ARTIKLI()
                ' Period materials keys keep the daily naming, with DNEVNO replaced by PERIOD in
                ' each method name.
                Case "tool_izv_mat_period_UtrosakSirovine" : StartOption_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE()
                Case "tool_izv_mat_period_UtrosakSirovine_Po_Placanju" : StartOption_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE_PO_PLACANJU()
                Case "tool_izv_mat_period_UtrosakSirovine_Bez_Placanja" : StartOption_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE_BEZ_PLACANJA()
                Case "tool_izv_mat_period_UtrosakSirovine_SviSkladDok" : StartOption_IZVJESCE_MATERIJALNO_PERIOD_UTROSAK_SIROVINE_SVI_SKLAD_DOKUMENTI()
                Case "tool_izv_mat_period_ProdaniArtikli_Filtrirani" : StartOption_IZVJESCE_MATERIJALNO_PERIOD_POSEBNO_IZVJESCE()
                Case "tool_izv_mat_period_ProdaniArtikli_PoGrupama" : StartOption_IZVJESCE_MATERIJALNO_PERIOD_PRODANI_ARTIKLI_PO_GRUPAMA()
                Case "tool_izv_mat_period_ProdaniArtikli_PoGrupama_Konobar" : StartOption_IZVJESCE_MATERIJALNO_PERIOD_PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR()
                ' ** Izvjesce POS izvjesca
                Case "tool_izv_pos_Prodaja_Po_Satima" : StartOption_IZVJESCE_PRODAJA_PO_SATIMA()
                ' ** Izvjesce Porezi
                Case "tool_izv_KnjigaDnevnihPrometa_Osnovno" : StartOption_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_OSNOVNO()
                ' All five KnjigaDnevnihPrometa keys call methods in the DNEVNI_PROMET_PO_DANIMA
                ' family, which differ only in the part after that prefix.
                Case "tool_izv_KnjigaDnevnihPrometa_PoPorezima" : StartOption_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA()
                Case "tool_izv_KnjigaDnevnihPrometa_PoPlacanjima_Osnovno" : StartOption_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_OSNOVNO()
                Case "tool_izv_KnjigaDnevnihPrometa_PoPlacanjima_Sistemsko" : StartOption_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_SISTEMSKO()
                Case "tool_izv_KnjigaDnevnihPrometa_PoPlacanjimaPorezima" : StartOption_IZVJESCE_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA_POREZIMA()
                ' The headings above these blocks are only visual. Select Case runs the first
                ' label that matches, so the order of the Case lines would matter only if a key
                ' appeared twice.
                Case "tool_izv_pos_PorezNaPotrosnju" : StartOption_IZVJESCE_POREZ_NA_POTROSNJU()
                Case "tool_izv_pos_mjesecni_prometi" : StartOption_IZVJESCE_MJESECNI_PROMETI()
                ' The rang_lista key calls the TOP_LISTA method.
                Case "tool_izv_pos_rang_lista_prodaje" : StartOption_IZVJESCE_TOP_LISTA_ARTIKALA()
                Case "tool_izv_pos_profit" : StartOption_IZVJESCE_PROFIT()
                Case "tool_izv_pos_prodaja_artikla_po_danima" : StartOption_IZVJESCE_PRODAJA_ARTIKLA_PO_DANIMA()
                Case "tool_izv_pos_knjiga_izlaznih_racuna" : StartOption_IZVJESCE_KNJIGA_IZLAZNIH_RACUNA()
                ' ** Izvjesce Napojnice
                Case "tool_izv_Napojnice_DnevniIzvjestaj" : StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_NAPOJNICE()
                ' Tip reports come in pairs: each Dnevni or Dnevno key has a Periodicni or Period
                ' key that calls the PERIOD counterpart of the same method.
                Case "tool_izv_Napojnice_PeriodicniIzvjestaj" : StartOption_IZVJESCE_FINANCIJSKO_PERIOD_NAPOJNICE()
                Case "tool_izv_Napojnice_DnevniIzvjestaj_Konobar" : StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_NAPOJNICE_KONOBAR()
                Case "tool_izv_Napojnice_PeriodicniIzvjestaj_Konobar" : StartOption_IZVJESCE_FINANCIJSKO_PERIOD_NAPOJNICE_KONOBAR()
                Case "tool_izv_Promet_I_Napojnice_Dnevno" : StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_PROMET_I_NAPOJNICE()
                Case "tool_izv_Promet_I_Napojnice_Period" : StartOption_IZVJESCE_FINANCIJSKO_PERIOD_PROMET_I_NAPOJNICE()
                Case "tool_izv_Promet_I_Napojnice_Konobar_Dnevno" : StartOption_IZVJESCE_FINANCIJSKO_DNEVNO_PROMET_I_NAPOJNICE_KONOBAR()
                Case "tool_izv_Promet_I_Napojnice_Konobar_Period" : StartOption_IZVJESCE_FINANCIJSKO_PERIOD_PROMET_I_NAPOJNICE_KONOBAR()

                ' --- Managment 
                ' Pregledi lista
                Case "tool_racuni_detail_dnevno" : StartOption_PREGLEDI_LISTA_RACUNA_DETAIL_DNEVNO()
                ' The four receipt-list keys differ only in their last word, and that word is
                ' repeated verbatim at the end of the method name.
                Case "tool_racuni_detail_period" : StartOption_PREGLEDI_LISTA_RACUNA_DETAIL_PERIOD()
                Case "tool_racuni_detail_vrijeme" : StartOption_PREGLEDI_LISTA_RACUNA_DETAIL_VRIJEME()
                Case "tool_racuni_detail_brojevi" : StartOption_PREGLEDI_LISTA_RACUNA_DETAIL_BROJEVI()
                ' Fiskalizacija
                Case "tool_racuni_fis_nepotpisani" : StartOption_PREGLEDI_FISKALIZACIJA_NEPOTPISANI_RACUNI()
                ' These fiscalization keys call PREGLEDI_ methods. The tool_manag_fisk_ keys
                ' further down are separate labels that call MANAGEMENT_ methods.
                Case "tool_racuni_fis_paragon" : StartOption_PREGLEDI_FISKALIZACIJA_PARAGON_RACUNI()
                Case "tool_racuni_fis_naknadno_dostavljeni" : StartOption_PREGLEDI_FISKALIZACIJA_NAKNADNO_DOSTAVLJENI_RACUNI()

                ' --- Skladiste
                ' ** Dokumenti
                Case "tool_sklad_primke_upis" : StartOption_SKLADISTE_PRIMKE_UPIS()
                ' The warehouse _upis keys call methods ending in UPIS, and the _list keys call
                ' methods ending in PREGLED.
                Case "tool_sklad_izdatnice_upis" : StartOption_SKLADISTE_IZDATNICE_UPIS()
                Case "tool_sklad_otpis_upis" : StartOption_SKLADISTE_OTPIS_UPIS()
                Case "tool_sklad_inventure_upis" : StartOption_SKLADISTE_INVENTURA_UPIS()
                Case "tool_sklad_primke_list" : StartOption_SKLADISTE_PRIMKE_PREGLED()
                Case "tool_sklad_izdatnice_list" : StartOption_SKLADISTE_IZDATNICE_PREGLED()
                Case "tool_sklad_otpis_list" : StartOption_SKLADISTE_OTPIS_PREGLED()
                ' The _list_all variants exist for primke, izdatnice and otpis only; inventure has
                ' a single list key.
                Case "tool_sklad_primke_list_all" : StartOption_SKLADISTE_PRIMKE_PREGLED_ALL()
                Case "tool_sklad_izdatnice_list_all" : StartOption_SKLADISTE_IZDATNICE_PREGLED_ALL()
                Case "tool_sklad_otpis_list_all" : StartOption_SKLADISTE_OTPIS_PREGLED_ALL()
                Case "tool_sklad_inventure_list" : StartOption_SKLADISTE_INVENTURA_PREGLED()
                ' *** Stanje skladista
                Case "tool_sklad_stanje_detaljno_trenutno" : StartOption_SKLADISTE_STANJE_SKLADISTA_DETALJNO_TRENUTNO()
                ' The four stock-state keys form a two-by-two set, detaljno or osnovno against
                ' trenutno or povijest. Each one calls the method carrying the same two words.
                Case "tool_sklad_stanje_detaljno_povijest" : StartOption_SKLADISTE_STANJE_SKLADISTA_DETALJNO_POVIJEST()
                Case "tool_sklad_stanje_osnovno_trenutno" : StartOption_SKLADISTE_STANJE_SKLADISTA_OSNOVNO_TRENUTNO()
                Case "tool_sklad_stanje_osnovno_povijest" : StartOption_SKLADISTE_STANJE_SKLADISTA_OSNOVNO_POVIJEST()

                ' *** Alati
                Case "tool_sklad_alati_neuskladjene_sirovine" : StartOption_SKLADISTE_NEUSKLADENE_SIROVINE()
                ' kalkulacija_artikala and kalkulacija_artikla differ by one letter but call
                ' different methods, so a mistyped key here opens the other option.
                Case "tool_sklad_kalkulacija_artikala" : StartOption_SKLADISTE_KALKULACIJA_ARTIKALA()
                Case "tool_sklad_kalkulacija_artikla" : StartOption_SKLADISTE_KALKULACIJA_ARTIKLA()
                Case "tool_sklad_alati_auto_korekcija_normativa" : StartOption_SKLADISTE_AUTO_KOREKCIJA_NORMATIVA()
                Case "tool_sklad_alati_pocetno_stanje_arhiva" : StartOption_SKLADISTE_POCETNO_STANJE_ARHIVA()
                Case "tool_sklad_alati_analiza_skladista" : StartOption_SKLADISTE_ANALIZA_SKLADISTA()
                Case "tool_sklad_alati_analiza_nabutr_skladiste" : StartOption_SKLADISTE_ANALIZA_NABAVA_UTROSAK_SKLADISTE()
                Case "tool_sklad_alati_rekalk_sklad_dok" : StartOption_SKLADISTE_REKALKULACIJA_SKLADISNIH_DOKUMENATA()
                ' The nabava_utrosak key lacks the alati_ prefix of its neighbours even though it
                ' is listed among them.
                Case "tool_sklad_nabava_utrosak" : StartOption_SKLADISTE_NABAVA_UTROSAK_SIROVINE()
                ' *** Kartice
                Case "tool_sklad_kartica_sirovina_multi_pdf" : StartOption_SKLADISTE_KARTICA_SIROVINA_MULTI_U_PDF()
                ' Two card keys, each calling a separate KARTICA method, the first with
                ' MULTI_U_PDF in its name.
                Case "tool_sklad_kartica_sirovine" : StartOption_SKLADISTE_KARTICA_SIROVINE()


                ' From here the tool_manag_ keys call MANAGEMENT_ methods, grouped by the word
                ' after the prefix.
                Case "tool_manag_rac_uredivanje_storniranje" : StartOption_MANAGEMENT_RACUN_UREDIVANJE_STORNIRANJE()
                Case "tool_manag_rac_uredivanje_izmjena_placanja" : StartOption_MANAGEMENT_RACUN_UREDIVANJE_IZMJENA_PLACANJA()
                Case "tool_manag_rac_uredivanje_karticno_placanje" : StartOption_MANAGEMENT_RACUN_UREDIVANJE_KARTICNO_PLACANJE()
                Case "tool_manag_konzumacije_lista" : StartOption_MANAGEMENT_KONZUMACIJE_LISTA()
                Case "tool_manag_konzumacije_naplata" : StartOption_MANAGEMENT_KONZUMACIJE_NAPLATA()
                Case "tool_manag_konzumacije_utrosak_artikala" : StartOption_MANAGEMENT_KONZUMACIJE_UTROSAK_ARTIKALA()
                Case "tool_manag_konzumacije_utrosak_sirovina" : StartOption_MANAGEMENT_KONZUMACIJE_UTROSAK_SIROVINA()
                Case "tool_manag_napojnice_izdavanje" : StartOption_MANAGEMENT_NAPOJNICE_IZDAVANJE()

                ' The lista_bpos key calls the E_RACUN_LISTA_BLUEPOS method.
                Case "tool_manag_e_racuni_lista_bpos" : StartOption_MANAGEMENT_E_RACUN_LISTA_BLUEPOS()
                Case "tool_manag_e_racuni_lista_cekanje" : StartOption_MANAGEMENT_E_RACUN_LISTA_CEKANJE()
                Case "tool_manag_e_racuni_transracuni_tvrtka" : StartOption_MANAGEMENT_E_RACUN_LISTA_TRANSAKCIJSKI_RACUNI_ZA_TVRTKE()
                Case "tool_manag_e_racuni_posrednik" : StartOption_MANAGEMENT_E_RACUN_POSREDNIK()


                Case "tool_manag_rezervacije_dnevni_prikaz" : StartOption_MANAGEMENT_REZERVACIJE_STOLOVA_DNEVNO()
                Case "tool_manag_rezervacije_period" : StartOption_MANAGEMENT_REZERVACIJE_STOLOVA_PERIOD()
                ' Receipt delivery and tip delivery are parallel. The nepotpisanih and odabranog
                ' keys exist once for receipts and once with the nap_ prefix for tips, and each
                ' calls its own method.
                Case "tool_manag_fisk_dostava_nepotpisanih_racuna" : StartOption_MANAGEMENT_FISKALIZACIJA_DOSTAVA_NEPOTPISANIH_RACUNA()
                Case "tool_manag_fisk_dostava_odabranog_racuna" : StartOption_MANAGEMENT_FISKALIZACIJA_DOSTAVA_ODABRANIH_RACUNA()
                Case "tool_manag_fisk_unos_paragon_brojeva" : StartOption_MANAGEMENT_FISKALIZACIJA_UNOS_PARAGON_BROJEVA()
                Case "tool_manag_fisk_nap_dostava_nepotpisanih" : StartOption_MANAGEMENT_FISKALIZACIJA_DOSTAVA_NEPOTPISANIH_NAPOJNICA()
                Case "tool_manag_fisk_nap_dostava_odabranog" : StartOption_MANAGEMENT_FISKALIZACIJA_DOSTAVA_ODABRANE_NAPOJNICE()

                ' Order consumption for articles has both razlika and razlika_full keys, while raw
                ' materials have razlika only.
                Case "tool_manag_narudzbe_lista" : StartOption_MANAGEMENT_NARUDZBE_LISTA()
                Case "tool_manag_narudzbe_utrosak_artikala" : StartOption_MANAGEMENT_NARUDZBE_UTROSAK_ARTIKALA()
                Case "tool_manag_narudzbe_utrosak_artikala_razlika" : StartOption_MANAGEMENT_NARUDZBE_UTROSAK_ARTIKALA_RAZLIKA()
                Case "tool_manag_narudzbe_utrosak_artikala_razlika_full" : StartOption_MANAGEMENT_NARUDZBE_UTROSAK_ARTIKALA_RAZLIKA_FULL()
                Case "tool_manag_narudzbe_utrosak_sirovina" : StartOption_MANAGEMENT_NARUDZBE_UTROSAK_SIROVINA()
                Case "tool_manag_narudzbe_utrosak_sirovina_razlika" : StartOption_MANAGEMENT_NARUDZBE_UTROSAK_SIROVINA_RAZLIKA()

                ' ---- Servis
                ' ** Servisna informacija
                Case "tool_ser_info_Kalkulator" : StartOption_SERVIS_KALKULATOR()
                ' The service info keys call SERVIS_ methods, except where noted below.
                Case "tool_ser_info_Kalendar" : StartOption_SERVIS_KALENDAR()
                Case "tool_ser_info_licenca_work" : StartOption_SERVIS_LICENCA_WORK()
                Case "tool_ser_info_licenca_main" : StartOption_SERVIS_LICENCA_MAIN()
                Case "tool_ser_info_O_Programu" : StartOption_SERVIS_O_PROGRAMU()
                ' The EULA key calls UVJETI_KORISTENJA and the interni_akt key further down calls
                ' INTERNI_AKT. Neither method has the SERVIS_ prefix used by the other service
                ' targets.
                Case "tool_ser_info_EULA" : StartOption_UVJETI_KORISTENJA()

                ' ** Servis Podesavanja - Android
                Case "tool_ser_pod_android_server" : StartOption_SERVIS_ANDROID_SERVER()
                ' The Android key klijenti calls a method named CLIENTS, so key and method use
                ' different words.
                Case "tool_ser_pod_android_klijenti" : StartOption_SERVIS_ANDROID_CLIENTS()
                Case "tool_ser_pod_android_postavke" : StartOption_SERVIS_ANDROID_POSTAVKE()
                Case "tool_ser_pod_android_printer" : StartOption_SERVIS_ANDROID_PRINTER()
                ' ** Servis Podesavanja - Prava
                Case "tool_ser_pod_rada_prava_konobar" : StartOption_SERVIS_PODESAVANJE_KONOBAR()
                Case "tool_ser_pod_rada_prava_voditelj" : StartOption_SERVIS_PODESAVANJE_VODITELJ()
                ' ** Servis Podesavanja - Fiskalizacija
                Case "tool_ser_pod_fisk_postavke" : StartOption_SERVIS_PODESAVANJE_FISKALIZACIJA_POSTAVKE()
                ' certifikat and certifikat_prod are separate keys, and the second calls the
                ' method ending in POSLUZITELJSKI.
                Case "tool_ser_pod_fisk_certifikat" : StartOption_SERVIS_PODESAVANJE_FISKALIZACIJA_CERTIFIKAT()
                Case "tool_ser_pod_fisk_certifikat_prod" : StartOption_SERVIS_PODESAVANJE_FISKALIZACIJA_CERTIFIKAT_POSLUZITELJSKI()
                Case "tool_ser_pod_fisk_status" : StartOption_SERVIS_PODESAVANJE_FISKALIZACIJA_STATUS()
                Case "tool_ser_pod_fisk_interni_akt" : StartOption_INTERNI_AKT()
                ' ** Servis Podesavanja - Ispisa
                Case "tool_ser_pod_ispisa_opcije_ispisa" : StartOption_SERVIS_PODESAVANJE_ISPISA()
                Case "tool_ser_pod_ispisa_izgled_racuna" : StartOption_SERVIS_PODESAVANJE_IZGLED_RACUNA()
                Case "tool_ser_pod_ispisa_izgled_ponude" : StartOption_SERVIS_PODESAVANJE_IZGLED_PONUDE()
                Case "tool_ser_pod_ispisa_izgled_narudzbe" : StartOption_SERVIS_PODESAVANJE_IZGLED_NARUDZBE()
                Case "tool_ser_pod_ispisa_izgled_konzumacije" : StartOption_SERVIS_PODESAVANJE_IZGLED_KONZUMACIJE()
                Case "tool_ser_pod_ispisa_logo_tvrtke" : StartOption_SERVIS_PODESAVANJE_COMPANY_LOGO()
                ' The three printer keys racun, racun_a4 and narudzba call TISKACI, TISKACI_A4 and
                ' TISKACI_NARUDZBE.
                Case "tool_ser_pod_ispisa_printer_racun" : StartOption_SERVIS_PODESAVANJE_TISKACI()
                Case "tool_ser_pod_ispisa_printer_racun_a4" : StartOption_SERVIS_PODESAVANJE_TISKACI_A4()
                Case "tool_ser_pod_ispisa_printer_narudzba" : StartOption_SERVIS_PODESAVANJE_TISKACI_NARUDZBE()
                ' ** Servis Podesavanja - Dodatne kase
                Case "tool_ser_pod_dod_kasa" : StartOption_SERVIS_PODESAVANJE_IDENTIFIKACIJA_KASE()
                ' ** Servis Podesavanja - Nivo Cijena
                Case "tool_ser_pod_nivo_cijena_nazivi" : StartOption_SERVIS_PODESAVANJE_NIVO_CIJENA_NAZIVI()
                Case "tool_ser_pod_nivo_cijena_postavke" : StartOption_SERVIS_PODESAVANJE_NIVO_CIJENA_POSTAVKE()
                ' ** Servis Podesavanja - eRacun
                Case "tool_ser_pod_ext_sustavi_eracun_ieracun" : StartOption_SERVIS_EXTERNAL_E_RACUN_IERACUNI()
                ' Each eRacun key calls the SERVIS_EXTERNAL_E_RACUN_ method named after its own
                ' last word.
                Case "tool_ser_pod_ext_sustavi_eracun_mojeracun" : StartOption_SERVIS_EXTERNAL_E_RACUN_MOJ_E_RACUN()
                Case "tool_ser_pod_ext_sustavi_eracun_eposlovanje" : StartOption_SERVIS_EXTERNAL_E_RACUN_E_POSLOVANJE()
                Case "tool_ser_pod_ext_sustavi_eracun_posrednik" : StartOption_SERVIS_EXTERNAL_E_RACUN_POSREDNIK()
                Case "tool_ser_pod_ext_sustavi_eracun_podesavanje" : StartOption_SERVIS_EXTERNAL_E_RACUN_PODESAVANJE()

                ' ** Servis Podesavanja - eExternal Sustavi
                Case "tool_ser_pod_ext_sustavi_lanrera" : StartOption_SERVIS_EXTERNAL_LANRERA()
                ' Key and method end in the same word for these external-system entries.
                Case "tool_ser_pod_ext_sustavi_gocrypto" : StartOption_SERVIS_EXTERNAL_GOCRYPTO()
                Case "tool_ser_pod_ext_sustavi_solvevo" : StartOption_SERVIS_EXTERNAL_SOLVEVO()
                Case "tool_ser_pod_ext_sustavi_qrkod_cjenik" : StartOption_SERVIS_EXTERNAL_QR_KOD_CJENIK()

                Case "tool_ser_pod_ext_sustavi_belnerio" : StartOption_SERVIS_EXTERNAL_BELNERIO()
                Case "tool_ser_pod_ext_sustavi_calvatec" : StartOption_SERVIS_EXTERNAL_CALVATEC()
                ' The blue_pos_export key calls the IZVOZ_PODATAKA method.
                Case "tool_ser_pod_ext_blue_pos_export" : StartOption_SERVIS_EXTERNAL_IZVOZ_PODATAKA()

                Case "tool_ser_pod_ext_kartice_m2pay" : StartOption_SERVIS_EXTERNAL_KARTICE_M2PAY()
                ' The three m2pay keys call three distinct methods; the izvjestaji key sits under
                ' the ext_ prefix rather than ext_kartice_.
                Case "tool_ser_pod_ext_kartice_m2pay_rad" : StartOption_SERVIS_EXTERNAL_KARTICE_M2PAY_RAD()
                Case "tool_ser_pod_ext_izvjestaji_kartice_m2pay" : StartOption_SERVIS_EXTERNAL_IZVJESTAJI_KARTICE_M2PAY()

                ' ** Servis Podesavanja - External Knjigovodstvo
                Case "tool_ser_pod_ext_knjigovodstvo_izvjestaji" : StartOption_SERVIS_EXTERNAL_KNJIGOVODSTVO_IZVJESTAJI()

                ' ** Servis Podesavanja - Dodatno
                Case "tool_ser_pod_dod_radno_vrijeme" : StartOption_SERVIS_PODESAVANJE_RADNO_VRIJEME()
                Case "tool_ser_pod_dod_skins" : StartOption_SERVIS_PODESAVANJE_SKINS()
                Case "tool_ser_pod_dod_Stolovi" : StartOption_SERVIS_PODESAVANJE_STOLOVI()
                Case "tool_ser_pod_dod_AutoPorez" : StartOption_SERVIS_PODESAVANJE_AUTO_POREZ()
                ' ** Servis Podesavanja - Artikli
                Case "tool_ser_pod_dod_filtrirani_artikli" : StartOption_SERVIS_PODESAVANJE_LISTA_ARTIKALA_FILTRIRANA()
                Case "tool_ser_pod_dod_filtrirani_artikli_plac_zak" : StartOption_SERVIS_PODESAVANJE_LISTA_ARTIKALA_FILTRIRANA_PLACANJE_ZAKLJUCAK()
                ' ** Servis Podesavanja - SYS Task-ovi
                Case "tool_ser_pod_dod_auto_tasks" : StartOption_SERVIS_PODESAVANJE_AUTO_TASKS()
                ' ** Servis Podesavanja - Narudzba: Predefinirane poruke
                Case "tool_ser_pod_dod_nar_predef_poruke" : StartOption_SERVIS_NARUDZBA_PREDEFINIRANE_PORUKE()
                ' ** Servis Podesavanja - Jezik
                Case "tool_ser_pod_dod_Jezik" : StartOption_SERVIS_PODESAVANJE_LANGUAGE()
                ' ** Servis Podesavanja - Azuriranje
                Case "tool_ser_info_azuriranje" : StartOption_SERVIS_AZURIRANJE()

                    ' ** Servis Podesavanja - External uredaji
                Case "tool_ser_pod_ext_uredaji_barcode" : StartOption_SERVIS_PODESAVANJE_POD_BAR_CODE_CITAC()
                Case "tool_ser_pod_ext_uredaji_kartica_konobari" : StartOption_SERVIS_PODESAVANJE_KARTICE_KONOBARI()
                Case "tool_ser_pod_ext_uredaji_display_kupac" : StartOption_SERVIS_PODESAVANJE_DISPLAY_KUPAC()
                Case "tool_ser_pod_ext_uredaji_vaga" : StartOption_SERVIS_PODESAVANJE_VAGA()

                ' This key appears among the external devices lines but calls a BLUE_POS list
                ' method.
                Case "tool_ser_pod_ext_blue_pos_lista_baza" : StartOption_SERVIS_BLUE_POS_EKSTERNA_LISTA_BAZA()
                ' ** Servis Podesavanja - Dbase
                Case "tool_ser_dbase_info" : StartOption_SERVIS_DBASE_INFO()
                ' The dbase_service key calls the method ending in SQL_SERVIS.
                Case "tool_ser_dbase_service" : StartOption_SERVIS_DBASE_SQL_SERVIS()
                Case "tool_ser_dbase_backup_mdf" : StartOption_SERVIS_MDF_BACKUP()
                Case "tool_ser_dbase_backup_csv" : StartOption_SERVIS_CSV_BACKUP()
                Case "tool_ser_dbase_reindex" : StartOption_SERVIS_DBASE_REINDEX()

                ' The only Case written over two lines. It behaves like the one-line form, and any
                ' further statements for this key would go under the call.
                Case "tool_ser_dbase_update"
                    StartOption_SERVIS_DBASE_UPDATE()

                    ' ** Servis Podesavanja - Dodatne opcije
                Case "tool_ser_pod_dod_prilagodene_opcije" : StartOption_SERVIS_CUSTOM_OPTIONS()
                    ' ** Servis Podesavanja - Postavke slanja izvjestaja
                Case "tool_ser_pod_email_recipients" : StartOption_SERVIS_EMAIL_RECIPIENTS()
                ' The sender keys prilagodeni and predefined call separate methods, and
                ' postavke_slanja calls EMAIL_POSTAVKE_SLANJA.
                Case "tool_ser_pod_email_senders_prilagodeni" : StartOption_SERVIS_EMAIL_SENDERS_PRILAGODENI()
                Case "tool_ser_pod_email_senders_predefined" : StartOption_SERVIS_EMAIL_SENDERS_PREDEFINED()
                Case "tool_ser_pod_email_senders_postavke_slanja" : StartOption_SERVIS_EMAIL_POSTAVKE_SLANJA()
                Case "tool_ser_pod_email_text" : StartOption_SERVIS_EMAIL_TEXT()
                    ' ** Autozadaci
                Case "tool_ser_auto_zadaci_sys_popust" : StartOption_SERVIS_AUTO_SISTEMSKI_POPUST()
                ' Each auto-task key calls a SERVIS_AUTO_ method.
                Case "tool_ser_auto_zadaci_ulaz_izlaz_u_pdv" : StartOption_SERVIS_AUTO_ULAZ_IZLAZ_PDV()
                Case "tool_ser_auto_zadaci_zamjena_sirovine" : StartOption_SERVIS_AUTO_ZAMJENA_SIROVINA()

                ' ** Informacije o radu programa
                Case "tool_ser_dod_izvj_pokretanje_programa" : StartOption_SERVIS_START_TIME_LOG()
                ' The povijest_aktivnosti key calls SERVIS_LOG, while the startup key above calls
                ' START_TIME_LOG.
                Case "tool_ser_dod_izvj_povijest_aktivnosti" : StartOption_SERVIS_LOG()

                Case "tool_ser_pod_sys_osnovno" : StartOption_SERVIS_PODESAVANJE_SYS_OSNOVNO()
                ' The sys keys call methods whose names keep the SERVIS_PODESAVANJE_ prefix.
                Case "tool_ser_pod_sys_aktivnost_konobara" : StartOption_SERVIS_PODESAVANJE_AKTIVNOST_KONOBARA()

                Case "tool_ser_pod_rada_osnovno" : StartOption_SERVIS_PODESAVANJE_RADA_OSNOVNO()
                Case "tool_ser_pod_rada_narudzbe" : StartOption_SERVIS_PODESAVANJE_RADA_NARUDZBE()
                Case "tool_ser_pod_rada_konzumacija" : StartOption_SERVIS_PODESAVANJE_RADA_KONZUMACIJA()
                Case "tool_ser_pod_rada_racuni" : StartOption_SERVIS_PODESAVANJE_RADA_RACUNI()
                Case "tool_ser_pod_rada_napojnice" : StartOption_SERVIS_PODESAVANJE_RADA_NAPOJNICE()
                ' The tablica_racun key calls the method ending in TABLICA_ZA_RACUN.
                Case "tool_ser_pod_rada_tablica_racun" : StartOption_SERVIS_PODESAVANJE_TABLICA_ZA_RACUN()

                Case "tool_ser_pod_touch_grupe_artikli_main" : StartOption_SERVIS_TOUCH_ARTIKLI_MAIN()
                Case "tool_ser_pod_touch_grupe_artikli_top" : StartOption_SERVIS_TOUCH_ARTIKLI_TOP()
                Case "tool_ser_pod_touch_grupe_artikli_font_1" : StartOption_SERVIS_TOUCH_ARTIKLI_FONT_VIEW_STANDARD()
                ' This is the last label. Any key not listed falls out of the Select Case with
                ' nothing called, and the control is still refreshed right after End Select.
                Case "tool_ser_pod_touch_grupe_artikli_font_2" : StartOption_SERVIS_TOUCH_ARTIKLI_FONT_VIEW_PROSIRENA()
            End Select

            ' ** Refresh 
            Me.Refresh()

        Catch ex As Exception

            ' ** Initial Setup Control Panel **
            SetView_NORMAL()
            ' SetView_NORMAL runs first and Refresh repaints at once, so the restored layout is on
            ' screen before the modal dialog opens over it.
            Me.Refresh()

            ' ** ERROR log.
            Application.DoEvents()
            ' The DoEvents just above lets queued window messages be handled before the dialog.
            ' ex.ToString carries the exception type, message and stack trace into
            ' mod_public_Get_DBase_ErrorMessage, whose result becomes the dialog text.
            Dim var_err_msg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            ' MSG_ERROR selects the error style of the project's message box form.
            Dim showErrMSG As New frm_Pub_MESSAGEBOX(var_err_msg, Enum_MessageBox.MSG_ERROR)
            ' ShowDialog blocks this handler until the box is closed, so the logging and the flag
            ' reset below run only afterwards.
            showErrMSG.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' explicitly.
            showErrMSG.Dispose()
            ' ** 2 - varijabla
            mod_log_ErrorFileWrite("90122" + vbNewLine + ex.ToString)
            ' The log entry is a fixed code, a newline and the full exception text. Clearing the
            ' wait flag last means a failed option that had set it does not leave every later
            ' click stuck at the guard at the top. On the success path this handler leaves the
            ' flag as the started option set it.
            var_IsPleaseWaitActive = False

        End Try
    End Sub

#End Region


End Class
