' A modal dialog for editing the header of one issue-document item: its number, dispatch place,
' date, description and note. The caller hands in the item through SetData, which copies its
' fields into the controls. OK (the button or F9) runs UpdateCurrentIzdatnicaZaglavlje to write
' the controls back into that same object, while a picked or cleared dispatch place goes into the
' object at once. The dispatch-place list is read from the database on the first pick and kept for
' the life of the form. In PC mode the touch buttons are hidden and F-key hint labels are shown;
' in other modes the buttons appear and clicking a text box opens a touch keyboard.
Option Explicit On
Imports System.ComponentModel
Public Class frm_Skladiste_IZDATNICA_Zaglavlje

    ''' <summary>
    ''' The item being edited, shared by reference with the caller, which reads its changes after
    ''' the dialog closes. SetData must run before OK, selection or clearing, because those
    ''' dereference it; if it is Nothing, the resulting exception is caught and logged.
    ''' </summary>
    Public CurIzdatnicaObj As cls_sklad_IZDATNICA_Item

    ''' <summary>
    ''' Cached dispatch-place list, left as Nothing until StartOption_SelectMjestoOtpreme first
    ''' needs it, so the database is queried at most once per form instance.
    ''' </summary>
    Private MJESTA_OTPREMElist As cls_osn_MJESTO_OTPREME_List

#Region "Form actions"

    ''' <summary>
    ''' Styling and button visibility are applied here, before the form is shown. The language texts
    ''' are set later, in Load.
    ''' </summary>
    Public Sub New()

        Try

            ' Ovaj poziv je potreban za designer.
            InitializeComponent()

            ' Display GUI
            Display_GUI()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7901200" + vbCrLf + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Fills every caption and hint label from the language module. The hint labels start with the
    ''' general texts, and the focus handlers swap them later.
    ''' </summary>
    Private Sub frm_Skladiste_Izdatnica_Zaglavlje_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            SetAllStaticStrings()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7901201" + vbCrLf + ex.ToString)
        End Try

    End Sub

    ' Form Key Down
    Private Sub frm_Skladiste_Otpis_Izdatnica_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Form-wide shortcuts: F9 confirms like OK, F10 and F11 open the shared calculator and
        ' calendar dialogs, and Escape cancels the dialog.
        Try

            Select Case e.KeyCode
                Case Keys.F9 ' Next

                    ' Nothing is passed for sender and e because the OK handler uses neither.
                    UltraButton_OK_Click(Nothing, Nothing)

                Case Keys.F10 ' Calculator
                    memFrm_Calculator.ShowDialog()

                Case Keys.F11  'Calendar
                    memFrm_Calendar.ShowDialog()

                Case Keys.Escape
                    ' While the date calendar is dropped down, Escape must only close the
                    ' dropdown, so the dialog is cancelled only when it is closed.
                    If UltraCalCombo_Datum.DroppedDown = False Then
                        Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    End If

                Case Else
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7901202" + vbCrLf + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the item and shows its values. Only the dispatch-place name is displayed; its ID
    ''' stays in the object until a new pick or a clear replaces it.
    ''' </summary>
    Public Sub SetData(inObj As cls_sklad_IZDATNICA_Item)

        Try

            CurIzdatnicaObj = inObj

            txt_broj.Text = CurIzdatnicaObj.Broj
            txt_mjesto_otpreme.Text = CurIzdatnicaObj.MjestoOtpremeName


            txt_opis.Text = CurIzdatnicaObj.Opis
            txt_napomena.Text = CurIzdatnicaObj.Napomena

            ' A DateTime whose year is 1 is the type's default, meaning no date has been set, so
            ' the combo is left empty instead of showing that date.
            If CurIzdatnicaObj.Time.Year = 1 Then
                UltraCalCombo_Datum.Value = DBNull.Value
            Else
                UltraCalCombo_Datum.Value = CurIzdatnicaObj.Time
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7901203" + vbCrLf + ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' The labels get their texts from mod_LANGUAGE, so the language can change without redesigning
    ''' the form; the quoted strings show the default Croatian captions.
    ''' </summary>
    Public Sub SetAllStaticStrings()


        Try

            Me.Text = mod_LANGUAGE.frm_Izdatnica_Zaglavlje_Main ' "OSNOVNI PODACI IZDATNICE"
            lbl_main.Text = mod_LANGUAGE.frm_Izdatnica_Zaglavlje_Main '"OSNOVNI PODACI IZDATNICE"

            lbl_Stat_1.Text = mod_LANGUAGE.str_PT_BROJ_IZDATNICE '"Broj izdatnice:"
            lbl_Stat_2.Text = mod_LANGUAGE.str_PT_UDALJENA_LOKACIJA '"Mjesto otpreme:"
            lbl_Stat_3.Text = mod_LANGUAGE.str_PT_NADNEVAK_IZDATNICE '"Nadnevak izdatnice:"
            lbl_Stat_4.Text = mod_LANGUAGE.str_PT_OPIS_IZDATNICE '"Opis izdatnice:"
            lbl_Stat_5.Text = mod_LANGUAGE.str_PT_NAPOMENA '"Napomena:"
            lbl_F_options_1.Text = mod_LANGUAGE.frm_Izdatnica_Zaglavlje_Foptiopns_Rest_1
            lbl_F_options_2.Text = mod_LANGUAGE.frm_Izdatnica_Zaglavlje_Foptiopns_Rest_2

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7901204" + vbCrLf + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the edited controls back into CurIzdatnicaObj; dispatch place is not touched because
    ''' it was already stored when picked. An exception is logged here and not rethrown, so the OK
    ''' handler still closes with OK, and any fields assigned before the failure keep their new
    ''' values.
    ''' </summary>
    Public Sub UpdateCurrentIzdatnicaZaglavlje()

        Try


            CurIzdatnicaObj.Broj = mod_CONVERT_DATA.mod_convert_data_STRING_To_INTEGER(txt_broj.Text.Trim)
            CurIzdatnicaObj.Opis = txt_opis.Text
            CurIzdatnicaObj.Napomena = txt_napomena.Text
            ' The combo value may be a date, DBNull or Nothing after a clear; the conversion
            ' helper turns it into the application's date.
            CurIzdatnicaObj.Time = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(UltraCalCombo_Datum.Value)

            ' Enforces a minimum document number of 1, for example a parsed 0 or -5 becomes 1,
            ' matching the floor applied in txt_Integer_Validating.
            If CurIzdatnicaObj.Broj < 1 Then CurIzdatnicaObj.Broj = 1

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7901205" + vbCrLf + ex.ToString)
        End Try

    End Sub


#End Region

#Region "Custom functions"

    ''' <summary>
    ''' Opens the shared list-select dialog on the cached dispatch places and, on OK, stores the
    ''' chosen row's ID and label in the item and the text box. A cancelled dialog leaves the item
    ''' unchanged.
    ''' </summary>
    Public Sub StartOption_SelectMjestoOtpreme()

        Try

            ' Lazy load: the first call fills the table from the database and uses its default
            ' view as the list source; later calls reuse both.
            If MJESTA_OTPREMElist Is Nothing Then
                MJESTA_OTPREMElist = New cls_osn_MJESTO_OTPREME_List
                MJESTA_OTPREMElist.Lista_DTable = var_DatabaseObject.DBase_Get_MJESTA_OTPREME
                MJESTA_OTPREMElist.Lista_DView = MJESTA_OTPREMElist.Lista_DTable.DefaultView
            End If

            ' Using disposes the selection dialog after each pick, while the data list it was
            ' given stays cached.
            Using frm_help As New frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
                frm_help.enum_FormSelectMediumEditData = Enum_SelectListMediumEdit.MJESTA_OTPREME
                frm_help.SetData(MJESTA_OTPREMElist.Lista_DView)
                frm_help.ShowDialog()

                ' Repaints this form and pumps pending messages once the modal list closes, so no
                ' stale area is left behind while the result is processed.
                Me.Refresh()
                Application.DoEvents()

                If frm_help.DialogResult = Windows.Forms.DialogResult.OK Then


                    CurIzdatnicaObj.MjestoOtpremeID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(frm_help.sel_Row.Cells("mo_id_pk").Value)
                    CurIzdatnicaObj.MjestoOtpremeName = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(frm_help.sel_Row.Cells("mo_oznaka").Value)

                    ' The text box gets the raw cell value, while the object gets the converted
                    ' text through the helper.
                    txt_mjesto_otpreme.Text = frm_help.sel_Row.Cells("mo_oznaka").Value

                End If
            End Using

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7901206" + vbCrLf + ex.ToString)
        End Try

    End Sub

