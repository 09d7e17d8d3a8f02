''' <summary>
''' Edits the barcode scanner settings held in a cls_settings_barcode_skener. InitCurrentConfig
''' shows them in two labels and a three-row settings grid, the handlers change them, and
''' GetNewConfigParams reads them back into a new object. Whether the scanner is used, and which
''' type it is, live only in the text of lbl_barcode_use and lbl_barcode_type. The sound, minimum
''' length and timeout values live in Settings_DTable rows keyed by the IDs 9000, 9200 and 9201. Any
''' confirmed edit, toggle or type choice sets Flag_Is_Changed, and FormClosing then saves through
''' SaveNewConfigParams. The constructor must run before InitCurrentConfig, since it creates the
''' empty table that InitCurrentConfig fills.
''' </summary>
Public Class frm_Service_Pod_ExtUre_BARKOD_SKENER
    'GLOBAL
    Dim Settings_DTable As DataTable
    ''' <summary>
    ''' Set by every change the user confirms; FormClosing saves only when it is True, so a form
    ''' closed without changes writes nothing on close.
    ''' </summary>
    Dim Flag_Is_Changed As Boolean = False
    'END GLOBAL

    Public Sub New()

        ' Display_GUI runs before the table exists and SetAllStaticStrings after it; none of these
        ' give the grid a data source, which stays unset until InitCurrentConfig is called.
        Try
            ' This call is required by the designer.
            InitializeComponent()
            '
            '*************************************************************************************
            '
            'SET ALL GUI CONTROLS
            Call Display_GUI()
            '
            'CREATE NEW EMPTY SETTINGS DATATABLE
            Settings_DTable = mod_SETTINGS.mod_settings_Get_Settings_DTable_Empty
            '
            'SET ALL STATIC STRINGS WHICH ARE LANGUAGE - DEPENDABLE
            Call SetAllStaticStrings()
            '
        Catch ex As Exception
            ' Each method logs with its own numeric code ahead of the exception text, so a log
            ' entry points back to the method that failed; the exception is not rethrown.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(29800200 & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Servis_Podesavanje_BarKod_Citac_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Setting DialogResult to Cancel closes a modally shown form, but FormClosing still
            ' runs, so changes already flagged are saved even on Escape.
            If e.KeyCode = Keys.Escape Then
                DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.Enter Then
                'EDIT CURRENT ROW
                Dim lAllow_UPDATE As Boolean
                ' The edit routine reports whether the row was changed; only then is the flag set
                ' and UpdateData called to commit the grid's pending row edits into
                ' Settings_DTable.
                If UltraGrid_Main.ActiveRow IsNot Nothing Then
                    lAllow_UPDATE = mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow)
                    If lAllow_UPDATE Then
                        '
                        'SETTING FLAG
                        Flag_Is_Changed = True
                        '
                        UltraGrid_Main.UpdateData()
                    End If
                End If
            ElseIf e.KeyCode = Keys.F6 Then
                ' The function keys reuse the button handlers with Nothing arguments, which works
                ' because these three handlers never read sender or e.
                Call UltraButton_Ukljucivanje_Click(Nothing, Nothing)
                '
            ElseIf e.KeyCode = Keys.F8 Then
                Call UltraButton_TipSkenera_Click(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.F12 Then
                Call UltraButton_Test_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(29800201 & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Servis_Podesavanje_BarKod_Citac_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Saving here covers every way the form is closed, including Escape and the Cancel
            ' button, which only set DialogResult.
            If Flag_Is_Changed Then
                Call SaveNewConfigParams()
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(29800202 & vbNewLine & ex.ToString)
        End Try
    End Sub


#Region "Sub Routines"

    ''' <summary>
    ''' Takes every caption from language-dependent string variables; called from the constructor,
    ''' and being Public it can be called again to relabel the form.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            '
            'CAPTION SET
            Me.Text = str_Podes_BarCodeSkener_Caption
            '
            'INFO LABEL SETTING
            lbl_description.Text = str_Podes_BarCodeSkener_MainLabel
            '
            'STATIC LABELS SETTING
            lbl_stat_1.Text = str_Podes_BarCodeSkener_LblStat_1
            lbl_stat_2.Text = str_Podes_BarCodeSkener_LblStat_2
            '
            'F OPTIONS LABELS SETTING
            lbl_F_options_1.Text = str_Podes_BarCodeSkener_Foptions_1
            lbl_F_options_2.Text = str_Podes_BarCodeSkener_Foptions_2
            '
            'BUTTONS
            UltraButton_Ukljucivanje.Text = str_Podes_BarCodeSkener_Btn_Ukljucivanje
            UltraButton_IzmjenaStavke.Text = str_Podes_BarCodeSkener_Btn_Izmjeni
            UltraButton_TipSkenera.Text = str_Btn_TIP_SKENERA
            UltraButton_Test.Text = str_Btn_TEST
            '
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(29800203 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the form from InObj. Rows are appended to whatever Settings_DTable already holds, so
    ''' it relies on the table being empty when called.
    ''' </summary>
    Public Sub InitCurrentConfig(InObj As cls_settings_barcode_skener)
        Try
            '
            'GET ARTIKAL DATA
            Dim lObjectArtikal As cls_osn_ARTIKAL_List = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(New cls_osn_ARTIKAL_List)
            ' Refreshes the shared var_DTable_ARTIKLI from the database before the form is filled;
            ' nothing else in this form reads it directly.
            var_DTable_ARTIKLI = lObjectArtikal.Lista_DTable
            '
            '
            'CHECK IF BARCODE SCANNER IS USED
            If InObj.BarCode_IsUsed Then
                lbl_barcode_use.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                lbl_barcode_use.Text = str_DA
            Else
                lbl_barcode_use.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                lbl_barcode_use.Text = str_NE
            End If
            '
            'BARCODE TYPE LABEL
            lbl_barcode_type.Text = mod_BARCODE.GetBarCode_NAME_by_Enum(InObj.BarCode_Type_Enum)
            '
            'GRID FILL
            '
            'ADD ALL VALUES TO GRID
            Settings_DTable.Rows.Add(9000, 4, mod_LANGUAGE.frm_Podes_BarCodeSkener_Item_SOUND_SIGNAL, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(InObj.BarCode_SoundSignal))
            ' Row IDs 9000, 9200 and 9201 are the keys GetNewConfigParams uses to find these
            ' values in the grid, so an ID changed here must be changed there too. The sound flag
            ' is converted for display by the BOOLEAN helper and read back by the matching BOOLEAN
            ' reader.
            Settings_DTable.Rows.Add(9200, 2, mod_LANGUAGE.frm_Podes_BarCodeSkener_Item_MIN_CODE_LENGTH, "", InObj.BarCode_MinCodeLength)
            Settings_DTable.Rows.Add(9201, 2, mod_LANGUAGE.frm_Podes_BarCodeSkener_Item_READ_CODE_TIMEOUT, "", InObj.BarCode_ReadCodeTimeout_MiliSec)
            '
            'SET DATASOURCE
            UltraGrid_Main.DataSource = Settings_DTable
            '
            'SET GRID ENABLE
            If InObj.BarCode_IsUsed Then
                ' A disabled grid cannot be edited, so a scanner that is off also blocks changes
                ' to its three settings; focus is given to the grid only when it is enabled.
                UltraGrid_Main.Enabled = True
                UltraGrid_Main.Select()
                UltraGrid_Main.Focus()
            Else
                UltraGrid_Main.Enabled = False
            End If
            '
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(29800204 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new object from the current screen state, not from the object passed to
    ''' InitCurrentConfig, so any field of cls_settings_barcode_skener not set here keeps the value
    ''' its constructor gives.
    ''' </summary>
    Public Function GetNewConfigParams() As cls_settings_barcode_skener
        Dim OutObj As New cls_settings_barcode_skener
        Try
            '
            'GET BARCODE USE FLAG
            If lbl_barcode_use.Text = str_DA Then
                OutObj.BarCode_IsUsed = True
            Else
                OutObj.BarCode_IsUsed = False
            End If
            '
            'GET BARCODE TYPE
            OutObj.BarCode_Type_Enum = mod_BARCODE.GetBarCode_ENUM_by_Name(lbl_barcode_type.Text.Trim)
            '
            'GET BARCODE SOUND SIGNAL
            OutObj.BarCode_SoundSignal = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 9000)
            '
            'GET MIN LENGHT
            OutObj.BarCode_MinCodeLength = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 9200)
            '
            'GET READ CODE TIMEOUT
            OutObj.BarCode_ReadCodeTimeout_MiliSec = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 9201)
            '
            Return OutObj
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(29800205 & vbNewLine & ex.ToString)
            ' If any read fails, the returned object keeps the values assigned before the failure
            ' and defaults for the rest, and SaveNewConfigParams stores it as is.
            Return OutObj
        End Try
    End Function

    ''' <summary>
    ''' Replaces the global config variable with the screen values first, then serializes that
    ''' variable to a file in the application directory, so the running program and the saved file
    ''' get the same settings.
    ''' </summary>
    Public Sub SaveNewConfigParams()
        Try
            '
            'SAVE TO CONFIG VAR
            mod_CONFIGURATION.varConfig_BARCODE_SCANNER = GetNewConfigParams()
            '
            'SAVE TO CONFIG FILE
            Call mod_FILESYSTEM.modFile_SaveObject_Serialized(mod_CONFIGURATION.varConfig_BARCODE_SCANNER, mod_STARTUP.app_directory & "\" & str_CONFIG_FILE_NAME_barcode_scanner)
            '
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(29800206 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the skin and chooses between two layouts: on the PC program type the grid fills the
    ''' form, all seven buttons are hidden and the F-key hint labels are shown; on any other type
    ''' the buttons show and the hint labels are hidden.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            '
            'FORM
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            '
            'SET GUI LABELS FOR FORM
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_barcode_type)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_2)
            '
            'GRID
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            '
            'BUTTON
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Ukljucivanje)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_IzmjenaStavke)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_TipSkenera)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Test)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            '
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraGrid_Main.Dock = DockStyle.Fill
                '
                'BUTTON VISIBLE SET
                UltraButton_Ukljucivanje.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                UltraButton_IzmjenaStavke.Visible = False
                UltraButton_TipSkenera.Visible = False
                UltraButton_Test.Visible = False
                UltraButton_Cancel.Visible = False
                '
                'LABEL VISIBLE SET
                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True
            Else
                '
                'BUTTON VISIBLE SET
                UltraButton_Ukljucivanje.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
                UltraButton_IzmjenaStavke.Visible = True
                UltraButton_TipSkenera.Visible = True
                UltraButton_Test.Visible = True
                UltraButton_Cancel.Visible = True
                '
                'LABEL VISIBLE SET
                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False
            End If
            '
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(29800209 & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Marks the activated row as selected so the highlight follows keyboard and button
            ' navigation.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(29800211 & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' The shared helper runs on every column first; afterwards only Settings_Name and
            ' Settings_Value are given header text and alignment, so every other column keeps only
            ' what the first call set.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            '
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Name", str_GridHeader_NAZIV_POSTAVKE, "", 280, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Value", str_GridHeader_VRIJ, "", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)
            '
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(29800212 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Handles both arrow buttons; the helper is told which one by the button's Name, so renaming
    ''' UltraButton_up or UltraButton_down changes what it receives. Unlike the other handlers this
    ''' one casts sender, so it cannot be called with Nothing.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_up.Click, UltraButton_down.Click
        Try
            '
            Dim uB As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            '
            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, uB.Name)

            '
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(29800216 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Identical to the Enter branch of the KeyDown handler; a change to one should be made in the
    ''' other too.
    ''' </summary>
    Private Sub UltraButton_IzmjenaStavke_Click(sender As Object, e As EventArgs) Handles UltraButton_IzmjenaStavke.Click
        Try
            'EDIT CURRENT ROW
            Dim lAllow_UPDATE As Boolean
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                lAllow_UPDATE = mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow)
                If lAllow_UPDATE Then
                    '
                    'SETTING FLAG
                    Flag_Is_Changed = True
                    '
                    UltraGrid_Main.UpdateData()
                End If
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(29800213 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the use flag after a confirmation dialog. The current state is read from the label
    ''' text, and declining leaves the label, the grid and the flag untouched.
    ''' </summary>
    Private Sub UltraButton_Ukljucivanje_Click(sender As Object, e As EventArgs) Handles UltraButton_Ukljucivanje.Click
        Try
            If lbl_barcode_use.Text = str_DA Then
                '
                'ASK IF ESCAPE MODE FOR QUIT
                Dim MsgBoxForm As New frm_Pub_MESSAGEBOX(str_Podes_BarCodeSkener_MsgBox_AskSkener_OFF, Enum_MessageBox.MSG_QUESTION)
                MsgBoxForm.ShowDialog()
                '
                'QUIT DECISION
                If MsgBoxForm.DialogResult = Windows.Forms.DialogResult.OK Then
                    '
                    lbl_barcode_use.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                    lbl_barcode_use.Text = str_NE
                    '
                    'SETTING FLAG
                    Flag_Is_Changed = True
                    '
                    UltraGrid_Main.Enabled = False
                    ' Focus moves to a label because the grid just disabled can no longer hold it.
                    lbl_stat_1.Select()
                    lbl_stat_1.Focus()
                    '
                    '
                Else
                    Exit Sub
                End If
                '
            Else
                '
                'ASK IF ESCAPE MODE FOR QUIT
                Dim MsgBoxForm As New frm_Pub_MESSAGEBOX(str_Podes_BarCodeSkener_MsgBox_AskSkener_ON, Enum_MessageBox.MSG_QUESTION)
                MsgBoxForm.ShowDialog()
                '
                'QUIT DECISION
                If MsgBoxForm.DialogResult = Windows.Forms.DialogResult.OK Then
                    '
                    lbl_barcode_use.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                    lbl_barcode_use.Text = str_DA
                    '
                    'SETTING FLAG
                    Flag_Is_Changed = True
                    '
                    UltraGrid_Main.Enabled = True
                    UltraGrid_Main.Select()
                    UltraGrid_Main.Focus()
                    '
                    '
                Else
                    Exit Sub
                End If
            End If
            '
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(29800214 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the scanner types from mod_datatables_get_BARKOD_PARSER_TYPE in a small list dialog
    ''' and keeps only the chosen Name as label text. GetNewConfigParams later turns that name back
    ''' into the enum, so list names must be ones GetBarCode_ENUM_by_Name recognises.
    ''' </summary>
    Private Sub UltraButton_TipSkenera_Click(sender As Object, e As EventArgs) Handles UltraButton_TipSkenera.Click
        Try
            '
            'GET TYPE
            Dim BCodeTypeDTable As DataTable
            BCodeTypeDTable = mod_DATATABLE_GET_DATA.mod_datatables_get_BARKOD_PARSER_TYPE
            '
            'SHOW DLG ****************************************************************************************************************************************************************
            Dim dlg As New frm_Pub_LIST_SELECT_SMALL
            '
            'SET LIST TYPE
            dlg.enum_CurFormSelectListSmall = Enum_SelectListSmall.BAR_CODE_TYPE
            '
            Call dlg.SetData(BCodeTypeDTable)
            dlg.ShowDialog()
            '
            If dlg.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub
            '
            Me.Refresh()
            ' Refresh and DoEvents repaint the form after the dialog closes, before the label is
            ' updated.
            Application.DoEvents()
            '
            '
            'GET VALUES
            Dim lId As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(dlg.sel_SortByRow.Cells("Index").Value)
            Dim lName As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(dlg.sel_SortByRow.Cells("Name").Value)
            '
            'SET
            lbl_barcode_type.Text = lName
            '
            'SETTING FLAG
            Flag_Is_Changed = True
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(29800255 & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Saves the current settings first, even when Flag_Is_Changed is False, so the config variable
    ''' and the file both match the screen before the typed code is parsed.
    ''' </summary>
    Private Sub UltraButton_Test_Click(sender As Object, e As EventArgs) Handles UltraButton_Test.Click
        Try
            '
            Call SaveNewConfigParams()
            '
            'CREATE INPUT GET TEXT FORM
            Dim InputBox As New frm_Input_TEXT(str_Podes_BarCodeSkener_Keyboard_InsertBarCode, 30, "")
            InputBox.ShowDialog()
            '
            If InputBox.DialogResult = Windows.Forms.DialogResult.OK Then
                '
                Dim InputString As String = InputBox.newValue
                ' An empty entry ends the test without any message.
                If InputString = "" Then Exit Sub
                '
                'BARCODE RESULT
                Dim lBarCodeResult As cls_rest_BARCODE_RESULT = mod_BARCODE.mod_barcode_EVENT_HANDLER_BarCodeRecieved_PARSER_MAIN(InputString)
                '
                If Not lBarCodeResult.Article_Row Is Nothing Then
                    Dim lNazivArt As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(lBarCodeResult.Article_Row("ar_naziv"))
                    '
                    Dim lText As String = str_Podes_BarCodeSkener_MsgBox_Test_OK
                    lText &= vbNewLine
                    lText &= str_PT_ARTIKAL & " " & lNazivArt & vbNewLine
                    ' Quantity is shown with three decimals and group separators; for example
                    ' 1234.5 becomes 1,234.500 under a culture using commas for groups and a point
                    ' for decimals.
                    lText &= str_PT_KOLICINA & " " & lBarCodeResult.Kolicina.ToString("####,##0.000") & vbNewLine
                    '
                    Dim MsgBoxForm As New frm_Pub_MESSAGEBOX(lText, Enum_MessageBox.MSG_INFO)
                    MsgBoxForm.ShowDialog()
                Else
                    ' No article row in the result counts as a failed test, reported through the
                    ' timed message box instead of the plain one.
                    Dim MsgBoxForm As New frm_Pub_MESSAGEBOX_TIMER(str_Podes_BarCodeSkener_MsgBox_Test_Error, Enum_MessageBox.MSG_ERROR)
                    MsgBoxForm.ShowDialog()
                End If
                '
            End If
            '
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(29800256 & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            ' Same as Escape: the form closes with Cancel, but FormClosing still saves any flagged
            ' change.
            DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(29800215 & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region


End Class
