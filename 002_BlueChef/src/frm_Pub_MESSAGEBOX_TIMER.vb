' Shows a message in a self-closing dialog whose text blinks between two theme colours. The
' constructor sets the text, picks a font size from its length and loads the colours through
' Display_GUI. Load then starts Timer_Close, and each tick switches the label colour. The eighth
' tick stops the timer and sets the close flag before DialogResult. Until that flag is set, the
' Closing handler cancels every close request, so the user cannot dismiss the message early.
Imports System.ComponentModel
Public Class frm_Pub_MESSAGEBOX_TIMER


#Region "Variables"

    Dim timer_counter As Integer = 0
    Dim color_flag As Boolean = False
    Dim flag_close As Boolean = False

    Dim Color1 As Color
    Dim Color2 As Color

#End Region

#Region "Form Events"
    Public Sub New(ByVal in_message As String)
        ' This call is required by the designer.
        Try
            InitializeComponent()
            Me.Text = "Blue Chef"
            lab_message.Text = in_message
            ' The cutoff is 38 characters: a 40-character message gets 20pt bold, while a
            ' 38-character one gets 32pt regular.
            If in_message.Length > 38 Then
                lab_message.Font = New System.Drawing.Font("Tahoma", 20, FontStyle.Bold)
            Else
                lab_message.Font = New System.Drawing.Font("Tahoma", 32, FontStyle.Regular)
            End If
            Display_GUI()
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1411000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_messageboxTimer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Timer_Close.Enabled = True
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1411001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_messageboxTimer_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        Try
            ' flag_close is only set on the eighth tick, so a close from the title bar or keyboard
            ' before then is cancelled.
            If Not flag_close Then
                e.Cancel = True
            End If
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1411002" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Display GUI"
    Private Sub Display_GUI()
        Try
            Me.BackColor = mod_GUI_FORMS.pub_color_Form_BackColor
            lab_message.ForeColor = mod_GUI_FORMS.pub_color_Form_MessageBox_Timer_ForeColor_1
            ' The label already starts in Color1, and the tick handler alternates between these
            ' two stored values.
            Color1 = mod_GUI_FORMS.pub_color_Form_MessageBox_Timer_ForeColor_1
            Color2 = mod_GUI_FORMS.pub_color_Form_MessageBox_Timer_ForeColor_2
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1411003" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Timer"

    Private Sub Timer_Close_Tick(sender As Object, e As EventArgs) Handles Timer_Close.Tick
        Try

            Me.Refresh()
            ' The first tick reapplies Color1, so the visible sequence is tick 1 Color1, tick 2
            ' Color2, tick 3 Color1, and so on.
            If Not color_flag Then
                lab_message.ForeColor = Color1
                color_flag = True
            Else
                lab_message.ForeColor = Color2
                color_flag = False
            End If
            lab_message.Refresh()
            timer_counter = timer_counter + 1
            ' On the eighth tick the label is left in Color2. flag_close must be true before
            ' DialogResult is assigned: assigning it to a modally shown form starts a close, and
            ' the Closing handler would otherwise cancel it.
            If timer_counter = 8 Then
                Timer_Close.Enabled = False
                flag_close = True
                Me.DialogResult = Windows.Forms.DialogResult.OK

            End If

        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1411004" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region


End Class