#End Region

#Region "Display GUI"

    ''' <summary>
    ''' Applies the skin colours and control styles, then picks the input style by program type.
    ''' </summary>
    Private Sub Display_GUI()

        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_5)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_2)

            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_mjesto_otpreme)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_opis)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_broj)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_napomena)

            SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(UltraCalCombo_Datum)
            SET_GUI_FORMS_ULTRA_CALENDAR_LOOK(UltraCalendarLookMain)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_MjOtpreme)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_MjOtpreme_Clear)


            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_Nadnevak)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_Nadnevak_Clear)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)


            ' PC mode relies on the keyboard, so all touch buttons are hidden and the F-key hint
            ' labels are shown; every other mode does the reverse.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Select_MjOtpreme.Visible = False
                UltraButton_Select_MjOtpreme_Clear.Visible = False
                UltraButton_Select_Nadnevak.Visible = False
                UltraButton_Select_Nadnevak_Clear.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True

            Else
                UltraButton_Select_MjOtpreme.Visible = True
                UltraButton_Select_MjOtpreme_Clear.Visible = True

                UltraButton_Select_Nadnevak.Visible = True
                UltraButton_Select_Nadnevak_Clear.Visible = True

                UltraButton_Keyboard.Visible = True
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7901207" + vbCrLf + ex.ToString)
        End Try

    End Sub

#End Region

#Region "TextBox Key Down "

    ''' <summary>
    ''' Keyboard navigation shared by the four text boxes. Enter and Down move to the next tab stop
    ''' and Up to the previous one, wrapping around at the ends. F4 and Backspace only act on the
    ''' dispatch-place box.
    ''' </summary>
    Private Sub txt_All_KeyDown(sender As Object, e As KeyEventArgs) Handles _
        txt_broj.KeyDown, _
        txt_mjesto_otpreme.KeyDown, _
        txt_opis.KeyDown, _
        txt_napomena.KeyDown

        Try
            ' sender is one of the four text boxes listed in Handles, so the implicit conversion
            ' holds here.
            Dim local_Textbox As TextBox = sender

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

            ElseIf e.KeyCode = Keys.F4 Then


                ' F4 on the dispatch-place box opens the list, because that box is filled by
                ' selection, not typing.
                Select Case local_Textbox.Name
                    Case "txt_mjesto_otpreme"
                        ' No Enter From This Function
                        StartOption_SelectMjestoOtpreme()
                    Case Else
                        'no action
                End Select


            ElseIf e.KeyCode = Keys.Back Then


                ' Backspace on the dispatch place clears the whole selection at once, with ID -1
                ' and an empty name, just as the clear button does.
                Select Case local_Textbox.Name
                    Case "txt_mjesto_otpreme"
                        txt_mjesto_otpreme.Text = ""
                        CurIzdatnicaObj.MjestoOtpremeID = -1
                        CurIzdatnicaObj.MjestoOtpremeName = ""
                    Case Else
                End Select

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7901209" + vbCrLf + ex.ToString)
        End Try

    End Sub

