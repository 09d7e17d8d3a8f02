' Partial form class that handles the text boxes and buttons of a stock receipt item editor. On
' touch installs, clicking a numeric box opens a shared number keyboard dialog, and GotFocus swaps
' the function-key hints and shows or hides the keyboard button. A changed value is normalised by
' txt_ALL_Validating and then passed to Recalculate_And_Reload_Data. GotFocus stores the box text
' in OldText, and LostFocus compares against it so recalculation runs only when the value really
' changed. The OK button moves focus away first so pending validation runs, then copies the edited
' values into CurrentObject and closes with OK.
Partial Public Class frm_Skladiste_PRIMKA_MAIN_Stavka
    Inherits System.Windows.Forms.Form

    '########################################################################################################################
    '## Variables

    '########################################################################################################################
    '## GUI

#Region "  GUI  "

    '####################################################################################################################
    '## IZMJENE TEXT-BOX-a

    Private Sub txt_ALL_Click(sender As Object, e As EventArgs) Handles txt_kupljena_kolicina.Click, txt_kup_pdv_grupa.Click, _
                                                                txt_kup_rabat_posto.Click, _
                                                                txt_tot_osnovica.Click, txt_tot_ukupno.Click, txt_jed_cijena_netto.Click, txt_tot_pov_nak.Click, _
                                                                txt_osnovna_nab_cijena.Click
        ' The whole handler, dialog included, is wrapped so that any failure is logged under this
        ' handler's code and the form stays open.
        Try
            '//
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Exit Sub
            '//
            Dim memObj_txt As TextBox = sender
            ' This flag is set only when a branch really changes a box's text, so cancelling the
            ' keyboard or re-entering the same value causes no recalculation.
            Dim memRecalculate As Boolean = False
            '//
            Select Case memObj_txt.Name
                '//
                Case "txt_kup_pdv_grupa"
                    '//
                    StartOption_Select_PDV_Grupa()
                    '//
                Case "txt_kupljena_kolicina"
                    '//
                    Dim memNumber As Double = 1.0
                    '//
                    Try
                        ' Quantity starts the keyboard at 1.0 when the box is empty. Text that
                        ' CDbl cannot parse is ignored by the empty Catch, so the keyboard starts
                        ' from 1.0 instead of raising an error.
                        If txt_kupljena_kolicina.Text <> "" Then memNumber = CDbl(txt_kupljena_kolicina.Text)
                    Catch ex As Exception

                    End Try
                    '//
                    memFrm_Touch_Keyboard_NUMBER.SetData(memNumber, str_frmPrimkaItem_Keyboard_KOLICINA, varConfig_RAD_OSNOVNO.varConfig_SKLADISTE_PRIMKA_NEGATIVNA_KOLICINA)
                    '//
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    ' The dialog is a shared instance that is reused on every click. It is read
                    ' only when the user confirmed with OK.
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        ' Quantity has no clear path. An empty keyboard entry leaves the box as it
                        ' is, while the other fields use a returned -1.0 to blank themselves.
                        If memFrm_Touch_Keyboard_NUMBER.text_keyboard.Text.Trim <> "" Then
                            '//
                            Dim memValue = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                            '//
                            If txt_kupljena_kolicina.Text <> memValue.ToString("####,###0.0000") Then
                                ' Quantity keeps four decimals. For example, 3 becomes "3.0000",
                                ' and with a comma group separator 1234.5 becomes "1,234.5000".
                                ' The group and decimal symbols follow the current culture.
                                ' Comparing against the formatted string first means that
                                ' re-entering the value already shown does not count as a change.
                                txt_kupljena_kolicina.Text = memValue.ToString("####,###0.0000")
                                ' Recalculation waits until the Select ends, where
                                ' txt_ALL_Validating clamps the value before
                                ' Recalculate_And_Reload_Data sees it.
                                memRecalculate = True
                            End If
                            '//
                        End If
                    End If
                    '//
                Case "txt_kup_rabat_posto"
                    '//
                    Dim memNumber As Double = -1.0
                    '//
                    Try
                        ' The discount field starts the keyboard at -1.0 when empty or unparsable.
                        ' The same -1.0 coming back from the keyboard is what clears the box
                        ' below.
                        If txt_kup_rabat_posto.Text <> "" Then memNumber = CDbl(txt_kup_rabat_posto.Text)
                    Catch ex As Exception

                    End Try
                    '//
                    memFrm_Touch_Keyboard_NUMBER.SetData(memNumber, str_frmPrimkaItem_Keyboard_RABAT_POSTO, True)
                    '//
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    ' A returned value of exactly -1.0 empties the box. Any other value is written
                    ' with two decimals. A real discount of -1 therefore cannot be entered this
                    ' way, and Validating would clamp it to 0 anyway.
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        '//
                        Dim memValue = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        '//
                        If memValue = -1.0 Then
                            '//
                            If txt_kup_rabat_posto.Text <> "" Then
                                ' Clearing counts as a change. The later call to Validating then
                                ' turns the empty text into 0 and writes "0.00" back, so the box
                                ' does not stay blank.
                                txt_kup_rabat_posto.Text = ""
                                memRecalculate = True
                            End If
                            '//
                        Else
                            '//
                            If txt_kup_rabat_posto.Text <> memValue.ToString("####,##0.00") Then
                                ' Entered discounts above 99 are written here as typed, for
                                ' example "150.00". The call to Validating after the Select then
                                ' clamps the text to "99.00".
                                txt_kup_rabat_posto.Text = memValue.ToString("####,##0.00")
                                memRecalculate = True
                            End If
                            '//
                        End If
                        '//
                    End If
                    '//
                Case "txt_osnovna_nab_cijena"
                    '//
                    Dim memNumber As Double = -1.0
                    '//
                    Try
                        ' The base purchase price follows the same -1.0 empty/clear convention as
                        ' the discount. Its display uses four decimals like the quantity.
                        If txt_osnovna_nab_cijena.Text <> "" Then memNumber = CDbl(txt_osnovna_nab_cijena.Text)
                    Catch ex As Exception

                    End Try
                    '//
                    memFrm_Touch_Keyboard_NUMBER.SetData(memNumber, str_frmPrimkaItem_Keyboard_OSN_NAB_CIJENA, True)
                    '//
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    ' For this field, a negative keyboard value other than -1.0 is later made
                    ' positive by Validating, so -12.5 ends up as "12.5000".
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        '//
                        Dim memValue = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        '//
                        If memValue = -1.0 Then
                            '//
                            If txt_osnovna_nab_cijena.Text <> "" Then
                                txt_osnovna_nab_cijena.Text = ""
                                memRecalculate = True
                            End If
                            '//
                        Else
                            '//
                            If txt_osnovna_nab_cijena.Text <> memValue.ToString("####,###0.0000") Then
                                ' Four-decimal formatting must match the format used in
                                ' txt_ALL_Validating. Otherwise the two would keep rewriting each
                                ' other's text.
                                txt_osnovna_nab_cijena.Text = memValue.ToString("####,###0.0000")
                                memRecalculate = True
                            End If
                            '//
                        End If
                        '//
                    End If
                    '//

                Case "txt_tot_osnovica"
                    '//
                    Dim memNumber As Double = -1.0
                    '//
                    Try
                        ' The total base, refund fee, total and unit net price boxes all repeat
                        ' the discount pattern with two decimals. The only differences are the
                        ' caption string passed to the keyboard and the target box.
                        If txt_tot_osnovica.Text <> "" Then memNumber = CDbl(txt_tot_osnovica.Text)
                    Catch ex As Exception

                    End Try
                    '//
                    memFrm_Touch_Keyboard_NUMBER.SetData(memNumber, str_frmPrimkaItem_Keyboard_TOT_OSNOVICA, True)
                    '//
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        '//
                        Dim memValue = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        '//
                        If memValue = -1.0 Then
                            '//
                            If txt_tot_osnovica.Text <> "" Then
                                txt_tot_osnovica.Text = ""
                                memRecalculate = True
                            End If
                            '//
                        Else
                            '//
                            If txt_tot_osnovica.Text <> memValue.ToString("####,##0.00") Then
                                txt_tot_osnovica.Text = memValue.ToString("####,##0.00")
                                memRecalculate = True
                            End If
                            '//
                        End If
                        '//
                    End If
                    '//
                Case "txt_tot_pov_nak"
                    '//
                    Dim memNumber As Double = -1.0
                    '//
                    Try
                        ' An empty or unparsable fee starts the keyboard at -1.0, the same value
                        ' that, when returned, clears the box.
                        If txt_tot_pov_nak.Text <> "" Then memNumber = CDbl(txt_tot_pov_nak.Text)
                    Catch ex As Exception

                    End Try
                    '//
                    memFrm_Touch_Keyboard_NUMBER.SetData(memNumber, str_frmPrimkaItem_Keyboard_TOT_POV_NAK, True)
                    '//
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        '//
                        Dim memValue = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        '//
                        If memValue = -1.0 Then
                            '//
                            If txt_tot_pov_nak.Text <> "" Then
                                txt_tot_pov_nak.Text = ""
                                memRecalculate = True
                            End If
                            '//
                        Else
                            '//
                            If txt_tot_pov_nak.Text <> memValue.ToString("####,##0.00") Then
                                txt_tot_pov_nak.Text = memValue.ToString("####,##0.00")
                                memRecalculate = True
                            End If
                            '//
                        End If
                        '//
                    End If
                    '//
                Case "txt_tot_ukupno"
                    '//
                    Dim memNumber As Double = -1.0
                    '//
                    Try
                        ' The total box is editable like the others. Recalculate_And_Reload_Data
                        ' receives this box as the source of the change.
                        If txt_tot_ukupno.Text <> "" Then memNumber = CDbl(txt_tot_ukupno.Text)
                    Catch ex As Exception

                    End Try
                    '//
                    memFrm_Touch_Keyboard_NUMBER.SetData(memNumber, str_frmPrimkaItem_Keyboard_TOT_UKUPNO, True)
                    '//
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        '//
                        Dim memValue = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        '//
                        If memValue = -1.0 Then
                            '//
                            If txt_tot_ukupno.Text <> "" Then
                                txt_tot_ukupno.Text = ""
                                memRecalculate = True
                            End If
                            '//
                        Else
                            '//
                            If txt_tot_ukupno.Text <> memValue.ToString("####,##0.00") Then
                                txt_tot_ukupno.Text = memValue.ToString("####,##0.00")
                                memRecalculate = True
                            End If
                            '//
                        End If
                        '//
                    End If
                    '//
                Case "txt_jed_cijena_netto"
                    '//
                    Dim memNumber As Double = -1.0
                    '//
                    Try
                        ' The unit net price is shown with two decimals here. This matches the
                        ' Case Else branch in Validating, which also formats it with two decimals.
                        If txt_jed_cijena_netto.Text <> "" Then memNumber = CDbl(txt_jed_cijena_netto.Text)
                    Catch ex As Exception

                    End Try
                    '//
                    memFrm_Touch_Keyboard_NUMBER.SetData(memNumber, str_frmPrimkaItem_Keyboard_JED_CIJENA_NETTO, True)
                    '//
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        '//
                        Dim memValue = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        '//
                        If memValue = -1.0 Then
                            '//
                            If txt_jed_cijena_netto.Text <> "" Then
                                txt_jed_cijena_netto.Text = ""
                                memRecalculate = True
                            End If
                            '//
                        Else
                            '//
                            If txt_jed_cijena_netto.Text <> memValue.ToString("####,##0.00") Then
                                ' Only a change in the formatted text marks the field for
                                ' recalculation. For example, entering 5 when the box already
                                ' shows "5.00" does nothing.
                                txt_jed_cijena_netto.Text = memValue.ToString("####,##0.00")
                                memRecalculate = True
                            End If
                            '//
                        End If
                        '//
                    End If
                    '//
            End Select
            '//
            If memRecalculate Then
                '//
                Call txt_ALL_Validating(memObj_txt, Nothing)
                '//
                Call Recalculate_And_Reload_Data(memObj_txt)
                '//
            End If
            '//
        Catch ex As Exception
            '//
            Call mod_log_ErrorFileWrite("744014" & vbNewLine & ex.ToString)
            '//
        End Try
    End Sub

    ''' <summary>
    ''' Runs for every edit box, including the VAT group box. It records the text on entry so that
    ''' LostFocus can detect a real change.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(sender As Object, e As EventArgs) Handles txt_kupljena_kolicina.GotFocus, txt_kup_pdv_grupa.GotFocus, _
                                                                     txt_kup_rabat_posto.GotFocus, _
                                                                     txt_tot_osnovica.GotFocus, txt_tot_ukupno.GotFocus, txt_jed_cijena_netto.GotFocus, txt_tot_pov_nak.GotFocus, _
                                                                     txt_osnovna_nab_cijena.GotFocus
        ' The shared focus styling is applied before OldText is captured. Any error is logged and
        ' the focus change continues.
        Try
            '//
            Dim memObj_txt As TextBox = sender
            '//
            Call mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(memObj_txt)
            '//
            OldText = memObj_txt.Text
            '//
            Select Case memObj_txt.Name
                '//
                Case "txt_kup_pdv_grupa"
                    '//
                    lbl_F_options_1.Text = str_frmPrimkaItem_Foptions_PDV_GRUPA_1
                    ' The VAT group box shows its own pair of function-key hints, because it is
                    ' chosen from a list rather than typed.
                    lbl_F_options_2.Text = str_frmPrimkaItem_Foptions_PDV_GRUPA_2
                    ' On touch installs the keyboard button is hidden while the VAT group box has
                    ' focus, since that field opens a picker instead. On PC installs the button's
                    ' visibility is not changed here.
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = False
                    '//
                Case Else
                    '//
                    memObj_txt.Modified = False
                    ' Every numeric box gets the general hint pair and, on touch installs, the
                    ' keyboard button back.
                    lbl_F_options_1.Text = str_frmPrimkaItem_Foptions_1
                    lbl_F_options_2.Text = str_frmPrimkaItem_Foptions_2
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then UltraButton_Keyboard.Visible = True
                    '//
            End Select
            '//
        Catch ex As Exception
            '//
            Call mod_log_ErrorFileWrite("744015" & vbNewLine & ex.ToString)
            '//
        End Try
    End Sub

    ''' <summary>
    ''' Recalculates only when the text differs from the OldText value stored in GotFocus. Tabbing
    ''' through boxes without editing them therefore leaves the totals alone.
    ''' </summary>
    Private Sub txt_ALL_LostFocus(sender As Object, e As EventArgs) Handles txt_kupljena_kolicina.LostFocus, txt_kup_pdv_grupa.LostFocus, _
                                                                           txt_kup_rabat_posto.LostFocus, _
                                                                           txt_tot_osnovica.LostFocus, txt_tot_ukupno.LostFocus, txt_jed_cijena_netto.LostFocus, txt_tot_pov_nak.LostFocus, _
                                                                           txt_osnovna_nab_cijena.LostFocus
        ' The comparison is on raw strings, so a reformat from "5" to "5.00" by Validating counts
        ' as a change and triggers recalculation.
        Try
            '//
            Dim memObj_txt As TextBox = sender
            '//
            Call mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(memObj_txt)
            '//
            If OldText <> memObj_txt.Text Then
                '//
                Call Recalculate_And_Reload_Data(memObj_txt)
                '//
            End If
            '//
        Catch ex As Exception
            '//
            Call mod_log_ErrorFileWrite("744016" & vbNewLine & ex.ToString)
            '//
        End Try
    End Sub

    ''' <summary>
    ''' The VAT group box is not in this list, so only the numeric boxes filter keystrokes.
    ''' </summary>
    Private Sub txt_ALL_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_kupljena_kolicina.KeyPress, _
                                                                                   txt_kup_rabat_posto.KeyPress, _
                                                                                   txt_tot_osnovica.KeyPress, txt_tot_ukupno.KeyPress, txt_jed_cijena_netto.KeyPress, txt_tot_pov_nak.KeyPress, _
                                                                                   txt_osnovna_nab_cijena.KeyPress
        ' Only letters are swallowed. Digits, separators, minus and control keys such as Backspace
        ' pass through, and non-numeric text that gets in is turned into 0 by Validating.
        Try
            '//
            If Char.IsLetter(e.KeyChar) Then e.Handled = True
            '//
        Catch ex As Exception
            '//
            Call mod_log_ErrorFileWrite("744017" & vbNewLine & ex.ToString)
            '//
        End Try
    End Sub

    ''' <summary>
    ''' Normalises a numeric box in place. It parses the text into the shared ValidationDbl field,
    ''' falling back to 0.0 when the text is not numeric or conversion fails. It then applies
    ''' per-field limits and writes back a fixed format. The discount is clamped to 0..99, for
    ''' example 150 becomes "99.00" and -5 becomes "0.00". The quantity is floored at 0 unless
    ''' negative receipt quantities are enabled in configuration. The base price is made positive.
    ''' Every other box is simply shown with two decimals.
    ''' </summary>
    Private Sub txt_ALL_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txt_kupljena_kolicina.Validating, _
                                                                                                         txt_kup_rabat_posto.Validating, _
                                                                                                         txt_tot_osnovica.Validating, txt_tot_ukupno.Validating, txt_jed_cijena_netto.Validating, txt_tot_pov_nak.Validating, _
                                                                                                         txt_osnovna_nab_cijena.Validating
        ' The e argument is never used, so txt_ALL_Click can call this handler with Nothing.
        ' ValidationDbl is a form-level field, so it still holds the last validated value after
        ' the method returns.
        Try
            '//
            Dim memObj_txt As TextBox = sender
            '//
            Try
                '//
                If Not IsNumeric(memObj_txt.Text) Then
                    '//
                    ValidationDbl = 0.0
                    '//
                Else
                    '//
                    ValidationDbl = mod_convert_data_STRING_To_DOUBLE(memObj_txt.Text)
                    '//
                End If
                '//
            Catch ex As Exception
                '//
                ValidationDbl = 0.0
                '//
            End Try
            '//
            Select Case memObj_txt.Name
                '//
                Case "txt_kup_rabat_posto"
                    '//
                    If ValidationDbl < 0.0 Then
                        '//
                        ValidationDbl = 0.0
                        '//
                    ElseIf ValidationDbl > 99.0 Then
                        '//
                        ValidationDbl = 99.0
                        '//
                    End If
                    '//
                    memObj_txt.Text = ValidationDbl.ToString("####,##0.00")
                    '//
                Case "txt_kupljena_kolicina"
                    '//
                    If varConfig_RAD_OSNOVNO.varConfig_SKLADISTE_PRIMKA_NEGATIVNA_KOLICINA Then
                        '//
                    Else
                        '//
                        If ValidationDbl < 0.0 Then
                            '//
                            ValidationDbl = 0.0
                            '//
                        End If
                        '//
                    End If
                    '//
                    memObj_txt.Text = ValidationDbl.ToString("####,###0.0000")
                    '//
                Case "txt_osnovna_nab_cijena"
                    '//
                    If ValidationDbl < 0.0 Then
                        '//
                        ValidationDbl = ValidationDbl * -1.0
                        '//
                    End If
                    '//
                    memObj_txt.Text = ValidationDbl.ToString("####,###0.0000")
                    '//
                Case Else
                    '//
                    memObj_txt.Text = ValidationDbl.ToString("####,##0.00")
                    '//
            End Select
            '//
        Catch ex As Exception
            '//
            Call mod_log_ErrorFileWrite("744018" & vbNewLine & ex.ToString)
            '//
        End Try
    End Sub

    ''' <summary>
    ''' Marks a box as edited by setting its AccessibleDescription to "1". This happens only while
    ''' the box is focused, so text written to unfocused boxes by code does not set the marker.
    ''' </summary>
    Private Sub txt_ALL_TextChanged(sender As Object, e As EventArgs) Handles txt_kupljena_kolicina.TextChanged, _
                                                                         txt_kup_rabat_posto.TextChanged, _
                                                                         txt_tot_osnovica.TextChanged, txt_tot_ukupno.TextChanged, txt_jed_cijena_netto.TextChanged, txt_tot_pov_nak.TextChanged, _
                                                                         txt_osnovna_nab_cijena.TextChanged
        ' The marker is only ever set here and is never cleared in this handler.
        Try
            '//
            Dim memObj_txt As TextBox = sender
            '//
            If memObj_txt.Focused Then
                '//
                memObj_txt.AccessibleDescription = "1"
                '//
            End If
            '//
        Catch ex As Exception
            '//
            Call mod_log_ErrorFileWrite("744762" & vbNewLine & ex.ToString)
            '//
        End Try
    End Sub

    '#######################################################################################################################################
    '## PROGRAM BUTTON - GUI

    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click
        ' If anything fails, the error message box is shown and DialogResult stays unset, so the
        ' modal form remains open with the user's input intact.
        Try
            '//
            lblStat_1.Select()
            ' Moving focus to a label forces the current text box to raise Validating and
            ' LostFocus. The last typed value is therefore clamped and recalculated before it is
            ' copied out.
            lblStat_1.Focus()
            ' Lets the queued focus and validation messages run before UpdateCurrentObject reads
            ' the boxes.
            System.Windows.Forms.Application.DoEvents()
            '//
            Call UpdateCurrentObject()
            '//
            Call SetData(CurrentObject)
            '//
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            '//
        Catch ex As Exception
            '//
            Dim memStrErr = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            ' The database-aware helper turns the exception text into the message shown to the
            ' user. The full exception is still written to the log below.
            Dim fMsgBox As New frm_Pub_MESSAGEBOX(memStrErr, Enum_MessageBox.MSG_ERROR)
            fMsgBox.ShowDialog()
            Call mod_log_ErrorFileWrite("744019" & vbNewLine & ex.ToString)
            '//
        End Try
    End Sub

    ''' <summary>
    ''' Closes the modal dialog with Cancel. Nothing is written to CurrentObject here, so the edits
    ''' are discarded by the caller.
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        ' Setting DialogResult on a form shown with ShowDialog hides it and returns this result to
        ' the caller.
        Try
            '//
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            '//
        Catch ex As Exception
            '//
            Call mod_log_ErrorFileWrite("744020" & vbNewLine & ex.ToString)
            '//
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves the stock info, VAT select and VAT clear buttons, dispatching on the
    ''' button name.
    ''' </summary>
    Private Sub UltraButton_PDV_Click(sender As Object, e As EventArgs) Handles UltraButton_PDV_Clear.Click, UltraButton_PDV_Select.Click, _
                                                                                UltraButton_STANJE_INFO.Click
        ' Errors from the started options are logged and the form stays usable.
        Try
            '//
            Dim memBtn As Infragistics.Win.Misc.UltraButton = sender
            '//
            Select Case memBtn.Name
                '//
                Case "UltraButton_STANJE_INFO"
                    '//
                    StartOption_SIROVINA_STANJE()
                    '//
                Case "UltraButton_PDV_Select"
                    '//
                    StartOption_Select_PDV_Grupa()
                    '//
                Case "UltraButton_PDV_Clear"
                    '//
                    txt_kup_pdv_grupa.Text = ""
                    ' Clearing the VAT group resets all four related fields together.
                    lbl_kup_pdv_grupa.Text = ""
                    ' The ID is reset to "-1" and the percentage to "0", so the following
                    ' recalculation uses a zero rate.
                    lbl_kup_pdv_ID.Text = "-1"
                    lbl_kup_pdv_postotak.Text = "0"
                    '//
                    Call Recalculate_And_Reload_Data(txt_kup_pdv_grupa)
                    '//
            End Select
            '//
        Catch ex As Exception
            '//
            Call mod_log_ErrorFileWrite("744021" & vbNewLine & ex.ToString)
            '//
        End Try
    End Sub

    ''' <summary>
    ''' Opens the touch keyboard for whichever box has focus by reusing txt_ALL_Click. That method
    ''' still returns at once on PC installs.
    ''' </summary>
    Private Sub UltraButton_Keyboard_Click(sender As Object, e As EventArgs) Handles UltraButton_Keyboard.Click
        Try
            '//
            Dim memControl As System.Windows.Forms.Control = Me.ActiveControl
            ' If the active control is not a TextBox, this conversion throws. The exception is
            ' logged and no keyboard opens.
            Dim memTextBox As TextBox = memControl
            '//
            Call txt_ALL_Click(memTextBox, Nothing)
            '//
        Catch ex As Exception
            '//
            Call mod_log_ErrorFileWrite("744022" & vbNewLine & ex.ToString)
            '//
        End Try
    End Sub


    '## LEFT & RIGHT CLICK 


    Private Sub UltraButton_down_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click
        ' Moves focus forward, wrapping after the last control. It passes tabStopOnly, nested and
        ' wrap as True, so only tab stops inside nested containers are visited.
        Try
            '//
            Dim memObj_Current As Control
            ' The currently active control is the starting point, and focus moves relative to it.
            memObj_Current = Me.ActiveControl
            '//
            Me.SelectNextControl(memObj_Current, True, True, True, True)
            '//
        Catch ex As Exception
            '//
            Call mod_log_ErrorFileWrite("744023" & vbNewLine & ex.ToString)
            '//
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the down button: passing False as the forward flag walks the tab order backwards,
    ''' with the same wrap and nesting options.
    ''' </summary>
    Private Sub UltraButton_up_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click
        Try
            '//
            Dim memObj_Current As Control
            ' When focus leaves a box this way, its Validating and LostFocus run as with a normal
            ' tab, so values are normalised while navigating.
            memObj_Current = Me.ActiveControl
            '//
            Me.SelectNextControl(memObj_Current, False, True, True, True)
            '//
        Catch ex As Exception
            '//
            Call mod_log_ErrorFileWrite("744024" & vbNewLine & ex.ToString)
            '//
        End Try
    End Sub


#End Region

End Class
