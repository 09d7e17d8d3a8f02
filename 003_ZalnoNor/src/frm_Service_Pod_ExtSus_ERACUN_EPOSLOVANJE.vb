' Edits the API key stored in the shared e-business external-system configuration object and
' writes that object to disk when the form closes. The constructor applies skin styling and label
' texts, but does not fill the key label; callers use DisplayCurrentConfig for that. F4 or the API
' key button opens a text prompt; the accepted value is stored in the shared object and shown
' masked. Escape or Cancel sets the dialog result, which closes the form and triggers the save.
Imports System.ComponentModel

Public Class frm_Service_Pod_ExtSus_ERACUN_EPOSLOVANJE


    ''' <summary>
    ''' Styling runs before the static texts are set. Any exception is only logged, so the form can
    ''' still open partly set up.
    ''' </summary>
    Public Sub New()

        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Me.Display_GUI()
            Me.SetAllStaticStrings()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078200" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' The save runs on every close, including Escape and Cancel. A key entered with F4 is
    ''' therefore kept even when the dialog is cancelled. A failed save is only logged, and the form
    ''' closes anyway.
    ''' </summary>
    Private Sub frm_Service_Pod_ExtSust_EPoslovanje_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            'Snima se konfiguracija
            mod_FILESYSTEM.modFile_SaveObject_Serialized(varConfig_EXT_SUSTAVI_E_POSLOVANJE, app_directory & "\" & str_CONFIG_FILE_NAME_ExtSust_EPoslovanje)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078201" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Service_Pod_ExtSust_EPoslovanje_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            ' These keys repeat the two buttons, so keyboard-only setups, where the buttons are
            ' hidden, keep both actions.
            If e.KeyCode = Windows.Forms.Keys.Escape Then
                Me.StartOption_EXIT()
            ElseIf e.KeyCode = Windows.Forms.Keys.F4 Then
                Me.StartOption_API_KEY()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078202" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try

            Me.Text = str_Podes_EPoslovanje_LblMain
            Me.lbl_description.Text = str_Podes_EPoslovanje_LblDescription

            Me.lbl_stat1.Text = str_PT_API_KEY
            Me.lbl_F_options_1.Text = str_Podes_EPoslovanje_Foptions_1
            Me.lbl_F_options_2.Text = str_Podes_EPoslovanje_Foptions_2

            Me.UltraButton_API_Key.Text = str_Btn_API_KEY

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078203" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub DisplayCurrentConfig()
        Try

            ' The label only ever shows the masked form of the key, not the raw value.
            Me.lbl_API_Key.Text = mod_public_Get_StarsPasswordString(varConfig_EXT_SUSTAVI_E_POSLOVANJE.v_API_KEY)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078204" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)


            'RIJECI
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1)

            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_API_Key)


            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options_2)


            'Ove stvari su zbog inputa
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_API_Key)


            ' The PC program type hides the buttons and shows the F-key hint labels. Every other
            ' type does the reverse.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_API_Key.Visible = False

                Me.lbl_F_options_1.Visible = True
                Me.lbl_F_options_2.Visible = True

            Else
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_API_Key.Visible = True

                Me.lbl_F_options_1.Visible = False
                Me.lbl_F_options_2.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078205" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_MAIN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_API_Key.Click, UltraButton_Cancel.Click
        Try

            Dim Btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' Dispatch uses the control's Name string. If a button is renamed in the designer, no
            ' case matches and the click silently does nothing.
            Select Case Btn.Name

                Case "UltraButton_API_Key"
                    Me.StartOption_API_KEY()

                Case "UltraButton_Cancel"
                    Me.StartOption_EXIT()

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078206" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_API_KEY()
        Try
            ' The prompt starts empty, so the current key is never placed in the input box. To
            ' keep the old key, the user has to cancel.
            Dim _ActualInputValue As String = mod_INPUT.mod_Input_INSERT_TEXT("", 70, str_Podes_EPoslovanje_keyboard_Msg_UNOS_API_KEY)
            ' A cancelled prompt returns this sentinel value. Exit Try then leaves the stored key
            ' and the label unchanged.
            If _ActualInputValue = mod_INPUT.str_SYS_KEYBOARD_CANCELED Then Exit Try

            ' This only changes the in-memory shared object. It reaches the file only when
            ' FormClosing saves it.
            varConfig_EXT_SUSTAVI_E_POSLOVANJE.v_API_KEY = _ActualInputValue

            Me.lbl_API_Key.Text = mod_public_Get_StarsPasswordString(varConfig_EXT_SUSTAVI_E_POSLOVANJE.v_API_KEY)


        Catch ex As Exception
            ' Unlike the other handlers, this one shows the error to the user in a message box
            ' before logging it.
            Dim str_ErrorDbMsg As String = mod_public_Get_DBase_ErrorMessage(ex.Message)

            Dim _frm As New frm_Pub_MESSAGEBOX(str_ErrorDbMsg, Enum_MessageBox.MSG_ERROR)
            _frm.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078207" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Public Sub StartOption_EXIT()
        Try
            ' Setting DialogResult on a modal form closes it, which raises FormClosing and its
            ' save.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45078210" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
