' Shows a modal menu of option buttons and reports which one the user picked. The caller reads
' DialogResult and the public Sel_Btn_Name. The constructor builds the form, styles it, sets the
' captions, then sets whether the buttons take focus. That focus rule depends on whether the
' licence's program type is PC. Every button shares one Click, one GotFocus and one LostFocus
' handler. Each method catches its own exceptions and logs them with a distinct numeric prefix, so
' a failure is written to the log and not raised to the caller.
Imports Infragistics.Win.Misc

Public Class frm_Konobar_OPCIJE
    ''' <summary>
    ''' Holds the designer Name of the clicked option button, for example "btn_Option_SKLADISTE". It
    ''' is set only when the result is OK, so on Cancel (Exit button or Escape) it keeps its earlier
    ''' value, which is Nothing on a fresh form.
    ''' </summary>
    Public Sel_Btn_Name As String

    ''' <summary>
    ''' The order matters: InitializeComponent must create the buttons before the styling, caption
    ''' and focus routines touch them. If any step throws, the later steps are skipped and the form
    ''' is still constructed.
    ''' </summary>
    Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            Call Display_GUI()

            ' Add any initialization after the InitializeComponent() call.
            Call SetAllStaticStrings()

            ' Display_GUI has already set AcceptsFocus the same way. This call reapplies that same
            ' PC/non-PC rule.
            Call SetAllButtons_ACCEPT_FOCUS()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("50210000" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Escape gives the same Cancel result as the Exit button. Setting DialogResult on a form shown
    ''' with ShowDialog closes it.
    ''' </summary>
    Private Sub frm_Konobar_Opcije_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            Select Case e.KeyCode
                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Case Else
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("50210001" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Takes every caption from shared string variables. The Exit button's text is not assigned
    ''' here, so it keeps its designer text.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_frmUserTools_Caption
            btn_Option_OPCIJE_DODATNE.Text = str_frmUserTools_Option_DodatneOpcije
            btn_Option_KARTICNO_PLACANJE.Text = str_frmUserTools_Option_KarticnoPlacanje
            btn_Option_IZVJESTAJI.Text = str_frmUserTools_Option_Izvjestaji
            btn_Option_UREDIVANJE_RACUNA.Text = str_frmUserTools_Option_UredivanjeRacuna
            btn_Option_SKLADISTE.Text = str_frmUserTools_Option_Skladiste
            btn_Option_PONUDE.Text = str_frmUserTools_Option_Ponude
            btn_Option_NAPOJNICE.Text = str_frmUserTools_Option_Napojnice
            btn_Option_KALKULATOR.Text = str_frmUserTools_Kalkulator
            btn_Option_KONZUMACIJE.Text = str_frmUserTools_Option_Konzumacije

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("50210002" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Public Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            ' On PC, buttons take focus and start in the lost-focus style, so the focus handlers
            ' below can highlight whichever button holds focus. Otherwise buttons never take focus
            ' and are styled once.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                '---SET ACCEPT FOCUS FOR ALL BUTTONS---
                btn_Option_IZVJESTAJI.AcceptsFocus = True
                btn_Option_UREDIVANJE_RACUNA.AcceptsFocus = True
                btn_Option_OPCIJE_DODATNE.AcceptsFocus = True
                btn_Option_KARTICNO_PLACANJE.AcceptsFocus = True
                btn_Option_SKLADISTE.AcceptsFocus = True
                btn_Option_PONUDE.AcceptsFocus = True
                btn_Option_NAPOJNICE.AcceptsFocus = True
                btn_Option_KONZUMACIJE.AcceptsFocus = True
                btn_Option_KALKULATOR.AcceptsFocus = True
                btn_Option_EXIT.AcceptsFocus = True

                '---SET GUI DEFAULT---
                Call SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_IZVJESTAJI)
                Call SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_UREDIVANJE_RACUNA)
                Call SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_OPCIJE_DODATNE)
                Call SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_KARTICNO_PLACANJE)
                Call SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_SKLADISTE)
                Call SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_PONUDE)
                Call SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_NAPOJNICE)
                Call SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_KONZUMACIJE)
                Call SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_KALKULATOR)
                Call SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_Option_EXIT)

            Else

                '---SET ACCEPT FOCUS FOR ALL BUTTONS---
                btn_Option_IZVJESTAJI.AcceptsFocus = False
                btn_Option_UREDIVANJE_RACUNA.AcceptsFocus = False
                btn_Option_OPCIJE_DODATNE.AcceptsFocus = False
                btn_Option_KARTICNO_PLACANJE.AcceptsFocus = False
                btn_Option_SKLADISTE.AcceptsFocus = False
                btn_Option_PONUDE.AcceptsFocus = False
                btn_Option_NAPOJNICE.AcceptsFocus = False
                btn_Option_KONZUMACIJE.AcceptsFocus = False
                btn_Option_KALKULATOR.AcceptsFocus = False
                btn_Option_EXIT.AcceptsFocus = False

                '---SET GUI DEFAULT---
                Call SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_IZVJESTAJI)
                ' This is the same routine the GotFocus handler uses. So in non-PC mode every
                ' button starts in the style that PC mode gives only to the focused button.
                Call SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_UREDIVANJE_RACUNA)
                Call SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_OPCIJE_DODATNE)
                Call SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_KARTICNO_PLACANJE)
                Call SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_SKLADISTE)
                Call SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_PONUDE)
                Call SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_NAPOJNICE)
                Call SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_KONZUMACIJE)
                Call SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_KALKULATOR)
                Call SET_GUI_FORMS_ULTRA_BUTTON(btn_Option_EXIT)

            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("50210003" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same AcceptsFocus rule as Display_GUI without restyling the buttons. Because it
    ''' is public, other code can reapply the rule on its own.
    ''' </summary>
    Public Sub SetAllButtons_ACCEPT_FOCUS()
        Try
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                '---SET ACCEPT FOCUS FOR ALL BUTTONS---
                btn_Option_IZVJESTAJI.AcceptsFocus = True
                btn_Option_UREDIVANJE_RACUNA.AcceptsFocus = True
                btn_Option_OPCIJE_DODATNE.AcceptsFocus = True
                btn_Option_KARTICNO_PLACANJE.AcceptsFocus = True
                btn_Option_SKLADISTE.AcceptsFocus = True
                btn_Option_PONUDE.AcceptsFocus = True
                btn_Option_NAPOJNICE.AcceptsFocus = True
                btn_Option_KONZUMACIJE.AcceptsFocus = True
                btn_Option_KALKULATOR.AcceptsFocus = True
                btn_Option_EXIT.AcceptsFocus = True

            Else

                '---SET ACCEPT FOCUS FOR ALL BUTTONS---
                btn_Option_IZVJESTAJI.AcceptsFocus = False
                btn_Option_UREDIVANJE_RACUNA.AcceptsFocus = False
                btn_Option_OPCIJE_DODATNE.AcceptsFocus = False
                btn_Option_KARTICNO_PLACANJE.AcceptsFocus = False
                btn_Option_SKLADISTE.AcceptsFocus = False
                btn_Option_PONUDE.AcceptsFocus = False
                btn_Option_NAPOJNICE.AcceptsFocus = False
                btn_Option_KONZUMACIJE.AcceptsFocus = False
                btn_Option_KALKULATOR.AcceptsFocus = False
                btn_Option_EXIT.AcceptsFocus = False

            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("50210004" & vbCrLf & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' One handler serves all ten buttons. The clicked button is told apart by its Name, not by the
    ''' sender reference.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(sender As Object, e As EventArgs) Handles btn_Option_PONUDE.Click, btn_Option_UREDIVANJE_RACUNA.Click, btn_Option_KONZUMACIJE.Click, btn_Option_NAPOJNICE.Click, btn_Option_KALKULATOR.Click, btn_Option_KARTICNO_PLACANJE.Click, btn_Option_EXIT.Click, btn_Option_SKLADISTE.Click, btn_Option_IZVJESTAJI.Click, btn_Option_OPCIJE_DODATNE.Click
        Try

            Dim btn As UltraButton = CType(sender, UltraButton)

            ' This compares the literal designer name. If the Exit button is renamed in the
            ' designer, it would fall through to the OK branch and be reported as a selection.
            If btn.Name = "btn_Option_EXIT" Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Else
                Dim btn1 As UltraButton = CType(sender, UltraButton)
                Sel_Btn_Name = btn1.Name

                ' Sel_Btn_Name is set before DialogResult. Setting DialogResult closes the modal
                ' form, and the caller reads the name only after that.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("50210005" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Restyles the button that gained focus. This fires only for buttons that accept focus, which
    ''' is PC mode.
    ''' </summary>
    Private Sub UltraButton_ALL_GotFocus(sender As Object, e As EventArgs) Handles btn_Option_PONUDE.GotFocus, btn_Option_UREDIVANJE_RACUNA.GotFocus, btn_Option_KONZUMACIJE.GotFocus, btn_Option_NAPOJNICE.GotFocus, btn_Option_KALKULATOR.GotFocus, btn_Option_KARTICNO_PLACANJE.GotFocus, btn_Option_EXIT.GotFocus, btn_Option_SKLADISTE.GotFocus, btn_Option_IZVJESTAJI.GotFocus, btn_Option_OPCIJE_DODATNE.GotFocus
        Try
            '---CHANGE FOCUS COLOR---
            Dim btn As UltraButton = CType(sender, UltraButton)

            Call SET_GUI_FORMS_ULTRA_BUTTON(btn)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("50210006" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the button that lost focus to the default PC style that Display_GUI applied.
    ''' Together with the GotFocus handler, this keeps exactly the focused button highlighted.
    ''' </summary>
    Private Sub UltraButton_ALL_LostFocus(sender As Object, e As EventArgs) Handles btn_Option_PONUDE.LostFocus, btn_Option_UREDIVANJE_RACUNA.LostFocus, btn_Option_KONZUMACIJE.LostFocus, btn_Option_NAPOJNICE.LostFocus, btn_Option_KALKULATOR.LostFocus, btn_Option_KARTICNO_PLACANJE.LostFocus, btn_Option_EXIT.LostFocus, btn_Option_SKLADISTE.LostFocus, btn_Option_IZVJESTAJI.LostFocus, btn_Option_OPCIJE_DODATNE.LostFocus
        Try
            '---CHANGE FOCUS COLOR---
            Dim btn As UltraButton = CType(sender, UltraButton)

            Call SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("50210007" & vbCrLf & ex.ToString)
        End Try
    End Sub

End Class
