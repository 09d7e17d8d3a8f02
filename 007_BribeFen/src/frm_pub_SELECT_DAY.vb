Public Class frm_pub_SELECT_DAY
    ''' <summary>
    ''' Starts as the form's creation time; Cancel leaves it unchanged.
    ''' </summary>
    Public selDate As DateTime = Now

    Public Sub New()
        InitializeComponent()
        AddHandler btn_OK.Click, AddressOf btn_OK_Click
    End Sub

    Private Sub btn_CANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_CANCEL.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Joined in New with AddHandler: takes the day picked on the calendar and closes with OK.
    ''' </summary>
    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            selDate = MonthCalendarMain.SelectionStart
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
