''' <summary>
''' Collects the criteria for a konzumacija query: a date range, optional konobar, tvrtka, osoba
''' (narucitelj), stol and kasa picks, and an open/closed filter choice. When the dialog closes with
''' OK, these are packed into a cls_man_KONZUMACIJA_Query held in SelQueryObject. Each lookup field
''' pairs a textbox showing the display name with a label holding the picked ID. The StartOptions_*
''' methods fill both from modal pick-list dialogs, and the clear paths empty both. Pick lists are
''' read from var_DatabaseObject on first use and cached in private fields for the life of the form.
''' In PC program mode the on-screen buttons are hidden and the form is driven by keys (F4,
''' Backspace, arrows, F9, Escape).
''' </summary>
Public Class frm_Manag_KONZUMACIJA_Query
  ''' <summary>
  ''' Assigned only in UltraButton_OK_Click, so it stays Nothing unless the dialog ended with OK.
  ''' The caller should read it only after checking for DialogResult.OK.
  ''' </summary>
  Public SelQueryObject As cls_man_KONZUMACIJA_Query
  ' PRIVATE VARIABLES -----------------------------------------------------------------------
  Private Konobari_LIST As cls_osn_KONOBAR_List
  ''' <summary>
  ''' Like the other list fields here, this starts as Nothing and is filled on the first pick. Later
  ''' picks reuse the cached list, so database changes made while the form is open are not seen.
  ''' </summary>
  Private Tvrtke_LIST As cls_osn_TVRTKA_List
  Private Narucitelji_LIST As cls_osn_OSOBA_List
  Private Stolovi_LIST As cls_osn_STOL_List
  ''' <summary>
  ''' A raw DataTable of kasa rows, unlike the other caches, which are wrapper list classes exposing
  ''' a DataView.
  ''' </summary>
  Private KASEdtable As DataTable
  ''' <summary>
  ''' Built once in the constructor by GetDatatable_FILTER. It is never reloaded, because its rows
  ''' are fixed strings rather than database data.
  ''' </summary>
  Private FilterKonzumacije_DTable As DataTable

#Region " ____________________________________________________ Form methods ____________________________________________________ "
  '********************************************************************************************************************************************************
  '*** _____________________________________________________FORM METHODS_____________________________________________________________________________ ***
  '*** ------------------------------------------------------------------------------------------------------------------------------------------------- ***
  '*** Form_Constructor                                                                                                                                  ***
  Public Sub New()
    '******************************************************************************************************************************************************** 
    '***
    Try
      InitializeComponent()

      ' Defaults to the last seven days counted from the current moment. For example, if it is now
      ' the 10th at 14:25, the start is the 3rd at 14:25. UltraButton_OK_Click later snaps both
      ' values to whole-day boundaries.
      UltraCalCombo_Datum_START.Value = Now.AddDays(-7.0)
      UltraCalCombo_Datum_END.Value = Now

      ' Must be built before any path can reach StartOptions_Filter, which hands this table to the
      ' picker.
      FilterKonzumacije_DTable = GetDatatable_FILTER()

      ' Order matters. Display_GUI styles the controls and sets their visibility,
      ' ResetAllLabelaAndTextBoxes puts in the default field values, and SetAllStaticStrings then
      ' writes all captions, including the initial footer hints.
      Call Display_GUI()
      Call ResetAllLabelaAndTextBoxes()
      Call SetAllStaticStrings()

    Catch ex As Exception
      ' Exceptions are only logged, so a failure part way through still yields a form that may be
      ' only partly set up.
      Call mod_log_ErrorFileWrite("45444040400" + vbCrLf + ex.ToString)
    End Try
  End Sub
  '***                                                                                                                                                   ***
  '*** Form_Events
  Private Sub frm_adminPreg_FilterSelect_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    '*** U parametru e je sadržana info o pritisnutom tipkovnom tasteru
    '******************************************************************************************************************************************************** 
    '***
    Try
      ' Escape cancels the dialog only when neither calendar dropdown is open. That way, pressing
      ' Escape to close an open calendar does not also close the form.
      If e.KeyCode = Keys.Escape Then
        If UltraCalCombo_Datum_START.DroppedDown = False And UltraCalCombo_Datum_END.DroppedDown = False Then Me.DialogResult = DialogResult.Cancel
      ElseIf e.KeyCode = Keys.F10 Then
        ' Shows the shared calculator form modally; control returns here when it closes.
        memFrm_Calculator.ShowDialog()
      ElseIf e.KeyCode = Keys.F11 Then
        ' Shows the shared calendar form modally, independent of the two date combos on this form.
        memFrm_Calendar.ShowDialog()
      ElseIf e.KeyCode = Keys.F9 Then
        ' F9 takes the same path as pressing OK. The OK handler never reads its arguments, so
        ' passing Nothing for both has no effect on the result.
        Call UltraButton_OK_Click(Nothing, Nothing)
      End If
    Catch ex As Exception
      ' Key handling errors are only logged; the key press is simply lost.
      Call mod_log_ErrorFileWrite("45444040401" + vbCrLf + ex.ToString)
    End Try
  End Sub
  '***                                                                                                                                                   ***
  '*** Custom_Methods_Private                                                                                                                            ***
  Public Sub ResetAllLabelaAndTextBoxes()
    '******************************************************************************************************************************************************** 
    '***
    Try
      '--- inicijaliziraj GUI textboxove ---
      txt_konobar.Text = "" : lbl_konobar_ID.Text = ""
      ' Each lookup is a name textbox plus an ID label, and both are emptied together. An empty ID
      ' label is what UltraButton_OK_Click treats as "no selection" and turns into -1.
      txt_tvrtka.Text = "" : lbl_tvrtka_ID.Text = ""
      txt_osoba.Text = "" : lbl_narucitelj_ID.Text = ""
      txt_stol.Text = "" : txt_kasa.Text = ""
      lbl_stol_ID.Text = "" : lbl_kasa_ID.Text = ""

      ' The integer 1 is stored as the text "1". It matches the FilterIndex of the first row in
      ' the filter table, whose name is written to txt_filter on the next line, so the form opens
      ' with that filter preselected.
      lbl_filter_ID.Text = 1
      txt_filter.Text = str_OTVORENE_KONZUMACIJE

    Catch ex As Exception
      Call mod_log_ErrorFileWrite("45444040402" + vbCrLf + ex.ToString)
    End Try
  End Sub
  '***                                                                                                                                                   ***
  '*** Custom methods Public                                                                                                                             ***
  Public Function GetDatatable_FILTER() As DataTable
    '******************************************************************************************************************************************************** 
    '***
    Dim Odgovor As DataTable
    ' Builds the two-row table offered by StartOptions_Filter. The column names FilterIndex and
    ' FilterName must match the names read back from the picker's selected row.
    Odgovor = New DataTable
    With Odgovor
      ' FilterIndex is typed Int32 so the selected value converts cleanly to an integer in
      ' StartOptions_Filter.
      .Columns.Add("FilterIndex", Type.GetType("System.Int32")) : .Columns.Add("FilterName", Type.GetType("System.String"))

      ' Indexes 1 and 2 are the only values a pick can produce. Clearing instead sets the index to
      ' 0, and the default is 1.
      .Rows.Add(New Object() {1, str_OTVORENE_KONZUMACIJE})
      .Rows.Add(New Object() {2, str_ZATVORENE_KONZUMACIJE})
    End With
    Return Odgovor
  End Function
  '***                                                                                                                                                   ***
  '*** Custom methods Public                                                                                                                             ***
  Public Sub SetAllStaticStrings()
    '******************************************************************************************************************************************************** 
    '***
    Try
      ' The window caption and the description label show the same headline string.
      Me.Text = frmKonzumacijeList_Headline

      'Set labela na formi
      lbl_description.Text = frmKonzumacijeList_Headline

      ' All static captions come from shared string values, so the texts are set in one place in
      ' the program.
      lbl_stat2_time.Text = str_PT_POCETNI_DAN
      lbl_stat3_time.Text = str_PT_ZAVRSNI_DAN

      lbl_stat1_konobar.Text = str_PT_KONOBAR
      lbl_stat1_tvrtka.Text = str_PT_TVRTKA
      lbl_stat1_narucitelj.Text = str_PT_OSOBA
      lbl_stat1_stol.Text = str_PT_STOL
      lbl_stat1_kasa.Text = str_PT_KASA
      lbl_stat1_filter.Text = str_PT_FILTER

      ' These start out as the calendar hints. Focus changes later swap them between textbox hints
      ' and calendar hints.
      lab_F_options_1.Text = frmKonzumacijeList_Foptions_CalendarText_1 ' ENTER - NASTAVAK  ESC - EXIT
      lab_F_options_2.Text = frmKonzumacijeList_Foptions_CalendarText_2

    Catch ex As Exception
      Call mod_log_ErrorFileWrite("45444040403" + vbCrLf + ex.ToString)
    End Try
  End Sub
  '***                                                                                                                                                   ***
  '********************************************************************************************************************************************************
  '*** _____________________________________________GRAPGIC_USER_INTERFACE_METHODS___________________________________________________________________________ ***
  '*** ------------------------------------------------------------------------------------------------------------------------------------------------- ***
  Private Sub Display_GUI()
    '******************************************************************************************************************************************************** 
    '***
    Try
      ' Colours come from the shared ObjSkin_FORMS skin object, so this form follows the
      ' program-wide theme.
      Me.BackColor = ObjSkin_FORMS.Form_BackColor

      Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)

      Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat2_time)
      Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat3_time)

      Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_konobar)
      Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_tvrtka)
      Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_narucitelj)
      Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_stol)
      Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_kasa)
      Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_filter)

      Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
      Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

      ' Every textbox starts in its unfocused style. txt_ALL_GotFocus and txt_ALL_LostFocus then
      ' switch the style as focus moves.
      Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_konobar)
      Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_tvrtka)
      Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_osoba)
      Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_stol)
      Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_kasa)
      Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_filter)

      ' The calendar combos get their base style here. Their focus colours are applied by hand in
      ' UltraCalCombo_Datum_Enter and UltraCalCombo_Datum_Leave.
      Call SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(UltraCalCombo_Datum_START)
      Call SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(UltraCalCombo_Datum_END)

      Call SET_GUI_FORMS_ULTRA_CALENDAR_LOOK(UltraCalendarLookMain)

      Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Date_Start)
      Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Date_End)

      Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Konobar_SELECT)
      Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Konobar_CLEAR)

      Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tvrtka_SELECT)
      Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tvrtka_CLEAR)

      Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Osoba_SELECT)
      Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Osoba_CLEAR)

      Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Stol_SELECT)
      Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Stol_CLEAR)

      Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Kasa_SELECT)
      Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Kasa_CLEAR)

      Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Filter_SELECT)
      Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Filter_CLEAR)

      Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
      Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
      Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
      Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

      Call SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(UltraCalCombo_Datum_START)
      Call SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(UltraCalCombo_Datum_END)

      Call SET_GUI_FORMS_ULTRA_CALENDAR_LOOK(UltraCalendarLookMain)

      'Postavi GUI zavisno od tipa programa
      If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
        ' In PC mode every on-screen button, including OK and Cancel, is hidden. The F-option hint
        ' labels are shown instead, so selection relies on F4, Backspace, F9, Escape and the arrow
        ' keys.
        UltraButton_Date_Start.Visible = False : UltraButton_Date_End.Visible = False
        UltraButton_Konobar_SELECT.Visible = False : UltraButton_Konobar_CLEAR.Visible = False

        UltraButton_Tvrtka_SELECT.Visible = False : UltraButton_Tvrtka_CLEAR.Visible = False
        UltraButton_Osoba_SELECT.Visible = False : UltraButton_Osoba_CLEAR.Visible = False
        UltraButton_Stol_SELECT.Visible = False : UltraButton_Stol_CLEAR.Visible = False

        UltraButton_Kasa_SELECT.Visible = False : UltraButton_Kasa_CLEAR.Visible = False

        UltraButton_Filter_SELECT.Visible = False : UltraButton_Filter_CLEAR.Visible = False

        UltraButton_OK.Visible = False : UltraButton_Cancel.Visible = False
        UltraButton_down.Visible = False : UltraButton_up.Visible = False

        lab_F_options_1.Visible = True : lab_F_options_2.Visible = True
      Else
        ' Other program types show all buttons and hide the hint labels. This is the exact mirror
        ' of the PC branch, so a button added to one branch must also be added to the other.
        UltraButton_Date_Start.Visible = True : UltraButton_Date_End.Visible = True
        UltraButton_Konobar_SELECT.Visible = True : UltraButton_Konobar_CLEAR.Visible = True

        UltraButton_Tvrtka_SELECT.Visible = True : UltraButton_Tvrtka_CLEAR.Visible = True
        UltraButton_Osoba_SELECT.Visible = True : UltraButton_Osoba_CLEAR.Visible = True
        UltraButton_Stol_SELECT.Visible = True : UltraButton_Stol_CLEAR.Visible = True

        UltraButton_Kasa_SELECT.Visible = True : UltraButton_Kasa_CLEAR.Visible = True

        UltraButton_Filter_SELECT.Visible = True : UltraButton_Filter_CLEAR.Visible = True

        UltraButton_OK.Visible = True : UltraButton_Cancel.Visible = True
        UltraButton_down.Visible = True : UltraButton_up.Visible = True

        lab_F_options_1.Visible = False : lab_F_options_2.Visible = False
      End If

    Catch ex As Exception
      Call mod_log_ErrorFileWrite("45444040404" + vbCrLf + ex.ToString)
    End Try
  End Sub
  '***                                                                                                                                                   ***
  '*** GUI_events
  Private Sub txt_All_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_konobar.KeyDown, txt_tvrtka.KeyDown, txt_osoba.KeyDown, txt_stol.KeyDown, txt_kasa.KeyDown, txt_filter.KeyDown
    '******************************************************************************************************************************************************** 
    '***
    Dim TextBoxIsland As TextBox
    Try
      ' One handler serves all six lookup textboxes and tells them apart by control Name. Renaming
      ' a control in the designer would make its Select Case branch stop matching without any
      ' error.
      TextBoxIsland = sender
      ' Enter and Down move forward through the tab order, and Up moves backward. With the wrap
      ' argument True, moving past the last control goes back to the first.
      If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
      ElseIf e.KeyCode = Keys.Up Then
        Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

      ElseIf e.KeyCode = Keys.F4 Then
        ' F4 opens the pick list for the focused field through the same StartOptions_* methods
        ' used by clicks and SELECT buttons.
        Select Case TextBoxIsland.Name
          Case "txt_VremInterval" '-- Višestruki izbor iz liste ---------------

          Case "txt_konobar"
            StartOptions_SelectKonobar()
          Case "txt_tvrtka"
            StartOptions_Tvrtka()
          Case "txt_osoba"
            StartOptions_Osoba()
          Case "txt_stol"
            StartOptions_Stol()
          Case "txt_kasa"
            StartOptions_Kasa()
          Case "txt_filter"
            StartOptions_Filter()
        End Select

      ElseIf e.KeyCode = Keys.Back Then
        ' Backspace clears the whole selection, both the name and the ID, rather than deleting one
        ' character. e.Handled is not set, but by the time the textbox sees the key its text is
        ' already empty.
        Select Case TextBoxIsland.Name
          Case "txt_konobar"
            txt_konobar.Text = "" : lbl_konobar_ID.Text = ""
            txt_konobar.Select() : txt_konobar.Focus()
          Case "txt_tvrtka"
            txt_tvrtka.Text = "" : lbl_tvrtka_ID.Text = ""
            txt_tvrtka.Select() : txt_tvrtka.Focus()
          Case "txt_osoba"
            txt_osoba.Text = "" : lbl_narucitelj_ID.Text = ""
            txt_osoba.Select() : txt_osoba.Focus()
          Case "txt_stol"
            txt_stol.Text = "" : lbl_stol_ID.Text = ""
            txt_stol.Select() : txt_stol.Focus()
          Case "txt_kasa"
            txt_kasa.Text = "" : lbl_kasa_ID.Text = ""
            txt_kasa.Select() : txt_kasa.Focus()
          Case "txt_filter"
            ' Clearing the filter stores "0", not an empty string. UltraButton_OK_Click therefore
            ' passes filter index 0, a value the pick list itself never produces (it offers only 1
            ' and 2).
            txt_filter.Text = "" : lbl_filter_ID.Text = "0"
            txt_filter.Select() : txt_filter.Focus()
        End Select
      End If
    Catch ex As Exception
      Call mod_log_ErrorFileWrite("45444040405" + vbCrLf + ex.ToString)
    End Try
  End Sub
  '*** Named textbox events                                                                                                                              ***
  Private Sub txt_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_konobar.Click, txt_tvrtka.Click, txt_osoba.Click, txt_stol.Click, txt_kasa.Click, txt_filter.Click
    '******************************************************************************************************************************************************** 
    '***
    Dim TextBoxIsland As TextBox
    Try
      ' In PC mode a mouse click on a lookup field does nothing; only F4 opens the pick list
      ' there.
      If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Return
      ' The same name-based dispatch as in txt_All_KeyDown, so both Select Case blocks must be
      ' kept in step when fields are added or renamed.
      TextBoxIsland = sender
      Select Case TextBoxIsland.Name
        Case "txt_VremInterval" '-- Višestruki izbor iz kalendara ------------

        Case "txt_konobar"
          StartOptions_SelectKonobar()
        Case "txt_tvrtka"
          StartOptions_Tvrtka()
        Case "txt_osoba"
          StartOptions_Osoba()
        Case "txt_stol"
          StartOptions_Stol()
        Case "txt_kasa"
          StartOptions_Kasa()
        Case "txt_filter"
          StartOptions_Filter()
      End Select
    Catch ex As Exception
      Call mod_log_ErrorFileWrite("45444040406" + vbCrLf + ex.ToString)
    End Try
  End Sub
  Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_konobar.GotFocus, txt_tvrtka.GotFocus, txt_osoba.GotFocus, txt_stol.GotFocus, txt_kasa.GotFocus, txt_filter.GotFocus
    Try
      ' Applies the focused textbox style. The CType cast holds because every control wired to
      ' this handler is a TextBox.
      Call SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(CType(sender, TextBox))
      ' While a lookup textbox has focus, the footer shows the textbox key hints.
      ' UltraCalCombo_Datum_Enter swaps them back to the calendar hints.
      lab_F_options_1.Text = frmKonzumacijeList_Filter_Foptions_1 'Enter - filter    Up/Down Arrow - prev-next selection
      lab_F_options_2.Text = frmKonzumacijeList_Filter_Foptions_2 ' F4-select    Backspace-delete
    Catch ex As Exception
      Call mod_log_ErrorFileWrite("45444040407" + vbCrLf + ex.ToString)
    End Try
  End Sub
  Private Sub txt_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_konobar.LostFocus, txt_tvrtka.LostFocus, txt_osoba.LostFocus, txt_stol.LostFocus, txt_kasa.LostFocus, txt_filter.LostFocus
    Try
      ' Restores the unfocused style applied at start-up by Display_GUI.
      Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(CType(sender, TextBox))
    Catch ex As Exception
      Call mod_log_ErrorFileWrite("45444040408" + vbCrLf + ex.ToString)
    End Try
  End Sub
  '*** Named DateCallendarControls events                                                                                                                ***
  Private Sub UltraCalCombo_Datum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraCalCombo_Datum_START.KeyDown, UltraCalCombo_Datum_END.KeyDown
    '******************************************************************************************************************************************************** 
    '***
    Dim UltraCalCombo_Datum As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo

    Try
      ' The sender is one of the two date combos; its Name is used below to decide where Up should
      ' go.
      UltraCalCombo_Datum = sender
      ' While the calendar is dropped down, keys are left to the calendar so arrows and Enter move
      ' and pick dates there.
      If UltraCalCombo_Datum.DroppedDown = True Then Exit Sub

      If e.KeyCode = Keys.Enter Then
        ' Marking the key handled stops the combo from also acting on it. For example, an arrow
        ' key would otherwise step the date as well as moving focus.
        e.Handled = True
        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
      ElseIf e.KeyCode = Keys.Down Then
        e.Handled = True
        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
      ElseIf e.KeyCode = Keys.Up Then
        e.Handled = True
        ' Up does not use the tab order here. START jumps straight to txt_kasa and END to START,
        ' so these fixed targets must be updated if the field order changes; UltraButton_up_Click
        ' holds the same mapping.
        If UltraCalCombo_Datum.Name = "UltraCalCombo_Datum_START" Then
          txt_kasa.Select()
          txt_kasa.Focus()
        ElseIf UltraCalCombo_Datum.Name = "UltraCalCombo_Datum_END" Then
          UltraCalCombo_Datum_START.Select()
          UltraCalCombo_Datum_START.Focus()
        End If
      ElseIf e.KeyCode = Keys.Escape Then
      End If

    Catch ex As Exception
      Call mod_log_ErrorFileWrite("45444040409" + vbCrLf + ex.ToString)
    End Try
  End Sub
  Private Sub UltraCalCombo_Datum_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraCalCombo_Datum_START.Enter, UltraCalCombo_Datum_END.Enter
    '******************************************************************************************************************************************************** 
    '***
    Dim UltraCalCombo_Datum As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Try
      UltraCalCombo_Datum = sender
      ' The combos are coloured by hand with the textbox focus colours, because the
      ' SET_GUI_FORMS_TEXTBOX_* helpers take a TextBox.
      UltraCalCombo_Datum.Appearance.BackColor = ObjSkin_FORMS.TextBoxGotFocus_BackColor
      UltraCalCombo_Datum.Appearance.ForeColor = ObjSkin_FORMS.TextBoxGotFocus_ForeColor

      ' Focusing a date combo shows the calendar key hints, replacing the textbox hints set by
      ' txt_ALL_GotFocus.
      lab_F_options_1.Text = frmKonzumacijeList_Foptions_CalendarText_1 ' ENTER - NASTAVAK  ESC - EXIT
      lab_F_options_2.Text = frmKonzumacijeList_Foptions_CalendarText_2

    Catch ex As Exception
      Call mod_log_ErrorFileWrite("45444040410" + vbCrLf + ex.ToString)
    End Try
  End Sub
  Private Sub UltraCalCombo_Datum_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraCalCombo_Datum_START.Leave, UltraCalCombo_Datum_END.Leave
    '******************************************************************************************************************************************************** 
    '***
    Dim UltraCalCombo_Datum As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Try
      UltraCalCombo_Datum = sender
      ' Reverts to the textbox unfocused colours, so the combos look like the lookup textboxes
      ' when idle.
      UltraCalCombo_Datum.Appearance.BackColor = ObjSkin_FORMS.TextBoxLostFocus_BackColor
      UltraCalCombo_Datum.Appearance.ForeColor = ObjSkin_FORMS.TextBoxLostFocus_ForeColor
    Catch ex As Exception
      Call mod_log_ErrorFileWrite("45444040411" + vbCrLf + ex.ToString)
    End Try
  End Sub
  Private Sub UltraCalendarInfo_BeforeSelectedDateRangeChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeSelectedDateRangeChangeEventArgs) Handles UltraCalendarInfoMain_START.BeforeSelectedDateRangeChange, UltraCalendarInfoMain_END.BeforeSelectedDateRangeChange
    '******************************************************************************************************************************************************** 
    '***
    Try
      ' Turns off the calendar info's built-in message that would appear when a selection exceeds
      ' the maximum selected days.
      e.DisplayMaxSelectedDaysErrorMsg = False
    Catch ex As Exception
      Call mod_log_ErrorFileWrite("45444040412" + vbCrLf + ex.ToString)
    End Try
  End Sub
  '***                                                                                                                                                   ***
  '*** Named button argument events                                                                                                                      ***
  Private Sub UltraButton_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click
    '******************************************************************************************************************************************************** 
    '***
    Try
      ' A new query object is built on every OK, so an earlier result is never partly reused.
      SelQueryObject = New cls_man_KONZUMACIJA_Query

      ' The combo Values are assigned straight into the query's date fields before the time part
      ' is rewritten below.
      SelQueryObject.var_UseTime_Start = UltraCalCombo_Datum_START.Value
      SelQueryObject.var_UseTime_End = UltraCalCombo_Datum_END.Value

      ' Both dates are widened to whole days: the start goes to 00:00:00 and the end to 23:59:59
      ' of its day. For example, a start of the 3rd at 14:25 becomes the 3rd at 00:00:00, and an
      ' end of the 10th at 09:10 becomes the 10th at 23:59:59.
      SelQueryObject.var_UseTime_Start = New DateTime(SelQueryObject.var_UseTime_Start.Year, SelQueryObject.var_UseTime_Start.Month, SelQueryObject.var_UseTime_Start.Day, 0, 0, 0)
      SelQueryObject.var_UseTime_End = New DateTime(SelQueryObject.var_UseTime_End.Year, SelQueryObject.var_UseTime_End.Month, SelQueryObject.var_UseTime_End.Day, 23, 59, 59)

      ' A picked ID is copied from the label text, converted implicitly to the property's type,
      ' together with the shown name. With no pick, the ID is -1 and the name is empty. The same
      ' pattern repeats for tvrtka, narucitelj, stol and kasa.
      If lbl_konobar_ID.Text <> "" Then
        SelQueryObject.var_UseKonobar_ID = lbl_konobar_ID.Text : SelQueryObject.var_UseKonobar_Name = txt_konobar.Text
      Else
        SelQueryObject.var_UseKonobar_ID = -1 : SelQueryObject.var_UseKonobar_Name = ""
      End If

      If lbl_tvrtka_ID.Text <> "" Then
        SelQueryObject.var_UseTvrtka_ID = lbl_tvrtka_ID.Text : SelQueryObject.var_UseTvrtka_Name = txt_tvrtka.Text
      Else
        SelQueryObject.var_UseTvrtka_ID = -1 : SelQueryObject.var_UseTvrtka_Name = ""
      End If

      If lbl_narucitelj_ID.Text <> "" Then
        SelQueryObject.var_UseNarucitelj_ID = lbl_narucitelj_ID.Text : SelQueryObject.var_UseNarucitelj_Name = txt_osoba.Text
      Else
        SelQueryObject.var_UseNarucitelj_ID = -1 : SelQueryObject.var_UseNarucitelj_Name = ""
      End If

      If lbl_stol_ID.Text <> "" Then
        SelQueryObject.var_UseStol_ID = lbl_stol_ID.Text : SelQueryObject.var_UseStol_Name = txt_stol.Text
      Else
        SelQueryObject.var_UseStol_ID = -1 : SelQueryObject.var_UseStol_Name = ""
      End If

      If lbl_kasa_ID.Text <> "" Then
        SelQueryObject.var_UseKasa_ID = lbl_kasa_ID.Text : SelQueryObject.var_UseKasa_Name = txt_kasa.Text
      Else
        SelQueryObject.var_UseKasa_ID = -1 : SelQueryObject.var_UseKasa_Name = ""
      End If

      ' The filter has no -1 branch. Its index is the label text as it stands: "1" by default, 1
      ' or 2 after a pick, or "0" after a clear.
      SelQueryObject.var_Filter_Index = lbl_filter_ID.Text : SelQueryObject.var_Filter_Description = txt_filter.Text

      ' Setting DialogResult closes the modal dialog and returns OK to the caller, which can then
      ' read SelQueryObject.
      Me.DialogResult = DialogResult.OK
    Catch ex As Exception
      ' Errors while building the query are shown to the user and logged. DialogResult is not set,
      ' so the dialog stays open for another try.
      Dim memFrm_MsgBox As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
      memFrm_MsgBox.ShowDialog()
      Call mod_log_ErrorFileWrite("45444040413" + vbCrLf + ex.ToString)
    End Try
  End Sub
  Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
    '******************************************************************************************************************************************************** 
    '***
    Try
      ' Cancel closes the dialog without touching SelQueryObject.
      Me.DialogResult = DialogResult.Cancel
    Catch ex As Exception
      Call mod_log_ErrorFileWrite("45444040414" + vbCrLf + ex.ToString)
    End Try
  End Sub
  Private Sub UltraButton_down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click
    '******************************************************************************************************************************************************** 
    '***
    Try
      ' The on-screen down button does the same as the Down key: it moves forward in the tab
      ' order, wrapping at the end.
      Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
    Catch ex As Exception
      Call mod_log_ErrorFileWrite("45444040415" + vbCrLf + ex.ToString)
    End Try
  End Sub
  Private Sub UltraButton_up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click
    '******************************************************************************************************************************************************** 
    '***
    Try
      ' When a date combo's text part has focus, ActiveControl is the combo's embedded editor box,
      ' not the combo itself. The type name is compared as a string, and the editor's Parent.Name
      ' tells which combo it belongs to.
      If Me.ActiveControl.GetType.ToString = "Infragistics.Win.EmbeddableTextBoxWithUIPermissions" Then
        Dim member_Activetext_Box As Infragistics.Win.EmbeddableTextBoxWithUIPermissions = Me.ActiveControl
        ' Uses the same fixed jumps as the Up key in UltraCalCombo_Datum_KeyDown: START goes to
        ' txt_kasa and END goes to START.
        Select Case member_Activetext_Box.Parent.Name
          Case "UltraCalCombo_Datum_START"
            txt_kasa.Select()
            txt_kasa.Focus()
          Case "UltraCalCombo_Datum_END"
            UltraCalCombo_Datum_START.Select()
            UltraCalCombo_Datum_START.Focus()
        End Select
      Else
        ' Any other control moves backward in the tab order, wrapping at the start.
        Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
      End If

    Catch ex As Exception
      Call mod_log_ErrorFileWrite("45444040416" + vbCrLf + ex.ToString)
    End Try
  End Sub
  Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Konobar_SELECT.Click, UltraButton_Konobar_CLEAR.Click, UltraButton_Tvrtka_SELECT.Click, UltraButton_Tvrtka_CLEAR.Click, UltraButton_Osoba_SELECT.Click, UltraButton_Osoba_CLEAR.Click, UltraButton_Stol_SELECT.Click, UltraButton_Stol_CLEAR.Click, UltraButton_Kasa_SELECT.Click, UltraButton_Kasa_CLEAR.Click, UltraButton_Filter_SELECT.Click, UltraButton_Filter_CLEAR.Click
    '******************************************************************************************************************************************************** 
    '***
    Dim ButtonIsland As Infragistics.Win.Misc.UltraButton

    Try
      ButtonIsland = sender

      ' Each SELECT button opens its field's pick list, and each CLEAR button empties the name and
      ' ID and then refocuses the field. This matches the F4 and Backspace key paths, including
      ' the "0" filter index on clear.
      Select Case ButtonIsland.Name
        Case "UltraButton_Konobar_SELECT"
          StartOptions_SelectKonobar()
        Case "UltraButton_Konobar_CLEAR"
          txt_konobar.Text = "" : lbl_konobar_ID.Text = ""
          txt_konobar.Select() : txt_konobar.Focus()
        Case "UltraButton_Tvrtka_SELECT"
          StartOptions_Tvrtka()
        Case "UltraButton_Tvrtka_CLEAR"
          txt_tvrtka.Text = "" : lbl_tvrtka_ID.Text = ""
          txt_tvrtka.Select() : txt_tvrtka.Focus()
        Case "UltraButton_Osoba_SELECT"
          StartOptions_Osoba()
        Case "UltraButton_Osoba_CLEAR"
          txt_osoba.Text = "" : lbl_narucitelj_ID.Text = ""
          txt_osoba.Select() : txt_osoba.Focus()
        Case "UltraButton_Stol_SELECT"
          StartOptions_Stol()
        Case "UltraButton_Stol_CLEAR"
          txt_stol.Text = "" : lbl_stol_ID.Text = ""
          txt_stol.Select() : txt_stol.Focus()
        Case "UltraButton_Kasa_SELECT"
          StartOptions_Kasa()
        Case "UltraButton_Kasa_CLEAR"
          txt_kasa.Text = "" : lbl_kasa_ID.Text = ""
          txt_kasa.Select() : txt_kasa.Focus()
        Case "UltraButton_Filter_SELECT"
          StartOptions_Filter()
        Case "UltraButton_Filter_CLEAR"
          txt_filter.Text = "" : lbl_filter_ID.Text = "0"
          txt_filter.Select() : txt_filter.Focus()
      End Select

    Catch ex As Exception
      Call mod_log_ErrorFileWrite("45444040418" + vbCrLf + ex.ToString)
    End Try
  End Sub
  Private Sub UltraButton_Dates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Date_Start.Click, UltraButton_Date_End.Click
    '******************************************************************************************************************************************************** 
    '***
    Dim ButtonIsland As Infragistics.Win.Misc.UltraButton
    Try
      ButtonIsland = sender
      ' Each date button toggles its own combo's dropdown, so a second click closes the calendar
      ' it opened.
      Select Case ButtonIsland.Name
        Case "UltraButton_Date_Start"
          If UltraCalCombo_Datum_START.DroppedDown = True Then
            UltraCalCombo_Datum_START.DroppedDown = False
          Else
            UltraCalCombo_Datum_START.DroppedDown = True
          End If
        Case "UltraButton_Date_End"
          If UltraCalCombo_Datum_END.DroppedDown = True Then
            UltraCalCombo_Datum_END.DroppedDown = False
          Else
            UltraCalCombo_Datum_END.DroppedDown = True
          End If
      End Select

    Catch ex As Exception
      Call mod_log_ErrorFileWrite("45444040419" + vbCrLf + ex.ToString)
    End Try
  End Sub
