''' <summary>
''' Settings of the program: shows the PubVar_settings_* values of mod_public (both connection
''' strings, register type, working hours for sending the daily report, demo mode) and sets them on
''' POTVRDI.
''' </summary>
Public Class frm_pub_POSTAVKE

    Private Sub frm_pub_POSTAVKE_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            txt_CONN_STRING_BLUE_POS.Text = PubVar_settings_CONN_STRING_BLUE_POS
            txt_CONN_STRING_EXTERNAL.Text = PubVar_settings_CONN_STRING_EXTERNAL
            txt_BLUE_POS_TYPE.Text = PubVar_settings_BLUE_POS_TYPE.ToString
            txt_WorkHour_IS_USED.Text = PubVar_settings_WorkHour_IS_USED.ToString
            txt_WorkHour_PERIOD_1_HOUR_START.Text = PubVar_settings_WorkHour_PERIOD_1_HOUR_START.ToString
            txt_WorkHour_PERIOD_1_HOUR_END.Text = PubVar_settings_WorkHour_PERIOD_1_HOUR_END.ToString
            txt_WorkHour_PERIOD_2_HOUR_START.Text = PubVar_settings_WorkHour_PERIOD_2_HOUR_START.ToString
            txt_WorkHour_PERIOD_2_HOUR_END.Text = PubVar_settings_WorkHour_PERIOD_2_HOUR_END.ToString
            chk_IS_DEMO.Checked = PubVar_settings_IS_DEMO
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' KeyPreview is set on the form, so these keys work while a text box has focus.
    ''' </summary>
    Private Sub frm_pub_POSTAVKE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    btn_OK_Click(Nothing, Nothing)
                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The numbers are read first, so a value that is not a whole number shows the error and
    ''' leaves every setting as it was.
    ''' </summary>
    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        Try
            Dim blue_pos_type As Integer = CInt(txt_BLUE_POS_TYPE.Text)
            Dim work_hour_is_used As Integer = CInt(txt_WorkHour_IS_USED.Text)
            Dim period_1_start As Integer = CInt(txt_WorkHour_PERIOD_1_HOUR_START.Text)
            Dim period_1_end As Integer = CInt(txt_WorkHour_PERIOD_1_HOUR_END.Text)
            Dim period_2_start As Integer = CInt(txt_WorkHour_PERIOD_2_HOUR_START.Text)
            Dim period_2_end As Integer = CInt(txt_WorkHour_PERIOD_2_HOUR_END.Text)

            PubVar_settings_CONN_STRING_BLUE_POS = txt_CONN_STRING_BLUE_POS.Text.Trim
            PubVar_settings_CONN_STRING_EXTERNAL = txt_CONN_STRING_EXTERNAL.Text.Trim
            PubVar_settings_BLUE_POS_TYPE = blue_pos_type
            PubVar_settings_WorkHour_IS_USED = work_hour_is_used
            PubVar_settings_WorkHour_PERIOD_1_HOUR_START = period_1_start
            PubVar_settings_WorkHour_PERIOD_1_HOUR_END = period_1_end
            PubVar_settings_WorkHour_PERIOD_2_HOUR_START = period_2_start
            PubVar_settings_WorkHour_PERIOD_2_HOUR_END = period_2_end
            PubVar_settings_IS_DEMO = chk_IS_DEMO.Checked

            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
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
