' =====================================================================================================
' mod_CONSTANTS: enumerations (and one constant) the files name and that no file of the tree (parts
' 001..009) declares (docs/003-gaps.md). Each holds only the members its callers use; the values are those of the Integer
' settings, columns and parameters the callers compare them with, as noted at each one.
' =====================================================================================================
Partial Public Module mod_CONSTANTS

    ' Settings grids (Settings_DTable column Settings_Type): mod_SETTINGS opens the editor by this value,
    ' 1 text, 2 whole number, 3 decimal, 4 yes/no, 5 folder, 6 font (frm_Service_Pod_Izgled_NARUDZBA).
    Public Enum Enum_ValueTypeEnum
        Text = 1
        [Integer] = 2
        BooleanYN = 4
    End Enum

    ' The same settings-row type, as frm_Service_Pod_ExtKnj_KNJIG_IZVJESTAJI_MAIN names it (4 yes/no).
    Public Enum Enum_DataTypeSettings
        BOOLEAN_TYPE = 4
    End Enum

    ' The same settings-row type, as frm_Service_Pod_Fiskal_SETTINGS names it: text (host, premises and
    ' sequence marks), whole number (device mark) and yes/no (in the VAT system, payment by fee).
    Public Enum Enum_GRID_SHOWFIELD_INPUT_TYPE
        INPUT_TEXT_LARGE_1 = 1
        INPUT_NUMERIC_UP_DOWN = 2
        INPUT_CHECKBOX = 4
    End Enum

    ' DBase_Get_NACINI_PLACANJA(is_active): 1 the active payment methods, -1 all of them
    ' (mod_custom_BELNERIO_ENSICO asks -1 for "all pay types").
    Public Enum enum_get_data_archives
        DAN_SVI = -1
    End Enum

    ' cls_osn_ARTIKAL_List / cls_osn_SIROVINA_List.Query_IS_ACTIVE: 1 active, 2 inactive, -1 all
    ' (frm_Osnovno_ARTIKLI_List.ViewsSearchFilterInsert).
    Public Enum Enum_ActiveQueryType
        ACTIVE = 1
    End Enum

    ' The same Query_IS_ACTIVE filter as frm_Skladiste_OTPIS_Item names it: 1 = active only.
    Public Enum Enum_DBVALUE
        DB_TRUE = 1
    End Enum

    ' Article categories (ar_kategorija_fk / si_kategorija_fk / syak_id_pk): 1 drinks, 2 food, 3 other, 4 retail
    ' (cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno); Enum_Tip_Artikla itself stands in mod_CONSTANTS.Gaps.vb.
    ' The article category as frm_Osnovno_ARTIKLI_Item names it (drinks only: 1).
    Public Enum Enum_Category_SYSTEM_PDV_Item
        PICE = 1
    End Enum

    ' Article type (ar_type): 0 goods, 1 service (cls_db_DATABASE: 0 str_ROBA, 1 str_USLUGA).
    Public Enum enum_ARTIKAl_TYULP
        ROBA = 0
        USLUGE = 1
    End Enum

    ' mod_Input_INSERT_TEXT's length argument for the user name, password and e-mail of an e-invoice
    ' service: the 50 characters the sibling frm_Service_Pod_ExtSus_ERACUN_IE_RACUN gives its e-mail.
    Public Enum Enum_FORM_INPUT_MODE
        MODE_PASSWORD = 50
    End Enum

    ' cls_settings_rad_tablica_racun.var_CONFIG_TablicaRacun_ADD_ARTICLE_SIFRA_OR_BARCODE (0 by default:
    ' back to the new row); 1 moves to the quantity cell of the article just added.
    Public Enum enum_ADD_ARTICLE_SIFRA_OR_BARCODE
        KOLICINA = 1
    End Enum

    ' cls_settings_rad_racuni.varConfig_AKCIJA_UCITAVANJE_POPUSTIH_CIJENA: 1 loads the main price
    ' (the price before discount; mod_ZAKLJUCAK, UserControl_KONOBAR_TOUCH.BillActionsWaiterTable), 0 the discounted one.
    Public Enum Enum_AKCIJA_UCITAVANJE_POPUSTIH_CIJENA
        PRIJE_POPUSTA = 1
    End Enum

    ' cls_settings_rad_racuni.varConfig_AKCIJA_IZMJENE_CIJENE_ARTIKLA: 0 writes the entered price as the
    ' discounted price, any other value as the main price (UserControl_KONOBAR_TOUCH.ItemOptionsAndReturn).
    Public Enum Enum_CONFIG_RAD_RACUNI_AKCIJA_IZMJENE_CIJENE
        SA_POPUSTOM = 0
    End Enum

    ' cls_settings_print_izvjestaji.Config_FIN_KONOBARI_PLACANJA_INDEX: 0 the detailed payment methods,
    ' otherwise the system ones (mod_REPORT_A4.FinancialByWaiterPayment/.TurnoverAndTipsSummary, cls_print_PRINTER_POS.FinancialWaitersArticleGroups/.TurnoverTipsSummary).
    Public Enum Enum_FIN_KONOBARI_PLACANJA_INDEX
        ENUM_DETAILS = 0
    End Enum

    ' cls_settings_print_izgled_narudzbe.var_CONFIG_Print_NARUDZBA_FORMAT_ISPISA: 0 plain, 1 by course,
    ' 2 linked, 4 linked by course (cls_print_PRINTER_POS.OrderNormalCourses); 3, the value that print leaves without
    ' item lines, is the item-by-item print frm_Pub_PRINT_NARUDZBA makes itself.
    Public Enum Enum_PrintIntervencije
        StavkaPoStavka = 3
    End Enum

    ' System payment categories (np_category_fk), as the fiscal code maps them
    ' (mod_fiskalizacija_Get_PAY_TYPE_LETTER_From_Categpry_ID): 1 cards ("K"), 2 cash ("G");
    ' modKonobar_Get_NACIN_PLACANJA_GOTOVINA_Row looks for category 2.
    Public Enum app_NACIN_PLACANJA_SYS_ID
        KARTICA = 1
        GOTOVINA = 2
    End Enum

    ' API_PRINT_IMAGE's position argument: 1 left, 2 centred, 3 right (WIN_DRIVER_PRINT_IMAGE);
    ' the logo prints centred (2) everywhere else.
    Public Enum IMAGE_POSITION
        CENTER = 2
    End Enum

    ' Shift name for the turnover queries (DBase_Izvjesca_Get_FINANCIJSKO_PO_*): an empty name asks for
    ' the whole day(s), no shift (cls_db_DATABASE.FinancialByPaymentTypes: If Smjena_Naziv <> "" Then ...).
    Public Const str_ALL As String = ""

End Module
