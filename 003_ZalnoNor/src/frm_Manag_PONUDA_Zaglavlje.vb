' Shows a modal header editor for the cls_man_PONUDA_Item passed to SetData, with a number, a
' customer (chosen from the TVRTKE list), a creator (chosen from the KONOBAR list), a date and a
' note. Customer and creator choices are written into CurPonudaObj as soon as they are picked or
' cleared. Number, date and note are copied from the controls only when OK runs, through the
' button or F9. The licence program type picks one of two input styles: PC mode hides the touch
' buttons and shows F-key hint labels, and any other mode shows the buttons and opens on-screen
' keyboards on click. Each handler catches its own exceptions and logs them with a numeric code,
' so a failure leaves the form open instead of crashing.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel

Public Class frm_Manag_PONUDA_Zaglavlje
    ''' <summary>
    ''' The item being edited. SetData stores it here, and the picker, clear and OK handlers write
    ''' into it. It is public so the caller can read it back after ShowDialog returns.
    ''' </summary>
    Public CurPonudaObj As cls_man_PONUDA_Item
    ''' <summary>
    ''' Loaded from the database on the first customer pick and then reused for every later pick on
    ''' this form instance. Companies added after that first load do not appear until a new form is
    ''' created.
    ''' </summary>
    Dim TVRTKElist As cls_osn_TVRTKA_List
    ''' <summary>
    ''' Loaded lazily on the first creator pick and reused in the same way as TVRTKElist.
    ''' </summary>
    Dim KONOBARIlist As cls_osn_KONOBAR_List
    ''' <summary>
    ''' Styling and visibility are applied before the label texts are set. Any exception is only
    ''' logged, so the form can still be created partly styled.
    ''' </summary>
    Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            SetAllStaticStrings()
        Catch ex As Exception
            mod_log_ErrorFileWrite("42067000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Form-wide shortcuts. F9 runs the OK handler directly, which ignores its arguments, so OK
    ''' still works in PC mode where the button is hidden. F10 and F11 open the shared calculator
    ''' and calendar dialogs.
    ''' </summary>
    Private Sub frm_Management_Ponuda_Zaglavlje_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F9
                    UltraButton_OK_Click(Nothing, Nothing)
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.Escape
                    ' While the date dropdown is open, Escape is left to close the dropdown
                    ' instead of cancelling the whole form.
                    If UltraCalCombo_Datum.DroppedDown Then
                    Else
                        DialogResult = System.Windows.Forms.DialogResult.Cancel
                    End If
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("42067001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Call this before ShowDialog. It fills the controls from the item but does not reload the
    ''' cached company or creator lists.
    ''' </summary>
    Sub SetData(ByVal inObj As cls_man_PONUDA_Item)
        Try
            CurPonudaObj = inObj

            txt_broj_ponude.Text = CStr(CurPonudaObj.Broj)
            txt_kupac.Text = CurPonudaObj.Tvrtka_Name
            txt_kreator.Text = CurPonudaObj.Konobar_Name
            txt_napomena.Text = CurPonudaObj.Napomena


            ' Year 1 is the default DateTime value and is treated as "no date". For example, a
            ' Nadnevak of 1/1/0001 leaves the calendar empty through DBNull instead of showing
            ' that date.
            If CurPonudaObj.Nadnevak.Year = 1 Then
                UltraCalCombo_Datum.Value = DBNull.Value
            Else
                UltraCalCombo_Datum.Value = CurPonudaObj.Nadnevak
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("42067002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Texts come from global string variables. The hint labels start with the general "Rest"
    ''' texts, and the focus handlers swap them later as fields change.
    ''' </summary>
    Sub SetAllStaticStrings()
        Try
            Me.Text = frm_PonudaZag_LblMain
            lbl_main.Text = frm_PonudaZag_LblMain

            lbl_Stat_1.Text = str_PT_BROJ_PONUDE
            lbl_Stat_2.Text = str_PT_KUPAC
            lbl_Stat_3.Text = str_PT_NADNEVAK
            lbl_Stat_4.Text = str_PT_KREATOR
            lbl_Stat_5.Text = str_PT_NAPOMENA


            lbl_F_options_1.Text = frm_PonudaZag_Foptiopns_Rest_1
            lbl_F_options_2.Text = frm_PonudaZag_Foptiopns_Rest_2

        Catch ex As Exception
            mod_log_ErrorFileWrite("42067003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the skin colors and shared control styles, then shows the controls for one input
    ''' mode and hides those of the other.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)

            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_5)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_2)

            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_broj_ponude)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_kupac)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_kreator)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_napomena)

            SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(UltraCalCombo_Datum)
            SET_GUI_FORMS_ULTRA_CALENDAR_LOOK(UltraCalendarLookMain)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_Datum)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_Kupac)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_Kupac_Clear)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_Kreator)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Select_Kreator_Clear)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' PC mode relies on keys (F4, F9, Escape, arrows) and the hint labels. Touch mode
            ' shows buttons instead and hides the hint labels.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Select_Datum.Visible = False
                UltraButton_Select_Kupac.Visible = False
                UltraButton_Select_Kupac_Clear.Visible = False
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
                UltraButton_Select_Kupac.Visible = True
                UltraButton_Select_Kupac_Clear.Visible = True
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
            mod_log_ErrorFileWrite("42067004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Enter and Down move forward in tab order and Up moves back. F4 opens the picker for the
    ''' customer or creator field. Backspace on those two fields wipes the whole choice instead of
    ''' one character. Number and note have no F4 or Backspace case, so they keep normal editing.
    ''' </summary>
    Private Sub txt_All_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txt_kupac.KeyDown, txt_broj_ponude.KeyDown, _
        txt_napomena.KeyDown, txt_kreator.KeyDown
        Try
            Dim tx As TextBox = CType(sender, System.Windows.Forms.TextBox)
            If e.KeyCode = Windows.Forms.Keys.Enter Or e.KeyCode = Windows.Forms.Keys.Down Then
                ' Arguments are forward, tab stops only, nested containers and wrap, so after the
                ' last control focus wraps to the first.
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Windows.Forms.Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            ElseIf e.KeyCode = Windows.Forms.Keys.F4 Then
                Select Case tx.Name
                    Case Is = "txt_kupac"
                        StartOption_SelectKupac()
                    Case Is = "txt_kreator"
                        StartOption_SelectKonobar()
                End Select
            ElseIf e.KeyCode = Windows.Forms.Keys.Back Then
                Select Case tx.Name
                    Case Is = "txt_kupac"
                        txt_kupac.Text = ""
                        ' -1 marks "no company" and matches the value set by the customer clear
                        ' button. Every related customer field is emptied so no stale address or
                        ' OIB stays on the item.
                        CurPonudaObj.Tvrtka_ID = -1
                        CurPonudaObj.Tvrtka_Name = ""
                        CurPonudaObj.Tvrtka_OIB = ""
                        CurPonudaObj.Tvrtka_Address_Name = ""
                        CurPonudaObj.Tvrtka_Address_Number = ""
                        CurPonudaObj.Tvrtka_Mjesto_Name = ""
                        CurPonudaObj.Tvrtka_Mjesto_PostanskiBroj = ""
                    Case Is = "txt_kreator"
                        txt_kreator.Text = ""
                        ' -1 marks "no creator", the same value used by the creator clear button.
                        CurPonudaObj.Konobar_ID = -1
                        CurPonudaObj.Konobar_Name = ""
                End Select
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("42067005" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Touch-mode field click, which also serves the Keyboard button. In PC mode it returns at once
    ''' and the field is edited by typing.
    ''' </summary>
    Private Sub txt_ALL_Click(sender As Object, e As System.EventArgs) Handles txt_broj_ponude.Click, txt_kupac.Click, txt_kreator.Click, _
        txt_napomena.Click
        Try

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Exit Sub
            End If

            Dim tx As TextBox = CType(sender, System.Windows.Forms.TextBox)
            Select Case tx.Name
                Case Is = "txt_broj_ponude"
                    Dim iItem As Integer
                    Dim sText As String
                    ' Empty or non-numeric text makes CInt throw, so the number keyboard opens
                    ' with -1. For example, "" gives -1 and "12" gives 12.
                    Try
                        iItem = CInt(txt_broj_ponude.Text)
                    Catch ex As Exception
                        iItem = -1
                    End Try
                    sText = frm_PonudaZag_Keyboard_BROJ_PONUDE
                    memFrm_Touch_Keyboard_NUMBER.SetData(iItem, sText, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = DialogResult.OK Then
                        Dim dzx As Integer = CType(memFrm_Touch_Keyboard_NUMBER.keyboard_Value, Integer)
                        txt_broj_ponude.Text = CStr(dzx)
                    End If
                    ' Focus goes back to the field after the dialog so the focus style and hint
                    ' texts apply to it again.
                    txt_broj_ponude.Select()
                    txt_broj_ponude.Focus()
                ' Customer and creator text is not typed. A click always opens the matching
                ' picker.
                Case Is = "txt_kupac"
                    txt_kupac.Select()
                    txt_kupac.Focus()
                    StartOption_SelectKupac()
                Case Is = "txt_kreator"
                    txt_kreator.Select()
                    txt_kreator.Focus()
                    StartOption_SelectKonobar()
                Case Is = "txt_napomena"
                    ' The full keyboard gets the current note, the field's MaxLength and a
                    ' caption. The note changes only if the keyboard returns OK.
                    memFrm_Touch_Keyboard_FULL.SetData(txt_napomena.Text, _
                                                       txt_napomena.MaxLength, _
                                                       frm_PonudaZag_Keyboard_NAPOMENA)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        txt_napomena.Text = CType(memFrm_Touch_Keyboard_FULL.keyboard_string, String)
                    End If
                    txt_napomena.Select()
                    txt_napomena.Focus()
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("42067006" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the focus style. In touch mode the Keyboard button is shown only for number and
    ''' note, because customer and creator are set through pickers.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(sender As Object, e As System.EventArgs) Handles txt_broj_ponude.GotFocus, txt_kupac.GotFocus, _
        txt_kreator.GotFocus, txt_napomena.GotFocus
        Try
            Dim tx As TextBox = CType(sender, System.Windows.Forms.TextBox)
            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(tx)
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            Else
                Select Case tx.Name
                    Case Is = "txt_broj_ponude"
                        UltraButton_Keyboard.Visible = True
                    Case Is = "txt_kupac"
                        UltraButton_Keyboard.Visible = False
                    Case Is = "txt_kreator"
                        UltraButton_Keyboard.Visible = False
                    Case Is = "txt_napomena"
                        UltraButton_Keyboard.Visible = True
                End Select
            End If

            ' Hint labels show the F4 texts for the two picker fields and the general texts for
            ' the others. This runs in both modes, though the labels are visible only in PC mode.
            If tx.Name = "txt_kupac" Or _
                tx.Name = "txt_kreator" Then
                lbl_F_options_1.Text = frm_PonudaZag_Foptiopns_F4_Select_1
                lbl_F_options_2.Text = frm_PonudaZag_Foptiopns_F4_Select_2
            Else
                lbl_F_options_1.Text = frm_PonudaZag_Foptiopns_Rest_1
                lbl_F_options_2.Text = frm_PonudaZag_Foptiopns_Rest_2
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("42067007" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub txt_ALL_LostFocus(sender As Object, e As System.EventArgs) Handles txt_broj_ponude.LostFocus, txt_kupac.LostFocus, txt_kreator.LostFocus, _
        txt_napomena.LostFocus
        Try
            Dim tx As TextBox = CType(sender, System.Windows.Forms.TextBox)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(tx)
        Catch ex As Exception
            mod_log_ErrorFileWrite("42067008" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Blocks letters only. Digits, signs, separators and other symbols still get through, and
    ''' Validating cleans up what remains.
    ''' </summary>
    Private Sub txt_Numbers_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_broj_ponude.KeyPress
        Try
            If Char.IsLetter(e.KeyChar) Then
                e.Handled = True
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("42067009" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Normalises the number text when leaving the field. Non-numeric text becomes "0", and numeric
    ''' text goes through CDbl and CStr, so "007" becomes "7". IsNumeric and CDbl follow the current
    ''' culture's separators.
    ''' </summary>
    Private Sub txt_Number_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles txt_broj_ponude.Validating
        Try
            Dim tx As TextBox = CType(sender, System.Windows.Forms.TextBox)
            Dim dz As Double = 0
            If IsNumeric(tx.Text) = False Then
                dz = 0
            Else
                ' If CDbl still fails after IsNumeric accepted the text, dz stays 0 and the field
                ' shows "0".
                Try
                    dz = CDbl(tx.Text)
                Catch ex As Exception
                End Try
            End If
            tx.Text = CStr(dz)
        Catch ex As Exception
            mod_log_ErrorFileWrite("42067010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' While the dropdown is open, keys are left to the calendar itself. Otherwise Handled stops
    ''' the combo from also acting on Enter or the arrows.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles UltraCalCombo_Datum.KeyDown
        Try
            Dim ULCalCombo As UltraWinSchedule.UltraCalendarCombo = CType(sender, UltraWinSchedule.UltraCalendarCombo)
            If ULCalCombo.DroppedDown Then
                Exit Sub
            End If

            Select Case e.KeyCode
                Case Keys.Enter
                    e.Handled = True
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                Case Keys.Down
                    e.Handled = True
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                Case Keys.Up
                    e.Handled = True
                    ' Up from the date jumps straight to txt_kupac instead of stepping back
                    ' through the tab order.
                    If ULCalCombo.Name = "UltraCalCombo_Datum" Then
                        txt_kupac.Select()
                        txt_kupac.Focus()
                    End If
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("42067011" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The combo is not a TextBox, so it does not get the textbox GotFocus handler. Its focus
    ''' colors are set here from the same skin values, and the hints switch to calendar texts.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_Enter(sender As Object, e As EventArgs) Handles UltraCalCombo_Datum.Enter
        Try
            Dim ultra As UltraWinSchedule.UltraCalendarCombo = CType(sender, UltraWinSchedule.UltraCalendarCombo)
            ultra.Appearance.BackColor = ObjSkin_FORMS.TextBoxGotFocus_BackColor
            ultra.Appearance.ForeColor = ObjSkin_FORMS.TextBoxGotFocus_ForeColor

            lbl_F_options_1.Text = frm_PonudaZag_Foptiopns_Calendar_1
            lbl_F_options_2.Text = frm_PonudaZag_Foptiopns_Calendar_2

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            Else
                ' No on-screen keyboard is offered for the date, so the Keyboard button is hidden
                ' in touch mode.
                UltraButton_Keyboard.Visible = False
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("42067012" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Restores only the unfocused colors. The hint labels stay as they are until another handler
    ''' changes them.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_Leave(sender As Object, e As EventArgs) Handles UltraCalCombo_Datum.Leave
        Try
            Dim ultra As UltraWinSchedule.UltraCalendarCombo = CType(sender, UltraWinSchedule.UltraCalendarCombo)
            ultra.Appearance.BackColor = ObjSkin_FORMS.TextBoxLostFocus_BackColor
            ultra.Appearance.ForeColor = ObjSkin_FORMS.TextBoxLostFocus_ForeColor

        Catch ex As Exception
            mod_log_ErrorFileWrite("42067013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Turns off the calendar's built-in message about going over the maximum number of selected
    ''' days.
    ''' </summary>
    Private Sub UltraCalendarInfoMain_BeforeSelectedDateRangeChange(sender As Object, e As UltraWinSchedule.BeforeSelectedDateRangeChangeEventArgs) Handles UltraCalendarInfoMain.BeforeSelectedDateRangeChange
        Try
            e.DisplayMaxSelectedDaysErrorMsg = False
        Catch ex As Exception
            mod_log_ErrorFileWrite("42067014" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the company picker modally. On OK it copies the selected row's cells into the item by
    ''' column name, so these names must match the list's data view. On cancel the item is left
    ''' unchanged. The picker is disposed in both cases.
    ''' </summary>
    Sub StartOption_SelectKupac()
        Try
            If TVRTKElist Is Nothing Then
                ' -1 is passed as the argument when loading the full company list.
                TVRTKElist = var_DatabaseObject.DBase_Get_TVRTKE_LISTA(-1)
            End If

            Dim TVRTKE As New frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
            TVRTKE.enum_FormSelectMediumEditData = Enum_SelectListMediumEdit.TVRTKE
            TVRTKE.SetData(TVRTKElist.Lista_DView)
            TVRTKE.ShowDialog()
            ' Repaints this form after the modal picker closes, before the result is read.
            Me.Refresh()
            Application.DoEvents()
            If TVRTKE.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The mod_convert helpers turn database cell values into integer or text values
                ' for the item.
                CurPonudaObj.Tvrtka_ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(TVRTKE.sel_Row.Cells("tv_id_pk").Value))
                CurPonudaObj.Tvrtka_Name = mod_convert_data_DB_To_APP_Get_TEXT(TVRTKE.sel_Row.Cells("tv_ime").Value)
                CurPonudaObj.Tvrtka_Address_Name = mod_convert_data_DB_To_APP_Get_TEXT(TVRTKE.sel_Row.Cells("tv_adresa").Value)
                CurPonudaObj.Tvrtka_Address_Number = mod_convert_data_DB_To_APP_Get_TEXT(TVRTKE.sel_Row.Cells("tv_adresa_broj").Value)
                CurPonudaObj.Tvrtka_Mjesto_Name = mod_convert_data_DB_To_APP_Get_TEXT(TVRTKE.sel_Row.Cells("tv_mjesto").Value)
                CurPonudaObj.Tvrtka_Mjesto_PostanskiBroj = mod_convert_data_DB_To_APP_Get_TEXT(TVRTKE.sel_Row.Cells("tv_mjesto_postanski_broj").Value)
                CurPonudaObj.Tvrtka_OIB = mod_convert_data_DB_To_APP_Get_TEXT(TVRTKE.sel_Row.Cells("tv_oib").Value)
                ' The textbox shows the company name, but the ID and address fields on the item
                ' are what identify the customer.
                txt_kupac.Text = mod_convert_data_DB_To_APP_Get_TEXT(TVRTKE.sel_Row.Cells("tv_ime").Value)
            End If
            TVRTKE.Dispose()

        Catch ex As Exception
            mod_log_ErrorFileWrite("42067016" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as the customer picker, but with the plain select form. Only the creator ID and
    ''' name are copied.
    ''' </summary>
    Sub StartOption_SelectKonobar()
        Try
            If KONOBARIlist Is Nothing Then
                ' Loaded with the argument True on first use and cached in KONOBARIlist
                ' afterwards.
                KONOBARIlist = var_DatabaseObject.DBase_Get_KONOBAR_LISTA(True)
            End If
            Dim KON As New frm_Pub_LIST_SELECT_MEDIUM
            KON.enum_FormSelectMedData = Enum_SelectListMedium.KONOBARI
            KON.SetData(KONOBARIlist.Lista_DView)
            KON.ShowDialog()
            Me.Refresh()
            Application.DoEvents()
            If KON.DialogResult = Windows.Forms.DialogResult.OK Then
                CurPonudaObj.Konobar_ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(KON.sel_Row.Cells("kn_id_pk").Value))
                CurPonudaObj.Konobar_Name = mod_convert_data_DB_To_APP_Get_TEXT(KON.sel_Row.Cells("kn_name").Value)
                txt_kreator.Text = mod_convert_data_DB_To_APP_Get_TEXT(KON.sel_Row.Cells("kn_name").Value)
            End If
            KON.Dispose()

        Catch ex As Exception
            mod_log_ErrorFileWrite("42067015" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the fields that are only kept in controls: number, date and note. The customer and
    ''' creator are already on the item. If a conversion throws, DialogResult is not set and the
    ''' form stays open.
    ''' </summary>
    Private Sub UltraButton_OK_Click(sender As Object, e As System.EventArgs) Handles UltraButton_OK.Click
        Try
            CurPonudaObj.Broj = mod_convert_data_STRING_To_INTEGER(txt_broj_ponude.Text)
            ' An empty calendar gives DBNull, which the date helper converts for the item.
            CurPonudaObj.Nadnevak = mod_convert_data_DB_To_APP_Get_DATE(UltraCalCombo_Datum.Value)
            CurPonudaObj.Napomena = txt_napomena.Text

            DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            mod_log_ErrorFileWrite("995500517" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Closes the dialog with Cancel. Customer and creator choices made during the session are
    ''' already on CurPonudaObj and are not undone here. Only number, date and note edits are
    ''' dropped.
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(sender As Object, e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_log_ErrorFileWrite("42067017" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Toggles the calendar dropdown. A second press closes a dropdown that is already open.
    ''' </summary>
    Private Sub UltraButton_Datum_ALL_Click(sender As Object, e As EventArgs) Handles UltraButton_Select_Datum.Click
        Try
            Dim ultra As Misc.UltraButton = CType(sender, Misc.UltraButton)
            Select Case ultra.Name
                Case Is = "UltraButton_Select_Datum"
                    If UltraCalCombo_Datum.DroppedDown Then
                        UltraCalCombo_Datum.DroppedDown = False
                    Else
                        UltraCalCombo_Datum.DroppedDown = True
                    End If
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("42067018" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The select branches focus the field and then open its picker. The clear branches do the same
    ''' reset as Backspace, so the two paths must be kept in step.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(sender As Object, e As System.EventArgs) Handles UltraButton_Select_Kupac.Click, _
        UltraButton_Select_Kupac_Clear.Click, _
        UltraButton_Select_Kreator.Click, _
        UltraButton_Select_Kreator_Clear.Click
        Try
            Select Case CType(sender, Misc.UltraButton).Name
                Case Is = "UltraButton_Select_Kupac"
                    txt_kupac.Select()
                    txt_kupac.Focus()
                    StartOption_SelectKupac()
                Case Is = "UltraButton_Select_Kupac_Clear"
                    txt_kupac.Select()
                    txt_kupac.Focus()
                    txt_kupac.Text = ""
                    CurPonudaObj.Tvrtka_ID = -1
                    CurPonudaObj.Tvrtka_Name = ""
                    CurPonudaObj.Tvrtka_OIB = ""
                    CurPonudaObj.Tvrtka_Address_Name = ""
                    CurPonudaObj.Tvrtka_Address_Number = ""
                    CurPonudaObj.Tvrtka_Mjesto_Name = ""
                    CurPonudaObj.Tvrtka_Mjesto_PostanskiBroj = ""

                Case Is = "UltraButton_Select_Kreator"
                    txt_kreator.Select()
                    txt_kreator.Focus()
                    StartOption_SelectKonobar()
                Case Is = "UltraButton_Select_Kreator_Clear"
                    txt_kreator.Select()
                    txt_kreator.Focus()
                    txt_kreator.Text = ""
                    CurPonudaObj.Konobar_ID = -1
                    CurPonudaObj.Konobar_Name = ""

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("42067019" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Sends the focused control to the field-click handler as if it had been clicked. The button
    ''' is shown only for number and note, and if the active control is not a TextBox the cast
    ''' throws and is logged.
    ''' </summary>
    Private Sub UltraButton_Keyboard_Click(sender As Object, e As System.EventArgs) Handles UltraButton_Keyboard.Click
        Try
            Dim ObjControl As System.Windows.Forms.Control = ActiveControl
            Dim ObjTextBox As System.Windows.Forms.TextBox = CType(ObjControl, System.Windows.Forms.TextBox)
            txt_ALL_Click(ObjTextBox, Nothing)
        Catch ex As Exception
            mod_log_ErrorFileWrite("42067020" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same forward move as Enter or Down, with wrap-around.
    ''' </summary>
    Private Sub UltraButton_down_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_down.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            mod_log_ErrorFileWrite("42067021" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' When the date combo is being edited, the active control is its embedded text box, whose
    ''' Parent is the combo. In that case Up goes to txt_broj_ponude, and any other control just
    ''' steps back in tab order.
    ''' </summary>
    Private Sub UltraButton_up_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_up.Click
        Try
            If Me.ActiveControl.GetType().ToString = "Infragistics.Win.EmbeddableTextBoxWithUIPermissions" Then
                Dim dx As Infragistics.Win.EmbeddableTextBoxWithUIPermissions = CType(Me.ActiveControl, Infragistics.Win.EmbeddableTextBoxWithUIPermissions)
                Select Case dx.Parent.Name
                    Case Is = "UltraCalCombo_Datum"
                        txt_broj_ponude.Select()
                        txt_broj_ponude.Focus()
                End Select
            Else
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("42067022" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
