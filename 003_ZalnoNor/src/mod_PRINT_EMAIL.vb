''' <summary>
''' Emails a report as a PDF attachment to recipients the user picks from a configured address list.
''' The sub checks the sender and recipient settings and resolves the SMTP account from either the
''' predefined or the custom configuration. It then shows a multi-select dialog and builds the
''' subject, message and attachment name. A wait form does the actual sending and counting, and the
''' final message box is chosen from the error text it leaves behind. Every failure ends in an error
''' message box; nothing is returned or rethrown.
''' </summary>
Public Module mod_PRINT_EMAIL
    ''' <summary>
    ''' in_Enum_PrintIndex and inObj are not used here except to be passed unchanged to the wait
    ''' form, together with the attachment name.
    ''' </summary>
    Public Sub mod_print_email_EMAIL_SEND(ByVal in_Enum_PrintIndex As mod_CONSTANTS.Enum_PrintIndex, ByVal str_Report_TITLE As String, ByVal inObj As Object)

        Try

            Dim PomSender_Email_Address As String
            Dim PomSender_SMTP_Server As String
            Dim PomSender_UserName As String
            Dim PomSender_Password As String
            Dim PomSender_Use_SSL As Boolean
            Dim PomSender_Port As String

            ' In custom-sender mode an empty sender address aborts before any dialog is shown,
            ' since the SMTP settings below would be taken from that same empty configuration.
            If varConfig_EMAIL_SENDER_SETTINS.Email_Settings_Index_Enum = Enum_Email_Settings_Index.PRILAGODENI_SLANJA Then
                If varConfig_EMAIL_SENDER_PRILAGODENI.Email_Address = "" Then
                    Dim itmp_MSSGBOX As New frm_Pub_MESSAGEBOX(str_EmailSend_MsgBox_EMPTY_PRILAGODENI_SENDER, Enum_MessageBox.MSG_ERROR)
                    itmp_MSSGBOX.ShowDialog()
                    Exit Sub
                End If
            End If

            ' With no configured recipients there is nothing to choose from in the selection
            ' dialog, so the user is told and the sub stops.
            If varConfig_EMAIL_RECIPIENTS.Emails_DTable.Rows.Count = 0 Then
                Dim itmp_MSSGBOX As New frm_Pub_MESSAGEBOX(str_EmailSend_MsgBox_EMPTY_RECIPIENTS_LIST, Enum_MessageBox.MSG_ERROR)
                itmp_MSSGBOX.ShowDialog()
                Exit Sub
            End If


            ' Every predefined branch, and the outer Case Else for any other mode, resolves to the
            ' same fixed report account, with its password read from the settings store. Only
            ' custom mode uses the user's own sender values. Because each path assigns all six
            ' locals, they are always set before use.
            Select Case varConfig_EMAIL_SENDER_SETTINS.Email_Settings_Index_Enum
                Case Enum_Email_Settings_Index.PREDEFINIRANA_SLANJA
                    Select Case varConfig_EMAIL_SENDER_PREDEFINED.Email_Predefined_Index_Enum
                        Case Enum_Email_Predefined_Index.PLAVO_ST_REPORT
                            PomSender_Email_Address = "report@mailhost.example"
                            PomSender_SMTP_Server = "mailhost.example"
                            PomSender_UserName = "report@mailhost.example"
                            PomSender_Password = mod_service_Get_SETTING("EMAIL_PREDEFINED_REPORT_PASSWORD")
                            PomSender_Use_SSL = True
                            PomSender_Port = "587"
                        Case Else
                            PomSender_Email_Address = "report@mailhost.example"
                            PomSender_SMTP_Server = "mailhost.example"
                            PomSender_UserName = "report@mailhost.example"
                            PomSender_Password = mod_service_Get_SETTING("EMAIL_PREDEFINED_REPORT_PASSWORD")
                            PomSender_Use_SSL = True
                            PomSender_Port = "587"
                    End Select
                Case Enum_Email_Settings_Index.PRILAGODENI_SLANJA
                    PomSender_Email_Address = varConfig_EMAIL_SENDER_PRILAGODENI.Email_Address
                    PomSender_SMTP_Server = varConfig_EMAIL_SENDER_PRILAGODENI.SMTP_Server
                    PomSender_UserName = varConfig_EMAIL_SENDER_PRILAGODENI.UserName
                    PomSender_Password = varConfig_EMAIL_SENDER_PRILAGODENI.Password
                    PomSender_Use_SSL = varConfig_EMAIL_SENDER_PRILAGODENI.Use_SSL
                    ' The port is kept as text here and turned back into an integer with CInt when
                    ' the mail object is created.
                    PomSender_Port = CStr(varConfig_EMAIL_SENDER_PRILAGODENI.Port)
                Case Else
                    Select Case varConfig_EMAIL_SENDER_PREDEFINED.Email_Predefined_Index_Enum
                        Case Enum_Email_Predefined_Index.PLAVO_ST_REPORT
                            PomSender_Email_Address = "report@mailhost.example"
                            PomSender_SMTP_Server = "mailhost.example"
                            PomSender_UserName = "report@mailhost.example"
                            PomSender_Password = mod_service_Get_SETTING("EMAIL_PREDEFINED_REPORT_PASSWORD")
                            PomSender_Use_SSL = True
                            PomSender_Port = "587"
                        Case Else
                            PomSender_Email_Address = "report@mailhost.example"
                            PomSender_SMTP_Server = "mailhost.example"
                            PomSender_UserName = "report@mailhost.example"
                            PomSender_Password = mod_service_Get_SETTING("EMAIL_PREDEFINED_REPORT_PASSWORD")
                            PomSender_Use_SSL = True
                            PomSender_Port = "587"
                    End Select
            End Select


            Dim itmp_frm As New frm_Pub_LIST_SELECT_MULTISELECT(Enum_MultiSelectList.EMAIL_RECIPIENTS)

            Dim itmp_osn_list As New cls_osn__LIST
            ' Copy gives the dialog its own table, so the added IsSelected column never lands on
            ' the shared recipient configuration.
            itmp_osn_list.Lista_DTable = varConfig_EMAIL_RECIPIENTS.Emails_DTable.Copy
            itmp_osn_list.Lista_DTable.Columns.Add("IsSelected", Type.GetType("System.String"))
            itmp_osn_list.Lista_DView = itmp_osn_list.Lista_DTable.DefaultView

            itmp_frm.SetData(itmp_osn_list.Lista_DView)
            itmp_frm.ShowDialog()

            ' Cancelling the recipient dialog ends the sub silently, with no message.
            If itmp_frm.DialogResult <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            Dim list_EMAILS_TO_SEND_DTable As DataTable = itmp_frm.sel_DTable


            ' The array is sized from the selected rows: three selected rows give indices 0 to 2,
            ' and zero selected rows give an empty array, so the loop does not run.
            Dim STR_EMAILS_TO_SEND(list_EMAILS_TO_SEND_DTable.Rows.Count - 1) As String
            Dim i As Int32

            For i = 0 To list_EMAILS_TO_SEND_DTable.Rows.Count - 1
                STR_EMAILS_TO_SEND(i) = CStr(list_EMAILS_TO_SEND_DTable.Rows(i).Item("Email_Address"))
            Next

            ' The corrected title feeds both the subject and the attachment file name below.
            Dim pom_report_title As String = mod_text_format_Get_FILE_NAME_CORRECTED(str_Report_TITLE)

            Dim itmp_send_mail As New cls_ser_EMAIL(PomSender_SMTP_Server, PomSender_Email_Address, PomSender_UserName, PomSender_Password, PomSender_Use_SSL, CInt(PomSender_Port))
            Dim subject_po As String = ""
            ' Subject layout is "Naslov - ObjectType ObjectName - title", built from the e-mail
            ' text settings and the main licence.
            subject_po &= varConfig_EMAIL_TEXT.Naslov & " - "
            subject_po &= varConfig_LICENCE_MAIN.str_CONFIG_ObjectType & " " & varConfig_LICENCE_MAIN.str_CONFIG_ObjectName & " - "
            subject_po &= pom_report_title

            'replace korekcija za stare MAIL AGENT
            subject_po = subject_po.Replace("\", "-")
            subject_po = subject_po.Replace("/", "-")

            Dim message_po As String = varConfig_EMAIL_TEXT.GetMailSadrzaj()

            itmp_send_mail.Set_Subject(subject_po)
            itmp_send_mail.Set_Message(message_po)

            ' The attachment name goes through the same steps as the file names in the Excel and
            ' PDF exports: lower case, the two text helpers, then spaces to underscores, so "daily
            ' sales" gives "..._sales.pdf" with ".pdf" appended.
            Dim pom_title_ZA_ATTACH As String = pom_report_title.ToLower
            pom_title_ZA_ATTACH = mod_public_Get_String_UppercaseFirstLetter(pom_title_ZA_ATTACH)
            pom_title_ZA_ATTACH = mod_text_format_CORRECT_CROATIAN_LETTERS(pom_title_ZA_ATTACH)
            pom_title_ZA_ATTACH = pom_title_ZA_ATTACH.Replace(" ", "_")
            pom_title_ZA_ATTACH &= ".pdf"

            ' The wait form sends the mail to each address and, once closed, exposes the total,
            ' success and error counters and the last error text read below.
            Dim itmpWAIT As New frm_Pub_WAIT_EMAIL(itmp_send_mail, STR_EMAILS_TO_SEND, inObj, in_Enum_PrintIndex, pom_title_ZA_ATTACH)
            itmpWAIT.ShowDialog()

            Dim pom_info As String = str_EmailSend_UKUPAN_BROJ_SLANJA & " " & itmpWAIT.cntr_ALL & ".   "
            pom_info &= str_EmailSend_BROJ_USPJESNIH_SLANJA & " " & itmpWAIT.cntr_OK & ".   "
            pom_info &= str_EmailSend_BROJ_GRESAKA & " " & itmpWAIT.cntr_ERRORS & "."

            ' The outcome is decided only by whether the error text is empty; the counters are
            ' shown only in the error message.
            If itmpWAIT.m_bw_ErrMess = "" Then
                Dim itmp_info As New frm_Pub_MESSAGEBOX(str_EmailSend_MsgBox_SENDED_OK, Enum_MessageBox.MSG_INFO)
                itmp_info.ShowDialog()
            Else
                Dim itmp_info As New frm_Pub_MESSAGEBOX(str_EmailSend_MsgBox_SENDED_ERROR & "   " & pom_info & "   " & itmpWAIT.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                itmp_info.ShowDialog()
            End If


        Catch ex As Exception
            ' Any exception, from the configuration checks through the dialogs and mail setup, is
            ' shown to the user rather than propagated.
            Dim mssg_error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            mssg_error.ShowDialog()
        End Try
    End Sub

End Module