#End Region 'Form methods

#Region " _____________________________________________________ Methods/Functions ____________________________________________________ "
  '********************************************************************************************************************************************************
  '*** _____________________________________________________ Methods/Functions ______________________________________________________________________________***
  '*** ------------------------------------------------------------------------------------------------------------------------------------------------- ***
  '*** FORM FILTER Methods                                                                                                                               ***
  Public Sub StartOptions_SelectKonobar()
    '******************************************************************************************************************************************************** 
    '***
    Try
      '--- SELECT KONOBARA IZ LISTE ---
      If Konobari_LIST Is Nothing Then
        ' Loaded from the database only on the first pick; later picks show the same cached list.
        Konobari_LIST = var_DatabaseObject.DBase_Get_KONOBAR_LISTA(True)
      End If

      ' A new medium picker is created per call, set to konobar mode, given the cached DataView
      ' and shown modally.
      Dim Konobar_Selection_Form As New frm_Pub_LIST_SELECT_MEDIUM
      Konobar_Selection_Form.enum_FormSelectMedData = Enum_SelectListMedium.KONOBARI
      Call Konobar_Selection_Form.SetData(Konobari_LIST.Lista_DView)

      Konobar_Selection_Form.ShowDialog()
      ' Repaints this form and processes pending messages so the area under the closed picker is
      ' redrawn before work continues.
      Me.Refresh()
      Application.DoEvents()

      ' Only an OK pick changes the field. The ID and name are read from the selected row by the
      ' column names kn_id_pk and kn_name, which must exist in the list's view. The integer ID is
      ' stored as label text.
      If Konobar_Selection_Form.DialogResult = Windows.Forms.DialogResult.OK Then
        lbl_konobar_ID.Text = mod_convert_data_DB_To_APP_Get_INTEGER(Konobar_Selection_Form.sel_Row.Cells("kn_id_pk").Value)
        txt_konobar.Text = mod_convert_data_DB_To_APP_Get_TEXT(Konobar_Selection_Form.sel_Row.Cells("kn_name").Value)
      End If
      ' The picker is disposed explicitly, because a form shown with ShowDialog is not disposed
      ' when it closes.
      Konobar_Selection_Form.Dispose()

      ' Returns focus to the konobar textbox so keyboard navigation carries on from this field.
      txt_konobar.Select()
      txt_konobar.Select()

    Catch ex As Exception
      Call mod_log_ErrorFileWrite("45444040420" + vbCrLf + ex.ToString)
    End Try
  End Sub
  Public Sub StartOptions_Tvrtka()
    '******************************************************************************************************************************************************** 
    '***
    Try
      '--- SELECT TVRTKE IZ LISTE ---
      If Tvrtke_LIST Is Nothing Then
        ' Same lazy-load, pick and read pattern as StartOptions_SelectKonobar; the row columns
        ' here are tv_id_pk and tv_ime.
        Tvrtke_LIST = var_DatabaseObject.DBase_Get_TVRTKE_LISTA(-1)
      End If
      Dim Tvrtka_Selection_Form As New frm_Pub_LIST_SELECT_MEDIUM
      Tvrtka_Selection_Form.enum_FormSelectMedData = Enum_SelectListMedium.TVRTKE
      Call Tvrtka_Selection_Form.SetData(Tvrtke_LIST.Lista_DView)

      Tvrtka_Selection_Form.ShowDialog()
      Me.Refresh()
      Application.DoEvents()

      If Tvrtka_Selection_Form.DialogResult = Windows.Forms.DialogResult.OK Then
        lbl_tvrtka_ID.Text = mod_convert_data_DB_To_APP_Get_INTEGER(Tvrtka_Selection_Form.sel_Row.Cells("tv_id_pk").Value)
        txt_tvrtka.Text = mod_convert_data_DB_To_APP_Get_TEXT(Tvrtka_Selection_Form.sel_Row.Cells("tv_ime").Value)
      End If
      Tvrtka_Selection_Form.Dispose()

      txt_tvrtka.Select()
      txt_tvrtka.Select()

    Catch ex As Exception
      Call mod_log_ErrorFileWrite("45444040421" + vbCrLf + ex.ToString)
    End Try
  End Sub
  Public Sub StartOptions_Osoba()
    '******************************************************************************************************************************************************** 
    '***
    Try
      '--- SELECT NARUCITELJA IZ LISTE ---
      If Narucitelji_LIST Is Nothing Then
        ' Same pattern again; the chosen row supplies na_id_pk and na_ime for the osoba field and
        ' the narucitelj ID label.
        Narucitelji_LIST = var_DatabaseObject.DBase_Get_NARUCITELJI_LISTA(-1)
      End If

      Dim Narucitelj_Selection_Form As New frm_Pub_LIST_SELECT_MEDIUM
      Narucitelj_Selection_Form.enum_FormSelectMedData = Enum_SelectListMedium.NARUCITELJI
      Call Narucitelj_Selection_Form.SetData(Narucitelji_LIST.Lista_DView)

      Narucitelj_Selection_Form.ShowDialog()
      Me.Refresh()
      Application.DoEvents()

      If Narucitelj_Selection_Form.DialogResult = Windows.Forms.DialogResult.OK Then
        lbl_narucitelj_ID.Text = mod_convert_data_DB_To_APP_Get_INTEGER(Narucitelj_Selection_Form.sel_Row.Cells("na_id_pk").Value)
        txt_osoba.Text = mod_convert_data_DB_To_APP_Get_TEXT(Narucitelj_Selection_Form.sel_Row.Cells("na_ime").Value)
      End If
      Narucitelj_Selection_Form.Dispose()
      txt_osoba.Select()
      txt_osoba.Select()

    Catch ex As Exception
      Call mod_log_ErrorFileWrite("45444040422" + vbCrLf + ex.ToString)
    End Try
  End Sub
  Public Sub StartOptions_Stol()
    '******************************************************************************************************************************************************** 
    '***
    Try
      '--- SELECT STOLA IZ LISTE ---
      If Stolovi_LIST Is Nothing Then
        ' Unlike the other lists, the stol wrapper is put together here: a new list object gets
        ' the table from the database, and its DefaultView is what the picker receives.
        Stolovi_LIST = New cls_osn_STOL_List
        Stolovi_LIST.Lista_DTable = var_DatabaseObject.DBase_Get_STOLOVI_LISTA(False, -1)
        Stolovi_LIST.Lista_DView = Stolovi_LIST.Lista_DTable.DefaultView
      End If

      Dim Stol_Selection_Form As New frm_Pub_LIST_SELECT_MEDIUM
      Stol_Selection_Form.enum_FormSelectMedData = Enum_SelectListMedium.STOLOVI
      Call Stol_Selection_Form.SetData(Stolovi_LIST.Lista_DView)

      Stol_Selection_Form.ShowDialog()
      Me.Refresh()
      Application.DoEvents()

      If Stol_Selection_Form.DialogResult = Windows.Forms.DialogResult.OK Then
        ' The row columns st_id_pk and st_name must be present in the stol table's default view.
        lbl_stol_ID.Text = mod_convert_data_DB_To_APP_Get_INTEGER(Stol_Selection_Form.sel_Row.Cells("st_id_pk").Value)
        txt_stol.Text = mod_convert_data_DB_To_APP_Get_TEXT(Stol_Selection_Form.sel_Row.Cells("st_name").Value)
      End If
      Stol_Selection_Form.Dispose()

      txt_stol.Select()
      txt_stol.Focus()

    Catch ex As Exception
      Call mod_log_ErrorFileWrite("45444040423" + vbCrLf + ex.ToString)
    End Try
  End Sub
  Public Sub StartOptions_Kasa()
    '******************************************************************************************************************************************************** 
    '***
    Try
      ' The kasa table is cached raw and passed directly to the small picker, which exposes its
      ' chosen row as sel_SortByRow rather than sel_Row.
      If KASEdtable Is Nothing Then
        KASEdtable = var_DatabaseObject.DBase_Servis_Get_LISTA_KASA()
      End If

      Dim Kasa_Selection_Form As New frm_Pub_LIST_SELECT_SMALL
      Kasa_Selection_Form.enum_CurFormSelectListSmall = Enum_SelectListSmall.LISTA_KASA
      Call Kasa_Selection_Form.SetData(KASEdtable)

      Kasa_Selection_Form.ShowDialog()
      Me.Refresh()
      Application.DoEvents()

      If Kasa_Selection_Form.DialogResult = Windows.Forms.DialogResult.OK Then
        ' The ID and name come from columns ks_id_pk and ks_name of the chosen kasa row.
        lbl_kasa_ID.Text = mod_convert_data_DB_To_APP_Get_INTEGER(Kasa_Selection_Form.sel_SortByRow.Cells("ks_id_pk").Value)
        txt_kasa.Text = mod_convert_data_DB_To_APP_Get_TEXT(Kasa_Selection_Form.sel_SortByRow.Cells("ks_name").Value)
      End If
      Kasa_Selection_Form.Dispose()

      txt_kasa.Select()
      txt_kasa.Focus()

    Catch ex As Exception
      Call mod_log_ErrorFileWrite("45444040424" + vbCrLf + ex.ToString)
    End Try
  End Sub
  Public Sub StartOptions_Filter()
    '******************************************************************************************************************************************************** 
    '***
    Dim Filter_Selection_Form As frm_Pub_LIST_SELECT_SMALL

    Try
      ' The filter picker is given the fixed table built in the constructor, so no database call
      ' happens here.
      Filter_Selection_Form = New frm_Pub_LIST_SELECT_SMALL
      Filter_Selection_Form.enum_CurFormSelectListSmall = Enum_SelectListSmall.FILTER_KONZUMACIJE_LIST
      Call Filter_Selection_Form.SetData(FilterKonzumacije_DTable)

      Filter_Selection_Form.ShowDialog()
      Me.Refresh()
      Application.DoEvents()

      If Filter_Selection_Form.DialogResult = Windows.Forms.DialogResult.OK Then
        ' FilterIndex (1 or 2) goes into the ID label as text, and FilterName into the textbox.
        ' Focus is not moved back to txt_filter afterwards, unlike in the other StartOptions_*
        ' methods.
        lbl_filter_ID.Text = mod_convert_data_DB_To_APP_Get_INTEGER(Filter_Selection_Form.sel_SortByRow.Cells("FilterIndex").Value)
        txt_filter.Text = mod_convert_data_DB_To_APP_Get_TEXT(Filter_Selection_Form.sel_SortByRow.Cells("FilterName").Value)
      End If
      Filter_Selection_Form.Dispose()

    Catch ex As Exception
      ' Picker errors are only logged, and the filter field keeps its previous values.
      Call mod_log_ErrorFileWrite("45444040425" + vbCrLf + ex.ToString)
    End Try
  End Sub
#End Region 'Methods/Functions 
End Class
