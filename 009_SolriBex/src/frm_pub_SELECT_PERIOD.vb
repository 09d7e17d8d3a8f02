''' <summary>
''' Modal dialog for choosing a period from two calendars. OK copies each calendar's first selected
''' day into selDate_START and selDate_END and returns DialogResult.OK. Escape or Cancel return
''' DialogResult.Cancel and change neither field. Setting DialogResult is what closes the dialog
''' when it is shown modally.
''' </summary>
Public Class frm_pub_SELECT_PERIOD

    ''' <summary>
    ''' Both fields keep Date's default value (1 January 0001) until OK is pressed, so callers
    ''' should check for an OK result before using them.
    ''' </summary>
    Public selDate_START As Date
    Public selDate_END As Date

    Public Sub New()
        InitializeComponent()
        AddHandler btn_OK.Click, AddressOf btn_OK_Click
    End Sub

    Private Sub frm_pub_SELECT_PERIOD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btn_CANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_CANCEL.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Joined in New with AddHandler: takes the first and the last day picked on the two
    ''' calendars and closes with OK.
    ''' </summary>
    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            selDate_START = MonthCalendar_START.SelectionStart
            ' The two dates are read independently. If the end calendar shows the 5th and the
            ' start calendar shows the 10th, they come back in that order.
            selDate_END = MonthCalendar_END.SelectionStart
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
