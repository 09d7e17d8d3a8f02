' Switches the item form between a read-only layout and an editable one, and handles keyboard,
' click and key-press input for the edit text boxes. SetView_ReadOnly and SetView_Edit swap each
' value's label and text box. SetView_Edit also sets the auto-normative controls according to the
' shared enum_FormMode. The handlers move focus with Enter, Down and Up, wrapping at the
' description box. Backspace clears a lookup field together with its companion labels, and F4, or
' a click on non-PC program types, opens the matching selection or input routine. Every method
' catches its own exceptions and writes them to the error log, prefixed by a code unique to that
' method.
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Excel
Imports System.Data.SqlClient
Imports System.IO.File
Imports ZXing
Imports Infragistics.Win.UltraWinEditors
Imports Newtonsoft.Json

Partial Public Class frm_Osnovno_ARTIKLI_Item
    Inherits System.Windows.Forms.Form

    ''region SETVIEW
   

  Sub SetView_ReadOnly()
    ' Each value is shown as a label and its text box is hidden. Every select, clear, toggle, OK,
    ' keyboard and arrow button is hidden too, so nothing on the form can be changed from here.
    Try

      'editiran
      Me.txt_sifra.Visible = False
      Me.lbl_sifra.Visible = True

      Me.txt_sifra_kpd.Visible = False
      Me.lbl_sifra_kpd.Visible = True

      Me.txt_jmj.Visible = False
      Me.lbl_jmj.Visible = True

      'editiran
      Me.txt_name.Visible = False
      Me.lbl_name.Visible = True

      Me.txt_price.Visible = False
      Me.lbl_price.Visible = True

      Me.txt_priceWithDiscount.Visible = False
      Me.lbl_priceWithDiscount.Visible = True

      Me.txt_priceWithDiscount_2.Visible = False
      Me.lbl_priceWithDiscount_2.Visible = True

      Me.txt_priceWithDiscount_3.Visible = False
      Me.lbl_priceWithDiscount_3.Visible = True

      'index
      Me.txt_index_color.Visible = False
      Me.lbl_index_color.Visible = True

      Me.txt_index_size.Visible = False
      Me.lbl_index_size.Visible = True

      Me.lbl_Type.Visible = True
      Me.txt_Type.Visible = False

      Me.lbl_drinkGroup.Visible = True
      Me.txt_drinkGroup.Visible = False

      Me.lbl_articleGroup.Visible = True
      Me.txt_articleGroup.Visible = False

      Me.lbl_articleType.Visible = True
      Me.txt_articleType.Visible = False

      Me.lbl_PNP.Visible = True
      Me.txt_PNP.Visible = False
      Me.lbl_PDV.Visible = True
      Me.txt_PDV.Visible = False

      Me.lbl_MjestoIzdavanja.Visible = True
      Me.txt_MjestoIzdavanja.Visible = False

      Me.lbl_barcode.Visible = True
      Me.txt_barcode.Visible = False

      Me.lbl_opis.Visible = True
      Me.txt_opis.Visible = False

      Me.lbl_artikal_aktivan.Visible = True
      Me.txt_artikal_aktivan.Visible = False

      ' The auto-normative box and its label are both hidden rather than swapped, because this
      ' value has no read-only label.
      Me.txt_AutoNormativ.Visible = False
      Me.lbl_stat12.Visible = False

      Me.UltraButton_index_color_Select.Visible = False
      Me.UltraButton_index_color_Clear.Visible = False

      Me.UltraButton_index_size_Select.Visible = False
      Me.UltraButton_index_size_Clear.Visible = False

      'grupa suhomesnato mesno
      Me.UltraButton_Select_Type.Visible = False

      Me.UltraButton_Vrsta_Artikala_Select.Visible = False

      Me.UltraButton_Grupa_Pica_Select.Visible = False

      Me.UltraButton_Grupa_Artikala_Select.Visible = False
      Me.UltraButton_Grupa_Artikala_Clear.Visible = False

      Me.UltraButton_Grupa_PNP_Select.Visible = False
      Me.UltraButton_Grupa_PNP_Clear.Visible = False

      Me.UltraButton_Grupa_PDV_Select.Visible = False
      Me.UltraButton_Grupa_PDV_Clear.Visible = False

      Me.UltraButton_MjestoIzdavanja_Select.Visible = False
      Me.UltraButton_MjestoIzdavanja_Clear.Visible = False

      Me.UltraButton_Sifra_KPD_Select.Visible = False
      Me.UltraButton_Sifra_KPD_Clear.Visible = False

      Me.UltraButton_autoNormativ_YES.Visible = False
      Me.UltraButton_autoNormativ_NO.Visible = False
      Me.UltraButton_artikal_aktivan_DA.Visible = False
      Me.UltraButton_artikal_aktivan_NE.Visible = False

      Me.UltraButton_JMJ_Select.Visible = False
      Me.UltraButton_TSGroup_Select.Visible = False


      Me.UltraButton_OK.Visible = False

      Me.UltraButton_Keyboard.Visible = False
      Me.UltraButton_down.Visible = False
      Me.UltraButton_up.Visible = False

      ' Only non-PC program types keep the Cancel button, which leaves those layouts a visible way
      ' to close the form.
      If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
        Me.UltraButton_Cancel.Visible = False
      Else
        Me.UltraButton_Cancel.Visible = True
      End If

      ' Focus is parked on the name label so that no hidden text box keeps keyboard input.
      Me.lbl_name.Select()
      Me.lbl_name.Focus()

    Catch ex As Exception
      ' The numeric prefix identifies this method in the error file, and the full exception text
      ' follows on the next line.
      mod_log_ErrorFileWrite("623434013" & vbNewLine & ex.ToString)
    End Try

  End Sub

  ''' <summary>
  ''' Reverses the label and text-box swap of SetView_ReadOnly for the data fields. It does not
  ''' re-show the select, clear, OK, keyboard or arrow buttons, so those keep whatever visibility
  ''' they had before. The auto-normative controls depend on enum_FormMode, and a mode other than
  ''' the three tested leaves them untouched.
  ''' </summary>
  Sub SetView_Edit()
    Try

      Me.txt_sifra.Visible = True
      Me.lbl_sifra.Visible = False

      Me.txt_sifra_kpd.Visible = True
      Me.lbl_sifra_kpd.Visible = False

      Me.txt_jmj.Visible = True
      Me.lbl_jmj.Visible = False

      'editiran
      Me.txt_name.Visible = True
      Me.lbl_name.Visible = False

      Me.txt_price.Visible = True
      Me.lbl_price.Visible = False

      Me.txt_priceWithDiscount.Visible = True
      Me.lbl_priceWithDiscount.Visible = False

      Me.txt_priceWithDiscount_2.Visible = True
      Me.lbl_priceWithDiscount_2.Visible = False

      Me.txt_priceWithDiscount_3.Visible = True
      Me.lbl_priceWithDiscount_3.Visible = False

      'index
      Me.txt_index_color.Visible = True
      Me.lbl_index_color.Visible = False

      Me.txt_index_size.Visible = True
      Me.lbl_index_size.Visible = False

      Me.txt_Type.Visible = True
      Me.lbl_Type.Visible = False

      Me.lbl_drinkGroup.Visible = False
      Me.txt_drinkGroup.Visible = True

      Me.lbl_articleGroup.Visible = False
      Me.txt_articleGroup.Visible = True

      Me.lbl_articleType.Visible = False
      Me.txt_articleType.Visible = True

      Me.lbl_PNP.Visible = False
      Me.txt_PNP.Visible = True
      Me.lbl_PDV.Visible = False
      Me.txt_PDV.Visible = True

      Me.lbl_MjestoIzdavanja.Visible = False
      Me.txt_MjestoIzdavanja.Visible = True

      Me.lbl_barcode.Visible = False
      Me.txt_barcode.Visible = True

      Me.lbl_opis.Visible = False
      Me.txt_opis.Visible = True

      Me.lbl_artikal_aktivan.Visible = False
      Me.txt_artikal_aktivan.Visible = True

      ' The auto-normative controls are hidden in both VIEW_READONLY and VIEW_EDIT, so
      ' auto-normative can only be set while creating a new item.
      If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then

        Me.lbl_stat12.Visible = False
        Me.txt_AutoNormativ.Visible = False
        Me.UltraButton_autoNormativ_YES.Visible = False
        Me.UltraButton_autoNormativ_NO.Visible = False


      ElseIf enum_FormMode = Enum_DialogMode.VIEW_EDIT Then

        Me.lbl_stat12.Visible = False
        Me.txt_AutoNormativ.Visible = False
        Me.UltraButton_autoNormativ_YES.Visible = False
        Me.UltraButton_autoNormativ_NO.Visible = False


      ElseIf enum_FormMode = Enum_DialogMode.VIEW_NEW Then
        ' In VIEW_NEW the box and its label appear on every program type, but the YES and NO
        ' buttons appear only when the program type is not PC.
        Me.lbl_stat12.Visible = True
        Me.txt_AutoNormativ.Visible = True


        If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
          Me.UltraButton_autoNormativ_YES.Visible = True
          Me.UltraButton_autoNormativ_NO.Visible = True
        End If

      End If


    Catch ex As Exception
      mod_log_ErrorFileWrite("623434014" & vbNewLine & ex.ToString)
    End Try
  End Sub

    ''' <summary>
    ''' One KeyDown handler serves every edit text box, dispatching on the control's Name string, so
    ''' renaming a control silently drops it out of its Case branch. Enter and Down both advance
    ''' focus.
    ''' </summary>
    Private Sub txt_All_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_Type.KeyDown, txt_artikal_aktivan.KeyDown, txt_AutoNormativ.KeyDown, txt_articleType.KeyDown, txt_articleGroup.KeyDown, txt_barcode.KeyDown, txt_drinkGroup.KeyDown, txt_index_color.KeyDown, txt_index_size.KeyDown, txt_MjestoIzdavanja.KeyDown, txt_name.KeyDown, txt_opis.KeyDown, txt_PDV.KeyDown, txt_PNP.KeyDown, txt_price.KeyDown, txt_priceWithDiscount.KeyDown, txt_priceWithDiscount_2.KeyDown, txt_priceWithDiscount_3.KeyDown, txt_sifra.KeyDown, txt_sifra_kpd.KeyDown, txt_jmj.KeyDown


        Try

            ' The cast assumes every wired control is a TextBox; any other control throws here,
            ' and the catch logs the error.
            Dim active_textbox As TextBox = CType(sender, TextBox)

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Select Case active_textbox.Name

                    'when LAST VISIBLE control
                    Case "txt_opis"
                        ' The description box acts as the last field. Enter or Down jumps straight
                        ' to the KPD code box instead of following tab order, and Handled stops
                        ' the key from being processed further.
                        e.Handled = True 'when ENTER on last active control return new insert
                        Me.txt_sifra_kpd.Select()
                        Me.txt_sifra_kpd.Focus()


                    Case Else
                        ' Moving forward with tab stops only, nested containers included and wrap
                        ' on, so the last tab stop before the description box wraps around to the
                        ' first.
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                End Select

            ElseIf e.KeyCode = Keys.Up Then

                ' Up mirrors Down: from the description box it returns to the third discounted
                ' price, and from any other box it steps backward in tab order with wrap.
                Select Case active_textbox.Name
                    Case "txt_opis"
                        Me.txt_priceWithDiscount_3.Select()
                        Me.txt_priceWithDiscount_3.Focus()
                        e.Handled = True
                    Case Else
                        Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                End Select

            ElseIf e.KeyCode = Keys.Back Then
                ' Backspace on a lookup box clears the whole selection at once: the box, its
                ' display label, and the companion ID, number, percentage or type labels. That way
                ' no ID is left behind with a blank name. Handled is not set, so the key still
                ' reaches the box afterwards, and boxes not listed keep normal Backspace editing.
                Select Case active_textbox.Name
                    Case "txt_index_color"
                        Me.txt_index_color.Text = ""
                        Me.lbl_index_color.Text = ""
                        Me.lbl_index_color_nr.Text = ""
                        ' Resetting the swatch to the form's own background makes it look empty
                        ' instead of showing the previous colour.
                        lbl_index_color_color.BackColor = Me.BackColor
                    Case "txt_index_size"
                        Me.txt_index_size.Text = ""
                        Me.lbl_index_size.Text = ""
                        Me.lbl_index_size_nr.Text = ""
                    Case "txt_PNP"
                        Me.txt_PNP.Text = ""
                        Me.lbl_PNP.Text = ""
                        Me.lbl_PNP_ID.Text = ""
                        Me.lbl_PNP_postotak.Text = ""
                    Case "txt_PDV"
                        Me.txt_PDV.Text = ""
                        Me.lbl_PDV.Text = ""
                        Me.lbl_PDV_ID.Text = ""
                        Me.lbl_PDV_postotak.Text = ""
                        Me.lbl_PDV_type.Text = ""
                    Case "txt_MjestoIzdavanja"
                        Me.lbl_MjestoIzdavanja.Text = ""
                        Me.txt_MjestoIzdavanja.Text = ""
                        Me.lbl_MjestoIzdavanja_ID.Text = ""
                    Case "txt_articleGroup"
                        Me.lbl_articleGroup.Text = ""
                        Me.txt_articleGroup.Text = ""
                        Me.lbl_articleGroup_ID.Text = ""
                    Case "txt_sifra_kpd"
                        Me.lbl_sifra_kpd.Text = ""
                        Me.txt_sifra_kpd.Text = ""
                        Me.txt_sifra_kpd.Text = ""
                End Select

            ElseIf e.KeyCode = Keys.F4 Then
                ' F4 opens a picker only for lookup boxes; the free-text boxes (name, prices,
                ' barcode, description, code) have no F4 action.
                Select Case active_textbox.Name

                    Case "txt_index_color"
                        StartOptions_SELECT_INDEX_COLOR()

                    Case "txt_index_size"
                        StartOptions_SELECT_INDEX_SIZE()

                    Case "txt_articleType"
                        StartOptions_SELECT_KATEGORIJA()

                    Case "txt_drinkGroup"
                        StartOptions_SELECT_GRUPA_PICA()

                    Case "txt_articleGroup"
                        StartOptions_SELECT_GRUPA_ARTIKALA()

                    Case "txt_PNP"
                        StartOptions_SELECT_GRUPA_PNP()

                    Case "txt_PDV"
                        StartOptions_SELECT_GRUPA_PDV()

                    Case "txt_MjestoIzdavanja"
                        StartOptions_SELECT_MJESTO_IZDAVANJA()

                    ' With F4 the unit box opens the selection routine, whereas a click on it
                    ' opens the insert routine.
                    Case "txt_jmj"
                        StartOptions_SELECT_JMJ()

                    Case "txt_Type"
                        StartOptions_Select_TYPE()

                    Case "txt_sifra_kpd"
                        StartOptions_SELECT_SIFRA_KPD()

                End Select

            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("623434015" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' On the PC program type a click does nothing extra, so the mouse only places the caret. On
    ''' other types every click opens a routine for that box: an INSERT routine for free-text fields
    ''' and a SELECT routine for lookups. The active and auto-normative boxes are not wired to this
    ''' handler.
    ''' </summary>
    Private Sub txt_ALL_Click(sender As Object, e As EventArgs) Handles txt_Type.Click, txt_articleType.Click, txt_articleGroup.Click, txt_barcode.Click, txt_drinkGroup.Click, txt_index_color.Click, txt_index_size.Click, txt_MjestoIzdavanja.Click, txt_name.Click, txt_opis.Click, txt_PDV.Click, txt_PNP.Click, txt_price.Click, txt_priceWithDiscount.Click, txt_priceWithDiscount_2.Click, txt_priceWithDiscount_3.Click, txt_sifra.Click, txt_sifra_kpd.Click, txt_jmj.Click
        Try

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Exit Sub
            End If

            Dim active_textbox As TextBox = CType(sender, TextBox)

            Select Case active_textbox.Name

                Case "txt_index_color"
                    StartOptions_SELECT_INDEX_COLOR()

                Case "txt_index_size"
                    StartOptions_SELECT_INDEX_SIZE()


                ' Unlike F4, clicks also cover the free-text fields, each of which has its own
                ' input routine.
                Case "txt_sifra"
                    StartOptions_INSERT_SIFRA()

                Case "txt_barcode"
                    StartOptions_INSERT_BAR_CODE()

                Case "txt_opis"
                    StartOptions_INSERT_OPIS()

                Case "txt_jmj"
                    StartOptions_INSERT_JMJ()

                Case "txt_name"
                    StartOptions_INSERT_NAZIV()

                Case "txt_price"
                    StartOptions_INSERT_CIJENA()

                Case "txt_priceWithDiscount"
                    StartOptions_INSERT_CIJENA_POPUST()

                Case "txt_priceWithDiscount_2"
                    StartOptions_INSERT_CIJENA_POPUST_2()

                Case "txt_priceWithDiscount_3"
                    StartOptions_INSERT_CIJENA_POPUST_3()


                Case "txt_Type"
                    StartOptions_Select_TYPE()

                Case "txt_drinkGroup"
                    StartOptions_SELECT_GRUPA_PICA()

                Case "txt_articleGroup"
                    StartOptions_SELECT_GRUPA_ARTIKALA()

                Case "txt_sifra_kpd"
                    StartOptions_SELECT_SIFRA_KPD()

                Case "txt_articleType"
                    StartOptions_SELECT_KATEGORIJA()

                Case "txt_PNP"
                    StartOptions_SELECT_GRUPA_PNP()

                Case "txt_PDV"
                    StartOptions_SELECT_GRUPA_PDV()

                Case "txt_MjestoIzdavanja"
                    StartOptions_SELECT_MJESTO_IZDAVANJA()


            End Select


        Catch ex As Exception
            mod_log_ErrorFileWrite("623434016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Blocks letters only in the code, index and price boxes. Digits, punctuation such as decimal
    ''' separators or a minus sign, and control keys still pass, so the text is not guaranteed to be
    ''' a valid number. Char.IsLetter is Unicode-aware, so letters from any script are rejected, not
    ''' just Latin ones.
    ''' </summary>
    Private Sub txt_ALL_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_index_size.KeyPress, txt_sifra.KeyPress, txt_index_color.KeyPress, txt_priceWithDiscount.KeyPress, txt_priceWithDiscount_2.KeyPress, txt_priceWithDiscount_3.KeyPress, txt_price.KeyPress

        Try

            If Char.IsLetter(e.KeyChar) Then
                e.Handled = True
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("623434017" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_opis_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_opis.KeyPress
        Try

            ' Enter and other control characters except Backspace are not inserted into the
            ' description; Enter is handled in KeyDown as navigation instead.
            If Char.IsControl(e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back Then
                ' Backspace is let through so the user can still delete characters in the
                ' description.
                e.Handled = True
            End If

        Catch ex As Exception
            ' The error code is distinct from the other handlers' codes, so the log shows which
            ' method failed.
            mod_log_ErrorFileWrite("6234343447" & vbNewLine & ex.ToString)
        End Try

    End Sub

End Class
