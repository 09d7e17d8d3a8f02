' Shows a modal menu of warehouse options. Clicking an option button stores that button's control
' name in Sel_Btn_Name and closes the dialog with OK, while the exit button or Escape closes it
' with Cancel. The caller should therefore read the chosen name only after an OK result. The
' constructor builds the controls, applies the skin and captions, then sets focus behaviour, and
' every method logs a numbered error entry instead of throwing. The program type in the licence
' configuration decides whether buttons take focus, and the GotFocus and LostFocus handlers swap
' button styling as focus moves.
Imports System.ComponentModel
Imports System.Data.Sql
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Public Class frm_Konobar_OPCIJE_SKLADISTE
    ''' <summary>
    ''' Set only just before the dialog returns OK. The exit button and Escape leave it unchanged,
    ''' so after a Cancel it still holds the value from an earlier OK on this instance, or Nothing
    ''' if there was none.
    ''' </summary>
    Public Sel_Btn_Name As String
    Public Sub New()

        ' InitializeComponent must create the buttons before the three setup calls touch them. An
        ' exception anywhere in this block is logged and swallowed, so the form can still be shown
        ' with only part of its setup applied.
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.

            'Setup Display Device
            Display_GUI()
            SetAllStaticStrings()

            'SET BUTTONS ACCEPT FOCUS  = TRUE / FALSE
            SetAllButtons_ACCEPT_FOCUS()

        Catch ex As System.Exception
            ' The numeric prefix tells which method failed. Each method in this class writes its
            ' own code from the same series, 50250000 to 50250007.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50250000" & vbCrLf & ex.ToString)
        End Try

    End Sub
#Region "KeyDown"
    Private Sub frm_Konobar_Opcije_KeyDown(sender As System.Object, _
                                            e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            Select Case e.KeyCode

                Case Keys.Escape
                    ' Setting DialogResult on a modal form closes it, so Escape behaves exactly
                    ' like the exit button and leaves Sel_Btn_Name untouched.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As System.Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50250001" & vbCrLf & ex.ToString)
        End Try
    End Sub
#End Region

#Region "ALL STATIC RESOURCE STRINGS FROM RESOURCE LANGUAGE FILE"
    ''' <summary>
    ''' Captions come from shared language strings. The exit button is not set here, so it keeps the
    ''' text it was given in the designer.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            Me.Text = str_frmUserTools_Caption
            Me.btn_Option_STANJE_SKLADISTA.Text = str_frmUserTools_Option_Skladiste_Pregled
            Me.btn_Option_UPIS_PRIMKE.Text = str_frmUserTools_Option_Skladiste_Primke_Upis
            Me.btn_Option_LISTA_PRIMKI.Text = str_frmUserTools_Option_Skladiste_Primke_Lista
            Me.btn_Option_UPIS_IZDATNICE.Text = str_frmUserTools_Option_Skladiste_Izdatnice_Upis
            Me.btn_Option_LISTA_IZDATNICA.Text = str_frmUserTools_Option_Skladiste_Izdatnice_Lista
            Me.btn_Option_UPIS_OTPISA.Text = str_frmUserTools_Option_Skladiste_Otpisi_Upis
            Me.btn_Option_LISTA_OTPISA.Text = str_frmUserTools_Option_Skladiste_Otpisi_Lista
            Me.btn_Option_UPIS_INVENTURE.Text = str_frmUserTools_Option_Skladiste_Inventure_Upis
            Me.btn_Option_LISTA_INVENTURA.Text = str_frmUserTools_Option_Skladiste_Inventure_Lista
            Me.btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN.Text = str_frmUserTools_Option_Skladiste_Dostupnost

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50250002" & vbCrLf & ex.ToString)
        End Try
    End Sub
#End Region

#Region "SET CONTROLS ON DISPLAY OUTPUT DEVICE  FOR EACH FORM"

