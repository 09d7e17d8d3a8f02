''' <summary>
''' Shows a modal message dialog and reports the user's choice through DialogResult: OK gives OK,
''' the Cancel button gives No and Escape gives Cancel. The constructor sets the captions and
''' message text, then shrinks the label font until the text fits. It then chooses the icon and
''' button layout from the message kind and ends by applying the skin through Display_GUI. In PC
''' mode the buttons take focus and their focus handlers swap skin colours; in the other mode they
''' cannot take focus and a shared helper styles them instead. Setup errors are logged with a
''' numeric code and swallowed, so the form can still be shown partly configured.
''' </summary>
Public Class frm_Pub_MESSAGEBOX
    Private MaxFontSize As Integer = 24
    Private MinFontSize As Integer = 8
    Dim cur_enumMsgBox As mod_CONSTANTS.Enum_MessageBox
    Sub New(ByVal in_message As String, ByVal in_enumMsgBox As mod_CONSTANTS.Enum_MessageBox)
        Try

            InitializeComponent()
            ' Stored so that Display_GUI, called at the end of this constructor, can pick the
            ' error or the info text colour.
            cur_enumMsgBox = in_enumMsgBox

            Me.Text = str_frmMessageBox_Caption

            UltraButton_OK.Text = str_Btn_PRIHVATI  '"x OK"
            UltraButton_Cancel.Text = str_Btn_ODUSTANI '"x CANCEL"

            ' The text must be set before SetLabelFontToFit, which measures lbl_message.Text
            ' against the label's size.
            lbl_message.Text = in_message

            '-------------- SET font size ------------
            SetLabelFontToFit()
            '------------------------------------------
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_OK.Focus()
                UltraButton_OK.Select()
            End If
            '------------------------------------------
            'set pozicije dugmadi i picbox.. 
            Select Case in_enumMsgBox
                ' INFO and ERROR both hide Cancel and move OK to the fixed point (165,130);
                ' QUESTION keeps both buttons where the designer placed them.
                Case Enum_MessageBox.MSG_INFO
                    picbox_INFO.Visible = True
                    UltraButton_Cancel.Visible = False
                    UltraButton_OK.Location = New Point(165, 130)

                Case Enum_MessageBox.MSG_ERROR
                    picbox_ERROR.Visible = True
                    UltraButton_Cancel.Visible = False
                    UltraButton_OK.Location = New Point(165, 130)

                Case Enum_MessageBox.MSG_QUESTION
                    picbox_QUESTION.Visible = True

            End Select
            '------------------------------------------

            Call Display_GUI()


        Catch ex As Exception
            ' Any exception is logged and not rethrown, so construction still completes and the
            ' caller can show the form with whatever was set before the failure.
            Call mod_log_ErrorFileWrite("741001" + vbNewLine + ex.ToString)
        End Try

    End Sub


    Private Sub frm_messagebox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape yields Cancel, while the Cancel button yields No, so callers can tell the two
        ' apart.
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    ''' <summary>
    ''' Steps bold sizes from MaxFontSize down to MinFontSize one point at a time and keeps the
    ''' first size whose wrapped text height is less than the label height. For example, if the
    ''' label is 100 high and 24pt measures 130, 23pt 118 and 22pt 96, the loop stops at 22pt. If no
    ''' size fits, the loop runs out and the label keeps 8pt, which may overflow.
    ''' </summary>
    Public Sub SetLabelFontToFit()
        '-------------- SET font size -
        Try
            Dim chars_showing As Integer
            Dim lines_showing As Integer
            Dim txt_showing As String
            Dim sf As New Drawing.StringFormat()
            Dim text_size As Drawing.SizeF


            ' Measuring with the label's own Graphics matches how the label will render the text;
            ' gr and sf are disposed after the loop.
            Dim gr As Drawing.Graphics = lbl_message.CreateGraphics()
            For font_size As Integer = MaxFontSize To MinFontSize Step -1
                Dim old_font As Font = lbl_message.Font
                lbl_message.Font = New Font(old_font.FontFamily, font_size, FontStyle.Bold)
                ' Each replaced font is disposed, except on the first pass, where the replaced
                ' font is the label's starting font rather than one created here.
                If font_size < MaxFontSize Then old_font.Dispose()

                ' The width is fixed to the label's width and the height of 1000 is left
                ' effectively open, so the text wraps and the measured height grows with the
                ' number of lines.
                Dim layout_size As New Drawing.SizeF(lbl_message.Width, 1000)
                sf.Trimming = StringTrimming.Character
                text_size = gr.MeasureString(lbl_message.Text, _
                    lbl_message.Font, layout_size, sf, chars_showing, lines_showing)
                txt_showing = lbl_message.Text.Substring(0, chars_showing)

                ' The check is strictly greater, so text exactly as tall as the label still
                ' shrinks one more step; Exit For leaves the current font on the label.
                If lbl_message.Height > text_size.Height Then Exit For
            Next
            gr.Dispose()
            sf.Dispose()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("42023343523" + vbNewLine + ex.ToString)
        End Try
        '--------------------------------------
    End Sub

    Private Sub UltraButton_OK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UltraButton_OK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Private Sub UltraButton_Cancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UltraButton_Cancel.Click
        ' Returns No rather than Cancel, so the caller must test for No to detect this button.
        Me.DialogResult = Windows.Forms.DialogResult.No
    End Sub

    Private Sub UltraButton_OK_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UltraButton_OK.GotFocus
        ' Recolouring happens only in PC mode; in the other mode the buttons have AcceptsFocus off
        ' and keep the style set by SET_GUI_FORMS_ULTRA_BUTTON.
        If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            UltraButton_OK.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColor_1
            UltraButton_OK.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColor_2
            UltraButton_OK.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColor
        End If
    End Sub
    Private Sub UltraButton_OK_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UltraButton_OK.LostFocus
        If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            UltraButton_OK.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColorLostFocus_1
            UltraButton_OK.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColorLostFocus_2
            UltraButton_OK.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColorLostFocus
        End If
    End Sub

    Private Sub UltraButton_Cancel_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UltraButton_Cancel.GotFocus
        If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            UltraButton_Cancel.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColor_1
            UltraButton_Cancel.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColor_2
            UltraButton_Cancel.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColor
        End If
    End Sub
    Private Sub UltraButton_Cancel_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UltraButton_Cancel.LostFocus
        If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            UltraButton_Cancel.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColorLostFocus_1
            UltraButton_Cancel.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColorLostFocus_2
            UltraButton_Cancel.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColorLostFocus
        End If
    End Sub

    ' ---------------------
    '  supports GUI 
    '  sets forms on the selected skin 
    ' ---------------------
    Private Sub Display_GUI()
        Try


            'set skin for MAIN window - Form level 
            '-------------------------------------
            '-------------------------------------
            Me.BackColor = ObjSkin_FORMS.MsgBox_BackColor

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' ---------------------------------------
                ' ------  PC version -----------------------
                ' -----------------------------------------
                UltraButton_Cancel.AcceptsFocus = True
                UltraButton_OK.AcceptsFocus = True


                '-------------------------------------------
                'call LOST/ON FOCUS functions, because when forms loads, dugme je već focus-ed, ali pošto se ne zove GOT/LOST FOCUS funkcija - u nastavku
                Call UltraButton_Cancel_LostFocus(Nothing, Nothing)
                ' The handlers ignore sender and args, so Nothing is fine. This runs after the
                ' constructor's Focus call, so OK starts with focus colours and Cancel with
                ' lost-focus colours.
                Call UltraButton_OK_GotFocus(Nothing, Nothing)


            Else

                '---------------------------------------------------
                ' ------- TOUCH screen version is on --------------
                '----------------------------------------------------

                UltraButton_Cancel.AcceptsFocus = False
                ' Without focus, the focus handlers never change these buttons' look, so the
                ' shared helper below sets it instead.
                UltraButton_OK.AcceptsFocus = False

                Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
                Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)


            End If



            '----------------------------------


            'postavi boju ovisno o tipu poruke
            If Me.cur_enumMsgBox = Enum_MessageBox.MSG_ERROR Then
                ' Only ERROR gets the error colour; INFO and QUESTION share the info colour.
                Me.lbl_message.ForeColor = ObjSkin_FORMS.MsgBox_Error_ForeColor
            Else
                Me.lbl_message.ForeColor = ObjSkin_FORMS.MsgBox_Info_ForeColor
            End If


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("56433232" + vbNewLine + ex.ToString)
            Exit Sub
        End Try


    End Sub
End Class
