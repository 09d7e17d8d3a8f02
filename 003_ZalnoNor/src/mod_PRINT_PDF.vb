' Renders a report to a PDF file in two ways. The interactive sub derives a file name from the
' title and asks the user for a path. It builds a LocalReport through mod_REPORT_A4 for the given
' print index and object, writes it with the PDF helper, then offers to open it or confirms the
' path. The folder variant does the same rendering without any dialog, writes into a folder the
' caller supplies, and lets exceptions reach the caller.
Imports Microsoft.Reporting.WinForms

Public Module mod_PRINT_PDF
    Public Sub mod_print_pdf_CREATE_PDF(ByVal in_Enum_PrintIndex As mod_CONSTANTS.Enum_PrintIndex, ByVal str_Report_TITLE As String, ByVal inObj As Object)

        Try


            Dim var_file_name_PDF As String = str_Report_TITLE.ToLower
            var_file_name_PDF = mod_PUBLIC_FUNCTIONS.mod_public_Get_String_UppercaseFirstLetter(var_file_name_PDF)
            var_file_name_PDF = mod_FORMAT_TEXT.mod_text_format_CORRECT_CROATIAN_LETTERS(var_file_name_PDF)
            var_file_name_PDF = var_file_name_PDF.Replace(" ", "_")
            var_file_name_PDF &= ".pdf"
            Dim var_path_file_name As String = mod_PUBLIC_FUNCTIONS.mod_public_Select_File(var_file_name_PDF, "pdf")

            ' An empty path means the file dialog was cancelled, so no report is built.
            If var_path_file_name = "" Then

                Exit Sub
            End If


            ' DoEvents lets the wait cursor appear before rendering blocks the UI thread.
            System.Windows.Forms.Application.UseWaitCursor = True
            System.Windows.Forms.Application.DoEvents()

            ' The Using block disposes the report even when building or writing it throws.
            Using local_report As New LocalReport
                mod_REPORT_A4.CreateLocalReport(local_report, inObj, in_Enum_PrintIndex)

                Dim pdf_printer As New cls_rest_REPORT_TO_PDF


                pdf_printer.PrintReport(local_report, var_path_file_name)
            End Using


            System.Windows.Forms.Application.UseWaitCursor = False
            System.Windows.Forms.Application.DoEvents()

            If varConfig_PRINT_OPTIONS.Config_OPEN_FILE_AFTER_PRINT_PDF = True Then
                Dim itmp_mssgBOX As New frm_Pub_MESSAGEBOX(str_PDF_MsgBox_FILE_CREATED & vbNewLine & var_path_file_name & ". " & str_DA_LI_ZELITE_OTVORITI_DATOTEKU, Enum_MessageBox.MSG_QUESTION)
                itmp_mssgBOX.ShowDialog()

                If itmp_mssgBOX.DialogResult = Windows.Forms.DialogResult.OK Then
                    Try
                        Process.Start(var_path_file_name)
                    Catch ex As Exception
                        Dim mssg_error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
                        mssg_error.ShowDialog()
                    End Try
                End If

            Else
                Dim mssg_error As New frm_Pub_MESSAGEBOX(str_PDF_MsgBox_FILE_CREATED & vbNewLine & var_path_file_name & ".", Enum_MessageBox.MSG_INFO)
                mssg_error.ShowDialog()
            End If

        Catch ex As Exception

            ' Rendering runs after the wait cursor is switched on, so the cursor is reset here
            ' too; otherwise an error would leave it showing.
            System.Windows.Forms.Application.UseWaitCursor = False
            System.Windows.Forms.Application.DoEvents()
            Dim mssg_error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            mssg_error.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Runs without a Try and without dialogs: any exception from building or writing the report
    ''' reaches the caller. The path is FolderPath plus "\" plus the derived file name, so
    ''' FolderPath should not end with a separator.
    ''' </summary>
    Public Sub mod_print_pdf_CREATE_PDF_WITH_FOLDER_PATH(ByVal in_Enum_PrintIndex As mod_CONSTANTS.Enum_PrintIndex, ByVal str_Report_TITLE As String, ByVal inObj As Object, ByVal FolderPath As String)


        Dim var_file_name_PDF As String = str_Report_TITLE.ToLower
        var_file_name_PDF = mod_PUBLIC_FUNCTIONS.mod_public_Get_String_UppercaseFirstLetter(var_file_name_PDF)
        var_file_name_PDF = mod_FORMAT_TEXT.mod_text_format_CORRECT_CROATIAN_LETTERS(var_file_name_PDF)
        var_file_name_PDF = var_file_name_PDF.Replace(" ", "_")
        var_file_name_PDF &= ".pdf"
        Dim var_path_file_name As String = FolderPath & "\" & var_file_name_PDF


        ' The report is filled for the same print index and object as in the interactive sub and
        ' released with Dispose once the PDF is written.
        Dim local_report As New LocalReport
        mod_REPORT_A4.CreateLocalReport(local_report, inObj, in_Enum_PrintIndex)

        Dim pdf_printer As New cls_rest_REPORT_TO_PDF


        pdf_printer.PrintReport(local_report, var_path_file_name)
        local_report.Dispose()

    End Sub


End Module
