''' <summary>
''' Shows one on/off switch per report in a grid, saves the switches back into the shared report
''' settings, and starts report generation with or without emailing the result. The constructor
''' styles the controls and creates an empty settings table, and DisplayCurrentConfig must then be
''' called to fill that table from varConfig_IZVJESCA_KNJIGOVODJA and bind it to UltraGrid_Main.
''' Each row carries a fixed numeric ID from 34000 to 34025. FillSettingsValues and
''' GetNewConfigParams must pair the same ID with the same report field, because values enter and
''' leave the grid only by that ID. Editing a row saves the whole set at once, both to the global
''' object and to a serialized file. F6, F9 and the report buttons lead to
''' StartOption_CREATE_REPORTS, which gathers a period and, for email, sender and recipient data,
''' then hands everything to a waiting form that does the work.
''' </summary>
Public Class frm_Service_Pod_ExtKnj_KNJIG_IZVJESTAJI_MAIN

    '============================================================================================================
    'SOURCE
    '============================================================================================================
    Private Settings_DTable As DataTable
    ''' <summary>
    ''' DefaultView of Settings_DTable, set in DisplayCurrentConfig and used as the grid's
    ''' DataSource, so committed grid edits land in the table's rows.
    ''' </summary>
    Private Settings_DView As DataView

    '============================================================================================================
    'ACTIVE PARAMETERS
    '============================================================================================================
    Private Flag_Is_Changed As Boolean = False

    '============================================================================================================
    'Form Functions
    '============================================================================================================
    Public Sub New()
        ' InitializeComponent must run first because Display_GUI and SetAllStaticStrings touch
        ' designer controls. The grid is not filled here; the caller has to call
        ' DisplayCurrentConfig after construction.
        Try
            InitializeComponent()
            ' Display_GUI only sets appearance and visibility, so it does not depend on the
            ' settings table created on the next line.
            Display_GUI()
            ' Starts from an empty table with the column layout the settings helpers expect;
            ' FillSettingsValues only appends, so starting empty is what keeps one row per ID.
            Settings_DTable = mod_SETTINGS.mod_settings_Get_Settings_DTable_Empty()
            SetAllStaticStrings()

        Catch ex As Exception
            ' Each method logs under its own numeric code together with the full exception text
            ' and then carries on, so a failure leaves the form in whatever state it had reached.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("881078000" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Saves on close only when a row edit has set Flag_Is_Changed; no shown code clears the flag,
    ''' so after one edit every later close writes the grid values again.
    ''' </summary>
    Private Sub frm_Service_Podesavanje_Izvjestaji_Knjigovodja_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' StartOption_IZMJENA_POSTAVKE has already saved after each edit, so this call
            ' normally rewrites the same values read from the grid.
            If Flag_Is_Changed = True Then SaveNewConfigParams()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("881078001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keyboard path for the PC layout, where Display_GUI hides the buttons and shows the F-key
    ''' hint labels instead.
    ''' </summary>
    Private Sub frm_Service_Podesavanje_Izvjestaji_Knjigovodja_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                ' Setting DialogResult closes a modally shown form, which raises FormClosing and
                ' its conditional save.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.Enter Then
                ' Enter edits the active row exactly as the edit button does.
                StartOption_IZMJENA_POSTAVKE()

            ElseIf e.KeyCode = Keys.F6 Then
                ' F6 generates reports without email and F9 with email, matching
                ' UltraButton_Generiranje_Izvjestaja (False) and UltraButton_Slanje_Emaila (True).
                StartOption_CREATE_REPORTS(False)
            ElseIf e.KeyCode = Keys.F9 Then
                StartOption_CREATE_REPORTS(True)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("881078002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the text resources into the title, labels and buttons; it only assigns properties, so
    ''' running it again simply reapplies the current strings.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            'Labels
            Me.Text = str_IzvjKnjig_LblMain
            ' The window title and the headline label show the same string.
            lbl_main.Text = str_IzvjKnjig_LblMain
            lbl_description.Text = str_IzvjKnjig_LblDescription
            'Buttons
            UltraButton_Izmjeni_Postavku.Text = str_Btn_IZMJENA_POSTAVKE
            UltraButton_Slanje_Emaila.Text = str_Btn_SLANJE_EMAILA
            UltraButton_Generiranje_Izvjestaja.Text = str_Btn_GENERIRANJE_IZVJESTAJA
            ' The F-option texts are set in every layout even though Display_GUI shows these
            ' labels only for the PC program type.
            lbl_F_options_1.Text = str_IzvjKnjig_Foptions_1
            lbl_F_options_2.Text = str_IzvjKnjig_Foptions_2
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("881078003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '============================================================================================================
    'Display and Save data
    '============================================================================================================
    Public Sub DisplayCurrentConfig()
        ' Fills the table from the global config and then binds it. A second call would append
        ' another full set of rows with the same IDs, because the table is never cleared.
        Try
            ' FillSettingsValues only reads the passed object; the global one is replaced later by
            ' SaveNewConfigParams.
            FillSettingsValues(varConfig_IZVJESCA_KNJIGOVODJA)
            ' Binding after the rows are added lets the grid receive the complete data at once.
            Settings_DView = Settings_DTable.DefaultView
            ' Assigning DataSource raises UltraGrid_Main_InitializeLayout, which hides every
            ' column except name and value.
            UltraGrid_Main.DataSource = Settings_DView
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("881078004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Appends one row per report flag with five values in the table's column order: ID, data type
    ''' (BOOLEAN_TYPE for every row here), display text, an empty description, and the flag
    ''' converted to grid form by mod_settings_Get_Value_ForGrid_BOOLEAN. The order of the Add calls
    ''' is the order the rows appear.
    ''' </summary>
    Public Sub FillSettingsValues(ByVal inObj As cls_settings_ext_sust_knjig_izvjestaji)
        Try

            ' The ID is the only link to GetNewConfigParams; changing or reusing one here without
            ' the matching change there sends a value to the wrong field or drops it.
            Settings_DTable.Rows.Add(34000, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_IZVJ_FIN_OSNOVNO, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_IZVJ_FIN_OSNOVNO))
            Settings_DTable.Rows.Add(34001, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_IZVJ_FIN_KONOBARI, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_IZVJ_FIN_KONOBARI))
            Settings_DTable.Rows.Add(34002, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_IZVJ_FIN_KONOBARI_PLACANJA, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_IZVJ_FIN_KONOBARI_PLACANJA))
            Settings_DTable.Rows.Add(34003, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_IZVJ_FIN_VRSTE_PLACANJA, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_IZVJ_FIN_VRSTE_PLACANJA))
            ' ID 34025 is added between 34003 and 34004. Because reading back goes by ID, the
            ' position of an Add call only decides where the row is shown.
            Settings_DTable.Rows.Add(34025, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_IZVJ_FIN_VRSTE_PLACANJA_POREZI, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_IZVJ_FIN_VRSTE_PLACANJA_POREZI))
            Settings_DTable.Rows.Add(34004, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_IZVJ_FIN_GRUPAMA, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_IZVJ_FIN_GRUPAMA))
            Settings_DTable.Rows.Add(34005, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_IZVJ_FIN_KATEG_ARTIKALA, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_IZVJ_FIN_KATEG_ARTIKALA))
            Settings_DTable.Rows.Add(34006, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_IZVJ_FIN_KASAMA, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_IZVJ_FIN_KASAMA))
            Settings_DTable.Rows.Add(34007, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_IZVJ_FIN_SMJENE, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_IZVJ_FIN_SMJENE))
            Settings_DTable.Rows.Add(34008, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_IZVJ_FIN_NAPOJNICE, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_IZVJ_FIN_NAPOJNICE))
            Settings_DTable.Rows.Add(34009, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_IZVJ_FIN_PROMET_I_NAPOJNICE, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_IZVJ_FIN_PROMET_I_NAPOJNICE))
            Settings_DTable.Rows.Add(34010, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_IZVJ_POREZ_NA_POTROSNJU, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_IZVJ_POREZ_NA_POTROSNJU))
            Settings_DTable.Rows.Add(34011, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_IZVJ_MAT_PRODANI_ARTIKLI, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_IZVJ_MAT_PRODANI_ARTIKLI))
            Settings_DTable.Rows.Add(34012, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_IZVJ_MAT_PRODANI_ARTIKLI_PO_GRUPAMA, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_IZVJ_MAT_PRODANI_ARTIKLI_PO_GRUPAMA))
            Settings_DTable.Rows.Add(34013, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_IZVJ_MAT_UTROSAK_SIROVINE, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_IZVJ_MAT_UTROSAK_SIROVINE))
            Settings_DTable.Rows.Add(34014, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_IZVJ_KNJIGA_DNEVNIH_PROMETA, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_IZVJ_KNJIGA_DNEVNIH_PROMETA))
            Settings_DTable.Rows.Add(34015, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA))
            Settings_DTable.Rows.Add(34016, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_POREZIMA, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_POREZIMA))
            Settings_DTable.Rows.Add(34017, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA_I_POREZIMA, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA_I_POREZIMA))
            Settings_DTable.Rows.Add(34018, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_SKLAD_LISTA_PRIMKI, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_SKLAD_LISTA_PRIMKI))
            Settings_DTable.Rows.Add(34019, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_SKLAD_LISTA_INVENTURA, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_SKLAD_LISTA_INVENTURA))
            Settings_DTable.Rows.Add(34020, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_SKLAD_LISTA_OTPISA, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_SKLAD_LISTA_OTPISA))
            Settings_DTable.Rows.Add(34021, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_SKLAD_LISTA_IZDATNICA, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_SKLAD_LISTA_IZDATNICA))
            Settings_DTable.Rows.Add(34022, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_SKLAD_STANJE, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_SKLAD_STANJE))
            Settings_DTable.Rows.Add(34023, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_RACUNI_LISTA, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_RACUNI_LISTA))
            ' A new report needs a row here with an unused ID and the matching line in
            ' GetNewConfigParams, or its value will not survive a save.
            Settings_DTable.Rows.Add(34024, Enum_DataTypeSettings.BOOLEAN_TYPE, str_IzvjKnjig_Opt_RACUNI_LISTA_SA_STAVKAMA, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.UseReport_RACUNI_LISTA_SA_STAVKAMA))
        Catch ex As Exception
            ' If one Add throws, the rows already added remain, and the grid shows a partial list.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("881078005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a fresh settings object by looking up each boolean in UltraGrid_Main by row ID.
    ''' Because it reads the grid rather than the table, pending cell changes matter, which is why
    ''' StartOption_IZMJENA_POSTAVKE calls UpdateData first.
    ''' </summary>
    Public Function GetNewConfigParams() As cls_settings_ext_sust_knjig_izvjestaji
        ' Created before the Try so that the Catch can still return it.
        Dim Obj_for_Save As New cls_settings_ext_sust_knjig_izvjestaji
        Try
            ' Mirrors FillSettingsValues one to one; each ID here must name the same field it was
            ' filled from.
            Obj_for_Save.UseReport_IZVJ_FIN_OSNOVNO = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34000)
            Obj_for_Save.UseReport_IZVJ_FIN_KONOBARI = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34001)
            Obj_for_Save.UseReport_IZVJ_FIN_KONOBARI_PLACANJA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34002)
            Obj_for_Save.UseReport_IZVJ_FIN_VRSTE_PLACANJA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34003)
            ' ID 34025 is read in the same position it was added, next to the payment-type rows.
            Obj_for_Save.UseReport_IZVJ_FIN_VRSTE_PLACANJA_POREZI = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34025)
            Obj_for_Save.UseReport_IZVJ_FIN_GRUPAMA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34004)
            Obj_for_Save.UseReport_IZVJ_FIN_KATEG_ARTIKALA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34005)
            Obj_for_Save.UseReport_IZVJ_FIN_KASAMA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34006)
            Obj_for_Save.UseReport_IZVJ_FIN_SMJENE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34007)
            Obj_for_Save.UseReport_IZVJ_FIN_NAPOJNICE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34008)
            Obj_for_Save.UseReport_IZVJ_FIN_PROMET_I_NAPOJNICE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34009)
            Obj_for_Save.UseReport_IZVJ_POREZ_NA_POTROSNJU = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34010)
            Obj_for_Save.UseReport_IZVJ_MAT_PRODANI_ARTIKLI = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34011)
            Obj_for_Save.UseReport_IZVJ_MAT_PRODANI_ARTIKLI_PO_GRUPAMA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34012)
            Obj_for_Save.UseReport_IZVJ_MAT_UTROSAK_SIROVINE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34013)
            Obj_for_Save.UseReport_IZVJ_KNJIGA_DNEVNIH_PROMETA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34014)
            Obj_for_Save.UseReport_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34015)
            Obj_for_Save.UseReport_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_POREZIMA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34016)
            Obj_for_Save.UseReport_IZVJ_KNJIGA_DNEVNIH_PROMETA_PO_PLACANJIMA_I_POREZIMA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34017)
            Obj_for_Save.UseReport_SKLAD_LISTA_PRIMKI = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34018)
            Obj_for_Save.UseReport_SKLAD_LISTA_INVENTURA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34019)
            Obj_for_Save.UseReport_SKLAD_LISTA_OTPISA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34020)
            Obj_for_Save.UseReport_SKLAD_LISTA_IZDATNICA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34021)
            Obj_for_Save.UseReport_SKLAD_STANJE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34022)
            Obj_for_Save.UseReport_RACUNI_LISTA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34023)
            Obj_for_Save.UseReport_RACUNI_LISTA_SA_STAVKAMA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 34024)
            Return Obj_for_Save
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("881078006" & vbNewLine & ex.ToString)
            ' On failure the returned object holds the fields read so far, and the rest keep
            ' whatever a new instance has. SaveNewConfigParams stores it as it is.
            Return Obj_for_Save
        End Try
    End Function

    ''' <summary>
    ''' Reads the grid, replaces the global report settings and writes them as a serialized file, so
    ''' edits persist across restarts.
    ''' </summary>
    Public Sub SaveNewConfigParams()
        Try
            Dim New_Data As cls_settings_ext_sust_knjig_izvjestaji
            New_Data = GetNewConfigParams()
            ' The global object is replaced before the file write, so StartOption_CREATE_REPORTS
            ' sees the new flags even if writing the file throws.
            varConfig_IZVJESCA_KNJIGOVODJA = New_Data
            ' The path is app_directory, a backslash, then the configured file name.
            modFile_SaveObject_Serialized(varConfig_IZVJESCA_KNJIGOVODJA, app_directory & "\" & str_CONFIG_FILE_NAME_IzvjescaKnjigovodja)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("881078007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '============================================================================================================
    'Display GUI
    '============================================================================================================

    Private Sub Display_GUI()
        ' Applies the skin colour and control styles, then chooses between a keyboard layout and a
        ' button layout based on the licensed program type.
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            'Labels
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_2)
            'Buttons
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjeni_Postavku)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Slanje_Emaila)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Generiranje_Izvjestaja)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)
            'GRID
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            'LAYOUT
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' PC layout: all command and scroll buttons are hidden, so the user works only
                ' through Enter, F6, F9 and Escape, with the F-key labels shown as hints.
                UltraButton_Izmjeni_Postavku.Visible = False
                UltraButton_Slanje_Emaila.Visible = False
                UltraButton_Generiranje_Izvjestaja.Visible = False
                UltraButton_Cancel.Visible = False

                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                ' The grid then fills the whole form with a 12-point bold Tahoma font.
                UltraGrid_Main.Dock = DockStyle.Fill
                UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 12, System.Drawing.FontStyle.Bold)
            Else
                ' Any other program type shows the command and scroll buttons and hides the F-key
                ' labels; the grid keeps its designer dock and font.
                UltraButton_Izmjeni_Postavku.Visible = True
                UltraButton_Slanje_Emaila.Visible = True
                UltraButton_Generiranje_Izvjestaja.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("881078008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '============================================================================================================
    'GRID Events
    '============================================================================================================
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        ' Marks the newly activated row as selected so the highlight follows activation, including
        ' moves made by the navigation buttons. If ActiveRow is Nothing, the resulting exception
        ' is logged.
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("881078009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Every column is first passed to this helper, and then only the name and value
            ' columns are set up with headers and widths of 240 and 60. The ID column stays in the
            ' data, so lookups by ID still work.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            'ID we do not display on the grid
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Name", str_GridHeader_NAZIV_POSTAVKE, "", 240, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            ' The value column is aligned right in both header and cells.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Value", str_GridHeader_VRIJEDNOST_POSTAVKE, "", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("881078010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '============================================================================================================
    'Button Events
    '============================================================================================================
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click, UltraButton_up.Click, UltraButton_page_down.Click, UltraButton_page_up.Click
        ' One handler serves all four scroll buttons; the helper receives the button's Name, so
        ' those four control names are part of what it relies on.
        Try
            ' DirectCast throws if a non-UltraButton is ever wired here; the Catch logs it.
            Dim senBtn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, senBtn.Name)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("881078011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the control's Name string. There is no Case Else, so a renamed button silently
    ''' does nothing.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click, UltraButton_Generiranje_Izvjestaja.Click, UltraButton_Izmjeni_Postavku.Click, UltraButton_Slanje_Emaila.Click
        Try
            Dim btnName As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            Select Case btnName.Name

                Case "UltraButton_Izmjeni_Postavku"
                    StartOption_IZMJENA_POSTAVKE()

                Case "UltraButton_Slanje_Emaila"
                    ' The email button passes True and the generate button passes False, the same
                    ' as F9 and F6.
                    StartOption_CREATE_REPORTS(True)

                Case "UltraButton_Generiranje_Izvjestaja"
                    StartOption_CREATE_REPORTS(False)
                Case "UltraButton_Cancel"
                    ' Closes the modal form, which runs FormClosing and its conditional save.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("881078012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '============================================================================================================
    'FUNCTIONS FOR GRID
    '============================================================================================================
    Public Sub StartOption_IZMJENA_POSTAVKE()
        ' Opens the row editor for the active row and persists the result at once when the editor
        ' reports a change.
        Try
            ' With no active row, nothing happens.
            If UltraGrid_Main.ActiveRow Is Nothing = False Then
                ' The helper returns True only when the row was changed. Any other result leaves
                ' the flag, the grid and the file untouched.
                If mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) = True Then
                    Flag_Is_Changed = True
                    ' UpdateData commits the grid's pending changes to the bound rows before
                    ' GetNewConfigParams reads them back.
                    UltraGrid_Main.UpdateData()
                    ' Saving here makes every edit persistent immediately. The flag set above also
                    ' makes closing the form save again.
                    SaveNewConfigParams()
                End If
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("881078013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs a chain of checks and dialogs, and each one can end the method before anything is
    ''' generated: no enabled reports, period not confirmed, empty recipient list, or recipient not
    ''' chosen.
    ''' </summary>
    Public Sub StartOption_CREATE_REPORTS(ByVal IsEmailIncluded As Boolean)
        Try

            'Take number of enambled reports, if 0 just show message and exit
            Dim numberReportsEnabled As Integer
            ' The count comes from the global settings object, not from the grid. Because every
            ' edit is saved straight into that object, the two agree.
            numberReportsEnabled = varConfig_IZVJESCA_KNJIGOVODJA.GetNumberOfIncludedReports()
            If numberReportsEnabled = 0 Then
                ' With zero enabled reports, an error box is shown and the method returns.
                Dim frmMessage15 As New frm_Pub_MESSAGEBOX(str_IzvjKnjig_MsgBox_NO_REPORTS_SELECTED, Enum_MessageBox.MSG_ERROR)
                frmMessage15.ShowDialog()
                Exit Sub
            End If

            'Take the period for generating the reports
            memFrm_Izvj_SelectPeriod.ShowDialog()
            ' Any result other than OK from the period dialog ends the method.
            If memFrm_Izvj_SelectPeriod.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub
            ' These values may carry a time of day; they are normalized to whole days before being
            ' handed to the waiting form.
            Dim selDay_Start As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
            Dim selDay_End As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

            'If this is EMAIL SENDING Generating, we need to:
            '1) take the email address of a knjigovodja
            '2) check does he define FROM user and password

            'Selected email data
            Dim email_Sender_Address As String = ""
            ' The sender and recipient values start empty (SSL False). When IsEmailIncluded is
            ' False they stay that way and are still passed to the waiting form.
            Dim email_Sender_Server As String = ""
            Dim email_Sender_UserName As String = ""
            Dim email_Sender_Password As String = ""
            Dim email_Sender_IsSSL As Boolean = False
            Dim email_Sender_Port As String = ""

            Dim email_ToAddress As String = ""
            Dim email_Subject As String = ""

            If IsEmailIncluded = True Then
                'Credentials for sending EMAIL:
                'Reading email recipient list
                If varConfig_EMAIL_RECIPIENTS.Emails_DTable.Rows.Count = 0 Then
                    ' An empty recipient list stops the method before any sender settings are
                    ' resolved.
                    Dim frmMessage16 As New frm_Pub_MESSAGEBOX(str_EmailSend_MsgBox_EMPTY_RECIPIENTS_LIST, Enum_MessageBox.MSG_ERROR)
                    frmMessage16.ShowDialog()
                    Exit Sub
                Else
                    ' CUSTOM_USER_DEFINED takes the user-entered sender config. PREDEFINED and any
                    ' other value fall back to the predefined sender, and every predefined index
                    ' yields the same server, account, SSL True and port "587".
                    Select Case varConfig_EMAIL_SENDER_SETTINS.Email_Settings_Index_Enum
                        Case Enum_Email_Settings_Index.PREDEFINED
                            Select Case varConfig_EMAIL_SENDER_PREDEFINED.Email_Predefined_Index_Enum
                                Case Enum_Email_Predefined_Index.Blue_Pos
                                    email_Sender_Address = "report_sender@mailhost.example"
                                    email_Sender_Server = "mailhost.example"
                                    email_Sender_UserName = "report_sender@mailhost.example"
                                    email_Sender_Password = mod_service_Get_SETTING("EMAIL_PREDEFINED_SENDER_PASSWORD")
                                    email_Sender_IsSSL = True
                                    email_Sender_Port = "587"
                                Case Else
                                    email_Sender_Address = "report_sender@mailhost.example"
                                    email_Sender_Server = "mailhost.example"
                                    email_Sender_UserName = "report_sender@mailhost.example"
                                    email_Sender_Password = mod_service_Get_SETTING("EMAIL_PREDEFINED_SENDER_PASSWORD")
                                    email_Sender_IsSSL = True
                                    email_Sender_Port = "587"
                            End Select
                        Case Enum_Email_Settings_Index.CUSTOM_USER_DEFINED
                            ' Custom values are copied as stored, including the port as a string;
                            ' none of them is validated here.
                            email_Sender_Address = varConfig_EMAIL_SENDER_PRILAGODENI.Email_Address
                            email_Sender_Server = varConfig_EMAIL_SENDER_PRILAGODENI.SMTP_Server
                            email_Sender_UserName = varConfig_EMAIL_SENDER_PRILAGODENI.UserName
                            email_Sender_Password = varConfig_EMAIL_SENDER_PRILAGODENI.Password
                            email_Sender_IsSSL = varConfig_EMAIL_SENDER_PRILAGODENI.Use_SSL
                            email_Sender_Port = varConfig_EMAIL_SENDER_PRILAGODENI.Port

                        Case Else
                            Select Case varConfig_EMAIL_SENDER_PREDEFINED.Email_Predefined_Index_Enum
                                Case Enum_Email_Predefined_Index.Blue_Pos
                                    email_Sender_Address = "report_sender@mailhost.example"
                                    email_Sender_Server = "mailhost.example"
                                    email_Sender_UserName = "report_sender@mailhost.example"
                                    email_Sender_Password = mod_service_Get_SETTING("EMAIL_PREDEFINED_SENDER_PASSWORD")
                                    email_Sender_IsSSL = True
                                    email_Sender_Port = "587"
                                Case Else
                                    email_Sender_Address = "report_sender@mailhost.example"
                                    email_Sender_Server = "mailhost.example"
                                    email_Sender_UserName = "report_sender@mailhost.example"
                                    email_Sender_Password = mod_service_Get_SETTING("EMAIL_PREDEFINED_SENDER_PASSWORD")
                                    email_Sender_IsSSL = True
                                    email_Sender_Port = "587"
                            End Select
                    End Select


                    ' A list picker receives the recipients table, and its mode is set through
                    ' enum_CurFormSelectListSmall before it is shown.
                    Dim memFrm_Pub_LIST_SELECT_SMALL As New frm_Pub_LIST_SELECT_SMALL

                    memFrm_Pub_LIST_SELECT_SMALL.enum_CurFormSelectListSmall = Enum_SelectListSmall.EMAIL_RECIPIENT_LIST
                    memFrm_Pub_LIST_SELECT_SMALL.SetData(varConfig_EMAIL_RECIPIENTS.Emails_DTable)
                    memFrm_Pub_LIST_SELECT_SMALL.ShowDialog()

                    ' Cancelling the picker ends the method without generating anything.
                    If memFrm_Pub_LIST_SELECT_SMALL.DialogResult <> Windows.Forms.DialogResult.OK Then
                        Exit Sub
                    Else
                        'get the email address to send 
                        'mail message - only one mail address at the time is allowed
                        email_ToAddress = mod_convert_data_DB_To_APP_Get_TEXT(memFrm_Pub_LIST_SELECT_SMALL.sel_SortByRow.Cells("Email_Address").Value)
                        email_Subject = ""
                        ' The subject is built as company name, object type, uppercased object
                        ' name, " - ", the reports string, then start and end dates as dd.MM.yyyy
                        ' joined by "-". For company C, type T and object n it reads "C T N -
                        ' <reports string> start-end".
                        email_Subject &= varConfig_LICENCE_WORK.str_CONFIG_CompanyName & " "
                        email_Subject &= varConfig_LICENCE_WORK.str_CONFIG_ObjectType & " " & varConfig_LICENCE_WORK.str_CONFIG_ObjectName.ToUpper & " - "
                        email_Subject &= str_IZVJESTAJI & " "
                        email_Subject &= selDay_Start.ToString("dd.MM.yyyy") & "-"
                        email_Subject &= selDay_End.ToString("dd.MM.yyyy")
                    End If

                End If
            End If

            'Show Waiting form, until generating reports is not complete
            Dim memFrm_Pub_WAIT As New frm_Service_Pod_ExtKnj_KNJIG_IZVJESTAJI_WAIT
            ' The waiting form always receives the email fields. IsEmailSending, set below, tells
            ' it whether to use them.
            memFrm_Pub_WAIT.v_ToAddress = email_ToAddress
            memFrm_Pub_WAIT.v_Email_Subject = email_Subject
            ' The message body comes from the configured email text.
            memFrm_Pub_WAIT.v_Email_Message = varConfig_EMAIL_TEXT.GetMailSadrzaj
            memFrm_Pub_WAIT.v_SMTP_server = email_Sender_Server
            memFrm_Pub_WAIT.v_Sender_Address = email_Sender_Address
            memFrm_Pub_WAIT.v_Sender_UserName = email_Sender_UserName
            memFrm_Pub_WAIT.v_Sender_Password = email_Sender_Password
            memFrm_Pub_WAIT.v_SMTP_enable_SSL = email_Sender_IsSSL
            memFrm_Pub_WAIT.v_SMTP_port = email_Sender_Port

            ' The waiting form receives the global settings object, so it works with the flags as
            ' last saved.
            memFrm_Pub_WAIT.CurIzvj_Settings_Obj = varConfig_IZVJESCA_KNJIGOVODJA
            ' The start is moved to 00:00:00 and the end to 23:59:59, so the range covers whole
            ' days. Choosing the same day for both gives that full day.
            memFrm_Pub_WAIT.selDay_START = New Date(selDay_Start.Year, selDay_Start.Month, selDay_Start.Day, 0, 0, 0)
            memFrm_Pub_WAIT.selDay_END = New Date(selDay_End.Year, selDay_End.Month, selDay_End.Day, 23, 59, 59)
            memFrm_Pub_WAIT.IsEmailSending = IsEmailIncluded

            ' Runs modally. The waiting form does the generation and reports failure through
            ' m_bw_ErrMess.
            memFrm_Pub_WAIT.ShowDialog()
            Me.Refresh()
            ' Refresh and DoEvents repaint this form after the waiting dialog closes, before the
            ' result message appears.
            System.Windows.Forms.Application.DoEvents()

            ' An empty m_bw_ErrMess means success. Otherwise the error box appends that text after
            ' two spaces.
            If memFrm_Pub_WAIT.m_bw_ErrMess = "" Then
                Dim frmMessage17 As New frm_Pub_MESSAGEBOX(str_IzvjKnjig_MsgBox_ACTION_DONE_OK, Enum_MessageBox.MSG_INFO)
                frmMessage17.ShowDialog()
            Else
                Dim frmMessage18 As New frm_Pub_MESSAGEBOX(str_IzvjKnjig_MsgBox_ACTION_DONE_ERROR & "  " & memFrm_Pub_WAIT.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                frmMessage18.ShowDialog()
            End If


        Catch ex As Exception
            ' Unlike the other methods, this one shows the exception message to the user and does
            ' not write it to the error log.
            Dim frmMessage19 As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMessage19.ShowDialog()
        End Try
    End Sub

End Class
