' Edits a single reservation item in a modal dialog: date, hour and minute, konobar, stol, person
' name, mobile and description. The caller passes the item to SetData, which fills the controls,
' and then shows the form. OK (the button or F9) runs UpdateZaglavlje, which writes the date, time
' and free-text fields back into the same object. Konobar and stol choices are different: they are
' written into the object as soon as they are picked from a selection list, not when OK is
' pressed. The layout switches between a keyboard-driven PC mode, which uses F-key hints, and a
' touch mode with on-screen buttons and a keyboard.
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Manag_REZERVACIJA_Zaglavlje

    ''' <summary>
    ''' The item being edited. SetData assigns it and UpdateZaglavlje and both StartOption_SELECT
    ''' methods write into it. It must be set before any of those run; otherwise they fail on
    ''' Nothing, and the error is caught and logged.
    ''' </summary>
    Public CurReservationObj As cls_man_REZERVACIJA_Item

    ' data structures
    Private Konobari_LIST As cls_osn_KONOBAR_List
    Private Stolovi_LIST As cls_osn_STOL_List

    ''' <summary>
    ''' Builds the skin and the language strings first, so that every control is styled before any
    ''' value is shown. It then defaults the date and time to the current moment; SetData replaces
    ''' these values later.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()

            ' sets GUI
            Display_GUI()

            ' set stativ strings
            SetAllStaticStrings()

            ' loads data
            UltraCalCombo_Datum.Value = Now
            ' The integer Hour and Minute are implicitly converted to text. For example, 9:05
            ' shows as "9" and "5" with no leading zero, and the same happens everywhere the time
            ' boxes are filled.
            txt_hour.Text = Now.Hour
            txt_minute.Text = Now.Minute
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200100" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Form-level shortcuts: F9 acts like OK, F10 and F11 open the shared calculator and calendar
    ''' dialogs, and Escape cancels.
    ''' </summary>
    Private Sub frm_rezervation_details_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F9
                    UltraButton_OK_Click(Nothing, Nothing)
                Case Keys.F10
                    ' opens calculator
                    mod_STARTUP.memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    ' opens calendar
                    mod_STARTUP.memFrm_Calendar.ShowDialog()
                ' While the date dropdown is open, Escape is left to close the dropdown instead of
                ' cancelling the whole dialog.
                Case Keys.Escape
                    ' cancels editing
                    If UltraCalCombo_Datum.DroppedDown = False Then DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200102" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the controls from the item and keeps a reference to it rather than a copy, so later
    ''' edits change the caller's object directly.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_man_REZERVACIJA_Item)
        Try
            ' stores data
            CurReservationObj = inObj

            ' displays the data
            txt_konobar.Text = CurReservationObj.Konobar_Name
            ' Only the stol number and konobar name are displayed. The IDs remain in the object
            ' until a new selection overwrites them.
            txt_stol.Text = CurReservationObj.Stol_Number
            txt_osoba.Text = CurReservationObj.Person_Name
            txt_mob.Text = CurReservationObj.Person_Mobile
            txt_napomena.Text = CurReservationObj.Description

            ' if date time is empty, fill with the current value
            If CurReservationObj.VrijemeRezervacije.Year = 1 Then
                ' Year 1 is the year of the default Date value, so an item that never had a time
                ' assigned is shown with the current date and time instead.
                UltraCalCombo_Datum.Value = Now
                txt_hour.Text = Now.Hour
                txt_minute.Text = Now.Minute
            Else
                ' A stored time is split across the calendar for the day and the two text boxes
                ' for hour and minute. UpdateZaglavlje joins them again.
                UltraCalCombo_Datum.Value = CurReservationObj.VrijemeRezervacije
                txt_hour.Text = CurReservationObj.VrijemeRezervacije.Hour
                txt_minute.Text = CurReservationObj.VrijemeRezervacije.Minute
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200103" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The form title and the main label share the same string. The F-option labels start with the
    ''' general hint, and the focus handlers replace it per control.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            'Set the language in the form 
            Me.Text = frm_ResDetails_Main
            lbl_main.Text = frm_ResDetails_Main
            lbl_Stat_1.Text = str_PT_DATUM_REZERVACIJE
            lbl_Stat_2.Text = str_PT_VRIJEME_REZERVACIJE
            lbl_Stat_3.Text = str_PT_KONOBAR
            lbl_Stat_4.Text = str_PT_STOL
            lbl_Stat_5.Text = str_PT_NAZIV_OSOBE
            lbl_Stat_6.Text = str_PT_KONTAKT_MOB
            lbl_Stat_7.Text = str_PT_NAPOMENA
            lbl_F_options_1.Text = frm_ResDetails_Foptiopns_Rest_1
            lbl_F_options_2.Text = frm_ResDetails_Foptiopns_Rest_2

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200104" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the reservation time from the calendar day plus the hour and minute boxes, then
    ''' copies the free-text fields. If hour or minute cannot be converted, the exception is raised
    ''' before any field is assigned, so the object keeps its old values and the error is logged.
    ''' </summary>
    Public Sub UpdateZaglavlje()
        Try
            'Picks the data from the form and enters them into the data structures.
            'obtains updated date from the calendar
            Dim calendarData As Date = mod_convert_data_DB_To_APP_Get_DATE(UltraCalCombo_Datum.Value)
            ' Seconds are always 0. For example, a selected day with hour "18" and minute "30"
            ' becomes 18:30:00 on that day, and the time of day held by the calendar value itself
            ' is discarded.
            Dim new_date_time As Date = New Date(calendarData.Year, calendarData.Month, calendarData.Day, CInt(txt_hour.Text), CInt(txt_minute.Text), 0)
            CurReservationObj.VrijemeRezervacije = new_date_time

            'obtains other data
            CurReservationObj.Person_Name = txt_osoba.Text
            ' Text is copied exactly as typed, including empty strings. Konobar and stol are not
            ' handled here because the selection methods already wrote them.
            CurReservationObj.Person_Mobile = txt_mob.Text
            CurReservationObj.Description = txt_napomena.Text
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200105" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the skin to every label, text box, calendar and button. It then shows either the PC
    ''' set, which has F-key hint labels and no buttons, or the touch set, which has buttons and no
    ''' hint labels, based on the licensed program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            'Sets the back color of the current form
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            'labels
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_main)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_5)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_6)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_7)

            'textboxes
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_hour)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_minute)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_konobar)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_stol)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_osoba)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_mob)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_napomena)

            'label F options
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_2)

            'calendar
            SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(UltraCalCombo_Datum)
            SET_GUI_FORMS_ULTRA_CALENDAR_LOOK(UltraCalendarLookMain)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_Nadnevak)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Hour_PLUS)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Hour_MINUS)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Minute_PLUS)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Minute_MINUS)

            'population buttons
            SET_GUI_FORMS_ULTRA_BUTTON(btn_konobar_select)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_stol_select)

            'buttons
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' PC specific GUI
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' In PC mode, every on-screen button is hidden, including OK and Cancel.
                ' Confirming and cancelling are then done only through F9 and Escape in the form
                ' KeyDown handler.
                UltraButton_Select_Nadnevak.Visible = False
                UltraButton_Hour_PLUS.Visible = False
                UltraButton_Hour_MINUS.Visible = False
                UltraButton_Minute_PLUS.Visible = False
                UltraButton_Minute_MINUS.Visible = False
                btn_konobar_select.Visible = False
                btn_stol_select.Visible = False

                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False

                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True
            Else
                ' Touch mode shows the plus/minus, selection, navigation, keyboard, OK and Cancel
                ' buttons, and hides the F-key hints.
                UltraButton_Select_Nadnevak.Visible = True
                UltraButton_Hour_PLUS.Visible = True
                UltraButton_Hour_MINUS.Visible = True
                UltraButton_Minute_PLUS.Visible = True
                UltraButton_Minute_MINUS.Visible = True
                btn_konobar_select.Visible = True
                btn_stol_select.Visible = True

                UltraButton_Keyboard.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True

                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200106" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Filters the keys typed into the hour and minute boxes before they reach the text.
    ''' </summary>
    Private Sub txt_NUMBERS_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txt_hour.KeyPress,
        txt_minute.KeyPress
        Try
            Dim tbsender As TextBox = CType(sender, TextBox)

            ' Only letters are rejected. Digits, signs and punctuation still get through, and
            ' Validating cleans up whatever remains.
            If Char.IsLetter(e.KeyChar) = True Then
                'Handling the event is simply a matter of setting
                'e.Handled to true 
                e.Handled = True
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200108" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Normalises the hour or minute box when it loses focus, so that UpdateZaglavlje and the
    ''' plus/minus buttons can convert the text safely. The range is chosen by the control name, so
    ''' renaming either box would skip its range check.
    ''' </summary>
    Private Sub txt_NUMBERS_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_hour.Validating,
        txt_minute.Validating
        Try

            Dim tbsender As TextBox = CType(sender, TextBox)
            Dim value As Integer = 0

            Try
                ' Text that does not convert, such as "" or "1a", throws here, and the exception
                ' is swallowed on purpose; the value stays 0.
                value = CInt(tbsender.Text)
            Catch ex As Exception
            End Try

            Select Case tbsender.Name
                Case "txt_hour"
                    ' Out-of-range values reset to 0 rather than being clamped. For example, hour
                    ' "25" becomes 0, hour "-3" becomes 0, and minute "75" becomes 0.
                    If value > 23 Or value < 0 Then value = 0
                Case "txt_minute"
                    If value > 59 Or value < 0 Then value = 0
            End Select

            ' Writes back the parsed integer, which also normalises the format. For example, "07"
            ' becomes "7".
            tbsender.Text = value

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200109" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Gives the text boxes keyboard navigation: Enter and Down move forward in tab order, Up moves
    ''' back, and F4 opens the selection list for the konobar and stol boxes.
    ''' </summary>
    Private Sub txt_All_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txt_osoba.KeyDown,
        txt_napomena.KeyDown,
        txt_konobar.KeyDown,
        txt_stol.KeyDown,
        txt_hour.KeyDown, txt_minute.KeyDown, txt_mob.KeyDown
        Try
            Dim sender_txt As TextBox = CType(sender, TextBox)
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                SelectNextControl(Me.ActiveControl, False, True, True, True)
            ElseIf e.KeyCode = Keys.F4 Then
                ' F4 only acts on the two selection boxes; on any other box it does nothing.
                Select Case sender_txt.Name
                    Case "txt_konobar"
                        StartOption_SELECT_KONOBAR()
                    Case "txt_stol"
                        StartOption_SELECT_STOL()
                End Select
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200110" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' In touch mode, tapping a text box opens the on-screen keyboard for the free-text fields or
    ''' the selection list for konobar and stol. In PC mode, it does nothing.
    ''' </summary>
    Private Sub txt_ALL_Click(ByVal sender As Object, ByVal e As EventArgs) Handles txt_osoba.Click,
        txt_napomena.Click,
        txt_konobar.Click,
        txt_stol.Click, txt_mob.Click
        Try
            ' PC users type directly, so no keyboard or list pops up on a click there.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Exit Sub
            'Handles the event of the keyboard when the data is inserted in the text box
            Dim sender_txt As TextBox = CType(sender, TextBox)

            Select Case sender_txt.Name
                Case "txt_osoba"
                    'Call the touch keyboard form with the parameters and put the result into the text box
                    mod_STARTUP.memFrm_Touch_Keyboard_FULL.SetData(txt_osoba.Text, txt_osoba.MaxLength, frm_ResDetails_Keyboard_OSOBA)
                    ' The shared full keyboard form is reused for each field. SetData preloads it
                    ' with the current text, the box's MaxLength and a per-field caption, and
                    ' ShowDialog then blocks until it closes.
                    mod_STARTUP.memFrm_Touch_Keyboard_FULL.ShowDialog()
                    ' Only an OK result replaces the text; cancelling the keyboard keeps what was
                    ' there. Focus then returns to the same box.
                    If (mod_STARTUP.memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK) Then txt_osoba.Text = mod_STARTUP.memFrm_Touch_Keyboard_FULL.keyboard_string
                    txt_osoba.Select()
                    txt_osoba.Focus()
                Case "txt_mob"
                    'Call the touch keyboard form with the parameters and put the result into the text box
                    mod_STARTUP.memFrm_Touch_Keyboard_FULL.SetData(txt_mob.Text, txt_mob.MaxLength, frm_ResDetails_Keyboard_MOB)
                    mod_STARTUP.memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If (mod_STARTUP.memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK) Then txt_mob.Text = mod_STARTUP.memFrm_Touch_Keyboard_FULL.keyboard_string
                    txt_mob.Select()
                    txt_mob.Focus()
                Case "txt_napomena"
                    'Call the touch keyboard form with the parameters and put the result into the text box
                    mod_STARTUP.memFrm_Touch_Keyboard_FULL.SetData(txt_napomena.Text, txt_napomena.MaxLength, frm_ResDetails_Keyboard_NAPOMENA)
                    mod_STARTUP.memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If (mod_STARTUP.memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK) Then txt_napomena.Text = mod_STARTUP.memFrm_Touch_Keyboard_FULL.keyboard_string
                    txt_napomena.Select()
                    txt_napomena.Focus()
                Case "txt_konobar"
                    StartOption_SELECT_KONOBAR()
                Case "txt_stol"
                    StartOption_SELECT_STOL()
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200111" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the focused colour and updates the F-option hints and the keyboard button for the
    ''' box that just gained focus.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_osoba.GotFocus,
        txt_napomena.GotFocus,
        txt_konobar.GotFocus,
        txt_stol.GotFocus,
        txt_hour.GotFocus,
        txt_minute.GotFocus, txt_mob.GotFocus
        Try
            Dim sendertext As TextBox = CType(sender, TextBox)
            'colors the text box for the focused state
            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(sendertext)
            'sets the option labels for the focused text box

            lbl_F_options_1.Text = frm_Otpis_Zaglavlje_Foptiopns_Rest_1
            lbl_F_options_2.Text = frm_Otpis_Zaglavlje_Foptiopns_Rest_2

            ' In touch mode, the keyboard button appears only for the three free-text boxes. In PC
            ' mode, it stays hidden as Display_GUI set it.
            Select Case varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM
                Case Enum_PROGRAM_TYPE.PC
                Case Else
                    Select Case sendertext.Name
                        Case "txt_osoba", "txt_mob", "txt_napomena"
                            UltraButton_Keyboard.Visible = True
                        Case Else
                            UltraButton_Keyboard.Visible = False
                    End Select
            End Select

            ' The hint labels show the selection keys for konobar and stol, and the general hint
            ' for every other box.
            Select Case sendertext.Name
                Case "txt_konobar"
                    lbl_F_options_1.Text = frm_ResDetails_Foptiopns_Sel_Konobar_1
                    lbl_F_options_2.Text = frm_ResDetails_Foptiopns_Sel_Konobar_2
                Case "txt_stol"
                    lbl_F_options_1.Text = frm_ResDetails_Foptiopns_Sel_Stol_1
                    lbl_F_options_2.Text = frm_ResDetails_Foptiopns_Sel_Stol_2
                Case Else
                    lbl_F_options_1.Text = frm_ResDetails_Foptiopns_Rest_1
                    lbl_F_options_2.Text = frm_ResDetails_Foptiopns_Rest_2
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200112" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Restores the unfocused colour that Display_GUI applied initially.
    ''' </summary>
    Private Sub txt_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_osoba.LostFocus,
        txt_napomena.LostFocus,
        txt_konobar.LostFocus,
        txt_stol.LostFocus,
        txt_hour.LostFocus,
        txt_minute.LostFocus, txt_mob.LostFocus
        Try
            Dim sendertext As TextBox = CType(sender, TextBox)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(sendertext)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200113" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Keyboard navigation out of the date combo. Enter and Down go forward, and Up jumps to the
    ''' note box.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraCalCombo_Datum.KeyDown
        Try
            Dim senderCal As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo = CType(sender, Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)
            ' While the calendar is dropped down, the keys are left to the calendar itself for
            ' picking a day.
            If senderCal.DroppedDown = True Then Exit Sub

            Select Case e.KeyCode
                Case Keys.Enter
                    'When pressing the ENTER key leap to the next control
                    e.Handled = True
                    SelectNextControl(Me.ActiveControl, True, True, True, True)
                Case Keys.Down
                    'When pressing the key down, jump to the next control
                    e.Handled = True
                    SelectNextControl(Me.ActiveControl, True, True, True, True)
                ' Up goes to txt_napomena instead of the previous control in tab order.
                ' UltraButton_up_Click applies the same rule when focus is in the combo's editor.
                Case Keys.Up
                    'When pressing the key up, jump to the note control
                    e.Handled = True
                    txt_napomena.Select()
                    txt_napomena.Focus()
                Case Keys.Escape
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200114" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Gives the date combo the same focused colours and hint text as a text box. In touch mode, it
    ''' hides the keyboard button because the date is picked, not typed.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles UltraCalCombo_Datum.Enter
        Try
            Dim senderCal As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo = CType(sender, Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)
            'appearance
            senderCal.Appearance.BackColor = ObjSkin_FORMS.TextBoxGotFocus_BackColor
            senderCal.Appearance.ForeColor = ObjSkin_FORMS.TextBoxGotFocus_ForeColor

            lbl_F_options_1.Text = frm_ResDetails_Foptiopns_Calendar_1
            lbl_F_options_2.Text = frm_ResDetails_Foptiopns_Calendar_2
            'PC keyboard
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = False

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200115" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraCalCombo_Datum_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles UltraCalCombo_Datum.Leave
        Try
            Dim senderCal As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo = CType(sender, Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)
            'appearance
            senderCal.Appearance.BackColor = ObjSkin_FORMS.TextBoxLostFocus_BackColor
            senderCal.Appearance.ForeColor = ObjSkin_FORMS.TextBoxLostFocus_ForeColor

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200116" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Stops the calendar from showing its built-in message when a selection would exceed the
    ''' maximum number of selected days.
    ''' </summary>
    Private Sub UltraCalendarInfoMain_BeforeSelectedDateRangeChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeSelectedDateRangeChangeEventArgs) Handles UltraCalendarInfo_Main.BeforeSelectedDateRangeChange
        Try
            e.DisplayMaxSelectedDaysErrorMsg = False
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200117" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Commits the edits and closes the dialog with OK. F9 reaches this code with sender and e set
    ''' to Nothing, which the method never reads.
    ''' </summary>
    Private Sub UltraButton_OK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UltraButton_OK.Click
        Try
            ' Moving focus away from the active box raises its Validating event. The hour or
            ' minute the user just typed is therefore normalised before UpdateZaglavlje reads it.
            ' DoEvents lets those pending events run first.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            Me.Refresh()
            Application.DoEvents()

            'UPDATE
            UpdateZaglavlje()
            ' Setting DialogResult on a form shown with ShowDialog closes it. The caller then
            ' reads CurReservationObj.
            DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200118" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Steps the hour or minute by one with wrap-around, and chooses the field from the button
    ''' name. Focus moves to the changed box so its colours and hints follow.
    ''' </summary>
    Private Sub UltraButton_PLUS_MINUS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UltraButton_Hour_PLUS.Click,
        UltraButton_Hour_MINUS.Click, UltraButton_Minute_PLUS.Click,
        UltraButton_Minute_MINUS.Click
        Try
            Dim send_but As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Dim value As Integer = 0
            Select Case send_but.Name
                Case "UltraButton_Hour_PLUS"
                    value = CInt(txt_hour.Text)
                    value = value + 1
                    ' For example, hour 23 plus 1 wraps to 0, and 0 minus 1 wraps to 23. Minutes
                    ' wrap in the same way between 59 and 0. If the box holds text that does not
                    ' convert, CInt throws and the error is logged with the box unchanged.
                    If value > 23 Then value = 0
                    txt_hour.Text = value
                    txt_hour.Select()
                    txt_hour.Focus()
                Case "UltraButton_Hour_MINUS"
                    value = CInt(txt_hour.Text)
                    value = value - 1
                    If value < 0 Then value = 23
                    txt_hour.Text = value
                    txt_hour.Select()
                    txt_hour.Focus()
                Case "UltraButton_Minute_PLUS"
                    value = CInt(txt_minute.Text)
                    value = value + 1
                    If value > 59 Then value = 0
                    txt_minute.Text = value
                    txt_minute.Select()
                    txt_minute.Focus()
                Case "UltraButton_Minute_MINUS"
                    value = CInt(txt_minute.Text)
                    value = value - 1
                    If value < 0 Then value = 59
                    txt_minute.Text = value
                    txt_minute.Select()
                    txt_minute.Focus()
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200119" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_Cancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200120" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the calendar dropdown, or closes it if it is already open, so that touch users can
    ''' pick a day without a keyboard.
    ''' </summary>
    Private Sub UltraButton_Datum_ALL_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UltraButton_Select_Nadnevak.Click
        Try
            Dim sendbut As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case sendbut.Name
                Case "UltraButton_Select_Nadnevak"
                    If UltraCalCombo_Datum.DroppedDown = True Then UltraCalCombo_Datum.DroppedDown = False Else UltraCalCombo_Datum.DroppedDown = True
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200121" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub btn_konobar_select_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_konobar_select.Click
        Try
            StartOption_SELECT_KONOBAR()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200122" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub btn_stol_select_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_stol_select.Click
        Try
            StartOption_SELECT_STOL()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200123" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the on-screen keyboard for the focused box by routing it through the click handler. If
    ''' the active control is not a TextBox, the cast throws and the error is logged.
    ''' </summary>
    Private Sub UltraButton_Keyboard_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UltraButton_Keyboard.Click
        Try
            Dim cControl As Control = Me.ActiveControl
            Dim outTextBox As TextBox = CType(cControl, TextBox)
            txt_ALL_Click(outTextBox, Nothing)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200124" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_down_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UltraButton_down.Click
        Try
            SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200125" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Moves focus back one control. When the date combo's inner editor has focus, it jumps to
    ''' txt_napomena instead, matching the combo's own Up key.
    ''' </summary>
    Private Sub UltraButton_up_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UltraButton_up.Click
        Try
            ' While editing, the calendar combo's active control is an embedded Infragistics text
            ' box whose parent is the combo. It is recognised by its type name so that Parent.Name
            ' can be checked.
            If Me.ActiveControl.GetType.ToString = "Infragistics.Win.EmbeddableTextBoxWithUIPermissions" Then
                Dim outCont As Infragistics.Win.EmbeddableTextBoxWithUIPermissions = CType(Me.ActiveControl, Infragistics.Win.EmbeddableTextBoxWithUIPermissions)
                Select Case outCont.Parent.Name
                    Case "UltraCalCombo_Datum"
                        txt_napomena.Select()
                        txt_napomena.Focus()
                End Select
            Else
                SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200126" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the konobar list in a new selection form and, on OK, copies the chosen row's ID, name
    ''' and code into the reservation. The change happens immediately, so cancelling the main dialog
    ''' afterwards does not undo it.
    ''' </summary>
    Public Sub StartOption_SELECT_KONOBAR()
        Try
            ' create konobari table if null
            If Konobari_LIST Is Nothing Then Konobari_LIST = var_DatabaseObject.DBase_Get_KONOBAR_LISTA(True)

            ' prepares the selection form
            Dim frmKonobar As New frm_Pub_LIST_SELECT_MEDIUM
            ' Tells the shared medium selection form which kind of list it is displaying.
            frmKonobar.enum_FormSelectMedData = Enum_SelectListMedium.KONOBARI

            ' sets data
            frmKonobar.SetData(Konobari_LIST.Lista_DView)

            ' displays the form
            frmKonobar.ShowDialog()
            ' Repaints this form and processes pending messages once the modal list has closed.
            Me.Refresh()
            Application.DoEvents()

            ' Updates the retrieved value
            If frmKonobar.DialogResult = Windows.Forms.DialogResult.OK Then
                ' stores row values
                CurReservationObj.Konobar_ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(frmKonobar.sel_Row.Cells("kn_id_pk").Value))
                ' The column names must match the konobar list returned by the database layer.
                ' Each value goes through the DB-to-app converters before being stored.
                CurReservationObj.Konobar_Name = mod_convert_data_DB_To_APP_Get_TEXT(frmKonobar.sel_Row.Cells("kn_name").Value)
                CurReservationObj.Konobar_Sifra = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(frmKonobar.sel_Row.Cells("kn_sifra").Value))

                ' show data
                txt_konobar.Text = mod_convert_data_DB_To_APP_Get_TEXT(frmKonobar.sel_Row.Cells("kn_name").Value)
            End If
            ' A new selection form is created for each call and disposed here. Only the list data
            ' is cached between calls.
            frmKonobar.Dispose()
            txt_konobar.Select()
            txt_konobar.Select()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200127" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as the konobar selection, but for stol. The chosen row's ID and number are written
    ''' into the reservation immediately.
    ''' </summary>
    Public Sub StartOption_SELECT_STOL()
        Try
            ' create table if null
            If Stolovi_LIST Is Nothing Then
                ' The stol list object is assembled here from a freshly loaded DataTable. Its
                ' DefaultView is the view handed to the selection form, and it is reused on later
                ' calls.
                Stolovi_LIST = New cls_osn_STOL_List
                Stolovi_LIST.Lista_DTable = var_DatabaseObject.DBase_Get_STOLOVI_LISTA(False, -1) ' All Stolovi
                Stolovi_LIST.Lista_DView = Stolovi_LIST.Lista_DTable.DefaultView
            End If

            ' prepare selection form
            Dim frmStol As New frm_Pub_LIST_SELECT_MEDIUM
            frmStol.enum_FormSelectMedData = Enum_SelectListMedium.STOLOVI

            ' sets data
            frmStol.SetData(Stolovi_LIST.Lista_DView)

            ' Displays the form
            frmStol.ShowDialog()
            Me.Refresh()
            Application.DoEvents()

            ' Updates the retrieved value
            If frmStol.DialogResult = Windows.Forms.DialogResult.OK Then
                ' stores the row values
                CurReservationObj.Stol_ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(frmStol.sel_Row.Cells("st_id_pk").Value))
                ' The name column is read through the integer converter and then turned into text.
                ' For example, a stored value of 12 is kept as "12".
                CurReservationObj.Stol_Number = CStr(mod_convert_data_DB_To_APP_Get_INTEGER(frmStol.sel_Row.Cells("st_name").Value))

                ' show data
                txt_stol.Text = mod_convert_data_DB_To_APP_Get_INTEGER(frmStol.sel_Row.Cells("st_name").Value)
            End If
            ' The selection form is disposed, and focus returns to the stol box so navigation
            ' continues from there.
            frmStol.Dispose()
            txt_stol.Select()
            txt_stol.Focus()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("47200128" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
