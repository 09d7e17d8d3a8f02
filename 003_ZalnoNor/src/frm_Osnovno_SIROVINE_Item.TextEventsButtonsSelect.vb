' Handles the events of the raw-material item dialog, from field entry through lookups to saving.
' Focus changes set two hint labels. On program types other than PC, they also show or hide an
' on-screen keyboard button. The numeric boxes are filtered on key press and rewritten on
' validation, and the active-flag box is held to one of two values. Lookup buttons open list
' dialogs whose chosen row is copied into a visible box and hidden labels, and the OK handler
' reads those labels back to build the item it inserts or updates. The category ID in lbl_PHO_ID
' also filters the group list, so the group choice depends on the category already chosen. Each
' handler catches its own exceptions and logs them with a numeric tag.
Imports System.ComponentModel

Partial Public Class frm_Osnovno_SIROVINE_Item
    Inherits Form

    ''' <summary>
    ''' One GotFocus handler serves all eleven boxes. It first applies the shared focus styling and
    ''' then sets the hint labels per field. The keyboard button is shown for free-typed fields
    ''' (code, name and the three numeric boxes) and hidden for list-filled fields and the active
    ''' flag. On the PC program type the button's visibility is never changed here. If the sender is
    ''' not a TextBox, the cast throws and the error is only logged.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(sender As Object, e As EventArgs) Handles txt_sifra.GotFocus, txt_naziv.GotFocus, txt_JMJ.GotFocus, txt_Type.GotFocus, _
                                                                           txt_PDV.GotFocus, txt_PHO.GotFocus, txt_group.GotFocus, txt_minKolicina.GotFocus, _
                                                                           txt_povratna_naknada.GotFocus, txt_dozvoljen_otpis.GotFocus, txt_aktivan.GotFocus
        Try
            Dim sendT As TextBox = CType(sender, TextBox)
            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(sendT)
            ' The switch matches control names as strings, so renaming a box in the designer makes
            ' it fall through every case and leaves the labels as they were.
            Select Case sendT.Name
                Case "txt_sifra"
                    lab_F_options1.Text = ""
                    lab_F_options2.Text = str_frmSirovineDetails_F_options_Default
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = True
                    End If


                Case "txt_naziv"
                    lab_F_options1.Text = ""
                    lab_F_options2.Text = str_frmSirovineDetails_F_options_Default
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = True
                    End If


                Case "txt_JMJ"
                    lab_F_options1.Text = str_frmSirovineDetails_F_options_ChooseJMJ_1
                    lab_F_options2.Text = str_frmSirovineDetails_F_options_ChooseJMJ_2
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = False
                    End If


                Case "txt_group"
                    lab_F_options1.Text = str_frmSirovineDetails_F_options_ChooseGroup_1
                    lab_F_options2.Text = str_frmSirovineDetails_F_options_ChooseGroup_2
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = False
                    End If


                Case "txt_PHO"
                    lab_F_options1.Text = str_frmSirovineDetails_F_options_ChooseCategory_1
                    lab_F_options2.Text = str_frmSirovineDetails_F_options_ChooseCategory_2
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = False
                    End If


                Case "txt_PDV"
                    lab_F_options1.Text = str_frmSirovineDetails_F_options_ChoosePDV_1
                    lab_F_options2.Text = str_frmSirovineDetails_F_options_ChoosePDV_2
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = False
                    End If

                Case "txt_Type"
                    lab_F_options1.Text = str_frmSirovineDetails_F_options_ChooseType_1
                    lab_F_options2.Text = str_frmSirovineDetails_F_options_ChooseType_2
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = False
                    End If


                Case "txt_minKolicina"
                    lab_F_options1.Text = ""
                    lab_F_options2.Text = str_frmSirovineDetails_F_options_Default
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = True
                    End If


                Case "txt_povratna_naknada"
                    lab_F_options1.Text = ""
                    lab_F_options2.Text = str_frmSirovineDetails_F_options_Default
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = True
                    End If

                Case "txt_dozvoljen_otpis"
                    lab_F_options1.Text = ""
                    lab_F_options2.Text = str_frmSirovineDetails_F_options_Default
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = True
                    End If

                Case "txt_aktivan"
                    lab_F_options1.Text = ""
                    lab_F_options2.Text = str_frmSirovineDetails_F_options_Default
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        UltraButton_Keyboard.Visible = False
                    End If

            End Select


        Catch ex As Exception
            mod_log_ErrorFileWrite("77333013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Undoes the styling that the GotFocus handler applied through its paired shared helper. It
    ''' does nothing field-specific.
    ''' </summary>
    Private Sub txt_ALL_LostFocus(sender As Object, e As EventArgs) Handles txt_sifra.LostFocus, txt_naziv.LostFocus, txt_JMJ.LostFocus, txt_Type.LostFocus, _
                                                                            txt_PDV.LostFocus, txt_PHO.LostFocus, txt_group.LostFocus, txt_minKolicina.LostFocus, txt_povratna_naknada.LostFocus, txt_dozvoljen_otpis.LostFocus, txt_aktivan.LostFocus
        Try
            Dim sendT As TextBox = CType(sender, TextBox)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(sendT)
        Catch ex As Exception
            mod_log_ErrorFileWrite("77333014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only letters are blocked in the three numeric boxes. Digits, separators, minus signs, other
    ''' symbols and control keys pass through, so non-numeric text can still arrive and is handled
    ''' by Validating.
    ''' </summary>
    Private Sub txt_ALL_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_minKolicina.KeyPress, txt_povratna_naknada.KeyPress, txt_dozvoljen_otpis.KeyPress
        Try
            If Char.IsLetter(e.KeyChar) Then
                e.Handled = True
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("77333015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Normalizes the numeric boxes when focus leaves them. Text that is not numeric becomes 0,
    ''' negatives become 0, and the result is rewritten in a fixed format. e.Cancel is never set, so
    ''' focus always moves on. The format groups thousands and keeps at least one integer digit. For
    ''' example, 1234.5 becomes "1,234.50" under a culture with comma grouping. IsNumeric, CDbl and
    ''' ToString all use the current culture, so the rewritten text parses again on the next pass.
    ''' </summary>
    Private Sub txt_ALL_Validating(sender As Object, e As CancelEventArgs) Handles txt_minKolicina.Validating, txt_povratna_naknada.Validating, txt_dozvoljen_otpis.Validating
        Dim sendT As TextBox = CType(sender, TextBox)
        Try
            Select Case sendT.Name
                ' This box is clamped to the range 0 to 100 and later saved as Kalo. For example,
                ' "150" becomes "100.00", "-5" becomes "0.00" and "abc" becomes "0.00".
                Case "txt_dozvoljen_otpis"
                    Dim curValue As Double = 0.0
                    If IsNumeric(sendT.Text) Then
                        curValue = CDbl(sendT.Text)
                        If curValue < 0.0 Then
                            curValue = 0.0
                        ElseIf curValue > 100.0 Then
                            curValue = 100.0
                        End If
                    End If
                    sendT.Text = curValue.ToString("####,##0.00")

                ' The minimum quantity keeps three decimals and has no upper bound. For example,
                ' "-3" becomes "0.000" and "2.5" becomes "2.500".
                Case "txt_minKolicina"
                    Dim curValue As Double = 0.0
                    If IsNumeric(sendT.Text) Then
                        curValue = CDbl(sendT.Text)
                        If curValue < 0.0 Then
                            curValue = 0.0
                        End If
                    End If
                    sendT.Text = curValue.ToString("####,##0.000")

                ' Only txt_povratna_naknada reaches this branch, because the other two handled
                ' boxes have their own cases.
                Case Else
                    Dim curValue As Double = 0.0
                    If IsNumeric(sendT.Text) Then
                        curValue = CDbl(sendT.Text)
                        If curValue < 0.0 Then
                            curValue = 0.0
                        End If
                    End If
                    sendT.Text = curValue.ToString("####,##0.00")

            End Select
        Catch ex As Exception
            ' On an unexpected failure the box is emptied rather than left holding unnormalized
            ' text.
            mod_log_ErrorFileWrite("77333016" & vbNewLine & ex.ToString)
            sendT.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' Forces the active flag to exactly str_D or str_N. Input matching str_D case-insensitively is
    ''' rewritten as str_D, and anything else, including empty text, becomes str_N. Assigning Text
    ''' inside this handler raises TextChanged again, but that nested pass sees a value that is
    ''' already canonical.
    ''' </summary>
    Private Sub txt_DA_NE_TextChanged(sender As Object, e As EventArgs) Handles txt_aktivan.TextChanged
        Try
            Dim sendT As TextBox = CType(sender, TextBox)
            If sendT.Text.ToUpper = str_D Then
                sendT.Text = str_D
            ElseIf sendT.Text.ToUpper = str_N Then
                sendT.Text = str_N
            Else
                sendT.Text = str_N
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("443450417" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Typing D or N, in either case, sets the flag directly. Control keys such as Backspace leave
    ''' it unchanged, and any other printable key sets str_N. The key press is not marked handled,
    ''' so the TextChanged handler then reduces whatever text results back to one of the two values.
    ''' </summary>
    Private Sub txt_txt_DA_NE_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_aktivan.KeyPress
        Try
            Dim sendT As TextBox = CType(sender, TextBox)
            Select Case Char.ToUpper(e.KeyChar)
                Case str_D
                    sendT.Text = str_D
                Case str_N
                    sendT.Text = str_N
                Case Else
                    If Not Char.IsControl(e.KeyChar) Then sendT.Text = str_N
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("443480418" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the required fields in this order: code, name, tax group. The first empty one shows
    ''' an error and returns without setting DialogResult, so the dialog stays open. Unit, category,
    ''' group and type are not required here.
    ''' </summary>
    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click
        Try
            If txt_sifra.Text.Trim = "" Then
                Dim curMSG As New frm_Pub_MESSAGEBOX(str_frmSirovineDetails_MsgBox_Error_EmptySifra, Enum_MessageBox.MSG_ERROR)
                curMSG.ShowDialog()
                curMSG.Dispose()
                Exit Sub
            End If

            If txt_naziv.Text.Trim = "" Then
                Dim curMSG As New frm_Pub_MESSAGEBOX(str_frmSirovineDetails_MsgBox_Error_EmptyName, Enum_MessageBox.MSG_ERROR)
                curMSG.ShowDialog()
                curMSG.Dispose()
                Exit Sub
            End If

            If txt_PDV.Text.Trim = "" Then
                Dim curMSG As New frm_Pub_MESSAGEBOX(str_frmSirovineDetails_MsgBox_Error_EmptyPorez, Enum_MessageBox.MSG_ERROR)
                curMSG.ShowDialog()
                curMSG.Dispose()
                Exit Sub
            End If

            ' A new item gets ID -1 and a creation time, while an edited item keeps the current
            ' item's ID. In any other mode the ID and creation time keep their defaults, and
            ' neither database call below runs.
            Dim curSirovinaItem As New cls_osn_SIROVINA_Item
            If enum_FormMode = Enum_DialogMode.VIEW_EDIT Then
                curSirovinaItem.ID = varCurrentSirovina.ID
            ElseIf enum_FormMode = Enum_DialogMode.VIEW_NEW Then
                curSirovinaItem.ID = -1
                curSirovinaItem.VrijemeKreiranja = Now()
            End If
            curSirovinaItem.Sifra = txt_sifra.Text.Trim
            curSirovinaItem.Naziv = txt_naziv.Text.Trim
            curSirovinaItem.JMJ = txt_JMJ.Text.Trim

            ' The type index, category ID, PDV ID and PDV percentage come from hidden labels that
            ' only the selection routines and clear buttons fill. Text typed directly into the
            ' visible boxes does not change them.
            curSirovinaItem.Tip_Index = mod_convert_data_STRING_To_INTEGER(lbl_Type_index.Text.Trim)
            curSirovinaItem.Tip_Naziv = mod_public_Get_SIROVINA_TYPE_NAME_By_Index(curSirovinaItem.Tip_Index)
            curSirovinaItem.Kategorija_Naziv = txt_PHO.Text.Trim
            curSirovinaItem.Kategorija_ID = mod_convert_data_STRING_To_INTEGER(lbl_PHO_ID.Text.Trim)
            curSirovinaItem.GrupaPDV_ID = mod_convert_data_STRING_To_INTEGER(lbl_PDV_ID.Text.Trim)
            curSirovinaItem.GrupaPDV_Naziv = txt_PDV.Text.Trim
            curSirovinaItem.GrupaPDV_Postotak = mod_convert_data_STRING_To_DOUBLE(lbl_PDV_Postotak.Text.Trim)
            curSirovinaItem.GrupaSir_Naziv = txt_group.Text.Trim
            curSirovinaItem.GrupaSir_ID = mod_convert_data_STRING_To_INTEGER(lbl_group_ID.Text.Trim)
            curSirovinaItem.MinKolicina = mod_convert_data_STRING_To_DOUBLE(txt_minKolicina.Text.Trim)
            curSirovinaItem.Kalo = mod_convert_data_STRING_To_DOUBLE(txt_dozvoljen_otpis.Text.Trim)

            curSirovinaItem.PovratnaNaknada = mod_convert_data_STRING_To_DOUBLE(txt_povratna_naknada.Text.Trim)

            ' The item is active only when the text equals str_D exactly, which the TextChanged
            ' handler guarantees by normalizing it.
            If txt_aktivan.Text = str_D Then
                curSirovinaItem.Aktivan = True
            Else
                curSirovinaItem.Aktivan = False
            End If

            ' Whatever the database layer returns replaces the locally built item. That returned
            ' object is what gets stored as the current item.
            If enum_FormMode = Enum_DialogMode.VIEW_EDIT Then
                curSirovinaItem = var_DatabaseObject.DBase_Update_SIROVINE(curSirovinaItem)
            ElseIf enum_FormMode = Enum_DialogMode.VIEW_NEW Then
                curSirovinaItem = var_DatabaseObject.DBase_Insert_SIROVINE(curSirovinaItem)
            End If

            ' Setting DialogResult on a modal form closes it, so the item is stored first for use
            ' after the dialog ends.
            varCurrentSirovina = curSirovinaItem
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            ' Database errors are mapped to a message for the user. DialogResult stays unset, so
            ' the dialog remains open and the entry can be corrected and saved again.
            Dim curSQLErrorNumber As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim curMSG As New frm_Pub_MESSAGEBOX(curSQLErrorNumber, Enum_MessageBox.MSG_ERROR)
            curMSG.ShowDialog()
            curMSG.Dispose()

            mod_log_ErrorFileWrite("77333017" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Closes the dialog without touching varCurrentSirovina.
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_log_ErrorFileWrite("77333018" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the currently focused control to the shared click handler as if it had been clicked.
    ''' If the active control is not a TextBox, the cast throws and the error is only logged.
    ''' </summary>
    Private Sub UltraButton_Keyboard_Click(sender As Object, e As EventArgs) Handles UltraButton_Keyboard.Click
        Try
            Dim curControl As Control
            curControl = ActiveControl
            Dim curTextBox As TextBox = CType(curControl, TextBox)
            txt_ALL_Click(curTextBox, Nothing)
        Catch ex As Exception
            mod_log_ErrorFileWrite("77333019" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Moves focus forward in tab order. The arguments restrict it to tab stops, include nested
    ''' containers and wrap from the last control to the first.
    ''' </summary>
    Private Sub UltraButton_down_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

        Catch ex As Exception
            mod_log_ErrorFileWrite("77333020" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Moves focus backward in tab order, with the same tab-stop, nesting and wrap-around rules as
    ''' the down button.
    ''' </summary>
    Private Sub UltraButton_up_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

        Catch ex As Exception
            mod_log_ErrorFileWrite("77333021" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Dispatches all lookup, clear and flag buttons by control name. Each lookup has its own
    ''' routine. The clear buttons blank the visible box, its label and the hidden ID; for PDV they
    ''' also blank the percentage, so OK then converts empty strings. After a clear or flag change,
    ''' focus returns to the affected box.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(sender As Object, e As EventArgs) Handles UltraButton_Select_GrupaPDV.Click, UltraButton_Select_GrupaSirovina.Click, _
                                                                                UltraButton_Select_Kategorija.Click, UltraButton_Select_JMJ.Click, _
                                                                                UltraButton_aktivan_DA.Click, UltraButton_aktivan_NE.Click, _
                                                                                UltraButton_Select_GrupaPDV_Clear.Click, UltraButton_Select_GrupaSirovina_Clear.Click, UltraButton_Select_Type.Click
        Try
            Dim sendB As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case sendB.Name
                Case "UltraButton_Select_Type"
                    StartOption_Select_TYPE()
                Case "UltraButton_Select_GrupaPDV"
                    StartOption_Select_PDV_GRUPA()
                Case "UltraButton_Select_GrupaPDV_Clear"
                    lbl_PDV.Text = ""
                    txt_PDV.Text = ""
                    lbl_PDV_ID.Text = ""
                    lbl_PDV_Postotak.Text = ""
                    txt_PDV.Select()
                    txt_PDV.Focus()

                Case "UltraButton_Select_GrupaSirovina"
                    StartOption_Select_SIROVINE_GRUPA()
                Case "UltraButton_Select_GrupaSirovina_Clear"
                    lbl_group.Text = ""
                    txt_group.Text = ""
                    lbl_group_ID.Text = ""
                    txt_group.Select()
                    txt_group.Focus()

                Case "UltraButton_Select_Kategorija"
                    StartOption_Select_KATEGORIJA()

                Case "UltraButton_Select_JMJ"
                    StartOption_Select_JMJ()

                ' Focus is moved before the text is set, and the TextChanged handler keeps the
                ' value canonical.
                Case "UltraButton_aktivan_DA"
                    txt_aktivan.Select()
                    txt_aktivan.Focus()
                    txt_aktivan.Text = str_D

                Case "UltraButton_aktivan_NE"
                    txt_aktivan.Select()
                    txt_aktivan.Focus()
                    txt_aktivan.Text = str_N

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("77333022" & vbNewLine & ex.ToString)
        End Try
    End Sub


#Region "SELECT_BY_LIST - GENERAL"

    ''' <summary>
    ''' Loads the group list on first use and reuses it afterwards. Before showing the list, it
    ''' filters to groups tied to the selected category or to no category. For example, category ID
    ''' "4" gives the filter "gs_sysk_id_fk = '4' OR gs_sysk_id_fk is null". The filter is set on
    ''' the cached view, so each call replaces the previous one.
    ''' </summary>
    Public Sub StartOption_Select_SIROVINE_GRUPA()
        Try
            If GRUPE_SIROVINA_list Is Nothing Then
                GRUPE_SIROVINA_list = var_DatabaseObject.DBase_Get_GRUPA_SIROVINA
            End If


            GRUPE_SIROVINA_list.Lista_DView.RowFilter = "gs_sysk_id_fk = '" & lbl_PHO_ID.Text.Trim & "' OR gs_sysk_id_fk is null"

            Dim frmSelect As New frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
            frmSelect.enum_FormSelectMediumEditData = Enum_SelectListMediumEdit.GRUPE_SIROVINA
            frmSelect.SetData(GRUPE_SIROVINA_list.Lista_DView)
            ' Refresh and DoEvents let this form repaint after the modal list closes, before its
            ' result is read.
            frmSelect.ShowDialog()
            Me.Refresh()
            Application.DoEvents()

            If frmSelect.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The chosen row's primary key and name fill the hidden ID label, the visible box
                ' and its label. OK later reads the ID back from lbl_group_ID.
                Dim curRowIndex As String = frmSelect.sel_Row.Cells("gs_id_pk").Value
                Dim curRowNAME As String = frmSelect.sel_Row.Cells("gs_name").Value

                lbl_group.Text = curRowNAME
                txt_group.Text = curRowNAME
                lbl_group_ID.Text = curRowIndex
            End If
            ' The list form is disposed only after its selected row has been read. Focus then
            ' returns to the group box whether or not a choice was made.
            frmSelect.Dispose()
            txt_group.Select()
            txt_group.Focus()
        Catch ex As Exception
            mod_log_ErrorFileWrite("77333023" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same cached-load and modal-select pattern as the group lookup, using the small
    ''' list form. After a category is picked, Check_SirovinaGroup_ByCategory runs, because the
    ''' group list is filtered by the category ID just stored in lbl_PHO_ID.
    ''' </summary>
    Public Sub StartOption_Select_KATEGORIJA()
        Try
            If KAT_SIROVINAdtable Is Nothing Then
                KAT_SIROVINAdtable = var_DatabaseObject.DBase_Get_SYS_KATEGORIJE_SIROVINA()
            End If

            Dim frmSelect As New frm_Pub_LIST_SELECT_SMALL
            frmSelect.enum_CurFormSelectListSmall = Enum_SelectListSmall.SYSTEM_KATEGORIJE_SIROVINA
            frmSelect.SetData(KAT_SIROVINAdtable)
            frmSelect.ShowDialog()
            Me.Refresh()
            Application.DoEvents()

            If frmSelect.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim curRowIndex As String = frmSelect.sel_SortByRow.Cells("sysk_id_pk").Value
                Dim curRowNAME As String = frmSelect.sel_SortByRow.Cells("sysk_name").Value

                lbl_PHO.Text = curRowNAME
                txt_PHO.Text = curRowNAME
                lbl_PHO_ID.Text = curRowIndex

                Check_SirovinaGroup_ByCategory()
            End If
            frmSelect.Dispose()
            txt_PHO.Select()
            txt_PHO.Focus()

        Catch ex As Exception
            mod_log_ErrorFileWrite("77333024" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the unit list once and keeps it for later calls. Only the chosen unit's name is kept,
    ''' with no ID, and OK saves it straight from txt_JMJ.
    ''' </summary>
    Public Sub StartOption_Select_JMJ()
        Try
            If JMJ_dtable Is Nothing Then
                JMJ_dtable = var_DatabaseObject.DBase_Get_SYS_JMJ
            End If

            Dim frmSelect As New frm_Pub_LIST_SELECT_SMALL
            frmSelect.enum_CurFormSelectListSmall = Enum_SelectListSmall.LISTA_JMJ
            frmSelect.SetData(JMJ_dtable)
            frmSelect.ShowDialog()
            Me.Refresh()
            Application.DoEvents()

            If frmSelect.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim curRowNAME As String = frmSelect.sel_SortByRow.Cells("sy_jmj_name").Value

                txt_JMJ.Text = curRowNAME
                lbl_JMJ.Text = curRowNAME

            End If
            frmSelect.Dispose()
            txt_JMJ.Select()
            txt_JMJ.Focus()
        Catch ex As Exception
            mod_log_ErrorFileWrite("643222133" & vbNewLine & ex.ToString)
        End Try
    End Sub


#End Region


End Class
