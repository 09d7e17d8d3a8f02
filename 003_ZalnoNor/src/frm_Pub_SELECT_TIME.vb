' A modal dialog for picking an hour and minute, pre-filled by the caller through SetData and
' confirmed by F9 or the OK button, which copy the two text boxes into var_Selected_HOUR and
' var_Selected_MINUTE and close with DialogResult.OK. The expected order is New, then SetData,
' then ShowDialog, then reading the two fields when the result is OK. Escape or Cancel closes with
' DialogResult.Cancel. Display_GUI switches between a keyboard layout with F-option labels and a
' touch layout with plus/minus and OK/Cancel buttons. The text-box handlers block letters and
' force each box back into 0-23 or 0-59 when focus leaves it.
Imports Infragistics.Win.UltraWinSchedule
Imports System.ComponentModel
Imports Infragistics.Win.Misc
Public Class frm_Pub_SELECT_TIME

    ''' <summary>
    ''' Hour result for the caller. It keeps its previous value when the text box cannot be
    ''' converted, so it is 0 only on the first confirmation.
    ''' </summary>
    Public var_Selected_HOUR As Integer = 0
    ''' <summary>
    ''' Minute result for the caller, with the same fallback as the hour field.
    ''' </summary>
    Public var_Selected_MINUTE As Integer = 0

    ''' <summary>
    ''' InitializeComponent must run first, because the two calls after it set properties on
    ''' designer-created controls. SetAllStaticStrings clears the text boxes, so SetData has to be
    ''' called after construction for any pre-fill to stay.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        Try

            InitializeComponent()
            Display_GUI()
            SetAllStaticStrings()

        Catch exception As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300800200" & vbCrLf & exception.ToString)
        End Try


        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' The form sees these keys while a text box has focus only if KeyPreview is enabled. Setting
    ''' DialogResult on a form shown with ShowDialog closes it, so Escape cancels the dialog and F9
    ''' confirms it.
    ''' </summary>
    Private Sub frm_PUBLIC_Select_Day_WithTime_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F10 Then
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.F9 Then
                Call StartOption_NASTAVAK()
            End If
        Catch exception As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300800202" & vbCrLf & exception.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the caption and label texts from shared string variables and blanks the data labels
    ''' and text boxes until SetData fills them.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            Me.Text = str_frmQueryTime_F_options_Caption

            lbl_main.Text = str_frmQueryTime_F_options_LblMain
            lbl_queryDescription.Text = ""
            lbl_stat1.Text = ""
            lbl_date.Text = ""
            txt_hour.Text = ""
            txt_minute.Text = ""

            lab_F_options_1.Text = str_frmQueryTime_F_options_1
            lab_F_options_2.Text = str_frmQueryTime_F_options_2

        Catch exception As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300800203" & vbCrLf & exception.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The integers are assigned directly to Text through implicit conversion. No range check
    ''' happens here, so an out-of-range value stays in the box until its Validating event runs or
    ''' StartOption_NASTAVAK resets it to 0.
    ''' </summary>
    Public Sub SetData(ByVal DescriptionText As String, ByVal StatText As String, ByVal curDate As String, ByVal cur_hour As Integer, ByVal cur_min As Integer)
        Try
            Me.lbl_queryDescription.Text = DescriptionText
            Me.lbl_stat1.Text = StatText
            Me.lbl_date.Text = curDate
            Me.txt_hour.Text = cur_hour
            Me.txt_minute.Text = cur_min

        Catch exception As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300800204" & vbCrLf & exception.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared skin to every control, then picks one of two layouts from the licence
    ''' program type.
    ''' </summary>
    Public Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            'LABELS
            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_queryDescription)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_date)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_2)

            'TEXTBOXES
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_hour)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_minute)

            'BUTTONS
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Hour_PLUS)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Hour_MINUS)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Minute_PLUS)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Minute_MINUS)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)


            'obradi prikaze ovisno da li je PC ili TOUCH verzija
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                ' In PC mode the user works by keyboard, so the touch buttons are hidden and the
                ' F-option labels are shown instead.
                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_Hour_PLUS.Visible = False
                Me.UltraButton_Hour_MINUS.Visible = False
                Me.UltraButton_Minute_PLUS.Visible = False
                Me.UltraButton_Minute_MINUS.Visible = False
                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True
            Else

                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_Hour_PLUS.Visible = True
                Me.UltraButton_Hour_MINUS.Visible = True
                Me.UltraButton_Minute_PLUS.Visible = True
                Me.UltraButton_Minute_MINUS.Visible = True
                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False
            End If


        Catch exception As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300800205" & vbCrLf & exception.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Conversion failures are swallowed separately for each box, so one bad box does not stop the
    ''' other from being read. The range checks then reset, rather than clamp, out-of-range values:
    ''' hour 25 becomes 0, not 23.
    ''' </summary>
    Public Sub StartOption_NASTAVAK()
        Try

            Try
                var_Selected_HOUR = CInt(Me.txt_hour.Text)
            Catch exception1 As Exception

            End Try
            Try
                var_Selected_MINUTE = CInt(Me.txt_minute.Text)
            Catch exception1 As Exception

            End Try

            ' A negative hour such as -3 also falls back to 0.
            If var_Selected_HOUR > 23 Or var_Selected_HOUR < 0 Then
                var_Selected_HOUR = 0
            End If

            If var_Selected_MINUTE > 59 Or var_Selected_MINUTE < 0 Then
                var_Selected_MINUTE = 0
            End If

            ' This is what ends the dialog with a confirmed time.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch exception As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300800207" & vbCrLf & exception.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' One handler serves all four spin buttons and dispatches on the control Name string. If a
    ''' button is renamed, it matches no Case and its click does nothing.
    ''' </summary>
    Private Sub UltraButton_PLUS_MINUS_Click(sender As Object, e As EventArgs) Handles UltraButton_Minute_PLUS.Click, UltraButton_Minute_MINUS.Click, UltraButton_Hour_PLUS.Click, UltraButton_Hour_MINUS.Click
        Try

            Dim cur_btn As UltraButton = CType(sender, UltraButton)
            Dim tmVal As Integer = 0

            Select Case cur_btn.Name
                Case "UltraButton_Hour_PLUS"
                    ' CInt throws on an empty box. The outer Catch then logs the error and the
                    ' text stays unchanged.
                    tmVal = CInt(Me.txt_hour.Text)
                    tmVal = tmVal + 1
                    ' Values wrap around: 23 plus one gives 0 here, and 0 minus one gives 23 in
                    ' the next case.
                    If tmVal > 23 Then
                        tmVal = 0
                    End If
                    Me.txt_hour.Text = tmVal
                    ' Focus is returned to the edited box, so its GotFocus styling is applied
                    ' after each tap.
                    Me.txt_hour.Select()
                    Me.txt_hour.Focus()

                Case "UltraButton_Hour_MINUS"
                    tmVal = CInt(Me.txt_hour.Text)
                    tmVal = tmVal - 1
                    If tmVal < 0 Then
                        tmVal = 23
                    End If
                    Me.txt_hour.Text = tmVal
                    Me.txt_hour.Select()
                    Me.txt_hour.Focus()

                Case "UltraButton_Minute_PLUS"
                    tmVal = CInt(Me.txt_minute.Text)
                    tmVal = tmVal + 1
                    ' Minutes wrap the same way: 59 plus one gives 0, and 0 minus one gives 59
                    ' below.
                    If tmVal > 59 Then
                        tmVal = 0
                    End If
                    Me.txt_minute.Text = tmVal
                    Me.txt_minute.Select()
                    Me.txt_minute.Focus()
                Case "UltraButton_Minute_MINUS"
                    tmVal = CInt(Me.txt_minute.Text)
                    tmVal = tmVal - 1
                    If tmVal < 0 Then
                        tmVal = 59
                    End If
                    Me.txt_minute.Text = tmVal
                    Me.txt_minute.Select()
                    Me.txt_minute.Focus()
            End Select


        Catch exception As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300800208" & vbCrLf & exception.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' The touch-mode OK button uses the same confirmation path as F9.
    ''' </summary>
    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click
        Try


            StartOption_NASTAVAK()

        Catch exception As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300800209" & vbCrLf & exception.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try

            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch exception As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300800210" & vbCrLf & exception.ToString)
        End Try
    End Sub


