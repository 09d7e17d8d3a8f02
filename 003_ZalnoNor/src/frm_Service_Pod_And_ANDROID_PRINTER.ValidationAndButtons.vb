' Checks input and handles the buttons of a printer settings form. The printer can be reached
' through a COM port, an LPT port, a file or an installed Windows driver. Validating handlers
' clamp numeric boxes to per-field ranges, and the interface box's TextChanged handler shows only
' the controls that the chosen interface uses. The edit button switches to edit mode and reapplies
' that visibility. OK checks the fields the interface requires, saves, passes the print
' configuration to InitCurrentPrintConfig and returns to read-only mode. Each handler catches its
' own exceptions and logs them with its own numeric prefix. The Imports lets Thread.Sleep be
' called as Sleep.
Imports System.Threading.Thread

Partial Public Class frm_Service_Pod_And_ANDROID_PRINTER
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Normalizes a numeric setting when its box loses focus. Blank or whitespace-only text is
    ''' cleared and left empty. Non-numeric text is cleared and then falls into the per-field branch
    ''' as an empty string. CINT rounds fractions to the nearest integer, with ties going to even,
    ''' so "2.5" gives 2. Branches that write LocalINT back replace the text with the integer.
    ''' Branches that only clamp leave in-range text exactly as typed.
    ''' </summary>
    Private Sub txt_ALL_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles txt_port_nr.Validating, txt_kodna_stranica.Validating, txt_sirina_trake.Validating, txt_lijeva_margina.Validating, txt_size_font_bold_2.Validating, txt_size_font_bold_1.Validating, txt_size_font_normal.Validating, txt_BrojPraznihLinija.Validating, txt_kasnjenje_tiska.Validating
        Try

            Dim LocalTextBox As TextBox = CType(sender, TextBox)
            If LocalTextBox.Text.Trim = "" Then
                LocalTextBox.Text = ""
                Exit Sub
            End If

            ' IsNumeric also accepts forms such as "1e3". Values beyond the Integer range make
            ' CINT throw, and the inner Catch blocks turn that into their fallback text.
            If Not (IsNumeric(LocalTextBox.Text)) Then
                LocalTextBox.Text = ""
            End If

            Dim LocalINT As Integer
            ' Dispatch is by control Name, so renaming a box in the designer drops it out of its
            ' range check without any error.
            Select Case LocalTextBox.Name

                Case "txt_port_nr"
                    Try
                        ' "0" or "-3" becomes "1", and "4.6" becomes "5". An empty string left by
                        ' the non-numeric step makes CINT throw, and the Catch keeps the box
                        ' empty.
                        LocalINT = CINT(LocalTextBox.Text)
                        If LocalINT <= 0 Then LocalINT = 1
                        LocalTextBox.Text = LocalINT
                    Catch ex As Exception
                        LocalTextBox.Text = ""
                    End Try

                Case "txt_kasnjenje_tiska"
                    ' This branch has no inner Try, so a conversion failure goes to the outer
                    ' Catch and is only logged. A valid value floors at 0, so "-200" becomes "0".
                    LocalINT = CINT(LocalTextBox.Text)
                    If LocalINT <= 0 Then LocalINT = 0
                    LocalTextBox.Text = LocalINT

                Case "txt_kodna_stranica"
                    LocalINT = CINT(LocalTextBox.Text)
                    ' The value floors at 0, so "-1" becomes "0"; positive values are written back
                    ' as integers.
                    If LocalINT < 0 Then LocalINT = 0
                    LocalTextBox.Text = LocalINT

                Case "txt_BrojPraznihLinija"
                    Try
                        ' Allowed range is 1 to 15, and empty stays empty. "0" is cleared, "22"
                        ' becomes "15", and "7" is kept as typed.
                        If LocalTextBox.Text = "" Then
                        Else
                            LocalINT = CINT(LocalTextBox.Text)
                            If LocalINT < 1 Then
                                LocalTextBox.Text = ""
                            ElseIf LocalINT > 15 Then
                                LocalTextBox.Text = "15"
                            End If
                        End If
                    Catch ex As Exception
                        LocalTextBox.Text = ""
                    End Try

                Case "txt_size_font_normal"
                    Try
                        ' Clamped to 6 through 14: "4" becomes "6" and "18" becomes "14". If
                        ' conversion fails, for example on overflow, the box gets "10".
                        If LocalTextBox.Text = "" Then
                        Else
                            LocalINT = CINT(LocalTextBox.Text)
                            If LocalINT < 6 Then
                                LocalTextBox.Text = "6"
                            ElseIf LocalINT > 14 Then
                                LocalTextBox.Text = "14"
                            End If
                        End If
                    Catch ex As Exception
                        LocalTextBox.Text = "10"
                    End Try

                Case "txt_size_font_bold_1"
                    Try
                        ' Both bold sizes share the range 10 through 20 and the fallback "14": "8"
                        ' becomes "10" and "25" becomes "20".
                        If LocalTextBox.Text = "" Then
                        Else
                            LocalINT = CINT(LocalTextBox.Text)
                            If LocalINT < 10 Then
                                LocalTextBox.Text = "10"
                            ElseIf LocalINT > 20 Then
                                LocalTextBox.Text = "20"
                            End If
                        End If
                    Catch ex As Exception
                        LocalTextBox.Text = "14"
                    End Try

                Case "txt_size_font_bold_2"
                    Try
                        If LocalTextBox.Text = "" Then
                        Else
                            LocalINT = CINT(LocalTextBox.Text)
                            If LocalINT < 10 Then
                                LocalTextBox.Text = "10"
                            ElseIf LocalINT > 20 Then
                                LocalTextBox.Text = "20"
                            End If
                        End If
                    Catch ex As Exception
                        LocalTextBox.Text = "14"
                    End Try

                Case "txt_lijeva_margina"
                    Try
                        If LocalTextBox.Text = "" Then
                        Else
                            ' Only an upper cap of 10000 applies, so zero and negative margins are
                            ' kept.
                            LocalINT = CINT(LocalTextBox.Text)
                            If LocalINT > 10000 Then
                                LocalTextBox.Text = "10000"
                            End If
                        End If
                    Catch ex As Exception
                        LocalTextBox.Text = ""
                    End Try


                Case "txt_sirina_trake"
                    Try
                        If LocalTextBox.Text = "" Then
                        Else
                            ' Width must be from 1 to 10000. "0" or "-5" is cleared, and "12000"
                            ' becomes "10000".
                            LocalINT = CINT(LocalTextBox.Text)
                            If LocalINT > 10000 Then
                                LocalTextBox.Text = "10000"
                            ElseIf LocalINT < 0 Then
                                LocalTextBox.Text = ""
                            ElseIf LocalINT = 0 Then
                                LocalTextBox.Text = ""
                            End If
                        End If
                    Catch ex As Exception
                        LocalTextBox.Text = ""
                    End Try

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("1244324" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the controls for the interface named in txt_sucelje. The select buttons are toggled
    ''' only when the program type is not PC. DRIVER swaps only the two panels and leaves the port
    ''' fields as the previous case set them. Text that matches no constant changes nothing.
    ''' </summary>
    Private Sub txt_sucelje_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_sucelje.TextChanged
        Try
            Select Case txt_sucelje.Text
                Case str_COM
                    If Not (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                        UltraButton_Select_Speed.Visible = True
                        UltraButton_Select_Type.Visible = True
                    End If
                    txt_port_nr.Visible = True
                    txt_port_speed.Visible = True
                    txt_tip.Visible = True
                    txt_kasnjenje_tiska.Visible = True
                    txt_kodna_stranica.Visible = True
                    panel_old_printer.Visible = True
                    panel_windows_printer.Visible = False


                Case str_LPT
                    If Not (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                        UltraButton_Select_Speed.Visible = False
                        UltraButton_Select_Type.Visible = True
                    End If
                    txt_port_nr.Visible = True
                    txt_port_speed.Visible = False
                    txt_tip.Visible = True
                    txt_kasnjenje_tiska.Visible = True
                    txt_kodna_stranica.Visible = True
                    panel_old_printer.Visible = True
                    panel_windows_printer.Visible = False


                Case str_DATOTEKA
                    If Not (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                        UltraButton_Select_Speed.Visible = False
                        UltraButton_Select_Type.Visible = False
                    End If
                    txt_port_nr.Visible = False
                    txt_port_speed.Visible = False
                    txt_tip.Visible = False
                    txt_kasnjenje_tiska.Visible = False
                    txt_kodna_stranica.Visible = False
                    panel_old_printer.Visible = False
                    panel_windows_printer.Visible = False

                Case str_DRIVER
                    panel_old_printer.Visible = False
                    panel_windows_printer.Visible = True

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("1244325" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Restricts the flag box to D or N.
    ''' </summary>
    Private Sub txt_DA_NE_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_SpecCharCorrection.KeyPress
        Try
            Dim LocalTextBox As TextBox = CType(sender, TextBox)

            Select Case Char.ToUpper(e.KeyChar)
                ' Marking the key handled stops the typed character from being inserted, so the
                ' text is exactly str_D.
                Case str_D
                    LocalTextBox.Text = str_D
                    e.Handled = True
                ' Not handled, so the typed character is still inserted after the assignment.
                ' txt_DA_NE_TextChanged then folds the result back to str_N.
                Case str_N
                    LocalTextBox.Text = str_N
                Case Else
                    ' Control keys such as Backspace pass through so the box can still be edited.
                    ' TextChanged normalizes whatever they leave.
                    If Char.IsControl(e.KeyChar) Then
                    Else
                        LocalTextBox.Text = str_N '- za svaki slucaj da je vrijednost D/N
                    End If
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("1244326" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Any text other than D or N, compared case-insensitively, becomes N: "d" becomes "D", and ""
    ''' or "x" becomes "N". The value written maps to itself, so any repeat of the event changes
    ''' nothing further.
    ''' </summary>
    Private Sub txt_DA_NE_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_SpecCharCorrection.TextChanged
        Try
            Dim LocalTextBox As TextBox = CType(sender, TextBox)
            If LocalTextBox.Text.ToUpper = str_D Then
                LocalTextBox.Text = str_D
            ElseIf LocalTextBox.Text.ToUpper = str_N Then
                LocalTextBox.Text = str_N
            Else
                LocalTextBox.Text = str_N
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("1244327" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub UltraButton_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click
        Try

            ' Checks the required fields for the interface before anything is saved. Any blank
            ' field shows the interface's error dialog and exits. DATOTEKA, or an interface that
            ' matches no case, goes straight to saving.
            Select Case txt_sucelje.Text
                Case str_COM
                    If (txt_port_nr.Text.Trim = "" _
                        Or txt_port_speed.Text.Trim = "" _
                        Or txt_tip.Text.Trim = "") Then
                        Dim _msg As New frm_Pub_MESSAGEBOX(str_Podes_Tiskaci_Msgbox_ERROR_COM, Enum_MessageBox.MSG_ERROR)
                        _msg.ShowDialog()
                        Exit Sub
                    End If

                Case str_LPT
                    If (txt_port_nr.Text.Trim = "" _
                        Or txt_tip.Text.Trim = "") Then
                        Dim _msg As New frm_Pub_MESSAGEBOX(str_Podes_Tiskaci_Msgbox_ERROR_LPT, Enum_MessageBox.MSG_ERROR)
                        _msg.ShowDialog()
                        Exit Sub
                    End If

                Case str_DRIVER
                    If (txt_naziv_printera.Text.Trim = "" _
                        Or txt_font_normal.Text.Trim = "" _
                        Or txt_size_font_normal.Text.Trim = "" _
                        Or txt_font_bold_1.Text.Trim = "" _
                        Or txt_size_font_bold_1.Text.Trim = "" _
                        Or txt_font_bold_2.Text.Trim = "" _
                        Or txt_size_font_bold_2.Text.Trim = "") Then
                        Dim _msg As New frm_Pub_MESSAGEBOX(str_Podes_Tiskaci_Msgbox_ERROR_DRIVER, Enum_MessageBox.MSG_ERROR)
                        _msg.ShowDialog()
                        Exit Sub
                    End If

                Case str_DATOTEKA
            End Select


            ' The form is disabled, redrawn and allowed to process pending messages. It then
            ' pauses one second, so it appears greyed out while saving runs.
            Me.Enabled = False
            Me.Refresh()
            Application.DoEvents()
            Sleep(1000)
            ' Saving runs before InitCurrentPrintConfig is given varConfig_PRINTER_ANDROID_POS,
            ' and before the form returns to read-only mode.
            SaveNewConfigParams()
            InitCurrentPrintConfig(varConfig_PRINTER_ANDROID_POS)
            setView_READONLY_MODE()
            Me.Enabled = True
            Me.Refresh()
            Application.DoEvents()

        Catch ex As Exception
            mod_log_ErrorFileWrite("1244328" & vbNewLine & ex.ToString)
            ' Re-enabled here so that a failure while saving does not leave the form locked.
            Me.Enabled = True
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            ' On a form shown with ShowDialog, setting DialogResult closes it and returns Cancel
            ' to the caller. Nothing is saved.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_log_ErrorFileWrite("1244329" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Izmjena_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Izmjena.Click
        Try
            ' Uses the same disable, redraw and one-second pause as OK before switching to edit
            ' mode.
            Me.Enabled = False
            Me.Refresh()
            Application.DoEvents()
            Sleep(1000)
            setView_START_EDIT_MODE()
            ' Reapplies the interface-dependent visibility once edit mode is set. Both arguments
            ' are Nothing because the handler reads neither.
            txt_sucelje_TextChanged(Nothing, Nothing)
            Me.Enabled = True
            Me.Refresh()
            Application.DoEvents()

        Catch ex As Exception
            mod_log_ErrorFileWrite("1244330" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_TestPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_TestPrint.Click
        Try
            ' Opens the print window with the current printer configuration, and gives it
            ' CurPrintInfoObject with the test index. ShowDialog returns only after that window
            ' closes.
            Dim frm_print As New frm_Pub_PRINT_POS(varConfig_PRINTER_ANDROID_POS, -1)
            frm_print.SetPrintObjectAndIndex(CurPrintInfoObject, Enum_PrintIndex.PRINT___T_E_S_T)
            frm_print.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("1244331" & vbNewLine & ex.ToString)
        End Try
    End Sub
#Region "KeyBoard Miscrosoft"

    Private Sub UltraButton_down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click
        Try
            ' Arguments are forward, tab stops only, nested children included, and wrap from the
            ' last control to the first.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

        Catch ex As Exception
            mod_log_ErrorFileWrite("1244332" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub UltraButton_up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click
        Try

            ' Same as the down button, but moves backward.
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

        Catch ex As Exception
            mod_log_ErrorFileWrite("1244333" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Keyboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Keyboard.Click
        Try
            ' If the active control is not a TextBox, CType throws and the click is only logged.
            Dim localActive_Control As Control = Me.ActiveControl
            Dim LocalTextBox As TextBox = CType(localActive_Control, TextBox)
            txt_ALL_Click(LocalTextBox, Nothing)

        Catch ex As Exception
            mod_log_ErrorFileWrite("1244334" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region


    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles UltraButton_Select_Interface.Click, UltraButton_Select_Speed.Click, UltraButton_Select_Type.Click _
        , btn_SpecCharCorrection_DA.Click, btn_SpecCharCorrection_NE.Click, btn_naziv_printera.Click _
        , btn_font_normal.Click, btn_font_bold_1.Click, btn_font_bold_2.Click
        Try
            ' One handler serves all picker and flag buttons by dispatching on the button's Name.
            ' Each branch selects and focuses its target box before starting that box's picker.
            Dim LocalUltraButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case LocalUltraButton.Name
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
                    ' Setting Text raises txt_DA_NE_TextChanged, which keeps str_D unchanged. The
                    ' NE branch behaves the same way with str_N.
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
                    ' The target box is passed in, so one font routine serves all three font
                    ' fields.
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
            mod_log_ErrorFileWrite("1244335" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
