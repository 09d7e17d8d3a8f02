' Pieces of this form that the tree holds only in its twin frm_Service_Pod_And_ANDROID_PRINTER (same fields): joined here.
Partial Public Class frm_Service_Pod_Ispis_PRINTER_RACUN_POS
    Inherits System.Windows.Forms.Form

    'VAR


#Region "POMOĆNE FUNKCIJE VEZANE ZA POJEDINU TIPKU NA TIPKOVNICI"

    ''' <summary>
    ''' Lets the user pick one of the Windows printers from a small list form and, on OK, copies the
    ''' Printer_name cell of the chosen row into txt_naziv_printera. Cancelling leaves the box
    ''' unchanged. It is reached through F4 in that box (txt_All_KeyDown).
    ''' </summary>
    Sub StartOption_WINDOWS_PRINTERS()
        Try
            Dim frm As New frm_Pub_LIST_SELECT_SMALL

            ' The list form's mode is set before SetData and ShowDialog, so the form already knows
            ' which list it is showing when it receives the table.
            frm.enum_CurFormSelectListSmall = Enum_SelectListSmall.WINDOWS_PRINTERS

            Dim data_listprinter_windows As DataTable

            'Učitavanje podataka  Windows printera iz File sustava
            data_listprinter_windows = mod_datatables_get_PRINTER_WINDOWS()

            'Podaci za tablicu
            frm.SetData(data_listprinter_windows)

            'Pokretanje forme unutar forme
            frm.ShowDialog()


            ' The selected row is read only after an OK result. Any exception, such as a missing
            ' Printer_name column or a value CStr cannot convert, is caught below and logged, and
            ' the text box keeps its old text.
            If frm.DialogResult = DialogResult.OK Then
                Dim printer_name As String = CStr(frm.sel_SortByRow.Cells("Printer_name").Value)

                txt_naziv_printera.Text = printer_name
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("1200340" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only the font family name is written into the given box. The size and style picked in the
    ''' dialog are dropped, because the sizes are entered separately in the txt_size_* boxes. Used
    ''' for the normal and both bold fonts.
    ''' </summary>
    Sub StartOption_SELECT_FONT(ByVal InTextBox As TextBox)
        Try

            Dim dialog_select_font As New FontDialog
            If dialog_select_font.ShowDialog() = DialogResult.OK Then
                InTextBox.Text = dialog_select_font.Font.Name
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("1200341" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "POSTAVLJANJE FORMI U READONLY I EDIT MODE-a"
    ''' <summary>
    ''' Shows the stored values through labels and hides every editing text box. The button set is
    ''' switched only when the program type is not PC. On PC the buttons keep whatever visibility
    ''' they already had, so a caller relying on this must set them itself.
    ''' </summary>
    Public Sub setView_READONLY_MODE()
        Try
            enum_FormMode = Enum_DialogMode.VIEW_READONLY


            lbl_sucelje.Visible = True
            lbl_port_nr.Visible = True
            lbl_port_speed.Visible = True
            lbl_tip.Visible = True
            lbl_printer_description.Visible = True
            lbl_kasnjenje_tiska.Visible = True
            lbl_kodna_stranica.Visible = True
            lbl_SpecCharCorrection.Visible = True
            lbl_BrojPraznihLinija.Visible = True
            lbl_naziv_printera.Visible = True
            lbl_font_normal.Visible = True
            lbl_size_font_normal.Visible = True
            lbl_font_bold_1.Visible = True
            lbl_size_font_bold_1.Visible = True
            lbl_font_bold_2.Visible = True
            lbl_size_font_bold_2.Visible = True
            lbl_lijeva_margina.Visible = True
            lbl_sirina_trake.Visible = True


            txt_sucelje.Visible = False
            txt_port_nr.Visible = False
            txt_port_speed.Visible = False
            txt_tip.Visible = False
            txt_kasnjenje_tiska.Visible = False
            txt_kodna_stranica.Visible = False
            txt_SpecCharCorrection.Visible = False
            txt_BrojPraznihLinija.Visible = False
            txt_naziv_printera.Visible = False
            txt_font_normal.Visible = False
            txt_size_font_normal.Visible = False
            txt_font_bold_1.Visible = False
            txt_size_font_bold_1.Visible = False
            txt_font_bold_2.Visible = False
            txt_size_font_bold_2.Visible = False
            txt_lijeva_margina.Visible = False
            txt_sirina_trake.Visible = False

            ' In read-only mode the pickers, keyboard, up/down and OK buttons are hidden. Izmjena
            ' (switch to edit) and TestPrint are shown, and Cancel stays visible in both modes.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                UltraButton_Select_Interface.Visible = False
                UltraButton_Select_Speed.Visible = False
                UltraButton_Select_Type.Visible = False
                btn_SpecCharCorrection_DA.Visible = False
                btn_SpecCharCorrection_NE.Visible = False
                btn_naziv_printera.Visible = False
                btn_font_normal.Visible = False
                btn_font_bold_1.Visible = False
                btn_font_bold_2.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_Izmjena.Visible = True
                UltraButton_TestPrint.Visible = True
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = True
            End If

            ' The two function-key hint labels are swapped together with the mode, so they always
            ' describe the keys of the current view.
            lbl_F_options_1.Text = str_Podes_Tiskaci_Foptions_ReadOnly_1
            lbl_F_options_2.Text = str_Podes_Tiskaci_Foptions_ReadOnly_2

            ' Focus is moved to a visible label because the text boxes that may have held it are
            ' now hidden.
            lbl_sucelje.Select()
            lbl_sucelje.Focus()
        Catch ex As Exception
            mod_log_ErrorFileWrite("1200342" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The exact mirror of setView_READONLY_MODE: every label is hidden and every text box shown.
    ''' The exception is lbl_printer_description, which stays visible in both modes and has no text
    ''' box counterpart. Any field added to one method must be added to the other with the opposite
    ''' visibility.
    ''' </summary>
    Public Sub setView_START_EDIT_MODE()
        Try
            enum_FormMode = Enum_DialogMode.VIEW_EDIT

            lbl_sucelje.Visible = False
            lbl_port_nr.Visible = False
            lbl_port_speed.Visible = False
            lbl_tip.Visible = False
            lbl_printer_description.Visible = True
            lbl_kasnjenje_tiska.Visible = False
            lbl_kodna_stranica.Visible = False
            lbl_SpecCharCorrection.Visible = False
            lbl_BrojPraznihLinija.Visible = False
            lbl_naziv_printera.Visible = False
            lbl_font_normal.Visible = False
            lbl_size_font_normal.Visible = False
            lbl_font_bold_1.Visible = False
            lbl_size_font_bold_1.Visible = False
            lbl_font_bold_2.Visible = False
            lbl_size_font_bold_2.Visible = False
            lbl_lijeva_margina.Visible = False
            lbl_sirina_trake.Visible = False


            txt_sucelje.Visible = True
            txt_port_nr.Visible = True
            txt_port_speed.Visible = True
            txt_tip.Visible = True
            txt_kasnjenje_tiska.Visible = True
            txt_kodna_stranica.Visible = True
            txt_SpecCharCorrection.Visible = True
            txt_BrojPraznihLinija.Visible = True
            txt_naziv_printera.Visible = True
            txt_font_normal.Visible = True
            txt_size_font_normal.Visible = True
            txt_font_bold_1.Visible = True
            txt_size_font_bold_1.Visible = True
            txt_font_bold_2.Visible = True
            txt_size_font_bold_2.Visible = True
            txt_lijeva_margina.Visible = True
            txt_sirina_trake.Visible = True

            ' For non-PC program types, editing shows the pickers, on-screen keyboard, up/down and
            ' OK. It hides Izmjena and TestPrint, so a test print cannot be started from unsaved
            ' edits.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                UltraButton_Select_Interface.Visible = True
                UltraButton_Select_Speed.Visible = True
                UltraButton_Select_Type.Visible = True
                btn_SpecCharCorrection_DA.Visible = True
                btn_SpecCharCorrection_NE.Visible = True
                btn_naziv_printera.Visible = True
                btn_font_normal.Visible = True
                btn_font_bold_1.Visible = True
                btn_font_bold_2.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_Izmjena.Visible = False
                UltraButton_TestPrint.Visible = False
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
            End If

            lbl_F_options_1.Text = str_Podes_Tiskaci_Foptions_Edit_Interface_1
            lbl_F_options_2.Text = str_Podes_Tiskaci_Foptions_Edit_Interface_2

            ' Editing starts on the first field, so keyboard navigation and F4 begin at
            ' txt_sucelje.
            txt_sucelje.Select()
            txt_sucelje.Focus()
        Catch ex As Exception
            mod_log_ErrorFileWrite("1200343" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "POZIVI OBRADA ZA EVENTE NA FORMI"

    ''' <summary>
    ''' One handler serves all seventeen editing text boxes. Enter or Down moves forward and Up
    ''' moves backward through the tab order. F4 opens the picker that matches the box the key came
    ''' from.
    ''' </summary>
    Private Sub txt_All_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_sucelje.KeyDown, txt_BrojPraznihLinija.KeyDown, txt_tip.KeyDown, txt_SpecCharCorrection.KeyDown, txt_port_nr.KeyDown, txt_kodna_stranica.KeyDown, txt_port_speed.KeyDown, txt_kasnjenje_tiska.KeyDown, txt_sirina_trake.KeyDown, txt_lijeva_margina.KeyDown, txt_size_font_bold_2.KeyDown, txt_font_bold_2.KeyDown, txt_size_font_bold_1.KeyDown, txt_font_bold_1.KeyDown, txt_size_font_normal.KeyDown, txt_font_normal.KeyDown, txt_naziv_printera.KeyDown
        Try
            Dim in_TXTbox As TextBox

            in_TXTbox = DirectCast(sender, TextBox)

            ' Navigation keys return before the F4 check. SelectNextControl is called with tab
            ' stops only, nested controls included and wrap on, so Down in the last box moves to
            ' the first tab-stop control and Up in the first moves to the last.
            If e.KeyCode = (Keys.Enter) Or e.KeyCode = Keys.Down Then

                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                Return
            ElseIf e.KeyCode = (Keys.Up) Then

                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                Return
            End If

            If e.KeyCode = Keys.F4 Then
                ' The choice is made by the control's Name string, so renaming a text box in the
                ' designer silently removes its F4 picker. Boxes with no case here, such as
                ' txt_port_nr or the size boxes, ignore F4.
                Select Case in_TXTbox.Name

                    Case Is = "txt_sucelje"
                        StartOption_INTERFACE_TYPE()

                    Case Is = "txt_port_speed"
                        StartOption_COM_SPEED()

                    Case Is = "txt_tip"
                        StartOption_PRINTER_TYPE()


                    Case Is = "txt_naziv_printera"
                        StartOption_WINDOWS_PRINTERS()

                    Case Is = "txt_font_normal"
                        StartOption_SELECT_FONT(txt_font_normal)

                    Case Is = "txt_font_bold_1"
                        StartOption_SELECT_FONT(txt_font_bold_1)


                    Case Is = "txt_font_bold_2"
                        StartOption_SELECT_FONT(txt_font_bold_2)

                End Select
            End If
        Catch ex As Exception
            ' Every failure in the handler is only logged, so a key press that throws simply has
            ' no effect for the user.
            mod_log_ErrorFileWrite("1200344" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
