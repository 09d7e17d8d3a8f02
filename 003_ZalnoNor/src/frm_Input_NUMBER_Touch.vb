''' <summary>
''' A numeric entry dialog for touch screens: the caller passes the current value and a prompt to
''' SetData, the user builds a number with on-screen buttons that edit the text box at the caret,
''' and OK or Enter parses the text into keyboard_Value and keyboard_Empty before closing with
''' DialogResult.OK. Cancel or Escape closes with DialogResult.Cancel and leaves those fields as
''' they were. Display_GUI applies the skin colours and button styling, and the caller has to call
''' it. Every method catches its own exceptions and logs them with a distinct code, so no error
''' reaches the caller.
''' </summary>
Public Class frm_Input_NUMBER_Touch

    ''' <summary>
    ''' Read by the caller after OK: -1 when the box was left empty, otherwise the parsed number,
    ''' made positive when AlowNegativeValues is False.
    ''' </summary>
    Public keyboard_Value As Double
    ''' <summary>
    ''' True only when OK was pressed with empty text, so the caller can tell an empty entry from a
    ''' typed -1 when negatives are allowed.
    ''' </summary>
    Public keyboard_Empty As Boolean
    ''' <summary>
    ''' Set by SetData; when False, btn_OK_Click takes the absolute value, so typing "-5" gives 5
    ''' instead of an error.
    ''' </summary>
    Public AlowNegativeValues As Boolean

    Public Sub New()
        ' This call is required by the designer.
        Try

            InitializeComponent()
            SetAllStaticStrings()
            ' Kept blank until SetData supplies a current value.
            lbl_currentVal.Text = ""

        Catch ex As Exception
            mod_log_ErrorFileWrite("341120001" & vbNewLine & ex.ToString)
        End Try
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub frm_keyboard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            text_keyboard.Focus()
        Catch ex As Exception
            mod_log_ErrorFileWrite("341120029" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_keyboard_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            ' Moves the caret to the end of any existing text each time the form is activated, so
            ' new key presses append.
            Dim selectLenght As Integer = text_keyboard.Text.Length

            Dim selectStart As Integer = text_keyboard.SelectionStart
            selectStart = selectLenght

            text_keyboard.SelectionStart = selectStart
            text_keyboard.Focus()
        Catch ex As Exception
            mod_log_ErrorFileWrite("341120002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frm_keyboard_num_Caption

        Catch ex As Exception
            mod_log_ErrorFileWrite("341120003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetData(ByVal inNr As Double, ByVal MessageText As String, ByVal in_AlowNegativeValues As Boolean)
        Try

            AlowNegativeValues = in_AlowNegativeValues
            lbl_description.Text = MessageText
            Dim decimalPart As Double

            ' Math.Truncate followed by the Integer conversion gives the whole part, e.g. 12.5
            ' gives integerPart 12 and decimalPart 0.5; magnitudes beyond the Integer range throw
            ' and go to the Catch, which still clears the text box.
            Dim integerPart As Integer = Math.Truncate(inNr)

            decimalPart = inNr - integerPart

            ' -1 means "no current value" here, matching the -1 that an empty entry returns, so
            ' the label stays blank.
            If inNr = -1 Then
                lbl_currentVal.Text = ""
            ElseIf decimalPart = 0 Then
                lbl_currentVal.Text = frm_keyboard_CurVal & " " & integerPart.ToString

            Else
                ' Uses the current culture's separators with four decimals, and only one trailing
                ' zero is trimmed, e.g. 1234.5 becomes "1,234.5000" and then "1,234.500".
                Dim inNrStr As String = (inNr).ToString("####,##0.0000")

                If inNrStr(inNrStr.Length - 1) = "0" Then
                    inNrStr = inNrStr.Remove(inNrStr.Length - 1, 1)
                End If

                lbl_currentVal.Text = frm_keyboard_CurVal & " " & inNrStr
            End If

            ' The input always starts empty, so the user types a new value instead of editing the
            ' old one.
            text_keyboard.Text = ""
        Catch ex As Exception
            text_keyboard.Text = ""
            mod_log_ErrorFileWrite("341120028" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Public Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_VK_BackColor
            text_keyboard.ForeColor = ObjSkin_FORMS.Btn_VK_TextBox_ForeColor
            text_keyboard.BackColor = ObjSkin_FORMS.Btn_VK_TextBox_BackColor
            lbl_description.ForeColor = ObjSkin_FORMS.Btn_VK_Label_ForeColor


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
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_POINT)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_LIMITER)

            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_BACKSPACE)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_DEL)

            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_RIGHT)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_LEFT)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_MINUS)

            SET_GUI_FORMS_ULTRA_BUTTON(btn_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_text_clear)
        Catch ex As Exception
            mod_log_ErrorFileWrite("341120004" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub text_keyboard_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles text_keyboard.KeyDown
        Try
            ' A physical Enter or Escape reuses the OK and Cancel handlers, passing Nothing for
            ' arguments they never read.
            If e.KeyCode = Keys.Enter Then
                btn_OK_Click(Nothing, Nothing)

            ElseIf e.KeyCode = Keys.Escape Then
                btn_cancel_Click(Nothing, Nothing)

            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("6885742305" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        Try
            ' An empty box is accepted as an answer, not treated as an error.
            If text_keyboard.Text = "" Then
                keyboard_Empty = True
                keyboard_Value = -1

                Me.DialogResult = Windows.Forms.DialogResult.OK

            ElseIf IsNumeric(text_keyboard.Text) Then
                keyboard_Empty = False
                keyboard_Value = CDbl(text_keyboard.Text)

                If AlowNegativeValues = False Then
                    keyboard_Value = Math.Abs(keyboard_Value)
                End If

                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                ' DialogResult is not set on this path, so the form stays open for the user to
                ' correct the text.
                Dim msgbox As New frm_Pub_MESSAGEBOX(frm_keyboard_num_msgbox_Error_NotNumber, Enum_MessageBox.MSG_ERROR)
                msgbox.ShowDialog()
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("341120005" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Try
            ' Setting DialogResult closes a form that was shown with ShowDialog and returns this
            ' result to the caller.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_log_ErrorFileWrite("341120006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub btn_text_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_text_clear.Click
        Try
            text_keyboard.Clear()
        Catch ex As Exception
            mod_log_ErrorFileWrite("341120007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub btn_MAIN_HANDLER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_key_1.Click, btn_key_2.Click, btn_key_3.Click, btn_key_4.Click, btn_key_5.Click, btn_key_6.Click, btn_key_7.Click _
        , btn_key_8.Click, btn_key_9.Click, btn_key_0.Click, btn_key_POINT.Click, btn_key_LIMITER.Click, btn_key_MINUS.Click
        Try
            ' Key presses are ignored once the text reaches MaxLength. The check is needed because
            ' MaxLength limits only typed input, not text assigned in code.
            If text_keyboard.Text.Length >= text_keyboard.MaxLength Then
                Return
            End If

            Dim keyboardText As String = text_keyboard.Text
            text_keyboard.Focus()

            Dim cursorPointer As Cursor = text_keyboard.Cursor
            Dim selection As Integer = text_keyboard.SelectionStart
            ' The inserted text is the caption of the pressed button, read late-bound from an
            ' Object sender.
            Dim valToInsert As String = sender.Text

            keyboardText = keyboardText.Insert(selection, valToInsert)

            text_keyboard.Text = keyboardText
            ' Assigning Text moves the caret, so it is set back one place after the insertion
            ' point; this assumes one-character captions, and selected text is not replaced.
            text_keyboard.SelectionStart = selection + 1

        Catch ex As Exception
            mod_log_ErrorFileWrite("341120009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub btn_key_BACKSPACE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_key_BACKSPACE.Click
        Try


            ' Removes the character before the caret and moves the caret back one place, e.g.
            ' "123" with the caret at 2 becomes "13" with the caret at 1; at position 0 nothing
            ' changes.
            Dim selection As Integer = text_keyboard.SelectionStart
            If selection > 0 Then

                selection = selection - 1

                Dim keyboardText As String = text_keyboard.Text
                keyboardText = keyboardText.Remove(selection, 1)

                text_keyboard.Text = keyboardText
                text_keyboard.SelectionStart = selection

                Dim cursorPointer As Cursor = text_keyboard.Cursor
            End If
            text_keyboard.Focus()
        Catch ex As Exception
            mod_log_ErrorFileWrite("341120010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub btn_key_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_key_DEL.Click
        Try
            Dim selection As Integer = text_keyboard.SelectionStart


            ' Removes the character after the caret and leaves the caret where it was; at the end
            ' of the text nothing changes.
            If selection < text_keyboard.Text.Length Then
                Dim keyboardText As String = text_keyboard.Text
                keyboardText = keyboardText.Remove(selection, 1)
                text_keyboard.Text = keyboardText
                text_keyboard.SelectionStart = selection

                Dim cursorPointer As Cursor = text_keyboard.Cursor

            End If
            text_keyboard.Focus()
        Catch ex As Exception
            mod_log_ErrorFileWrite("341120011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub btn_key_ENTER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Gives the same result as pressing OK, including the error box for non-numeric text.
            btn_OK_Click(Nothing, Nothing)
        Catch ex As Exception
            mod_log_ErrorFileWrite("341120012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub btn_key_RIGHT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_key_RIGHT.Click
        Try
            Dim pos As Integer = text_keyboard.SelectionStart
            ' No upper bound is checked; the TextBox places the caret at the end when the value is
            ' past the text length.
            pos = pos + 1

            text_keyboard.SelectionStart = pos
            text_keyboard.Focus()
        Catch ex As Exception
            mod_log_ErrorFileWrite("341120013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub btn_key_LEFT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_key_LEFT.Click
        Try
            Dim pos As Integer = text_keyboard.SelectionStart
            ' The guard keeps the position from going negative, because SelectionStart throws for
            ' negative values.
            If pos > 0 Then
                pos = pos - 1
            End If

            text_keyboard.SelectionStart = pos
            text_keyboard.Focus()
        Catch ex As Exception
            mod_log_ErrorFileWrite("341120014" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
