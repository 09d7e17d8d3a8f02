''' <summary>
''' Edit or create one kasa record made of a name and a description, and save it through
''' var_DatabaseObject. The caller sets enum_FormMode before showing the form, and in VIEW_EDIT mode
''' calls SetData to load the record. Load then sets the captions for that mode and, in VIEW_NEW
''' mode, clears the fields. OK checks the name, then updates or inserts the record and writes the
''' saved values into CurrentObj, which the caller reads after the dialog returns OK. The program
''' type decides the input style: on PC only the F-key hint label is shown, while other types get
''' on-screen buttons and a touch keyboard.
''' </summary>
Public Class frm_Service_Pod_Dod_KASA_Item

    'FORM MODE
    Public enum_FormMode As mod_CONSTANTS.Enum_DialogMode

    ''' <summary>
    ''' Holds the record being edited. In VIEW_EDIT mode its Kasa_ID picks the row to update, so
    ''' SetData must run before OK. In VIEW_NEW mode OK replaces it with a new object that carries
    ''' the ID returned by the insert.
    ''' </summary>
    Public CurrentObj As cls_settings_kasa_info

    ''' <summary>
    ''' Runs before the caller can set enum_FormMode, so only styling and visibility that depend on
    ''' program type, not on mode, are applied here.
    ''' </summary>
    Public Sub New()

        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("665590100" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub frm_Service_Podesavanje_ListaKasa_Details_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try

            'Set all labels || Set STATIC strings, only once in arrays
            SetAllStaticStrings()

            Select Case enum_FormMode
                ' Nothing is done in edit mode, so the fields keep the values SetData put there.
                Case Enum_DialogMode.VIEW_EDIT

                Case Enum_DialogMode.VIEW_NEW
                    ' Clearing happens at Load, after any SetData call, so a VIEW_NEW form always
                    ' opens with empty fields.
                    Call Me.ResetAllLabelsAndTextBoxes()
            End Select

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("665590101" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub frm_Service_Podesavanje_ListaKasa_Details_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            ' Escape cancels, F10 opens the shared calculator, and F9 saves the same way the OK
            ' button does.
            If e.KeyCode = Keys.Escape Then

                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

            ElseIf e.KeyCode = Keys.F10 Then

                memFrm_Calculator.ShowDialog()

            ElseIf e.KeyCode = Keys.F9 Then

                ' Nothing is passed as sender and e because the OK handler reads neither, and it
                ' still works while the OK button is hidden on PC.
                Call Me.UltraButton_OK_Click(Nothing, Nothing)

            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("665590102" & vbCrLf & ex.ToString)
        End Try

    End Sub

#Region "MY_SUBS"

    Public Sub SetAllStaticStrings()

        Try

            ' Caption and main label depend on the mode; if the mode is neither value, both keep
            ' their designer text.
            Select Case enum_FormMode

                Case Enum_DialogMode.VIEW_EDIT
                    Me.Text = str_frmPodListaKasaDet_Caption_Edit
                    lbl_main.Text = str_frmPodListaKasaDet_MainLabel_Edit
                Case Enum_DialogMode.VIEW_NEW
                    Me.Text = str_frmPodListaKasaDet_Caption_New
                    lbl_main.Text = str_frmPodListaKasaDet_MainLabel_New
            End Select

            'LABELS
            lbl_F_options.Text = str_frmPodListaKasaDet_Foptions
            lbl_stat1.Text = str_frmPodListaKasaDet_LblStat1
            lbl_stat2.Text = str_frmPodListaKasaDet_LblStat2

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("665590103" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Public Sub SetData(ByVal inObj As cls_settings_kasa_info)

        Try

            ' The text boxes are filled from this object, and it stays the target that the
            ' edit-mode save updates.
            CurrentObj = inObj

            txt_naziv.Text = CurrentObj.Kasa_Name
            txt_opis.Text = CurrentObj.Kasa_Description

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("665590104" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Public Sub ResetAllLabelsAndTextBoxes()

        Try

            txt_naziv.Text = ""
            txt_opis.Text = ""

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("665590105" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub Display_GUI()

        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_main)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)

            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_naziv)
            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(txt_opis)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' On PC the touch buttons are hidden and the F-key hint label is shown. Every other
            ' program type gets the reverse, so exactly one input style is visible.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC Then

                'MAKNUTI SVE STARIH BUTTONE
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False

                lbl_F_options.Visible = True

            Else

                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True

                lbl_F_options.Visible = False

            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("665590106" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub txt_ALL_Click(ByVal sender As Object, ByVal e As EventArgs) Handles txt_naziv.Click, txt_opis.Click

        Try

            ' On PC, clicking a text box leaves normal typing alone and no touch keyboard opens.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC Then
                Exit Sub
            End If

            Dim TextControl As System.Windows.Forms.TextBox = sender

            ' The shared full keyboard form gets the current text, the box's MaxLength and a
            ' prompt. The text box is overwritten only when the keyboard returns OK, and focus
            ' then goes back to the same box.
            Select Case TextControl.Name
                Case "txt_naziv"

                    memFrm_Touch_Keyboard_FULL.SetData(Me.txt_naziv.Text, Me.txt_naziv.MaxLength, str_frmPodListaKasaDet_Keyboard_NAZIV)

                    memFrm_Touch_Keyboard_FULL.ShowDialog()

                    If memFrm_Touch_Keyboard_FULL.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        Me.txt_naziv.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If

                    Call Me.txt_naziv.Select()
                    Call Me.txt_naziv.Focus()
                Case "txt_opis"

                    memFrm_Touch_Keyboard_FULL.SetData(Me.txt_opis.Text, Me.txt_opis.MaxLength, str_frmPodListaKasaDet_Keyboard_OPIS)

                    memFrm_Touch_Keyboard_FULL.ShowDialog()

                    If memFrm_Touch_Keyboard_FULL.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        Me.txt_opis.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If

                    Call Me.txt_opis.Select()
                    Call Me.txt_opis.Focus()
            End Select

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("665590108" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub txt_All_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_naziv.KeyDown, txt_opis.KeyDown

        Try

            Dim TextControl As TextBox = sender

            ' Enter and Down move forward through the tab order and Up moves back, with wrap on.
            ' From the last field, Down goes to the first.
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then

                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

            ElseIf e.KeyCode = Keys.Up Then

                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("665590109" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_naziv.GotFocus, txt_opis.GotFocus

        Try

            Dim selectedTextBox As TextBox = sender

            Call SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(selectedTextBox)

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("665590110" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub txt_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_naziv.LostFocus, txt_opis.LostFocus

        Try

            Dim selectedTextBox As TextBox = sender

            Call SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(selectedTextBox)

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("665590111" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub UltraButton_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click

        Try

            ' Only an exactly empty name is rejected, so a name of spaces passes, and the
            ' description may be empty. The message box is disposed and the dialog stays open.
            If txt_naziv.Text = "" Then

                Dim myMsg As New frm_Pub_MESSAGEBOX(str_frmPodListaKasaDet_EmptyName, Enum_MessageBox.MSG_ERROR)
                myMsg.ShowDialog()
                myMsg.Dispose()
                Exit Sub

            End If

            Dim inNaziv As String = txt_naziv.Text
            Dim inOpis As String = txt_opis.Text

            Dim RetValue As Integer = 0
            Dim RetValue2 As Integer = 0

            'Depends on Form MODE
            If enum_FormMode = Enum_DialogMode.VIEW_EDIT Then

                ' CurrentObj is updated only after this call returns. If the call throws, the
                ' catch runs and the object keeps its old values.
                RetValue2 = var_DatabaseObject.DBase_Servis_Update_KASA(CurrentObj.Kasa_ID, inNaziv, inOpis)

                CurrentObj.Kasa_Name = inNaziv
                CurrentObj.Kasa_Description = inOpis

            ElseIf enum_FormMode = Enum_DialogMode.VIEW_NEW Then

                ' The value returned by the insert becomes Kasa_ID of the new CurrentObj, so the
                ' caller can see the new record's ID.
                RetValue = var_DatabaseObject.DBase_Servis_Insert_KASA(inNaziv, inOpis)

                CurrentObj = New cls_settings_kasa_info

                CurrentObj.Kasa_ID = RetValue

                CurrentObj.Kasa_Name = inNaziv
                CurrentObj.Kasa_Description = inOpis

            End If

            ' Setting DialogResult closes the modal dialog. This line is reached only when no
            ' exception was thrown, so a failed save keeps the form open.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception
            Dim myErrorMessage As String = ""
            ' The exception text is turned into a user message by the shared helper, shown to the
            ' user and also logged in full.
            myErrorMessage = mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim myMsg As New frm_Pub_MESSAGEBOX(myErrorMessage, Enum_MessageBox.MSG_ERROR)
            myMsg.ShowDialog()
            myMsg.Dispose()

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("665590112" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click

        Try

            ' Same result as Escape in the form's KeyDown handler.
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("665590113" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub UltraButton_down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click

        Try

            ' Mirrors the Down and Enter keys for touch use, moving forward with wrap.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("665590114" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub UltraButton_up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click

        Try

            ' Mirrors the Up key, moving backward with wrap.
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("665590115" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub UltraButton_Keyboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Keyboard.Click

        Try
            Dim myC As System.Windows.Forms.Control = Me.ActiveControl
            ' The focused control is converted to TextBox. If focus is on some other control, the
            ' conversion throws, and the catch only logs the error.
            Dim myTextBox As System.Windows.Forms.TextBox = myC

            ' Reuses the click logic so the keyboard opens for whichever text box has focus. The
            ' button is hidden on PC, where the click handler would exit at once anyway.
            Call txt_ALL_Click(myTextBox, Nothing)

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("665590116" & vbCrLf & ex.ToString)
        End Try

    End Sub

#End Region


End Class