#Region "txt_minute_hour"
    ''' <summary>
    ''' Enter and Down move forward, and Up moves backward, through tab-stop controls, wrapping past
    ''' the ends. Leaving a box this way raises its Validating event.
    ''' </summary>
    Private Sub txt_All_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_minute.KeyDown, txt_hour.KeyDown
        Try

            Dim cur_textbox As TextBox = CType(sender, TextBox)

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                '  MOVE NEXT
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

            ElseIf e.KeyCode = Keys.Up Then
                '  MOVE PREVIOUS
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If

        Catch exception As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300800211" & vbCrLf & exception.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' These two handlers only switch the box's shared focused or unfocused styling.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(sender As Object, e As EventArgs) Handles txt_minute.GotFocus, txt_hour.GotFocus
        Try

            Dim cur_txtBox As TextBox = CType(sender, TextBox)
            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(cur_txtBox)

        Catch exception As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300800212" & vbCrLf & exception.ToString)
        End Try
    End Sub
    Private Sub txt_ALL_LostFocus(sender As Object, e As EventArgs) Handles txt_minute.LostFocus, txt_hour.LostFocus
        Try

            Dim cur_txtBox As TextBox = CType(sender, TextBox)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(cur_txtBox)

        Catch exception As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300800213" & vbCrLf & exception.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only letters are rejected. Digits, signs, spaces and punctuation can still be typed, so
    ''' Validating is what keeps the value numeric.
    ''' </summary>
    Private Sub txt_ALL_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_minute.KeyPress, txt_hour.KeyPress
        Try

            Dim cur_txtBox As TextBox = CType(sender, TextBox)

            If Char.IsLetter(e.KeyChar) Then
                e.Handled = True
            End If
        Catch exception As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300800214" & vbCrLf & exception.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' This runs when focus leaves either box. It never sets e.Cancel, so focus always moves on,
    ''' and the box is rewritten with a normalized integer instead.
    ''' </summary>
    Private Sub txt_ALL_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_hour.Validating, txt_minute.Validating
        Try

            Dim cur_textbox As TextBox = CType(sender, TextBox)
            Dim selVal As Integer = 0
            Try
                ' Unconvertible text leaves selVal at 0, so an empty box or a lone "-" is written
                ' back as "0".
                selVal = CInt(cur_textbox.Text)
            Catch ex As Exception

            End Try

            ' Branches on the control Name, so each box gets its own upper bound. For example, 45
            ' typed in txt_hour is out of range and becomes 0, while in txt_minute it stays 45.
            Select Case cur_textbox.Name
                Case "txt_hour"
                    'provjeru od 0 - 23
                    If selVal > 23 Or selVal < 0 Then
                        selVal = 0
                    End If
                Case "txt_minute"
                    'provjeru od 0 - 59
                    If selVal > 59 Or selVal < 0 Then
                        selVal = 0
                    End If
            End Select

            ' Writing the value back also normalizes the text, so "07" is shown as "7".
            cur_textbox.Text = selVal

        Catch exception As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("300800215" & vbCrLf & exception.ToString)
        End Try
    End Sub

#End Region


End Class
