' Styles the special-query filter form for bills and wires up shared handlers for its ten filter
' textboxes. Display_GUI applies the skin through shared SET_GUI_FORMS_* helpers. It then switches
' between two input modes: in PC mode the on-screen select, clear and navigation buttons are
' hidden and the F-key hint labels are shown, and in any other mode it is the reverse. The textbox
' handlers give keyboard navigation with Enter, Down and Up, open option pickers on F4 or on a
' click outside PC mode, clear an entry on Backspace, and toggle the focused look. Every routine
' catches its own exceptions and writes them to the error log with a distinct numeric code instead
' of rethrowing.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Partial Public Class frm_Pregledi_RACUN_List_Special_Query
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Visual setup of the whole form. Each step runs in order inside one Try, so an exception in
    ''' any helper skips every step after it, including the visibility switch at the end.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            '-----------------------------------------------------------------------------
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            '-----------------------------------------------------------------------------
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            '-----------------------------------------------------------------------------
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat2_time)

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat3_time)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_konobar)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_nacin_placanja)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_tvrtka)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_narucitelj)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_stol)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_kasa)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_artikal)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_popust)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_napojnica)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1_fiskalizacija)
            '-----------------------------------------------------------------------------
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            ' Each filter textbox starts in the unfocused look. txt_ALL_GotFocus and
            ' txt_ALL_LostFocus switch it back and forth afterwards.
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_konobar)

            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_placanje)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_tvrtka)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_osoba)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_stol)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_kasa)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_artikal)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_popust)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_napojnica)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_fiskalizacija)

            ' Start and end date pickers, plus the shared calendar look they use.
            Call SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(UltraCalCombo_Datum_START)
            Call SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(UltraCalCombo_Datum_END)
            Call SET_GUI_FORMS_ULTRA_CALENDAR_LOOK(UltraCalendarLookMain)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Date_Start)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Date_End)

            ' Each filter has a SELECT and CLEAR button pair styled the same way; their visibility
            ' depends on the program type below.
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Konobar_SELECT)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Konobar_CLEAR)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Placanje_SELECT)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Placanje_CLEAR)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tvrtka_SELECT)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tvrtka_CLEAR)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Osoba_SELECT)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Osoba_CLEAR)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Stol_SELECT)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Stol_CLEAR)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Kasa_SELECT)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Kasa_CLEAR)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Artikli_SELECT)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Artikli_CLEAR)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Popust_SELECT)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Popust_CLEAR)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Napojnica_SELECT)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Napojnica_CLEAR)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Fiskalizacija_SELECT)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Fiskalizacija_CLEAR)

            ' In PC mode the form is driven from the keyboard, with F4 to pick and Backspace to
            ' clear, so all on-screen buttons are hidden and the F-key hints are shown. Both
            ' branches toggle the same set of controls to opposite values, so a new button or hint
            ' label must be added to both branches.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Date_Start.Visible = False
                UltraButton_Date_End.Visible = False

                UltraButton_Konobar_SELECT.Visible = False
                UltraButton_Konobar_CLEAR.Visible = False


                UltraButton_Placanje_SELECT.Visible = False
                UltraButton_Placanje_CLEAR.Visible = False
                UltraButton_Tvrtka_SELECT.Visible = False
                UltraButton_Tvrtka_CLEAR.Visible = False
                UltraButton_Osoba_SELECT.Visible = False
                UltraButton_Osoba_CLEAR.Visible = False
                UltraButton_Stol_SELECT.Visible = False
                UltraButton_Stol_CLEAR.Visible = False
                UltraButton_Kasa_SELECT.Visible = False
                UltraButton_Kasa_CLEAR.Visible = False

                UltraButton_Artikli_SELECT.Visible = False
                UltraButton_Artikli_CLEAR.Visible = False
                UltraButton_Popust_SELECT.Visible = False
                UltraButton_Popust_CLEAR.Visible = False
                UltraButton_Napojnica_SELECT.Visible = False
                UltraButton_Napojnica_CLEAR.Visible = False
                UltraButton_Fiskalizacija_SELECT.Visible = False
                UltraButton_Fiskalizacija_CLEAR.Visible = False

                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False

                ' Hints are shown only in PC mode, where F4 is the way to open a picker.
                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
            Else
                UltraButton_Date_Start.Visible = True
                UltraButton_Date_End.Visible = True

                UltraButton_Konobar_SELECT.Visible = True
                UltraButton_Konobar_CLEAR.Visible = True


                UltraButton_Placanje_SELECT.Visible = True
                UltraButton_Placanje_CLEAR.Visible = True
                UltraButton_Tvrtka_SELECT.Visible = True
                UltraButton_Tvrtka_CLEAR.Visible = True
                UltraButton_Osoba_SELECT.Visible = True
                UltraButton_Osoba_CLEAR.Visible = True
                UltraButton_Stol_SELECT.Visible = True
                UltraButton_Stol_CLEAR.Visible = True
                UltraButton_Kasa_SELECT.Visible = True
                UltraButton_Kasa_CLEAR.Visible = True

                UltraButton_Artikli_SELECT.Visible = True
                UltraButton_Artikli_CLEAR.Visible = True
                UltraButton_Popust_SELECT.Visible = True
                UltraButton_Popust_CLEAR.Visible = True
                UltraButton_Napojnica_SELECT.Visible = True
                UltraButton_Napojnica_CLEAR.Visible = True
                UltraButton_Fiskalizacija_SELECT.Visible = True
                UltraButton_Fiskalizacija_CLEAR.Visible = True

                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            ' The error is logged and swallowed, so the form still opens even if it is only partly
            ' styled.
            Call mod_log_ErrorFileWrite("338455006" & vbCrLf & ex.ToString)
        End Try
    End Sub

    '============================================================================================================
    '============================================================================================================
    '============================================================================================================
    '============================================================================================================
    '============================================================================================================
    '============================================================================================================
    '============================================================================================================
    '============================================================================================================
    '============================================================================================================
    '============================================================================================================
    '============================================================================================================
    '============================================================================================================
    '============================================================================================================
    '============================================================================================================
    '============================================================================================================
    '============================================================================================================
    '============================================================================================================

    Private Sub txt_All_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txt_konobar.KeyDown, txt_placanje.KeyDown, txt_osoba.KeyDown, txt_tvrtka.KeyDown, txt_stol.KeyDown, txt_kasa.KeyDown, txt_artikal.KeyDown, txt_popust.KeyDown, txt_napojnica.KeyDown, txt_fiskalizacija.KeyDown
        ' One handler serves all ten filter textboxes, branching first on the key and then on the
        ' sender's Name.
        Try
            ' All handled events come from TextBox controls. A sender of any other type would
            ' throw here and only be logged.
            Dim TB As TextBox = DirectCast(sender, TextBox)
            If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Down Then
                ' Enter and Down both move focus forward in tab order. The arguments mean forward,
                ' tab stops only, nested controls included, and wrap around, so leaving the last
                ' control returns to the first.
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                ' Up moves backward with the same rules, wrapping from the first control to the
                ' last.
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            ElseIf e.KeyCode = Keys.F4 Then
                ' The picker is chosen by matching the control's Name string. If a textbox is
                ' renamed in the designer, it silently falls through with no picker opened.
                Select Case TB.Name
                    Case "txt_VremInterval"
                    Case "txt_konobar" : Call StartOptions_SelectKonobar()
                    Case "txt_placanje" : Call StartOptions_NaciniPlacanja()
                    Case "txt_tvrtka" : Call StartOptions_Tvrtka()
                    Case "txt_osoba" : Call StartOptions_Osoba()
                    Case "txt_stol" : Call StartOptions_Stol()
                    Case "txt_kasa" : Call StartOptions_Kasa()
                    Case "txt_artikal" : Call StartOptions_Artikal()
                    Case "txt_popust" : Call StartOptions_Popust()
                    Case "txt_napojnica" : Call StartOptions_Napojnica()
                    Case "txt_fiskalizacija" : Call StartOptions_Fiskalizacija()
                End Select
            ElseIf e.KeyCode = Keys.Back Then
                ' Backspace empties the whole entry rather than deleting one character. It also
                ' blanks the paired _ID label, so the displayed text and its stored identifier
                ' stay in step. Select and Focus then put the caret back in the same box.
                Select Case TB.Name
                    ' For example, Backspace in txt_konobar clears both txt_konobar and
                    ' lbl_konobar_ID, and focus stays on txt_konobar.
                    Case "txt_konobar" : txt_konobar.Text = "" : lbl_konobar_ID.Text = "" : txt_konobar.Select() : txt_konobar.Focus()
                    Case "txt_placanje" : txt_placanje.Text = "" : lbl_nacin_placanja_ID.Text = "" : txt_placanje.Select() : txt_placanje.Focus()
                    Case "txt_tvrtka" : txt_tvrtka.Text = "" : lbl_tvrtka_ID.Text = "" : txt_tvrtka.Select() : txt_tvrtka.Focus()
                    Case "txt_osoba" : txt_osoba.Text = "" : lbl_narucitelj_ID.Text = "" : txt_osoba.Select() : txt_osoba.Focus()
                    Case "txt_stol" : txt_stol.Text = "" : lbl_stol_ID.Text = "" : txt_stol.Select() : txt_stol.Focus()
                    Case "txt_kasa" : txt_kasa.Text = "" : lbl_kasa_ID.Text = "" : txt_kasa.Select() : txt_kasa.Focus()
                    Case "txt_artikal" : txt_artikal.Text = "" : lbl_artikal_ID.Text = "" : txt_artikal.Select() : txt_artikal.Focus()
                    Case "txt_popust" : txt_popust.Text = "" : lbl_popust_ID.Text = "" : txt_popust.Select() : txt_popust.Focus()
                    Case "txt_napojnica" : txt_napojnica.Text = "" : lbl_napojnica_ID.Text = "" : txt_napojnica.Select() : txt_napojnica.Focus()
                    Case "txt_fiskalizacija" : txt_fiskalizacija.Text = "" : lbl_fiskalizacija_ID.Text = "" : txt_fiskalizacija.Select() : txt_fiskalizacija.Focus()
                End Select
            End If
        Catch ex As Exception
            ' Key handling errors are logged under their own code and the keystroke is otherwise
            ' ignored.
            Call mod_log_ErrorFileWrite("338455008" & vbCrLf & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' A click opens the same pickers as F4, but only outside PC mode. In PC mode a click just
    ''' places the caret, matching the hidden buttons there.
    ''' </summary>
    Private Sub txt_ALL_Click(sender As Object, e As System.EventArgs) Handles txt_konobar.Click, txt_placanje.Click, txt_osoba.Click, txt_tvrtka.Click, txt_stol.Click, txt_kasa.Click, txt_artikal.Click, txt_popust.Click, txt_napojnica.Click, txt_fiskalizacija.Click
        Try
            ' Early exit, so PC mode never opens a picker from a mouse click.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Exit Sub

            Dim TB As TextBox = DirectCast(sender, TextBox)
            ' The same Name-based dispatch as the F4 branch. Both lists must be kept identical
            ' when a filter is added.
            Select Case TB.Name
                Case "txt_VremInterval"
                Case "txt_konobar" : Call StartOptions_SelectKonobar()
                Case "txt_placanje" : Call StartOptions_NaciniPlacanja()
                Case "txt_tvrtka" : Call StartOptions_Tvrtka()
                Case "txt_osoba" : Call StartOptions_Osoba()
                Case "txt_stol" : Call StartOptions_Stol()
                Case "txt_kasa" : Call StartOptions_Kasa()
                Case "txt_artikal" : Call StartOptions_Artikal()
                Case "txt_popust" : Call StartOptions_Popust()
                Case "txt_napojnica" : Call StartOptions_Napojnica()
                Case "txt_fiskalizacija" : Call StartOptions_Fiskalizacija()
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("338455009" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Gives the focused textbox the highlighted look and refreshes the hint text each time focus
    ''' enters a filter field.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(sender As Object, e As System.EventArgs) Handles txt_konobar.GotFocus, txt_placanje.GotFocus, txt_osoba.GotFocus, txt_tvrtka.GotFocus, txt_stol.GotFocus, txt_kasa.GotFocus, txt_artikal.GotFocus, txt_popust.GotFocus, txt_napojnica.GotFocus, txt_fiskalizacija.GotFocus
        Try
            Dim TB As TextBox = DirectCast(sender, TextBox)
            ' The shared helper applies the focused style; LostFocus reverses it.
            Call SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(TB)
            '--------------------------------------------------------
            lab_F_options_1.Text = frmPregFilter_Foptions_1
            ' The hint text is taken from frmPregFilter_Foptions_1 and frmPregFilter_Foptions_2
            ' and is the same for every filter textbox. It is visible only when Display_GUI has
            ' shown the labels in PC mode.
            lab_F_options_2.Text = frmPregFilter_Foptions_2

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("338455010" & vbCrLf & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Restores the unfocused look on leaving a filter textbox. This is the same state Display_GUI
    ''' sets initially, so every box except the focused one looks alike.
    ''' </summary>
    Private Sub txt_ALL_LostFocus(sender As Object, e As System.EventArgs) Handles txt_konobar.LostFocus, txt_placanje.LostFocus, txt_osoba.LostFocus, txt_tvrtka.LostFocus, txt_stol.LostFocus, txt_kasa.LostFocus, txt_artikal.LostFocus, txt_popust.LostFocus, txt_napojnica.LostFocus, txt_fiskalizacija.LostFocus
        Try
            Dim TB As TextBox = DirectCast(sender, TextBox)
            ' The same helper Display_GUI uses for the initial style, which keeps the start state
            ' and the lost-focus state identical.
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(TB)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("338455011" & vbCrLf & ex.ToString)
        End Try
    End Sub

End Class
