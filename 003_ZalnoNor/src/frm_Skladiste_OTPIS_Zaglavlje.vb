' Modal dialog that edits the header fields of one cls_sklad_OTPIS_Item: number, description,
' note, date and a yes/no flag. The caller passes the item to SetData, which copies its values
' into the controls, and then shows the form. OK, by button or F9, runs
' UpdateCurrentOtpisZaglavlje, which writes the controls back into the same item, and then sets
' DialogResult to OK. Cancel and Escape close the form without writing anything. The program type
' picks one of two input styles: PC mode shows only F-key hint labels, while the other mode shows
' touch buttons and on-screen keyboards. Each method catches its own exceptions and logs them
' under a numeric code.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule
Public Class frm_Skladiste_OTPIS_Zaglavlje

    ''' <summary>
    ''' Holds the item loaded by SetData; UpdateCurrentOtpisZaglavlje writes the edited values back
    ''' into it, so SetData must run before OK is used.
    ''' </summary>
    Public CurOtpisObj As cls_sklad_OTPIS_Item

    ''' <summary>
    ''' Styling runs before the captions are set; an exception is only logged, so the form is still
    ''' constructed and can be shown.
    ''' </summary>
    Sub New()
        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Call Display_GUI()
            Call SetAllStaticStrings()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2802200" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Form-level shortcuts: F9 acts as OK, F10 and F11 open the shared calculator and calendar
    ''' dialogs, and Escape cancels.
    ''' </summary>
    Private Sub frm_Skladiste_Otpis_Zaglavlje_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F9
                    ' The OK handler ignores its arguments, so Nothing is passed for sender and
                    ' event data.
                    Call UltraButton_OK_Click(Nothing, Nothing)
                Case Keys.F10
                    Call memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    Call memFrm_Calendar.ShowDialog()
                Case Keys.Escape
                    ' While the date calendar is dropped down, Escape is left to close the
                    ' dropdown, so the first Escape does not also cancel the whole dialog.
                    If UltraCalCombo_Datum.DroppedDown = False Then
                        Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    End If
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2802202" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the item into the controls; the yes/no flag lives only as str_D or str_N text in
    ''' txt_DozvoljeniOtpis until the update reads it back.
    ''' </summary>
    Public Sub SetData(inObj As cls_sklad_OTPIS_Item)
        Try

            CurOtpisObj = inObj

            txt_broj.Text = CurOtpisObj.Broj
            txt_opis.Text = CurOtpisObj.Opis
            txt_napomena.Text = CurOtpisObj.Napomena
            ' Year 1 is the year of an unset DateTime (0001-01-01), so such an item shows an empty
            ' date combo instead of that date.
            If CurOtpisObj.Time.Year = 1 Then
                UltraCalCombo_Datum.Value = System.DBNull.Value
            Else
                UltraCalCombo_Datum.Value = CurOtpisObj.Time
            End If

            If CurOtpisObj.DozvoljeniOtpis = True Then
                txt_DozvoljeniOtpis.Text = str_D
            Else
                txt_DozvoljeniOtpis.Text = str_N
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2802203" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the form title, labels, YES/NO button texts and F-key hints from shared string
    ''' variables; GotFocus and the date combo's Enter handler later overwrite the hint labels.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            Me.Text = frm_Otpis_Zaglavlje_Main

            lbl_main.Text = frm_Otpis_Zaglavlje_Main

            lbl_Stat_1.Text = str_PT_BROJ_OTPISA
            lbl_Stat_2.Text = str_PT_DOZVOLJENI_OTPIS
            lbl_Stat_3.Text = str_PT_NADNEVAK_OTPISA
            lbl_Stat_4.Text = str_PT_OPIS_OTPISA
            lbl_Stat_5.Text = str_PT_NAPOMENA


            Me.UltraButton_DozvOtpis_YES.Text = str_DA

            Me.UltraButton_DozvOtpis_NO.Text = str_NE


            Me.lbl_F_options_1.Text = frm_Otpis_Zaglavlje_Foptiopns_Rest_1
            Me.lbl_F_options_2.Text = frm_Otpis_Zaglavlje_Foptiopns_Rest_2


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2802204" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Reverse of SetData: reads each control and stores it in CurOtpisObj. Failures are logged
    ''' inside this method, so the caller continues after an error.
    ''' </summary>
    Public Sub UpdateCurrentOtpisZaglavlje()
        Try

            ' The number is trimmed before conversion, so surrounding spaces do not affect the
            ' parsed value.
            CurOtpisObj.Broj = mod_convert_data_STRING_To_INTEGER(txt_broj.Text.Trim)
            CurOtpisObj.Opis = txt_opis.Text
            CurOtpisObj.Napomena = txt_napomena.Text
            ' After the clear button the combo value is Nothing; the date conversion receives that
            ' value unchanged.
            CurOtpisObj.Time = mod_convert_data_DB_To_APP_Get_DATE(UltraCalCombo_Datum.Value)

            ' Only an exact match with str_D gives True; empty or any other text, such as
            ' lowercase input that Validating has not yet normalised, gives False.
            If txt_DozvoljeniOtpis.Text = str_D Then
                CurOtpisObj.DozvoljeniOtpis = True
            Else
                CurOtpisObj.DozvoljeniOtpis = False
            End If

            ' Enforces a minimum number of 1, matching txt_Integer_Validating; for example 0 or -5
            ' are stored as 1.
            If CurOtpisObj.Broj < 1 Then
                CurOtpisObj.Broj = 1
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2802205" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared skin to every label, text box, calendar and button, then shows the
    ''' controls for the current program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)

            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat_1)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat_2)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat_3)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat_4)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat_5)

            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options_2)


            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_broj)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_DozvoljeniOtpis)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_opis)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_napomena)

            SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(UltraCalCombo_Datum)
            SET_GUI_FORMS_ULTRA_CALENDAR_LOOK(UltraCalendarLookMain)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_DozvOtpis_YES)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_DozvOtpis_NO)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_Nadnevak)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_Nadnevak_Clear)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' On PC the touch buttons are hidden and the F-key hint labels explain the keyboard
            ' shortcuts; in the other mode the buttons replace the hints.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_DozvOtpis_YES.Visible = False
                Me.UltraButton_DozvOtpis_NO.Visible = False
                Me.UltraButton_Select_Nadnevak.Visible = False
                Me.UltraButton_Select_Nadnevak_Clear.Visible = False
                Me.UltraButton_Keyboard.Visible = False

                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_down.Visible = False
                Me.UltraButton_up.Visible = False

                Me.lbl_F_options_1.Visible = True
                Me.lbl_F_options_2.Visible = True
            Else
                Me.UltraButton_DozvOtpis_YES.Visible = True
                Me.UltraButton_DozvOtpis_NO.Visible = True
                Me.UltraButton_Select_Nadnevak.Visible = True
                Me.UltraButton_Select_Nadnevak_Clear.Visible = True
                Me.UltraButton_Keyboard.Visible = True

                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_down.Visible = True
                Me.UltraButton_up.Visible = True

                Me.lbl_F_options_1.Visible = False
                Me.lbl_F_options_2.Visible = False
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2802206" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "KeyDown for all Textboxes on this Form (find the next textbox)"
    ''' <summary>
    ''' Enter and Down move forward through the tab order, and Up moves back. The last
    ''' SelectNextControl argument turns on wrapping, so moving forward from the last control
    ''' returns to the first.
    ''' </summary>
    Private Sub txt_All_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_broj.KeyDown, txt_DozvoljeniOtpis.KeyDown, txt_opis.KeyDown, txt_napomena.KeyDown
        Try

            Dim curTxt As TextBox = sender

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2802208" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#Region "Click for all Textboxes on this Form (show keyboards)"
    ''' <summary>
    ''' Opens an on-screen keyboard for the clicked text box, also reached through the keyboard
    ''' button; txt_DozvoljeniOtpis has no case here because YES/NO buttons set it.
    ''' </summary>
    Private Sub txt_ALL_Click(sender As System.Object, e As System.EventArgs) Handles txt_broj.Click, txt_opis.Click, txt_napomena.Click
        Try

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Return 'PC - Not show keyboard. There is a real keyboard there

            Dim curTxt As TextBox = sender

            ' The dispatch compares control names as strings, so renaming a text box in the
            ' designer silently disables its keyboard.
            Select Case curTxt.Name

                Case "txt_broj"
                    ' -1 tells the number keyboard that there is no current value; it stays -1
                    ' when the box is empty or when implicit conversion of the text fails (for
                    ' example "abc").
                    Dim temp As Double = -1
                    Try
                        If txt_broj.Text <> "" Then temp = (txt_broj.Text)
                    Catch ex As Exception
                    End Try
                    memFrm_Touch_Keyboard_NUMBER.SetData(temp, frm_Otpis_Zaglavlje_Keyboard_SISTEMSKI_BROJ, True)
                    Call memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim curVal As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        ' A keyboard result of -1 means no value, so the number is set to "1",
                        ' keeping the minimum of 1 used elsewhere.
                        If curVal = -1 Then
                            txt_broj.Text = "1"
                        Else
                            txt_broj.Text = curVal.ToString
                        End If
                    End If

                Case "txt_opis"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_opis.Text, txt_opis.MaxLength, frm_Otpis_Zaglavlje_Keyboard_OPIS)
                    Call memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_opis.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    ' Focus is put back on the box after the modal keyboard closes, so the
                    ' highlight and the next Enter or arrow key continue from it.
                    txt_opis.Select()
                    txt_opis.Focus()

                Case "txt_napomena"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_napomena.Text, txt_napomena.MaxLength, frm_Otpis_Zaglavlje_Keyboard_NAPOMENA)
                    Call memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_napomena.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_napomena.Select()
                    txt_napomena.Focus()

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2802209" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#Region "GotFocus for all Textboxes on this Form"
    ''' <summary>
    ''' Highlights the focused box and restores the text-box hint labels, which the date combo's
    ''' Enter handler replaces with calendar hints.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(sender As System.Object, e As System.EventArgs) Handles txt_broj.GotFocus, txt_opis.GotFocus, txt_napomena.GotFocus, txt_DozvoljeniOtpis.GotFocus
        Try

            Dim curTxt As TextBox = sender
            Call SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(curTxt)


            Me.lbl_F_options_1.Text = frm_Otpis_Zaglavlje_Foptiopns_Rest_1
            Me.lbl_F_options_2.Text = frm_Otpis_Zaglavlje_Foptiopns_Rest_2


            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Exit Sub 'PC - Not show keyboard. There is a real keyboard there

            ' In touch mode the keyboard button is hidden for the flag field, which is set with
            ' the YES/NO buttons, and shown for the other boxes.
            Select Case curTxt.Name

                Case "txt_DozvoljeniOtpis"
                    Me.UltraButton_Keyboard.Visible = False

                Case Else
                    Me.UltraButton_Keyboard.Visible = True

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2802210" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#Region "LostFocus for all Textboxes on this Form"
    ''' <summary>
    ''' Restores the unfocused look set by SET_GUI_FORMS_TEXTBOX_LOST_FOCUS, the same call used in
    ''' Display_GUI at start-up.
    ''' </summary>
    Private Sub txt_ALL_LostFocus(sender As System.Object, e As System.EventArgs) Handles txt_broj.LostFocus, txt_opis.LostFocus, txt_napomena.LostFocus, txt_DozvoljeniOtpis.LostFocus
        Try
            Dim curTxt As TextBox = sender
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(curTxt)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2802211" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' CChar takes the first character of str_D and str_N, and the key is uppercased first, so
    ''' either case of that letter selects the value. Any other printable key gives str_N, and
    ''' control keys such as Backspace are left alone. e.Handled is not set, so
    ''' txt_DozvoljeniOtpis_Validating later reduces the text to one of the two values.
    ''' </summary>
    Private Sub txt_DozvoljeniOtpis_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_DozvoljeniOtpis.KeyPress
        Try

            Dim curTextbox As TextBox = sender
            Dim cKey As Char = Char.ToUpper(e.KeyChar)

            If (cKey = CChar(str_D)) Then
                curTextbox.Text = str_D
            ElseIf (cKey = CChar(str_N)) Then
                curTextbox.Text = str_N
            ElseIf Not (Char.IsControl(e.KeyChar)) Then
                curTextbox.Text = str_N
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2802212" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Case-insensitive normalisation: text matching str_D when uppercased is rewritten as str_D,
    ''' and everything else, including empty text, becomes str_N.
    ''' </summary>
    Private Sub txt_DozvoljeniOtpis_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_DozvoljeniOtpis.Validating
        Try

            Dim curTextbox As TextBox = sender

            If curTextbox.Text.ToUpper = str_D Then
                curTextbox.Text = str_D
            ElseIf curTextbox.Text.ToUpper = str_N Then
                curTextbox.Text = str_N
            Else
                curTextbox.Text = str_N
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2802213" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Only letters are blocked; digits, signs and separators can still be typed, and
    ''' txt_Integer_Validating handles whatever results.
    ''' </summary>
    Private Sub txt_Numbers_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_broj.KeyPress
        Try
            'Disable Letters
            If Char.IsLetter(e.KeyChar) Then
                e.Handled = True
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("56340815" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Rewrites the number box on leaving it: non-numeric text becomes 1, and numbers below 1
    ''' become 1. Examples: "abc" becomes "1", "-3" becomes "1", and "7" stays "7".
    ''' </summary>
    Private Sub txt_Integer_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_broj.Validating
        Try
            Dim curTextbox As TextBox = CType(sender, TextBox)
            Dim Number As Double = 0

            If Not IsNumeric(curTextbox.Text) Then
                Number = 1
            Else
                Try
                    ' If CDbl fails here, Number keeps its starting value 0, and the text is
                    ' written back as "0"; UpdateCurrentOtpisZaglavlje later raises it to 1.
                    Number = CDbl(curTextbox.Text)
                    If Number < 1 Then Number = 1
                Catch
                End Try


            End If

            curTextbox.Text = Number.ToString

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("56340816" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "For UltraCalCombo_Datum - KeyDown | GotFocus | LostFocus"
    ''' <summary>
    ''' Navigation keys for the date combo; they are ignored while the calendar is open, so arrows
    ''' and Enter work inside the calendar.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraCalCombo_Datum.KeyDown
        Try

            Dim curCmb As UltraCalendarCombo = sender

            If curCmb.DroppedDown = True Then Exit Sub '      If calendar is visible.. exit

            Select Case e.KeyCode
                Case Keys.Enter
                    ' Marking the key handled stops the combo from also processing Enter or the
                    ' arrow keys itself.
                    e.Handled = True
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                Case Keys.Down
                    e.Handled = True
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                Case Keys.Up
                    e.Handled = True
                    ' Up jumps directly to the flag field rather than stepping back through the
                    ' tab order; UltraButton_up_Click does the same for the on-screen up button.
                    txt_DozvoljeniOtpis.Select()
                    txt_DozvoljeniOtpis.Focus()
                Case Keys.Escape

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2802214" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Gives the combo the same focused colours as a text box and shows the calendar-specific F-key
    ''' hints.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_Enter(sender As Object, e As EventArgs) Handles UltraCalCombo_Datum.Enter
        Try

            Dim curCmb As UltraCalendarCombo = sender
            curCmb.Appearance.BackColor = ObjSkin_FORMS.TextBoxGotFocus_BackColor
            curCmb.Appearance.ForeColor = ObjSkin_FORMS.TextBoxGotFocus_ForeColor

            Me.lbl_F_options_1.Text = frm_Otpis_Zaglavlje_Foptiopns_Calendar_1
            Me.lbl_F_options_2.Text = frm_Otpis_Zaglavlje_Foptiopns_Calendar_2

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Exit Sub 'PC - Not show keyboard. There is a real keyboard there

            ' Date input uses the calendar, so the touch keyboard button is hidden while the combo
            ' has focus.
            Me.UltraButton_Keyboard.Visible = False

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2802215" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Restores the unfocused text-box colours, matching txt_ALL_LostFocus.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_Leave(sender As Object, e As EventArgs) Handles UltraCalCombo_Datum.Leave
        Try

            Dim curCmb As UltraCalendarCombo = sender
            curCmb.Appearance.BackColor = ObjSkin_FORMS.TextBoxLostFocus_BackColor
            curCmb.Appearance.ForeColor = ObjSkin_FORMS.TextBoxLostFocus_ForeColor

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2802216" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#Region "For UltraCalendarInfoMain - BeforeSelectedDateRangeChange"
    Private Sub UltraCalendarInfoMain_BeforeSelectedDateRangeChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeSelectedDateRangeChangeEventArgs) Handles UltraCalendarInfo_Main.BeforeSelectedDateRangeChange
        Try
            ' Suppresses the calendar's built-in error message when a selection exceeds the
            ' allowed number of days.
            e.DisplayMaxSelectedDaysErrorMsg = False
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2802217" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

    Private Sub UltraButton_OK_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_OK.Click
        Try

            Call UpdateCurrentOtpisZaglavlje()
            ' Setting DialogResult on a form shown with ShowDialog closes it and returns OK to the
            ' caller, which then reads CurOtpisObj.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2802218" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try

            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2802219" & vbNewLine & ex.ToString)
        End Try
    End Sub
#Region "For UltraButton_Datum_ALL_Click"
    ''' <summary>
    ''' The select button toggles the calendar dropdown; the clear button empties the date and moves
    ''' focus to the combo so the user can continue from there.
    ''' </summary>
    Private Sub UltraButton_Datum_ALL_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Select_Nadnevak.Click, UltraButton_Select_Nadnevak_Clear.Click
        Try

            Dim curBtn As Infragistics.Win.Misc.UltraButton = sender

            Select Case curBtn.Name

                Case "UltraButton_Select_Nadnevak"
                    If UltraCalCombo_Datum.DroppedDown = True Then
                        UltraCalCombo_Datum.DroppedDown = False
                    Else
                        UltraCalCombo_Datum.DroppedDown = True
                    End If

                Case "UltraButton_Select_Nadnevak_Clear"
                    ' An empty combo makes UpdateCurrentOtpisZaglavlje receive Nothing as the date
                    ' value.
                    UltraCalCombo_Datum.Value = Nothing
                    UltraCalCombo_Datum.Select()
                    UltraCalCombo_Datum.Focus()

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2802220" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' The YES/NO touch buttons write str_D or str_N and then focus the flag field, which runs its
    ''' GotFocus highlight and hides the keyboard button.
    ''' </summary>
    Private Sub UltraButton_DozvoljeniOtpis_DA_NE_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_DozvOtpis_YES.Click, UltraButton_DozvOtpis_NO.Click
        Try

            Dim curBtn As Infragistics.Win.Misc.UltraButton = sender

            Select Case curBtn.Name

                Case "UltraButton_DozvOtpis_YES"
                    txt_DozvoljeniOtpis.Text = str_D

                Case "UltraButton_DozvOtpis_NO"
                    txt_DozvoljeniOtpis.Text = str_N

            End Select

            txt_DozvoljeniOtpis.Select()
            txt_DozvoljeniOtpis.Focus()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2802221" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_Keyboard_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Keyboard.Click
        Try

            Dim curCtrl As Control = Me.ActiveControl
            ' The active control is cast to TextBox, so this works only while a text box has
            ' focus; txt_ALL_Click then acts on txt_broj, txt_opis and txt_napomena only.
            Dim curTextbox As TextBox = curCtrl

            txt_ALL_Click(curTextbox, Nothing)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2802222" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Touch equivalent of the Down key: moves forward through the tab order, wrapping at the end.
    ''' </summary>
    Private Sub UltraButton_down_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_down.Click
        Try
            '////////////////////////////////////////
            'Scroll Down
            '////////////////////////////////////////
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2802223" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_up_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_up.Click
        Try
            '////////////////////////////////////////
            'Scroll Up
            '////////////////////////////////////////

            If Me.ActiveControl.GetType.ToString = "Infragistics.Win.EmbeddableTextBoxWithUIPermissions" Then


                Dim cc As Infragistics.Win.EmbeddableTextBoxWithUIPermissions = Me.ActiveControl

                Select Case cc.Parent.Name
                    Case "UltraCalCombo_Datum"

                        Me.txt_DozvoljeniOtpis.Select()
                        Me.txt_DozvoljeniOtpis.Focus()

                End Select

            Else
                ' For ordinary controls this moves backwards through the tab order, the same as
                ' the Up key in the text boxes.
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("2802224" & vbNewLine & ex.ToString)
        End Try
    End Sub


End Class
