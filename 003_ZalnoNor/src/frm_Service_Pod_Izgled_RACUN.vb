''' <summary>
''' Shows the receipt print-layout settings as rows of a grid, lets the user change them one row at
''' a time, and writes them back to the global configuration and to a file when the form closes. The
''' constructor styles the form and creates an empty settings table but does not fill it.
''' DisplayCurrentConfig must be called next: it copies the global varConfig_IZGLED_RACUNA into that
''' table and binds the grid to its default view. Each edit, made with Enter or the change button,
''' commits to the table and raises Flag_Is_Changed. On close, a raised flag makes
''' GetNewConfigParams rebuild a settings object from the grid by numeric setting ID, and
''' SaveNewConfigParams stores and serializes it.
''' </summary>
Public Class frm_Service_Pod_Izgled_RACUN

    ''' <summary>
    ''' Only assigned, in SaveNewConfigParams, to the object just saved; nothing in this class reads
    ''' it.
    ''' </summary>
    Dim CurrentObj As cls_settings_print_izgled_racuna
    ''' <summary>
    ''' Backing table for the grid, holding one row per setting as ID, type code, name, description
    ''' and value. It is created empty in the constructor and filled once by FillSettingsValues.
    ''' </summary>
    Private Settings_DTable As DataTable
    Private Settings_DView As DataView
    ''' <summary>
    ''' Raised only when the row editor reports a change, and never lowered again. FormClosing uses
    ''' it to decide whether to save, so a form closed without edits leaves the global object and
    ''' the file untouched.
    ''' </summary>
    Private Flag_Is_Changed As Boolean = False

    ''' <summary>
    ''' Runs the styling and caption setup before the data table exists. Neither Display_GUI nor
    ''' SetAllStaticStrings reads Settings_DTable, so that order is harmless.
    ''' </summary>
    Sub New()

        Try
            ' This call is required by the designer.
            InitializeComponent()

            'INIT FORM
            Display_GUI()
            ' The settings table is created after this call, and the grid stays empty until a
            ' caller runs DisplayCurrentConfig. Calling FillSettingsValues before construction
            ' finishes would hit a Nothing table.
            SetAllStaticStrings()

            'INIT CLASSES AND CONTROLS
            Settings_DTable = mod_SETTINGS.mod_settings_Get_Settings_DTable_Empty()

        Catch ex As Exception
            ' Every handler in this form logs a distinct numeric code plus the exception text and
            ' swallows the error. A failure here therefore still yields a form, possibly without a
            ' settings table.
            mod_log_ErrorFileWrite("53233000" & vbCrLf & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Saving is tied to closing, not to a button. Any close path, including Escape and the cancel
    ''' button, persists edits already committed to the grid.
    ''' </summary>
    Private Sub frm_Service_Podesavanje_OsnovnePostavke_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' If nothing was changed, the global object and the config file are left exactly as
            ' they were.
            If Flag_Is_Changed = True Then SaveNewConfigParams()
        Catch ex As Exception
            mod_log_ErrorFileWrite("53233001" & vbCrLf & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Escape and Enter do the same work as the cancel and change buttons, so the PC layout can
    ''' hide those buttons and still be fully usable from the keyboard.
    ''' </summary>
    Private Sub frm_Service_Podesavanje_IzgledRacuna_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then
                ' Setting DialogResult ends a modally shown form. Closing still runs FormClosing,
                ' so it does not undo edits made before Escape.
                Me.DialogResult = DialogResult.Cancel
            ElseIf e.KeyCode = Keys.Enter Then
                If UltraGrid_Main.ActiveRow IsNot Nothing Then
                    ' The shared row editor decides from the row how to edit the value. Only a
                    ' True result marks the form dirty; a declined or unchanged edit does not.
                    If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) = True Then
                        Flag_Is_Changed = True
                        ' Commits the pending cell edit into the bound DataView and DataTable.
                        ' Without it, GetNewConfigParams could read the value the row had before
                        ' the edit.
                        UltraGrid_Main.UpdateData()
                    End If
                End If
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("53233003" & vbCrLf & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Applies the localized caption, description, F-key hint and change-button text from the
    ''' shared string resources.
    ''' </summary>
    Sub SetAllStaticStrings()
        Try
            Me.Text = str_Podes_IzgRac_Caption
            Me.lbl_description.Text = str_Podes_IzgRac_MainDescription
            Me.lbl_F_options.Text = str_Podes_IzgRac_Foptions

            UltraButton_Izmjena.Text = str_Btn_IZMJENA
        Catch ex As Exception
            mod_log_ErrorFileWrite("53233004" & vbCrLf & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Must be called once, after construction. Rows are only appended, so a second call would list
    ''' every setting twice in the grid.
    ''' </summary>
    Sub DisplayCurrentConfig()
        Try
            ' Reads from the live global settings object, so the grid starts from whatever is
            ' currently in effect in the program.
            FillSettingsValues(varConfig_IZGLED_RACUNA)
            Settings_DView = Settings_DTable.DefaultView

            ' The grid binds to the table's default view with no sort set, so rows appear in the
            ' order FillSettingsValues added them.
            UltraGrid_Main.DataSource = Settings_DView

        Catch ex As Exception
            mod_log_ErrorFileWrite("53233005" & vbCrLf & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Each row is {setting ID, type code, name text, description text, value}. The ID is the only
    ''' link to GetNewConfigParams, which finds values by ID, so an ID must match in both methods.
    ''' The type code must match the getter used there: code 4 rows are read back as boolean, code 2
    ''' as integer and code 1 as text.
    ''' </summary>
    Sub FillSettingsValues(ByVal inObj As cls_settings_print_izgled_racuna)
        Try
            'podesavanje idSetting, Tip postavke, NazivPosavke, OpisPostavke, Value
            'GLOBAL SETTINGS
            Settings_DTable.Rows.Add(New Object() {3000, 4, str_Podes_IzgledRacuna_LblStat_CENTERED_HEADER_main, str_Podes_IzgledRacuna_LblStat_CENTERED_HEADER_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_CENTERED_HEADER)})
            ' Type 4 values pass through the grid boolean converter before storage, so the cell
            ' holds the grid's form rather than the raw Boolean;
            ' mod_settings_Get_GridValue_BOOLEAN_By_ID reverses this.
            Settings_DTable.Rows.Add(New Object() {3001, 4, str_Podes_IzgledRacuna_LblStat_CENTERED_BOTTOM_main, str_Podes_IzgledRacuna_LblStat_CENTERED_BOTTOM_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_CENTERED_BOTTOM)})
            Settings_DTable.Rows.Add(New Object() {3002, 4, str_Podes_IzgledRacuna_LblStat_HEADER_SHOW_COMPANY_VLASNIK_main, str_Podes_IzgledRacuna_LblStat_HEADER_SHOW_COMPANY_VLASNIK_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_HEADER_SHOW_COMPANY_VLASNIK)})
            ' Display order follows the Add calls, not the IDs. For example, 3025 and 3026 are
            ' placed after 3002 so they sit with the other header options, while 3003 follows
            ' them.
            Settings_DTable.Rows.Add(New Object() {3025, 4, str_Podes_IzgledRacuna_LblStat_HEADER_SHOW_COMPANY_TEL_main, str_Podes_IzgledRacuna_LblStat_HEADER_SHOW_COMPANY_TEL_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_HEADER_SHOW_COMPANY_TEL)})
            Settings_DTable.Rows.Add(New Object() {3026, 4, str_Podes_IzgledRacuna_LblStat_HEADER_SHOW_COMPANY_FAX_main, str_Podes_IzgledRacuna_LblStat_HEADER_SHOW_COMPANY_FAX_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_HEADER_SHOW_COMPANY_FAX)})
            Settings_DTable.Rows.Add(New Object() {3003, 4, str_Podes_IzgledRacuna_LblStat_SHOW_KONOBAR_NAME_main, str_Podes_IzgledRacuna_LblStat_SHOW_KONOBAR_NAME_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_SHOW_KONOBAR_NAME)})
            Settings_DTable.Rows.Add(New Object() {3004, 4, str_Podes_IzgledRacuna_LblStat_SHOW_STOL_NUMBER_main, str_Podes_IzgledRacuna_LblStat_SHOW_STOL_NUMBER_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_SHOW_STOL_NUMBER)})
            Settings_DTable.Rows.Add(New Object() {3005, 4, str_Podes_IzgledRacuna_LblStat_SHOW_STOL_NAME_main, str_Podes_IzgledRacuna_LblStat_SHOW_STOL_NAME_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_SHOW_STOL_NAME)})
            Settings_DTable.Rows.Add(New Object() {3006, 4, str_Podes_IzgledRacuna_LblStat_SHOW_KASA_main, str_Podes_IzgledRacuna_LblStat_SHOW_KASA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_SHOW_KASA)})
            Settings_DTable.Rows.Add(New Object() {3007, 4, str_Podes_IzgledRacuna_LblStat_SHOW_OSOBA_main, str_Podes_IzgledRacuna_LblStat_SHOW_OSOBA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_SHOW_OSOBA)})
            Settings_DTable.Rows.Add(New Object() {3008, 4, str_Podes_IzgledRacuna_LblStat_SHOW_NAPOMENA_main, str_Podes_IzgledRacuna_LblStat_SHOW_NAPOMENA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_SHOW_NAPOMENA)})
            Settings_DTable.Rows.Add(New Object() {3009, 4, str_Podes_IzgledRacuna_LblStat_SHOW_POPUST_main, str_Podes_IzgledRacuna_LblStat_SHOW_POPUST_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_SHOW_POPUST)})
            ' ID 3030 is shown between 3009 and 3010. Moving a row changes only where it appears
            ' in the grid, never which field it saves to.
            Settings_DTable.Rows.Add(New Object() {3030, 4, str_Podes_IzgledRacuna_LblStat_SHOW_REKAPITULACIJA_POREZA_main, str_Podes_IzgledRacuna_LblStat_SHOW_REKAPITULACIJA_POREZA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_SHOW_REKAPITULACIJA_POREZA)})
            Settings_DTable.Rows.Add(New Object() {3010, 4, str_Podes_IzgledRacuna_LblStat_SHOW_KOPIJA_RACUNA_main, str_Podes_IzgledRacuna_LblStat_SHOW_KOPIJA_RACUNA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_SHOW_KOPIJA_RACUNA)})

            Settings_DTable.Rows.Add(New Object() {3012, 4, str_Podes_IzgledRacuna_LblStat_SHOW_PLAVO_INFO_main, str_Podes_IzgledRacuna_LblStat_SHOW_PLAVO_INFO_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_SHOW_PLAVO_INFO)})
            Settings_DTable.Rows.Add(New Object() {3013, 4, str_Podes_IzgledRacuna_LblStat_SHOW_REPREZENTACIJA_POTPIS_main, str_Podes_IzgledRacuna_LblStat_SHOW_REPREZENTACIJA_POTPIS_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_SHOW_REPREZENTACIJA_POTPIS)})
            Settings_DTable.Rows.Add(New Object() {3028, 4, str_Podes_IzgledRacuna_LblStat_SHOW_REPREZENTACIJA_IME_GOSTA_main, str_Podes_IzgledRacuna_LblStat_SHOW_REPREZENTACIJA_IME_GOSTA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_SHOW_REPREZENTACIJA_IME_GOSTA)})
            Settings_DTable.Rows.Add(New Object() {3029, 4, str_Podes_IzgledRacuna_LblStat_SHOW_REPREZENTACIJA_ODOBRIO_main, str_Podes_IzgledRacuna_LblStat_SHOW_REPREZENTACIJA_ODOBRIO_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_SHOW_REPREZENTACIJA_ODOBRIO)})

            Settings_DTable.Rows.Add(New Object() {3014, 4, str_Podes_IzgledRacuna_LblStat_ARTIKLI_RACUNA_2_LINIJE_main, str_Podes_IzgledRacuna_LblStat_ARTIKLI_RACUNA_2_LINIJE_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_ARTIKLI_RACUNA_2_LINIJE)})
            Settings_DTable.Rows.Add(New Object() {3016, 4, str_Podes_IzgledRacuna_LblStat_PRINT_RACUN_DUPLO_main, str_Podes_IzgledRacuna_LblStat_PRINT_RACUN_DUPLO_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_PRINT_RACUN_DUPLO)})
            Settings_DTable.Rows.Add(New Object() {3027, 4, str_Podes_IzgledRacuna_LblStat_PRINT_RACUN_DUPLO_REPREZENTACIJA_main, str_Podes_IzgledRacuna_LblStat_PRINT_RACUN_DUPLO_REPREZENTACIJA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_PRINT_RACUN_DUPLO_REPREZENTACIJA)})
            Settings_DTable.Rows.Add(New Object() {3017, 4, str_Podes_IzgledRacuna_LblStat_PRINT_RACUN_PRINTERI_NARUDZBA_main, str_Podes_IzgledRacuna_LblStat_PRINT_RACUN_PRINTERI_NARUDZBA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_PRINT_RACUN_PRINERI_NARUDZBA)})
            Settings_DTable.Rows.Add(New Object() {3018, 4, str_Podes_IzgledRacuna_LblStat_AUTO_LADICA_main, str_Podes_IzgledRacuna_LblStat_AUTO_LADICA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_AUTO_LADICA)})
            Settings_DTable.Rows.Add(New Object() {3019, 4, str_Podes_IzgledRacuna_LblStat_PRINT_OPTIONS_ZA_RACUN_main, str_Podes_IzgledRacuna_LblStat_PRINT_OPTIONS_ZA_RACUN_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_PRINT_OPTIONS_ZA_RACUN)})
            Settings_DTable.Rows.Add(New Object() {3020, 4, str_Podes_IzgledRacuna_LblStat_PRINT_OPTIONS_VIRMANSKI_RACUN_main, str_Podes_IzgledRacuna_LblStat_PRINT_OPTIONS_VIRMANSKI_RACUN_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_PRINT_OPTIONS_VIRMANSKI_RACUN)})
            Settings_DTable.Rows.Add(New Object() {3021, 4, str_Podes_IzgledRacuna_LblStat_SHOW_IMAGE_LOGO_main, str_Podes_IzgledRacuna_LblStat_SHOW_IMAGE_LOGO_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_SHOW_IMAGE_LOGO)})
            Settings_DTable.Rows.Add(New Object() {3022, 4, str_Podes_IzgledRacuna_LblStat_SHOW_IMAGE_BILL_main, str_Podes_IzgledRacuna_LblStat_SHOW_IMAGE_BILL_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_SHOW_IMAGE_BILL)})
            Settings_DTable.Rows.Add(New Object() {3023, 4, str_Podes_IzgledRacuna_LblStat_SHOW_IMAGE_BARCODE_main, str_Podes_IzgledRacuna_LblStat_SHOW_IMAGE_BARCODE_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_SHOW_IMAGE_BARCODE)})
            Settings_DTable.Rows.Add(New Object() {3024, 4, str_Podes_IzgledRacuna_LblStat_GRUPIRANJE_STAVKI_main, str_Podes_IzgledRacuna_LblStat_GRUPIRANJE_STAVKI_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_GRUPIRANJE_STAVKI)})

            ' Added last among the type 4 rows, but read by ID in GetNewConfigParams, so its
            ' position here does not matter for saving.
            Settings_DTable.Rows.Add(New Object() {3015, 4, str_Podes_IzgledRacuna_LblStat_ZKI_JIR_2_LINIJE_main, str_Podes_IzgledRacuna_LblStat_ZKI_JIR_2_LINIJE_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_FISKALIZACIJA_ZKI_JIR_2_LINIJE)})

            'PRINTER OPTIONS
            Settings_DTable.Rows.Add(New Object() {3210, 2, str_Podes_IzgledRacuna_LblStat_FISKALIZACIJA_QR_KOD_VELICINA_main, str_Podes_IzgledRacuna_LblStat_FISKALIZACIJA_QR_KOD_VELICINA_desc, inObj.var_CONFIG_Printer_FISKALIZACIJA_QR_KOD_VELICINA})
            ' Type 2 rows store the object's value as it is, with no conversion, and are read back
            ' with the integer getter.
            Settings_DTable.Rows.Add(New Object() {3211, 2, str_Podes_IzgledRacuna_LblStat_FISKALIZACIJA_QR_KOD_POZICIJA_main, str_Podes_IzgledRacuna_LblStat_FISKALIZACIJA_QR_KOD_POZICIJA_desc, inObj.var_CONFIG_Printer_FISKALIZACIJA_QR_KOD_POZICIJA})
            Settings_DTable.Rows.Add(New Object() {3200, 2, str_Podes_IzgledRacuna_LOGO_WIDTH_main, str_Podes_IzgledRacuna_LOGO_WIDTH_desc, inObj.var_CONFIG_Printer_LOGO_WIDTH})
            Settings_DTable.Rows.Add(New Object() {3201, 2, str_Podes_IzgledRacuna_LOGO_HEIGHT_main, str_Podes_IzgledRacuna_LOGO_HEIGHT_desc, inObj.var_CONFIG_Printer_LOGO_HEIGHT})
            Settings_DTable.Rows.Add(New Object() {3202, 2, str_Podes_IzgledRacuna_BILL_IMAGE_WIDTH_main, str_Podes_IzgledRacuna_BILL_IMAGE_WIDTH_desc, inObj.var_CONFIG_Printer_BILL_IMAGE_WIDTH})
            Settings_DTable.Rows.Add(New Object() {3203, 2, str_Podes_IzgledRacuna_BILL_IMAGE_HEIGHT_main, str_Podes_IzgledRacuna_BILL_IMAGE_HEIGHT_desc, inObj.var_CONFIG_Printer_BILL_IMAGE_HEIGHT})
            Settings_DTable.Rows.Add(New Object() {3204, 2, str_Podes_IzgledRacuna_BARCODE_WIDTH_main, str_Podes_IzgledRacuna_BARCODE_WIDTH_desc, inObj.var_CONFIG_Printer_BARCODE_WIDTH})
            Settings_DTable.Rows.Add(New Object() {3205, 2, str_Podes_IzgledRacuna_BARCODE_HEIGHT_main, str_Podes_IzgledRacuna_BARCODE_HEIGHT_desc, inObj.var_CONFIG_Printer_BARCODE_HEIGHT})
            Settings_DTable.Rows.Add(New Object() {3206, 2, str_Podes_IzgledRacuna_LblStat_QRCODE_WIDTH_main, str_Podes_IzgledRacuna_LblStat_QRCODE_WIDTH_desc, inObj.var_CONFIG_Printer_QRCODE_WIDTH})
            Settings_DTable.Rows.Add(New Object() {3207, 2, str_Podes_IzgledRacuna_LblStat_QRCODE_HEIGHT_main, str_Podes_IzgledRacuna_LblStat_QRCODE_HEIGHT_desc, inObj.var_CONFIG_Printer_QRCODE_HEIGHT})
            Settings_DTable.Rows.Add(New Object() {3209, 2, str_Podes_IzgledRacuna_LblStat_A4_PRINT_FORMAT_main, str_Podes_IzgledRacuna_LblStat_A4_PRINT_FORMAT_desc, inObj.var_CONFIG_Printer_A4_PRINT_FORMAT})

            ' Type 1 rows carry free text for the closing lines and the A4 footer, stored and read
            ' back as text.
            Settings_DTable.Rows.Add(New Object() {3601, 1, str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_1_main, str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_1_desc, inObj.var_CONFIG_Printer_TEXT_ZAVRSNI_1})
            Settings_DTable.Rows.Add(New Object() {3602, 1, str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_2_main, str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_2_desc, inObj.var_CONFIG_Printer_TEXT_ZAVRSNI_2})
            Settings_DTable.Rows.Add(New Object() {3603, 1, str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_3_main, str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_3_desc, inObj.var_CONFIG_Printer_TEXT_ZAVRSNI_3})
            Settings_DTable.Rows.Add(New Object() {3604, 1, str_Podes_IzgledRacuna_LblStat_TEXT_FOOTER_A4_main, str_Podes_IzgledRacuna_LblStat_TEXT_FOOTER_A4_desc, inObj.var_CONFIG_Printer_TEXT_FOOTER_A4})

            Settings_DTable.Rows.Add(New Object() {3605, 1, str_Podes_IzgledRacuna_LblStat_TEXT_VIRMAN_R1_IBAN_main, str_Podes_IzgledRacuna_LblStat_TEXT_VIRMAN_R1_IBAN_desc, inObj.var_CONFIG_Printer_TEXT_VIRMAN_R1_IBAN})
            Settings_DTable.Rows.Add(New Object() {3606, 1, str_Podes_IzgledRacuna_LblStat_TEXT_VIRMAN_R1_TEXT_main, str_Podes_IzgledRacuna_LblStat_TEXT_VIRMAN_R1_TEXT_desc, inObj.var_CONFIG_Printer_TEXT_VIRMAN_R1_TEXT})

            ' Although named as a show flag, ID 3208 is a type 2 row and is read back as an
            ' integer. Changing its code to 4 would break that round trip.
            Settings_DTable.Rows.Add(New Object() {3208, 2, str_Podes_IzgledRacuna_LblStat_SHOW_VALJANOST_RACUNA_main, str_Podes_IzgledRacuna_LblStat_SHOW_VALJANOST_RACUNA_desc, inObj.var_CONFIG_Printer_SHOW_VALJANOST_RACUNA})
            Settings_DTable.Rows.Add(New Object() {3607, 1, str_Podes_IzgledRacuna_LblStat_TEXT_VALJANOST_RACUNA_main, str_Podes_IzgledRacuna_LblStat_TEXT_VALJANOST_RACUNA_desc, inObj.var_CONFIG_Printer_TEXT_VALJANOST_RACUNA})


        Catch ex As Exception
            ' An exception partway through leaves the rows added so far in the table, and no later
            ' rows are added.
            mod_log_ErrorFileWrite("53233006" & vbCrLf & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Builds a new settings object field by field from the grid, never from the object the grid
    ''' was filled from. Any field of the class not set here keeps the default that New gives it.
    ''' </summary>
    Function GetNewConfigParams() As cls_settings_print_izgled_racuna
        Dim retVAL As New cls_settings_print_izgled_racuna
        Try
            ' Each call looks up the row with the given ID in the grid and converts its value
            ' cell. The ID and getter must match the row added in FillSettingsValues.
            retVAL.var_CONFIG_Printer_CENTERED_HEADER = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3000)
            retVAL.var_CONFIG_Printer_CENTERED_BOTTOM = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3001)
            retVAL.var_CONFIG_Printer_HEADER_SHOW_COMPANY_VLASNIK = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3002)
            retVAL.var_CONFIG_Printer_HEADER_SHOW_COMPANY_TEL = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3025)
            retVAL.var_CONFIG_Printer_HEADER_SHOW_COMPANY_FAX = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3026)

            retVAL.var_CONFIG_Printer_SHOW_KONOBAR_NAME = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3003)
            retVAL.var_CONFIG_Printer_SHOW_STOL_NUMBER = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3004)
            retVAL.var_CONFIG_Printer_SHOW_STOL_NAME = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3005)
            retVAL.var_CONFIG_Printer_SHOW_KASA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3006)
            retVAL.var_CONFIG_Printer_SHOW_OSOBA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3007)
            retVAL.var_CONFIG_Printer_SHOW_NAPOMENA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3008)

            retVAL.var_CONFIG_Printer_SHOW_POPUST = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3009)
            retVAL.var_CONFIG_Printer_SHOW_REKAPITULACIJA_POREZA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3030)
            retVAL.var_CONFIG_Printer_SHOW_KOPIJA_RACUNA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3010)

            retVAL.var_CONFIG_Printer_SHOW_PLAVO_INFO = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3012)
            retVAL.var_CONFIG_Printer_SHOW_REPREZENTACIJA_POTPIS = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3013)
            retVAL.var_CONFIG_Printer_SHOW_REPREZENTACIJA_IME_GOSTA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3028)
            retVAL.var_CONFIG_Printer_SHOW_REPREZENTACIJA_ODOBRIO = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3029)

            retVAL.var_CONFIG_Printer_ARTIKLI_RACUNA_2_LINIJE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3014)

            retVAL.var_CONFIG_Printer_FISKALIZACIJA_ZKI_JIR_2_LINIJE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3015)

            retVAL.var_CONFIG_Printer_PRINT_RACUN_DUPLO = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3016)
            retVAL.var_CONFIG_Printer_PRINT_RACUN_DUPLO_REPREZENTACIJA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3027)

            retVAL.var_CONFIG_Printer_PRINT_RACUN_PRINERI_NARUDZBA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3017)
            retVAL.var_CONFIG_Printer_AUTO_LADICA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3018)
            retVAL.var_CONFIG_Printer_PRINT_OPTIONS_ZA_RACUN = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3019)
            retVAL.var_CONFIG_Printer_PRINT_OPTIONS_VIRMANSKI_RACUN = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3020)

            retVAL.var_CONFIG_Printer_SHOW_IMAGE_LOGO = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3021)
            retVAL.var_CONFIG_Printer_SHOW_IMAGE_BILL = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3022)
            retVAL.var_CONFIG_Printer_SHOW_IMAGE_BARCODE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3023)


            retVAL.var_CONFIG_Printer_GRUPIRANJE_STAVKI = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3024)

            '3200

            retVAL.var_CONFIG_Printer_LOGO_WIDTH = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 3200)
            ' Sizes and the A4 format come from type 2 rows through the integer getter. For
            ' example, the value in row 3201 becomes LOGO_HEIGHT.
            retVAL.var_CONFIG_Printer_LOGO_HEIGHT = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 3201)
            retVAL.var_CONFIG_Printer_BILL_IMAGE_WIDTH = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 3202)
            retVAL.var_CONFIG_Printer_BILL_IMAGE_HEIGHT = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 3203)

            retVAL.var_CONFIG_Printer_BARCODE_WIDTH = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 3204)
            retVAL.var_CONFIG_Printer_BARCODE_HEIGHT = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 3205)

            retVAL.var_CONFIG_Printer_QRCODE_WIDTH = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 3206)
            retVAL.var_CONFIG_Printer_QRCODE_HEIGHT = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 3207)
            retVAL.var_CONFIG_Printer_SHOW_VALJANOST_RACUNA = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 3208)
            retVAL.var_CONFIG_Printer_A4_PRINT_FORMAT = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 3209)
            retVAL.var_CONFIG_Printer_FISKALIZACIJA_QR_KOD_VELICINA = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 3210)
            retVAL.var_CONFIG_Printer_FISKALIZACIJA_QR_KOD_POZICIJA = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 3211)

            'TEXTOVI ZAVRSETKA RACUNA
            retVAL.var_CONFIG_Printer_TEXT_ZAVRSNI_1 = mod_SETTINGS.mod_settings_Get_GridValue_TEXT_By_ID(UltraGrid_Main, 3601)
            ' Text rows 3601 to 3607 return the cell text for the closing lines, the footer, the
            ' transfer details and the validity text.
            retVAL.var_CONFIG_Printer_TEXT_ZAVRSNI_2 = mod_SETTINGS.mod_settings_Get_GridValue_TEXT_By_ID(UltraGrid_Main, 3602)
            retVAL.var_CONFIG_Printer_TEXT_ZAVRSNI_3 = mod_SETTINGS.mod_settings_Get_GridValue_TEXT_By_ID(UltraGrid_Main, 3603)
            retVAL.var_CONFIG_Printer_TEXT_FOOTER_A4 = mod_SETTINGS.mod_settings_Get_GridValue_TEXT_By_ID(UltraGrid_Main, 3604)

            'Virmanski racun
            retVAL.var_CONFIG_Printer_TEXT_VIRMAN_R1_IBAN = mod_SETTINGS.mod_settings_Get_GridValue_TEXT_By_ID(UltraGrid_Main, 3605)
            retVAL.var_CONFIG_Printer_TEXT_VIRMAN_R1_TEXT = mod_SETTINGS.mod_settings_Get_GridValue_TEXT_By_ID(UltraGrid_Main, 3606)

            retVAL.var_CONFIG_Printer_TEXT_VALJANOST_RACUNA = mod_SETTINGS.mod_settings_Get_GridValue_TEXT_By_ID(UltraGrid_Main, 3607)


            ' Reached only when every lookup succeeded.
            Return retVAL

        Catch ex As Exception
            mod_log_ErrorFileWrite("53233007" & vbCrLf & ex.ToString())
            ' On failure the partly filled object is still returned. Fields before the failing
            ' lookup hold grid values and the rest hold defaults, and SaveNewConfigParams stores
            ' it as is.
            Return retVAL
        End Try
    End Function
    ''' <summary>
    ''' Only FormClosing calls this, and only when Flag_Is_Changed is set.
    ''' </summary>
    Sub SaveNewConfigParams()
        Try
            ' The global object is replaced before the file write. If serialization fails, the new
            ' values still apply for the rest of the session but are not on disk.
            varConfig_IZGLED_RACUNA = GetNewConfigParams()
            Me.CurrentObj = varConfig_IZGLED_RACUNA
            ' Writes the serialized object to the layout config file name, inside the application
            ' directory, replacing the earlier saved settings.
            modFile_SaveObject_Serialized(varConfig_IZGLED_RACUNA, app_directory & "\" & str_CONFIG_FILE_NAME_IzgledRacuna)

        Catch ex As Exception
            mod_log_ErrorFileWrite("53233008" & vbCrLf & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Applies skin colors and shared control styling, then chooses between two layouts by program
    ''' type. The PC type uses keyboard control with a full-size grid, and the other types get
    ''' on-screen buttons.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'Label DESCRIPTION
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)

            'Label F-REDOVI
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options)

            'ULTRA BUTTONS
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Izmjena)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            'Ultra GRID
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' On PC the change, cancel and scroll buttons are hidden. Enter and Escape in the
                ' KeyDown handler replace them, and the F-options label shows the key hints.
                Me.UltraButton_Izmjena.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.lbl_F_options.Visible = True

                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False


                ' Only the PC branch docks the grid to fill the form. The other branch keeps the
                ' designer's dock and size so the buttons have room.
                Me.UltraGrid_Main.Dock = DockStyle.Fill

                Me.UltraGrid_Main.Font = New Font("Tahoma", 12, FontStyle.Bold)
            Else
                ' Touch-style layout: all buttons visible, the key hint label hidden and a
                ' slightly smaller grid font (11 instead of 12).
                Me.UltraButton_Izmjena.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lbl_F_options.Visible = False


                Me.UltraGrid_Main.Font = New Font("Tahoma", 11, FontStyle.Bold)
            End If

            ' Called after the branch in both cases, so the shared grid styling runs after the
            ' font has been set.
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)



        Catch ex As Exception
            mod_log_ErrorFileWrite("53233010" & vbCrLf & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Selects the row as soon as it becomes active, so the highlight follows keyboard and button
    ''' navigation. If no row is active, the error is only logged.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("53233015" & vbCrLf & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Runs when the grid is bound. It hides and locks every column first, then re-shows only name,
    ''' description and value, so the ID and type code columns stay out of view.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Must come first: later calls configure only the three named columns, and any other
            ' column is left as this call set it.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            Me.UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True 'zbog prilagodbe na 2 razine (kategorije)
            UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
            ' Together with wrapped headers and the multi-line cells below, rows grow to fit their
            ' text up to 6 lines, so long descriptions wrap instead of being cut.
            UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 6
            UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 10



            ' The column names here must match those of the table from
            ' mod_settings_Get_Settings_DTable_Empty. An unknown name throws and is logged, and
            ' the rest of the layout is skipped.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            ' Sets the header text, width (170, 220 and 70) and alignment for each visible column,
            ' passing 0, 1 and 2 in the order the columns are listed.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Name", str_GridHeader_NAZIV_POSTAVKE, "", 170, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Description", str_GridHeader_OPIS, "", 220, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Value", str_GridHeader_VRIJEDNOST, "", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)

            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.SizeInPoints = 11
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.SizeInPoints = 9
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.SizeInPoints = 11
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Catch ex As Exception
            mod_log_ErrorFileWrite("53233016" & vbCrLf & ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' One handler for all four scroll buttons; the shared grid routine decides the movement.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, _
                                                 UltraButton_page_down.Click, UltraButton_up.Click, UltraButton_down.Click
        Try
            Dim PressedBtn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            ' The button's Name is the only key passed, so renaming a button in the designer
            ' changes what the navigation routine receives.
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, PressedBtn.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("53233013" & vbCrLf & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Branches on the sender's Name, so the Case strings must match the designer names exactly; an
    ''' unmatched name does nothing.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Izmjena.Click, _
                                                 UltraButton_Cancel.Click
        Try
            Dim PressedBtn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            Select Case PressedBtn.Name
                Case "UltraButton_Izmjena" 'Izmjeni vrijednost settings
                    If UltraGrid_Main.ActiveRow IsNot Nothing Then
                        ' Same path as the Enter key: edit the active row and, only on a reported
                        ' change, set the flag and push the edit into the table.
                        If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) = True Then
                            Flag_Is_Changed = True
                            UltraGrid_Main.UpdateData()

                        End If
                    End If
                Case "UltraButton_Cancel" 'izlaz iz forme
                    ' Ends a modally shown form; FormClosing still saves any edits made before
                    ' this.
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("53233014" & vbCrLf & ex.ToString())
        End Try
    End Sub
End Class
