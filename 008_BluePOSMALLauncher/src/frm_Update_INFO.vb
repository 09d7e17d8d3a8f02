''' <summary>
''' Modal notice that reports OK to its caller on either a key press or a click of Button_Azuriraj;
''' both paths act identically.
''' </summary>
Public Class frm_Update_INFO
    Private Sub frm_Update_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Any key confirms, not only Enter; setting DialogResult closes a form shown with
            ' ShowDialog.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button_Azuriraj_Click(sender As Object, e As EventArgs) Handles Button_Azuriraj.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception

        End Try
    End Sub
End Class
