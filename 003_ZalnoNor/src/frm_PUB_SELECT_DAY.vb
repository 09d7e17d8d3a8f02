''' <summary>
''' A modal day picker: on construction the calendar's active day is set from
''' mod_public_Get_NadnevakRada_From_DateTime(Now), and each later change of active day copies that
''' date into var_SelectedDay and lbl_date. The caller shows the form, checks DialogResult and reads
''' var_SelectedDay. Enter on the calendar or the OK button closes with OK, while Escape or the
''' Cancel button closes with Cancel. Display_GUI applies skin styling and, depending on program
''' type, shows either the F-key hint label or the OK/Cancel buttons. Each handler logs its
''' exception with its own numeric code and does not rethrow it.
''' </summary>
Public Class frm_Pub_SELECT_DAY


    ''' <summary>
    ''' Holds the last active day even after Cancel, so callers must check DialogResult before
    ''' trusting it.
    ''' </summary>
    Public var_SelectedDay As DateTime


#Region "MAIN INIT DISPOSE FUNCTIONS"
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        Try
            InitializeComponent()

            '### SETUP GUI CALENDAR COMPONENT & SET START VALUES
            SetStartupCalendarValues()

            ' Add any initialization after the InitializeComponent() call.
        Catch ex As Exception

            ' The error is only logged, so the form is still created, possibly with an
            ' uninitialised calendar and a default var_SelectedDay.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("65000" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Load sets only the language texts; colours and layout come from Display_GUI, which this
    ''' handler does not call.
    ''' </summary>
    Private Sub frm_adminReport_QueryDay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '############## SET STATIC STRINGS WITH LANGUAGE SUPPORT
            SetAllStaticStrings()


        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("65001" & vbNewLine & ex.ToString)

        End Try

    End Sub

#End Region

#Region "EVENT KEY_DOWN"
    Private Sub frm_adminReport_QueryDay_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            ' Assigning DialogResult on a modally shown form closes it; F10 and F11 instead open a
            ' further modal dialog on top and leave this form open.
            If e.KeyCode = Keys.Escape Then
                DialogResult = System.Windows.Forms.DialogResult.Cancel

            ElseIf e.KeyCode = Keys.F10 Then
                'LOADS CALCULATOR
                memFrm_Calculator.ShowDialog()

            ElseIf e.KeyCode = Keys.F11 Then
                'LOADS CALENDAR
                memFrm_Calendar.ShowDialog()

            End If

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("65003" & vbNewLine & ex.ToString)

        End Try

    End Sub
#End Region

#Region "SET ALL LABLES AND GUI COMPONENTS"

    'set static strings
    Public Sub SetAllStaticStrings()
        Try
            'Global
            Me.lab_F_options.Text = mod_LANGUAGE.str_frmQueryDay_F_options

            Me.Text = mod_LANGUAGE_NEW.str_frmQueryDay_LblMain
            Me.lbl_headline.Text = mod_LANGUAGE_NEW.str_frmQueryDay_LblMain

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("65004" & vbNewLine & ex.ToString)
        End Try
    End Sub


    'set graphic user interface
    Public Sub Display_GUI()
        Try
            'background color
            Me.BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor

            'HEADLINE
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_headline)
            'LABEL MAIN
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_date)
            'LABEL MAIN F_OPTIONS
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options)

            'CALENDAR
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_MONTH_MULTI(Me.UltraCalendarMain)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_CALENDAR_LOOK(Me.UltraCalendarLookMain)

            'BUTTONS
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_OK)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)


            'decide if portrait or landscape view
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                '############ PC - PORTRAIT MODE

                '- OK CANCEL BUTTON
                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.lab_F_options.Visible = True

                Me.Height = 500

            Else
                '############# TCP TERMINAL - LANDSCAP MODE

                '- OK CANCEL BUTTON
                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.lab_F_options.Visible = False

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("65005" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "SET CALENDAR START VALUES"
    Public Sub SetStartupCalendarValues()
        Try

            ' The start day is whatever this function derives from the current time, not
            ' necessarily today's calendar date.
            Dim var_selectedCalDay As DateTime = mod_PUBLIC_FUNCTIONS.mod_public_Get_NadnevakRada_From_DateTime(Now)
            ' The Day object for the start date is fetched from the calendar info so it can become
            ' the active day.
            Dim calday As Infragistics.Win.UltraWinSchedule.Day = Me.UltraCalendarMain.CalendarInfo.GetDay(var_selectedCalDay, True)
            Me.UltraCalendarMain.CalendarInfo.ActiveDay = calday

            Me.UltraCalendarMain.CalendarInfo.ActiveDay.Selected = True
            ' The handler is called directly so that lbl_date and var_SelectedDay are filled
            ' before the form is shown; it ignores its arguments, so Nothing is acceptable.
            UltraCalendarInfoMain_AfterActiveDayChanged(Nothing, Nothing)


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("65007" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "EVENT CALENDAR SELECTOR"
    Private Sub UltraCalendar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraCalendarMain.KeyDown
        Try
            'On KEY_DOWN ENTER = select day and return
            If e.KeyCode = Keys.Enter Then

                ' The date shows as two-digit day, two-digit month and four-digit year separated
                ' by dots, so the same label format is kept as in the active-day handler.
                Me.lbl_date.Text = Me.UltraCalendarMain.CalendarInfo.ActiveDay.Date.ToString("dd.MM.yyyy")
                var_SelectedDay = Me.UltraCalendarMain.CalendarInfo.ActiveDay.Date

                'EXIT PROCEDURE
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("65008" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub UltraCalendarInfoMain_AfterActiveDayChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinSchedule.AfterActiveDayChangedEventArgs) Handles UltraCalendarInfoMain.AfterActiveDayChanged
        Try

            Me.lbl_date.Text = Me.UltraCalendarMain.CalendarInfo.ActiveDay.Date.ToString("dd.MM.yyyy")
            var_SelectedDay = Me.UltraCalendarMain.CalendarInfo.ActiveDay.Date

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("65009" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub UltraCalendarInfoMain_BeforeSelectedDateRangeChange(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeSelectedDateRangeChangeEventArgs) Handles UltraCalendarInfoMain.BeforeSelectedDateRangeChange
        Try
            ' Suppresses the calendar's built-in message when a selection exceeds the maximum
            ' number of selected days.
            e.DisplayMaxSelectedDaysErrorMsg = False
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("65010" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "EVENT OK CANCEL BUTTON"

    Private Sub UltraButton_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click
        Try
            ' OK does not re-read the calendar; it returns whatever the active-day handler last
            ' stored in var_SelectedDay.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("65011" & vbNewLine & ex.ToString)

        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            ' Cancel leaves var_SelectedDay unchanged, so it still holds the last viewed day.
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("65012" & vbNewLine & ex.ToString)

        End Try
    End Sub
#End Region

End Class
