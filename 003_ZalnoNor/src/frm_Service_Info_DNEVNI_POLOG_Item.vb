' A modal dialog that edits one record made of a date (Nadnevak) and an amount (Iznos), and saves
' it through the database layer. The caller creates the form, sets enum_FormMode, calls SetData
' with the record and then shows it. The Load handler reads enum_FormMode to pick the headline.
' The OK path normalises the amount text, writes both fields back into CurrentObj with the time
' removed, sends it to DBase_Management_Update_DNEVNI_POLOG and keeps the returned object. The
' program type decides the input style: PC mode uses function keys and typing, while any other
' mode shows on-screen buttons and a touch number keyboard.
Imports Infragistics.Win.UltraWinSchedule

Public Class frm_Service_Info_DNEVNI_POLOG_Item

    ''' <summary>
    ''' Starts as a fresh instance. SetData replaces it with the caller's object, and OK replaces it
    ''' again with the object returned by the database update, so callers should read the saved
    ''' result from here after DialogResult.OK.
    ''' </summary>
    Public CurrentObj As New cls_ser_DNEVNI_POLOG_Item
    ''' <summary>
    ''' Only SetAllStaticStrings reads this, during Load, so it must be set before the form is
    ''' shown. VIEW_NEW selects the NEW headline and every other value selects the EDIT headline.
    ''' </summary>
    Public enum_FormMode As Enum_DialogMode

#Region "FORM LOAD SECTION"


    ''' <summary>
    ''' Controls are built and skinned here, and the date defaults to the current date and time
    ''' until SetData overrides it. Exceptions are logged and not rethrown, so a failed setup still
    ''' returns a usable form object.
    ''' </summary>
    Public Sub New()

        Try

            ' This call is required by the designer.
            Me.InitializeComponent()

            'sve nastimane datume javljanja vrati na now
            UltraCalCombo_Datum.Value = Now

            'gui modifikacije
            Display_GUI()


        Catch ex As Exception
            mod_log_ErrorFileWrite("55834000" & vbNewLine & ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Runs after the constructor and after the caller's setup, so the enum_FormMode set between
    ''' New and ShowDialog is what decides the headline.
    ''' </summary>
    Private Sub frm_Option_InsertDayMoneyValue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            'postavke statickih stringova
            SetAllStaticStrings()


        Catch ex As Exception
            mod_log_ErrorFileWrite("55834001" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Dialog-level shortcuts: Escape cancels, F10 and F11 open shared calculator and calendar
    ''' dialogs modally, and F9 saves.
    ''' </summary>
    Private Sub frm_Option_GetCash_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            If (e.KeyCode = Keys.Escape) Then


                ' While the calendar dropdown is open, Escape is left to close the dropdown and
                ' does not also cancel the whole dialog.
                If (UltraCalCombo_Datum.DroppedDown = False) Then
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                End If

            ElseIf (e.KeyCode = Keys.F10) Then
                memFrm_Calculator.ShowDialog()
            ElseIf (e.KeyCode = Keys.F11) Then
                memFrm_Calendar.ShowDialog()
            ElseIf (e.KeyCode = Keys.F9) Then
                ' F9 runs the same handler as the OK button, with Nothing arguments, because in PC
                ' mode the OK button is hidden.
                UltraButton_OK_Click(Nothing, Nothing)
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("55834003" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "GUI PREPARATION SECTION"

    Public Sub SetAllStaticStrings()

        Try
            Me.Text = frmMan_DnevniPologDetails_Caption
            lbl_stat_1.Text = str_PT_DATUM
            lbl_stat_2.Text = str_PT_IZNOS

            lbl_F_options_1.Text = frmMan_DnevniPologDetails_Foptions_Main

            If (enum_FormMode = Enum_DialogMode.VIEW_NEW) Then
                lbl_main.Text = frmMan_DnevniPologDetails_Main_NEW
            Else
                lbl_main.Text = frmMan_DnevniPologDetails_Main_EDIT
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("55834004" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The amount is shown with the "####,##0.00" pattern, so 1234.5 appears as 1,234.50 when the
    ''' culture groups with a comma and uses a dot for decimals. Zero appears as 0.00 because of the
    ''' required digits.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_ser_DNEVNI_POLOG_Item)
        Try

            'ucitamo podatke
            CurrentObj = inObj


            UltraCalCombo_Datum.Value = CurrentObj.Nadnevak
            txt_ammount.Text = CurrentObj.Iznos.ToString("####,##0.00")


        Catch ex As Exception
            mod_log_ErrorFileWrite("55834005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared skin to every control, then switches between keyboard-driven and touch
    ''' layouts.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'formatiraj na pocetne postavke

            'Labels
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)

            'forsiraj
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_ammount)

            'date
            SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(UltraCalCombo_Datum)

            'calendar
            SET_GUI_FORMS_ULTRA_CALENDAR_LOOK(UltraCalendarLookMain)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Datum_SELECT)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)


            ' PC mode hides all on-screen buttons and shows the function-key hint labels instead.
            ' Every other mode does the reverse.
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then

                UltraButton_Datum_SELECT.Visible = False

                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False

                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True

            Else

                UltraButton_Datum_SELECT.Visible = True

                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True

                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False

            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("55834006" & vbNewLine & ex.ToString)
        End Try
    End Sub


#End Region


#Region "BUTTON PRESSING SECTION"


    ''' <summary>
    ''' Enter and Down move to the next control in tab order, and Up moves to the previous one. The
    ''' last argument wraps around at the ends.
    ''' </summary>
    Private Sub txt_All_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_ammount.KeyDown
        Try
            Dim txt_kontrola As TextBox = CType(sender, TextBox)

            If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down) Then
                SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf (e.KeyCode = Keys.Up) Then
                SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("55834008" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Touch modes only: opens the number keyboard preloaded with the current amount. The value -1
    ''' means "empty" in both directions.
    ''' </summary>
    Private Sub txt_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ammount.Click

        Try

            ' In PC mode a click does nothing, because the user types the amount directly.
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then Exit Sub

            Dim txt_Current As TextBox = CType(sender, TextBox)

            Select Case txt_Current.Name

                Case "txt_ammount"

                    'display keyboard in new dialog


                    Dim inValDouble As Double = -1

                    Try
                        If (txt_ammount.Text <> "") Then
                            ' CDbl parses the formatted text using the current culture. If parsing
                            ' fails, the empty inner Catch leaves -1, so the keyboard opens blank.
                            inValDouble = CDbl(txt_ammount.Text)
                        End If
                    Catch

                    End Try


                    'namjesti vrijednost 
                    memFrm_Touch_Keyboard_NUMBER.SetData(inValDouble, frmMan_DnevniPologDetails_Keyboard_IZNOS, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                    If (memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK) Then
                        'uzmi vrijednost
                        Dim selectedValueDouble As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        ' The keyboard returns -1 for no value, and that clears the field instead
                        ' of showing -1.00.
                        If (selectedValueDouble = -1) Then
                            txt_ammount.Text = ""
                        Else
                            txt_ammount.Text = selectedValueDouble.ToString("####,##0.00")
                        End If


                    End If

            End Select


        Catch ex As Exception
            mod_log_ErrorFileWrite("55834009" & vbNewLine & ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Restores the hint text that the calendar's Enter handler replaced, and shows the keyboard
    ''' button again on touch layouts because that handler hid it.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ammount.GotFocus
        Try

            Dim txt_Current As TextBox = CType(sender, TextBox)

            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(txt_Current)

            lbl_F_options_1.Text = frmMan_DnevniPologDetails_Foptions_Main
            lbl_F_options_2.Text = ""

            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC) Then
                UltraButton_Keyboard.Visible = True
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("55834010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ammount.LostFocus
        Try

            Dim txt_Current As TextBox = CType(sender, TextBox)

            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_Current)

        Catch ex As Exception
            mod_log_ErrorFileWrite("55834011" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Only letters are blocked. Digits, separators, signs and other symbols still get through, so
    ''' the Validating handler does the real cleanup.
    ''' </summary>
    Private Sub txt_ammount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ammount.KeyPress
        Try

            If (Char.IsLetter(e.KeyChar)) Then
                e.Handled = True
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("55834012" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Normalises the amount text: blank or non-numeric input becomes empty, negatives become 0,
    ''' and anything else is reformatted. For example "-5" becomes "0.00", "abc" becomes "" and
    ''' "12.5" becomes "12.50". e.Cancel is never set, so focus always leaves the field.
    ''' </summary>
    Private Sub txt_ammount_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_ammount.Validating
        Try

            Dim myText As TextBox = CType(sender, TextBox)
            If (myText.Text.Trim() = "") Then
                myText.Text = ""
                Exit Sub
            End If

            Dim outValue As Double = 0

            If (Not (IsNumeric(myText.Text))) Then
                myText.Text = ""
                Exit Sub
            End If

            outValue = CDbl(myText.Text)

            If (outValue < 0) Then outValue = 0
            myText.Text = outValue.ToString("####,##0.00")


        Catch ex As Exception
            mod_log_ErrorFileWrite("55834013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' While the dropdown is open all keys pass through, so the arrows move around the calendar.
    ''' When it is closed, Return and Down go forward and Up jumps directly to the amount field.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraCalCombo_Datum.KeyDown

        Try

            Dim myUltraCalCombo As UltraCalendarCombo = CType(sender, UltraCalendarCombo)

            If (myUltraCalCombo.DroppedDown = True) Then Exit Sub

            Select Case e.KeyCode
                Case Keys.Return
                    e.Handled = True
                    SelectNextControl(Me.ActiveControl, True, True, True, True)
                Case Keys.Down
                    e.Handled = True
                    SelectNextControl(Me.ActiveControl, True, True, True, True)
                Case Keys.Up
                    e.Handled = True
                    txt_ammount.Select()
                    txt_ammount.Focus()
                ' Escape is deliberately left unhandled here, so the form-level handler decides
                ' whether to cancel.
                Case Keys.Escape

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("55834014" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the text box focus colours so the date field looks like the other inputs. The keyboard
    ''' button is hidden because it only applies to the amount field.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_END_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraCalCombo_Datum.Enter

        Try
            Dim myUltraCalCombo As UltraCalendarCombo = CType(sender, UltraCalendarCombo)

            'set gui elements
            myUltraCalCombo.Appearance.BackColor = ObjSkin_FORMS.TextBoxGotFocus_BackColor
            myUltraCalCombo.Appearance.ForeColor = ObjSkin_FORMS.TextBoxGotFocus_ForeColor
            lbl_F_options_1.Text = frmMan_DnevniPologDetails_CalendarFocus_1
            lbl_F_options_2.Text = frmMan_DnevniPologDetails_CalendarFocus_2

            'hide keyboard button
            UltraButton_Keyboard.Visible = False

        Catch ex As Exception
            mod_log_ErrorFileWrite("55834015" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Only the colours are reset here. The hint labels stay until the amount field's GotFocus
    ''' handler rewrites them.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_END_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraCalCombo_Datum.Leave
        Try
            Dim myUltraCalCombo As UltraCalendarCombo = CType(sender, UltraCalendarCombo)

            'set gui elements
            myUltraCalCombo.Appearance.BackColor = ObjSkin_FORMS.TextBoxLostFocus_BackColor
            myUltraCalCombo.Appearance.ForeColor = ObjSkin_FORMS.TextBoxLostFocus_ForeColor


        Catch ex As Exception
            mod_log_ErrorFileWrite("55834016" & vbNewLine & ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Stops the calendar control from showing its own message when a selection is larger than the
    ''' allowed number of days.
    ''' </summary>
    Private Sub UltraCalendarInfoMain_BeforeSelectedDateRangeChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeSelectedDateRangeChangeEventArgs) Handles UltraCalendarInfoMain.BeforeSelectedDateRangeChange
        Try
            'supress maxnumber of days select EVENT
            e.DisplayMaxSelectedDaysErrorMsg = False

        Catch ex As Exception
            mod_log_ErrorFileWrite("55834017" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' The order of steps matters. Validating is called first so the text is normalised before it
    ''' is converted. Any exception, including one from the database or from converting the date,
    ''' shows a message box and leaves the dialog open because DialogResult is not set.
    ''' </summary>
    Private Sub UltraButton_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click

        Try

            ' put public data into DP on current position and DBase
            'current data was modified set from txt
            'check whether new or update
            'updates data in database automatically!!!

            txt_ammount_Validating(txt_ammount, New System.ComponentModel.CancelEventArgs())
            CurrentObj.Iznos = mod_convert_data_STRING_To_DOUBLE(txt_ammount.Text)
            CurrentObj.Nadnevak = CDate(Me.UltraCalCombo_Datum.Value)

            'datum prilagodi tako da je uvijek tocno 00:00:00
            CurrentObj.Nadnevak = New Date(CurrentObj.Nadnevak.Year, CurrentObj.Nadnevak.Month, CurrentObj.Nadnevak.Day)

            ' The returned object replaces CurrentObj. DialogResult.OK is set only after this call
            ' succeeds.
            CurrentObj = var_DatabaseObject.DBase_Management_Update_DNEVNI_POLOG(CurrentObj)
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            'varibale ajde pozovi metodu za display greske
            Dim ret_error As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm_temp_message As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(ret_error, Enum_MessageBox.MSG_ERROR)
            frm_temp_message.ShowDialog()

            'save error
            mod_log_ErrorFileWrite("55834018" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Cancel leaves CurrentObj untouched, because the form copies values into it only in the OK
    ''' handler.
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try

            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_log_ErrorFileWrite("55834019" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' On touch layouts this toggles the calendar dropdown, since the keyboard shortcut for it is
    ''' not available.
    ''' </summary>
    Private Sub UltraButton_Datum_SELECT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Datum_SELECT.Click

        Try

            If (UltraCalCombo_Datum.DroppedDown = True) Then
                UltraCalCombo_Datum.DroppedDown = False
            Else
                UltraCalCombo_Datum.DroppedDown = True
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("55834020" & vbNewLine & ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Runs the amount field's click logic with the focused control as the sender. The cast assumes
    ''' a TextBox has focus; the button is hidden while the calendar has focus.
    ''' </summary>
    Private Sub UltraButton_Keyboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Keyboard.Click

        Try

            Dim local_txt_ACT As TextBox = CType(Me.ActiveControl, TextBox)
            txt_ALL_Click(local_txt_ACT, Nothing)


        Catch ex As Exception
            mod_log_ErrorFileWrite("55834021" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Moves focus forward in tab order and wraps at the end, just like Enter or Down in the amount
    ''' field.
    ''' </summary>
    Private Sub UltraButton_down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click
        Try

            SelectNextControl(Me.ActiveControl, True, True, True, True)

        Catch ex As Exception
            mod_log_ErrorFileWrite("55834022" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' When the calendar combo is focused, ActiveControl is its embedded Infragistics editor, not
    ''' the combo itself. The code therefore matches the editor's type name and checks its Parent's
    ''' name. From the calendar, focus goes straight to the amount field. Other embedded editors do
    ''' nothing, and ordinary controls move back in tab order.
    ''' </summary>
    Private Sub UltraButton_up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click

        Try

            'check whether currnt contril is calendar
            If (Me.ActiveControl.GetType().ToString() = "Infragistics.Win.EmbeddableTextBoxWithUIPermissions") Then
                Dim local_control As Infragistics.Win.EmbeddableTextBoxWithUIPermissions = CType(Me.ActiveControl, Infragistics.Win.EmbeddableTextBoxWithUIPermissions)

                Dim ActiveControlName As String = local_control.Parent.Name
                Select Case ActiveControlName

                    Case "UltraCalCombo_Datum"
                        'pozicija txt
                        txt_ammount.Select()
                        txt_ammount.Focus()

                    Case Else


                End Select

            Else
                SelectNextControl(Me.ActiveControl, False, True, True, True)

            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("55834023" & vbNewLine & ex.ToString)
        End Try

    End Sub


#End Region

End Class
