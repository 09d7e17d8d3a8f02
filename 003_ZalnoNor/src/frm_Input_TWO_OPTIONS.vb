''' <summary>
''' Shows a message with two caller-labelled choices plus Cancel, and reports the choice through
''' DialogResult: option 1 gives Yes, option 2 gives No, and Cancel or Escape gives Cancel. The
''' constructor fills in the texts and then calls Display_GUI to apply skin colours from
''' ObjSkin_FORMS. The global program type decides the styling path. For PC, the buttons take focus
''' and swap between focused and unfocused colours in their focus handlers; otherwise they refuse
''' focus and get the shared button styling. Setup failures are written to the error log rather than
''' thrown to the caller.
''' </summary>
Public Class frm_Input_TWO_OPTIONS

    Public Sub New(ByVal in_message As String, _
                   ByVal Option1_Text As String, _
                   ByVal Option2_Text As String)


        Try
            ' This call is required by the designer.
            InitializeComponent()
            '==================================================================================================================
            ' Add any initialization after the InitializeComponent() call.

            '------------------------------------------------------------------------------------------------------------------
            '------------------------------------------------------------------------------------------------------------------
            Me.Text = str_frm_DA_NE_Caption

            ' The caller's texts only label the buttons, and the result still maps by position, so
            ' clicking option 1 yields Yes whatever it says.
            UltraButton_OPTION_1.Text = Option1_Text
            UltraButton_OPTION_2.Text = Option2_Text

            lbl_message.Text = in_message
            '-----------------------------------------------
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' A default button is selected only in PC mode, because in the other mode
                ' Display_GUI makes the buttons refuse focus.
                UltraButton_OPTION_1.Focus()
                UltraButton_OPTION_1.Select()
            End If
            '-----------------------------------------------
            Display_GUI()

        Catch ex As Exception
            ' The exception is logged and not rethrown, so a failure here still returns a form,
            ' possibly only partly set up.
            mod_log_ErrorFileWrite("561050" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub frm_messagebox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape gives the same Cancel result as the Cancel button, and other keys are ignored.
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = DialogResult.Cancel
        End If
    End Sub

    Private Sub UltraButton_OPTION_1_Click(sender As Object, e As EventArgs) Handles UltraButton_OPTION_1.Click
        ' On a form shown with ShowDialog, assigning DialogResult closes it and hands this value
        ' back to the caller.
        Me.DialogResult = DialogResult.Yes
    End Sub

    Private Sub UltraButton_OPTION_2_Click(sender As Object, e As EventArgs) Handles UltraButton_OPTION_2.Click
        Me.DialogResult = DialogResult.No
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    '-----------------------------------------------
    Private Sub UltraButton_DA_GotFocus(sender As Object, e As EventArgs) Handles UltraButton_OPTION_1.GotFocus
        ' Applies the focused look, which the matching LostFocus handler reverts. Both handlers do
        ' nothing outside PC mode, where the shared button styling applies instead.
        If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            UltraButton_OPTION_1.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColor_1
            UltraButton_OPTION_1.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColor_2
            UltraButton_OPTION_1.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColor
        End If
    End Sub
    Private Sub UltraButton_DA_LostFocus(sender As Object, e As EventArgs) Handles UltraButton_OPTION_1.LostFocus
        If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            UltraButton_OPTION_1.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColorLostFocus_1
            UltraButton_OPTION_1.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColorLostFocus_2
            UltraButton_OPTION_1.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColorLostFocus
        End If
    End Sub
    '-----------------------------------------------
    Private Sub UltraButton_NE_GotFocus(sender As Object, e As EventArgs) Handles UltraButton_OPTION_2.GotFocus
        If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            UltraButton_OPTION_2.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColor_1
            UltraButton_OPTION_2.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColor_2
            UltraButton_OPTION_2.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColor
        End If
    End Sub
    Private Sub UltraButton_NE_LostFocus(sender As Object, e As EventArgs) Handles UltraButton_OPTION_2.LostFocus
        If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            UltraButton_OPTION_2.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColorLostFocus_1
            UltraButton_OPTION_2.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColorLostFocus_2
            UltraButton_OPTION_2.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColorLostFocus
        End If
    End Sub
    '-----------------------------------------------
    Private Sub UltraButton_Cancel_GotFocus(sender As Object, e As EventArgs) Handles UltraButton_Cancel.GotFocus
        If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            UltraButton_Cancel.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColor_1
            UltraButton_Cancel.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColor_2
            UltraButton_Cancel.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColor
        End If
    End Sub
    Private Sub UltraButton_Cancel_LostFocus(sender As Object, e As EventArgs) Handles UltraButton_Cancel.LostFocus
        If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            UltraButton_Cancel.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColorLostFocus_1
            UltraButton_Cancel.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColorLostFocus_2
            UltraButton_Cancel.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColorLostFocus
        End If
    End Sub

    Private Sub Display_GUI()
        Try
            '--------------------------------------------------------------------------------------------
            Me.BackColor = ObjSkin_FORMS.MsgBox_BackColor
            '---------------------------------------------------------
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' In PC mode, keyboard focus can move between the buttons, so the focus colour
                ' handlers show which button is active.
                UltraButton_OPTION_2.AcceptsFocus = True
                UltraButton_OPTION_1.AcceptsFocus = True
                UltraButton_Cancel.AcceptsFocus = True
                '-----------------------------------------------
                UltraButton_NE_LostFocus(Nothing, Nothing)
                ' The LostFocus handlers are called directly with Nothing for sender and e, which
                ' they never read, so that every button starts in its unfocused colours before any
                ' focus event fires.
                UltraButton_DA_LostFocus(Nothing, Nothing)
                UltraButton_Cancel_LostFocus(Nothing, Nothing)
            Else
                ' Other program types keep the buttons out of focus, so the focus colours are
                ' never needed and SET_GUI_FORMS_ULTRA_BUTTON styles the buttons instead.
                UltraButton_OPTION_2.AcceptsFocus = False
                UltraButton_OPTION_1.AcceptsFocus = False
                UltraButton_Cancel.AcceptsFocus = False
                '-----------------------------------------------
                SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OPTION_1)
                SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OPTION_2)
                SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            End If
            lbl_message.ForeColor = ObjSkin_FORMS.MsgBox_Info_ForeColor
        Catch ex As Exception
            ' As in the constructor, a styling failure is logged and swallowed, so the dialog
            ' still opens with whatever colours were already set.
            mod_log_ErrorFileWrite("561051" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
