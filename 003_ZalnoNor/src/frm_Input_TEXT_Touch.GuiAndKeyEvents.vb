' Provides a touch-screen text entry dialog. On-screen key buttons edit the text box text_keyboard
' at its caret. OK or Enter stores the trimmed text in keyboard_string and closes with
' DialogResult.OK, while Cancel or Escape closes with Cancel. Display_GUI applies the skin colours
' and passes the buttons to the skin helpers; Set_Keyborard_Standard fills the digit, punctuation
' and edit-key captions, and the two CROATIAN methods fill the letter captions. The character keys
' share one handler that inserts the clicked button's current Text, so the caps-lock button
' changes what they type by swapping captions. Each handler catches its own exceptions and writes
' them to the error log with a fixed code instead of letting them propagate.
Partial Public Class frm_Input_TEXT_Touch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies the ObjSkin_FORMS colours to the form, the label and the text box. It then hands
    ''' each button to a skin helper; an exception part-way leaves the remaining buttons unstyled
    ''' and is only logged.
    ''' </summary>
    Public Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_VK_BackColor

            lbl_description.ForeColor = ObjSkin_FORMS.Btn_VK_Label_ForeColor

            Me.text_keyboard.ForeColor = ObjSkin_FORMS.Btn_VK_TextBox_ForeColor
            Me.text_keyboard.BackColor = ObjSkin_FORMS.Btn_VK_TextBox_BackColor

            ' The on-screen keys, including the edit and caps-lock keys, go through the keyboard
            ' helper. OK, Cancel and Clear at the end go through the general button helper
            ' instead.
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_Excl)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_1)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_2)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_3)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_4)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_5)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_6)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_7)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_8)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_9)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_0)

            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_MINUS)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_QUESTION)

            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_Q)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_W)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_E)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_R)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_T)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_Z)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_U)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_I)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_O)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_P)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_CHH)

            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_A)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_S)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_D)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_F)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_G)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_H)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_J)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_K)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_L)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_CH)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_ZH)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_MIN)

            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_Y)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_X)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_C)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_V)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_B)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_N)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_M)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_SH)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_DH)

            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_PLUS)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_TWOPOINTS)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_SPACE)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_POINT)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_LIMITER)

            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_BACKSPACE)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_DEL)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_ENTER)

            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_CAPSLOCK)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_RIGHT)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_LEFT)

            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_monkey)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_slash)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_backslash)


            SET_GUI_FORMS_ULTRA_BUTTON(btn_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_text_clear)


        Catch ex As Exception
            mod_log_ErrorFileWrite("901030006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Enter and Escape from a physical keyboard reach the same code as the OK and Cancel buttons.
    ''' Nothing is passed for sender and args because neither handler reads them.
    ''' </summary>
    Private Sub text_keyboard_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles text_keyboard.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                btn_OK_Click(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.Escape Then
                btn_cancel_Click(Nothing, Nothing)
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("6565742305" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        Try
            ' Trim removes leading and trailing whitespace only, so "  ab c " is stored as "ab c".
            ' The result is stored before DialogResult is set, so it is already in place when the
            ' dialog returns.
            keyboard_string = Me.text_keyboard.Text.Trim
            ' On a form shown with ShowDialog, assigning a DialogResult other than None closes the
            ' form and returns that value to the caller.
            Me.DialogResult = Windows.Forms.DialogResult.OK


        Catch ex As Exception
            mod_log_ErrorFileWrite("901030007" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Try
            ' keyboard_string is not touched here, so it keeps whatever value it held before.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_log_ErrorFileWrite("901030008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub btn_text_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_text_clear.Click
        Try
            ' Empties only the text box; keyboard_string and DialogResult are unchanged until OK
            ' or Cancel.
            Me.text_keyboard.Clear()

        Catch ex As Exception
            mod_log_ErrorFileWrite("901030009" & vbNewLine & ex.ToString)
        End Try
    End Sub


#Region "button keyboard click"

    ''' <summary>
    ''' Sets the captions of the keys whose text does not depend on caps lock. For the character
    ''' keys, the caption is exactly what the shared handler inserts.
    ''' </summary>
    Public Sub Set_Keyborard_Standard()
        btn_key_Excl.Text = "!"

        btn_key_1.Text = "1"
        btn_key_2.Text = "2"
        btn_key_3.Text = "3"
        btn_key_4.Text = "4"
        btn_key_5.Text = "5"
        btn_key_6.Text = "6"
        btn_key_7.Text = "7"
        btn_key_8.Text = "8"
        btn_key_9.Text = "9"
        btn_key_0.Text = "0"

        btn_key_MINUS.Text = "-"
        btn_key_BACKSPACE.Text = ""
        btn_key_QUESTION.Text = "?"
        btn_key_DEL.Text = "DEL"

        btn_key_ENTER.Text = "ENTER"

        btn_key_MIN.Text = "'"


        btn_key_PLUS.Text = "+"

        btn_key_LEFT.Text = ""
        btn_key_RIGHT.Text = ""

        btn_key_TWOPOINTS.Text = ":"
        ' The space key's caption is a single space, so pressing it inserts a space like any other
        ' character key.
        btn_key_SPACE.Text = " "
        btn_key_POINT.Text = "."
        btn_key_LIMITER.Text = ","

        ' These captions replace the empty ones assigned above. BACKSPACE, LEFT and RIGHT have
        ' their own handlers, so their captions are only labels and are never inserted.
        btn_key_BACKSPACE.Text = "<---"
        btn_key_LEFT.Text = "<-"
        btn_key_RIGHT.Text = "->"

        btn_key_monkey.Text = "@"
        btn_key_slash.Text = "/"
        btn_key_backslash.Text = "\"
    End Sub
    ''' <summary>
    ''' Upper-case letter captions. Each is a single character, which keeps the shared handler's
    ''' one-step caret advance correct.
    ''' </summary>
    Public Sub Set_Keyborard_CROATIAN_BigLetters()

        btn_key_Q.Text = "Q"
        btn_key_W.Text = "W"
        btn_key_E.Text = "E"
        btn_key_R.Text = "R"
        btn_key_T.Text = "T"
        btn_key_Z.Text = "Z"
        btn_key_U.Text = "U"
        btn_key_I.Text = "I"
        btn_key_O.Text = "O"
        btn_key_P.Text = "P"
        btn_key_CHH.Text = "Č"

        btn_key_A.Text = "A"
        btn_key_S.Text = "S"
        btn_key_D.Text = "D"
        btn_key_F.Text = "F"
        btn_key_G.Text = "G"
        btn_key_H.Text = "H"
        btn_key_J.Text = "J"
        btn_key_K.Text = "K"
        btn_key_L.Text = "L"
        btn_key_CH.Text = "Ć"
        btn_key_ZH.Text = "Ž"

        btn_key_Y.Text = "Y"
        btn_key_X.Text = "X"
        btn_key_C.Text = "C"
        btn_key_V.Text = "V"
        btn_key_B.Text = "B"
        btn_key_N.Text = "N"
        btn_key_M.Text = "M"
        btn_key_SH.Text = "Š"
        btn_key_DH.Text = "Đ"
    End Sub
    ''' <summary>
    ''' Lower-case set for the same buttons as the upper-case method, so toggling swaps every letter
    ''' key and leaves the digits and punctuation as they are.
    ''' </summary>
    Public Sub Set_Keyborard_CROATIAN_SmallLetters()

        btn_key_Q.Text = "q"
        btn_key_W.Text = "w"
        btn_key_E.Text = "e"
        btn_key_R.Text = "r"
        btn_key_T.Text = "t"
        btn_key_Z.Text = "z"
        btn_key_U.Text = "u"
        btn_key_I.Text = "i"
        btn_key_O.Text = "o"
        btn_key_P.Text = "p"
        btn_key_CHH.Text = "č"

        btn_key_A.Text = "a"
        btn_key_S.Text = "s"
        btn_key_D.Text = "d"
        btn_key_F.Text = "f"
        btn_key_G.Text = "g"
        btn_key_H.Text = "h"
        btn_key_J.Text = "j"
        btn_key_K.Text = "k"
        btn_key_L.Text = "l"
        btn_key_CH.Text = "ć"
        btn_key_ZH.Text = "ž"

        btn_key_Y.Text = "y"
        btn_key_X.Text = "x"
        btn_key_C.Text = "c"
        btn_key_V.Text = "v"
        btn_key_B.Text = "b"
        btn_key_N.Text = "n"
        btn_key_M.Text = "m"
        btn_key_SH.Text = "š"
        btn_key_DH.Text = "đ"
    End Sub

    ''' <summary>
    ''' Handles every character key: it inserts the clicked button's Text at the caret. The edit
    ''' keys, ENTER and CAPSLOCK are not wired here.
    ''' </summary>
    Private Sub btn_MAIN_HANDLER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_key_slash.Click, btn_key_Q.Click, btn_key_P.Click, btn_key_Excl.Click, btn_key_C.Click, btn_key_CH.Click, btn_key_4.Click, btn_key_Z.Click, btn_key_X.Click, btn_key_V.Click,
                                                                                          btn_key_backslash.Click, btn_key_L.Click, btn_key_K.Click, btn_key_J.Click, btn_key_I.Click, btn_key_H.Click, btn_key_CHH.Click, btn_key_W.Click, btn_key_U.Click, btn_key_T.Click, btn_key_S.Click, btn_key_R.Click, btn_key_O.Click, btn_key_N.Click, btn_key_monkey.Click,
                                                                                          btn_key_G.Click, btn_key_E.Click, btn_key_D.Click, btn_key_B.Click, btn_key_A.Click, btn_key_6.Click, btn_key_5.Click, btn_key_3.Click, btn_key_8.Click, btn_key_7.Click, btn_key_2.Click, btn_key_9.Click, btn_key_M.Click,
                                                                                          btn_key_1.Click, btn_key_0.Click, btn_key_F.Click, btn_key_Y.Click, btn_key_ZH.Click, btn_key_TWOPOINTS.Click, btn_key_SH.Click, btn_key_SPACE.Click, btn_key_QUESTION.Click, btn_key_PLUS.Click,
                                                                                          btn_key_POINT.Click, btn_key_MINUS.Click, btn_key_MIN.Click, btn_key_LIMITER.Click, btn_key_DH.Click

        Try
            ' Refuses input once the length reaches MaxLength. With MaxLength 10 and 10
            ' characters, 10 > 9 exits; with 9 characters, one more is inserted.
            If text_keyboard.Text.Length > (text_keyboard.MaxLength - 1) Then
                Exit Sub
            End If


            Dim text_all_string As String = ""
            Dim text_cursor As Integer
            Dim char_string As String = ""

            text_all_string = Me.text_keyboard.Text

            ' Clicking a touch button can take focus away from the text box, so focus is restored
            ' before SelectionStart is read.
            Me.text_keyboard.Focus()
            Dim new_Invisible_QWERTY_text As Cursor = Me.text_keyboard.Cursor
            text_cursor = Me.text_keyboard.SelectionStart
            ' sender is typed Object, so Text is read late-bound from whichever button raised the
            ' click.
            char_string = sender.Text
            ' Inserts at the caret index. For "abc" with the caret at 1, pressing X gives "aXbc".
            text_all_string = text_all_string.Insert(text_cursor, char_string)
            Me.text_keyboard.Text = text_all_string
            ' Assigning Text moves the caret, so it is put back one past the inserted character.
            ' In the example above, the caret ends at 2, after the X.
            Me.text_keyboard.SelectionStart = text_cursor + 1

        Catch ex As Exception
            mod_log_ErrorFileWrite("901030014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the character just left of the caret, like a keyboard backspace.
    ''' </summary>
    Private Sub btn_key_BACKSPACE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_key_BACKSPACE.Click
        Try
            Dim text_cursor As Integer

            text_cursor = Me.text_keyboard.SelectionStart
            ' At caret 0 there is nothing to the left, so the text is left unchanged and only
            ' focus is restored.
            If text_cursor > 0 Then
                text_cursor = text_cursor - 1

                Dim text_all_string As String = Me.text_keyboard.Text

                ' For "abcd" with the caret at 3, this removes index 2 and gives "abd", with the
                ' caret then set to 2.
                text_all_string = text_all_string.Remove(text_cursor, 1)

                Me.text_keyboard.Text = text_all_string
                Me.text_keyboard.SelectionStart = text_cursor


                Dim new_Invisible_QWERTY_text As Cursor = Me.text_keyboard.Cursor
            End If

            ' Runs in both branches so the text box keeps focus after any on-screen press.
            Me.text_keyboard.Focus()

        Catch ex As Exception
            mod_log_ErrorFileWrite("901030015" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the character to the right of the caret and leaves the caret where it was.
    ''' </summary>
    Private Sub btn_key_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_key_DEL.Click
        Try
            Dim text_cursor As Integer

            text_cursor = Me.text_keyboard.SelectionStart
            ' At the end of the text there is no character to the right, so nothing is removed.
            ' For "abcd" with the caret at 1, the result is "acd" with the caret still at 1.
            If text_cursor < Me.text_keyboard.Text.Length Then


                Dim text_all_string As String = Me.text_keyboard.Text

                text_all_string = text_all_string.Remove(text_cursor, 1)

                Me.text_keyboard.Text = text_all_string
                Me.text_keyboard.SelectionStart = text_cursor


                Dim new_Invisible_QWERTY_text As Cursor = Me.text_keyboard.Cursor
            End If

            Me.text_keyboard.Focus()

        Catch ex As Exception
            mod_log_ErrorFileWrite("901030016" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The on-screen ENTER key takes the same path as the OK button, so the stored text is trimmed
    ''' the same way.
    ''' </summary>
    Private Sub btn_key_ENTER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_key_ENTER.Click
        Try
            btn_OK_Click(Nothing, Nothing)

        Catch ex As Exception
            mod_log_ErrorFileWrite("901030017" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles between the upper-case and lower-case letter captions and recolours the button to
    ''' show the current state.
    ''' </summary>
    Private Sub btn_key_CAPSLOCK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_key_CAPSLOCK.Click
        Try
            ' The state is held only in the button's caption. Any caption other than "CAPS LOCK
            ' OFF" counts as on, so the first press switches to lower case unless the initial
            ' caption is exactly that string.
            If btn_key_CAPSLOCK.Text = "CAPS LOCK OFF" Then
                Set_Keyborard_CROATIAN_BigLetters()
                btn_key_CAPSLOCK.Text = "CAPS LOCK ON"
                btn_key_CAPSLOCK.Appearance.ForeColor = Color.SeaGreen
            Else
                Set_Keyborard_CROATIAN_SmallLetters()
                btn_key_CAPSLOCK.Text = "CAPS LOCK OFF"
                btn_key_CAPSLOCK.Appearance.ForeColor = Color.Black
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("901030018" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Moves the caret one place to the right and returns focus so the caret stays visible in the
    ''' text box.
    ''' </summary>
    Private Sub btn_key_RIGHT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_key_RIGHT.Click
        Try

            Dim text_cursor As Integer

            text_cursor = Me.text_keyboard.SelectionStart
            text_cursor = text_cursor + 1

            Me.text_keyboard.SelectionStart = text_cursor
            Me.text_keyboard.Focus()

        Catch ex As Exception
            mod_log_ErrorFileWrite("901030019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the caret one place to the left. At position 0 it stays at 0, so SelectionStart is
    ''' never given a negative value.
    ''' </summary>
    Private Sub btn_key_LEFT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_key_LEFT.Click
        Try
            Dim text_cursor As Integer

            text_cursor = Me.text_keyboard.SelectionStart
            If text_cursor > 0 Then
                text_cursor = text_cursor - 1
            End If
            Me.text_keyboard.SelectionStart = text_cursor


            Me.text_keyboard.Focus()

        Catch ex As Exception
            mod_log_ErrorFileWrite("901030020" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

End Class
