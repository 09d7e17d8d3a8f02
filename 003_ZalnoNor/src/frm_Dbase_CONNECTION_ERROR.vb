''' <summary>
''' Dialog shown after a failed database connection, where the user enters a new server address,
''' user name and password, tests them, and saves them as the program's database settings. The
''' caller passes the current settings to SetData, which shows them and pre-fills the edit boxes.
''' Load then switches to edit mode. F8 or the OK button runs TestDbaseHOST_MAIN, which checks the
''' values through a wait form. On success it replaces and serializes the global var_Config_DBASE
''' and switches to the done view. FormMode is the shared state that decides what keys, buttons and
''' closing do (1 edit, 3 done; closing is refused outright while it is 2). PC installs use
''' function-key hints, while other program types get on-screen buttons and a touch keyboard.
''' </summary>
Public Class frm_Dbase_CONNECTION_ERROR
    Public current_OBJ As cls_settings_dbase
    Public FormMode As Integer
    '1 EDIT
    '2 WAIT
    '3 DONE OK

    Sub New()
        InitializeComponent()

        ' Skin colours and the PC-or-touch control layout are applied before the captions, and
        ' both run in the constructor, before Load and before the caller's SetData.
        Display_GUI()
        SetAllStaticStrings()

    End Sub

    Private Sub frm_database_not_ok_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' SetView_EDIT enables the inputs, shows the error message and focuses the address
            ' box; edit mode is the starting state whenever the form loads.
            SetView_EDIT()
            FormMode = 1
        Catch ex As Exception
            mod_log_ErrorFileWrite("5540000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_database_not_ok_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            'user not allowed to close the form without doing anything
            If Me.FormMode = 2 Then
                e.Cancel = True
                Exit Sub
            End If

            If Me.FormMode = 1 Then
                ' Only an OK answer lets the form close from edit mode. Any other answer cancels
                ' the close and leaves the form open and editable. Escape and the Cancel button
                ' both end up here, because setting DialogResult closes the modal form.
                Dim _MsgBox_01 As New frm_Pub_MESSAGEBOX(str_frmDbNotOK_MsgBox_AskToExit, Enum_MessageBox.MSG_QUESTION)
                _MsgBox_01.ShowDialog()
                If _MsgBox_01.DialogResult <> Windows.Forms.DialogResult.OK Then
                    e.Cancel = True
                    Exit Sub
                End If

            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("5540001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_database_not_ok_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Keys act only in the matching mode: F8 tests only while editing, Enter accepts only
            ' after a successful test, and Escape cancels only while editing. In mode 3 the user
            ' can leave only with OK.
            Select Case e.KeyCode
                Case Windows.Forms.Keys.F8 'TEST CONNECTION
                    If FormMode = 1 Then
                        TestDbaseHOST_MAIN()
                    End If
                Case Windows.Forms.Keys.Enter 'OK 
                    If FormMode = 3 Then
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Exit Sub
                    End If
                Case Windows.Forms.Keys.Escape
                    If FormMode = 1 Then
                        Me.DialogResult = Windows.Forms.DialogResult.Cancel
                        Exit Sub
                    End If
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("5540002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            If (True) Then
                Me.Text = str_frmDbNotOK_Caption
            End If

            ' The description text is chosen by the licence's user type; every type other than
            ' BLAGAJNA gets the remote-access wording.
            If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
                lbl_description.Text = str_frmDbNotOK_Description_BLAGAJNA
            Else 'udaljeni pristup
                lbl_description.Text = str_frmDbNotOK_Description_UDALJENI_PRISTUP
            End If
            ' The address, user and password captions are used twice, for the editable fields and
            ' for the current-settings block headed by lbl_stat4.
            lbl_stat1.Text = str_PT_ADRESA_BAZE_PODATAKA
            lbl_stat2.Text = str_PT_KORISNICKO_IME
            lbl_stat3.Text = str_PT_LOZINKA
            lbl_stat4.Text = str_PT_TRENUTNE_POSTAVKE
            lbl_stat5.Text = str_PT_ADRESA_BAZE_PODATAKA
            lbl_stat6.Text = str_PT_KORISNICKO_IME
            lbl_stat7.Text = str_PT_LOZINKA
            lbl_action_info.Text = str_frmDbNotOK_ActionInfo_ERROR
        Catch ex As Exception
            mod_log_ErrorFileWrite("5540003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the passed settings in current_OBJ and shows its host, user and password as read-only
    ''' labels. The address box is pre-filled with this machine's name plus the default SQL Express
    ''' instance, for example "POS1\SQLEXPRESS" on a machine named POS1. The user name is copied,
    ''' and the password box starts empty.
    ''' </summary>
    Public Sub SetData(inOBJ As cls_settings_dbase)
        Try
            current_OBJ = inOBJ
            lbl_db_cur_address.Text = inOBJ.DBase_HOST
            lbl_db_cur_user.Text = inOBJ.DBase_USER
            lbl_db_cur_password.Text = inOBJ.DBase_PASSWORD

            txt_db_address.Text = Environment.MachineName.ToString & "\SQLEXPRESS"
            txt_db_user.Text = inOBJ.DBase_USER
            txt_db_password.Text = ""
        Catch ex As Exception
            mod_log_ErrorFileWrite("5540004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_ERROR(Me.lbl_description)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat2)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat3)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat4)

            Call SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_stat5)
            Call SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_stat6)
            Call SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_stat7)

            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_db_cur_address)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_db_cur_user)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_db_cur_password)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options)

            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_db_address)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_db_user)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_db_password)

            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_OK)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Keyboard)

            ' On PC the on-screen buttons are hidden and the F-key hint label is shown; on other
            ' program types it is the reverse.
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_Keyboard.Visible = False
                Me.lab_F_options.Visible = True
            Else
                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_Keyboard.Visible = True
                Me.lab_F_options.Visible = False
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("5540005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Enables the three inputs and sets mode 1. On non-PC layouts it makes all five buttons
    ''' visible again, so it undoes the hiding done by SetView_DONE_OK.
    ''' </summary>
    Public Sub SetView_EDIT()
        Try
            Me.txt_db_address.Enabled = True
            Me.txt_db_user.Enabled = True
            Me.txt_db_password.Enabled = True

            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                Me.lab_F_options.Visible = True
            Else
                Me.UltraButton_down.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_Keyboard.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_OK.Visible = True

            End If

            Me.lab_F_options.Text = str_frmDbNotOK_Foptions
            Me.lbl_action_info.Text = str_frmDbNotOK_ActionInfo_ERROR
            Me.lbl_action_info.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            FormMode = 1
            ' Focus goes to the address box, so typing or the touch keyboard button starts with
            ' the server address.
            Me.txt_db_address.Select()
            Me.txt_db_address.Focus()
        Catch ex As Exception
            mod_log_ErrorFileWrite("5540007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Called only after the new settings have been saved. The inputs are locked, and on touch
    ''' layouts only OK stays visible. Mode 3 makes Enter and OK close the form with
    ''' DialogResult.OK.
    ''' </summary>
    Public Sub SetView_DONE_OK()
        Try
            Me.txt_db_address.Enabled = False
            Me.txt_db_user.Enabled = False
            Me.txt_db_password.Enabled = False

            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                Me.lab_F_options.Visible = True
            Else
                Me.UltraButton_down.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_Keyboard.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_OK.Visible = True
            End If

            Me.lab_F_options.Text = str_frmDbNotOK_Foptions_OK
            Me.lbl_action_info.Text = str_frmDbNotOK_ActionInfo_OK
            Me.lbl_action_info.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            FormMode = 3
        Catch ex As Exception
            mod_log_ErrorFileWrite("5540009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Enter or Down moves to the next tab-stop control and Up to the previous one. The last
    ''' argument makes SelectNextControl wrap from the last control to the first.
    ''' </summary>
    Private Sub txt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_db_address.KeyDown, txt_db_user.KeyDown, txt_db_password.KeyDown
        Try
            Dim current As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)

            If e.KeyCode = Windows.Forms.Keys.Enter Or e.KeyCode = Windows.Forms.Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Windows.Forms.Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("443098910" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_db_address.Click, txt_db_user.Click, txt_db_password.Click
        Try
            ' The touch keyboard is used only on non-PC program types; on PC a click just places
            ' the caret.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Exit Sub

            Dim current As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)

            ' The shared touch keyboard form is filled with the box's current text and a prompt.
            ' The box is overwritten only when the keyboard returns OK, and focus is put back on
            ' the same box either way.
            Select Case current.Name
                Case "txt_db_address"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_db_address.Text, 40, str_frmDbNotOK_KeyBoardMsg_DB_ADDRESS)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_db_address.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_db_address.Select()
                    txt_db_address.Focus()
                Case "txt_db_user"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_db_user.Text, 30, str_frmDbNotOK_KeyBoardMsg_DB_USER)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_db_user.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_db_user.Select()
                    txt_db_user.Focus()
                Case "txt_db_password"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_db_password.Text, 30, str_frmDbNotOK_KeyBoardMsg_DB_PASSWORD)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_db_password.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_db_password.Select()
                    txt_db_password.Focus()
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("203230230" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lost-focus and got-focus handlers restyle whichever of the three boxes raised the event, so
    ''' the focused box stands out.
    ''' </summary>
    Private Sub txt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_db_address.LostFocus, txt_db_user.LostFocus, txt_db_password.LostFocus
        Try
            Dim current As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(current)
        Catch ex As Exception
            mod_log_ErrorFileWrite("5540010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_db_address.GotFocus, txt_db_user.GotFocus, txt_db_password.GotFocus
        Try
            Dim current As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(current)
        Catch ex As Exception
            mod_log_ErrorFileWrite("5540011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The same button tests the connection in edit mode and accepts the result in done mode; in
    ''' any other mode it does nothing.
    ''' </summary>
    Private Sub UltraButton_OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click
        Try
            If FormMode = 1 Then
                TestDbaseHOST_MAIN()
            ElseIf FormMode = 3 Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("5540012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Cancel is set in every mode. In edit mode the closing handler still asks for confirmation,
    ''' while in done mode the form closes without asking.
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_log_ErrorFileWrite("5540013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the touch keyboard for whichever box has focus by reusing txt_Click. If the active
    ''' control is not a TextBox, the cast throws and the error is only logged.
    ''' </summary>
    Private Sub UltraButton_Keyboard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Keyboard.Click
        Try
            Dim current_Active_Control As Control = Me.ActiveControl
            Dim current As System.Windows.Forms.TextBox = CType(current_Active_Control, System.Windows.Forms.TextBox)
            Me.txt_Click(current, Nothing)

        Catch ex As Exception
            mod_log_ErrorFileWrite("5540014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The on-screen up and down buttons move focus exactly like the Up and Down arrow keys in
    ''' txt_KeyDown.
    ''' </summary>
    Private Sub UltraButton_up_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        Catch ex As Exception
            mod_log_ErrorFileWrite("5540015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_down_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            mod_log_ErrorFileWrite("5542315" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' No Try block here, so exceptions reach the caller's handler (the key or OK-button handler)
    ''' and are logged there. The test settings use the trimmed inputs against the "master"
    ''' database, so only the server and the login are checked, not the program's own database.
    ''' </summary>
    Public Sub TestDbaseHOST_MAIN()
        Dim tmp_current_OBJ As New cls_settings_dbase(txt_db_address.Text.Trim, "master", txt_db_user.Text.Trim, txt_db_password.Text.Trim, 2000)
        Using _WaitForm As New frm_Pub_WAIT_BW_MAIN
            _WaitForm.enum_IndexDBAction = Enum_DB_Wait.TEST_DATABASE
            _WaitForm.ArgumentObj_1 = tmp_current_OBJ
            _WaitForm.ShowDialog()

            ' Repaints this form after the modal wait form closes, before any message box is shown
            ' over it.
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            If _WaitForm.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim res As String = CStr(_WaitForm.ResObj)
                ' An empty result string from the wait form counts as a successful connection; any
                ' other text is the error message.
                If res = "" Then
                    'ok - build and save the new settings object
                    Dim BLAGAJNA_new_OBJ_db As New cls_settings_dbase(txt_db_address.Text.Trim, var_Config_DBASE.DBase_DBASE_NAME, txt_db_user.Text.Trim, txt_db_password.Text.Trim, var_Config_DBASE.CurrentBussinessYear)
                    var_Config_DBASE = BLAGAJNA_new_OBJ_db
                    modFile_SaveObject_Serialized(var_Config_DBASE, app_directory & "\" & str_CONFIG_FILE_NAME_DataBaseSettings)

                    Call SetView_DONE_OK()
                Else
                    'error
                    Dim _MsgBox_01 As New frm_Pub_MESSAGEBOX(str_Ser_ExtDBlist_Msgbox_DB_ERROR & " " & res, Enum_MessageBox.MSG_ERROR)
                    _MsgBox_01.ShowDialog()
                End If

            ElseIf _WaitForm.DialogResult = Windows.Forms.DialogResult.Abort Then
                ' Abort from the wait form means the background work itself failed; its error text
                ' is shown. Any other result shows nothing and leaves the form in edit mode.
                Dim _MsgBox_01 As New frm_Pub_MESSAGEBOX(_WaitForm.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                _MsgBox_01.ShowDialog()
            End If
        End Using

    End Sub

End Class
