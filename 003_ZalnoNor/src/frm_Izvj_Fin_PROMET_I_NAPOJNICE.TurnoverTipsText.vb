' Builds the plain-text turnover and tips report in four rich text boxes on the form. It appends
' captions and name/amount lines read from tables and datasets on
' varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice. Each line has two columns: a name padded on
' the right and an amount formatted as "####,##0.00" padded on the left, so the amounts line up.
' The methods only append with +=, so a box must be emptied before a method is called again. The
' two detailed methods reset a counter, record each waiter header's start offset in shared arrays,
' and then call a separate coloring routine once all text is written.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Resources.Appearance

Imports Infragistics.Win.UltraWinGrid

Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class frm_Izvj_Fin_PROMET_I_NAPOJNICE
    Inherits System.Windows.Forms.Form

    'PROMET - setiranje pozicija i duzine dijela u tekstu za naspecijalno bojenje elemenata
    '------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------
    'NAPOJNICE - setiranje pozicija i duzine dijela u tekstu za naspecijalno bojenje elemenata
    '------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------


    'SHARED - informacija je zajednicka za PROMET i NAPOJNICE
    '------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------


    '|------------------------ |
    '|       PROMET           |
    '|------------------------|


    Public Sub DisplayResult_PROMET_DETALJNO()

        ' Any exception inside this block skips the remaining text and the coloring call, and goes
        ' to the dialog-and-log handler below.
        Try

            'BOJENJE - inicijalizacija pozicija pocetak bojenje za PROMET PO KONOBARIMA - detaljno
            '-----------------------------------------------------------------------------------------
            curColorPos_PROMET = 0
            '-----------------------------------------------------------------------------------------

            '|------------------------------------ |
            '|   PROMET PO KONOBARIMA PLACANJA     |
            '|------------------------------------ |

            Dim dCURR_conco As Double
            Dim drCURR_konobar As DataTable
            Dim iNOCF_CURR As Integer
            Dim iNOC_CURR As Integer
            Dim strCurrKonoName As String
            Dim d_konoRowCount As Integer

            ' The caption is always written. The waiter lines below appear only when the RAW table
            ' has rows, even though the lines themselves come from one of two datasets.
            rtxt_detaljno.Text += str_frmReportFin_Caption_PROMET_PO_KONOBARIMA_PLACANJA
            rtxt_detaljno.Text += vbNewLine

            If varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_PO_KONOBARIMA_RAW_DTable.Rows.Count <> 0 Then

                rtxt_detaljno.Text += vbNewLine
                'Rezultat se prikazuje uvijek na isti nacin, na osnovu deatljnog rezultata
                '-----------------------------------------------------------------------------------
                Dim varCur_DataSet As DataSet

                ' The print option picks the dataset, and both are read the same way. Each table
                ' stands for one waiter: TableName is the waiter's name, Namespace holds the
                ' waiter's total, and the rows carry np_name and TOTAL per payment.
                If varConfig_PRINT_OPTIONS.Config_FIN_KONOBARI_PLACANJA_INDEX = Enum_FIN_KONOBARI_PLACANJA_INDEX.ENUM_DETAILS Then
                    varCur_DataSet = varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet
                Else
                    varCur_DataSet = varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet
                End If
                '-----------------------------------------------------------------------------------
                'KONOBARI
                '-----------------------------------------------------------------------------------
                For iNOC_CURR = 0 To varCur_DataSet.Tables.Count - 1
                    drCURR_konobar = varCur_DataSet.Tables(iNOC_CURR)
                    strCurrKonoName = varCur_DataSet.Tables(iNOC_CURR).TableName
                    ' Namespace is a string assigned to a Double, so Visual Basic converts it
                    ' implicitly. Text that does not parse as a number throws and lands in the
                    ' Catch block.
                    dCURR_conco = varCur_DataSet.Tables(iNOC_CURR).Namespace
                    '-----------------------------------------------------------------------------------
                    'BOJENJE - START - definisanje pozicija za bojenje
                    '-----------------------------------------------------------------------------------
                    pos_StartColor_Position_KON_PROMET(curColorPos_PROMET) = rtxt_detaljno.Text.Length
                    ' The start offset recorded just above is the text length before the header is
                    ' appended, which is where the header line begins. The length stored is the
                    ' fixed v_NR_TOTAL_LENGTH, not the header's real length. Each array needs one
                    ' slot per table, or indexing throws.
                    pos_StartColor_Length_KON_PROMET(curColorPos_PROMET) = v_NR_TOTAL_LENGTH
                    curColorPos_PROMET += 1
                    '-----------------------------------------------------------------------------------


                    rtxt_detaljno.Text += mod_text_format_Add_SPACES_AFTER(strCurrKonoName, v_NR_HALF_LENGTH + 4)
                    ' "####,##0.00" always shows at least "0.00" and groups thousands. For
                    ' example, 1234.5 becomes "1,234.50", with separators taken from the current
                    ' culture.
                    rtxt_detaljno.Text += mod_text_format_Add_SPACES_BEFORE(dCURR_conco.ToString("####,##0.00"), v_NR_HALF_LENGTH - 4)
                    rtxt_detaljno.Text += vbNewLine

                    d_konoRowCount = drCURR_konobar.Rows.Count
                    'PLACANJA
                    '-----------------------------------------------------------------------------------
                    For iNOCF_CURR = 0 To d_konoRowCount - 1
                        ' strCurrKonoName is reused for the payment name, because the waiter's
                        ' name has already been written. Unlike the other methods, both columns
                        ' here pass through the conversion helpers.
                        strCurrKonoName = mod_convert_data_DB_To_APP_Get_TEXT(drCURR_konobar.Rows(iNOCF_CURR).Item("np_name"))
                        dCURR_conco = mod_convert_data_DB_To_APP_Get_DOUBLE(drCURR_konobar.Rows(iNOCF_CURR).Item("TOTAL"))

                        rtxt_detaljno.Text += mod_text_format_Add_SPACES_AFTER(strCurrKonoName, v_NR_HALF_LENGTH + 4)
                        rtxt_detaljno.Text += mod_text_format_Add_SPACES_BEFORE(dCURR_conco.ToString("####,##0.00"), v_NR_HALF_LENGTH - 4)
                        rtxt_detaljno.Text += vbNewLine

                    Next
                    ' A blank line separates one waiter block from the next.
                    rtxt_detaljno.Text += vbNewLine
                    '-----------------------------------------------------------------------------------
                Next
                '-----------------------------------------------------------------------------------
            End If


            ' Runs after every header offset is recorded. It also runs when the RAW table is
            ' empty, in which case curColorPos_PROMET stays 0.
            DisplayResult_SET_SELECTION_COLOR_PROMET()

        Catch ex As Exception
            ' Only ex.Message is shown here, while the other methods show ex.ToString. The log
            ' always gets the full text under a numeric tag that differs per method.
            Dim frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            mod_log_ErrorFileWrite("659354008" & vbNewLine & ex.ToString())
        End Try

    End Sub

    Public Sub DisplayResult_NAPOJNICE_OSNOVNO()

        ' Three sections follow, each a caption plus optional lines. This summary view records no
        ' color offsets.
        Try
            '|------------------------------------ |
            '|   NAPOJNICE                         |
            '|------------------------------------ |

            rtxt_napojnice_osnovno.Text += str_frmReportFinNapojnice_Caption_NAPOJNICE
            rtxt_napojnice_osnovno.Text += vbNewLine


            Dim iNR As Integer
            Dim dCUR_NAP As Double

            rtxt_napojnice_osnovno.Text += str_frmReportFinNapojnice_Caption_PROMET_PO_KONOBARIMA
            rtxt_napojnice_osnovno.Text += vbNewLine

            If varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_DTable.Rows.Count <> 0 Then

                rtxt_napojnice_osnovno.Text += vbNewLine
                iNR = varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_DTable.Rows.Count

                ' One line is written per row of the per-waiter tips table, in table order.
                For I = 0 To iNR - 1
                    ' TOTAL is assigned straight to a Double without the conversion helper, so
                    ' each row needs a numeric, non-null TOTAL or the whole view stops in the
                    ' Catch block.
                    dCUR_NAP = varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_DTable.Rows(I).Item("TOTAL")
                    ' Column widths come from v_NR_HALF_LENGTH_AFTER and v_NR_HALF_LENGTH_BEFORE,
                    ' unlike the ±4 split used in the turnover views.
                    rtxt_napojnice_osnovno.Text += mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_DTable.Rows(I).Item("kn_name")), v_NR_HALF_LENGTH_AFTER)
                    rtxt_napojnice_osnovno.Text += mod_text_format_Add_SPACES_BEFORE(dCUR_NAP.ToString("####,##0.00"), v_NR_HALF_LENGTH_BEFORE)
                    rtxt_napojnice_osnovno.Text += vbNewLine
                Next

            End If

            ' Two blank lines and the tips caption are repeated before each following section, so
            ' every section reads as its own block.
            rtxt_napojnice_osnovno.Text += vbNewLine
            rtxt_napojnice_osnovno.Text += vbNewLine
            rtxt_napojnice_osnovno.Text += str_frmReportFinNapojnice_Caption_NAPOJNICE
            rtxt_napojnice_osnovno.Text += vbNewLine

            rtxt_napojnice_osnovno.Text += str_frmReportFinNapojnice_Caption_PROMET_PO_VRSTAMA_PLACANJA_OSNOVNO
            rtxt_napojnice_osnovno.Text += vbNewLine

            ' The second section lists tips per basic payment type, named by np_name.
            If varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows.Count <> 0 Then

                rtxt_napojnice_osnovno.Text += vbNewLine
                iNR = varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows.Count

                For I = 0 To iNR - 1
                    dCUR_NAP = varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows(I).Item("TOTAL")
                    rtxt_napojnice_osnovno.Text += mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable.Rows(I).Item("np_name")), v_NR_HALF_LENGTH_AFTER)
                    rtxt_napojnice_osnovno.Text += mod_text_format_Add_SPACES_BEFORE(dCUR_NAP.ToString("####,##0.00"), v_NR_HALF_LENGTH_BEFORE)
                    rtxt_napojnice_osnovno.Text += vbNewLine
                Next

                ' This section and the next add a trailing blank line only when they have rows;
                ' the first section adds none.
                rtxt_napojnice_osnovno.Text += vbNewLine
            End If

            rtxt_napojnice_osnovno.Text += vbNewLine
            rtxt_napojnice_osnovno.Text += str_frmReportFinNapojnice_Caption_NAPOJNICE
            rtxt_napojnice_osnovno.Text += vbNewLine

            rtxt_napojnice_osnovno.Text += str_frmReportFinNapojnice_Caption_PROMET_PO_VRSTAMA_PLACANJA_ZBIRNO
            rtxt_napojnice_osnovno.Text += vbNewLine

            ' The third section lists tips per system payment type, named by sypl_name_long.
            If varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows.Count <> 0 Then

                rtxt_napojnice_osnovno.Text += vbNewLine
                iNR = varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows.Count

                For I = 0 To iNR - 1
                    dCUR_NAP = varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows(I).Item("TOTAL")
                    rtxt_napojnice_osnovno.Text += mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable.Rows(I).Item("sypl_name_long")), v_NR_HALF_LENGTH_AFTER)
                    rtxt_napojnice_osnovno.Text += mod_text_format_Add_SPACES_BEFORE(dCUR_NAP.ToString("####,##0.00"), v_NR_HALF_LENGTH_BEFORE)
                    rtxt_napojnice_osnovno.Text += vbNewLine
                Next

                rtxt_napojnice_osnovno.Text += vbNewLine
            End If


        Catch ex As Exception
            ' The dialog shows the full exception text, including the stack trace.
            Dim frm As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            mod_log_ErrorFileWrite("659354009" & vbNewLine & ex.ToString())
        End Try

    End Sub

    Public Sub DisplayResult_NAPOJNICE_DETALJNO()

        ' curColorPos_NAPOJNICE is reset to 0 at the start, so recorded offsets index from the
        ' first waiter of this run.
        Try

            'BOJENJE - inicijalizacija pozicija pocetak bojenje za NAPOJNICE PO KONOBARIMA - detaljno
            '-----------------------------------------------------------------------------------------
            curColorPos_NAPOJNICE = 0
            '-----------------------------------------------------------------------------------------

            '|-------------------------------------------------------------- |
            '|   NAPOJNICE  PO KONOBARIMA PLACANJA UKLJUCUJUCI I PROMETU    |
            '|-------------------------------------------------------------- |

            Dim iNOC_CURR As Integer
            Dim iNOCF_CURR As Integer
            Dim dCURR_conco As Double

            Dim strCurrKonoName As String
            Dim strCurrKonoNameNamespace As String
            Dim d_konoRowCount As Integer

            ' Captions are written without any row-count check. If the dataset has no tables, only
            ' the captions appear and the coloring call gets a zero counter.
            rtxt_napojnice_detaljno.Text += str_frmReportFinNapojnice_Caption_NAPOJNICE
            rtxt_napojnice_detaljno.Text += vbNewLine
            rtxt_napojnice_detaljno.Text += str_frmReportFinNapojnice_Caption_PROMET_PO_KONOBARIMA_PLACANJA
            rtxt_napojnice_detaljno.Text += vbNewLine
            rtxt_napojnice_detaljno.Text += vbNewLine

            ' Each table is one waiter. TableName is written as the name, and Namespace is written
            ' as the right-hand value.
            For iNOC_CURR = 0 To varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables.Count - 1

                strCurrKonoName = varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables(iNOC_CURR).TableName
                strCurrKonoNameNamespace = varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables(iNOC_CURR).Namespace

                '-----------------------------------------------------------------------------------
                'BOJENJE - START - definisanje pozicija za bojenje
                '-----------------------------------------------------------------------------------
                pos_StartColor_Position_KON_NAPOJNICE(curColorPos_NAPOJNICE) = rtxt_napojnice_detaljno.Text.Length
                ' The offset stored just above is the text length taken before the header is
                ' appended. The length is the fixed v_NR_TOTAL_LENGTH, and one array slot is
                ' needed per table.
                pos_StartColor_Length_KON_NAPOJNICE(curColorPos_NAPOJNICE) = v_NR_TOTAL_LENGTH
                curColorPos_NAPOJNICE += 1
                '-----------------------------------------------------------------------------------

                rtxt_napojnice_detaljno.Text += mod_text_format_Add_SPACES_AFTER(strCurrKonoName, v_NR_HALF_LENGTH_AFTER)
                ' The Namespace text is padded as it stands, with no numeric formatting, unlike
                ' the turnover detail view, which converts it to Double first.
                rtxt_napojnice_detaljno.Text += mod_text_format_Add_SPACES_BEFORE(strCurrKonoNameNamespace, v_NR_HALF_LENGTH_BEFORE)

                rtxt_napojnice_detaljno.Text += vbNewLine

                d_konoRowCount = varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables(iNOC_CURR).Rows.Count


                For iNOCF_CURR = 0 To d_konoRowCount - 1

                    ' TOTAL is converted implicitly to Double, so a row with a missing or
                    ' non-numeric TOTAL throws.
                    dCURR_conco = varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables(iNOC_CURR).Rows(iNOCF_CURR).Item("TOTAL")

                    ' Payment lines use the system payment name sypl_name_long, and the same
                    ' column widths as the header.
                    rtxt_napojnice_detaljno.Text += mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DSet.Tables(iNOC_CURR).Rows(iNOCF_CURR).Item("sypl_name_long")), v_NR_HALF_LENGTH_AFTER)
                    rtxt_napojnice_detaljno.Text += mod_text_format_Add_SPACES_BEFORE(dCURR_conco.ToString("####,##0.00"), v_NR_HALF_LENGTH_BEFORE)


                    rtxt_napojnice_detaljno.Text += vbNewLine


                Next
                ' A blank line ends each waiter block.
                rtxt_napojnice_detaljno.Text += vbNewLine
            Next

            ' Coloring runs once, after every waiter header offset has been recorded.
            DisplayResult_SET_SELECTION_COLOR_NAPOJNICE()

        Catch ex As Exception
            Dim frm As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            ' This log tag identifies failures from the detailed tips view.
            mod_log_ErrorFileWrite("659354010" & vbNewLine & ex.ToString())
        End Try

    End Sub

    Public Sub DisplayResult_NAPOJNICE_I_PROMET_OSNOVNO()

        ' Three turnover sections, each of which includes tips: per waiter, per payment type, and
        ' per system payment type. No color offsets are recorded here.
        Try

            '|-------------------------------------------------------------- |
            '|   PROMET UKLJUCUJUCI NAPOJNICE                              |
            '|-------------------------------------------------------------- |

            Dim iNR As Integer
            Dim dCUR_PRO As Double

            rtxt_napojnice_promet_osnovno.Text += str_frmReportFin_Caption_PROMET_PO_KONOBARIMA
            rtxt_napojnice_promet_osnovno.Text += vbNewLine

            If varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_I_Napojnice_PO_KONOBARIMA_DTable.Rows.Count <> 0 Then

                rtxt_napojnice_promet_osnovno.Text += vbNewLine
                iNR = varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_I_Napojnice_PO_KONOBARIMA_DTable.Rows.Count

                For I = 0 To iNR - 1
                    dCUR_PRO = varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_I_Napojnice_PO_KONOBARIMA_DTable.Rows(I).Item("TOTAL")
                    ' Both columns here use v_NR_HALF_LENGTH, so names and amounts get equal
                    ' widths. The two sections below shift four characters to the name column.
                    rtxt_napojnice_promet_osnovno.Text += mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_I_Napojnice_PO_KONOBARIMA_DTable.Rows(I).Item("kn_name")), v_NR_HALF_LENGTH)
                    rtxt_napojnice_promet_osnovno.Text += mod_text_format_Add_SPACES_BEFORE(dCUR_PRO.ToString("####,##0.00"), v_NR_HALF_LENGTH)
                    rtxt_napojnice_promet_osnovno.Text += vbNewLine
                Next

                rtxt_napojnice_promet_osnovno.Text += vbNewLine
            End If

            ' A blank line and the next caption are written even when the previous section was
            ' empty.
            rtxt_napojnice_promet_osnovno.Text += vbNewLine
            rtxt_napojnice_promet_osnovno.Text += str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA
            rtxt_napojnice_promet_osnovno.Text += vbNewLine

            If varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_I_Napojnice_PO_PLACANJIMA_MAIN_DTable.Rows.Count <> 0 Then

                rtxt_napojnice_promet_osnovno.Text += vbNewLine
                iNR = varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_I_Napojnice_PO_PLACANJIMA_MAIN_DTable.Rows.Count

                For I = 0 To iNR - 1
                    dCUR_PRO = varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_I_Napojnice_PO_PLACANJIMA_MAIN_DTable.Rows(I).Item("TOTAL")
                    ' The name column is widened by 4 and the amount column narrowed by 4. With
                    ' v_NR_HALF_LENGTH = 20, that gives 24 and 16.
                    rtxt_napojnice_promet_osnovno.Text += mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_I_Napojnice_PO_PLACANJIMA_MAIN_DTable.Rows(I).Item("np_name")), v_NR_HALF_LENGTH + 4)
                    rtxt_napojnice_promet_osnovno.Text += mod_text_format_Add_SPACES_BEFORE(dCUR_PRO.ToString("####,##0.00"), v_NR_HALF_LENGTH - 4)
                    rtxt_napojnice_promet_osnovno.Text += vbNewLine
                Next
                rtxt_napojnice_promet_osnovno.Text += vbNewLine
            End If

            rtxt_napojnice_promet_osnovno.Text += vbNewLine
            rtxt_napojnice_promet_osnovno.Text += str_frmReportFin_Caption_PROMET_PO_VRSTAMA_PLACANJA_ZBIRNO
            rtxt_napojnice_promet_osnovno.Text += vbNewLine

            ' The last section uses the system payment table, named by sypl_name_long, with the
            ' same ±4 split.
            If varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_I_Napojnice_PO_PLACANJIMA_SYS_DTable.Rows.Count <> 0 Then

                rtxt_napojnice_promet_osnovno.Text += vbNewLine

                iNR = varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_I_Napojnice_PO_PLACANJIMA_SYS_DTable.Rows.Count
                For I = 0 To iNR - 1
                    dCUR_PRO = varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_I_Napojnice_PO_PLACANJIMA_SYS_DTable.Rows(I).Item("TOTAL")
                    rtxt_napojnice_promet_osnovno.Text += mod_text_format_Add_SPACES_AFTER(mod_convert_data_DB_To_APP_Get_TEXT(varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice.Promet_I_Napojnice_PO_PLACANJIMA_SYS_DTable.Rows(I).Item("sypl_name_long")), v_NR_HALF_LENGTH + 4)
                    rtxt_napojnice_promet_osnovno.Text += mod_text_format_Add_SPACES_BEFORE(dCUR_PRO.ToString("####,##0.00"), v_NR_HALF_LENGTH - 4)
                    rtxt_napojnice_promet_osnovno.Text += vbNewLine
                Next
                rtxt_napojnice_promet_osnovno.Text += vbNewLine
            End If

        Catch ex As Exception
            ' Errors here are shown in a dialog and logged. The text built before the failure
            ' stays in the box.
            Dim frm As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            ' This log tag identifies failures from the combined turnover-and-tips summary.
            mod_log_ErrorFileWrite("659354011" & vbNewLine & ex.ToString())
        End Try

    End Sub


End Class
