''' <summary>
''' Edits the server address, port and auto-start flag kept in the shared varConfig_BLUEPOS_SERVER,
''' through a dialog that works with a physical keyboard on the PC program type and with touch
''' buttons and on-screen keyboard dialogs on any other type. InitCurrentConfig copies the shared
''' settings into three text boxes, and the focus, key and validating handlers then hold the port
''' within 2000–20000 and the auto-start box at str_D or str_N while the user edits. The OK button,
''' or F9, rejects a blank address; otherwise SaveNewConfigParams builds a new settings object from
''' the boxes, replaces the shared object with it and serializes it to a file in app_directory. Each
''' method catches its own exceptions and only logs them with a fixed code, so a failure leaves the
''' form open as it is.
''' </summary>
Public Class frm_Service_Pod_And_ANDROID_SERVER_Settings

    Public Sub SetAllStaticStrings()
        Try
            ' Only captions change here; colours and visibility come from Display_GUI, which the
            ' constructor runs first.
            Me.Text = str_Podes_mobser_Caption

            lbl_description.Text = str_Podes_mobser_Description

            lbl_stat1.Text = str_Podes_mobser_Lbl_stat_1
            lbl_stat2.Text = str_Podes_mobser_Lbl_stat_2
            lbl_stat3.Text = str_Podes_mobser_Lbl_stat_3
            lab_F_options_1.Text = str_Podes_mobser_Foptions_1
            lab_F_options_2.Text = str_Podes_mobser_Foptions_2

            UltraButton_AutoStart_Yes.Text = str_DA
            UltraButton_AutoStart_No.Text = str_NE
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45000502" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub New()
        Try
            InitializeComponent()
            ' InitializeComponent must run before Display_GUI and SetAllStaticStrings, because
            ' both of them reach the designer controls.
            Display_GUI()
            SetAllStaticStrings()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45000500" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub InitCurrentConfig(InObj As cls_settings_android_server)
        Try
            ' The values are read from the shared varConfig_BLUEPOS_SERVER object, so that object
            ' has to be loaded before this call.
            txt_ServerAdress.Text = varConfig_BLUEPOS_SERVER.var_ServerAddress
            txt_PortNumber.Text = varConfig_BLUEPOS_SERVER.var_ServerPort

            ' The boolean flag is shown as text: True becomes str_D and False becomes str_N, the
            ' same two values the key and validating handlers allow in txt_AutoStart.
            If varConfig_BLUEPOS_SERVER.var_ServerAutoStart = True Then
                txt_AutoStart.Text = str_D
            Else
                txt_AutoStart.Text = str_N
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45000503" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a fresh settings object from the three boxes without touching the shared one. If an
    ''' assignment throws, the partly filled object is still returned.
    ''' </summary>
    Public Function GetNewInsertedConfig() As cls_settings_android_server
        Dim RetValue As New cls_settings_android_server
        Try
            RetValue.var_ServerAddress = txt_ServerAdress.Text
            RetValue.var_ServerPort = txt_PortNumber.Text

            ' Only an exact match with str_D turns auto-start on; any other text, including an
            ' empty box, gives False.
            If txt_AutoStart.Text = str_D Then
                RetValue.var_ServerAutoStart = True
            Else
                RetValue.var_ServerAutoStart = False
            End If

            Return RetValue
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45000504" & vbNewLine & ex.ToString)
            Return RetValue
        End Try
    End Function

    Public Sub SaveNewConfigParams()
        Try

            ' The shared object is replaced before the file write, so if serialization throws,
            ' memory already holds the new values while the file keeps the old ones; the error is
            ' only logged.
            varConfig_BLUEPOS_SERVER = GetNewInsertedConfig()
            modFile_SaveObject_Serialized(varConfig_BLUEPOS_SERVER, app_directory & "\" & str_CONFIG_FILE_NAME_bluepos_server)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45000507" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat3)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_ServerAdress)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_PortNumber)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_AutoStart)


            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_AutoStart_Yes)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_AutoStart_No)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' On the PC type, touch navigation and the on-screen keyboard buttons are hidden and
            ' the F-option labels describe the shortcut keys instead; on any other type it is the
            ' other way round. txt_ALL_GotFocus later switches UltraButton_Keyboard per box, but
            ' only off the PC type.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_AutoStart_Yes.Visible = False
                UltraButton_AutoStart_No.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True

            Else
                UltraButton_AutoStart_Yes.Visible = True
                UltraButton_AutoStart_No.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45000505" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Service_Mobile_Server_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape and F9 reuse the button handlers with Nothing arguments, so the keys behave
            ' exactly like Cancel and OK, including the blank-address check.
            If e.KeyCode = Keys.Escape Then
                UltraButton_Cancel_Click(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.F9 Then
                UltraButton_OK_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45000501" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_All_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_ServerAdress.KeyDown, txt_AutoStart.KeyDown, txt_PortNumber.KeyDown

        Try
            Dim KeyInput As TextBox = CType(sender, TextBox)
            ' Enter and Down move forward and Up moves back through the tab stops, wrapping at
            ' either end, which matches UltraButton_down and UltraButton_up.
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45000508" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub txt_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ServerAdress.Click, txt_PortNumber.Click, txt_AutoStart.Click
        Try

            ' On the PC type, clicking a box only places the caret; the on-screen keyboards are
            ' used only on other types.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Return

            Dim KeyInput As TextBox = CType(sender, TextBox)

            Select Case KeyInput.Name

                Case "txt_ServerAdress"
                    ' The full keyboard is seeded with the current text and the box's MaxLength,
                    ' so its result cannot be longer than the box allows; the text is replaced
                    ' only when the dialog returns OK.
                    memFrm_Touch_Keyboard_FULL.SetData(txt_ServerAdress.Text, txt_ServerAdress.MaxLength, str_Podes_mobser_keyboard_InsertAddress)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()

                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_ServerAdress.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If

                    ' Focus returns to the address box after the modal keyboard closes, so that
                    ' UltraButton_Keyboard and up/down navigation keep acting on it.
                    txt_ServerAdress.Select()
                    txt_ServerAdress.Focus()

                Case "txt_PortNumber"
                    ' -1 is what the number keyboard is seeded with when the box is empty or does
                    ' not convert to an integer, for example "abc".
                    Dim PORT_Validator As Integer = -1
                    Try
                        If KeyInput.Text <> "" Then PORT_Validator = CInt(KeyInput.Text)
                    Catch ex As Exception
                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(PORT_Validator, str_Podes_mobser_keyboard_InsertPort, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = DialogResult.OK Then
                        Dim PORT As Integer = CInt(memFrm_Touch_Keyboard_NUMBER.keyboard_Value)
                        ' A keyboard result of -1 writes "2000" and returns before the range
                        ' check.
                        If PORT = -1 Then
                            KeyInput.Text = "2000"
                            Return
                        End If
                        ' Out-of-range results fall back to the default: for example 1500 or 25000
                        ' becomes 10000, while 8080 is kept as it is. The same rule is applied in
                        ' txt_ALL_Validating.
                        If PORT < 2000 Or PORT > 20000 Then
                            PORT = 10000
                        End If
                        KeyInput.Text = PORT
                    End If

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45000509" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ServerAdress.GotFocus, txt_PortNumber.GotFocus, txt_AutoStart.GotFocus
        Try
            Dim KeyInput As TextBox = CType(sender, TextBox)
            ' Applies the focused style; txt_ALL_LostFocus restores the unfocused style, which
            ' Display_GUI also sets at start.
            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(KeyInput)

            Select Case KeyInput.Name

                Case "txt_ServerAdress"
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = True

                Case "txt_PortNumber"
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = True

                Case "txt_AutoStart"
                    ' The auto-start box is changed with the Yes/No buttons rather than the
                    ' on-screen keyboard, so the keyboard button is hidden while it has focus.
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = False

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45000510" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_LostFocus(sender As Object, e As System.EventArgs) Handles txt_ServerAdress.LostFocus, txt_PortNumber.LostFocus, txt_AutoStart.LostFocus
        Try
            Dim KeyInput As TextBox = CType(sender, TextBox)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(KeyInput)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45000511" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_DA_NE_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_AutoStart.KeyPress
        Try

            Dim KeyInput As TextBox = CType(sender, TextBox)
            ' The pressed key is upper-cased and compared with the first character of str_D and of
            ' str_N, so either letter case selects the value.
            Dim pressedChar As Char = [Char].ToUpper(e.KeyChar)

            If pressedChar = CChar(str_D) Then
                KeyInput.Text = str_D
                e.Handled = True
                Return
            End If

            If pressedChar = CChar(str_N) Then
                KeyInput.Text = str_N
                Return
            End If

            ' Any other printable key forces str_N. Control keys such as Backspace pass through,
            ' and txt_DA_NE_TextChanged then turns any resulting text into one of the two values.
            If Not Char.IsControl(e.KeyChar) Then KeyInput.Text = str_N

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45000512" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_DA_NE_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_AutoStart.TextChanged
        Try
            Dim KeyInput As TextBox = CType(sender, TextBox)

            ' Upper-cased text equal to str_D or str_N is rewritten to that value; anything else,
            ' including an empty box, becomes str_N. The box therefore only ever holds one of
            ' those two values.
            If KeyInput.Text.ToUpper = str_D Then
                KeyInput.Text = str_D
            ElseIf KeyInput.Text.ToUpper = str_N Then
                KeyInput.Text = str_N
            Else
                KeyInput.Text = str_N
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45000513" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txt_ServerAdress.Validating, txt_PortNumber.Validating, txt_AutoStart.Validating
        Try
            Dim KeyInput As TextBox = CType(sender, TextBox)

            ' The address is not checked here; a blank address is caught only when OK is pressed.
            Select Case KeyInput.Name

                Case "txt_ServerAdress"

                Case "txt_PortNumber"
                    Try
                        ' Port rules: empty or non-numeric text becomes "10000", and a number
                        ' outside 2000–20000 also becomes 10000. For example "abc" gives 10000 and
                        ' "3000" stays 3000. A conversion error, such as a value too large for
                        ' Integer, is caught here and also gives "10000".
                        If txt_PortNumber.Text.Trim = "" Then
                            txt_PortNumber.Text = "10000"
                            Return
                        End If

                        Dim Value As Integer = 0
                        If IsNumeric(txt_PortNumber.Text) = False Then
                            txt_PortNumber.Text = "10000"
                        Else
                            Value = CInt(txt_PortNumber.Text)
                            If Value < 2000 Or Value > 20000 Then
                                Value = 10000
                            End If
                            txt_PortNumber.Text = Value
                        End If
                    Catch ex As Exception
                        txt_PortNumber.Text = "10000"
                    End Try

                Case "txt_AutoStart"
                    If KeyInput.Text.ToUpper = str_D Then
                        KeyInput.Text = str_D
                    ElseIf KeyInput.Text.ToUpper = str_N Then
                        KeyInput.Text = str_N
                    Else
                        KeyInput.Text = str_N
                    End If

                Case "txt_Blink"
                    If KeyInput.Text.ToUpper = str_D Then
                        KeyInput.Text = str_D
                    ElseIf KeyInput.Text.ToUpper = str_N Then
                        KeyInput.Text = str_N
                    Else
                        KeyInput.Text = str_N
                    End If

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45000514" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_OK_Click(sender As Object, e As System.EventArgs) Handles UltraButton_OK.Click
        Try
            ' A blank or whitespace-only address shows an error box and returns, so nothing is
            ' saved and the dialog stays open.
            If txt_ServerAdress.Text.Trim = "" Then
                Dim objFrm_PUP_Red As New frm_Pub_MESSAGEBOX(str_Podes_mobser_msg_ServernameEmpty, Enum_MessageBox.MSG_ERROR)
                objFrm_PUP_Red.ShowDialog()
                Return
            End If

            SaveNewConfigParams()
            ' Setting DialogResult closes the dialog when it is shown modally. This happens only
            ' after the save has run, and a save failure is only logged inside
            ' SaveNewConfigParams.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45000515" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45000516" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_down_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_down.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45000517" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_up_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_up.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45000518" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Keyboard_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Keyboard.Click
        Try
            ' Reopens the on-screen keyboard for whichever box has focus by calling txt_ALL_Click
            ' directly; if the active control is not a TextBox, the cast throws and the exception
            ' is only logged.
            Dim CTRL As Control = CType(Me.ActiveControl, Control)
            Dim ActiveTextBox As TextBox = CType(CTRL, TextBox)
            txt_ALL_Click(ActiveTextBox, Nothing)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45000519" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_ALL_Click(sender As Object, e As System.EventArgs) Handles UltraButton_AutoStart_Yes.Click, UltraButton_AutoStart_No.Click
        Try
            Dim ActiveUltraButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case ActiveUltraButton.Name

                Case "UltraButton_AutoStart_Yes"
                    ' The auto-start box gets focus before its text is set, so txt_ALL_GotFocus
                    ' hides the keyboard button; the text change then passes through
                    ' txt_DA_NE_TextChanged.
                    txt_AutoStart.Select()
                    txt_AutoStart.Focus()
                    txt_AutoStart.Text = str_D

                Case "UltraButton_AutoStart_No"
                    txt_AutoStart.Select()
                    txt_AutoStart.Focus()
                    txt_AutoStart.Text = str_N

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45000520" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
