''' <summary>
''' Number entry dialog of the PC (keyboard) program type, which mod_INPUT opens as
''' New frm_Input_NUMBER(description, current value, Enum_InsertNumber) and reads newValue from
''' after OK. Held nowhere in the tree; written from its callers (mod_INPUT and 003's forms) with
''' only the names 002 and 003 both hold, so either part can build it.
''' </summary>
Public Class frm_Input_NUMBER
    Inherits System.Windows.Forms.Form

    Public newValue As Double = 0

    Friend WithEvents lbl_description As New Label
    Friend WithEvents txt_value As New TextBox
    Friend WithEvents btn_OK As New Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_cancel As New Infragistics.Win.Misc.UltraButton

    Private var_NumberType As Enum_InsertNumber

    Public Sub New(ByVal in_Description As String, ByVal in_Value As Double, ByVal in_NumberType As Enum_InsertNumber)
        Try
            var_NumberType = in_NumberType

            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.StartPosition = FormStartPosition.CenterScreen
            Me.ClientSize = New Size(420, 130)
            Me.KeyPreview = True
            Me.Text = in_Description

            lbl_description.SetBounds(12, 10, 396, 24)
            txt_value.SetBounds(12, 40, 396, 24)
            btn_OK.SetBounds(212, 80, 96, 36)
            btn_cancel.SetBounds(312, 80, 96, 36)
            btn_OK.Text = "OK"
            btn_cancel.Text = "X"
            Me.Controls.AddRange(New Control() {lbl_description, txt_value, btn_OK, btn_cancel})

            lbl_description.Text = in_Description
            txt_value.TextAlign = HorizontalAlignment.Right
            txt_value.Text = in_Value.ToString

            Me.BackColor = ObjSkin_FORMS.MsgBox_BackColor
            lbl_description.ForeColor = ObjSkin_FORMS.MsgBox_Info_ForeColor
            SET_GUI_FORMS_ULTRA_BUTTON(btn_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_cancel)
        Catch ex As Exception
            mod_log_ErrorFileWrite("901050001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Input_NUMBER_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            btn_OK_Click(Nothing, Nothing)
        ElseIf e.KeyCode = Keys.Escape Then
            btn_cancel_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' A value that is no number keeps the dialog open; the callers round what they take.
    ''' </summary>
    Private Sub btn_OK_Click(sender As Object, e As EventArgs) Handles btn_OK.Click
        Dim value As Double
        If Double.TryParse(txt_value.Text.Trim, value) Then
            newValue = value
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Dim frm_msg As New frm_Pub_MESSAGEBOX(frm_keyboard_num_msgbox_Error_NotNumber, Enum_MessageBox.MSG_ERROR)
            frm_msg.ShowDialog()
        End If
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
