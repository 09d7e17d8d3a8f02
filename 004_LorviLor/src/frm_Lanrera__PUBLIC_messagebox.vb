' A message dialog shows text, an icon picked by message kind, and OK/Cancel buttons, and the
' caller reads the answer from DialogResult. The constructor sets the button captions and the
' message, shrinks the label font until the text fits, then shows the icon and arranges the
' buttons by kind. Display_GUI then applies colours. For program type XNO the buttons accept focus
' and swap colours through their focus handlers; otherwise focus is turned off and a shared button
' styling routine is used.
Imports Infragistics.Win.Misc
Imports System.Drawing.Color
Public Class frm_Lanrera__PUBLIC_messagebox

    ''' <summary>
    ''' Upper and lower bounds of the font-size search in SetLabelFontToFit; if the text does not
    ''' fit even at MinFontSize, the label keeps that smallest size.
    ''' </summary>
    Dim MaxFontSize As Integer = 24
    Dim MinFontSize As Integer = 8
    ''' <param name="in_message">tekst za prikaz</param>
    ''' <param name="enumMsgBox">Enum_MessageBox</param>
    Public Sub New(ByVal in_message As String, ByVal enumMsgBox As Enum_MessageBox)

        Try
            InitializeComponent()

            Me.Text = "Blue POS - Lanrera"

            UltraButton_OK.Text = str_Lanrera_Btn_PRIHVATI
            UltraButton_Cancel.Text = str_Lanrera_Btn_ODUSTANI


            lbl_message.Text = in_message
            ' Must run after the message is assigned, because it measures lbl_message.Text.
            SetLabelFontToFit()

            ' OK gets the initial focus only for XNO; Display_GUI turns button focus off for other
            ' program types.
            If PubVar_varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM1 = Enum_PROGRAM_TYPE.XNO Then
                ''u slucaju XNO
                UltraButton_OK.Focus()
                UltraButton_OK.Select()
            End If

            Select Case enumMsgBox
                Case Enum_MessageBox.MSG_INFO
                    picbox_INFO.Visible = True
                    'center
                    UltraButton_Cancel.Visible = False
                    ' With Cancel hidden, OK moves to fixed coordinates, so these values must
                    ' follow any change to the designer layout of the form.
                    UltraButton_OK.Location = New Point(165, 130)
                Case Enum_MessageBox.MSG_ERROR
                    picbox_ERROR.Visible = True
                    'center
                    UltraButton_Cancel.Visible = False
                    UltraButton_OK.Location = New Point(165, 130)
                ' Both buttons stay in their designer positions; Cancel here returns No, not
                ' Cancel.
                Case Enum_MessageBox.MSG_QUESTION
                    picbox_QUESTION.Visible = True
            End Select

            Display_GUI()

        Catch ex As Exception
            ' On failure the error is only logged and the form may be shown half set up.
            mod_public.mod_log_ErrorFileWrite("741001" & vbNewLine & ex.ToString)

        End Try
    End Sub
    Private Sub frm_messagebox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape yields Cancel while the Cancel button yields No, so callers can tell the two
        ' apart.
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Public Sub SetLabelFontToFit()

        Try
            'Graphics object is used to render text.
            Dim objectName As StringFormat = New StringFormat()
            Dim objSize As SizeF
            Dim linesFilled As Integer
            Dim charsFitted As Integer
            Dim fittedString As String

            Using labelGraphics As Graphics = Me.lbl_message.CreateGraphics()
                ' Sizes run from 24 down to 8, one point at a time, each as a new bold font
                ' measured with word wrapping at the label width. For example, if the text
                ' measures 150 high at 24 on a 120-high label, size 23 is tried next, and the loop
                ' stops at the first size that fits.
                For fontSizeCurrent As Integer = MaxFontSize To MinFontSize Step -1
                    Dim previousFont As Font = Me.lbl_message.Font
                    Me.lbl_message.Font = New Font(previousFont.FontFamily, fontSizeCurrent, FontStyle.Bold)
                    ' The font being replaced is disposed on every pass except the first, when it
                    ' is still the designer's font.
                    If fontSizeCurrent < MaxFontSize Then previousFont.Dispose()

                    Dim mySize As New SizeF(lbl_message.Width, 1000.0F)
                    objectName.Trimming = StringTrimming.Character
                    objSize = labelGraphics.MeasureString(Me.lbl_message.Text, Me.lbl_message.Font, mySize, objectName, charsFitted, linesFilled)
                    fittedString = Me.lbl_message.Text.Substring(0, charsFitted)

                    ' The comparison is strict, so text exactly as tall as the label does not
                    ' count as fitting.
                    If Me.lbl_message.Height > objSize.Height Then
                        Exit Sub
                    End If
                Next
            End Using
        Catch ex As Exception
            mod_public.mod_log_ErrorFileWrite("42023343523" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''OnClickButton
    Private Sub UltraButton_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click
        ' Setting DialogResult closes a dialog opened with ShowDialog and returns this value to
        ' the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.No
    End Sub
    Private Sub UltraButton_OK_GotFocus(sender As Object, e As EventArgs) Handles UltraButton_OK.GotFocus
        If PubVar_varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM1 = Enum_PROGRAM_TYPE.XNO Then
            ' Focused colours; the matching LostFocus handler restores the unfocused set.
            UltraButton_OK.Appearance.BackColor = Gainsboro
            UltraButton_OK.Appearance.BackColor2 = FromArgb(36, 67, 92)
            UltraButton_OK.Appearance.ForeColor = Black
        End If
    End Sub
    Private Sub UltraButton_OK_LostFocus(sender As Object, e As EventArgs) Handles UltraButton_OK.LostFocus
        If PubVar_varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM1 = Enum_PROGRAM_TYPE.XNO Then
            UltraButton_OK.Appearance.BackColor = FromArgb(36, 67, 92)
            UltraButton_OK.Appearance.BackColor2 = Black
            UltraButton_OK.Appearance.ForeColor = FromArgb(123, 167, 203)
        End If
    End Sub
    Private Sub UltraButton_Cancel_GotFocus(sender As Object, e As EventArgs) Handles UltraButton_Cancel.GotFocus
        If PubVar_varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM1 = Enum_PROGRAM_TYPE.XNO Then
            UltraButton_Cancel.Appearance.BackColor = Gainsboro
            UltraButton_Cancel.Appearance.BackColor2 = FromArgb(36, 67, 92)
            UltraButton_Cancel.Appearance.ForeColor = Black
        End If
    End Sub
    Private Sub UltraButton_Cancel_LostFocus(sender As Object, e As EventArgs) Handles UltraButton_Cancel.LostFocus
        If PubVar_varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM1 = Enum_PROGRAM_TYPE.XNO Then
            UltraButton_Cancel.Appearance.BackColor = FromArgb(36, 67, 92)
            UltraButton_Cancel.Appearance.BackColor2 = Black
            UltraButton_Cancel.Appearance.ForeColor = FromArgb(123, 167, 203)
        End If
    End Sub
    Private Sub Display_GUI()
        Try
            Me.BackColor = Black
            Me.lbl_message.ForeColor = [Gold]

            If PubVar_varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM1 = Enum_PROGRAM_TYPE.XNO Then
                UltraButton_Cancel.AcceptsFocus = True
                UltraButton_OK.AcceptsFocus = True

                ' The handlers ignore their arguments, so they are called directly to give both
                ' buttons their unfocused colours at start.
                UltraButton_Cancel_LostFocus(Nothing, Nothing)
                UltraButton_OK_LostFocus(Nothing, Nothing)

            Else
                UltraButton_Cancel.AcceptsFocus = False
                UltraButton_OK.AcceptsFocus = False

                ' Non-XNO buttons take their look from the shared GUI module instead of the focus
                ' handlers.
                mod_gui.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
                mod_gui.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            End If
        Catch ex As Exception
            mod_public.mod_log_ErrorFileWrite("56433232" & vbNewLine & ex.ToString)

        End Try
    End Sub
End Class
