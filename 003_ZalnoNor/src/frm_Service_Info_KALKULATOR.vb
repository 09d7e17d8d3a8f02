''' <summary>
''' Shows a calculator dialog that clears itself and sets its caption when loaded. It maps keyboard
''' keys onto calculator buttons and closes with OK on Escape, or with Cancel from its button. Skin
''' and layout come from the public Display_GUI, which nothing in this class calls, so the caller
''' must run it. Every handler catches its own exceptions and logs them with a distinct numeric code
''' followed by the exception text, so no failure reaches the caller.
''' </summary>
Public Class frm_Service_Info_KALKULATOR


    Private Sub frm_User_Calculator_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Focus goes to the calculator first so that later keys reach its KeyPress and KeyDown
            ' handlers.
            UltraCalculator1.Select()
            UltraCalculator1.Focus()
            ' Pushing CE and then C clears both the current entry and any pending operation, so
            ' each opening starts from zero.
            UltraCalculator1.PushButton("CE")
            UltraCalculator1.PushButton("C")

            SetAllStaticStrings()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("453001" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetAllStaticStrings()
        Try
            Text = str_frmCalculator_Caption

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("453003" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraCalculator1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles UltraCalculator1.KeyPress

        Try
            ' Upper-casing lets lowercase c and e work as well. Unlisted keys such as digits are
            ' left unhandled and reach the calculator normally.
            Dim key As Char = Char.ToUpper(e.KeyChar)

            If key = Convert.ToChar("*") Then
                UltraCalculator1.PushButton("*")
                ' Setting Handled stops the control's own processing of the character, so the key
                ' does not act twice.
                e.Handled = True
            ElseIf key = Convert.ToChar("+") Then
                UltraCalculator1.PushButton("+")
                e.Handled = True
            ElseIf key = Convert.ToChar("-") Then
                UltraCalculator1.PushButton("-")
                e.Handled = True
            ElseIf key = Convert.ToChar("/") Then
                UltraCalculator1.PushButton("/")
                e.Handled = True
            ElseIf key = Convert.ToChar("C") Then
                UltraCalculator1.PushButton("C")
                e.Handled = True
            ElseIf key = Convert.ToChar("E") Then
                ' E clears only the current entry, while C clears everything.
                UltraCalculator1.PushButton("CE")
                e.Handled = True
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("453004" & ControlChars.NewLine & ex.ToString)
        End Try


    End Sub

    Private Sub UltraCalculator1_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraCalculator1.KeyDown

        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    UltraCalculator1.PushButton("=")
                    e.Handled = True
                Case Keys.Escape
                    ' Assigning DialogResult closes a modal form, so Escape ends the dialog with
                    ' OK rather than Cancel.
                    DialogResult = DialogResult.OK
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("453005" & ControlChars.NewLine & ex.ToString)
        End Try

    End Sub

    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("453006" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    Public Sub Display_GUI()
        Try
            BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' On the PC program type the Cancel button is hidden and the calculator is made
            ' taller; otherwise the button shows and the calculator is shorter.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Cancel.Visible = False
                UltraCalculator1.Height = 562
            Else
                UltraButton_Cancel.Visible = True
                UltraCalculator1.Height = 494
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("453007" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

End Class
