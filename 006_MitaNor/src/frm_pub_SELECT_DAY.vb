''' <summary>
''' Shows a calendar dialog for picking one day and returns the choice through var_SelectedDay. The
''' constructor stores the start date, styles the controls, then makes that date the active,
''' selected day and runs the active-day handler directly, so the label and the field match from the
''' start. Each later change of active day rewrites both. OK, Cancel, Enter and Escape only set
''' DialogResult, and each method shows its own exceptions in a message box rather than passing them
''' on.
''' </summary>
Public Class frm_pub_SELECT_DAY
    ''' <summary>
    ''' Starts as the constructor's date and is overwritten with the calendar's active day on every
    ''' change, even when the dialog ends in Cancel.
    ''' </summary>
    Public var_SelectedDay As Date

    ''' <summary>
    ''' InitializeComponent must run first so the calendar exists, and the field must be set before
    ''' SetStartupCalendarValues, which reads it.
    ''' </summary>
    Public Sub New(ByVal in_startDate As Date)

        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            var_SelectedDay = in_startDate

            'Set_GUI_Controls
            Call SetStartupCalendarValues()

            'show forms in specific style
            Call Display_GUI()

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frm_pub_SELECT_DAY_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            Select Case e.KeyCode
                Case Keys.Enter
                    ' Reuses the OK handler, which ignores its arguments, so Enter confirms the
                    ' day currently held in var_SelectedDay.
                    btn_OK_Click(Nothing, Nothing)
                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '*****************VISUAL PART *****************
    Public Sub Display_GUI()
        Try
            Call SET_GUI_FORMS_ULTRA_MONTH_MULTI(UltraCalendarMain)
            Call SET_GUI_FORMS_ULTRA_CALENDAR_LOOK(UltraCalendarLookMain)

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '**********************************************

    Public Sub SetStartupCalendarValues()
        Try

            Dim tempDay As Infragistics.Win.UltraWinSchedule.Day

            tempDay = UltraCalendarMain.CalendarInfo.GetDay(var_SelectedDay, True)
            UltraCalendarMain.CalendarInfo.ActiveDay = tempDay
            UltraCalendarMain.CalendarInfo.ActiveDay.Selected = True

            ' Called directly so the label and field are filled at startup without relying on the
            ' event firing; the handler reads neither argument.
            Call UltraCalendarInfoMain_AfterActiveDayChanged(Nothing, Nothing)

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub UltraCalendarInfoMain_AfterActiveDayChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.AfterActiveDayChangedEventArgs) Handles UltraCalendarInfoMain.AfterActiveDayChanged
        Try

            ' Shows the day with a two-digit day and month and a four-digit year, separated by
            ' dots.
            lbl_date.Text = UltraCalendarMain.CalendarInfo.ActiveDay.Date.ToString("dd.MM.yyyy")
            var_SelectedDay = UltraCalendarMain.CalendarInfo.ActiveDay.Date


        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub UltraCalendarInfoMain_BeforeSelectedDateRangeChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeSelectedDateRangeChangeEventArgs) Handles UltraCalendarInfoMain.BeforeSelectedDateRangeChange
        Try

            ' Stops the control from showing its own message when a selection would exceed its
            ' maximum number of selected days.
            e.DisplayMaxSelectedDaysErrorMsg = False

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btn_CANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_CANCEL.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
