''' <summary>
''' Exports a grid to an .xls file at a path the user chooses. It then either asks whether to open
''' the file or only confirms where it was written, depending on a print option. The print index and
''' report object parameters are not used; all errors are shown in message boxes instead of being
''' thrown.
''' </summary>
Public Module mod_PRINT_EXCEL
    Public Sub mod_print_excel_CREATE_EXCEL(ByVal in_Enum_PrintIndex As mod_CONSTANTS.Enum_PrintIndex, ByVal str_Report_TITLE As String, ByVal inObj As Object, ByRef in_ultragrid As Infragistics.Win.UltraWinGrid.UltraGrid)
        Try

            ' The file name follows the same derivation as the PDF export: lower case, the two
            ' text helpers, then spaces to underscores and the .xls extension.
            Dim var_file_name_EXCEL As String = str_Report_TITLE.ToLower
            var_file_name_EXCEL = mod_PUBLIC_FUNCTIONS.mod_public_Get_String_UppercaseFirstLetter(var_file_name_EXCEL)
            var_file_name_EXCEL = mod_FORMAT_TEXT.mod_text_format_CORRECT_CROATIAN_LETTERS(var_file_name_EXCEL)
            var_file_name_EXCEL = var_file_name_EXCEL.Replace(" ", "_")
            var_file_name_EXCEL &= ".xls"
            Dim var_path_file_name As String = mod_PUBLIC_FUNCTIONS.mod_public_Select_File(var_file_name_EXCEL, "xls")

            ' An empty path from the file dialog means the user cancelled, so nothing is written
            ' and no message appears.
            If var_path_file_name = "" Then

                Exit Sub
            End If

            ' The grid, target path, a fixed text and the report title are handed to the shared
            ' exporter object, which writes the file.
            ExcelExporterObj.mod_excel_SAVE(in_ultragrid, var_path_file_name, "BLUE POS SHEET", str_Report_TITLE)


            If varConfig_PRINT_OPTIONS.Config_OPEN_FILE_AFTER_PRINT_XLS = True Then
                Dim itmp_mssgBOX As New frm_Pub_MESSAGEBOX(str_Excel_MsgBox_FILE_CREATED & vbNewLine & var_path_file_name & ". " & str_DA_LI_ZELITE_OTVORITI_DATOTEKU, Enum_MessageBox.MSG_QUESTION)
                itmp_mssgBOX.ShowDialog()

                If itmp_mssgBOX.DialogResult = Windows.Forms.DialogResult.OK Then
                    Try
                        ' Process.Start on a file path opens it with the program associated with
                        ' its extension. A failure here is reported on its own, and the file that
                        ' was written is left in place.
                        Process.Start(var_path_file_name)
                    Catch ex As Exception
                        Dim mssg_error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
                        mssg_error.ShowDialog()
                    End Try
                End If

            Else
                Dim mssg_error As New frm_Pub_MESSAGEBOX(str_Excel_MsgBox_FILE_CREATED & vbNewLine & var_path_file_name & ".", Enum_MessageBox.MSG_INFO)
                mssg_error.ShowDialog()
            End If

        Catch ex As Exception
            Dim mssg_error As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            mssg_error.ShowDialog()
        End Try

    End Sub

End Module
