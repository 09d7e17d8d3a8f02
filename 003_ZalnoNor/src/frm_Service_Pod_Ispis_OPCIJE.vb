''' <summary>
''' Shows the print and report settings as rows in a grid, lets the user change one row at a time,
''' and writes the settings back when the form closes. The constructor styles the controls, sets the
''' captions and gets an empty table. DisplayCurrentConfig must then be called to fill that table
''' from the global varConfig_PRINT_OPTIONS and bind it to the grid. The Enter key or the Izmjena
''' button edits the active row and sets Flag_Is_Changed. On close, GetNewConfigParams rebuilds a
''' settings object by looking up numeric row IDs, so those IDs must match the ones
''' FillSettingsValues writes.
''' </summary>
Public Class frm_Service_Pod_Ispis_OPCIJE

    ''' <summary>
    ''' Set in SaveNewConfigParams to the same instance that is assigned to varConfig_PRINT_OPTIONS,
    ''' so it refers to the most recently saved settings object.
    ''' </summary>
    Private CurrentObj As cls_settings_print_izvjestaji

    ''' <summary>
    ''' Created empty by mod_SETTINGS in the constructor and filled by FillSettingsValues. Each
    ''' added row supplies values in column order: an ID, a type code, the caption, the description
    ''' and the value. The layout code refers to the last three as Settings_Name,
    ''' Settings_Description and Settings_Value.
    ''' </summary>
    Private Settings_DTable As DataTable
    Private Settings_DView As DataView

    ''' <summary>
    ''' Becomes True only when the row-edit helper reports a change, and nothing resets it. Escape
    ''' or Cancel also closes the form through FormClosing, so edits made before cancelling are
    ''' still saved.
    ''' </summary>
    Private Flag_Is_Changed As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first because Display_GUI and SetAllStaticStrings both touch
    ''' the designer controls. Any exception is logged and the form is still created, possibly half
    ''' styled.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()

            Call Display_GUI()

            Call SetAllStaticStrings()

            ' The table is left without rows here; the grid shows nothing until
            ' DisplayCurrentConfig is called.
            Settings_DTable = mod_SETTINGS.mod_settings_Get_Settings_DTable_Empty()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34082000" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Runs for every close, including Escape and Cancel, and saves only when at least one row edit
    ''' was confirmed.
    ''' </summary>
    Private Sub frm_Service_Podesavanje_Ispis_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Flag_Is_Changed = True Then
                Call SaveNewConfigParams()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34082001" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Private Sub frm_Service_Podesavanje_Ispis_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Setting DialogResult on a form shown as a dialog closes it, which leads into
            ' FormClosing.
            If e.KeyCode = System.Windows.Forms.Keys.Escape Then
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = System.Windows.Forms.Keys.Enter Then
                If Me.UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub

                ' The helper edits the active row's value and returns True when it changed.
                ' UpdateData commits the grid's pending cell changes to the bound view, so
                ' GetNewConfigParams reads the new value on close.
                If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(Me.UltraGrid_Main.ActiveRow) = True Then
                    Flag_Is_Changed = True
                    Me.UltraGrid_Main.UpdateData()
                End If
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34082003" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = mod_LANGUAGE.frm_SetPrint_Caption
            Me.lbl_headline.Text = mod_LANGUAGE.frm_SetPrint_Headline
            Me.lbl_description.Text = mod_LANGUAGE.frm_SetPrint_description
            Me.lbl_F_options.Text = mod_LANGUAGE.frm_SetPrint_Foptions
            Me.UltraButton_Izmjena.Text = mod_LANGUAGE.str_Btn_IZMJENA_POSTAVKE
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34082004" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Rows are appended, not replaced. A second call would add another set of rows with the same
    ''' IDs, and the lookups by ID in GetNewConfigParams would then meet duplicates.
    ''' </summary>
    Public Sub DisplayCurrentConfig()
        Try
            Call FillSettingsValues(varConfig_PRINT_OPTIONS)

            ' The default view of the same table is bound, so edits committed in the grid land
            ' directly in Settings_DTable.
            Settings_DView = Settings_DTable.DefaultView
            Me.UltraGrid_Main.DataSource = Settings_DView
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34082005" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The second value sorts rows by kind. Rows marked 4 pass their Boolean through the grid
    ''' conversion helper, rows marked 2 hold integer settings as they are, and rows marked 1 hold
    ''' text. The first value is the lookup key for the way back. For example, ID 6000 carries the
    ''' converted Config_SHOW_VRIJEME_ISPISA, and GetNewConfigParams reads it back with the Boolean
    ''' reader for ID 6000.
    ''' </summary>
    Public Sub FillSettingsValues(ByVal inObj As cls_settings_print_izvjestaji)
        Try
            ' Booleans are not stored raw. They go through mod_settings_Get_Value_ForGrid_BOOLEAN,
            ' and the matching Boolean reader in GetNewConfigParams converts them back.
            Settings_DTable.Rows.Add(6000, 4, mod_LANGUAGE.frm_SetPrint_lbl_stat_SHOW_VRIJEME_ISPISA_main, mod_LANGUAGE.frm_SetPrint_lbl_stat_SHOW_VRIJEME_ISPISA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.Config_SHOW_VRIJEME_ISPISA))
            Settings_DTable.Rows.Add(6001, 4, mod_LANGUAGE.frm_SetPrint_lbl_stat_SHOW_GRAF_A4_main, mod_LANGUAGE.frm_SetPrint_lbl_stat_SHOW_GRAF_A4_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.Config_SHOW_GRAF_A4))

            Settings_DTable.Rows.Add(6002, 4, mod_LANGUAGE_NEW.frm_SetPrint_lbl_stat_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA_main, mod_LANGUAGE_NEW.frm_SetPrint_lbl_stat_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA))
            Settings_DTable.Rows.Add(6003, 4, mod_LANGUAGE_NEW.frm_SetPrint_lbl_stat_SHOW_MAT_IZVJESTAJ_2_LINIJE_main, mod_LANGUAGE_NEW.frm_SetPrint_lbl_stat_SHOW_MAT_IZVJESTAJ_2_LINIJE_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.Config_SHOW_MAT_IZVJESTAJ_2_LINIJE))

            Settings_DTable.Rows.Add(6004, 4, mod_LANGUAGE.frm_SetPrint_lbl_stat_SHOW_POREZI_main, mod_LANGUAGE.frm_SetPrint_lbl_stat_SHOW_POREZI_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.Config_SHOW_POREZI))
            Settings_DTable.Rows.Add(6005, 4, mod_LANGUAGE_NEW.frm_SetPrint_lbl_stat_SHOW_IZVJESTAJI_PERIOD_VRIJEME_main, mod_LANGUAGE_NEW.frm_SetPrint_lbl_stat_SHOW_IZVJESTAJI_PERIOD_VRIJEME_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.Config_SHOW_IZVJESTAJI_PERIOD_VRIJEME))

            ' Integer settings are placed in the value column unchanged and are read back with the
            ' integer reader.
            Settings_DTable.Rows.Add(6202, 2, mod_LANGUAGE.frm_SetPrint_lbl_stat_AUTOPRINT_SLEEP_LISTA_RACUNA_main, mod_LANGUAGE.frm_SetPrint_lbl_stat_AUTOPRINT_SLEEP_LISTA_RACUNA_desc, inObj.Config_AUTOPRINT_SLEEP_LISTA_RACUNA)
            Settings_DTable.Rows.Add(6203, 2, mod_LANGUAGE.frm_SetPrint_lbl_stat_AUTOPRINT_SLEEP_DNEVNO_MATERIJALNO_main, mod_LANGUAGE.frm_SetPrint_lbl_stat_AUTOPRINT_SLEEP_DNEVNO_MATERIJALNO_desc, inObj.Config_AUTOPRINT_SLEEP_DNEVNO_MATERIJALNO)

            Settings_DTable.Rows.Add(6204, 2, mod_LANGUAGE.frm_SetPrint_lbl_stat_FIN_KONOBARI_PLACANJA_INDEX_main, mod_LANGUAGE.frm_SetPrint_lbl_stat_FIN_KONOBARI_PLACANJA_INDEX_desc, inObj.Config_FIN_KONOBARI_PLACANJA_INDEX)
            Settings_DTable.Rows.Add(6205, 2, mod_LANGUAGE_NEW.frm_SetPrint_lbl_stat_FIN_KASE_PLACANJA_INDEX_main, mod_LANGUAGE_NEW.frm_SetPrint_lbl_stat_FIN_KASE_PLACANJA_INDEX_desc, inObj.Config_FIN_KASE_PLACANJA_INDEX)

            ' These two rows are added after the integer rows, so the grid lists them after 6205
            ' even though their IDs continue the 6000 series. Lookups are by ID, so the display
            ' order does not affect saving.
            Settings_DTable.Rows.Add(6006, 4, mod_LANGUAGE_NEW.frm_SetPrint_lbl_stat_OPEN_FILE_AFTER_PRINT_PDF_main, mod_LANGUAGE_NEW.frm_SetPrint_lbl_stat_OPEN_FILE_AFTER_PRINT_PDF_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.Config_OPEN_FILE_AFTER_PRINT_PDF))
            Settings_DTable.Rows.Add(6007, 4, mod_LANGUAGE_NEW.frm_SetPrint_lbl_stat_OPEN_FILE_AFTER_PRINT_XLS_main, mod_LANGUAGE_NEW.frm_SetPrint_lbl_stat_OPEN_FILE_AFTER_PRINT_XLS_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.Config_OPEN_FILE_AFTER_PRINT_XLS))

            ' Free-text header lines are stored as is and read back with the text reader.
            Settings_DTable.Rows.Add(6600, 1, mod_LANGUAGE.frm_SetPrint_lbl_stat_TEXT_ZAGLAVLJE_1_main, mod_LANGUAGE.frm_SetPrint_lbl_stat_TEXT_ZAGLAVLJE_1_desc, inObj.Config_TEXT_ZAGLAVLJE_1)
            Settings_DTable.Rows.Add(6601, 1, mod_LANGUAGE.frm_SetPrint_lbl_stat_TEXT_ZAGLAVLJE_2_main, mod_LANGUAGE.frm_SetPrint_lbl_stat_TEXT_ZAGLAVLJE_2_desc, inObj.Config_TEXT_ZAGLAVLJE_2)
        Catch ex As Exception
            ' If one Add throws, the rows added before it stay in the table and the rest are
            ' missing.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34082006" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a fresh settings object from the grid by looking up each setting by its row ID, not
    ''' by its position. Only the fields listed here are copied, so any other field of
    ''' cls_settings_print_izvjestaji keeps whatever its constructor gives it.
    ''' </summary>
    Public Function GetNewConfigParams() As cls_settings_print_izvjestaji
        Dim tmpCls As New cls_settings_print_izvjestaji
        Try
            tmpCls.Config_SHOW_VRIJEME_ISPISA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(Me.UltraGrid_Main, 6000)
            tmpCls.Config_SHOW_GRAF_A4 = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(Me.UltraGrid_Main, 6001)

            tmpCls.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(Me.UltraGrid_Main, 6002)
            tmpCls.Config_SHOW_MAT_IZVJESTAJ_2_LINIJE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(Me.UltraGrid_Main, 6003)

            tmpCls.Config_SHOW_POREZI = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(Me.UltraGrid_Main, 6004)
            tmpCls.Config_SHOW_IZVJESTAJI_PERIOD_VRIJEME = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(Me.UltraGrid_Main, 6005)

            tmpCls.Config_OPEN_FILE_AFTER_PRINT_PDF = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(Me.UltraGrid_Main, 6006)
            tmpCls.Config_OPEN_FILE_AFTER_PRINT_XLS = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(Me.UltraGrid_Main, 6007)

            ' Rows 6202 to 6205 were written as raw integers, so they are read with the integer
            ' reader rather than the Boolean one.
            tmpCls.Config_AUTOPRINT_SLEEP_LISTA_RACUNA = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(Me.UltraGrid_Main, 6202)
            tmpCls.Config_AUTOPRINT_SLEEP_DNEVNO_MATERIJALNO = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(Me.UltraGrid_Main, 6203)

            tmpCls.Config_FIN_KONOBARI_PLACANJA_INDEX = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(Me.UltraGrid_Main, 6204)
            tmpCls.Config_FIN_KASE_PLACANJA_INDEX = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(Me.UltraGrid_Main, 6205)

            tmpCls.Config_TEXT_ZAGLAVLJE_1 = mod_SETTINGS.mod_settings_Get_GridValue_TEXT_By_ID(Me.UltraGrid_Main, 6600)
            tmpCls.Config_TEXT_ZAGLAVLJE_2 = mod_SETTINGS.mod_settings_Get_GridValue_TEXT_By_ID(Me.UltraGrid_Main, 6601)

            Return tmpCls
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34082007" + vbNewLine + ex.ToString)
            ' On an exception the object is returned with the fields assigned before the failure,
            ' and the caller saves it as it is.
            Return tmpCls
        End Try
    End Function
    ''' <summary>
    ''' The global is replaced before the file is written. The rest of the program therefore sees
    ''' the new values even if serialization fails, and the failure is only logged.
    ''' </summary>
    Public Sub SaveNewConfigParams()
        Try
            Dim tmpCls As cls_settings_print_izvjestaji = GetNewConfigParams()

            varConfig_PRINT_OPTIONS = tmpCls
            CurrentObj = varConfig_PRINT_OPTIONS

            ' The whole object is serialized to a file in app_directory, replacing the previous
            ' print-settings file.
            mod_FILESYSTEM.modFile_SaveObject_Serialized(varConfig_PRINT_OPTIONS, app_directory + "\" + str_CONFIG_FILE_NAME_PrintSettings)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34082008" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses between two layouts by program type. The PC layout hides the edit, cancel and
    ''' navigation buttons, shows the function-key hint label, fills the form with the grid and uses
    ''' a 12-point font. The other layout shows the buttons, hides the label and uses 11 points. The
    ''' common grid styling is applied after the font has been chosen.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_headline)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Izmjena)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            ' With the buttons hidden, the PC layout is driven only by Enter and Escape in the
            ' KeyDown handler.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_Izmjena.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.lbl_F_options.Visible = True

                Me.UltraGrid_Main.Dock = DockStyle.Fill

                Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
            Else
                Me.UltraButton_Izmjena.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lbl_F_options.Visible = False

                Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
            End If

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34082010" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Marks the newly activated row as selected so the highlight follows the row that
            ' Enter or Izmjena will edit.
            Me.UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34082015" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' This helper is applied to every column first, so only the three columns set up
            ' afterwards get headers, widths and alignment. The ID and type columns get none of
            ' that setup.
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)
            Me.UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True

            Me.UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
            ' AutoFixed sizing with at most 6 lines lets long multiline captions and descriptions
            ' grow the row height up to that limit.
            Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
            Me.UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 6
            Me.UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 10

            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            ' Widths are 200, 230 and 60 for caption, description and value, and the value column
            ' is right-aligned.
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Settings_Name", mod_LANGUAGE.str_GridHeader_NAZIV_POSTAVKE, "", 200, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Settings_Description", mod_LANGUAGE.str_GridHeader_OPIS, "", 230, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Settings_Value", mod_LANGUAGE.str_GridHeader_VRIJEDNOST, "", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)

            ' The per-column font sizes set here (11, 8 and 11) apply on top of the 10-point row
            ' default set above.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.SizeInPoints = 11
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.SizeInPoints = 8
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.SizeInPoints = 11
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34082016" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' All four navigation buttons share this handler. The helper works out the direction from the
    ''' button's Name, so renaming one of these buttons changes or breaks its behaviour.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_up.Click, UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            Dim tmpBTN As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            mod_ULTRAGRID_MAIN.mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, tmpBTN.Name)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34082012" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Dispatches on the control Name string. A renamed button no longer matches any Case and is
    ''' silently ignored.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Izmjena.Click, UltraButton_Cancel.Click
        Try
            Dim tmpBtn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case tmpBtn.Name
                Case "UltraButton_Izmjena"
                    ' Follows the same path as Enter in KeyDown: edit the active row, mark the
                    ' form changed and commit to the bound table.
                    If Me.UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub

                    If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(Me.UltraGrid_Main.ActiveRow) = True Then
                        Flag_Is_Changed = True
                        Me.UltraGrid_Main.UpdateData()
                    End If

                Case "UltraButton_Cancel"
                    ' Only sets DialogResult. Saving still happens in FormClosing if
                    ' Flag_Is_Changed was set earlier.
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("91224017" + vbNewLine + ex.ToString)
        End Try
    End Sub

End Class
