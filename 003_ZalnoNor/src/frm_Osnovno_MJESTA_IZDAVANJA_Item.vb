' A WinForms dialog for viewing, editing or creating one cls_osn_MJESTO_IZDAVANJA_Item record. The
' record has a code (Oznaka), a description (Opis) and two yes/no flags, each shown as a
' single-letter text box. The caller must call DisplayData with the item and an Enum_DialogMode
' before showing the form, because the Load handler reads that mode to choose the title. On OK the
' text boxes are copied back into CurObj, which is updated or inserted through var_DatabaseObject
' depending on the mode, and the form closes with DialogResult.OK. On PC program types the touch
' buttons are hidden and a function-key legend is shown; otherwise the touch buttons and an
' on-screen keyboard are used. Every handler catches its own exceptions and logs them with a fixed
' numeric code.
Imports System.ComponentModel
Imports System.Globalization
Public Class frm_Osnovno_MJESTA_IZDAVANJA_Item

#Region "VAZNI DIO PROGRAMA KOJI TREBA BITI NA POCETKU SVAKE KLASE-DIALOGA"

    ''' <summary>
    ''' The record being edited. DisplayData replaces it with the caller's item. When DisplayData
    ''' receives Nothing, this default instance is kept, so in VIEW_NEW mode the OK handler fills
    ''' and inserts this fresh object.
    ''' </summary>
    Public CurObj As New cls_osn_MJESTO_IZDAVANJA_Item
    ''' <summary>
    ''' Set only by DisplayData. It drives both the title in SetAllStaticStrings and the
    ''' update-or-insert choice in the OK handler. For any value other than VIEW_EDIT or VIEW_NEW,
    ''' neither the title nor the save branch runs.
    ''' </summary>
    Private enum_FormMode As Enum_DialogMode

    ''' <summary>
    ''' Skin colours, styles and PC/touch visibility are applied once here. Label texts wait for
    ''' Load so that they can use the mode set by DisplayData in the meantime.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            Display_GUI()
        Catch ex As Exception
            mod_log_ErrorFileWrite("102099000" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub frm_Osnovno_ListSmall_MjestoIzdavanja_Details_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            SetAllStaticStrings()
        Catch ex As Exception
            mod_log_ErrorFileWrite("102099001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Form-level shortcuts. Escape cancels, F10 and F11 open the shared calculator and calendar
    ''' dialogs, and F9 runs the same validation and save path as the OK button by calling its
    ''' handler with Nothing arguments.
    ''' </summary>
    Private Sub frm_Osnovno_ListSmall_MjestoIzdavanja_Details_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F10 Then ' CALCULATOR
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then ' CALENDAR
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.F9 Then
                UltraButton_OK_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("102099003" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Fills labels and buttons from the program's global string variables. The window title and
    ''' headline depend on enum_FormMode, so DisplayData must have run before this is called from
    ''' Load.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            lbl_F_options.Text = str_frmMjesto_Foptions

            lbl_stat1.Text = str_PT_NAZIV
            lbl_stat2.Text = str_PT_OPIS
            lbl_stat3.Text = str_PT_VEZANA_LOKACIJA
            lbl_stat4.Text = str_PT_ISPIS_VEZANIH_LOKACIJA

            btn_vezana_lokacija_DA.Text = str_Btn_DA
            btn_vezana_lokacija_NE.Text = str_Btn_NE
            btn_vezana_lokacija_ispis_DA.Text = str_Btn_DA
            btn_vezana_lokacija_ispis_NE.Text = str_Btn_NE

            Select Case enum_FormMode
                Case Enum_DialogMode.VIEW_EDIT
                    Me.Text = str_frmMjesto_Izdavanja_MainLabel_Edit
                    lbl_main.Text = str_frmMjesto_Izdavanja_MainLabel_Edit
                Case Enum_DialogMode.VIEW_NEW
                    Me.Text = str_frmMjesto_Izdavanja_MainLabel_New
                    lbl_main.Text = str_frmMjesto_Izdavanja_MainLabel_New
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("102099004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads an item into the controls and remembers the mode. The flags are shown as the str_Btn_D
    ''' / str_Btn_N letters rather than as check boxes.
    ''' </summary>
    Public Sub DisplayData(ByVal inData As cls_osn_MJESTO_IZDAVANJA_Item, ByVal ViewInfo As Enum_DialogMode)
        Try
            enum_FormMode = ViewInfo

            ' With no item, the fields are cleared and both flags default to str_Btn_N. CurObj is
            ' left as it was, which supports the new-record case.
            If inData Is Nothing Then
                ResetAllTextBoxesAndlabels()
                Exit Sub
            End If

            ' set current object
            CurObj = inData

            txt_oznaka.Text = CurObj.Oznaka
            txt_opis.Text = CurObj.Opis

            If CurObj.Vezano = True Then
                txt_vezana_lokacija_DA_NE.Text = str_Btn_D
            Else
                txt_vezana_lokacija_DA_NE.Text = str_Btn_N
            End If

            If CurObj.Vezano_Ispis = True Then
                txt_vezana_lokacija_ispis_DA_NE.Text = str_Btn_D
            Else
                txt_vezana_lokacija_ispis_DA_NE.Text = str_Btn_N
            End If

        Catch ex As Exception
            ' Load failures are shown to the user through the shared message box as well as
            ' logged, unlike most handlers here, which only log.
            Dim MsgInfoError As String = "Code Error 3453535" & vbNewLine
            MsgInfoError += mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim f As New frm_Pub_MESSAGEBOX(MsgInfoError, Enum_MessageBox.MSG_ERROR)
            f.ShowDialog()
            mod_log_ErrorFileWrite("102099005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the two text fields and sets both flag boxes to the "no" letter. Setting them this
    ''' way also passes through the TextChanged normalisation.
    ''' </summary>
    Public Sub ResetAllTextBoxesAndlabels()
        Try
            txt_oznaka.Text = ""
            txt_opis.Text = ""
            txt_vezana_lokacija_DA_NE.Text = str_Btn_N
            txt_vezana_lokacija_ispis_DA_NE.Text = str_Btn_N
        Catch ex As Exception
            mod_log_ErrorFileWrite("102099006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared skin helpers to every label, text box and button. It then decides between
    ''' keyboard-driven and touch-driven layouts from the licence's program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            ' components ( labels - textboxes - buttons - radio buttons ..................... }
            Me.BackColor = ObjSkin_FORMS.Form_BackColor


            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat3)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat4)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)


            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_oznaka)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_opis)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_vezana_lokacija_DA_NE)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_vezana_lokacija_ispis_DA_NE)

            SET_GUI_FORMS_ULTRA_BUTTON(btn_vezana_lokacija_DA)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_vezana_lokacija_NE)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_vezana_lokacija_ispis_DA)
            SET_GUI_FORMS_ULTRA_BUTTON(btn_vezana_lokacija_ispis_NE)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' PC mode hides every on-screen button and shows the F-key legend, since input comes
            ' from a physical keyboard. Any other program type does the reverse.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' PC

                ' Show HIDE ULTRA BUTTONS
                btn_vezana_lokacija_DA.Visible = False
                btn_vezana_lokacija_NE.Visible = False
                btn_vezana_lokacija_ispis_DA.Visible = False
                btn_vezana_lokacija_ispis_NE.Visible = False

                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_down.Visible = False
                UltraButton_up.Visible = False

                lbl_F_options.Visible = True

            Else

                ' Show HIDE ULTRA BUTTONS
                btn_vezana_lokacija_DA.Visible = True
                btn_vezana_lokacija_NE.Visible = True
                btn_vezana_lokacija_ispis_DA.Visible = True
                btn_vezana_lokacija_ispis_NE.Visible = True

                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_down.Visible = True
                UltraButton_up.Visible = True

                lbl_F_options.Visible = False

            End If



        Catch ex As Exception
            mod_log_ErrorFileWrite("102099007" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "TEXTBOX KEY AND MOUSE METHODS"

    ''' <summary>
    ''' Enter or Down moves to the next tab stop and Up to the previous one. The final True in
    ''' SelectNextControl wraps around, so Down on the last box returns to the first.
    ''' </summary>
    Private Sub txt_All_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_oznaka.KeyDown, txt_opis.KeyDown, txt_vezana_lokacija_DA_NE.KeyDown, txt_vezana_lokacija_ispis_DA_NE.KeyDown
        Try
            Dim txt As TextBox = DirectCast(sender, TextBox)

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                ' this moves to next control
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

            ElseIf e.KeyCode = Keys.Up Then
                ' this moves to prevoius control
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("102099009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Touch mode only: clicking a text field opens the shared full keyboard, seeded with the
    ''' current text, the box's MaxLength and a prompt string. The text is replaced only when that
    ''' dialog returns OK. Dispatch is by control Name, so renaming a box in the designer silently
    ''' disables this. The keyboard button also calls this handler.
    ''' </summary>
    Private Sub txt_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_oznaka.Click, txt_opis.Click
        Try
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Exit Sub
            Dim txt As TextBox = DirectCast(sender, TextBox)

            Select Case txt.Name
                Case "txt_oznaka"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_oznaka.Text, txt_oznaka.MaxLength, str_frmMjesto_Izdavanja_Keyboard_OZNAKA)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_oznaka.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_oznaka.Select()
                    txt_oznaka.Focus()

                Case "txt_opis"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_opis.Text, txt_opis.MaxLength, str_frmMjesto_Izdavanja_Keyboard_OPIS)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        txt_opis.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    txt_opis.Select()
                    txt_opis.Focus()

            End Select


        Catch ex As Exception
            mod_log_ErrorFileWrite("102099010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Restyles a text box when it gains focus. Its LostFocus counterpart below restores the normal
    ''' look.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt_oznaka.GotFocus, txt_opis.GotFocus, txt_vezana_lokacija_DA_NE.GotFocus, txt_vezana_lokacija_ispis_DA_NE.GotFocus
        Try
            Dim txt As TextBox = DirectCast(sender, TextBox)
            SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(txt)
        Catch ex As Exception
            mod_log_ErrorFileWrite("102099011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt_oznaka.LostFocus, txt_opis.LostFocus, txt_vezana_lokacija_DA_NE.LostFocus, txt_vezana_lokacija_ispis_DA_NE.LostFocus
        Try
            Dim txt As TextBox = DirectCast(sender, TextBox)
            SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt)
        Catch ex As Exception
            mod_log_ErrorFileWrite("102099012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps each flag box at exactly one of two values. Text whose upper-case form equals
    ''' str_Btn_D becomes str_Btn_D, and anything else, including empty text, becomes str_Btn_N.
    ''' Assigning Text raises TextChanged again. The second pass then finds an exact match and
    ''' stops, because re-assigning an identical value raises no further event.
    ''' </summary>
    Private Sub txt_DA_NE_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_vezana_lokacija_DA_NE.TextChanged, txt_vezana_lokacija_ispis_DA_NE.TextChanged
        Try
            Dim txt As TextBox = DirectCast(sender, TextBox)

            If txt.Text.ToUpper = str_Btn_D Then txt.Text = str_Btn_D : Exit Sub
            If txt.Text.ToUpper = str_Btn_N Then txt.Text = str_Btn_N : Exit Sub
            txt.Text = str_Btn_N : Exit Sub

        Catch ex As Exception
            mod_log_ErrorFileWrite("623434021" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the whole box with the matching letter as each key is pressed. Any other printable
    ''' key forces the "no" letter. Control characters such as Backspace are ignored here. e.Handled
    ''' is not set, so the keystroke still continues through normal processing, and TextChanged then
    ''' normalises the result.
    ''' </summary>
    Private Sub txt_DA_NE_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_vezana_lokacija_DA_NE.KeyPress, txt_vezana_lokacija_ispis_DA_NE.KeyPress
        Try
            Dim txt As TextBox = DirectCast(sender, TextBox)

            Select Case Char.ToUpper(e.KeyChar)
                Case str_Btn_D
                    txt.Text = str_Btn_D
                Case str_Btn_N
                    txt.Text = str_Btn_N
                Case Else
                    If Char.IsControl(e.KeyChar) = False Then txt.Text = str_Btn_N
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("623434022" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' A final check when focus leaves. Only an exact str_Btn_D survives, and everything else
    ''' becomes str_Btn_N. e.Cancel is never set, so focus can always move on.
    ''' </summary>
    Private Sub txt_DA_NE_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_vezana_lokacija_DA_NE.Validating, txt_vezana_lokacija_ispis_DA_NE.Validating
        Try
            Dim txt As TextBox = DirectCast(sender, TextBox)

            If txt.Text = str_Btn_D Then txt.Text = str_Btn_D : Exit Sub
            txt.Text = str_Btn_N : Exit Sub

        Catch ex As Exception
            mod_log_ErrorFileWrite("623434018" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Touch yes/no buttons for the two flags. Each one focuses the matching flag box and writes
    ''' the letter, so the box highlight follows the last choice. The cases are matched by button
    ''' Name.
    ''' </summary>
    Private Sub UltraButton_DA_NE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_vezana_lokacija_DA.Click, btn_vezana_lokacija_NE.Click, btn_vezana_lokacija_ispis_DA.Click, btn_vezana_lokacija_ispis_NE.Click
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            Select Case btn.Name
                Case "btn_vezana_lokacija_DA"
                    txt_vezana_lokacija_DA_NE.Select() : txt_vezana_lokacija_DA_NE.Focus() : txt_vezana_lokacija_DA_NE.Text = str_Btn_D

                Case "btn_vezana_lokacija_NE"
                    txt_vezana_lokacija_DA_NE.Select() : txt_vezana_lokacija_DA_NE.Focus() : txt_vezana_lokacija_DA_NE.Text = str_Btn_N

                Case "btn_vezana_lokacija_ispis_DA"
                    txt_vezana_lokacija_ispis_DA_NE.Select() : txt_vezana_lokacija_ispis_DA_NE.Focus() : txt_vezana_lokacija_ispis_DA_NE.Text = str_Btn_D

                Case "btn_vezana_lokacija_ispis_NE"
                    txt_vezana_lokacija_ispis_DA_NE.Select() : txt_vezana_lokacija_ispis_DA_NE.Focus() : txt_vezana_lokacija_ispis_DA_NE.Text = str_Btn_N
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("623434023" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "SAVE"

    ''' <summary>
    ''' Saves the dialog. Oznaka is the only required field, and Opis may be empty. The controls are
    ''' copied into CurObj, then VIEW_EDIT updates the existing row while VIEW_NEW inserts a new one
    ''' and stores the returned ID on CurObj, so the caller can see the new key.
    ''' </summary>
    Private Sub UltraButton_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click
        Try

            ' check if all empty textboxes


            If txt_oznaka.Text = "" Then
                ' The check is for an exactly empty string, so a code made only of spaces passes.
                ' The form stays open after the message.
                Dim f As New frm_Pub_MESSAGEBOX(str_frmMjesto_Error_EmptyOznaka, Enum_MessageBox.MSG_ERROR)
                f.ShowDialog() : f.Dispose()
                Exit Sub
            End If


            CurObj.Oznaka = txt_oznaka.Text
            CurObj.Opis = txt_opis.Text


            ' A flag is True only when its box holds exactly str_Btn_D. Any other content saves as
            ' False.
            If txt_vezana_lokacija_DA_NE.Text = str_Btn_D Then CurObj.Vezano = True Else CurObj.Vezano = False
            If txt_vezana_lokacija_ispis_DA_NE.Text = str_Btn_D Then CurObj.Vezano_Ispis = True Else CurObj.Vezano_Ispis = False

            If enum_FormMode = Enum_DialogMode.VIEW_EDIT Then
                var_DatabaseObject.DBase_Update_MJESTA_IZDAVANJA(CurObj)
            ElseIf enum_FormMode = Enum_DialogMode.VIEW_NEW Then
                CurObj.ID = var_DatabaseObject.DBase_Insert_MJESTA_IZDAVANJA(CurObj)
            End If

            ' Setting DialogResult closes the modal form. If the database call throws, this line
            ' is skipped and the form stays open for another try.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception
            ' Database errors are translated by mod_public_Get_DBase_ErrorMessage before being
            ' shown, and the full exception is logged.
            Dim msg As String = ""
            msg = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim f As New frm_Pub_MESSAGEBOX(msg, Enum_MessageBox.MSG_ERROR)
            f.ShowDialog() : f.Dispose()
            mod_log_ErrorFileWrite("102099013" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region " CANCEL "
    ''' <summary>
    ''' Closes without touching CurObj, so the caller's item keeps its previous values.
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
#End Region

#Region " KEYBOARD BUTTONS "


    ''' <summary>
    ''' Opens the touch keyboard for whichever control has focus. If that control is not a TextBox,
    ''' DirectCast throws and the error is only logged. Of the boxes, only txt_oznaka and txt_opis
    ''' react inside txt_ALL_Click.
    ''' </summary>
    Private Sub UltraButton_Keyboard_Click(sender As Object, e As EventArgs) Handles UltraButton_Keyboard.Click
        Try
            Dim ctrl As System.Windows.Forms.Control = Me.ActiveControl
            Dim txt As TextBox = DirectCast(ctrl, TextBox)

            txt_ALL_Click(txt, Nothing)

        Catch ex As Exception
            mod_log_ErrorFileWrite("102099014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Touch equivalent of the Down/Enter key: moves to the next tab stop, wrapping around.
    ''' </summary>
    Private Sub UltraButton_down_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            mod_log_ErrorFileWrite("102099015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Touch equivalent of the Up key: moves to the previous tab stop, wrapping around.
    ''' </summary>
    Private Sub UltraButton_up_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        Catch ex As Exception
            mod_log_ErrorFileWrite("102099016" & vbNewLine & ex.ToString)
        End Try
    End Sub




#End Region


End Class
