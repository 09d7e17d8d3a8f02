''' <summary>
''' Shows a dialog where a received amount is entered against a stored bill amount, and it displays
''' the difference between them. The caller passes the bill amount through SetData, which resets the
''' labels and the input box. The operator then types into text_keyboard, either on the physical
''' keyboard or with the on-screen keypad buttons. Enter, or the ENTER button, runs
''' RecalculateValues, which subtracts the stored v_Racun_Iznos from the typed number. Both actions
''' share v_Racun_Iznos, so SetData must run before the first recalculation. Escape or the cancel
''' button returns DialogResult.Cancel.
''' </summary>
Public Class frm_Konobar_OSTATAK

    ''' <summary>
    ''' Holds the bill amount set by SetData and read by RecalculateValues. It stays 0 until SetData
    ''' runs, so an earlier recalculation shows the received amount as the difference.
    ''' </summary>
    Dim v_Racun_Iznos As Double

#Region "<<< --- CONSTRUCTOR --- >>>"

    ''' <summary>
    ''' Runs after the designer setup: it clears the input, applies the captions and then the skin.
    ''' Any exception is logged instead of stopping the form from being built.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()


            ' Add any initialization after the InitializeComponent() call.
            text_keyboard.Text = ""

            SetAllStaticStrings()
            Display_GUI()

        Catch ex As Exception
            mod_log_ErrorFileWrite("6886000" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region 'CONSTRUCTOR

#Region "<<< --- KEY PROCESSING --- >>>"

    ''' <summary>
    ''' Handles keys only while text_keyboard has focus. Enter recalculates in place and Escape
    ''' cancels.
    ''' </summary>
    Private Sub frm_Konobar_Ostatak_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles text_keyboard.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                RecalculateValues()

            ElseIf e.KeyCode = Keys.Escape Then
                ' When the form is shown with ShowDialog, setting DialogResult closes it.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("6886001" & vbNewLine & ex.ToString)

        End Try
    End Sub


#End Region 'KEY PROCESSING

#Region "<<< --- SET GUI DATA --- >>>"

    ''' <summary>
    ''' Copies the caption, headline, description and static label texts from shared string values
    ''' onto the form's controls.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frm_KonOst_TOUCH_Caption
            lbl_headline.Text = frm_KonOst_TOUCH_Headline
            lbl_description.Text = frm_KonOst_TOUCH_Description

            lbl_stat_1.Text = frm_KonOst_TOUCH_LblStat_1
            lbl_stat_2.Text = frm_KonOst_TOUCH_LblStat_2

            lab_F_options.Text = frm_KonOst_PC_Foptions


        Catch ex As Exception
            mod_log_ErrorFileWrite("6886002" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Stores the bill amount and blanks the input and both result labels, so the form can be
    ''' reused for a new bill without showing stale results.
    ''' </summary>
    Public Sub SetData(RacunValue As Double)
        Try

            v_Racun_Iznos = RacunValue
            ' The pattern gives two decimals with a group separator from the current culture, for
            ' example 1234.5 becomes "1,234.50".
            lbl_iznos_racuna.Text = v_Racun_Iznos.ToString("####,##0.00")
            lbl_primljeni_iznos.Text = ""
            text_keyboard.Text = ""
            lbl_OSTATAK.Text = ""


        Catch ex As Exception
            mod_log_ErrorFileWrite("6886003" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the typed amount, shows it along with the difference from the stored bill, and then
    ''' empties the input box for the next entry. The labels keep the last valid result until the
    ''' next Enter.
    ''' </summary>
    Public Sub RecalculateValues()
        Try
            ' Blank input and non-numeric input are treated the same way, and both result labels
            ' are cleared.
            If text_keyboard.Text.Trim = "" Then
                lbl_primljeni_iznos.Text = ""
                lbl_OSTATAK.Text = ""

            ElseIf (Not IsNumeric(text_keyboard.Text)) Then
                lbl_primljeni_iznos.Text = ""
                lbl_OSTATAK.Text = ""

            Else

                ' IsNumeric and CDbl parse using the current culture. For a bill of 45.30, typing
                ' 50 shows 50.00 and 4.70, while typing 40 shows 40.00 and -5.30.
                Dim _NumberValue As Double = CDbl(text_keyboard.Text)
                Dim _DifferenceValue As Double = _NumberValue - v_Racun_Iznos

                lbl_primljeni_iznos.Text = _NumberValue.ToString("####,##0.00")
                lbl_OSTATAK.Text = _DifferenceValue.ToString("####,##0.00")


            End If

            ' Runs on every path, including the blank and invalid ones, so each Enter starts a
            ' fresh entry.
            text_keyboard.Text = ""

        Catch ex As Exception
            ' A failure clears the input and both labels, so no half-updated result is left on
            ' screen.
            text_keyboard.Text = ""
            lbl_primljeni_iznos.Text = ""
            lbl_OSTATAK.Text = ""

            mod_log_ErrorFileWrite("6886004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Drops letters typed on the physical keyboard. Digits, separators and other symbols still
    ''' pass, and IsNumeric rejects them later if needed.
    ''' </summary>
    Private Sub text_keyboard_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles text_keyboard.KeyPress
        Try
            If Char.IsLetter(e.KeyChar) Then
                e.Handled = True
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("6886005" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region 'SET GUI DATA


#Region "-- GUI Display --"
    ''' <summary>
    ''' Applies the shared skin styles to the labels, the input box and every keypad and command
    ''' button. Then it switches the layout by program type.
    ''' </summary>
    Public Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)

            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_1)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat_2)

            SET_GUI_FORMS_LABEL_STATIC(lbl_iznos_racuna)
            SET_GUI_FORMS_LABEL_STATIC(lbl_primljeni_iznos)

            SET_GUI_FORMS_LABEL_MAIN(lbl_OSTATAK)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            SET_GUI_FORMS_TEXTBOX_KEYBOARD(text_keyboard)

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

            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_ENTER)

            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_RIGHT)
            SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(btn_key_LEFT)


            SET_GUI_FORMS_ULTRA_BUTTON(btn_text_clear)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_cancel)

            ' In PC mode the F-key hint label is shown. In every other mode it is hidden and the
            ' cancel button is made 80 pixels tall.
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                lab_F_options.Visible = True
            Else
                btn_cancel.Height = 80
                lab_F_options.Visible = False
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("6886006" & vbNewLine & ex.ToString)

        End Try
    End Sub
