' Appends a plain-text financial report section to the rtxt control, showing turnover per payment
' type in three listings, then a tax recapitulation, then a tax recapitulation for each payment
' type. All figures are read from varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi, which must already
' hold its DataTables and DataSet before the call; this code only reads that object and appends to
' rtxt.Text. Each column is aligned by padding helpers using the shared width constants, so
' changing a width changes the whole layout. Any exception ends the output at the point reached,
' shows a message box and writes an error log entry.
Imports BluePOS.mod_DEBUG
Imports BluePOS.mod_LOG_ERRORS
Imports BluePOS.mod_CONSTANTS
Imports BluePOS.mod_LANGUAGE

Imports System.Data.SqlClient
Imports BluePOS.mod_PUBLIC_FUNCTIONS
Imports BluePOS.mod_FORMAT_TEXT
Imports BluePOS.mod_CONVERT_DATA
Imports BluePOS.mod_COMPANY_INFO

Partial Public Class frm_Izvj_Fin_DETALJNO
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Text is appended with +=, so whatever rtxt already holds is kept, and calling this twice
    ''' prints the whole section twice.
    ''' </summary>
    Public Sub DisplayResult_FINANC_PO_VRSTAMA_PLACANJA_POREZI()

        Try

            ' Every .Text below refers to rtxt, and sections are written strictly in this order.
            With rtxt
                ' These hold the values of the current row only; each row overwrites them and
                ' nothing is summed across rows.
                Dim varUK_PDV As Double
                Dim varUK_PNP As Double
                Dim varUK_OSNOV As Double
                Dim varUK_TOTAL As Double

                Dim varPoreznaStopa As String
                Dim varPNPStopa As String

                Dim varPorezName As String

                Dim i As Integer
                Dim j As Integer
                Dim k As Integer

                ' Reused as the row count of every section in turn, so it must be reassigned
                ' before each loop.
                Dim varNR_ROWS As Integer

                Dim varNR_TABLES As Integer

                Dim varDTable_REK As DataTable

                .Text += str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA
                .Text += vbNewLine

                ' With an empty table only the caption line is printed, without the extra blank
                ' lines around the rows.
                If varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count <> 0 Then

                    .Text += vbNewLine
                    varNR_ROWS = varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count
                    For i = 0 To varNR_ROWS - 1

                        ' Unlike the tax sections, TOTAL is assigned straight to the Double rather
                        ' than through mod_convert_data_DB_To_APP_Get_DOUBLE, so the column value
                        ' is converted directly.
                        varUK_TOTAL = varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(i)("TOTAL")

                        ' The name column gets v_NR_HALF_LENGTH + 4 characters and the amount
                        ' v_NR_HALF_LENGTH - 4, so the row still spans 2 × v_NR_HALF_LENGTH; with
                        ' a half length of 20, the name gets 24 and the amount 16.
                        .Text += mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(i)("np_name")), v_NR_HALF_LENGTH + 4)
                        ' The format gives thousands grouping, at least one integer digit and two
                        ' decimals, so 1234.5 becomes 1,234.50 and 0 becomes 0.00, with separators
                        ' taken from the current culture.
                        .Text += mod_text_format_Add_SPACES_BEFORE(varUK_TOTAL.ToString("####,##0.00"), v_NR_HALF_LENGTH - 4)

                        .Text += vbNewLine
                    Next
                    .Text += vbNewLine


                End If

                .Text += vbNewLine

                .Text += str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA_ZBIRNO
                .Text += vbNewLine

                If varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count <> 0 Then

                    .Text += vbNewLine
                    varNR_ROWS = varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count
                    For j = 0 To varNR_ROWS - 1

                        varUK_TOTAL = varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(j)("TOTAL")

                        ' Same layout as the first listing, but the label comes from
                        ' sypl_name_long of the system payment table.
                        .Text += mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(j)("sypl_name_long")), v_NR_HALF_LENGTH + 4)
                        .Text += mod_text_format_Add_SPACES_BEFORE(varUK_TOTAL.ToString("####,##0.00"), v_NR_HALF_LENGTH - 4)

                        .Text += vbNewLine
                    Next
                    .Text += vbNewLine


                End If

                .Text += vbNewLine

                .Text += str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA_OSNOVNO
                .Text += vbNewLine

                If varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows.Count <> 0 Then

                    .Text += vbNewLine
                    varNR_ROWS = varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows.Count
                    For k = 0 To varNR_ROWS - 1

                        varUK_TOTAL = varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(k)("TOTAL")

                        ' Labels again come from np_name, as in the first listing, but rows come
                        ' from the main table.
                        .Text += mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows(k)("np_name")), v_NR_HALF_LENGTH + 4)
                        .Text += mod_text_format_Add_SPACES_BEFORE(varUK_TOTAL.ToString("####,##0.00"), v_NR_HALF_LENGTH - 4)

                        .Text += vbNewLine
                    Next
                    .Text += vbNewLine


                End If

                ' This caption and header are printed only when there are rows, whereas the three
                ' captions above are printed even for empty tables.
                If varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.RekapitulacijaPoreza_DTable.Rows.Count <> 0 Then

                    .Text += vbNewLine

                    'Header Info
                    .Text += str_frmReportFin_Caption_REKAPITULACIJA_POREZA_1
                    .Text += vbNewLine
                    .Text += str_frmReportFin_Caption_REKAPITULACIJA_POREZA_2
                    .Text += vbNewLine
                    ' Each record takes two text lines, name and base on the first, VAT, PNP and
                    ' total on the second, and the header built here mirrors that split.
                    .Text += mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)
                    .Text += vbNewLine
                    .Text += mod_text_format_Add_SPACES_AFTER(str_GridHeader_NAZIV_POREZA, v_NR_HALF_LENGTH)
                    .Text += mod_text_format_Add_SPACES_BEFORE(str_GridHeader_OSNOVICA, v_NR_HALF_LENGTH)
                    .Text += vbNewLine
                    .Text += mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PDV, v_NR_COL3_1_LENGTH)
                    .Text += mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PNP, v_NR_COL3_2_LENGTH)
                    .Text += mod_text_format_Add_SPACES_BEFORE(str_GridHeader_UKUPNO, v_NR_COL3_3_LENGTH)
                    .Text += vbNewLine
                    .Text += mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)
                    .Text += vbNewLine

                    ' Although named for tables, this holds the row count of the recapitulation
                    ' table.
                    varNR_TABLES = varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.RekapitulacijaPoreza_DTable.Rows.Count

                    For j = 0 To varNR_TABLES - 1

                        varUK_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.RekapitulacijaPoreza_DTable.Rows(j)("PDV"))
                        varUK_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.RekapitulacijaPoreza_DTable.Rows(j)("PNP"))
                        varUK_OSNOV = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.RekapitulacijaPoreza_DTable.Rows(j)("OSNOVICA"))
                        varUK_TOTAL = mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.RekapitulacijaPoreza_DTable.Rows(j)("TOTAL"))

                        varPoreznaStopa = mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.RekapitulacijaPoreza_DTable.Rows(j)("gpdv_name"))
                        varPNPStopa = mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.RekapitulacijaPoreza_DTable.Rows(j)("gpnp_name"))
                        ' The displayed tax name is built from both the VAT rate name and the PNP
                        ' rate name of the row.
                        varPorezName = mod_public_Get_CombinedPorezName(varPoreznaStopa, varPNPStopa)
                        .Text += mod_text_format_Add_SPACES_AFTER(varPorezName, v_NR_HALF_LENGTH)
                        .Text += mod_text_format_Add_SPACES_BEFORE(varUK_OSNOV.ToString("####,##0.00"), v_NR_HALF_LENGTH)
                        .Text += vbNewLine

                        ' The second line of the record uses the three narrower column widths,
                        ' matching the PDV, PNP and UKUPNO header line.
                        .Text += mod_text_format_Add_SPACES_BEFORE(varUK_PDV.ToString("####,##0.00"), v_NR_COL3_1_LENGTH)
                        .Text += mod_text_format_Add_SPACES_BEFORE(varUK_PNP.ToString("####,##0.00"), v_NR_COL3_2_LENGTH)
                        .Text += mod_text_format_Add_SPACES_BEFORE(varUK_TOTAL.ToString("####,##0.00"), v_NR_COL3_3_LENGTH)
                        .Text += vbNewLine
                        ' The second newline leaves a blank line between records so the two-line
                        ' records stay visually separate.
                        .Text += vbNewLine

                    Next

                End If

                .Text += vbNewLine

                ' This caption is always printed, even when the DataSet holds no tables.
                .Text += str_frmReportFin_Caption_REKAPITULACIJA_PO_PLACANJIMA_1
                .Text += vbNewLine
                .Text += str_frmReportFin_Caption_REKAPITULACIJA_PO_PLACANJIMA_2
                .Text += vbNewLine

                ' Each DataTable in the DataSet is one group, and its TableName is printed as the
                ' group heading.
                varNR_TABLES = varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.RekapitulacijaPoreza_PoVrstamaPlacanja_DSet.Tables.Count
                For i = 0 To varNR_TABLES - 1

                    varDTable_REK = varCurrentObj_Fin_Po_Vrstama_Placanja_Porezi.RekapitulacijaPoreza_PoVrstamaPlacanja_DSet.Tables(i)

                    .Text += vbNewLine
                    .Text += varDTable_REK.TableName
                    .Text += vbNewLine

                    ' A table with no rows prints only its name; the rule lines and column header
                    ' appear only when there are rows to show.
                    If varDTable_REK.Rows.Count <> 0 Then

                    .Text += mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)
                    .Text += vbNewLine

                    .Text += mod_text_format_Add_SPACES_AFTER(str_GridHeader_NAZIV_POREZA, v_NR_HALF_LENGTH)
                    .Text += mod_text_format_Add_SPACES_BEFORE(str_GridHeader_OSNOVICA, v_NR_HALF_LENGTH)
                    .Text += vbNewLine
                    .Text += mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PDV, v_NR_COL3_1_LENGTH)
                    .Text += mod_text_format_Add_SPACES_BEFORE(str_GridHeader_PNP, v_NR_COL3_2_LENGTH)
                    .Text += mod_text_format_Add_SPACES_BEFORE(str_GridHeader_UKUPNO, v_NR_COL3_3_LENGTH)
                    .Text += vbNewLine
                    .Text += mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)
                    .Text += vbNewLine

                        varNR_ROWS = varDTable_REK.Rows.Count
                        ' j is reused from the earlier recapitulation loop; it is safe here
                        ' because that loop has finished and j restarts at 0 for each table.
                        For j = 0 To varNR_ROWS - 1

                            varUK_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(varDTable_REK.Rows(j)("PDV"))
                            varUK_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(varDTable_REK.Rows(j)("PNP"))
                            varUK_OSNOV = mod_convert_data_DB_To_APP_Get_DOUBLE(varDTable_REK.Rows(j)("OSNOVICA"))
                            varUK_TOTAL = mod_convert_data_DB_To_APP_Get_DOUBLE(varDTable_REK.Rows(j)("TOTAL"))

                            varPoreznaStopa = mod_convert_data_DB_To_APP_Get_TEXT(varDTable_REK.Rows(j)("gpdv_name"))
                            varPNPStopa = mod_convert_data_DB_To_APP_Get_TEXT(varDTable_REK.Rows(j)("gpnp_name"))
                            ' Rows are formatted exactly as in the overall tax recapitulation, so
                            ' both sections must change together to stay aligned.
                            varPorezName = mod_public_Get_CombinedPorezName(varPoreznaStopa, varPNPStopa)
                            .Text += mod_text_format_Add_SPACES_AFTER(varPorezName, v_NR_HALF_LENGTH)
                            .Text += mod_text_format_Add_SPACES_BEFORE(varUK_OSNOV.ToString("####,##0.00"), v_NR_HALF_LENGTH)
                            .Text += vbNewLine

                            .Text += mod_text_format_Add_SPACES_BEFORE(varUK_PDV.ToString("####,##0.00"), v_NR_COL3_1_LENGTH)
                            .Text += mod_text_format_Add_SPACES_BEFORE(varUK_PNP.ToString("####,##0.00"), v_NR_COL3_2_LENGTH)
                            .Text += mod_text_format_Add_SPACES_BEFORE(varUK_TOTAL.ToString("####,##0.00"), v_NR_COL3_3_LENGTH)
                            .Text += vbNewLine
                            .Text += vbNewLine

                        Next
                    End If


                Next





            End With

        Catch ex As Exception
            ' The full exception text, including the stack trace, is shown to the user, then
            ' logged with a fixed numeric prefix that identifies this method in the error file.
            Dim objMsg As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR) : objMsg.ShowDialog()
            mod_log_ErrorFileWrite("3475022" + vbNewLine + ex.ToString)
        End Try

    End Sub


End Class
