''' <summary>
''' Edits a cls_settings_vaga configuration by holding its values only in four labels.
''' InitCurrentConfig copies a passed object into those labels, the StartOption_ methods change them
''' through dialogs, and GetNewInsertedConfig builds a new object by reading the label texts back,
''' deriving port parameters from the type name. SaveNewConfigParams puts that rebuilt object into
''' the shared varConfig_VAGA and serializes it to the config file; it runs on closing, after a COM
''' number change and before a test. Callers should run InitCurrentConfig before showing the form,
''' since the save on close reads whatever the labels hold.
''' </summary>
Public Class frm_Service_Pod_ExtUre_VAGA
    '******************************************************************************************
    ' VAR + OBJECTS
    '******************************************************************************************  
    Public VagaType_DTable As DataTable
    ''' <summary>
    ''' Reference to the object given to InitCurrentConfig; edits go to the labels, and
    ''' GetNewInsertedConfig builds a new object instead of changing this one.
    ''' </summary>
    Public CurObj As cls_settings_vaga


    '******************************************************************************************
    ' NEW INSTANCE
    '******************************************************************************************
    Public Sub New()
        ' InitializeComponent must run first so the controls exist before Display_GUI styles them
        ' and SetAllStaticStrings fills their texts. If any step throws, the later steps are
        ' skipped; for example, a failure in the string step leaves VagaType_DTable as Nothing for
        ' the type list.
        Try
            InitializeComponent()
            '***************************************************************************************
            ' DISPLAY GUI
            '***************************************************************************************
            Call Display_GUI()

            '***************************************************************************************
            ' SET STATIC STRINGS
            '***************************************************************************************
            Call SetAllStaticStrings()
            '***************************************************************************************
            ' GET DATA
            '***************************************************************************************
            VagaType_DTable = mod_DATATABLE_GET_DATA.mod_datatables_get_VAGA_TYPES()

        Catch ex As Exception
            ' Each Catch in this form logs a different fixed numeric prefix before the exception
            ' text, so log lines can be traced to their method; the form is still created.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("22393000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '******************************************************************************************
    ' ON FORM CLOSING
    '******************************************************************************************
    Private Sub frm_Service_Podesavanje_Vaga_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saving runs on every close, whatever DialogResult was set, so Escape (Cancel) and the
        ' Cancel button (OK) both keep the edits made on the labels.
        Try
            '***************************************************************************************
            ' saving data if any changes on thsio form
            '***************************************************************************************
            SaveNewConfigParams()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("22393001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '******************************************************************************************
    ' ON FORM KEY PRESS
    '******************************************************************************************
    Private Sub frm_Service_Podesavanje_Vaga_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            '***************************************************************************************
            ' ESC = CANCEL
            '***************************************************************************************
            If e.KeyCode = Keys.Escape Then
                ' Setting DialogResult on a modal form closes it, which raises FormClosing and
                ' therefore still saves the current label values.
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                '*** F2 - ACTION-1 
            ElseIf e.KeyCode = Keys.F2 Then
                ' The keys call the same methods as the buttons, so F2, F4, F8, F10 and F12 work
                ' in both program types, including PC mode where the buttons are hidden.
                Call StartOption_COM_NR()
                '*** F4 - ACTION-2
            ElseIf e.KeyCode = Keys.F4 Then
                Call StartOption_VAGA_TYPE()
                '*** F8 - ACTION-3
            ElseIf e.KeyCode = Keys.F8 Then
                Call StartOption_UKLJUCI_ISKLJUCI()
                '*** F10 - ACTION-4
            ElseIf e.KeyCode = Keys.F10 Then
                Call StartOption_ZVUCNI_SIGNAL()
                '*** F12 - ACTION-5
            ElseIf e.KeyCode = Keys.F12 Then
                Call StartOption_TEST()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("22393002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '******************************************************************************************
    ' SET STATIC STRINGS
    '******************************************************************************************
    Public Sub SetAllStaticStrings()
        Try
            ' The caption and the main label share one string.
            Me.Text = mod_LANGUAGE_NEW.str_Podes_vaga_LblMain
            lbl_main.Text = mod_LANGUAGE_NEW.str_Podes_vaga_LblMain
            lbl_description.Text = mod_LANGUAGE_NEW.str_Podes_vaga_LblDescription
            lbl_stat_1.Text = mod_LANGUAGE_NEW.str_Podes_vaga_LblStat_1
            lbl_stat_2.Text = mod_LANGUAGE_NEW.str_Podes_vaga_LblStat_2
            lbl_stat_3.Text = mod_LANGUAGE_NEW.str_Podes_vaga_LblStat_3
            lbl_stat_4.Text = mod_LANGUAGE_NEW.str_Podes_vaga_LblStat_4

            ' Button captions are set even though Display_GUI hides the buttons in PC mode.
            UltraButton_turn_on_off.Text = mod_LANGUAGE_NEW.str_Btn_TURN_ON_OFF_VAGA
            UltraButton_COM_nr.Text = mod_LANGUAGE_NEW.str_Btn_BROJ_COM_PORTA
            UltraButton_Test.Text = mod_LANGUAGE_NEW.str_Btn_TEST_VAGE
            UltraButton_ZvucniSignal.Text = mod_LANGUAGE_NEW.str_Btn_ZVUCNI_SIGNAL
            UltraButton_VagaType.Text = mod_LANGUAGE_NEW.str_Btn_TIP_VAGE

            ' These labels are visible only in PC mode, where the keys replace the hidden buttons.
            lbl_F_options_1.Text = mod_LANGUAGE_NEW.str_Podes_vaga_Foptions_1
            lbl_F_options_2.Text = mod_LANGUAGE_NEW.str_Podes_vaga_Foptions_2

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("22393003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '******************************************************************************************
    ' init config to be displayed
    '******************************************************************************************
    Public Sub InitCurrentConfig(InObj As cls_settings_vaga)
        Try
            Me.CurObj = InObj

            '************************************************
            ' read usage of vaga
            '************************************************
            If InObj.USE_VAGA = True Then
                lbl_use_vaga.Text = mod_LANGUAGE.str_Btn_DA
                lbl_use_vaga.ForeColor = mod_STARTUP.ObjSkin_FORMS.Form_ForeColor_OK
            Else
                lbl_use_vaga.Text = mod_LANGUAGE.str_Btn_NE
                lbl_use_vaga.ForeColor = mod_STARTUP.ObjSkin_FORMS.Form_ForeColor_Error
            End If


            '************************************************
            ' read COM port number
            '************************************************
            lbl_com_nr.Text = InObj.com_port_NUMBER


            '************************************************
            ' read vaga type
            '************************************************
            lbl_vaga_type_name.Text = InObj.VagaType_Name

            '************************************************
            ' read audio signal
            '************************************************
            If InObj.Zvucni_Signal = True Then
                lbl_audio.Text = mod_LANGUAGE.str_Btn_DA
                lbl_audio.ForeColor = mod_STARTUP.ObjSkin_FORMS.Form_ForeColor_OK
            Else
                lbl_audio.Text = mod_LANGUAGE.str_Btn_NE
                lbl_audio.ForeColor = mod_STARTUP.ObjSkin_FORMS.Form_ForeColor_Error
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("22393004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '******************************************************************************************
    ' get inserted data with this form
    '******************************************************************************************
    Public Function GetNewInsertedConfig() As cls_settings_vaga
        ' Created before the Try so the Catch can still return it, with only the fields set before
        ' the failure filled in.
        Dim RetObj As New cls_settings_vaga
        Try
            '******************************************
            '*** read usage of vaga
            '******************************************
            If lbl_use_vaga.Text = mod_LANGUAGE.str_Btn_DA Then
                RetObj.USE_VAGA = True
            Else
                RetObj.USE_VAGA = False
            End If

            '******************************************
            '*** read vaga COM NR
            '******************************************
            RetObj.com_port_NUMBER = CInt(lbl_com_nr.Text)

            '******************************************
            '*** read vaga TYPE NAME
            '******************************************
            RetObj.VagaType_Name = lbl_vaga_type_name.Text

            '******************************************
            '*** read vaga ZVUCNI SIGNAL
            '******************************************
            If lbl_audio.Text = mod_LANGUAGE.str_Btn_DA Then
                RetObj.Zvucni_Signal = True
            Else
                RetObj.Zvucni_Signal = False
            End If

            '******************************************
            'SET PARAMETERS FOR VAGA TYPE
            '******************************************
            Select Case RetObj.VagaType_Name
                Case "VAGA 1"
                    RetObj.com_port_SPEED = 9600
                    RetObj.com_port_DATA_BITS = 8
                    RetObj.sending_TEXT = "W"
                    RetObj.sending_USE_WRITE_LINE = False
                    RetObj.sending_USE_ENTER = True
                Case "VAGA 2"
                    RetObj.com_port_SPEED = 9600
                    RetObj.com_port_DATA_BITS = 7
                    RetObj.sending_TEXT = "W"
                    RetObj.sending_USE_WRITE_LINE = False
                    RetObj.sending_USE_ENTER = True
                Case "VAGA 3"
                    RetObj.com_port_SPEED = 9600
                    RetObj.com_port_DATA_BITS = 8
                    RetObj.sending_TEXT = "p"
                    RetObj.sending_USE_WRITE_LINE = False
                    RetObj.sending_USE_ENTER = False
            End Select


            ' The label values are read fresh on each call, so the result always mirrors what the
            ' form shows at that moment.
            Return RetObj
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("22393005" & vbNewLine & ex.ToString)

            ' The partly filled object is returned after a logged error, so callers receive an
            ' object rather than Nothing.
            Return RetObj
        End Try
    End Function

    '******************************************************************************************
    ' save new config params if something has been changed
    '******************************************************************************************
    Public Sub SaveNewConfigParams()
        Try
            '********************************************************
            ' set new data class
            '********************************************************
            varConfig_VAGA = Me.GetNewInsertedConfig()
            '********************************************************
            ' save data class
            '********************************************************
            Call mod_FILESYSTEM.modFile_SaveObject_Serialized(varConfig_VAGA, app_directory & "\" & str_CONFIG_FILE_NAME_vaga)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("22393006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '******************************************************************************************
    ' DISPLAY GUI
    '******************************************************************************************
    Private Sub Display_GUI()
        Try
            '*******************************************************************
            '*** set main background color
            '*******************************************************************
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            '*******************************************************************
            '*** setFORM OBJECTS - LABELS
            '*******************************************************************
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_main)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)

            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_4)

            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_use_vaga)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_com_nr)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_audio)

            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_vaga_type_name)


            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_2)

            '*******************************************************************
            '*** setFORM OBJECTS - BUTTONS
            '*******************************************************************
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_turn_on_off)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_COM_nr)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_VagaType)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Test)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_ZvucniSignal)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)


            ' PC mode hides all six buttons and shows the two key-hint labels; every other program
            ' type does the reverse. In PC mode the form is left with Escape, since the Cancel
            ' button is hidden.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_turn_on_off.Visible = False
                UltraButton_COM_nr.Visible = False
                UltraButton_VagaType.Visible = False
                UltraButton_Test.Visible = False
                UltraButton_ZvucniSignal.Visible = False
                UltraButton_Cancel.Visible = False

                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True

            Else
                UltraButton_turn_on_off.Visible = True
                UltraButton_COM_nr.Visible = True
                UltraButton_VagaType.Visible = True
                UltraButton_Test.Visible = True
                UltraButton_ZvucniSignal.Visible = True
                UltraButton_Cancel.Visible = True

                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("22393007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '******************************************************************************************
    ' ON MOUSE CLICK CLICK SET
    '******************************************************************************************
    Private Sub UltraButton_ALL_Click(sender As Object, e As System.EventArgs) Handles UltraButton_Cancel.Click, UltraButton_VagaType.Click, UltraButton_ZvucniSignal.Click, UltraButton_turn_on_off.Click, UltraButton_Test.Click, UltraButton_COM_nr.Click
        Try

            ' One handler serves all six buttons and dispatches on the control's Name string, so
            ' renaming a button in the designer makes its click match no Case and do nothing.
            Dim varButton As Infragistics.Win.Misc.UltraButton
            varButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case varButton.Name
                Case "UltraButton_turn_on_off"
                    Call Me.StartOption_UKLJUCI_ISKLJUCI()
                Case "UltraButton_COM_nr"
                    Call Me.StartOption_COM_NR()
                Case "UltraButton_VagaType"
                    Call Me.StartOption_VAGA_TYPE()
                Case "UltraButton_ZvucniSignal"
                    Call Me.StartOption_ZVUCNI_SIGNAL()
                Case "UltraButton_Test"
                    Call Me.StartOption_TEST()
                Case "UltraButton_Cancel"
                    ' The Cancel button sets OK, unlike Escape, but both close the form and both
                    ' go through the save in FormClosing.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("22393008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '******************************************************************************************
    ' F4 - action 2  SELECT VAGA TYPE
    '******************************************************************************************
    Public Sub StartOption_VAGA_TYPE()
        Try

            '*****************************************************
            ' get vaga type
            '*****************************************************
            Dim frmSelectSmall As New frm_Pub_LIST_SELECT_SMALL
            '********************************
            ' select VAGA TYPE
            '********************************
            frmSelectSmall.enum_CurFormSelectListSmall = Enum_SelectListSmall.VAGA_TYPE
            '********************************
            ' set data
            '********************************
            frmSelectSmall.SetData(VagaType_DTable)
            '********************************
            '********************************
            frmSelectSmall.ShowDialog()
            '********************************
            If frmSelectSmall.DialogResult = Windows.Forms.DialogResult.OK Then
                '*************************************
                ' READ SELECTED ROW
                '*************************************
                Dim out_VagaType_ID As Integer = CType(frmSelectSmall.sel_SortByRow.Cells("VagaIndex").Value, Integer)
                ' Only the name is used; the port parameters follow from it later in
                ' GetNewInsertedConfig. No save runs here, so the choice is written on close or by
                ' a later save.
                Dim out_VagaType_Name As String = CType(frmSelectSmall.sel_SortByRow.Cells("VagaName").Value, String)
                lbl_vaga_type_name.Text = out_VagaType_Name
            End If
            ' Disposed whether or not a row was chosen.
            frmSelectSmall.Dispose()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("22393009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '******************************************************************************************
    ' F2 - action 2 COM_NR
    '******************************************************************************************
    Public Sub StartOption_COM_NR()
        Try
            Dim varCntNr As Integer

            ' A result of -1 is replaced by 1, so the dialog opens with 1 when the label holds no
            ' usable number.
            varCntNr = mod_CONVERT_DATA.mod_convert_data_STRING_To_INTEGER(lbl_com_nr.Text)

            If varCntNr = -1 Then
                varCntNr = 1
            End If

            ' PC mode uses a new frm_Input_NUMBER dialog that is disposed after use; other modes
            ' use the shared touch keyboard instance, which is reused and not disposed here.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                Dim frmCnt As New frm_Input_NUMBER(mod_LANGUAGE_NEW.str_Podes_vaga_Message_INSERT_COM_NR, varCntNr, Enum_InsertNumber.NR_INTEGER)
                frmCnt.ShowDialog()

                If frmCnt.DialogResult = Windows.Forms.DialogResult.OK Then
                    Dim varLimitNr As Integer = frmCnt.newValue

                    ' The entry is clamped to 1..20: 25 becomes 20, 0 becomes 1, and 7 stays 7.
                    If varLimitNr > 20 Then
                        varLimitNr = 20
                    ElseIf varLimitNr < 1 Then
                        varLimitNr = 1
                    End If

                    ' The label changes only on OK; a cancelled dialog keeps the old number, yet
                    ' the save below still runs.
                    lbl_com_nr.Text = varLimitNr
                End If
                frmCnt.Dispose()

            Else
                '*************************************************
                ' SHOW TOUCH KEYBOARD
                '*************************************************
                memFrm_Touch_Keyboard_NUMBER.SetData(varCntNr, mod_LANGUAGE_NEW.str_Podes_vaga_Message_INSERT_COM_NR, False)
                memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                    '*************************************************
                    ' SET DATA BACK TO FORM
                    '*************************************************
                    Dim varLimitNr As Integer = memFrm_Touch_Keyboard_NUMBER.keyboard_Value

                    ' Same clamp to 1..20 as in the PC branch, so both input paths yield the same
                    ' range.
                    If varLimitNr > 20 Then
                        varLimitNr = 20
                    ElseIf varLimitNr < 1 Then
                        varLimitNr = 1
                    End If
                    lbl_com_nr.Text = varLimitNr
                End If
            End If

            ' Refresh and DoEvents paint the new number before the save writes the file.
            Me.Refresh()
            Application.DoEvents()

            '********************************************************
            ' save data class
            '********************************************************
            Call SaveNewConfigParams()

        Catch ex As Exception
            ' Unlike most methods here, errors are shown in a message box as well as logged.
            ' SaveNewConfigParams catches its own errors, so a failed save never reaches this
            ' handler.
            Dim varErrorMsg As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmMsgBox As New frm_Pub_MESSAGEBOX(varErrorMsg, Enum_MessageBox.MSG_ERROR)
            frmMsgBox.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("22393010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '******************************************************************************************
    ' ZVUCNI SIGNAL
    '******************************************************************************************
    Public Sub StartOption_ZVUCNI_SIGNAL()
        Try
            ' The current label state is passed as the preset answer to the yes/no dialog.
            Dim varBoolValue As Boolean = False
            If lbl_audio.Text = mod_LANGUAGE.str_Btn_DA Then
                varBoolValue = True
            Else
                varBoolValue = False
            End If

            Dim frmCnt As New frm_Input_DA_NE(mod_LANGUAGE_NEW.str_Podes_vaga_MsgBox_AskUse_AUDIO, varBoolValue)
            frmCnt.ShowDialog()

            ' Yes sets DA and No sets NE; any other result leaves the label unchanged. No save
            ' runs here, so the change is written on close or by a later save.
            Select Case frmCnt.DialogResult
                Case System.Windows.Forms.DialogResult.Yes
                    lbl_audio.Text = mod_LANGUAGE.str_Btn_DA
                    lbl_audio.ForeColor = mod_STARTUP.ObjSkin_FORMS.Form_ForeColor_OK
                Case System.Windows.Forms.DialogResult.No
                    lbl_audio.Text = mod_LANGUAGE.str_Btn_NE
                    lbl_audio.ForeColor = mod_STARTUP.ObjSkin_FORMS.Form_ForeColor_Error

            End Select
            frmCnt.Dispose()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("22393011" & vbNewLine & ex.ToString)
        End Try
    End Sub


    '******************************************************************************************
    ' TEST
    '******************************************************************************************
    Public Sub StartOption_TEST()
        Try
            ' The question is shown first, but the save below runs whatever the answer, so even a
            ' declined test stores the current labels.
            Dim frmMsgBox As New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.str_Podes_vaga_MsgBox_Ask_TEST, Enum_MessageBox.MSG_QUESTION)
            frmMsgBox.ShowDialog()

            '***************************************************************************************
            ' saving data if any changes on thsio form
            '***************************************************************************************
            Call SaveNewConfigParams()

            If frmMsgBox.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The test form gets varConfig_VAGA, which the save just rebuilt from the labels,
                ' so it uses the type parameters of the current, unclosed edits.
                Dim frmVAGA As New frm_Konobar_VAGA(varConfig_VAGA, " ")
                frmVAGA.ShowDialog()

                ' -1 is checked first, so the no-response message wins even when ErrorText is also
                ' set. Only an empty ErrorText counts as success; the reading is then formatted
                ' with grouping and three decimals, so 1234.5 shows as 1,234.500 with the
                ' separators of the current culture.
                If frmVAGA.read_Data_KOLICINA = -1 Then
                    Dim frmMsgBox2 As New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.str_Podes_vaga_Message_VAGA_NOT_RESPONSE, Enum_MessageBox.MSG_ERROR)
                    frmMsgBox2.ShowDialog()
                ElseIf frmVAGA.ErrorText = "" Then
                    Dim write_KOLICINA As Double = frmVAGA.read_Data_KOLICINA
                    Dim frmMsgBox1 As New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.str_Podes_vaga_Message_TEST_OK & vbNewLine & mod_LANGUAGE.str_PT_KOLICINA & " " & write_KOLICINA.ToString("####,###0.000"), Enum_MessageBox.MSG_INFO)
                    frmMsgBox1.ShowDialog()
                Else
                    Dim frmMsgBox1 As New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.str_Podes_vaga_Message_TEST_ERROR & vbNewLine & frmVAGA.ErrorText, Enum_MessageBox.MSG_ERROR)
                    frmMsgBox1.ShowDialog()
                End If
                ' The test form exists only in this branch and is disposed here; the question box
                ' is disposed after the If.
                frmVAGA.Dispose()
            End If
            frmMsgBox.Dispose()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("22393012" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '******************************************************************************************
    ' UKLJUCI ISKLJUCI - F8
    '******************************************************************************************
    Public Sub StartOption_UKLJUCI_ISKLJUCI()
        Try
            Dim varBoolValue As Boolean = False
            ' Same pattern as StartOption_ZVUCNI_SIGNAL, but for the use flag: the label state is
            ' the preset, Yes or No rewrites the label, and no save runs here.
            If lbl_use_vaga.Text = mod_LANGUAGE.str_Btn_DA Then
                varBoolValue = True
            Else
                varBoolValue = False
            End If

            Dim frmCnt As New frm_Input_DA_NE(mod_LANGUAGE_NEW.str_Podes_vaga_MsgBox_AskUse, varBoolValue)
            frmCnt.ShowDialog()

            Select Case frmCnt.DialogResult
                Case System.Windows.Forms.DialogResult.Yes
                    lbl_use_vaga.Text = mod_LANGUAGE.str_Btn_DA
                    lbl_use_vaga.ForeColor = mod_STARTUP.ObjSkin_FORMS.Form_ForeColor_OK
                Case System.Windows.Forms.DialogResult.No
                    lbl_use_vaga.Text = mod_LANGUAGE.str_Btn_NE
                    lbl_use_vaga.ForeColor = mod_STARTUP.ObjSkin_FORMS.Form_ForeColor_Error

            End Select
            frmCnt.Dispose()

        Catch ex As Exception
            ' As in StartOption_COM_NR, the error is shown to the user as well as logged.
            Dim varErrorMsg As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmMsgBox As New frm_Pub_MESSAGEBOX(varErrorMsg, Enum_MessageBox.MSG_ERROR)
            frmMsgBox.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("22393013" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
