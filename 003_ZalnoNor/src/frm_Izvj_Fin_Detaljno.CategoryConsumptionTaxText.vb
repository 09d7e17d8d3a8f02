' Appends two plain-text financial report sections to the form's rich text box rtxt: turnover per
' article category followed by a tax recapitulation, and consumption tax per drink category
' followed by grand totals. Both methods read DataTables and totals from result objects held in
' the form's fields, so those objects must be filled before either method is called. Text is only
' ever appended with &=, so clearing rtxt and choosing which sections appear, and in what order,
' is left to the caller. Every amount passes through the mod_CONVERT_DATA converters and is
' formatted with "####,##0.00". Columns are aligned with the width fields v_NR_HALF_LENGTH and
' v_NR_COL3_1..3_LENGTH.
Imports System.Drawing.Printing

Partial Public Class frm_Izvj_Fin_DETALJNO
    Inherits System.Windows.Forms.Form

    'Global variables
    '-----------------------------------------------------------------------
    '-----------------------------------------------------------------------
    '-----------------------------------------------------------------------

    '-----------------------------------------------------------------------
    '-----------------------------------------------------------------------

    '-----------------------------------------------------------------------
    Public Sub DisplayResult_FINANC_PO_KATEGORIJI_ARTIKALA()
        'Details level
        Try

            '---------------------------
            rtxt.Text &= mod_LANGUAGE.str_frmReportFin_Caption_PROMET_PO_KATEGORIJAMA_ARTIKALA
            ' The caption and its line break are written before the row check, so the section
            ' title appears even when the category table is empty; only the rows and their
            ' trailing blank line are skipped.
            rtxt.Text &= vbCrLf
            '------------------------------------------------------
            If varCurrentObj_Fin_Po_Kategorijama_Artikala.Promet_Po_KAT_ARTIKALA_DTable.Rows.Count <> 0 Then
                '------------------------------------------------------
                Dim i_rowcount, i As Integer
                ' TOTAL is converted from the row item through
                ' mod_convert_data_DB_To_APP_Get_DOUBLE, so a NULL TOTAL is shown as 0.
                Dim varTOTAL As Double

                '----------------------------
                rtxt.Text &= vbCrLf
                '----------------------------
                i_rowcount = varCurrentObj_Fin_Po_Kategorijama_Artikala.Promet_Po_KAT_ARTIKALA_DTable.Rows.Count

                ' Each row becomes one line: the category name is padded with Add_SPACES_AFTER to
                ' v_NR_HALF_LENGTH, then TOTAL is padded with Add_SPACES_BEFORE to the same width,
                ' so the line spans two half widths. For example, a TOTAL of 1234.5 formats as
                ' "1,234.50" under a culture with comma grouping and a period decimal separator; 0
                ' formats as "0.00" because of the trailing "0.00" in the pattern.
                For i = 0 To (i_rowcount - 1)
                    'VALUE
                    varTOTAL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Kategorijama_Artikala.Promet_Po_KAT_ARTIKALA_DTable.Rows(i).Item("TOTAL"))
                    '--------------------------------------------
                    'NAME
                    rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_AFTER(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Kategorijama_Artikala.Promet_Po_KAT_ARTIKALA_DTable.Rows(i).Item("KATEGORIJA_ARTIKALA")), CStr(v_NR_HALF_LENGTH))
                    'VALUE
                    rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(varTOTAL.ToString("####,##0.00"), CStr(v_NR_HALF_LENGTH))

                    '-----------------   
                    rtxt.Text &= vbCrLf
                    '--------------------------------------------------
                Next
                '--------------------------------------------------
                rtxt.Text &= vbCrLf
            End If

            '------------------------
            '  REKAPITULACIJA POREZA
            '------------------------
            If varCurrentObj_Fin_Po_Kategorijama_Artikala.RekapitulacijaPoreza_DTable.Rows.Count <> 0 Then

                '----------------------------
                rtxt.Text &= vbCrLf
                '----------------------------
                rtxt.Text &= mod_LANGUAGE.str_frmReportFin_Caption_REKAPITULACIJA_POREZA_1
                '--------------------------------------------------
                rtxt.Text &= vbCrLf
                '--------------------------------------------------
                rtxt.Text &= mod_LANGUAGE.str_frmReportFin_Caption_REKAPITULACIJA_POREZA_2
                '--------------------------------------------------
                rtxt.Text &= vbCrLf
                '--------------------------------------------------
                rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)
                '--------------------------------------------------
                rtxt.Text &= vbCrLf
                '--------------------------------------------------
                rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_AFTER(mod_LANGUAGE.str_GridHeader_NAZIV_POREZA, CStr(v_NR_HALF_LENGTH))
                ' The first header line pairs the tax-name and base headers using the same two
                ' half widths as the first line of each data row below, so these headers sit above
                ' the name and base values.
                rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(mod_LANGUAGE.str_GridHeader_OSNOVICA, CStr(v_NR_HALF_LENGTH))
                '--------------------------------------------------
                rtxt.Text &= vbCrLf
                '-------------------------
                rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(mod_LANGUAGE.str_GridHeader_PDV, CStr(v_NR_COL3_1_LENGTH))
                ' The second header line uses the three widths v_NR_COL3_1..3_LENGTH, which are
                ' the same widths used for the second line of each data row; a width changed here
                ' must also be changed in the row loop to keep the columns aligned.
                rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(mod_LANGUAGE.str_GridHeader_PNP, CStr(v_NR_COL3_2_LENGTH))
                rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(mod_LANGUAGE.str_GridHeader_UKUPNO, CStr(v_NR_COL3_3_LENGTH))

                '--------------------------------------------------
                rtxt.Text &= vbCrLf
                '--------------------------------------------------
                rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Get_FULL_LINE(v_NR_TOTAL_LENGTH)

                '--------------------------------------------------
                rtxt.Text &= vbCrLf
                '--------------------------------------------------
                Dim varPDV, varPNP, varOSNOVICA, varTOTAL As Double
                Dim Naziv_gpdv As String
                Dim Naziv_gpnp As String
                ' The label for a row is built from both the PDV group name and the PNP group name
                ' by mod_public_Get_CombinedPorezName, so one row stands for a pair of tax groups
                ' rather than a single one.
                Dim NazivPoreza As String
                '--------------------------------------------------
                Dim i_rowcount, i As Integer
                '--------------------------------------------------
                i_rowcount = varCurrentObj_Fin_Po_Kategorijama_Artikala.RekapitulacijaPoreza_DTable.Rows.Count
                ' Each recapitulation row is printed as two lines followed by a blank line: name
                ' and base on the first, then PDV, PNP and total on the second. All four amounts
                ' and both names are converted before any of the row's text is appended, so a
                ' conversion failure adds nothing for that row.
                For i = 0 To (i_rowcount - 1)
                    '-------------------------------------------
                    ' CONVERT DATA HERE
                    '-------------------------------------------
                    varPDV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Kategorijama_Artikala.RekapitulacijaPoreza_DTable.Rows(i).Item("PDV"))
                    varPNP = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Kategorijama_Artikala.RekapitulacijaPoreza_DTable.Rows(i).Item("PNP"))
                    varOSNOVICA = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Kategorijama_Artikala.RekapitulacijaPoreza_DTable.Rows(i).Item("OSNOVICA"))
                    ' TOTAL is read from the row as stored, not computed here from OSNOVICA, PDV
                    ' and PNP, so the printed total is whatever the data source supplied.
                    varTOTAL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_Po_Kategorijama_Artikala.RekapitulacijaPoreza_DTable.Rows(i).Item("TOTAL"))
                    '-------------------------------------------
                    Naziv_gpdv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Kategorijama_Artikala.RekapitulacijaPoreza_DTable.Rows(i).Item("gpdv_name"))
                    Naziv_gpnp = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Kategorijama_Artikala.RekapitulacijaPoreza_DTable.Rows(i).Item("gpnp_name"))
                    '-------------------------------------------
                    NazivPoreza = mod_PUBLIC_FUNCTIONS.mod_public_Get_CombinedPorezName(Naziv_gpdv, Naziv_gpnp)
                    '-------------------------------------------

                    rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_AFTER(NazivPoreza, CStr(v_NR_HALF_LENGTH))
                    ' Name and base use the half-width pair, matching the first header line; the
                    ' base amount uses the same numeric format as every other amount in this
                    ' report.
                    rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(varOSNOVICA.ToString("####,##0.00"), CStr(v_NR_HALF_LENGTH))

                    '----------------------------
                    rtxt.Text &= vbCrLf
                    '----------------------------
                    rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(varPDV.ToString("####,##0.00"), CStr(v_NR_COL3_1_LENGTH))
                    rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(varPNP.ToString("####,##0.00"), CStr(v_NR_COL3_2_LENGTH))
                    ' The three amounts on this line line up under the PDV, PNP and UKUPNO headers
                    ' only because they use the same COL3 widths, in the same order, as the
                    ' header.
                    rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(varTOTAL.ToString("####,##0.00"), CStr(v_NR_COL3_3_LENGTH))
                    '----------------------------
                    rtxt.Text &= vbCrLf
                    '----------------------------
                    rtxt.Text &= vbCrLf
                Next

            End If

        Catch ex As Exception
            ' On any exception, the full exception text is shown in a modal error box; ShowDialog
            ' blocks until the user closes it, and only then is the error logged with the prefix
            ' "3475020". Text already appended to rtxt before the failure stays there, so the
            ' report can be left partly written.
            Dim obj_MsgBox As frm_Pub_MESSAGEBOX
            obj_MsgBox = New frm_Pub_MESSAGEBOX(ex.ToString, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            obj_MsgBox.ShowDialog()
            '-----------------------------------
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("347" & "5020" & vbCrLf & ex.ToString)
        End Try
        '--------------------------------------------------------------------------
    End Sub
    '-----------------------------------------------------------------------
    Public Sub DisplayResult_FINANC_POREZ_NA_POTROSNJU()
        'Details level
        Try

            '---------------------------
            rtxt.Text &= mod_LANGUAGE.str_frmReportFin_Caption_PROMET_POREZ_NA_POTROSNJU
            ' The caption is followed by two line breaks. Both are written whatever the row count,
            ' so the heading appears even when there are no drink categories.
            rtxt.Text &= vbCrLf
            '--------------------------------------------------
            rtxt.Text &= vbCrLf
            '--------------------------------------------------
            If varCurrentObj_Fin_PorezNaPotrosnju.Porez_Na_Potrosnju_DTable.Rows.Count <> 0 Then

                '------------------------------------------------------
                Dim i_rowcount, i As Integer
                Dim varKATEGORIJA_PICE As String
                ' These four amounts are declared once and overwritten on every pass through the
                ' loop, so each block prints only the current row's values.
                Dim varOSNOVICA, varPDV, varPNP, varTOTAL As Double
                '------------------------------------------------------
                i_rowcount = varCurrentObj_Fin_PorezNaPotrosnju.Porez_Na_Potrosnju_DTable.Rows.Count
                '------------------------------------------------------
                For i = 0 To (i_rowcount - 1)

                    '---------------------------------------
                    ' CONVERT DATA HERE
                    '---------------------------------------
                    varKATEGORIJA_PICE = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_PorezNaPotrosnju.Porez_Na_Potrosnju_DTable.Rows(i).Item("KATEGORIJA_PICE"))
                    ' The amounts are read in the order TOTAL, OSNOVICA, PDV, PNP but printed in
                    ' the order base, PDV, PNP, total.
                    varTOTAL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_PorezNaPotrosnju.Porez_Na_Potrosnju_DTable.Rows(i).Item("TOTAL"))
                    varOSNOVICA = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_PorezNaPotrosnju.Porez_Na_Potrosnju_DTable.Rows(i).Item("OSNOVICA"))
                    varPDV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_PorezNaPotrosnju.Porez_Na_Potrosnju_DTable.Rows(i).Item("PDV"))
                    varPNP = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(varCurrentObj_Fin_PorezNaPotrosnju.Porez_Na_Potrosnju_DTable.Rows(i).Item("PNP"))

                    '----------------------------
                    'NAME
                    rtxt.Text &= "***********  " & varKATEGORIJA_PICE
                    '----------------------------
                    rtxt.Text &= vbCrLf
                    '----------------------------
                    rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_AFTER(mod_LANGUAGE.str_PT_OSNOVICA, CStr(v_NR_HALF_LENGTH))
                    ' Each drink category produces a block: a marker line of asterisks followed by
                    ' the category name, then four label/value lines, each with the label padded
                    ' after to v_NR_HALF_LENGTH and the value padded before to the same width. The
                    ' block ends with a blank line.
                    rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(varOSNOVICA.ToString("####,##0.00"), CStr(v_NR_HALF_LENGTH))
                    '-----------------   
                    rtxt.Text &= vbCrLf
                    '--------------------------------------------------
                    rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_AFTER(mod_LANGUAGE.str_PT_PDV, CStr(v_NR_HALF_LENGTH))
                    rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(varPDV.ToString("####,##0.00"), CStr(v_NR_HALF_LENGTH))
                    '-----------------   
                    rtxt.Text &= vbCrLf
                    '--------------------------------------------------
                    rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_AFTER(mod_LANGUAGE.str_PT_PNP, CStr(v_NR_HALF_LENGTH))
                    rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(varPNP.ToString("####,##0.00"), CStr(v_NR_HALF_LENGTH))
                    '-----------------   
                    rtxt.Text &= vbCrLf
                    '--------------------------------------------------
                    rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_AFTER(mod_LANGUAGE.str_PT_UKUPNO, CStr(v_NR_HALF_LENGTH))
                    ' The total printed here is the row's own TOTAL column, not a sum of the three
                    ' lines above it.
                    rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(varTOTAL.ToString("####,##0.00"), CStr(v_NR_HALF_LENGTH))
                    '-----------------   
                    rtxt.Text &= vbCrLf
                    '--------------------------------------------------
                    rtxt.Text &= vbCrLf
                Next

                '--------------------------------------------------
                rtxt.Text &= vbCrLf
            End If

            '----------------------------------------
            'UKUPNE VRIJEDNOSTI
            rtxt.Text &= mod_LANGUAGE.str_frmReportFin_Caption_UKUPNE_VRIJEDNOSTI_LONG
            '---------------------------
            rtxt.Text &= vbCrLf
            '--------------------------------------------------
            rtxt.Text &= vbCrLf
            '------------------------ 
            'OSNOVICA
            rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_AFTER(mod_LANGUAGE.str_PT_OSNOVICA, CStr(v_NR_HALF_LENGTH))
            ' The grand totals come from the object's GrPica_* properties rather than being summed
            ' from the rows printed above. This section is written whether or not the table had
            ' rows, so with an empty table it still shows whatever those properties hold.
            rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(varCurrentObj_Fin_PorezNaPotrosnju.GrPica_OSNOVICA.ToString("####,##0.00"), CStr(v_NR_HALF_LENGTH))
            '-----------------   
            rtxt.Text &= vbCrLf
            '------------------------------------
            'pdv
            rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_AFTER(mod_LANGUAGE.str_PT_PDV, CStr(v_NR_HALF_LENGTH))
            ' The PDV total uses the same label text and widths as the per-category PDV line, so
            ' the totals block lines up with the category blocks above it.
            rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(varCurrentObj_Fin_PorezNaPotrosnju.GrPica_PDV.ToString("####,##0.00"), CStr(v_NR_HALF_LENGTH))
            '-----------------   
            rtxt.Text &= vbCrLf
            '------------------------------------
            'pnp
            rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_AFTER(mod_LANGUAGE.str_PT_PNP, CStr(v_NR_HALF_LENGTH))
            rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(varCurrentObj_Fin_PorezNaPotrosnju.GrPica_PNP.ToString("####,##0.00"), CStr(v_NR_HALF_LENGTH))
            '-----------------   
            rtxt.Text &= vbCrLf
            '------------------------------------
            'TOTAL
            rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_AFTER(mod_LANGUAGE.str_PT_UKUPNO, CStr(v_NR_HALF_LENGTH))
            ' The grand total is read from GrPica_TOTAL like the other totals; it is not checked
            ' against the sum of base, PDV and PNP.
            rtxt.Text &= mod_FORMAT_TEXT.mod_text_format_Add_SPACES_BEFORE(varCurrentObj_Fin_PorezNaPotrosnju.GrPica_TOTAL.ToString("####,##0.00"), CStr(v_NR_HALF_LENGTH))
            '-----------------   
            rtxt.Text &= vbCrLf
            '------------------------------------


        Catch ex As Exception
            ' The error path is the same as in the category report, but it logs the prefix
            ' "3475021", so failures of the two methods can be told apart in the error file.
            Dim obj_MsgBox As frm_Pub_MESSAGEBOX
            obj_MsgBox = New frm_Pub_MESSAGEBOX(ex.ToString, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            obj_MsgBox.ShowDialog()
            '-----------------------------------
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("347" & "5021" & vbCrLf & ex.ToString)
        End Try
        '--------------------------------------------------------------------------
    End Sub
    '------------------------------------------------------------------------------------

End Class
