' Configures the administrator main toolbar at runtime. Each drop-down button on the control is
' linked to a popup tool looked up by key in UltraToolbarsManager. Licence, user-type,
' program-type and custom flags from the configuration modules then decide which buttons are
' enabled and which popup entries are hidden. The method only reads shared configuration and
' writes control and tool state, so it keeps no state of its own. Blocks run top to bottom and
' several touch the same button or tool, so the later setting is the one that holds.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Needs the toolbar manager to hold its tools and the configuration modules to be filled
    ''' before it runs, because it only reads them. Most tools and buttons here are only hidden or
    ''' disabled, never re-shown or re-enabled, so calling it again after the configuration changes
    ''' cannot bring them back.
    ''' </summary>
    Public Sub MainToolBar_Set_DropDownButtonsToolItems_BasedOnConfig()
        ' One handler covers the whole method, so the first exception abandons every step after it
        ' and leaves the toolbar partly configured.
        Try

            '########################################################### OSNOVNI PODACI
            '_____ ŠIFRARNICI
            '########################################################### OSNOVNI PODACI

            'ARTIKLI
            udd_osn_artikli.PopupItem = UltraToolbarsManager.Tools("tool_osn_artikli")
            'SIROVINE
            udd_osn_sirovine.PopupItem = UltraToolbarsManager.Tools("tool_osn_sirovine")
            'GRUPE
            udd_osn_grupe.PopupItem = UltraToolbarsManager.Tools("tool_osn_grupe")
            'PARTNERI
            udd_osn_partneri.PopupItem = UltraToolbarsManager.Tools("tool_osn_partneri")
            'LOKACIJE
            udd_osn_lokacije.PopupItem = UltraToolbarsManager.Tools("tool_osn_lokacije")
            'STOLOVI
            If mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_TABLES = False Then
                ' With tables off in the licence, the tables button and the terraces drop-down are
                ' disabled, and the terraces drop-down gets no popup because that assignment sits
                ' only in the Else branch.
                UltraButton_SET_ENABLED(btn_osn_stolovi, False)
                UltraDropButton_SET_ENABLED(udd_osn_terase, False)

                ' The table settings entry is hidden again for non-cashier users in the service
                ' section, so either condition alone is enough to hide it.
                UltraToolbarsManager.Tools("tool_ser_pod_dod_Stolovi").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_osn_terase_list").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_osn_terase_stolovi").SharedProps.Visible = False

            Else
                'TERASE
                udd_osn_terase.PopupItem = UltraToolbarsManager.Tools("tool_osn_terase")
            End If

            ' Without the warehouse module the raw materials drop-down is disabled but keeps the
            ' popup assigned to it above, and the suppliers entry under partners is hidden.
            If mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_SKLADISTE = False Then
                UltraDropButton_SET_ENABLED(udd_osn_sirovine, False)

                UltraToolbarsManager.Tools("tool_osn_partneri_dobavljaci").SharedProps.Visible = False
            End If

            'NARUDZBE
            If mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = False Then
                ' All order-related print and note entries are hidden when orders are off; the
                ' predefined order messages entry follows the same flag later, in the service
                ' section.
                UltraToolbarsManager.Tools("tool_ser_pod_ispisa_izgled_narudzbe").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_ispisa_printer_narudzba").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_osn_narudzbe_napomene_list").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_osn_narudzbe_napomene_artikli").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_osn_narudzbe_slijedovi").SharedProps.Visible = False

                ' On this path both order drop-downs, in basic data and in management, are
                ' disabled and get no popup.
                UltraDropButton_SET_ENABLED(udd_osn_narudzbe, False)
                UltraDropButton_SET_ENABLED(udd_manag_narudzbe, False)
            Else
                udd_osn_narudzbe.PopupItem = UltraToolbarsManager.Tools("tool_osn_narudzbe")
                udd_manag_narudzbe.PopupItem = UltraToolbarsManager.Tools("tool_manag_narudzbe")

            End If


            '########################################################### IZVJESTAJI
            '_____ FINANCE
            '########################################################### IZVJESTAJI

            udd_izvj_fin_dnevno.PopupItem = UltraToolbarsManager.Tools("tool_izv_fin_dnev")
            ' Finance, materials and the other report drop-downs are linked for every licence and
            ' user type; among the reports, only the two norm buttons below depend on a flag.
            udd_izvj_fin_period.PopupItem = UltraToolbarsManager.Tools("tool_izv_fin_period")

            '_____ MATERIJALNO
            udd_izvj_mat_dnevno.PopupItem = UltraToolbarsManager.Tools("tool_izv_mat_dnev")
            udd_izvj_mat_period.PopupItem = UltraToolbarsManager.Tools("tool_izv_mat_period")

            '_____ POSEBNA IZVJEŠĆA
            udd_izvj_posebna_izvjesca.PopupItem = UltraToolbarsManager.Tools("tool_izv_pos")

            '_____ KNJIGA DNEVNIH PROMETA
            udd_izvj_dnevni_prometi.PopupItem = UltraToolbarsManager.Tools("tool_izv_KnjigaDnevnihPrometa")

            '_____ NAPOJNICE
            udd_izvj_napojnica.PopupItem = UltraToolbarsManager.Tools("tool_izv_Napojnice")

            '_____ PROMET I NAPOJNICE
            udd_izvj_prometa_i_napojnica.PopupItem = UltraToolbarsManager.Tools("tool_izv_Promet_I_Napojnice")

            '_____ NORMATIVI

            If mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_SKLADISTE = False Then
                ' The norm book and raw-material share reports use the same warehouse flag as the
                ' raw materials drop-down above.
                UltraButton_SET_ENABLED(btn_izvj_knjiga_normativa, False)
                UltraButton_SET_ENABLED(btn_izvj_UdioSirovinaUNormativima, False)
            End If

            '########################################################### IZVJESTAJI_END
            '########################################################### PREGLEDI

            udd_preg_detaljna_lista.PopupItem = UltraToolbarsManager.Tools("tool_racuni_detail")
            udd_preg_radni_racuni.PopupItem = UltraToolbarsManager.Tools("tool_racuni_fis")
            ' Enabled explicitly, so this drop-down ends up enabled whatever state it started in;
            ' nothing later in the method changes it.
            UltraDropButton_SET_ENABLED(udd_preg_radni_racuni, True)

            '########################################################### PREGLEDI_END
            '########################################################### SKLADISTE

            If mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_SKLADISTE = False Then

                ' Without the warehouse module every warehouse drop-down and button is disabled,
                ' the entry, list, list-all and stock state tools are hidden, and no warehouse
                ' drop-down gets a popup. The import button disabled here is set again just below,
                ' so its final state comes from that later block.
                UltraDropButton_SET_ENABLED(udd_sklad_izvjestaji, False)
                UltraDropButton_SET_ENABLED(udd_sklad_stanje_osnovno, False)
                UltraDropButton_SET_ENABLED(udd_sklad_stanje_detaljno, False)
                UltraDropButton_SET_ENABLED(udd_sklad_alati, False)
                UltraButton_SET_ENABLED(btn_sklad_uvoz_primki, False)
                UltraButton_SET_ENABLED(btn_sklad_Eksterne_Primke, False)

                UltraDropButton_SET_ENABLED(udd_sklad_primke, False)
                UltraDropButton_SET_ENABLED(udd_sklad_otpis, False)
                UltraDropButton_SET_ENABLED(udd_sklad_izdatnice, False)
                UltraDropButton_SET_ENABLED(udd_sklad_inventure, False)

                UltraToolbarsManager.Tools("tool_sklad_primke_upis").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_sklad_izdatnice_upis").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_sklad_otpis_upis").SharedProps.Visible = False

                UltraToolbarsManager.Tools("tool_sklad_primke_list").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_sklad_izdatnice_list").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_sklad_otpis_list").SharedProps.Visible = False

                UltraToolbarsManager.Tools("tool_sklad_primke_list_all").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_sklad_izdatnice_list_all").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_sklad_otpis_list_all").SharedProps.Visible = False

                UltraToolbarsManager.Tools("tool_sklad_stanje_detaljno_trenutno").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_sklad_stanje_detaljno_povijest").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_sklad_stanje_osnovno_trenutno").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_sklad_stanje_osnovno_povijest").SharedProps.Visible = False

            Else

                ' Popups are attached only when the warehouse module is licensed.
                udd_sklad_primke.PopupItem = UltraToolbarsManager.Tools("tool_sklad_primke")
                udd_sklad_otpis.PopupItem = UltraToolbarsManager.Tools("tool_sklad_otpis")
                udd_sklad_izdatnice.PopupItem = UltraToolbarsManager.Tools("tool_sklad_izdatnice")
                udd_sklad_inventure.PopupItem = UltraToolbarsManager.Tools("tool_sklad_inventure")
                udd_sklad_izvjestaji.PopupItem = UltraToolbarsManager.Tools("tool_sklad_izvjestaji")

                udd_sklad_stanje_osnovno.PopupItem = UltraToolbarsManager.Tools("tool_sklad_stanje_osnovno")
                udd_sklad_stanje_detaljno.PopupItem = UltraToolbarsManager.Tools("tool_sklad_stanje_detaljno")

                udd_sklad_alati.PopupItem = UltraToolbarsManager.Tools("tool_sklad_alati")
            End If

            ' Runs after the warehouse block and sets the import button on every path, so this
            ' decides its state. Bookkeeping installations enable it only when the super-admin
            ' bookkeeping import flag is set; every other user type gets it enabled. Example: a
            ' cashier installation without the warehouse module still ends with the import button
            ' enabled.
            If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.KNJIGOVODSTVO Then
                If varConfig_SUPER_ADMIN.SupAdm_LANRERA_PRIMKE_KNJIGOVODSTVENA_VERZIJA = True Then
                    UltraButton_SET_ENABLED(btn_sklad_uvoz_primki, True)
                Else
                    UltraButton_SET_ENABLED(btn_sklad_uvoz_primki, False)
                End If
            Else
                UltraButton_SET_ENABLED(btn_sklad_uvoz_primki, True)
            End If

            '########################################################### SKLADISTE_END
            '########################################################### MANAGMENT

            If mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_TABLES = False Then
                ' Reservations need tables: without them the reservations drop-down is disabled
                ' and both its views are hidden. Non-cashier types get the same treatment just
                ' below, and the popup is attached only when both conditions allow it.
                UltraDropButton_SET_ENABLED(udd_manag_rezervacije, False)
                UltraToolbarsManager.Tools("tool_manag_rezervacije_dnevni_prikaz").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_manag_rezervacije_period").SharedProps.Visible = False
            End If

            ' The empty Then branch means only non-cashier types take the Else path. That path
            ' disables the fiscal receipts, fiscal tips and reservations drop-downs and hides the
            ' receipt editing actions for cancelling, changing payment and card payment.
            If mod_CONFIGURATION.varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
            Else
                UltraDropButton_SET_ENABLED(udd_manag_fisk_racuni, False)
                UltraDropButton_SET_ENABLED(udd_manag_fisk_napojnice, False)
                UltraDropButton_SET_ENABLED(udd_manag_rezervacije, False)

                UltraToolbarsManager.Tools("tool_manag_rezervacije_dnevni_prikaz").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_manag_rezervacije_period").SharedProps.Visible = False

                UltraToolbarsManager.Tools("tool_manag_rac_uredivanje_storniranje").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_manag_rac_uredivanje_izmjena_placanja").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_manag_rac_uredivanje_karticno_placanje").SharedProps.Visible = False
                ' Bookkeeping installations also lose the daily deposit button here; the service
                ' section disables the same button again for every non-cashier type.
                If mod_CONFIGURATION.varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.KNJIGOVODSTVO Then
                    UltraButton_SET_ENABLED(btn_ser_dnevni_polog, False)
                End If
            End If

            ' Receipt editing and e-invoice drop-downs are linked for every user type, even though
            ' some editing entries were just hidden for non-cashiers.
            udd_manag_ured_racuni.PopupItem = UltraToolbarsManager.Tools("tool_manag_rac_uredivanje")
            udd_manag_e_racuni.PopupItem = UltraToolbarsManager.Tools("tool_manag_e_racuni")

            ' Fiscal and reservations popups are attached only for cashier installations, and
            ' reservations also need tables. Otherwise these drop-downs were disabled above and
            ' stay without a popup.
            If mod_CONFIGURATION.varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
                udd_manag_fisk_racuni.PopupItem = UltraToolbarsManager.Tools("tool_manag_fisk")
                udd_manag_fisk_napojnice.PopupItem = UltraToolbarsManager.Tools("tool_manag_fisk_nap")

                If mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_TABLES Then
                    udd_manag_rezervacije.PopupItem = UltraToolbarsManager.Tools("tool_manag_rezervacije")
                End If
            End If

            ' For non-cashier types the article image info entry is hidden. Bookkeeping
            ' installations also lose the open receipts button unless the super-admin open
            ' receipts access flag is set. Example: KNJIGOVODSTVO with
            ' SupAdm_OTVORENI_RACUNI_PRISTUP = False disables the button, while any other
            ' non-cashier type leaves it untouched.
            If mod_CONFIGURATION.varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
            Else
                UltraToolbarsManager.Tools("tool_osn_artikli_image_info").SharedProps.Visible = False
                If mod_CONFIGURATION.varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.KNJIGOVODSTVO Then
                    If Not mod_CONFIGURATION.varConfig_SUPER_ADMIN.SupAdm_OTVORENI_RACUNI_PRISTUP Then
                        UltraButton_SET_ENABLED(btn_manag_otvoreni_racuni, False)
                    End If
                End If
            End If

            udd_manag_konzumacije.PopupItem = UltraToolbarsManager.Tools("tool_manag_konzumacije")
            ' The consumption drop-down is always linked, but its charging entry is hidden for
            ' non-cashier types.
            If mod_CONFIGURATION.varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
            Else
                UltraToolbarsManager.Tools("tool_manag_konzumacije_naplata").SharedProps.Visible = False
            End If

            udd_manag_napojnice.PopupItem = UltraToolbarsManager.Tools("tool_manag_napojnice")
            ' The tips drop-down always gets this tool as its popup, yet for non-cashier types the
            ' tool fetched by the same key is set invisible.
            If mod_CONFIGURATION.varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
            Else
                UltraToolbarsManager.Tools("tool_manag_napojnice").SharedProps.Visible = False
            End If

            '########################################################### MANAGMENT_END
            '########################################################### ŠERVIS

            udd_ser_podesavanje.PopupItem = UltraToolbarsManager.Tools("tool_ser_pod")
            ' Service drop-downs are linked unconditionally; the blocks after this only hide or
            ' show entries inside their menus.
            udd_ser_baza_podataka.PopupItem = UltraToolbarsManager.Tools("tool_ser_dbase")
            udd_ser_info.PopupItem = UltraToolbarsManager.Tools("tool_ser_info")
            udd_ser_auto_zadaci.PopupItem = UltraToolbarsManager.Tools("tool_ser_auto_zadaci")
            udd_ser_dod_izvj.PopupItem = UltraToolbarsManager.Tools("tool_ser_dod_izvj")
            udd_ser_ext_sustavi.PopupItem = UltraToolbarsManager.Tools("tool_ser_pod_ext")

            ' Without the Android server licence the Android parent entry and its four sub-entries
            ' are hidden. For non-cashier types the service block below sets the parent visible
            ' again and hides the sub-entries. Example: a bookkeeping installation without the
            ' Android server ends with the parent entry visible and all four sub-entries hidden.
            If mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_ANDROID_SERVER = False Then
                UltraToolbarsManager.Tools("tool_ser_pod_android").SharedProps.Visible = False

                UltraToolbarsManager.Tools("tool_ser_pod_android_server").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_android_klijenti").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_android_postavke").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_android_printer").SharedProps.Visible = False
            End If

            ' BELNERIO is only ever hidden here, never made visible, so its designer default
            ' applies when it is in use.
            If mod_CUSTOM.mod_custom_BELNERIO_IS_USED = False Then
                UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi_belnerio").SharedProps.Visible = False
            End If

            ' CALVATEC is set explicitly both ways, so its visibility always follows the custom
            ' flag.
            If mod_CUSTOM.mod_custom_CALVATEC_IS_USED = True Then
                UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi_calvatec").SharedProps.Visible = True
            Else
                UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi_calvatec").SharedProps.Visible = False
            End If

            ' Predefined order messages follow the orders licence here and are hidden again for
            ' non-cashier types below, so either condition hides them.
            If mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = False Then
                UltraToolbarsManager.Tools("tool_ser_pod_dod_nar_predef_poruke").SharedProps.Visible = False
            End If

            ' Bookkeeping installations hide all e-invoice providers, the QR price list and the
            ' LANRERA integration.
            If mod_CONFIGURATION.varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.KNJIGOVODSTVO Then
                UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi_eracun").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi_eracun_podesavanje").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi_eracun_posrednik").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi_eracun_mojeracun").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi_eracun_eposlovanje").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi_eracun_ieracun").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi_qrkod_cjenik").SharedProps.Visible = False

                UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi_lanrera").SharedProps.Visible = False

            End If

            ' The work licence info entry stays visible only for bookkeeping installations; every
            ' other type, cashiers included, has it hidden.
            If mod_CONFIGURATION.varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.KNJIGOVODSTVO Then
            Else
                UltraToolbarsManager.Tools("tool_ser_info_licenca_work").SharedProps.Visible = False
            End If

            ' The PC program type hides the five touch group entries, and non-cashier types hide
            ' them again below, so they stay visible only for cashier installations of a program
            ' type other than PC.
            If mod_CONFIGURATION.varConfig_LICENCE_MAIN.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraToolbarsManager.Tools("tool_ser_pod_touch_grupe").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_touch_grupe_artikli_main").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_touch_grupe_artikli_font_1").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_touch_grupe_artikli_font_2").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_touch_grupe_artikli_top").SharedProps.Visible = False
            End If

            ' Non-cashier service restrictions disable the administrators and daily deposit
            ' buttons and hide most service settings entries. Within this block some tools are
            ' hidden and then set visible, so statement order decides their final state.
            If mod_CONFIGURATION.varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
            Else
                UltraButton_SET_ENABLED(btn_ser_administrators, False)
                UltraButton_SET_ENABLED(btn_ser_dnevni_polog, False)

                UltraToolbarsManager.Tools("tool_ser_pod_dod_radno_vrijeme").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_nivo_cijena").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_dod_kasa").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi_gocrypto").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_ext_sustavi_solvevo").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_dod_Stolovi").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_dod_auto_tasks").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_dod_nar_predef_poruke").SharedProps.Visible = False

                UltraToolbarsManager.Tools("tool_ser_pod_android").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_android_server").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_android_klijenti").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_android_postavke").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_android_printer").SharedProps.Visible = False

                UltraToolbarsManager.Tools("tool_ser_pod_dod_prilagodene_opcije").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_ispisa_logo_tvrtke").SharedProps.Visible = False

                UltraToolbarsManager.Tools("tool_ser_pod_rada_prava_konobar").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_rada_prava_voditelj").SharedProps.Visible = False

                UltraToolbarsManager.Tools("tool_ser_pod_ispisa_printer_narudzba").SharedProps.Visible = False

                UltraToolbarsManager.Tools("tool_ser_pod_touch_grupe").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_touch_grupe_artikli_main").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_touch_grupe_artikli_font_1").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_touch_grupe_artikli_font_2").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_touch_grupe_artikli_top").SharedProps.Visible = False

                ' The external devices entry is forced visible, while each of the four device
                ' sub-entries listed after it is hidden.
                UltraToolbarsManager.Tools("tool_ser_pod_ext_uredaji").SharedProps.Visible = True
                UltraToolbarsManager.Tools("tool_ser_pod_ext_uredaji_barcode").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_ext_uredaji_kartica_konobari").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_ext_uredaji_display_kupac").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_ext_uredaji_vaga").SharedProps.Visible = False

                ' The card payment and card report groups are hidden together with their
                ' sub-entries.
                UltraToolbarsManager.Tools("tool_ser_pod_ext_kartice").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_ext_kartice_m2pay").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_ext_kartice_m2pay_rad").SharedProps.Visible = False

                UltraToolbarsManager.Tools("tool_ser_pod_ext_izvjestaji").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_ext_izvjestaji_kartice_m2pay").SharedProps.Visible = False

                ' This comes after the parent was hidden a few lines up, and possibly by the
                ' Android server flag, so this visible setting is the one that holds, with all
                ' four sub-entries hidden.
                UltraToolbarsManager.Tools("tool_ser_pod_android").SharedProps.Visible = True
                UltraToolbarsManager.Tools("tool_ser_pod_android_server").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_android_klijenti").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_android_postavke").SharedProps.Visible = False
                UltraToolbarsManager.Tools("tool_ser_pod_android_printer").SharedProps.Visible = False

                ' Bookkeeping installations lose the fiscalisation group entirely. Other
                ' non-cashier types see the group and its settings entry, but not the certificate,
                ' production certificate, status or internal act entries.
                If mod_CONFIGURATION.varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.KNJIGOVODSTVO Then
                    UltraToolbarsManager.Tools("tool_ser_pod_fisk").SharedProps.Visible = False
                Else
                    UltraToolbarsManager.Tools("tool_ser_pod_fisk").SharedProps.Visible = True
                    UltraToolbarsManager.Tools("tool_ser_pod_fisk_postavke").SharedProps.Visible = True

                    UltraToolbarsManager.Tools("tool_ser_pod_fisk_certifikat").SharedProps.Visible = False
                    UltraToolbarsManager.Tools("tool_ser_pod_fisk_certifikat_prod").SharedProps.Visible = False
                    UltraToolbarsManager.Tools("tool_ser_pod_fisk_status").SharedProps.Visible = False
                    UltraToolbarsManager.Tools("tool_ser_pod_fisk_interni_akt").SharedProps.Visible = False
                End If


            End If
            If mod_CONFIGURATION.varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
            Else
                ' The database update entry is hidden for every user type except cashier.
                UltraToolbarsManager.Tools("tool_ser_dbase_update").SharedProps.Visible = False
            End If


            '########################################################### ŠERVIS _ END

        Catch ex As Exception
            ' Logs code 90105 with the full exception text and does not rethrow, so the caller
            ' carries on with whatever configuration was applied before the failure.
            mod_log_ErrorFileWrite("90105" & vbCrLf & ex.ToString)
        End Try
    End Sub
End Class
