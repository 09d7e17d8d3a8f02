' A message dialog that closes itself after a countdown. The constructor stores the box kind and
' the closing action. It fills in the captions and the message, shrinks the message font to fit,
' shows one of three icons and applies skin colours through Display_GUI. Loading the form starts
' Timer_End; each tick lowers Counter_To_End and shows it, and once it falls below 1 the stored
' closing action sets DialogResult or ends the program. Closing stops the timer, and on the PC
' program type the buttons take focus and change colour as focus moves.
Imports System
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.Drawing.Printing
Public Class frm_Pub_MESSAGEBOX_TIMER_END

    Public Sub New(ByVal in_message As String, _
                   ByVal in_enumMsgBox As Enum_MessageBox, _
                   ByVal in_enum_FormClosingAction As Enum_FormClosingAction)

        Try
            ' ovaj poziv je potreban za dizajnera.
            Me.InitializeComponent()

            ' Dodajte bilo koji kod inicijalizacije nakon poziva metode InitializeComponent().
            cur_enumMsgBox = in_enumMsgBox
            cur_enum_FormClosingAction = in_enum_FormClosingAction
            Me.Text = str_frmMessageBox_Caption

            Me.lbl_stat_1.Text = str_frmMessageBox_LblStat_1

            Me.UltraButton_OK.Text = str_Btn_PRIHVATI
            Me.UltraButton_Cancel.Text = str_Btn_ODUSTANI

            Me.lbl_counter.Text = ""

            ' The message has to be in the label before SetLabelFontToFit, which measures
            ' lbl_message.Text at the label's current width.
            Me.lbl_message.Text = in_message
            Me.SetLabelFontToFit()

            ' Only the PC program type gives OK the initial focus; on other types Display_GUI
            ' turns AcceptsFocus off for both buttons.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_OK.Focus()           ' set Focus
                Me.UltraButton_OK.Select()          ' set Focus
            End If

            ' set PICTUREs
            Select Case in_enumMsgBox
                ' For info and error boxes Cancel is hidden and OK is moved to (169, 194) so a
                ' single button remains; a question box keeps both buttons, and any other value
                ' shows no icon.
                Case Enum_MessageBox.MSG_INFO
                    Me.picbox_INFO.Visible = True
                    Me.UltraButton_Cancel.Visible = False
                    Me.UltraButton_OK.Location = New System.Drawing.Point(169, 194)

                Case Enum_MessageBox.MSG_ERROR
                    Me.picbox_ERROR.Visible = True
                    Me.UltraButton_Cancel.Visible = False
                    Me.UltraButton_OK.Location = New System.Drawing.Point(169, 194)


                Case Enum_MessageBox.MSG_QUESTION
                    Me.picbox_QUESTION.Visible = True

            End Select

            ' Runs last, after the box kind is stored, so the colour choice in Display_GUI sees
            ' the right kind.
            Call Display_GUI()

        Catch ex As Exception
            ' On any failure the error is only logged under a fixed code, and the form may be left
            ' partly set up.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite( _
                        "741001" & vbCrLf & _
                        ex.ToString)
        End Try

    End Sub

    Private Sub frm_Pub_MESSAGEBOX_TIMER_END_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The countdown starts on Load rather than in the constructor, so no tick can close
            ' the form before it is shown.
            Me.Timer_End.Enabled = True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite( _
                        "741101" & vbCrLf & _
                        ex.ToString)
        End Try
    End Sub

    Private Sub frm_Pub_MESSAGEBOX_TIMER_END_Closing(sender As Object, e As EventArgs) Handles MyBase.Closing
        Try
            ' Stops the ticks once closing begins, so a late tick cannot set DialogResult again or
            ' end the program.
            Me.Timer_End.Enabled = False

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite( _
                        "741102" & vbCrLf & _
                        ex.ToString)
        End Try
    End Sub

    Private Sub frm_messagebox_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Setting DialogResult on a dialog closes it; Escape yields Cancel, unlike the Cancel
            ' button, which yields No.
            Me.DialogResult = DialogResult.Cancel
        End If
    End Sub

    ' Resize the text to fit in the label.
    Sub SetLabelFontToFit()
        Try

            Dim text_to_show As String
            Dim chars_fitted As Integer
            Dim lines_filled As Integer
            Dim string_format As New StringFormat
            Dim text_size As SizeF
            Dim font_size As Integer
            Dim max_width As Integer

            ' Make a Graphics object to measure the text.
            Using gr As Graphics = lbl_message.CreateGraphics()

            ' Tries bold sizes from 24 down to 8 and keeps the first whose wrapped height is below
            ' the label height. For example, if the text is 130 high at 24 against a 100-high
            ' label, sizes 23, 22 and so on are tried. If none fits, the label stays at size 8.
            For font_size = MaxFontSize To MinFontSize Step -1
                ' See how much text we can fit.
                lbl_message.Font = New Font(
                    lbl_message.Font.FontFamily,
                    font_size, FontStyle.Bold)

                ' See how much of the string will fit.
                max_width = lbl_message.Width
                ' The 1000 height bound lets the text wrap over as many lines as it needs, so the
                ' measured height covers the whole message.
                Dim label_size As New SizeF(max_width, 1000)
                string_format.Trimming = StringTrimming.Character
                text_size = gr.MeasureString(
                    lbl_message.Text, lbl_message.Font,
                    label_size, string_format,
                    chars_fitted, lines_filled)
                text_to_show = lbl_message.Text.Substring(0, chars_fitted)

                ' See if it is small enough to fit.
                If lbl_message.Height > text_size.Height Then Exit For
            Next font_size
            End Using

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite( _
                          "42023343523" & vbCrLf & _
                          ex.ToString)
        End Try
    End Sub ' SetLabelFontToFit

