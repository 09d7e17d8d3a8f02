' Styles the raw-material item form and switches it between a read-only view and an edit view,
' then routes key presses and clicks on its text boxes to pickers or on-screen keyboards.
' Display_GUI applies skin styling to every label, text box and button once, then sets button
' visibility from the licence program type: on PC the touch buttons are hidden and the two
' lab_F_options labels are shown, otherwise the reverse. SetView_READONLY and SetView_EDIT swap
' each field between its text box and its label twin, and they change button visibility only
' outside PC mode, so they rely on Display_GUI having set the PC state already. On PC, lookups are
' reached with F4 in the KeyDown handler, while in touch mode a click opens the shared
' memFrm_Touch_Keyboard_FULL or memFrm_Touch_Keyboard_NUMBER dialog or a selection picker. Every
' method catches its exceptions and writes them to the error log with its own numeric code instead
' of rethrowing.
Partial Class frm_Osnovno_SIROVINE_Item
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Styling runs first and visibility last, so the PC or touch choice below decides the final
    ''' visible state of each button and F-option label.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat1)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat2)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat3)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat4)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat6)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat7)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat8)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat9)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat10)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat11)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat12)

            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_naziv)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_sifra)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_Type)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_JMJ)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_PHO)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_PHO_ID)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_PDV)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_PDV_ID)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_PDV_Postotak)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_group)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_group_ID)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_minKolicina)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_povratna_naknada)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_dozvoljen_otpis)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_aktivan)


            '------------------
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_sifra)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_naziv)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_JMJ)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_PDV)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_Type)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_PHO)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_group)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_minKolicina)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_povratna_naknada)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_dozvoljen_otpis)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_aktivan)

            '--------------------
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options2)


            '--------------------
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Select_Type)

            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Select_GrupaPDV)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Select_GrupaPDV_Clear)

            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Select_GrupaSirovina)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Select_GrupaSirovina_Clear)

            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Select_Kategorija)

            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Select_JMJ)

            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_aktivan_DA)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_aktivan_NE)
            '--------------------
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Keyboard)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)

            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_OK)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)


            '----------------
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                ' In PC mode every touch button is hidden, including OK and Cancel, and the
                ' lab_F_options labels are shown instead.
                Me.UltraButton_Select_Type.Visible = False

                Me.UltraButton_Select_GrupaPDV.Visible = False
                Me.UltraButton_Select_GrupaPDV_Clear.Visible = False
                Me.UltraButton_Select_GrupaSirovina.Visible = False
                Me.UltraButton_Select_GrupaSirovina_Clear.Visible = False

                Me.UltraButton_Select_Kategorija.Visible = False
                Me.UltraButton_Select_JMJ.Visible = False

                Me.UltraButton_aktivan_DA.Visible = False
                Me.UltraButton_aktivan_NE.Visible = False

                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_Keyboard.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_up.Visible = False

                Me.lab_F_options1.Visible = True
                Me.lab_F_options2.Visible = True

                ' Only the PC branch sets this width of 432; the touch branch leaves both widths
                ' as they were.
                Me.txt_PHO.Width = 432
                Me.txt_group.Width = 432

            Else
                ' The touch branch mirrors the PC branch exactly: every button hidden there is
                ' shown here, and the F-option labels are hidden.
                Me.UltraButton_Select_Type.Visible = True

                Me.UltraButton_Select_GrupaPDV.Visible = True
                Me.UltraButton_Select_GrupaPDV_Clear.Visible = True
                Me.UltraButton_Select_GrupaSirovina.Visible = True
                Me.UltraButton_Select_GrupaSirovina_Clear.Visible = True

                Me.UltraButton_Select_Kategorija.Visible = True
                Me.UltraButton_Select_JMJ.Visible = True

                Me.UltraButton_aktivan_DA.Visible = True
                Me.UltraButton_aktivan_NE.Visible = True

                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_Keyboard.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_up.Visible = True

                Me.lab_F_options1.Visible = False
                Me.lab_F_options2.Visible = False
            End If

        Catch ex As Exception
            ' The code 77333006 ties the log entry to this method; the exception is not rethrown,
            ' so the caller carries on with whatever styling was applied before the failure.
            mod_log_ErrorFileWrite("77333006" & vbNewLine & ex.ToString)
        Finally
        End Try
    End Sub

#Region "VIEW selections setings"


    ''' <summary>
    ''' Fills the category fields with the first row of the category table: the ID goes into
    ''' lbl_PHO_ID, and the name goes into both txt_PHO and lbl_PHO so that whichever view is active
    ''' shows it.
    ''' </summary>
    Public Sub SetDefault_KATEGRIJA_SIROVINA()
        Try

            ' The table is kept in KAT_SIROVINAdtable and loaded from the database only when it is
            ' still Nothing, so later calls reuse the cached rows and do not re-query.
            If KAT_SIROVINAdtable Is Nothing Then
                KAT_SIROVINAdtable = var_DatabaseObject.DBase_Get_SYS_KATEGORIJE_SIROVINA()
            End If

            'SET DEFAULT Kategrija
            If KAT_SIROVINAdtable IsNot Nothing Then
                ' A missing or empty table leaves all three category fields unchanged and raises
                ' no error.
                If KAT_SIROVINAdtable.Rows.Count <> 0 Then
                    ' Row 0 is the default. Each Item value is converted implicitly to String, so
                    ' a DBNull in sysk_id_pk or sysk_name throws an InvalidCastException that is
                    ' logged as 77333008.
                    Me.lbl_PHO_ID.Text = KAT_SIROVINAdtable.Rows(0).Item("sysk_id_pk")
                    Me.txt_PHO.Text = KAT_SIROVINAdtable.Rows(0).Item("sysk_name")
                    Me.lbl_PHO.Text = KAT_SIROVINAdtable.Rows(0).Item("sysk_name")
                End If
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("77333008" & vbNewLine & ex.ToString)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Hides each editable text box and shows its label twin. The ID and percentage labels are not
    ''' touched here.
    ''' </summary>
    Public Sub SetView_READONLY()
        Try

            Me.txt_sifra.Visible = False
            Me.lbl_sifra.Visible = True

            Me.txt_group.Visible = False
            Me.lbl_group.Visible = True

            Me.txt_naziv.Visible = False
            Me.lbl_naziv.Visible = True

            Me.lbl_PDV.Visible = True
            Me.txt_PDV.Visible = False


            Me.lbl_Type.Visible = True
            Me.txt_Type.Visible = False

            Me.lbl_PHO.Visible = True
            Me.txt_PHO.Visible = False

            Me.txt_JMJ.Visible = False
            Me.lbl_JMJ.Visible = True

            Me.lbl_aktivan.Visible = True
            Me.txt_aktivan.Visible = False

            Me.txt_minKolicina.Visible = False
            Me.lbl_minKolicina.Visible = True

            Me.txt_povratna_naknada.Visible = False
            Me.lbl_povratna_naknada.Visible = True

            Me.txt_dozvoljen_otpis.Visible = False
            Me.lbl_dozvoljen_otpis.Visible = True

            ' The PC branch is empty because in PC mode Display_GUI has already hidden all
            ' buttons.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

            Else

                Me.UltraButton_Select_Type.Visible = False

                Me.UltraButton_Select_GrupaPDV.Visible = False
                Me.UltraButton_Select_GrupaPDV_Clear.Visible = False
                Me.UltraButton_Select_GrupaSirovina.Visible = False
                Me.UltraButton_Select_GrupaSirovina_Clear.Visible = False

                Me.UltraButton_Select_Kategorija.Visible = False

                Me.UltraButton_Select_JMJ.Visible = False
                Me.UltraButton_aktivan_DA.Visible = False
                Me.UltraButton_aktivan_NE.Visible = False


                Me.UltraButton_OK.Visible = False

                Me.UltraButton_Keyboard.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_up.Visible = False

                ' Cancel is the only button left visible in the touch read-only view. Every
                ' selection, keyboard, navigation and OK button is hidden.
                Me.UltraButton_Cancel.Visible = True

            End If

            ' The focus target is the label lbl_naziv, not a text box, because every text box is
            ' now hidden.
            Me.lbl_naziv.Select()
            Me.lbl_naziv.Focus()


        Catch ex As Exception
            ' Logged as 77333009; a failure partway through leaves the fields in a mixed read-only
            ' and edit state.
            mod_log_ErrorFileWrite("77333009" & vbNewLine & ex.ToString)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Exact reverse of SetView_READONLY for the eleven text box and label pairs. Cancel's
    ''' visibility is not changed here, so it keeps whatever state Display_GUI or SetView_READONLY
    ''' left.
    ''' </summary>
    Public Sub SetView_EDIT()
        Try

            Me.txt_sifra.Visible = True
            Me.lbl_sifra.Visible = False

            Me.txt_group.Visible = True
            Me.lbl_group.Visible = False

            Me.txt_naziv.Visible = True
            Me.lbl_naziv.Visible = False

            Me.txt_PDV.Visible = True
            Me.lbl_PDV.Visible = False

            Me.txt_Type.Visible = True
            Me.lbl_Type.Visible = False

            Me.txt_PHO.Visible = True
            Me.lbl_PHO.Visible = False

            Me.txt_JMJ.Visible = True
            Me.lbl_JMJ.Visible = False

            Me.txt_aktivan.Visible = True
            Me.lbl_aktivan.Visible = False

            Me.txt_minKolicina.Visible = True
            Me.lbl_minKolicina.Visible = False

            Me.txt_povratna_naknada.Visible = True
            Me.lbl_povratna_naknada.Visible = False

            Me.txt_dozvoljen_otpis.Visible = True
            Me.lbl_dozvoljen_otpis.Visible = False

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

            Else

                Me.UltraButton_Select_Type.Visible = True

                Me.UltraButton_Select_GrupaPDV.Visible = True
                Me.UltraButton_Select_GrupaPDV_Clear.Visible = True
                Me.UltraButton_Select_GrupaSirovina.Visible = True
                Me.UltraButton_Select_GrupaSirovina_Clear.Visible = True

                Me.UltraButton_Select_Kategorija.Visible = True

                Me.UltraButton_Select_JMJ.Visible = True
                Me.UltraButton_aktivan_DA.Visible = True
                Me.UltraButton_aktivan_NE.Visible = True


                Me.UltraButton_Keyboard.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True

                ' OK is shown again here because SetView_READONLY hid it in touch mode.
                Me.UltraButton_OK.Visible = True

            End If

            ' Edit mode starts on txt_sifra as the first field to fill.
            Me.txt_sifra.Select()
            Me.txt_sifra.Focus()

        Catch ex As Exception
            mod_log_ErrorFileWrite("77333010" & vbNewLine & ex.ToString)
        Finally
        End Try
    End Sub


#End Region

#Region "FORM ITEM - TEXT-BOX"

    ''' <summary>
    ''' Shared KeyDown handler for all eleven text boxes. Enter and Down move forward, Up moves
    ''' back, F4 opens the picker for the five lookup fields, and Backspace clears the group or VAT
    ''' selection.
    ''' </summary>
    Private Sub txt_All_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles _
        txt_group.KeyDown, txt_naziv.KeyDown, txt_JMJ.KeyDown, txt_minKolicina.KeyDown, txt_PHO.KeyDown, txt_povratna_naknada.KeyDown, _
        txt_dozvoljen_otpis.KeyDown, txt_aktivan.KeyDown, txt_sifra.KeyDown, txt_PDV.KeyDown, txt_Type.KeyDown

        Try

            ' DirectCast throws if a non-TextBox is ever wired to this handler; that exception is
            ' caught and logged as 77333011.
            Dim txt As TextBox = DirectCast(sender, TextBox)

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                ' The arguments are forward, tab-stop controls only, nested controls included, and
                ' wrap, so Down on the last field wraps round to the first.
                Me.SelectNextControl(ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(ActiveControl, False, True, True, True)
            ElseIf e.KeyCode = Keys.F4 Then
                ' Dispatch is by the control's Name string, so renaming a text box silently turns
                ' off its F4 picker.
                If txt.Name = "txt_group" Then
                    Call StartOption_Select_SIROVINE_GRUPA()
                ElseIf txt.Name = "txt_PHO" Then
                    Call StartOption_Select_KATEGORIJA()
                ElseIf txt.Name = "txt_JMJ" Then
                    Call StartOption_Select_JMJ()
                ElseIf txt.Name = "txt_PDV" Then
                    Call StartOption_Select_PDV_GRUPA()
                ElseIf txt.Name = "txt_Type" Then
                    Call StartOption_Select_TYPE()
                End If
            ElseIf e.KeyCode = Keys.Back Then

                ' Backspace clears the visible text, the label twin and the hidden ID together
                ' (and the percentage for VAT), so no stale ID stays behind once the name is gone.
                ' e.Handled is not set, so the text box still handles the key itself.
                If txt.Name = "txt_group" Then
                    lbl_group.Text = ""
                    txt_group.Text = ""
                    lbl_group_ID.Text = ""
                ElseIf txt.Name = "txt_PDV" Then
                    lbl_PDV.Text = ""
                    txt_PDV.Text = ""
                    lbl_PDV_ID.Text = ""
                    lbl_PDV_Postotak.Text = ""
                End If
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("77333011" & vbNewLine & ex.ToString)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Shared Click handler for ten text boxes; txt_aktivan is not wired here. Free-text fields
    ''' open the full keyboard, numeric fields open the number keypad, and lookup fields open their
    ''' picker.
    ''' </summary>
    Private Sub txt_ALL_Click(sender As Object, e As System.EventArgs) Handles _
       txt_group.Click, txt_naziv.Click, txt_JMJ.Click, txt_minKolicina.Click, txt_PHO.Click, _
       txt_povratna_naknada.Click, txt_dozvoljen_otpis.Click, txt_sifra.Click, txt_PDV.Click, txt_Type.Click

        Try

            ' On PC a click does nothing, and input goes through the normal text box and the F4
            ' keys.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Return
            End If

            Dim txt As TextBox = DirectCast(sender, TextBox)
            Select Case txt.Name

                Case "txt_sifra"

                    ' The keyboard receives the current text, the field's MaxLength and a caption.
                    ' keyboard_string is copied back only on OK, so Cancel keeps the old text.
                    memFrm_Touch_Keyboard_FULL.SetData(txt_sifra.Text, txt_sifra.MaxLength, str_frmSirovineDetails_Keyboard_SIFRA)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_sifra.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If

                    ' Focus is set back on the field after the modal keyboard closes.
                    txt_sifra.Select()
                    txt_sifra.Focus()

                Case "txt_naziv"

                    memFrm_Touch_Keyboard_FULL.SetData(txt_naziv.Text, txt_naziv.MaxLength, str_frmSirovineDetails_Keyboard_NAME)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_naziv.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If

                    txt_naziv.Select()
                    txt_naziv.Focus()

                Case "txt_JMJ"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_JMJ.Text, txt_JMJ.MaxLength, str_frmSirovineDetails_Keyboard_JMJ)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_JMJ.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If

                    txt_JMJ.Select()
                    txt_JMJ.Focus()

                Case "txt_minKolicina"

                    ' -1 means empty in both directions: a blank field is sent to the keypad as
                    ' -1, and a -1 coming back clears the field.
                    Dim doulbe_temp As Double = -1
                    Try
                        If txt_minKolicina.Text <> "" Then
                            ' Implicit String to Double conversion. Text that does not parse
                            ' throws, the empty inner Catch swallows it, and the keypad opens with
                            ' -1, as if the field were blank.
                            doulbe_temp = txt_minKolicina.Text
                        End If
                    Catch ex As Exception

                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(doulbe_temp, str_frmSirovineDetails_Keyboard_MIN_KOLICINA, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim doulbe_new As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        If doulbe_new = -1 Then
                            txt_minKolicina.Text = ""
                        Else
                            ' The format gives group separators and two decimals, for example
                            ' 1234.5 becomes "1,234.50" (the separators follow the current
                            ' culture).
                            txt_minKolicina.Text = doulbe_new.ToString("####,##0.00")
                        End If
                    End If

                    txt_minKolicina.Select()
                    txt_minKolicina.Focus()

                Case "txt_povratna_naknada"
                    ' Same -1 empty convention and silent parse fallback as txt_minKolicina.
                    Dim doulbe_temp As Double = -1
                    Try
                        If txt_povratna_naknada.Text <> "" Then
                            doulbe_temp = txt_povratna_naknada.Text
                        End If
                    Catch ex As Exception

                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(doulbe_temp, str_frmSirovineDetails_Keyboard_POVRATNA_NAKNADA, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim doulbe_new As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        If doulbe_new = -1 Then
                            txt_povratna_naknada.Text = ""
                        Else
                            txt_povratna_naknada.Text = doulbe_new.ToString("####,##0.00")
                        End If
                    End If

                    txt_povratna_naknada.Select()
                    txt_povratna_naknada.Focus()

                Case "txt_dozvoljen_otpis"

                    ' The start value is 0, not -1, so a blank or unparseable field opens the
                    ' keypad at 0 instead of empty.
                    Dim doulbe_temp As Double = 0
                    Try
                        If txt_dozvoljen_otpis.Text <> "" Then
                            doulbe_temp = txt_dozvoljen_otpis.Text
                        End If
                    Catch ex As Exception

                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(doulbe_temp, str_frmSirovineDetails_Keyboard_DOZVOLJEN_OTPIS, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim doulbe_new As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value

                        ' The result is clamped to the range 0 to 100 and is never left blank: 150
                        ' becomes "100.00", and -1 or -5 becomes "0.00".
                        If doulbe_new < 0 Then
                            doulbe_new = 0
                        ElseIf doulbe_new > 100 Then
                            doulbe_new = 100
                        End If

                        txt_dozvoljen_otpis.Text = doulbe_new.ToString("####,##0.00")
                    End If

                    txt_dozvoljen_otpis.Select()
                    txt_dozvoljen_otpis.Focus()

                ' Lookup fields open the same pickers as F4 in txt_All_KeyDown, so both input
                ' paths lead to the same selection routine.
                Case "txt_PHO"
                    Call StartOption_Select_KATEGORIJA()
                Case "txt_group"
                    Call StartOption_Select_SIROVINE_GRUPA()
                Case "txt_PDV"
                    Call StartOption_Select_PDV_GRUPA()
                Case "txt_Type"
                    Call StartOption_Select_TYPE()
            End Select


        Catch ex As Exception
            ' Logged as 77333012. This covers failures in the keyboard dialogs and pickers that
            ' bubble up, but not the number parsing, which the inner Try blocks absorb.
            mod_log_ErrorFileWrite("77333012" & vbNewLine & ex.ToString)
        Finally
        End Try
    End Sub

#End Region

End Class
