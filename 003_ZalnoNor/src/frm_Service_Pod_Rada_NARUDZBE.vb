' Shows the order-handling settings as rows in an Infragistics grid, lets the user change the
' active row and, when the form closes after a change, writes the values back to the shared
' configuration and a serialized file. The constructor styles the controls, creates an empty
' settings table and sets the texts, but adds no rows; a caller must run DisplayCurrentConfig to
' fill the table from varConfig_RAD_NARUDZBE and bind the grid. Edits go through
' mod_settings_E_D_I_T___R_O_W, from the Enter key or the Izmjena button, and set Flag_Is_Changed.
' On FormClosing that flag triggers SaveNewConfigParams, which reads each value back by the same
' numeric row ID that FillSettingsValues wrote, so the IDs in those two methods must match.
Option Strict Off
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Service_Pod_Rada_NARUDZBE

    ''' <summary>
    ''' Receives the configuration object that SaveNewConfigParams has just stored.
    ''' </summary>
    Private CurrentObj As cls_settings_rad_narudzbe
    ''' <summary>
    ''' Gets its schema from mod_settings_Get_Settings_DTable_Empty. Rows are added positionally as
    ''' ID, a code, name, description and value; the code is 4 on every boolean row and 2 on the
    ''' single integer row.
    ''' </summary>
    Private Settings_DTable As DataTable
    ''' <summary>
    ''' The table's default view, which is the grid's data source, so grid edits land in
    ''' Settings_DTable.
    ''' </summary>
    Private Settings_DView As DataView

    ''' <summary>
    ''' Set only when an edit helper reports True, so a form that is opened and closed without edits
    ''' does not rewrite the configuration file.
    ''' </summary>
    Private Flag_Is_Changed As Boolean = False
    ''' <summary>
    ''' InitializeComponent must run before Display_GUI and SetAllStaticStrings, because both touch
    ''' designer controls. An exception is logged with its code and the form is still returned,
    ''' possibly only partly set up.
    ''' </summary>
    Public Sub New()
        Try
            Call InitializeComponent()
            Display_GUI()
            'INIT SETTTINGS DTABLE
            Settings_DTable = mod_SETTINGS.mod_settings_Get_Settings_DTable_Empty()
            SetAllStaticStrings()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("652353001" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Saves whenever edits were made, whatever the DialogResult is, so closing with Escape or
    ''' Cancel keeps changes already committed through the edit helper.
    ''' </summary>
    Private Sub frm_Service_Pod_Rada_Narudzbe_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Flag_Is_Changed = True Then
                SaveNewConfigParams()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("652353002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Service_Pod_Rada_Narudzbe_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try

            ' Setting DialogResult closes a modally shown form, which in turn raises FormClosing.
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel

            ElseIf e.KeyCode = Keys.Enter Then

                ' Enter does the same as the Izmjena button: it edits the active row and marks the
                ' form changed only when the helper returns True.
                If UltraGrid_Main.ActiveRow IsNot Nothing Then
                    If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) = True Then
                        Flag_Is_Changed = True
                        ' Commits the pending cell change to the bound table before anything reads
                        ' the grid values back.
                        UltraGrid_Main.UpdateData()
                    End If
                End If

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("652353003" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' The window title and the main label use the same language string; the edit button takes its
    ''' text from the older mod_LANGUAGE module.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            'MAIN LABEL 
            Me.Text = mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_Lbl_Main
            lbl_main.Text = mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_Lbl_Main
            lbl_F_options.Text = mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_Foptions

            ' BTN LABELS
            UltraButton_Izmjena.Text = mod_LANGUAGE.str_Btn_IZMJENA

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("652353004" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Reads the global varConfig_RAD_NARUDZBE. The table is not cleared first, so a second call
    ''' appends a second set of rows with the same IDs.
    ''' </summary>
    Public Sub DisplayCurrentConfig()
        Try
            Call FillSettingsValues(varConfig_RAD_NARUDZBE)

            'SETTINGS GRID UPDATE
            Settings_DView = Settings_DTable.DefaultView
            ' Binding after the rows are filled raises InitializeLayout, which looks up the
            ' Settings_Name, Settings_Description and Settings_Value columns by name.
            UltraGrid_Main.DataSource = Settings_DView
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("652353005" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Adds one row per setting in display order, which is not ID order; for example, 40012 appears
    ''' right after 40002. Boolean fields go through mod_settings_Get_Value_ForGrid_BOOLEAN to get
    ''' their grid form. If inObj is Nothing, the first Add throws and no rows are added. A failure
    ''' partway through keeps the rows already added.
    ''' </summary>
    Public Sub FillSettingsValues(inObj As cls_settings_rad_narudzbe)
        Try
            Settings_DTable.Rows.Add(40001, 4, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_AUTOMATSKA_NARUDZBA_main, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_AUTOMATSKA_NARUDZBA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_ZAKLJUCAK_RACUNA_AUTO))
            Settings_DTable.Rows.Add(40002, 4, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_OBAVEZNA_NARUDZBA_PRIJE_RACUNA_main, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_OBAVEZNA_NARUDZBA_PRIJE_RACUNA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_OBAVEZNA_PRIJE_RACUNA))
            Settings_DTable.Rows.Add(40012, 4, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_AUTO_NARUDZBA_PRIJE_UKUPNE_NARUDZBE_main, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_AUTO_NARUDZBA_PRIJE_UKUPNE_NARUDZBE_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_AUTO_NARUDZBA_PRIJE_UKUPNE_NARUDZBE))
            Settings_DTable.Rows.Add(40003, 4, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_OBAVEZNA_PRIJE_UKUPNE_NARUDZBE_main, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_OBAVEZNA_PRIJE_UKUPNE_NARUDZBE_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_OBAVEZNA_PRIJE_UKUPNE_NARUDZBE))
            Settings_DTable.Rows.Add(40011, 4, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_ISPIS_UKUPNE_NARUDZBE_BRISI_OTVORENI_STOLE_main, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_ISPIS_UKUPNE_NARUDZBE_BRISI_OTVORENI_STOL_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_ISPIS_UKUPNE_NARUDZBE_BRISI_OTVORENI_STOL))
            Settings_DTable.Rows.Add(40010, 4, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_OBAVEZNA_PRIJE_POVRATKA_NA_LOGIN_main, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_OBAVEZNA_PRIJE_POVRATKA_NA_LOGIN_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_OBAVEZNA_PRIJE_POVRATKA_NA_LOGIN))
            Settings_DTable.Rows.Add(40004, 4, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_SPREMANJE_U_BAZU_main, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_SPREMANJE_U_BAZU_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_SPREMANJE_U_BAZU))
            Settings_DTable.Rows.Add(40005, 4, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_SLIJEDOVI_main, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_SLIJEDOVI_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_SLIJEDOVI))
            Settings_DTable.Rows.Add(40006, 4, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_SLIJEDOVI_DEFAULTNI_SLIJED_main, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_SLIJEDOVI_DEFAULTNI_SLIJED_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_SLIJEDOVI_DEFAULTNI_SLIJED))
            Settings_DTable.Rows.Add(40007, 4, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_PREDEFINIRANA_NAPOMENA_EXTEND_main, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_PREDEFINIRANA_NAPOMENA_EXTEND_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_PREDEFINIRANA_NAPOMENA_EXTEND))
            Settings_DTable.Rows.Add(40013, 4, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_PREDEFINIRANA_NAPOMENA_MULTISELECT_main, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_PREDEFINIRANA_NAPOMENA_MULTISELECT_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_PREDEFINIRANA_NAPOMENA_MULTISELECT))
            Settings_DTable.Rows.Add(40008, 4, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_PONISTAVANJE_SELECT_ALL_BY_DEFAULT_main, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_PONISTAVANJE_SELECT_ALL_BY_DEFAULT_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_PONISTAVANJE_SELECT_ALL_BY_DEFAULT))
            Settings_DTable.Rows.Add(40009, 4, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_POPUSTNE_CIJENE_PRIJE_IZDAVANJA_main, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_POPUSTNE_CIJENE_PRIJE_IZDAVANJA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_POPUSTNE_CIJENE_PRIJE_IZDAVANJA))
            ' The after-issue action is stored unconverted, and GetNewConfigParams reads it back
            ' as an integer under ID 40200, unlike the boolean rows.
            Settings_DTable.Rows.Add(40200, 2, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_AKCIJA_NAKON_IZDAVANJA_main, mod_LANGUAGE_NEW.frm_PostRada_Narudzbe_LblStat_AKCIJA_NAKON_IZDAVANJA_desc, inObj.var_CONFIG_ACTION_AFTER)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("652353006" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Builds a fresh object and fills every field from the grid by row ID, so its result reflects
    ''' the grid rather than the table or the previous configuration. If a lookup throws, the object
    ''' is still returned. Fields after the failing line keep whatever values the
    ''' cls_settings_rad_narudzbe constructor gives them.
    ''' </summary>
    Public Function GetNewConfigParams() As cls_settings_rad_narudzbe
        Dim func_obj_NewConfig As New cls_settings_rad_narudzbe
        Try
            func_obj_NewConfig.var_CONFIG_ZAKLJUCAK_RACUNA_AUTO = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 40001)
            func_obj_NewConfig.var_CONFIG_OBAVEZNA_PRIJE_RACUNA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 40002)
            func_obj_NewConfig.var_CONFIG_AUTO_NARUDZBA_PRIJE_UKUPNE_NARUDZBE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 40012)
            func_obj_NewConfig.var_CONFIG_OBAVEZNA_PRIJE_UKUPNE_NARUDZBE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 40003)
            func_obj_NewConfig.var_CONFIG_ISPIS_UKUPNE_NARUDZBE_BRISI_OTVORENI_STOL = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 40011)
            func_obj_NewConfig.var_CONFIG_OBAVEZNA_PRIJE_POVRATKA_NA_LOGIN = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 40010)
            func_obj_NewConfig.var_CONFIG_SPREMANJE_U_BAZU = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 40004)
            func_obj_NewConfig.var_CONFIG_SLIJEDOVI = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 40005)
            func_obj_NewConfig.var_CONFIG_SLIJEDOVI_DEFAULTNI_SLIJED = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 40006)
            ' Values are found by ID, not by position, so the order of these assignments need not
            ' match FillSettingsValues.
            func_obj_NewConfig.var_CONFIG_ACTION_AFTER = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 40200)
            func_obj_NewConfig.var_CONFIG_PREDEFINIRANA_NAPOMENA_EXTEND = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 40007)
            func_obj_NewConfig.var_CONFIG_PREDEFINIRANA_NAPOMENA_MULTISELECT = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 40013)
            func_obj_NewConfig.var_CONFIG_PONISTAVANJE_SELECT_ALL_BY_DEFAULT = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 40008)
            func_obj_NewConfig.var_CONFIG_POPUSTNE_CIJENE_PRIJE_IZDAVANJA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 40009)

            Return func_obj_NewConfig
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("652353007" & vbNewLine & ex.ToString)
            Return func_obj_NewConfig
        End Try
    End Function

    ''' <summary>
    ''' Replaces the global configuration reference before writing the file, so the rest of the
    ''' program sees the new values even if serialization then throws. In that case the file keeps
    ''' the old values until the next successful save.
    ''' </summary>
    Public Sub SaveNewConfigParams()
        Try
            Dim TempConfig As cls_settings_rad_narudzbe = GetNewConfigParams()

            varConfig_RAD_NARUDZBE = TempConfig
            CurrentObj = varConfig_RAD_NARUDZBE

            'SAVE CONFIG
            modFile_SaveObject_Serialized(varConfig_RAD_NARUDZBE, app_directory & "\" & str_CONFIG_FILE_NAME_Rad_Narudzbe)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("652353008" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Applies the skin colours and button styling, then picks the layout by program type. The PC
    ''' type hides the on-screen buttons, shows the F-options label and docks the grid to fill the
    ''' form; any other type shows the buttons and hides that label.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            SET_GUI_FORMS_LABEL_MAIN(lbl_main)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Izmjena.Visible = False
                UltraButton_Cancel.Visible = False
                lbl_F_options.Visible = True

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                UltraGrid_Main.Dock = DockStyle.Fill
                UltraGrid_Main.Font = New Font("Tahoma", 12, FontStyle.Bold)
            Else
                UltraButton_Izmjena.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                lbl_F_options.Visible = False
            End If

            ' Grid styling is applied last, after the PC branch may have changed the grid's dock
            ' and font.
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("652353009" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Keeps the selection highlight on the activated row. If ActiveRow is Nothing, the resulting
    ''' exception is only logged.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("652353010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            'SETUP
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True

            UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
            ' AutoFree sizing together with wrapped, multiline cells lets each row grow to fit a
            ' long description, capped at six lines on the next line.
            UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 6
            UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 10

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellMultiLine = Infragistics.Win.DefaultableBoolean.True


            'SETTINGS
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Name", str_GridHeader_NAZIV_POSTAVKE, "", 170, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            ' Same call pattern as the line above. The final arguments 0, 1 and 2 follow the
            ' left-to-right order name, description, value.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Description", str_GridHeader_OPIS, "", 240, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Value", str_GridHeader_VRIJEDNOST, "", 50, Infragistics.Win.HAlign.Center, Infragistics.Win.HAlign.Center, 2)

            'SPECIFIC VALUES FONT
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.SizeInPoints = 9
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True


            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("652353011" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            ' Works through implicit conversion under Option Strict Off; any sender that is not an
            ' UltraButton throws, and the exception is logged.
            Dim BtnObj As Infragistics.Win.Misc.UltraButton = sender

            ' The helper receives the button's Name, so renaming one of the four navigation
            ' buttons in the designer changes what the helper gets.
            mod_ULTRAGRID_MAIN.mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, BtnObj.Name)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("652353012" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Izmjena.Click, UltraButton_Cancel.Click
        Try
            Dim BtnObj As Infragistics.Win.Misc.UltraButton = sender

            ' Branches on the control Name strings, so these cases must match the designer names
            ' exactly, or the click does nothing.
            Select Case BtnObj.Name
                Case "UltraButton_Izmjena"
                    If UltraGrid_Main.ActiveRow IsNot Nothing Then
                        If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) = True Then
                            Flag_Is_Changed = True
                            UltraGrid_Main.UpdateData()
                        End If
                    End If
                Case "UltraButton_Cancel"
                    ' Only sets DialogResult; edits made before this still reach the save in
                    ' FormClosing because Flag_Is_Changed stays True.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("652353013" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
