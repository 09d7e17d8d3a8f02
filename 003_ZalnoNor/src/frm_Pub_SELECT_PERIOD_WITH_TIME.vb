''' <summary>
''' A modal dialog that lets the user pick a start and an end moment, each built from a calendar
''' combo date plus hour and minute text boxes, and hands them back in two public fields. The
''' constructor fills in defaults and captions, and a caller may set a description with SetMessage
''' and apply the skin with Display_GUI before showing it. Keyboard, click and focus handlers keep
''' the hour and minute boxes inside valid ranges. They also walk focus between the fields and,
''' outside PC mode, open a touch number pad. OK builds the two DateTime values and closes the
''' dialog only when start is not after end, while Cancel, Escape and the cancel button close it
''' with no values checked.
''' </summary>
Public Class frm_Pub_SELECT_PERIOD_WITH_TIME
    ''' <summary>
    ''' Written only by UltraButton_OK_Click, using seconds 0, and meant to be read by the caller
    ''' after ShowDialog returns OK.
    ''' </summary>
    Public var_SelectedDay_Start As DateTime
    ''' <summary>
    ''' Written alongside the start field with seconds forced to 59, so the chosen end minute counts
    ''' as a whole minute.
    ''' </summary>
    Public var_SelectedDay_End As DateTime
    Public Sub New()
        Try
            Call InitializeComponent()

            ' Cleared here so the description is empty unless a caller sets it afterwards through
            ' SetMessage.
            Me.lbl_description.Text = ""
            ' The constructor calls only these two setup methods, so colours and button visibility
            ' from Display_GUI appear only when a caller also invokes it.
            Call SetStartupCalendarValues()
            Call SetAllStaticStrings()

        Catch ex As Exception
            ' Every handler in this form catches and logs its own exception with a distinct
            ' numeric prefix, so a failure never reaches the caller and can be traced to its
            ' handler.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("928300" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetMessage(ByVal inMessage As String)
        Try

            ' Called by the code that opens the dialog to explain what the period is for; the
            ' label is otherwise left blank by the constructor.
            lbl_description.Text = inMessage

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("928222" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_Select_PeriodWithTime_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            ' Escape cancels only when neither calendar drop-down is open, so the first press can
            ' close an open calendar without also closing the dialog.
            If e.KeyCode = Keys.Escape Then
                If Not UltraCalCombo_DatumStart.DroppedDown And Not UltraCalCombo_DatumEnd.DroppedDown Then
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                End If

            ElseIf e.KeyCode = Keys.F9 Then
                ' F9 runs the same validation and close path as the OK button, with no sender or
                ' event data.
                Call UltraButton_OK_Click(Nothing, Nothing)

            ElseIf e.KeyCode = Keys.F10 Then
                ' F10 and F11 open the shared forms held in memFrm_Calculator and memFrm_Calendar
                ' modally and ignore their results.
                memFrm_Calculator.ShowDialog()

            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("928301" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetAllStaticStrings()
        Try

            ' The window title and the headline share one caption string.
            Me.Text = str_frmQueryPeriodTime_LblMain                            'Vremenski interval
            Me.lbl_main.Text = str_frmQueryPeriodTime_LblMain                   'x VREMENSKI INTERVAL
            Me.lbl_Stat_1.Text = str_frmQueryPeriodTime_LblStat_1 'x Pocetni nadnevak           
            Me.lbl_Stat_2.Text = str_frmQueryPeriodTime_LblStat_2 'x Pocetno vrijeme
            Me.lbl_Stat_3.Text = str_frmQueryPeriodTime_LblStat_3 'x Zavrsni nadnevak
            Me.lbl_Stat_4.Text = str_frmQueryPeriodTime_LblStat_4 'x Zavrsno vrijeme
            Me.lbl_F_options.Text = str_frmQueryPeriodTime_Foptions_Main    'Enter - nastavak    ESC - izlaz

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("928302" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetStartupCalendarValues()
        Try
            ' The default range is the last seven days, with both ends at the current hour and
            ' minute, for example a 14:30 start seven days back and 14:30 today.
            Me.UltraCalCombo_DatumStart.Value = (Now.AddDays(-7))
            Me.txt_hour_start.Text = Now.Hour.ToString
            Me.txt_minute_start.Text = Now.Minute.ToString

            Me.UltraCalCombo_DatumEnd.Value = Now
            Me.txt_hour_End.Text = Now.Hour.ToString
            Me.txt_minute_End.Text = Now.Minute.ToString


        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("928303" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub Display_GUI()
        Try
            ' Applies the shared skin, so it must run after InitializeComponent, which the
            ' constructor has already done.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat_1)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat_2)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat_3)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat_4)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_separator_start)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_separator_End)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options)

            Call SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(Me.UltraCalCombo_DatumStart)
            Call SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(Me.UltraCalCombo_DatumEnd)
            Call SET_GUI_FORMS_ULTRA_CALENDAR_LOOK(Me.UltraCalendarLookMain)


            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_hour_start)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_minute_start)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_hour_End)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_minute_End)

            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Select_DatumStart)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Select_DatumEnd)

            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Keyboard)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_OK)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            ' In PC mode the touch buttons are hidden and the F-key legend is shown instead,
            ' because keyboard shortcuts replace them there; every other program type gets the
            ' opposite.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_Select_DatumStart.Visible = False
                Me.UltraButton_Select_DatumEnd.Visible = False
                Me.UltraButton_Keyboard.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.lbl_F_options.Visible = True
            Else
                Me.UltraButton_Select_DatumStart.Visible = True
                Me.UltraButton_Select_DatumEnd.Visible = True
                Me.UltraButton_Keyboard.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.lbl_F_options.Visible = False
            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("928304" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub txt_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
     txt_hour_start.Click, txt_minute_start.Click, _
     txt_hour_End.Click, txt_minute_End.Click

        Try
            ' The touch number pad is used only outside PC mode; in PC mode a click just places
            ' the caret.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Exit Sub

            ' Each hour and minute box shares this handler, and the Select Case on the control
            ' name picks the caption and target box.
            Dim tb As TextBox = DirectCast(sender, TextBox)
            ' -1 is passed to the number pad when the box is empty or its text cannot be
            ' converted, and the conversion error is swallowed.
            Dim int_entered_value As Integer = -1

            Select Case tb.Name
                Case "txt_hour_start"
                    Try
                        If txt_hour_start.Text <> "" Then int_entered_value = CInt(txt_hour_start.Text)
                    Catch ey As Exception
                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(int_entered_value, str_frmQueryPeriodTime_Keyboard_POCETNI_SAT, False)

                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim dbl As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        ' A keyboard value of -1 is written as "1"; any other value is stored
                        ' through implicit Double-to-String conversion.
                        If dbl = -1 Then
                            txt_hour_start.Text = "1"
                        Else
                            txt_hour_start.Text = dbl
                        End If
                    End If

                Case "txt_minute_start"
                    Try
                        If txt_minute_start.Text <> "" Then int_entered_value = CInt(txt_minute_start.Text)
                    Catch ey As Exception
                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(int_entered_value, str_frmQueryPeriodTime_Keyboard_POCETNE_MINUTE, False)

                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim dbl As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        If dbl = -1 Then
                            txt_minute_start.Text = "1"
                        Else
                            txt_minute_start.Text = dbl
                        End If
                    End If

                Case "txt_hour_End"
                    Try
                        If txt_hour_End.Text <> "" Then int_entered_value = CInt(txt_hour_End.Text)
                    Catch ey As Exception
                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(int_entered_value, str_frmQueryPeriodTime_Keyboard_ZAVRSNI_SAT, False)

                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim dbl As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        If dbl = -1 Then
                            txt_hour_End.Text = "1"
                        Else
                            txt_hour_End.Text = dbl
                        End If
                    End If

                Case "txt_minute_End"
                    Try
                        If txt_minute_End.Text <> "" Then int_entered_value = CInt(txt_minute_End.Text)
                    Catch ey As Exception
                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(int_entered_value, str_frmQueryPeriodTime_Keyboard_ZAVRSNE_MINUTE, False)

                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim dbl As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        If dbl = -1 Then
                            txt_minute_End.Text = "1"
                        Else
                            txt_minute_End.Text = dbl
                        End If
                    End If
                Case Else

            End Select

            ' Runs the clamp directly so a value typed on the pad, such as 75 for minutes, is cut
            ' to 59 at once instead of waiting for focus to leave.
            Call txt_ALL_Validating(tb, Nothing)

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("928305" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub txt_All_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles _
    txt_hour_start.KeyDown, txt_minute_start.KeyDown, txt_minute_End.KeyDown, txt_hour_End.KeyDown

        Try
            Dim tb As TextBox = DirectCast(sender, TextBox)

            ' Enter and Down both move focus forward and Up moves it back; the last argument lets
            ' focus wrap around past the ends.
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("928306" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    txt_hour_start.GotFocus, txt_minute_start.GotFocus, _
    txt_hour_End.GotFocus, txt_minute_End.GotFocus
        Try
            Dim tb As TextBox = DirectCast(sender, TextBox)
            Call SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(tb)

            Me.lbl_F_options.Text = str_frmQueryPeriodTime_Foptions_Main          'Enter - nastavak    ESC - izlaz
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Exit Sub
            Me.UltraButton_Keyboard.Visible = True

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("928307" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub txt_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    txt_hour_start.LostFocus, txt_minute_start.LostFocus, _
    txt_hour_End.LostFocus, txt_minute_End.LostFocus
        Try
            Dim tb As TextBox = DirectCast(sender, TextBox)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(tb)

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("928308" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub txt_ALL_KeyPress(ByVal sender As Object,
                        ByVal e As KeyPressEventArgs) Handles _
                        txt_hour_start.KeyPress, txt_minute_start.KeyPress, txt_minute_End.KeyPress, txt_hour_End.KeyPress

        Try
            Dim tb As TextBox = DirectCast(sender, TextBox)
            ' Only letters are blocked here; digits, signs and punctuation get through and are
            ' handled later by the Validating clamp.
            If Char.IsLetter(e.KeyChar) Then e.Handled = True

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("928309" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub txt_ALL_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles _
    txt_hour_start.Validating, txt_minute_start.Validating, _
    txt_hour_End.Validating, txt_minute_End.Validating
        Try
            Dim tb As TextBox = DirectCast(sender, TextBox)
            ' Starts at 0 so text that CInt cannot convert, including an empty box, becomes "0"
            ' when written back.
            Dim kolicina As Integer = 0
            Try
                kolicina = CInt(tb.Text)
            Catch ex As Exception
            End Try

            ' Hours are clamped to 0 to 23 and minutes to 0 to 59; for example "25" in an hour box
            ' becomes "23" and "-5" becomes "0".
            If tb.Name = "txt_hour_start" Or tb.Name = "txt_hour_End" Then
                If kolicina > 23 Then
                    kolicina = 23
                ElseIf kolicina < 0 Then
                    kolicina = 0
                End If
            ElseIf tb.Name = "txt_minute_start" Or tb.Name = "txt_minute_End" Then
                If kolicina > 59 Then
                    kolicina = 59
                ElseIf kolicina < 0 Then
                    kolicina = 0
                End If
            End If

            ' The text is always rewritten with the clamped integer, so after validation the box
            ' holds a plain whole number that OK can convert.
            tb.Text = kolicina


        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("928310" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraCalCombo_Datum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraCalCombo_DatumStart.KeyDown, UltraCalCombo_DatumEnd.KeyDown
        Try
            Dim tb As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo = DirectCast(sender, Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)
            ' While the calendar is dropped down the keys are left to the calendar itself, so
            ' arrows move through days instead of between fields.
            If tb.DroppedDown Then Exit Sub

            Select Case e.KeyCode
                Case Keys.Enter
                    ' Handled is set so the combo does not also treat Enter or an arrow as a date
                    ' change after focus moves.
                    e.Handled = True
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                Case Keys.Down
                    e.Handled = True
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                Case Keys.Up
                    e.Handled = True
                    ' Up jumps straight to a fixed minute box instead of calling SelectNextControl
                    ' backward: from the start date to the end minute, and from the end date to
                    ' the start minute.
                    If tb.Name = "UltraCalCombo_DatumStart" Then
                        Call Me.txt_minute_End.Select()
                        Call Me.txt_minute_End.Focus()
                    ElseIf tb.Name = "UltraCalCombo_DatumEnd" Then
                        Call Me.txt_minute_start.Select()
                        Call Me.txt_minute_start.Focus()
                    End If

            End Select

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("928311" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraCalCombo_Datum_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraCalCombo_DatumStart.Enter, UltraCalCombo_DatumEnd.Enter
        Try
            Dim tb As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo = DirectCast(sender, Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)
            ' The combo does not go through the text box focus helpers, so the skin's focus
            ' colours are set on its Appearance by hand and undone in Leave.
            tb.Appearance.BackColor = ObjSkin_FORMS.TextBoxGotFocus_BackColor
            tb.Appearance.ForeColor = ObjSkin_FORMS.TextBoxGotFocus_ForeColor

            ' The legend switches to the calendar shortcut text while a date combo has focus, and
            ' txt_ALL_GotFocus switches it back.
            Me.lbl_F_options.Text = str_frmQueryPeriodTime_Foptiopns_Calendar

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Exit Sub
            ' The touch keyboard button appears only while an hour or minute box has focus, since
            ' it works on the active text box.
            Me.UltraButton_Keyboard.Visible = False

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("928312" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraCalCombo_Datum_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraCalCombo_DatumStart.Leave, UltraCalCombo_DatumEnd.Leave
        Try
            Dim tb As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo = DirectCast(sender, Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)
            tb.Appearance.BackColor = ObjSkin_FORMS.TextBoxLostFocus_BackColor
            tb.Appearance.ForeColor = ObjSkin_FORMS.TextBoxLostFocus_ForeColor

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("928313" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraCalendarInfoMain_BeforeSelectedDateRangeChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeSelectedDateRangeChangeEventArgs) Handles UltraCalendarInfo_DatumStart.BeforeSelectedDateRangeChange, UltraCalendarInfo_DatumEnd.BeforeSelectedDateRangeChange
        Try
            ' Stops the calendar from showing its own error dialog when a selection would go over
            ' its maximum day count; the selection is still handled by the calendar.
            e.DisplayMaxSelectedDaysErrorMsg = False
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("928314" & vbNewLine & ex.ToString)
        End Try
    End Sub
    'SELECT DATE DateTime
    Private Sub UltraButton_Datum_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        UltraButton_Select_DatumEnd.Click, UltraButton_Select_DatumStart.Click

        Try
            Dim tb As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            ' Each touch date button toggles the drop-down of its own combo, so a second press
            ' closes a calendar that is open.
            Select Case tb.Name
                Case "UltraButton_Select_DatumStart"
                    If UltraCalCombo_DatumStart.DroppedDown Then
                        UltraCalCombo_DatumStart.DroppedDown = False
                    Else
                        UltraCalCombo_DatumStart.DroppedDown = True
                    End If
                Case "UltraButton_Select_DatumEnd"
                    If UltraCalCombo_DatumEnd.DroppedDown Then
                        UltraCalCombo_DatumEnd.DroppedDown = False
                    Else
                        UltraCalCombo_DatumEnd.DroppedDown = True
                    End If

            End Select
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("928315" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Keyboard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    UltraButton_Keyboard.Click

        Try
            ' Relies on an hour or minute box being the active control, which matches when
            ' txt_ALL_GotFocus makes this button visible, and reuses the click handler on that
            ' box.
            Dim c As Control = Me.ActiveControl
            Dim tb As TextBox = DirectCast(c, TextBox)
            Call txt_ALL_Click(tb, Nothing)

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("928316" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_down_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click
        Try
            ' Same forward, wrapping move as the Enter and Down keys in the text boxes.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("928317" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_up_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click
        Try
            ' When a calendar combo has focus, ActiveControl is its embedded edit box, detected by
            ' type name, and its Parent gives the combo's name.
            If Me.ActiveControl.GetType.ToString = "Infragistics.Win.EmbeddableTextBoxWithUIPermissions" Then
                Dim tb As Infragistics.Win.EmbeddableTextBoxWithUIPermissions = DirectCast(Me.ActiveControl, Infragistics.Win.EmbeddableTextBoxWithUIPermissions)
                Dim ime As String = tb.Parent.Name
                Select Case ime
                    ' Mirrors the Up key in UltraCalCombo_Datum_KeyDown so the touch button and
                    ' the keyboard reach the same minute box.
                    Case "UltraCalCombo_DatumStart"
                        Call Me.txt_minute_End.Select()
                        Call Me.txt_minute_End.Focus()
                    Case "UltraCalCombo_DatumEnd"
                        Call Me.txt_minute_start.Select()
                        Call Me.txt_minute_start.Focus()
                End Select

            Else
                ' For any other active control, focus moves backward with wrapping, like the Up
                ' key in the text boxes.
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("928318" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click
        Try
            ' Moving focus first makes the box being edited lose focus and run its Validating
            ' clamp. DoEvents then lets that finish before the text is read, so CInt below sees a
            ' range-checked whole number.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            Call Application.DoEvents()

            Dim kalendar_Start As DateTime = CDate(Me.UltraCalCombo_DatumStart.Value)
            Dim kalendar_End As DateTime = CDate(UltraCalCombo_DatumEnd.Value)

            ' Only the date part of each combo value is kept, and the time comes from the boxes;
            ' for example, the same day with both at 08:00 gives 08:00:00 and 08:00:59, which
            ' passes the check.
            Me.var_SelectedDay_Start = New DateTime(kalendar_Start.Year, kalendar_Start.Month, kalendar_Start.Day, CInt(txt_hour_start.Text.Trim), CInt(txt_minute_start.Text.Trim), 0)
            Me.var_SelectedDay_End = New DateTime(kalendar_End.Year, kalendar_End.Month, kalendar_End.Day, CInt(txt_hour_End.Text.Trim), CInt(txt_minute_End.Text.Trim), 59)

            ' The two fields are already assigned before this check, so after a rejected attempt
            ' they hold the rejected values. The dialog stays open because DialogResult is not
            ' set.
            If Me.var_SelectedDay_Start > Me.var_SelectedDay_End Then
                Dim new_PopUPMessage As frm_Pub_MESSAGEBOX_TIMER = New frm_Pub_MESSAGEBOX_TIMER(str_frmQueryPeriodTime_Msg_DatesInterval, Enum_MessageBox.MSG_ERROR)
                new_PopUPMessage.ShowDialog()
                new_PopUPMessage.Dispose()
                Exit Sub
            End If

            ' Setting DialogResult closes a form shown with ShowDialog and returns OK, so the
            ' caller can then read var_SelectedDay_Start and var_SelectedDay_End.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("928319" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            ' Cancel does no validation, and the two public fields keep whatever value they held
            ' before.
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("928320" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
