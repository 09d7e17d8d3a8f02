' Dialog that splits a fixed total across up to three payment slots. Each slot has a name text
' box, an amount text box, and two labels that hold the chosen payment's ID and category ID as
' text, with -1 meaning none. A slot is filled by opening a picker over the shared
' var_DTable_NACINI_PLACANJA, then by typing, by the shared numeric touch keyboard, or by a
' remainder action that sets one amount to the total minus the other two. PC mode uses function
' keys and other modes use touch buttons, but both call the same StartOptions_* methods.
' StartOptions_OK checks the slots and asks for confirmation, and only then fills the result
' fields and sets DialogResult to OK.
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Konobar_OPCIJE_NACINI_PLACANJA_VISE


  ''' <summary>
  ''' Amount to be split, which the caller sets before the form loads because the constructor does
  ''' not take it. Load shows it, the remainder methods subtract from it, and StartOptions_OK rounds
  ''' it to two decimals in place before comparing it with the slot sum.
  ''' </summary>
  Public var_TOTAL As Double

  ''' <summary>
  ''' Output table with the columns Placanje_ID, Placanje_Cat_ID, Placanje_Name and Placanje_Total,
  ''' holding one row per named slot in slot order. It is assigned only on the confirmed path of
  ''' StartOptions_OK, so it is only meaningful after an OK result.
  ''' </summary>
  Public var_ResDTable As DataTable
  ''' <summary>
  ''' Copies the is_R1R2_Included argument of the StartOptions_OK call that succeeded; both flags
  ''' are written together with var_ResDTable.
  ''' </summary>
  Public var_Res_R_included As Boolean
  Public var_Res_Osoba_included As Boolean

  ''' <summary>
  ''' Styling runs before the strings are set, and both run before the caller can assign var_TOTAL.
  ''' Anything that needs the total therefore waits for Load.
  ''' </summary>
  Public Sub New()
    Try
      Me.InitializeComponent()
      Me.Display_GUI()
      Me.SetAllStaticStrings()
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("4076504000" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Runs when the form is first shown, by which point the caller has set var_TOTAL.
  ''' </summary>
  Private Sub frm_Konobar_Zakljucak_ViseNacinaPlacanja_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Try
      ' The format gives group separators and exactly two decimals, so 1234.5 appears as 1,234.50
      ' under a culture that uses comma grouping and a dot decimal.
      Me.lbl_UKUPNO.Text = Me.var_TOTAL.ToString("####,##0.00")
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("4076504001" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Form-level shortcuts. WinForms raises the form's KeyDown for keys typed into a focused child
  ''' control only when KeyPreview is enabled. F5, F7 and F9 call StartOptions_OK with the same flag
  ''' pairs as btn_Zakljucak, btn_Zakljucak_R and btn_Zakljucak_ZaOsobu.
  ''' </summary>
  Private Sub frm_Konobar_Zakljucak_ViseNacinaPlacanja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    Try
      Select Case e.KeyCode
        ' Setting DialogResult on a modal form closes it, and the result fields keep whatever they
        ' held before.
        Case Keys.Escape : Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Case Keys.F5 : Me.StartOptions_OK(False, False)
        Case Keys.F7 : Me.StartOptions_OK(True, False)
        Case Keys.F9 : Me.StartOptions_OK(False, True)
        ' memFrm_Calculator and memFrm_Calendar are existing shared instances that are shown
        ' modally; they are not created here.
        Case Keys.F10 : memFrm_Calculator.ShowDialog()
        Case Keys.F11 : memFrm_Calendar.ShowDialog()
        Case Keys.F6
        Case Keys.F8
      End Select
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("4076504002" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Fills every caption from the str_frmVisePlacanja_* and str_Btn_* globals. The three F-key hint
  ''' labels start with their Default texts, which GotFocus later swaps.
  ''' </summary>
  Public Sub SetAllStaticStrings()
    Try
      Me.Text = str_frmVisePlacanja_Caption

      Me.lbl_main.Text = str_frmVisePlacanja_LblMain
      Me.lbl_description.Text = str_frmVisePlacanja_LblDescription
      Me.lbl_stat_placanje_1_Name.Text = str_frmVisePlacanja_LblStat_PlacanjeName_1
      Me.lbl_stat_placanje_1_Total.Text = str_frmVisePlacanja_LblStat_PlacanjeIznos_1
      Me.btn_placanje_1_Izacunaj.Text = str_frmVisePlacanja_LblStat_Izracunaj
      Me.lbl_stat_placanje_2_Name.Text = str_frmVisePlacanja_LblStat_PlacanjeName_2
      Me.lbl_stat_placanje_2_Total.Text = str_frmVisePlacanja_LblStat_PlacanjeIznos_2
      Me.btn_placanje_2_Izacunaj.Text = str_frmVisePlacanja_LblStat_Izracunaj
      Me.lbl_stat_placanje_3_Name.Text = str_frmVisePlacanja_LblStat_PlacanjeName_3
      Me.lbl_stat_placanje_3_Total.Text = str_frmVisePlacanja_LblStat_PlacanjeIznos_3
      Me.btn_placanje_3_Izacunaj.Text = str_frmVisePlacanja_LblStat_Izracunaj

      Me.btn_Zakljucak.Text = str_Btn_ZAKLJUCAK
      Me.btn_Zakljucak_R.Text = str_Btn_ZAKLJUCAK_R1R2
      Me.btn_Zakljucak_ZaOsobu.Text = str_Btn_ZAKLJUCAK_ZA_OSOBU

      Me.lbl_stat_UKUPNO.Text = str_frmVisePlacanja_LblStat_Ukupno

      Me.lab_opt_F_1.Text = str_frmVisePlacanja_F_options_Default_1
      Me.lab_opt_F_2.Text = str_frmVisePlacanja_F_options_Default_2
      Me.lab_opt_F_3.Text = str_frmVisePlacanja_F_options_Default_3
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("4076504003" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Returns every slot to the same empty state that the Clear buttons and Backspace produce: ID
  ''' and category label -1, name and amount empty.
  ''' </summary>
  Public Sub ResetAllTextBoxesAndLabels()
    Try
      ' Assigning the integer -1 to Text relies on implicit conversion, which gives the same "-1"
      ' text that other paths assign as a string. StartOptions_OK reads these labels back with
      ' CInt and a string comparison.
      Me.lbl_placanje_1_ID.Text = -1
      Me.lbl_placanje_1_cat_ID.Text = -1
      Me.txt_placanje_1_Name.Text = ""
      Me.txt_placanje_1_Iznos.Text = ""

      Me.lbl_placanje_2_ID.Text = -1
      Me.lbl_placanje_2_cat_ID.Text = -1
      Me.txt_placanje_2_Name.Text = ""
      Me.txt_placanje_2_Iznos.Text = ""

      Me.lbl_placanje_3_ID.Text = -1
      Me.lbl_placanje_3_cat_ID.Text = -1
      Me.txt_placanje_3_Name.Text = ""
      Me.txt_placanje_3_Iznos.Text = ""

      ' This also blanks the total display that Load filled, while var_TOTAL itself keeps its
      ' value.
      Me.lbl_UKUPNO.Text = ""
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("4076504004" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Applies the skin and the shared control styles, then chooses one of two input modes. PC mode
  ''' hides every touch button and shows the F-key hint labels, and any other program type does the
  ''' opposite.
  ''' </summary>
  Private Sub Display_GUI()
    Try
      Me.BackColor = ObjSkin_FORMS.Form_BackColor

      'Main Label
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_main)
      'Description Label
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)
      'Static Labels
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_placanje_1_Name)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_placanje_1_Total)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_placanje_2_Name)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_placanje_2_Total)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_placanje_3_Name)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_placanje_3_Total)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_UKUPNO)

      'Amount Label
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_UKUPNO)
      'Function Key Labels
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_opt_F_1)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_opt_F_2)
      mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_opt_F_3)

      'Payment TextBoxes
      mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_placanje_1_Name)
      mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_placanje_1_Iznos)
      mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_placanje_2_Name)
      mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_placanje_2_Iznos)
      mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_placanje_3_Name)
      mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_placanje_3_Iznos)

      'Ultra Buttons
      mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_placanje_1_Select)
      mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_placanje_1_Clear)
      mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_placanje_1_Izacunaj)
      mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_placanje_2_Select)
      mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_placanje_2_Clear)
      mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_placanje_2_Izacunaj)
      mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_placanje_3_Select)
      mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_placanje_3_Clear)
      mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_placanje_3_Izacunaj)

      mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Keyboard)
      mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
      mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)

      mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Zakljucak)
      mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Zakljucak_R)
      mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Zakljucak_ZaOsobu)

      mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

      ' The same mode test gates txt_ALL_Click, so in PC mode clicking a box never opens a picker
      ' or the touch keyboard.
      If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
        Me.btn_placanje_1_Select.Visible = False
        Me.btn_placanje_1_Clear.Visible = False
        Me.btn_placanje_1_Izacunaj.Visible = False
        Me.btn_placanje_2_Select.Visible = False
        Me.btn_placanje_2_Clear.Visible = False
        Me.btn_placanje_2_Izacunaj.Visible = False
        Me.btn_placanje_3_Select.Visible = False
        Me.btn_placanje_3_Clear.Visible = False
        Me.btn_placanje_3_Izacunaj.Visible = False
        Me.UltraButton_Keyboard.Visible = False
        Me.UltraButton_down.Visible = False
        Me.UltraButton_up.Visible = False
        Me.btn_Zakljucak.Visible = False
        Me.btn_Zakljucak_R.Visible = False
        Me.btn_Zakljucak_ZaOsobu.Visible = False
        Me.UltraButton_Cancel.Visible = False

        Me.lab_opt_F_1.Visible = True
        Me.lab_opt_F_2.Visible = True
        Me.lab_opt_F_3.Visible = True
      Else
        Me.btn_placanje_1_Select.Visible = True
        Me.btn_placanje_1_Clear.Visible = True
        Me.btn_placanje_1_Izacunaj.Visible = True
        Me.btn_placanje_2_Select.Visible = True
        Me.btn_placanje_2_Clear.Visible = True
        Me.btn_placanje_2_Izacunaj.Visible = True
        Me.btn_placanje_3_Select.Visible = True
        Me.btn_placanje_3_Clear.Visible = True
        Me.btn_placanje_3_Izacunaj.Visible = True
        Me.UltraButton_Keyboard.Visible = True
        Me.UltraButton_down.Visible = True
        Me.UltraButton_up.Visible = True
        Me.btn_Zakljucak.Visible = True
        Me.btn_Zakljucak_R.Visible = True
        Me.btn_Zakljucak_ZaOsobu.Visible = True
        Me.UltraButton_Cancel.Visible = True

        Me.lab_opt_F_1.Visible = False
        Me.lab_opt_F_2.Visible = False
        Me.lab_opt_F_3.Visible = False
      End If
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("4076504005" & vbNewLine & ex.ToString)
    End Try
  End Sub


  ''' <summary>
  ''' Keyboard navigation and per-slot actions shared by all six slot text boxes. Each branch picks
  ''' its target from the sender's Name, so renaming a control silently turns off its case.
  ''' </summary>
  Private Sub txt_All_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_placanje_1_Name.KeyDown, txt_placanje_1_Iznos.KeyDown, _
                                                                                                                         txt_placanje_2_Name.KeyDown, txt_placanje_2_Iznos.KeyDown, _
                                                                                                                         txt_placanje_3_Name.KeyDown, txt_placanje_3_Iznos.KeyDown
    Try
      Dim textBox As TextBox = CType(sender, TextBox)

      ' SelectNextControl follows tab order with wrapping enabled, so Down on the last control
      ' moves to the first control.
      If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
      ElseIf e.KeyCode = Keys.Up Then
        Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
      ElseIf e.KeyCode = Keys.Back Then
        Select Case textBox.Name
          Case "txt_placanje_1_Name"
            Me.txt_placanje_1_Name.Text = ""
            Me.txt_placanje_1_Iznos.Text = ""
            Me.lbl_placanje_1_ID.Text = "-1"
            Me.lbl_placanje_1_cat_ID.Text = -1
          Case "txt_placanje_2_Name"
            Me.txt_placanje_2_Name.Text = ""
            Me.txt_placanje_2_Iznos.Text = ""
            Me.lbl_placanje_2_ID.Text = "-1"
            Me.lbl_placanje_2_cat_ID.Text = -1
          Case "txt_placanje_3_Name"
            Me.txt_placanje_3_Name.Text = ""
            Me.txt_placanje_3_Iznos.Text = ""
            Me.lbl_placanje_3_ID.Text = "-1"
            Me.lbl_placanje_3_cat_ID.Text = -1
        End Select

      ElseIf e.KeyCode = Keys.F4 Then
        ' F4 opens the payment picker only from a name box; in an amount box it does nothing here.
        Select Case textBox.Name
          Case "txt_placanje_1_Name" : Me.StartOptions_PAY_TYPE_1()
          Case "txt_placanje_2_Name" : Me.StartOptions_PAY_TYPE_2()
          Case "txt_placanje_3_Name" : Me.StartOptions_PAY_TYPE_3()
        End Select
      ElseIf e.KeyCode = Keys.F2 Then
        ' F2 in an amount box sets that slot's amount to the total minus the other two amounts.
        Select Case textBox.Name
          Case "txt_placanje_1_Iznos" : Me.StartOptions_PAY_TYPE_IZRACUNAJ_1()
          Case "txt_placanje_2_Iznos" : Me.StartOptions_PAY_TYPE_IZRACUNAJ_2()
          Case "txt_placanje_3_Iznos" : Me.StartOptions_PAY_TYPE_IZRACUNAJ_3()
        End Select
      End If

    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("4076504007" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Touch-mode tap handler: a tap on a name box opens the picker and a tap on an amount box opens
  ''' the numeric keyboard.
  ''' </summary>
  Private Sub txt_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_placanje_1_Name.Click, txt_placanje_1_Iznos.Click, _
                                                                                                txt_placanje_2_Name.Click, txt_placanje_2_Iznos.Click, _
                                                                                                txt_placanje_3_Name.Click, txt_placanje_3_Iznos.Click
    Try
      ' PC mode leaves clicks to normal text-box behaviour, so function keys are the only way
      ' there to open the pickers.
      If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
        Exit Sub
      End If

      Dim textBox As TextBox = CType(sender, TextBox)

      Select Case textBox.Name
        Case "txt_placanje_1_Name" : Me.StartOptions_PAY_TYPE_1()
        Case "txt_placanje_2_Name" : Me.StartOptions_PAY_TYPE_2()
        Case "txt_placanje_3_Name" : Me.StartOptions_PAY_TYPE_3()

        Case "txt_placanje_1_Iznos" : Me.StartOptions_PAY_TYPE_IZNOS_1()
        Case "txt_placanje_2_Iznos" : Me.StartOptions_PAY_TYPE_IZNOS_2()
        Case "txt_placanje_3_Iznos" : Me.StartOptions_PAY_TYPE_IZNOS_3()
      End Select

    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("4076504008" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Filters typing in the three amount boxes only; the name boxes accept any key.
  ''' </summary>
  Private Sub txt_ALL_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_placanje_1_Iznos.KeyPress, _
                                                                                                                         txt_placanje_2_Iznos.KeyPress, _
                                                                                                                         txt_placanje_3_Iznos.KeyPress
    Try
      ' Only letters are blocked. Digits, separators, signs, spaces and symbols still get through,
      ' so text such as "1-2" can reach the converters in StartOptions_OK and the IZNOS methods.
      If (Char.IsLetter(e.KeyChar)) Then
        e.Handled = True
      End If
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("4076504009" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Applies the focused style and switches the three F-key hint labels to match the kind of box
  ''' that has focus, so the hints describe the keys that txt_All_KeyDown handles for that box.
  ''' </summary>
  Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_placanje_1_Name.GotFocus, txt_placanje_1_Iznos.GotFocus, _
                                                                                             txt_placanje_2_Name.GotFocus, txt_placanje_2_Iznos.GotFocus, _
                                                                                             txt_placanje_3_Name.GotFocus, txt_placanje_3_Iznos.GotFocus
    Try
      Dim txtBox As TextBox = CType(sender, TextBox)

      mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(txtBox)

      ' Amount boxes restore the Default hints that SetAllStaticStrings set, and name boxes show
      ' the SelectPlacanje hints.
      If txtBox.Name = "txt_placanje_1_Iznos" Or txtBox.Name = "txt_placanje_2_Iznos" Or txtBox.Name = "txt_placanje_3_Iznos" Then
        Me.lab_opt_F_1.Text = str_frmVisePlacanja_F_options_Default_1
        Me.lab_opt_F_2.Text = str_frmVisePlacanja_F_options_Default_2
        Me.lab_opt_F_3.Text = str_frmVisePlacanja_F_options_Default_3
      ElseIf txtBox.Name = "txt_placanje_1_Name" Or txtBox.Name = "txt_placanje_2_Name" Or txtBox.Name = "txt_placanje_3_Name" Then
        Me.lab_opt_F_1.Text = str_frmVisePlacanja_F_options_SelectPlacanje_1
        Me.lab_opt_F_2.Text = str_frmVisePlacanja_F_options_SelectPlacanje_2
        Me.lab_opt_F_3.Text = str_frmVisePlacanja_F_options_SelectPlacanje_3
      End If
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("4076504010" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Undoes the GotFocus styling with the same lost-focus style that Display_GUI applies to all six
  ''' boxes at start-up.
  ''' </summary>
  Private Sub txt_ALL_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_placanje_1_Name.LostFocus, txt_placanje_1_Iznos.LostFocus, _
                                                                                                    txt_placanje_2_Name.LostFocus, txt_placanje_2_Iznos.LostFocus, _
                                                                                                    txt_placanje_3_Name.LostFocus, txt_placanje_3_Iznos.LostFocus
    Try
      Dim textBox As TextBox = CType(sender, TextBox)
      mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(textBox)
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("4076504011" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' One handler for every touch button, which dispatches on the button's Name.
  ''' UltraButton_Keyboard is not wired here and has its own handler.
  ''' </summary>
  Private Sub UltraButton_ALL_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_placanje_1_Select.Click, btn_placanje_1_Clear.Click, btn_placanje_1_Izacunaj.Click, _
                                                                                          btn_placanje_2_Select.Click, btn_placanje_2_Clear.Click, btn_placanje_2_Izacunaj.Click, _
                                                                                          btn_placanje_3_Select.Click, btn_placanje_3_Clear.Click, btn_placanje_3_Izacunaj.Click, _
                                                                                          UltraButton_down.Click, UltraButton_up.Click, UltraButton_Cancel.Click, _
                                                                                          btn_Zakljucak.Click, btn_Zakljucak_R.Click, btn_Zakljucak_ZaOsobu.Click
    Try
      Dim Button As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

      Select Case Button.Name
        Case "btn_placanje_1_Select"
          ' Focus moves to the slot's name box first, so GotFocus updates the hints and focus
          ' stays on that slot after the picker closes.
          Me.txt_placanje_1_Name.Select()
          Me.txt_placanje_1_Name.Focus()
          Me.StartOptions_PAY_TYPE_1()
        Case "btn_placanje_1_Clear"
          ' This does the same slot reset as Backspace in a name box, then puts the cursor back in
          ' the name box ready for a new choice.
          Me.txt_placanje_1_Name.Clear()
          Me.txt_placanje_1_Iznos.Clear()
          Me.lbl_placanje_1_ID.Text = "-1"
          Me.lbl_placanje_1_cat_ID.Text = "-1"
          Me.txt_placanje_1_Name.Select()
          Me.txt_placanje_1_Name.Focus()
        Case "btn_placanje_1_Izacunaj"
          ' Focusing the amount box first leaves the cursor on the value that
          ' StartOptions_PAY_TYPE_IZRACUNAJ_1 is about to write.
          Me.txt_placanje_1_Iznos.Select()
          Me.txt_placanje_1_Iznos.Focus()
          Me.StartOptions_PAY_TYPE_IZRACUNAJ_1()

        Case "btn_placanje_2_Select"
          Me.txt_placanje_2_Name.Select()
          Me.txt_placanje_2_Name.Focus()
          Me.StartOptions_PAY_TYPE_2()
        Case "btn_placanje_2_Clear"
          Me.txt_placanje_2_Name.Clear()
          Me.txt_placanje_2_Iznos.Clear()
          Me.lbl_placanje_2_ID.Text = "-1"
          Me.lbl_placanje_2_cat_ID.Text = "-1"
          Me.txt_placanje_2_Name.Select()
          Me.txt_placanje_2_Name.Focus()
        Case "btn_placanje_2_Izacunaj"
          Me.txt_placanje_2_Iznos.Select()
          Me.txt_placanje_2_Iznos.Focus()
          Me.StartOptions_PAY_TYPE_IZRACUNAJ_2()

        Case "btn_placanje_3_Select"
          Me.txt_placanje_3_Name.Select()
          Me.txt_placanje_3_Name.Focus()
          Me.StartOptions_PAY_TYPE_3()
        Case "btn_placanje_3_Clear"
          Me.txt_placanje_3_Name.Clear()
          Me.txt_placanje_3_Iznos.Clear()
          Me.lbl_placanje_3_ID.Text = "-1"
          Me.lbl_placanje_3_cat_ID.Text = "-1"
          Me.txt_placanje_3_Name.Select()
          Me.txt_placanje_3_Name.Focus()
        Case "btn_placanje_3_Izacunaj"
          Me.txt_placanje_3_Iznos.Select()
          Me.txt_placanje_3_Iznos.Focus()
          Me.StartOptions_PAY_TYPE_IZRACUNAJ_3()

        ' Touch equivalents of the Down and Up keys in txt_All_KeyDown, using the same wrapping
        ' tab-order move.
        Case "UltraButton_down" : Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Case "UltraButton_up" : Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        ' This works like Escape in the form KeyDown: the form closes and the result fields are
        ' not set.
        Case "UltraButton_Cancel" : Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Case "btn_Zakljucak" : Me.StartOptions_OK(False, False)
        Case "btn_Zakljucak_R" : Me.StartOptions_OK(True, False)
        Case "btn_Zakljucak_ZaOsobu" : Me.StartOptions_OK(False, True)
      End Select

    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("4076504012" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Opens the numeric keyboard for whichever amount box currently has focus.
  ''' </summary>
  Private Sub UltraButton_Keyboard_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UltraButton_Keyboard.Click
    Try
      Dim cnt As Control = Me.ActiveControl
      ' If the active control is not a TextBox, the cast throws and the exception is only logged,
      ' so nothing opens. A name box matches no case and is ignored.
      Dim txtBox As TextBox = CType(cnt, TextBox)

      Select Case txtBox.Name
        Case "txt_placanje_1_Iznos" : Me.StartOptions_PAY_TYPE_IZNOS_1()
        Case "txt_placanje_2_Iznos" : Me.StartOptions_PAY_TYPE_IZNOS_2()
        Case "txt_placanje_3_Iznos" : Me.StartOptions_PAY_TYPE_IZNOS_3()
      End Select

    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("4076504013" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Fills slot 1 from the payment picker; the 2 and 3 variants differ only in the controls they
  ''' write.
  ''' </summary>
  Public Sub StartOptions_PAY_TYPE_1()
    Try
      ' A new picker is built on each call and filled from the shared payment table, so no
      ' selection state is carried over between calls.
      Dim placanje As New ZalnoNor.frm_Konobar_OPCIJE_NACINI_PLACANJA()
      placanje.SetDataAndDisplay(ZalnoNor.var_DTable_NACINI_PLACANJA)
      placanje.ShowDialog()
      ' DialogResult is read after ShowDialog returns. On any result other than OK, the slot keeps
      ' its earlier name, ID and category.
      If placanje.DialogResult = Windows.Forms.DialogResult.OK Then
        ' The picker's selected row supplies three cells: np_id_pk for the ID label, np_name for
        ' the name box, and np_category_fk for the category label. StartOptions_OK later checks
        ' the ID against the configured M2Pay ID and the category text against "3".
        Dim place_ID As Integer = mod_convert_data_APP_To_DB_Get_INTEGER(placanje.PaymentTypeRow.Cells("np_id_pk").Value)
        Dim place_Name As String = mod_convert_data_APP_To_DB_Get_TEXT(placanje.PaymentTypeRow.Cells("np_name").Value)
        Dim place_cat_ID As Integer = mod_convert_data_APP_To_DB_Get_INTEGER(placanje.PaymentTypeRow.Cells("np_category_fk").Value)
        Me.lbl_placanje_1_ID.Text = place_ID
        Me.txt_placanje_1_Name.Text = place_Name
        Me.lbl_placanje_1_cat_ID.Text = place_cat_ID
      End If
      ' The values are copied out before Dispose, so nothing of the picker is used after it is
      ' released.
      placanje.Dispose()

    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("4076504014" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Same as StartOptions_PAY_TYPE_1, but for slot 2's name box and labels.
  ''' </summary>
  Public Sub StartOptions_PAY_TYPE_2()
    Try
      Dim placanje As New ZalnoNor.frm_Konobar_OPCIJE_NACINI_PLACANJA()
      placanje.SetDataAndDisplay(ZalnoNor.var_DTable_NACINI_PLACANJA)
      placanje.ShowDialog()
      If placanje.DialogResult = Windows.Forms.DialogResult.OK Then
        Dim place_ID As Integer = mod_convert_data_APP_To_DB_Get_INTEGER(placanje.PaymentTypeRow.Cells("np_id_pk").Value)
        Dim place_Name As String = mod_convert_data_APP_To_DB_Get_TEXT(placanje.PaymentTypeRow.Cells("np_name").Value)
        Dim place_cat_ID As Integer = mod_convert_data_APP_To_DB_Get_INTEGER(placanje.PaymentTypeRow.Cells("np_category_fk").Value)
        Me.lbl_placanje_2_ID.Text = place_ID
        Me.txt_placanje_2_Name.Text = place_Name
        Me.lbl_placanje_2_cat_ID.Text = place_cat_ID
      End If
      placanje.Dispose()

    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("4076504015" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Same as StartOptions_PAY_TYPE_1, but for slot 3's name box and labels.
  ''' </summary>
  Public Sub StartOptions_PAY_TYPE_3()
    Try
      Dim placanje As New ZalnoNor.frm_Konobar_OPCIJE_NACINI_PLACANJA()
      placanje.SetDataAndDisplay(ZalnoNor.var_DTable_NACINI_PLACANJA)
      placanje.ShowDialog()
      If placanje.DialogResult = Windows.Forms.DialogResult.OK Then
        Dim place_ID As Integer = mod_convert_data_APP_To_DB_Get_INTEGER(placanje.PaymentTypeRow.Cells("np_id_pk").Value)
        Dim place_Name As String = mod_convert_data_APP_To_DB_Get_TEXT(placanje.PaymentTypeRow.Cells("np_name").Value)
        Dim place_cat_ID As Integer = mod_convert_data_APP_To_DB_Get_INTEGER(placanje.PaymentTypeRow.Cells("np_category_fk").Value)
        Me.lbl_placanje_3_ID.Text = place_ID
        Me.txt_placanje_3_Name.Text = place_Name
        Me.lbl_placanje_3_cat_ID.Text = place_cat_ID
      End If
      placanje.Dispose()

    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("4076504016" & vbNewLine & ex.ToString)
    End Try
  End Sub


  ''' <summary>
  ''' Edits slot 1's amount on the shared numeric touch keyboard; the 2 and 3 variants differ only
  ''' in which boxes they read and write.
  ''' </summary>
  Public Sub StartOptions_PAY_TYPE_IZNOS_1()
    Try
      Dim place_Iznos As Double
      Dim place_Name As String

      ' CType throws on text it cannot convert, such as an empty box. The catch then sends -1 as
      ' the keyboard's starting value instead of aborting.
      Try
        place_Iznos = CType(txt_placanje_1_Iznos.Text, Double)
      Catch ex As Exception
        place_Iznos = -1
      End Try

      place_Name = Me.txt_placanje_1_Name.Text
      ' memFrm_Touch_Keyboard_NUMBER is a shared instance, so SetData must run before every
      ' ShowDialog to replace the values from its previous use. The slot's name is appended to the
      ' prompt so the operator can see which slot is being edited.
      memFrm_Touch_Keyboard_NUMBER.SetData(place_Iznos, str_frmVisePlacanja_Keyboard_TOTAL & " " & place_Name, False)
      memFrm_Touch_Keyboard_NUMBER.ShowDialog()

      ' Only OK writes back, and the new value is formatted the same way as the total, for example
      ' 12.5 becomes 12.50. On Cancel the box text stays as it was.
      If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
        Dim place_iznozNew As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
        Me.txt_placanje_1_Iznos.Text = place_iznozNew.ToString("####,##0.00")
      End If

      ' Focus goes back to the amount box whether or not the keyboard was confirmed.
      Me.txt_placanje_1_Iznos.Select()
      Me.txt_placanje_1_Iznos.Focus()
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("4076504017" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Same as StartOptions_PAY_TYPE_IZNOS_1, but reading and writing slot 2's boxes.
  ''' </summary>
  Public Sub StartOptions_PAY_TYPE_IZNOS_2()
    Try
      Dim place_Iznos As Double
      Dim place_Name As String

      Try
        place_Iznos = CType(txt_placanje_2_Iznos.Text, Double)
      Catch ex As Exception
        place_Iznos = -1
      End Try

      place_Name = Me.txt_placanje_2_Name.Text
      memFrm_Touch_Keyboard_NUMBER.SetData(place_Iznos, str_frmVisePlacanja_Keyboard_TOTAL & " " & place_Name, False)
      memFrm_Touch_Keyboard_NUMBER.ShowDialog()

      If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
        Dim place_iznozNew As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
        Me.txt_placanje_2_Iznos.Text = place_iznozNew.ToString("####,##0.00")
      End If

      Me.txt_placanje_2_Iznos.Select()
      Me.txt_placanje_2_Iznos.Focus()
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("4076504018" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Same as StartOptions_PAY_TYPE_IZNOS_1, but reading and writing slot 3's boxes.
  ''' </summary>
  Public Sub StartOptions_PAY_TYPE_IZNOS_3()
    Try
      Dim place_Iznos As Double
      Dim place_Name As String

      Try
        place_Iznos = CType(txt_placanje_3_Iznos.Text, Double)
      Catch ex As Exception
        place_Iznos = -1
      End Try

      place_Name = Me.txt_placanje_3_Name.Text
      memFrm_Touch_Keyboard_NUMBER.SetData(place_Iznos, str_frmVisePlacanja_Keyboard_TOTAL & " " & place_Name, False)
      memFrm_Touch_Keyboard_NUMBER.ShowDialog()

      If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
        Dim place_iznozNew As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
        Me.txt_placanje_3_Iznos.Text = place_iznozNew.ToString("####,##0.00")
      End If

      Me.txt_placanje_3_Iznos.Select()
      Me.txt_placanje_3_Iznos.Focus()
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("4076504019" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Sets slot 1's amount to whatever is still unassigned. For example, with var_TOTAL 100 and the
  ''' other amounts converting to 30 and 25.456, those round to 30 and 25.46 and slot 1 becomes
  ''' 44.54. The result can be zero or negative, and StartOptions_OK rejects such an amount if the
  ''' slot is named.
  ''' </summary>
  Public Sub StartOptions_PAY_TYPE_IZRACUNAJ_1()
    Try
      Dim value_1 As Double = mod_convert_data_STRING_To_DOUBLE(Me.txt_placanje_1_Iznos.Text)
      Dim value_2 As Double = mod_convert_data_STRING_To_DOUBLE(Me.txt_placanje_2_Iznos.Text)
      Dim value_3 As Double = mod_convert_data_STRING_To_DOUBLE(Me.txt_placanje_3_Iznos.Text)

      ' The slot's own value is read and rounded but then overwritten below; only the other two
      ' slots affect the result.
      value_1 = mod_public_ROUND_DOUBLE(value_1, 2)
      value_2 = mod_public_ROUND_DOUBLE(value_2, 2)
      value_3 = mod_public_ROUND_DOUBLE(value_3, 2)

      ' var_TOTAL is not rounded here, so a total with more than two decimals is cut back to two
      ' only by the ToString format on the next step.
      value_1 = Me.var_TOTAL - value_2 - value_3

      Me.txt_placanje_1_Iznos.Text = value_1.ToString("####,##0.00")

      Me.txt_placanje_1_Iznos.Select()
      Me.txt_placanje_1_Iznos.Focus()
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("4076504020" & vbNewLine & ex.ToString)
    End Try
  End Sub
  ''' <summary>
  ''' Same remainder rule applied to slot 2: the total minus the rounded amounts of slots 1 and 3.
  ''' </summary>
  Public Sub StartOptions_PAY_TYPE_IZRACUNAJ_2()
    Try
      Dim value_1 As Double = mod_convert_data_STRING_To_DOUBLE(Me.txt_placanje_1_Iznos.Text)
      Dim value_2 As Double = mod_convert_data_STRING_To_DOUBLE(Me.txt_placanje_2_Iznos.Text)
      Dim value_3 As Double = mod_convert_data_STRING_To_DOUBLE(Me.txt_placanje_3_Iznos.Text)

      value_1 = mod_public_ROUND_DOUBLE(value_1, 2)
      value_2 = mod_public_ROUND_DOUBLE(value_2, 2)
      value_3 = mod_public_ROUND_DOUBLE(value_3, 2)

      value_2 = Me.var_TOTAL - value_1 - value_3

      Me.txt_placanje_2_Iznos.Text = value_2.ToString("####,##0.00")

      Me.txt_placanje_2_Iznos.Select()
      Me.txt_placanje_2_Iznos.Focus()
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("4076504021" & vbNewLine & ex.ToString)
    End Try
  End Sub
  ''' <summary>
  ''' Same remainder rule applied to slot 3: the total minus the rounded amounts of slots 1 and 2.
  ''' </summary>
  Public Sub StartOptions_PAY_TYPE_IZRACUNAJ_3()
    Try
      Dim value_1 As Double = mod_convert_data_STRING_To_DOUBLE(Me.txt_placanje_1_Iznos.Text)
      Dim value_2 As Double = mod_convert_data_STRING_To_DOUBLE(Me.txt_placanje_2_Iznos.Text)
      Dim value_3 As Double = mod_convert_data_STRING_To_DOUBLE(Me.txt_placanje_3_Iznos.Text)

      value_1 = mod_public_ROUND_DOUBLE(value_1, 2)
      value_2 = mod_public_ROUND_DOUBLE(value_2, 2)
      value_3 = mod_public_ROUND_DOUBLE(value_3, 2)

      value_3 = Me.var_TOTAL - value_1 - value_2

      Me.txt_placanje_3_Iznos.Text = value_3.ToString("####,##0.00")

      Me.txt_placanje_3_Iznos.Select()
      Me.txt_placanje_3_Iznos.Focus()
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("4076504022" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Checks the slots, asks for confirmation and publishes the result. Each failed check shows its
  ''' own error and returns with the form still open. The two flags are only stored in
  ''' var_Res_R_included and var_Res_Osoba_included; they do not affect any check.
  ''' </summary>
  Public Sub StartOptions_OK(ByVal is_R1R2_Included As Boolean, ByVal is_Osoba_Included As Boolean)
    Try
      ' First check: at least one slot must have a non-blank name.
      If Me.txt_placanje_1_Name.Text.Trim = "" And Me.txt_placanje_2_Name.Text.Trim = "" And Me.txt_placanje_3_Name.Text.Trim = "" Then
        Dim msgBox As New ZalnoNor.frm_Pub_MESSAGEBOX(str_frmVisePlacanja_MsgBox_Error_NoPayTypes, Enum_MessageBox.MSG_ERROR)
        msgBox.ShowDialog()
        Exit Sub
      End If

      ' Second check, one slot at a time: a named slot needs an amount greater than zero, so a
      ' zero or negative amount is rejected. Slots with a blank name are skipped here.
      If Me.txt_placanje_1_Name.Text.Trim <> "" Then
        Dim value_1 As Double = mod_convert_data_STRING_To_DOUBLE(Me.txt_placanje_1_Iznos.Text.Trim)
        If value_1 = 0 Or value_1 < 0 Then
          Dim msgBox As New ZalnoNor.frm_Pub_MESSAGEBOX(str_frmVisePlacanja_MsgBox_Error_PayTypesTotalError_1, Enum_MessageBox.MSG_ERROR)
          msgBox.ShowDialog()
          Exit Sub
        End If
      End If

      If Me.txt_placanje_2_Name.Text.Trim <> "" Then
        Dim value_2 As Double = mod_convert_data_STRING_To_DOUBLE(Me.txt_placanje_2_Iznos.Text.Trim)
        If value_2 = 0 Or value_2 < 0 Then
          Dim msgBox As New ZalnoNor.frm_Pub_MESSAGEBOX(str_frmVisePlacanja_MsgBox_Error_PayTypesTotalError_2, Enum_MessageBox.MSG_ERROR)
          msgBox.ShowDialog()
          Exit Sub
        End If
      End If

      If Me.txt_placanje_3_Name.Text.Trim <> "" Then
        Dim value_3 As Double = mod_convert_data_STRING_To_DOUBLE(Me.txt_placanje_3_Iznos.Text.Trim)
        If value_3 = 0 Or value_3 < 0 Then
          Dim msgBox As New ZalnoNor.frm_Pub_MESSAGEBOX(str_frmVisePlacanja_MsgBox_Error_PayTypesTotalError_3, Enum_MessageBox.MSG_ERROR)
          msgBox.ShowDialog()
          Exit Sub
        End If
      End If

      ' The amounts are converted again without Trim for the remaining checks and for the output
      ' rows.
      Dim place_Sum_1 As Double = mod_convert_data_STRING_To_DOUBLE(Me.txt_placanje_1_Iznos.Text)
      Dim place_Sum_2 As Double = mod_convert_data_STRING_To_DOUBLE(Me.txt_placanje_2_Iznos.Text)
      Dim place_Sum_3 As Double = mod_convert_data_STRING_To_DOUBLE(Me.txt_placanje_3_Iznos.Text)

      ' Third check: a slot with a nonzero amount but no name is rejected, so a leftover amount in
      ' an unused slot cannot slip into the sum.
      If place_Sum_1 <> 0 And Me.txt_placanje_1_Name.Text.Trim = "" Then
        Dim msgBox As New ZalnoNor.frm_Pub_MESSAGEBOX(str_frmVisePlacanja_MsgBox_Error_NoPayTypeName_WithTotal_1, Enum_MessageBox.MSG_ERROR)
        msgBox.ShowDialog()
        Exit Sub
      End If
      If place_Sum_2 <> 0 And Me.txt_placanje_2_Name.Text.Trim = "" Then
        Dim msgBox As New ZalnoNor.frm_Pub_MESSAGEBOX(str_frmVisePlacanja_MsgBox_Error_NoPayTypeName_WithTotal_2, Enum_MessageBox.MSG_ERROR)
        msgBox.ShowDialog()
        Exit Sub
      End If
      If place_Sum_3 <> 0 And Me.txt_placanje_3_Name.Text.Trim = "" Then
        Dim msgBox As New ZalnoNor.frm_Pub_MESSAGEBOX(str_frmVisePlacanja_MsgBox_Error_NoPayTypeName_WithTotal_3, Enum_MessageBox.MSG_ERROR)
        msgBox.ShowDialog()
        Exit Sub
      End If

      ' The slot amounts and the total are each rounded to two decimals, and the sum is rounded
      ' again before the exact comparison. For example, a total of 100.004 becomes 100.00, and
      ' slots of 60 and 40.001 become 60 and 40, which match.
      place_Sum_1 = mod_public_ROUND_DOUBLE(place_Sum_1, 2)
      place_Sum_2 = mod_public_ROUND_DOUBLE(place_Sum_2, 2)
      place_Sum_3 = mod_public_ROUND_DOUBLE(place_Sum_3, 2)
      Me.var_TOTAL = mod_public_ROUND_DOUBLE(Me.var_TOTAL, 2)

      ' Fourth check: the rounded slot amounts must add up exactly to the rounded total. Because
      ' var_TOTAL was rounded in place just above, it stays rounded even if this check fails.
      If Me.var_TOTAL <> mod_public_ROUND_DOUBLE((place_Sum_1 + place_Sum_2 + place_Sum_3), 2) Then
        Dim msgBox As New ZalnoNor.frm_Pub_MESSAGEBOX(str_frmVisePlacanja_MsgBox_Error_PayTypesTotalDontMatch, Enum_MessageBox.MSG_ERROR)
        msgBox.ShowDialog()
        Exit Sub
      End If


      ' Fifth check: no named slot may use the payment whose ID equals
      ' varConfig_M2PAY.M2Pay_Placanje_ID. CInt reads the ID back from the label text that the
      ' picker wrote.
      If Me.txt_placanje_1_Name.Text.Trim <> "" Then
        If CInt(Me.lbl_placanje_1_ID.Text) = varConfig_M2PAY.M2Pay_Placanje_ID Then
          Dim msgBox As New ZalnoNor.frm_Pub_MESSAGEBOX(str_frmVisePlacanja_MsgBox_Error_M2PAYNotAlowed, Enum_MessageBox.MSG_ERROR)
          msgBox.ShowDialog()
          Exit Sub
        End If
      End If
      If Me.txt_placanje_2_Name.Text.Trim <> "" Then
        If CInt(Me.lbl_placanje_2_ID.Text) = varConfig_M2PAY.M2Pay_Placanje_ID Then
          Dim msgBox As New ZalnoNor.frm_Pub_MESSAGEBOX(str_frmVisePlacanja_MsgBox_Error_M2PAYNotAlowed, Enum_MessageBox.MSG_ERROR)
          msgBox.ShowDialog()
          Exit Sub
        End If
      End If
      If Me.txt_placanje_3_Name.Text.Trim <> "" Then
        If CInt(Me.lbl_placanje_3_ID.Text) = varConfig_M2PAY.M2Pay_Placanje_ID Then
          Dim msgBox As New ZalnoNor.frm_Pub_MESSAGEBOX(str_frmVisePlacanja_MsgBox_Error_M2PAYNotAlowed, Enum_MessageBox.MSG_ERROR)
          msgBox.ShowDialog()
          Exit Sub
        End If
      End If

      ' Sixth check: any slot whose category label reads "3" is rejected. Unnamed slots hold "-1"
      ' and never match.
      If Me.lbl_placanje_1_cat_ID.Text = "3" Or Me.lbl_placanje_2_cat_ID.Text = "3" Or Me.lbl_placanje_3_cat_ID.Text = "3" Then
        Dim msgBox As New ZalnoNor.frm_Pub_MESSAGEBOX(str_frmVisePlacanja_MsgBox_Error_BezgotovinskoNotAllowed, Enum_MessageBox.MSG_ERROR)
        msgBox.ShowDialog()
        Exit Sub
      End If

      ' Nothing is published until the operator confirms. A non-OK answer returns with the form
      ' still open and the result fields unchanged.
      Dim pubMessageBox As New ZalnoNor.frm_Pub_MESSAGEBOX(str_frmVisePlacanja_MsgBox_AskToStart, Enum_MessageBox.MSG_QUESTION)
      pubMessageBox.ShowDialog()
      If pubMessageBox.DialogResult = Windows.Forms.DialogResult.OK Then
        ' The columns are typed, so the ID and category label strings added below are converted to
        ' Int32 when each row is added.
        Dim DTable As New DataTable
        DTable.Columns.Add("Placanje_ID", Type.GetType("System.Int32"))
        DTable.Columns.Add("Placanje_Cat_ID", Type.GetType("System.Int32"))
        DTable.Columns.Add("Placanje_Name", Type.GetType("System.String"))
        DTable.Columns.Add("Placanje_Total", Type.GetType("System.Double"))

        ' Rows are added only for named slots and in slot order. Totals use the rounded place_Sum
        ' values, not the box text.
        If Me.txt_placanje_1_Name.Text.Trim <> "" Then
          DTable.Rows.Add(Me.lbl_placanje_1_ID.Text, Me.lbl_placanje_1_cat_ID.Text, Me.txt_placanje_1_Name.Text.Trim(), place_Sum_1)
        End If
        If Me.txt_placanje_2_Name.Text.Trim <> "" Then
          DTable.Rows.Add(Me.lbl_placanje_2_ID.Text, Me.lbl_placanje_2_cat_ID.Text, Me.txt_placanje_2_Name.Text.Trim(), place_Sum_2)
        End If
        If Me.txt_placanje_3_Name.Text.Trim <> "" Then
          DTable.Rows.Add(Me.lbl_placanje_3_ID.Text, Me.lbl_placanje_3_cat_ID.Text, Me.txt_placanje_3_Name.Text.Trim(), place_Sum_3)
        End If

        ' The table and both flags are set before DialogResult, because setting DialogResult to OK
        ' closes the modal form and the caller then reads these fields.
        Me.var_ResDTable = DTable
        Me.var_Res_R_included = is_R1R2_Included
        Me.var_Res_Osoba_included = is_Osoba_Included

        Me.DialogResult = Windows.Forms.DialogResult.OK
      End If
    Catch ex As Exception
      ' Unlike the other handlers, which only log, this one also shows the error text from
      ' mod_public_Get_DBase_ErrorMessage to the operator. The form stays open and the result
      ' fields keep their previous values.
      Dim msg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
      Dim msgBox As New ZalnoNor.frm_Pub_MESSAGEBOX(msg, Enum_MessageBox.MSG_ERROR)
      msgBox.ShowDialog()
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("4076504023" & vbNewLine & ex.ToString)
    End Try
  End Sub

End Class
