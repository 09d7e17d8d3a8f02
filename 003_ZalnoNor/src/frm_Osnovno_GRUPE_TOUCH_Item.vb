''' <summary>
''' A dialog that edits or creates one touch-screen group record: its name, an active flag, a
''' display order and a button colour index. The caller must call SetData with the record and the
''' mode before showing the form, because the Load handler uses that mode to pick the title. The
''' constructor applies the skin and shows either the touch buttons or the function-key hint labels,
''' based on the licensed program type. Edits stay in the text boxes and labels until OK copies them
''' into Var_CurrentObj and then either updates the record or inserts it through var_DatabaseObject.
''' On touch setups, clicking a field opens an on-screen keyboard or picker; PC setups use F-keys
''' instead.
''' </summary>
Public Class frm_Osnovno_GRUPE_TOUCH_Item

#Region " Members & instances and class level variables "
    ''' <summary>
    ''' The record handed to SetData. OK writes the edited values back into it, and in new mode it
    ''' also receives the ID returned by the insert.
    ''' </summary>
    Public Var_CurrentObj As cls_osn_GRUPA_TOUCH_SCREEN_Item
    ''' <summary>
    ''' Sets both the window title and the save action in OK. A value other than VIEW_EDIT or
    ''' VIEW_NEW leaves the title unchanged, and OK then closes with OK without saving anything.
    ''' </summary>
    Private enum_FormMode As Enum_DialogMode

#End Region


