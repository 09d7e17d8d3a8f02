''' <summary>
''' Shows the receipt-related settings (ID 41000–41202) as rows of a grid, lets the user edit one
''' row at a time, and writes the result back into the global varConfig_RAD_RACUNI and its
''' serialized file. The constructor styles the form and gets an empty settings table, but rows
''' appear only after DisplayCurrentConfig fills that table from the global object and binds its
''' DefaultView to UltraGrid_Main. Edits made by Enter or the Izmjena button set Flag_Is_Changed. On
''' closing, GetNewConfigParams reads each value back from the grid by the same numeric IDs that
''' FillSettingsValues wrote, and SaveNewConfigParams stores it.
''' </summary>
Public Class frm_Service_Pod_Rada_RACUNI

    ''' <summary>
    ''' Set only in SaveNewConfigParams, to the object just saved.
    ''' </summary>
    Private CurrentObj As cls_settings_rad_racuni
    ''' <summary>
    ''' Created empty in the constructor and filled by FillSettingsValues; it is the grid's data
    ''' through Settings_DView.
    ''' </summary>
    Private Settings_DTable As DataTable
    Private Settings_DView As DataView

    ''' <summary>
    ''' Set only after an edit helper reports a change; FormClosing saves only when it is True.
    ''' </summary>
    Private Flag_Is_Changed As Boolean = False

    Public Sub New()
        Try
            ' This call is required by the designer.
            Me.InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            Call Display_GUI()
            ' Display_GUI runs before this assignment, so it must not touch the table; rows are
            ' added later by DisplayCurrentConfig.
            Settings_DTable = mod_SETTINGS.mod_settings_Get_Settings_DTable_Empty
            Call SetAllStaticStrings()
        Catch ex As Exception
            ' Each method logs failures under its own numeric code followed by the exception text,
            ' and then carries on without rethrowing.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("652354001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Service_Pod_Rada_Racuni_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The save runs on any close, so edits are kept even when Escape or Cancel set
            ' DialogResult to Cancel.
            If Flag_Is_Changed Then Call SaveNewConfigParams()
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("652354002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Service_Pod_Rada_Racuni_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Escape Then
                ' Setting DialogResult on a form shown with ShowDialog closes it, which then
                ' raises FormClosing.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Windows.Forms.Keys.Enter Then
                ' IZMJENI
                If UltraGrid_Main.ActiveRow IsNot Nothing Then
                    ' The helper edits the active grid row and returns True only when it changed
                    ' something; UpdateData then commits the cell value to the bound DataTable so
                    ' GetNewConfigParams can read it.
                    If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) Then
                        Me.Flag_Is_Changed = True
                        UltraGrid_Main.UpdateData()
                    End If
                End If
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("652354003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the shared label strings on the form title, labels and edit button.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frm_PostRada_Racuni_Lbl_Main
            Me.lbl_main.Text = frm_PostRada_Racuni_Lbl_Main
            Me.lbl_F_options.Text = frm_PostRada_Racuni_Foptions
            UltraButton_Izmjena.Text = str_Btn_IZMJENA
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("652354004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Must be called by whoever opens the form, after construction; calling it again appends a
    ''' second set of rows, because FillSettingsValues adds rows without clearing the table.
    ''' </summary>
    Public Sub DisplayCurrentConfig()
        Try
            ' Reads the current global settings, not CurrentObj.
            Call FillSettingsValues(varConfig_RAD_RACUNI)
            ' DefaultView has no sort or filter set here, so the grid shows rows in the order they
            ' are added below.
            Me.Settings_DView = Me.Settings_DTable.DefaultView
            UltraGrid_Main.DataSource = Me.Settings_DView
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("652354005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub FillSettingsValues(ByVal inObj As cls_settings_rad_racuni)
        Try
            ' Each row is ID, type code, name, description, value. Rows with type code 4 store the
            ' flag through the boolean grid converter and are read back with the BOOLEAN getter;
            ' the ID must match the one used in GetNewConfigParams.
            Settings_DTable.Rows.Add(41000, 4, frm_PostRada_Racuni_lbl_stat_ODABIR_POPUSTNIH_CIJENA_main, frm_PostRada_Racuni_lbl_stat_ODABIR_POPUSTNIH_CIJENA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_ODABIR_POPUSTNIH_CIJENA))
            Settings_DTable.Rows.Add(41001, 4, frm_PostRada_Racuni_lbl_stat_OBAVEZAN_ODABIR_PLACANJA_main, frm_PostRada_Racuni_lbl_stat_OBAVEZAN_ODABIR_PLACANJA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_OBAVEZAN_ODABIR_PLACANJA))
            Settings_DTable.Rows.Add(41002, 4, frm_PostRada_Racuni_lbl_stat_DECIMALNA_KOLICINA_ARTIKLA_main, frm_PostRada_Racuni_lbl_stat_DECIMALNA_KOLICINA_ARTIKLA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_DECIMALNA_KOLICINA_ARTIKLA))
            Settings_DTable.Rows.Add(41003, 4, frm_PostRada_Racuni_lbl_stat_NEGATIVNA_KOLICINA_ARTIKLA_main, frm_PostRada_Racuni_lbl_stat_NEGATIVNA_KOLICINA_ARTIKLA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_NEGATIVNA_KOLICINA_ARTIKLA))
            Settings_DTable.Rows.Add(41004, 4, frm_PostRada_Racuni_lbl_stat_OSTATAK_CALCULATOR_main, frm_PostRada_Racuni_lbl_stat_OSTATAK_CALCULATOR_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_OSTATAK_CALCULATOR))
            Settings_DTable.Rows.Add(41005, 4, frm_PostRada_Racuni_lbl_stat_POVRATAK_OPTION_main, frm_PostRada_Racuni_lbl_stat_POVRATAK_OPTION_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_POVRATAK_OPTION))

            ' Type code 2 rows hold the integer setting unchanged and are read back with the
            ' INTEGER getter.
            Settings_DTable.Rows.Add(41200, 2, frm_PostRada_Racuni_lbl_stat_AKCIJA_IZMJENE_CIJENE_ARTIKLA_main, frm_PostRada_Racuni_lbl_stat_AKCIJA_IZMJENE_CIJENE_ARTIKLA_desc, inObj.varConfig_AKCIJA_IZMJENE_CIJENE_ARTIKLA)
            Settings_DTable.Rows.Add(41202, 2, frm_PostRada_Racuni_lbl_stat_AKCIJA_UCITAVANJE_POPUSTIH_CIJENA_main, frm_PostRada_Racuni_lbl_stat_AKCIJA_UCITAVANJE_POPUSTIH_CIJENA_desc, inObj.varConfig_AKCIJA_UCITAVANJE_POPUSTIH_CIJENA)

            ' Added after the 41200 block, so 41006 and 41007 appear below the integer rows in the
            ' grid.
            Settings_DTable.Rows.Add(41006, 4, frm_PostRada_Racuni_lbl_stat_FISKALIZACIJA_SAVE_XML_main, frm_PostRada_Racuni_lbl_stat_FISKALIZACIJA_SAVE_XML_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_FISKALIZACIJA_SAVE_XML))

            Settings_DTable.Rows.Add(41007, 4, frm_PostRada_Racuni_lbl_stat_TRANSAKCIJSKI_RACUN_ODABIR_DATUMA_DOSTAVE_DOSPIJECA_main, frm_PostRada_Racuni_lbl_stat_TRANSAKCIJSKI_RACUN_ODABIR_DATUMA_DOSTAVE_DOSPIJECA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_TRANSAKCIJSKI_RACUN_ODABIR_DATUMA_DOSTAVE_DOSPIJECA))
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("652354006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a fresh settings object from the grid's current cell values, looked up by row ID
    ''' rather than row position, so reordering rows does not break it.
    ''' </summary>
    Public Function GetNewConfigParams() As cls_settings_rad_racuni
        Dim outObj As New cls_settings_rad_racuni
        Try
            outObj.varConfig_ODABIR_POPUSTNIH_CIJENA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 41000)
            outObj.varConfig_OBAVEZAN_ODABIR_PLACANJA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 41001)
            outObj.varConfig_DECIMALNA_KOLICINA_ARTIKLA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 41002)
            outObj.varConfig_NEGATIVNA_KOLICINA_ARTIKLA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 41003)
            outObj.varConfig_OSTATAK_CALCULATOR = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 41004)
            outObj.varConfig_POVRATAK_OPTION = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 41005)
            outObj.varConfig_AKCIJA_IZMJENE_CIJENE_ARTIKLA = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 41200)
            outObj.varConfig_AKCIJA_UCITAVANJE_POPUSTIH_CIJENA = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 41202)

            outObj.varConfig_FISKALIZACIJA_SAVE_XML = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 41006)

            outObj.varConfig_TRANSAKCIJSKI_RACUN_ODABIR_DATUMA_DOSTAVE_DOSPIJECA = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 41007)

            Return outObj
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("652354007" & vbNewLine & ex.ToString)
            ' If a lookup throws, fields read before the failure keep the grid values and the rest
            ' keep whatever a new cls_settings_rad_racuni holds, and that object is still saved.
            Return outObj
        End Try
    End Function

    Public Sub SaveNewConfigParams()
        Try
            Dim tmpObj As cls_settings_rad_racuni = GetNewConfigParams()
            ' Replaces the global object so other code sees the new values at once, before the
            ' file write; a failed write is only logged.
            varConfig_RAD_RACUNI = tmpObj
            Me.CurrentObj = varConfig_RAD_RACUNI
            ' The file path is the application directory joined with the Rad_Racuni config file
            ' name.
            Call modFile_SaveObject_Serialized(varConfig_RAD_RACUNI, app_directory & "\" & str_CONFIG_FILE_NAME_Rad_Racuni)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("652354008" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "GUI Forms"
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

            ' On the PC program type the touch buttons are hidden, the F-key hint label is shown,
            ' and the grid fills the form with a larger bold font; on other types the on-screen
            ' buttons replace the hint.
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

            ' Grid styling runs after the font and dock changes above.
            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("652354009" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Makes the selection highlight follow the active row, including moves made by the
            ' navigation buttons.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("652354010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' HEADER 
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True

            UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
            ' AutoFree sizing with at most 8 lines lets long names and descriptions wrap inside a
            ' row instead of being cut off.
            UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 8

            UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 9

            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Name").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Description").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Value").CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            ' HEADER
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Name", str_GridHeader_NAZIV_POSTAVKE, "", 170, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Description", str_GridHeader_OPIS, "", 240, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Value", str_GridHeader_VRIJEDNOST, "", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)

            ' Name and value cells use 11 point bold; descriptions stay at the 9 point row size
            ' but bold.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Name").CellAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Name").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Description").CellAppearance.FontData.SizeInPoints = 9
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Description").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Value").CellAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Value").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("652354011" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "BUTTONS"
    ''' <summary>
    ''' One handler serves all four navigation buttons; the helper decides the direction from the
    ''' button's Name, so renaming a button changes or breaks its behaviour.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_up.Click, UltraButton_down.Click
        Try
            Dim EX_Btn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, EX_Btn.Name)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("652354012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_All_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Izmjena.Click, UltraButton_Cancel.Click
        Try
            Dim EX_Btn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            ' Dispatch is by control Name string, so these literals must match the designer names.
            Select Case EX_Btn.Name
                Case "UltraButton_Izmjena"
                    ' IZMJENI
                    If UltraGrid_Main.ActiveRow IsNot Nothing Then
                        ' Same edit path as the Enter key, so both set the flag and commit the
                        ' cell in the same way.
                        If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) Then
                            Me.Flag_Is_Changed = True
                            UltraGrid_Main.UpdateData()
                        End If
                    End If
                Case "UltraButton_Cancel"
                    ' Closes a dialog-shown form as Cancel, but FormClosing still saves any edits
                    ' already made.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("652354013" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
End Class
