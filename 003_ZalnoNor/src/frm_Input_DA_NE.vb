''' <summary>
''' A modal yes/no prompt whose answer comes back as the form's DialogResult: the DA button gives
''' Yes, NE gives No, and Escape or the Cancel button gives Cancel. The constructor sets the
''' caption, button texts and message, and on PC picks the button that starts focused, then calls
''' Display_GUI to apply skin colours. On PC the buttons accept focus, their GotFocus/LostFocus
''' handlers switch them between focused and unfocused skin colours, and Cancel is hidden. On other
''' program types the buttons don't accept focus and a shared helper styles all three. Exceptions
''' are logged under distinct numeric codes and not rethrown.
''' </summary>
Public Class frm_Input_DA_NE
    Public Sub New(ByVal in_message As String, DA_default As Boolean)
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Me.Text = str_frm_DA_NE_Caption

            UltraButton_DA.Text = str_Btn_DA
            UltraButton_NE.Text = str_Btn_NE

            lbl_message.Text = in_message
            ' An 81-character message switches to 10pt bold Tahoma, while an 80-character one
            ' keeps the designer font. A Nothing message would throw here and be caught below.
            If in_message.Length > 80 Then
                lbl_message.Font = New System.Drawing.Font("Tahoma", 10, FontStyle.Bold)
            End If

            ' Only on PC is a default button focused, picked by DA_default.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                If DA_default Then
                    UltraButton_DA.Focus()
                    UltraButton_DA.Select()
                Else
                    UltraButton_NE.Focus()
                    UltraButton_NE.Select()
                End If
            End If

            Call Display_GUI()
        Catch ex As Exception
            ' Logged under 561050 and swallowed, so the form can still be shown with only part of
            ' its setup done.
            Call mod_log_ErrorFileWrite(561050 & vbNewLine & ex.ToString)
        End Try
    End Sub


    'Form escape
    Private Sub frm_messagebox_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Escape answers Cancel even on PC, where the Cancel button is hidden.
        If e.KeyCode = Keys.Escape Then Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub


    Private Sub UltraButton_DA_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_DA.Click
        ' Assigning DialogResult closes a modal form and returns this value from ShowDialog.
        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub
    Private Sub UltraButton_NE_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_NE.Click
        Me.DialogResult = Windows.Forms.DialogResult.No
    End Sub

    ''' <summary>
    ''' Each button has a GotFocus/LostFocus pair that swaps its skin colours, but only on PC.
    ''' </summary>
    Private Sub UltraButton_DA_GotFocus(sender As System.Object, e As System.EventArgs) Handles UltraButton_DA.GotFocus
        If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            Me.UltraButton_DA.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColor_1
            Me.UltraButton_DA.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColor_2
            Me.UltraButton_DA.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColor
        End If
    End Sub
    Private Sub UltraButton_DA_LostFocus(sender As System.Object, e As System.EventArgs) Handles UltraButton_DA.LostFocus
        If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            Me.UltraButton_DA.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColorLostFocus_1
            Me.UltraButton_DA.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColorLostFocus_2
            Me.UltraButton_DA.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColorLostFocus
        End If
    End Sub

    Private Sub UltraButton_NE_GotFocus(sender As System.Object, e As System.EventArgs) Handles UltraButton_NE.GotFocus
        If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            Me.UltraButton_NE.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColor_1
            Me.UltraButton_NE.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColor_2
            Me.UltraButton_NE.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColor
        End If
    End Sub
    Private Sub UltraButton_NE_LostFocus(sender As System.Object, e As System.EventArgs) Handles UltraButton_NE.LostFocus
        If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            Me.UltraButton_NE.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColorLostFocus_1
            Me.UltraButton_NE.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColorLostFocus_2
            Me.UltraButton_NE.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColorLostFocus
        End If
    End Sub

    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.MsgBox_BackColor
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_NE.AcceptsFocus = True
                Me.UltraButton_DA.AcceptsFocus = True
                Me.UltraButton_Cancel.Visible = False
                ' The handlers ignore sender and e, so calling them with Nothing is enough to
                ' paint both buttons in their unfocused colours as a starting state.
                Call UltraButton_NE_LostFocus(Nothing, Nothing)
                Call UltraButton_DA_LostFocus(Nothing, Nothing)

                ' On PC the form is given a fixed height of 220.
                Me.Height = 220
            Else
                Me.UltraButton_NE.AcceptsFocus = False
                Me.UltraButton_DA.AcceptsFocus = False

                ' Off PC the shared helper styles the Cancel button too, because it stays visible
                ' there.
                Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_DA)
                Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_NE)
                Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            End If

            lbl_message.ForeColor = ObjSkin_FORMS.MsgBox_Info_ForeColor
        Catch ex As Exception
            ' Styling errors are logged under 561051 and skipped.
            Call mod_log_ErrorFileWrite(561051 & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_Cancel_Click(sender As Object, e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call mod_log_ErrorFileWrite(561053 & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
