''' <summary>
''' A modal dialog for entering or editing one shift: its name and its start and end times, each
''' time kept as separate hour and minute text boxes. The caller passes an item and a mode to
''' SetData, shows the form, and reads varCurSmjena back after an OK result. The constructor styles
''' the controls and picks the input style from the program type: function-key hint labels on PC,
''' touch buttons (plus/minus, up/down, keyboard, OK, Cancel) otherwise. Validating and the
''' plus/minus buttons keep hours in 0..23 and minutes in 0..59. OK builds a new item and either
''' updates or inserts it through the database object, depending on the mode SetData stored.
''' </summary>
Public Class frm_Osnovno_SMJENE_Item
    '  VARIABLES
    Public varCurSmjena As cls_osn_SMJENA_Item
    ''' <summary>
    ''' Set only by SetData and read only by OK. It picks update (VIEW_EDIT) or insert (VIEW_NEW).
    ''' Any other mode writes nothing to the database, but OK still closes the dialog with an OK
    ''' result.
    ''' </summary>
    Private enum_FormMode As Enum_DialogMode

    '  Events
    Public Sub New()
        ' Styling runs before the strings are set. A failure in either is only logged, so the form
        ' is still constructed.
        Try
            ' Calling InitializeComponent is required by the Windows Form Designer.
            InitializeComponent()
            ' Init 
            Call Display_GUI()
            Call SetAllStaticStrings()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4005564000" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Escape always cancels. F9 saves exactly as the OK button does. F10 and F11 open the shared
    ''' calculator and calendar dialogs. On PC these keys stand in for the hidden touch buttons.
    ''' </summary>
    Private Sub frm_Osn_Smjene_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                ' Cancel mode always
                Me.DialogResult = DialogResult.Cancel

            ElseIf e.KeyCode = Keys.F10 Then
                ' Kalkulator
                Call memFrm_Calculator.ShowDialog()

            ElseIf e.KeyCode = Keys.F11 Then
                ' Kalendar
                Call memFrm_Calendar.ShowDialog()

            ElseIf e.KeyCode = Keys.F9 Then
                ' The OK handler ignores its arguments, so passing Nothing is enough to run the
                ' same save path.
                Call UltraButton_OK_Click(Nothing, Nothing)

            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4005564001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '  Functions
    Public Sub SetAllStaticStrings()
        Try
            ' The same header text is used for both the window title and the headline label.
            Me.Text = str_frmSmjena_Header
            lbl_header.Text = str_frmSmjena_Header

            lbl_Stat1.Text = str_frmSmjena_LblStat_1
            lbl_Stat2.Text = str_frmSmjena_LblStat_2
            lbl_Stat3.Text = str_frmSmjena_LblStat_3

            lab_F_options1.Text = str_frmSmjena_F_options_1
            lab_F_options2.Text = str_frmSmjena_F_options_2
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4005564002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Must be called before the form is shown, because OK depends on both fields set here. Hours
    ''' and minutes are written without padding, so a 7:05 start shows as "7" and "5".
    ''' </summary>
    Public Sub SetData(ByVal in_Obj As cls_osn_SMJENA_Item, ByVal ViewInfo As Enum_DialogMode)
        Try
            ' Subject object reseting
            varCurSmjena = in_Obj
            ' The mode is stored even when in_Obj is Nothing, which is how a new shift gets
            ' VIEW_NEW with default boxes.
            enum_FormMode = ViewInfo

            If in_Obj Is Nothing Then
                ' No item means the boxes get the defaults: empty name, 9:00 to 14:00.
                Call ResetAllTextBoxesAndlabels()
            Else
                txt_naziv.Text = varCurSmjena.Naziv

                ' Only the hour and minute of the stored DateTime are shown. Its date part is
                ' dropped here and replaced by a fixed date in OK.
                txt_Start_hour.Text = varCurSmjena.Vrijeme_Start.Hour
                txt_Start_minute.Text = varCurSmjena.Vrijeme_Start.Minute

                txt_End_hour.Text = varCurSmjena.Vrijeme_End.Hour
                txt_End_minute.Text = varCurSmjena.Vrijeme_End.Minute

            End If
        Catch ex As Exception
            ' Unlike the other handlers, a failure here is shown to the user as well as logged,
            ' because the boxes may be left partly filled.
            Dim frmMSG As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frmMSG.ShowDialog()

            Call mod_log_ErrorFileWrite("4005564003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub ResetAllTextBoxesAndlabels()
        Try
            txt_naziv.Text = ""

            txt_Start_hour.Text = "9"
            txt_Start_minute.Text = "0"

            txt_End_hour.Text = "14"
            txt_End_minute.Text = "0"
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4005564004" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the shared skin to every label, box and button. The program type then decides which
    ''' controls are visible.
    ''' </summary>
    Private Sub Display_GUI()

        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_header)

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat2)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat3)

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_separator_start)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_separator_end)

            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_Start_hour)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_Start_minute)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_End_hour)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_End_minute)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options2)
            ' Dugmici 
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Start_Hour_PLUS)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Start_Hour_MINUS)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Start_Minute_PLUS)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Start_Minute_MINUS)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_End_Hour_PLUS)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_End_Hour_MINUS)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_End_Minute_PLUS)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_End_Minute_MINUS)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)


            '---------------------------------------------------------------------------------------------------------------------------------------------
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' Dugmici 
                UltraButton_Start_Hour_PLUS.Visible = False
                ' On PC every touch button is hidden and only the F-key hint labels show. Keyboard
                ' keys (Enter, arrows, F9, Escape) are then the only way to move around and to
                ' confirm or cancel.
                UltraButton_Start_Hour_MINUS.Visible = False

                UltraButton_Start_Minute_PLUS.Visible = False
                UltraButton_Start_Minute_MINUS.Visible = False

                UltraButton_End_Hour_PLUS.Visible = False
                UltraButton_End_Hour_MINUS.Visible = False

                UltraButton_End_Minute_PLUS.Visible = False
                UltraButton_End_Minute_MINUS.Visible = False

                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                ' The keyboard button starts hidden on every platform. On non-PC, GotFocus shows
                ' it again only while the name box has focus.
                UltraButton_Keyboard.Visible = False

                UltraButton_down.Visible = False
                UltraButton_up.Visible = False

                lab_F_options1.Visible = True
                lab_F_options2.Visible = True

            Else
                ' Dugmici 
                UltraButton_Start_Hour_PLUS.Visible = True
                ' On touch installs the buttons show and the F-key labels are hidden, since there
                ' may be no physical function keys.
                UltraButton_Start_Hour_MINUS.Visible = True

                UltraButton_Start_Minute_PLUS.Visible = True
                UltraButton_Start_Minute_MINUS.Visible = True

                UltraButton_End_Hour_PLUS.Visible = True
                UltraButton_End_Hour_MINUS.Visible = True

                UltraButton_End_Minute_PLUS.Visible = True
                UltraButton_End_Minute_MINUS.Visible = True

                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_Keyboard.Visible = True

                UltraButton_down.Visible = True
                UltraButton_up.Visible = True

                lab_F_options1.Visible = False
                lab_F_options2.Visible = False

            End If
            '---------------------------------------------------------------------------------------------------------------------------------------------

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4005564005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '  TEXT BOX
    Private Sub txt_All_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txt_naziv.KeyDown, txt_Start_hour.KeyDown, txt_Start_minute.KeyDown, txt_End_hour.KeyDown, txt_End_minute.KeyDown
        Try
            Dim txt As TextBox = CType(sender, TextBox)

            ' Enter or Down moves forward and Up moves backward through tab stops, including
            ' nested controls, wrapping at the ends. Moving focus out of a time box triggers its
            ' Validating.
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

            ElseIf e.KeyCode = Keys.Up Then
                Call Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4005564006" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Wired only to the name box's Click, but the keyboard button also calls it with the active
    ''' box. Only "txt_naziv" is handled, so calls for the time boxes do nothing. On PC it returns
    ''' at once.
    ''' </summary>
    Private Sub txt_ALL_Click(sender As Object, e As EventArgs) Handles txt_naziv.Click
        Try
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Exit Sub
            End If

            Dim txt As TextBox = CType(sender, TextBox)

            Select Case txt.Name
                Case "txt_naziv"
                    ' OTVORI TASTATURU
                    Call memFrm_Touch_Keyboard_FULL.SetData(txt_naziv.Text,
                                                            txt_naziv.MaxLength,
                                                            str_frmSmjena_Keyboard_NAME)

                    ' The shared full keyboard is preloaded with the current text and the box's
                    ' MaxLength, so it cannot return a longer name.
                    Call memFrm_Touch_Keyboard_FULL.ShowDialog()

                    ' The name is replaced only when the keyboard closes with OK. A cancelled
                    ' keyboard leaves the text untouched.
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_naziv.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If

                    ' Focus goes back to the name box, so GotFocus restyles it and keeps the
                    ' keyboard button visible.
                    txt_naziv.Select()
                    txt_naziv.Focus()

            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4005564007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_GotFocus(sender As Object, e As EventArgs) Handles txt_naziv.GotFocus, txt_Start_hour.GotFocus, txt_Start_minute.GotFocus, txt_End_hour.GotFocus, txt_End_minute.GotFocus
        Try
            Dim txt As TextBox = CType(sender, TextBox)
            ' Every box gets the focused style here, and LostFocus restores the normal one.
            Call SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(txt)

            Select Case txt.Name
                Case "txt_naziv"
                    ' On PC the keyboard button is left as Display_GUI set it (hidden). A time box
                    ' taking focus hides it again on any platform.
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                    Else
                        UltraButton_Keyboard.Visible = True
                    End If

                Case Else
                    UltraButton_Keyboard.Visible = False

            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4005564008" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub txt_ALL_LostFocus(sender As Object, e As EventArgs) Handles txt_naziv.LostFocus, txt_Start_hour.LostFocus, txt_Start_minute.LostFocus, txt_End_hour.LostFocus, txt_End_minute.LostFocus
        Try
            Dim txt As TextBox = CType(sender, TextBox)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4005564009" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Only letters are blocked. Digits and signs such as "-" or "." still get through and are
    ''' dealt with in Validating.
    ''' </summary>
    Private Sub txt_ALL_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Start_hour.KeyPress, txt_Start_minute.KeyPress, txt_End_hour.KeyPress, txt_End_minute.KeyPress
        Try
            If Char.IsLetter(e.KeyChar) Then
                e.Handled = True
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4005564010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Normalises a time box when focus leaves it. Any text CInt cannot parse, or any value out of
    ''' range, becomes 0. For example, hour "25" gives 0 and minute "-5" gives 0. e.Cancel is never
    ''' set, so focus always moves on.
    ''' </summary>
    Private Sub txt_ALL_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txt_Start_hour.Validating, txt_Start_minute.Validating, txt_End_hour.Validating, txt_End_minute.Validating
        Dim IntValue As Integer = 0
        Try
            Dim txt As TextBox = CType(sender, TextBox)

            Try
                ' A parse failure is swallowed on purpose, leaving IntValue at 0. An empty box
                ' therefore becomes "0".
                IntValue = CInt(txt.Text)
            Catch ex As Exception
            End Try

            Select Case txt.Name
                Case "txt_Start_hour", "txt_End_hour"
                    If IntValue > 23 Or IntValue < 0 Then IntValue = 0

                Case "txt_Start_minute", "txt_End_minute"
                    If IntValue > 59 Or IntValue < 0 Then IntValue = 0

            End Select

            ' The value is written back in plain integer form, so "07" becomes "7".
            txt.Text = IntValue

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4005564011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '  Buttons
    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click
        Dim new_obj As cls_osn_SMJENA_Item
        Try

            ' A blank or whitespace-only name stops the save and keeps the dialog open.
            If txt_naziv.Text.Trim = "" Then
                Dim frm_Msg As New frm_Pub_MESSAGEBOX(str_frmSmjena_MsgBox_Error_EmptyName, Enum_MessageBox.MSG_ERROR)
                Call frm_Msg.ShowDialog()
                Call frm_Msg.Dispose()
                Exit Sub
            End If

            '  Fill 
            new_obj = New cls_osn_SMJENA_Item

            ' Copying the ID is what makes the update target the existing record. A new shift
            ' keeps the default ID until the insert returns.
            If Not varCurSmjena Is Nothing Then
                new_obj.ID = varCurSmjena.ID
            End If


            new_obj.Naziv = txt_naziv.Text.Trim

            ' Both times go on the fixed date 1 Jan 2000, so only hour and minute matter. Text
            ' that will not convert, or an out-of-range hour, raises an error handled by the Catch
            ' below. Start and end are not compared, so 22:00 to 06:00 is accepted.
            new_obj.Vrijeme_Start = New DateTime(2000, 1, 1, CInt(txt_Start_hour.Text), CInt(txt_Start_minute.Text), 0)
            new_obj.Vrijeme_End = New DateTime(2000, 1, 1, CInt(txt_End_hour.Text), CInt(txt_End_minute.Text), 0)

            If enum_FormMode = Enum_DialogMode.VIEW_EDIT Then
                Dim ReturnID As Integer = var_DatabaseObject.DBase_Update_SMJENA(new_obj)
            ElseIf enum_FormMode = Enum_DialogMode.VIEW_NEW Then
                ' The insert returns a fresh item, which replaces the one built here.
                new_obj = var_DatabaseObject.DBase_Insert_SMJENA(new_obj)
            End If

            ' The caller reads this after the OK result.
            varCurSmjena = new_obj

            ' Setting DialogResult closes the modal dialog with OK.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            ' The helper turns the full exception text into the message shown to the user, while
            ' the full text is logged. DialogResult is not set, so the user can correct the values
            ' and retry.
            Dim sRet As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim frm_Msg As New frm_Pub_MESSAGEBOX(sRet, Enum_MessageBox.MSG_ERROR)
            Call frm_Msg.ShowDialog()
            Call frm_Msg.Dispose()

            Call mod_log_ErrorFileWrite("4005564012" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4005564013" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Treats the focused control as a text box and reuses the click handler. If the focused
    ''' control is not a TextBox, the cast throws and the error is only logged.
    ''' </summary>
    Private Sub UltraButton_Keyboard_Click(sender As Object, e As EventArgs) Handles UltraButton_Keyboard.Click
        Try
            Dim aControl As Control = Me.ActiveControl
            Dim txt As TextBox = CType(aControl, TextBox)
            Call txt_ALL_Click(txt, Nothing)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4005564014" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_down_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click
        Try
            ' Touch equivalent of the Down and Enter keys, moving forward with wrap.
            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4005564015" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_up_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click
        Try
            ' Touch equivalent of the Up key, moving backward with wrap.
            Call Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4005564016" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Each button steps its box by one and wraps at the ends: hour 23+1 gives 0 and 0-1 gives 23,
    ''' minute 59+1 gives 0 and 0-1 gives 59. The box is then refocused. If the box holds text CInt
    ''' cannot read, the error is logged and the box is left unchanged.
    ''' </summary>
    Private Sub UltraButton_PLUS_MINUS_Click(sender As Object, e As EventArgs) Handles UltraButton_Start_Hour_PLUS.Click,
                                                                                       UltraButton_Start_Hour_MINUS.Click,
                                                                                       UltraButton_Start_Minute_PLUS.Click,
                                                                                       UltraButton_Start_Minute_MINUS.Click,
                                                                                       UltraButton_End_Hour_PLUS.Click,
                                                                                       UltraButton_End_Hour_MINUS.Click,
                                                                                       UltraButton_End_Minute_PLUS.Click,
                                                                                       UltraButton_End_Minute_MINUS.Click
        Dim mIntValue As Integer = 0
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case btn.Name
                Case "UltraButton_Start_Hour_PLUS"
                    mIntValue = CInt(txt_Start_hour.Text)
                    mIntValue = mIntValue + 1
                    If mIntValue > 23 Then mIntValue = 0

                    txt_Start_hour.Text = mIntValue
                    txt_Start_hour.Select()
                    ' Refocusing runs GotFocus styling and hides the keyboard button. Validating
                    ' runs later, when focus leaves the box.
                    txt_Start_hour.Focus()

                Case "UltraButton_Start_Hour_MINUS"
                    mIntValue = CInt(txt_Start_hour.Text)
                    mIntValue = mIntValue - 1
                    If mIntValue < 0 Then mIntValue = 23

                    txt_Start_hour.Text = mIntValue
                    txt_Start_hour.Select()
                    txt_Start_hour.Focus()

                Case "UltraButton_Start_Minute_PLUS"
                    mIntValue = CInt(txt_Start_minute.Text)
                    mIntValue = mIntValue + 1
                    If mIntValue > 59 Then mIntValue = 0

                    txt_Start_minute.Text = mIntValue
                    txt_Start_minute.Select()
                    txt_Start_minute.Focus()

                Case "UltraButton_Start_Minute_MINUS"
                    mIntValue = CInt(txt_Start_minute.Text)
                    mIntValue = mIntValue - 1
                    If mIntValue < 0 Then mIntValue = 59

                    txt_Start_minute.Text = mIntValue
                    txt_Start_minute.Select()
                    txt_Start_minute.Focus()

                Case "UltraButton_End_Hour_PLUS"
                    mIntValue = CInt(txt_End_hour.Text)
                    mIntValue = mIntValue + 1
                    If mIntValue > 23 Then mIntValue = 0

                    txt_End_hour.Text = mIntValue
                    txt_End_hour.Select()
                    txt_End_hour.Focus()

                Case "UltraButton_End_Hour_MINUS"
                    mIntValue = CInt(txt_End_hour.Text)
                    mIntValue = mIntValue - 1
                    If mIntValue < 0 Then mIntValue = 23

                    txt_End_hour.Text = mIntValue
                    txt_End_hour.Select()
                    txt_End_hour.Focus()

                Case "UltraButton_End_Minute_PLUS"
                    mIntValue = CInt(txt_End_minute.Text)
                    mIntValue = mIntValue + 1
                    If mIntValue > 59 Then mIntValue = 0

                    txt_End_minute.Text = mIntValue
                    txt_End_minute.Select()
                    txt_End_minute.Focus()

                Case "UltraButton_End_Minute_MINUS"
                    mIntValue = CInt(txt_End_minute.Text)
                    mIntValue = mIntValue - 1
                    If mIntValue < 0 Then mIntValue = 59

                    txt_End_minute.Text = mIntValue
                    txt_End_minute.Select()
                    txt_End_minute.Focus()

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("4005564017" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
