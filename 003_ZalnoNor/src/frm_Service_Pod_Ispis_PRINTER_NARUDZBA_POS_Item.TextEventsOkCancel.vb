' Lets the user edit one printer entry: the text fields get focus highlighting and help text,
' numeric fields are filtered and clamped, the controls on show follow the chosen interface (COM,
' LPT, file or driver), there is a D/N toggle field, and the dialog ends with OK or Cancel. The
' focus events fill two help labels and, outside the PC program type, decide whether the keyboard
' button is shown. KeyPress and Validating together limit the numeric fields to non-letter input
' and to bounded values before OK reads them. OK checks the required fields for the current
' interface, stores the place and a newly built settings object in CurPrintInfoObject, and closes
' with DialogResult.OK. Cancel closes without changing either.
Partial Public Class frm_Service_Pod_Ispis_PRINTER_NARUDZBA_POS_Item
    Inherits System.Windows.Forms.Form

#Region " --== EVENTI ODABRANOG OBJEKTA ==-- "

    ''' <summary>
    ''' Shared GotFocus handler for the dialog's text fields: it highlights the box, then picks the
    ''' two help texts by control name. On non-PC program types it also sets the keyboard button's
    ''' visibility; on PC it leaves that button as it is. The fields that fall to Case Else are
    ''' exactly the numeric ones filtered in txt_ALL_KeyPress, so on non-PC types only those show
    ''' the button.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles _
                                txt_sucelje.GotFocus, txt_tip.GotFocus, _
                                txt_port_speed.GotFocus, txt_kodna_stranica.GotFocus, txt_kasnjenje_tiska.GotFocus, _
                                txt_port_nr.GotFocus, txt_mjesto_izdavanja_name.GotFocus, txt_SpecCharCorrection.GotFocus, txt_BrojPraznihLinija.GotFocus, _
                                txt_font_bold_2.GotFocus, txt_font_bold_1.GotFocus, txt_size_font_bold_1.GotFocus, txt_size_font_bold_2.GotFocus, txt_font_normal.GotFocus, txt_size_font_normal.GotFocus, txt_naziv_printera.GotFocus, txt_sirina_trake.GotFocus, _
                                txt_lijeva_margina.GotFocus
        Try
            ' oznaci boju objekta kojemu je dan focus
            Dim tb As TextBox

            ' The cast expects every handled control to be a TextBox; any other sender throws and
            ' goes to the log below.
            tb = CType(sender, TextBox)
            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(tb)

            Select Case tb.Name

                ' Interface, speed, type, place, font and printer-name fields hide the keyboard
                ' button on non-PC program types, unlike the Case Else branch.
                Case "txt_sucelje"
                    lbl_F_options_1.Text = str_Podes_Tiskaci_Nar_Foptions_Edit_Interface_1
                    lbl_F_options_2.Text = str_Podes_Tiskaci_Nar_Foptions_Edit_Interface_2
                    If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = False
                    End If

                Case "txt_port_speed"
                    lbl_F_options_1.Text = str_Podes_Tiskaci_Nar_Foptions_Edit_ComSpeed_1
                    lbl_F_options_2.Text = str_Podes_Tiskaci_Nar_Foptions_Edit_ComSpeed_2
                    If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = False
                    End If

                Case "txt_tip"
                    lbl_F_options_1.Text = str_Podes_Tiskaci_Nar_Foptions_Edit_PrinterType_1
                    lbl_F_options_2.Text = str_Podes_Tiskaci_Nar_Foptions_Edit_PrinterType_2
                    If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = False
                    End If

                Case "txt_mjesto_izdavanja_name"
                    lbl_F_options_1.Text = str_Podes_Tiskaci_Nar_Foptions_Edit_MjOtpreme_1
                    lbl_F_options_2.Text = str_Podes_Tiskaci_Nar_Foptions_Edit_MjOtpreme_2
                    If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = False
                    End If

                Case "txt_SpecCharCorrection"
                    lbl_F_options_1.Text = str_Podes_Tiskaci_Nar_Foptions_Edit_Default_1
                    lbl_F_options_2.Text = str_Podes_Tiskaci_Nar_Foptions_Edit_Default_2
                    If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = False
                    End If
                Case "txt_IspisSvakeStavkePosebno"
                    lbl_F_options_1.Text = str_Podes_Tiskaci_Nar_Foptions_Edit_Default_1
                    lbl_F_options_2.Text = str_Podes_Tiskaci_Nar_Foptions_Edit_Default_2
                    If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = False
                    End If

                Case "txt_win_IspisSvakeStavkePosebno"
                    lbl_F_options_1.Text = str_Podes_Tiskaci_Nar_Foptions_Edit_Default_1
                    lbl_F_options_2.Text = str_Podes_Tiskaci_Nar_Foptions_Edit_Default_2
                    If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = False
                    End If
                Case "txt_naziv_printera"
                    lbl_F_options_1.Text = str_Podes_Tiskaci_Nar_Foptions_Edit_NazivPrintera_1
                    lbl_F_options_2.Text = str_Podes_Tiskaci_Nar_Foptions_Edit_NazivPrintera_2
                    If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = False
                    End If

                Case "txt_font_normal"
                    lbl_F_options_1.Text = str_Podes_Tiskaci_Nar_Foptions_Edit_FontSelect_1
                    lbl_F_options_2.Text = str_Podes_Tiskaci_Nar_Foptions_Edit_FontSelect_2
                    If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = False
                    End If

                Case "txt_font_bold_1"
                    lbl_F_options_1.Text = str_Podes_Tiskaci_Nar_Foptions_Edit_FontSelect_1
                    lbl_F_options_2.Text = str_Podes_Tiskaci_Nar_Foptions_Edit_FontSelect_2
                    If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = False
                    End If

                Case "txt_font_bold_2"
                    lbl_F_options_1.Text = str_Podes_Tiskaci_Nar_Foptions_Edit_FontSelect_1
                    lbl_F_options_2.Text = str_Podes_Tiskaci_Nar_Foptions_Edit_FontSelect_2
                    If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = False
                    End If

                ' Numeric fields such as txt_port_nr or txt_sirina_trake get the default help text
                ' and, outside PC, make the keyboard button visible again after one of the named
                ' fields hid it.
                Case Else
                    lbl_F_options_1.Text = str_Podes_Tiskaci_Nar_Foptions_Edit_Default_1
                    lbl_F_options_2.Text = str_Podes_Tiskaci_Nar_Foptions_Edit_Default_2
                    If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = True
                    End If

            End Select

        Catch ex As Exception
            ' Writes the handler's own log tag with the full exception text; focus errors are
            ' never shown to the user.
            mod_log_ErrorFileWrite("8190919" & vbCrLf & _
                                   ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Undoes the highlight set by SET_GUI_FORMS_TEXTBOX_GOT_FOCUS; its control list matches the
    ''' GotFocus handler, so every box that is highlighted is restored.
    ''' </summary>
    Private Sub txt_ALL_LostFocus(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles _
                                txt_sucelje.LostFocus, txt_tip.LostFocus, _
                                 txt_port_speed.LostFocus, txt_kodna_stranica.LostFocus, txt_kasnjenje_tiska.LostFocus, _
                                txt_port_nr.LostFocus, txt_mjesto_izdavanja_name.LostFocus, txt_SpecCharCorrection.LostFocus, txt_BrojPraznihLinija.LostFocus, _
                                txt_font_bold_2.LostFocus, txt_font_bold_1.LostFocus, txt_size_font_bold_1.LostFocus, txt_size_font_bold_2.LostFocus, txt_font_normal.LostFocus, txt_size_font_normal.LostFocus, txt_naziv_printera.LostFocus, txt_sirina_trake.LostFocus, _
                                txt_lijeva_margina.LostFocus
        Try
            Dim tb As TextBox
            tb = CType(sender, TextBox)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(tb)


        Catch ex As Exception
            mod_log_ErrorFileWrite("8190920" & vbCrLf & _
                                   ex.ToString)
        End Try
    End Sub


#End Region

#Region " --== EVENTI KEY PRESS NA OBJEKTIMA ==-- "

    ''' <summary>
    ''' Blocks only letters. Digits, '-', '.', ',' and control keys such as Backspace pass, so "-5"
    ''' or "1.5" can still be typed and are left to txt_ALL_Validating. Pasted text does not raise
    ''' KeyPress and is not filtered here.
    ''' </summary>
    Private Sub txt_ALL_KeyPress(ByVal sender As System.Object, _
                                 ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
                                txt_kodna_stranica.KeyPress, txt_kasnjenje_tiska.KeyPress, _
                                txt_port_nr.KeyPress, txt_BrojPraznihLinija.KeyPress, txt_sirina_trake.KeyPress, _
                                txt_size_font_bold_1.KeyPress, txt_size_font_normal.KeyPress, txt_lijeva_margina.KeyPress, _
                                txt_size_font_bold_2.KeyPress

        Try

            ' Setting Handled stops the letter from being inserted into the box.
            If Char.IsLetter(e.KeyChar) Then
                e.Handled = True
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("8190921" & vbCrLf & _
                                   ex.ToString)
        End Try
    End Sub

#End Region

#Region " --== EVENTI VALIDATING NA OBJEKTIMA ==-- "

    ''' <summary>
    ''' Normalizes the numeric fields when focus leaves them. e.Cancel is never set, so a bad value
    ''' is corrected or cleared and focus still moves on.
    ''' </summary>
    Private Sub txt_ALL_Validating(ByVal sender As System.Object, _
                                   ByVal e As System.ComponentModel.CancelEventArgs) Handles _
                                   txt_kodna_stranica.Validating, txt_kasnjenje_tiska.Validating, _
                                   txt_port_nr.Validating, txt_BrojPraznihLinija.Validating, txt_sirina_trake.Validating, _
                                   txt_size_font_bold_2.Validating, txt_size_font_bold_1.Validating, txt_size_font_normal.Validating, txt_lijeva_margina.Validating

        Try

            Dim XX As Integer

            Dim tb As TextBox = CType(sender, TextBox)

            ' Whitespace-only input becomes an empty string and skips all range checks; OK later
            ' counts an empty port field as missing.
            If tb.Text.Trim = "" Then
                tb.Text = ""
                Exit Sub
            End If

            ' provjera da li je broj
            If Not IsNumeric(tb.Text) Then
                tb.Text = ""
            End If


            Select Case tb.Name

                ' The port number has a floor of 1, so "0" or "-3" becomes "1". CInt rounds
                ' fractions, so "2.6" is rewritten as "3". A number beyond the Integer range
                ' throws; the outer handler logs it and the text stays as typed.
                Case "txt_port_nr"

                    XX = CInt(tb.Text)
                    If XX < 1 Then
                        XX = 1
                    End If
                    tb.Text = CStr(XX)


                ' The print delay cannot be negative: "-5" becomes "0". Any accepted value is
                ' rewritten in its rounded integer form.
                Case "txt_kasnjenje_tiska"

                    XX = CInt(tb.Text)
                    If XX < 0 Then
                        XX = 0
                    End If
                    tb.Text = CStr(XX)


                ' The code page uses the same floor of 0 and has no upper bound.
                Case "txt_kodna_stranica"


                    XX = CInt(tb.Text)
                    If XX < 0 Then
                        XX = 0
                    End If
                    tb.Text = CStr(XX)


                ' Blank lines are kept within 1..15: "0" clears the field and "20" becomes "15".
                ' Values already in range keep their typed text, so "3.4" stays as it is. A
                ' conversion error clears the field.
                Case "txt_BrojPraznihLinija"

                    Try
                        If Not tb.Text = "" Then
                            XX = CInt(tb.Text)
                            If XX < 1 Then
                                tb.Text = ""
                            ElseIf XX > 15 Then
                                ' Assigns an Integer to Text; the implicit conversion produces
                                ' "15".
                                tb.Text = 15
                            End If
                        End If
                    Catch ex As Exception
                        tb.Text = ""
                    End Try

                ' The normal font size is clamped to 6..14, so "4" becomes "6" and "18" becomes
                ' "14". A conversion failure such as overflow falls back to "10".
                Case "txt_size_font_normal"

                    Try
                        If Not tb.Text = "" Then
                            XX = CInt(tb.Text)
                            If XX < 6 Then
                                tb.Text = "6"
                            ElseIf XX > 14 Then
                                tb.Text = "14"
                            End If
                        End If
                    Catch ex As Exception
                        tb.Text = "10"
                    End Try

                ' Bold sizes are clamped to 10..20 with a fallback of "14"; txt_size_font_bold_2
                ' below uses the same bounds.
                Case "txt_size_font_bold_1"

                    Try
                        If Not tb.Text = "" Then
                            XX = CInt(tb.Text)
                            If XX < 10 Then
                                tb.Text = "10"
                            ElseIf XX > 20 Then
                                tb.Text = "20"
                            End If
                        End If
                    Catch ex As Exception
                        tb.Text = "14"
                    End Try

                Case "txt_size_font_bold_2"

                    Try
                        If Not tb.Text = "" Then
                            XX = CInt(tb.Text)
                            If XX < 10 Then
                                tb.Text = "10"
                            ElseIf XX > 20 Then
                                tb.Text = "20"
                            End If
                        End If
                    Catch ex As Exception
                        tb.Text = "14"
                    End Try

                ' The left margin has only an upper cap of 10000. There is no lower bound, so
                ' "-20" stays as typed.
                Case "txt_lijeva_margina"

                    Try
                        If Not tb.Text = "" Then
                            XX = CInt(tb.Text)
                            If XX > 10000 Then
                                tb.Text = "10000"
                            End If
                        End If
                    Catch ex As Exception
                        tb.Text = ""
                    End Try

                ' The strip width must be positive: "0" or "-1" clears the field and "25000"
                ' becomes "10000".
                Case "txt_sirina_trake"

                    Try
                        If Not tb.Text = "" Then
                            XX = CInt(tb.Text)
                            If XX > 10000 Then
                                tb.Text = "10000"
                            ElseIf XX < 0 Then
                                tb.Text = ""
                            ElseIf XX = 0 Then
                                tb.Text = ""
                            End If
                        End If
                    Catch ex As Exception
                        tb.Text = ""
                    End Try

            End Select


        Catch ex As Exception
            mod_log_ErrorFileWrite("8190922" & vbCrLf & _
                                   ex.ToString)
        End Try

    End Sub

#End Region

#Region " --== EVENTI VALUE CHANGED - TEXT CHANGE NA OBJEKTIMA ==-- "

    ''' <summary>
    ''' Shows the controls that belong to the selected interface. str_COM shows port, speed, type,
    ''' delay and code page; str_LPT shows the same without speed; str_DATOTEKA hides both panels
    ''' and all port fields. str_DRIVER switches to the Windows printer panel and leaves the port
    ''' fields and buttons as they were. Text that matches none of these constants changes nothing.
    ''' </summary>
    Private Sub txt_sucelje_TextChanged(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) Handles _
                                            txt_sucelje.TextChanged

        Try

            Select Case txt_sucelje.Text
                Case str_COM

                    panel_windows_printer.Visible = False
                    panel_old_printer.Visible = True

                    ' The speed and type buttons are only toggled outside the PC program type, the
                    ' same rule txt_ALL_GotFocus applies to the keyboard button.
                    If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Select_Speed.Visible = True
                        UltraButton_Select_Type.Visible = True
                    End If

                    txt_port_nr.Visible = True
                    txt_port_speed.Visible = True
                    txt_tip.Visible = True
                    txt_kasnjenje_tiska.Visible = True
                    txt_kodna_stranica.Visible = True

                Case str_LPT

                    panel_windows_printer.Visible = False
                    panel_old_printer.Visible = True

                    If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Select_Speed.Visible = False
                        UltraButton_Select_Type.Visible = True
                    End If

                    txt_port_nr.Visible = True
                    txt_port_speed.Visible = False
                    txt_tip.Visible = True
                    txt_kasnjenje_tiska.Visible = True
                    txt_kodna_stranica.Visible = True

                Case str_DATOTEKA

                    panel_windows_printer.Visible = False
                    panel_old_printer.Visible = False

                    If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Select_Speed.Visible = False
                        UltraButton_Select_Type.Visible = False
                    End If

                    txt_port_nr.Visible = False
                    txt_port_speed.Visible = False
                    txt_tip.Visible = False
                    txt_kasnjenje_tiska.Visible = False
                    txt_kodna_stranica.Visible = False

                Case str_DRIVER

                    panel_windows_printer.Visible = True
                    panel_old_printer.Visible = False

            End Select

            ' Focus returns to the interface box after each change. When focus was elsewhere, this
            ' raises txt_ALL_GotFocus, which shows the interface help text.
            txt_sucelje.Select()
            txt_sucelje.Focus()

        Catch ex As Exception
            mod_log_ErrorFileWrite("8190923" & vbCrLf & _
                                   ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Makes txt_SpecCharCorrection a D/N toggle. The key is uppercased, so 'd' or 'D' sets str_D,
    ''' 'n' sets str_N, and any other printable key sets str_N. Control keys such as Backspace leave
    ''' the text alone. e.Handled is not set, so txt_DA_NE_TextChanged decides the final text.
    ''' </summary>
    Private Sub txt_DA_NE_KeyPress(ByVal sender As Object, _
                                   ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_SpecCharCorrection.KeyPress

        Try

            Dim mKey As Char
            Dim tb As TextBox

            tb = CType(sender, TextBox)

            ' provjerava da li je samo jedna od 2 dozvoljene tipke
            mKey = Char.ToUpper(e.KeyChar)

            ' Comparing the Char with str_D and str_N assumes each is a one-character string.
            If mKey = str_D Then
                tb.Text = str_D
            ElseIf mKey = str_N Then
                tb.Text = str_N
            ElseIf Not Char.IsControl(e.KeyChar) Then
                tb.Text = str_N
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("7354523345" & vbCrLf & _
                                   ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Second guard for the same field: after any change the text is exactly str_D or str_N, and
    ''' anything else, including an empty box, becomes str_N. Setting Text here can raise
    ''' TextChanged again, but that pass maps the value to itself, so it does not loop.
    ''' </summary>
    Private Sub txt_DA_NE_TextChanged(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) Handles txt_SpecCharCorrection.TextChanged

        Try
            Dim tb As TextBox

            tb = CType(sender, TextBox)

            ' provjerava da li je samo jedna od 2 dozvoljene tipke
            If tb.Text.ToUpper = str_D Then
                tb.Text = str_D
            ElseIf tb.Text.ToUpper = str_N Then
                tb.Text = str_N
            Else
                tb.Text = str_N
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("63563242" & vbCrLf & _
                                   ex.ToString)
        End Try

    End Sub


#End Region


#Region " --== UltraButton Potvrdi / UltraButton Prekini ==-- "

    ''' <summary>
    ''' Validates and commits the dialog. The place name is required for every interface. Each
    ''' interface then has its own required fields; the first missing group shows one error box and
    ''' keeps the dialog open.
    ''' </summary>
    Private Sub UltraButton_OK_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) Handles UltraButton_OK.Click

        Try

            If (txt_mjesto_izdavanja_name.Text.Trim = "") Then
                Dim xMsgBox As New frm_Pub_MESSAGEBOX(str_Podes_Tiskaci_Nar_Msgbox_ERROR_MJESTO_IZDAVANJA, Enum_MessageBox.MSG_ERROR)
                xMsgBox.ShowDialog()
                Exit Sub
            End If


            ' COM needs port, speed and type; LPT needs port and type; DRIVER needs the printer
            ' name plus all three font names and sizes. DATOTEKA needs nothing beyond the place.
            Select Case txt_sucelje.Text

                Case str_COM

                    ' provjera da li su sva prazna polja popunjena
                    If (txt_port_nr.Text.Trim = "" Or txt_port_speed.Text.Trim = "" Or _
                         txt_tip.Text.Trim = "") Then
                        Dim xMsgBox As New frm_Pub_MESSAGEBOX(str_Podes_Tiskaci_Nar_Msgbox_ERROR_COM, Enum_MessageBox.MSG_ERROR)
                        xMsgBox.ShowDialog()
                        Exit Sub
                    End If

                Case str_LPT

                    ' provjera da li su sva prazna polja popunjena
                    If (txt_port_nr.Text.Trim = "" Or _
                          txt_tip.Text.Trim = "") Then
                        Dim xMsgBox As New frm_Pub_MESSAGEBOX(str_Podes_Tiskaci_Nar_Msgbox_ERROR_LPT, Enum_MessageBox.MSG_ERROR)
                        xMsgBox.ShowDialog()
                        Exit Sub
                    End If

                Case str_DRIVER

                    ' provjera da li su sva prazna polja popunjena
                    If (txt_naziv_printera.Text.Trim = "" Or txt_font_normal.Text.Trim = "" Or txt_size_font_normal.Text.Trim = "" Or _
                       txt_font_bold_1.Text.Trim = "" Or txt_size_font_bold_1.Text.Trim = "" Or txt_font_bold_2.Text.Trim = "" Or txt_size_font_bold_2.Text.Trim = "") Then
                        Dim xMsgBox As New frm_Pub_MESSAGEBOX(str_Podes_Tiskaci_Nar_Msgbox_ERROR_DRIVER, Enum_MessageBox.MSG_ERROR)
                        xMsgBox.ShowDialog()
                        Exit Sub
                    End If

                Case str_DATOTEKA


            End Select


            ' CInt on the label text throws if that text is not numeric; the catch logs it and the
            ' dialog stays open. The place ID and name are stored before the builder runs, so they
            ' keep the new place even when the builder returns Nothing.
            Cur_MjIzdavanja_ID = CInt(lbl_mjesto_izdavanja_ID.Text)
            Cur_MjIzdavanja_Name = txt_mjesto_izdavanja_name.Text

            ' Starting from the current object means an interface text outside the four constants
            ' commits the existing settings unchanged.
            Dim NewPrintInfo As cls_settings_printer_pos_racun = CurPrintInfoObject
            Select Case txt_sucelje.Text

                Case str_COM

                    NewPrintInfo = GetNewInsertedConfig_COM()

                Case str_LPT

                    NewPrintInfo = GetNewInsertedConfig_LPT()

                Case str_DRIVER

                    NewPrintInfo = GetNewInsertedConfig_DRIVER()

                Case str_DATOTEKA

                    NewPrintInfo = GetNewInsertedConfig_DATOTEKA()

            End Select
            ' A builder that failed returns Nothing (its error is logged); the dialog then stays
            ' open and the entry keeps its settings.
            If NewPrintInfo Is Nothing Then Exit Sub
            CurPrintInfoObject = NewPrintInfo

            ' Setting DialogResult on a form shown with ShowDialog closes it and returns OK to
            ' that call.
            DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            mod_log_ErrorFileWrite("8190924" & vbCrLf & _
                                   ex.ToString)
        End Try

    End Sub

    Private Sub UltraButton_Cancel_Click(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click

        Try

            ' Closes with Cancel without touching CurPrintInfoObject or the Cur_MjIzdavanja_
            ' values, so they keep what they held before the dialog.
            DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_log_ErrorFileWrite("8190925" & vbCrLf & _
                                   ex.ToString)
        End Try

    End Sub


#End Region


End Class
