''' <summary>
''' A modal option dialog that shows seven choice buttons and an exit button, and reports the choice
''' through DialogResult and the public Sel_Btn_Name field. The constructor runs InitializeComponent
''' first, then Display_GUI, SetAllStaticStrings and SetAllButtons_ACCEPT_FOCUS. These apply the
''' skin and focus styling, load the captions from language modules, and set whether the buttons can
''' take focus. When the program type is PC, the buttons accept focus and restyle themselves as
''' focus moves through the GotFocus and LostFocus handlers. For any other type they never take
''' focus and keep the plain style. Every method catches its own exceptions and logs them under a
''' distinct numeric code, so a failure leaves the dialog open instead of throwing to the caller.
''' </summary>
Public Class frm_Konobar_OPCIJE_ZAKLJUCAK

    ''' <summary>
    ''' Holds the designer Name of the clicked option button, for example
    ''' "btn_Option_ZAKLJUCAK_GOTOVINA". It is set only just before DialogResult becomes OK, so
    ''' callers should read it only on OK. On Cancel it keeps its previous value, which is Nothing
    ''' on a new instance.
    ''' </summary>
    Public Sel_Btn_Name As String

    Public Sub New()
        ' InitializeComponent must come first because the three calls after it touch designer
        ' controls. If it throws, the rest is skipped. Each later call has its own Try, so a
        ' failure in one does not stop the next.
        Try
            InitializeComponent()
            Call Display_GUI()
            Call SetAllStaticStrings()
            ' Assigns the same AcceptsFocus values that Display_GUI already set from the same
            ' program-type check, so the two methods must be changed together.
            Call SetAllButtons_ACCEPT_FOCUS()
        Catch ex As Exception
            ' Each method logs under its own code, from 50260000 to 50260007, with the full
            ' exception text on the next line, so the log shows which step failed.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("50260000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Konobar_Opcije_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    ' Setting DialogResult on a form shown with ShowDialog closes it. Escape
                    ' therefore behaves like the exit button, and any other key is ignored.
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                Case Else
            End Select
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("50260001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            ' Captions are read once, at construction, from three string modules. Changing the
            ' language while the dialog is open does not relabel it.
            Me.Text = mod_LANGUAGE.str_frmUserTools_Caption
            btn_Option_ZAKLJUCAK_VRSTE_PLACANJA.Text = mod_LANGUAGE_NEW.str_frmUserTools_Zakljucak_NacinPlacanja
            btn_Option_ZAKLJUCAK_VISE_RACUNA_ZA_STOL.Text = mod_LANGUAGE.str_frmUserTools_Option_ViseRacunaZaStol
            btn_Option_ZAKLJUCAK_VISE_VRSTA_PLACANJA.Text = mod_LANGUAGE.str_frmUserTools_Option_Zakljucak_VisePlacanja
            btn_Option_ZAKLJUCAK_PARAGON.Text = mod_LANGUAGE.str_frmUserTools_Option_Fisk_ZakljucakParagonracuna
            btn_Option_ZAKLJUCAK_GOTOVINA.Text = Module3.str_frmUserTools_Option_ZakljucakGotovina
            btn_Option_ZAKLJUCAK_KARTICA.Text = Module3.str_frmUserTools_Option_ZakljucakKartica
            btn_Option_ZAKLJUCAK_PONUDA.Text = mod_LANGUAGE_NEW.str_frmUserTools_Option_ZakljucakPonuda
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("50260002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            ' PC builds are keyboard driven, so the buttons accept focus. Other program types
            ' disable focus on every button.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                btn_Option_ZAKLJUCAK_VRSTE_PLACANJA.AcceptsFocus = True
                btn_Option_ZAKLJUCAK_VISE_RACUNA_ZA_STOL.AcceptsFocus = True
                btn_Option_ZAKLJUCAK_VISE_VRSTA_PLACANJA.AcceptsFocus = True
                btn_Option_ZAKLJUCAK_PARAGON.AcceptsFocus = True
                btn_Option_ZAKLJUCAK_GOTOVINA.AcceptsFocus = True
                btn_Option_ZAKLJUCAK_KARTICA.AcceptsFocus = True
                btn_Option_ZAKLJUCAK_PONUDA.AcceptsFocus = True
                btn_Option_EXIT.AcceptsFocus = True
                ' On PC every button starts in the lost-focus style. Only the button that later
                ' receives focus switches to the normal style, through UltraButton_ALL_GotFocus.
                Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_ZAKLJUCAK_VRSTE_PLACANJA)
                Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_ZAKLJUCAK_VISE_RACUNA_ZA_STOL)
                Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_ZAKLJUCAK_VISE_VRSTA_PLACANJA)
                Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_ZAKLJUCAK_PARAGON)
                Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_ZAKLJUCAK_GOTOVINA)
                Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_ZAKLJUCAK_KARTICA)
                Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_ZAKLJUCAK_PONUDA)
                Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_EXIT)
            Else
                btn_Option_ZAKLJUCAK_VRSTE_PLACANJA.AcceptsFocus = False
                btn_Option_ZAKLJUCAK_VISE_RACUNA_ZA_STOL.AcceptsFocus = False
                btn_Option_ZAKLJUCAK_VISE_VRSTA_PLACANJA.AcceptsFocus = False
                btn_Option_ZAKLJUCAK_PARAGON.AcceptsFocus = False
                btn_Option_ZAKLJUCAK_GOTOVINA.AcceptsFocus = False
                btn_Option_ZAKLJUCAK_KARTICA.AcceptsFocus = False
                btn_Option_ZAKLJUCAK_PONUDA.AcceptsFocus = False
                btn_Option_EXIT.AcceptsFocus = False
                ' Without focus the GotFocus and LostFocus restyling is not relied on, so each
                ' button gets the normal style once here.
                Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_ZAKLJUCAK_VRSTE_PLACANJA)
                Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_ZAKLJUCAK_VISE_RACUNA_ZA_STOL)
                Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_ZAKLJUCAK_VISE_VRSTA_PLACANJA)
                Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_ZAKLJUCAK_PARAGON)
                Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_ZAKLJUCAK_GOTOVINA)
                Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_ZAKLJUCAK_KARTICA)
                Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_ZAKLJUCAK_PONUDA)
                Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_EXIT)
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("50260003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Public, so callers can reapply focus acceptance after the program type changes. It only
    ''' toggles AcceptsFocus and leaves the visual style as it is.
    ''' </summary>
    Public Sub SetAllButtons_ACCEPT_FOCUS()
        Try
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                btn_Option_ZAKLJUCAK_VRSTE_PLACANJA.AcceptsFocus = True
                btn_Option_ZAKLJUCAK_VISE_RACUNA_ZA_STOL.AcceptsFocus = True
                btn_Option_ZAKLJUCAK_VISE_VRSTA_PLACANJA.AcceptsFocus = True
                btn_Option_ZAKLJUCAK_PARAGON.AcceptsFocus = True
                btn_Option_ZAKLJUCAK_GOTOVINA.AcceptsFocus = True
                btn_Option_ZAKLJUCAK_KARTICA.AcceptsFocus = True
                btn_Option_ZAKLJUCAK_PONUDA.AcceptsFocus = True
                btn_Option_EXIT.AcceptsFocus = True
            Else
                btn_Option_ZAKLJUCAK_VRSTE_PLACANJA.AcceptsFocus = False
                btn_Option_ZAKLJUCAK_VISE_RACUNA_ZA_STOL.AcceptsFocus = False
                btn_Option_ZAKLJUCAK_VISE_VRSTA_PLACANJA.AcceptsFocus = False
                btn_Option_ZAKLJUCAK_PARAGON.AcceptsFocus = False
                btn_Option_ZAKLJUCAK_GOTOVINA.AcceptsFocus = False
                btn_Option_ZAKLJUCAK_KARTICA.AcceptsFocus = False
                btn_Option_ZAKLJUCAK_PONUDA.AcceptsFocus = False
                btn_Option_EXIT.AcceptsFocus = False
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("50260004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_ALL_Click(sender As System.Object, e As System.EventArgs) Handles btn_Option_ZAKLJUCAK_VRSTE_PLACANJA.Click, btn_Option_ZAKLJUCAK_VISE_RACUNA_ZA_STOL.Click, btn_Option_ZAKLJUCAK_VISE_VRSTA_PLACANJA.Click, btn_Option_ZAKLJUCAK_PARAGON.Click, btn_Option_ZAKLJUCAK_GOTOVINA.Click, btn_Option_ZAKLJUCAK_KARTICA.Click, btn_Option_ZAKLJUCAK_PONUDA.Click, btn_Option_EXIT.Click
        Try
            ' The cast is valid for every sender in the Handles list, since all are UltraButtons.
            Dim sel_Buton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The exit button is recognised by its Name string. If the control is renamed in the
            ' designer, a click on it would fall into the Else branch and return OK with the new
            ' name.
            If sel_Buton.Name = "btn_Option_EXIT" Then
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Else
                ' The control name itself is what callers receive, so renaming any option button
                ' changes the value they must compare against.
                Sel_Btn_Name = CType(sender, Infragistics.Win.Misc.UltraButton).Name
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("50260005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_ALL_GotFocus(sender As Object, e As System.EventArgs) Handles btn_Option_ZAKLJUCAK_VRSTE_PLACANJA.GotFocus, btn_Option_ZAKLJUCAK_VISE_RACUNA_ZA_STOL.GotFocus, btn_Option_ZAKLJUCAK_VISE_VRSTA_PLACANJA.GotFocus, btn_Option_ZAKLJUCAK_PARAGON.GotFocus, btn_Option_ZAKLJUCAK_GOTOVINA.GotFocus, btn_Option_ZAKLJUCAK_KARTICA.GotFocus, btn_Option_ZAKLJUCAK_PONUDA.GotFocus, btn_Option_EXIT.GotFocus
        Try
            ' A focused button gets the normal style, the reverse of the lost-focus style that
            ' Display_GUI applies at start on PC.
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(CType(sender, Infragistics.Win.Misc.UltraButton))
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("50260006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_ALL_LostFocus(sender As Object, e As System.EventArgs) Handles btn_Option_ZAKLJUCAK_VRSTE_PLACANJA.LostFocus, btn_Option_ZAKLJUCAK_VISE_RACUNA_ZA_STOL.LostFocus, btn_Option_ZAKLJUCAK_VISE_VRSTA_PLACANJA.LostFocus, btn_Option_ZAKLJUCAK_PARAGON.LostFocus, btn_Option_ZAKLJUCAK_GOTOVINA.LostFocus, btn_Option_ZAKLJUCAK_KARTICA.LostFocus, btn_Option_ZAKLJUCAK_PONUDA.LostFocus, btn_Option_EXIT.LostFocus
        Try
            ' Pairs with the GotFocus handler, so that at most the focused button shows the normal
            ' style while the others keep the lost-focus look.
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(CType(sender, Infragistics.Win.Misc.UltraButton))
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("50260007" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
