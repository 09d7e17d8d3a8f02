''' <summary>
''' A modal dialog that collects a date range and an optional status text, and on confirmation packs
''' them into a new cls_sklad_PRIMKA_EXT_Query exposed through SelQueryObject, closing with
''' DialogResult OK. The constructor sets default dates, styles the controls, clears the status box
''' and loads the captions; a caller can then call SetData to prefill values from an earlier query
''' before showing the form. The status is picked from a two-row list that is built on first use and
''' cached in Ext_Statusi_DTable; F4, a click or the select button opens it. When the program type
''' is PC, the on-screen buttons are hidden and F-key hint labels are shown, so the keyboard drives
''' the form; otherwise the reverse. Every handler catches and logs its own exceptions, and only the
''' OK handler also shows a message box.
''' </summary>
Public Class frm_Skladiste_PRIMKA_EXT_Query
    'OBJECTS
    Public SelQueryObject As cls_sklad_PRIMKA_EXT_Query

    'DATA TABLES
    Dim Ext_Statusi_DTable As DataTable

#Region "FORM CONTROL"
    Public Sub New()
        Try
            InitializeComponent()

            ' Default range runs from January 1 of the current year to the current moment; OK
            ' later widens the end to 23:59:59 of that day.
            UltraCalCombo_Datum_START.Value = New Date(Now.Year, 1, 1)
            UltraCalCombo_Datum_END.Value = Now

            ' One Try wraps these three calls, so a failure in styling skips clearing the status
            ' box and setting captions; the error is only logged.
            Display_GUI()
            ResetAllLabelaAndTextBoxes()
            SetAllStaticStrings()
        Catch ex As Exception
            mod_log_ErrorFileWrite("519630900" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Escape cancels only when neither calendar dropdown is open, so Escape in an open calendar
    ''' closes the calendar rather than the dialog.
    ''' </summary>
    Private Sub frm_Osnovno_Sirovine_External_List_Query_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                If UltraCalCombo_Datum_START.DroppedDown = False And UltraCalCombo_Datum_END.DroppedDown = False Then
                    DialogResult = Windows.Forms.DialogResult.Cancel
                End If
            ElseIf e.KeyCode = Keys.F10 Then
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.F9 Then
                ' Calls the OK handler directly; it ignores sender and e, so F9 works even when
                ' the OK button is hidden in PC mode.
                UltraButton_OK_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("519630901" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new table on every call, with Int32 column Index (1 and 2) and String column Name;
    ''' StartOptions_STATUS reads the Name cell of the chosen row, so the column name must stay
    ''' "Name".
    ''' </summary>
    Public Function Get_STATUSI_DTAble() As DataTable
        Dim TempDTable As New DataTable

        TempDTable.Columns.Add("Index", Type.GetType("System.Int32"))
        TempDTable.Columns.Add("Name", Type.GetType("System.String"))

        TempDTable.Rows.Add(1, str_NEOBRADENO)
        TempDTable.Rows.Add(2, str_OBRADENO)

        Return TempDTable
    End Function

    ''' <summary>
    ''' Overwrites the constructor defaults; call it after New and before ShowDialog. The status
    ''' text is copied as given, without checking it against the status list.
    ''' </summary>
    Public Sub SetData(InObj As cls_sklad_PRIMKA_EXT_Query)
        Try
            UltraCalCombo_Datum_START.Value = InObj.Query_Date_Start
            UltraCalCombo_Datum_END.Value = InObj.Query_Date_End

            ' If either date assignment above throws, this line is skipped and the status box
            ' keeps its previous text.
            txt_status.Text = InObj.Query_status
        Catch ex As Exception
            mod_log_ErrorFileWrite("519630902" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Sub ResetAllLabelaAndTextBoxes()
        Try
            txt_status.Text = ""
        Catch ex As Exception
            mod_log_ErrorFileWrite("519630903" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The F-option labels start with the calendar hints; the focus handlers later swap them
    ''' between status and calendar hints.
    ''' </summary>
    Sub SetAllStaticStrings()
        Try
            Me.Text = frm_Primke_Ext_List_Query_Headline
            lbl_headline.Text = frm_Primke_Ext_List_Query_Headline

            lbl_stat2_time.Text = str_PT_POCETNI_DAN
            lbl_stat3_time.Text = str_PT_ZAVRSNI_DAN

            lbl_stat1_status.Text = str_PT_STATUS

            lab_F_options_1.Text = frm_Primke_Ext_List_Query_F_Option_CalendarText_1
            lab_F_options_2.Text = frm_Primke_Ext_List_Query_F_Option_CalendarText_2
        Catch ex As Exception
            mod_log_ErrorFileWrite("519630904" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Display_GUI()
        Try
            ' Only styling of colors and fonts happens here; captions come from
            ' SetAllStaticStrings.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor


            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_headline)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat2_time)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat3_time)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_status)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)


            ' The status box starts in its lost-focus look, matching the state before any control
            ' has focus.
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_status)

            SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(UltraCalCombo_Datum_START)
            SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(UltraCalCombo_Datum_END)

            SET_GUI_FORMS_ULTRA_CALENDAR_LOOK(UltraCalendarLookMain)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Date_Start)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Date_End)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Status_SELECT)


            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Status_CLEAR)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)


            'GUI
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' PC mode hides all eight buttons and shows the F-key hints; the other mode shows
                ' the buttons and hides the hints, so exactly one of the two input styles is
                ' visible.
                UltraButton_Date_Start.Visible = False
                UltraButton_Date_End.Visible = False

                UltraButton_Status_SELECT.Visible = False
                UltraButton_Status_CLEAR.Visible = False

                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False

                UltraButton_down.Visible = False
                UltraButton_up.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
            Else

                UltraButton_Date_Start.Visible = True
                UltraButton_Date_End.Visible = True

                UltraButton_Status_SELECT.Visible = True
                UltraButton_Status_CLEAR.Visible = True

                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_down.Visible = True
                UltraButton_up.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("519630905" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region


#Region "EVENTS"

    ''' <summary>
    ''' Enter and Down move forward in tab order, Up moves back; F4 opens the status picker and
    ''' Backspace clears the whole status text, both chosen by the sender's Name.
    ''' </summary>
    Private Sub txt_All_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_status.KeyDown
        Try
            Dim curTxtBox As TextBox = DirectCast(sender, System.Windows.Forms.TextBox)


            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            ElseIf e.KeyCode = Keys.F4 Then
                Select Case curTxtBox.Name
                    Case "txt_VremInterval"
                    Case "txt_status"
                        StartOptions_STATUS()
                    Case Else

                End Select
            ElseIf e.KeyCode = Keys.Back Then
                ' Backspace removes the entire status text at once instead of one character, since
                ' the value is meant to come from the picker.
                Select Case curTxtBox.Name
                    Case "txt_status"
                        txt_status.Text = ""
                        txt_status.Select()
                        txt_status.Focus()
                    Case Else

                End Select
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("519630906" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' A click opens the picker only outside PC mode; in PC mode the user must press F4.
    ''' </summary>
    Private Sub txt_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_status.Click
        Try
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Exit Sub

            Dim curTxtBox As TextBox = DirectCast(sender, System.Windows.Forms.TextBox)


            Select Case curTxtBox.Name
                Case "txt_VremInterval"
                Case "txt_status"
                    StartOptions_STATUS()
                Case Else

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("519630907" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_status.GotFocus
        Try
            ' Restyles the box, then shows the status hints; the calendar Enter handler puts the
            ' calendar hints back.
            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(DirectCast(sender, System.Windows.Forms.TextBox))

            lab_F_options_1.Text = frm_Primke_Ext_List_Query_Foptions_1
            lab_F_options_2.Text = frm_Primke_Ext_List_Query_Foptions_2
        Catch ex As Exception
            mod_log_ErrorFileWrite("519630908" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_status.LostFocus

        Try
            ' Only the look is restored here; the hint labels keep their text until another
            ' control sets them.
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(DirectCast(sender, System.Windows.Forms.TextBox))

        Catch ex As Exception
            mod_log_ErrorFileWrite("519630909" & vbNewLine & ex.ToString)
        End Try
    End Sub


#Region "CALENDAR"
    ''' <summary>
    ''' Returns early while the dropdown is open, so Enter and arrow keys act inside the calendar
    ''' rather than moving focus. Enter and Down are marked handled so the combo does not also react
    ''' to them.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraCalCombo_Datum_START.KeyDown, UltraCalCombo_Datum_END.KeyDown
        Try
            Dim UltraCalendarCombo_sender As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo = DirectCast(sender, Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)
            If UltraCalendarCombo_sender.DroppedDown = True Then Return

            Select Case e.KeyCode
                Case Keys.Enter
                    e.Handled = True
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                Case Keys.Down
                    e.Handled = True
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                Case Keys.Up
                    e.Handled = True

                    ' Up is routed by name instead of tab order: START goes back to txt_status and
                    ' END goes back to START, the reverse of the forward order.
                    If UltraCalendarCombo_sender.Name = "UltraCalCombo_Datum_START" Then
                        txt_status.Select()
                        txt_status.Focus()
                    ElseIf UltraCalendarCombo_sender.Name = "UltraCalCombo_Datum_END" Then
                        UltraCalCombo_Datum_START.Select()
                        UltraCalCombo_Datum_START.Focus()
                    End If
                Case Keys.Escape


            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("519630910" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub UltraCalCombo_Datum_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraCalCombo_Datum_START.Enter, UltraCalCombo_Datum_END.Enter
        Try
            Dim UltraCalendarCombo_sender As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo = DirectCast(sender, Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)

            ' Gives the calendar combos the same focus colors the skin uses for text boxes, so all
            ' inputs look alike.
            UltraCalendarCombo_sender.Appearance.BackColor = ObjSkin_FORMS.TextBoxGotFocus_BackColor
            UltraCalendarCombo_sender.Appearance.ForeColor = ObjSkin_FORMS.TextBoxGotFocus_ForeColor


            lab_F_options_1.Text = frm_Primke_Ext_List_Query_F_Option_CalendarText_1
            lab_F_options_2.Text = frm_Primke_Ext_List_Query_F_Option_CalendarText_2

        Catch ex As Exception
            mod_log_ErrorFileWrite("519630911" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraCalCombo_Datum_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraCalCombo_Datum_START.Leave, UltraCalCombo_Datum_END.Leave
        Try
            Dim UltraCalendarCombo_sender As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo = DirectCast(sender, Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)

            ' Restores the skin's unfocused text box colors when focus leaves the combo.
            UltraCalendarCombo_sender.Appearance.BackColor = ObjSkin_FORMS.TextBoxLostFocus_BackColor
            UltraCalendarCombo_sender.Appearance.ForeColor = ObjSkin_FORMS.TextBoxLostFocus_ForeColor

        Catch ex As Exception
            mod_log_ErrorFileWrite("519630912" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraCalendarInfo_BeforeSelectedDateRangeChange(sender As Object, e As Infragistics.Win.UltraWinSchedule.BeforeSelectedDateRangeChangeEventArgs) Handles UltraCalendarInfoMain_END.BeforeSelectedDateRangeChange, UltraCalendarInfoMain_START.BeforeSelectedDateRangeChange
        Try
            ' Turns off the calendar's built-in message shown when a selection exceeds the maximum
            ' number of selected days.
            e.DisplayMaxSelectedDaysErrorMsg = False
        Catch ex As Exception
            mod_log_ErrorFileWrite("519630913" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "BUTTONS"

    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click
        Try
            ' The new object is assigned before the reads below, so if a later line throws,
            ' SelQueryObject holds a partly filled object while the dialog stays open.
            SelQueryObject = New cls_sklad_PRIMKA_EXT_Query
            SelQueryObject.Query_Date_Start = CDate(UltraCalCombo_Datum_START.Value)
            SelQueryObject.Query_Date_End = CDate(UltraCalCombo_Datum_END.Value)

            ' Widens both ends to whole days: a start picked at 14:30 becomes 00:00:00 of that
            ' day, and an end at 09:15 becomes 23:59:59 of its day. A start later than the end is
            ' not rejected here.
            SelQueryObject.Query_Date_Start = New Date(SelQueryObject.Query_Date_Start.Year, SelQueryObject.Query_Date_Start.Month, SelQueryObject.Query_Date_Start.Day, 0, 0, 0)
            SelQueryObject.Query_Date_End = New Date(SelQueryObject.Query_Date_End.Year, SelQueryObject.Query_Date_End.Month, SelQueryObject.Query_Date_End.Day, 23, 59, 59)

            ' Trimmed text; an empty string when no status was chosen.
            SelQueryObject.Query_status = txt_status.Text.Trim

            ' Setting DialogResult on a modal form closes it and returns OK to the caller of
            ' ShowDialog.
            DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            ' Unlike the other handlers, errors here are shown to the user as well as logged, and
            ' DialogResult is left unset so the form stays open.
            Dim MyMsgBoxX As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            MyMsgBoxX.ShowDialog()
            mod_log_ErrorFileWrite("519630914" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try

            DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_log_ErrorFileWrite("519630915" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_down_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click
        Try
            ' Moves forward in tab order, the same as Enter or Down in the inputs.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

        Catch ex As Exception
            mod_log_ErrorFileWrite("519630916" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_up_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click
        Try
            ' Inside a calendar combo the active control is its embedded editor, whose Parent is
            ' the combo, so the combo is found through Parent.Name; this matches the Up-key
            ' routing in the calendar KeyDown handler.
            If Me.ActiveControl.GetType().ToString() = "Infragistics.Win.EmbeddableTextBoxWithUIPermissions" Then
                Dim temp_u As Infragistics.Win.EmbeddableTextBoxWithUIPermissions = DirectCast(Me.ActiveControl, Infragistics.Win.EmbeddableTextBoxWithUIPermissions)
                Select Case temp_u.Parent.Name
                    Case "UltraCalCombo_Datum_START"
                        txt_status.Select()
                        txt_status.Focus()
                    Case "UltraCalCombo_Datum_END"
                        UltraCalCombo_Datum_START.Select()
                        UltraCalCombo_Datum_START.Focus()
                End Select
            Else
                ' Any other active control simply moves back in tab order.
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("519630917" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler for both status buttons, dispatched on the button Name; renaming a button in the
    ''' designer silently disables its case.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(sender As Object, e As EventArgs) Handles UltraButton_Status_SELECT.Click, UltraButton_Status_CLEAR.Click
        Try
            Dim temp_u As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            Select Case temp_u.Name
                Case "UltraButton_Status_SELECT"
                    StartOptions_STATUS()
                Case "UltraButton_Status_CLEAR"
                    txt_status.Text = ""
                    txt_status.Select()
                    txt_status.Focus()
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("519630918" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Each button toggles its own calendar's dropdown, opening it when closed and closing it when
    ''' open.
    ''' </summary>
    Private Sub UltraButton_Dates_Click(sender As Object, e As EventArgs) Handles UltraButton_Date_Start.Click, UltraButton_Date_End.Click
        Try
            Dim temp_u As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            Select Case temp_u.Name
                Case "UltraButton_Date_Start"
                    If UltraCalCombo_Datum_START.DroppedDown = True Then
                        UltraCalCombo_Datum_START.DroppedDown = False
                    Else
                        UltraCalCombo_Datum_START.DroppedDown = True
                    End If
                Case "UltraButton_Date_End"
                    If UltraCalCombo_Datum_END.DroppedDown = True Then
                        UltraCalCombo_Datum_END.DroppedDown = False
                    Else
                        UltraCalCombo_Datum_END.DroppedDown = True
                    End If
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("519630919" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#End Region

#Region "FUCNTIONS"
    ''' <summary>
    ''' Opens the small selection dialog over the cached status table and copies the chosen row's
    ''' Name into txt_status; on cancel the text stays unchanged. Focus returns to the status box
    ''' either way.
    ''' </summary>
    Sub StartOptions_STATUS()
        Try

            ' SET WITH DATA
            If Ext_Statusi_DTable Is Nothing Then
                ' Built only once; later calls reuse the same table, so both rows stay as first
                ' created.
                Ext_Statusi_DTable = Get_STATUSI_DTAble()
            End If

            ' CREATE LIST FOR SELECTING DATA
            'Select STATUS
            Dim MySelectListForm As New frm_Pub_LIST_SELECT_SMALL()
            MySelectListForm.enum_CurFormSelectListSmall = Enum_SelectListSmall.EXTERNAL_PRIMKE_STATUSI
            MySelectListForm.SetData(Ext_Statusi_DTable)
            MySelectListForm.ShowDialog()
            ' Repaints this form and pumps pending messages right after the child dialog closes,
            ' before reading its result.
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            If MySelectListForm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The Name cell passes through mod_convert_data_DB_To_APP_Get_TEXT before it is
                ' shown, so any conversion that function applies happens here.
                txt_status.Text = mod_convert_data_DB_To_APP_Get_TEXT(MySelectListForm.sel_SortByRow.Cells("Name").Value)
            End If

            txt_status.Select()
            txt_status.Select()

        Catch ex As Exception
            mod_log_ErrorFileWrite("519630920" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region


End Class
