''' <summary>
''' Edits one cls_settings_android_server_user in a settings grid and returns the edited copy to a
''' list form. The caller sets parentFrm and currentIndex and then calls SetCurrentData, which turns
''' the object's fields into ID-keyed rows of a DataTable and binds that table to the grid. Enter or
''' the Izmjena button edits the active row and marks the form as changed, so a later close asks for
''' confirmation. F9 or OK rebuilds an object from the grid using the same IDs, rejects an empty or
''' duplicate serial number, stores the result in NewObj and closes with OK. Escape or Cancel closes
''' with Cancel, and the layout switches between keyboard-only and on-screen-button modes depending
''' on the program type.
''' </summary>
Public Class frm_Service_Pod_And_ANDROID_CLIENT_Item

    'CLASS VARIABLE
    Private CurrentObj As cls_settings_android_server_user
    ''' <summary>
    ''' Holds the object built from the grid by the last save attempt; the caller should read it
    ''' only after the dialog returns OK, because a rejected save also leaves values here.
    ''' </summary>
    Public NewObj As cls_settings_android_server_user
    ''' <summary>
    ''' Position of the edited entry in the parent list, passed to the duplicate-serial check so the
    ''' entry is not compared with itself; stays -1 unless the caller sets it.
    ''' </summary>
    Public currentIndex As Integer = -1
    ''' <summary>
    ''' Must be set before saving, because StartOption_SAVE_AND_EXIT calls its duplicate check; if
    ''' it is Nothing, the save fails into the catch block and the form stays open.
    ''' </summary>
    Public parentFrm As frm_Service_Pod_And_ANDROID_CLIENT_List
    ''' <summary>
    ''' Grid data source: one row per editable setting, each row keyed by a numeric ID that
    ''' SetCurrentData writes and GetNewConfigParams reads back.
    ''' </summary>
    Private Settings_DTable As DataTable
    Private ListaKasa_DTable As DataTable   '2014-11-17
    ''' <summary>
    ''' Set to True only after a row edit succeeds and cleared just before a successful save, so
    ''' FormClosing asks for confirmation only when there are unsaved edits.
    ''' </summary>
    Private Flag_AskOnExit As Boolean = False

    Public Sub New()

        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.

            'Postavi GUI
            Display_GUI()

            'Setiranje naziva non-related naziva 
            SetAllStaticStrings()

            ' The empty table is created here, after the GUI setup, so that it exists before any
            ' SetCurrentData call adds rows to it.
            Settings_DTable = mod_SETTINGS.mod_settings_Get_Settings_DTable_Empty()

        Catch ex As Exception
            ' Each method logs under its own numeric prefix, which runs from 43011000 to 43011012,
            ' so a log entry shows which method failed.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43011000" & vbNewLine & ex.ToString())
        End Try

    End Sub

    Private Sub frm_Service_Pod_Ext_Android_Server_Users_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try

            ' Escape, Cancel and the window's close box all arrive here, so a single check covers
            ' every way of leaving without saving.
            If Flag_AskOnExit = True Then
                'If current frm has Modification you want to ask user to confirm closure
                Dim x As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.str_AndroidUser_MsgBox_AskExitWithoutSave, mod_CONSTANTS.Enum_MessageBox.MSG_QUESTION)
                x.ShowDialog()
                ' Any answer other than OK, including closing the message box, keeps the form open
                ' by cancelling the close.
                If x.DialogResult <> Windows.Forms.DialogResult.OK Then
                    'When you want to CANCEL closure, you CANNOT return value because, form is not in 'showdialog()' state
                    e.Cancel = True
                End If
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43011001" & vbNewLine & ex.ToString())
        End Try
    End Sub

    Private Sub frm_Service_Pod_Ext_Android_Server_Users_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then

                ' Setting DialogResult closes a form shown with ShowDialog, and that close goes
                ' through FormClosing, which still asks for confirmation if rows were edited.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel

            ElseIf e.KeyCode = Keys.F9 Then

                StartOption_SAVE_AND_EXIT()

            ElseIf e.KeyCode = Keys.Enter Then

                ' Enter edits the active row, the same as the Izmjena button, so the keyboard-only
                ' PC layout needs no visible buttons.
                StartOption_IZMJENA()

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43011002" & vbNewLine & ex.ToString())
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try

            Me.Text = mod_LANGUAGE.str_AndroidUser_Caption

            lbl_main.Text = mod_LANGUAGE.str_AndroidUser_Caption
            lbl_F_options.Text = mod_LANGUAGE.str_AndroidUser_Foptions

            UltraButton_Izmjena.Text = mod_LANGUAGE.str_Btn_IZMJENA

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43011003" & vbNewLine & ex.ToString())
        End Try
    End Sub


    Public Sub SetCurrentData(ByVal inObj As cls_settings_android_server_user)
        Try

            ' Each row added below carries an integer ID, a second small integer (1, 4 or 2 here),
            ' localized name and description text, and the current value.
            CurrentObj = inObj

            'Dodavanje stavki u listu
            Settings_DTable.Rows.Add(78000, 1, mod_LANGUAGE.str_AndroidUser_LblStat_SERIJSKI_BROJ_main, mod_LANGUAGE.str_AndroidUser_LblStat_SERIJSKI_BROJ_desc, inObj.Serial_Number)
            Settings_DTable.Rows.Add(78002, 1, mod_LANGUAGE.str_AndroidUser_LblStat_NAPOMENA_main, mod_LANGUAGE.str_AndroidUser_LblStat_NAPOMENA_desc, inObj.Napomena)

            ' Boolean fields pass through mod_settings_Get_Value_ForGrid_BOOLEAN before display
            ' and are read back with the BOOLEAN getter; the IDs on these lines must stay paired
            ' with those in GetNewConfigParams.
            Settings_DTable.Rows.Add(78200, 4, mod_LANGUAGE.str_Podes_IzgledRacuna_LblStat_DOZVOLA_FIN_IZVJ_KONOBAR_main, mod_LANGUAGE.str_Podes_IzgledRacuna_LblStat_DOZVOLA_FIN_IZVJ_KONOBAR_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.Dozvola_FinIzvj_Konobar))
            Settings_DTable.Rows.Add(78201, 4, mod_LANGUAGE.str_Podes_IzgledRacuna_LblStat_DOZVOLA_FIN_IZVJ_TOTAL_main, mod_LANGUAGE.str_Podes_IzgledRacuna_LblStat_DOZVOLA_FIN_IZVJ_TOTAL_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.Dozvola_FinIzvj_Sve))
            Settings_DTable.Rows.Add(78202, 4, mod_LANGUAGE.str_Podes_IzgledRacuna_LblStat_DOZVOLA_PONISTAVANJE_NARUDZBE_main, mod_LANGUAGE.str_Podes_IzgledRacuna_LblStat_DOZVOLA_PONISTAVANJE_NARUDZBE_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.Dozvola_Ponistavanje_Narudzbe))
            Settings_DTable.Rows.Add(78203, 4, mod_LANGUAGE.str_Podes_IzgledRacuna_LblStat_DOZVOLA_IZDAVANJE_RACUNA_main, mod_LANGUAGE.str_Podes_IzgledRacuna_LblStat_DOZVOLA_IZDAVANJE_RACUNA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.Dozvola_Izdavanje_Racuna))
            ' Unlike its neighbours, this field is stored as-is and read back with the INTEGER
            ' getter, and its captions come from mod_LANGUAGE_NEW rather than mod_LANGUAGE.
            Settings_DTable.Rows.Add(78204, 2, mod_LANGUAGE_NEW.str_Podes_IzgledRacuna_LblStat_DOZVOLA_PREGLED_RACUNA_main, mod_LANGUAGE_NEW.str_Podes_IzgledRacuna_LblStat_DOZVOLA_PREGLED_RACUNA_desc, inObj.Dozvola_Pregled_Racuna)
            Settings_DTable.Rows.Add(78205, 4, mod_LANGUAGE.str_Podes_IzgledRacuna_LblStat_DOZVOLA_PREGLED_NARUDZBI_main, mod_LANGUAGE.str_Podes_IzgledRacuna_LblStat_DOZVOLA_PREGLED_NARUDZBI_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.Dozvola_Pregled_Narudzbi))
            Settings_DTable.Rows.Add(78206, 4, mod_LANGUAGE.str_Podes_IzgledRacuna_LblStat_DOZVOLA_PREGLED_OTVORENIH_RACUNA_main, mod_LANGUAGE.str_Podes_IzgledRacuna_LblStat_DOZVOLA_PREGLED_OTVORENIH_RACUNA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.Dozvola_Pregled_OtvorenihStolova))
            Settings_DTable.Rows.Add(78207, 4, mod_LANGUAGE.str_Podes_IzgledRacuna_LblStat_DOZVOLA_PREGLED_ŞKLADISTA_main, mod_LANGUAGE.str_Podes_IzgledRacuna_LblStat_DOZVOLA_PREGLED_ŞKLADISTA_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.Dozvola_Pregled_StanjeSkladista))
            Settings_DTable.Rows.Add(78208, 4, mod_LANGUAGE.str_Podes_IzgledRacuna_LblStat_DOZVOLA_SLANJE_PORUKE_main, mod_LANGUAGE.str_Podes_IzgledRacuna_LblStat_DOZVOLA_SLANJE_PORUKE_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.Dozvola_SlanjePoruke))
            Settings_DTable.Rows.Add(78209, 4, mod_LANGUAGE.str_Podes_IzgledRacuna_LblStat_ISPIS_RACUNA_NA_POS_PRINTER_main, mod_LANGUAGE.str_Podes_IzgledRacuna_LblStat_ISPIS_RACUNA_NA_POS_PRINTER_desc, mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.IspisRacunaNaPOS))

            'BINDING
            UltraGrid_Main.DataSource = Settings_DTable.DefaultView

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43011004" & vbNewLine & ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Always returns a new object and never modifies CurrentObj. If a lookup throws, the fields
    ''' filled so far are kept and the object is still returned, after the error is logged.
    ''' </summary>
    Public Function GetNewConfigParams() As cls_settings_android_server_user
        Dim tmpObj As New cls_settings_android_server_user
        Try

            ' Each value is found by the same numeric ID used in SetCurrentData. For example, the
            ' serial number is read from the row that was added with ID 78000.
            tmpObj.Serial_Number = mod_SETTINGS.mod_settings_Get_GridValue_TEXT_By_ID(UltraGrid_Main, 78000)
            tmpObj.Napomena = mod_SETTINGS.mod_settings_Get_GridValue_TEXT_By_ID(UltraGrid_Main, 78002)

            tmpObj.Dozvola_FinIzvj_Konobar = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 78200)
            tmpObj.Dozvola_FinIzvj_Sve = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 78201)
            tmpObj.Dozvola_Ponistavanje_Narudzbe = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 78202)
            tmpObj.Dozvola_Izdavanje_Racuna = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 78203)
            tmpObj.Dozvola_Pregled_Racuna = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 78204)
            tmpObj.Dozvola_Pregled_Narudzbi = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 78205)
            tmpObj.Dozvola_Pregled_OtvorenihStolova = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 78206)
            tmpObj.Dozvola_Pregled_StanjeSkladista = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 78207)
            tmpObj.Dozvola_SlanjePoruke = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 78208)
            tmpObj.IspisRacunaNaPOS = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 78209)

            Return tmpObj

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43011005" & vbNewLine & ex.ToString())
            Return tmpObj
        End Try
    End Function

    Private Sub Display_GUI()
        Try

            'Boja pozadine
            Me.BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor

            'Set GUI-Colors for Panels/Labels.. from mod_GUI_MAIN
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_main)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)

            'Buttons
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' In PC mode the grid fills the form and uses a 12-point font, the on-screen buttons
            ' are hidden, and lbl_F_options shows the keyboard hints. Any other program type shows
            ' the buttons, hides the hint label and uses an 11-point font.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                UltraButton_OK.Visible = False
                UltraButton_Izmjena.Visible = False
                UltraButton_Cancel.Visible = False
                lbl_F_options.Visible = True

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                UltraGrid_Main.Dock = DockStyle.Fill
                UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 12, FontStyle.Bold)

            Else

                UltraButton_OK.Visible = True
                UltraButton_Izmjena.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                lbl_F_options.Visible = False

                UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 11, FontStyle.Bold)

            End If

            ' The shared grid styling is applied after the mode-specific font and docking have
            ' been set.
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43011006" & vbNewLine & ex.ToString())
        End Try
    End Sub


    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try

            ' Selecting the row on activation makes the highlight follow the active row when it is
            ' moved by the keys or the navigation buttons.
            UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43011007" & vbNewLine & ex.ToString())
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            ' Every column starts out hidden and read-only; only the three Settings_ columns set
            ' up below are given headers, widths and positions 0, 1 and 2.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True
            UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
            ' Rows size themselves freely, up to 6 lines, so that the multi-line name, description
            ' and value cells can wrap instead of being cut off.
            UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 6
            UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 10

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Name", mod_LANGUAGE.str_GridHeader_NAZIV_POSTAVKE, "", 170, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Description", mod_LANGUAGE.str_GridHeader_OPIS, "", 190, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Value", mod_LANGUAGE.str_GridHeader_VRIJEDNOST, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.SizeInPoints = 9
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43011008" & vbNewLine & ex.ToString())
        End Try
    End Sub
    'N-A-V-I-G-A-T-I-O-N-____-B-U-T-T-O-N-S-_-S-T-A-R-T
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            ' The clicked button's Name is passed to the helper, which uses it to decide the
            ' direction of movement; renaming these buttons would change that behaviour.
            Dim obj As Infragistics.Win.Misc.UltraButton = sender
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, obj.Name)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43011009" & vbNewLine & ex.ToString())
        End Try
    End Sub

    'O-S-T-A-L-I-_-B-U-T-T-O-N-S-_-S-T-A-R-T
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click, UltraButton_Cancel.Click, UltraButton_Izmjena.Click
        Try
            Dim obj As Infragistics.Win.Misc.UltraButton = sender

            ' The action is chosen by the control's Name string, so these cases must match the
            ' designer names exactly; unknown names do nothing.
            Select Case obj.Name
                Case "UltraButton_Izmjena" 'dugme "Izmjeni" iz IZMJENA_ITEM-a
                    StartOption_IZMJENA()
                Case "UltraButton_OK"
                    StartOption_SAVE_AND_EXIT()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Case Else

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43011010" & vbNewLine & ex.ToString())
        End Try
    End Sub

    Public Sub StartOption_SAVE_AND_EXIT()
        Try

            ' The grid's current values are collected before validation, so NewObj is replaced
            ' even when the save is rejected below.
            NewObj = GetNewConfigParams()

            ' An empty serial number stops the save. Because Exit Sub runs before DialogResult is
            ' set, the form stays open for correction.
            If NewObj.Serial_Number = "" Then

                Dim x As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.str_AndroidUser_MsgBox_Error_EmptySerial, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                x.ShowDialog()
                Exit Sub

            Else

                ' The serial number must be unique in the parent list apart from this entry's own
                ' position, so saving an entry with its unchanged serial number is allowed.
                Dim exists As Boolean = parentFrm.SerialNumberExists_exceptIndex(NewObj.Serial_Number, currentIndex)
                If exists = True Then
                    Dim x As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.str_AndroidUser_MsgBox_Error_SerialExists, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                    x.ShowDialog()
                    Exit Sub
                End If

            End If

            ' The flag is cleared before DialogResult is set, because setting DialogResult starts
            ' the close, and FormClosing would otherwise ask about unsaved edits.
            Flag_AskOnExit = False
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43011011" & vbNewLine & ex.ToString())
        End Try
    End Sub

    Public Sub StartOption_IZMJENA()
        Try

            ' Nothing happens if no row is active, for example when the grid is empty.
            If Not UltraGrid_Main.ActiveRow Is Nothing Then 'AKO ima aktivni red u grid-u
                Dim rowSettings_Type As Integer
                rowSettings_Type = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("Settings_Type").Value)

                ' The row editor returns True only when a value was accepted. UpdateData then
                ' commits that cell to the bound DataTable, so GetNewConfigParams reads the new
                ' value, and the flag makes closing ask for confirmation.
                If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) Then
                    Flag_AskOnExit = True
                    UltraGrid_Main.UpdateData()
                End If

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43011012" & vbNewLine & ex.ToString())
        End Try
    End Sub

End Class
