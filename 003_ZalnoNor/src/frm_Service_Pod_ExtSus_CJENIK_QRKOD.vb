' Settings dialog for the online QR-code price list. It keeps the account password in the shared
' config object, tests that account against the web service, and uploads the active articles and
' groups as a JSON payload object. Buttons and function keys both lead to the same StartOption
' methods, so each action has one implementation whichever input the program type exposes. Heavy
' work runs inside a wait form selected by an enum value, and this form only interprets the result
' string it returns. Config changes stay in memory until the form closes, when FormClosing writes
' them to disk.
Imports Newtonsoft.Json
Public Class frm_Service_Pod_ExtSus_CJENIK_QRKOD

    ''' <summary>
    ''' Styling and visibility are applied before the texts are set. If any step throws, the error
    ''' is logged and the steps after it are skipped, but the form is still created.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.       
            Display_GUI()
            SetAllStaticStrings()
        Catch ex As Exception
            mod_log_ErrorFileWrite("40914543001" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "Form events"
    ''' <summary>
    ''' FormClosing fires on every close, whatever the DialogResult. A password entered through
    ''' StartOption_LOZINKA is therefore written to disk even when the dialog ends with Cancel.
    ''' </summary>
    Private Sub frm_Service_Pod_ExtSust_Cjenik_QRKod_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The file path is the application directory, a backslash and the config file name.
            ' The whole shared config object is serialized, not only the password.
            modFile_SaveObject_Serialized(varConfig_EXT_SUSTAVI_QR_KOD_CJENIK, app_directory & "\" & str_CONFIG_FILE_NAME_ExtSust_QRkod_cjenik)
        Catch ex As Exception
            mod_log_ErrorFileWrite("40914543002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' On the PC program type Display_GUI hides every button, so these keys are then the only way
    ''' to reach the actions. Esc exits, F4 sets the password, F6 tests and F10 uploads. Any other
    ''' key falls into the empty Else and is ignored.
    ''' </summary>
    Private Sub frm_Service_Pod_ExtSust_Cjenik_QRKod_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                StartOption_EXIT()
            ElseIf e.KeyCode = Keys.F4 Then
                StartOption_LOZINKA()
            ElseIf e.KeyCode = Keys.F6 Then
                StartOption_TEST()
            ElseIf e.KeyCode = Keys.F10 Then
                StartOption_AZURIRAJ_ONLINE_CJENIK()
            Else

            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("40914543003" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Constructor functions GUI"
    ''' <summary>
    ''' The form caption and the headline label share one string, so changing that text changes
    ''' both.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_Podes_QRKod_Cjenik_LblMain
            lbl_headline.Text = str_Podes_QRKod_Cjenik_LblMain
            lbl_description.Text = str_Podes_QRKod_Cjenik_LblDescription
            lbl_stat1.Text = str_PT_LOZINKA
            lbl_F_options_1.Text = str_Podes_QRKod_Cjenik_Foptions_1
            lbl_F_options_2.Text = str_Podes_QRKod_Cjenik_Foptions_2

            UltraButton_Lozinka.Text = str_Btn_LOZINKA
            UltraButton_Test.Text = str_Btn_TEST
            UltraButton_Azuriraj_Online_Cjenik.Text = str_Btn_AZURIRAJ_ONLINE_CJENIK

        Catch ex As Exception
            mod_log_ErrorFileWrite("40914543004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The label gets only the masked form from the stars helper, never the password itself.
    ''' </summary>
    Public Sub DisplayCurrentConfig()
        Try
            lbl_lozinka.Text = mod_public_Get_StarsPasswordString(varConfig_EXT_SUSTAVI_QR_KOD_CJENIK.v_Lozinka)
        Catch ex As Exception
            mod_log_ErrorFileWrite("40914543005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared skin to the form, labels and buttons, then picks the input mode from the
    ''' licence program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            SET_GUI_FORMS_LABEL_MAIN(lbl_lozinka)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options_2)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Lozinka)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Test)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Azuriraj_Online_Cjenik)

            'BUTTONI PRIKAZ
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Test.Visible = False
                UltraButton_Azuriraj_Online_Cjenik.Visible = False
                UltraButton_Lozinka.Visible = False
                UltraButton_Cancel.Visible = False

                lbl_F_options_1.Visible = True
                lbl_F_options_2.Visible = True
            Else
                UltraButton_Cancel.Visible = True
                UltraButton_Test.Visible = True
                UltraButton_Azuriraj_Online_Cjenik.Visible = True
                UltraButton_Lozinka.Visible = True

                lbl_F_options_1.Visible = False
                lbl_F_options_2.Visible = False
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("40914543006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all four buttons and dispatches on the control's Name string. A button
    ''' renamed in the designer would match no Case and do nothing, because the Select has no Case
    ''' Else.
    ''' </summary>
    Private Sub UltraButton_MAIN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click, UltraButton_Lozinka.Click, UltraButton_Test.Click, UltraButton_Azuriraj_Online_Cjenik.Click
        Try
            Dim UltraButton_Main As Infragistics.Win.Misc.UltraButton = sender
            Select Case UltraButton_Main.Name
                Case "UltraButton_Lozinka"
                    StartOption_LOZINKA()
                Case "UltraButton_Test"
                    StartOption_TEST()
                Case "UltraButton_Azuriraj_Online_Cjenik"
                    StartOption_AZURIRAJ_ONLINE_CJENIK()
                Case "UltraButton_Cancel"
                    StartOption_EXIT()
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("40914543007" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "WEB CJENIK TEST WEBSERVICE"
    ''' <summary>
    ''' The test runs in two stages: a local check that a password is set, then a confirmed
    ''' background call. The wait form's ResObj string decides which message or test window follows.
    ''' </summary>
    Public Sub StartOption_TEST()
        Try
            ' In Visual Basic, comparing a String with "" using = also treats Nothing as equal. An
            ' unset password is therefore rejected here as well, before any network work starts.
            If varConfig_EXT_SUSTAVI_QR_KOD_CJENIK.v_Lozinka = "" Then
                Dim FormPub_MESSAGE As New frm_Pub_MESSAGEBOX(str_Podes_QRKod_Cjenik_MsgBox_TEST_ERROR_EMPTY_PASSWORD, Enum_MessageBox.MSG_ERROR)
                FormPub_MESSAGE.ShowDialog()
            Else
                Dim FormPub_MESSAGE As New frm_Pub_MESSAGEBOX(str_Podes_QRKod_Cjenik_MsgBox_TEST_ASK, Enum_MessageBox.MSG_QUESTION)
                FormPub_MESSAGE.ShowDialog()

                ' Any answer other than OK on the confirmation ends the method silently.
                If FormPub_MESSAGE.DialogResult = DialogResult.OK Then
                    Dim FormWAIT As New frm_Pub_WAIT_BW_MAIN
                    FormWAIT.enum_IndexDBAction = Enum_DB_Wait.TEST_QR_KOD_WEB_CJENIK
                    FormWAIT.ShowDialog()
                    If FormWAIT.DialogResult = DialogResult.OK Then
                        Dim ReturnValue As String = FormWAIT.ResObj
                        ' A success result carries a folder index after a '#'. For "USER_OK#17",
                        ' Split gives "USER_OK" and "17", and index 1 yields "17". If no '#' is
                        ' present, index 1 throws, and the outer Catch reports the error.
                        If ReturnValue.StartsWith("USER_OK") Then
                            Dim str_folder_index As String = ReturnValue.Split(New Char() {"#"c})(1)
                            ' The folder index is put into a fixed web path ending in index.html.
                            ' The test form receives only this address.
                            Dim str_web_cjenik_url As String = "http://www.cjenik-host.example/bpos_cjenik/data/" & str_folder_index & "/index.html"
                            Dim FormTEST As New frm_Service_Pod_ExtSus_CJENIK_QRKOD_Test
                            FormTEST.SetData(str_web_cjenik_url)
                            FormTEST.ShowDialog()

                        ElseIf ReturnValue = "USER_INACTIVE" Then
                            Dim FormPub_MESSAGE_INFO As New frm_Pub_MESSAGEBOX(str_Podes_QRKod_Cjenik_MsgBox_USER_INACTIVE, Enum_MessageBox.MSG_ERROR)
                            FormPub_MESSAGE_INFO.ShowDialog()
                        ElseIf ReturnValue = "USER_NOT_EXISTS" Then
                            Dim FormPub_MESSAGE_INFO As New frm_Pub_MESSAGEBOX(str_Podes_QRKod_Cjenik_MsgBox_USER_NOT_EXISTS, Enum_MessageBox.MSG_ERROR)
                            FormPub_MESSAGE_INFO.ShowDialog()
                        Else
                            Dim FormPub_MESSAGE_INFO As New frm_Pub_MESSAGEBOX(str_Podes_QRKod_Cjenik_MsgBox_UNKNOWN_ERROR & vbNewLine & FormWAIT.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                            FormPub_MESSAGE_INFO.ShowDialog()
                        End If
                    ElseIf FormWAIT.DialogResult = DialogResult.Abort Then
                        Dim FormPub_MESSAGE_INFO As New frm_Pub_MESSAGEBOX(str_Podes_QRKod_Cjenik_MsgBox_TEST_ERROR & vbNewLine & FormWAIT.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                        FormPub_MESSAGE_INFO.ShowDialog()
                    End If
                End If
            End If
        Catch ex As Exception
            ' Here the full exception text, including the stack trace, is passed to the message
            ' helper. The other handlers pass only ex.Message.
            Dim Err_Message As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim FormPub_MESSAGE As New frm_Pub_MESSAGEBOX(Err_Message, Enum_MessageBox.MSG_ERROR)
            FormPub_MESSAGE.ShowDialog()
            mod_log_ErrorFileWrite("40914543008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Uploads the price list. It loads the active articles sorted by code and the groups sorted by
    ''' order index, narrows both with the hospitality helpers and builds the payload. It refuses to
    ''' upload if either narrowed table is empty, then asks for confirmation and sends the payload
    ''' through the wait form.
    ''' </summary>
    Public Sub StartOption_AZURIRAJ_ONLINE_CJENIK()
        Try
            'zadnja provjera - samo aktivni artikli
            Dim List_ARTIKLI As New cls_osn_ARTIKAL_List
            List_ARTIKLI.Query_IS_ACTIVE = Enum_ActiveQueryType.ACTIVE
            ' The list object passed in carries the active-only filter and is then replaced by the
            ' list the database returns.
            List_ARTIKLI = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(List_ARTIKLI)
            List_ARTIKLI.Lista_DView.Sort = "ar_sifra"
            ' ToTable copies the rows in the view's sort order, so the helpers below receive
            ' articles already ordered by code.
            Dim Lista_ARTIKLI_DATATABLE As DataTable = List_ARTIKLI.Lista_DView.ToTable

            Dim List_GRUPE As cls_osn_GRUPA_ARTIKALA_List = var_DatabaseObject.DBase_Get_GRUPA_ARTIKALA
            List_GRUPE.Lista_DView.Sort = "ga_order_index"
            Dim Lista_GRUPE_DATATABLE As DataTable = List_GRUPE.Lista_DView.ToTable

            ' The emptiness checks further down use these narrowed tables, not the raw database
            ' tables.
            Dim UGOSTITELJSTVO_Lista_GRUPE_DATATABLE As DataTable = mod_qr_kod_cjenik_Get_Ugostiteljstvo_GRUPA_ARTIKALA_DataTable(Lista_GRUPE_DATATABLE)
            Dim UGOSTITELJSTVO_Lista_ARTIKLI_DATATABLE As DataTable = mod_qr_kod_cjenik_Get_Ugostiteljstvo_ARTIKALI_DataTable(Lista_ARTIKLI_DATATABLE)

            'KREIRAJ JSON OBJEKT ZA SLANJE
            Dim Send_JSON_Cjenik As New cls_rest_QRCODE_CJENIK
            ' Object and company identity fields are copied from the licence config, so the
            ' payload always reflects the licence that is currently loaded.
            Send_JSON_Cjenik.var_Object_Type = varConfig_LICENCE_WORK.str_CONFIG_ObjectType
            Send_JSON_Cjenik.var_Object_Name = varConfig_LICENCE_WORK.str_CONFIG_ObjectName
            Send_JSON_Cjenik.var_Object_Address_Name = varConfig_LICENCE_WORK.str_CONFIG_ObjectAddress_Name
            Send_JSON_Cjenik.var_Object_Address_Number = varConfig_LICENCE_WORK.str_CONFIG_ObjectAddress_Broj
            Send_JSON_Cjenik.var_Object_Place_Name = varConfig_LICENCE_WORK.str_CONFIG_ObjectPlace_Name
            Send_JSON_Cjenik.var_Object_Place_PostanskiBroj = varConfig_LICENCE_WORK.str_CONFIG_ObjectPlace_PostanskiBroj

            Send_JSON_Cjenik.var_Tvrtka_Name = varConfig_LICENCE_WORK.str_CONFIG_CompanyName
            Send_JSON_Cjenik.var_Tvrtka_Address_Name = varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Name
            Send_JSON_Cjenik.var_Tvrtka_Address_Number = varConfig_LICENCE_WORK.str_CONFIG_CompanyAddress_Broj
            Send_JSON_Cjenik.var_Tvrtka_Place_Name = varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_Name
            Send_JSON_Cjenik.var_Tvrtka_Place_PostanskiBroj = varConfig_LICENCE_WORK.str_CONFIG_CompanyPlace_PostanskiBroj
            Send_JSON_Cjenik.var_Tvrtka_OIB = varConfig_LICENCE_WORK.str_CONFIG_CompanyOIB
            ' The text fields are built before the emptiness checks below, so these helpers must
            ' cope with a table that has zero rows.
            Send_JSON_Cjenik.var_in_Grupe_Full_Text = mod_qr_kod_cjenik_Get_Grupe_Artikala_FULL_TEXT_From_DATATABLE(UGOSTITELJSTVO_Lista_GRUPE_DATATABLE)
            Send_JSON_Cjenik.var_in_Artikli_Full_Text = mod_qr_kod_cjenik_Get_Artikli_FULL_TEXT_From_DATATABLE(UGOSTITELJSTVO_Lista_ARTIKLI_DATATABLE)

            ' Groups are checked first. If both tables are empty, only the empty-groups message
            ' appears.
            If UGOSTITELJSTVO_Lista_GRUPE_DATATABLE.Rows.Count = 0 Then
                Dim FormPub_MESSAGE_ERROR As New frm_Pub_MESSAGEBOX(str_Podes_QRKod_Cjenik_MsgBox_UPLOAD_CJENIK_NOT_ALOWED_EMPTY_GRUPE, Enum_MessageBox.MSG_ERROR)
                FormPub_MESSAGE_ERROR.ShowDialog()
                Return
            End If

            If UGOSTITELJSTVO_Lista_ARTIKLI_DATATABLE.Rows.Count = 0 Then
                Dim FormPub_MESSAGE_ERROR As New frm_Pub_MESSAGEBOX(str_Podes_QRKod_Cjenik_MsgBox_UPLOAD_CJENIK_NOT_ALOWED_EMPTY_ARTIKLI, Enum_MessageBox.MSG_ERROR)
                FormPub_MESSAGE_ERROR.ShowDialog()
                Return
            End If

            Dim FormPub_MESSAGE As New frm_Pub_MESSAGEBOX(str_Podes_QRKod_Cjenik_MsgBox_UPLOAD_CJENIK_ASK, Enum_MessageBox.MSG_QUESTION)
            FormPub_MESSAGE.ShowDialog()

            If FormPub_MESSAGE.DialogResult = DialogResult.OK Then
                Dim FormWAIT As New frm_Pub_WAIT_BW_MAIN
                FormWAIT.enum_IndexDBAction = Enum_DB_Wait.UPLOAD_QR_KOD_WEB_CJENIK
                ' The payload is handed to the wait form as its first argument object. Nothing is
                ' sent until the user confirms.
                FormWAIT.ArgumentObj_1 = Send_JSON_Cjenik
                FormWAIT.ShowDialog()
                If FormWAIT.DialogResult = DialogResult.OK Then
                    Dim ReturnValue As String = FormWAIT.ResObj
                    ' Only the exact string "ACTION_OK" counts as success.
                    If ReturnValue = "ACTION_OK" Then
                        Dim FormPub_MESSAGE_INFO As New frm_Pub_MESSAGEBOX(str_Podes_QRKod_Cjenik_MsgBox_UPLOAD_CJENIK_OK, Enum_MessageBox.MSG_INFO)
                        FormPub_MESSAGE_INFO.ShowDialog()
                    ElseIf ReturnValue = "USER_INACTIVE" Then
                        Dim FormPub_MESSAGE_INFO As New frm_Pub_MESSAGEBOX(str_Podes_QRKod_Cjenik_MsgBox_UPLOAD_CJENIK_USER_INACTIVE, Enum_MessageBox.MSG_ERROR)
                        FormPub_MESSAGE_INFO.ShowDialog()
                    ElseIf ReturnValue = "USER_NOT_EXISTS" Then
                        Dim FormPub_MESSAGE_INFO As New frm_Pub_MESSAGEBOX(str_Podes_QRKod_Cjenik_MsgBox_UPLOAD_CJENIK_USER_NOT_EXISTS, Enum_MessageBox.MSG_ERROR)
                        FormPub_MESSAGE_INFO.ShowDialog()
                    ElseIf ReturnValue.StartsWith("ERROR_") Then
                        Dim FormPub_MESSAGE_INFO As New frm_Pub_MESSAGEBOX(str_Podes_QRKod_Cjenik_MsgBox_UPLOAD_CJENIK_ERROR_SERVER & vbNewLine & FormWAIT.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                        FormPub_MESSAGE_INFO.ShowDialog()
                    Else
                        Dim FormPub_MESSAGE_INFO As New frm_Pub_MESSAGEBOX(str_Podes_QRKod_Cjenik_MsgBox_UPLOAD_CJENIK_ERROR & vbNewLine & FormWAIT.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                        FormPub_MESSAGE_INFO.ShowDialog()
                    End If
                ElseIf FormWAIT.DialogResult = DialogResult.Abort Then
                    Dim FormPub_MESSAGE_INFO As New frm_Pub_MESSAGEBOX(str_Podes_QRKod_Cjenik_MsgBox_UPLOAD_CJENIK_ERROR & vbNewLine & FormWAIT.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                    FormPub_MESSAGE_INFO.ShowDialog()
                End If
            End If
        Catch ex As Exception
            ' Unlike the test handler, only ex.Message is passed to the message helper here.
            Dim Err_Message As String = mod_public_Get_DBase_ErrorMessage(ex.Message)
            Dim FormPub_MESSAGE_INFO As New frm_Pub_MESSAGEBOX(Err_Message, Enum_MessageBox.MSG_ERROR)
            FormPub_MESSAGE_INFO.ShowDialog()
            mod_log_ErrorFileWrite("40914543009" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Manipulate File Config"
    ''' <summary>
    ''' Asks for the password through the shared text-input helper, starting from an empty value.
    ''' The cancel sentinel leaves the stored password unchanged. Any other string, including an
    ''' empty one, replaces it in memory and refreshes the masked label, and the file is written
    ''' only on close.
    ''' </summary>
    Public Sub StartOption_LOZINKA()
        Try
            Dim Value_String As String = mod_Input_INSERT_TEXT("", 40, str_Podes_QRKod_Cjenik_keyboard_Msg_UNOS_LOZINKA)
            If Value_String = str_SYS_KEYBOARD_CANCELED Then

            Else
                varConfig_EXT_SUSTAVI_QR_KOD_CJENIK.v_Lozinka = Value_String
                lbl_lozinka.Text = mod_public_Get_StarsPasswordString(varConfig_EXT_SUSTAVI_QR_KOD_CJENIK.v_Lozinka)
            End If

        Catch ex As Exception
            Dim Err_Message As String = mod_public_Get_DBase_ErrorMessage(ex.Message)
            Dim FormPub_MESSAGE As New frm_Pub_MESSAGEBOX(Err_Message, Enum_MessageBox.MSG_ERROR)
            FormPub_MESSAGE.ShowDialog()
            mod_log_ErrorFileWrite("40914543010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_EXIT()
        Try
            ' When the form is shown with ShowDialog, setting DialogResult closes it. This raises
            ' FormClosing, which saves the config.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_log_ErrorFileWrite("40914543011" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

End Class
