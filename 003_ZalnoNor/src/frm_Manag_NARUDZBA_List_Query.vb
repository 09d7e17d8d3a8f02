' Implements a modal filter dialog that collects a date range and optional konobar, stol, artikal,
' akcija and kasa choices, then packs them into a public query object when the user confirms. The
' constructor sets default dates, styles the controls, clears the fields and loads captions, in
' that order. Each lookup field is filled only through a StartOptions_* routine, reached by F4, a
' click or a SELECT button; it opens a list dialog over data fetched once and cached in a private
' field, then writes the chosen ID into a hidden label and the name into the text box. OK reads
' those labels back, and an empty label becomes -1. The caller reads SelQueryObject after the
' dialog returns OK.
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinSchedule

Public Class frm_Manag_NARUDZBA_List_Query

    ''' <summary>
    ''' Assigned only by UltraButton_OK_Click, which creates a fresh instance on each confirm; after
    ''' Cancel or Escape it keeps whatever it held before, which is Nothing if OK never succeeded.
    ''' </summary>
    Public SelQueryObject As cls_man_NARUDZBA_List_Query

    ''' <summary>
    ''' Lookup cache for the artikal list, loaded on the first StartOptions_Artikal call and reused
    ''' for the form's lifetime, so changes to the data made while this form is open do not show
    ''' until a new instance is created.
    ''' </summary>
    Private Artikli_LIST As cls_osn_ARTIKAL_List
    ''' <summary>
    ''' Konobar lookup cache, filled lazily by StartOptions_SelectKonobar and then reused on every
    ''' later opening.
    ''' </summary>
    Private Konobari_LIST As cls_osn_KONOBAR_List
    Private MjestaIzdavanjaDTable As DataTable
    ''' <summary>
    ''' Stol lookup cache; StartOptions_Stol builds the object itself and fills both its table and
    ''' default view.
    ''' </summary>
    Private Stolovi_LIST As cls_osn_STOL_List
    ''' <summary>
    ''' Kasa lookup table, fetched on the first StartOptions_Kasa call and reused afterwards.
    ''' </summary>
    Private KaseDTable As DataTable
    ''' <summary>
    ''' Akcija choices table, built on the first StartOptions_Akcija call and reused afterwards.
    ''' </summary>
    Private NarudzbaTypesDTable As DataTable

    ''' <summary>
    ''' InitializeComponent must run first because every later step touches designer-created
    ''' controls. Any exception is logged and swallowed, so the form is still returned, possibly
    ''' only partly styled or captioned.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            UltraCalCombo_Datum_START.Value = Now.AddDays(-7)
            UltraCalCombo_Datum_END.Value = Now

            ' Styling and button visibility come before the field reset and the captions; the
            ' other two steps do not depend on anything set here.
            Call Display_GUI()
            Call ResetAllLabelaAndTextBoxes()
            Call SetAllStaticStrings()

        Catch ex As Exception
            mod_log_ErrorFileWrite("301109000" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "SYSTEM FUNCTIONS"

    ''' <summary>
    ''' Form-level shortcut keys. Setting DialogResult on a form shown with ShowDialog closes it, so
    ''' Escape and F9 both end the dialog.
    ''' </summary>
    Private Sub frm_adminPreg_FilterSelect_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                ' Escape cancels only when neither calendar dropdown is open, so pressing Escape
                ' to close an open calendar does not also close the whole dialog.
                If UltraCalCombo_Datum_START.DroppedDown = False And _
                    UltraCalCombo_Datum_END.DroppedDown = False Then
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                End If

            ElseIf e.KeyCode = Keys.F10 Then
                ' F10 and F11 open shared helper forms modally; control returns here only after
                ' they close.
                memFrm_Calculator.ShowDialog()

            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()

            ElseIf e.KeyCode = Keys.F9 Then
                ' F9 confirms through the same path as the OK button. Passing Nothing is fine
                ' because the handler never reads sender or e.
                Call UltraButton_OK_Click(Nothing, Nothing)

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("301109001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each lbl_*_ID label holds the selected record's ID as text, and an empty label means no
    ''' filter on that field. txt_akcija has no ID label; its text is itself the filter value.
    ''' </summary>
    Public Sub ResetAllLabelaAndTextBoxes()
        Try
            txt_konobar.Text = ""
            lbl_konobar_ID.Text = ""

            txt_stol.Text = ""
            lbl_stol_ID.Text = ""

            txt_artikal.Text = ""
            txt_akcija.Text = ""
            lbl_artikal_ID.Text = ""

            txt_kasa.Text = ""
            lbl_kasa_ID.Text = ""

        Catch ex As Exception
            mod_log_ErrorFileWrite("301109002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Captions come from global string variables, so the visible labels follow whatever those
    ''' variables hold when the form is built.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frmNarudzbeFilter_Caption
            lbl_description.Text = frmNarudzbeFilter_Caption
            lbl_stat2_time.Text = str_PT_POCETNI_DAN
            lbl_stat3_time.Text = str_PT_ZAVRSNI_DAN
            lbl_stat1_konobar.Text = str_PT_KONOBAR
            lbl_stat1_stol.Text = str_PT_STOL
            lbl_stat1_kasa.Text = str_PT_KASA
            lbl_stat1_artikal.Text = str_PT_ARTIKAL
            lbl_stat1_akcija.Text = str_PT_AKCIJA

            lab_F_options_1.Text = frmNarListFilter_F_Option_CalendarText_1
            lab_F_options_2.Text = frmNarListFilter_F_Option_CalendarText_2

        Catch ex As Exception
            mod_log_ErrorFileWrite("301109003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared skin to every label, text box, calendar and button, then picks one of two
    ''' layouts by program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat2_time)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat3_time)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_konobar)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_stol)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_artikal)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_akcija)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_kasa)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_konobar)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_stol)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_artikal)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_akcija)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_kasa)

            SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(UltraCalCombo_Datum_START)
            SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(UltraCalCombo_Datum_END)

            SET_GUI_FORMS_ULTRA_CALENDAR_LOOK(UltraCalendarLookMain)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Date_Start)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Date_End)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Konobar_SELECT)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Konobar_CLEAR)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Stol_SELECT)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Stol_CLEAR)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Artikli_SELECT)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Artikli_CLEAR)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Akcija_SELECT)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Akcija_CLEAR)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_kasa_SELECT)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_kasa_CLEAR)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' In PC mode all on-screen buttons are hidden and the F-key hint labels are shown, so
            ' the dialog is driven by keyboard only. Any other program type shows the buttons and
            ' hides the hints. The two branches set the same controls to opposite values, so a
            ' control added to one should be added to the other.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Date_Start.Visible = False
                UltraButton_Date_End.Visible = False

                UltraButton_Konobar_SELECT.Visible = False
                UltraButton_Konobar_CLEAR.Visible = False

                UltraButton_Stol_SELECT.Visible = False
                UltraButton_Stol_CLEAR.Visible = False

                UltraButton_Artikli_SELECT.Visible = False
                UltraButton_Artikli_CLEAR.Visible = False

                UltraButton_Akcija_SELECT.Visible = False
                UltraButton_Akcija_CLEAR.Visible = False

                UltraButton_kasa_SELECT.Visible = False
                UltraButton_kasa_CLEAR.Visible = False

                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False

                UltraButton_down.Visible = False
                UltraButton_up.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True

            Else
                UltraButton_Date_Start.Visible = True
                UltraButton_Date_End.Visible = True

                UltraButton_Konobar_SELECT.Visible = True
                UltraButton_Konobar_CLEAR.Visible = True

                UltraButton_Stol_SELECT.Visible = True
                UltraButton_Stol_CLEAR.Visible = True

                UltraButton_Artikli_SELECT.Visible = True
                UltraButton_Artikli_CLEAR.Visible = True

                UltraButton_Akcija_SELECT.Visible = True
                UltraButton_Akcija_CLEAR.Visible = True

                UltraButton_kasa_SELECT.Visible = True
                UltraButton_kasa_CLEAR.Visible = True

                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_down.Visible = True
                UltraButton_up.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("301109004" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "CONTROL FUNCTIONS"


    ''' <summary>
    ''' Keyboard handling shared by the five lookup text boxes: Enter or Down moves focus forward,
    ''' Up moves it back, F4 opens the matching selection list, and Backspace clears the whole
    ''' field.
    ''' </summary>
    Private Sub txt_All_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_konobar.KeyDown, _
                                                                                                               txt_stol.KeyDown, _
                                                                                                               txt_artikal.KeyDown, _
                                                                                                               txt_akcija.KeyDown, _
                                                                                                               txt_kasa.KeyDown

        Try
            Dim Cur_TextBox As TextBox = DirectCast(sender, TextBox)

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

            ElseIf e.KeyCode = Keys.F4 Then

                ' Dispatch is by the control's Name string, so renaming a text box in the designer
                ' silently stops its F4 and Backspace handling without any compile error.
                Select Case Cur_TextBox.Name
                    Case "txt_VremInterval"
                    Case "txt_konobar"
                        Call StartOptions_SelectKonobar()
                    Case "txt_stol"
                        Call StartOptions_Stol()
                    Case "txt_artikal"
                        Call StartOptions_Artikal()
                    Case "txt_akcija"
                        Call StartOptions_Akcija()
                    Case "txt_kasa"
                        Call StartOptions_Kasa()
                End Select

            ElseIf e.KeyCode = Keys.Back Then

                ' Backspace wipes the text and the hidden ID together rather than deleting one
                ' character, which keeps the displayed name and the stored ID from going out of
                ' step.
                Select Case Cur_TextBox.Name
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

                    Case "txt_artikal"
                        Me.txt_artikal.Text = ""
                        Me.lbl_artikal_ID.Text = ""
                        Me.txt_artikal.Select()
                        Me.txt_artikal.Focus()

                    ' akcija has no ID label, so only its text is cleared.
                    Case "txt_akcija"
                        Me.txt_akcija.Text = ""
                        Me.txt_akcija.Select()
                        Me.txt_akcija.Focus()

                    Case "txt_kasa"
                        Me.txt_kasa.Text = ""
                        Me.lbl_kasa_ID.Text = ""
                        Me.txt_kasa.Select()
                        Me.txt_kasa.Focus()

                    Case Else
                        'nista
                End Select

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("301109006" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' A mouse or touch click on a lookup box opens its selection list, except in PC mode, where
    ''' the list opens only with F4 or a SELECT button.
    ''' </summary>
    Private Sub txt_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_konobar.Click, _
                                                                                           txt_stol.Click, _
                                                                                           txt_artikal.Click, _
                                                                                           txt_akcija.Click, _
                                                                                           txt_kasa.Click
        Try
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Exit Sub

            Dim Cur_TextBox As TextBox = DirectCast(sender, TextBox)

            Select Case Cur_TextBox.Name
                Case "txt_VremInterval"
                Case "txt_konobar"
                    Call StartOptions_SelectKonobar()
                Case "txt_stol"
                    Call StartOptions_Stol()
                Case "txt_artikal"
                    Call StartOptions_Artikal()
                Case "txt_akcija"
                    Call StartOptions_Akcija()
                Case "txt_kasa"
                    Call StartOptions_Kasa()
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("301109007" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Applies the focused style and switches the F-key hint labels to the text-box wording;
    ''' LostFocus restores the style but leaves these hints as they are.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_konobar.GotFocus, _
                                                                                              txt_stol.GotFocus, _
                                                                                              txt_artikal.GotFocus, _
                                                                                              txt_akcija.GotFocus, _
                                                                                              txt_kasa.GotFocus
        Try
            Dim curTextBox As TextBox = DirectCast(sender, TextBox)
            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(curTextBox)

            lab_F_options_1.Text = frmPregFilter_Foptions_1
            lab_F_options_2.Text = frmPregFilter_Foptions_2

        Catch ex As Exception
            mod_log_ErrorFileWrite("301109008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_konobar.LostFocus, _
                                                                                               txt_stol.LostFocus, _
                                                                                               txt_artikal.LostFocus, _
                                                                                               txt_akcija.LostFocus, _
                                                                                               txt_kasa.LostFocus
        Try
            Dim curTextBox As TextBox = DirectCast(sender, TextBox)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(curTextBox)

        Catch ex As Exception
            mod_log_ErrorFileWrite("301109009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Calendar combos navigate like the text boxes but set e.Handled, so Enter and the arrow keys
    ''' are not also processed by the combo itself.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraCalCombo_Datum_START.KeyDown, _
                                                                                                                          UltraCalCombo_Datum_END.KeyDown
        Try
            Dim Cur_UltraCalendarCombo As UltraCalendarCombo = DirectCast(sender, UltraCalendarCombo)

            ' While the calendar is dropped down, keys are left to the open calendar so arrows and
            ' Enter move within it instead of moving focus.
            If Cur_UltraCalendarCombo.DroppedDown = True Then
                Exit Sub
            End If

            Select Case e.KeyCode
                Case Keys.Enter
                    e.Handled = True
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                Case Keys.Down
                    e.Handled = True
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                Case Keys.Up
                    e.Handled = True
                    ' Up is routed by hard-coded names: from the start date to txt_artikal, and
                    ' from the end date back to the start date, instead of following tab order.
                    If Cur_UltraCalendarCombo.Name = "UltraCalCombo_Datum_START" Then
                        txt_artikal.Select()
                        txt_artikal.Focus()

                    ElseIf Cur_UltraCalendarCombo.Name = "UltraCalCombo_Datum_END" Then
                        Me.UltraCalCombo_Datum_START.Select()
                        Me.UltraCalCombo_Datum_START.Focus()

                    End If

                Case Keys.Escape


            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("301109010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Calendar combos are coloured through their Appearance object instead of the text-box style
    ''' helpers, using the same skin colours so they look alike when focused; the hint labels switch
    ''' to the calendar wording.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraCalCombo_Datum_START.Enter, _
                                                                                                       UltraCalCombo_Datum_END.Enter
        Try
            Dim Cur_UltraCalendarCombo As UltraCalendarCombo = DirectCast(sender, UltraCalendarCombo)

            ' Focus GUI
            Cur_UltraCalendarCombo.Appearance.BackColor = ObjSkin_FORMS.TextBoxGotFocus_BackColor
            Cur_UltraCalendarCombo.Appearance.ForeColor = ObjSkin_FORMS.TextBoxGotFocus_ForeColor

            lab_F_options_1.Text = frmPregFilter_F_Option_CalendarText_1
            lab_F_options_2.Text = frmPregFilter_F_Option_CalendarText_2

        Catch ex As Exception
            mod_log_ErrorFileWrite("301109011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the unfocused skin colours when focus leaves a calendar combo; the hint labels are
    ''' left unchanged.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraCalCombo_Datum_START.Leave, _
                                                                                                        UltraCalCombo_Datum_END.Leave
        Try
            Dim Cur_UltraCalendarCombo As UltraCalendarCombo = DirectCast(sender, UltraCalendarCombo)

            ' Focus GUI
            Cur_UltraCalendarCombo.Appearance.BackColor = ObjSkin_FORMS.TextBoxLostFocus_BackColor
            Cur_UltraCalendarCombo.Appearance.ForeColor = ObjSkin_FORMS.TextBoxLostFocus_ForeColor

        Catch ex As Exception
            mod_log_ErrorFileWrite("301109012" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Turns off the built-in error message the calendar would show when a selection exceeds its
    ''' maximum allowed number of days.
    ''' </summary>
    Private Sub UltraCalendarInfo_BeforeSelectedDateRangeChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeSelectedDateRangeChangeEventArgs) Handles UltraCalendarInfoMain_START.BeforeSelectedDateRangeChange, _
                                                                                                                                                                                    UltraCalendarInfoMain_END.BeforeSelectedDateRangeChange
        Try
            e.DisplayMaxSelectedDaysErrorMsg = False

        Catch ex As Exception
            mod_log_ErrorFileWrite("301109013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new query object from the current control values and closes the dialog with OK.
    ''' </summary>
    Private Sub UltraButton_OK_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_OK.Click
        Try
            SelQueryObject = New cls_man_NARUDZBA_List_Query
            SelQueryObject.var_UseTime_Start = CDate(UltraCalCombo_Datum_START.Value)
            SelQueryObject.var_UseTime_End = CDate(UltraCalCombo_Datum_END.Value)

            ' Dates are trimmed to whole days so the range is inclusive: a start shown as 14:35
            ' becomes 00:00:00 that day, and an end shown as 09:10 becomes 23:59:59 that day.
            SelQueryObject.var_UseTime_Start = New Date(SelQueryObject.var_UseTime_Start.Year, SelQueryObject.var_UseTime_Start.Month, SelQueryObject.var_UseTime_Start.Day, 0, 0, 0)
            SelQueryObject.var_UseTime_End = New Date(SelQueryObject.var_UseTime_End.Year, SelQueryObject.var_UseTime_End.Month, SelQueryObject.var_UseTime_End.Day, 23, 59, 59)

            ' akcija is passed as trimmed text only, with no ID; an empty field gives an empty
            ' string.
            SelQueryObject.var_UseType_Name = txt_akcija.Text.Trim

            ' Each lookup uses -1 as the ID and an empty name when nothing is chosen. The ID label
            ' is written only by the StartOptions_* routines through an integer conversion helper,
            ' which is what CInt relies on.
            If lbl_konobar_ID.Text <> "" Then
                SelQueryObject.var_UseKonobar_ID = CInt(lbl_konobar_ID.Text)
                SelQueryObject.var_UseKonobar_Name = txt_konobar.Text

            Else
                SelQueryObject.var_UseKonobar_ID = -1
                SelQueryObject.var_UseKonobar_Name = ""
            End If

            If lbl_stol_ID.Text <> "" Then
                SelQueryObject.var_UseStol_ID = CInt(lbl_stol_ID.Text)
                SelQueryObject.var_UseStol_Name = txt_stol.Text

            Else
                SelQueryObject.var_UseStol_ID = -1
                SelQueryObject.var_UseStol_Name = ""
            End If

            If lbl_artikal_ID.Text <> "" Then
                SelQueryObject.var_UseArtikal_ID = CInt(lbl_artikal_ID.Text)
                SelQueryObject.var_UseArtikal_Name = txt_artikal.Text

            Else
                SelQueryObject.var_UseArtikal_ID = -1
                SelQueryObject.var_UseArtikal_Name = ""
            End If

            If lbl_kasa_ID.Text <> "" Then
                SelQueryObject.var_UseKasa_ID = CInt(lbl_kasa_ID.Text)
                SelQueryObject.var_UseKasa_Name = txt_kasa.Text

            Else
                SelQueryObject.var_UseKasa_ID = -1
                SelQueryObject.var_UseKasa_Name = ""
            End If

            ' Returning OK closes the modal dialog; only on this path does the caller get a fully
            ' filled SelQueryObject.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            ' On failure the user sees the message, the error is logged, DialogResult stays unset
            ' so the dialog remains open, and SelQueryObject may be only partly filled.
            Dim msgbox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msgbox.ShowDialog()
            mod_log_ErrorFileWrite("301109014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_log_ErrorFileWrite("301109015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' On-screen equivalent of Down or Enter for touch layouts: moves focus to the next control in
    ''' tab order.
    ''' </summary>
    Private Sub UltraButton_down_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_down.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

        Catch ex As Exception
            mod_log_ErrorFileWrite("301109016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' When a calendar combo has focus, ActiveControl is its embedded editor, not the combo. That
    ''' editor is matched by its type-name string, and the target is chosen from the parent combo's
    ''' name.
    ''' </summary>
    Private Sub UltraButton_up_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_up.Click
        Try
            If Me.ActiveControl.GetType.ToString = "Infragistics.Win.EmbeddableTextBoxWithUIPermissions" Then
                Dim activeControlTxtBox As EmbeddableTextBoxWithUIPermissions = DirectCast(Me.ActiveControl, EmbeddableTextBoxWithUIPermissions)

                Select Case activeControlTxtBox.Parent.Name
                    Case "UltraCalCombo_Datum_START"
                        ' From the start date this button goes to txt_konobar, while the Up key
                        ' from the same combo goes to txt_artikal.
                        txt_konobar.Select()
                        txt_konobar.Focus()

                    Case "UltraCalCombo_Datum_END"
                        Me.UltraCalCombo_Datum_START.Select()
                        Me.UltraCalCombo_Datum_START.Focus()

                    Case Else
                        'nista
                End Select

            Else
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("301109017" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Shared handler for the SELECT and CLEAR buttons. SELECT runs the same routine as F4, and
    ''' CLEAR empties the text and its ID label and then returns focus to the field. Like the key
    ''' handlers, it dispatches on control names.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Konobar_SELECT.Click, _
                                                                                                            UltraButton_Konobar_CLEAR.Click, _
                                                                                                            UltraButton_Stol_SELECT.Click, _
                                                                                                            UltraButton_Stol_CLEAR.Click, _
                                                                                                            UltraButton_Artikli_SELECT.Click, _
                                                                                                            UltraButton_Artikli_CLEAR.Click, _
                                                                                                            UltraButton_Akcija_SELECT.Click, _
                                                                                                            UltraButton_Akcija_CLEAR.Click, _
                                                                                                            UltraButton_kasa_SELECT.Click, _
                                                                                                            UltraButton_kasa_CLEAR.Click
        Try
            Dim curFile_UltraButton As UltraButton = DirectCast(sender, UltraButton)

            Select Case curFile_UltraButton.Name
                Case "UltraButton_Konobar_SELECT"
                    Call StartOptions_SelectKonobar()
                Case "UltraButton_Konobar_CLEAR"
                    txt_konobar.Text = ""
                    lbl_konobar_ID.Text = ""

                    txt_konobar.Select()
                    txt_konobar.Focus()

                Case "UltraButton_Stol_SELECT"
                    Call StartOptions_Stol()
                Case "UltraButton_Stol_CLEAR"
                    txt_stol.Text = ""
                    lbl_stol_ID.Text = ""

                    txt_stol.Select()
                    txt_stol.Focus()

                Case "UltraButton_Artikli_SELECT"
                    Call StartOptions_Artikal()
                Case "UltraButton_Artikli_CLEAR"
                    txt_artikal.Text = ""
                    lbl_artikal_ID.Text = ""

                    txt_artikal.Select()
                    txt_artikal.Focus()

                Case "UltraButton_Akcija_SELECT"
                    Call StartOptions_Akcija()
                ' akcija has no ID label, so its CLEAR resets only the text.
                Case "UltraButton_Akcija_CLEAR"
                    txt_akcija.Text = ""

                    txt_akcija.Select()
                    txt_akcija.Focus()

                Case "UltraButton_kasa_SELECT"
                    Call StartOptions_Kasa()
                Case "UltraButton_kasa_CLEAR"
                    txt_kasa.Text = ""
                    lbl_kasa_ID.Text = ""

                    txt_kasa.Select()
                    txt_kasa.Focus()

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("301109018" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the matching calendar dropdown open or closed, so touch users can open it without
    ''' the combo's own arrow.
    ''' </summary>
    Private Sub UltraButton_Dates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Date_Start.Click, _
                                                                                                             UltraButton_Date_End.Click
        Try
            Dim curFile_UltraButton As UltraButton = DirectCast(sender, UltraButton)

            Select Case curFile_UltraButton.Name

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
            mod_log_ErrorFileWrite("301109019" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "START OPTIONS"

    ''' <summary>
    ''' Template shared by all StartOptions_* routines: load the cache if empty, show a modal list
    ''' dialog, and on OK copy the ID into the hidden label and the name into the text box.
    ''' Cancelling leaves any previous selection unchanged.
    ''' </summary>
    Public Sub StartOptions_SelectKonobar()
        Try
            If Konobari_LIST Is Nothing Then
                ' The Boolean argument is passed through as is; the returned list object supplies
                ' the view shown in the dialog.
                Konobari_LIST = var_DatabaseObject.DBase_Get_KONOBAR_LISTA(True)
            End If

            Dim frm_SelectList As New frm_Pub_LIST_SELECT_MEDIUM()
            frm_SelectList.enum_FormSelectMedData = Enum_SelectListMedium.KONOBARI
            frm_SelectList.SetData(Konobari_LIST.Lista_DView)
            frm_SelectList.ShowDialog()

            ' Repaints the area left by the closed dialog before continuing; DoEvents also
            ' processes any queued input at this point.
            Me.Refresh()
            Application.DoEvents()

            ' The result and selected row are read after ShowDialog returns but before Dispose,
            ' while the dialog's state is still available.
            If frm_SelectList.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Column keys must match the grid columns the list dialog builds for the KONOBARI
                ' mode; a mismatch throws, and the catch below logs it with no visible error.
                Me.lbl_konobar_ID.Text = mod_convert_data_DB_To_APP_Get_INTEGER(frm_SelectList.sel_Row.Cells("kn_id_pk").Value)
                Me.txt_konobar.Text = mod_convert_data_DB_To_APP_Get_TEXT(frm_SelectList.sel_Row.Cells("kn_name").Value)
            End If

            frm_SelectList.Dispose()

            Me.txt_konobar.Select()
            Me.txt_konobar.Select()

        Catch ex As Exception
            mod_log_ErrorFileWrite("301109020" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other medium lists, the cache object is assembled here: the table comes from the
    ''' database call, and its DefaultView is what the dialog receives.
    ''' </summary>
    Public Sub StartOptions_Stol()
        Try
            If Stolovi_LIST Is Nothing Then
                Stolovi_LIST = New cls_osn_STOL_List
                Stolovi_LIST.Lista_DTable = var_DatabaseObject.DBase_Get_STOLOVI_LISTA(False, -1)
                Stolovi_LIST.Lista_DView = Stolovi_LIST.Lista_DTable.DefaultView
            End If

            Dim frm_SelectList As New frm_Pub_LIST_SELECT_MEDIUM()
            frm_SelectList.enum_FormSelectMedData = Enum_SelectListMedium.STOLOVI
            frm_SelectList.SetData(Stolovi_LIST.Lista_DView)
            frm_SelectList.ShowDialog()

            Me.Refresh()
            Application.DoEvents()

            If frm_SelectList.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Reads the st_id_pk and st_name columns from the selected row of the STOLOVI
                ' list.
                Me.lbl_stol_ID.Text = mod_convert_data_DB_To_APP_Get_INTEGER(frm_SelectList.sel_Row.Cells("st_id_pk").Value)
                Me.txt_stol.Text = mod_convert_data_DB_To_APP_Get_TEXT(frm_SelectList.sel_Row.Cells("st_name").Value)
            End If

            frm_SelectList.Dispose()

            Me.txt_stol.Select()
            Me.txt_stol.Focus()

        Catch ex As Exception
            mod_log_ErrorFileWrite("301109022" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the small list dialog, which exposes its choice as sel_SortByRow. Only the Name column
    ''' is taken, because akcija is filtered by text and not by ID.
    ''' </summary>
    Public Sub StartOptions_Akcija()
        Try
            If NarudzbaTypesDTable Is Nothing Then
                NarudzbaTypesDTable = mod_datatables_get_NARUDZBA_TYPES()
            End If

            Dim frm_SelectList As New frm_Pub_LIST_SELECT_SMALL()
            frm_SelectList.enum_CurFormSelectListSmall = Enum_SelectListSmall.NARUDZBA_TYPES
            frm_SelectList.SetData(NarudzbaTypesDTable)
            frm_SelectList.ShowDialog()

            Me.Refresh()
            Application.DoEvents()

            If frm_SelectList.DialogResult = Windows.Forms.DialogResult.OK Then
                Me.txt_akcija.Text = mod_convert_data_DB_To_APP_Get_TEXT(frm_SelectList.sel_SortByRow.Cells("Name").Value)
            End If

            frm_SelectList.Dispose()

            Me.txt_akcija.Select()
            Me.txt_akcija.Focus()

        Catch ex As Exception
            mod_log_ErrorFileWrite("301878824" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The query flag is set on a fresh list object, which is passed to the database call; the
    ''' object that call returns replaces the cache.
    ''' </summary>
    Public Sub StartOptions_Artikal()
        Try
            If Artikli_LIST Is Nothing Then
                Artikli_LIST = New cls_osn_ARTIKAL_List
                Artikli_LIST.Query_IS_ACTIVE = 1
                Artikli_LIST = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(Artikli_LIST)
            End If

            Dim frm_SelectList As New frm_Pub_LIST_SELECT_MEDIUM()
            frm_SelectList.enum_FormSelectMedData = Enum_SelectListMedium.ARTIKLI
            frm_SelectList.SetData(Artikli_LIST.Lista_DView)
            frm_SelectList.ShowDialog()

            Me.Refresh()
            Application.DoEvents()

            If frm_SelectList.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The artikal ID comes from ar_id_pk and the display name from ar_naziv.
                Me.lbl_artikal_ID.Text = mod_convert_data_DB_To_APP_Get_INTEGER(frm_SelectList.sel_Row.Cells("ar_id_pk").Value)
                Me.txt_artikal.Text = mod_convert_data_DB_To_APP_Get_TEXT(frm_SelectList.sel_Row.Cells("ar_naziv").Value)
            End If

            frm_SelectList.Dispose()

            Me.txt_artikal.Select()
            Me.txt_artikal.Select()

        Catch ex As Exception
            mod_log_ErrorFileWrite("301109023" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as StartOptions_Akcija with the small list dialog, but here an ID is kept as well
    ''' as the name.
    ''' </summary>
    Public Sub StartOptions_Kasa()
        Try
            If KaseDTable Is Nothing Then
                KaseDTable = var_DatabaseObject.DBase_Servis_Get_LISTA_KASA()
            End If

            Dim frm_SelectList As New frm_Pub_LIST_SELECT_SMALL()
            frm_SelectList.enum_CurFormSelectListSmall = Enum_SelectListSmall.LISTA_KASA
            frm_SelectList.SetData(KaseDTable)
            frm_SelectList.ShowDialog()

            Me.Refresh()
            Application.DoEvents()

            If frm_SelectList.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The small dialog's selected row provides ks_id_pk for the hidden ID and ks_name
                ' for the text box.
                Me.lbl_kasa_ID.Text = mod_convert_data_DB_To_APP_Get_INTEGER(frm_SelectList.sel_SortByRow.Cells("ks_id_pk").Value)
                Me.txt_kasa.Text = mod_convert_data_DB_To_APP_Get_TEXT(frm_SelectList.sel_SortByRow.Cells("ks_name").Value)
            End If

            frm_SelectList.Dispose()

            Me.txt_kasa.Select()
            Me.txt_kasa.Focus()

        Catch ex As Exception
            mod_log_ErrorFileWrite("301109024" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
