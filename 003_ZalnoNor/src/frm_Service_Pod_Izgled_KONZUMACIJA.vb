' Shows the five on/off print-layout settings for consumption slips in a grid, lets the user
' toggle them, and saves them when the form closes. The constructor styles the controls and
' creates an empty settings table. DisplayCurrentConfig must then be called to add one row per
' setting from varConfig_IZGLED_KONZUMACIJE and bind the grid. Enter or the Izmjena button edits
' the active row and marks the form as changed. On closing, the values are read back from the grid
' by row ID into a new object, which replaces the global config and is serialized to the config
' file.
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Service_Pod_Izgled_KONZUMACIJA

    Private CurrentObj As cls_settings_print_izgled_konzumacije

    ''' <summary>
    ''' Starts empty from the constructor and gets its rows only in FillSettingsValues;
    ''' Settings_DView is its default view and is the grid's data source.
    ''' </summary>
    Private Settings_DTable As DataTable
    Private Settings_DView As DataView

    ''' <summary>
    ''' Set only when the row-edit helper reports True, so closing the form without a confirmed edit
    ''' leaves both the global config and the file untouched.
    ''' </summary>
    Private Flag_Is_Changed As Boolean = False

    Public Sub New()

        Try

            ' This call is required by the designer.
            InitializeComponent()

            'setovanje displaya
            Display_GUI()

            ' The table must exist before DisplayCurrentConfig runs; if an earlier step throws,
            ' this line is skipped and filling the table later fails into the error log.
            Settings_DTable = mod_SETTINGS.mod_settings_Get_Settings_DTable_Empty()

            SetAllStaticStrings()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("30812200" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Saving depends only on the change flag, not on DialogResult, so edits are kept even when the
    ''' form is closed with Escape or Cancel.
    ''' </summary>
    Private Sub frm_Service_Pod_Ispis_Izgled_Konzumacije_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Flag_Is_Changed Then
                SaveNewConfigParams()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("30812201" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Service_Pod_Ispis_Izgled_Konzumacije_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then

                ' On a form shown modally, setting DialogResult closes it, which raises
                ' FormClosing and the save check.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel

            ElseIf e.KeyCode = Keys.Enter Then

                If Not UltraGrid_Main.ActiveRow Is Nothing Then
                    ' Same edit path as the Izmjena button; UpdateData commits the edited cell to
                    ' the bound DataView so later reads by ID see the new value.
                    If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) = True Then
                        Flag_Is_Changed = True
                        UltraGrid_Main.UpdateData()
                    End If
                End If


            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("30812202" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try

            Me.Text = str_Podes_IzgKonzumacije_Lbl_Main
            lbl_main.Text = str_Podes_IzgKonzumacije_Lbl_Main
            lbl_F_options.Text = str_Podes_IzgKonzumacije_Foptions
            UltraButton_Izmjena.Text = str_Btn_IZMJENA

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("30812203" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub DisplayCurrentConfig()
        Try

            ' Rows are appended, not replaced, so calling this a second time would add a second
            ' set of rows with the same IDs.
            FillSettingsValues(varConfig_IZGLED_KONZUMACIJE)

            ' Binding happens after the rows are added, so the grid's InitializeLayout runs
            ' against the filled table.
            Settings_DView = Settings_DTable.DefaultView
            UltraGrid_Main.DataSource = Settings_DView

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("30812204" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub FillSettingsValues(inObj As cls_settings_print_izgled_konzumacije)
        Try
            ' Each row holds an ID, the value 4, name text, description text and the grid form of
            ' the boolean, matching the schema of the empty table. The IDs 5601–5605 are the keys
            ' GetNewConfigParams uses to read values back, so the two lists must stay in step. The
            ' display order (5604 first) differs from the ID order.
            Settings_DTable.Rows.Add(5604, 4, str_Podes_IzgledKonzumacije_LblStat_KONZUMACIJA_ISPIS_NA_PRINTER_main, str_Podes_IzgledKonzumacije_LblStat_KONZUMACIJA_ISPIS_NA_PRINTER_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_KONZUMACIJA_ISPIS_NA_PRINTER))
            Settings_DTable.Rows.Add(5601, 4, str_Podes_IzgledKonzumacije_LblStat_SHOW_POTPIS_main, str_Podes_IzgledKonzumacije_LblStat_SHOW_POTPIS_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_KONZUMACIJA_SHOW_POTPIS))
            Settings_DTable.Rows.Add(5602, 4, str_Podes_IzgledKonzumacije_LblStat_DUPLI_ISPIS_main, str_Podes_IzgledKonzumacije_LblStat_DUPLI_ISPIS_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_KONZUMACIJA_DUPLI_ISPIS))
            Settings_DTable.Rows.Add(5603, 4, str_Podes_IzgledKonzumacije_LblStat_PRIKAZ_OSOBE_main, str_Podes_IzgledKonzumacije_LblStat_PRIKAZ_OSOBE_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_KONZUMACIJA_PRIKAZ_OSOBE1))
            Settings_DTable.Rows.Add(5605, 4, str_Podes_IzgledKonzumacije_LblStat_SHOW_CIJENA_main, str_Podes_IzgledKonzumacije_LblStat_SHOW_CIJENA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_KONZUMACIJA_SHOW_CIJENA))
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("30812205" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a fresh object from the grid rather than changing the current one. If a lookup throws
    ''' partway, for example at 5602, the object is still returned: ISPIS_NA_PRINTER and SHOW_POTPIS
    ''' hold grid values, and the remaining fields keep whatever a new object holds.
    ''' </summary>
    Public Function GetNewConfigParams() As cls_settings_print_izgled_konzumacije
        Dim obj As New cls_settings_print_izgled_konzumacije
        Try
            obj.var_CONFIG_Printer_KONZUMACIJA_ISPIS_NA_PRINTER = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 5604)
            obj.var_CONFIG_Printer_KONZUMACIJA_SHOW_POTPIS = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 5601)
            obj.var_CONFIG_Printer_KONZUMACIJA_DUPLI_ISPIS = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 5602)
            obj.var_CONFIG_Printer_KONZUMACIJA_PRIKAZ_OSOBE1 = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 5603)
            obj.var_CONFIG_Printer_KONZUMACIJA_SHOW_CIJENA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 5605)
            Return obj
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("30812206" & vbNewLine & ex.ToString)
            Return obj
        End Try
    End Function

    Public Sub SaveNewConfigParams()
        Try
            Dim NewObj As cls_settings_print_izgled_konzumacije = GetNewConfigParams()
            ' The global object is replaced before the file is written, so the new values are
            ' already used in memory even if serialization then fails.
            varConfig_IZGLED_KONZUMACIJE = NewObj
            CurrentObj = varConfig_IZGLED_KONZUMACIJE
            ' The file path is app_directory joined with the config file name using a backslash,
            ' so app_directory is expected to have no trailing separator.
            mod_FILESYSTEM.modFile_SaveObject_Serialized(varConfig_IZGLED_KONZUMACIJE, app_directory & "\" & str_CONFIG_FILE_NAME_IzgledKonzumacije)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("30812207" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "GUI"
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

            ' The PC program type hides the on-screen edit, cancel and navigation buttons and
            ' shows the F-options label instead. The grid then fills the form with a larger bold
            ' font. Every other type shows the buttons and hides the label.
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

            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("30812208" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selects the row that was just activated so the highlight follows the active row; if
            ' ActiveRow is Nothing, the exception is only logged.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("30812209" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            ' Starts by hiding all columns and blocking editing; the three named columns are then
            ' set up below, and other columns of the table stay as the helper left them.
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True

            'wraptext
            UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
            ' Rows grow to fit wrapped multi-line text, capped at 6 lines, so long descriptions
            ' stay readable without widening the 190-pixel column.
            UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 6
            UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 10

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Name", str_GridHeader_NAZIV_POSTAVKE, "", 170, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Description", str_GridHeader_OPIS, "", 190, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Value", str_GridHeader_VRIJEDNOST, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.SizeInPoints = 9
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("30812210" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "Buttons"
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_down.Click, UltraButton_down.Click, UltraButton_page_up.Click, UltraButton_up.Click
        Try
            ' The cast assumes only UltraButtons are wired here. The button's Name decides the
            ' navigation direction, so renaming these buttons in the designer changes what the
            ' helper receives.
            Dim btn As Infragistics.Win.Misc.UltraButton = sender
            mod_ULTRAGRID_MAIN.mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, btn.Name)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("30812211" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click, UltraButton_Izmjena.Click
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = sender
            ' Dispatch is by control Name string, so these cases must match the designer names
            ' exactly; an unmatched name does nothing.
            Select Case btn.Name
                Case "UltraButton_Izmjena"

                    If Not UltraGrid_Main.ActiveRow Is Nothing Then
                        ' The flag and data commit happen only when the edit helper returns True,
                        ' so an edit the helper does not confirm leaves the form unchanged.
                        If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) = True Then
                            Flag_Is_Changed = True
                            UltraGrid_Main.UpdateData()
                        End If
                    End If

                Case "UltraButton_Cancel"
                    ' Same close path as Escape; pending changes are still saved by FormClosing if
                    ' the flag is set.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("30812212" & vbNewLine & ex.ToString)
        End Try
    End Sub


End Class
