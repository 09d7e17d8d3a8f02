''' <summary>
''' Shows the values of one settings object as rows of an Infragistics grid, lets the user edit them
''' and writes them back to a file. The constructor styles the controls, sets the captions and
''' creates an empty settings table. SetCurrentConfig has to be called after that: it adds one row
''' per setting from varConfig_TABLICA_RACUN and binds the grid. Editing a row through the Enter key
''' or the edit button sets Flag_Is_Changed. When the form closes with that flag set, the grid
''' values are read back by row ID into a new object, which replaces the global setting and is
''' serialized to disk.
''' </summary>
Public Class frm_Service_Pod_Rada_RACUNI_TABLICA

#Region "DEFINITIONS"
    Private CurrentObj As cls_settings_rad_tablica_racun
    ''' <summary>
    ''' One row per setting, filled by position as ID, a numeric code, name text, description text
    ''' and value. It is created empty in the constructor and filled only by FillSettingsValues.
    ''' </summary>
    Private Settings_DTable As DataTable
    ''' <summary>
    ''' The table's DefaultView, which is what the grid is bound to.
    ''' </summary>
    Private Settings_DView As DataView
    ''' <summary>
    ''' Becomes True only after an edit helper reports success, and is never reset. It alone decides
    ''' whether closing the form saves anything.
    ''' </summary>
    Private Flag_Is_Changed As Boolean = False
#End Region


