''' <summary>
''' Shows and edits one database connection entry (connection name, description, host, database
''' name, user, password and a display index from 1 to 30) in a modal dialog. The constructor
''' clears, styles and captions the controls, then switches to read-only labels or editable text
''' boxes according to the dialog mode. The caller then hands over the settings object through
''' SetData, which fills both views. For program types other than PC, clicking a text box opens a
''' shared on-screen keyboard form. PC builds hide those buttons and rely on Escape and F9.
''' StartOption_OK checks the required fields, writes the trimmed values back into the settings
''' object and closes with OK.
''' </summary>
Public Class frm_Service_Pod_ExtSus_ZALNONOR_Item

#Region "Variables"

    'MAIN OBJECT FOR VIEWING
    Public varCurDBObj As cls_settings_dbase
    ''' <summary>
    ''' Set once by the constructor. F9 and the OK button both check it, so VIEW_READONLY never
    ''' reaches StartOption_OK.
    ''' </summary>
    Public Cur_Enum_DialogMode As ZalnoNor.mod_CONSTANTS.Enum_DialogMode

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Setup runs in a fixed order. ResetAllTextBoxes clears the title and headline before
    ''' SetAllStaticStrings refills them. Display_GUI picks button visibility by program type before
    ''' the view method narrows it for the mode. No data is loaded here; the caller fills the fields
    ''' afterwards through SetData. Any exception is only logged, and the form is still returned,
    ''' possibly only partly set up.
    ''' </summary>
    Public Sub New(in_Enum_DialogMode As mod_CONSTANTS.Enum_DialogMode)
        Try
            Me.InitializeComponent()

            Me.Cur_Enum_DialogMode = in_Enum_DialogMode

            'RESET ALL TEXTBOXES

            Me.ResetAllTextBoxes()
            Me.Display_GUI()

            'SET STATIC STRINGS

            SetAllStaticStrings()

            ' VIEW_READONLY is the only mode that shows labels; every other mode value falls
            ' through to the editable view.
            Select Case Me.Cur_Enum_DialogMode
                Case mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY
                    Me.SetView_READONLY()
                Case Else
                    Me.SetView_EDIT()
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("27522000" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the dialog with Cancel in every mode. F9 saves only outside read-only mode,
    ''' matching the guard on the OK button.
    ''' </summary>
    Private Sub frm_External_DB_Settings_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            'CHECK FOR ESC KEY
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

                'CHECK FOR F9 KEY
            ElseIf e.KeyCode = Keys.F9 Then
                If Me.Cur_Enum_DialogMode <> mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY Then
                    StartOption_OK()
                End If
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("27522001" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "SET AND DISPLAY METHODS"

    ''' <summary>
    ''' Fills the captions from the language modules. The F-options hint starts with the read-only
    ''' text and is replaced by SetView_EDIT in edit mode, so this must run before the view method,
    ''' as the constructor does.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = mod_LANGUAGE_NEW.str_EKSTERNA_ZALNONOR_BAZA_PODATAKA
            Me.lbl_main.Text = mod_LANGUAGE_NEW.str_EKSTERNA_ZALNONOR_BAZA_PODATAKA

            lbl_stat1.Text = mod_LANGUAGE.str_PT_NAZIV_VEZE
            lbl_stat2.Text = mod_LANGUAGE.str_PT_OPIS_VEZE

            lbl_stat4.Text = mod_LANGUAGE.str_PT_ADRESA_BAZE_PODATAKA
            lbl_stat5.Text = mod_LANGUAGE.str_PT_NAZIV_BAZE_PODATAKA
            lbl_stat6.Text = mod_LANGUAGE.str_PT_KORISNICKO_IME
            lbl_stat7.Text = mod_LANGUAGE.str_PT_LOZINKA

            lbl_stat8.Text = mod_LANGUAGE.str_PT_INDEKS_PRIKAZA

            Me.lab_F_options.Text = mod_LANGUAGE.str_frmDbExternal_Foptions_READ_ONLY
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("27522002" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the settings object so StartOption_OK can write back into it. Each value is copied
    ''' into both the text box and the matching label, so either view is ready whichever mode is
    ''' active. The password label gets the masked string from mod_public_Get_StarsPasswordString,
    ''' while the text box gets the plain value.
    ''' </summary>
    Public Sub SetData(in_obj As cls_settings_dbase)
        Try
            Me.varCurDBObj = in_obj

            txt_name.Text = Me.varCurDBObj.CONNECTION_NAME
            txt_description.Text = Me.varCurDBObj.CONNECTION_DESCRIPTION
            txt_db_adresa.Text = Me.varCurDBObj.DBase_HOST
            txt_db_name.Text = Me.varCurDBObj.DBase_DBASE_NAME
            txt_db_user.Text = Me.varCurDBObj.DBase_USER
            txt_db_pswd.Text = Me.varCurDBObj.DBase_PASSWORD

            lbl_name.Text = Me.varCurDBObj.CONNECTION_NAME
            lbl_description.Text = Me.varCurDBObj.CONNECTION_DESCRIPTION
            lbl_db_adresa.Text = Me.varCurDBObj.DBase_HOST
            lbl_db_name.Text = Me.varCurDBObj.DBase_DBASE_NAME
            lbl_db_user.Text = Me.varCurDBObj.DBase_USER
            lbl_db_pswd.Text = mod_PUBLIC_FUNCTIONS.mod_public_Get_StarsPasswordString(Me.varCurDBObj.DBase_PASSWORD)

            ' A Sort of -1 means no index and is shown as an empty box. StartOption_OK writes -1
            ' back when the box is left empty, so the value round-trips. Example: Sort 5 shows
            ' "5", Sort -1 shows "".
            If Me.varCurDBObj.Sort <> -1 Then
                Me.txt_index.Text = CStr(Me.varCurDBObj.Sort)
                Me.lbl_index.Text = CStr(Me.varCurDBObj.Sort)
            Else
                Me.txt_index.Text = ""
                Me.lbl_index.Text = ""
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("27522003" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the title, headline, every text box and every value label. The static caption labels
    ''' are left alone because SetAllStaticStrings overwrites them anyway.
    ''' </summary>
    Private Sub ResetAllTextBoxes()
        Try
            Me.Text = ""
            Me.lbl_main.Text = ""
            txt_name.Text = ""
            txt_description.Text = ""
            txt_index.Text = ""
            lbl_index.Text = ""

            txt_db_adresa.Text = ""
            txt_db_name.Text = ""
            txt_db_user.Text = ""
            txt_db_pswd.Text = ""

            lbl_name.Text = ""
            lbl_description.Text = ""
            lbl_db_adresa.Text = ""
            lbl_db_name.Text = ""
            lbl_db_user.Text = ""
            lbl_db_pswd.Text = ""
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("27522004" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared mod_GUI_MAIN styles to every label, text box and button. Text boxes start
    ''' in the lost-focus style and switch styles through the GotFocus and LostFocus handlers.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = Color.Black

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat2)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat4)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat5)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat6)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat7)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat8)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_name)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_description)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_index)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_db_adresa)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_db_name)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_db_user)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_db_pswd)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options)

            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_name)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_description)

            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_index)

            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_db_adresa)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_db_name)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_db_user)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_db_pswd)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Keyboard)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_OK)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            ' With the PC program type the on-screen buttons are hidden and the F-key hint label
            ' is shown; other types get the buttons instead of the hint. The view methods only
            ' touch buttons in the non-PC branch, so in PC mode this choice stands.
            If ZalnoNor.mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_Keyboard.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_up.Visible = False
                Me.lab_F_options.Visible = True
            Else
                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_Keyboard.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_up.Visible = True
                Me.lab_F_options.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("27522005" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' First swaps each text box for its label. Because later assignments win, it then also hides
    ''' the name and description captions and values and the index value. The result shows the host,
    ''' database name, user and masked password labels, plus the index caption.
    ''' </summary>
    Public Sub SetView_READONLY()
        Try
            txt_name.Visible = False
            lbl_name.Visible = True

            txt_description.Visible = False
            lbl_description.Visible = True

            txt_index.Visible = False
            lbl_index.Visible = True

            txt_db_adresa.Visible = False
            lbl_db_adresa.Visible = True

            txt_db_name.Visible = False
            lbl_db_name.Visible = True

            txt_db_user.Visible = False
            lbl_db_user.Visible = True

            txt_db_pswd.Visible = False
            lbl_db_pswd.Visible = True

            lbl_stat1.Visible = False
            lbl_stat2.Visible = False

            lbl_name.Visible = False
            lbl_description.Visible = False

            txt_name.Visible = False
            txt_description.Visible = False

            txt_index.Visible = False
            lbl_index.Visible = False

            ' The empty PC branch keeps what Display_GUI chose. For other program types only
            ' Cancel stays visible, so no save can be started by touch.
            If ZalnoNor.mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC Then
            Else
                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Keyboard.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_up.Visible = False

                Me.UltraButton_Cancel.Visible = True
            End If

            Me.lab_F_options.Text = mod_LANGUAGE.str_frmDbExternal_Foptions_READ_ONLY

            Me.lbl_name.Select()
            Me.lbl_name.Focus()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("27522006" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the text boxes in place of the labels for all seven fields and swaps in the edit hint.
    ''' It does not touch lbl_stat1 or lbl_stat2, so captions hidden earlier by SetView_READONLY on
    ''' the same form stay hidden.
    ''' </summary>
    Public Sub SetView_EDIT()
        Try
            txt_name.Visible = True
            lbl_name.Visible = False

            txt_description.Visible = True
            lbl_description.Visible = False

            txt_index.Visible = True
            lbl_index.Visible = False

            txt_db_adresa.Visible = True
            lbl_db_adresa.Visible = False

            txt_db_name.Visible = True
            lbl_db_name.Visible = False

            txt_db_user.Visible = True
            lbl_db_user.Visible = False

            txt_db_pswd.Visible = True
            lbl_db_pswd.Visible = False

            ' As in the read-only view, only non-PC program types have their buttons changed here;
            ' Cancel keeps the visibility Display_GUI gave it.
            If ZalnoNor.mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC Then
            Else
                Me.UltraButton_Keyboard.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True

                Me.UltraButton_OK.Visible = True
            End If

            Me.lab_F_options.Text = mod_LANGUAGE.str_frmDbExternal_Foptions_EDIT

            ' Editing starts at the name field, the first field StartOption_OK requires.
            Me.txt_name.Select()
            Me.txt_name.Focus()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("27522007" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "FORM COMMANDS GUI HELPERS"

    ''' <summary>
    ''' Enter and Down move to the next tab stop and Up to the previous one. The movement wraps at
    ''' the ends and enters nested containers, so a field can be left without the mouse.
    ''' </summary>
    Private Sub txt_All_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_name.KeyDown, txt_description.KeyDown, txt_db_adresa.KeyDown, txt_db_user.KeyDown, txt_db_pswd.KeyDown, txt_db_name.KeyDown, txt_index.KeyDown
        Try
            Dim varTextBox As TextBox = DirectCast(sender, TextBox)
            'CHECK FOR ENTER KEY
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("27522008" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only for program types other than PC. It opens one of the shared on-screen keyboard
    ''' forms held in mod_STARTUP, primed through SetData with the current text, the box's MaxLength
    ''' and a caption. The result is copied back only when that form returns OK; a cancelled
    ''' keyboard leaves the text as it was. The branch is chosen by the control's Name string, so
    ''' renaming a text box in the designer silently drops it from this handler.
    ''' </summary>
    Private Sub txt_ALL_Click(sender As Object, e As EventArgs) Handles txt_name.Click, txt_description.Click, txt_db_adresa.Click, txt_db_user.Click, txt_db_pswd.Click, txt_db_name.Click, txt_index.Click
        Try
            If ZalnoNor.mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC Then Exit Sub

            Dim varTextBox As TextBox = DirectCast(sender, TextBox)

            Select Case varTextBox.Name
                Case "txt_index"
                    'INDEX TEXTBOX
                    Dim index As Integer = -1

                    Try
                        If IsNumeric(Me.txt_index.Text) Then
                            index = CInt(Me.txt_index.Text)
                        End If
                    Catch ex As Exception
                        index = -1
                    End Try

                    'Get the new Index from touch_Keyboard
                    mod_STARTUP.memFrm_Touch_Keyboard_NUMBER.SetData(index, mod_LANGUAGE.str_frmDbExternal_Keyboard_DB_INDEX, False)
                    mod_STARTUP.memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                    If mod_STARTUP.memFrm_Touch_Keyboard_NUMBER.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        ' A returned -1 clears the box, mirroring how SetData shows Sort -1. The
                        ' value is not clamped here; txt_index_Validating clamps it to 1..30 when
                        ' focus leaves or when StartOption_OK runs.
                        Dim newValue As Integer = CInt(mod_STARTUP.memFrm_Touch_Keyboard_NUMBER.keyboard_Value)

                        If newValue = -1 Then
                            Me.txt_index.Text = ""
                        Else
                            Me.txt_index.Text = CStr(newValue)
                        End If

                    End If
                    ' Focus returns to the box after the keyboard closes, which raises GotFocus
                    ' and reapplies the focused style; each branch below ends the same way.
                    Me.txt_index.Select()
                    Me.txt_index.Focus()

                Case "txt_name"
                    'NAME TEXTBOX

                    mod_STARTUP.memFrm_Touch_Keyboard_FULL.SetData(Me.txt_name.Text, Me.txt_name.MaxLength, mod_LANGUAGE.str_frmDbExternal_Keyboard_DB_CONN_NAME)
                    mod_STARTUP.memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If mod_STARTUP.memFrm_Touch_Keyboard_FULL.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        Me.txt_name.Text = mod_STARTUP.memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    Me.txt_name.Select()
                    Me.txt_name.Focus()

                Case "txt_description"

                    mod_STARTUP.memFrm_Touch_Keyboard_FULL.SetData(Me.txt_description.Text, Me.txt_description.MaxLength, mod_LANGUAGE.str_frmDbExternal_Keyboard_DB_CONN_DESCRIPTION)
                    mod_STARTUP.memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If mod_STARTUP.memFrm_Touch_Keyboard_FULL.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        Me.txt_description.Text = mod_STARTUP.memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    Me.txt_description.Select()
                    Me.txt_description.Focus()


                Case "txt_db_adresa"

                    mod_STARTUP.memFrm_Touch_Keyboard_FULL.SetData(Me.txt_db_adresa.Text, Me.txt_db_adresa.MaxLength, mod_LANGUAGE.str_frmDbExternal_Keyboard_DB_ADRESA)
                    mod_STARTUP.memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If mod_STARTUP.memFrm_Touch_Keyboard_FULL.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        Me.txt_db_adresa.Text = mod_STARTUP.memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    Me.txt_db_adresa.Select()
                    Me.txt_db_adresa.Focus()

                Case "txt_db_name"

                    mod_STARTUP.memFrm_Touch_Keyboard_FULL.SetData(Me.txt_db_name.Text, Me.txt_db_name.MaxLength, mod_LANGUAGE.str_frmDbExternal_Keyboard_DB_NAME)
                    mod_STARTUP.memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If mod_STARTUP.memFrm_Touch_Keyboard_FULL.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        Me.txt_db_name.Text = mod_STARTUP.memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    Me.txt_db_name.Select()
                    Me.txt_db_name.Focus()

                Case "txt_db_user"

                    mod_STARTUP.memFrm_Touch_Keyboard_FULL.SetData(Me.txt_db_user.Text, Me.txt_db_user.MaxLength, mod_LANGUAGE.str_frmDbExternal_Keyboard_DB_USER)
                    mod_STARTUP.memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If mod_STARTUP.memFrm_Touch_Keyboard_FULL.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        Me.txt_db_user.Text = mod_STARTUP.memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    Me.txt_db_user.Select()
                    Me.txt_db_user.Focus()

                Case "txt_db_pswd"

                    mod_STARTUP.memFrm_Touch_Keyboard_FULL.SetData(Me.txt_db_pswd.Text, Me.txt_db_pswd.MaxLength, mod_LANGUAGE.str_frmDbExternal_Keyboard_DB_PASSWORD)
                    mod_STARTUP.memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If mod_STARTUP.memFrm_Touch_Keyboard_FULL.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        Me.txt_db_pswd.Text = mod_STARTUP.memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    Me.txt_db_pswd.Select()
                    Me.txt_db_pswd.Focus()

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("27522009" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Pairs with the LostFocus handler below to switch the shared focus style on and off for
    ''' whichever text box raised the event.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(sender As Object, e As EventArgs) Handles txt_name.GotFocus, txt_description.GotFocus, txt_db_adresa.GotFocus, txt_db_user.GotFocus, txt_db_pswd.GotFocus, txt_db_name.GotFocus, txt_index.GotFocus
        Try
            Dim varTextBox As TextBox = DirectCast(sender, TextBox)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(varTextBox)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("27522010" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_LostFocus(sender As Object, e As EventArgs) Handles txt_name.LostFocus, txt_description.LostFocus, txt_db_adresa.LostFocus, txt_db_user.LostFocus, txt_db_pswd.LostFocus, txt_db_name.LostFocus, txt_index.LostFocus
        Try
            Dim varTextBox As TextBox = DirectCast(sender, TextBox)

            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(varTextBox)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("27522011" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Blocks letters only; digits, signs, punctuation and spaces still get through. The Validating
    ''' handler below is what turns the text into a usable value.
    ''' </summary>
    Private Sub txt_index_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_index.KeyPress
        Try
            If Char.IsLetter(e.KeyChar) Then
                e.Handled = True
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("27522012" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Text that IsNumeric rejects becomes empty. Numbers are converted with CInt and clamped to
    ''' 1..30: "0" gives "1", "45" gives "30", "-3" gives "1", "2.6" rounds to "3". Numeric text too
    ''' large for Integer makes CInt throw; the catch only logs and leaves the text unchanged.
    ''' Validation is never cancelled, so focus can always leave the box.
    ''' </summary>
    Private Sub txt_index_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txt_index.Validating
        Try
            Dim TextBoxAdr As TextBox = DirectCast(sender, TextBox)

            If Not IsNumeric(TextBoxAdr.Text) Then
                TextBoxAdr.Text = ""
            Else
                Dim tmpIndex As Integer = CInt(TextBoxAdr.Text)
                If tmpIndex < 1 Then
                    tmpIndex = 1
                ElseIf tmpIndex > 30 Then
                    tmpIndex = 30
                End If

                TextBoxAdr.Text = CStr(tmpIndex)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("27522013" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same guard as F9, so read-only mode cannot save even if the button is visible.
    ''' Unlike most handlers here, an exception is also shown to the user in a message box.
    ''' </summary>
    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click
        Try
            If Me.Cur_Enum_DialogMode <> mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY Then
                StartOption_OK()
            End If
        Catch ex As Exception
            Dim varMessageBox As New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            varMessageBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("27522014" & Environment.NewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("27522015" & Environment.NewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the on-screen keyboard for whichever text box has focus by reusing the click handler.
    ''' Passing Nothing as event args works because that handler ignores them. If the active control
    ''' is not a TextBox, DirectCast throws and the exception is only logged.
    ''' </summary>
    Private Sub UltraButton_Keyboard_Click(sender As Object, e As EventArgs) Handles UltraButton_Keyboard.Click
        Try
            Dim ctr As Control = Me.ActiveControl
            Dim varTextBox As TextBox = DirectCast(ctr, TextBox)

            txt_ALL_Click(varTextBox, Nothing)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("27522016" & Environment.NewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' This button and the up button below repeat the Down/Enter and Up navigation of
    ''' txt_All_KeyDown for touch use.
    ''' </summary>
    Private Sub UltraButton_down_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("27522017" & Environment.NewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_up_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("27522018" & Environment.NewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "START METHODS"

    ''' <summary>
    ''' SetData must have been called first. If varCurDBObj is Nothing, the first assignment throws
    ''' and the catch shows and logs the error instead of closing. Both checks run before any write,
    ''' so a rejected form leaves the settings object untouched.
    ''' </summary>
    Public Sub StartOption_OK()
        Try
            If Me.txt_name.Text.Trim = "" Then
                Dim varMessageBox As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.str_frmDbExternal_MsgBox_Error_EMPTY_FIELDS, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                varMessageBox.ShowDialog()
                Exit Sub
            End If

            ' Host, database name, user and password are all required and checked after trimming,
            ' so a value of only spaces counts as empty. Description and index may stay empty. Or
            ' evaluates every operand, which does no harm here.
            If Me.txt_db_adresa.Text.Trim = "" Or Me.txt_db_name.Text.Trim = "" Or Me.txt_db_user.Text.Trim = "" Or Me.txt_db_pswd.Text.Trim = "" Then
                Dim varMessageBox As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.str_frmDbExternal_MsgBox_Error_EMPTY_FIELDS, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                varMessageBox.ShowDialog()
                Exit Sub
            End If

            ' Values are stored trimmed, so leading or trailing spaces in any field, the password
            ' included, are dropped.
            varCurDBObj.DBase_HOST = Me.txt_db_adresa.Text.Trim
            varCurDBObj.DBase_USER = Me.txt_db_user.Text.Trim
            varCurDBObj.DBase_PASSWORD = Me.txt_db_pswd.Text.Trim
            varCurDBObj.DBase_DBASE_NAME = Me.txt_db_name.Text.Trim

            ' Every save resets CurrentBussinessYear to -1, whatever it held before.
            varCurDBObj.CurrentBussinessYear = -1
            varCurDBObj.CONNECTION_NAME = Me.txt_name.Text.Trim
            varCurDBObj.CONNECTION_DESCRIPTION = Me.txt_description.Text.Trim
            ' The index validation is run by hand because F9 or the OK button need not move focus
            ' out of the index box, so its Validating event may not have fired. Example: typing
            ' "45" and pressing F9 stores Sort 30.
            txt_index_Validating(Me.txt_index, New System.ComponentModel.CancelEventArgs())
            ' An empty box stores -1, the same no-index value that SetData shows as empty.
            ' Otherwise the text, normally an integer from 1 to 30 by now, goes through
            ' mod_convert_data_STRING_To_DOUBLE and CInt.
            If Me.txt_index.Text.Trim = "" Then
                varCurDBObj.Sort = -1
            Else
                varCurDBObj.Sort = CInt(mod_CONVERT_DATA.mod_convert_data_STRING_To_DOUBLE(Me.txt_index.Text))
            End If

            ' OK is set only after every field has been written. Setting DialogResult closes a
            ' dialog shown with ShowDialog.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception
            Dim varMessageBox As New frm_Pub_MESSAGEBOX(ex.Message, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            varMessageBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("27522019" & Environment.NewLine & ex.ToString)
        End Try
    End Sub
#End Region

End Class
