' Collects the filters for an article-usage query of orders and hands them back to the caller as a
' cls_man_NARUDZBA_Utrosak_Artikala_Query. The filters are a date range from two calendar combos
' and six optional selections. Five of the selections are a text box showing a name, paired with
' an ID label. txt_akcija has only its text. Each selection is filled by a StartOptions_ method.
' These methods load their lookup data into a private field on first use and then show a modal
' picker. The picker can be reached from F4, a click on the text box, or a SELECT button, and each
' choice is cleared by Backspace or a CLEAR button. OK, or F9, turns the controls into
' SelQueryObject and closes the dialog with DialogResult.OK. Display_GUI decides once, at
' construction, whether the on-screen buttons or the F-key hint labels are visible, based on the
' program type.
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Manag_NARUDZBA_Utrosak_Artikala_Query

    ''' <summary>
    ''' Replaced with a new instance on every OK attempt. It is fully filled only when DialogResult
    ''' ends as OK, so a caller should read it after ShowDialog returns OK. If a conversion throws
    ''' part-way through UltraButton_OK_Click, this field holds a partly filled object while the
    ''' dialog stays open.
    ''' </summary>
    Public SelQueryObject As cls_man_NARUDZBA_Utrosak_Artikala_Query
    '----------------------------------------------Enums----------------------------------------------------
    'Enums are in Define Enums Module

    '-----------------------------------------------Globals-------------------------------------------------

    Private ARTICLE_KAT_dtable As DataTable
    ''' <summary>
    ''' These fields, together with ARTICLE_KAT_dtable above, start as Nothing. Each is loaded the
    ''' first time its StartOptions_ method runs and is then reused for every later pick on this
    ''' form instance. They are never reloaded, so repeated F4 presses cost only one fetch.
    ''' </summary>
    Private GRUPE_ARTIKALA_list As cls_osn_GRUPA_ARTIKALA_List
    Private Konobari_LIST As cls_osn_KONOBAR_List
    Private Stolovi_LIST As cls_osn_STOL_List
    Private KaseDTable As DataTable
    ''' <summary>
    ''' Holds the choices offered for txt_akcija. It is filled from
    ''' mod_datatables_get_NARUDZBA_TYPES rather than from var_DatabaseObject.
    ''' </summary>
    Private NarudzbaTypesDTable As DataTable
    Public Sub New()
        ' This call is required by the designer.
        Try
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            UltraCalCombo_Datum_START.Value = Now.AddDays(-7)
            UltraCalCombo_Datum_END.Value = Now

            ' Display_GUI runs before the strings are set: it applies skin colours and chooses
            ' which buttons or hint labels are visible. SetAllStaticStrings then gives the hint
            ' labels their initial calendar wording.
            Display_GUI()

            ResetAllLabelaAndTextBoxes()

            SetAllStaticStrings()

        Catch ex As Exception
            ' Any exception here is written to the error log and swallowed, so the constructor
            ' never throws. Controls after the failing step keep their designer state.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(396400800 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Form-level keys: Escape cancels, F10 and F11 open shared tool dialogs, and F9 confirms. The
    ''' text boxes and calendar combos have their own KeyDown handlers for navigation.
    ''' </summary>
    Private Sub frm_Manag_NARUDZBA_Utrosak_Artikala_Query_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                ' Cancelling is skipped while either calendar is dropped down, so Escape used to
                ' close an open calendar does not also close the whole dialog.
                If UltraCalCombo_Datum_START.DroppedDown = False And UltraCalCombo_Datum_END.DroppedDown = False Then
                    ' Assigning DialogResult on a form shown with ShowDialog closes it and returns
                    ' this value to the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                End If

            ElseIf e.KeyCode = Keys.F10 Then
                ' The calculator and calendar are shared form instances kept in mod_STARTUP. They
                ' are shown modally, so this form waits until they close.
                mod_STARTUP.memFrm_Calculator.ShowDialog()

            ElseIf e.KeyCode = Keys.F11 Then
                mod_STARTUP.memFrm_Calendar.ShowDialog()

            ElseIf e.KeyCode = Keys.F9 Then
                ' F9 runs the same code as the OK button. Passing Nothing for sender and args is
                ' harmless because UltraButton_OK_Click never reads them.
                UltraButton_OK_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(396400801 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Empties every filter. The ID labels are what UltraButton_OK_Click tests, so an empty label
    ''' here means that filter is sent as -1 with an empty name. txt_akcija has no ID label; its
    ''' text is the value itself.
    ''' </summary>
    Public Sub ResetAllLabelaAndTextBoxes()
        Try
            txt_akcija.Text = ""
            txt_artikal_kategorija.Text = ""
            lbl_artikal_kategorija_ID.Text = ""


            txt_artikal_grupa.Text = ""
            lbl_artikal_grupa_ID.Text = ""

            txt_konobar.Text = ""
            lbl_konobar_ID.Text = ""

            txt_stol.Text = ""
            lbl_stol_ID.Text = ""

            txt_kasa.Text = ""
            lbl_kasa_ID.Text = ""

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(396400802 & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetAllStaticStrings()
        Try
            ' The window caption and the description label show the same language string.
            Me.Text = mod_LANGUAGE_NEW.frm_Narudzbe_UtrArt_Caption
            lbl_description.Text = mod_LANGUAGE_NEW.frm_Narudzbe_UtrArt_Caption

            lbl_stat2_time.Text = mod_LANGUAGE.str_PT_POCETNI_DAN
            lbl_stat3_time.Text = mod_LANGUAGE.str_PT_ZAVRSNI_DAN



            lbl_stat1_artikal_kategorija.Text = mod_LANGUAGE_NEW.str_PT_ARTIKAL_KATEG
            lbl_stat1_artikal_grupa.Text = mod_LANGUAGE_NEW.str_PT_ARTIKAL_GRUPA
            lbl_stat1_konobar.Text = mod_LANGUAGE.str_PT_KONOBAR
            lbl_stat1_stol.Text = mod_LANGUAGE.str_PT_STOL
            lbl_stat1_akcija.Text = mod_LANGUAGE_NEW.str_PT_AKCIJA
            lbl_stat1_kasa.Text = mod_LANGUAGE.str_PT_KASA


            ' The hint labels start with the calendar wording. txt_ALL_GotFocus swaps them to the
            ' text-box wording, and UltraCalCombo_Datum_Enter swaps them back, so the hints follow
            ' the focused control type.
            lab_F_options_1.Text = mod_LANGUAGE_NEW.frm_Narudzbe_UtrArt_F_Option_CalendarText_1
            lab_F_options_2.Text = mod_LANGUAGE_NEW.frm_Narudzbe_UtrArt_F_Option_CalendarText_2

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(396400803 & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Display_GUI()
        Try

            ' Styling comes entirely from the shared ObjSkin_FORMS object and the SET_GUI_FORMS_
            ' helpers, so colours and fonts change there, not in this form.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            '--------------------LABELS-----------------------------
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat2_time)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat3_time)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_artikal_kategorija)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_artikal_grupa)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_konobar)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_stol)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_akcija)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_kasa)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            '----------------TEXTBOXES--------------------------
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_akcija)

            ' Every text box starts in its lost-focus look. txt_ALL_GotFocus and txt_ALL_LostFocus
            ' then toggle the look as focus moves.
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_artikal_kategorija)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_artikal_grupa)


            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_konobar)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_stol)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_kasa)

            '-------------------------------------------------
            '-----------------CALENDAR------------------------
            SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(UltraCalCombo_Datum_START)
            SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(UltraCalCombo_Datum_END)
            ' The calendar look object is styled once. It is shared by both calendar combos
            ' through the designer setup.
            SET_GUI_FORMS_ULTRA_CALENDAR_LOOK(UltraCalendarLookMain)
            '-------------------------------------------------

            '-----------------BUTTONS-------------------------
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Date_Start)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Date_End)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Akcija_SELECT)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Akcija_CLEAR)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Art_Kat_SELECT)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Art_Kat_CLEAR)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Art_Grupa_SELECT)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Art_Grupa_CLEAR)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Konobar_SELECT)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Konobar_CLEAR)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Stol_SELECT)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Stol_CLEAR)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_kasa_SELECT)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_kasa_CLEAR)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' In PC mode every on-screen button is hidden and the F-key hint labels are shown.
            ' Input then relies on the keyboard: F4 opens a picker, Backspace clears, F9 confirms
            ' and Escape cancels. txt_ALL_Click also does nothing in this mode. Every other
            ' program type shows the buttons and hides the hints.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Date_Start.Visible = False
                UltraButton_Date_End.Visible = False

                UltraButton_Akcija_SELECT.Visible = False
                UltraButton_Akcija_CLEAR.Visible = False

                UltraButton_Art_Kat_SELECT.Visible = False
                UltraButton_Art_Kat_CLEAR.Visible = False

                UltraButton_Art_Grupa_SELECT.Visible = False
                UltraButton_Art_Grupa_CLEAR.Visible = False

                UltraButton_Konobar_SELECT.Visible = False
                UltraButton_Konobar_CLEAR.Visible = False

                UltraButton_Stol_SELECT.Visible = False
                UltraButton_Stol_CLEAR.Visible = False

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

                UltraButton_Akcija_SELECT.Visible = True
                UltraButton_Akcija_CLEAR.Visible = True

                UltraButton_Art_Kat_SELECT.Visible = True
                UltraButton_Art_Kat_CLEAR.Visible = True

                UltraButton_Art_Grupa_SELECT.Visible = True
                UltraButton_Art_Grupa_CLEAR.Visible = True

                UltraButton_Konobar_SELECT.Visible = True
                UltraButton_Konobar_CLEAR.Visible = True

                UltraButton_Stol_SELECT.Visible = True
                UltraButton_Stol_CLEAR.Visible = True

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
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(396400804 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Shared key handler for all six filter text boxes. It is told apart by the sender's Name. In
    ''' SelectNextControl the arguments are forward, tab-stop only, nested and wrap, so Down on the
    ''' last control wraps to the first.
    ''' </summary>
    Private Sub txt_All_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_akcija.KeyDown, txt_artikal_kategorija.KeyDown, txt_artikal_grupa.KeyDown, txt_konobar.KeyDown, txt_stol.KeyDown, txt_kasa.KeyDown

        Try
            Dim ObjTxtBox As TextBox
            ObjTxtBox = CType(sender, TextBox)

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

            ElseIf e.KeyCode = Keys.F4 Then

                ' The Case strings must equal the designer control names. A renamed control would
                ' match no Case and F4 would silently do nothing, because there is no Case Else.
                Select Case ObjTxtBox.Name

                    Case "txt_akcija"
                        StartOptions_Akcija()
                    Case "txt_artikal_kategorija"
                        StartOptions_Artikal_Kategorija()
                    Case "txt_artikal_grupa"
                        StartOptions_Artikal_Grupa()
                    Case "txt_konobar"
                        StartOptions_SelectKonobar()
                    Case "txt_stol"
                        StartOptions_Stol()
                    Case "txt_kasa"
                        StartOptions_Kasa()

                End Select

            ElseIf e.KeyCode = Keys.Back Then
                ' Backspace clears the whole field and its ID label at once instead of deleting
                ' one character. A half-edited name therefore can never be left paired with a
                ' stale ID.
                Select Case ObjTxtBox.Name
                    Case "txt_akcija"
                        txt_akcija.Text = ""
                        txt_akcija.Select()
                        txt_akcija.Focus()
                    Case "txt_artikal_kategorija"
                        txt_artikal_kategorija.Text = ""
                        lbl_artikal_kategorija_ID.Text = ""
                        txt_artikal_kategorija.Select()
                        txt_artikal_kategorija.Focus()
                    Case "txt_artikal_grupa"
                        txt_artikal_grupa.Text = ""
                        lbl_artikal_grupa_ID.Text = ""
                        txt_artikal_grupa.Select()
                        txt_artikal_grupa.Focus()
                    Case "txt_konobar"
                        txt_konobar.Text = ""
                        lbl_konobar_ID.Text = ""
                        txt_konobar.Select()
                        txt_konobar.Focus()
                    Case "txt_stol"
                        txt_stol.Text = ""
                        lbl_stol_ID.Text = ""
                        txt_stol.Select()
                        txt_stol.Focus()
                    Case "txt_kasa"
                        txt_kasa.Text = ""
                        lbl_kasa_ID.Text = ""
                        txt_kasa.Select()
                        txt_kasa.Focus()

                End Select
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(396400805 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' A mouse click on a filter box opens its picker directly, the same as F4. In PC mode the
    ''' handler exits first, so a click only places the cursor.
    ''' </summary>
    Private Sub txt_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_akcija.Click, txt_artikal_kategorija.Click, txt_artikal_grupa.Click, txt_konobar.Click, txt_stol.Click, txt_kasa.Click
        Try

            ' This is the same program-type test used by Display_GUI, so the click behaviour
            ' matches which buttons are visible.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Exit Sub

            Dim ObjTxtBox As TextBox

            ObjTxtBox = CType(sender, TextBox)
            Select Case ObjTxtBox.Name

                Case "txt_akcija"
                    StartOptions_Akcija()
                Case "txt_artikal_kategorija"
                    StartOptions_Artikal_Kategorija()
                Case "txt_artikal_grupa"
                    StartOptions_Artikal_Grupa()
                Case "txt_konobar"
                    StartOptions_SelectKonobar()
                Case "txt_stol"
                    StartOptions_Stol()
                Case "txt_kasa"
                    StartOptions_Kasa()

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(396400806 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Besides the focus colours, this switches the hint labels to the text-box key list (F4,
    ''' Backspace and so on).
    ''' </summary>
    Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_akcija.GotFocus, txt_artikal_kategorija.GotFocus, txt_artikal_grupa.GotFocus, txt_konobar.GotFocus, txt_stol.GotFocus, txt_kasa.GotFocus

        Try
            Dim ObjTxtBox As TextBox
            ObjTxtBox = CType(sender, TextBox)

            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(ObjTxtBox)


            lab_F_options_1.Text = mod_LANGUAGE_NEW.frm_Narudzbe_UtrArt_Foptions_1
            lab_F_options_2.Text = mod_LANGUAGE_NEW.frm_Narudzbe_UtrArt_Foptions_2


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(396400807 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Restores the unfocused colours through the same helper that Display_GUI used for the initial
    ''' look.
    ''' </summary>
    Private Sub txt_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_akcija.LostFocus, txt_artikal_kategorija.LostFocus, txt_artikal_grupa.LostFocus, txt_konobar.LostFocus, txt_stol.LostFocus, txt_kasa.LostFocus

        Try
            Dim ObjTxtBox As TextBox
            ObjTxtBox = CType(sender, TextBox)

            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(ObjTxtBox)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(396400808 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Keys are ignored while the calendar is dropped down, so arrows and Enter move through the
    ''' calendar instead of the form. When it is closed, Handled is set to True so the combo does
    ''' not also act on the key, for example by changing the date with an arrow.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraCalCombo_Datum_START.KeyDown, UltraCalCombo_Datum_END.KeyDown

        Try
            Dim ObjCalendarCombo As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
            ObjCalendarCombo = CType(sender, Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)

            If ObjCalendarCombo.DroppedDown = True Then Exit Sub

            Select Case e.KeyCode

                Case Keys.Enter
                    e.Handled = True
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                Case Keys.Down
                    e.Handled = True
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                Case Keys.Up
                    e.Handled = True
                    ' Up uses fixed targets instead of a backward SelectNextControl: the start
                    ' combo goes to txt_stol and the end combo goes to the start combo. These
                    ' targets must be updated if the tab layout changes.
                    If ObjCalendarCombo.Name = "UltraCalCombo_Datum_START" Then
                        txt_stol.Select()
                        txt_stol.Focus()
                    ElseIf ObjCalendarCombo.Name = "UltraCalCombo_Datum_END" Then
                        UltraCalCombo_Datum_START.Select()
                        UltraCalCombo_Datum_START.Focus()
                    End If

                    '-----------------------------------------------------------------------
                Case Keys.Escape

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(396400813 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Enter and Leave are used here rather than GotFocus and LostFocus. They fire when focus
    ''' enters or leaves the combo as a whole, including its inner editor. The combos get the same
    ''' skin colours as the text boxes.
    ''' </summary>
    Private Sub UltraCalCombo_Datum_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraCalCombo_Datum_START.Enter, UltraCalCombo_Datum_END.Enter
        Try
            Dim ObjCalendarCombo As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
            ObjCalendarCombo = CType(sender, Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)

            ObjCalendarCombo.Appearance.BackColor = ObjSkin_FORMS.TextBoxGotFocus_BackColor
            ObjCalendarCombo.Appearance.ForeColor = ObjSkin_FORMS.TextBoxGotFocus_ForeColor
            lab_F_options_1.Text = mod_LANGUAGE_NEW.frm_Narudzbe_UtrArt_F_Option_CalendarText_1
            lab_F_options_2.Text = mod_LANGUAGE_NEW.frm_Narudzbe_UtrArt_F_Option_CalendarText_2

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(396400814 & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraCalCombo_Datum_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraCalCombo_Datum_START.Leave, UltraCalCombo_Datum_END.Leave
        Try
            Dim ObjCalendarCombo As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
            ObjCalendarCombo = CType(sender, Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)

            ObjCalendarCombo.Appearance.BackColor = ObjSkin_FORMS.TextBoxLostFocus_BackColor
            ObjCalendarCombo.Appearance.ForeColor = ObjSkin_FORMS.TextBoxLostFocus_ForeColor

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(396400815 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Both calendar info objects share this handler. It turns off the library's message that is
    ''' shown when a selection goes past the maximum number of selected days.
    ''' </summary>
    Private Sub UltraCalendarInfo_BeforeSelectedDateRangeChange(ByVal sender As Object, _
                                ByVal e As Infragistics.Win.UltraWinSchedule.BeforeSelectedDateRangeChangeEventArgs) Handles UltraCalendarInfoMain_START.BeforeSelectedDateRangeChange, UltraCalendarInfoMain_END.BeforeSelectedDateRangeChange
        Try
            e.DisplayMaxSelectedDaysErrorMsg = False
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(396400816 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the result object from the controls. Every failure lands in the catch below, which
    ''' leaves the dialog open.
    ''' </summary>
    Private Sub UltraButton_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click
        Try

            SelQueryObject = New cls_man_NARUDZBA_Utrosak_Artikala_Query

            ' CDate converts the combo's Object value. A value that cannot be converted throws and
            ' is reported to the user by the catch.
            SelQueryObject.var_UseTime_Start = CDate(UltraCalCombo_Datum_START.Value)
            SelQueryObject.var_UseTime_end = CDate(UltraCalCombo_Datum_END.Value)

            ' Widens both ends to whole days. A start of 14:30 becomes 00:00:00 of the same day,
            ' and an end of 09:15 becomes 23:59:59 of its day. Nothing checks that start is not
            ' after end, so a reversed range is passed on as it is.
            SelQueryObject.var_UseTime_Start = New Date(SelQueryObject.var_UseTime_Start.Year, SelQueryObject.var_UseTime_Start.Month, SelQueryObject.var_UseTime_Start.Day, 0, 0, 0)
            SelQueryObject.var_UseTime_end = New Date(SelQueryObject.var_UseTime_end.Year, SelQueryObject.var_UseTime_end.Month, SelQueryObject.var_UseTime_end.Day, 23, 59, 59)
            ' Only the text is sent for txt_akcija, trimmed of spaces. An empty box gives an empty
            ' string, and there is no ID field for it.
            SelQueryObject.var_Akcija_Name = txt_akcija.Text.Trim

            ' The ID label, not the text box, decides whether this filter is on. A label of "12"
            ' sends ID 12 with the shown name. An empty label sends -1 and an empty name, and the
            ' same pattern repeats for the four filters below. Non-numeric label text would make
            ' CInt throw.
            If lbl_artikal_kategorija_ID.Text <> "" Then
                SelQueryObject.var_Artikal_Kategorija_ID = CInt(lbl_artikal_kategorija_ID.Text)
                SelQueryObject.var_Artikal_Kategorija_Name = txt_artikal_kategorija.Text
            Else
                SelQueryObject.var_Artikal_Kategorija_ID = -1
                SelQueryObject.var_Artikal_Kategorija_Name = ""
            End If

            If lbl_artikal_grupa_ID.Text <> "" Then
                SelQueryObject.var_Artikal_Grupa_ID = CInt(lbl_artikal_grupa_ID.Text)
                SelQueryObject.var_Artikal_Grupa_Name = txt_artikal_grupa.Text
            Else
                SelQueryObject.var_Artikal_Grupa_ID = -1
                SelQueryObject.var_Artikal_Grupa_Name = ""
            End If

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

            If lbl_kasa_ID.Text <> "" Then
                SelQueryObject.var_UseKasa_ID = CInt(lbl_kasa_ID.Text)
                SelQueryObject.var_UseKasa_Name = txt_kasa.Text
            Else
                SelQueryObject.var_UseKasa_ID = -1
                SelQueryObject.var_UseKasa_Name = ""
            End If

            ' This is reached only after every conversion above has succeeded, so the caller sees
            ' OK only with a fully filled SelQueryObject.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            ' Unlike the other handlers, this one shows the error to the user as well as logging
            ' it. DialogResult is not set, so the form stays open for correction.
            Dim frm As frm_Pub_MESSAGEBOX
            frm = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite(396400817 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Cancel leaves SelQueryObject untouched.
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(396400818 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Matches the Down and Enter keys: moves to the next tab stop and wraps at the end.
    ''' </summary>
    Private Sub UltraButton_down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(396400819 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' When a calendar combo has focus, ActiveControl is the embedded editor whose type name is
    ''' compared here, so its Parent's Name tells which combo it is. The start combo goes to
    ''' txt_artikal_grupa, and the end combo goes to the start combo. An embedded editor inside any
    ''' other parent matches no Case, so nothing moves.
    ''' </summary>
    Private Sub UltraButton_up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click
        Try

            If Me.ActiveControl.GetType.ToString = "Infragistics.Win.EmbeddableTextBoxWithUIPermissions" Then
                Dim ObjTextBox As Infragistics.Win.EmbeddableTextBoxWithUIPermissions
                ObjTextBox = CType(Me.ActiveControl, Infragistics.Win.EmbeddableTextBoxWithUIPermissions)

                Select Case ObjTextBox.Parent.Name

                    Case "UltraCalCombo_Datum_START"
                        txt_artikal_grupa.Select()
                        txt_artikal_grupa.Focus()

                    Case "UltraCalCombo_Datum_END"
                        UltraCalCombo_Datum_START.Select()
                        UltraCalCombo_Datum_START.Focus()

                End Select
            Else
                ' Any ordinary control moves backward in tab order, wrapping from the first
                ' control to the last.
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(396400820 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' One handler for every SELECT and CLEAR button, dispatched by button Name. SELECT calls the
    ''' same StartOptions_ method as F4 or a click. CLEAR does the same as Backspace in the matching
    ''' box and then returns focus to it.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                            UltraButton_Akcija_SELECT.Click, _
                                            UltraButton_Akcija_CLEAR.Click, _
                                            UltraButton_Art_Kat_SELECT.Click, _
                                            UltraButton_Art_Kat_CLEAR.Click, _
                                            UltraButton_Art_Grupa_SELECT.Click, _
                                            UltraButton_Art_Grupa_CLEAR.Click, _
                                            UltraButton_Konobar_SELECT.Click, _
                                            UltraButton_Konobar_CLEAR.Click, _
                                            UltraButton_Stol_SELECT.Click, _
                                            UltraButton_Stol_CLEAR.Click, _
                                            UltraButton_kasa_SELECT.Click, _
                                            UltraButton_kasa_CLEAR.Click


        Try
            Dim ObjButton As Infragistics.Win.Misc.UltraButton
            ObjButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case ObjButton.Name

                Case "UltraButton_Akcija_SELECT"
                    StartOptions_Akcija()
                Case "UltraButton_Akcija_CLEAR"
                    txt_akcija.Text = ""
                    txt_akcija.Select()
                    txt_akcija.Focus()

                    '--------------Artikal----------------
                Case "UltraButton_Art_Kat_SELECT"
                    StartOptions_Artikal_Kategorija()
                Case "UltraButton_Art_Kat_CLEAR"
                    txt_artikal_kategorija.Text = ""
                    lbl_artikal_kategorija_ID.Text = ""
                    txt_artikal_kategorija.Select()
                    txt_artikal_kategorija.Focus()
                    '-------------------------------------
                    '-------------Artikal Grupa-----------
                Case "UltraButton_Art_Grupa_SELECT"
                    StartOptions_Artikal_Grupa()
                Case "UltraButton_Art_Grupa_CLEAR"
                    txt_artikal_grupa.Text = ""
                    lbl_artikal_grupa_ID.Text = ""
                    txt_artikal_grupa.Select()
                    txt_artikal_grupa.Focus()
                    '-------------------------------------
                Case "UltraButton_Konobar_SELECT"
                    StartOptions_SelectKonobar()
                Case "UltraButton_Konobar_CLEAR"
                    txt_konobar.Text = ""
                    lbl_konobar_ID.Text = ""
                    txt_konobar.Select()
                    txt_konobar.Focus()
                Case "UltraButton_Stol_SELECT"
                    StartOptions_Stol()
                Case "UltraButton_Stol_CLEAR"
                    txt_stol.Text = ""
                    lbl_stol_ID.Text = ""
                    txt_stol.Select()
                    txt_stol.Focus()
                Case "UltraButton_kasa_SELECT"
                    StartOptions_Kasa()
                Case "UltraButton_kasa_CLEAR"
                    txt_kasa.Text = ""
                    lbl_kasa_ID.Text = ""
                    txt_kasa.Select()
                    txt_kasa.Focus()

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(396400821 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Each date button toggles its own combo's dropdown, closing it if open and opening it
    ''' otherwise.
    ''' </summary>
    Private Sub UltraButton_Dates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                            Handles UltraButton_Date_Start.Click, _
                                                    UltraButton_Date_End.Click

        Try
            Dim ObjButton As Infragistics.Win.Misc.UltraButton
            ObjButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case ObjButton.Name

                    '-----------------Dates----------------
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


                    '-------------------------------------

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(396400822 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the categories once and shows them in the small list form. On OK, syak_id_pk goes to
    ''' the ID label and syak_name to the text box. On cancel, the previous choice is kept. Focus
    ''' then returns to the category box either way.
    ''' </summary>
    Public Sub StartOptions_Artikal_Kategorija()
        Try
            If ARTICLE_KAT_dtable Is Nothing Then
                ARTICLE_KAT_dtable = var_DatabaseObject.DBase_Get_SYS_ARTIKLI_KATEGORIJE()
            End If

            Dim frm As New frm_Pub_LIST_SELECT_SMALL
            frm.enum_CurFormSelectListSmall = Enum_SelectListSmall.KATEGORIJE_ARTIKALA
            frm.SetData(ARTICLE_KAT_dtable)
            frm.ShowDialog()

            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The cells are converted directly with CStr, while the Konobar, Stol and Kasa
                ' pickers go through the mod_convert_data_DB_To_APP_ helpers.
                lbl_artikal_kategorija_ID.Text = CStr(frm.sel_SortByRow.Cells("syak_id_pk").Value)
                txt_artikal_kategorija.Text = CStr(frm.sel_SortByRow.Cells("syak_name").Value)
            End If
            ' The selected row is read before Dispose. Any later read of the picker's selection
            ' would have to move above this line.
            frm.Dispose()

            txt_artikal_kategorija.Select()
            txt_artikal_kategorija.Focus()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(396400823 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The groups come from the list object's DataView and are shown in the medium list form with
    ''' edit support. On OK, ga_id_pk and ga_name fill the label and the text box.
    ''' </summary>
    Public Sub StartOptions_Artikal_Grupa()
        Try
            If GRUPE_ARTIKALA_list Is Nothing Then
                GRUPE_ARTIKALA_list = var_DatabaseObject.DBase_Get_GRUPA_ARTIKALA()
            End If

            Dim frm As New frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
            frm.enum_FormSelectMediumEditData = Enum_SelectListMediumEdit.GRUPE_ARTIKALA
            frm.SetData(GRUPE_ARTIKALA_list.Lista_DView)
            frm.ShowDialog()

            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                lbl_artikal_grupa_ID.Text = CStr(frm.sel_Row.Cells("ga_id_pk").Value)
                txt_artikal_grupa.Text = CStr(frm.sel_Row.Cells("ga_name").Value)
            End If
            frm.Dispose()

            txt_artikal_grupa.Select()
            txt_artikal_grupa.Focus()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(396400824 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as the other pickers, using the medium list form and Konobari_LIST's DataView. The
    ''' ID passes through mod_convert_data_DB_To_APP_Get_INTEGER and back to a string, so the label
    ''' always holds integer text for CInt in OK.
    ''' </summary>
    Public Sub StartOptions_SelectKonobar()
        Try
            If Konobari_LIST Is Nothing Then
                Konobari_LIST = var_DatabaseObject.DBase_Get_KONOBAR_LISTA(True)
            End If

            Dim frm As New frm_Pub_LIST_SELECT_MEDIUM
            frm.enum_FormSelectMedData = Enum_SelectListMedium.KONOBARI
            frm.SetData(Konobari_LIST.Lista_DView)
            frm.ShowDialog()
            ' Refresh and DoEvents repaint this form and process pending messages after the picker
            ' closes, before its result is read.
            Me.Refresh()
            Application.DoEvents()
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                lbl_konobar_ID.Text = CStr(mod_convert_data_DB_To_APP_Get_INTEGER(frm.sel_Row.Cells("kn_id_pk").Value))
                txt_konobar.Text = mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells("kn_name").Value)
            End If
            frm.Dispose()

            txt_konobar.Select()
            txt_konobar.Select()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(396400825 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' No list loader is used here. The STOL list object is built by hand: its table comes from the
    ''' database call and its view is the table's DefaultView, which the picker then displays.
    ''' </summary>
    Public Sub StartOptions_Stol()
        Try

            If Stolovi_LIST Is Nothing Then
                Stolovi_LIST = New cls_osn_STOL_List
                Stolovi_LIST.Lista_DTable = var_DatabaseObject.DBase_Get_STOLOVI_LISTA(False, -1)
                Stolovi_LIST.Lista_DView = Stolovi_LIST.Lista_DTable.DefaultView

            End If

            Dim frm As New frm_Pub_LIST_SELECT_MEDIUM
            frm.enum_FormSelectMedData = Enum_SelectListMedium.STOLOVI
            frm.SetData(Stolovi_LIST.Lista_DView)
            frm.ShowDialog()
            Me.Refresh()
            Application.DoEvents()
            ' On OK, st_id_pk and st_name pass through the conversion helpers, the same way as the
            ' Konobar picker.
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                lbl_stol_ID.Text = CStr(mod_convert_data_DB_To_APP_Get_INTEGER(frm.sel_Row.Cells("st_id_pk").Value))
                txt_stol.Text = mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_Row.Cells("st_name").Value)
            End If
            frm.Dispose()

            txt_stol.Select()
            txt_stol.Focus()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(396400826 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the list once through var_DatabaseObject's service call. The small list form exposes
    ''' its choice as sel_SortByRow, from which ks_id_pk and ks_name are read.
    ''' </summary>
    Public Sub StartOptions_Kasa()
        Try
            If KaseDTable Is Nothing Then
                KaseDTable = var_DatabaseObject.DBase_Servis_Get_LISTA_KASA()
            End If

            Dim frm As New frm_Pub_LIST_SELECT_SMALL
            frm.enum_CurFormSelectListSmall = Enum_SelectListSmall.LISTA_KASA
            frm.SetData(KaseDTable)
            frm.ShowDialog()
            Me.Refresh()
            Application.DoEvents()
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                lbl_kasa_ID.Text = CStr(mod_convert_data_DB_To_APP_Get_INTEGER(frm.sel_SortByRow.Cells("ks_id_pk").Value))
                txt_kasa.Text = mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_SortByRow.Cells("ks_name").Value)
            End If
            frm.Dispose()

            txt_kasa.Select()
            txt_kasa.Focus()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(396400827 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only the Name column of the chosen row is copied. Because there is no ID label, OK sends
    ''' this choice as text alone.
    ''' </summary>
    Public Sub StartOptions_Akcija()
        Try
            If NarudzbaTypesDTable Is Nothing Then
                NarudzbaTypesDTable = mod_datatables_get_NARUDZBA_TYPES()
            End If

            Dim frm As New frm_Pub_LIST_SELECT_SMALL
            frm.enum_CurFormSelectListSmall = Enum_SelectListSmall.NARUDZBA_TYPES
            frm.SetData(NarudzbaTypesDTable)
            frm.ShowDialog()
            Me.Refresh()
            Application.DoEvents()
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                txt_akcija.Text = mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_SortByRow.Cells("Name").Value)
            End If
            frm.Dispose()

            ' Focus returns to txt_akcija whether or not a choice was made, so keyboard navigation
            ' continues from the same field.
            txt_akcija.Select()
            txt_akcija.Focus()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("301878824" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
