''' <summary>
''' Shows five integer settings from a cls_settings_auto_porez object as rows of a grid and lets the
''' user edit them. The constructor styles the form and creates an empty settings table.
''' DisplayCurrentConfig must then be called to fill that table from the shared varConfig_AUTOPOREZ
''' and bind it to the grid; until then the table has no rows. Enter or the edit button edits the
''' active row through mod_settings_E_D_I_T___R_O_W, and each reported change sets Flag_Is_Changed.
''' On closing, if the flag is set, the values are read back from the grid by row ID, stored in
''' varConfig_AUTOPOREZ and serialized to the config file, with every method logging its own numeric
''' error code instead of letting exceptions escape.
''' </summary>
Public Class frm_Service_Pod_Dod_AUTO_SUGESTIJA_POREZ

    ''' <summary>
    ''' Its columns come from mod_settings_Get_Settings_DTable_Empty; the grid layout below
    ''' addresses them as Settings_Name, Settings_Description and Settings_Value.
    ''' </summary>
    Private Settings_DTable As DataTable
    Private Settings_DView As DataView
    ''' <summary>
    ''' Set only when an edit routine returns True; FormClosing writes the file only when this is
    ''' True, so closing without edits saves nothing.
    ''' </summary>
    Private Flag_Is_Changed As Boolean = False

    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            Display_GUI()
            SetAllStaticStrings()
            ' The table starts with no rows; FillSettingsValues, reached through
            ' DisplayCurrentConfig, is the only place that adds them.
            Settings_DTable = mod_SETTINGS.mod_settings_Get_Settings_DTable_Empty()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("339812000" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_Service_Podesavanje_OsnovnePostavke_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Any close, including Escape or the Cancel button, lands here, so edits already made
            ' are saved even when the dialog result is Cancel.
            If Flag_Is_Changed = True Then
                Call SaveNewConfigParams()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("339812001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Service_Podesavanje_IzgledRacuna_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Escape Then
                ' Setting DialogResult closes the modal form, which raises FormClosing and its
                ' save check.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Exit Sub
            ElseIf e.KeyCode = Windows.Forms.Keys.Enter Then
                If UltraGrid_Main.ActiveRow IsNot Nothing Then
                    ' UpdateData runs only after a successful edit and commits the grid's pending
                    ' change to the bound view, so GetNewConfigParams later reads the edited
                    ' value.
                    If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) = True Then
                        Flag_Is_Changed = True
                        UltraGrid_Main.UpdateData()
                    End If
                End If
                Exit Sub
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("339812003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try

            Me.Text = mod_LANGUAGE.str_Podes_AutoPorez_Caption
            lbl_main.Text = mod_LANGUAGE.str_Podes_AutoPorez_Main
            lbl_description.Text = mod_LANGUAGE.str_Podes_AutoPorez_Description
            lbl_F_options.Text = mod_LANGUAGE.str_Podes_AutoPorez_Foptions
            'Buttons
            UltraButton_Izmjena.Text = mod_LANGUAGE.str_Btn_IZMJENA

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("339812004" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Rows are appended, not replaced, so a second call would leave two rows for each ID.
    ''' </summary>
    Public Sub DisplayCurrentConfig()
        Try
            FillSettingsValues(varConfig_AUTOPOREZ)
            Settings_DView = Settings_DTable.DefaultView
            UltraGrid_Main.DataSource = Settings_DView
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("339812005" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub FillSettingsValues(ByVal inObj As cls_settings_auto_porez)
        Try
            ' Each row holds an ID, the constant 2, a caption, a description and the formatted
            ' value. IDs 7200, 7201, 7208, 7209 and 7214 are the keys GetNewConfigParams looks up,
            ' so they must match there. Values are converted with CInt before formatting.
            Settings_DTable.Rows.Add(7200, 2, mod_LANGUAGE.str_Podes_AutoPorez_LblStat_Artikal_PICE_PDV_main, mod_LANGUAGE.str_Podes_AutoPorez_LblStat_Artikal_PICE_PDV_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_INTEGER(CInt(inObj.Insert_Artikal_PICE_PDV)))
            Settings_DTable.Rows.Add(7201, 2, mod_LANGUAGE.str_Podes_AutoPorez_LblStat_Artikal_PICE_PNP_main, mod_LANGUAGE.str_Podes_AutoPorez_LblStat_Artikal_PICE_PNP_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_INTEGER(CInt(inObj.Insert_Artikal_PICE_PNP)))
            Settings_DTable.Rows.Add(7208, 2, mod_LANGUAGE.str_Podes_AutoPorez_LblStat_Artikal_HRANA_PDV_main, mod_LANGUAGE.str_Podes_AutoPorez_LblStat_Artikal_HRANA_PDV_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_INTEGER(CInt(inObj.Insert_Artikal_HRANA_PDV)))
            Settings_DTable.Rows.Add(7209, 2, mod_LANGUAGE.str_Podes_AutoPorez_LblStat_Artikal_OSTALO_PDV_main, mod_LANGUAGE.str_Podes_AutoPorez_LblStat_Artikal_OSTALO_PDV_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_INTEGER(CInt(inObj.Insert_Artikal_OSTALO_PDV)))
            ' Unlike the four rows above, this row takes its caption and description from
            ' mod_LANGUAGE_NEW.
            Settings_DTable.Rows.Add(7214, 2, mod_LANGUAGE_NEW.str_Podes_AutoPorez_LblStat_Sirovina_main, mod_LANGUAGE_NEW.str_Podes_AutoPorez_LblStat_Sirovina_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_INTEGER(CInt(inObj.Insert_Sirovina_PDV)))
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("339812006" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a fresh object rather than editing varConfig_AUTOPOREZ. If a lookup throws, the
    ''' object is still returned with the fields read so far, and the remaining fields keep their
    ''' class defaults. SaveNewConfigParams would then save those defaults.
    ''' </summary>
    Public Function GetNewConfigParams() As cls_settings_auto_porez
        Dim tmp_Object As New cls_settings_auto_porez
        Try
            tmp_Object.Insert_Artikal_PICE_PDV = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 7200)
            tmp_Object.Insert_Artikal_PICE_PNP = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 7201)
            tmp_Object.Insert_Artikal_HRANA_PDV = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 7208)
            tmp_Object.Insert_Artikal_OSTALO_PDV = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 7209)
            tmp_Object.Insert_Sirovina_PDV = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 7214)

            Return tmp_Object
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("339812007" & vbNewLine & ex.ToString)
            Return tmp_Object
        End Try
    End Function
    Public Sub SaveNewConfigParams()
        Try
            Dim varConfigAP As cls_settings_auto_porez = GetNewConfigParams()
            ' The shared object is replaced before the write, so the rest of the program sees the
            ' new values even when serialization fails and is only logged.
            varConfig_AUTOPOREZ = varConfigAP
            ' The file lives directly in app_directory, joined with a backslash to
            ' str_CONFIG_FILE_NAME_AutoPorez.
            mod_FILESYSTEM.modFile_SaveObject_Serialized(varConfig_AUTOPOREZ, app_directory & "\" & str_CONFIG_FILE_NAME_AutoPorez)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("339812008" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Display_GUI()
        Try
            'Form
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            'Label
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            ' Description and F-options labels get their own styling helpers, separate from the
            ' headline style.
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)
            'Grid
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            'COMMAND BUTTONS
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)
            ' All six buttons are styled here; the branch below only decides which ones are
            ' visible.
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)
            ' In the PC program type, every button is hidden and keyboard use is assumed: the
            ' F-options label is shown and the grid fills the form. Otherwise the buttons are
            ' shown, the label is hidden, and the grid keeps its designer docking with a font one
            ' point smaller.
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
            Else 'normal program
                UltraButton_Izmjena.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                lbl_F_options.Visible = False
                UltraGrid_Main.Font = New Font("Tahoma", 11, FontStyle.Bold)
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("339812010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Keeps the selection highlight on the activated row. If there is no active row, the
            ' resulting exception is caught and logged with code 339812015.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("339812015" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' First every column is hidden and made non-editable. The three named columns are then
            ' configured with header text, widths 200, 230 and 60, and positions 0 to 2.
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True
            UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
            ' AutoFree sizing, capped at six lines, lets the multi-line name and description cells
            ' wrap instead of being cut off at one line.
            UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 6
            UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 10

            ' These column names must exist in the table from
            ' mod_settings_Get_Settings_DTable_Empty; a missing name throws, and the rest of the
            ' layout is skipped.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Name", mod_LANGUAGE.str_GridHeader_NAZIV_POSTAVKE, "", 200, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Description", mod_LANGUAGE.str_GridHeader_OPIS, "", 230, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Value", mod_LANGUAGE.str_GridHeader_VRIJEDNOST, "", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)

            ' The value column is given the largest font (14) so the number stands out next to the
            ' 11-point name and 9-point description.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.SizeInPoints = 9
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.SizeInPoints = 14
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("339812016" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_up.Click, UltraButton_down.Click
        Try
            Dim tmp_button As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' Only the button's Name is passed, so the helper decides the direction from that
            ' string; renaming a button in the designer changes what it does.
            mod_ULTRAGRID_MAIN.mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, tmp_button.Name)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("339812013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Izmjena.Click, UltraButton_Cancel.Click
        Try
            Dim tmp_button As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' Dispatch is by control Name with no Case Else, so a renamed button would match
            ' nothing and do nothing.
            Select Case tmp_button.Name
                Case "UltraButton_Izmjena"
                    If UltraGrid_Main.ActiveRow IsNot Nothing Then
                        ' Same edit path as the Enter key: the flag is set and the grid is
                        ' committed only when the edit routine reports a change.
                        If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) = True Then
                            Flag_Is_Changed = True
                            UltraGrid_Main.UpdateData()
                        End If
                    End If
                Case "UltraButton_Cancel"
                    ' As with Escape, this closes the form through FormClosing, which still saves
                    ' any earlier edits.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Exit Sub
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("339812014" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
