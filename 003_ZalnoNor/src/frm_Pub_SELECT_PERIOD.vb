' A modal dialog that lets the user pick a start and an end date on two calendar controls and
' hands them back through two public fields. The constructor places the start calendar eight days
' back and the end calendar on the day returned by mod_public_Get_NadnevakRada_From_DateTime for
' the current time. It then calls the active-day handlers directly, so the labels and fields match
' the calendars from the start. Later changes to a calendar's active day rewrite its label and
' field. StartOptions_DONE refuses a start later than the end and otherwise closes the dialog with
' OK. Display_GUI is public and is not called inside this class, so the caller must run it to
' apply the skin and the PC or button layout.
Option Explicit On

Imports BluePOS.mod_LOG_ERRORS
Imports BluePOS.mod_PUBLIC_FUNCTIONS

Public Class frm_Pub_SELECT_PERIOD

    ''' <summary>
    ''' Holds the start calendar's active day, written by
    ''' UltraCalendarInfo_Start_AfterActiveDayChanged. Callers should read it only after ShowDialog
    ''' returns OK, because Escape and Cancel leave whatever was last selected.
    ''' </summary>
    Public var_SelectedDay_Start As Date
    ''' <summary>
    ''' Holds the end calendar's active day, written by UltraCalendarInfo_End_AfterActiveDayChanged.
    ''' StartOptions_DONE compares it against the start before accepting.
    ''' </summary>
    Public var_SelectedDay_End As Date

    '----------------------------------------------------------------------------------------------------------------------------------------
    Public Sub New()

        Try
            ' InitializeComponent must run before SetStartupCalendarValues, which reads the
            ' calendar controls it creates.
            Call Me.InitializeComponent()
            Call SetStartupCalendarValues()

        Catch ex As Exception

            ' Each method logs its own number in the 67000 range, so a log entry shows where it
            ' failed. Exceptions are swallowed here, and the form is still returned even if setup
            ' broke halfway.
            Call mod_log_ErrorFileWrite(67000 & vbNewLine & ex.ToString)

        End Try

    End Sub

    '----------------------------------------------------------------------------------------------------------------------------------------
    Private Sub frm_adminReport_QueryPeriod_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try

            ' Texts are reloaded from the language modules on every Load.
            Call SetAllStaticStrings()

            'za pc
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' In PC mode only one calendar takes input at a time: start is enabled and focused
                ' first, and end stays disabled until Enter is pressed on start. Re-selecting the
                ' active day keeps it highlighted after the focus change.
                Me.UltraCalendar_End.Enabled = False
                Me.UltraCalendar_Start.Enabled = True
                Me.UltraCalendar_Start.Focus()
                Me.UltraCalendar_Start.Select()
                Me.UltraCalendar_Start.CalendarInfo.ActiveDay.Selected = True
            End If

        Catch ex As Exception

            Call mod_log_ErrorFileWrite(67001 & vbNewLine & ex.ToString)

        End Try

    End Sub

    '----------------------------------------------------------------------------------------------------------------------------------------
    Private Sub frm_admin_konobari_details_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            ' Setting DialogResult closes a modal form. Escape cancels without checking the dates.
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F9 Then
                ' F9 goes through the same check as the OK button, which matters in PC mode where
                ' the buttons are hidden.
                Call StartOptions_DONE()
            ElseIf e.KeyCode = Keys.F10 Then
                ' F10 and F11 open the shared calculator and calendar forms modally, and control
                ' returns here when they close.
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            End If

        Catch ex As Exception

            Call mod_log_ErrorFileWrite(67003 & vbNewLine & ex.ToString)

        End Try


    End Sub

    '----------------------------------------------------------------------------------------------------------------------------------------
    Public Sub SetAllStaticStrings()

        Try
            ' The window title and the headline share one string from mod_LANGUAGE_NEW, while the
            ' static labels use mod_LANGUAGE.
            Me.Text = mod_LANGUAGE_NEW.str_frmQueryPeriod_LblMain
            lbl_headline.Text = mod_LANGUAGE_NEW.str_frmQueryPeriod_LblMain
            lbl_stat2.Text = mod_LANGUAGE.str_frmQueryPeriod_CLblStat2
            lbl_stat3.Text = mod_LANGUAGE.str_frmQueryPeriod_CLblStat3
            lab_F_options.Text = mod_LANGUAGE.str_frmQueryPeriod_F_options

        Catch ex As Exception

            Call mod_log_ErrorFileWrite(67004 & vbNewLine & ex.ToString)

        End Try

    End Sub

    '----------------------------------------------------------------------------------------------------------------------------------------
    Public Sub Display_GUI()

        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat3)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_date_start)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_date_end)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            Call SET_GUI_FORMS_ULTRA_MONTH_MULTI(UltraCalendar_Start)
            Call SET_GUI_FORMS_ULTRA_MONTH_MULTI(UltraCalendar_End)
            Call SET_GUI_FORMS_ULTRA_CALENDAR_LOOK(UltraCalendarLookMain)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)


            ' PC mode hides OK and Cancel, shows the F-key label instead, and forces the height to
            ' 500. Other modes keep the designer height and show the buttons.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = False
                lab_F_options.Visible = True
                Me.Height = 500

            Else

                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True
                lab_F_options.Visible = False


            End If

        Catch ex As Exception

            Call mod_log_ErrorFileWrite(67005 & vbNewLine & ex.ToString)

        End Try

    End Sub

    '----------------------------------------------------------------------------------------------------------------------------------------
    Public Sub StartOptions_DONE()

        Try


            ' Only a start strictly after the end is refused, so equal values pass and a one-day
            ' period is allowed. For example, start on the 10th with end on the 9th shows the
            ' error and keeps the dialog open. Start and end both on the 10th closes with OK.
            If var_SelectedDay_Start > var_SelectedDay_End Then
                Dim objfrm_MsgBox As New frm_Pub_MESSAGEBOX_TIMER(str_frmQueryPeriod_Msg_DatesInterval, Enum_MessageBox.MSG_ERROR)
                objfrm_MsgBox.ShowDialog()
                ' Leaving before DialogResult is set keeps the dialog open so the user can correct
                ' the dates.
                Exit Sub
            End If


            ' ShowDialog returns OK to the caller, which then reads the two public fields.
            Me.DialogResult = Windows.Forms.DialogResult.OK


        Catch ex As Exception

            Call mod_log_ErrorFileWrite(67020 & vbNewLine & ex.ToString)

        End Try

    End Sub


    '----------------------------------------------------------------------------------------------------------------------------------------
    Private Sub SetStartupCalendarValues()

        Try

            ' The default start is eight days before the current moment.
            Dim DateTime_Start As Date = Now().AddDays(-8)
            Dim TempDay_START As Infragistics.Win.UltraWinSchedule.Day = Me.UltraCalendar_Start.CalendarInfo.GetDay(DateTime_Start, True)
            Me.UltraCalendar_Start.CalendarInfo.ActiveDay = TempDay_START
            Me.UltraCalendar_Start.CalendarInfo.ActiveDay.Selected = True


            ' The default end is whatever the helper returns for the current time, not Now itself.
            Dim DateTime_End As Date = mod_public_Get_NadnevakRada_From_DateTime(Now())
            Dim TempDay_END As Infragistics.Win.UltraWinSchedule.Day = Me.UltraCalendar_End.CalendarInfo.GetDay(DateTime_End, True)
            Me.UltraCalendar_End.CalendarInfo.ActiveDay = TempDay_END
            Me.UltraCalendar_End.CalendarInfo.ActiveDay.Selected = True


            ' The handlers are called directly with Nothing because their bodies use neither
            ' sender nor e. This fills both labels and fields even if setting ActiveDay raised no
            ' event. Code added to these handlers that reads e would fail on this call.
            Call UltraCalendarInfo_Start_AfterActiveDayChanged(Nothing, Nothing)
            Call UltraCalendarInfo_End_AfterActiveDayChanged(Nothing, Nothing)


        Catch ex As Exception

            Call mod_log_ErrorFileWrite(67007 & vbNewLine & ex.ToString)

        End Try

    End Sub

    '----------------------------------------------------------------------------------------------------------------------------------------
    Private Sub UltraCalendar_Start_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraCalendar_Start.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                'za pc
                If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                    ' Enter on the start calendar hands input to the end calendar in PC mode.
                    ' Enter on the end calendar sends it back, so the user can keep switching
                    ' until F9 or Escape.
                    Me.UltraCalendar_Start.Enabled = False
                    Me.UltraCalendar_End.Enabled = True
                    Me.UltraCalendar_End.Focus()
                    Me.UltraCalendar_End.Select()
                    Me.UltraCalendar_End.CalendarInfo.ActiveDay.Selected = True
                End If
            End If

        Catch ex As Exception

            Call mod_log_ErrorFileWrite(67008 & vbNewLine & ex.ToString)

        End Try

    End Sub

    '----------------------------------------------------------------------------------------------------------------------------------------
    Private Sub UltraCalendar_End_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraCalendar_End.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                'za pc
                If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                    ' This mirrors the start calendar's Enter handling, returning focus and input
                    ' to the start calendar.
                    Me.UltraCalendar_End.Enabled = False
                    Me.UltraCalendar_Start.Enabled = True
                    Me.UltraCalendar_Start.Focus()
                    Me.UltraCalendar_Start.Select()
                    Me.UltraCalendar_Start.CalendarInfo.ActiveDay.Selected = True
                End If
            End If

        Catch ex As Exception

            Call mod_log_ErrorFileWrite(67009 & vbNewLine & ex.ToString)

        End Try

    End Sub

    '----------------------------------------------------------------------------------------------------------------------------------------
    Private Sub UltraCalendarInfo_Start_AfterActiveDayChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.AfterActiveDayChangedEventArgs) Handles UltraCalendarInfo_Start.AfterActiveDayChanged

        Try

            ' The label shows the day as dd.MM.yyyy, and the field stores the Date. Both follow
            ' the active day, not the selected range.
            Me.lbl_date_start.Text = Me.UltraCalendar_Start.CalendarInfo.ActiveDay.Date.ToString("dd.MM.yyyy")
            var_SelectedDay_Start = Me.UltraCalendar_Start.CalendarInfo.ActiveDay.Date

        Catch ex As Exception

            Call mod_log_ErrorFileWrite(67010 & vbNewLine & ex.ToString)

        End Try

    End Sub


    '----------------------------------------------------------------------------------------------------------------------------------------
    Private Sub UltraCalendarInfo_End_AfterActiveDayChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.AfterActiveDayChangedEventArgs) Handles UltraCalendarInfo_End.AfterActiveDayChanged

        Try

            Me.lbl_date_end.Text = Me.UltraCalendar_End.CalendarInfo.ActiveDay.Date.ToString("dd.MM.yyyy")
            var_SelectedDay_End = Me.UltraCalendar_End.CalendarInfo.ActiveDay.Date


        Catch ex As Exception

            Call mod_log_ErrorFileWrite(67011 & vbNewLine & ex.ToString)

        End Try

    End Sub

    '----------------------------------------------------------------------------------------------------------------------------------------
    Private Sub UltraCalendarInfo_Start_BeforeSelectedDateRangeChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeSelectedDateRangeChangeEventArgs) Handles UltraCalendarInfo_Start.BeforeSelectedDateRangeChange

        Try
            ' Turns off the control's own message when a selection would exceed its maximum number
            ' of days, since the dialog uses only the active day.
            e.DisplayMaxSelectedDaysErrorMsg = False
        Catch ex As Exception

            Call mod_log_ErrorFileWrite(67012 & vbNewLine & ex.ToString)

        End Try

    End Sub

    '----------------------------------------------------------------------------------------------------------------------------------------
    Private Sub UltraCalendarInfo_End_BeforeSelectedDateRangeChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeSelectedDateRangeChangeEventArgs) Handles UltraCalendarInfo_End.BeforeSelectedDateRangeChange

        Try
            ' Same suppression as for the start calendar.
            e.DisplayMaxSelectedDaysErrorMsg = False
        Catch ex As Exception

            Call mod_log_ErrorFileWrite(67013 & vbNewLine & ex.ToString)

        End Try

    End Sub

    '----------------------------------------------------------------------------------------------------------------------------------------
    Private Sub UltraButton_OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click

        Try

            ' The OK button shares the F9 path, so both ways of confirming apply the same date
            ' check.
            Call StartOptions_DONE()

        Catch ex As Exception

            Call mod_log_ErrorFileWrite(67014 & vbNewLine & ex.ToString)

        End Try

    End Sub


    '----------------------------------------------------------------------------------------------------------------------------------------
    Private Sub UltraButton_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click

        Try

            ' Closes with Cancel. The public fields keep their last values, and callers should
            ' ignore them.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception

            Call mod_log_ErrorFileWrite(67015 & vbNewLine & ex.ToString)

        End Try

    End Sub

End Class
