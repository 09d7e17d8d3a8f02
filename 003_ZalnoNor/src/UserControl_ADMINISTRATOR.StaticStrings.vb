Imports Infragistics.Win.UltraWinToolbars
Imports BluePOS.mod_CONFIGURATION

Partial Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Copies the current localized strings into the panel's labels, group boxes, buttons and
    ''' toolbar tools. Every assignment is inside one Try block, so the first failing step skips
    ''' everything after it. Captions already set keep their new text, and nothing is retried.
    ''' Calling the method again reassigns every caption from the current values of the same
    ''' variables.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        ' With one handler for the whole list, the order below decides what is already localized
        ' when something fails: the control caption and labels first, then group boxes and
        ' buttons, and the toolbar tools last.
        Try
            ' The control's own Text is set ahead of the first Replace call, so it is localized
            ' even when a configuration value below turns out to be Nothing. It takes
            ' str_UC_Admin_Caption as it stands, without the ampersand doubling used for the
            ' object type and object name.
            Me.Text = str_UC_Admin_Caption
            ' Each ampersand is doubled so a label that uses mnemonics does not treat it as an
            ' access-key prefix. "Bar & Grill" is assigned as "Bar && Grill" and displayed as "Bar
            ' & Grill". If the configured value is Nothing, calling Replace throws, and every
            ' assignment after this line is skipped.
            lbl_ObjectType.Text = varConfig_LICENCE_WORK.str_CONFIG_ObjectType.Replace("&", "&&")
            ' From here on the localized strings are assigned as they stand, with no ampersand
            ' escaping. An ampersand in a translation is therefore read as a mnemonic marker on
            ' any control that uses mnemonics.
            lbl_stat_3.Text = str_UC_Admin_LblStat3
            ' Plain assignments like this one call no method on the string. A Nothing value here
            ' therefore raises no NullReferenceException in this method, unlike the two Replace
            ' calls. What the label then shows is left to the control.
            lbl_stat_4.Text = str_UC_Admin_LblStat4
            ' If the object type line above throws, this label keeps its designer text, along with
            ' lbl_stat_3 and lbl_stat_4. It is set from its own string, separate from the numbered
            ' status strings.
            lbl_stat_kontrolni_centar.Text = str_UC_Admin_LblStat_KonCentar
            ' These two labels take the company name and web text kept for the about form, not
            ' panel strings, so editing the panel strings does not change them.
            lbl_plavo1.Text = var_frm_about_string_company_name
            ' Both about-form values are read at the moment of the call. Whatever they hold then
            ' is copied into the labels, and later changes to those variables reach the labels
            ' only when this method runs again.
            lbl_plavo2.Text = var_frm_about_string_company_web
            ' This uses the same escaping as the object type above, and a Nothing object name also
            ' ends the method at this point.
            lbl_ObjectName.Text = varConfig_LICENCE_WORK.str_CONFIG_ObjectName.Replace("&", "&&")
            ' This is set after the object name. A Nothing object name therefore leaves this label
            ' with whatever text it had before, which may be the designer text rather than the
            ' localized one.
            lbl_pleaseWait.Text = str_UC_Admin_PleaseWait
            ' ---------------------------------------------------------------------------------------------------------------------------------------------------------

            ' DISPLAY TEXT ZA powerTOOLbar grupe
            ' ---------------------------------------------------------------------------------------------------------------------------------------------------------
            GroupBox_Main.Text = str_UC_Admin_GroupBox_Main
            ' The seven group boxes are the first of three sections that follow the labels. Each
            ' takes a str_UC_Admin_GroupBox_ string with the same suffix as the box name, so
            ' adding a group box needs a new string and a new line here.
            GroupBox_OsnovniPodaci.Text = str_UC_Admin_GroupBox_OsnovniPodaci
            ' The boxes after Main are set in the same order as the control sections below: basic
            ' data, reviews, reports, warehouse, management, service. Keeping the orders alike
            ' makes it easier to match a box with its controls when editing.
            GroupBox_Pregledi.Text = str_UC_Admin_GroupBox_Pregledi
            GroupBox_Izvjestaji.Text = str_UC_Admin_GroupBox_Izvjestaji
            GroupBox_Skladiste.Text = str_UC_Admin_GroupBox_Skladiste
            GroupBox_Management.Text = str_UC_Admin_GroupBox_Management
            ' Servis is the last group box. If any of the seven throws, every button and toolbar
            ' tool below keeps its previous caption.
            GroupBox_Servis.Text = str_UC_Admin_GroupBox_Servis
            ' ---------------------------------------------------------------------------------------------------------------------------------------------------------

            ' DISPLAY TEXT ZA powerTOOLbarsData
            ' ---------------------------------------------------------------------------------------------------------------------------------------------------------
            btn_exit.Text = str_UC_Admin_tool_EXIT

            ' Several of these controls share a string with a toolbar tool further down. For
            ' example, udd_osn_sirovine and tool_osn_sirovine_main both take
            ' str_UC_Admin_tool_osn_SIROVINE, so changing that one string renames both.
            udd_osn_artikli.Text = str_UC_Admin_tool_osn_ARTIKLI
            ' The controls in this run mix btn_ and udd_ prefixes, but all take
            ' str_UC_Admin_tool_osn_ strings whose suffix follows the control name. For example,
            ' btn_osn_konobari takes str_UC_Admin_tool_osn_KONOBARI. The prefix makes no
            ' difference to how the caption is set.
            btn_osn_konobari.Text = str_UC_Admin_tool_osn_KONOBARI
            udd_osn_lokacije.Text = str_UC_Admin_tool_osn_LOKACIJE
            ' Among the controls in this block, udd_osn_sirovine alone takes the same variable as
            ' a toolbar tool below (tool_osn_sirovine_main). Any other control and tool that look
            ' related take different variables.
            udd_osn_sirovine.Text = str_UC_Admin_tool_osn_SIROVINE
            udd_osn_grupe.Text = str_UC_Admin_tool_osn_GRUPE
            udd_osn_partneri.Text = str_UC_Admin_tool_osn_PARTNERI
            ' btn_osn_stolovi and udd_osn_terase take STOLOVI and TERASE. The tool
            ' tool_osn_terase_stolovi below takes the separate TERASE_STOLOVI, so changing STOLOVI
            ' does not rename that tool.
            btn_osn_stolovi.Text = str_UC_Admin_tool_osn_STOLOVI
            udd_osn_terase.Text = str_UC_Admin_tool_osn_TERASE
            udd_osn_narudzbe.Text = str_UC_Admin_tool_osn_NARUDZBE
            ' The payment-methods button here takes osn_NACINI_PLACANJA. The similarly named
            ' review button btn_preg_racuni_za_nacin_placanja takes racuni_NACIN_PLACANJA, a
            ' different variable.
            btn_osn_nacini_placanja.Text = str_UC_Admin_tool_osn_NACINI_PLACANJA

            ' The review controls are named btn_preg_ and udd_preg_, but their text comes from the
            ' str_UC_Admin_tool_racuni_ family, not from a preg_ family. Search for racuni_ when
            ' looking up where one of these captions is defined.
            btn_preg_svi_racuni.Text = str_UC_Admin_tool_racuni_SVI
            btn_preg_dnevna_lista.Text = str_UC_Admin_tool_racuni_DNEVNI
            btn_preg_posebna_lista.Text = str_UC_Admin_tool_racuni_POSEBNI
            ' Company receipts (TVRTKE) and receipts for one company (POJED_TVRTKE, three lines
            ' down) have separate strings. Editing one leaves the other button unchanged.
            btn_preg_racuni_za_tvrtke.Text = str_UC_Admin_tool_racuni_TVRTKE
            btn_preg_racuni_za_kred_kartice.Text = str_UC_Admin_tool_racuni_KRED_KARTICE
            btn_preg_racuni_za_nacin_placanja.Text = str_UC_Admin_tool_racuni_NACIN_PLACANJA
            btn_preg_racuni_za_pojed_tvrtke.Text = str_UC_Admin_tool_racuni_POJED_TVRTKE
            ' Cancelled receipts take racuni_STORNIRANI. The management tool for cancelling a
            ' receipt, further down, uses man_RACUN_STORNIRANJE, so the two captions are changed
            ' independently.
            btn_preg_stornirani_racuni.Text = str_UC_Admin_tool_racuni_STORNIRANI
            ' RADNI is also the stem of the three strings given to the tool_racuni_fis_ tools near
            ' the end of the report section. Only the name stem is shared: each of those tools has
            ' its own variable.
            udd_preg_radni_racuni.Text = str_UC_Admin_tool_racuni_RADNI
            ' DETALJNA is the stem of the four DETALJNA_ strings used by the tool_racuni_detail_
            ' tools below. This control's caption is independent of all four.
            udd_preg_detaljna_lista.Text = str_UC_Admin_tool_racuni_DETALJNA

            ' The four financial and material report controls take FIN_DNEV, FIN_PER, MAT_DNEV and
            ' MAT_PER. The report tools below take the FIN_ and MAT_ strings with longer suffixes,
            ' so the control caption and the tool captions under it are edited separately.
            udd_izvj_fin_dnevno.Text = str_UC_Admin_tool_izv_FIN_DNEV
            udd_izvj_fin_period.Text = str_UC_Admin_tool_izv_FIN_PER
            udd_izvj_mat_dnevno.Text = str_UC_Admin_tool_izv_MAT_DNEV
            udd_izvj_mat_period.Text = str_UC_Admin_tool_izv_MAT_PER
            ' This button's caption comes from the specific-reports family,
            ' str_UC_Admin_tool_izv_SPECIFICNA_, even though its control name describes something
            ' else. Look up the text by the variable on the right rather than by the control name.
            btn_izvj_UdioSirovinaUNormativima.Text = str_UC_Admin_tool_izv_SPECIFICNA_ATRIKLI_PO_SIROVINI
            ' SPECIFICNA is the stem for most of the tool_izv_pos_ strings set later. Of the seven
            ' pos tools, only the one for item sales by day takes a string without that stem
            ' (str_UC_Admin_tool_izv_PRODAJA_ARTIKLA_PO_DANIMA).
            udd_izvj_posebna_izvjesca.Text = str_UC_Admin_tool_izv_SPECIFICNA
            btn_izvj_knjiga_normativa.Text = str_UC_Admin_tool_izv_KNJIGA_NORMATIVA
            ' KNJIGA_DNEVNIH_PROMETA is the stem of the five tool_izv_KnjigaDnevnihPrometa_
            ' strings. None of those tools shares this exact variable.
            udd_izvj_dnevni_prometi.Text = str_UC_Admin_tool_izv_KNJIGA_DNEVNIH_PROMETA
            ' The tip report and the turnover-and-tips report have separate strings here. Their
            ' tools below also use separate NAPOJNICE_ and PROMET_I_NAPOJNICE_ families.
            udd_izvj_napojnica.Text = str_UC_Admin_tool_izv_IZVJESTAJ_NAPOJNICA
            udd_izvj_prometa_i_napojnica.Text = str_UC_Admin_tool_izv_IZVJESTAJ_PROMETA_I_NAPOJNICA

            ' Each warehouse document control here (PRIMKE, OTPIS, IZDATNICE) has matching tools
            ' below that take the same stem plus _UPIS, _LISTA or _LISTA_ALL.
            udd_sklad_primke.Text = str_UC_Admin_tool_sklad_PRIMKE
            udd_sklad_otpis.Text = str_UC_Admin_tool_sklad_OTPIS
            udd_sklad_izdatnice.Text = str_UC_Admin_tool_sklad_IZDATNICE
            ' The control takes the singular INVENTURA, while its tools below take INVENTURE_UPIS
            ' and INVENTURE_LISTA. Search for both spellings when renaming this area.
            udd_sklad_inventure.Text = str_UC_Admin_tool_sklad_INVENTURA
            ' External receipts and receipt import (the last line of this run) are buttons with
            ' their own strings. They are unrelated to the tool_sklad_primke_ tools, even though
            ' all of them mention receipts.
            btn_sklad_Eksterne_Primke.Text = str_UC_Admin_tool_sklad_EKSTERNE_PRIMKE
            udd_sklad_izvjestaji.Text = str_UC_Admin_tool_sklad_SKLADISTE_IZVJESTAJI
            ' The basic and detailed stock controls take SKLADISTE_STANJE_OSNOVNO and
            ' SKLADISTE_STANJE_DETALJNO. Their tools add _TRENUTNO and _POVIJEST to these stems.
            udd_sklad_stanje_osnovno.Text = str_UC_Admin_tool_sklad_SKLADISTE_STANJE_OSNOVNO
            udd_sklad_stanje_detaljno.Text = str_UC_Admin_tool_sklad_SKLADISTE_STANJE_DETALJNO
            udd_sklad_alati.Text = str_UC_Admin_tool_sklad_SKLADISTE_ALATI
            btn_sklad_uvoz_primki.Text = str_UC_Admin_tool_sklad_UVOZ_PRIMKI

            ' The management controls are named manag_, but their strings use the shorter man_
            ' prefix. For example, udd_manag_ured_racuni takes
            ' str_UC_Admin_tool_man_UREDIVANJE_RACUNI.
            udd_manag_ured_racuni.Text = str_UC_Admin_tool_man_UREDIVANJE_RACUNI
            udd_manag_e_racuni.Text = str_UC_Admin_tool_man_E_RACUNI
            ' Fiscal receipts and fiscal tips are two controls. Their tools below take the
            ' FISK_DOSTAVA_ strings for receipts and for tips respectively.
            udd_manag_fisk_racuni.Text = str_UC_Admin_tool_man_FISK_RACUNI
            udd_manag_fisk_napojnice.Text = str_UC_Admin_tool_man_FISK_NAPOJNICE
            btn_manag_ponude.Text = str_UC_Admin_tool_man_PONUDE
            btn_manag_nabavni_nalog.Text = str_UC_Admin_tool_man_NABAVNI_NALOZI
            ' REZERVACIJE_STOLOVA is the stem for the daily and period reservation tools, which
            ' append _DNEVNO and _PERIOD.
            udd_manag_rezervacije.Text = str_UC_Admin_tool_man_REZERVACIJE_STOLOVA
            udd_manag_konzumacije.Text = str_UC_Admin_tool_man_KONZUMACIJE
            udd_manag_napojnice.Text = str_UC_Admin_tool_man_NAPOJNICE
            ' This control takes man_NARUDZBE. The order tools below take man_LISTA_NARUDZBI and
            ' the UTROSAK_ strings, so this caption is independent of theirs.
            udd_manag_narudzbe.Text = str_UC_Admin_tool_man_NARUDZBE
            btn_manag_otvoreni_racuni.Text = str_UC_Admin_tool_man_OTVORENI_RACUNI

            ' Service controls take str_UC_Admin_tool_ser_ strings. Several of these stems are
            ' extended by tool strings further down: DBASE, INFO, AUTO_ and DOD_.
            btn_ser_administrators.Text = str_UC_Admin_tool_ser_ADMINISTRATORI
            btn_ser_dnevni_polog.Text = str_UC_Admin_tool_ser_DNEVNI_POLOG
            ' The settings control takes POSTAVKE_PROGRAMA. The many settings tools below use POD_
            ' stems, so renaming this caption does not affect them.
            udd_ser_podesavanje.Text = str_UC_Admin_tool_ser_POSTAVKE_PROGRAMA
            ' DBASE is the stem for the seven tool_ser_dbase_ strings, which are the last captions
            ' this method sets.
            udd_ser_baza_podataka.Text = str_UC_Admin_tool_ser_DBASE
            btn_ser_poslovna_godina.Text = str_UC_Admin_tool_ser_POSLOVNA_GODINA
            udd_ser_ext_sustavi.Text = str_UC_Admin_tool_ser_EKSTERNI_SUSTAVI
            udd_ser_info.Text = str_UC_Admin_tool_ser_INFO
            udd_ser_auto_zadaci.Text = str_UC_Admin_tool_ser_AUTO_ZADACI
            ' This is the last control caption. A failed tool lookup in the section below cannot
            ' undo anything assigned up to here, because those assignments have already run.
            udd_ser_dod_izvj.Text = str_UC_Admin_tool_ser_DOD_IZVJ
            ' ---------------------------------------------------------------------------------------------------------------------------------------------------------

            ' DISPLAY TEXT ZA TOOLBAR KOMPONENTE
            ' ---------------------------------------------------------------------------------------------------------------------------------------------------------

            ' Osnovni podaci
            '---------------------------------------------------------------------------------------------------------
            UltraToolbarsManager.Tools("tool_osn_artikli_lista").SharedProps.Caption = str_UC_Admin_tool_osn_LISTA_ARTIKALA
            ' Each tool is looked up by its string key in the toolbars manager, so the key must
            ' name a tool that exists there. Setting SharedProps.Caption changes the caption on
            ' every instance of that tool, in every toolbar or menu where it appears, with this
            ' one assignment. An exception from any lookup or assignment in this section jumps to
            ' the Catch, and the remaining tools keep their previous captions.
            UltraToolbarsManager.Tools("tool_osn_artikli_image_info").SharedProps.Caption = str_UC_Admin_tool_osn_SLIKE_ARTIKALA
            ' The three item tools take strings whose suffixes differ from their keys. For
            ' example, tool_osn_artikli_image_info takes SLIKE_ARTIKALA, so match key to string by
            ' this line, not by name.
            UltraToolbarsManager.Tools("tool_osn_artikli_kpd_sifrarnik").SharedProps.Caption = str_UC_Admin_tool_osn_ARTIKLI_KPD_SIFRARNIK

            ' This tool takes the same variable as udd_osn_sirovine above, so both show the same
            ' text. The two ext tools below have their own SIR_EXT_ strings.
            UltraToolbarsManager.Tools("tool_osn_sirovine_main").SharedProps.Caption = str_UC_Admin_tool_osn_SIROVINE
            UltraToolbarsManager.Tools("tool_osn_sirovine_ext_sirovine").SharedProps.Caption = str_UC_Admin_tool_osn_SIR_EXT_SIROVINE
            UltraToolbarsManager.Tools("tool_osn_sirovine_ext_external").SharedProps.Caption = str_UC_Admin_tool_osn_SIR_EXT_EXTERNAL

            ' The six group tools pair key and string suffixes one to one (pdv with GRUPE_PDV, pnp
            ' with GRUPE_PNP, and so on). Adding a group type means adding both a tool in the
            ' manager and a line here.
            UltraToolbarsManager.Tools("tool_osn_grupe_pdv").SharedProps.Caption = str_UC_Admin_tool_osn_GRUPE_PDV
            UltraToolbarsManager.Tools("tool_osn_grupe_pnp").SharedProps.Caption = str_UC_Admin_tool_osn_GRUPE_PNP
            UltraToolbarsManager.Tools("tool_osn_grupe_artikala").SharedProps.Caption = str_UC_Admin_tool_osn_GRUPE_ARTIKALA
            UltraToolbarsManager.Tools("tool_osn_grupe_sirovina").SharedProps.Caption = str_UC_Admin_tool_osn_GRUPE_SIROVINA
            UltraToolbarsManager.Tools("tool_osn_grupe_touch_screen").SharedProps.Caption = str_UC_Admin_tool_osn_GRUPE_TOUCH_SCREEN
            UltraToolbarsManager.Tools("tool_osn_grupe_smjene").SharedProps.Caption = str_UC_Admin_tool_osn_GRUPE_SMJENE

            ' The three partner tools follow the PARTNERI_ stem of the udd_osn_partneri caption,
            ' with a suffix for each partner type.
            UltraToolbarsManager.Tools("tool_osn_partneri_dobavljaci").SharedProps.Caption = str_UC_Admin_tool_osn_PARTNERI_DOBAVLJACI
            UltraToolbarsManager.Tools("tool_osn_partneri_tvrtke").SharedProps.Caption = str_UC_Admin_tool_osn_PARTNERI_TVRTKE
            UltraToolbarsManager.Tools("tool_osn_partneri_osobe").SharedProps.Caption = str_UC_Admin_tool_osn_PARTNERI_OSOBE

            ' The two notes tools drop napomene in their string names: napomene_list takes
            ' NARUDZBE_LIST and napomene_artikli takes NARUDZBE_ARTIKLI.
            UltraToolbarsManager.Tools("tool_osn_narudzbe_napomene_list").SharedProps.Caption = str_UC_Admin_tool_osn_NARUDZBE_LIST
            UltraToolbarsManager.Tools("tool_osn_narudzbe_napomene_artikli").SharedProps.Caption = str_UC_Admin_tool_osn_NARUDZBE_ARTIKLI
            ' The slijedovi key takes NARUDZBE_SLIJED, a singular stem for a plural key.
            UltraToolbarsManager.Tools("tool_osn_narudzbe_slijedovi").SharedProps.Caption = str_UC_Admin_tool_osn_NARUDZBE_SLIJED

            UltraToolbarsManager.Tools("tool_osn_terase_list").SharedProps.Caption = str_UC_Admin_tool_osn_TERASE_LIST
            UltraToolbarsManager.Tools("tool_osn_terase_stolovi").SharedProps.Caption = str_UC_Admin_tool_osn_TERASE_STOLOVI
            ' The two location keys and their strings use unrelated words. mjesta_otpreme takes
            ' LOKACIJE_UDALJENE and mjesta_izdavanja takes LOKACIJE_ISPORUKE, so searching by key
            ' will not lead to the string.
            UltraToolbarsManager.Tools("tool_osn_lokacije_mjesta_otpreme").SharedProps.Caption = str_UC_Admin_tool_osn_LOKACIJE_UDALJENE
            UltraToolbarsManager.Tools("tool_osn_lokacije_mjesta_izdavanja").SharedProps.Caption = str_UC_Admin_tool_osn_LOKACIJE_ISPORUKE

            ' Izvjestaji
            '---------------------------------------------------------------------------------------------------------
            UltraToolbarsManager.Tools("tool_izv_fin_dnev_Osnovno").SharedProps.Caption = str_UC_Admin_tool_izv_FIN_OSNOVNO
            ' The daily financial tools and the period ones below take the same eleven strings,
            ' pair by pair. A change to one of these strings renames both the daily and the period
            ' entry.
            UltraToolbarsManager.Tools("tool_izv_fin_dnev_Po_Konobarima").SharedProps.Caption = str_UC_Admin_tool_izv_FIN_PO_KONOBARIMA
            ' Waiter reports come in two forms, with and without a payment split. The _Placanja
            ' key takes the _PLACANJA string.
            UltraToolbarsManager.Tools("tool_izv_fin_dnev_Po_Konobarima_Placanja").SharedProps.Caption = str_UC_Admin_tool_izv_FIN_PO_KONOBARIMA_PLACANJA
            UltraToolbarsManager.Tools("tool_izv_fin_dnev_Po_Grupama_Artikala").SharedProps.Caption = str_UC_Admin_tool_izv_FIN_PO_GRUPAMA_ARTIKALA
            ' The key abbreviates to Kateg while the string spells out KATEGORIJI, so a text
            ' search for one will not find the other.
            UltraToolbarsManager.Tools("tool_izv_fin_dnev_Po_Kateg_Artikala").SharedProps.Caption = str_UC_Admin_tool_izv_FIN_PO_KATEGORIJI_ARTIKALA
            UltraToolbarsManager.Tools("tool_izv_fin_dnev_Po_Vrstama_Placanja").SharedProps.Caption = str_UC_Admin_tool_izv_FIN_PO_VRSTAMA_PLACANJA
            ' The payment-type report with taxes takes PO_VRSTAMA_PLACANJA_POREZI. The daily and
            ' period versions share this variable.
            UltraToolbarsManager.Tools("tool_izv_fin_dnev_Po_Vrstama_Placanja_Porezi").SharedProps.Caption = str_UC_Admin_tool_izv_FIN_PO_VRSTAMA_PLACANJA_POREZI
            UltraToolbarsManager.Tools("tool_izv_fin_dnev_Po_Kasama").SharedProps.Caption = str_UC_Admin_tool_izv_FIN_PO_KASAMA
            UltraToolbarsManager.Tools("tool_izv_fin_dnev_Po_Kasama_Placanja").SharedProps.Caption = str_UC_Admin_tool_izv_FIN_PO_KASAMA_PLACANJA
            UltraToolbarsManager.Tools("tool_izv_fin_dnev_Po_Smjenama").SharedProps.Caption = str_UC_Admin_tool_izv_FIN_PO_SMJENAMA
            ' The detailed shift key is plural (Po_Smjenama_Detaljno), but its string is the
            ' singular PO_SMJENI_DETALJNO. The period line that matches it uses the same variable.
            UltraToolbarsManager.Tools("tool_izv_fin_dnev_Po_Smjenama_Detaljno").SharedProps.Caption = str_UC_Admin_tool_izv_FIN_PO_SMJENI_DETALJNO

            ' These take the same strings as the daily block above, in the same order. Keep the
            ' two blocks aligned when adding a report so the daily and period menus read alike.
            UltraToolbarsManager.Tools("tool_izv_fin_period_Osnovno").SharedProps.Caption = str_UC_Admin_tool_izv_FIN_OSNOVNO
            ' Keys here differ from the daily block only by period in place of dnev. A tool added
            ' to one block without a line in the other keeps whatever caption it had in the
            ' manager.
            UltraToolbarsManager.Tools("tool_izv_fin_period_Po_Konobarima").SharedProps.Caption = str_UC_Admin_tool_izv_FIN_PO_KONOBARIMA
            UltraToolbarsManager.Tools("tool_izv_fin_period_Po_Konobarima_Placanja").SharedProps.Caption = str_UC_Admin_tool_izv_FIN_PO_KONOBARIMA_PLACANJA
            UltraToolbarsManager.Tools("tool_izv_fin_period_Po_Grupama_Artikala").SharedProps.Caption = str_UC_Admin_tool_izv_FIN_PO_GRUPAMA_ARTIKALA
            UltraToolbarsManager.Tools("tool_izv_fin_period_Po_Kateg_Artikala").SharedProps.Caption = str_UC_Admin_tool_izv_FIN_PO_KATEGORIJI_ARTIKALA
            UltraToolbarsManager.Tools("tool_izv_fin_period_Po_Vrstama_Placanja").SharedProps.Caption = str_UC_Admin_tool_izv_FIN_PO_VRSTAMA_PLACANJA
            UltraToolbarsManager.Tools("tool_izv_fin_period_Po_Vrstama_Placanja_Porezi").SharedProps.Caption = str_UC_Admin_tool_izv_FIN_PO_VRSTAMA_PLACANJA_POREZI
            UltraToolbarsManager.Tools("tool_izv_fin_period_Po_Kasama").SharedProps.Caption = str_UC_Admin_tool_izv_FIN_PO_KASAMA
            UltraToolbarsManager.Tools("tool_izv_fin_period_Po_Kasama_Placanja").SharedProps.Caption = str_UC_Admin_tool_izv_FIN_PO_KASAMA_PLACANJA
            UltraToolbarsManager.Tools("tool_izv_fin_period_Po_Smjenama").SharedProps.Caption = str_UC_Admin_tool_izv_FIN_PO_SMJENAMA
            ' This is the last of the eleven period tools. The material reports that follow are
            ' grouped the same way: daily first, then period.
            UltraToolbarsManager.Tools("tool_izv_fin_period_Po_Smjenama_Detaljno").SharedProps.Caption = str_UC_Admin_tool_izv_FIN_PO_SMJENI_DETALJNO

            ' The first eight tools here share their strings with the period block below. The
            ' AutoPrint tool is set only for the daily menu and has no period counterpart in this
            ' method.
            UltraToolbarsManager.Tools("tool_izv_mat_dnev_ProdaniArtikli").SharedProps.Caption = str_UC_Admin_tool_izv_MAT_PRODANI_ARTIKLI
            ' The four consumption tools share the UTROSAK_SIROVINE stem. They differ by suffix:
            ' none, by payment, without payment, and over all warehouse documents.
            UltraToolbarsManager.Tools("tool_izv_mat_dnev_UtrosakSirovine").SharedProps.Caption = str_UC_Admin_tool_izv_MAT_UTROSAK_SIROVINE
            UltraToolbarsManager.Tools("tool_izv_mat_dnev_UtrosakSirovine_Po_Placanju").SharedProps.Caption = str_UC_Admin_tool_izv_MAT_UTROSAK_SIROVINE_PO_PLACANJU
            UltraToolbarsManager.Tools("tool_izv_mat_dnev_UtrosakSirovine_Bez_Placanja").SharedProps.Caption = str_UC_Admin_tool_izv_MAT_UTROSAK_SIROVINE_BEZ_PLACANJA
            UltraToolbarsManager.Tools("tool_izv_mat_dnev_UtrosakSirovine_SviSkladDok").SharedProps.Caption = str_UC_Admin_tool_izv_MAT_UTROSAK_SIROVINE_SVI_SKLAD_DOK
            ' The filtered and by-group sales tools extend the PRODANI_ARTIKLI stem. The
            ' by-group-per-waiter tool adds _KONOBAR to the by-group string.
            UltraToolbarsManager.Tools("tool_izv_mat_dnev_ProdaniArtikli_Filtrirani").SharedProps.Caption = str_UC_Admin_tool_izv_MAT_PRODANI_ARTIKLI_FILTRIRANI
            UltraToolbarsManager.Tools("tool_izv_mat_dnev_ProdaniArtikli_PoGrupama").SharedProps.Caption = str_UC_Admin_tool_izv_MAT_PRODANI_ARTIKLI_PO_GRUPAMA
            UltraToolbarsManager.Tools("tool_izv_mat_dnev_ProdaniArtikli_PoGrupama_Konobar").SharedProps.Caption = str_UC_Admin_tool_izv_MAT_PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR
            ' This is set only once, for the daily key. Renaming the AUTOPRINT string affects this
            ' daily entry alone.
            UltraToolbarsManager.Tools("tool_izv_mat_dnev_ProdaniArtikli_AutoPrint").SharedProps.Caption = str_UC_Admin_tool_izv_MAT_PRODANI_ARTIKLI_AUTOPRINT

            ' These use the same strings as the first eight daily material tools, so the two menus
            ' show matching captions.
            UltraToolbarsManager.Tools("tool_izv_mat_period_ProdaniArtikli").SharedProps.Caption = str_UC_Admin_tool_izv_MAT_PRODANI_ARTIKLI
            ' These eight keys differ from the daily ones only by period in place of dnev. The
            ' strings match the daily lines one for one.
            UltraToolbarsManager.Tools("tool_izv_mat_period_UtrosakSirovine").SharedProps.Caption = str_UC_Admin_tool_izv_MAT_UTROSAK_SIROVINE
            UltraToolbarsManager.Tools("tool_izv_mat_period_UtrosakSirovine_Po_Placanju").SharedProps.Caption = str_UC_Admin_tool_izv_MAT_UTROSAK_SIROVINE_PO_PLACANJU
            UltraToolbarsManager.Tools("tool_izv_mat_period_UtrosakSirovine_Bez_Placanja").SharedProps.Caption = str_UC_Admin_tool_izv_MAT_UTROSAK_SIROVINE_BEZ_PLACANJA
            UltraToolbarsManager.Tools("tool_izv_mat_period_UtrosakSirovine_SviSkladDok").SharedProps.Caption = str_UC_Admin_tool_izv_MAT_UTROSAK_SIROVINE_SVI_SKLAD_DOK
            UltraToolbarsManager.Tools("tool_izv_mat_period_ProdaniArtikli_Filtrirani").SharedProps.Caption = str_UC_Admin_tool_izv_MAT_PRODANI_ARTIKLI_FILTRIRANI
            UltraToolbarsManager.Tools("tool_izv_mat_period_ProdaniArtikli_PoGrupama").SharedProps.Caption = str_UC_Admin_tool_izv_MAT_PRODANI_ARTIKLI_PO_GRUPAMA
            ' This is the last period material tool. The daily block has one extra tool
            ' (AutoPrint), so the blocks are eight plus one against eight.
            UltraToolbarsManager.Tools("tool_izv_mat_period_ProdaniArtikli_PoGrupama_Konobar").SharedProps.Caption = str_UC_Admin_tool_izv_MAT_PRODANI_ARTIKLI_PO_GRUPAMA_KONOBAR

            ' Pos tool keys and strings do not share suffixes. For example, mjesecni_prometi takes
            ' SPECIFICNA_PROMET_PO_MJESECIMA, and rang_lista_prodaje takes SPECIFICNA_TOP_ARTIKLI.
            UltraToolbarsManager.Tools("tool_izv_pos_PorezNaPotrosnju").SharedProps.Caption = str_UC_Admin_tool_izv_SPECIFICNA_POREZ_NA_POTROSNJU
            UltraToolbarsManager.Tools("tool_izv_pos_mjesecni_prometi").SharedProps.Caption = str_UC_Admin_tool_izv_SPECIFICNA_PROMET_PO_MJESECIMA
            UltraToolbarsManager.Tools("tool_izv_pos_profit").SharedProps.Caption = str_UC_Admin_tool_izv_SPECIFICNA_PROFIT
            UltraToolbarsManager.Tools("tool_izv_pos_Prodaja_Po_Satima").SharedProps.Caption = str_UC_Admin_tool_izv_SPECIFICNA_PRODAJA_PO_SATIMA
            ' This pos tool takes a string without the SPECIFICNA_ stem, unlike its neighbours.
            ' Search the izv_ family, not izv_SPECIFICNA_, when changing it.
            UltraToolbarsManager.Tools("tool_izv_pos_prodaja_artikla_po_danima").SharedProps.Caption = str_UC_Admin_tool_izv_PRODAJA_ARTIKLA_PO_DANIMA

            UltraToolbarsManager.Tools("tool_izv_pos_knjiga_izlaznih_racuna").SharedProps.Caption = str_UC_Admin_tool_izv_SPECIFICNA_KNJIGA_IZLAZNIH_RACUNA

            UltraToolbarsManager.Tools("tool_izv_pos_rang_lista_prodaje").SharedProps.Caption = str_UC_Admin_tool_izv_SPECIFICNA_TOP_ARTIKLI

            ' The five day-book tools build their strings on KNJIGA_DNEVNIH_PROMETA. Two of them
            ' split payments into basic and system variants (_OSNOVNO and _SISTEMSKO).
            UltraToolbarsManager.Tools("tool_izv_KnjigaDnevnihPrometa_Osnovno").SharedProps.Caption = str_UC_Admin_tool_izv_KNJIGA_DNEVNIH_PROMETA_OSNOVNO
            UltraToolbarsManager.Tools("tool_izv_KnjigaDnevnihPrometa_PoPorezima").SharedProps.Caption = str_UC_Admin_tool_izv_KNJIGA_DNEVNIH_PROMETA_PO_POREZIMA
            UltraToolbarsManager.Tools("tool_izv_KnjigaDnevnihPrometa_PoPlacanjima_Osnovno").SharedProps.Caption = str_UC_Admin_tool_izv_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA_OSNOVNO
            UltraToolbarsManager.Tools("tool_izv_KnjigaDnevnihPrometa_PoPlacanjima_Sistemsko").SharedProps.Caption = str_UC_Admin_tool_izv_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA_SISTEMSKO
            ' The key joins PoPlacanjimaPorezima into one word, while the string separates it as
            ' PO_PLACANJIMA_POREZIMA.
            UltraToolbarsManager.Tools("tool_izv_KnjigaDnevnihPrometa_PoPlacanjimaPorezima").SharedProps.Caption = str_UC_Admin_tool_izv_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA_POREZIMA

            ' Tip reports come as daily and periodic, each with and without a per-waiter variant.
            ' The _Konobar keys take the _KONOBAR strings.
            UltraToolbarsManager.Tools("tool_izv_Napojnice_DnevniIzvjestaj").SharedProps.Caption = str_UC_Admin_tool_izv_NAPOJNICE_DNEVNI_IZVJESTAJ
            UltraToolbarsManager.Tools("tool_izv_Napojnice_PeriodicniIzvjestaj").SharedProps.Caption = str_UC_Admin_tool_izv_NAPOJNICE_PERIODICNI_IZVJESTAJ
            UltraToolbarsManager.Tools("tool_izv_Napojnice_DnevniIzvjestaj_Konobar").SharedProps.Caption = str_UC_Admin_tool_izv_NAPOJNICE_DNEVNI_IZVJESTAJ_KONOBAR
            UltraToolbarsManager.Tools("tool_izv_Napojnice_PeriodicniIzvjestaj_Konobar").SharedProps.Caption = str_UC_Admin_tool_izv_NAPOJNICE_PERIODICNI_IZVJESTAJ_KONOBAR


            ' The turnover-and-tips keys use Dnevno and Period. The matching strings use
            ' DNEVNI_IZVJESTAJ and PERIODICNI_IZVJESTAJ.
            UltraToolbarsManager.Tools("tool_izv_Promet_I_Napojnice_Dnevno").SharedProps.Caption = str_UC_Admin_tool_izv_PROMET_I_NAPOJNICE_DNEVNI_IZVJESTAJ
            UltraToolbarsManager.Tools("tool_izv_Promet_I_Napojnice_Period").SharedProps.Caption = str_UC_Admin_tool_izv_PROMET_I_NAPOJNICE_PERIODICNI_IZVJESTAJ
            UltraToolbarsManager.Tools("tool_izv_Promet_I_Napojnice_Konobar_Dnevno").SharedProps.Caption = str_UC_Admin_tool_izv_PROMET_I_NAPOJNICE_DNEVNI_IZVJESTAJ_KONOBAR
            UltraToolbarsManager.Tools("tool_izv_Promet_I_Napojnice_Konobar_Period").SharedProps.Caption = str_UC_Admin_tool_izv_PROMET_I_NAPOJNICE_PERIODICNI_IZVJESTAJ_KONOBAR

            ' These tools take str_UC_Admin_tool_racuni_ strings, the family used for the receipt
            ' buttons above, even though they come after the report section. By string name, the
            ' DETALJNA ones go with udd_preg_detaljna_lista and the RADNI ones with
            ' udd_preg_radni_racuni.
            UltraToolbarsManager.Tools("tool_racuni_detail_dnevno").SharedProps.Caption = str_UC_Admin_tool_racuni_DETALJNA_DNEVNO
            ' The detail tools cover day, period, time and numbers, each with its own DETALJNA_
            ' string.
            UltraToolbarsManager.Tools("tool_racuni_detail_period").SharedProps.Caption = str_UC_Admin_tool_racuni_DETALJNA_PERIOD
            UltraToolbarsManager.Tools("tool_racuni_detail_vrijeme").SharedProps.Caption = str_UC_Admin_tool_racuni_DETALJNA_VRIJEME
            UltraToolbarsManager.Tools("tool_racuni_detail_brojevi").SharedProps.Caption = str_UC_Admin_tool_racuni_DETALJNA_BROJEVI

            ' The fis keys (nepotpisani, paragon, naknadno_dostavljeni) take the RADNI_ strings
            ' NEPOTPISANI, PARAGON and NAKNADNO. Here the key words and string suffixes mostly
            ' line up.
            UltraToolbarsManager.Tools("tool_racuni_fis_nepotpisani").SharedProps.Caption = str_UC_Admin_tool_racuni_RADNI_NEPOTPISANI
            UltraToolbarsManager.Tools("tool_racuni_fis_paragon").SharedProps.Caption = str_UC_Admin_tool_racuni_RADNI_PARAGON
            UltraToolbarsManager.Tools("tool_racuni_fis_naknadno_dostavljeni").SharedProps.Caption = str_UC_Admin_tool_racuni_RADNI_NAKNADNO

            ' Racuni Specificno
            UltraToolbarsManager.Tools("tool_racuni_popust").SharedProps.Caption = str_UC_Admin_tool_racuni_POPUST

            'Skladiste
            '---------------------------------------------------------------------------------------------------------
            UltraToolbarsManager.Tools("tool_sklad_primke_upis").SharedProps.Caption = str_UC_Admin_tool_sklad_PRIMKE_UPIS
            ' Receipts, write-offs and issue notes each have three tools: entry (_upis), own list
            ' (_list) and full list (_list_all). The strings follow as _UPIS, _LISTA and
            ' _LISTA_ALL.
            UltraToolbarsManager.Tools("tool_sklad_primke_list").SharedProps.Caption = str_UC_Admin_tool_sklad_PRIMKE_LISTA
            UltraToolbarsManager.Tools("tool_sklad_primke_list_all").SharedProps.Caption = str_UC_Admin_tool_sklad_PRIMKE_LISTA_ALL

            UltraToolbarsManager.Tools("tool_sklad_otpis_upis").SharedProps.Caption = str_UC_Admin_tool_sklad_OTPIS_UPIS
            UltraToolbarsManager.Tools("tool_sklad_otpis_list").SharedProps.Caption = str_UC_Admin_tool_sklad_OTPIS_LISTA
            UltraToolbarsManager.Tools("tool_sklad_otpis_list_all").SharedProps.Caption = str_UC_Admin_tool_sklad_OTPIS_LISTA_ALL

            UltraToolbarsManager.Tools("tool_sklad_izdatnice_upis").SharedProps.Caption = str_UC_Admin_tool_sklad_IZDATNICE_UPIS
            UltraToolbarsManager.Tools("tool_sklad_izdatnice_list").SharedProps.Caption = str_UC_Admin_tool_sklad_IZDATNICE_LISTA
            UltraToolbarsManager.Tools("tool_sklad_izdatnice_list_all").SharedProps.Caption = str_UC_Admin_tool_sklad_IZDATNICE_LISTA_ALL

            ' Inventory has only entry and list tools, with no _list_all counterpart. Its strings
            ' use the plural INVENTURE_ stem.
            UltraToolbarsManager.Tools("tool_sklad_inventure_upis").SharedProps.Caption = str_UC_Admin_tool_sklad_INVENTURE_UPIS
            UltraToolbarsManager.Tools("tool_sklad_inventure_list").SharedProps.Caption = str_UC_Admin_tool_sklad_INVENTURE_LISTA

            ' Current (_trenutno) and history (_povijest) views are set for both basic and
            ' detailed stock. Each takes the stock control's stem plus _TRENUTNO or _POVIJEST.
            UltraToolbarsManager.Tools("tool_sklad_stanje_osnovno_trenutno").SharedProps.Caption = str_UC_Admin_tool_sklad_SKLADISTE_STANJE_OSNOVNO_TRENUTNO
            UltraToolbarsManager.Tools("tool_sklad_stanje_osnovno_povijest").SharedProps.Caption = str_UC_Admin_tool_sklad_SKLADISTE_STANJE_OSNOVNO_POVIJEST

            UltraToolbarsManager.Tools("tool_sklad_stanje_detaljno_trenutno").SharedProps.Caption = str_UC_Admin_tool_sklad_SKLADISTE_STANJE_DETALJNO_TRENUTNO
            UltraToolbarsManager.Tools("tool_sklad_stanje_detaljno_povijest").SharedProps.Caption = str_UC_Admin_tool_sklad_SKLADISTE_STANJE_DETALJNO_POVIJEST

            UltraToolbarsManager.Tools("tool_sklad_kalkulacija_artikala").SharedProps.Caption = str_UC_Admin_tool_sklad_KALKULACIJA_ARTIKALA
            ' The singular key kalkulacija_artikla takes KALKULACIJA_SPECIFICNOG_ARTIKLA. The
            ' plural key above takes KALKULACIJA_ARTIKALA.
            UltraToolbarsManager.Tools("tool_sklad_kalkulacija_artikla").SharedProps.Caption = str_UC_Admin_tool_sklad_KALKULACIJA_SPECIFICNOG_ARTIKLA
            UltraToolbarsManager.Tools("tool_sklad_nabava_utrosak").SharedProps.Caption = str_UC_Admin_tool_sklad_NABAVA_UTROSAK


            ' These two card tools are set in the reverse of their string order: the multi-PDF
            ' card first, then the single card.
            UltraToolbarsManager.Tools("tool_sklad_kartica_sirovina_multi_pdf").SharedProps.Caption = str_UC_Admin_tool_sklad_KARTICA_SIROVINA_MULTI_PDF
            UltraToolbarsManager.Tools("tool_sklad_kartica_sirovine").SharedProps.Caption = str_UC_Admin_tool_sklad_KARTICA_SIROVINE

            ' The six warehouse tool keys use short forms, such as neuskladjene, nabutr and
            ' rekalk_sklad_dok. Their strings spell these out, for example
            ' REKALKULACIJA_SKLADISNIH_DOKUMENATA.
            UltraToolbarsManager.Tools("tool_sklad_alati_neuskladjene_sirovine").SharedProps.Caption = str_UC_Admin_tool_sklad_NEUSKLADENE_SIROVINE
            UltraToolbarsManager.Tools("tool_sklad_alati_auto_korekcija_normativa").SharedProps.Caption = str_UC_Admin_tool_sklad_AUTO_KOREKCIJA_NORMATIVA
            UltraToolbarsManager.Tools("tool_sklad_alati_pocetno_stanje_arhiva").SharedProps.Caption = str_UC_Admin_tool_sklad_POCETNO_STANJE_ARHIVA
            UltraToolbarsManager.Tools("tool_sklad_alati_analiza_skladista").SharedProps.Caption = str_UC_Admin_tool_sklad_ANALIZA_SKLADISTA
            UltraToolbarsManager.Tools("tool_sklad_alati_analiza_nabutr_skladiste").SharedProps.Caption = str_UC_Admin_tool_sklad_ANALIZA_NAB_UTR_SKLADISTE
            UltraToolbarsManager.Tools("tool_sklad_alati_rekalk_sklad_dok").SharedProps.Caption = str_UC_Admin_tool_sklad_REKALKULACIJA_SKLADISNIH_DOKUMENATA

            ' Management
            '---------------------------------------------------------------------------------------------------------
            UltraToolbarsManager.Tools("tool_manag_rac_uredivanje_storniranje").SharedProps.Caption = str_UC_Admin_tool_man_RACUN_STORNIRANJE
            ' The three receipt-editing tools share the rac_uredivanje_ key stem. Their strings do
            ' not: two use RACUN_ and the card payment one uses KARTICNO_PLACANJE.
            UltraToolbarsManager.Tools("tool_manag_rac_uredivanje_izmjena_placanja").SharedProps.Caption = str_UC_Admin_tool_man_RACUN_IZMJENA_PLACANJA
            UltraToolbarsManager.Tools("tool_manag_rac_uredivanje_karticno_placanje").SharedProps.Caption = str_UC_Admin_tool_man_KARTICNO_PLACANJE

            UltraToolbarsManager.Tools("tool_manag_rezervacije_dnevni_prikaz").SharedProps.Caption = str_UC_Admin_tool_man_REZERVACIJE_STOLOVA_DNEVNO
            UltraToolbarsManager.Tools("tool_manag_rezervacije_period").SharedProps.Caption = str_UC_Admin_tool_man_REZERVACIJE_STOLOVA_PERIOD

            ' The three fiscal receipt tools take FISK_ strings. The paragon-number entry tool
            ' takes FISK_UNOS_PARAGON_BROJEVA.
            UltraToolbarsManager.Tools("tool_manag_fisk_dostava_nepotpisanih_racuna").SharedProps.Caption = str_UC_Admin_tool_man_FISK_DOSTAVA_NEPOTPISANIH_RACUNA
            UltraToolbarsManager.Tools("tool_manag_fisk_dostava_odabranog_racuna").SharedProps.Caption = str_UC_Admin_tool_man_FISK_DOSTAVA_ODABRANOG_RACUNA
            UltraToolbarsManager.Tools("tool_manag_fisk_unos_paragon_brojeva").SharedProps.Caption = str_UC_Admin_tool_man_FISK_UNOS_PARAGON_BROJEVA

            ' The fiscal tip keys shorten to nepotpisanih and odabranog. Their strings spell out
            ' NEPOTPISANIH_NAPOJNICA and ODABRANE_NAPOJNICE.
            UltraToolbarsManager.Tools("tool_manag_fisk_nap_dostava_nepotpisanih").SharedProps.Caption = str_UC_Admin_tool_man_FISK_DOSTAVA_NEPOTPISANIH_NAPOJNICA
            UltraToolbarsManager.Tools("tool_manag_fisk_nap_dostava_odabranog").SharedProps.Caption = str_UC_Admin_tool_man_FISK_DOSTAVA_ODABRANE_NAPOJNICE

            ' The consumption tools list, charge, and show item and material use. The last two
            ' take UTROSAK_ strings that end in PO_KONZUMACIJAMA.
            UltraToolbarsManager.Tools("tool_manag_konzumacije_lista").SharedProps.Caption = str_UC_Admin_tool_man_KONZUMACIJE_LISTA
            UltraToolbarsManager.Tools("tool_manag_konzumacije_naplata").SharedProps.Caption = str_UC_Admin_tool_man_KONZUMACIJE_NAPLATA
            UltraToolbarsManager.Tools("tool_manag_konzumacije_utrosak_artikala").SharedProps.Caption = str_UC_Admin_tool_man_UTROSAK_ARTIKALA_PO_KONZUMACIJAMA
            UltraToolbarsManager.Tools("tool_manag_konzumacije_utrosak_sirovina").SharedProps.Caption = str_UC_Admin_tool_man_UTROSAK_SIROVINA_PO_KONZUMACIJAMA


            ' The order list tool takes LISTA_NARUDZBI. The five usage tools below it take
            ' UTROSAK_ strings that end in PO_NARUDZBAMA, with RAZLIKA and RAZLIKA_FULL variants.
            UltraToolbarsManager.Tools("tool_manag_narudzbe_lista").SharedProps.Caption = str_UC_Admin_tool_man_LISTA_NARUDZBI
            UltraToolbarsManager.Tools("tool_manag_narudzbe_utrosak_artikala").SharedProps.Caption = str_UC_Admin_tool_man_UTROSAK_ARTIKALA_PO_NARUDZBAMA
            UltraToolbarsManager.Tools("tool_manag_narudzbe_utrosak_artikala_razlika").SharedProps.Caption = str_UC_Admin_tool_man_UTROSAK_ARTIKALA_PO_NARUDZBAMA_RAZLIKA
            ' The _full key takes the string ending in RAZLIKA_FULL, which extends the RAZLIKA
            ' string set just above it.
            UltraToolbarsManager.Tools("tool_manag_narudzbe_utrosak_artikala_razlika_full").SharedProps.Caption = str_UC_Admin_tool_man_UTROSAK_ARTIKALA_PO_NARUDZBAMA_RAZLIKA_FULL
            UltraToolbarsManager.Tools("tool_manag_narudzbe_utrosak_sirovina").SharedProps.Caption = str_UC_Admin_tool_man_UTROSAK_SIROVINA_PO_NARUDZBAMA
            UltraToolbarsManager.Tools("tool_manag_narudzbe_utrosak_sirovina_razlika").SharedProps.Caption = str_UC_Admin_tool_man_UTROSAK_SIROVINA_PO_NARUDZBAMA_RAZLIKA

            UltraToolbarsManager.Tools("tool_manag_napojnice_izdavanje").SharedProps.Caption = str_UC_Admin_tool_man_NAPOJNICE_IZDAVANJE

            ' The list key ending in bpos takes E_RACUNI_PERIOD and the waiting-list key takes
            ' E_RACUNI_CEKANJE, so the key words do not predict the string.
            UltraToolbarsManager.Tools("tool_manag_e_racuni_lista_bpos").SharedProps.Caption = str_UC_Admin_tool_man_E_RACUNI_PERIOD
            UltraToolbarsManager.Tools("tool_manag_e_racuni_lista_cekanje").SharedProps.Caption = str_UC_Admin_tool_man_E_RACUNI_CEKANJE
            UltraToolbarsManager.Tools("tool_manag_e_racuni_transracuni_tvrtka").SharedProps.Caption = str_UC_Admin_tool_man_E_RACUNI_TRANS_RACUNI_ZA_TVRTKE
            UltraToolbarsManager.Tools("tool_manag_e_racuni_posrednik").SharedProps.Caption = str_UC_Admin_tool_man_E_RACUNI_POSREDNIK


            ' Servis
            '---------------------------------------------------------------------------------------------------------
            UltraToolbarsManager.Tools("tool_ser_pod_ext_uredaji").SharedProps.Caption = str_UC_Admin_tool_ser_POD_EXT
            ' Each device tool adds one suffix to the tool_ser_pod_ext_uredaji key set just above.
            ' Their strings add a matching suffix to POD_EXT.
            UltraToolbarsManager.Tools("tool_ser_pod_ext_uredaji_barcode").SharedProps.Caption = str_UC_Admin_tool_ser_POD_EXT_BAR_CODE_CITAC
            UltraToolbarsManager.Tools("tool_ser_pod_ext_uredaji_kartica_konobari").SharedProps.Caption = str_UC_Admin_tool_ser_POD_EXT_KARTICE_KONOBARI
            UltraToolbarsManager.Tools("tool_ser_pod_ext_uredaji_display_kupac").SharedProps.Caption = str_UC_Admin_tool_ser_POD_EXT_DISPLAY_KUPAC
            UltraToolbarsManager.Tools("tool_ser_pod_ext_uredaji_vaga").SharedProps.Caption = str_UC_Admin_tool_ser_POD_EXT_VAGA

            UltraToolbarsManager.Tools("tool_ser_pod_ext_blue_pos").SharedProps.Caption = str_UC_Admin_tool_ser_POD_EXT_SUSTAVI_BLUEPOS
            UltraToolbarsManager.Tools("tool_ser_pod_ext_blue_pos_lista_baza").SharedProps.Caption = str_UC_Admin_tool_ser_POD_EXT_SUSTAVI_BLUEPOS_LISTA_BAZA
            UltraToolbarsManager.Tools("tool_ser_pod_ext_blue_pos_export").SharedProps.Caption = str_UC_Admin_tool_ser_POD_EXT_EXTERNI_SUSTAVI_BLUEPOS_EXPORT

            ' The Android run starts with the bare key and then sets four keys that extend it.
            ' Each string extends POD_ANDROID in the same way.
            UltraToolbarsManager.Tools("tool_ser_pod_android").SharedProps.Caption = str_UC_Admin_tool_ser_POD_ANDROID
            UltraToolbarsManager.Tools("tool_ser_pod_android_server").SharedProps.Caption = str_UC_Admin_tool_ser_POD_ANDROID_SERVER
            UltraToolbarsManager.Tools("tool_ser_pod_android_klijenti").SharedProps.Caption = str_UC_Admin_tool_ser_POD_ANDROID_KLIJENTI
            UltraToolbarsManager.Tools("tool_ser_pod_android_postavke").SharedProps.Caption = str_UC_Admin_tool_ser_POD_ANDROID_POSTAVKE
            UltraToolbarsManager.Tools("tool_ser_pod_android_printer").SharedProps.Caption = str_UC_Admin_tool_ser_POD_ANDROID_PRINTER

            ' The fiscal settings run uses POD_FIS strings. The production certificate key
            ' (certifikat_prod) takes POSLUZITELJSKI_CERTIFIKAT, and interni_akt takes
            ' ISPIS_INTERNOG_AKTA.
            UltraToolbarsManager.Tools("tool_ser_pod_fisk").SharedProps.Caption = str_UC_Admin_tool_ser_POD_FIS
            UltraToolbarsManager.Tools("tool_ser_pod_fisk_postavke").SharedProps.Caption = str_UC_Admin_tool_ser_POD_FIS_PODESAVANJE
            UltraToolbarsManager.Tools("tool_ser_pod_fisk_certifikat").SharedProps.Caption = str_UC_Admin_tool_ser_POD_FIS_CERTIFIKAT
            UltraToolbarsManager.Tools("tool_ser_pod_fisk_certifikat_prod").SharedProps.Caption = str_UC_Admin_tool_ser_POD_FIS_POSLUZITELJSKI_CERTIFIKAT
            UltraToolbarsManager.Tools("tool_ser_pod_fisk_status").SharedProps.Caption = str_UC_Admin_tool_ser_POD_FIS_STATUS
            UltraToolbarsManager.Tools("tool_ser_pod_fisk_interni_akt").SharedProps.Caption = str_UC_Admin_tool_ser_POD_FIS_ISPIS_INTERNOG_AKTA

            ' The email run has one recipients tool, three sender tools (custom, predefined, send
            ' settings) and one text tool. All take POD_EMAIL_ strings.
            UltraToolbarsManager.Tools("tool_ser_pod_email").SharedProps.Caption = str_UC_Admin_tool_ser_POD_EMAIL
            UltraToolbarsManager.Tools("tool_ser_pod_email_recipients").SharedProps.Caption = str_UC_Admin_tool_ser_POD_EMAIL_RECIPIENTS
            UltraToolbarsManager.Tools("tool_ser_pod_email_senders_prilagodeni").SharedProps.Caption = str_UC_Admin_tool_ser_POD_EMAIL_SENDER_PRILAGODENI
            UltraToolbarsManager.Tools("tool_ser_pod_email_senders_predefined").SharedProps.Caption = str_UC_Admin_tool_ser_POD_EMAIL_SENDER_PREDEFINED
            UltraToolbarsManager.Tools("tool_ser_pod_email_senders_postavke_slanja").SharedProps.Caption = str_UC_Admin_tool_ser_POD_EMAIL_SENDER_POSTAVKE_SLANJA
            UltraToolbarsManager.Tools("tool_ser_pod_email_text").SharedProps.Caption = str_UC_Admin_tool_ser_POD_EMAIL_TEXT

            ' The auto-task tools take AUTO_ strings that sit beside the AUTO_ZADACI caption of
            ' udd_ser_auto_zadaci.
            UltraToolbarsManager.Tools("tool_ser_auto_zadaci_sys_popust").SharedProps.Caption = str_UC_Admin_tool_ser_AUTO_SISTEMSKI_POPUST
            UltraToolbarsManager.Tools("tool_ser_auto_zadaci_ulaz_izlaz_u_pdv").SharedProps.Caption = str_UC_Admin_tool_ser_AUTO_ULAZ_IZLAZ_PDV
            UltraToolbarsManager.Tools("tool_ser_auto_zadaci_zamjena_sirovine").SharedProps.Caption = str_UC_Admin_tool_ser_AUTO_ZAMJENA_SIROVINE

            ' Both additional-report tools take strings without the DOD_IZVJ stem used in their
            ' keys: POKRETANJE_PROGRAMA and POVIJEST_AKTIVNOSTI.
            UltraToolbarsManager.Tools("tool_ser_dod_izvj_pokretanje_programa").SharedProps.Caption = str_UC_Admin_tool_ser_POKRETANJE_PROGRAMA
            UltraToolbarsManager.Tools("tool_ser_dod_izvj_povijest_aktivnosti").SharedProps.Caption = str_UC_Admin_tool_ser_POVIJEST_AKTIVNOSTI

            ' The print settings run covers layouts for four documents, print options, three
            ' printers and the company logo. Every string extends POD_ISPIS.
            UltraToolbarsManager.Tools("tool_ser_pod_ispisa").SharedProps.Caption = str_UC_Admin_tool_ser_POD_ISPIS
            UltraToolbarsManager.Tools("tool_ser_pod_ispisa_izgled_racuna").SharedProps.Caption = str_UC_Admin_tool_ser_POD_ISPIS_IZGLED_RACUNA
            UltraToolbarsManager.Tools("tool_ser_pod_ispisa_izgled_ponude").SharedProps.Caption = str_UC_Admin_tool_ser_POD_ISPIS_IZGLED_PONUDE
            UltraToolbarsManager.Tools("tool_ser_pod_ispisa_izgled_narudzbe").SharedProps.Caption = str_UC_Admin_tool_ser_POD_ISPIS_IZGLED_NARUDZBE
            UltraToolbarsManager.Tools("tool_ser_pod_ispisa_izgled_konzumacije").SharedProps.Caption = str_UC_Admin_tool_ser_POD_ISPIS_IZGLED_KONZUMACIJE
            UltraToolbarsManager.Tools("tool_ser_pod_ispisa_opcije_ispisa").SharedProps.Caption = str_UC_Admin_tool_ser_POD_ISPIS_OPCIJE
            UltraToolbarsManager.Tools("tool_ser_pod_ispisa_printer_racun").SharedProps.Caption = str_UC_Admin_tool_ser_POD_ISPIS_PRINTER_RACUN
            ' This A4 receipt printer entry extends the receipt printer string just above it. Each
            ' has its own variable.
            UltraToolbarsManager.Tools("tool_ser_pod_ispisa_printer_racun_a4").SharedProps.Caption = str_UC_Admin_tool_ser_POD_ISPIS_PRINTER_RACUN_A4
            UltraToolbarsManager.Tools("tool_ser_pod_ispisa_printer_narudzba").SharedProps.Caption = str_UC_Admin_tool_ser_POD_ISPIS_PRINTER_NARUDZBE
            UltraToolbarsManager.Tools("tool_ser_pod_ispisa_logo_tvrtke").SharedProps.Caption = str_UC_Admin_tool_ser_POD_ISPIS_LOGO

            ' The info key azuriranje, two lines down, takes POD_DOD_AZURIRANJE from the
            ' additional-settings family, not an INFO_ string.
            UltraToolbarsManager.Tools("tool_ser_info_Kalendar").SharedProps.Caption = str_UC_Admin_tool_ser_INFO_KALENDAR
            UltraToolbarsManager.Tools("tool_ser_info_Kalkulator").SharedProps.Caption = str_UC_Admin_tool_ser_INFO_KALKULATOR
            UltraToolbarsManager.Tools("tool_ser_info_azuriranje").SharedProps.Caption = str_UC_Admin_tool_ser_POD_DOD_AZURIRANJE

            ' The working-settings strings use POD_RADA_. Four of them add PRAVA (rights), while
            ' the rest do not, even where the keys look alike.
            UltraToolbarsManager.Tools("tool_ser_pod_rada").SharedProps.Caption = str_UC_Admin_tool_ser_POD_RADA
            UltraToolbarsManager.Tools("tool_ser_pod_rada_prava_konobar").SharedProps.Caption = str_UC_Admin_tool_ser_POD_RADA_PRAVA_KONOBAR
            UltraToolbarsManager.Tools("tool_ser_pod_rada_prava_voditelj").SharedProps.Caption = str_UC_Admin_tool_ser_POD_RADA_PRAVA_VODITELJ
            UltraToolbarsManager.Tools("tool_ser_pod_rada_osnovno").SharedProps.Caption = str_UC_Admin_tool_ser_POD_RADA_PRAVA_OSNOVNO
            UltraToolbarsManager.Tools("tool_ser_pod_rada_narudzbe").SharedProps.Caption = str_UC_Admin_tool_ser_POD_RADA_PRAVA_NARUDZBE
            UltraToolbarsManager.Tools("tool_ser_pod_rada_konzumacija").SharedProps.Caption = str_UC_Admin_tool_ser_POD_RADA_KONZUMACIJA
            UltraToolbarsManager.Tools("tool_ser_pod_rada_racuni").SharedProps.Caption = str_UC_Admin_tool_ser_POD_RADA_RACUNI
            UltraToolbarsManager.Tools("tool_ser_pod_rada_napojnice").SharedProps.Caption = str_UC_Admin_tool_ser_POD_RADA_NAPOJNICE
            UltraToolbarsManager.Tools("tool_ser_pod_rada_tablica_racun").SharedProps.Caption = str_UC_Admin_tool_ser_POD_RADA_TABLICA_ZA_RACUN


            ' The system settings run sets the parent key and two extensions, basic and waiter
            ' activity.
            UltraToolbarsManager.Tools("tool_ser_pod_sys").SharedProps.Caption = str_UC_Admin_tool_ser_POD_SYS
            UltraToolbarsManager.Tools("tool_ser_pod_sys_osnovno").SharedProps.Caption = str_UC_Admin_tool_ser_POD_SYS_OSNOVNO
            UltraToolbarsManager.Tools("tool_ser_pod_sys_aktivnost_konobara").SharedProps.Caption = str_UC_Admin_tool_ser_POD_SYS_AKTIVNOST_KONOBARA

            ' The external-systems run mixes string families. Some take EXTERNI_SUSTAVI_, one
            ' takes POD_EXT_EXTERNI_SUSTAVI_, and the e-invoice ones follow on the next lines.
            UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi").SharedProps.Caption = str_UC_Admin_tool_ser_EXTERNI_SUSTAVI
            UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi_lanrera").SharedProps.Caption = str_UC_Admin_tool_ser_EXTERNI_SUSTAVI_LANRERA
            UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi_gocrypto").SharedProps.Caption = str_UC_Admin_tool_ser_EXTERNI_SUSTAVI_GOCRYPTO
            UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi_solvevo").SharedProps.Caption = str_UC_Admin_tool_ser_EXTERNI_SUSTAVI_SOLVEVO
            UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi_qrkod_cjenik").SharedProps.Caption = str_UC_Admin_tool_ser_POD_EXT_EXTERNI_SUSTAVI_QR_KOD_CJENIK

            ' The e-invoice tools share the eracun key stem. Their strings are not uniform, and
            ' one of them uses the POD_EXT_EXTERNI_SUSTAVI_ prefix.
            UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi_eracun").SharedProps.Caption = str_UC_Admin_tool_ser_EXTERNI_SUSTAVI_E_RACUN
            UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi_eracun_mojeracun").SharedProps.Caption = str_UC_Admin_tool_ser_EXTERNI_SUSTAVI_MOJ_E_RACUN
            UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi_eracun_eposlovanje").SharedProps.Caption = str_UC_Admin_tool_ser_EXTERNI_SUSTAVI_EPOSLOVANJE
            UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi_eracun_ieracun").SharedProps.Caption = str_UC_Admin_tool_ser_POD_EXT_EXTERNI_SUSTAVI_IE_RACUNI
            UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi_eracun_posrednik").SharedProps.Caption = str_UC_Admin_tool_ser_EXTERNI_SUSTAVI_E_RACUN_POSREDNIK
            UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi_eracun_podesavanje").SharedProps.Caption = str_UC_Admin_tool_ser_EXTERNI_SUSTAVI_E_RACUN_POSTAVKE
            ' The bookkeeping tool and its reports tool take KNJIGOVODSTVO and
            ' KNJIGOVODSTVO_IZVJESTAJI.
            UltraToolbarsManager.Tools("tool_ser_pod_ext_knjigovodstvo").SharedProps.Caption = str_UC_Admin_tool_ser_KNJIGOVODSTVO
            UltraToolbarsManager.Tools("tool_ser_pod_ext_knjigovodstvo_izvjestaji").SharedProps.Caption = str_UC_Admin_tool_ser_KNJIGOVODSTVO_IZVJESTAJI
            ' The external functions tool takes EXTERNE_FUNKCIJE. The two ext_sustavi keys after
            ' it take strings from this EXTERNE_FUNKCIJE family, not from EXTERNI_SUSTAVI.
            UltraToolbarsManager.Tools("tool_ser_pod_ext_funkcije").SharedProps.Caption = str_UC_Admin_tool_ser_EXTERNE_FUNKCIJE
            UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi_belnerio").SharedProps.Caption = str_UC_Admin_tool_ser_EXTERNE_FUNKCIJE_BELNERIO
            UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi_calvatec").SharedProps.Caption = str_UC_Admin_tool_ser_EXTERNE_FUNKCIJE_CALVATEC

            ' The card run sets a parent, a provider entry and its work entry. The reports key and
            ' one provider report follow, all with EXT_ strings.
            UltraToolbarsManager.Tools("tool_ser_pod_ext_kartice").SharedProps.Caption = str_UC_Admin_tool_ser_EXT_KARTICE
            UltraToolbarsManager.Tools("tool_ser_pod_ext_kartice_m2pay").SharedProps.Caption = str_UC_Admin_tool_ser_EXT_KARTICE_M2PAY
            UltraToolbarsManager.Tools("tool_ser_pod_ext_kartice_m2pay_rad").SharedProps.Caption = str_UC_Admin_tool_ser_EXT_KARTICE_M2PAY_RAD
            UltraToolbarsManager.Tools("tool_ser_pod_ext_izvjestaji").SharedProps.Caption = str_UC_Admin_tool_ser_EXT_IZVJESTAJI
            UltraToolbarsManager.Tools("tool_ser_pod_ext_izvjestaji_kartice_m2pay").SharedProps.Caption = str_UC_Admin_tool_ser_EXT_IZVJESTAJI_KARTICE_M2PAY

            ' The additional-settings run covers working hours, skins, custom options, filtered
            ' items, tables, automatic tax, order messages, language, till and automatic tasks. It
            ' is spread over several blank-line groups.
            UltraToolbarsManager.Tools("tool_ser_pod_dod").SharedProps.Caption = str_UC_Admin_tool_ser_POD_DOD
            UltraToolbarsManager.Tools("tool_ser_pod_dod_radno_vrijeme").SharedProps.Caption = str_UC_Admin_tool_ser_POD_DOD_RADNO_VRIJEME
            UltraToolbarsManager.Tools("tool_ser_pod_dod_skins").SharedProps.Caption = str_UC_Admin_tool_ser_POD_DOD_SKINS
            ' The key says prilagodene_opcije while the string uses CUSTOM_OPTIONS, so searching
            ' one language's word will not find the other.
            UltraToolbarsManager.Tools("tool_ser_pod_dod_prilagodene_opcije").SharedProps.Caption = str_UC_Admin_tool_ser_POD_DOD_CUSTOM_OPTIONS

            ' The filtered-items tool for payment and closing extends the ARTIKLI_FILTER string
            ' with PLACANJE_ZAKLJUCAK.
            UltraToolbarsManager.Tools("tool_ser_pod_dod_filtrirani_artikli").SharedProps.Caption = str_UC_Admin_tool_ser_POD_DOD_ARTIKLI_FILTER
            UltraToolbarsManager.Tools("tool_ser_pod_dod_filtrirani_artikli_plac_zak").SharedProps.Caption = str_UC_Admin_tool_ser_POD_DOD_ARTIKLI_FILTER_PLACANJE_ZAKLJUCAK

            UltraToolbarsManager.Tools("tool_ser_pod_dod_Stolovi").SharedProps.Caption = str_UC_Admin_tool_ser_POD_DOD_STOLOVI
            UltraToolbarsManager.Tools("tool_ser_pod_dod_AutoPorez").SharedProps.Caption = str_UC_Admin_tool_ser_POD_DOD_AUTO_POREZ
            ' The predefined order messages key shortens to nar_predef_poruke. The string spells
            ' out PREDEFINIRANE_PORUKE_NARUDZBE.
            UltraToolbarsManager.Tools("tool_ser_pod_dod_nar_predef_poruke").SharedProps.Caption = str_UC_Admin_tool_ser_POD_DOD_PREDEFINIRANE_PORUKE_NARUDZBE
            UltraToolbarsManager.Tools("tool_ser_pod_dod_Jezik").SharedProps.Caption = str_UC_Admin_tool_ser_POD_DOD_JEZIK
            UltraToolbarsManager.Tools("tool_ser_pod_dod_kasa").SharedProps.Caption = str_UC_Admin_tool_ser_POD_DOD_KASA

            UltraToolbarsManager.Tools("tool_ser_pod_dod_auto_tasks").SharedProps.Caption = str_UC_Admin_tool_ser_POD_DOD_AUTO_TASKS


            ' The touch group keys use pod_touch_grupe, but their strings sit under
            ' POD_RADA_TOUCH_GRUPE. Look in the working-settings family when editing them.
            UltraToolbarsManager.Tools("tool_ser_pod_touch_grupe").SharedProps.Caption = str_UC_Admin_tool_ser_POD_RADA_TOUCH_GRUPE
            UltraToolbarsManager.Tools("tool_ser_pod_touch_grupe_artikli_main").SharedProps.Caption = str_UC_Admin_tool_ser_POD_RADA_TOUCH_GRUPE_ARTIKLI_MAIN
            UltraToolbarsManager.Tools("tool_ser_pod_touch_grupe_artikli_top").SharedProps.Caption = str_UC_Admin_tool_ser_POD_RADA_TOUCH_GRUPE_ARTIKLI_TOP
            ' The two font keys are numbered (font_1, font_2), while their strings are named
            ' FONT_STANDARD and FONT_PROSIRENA. Only this line and the next tie each number to a
            ' name.
            UltraToolbarsManager.Tools("tool_ser_pod_touch_grupe_artikli_font_1").SharedProps.Caption = str_UC_Admin_tool_ser_POD_RADA_TOUCH_GRUPE_ARTIKLI_FONT_STANDARD
            UltraToolbarsManager.Tools("tool_ser_pod_touch_grupe_artikli_font_2").SharedProps.Caption = str_UC_Admin_tool_ser_POD_RADA_TOUCH_GRUPE_ARTIKLI_FONT_PROSIRENA

            ' The price-level run sets the parent, names and settings tools from POD_NIVO_CIJENA
            ' strings.
            UltraToolbarsManager.Tools("tool_ser_pod_nivo_cijena").SharedProps.Caption = str_UC_Admin_tool_ser_POD_NIVO_CIJENA
            UltraToolbarsManager.Tools("tool_ser_pod_nivo_cijena_nazivi").SharedProps.Caption = str_UC_Admin_tool_ser_POD_NIVO_CIJENA_NAZIVI
            UltraToolbarsManager.Tools("tool_ser_pod_nivo_cijena_postavke").SharedProps.Caption = str_UC_Admin_tool_ser_POD_NIVO_CIJENA_POSTAVKE
            ' The licence and program-info tools are set here, after the price-level tools, even
            ' though the info group's other tools were set earlier. Their order affects only which
            ' captions are already set if a lookup fails.
            UltraToolbarsManager.Tools("tool_ser_info_licenca_work").SharedProps.Caption = str_UC_Admin_tool_ser_INFO_LICENCA_WORK
            UltraToolbarsManager.Tools("tool_ser_info_licenca_main").SharedProps.Caption = str_UC_Admin_tool_ser_INFO_LICENCA_MAIN
            UltraToolbarsManager.Tools("tool_ser_info_O_Programu").SharedProps.Caption = str_UC_Admin_tool_ser_INFO_O_PROGRAMU
            ' The EULA key takes UVJETI_KORISTENJA, so the text is found under that string name.
            UltraToolbarsManager.Tools("tool_ser_info_EULA").SharedProps.Caption = str_UC_Admin_tool_ser_UVJETI_KORISTENJA

            ' This is the last run in the method. If any key lookup or assignment above fails,
            ' these seven database tools keep their previous captions, and so do the licence and
            ' info tools just above.
            UltraToolbarsManager.Tools("tool_ser_dbase_info").SharedProps.Caption = str_UC_Admin_tool_ser_DBASE_INFO
            UltraToolbarsManager.Tools("tool_ser_dbase_backup_mdf").SharedProps.Caption = str_UC_Admin_tool_ser_DBASE_MDF_BACKUP
            UltraToolbarsManager.Tools("tool_ser_dbase_backup_csv").SharedProps.Caption = str_UC_Admin_tool_ser_DBASE_CSV_BACKUP
            UltraToolbarsManager.Tools("tool_ser_dbase_reindex").SharedProps.Caption = str_UC_Admin_tool_ser_DBASE_REINDEX
            UltraToolbarsManager.Tools("tool_ser_dbase_update").SharedProps.Caption = str_UC_Admin_tool_ser_DBASE_UPDATE
            UltraToolbarsManager.Tools("tool_ser_dbase_external").SharedProps.Caption = str_UC_Admin_tool_ser_DBASE_EXTERNAL
            ' This is the final assignment. Reaching the end of the Try means every listed key was
            ' found in the manager and every caption was set from the current strings.
            UltraToolbarsManager.Tools("tool_ser_dbase_service").SharedProps.Caption = str_UC_Admin_tool_ser_DBASE_SERVICE

            ' ---------------------------------------------------------------------------------------------------------------------------------------------------------

        Catch ex As Exception
            ' "90102" is a fixed tag written on its own line ahead of the exception text.
            ' ex.ToString includes the exception type, message and stack trace. The exception is
            ' not rethrown, so the caller continues as if all captions had been set.
            mod_log_ErrorFileWrite("90102" + vbNewLine + ex.ToString)
        End Try
    End Sub

End Class
