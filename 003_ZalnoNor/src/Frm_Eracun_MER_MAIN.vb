' Behaves as a cancel-only dialog: the Escape key and the Cancel button both set DialogResult to
' Cancel, and resizing keeps panel_main centred in the form. Each handler catches its own
' exceptions and writes them to the error log with a distinct numeric code.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Newtonsoft.Json

Public Class Frm_Eracun_MER_MAIN

    Private Sub Frm_Eracun_Eposlovanje_MAIN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Setting DialogResult closes a form shown with ShowDialog and returns Cancel to the
            ' caller.
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("548600800" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Frm_Eracun_Eposlovanje_MAIN_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            Dim aLength, aWidth As Integer
            ' Half the spare space on each axis centres the panel, e.g. width 1000 with panel 600
            ' gives x = 200; a panel wider than the form gives a negative offset.
            aWidth = CInt((Me.Width - Me.panel_main.Width) / 2)
            aLength = CInt((Me.Height - Me.panel_main.Height) / 2)
            Me.panel_main.Location = New Point(aWidth, aLength)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("548600801" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            ' Unlike the other handlers, this one also shows the error message before logging.
            Dim msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_QUESTION)
            msg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("548600804" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
