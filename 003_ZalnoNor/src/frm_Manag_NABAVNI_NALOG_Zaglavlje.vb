''' <summary>
''' Modal dialog that edits the header of a cls_man_NABAVNI_NALOG_Item: SetData stores the item in
''' CurNabNalogObj and fills the controls, the user edits them, and an OK result (button or F9)
''' leaves the edits in CurNabNalogObj. Dobavljac and Konobar values are chosen in separate
''' list-picker dialogs whose lists are loaded from var_DatabaseObject once per form and cached, and
''' they are written into the item as soon as they are picked or cleared. Broj, Nadnevak and
''' Napomena are copied from the controls only when OK commits. The program type picks the input
''' style: PC mode hides the on-screen buttons and shows F-key hint labels, any other mode shows the
''' buttons and opens touch keyboards or pickers when a text box is clicked. Each handler catches
''' its own exceptions and writes them to the error log under a distinct code, so a failure never
''' leaves the handler.
''' </summary>
Public Class frm_Manag_NABAVNI_NALOG_Zaglavlje
    ''' <summary>
    ''' Item being edited, assigned by SetData; almost every handler reads or writes it, so SetData
    ''' must run before the form is shown or any picker, clear or OK path will hit an unset
    ''' reference.
    ''' </summary>
    Public CurNabNalogObj As cls_man_NABAVNI_NALOG_Item
    ''' <summary>
    ''' Supplier list cache, filled on the first StartOption_SelectDobavljac call and reused by
    ''' later calls on this form instance.
    ''' </summary>
    Private DOBAVLJACIlist As cls_osn_DOBAVLJAC_List
    ''' <summary>
    ''' Konobar list cache, filled on the first StartOption_SelectKonobar call and reused afterwards
    ''' in the same way.
    ''' </summary>
    Private KONOBARIlist As cls_osn_KONOBAR_List
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Public Sub New()
        Try
            InitializeComponent()
            ' Applies skin colours and the PC or touch button layout before the label texts are
            ' set.
            Call Display_GUI()
            Call SetAllStaticStrings()

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("995500500" & vbNewLine & ex.ToString)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Private Sub frm_Management_NabavniNalog_Zaglavlje_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' These shortcuts reach this handler when the form itself receives the key.
            Select Case e.KeyCode
                Case Keys.F9
                    ' F9 runs the same commit as the OK button by calling its handler directly;
                    ' the Nothing arguments are fine because that handler never reads sender or e.
                    Call UltraButton_OK_Click(Nothing, Nothing)

                Case Keys.F10
                    Call memFrm_Calculator.ShowDialog()

                Case Keys.F11
                    Call memFrm_Calendar.ShowDialog()


                Case Keys.Escape
                    ' While the calendar drop-down is open, Escape does not cancel the dialog, so
                    ' the key can close the drop-down without also closing the form.
                    If UltraCalCombo_Datum.DroppedDown = False Then
                        ' Setting DialogResult on a modal form closes it, and the caller sees
                        ' Cancel.
                        Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    End If

            End Select

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("995500501" & vbNewLine & ex.ToString)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Public Sub SetData(ByVal inObj As cls_man_NABAVNI_NALOG_Item)
        Try
            ' All later writes from pickers, clear actions and OK go through this reference.
            CurNabNalogObj = inObj


            ' Text boxes take CStr of each item field, and the two labels keep the numeric IDs
            ' beside the names.
            txt_broj_ponude.Text = CStr(CurNabNalogObj.Broj)
            lbl_dobavljac_ID.Text = CStr(CurNabNalogObj.Dobavljac_ID)
            txt_dobavljac.Text = CStr(CurNabNalogObj.Dobavljac_Name)
            lbl_kreator_ID.Text = CStr(CurNabNalogObj.Konobar_ID)
            txt_kreator.Text = CStr(CurNabNalogObj.Konobar_Name)
            txt_napomena.Text = CStr(CurNabNalogObj.Napomena)

            '---
            If CurNabNalogObj.Nadnevak.Year = 1 Then
                UltraCalCombo_Datum.Value = DBNull.Value
            Else
                UltraCalCombo_Datum.Value = CurNabNalogObj.Nadnevak
            End If


        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("995500502" & vbNewLine & ex.ToString)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Public Sub SetAllStaticStrings()
        Try
            'Me
            Me.Text = frm_NabNalogZag_LblMain


            'Labels
            lbl_main.Text = frm_NabNalogZag_LblMain

            lbl_Stat_1.Text = str_PT_BROJ_NALOGA
            lbl_Stat_2.Text = str_PT_DOBAVLJAC
            lbl_Stat_3.Text = str_PT_NADNEVAK
            lbl_Stat_4.Text = str_PT_KREATOR
            lbl_Stat_5.Text = str_PT_NAPOMENA

            '---FOPTIONS
            lbl_F_options_1.Text = frm_NabNalogZag_Foptiopns_Rest_1
            lbl_F_options_2.Text = frm_NabNalogZag_Foptiopns_Rest_2


        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("995500503" & vbNewLine & ex.ToString)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Private Sub Display_GUI()
        Try
            ' Skin colours come from the shared ObjSkin_FORMS object, so this form matches the
            ' other forms using the same skin.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            '---------------------------------------------------------------------------() 
            '--------
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)

            '-------- 
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_2)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_3)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_4)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_5)
            
            '--------
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_2)


            '--------
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_broj_ponude)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_dobavljac)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_kreator)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_napomena)

            '-------- 
            Call SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(UltraCalCombo_Datum)

            '--------
            Call SET_GUI_FORMS_ULTRA_CALENDAR_LOOK(UltraCalendarLookMain)


            '--------BUTTON
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_Datum)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_Dobavljac)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_Dobavljac_Clear)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_Kreator)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_Kreator_Clear)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            '---------------------------------------------------------------------------()
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Select_Datum.Visible = False
                UltraButton_Select_Dobavljac.Visible = False
                UltraButton_Select_Dobavljac_Clear.Visible = False
                UltraButton_Select_Kreator.Visible = False
                UltraButton_Select_Kreator_Clear.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True

            Else
                UltraButton_Select_Datum.Visible = True
                UltraButton_Select_Dobavljac.Visible = True
                UltraButton_Select_Dobavljac_Clear.Visible = True
                UltraButton_Select_Kreator.Visible = True
                UltraButton_Select_Kreator_Clear.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False
            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("995500504" & vbNewLine & ex.ToString)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Private Sub txt_All_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_kreator.KeyDown, txt_dobavljac.KeyDown, txt_napomena.KeyDown, txt_broj_ponude.KeyDown
        Try
            ' Handles all four text boxes; the sender cast lets one handler branch on the
            ' control's Name.
            Dim txtObj As TextBox = CType(sender, TextBox)

            ' Enter and Down both move forward in tab order and Up moves back; the
            ' SelectNextControl arguments also limit the move to tab stops, include nested
            ' controls and wrap at the ends.
            If (e.KeyCode = Keys.Enter) Or (e.KeyCode = Keys.Down) Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                '--------------
            ElseIf (e.KeyCode = Keys.Up) Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

            ElseIf (e.KeyCode = Keys.F4) Then
                Select Case txtObj.Name
                    Case "txt_dobavljac"
                        Call StartOption_SelectDobavljac()
                    Case "txt_kreator"
                        Call StartOption_SelectKonobar()
                End Select

            ElseIf (e.KeyCode = Keys.Back) Then
                Select Case txtObj.Name
                    Case "txt_dobavljac"
                        txt_dobavljac.Text = ""
                        CurNabNalogObj.Dobavljac_ID = -1
                        CurNabNalogObj.Dobavljac_Name = ""
                        CurNabNalogObj.Dobavljac_OIB = ""
                        CurNabNalogObj.Dobavljac_Address = ""
                        CurNabNalogObj.Dobavljac_Place = ""


                    ' Only ID and name are kept for the Konobar, so only those two are reset.
                    Case "txt_kreator"
                        txt_kreator.Text = ""
                        CurNabNalogObj.Konobar_ID = -1
                        CurNabNalogObj.Konobar_Name = ""

                End Select

            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("995500505" & vbNewLine & ex.ToString)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Private Sub txt_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_dobavljac.Click, txt_kreator.Click, txt_napomena.Click, txt_broj_ponude.Click
        Try
            ' Clicks open touch input only outside PC mode; in PC mode a click just places the
            ' caret as usual.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Exit Sub
            End If

            '-----------
            Dim txtObj As TextBox = CType(sender, TextBox)

            Select Case txtObj.Name
                Case "txt_broj_ponude"
                    ' The current text seeds the number keyboard; text CInt cannot convert, such
                    ' as an empty box, is passed as -1.
                    Dim input_value_int As Integer

                    Try
                        input_value_int = CInt(txt_broj_ponude.Text)
                    Catch ex As Exception
                        input_value_int = -1
                    End Try

                    '----
                    memFrm_Touch_Keyboard_NUMBER.SetData(input_value_int, _
                                                         frm_NabNalogZag_Keyboard_BROJ_NALOGA, False)
                    '----
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    ' Only an OK result replaces the text, so cancelling the keyboard keeps the
                    ' old number. The keyboard value goes through CInt before display, so the box
                    ' always shows a whole number.
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim int_broj_ponude As Integer = CInt(memFrm_Touch_Keyboard_NUMBER.keyboard_Value)
                        txt_broj_ponude.Text = CStr(int_broj_ponude)
                    End If
                    '----
                    txt_broj_ponude.Select()
                    txt_broj_ponude.Focus()

                Case "txt_dobavljac"
                    ' Focusing the lookup field first applies its focus style and F4 hints before
                    ' the picker opens.
                    txt_dobavljac.Select()
                    txt_dobavljac.Focus()
                    '----------------------------------------------------
                    Call StartOption_SelectDobavljac()

                Case "txt_kreator"
                    txt_kreator.Select()
                    txt_kreator.Focus()
                    '----------------------------------------------------       
                    Call StartOption_SelectKonobar()

                Case "txt_napomena"
                    '-----------
                    memFrm_Touch_Keyboard_FULL.SetData(txt_napomena.Text, txt_napomena.MaxLength, frm_NabNalogZag_Keyboard_NAPOMENA)
                    '-----------
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_napomena.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    '-----------
                    txt_napomena.Select()
                    txt_napomena.Focus()

            End Select

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("995500506" & vbNewLine & ex.ToString)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_dobavljac.GotFocus, txt_kreator.GotFocus, txt_napomena.GotFocus, txt_broj_ponude.GotFocus
        Try
            Dim txtObj As TextBox = CType(sender, TextBox)

            ' Applies the shared focus colours; the LostFocus handler restores the other style.
            Call SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(txtObj)


            ' Outside PC mode the on-screen keyboard button is shown for the two free-text boxes
            ' and hidden for the lookup boxes, which use pickers instead.
            If Not (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                Select Case txtObj.Name
                    Case "txt_broj_ponude"
                        UltraButton_Keyboard.Visible = True
                    Case "txt_dobavljac"
                        UltraButton_Keyboard.Visible = False
                    Case "txt_kreator"
                        UltraButton_Keyboard.Visible = False
                    Case "txt_napomena"
                        UltraButton_Keyboard.Visible = True
                End Select
            End If


            '-------------------------------------------------------
            If (txtObj.Name = "txt_dobavljac") Or (txtObj.Name = "txt_kreator") Then
                lbl_F_options_1.Text = frm_NabNalogZag_Foptiopns_F4_Select_1
                lbl_F_options_2.Text = frm_NabNalogZag_Foptiopns_F4_Select_2

            Else
                lbl_F_options_1.Text = frm_NabNalogZag_Foptiopns_Rest_1
                lbl_F_options_2.Text = frm_NabNalogZag_Foptiopns_Rest_2

            End If


        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("995500507" & vbNewLine & ex.ToString)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Private Sub txt_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_dobavljac.LostFocus, txt_kreator.LostFocus, txt_napomena.LostFocus, txt_broj_ponude.LostFocus
        Try
            Dim txtObj As TextBox = CType(sender, TextBox)

            ' Restores the unfocused colours applied in GotFocus.
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txtObj)


        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("995500508" & vbNewLine & ex.ToString)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Private Sub txt_Numbers_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_broj_ponude.KeyPress
        Try
            ' Only letters are rejected, so digits, signs, separators and control keys such as
            ' Backspace still get through; the Validating handler then normalises what was typed.
            If Char.IsLetter(e.KeyChar) Then
                e.Handled = True
                Exit Sub
            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("995500509" & vbNewLine & ex.ToString)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Private Sub txt_Number_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_broj_ponude.Validating
        Try
            Dim txtOBJ As TextBox = CType(sender, TextBox)
            ' The result starts at 0, so any text that does not convert ends up as "0".
            Dim convData As Double = 0

            ' Example: "abc" fails IsNumeric and becomes "0"; "007" passes, CDbl gives 7, and the
            ' box shows "7". If IsNumeric accepts a value that CDbl then rejects, the empty Catch
            ' leaves convData at 0.
            If IsNumeric(txtOBJ.Text) = False Then
                convData = 0
            Else
                Try
                    convData = CDbl(txtOBJ.Text)
                Catch ex As Exception

                End Try
            End If

            '---
            txtOBJ.Text = CStr(convData)


        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("995500510" & vbNewLine & ex.ToString)
        End Try

    End Sub

    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Private Sub UltraCalCombo_Datum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraCalCombo_Datum.KeyDown
        Try
            Dim ultraCAL As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo = CType(sender, Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)

            ' With the drop-down open, navigation keys are left to the calendar itself so the user
            ' can move between days.
            If ultraCAL.DroppedDown = True Then
                Exit Sub
            End If

            '-------------
            Select Case e.KeyCode
                Case (Keys.Enter)
                    ' Handled stops the combo from also acting on Enter after focus has moved on.
                    e.Handled = True
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    '---
                Case (Keys.Down)
                    e.Handled = True
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    '---
                Case (Keys.Up)
                    ' Up jumps straight to txt_dobavljac instead of moving back in tab order, the
                    ' same target UltraButton_up_Click uses for this combo.
                    e.Handled = True
                    '--------------------------------------
                    Select Case ultraCAL.Name
                        Case "UltraCalCombo_Datum"
                            Me.txt_dobavljac.Select()
                            Me.txt_dobavljac.Focus()
                    End Select


                    '---
            End Select


        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("995500511" & vbNewLine & ex.ToString)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Private Sub UltraCalCombo_Datum_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraCalCombo_Datum.Enter
        Try
            Dim tmpCALcomb As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo = CType(sender, Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)

            '--------------------------------
            tmpCALcomb.Appearance.BackColor = ObjSkin_FORMS.TextBoxGotFocus_BackColor
            tmpCALcomb.Appearance.ForeColor = ObjSkin_FORMS.TextBoxGotFocus_ForeColor

            ' The F-option labels switch to calendar-specific hints while the date combo is
            ' active.
            lbl_F_options_1.Text = frm_NabNalogZag_Foptiopns_Calendar_1
            lbl_F_options_2.Text = frm_NabNalogZag_Foptiopns_Calendar_2

            '---
            If Not (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                UltraButton_Keyboard.Visible = False
            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("995500512" & vbNewLine & ex.ToString)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Private Sub UltraCalCombo_Datum_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraCalCombo_Datum.Leave
        Try
            Dim tmpCALcomb As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo = CType(sender, Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)

            '--------------------------------
            tmpCALcomb.Appearance.BackColor = ObjSkin_FORMS.TextBoxLostFocus_BackColor
            tmpCALcomb.Appearance.ForeColor = ObjSkin_FORMS.TextBoxLostFocus_ForeColor

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("995500513" & vbNewLine & ex.ToString)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Private Sub UltraCalendarInfoMain_BeforeSelectedDateRangeChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeSelectedDateRangeChangeEventArgs) Handles UltraCalendarInfoMain.BeforeSelectedDateRangeChange
        Try
            ' Turns off the control's own message when a date range larger than the allowed
            ' maximum is selected, so no extra message box appears.
            e.DisplayMaxSelectedDaysErrorMsg = False

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("995500514" & vbNewLine & ex.ToString)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Public Sub StartOption_SelectDobavljac()
        Try
            ' The database is queried only on the first call; later calls on this form reuse the
            ' same list.
            If (DOBAVLJACIlist Is Nothing) Then
                DOBAVLJACIlist = var_DatabaseObject.DBase_Get_DOBAVLJACI_LISTA
            End If

            '------
            Dim frm As frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT = New frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
            frm.enum_FormSelectMediumEditData = Enum_SelectListMediumEdit.DOBAVLJACI
            frm.SetData(DOBAVLJACIlist.Lista_DView)
            frm.ShowDialog()

            '------------
            Me.Refresh()
            Application.DoEvents()
            If (frm.DialogResult = Windows.Forms.DialogResult.OK) Then
                ' The selected row's columns go through the DB-to-app converters, and all five
                ' Dobavljac fields of the item are set together so they describe one row. The
                ' change is written at once, so a later Cancel on this dialog does not undo it.
                CurNabNalogObj.Dobavljac_ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(frm.sel_Row.Cells("do_id_pk").Value))
                CurNabNalogObj.Dobavljac_Name = mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells("do_name").Value) '---
                CurNabNalogObj.Dobavljac_Address = mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells("do_adresa").Value) '---
                CurNabNalogObj.Dobavljac_Place = mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells("do_mjesto").Value) '---
                CurNabNalogObj.Dobavljac_OIB = mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells("do_oib").Value) '---

                '---
                txt_dobavljac.Text = mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells("do_name").Value)
            End If
            ' A form shown with ShowDialog is not disposed when it closes, so it is released here
            ' once its selected row has been read.
            frm.Dispose()

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("995500515" & vbNewLine & ex.ToString)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Public Sub StartOption_SelectKonobar()
        Try
            If (KONOBARIlist Is Nothing) Then
                ' Loaded once and cached like the supplier list; the True argument is passed to
                ' the database call unchanged.
                KONOBARIlist = var_DatabaseObject.DBase_Get_KONOBAR_LISTA(True)
            End If

            Dim frm As frm_Pub_LIST_SELECT_MEDIUM = New frm_Pub_LIST_SELECT_MEDIUM
            frm.enum_FormSelectMedData = Enum_SelectListMedium.KONOBARI
            frm.SetData(KONOBARIlist.Lista_DView)
            frm.ShowDialog()

            '------------
            Me.Refresh()
            Application.DoEvents()
            If (frm.DialogResult = Windows.Forms.DialogResult.OK) Then
                ' Only ID and name are copied from the selected row; like the supplier pick, this
                ' writes into the item straight away.
                CurNabNalogObj.Konobar_ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(frm.sel_Row.Cells("kn_id_pk").Value))
                CurNabNalogObj.Konobar_Name = mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells("kn_name").Value)
                txt_kreator.Text = mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells("kn_name").Value)
            End If
            frm.Dispose()

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("995500516" & vbNewLine & ex.ToString)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Private Sub UltraButton_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click
        Try
            ' Only these three fields are copied back on commit; the Dobavljac and Konobar fields
            ' were already written by the pickers and clear actions.
            CurNabNalogObj.Broj = mod_convert_data_STRING_To_INTEGER(txt_broj_ponude.Text)
            ' The calendar value goes through the same DB-to-app date converter used for database
            ' values.
            CurNabNalogObj.Nadnevak = mod_convert_data_DB_To_APP_Get_DATE(UltraCalCombo_Datum.Value)
            '---
            CurNabNalogObj.Napomena = txt_napomena.Text


            ' Set last, so if a conversion above throws, the exception is logged and the dialog
            ' stays open instead of returning OK.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("995500517" & vbNewLine & ex.ToString)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            ' Cancel only closes the dialog; changes already written by pickers or clear actions
            ' stay in CurNabNalogObj.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("995500518" & vbNewLine & ex.ToString)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Private Sub UltraButton_Datum_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Select_Datum.Click
        Try
            Dim tmpObj As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case tmpObj.Name
                Case "UltraButton_Select_Datum"
                    ' The button toggles the calendar drop-down, giving touch users the same open
                    ' and close as the combo's own arrow.
                    If (UltraCalCombo_Datum.DroppedDown = True) Then
                        UltraCalCombo_Datum.DroppedDown = False
                    Else
                        UltraCalCombo_Datum.DroppedDown = True
                    End If
            End Select


        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("995500519" & vbNewLine & ex.ToString)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Select_Dobavljac.Click, UltraButton_Select_Dobavljac_Clear.Click, UltraButton_Select_Kreator_Clear.Click, UltraButton_Select_Kreator.Click
        Try
            Dim tmpObj As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case tmpObj.Name
                Case "UltraButton_Select_Dobavljac"
                    ' Each branch first focuses the related text box, so its focus style and F4
                    ' hints are shown while the picker or clear runs.
                    txt_dobavljac.Select()
                    txt_dobavljac.Focus()
                    '----------------------------------------------------
                    Call StartOption_SelectDobavljac()

                ' Clearing resets the text and the same five Dobavljac fields as Backspace in
                ' txt_dobavljac: ID -1 and empty strings.
                Case "UltraButton_Select_Dobavljac_Clear"
                    txt_dobavljac.Select()
                    txt_dobavljac.Focus()
                    '-----------------------------------------------------------------
                    txt_dobavljac.Text = ""
                    CurNabNalogObj.Dobavljac_ID = -1
                    CurNabNalogObj.Dobavljac_Name = ""
                    CurNabNalogObj.Dobavljac_OIB = ""
                    CurNabNalogObj.Dobavljac_Address = ""
                    CurNabNalogObj.Dobavljac_Place = ""


                Case "UltraButton_Select_Kreator"
                    txt_kreator.Select()
                    txt_kreator.Focus()
                    '-----------------------------------------------------------------
                    Call StartOption_SelectKonobar()

                ' Clearing resets the Konobar ID to -1 and empties the name, matching Backspace in
                ' txt_kreator.
                Case "UltraButton_Select_Kreator_Clear"
                    txt_kreator.Select()
                    txt_kreator.Focus()
                    '-----------------------------------------------------------------
                    txt_kreator.Text = ""
                    CurNabNalogObj.Konobar_ID = -1
                    CurNabNalogObj.Konobar_Name = ""
            End Select

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("995500520" & vbNewLine & ex.ToString)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Private Sub UltraButton_Keyboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Keyboard.Click
        Try
            ' The keyboard button acts on whichever control has focus; GotFocus shows the button
            ' only for txt_broj_ponude and txt_napomena.
            Dim act As System.Windows.Forms.Control = Me.ActiveControl
            Dim act_TextBox As TextBox = CType(act, TextBox)

            '---
            Call txt_ALL_Click(act_TextBox, Nothing)


        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("995500521" & vbNewLine & ex.ToString)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Private Sub UltraButton_down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click
        Try
            ' Same forward move in tab order as the Enter and Down keys in the text boxes.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("995500522" & vbNewLine & ex.ToString)
        End Try

    End Sub

    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Private Sub UltraButton_up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click
        Try
            ' When the date combo has focus, ActiveControl is its embedded edit box, matched here
            ' by its full type name. Its Parent is the combo, and from there the Up button jumps
            ' to the supplier field.
            If (Me.ActiveControl.GetType.ToString = "Infragistics.Win.EmbeddableTextBoxWithUIPermissions") Then
                Dim tmp As Infragistics.Win.EmbeddableTextBoxWithUIPermissions = CType(Me.ActiveControl, Infragistics.Win.EmbeddableTextBoxWithUIPermissions)
                '--- PARENT
                Select Case tmp.Parent.Name
                    Case "UltraCalCombo_Datum"
                        txt_dobavljac.Select()
                        txt_dobavljac.Focus()
                End Select

            Else
                ' For any other active control, Up moves back one tab stop, the same move as the
                ' Up key in the text boxes.
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If


        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("995500523" & vbNewLine & ex.ToString)
        End Try

    End Sub

End Class
