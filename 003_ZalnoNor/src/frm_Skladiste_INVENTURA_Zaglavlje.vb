' Shows a modal dialog for entering or editing the header of an inventory record: its date,
' number, posting flag (shown as str_D or str_N) and note. The caller passes the item and the
' dialog mode to SetData before showing the form. The constructor applies the skin and picks a PC
' layout (F-key hint labels) or a touch layout (on-screen buttons), and Load then sets captions
' from the stored mode. OK (button or F9) copies the control values into CurObj and returns
' DialogResult.OK. Cancel or Escape returns Cancel without writing to CurObj.
Imports Infragistics.Win
Imports Infragistics.Win.Misc

''' <summary>
''' Every handler wraps its body in Try/Catch and writes its own distinct code to the error log, so
''' a failure never leaves the handler and is only recorded.
''' </summary>
Public Class frm_Skladiste_INVENTURA_Zaglavlje

    'vars for data storage
    Public CurObj As cls_sklad_INVENTURA_Item

    'vars for form configuration
    Private enum_FormMode As Enum_DialogMode 'Indicates whether a new header is inserted or an existing one is edited

    ''' <summary>
    ''' Styling and the PC/touch layout are applied here because they do not depend on the data.
    ''' Captions wait for Load, because the header text depends on the mode that SetData stores
    ''' later.
    ''' </summary>
    Public Sub New()
        Try
            Call Me.InitializeComponent()
            Call Display_GUI()
        Catch ex As Exception
            ' Each handler logs a different code, so the code on a log entry identifies which
            ' handler failed.
            Call mod_log_ErrorFileWrite("99042100" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Load runs when the form is first shown. If SetData is called before ShowDialog,
    ''' enum_FormMode is already set here, and the header label matches insert or edit mode.
    ''' </summary>
    Private Sub frm_skladiste_inventura_zaglavlje_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Call SetAllStaticStrings()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("99042101" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' F9 reuses the OK handler with Nothing arguments, which is fine because UltraButton_OK_Click
    ''' never reads sender or e. F10 and F11 open the shared calculator and calendar dialogs.
    ''' </summary>
    Private Sub frm_skladiste_inventura_zaglavlje_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F9 : Call UltraButton_OK_Click(Nothing, Nothing) 'DOC FINALIZE ARTICLE = Save data
                Case Keys.F10 : Call memFrm_Calculator.ShowDialog() 'Calculator
                Case Keys.F11 : Call memFrm_Calendar.ShowDialog() 'Calendar
                Case Keys.Escape
                    ' Escape cancels the dialog only when the date dropdown is closed, so pressing
                    ' Escape to dismiss an open calendar does not close the whole form.
                    If UltraCalCombo_DatumInventure.DroppedDown = False Then
                        Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    End If
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("99042102" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads an item into the controls and remembers it and the mode. CurObj is the object that
    ''' UltraButton_OK_Click later writes to.
    ''' </summary>
    Sub SetData(ByVal inobj As cls_sklad_INVENTURA_Item, ByVal CurrentView As Enum_DialogMode)
        Try
            CurObj = inobj
            enum_FormMode = CurrentView
            ' Year 1 is treated as "no date", so the calendar is left empty. For example, an item
            ' whose Nadnevak is still the default 01/01/0001 opens blank instead of showing that
            ' date.
            If inobj.Nadnevak.Year = 1 Then
                UltraCalCombo_DatumInventure.Value = System.DBNull.Value
            Else
                UltraCalCombo_DatumInventure.Value = inobj.Nadnevak
            End If
            txt_broj.Text = CurObj.Broj.ToString
            ' The Boolean is shown as the single text str_D or str_N. txt_knjizenje_KeyPress,
            ' txt_knjizenje_Validating and UltraButton_OK_Click all rely on the box holding
            ' exactly one of these two values.
            If inobj.Knjizenje = True Then
                txt_knjizenje.Text = str_D
            Else
                txt_knjizenje.Text = str_N
            End If
            txt_napomena.Text = inobj.Napomena
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("99042103" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only VIEW_NEW gets the insert headline; every other mode value gets the edit headline.
    ''' </summary>
    Sub SetAllStaticStrings()
        Try
            Me.Text = frm_inventura_Zagl_Caption
            If enum_FormMode = Enum_DialogMode.VIEW_NEW Then
                lbl_main.Text = frm_inventura_Zagl_LblMain_INSERT
            Else
                lbl_main.Text = frm_inventura_Zagl_LblMain_EDIT
            End If
            lbl_Stat_4.Text = str_PT_BROJ_INVENTURE
            lbl_Stat_1.Text = str_PT_DATUM_INVENTURE
            lbl_Stat_2.Text = str_PT_KNJIZENJE_INVENTURE
            lbl_Stat_3.Text = str_PT_NAPOMENA
            UltraButton_knjizenje_DA.Text = str_DA
            UltraButton_knjizenje_NE.Text = str_NE
            lbl_F_options_1.Text = frm_inventura_Zagl_Fopt_1
            lbl_F_options_2.Text = frm_inventura_Zagl_Fopt_2
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("99042104" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared skin to every label, textbox, calendar and button, then shows one of two
    ''' mutually exclusive control sets.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_2)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_3)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_4)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_2)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_broj)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_knjizenje)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_napomena)
            Call SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(UltraCalCombo_DatumInventure)
            Call SET_GUI_FORMS_ULTRA_CALENDAR_LOOK(UltraCalendarLookMain)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_DatumInv)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_knjizenje_DA)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_knjizenje_NE)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            'Change GUI elements for PC viewing
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' In the PC layout every touch button is hidden and the two F-key hint labels are
                ' shown; the touch layout below does the reverse. The focus handlers later toggle
                ' only UltraButton_Keyboard, and only when not on PC.
                UltraButton_Select_DatumInv.Visible = False
                UltraButton_knjizenje_DA.Visible = False
                UltraButton_knjizenje_NE.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True
            Else
                UltraButton_Select_DatumInv.Visible = True
                UltraButton_knjizenje_DA.Visible = True
                UltraButton_knjizenje_NE.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("99042105" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Enter and Down move forward in tab order, and Up moves back. The last argument allows
    ''' wrap-around, so Up from the first control goes to the last one.
    ''' </summary>
    Private Sub txt_All_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_napomena.KeyDown, txt_knjizenje.KeyDown, txt_broj.KeyDown
        Try
            Dim curSender As TextBox = DirectCast(sender, TextBox)
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("99042107" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens an on-screen keyboard for the clicked box on touch installs; on PC it returns at once.
    ''' Only txt_napomena and txt_broj are wired to this event, and UltraButton_Keyboard_Click also
    ''' calls it.
    ''' </summary>
    Private Sub txt_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_napomena.Click, txt_broj.Click
        Try
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Exit Sub 'No need for touch screen on PC
            Dim curSender As TextBox = DirectCast(sender, TextBox)
            Select Case curSender.Name
                Case "txt_napomena"
                    ' The full keyboard starts from the current note and its MaxLength. The box
                    ' changes only if the keyboard returns OK, so cancelling keeps the old text.
                    Call memFrm_Touch_Keyboard_FULL.SetData(txt_napomena.Text, txt_napomena.MaxLength, frm_inventura_Keyboard_NAPOMENA)
                    Call memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_napomena.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    ' Focus is put back on the box so that its focus colours and hint labels are
                    ' reapplied after the modal keyboard closes.
                    txt_napomena.Select()
                    txt_napomena.Focus()
                Case "txt_broj"
                    Dim min_value As Integer
                    ' A number box that cannot be parsed (for example, empty) makes the keypad
                    ' start from -1 instead of throwing.
                    Try
                        min_value = CInt(txt_broj.Text)
                    Catch ex As Exception
                        min_value = -1
                    End Try
                    Call memFrm_Touch_Keyboard_NUMBER.SetData(min_value, frm_inventura_Keyboard_BROJ, False)
                    Call memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim RetVal As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        ' Keypad results of 1 or less become "1". For example, 0 or 0.5 gives "1",
                        ' while 7 gives "7". Typed input goes through txt_broj_Validating instead,
                        ' where the floor is 0.
                        If RetVal <= 1 Then
                            txt_broj.Text = "1"
                        Else
                            txt_broj.Text = RetVal.ToString
                        End If
                    End If
                    txt_broj.Select()
                    txt_broj.Focus()
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("99042108" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the focus colours, then sets the on-screen keyboard button for the focused box. It
    ''' is shown for the number and note boxes and hidden for the posting box, which uses the DA/NE
    ''' buttons instead.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_napomena.GotFocus, txt_knjizenje.GotFocus, txt_broj.GotFocus
        Try
            Dim curSender As TextBox = DirectCast(sender, TextBox)
            Call SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(curSender)
            Select Case curSender.Name
                Case "txt_broj"
                    'Change Btns
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = True
                    'Change lables
                    lbl_F_options_1.Text = frm_inventura_Zagl_Fopt_1
                    ' The hint labels are restored to the default text here because
                    ' UltraCalCombo_Datum_Enter replaces them with calendar-specific hints and
                    ' nothing else restores them.
                    lbl_F_options_2.Text = frm_inventura_Zagl_Fopt_2
                Case "txt_knjizenje"
                    'Change Btns
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = False
                    'Change lables
                    lbl_F_options_1.Text = frm_inventura_Zagl_Fopt_1
                    lbl_F_options_2.Text = frm_inventura_Zagl_Fopt_2
                Case "txt_napomena"
                    'Change Btns
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = True
                    'Change lables
                    lbl_F_options_1.Text = frm_inventura_Zagl_Fopt_1
                    lbl_F_options_2.Text = frm_inventura_Zagl_Fopt_2
                Case Else
                    'Change Btns
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = True
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("99042109" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the unfocused colours. Together with txt_ALL_GotFocus, this keeps only the focused
    ''' box highlighted.
    ''' </summary>
    Private Sub txt_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_napomena.LostFocus, txt_knjizenje.LostFocus, txt_broj.LostFocus
        Try
            Dim curSender As TextBox = DirectCast(sender, TextBox)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(curSender)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("99042110" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Maps any key to one of the two allowed values. A key matching the first character of str_D
    ''' or str_N (case-insensitive) sets that value, and any other printable key sets str_N. Control
    ''' keys such as Backspace leave the text untouched.
    ''' </summary>
    Private Sub txt_knjizenje_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_knjizenje.KeyPress
        Try
            Dim curSender As TextBox = DirectCast(sender, TextBox)
            If Char.ToUpper(e.KeyChar) = CChar(str_D) Then
                curSender.Text = str_D
            ElseIf Char.ToUpper(e.KeyChar) = CChar(str_N) Then
                curSender.Text = str_N
            ElseIf Not Char.IsControl(e.KeyChar) Then
                curSender.Text = str_N
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("99042111" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' When the posting box loses focus, the text becomes str_D only if its upper-case form equals
    ''' str_D. Everything else, including empty text, becomes str_N.
    ''' </summary>
    Private Sub txt_knjizenje_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_knjizenje.Validating
        Try
            Dim curSender As TextBox = DirectCast(sender, TextBox)
            If curSender.Text.ToUpper = str_D Then
                curSender.Text = str_D
            ElseIf curSender.Text.ToUpper = str_N Then
                curSender.Text = str_N
            Else
                curSender.Text = str_N
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("99042112" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only letters are blocked. Digits, signs and separators still get through, and
    ''' txt_broj_Validating is what turns the text into a valid number.
    ''' </summary>
    Private Sub txt_broj_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_broj.KeyPress
        Try
            If Char.IsLetter(e.KeyChar) Then
                e.Handled = True 'we don't allow text inserts (no alphanumerical data)
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("99042113" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clamps the number to the range 0 to 10000 when leaving the box. For example, "-5" becomes
    ''' "0", "12000" becomes "10000", and "abc" fails CInt, so it keeps the initial 0 and becomes
    ''' "0".
    ''' </summary>
    Private Sub txt_broj_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_broj.Validating
        Try
            Dim min_value As Integer = 0
            Try
                min_value = CInt(txt_broj.Text)
                If min_value < 0 Then
                    min_value = 0
                ElseIf min_value > 10000 Then
                    min_value = 10000
                End If
            Catch ex As Exception
            End Try
            txt_broj.Text = CStr(min_value)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("99042114" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' While the calendar is dropped down, keys are left to the calendar. Otherwise Enter and Down
    ''' move to the next control, and Handled stops the combo from also acting on them.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraCalCombo_DatumInventure.KeyDown
        Try
            Dim curSender As UltraWinSchedule.UltraCalendarCombo = DirectCast(sender, UltraWinSchedule.UltraCalendarCombo)
            If curSender.DroppedDown = True Then Exit Sub
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Down Then
                e.Handled = True
                Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                e.Handled = True
                ' Up always jumps to txt_broj instead of stepping back through tab order.
                ' UltraButton_up_Click does the same for the calendar.
                txt_broj.Select()  'nema više goreg controla
                txt_broj.Focus()
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("99042115" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The calendar is not a TextBox, so the focus colours are set on its Appearance directly, to
    ''' match SET_GUI_FORMS_TEXTBOX_GOT_FOCUS. Its hints replace the default F-key text, and the
    ''' keyboard button is hidden because a date is not typed on the touch keyboard.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraCalCombo_DatumInventure.Enter
        Try
            Dim curSender As UltraWinSchedule.UltraCalendarCombo = DirectCast(sender, UltraWinSchedule.UltraCalendarCombo)
            curSender.Appearance.BackColor = ObjSkin_FORMS.TextBoxGotFocus_BackColor
            curSender.Appearance.ForeColor = ObjSkin_FORMS.TextBoxGotFocus_ForeColor
            ' GUI promijenimo specificno za Calendar
            lbl_F_options_1.Text = frm_inventura_Zagl_Fopt_CalendarFocus_1
            lbl_F_options_2.Text = frm_inventura_Zagl_Fopt_CalendarFocus_2
            'Change Btns
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = False
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("99042116" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only the colours are restored here. The hint labels stay on the calendar text until a
    ''' textbox gets focus and txt_ALL_GotFocus resets them.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraCalCombo_DatumInventure.Leave
        Try
            Dim curSender As UltraWinSchedule.UltraCalendarCombo = DirectCast(sender, UltraWinSchedule.UltraCalendarCombo)
            curSender.Appearance.BackColor = ObjSkin_FORMS.TextBoxLostFocus_BackColor
            curSender.Appearance.ForeColor = ObjSkin_FORMS.TextBoxLostFocus_ForeColor
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("99042117" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Turns off the built-in message shown when a selection exceeds the allowed number of days, so
    ''' choosing dates on the calendar does not pop up that message.
    ''' </summary>
    Private Sub UltraCalendarInfoMain_BeforeSelectedDateRangeChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeSelectedDateRangeChangeEventArgs) Handles UltraCalendarInfo_MAIN.BeforeSelectedDateRangeChange
        Try
            '  Remove the error message because we only allow 1 date from calendar + use buttons
            e.DisplayMaxSelectedDaysErrorMsg = False
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("99042118" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the controls back into CurObj and closes with OK. The date is converted first, so an
    ''' empty calendar (DBNull) makes CDate throw before any field is changed. The error is logged,
    ''' DialogResult is not set, and the dialog stays open.
    ''' </summary>
    Private Sub UltraButton_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click
        Try
            'set and validate calen control value
            CurObj.Nadnevak = CDate(UltraCalCombo_DatumInventure.Value)
            ' The posting flag is True only for exactly str_D; any other text counts as not
            ' posted.
            If txt_knjizenje.Text = str_D Then
                CurObj.Knjizenje = True
            Else
                CurObj.Knjizenje = False
            End If
            ' The number text goes through mod_convert_data_STRING_To_DOUBLE and then CInt to get
            ' the integer Broj.
            CurObj.Broj = CInt(mod_convert_data_STRING_To_DOUBLE(txt_broj.Text))
            'Change napomena value
            CurObj.Napomena = txt_napomena.Text
            DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("99042119" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only DialogResult is set, so CurObj keeps whatever values it had before the dialog opened.
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("99042120" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the calendar dropdown from the touch button. The Select Case by name handles the one
    ''' button wired to this handler.
    ''' </summary>
    Private Sub UltraButton_Datum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Select_DatumInv.Click
        Try
            Dim curSender As UltraButton = DirectCast(sender, UltraButton)
            Select Case curSender.Name
                Case "UltraButton_Select_DatumInv"
                    If UltraCalCombo_DatumInventure.DroppedDown = True Then
                        UltraCalCombo_DatumInventure.DroppedDown = False
                    Else
                        UltraCalCombo_DatumInventure.DroppedDown = True
                    End If
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("99042121" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the posting value from the touch buttons, then returns focus to txt_knjizenje so its
    ''' highlight and hints show again.
    ''' </summary>
    Private Sub UltraButton_DA_NE_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_knjizenje_DA.Click, UltraButton_knjizenje_NE.Click
        Try
            Dim curSender As UltraButton = DirectCast(sender, UltraButton)
            Select Case curSender.Name
                Case "UltraButton_knjizenje_DA" : txt_knjizenje.Text = str_D
                Case "UltraButton_knjizenje_NE" : txt_knjizenje.Text = str_N
            End Select
            txt_knjizenje.Select()
            txt_knjizenje.Focus()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("99042122" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the on-screen keyboard for the focused box by forwarding it to txt_ALL_Click, which
    ''' acts only on txt_napomena and txt_broj. If the focused control is not a TextBox, DirectCast
    ''' throws and the click is only logged.
    ''' </summary>
    Private Sub UltraButton_Keyboard_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UltraButton_Keyboard.Click
        Try
            Dim curControl As Control = Me.ActiveControl
            Dim curSender As TextBox = DirectCast(curControl, TextBox)
            Call txt_ALL_Click(curSender, Nothing)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("99042123" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Touch equivalent of Down/Enter: moves focus forward in tab order, wrapping at the end.
    ''' </summary>
    Private Sub UltraButton_down_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_down.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("99042124" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' When the calendar combo is being edited, ActiveControl is Infragistics' embedded editor, not
    ''' the combo. Its parent's name is used to recognise the combo and jump to txt_broj, as the Up
    ''' key does there. For any other control, focus steps back in tab order.
    ''' </summary>
    Private Sub UltraButton_up_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_up.Click
        Try
            If Me.ActiveControl.GetType.ToString = "Infragistics.Win.EmbeddableTextBoxWithUIPermissions" Then
                Dim curSender As Infragistics.Win.EmbeddableTextBoxWithUIPermissions = DirectCast(Me.ActiveControl, Infragistics.Win.EmbeddableTextBoxWithUIPermissions)
                Dim ParantName As String = curSender.Parent.Name
                Select Case ParantName
                    Case "UltraCalCombo_DatumInventure"
                        txt_broj.Select()
                        txt_broj.Focus()
                End Select
            Else
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("99042125" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
