' A settings window lists six server options as grid rows and lets the user change them one row at
' a time. The constructor styles the controls and creates an empty table. DisplayCurrentConfig
' must run after that and before the grid is used: it fills the table from
' mod_CONFIGURATION.varConfig_BLUEPOS_SERVER_SETTINGS and binds it. The Enter key or the edit
' button passes the active row to the shared row editor and sets Flag_Is_Changed. On closing, a
' set flag makes the grid values be read back by row ID into a new settings object, which replaces
' the global one and is serialized to a file.
Imports Infragistics.Win

Public Class frm_Service_Pod_And_ANDROID_Settings

    '-----------------------------------------------------------------
    Dim Settings_DTable As DataTable
    ''' <summary>
    ''' Points at Settings_DTable.DefaultView and is the grid's data source, so filters or sorts on
    ''' the view change only what the grid shows, not the table rows.
    ''' </summary>
    Dim Settings_DView As DataView

    ''' <summary>
    ''' Set only after the row editor reports a change. FormClosing checks it to decide whether to
    ''' save, so closing without an edit leaves the config file as it is.
    ''' </summary>
    Dim Flag_Is_Changed As Boolean = False

    '-----------------------------------------------------------------
    Public Sub New()

        ' Display_GUI runs before the table exists, which works because it only styles controls.
        ' Settings_DTable stays empty until DisplayCurrentConfig is called.
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.

            Display_GUI()

            ' The empty table supplies the column layout that FillSettingsValues adds rows into by
            ' position. It must include the Settings_Name, Settings_Description and Settings_Value
            ' columns that InitializeLayout looks up by name.
            Settings_DTable = mod_SETTINGS.mod_settings_Get_Settings_DTable_Empty()
            SetAllStaticStrings()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56087000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Every close goes through here, including Escape and the Cancel button, so edits already made
    ''' are saved even when the dialog result is Cancel.
    ''' </summary>
    Private Sub frm_Service_Pod_Android_Settings_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Flag_Is_Changed = True Then
                SaveNewConfigParams()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56087001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Enter follows the same path as the edit button, and Escape the same path as the Cancel
    ''' button, so a keyboard-only PC layout can work with those buttons hidden.
    ''' </summary>
    Private Sub frm_Service_Pod_Android_Settings_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = DialogResult.Cancel
            ElseIf e.KeyCode = Keys.Enter Then

                If UltraGrid_Main.ActiveRow IsNot Nothing Then
                    'select celu 
                    If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) = True Then
                        Flag_Is_Changed = True
                        ' Pushes the edited cell value into the bound DataView before any later
                        ' read of the grid.
                        UltraGrid_Main.UpdateData()
                    End If
                End If

            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56087002" & vbNewLine & ex.ToString)
        End Try
    End Sub