#End Region

#Region "TexBox Click"

    ''' <summary>
    ''' Touch-mode editing: clicking a box opens the keyboard or list that fits it.
    ''' UltraButton_Keyboard_Click also calls this for the focused box.
    ''' </summary>
    Private Sub txt_ALL_Click(sender As Object, e As EventArgs) Handles _
txt_broj.Click, _
        txt_mjesto_otpreme.Click, _
        txt_opis.Click, _
        txt_napomena.Click


        Try

            ' In PC mode the user types directly, so clicks do nothing here.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Exit Sub
            End If

            ' Local vars
            Dim local_Textbox As TextBox = sender

            Select Case local_Textbox.Name

                Case "txt_broj"
                    ' -1 tells the numeric keyboard there is no current value; it stays -1 when
                    ' the box is empty or CDbl cannot parse the text.
                    Dim dValue As Double = -1
                    Try
                        If txt_broj.Text <> "" Then dValue = CDbl(txt_broj.Text)
                    Catch ex As Exception
                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(dValue, mod_LANGUAGE_NEW.frm_Izdatnica_Zaglavlje_Keyboard_SISTEMSKI_BROJ, True)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim dTmp As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        ' A keyboard result of -1 means no value was entered, so the box falls
                        ' back to "1", the lowest allowed number.
                        If dTmp = -1 Then
                            txt_broj.Text = "1"
                        Else
                            txt_broj.Text = dTmp.ToString
                        End If
                    End If


                ' Focus is moved first, so the GotFocus handler updates the hint labels and
                ' Keyboard button before the list opens.
                Case "txt_mjesto_otpreme"
                    ' No Enter From Here
                    txt_mjesto_otpreme.Select()
                    txt_mjesto_otpreme.Focus()

                    StartOption_SelectMjestoOtpreme()


                Case "txt_opis"
                    ' The full keyboard receives the current text and the box's MaxLength, so
                    ' edits start from the existing value and know the box's length limit.
                    memFrm_Touch_Keyboard_FULL.SetData(txt_opis.Text, txt_opis.MaxLength, mod_LANGUAGE.frm_Izdatnica_Zaglavlje_Keyboard_OPIS)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_opis.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If

                    txt_opis.Select()
                    txt_opis.Focus()

                Case "txt_napomena"


                    memFrm_Touch_Keyboard_FULL.SetData(txt_napomena.Text, txt_napomena.MaxLength, mod_LANGUAGE.frm_Izdatnica_Zaglavlje_Keyboard_NAPOMENA)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_napomena.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If

                    txt_napomena.Select()
                    txt_napomena.Focus()


                Case Else

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7901210" + vbCrLf + ex.ToString)
        End Try

    End Sub

