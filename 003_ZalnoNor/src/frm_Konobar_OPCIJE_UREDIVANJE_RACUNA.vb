''' <summary>
''' Shows a small modal choice dialog with three action buttons and an exit button. Construction
''' colours the form, sets the captions and styles the buttons according to the licensed program
''' type. When a button is clicked, the form stores that button's control name in Sel_Btn_Name and
''' closes with OK. The exit button or Escape closes it with Cancel instead. On PC installs, the
''' focus events swap each button between two styles so the focused one stands out. Every handler
''' catches its own exceptions and writes them to the error log with a fixed numeric tag, so
''' failures never reach the caller.
''' </summary>
Public Class frm_Konobar_OPCIJE_UREDIVANJE_RACUNA

    ''' <summary>
    ''' This is only assigned when a non-exit button is clicked, for example
    ''' "btn_Option_STORNIRANJE". After Cancel it keeps whatever value it had before, so callers
    ''' should read it only when the dialog returned OK.
    ''' </summary>
    Public Sel_Btn_Name As String

    ''' <summary>
    ''' InitializeComponent must run first because the three setup calls below all touch the
    ''' designer's buttons. Each setup call logs its own errors, so this outer handler mainly
    ''' catches a failure in InitializeComponent, which also skips the setup.
    ''' </summary>
    Public Sub New()

        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Call Display_GUI()
            Call SetAllStaticStrings()
            ' This repeats the AcceptsFocus values Display_GUI has just set, so it changes nothing
            ' here.
            Call SetAllButtons_ACCEPT_FOCUS()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55420000" & vbNewLine & ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Escape gives the same Cancel result as the exit button, and any other key is ignored.
    ''' </summary>
    Private Sub frm_Konobar_Opcije_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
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
    ''' The form caption is fixed, while the three action captions come from shared string
    ''' variables. The exit button keeps its designer text.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = "ZalnoNor"
            btn_Option_STORNIRANJE.Text = str_frmUserTools_Option_RACUN_STORNIRANJE
            btn_Option_IZMJENA_PLACANJA.Text = str_frmUserTools_Option_RACUN_IZMJENA_PLACANJA
            btn_Option_UCITAVANJE_STORNO_RACUNA.Text = str_frmUserTools_Option_UCITAVANJE_STORNO_RACUNA
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55420002" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' On PC, buttons can take focus and start in the lost-focus style, because the GotFocus and
    ''' LostFocus handlers later switch between the two styles. On other program types they cannot
    ''' take focus, so every button gets the normal style once and keeps it.
    ''' </summary>
    Public Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                btn_Option_STORNIRANJE.AcceptsFocus = True
                btn_Option_IZMJENA_PLACANJA.AcceptsFocus = True
                btn_Option_UCITAVANJE_STORNO_RACUNA.AcceptsFocus = True
                btn_Option_EXIT.AcceptsFocus = True

                mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_STORNIRANJE)
                mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_IZMJENA_PLACANJA)
                mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_UCITAVANJE_STORNO_RACUNA)
                mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_EXIT)

            Else

                btn_Option_STORNIRANJE.AcceptsFocus = False
                btn_Option_IZMJENA_PLACANJA.AcceptsFocus = False
                btn_Option_UCITAVANJE_STORNO_RACUNA.AcceptsFocus = False
                btn_Option_EXIT.AcceptsFocus = False

                mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_STORNIRANJE)
                mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_IZMJENA_PLACANJA)
                mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_UCITAVANJE_STORNO_RACUNA)
                mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_EXIT)
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55420003" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' This uses the same program-type test as Display_GUI but only sets focus acceptance, without
    ''' restyling the buttons.
    ''' </summary>
    Public Sub SetAllButtons_ACCEPT_FOCUS()
        Try

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                btn_Option_STORNIRANJE.AcceptsFocus = True
                btn_Option_IZMJENA_PLACANJA.AcceptsFocus = True
                btn_Option_UCITAVANJE_STORNO_RACUNA.AcceptsFocus = True
                btn_Option_EXIT.AcceptsFocus = True
            Else
                btn_Option_STORNIRANJE.AcceptsFocus = False
                btn_Option_IZMJENA_PLACANJA.AcceptsFocus = False
                btn_Option_UCITAVANJE_STORNO_RACUNA.AcceptsFocus = False
                btn_Option_EXIT.AcceptsFocus = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55420004" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' The clicked button is identified by its Name string, so renaming a control in the designer
    ''' changes the value callers receive and can stop the exit branch from matching. A sender that
    ''' is not an UltraButton fails the cast and is logged, which leaves the dialog open.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(sender As Object, e As System.EventArgs) Handles btn_Option_EXIT.Click, _
                                                                                       btn_Option_IZMJENA_PLACANJA.Click, _
                                                                                       btn_Option_STORNIRANJE.Click, _
                                                                                       btn_Option_UCITAVANJE_STORNO_RACUNA.Click
        Try
            If CType(sender, Infragistics.Win.Misc.UltraButton).Name = "btn_Option_EXIT" Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Else
                Sel_Btn_Name = CType(sender, Infragistics.Win.Misc.UltraButton).Name
                Me.DialogResult = Windows.Forms.DialogResult.OK

            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55420005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' This applies the normal style to the button that gains focus, as the counterpart of the
    ''' lost-focus handler below.
    ''' </summary>
    Private Sub UltraButton_ALL_GotFocus(sender As Object, e As System.EventArgs) Handles btn_Option_EXIT.GotFocus, _
                                                                                         btn_Option_IZMJENA_PLACANJA.GotFocus, _
                                                                                         btn_Option_STORNIRANJE.GotFocus, _
                                                                                         btn_Option_UCITAVANJE_STORNO_RACUNA.GotFocus
        Try
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(CType(sender, Infragistics.Win.Misc.UltraButton))
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55420006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' This restores the lost-focus style when focus leaves a button, so at most the focused button
    ''' shows the normal style.
    ''' </summary>
    Private Sub UltraButton_ALL_LostFocus(sender As Object, e As System.EventArgs) Handles btn_Option_EXIT.LostFocus, _
                                                                                 btn_Option_IZMJENA_PLACANJA.LostFocus, _
                                                                                 btn_Option_STORNIRANJE.LostFocus, _
                                                                                 btn_Option_UCITAVANJE_STORNO_RACUNA.LostFocus
        Try
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(CType(sender, Infragistics.Win.Misc.UltraButton))
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55420007" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
