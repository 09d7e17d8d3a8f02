''' <summary>
''' Shows a set of report buttons as a dialog and tells the caller which one was chosen. The
''' constructor creates the controls, styles them by program type, sets their captions and decides
''' whether they take focus. Clicking a report button stores that button's Name in Sel_Btn_Name and
''' returns DialogResult.OK. The exit button and the Escape key return Cancel instead. When the
''' program type is PC the buttons take focus, and the GotFocus and LostFocus handlers switch each
''' button between two styles to mark the focused one. Every method catches its own exceptions and
''' writes them to the error log with its own numeric code.
''' </summary>
Public Class frm_Konobar_OPCIJE_IZVJESTAJI

    ''' <summary>
    ''' Holds the designer Name of the last report button clicked, for example
    ''' "btn_Option_KNJIGA_DNEVNIH_PROMETA". It is set only just before DialogResult becomes OK and
    ''' is never cleared on Cancel, so a caller should read it only after an OK result. Renaming a
    ''' button in the designer changes the value callers receive.
    ''' </summary>
    Public Sel_Btn_Name As String

    Public Sub New()
        ' InitializeComponent must run first because all three setup calls work on the
        ' designer-created buttons. Any exception is logged and swallowed, so the form can still
        ' be shown with only part of its setup done.
        Try
            InitializeComponent()

            Call Display_GUI()

            Call SetAllStaticStrings()

            Call SetAllButtons_ACCEPT_FOCUS()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(50230000 & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Konobar_Opcije_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape acts like the exit button. Setting DialogResult on a form shown with
            ' ShowDialog closes it and passes Cancel to the caller, and Sel_Btn_Name is left
            ' unchanged. Every other key falls into the empty Case Else and does nothing.
            Select Case e.KeyCode
                Case Keys.Escape
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                    Exit Sub
                Case Else
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(50230001 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the caption and the eleven report-button labels from shared string variables rather
    ''' than literals, so the wording is changed where those variables are assigned. The exit
    ''' button's text is not set here and keeps its designer value.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_frmUserTools_Caption

            btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR.Text = str_frmUserTools_Option_DayUserFinance
            btn_Option_DNEVNI_FIN_IZVJESTAJ.Text = str_frmUserTools_Option_DayFinanceAccount

            btn_Option_KNJIGA_DNEVNIH_PROMETA.Text = str_frmUserTools_Option_DayTrafficByDays
            btn_Option_DNEVNA_PRODAJA_ARTIKALA.Text = str_frmUserTools_Option_Fisk_DnevnaProdajaArtikala
            btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR.Text = str_frmUserTools_Option_DnevnaProdajaArtikala_Konobar

            btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE.Text = str_frmUserTools_Option_DayIzvjNarudzbe
            btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR.Text = str_frmUserTools_Option_DayIzvjNarudzbeKonobar

            btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR.Text = str_frmUserTools_Option_DayIzvjNapojniceKonobar
            btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE.Text = str_frmUserTools_Option_DayIzvjNapojnice

            btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR.Text = str_frmUserTools_Option_DayIzvjPrometNapojniceKonobar
            btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE.Text = str_frmUserTools_Option_DayIzvjPrometNapojnice

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(50230002 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the form background from the shared skin object, then gives every button its starting
    ''' focus setting and look according to the program type.
    ''' </summary>
    Public Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            ' On PC each button can take focus, so all of them start in the lost-focus style. The
            ' GotFocus handler then switches a button to the SET_GUI_FORMS_ULTRA_BUTTON style only
            ' while it holds focus.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR.AcceptsFocus = True
                btn_Option_DNEVNI_FIN_IZVJESTAJ.AcceptsFocus = True
                btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE.AcceptsFocus = True
                btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR.AcceptsFocus = True
                btn_Option_KNJIGA_DNEVNIH_PROMETA.AcceptsFocus = True
                btn_Option_DNEVNA_PRODAJA_ARTIKALA.AcceptsFocus = True
                btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR.AcceptsFocus = True

                btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR.AcceptsFocus = True
                btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE.AcceptsFocus = True

                btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR.AcceptsFocus = True
                btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE.AcceptsFocus = True

                btn_Option_EXIT.AcceptsFocus = True

                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_DNEVNI_FIN_IZVJESTAJ)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_KNJIGA_DNEVNIH_PROMETA)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_DNEVNA_PRODAJA_ARTIKALA)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR)

                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE)

                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE)

                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_EXIT)
            Else
                ' On any other program type the buttons are set not to take focus, and each one
                ' gets the SET_GUI_FORMS_ULTRA_BUTTON style once here. Buttons listed twice in
                ' this branch only receive the same values again.
                btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR.AcceptsFocus = False
                btn_Option_DNEVNI_FIN_IZVJESTAJ.AcceptsFocus = False
                btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE.AcceptsFocus = False
                btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR.AcceptsFocus = False
                btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR.AcceptsFocus = False
                btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE.AcceptsFocus = False


                btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR.AcceptsFocus = False
                btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE.AcceptsFocus = False

                btn_Option_KNJIGA_DNEVNIH_PROMETA.AcceptsFocus = False
                btn_Option_DNEVNA_PRODAJA_ARTIKALA.AcceptsFocus = False
                btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR.AcceptsFocus = False

                btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR.AcceptsFocus = False
                btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE.AcceptsFocus = False

                btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR.AcceptsFocus = False
                btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE.AcceptsFocus = False

                btn_Option_EXIT.AcceptsFocus = False

                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR)
                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_DNEVNI_FIN_IZVJESTAJ)
                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE)
                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR)

                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR)
                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE)

                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR)
                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE)

                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_KNJIGA_DNEVNIH_PROMETA)
                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_DNEVNA_PRODAJA_ARTIKALA)
                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR)

                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR)
                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE)

                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR)
                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE)

                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_EXIT)
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(50230003 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Repeats the AcceptsFocus choice Display_GUI already made, using the same program-type test.
    ''' This method runs last in the constructor, so its values are the ones that stay in effect.
    ''' Keep both lists in step when a button is added or removed.
    ''' </summary>
    Public Sub SetAllButtons_ACCEPT_FOCUS()
        Try
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR.AcceptsFocus = True
                btn_Option_DNEVNI_FIN_IZVJESTAJ.AcceptsFocus = True
                btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR.AcceptsFocus = True
                btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE.AcceptsFocus = True

                btn_Option_KNJIGA_DNEVNIH_PROMETA.AcceptsFocus = True
                btn_Option_DNEVNA_PRODAJA_ARTIKALA.AcceptsFocus = True
                btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR.AcceptsFocus = True

                btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR.AcceptsFocus = True
                btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE.AcceptsFocus = True

                btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR.AcceptsFocus = True
                btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE.AcceptsFocus = True

                btn_Option_EXIT.AcceptsFocus = True
            Else
                btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR.AcceptsFocus = False
                btn_Option_DNEVNI_FIN_IZVJESTAJ.AcceptsFocus = False
                btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR.AcceptsFocus = False
                btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE.AcceptsFocus = False

                btn_Option_KNJIGA_DNEVNIH_PROMETA.AcceptsFocus = False
                btn_Option_DNEVNA_PRODAJA_ARTIKALA.AcceptsFocus = False
                btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR.AcceptsFocus = False

                btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR.AcceptsFocus = False
                btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE.AcceptsFocus = False

                btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR.AcceptsFocus = False
                btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE.AcceptsFocus = False

                btn_Option_EXIT.AcceptsFocus = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(50230004 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all twelve buttons, the eleven report buttons plus exit. A new button
    ''' must be added to this Handles list, or clicking it will do nothing.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Option_DNEVNA_PRODAJA_ARTIKALA.Click, btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR.Click, btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR.Click, btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR.Click, btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE.Click, btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE.Click, btn_Option_EXIT.Click, btn_Option_KNJIGA_DNEVNIH_PROMETA.Click, btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE.Click, btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR.Click, btn_Option_DNEVNI_FIN_IZVJESTAJ.Click, btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR.Click
        Try
            ' If sender is not an UltraButton, CType throws and the click is only logged, so the
            ' form stays open and DialogResult is not set.
            Dim obSender As Infragistics.Win.Misc.UltraButton
            obSender = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' The exit button is identified by its Name string. If it were renamed in the
            ' designer, it would fall through and return OK with its own name as the selection.
            If obSender.Name = "btn_Option_EXIT" Then
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                Exit Sub
            End If

            ' Only report buttons get this far. For example, clicking
            ' btn_Option_DNEVNI_FIN_IZVJESTAJ sets Sel_Btn_Name to
            ' "btn_Option_DNEVNI_FIN_IZVJESTAJ" and DialogResult to OK, which closes a dialog
            ' shown with ShowDialog.
            Sel_Btn_Name = CType(sender, Infragistics.Win.Misc.UltraButton).Name
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Exit Sub

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(50230005 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the focused style to whichever of the twelve buttons just received focus. This is
    ''' the same style Display_GUI gives every button on non-PC program types.
    ''' </summary>
    Private Sub UltraButton_ALL_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Option_DNEVNA_PRODAJA_ARTIKALA.GotFocus, btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR.GotFocus, btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR.GotFocus, btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR.GotFocus, btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE.GotFocus, btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE.GotFocus, btn_Option_EXIT.GotFocus, btn_Option_KNJIGA_DNEVNIH_PROMETA.GotFocus, btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE.GotFocus, btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR.GotFocus, btn_Option_DNEVNI_FIN_IZVJESTAJ.GotFocus, btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR.GotFocus
        Try
            Dim obSender As Infragistics.Win.Misc.UltraButton
            obSender = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' The cast sender is styled directly, so one routine covers every button without a
            ' Select on its name.
            SET_GUI_FORMS_ULTRA_BUTTON(obSender)

            Exit Sub

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(50230006 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Puts back the lost-focus style that Display_GUI gives all buttons at the start on PC. This
    ''' Handles list must match the GotFocus list, or a button would keep its focused look after
    ''' focus moves on.
    ''' </summary>
    Private Sub UltraButton_ALL_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Option_DNEVNA_PRODAJA_ARTIKALA.LostFocus, btn_Option_DNEVNA_PRODAJA_ARTIKALA_KONOBAR.LostFocus, btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE_KONOBAR.LostFocus, btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE_KONOBAR.LostFocus, btn_Option_DNEVNI_IZVJESTAJ_NAPOJNICE.LostFocus, btn_Option_DNEVNI_IZVJESTAJ_PROMET_NAPOJNICE.LostFocus, btn_Option_EXIT.LostFocus, btn_Option_KNJIGA_DNEVNIH_PROMETA.LostFocus, btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE.LostFocus, btn_Option_DNEVNI_IZVJESTAJ_NARUDZBE_KONOBAR.LostFocus, btn_Option_DNEVNI_FIN_IZVJESTAJ.LostFocus, btn_Option_DNEVNI_FIN_IZVJESTAJ_KONOBAR.LostFocus
        Try
            Dim obSender As Infragistics.Win.Misc.UltraButton
            obSender = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' Runs for the button that is losing focus, before or alongside the GotFocus call for
            ' the next button, so only one button ends up showing the focused style.
            SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(obSender)

            Exit Sub

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(50230007 & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
