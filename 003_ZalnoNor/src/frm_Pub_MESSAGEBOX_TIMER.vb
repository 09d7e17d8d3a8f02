''' <summary>
''' Shows a self-closing notice that blinks its text and then closes itself with OK. The constructor
''' sets the text, picks a font size from the message length and stores the two blink colours for
''' the message kind. Load enables Timer_Close, and each tick swaps the label between Color1 and
''' Color2. The sixth tick stops the timer, sets flag_close and sets DialogResult. Closing cancels
''' every close request until flag_close is set, so the user cannot dismiss the notice early.
''' </summary>
Public Class frm_Pub_MESSAGEBOX_TIMER
    Dim timer_counter As Integer = 0
    Dim color_flag As Boolean = False
    Dim flag_close As Boolean = False
    Dim cur_enumMsgBox As mod_CONSTANTS.Enum_MessageBox


    Dim Color1 As Color
    Dim Color2 As Color

    Sub New(ByVal in_message As String, ByVal in_enumMsgBox As mod_CONSTANTS.Enum_MessageBox)

        InitializeComponent()
        Me.cur_enumMsgBox = in_enumMsgBox
        lab_message.Text = in_message

        ' Messages over 38 characters get 20pt bold, shorter ones get 32pt regular; a 40-character
        ' message gets 20pt bold, while a 38-character one gets 32pt.
        If in_message.Length > 38 Then
            lab_message.Font = New Font("Tahoma", 20, FontStyle.Bold)

        Else
            lab_message.Font = New Font("Tahoma", 32, FontStyle.Regular)
        End If

        Call Display_GUI()
    End Sub

    Private Sub frm_messageboxTimer_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Text = str_frmMessageBoxTimer_Caption
        Me.Timer_Close.Enabled = True
    End Sub

    ''' <summary>
    ''' Only the timer's own close gets through; any other attempt, such as the window close box, is
    ''' cancelled.
    ''' </summary>
    Private Sub frm_messageboxTimer_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If flag_close Then
            'ok - ovo je internal close
        Else
            e.Cancel = True 'cancel close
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

            Me.BackColor = ObjSkin_FORMS.MsgBox_Timer_BackColor

            If Me.cur_enumMsgBox = Enum_MessageBox.MSG_ERROR Then
                Me.lab_message.ForeColor = ObjSkin_FORMS.MsgBox_Timer_Error_ForeColor_1
                ' Color1 matches the starting text colour, so the first tick sets the same colour
                ' and the visible blinking starts on the second tick.
                Me.Color1 = ObjSkin_FORMS.MsgBox_Timer_Error_ForeColor_1
                Me.Color2 = ObjSkin_FORMS.MsgBox_Timer_Error_ForeColor_2
            Else
                Me.lab_message.ForeColor = ObjSkin_FORMS.MsgBox_Timer_Info_ForeColor_1
                Me.Color1 = ObjSkin_FORMS.MsgBox_Timer_Info_ForeColor_1
                Me.Color2 = ObjSkin_FORMS.MsgBox_Timer_Info_ForeColor_2
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("56433232" + vbNewLine + ex.ToString)
            Exit Sub
        End Try


    End Sub
    Private Sub Timer_Close_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer_Close.Tick
        Try


            ' Repainting on each tick makes each colour change show at once.
            Me.Refresh()

            If color_flag = False Then
                lab_message.ForeColor = Color1
                color_flag = True
            Else
                lab_message.ForeColor = Color2
                color_flag = False
            End If
            lab_message.Refresh()

            timer_counter += 1
            ' Six ticks give three full colour cycles, so the notice stays open for six timer
            ' intervals.
            If timer_counter = 6 Then
                Timer_Close.Enabled = False
                ' flag_close must be set before DialogResult, because setting DialogResult closes
                ' the modal form and raises Closing, which would otherwise cancel the close.
                flag_close = True
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("742000" + vbNewLine + ex.ToString)
            Exit Sub
        End Try


    End Sub
End Class
