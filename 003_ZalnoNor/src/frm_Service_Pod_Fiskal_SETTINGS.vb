''' <summary>
''' Shows the fiscalization settings as rows in a grid, lets the user edit them, and writes the
''' result back to the shared varConfig_FISKALIZACIJA object and its serialized file when the form
''' closes. The constructor styles the controls and creates an empty settings table.
''' DisplayCurrentConfig must be called after that to fill and bind the table. Each row carries a
''' numeric ID that FillSettingsValues writes and GetNewConfigParams reads back, so the two must
''' agree on IDs and on the licence condition that decides which rows exist. An edit made with Enter
''' or the Izmjena button sets Flag_Is_Changed, and FormClosing saves only when that flag is set.
''' </summary>
Public Class frm_Service_Pod_Fiskal_SETTINGS
    ''' <summary>
    ''' Filled by FillSettingsValues with five values per row, in this order: numeric ID, input
    ''' type, name, description and current value.
    ''' </summary>
    Private Settings_DTable As System.Data.DataTable
    Private Settings_DView As System.Data.DataView
    ''' <summary>
    ''' Set to True only after a row edit reports a change; nothing in this class sets it back to
    ''' False.
    ''' </summary>
    Private Flag_Is_Changed As Boolean = False

    Public Sub New()
        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            ' The table is created after Display_GUI, and DisplayCurrentConfig depends on it. If
            ' anything before it throws, the field stays Nothing and the later Rows.Add calls fail
            ' into their own catch.
            Settings_DTable = mod_SETTINGS.mod_settings_Get_Settings_DTable_Empty()
            SetAllStaticStrings()

        Catch ex As Exception
            ' Each catch in this class logs its own numeric code followed by the exception text
            ' and then continues, so a failure here still returns a partly initialised form.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("33200700" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub frm_fisk_settings_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try

            ' Closing the form by any route (Escape, the Cancel button or the window close) saves
            ' any successful edit, so Cancel does not discard changes already made.
            If Me.Flag_Is_Changed = True Then
                Call SaveNewConfigParams()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("33200701" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub frm_fisk_settings_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try

            ' Escape closes the form through StartOption_EXIT, and Enter edits the active row in
            ' the same way as the Izmjena button.
            If e.KeyCode = Keys.Escape Then
                Call StartOption_EXIT()
            ElseIf e.KeyCode = Keys.Enter Then
                If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then
                    ' A True result from the row editor counts as a change. UpdateData then
                    ' commits the grid's pending cell value to the bound view, so that
                    ' GetNewConfigParams reads the edited value.
                    If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(Me.UltraGrid_Main.ActiveRow) = True Then
                        Me.Flag_Is_Changed = True
                        Me.UltraGrid_Main.UpdateData()
                    End If
                End If
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("33200704" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Public, so it can be called again to reapply the language strings to the captions.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            Me.Text = str_Podes_FiskSettings_Caption
            Me.lbl_main.Text = str_Podes_FiskSettings_LblMain
            Me.lbl_description.Text = str_Podes_FiskSettings_Description
            Me.lbl_fisk_use_description.Text = str_Podes_FiskSettings_LblFiskUseDesc


            Me.lbl_F_options_2.Text = str_Podes_FiskSettings_Foptions_2

            Me.UltraButton_Izmjena.Text = str_Btn_IZMJENA_STAVKE

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("33200705" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Rows are appended and never cleared, so a second call would add a second set of rows with
    ''' the same IDs.
    ''' </summary>
    Public Sub DisplayCurrentConfig()
        Try

            ' Reads the current global settings, not a copy, so the grid starts from whatever was
            ' last saved or loaded.
            Call Me.FillSettingsValues(varConfig_FISKALIZACIJA)

            Me.Settings_DView = Me.Settings_DTable.DefaultView
            Me.UltraGrid_Main.DataSource = Me.Settings_DView

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("33200706" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' For a BLAGAJNA user type, seven rows are added in the order 8600, 8001, 8200, 8601, 8005,
    ''' 8004, 8201. For any other type, only row 8004 is added.
    ''' </summary>
    Public Sub FillSettingsValues(ByVal inObj As cls_settings_fiskalizacija)
        Try

            If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
                ' The first value is the ID that the Get_GridValue_*_By_ID helpers search for. The
                ' second value chooses the editor that the row editor uses.
                Me.Settings_DTable.Rows.Add(8600, Enum_GRID_SHOWFIELD_INPUT_TYPE.INPUT_TEXT_LARGE_1, mod_LANGUAGE.str_Podes_FiskSettings_LblStat_HOST_main, mod_LANGUAGE.str_Podes_FiskSettings_LblStat_HOST_desc, inObj.v_HostName)
                Me.Settings_DTable.Rows.Add(8001, Enum_GRID_SHOWFIELD_INPUT_TYPE.INPUT_TEXT_LARGE_1, mod_LANGUAGE.str_Podes_FiskSettings_LblStat_OZNAKA_POSL_PROSTORA_main, mod_LANGUAGE.str_Podes_FiskSettings_LblStat_OZNAKA_POSL_PROSTORA_desc, inObj.v_PoslProstor)
                ' Uses a numeric up-down editor because GetNewConfigParams reads this row back as
                ' an integer.
                Me.Settings_DTable.Rows.Add(8200, Enum_GRID_SHOWFIELD_INPUT_TYPE.INPUT_NUMERIC_UP_DOWN, mod_LANGUAGE.str_Podes_FiskSettings_LblStat_OZNAKA_NAPLATNOG_UREDAJA_main, mod_LANGUAGE.str_Podes_FiskSettings_LblStat_OZNAKA_NAPLATNOG_UREDAJA_desc, inObj.v_NapUredaj)
                Me.Settings_DTable.Rows.Add(8601, Enum_GRID_SHOWFIELD_INPUT_TYPE.INPUT_TEXT_LARGE_1, mod_LANGUAGE.str_Podes_FiskSettings_LblStat_OZNAKA_SLIJEDNOSTI_main, mod_LANGUAGE.str_Podes_FiskSettings_LblStat_OZNAKA_SLIJEDNOSTI_desc, inObj.v_Slijednost)
                ' Booleans go through Get_Value_ForGrid_BOOLEAN here and are read back with the
                ' BOOLEAN getter, so both sides must use the same representation.
                Me.Settings_DTable.Rows.Add(8005, Enum_GRID_SHOWFIELD_INPUT_TYPE.INPUT_CHECKBOX, Module4.str_Podes_FiskSettings_LblStat_PLACANJE_PO_NAKNADI_main, Module4.str_Podes_FiskSettings_LblStat_PLACANJE_PO_NAKNADI_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.v_Placanje_Po_Naknadi))
            End If

            Me.Settings_DTable.Rows.Add(8004, Enum_GRID_SHOWFIELD_INPUT_TYPE.INPUT_CHECKBOX, mod_LANGUAGE.str_Podes_FiskSettings_LblStat_U_SUSTAVU_PDV_main, mod_LANGUAGE.str_Podes_FiskSettings_LblStat_U_SUSTAVU_PDV_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.v_U_Sustavu_PDV))

            If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
                Me.Settings_DTable.Rows.Add(8201, Enum_GRID_SHOWFIELD_INPUT_TYPE.INPUT_TEXT_LARGE_1, Module4.str_Podes_FiskSettings_LblStat_TEXT_POREZNE_OBVEZE_main, Module4.str_Podes_FiskSettings_LblStat_TEXT_POREZNE_OBVEZE_desc, inObj.v_Text_Porezne_Obveze)
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("33200707" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Copies every field of the current settings first and then overwrites only the fields whose
    ''' rows are in the grid. As a result, v_UseFiskalizacija, and for non-BLAGAJNA users all fields
    ''' except v_U_Sustavu_PDV, keep their current values.
    ''' </summary>
    Public Function GetNewConfigParams() As cls_settings_fiskalizacija
        Dim tmpObj As New cls_settings_fiskalizacija
        Try
            tmpObj.v_UseFiskalizacija = varConfig_FISKALIZACIJA.v_UseFiskalizacija
            tmpObj.v_HostName = varConfig_FISKALIZACIJA.v_HostName
            tmpObj.v_PoslProstor = varConfig_FISKALIZACIJA.v_PoslProstor
            tmpObj.v_NapUredaj = varConfig_FISKALIZACIJA.v_NapUredaj
            tmpObj.v_Slijednost = varConfig_FISKALIZACIJA.v_Slijednost
            tmpObj.v_U_Sustavu_PDV = varConfig_FISKALIZACIJA.v_U_Sustavu_PDV
            tmpObj.v_Placanje_Po_Naknadi = varConfig_FISKALIZACIJA.v_Placanje_Po_Naknadi
            tmpObj.v_Text_Porezne_Obveze = varConfig_FISKALIZACIJA.v_Text_Porezne_Obveze

            ' Must match the condition in FillSettingsValues, so that only IDs whose rows were
            ' actually added are looked up.
            If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
                tmpObj.v_HostName = mod_SETTINGS.mod_settings_Get_GridValue_TEXT_By_ID(Me.UltraGrid_Main, 8600)
                tmpObj.v_PoslProstor = mod_SETTINGS.mod_settings_Get_GridValue_TEXT_By_ID(Me.UltraGrid_Main, 8001)
                tmpObj.v_NapUredaj = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(Me.UltraGrid_Main, 8200)
                tmpObj.v_Slijednost = mod_SETTINGS.mod_settings_Get_GridValue_TEXT_By_ID(Me.UltraGrid_Main, 8601)
                tmpObj.v_Text_Porezne_Obveze = mod_SETTINGS.mod_settings_Get_GridValue_TEXT_By_ID(Me.UltraGrid_Main, 8201)
                tmpObj.v_Placanje_Po_Naknadi = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(Me.UltraGrid_Main, 8005)
            End If

            ' Row 8004 is always in the grid, so this field is read for every user type.
            tmpObj.v_U_Sustavu_PDV = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(Me.UltraGrid_Main, 8004)

            Return tmpObj
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("33200708" + vbNewLine + ex.ToString)
            ' On an exception, the object can be a mix of copied values and values already read
            ' from the grid, and that mix is returned and passed on for saving.
            Return tmpObj
        End Try
    End Function

    Public Sub SaveNewConfigParams()
        Try
            Dim tmpObj As cls_settings_fiskalizacija = Me.GetNewConfigParams()
            ' The values are accepted only when the Poslovni_Prostor check passes. Otherwise an
            ' error box is shown, the global settings stay unchanged and, because FormClosing does
            ' not cancel, the form still closes.
            If mod_PUBLIC_FUNCTIONS.mod_public_Check_Poslovni_Prostor_OK(tmpObj.v_PoslProstor) = True Then
                ' The global object is replaced before the file is written. If the write throws,
                ' the program keeps using the new values even though the file still holds the old
                ' ones.
                varConfig_FISKALIZACIJA = tmpObj
                ' The file path is the application directory joined with the configuration file
                ' name by a backslash.
                Call mod_FILESYSTEM.modFile_SaveObject_Serialized(varConfig_FISKALIZACIJA, app_directory + "\" + str_CONFIG_FILE_NAME_Fiskalizacija)
            Else
                Using tmpMsgBox As New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.str_Podes_FiskSettings_MsgBox_Error_POSL_PROSTOR_NOT_OK, Enum_MessageBox.MSG_ERROR)
                    tmpMsgBox.ShowDialog()
                End Using
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("33200709" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the skin to each control. The program type then decides the layout: PC hides the
    ''' on-screen buttons and shows the F-options label, and other types show the buttons and hide
    ''' the label.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_fisk_use_description)

            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options_2)

            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Izmjena)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_Izmjena.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.lbl_F_options_2.Visible = True
                ' Only the PC layout lets the grid fill the form, taking the space the hidden
                ' buttons used. Other types keep the designer placement.
                Me.UltraGrid_Main.Dock = DockStyle.Fill
            Else
                Me.UltraButton_Izmjena.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lbl_F_options_2.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("33200711" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Marks the activated row as selected so it is highlighted. If there is no active row,
            ' the resulting exception is only logged.
            Me.UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("33200715" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            ' Hides every column and makes it read-only before the settings below are applied.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            Me.UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False 'Do not display Header row (Column1 Column2 etc..)
            Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True 'Show Column (Width) Headers

            Me.UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
            ' Lets each row grow to fit wrapped multi-line text, up to six lines, so long
            ' descriptions are readable.
            Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            Me.UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 6

            Me.UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 10

            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            ' The widths 140, 190 and 100 and the trailing 0, 1 and 2 are passed in name,
            ' description, value order, and the value column is right-aligned.
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Settings_Name", str_GridHeader_NAZIV_POSTAVKE, "", 140, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Settings_Description", str_GridHeader_OPIS, "", 190, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Settings_Value", str_GridHeader_VRIJEDNOST, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)

            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.SizeInPoints = 11
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.SizeInPoints = 9
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.SizeInPoints = 11
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("33200716" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all four navigation buttons. The button's Name tells the helper which way
    ''' to move, so renaming these controls changes their behaviour.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click, UltraButton_page_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        Try

            Dim tmpBtn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Call mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, tmpBtn.Name)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("33200712" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_MAIN_Click(sender As Object, e As EventArgs) Handles UltraButton_Izmjena.Click, UltraButton_Cancel.Click
        Try

            Dim tmpBtn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' The choice depends on the designer control names, so these strings must match them
            ' exactly.
            Select Case tmpBtn.Name
                Case "UltraButton_Izmjena"
                    If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then
                        If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(Me.UltraGrid_Main.ActiveRow) = True Then
                            Me.Flag_Is_Changed = True
                            Me.UltraGrid_Main.UpdateData()
                        End If
                    End If

                Case "UltraButton_Cancel"
                    Call StartOption_EXIT()
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("33200713" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Setting DialogResult closes a form shown with ShowDialog, which raises FormClosing and, if
    ''' edits were made, the save.
    ''' </summary>
    Public Sub StartOption_EXIT()
        Try
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            ' Unlike the other handlers, this one shows the error to the user before logging it.
            Dim tmpErrMsg As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim tmpMsgBox As New frm_Pub_MESSAGEBOX(tmpErrMsg, Enum_MessageBox.MSG_ERROR)
            tmpMsgBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("33200720" + vbNewLine + ex.ToString)
        End Try
    End Sub


End Class
