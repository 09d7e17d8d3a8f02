' Handles input on a point-of-sale receipt printer settings form. Numeric boxes are clamped to
' fixed ranges when they lose focus. The interface text (COM, LPT, file or driver) decides which
' fields and panels are shown, and a D/N box is forced to one of those two values. The OK button
' checks the fields the current interface needs, saves the settings, reloads them into
' varConfig_PRINTER_POS and returns the form to read-only mode. The edit button does the reverse
' and re-applies the interface layout. Selector buttons focus their text box before starting the
' matching selection routine.
Partial Public Class frm_Service_Pod_Ispis_PRINTER_RACUN_POS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One Validating handler serves all numeric setting boxes and picks its rule from the box's
    ''' Name, so renaming a control drops its rule. It does not set e.Cancel, so focus is not held
    ''' back; a bad value is corrected in place instead.
    ''' </summary>
    Private Sub txt_ALL_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txt_port_nr.Validating, txt_size_font_bold_1.Validating, txt_size_font_bold_2.Validating, txt_size_font_normal.Validating, txt_kodna_stranica.Validating, txt_kasnjenje_tiska.Validating, txt_BrojPraznihLinija.Validating, txt_lijeva_margina.Validating, txt_sirina_trake.Validating
        Try


            Dim val As Integer
            Dim txt_Box As TextBox = DirectCast(sender, TextBox)


            ' A blank or whitespace-only entry is made empty and skips every check, so any field
            ' may be left empty here; the OK button decides which empty fields are acceptable.
            If txt_Box.Text.Trim = "" Then
                txt_Box.Text = ""
                Exit Sub
            End If

            ' validacija unosa samo brojeva
            If IsNumeric(txt_Box.Text) = False Then
                ' Text that is not a number is blanked. In the cases below that test for non-empty
                ' text, the box then simply stays empty.
                txt_Box.Text = ""
            End If

            ' IsNumeric accepts decimal text, and CInt rounds it to the nearest even integer on a
            ' tie: "12.5" becomes 12 and "13.5" becomes 14 before any range check.
            Select Case txt_Box.Name
                Case "txt_port_nr"
                    ' The port number has only a lower bound: 0 or -3 become 1, and larger numbers
                    ' are kept.
                    val = CInt(txt_Box.Text)
                    If val < 1 Then val = 1
                    ' Assigning the Integer back to Text turns it into a string again, which drops
                    ' formatting such as leading zeros (" 007" becomes "7").
                    txt_Box.Text = val

                Case "txt_kasnjenje_tiska"
                    ' The print delay and the code page both floor at 0 and have no upper limit.
                    val = CInt(txt_Box.Text)
                    If val < 0 Then val = 0
                    txt_Box.Text = val

                Case "txt_kodna_stranica"
                    val = CInt(txt_Box.Text)
                    If val < 0 Then val = 0
                    txt_Box.Text = val

                Case "txt_BrojPraznihLinija"
                    ' For the blank-line count, a value below 1 clears the box rather than raising
                    ' it, and a value above 15 is capped: 0 gives empty and 22 gives 15.
                    Try
                        If txt_Box.Text <> "" Then
                            val = CInt(txt_Box.Text)
                            If val < 1 Then
                                txt_Box.Text = ""
                            ElseIf val > 15 Then
                                txt_Box.Text = 15
                            End If
                        End If
                    Catch ex As Exception
                        txt_Box.Text = ""
                    End Try

                Case "txt_size_font_normal"
                    ' The normal font size is clamped to 6..14, so 4 becomes 6 and 18 becomes 14.
                    ' If CInt throws, for example on a number too large for an Integer, the box
                    ' falls back to 10.
                    Try
                        If txt_Box.Text <> "" Then
                            val = CInt(txt_Box.Text)
                            If val < 6 Then
                                txt_Box.Text = "6"
                            ElseIf val > 14 Then
                                txt_Box.Text = "14"
                            End If
                        End If
                    Catch ex As Exception
                        txt_Box.Text = "10"
                    End Try

                Case "txt_size_font_bold_1"
                    ' Both bold sizes share the range 10..20 and the fallback 14: 8 becomes 10 and
                    ' 25 becomes 20.
                    Try
                        If txt_Box.Text <> "" Then
                            val = CInt(txt_Box.Text)
                            If val < 10 Then
                                txt_Box.Text = "10"
                            ElseIf val > 20 Then
                                txt_Box.Text = "20"
                            End If
                        End If
                    Catch ex As Exception
                        txt_Box.Text = "14"
                    End Try

                Case "txt_size_font_bold_2"
                    Try
                        If txt_Box.Text <> "" Then
                            val = CInt(txt_Box.Text)
                            If val < 10 Then
                                txt_Box.Text = "10"
                            ElseIf val > 20 Then
                                txt_Box.Text = "20"
                            End If
                        End If
                    Catch ex As Exception
                        txt_Box.Text = "14"
                    End Try

                Case "txt_lijeva_margina"
                    ' The left margin has only an upper cap of 10000; negative values are left as
                    ' typed.
                    Try
                        If txt_Box.Text <> "" Then
                            val = CInt(txt_Box.Text)
                            If val > 10000 Then
                                txt_Box.Text = "10000"
                            End If
                        End If
                    Catch ex As Exception
                        txt_Box.Text = ""
                    End Try

                Case "txt_sirina_trake"
                    ' The tape width must be positive: 0 and negatives clear the box, 12000
                    ' becomes 10000, and anything from 1 to 10000 is kept.
                    Try
                        If txt_Box.Text <> "" Then
                            val = CInt(txt_Box.Text)
                            If val > 10000 Then
                                txt_Box.Text = "10000"
                            ElseIf val < 0 Then
                                txt_Box.Text = ""
                            ElseIf val = 0 Then
                                txt_Box.Text = ""
                            End If
                        End If
                    Catch ex As Exception
                        txt_Box.Text = ""
                    End Try


            End Select

        Catch ex As Exception
            ' Any other failure clears the box so no half-checked value stays visible. Each
            ' handler logs with its own numeric prefix, so a log entry points back to the handler
            ' that failed.
            If TypeOf sender Is TextBox Then DirectCast(sender, TextBox).Text = ""
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1200324" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the layout to match the interface text in txt_sucelje. It is also called directly
    ''' with Nothing arguments, so it must not use sender or e. Text that matches none of the four
    ''' constants leaves the layout as it was.
    ''' </summary>
    Private Sub txt_sucelje_TextChanged(sender As Object, e As System.EventArgs) Handles txt_sucelje.TextChanged
        Try
            Select Case txt_sucelje.Text
                Case str_COM
                    ' The speed and type selector buttons are toggled only when the program type
                    ' is not PC; for PC they keep whatever visibility they already had.
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        Me.UltraButton_Select_Speed.Visible = True
                        Me.UltraButton_Select_Type.Visible = True
                    End If
                    ' COM shows the serial fields, including port speed, together with the legacy
                    ' printer panel.
                    Me.txt_port_nr.Visible = True
                    Me.txt_port_speed.Visible = True
                    Me.txt_tip.Visible = True
                    Me.txt_kasnjenje_tiska.Visible = True
                    Me.txt_kodna_stranica.Visible = True
                    Me.panel_old_printer.Visible = True
                    Me.panel_windows_printer.Visible = False


                Case str_LPT
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        Me.UltraButton_Select_Speed.Visible = False
                        Me.UltraButton_Select_Type.Visible = True
                    End If
                    Me.txt_port_nr.Visible = True
                    ' LPT differs from COM only in hiding the speed field and its selector.
                    Me.txt_port_speed.Visible = False
                    Me.txt_tip.Visible = True
                    Me.txt_kasnjenje_tiska.Visible = True
                    Me.txt_kodna_stranica.Visible = True
                    Me.panel_old_printer.Visible = True
                    Me.panel_windows_printer.Visible = False

                Case str_DATOTEKA
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        Me.UltraButton_Select_Speed.Visible = False
                        Me.UltraButton_Select_Type.Visible = False
                    End If
                    ' File output hides every port field and both printer panels.
                    Me.txt_port_nr.Visible = False
                    Me.txt_port_speed.Visible = False
                    Me.txt_tip.Visible = False
                    Me.txt_kasnjenje_tiska.Visible = False
                    Me.txt_kodna_stranica.Visible = False
                    Me.panel_old_printer.Visible = False
                    Me.panel_windows_printer.Visible = False


                Case str_DRIVER
                    ' The driver case changes only the two panels; the port fields and selector
                    ' buttons keep their previous visibility.
                    Me.panel_old_printer.Visible = False
                    Me.panel_windows_printer.Visible = True

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1200325" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Keeps the special-character correction box to a single value. The key is upper-cased, D or N
    ''' is written directly, and any other printable key writes str_N. Control keys such as
    ''' Backspace are ignored here.
    ''' </summary>
    Private Sub txt_DA_NE_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_SpecCharCorrection.KeyPress
        Try
            Dim txt_Box As TextBox = DirectCast(sender, TextBox)
            Select Case Char.ToUpper(e.KeyChar)

                Case str_D
                    txt_Box.Text = str_D

                Case str_N
                    txt_Box.Text = str_N

                Case Else
                    If Char.IsControl(e.KeyChar) = False Then txt_Box.Text = str_N 'NONE

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45634533" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Covers text that arrives without a key press, such as a paste or an assignment from code.
    ''' Input matching str_D or str_N in any letter case is rewritten as that constant, and anything
    ''' else becomes str_N.
    ''' </summary>
    Private Sub txt_DA_NE_TextChanged(sender As Object, e As System.EventArgs) Handles txt_SpecCharCorrection.TextChanged
        Try


            Dim txt_Box As TextBox = DirectCast(sender, TextBox)
            If txt_Box.Text.ToUpper = str_D Then
                txt_Box.Text = str_D
            ElseIf txt_Box.Text.ToUpper = str_N Then
                txt_Box.Text = str_N
            Else
                txt_Box.Text = str_N
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("878456765" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the fields the chosen interface needs. On failure it shows a modal error and returns
    ''' without saving; for example, COM with an empty speed box shows the COM error text and
    ''' nothing changes.
    ''' </summary>
    Private Sub UltraButton_OK_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_OK.Click
        Try
            'Check Input

            Select Case txt_sucelje.Text
                Case str_COM
                    If (txt_port_nr.Text.Trim = "") Or (txt_port_speed.Text.Trim = "") Or (txt_tip.Text.Trim = "") Then
                        Dim MSG_frm As New frm_Pub_MESSAGEBOX(str_Podes_Tiskaci_Msgbox_ERROR_COM, Enum_MessageBox.MSG_ERROR)
                        MSG_frm.ShowDialog()
                        MSG_frm.Dispose()
                        Exit Sub
                    End If

                Case str_LPT
                    If (txt_port_nr.Text.Trim = "") Or (txt_tip.Text.Trim = "") Then
                        Dim MSG_frm As New frm_Pub_MESSAGEBOX(str_Podes_Tiskaci_Msgbox_ERROR_LPT, Enum_MessageBox.MSG_ERROR)
                        MSG_frm.ShowDialog()
                        MSG_frm.Dispose()
                        Exit Sub
                    End If

                ' The driver interface needs a printer name, plus a font name and size for each of
                ' the three fonts.
                Case str_DRIVER
                    ' provjeriti printer, te font info
                    If (txt_naziv_printera.Text.Trim = "") Or (txt_font_normal.Text.Trim = "" Or txt_size_font_normal.Text.Trim = "") Or (txt_font_bold_1.Text.Trim = "" Or txt_size_font_bold_1.Text.Trim = "") Or (txt_font_bold_2.Text.Trim = "" Or txt_size_font_bold_2.Text.Trim = "") Then
                        Dim MSG_frm As New frm_Pub_MESSAGEBOX(str_Podes_Tiskaci_Msgbox_ERROR_DRIVER, Enum_MessageBox.MSG_ERROR)
                        MSG_frm.ShowDialog()
                        MSG_frm.Dispose()
                        Exit Sub
                    End If


                ' File output needs no extra fields and falls straight through to saving, as does
                ' interface text that matches no case.
                Case str_DATOTEKA


            End Select


            'set on dis
            Me.Enabled = False
            ' Disabling, repainting and pumping messages lets the disabled state appear on screen
            ' before the one-second pause and the save block the UI thread.
            Me.Refresh()
            Application.DoEvents()

            System.Threading.Thread.Sleep(1000)

            ' Order matters: the new values are saved first, then the active config object is
            ' re-initialised from them, and only then is the form made read-only.
            SaveNewConfigParams()
            InitCurrentPrintConfig(varConfig_PRINTER_POS)

            setView_READONLY_MODE()
            Me.Enabled = True ' ako mehanizmi rade -> mogu raditi stvari prije nego se prikaže greška(pravilno)
            Me.Refresh()
            Application.DoEvents()

        Catch ex As Exception
            ' Re-enables the form if any step throws, so it is not left locked; read-only mode is
            ' not applied in that case.
            Me.Enabled = True
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1200326" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub UltraButton_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            ' Setting DialogResult on a form shown with ShowDialog closes it and returns Cancel to
            ' the caller; this handler saves nothing.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1200327" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Enters edit mode with the same disable, repaint and pause pattern used by the OK button.
    ''' </summary>
    Private Sub UltraButton_Izmjena_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Izmjena.Click
        Try

            'set on dis
            Me.Enabled = False 'refresh layouta radio button grupe
            Me.Refresh()
            Application.DoEvents()

            System.Threading.Thread.Sleep(1000)

            setView_START_EDIT_MODE()
            ' Re-applies the interface layout after edit mode is set, so the visible fields match
            ' txt_sucelje; the handler ignores its arguments, so Nothing is passed.
            txt_sucelje_TextChanged(Nothing, Nothing)

            Me.Enabled = True 'refresh layouta radio button grupe. Trebalo bi biti i onemogucenje komponenti ali radi samo ovo
            Me.Refresh()
            Application.DoEvents()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1200328" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub UltraButton_TestPrint_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_TestPrint.Click
        Try
            ' Opens the modal print form with the current printer config and -1, after setting
            ' CurPrintInfoObject with the test print index.
            Dim form_for_print As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
            Call form_for_print.SetPrintObjectAndIndex(CurPrintInfoObject, Enum_PrintIndex.PRINT___T_E_S_T)
            form_for_print.ShowDialog()


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7453328" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub UltraButton_down_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_down.Click
        Try
            ' Moves focus to the next tab stop, going into nested containers and wrapping from the
            ' last control to the first; the up button does the same backwards.
            Me.SelectNextControl(ActiveControl, True, True, True, True)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1200329" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_up_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_up.Click
        Try
            Me.SelectNextControl(ActiveControl, False, True, True, True)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1200330" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Keyboard_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Keyboard.Click
        Try
            Dim ActualCopntrol As Control
            ActualCopntrol = Me.ActiveControl
            ' The active control is converted to TextBox without a check. If focus is on another
            ' kind of control, the conversion throws and the press is only logged.
            Dim mTXTBOX As TextBox = ActualCopntrol
            txt_ALL_Click(mTXTBOX, Nothing)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1200331" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' One handler for all selector buttons, dispatched by control Name. Each case first selects
    ''' and focuses its text box, so that box is the ActiveControl when the selection routine runs.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Select_Type.Click, UltraButton_Select_Speed.Click, UltraButton_Select_Interface.Click, btn_SpecCharCorrection_NE.Click, btn_SpecCharCorrection_DA.Click, btn_naziv_printera.Click, btn_font_normal.Click, btn_font_bold_1.Click, btn_font_bold_2.Click
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            Select Case DirectCast(btn, Control).Name
                Case "UltraButton_Select_Interface"
                    txt_sucelje.Select()
                    txt_sucelje.Focus()
                    StartOption_INTERFACE_TYPE()

                Case "UltraButton_Select_Speed"
                    txt_port_speed.Select()
                    txt_port_speed.Focus()
                    StartOption_COM_SPEED()

                Case "UltraButton_Select_Type"
                    txt_tip.Select()
                    txt_tip.Focus()
                    StartOption_PRINTER_TYPE()

                Case "btn_SpecCharCorrection_DA"
                    txt_SpecCharCorrection.Select()
                    txt_SpecCharCorrection.Focus()
                    ' The D/N buttons write the value directly, and the TextChanged handler
                    ' accepts it unchanged.
                    txt_SpecCharCorrection.Text = str_D

                Case "btn_SpecCharCorrection_NE"
                    txt_SpecCharCorrection.Select()
                    txt_SpecCharCorrection.Focus()
                    txt_SpecCharCorrection.Text = str_N


                Case "btn_naziv_printera"
                    txt_naziv_printera.Select()
                    txt_naziv_printera.Focus()
                    StartOption_WINDOWS_PRINTERS()


                Case "btn_font_normal"
                    txt_font_normal.Select()
                    txt_font_normal.Focus()
                    ' The three font buttons share one routine and differ only in the text box
                    ' passed to it.
                    StartOption_SELECT_FONT(txt_font_normal)


                Case "btn_font_bold_1"
                    txt_font_bold_1.Select()
                    txt_font_bold_1.Focus()
                    StartOption_SELECT_FONT(txt_font_bold_1)


                Case "btn_font_bold_2"
                    txt_font_bold_2.Select()
                    txt_font_bold_2.Focus()
                    StartOption_SELECT_FONT(txt_font_bold_2)


            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1200332" & vbNewLine & ex.ToString)

        End Try
    End Sub

End Class
