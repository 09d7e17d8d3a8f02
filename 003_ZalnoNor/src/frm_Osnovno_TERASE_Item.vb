' Edits one cls_osn_TERASA_Item through a modal dialog: the caller passes the item and a mode to
' SetData, the user changes Naziv and a D/N flag, and the OK path validates, writes the values
' back into the object and updates or inserts it in the database. Load fills labels and the title
' from the mode, so SetData must run before the form is first shown. PC program types use function
' keys and hide the touch buttons. Other types show on-screen buttons and a touch keyboard for
' txt_name. Every handler catches its own exception and logs it with a distinct numeric code.
Option Explicit On
Public Class frm_Osnovno_TERASE_Item
    Public Var_CurrentObj As cls_osn_TERASA_Item
    Private enum_FormMode As mod_CONSTANTS.Enum_DialogMode

    ''' <summary>
    ''' Styling and button visibility are applied once here, after InitializeComponent has created
    ''' the controls.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        Try
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            Call Display_GUI()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite(50230000 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Load fires when the form is first shown, so the title reflects only the mode that SetData
    ''' stored before that moment.
    ''' </summary>
    Private Sub frm_Terase_Details_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Call SetAllStaticStrings()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite(50230001 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Form-level function keys: Escape sets Cancel, which closes the modal dialog; F9 runs the
    ''' same save path as the OK button, passing Nothing because that handler ignores its arguments.
    ''' </summary>
    Private Sub frm_Terase_Details_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F10 Then
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.F9 Then
                UltraButton_OK_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite(50230002 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the mode used later for the title and for choosing update or insert, then loads the
    ''' fields; Aktivna True shows str_D and anything else shows str_N.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_osn_TERASA_Item, ByVal ViewInfo As mod_CONSTANTS.Enum_DialogMode)
        Try
            enum_FormMode = ViewInfo

            Var_CurrentObj = inObj

            txt_name.Text = Var_CurrentObj.Naziv

            If Var_CurrentObj.Aktivna = True Then
                txt_active_DA_NE.Text = mod_LANGUAGE.str_D
            Else
                txt_active_DA_NE.Text = mod_LANGUAGE.str_N
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite(50230003 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only VIEW_EDIT and VIEW_NEW set a title; any other mode leaves the designer title in place.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            lbl_stat1.Text = mod_LANGUAGE.str_PT_NAZIV_TERASE
            lbl_stat2.Text = mod_LANGUAGE.str_PT_TERASA_AKTIVNA
            UltraButton_active_YES.Text = mod_LANGUAGE.str_DA
            UltraButton_active_NO.Text = mod_LANGUAGE.str_NE

            lbl_F_options.Text = mod_LANGUAGE.frm_admin_Terase_Details_Foptions

            Select Case enum_FormMode
                Case mod_CONSTANTS.Enum_DialogMode.VIEW_EDIT
                    Me.Text = mod_LANGUAGE.frm_admin_Terase_Details_Edit
                Case mod_CONSTANTS.Enum_DialogMode.VIEW_NEW
                    Me.Text = mod_LANGUAGE.frm_admin_Terase_Details_New
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite(50230004 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Both text boxes start in the unfocused style, and GotFocus later switches the active one.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)

            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_name)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_active_DA_NE)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_active_YES)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_active_NO)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' PC types hide all seven touch buttons and show the F-key hint instead; every other
            ' type does the reverse.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC Then
                UltraButton_active_YES.Visible = False
                UltraButton_active_NO.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False

                lbl_F_options.Visible = True
            Else
                UltraButton_active_YES.Visible = True
                UltraButton_active_NO.Visible = True
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True

                lbl_F_options.Visible = False
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite(50230005 & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Enter or Down moves to the next tab stop, and Up moves to the previous one. The wrap flag is
    ''' True, so Down on the last control returns to the first.
    ''' </summary>
    Private Sub txt_All_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txt_name.KeyDown, _
                                       txt_active_DA_NE.KeyDown

        Try
            Dim CurrentControl As TextBox = DirectCast(sender, TextBox)

            If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down) Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf (e.KeyCode = Keys.Up) Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite(50230007 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The touch keyboard opens only on non-PC types and only for txt_name; a click on
    ''' txt_active_DA_NE matches no case and does nothing.
    ''' </summary>
    Private Sub txt_ALL_Click(sender As Object, e As System.EventArgs) Handles txt_name.Click, _
                                       txt_active_DA_NE.Click
        Try
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC Then Exit Sub
            Dim CurrentControl As TextBox = DirectCast(sender, TextBox)

            Select Case CurrentControl.Name
                Case "txt_name"

                    ' The keyboard gets the current text and MaxLength. Its result replaces the
                    ' text only on OK, so Cancel keeps the old value.
                    memFrm_Touch_Keyboard_FULL.SetData(txt_name.Text, txt_name.MaxLength, mod_LANGUAGE.frm_admin_TSGrupe_Keyboard_NAZIV)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()

                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_name.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_name.Select()
                    txt_name.Focus()

            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite(50230008 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The focus style is applied before the PC check, so it works on every program type; only the
    ''' keyboard-button toggle is touch-specific.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(sender As Object, e As System.EventArgs) Handles txt_name.GotFocus, _
                                       txt_active_DA_NE.GotFocus
        Try

            Dim CurrentControl As TextBox = DirectCast(sender, TextBox)
            Call SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(CurrentControl)

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC Then Exit Sub

            ' The keyboard button is hidden for the flag box because txt_ALL_Click has no keyboard
            ' case for it.
            If CurrentControl.Name = "txt_active_DA_NE" Then
                UltraButton_Keyboard.Visible = False
            Else
                UltraButton_Keyboard.Visible = True
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite(50230009 & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_LostFocus(sender As Object, e As System.EventArgs) Handles txt_name.LostFocus, _
                                       txt_active_DA_NE.LostFocus
        Try
            Dim CurrentControl As TextBox = DirectCast(sender, TextBox)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(CurrentControl)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite(50230010 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Normalises the flag box to exactly str_D or str_N. The text is uppercased before the
    ''' comparison, so a lowercase form of either value is replaced by the stored value. Any other
    ''' text, such as a pasted word, falls back to str_D. A match is possible only if str_D and
    ''' str_N are themselves uppercase.
    ''' </summary>
    Private Sub txt_active_DA_NE_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_active_DA_NE.TextChanged
        Try
            Dim CurrentControl As TextBox = DirectCast(sender, TextBox)

            Select Case CurrentControl.Text.ToUpper
                Case mod_LANGUAGE.str_D
                    CurrentControl.Text = mod_LANGUAGE.str_D
                Case mod_LANGUAGE.str_N
                    CurrentControl.Text = mod_LANGUAGE.str_N
                Case Else
                    CurrentControl.Text = mod_LANGUAGE.str_D
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite(50230011 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' A typed key sets the value directly. The D or N key, in either case, selects its value, and
    ''' any other printable key forces str_D. Control characters such as Backspace are left alone.
    ''' </summary>
    Private Sub txt_active_DA_NE_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_active_DA_NE.KeyPress
        Try
            Dim CurrentControl As TextBox = DirectCast(sender, TextBox)

            Select Case Char.ToUpper(e.KeyChar)
                Case mod_LANGUAGE.str_D
                    CurrentControl.Text = mod_LANGUAGE.str_D
                Case mod_LANGUAGE.str_N
                    CurrentControl.Text = mod_LANGUAGE.str_N
                Case Else
                    If Not Char.IsControl(e.KeyChar) Then
                        CurrentControl.Text = mod_LANGUAGE.str_D
                    End If
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite(50230012 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Rejects a blank or whitespace-only name and keeps the dialog open. The name is saved
    ''' untrimmed, so "  x " is stored with its spaces.
    ''' </summary>
    Private Sub UltraButton_OK_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_OK.Click
        Try
            If txt_name.Text.Trim = "" Then
                Dim fmr As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frm_admin_Terase_Details_Msg_EMPTY_NAME, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                fmr.ShowDialog()
                fmr.Dispose()
                Exit Sub 'return from this sub precedure
            End If

            ' The object is updated before the special-character check, so a rejected name is
            ' already held in Var_CurrentObj while the dialog stays open.
            Var_CurrentObj.Naziv = txt_name.Text

            If txt_active_DA_NE.Text = mod_LANGUAGE.str_D Then
                Var_CurrentObj.Aktivna = True
            Else
                Var_CurrentObj.Aktivna = False
            End If

            Dim AndroidSpecCharContain As Boolean = mod_public_Check_Text_Contains_AndroidSpecialChars(Var_CurrentObj.Naziv)
            If AndroidSpecCharContain = True Then
                Dim fmr As New frm_Pub_MESSAGEBOX(mod_LANGUAGE.frm_admin_Terase_Error_Naziv_AndroidCharError, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                fmr.ShowDialog()
                fmr.Dispose()
                Exit Sub
            End If

            ' VIEW_EDIT updates the existing row. VIEW_NEW inserts a row and keeps the returned
            ' key in ID for the caller. Any other mode writes nothing but still returns OK.
            If enum_FormMode = mod_CONSTANTS.Enum_DialogMode.VIEW_EDIT Then
                var_DatabaseObject.DBase_Update_TERASE(Var_CurrentObj)
            ElseIf enum_FormMode = mod_CONSTANTS.Enum_DialogMode.VIEW_NEW Then
                Var_CurrentObj.ID = var_DatabaseObject.DBase_Insert_TERASE(Var_CurrentObj)
            End If

            ' DialogResult is set only after the database call returns. A thrown database error
            ' skips this line and leaves the dialog open for correction.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            ' The raw exception text is turned into a user message for display, while the full
            ' text goes to the log.
            Dim SErrorMessage As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim frm_dialog_err As New frm_Pub_MESSAGEBOX(SErrorMessage, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            frm_dialog_err.ShowDialog()
            frm_dialog_err.Dispose()

            Call mod_log_ErrorFileWrite(50230013 & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call mod_log_ErrorFileWrite(50230014 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Forwards the focused box to txt_ALL_Click, so the button and a tap share one keyboard path.
    ''' If the active control is not a TextBox, DirectCast throws and the error is logged.
    ''' </summary>
    Private Sub UltraButton_Keyboard_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Keyboard.Click
        Try
            Dim active_control As System.Windows.Forms.Control = Me.ActiveControl
            Dim active_txt As TextBox = DirectCast(active_control, TextBox)
            Call txt_ALL_Click(active_txt, Nothing)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite(50230015 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' These buttons mirror the Down and Up arrow keys for touch users, including wrap-around.
    ''' </summary>
    Private Sub UltraButton_down_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_down.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite(50230016 & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_up_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_up.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite(50230017 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The button Name chooses the value. Setting Text runs the TextChanged normalisation, and the
    ''' focus calls afterwards restore the focused style and hide the keyboard button for the flag
    ''' box.
    ''' </summary>
    Private Sub UltraButton_active_YES_NO_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_active_YES.Click, _
                                                                                                        UltraButton_active_NO.Click
        Try
            Dim CurrentButton As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            Select Case CurrentButton.Name
                Case "UltraButton_active_YES"
                    txt_active_DA_NE.Text = mod_LANGUAGE.str_D
                Case "UltraButton_active_NO"
                    txt_active_DA_NE.Text = mod_LANGUAGE.str_N
            End Select

            txt_active_DA_NE.Select()
            txt_active_DA_NE.Focus()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite(50230018 & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