#Region "GUI"

    ''' <summary>
    ''' Copies the text of shared string fields into the window caption, the headline, the options
    ''' label and the edit button. The headline and the caption use the same string.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_Podes_AndroidSettings_Headline
            lbl_headline.Text = str_Podes_AndroidSettings_Headline
            lbl_F_options.Text = str_Podes_AndroidSettings_Foptions

            UltraButton_Izmjena.Text = str_Btn_IZMJENA

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56087003" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region
#Region "SERVER SETTINGS"

    ''' <summary>
    ''' Call this only once per form. FillSettingsValues appends rows without clearing, so a second
    ''' call would add a second set of the six IDs.
    ''' </summary>
    Public Sub DisplayCurrentConfig()
        Try

            'DTABLE
            FillSettingsValues(mod_CONFIGURATION.varConfig_BLUEPOS_SERVER_SETTINGS)
            'DVIEW
            Settings_DView = Settings_DTable.DefaultView
            'GRID
            UltraGrid_Main.DataSource = Settings_DView

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56087004" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Public Sub FillSettingsValues(ByVal inObj As cls_settings_android_server_settings)
        ' Each row is ID, type code, name, description and value, in the empty table's column
        ' order. Code 4 rows hold a value passed through the boolean-for-grid converter and are
        ' read back with the boolean getter. Code 2 rows hold the raw number and are read back
        ' with the integer getter.
        Try
            'dodavanje redova
            Settings_DTable.Rows.Add(
                42001, 4, _
                str_Podes_AndroidSettings_LblStat_Print_SERVER_BLINK_main, _
                str_Podes_AndroidSettings_LblStat_Print_SERVER_BLINK_desc, _
                mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Server_Blink))

            ' The X and Y extra table spacing values go into the grid unconverted, under IDs 42201
            ' and 42202.
            Settings_DTable.Rows.Add(
                42201, 2, _
                str_Podes_AndroidSettings_LblStat_Print_CLIENT_TABLE_SPACE_ADDITIONAL_X_main, _
                str_Podes_AndroidSettings_LblStat_Print_CLIENT_TABLE_SPACE_ADDITIONAL_X_desc, _
                inObj.var_CONFIG_Client_Table_Space_Additional_X)
            Settings_DTable.Rows.Add(
                42202, 2, _
                str_Podes_AndroidSettings_LblStat_Print_CLIENT_TABLE_SPACE_ADDITIONAL_Y_main, _
                str_Podes_AndroidSettings_LblStat_Print_CLIENT_TABLE_SPACE_ADDITIONAL_Y_desc, _
                inObj.var_CONFIG_Client_Table_Space_Additional_Y)

            ' Automatic receipt after an order is the boolean row with ID 42002.
            Settings_DTable.Rows.Add(
                42002, 4, _
                str_Podes_AndroidSettings_LblStat_Print_NARUDZBA_AUTO_RACUN_main, _
                str_Podes_AndroidSettings_LblStat_Print_NARUDZBA_AUTO_RACUN_desc, _
                mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Narudzba_Automatski_racun))
            ' The stol-exclude value sits under ID 42203, is stored unconverted and is read back
            ' as an integer.
            Settings_DTable.Rows.Add(
                42203, 2, _
                str_Podes_AndroidSettings_LblStat_Print_NARUDZBA_AUTO_RACUN_STOL_EXCLUDE_main, _
                str_Podes_AndroidSettings_LblStat_Print_NARUDZBA_AUTO_RACUN_STOL_EXCLUDE_desc, _
                inObj.var_CONFIG_Narudzba_Automatski_racun_Stol_Exclude)

            ' The last row, ID 42003, is a boolean that GetNewConfigParams reads back with the
            ' boolean getter.
            Settings_DTable.Rows.Add(
                42003, 4, _
                str_Podes_AndroidSettings_LblStat_Print_RACUN_ZABRANA_REPREZENTACIJE_main, _
                str_Podes_AndroidSettings_LblStat_Print_RACUN_ZABRANA_REPREZENTACIJE_desc, _
                mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_Racun_ZabranaReprezentacije))
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56087005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new settings object rather than changing the global one. Each field is looked up by
    ''' the same row ID that FillSettingsValues used, so an ID has to be changed in both places
    ''' together.
    ''' </summary>
    Public Function GetNewConfigParams() As cls_settings_android_server_settings
        Dim varObj As New cls_settings_android_server_settings()

        Try

            varObj.var_CONFIG_Server_Blink = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 42001)

            varObj.var_CONFIG_Client_Table_Space_Additional_X = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 42201)
            varObj.var_CONFIG_Client_Table_Space_Additional_Y = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 42202)

            varObj.var_CONFIG_Narudzba_Automatski_racun = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 42002)
            varObj.var_CONFIG_Narudzba_Automatski_racun_Stol_Exclude = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 42203)
            varObj.var_CONFIG_Racun_ZabranaReprezentacije = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 42003)

            Return varObj
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56087006" & vbNewLine & ex.ToString)
            ' If a lookup throws, the object is returned with the fields filled so far, and the
            ' rest keep the values a new instance starts with. SaveNewConfigParams then stores
            ' that object as it is.
            Return varObj
        End Try
    End Function

    ''' <summary>
    ''' The in-memory config is replaced first and then written to app_directory plus the config
    ''' file name. If writing the file fails, the error is logged but the global object has already
    ''' changed for the rest of the session.
    ''' </summary>
    Public Sub SaveNewConfigParams()
        Try
            Dim new_config As cls_settings_android_server_settings = GetNewConfigParams()

            'save to varbiable
            mod_CONFIGURATION.varConfig_BLUEPOS_SERVER_SETTINGS = new_config

            'save to file
            mod_FILESYSTEM.modFile_SaveObject_Serialized(mod_CONFIGURATION.varConfig_BLUEPOS_SERVER_SETTINGS, (mod_STARTUP.app_directory & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_bluepos_server_Settings))
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56087007" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "TOUCHSCREEN"

    ''iz formgui mora imat barem txt labele i tipke
    Private Sub Display_GUI()
        ' The skin colour and the shared styling helpers are applied first. After that the program
        ' type picks the layout: PC hides every on-screen button, shows the function-key hint and
        ' fills the form with the grid, while touchscreen shows the buttons and hides the hint.
        Try
            Me.BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            'prilagodava se rezoulcija
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                '-------------------------------PC SOLUTION---------------------------------------

                '-------------------------------ULTRA BUTTON - IZMJENA---------------------------------------
                UltraButton_Izmjena.Visible = False
                '-------------------------------ULTRA BUTTON - CANCEL---------------------------------------
                UltraButton_Cancel.Visible = False
                '-------------------------------PC SOLUTION USES KEYBOARD---------------------------------------
                lbl_F_options.Visible = True

                '-------------------------------ULTRA BUTTON - PAGE UP---------------------------------------
                UltraButton_page_up.Visible = False
                '-------------------------------ULTRA BUTTON - UP---------------------------------------
                UltraButton_up.Visible = False
                '-------------------------------ULTRA BUTTON - DOWN---------------------------------------
                UltraButton_down.Visible = False
                '-------------------------------ULTRA BUTTON - PAGE DOWN---------------------------------------
                UltraButton_page_down.Visible = False

                '-------------------------------ULTRA GRID - FILL PC---------------------------------------
                UltraGrid_Main.Dock = DockStyle.Fill
                ' The PC layout gets a larger bold font for the whole grid. Per-column cell fonts
                ' set in InitializeLayout can still override it.
                UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 12, FontStyle.Bold)
            Else
                '-------------------------------TOUCHSCREEN SOLUTION---------------------------------------
                '-------------------------------ULTRA BUTTON - IZMJENA---------------------------------------
                UltraButton_Izmjena.Visible = True
                '-------------------------------ULTRA BUTTON - CANCEL---------------------------------------
                UltraButton_Cancel.Visible = True

                'FOR Touchscreen and fill
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                '-------------------------------TOUCHSCREEN SOLUTION DOES NOT USE KEYBOARD---------------------------------------
                lbl_F_options.Visible = False
            End If

            '-------------------------------ULTRA GRID---------------------------------------
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56087008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Keeps the selection highlight on the row that was just activated. If no row is
            ' active, the exception is logged and nothing is selected.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56087009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' All columns start hidden and read-only. Only the name, description and value columns
            ' are set up below, with widths of 200, 230 and 60, so the ID and type columns get no
            ' further setup here.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ''setiranje gridova ...
            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True

            UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            ' With AutoFree sizing, a row's height grows to fit wrapped text, up to six lines,
            ' which suits the long description column.
            UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 6
            UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 10

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellMultiLine = Infragistics.Win.DefaultableBoolean.True


            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Name", str_GridHeader_NAZIV_POSTAVKE, "", 200, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Description", str_GridHeader_OPIS, "", 230, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Value", str_GridHeader_VRIJEDNOST, "", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)

            ' These column fonts override the default row size of 10 points: the name is 11, the
            ' description 9 and the value 14, all bold.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.Bold = DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.SizeInPoints = 9
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.Bold = DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.SizeInPoints = 14
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.Bold = DefaultableBoolean.True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56087010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click, UltraButton_page_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        Try

            ' The sender is cast directly because only the four navigation buttons are wired to
            ' this handler. The button's Name tells the shared helper which way to move in the
            ' grid.
            Dim _ultrabutton As Infragistics.Win.Misc.UltraButton = sender

            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, _ultrabutton.Name)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56087011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Izmjena.Click, UltraButton_Cancel.Click
        Try
            Dim _ultrabutton As Infragistics.Win.Misc.UltraButton = sender

            ' The cases match control names as strings, so renaming a button in the designer makes
            ' its click fall through without doing anything.
            Select Case _ultrabutton.Name
                Case "UltraButton_Izmjena"
                    If UltraGrid_Main.ActiveRow IsNot Nothing Then
                        'select celu 
                        If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) = True Then
                            Flag_Is_Changed = True
                            UltraGrid_Main.UpdateData()
                        End If
                    End If

                Case "UltraButton_Cancel"
                    ' Setting DialogResult closes a modal form, and FormClosing still saves if an
                    ' edit was made earlier.
                    Me.DialogResult = DialogResult.Cancel

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56087012" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

End Class
