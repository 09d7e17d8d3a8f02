' Shows a modal dialog that asks for a start and an end number and hands both back to the caller.
' The constructor builds the controls, applies the skin colours and fills the label texts from
' shared string variables. On the PC program type the dialog is driven by keys: F9 confirms,
' Escape cancels, and a legend of function keys replaces the buttons. On other program types the
' OK and Cancel buttons are shown, and clicking a text box opens a shared numeric touch keyboard.
' The OK step checks that both entries are numeric and that start does not exceed end, then stores
' them in public fields and sets DialogResult to OK.
Option Explicit On

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports System.Data.Odbc


Public Class frm_Pub_SELECT_PERIOD_BROJEVI_RACUNA

    ''' <summary>
    ''' Set only by the OK step, after both texts pass IsNumeric, so the caller should read this
    ''' field and the next one only when the dialog returned OK.
    ''' </summary>
    Public var_SelNr_Start As Integer
    Public var_SelNr_End As Integer

    ''' <summary>
    ''' InitializeComponent must run first because Display_GUI and SetAllStaticStrings use the
    ''' controls it creates. A failure is logged rather than thrown, so the form is still
    ''' constructed.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            Display_GUI()
            SetAllStaticStrings()
        Catch ex As Exception
            ' Each handler logs under its own numeric prefix, so a log entry shows which method
            ' failed.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5599300" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'frm_SELECT_PERIOD_BROJEVI_RACUNA_KeyDown()
    Private Sub frm_Select_Period_BrojeviRacuna_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Setting DialogResult on a modal form closes it. F9 calls the OK handler directly
            ' with Nothing arguments, which that handler never reads.
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F9 Then
                UltraButton_OK_Click(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.F10 Then
                ' The calculator and calendar are shared form instances, opened modally on top of
                ' this dialog.
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5599301" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try

            ' The window caption and the headline label show the same string.
            Me.Text = str_frmSelect_Brojeviracuna_LblMain
            lbl_main.Text = str_frmSelect_Brojeviracuna_LblMain
            lbl_Stat_1.Text = str_frmSelect_Brojeviracuna_LblStat_1
            lbl_Stat_2.Text = str_frmSelect_Brojeviracuna_LblStat_2
            lbl_F_options.Text = str_frmSelect_Brojeviracuna_Foptions
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5599302" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_2)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)

            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_pocetni_racun)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_zavrsni_racun)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' On PC the buttons are hidden and the F-key legend is shown. Otherwise the buttons
            ' are shown and the legend is hidden. Display_GUI runs only from the constructor, so
            ' the choice is made once per instance.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                lbl_F_options.Visible = True
            Else
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                lbl_F_options.Visible = False
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5599303" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'START TOUCH KEYBOARD
    'START TOUCH KEYBOARD
    'START TOUCH KEYBOARD

    Private Sub txt_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                                    txt_pocetni_racun.Click, _
                                    txt_zavrsni_racun.Click

        Try
            ' On PC the boxes take typed input, and the touch keyboard is used only by the other
            ' program types.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Exit Sub
            End If

            Dim tempSender As TextBox = CType(sender, TextBox)
            ' -1 is what the keyboard receives when the box is empty or its text does not convert.
            ' For example, "abc" makes CInt throw, the empty Catch swallows the error, and the
            ' keyboard still opens with -1.
            Dim tempNumber As Integer = -1

            Select Case tempSender.Name
                Case "txt_pocetni_racun"
                    Try
                        If txt_pocetni_racun.Text <> "" Then
                            tempNumber = CInt(txt_pocetni_racun.Text)
                        End If
                    Catch ex As Exception
                    End Try

                    ' SetData is called before ShowDialog so the shared keyboard opens with this
                    ' box's current value and prompt.
                    memFrm_Touch_Keyboard_NUMBER.SetData(tempNumber, str_frmSelect_Brojeviracuna_Keyboard_POCETNI_BROJ_RACUNA, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then

                        ' A returned value of -1 clears the box, and any other value is written
                        ' back. For example, 250 becomes "250", because CStr of a whole Double has
                        ' no decimal part.
                        Dim tempValue As Double = CDbl(memFrm_Touch_Keyboard_NUMBER.keyboard_Value)

                        If tempValue = -1 Then
                            txt_pocetni_racun.Text = ""
                        Else
                            txt_pocetni_racun.Text = CStr(tempValue)
                        End If


                    End If
                ' Same flow as the first box, with the end-number prompt.
                Case "txt_zavrsni_racun"
                    Try
                        If txt_zavrsni_racun.Text <> "" Then
                            tempNumber = CInt(txt_zavrsni_racun.Text)
                        End If
                    Catch ex As Exception
                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(tempNumber, str_frmSelect_Brojeviracuna_Keyboard_ZAVRSNI_BROJ_RACUNA, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then

                        Dim tempValue As Double = CDbl(memFrm_Touch_Keyboard_NUMBER.keyboard_Value)

                        If tempValue = -1 Then
                            txt_zavrsni_racun.Text = ""
                        Else
                            txt_zavrsni_racun.Text = CStr(tempValue)
                        End If


                    End If
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5599304" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_All_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles txt_pocetni_racun.KeyDown, _
            txt_zavrsni_racun.KeyDown

        Try
            Dim tempSender As TextBox = CType(sender, TextBox)

            ' Enter and Down move focus forward, and Up moves it backward. The last argument of
            ' SelectNextControl lets focus wrap from the last control back to the first.
            If e.KeyCode = Windows.Forms.Keys.Enter Or e.KeyCode = Windows.Forms.Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Windows.Forms.Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5599305" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        txt_pocetni_racun.GotFocus, _
        txt_zavrsni_racun.GotFocus

        Try
            Dim tempSender As TextBox = CType(sender, TextBox)

            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(tempSender)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5599306" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        txt_pocetni_racun.LostFocus, _
        txt_zavrsni_racun.LostFocus

        Try
            Dim tempSender As TextBox = CType(sender, TextBox)

            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(tempSender)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5599307" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '' Only enter numbers in textbox
    Private Sub txt_ALL_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
    txt_pocetni_racun.KeyPress, _
    txt_zavrsni_racun.KeyPress

        Try
            Dim tempSender As TextBox = CType(sender, TextBox)
            ' Only letters are blocked. Digits, signs, separators, spaces and control keys pass
            ' through, so text such as "1.5" or "-3" can still be typed, and Validating and OK
            ' filter it later.
            If Char.IsLetter(e.KeyChar) Then
                e.Handled = True
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5599308" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles _
        txt_pocetni_racun.Validating, _
        txt_zavrsni_racun.Validating
        Try
            Dim tempSender As TextBox = CType(sender, TextBox)

            ' Text that is not numeric is cleared when the box loses focus, so "12-" becomes "".
            ' IsNumeric accepts decimals, so "1.5" stays in the box.
            If Not IsNumeric(tempSender.Text.Trim) Then
                tempSender.Text = ""
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5599309" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'END TOUCH KEYBOARD
    'END TOUCH KEYBOARD
    'END TOUCH KEYBOARD

    Private Sub UltraButton_OK_Click(sender As Object, e As System.EventArgs) Handles UltraButton_OK.Click
        Dim memMESSAGEBOX As frm_Pub_MESSAGEBOX_TIMER
        Try
            ' Or evaluates both sides, but the only effect is that one error message covers either
            ' box. An empty box fails IsNumeric and lands here.
            If _
            Not IsNumeric(txt_pocetni_racun.Text.Trim) Or _
            Not IsNumeric(txt_zavrsni_racun.Text.Trim) Then

                memMESSAGEBOX = New frm_Pub_MESSAGEBOX_TIMER(str_frmSelect_Brojeviracuna_Msg_ERROR_NOT_NUMERIC, Enum_MessageBox.MSG_ERROR)
                memMESSAGEBOX.ShowDialog()
                memMESSAGEBOX.Dispose()
                Exit Sub
            Else
                ' CInt rounds decimals to the nearest integer, with halves going to the even
                ' number: "2.5" gives 2 and "3.5" gives 4. These fields are assigned before the
                ' range check, so a rejected pair is still left in them.
                var_SelNr_Start = CInt(txt_pocetni_racun.Text.Trim)
                var_SelNr_End = CInt(txt_zavrsni_racun.Text.Trim)

                ' Equal values are accepted, so 7 to 7 is a valid pair. Start 50 with end 20 shows
                ' the error and leaves the dialog open.
                If var_SelNr_Start > var_SelNr_End Then
                    memMESSAGEBOX = New frm_Pub_MESSAGEBOX_TIMER(str_frmSelect_Brojeviracuna_Msg_ERROR_ZAVRSNI_VECI_OD_POCETNOG, Enum_MessageBox.MSG_ERROR)
                    memMESSAGEBOX.ShowDialog()
                    memMESSAGEBOX.Dispose()
                    Exit Sub
                End If

            End If

            'Return OK
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5599310" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Matches Escape: it closes the dialog with Cancel and leaves the public fields as they were.
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(sender As Object, e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5599311" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
