''' <summary>
''' Presents three settings from the global cls_settings_rad_napojnice object as rows in a grid,
''' lets the user edit them, and writes them back to the configuration file when the form closes.
''' The constructor only styles the controls and creates an empty settings table, so
''' DisplayCurrentConfig must run before the grid shows any rows. Edits go through
''' mod_settings_E_D_I_T___R_O_W, either by pressing Enter or by clicking the Izmjena button, and
''' each successful edit sets Flag_Is_Changed. On closing, if that flag is set, GetNewConfigParams
''' reads each value back from the grid by its row ID. SaveNewConfigParams then replaces
''' mod_CONFIGURATION.varConfig_RAD_NAPOJNICE and serializes it to disk.
''' </summary>
Public Class frm_Service_Pod_Rada_NAPOJNICE
    Dim CurrentObj As cls_settings_rad_napojnice
    ''' <summary>
    ''' Its columns come from mod_settings_Get_Settings_DTable_Empty, and FillSettingsValues adds
    ''' the rows. The column names used in UltraGrid_Main_InitializeLayout must match this schema.
    ''' </summary>
    Dim Settings_DTable As DataTable
    ''' <summary>
    ''' The table's DefaultView, which is the grid's data source once DisplayCurrentConfig has run.
    ''' </summary>
    Dim Settings_DView As DataView
    ''' <summary>
    ''' Set to True only after a row edit reports success. FormClosing reads it to decide whether
    ''' anything is saved.
    ''' </summary>
    Dim Flag_Is_Changed As Boolean = False
    '******************************************************************************************************************'
    '******************************************************************************************************************'
    '********************************************* F O R M     E V E N T S ******************************************'
    '******************************************************************************************************************'
    '******************************************************************************************************************'
    Public Sub New()
        ' InitializeComponent has to come first, because Display_GUI and SetAllStaticStrings use
        ' the controls it creates. Each catch in this form logs its own numeric code plus the
        ' exception text and then continues, so a failure here leaves a partly set up form rather
        ' than no form.
        Try
            InitializeComponent()

            Call Display_GUI()

            ' The table has no rows yet, and the grid is not bound until DisplayCurrentConfig
            ' runs.
            Settings_DTable = mod_SETTINGS.mod_settings_Get_Settings_DTable_Empty

            Call SetAllStaticStrings()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8633656001" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Private Sub frm_Service_Pod_Rada_NAPOJNICE_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Closing without a successful edit writes nothing. Closing through Escape or Cancel
            ' still saves if an edit was made earlier, because only the flag is checked here.
            If Flag_Is_Changed Then
                Call SaveNewConfigParams()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8633656002" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Private Sub frm_Service_Pod_Rada_NAPOJNICE_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then
                ' Setting DialogResult on a form shown as a dialog closes it, which raises
                ' FormClosing and the save check there.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel

            ElseIf e.KeyCode = Keys.Enter Then

                '********** BUTTONS FUNCTIONALITY F U N C T I O N S *********
                If UltraGrid_Main.ActiveRow IsNot Nothing Then
                    ' The helper returns True when the row was changed. UpdateData then commits
                    ' the pending cell edit, so the value is in place when GetNewConfigParams
                    ' reads the grid.
                    If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) = True Then
                        Flag_Is_Changed = True
                        UltraGrid_Main.UpdateData()
                    End If
                End If

            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8633656003" & vbCrLf & ex.ToString)
        End Try
    End Sub
    '******************************************************************************************************************'
    '******************************************************************************************************************'
    '********************************************* X     L A N G U A G E    S T U F F**********************************'
    '******************************************************************************************************************'
    '******************************************************************************************************************'
    Public Sub SetAllStaticStrings()
        Try
            ' The window caption and the main label share the same text.
            Me.Text = mod_LANGUAGE_NEW.frm_PostRada_Napojnice_Lbl_Main
            lbl_main.Text = mod_LANGUAGE_NEW.frm_PostRada_Napojnice_Lbl_Main
            lbl_F_options.Text = mod_LANGUAGE_NEW.frm_PostRada_Napojnice_Foptions
            UltraButton_Izmjena.Text = mod_LANGUAGE.str_Btn_IZMJENA

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8633656004" & vbCrLf & ex.ToString)
        End Try
    End Sub
    '******************************************************************************************************************'
    '******************************************************************************************************************'
    '********************************************* A L L     F U N C T I O N S   ************************************'
    '******************************************************************************************************************'
    '******************************************************************************************************************'
    Public Sub DisplayCurrentConfig()
        Try
            ' FillSettingsValues appends rows and never clears the table, so calling this twice on
            ' the same form adds a second copy of the three IDs.
            Call FillSettingsValues(mod_CONFIGURATION.varConfig_RAD_NAPOJNICE)

            '** BINDING NA GRID **'
            Settings_DView = Settings_DTable.DefaultView
            UltraGrid_Main.DataSource = Settings_DView

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8633656005" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub FillSettingsValues(ByVal inObj As cls_settings_rad_napojnice)
        Try
            ' Each row holds an ID, a type code, the name text, the description text and the
            ' value, in the column order of the empty table's schema. The first row passes its
            ' value unconverted with type 2. The other two rows use type 4 and turn their booleans
            ' into grid values. The IDs 79200, 79002 and 79001 must match those that
            ' GetNewConfigParams looks up.
            Settings_DTable.Rows.Add(79200,
                                     2,
                                     mod_LANGUAGE_NEW.frm_PostRada_Napojnice_LblStat_LISTA_NAPOJNICA_KONOBARSKI_DIO_main,
                                     mod_LANGUAGE_NEW.frm_PostRada_Napojnice_LblStat_LISTA_NAPOJNICA_KONOBARSKI_DIO_desc,
                                     inObj.var_CONFIG_LISTA_NAPOJNICA_KONOBARSKI_DIO)

            Settings_DTable.Rows.Add(79002,
                                     4,
                                     mod_LANGUAGE_NEW.str_Podes_IzgledRacuna_LblStat_LISTA_NAPOJNICA_KONOBARSKI_DIO_TOTAL_main,
                                     mod_LANGUAGE_NEW.str_Podes_IzgledRacuna_LblStat_LISTA_NAPOJNICA_KONOBARSKI_DIO_TOTAL_desc,
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_LISTA_NAPOJNICA_KONOBARSKI_DIO_TOTAL))

            Settings_DTable.Rows.Add(79001,
                                     4,
                                     mod_LANGUAGE_NEW.str_Podes_IzgledRacuna_LblStat_NAPOJNICA_AUTO_PLACANJE_main,
                                     mod_LANGUAGE_NEW.str_Podes_IzgledRacuna_LblStat_NAPOJNICA_AUTO_PLACANJE_desc,
                                     mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.var_CONFIG_NAPOJNICA_AUTO_PLACANJE))

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8633656006" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Function GetNewConfigParams() As cls_settings_rad_napojnice
        ' The result object is created before the Try. If a lookup throws, the fields already read
        ' keep their grid values and the rest keep the class defaults. For example, if the 79002
        ' lookup fails, the 79200 value is set and both booleans keep their defaults.
        GetNewConfigParams = New cls_settings_rad_napojnice
        Try

            ' Values are found by row ID rather than by grid position, so sorting or reordering
            ' the rows does not change which setting gets which value.
            GetNewConfigParams.var_CONFIG_LISTA_NAPOJNICA_KONOBARSKI_DIO = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 79200)
            GetNewConfigParams.var_CONFIG_LISTA_NAPOJNICA_KONOBARSKI_DIO_TOTAL = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 79002)
            GetNewConfigParams.var_CONFIG_NAPOJNICA_AUTO_PLACANJE = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 79001)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8633656007" & vbCrLf & ex.ToString)
            ' This returns the same object that the normal path returns when it falls off the end
            ' of the function.
            Return GetNewConfigParams
        End Try
    End Function
    Public Sub SaveNewConfigParams()
        Try
            ' The in-memory configuration is replaced before the file write. If serialization
            ' fails, the running program uses the new values while the file keeps the old ones.
            ' The target path is the application directory joined with the configured file name.
            mod_CONFIGURATION.varConfig_RAD_NAPOJNICE = GetNewConfigParams()

            '-- update current selected obj as well
            CurrentObj = mod_CONFIGURATION.varConfig_RAD_NAPOJNICE

            '**** SAVE OBJECT
            Call mod_FILESYSTEM.modFile_SaveObject_Serialized(mod_CONFIGURATION.varConfig_RAD_NAPOJNICE, mod_STARTUP.app_directory & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Rad_Napojnice)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8633656008" & vbCrLf & ex.ToString)
        End Try
    End Sub
    '******************************************************************************************************************'
    '******************************************************************************************************************'
    '********************************************* U I      E L E M E N T*********************************************'
    '******************************************************************************************************************'
    '******************************************************************************************************************'
    Private Sub Display_GUI()
        Try

            ' The skin object has to be loaded before this form is built, because its back color
            ' is read here.
            Me.BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor

            '-- Labels
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_main)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)

            '-- buttons 
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            '-- PC varijanta
            If mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC Then
                ' On the PC program type, the touch buttons and the scroll buttons are hidden and
                ' the F-options label is shown instead. Editing then relies on Enter and Escape in
                ' the KeyDown handler, and the grid fills the whole form.
                UltraButton_Izmjena.Visible = False
                UltraButton_Cancel.Visible = False
                lbl_F_options.Visible = True

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                UltraGrid_Main.Dock = DockStyle.Fill
                ' The font is set directly on the grid here, but the per-column cell fonts set in
                ' InitializeLayout still apply to the cells.
                UltraGrid_Main.Font = New Font("Tahoma", 12, FontStyle.Bold)
            Else
                '-- Rotokvarijanta
                UltraButton_Izmjena.Visible = True
                ' Every other program type shows the edit, cancel and navigation buttons and hides
                ' the F-options label.
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lbl_F_options.Visible = False
            End If

            '-- Grid
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8633656009" & vbCrLf & ex.ToString)
        End Try
    End Sub
    '******************************************************************************************************************'
    '******************************************************************************************************************'
    '********************************************* U L T R A     G R I D #     M A I N *******************************'
    '******************************************************************************************************************'
    '******************************************************************************************************************'
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selecting the active row keeps the highlight on the row that Enter or Izmjena will
            ' edit. If ActiveRow is Nothing, the exception is only logged.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8633656010" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            ' Every column is first hidden and made read-only. Afterwards only the three named
            ' columns below are configured, so columns such as the ID and the type code stay out
            ' of view.
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            '-- Turn Off Headers
            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            ' The band caption is hidden, but the column headers stay visible so the localized
            ' header texts set below are shown.
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True

            UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
            ' Rows size themselves to fit wrapped text, up to six lines per row, so long
            ' descriptions do not get cut off at a single line.
            UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 6
            UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 10

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            ' The last arguments give the header text, the width and the position. The columns
            ' appear as Name (170, position 0), Description (240, position 1) and Value (50, right
            ' aligned, position 2).
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Name", mod_LANGUAGE.str_GridHeader_NAZIV_POSTAVKE, "", 170, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Description", mod_LANGUAGE.str_GridHeader_OPIS, "", 240, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Value", mod_LANGUAGE.str_GridHeader_VRIJEDNOST, "", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)


            '-- FONT SIZE
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.SizeInPoints = 11
            ' These cell fonts override the 10-point row font set above. Name and Value cells use
            ' 11 points and Description cells use 9 points, all bold.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.SizeInPoints = 9
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8633656011" & vbCrLf & ex.ToString)
        End Try
    End Sub
    '******************************************************************************************************************'
    '******************************************************************************************************************'
    '********************************************* U L T R A     B U T T O N S*************************************'
    '******************************************************************************************************************'
    '******************************************************************************************************************'
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_up.Click, UltraButton_down.Click
        Try
            ' DirectCast fails unless the sender is an UltraButton. The helper picks the scroll
            ' direction from the button's Name, so renaming these buttons in the designer changes
            ' how navigation behaves.
            Dim objButton As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, objButton.Name)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8633656012" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Izmjena.Click, UltraButton_Cancel.Click
        Try
            Dim objButton As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            ' Dispatch is based on the control name string, so these cases must match the designer
            ' names exactly.
            Select Case objButton.Name
                Case "UltraButton_Izmjena"
                    '********** BUTTONS FUNCTIONALITY F U N C T I O N S *********
                    If UltraGrid_Main.ActiveRow IsNot Nothing Then
                        ' This is the same edit path as the Enter key in KeyDown: the flag is set
                        ' and the grid is committed only when the helper reports a change.
                        If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) = True Then
                            Flag_Is_Changed = True
                            UltraGrid_Main.UpdateData()
                        End If
                    End If

                Case "UltraButton_Cancel"
                    ' The same close path as Escape: FormClosing still saves if an edit was made
                    ' earlier.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8633656013" & vbCrLf & ex.ToString)
        End Try
    End Sub
End Class
