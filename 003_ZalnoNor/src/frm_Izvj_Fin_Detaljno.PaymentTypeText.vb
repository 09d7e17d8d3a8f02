' Appends a payment-type turnover report to the text of rtxt in four sections: per-payment-type
' detail rows, a system-level summary, main payment-type rows, and a tax recapitulation. Every
' section reads a DataTable held by varCurrentObj_Fin_Po_Vrstama_Placanja, which must already be
' filled before the method runs. Text is only ever appended, so the output follows whatever rtxt
' already holds and the sections appear in code order. Column widths come from the shared v_NR_*
' length values, so changing those values realigns every section at once.
Partial Public Class frm_Izvj_Fin_DETALJNO
    Inherits System.Windows.Forms.Form



#Region "FIN_PO_VRSTAMA_PLACANJA"



    Sub DisplayResult_FINANC_PO_VRSTAMA_PLACANJA()

        Try

            ' Used only in the tax recapitulation. They are declared at method scope, so each row
            ' overwrites the previous row's values.
            Dim varPDV As Double
            Dim varPNP As Double
            Dim varOSNOVICA As Double
            Dim varTOTAL As Double

            '''''''''''''''''''' 5.) Ukupno po vrstama
            rtxt.Text += str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA
            ' The caption and its line break are written even when the table below is empty, so
            ' the heading always appears. The same holds for the next two sections.
            rtxt.Text += (vbCrLf)

            ' With no rows, the extra blank lines and the loop are skipped, leaving only the
            ' caption.
            If varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count <> 0 Then

                Dim varCountRows As Integer
                Dim varAmount As Double

                Dim iRows As Integer

                rtxt.Text += (vbCrLf)

                varCountRows = varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count
                For iRows = 0 To varCountRows - 1

                    ' The TOTAL cell is assigned straight to a Double, unlike the recapitulation,
                    ' which converts its cells through mod_convert_data_DB_To_APP_Get_DOUBLE.
                    varAmount = varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(iRows)("TOTAL")

                    ' Each row takes one line: the name padded after to v_NR_HALF_LENGTH + 4
                    ' characters, then the amount padded before to v_NR_HALF_LENGTH - 4. Together
                    ' they span twice v_NR_HALF_LENGTH. For example, a half length of 20 gives a
                    ' 24-character name field and a 16-character amount field.
                    rtxt.Text += mod_FORMAT_TEXT.mod_text_format_Add_SPACES_AFTER(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(iRows)("np_name")), CStr(v_NR_HALF_LENGTH + 4))
                    ' The pattern "####,##0.00" gives a group separator and always two decimals.
                    ' With comma grouping and a dot decimal, 1234.5 becomes "1,234.50" and 0
                    ' becomes "0.00". ToString applies the current culture's separators.
                    rtxt.Text += mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(varAmount.ToString("####,##0.00"), CStr(v_NR_HALF_LENGTH - 4))
                    rtxt.Text += (vbCrLf)
                Next

                rtxt.Text += (vbCrLf)

            End If

            ''' =========================================
            ''' 5.b Promet po vrstama placanja SYSTEM
            ''' =========================================

            rtxt.Text += (vbCrLf)
            ' The summary section uses the same layout as the detail section but reads the
            ' sypl_name_long column instead of np_name.
            rtxt.Text += str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA_ZBIRNO
            rtxt.Text += (vbCrLf)

            If varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count <> 0 Then

                Dim varCountRows As Integer
                Dim varAmount As Double
                Dim iRows As Integer

                rtxt.Text += (vbCrLf)

                varCountRows = varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count
                For iRows = 0 To varCountRows - 1

                    varAmount = varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(iRows)("TOTAL")

                    rtxt.Text += mod_FORMAT_TEXT.mod_text_format_Add_SPACES_AFTER(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(iRows)("sypl_name_long")), CStr(v_NR_HALF_LENGTH + 4))
                    rtxt.Text += mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(varAmount.ToString("####,##0.00"), CStr(v_NR_HALF_LENGTH - 4))
                    rtxt.Text += (vbCrLf)
                Next

                rtxt.Text += (vbCrLf)

            End If

            ''' Main Promet po Vrstama Placanja
            rtxt.Text += (vbCrLf)
            ' The main section repeats the detail layout over
            ' Promet_PO_NACINU_PLACANJA_MAIN_DTable, again labelling rows with np_name.
            rtxt.Text += str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA_OSNOVNO
            rtxt.Text += (vbCrLf)

            If varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows.Count <> 0 Then

                Dim varCountRows As Integer
                Dim varAmount As Double

                Dim iRows As Integer

                rtxt.Text += (vbCrLf)

                varCountRows = varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows.Count
                For iRows = 0 To varCountRows - 1

                    varAmount = varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(iRows)("TOTAL")

                    rtxt.Text += mod_FORMAT_TEXT.mod_text_format_Add_SPACES_AFTER(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Vrstama_Placanja.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(iRows)("np_name")), CStr(v_NR_HALF_LENGTH + 4))
                    rtxt.Text += mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(varAmount.ToString("####,##0.00"), CStr(v_NR_HALF_LENGTH - 4))
                    rtxt.Text += (vbCrLf)
                Next

                rtxt.Text += (vbCrLf)

            End If


            '''''''''''''''''''' 6.) Rekapitulacija poreza
            If varCurrentObj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_DTable.Rows.Count <> 0 Then
                Dim i As Integer
                Dim varCountRows As Integer

                Dim varPorezName_PDV As String
                Dim varPorezName_PNP As String
                Dim varPorezName As String

                rtxt.Text += (vbCrLf)
                rtxt.Text += str_frmReportFin_Caption_REKAPITULACIJA_POREZA_1
                rtxt.Text += (vbCrLf)
                rtxt.Text += str_frmReportFin_Caption_REKAPITULACIJA_POREZA_2
                rtxt.Text += (vbCrLf)
                rtxt.Text += mod_FORMAT_TEXT.mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)
                rtxt.Text += (vbCrLf)
                ' The header spans two lines to match each data row: the tax name and base on the
                ' first line, then the PDV, PNP and total columns on the second. The full lines of
                ' width v_NR_TOTAL_LENGTH frame the header.
                rtxt.Text += mod_FORMAT_TEXT.mod_text_format_Add_SPACES_AFTER(str_GridHeader_NAZIV_POREZA, CStr(v_NR_HALF_LENGTH))
                rtxt.Text += mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(str_GridHeader_OSNOVICA, CStr(v_NR_HALF_LENGTH))
                rtxt.Text += (vbCrLf)
                rtxt.Text += mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PDV, CStr(v_NR_COL3_1_LENGTH))
                rtxt.Text += mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PNP, CStr(v_NR_COL3_2_LENGTH))
                rtxt.Text += mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(str_GridHeader_UKUPNO, CStr(v_NR_COL3_3_LENGTH))
                rtxt.Text += (vbCrLf)
                rtxt.Text += mod_FORMAT_TEXT.mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)
                rtxt.Text += (vbCrLf)

                varCountRows = varCurrentObj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_DTable.Rows.Count
                For i = 0 To varCountRows - 1

                    ' Each cell goes through the DB-to-app converters rather than being read
                    ' directly from the row.
                    varPDV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_DTable.Rows(i)("PDV"))
                    varPNP = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_DTable.Rows(i)("PNP"))
                    varOSNOVICA = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_DTable.Rows(i)("OSNOVICA"))
                    varTOTAL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_DTable.Rows(i)("TOTAL"))
                    varPorezName_PDV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_DTable.Rows(i)("gpdv_name"))
                    varPorezName_PNP = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Vrstama_Placanja.RekapitulacijaPoreza_DTable.Rows(i)("gpnp_name"))
                    ' The PDV and PNP group names are merged into a single label by
                    ' mod_public_Get_CombinedPorezName before printing.
                    varPorezName = mod_PUBLIC_FUNCTIONS.mod_public_Get_CombinedPorezName(varPorezName_PDV, varPorezName_PNP)

                    rtxt.Text += mod_FORMAT_TEXT.mod_text_format_Add_SPACES_AFTER(varPorezName, CStr(v_NR_HALF_LENGTH))
                    rtxt.Text += mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(varOSNOVICA.ToString("####,##0.00"), CStr(v_NR_HALF_LENGTH))
                    rtxt.Text += (vbCrLf)
                    ' The three amounts are right-aligned in widths v_NR_COL3_1_LENGTH,
                    ' v_NR_COL3_2_LENGTH and v_NR_COL3_3_LENGTH, lining up under the header
                    ' columns above.
                    rtxt.Text += mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(varPDV.ToString("####,##0.00"), CStr(v_NR_COL3_1_LENGTH))
                    rtxt.Text += mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(varPNP.ToString("####,##0.00"), CStr(v_NR_COL3_2_LENGTH))
                    rtxt.Text += mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(varTOTAL.ToString("####,##0.00"), CStr(v_NR_COL3_3_LENGTH))
                    rtxt.Text += (vbCrLf)
                    ' The second line break leaves a blank line between tax groups.
                    rtxt.Text += (vbCrLf)
                Next

            End If

        Catch ex As Exception
            ' Any exception anywhere in the method lands here, so text appended before the failure
            ' stays in rtxt and the remaining sections are not written. The full exception text is
            ' shown to the user.
            Dim myMsg = New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            myMsg.ShowDialog()
            ' The dialog above is modal, so the log entry is written only after the user closes
            ' it. The fixed code string leads the entry, followed by the exception text.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("3475022" & vbCrLf & ex.ToString)
        End Try

    End Sub


#End Region


End Class
