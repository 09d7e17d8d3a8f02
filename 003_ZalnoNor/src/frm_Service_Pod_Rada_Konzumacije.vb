' Shows three on/off settings from the global configuration object in a grid, lets the user toggle
' them, and saves them back when the form closes. The constructor styles the form and creates an
' empty settings table but adds no rows, so DisplayCurrentConfig must be called before the grid
' shows anything. The Enter key and the Izmjena button both pass the active row to the shared edit
' routine and raise a change flag. On closing, a raised flag makes SaveNewConfigParams read the
' grid values back by row ID, replace the global object and serialize it to a file in the
' application directory. Each handler catches its own exceptions and writes them to the error log
' under its own numeric code, so a failure never reaches the caller.
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Service_Pod_Rada_KONZUMACIJE

#Region "Variables"

    ''' <summary>
    ''' Assigned only in SaveNewConfigParams, where it is pointed at the configuration object that
    ''' was just saved.
    ''' </summary>
    Private CurrentObj As cls_settings_rad_konzumacije
    ''' <summary>
    ''' Starts as the empty table from mod_SETTINGS. FillSettingsValues adds its rows, and the grid
    ''' layout needs its Settings_Name, Settings_Description and Settings_Value columns.
    ''' </summary>
    Private Settings_DTable As DataTable
    Private Settings_DView As DataView

    ''' <summary>
    ''' Set to True after any edit the routine accepts and never set back to False. If the form
    ''' closes without an accepted edit, nothing is saved.
    ''' </summary>
    Private Flag_Is_Changed As Boolean = False

#End Region

