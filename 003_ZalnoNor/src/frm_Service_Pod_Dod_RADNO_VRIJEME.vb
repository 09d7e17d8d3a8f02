' Shows and edits a working-time setting: a yes/no flag plus two start/end hour ranges. The
' constructor styles the controls and sets their captions, the caller fills them through SetData,
' and Load always opens in read-only view. The Izmjena button or F6 switches to edit view. The OK
' button or F9 reads the text boxes back through Get_New_Config_Params and checks them. If they
' pass, it stores the result in varConfig_RADNO_VRIJEME, serializes it to a file and returns to
' read-only view. enum_FormMode is the shared state that gates F6 and F9, and the PC program type
' swaps the on-screen buttons and keypad for function keys.
Imports System.ComponentModel

Public Class frm_Service_Pod_Dod_RADNO_VRIJEME
    ''' <summary>
    ''' Current view mode, written only by setView_READONLY_MODE and setView_START_EDIT_MODE; the
    ''' KeyDown handler reads it so F6 works only in read-only view and F9 only in edit view.
    ''' </summary>
    Private enum_FormMode As Enum_DialogMode
    ''' <summary>
    ''' Holds the settings last passed to SetData; within this class it is read only inside SetData
    ''' itself.
    ''' </summary>
    Private CurObj As cls_settings_radno_vrijeme '(struktura s parametrima)
    '-----------------------------------------------------------------------------------------------
    'ORDER:
    '
    '1. Sub frm_Service_Pod_Rada_Radno_Vrijeme_Load
    '2. Sub frm_Service_Pod_Rada_Radno_Vrijeme_KeyDown
    '3. Display_GUI()
    '4. Set All Strings
    '5. Get class Config Params (Radno_Vrijeme)
    '6. Sub SetData(Params)
    '   - set View
    '   - set Edit
    '-----------------------------------------------------------------------------------------------
    'KEY EVENTS
    '-----------------------------------------------------------------------------------------------
    '8.  Sub txt_All_KeyDown
    '9. Sub txt_ALL_Click
    '10  Sub txt_ALL_GotFocus
    '11. Sub txt_ALL_LostFocus
    '-----------------------------------------------------------------------------------------------
    '12. Sub txt_NUMBERS_KeyPress
    '13. Sub txt_Active_KeyPress
    '-----------------------------------------------------------------------------------------------
    '14. Sub txt_ALL_Validating
    '15. Sub txt_Active_TextChanged
    '-----------------------------------------------------------------------------------------------
    '17. Sub UltraButton_OK_Click
    '18. Sub UltraButton_Cancel_Click
    '19. Sub UltraButton_Izmjena_Click
    '20. Sub UltraButton_ALL_Click
    '-----------------------------------------------------------------------------------------------
    '1.
    Public Sub New()
        ' InitializeComponent must run first, because Display_GUI and SetAllStaticStrings touch
        ' the designer controls. Each handler in this class logs its exceptions with its own
        ' numeric code instead of rethrowing.
        Try
            InitializeComponent()

            Display_GUI()
            SetAllStaticStrings()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("17800300" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '2.
    Private Sub frm_Service_Pod_Rada_Radno_Vrijeme_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Every showing starts in read-only view, so the labels display whatever SetData wrote
            ' before the form was shown.
            setView_READONLY_MODE()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("17800301" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '3.
    Private Sub frm_Service_Pod_Rada_Radno_Vrijeme_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Setting DialogResult closes the form when it is shown modally, returning Cancel to
            ' the caller.
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel

            ElseIf e.KeyCode = Keys.F6 Then
                ' The handler ignores its arguments, so passing Nothing is enough; the mode check
                ' stops F6 from re-entering edit view.
                If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then UltraButton_Izmjena_Click(Nothing, Nothing)

            ElseIf e.KeyCode = Keys.F9 Then
                ' F9 saves only from edit view, matching the OK button, which is visible only
                ' there.
                If enum_FormMode = Enum_DialogMode.VIEW_EDIT Then UltraButton_OK_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("17800302" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '4.
    Public Sub SetAllStaticStrings()
        Try
            ' lbl_stat4 and lbl_stat6 share the start caption, and lbl_stat5 and lbl_stat7 share
            ' the end caption, one pair per period.
            Me.Text = str_Podes_RadnoVrijeme_Hadline
            lbl_main.Text = str_Podes_RadnoVrijeme_Hadline
            lbl_description.Text = str_Podes_RadnoVrijeme_Description
            lbl_napomena.Text = str_Podes_RadnoVrijeme_Napomena

            lbl_stat1.Text = str_PT_KORISTENJE_RADNOG_VREMENA
            lbl_stat2.Text = str_PT_PERIOD_1
            lbl_stat3.Text = str_PT_PERIOD_2
            lbl_stat4.Text = str_PT_SAT_POCETAK
            lbl_stat5.Text = str_PT_SAT_KRAJ
            lbl_stat6.Text = str_PT_SAT_POCETAK
            lbl_stat7.Text = str_PT_SAT_KRAJ

            ' Cleared here because each setView method writes its own mode-specific hint text into
            ' this label.
            lab_F_options.Text = ""
            btn_active_DA.Text = str_Btn_DA
            btn_active_NE.Text = str_Btn_NE

            UltraButton_Izmjena.Text = str_Btn_IZMJENA
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("17800303" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '5. Get Params From class CurObj (cls_settings_radno_vrijeme) set it to Labels and TextBoxes
    Public Sub SetData(ByVal InObj As cls_settings_radno_vrijeme)
        Try
            CurObj = InObj

            ' When the flag is on, the same hour values go into both the edit text boxes and the
            ' read-only labels, so switching views shows matching numbers. A Nothing argument
            ' makes this read throw; the Catch logs it and the controls keep their previous text.
            If CurObj.Is_Used = True Then
                ' The label gets the full word while the text box gets the short code;
                ' Get_New_Config_Params compares the text box against str_D.
                lbl_active.Text = str_DA : txt_active.Text = str_D
                lbl_active.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK

                txt_period_1_start.Text = mod_convert_data_INTEGER_To_STRING(CurObj.Period_1_Hours_START)
                txt_period_1_end.Text = mod_convert_data_INTEGER_To_STRING(CurObj.Period_1_Hours_END)

                txt_period_2_start.Text = mod_convert_data_INTEGER_To_STRING(CurObj.Period_2_Hours_START)
                txt_period_2_end.Text = mod_convert_data_INTEGER_To_STRING(CurObj.Period_2_Hours_END)

                lbl_period_1_start.Text = mod_convert_data_INTEGER_To_STRING(CurObj.Period_1_Hours_START)
                lbl_period_1_end.Text = mod_convert_data_INTEGER_To_STRING(CurObj.Period_1_Hours_END)

                lbl_period_2_start.Text = mod_convert_data_INTEGER_To_STRING(CurObj.Period_2_Hours_START)
                lbl_period_2_end.Text = mod_convert_data_INTEGER_To_STRING(CurObj.Period_2_Hours_END)

            Else
                ' When the flag is off, no hours are displayed, even if the object still holds
                ' values.
                lbl_active.Text = str_NE : txt_active.Text = str_N
                lbl_active.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error

                txt_period_1_start.Text = ""
                txt_period_1_end.Text = ""
                txt_period_2_start.Text = ""
                txt_period_2_end.Text = ""

                lbl_period_1_start.Text = ""
                lbl_period_1_end.Text = ""
                lbl_period_2_start.Text = ""
                lbl_period_2_end.Text = ""
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("17800304" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '6. Display_GUI()
    Private Sub Display_GUI()
        Try
            ' Applies the shared skin styling; the text boxes start with the lost-focus look until
            ' the GotFocus handler changes it.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            SET_GUI_FORMS_LABEL_STATIC(lbl_napomena)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat5)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat6)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat7)

            SET_GUI_FORMS_LABEL_MAIN(lbl_active)
            SET_GUI_FORMS_LABEL_MAIN(lbl_period_1_start)
            SET_GUI_FORMS_LABEL_MAIN(lbl_period_1_end)
            SET_GUI_FORMS_LABEL_MAIN(lbl_period_2_start)
            SET_GUI_FORMS_LABEL_MAIN(lbl_period_2_end)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)
            '
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_active)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_period_1_start)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_period_1_end)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_period_2_start)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_period_2_end)
            '
            SET_GUI_FORMS_ULTRA_BUTTON(btn_active_DA)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_active_NE)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            '
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Izmjena.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                lab_F_options.Visible = True
            Else
                UltraButton_Izmjena.Visible = True
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                lab_F_options.Visible = False
            End If
            '
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("17800305" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '7. set Params from Panel to class (create new class with params)
    Public Function Get_New_Config_Params() As cls_settings_radno_vrijeme
        Try
            ' Builds a new object from the text boxes and leaves CurObj untouched. The flag test
            ' is an exact match against str_D, which the KeyPress and TextChanged handlers keep
            ' canonical. When the flag is off, all four hours become -1, which
            ' UltraButton_OK_Click treats as an empty period.
            Dim state As New cls_settings_radno_vrijeme
            '
            If txt_active.Text = str_D Then
                state.Is_Used = True
                state.Period_1_Hours_START = mod_convert_data_STRING_To_INTEGER(txt_period_1_start.Text.Trim)
                state.Period_1_Hours_END = mod_convert_data_STRING_To_INTEGER(txt_period_1_end.Text.Trim)
                state.Period_2_Hours_START = mod_convert_data_STRING_To_INTEGER(txt_period_2_start.Text.Trim)
                state.Period_2_Hours_END = mod_convert_data_STRING_To_INTEGER(txt_period_2_end.Text.Trim)
            Else
                state.Is_Used = False
                state.Period_1_Hours_START = -1
                state.Period_1_Hours_END = -1
                state.Period_2_Hours_START = -1
                state.Period_2_Hours_END = -1
            End If
            '
            Return state
            '
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("17800306" & vbNewLine & ex.ToString)
            ' A Nothing return makes the Is_Used read in UltraButton_OK_Click throw; that
            ' handler's Catch logs it and nothing is saved.
            Return Nothing
        End Try
    End Function
    Public Sub setView_READONLY_MODE()
        Try
            ' Read-only view shows the labels and hides the text boxes. On non-PC types the yes/no
            ' buttons and OK are hidden while Izmjena and Cancel stay visible.
            enum_FormMode = Enum_DialogMode.VIEW_READONLY
            '-----------------------------------------------------------------------------------
            lbl_active.Visible = True
            lbl_period_1_start.Visible = True
            lbl_period_1_end.Visible = True
            lbl_period_2_start.Visible = True
            lbl_period_2_end.Visible = True
            '-----------------------------------------------------------------------------------
            txt_active.Visible = False

            txt_period_1_start.Visible = False
            txt_period_1_end.Visible = False
            txt_period_2_start.Visible = False
            txt_period_2_end.Visible = False
            '-----------------------------------------------------------------------------------
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                btn_active_DA.Visible = False : btn_active_NE.Visible = False
                UltraButton_Izmjena.Visible = True
                UltraButton_OK.Visible = False : UltraButton_Cancel.Visible = True
            End If
            '-----------------------------------------------------------------------------------
            lab_F_options.Text = str_Podes_RadnoVrijeme_F_Options_READ_ONLY
            ' Focus goes to a label so that no text box is left active.
            lbl_active.Select() : lbl_active.Focus()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("17800307" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub setView_START_EDIT_MODE()
        Try
            ' Mirror of read-only view. Cancel stays visible here, but it closes the whole dialog
            ' rather than returning to read-only view.
            enum_FormMode = Enum_DialogMode.VIEW_EDIT
            '----------------------------------------------------------------
            lbl_active.Visible = False
            lbl_period_1_start.Visible = False
            lbl_period_1_end.Visible = False
            lbl_period_2_start.Visible = False
            lbl_period_2_end.Visible = False
            '----------------------------------------------------------------
            txt_active.Visible = True
            txt_period_1_start.Visible = True
            txt_period_1_end.Visible = True
            txt_period_2_start.Visible = True
            txt_period_2_end.Visible = True
            '----------------------------------------------------------------
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                btn_active_DA.Visible = True : btn_active_NE.Visible = True

                UltraButton_Izmjena.Visible = False
                UltraButton_OK.Visible = True : UltraButton_Cancel.Visible = True
            End If
            '----------------------------------------------------------------
            lab_F_options.Text = str_Podes_RadnoVrijeme_F_Options_EDIT
            ' Focusing txt_active triggers the GotFocus styling and starts input at the flag.
            txt_active.Select()
            txt_active.Focus()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("17800308" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '8. - Make normalTextBox
    Private Sub txt_All_KeyDown(ByVal sender As Object, e As KeyEventArgs) Handles txt_active.KeyDown,
                                                                                   txt_period_1_start.KeyDown, txt_period_1_end.KeyDown,
                                                                                   txt_period_2_start.KeyDown, txt_period_2_end.KeyDown
        Try
            Dim txt As TextBox = CType(sender, TextBox)
            '
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                ' The SelectNextControl arguments are forward, tab stops only, nested controls and
                ' wrap, so Enter or Down on the last field goes to the first, and Up on the first
                ' goes to the last.
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("17800309" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '9.
    Private Sub txt_ALL_Click(ByVal sender As Object, e As EventArgs) Handles txt_period_1_start.Click, txt_period_1_end.Click,
                                                                             txt_period_2_start.Click, txt_period_2_end.Click
        Try
            ' On the PC type the user types hours directly; other types open an on-screen numeric
            ' input seeded with the current value.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Exit Sub
            '
            Dim txt As TextBox = CType(sender, TextBox)
            Dim start_val As Integer = mod_convert_data_STRING_To_INTEGER(txt.Text.Trim)
            '
            Dim num_val As Integer = CInt(mod_INPUT.mod_Input_INSERT_INTEGER(start_val, str_Podes_RadnoVrijeme_keyboard_Msg_UNOS_SATA, False))
            '
            If num_val = mod_INPUT.var_Enum_KEYBOARD_NR_CANCELED Then
                ' do nothing (tostring.oldval)
            ElseIf num_val = -1 Then ' Makni Vrijeme
                ' An empty box means no hour instead of a number.
                txt.Text = "" : Exit Sub
                '
            ElseIf num_val < 0 Then
                num_val = 0
                txt.Text = num_val.ToString : Exit Sub
            ElseIf num_val > 24 Then
                num_val = 24
                txt.Text = num_val.ToString : Exit Sub
            Else
                txt.Text = num_val.ToString : Exit Sub
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("17800310" & vbNewLine & ex.ToString)
        End Try

    End Sub
    '10. - Set TextBox SelectAll when GotFocus
    Private Sub txt_ALL_GotFocus(ByVal sender As Object, e As EventArgs) Handles txt_active.GotFocus,
                                                                                 txt_period_1_start.GotFocus, txt_period_1_end.GotFocus,
                                                                                 txt_period_2_start.GotFocus, txt_period_2_end.GotFocus
        Try
            Dim txt As TextBox = CType(sender, TextBox)
            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(txt)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("17800311" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '11. 
    Private Sub txt_ALL_LostFocus(ByVal sender As Object, e As EventArgs) Handles txt_active.LostFocus,
                                                                                 txt_period_1_start.LostFocus, txt_period_1_end.LostFocus,
                                                                                 txt_period_2_start.LostFocus, txt_period_2_end.LostFocus
        Try
            Dim txt As TextBox = CType(sender, TextBox)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("17800312" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '12.
    Private Sub txt_NUMBERS_KeyPress(ByVal sender As Object, e As KeyPressEventArgs) Handles txt_period_1_start.KeyPress,
                                                                                            txt_period_1_end.KeyPress,
                                                                                            txt_period_2_start.KeyPress,
                                                                                            txt_period_2_end.KeyPress

        Try
            ' Only letters are blocked, so digits, signs, punctuation and control keys still pass;
            ' txt_ALL_Validating does the real parsing and clamping.
            If Char.IsLetter(e.KeyChar) Then e.Handled = True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("17800313" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '
    Private Sub txt_Active_KeyPress(ByVal sender As Object, e As KeyPressEventArgs) Handles txt_active.KeyPress
        Try
            Dim txt As TextBox = CType(sender, TextBox)
            ' CChar takes the first character of the code string. A matching key replaces the
            ' whole text, and Handled stops the TextBox from also inserting it, so the box holds
            ' exactly one code.
            Dim selChar As Char = Char.ToUpper(e.KeyChar)
            '
            If selChar = CChar(str_D) Then
                txt.Text = str_D
                e.Handled = True
            ElseIf selChar = CChar(str_N) Then
                txt.Text = str_N
                e.Handled = True
            Else
                ' Other printable keys set str_N without being handled. The TextBox then inserts
                ' the key as well, and txt_Active_TextChanged turns the mixed text back into
                ' str_N. Control keys such as Backspace pass untouched; emptying the box also ends
                ' as str_N through TextChanged.
                If Not Char.IsControl(e.KeyChar) Then txt.Text = str_N
            End If
            '
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("17800314" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '13.
    Private Sub txt_ALL_Validating(ByVal sender As Object, e As CancelEventArgs) Handles txt_active.Validating,
                                                                                         txt_period_1_start.Validating,
                                                                                         txt_period_1_end.Validating,
                                                                                         txt_period_2_start.Validating,
                                                                                         txt_period_2_end.Validating
        Try
            Dim txt As TextBox = CType(sender, TextBox)
            ' For the flag, anything other than the two codes, ignoring case, becomes str_N. Exit
            ' Sub skips the hour parsing below.
            Select Case txt.Name
                Case "txt_active"
                    If txt.Text.ToUpper = str_D Then
                        txt.Text = str_D
                    ElseIf txt.Text.ToUpper = str_N Then
                        txt.Text = str_N
                    Else
                        txt.Text = str_N
                    End If
                    Exit Sub
            End Select
            '
            If txt.Text.Trim <> "" Then
                Dim value As Integer = -1
                Try
                    ' As with the keypad, values below 0 become 0 and values above 24 become 24.
                    ' Empty text is left empty.
                    value = CInt(txt.Text)
                    If value < 0 Then
                        value = 0
                    ElseIf value > 24 Then
                        value = 24
                    End If
                    txt.Text = value.ToString
                Catch
                    txt.Text = ""
                End Try
            End If
            '
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("17800315" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Text whose upper-case form equals str_D or str_N is rewritten in canonical form, and
    ''' anything else, including empty text, becomes str_N, so the box never stays blank or holds
    ''' other text.
    ''' </summary>
    Private Sub txt_Active_TextChanged(ByVal sender As Object, e As EventArgs) Handles txt_active.TextChanged
        Try
            Dim txt As TextBox = CType(sender, TextBox)
            '
            If txt.Text.ToUpper = str_D Then
                txt.Text = str_D
            ElseIf txt.Text.ToUpper = str_N Then
                txt.Text = str_N
            Else
                txt.Text = str_N : Exit Sub
            End If
            '
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("17800316" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '17.
    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click
        Try
            ' Period 1 must be complete when the flag is on, or an error is shown and the form
            ' stays in edit view. A half-filled period 2 is dropped by setting both ends to -1.
            ' For example, 8–16 plus start 18 with an empty end saves as 8–16 only.
            Dim iRadnoVrijeme As cls_settings_radno_vrijeme = Get_New_Config_Params()
            '-----------------------------------------------------------------------------
            If iRadnoVrijeme.Is_Used = True Then  'Provjere podataka u slucaju da je - K O R I S T E N J E = DA
                If iRadnoVrijeme.Period_1_Hours_START = -1 Or
                   iRadnoVrijeme.Period_1_Hours_END = -1 Then
                    '--------------------------------------------------------------------
                    Dim msg As New frm_Pub_MESSAGEBOX(str_Podes_RadnoVrijeme_Msgbox_ERROR_EMPTY_PERIOD_1, Enum_MessageBox.MSG_ERROR)
                    msg.ShowDialog()
                    Exit Sub
                    '--------------------------------------------------------------------
                ElseIf iRadnoVrijeme.Period_2_Hours_START = -1 Or
                       iRadnoVrijeme.Period_2_Hours_END = -1 Then
                    '--------------------------------------------------------------------
                    iRadnoVrijeme.Period_2_Hours_START = -1
                    iRadnoVrijeme.Period_2_Hours_END = -1
                    '--------------------------------------------------------------------
                End If
            End If
            '-----------------------------------------------------------------------------
            If iRadnoVrijeme.Period_1_Hours_START > iRadnoVrijeme.Period_1_Hours_END Or
               iRadnoVrijeme.Period_2_Hours_START > iRadnoVrijeme.Period_2_Hours_END Then
                '-----------------------------------------------------------------------------
                Dim msg As New frm_Pub_MESSAGEBOX(str_Podes_RadnoVrijeme_Msgbox_ERROR_WRONG_HOURS, Enum_MessageBox.MSG_ERROR)
                msg.ShowDialog()
                Exit Sub
            End If
            'Provjere podataka - GOTOVO
            '------------------------------------------------------------------------------------
            varConfig_RADNO_VRIJEME = iRadnoVrijeme
            ' The global and the saved file get the same object, which is also what SetData
            ' receives next.
            Call modFile_SaveObject_Serialized(varConfig_RADNO_VRIJEME, app_directory & "\" & str_CONFIG_FILE_NAME_RadnoVrijeme)
            '
            Me.Enabled = False : Me.Refresh : System.Windows.Forms.Application.DoEvents() : System.Threading.Thread.Sleep(1000)
            ' Refilling from the saved object makes the labels show what was stored, including a
            ' dropped period 2.
            SetData(varConfig_RADNO_VRIJEME)
            setView_READONLY_MODE()
            '
            Me.Enabled = True : Me.Refresh : System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("17800317" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '18.
    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            ' Cancel returns Cancel in every mode, even after an earlier OK has already saved, so
            ' the result does not tell the caller whether a save happened.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("17800318" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '19.
    Private Sub UltraButton_Izmjena_Click(sender As Object, e As EventArgs) Handles UltraButton_Izmjena.Click
        Try
            ' Uses the same disable, repaint and one-second pause as the save path before
            ' switching to edit view.
            Me.Enabled = False : Me.Refresh : System.Windows.Forms.Application.DoEvents() : System.Threading.Thread.Sleep(1000)

            setView_START_EDIT_MODE()

            Me.Enabled = True : Me.Refresh : System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("17800319" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '20.
    Private Sub UltraButton_ALL_Click(sender As Object, e As EventArgs) Handles btn_active_DA.Click, btn_active_NE.Click
        Try
            ' The buttons are told apart by control name, so renaming either button silently
            ' disables it here. Setting Text also runs txt_Active_TextChanged.
            Dim btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case btn.Name
                Case "btn_active_DA"
                    txt_active.Select() : txt_active.Focus()
                    txt_active.Text = str_D
                    '
                Case "btn_active_NE"
                    txt_active.Select() : txt_active.Focus()
                    txt_active.Text = str_N
                    '
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("17800320" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
