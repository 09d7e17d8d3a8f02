''' <summary>
''' Shows a grid of print-layout settings: a note flag, three closing text lines and a barcode image
''' flag. It lets the user edit them and saves them to the global config and a serialized file when
''' the form closes. The constructor styles the controls, creates an empty settings table and sets
''' labels. The caller must then call DisplayCurrentConfig to fill and bind the grid. Enter or the
''' edit button edits the active row and sets Flag_Is_Changed. FormClosing reads the values back
''' from the grid by row ID, so the IDs used in FillSettingsValues and GetNewConfigParams must stay
''' in step.
''' </summary>
Public Class frm_Service_Pod_Izgled_PONUDA
    ''' <summary>
    ''' Only assigned in SaveNewConfigParams, where it receives the same object just stored in the
    ''' global config.
    ''' </summary>
    Dim CurrentObj As cls_settings_print_izgled_ponude
    ''' <summary>
    ''' Created with its schema in the constructor and filled by FillSettingsValues; the grid binds
    ''' to its DefaultView.
    ''' </summary>
    Dim Settings_DTable As DataTable
    Dim Settings_DView As DataView

    ''' <summary>
    ''' Becomes True only when an edit reports a change; it alone decides whether closing the form
    ''' writes anything.
    ''' </summary>
    Dim Flag_Is_Changed As Boolean = False

    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            ' The table must exist before DisplayCurrentConfig runs; if this throws, the error is
            ' only logged and the later Rows.Add calls fail and are logged too.
            Settings_DTable = mod_SETTINGS.mod_settings_Get_Settings_DTable_Empty()
            SetAllStaticStrings()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Service_Pod_Ispis_Izgled_Ponude_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' FormClosing fires however the form closes, so a Cancel or Escape after any edit
            ' still saves the edited values.
            If Flag_Is_Changed = True Then SaveNewConfigParams()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Service_Pod_Ispis_Izgled_Ponude_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                ' On a form shown with ShowDialog, setting DialogResult closes it, which triggers
                ' FormClosing and the conditional save.
                Me.DialogResult = DialogResult.Cancel
            ElseIf e.KeyCode = Keys.Enter Then

                ' Enter does the same as UltraButton_Izmjena; with no active row, nothing happens.
                If UltraGrid_Main.ActiveRow Is Nothing = False Then
                    If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) = True Then
                        Flag_Is_Changed = True
                        ' Pushes the grid's pending edit into the bound DataView, so the value can
                        ' be read back by ID later.
                        UltraGrid_Main.UpdateData()
                    End If
                End If
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '---------------------------------------------------------------------------------
    '---------------------------------------------------------------------------------

    Sub SetAllStaticStrings()
        Try
            Me.Text = str_Podes_IzgPonude_Lbl_Main

            lbl_main.Text = str_Podes_IzgPonude_Lbl_Main
            lbl_F_options.Text = str_Podes_IzgPonude_Foptions

            UltraButton_Izmjena.Text = str_Btn_IZMJENA
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752004" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '--------------------------------------------------------------------------

    Sub DisplayCurrentConfig()
        Try
            ' Rows are added before binding and the table is never cleared, so calling this twice
            ' would show every setting twice.
            FillSettingsValues(varConfig_IZGLED_PONUDE)

            Settings_DView = Settings_DTable.DefaultView
            UltraGrid_Main.DataSource = Settings_DView

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752005" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '----------------------------------------------------------------------

    Sub FillSettingsValues(inObj As cls_settings_print_izgled_ponude)
        Try

            ' Each row is ID, type code, name, description, value. The boolean rows (code 4) store
            ' a grid form of the value converted by mod_SETTINGS, which the BOOLEAN_By_ID reader
            ' turns back. ID 9000 must match GetNewConfigParams.
            Settings_DTable.Rows.Add(9000, 4, mod_LANGUAGE_NEW.str_Podes_IzgledPonude_LblStat_SHOW_NAPOMENA_main, mod_LANGUAGE_NEW.str_Podes_IzgledPonude_LblStat_SHOW_NAPOMENA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_SHOW_NAPOMENA))

            ' Text rows (code 1) have an empty description and hold the raw string; IDs 9600 to
            ' 9602 map to closing texts 1 to 3.
            Settings_DTable.Rows.Add(9600, 1, mod_LANGUAGE.str_Podes_IzgPonude_LblStat_ZAVRSNI_TEXT_1_main, "", inObj.var_CONFIG_Printer_TEXT_ZAVRSNI_1)
            Settings_DTable.Rows.Add(9601, 1, mod_LANGUAGE.str_Podes_IzgPonude_LblStat_ZAVRSNI_TEXT_2_main, "", inObj.var_CONFIG_Printer_TEXT_ZAVRSNI_2)
            Settings_DTable.Rows.Add(9602, 1, mod_LANGUAGE.str_Podes_IzgPonude_LblStat_ZAVRSNI_TEXT_3_main, "", inObj.var_CONFIG_Printer_TEXT_ZAVRSNI_3)
            ' Added after the text rows, so the grid shows the barcode flag last unless it is
            ' sorted.
            Settings_DTable.Rows.Add(9001, 4, str_Podes_IzgledPonude_LblStat_SHOW_IMAGE_BARCODE_main, str_Podes_IzgledPonude_LblStat_SHOW_IMAGE_BARCODE_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Printer_SHOW_IMAGE_BARCODE))

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752006" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '--------------------------------------------------------------------------

    Function GetNewConfigParams() As cls_settings_print_izgled_ponude
        ' Created before the Try, so when a read throws, the caller still gets an object: fields
        ' read so far hold grid values and the rest keep their class defaults.
        Dim retval As New cls_settings_print_izgled_ponude
        Try

            ' Each value is looked up by row ID, not by row position, so reordering rows in
            ' FillSettingsValues does not break this mapping.
            retval.var_CONFIG_Printer_SHOW_NAPOMENA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 9000)
            retval.var_CONFIG_Printer_TEXT_ZAVRSNI_1 = mod_SETTINGS.mod_settings_Get_GridValue_TEXT_By_ID(UltraGrid_Main, 9600)
            retval.var_CONFIG_Printer_TEXT_ZAVRSNI_2 = mod_SETTINGS.mod_settings_Get_GridValue_TEXT_By_ID(UltraGrid_Main, 9601)
            retval.var_CONFIG_Printer_TEXT_ZAVRSNI_3 = mod_SETTINGS.mod_settings_Get_GridValue_TEXT_By_ID(UltraGrid_Main, 9602)
            retval.var_CONFIG_Printer_SHOW_IMAGE_BARCODE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 9001)

            Return retval

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752007" & vbNewLine & ex.ToString)
            Return retval
        End Try
    End Function
    '--------------------------------------------------------------------------

    Sub SaveNewConfigParams()
        Try

            'sprema podatke u varijablu 
            Dim InObj As cls_settings_print_izgled_ponude = GetNewConfigParams()
            'stavljan klase u varijablu konfiguracije
            varConfig_IZGLED_PONUDE = InObj
            CurrentObj = varConfig_IZGLED_PONUDE
            ' sprema je na disk 
            mod_FILESYSTEM.modFile_SaveObject_Serialized(varConfig_IZGLED_PONUDE, app_directory & "\" & str_CONFIG_FILE_NAME_IzgledPonude)


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752008" & vbNewLine & ex.ToString)
        End Try
    End Sub


#Region "GRID / LAYOUT - FORMS"

    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_main)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)
            'ULTRA 4 BUTTON

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' The PC program type hides the on-screen edit, cancel and navigation buttons, docks
            ' the grid to fill the form and enlarges its font. It also shows the label for
            ' keyboard options. Any other type shows the buttons and hides that label.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Izmjena.Visible = False
                UltraButton_Cancel.Visible = False
                lbl_F_options.Visible = True

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                UltraGrid_Main.Dock = DockStyle.Fill

                UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 12, System.Drawing.FontStyle.Bold)
            Else
                UltraButton_Izmjena.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                lbl_F_options.Visible = False
            End If


            ' Applied after the visibility and docking changes, so the shared grid styling is the
            ' last word on the grid's look.
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '--------------------------------------------------------------------------------

    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Keeps the selection in step with the active row. If there is no active row, the
            ' exception is caught and logged.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752015" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '-------------------------

    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            ' dodjeljuje formate GRID-u
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True
            UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
            ' AutoFree row sizing, capped at 6 lines, lets long closing texts wrap inside their
            ' row instead of being cut off.
            UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 6

            UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            ' The final argument, 0 here and 1 for the value column, is the column order passed to
            ' the helper; widths are 160 and 260.
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Name", mod_LANGUAGE.str_GridHeader_NAZIV_POSTAVKE, "", 160, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Value", mod_LANGUAGE.str_GridHeader_VRIJEDNOST, "", 260, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.SizeInPoints = 13
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752016" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '-------------------------------------------------------------------------------------
#End Region

#Region "NAVIGACIJA"

    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As System.EventArgs) Handles UltraButton_down.Click, UltraButton_page_down.Click, UltraButton_page_up.Click, UltraButton_up.Click
        Try
            Dim CurrentBtn As Infragistics.Win.Misc.UltraButton
            CurrentBtn = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' The helper receives the button's designer name, so renaming these buttons changes
            ' what it gets.
            mod_ULTRAGRID_MAIN.mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, CurrentBtn.Name)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752013" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------

    Private Sub UltraButton_All_Click(sender As Object, e As System.EventArgs) Handles UltraButton_Izmjena.Click, UltraButton_Cancel.Click
        Try
            Dim CurrentBtn As Infragistics.Win.Misc.UltraButton
            CurrentBtn = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' Dispatch is by control name string; renaming a button in the designer silently stops
            ' its Case from matching.
            Select Case CurrentBtn.Name
                Case "UltraButton_Izmjena"
                    If UltraGrid_Main.ActiveRow Is Nothing = False Then
                        ' Same edit path as the Enter key. The flag is set only when the helper
                        ' reports a change, so opening and leaving a row unchanged does not force
                        ' a save.
                        If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) = True Then
                            Flag_Is_Changed = True
                            UltraGrid_Main.UpdateData()
                        End If
                    End If

                Case "UltraButton_Cancel"
                    ' Closes the dialog like Escape; edits made earlier are still saved by
                    ' FormClosing.
                    Me.DialogResult = DialogResult.Cancel

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47752014" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