#Region "button_CONTROLS"

    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        ' Cancel reports No rather than Cancel, so callers can tell it apart from Escape and the
        ' timer's Cancel action.
        Me.DialogResult = Windows.Forms.DialogResult.No
    End Sub

    ''' <summary>
    ''' The GotFocus and LostFocus handlers swap between the focused and unfocused skin colours, and
    ''' only for the PC program type.
    ''' </summary>
    Private Sub UltraButton_OK_GotFocus(sender As Object, e As EventArgs) Handles UltraButton_OK.GotFocus
        If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            Me.UltraButton_OK.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColor_1
            Me.UltraButton_OK.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColor_2
            Me.UltraButton_OK.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColor
        End If
    End Sub

    Private Sub UltraButton_OK_LostFocus(sender As Object, e As EventArgs) Handles UltraButton_OK.LostFocus
        If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            Me.UltraButton_OK.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColorLostFocus_1
            Me.UltraButton_OK.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColorLostFocus_2
            Me.UltraButton_OK.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColorLostFocus
        End If
    End Sub

    Private Sub UltraButton_Cancel_GotFocus(sender As Object, e As EventArgs) Handles UltraButton_Cancel.GotFocus
        If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            Me.UltraButton_Cancel.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColor_1
            Me.UltraButton_Cancel.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColor_2
            Me.UltraButton_Cancel.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColor
        End If
    End Sub
    Private Sub UltraButton_Cancel_LostFocus(sender As Object, e As EventArgs) Handles UltraButton_Cancel.LostFocus
        If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
            Me.UltraButton_Cancel.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColorLostFocus_1
            Me.UltraButton_Cancel.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColorLostFocus_2
            Me.UltraButton_Cancel.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColorLostFocus
        End If
    End Sub

#End Region 'button_CONTROLS

#Region "Display_GUI"

    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.MsgBox_BackColor

            ' Skin BUTTONS ----------------------------------------------------------
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_Cancel.AcceptsFocus = True
                Me.UltraButton_OK.AcceptsFocus = True

                ' The handlers are called directly with Nothing to paint the starting unfocused
                ' colours; they do not read their arguments.
                Call UltraButton_Cancel_LostFocus(Nothing, Nothing)
                Call UltraButton_OK_LostFocus(Nothing, Nothing)

            Else
                Me.UltraButton_Cancel.AcceptsFocus = False
                Me.UltraButton_OK.AcceptsFocus = False
                ' When the buttons are not focusable, their look comes from the shared helper
                ' instead of the focus handlers.
                Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_OK)
                Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            End If

            ' Only an error box uses the error colour, on all three labels; info and question
            ' boxes share the info colour.
            If cur_enumMsgBox = Enum_MessageBox.MSG_ERROR Then
                Me.lbl_message.ForeColor = ObjSkin_FORMS.MsgBox_Error_ForeColor
                Me.lbl_stat_1.ForeColor = ObjSkin_FORMS.MsgBox_Error_ForeColor
                Me.lbl_counter.ForeColor = ObjSkin_FORMS.MsgBox_Error_ForeColor

            Else
                Me.lbl_message.ForeColor = ObjSkin_FORMS.MsgBox_Info_ForeColor
                Me.lbl_stat_1.ForeColor = ObjSkin_FORMS.MsgBox_Info_ForeColor
                Me.lbl_counter.ForeColor = ObjSkin_FORMS.MsgBox_Info_ForeColor

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite( _
                        "56433232" & vbCrLf & _
                        ex.ToString)
        End Try
    End Sub

#End Region 'Display_GUI

#Region "Variables"

    ''' <summary>
    ''' Bounds for the SetLabelFontToFit loop, in points, which is the default unit of the Font
    ''' constructor used there.
    ''' </summary>
    Dim MaxFontSize As Integer = 24
    Dim MinFontSize As Integer = 8
    Private cur_enumMsgBox As Enum_MessageBox
    Private cur_enum_FormClosingAction As Enum_FormClosingAction

    ''' <summary>
    ''' Ticks left before the closing action. Starting from 30, tick 1 shows 29 and tick 30 shows 0.
    ''' </summary>
    Private Counter_To_End As Integer = 30

#End Region 'Variables

#Region "TIMER_STUFF"

    Private Sub Timer_End_Tick(sender As Object, e As EventArgs) Handles Timer_End.Tick
        Try

            ' The action fires on the first tick that finds the counter at 0, which is tick 31.
            ' The decrement below still runs afterwards and shows -1.
            If Counter_To_End < 1 Then
                Select Case cur_enum_FormClosingAction

                    Case Enum_FormClosingAction.DIALOG_RESULT_OK
                        Me.DialogResult = DialogResult.OK
                    Case Enum_FormClosingAction.DIALOG_RESULT_CANCEL
                        Me.DialogResult = DialogResult.Cancel
                    ' End stops the whole program at once instead of just closing the dialog; any
                    ' action value not listed falls back to OK.
                    Case Enum_FormClosingAction.END_PROGRAM
                        End

                    Case Else
                        Me.DialogResult = DialogResult.OK
                End Select
            End If

            Counter_To_End -= 1
            ' The counter label is blank until the first tick fills it.
            Me.lbl_counter.Text = Counter_To_End.ToString

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite( _
                        "741131" & vbCrLf & _
                        ex.ToString)
        End Try
    End Sub

#End Region 'TIMER_STUFF

End Class