#Region "SubProcedures"

    Public Sub New()

        Try
            'This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Styling and the PC / non-PC visibility switch run before the table exists; they
            ' touch only controls.
            Display_GUI()

            ' Gives the table its columns but no rows; rows are added later by
            ' DisplayCurrentConfig.
            Settings_DTable = mod_SETTINGS.mod_settings_Get_Settings_DTable_Empty()
            SetAllStaticStrings()

        Catch ex As Exception
            mod_log_ErrorFileWrite("652352000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Service_Pod_Rada_Konzumacije_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try

            ' Closing through Escape or Cancel also passes through here, so edits accepted before
            ' that are still saved.
            If Flag_Is_Changed Then
                SaveNewConfigParams()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("652352001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Service_Pod_Rada_Konzumacije_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            ' Setting DialogResult on a modal form closes it, which raises FormClosing.
            If e.KeyCode = Keys.Escape Then

                Me.DialogResult = DialogResult.Cancel

            ElseIf e.KeyCode = Keys.Enter Then

                If UltraGrid_Main.ActiveRow IsNot Nothing Then
                    ' Same path as the Izmjena button. The routine returns True only when it
                    ' changed the row. UpdateData then commits the edited cell to the bound
                    ' DataView, so GetNewConfigParams reads the new value and not the old one.
                    If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) Then

                        Flag_Is_Changed = True
                        UltraGrid_Main.UpdateData()
                    End If
                End If

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("652352002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            ' The window caption and the main label use the same language string.
            Me.Text = mod_LANGUAGE_NEW.frm_PostRada_Konzumacije_Lbl_Main

            lbl_main.Text = mod_LANGUAGE_NEW.frm_PostRada_Konzumacije_Lbl_Main
            lbl_F_options.Text = mod_LANGUAGE_NEW.frm_PostRada_Konzumacije_Foptions
            UltraButton_Izmjena.Text = mod_LANGUAGE.str_Btn_IZMJENA

        Catch ex As Exception
            mod_log_ErrorFileWrite("652352003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub DisplayCurrentConfig()
        Try

            ' Rows are appended, so each call adds three more rows to the table that the grid
            ' already shows.
            FillSettingsValues(mod_CONFIGURATION.varConfig_RAD_KONZUMACIJE)

            ' Binding happens after the rows exist, so InitializeLayout finds the named columns in
            ' place.
            Settings_DView = Settings_DTable.DefaultView
            UltraGrid_Main.DataSource = Settings_DView

        Catch ex As Exception
            mod_log_ErrorFileWrite("652352004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub FillSettingsValues(ByVal inObj As cls_settings_rad_konzumacije)
        Try

            ' Each row is laid out as ID, a constant 4, name, description and value. IDs 1 to 3
            ' must match the IDs GetNewConfigParams looks up. For example, the closing-button
            ' setting is written as row 1 and read back from ID 1.
            Settings_DTable.Rows.Add(New Object() {1, 4, mod_LANGUAGE_NEW.frm_PostRada_Konzumacije_lbl_stat_ZAKLJUCAK_GLAVNI_BOTUN_main, mod_LANGUAGE_NEW.frm_PostRada_Konzumacije_lbl_stat_ZAKLJUCAK_GLAVNI_BOTUN_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_ZAKLJUCAK_GLAVNI_BOTUN)})
            Settings_DTable.Rows.Add(New Object() {2, 4, mod_LANGUAGE_NEW.frm_PostRada_Konzumacije_lbl_stat_INFO_LOGIN_EKRAN_main, mod_LANGUAGE_NEW.frm_PostRada_Konzumacije_lbl_stat_INFO_LOGIN_EKRAN_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_INFO_LOGIN_EKRAN)})
            Settings_DTable.Rows.Add(New Object() {3, 4, mod_LANGUAGE_NEW.frm_PostRada_Konzumacije_lbl_stat_NAPLATA_KONZUMACIJE_PERIOD_main, mod_LANGUAGE_NEW.frm_PostRada_Konzumacije_lbl_stat_NAPLATA_KONZUMACIJE_PERIOD_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_NAPLATA_KONZUMACIJE_PERIOD)})


        Catch ex As Exception
            mod_log_ErrorFileWrite("652352005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Function GetNewConfigParams() As cls_settings_rad_konzumacije
        ' Created outside the Try, so the Catch can still return it. If a lookup fails, fields
        ' that were already read keep their grid values and the rest keep the class defaults.
        Dim Result_Obj As New cls_settings_rad_konzumacije
        Try

            ' Values are looked up by row ID rather than grid position, so sorting or reordering
            ' rows does not mix up the settings.
            Result_Obj.varConfig_ZAKLJUCAK_GLAVNI_BOTUN = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 1)
            Result_Obj.varConfig_INFO_LOGIN_EKRAN = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 2)
            Result_Obj.varConfig_NAPLATA_KONZUMACIJE_PERIOD = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 3)

            Return Result_Obj
        Catch ex As Exception
            mod_log_ErrorFileWrite("652352006" & vbNewLine & ex.ToString)
            Return Result_Obj
        End Try
    End Function

    Public Sub SaveNewConfigParams()
        Try

            ' The global object is replaced rather than changed field by field, so any code that
            ' holds the old instance does not see the new values.
            mod_CONFIGURATION.varConfig_RAD_KONZUMACIJE = GetNewConfigParams()
            CurrentObj = mod_CONFIGURATION.varConfig_RAD_KONZUMACIJE

            ' The path is the application directory, a backslash and the configured file name for
            ' this settings group.
            Call mod_FILESYSTEM.modFile_SaveObject_Serialized(mod_CONFIGURATION.varConfig_RAD_KONZUMACIJE, mod_STARTUP.app_directory & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Rad_Konzumacije)

        Catch ex As Exception
            mod_log_ErrorFileWrite("652352007" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "GUI_Style"

    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_MAIN(lbl_main)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' The PC variant works by keyboard: it hides the touch buttons, shows the F-key hint
            ' label, and lets the grid fill the form with a larger bold font. Other variants show
            ' the on-screen buttons and hide the hint.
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

            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
        Catch ex As Exception
            mod_log_ErrorFileWrite("652352008" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "UltraGrid_Main"

    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try

            ' Keeps the selection highlight on the row that was just activated, so the edit acts
            ' on the row the user sees as chosen. If ActiveRow is Nothing, the call throws and the
            ' error is logged.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("652352009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            'Sklanja kolone
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            ' Removes the band caption but keeps the column headers, so the captions set below
            ' still show.
            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True

            'Namjesti da se ispisuje u dva reda
            UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
            ' AutoFree sizing with a six-line limit lets a row grow to fit its wrapped text up to
            ' six lines; anything longer is cut off.
            UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree

            UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 6
            UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 10

            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Name").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Description").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Value").CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            ' Sets each column's header text, width (170, 240 and 50) and cell and header
            ' alignment through the shared helper. The value column is right-aligned in both cell
            ' and header.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Name", mod_LANGUAGE.str_GridHeader_NAZIV_POSTAVKE, "", 170, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Description", mod_LANGUAGE.str_GridHeader_OPIS, "", 240, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Value", mod_LANGUAGE.str_GridHeader_VRIJEDNOST, "", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)

            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Name").CellAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Name").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Description").CellAppearance.FontData.SizeInPoints = 9
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Description").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Value").CellAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Value").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Catch ex As Exception
            mod_log_ErrorFileWrite("652352010" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "Buttons"

    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click, UltraButton_page_down.Click, UltraButton_page_up.Click, UltraButton_up.Click
        Try

            ' The helper receives the button's Name, so renaming a navigation button in the
            ' designer changes what it does.
            Dim ButtonPressed As Infragistics.Win.Misc.UltraButton = sender

            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, ButtonPressed.Name)

        Catch ex As Exception
            mod_log_ErrorFileWrite("652352011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Izmjena.Click, UltraButton_Cancel.Click
        Try

            Dim ButtonPressed As Infragistics.Win.Misc.UltraButton = sender

            ' The match is on control names as text, so a renamed button falls through both cases
            ' with no effect and no error.
            Select Case ButtonPressed.Name
                Case "UltraButton_Izmjena"

                    If UltraGrid_Main.ActiveRow IsNot Nothing Then
                        If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) Then

                            Flag_Is_Changed = True
                            UltraGrid_Main.UpdateData()
                        End If
                    End If

                Case "UltraButton_Cancel"

                    ' Unlike Izmjena, this case does not look at the grid; the close itself
                    ' triggers the save check in FormClosing.
                    Me.DialogResult = DialogResult.Cancel
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("652352012" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#End Region

#End Region

End Class
