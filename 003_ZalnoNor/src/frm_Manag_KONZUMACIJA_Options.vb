''' <summary>
''' Presents a modal choice between three actions and returns the pick to the caller, who reads
''' str_Selected_Text after a DialogResult.OK. The constructor loads the captions, styles the form
''' with skin colours and, on PC program types, makes the list button the default. On PC the buttons
''' can take focus, and the GotFocus and LostFocus handlers swap each button between its focused and
''' unfocused colours. On other program types the buttons cannot take focus, so those colours never
''' change. The Cancel button or Escape sets DialogResult.Cancel.
''' </summary>
Public Class frm_Manag_KONZUMACIJA_Options

    ''' <summary>
    ''' Set only by the click handler, to the clicked button's caption, so callers compare it with
    ''' the str_Btn_* strings; it stays unset when the dialog is cancelled.
    ''' </summary>
    Public str_Selected_Text As String

    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            SetAllStaticStrings()
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                'Default button
                UltraButton_Lista_Konzumacija.Focus()
                UltraButton_Lista_Konzumacija.Select()
            End If
            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()

            SetAllStaticStrings()
        Catch ex As Exception
            ' Like every method here, failures are written to the error log with a method-specific
            ' code and not rethrown, so the form is still returned to the caller.
            mod_log_ErrorFileWrite("105404000" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Sub SetAllStaticStrings()
        Try
            '1.
            Me.Text = str_frmKonzumacijaOption_Headline
            ' The window title and the description label share one headline string.
            Me.lbl_description.Text = str_frmKonzumacijaOption_Headline

            '2. Button

            UltraButton_Lista_Konzumacija.Text = str_Btn_LISTA_KONZUMACIJA
            UltraButton_Naplata_Konzumacija.Text = str_Btn_NAPLATA_KONZUMACIJA
            UltraButton_Zakljucak_Konzumacije.Text = str_Btn_ZAKLJUCAK_KONZUMACIJE

        Catch ex As Exception
            mod_log_ErrorFileWrite("105404001" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Private Sub frm_messagebox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape behaves like the Cancel button and leaves str_Selected_Text untouched.
            If (e.KeyCode = Keys.Escape) Then

                Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("105404002" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            ' The form takes the message-box part of the skin palette, not the button colours used
            ' below.
            Me.BackColor = ObjSkin_FORMS.MsgBox_BackColor
            Me.lbl_description.ForeColor = ObjSkin_FORMS.MsgBox_Info_ForeColor


            'Applay desing
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Lista_Konzumacija)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Naplata_Konzumacija)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Zakljucak_Konzumacije)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)


            ' Focus handling is enabled only on PC program types; elsewhere the buttons never take
            ' focus and keep the colours SET_GUI_FORMS_ULTRA_BUTTON gave them.
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                UltraButton_Lista_Konzumacija.AcceptsFocus = True
                UltraButton_Naplata_Konzumacija.AcceptsFocus = True
                UltraButton_Zakljucak_Konzumacije.AcceptsFocus = True

                UltraButton_Cancel.AcceptsFocus = True

                ' Every button starts in the unfocused look, and the one that later receives focus
                ' is repainted by the GotFocus handler.
                UltraButton_LostFocus_SetGUI(UltraButton_Lista_Konzumacija)
                UltraButton_LostFocus_SetGUI(UltraButton_Naplata_Konzumacija)
                UltraButton_LostFocus_SetGUI(UltraButton_Zakljucak_Konzumacije)

                UltraButton_LostFocus_SetGUI(UltraButton_Cancel)

            Else
                UltraButton_Lista_Konzumacija.AcceptsFocus = False
                UltraButton_Naplata_Konzumacija.AcceptsFocus = False
                UltraButton_Zakljucak_Konzumacije.AcceptsFocus = False

                UltraButton_Cancel.AcceptsFocus = False
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("105404003" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the focused palette, where BackColor and BackColor2 form the button's two-colour
    ''' background.
    ''' </summary>
    Private Sub UltraButton_GotFocus_SetGUI(ByRef inBtn As Infragistics.Win.Misc.UltraButton)
        Try
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                inBtn.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColor_1
                inBtn.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColor_2
                inBtn.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColor
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("105404004" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reverses UltraButton_GotFocus_SetGUI with the lost-focus palette, so a button moving out of
    ''' focus returns to the colours Display_GUI gave it.
    ''' </summary>
    Private Sub UltraButton_LostFocus_SetGUI(ByRef inBtn As Infragistics.Win.Misc.UltraButton)
        Try
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                inBtn.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColorLostFocus_1
                inBtn.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColorLostFocus_2
                inBtn.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColorLostFocus
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("105404005" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all four buttons, including Cancel, so focus colouring follows keyboard
    ''' navigation across the whole dialog.
    ''' </summary>
    Private Sub UltraButton_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                                                                                          UltraButton_Lista_Konzumacija.GotFocus, _
                                                                                          UltraButton_Naplata_Konzumacija.GotFocus, _
                                                                                          UltraButton_Zakljucak_Konzumacije.GotFocus, _
                                                                                          UltraButton_Cancel.GotFocus
        Try
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                ' The cast holds because only these four UltraButtons are wired to this handler.
                Dim btn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
                UltraButton_GotFocus_SetGUI(btn)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("105404006" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                                                                                               UltraButton_Lista_Konzumacija.LostFocus, _
                                                                                               UltraButton_Naplata_Konzumacija.LostFocus, _
                                                                                               UltraButton_Zakljucak_Konzumacije.LostFocus, _
                                                                                               UltraButton_Cancel.LostFocus

        Try
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                Dim btn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
                UltraButton_LostFocus_SetGUI(btn)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("105404007" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Cancel is left out here and has its own handler, so only the three action buttons set a
    ''' selection.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            UltraButton_Lista_Konzumacija.Click, _
            UltraButton_Naplata_Konzumacija.Click, _
            UltraButton_Zakljucak_Konzumacije.Click
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            ' For example, clicking the payment button stores str_Btn_NAPLATA_KONZUMACIJA, which
            ' the caller matches to pick the action.
            str_Selected_Text = btn.Text
            ' Setting DialogResult on a form shown with ShowDialog closes it, so the caller
            ' resumes with the selection already stored.
            DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            mod_log_ErrorFileWrite("105404008" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            ' Only the result is set, so any earlier selection in str_Selected_Text stays as it
            ' was.
            DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_log_ErrorFileWrite("105404009" + vbNewLine + ex.ToString)
        End Try
    End Sub

End Class
