' Dialog for editing one stock-count item. The caller sets enum_FormMode and passes the item to
' SetData, which keeps it in CurrentObj and fills the labels and text boxes with formatted values.
' The user can change one of six editable boxes by typing, which is detected on LostFocus against
' the text saved on GotFocus, or through the touch number keyboard. Either way,
' Recalculate_And_Reload_Data parses the form text back into CurrentObj, derives the dependent
' quantities and amounts from the edited value, and calls SetData again to redisplay them. The
' layout switches between a PC mode driven by function keys and a touch mode with on-screen
' buttons, and the dialog ends through DialogResult.
Option Explicit On

Imports System.ComponentModel

Public Class frm_Skladiste_INVENTURA_Stavka

    ''' <summary>
    ''' InitializeComponent has to run first because Display_GUI and SetAllStaticStrings style and
    ''' fill the controls it creates; a failure in any step is only logged, so the form can still
    ''' open partly set up.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()

            Display_GUI()

            'define static strings
            SetAllStaticStrings()
        Catch ex As Exception
            ' Each handler logs the full exception under its own numeric code, so the code in the
            ' log identifies the method that failed.
            mod_log_ErrorFileWrite("44321000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The item being edited. SetData stores it here and Recalculate_And_Reload_Data writes every
    ''' recomputed value into it, so SetData must run before any text box is edited, otherwise the
    ''' recalculation fails on Nothing and is only logged.
    ''' </summary>
    Public CurrentObj As cls_sklad_INVENTURA_Stavka

    ''' <summary>
    ''' Set by the caller before the form is shown and read only in the Load handler, where VIEW_NEW
    ''' selects the insert headline and every other mode selects the edit headline.
    ''' </summary>
    Public enum_FormMode As Enum_DialogMode


    Private Sub frm_skladiste_inventura_sir_details_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' SetAllStaticStrings blanks the headline in the constructor; it is filled here
            ' because the mode is only known after construction.
            If enum_FormMode = Enum_DialogMode.VIEW_NEW Then
                lbl_main.Text = frm_inventura_SirDet_LblMain_INSERT
            Else
                lbl_main.Text = frm_inventura_SirDet_LblMain_EDIT
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("44321100" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_skladiste_inventura_sir_details_KeyDown(sender As Object, e As Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Escape cancels, F9 takes the same path as the OK button, and F10 and F11 open the
            ' calculator and calendar dialogs modally; other keys are ignored here. In PC mode,
            ' where the buttons are hidden, these keys are the way to confirm or cancel.
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F10 Then
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()

            ElseIf e.KeyCode = Keys.F9 Then
                ' Nothing can be passed for sender and e because the OK handler reads neither.
                UltraButton_OK_Click(Nothing, Nothing)
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("44321001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub SetAllStaticStrings()
        Try
            ' The caption and headline are cleared here; the headline gets its text in the Load
            ' handler once enum_FormMode is known.
            Me.Text = ""
            lbl_main.Text = ""

            lbl_Stat_1.Text = str_PT_NAZIV_SIROVINE
            lbl_Stat_2.Text = str_PT_ZATECENA_KOLICINA
            lbl_Stat_3.Text = str_PT_PROSJECNA_NABAVNA_CIJENA
            lbl_Stat_4.Text = str_PT_JMJ
            lbl_Stat_5.Text = str_PT_POVRATNA_NAKNADA
            lbl_Stat_6.Text = str_PT_KOLICINA_PREMA_BLAGAJNI
            lbl_Stat_7.Text = str_PT_RAZLIKA_U_KOLICINI
            lbl_Stat_8.Text = str_PT_FIN_STANJE_PO_BLAGAJNI
            lbl_Stat_9.Text = str_PT_FIN_ZATECENO_STANJE
            lbl_Stat_10.Text = str_PT_RAZLIKA_FIN_STANJA
            lbl_Stat_11.Text = str_PT_RAZLIKA_POV_NAK
            ' These function-key labels are visible only in PC mode; see Display_GUI.
            lbl_F_options_1.Text = frm_inventura_SirDet_Fopt_1
            lbl_F_options_2.Text = frm_inventura_SirDet_Fopt_2

        Catch ex As Exception
            mod_log_ErrorFileWrite("44321002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Every displayed value comes from InObj. Quantities use four decimals and money values two,
    ''' with group separators: 1234.5 becomes 1,234.5000 as a quantity and 1,234.50 as an amount,
    ''' with separators following the current culture. Because Recalculate_And_Reload_Data calls
    ''' this after each edit, the boxes are always rewritten in this normalized form.
    ''' </summary>
    Sub SetData(ByVal InObj As cls_sklad_INVENTURA_Stavka)
        Try
            ' Kept so that later recalculations update the same object.
            CurrentObj = InObj

            lbl_sirovina_name.Text = InObj.SirObj.Naziv
            lbl_sirovina_jmj.Text = InObj.SirObj.JMJ
            lbl_sirovina_pov_nak.Text = InObj.SirObj.PovratnaNaknada.ToString("####,##0.00")

            ' The cash-register quantity is shown in a label, not a text box, so it cannot be
            ' edited here; the recalculation reads it back from this four-decimal label text.
            lbl_kolicina_prema_blagajni.Text = InObj.Kolicina_Blagajna.ToString("####,##0.0000")
            txt_zatecena_kolicina.Text = InObj.Kolicina_Zatecena.ToString("####,##0.0000")
            txt_kolicina_razlika.Text = InObj.Kolicina_Razlika.ToString("####,##0.0000")
            txt_nab_cijena.Text = InObj.ProsNabCijena.ToString("####,##0.00")

            lbl_fin_stanje_blagajna.Text = InObj.Fin_Stanje_Kasa.ToString("####,##0.00")
            txt_fin_stanje_zateceno.Text = InObj.Fin_Stanje_Zateceno.ToString("####,##0.00")
            txt_fin_stanje_razlika.Text = InObj.Fin_Stanje_Razlika.ToString("####,##0.00")
            txt_razlika_pov_nak.Text = InObj.Razlika_PovNak.ToString("####,##0.00")

        Catch ex As Exception
            mod_log_ErrorFileWrite("44321003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the item after one text box changed. inObj is that box, and its Name decides
    ''' which values are taken as input and which are derived. Values are read from the displayed
    ''' text rather than from CurrentObj, so the boxes must hold parseable text. Afterwards SetData
    ''' rewrites every box with the formatted results, replacing what the user typed.
    ''' </summary>
    Sub Recalculate_And_Reload_Data(ByVal inObj As Windows.Forms.TextBox)
        Try
            ' Quantity and price edits: the cash quantity and price are always reread, the edited
            ' quantity then fixes the other one, and all four money values are recomputed from
            ' them.
            If inObj.Name = "txt_zatecena_kolicina" Or inObj.Name = "txt_kolicina_razlika" Or inObj.Name = "txt_nab_cijena" Then
                '----- Polja vezana uz kolicinu

                CurrentObj.Kolicina_Blagajna = mod_convert_data_STRING_To_DOUBLE(lbl_kolicina_prema_blagajni.Text)
                CurrentObj.ProsNabCijena = mod_convert_data_STRING_To_DOUBLE(txt_nab_cijena.Text)

                If inObj.Name = "txt_zatecena_kolicina" Then
                    CurrentObj.Kolicina_Zatecena = mod_convert_data_STRING_To_DOUBLE(txt_zatecena_kolicina.Text)
                    ' Found quantity given, so difference = found - cash; for example, cash 10 and
                    ' found 12 give a difference of 2.
                    CurrentObj.Kolicina_Razlika = CurrentObj.Kolicina_Zatecena - CurrentObj.Kolicina_Blagajna

                ElseIf inObj.Name = "txt_kolicina_razlika" Then
                    CurrentObj.Kolicina_Razlika = mod_convert_data_STRING_To_DOUBLE(txt_kolicina_razlika.Text)
                    ' Difference given, so found = cash + difference; for example, cash 10 and
                    ' difference -3 give found 7.
                    CurrentObj.Kolicina_Zatecena = CurrentObj.Kolicina_Blagajna + CurrentObj.Kolicina_Razlika

                ElseIf inObj.Name = "txt_nab_cijena" Then
                    ' Price edit: both quantities are kept as shown and only the money values
                    ' below change.
                    CurrentObj.Kolicina_Zatecena = mod_convert_data_STRING_To_DOUBLE(txt_zatecena_kolicina.Text)
                    CurrentObj.Kolicina_Razlika = mod_convert_data_STRING_To_DOUBLE(txt_kolicina_razlika.Text)
                End If

                ' Each money value is the price times a quantity, rounded to two decimals; the
                ' return-fee difference uses the item's return fee instead of the price. Example:
                ' price 2.50, cash 10, found 12, difference 2 and return fee 0.10 give 25.00,
                ' 30.00, 5.00 and 0.20.
                CurrentObj.Fin_Stanje_Kasa = mod_public_ROUND_DOUBLE(CurrentObj.ProsNabCijena * CurrentObj.Kolicina_Blagajna, 2)
                CurrentObj.Fin_Stanje_Zateceno = mod_public_ROUND_DOUBLE(CurrentObj.ProsNabCijena * CurrentObj.Kolicina_Zatecena, 2)
                CurrentObj.Fin_Stanje_Razlika = mod_public_ROUND_DOUBLE(CurrentObj.ProsNabCijena * CurrentObj.Kolicina_Razlika, 2)
                CurrentObj.Razlika_PovNak = mod_public_ROUND_DOUBLE(CurrentObj.Kolicina_Razlika * CurrentObj.SirObj.PovratnaNaknada, 2)

            ElseIf inObj.Name = "txt_fin_stanje_zateceno" Then
                '------- Polje vezano uz fin.zateceno stanje
                'promjenom fin. zatecenog stanje se mijenja samo zatecena kolicina i razlika u kolicini
                CurrentObj.Fin_Stanje_Zateceno = mod_convert_data_STRING_To_DOUBLE(txt_fin_stanje_zateceno.Text)
                ' The found amount is typed directly and the found quantity is derived by dividing
                ' it by the price, rounded to two decimals: 30.00 at a price of 2.50 gives 12. A
                ' zero price sets the found quantity to 0 instead of dividing.
                CurrentObj.ProsNabCijena = mod_convert_data_STRING_To_DOUBLE(txt_nab_cijena.Text)

                If CurrentObj.ProsNabCijena <> 0 Then
                    CurrentObj.Kolicina_Zatecena = mod_public_ROUND_DOUBLE(CurrentObj.Fin_Stanje_Zateceno / CurrentObj.ProsNabCijena, 2)
                Else
                    CurrentObj.Kolicina_Zatecena = 0
                End If
                CurrentObj.Kolicina_Blagajna = mod_convert_data_STRING_To_DOUBLE(lbl_kolicina_prema_blagajni.Text)
                ' The difference and the remaining amounts then follow as in the quantity branch;
                ' the typed found amount is kept as entered and is not recomputed from the rounded
                ' quantity.
                CurrentObj.Kolicina_Razlika = CurrentObj.Kolicina_Zatecena - CurrentObj.Kolicina_Blagajna

                CurrentObj.Fin_Stanje_Kasa = mod_public_ROUND_DOUBLE(CurrentObj.ProsNabCijena * CurrentObj.Kolicina_Blagajna, 2)
                CurrentObj.Fin_Stanje_Razlika = mod_public_ROUND_DOUBLE(CurrentObj.ProsNabCijena * CurrentObj.Kolicina_Razlika, 2)
                CurrentObj.Razlika_PovNak = mod_public_ROUND_DOUBLE(CurrentObj.Kolicina_Razlika * CurrentObj.SirObj.PovratnaNaknada, 2)

            ElseIf inObj.Name = "txt_fin_stanje_razlika" Then
                '------- Polje vezano uz fin.stanje razlika u inventuri
                'promjenom fin. stanja razlika se mijenja samo kolicina prema razlici i Zatecena kolicinu
                CurrentObj.Fin_Stanje_Razlika = mod_convert_data_STRING_To_DOUBLE(txt_fin_stanje_razlika.Text)
                ' The difference amount is typed, and the difference quantity is that amount
                ' divided by the price, rounded to two decimals. For example, -5.00 at 2.50 gives
                ' -2, so with cash 10 the found quantity becomes 8 and the found amount 20.00. A
                ' zero price makes the difference 0, so found equals cash.
                CurrentObj.ProsNabCijena = mod_convert_data_STRING_To_DOUBLE(txt_nab_cijena.Text)
                CurrentObj.Kolicina_Blagajna = mod_convert_data_STRING_To_DOUBLE(lbl_kolicina_prema_blagajni.Text)

                If CurrentObj.ProsNabCijena <> 0 Then
                    CurrentObj.Kolicina_Razlika = mod_public_ROUND_DOUBLE(CurrentObj.Fin_Stanje_Razlika / CurrentObj.ProsNabCijena, 2)
                Else
                    CurrentObj.Kolicina_Razlika = 0
                End If

                CurrentObj.Kolicina_Zatecena = mod_public_ROUND_DOUBLE(CurrentObj.Kolicina_Blagajna + CurrentObj.Kolicina_Razlika, 2)
                ' Unlike the found-amount branch, the found amount here is recomputed from the
                ' rounded found quantity.
                CurrentObj.Fin_Stanje_Zateceno = mod_public_ROUND_DOUBLE(CurrentObj.Kolicina_Zatecena * CurrentObj.ProsNabCijena, 2)
                CurrentObj.Fin_Stanje_Kasa = mod_public_ROUND_DOUBLE(CurrentObj.ProsNabCijena * CurrentObj.Kolicina_Blagajna, 2)
                CurrentObj.Razlika_PovNak = mod_public_ROUND_DOUBLE(CurrentObj.Kolicina_Razlika * CurrentObj.SirObj.PovratnaNaknada, 2)

            ElseIf inObj.Name = "txt_razlika_pov_nak" Then
                ' Return-fee difference edit: nothing is derived and every value is reread from
                ' the form as shown. The typed fee difference therefore overrides the value
                ' computed from the quantity difference and the return fee, until another edit
                ' recomputes it.
                CurrentObj.Kolicina_Blagajna = mod_convert_data_STRING_To_DOUBLE(lbl_kolicina_prema_blagajni.Text)
                CurrentObj.Kolicina_Zatecena = mod_convert_data_STRING_To_DOUBLE(txt_zatecena_kolicina.Text)
                CurrentObj.Kolicina_Razlika = mod_convert_data_STRING_To_DOUBLE(txt_kolicina_razlika.Text)
                CurrentObj.ProsNabCijena = mod_convert_data_STRING_To_DOUBLE(txt_nab_cijena.Text)
                CurrentObj.Fin_Stanje_Kasa = mod_convert_data_STRING_To_DOUBLE(lbl_fin_stanje_blagajna.Text)
                CurrentObj.Fin_Stanje_Zateceno = mod_convert_data_STRING_To_DOUBLE(txt_fin_stanje_zateceno.Text)
                CurrentObj.Fin_Stanje_Razlika = mod_convert_data_STRING_To_DOUBLE(txt_fin_stanje_razlika.Text)
                CurrentObj.Razlika_PovNak = mod_convert_data_STRING_To_DOUBLE(txt_razlika_pov_nak.Text)

            End If

            '-------- setting data on form if needed


            SetData(CurrentObj)


        Catch ex As Exception
            mod_log_ErrorFileWrite("44321101" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared skin styling to the form and to each group of controls, then chooses the
    ''' input mode from the licence program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'labels
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)

            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_4)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_5)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_6)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_7)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_8)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_9)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_10)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_11)

            SET_GUI_FORMS_LABEL_MAIN(lbl_sirovina_name)
            SET_GUI_FORMS_LABEL_MAIN(lbl_sirovina_jmj)
            SET_GUI_FORMS_LABEL_MAIN(lbl_sirovina_pov_nak)
            SET_GUI_FORMS_LABEL_MAIN(lbl_kolicina_prema_blagajni)
            SET_GUI_FORMS_LABEL_MAIN(lbl_fin_stanje_blagajna)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_2)

            'textbox
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_razlika_pov_nak)
            ' Text boxes start in the unfocused style; txt_ALL_GotFocus and txt_ALL_LostFocus
            ' switch between the two styles from then on.
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_kolicina_razlika)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_fin_stanje_zateceno)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_fin_stanje_razlika)

            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_zatecena_kolicina)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_nab_cijena)

            'ultra_buttons
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            'set if pc visible

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' PC program type: the on-screen buttons are hidden and the function-key labels
                ' are shown, and txt_ALL_Click exits at once, so no touch keyboard opens. Any
                ' other type shows the buttons and hides the labels.
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False

                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True
            Else
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True

                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("44321004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '------------ TEXTBOX REGION  ---------------------------------------------------------------------
    Private Sub txt_All_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_razlika_pov_nak.KeyDown, txt_kolicina_razlika.KeyDown, txt_fin_stanje_zateceno.KeyDown, txt_fin_stanje_razlika.KeyDown, txt_zatecena_kolicina.KeyDown, txt_nab_cijena.KeyDown
        Try
            Dim txtObj As Windows.Forms.TextBox = sender

            ' Enter and Down move to the next tab stop and Up to the previous one; the last True
            ' argument wraps around at the ends of the tab order.
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("44321006" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Touch-mode input for one box: opens the number keyboard with the current value, writes the
    ''' result back formatted, then runs the same validation and recalculation as a typed edit. The
    ''' Keyboard button also reaches this handler, passing the active control as sender.
    ''' </summary>
    Private Sub txt_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_razlika_pov_nak.Click, txt_kolicina_razlika.Click, txt_fin_stanje_zateceno.Click, txt_fin_stanje_razlika.Click, txt_zatecena_kolicina.Click, txt_nab_cijena.Click
        Try
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Exit Sub

            Dim TextSet As Boolean = False
            Dim txtObj As Windows.Forms.TextBox = sender
            Select Case txtObj.Name
                Case "txt_zatecena_kolicina"
                    ' -1 is handed to the keyboard when the box is empty or its text does not
                    ' convert to Double; the inner Try swallows the conversion error so the
                    ' keyboard still opens.
                    Dim tmp_val As Double = -1

                    Try
                        If txt_zatecena_kolicina.Text <> "" Then tmp_val = txt_zatecena_kolicina.Text
                    Catch ex As Exception

                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(tmp_val, frm_inventura_SirDet_Keyboard_ZAT_KOLICINA, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim tvv As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        ' For this box a returned -1 clears the text, mirroring the -1 passed in
                        ' for an empty box.
                        If tvv = -1 Then
                            txt_zatecena_kolicina.Text = ""
                        Else
                            txt_zatecena_kolicina.Text = tvv.ToString("####,##0.0000")
                        End If
                        TextSet = True
                    End If

                    ' Refocusing the box after the dialog raises GotFocus, so OldText holds the
                    ' text written here and the later LostFocus compares against it.
                    txt_zatecena_kolicina.Select()
                    txt_zatecena_kolicina.Focus()

                Case "txt_nab_cijena"
                    Dim tmp_val As Double = -1

                    Try
                        If txt_nab_cijena.Text <> "" Then tmp_val = txt_nab_cijena.Text
                    Catch ex As Exception

                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(tmp_val, frm_inventura_SirDet_Keyboard_NAB_CIJENA, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim tvv As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        If tvv = -1 Then
                            txt_nab_cijena.Text = ""
                        Else
                            txt_nab_cijena.Text = tvv.ToString("####,##0.00")
                        End If
                        TextSet = True
                    End If

                    txt_nab_cijena.Select()
                    txt_nab_cijena.Focus()

                Case "txt_razlika_pov_nak"
                    Dim tmp_val As Double = -1

                    Try
                        If txt_razlika_pov_nak.Text <> "" Then tmp_val = txt_razlika_pov_nak.Text
                    Catch ex As Exception

                    End Try

                    ' The three boxes opened with True as the last argument check keyboard_Empty
                    ' instead of comparing with -1, so a returned -1 is written there as a number.
                    memFrm_Touch_Keyboard_NUMBER.SetData(tmp_val, frm_inventura_SirDet_Keyboard_RAZLIKA_POVRATNA_NAKNADA, True)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim tvv As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        If memFrm_Touch_Keyboard_NUMBER.keyboard_Empty = True Then
                            txt_razlika_pov_nak.Text = ""
                        Else
                            txt_razlika_pov_nak.Text = tvv.ToString("####,##0.00")
                        End If
                        TextSet = True
                    End If

                    txt_razlika_pov_nak.Select()
                    txt_razlika_pov_nak.Focus()

                Case "txt_kolicina_razlika"
                    Dim tmp_val As Double = -1

                    Try
                        If txt_kolicina_razlika.Text <> "" Then tmp_val = txt_kolicina_razlika.Text
                    Catch ex As Exception

                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(tmp_val, frm_inventura_SirDet_Keyboard_KOLICINA_RAZLIKA, True)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim tvv As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        If memFrm_Touch_Keyboard_NUMBER.keyboard_Empty = True Then
                            txt_kolicina_razlika.Text = ""
                        Else
                            txt_kolicina_razlika.Text = tvv.ToString("####,##0.0000")
                        End If
                        TextSet = True
                    End If

                    txt_kolicina_razlika.Select()
                    txt_kolicina_razlika.Focus()


                Case "txt_fin_stanje_zateceno"
                    Dim tmp_val As Double = -1

                    Try
                        If txt_fin_stanje_zateceno.Text <> "" Then tmp_val = txt_fin_stanje_zateceno.Text
                    Catch ex As Exception

                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(tmp_val, frm_inventura_SirDet_Keyboard_FIN_STANJE_ZATECENO, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim tvv As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        If tvv = -1 Then
                            txt_fin_stanje_zateceno.Text = ""
                        Else
                            txt_fin_stanje_zateceno.Text = tvv.ToString("####,##0.00")
                        End If
                        TextSet = True
                    End If

                    txt_fin_stanje_zateceno.Select()
                    txt_fin_stanje_zateceno.Focus()

                Case "txt_fin_stanje_razlika"
                    Dim tmp_val As Double = -1

                    Try
                        If txt_fin_stanje_razlika.Text <> "" Then tmp_val = txt_fin_stanje_razlika.Text
                    Catch ex As Exception

                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(tmp_val, frm_inventura_SirDet_Keyboard_FIN_STANJE_RAZLIKA, True)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim tvv As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        If memFrm_Touch_Keyboard_NUMBER.keyboard_Empty = True Then
                            txt_fin_stanje_razlika.Text = ""
                        Else
                            txt_fin_stanje_razlika.Text = tvv.ToString("####,##0.00")
                        End If
                        TextSet = True
                    End If

                    txt_fin_stanje_razlika.Select()
                    txt_fin_stanje_razlika.Focus()
            End Select

            ' TextSet is true only when the keyboard returned OK; cancelling leaves both the text
            ' and CurrentObj as they were. Validating is called directly with Nothing for e, which
            ' it never reads, so the text is normalized before Recalculate_And_Reload_Data parses
            ' it.
            If TextSet = True Then
                txt_ALL_Validating(txtObj, Nothing)
                Recalculate_And_Reload_Data(txtObj)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("44321007" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Text of the focused box at the moment it got focus. One field serves all six boxes, since
    ''' only one box holds focus at a time.
    ''' </summary>
    Dim OldText As String
    Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_razlika_pov_nak.GotFocus, txt_kolicina_razlika.GotFocus, txt_fin_stanje_zateceno.GotFocus, txt_fin_stanje_razlika.GotFocus, txt_zatecena_kolicina.GotFocus, txt_nab_cijena.GotFocus
        Try
            Dim txtObj As Windows.Forms.TextBox = sender
            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(txtObj)
            OldText = txtObj.Text
        Catch ex As Exception
            mod_log_ErrorFileWrite("44321008" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub txt_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_razlika_pov_nak.LostFocus, txt_kolicina_razlika.LostFocus, txt_fin_stanje_zateceno.LostFocus, txt_fin_stanje_razlika.LostFocus, txt_zatecena_kolicina.LostFocus, txt_nab_cijena.LostFocus
        Try

            Dim txtObj As Windows.Forms.TextBox = sender
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txtObj)

            ' Recalculation runs only when the text differs from the text at focus time, so
            ' tabbing through without editing leaves CurrentObj untouched. The comparison is on
            ' text, so retyping the same value in another form, such as 2 instead of 2.00, still
            ' recalculates.
            If OldText <> txtObj.Text Then
                Recalculate_And_Reload_Data(txtObj)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("44321009" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub txt_ALL_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_razlika_pov_nak.KeyPress, txt_kolicina_razlika.KeyPress, txt_fin_stanje_zateceno.KeyPress, txt_fin_stanje_razlika.KeyPress, txt_zatecena_kolicina.KeyPress, txt_nab_cijena.KeyPress
        Try

            ' Only letters are blocked; digits, separators, signs, spaces and control keys such as
            ' Backspace pass, so non-numeric text can still reach Validating.
            If Char.IsLetter(e.KeyChar) Then
                e.Handled = True
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("44321010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Normalizes a box's text to the display format of its field; blank text becomes empty and is
    ''' left unformatted.
    ''' </summary>
    Private Sub txt_ALL_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_razlika_pov_nak.Validating, txt_kolicina_razlika.Validating, txt_fin_stanje_zateceno.Validating, txt_fin_stanje_razlika.Validating, txt_zatecena_kolicina.Validating, txt_nab_cijena.Validating
        Try
            Dim txtObj As Windows.Forms.TextBox = sender

            If txtObj.Text.Trim = "" Then
                txtObj.Text = ""
                Exit Sub
            End If

            Dim tmpValue As Double = 0

            Try
                ' Text that IsNumeric rejects ends up as 0, so "1-2" shows as 0.00 in an amount
                ' box; both IsNumeric and the conversion follow the current culture.
                If IsNumeric(txtObj.Text) Then
                    tmpValue = txtObj.Text
                End If
            Catch ex As Exception
                tmpValue = 0
            End Try

            ' Price and amount boxes get two decimals and the two quantity boxes four, the same
            ' formats SetData uses.
            If txtObj.Name = "txt_nab_cijena" Or txtObj.Name = "txt_razlika_pov_nak" Or txtObj.Name = "txt_fin_stanje_zateceno" Or txtObj.Name = "txt_fin_stanje_razlika" Then
                txtObj.Text = tmpValue.ToString("####,##0.00")

            ElseIf txtObj.Name = "txt_zatecena_kolicina" Or txtObj.Name = "txt_kolicina_razlika" Then
                txtObj.Text = tmpValue.ToString("####,##0.0000")
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("44321011" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '------------ ULTRA_BUTTON REGION  ----------------------------------------------------------------
    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click
        Try
            ' Focus is sent away from the active text box, and DoEvents lets pending messages run
            ' before DialogResult is set. This gives that box's LostFocus recalculation the chance
            ' to update CurrentObj before the caller reads it.
            lbl_Stat_1.Select()
            lbl_Stat_1.Focus()
            Application.DoEvents()

            DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            mod_log_ErrorFileWrite("44321111" & vbNewLine & ex.ToString)
            ' Besides being logged, a failure here is shown to the user in the program's message
            ' box.
            Dim msgbox As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            msgbox.ShowDialog()
        End Try
    End Sub
    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            ' Values already recalculated remain in CurrentObj; the caller uses DialogResult to
            ' decide what to do with them.
            DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_log_ErrorFileWrite("44321012" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_Keyboard_Click(sender As Object, e As EventArgs) Handles UltraButton_Keyboard.Click
        Try
            ' The active control is converted to TextBox and passed as sender. A control that is
            ' not a TextBox makes the conversion throw, which is only logged, and a TextBox
            ' outside the six matches no Case.
            Dim acObj As Windows.Forms.Control = Me.ActiveControl

            Dim txtObj As Windows.Forms.TextBox = acObj

            txt_ALL_Click(txtObj, Nothing)
        Catch ex As Exception
            mod_log_ErrorFileWrite("44321013" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_down_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click
        Try
            ' Same navigation as the Down and Up keys in the text boxes, wrapping at the ends of
            ' the tab order.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            mod_log_ErrorFileWrite("44321014" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_up_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        Catch ex As Exception
            mod_log_ErrorFileWrite("44321015" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '----------------------------------------------------------------------------------------------------
End Class