#Region "GUI CALL FOR FORMS"
    Public Sub Display_GUI()
        Try
            'Display background
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            ' In PC mode every button accepts focus and starts in its unfocused style, and focus
            ' later switches it to the regular style. In any other mode buttons get the regular
            ' style directly and cannot take focus, so their style never changes.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.btn_Option_STANJE_SKLADISTA.AcceptsFocus = True
                Me.btn_Option_UPIS_PRIMKE.AcceptsFocus = True
                Me.btn_Option_LISTA_PRIMKI.AcceptsFocus = True
                Me.btn_Option_UPIS_IZDATNICE.AcceptsFocus = True
                Me.btn_Option_LISTA_IZDATNICA.AcceptsFocus = True
                Me.btn_Option_UPIS_OTPISA.AcceptsFocus = True
                Me.btn_Option_LISTA_OTPISA.AcceptsFocus = True
                Me.btn_Option_UPIS_INVENTURE.AcceptsFocus = True
                Me.btn_Option_LISTA_INVENTURA.AcceptsFocus = True

                ' A button added to this form needs matching lines in both branches here, in
                ' SetAllButtons_ACCEPT_FOCUS, and in the Handles lists of the three event handlers
                ' below.
                Me.btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN.AcceptsFocus = True

                Me.btn_Option_EXIT.AcceptsFocus = True

                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_STANJE_SKLADISTA)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_UPIS_PRIMKE)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_LISTA_PRIMKI)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_UPIS_IZDATNICE)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_LISTA_IZDATNICA)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_UPIS_OTPISA)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_LISTA_OTPISA)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_UPIS_INVENTURE)
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_LISTA_INVENTURA)

                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN)

                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_EXIT)
            Else
                Me.btn_Option_STANJE_SKLADISTA.AcceptsFocus = False
                Me.btn_Option_UPIS_PRIMKE.AcceptsFocus = False
                Me.btn_Option_LISTA_PRIMKI.AcceptsFocus = False
                Me.btn_Option_UPIS_IZDATNICE.AcceptsFocus = False
                Me.btn_Option_LISTA_IZDATNICA.AcceptsFocus = False
                Me.btn_Option_UPIS_OTPISA.AcceptsFocus = False
                Me.btn_Option_LISTA_OTPISA.AcceptsFocus = False
                Me.btn_Option_UPIS_INVENTURE.AcceptsFocus = False
                Me.btn_Option_LISTA_INVENTURA.AcceptsFocus = False

                Me.btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN.AcceptsFocus = False

                Me.btn_Option_EXIT.AcceptsFocus = False

                ' SET_GUI_FORMS_ULTRA_BUTTON is the same style the GotFocus handler applies, so
                ' without focus the buttons look the way a focused button does in PC mode.
                SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_STANJE_SKLADISTA)
                SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_UPIS_PRIMKE)
                SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_LISTA_PRIMKI)
                SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_UPIS_IZDATNICE)
                SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_LISTA_IZDATNICA)
                SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_UPIS_OTPISA)
                SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_LISTA_OTPISA)
                SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_UPIS_INVENTURE)
                SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_LISTA_INVENTURA)
                SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN)

                SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_EXIT)
            End If

        Catch ex As System.Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50250003" & vbCrLf & ex.ToString)
        End Try
    End Sub
#End Region

#Region "SET ALL BUTTONS ACCEPT FOCUS"
    ''' <summary>
    ''' Repeats the AcceptsFocus assignments made in Display_GUI, using the same program-type test.
    ''' The constructor calls it last, so its values are the ones in effect, and the two methods
    ''' must be changed together.
    ''' </summary>
    Public Sub SetAllButtons_ACCEPT_FOCUS()
        Try


            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.btn_Option_STANJE_SKLADISTA.AcceptsFocus = True
                Me.btn_Option_UPIS_PRIMKE.AcceptsFocus = True
                Me.btn_Option_LISTA_PRIMKI.AcceptsFocus = True
                Me.btn_Option_UPIS_IZDATNICE.AcceptsFocus = True
                Me.btn_Option_LISTA_IZDATNICA.AcceptsFocus = True
                Me.btn_Option_UPIS_OTPISA.AcceptsFocus = True
                Me.btn_Option_LISTA_OTPISA.AcceptsFocus = True
                Me.btn_Option_UPIS_INVENTURE.AcceptsFocus = True
                Me.btn_Option_LISTA_INVENTURA.AcceptsFocus = True

                Me.btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN.AcceptsFocus = True

                Me.btn_Option_EXIT.AcceptsFocus = True

            Else
                Me.btn_Option_STANJE_SKLADISTA.AcceptsFocus = False
                Me.btn_Option_UPIS_PRIMKE.AcceptsFocus = False
                Me.btn_Option_LISTA_PRIMKI.AcceptsFocus = False
                Me.btn_Option_UPIS_IZDATNICE.AcceptsFocus = False
                Me.btn_Option_LISTA_IZDATNICA.AcceptsFocus = False
                Me.btn_Option_UPIS_OTPISA.AcceptsFocus = False
                Me.btn_Option_LISTA_OTPISA.AcceptsFocus = False
                Me.btn_Option_UPIS_INVENTURE.AcceptsFocus = False
                Me.btn_Option_LISTA_INVENTURA.AcceptsFocus = False

                Me.btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN.AcceptsFocus = False

                Me.btn_Option_EXIT.AcceptsFocus = False

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50250004" & vbCrLf & ex.ToString)
        End Try
    End Sub
#End Region

#End Region


#Region "BTN CLICK ALL"
    ''' <summary>
    ''' One handler serves all eleven buttons. The cast assumes sender is an UltraButton; if it
    ''' fails, the error is logged and the dialog stays open.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(sender As System.Object, e As System.EventArgs) Handles _
        btn_Option_STANJE_SKLADISTA.Click, btn_Option_UPIS_PRIMKE.Click, btn_Option_LISTA_PRIMKI.Click, btn_Option_UPIS_IZDATNICE.Click,
            btn_Option_LISTA_IZDATNICA.Click, btn_Option_UPIS_OTPISA.Click, btn_Option_LISTA_OTPISA.Click, btn_Option_UPIS_INVENTURE.Click,
            btn_Option_LISTA_INVENTURA.Click, btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN.Click,
            btn_Option_EXIT.Click
        Try

            Dim btn As Infragistics.Win.Misc.UltraButton

            btn = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' Exit is recognised by its control name string. If the control were renamed in the
            ' designer, this test would miss it, and it would then store its name and return OK
            ' like an option.
            If btn.Name = "btn_Option_EXIT" Then

                Me.DialogResult = Windows.Forms.DialogResult.Cancel

            Else
                ' This is a second cast of the same sender, so btnEnter is the same object as btn.
                Dim btnEnter As Infragistics.Win.Misc.UltraButton
                btnEnter = CType(sender, Infragistics.Win.Misc.UltraButton)
                ' Example: clicking btn_Option_UPIS_PRIMKE sets Sel_Btn_Name to
                ' "btn_Option_UPIS_PRIMKE" and then returns OK. The caller gets the raw control
                ' name, so renaming an option button changes the value it must match.
                Sel_Btn_Name = btnEnter.Name
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If

        Catch ex As System.Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50250005" & vbCrLf & ex.ToString)
        End Try
    End Sub
