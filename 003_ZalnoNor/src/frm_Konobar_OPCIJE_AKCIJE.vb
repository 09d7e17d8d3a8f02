''' <summary>
''' Presents a menu of bill options for a waiter and reports the choice through DialogResult and
''' Sel_Btn_Name. The constructor styles the buttons, fills their captions from the language
''' modules, and sets whether they accept focus. Each of these steps has its own error trap, so a
''' failure is logged and the next step still runs. Clicking an option button stores that button's
''' Name and returns OK, while the exit button or Escape returns Cancel. In PC mode the focus
''' handlers switch each button between a focused and an unfocused look as focus moves.
''' </summary>
Public Class frm_Konobar_OPCIJE_AKCIJE
    ''' <summary>
    ''' Holds the Name of the last clicked option button. It is set only on the OK path, so after
    ''' Cancel it keeps whatever it held before, which is Nothing on a new form.
    ''' </summary>
    Public Sel_Btn_Name As String

    Public Sub New()

        ' InitializeComponent must run first because the later steps use the designer-created
        ' buttons. If it throws, the remaining steps are skipped and only the log entry is
        ' written.
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Call Display_GUI()
            Call SetAllStaticStrings()
            Call SetAllButtons_ACCEPT_FOCUS()
        Catch ex As Exception
            ' Each method in this form logs with its own numeric prefix followed by the full
            ' exception text, so a log line can be traced to the method that failed.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("50220000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Konobar_Opcije_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    ' Setting DialogResult on a form shown with ShowDialog closes it, so Escape
                    ' acts like the exit button.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("50220001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub SetAllStaticStrings()
        Try
            ' Captions come from both mod_LANGUAGE and mod_LANGUAGE_NEW. The exit button's caption
            ' is not set here.
            Me.Text = mod_LANGUAGE.str_frmUserTools_Caption
            Me.btn_Option_NAPOMENA_ZA_RACUN.Text = mod_LANGUAGE.str_frmUserTools_Option_RacunNapomena
            Me.btn_Option_POPUST_NA_RACUN.Text = mod_LANGUAGE_NEW.str_frmUserTools_Option_PopustNaRacun
            Me.btn_Option_UCITAVANJE_POPUSTIH_CIJENA.Text = mod_LANGUAGE.str_frmUserTools_Option_LoadDiscountPrices
            Me.btn_Option_IZMJENA_KONOBARA_ZA_RACUN.Text = mod_LANGUAGE_NEW.str_frmUserTools_Option_ChangeKonobar
            Me.btn_Option_IZMJENA_STOLA_ZA_RACUN.Text = mod_LANGUAGE.str_frmUserTools_Option_ChangeTable
            Me.btn_Option_UKUPNA_CIJENA_RACUNA.Text = mod_LANGUAGE_NEW.str_frmUserTools_Option_UkupnaCijenaRacuna
            Me.btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL.Text = mod_LANGUAGE.str_frmUserTools_Option_PrebacivanjeArtikalaNaStol
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("50220002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the button styling from the program type in varConfig_LICENCE_WORK and takes the form
    ''' background from the skin object.
    ''' </summary>
    Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'izgled buttona
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' In PC mode the buttons can take focus and all start in the unfocused style. The
                ' GotFocus handler can then highlight whichever button receives focus.
                Me.btn_Option_NAPOMENA_ZA_RACUN.AcceptsFocus = True
                Me.btn_Option_POPUST_NA_RACUN.AcceptsFocus = True
                Me.btn_Option_UCITAVANJE_POPUSTIH_CIJENA.AcceptsFocus = True
                Me.btn_Option_IZMJENA_KONOBARA_ZA_RACUN.AcceptsFocus = True
                Me.btn_Option_IZMJENA_STOLA_ZA_RACUN.AcceptsFocus = True
                Me.btn_Option_UKUPNA_CIJENA_RACUNA.AcceptsFocus = True
                Me.btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL.AcceptsFocus = True
                Me.btn_Option_EXIT.AcceptsFocus = True

                Call SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_NAPOMENA_ZA_RACUN)
                Call SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_POPUST_NA_RACUN)
                Call SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_UCITAVANJE_POPUSTIH_CIJENA)
                Call SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_IZMJENA_KONOBARA_ZA_RACUN)
                Call SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_IZMJENA_STOLA_ZA_RACUN)
                Call SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_UKUPNA_CIJENA_RACUNA)
                Call SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL)
                Call SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_EXIT)
            Else
                ' Outside PC mode no button accepts focus. Every button gets the same style that
                ' the GotFocus handler applies.
                Me.btn_Option_NAPOMENA_ZA_RACUN.AcceptsFocus = False
                Me.btn_Option_POPUST_NA_RACUN.AcceptsFocus = False
                Me.btn_Option_UCITAVANJE_POPUSTIH_CIJENA.AcceptsFocus = False
                Me.btn_Option_IZMJENA_KONOBARA_ZA_RACUN.AcceptsFocus = False
                Me.btn_Option_IZMJENA_STOLA_ZA_RACUN.AcceptsFocus = False
                Me.btn_Option_UKUPNA_CIJENA_RACUNA.AcceptsFocus = False
                Me.btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL.AcceptsFocus = False
                Me.btn_Option_EXIT.AcceptsFocus = False

                Call SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_NAPOMENA_ZA_RACUN)
                Call SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_POPUST_NA_RACUN)
                Call SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_UCITAVANJE_POPUSTIH_CIJENA)
                Call SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_IZMJENA_KONOBARA_ZA_RACUN)
                Call SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_IZMJENA_STOLA_ZA_RACUN)
                Call SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_UKUPNA_CIJENA_RACUNA)
                Call SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL)
                Call SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_EXIT)
            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("50220003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Repeats the AcceptsFocus settings made in Display_GUI with the same program-type test. The
    ''' constructor runs it last, so its values are the ones in effect, and a change to focus
    ''' behavior must be made in both places to stay consistent.
    ''' </summary>
    Sub SetAllButtons_ACCEPT_FOCUS()
        Try
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.btn_Option_NAPOMENA_ZA_RACUN.AcceptsFocus = True
                Me.btn_Option_POPUST_NA_RACUN.AcceptsFocus = True
                Me.btn_Option_UCITAVANJE_POPUSTIH_CIJENA.AcceptsFocus = True
                Me.btn_Option_IZMJENA_KONOBARA_ZA_RACUN.AcceptsFocus = True
                Me.btn_Option_IZMJENA_STOLA_ZA_RACUN.AcceptsFocus = True
                Me.btn_Option_UKUPNA_CIJENA_RACUNA.AcceptsFocus = True
                Me.btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL.AcceptsFocus = True
                Me.btn_Option_EXIT.AcceptsFocus = True
            Else
                Me.btn_Option_NAPOMENA_ZA_RACUN.AcceptsFocus = False
                Me.btn_Option_POPUST_NA_RACUN.AcceptsFocus = False
                Me.btn_Option_UCITAVANJE_POPUSTIH_CIJENA.AcceptsFocus = False
                Me.btn_Option_IZMJENA_KONOBARA_ZA_RACUN.AcceptsFocus = False
                Me.btn_Option_IZMJENA_STOLA_ZA_RACUN.AcceptsFocus = False
                Me.btn_Option_UKUPNA_CIJENA_RACUNA.AcceptsFocus = False
                Me.btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL.AcceptsFocus = False
                Me.btn_Option_EXIT.AcceptsFocus = False
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("50220004" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "_______________________ FORM BUTTON _______________________"
    ''' <summary>
    ''' All eight buttons share this handler. CType throws if a sender is not an UltraButton; the
    ''' error is caught and logged, and DialogResult stays unchanged.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Option_NAPOMENA_ZA_RACUN.Click, btn_Option_POPUST_NA_RACUN.Click, btn_Option_UCITAVANJE_POPUSTIH_CIJENA.Click, btn_Option_IZMJENA_KONOBARA_ZA_RACUN.Click, btn_Option_IZMJENA_STOLA_ZA_RACUN.Click, btn_Option_UKUPNA_CIJENA_RACUNA.Click, btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL.Click, btn_Option_EXIT.Click
        Try
            'Exit button
            If CType(sender, Infragistics.Win.Misc.UltraButton).Name = "btn_Option_EXIT" Then
                ' The exit button is recognized only by its Name string. If the control were
                ' renamed in the designer, it would return OK with Sel_Btn_Name set instead of
                ' Cancel.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Else
                ' Anything that tells options apart by this value depends on the designer names of
                ' the buttons, for example "btn_Option_POPUST_NA_RACUN".
                Sel_Btn_Name = CType(sender, Infragistics.Win.Misc.UltraButton).Name
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("50220005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Option_NAPOMENA_ZA_RACUN.GotFocus, btn_Option_POPUST_NA_RACUN.GotFocus, btn_Option_UCITAVANJE_POPUSTIH_CIJENA.GotFocus, btn_Option_IZMJENA_KONOBARA_ZA_RACUN.GotFocus, btn_Option_IZMJENA_STOLA_ZA_RACUN.GotFocus, btn_Option_UKUPNA_CIJENA_RACUNA.GotFocus, btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL.GotFocus, btn_Option_EXIT.GotFocus
        Try
            ' Gives the focused button the same style that all buttons use outside PC mode.
            Call SET_GUI_FORMS_ULTRA_BUTTON(CType(sender, Infragistics.Win.Misc.UltraButton))
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("50220006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Option_NAPOMENA_ZA_RACUN.LostFocus, btn_Option_POPUST_NA_RACUN.LostFocus, btn_Option_UCITAVANJE_POPUSTIH_CIJENA.LostFocus, btn_Option_IZMJENA_KONOBARA_ZA_RACUN.LostFocus, btn_Option_IZMJENA_STOLA_ZA_RACUN.LostFocus, btn_Option_UKUPNA_CIJENA_RACUNA.LostFocus, btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL.LostFocus, btn_Option_EXIT.LostFocus
        Try
            ' Restores the unfocused style that Display_GUI gives every button at start in PC
            ' mode.
            Call SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(CType(sender, Infragistics.Win.Misc.UltraButton))
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("50220007" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

End Class
