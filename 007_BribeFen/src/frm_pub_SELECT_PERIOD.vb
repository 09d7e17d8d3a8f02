Public Class frm_pub_SELECT_PERIOD
    ''' <summary>
    ''' Both stay DateTime.MinValue until assigned, so Cancel leaves them at that value.
    ''' </summary>
    Public selDate_START As DateTime
    Public selDate_END As DateTime

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler btn_OK.Click, AddressOf btn_OK_Click
    End Sub

    Private Sub btn_CANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_CANCEL.Click
        Try
            ' Closes a modal dialog, and ShowDialog then returns Cancel.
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
            selDate_END = MonthCalendar_END.SelectionStart
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
