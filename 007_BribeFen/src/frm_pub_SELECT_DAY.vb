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

End Class
