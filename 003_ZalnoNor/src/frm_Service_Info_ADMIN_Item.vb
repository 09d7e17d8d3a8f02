''' <summary>
''' Dialog for creating or editing one administrator record: a name, a numeric password entered
''' twice, and an optional RF ID. The caller passes the record through SetData, assigns
''' Cur_AdminList_DView with the existing administrators, and shows the form modally. OK (the button
''' or F9) validates the fields, checks the RF ID against that list, writes the trimmed values back
''' into Var_CurrentObj, and inserts or updates the record through var_DatabaseObject. In PC mode
''' the user types and uses function keys; otherwise on-screen buttons are shown, and clicking a
''' field opens a touch keyboard or numeric pad. Each handler catches its own exceptions and logs
''' them with a distinct numeric code.
''' </summary>
Public Class frm_Service_Info_ADMIN_Item


    ''' <summary>
    ''' Record being edited. SetData sets it, and the OK handler overwrites it field by field. An ID
    ''' of -1 marks a new record to insert.
    ''' </summary>
    Public Var_CurrentObj As cls_ser_ADMINISTRATOR
    ''' <summary>
    ''' Rows of existing administrators, read by RF_ID_AlreadyExists through the adm_id_pk and
    ''' adm_rf_id columns. Nothing in this form sets it, so the caller must assign it before OK is
    ''' pressed.
    ''' </summary>
    Public Cur_AdminList_DView As DataView


    ''' <summary>
    ''' Styling runs before the captions are set. If either step fails, the error is logged, the
    ''' rest of the setup is skipped, and the form is still created.
    ''' </summary>
    Public Sub New()
        Try

            InitializeComponent()

            Display_GUI()
            SetAllStaticStrings()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55890000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Form-level shortcuts: Escape cancels, F10 and F11 open the shared calculator and calendar
    ''' dialogs, and F9 runs the same validation and save as the OK button.
    ''' </summary>
    Private Sub frm_Service_Administrator_Details_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                ' Assigning DialogResult on a modally shown form closes it.
                Me.DialogResult = DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F10 Then
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.F9 Then
                UltraButton_OK_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55890001" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Both password boxes get the stored password, so an edit that leaves the password unchanged
    ''' passes the match check in the OK handler.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_ser_ADMINISTRATOR)
        Try

            Var_CurrentObj = inObj

            txt_name.Text = Var_CurrentObj.Name
            txt_password.Text = Var_CurrentObj.Password
            txt_password_repeat.Text = Var_CurrentObj.Password
            txt_rf_id.Text = Var_CurrentObj.RFID

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55890002" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Public Sub SetAllStaticStrings()
        Try

            ' The window title and the headline label use the same shared string.
            Me.Text = frm_admin_Details_LblMain

            lbl_main.Text = frm_admin_Details_LblMain
            lbl_stat1.Text = frm_admin_Details_LblStat_1
            lbl_stat2.Text = frm_admin_Details_LblStat_2
            lbl_stat3.Text = frm_admin_Details_LblStat_3
            lbl_stat4.Text = frm_admin_Details_LblStat_4

            lbl_F_options.Text = frm_admin_Details_Foptions

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55890003" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat4)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)

            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_name)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_password)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_password_repeat)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_rf_id)


            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' PC mode hides the touch buttons and shows the function-key hint label. Any other
            ' program type does the reverse.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                lbl_F_options.Visible = True
            Else
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
                lbl_F_options.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55890004" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Returns True when another administrator in Cur_AdminList_DView already holds in_RF_ID. An
    ''' empty value is never a duplicate, so any number of administrators may have no RF ID. If
    ''' anything throws, it returns True so the caller refuses to save.
    ''' </summary>
    Public Function RF_ID_AlreadyExists(ByVal in_RF_ID As String) As Boolean
        Try
            Dim ind As Integer
            Dim RF_ID_exists As Boolean = False

            Dim adm_id As Integer
            Dim adm_rf_id As String

            ' Count is read before the empty check, so an unassigned list throws even when the RF
            ' ID is empty.
            Dim ListSize As Integer = Cur_AdminList_DView.Count

            If in_RF_ID = "" Then
                RF_ID_exists = False
            Else
                For ind = 0 To (ListSize - 1)

                    adm_id = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(Cur_AdminList_DView(ind)("adm_id_pk")))
                    adm_rf_id = mod_convert_data_DB_To_APP_Get_TEXT(Cur_AdminList_DView(ind)("adm_rf_id"))

                    ' The row of the record being edited is skipped, so an administrator may keep
                    ' their own RF ID. Example: while editing ID 4 with RF ID 12345, row 4 is
                    ' ignored, but the method returns True if row 7 also holds 12345.
                    If in_RF_ID = adm_rf_id And Me.Var_CurrentObj.ID <> adm_id Then
                        RF_ID_exists = True
                        Exit For
                    End If

                Next
            End If
            Return RF_ID_exists
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55890005" & vbNewLine & ex.ToString)
            ' A failure counts as a duplicate, so OK stops with the duplicate message.
            Return True
        End Try
    End Function


    ''' <summary>
    ''' Return or Down moves to the next tab stop, and Up moves to the previous one. The last
    ''' argument wraps around at either end.
    ''' </summary>
    Private Sub txt_All_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_name.KeyDown, txt_password.KeyDown, txt_password_repeat.KeyDown, txt_rf_id.KeyDown
        Try
            Dim tb As TextBox
            tb = CType(sender, TextBox)
            If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55890006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the touch-mode editor for the clicked box. Name and RF ID use the full keyboard,
    ''' limited to the box's MaxLength; the password boxes use a numeric pad that shows asterisks.
    ''' The branch is chosen by the sender's Name, so a box whose Name matches no case opens no
    ''' editor.
    ''' </summary>
    Private Sub txt_ALL_Click(sender As Object, e As EventArgs) Handles txt_name.Click, txt_password.Click, txt_password_repeat.Click, txt_rf_id.Click
        Try

            ' In PC mode a click only places the caret; no on-screen editor opens.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Exit Sub
            End If
            Dim tb As TextBox
            tb = CType(sender, TextBox)

            Select Case tb.Name

                Case "txt_name"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_name.Text, txt_name.MaxLength, frm_admin_Details_Keyboard_IME_I_PREZIME)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    ' Only OK replaces the text; cancelling keeps the old text. Focus is then put
                    ' back on the box so it shows as active.
                    If memFrm_Touch_Keyboard_FULL.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        txt_name.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_name.Select()
                    txt_name.Focus()

                Case "txt_password"
                    ' The pad is seeded with the current password as a number. It gets -1 when the
                    ' box is empty or when the text doesn't parse, because that exception is
                    ' swallowed.
                    Dim input_name As Double = -1
                    Try
                        If txt_password.Text <> "" Then
                            input_name = CDbl(txt_password.Text)
                        End If
                    Catch ex As Exception
                    End Try

                    Dim FRM As New frm_Input_NUMBER_Touch
                    FRM.Display_GUI()
                    FRM.SetData(input_name, frm_admin_Details_Keyboard_PASSWORD, False)

                    FRM.text_keyboard.PasswordChar = "*"c

                    FRM.ShowDialog()

                    If FRM.DialogResult = Windows.Forms.DialogResult.OK Then
                        ' A result starting with 0 is refused with an error and the box is left
                        ' unchanged, matching the leading-zero check in the OK handler; converting
                        ' through CInt would drop that zero anyway. Example: 0123 is refused,
                        ' while 1234 becomes "1234".
                        If FRM.text_keyboard.Text.StartsWith("0") = False Then
                            Dim T_input As Integer = CInt(FRM.keyboard_Value)

                            ' A value of -1 from the pad clears the box.
                            If T_input = -1 Then
                                txt_password.Text = ""
                            Else
                                txt_password.Text = CStr(T_input)
                            End If

                        Else
                            Dim ERR_FRM As New frm_Pub_MESSAGEBOX(frm_admin_Details_Msg_PSWD_STARTS_WITH_ZERO, Enum_MessageBox.MSG_ERROR)
                            ERR_FRM.ShowDialog()
                            ERR_FRM.Dispose()
                        End If
                    End If
                    ' A new pad is created for each click and disposed here once its result has
                    ' been read.
                    FRM.Dispose()

                ' Same flow as the password box, but it writes to the repeat box.
                Case "txt_password_repeat"
                    Dim input_name As Double = -1
                    Try
                        If txt_password_repeat.Text <> "" Then
                            input_name = CDbl(txt_password_repeat.Text)
                        End If
                    Catch ex As Exception
                    End Try

                    Dim FRM As New frm_Input_NUMBER_Touch
                    FRM.Display_GUI()
                    FRM.SetData(input_name, frm_admin_Details_Keyboard_PASSWORD_REPEAT, False)

                    FRM.text_keyboard.PasswordChar = "*"c

                    FRM.ShowDialog()

                    If FRM.DialogResult = Windows.Forms.DialogResult.OK Then
                        If FRM.text_keyboard.Text.StartsWith("0") = False Then

                            Dim T_input As Integer = CInt(FRM.keyboard_Value)

                            If T_input = -1 Then
                                txt_password_repeat.Text = ""
                            Else
                                txt_password_repeat.Text = CStr(T_input)
                            End If
                        Else
                            Dim ERR_FRM As New frm_Pub_MESSAGEBOX(frm_admin_Details_Msg_PSWD_STARTS_WITH_ZERO, Enum_MessageBox.MSG_ERROR)
                            ERR_FRM.ShowDialog()
                            ERR_FRM.Dispose()
                        End If
                    End If
                    FRM.Dispose()

                Case "txt_rf_id"
                    ' Same full keyboard as the name box, limited to the RF ID box's MaxLength.
                    memFrm_Touch_Keyboard_FULL.SetData(txt_rf_id.Text, txt_rf_id.MaxLength, frm_admin_Details_Keyboard_RF_ID)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        txt_rf_id.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_rf_id.Select()
                    txt_rf_id.Focus()

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55890007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared focused style to whichever of the four boxes gets focus. LostFocus below
    ''' restores the unfocused style that Display_GUI applies at start.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(sender As Object, e As EventArgs) Handles txt_name.GotFocus, txt_password.GotFocus, txt_password_repeat.GotFocus, txt_rf_id.GotFocus
        Try
            Dim tb As TextBox
            tb = CType(sender, TextBox)
            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(tb)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55890008" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub txt_ALL_LostFocus(sender As Object, e As EventArgs) Handles txt_name.LostFocus, txt_password.LostFocus, txt_password_repeat.LostFocus, txt_rf_id.LostFocus
        Try
            Dim tb As TextBox
            tb = CType(sender, TextBox)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(tb)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55890009" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Checks run in a fixed order: empty name, empty password, password shorter than 3, passwords
    ''' differing, leading zero, RF ID shorter than 5, then duplicate RF ID. The first failure shows
    ''' its message and leaves the form open. Only when all checks pass are the values written to
    ''' Var_CurrentObj and saved.
    ''' </summary>
    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click
        Try

            If txt_name.Text.Trim = "" Then
                Dim FRM_MSG As New frm_Pub_MESSAGEBOX(frm_admin_Details_Msg_EMPTY_NAME, Enum_MessageBox.MSG_ERROR)
                FRM_MSG.ShowDialog()
                FRM_MSG.Dispose()
                Exit Sub
            End If

            If txt_password.Text.Trim = "" Then
                Dim FRM_MSG As New frm_Pub_MESSAGEBOX(frm_admin_Details_Msg_EMPTY_PASSWORD, Enum_MessageBox.MSG_ERROR)
                FRM_MSG.ShowDialog()
                FRM_MSG.Dispose()
                Exit Sub
            End If

            If txt_password.Text.Trim.Length < 3 Then
                Dim FRM_MSG As New frm_Pub_MESSAGEBOX(frm_admin_Details_Msg_PASSWORD_TO_LOW, Enum_MessageBox.MSG_ERROR)
                FRM_MSG.ShowDialog()
                FRM_MSG.Dispose()
                Exit Sub
            End If

            If txt_password.Text.Trim <> txt_password_repeat.Text.Trim Then
                Dim FRM_MSG As New frm_Pub_MESSAGEBOX(frm_admin_Details_Msg_PASSWORD_DONT_MATCH, Enum_MessageBox.MSG_ERROR)
                FRM_MSG.ShowDialog()
                FRM_MSG.Dispose()
                Exit Sub
            End If

            If txt_password.Text.StartsWith("0") Or txt_password_repeat.Text.StartsWith("0") Then
                Dim ERR_FRM As New frm_Pub_MESSAGEBOX(frm_admin_Details_Msg_PSWD_STARTS_WITH_ZERO, Enum_MessageBox.MSG_ERROR)
                ERR_FRM.ShowDialog()
                ERR_FRM.Dispose()
                Exit Sub
            End If

            If txt_rf_id.Text.Trim <> "" Then
                ' An empty RF ID skips this length rule and is allowed.
                If txt_rf_id.Text.Length < 5 Then
                    Dim FRM_MSG As New frm_Pub_MESSAGEBOX(frm_admin_Details_Msg_RF_ID_TO_LOW, Enum_MessageBox.MSG_ERROR)
                    FRM_MSG.ShowDialog()
                    FRM_MSG.Dispose()
                    Exit Sub
                End If
            End If

            Dim RF_ID_Already_Exists As Boolean = RF_ID_AlreadyExists(txt_rf_id.Text.Trim)
            If RF_ID_Already_Exists = True Then
                Dim FRM_MSG As New frm_Pub_MESSAGEBOX(frm_admin_Details_Msg_RF_ID_DUPLICATED, Enum_MessageBox.MSG_ERROR)
                FRM_MSG.ShowDialog()
                FRM_MSG.Dispose()
                Exit Sub
            End If

            Me.Var_CurrentObj.Name = txt_name.Text.Trim
            Var_CurrentObj.Password = txt_password.Text.Trim
            Var_CurrentObj.RFID = txt_rf_id.Text.Trim

            ' ID -1 means the record is new. The insert returns the new key, and storing it means
            ' a second save of the same object updates instead of inserting again.
            If Me.Var_CurrentObj.ID = -1 Then
                Me.Var_CurrentObj.ID = var_DatabaseObject.DBase_Servis_Insert_ADMINISTRATOR(Me.Var_CurrentObj)
            Else
                var_DatabaseObject.DBase_Servis_Update_ADMINISTRATOR(Me.Var_CurrentObj)
            End If

            ' Closing with OK tells the caller the record was saved.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            ' Errors from saving are turned into a user message by the database error helper,
            ' shown, and then logged. DialogResult stays unset, so the form remains open for
            ' correction.
            Dim ERR_text As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim FRM_MSG As New frm_Pub_MESSAGEBOX(ERR_text, Enum_MessageBox.MSG_ERROR)
            FRM_MSG.ShowDialog()
            FRM_MSG.Dispose()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55890010" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55890011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the editor for the focused box. If the focused control is not a TextBox, the cast
    ''' throws and the error is only logged.
    ''' </summary>
    Private Sub UltraButton_Keyboard_Click(sender As Object, e As EventArgs) Handles UltraButton_Keyboard.Click
        Try
            Dim CON As Control = Me.ActiveControl
            Dim CON2 As TextBox = CType(CON, TextBox)
            txt_ALL_Click(CON2, Nothing)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55890012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Touch equivalent of the Down key in txt_All_KeyDown, moving to the next tab stop with
    ''' wrap-around.
    ''' </summary>
    Private Sub UltraButton_down_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55890013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Touch equivalent of the Up key, moving to the previous tab stop with wrap-around.
    ''' </summary>
    Private Sub UltraButton_up_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55890014" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
