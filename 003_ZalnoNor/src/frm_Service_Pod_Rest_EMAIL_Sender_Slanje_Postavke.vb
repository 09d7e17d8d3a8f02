''' <summary>
''' A settings dialog that lets the user choose how email is sent and saves that choice to a
''' configuration file when the form closes. The constructor styles the controls and fills their
''' texts, but the current choice only appears after a caller runs DisplayCurrentConfig. F4 or the
''' definition button opens a small list form, and the picked row's Index is written into the shared
''' settings object varConfig_EMAIL_SENDER_SETTINS. Escape or Cancel sets DialogResult, and the
''' FormClosing handler then serializes that shared object under app_directory, so a choice made in
''' the list is kept even when the dialog is cancelled.
''' </summary>
Public Class frm_Service_Pod_Rest_EMAIL_Sender_Slanje_Postavke

    ''' <summary>
    ''' Styling runs before the texts are set. Any exception is logged under its own code and not
    ''' rethrown, so the form can still open partly initialized.
    ''' </summary>
    Public Sub New()
        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()

            SetAllStaticStrings()


        Catch ex As Exception
            mod_log_ErrorFileWrite("77682300" & vbNewLine & ex.ToString)



        End Try
    End Sub

    Private Sub frm_Service_Pod_Rest_EMAIL_Sender_Slanje_Postavke_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' This runs on every close, whatever the DialogResult, and writes the whole shared
            ' settings object, not just the value changed here.
            mod_FILESYSTEM.modFile_SaveObject_Serialized(varConfig_EMAIL_SENDER_SETTINS, app_directory & "\" & str_CONFIG_FILE_NAME_Email_Sender_Settings)
        Catch ex As Exception
            mod_log_ErrorFileWrite("77682301" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Service_Pod_Rest_EMAIL_Sender_Slanje_Postavke_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' These keys do the same as the Cancel and definition buttons, which are hidden in PC
            ' mode.
            If e.KeyCode = Keys.Escape Then
                StartOption_EXIT()
            ElseIf e.KeyCode = Keys.F4 Then
                StartOption_SELECT_EMAIL_SLANJE()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("77682302" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetAllStaticStrings()
        Try
            'set static strings
            Me.Text = str_Podes_Email_Send_Predefined_Lbl_Headline
            lbl_headline.Text = str_Podes_Email_Send_Predefined_Lbl_Headline
            lbl_description.Text = str_Podes_Email_Send_Predefined_LblDescription
            lbl_stat1.Text = str_PT_SLANJE_EMAIL_PORUKE
            lbl_F_options.Text = str_Podes_Email_Send_Predefined_Foptions
            UltraButton_Definicija_Slanja_Email.Text = str_Btn_DEFINICIJA_SLANJA_EMAILA

        Catch ex As Exception
            mod_log_ErrorFileWrite("77682303" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub DisplayCurrentConfig()
        Try
            'set text based on array index
            Select Case varConfig_EMAIL_SENDER_SETTINS.Email_Settings_Index_Enum
                Case 1
                    lbl_slanje_emaila.Text = str_PREDEFINIRANI_EMAIL

                Case 2
                    lbl_slanje_emaila.Text = str_PRILAGODENI_EMAIL

                Case Else
                    lbl_slanje_emaila.Text = str_PREDEFINIRANI_EMAIL

            End Select
            'end of setting text

        Catch ex As Exception
            mod_log_ErrorFileWrite("77682304" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Display_GUI()
        Try

            'form back color
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            '1 headline label
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)


            '2 description label
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)

            '3 status static label
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)

            '4 Email to send
            SET_GUI_FORMS_LABEL_MAIN(lbl_slanje_emaila) 'value

            '1) Options
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Definicija_Slanja_Email)


            'set visibility
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Definicija_Slanja_Email.Visible = False
                UltraButton_Cancel.Visible = False
                lbl_F_options.Visible = True
            Else
                UltraButton_Cancel.Visible = True
                UltraButton_Definicija_Slanja_Email.Visible = True
                lbl_F_options.Visible = False

            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("77682305" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_MAIN_Click(sender As Object, e As EventArgs) Handles UltraButton_Definicija_Slanja_Email.Click, UltraButton_Cancel.Click

        Try
            Dim ultra_Btn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            ' Matching is done on the designer Name strings and there is no Case Else, so renaming
            ' either button makes its click do nothing.
            Select Case ultra_Btn.Name
                Case "UltraButton_Definicija_Slanja_Email"
                    StartOption_SELECT_EMAIL_SLANJE()
                Case "UltraButton_Cancel"
                    StartOption_EXIT()

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("77682306" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_SELECT_EMAIL_SLANJE()
        Try
            Dim dt As DataTable = mod_datatables_get_EMAIL_SEND_POSTAVKE()
            'select
            Using SelectListForm As New frm_Pub_LIST_SELECT_SMALL
                SelectListForm.enum_CurFormSelectListSmall = Enum_SelectListSmall.EMAIL_SEND_POSTAVKE
                SelectListForm.SetData(dt)
                ' The list form is shown modally, so the code below runs only after it closes.
                SelectListForm.ShowDialog()

                ' This repaints the form behind the list once the list has closed, before its
                ' result is read.
                Me.Refresh()
                Application.DoEvents()

                If SelectListForm.DialogResult = Windows.Forms.DialogResult.OK Then
                    'display - selected option
                    Dim sel_Index As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(SelectListForm.sel_SortByRow.Cells("Index").Value)
                    Dim sel_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(SelectListForm.sel_SortByRow.Cells("Name").Value)

                    varConfig_EMAIL_SENDER_SETTINS.Email_Settings_Index_Enum = sel_Index
                    ' The label takes the row's Name text directly rather than the mapped text
                    ' from DisplayCurrentConfig.
                    lbl_slanje_emaila.Text = sel_Name

                End If
            End Using

        Catch ex As Exception
            ' The user sees a database-derived message, while the log gets the full exception
            ' text.
            Dim msg As String = mod_public_Get_DBase_ErrorMessage(ex.Message)
            Dim ErrMsg As New frm_Pub_MESSAGEBOX(msg, Enum_MessageBox.MSG_ERROR)
            ErrMsg.ShowDialog()
            mod_log_ErrorFileWrite("77682307" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_EXIT()
        Try
            ' When the form is shown with ShowDialog, setting DialogResult closes it, and
            ' FormClosing then saves the settings.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_log_ErrorFileWrite("77682308" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
