''' <summary>
''' A modal options dialog for an order that shows five option buttons and an exit button. A click
''' on an option stores that button's Name in Sel_Btn_Name and closes the dialog with OK, while the
''' exit button or Escape closes it with Cancel, so a caller should read Sel_Btn_Name only after OK.
''' The constructor first builds the designer controls, then applies the skin colour, captions from
''' the language modules and a focus behaviour chosen by program type. In PC mode the GotFocus and
''' LostFocus handlers swap each button between a focused and an unfocused style. Every method
''' catches its own exceptions and writes them to the error log with a distinct code instead of
''' rethrowing.
''' </summary>
Public Class frm_Konobar_OPCIJE_NARUDZBE

#Region "Public variables"
    ''' <summary>
    ''' Holds the Name of the clicked option button, for example "btn_Option_SLIJEDOVI". It is set
    ''' only on the OK path and stays Nothing on a new form closed with Cancel.
    ''' </summary>
    Public Sel_Btn_Name As String
#End Region

#Region "Form (Startup, Closing, KeyDown..."
    Public Sub New()
        Try
            InitializeComponent()
            Call Display_GUI()
            Call SetAllStaticStrings()
            Call SetAllButtons_ACCEPT_FOCUS()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50240000" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_Konobar_Opcije_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    ' Setting DialogResult on a form shown modally closes it. Cancel matches the
                    ' exit button, so callers handle both the same way.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                ' All other keys are ignored.
                Case Else
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50240001" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Static strings for Language changing"
    ''' <summary>
    ''' Captions come from two separate language modules. Because the method is public, it can be
    ''' run again to refresh the texts.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = mod_LANGUAGE.str_frmUserTools_Caption
            Me.btn_Option_PONOVNO_IZDAVANJE_NARUDZBE.Text = mod_LANGUAGE.str_frmUserTools_Option_PonovnoIzdavanjeNarudzbe
            Me.btn_Option_PONISTAVANJE_NARUDZBE.Text = mod_LANGUAGE.str_frmUserTools_Option_PonistavanjeNarudzbe
            Me.btn_Option_PORUKA_ZA_NARUDZBU.Text = mod_LANGUAGE.str_frmUserTools_Option_PorukaNarudzba
            Me.btn_Option_NARUDZBA_UKUPNA.Text = mod_LANGUAGE_NEW.str_frmUserTools_Option_IspisUkupneNarudzbe
            Me.btn_Option_SLIJEDOVI.Text = mod_LANGUAGE_NEW.str_frmUserTools_Option_Slijedovi


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50240002" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "GUI (Display, SetButtons, Labels..."
    Public Sub Display_GUI()
        Try
            Me.BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor

            ' In PC mode the buttons take focus and all start in the lost-focus style. Only the
            ' button that gets focus is switched to the focused style by UltraButton_ALL_GotFocus.
            If mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC Then

                Me.btn_Option_PONOVNO_IZDAVANJE_NARUDZBE.AcceptsFocus = True
                Me.btn_Option_PONISTAVANJE_NARUDZBE.AcceptsFocus = True
                Me.btn_Option_NARUDZBA_UKUPNA.AcceptsFocus = True
                Me.btn_Option_PORUKA_ZA_NARUDZBU.AcceptsFocus = True
                Me.btn_Option_SLIJEDOVI.AcceptsFocus = True
                Me.btn_Option_EXIT.AcceptsFocus = True

                'setting buttons properties (cannot set "no sel" settings in designer
                mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_PONOVNO_IZDAVANJE_NARUDZBE)
                mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_PONISTAVANJE_NARUDZBE)
                mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_NARUDZBA_UKUPNA)
                mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_PORUKA_ZA_NARUDZBU)
                mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_SLIJEDOVI)
                mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(Me.btn_Option_EXIT)

            Else
                Me.btn_Option_PONOVNO_IZDAVANJE_NARUDZBE.AcceptsFocus = False
                Me.btn_Option_PONISTAVANJE_NARUDZBE.AcceptsFocus = False
                Me.btn_Option_PORUKA_ZA_NARUDZBU.AcceptsFocus = False
                Me.btn_Option_NARUDZBA_UKUPNA.AcceptsFocus = False
                Me.btn_Option_SLIJEDOVI.AcceptsFocus = False
                Me.btn_Option_EXIT.AcceptsFocus = False

                'setting buttons properties (cannot set "no sel" settings in designer
                mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_PONOVNO_IZDAVANJE_NARUDZBE)
                mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_PONISTAVANJE_NARUDZBE)
                mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_PORUKA_ZA_NARUDZBU)
                mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_NARUDZBA_UKUPNA)
                mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_SLIJEDOVI)
                mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Option_EXIT)

            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50240003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the same program-type rule for AcceptsFocus as Display_GUI but leaves button styles
    ''' untouched. It can therefore be called on its own to reapply focus behaviour.
    ''' </summary>
    Public Sub SetAllButtons_ACCEPT_FOCUS()
        Try
            If mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC Then
                Me.btn_Option_PONOVNO_IZDAVANJE_NARUDZBE.AcceptsFocus = True
                Me.btn_Option_PONISTAVANJE_NARUDZBE.AcceptsFocus = True
                Me.btn_Option_PORUKA_ZA_NARUDZBU.AcceptsFocus = True
                Me.btn_Option_NARUDZBA_UKUPNA.AcceptsFocus = True
                Me.btn_Option_SLIJEDOVI.AcceptsFocus = True
                Me.btn_Option_EXIT.AcceptsFocus = True
            Else
                Me.btn_Option_PONOVNO_IZDAVANJE_NARUDZBE.AcceptsFocus = False
                Me.btn_Option_PONISTAVANJE_NARUDZBE.AcceptsFocus = False
                Me.btn_Option_PORUKA_ZA_NARUDZBU.AcceptsFocus = False
                Me.btn_Option_NARUDZBA_UKUPNA.AcceptsFocus = False
                Me.btn_Option_SLIJEDOVI.AcceptsFocus = False
                Me.btn_Option_EXIT.AcceptsFocus = False
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50240004" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "GUI buttons"
    ''' <summary>
    ''' One handler serves all six buttons, and the sender identifies which one was clicked.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Option_PONOVNO_IZDAVANJE_NARUDZBE.Click, btn_Option_PONISTAVANJE_NARUDZBE.Click, btn_Option_PORUKA_ZA_NARUDZBU.Click, btn_Option_NARUDZBA_UKUPNA.Click, btn_Option_SLIJEDOVI.Click, btn_Option_EXIT.Click
        Try
            Dim SinderButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The exit button is recognised only by its Name string. If the control is renamed, it
            ' would be treated as an option and return OK.
            If SinderButton.Name = "btn_Option_EXIT" Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Else
                ' Casts the same sender again, so it refers to the same button as SinderButton.
                Dim SinderButton_CASTED = CType(sender, Infragistics.Win.Misc.UltraButton)
                Me.Sel_Btn_Name = SinderButton_CASTED.Name
                ' The caller receives OK together with the stored name and decides which order
                ' option to run from it.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50240005" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Gives the newly focused button the SET_GUI_FORMS_ULTRA_BUTTON look.
    ''' UltraButton_ALL_LostFocus restores the unfocused look, so only one button appears
    ''' highlighted at a time.
    ''' </summary>
    Private Sub UltraButton_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Option_PONOVNO_IZDAVANJE_NARUDZBE.GotFocus, btn_Option_PONISTAVANJE_NARUDZBE.GotFocus, btn_Option_PORUKA_ZA_NARUDZBU.GotFocus, btn_Option_NARUDZBA_UKUPNA.GotFocus, btn_Option_SLIJEDOVI.GotFocus, btn_Option_EXIT.GotFocus
        Try
            Dim SinderButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(SinderButton)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50240006" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Option_PONOVNO_IZDAVANJE_NARUDZBE.LostFocus, btn_Option_PONISTAVANJE_NARUDZBE.LostFocus, btn_Option_PORUKA_ZA_NARUDZBU.LostFocus, btn_Option_NARUDZBA_UKUPNA.LostFocus, btn_Option_SLIJEDOVI.LostFocus, btn_Option_EXIT.LostFocus
        Try
            Dim SinderButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' Restores the same unfocused style that Display_GUI applies at startup in PC mode.
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(SinderButton)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50240008" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

End Class
