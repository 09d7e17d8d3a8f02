''' <summary>
''' Collects the filters for a raw-material consumption query over orders and, on confirmation,
''' packs them into a cls_man_NARUDZBA_Utrosak_Sirovina_Query exposed through SelQueryObject with
''' DialogResult OK. The filters are a date range plus optional action type, raw-material category
''' and group, waiter, table and cash register. Each optional filter is picked through a modal list
''' form opened by a StartOptions_ method, which writes the display name into a text box and, except
''' for the action, the key into a paired ID label. The OK handler reads the ID labels and uses -1
''' for any that are empty. Picker data is loaded on first use and cached in private fields for the
''' form's lifetime. On PC workstations the on-screen buttons are hidden and keyboard hints are
''' shown instead; other program types get the buttons and open pickers on click.
''' </summary>
Public Class frm_Manag_NARUDZBA_Utrosak_Sirovina_Query
    ''' <summary>
    ''' Stays Nothing until the OK handler runs and gets a fresh instance on every OK, so callers
    ''' should read it only after ShowDialog returns OK.
    ''' </summary>
    Public SelQueryObject As cls_man_NARUDZBA_Utrosak_Sirovina_Query
    ''' <summary>
    ''' Raw-material categories, loaded on the first StartOptions_Sirovina_Kategorija call and
    ''' reused on every later opening of that picker.
    ''' </summary>
    Private SIROVINA_KAT_dtable As DataTable 'Data Table
    ''' <summary>
    ''' Raw-material group list, loaded lazily; its Lista_DView is what the group picker shows.
    ''' </summary>
    Private GRUPE_SIROVINA_list As cls_osn_GRUPA_SIROVINA_List
    ''' <summary>
    ''' Waiter list, loaded lazily with True, which the inline note says allows any status.
    ''' </summary>
    Private Konobari_LIST As cls_osn_KONOBAR_List
    ''' <summary>
    ''' Table list, built by hand in StartOptions_Stol from a DataTable and its DefaultView instead
    ''' of being returned ready-made.
    ''' </summary>
    Private Stolovi_LIST As cls_osn_STOL_List
    ''' <summary>
    ''' Cash register table, loaded lazily for the small list picker.
    ''' </summary>
    Private KaseDTable As DataTable 'Data Table
    ''' <summary>
    ''' Order type table used by the action picker; only its Name column is ever read.
    ''' </summary>
    Private NarudzbaTypesDTable As DataTable 'Data Table

    ''' <summary>
    ''' Order matters here: InitializeComponent must create the controls before the dates are set
    ''' and styled. The default range is the last seven days, so opening at 14:30 gives a start of
    ''' 14:30 seven days earlier and an end of now; the OK handler later widens these to whole days.
    ''' </summary>
    Public Sub New()

        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            UltraCalCombo_Datum_START.Value = Now.AddDays(-7)
            UltraCalCombo_Datum_END.Value = Now

            Display_GUI()
            ResetAllLabelaAndTextBoxes()
            SetAllStaticStrings()

        Catch ex As Exception
            ' A failure anywhere in construction is only logged, so the form can still be shown
            ' partly styled or with untranslated texts.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("5667343400" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Form-level shortcuts: Escape cancels, F10 and F11 open the shared calculator and calendar
    ''' dialogs, and F9 confirms exactly as the OK button does.
    ''' </summary>
    Private Sub frm_Manag_NARUDZBA_Utrosak_sirovina_Query_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            'ESC Key Pressed
            If e.KeyCode = Keys.Escape Then
                ' Escape is ignored while either calendar drop-down is open, so a key press meant
                ' to close the drop-down does not also close the whole dialog.
                If UltraCalCombo_Datum_START.DroppedDown = False And UltraCalCombo_Datum_END.DroppedDown = False Then
                    ' Assigning DialogResult on a modal form closes it and returns Cancel to the
                    ' caller; SelQueryObject is left as it was.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                End If
                'KALKULATOR
            ElseIf e.KeyCode = Keys.F10 Then
                ' memFrm_Calculator and memFrm_Calendar are shared instances shown modally, so
                ' this form waits until they close.
                Call memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                Call memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.F9 Then
                ' The OK handler never reads its sender or event arguments, so passing Nothing for
                ' both is enough to run it from the keyboard.
                Call UltraButton_OK_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("5667343401" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clears every optional filter, leaving the dates untouched. An empty ID label is what makes
    ''' the OK handler send -1 for that filter, so label and text box must be cleared together.
    ''' </summary>
    Public Sub ResetAllLabelaAndTextBoxes()
        Try
            'RESETUJEM SVE I UPISUJEM NULE - tj. podrazumevano stanje
            Me.txt_akcija.Text = ""

            ' The text boxes only display names; the query is built from the ID labels next to
            ' them.
            Me.txt_sirovina_kategorija.Text = ""
            Me.lbl_sirovina_kategorija_ID.Text = ""
            Me.txt_sirovina_grupa.Text = ""
            Me.lbl_sirovina_grupa_ID.Text = ""

            Me.txt_konobar.Text = ""
            Me.lbl_konobar_ID.Text = ""

            Me.txt_stol.Text = ""
            Me.lbl_stol_ID.Text = ""

            Me.txt_kasa.Text = ""
            Me.lbl_kasa_ID.Text = ""

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("5667343402" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the caption and static labels from the two language modules. The F-option labels start
    ''' with the calendar hints, and the focus handlers swap them as the user moves between the date
    ''' combos and the filter boxes.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            ' The window caption and the description label share one string.
            Me.Text = mod_LANGUAGE_NEW.frm_Narudzbe_UtrArt_Caption
            Me.lbl_description.Text = mod_LANGUAGE_NEW.frm_Narudzbe_UtrArt_Caption

            Me.lbl_stat2_time.Text = mod_LANGUAGE.str_PT_POCETNI_DAN
            Me.lbl_stat3_time.Text = mod_LANGUAGE.str_PT_ZAVRSNI_DAN

            Me.lbl_stat1_sirovina_kategorija.Text = mod_LANGUAGE_NEW.str_PT_SIROVINA_KATEG
            Me.lbl_stat1_sirovina_grupa.Text = mod_LANGUAGE_NEW.str_PT_SIROVINA_GRUPA

            Me.lbl_stat1_konobar.Text = mod_LANGUAGE.str_PT_KONOBAR
            Me.lbl_stat1_stol.Text = mod_LANGUAGE.str_PT_STOL
            Me.lbl_stat1_akcija.Text = mod_LANGUAGE_NEW.str_PT_AKCIJA
            Me.lbl_stat1_kasa.Text = mod_LANGUAGE.str_PT_KASA


            ' These initial hints match what UltraCalCombo_Datum_Enter sets, since the date combos
            ' are reached first.
            Me.lab_F_options_1.Text = mod_LANGUAGE_NEW.frm_Narudzbe_UtrArt_F_Option_CalendarText_1
            Me.lab_F_options_2.Text = mod_LANGUAGE_NEW.frm_Narudzbe_UtrArt_F_Option_CalendarText_2

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("5667343403" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared skin to each control through the mod_GUI_MAIN helpers, then switches
    ''' between the keyboard layout for PC workstations and the button layout for every other
    ''' program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            ' COLOR FORMS ------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'LABEL COLOR SET- OSNOVNI DISPLEJ
            'labele
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)
            ' Every static caption label gets the same styling helper; a new filter row needs its
            ' caption added here to match.
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat2_time)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat3_time)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1_sirovina_kategorija)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1_sirovina_grupa)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1_konobar)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1_stol)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1_akcija)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1_kasa)


            ' The two hint labels get their own style because they show the keyboard shortcut
            ' text.
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_2)

            'TEXT BOX COLOR SET
            Call mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_akcija)
            Call mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_sirovina_kategorija)
            Call mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_sirovina_grupa)
            Call mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_konobar)
            Call mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_stol)
            Call mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_kasa)

            'DATE COMBO / EDIT
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(Me.UltraCalCombo_Datum_START)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(Me.UltraCalCombo_Datum_END)
            'LOOK
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_CALENDAR_LOOK(Me.UltraCalendarLookMain)


            'BUTTON COLOR SET
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Date_Start)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Date_End)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Akcija_SELECT)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Akcija_CLEAR)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Sir_Kat_SELECT)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Sir_Kat_CLEAR)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Sir_Grupa_SELECT)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Sir_Grupa_CLEAR)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Konobar_SELECT)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Konobar_CLEAR)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Stol_SELECT)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Stol_CLEAR)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_kasa_SELECT)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_kasa_CLEAR)

            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_OK)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)


            'GUI WORK STATIONS
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_Date_Start.Visible = False
                Me.UltraButton_Date_End.Visible = False

                Me.UltraButton_Akcija_SELECT.Visible = False
                Me.UltraButton_Akcija_CLEAR.Visible = False

                Me.UltraButton_Sir_Kat_SELECT.Visible = False
                Me.UltraButton_Sir_Kat_CLEAR.Visible = False
                Me.UltraButton_Sir_Grupa_SELECT.Visible = False
                Me.UltraButton_Sir_Grupa_CLEAR.Visible = False

                Me.UltraButton_Konobar_SELECT.Visible = False
                Me.UltraButton_Konobar_CLEAR.Visible = False
                Me.UltraButton_Stol_SELECT.Visible = False
                Me.UltraButton_Stol_CLEAR.Visible = False
                Me.UltraButton_kasa_SELECT.Visible = False
                Me.UltraButton_kasa_CLEAR.Visible = False

                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_down.Visible = False
                Me.UltraButton_up.Visible = False

                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True
            Else
                Me.UltraButton_Date_Start.Visible = True
                Me.UltraButton_Date_End.Visible = True

                Me.UltraButton_Akcija_SELECT.Visible = True
                Me.UltraButton_Akcija_CLEAR.Visible = True

                Me.UltraButton_Sir_Kat_SELECT.Visible = True
                Me.UltraButton_Sir_Kat_CLEAR.Visible = True
                Me.UltraButton_Sir_Grupa_SELECT.Visible = True
                Me.UltraButton_Sir_Grupa_CLEAR.Visible = True


                Me.UltraButton_Konobar_SELECT.Visible = True
                Me.UltraButton_Konobar_CLEAR.Visible = True
                Me.UltraButton_Stol_SELECT.Visible = True
                Me.UltraButton_Stol_CLEAR.Visible = True
                Me.UltraButton_kasa_SELECT.Visible = True
                Me.UltraButton_kasa_CLEAR.Visible = True

                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_down.Visible = True
                Me.UltraButton_up.Visible = True

                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("5667343404" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler for all six filter boxes: Enter and Down move forward, Up moves back, F4 opens
    ''' the picker for the box, and Backspace clears the box and its ID label. The branch is chosen
    ''' by the control's Name string, so renaming a box in the designer makes that branch stop
    ''' running without any error.
    ''' </summary>
    Private Sub txt_All_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txt_akcija.KeyDown, txt_konobar.KeyDown, _
        txt_sirovina_kategorija.KeyDown, txt_sirovina_grupa.KeyDown, txt_stol.KeyDown, txt_kasa.KeyDown
        Try
            Dim RefEditObjText As TextBox
            ' If a control that is not a TextBox were wired here, DirectCast would throw and the
            ' exception would only be logged.
            RefEditObjText = DirectCast(sender, TextBox)

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                ' The arguments ask for the next control in tab order, tab stops only, nested
                ' controls included, and wrapping, so moving on from the last control returns to
                ' the first.
                Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                ' Same call with forward set to False, so Up walks the tab order backwards and
                ' wraps from the first control to the last.
                Call Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

            ElseIf e.KeyCode = Keys.F4 Then
                Select Case RefEditObjText.Name
                    Case "txt_akcija"
                        Call StartOptions_Akcija()
                    Case "txt_sirovina_kategorija"
                        Call StartOptions_Sirovina_Kategorija()
                    Case "txt_sirovina_grupa"
                        Call StartOptions_Sirovina_Grupa()
                    Case "txt_konobar"
                        Call StartOptions_SelectKonobar()
                    Case "txt_stol"
                        Call StartOptions_Stol()
                    Case "txt_kasa"
                        Call StartOptions_Kasa()
                End Select

            ElseIf e.KeyCode = Keys.Back Then
                Select Case RefEditObjText.Name
                    Case "txt_akcija"
                        ' The action box has no ID label, so only its text is cleared.
                        Me.txt_akcija.Text = ""
                        Me.txt_akcija.Select()
                        Me.txt_akcija.Focus()
                    Case "txt_sirovina_kategorija"
                        Me.txt_sirovina_kategorija.Text = ""
                        Me.lbl_sirovina_kategorija_ID.Text = ""
                        Me.txt_sirovina_kategorija.Select()
                        Me.txt_sirovina_kategorija.Focus()
                    Case "txt_sirovina_grupa"
                        Me.txt_sirovina_grupa.Text = ""
                        Me.lbl_sirovina_grupa_ID.Text = ""
                        Me.txt_sirovina_grupa.Select()
                        Me.txt_sirovina_grupa.Focus()
                    Case "txt_konobar"
                        Me.txt_konobar.Text = ""
                        Me.lbl_konobar_ID.Text = ""
                        Me.txt_konobar.Select()
                        Me.txt_konobar.Focus()
                    Case "txt_stol"
                        Me.txt_stol.Text = ""
                        Me.lbl_stol_ID.Text = ""
                        Me.txt_stol.Select()
                        Me.txt_stol.Focus()
                    Case "txt_kasa"
                        Me.txt_kasa.Text = ""
                        Me.lbl_kasa_ID.Text = ""
                        Me.txt_kasa.Select()
                        Me.txt_kasa.Focus()
                End Select
            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("5667343405" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clicking a filter box opens its picker, with the same name dispatch as F4, but only outside
    ''' PC workstations.
    ''' </summary>
    Private Sub txt_ALL_Click(sender As System.Object, e As System.EventArgs) Handles txt_akcija.Click, txt_konobar.Click, _
        txt_sirovina_kategorija.Click, txt_sirovina_grupa.Click, txt_stol.Click, txt_kasa.Click
        Try
            'OVO PRIMENITI SAMO ZA OSTALE VRSTE RADNIH MESTA KOJE NISU PC-
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Exit Sub

            Dim RefEditObjText As TextBox
            RefEditObjText = DirectCast(sender, TextBox)

            Select Case RefEditObjText.Name
                Case "txt_akcija"
                    Call StartOptions_Akcija()
                Case "txt_sirovina_kategorija"
                    Call StartOptions_Sirovina_Kategorija()
                Case "txt_sirovina_grupa"
                    Call StartOptions_Sirovina_Grupa()
                Case "txt_konobar"
                    Call StartOptions_SelectKonobar()
                Case "txt_stol"
                    Call StartOptions_Stol()
                Case "txt_kasa"
                    Call StartOptions_Kasa()
            End Select

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("5667343406" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Highlights the focused filter box and replaces the calendar hints with the hints for the
    ''' filter boxes.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(sender As System.Object, e As System.EventArgs) Handles txt_akcija.GotFocus, txt_konobar.GotFocus, _
          txt_sirovina_kategorija.GotFocus, txt_sirovina_grupa.GotFocus, txt_stol.GotFocus, txt_kasa.GotFocus
        Try
            Dim RefEditObjText As TextBox
            RefEditObjText = DirectCast(sender, TextBox)

            Call mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(RefEditObjText)

            Me.lab_F_options_1.Text = mod_LANGUAGE_NEW.frm_Narudzbe_UtrArt_Foptions_1
            Me.lab_F_options_2.Text = mod_LANGUAGE_NEW.frm_Narudzbe_UtrArt_Foptions_2

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("5667343407" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the unfocused colours; the hint labels keep the filter-box text until a date combo
    ''' is entered again.
    ''' </summary>
    Private Sub txt_ALL_LostFocus(sender As System.Object, e As System.EventArgs) Handles txt_akcija.LostFocus, txt_konobar.LostFocus, _
   txt_sirovina_kategorija.LostFocus, txt_sirovina_grupa.LostFocus, txt_stol.LostFocus, txt_kasa.LostFocus
        Try
            Dim RefEditObjText As TextBox
            RefEditObjText = DirectCast(sender, TextBox)
            Call mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(RefEditObjText)

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("5667343408" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'Date combo
    Private Sub UltraCalCombo_Datum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraCalCombo_Datum_START.KeyDown, UltraCalCombo_Datum_END.KeyDown
        ' Keyboard navigation for both date combos. While the drop-down is open the handler exits
        ' at once, so arrows and Enter act inside the calendar. Otherwise the keys are marked
        ' handled so the combo does not also act on them, and focus moves on.
        Try
            Dim RefEditObjCalendar As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
            RefEditObjCalendar = DirectCast(sender, Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)

            'LISTA COMBO JE PRIKAZANA
            If RefEditObjCalendar.DroppedDown = True Then Exit Sub

            'LISTA COMBO JE SKROJENA
            Select Case e.KeyCode
                Case Keys.Enter
                    e.Handled = True
                    Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                ' Down behaves like Enter and moves to the next control in tab order.
                Case Keys.Down
                    e.Handled = True
                    Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                Case Keys.Up
                    e.Handled = True
                    ' Up does not use the tab order: from the start date it jumps to the table
                    ' box, and from the end date back to the start date, chosen by control name.
                    If RefEditObjCalendar.Name = "UltraCalCombo_Datum_START" Then
                        Me.txt_stol.Select()
                        Me.txt_stol.Focus()
                    ElseIf RefEditObjCalendar.Name = "UltraCalCombo_Datum_END" Then
                        Me.UltraCalCombo_Datum_START.Select()
                        Me.UltraCalCombo_Datum_START.Focus()
                    End If
                Case Keys.Escape

            End Select

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("5667343409" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Gives the calendar combo the same focus colours as a text box by setting its Appearance
    ''' directly, and shows the calendar hints.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraCalCombo_Datum_START.Enter, UltraCalCombo_Datum_END.Enter
        Try
            Dim RefEditObjCalendar As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
            RefEditObjCalendar = DirectCast(sender, Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)
            RefEditObjCalendar.Appearance.BackColor = ObjSkin_FORMS.TextBoxGotFocus_BackColor
            RefEditObjCalendar.Appearance.ForeColor = ObjSkin_FORMS.TextBoxGotFocus_ForeColor

            Me.lab_F_options_1.Text = mod_LANGUAGE_NEW.frm_Narudzbe_UtrArt_F_Option_CalendarText_1
            Me.lab_F_options_2.Text = mod_LANGUAGE_NEW.frm_Narudzbe_UtrArt_F_Option_CalendarText_2

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("5667343410" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the unfocused colours from the same skin values used for text boxes.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraCalCombo_Datum_START.Leave, UltraCalCombo_Datum_END.Leave
        Try
            Dim RefEditObjCalendar As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
            RefEditObjCalendar = DirectCast(sender, Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)
            RefEditObjCalendar.Appearance.BackColor = ObjSkin_FORMS.TextBoxLostFocus_BackColor
            RefEditObjCalendar.Appearance.ForeColor = ObjSkin_FORMS.TextBoxLostFocus_ForeColor
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("5667343411" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'Osnovni Botuni
    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click

        ' Builds a new query object on every press. If any step throws, DialogResult is never set,
        ' so the dialog stays open and shows the error, and SelQueryObject holds a partly filled
        ' object.
        Try
            Me.SelQueryObject = New cls_man_NARUDZBA_Utrosak_Sirovina_Query()

            'Formiranje of string koji treba da se query za narudzbe
            'Inicijalizacija
            Me.SelQueryObject.var_UseTime_Start = CDate(UltraCalCombo_Datum_START.Value)
            'End Time
            Me.SelQueryObject.var_UseTime_end = CDate(UltraCalCombo_Datum_END.Value)

            'Bitan format samo za dane i godinu
            Me.SelQueryObject.var_UseTime_Start = New Date(Me.SelQueryObject.var_UseTime_Start.Year, Me.SelQueryObject.var_UseTime_Start.Month, Me.SelQueryObject.var_UseTime_Start.Day, 0, 0, 0)
            ' The start moves to 00:00:00 and the end to 23:59:59 of their days, so a start picked
            ' at 14:30 still includes that morning and the whole end day is covered.
            Me.SelQueryObject.var_UseTime_end = New Date(Me.SelQueryObject.var_UseTime_end.Year, Me.SelQueryObject.var_UseTime_end.Month, Me.SelQueryObject.var_UseTime_end.Day, 23, 59, 59)

            ' The action filter is passed by name only, trimmed, as an empty string when nothing
            ' was chosen.
            Me.SelQueryObject.var_Akcija_Name = Me.txt_akcija.Text.Trim()
            ' The ID label, not the text box, decides whether a filter is set. An empty label
            ' gives -1 and an empty name. Text that is not numeric would make CInt throw into the
            ' catch below, but pickers only write integer keys here.
            If Me.lbl_sirovina_kategorija_ID.Text <> "" Then
                Me.SelQueryObject.var_Sirovina_Kategorija_ID = CInt(Me.lbl_sirovina_kategorija_ID.Text)
                Me.SelQueryObject.var_Sirovina_Kategorija_Name = Me.txt_sirovina_kategorija.Text
            Else
                Me.SelQueryObject.var_Sirovina_Kategorija_ID = -1
                Me.SelQueryObject.var_Sirovina_Kategorija_Name = ""
            End If

            If Me.lbl_sirovina_grupa_ID.Text <> "" Then
                Me.SelQueryObject.var_Sirovina_Grupa_ID = CInt(Me.lbl_sirovina_grupa_ID.Text)
                Me.SelQueryObject.var_Sirovina_Grupa_Name = Me.txt_sirovina_grupa.Text
            Else
                Me.SelQueryObject.var_Sirovina_Grupa_ID = -1
                Me.SelQueryObject.var_Sirovina_Grupa_Name = ""
            End If

            If Me.lbl_konobar_ID.Text <> "" Then
                Me.SelQueryObject.var_UseKonobar_ID = CInt(Me.lbl_konobar_ID.Text)
                Me.SelQueryObject.var_UseKonobar_Name = Me.txt_konobar.Text
            Else
                Me.SelQueryObject.var_UseKonobar_ID = -1
                Me.SelQueryObject.var_UseKonobar_Name = ""
            End If

            If Me.lbl_stol_ID.Text <> "" Then
                Me.SelQueryObject.var_UseStol_ID = CInt(Me.lbl_stol_ID.Text)
                Me.SelQueryObject.var_UseStol_Name = Me.txt_stol.Text
            Else
                Me.SelQueryObject.var_UseStol_ID = -1
                Me.SelQueryObject.var_UseStol_Name = ""
            End If

            If Me.lbl_kasa_ID.Text <> "" Then
                Me.SelQueryObject.var_UseKasa_ID = CInt(Me.lbl_kasa_ID.Text)
                Me.SelQueryObject.var_UseKasa_Name = Me.txt_kasa.Text
            Else
                Me.SelQueryObject.var_UseKasa_ID = -1
                Me.SelQueryObject.var_UseKasa_Name = ""
            End If

            ' Returning OK closes the dialog only after every field has been filled.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            ' The user sees only the exception message, while the full exception text goes to the
            ' error log.
            Dim f As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            f.ShowDialog()
            f.Dispose()
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("5667343412" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            ' Closes the dialog without touching SelQueryObject.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("5667343413" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_down_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click
        Try
            ' The on-screen Down button does the same as the Enter and Down keys.
            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("5667343414" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' On-screen Up button. When a calendar combo has focus, ActiveControl is the combo's embedded
    ''' Infragistics editor rather than the combo itself, so the type is checked by its full name
    ''' and the target is chosen from the parent combo's name. Anything else moves back in tab
    ''' order.
    ''' </summary>
    Private Sub UltraButton_up_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click
        Try
            If Me.ActiveControl.GetType().ToString() = "Infragistics.Win.EmbeddableTextBoxWithUIPermissions" Then
                Dim ma As Infragistics.Win.EmbeddableTextBoxWithUIPermissions
                ma = DirectCast(CObj(Me.ActiveControl), Infragistics.Win.EmbeddableTextBoxWithUIPermissions)

                Select Case ma.Parent.Name
                    Case "UltraCalCombo_Datum_START"
                        ' From the start date the button jumps to the raw-material group box,
                        ' while the Up key jumps to the table box.
                        Me.txt_sirovina_grupa.Select()
                        Me.txt_sirovina_grupa.Focus()
                    Case "UltraCalCombo_Datum_END"
                        Me.UltraCalCombo_Datum_START.Select()
                        Me.UltraCalCombo_Datum_START.Focus()
                End Select
            Else
                Call Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("5667343415" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One click handler for all select and clear buttons, dispatched by button name. A select
    ''' button opens the same picker as F4; a clear button empties the box and its ID label and
    ''' returns focus to it, as Backspace does.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Akcija_SELECT.Click, UltraButton_Sir_Kat_SELECT.Click, UltraButton_Sir_Grupa_SELECT.Click, UltraButton_Konobar_SELECT.Click, UltraButton_Stol_SELECT.Click, _
    UltraButton_kasa_SELECT.Click, UltraButton_Akcija_CLEAR.Click, UltraButton_Sir_Kat_CLEAR.Click, UltraButton_Sir_Grupa_CLEAR.Click, UltraButton_Konobar_CLEAR.Click, UltraButton_Stol_CLEAR.Click, _
    UltraButton_kasa_CLEAR.Click
        Try
            Dim Btn As Infragistics.Win.Misc.UltraButton
            Btn = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            Select Case Btn.Name
                Case "UltraButton_Akcija_SELECT" : Call StartOptions_Akcija()
                Case "UltraButton_Akcija_CLEAR" : Me.txt_akcija.Text = "" : Me.txt_akcija.Select() : Me.txt_akcija.Focus()

                Case "UltraButton_Sir_Kat_SELECT" : Call StartOptions_Sirovina_Kategorija()
                Case "UltraButton_Sir_Kat_CLEAR" : Me.txt_sirovina_kategorija.Text = "" : Me.lbl_sirovina_kategorija_ID.Text = "" : Me.txt_sirovina_kategorija.Select() : Me.txt_sirovina_kategorija.Focus()

                Case "UltraButton_Sir_Grupa_SELECT" : Call StartOptions_Sirovina_Grupa()
                Case "UltraButton_Sir_Grupa_CLEAR" : Me.txt_sirovina_grupa.Text = "" : Me.lbl_sirovina_grupa_ID.Text = "" : Me.txt_sirovina_grupa.Select() : Me.txt_sirovina_grupa.Focus()

                Case "UltraButton_Konobar_SELECT" : Call StartOptions_SelectKonobar()
                Case "UltraButton_Konobar_CLEAR" : Me.txt_konobar.Text = "" : Me.lbl_konobar_ID.Text = "" : Me.txt_konobar.Select() : Me.txt_konobar.Focus()

                Case "UltraButton_Stol_SELECT" : Call StartOptions_Stol()
                Case "UltraButton_Stol_CLEAR" : Me.txt_stol.Text = "" : Me.lbl_stol_ID.Text = "" : Me.txt_stol.Select() : Me.txt_stol.Focus()

                Case "UltraButton_kasa_SELECT" : Call StartOptions_Kasa()
                Case "UltraButton_kasa_CLEAR" : Me.txt_kasa.Text = "" : Me.lbl_kasa_ID.Text = "" : Me.txt_kasa.Select() : Me.txt_kasa.Focus()
            End Select

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("5667343416" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each date button toggles its own combo's drop-down, so one press opens the calendar and a
    ''' second press closes it.
    ''' </summary>
    Private Sub UltraButton_Dates_Click(sender As System.Object, e As System.EventArgs) Handles _
    UltraButton_Date_Start.Click, UltraButton_Date_End.Click
        Try
            Dim Btn As Infragistics.Win.Misc.UltraButton
            Btn = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            Select Case Btn.Name
                Case "UltraButton_Date_Start"
                    If Me.UltraCalCombo_Datum_START.DroppedDown = True Then
                        Me.UltraCalCombo_Datum_START.DroppedDown = False
                    Else
                        Me.UltraCalCombo_Datum_START.DroppedDown = True
                    End If

                Case "UltraButton_Date_End"
                    If Me.UltraCalCombo_Datum_END.DroppedDown = True Then
                        Me.UltraCalCombo_Datum_END.DroppedDown = False
                    Else
                        Me.UltraCalCombo_Datum_END.DroppedDown = True
                    End If
            End Select
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("5667343417" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the category table on first use, shows it in the small list picker and, on OK, copies
    ''' sysk_id_pk into the ID label and sysk_name into the box. On Cancel the previous choice
    ''' stays, and focus returns to the box in both cases.
    ''' </summary>
    Public Sub StartOptions_Sirovina_Kategorija()
        Try
            'POSTAVLJANJE PODATAKA
            If SIROVINA_KAT_dtable Is Nothing Then SIROVINA_KAT_dtable = var_DatabaseObject.DBase_Get_SYS_KATEGORIJE_SIROVINA()

            'ZAVISNO OD TOGA KI KO JEF FORMA SE POZIVA
            Dim frm As New frm_Pub_LIST_SELECT_SMALL()
            frm.enum_CurFormSelectListSmall = Enum_SelectListSmall.KATEGORIJE_SIROVINA
            frm.SetData(Me.SIROVINA_KAT_dtable)
            Call frm.ShowDialog()
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' sel_SortByRow is the row chosen in the picker; its cell values are written
                ' straight into Text through implicit conversion.
                Me.lbl_sirovina_kategorija_ID.Text = frm.sel_SortByRow.Cells("sysk_id_pk").Value
                Me.txt_sirovina_kategorija.Text = frm.sel_SortByRow.Cells("sysk_name").Value
            End If
            frm.Dispose()
            Me.txt_sirovina_kategorija.Select()
            Me.txt_sirovina_kategorija.Focus()
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("5667343418" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern with the medium picker that allows editing, fed from the group list's DataView;
    ''' the key and name come from gs_id_pk and gs_name.
    ''' </summary>
    Public Sub StartOptions_Sirovina_Grupa()
        Try
            'POSTAVLJANJE PODATAKA
            If GRUPE_SIROVINA_list Is Nothing Then GRUPE_SIROVINA_list = var_DatabaseObject.DBase_Get_GRUPA_SIROVINA()

            'ZAVISNO OD TOGA KI KO JEF FORMA SE POZIVA
            Dim frm As New frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT()
            frm.enum_FormSelectMediumEditData = Enum_SelectListMediumEdit.GRUPE_SIROVINA
            frm.SetData(Me.GRUPE_SIROVINA_list.Lista_DView)
            Call frm.ShowDialog()

            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                Me.lbl_sirovina_grupa_ID.Text = frm.sel_Row.Cells("gs_id_pk").Value
                Me.txt_sirovina_grupa.Text = frm.sel_Row.Cells("gs_name").Value
            End If
            frm.Dispose()
            Me.txt_sirovina_grupa.Select()
            Me.txt_sirovina_grupa.Focus()
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("5667343419" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads waiters once, shows them in the medium picker and, on OK, reads kn_id_pk and kn_name
    ''' through the mod_CONVERT_DATA helpers before writing them to the label and box.
    ''' </summary>
    Public Sub StartOptions_SelectKonobar()
        Try
            'POSTAVLJANJE PODATAKA
            If Konobari_LIST Is Nothing Then Konobari_LIST = var_DatabaseObject.DBase_Get_KONOBAR_LISTA(True) 'MOZE DA BILO KOJI STATUS

            'ZAVISNO OD TOGA KI KO JEF FORMA SE POZIVA
            Dim frm As New frm_Pub_LIST_SELECT_MEDIUM()
            frm.enum_FormSelectMedData = Enum_SelectListMedium.KONOBARI
            frm.SetData(Konobari_LIST.Lista_DView)
            Call frm.ShowDialog()

            'REFFRESH FORMU IZA
            Call Me.Refresh()
            Call Application.DoEvents()

            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                Me.lbl_konobar_ID.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(frm.sel_Row.Cells("kn_id_pk").Value)
                Me.txt_konobar.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells("kn_name").Value)
            End If
            frm.Dispose()
            Me.txt_konobar.Select()
            ' Selects the waiter box; unlike the other pickers, Focus is not called here.
            Me.txt_konobar.Select()
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("5667343420" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the table list on first use by wrapping the DataTable from
    ''' DBase_Get_STOLOVI_LISTA(False, -1); the inline note says True would keep only active tables.
    ''' On OK the table's key and name come from st_id_pk and st_name.
    ''' </summary>
    Public Sub StartOptions_Stol()
        Try
            'POSTAVLJANJE PODATAKA
            If Stolovi_LIST Is Nothing Then
                Stolovi_LIST = New cls_osn_STOL_List()
                Stolovi_LIST.Lista_DTable = var_DatabaseObject.DBase_Get_STOLOVI_LISTA(False, -1) 'BOOLEAN TRUE SAMO AKTIVNI
                ' The wrapper exposes the table's DefaultView, and this same view object goes to
                ' the picker every time it opens.
                Stolovi_LIST.Lista_DView = Stolovi_LIST.Lista_DTable.DefaultView
            End If

            'ZAVISNO OD TOGA KI KO JEF FORMA SE POZIVA
            Dim frm As New frm_Pub_LIST_SELECT_MEDIUM()
            frm.enum_FormSelectMedData = Enum_SelectListMedium.STOLOVI
            frm.SetData(Stolovi_LIST.Lista_DView)
            Call frm.ShowDialog()

            'REFFRESH FORMU IZA
            Call Me.Refresh()
            Call Application.DoEvents()

            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                Me.lbl_stol_ID.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(frm.sel_Row.Cells("st_id_pk").Value)
                Me.txt_stol.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells("st_name").Value)
            End If
            frm.Dispose()
            Me.txt_stol.Select()
            Me.txt_stol.Focus()
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("5667343421" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the cash register table once, shows it in the small picker and, on OK, converts
    ''' ks_id_pk and ks_name into the ID label and box.
    ''' </summary>
    Public Sub StartOptions_Kasa()
        Try
            'POSTAVLJANJE PODATAKA
            If KaseDTable Is Nothing Then KaseDTable = var_DatabaseObject.DBase_Servis_Get_LISTA_KASA()

            'ZAVISNO OD TOGA KI KO JEF FORMA SE POZIVA
            Dim frm As New frm_Pub_LIST_SELECT_SMALL()
            frm.enum_CurFormSelectListSmall = Enum_SelectListSmall.LISTA_KASA
            frm.SetData(Me.KaseDTable)
            Call frm.ShowDialog()

            'REFFRESH FORMU IZA
            Call Me.Refresh()
            Call Application.DoEvents()

            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                Me.lbl_kasa_ID.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(frm.sel_SortByRow.Cells("ks_id_pk").Value)
                Me.txt_kasa.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_SortByRow.Cells("ks_name").Value)
            End If
            frm.Dispose()
            Me.txt_kasa.Select()
            Me.txt_kasa.Focus()
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("5667343422" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the order type table once and, on OK, copies only its Name into the action box. There
    ''' is no ID for the action, so the query filters it by that name alone.
    ''' </summary>
    Public Sub StartOptions_Akcija()
        Try
            'POSTAVLJANJE PODATAKA
            If NarudzbaTypesDTable Is Nothing Then NarudzbaTypesDTable = mod_datatables_get_NARUDZBA_TYPES()

            'ZAVISNO OD TOGA KI KO JEF FORMA SE POZIVA
            Dim frm As New frm_Pub_LIST_SELECT_SMALL()
            frm.enum_CurFormSelectListSmall = Enum_SelectListSmall.NARUDZBA_TYPES
            frm.SetData(NarudzbaTypesDTable)
            Call frm.ShowDialog()

            'REFFRESH FORMU IZA
            Call Me.Refresh()
            Call Application.DoEvents()

            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' A Cancel in the picker keeps the earlier action text as it was.
                Me.txt_akcija.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_SortByRow.Cells("Name").Value)
            End If
            frm.Dispose()
            Me.txt_akcija.Select()
            Me.txt_akcija.Focus()

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("5667343423" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
