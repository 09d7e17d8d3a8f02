''' <summary>
''' A modal options menu that reports which option the user picked. Each option button closes the
''' form with OK and leaves its control name in Sel_Btn_Name for the caller to act on, while the
''' exit button or Escape closes it with Cancel. The constructor builds the designer controls,
''' styles the buttons by program type, sets their captions from shared string variables, and then
''' sets focus acceptance again. On PC builds the buttons take focus, and the GotFocus and LostFocus
''' handlers swap them between focused and unfocused styling. Every routine catches its own
''' exceptions and writes them to the error log under a distinct numeric code.
''' </summary>
Public Class frm_Konobar_OPCIJE_DODATNO
    ''' <summary>
    ''' Set only when a non-exit option is clicked, just before DialogResult becomes OK, so it stays
    ''' Nothing after a Cancel close. It holds the designer control name, for example
    ''' "btn_Option_KALENDAR", so renaming a button changes what the caller receives.
    ''' </summary>
    Public Sel_Btn_Name As String

#Region "Init"
    Public Sub New()

        ' InitializeComponent has to run before the following calls because they all touch the
        ' button controls. If any step throws, the remaining steps are skipped and the form keeps
        ' its designer captions and styles.
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            SetAllStaticStrings()
            SetAllButtons_ACCEPT_FOCUS()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55420000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Escape sets DialogResult to Cancel, which closes a form shown modally, the same result as
    ''' the exit button.
    ''' </summary>
    Private Sub frm_Konobar_Opcije_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55420001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Captions come from shared string variables, so wording changes belong there. The exit button
    ''' gets no caption here and keeps its designer text.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_frmUserTools_Caption
            btn_Option_STATUS_FISKALIZACIJE.Text = str_frmUserTools_Option_Fisk_Status
            btn_Option_NAKNADNA_FISKALIZACIJA.Text = str_frmUserTools_Option_Fisk_Naknadna
            btn_Option_SISTEMSKI_POPUST.Text = str_frmUserTools_Option_Sistemski_Popust
            btn_Option_KALENDAR.Text = str_frmUserTools_Kalendar
            btn_Option_TVRTKE.Text = str_frmUserTools_Option_Lista_Tvrtki
            btn_Option_OSOBE.Text = str_frmUserTools_Option_Lista_Osoba
            btn_Option_ARTIKLI.Text = str_frmUserTools_Option_Lista_Artikala
            btn_Option_DNEVNI_POLOG.Text = str_frmUserTools_Option_Dnevni_Polozi

            btn_Option_O_PROGRAMU.Text = str_frmUserTools_Option_About
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55420002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' On PC every button starts in the unfocused style, and the focus handlers restyle whichever
    ''' button then takes focus. On other program types the buttons get the plain style and do not
    ''' accept focus.
    ''' </summary>
    Public Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                btn_Option_STATUS_FISKALIZACIJE.AcceptsFocus = True
                btn_Option_NAKNADNA_FISKALIZACIJA.AcceptsFocus = True
                btn_Option_SISTEMSKI_POPUST.AcceptsFocus = True
                btn_Option_KALENDAR.AcceptsFocus = True
                btn_Option_TVRTKE.AcceptsFocus = True
                btn_Option_OSOBE.AcceptsFocus = True
                btn_Option_ARTIKLI.AcceptsFocus = True
                btn_Option_DNEVNI_POLOG.AcceptsFocus = True

                btn_Option_O_PROGRAMU.AcceptsFocus = True

                btn_Option_EXIT.AcceptsFocus = True

                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_STATUS_FISKALIZACIJE)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_NAKNADNA_FISKALIZACIJA)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_SISTEMSKI_POPUST)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_KALENDAR)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_TVRTKE)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_OSOBE)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_ARTIKLI)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_DNEVNI_POLOG)

                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_O_PROGRAMU)

                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_EXIT)
            Else ' mobile
                btn_Option_STATUS_FISKALIZACIJE.AcceptsFocus = False
                btn_Option_NAKNADNA_FISKALIZACIJA.AcceptsFocus = False
                btn_Option_SISTEMSKI_POPUST.AcceptsFocus = False
                btn_Option_KALENDAR.AcceptsFocus = False
                btn_Option_TVRTKE.AcceptsFocus = False
                btn_Option_OSOBE.AcceptsFocus = False
                btn_Option_ARTIKLI.AcceptsFocus = False
                btn_Option_DNEVNI_POLOG.AcceptsFocus = False

                btn_Option_O_PROGRAMU.AcceptsFocus = False

                btn_Option_EXIT.AcceptsFocus = False

                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_STATUS_FISKALIZACIJE)
                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_NAKNADNA_FISKALIZACIJA)
                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_SISTEMSKI_POPUST)
                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_KALENDAR)
                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_TVRTKE)
                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_OSOBE)
                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_ARTIKLI)
                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_DNEVNI_POLOG)

                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_O_PROGRAMU)

                SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_EXIT)
            End If ' mobile
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55420003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' This repeats the AcceptsFocus settings from Display_GUI without touching the styling.
    ''' Because the constructor calls it last, its values are the ones that stick, so when a button
    ''' is added both lists need it.
    ''' </summary>
    Public Sub SetAllButtons_ACCEPT_FOCUS()
        Try
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                btn_Option_STATUS_FISKALIZACIJE.AcceptsFocus = True
                btn_Option_NAKNADNA_FISKALIZACIJA.AcceptsFocus = True
                btn_Option_SISTEMSKI_POPUST.AcceptsFocus = True
                btn_Option_KALENDAR.AcceptsFocus = True
                btn_Option_TVRTKE.AcceptsFocus = True
                btn_Option_OSOBE.AcceptsFocus = True
                btn_Option_ARTIKLI.AcceptsFocus = True
                btn_Option_DNEVNI_POLOG.AcceptsFocus = True

                btn_Option_O_PROGRAMU.AcceptsFocus = True

                btn_Option_EXIT.AcceptsFocus = True
            Else ' mobile
                btn_Option_STATUS_FISKALIZACIJE.AcceptsFocus = False
                btn_Option_NAKNADNA_FISKALIZACIJA.AcceptsFocus = False
                btn_Option_SISTEMSKI_POPUST.AcceptsFocus = False
                btn_Option_KALENDAR.AcceptsFocus = False
                btn_Option_TVRTKE.AcceptsFocus = False
                btn_Option_OSOBE.AcceptsFocus = False
                btn_Option_ARTIKLI.AcceptsFocus = False
                btn_Option_DNEVNI_POLOG.AcceptsFocus = False

                btn_Option_O_PROGRAMU.AcceptsFocus = False

                btn_Option_EXIT.AcceptsFocus = False
            End If ' mobile
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55420004" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region


#Region "UltraButton"

    ''' <summary>
    ''' One handler serves all ten buttons. A new button must be added to the Handles lists of all
    ''' three handlers, or it will neither close the form nor restyle on focus.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(sender As Object, e As EventArgs) Handles btn_Option_TVRTKE.Click, btn_Option_OSOBE.Click, btn_Option_DNEVNI_POLOG.Click, btn_Option_ARTIKLI.Click, btn_Option_STATUS_FISKALIZACIJE.Click, btn_Option_NAKNADNA_FISKALIZACIJA.Click, btn_Option_SISTEMSKI_POPUST.Click, btn_Option_O_PROGRAMU.Click, btn_Option_KALENDAR.Click, btn_Option_EXIT.Click
        Try
            Dim clickedButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The exit button is detected by its Name string. If that control is renamed, it will
            ' close with OK and report its own name like an ordinary option.
            If clickedButton.Name = "btn_Option_EXIT" Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Exit Sub
            End If

            Dim clickedUltraButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' For example, clicking btn_Option_ARTIKLI stores "btn_Option_ARTIKLI" here before the
            ' form closes with OK.
            Sel_Btn_Name = clickedUltraButton.Name

            ' Setting DialogResult after the name is stored means the caller always finds
            ' Sel_Btn_Name filled when ShowDialog returns OK.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55420005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Focused buttons get the normal button style, so the button that currently has focus stands
    ''' out from the rest, which use the lost-focus style.
    ''' </summary>
    Private Sub UltraButton_ALL_GotFocus(sender As Object, e As EventArgs) Handles btn_Option_TVRTKE.GotFocus, btn_Option_OSOBE.GotFocus, btn_Option_DNEVNI_POLOG.GotFocus, btn_Option_ARTIKLI.GotFocus, btn_Option_STATUS_FISKALIZACIJE.GotFocus, btn_Option_NAKNADNA_FISKALIZACIJA.GotFocus, btn_Option_SISTEMSKI_POPUST.GotFocus, btn_Option_O_PROGRAMU.GotFocus, btn_Option_KALENDAR.GotFocus, btn_Option_EXIT.GotFocus
        Try
            Dim clickedButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            SET_GUI_FORMS_ULTRA_BUTTON(clickedButton)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55420006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' This restores the unfocused style set by Display_GUI on PC builds, so only one button at a
    ''' time looks focused.
    ''' </summary>
    Private Sub UltraButton_ALL_LostFocus(sender As Object, e As EventArgs) Handles btn_Option_TVRTKE.LostFocus, btn_Option_OSOBE.LostFocus, btn_Option_DNEVNI_POLOG.LostFocus, btn_Option_ARTIKLI.LostFocus, btn_Option_STATUS_FISKALIZACIJE.LostFocus, btn_Option_NAKNADNA_FISKALIZACIJA.LostFocus, btn_Option_SISTEMSKI_POPUST.LostFocus, btn_Option_O_PROGRAMU.LostFocus, btn_Option_KALENDAR.LostFocus, btn_Option_EXIT.LostFocus
        Try
            Dim clickedButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(clickedButton)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55420007" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

End Class