#End Region

#Region "TextBox (GotFocus And LostFocus)"

    ''' <summary>
    ''' Applies the focused-box colours, then adapts the touch Keyboard button and hint labels to
    ''' the box that gained focus.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(sender As Object, e As EventArgs) Handles _
        txt_broj.GotFocus, _
        txt_mjesto_otpreme.GotFocus, _
        txt_opis.GotFocus, _
        txt_napomena.GotFocus


        Try

            Dim local_Textbox As TextBox = CType(sender, TextBox)
            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(local_Textbox)


            ' Outside PC mode, the Keyboard button is hidden for the dispatch place because that
            ' value is picked from a list, not typed.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            Else
                Select Case local_Textbox.Name
                    Case "txt_mjesto_otpreme"
                        UltraButton_Keyboard.Visible = False
                    Case Else
                        UltraButton_Keyboard.Visible = True
                End Select
            End If

            ' The dispatch-place box gets its own hints for select and clear; every other box
            ' shows the general hints.
            Select Case local_Textbox.Name

                Case "txt_mjesto_otpreme"
                    lbl_F_options_1.Text = mod_LANGUAGE.frm_Izdatnica_Zaglavlje_Foptiopns_MjOtpreme_1
                    lbl_F_options_2.Text = mod_LANGUAGE.frm_Izdatnica_Zaglavlje_Foptiopns_MjOtpreme_2

                Case Else
                    lbl_F_options_1.Text = mod_LANGUAGE.frm_Izdatnica_Zaglavlje_Foptiopns_Rest_1
                    lbl_F_options_2.Text = mod_LANGUAGE.frm_Izdatnica_Zaglavlje_Foptiopns_Rest_2
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7901211" + vbCrLf + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Restores the unfocused colours set in Display_GUI.
    ''' </summary>
    Private Sub txt_ALL_LostFocus(sender As Object, e As EventArgs) Handles _
        txt_broj.LostFocus, _
        txt_mjesto_otpreme.LostFocus, _
        txt_opis.LostFocus, _
        txt_napomena.LostFocus

        Try
            Dim local_Textbox As TextBox = CType(sender, TextBox)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(local_Textbox)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7901212" + vbCrLf + ex.ToString)
        End Try

    End Sub

#End Region

