' Shows a message with an icon and either OK alone or OK and Cancel, and reports the user's choice
' through DialogResult. The constructor fills the label, shrinks its font until the text fits,
' then picks the icon and button layout from the message kind. Last, it applies shared styling in
' Display_GUI. OK sets OK, the Cancel button sets No and Escape sets Cancel, so callers can tell
' the two ways out apart. Each method catches its own exceptions and writes them to the error log
' under a distinct code instead of throwing.
Option Explicit On

Imports Blue_Chef.mod_GUI_FORMS
Imports Blue_Chef.mod_LOG
Imports Blue_Chef.mod_ENUMS

Public Class frm_Pub_MESSAGEBOX

    ' DECLARATIONS ------------------------------------------------------------------

    Dim MaxFontSize As Integer = 24
    Dim MinFontSize As Integer = 8

    ' METHODS -----------------------------------------------------------------------
    Public Sub New(ByVal in_message As String, ByVal enumMsgBox As mod_ENUMS.Enum_MessageBox)

        ' An exception here is only logged, so the caller still gets a form, possibly only partly
        ' set up.
        Try

            InitializeComponent()

            ' Window properties
            Me.Text = "Blue Chef"

            ' TextBox properties
            Me.lbl_message.Text = in_message

            ' Set font size to fit into lable box
            SetLabelFontToFit()

            ' Bitmap handle
            Select Case enumMsgBox
                ' Info and error messages only need acknowledging, so Cancel is hidden and OK is
                ' moved to a fixed spot; a question keeps both buttons where the designer placed
                ' them.
                Case mod_ENUMS.Enum_MessageBox.MSG_INFO
                    Me.picbox_INFO.Visible = True
                    Me.UltraButton_Cancel.Visible = False
                    Me.UltraButton_OK.Location = New Point(165, 130)
                Case mod_ENUMS.Enum_MessageBox.MSG_ERROR
                    Me.picbox_ERROR.Visible = True
                    Me.UltraButton_Cancel.Visible = False
                    Me.UltraButton_OK.Location = New Point(165, 130)
                Case mod_ENUMS.Enum_MessageBox.MSG_QUESTION
                    Me.picbox_QUESTION.Visible = True
            End Select

            Me.Display_GUI()

        Catch ex As Exception
            mod_log_ErrorFileWrite("1410000" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ' ACTIONS -----------------------------------------------------------------------

    Private Sub frm_messagebox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            ' Key pressed ESC
            If e.KeyCode = Keys.Escape Then
                ' Escape yields Cancel, which differs from the No returned by the Cancel button.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("1410001" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Tries sizes from MaxFontSize down to MinFontSize and keeps the first whose wrapped text is
    ''' shorter than the label; if none fits, the label is left at MinFontSize. Example: for a label
    ''' 100 high, with text measuring over 100 at sizes 24 to 19 and 95 at 18, the loop stops at 18.
    ''' </summary>
    Public Sub SetLabelFontToFit()

        Dim iFontSize As Integer

        Dim iLinesFilled As Integer
        Dim iCharsFitted As Integer
        Dim sTextThatFits As String
        Dim oStringFormat As New StringFormat
        Dim oStringBounds As SizeF
        Dim oGraphics As Graphics = Nothing
        Dim oOldFont As Font

        Try

            oGraphics = Me.lbl_message.CreateGraphics()

            For iFontSize = Me.MaxFontSize To Me.MinFontSize Step -1

                ' Setup the label font.
                oOldFont = If(iFontSize < Me.MaxFontSize, Me.lbl_message.Font, Nothing)
                Me.lbl_message.Font = New Font(Me.lbl_message.Font.FontFamily, CSng(iFontSize), FontStyle.Bold)
                If oOldFont IsNot Nothing Then oOldFont.Dispose()

                ' Figure out the zone that the string and font will fit in.
                Dim oLayoutArea As New SizeF(CSng(Me.lbl_message.Width), 1000.0F)

                oStringFormat.Trimming = StringTrimming.Character

                ' See how many character we could fit into that layout area
                oStringBounds = oGraphics.MeasureString(Me.lbl_message.Text, Me.lbl_message.Font, oLayoutArea, oStringFormat, iCharsFitted, iLinesFilled)

                ' See how many characters we CAN fit
                sTextThatFits = Me.lbl_message.Text.Substring(0, iCharsFitted)

                ' Check the height of our lable
                If Me.lbl_message.Height > oStringBounds.Height Then
                    Exit For
                End If

            Next iFontSize

        Catch ex As Exception
            mod_log_ErrorFileWrite("1410002" & vbNewLine & ex.ToString)
        Finally
            ' The Graphics created for measuring is released even when measuring throws.
            If oGraphics IsNot Nothing Then oGraphics.Dispose()
        End Try

    End Sub

    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click

        Try

            ' Return dialog result
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            mod_log_ErrorFileWrite("1410003" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click

        Try

            ' Return dialog result
            Me.DialogResult = Windows.Forms.DialogResult.No

        Catch ex As Exception
            mod_log_ErrorFileWrite("1410004" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Applies the application-wide form colour and the shared label and button styles after the
    ''' constructor has sized the label font and chosen the layout.
    ''' </summary>
    Private Sub Display_GUI()

        Try

            ' WINDOW
            Me.BackColor = pub_color_Form_BackColor

            ' LABEL
            SET_GUI_FORM_LABEL_MAIN(Me.lbl_message)

            Me.UltraButton_Cancel.AcceptsFocus = False
            Me.UltraButton_OK.AcceptsFocus = False

            ' BUTTONS
            SET_GUI_FORM_ULTRA_BUTTON(Me.UltraButton_OK)
            SET_GUI_FORM_ULTRA_BUTTON(Me.UltraButton_Cancel)

        Catch ex As Exception
            mod_log_ErrorFileWrite("1410005" & vbNewLine & ex.ToString)
        End Try

    End Sub

End Class
