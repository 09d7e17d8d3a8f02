' Pieces of this form that the tree holds only in its twin frm_Service_Pod_And_ANDROID_PRINTER (same fields): joined here.
Option Explicit On
Option Strict On

Imports System.Drawing.Imaging
Imports System.Math

Partial Public Class frm_Service_Pod_Ispis_PRINTER_RACUN_POS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One Click handler serves every printer-setting box and branches on the sender's Name. A
    ''' picker box opens its own chooser. A numeric box opens the shared touch number keyboard,
    ''' preloaded with the box's current value, and on OK writes back a value that is cleared,
    ''' clamped or reset according to that box's rules.
    ''' </summary>
    Private Sub txt_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_sucelje.Click, txt_BrojPraznihLinija.Click, txt_tip.Click, txt_port_nr.Click, txt_kodna_stranica.Click, txt_port_speed.Click, txt_kasnjenje_tiska.Click, txt_sirina_trake.Click, txt_lijeva_margina.Click, txt_size_font_bold_2.Click, txt_font_bold_2.Click, txt_size_font_bold_1.Click, txt_font_bold_1.Click, txt_size_font_normal.Click, txt_font_normal.Click, txt_naziv_printera.Click
        Try

            ' On the PC program type a click opens nothing, and these boxes are filled by typing.
            ' Every other program type gets the pickers and the touch keyboard below.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Exit Sub
            End If

            ' The cases match on the control's Name string, so a box renamed in the designer drops
            ' out of its case without any error.
            Dim txt_Sender As TextBox = CType(sender, TextBox)

            Select Case txt_Sender.Name

                ' The interface, speed, printer-type, printer-name and font boxes hand off to
                ' their own StartOption_ pickers, which fill the box themselves.
                Case "txt_sucelje"
                    StartOption_INTERFACE_TYPE()

                Case "txt_port_nr"
                    ' The keyboard is preloaded with -1 when the box is empty or its text does not
                    ' convert to Integer; the swallowed exception covers text like "abc". Every
                    ' numeric case below starts the same way.
                    Dim brojPrinterKEY As Integer = -1
                    Try
                        If txt_Sender.Text <> "" Then brojPrinterKEY = CType(txt_Sender.Text, Integer)
                    Catch ex As Exception
                    End Try

                    ' The keyboard is a single shared instance, so its value and caption must be
                    ' set again through SetData before each ShowDialog.
                    memFrm_Touch_Keyboard_NUMBER.SetData(brojPrinterKEY, str_Podes_Tiskaci_Keyboard_COM_NR, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    ' Only OK changes the box; closing the keyboard any other way leaves the old
                    ' text in place.
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        ' CInt rounds a fractional entry to even, so 2.5 becomes 2 and 3.5 becomes
                        ' 4.
                        Dim V_tmp As Integer = CInt(memFrm_Touch_Keyboard_NUMBER.keyboard_Value)
                        ' A result of -1 from the keyboard clears the box and leaves the handler
                        ' at once.
                        If V_tmp = -1 Then
                            txt_Sender.Text = ""
                            Exit Sub
                        ElseIf V_tmp < 1 Or V_tmp > 20 Then
                            V_tmp = 1
                        End If
                        txt_Sender.Text = CStr(V_tmp)
                    End If

                Case "txt_port_speed"
                    StartOption_COM_SPEED()

                Case "txt_tip"
                    StartOption_PRINTER_TYPE()

                ' The print delay keeps whole numbers 0..1000. Anything outside that range falls
                ' back to 0 instead of the nearest bound, so 1500 becomes "0".
                Case "txt_kasnjenje_tiska"
                    Dim brojPrinterKEY As Integer = -1
                    Try
                        If txt_Sender.Text <> "" Then brojPrinterKEY = CType(txt_Sender.Text, Integer)
                    Catch ex As Exception
                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(brojPrinterKEY, str_Podes_Tiskaci_Keyboard_TISAK_KASNJENJE, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        Dim V_tmp As Integer = CInt(memFrm_Touch_Keyboard_NUMBER.keyboard_Value)
                        If V_tmp = -1 Then
                            txt_Sender.Text = ""
                            Exit Sub
                        ElseIf V_tmp < 0 Or V_tmp > 1000 Then
                            V_tmp = 0
                        End If
                        txt_Sender.Text = CStr(V_tmp)
                    End If

                ' The code page is taken as a Double with no range check, and CStr writes it back
                ' as typed: 852 stays "852", and -1 clears the box.
                Case "txt_kodna_stranica"
                    Dim brojPrinterKEY As Integer = -1
                    Try
                        If txt_Sender.Text <> "" Then brojPrinterKEY = CType(txt_Sender.Text, Integer)
                    Catch ex As Exception
                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(brojPrinterKEY, str_Podes_Tiskaci_Keyboard_KODNA_STRANICA, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        Dim V_tmp As Double = CDbl(memFrm_Touch_Keyboard_NUMBER.keyboard_Value)
                        If V_tmp = -1 Then
                            txt_Sender.Text = ""
                        Else
                            txt_Sender.Text = CStr(V_tmp)
                        End If
                    End If

                ' Blank lines are clamped to 0..15, so 20 becomes "15". Because -1 is tested first
                ' it clears the box, while -3 becomes "0".
                Case "txt_BrojPraznihLinija"
                    Dim brojPrinterKEY As Integer = -1
                    Try
                        If txt_Sender.Text <> "" Then brojPrinterKEY = CType(txt_Sender.Text, Integer)
                    Catch ex As Exception
                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(brojPrinterKEY, str_Podes_Tiskaci_Keyboard_BR_PRAZNIH_LINIJA, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        Dim V_tmp As Double = CDbl(memFrm_Touch_Keyboard_NUMBER.keyboard_Value)
                        If V_tmp = -1 Then
                            txt_Sender.Text = ""
                        ElseIf V_tmp < 0 Then
                            txt_Sender.Text = CStr(0)
                        ElseIf V_tmp > 15 Then
                            txt_Sender.Text = CStr(15)
                        Else
                            txt_Sender.Text = CStr(V_tmp)
                        End If
                    End If

                Case "txt_naziv_printera"
                    StartOption_WINDOWS_PRINTERS()

                Case "txt_font_normal"
                    StartOption_SELECT_FONT(txt_font_normal)

                ' The normal font size is clamped to 6..14, and -1 gives "6" rather than a blank.
                ' This box therefore never ends up empty through the keyboard.
                Case "txt_size_font_normal"
                    Dim brojPrinterKEY As Integer = -1
                    Try
                        If txt_Sender.Text <> "" Then brojPrinterKEY = CType(txt_Sender.Text, Integer)
                    Catch ex As Exception
                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(brojPrinterKEY, str_Podes_Tiskaci_Keyboard_FONT_NORMAL, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        Dim V_tmp As Double = CDbl(memFrm_Touch_Keyboard_NUMBER.keyboard_Value)
                        If V_tmp = -1 Then
                            txt_Sender.Text = "6"
                        ElseIf V_tmp < 6 Then
                            txt_Sender.Text = CStr(6)
                        ElseIf V_tmp > 14 Then
                            txt_Sender.Text = CStr(14)
                        Else
                            txt_Sender.Text = CStr(V_tmp)
                        End If
                    End If

                Case "txt_font_bold_1"
                    StartOption_SELECT_FONT(txt_font_bold_1)

                ' The first bold font size resets to 10 when below 6 and clamps to 20 when above
                ' it, so 4 becomes "10" and 25 becomes "20". A -1 also gives "10".
                Case "txt_size_font_bold_1"
                    Dim brojPrinterKEY As Integer = -1
                    Try
                        If txt_Sender.Text <> "" Then brojPrinterKEY = CType(txt_Sender.Text, Integer)
                    Catch ex As Exception
                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(brojPrinterKEY, str_Podes_Tiskaci_Keyboard_FONT_BOLD_1, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        Dim V_tmp As Double = CDbl(memFrm_Touch_Keyboard_NUMBER.keyboard_Value)
                        If V_tmp = -1 Then
                            txt_Sender.Text = "10"
                        ElseIf V_tmp < 6 Then
                            txt_Sender.Text = CStr(10)
                        ElseIf V_tmp > 20 Then
                            txt_Sender.Text = CStr(20)
                        Else
                            txt_Sender.Text = CStr(V_tmp)
                        End If
                    End If

                Case "txt_font_bold_2"
                    StartOption_SELECT_FONT(txt_font_bold_2)

                ' The second bold font size follows exactly the same rules as the first.
                Case "txt_size_font_bold_2"
                    Dim brojPrinterKEY As Integer = -1
                    Try
                        If txt_Sender.Text <> "" Then brojPrinterKEY = CType(txt_Sender.Text, Integer)
                    Catch ex As Exception
                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(brojPrinterKEY, str_Podes_Tiskaci_Keyboard_FONT_BOLD_2, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        Dim V_tmp As Double = CDbl(memFrm_Touch_Keyboard_NUMBER.keyboard_Value)
                        If V_tmp = -1 Then
                            txt_Sender.Text = "10"
                        ElseIf V_tmp < 6 Then
                            txt_Sender.Text = CStr(10)
                        ElseIf V_tmp > 20 Then
                            txt_Sender.Text = CStr(20)
                        Else
                            txt_Sender.Text = CStr(V_tmp)
                        End If
                    End If

                ' This is the only case that passes True to SetData. Whether the box is emptied
                ' depends on the keyboard's own text field being blank, not on -1, and any number
                ' entered is written back with no range check.
                Case "txt_lijeva_margina"
                    'psost mora biti prazna

                    Dim brojPrinterKEY As Integer = -1
                    Try
                        If txt_Sender.Text <> "" Then brojPrinterKEY = CType(txt_Sender.Text, Integer)
                    Catch ex As Exception
                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(brojPrinterKEY, str_Podes_Tiskaci_Keyboard_LIJEVA_MARGINA, True)

                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        ' The keyboard's text is trimmed first, so an entry of only spaces also
                        ' clears the margin box.
                        If memFrm_Touch_Keyboard_NUMBER.text_keyboard.Text.Trim = "" Then
                            txt_Sender.Text = ""
                        Else
                            txt_Sender.Text = CStr(memFrm_Touch_Keyboard_NUMBER.keyboard_Value)
                        End If

                    End If

                ' The tape width is clamped to 0..10000, so 12000 becomes "10000" and -5 becomes
                ' "0"; -1 clears the box.
                Case "txt_sirina_trake"
                    Dim brojPrinterKEY As Integer = -1
                    Try
                        If txt_Sender.Text <> "" Then brojPrinterKEY = CType(txt_Sender.Text, Integer)
                    Catch ex As Exception
                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(brojPrinterKEY, str_Podes_Tiskaci_Keyboard_SIRINA_TRAKE, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        Dim V_tmp As Double = CDbl(memFrm_Touch_Keyboard_NUMBER.keyboard_Value)
                        If V_tmp = -1 Then
                            txt_Sender.Text = ""
                        ElseIf V_tmp < 0 Then
                            txt_Sender.Text = CStr(0)
                        ElseIf V_tmp > 10000 Then
                            txt_Sender.Text = CStr(10000)
                        Else
                            txt_Sender.Text = CStr(V_tmp)
                        End If
                    End If


            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1200345" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' On focus, the shared focus styling is applied first, then the two F-option hint labels are
    ''' set for the focused box. On non-PC types the on-screen keyboard button is also hidden or
    ''' shown here. txt_SpecCharCorrection is handled in this event although it has no Click case.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_sucelje.GotFocus, txt_BrojPraznihLinija.GotFocus, txt_tip.GotFocus, txt_SpecCharCorrection.GotFocus, txt_port_nr.GotFocus, txt_kodna_stranica.GotFocus, txt_port_speed.GotFocus, txt_kasnjenje_tiska.GotFocus, txt_sirina_trake.GotFocus, txt_lijeva_margina.GotFocus, txt_size_font_bold_2.GotFocus, txt_font_bold_2.GotFocus, txt_size_font_bold_1.GotFocus, txt_font_bold_1.GotFocus, txt_size_font_normal.GotFocus, txt_font_normal.GotFocus, txt_naziv_printera.GotFocus
        'GOTFOCUS
        Try
            Dim txt_Sender As TextBox = CType(sender, TextBox)
            ' The styling applied here is undone by txt_ALL_LostFocus, so any box added to one
            ' handler list needs to be added to the other as well.
            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(txt_Sender)

            Select Case txt_Sender.Name
                Case "txt_sucelje"
                    Me.lbl_F_options_1.Text = str_Podes_Tiskaci_Foptions_Edit_Interface_1
                    Me.lbl_F_options_2.Text = str_Podes_Tiskaci_Foptions_Edit_Interface_2
                    ' Boxes filled by a picker hide the keyboard button on non-PC types. On PC its
                    ' visibility is never changed by this handler.
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        Me.UltraButton_Keyboard.Visible = False
                    End If
                Case "txt_port_speed"
                    Me.lbl_F_options_1.Text = str_Podes_Tiskaci_Foptions_Edit_ComSpeed_1
                    Me.lbl_F_options_2.Text = str_Podes_Tiskaci_Foptions_Edit_ComSpeed_2
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        Me.UltraButton_Keyboard.Visible = False
                    End If
                Case "txt_tip"
                    Me.lbl_F_options_1.Text = str_Podes_Tiskaci_Foptions_Edit_PrinterType_1
                    Me.lbl_F_options_2.Text = str_Podes_Tiskaci_Foptions_Edit_PrinterType_2
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        Me.UltraButton_Keyboard.Visible = False
                    End If
                ' txt_SpecCharCorrection shows the default hints but still hides the keyboard
                ' button, unlike the Case Else boxes that also show the default hints.
                Case "txt_SpecCharCorrection"
                    Me.lbl_F_options_1.Text = str_Podes_Tiskaci_Foptions_Edit_Default_1
                    Me.lbl_F_options_2.Text = str_Podes_Tiskaci_Foptions_Edit_Default_2
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        Me.UltraButton_Keyboard.Visible = False
                    End If
                Case "txt_naziv_printera"
                    Me.lbl_F_options_1.Text = str_Podes_Tiskaci_Foptions_Edit_NazivPrintera_1
                    Me.lbl_F_options_2.Text = str_Podes_Tiskaci_Foptions_Edit_NazivPrintera_2
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        Me.UltraButton_Keyboard.Visible = False
                    End If

                Case "txt_font_normal"
                    Me.lbl_F_options_1.Text = str_Podes_Tiskaci_Foptions_Edit_FontSelect_1
                    Me.lbl_F_options_2.Text = str_Podes_Tiskaci_Foptions_Edit_FontSelect_2
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        Me.UltraButton_Keyboard.Visible = False
                    End If

                Case "txt_font_bold_1"
                    Me.lbl_F_options_1.Text = str_Podes_Tiskaci_Foptions_Edit_FontSelect_1
                    Me.lbl_F_options_2.Text = str_Podes_Tiskaci_Foptions_Edit_FontSelect_2
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        Me.UltraButton_Keyboard.Visible = False
                    End If

                Case "txt_font_bold_2"
                    Me.lbl_F_options_1.Text = str_Podes_Tiskaci_Foptions_Edit_FontSelect_1
                    Me.lbl_F_options_2.Text = str_Podes_Tiskaci_Foptions_Edit_FontSelect_2
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        Me.UltraButton_Keyboard.Visible = False
                    End If

                ' The remaining boxes reach this branch: the numeric ones and any box not named
                ' above. They show the default hints and, on non-PC types, make the keyboard
                ' button visible again after a picker box may have hidden it.
                Case Else
                    Me.lbl_F_options_1.Text = str_Podes_Tiskaci_Foptions_Edit_Default_1
                    Me.lbl_F_options_2.Text = str_Podes_Tiskaci_Foptions_Edit_Default_2
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        Me.UltraButton_Keyboard.Visible = True
                    End If

            End Select


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1200346" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' This handler covers the same boxes as GotFocus and only reverts the focus styling; it does
    ''' not touch the hint labels or the keyboard button.
    ''' </summary>
    Private Sub txt_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_sucelje.LostFocus, txt_BrojPraznihLinija.LostFocus, txt_tip.LostFocus, txt_SpecCharCorrection.LostFocus, txt_port_nr.LostFocus, txt_kodna_stranica.LostFocus, txt_port_speed.LostFocus, txt_kasnjenje_tiska.LostFocus, txt_sirina_trake.LostFocus, txt_lijeva_margina.LostFocus, txt_size_font_bold_2.LostFocus, txt_font_bold_2.LostFocus, txt_size_font_bold_1.LostFocus, txt_font_bold_1.LostFocus, txt_size_font_normal.LostFocus, txt_font_normal.LostFocus, txt_naziv_printera.LostFocus
        'LOSTFOCUS
        Try

            Dim txt_Sender As TextBox = CType(sender, TextBox)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_Sender)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1200347" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only the numeric boxes get this filter. It drops letters alone, so digits, separators, the
    ''' minus sign, spaces and Backspace all reach the box. The Click handler's Integer conversion
    ''' sits inside its own Try for that reason.
    ''' </summary>
    Private Sub txt_ALL_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_BrojPraznihLinija.KeyPress, txt_port_nr.KeyPress, txt_kodna_stranica.KeyPress, txt_kasnjenje_tiska.KeyPress, txt_sirina_trake.KeyPress, txt_lijeva_margina.KeyPress, txt_size_font_bold_2.KeyPress, txt_size_font_bold_1.KeyPress, txt_size_font_normal.KeyPress
        'KeyPress TextBox

        Try
            ' Char.IsLetter also matches accented and non-Latin letters such as č or š, so those
            ' are rejected as well.
            If Char.IsLetter(e.KeyChar) Then
                e.Handled = True
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1200348" & vbNewLine & ex.ToString)
        End Try
    End Sub


End Class
