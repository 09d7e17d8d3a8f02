''' <summary>
''' List of the e-mail addresses the reports are sent to (varConfig_EMAIL_RECIPIENTS, cnfg file
''' str_CONFIG_FILE_NAME_Email_Recipients: Email_Address, SortIndex). Opened from the administrator's service
''' menu as InitCurrentConfig(current list) and ShowDialog: F5 new address, F6 change the address, F2 change its
''' display index, F8 delete it, ESC out; each change is saved at once. An address must not be empty and must
''' pass mod_public_Check_Email_Address. Written from its caller and its texts (frm_EmailRecipients_*) as the
''' settings lists beside it look (the grid form of frm_Service_Pod_ExtSus_Kartice_M2PAY_Rad, its designer);
''' the tree held the caller, the texts and the settings class but not the form.
''' </summary>
Public Class frm_Service_Pod_Rest_EMAIL_Recipients_List

    ''' <summary>
    ''' The working copy that the grid shows and every option edits. InitCurrentConfig fills it, so
    ''' the options and Refresh_Count need that call to have run first.
    ''' </summary>
    Dim CurrentObj As cls_settings_email_recipients

    ''' <summary>
    ''' Styling and texts act on controls that InitializeComponent creates, so both calls must come
    ''' after it. A failure is only logged, and the form still opens.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            Call Display_GUI()
            Call SetAllStaticStrings()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83852001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Escape sets DialogResult to Cancel, which closes the form when it was opened with
    ''' ShowDialog. The F-keys act on the grid's active row, or on the whole list for F5, and each
    ''' change saves its own result.
    ''' </summary>
    Private Sub frm_Service_Pod_Rest_EMAIL_Recipients_List_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape : Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Case Keys.F2 : Call StartOption_EDIT_INDEX()
                Case Keys.F5 : Call StartOption_INSERT()
                Case Keys.F6 : Call StartOption_EDIT()
                Case Keys.F8 : Call StartOption_DELETE()
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83852002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frm_EmailRecipients_Caption
            lbl_main.Text = frm_EmailRecipients_Lbl_Main
            lbl_F_options.Text = frm_EmailRecipients_Foption_1 & "    " & frm_EmailRecipients_Foption_2
            UltraButton_Izmjena.Text = str_Btn_IZMJENA
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83852003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>Shows a copy of the list; the copy becomes the program's list when it is saved.</summary>
    Public Sub InitCurrentConfig(ByVal inObj As cls_settings_email_recipients)
        Try
            CurrentObj = New cls_settings_email_recipients
            If inObj IsNot Nothing AndAlso inObj.Emails_DTable IsNot Nothing Then
                CurrentObj.Emails_DTable = inObj.Emails_DTable.Copy
            Else
                ' With no incoming list or table, the default list is used directly and is not
                ' copied.
                CurrentObj.Emails_DTable = Init_Config_Default_EMAIL_RECIPIENTS().Emails_DTable
            End If
            ' The grid binds to the sorted view, so rows with the same SortIndex fall in address
            ' order. For example, b@x at 1, a@x at 1 and c@x at 2 show as a@x, b@x, c@x. A row
            ' moves as soon as its SortIndex changes.
            CurrentObj.Emails_DTable.DefaultView.Sort = "SortIndex, Email_Address"
            UltraGrid_Main.DataSource = CurrentObj.Emails_DTable.DefaultView
            Call Refresh_Count()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83852004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Refresh_Count()
        ' The count comes from the underlying table, so three rows show the grid caption text
        ' followed by " 3".
        UltraGrid_Main.Text = frm_EmailRecipients_gridCaption & " " & CurrentObj.Emails_DTable.Rows.Count
    End Sub

    Private Sub SaveNewConfigParams()
        Try
            ' A new settings object gets its own copy of the table, so later edits here don't
            ' change the global until the next save. The whole list is written to the file each
            ' time. The global is replaced before serialization, so it changes even if writing the
            ' file throws.
            varConfig_EMAIL_RECIPIENTS = New cls_settings_email_recipients
            varConfig_EMAIL_RECIPIENTS.Emails_DTable = CurrentObj.Emails_DTable.Copy
            Call modFile_SaveObject_Serialized(varConfig_EMAIL_RECIPIENTS, app_directory & "\" & str_CONFIG_FILE_NAME_Email_Recipients)
            Call Refresh_Count()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83852005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>The address typed, or Nothing (cancelled, empty or not an e-mail address: told).</summary>
    Private Function Get_Inserted_Email(ByVal in_Text As String, ByVal in_Description As String) As String
        ' Cancel is detected before trimming. Leading and trailing spaces are removed before the
        ' empty and format checks, so the stored address has no outer spaces.
        Dim value As String = mod_Input_INSERT_TEXT(in_Text, 100, in_Description)
        If value = str_SYS_KEYBOARD_CANCELED Then Return Nothing
        value = value.Trim
        If value = "" Then
            Dim frm As New frm_Pub_MESSAGEBOX(frm_EmailRecipients_Msg_EmailEmpty, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            Return Nothing
        End If
        If Not mod_public_Check_Email_Address(value) Then
            Dim frm As New frm_Pub_MESSAGEBOX(frm_EmailRecipients_Msg_EmailFormatError, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            Return Nothing
        End If
        Return value
    End Function

    Private Function Get_ActiveDataRow() As DataRow
        If UltraGrid_Main.ActiveRow Is Nothing Then Return Nothing
        ' The grid is bound to DefaultView, so each grid row's ListObject is a DataRowView. Its
        ' Row is returned so that edits land in the table itself.
        Return CType(UltraGrid_Main.ActiveRow.ListObject, DataRowView).Row
    End Function

    Public Sub StartOption_INSERT()
        Try
            Dim value As String = Get_Inserted_Email("", frm_EmailRecipients_Msg_InsertEmail)
            If value Is Nothing Then Exit Sub
            ' The new address gets one more than the highest SortIndex, so it sorts last. For
            ' example, indexes 1, 4 and 2 give 5, and an empty table gives 1. Rows.Add fills the
            ' columns by position, address then index, and doesn't check for duplicate addresses.
            Dim maxIndex As Integer = 0
            For Each r As DataRow In CurrentObj.Emails_DTable.Rows
                maxIndex = Math.Max(maxIndex, mod_convert_data_DB_To_APP_Get_INTEGER(r("SortIndex")))
            Next
            CurrentObj.Emails_DTable.Rows.Add(value, maxIndex + 1)
            Call SaveNewConfigParams()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83852006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_EDIT()
        Try
            Dim row As DataRow = Get_ActiveDataRow()
            If row Is Nothing Then Exit Sub
            ' The current address is the starting text. If the prompt returns Nothing, the row is
            ' untouched and nothing is saved.
            Dim value As String = Get_Inserted_Email(mod_convert_data_DB_To_APP_Get_TEXT(row("Email_Address")), frm_EmailRecipients_Msg_EditEmail)
            If value Is Nothing Then Exit Sub
            row("Email_Address") = value
            Call SaveNewConfigParams()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83852007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_EDIT_INDEX()
        Try
            Dim row As DataRow = Get_ActiveDataRow()
            If row Is Nothing Then Exit Sub
            ' The returned number is compared with the keyboard's cancel value. Any other value is
            ' cast to Integer and stored, and equal indexes are allowed, so the view orders those
            ' rows by address.
            Dim value As Double = mod_Input_INSERT_INTEGER(mod_convert_data_DB_To_APP_Get_INTEGER(row("SortIndex")), frm_EmailRecipients_Msg_EditIndex, False)
            If value = var_Enum_KEYBOARD_NR_CANCELED Then Exit Sub
            row("SortIndex") = CInt(value)
            Call SaveNewConfigParams()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83852008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_DELETE()
        Try
            Dim row As DataRow = Get_ActiveDataRow()
            If row Is Nothing Then Exit Sub
            ' The row is removed only on an OK answer. Indexes of the remaining rows are not
            ' renumbered, so gaps stay.
            Dim frm As New frm_Pub_MESSAGEBOX(frm_EmailRecipients_Msg_AskDelete, Enum_MessageBox.MSG_QUESTION)
            frm.ShowDialog()
            If frm.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub
            CurrentObj.Emails_DTable.Rows.Remove(row)
            Call SaveNewConfigParams()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83852009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_main)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)
            ' On PC the on-screen buttons are hidden, the F-key hint is shown and the grid fills
            ' the form. Otherwise the buttons stay visible and the hint is hidden.
            Dim is_PC As Boolean = (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC)
            For Each btn As Infragistics.Win.Misc.UltraButton In New Infragistics.Win.Misc.UltraButton() {UltraButton_Izmjena, UltraButton_Cancel, UltraButton_page_up, UltraButton_up, UltraButton_down, UltraButton_page_down}
                Call SET_GUI_FORMS_ULTRA_BUTTON(btn)
                btn.Visible = Not is_PC
            Next
            lbl_F_options.Visible = is_PC
            If is_PC Then UltraGrid_Main.Dock = DockStyle.Fill
            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83852010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Activating a row also selects it, so the highlighted row is the one that F2, F6 and
            ' F8 act on.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83852011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Every column is first hidden and made read-only. Only SortIndex and Email_Address
            ' are then set up for display, so any other column of the table stays out of view.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "SortIndex", str_GridHeader_INDEX, "", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Email_Address", str_EmailRecipients_Caption, "", 300, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83852012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            ' The helper learns which button was pressed only from its Name.
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, CType(sender, Infragistics.Win.Misc.UltraButton).Name)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83852013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click, UltraButton_Izmjena.Click
        Try
            ' Dispatch matches the button's Name string. Izmjena runs the same edit as F6, and
            ' Cancel closes the dialog as Escape does.
            Select Case CType(sender, Infragistics.Win.Misc.UltraButton).Name
                Case "UltraButton_Izmjena" : Call StartOption_EDIT()
                Case "UltraButton_Cancel" : Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83852014" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