#End Region 'GUI Display

#Region "<<< --- BUTTON FUNCTION PROCESSING --- >>>"

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_log_ErrorFileWrite("6886009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Empties only the input box. The result labels keep their values.
    ''' </summary>
    Private Sub btn_text_clear_Click(sender As Object, e As EventArgs) Handles btn_text_clear.Click
        Try

            text_keyboard.Clear()

        Catch ex As Exception
            mod_log_ErrorFileWrite("6886010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shared handler for the digit, point and separator keys. It inserts the clicked button's Text
    ''' at the caret.
    ''' </summary>
    Private Sub btn_MAIN_HANDLER_Click(sender As Object, e As EventArgs) Handles btn_key_0.Click, btn_key_1.Click, btn_key_2.Click,
                                                                        btn_key_3.Click, btn_key_4.Click, btn_key_5.Click,
                                                                        btn_key_6.Click, btn_key_7.Click, btn_key_8.Click,
                                                                        btn_key_9.Click, btn_key_POINT.Click, btn_key_LIMITER.Click
        Try
            ' Ignores the key once MaxLength is reached, matching the limit that applies to
            ' physical typing.
            If text_keyboard.Text.Length >= text_keyboard.MaxLength Then Return

            Dim Temp_String As String = text_keyboard.Text
            Dim iIndex As Integer
            Dim Temp_Cursor As Cursor

            text_keyboard.Focus()

            Temp_Cursor = text_keyboard.Cursor
            iIndex = text_keyboard.SelectionStart
            Dim Var_String As String = sender.Text

            ' Inserts at SelectionStart without removing any selected text, so a selection is kept
            ' rather than replaced.
            Temp_String = Temp_String.Insert(iIndex, Var_String)
            text_keyboard.Text = Temp_String
            ' Moves the caret one position forward, which assumes the button text is a single
            ' character.
            text_keyboard.SelectionStart = iIndex + 1

        Catch ex As Exception
            mod_log_ErrorFileWrite("6886011" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Deletes the character to the left of the caret and leaves the caret where that character
    ''' was.
    ''' </summary>
    Private Sub btn_key_BACKSPACE_Click(sender As Object, e As EventArgs) Handles btn_key_BACKSPACE.Click
        Try
            Dim iIndex As Integer
            Dim Temp_String As String
            Dim Temp_Cursor As Cursor

            iIndex = text_keyboard.SelectionStart()

            ' With the caret at position 0 nothing is removed, and only focus is returned to the
            ' input.
            If iIndex > 0 Then
                iIndex = iIndex - 1
                Temp_String = text_keyboard.Text
                Temp_String = Temp_String.Remove(iIndex, 1)
                text_keyboard.Text = Temp_String

                text_keyboard.SelectionStart = iIndex
                Temp_Cursor = text_keyboard.Cursor
            End If

            text_keyboard.Focus()

        Catch ex As Exception
            mod_log_ErrorFileWrite("6886012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the character to the right of the caret. The caret stays in place.
    ''' </summary>
    Private Sub btn_key_DEL_Click(sender As Object, e As EventArgs) Handles btn_key_DEL.Click
        Try
            Dim iIndex As Integer
            Dim Temp_String As String
            Dim Temp_Cursor As Cursor

            iIndex = text_keyboard.SelectionStart()

            ' With the caret at the end of the text there is nothing to the right, so nothing is
            ' removed.
            If iIndex < text_keyboard.Text.Length Then
                Temp_String = text_keyboard.Text
                Temp_String = Temp_String.Remove(iIndex, 1)
                text_keyboard.Text = Temp_String

                text_keyboard.SelectionStart = iIndex
                Temp_Cursor = text_keyboard.Cursor
            End If

            text_keyboard.Focus()

        Catch ex As Exception
            mod_log_ErrorFileWrite("6886013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Gives the on-screen ENTER button the same effect as pressing Enter in the input box.
    ''' </summary>
    Private Sub btn_key_ENTER_Click(sender As Object, e As EventArgs) Handles btn_key_ENTER.Click
        Try
            RecalculateValues()

        Catch ex As Exception
            mod_log_ErrorFileWrite("6886014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the caret one position right and returns focus, so the next keypad insert lands there.
    ''' </summary>
    Private Sub btn_key_RIGHT_Click(sender As Object, e As EventArgs) Handles btn_key_RIGHT.Click
        Try
            Dim iIndex As Integer

            iIndex = text_keyboard.SelectionStart()

            iIndex = iIndex + 1

            text_keyboard.SelectionStart = iIndex
            text_keyboard.Focus()

        Catch ex As Exception
            mod_log_ErrorFileWrite("6886015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub btn_key_LEFT_Click(sender As Object, e As EventArgs) Handles btn_key_LEFT.Click
        Try
            Dim iIndex As Integer

            iIndex = text_keyboard.SelectionStart()

            ' Stops the caret at 0 so SelectionStart is never set to a negative value.
            If iIndex > 0 Then iIndex = iIndex - 1

            text_keyboard.SelectionStart = iIndex
            text_keyboard.Focus()

        Catch ex As Exception
            mod_log_ErrorFileWrite("6886016" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region 'BUTTON FUNCTION PROCESSING


End Class
