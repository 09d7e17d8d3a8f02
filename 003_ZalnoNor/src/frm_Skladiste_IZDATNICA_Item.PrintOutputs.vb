' Provides the output actions for the form's current document object, Current_Obj, all using the
' PRINT_SKLADISTE_IZDATNICA print index: POS print, A4 print, PDF, Excel and email. Each action
' reads Current_Obj when it runs, so the object must be set first. PDF, Excel and email build the
' same file name from the fiscal config values, the report title and the document number. Each
' action logs errors with its own numeric code.
Partial Public Class frm_Skladiste_IZDATNICA_Item
    Inherits System.Windows.Forms.Form

    'DEKLARACIJA PUBLIC varijabli

#Region "MENU OPTIONS"
    Public Sub StartOption_PRINT_POS()
        Try
            ' The POS dialog gets the configured POS printer and Current_Obj.Count_TOTAL in its
            ' constructor. The object and print index are passed separately before ShowDialog, so
            ' the dialog has its data when it opens.
            Dim frm As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, Current_Obj.Count_TOTAL)
            frm.SetPrintObjectAndIndex(Current_Obj, Enum_PrintIndex.PRINT_SKLADISTE_IZDATNICA)
            frm.ShowDialog()
        Catch ex As Exception
            ' The print options only log the error and never tell the user.
            mod_log_ErrorFileWrite("3340787001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_PRINT_A4()
        Try
            Dim frm As New frm_Pub_PRINT_A4
            frm.StartPrint_A4_SetData(Current_Obj, Enum_PrintIndex.PRINT_SKLADISTE_IZDATNICA)
            frm.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("3340787002" & vbNewLine & ex.ToString)
        End Try

    End Sub
    Public Sub StartOption_CREATE_PDF()
        Try
            ''FORMIRANJE NAZIVA FAJLA
            Dim str_file_name As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_IZDATNICA & " " & Current_Obj.Broj
            ' Only the two config values are trimmed. For example, premises "PP1 ", device "2",
            ' title T and Broj 15 give "PP1_2 T 15".
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_SKLADISTE_IZDATNICA, str_file_name, Current_Obj)
        Catch ex As Exception
            ' The message box is modal, so the log entry is written only after the user closes it.
            Dim frm_msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_msg.ShowDialog()
            mod_log_ErrorFileWrite("3340787003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_CREATE_EXCEL()
        Try
            ''FORMIRANJE NAZIVA FAJLA
            Dim str_file_name As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_IZDATNICA & " " & Current_Obj.Broj
            ' Unlike PDF and email, Excel export also receives UltraGrid_Main.
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_SKLADISTE_IZDATNICA, str_file_name, Current_Obj, UltraGrid_Main)
        Catch ex As Exception
            Dim frm_msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_msg.ShowDialog()
            mod_log_ErrorFileWrite("3340787004" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_EMAIL_SEND()
        Try
            'FORMIRANJE NAZIVA FAJLA
            Dim str_file_name As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_IZDATNICA & " " & Current_Obj.Broj
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_SKLADISTE_IZDATNICA, str_file_name, Current_Obj)
        Catch ex As Exception
            Dim frm_msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm_msg.ShowDialog()
            mod_log_ErrorFileWrite("3340787005" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region


End Class
