''' <summary>
''' A modal-style choice dialog that shows a message and asks the user to pick A4 or POS output,
''' reporting the choice through DialogResult: Yes for A4, No for POS, and Cancel through the Escape
''' key or the cancel button. The constructor fills in the captions and the message, picks the
''' initially focused button in PC mode, stores the skin object and then calls Display_GUI to colour
''' the form. In PC mode the buttons take focus, and the focus handlers swap between the skin's
''' focused and lost-focus colours. In other modes the buttons cannot take focus and get fixed
''' normal and pressed colours instead. Exceptions are caught and logged with a numeric code rather
''' than passed to the caller.
''' </summary>
Public Class frm_Insert_POS_A4

    ''' <summary>
    ''' Skin colours read by the focus handlers; it must be assigned before Display_GUI runs,
    ''' because that method calls the LostFocus handlers directly.
    ''' </summary>
    Private v_GUIobj As cls_skins_FORMS

    Public Sub New(in_message As String, A4_default As Boolean, GUIobj As cls_skins_FORMS)
        Try
            InitializeComponent()
            Me.Text = str_frm_POS_A4_Caption
            UltraButton_A4.Text = str_frm_Print_BtnA4
            UltraButton_POS.Text = str_frm_Print_BtnPOS
            lbl_message.Text = in_message
            ' Long messages switch the label to Tahoma 10 bold. An 81-character message gets this
            ' font, while an 80-character one keeps the designer font.
            If in_message.Length > 80 Then
                lbl_message.Font = New System.Drawing.Font("Tahoma", 10, System.Drawing.FontStyle.Bold)
            End If
            ' Only the PC program type sets a default button: A4_default True focuses A4, and
            ' False focuses POS.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                If A4_default Then
                    UltraButton_A4.Focus()
                    UltraButton_A4.Select()
                Else
                    UltraButton_POS.Focus()
                    UltraButton_POS.Select()
                End If
            End If
            v_GUIobj = GUIobj
            Display_GUI(v_GUIobj)
        Catch ex As Exception
            ' A failure anywhere above stops the remaining setup, such as skinning, but the form
            ' object is still created.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("6343550" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_messagebox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Treated the same as the cancel button, so the caller sees Cancel for either.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Private Sub UltraButton_A4_Click(sender As Object, e As EventArgs) Handles UltraButton_A4.Click
        ' The caller reads Yes as the A4 choice.
        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub UltraButton_POS_Click(sender As Object, e As EventArgs) Handles UltraButton_POS.Click
        ' The caller reads No as the POS choice.
        Me.DialogResult = Windows.Forms.DialogResult.No
    End Sub

    Private Sub UltraButton_A4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_A4.GotFocus
        ' Recolouring is limited to PC mode, the only mode where Display_GUI lets these buttons
        ' accept focus.
        If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            UltraButton_A4.Appearance.BackColor = v_GUIobj.Btn_BackColor_1
            UltraButton_A4.Appearance.BackColor2 = v_GUIobj.Btn_BackColor_2
            UltraButton_A4.Appearance.ForeColor = v_GUIobj.Btn_ForeColor
        End If
    End Sub

    Private Sub UltraButton_A4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_A4.LostFocus
        ' Also called directly from Display_GUI with Nothing arguments, which is harmless because
        ' the handler ignores sender and e.
        If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            UltraButton_A4.Appearance.BackColor = v_GUIobj.Btn_BackColorLostFocus_1
            UltraButton_A4.Appearance.BackColor2 = v_GUIobj.Btn_BackColorLostFocus_2
            UltraButton_A4.Appearance.ForeColor = v_GUIobj.Btn_ForeColorLostFocus
        End If
    End Sub

    Private Sub UltraButton_POS_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_POS.GotFocus
        If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            UltraButton_POS.Appearance.BackColor = v_GUIobj.Btn_BackColor_1
            UltraButton_POS.Appearance.BackColor2 = v_GUIobj.Btn_BackColor_2
            UltraButton_POS.Appearance.ForeColor = v_GUIobj.Btn_ForeColor
        End If
    End Sub

    Private Sub UltraButton_POS_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_POS.LostFocus
        If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            UltraButton_POS.Appearance.BackColor = v_GUIobj.Btn_BackColorLostFocus_1
            UltraButton_POS.Appearance.BackColor2 = v_GUIobj.Btn_BackColorLostFocus_2
            UltraButton_POS.Appearance.ForeColor = v_GUIobj.Btn_ForeColorLostFocus
        End If
    End Sub

    Private Sub Display_GUI(InObj As cls_skins_FORMS)
        '************************************************
        '* 0. Preconditions: ---
        '* 1. postcondition: Background of the form 
        '************************************************
        Try
            Me.BackColor = InObj.MsgBox_BackColor
            ' PC mode hides the cancel button, so Escape is the only way left to cancel, and
            ' paints both buttons in their unfocused colours before fixing the height at 270.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_POS.AcceptsFocus = True
                UltraButton_A4.AcceptsFocus = True
                UltraButton_Cancel.Visible = False
                UltraButton_A4_LostFocus(Nothing, Nothing)
                UltraButton_POS_LostFocus(Nothing, Nothing)
                Me.Height = 270
            Else
                ' In non-PC modes focus never changes button colours, so static normal and pressed
                ' appearances are applied to all three buttons, and cancel stays visible.
                UltraButton_POS.AcceptsFocus = False
                UltraButton_A4.AcceptsFocus = False
                ApplyMainButtonGUI(UltraButton_A4, InObj)
                ApplyMainButtonGUI(UltraButton_POS, InObj)
                ApplyMainButtonGUI(UltraButton_Cancel, InObj)
            End If
            ' Applied in both modes, after the branch.
            lbl_message.ForeColor = InObj.MsgBox_Info_ForeColor
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("6343551" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub ApplyMainButtonGUI(ByRef inButton As Infragistics.Win.Misc.UltraButton, ByRef GUIObj As cls_skins_FORMS)
        Try
            ' Sets the normal gradient and text colour first, then the separate appearance shown
            ' while the button is pressed.
            inButton.Appearance.ForeColor = GUIObj.Btn_ForeColor
            inButton.Appearance.BackColor = GUIObj.Btn_BackColor_1
            inButton.Appearance.BackColor2 = GUIObj.Btn_BackColor_2
            inButton.PressedAppearance.ForeColor = GUIObj.Btn_ForeColorPressed
            inButton.PressedAppearance.BackColor = GUIObj.Btn_BackColorPressed_1
            inButton.PressedAppearance.BackColor2 = GUIObj.Btn_BackColorPressed_2
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("6343552" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("6343553" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