#Region " Form Load Events "

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        Try
            InitializeComponent()
            ' Runs before SetData, so the styling and the touch/PC visibility depend only on the
            ' skin and the licence settings, never on the record.
            Call Display_GUI()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("457780000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_touch_screen_grupa_item_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Captions are set at Load rather than in the constructor because the title depends on
            ' enum_FormMode, which SetData sets after construction.
            Call SetAllStaticStrings()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("457780001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_touch_screen_grupa_item_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F10 Then
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.F9 Then
                ' F9 uses the same validation and save path as the OK button; that handler ignores
                ' its sender and event arguments.
                Call UltraButton_OK_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("457780003" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " Set form data "
    ''' <summary>
    ''' Loads the record into the controls. The colour index is shown three ways: its name in
    ''' txt_index_color, the raw number in lbl_index_color_nr (the value OK reads back), and a
    ''' swatch in lbl_index_color_color.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_osn_GRUPA_TOUCH_SCREEN_Item, ByVal ViewInfo As Enum_DialogMode)
        Try
            enum_FormMode = ViewInfo
            Var_CurrentObj = inObj

            txt_name.Text = Var_CurrentObj.Naziv
            ' A ShowIndex of -1 means no order is set, so the field is left empty. For example, 3
            ' shows as "3" and -1 shows as "".
            If Var_CurrentObj.ShowIndex <> -1 Then
                txt_redoslijed.Text = Var_CurrentObj.ShowIndex
            Else
                txt_redoslijed.Text = ""
            End If


            If Var_CurrentObj.Aktivna = True Then
                txt_active_DA_NE.Text = str_D
            Else
                txt_active_DA_NE.Text = str_N
            End If

            txt_index_color.Text = mod_color_Get_COLOR_NAME_By_Index(inObj.ColorIndex)
            lbl_index_color_nr.Text = inObj.ColorIndex
            Dim m_color As Color
            m_color = mod_color_Get_COLOR_By_Index(inObj.ColorIndex)
            ' If the colour lookup returns an empty Color, the swatch takes the form's back colour
            ' so it appears blank.
            If m_color.IsEmpty = False Then lbl_index_color_color.BackColor = m_color Else lbl_index_color_color.BackColor = Me.BackColor

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("457780004" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Fills all captions from the shared string variables. It is public, so it can be called again
    ''' after the mode changes to refresh the title.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Select Case enum_FormMode
                Case Enum_DialogMode.VIEW_EDIT
                    Me.Text = frm_admin_TSGrupe_Details_Edit
                Case Enum_DialogMode.VIEW_NEW
                    Me.Text = frm_admin_TSGrupe_Details_New
            End Select

            lbl_stat1.Text = str_PT_NAZIV_GRUPE
            lbl_stat2.Text = str_PT_GRUPA_AKTIVNA
            lbl_stat3.Text = str_PT_REDOSLIJED
            lbl_stat4.Text = str_PT_BOJA_BOTUNA

            UltraButton_active_YES.Text = str_DA
            UltraButton_active_NO.Text = str_NE

            lbl_F_options_1.Text = ""
            lbl_F_options_2.Text = frm_admin_TSGrupe_Details_Foptions

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("457780005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat3)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat4)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_2)

            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_redoslijed)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_name)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_active_DA_NE)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_index_color)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_index_color_Select)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_index_color_Clear)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_active_YES)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_active_NO)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' PC setups hide every touch button and show the two F-key hint labels; other program
            ' types do the reverse. The keyboard button is later toggled per field in
            ' txt_ALL_GotFocus.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_active_YES.Visible = False
                UltraButton_active_NO.Visible = False

                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False

                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True
            Else
                UltraButton_active_YES.Visible = True
                UltraButton_active_NO.Visible = True

                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True

                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False

            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("457780006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_All_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_redoslijed.KeyDown, txt_name.KeyDown, txt_active_DA_NE.KeyDown, txt_index_color.KeyDown
        Try
            Dim tmpTextbox As TextBox = DirectCast(sender, TextBox)

            ' Enter and Down move focus forward and Up moves it back. The final True lets focus
            ' wrap from the last control to the first, so the fields can be walked in a cycle.
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            ElseIf e.KeyCode = Keys.Back Then
                ' Backspace on the colour field clears the whole colour, not one character: the
                ' empty number label is what OK stores as -1.
                If tmpTextbox.Name = "txt_index_color" Then
                    txt_index_color.Text = ""
                    lbl_index_color_nr.Text = ""
                    lbl_index_color_color.BackColor = Me.BackColor
                    txt_index_color.Select()
                    txt_index_color.Focus()
                End If
            ElseIf e.KeyCode = Keys.F4 Then
                ' F4 opens the colour picker from the keyboard, as the hint label shown in
                ' txt_ALL_GotFocus suggests on PC setups.
                If tmpTextbox.Name = "txt_index_color" Then
                    Call StartOptions_SELECT_INDEX_COLOR()
                End If
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("457780008" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region " Enter/Leave events & GOTFOCUS & LOSTFOCUS "

    Private Sub txt_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_redoslijed.Click, txt_name.Click, txt_active_DA_NE.Click, txt_index_color.Click
        Try
            ' Click-to-edit applies only to touch setups; on PC the user types directly into the
            ' boxes.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Exit Sub

            Dim tmpTextbox As TextBox = DirectCast(sender, TextBox)
            Select Case tmpTextbox.Name
                Case "txt_name"

                    ' The full keyboard starts with the current text and is limited to the box's
                    ' MaxLength. Its result replaces the text only when it closes with OK.
                    memFrm_Touch_Keyboard_FULL.SetData(txt_name.Text, txt_name.MaxLength, frm_admin_TSGrupe_Keyboard_NAZIV)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_name.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_name.Select()
                    txt_name.Focus()

                Case "txt_redoslijed"

                    ' -1 tells the number keyboard that there is no starting value. It stays -1
                    ' when the box is empty or when the text cannot be converted, since the inner
                    ' Catch swallows the failure.
                    Dim m_val As Double = -1
                    Try
                        If txt_redoslijed.Text <> "" Then m_val = txt_redoslijed.Text
                    Catch ex As Exception

                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(m_val, frm_admin_TSGrupe_Keyboard_REDOSLIJED, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        ' The keyboard's value is stored as an Integer, and -1 comes back as "no
                        ' order". Assigning the Text directly does not raise Validating, so the
                        ' 1..30 clamp is applied only when focus leaves the box.
                        Dim tmpVal As Integer = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        If tmpVal = -1 Then
                            txt_redoslijed.Text = ""
                        Else
                            txt_redoslijed.Text = tmpVal
                        End If
                    End If

                    ' Focus is returned to the field so that GotFocus styling and the keyboard
                    ' button state stay correct after the modal keyboard closes.
                    txt_redoslijed.Select()
                    txt_redoslijed.Focus()

                Case "txt_index_color"
                    Call StartOptions_SELECT_INDEX_COLOR()
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("457780009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_redoslijed.GotFocus, txt_name.GotFocus, txt_active_DA_NE.GotFocus, txt_index_color.GotFocus
        Try
            Dim tmpTextbox As TextBox = DirectCast(sender, TextBox)
            Call SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(tmpTextbox)

            ' On touch setups the keyboard button is hidden for the active flag and the colour
            ' field, because those are edited with the YES/NO and select/clear buttons. On PC,
            ' only the colour field adds the picker hint to the first label.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                If tmpTextbox.Name = "txt_active_DA_NE" Then
                    UltraButton_Keyboard.Visible = False
                ElseIf tmpTextbox.Name = "txt_index_color" Then
                    UltraButton_Keyboard.Visible = False
                Else
                    UltraButton_Keyboard.Visible = True
                End If
            Else
                If tmpTextbox.Name = "txt_index_color" Then
                    lbl_F_options_1.Text = frm_admin_TSGrupe_Details_OdabirBoje_Foptions
                    lbl_F_options_2.Text = frm_admin_TSGrupe_Details_Foptions
                Else
                    lbl_F_options_1.Text = ""
                    lbl_F_options_2.Text = frm_admin_TSGrupe_Details_Foptions
                End If
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("457780010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_redoslijed.LostFocus, txt_name.LostFocus, txt_active_DA_NE.LostFocus, txt_index_color.LostFocus
        Try
            Dim tmpTextbox As TextBox = DirectCast(sender, TextBox)
            ' Restores the unfocused style that Display_GUI first applied to every box.
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(tmpTextbox)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("457780011" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " DA NE "
    Private Sub txt_active_DA_NE_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_active_DA_NE.TextChanged
        Try
            Dim tmpTextbox As TextBox = DirectCast(sender, TextBox)
            ' Normalises the field to exactly str_D or str_N, ignoring case. Any other text,
            ' including empty, becomes str_D, so the active flag can never be left blank.
            If tmpTextbox.Text.ToUpper = str_D Then
                tmpTextbox.Text = str_D
            ElseIf tmpTextbox.Text.ToUpper = str_N Then
                tmpTextbox.Text = str_N
            Else
                tmpTextbox.Text = str_D
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("457780012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_active_DA_NE_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_active_DA_NE.KeyPress
        Try
            Dim tmpTextbox As TextBox = DirectCast(sender, TextBox)

            ' Typing either accepted letter sets that value. Any other printable key resets to
            ' str_D, and control keys such as Backspace are left alone here. TextChanged still
            ' normalises whatever text results after the key is processed.
            Select Case Char.ToUpper(e.KeyChar)
                Case str_D
                    tmpTextbox.Text = str_D
                Case str_N
                    tmpTextbox.Text = str_N
                Case Else
                    If Not Char.IsControl(e.KeyChar) Then
                        tmpTextbox.Text = str_D
                    End If
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("457780013" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

    Private Sub txt_REDOSLIJED_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_redoslijed.Validating
        Try
            Dim tmpTextbox As TextBox = DirectCast(sender, TextBox)
            ' Clamps the order to the range 1..30. For example, "45" becomes 30, "0" becomes 1,
            ' and empty or "abc" becomes "1". The Integer conversion rounds, so "2.6" becomes 3,
            ' and a number too large for Integer falls into the Catch and also becomes "1".
            If Not IsNumeric(tmpTextbox.Text) Then
                tmpTextbox.Text = "1"
            Else
                Dim tmpNum As Integer = tmpTextbox.Text
                If tmpNum < 1 Then tmpNum = 1
                If tmpNum > 30 Then tmpNum = 30
                tmpTextbox.Text = tmpNum
            End If

        Catch ex As Exception
            txt_redoslijed.Text = "1"
            Call mod_log_ErrorFileWrite("457782220" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click
        Try

            ' A blank or whitespace-only name stops the save and keeps the dialog open. Note that
            ' the name is stored untrimmed when it is accepted.
            If txt_name.Text.Trim = "" Then
                Dim tmpMessageBox As New frm_Pub_MESSAGEBOX(frm_admin_TSGrupe_Details_Msg_EMPTY_NAME, Enum_MessageBox.MSG_ERROR)
                tmpMessageBox.ShowDialog()
                tmpMessageBox.Dispose()
                Exit Sub
            Else
                Var_CurrentObj.Naziv = txt_name.Text
            End If


            ' Anything other than str_D is saved as inactive, although the TextChanged
            ' normalisation leaves only str_D or str_N in this field.
            If txt_active_DA_NE.Text = str_D Then
                Var_CurrentObj.Aktivna = True
            Else
                Var_CurrentObj.Aktivna = False
            End If

            ' The order is read back from the text box. An empty order can only reach this point
            ' if the box never lost focus after SetData, because Validating would otherwise have
            ' turned it into "1".
            Var_CurrentObj.ShowIndex = mod_convert_data_STRING_To_DOUBLE(txt_redoslijed.Text)

            Try
                ' An empty number label means the colour was cleared by Backspace or the clear
                ' button, and it is stored as -1. If the conversion throws, -1 is stored as well.
                If lbl_index_color_nr.Text = "" Then
                    Var_CurrentObj.ColorIndex = -1
                Else
                    Var_CurrentObj.ColorIndex = mod_convert_data_STRING_To_INTEGER(lbl_index_color_nr.Text)
                End If
            Catch
                Var_CurrentObj.ColorIndex = -1
            End Try

            ' This check runs after the name, flag, order and colour have already been assigned to
            ' Var_CurrentObj. A rejection therefore exits with those new values still in the
            ' object, and without saving.
            Dim m_has_Android_special_chars As Boolean = mod_public_Check_Text_Contains_AndroidSpecialChars(Var_CurrentObj.Naziv)
            If m_has_Android_special_chars = True Then
                Dim tmpMessageBox As New frm_Pub_MESSAGEBOX(frm_admin_TSGrupe_Error_Naziv_AndroidCharError, Enum_MessageBox.MSG_ERROR)
                tmpMessageBox.ShowDialog()
                tmpMessageBox.Dispose()
                Exit Sub
            End If

            'Save data
            If enum_FormMode = Enum_DialogMode.VIEW_EDIT Then
                'Update data
                var_DatabaseObject.DBase_Update_TOUCH_SCREEN_GRUPA(Var_CurrentObj)
            ElseIf enum_FormMode = Enum_DialogMode.VIEW_NEW Then
                'New Data
                Var_CurrentObj.ID = var_DatabaseObject.DBase_Insert_TOUCH_SCREEN_GRUPA(Var_CurrentObj)
            End If

            ' DialogResult is set only after the save call returns. If the save throws, control
            ' jumps to the Catch and the dialog stays open.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            ' A database failure is turned into a user-facing message by the shared helper, and
            ' the full exception text is written to the log file.
            Dim tmpError As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim tmpMessageBox As New frm_Pub_MESSAGEBOX(tmpError, Enum_MessageBox.MSG_ERROR)
            tmpMessageBox.ShowDialog()
            tmpMessageBox.Dispose()
            Call mod_log_ErrorFileWrite("457780014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            ' Closes without writing anything into Var_CurrentObj.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("457780015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Keyboard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Keyboard.Click
        Try
            ' Opens the keyboard for whichever field has focus by reusing the click handler. If
            ' the active control is not a TextBox, DirectCast throws and the error is only logged.
            Dim m_active_control As Control = Me.ActiveControl
            Dim tmpTextbox As TextBox = DirectCast(m_active_control, TextBox)
            Call txt_ALL_Click(tmpTextbox, Nothing)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("457780016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_down_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click
        Try
            ' Touch equivalent of the Down and Enter keys in txt_All_KeyDown, including
            ' wrap-around.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("457780017" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_up_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click
        Try
            ' Touch equivalent of the Up key in txt_All_KeyDown, moving focus backward with
            ' wrap-around.
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("457780018" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_ALL_CLICK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_active_NO.Click, UltraButton_active_YES.Click, UltraButton_index_color_Select.Click, UltraButton_index_color_Clear.Click
        Try
            Dim tmpUltraButton As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            ' Buttons are told apart by their Name strings, so renaming a button in the designer
            ' silently disables its case here.
            Select Case tmpUltraButton.Name
                Case "UltraButton_active_YES"
                    txt_active_DA_NE.Text = str_D
                    txt_active_DA_NE.Select()
                    txt_active_DA_NE.Focus()
                Case "UltraButton_active_NO"
                    txt_active_DA_NE.Text = str_N
                    txt_active_DA_NE.Select()
                    txt_active_DA_NE.Focus()
                Case "UltraButton_index_color_Select"
                    StartOptions_SELECT_INDEX_COLOR()
                ' Same effect as Backspace on the colour field: clears the name, the number and
                ' the swatch.
                Case "UltraButton_index_color_Clear"
                    lbl_index_color_nr.Text = ""
                    txt_index_color.Text = ""
                    lbl_index_color_color.BackColor = Me.BackColor
                    txt_index_color.Select()
                    txt_index_color.Focus()
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("457780019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOptions_SELECT_INDEX_COLOR()
        Try
            ' A new picker is created for each call and disposed after use. Cancelling it keeps
            ' the current colour unchanged.
            Dim frm_Pub_SELECT_COLOR_tmp As New frm_Pub_SELECT_COLOR
            frm_Pub_SELECT_COLOR_tmp.ShowDialog()
            If frm_Pub_SELECT_COLOR_tmp.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The number label is the only place OK reads the colour from; the name and the
                ' swatch are for display only.
                lbl_index_color_nr.Text = frm_Pub_SELECT_COLOR_tmp.Sel_Enum_COLOR_INDEX
                txt_index_color.Text = mod_color_Get_COLOR_NAME_By_Index(frm_Pub_SELECT_COLOR_tmp.Sel_Enum_COLOR_INDEX)
                Dim m_color As Color
                m_color = mod_color_Get_COLOR_By_Index(frm_Pub_SELECT_COLOR_tmp.Sel_Enum_COLOR_INDEX)
                If m_color.IsEmpty = False Then
                    lbl_index_color_color.BackColor = m_color
                Else
                    lbl_index_color_color.BackColor = Me.BackColor
                End If
            End If
            frm_Pub_SELECT_COLOR_tmp.Dispose()
            txt_index_color.Select()
            txt_index_color.Focus()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("457780020" & vbNewLine & ex.ToString)
        End Try
    End Sub


End Class