#Region "CONSTRUCTOR"
    ''' <summary>
    ''' Styling and captions come first and the table is created empty. SetCurrentConfig must be
    ''' called before the form is shown, or the grid stays unbound.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            SetAllStaticStrings()

            ' If this call fails, Settings_DTable stays Nothing and the later Rows.Add calls throw
            ' inside FillSettingsValues, where the error is logged.
            Settings_DTable = mod_settings_Get_Settings_DTable_Empty()
        Catch ex As Exception
            ' Every handler in this form logs a distinct numeric code plus the exception text, and
            ' no exception leaves the method.
            mod_log_ErrorFileWrite("4395000" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region

#Region "EVENTS"
    ''' <summary>
    ''' The save depends only on the flag and not on DialogResult. Edits already made are still
    ''' saved when the form is left with Escape or the Cancel button.
    ''' </summary>
    Private Sub frm_Service_Podesavanje_TablicaRacuna_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Flag_Is_Changed Then
                SaveNewConfigParams()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("4395001" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub frm_Service_Podesavanje_TablicaRacuna_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                ' Setting DialogResult on a form shown modally closes it, which raises
                ' FormClosing.
                DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.Enter Then
                If UltraGrid_Main.ActiveRow IsNot Nothing Then
                    If mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) Then
                        Flag_Is_Changed = True
                        ' Commits the grid's pending cell changes so that the values read back by
                        ' ID on closing match what is displayed.
                        UltraGrid_Main.UpdateData()
                    End If
                End If
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("4395003" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region

#Region "FUNCTIONS"
    Public Sub SetAllStaticStrings()
        Try
            ' The window title and the headline label use the same string.
            Me.Text = str_Podes_TablicaRacun_LblMain
            lbl_main.Text = str_Podes_TablicaRacun_LblMain
            lbl_description.Text = str_Podes_TablicaRacun_Description
            lbl_F_options.Text = str_Podes_TablicaRacun_Foptions


            UltraButton_Izmjena.Text = str_Btn_IZMJENA
        Catch ex As Exception
            mod_log_ErrorFileWrite("4395004" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Public Sub SetCurrentConfig()
        Try

            ' Rows are added to whatever the table already holds. Calling this method twice would
            ' list every setting twice.
            FillSettingsValues(varConfig_TABLICA_RACUN)

            Settings_DView = Settings_DTable.DefaultView
            ' Binding after the rows exist means InitializeLayout runs against the full column set
            ' and content.
            UltraGrid_Main.DataSource = Settings_DView

        Catch ex As Exception
            mod_log_ErrorFileWrite("4395005" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each row's ID is the key that GetNewConfigParams uses to read the value back, so a new
    ''' setting needs a row here and a matching line there with the same ID. IDs 142xx carry code 2
    ''' and the raw value. IDs 140xx carry code 4 and a boolean converted for display.
    ''' </summary>
    Public Sub FillSettingsValues(ByVal inObj As cls_settings_rad_tablica_racun)
        Try
            Settings_DTable.Rows.Add(14201, 2, mod_LANGUAGE_NEW.str_Podes_TablicaRacun_lbl_stat_GRID_FONT_PC_main, str_Podes_TablicaRacun_lbl_stat_GRID_FONT_PC_desc, inObj.var_CONFIG_TablicaRacun_FONT_SIZE_PC)
            Settings_DTable.Rows.Add(14202, 2, mod_LANGUAGE_NEW.str_Podes_TablicaRacun_lbl_stat_GRID_FONT_TOUCH_main, str_Podes_TablicaRacun_lbl_stat_GRID_FONT_TOUCH_desc, inObj.var_CONFIG_TablicaRacun_FONT_SIZE_TOUCH)
            Settings_DTable.Rows.Add(14203, 2, mod_LANGUAGE_NEW.str_Podes_TablicaRacun_lbl_stat_ADD_ARTICLE_SIFRA_OR_BARCODE_main, str_Podes_TablicaRacun_lbl_stat_ADD_ARTICLE_SIFRA_OR_BARCODE_desc, inObj.var_CONFIG_TablicaRacun_ADD_ARTICLE_SIFRA_OR_BARCODE)
            Settings_DTable.Rows.Add(14204, 2, mod_LANGUAGE_NEW.str_Podes_TablicaRacun_lbl_stat_ADD_ARTICLE_LIST_main, str_Podes_TablicaRacun_lbl_stat_ADD_ARTICLE_LIST_desc, inObj.var_CONFIG_TablicaRacun_ADD_ARTICLE_LIST)
            Settings_DTable.Rows.Add(14205, 2, mod_LANGUAGE_NEW.str_Podes_TablicaRacun_lbl_stat_SEL_NEW_ROW_CELL_main, str_Podes_TablicaRacun_lbl_stat_SEL_NEW_ROW_CELL_desc, inObj.var_CONFIG_TablicaRacun_SEL_NEW_ROW_CELL)
            ' For example, a True in var_CONFIG_TablicaRacun_DETALJNO becomes row 14001 with code
            ' 4 and the helper's grid form of True. On closing it is read back through the BOOLEAN
            ' getter with the same ID.
            Settings_DTable.Rows.Add(14001, 4, mod_LANGUAGE_NEW.str_Podes_TablicaRacun_lbl_stat_PRIKAZ_ARTIKAL_DETALJNO_main, str_Podes_TablicaRacun_lbl_stat_PRIKAZ_ARTIKAL_DETALJNO_desc, mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_TablicaRacun_DETALJNO))
            Settings_DTable.Rows.Add(14002, 4, mod_LANGUAGE_NEW.str_Podes_TablicaRacun_lbl_stat_PRIKAZ_ARTIKAL_NAPOMENA_main, str_Podes_TablicaRacun_lbl_stat_PRIKAZ_ARTIKAL_NAPOMENA_desc, mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_TablicaRacun_PRIKAZ_ARTIKAL_NAPOMENA))
            ' Added last, so without sorting it is listed after the two boolean rows even though
            ' its ID is higher. If an earlier Add throws, the rows before it stay in the table.
            Settings_DTable.Rows.Add(14206, 2, mod_LANGUAGE_NEW.str_Podes_TablicaRacun_lbl_stat_CHANGE_KOL_VAGA_main, str_Podes_TablicaRacun_lbl_stat_CHANGE_KOL_VAGA_desc, inObj.var_CONFIG_TablicaRacun_CHANGE_KOL_VAGA)

        Catch ex As Exception
            mod_log_ErrorFileWrite("4395006" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new object instead of changing the current one, so any property not assigned below
    ''' keeps the class default.
    ''' </summary>
    Public Function GetNewConfigParams() As cls_settings_rad_tablica_racun
        Dim NewObj As New cls_settings_rad_tablica_racun
        Try

            ' Integer settings go through the INTEGER getter and the two 140xx rows through the
            ' BOOLEAN getter, matching how FillSettingsValues converted them.
            NewObj.var_CONFIG_TablicaRacun_FONT_SIZE_PC = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 14201)
            NewObj.var_CONFIG_TablicaRacun_FONT_SIZE_TOUCH = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 14202)
            NewObj.var_CONFIG_TablicaRacun_ADD_ARTICLE_SIFRA_OR_BARCODE = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 14203)
            NewObj.var_CONFIG_TablicaRacun_ADD_ARTICLE_LIST = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 14204)
            NewObj.var_CONFIG_TablicaRacun_SEL_NEW_ROW_CELL = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 14205)
            NewObj.var_CONFIG_TablicaRacun_DETALJNO = mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 14001)
            NewObj.var_CONFIG_TablicaRacun_PRIKAZ_ARTIKAL_NAPOMENA = mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 14002)
            NewObj.var_CONFIG_TablicaRacun_CHANGE_KOL_VAGA = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 14206)

            Return NewObj
        Catch ex As Exception
            mod_log_ErrorFileWrite("4395007" + vbNewLine + ex.ToString)
            ' On failure the partly filled object is still returned, and SaveNewConfigParams saves
            ' it as it is.
            Return NewObj
        End Try
    End Function
    '**************************************************************************

    '**************************************************************************
    Public Sub SaveNewConfigParams()
        Try

            Dim NewObj As cls_settings_rad_tablica_racun = GetNewConfigParams()

            ' Replacing the global object means other code that reads varConfig_TABLICA_RACUN sees
            ' the new values in memory. The file write below only persists them.
            varConfig_TABLICA_RACUN = NewObj
            CurrentObj = varConfig_TABLICA_RACUN

            ' The file lives in the application directory under the configured name, and the
            ' object is serialized whole.
            modFile_SaveObject_Serialized(varConfig_TABLICA_RACUN, app_directory + "\" + str_CONFIG_FILE_NAME_TablicaRacun)

        Catch ex As Exception
            mod_log_ErrorFileWrite("4395008" + vbNewLine + ex.ToString)
        End Try
    End Sub
    '**************************************************************************

    '**************************************************************************
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)

            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' PC mode hides the on-screen touch buttons and shows the function-key hint label
            ' instead. Every other program type gets the buttons and hides the label.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Izmjena.Visible = False
                UltraButton_Cancel.Visible = False
                lbl_F_options.Visible = True
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                ' Only in PC mode does the grid fill the form, taking the space the hidden buttons
                ' would use.
                UltraGrid_Main.Dock = DockStyle.Fill
            Else
                UltraButton_Izmjena.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                lbl_F_options.Visible = False
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("4395010" + vbNewLine + ex.ToString)
        End Try
    End Sub
    '**************************************************************************

    '**************************************************************************
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click, UltraButton_page_down.Click, UltraButton_page_up.Click, UltraButton_up.Click
        Try
            ' One handler serves all four navigation buttons. The helper picks the direction from
            ' the button's Name, so renaming a button in the designer changes what it does.
            Dim UltraButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, UltraButton.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("4395011" + vbNewLine + ex.ToString)
        End Try
    End Sub
    '**************************************************************************

    '**************************************************************************
    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try

            ' Only sets the dialog result. Edits already made stay flagged and are saved by
            ' FormClosing.
            DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_log_ErrorFileWrite("4395012" + vbNewLine + ex.ToString)
        End Try
    End Sub
    '**************************************************************************
    Private Sub UltraButton_Izmjena_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Izmjena.Click
        Try


            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                ' The helper's True result is the only thing that marks the form as changed. A
                ' False result leaves both the flag and the grid untouched.
                If mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) Then
                    Flag_Is_Changed = True
                    UltraGrid_Main.UpdateData()
                End If
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("4395013" + vbNewLine + ex.ToString)
        End Try
    End Sub
    '**************************************************************************

    '**************************************************************************
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selecting the active row makes it bold through the SelectedRowAppearance set in
            ' InitializeLayout, which marks the current row for touch users.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("4395014" + vbNewLine + ex.ToString)
        End Try
    End Sub
    '**************************************************************************

    '**************************************************************************
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            ' This applies to every column, so the three named columns are set up again below. The
            ' ID and code columns get no further setup here.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True
            UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            ' AutoFree row sizing with at most 6 lines lets long names and descriptions wrap
            ' without one row taking over the grid.
            UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 6
            UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Name", str_GridHeader_NAZIV_POSTAVKE, "", 200, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Description", str_GridHeader_OPIS, "", 230, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            ' The value column is narrow and right-aligned with the largest font (14 pt, set
            ' below), next to a 200-wide name column and a 230-wide description column.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Value", str_GridHeader_VRIJEDNOST, "", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.SizeInPoints = 8
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.SizeInPoints = 14
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            ' Applies to all cells, so short values sit vertically centred beside wrapped
            ' multi-line descriptions.
            UltraGrid_Main.DisplayLayout.Override.CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle

        Catch ex As Exception
            mod_log_ErrorFileWrite("4395015" + vbNewLine + ex.ToString)
        End Try
    End Sub
    '**************************************************************************

#End Region

End Class
