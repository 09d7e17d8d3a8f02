' Styles a stock-receipt item form and switches it between a read-only view and an editable view,
' and handles the keyboard inside its editable text boxes. Display_GUI applies the shared styling
' helpers and decides whether the form shows on-screen buttons or function-key hint labels, based
' on program type. SetView_READ_ONLY and SetView_EDIT swap each editable value between a label and
' a textbox, so one of each pair is visible. For the PC program type they leave button visibility
' as Display_GUI set it, so Display_GUI should run before either view. Each method catches its own
' exceptions and logs them with a distinct numeric code instead of passing them to the caller.
Partial Public Class frm_Skladiste_PRIMKA_MAIN_Stavka
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Styling is grouped by role: static captions, main labels that stand in for textboxes in
    ''' read-only mode, description labels for values shown as labels in both views, the two hint
    ''' labels, the editable textboxes, group boxes and buttons.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_1)
            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_2)
            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_3)
            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_5)
            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_6)
            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_7)
            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_8)
            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_9)
            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_10)
            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_11)
            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_12)
            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_13)
            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_14)
            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_15)
            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_16)

            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_18)
            SET_GUI_FORMS_LABEL_STATIC(Me.lblStat_19)

            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_sir_naziv)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_sir_JMJ)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_sir_kategorija)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_sir_pov_nak)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_kup_pdv_grupa)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_kupljena_kolicina)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_kup_rabat_posto)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_tot_pov_nak)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_tot_osnovica)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_tot_ukupno)

            SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_osnovna_nab_cijena)
            SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_kup_rabat_iznos)
            SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_jed_cijena_netto)
            SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_jed_cijena_pdv)
            SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_jed_cijena_bruto)
            SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_tot_rabat)
            SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_tot_pdv)

            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options_2)


            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_osnovna_nab_cijena)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_jed_cijena_netto)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_kup_pdv_grupa)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_kupljena_kolicina)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_kup_rabat_posto)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_tot_pov_nak)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_tot_osnovica)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_tot_ukupno)

            SET_GUI_FORMS_GROUPBOX(Me.GroupBox_Sirovina)
            SET_GUI_FORMS_GROUPBOX(Me.GroupBox_PDV_grupa)
            SET_GUI_FORMS_GROUPBOX(Me.GroupBox_Nabava)
            SET_GUI_FORMS_GROUPBOX(Me.GroupBox_Rabat)
            SET_GUI_FORMS_GROUPBOX(Me.GroupBox_JedCijene)
            SET_GUI_FORMS_GROUPBOX(Me.GroupBox_Ukupno)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_STANJE_INFO)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_PDV_Select)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_PDV_Clear)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Keyboard)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            ' PC mode hides all eight buttons and shows the two hint labels. Every other program
            ' type does the reverse, so exactly one of the two input styles is visible.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_STANJE_INFO.Visible = False
                Me.UltraButton_PDV_Select.Visible = False
                Me.UltraButton_PDV_Clear.Visible = False
                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_Keyboard.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_up.Visible = False

                Me.lbl_F_options_1.Visible = True
                Me.lbl_F_options_2.Visible = True

            Else
                Me.UltraButton_STANJE_INFO.Visible = True
                Me.UltraButton_PDV_Select.Visible = True
                Me.UltraButton_PDV_Clear.Visible = True
                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_Keyboard.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_up.Visible = True

                Me.lbl_F_options_1.Visible = False
                Me.lbl_F_options_2.Visible = False
            End If

        Catch ex As Exception
            ' An exception here skips every styling call after the one that failed, and the caller
            ' is not told.
            mod_log_ErrorFileWrite("744009" & vbNewLine & ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' For each editable value the textbox is hidden and its label shown. The discount amount, unit
    ''' VAT, unit gross and total VAT exist only as labels, so they are shown in both views.
    ''' </summary>
    Sub SetView_READ_ONLY()
        Try


            Me.lbl_osnovna_nab_cijena.Visible = True
            Me.txt_osnovna_nab_cijena.Visible = False

            Me.txt_kupljena_kolicina.Visible = False
            Me.lbl_kupljena_kolicina.Visible = True

            Me.txt_kup_rabat_posto.Visible = False
            Me.lbl_kup_rabat_posto.Visible = True

            Me.lbl_kup_rabat_iznos.Visible = True

            Me.txt_kup_pdv_grupa.Visible = False
            Me.lbl_kup_pdv_grupa.Visible = True

            Me.lbl_jed_cijena_netto.Visible = True
            Me.txt_jed_cijena_netto.Visible = False
            Me.lbl_jed_cijena_pdv.Visible = True
            Me.lbl_jed_cijena_bruto.Visible = True

            Me.txt_tot_pov_nak.Visible = False
            Me.lbl_tot_pov_nak.Visible = True
            Me.txt_tot_osnovica.Visible = False
            Me.lbl_tot_osnovica.Visible = True

            Me.lbl_tot_pdv.Visible = True
            Me.txt_tot_ukupno.Visible = False
            Me.lbl_tot_ukupno.Visible = True

            ' The empty PC branch keeps Display_GUI's state: buttons hidden and hints shown. Other
            ' types hide every button except Cancel.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            Else
                Me.UltraButton_STANJE_INFO.Visible = False
                Me.UltraButton_PDV_Select.Visible = False
                Me.UltraButton_PDV_Clear.Visible = False
                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_Keyboard.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_up.Visible = False
            End If

            ' The second hint label is blanked, so only the read-only notice remains.
            Me.lbl_F_options_1.Text = str_frmPrimkaItem_ReadOnly
            Me.lbl_F_options_2.Text = ""

            ' Focus goes to the VAT group label, the read-only counterpart of the textbox that
            ' SetView_EDIT focuses.
            Me.lbl_kup_pdv_grupa.Select()
            Me.lbl_kup_pdv_grupa.Focus()

        Catch ex As Exception
            mod_log_ErrorFileWrite("744011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors SetView_READ_ONLY pair for pair: textboxes shown, labels hidden, and the label-only
    ''' values left visible.
    ''' </summary>
    Sub SetView_EDIT()
        Try

            Me.lbl_osnovna_nab_cijena.Visible = False
            Me.txt_osnovna_nab_cijena.Visible = True

            Me.txt_kupljena_kolicina.Visible = True
            Me.lbl_kupljena_kolicina.Visible = False

            Me.txt_kup_rabat_posto.Visible = True
            Me.lbl_kup_rabat_posto.Visible = False

            Me.lbl_kup_rabat_iznos.Visible = True

            Me.txt_kup_pdv_grupa.Visible = True
            Me.lbl_kup_pdv_grupa.Visible = False

            Me.lbl_jed_cijena_netto.Visible = False
            Me.txt_jed_cijena_netto.Visible = True
            Me.lbl_jed_cijena_pdv.Visible = True
            Me.lbl_jed_cijena_bruto.Visible = True

            Me.txt_tot_pov_nak.Visible = True
            Me.lbl_tot_pov_nak.Visible = False
            Me.txt_tot_osnovica.Visible = True
            Me.lbl_tot_osnovica.Visible = False
            Me.lbl_tot_pdv.Visible = True
            Me.txt_tot_ukupno.Visible = True
            Me.lbl_tot_ukupno.Visible = False
            ' For non-PC types all eight buttons are shown again. This undoes the hiding done in
            ' read-only mode when the form switches back to edit.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            Else
                Me.UltraButton_STANJE_INFO.Visible = True
                Me.UltraButton_PDV_Select.Visible = True
                Me.UltraButton_PDV_Clear.Visible = True
                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_Keyboard.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_up.Visible = True
            End If

            ' The hint labels receive the edit-mode function-key texts, replacing the read-only
            ' notice.
            Me.lbl_F_options_1.Text = str_frmPrimkaItem_Foptions_1
            Me.lbl_F_options_2.Text = str_frmPrimkaItem_Foptions_2

            ' Editing starts in the VAT group textbox, where the handler below gives F4 and
            ' Backspace their special meaning.
            Me.txt_kup_pdv_grupa.Select()
            Me.txt_kup_pdv_grupa.Focus()

        Catch ex As Exception
            mod_log_ErrorFileWrite("744012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One KeyDown handler serves all eight editable textboxes and tells them apart by the sender.
    ''' </summary>
    Private Sub txt_All_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txt_kupljena_kolicina.KeyDown, txt_kup_pdv_grupa.KeyDown, txt_kup_rabat_posto.KeyDown, txt_tot_osnovica.KeyDown, txt_tot_ukupno.KeyDown, txt_jed_cijena_netto.KeyDown, txt_tot_pov_nak.KeyDown, txt_osnovna_nab_cijena.KeyDown

        Try

            ' Each handled event comes from a TextBox, so the cast holds. A failed cast would be
            ' caught and logged by the Catch below.
            Dim tmp_txtBox_All As TextBox = CType(sender, TextBox)


            ' Enter and Down both move forward through tab-stop controls, including nested
            ' containers. The last argument makes the move wrap from the last field back to the
            ' first.
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then

                SelectNextControl(ActiveControl, True, True, True, True)

            ElseIf e.KeyCode = Keys.Up Then

                ' Up moves backward with the same tab-stop, nesting and wrap rules.
                SelectNextControl(ActiveControl, False, True, True, True)


            ElseIf e.KeyCode = Keys.F4 Then
                ' The F4 and Backspace behaviour is tied to the control's Name string, so renaming
                ' that textbox turns it off without any error.
                If tmp_txtBox_All.Name = "txt_kup_pdv_grupa" Then
                    StartOption_Select_PDV_Grupa()
                End If

            ElseIf e.KeyCode = Keys.Back Then
                ' Backspace here does not delete one character. It wipes the whole VAT group
                ' selection: the text, the display label, the ID label reset to "-1" and the
                ' percentage label reset to "0".
                If tmp_txtBox_All.Name = "txt_kup_pdv_grupa" Then
                    Me.txt_kup_pdv_grupa.Text = ""
                    Me.lbl_kup_pdv_grupa.Text = ""

                    Me.lbl_kup_pdv_ID.Text = "-1"
                    Me.lbl_kup_pdv_postotak.Text = "0"
                End If

            End If

        Catch ex As Exception
            ' Errors in navigation or clearing are logged under their own code, and the key press
            ' is otherwise ignored.
            mod_log_ErrorFileWrite("744013" & vbNewLine & ex.ToString)
        End Try

    End Sub

End Class