#Region "Validate textboxes "

    ''' <summary>
    ''' Only letters are blocked; digits, signs, separators and other symbols still get through, and
    ''' Validating normalizes the result.
    ''' </summary>
    Private Sub txt_Numbers_KeyPress(sender As Object, e As KeyPressEventArgs) Handles _
       txt_broj.KeyPress

        Try

            If Char.IsLetter(e.KeyChar) Then
                e.Handled = True
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340815" + vbNewLine + ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Rewrites the number box to a value of at least 1 whenever focus leaves it. For example,
    ''' "abc" becomes "1", "0" becomes "1" and "007" becomes "7". e.Cancel is never set, so focus
    ''' can always leave.
    ''' </summary>
    Private Sub txt_Integer_Validating(sender As Object, e As CancelEventArgs) Handles _
        txt_broj.Validating

        Try

            Dim local_Textbox As TextBox = sender

            Dim dTemp As Double = 0


            'First validate is string is numeric
            If Not (IsNumeric(local_Textbox.Text)) Then
                dTemp = 1

            Else

                Try
                    dTemp = CDbl(local_Textbox.Text)
                    If dTemp < 1 Then dTemp = 1

                Catch ex As Exception
                End Try

            End If

            ' The text is rebuilt from the Double, which puts the number back in a uniform form,
            ' such as dropping leading zeros.
            local_Textbox.Text = dTemp.ToString

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56340816" + vbNewLine + ex.ToString)
        End Try
    End Sub


#End Region

#Region "ULTRA CALENDAR COMBO"


    ''' <summary>
    ''' Keyboard navigation out of the date combo, active only while its calendar is closed, so the
    ''' arrows and Enter still work inside the dropdown.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraCalCombo_Datum.KeyDown

        Try

            Dim local_ultraDateTimeEditor As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo = sender

            ' Prevent Keydown functionality if Droppeddown
            If local_ultraDateTimeEditor.DroppedDown Then Exit Sub


            Select Case e.KeyCode
                Case Keys.Enter
                    e.Handled = True
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                Case Keys.Down
                    e.Handled = True
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                ' Up goes straight to the dispatch-place box, matching UltraButton_up_Click,
                ' instead of using SelectNextControl.
                Case Keys.Up
                    e.Handled = True
                    txt_mjesto_otpreme.Select()
                    txt_mjesto_otpreme.Focus()
                ' No action for Escape here; the form-level handler cancels the dialog, but only
                ' when the dropdown is closed.
                Case Keys.Escape
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7901213" + vbCrLf + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Gives the date combo the same focus colours as the text boxes, shows the calendar hints and
    ''' hides the touch Keyboard button, since no typed text is expected here.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_END_Enter(sender As Object, e As EventArgs) Handles UltraCalCombo_Datum.Enter

        Try

            Dim local_ultraDateTimeEditor As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo = sender
            local_ultraDateTimeEditor.Appearance.BackColor = ObjSkin_FORMS.TextBoxGotFocus_BackColor
            local_ultraDateTimeEditor.Appearance.ForeColor = ObjSkin_FORMS.TextBoxGotFocus_ForeColor


            lbl_F_options_1.Text = mod_LANGUAGE.frm_Izdatnica_Zaglavlje_Foptiopns_Calendar_1
            lbl_F_options_2.Text = mod_LANGUAGE.frm_Izdatnica_Zaglavlje_Foptiopns_Calendar_2

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            Else
                UltraButton_Keyboard.Visible = False
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7901214" + vbCrLf + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Restores the unfocused colours when the date combo loses focus.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_END_Leave(sender As Object, e As EventArgs) Handles UltraCalCombo_Datum.Leave

        Try

            Dim local_ultraDateTimeEditor As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo = sender
            local_ultraDateTimeEditor.Appearance.BackColor = ObjSkin_FORMS.TextBoxLostFocus_BackColor
            local_ultraDateTimeEditor.Appearance.ForeColor = ObjSkin_FORMS.TextBoxLostFocus_ForeColor

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7901215" + vbCrLf + ex.ToString)
        End Try

    End Sub

    ' Multi Month Calendar
    Private Sub UltraCalendarInfoMain_BeforeSelectedDateRangeChange(sender As Object, e As Infragistics.Win.UltraWinSchedule.BeforeSelectedDateRangeChangeEventArgs) Handles UltraCalendarInfo_Main.BeforeSelectedDateRangeChange
        ' The calendar component's built-in message about too many selected days is suppressed
        ' here.
        Try
            ' Prevent from showing error message MaxSelected Days
            e.DisplayMaxSelectedDaysErrorMsg = False
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7901216" + vbCrLf + ex.ToString)
        End Try
    End Sub

#End Region

#Region "ULTRA BUTTON"

    ''' <summary>
    ''' Writes the controls back into the item before setting the result, so the caller reads
    ''' updated values after ShowDialog returns OK.
    ''' </summary>
    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click

        Try

            UpdateCurrentIzdatnicaZaglavlje()
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7901217" + vbCrLf + ex.ToString)
        End Try

    End Sub

    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click

        Try

            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7901218" + vbCrLf + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The select button toggles the calendar dropdown, and the clear button empties the date. An
    ''' empty value is later converted by UpdateCurrentIzdatnicaZaglavlje.
    ''' </summary>
    Private Sub UltraButton_Datum_ALL_Click(sender As Object, e As EventArgs) Handles UltraButton_Select_Nadnevak.Click, UltraButton_Select_Nadnevak_Clear.Click

        Try

            Dim local_ultraButton As Infragistics.Win.Misc.UltraButton = sender
            Select Case local_ultraButton.Name
                Case "UltraButton_Select_Nadnevak"
                    If UltraCalCombo_Datum.DroppedDown Then
                        UltraCalCombo_Datum.DroppedDown = False
                    Else
                        UltraCalCombo_Datum.DroppedDown = True
                    End If

                Case "UltraButton_Select_Nadnevak_Clear"
                    ' After clearing, focus returns to the combo so its Enter handler shows the
                    ' calendar hints.
                    UltraCalCombo_Datum.Value = Nothing
                    UltraCalCombo_Datum.Select()
                    UltraCalCombo_Datum.Focus()

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7901219" + vbCrLf + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Focuses the dispatch-place box first, so its hint labels apply, then either opens the list
    ''' or clears the selection.
    ''' </summary>
    Private Sub UltraButton_MjestoOtpreme_Click(sender As Object, e As EventArgs) Handles UltraButton_Select_MjOtpreme.Click, UltraButton_Select_MjOtpreme_Clear.Click


        Try

            Dim local_ultraButton As Infragistics.Win.Misc.UltraButton = sender
            txt_mjesto_otpreme.Select()
            txt_mjesto_otpreme.Focus()

            Select Case local_ultraButton.Name
                Case "UltraButton_Select_MjOtpreme"

                    ' No Enter From Here
                    StartOption_SelectMjestoOtpreme()

                Case "UltraButton_Select_MjOtpreme_Clear"

                    ' No Enter From Here
                    txt_mjesto_otpreme.Text = ""
                    ' -1 and an empty name mark that no dispatch place is selected, the same
                    ' values the Backspace key sets.
                    CurIzdatnicaObj.MjestoOtpremeID = -1
                    CurIzdatnicaObj.MjestoOtpremeName = ""
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7901220" + vbCrLf + ex.ToString)
        End Try



    End Sub

    ''' <summary>
    ''' Reuses the text box click logic for the focused control. The button is hidden while the
    ''' dispatch place or date has focus, so the focused control is normally one of the typed boxes,
    ''' and a failed cast is logged.
    ''' </summary>
    Private Sub UltraButton_Keyboard_Click(sender As Object, e As EventArgs) Handles UltraButton_Keyboard.Click

        Try

            Dim activeCTRL As Control = Me.ActiveControl
            Dim tbox As TextBox = activeCTRL
            txt_ALL_Click(tbox, Nothing)


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7901221" + vbCrLf + ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Moves forward in tab order, wrapping at the end, as Enter or Down do.
    ''' </summary>
    Private Sub UltraButton_down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click


        Try

            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7901222" + vbCrLf + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Moves back one tab stop. The date combo needs special handling because, while it is being
    ''' edited, the active control is an embedded editor text box inside it.
    ''' </summary>
    Private Sub UltraButton_up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click
        Try

            If Me.ActiveControl.GetType.ToString = "Infragistics.Win.EmbeddableTextBoxWithUIPermissions" Then

                Dim embeddableTextBox As Infragistics.Win.EmbeddableTextBoxWithUIPermissions = Me.ActiveControl

                ' The embedded editor's parent name tells which control it belongs to. Only the
                ' date combo jumps to the dispatch-place box, and any other embedded editor does
                ' nothing.
                Select Case embeddableTextBox.Parent.Name

                    Case "UltraCalCombo_Datum"

                        txt_mjesto_otpreme.Select()
                        txt_mjesto_otpreme.Focus()

                    Case Else
                        ' do nothing

                End Select

            Else
                ' For ordinary controls, this steps backwards in tab order and wraps at the start.
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7901223" + vbCrLf + ex.ToString)
        End Try
    End Sub



#End Region

End Class