#End Region

#Region "BTN GOT FOCUS ALL"
    ''' <summary>
    ''' Focus moving onto any button gives it the regular style. Together with the LostFocus
    ''' handler, this lets a keyboard user in PC mode see which option is current.
    ''' </summary>
    Private Sub UltraButton_ALL_GotFocus(sender As System.Object, e As System.EventArgs) Handles _
        btn_Option_STANJE_SKLADISTA.GotFocus, btn_Option_UPIS_PRIMKE.GotFocus, btn_Option_LISTA_PRIMKI.GotFocus, btn_Option_UPIS_IZDATNICE.GotFocus,
            btn_Option_LISTA_IZDATNICA.GotFocus, btn_Option_UPIS_OTPISA.GotFocus, btn_Option_LISTA_OTPISA.GotFocus, btn_Option_UPIS_INVENTURE.GotFocus,
        btn_Option_LISTA_INVENTURA.GotFocus, btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN.GotFocus,
        btn_Option_EXIT.GotFocus
        Try

            Dim btn As Infragistics.Win.Misc.UltraButton

            btn = CType(sender, Infragistics.Win.Misc.UltraButton)

            SET_GUI_FORMS_ULTRA_BUTTON(btn)

        Catch ex As System.Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50250006" & vbCrLf & ex.ToString)
        End Try
    End Sub
#End Region

#Region "BTN LOST FOCUS ALL"
    ''' <summary>
    ''' Focus leaving a button restores the unfocused style that Display_GUI applies at start in PC
    ''' mode, so exactly the focused button looks different from the rest.
    ''' </summary>
    Private Sub UltraButton_ALL_LostFocus(sender As System.Object, e As System.EventArgs) Handles _
btn_Option_STANJE_SKLADISTA.LostFocus, btn_Option_UPIS_PRIMKE.LostFocus, btn_Option_LISTA_PRIMKI.LostFocus, btn_Option_UPIS_IZDATNICE.LostFocus,
            btn_Option_LISTA_IZDATNICA.LostFocus, btn_Option_UPIS_OTPISA.LostFocus, btn_Option_LISTA_OTPISA.LostFocus, btn_Option_UPIS_INVENTURE.LostFocus,
        btn_Option_LISTA_INVENTURA.LostFocus, btn_Option_DOSTUPNOST_SIROVINA_ZA_RACUN.LostFocus,
        btn_Option_EXIT.LostFocus
        Try

            Dim btn As Infragistics.Win.Misc.UltraButton

            btn = CType(sender, Infragistics.Win.Misc.UltraButton)

            SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn)

        Catch ex As System.Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50250007" & vbCrLf & ex.ToString)
        End Try
    End Sub
#End Region

End Class
