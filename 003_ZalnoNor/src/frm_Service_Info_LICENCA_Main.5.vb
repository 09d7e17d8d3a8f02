' Puts the licence form into edit mode and drives how its input boxes behave while editing.
' SetView_EDIT shows the editable boxes in place of their labels and chooses buttons by program
' type, read from varConfig_LICENCE_WORK. Shared handlers cover focus styling, the hint in
' lab_F_options, arrow and Enter navigation, F4 pickers and touch-screen input. On touch builds,
' clicking a box opens an on-screen input through mod_Input_INSERT_BOOLEAN or
' mod_Input_INSERT_TEXT, while on PC the boxes are typed into directly. Yes/no boxes are held to
' str_D or str_N by both a TextChanged and a KeyPress handler. Every method catches its own
' exceptions and writes them to the error log with a numeric code instead of letting them
' propagate.
Imports BluePOS.mod_CONSTANTS
Imports BluePOS.mod_CONFIGURATION
Imports BluePOS.mod_STARTUP
Imports BluePOS.mod_LOG_ERRORS
Imports Infragistics.Win.UltraWinGrid
Imports System.Security.Cryptography
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule

Partial Public Class frm_Service_Info_LICENCA_Main

#Region "SET VIEW - EDIT / NEW"

    ''' <summary>
    ''' Switches the form into editing. It records the mode, then runs a generic pass that shows
    ''' each text box and hides its label, then sets the buttons by program type. The three
    ''' Detalji/TipLicence helpers run after that generic pass, so whatever visibility they set
    ''' overrides the pass above. Focus is placed last.
    ''' </summary>
    Private Sub SetView_EDIT()
        Try

            enum_FormMode = Enum_DialogMode.VIEW_EDIT


            ' Each field comes as a pair: the editable txt_ box is shown and the matching lbl_
            ' control is hidden.
            txt_program_type.Visible = True
            lbl_program_type.Visible = False

            txt_korisnik_type.Visible = True
            lbl_korisnik_type.Visible = False

            txt_licenca_type.Visible = True
            lbl_licenca_type.Visible = False
            lbl_add_demo_licenca.Visible = False
            txt_add_demo_licenca.Visible = True

            txt_stolovi.Visible = True
            lbl_stolovi.Visible = False

            txt_narudzba.Visible = True
            lbl_narudzba.Visible = False

            ' lbl_admin_oib is only hidden here; no text box is shown in its place.
            lbl_admin_oib.Visible = False

            txt_skladiste.Visible = True
            lbl_skladiste.Visible = False

            txt_android.Visible = True
            lbl_android.Visible = False

            txt_tip_objekta.Visible = True
            lbl_tip_objekta.Visible = False

            txt_naziv_objekta.Visible = True
            lbl_naziv_objekta.Visible = False

            txt_adresa_objekta_naziv.Visible = True
            lbl_adresa_objekta_naziv.Visible = False

            txt_adresa_objekta_broj.Visible = True
            lbl_adresa_objekta_broj.Visible = False

            txt_postanski_broj_objekta.Visible = True
            lbl_postanski_broj_objekta.Visible = False

            txt_mjesto_objekta.Visible = True
            lbl_mjesto_objekta.Visible = False


            txt_naziv_tvrtke.Visible = True
            lbl_naziv_tvrtke.Visible = False

            txt_adresa_tvrtke_naziv.Visible = True
            lbl_adresa_tvrtke_naziv.Visible = False

            txt_adresa_tvrtke_broj.Visible = True
            lbl_adresa_tvrtke_broj.Visible = False

            txt_postanski_broj_tvrtke.Visible = True
            lbl_postanski_broj_tvrtke.Visible = False

            txt_mjesto_tvrtke.Visible = True
            lbl_mjesto_tvrtke.Visible = False

            txt_vlasnik.Visible = True
            lbl_vlasnik.Visible = False

            txt_oib.Visible = True
            lbl_oib.Visible = False

            txt_IBAN.Visible = True
            lbl_IBAN.Visible = False

            txt_tel.Visible = True
            lbl_tel.Visible = False

            txt_fax.Visible = True
            lbl_fax.Visible = False

            txt_kontakt_osoba.Visible = True
            lbl_kontakt_osoba.Visible = False

            txt_kontakt_mob.Visible = True
            lbl_kontakt_mob.Visible = False

            txt_kontakt_email.Visible = True
            lbl_kontakt_email.Visible = False

            ' lbl_stat_8_5 and txt_napomena are only shown, with no counterpart hidden.
            lbl_stat_8_5.Visible = True

            txt_napomena.Visible = True


            ' PC builds rely on the physical keyboard and the F-key hint label. Other program
            ' types get on-screen buttons (keyboard, up/down, cancel, online registration, test
            ' data) instead.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                '//SET BUTTONS ON PC VERSION => not visible

                UltraButton_Tisak.Visible = False
                ' Print and edit buttons are hidden in both branches, since the form is already
                ' editing.
                UltraButton_Izmjena.Visible = False

                UltraButton_Cancel.Visible = False

                UltraButton_OnlineReg.Visible = False

                UltraButton_TestData.Visible = False

                UltraButton_Keyboard.Visible = False

                UltraButton_down.Visible = False

                UltraButton_up.Visible = False

                Me.lab_F_options.Visible = True
                ' Starting hint. The GotFocus handler replaces it as soon as a box takes focus.
                Me.lab_F_options.Text = frm_lic_Foption_EDIT

            Else

                '//SET BUTTONS ON CT/TOUCH VERSION

                UltraButton_Tisak.Visible = False
                UltraButton_Izmjena.Visible = False

                UltraButton_Cancel.Visible = True

                UltraButton_OnlineReg.Visible = True

                UltraButton_TestData.Visible = True

                UltraButton_Keyboard.Visible = True

                UltraButton_down.Visible = True

                UltraButton_up.Visible = True

                Me.lab_F_options.Visible = False
                ' In touch mode the hint label is hidden and cleared. The focus handlers still
                ' write to it, but the text stays invisible.
                Me.lab_F_options.Text = ""

            End If

            ' These calls must stay after the generic visibility pass above. Moving them earlier
            ' would let that pass undo their choices.
            Me.Detalji_Licence_Set_Unvisible()


            Me.Detalji_Objekta_Set_Visible_Based_Of_Program_User()

            Me.TipLicence_Set_Visible_Based_Of_Params()

            ' Focusing the first box raises its GotFocus handler, which sets the F4 hint for the
            ' program type field.
            Me.txt_program_type.Select()
            Me.txt_program_type.Focus()

        Catch ex As Exception
            mod_log_ErrorFileWrite("56007610" & vbNewLine & ex.ToString)
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' Applies the shared focus styling, then picks the hint text. Only the program, user and
    ''' licence type boxes offer an F4 picker, so only they show frm_lic_Foption_EDIT_WITH_F4. This
    ''' list must match the F4 cases in Textbox_ALL_KeyDown.
    ''' </summary>
    Private Sub Textbox_ALL_GotFocus(sender As Object, e As EventArgs) Handles txt_stolovi.GotFocus, txt_tip_objekta.GotFocus, txt_naziv_tvrtke.GotFocus, txt_adresa_tvrtke_naziv.GotFocus, txt_postanski_broj_tvrtke.GotFocus, txt_vlasnik.GotFocus, txt_oib.GotFocus, txt_tel.GotFocus, txt_fax.GotFocus, txt_postanski_broj_objekta.GotFocus, txt_adresa_objekta_naziv.GotFocus, txt_naziv_objekta.GotFocus, txt_skladiste.GotFocus, txt_android.GotFocus, txt_IBAN.GotFocus, txt_add_demo_licenca.GotFocus, txt_napomena.GotFocus, txt_narudzba.GotFocus, txt_adresa_objekta_broj.GotFocus, txt_mjesto_objekta.GotFocus, txt_mjesto_tvrtke.GotFocus, txt_adresa_tvrtke_broj.GotFocus, txt_kontakt_osoba.GotFocus, txt_kontakt_email.GotFocus, txt_kontakt_mob.GotFocus, txt_korisnik_type.GotFocus, txt_program_type.GotFocus, txt_licenca_type.GotFocus
        Try

            Dim local_object As TextBox
            ' If a non-TextBox control were wired to this handler, CType would throw
            ' InvalidCastException, which is caught and logged below.
            local_object = CType(sender, TextBox)

            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(local_object)

            Select Case local_object.Name

                Case "txt_program_type"

                    lab_F_options.Text = frm_lic_Foption_EDIT_WITH_F4

                Case "txt_korisnik_type"

                    lab_F_options.Text = frm_lic_Foption_EDIT_WITH_F4

                Case "txt_licenca_type"

                    lab_F_options.Text = frm_lic_Foption_EDIT_WITH_F4

                Case Else

                    lab_F_options.Text = frm_lic_Foption_EDIT

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("56007611" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reverses the focus styling applied in Textbox_ALL_GotFocus; the hint text is left as it was.
    ''' </summary>
    Private Sub Textbox_ALL_LostFocus(sender As Object, e As EventArgs) Handles txt_stolovi.LostFocus, txt_tip_objekta.LostFocus, txt_naziv_tvrtke.LostFocus, txt_adresa_tvrtke_naziv.LostFocus, txt_postanski_broj_tvrtke.LostFocus, txt_vlasnik.LostFocus, txt_oib.LostFocus, txt_tel.LostFocus, txt_fax.LostFocus, txt_postanski_broj_objekta.LostFocus, txt_adresa_objekta_naziv.LostFocus, txt_naziv_objekta.LostFocus, txt_skladiste.LostFocus, txt_android.LostFocus, txt_IBAN.LostFocus, txt_add_demo_licenca.LostFocus, txt_napomena.LostFocus, txt_narudzba.LostFocus, txt_adresa_objekta_broj.LostFocus, txt_mjesto_objekta.LostFocus, txt_mjesto_tvrtke.LostFocus, txt_adresa_tvrtke_broj.LostFocus, txt_kontakt_osoba.LostFocus, txt_kontakt_email.LostFocus, txt_kontakt_mob.LostFocus, txt_korisnik_type.LostFocus, txt_program_type.LostFocus, txt_licenca_type.LostFocus
        Try
            Dim local_object As TextBox
            local_object = CType(sender, TextBox)

            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(local_object)

        Catch ex As Exception
            mod_log_ErrorFileWrite("56007612" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Handles keyboard navigation for all edit boxes. Enter and Down move forward through the tab
    ''' order, and Up moves backward. The last SelectNextControl argument enables wrap, so Down on
    ''' the last tab stop returns to the first. F4 opens a picker only for the three type boxes;
    ''' other boxes ignore it. e.Handled is not set, so the key still reaches the text box itself.
    ''' </summary>
    Private Sub Textbox_ALL_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_stolovi.KeyDown, txt_tip_objekta.KeyDown, txt_naziv_tvrtke.KeyDown, txt_adresa_tvrtke_naziv.KeyDown, txt_postanski_broj_tvrtke.KeyDown, txt_vlasnik.KeyDown, txt_oib.KeyDown, txt_tel.KeyDown, txt_fax.KeyDown, txt_postanski_broj_objekta.KeyDown, txt_adresa_objekta_naziv.KeyDown, txt_naziv_objekta.KeyDown, txt_skladiste.KeyDown, txt_android.KeyDown, txt_IBAN.KeyDown, txt_add_demo_licenca.KeyDown, txt_napomena.KeyDown, txt_narudzba.KeyDown, txt_adresa_objekta_broj.KeyDown, txt_mjesto_objekta.KeyDown, txt_mjesto_tvrtke.KeyDown, txt_adresa_tvrtke_broj.KeyDown, txt_kontakt_osoba.KeyDown, txt_kontakt_email.KeyDown, txt_kontakt_mob.KeyDown, txt_korisnik_type.KeyDown, txt_program_type.KeyDown, txt_licenca_type.KeyDown
        Try
            Dim local_object As TextBox
            local_object = CType(sender, TextBox)

            Select Case e.KeyCode
                Case Keys.Enter
                    ' Navigation starts from Me.ActiveControl rather than local_object, so it
                    ' follows whichever control actually holds focus.
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                Case Keys.Down
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                Case Keys.Up
                    Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

                Case Keys.F4

                    ' Matching is by control Name string. If one of these controls is renamed, it
                    ' silently falls into Case Else and F4 does nothing.
                    Select Case local_object.Name

                        Case "txt_program_type"

                            StartOption_SELECT_PROGRAM_TYPE()

                        Case "txt_korisnik_type"

                            StartOption_SELECT_KORISNIK_PROGRAMA()

                        Case "txt_licenca_type"

                            StartOption_SELECT_TIP_LICENCE()

                        Case Else

                    End Select

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("56007613" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the five yes/no boxes holding only str_D or str_N. A case-insensitive match is
    ''' rewritten in its canonical form. Anything else, including an emptied box, becomes str_N, so
    ''' these boxes are never left blank. Assigning Text here can re-enter this handler, but the
    ''' value is then already str_D or str_N and stays unchanged.
    ''' </summary>
    Private Sub Textbox_ALL_TextChanged(sender As Object, e As EventArgs) Handles txt_stolovi.TextChanged, txt_skladiste.TextChanged, txt_android.TextChanged, txt_add_demo_licenca.TextChanged, txt_narudzba.TextChanged
        Try
            Dim local_object As TextBox
            local_object = CType(sender, TextBox)

            If local_object.Text.ToUpper = str_D Then
                local_object.Text = str_D
            ElseIf local_object.Text.ToUpper = str_N Then
                local_object.Text = str_N
            Else
                local_object.Text = str_N
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("56007614" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Touch builds only: a tap on a box opens the matching input method, since there may be no
    ''' physical keyboard. The three type boxes open their pickers. The five yes/no boxes open the
    ''' boolean input. All remaining boxes open the text input.
    ''' </summary>
    Private Sub Textbox_ALL_Click(sender As Object, e As EventArgs) Handles txt_stolovi.Click, txt_tip_objekta.Click, txt_naziv_tvrtke.Click, txt_adresa_tvrtke_naziv.Click, txt_postanski_broj_tvrtke.Click, txt_vlasnik.Click, txt_oib.Click, txt_tel.Click, txt_fax.Click, txt_postanski_broj_objekta.Click, txt_adresa_objekta_naziv.Click, txt_naziv_objekta.Click, txt_skladiste.Click, txt_android.Click, txt_IBAN.Click, txt_add_demo_licenca.Click, txt_napomena.Click, txt_narudzba.Click, txt_adresa_objekta_broj.Click, txt_mjesto_objekta.Click, txt_mjesto_tvrtke.Click, txt_adresa_tvrtke_broj.Click, txt_kontakt_osoba.Click, txt_kontakt_email.Click, txt_kontakt_mob.Click, txt_korisnik_type.Click, txt_program_type.Click, txt_licenca_type.Click

        '#### SAMO ZA TOUCH=> TRAŽI OPCIJE SA KEYBOARD-a
        '==============================================================================================
        Try

            ' On PC a click just places the caret, and input comes from the keyboard.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                'Do nothing

            Else

                Dim local_object As TextBox
                local_object = CType(sender, TextBox)

                ' Routing is by control Name. A box added to the Handles list but not listed here
                ' falls into Case Else and does nothing on touch.
                Select Case local_object.Name

                    Case "txt_program_type"

                        StartOption_SELECT_PROGRAM_TYPE()

                    Case "txt_korisnik_type"

                        StartOption_SELECT_KORISNIK_PROGRAMA()

                    Case "txt_licenca_type"

                        StartOption_SELECT_TIP_LICENCE()

                    Case "txt_stolovi"

                        txt_sub_SELECT_DA_NE(local_object)

                    Case "txt_narudzba"

                        txt_sub_SELECT_DA_NE(local_object)

                    Case "txt_skladiste"

                        txt_sub_SELECT_DA_NE(local_object)

                    Case "txt_android"

                        txt_sub_SELECT_DA_NE(local_object)

                    Case "txt_add_demo_licenca"

                        txt_sub_SELECT_DA_NE(local_object)

                    Case "txt_tip_objekta"

                        txt_sub_SELECT_TEXT(local_object)

                    Case "txt_naziv_objekta"

                        txt_sub_SELECT_TEXT(local_object)

                    Case "txt_adresa_objekta_naziv"

                        txt_sub_SELECT_TEXT(local_object)

                    Case "txt_adresa_objekta_broj"

                        txt_sub_SELECT_TEXT(local_object)

                    Case "txt_postanski_broj_objekta"

                        txt_sub_SELECT_TEXT(local_object)

                    Case "txt_mjesto_objekta"

                        txt_sub_SELECT_TEXT(local_object)

                    Case "txt_naziv_tvrtke"

                        txt_sub_SELECT_TEXT(local_object)

                    Case "txt_adresa_tvrtke_naziv"

                        txt_sub_SELECT_TEXT(local_object)

                    Case "txt_adresa_tvrtke_broj"

                        txt_sub_SELECT_TEXT(local_object)

                    Case "txt_postanski_broj_tvrtke"

                        txt_sub_SELECT_TEXT(local_object)

                    Case "txt_mjesto_tvrtke"

                        txt_sub_SELECT_TEXT(local_object)

                    Case "txt_vlasnik"

                        txt_sub_SELECT_TEXT(local_object)

                    Case "txt_oib"

                        txt_sub_SELECT_TEXT(local_object)

                    Case "txt_IBAN"

                        txt_sub_SELECT_TEXT(local_object)

                    Case "txt_tel"

                        txt_sub_SELECT_TEXT(local_object)

                    Case "txt_fax"

                        txt_sub_SELECT_TEXT(local_object)

                    Case "txt_kontakt_osoba"

                        txt_sub_SELECT_TEXT(local_object)

                    Case "txt_kontakt_mob"

                        txt_sub_SELECT_TEXT(local_object)

                    Case "txt_kontakt_email"

                        txt_sub_SELECT_TEXT(local_object)

                    Case "txt_napomena"

                        txt_sub_SELECT_TEXT(local_object)

                    Case Else

                End Select

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("56007615" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Maps keystrokes in the yes/no boxes. The key is upper-cased and compared with str_D and
    ''' str_N, so either letter case works. Any other printable character forces str_N. Control
    ''' characters such as Backspace are left alone, and the TextChanged handler then normalises
    ''' whatever the box contains.
    ''' </summary>
    Private Sub Textbox_DA_NE_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_stolovi.KeyPress, txt_narudzba.KeyPress, txt_skladiste.KeyPress, txt_android.KeyPress, txt_add_demo_licenca.KeyPress
        Try
            Dim local_object As TextBox
            local_object = CType(sender, TextBox)


            Select Case Char.ToUpper(e.KeyChar)

                Case str_D
                    local_object.Text = str_D

                Case str_N
                    local_object.Text = str_N

                Case Else
                    If Not Char.IsControl(e.KeyChar) Then
                        local_object.Text = str_N

                    End If
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("626564522" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Touch builds open a boolean on-screen input and write its result into the box; PC builds do
    ''' nothing. Assigning Text also runs the TextChanged normalisation. Focus returns to the box
    ''' whether the input was accepted or cancelled.
    ''' </summary>
    Private Sub txt_sub_SELECT_DA_NE(ByRef in_TextBox As TextBox)
        Try

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                '"KEYBOARD OPERATION"

            Else

                Dim return_value As String
                return_value = mod_Input_INSERT_BOOLEAN(frm_lic_regInfo_Keyboard_INSERT)

                ' Cancellation is signalled by the sentinel string str_SYS_KEYBOARD_CANCELED. On
                ' cancel the box keeps its previous value.
                If return_value = str_SYS_KEYBOARD_CANCELED Then
                    '"KEYBOARD CANCELED"

                Else

                    in_TextBox.Text = return_value

                End If

                in_TextBox.Select()
                in_TextBox.Focus()

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("56007616" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Touch builds open the on-screen text input, passing the box's current text and its
    ''' MaxLength. A non-cancelled result replaces the text. Unlike the yes/no version, focus is
    ''' restored only when the input was accepted.
    ''' </summary>
    Private Sub txt_sub_SELECT_TEXT(ByRef in_TextBox As TextBox)
        Try

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                '"KEYBOARD OPERATION"

            Else

                Dim return_value As String

                return_value = mod_Input_INSERT_TEXT(in_TextBox.Text, in_TextBox.MaxLength, frm_lic_regInfo_Keyboard_INSERT)

                ' A returned value equal to str_SYS_KEYBOARD_CANCELED is treated as a cancel, and
                ' the box is left unchanged.
                If return_value = str_SYS_KEYBOARD_CANCELED Then
                    '"KEYBOARD CANCELED"

                Else

                    in_TextBox.Text = return_value

                    in_TextBox.Select()
                    in_TextBox.Focus()

                End If

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("56007617" & vbNewLine & ex.ToString)
        End Try
    End Sub


#Region "Button_ZA_STATUS_ENABLED"

    ''' <summary>
    ''' Navigation for the licence start and end date combos. While the calendar is dropped down,
    ''' keys are left to the calendar so arrows move between dates. When it is closed, Enter and
    ''' Down move forward and are marked handled so the combo does not also act on them.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraCalCombo_Datum_Lic_START.KeyDown, UltraCalCombo_Datum_Lic_END.KeyDown
        Try

            Dim local_Object As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
            local_Object = CType(sender, Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)


            If local_Object.DroppedDown = True Then

                'pass

            Else

                Select Case e.KeyCode

                    Case Keys.Enter
                        e.Handled = True
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                    Case Keys.Down
                        e.Handled = True
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                    Case Keys.Up
                        ' Up uses a fixed predecessor instead of a backward SelectNextControl. The
                        ' start date goes back to txt_licenca_type, and the end date goes back to
                        ' the start date.
                        e.Handled = True

                        If local_Object.Name = "UltraCalCombo_Datum_Lic_START" Then

                            txt_licenca_type.Select()
                            txt_licenca_type.Focus()

                        ElseIf local_Object.Name = "UltraCalCombo_Datum_Lic_END" Then

                            UltraCalCombo_Datum_Lic_START.Select()
                            UltraCalCombo_Datum_Lic_START.Focus()

                        End If

                    ' Escape and all other keys are not marked handled, so the combo processes
                    ' them itself.
                    Case Keys.Escape

                        'Do nothing

                    Case Else

                        'Do nothing

                End Select

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("338455012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Gives the date combos the same skin focus colours the text boxes use. It also shows the F4
    ''' hint, since these combos can be dropped down.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_Enter(sender As Object, e As EventArgs) Handles UltraCalCombo_Datum_Lic_START.Enter, UltraCalCombo_Datum_Lic_END.Enter
        Try

            Dim local_Object As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
            local_Object = CType(sender, Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)

            local_Object.Appearance.BackColor = ObjSkin_FORMS.TextBoxGotFocus_BackColor
            local_Object.Appearance.ForeColor = ObjSkin_FORMS.TextBoxGotFocus_ForeColor

            lab_F_options.Text = frm_lic_Foption_EDIT_WITH_F4

        Catch ex As Exception
            mod_log_ErrorFileWrite("338455013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the lost-focus colours. The hint is left alone; the next box to take focus sets it.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_Leave(sender As Object, e As EventArgs) Handles UltraCalCombo_Datum_Lic_START.Leave, UltraCalCombo_Datum_Lic_END.Leave
        Try


            Dim local_Object As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
            local_Object = CType(sender, Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)

            local_Object.Appearance.BackColor = ObjSkin_FORMS.TextBoxLostFocus_BackColor
            local_Object.Appearance.ForeColor = ObjSkin_FORMS.TextBoxLostFocus_ForeColor


        Catch ex As Exception
            mod_log_ErrorFileWrite("338455014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraCalendarInfo_BeforeSelectedDateRangeChange(sender As Object, e As Infragistics.Win.UltraWinSchedule.BeforeSelectedDateRangeChangeEventArgs) Handles UltraCalendarInfoMain_START.BeforeSelectedDateRangeChange, UltraCalendarInfoMain_END.BeforeSelectedDateRangeChange

        'SAMO KAD KORISTIMO SET_DATE_CalendarInfo => POZOVEMO NA TAJ NAČIN DA DATUM RADI

        Try

            ' Stops the calendar info component from showing its own message when a selection
            ' exceeds its maximum selected days. The event's other settings are not changed here.
            e.DisplayMaxSelectedDaysErrorMsg = False

        Catch ex As Exception
            mod_log_ErrorFileWrite("338455015" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
