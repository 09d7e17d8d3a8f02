' Prints a multi-day turnover report, broken down by tax, to the POS printer. The print interface
' is opened and reset, a logo, store header and captions are printed, and then the rows of
' DnevniPrometPoDanima_Po_Porezima_DTable are printed. A row with StartIndex set also prints a day
' header before its tax lines. Grand totals, a tax recap table and a per-tax summary view are then
' taken from Tot_DnevniPromet_Fin_OSNOVNO_Obj. The job ends with a feed, a cut and closing the
' interface. Layout switches and caption texts come from class-level config objects and str_PRINT_
' strings.
Imports System
Imports System.IO.Ports
Imports System.Math
Imports Microsoft.CSharp
Imports BluePOS.Converter
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.CodeDom.Compiler
Imports System.Threading.Thread
Imports Microsoft.VisualBasic.DateAndTime

Partial Public Class cls_print_PRINTER_POS


#Region "TEMPLATE PRINT - IZVJESTAJI - DNEVNI PROMET"

#Region "TEMPLATE PRINT - IZVJESTAJI - DNEVNI PROMET PO DANIMA PO POREZIMA"

    ''' <summary>
    ''' Builds the whole printout from InObj in one pass. Any exception stops printing at that
    ''' point, is logged, and is not rethrown, so the caller is never told the print failed.
    ''' </summary>
    Public Sub MAIN_PRINT_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA(ByVal InObj As cls_izvj_List_DNEVNI_PROMETI_Porezi)
        Try

            ' Holds one row's values in turn. They are overwritten on every iteration, and the
            ' recap loop reuses the OSNOVICA, PDV, PNP and TOTAL variables.
            Dim var_StartIndexValid As Boolean = False
            Dim var_rz_dan As Date = Nothing
            Dim var_BR_RACUNA As Integer = 0
            Dim var_OSNOVICA As Double = 0.0
            Dim var_PDV As Double = 0.0
            Dim var_PNP As Double = 0.0
            Dim var_TOTAL As Double = 0.0
            Dim var_gpdv_name As String = ""
            Dim var_gpnp_name As String = ""
            Dim var_PocetniRacunFull As String = ""
            Dim var_ZavrsniRacunFull As String = ""
            Dim var_POREZ_NAME As String = ""
            Dim var_POREZ_OSNOVICA As Double = 0.0
            Dim var_POREZ_PNP As Double = 0.0
            Dim var_POREZ_PDV As Double = 0.0
            Dim var_POREZ_TOTAL As Double = 0.0
            Dim i As Integer = 0


            ' The interface must be opened before any API_PRINT_ call. The matching close is at
            ' the end of the Try and again in the Catch.
            StartOption_PRINT_INTERFACE_OPEN()

            API_PRINT_RESET()

            '===================================================================================================================================================================================================
            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------

            'GRAFIKA PRINTER
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)

            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
            'INFO O STORE
            MAIN_PRINT_HEADER()


            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' Stamps the moment of printing from Now, not the report period, formatted like
                ' 'dd.MM.yyyy HH:mm'.
                API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_DNEVNI_PROMET_DANI_1)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_DNEVNI_PROMET_DANI_2)

            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_PO_POREZIMA)

            API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
            ' The period is printed as two dd.MM.yyyy values joined by a hyphen, taken from
            ' Selected_Day_Start and Selected_Day_End.
            API_PRINT_BOLD_1_Centered(InObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & InObj.Selected_Day_End.ToString("dd.MM.yyyy"))

            ' The entry count comes from ListaPrometaDView, not from the table printed below, so
            ' the two can differ.
            API_PRINT_NORMAL_Centered(str_PRINT_BR_UNOSA_U_LISTI & " " & CStr(InObj.ListaPrometaDView.Count))

            ' If the table is empty, the column heading and all day and tax lines are skipped, but
            ' the totals and recaps below still print.
            If InObj.DnevniPrometPoDanima_Po_Porezima_DTable.Rows.Count <> 0 Then

                API_PRINT_NORMAL_Line_Full()

                ' This three-line heading mirrors the three lines printed for each day header
                ' further down (date/count/total, first/last receipt, OSNOVICA/PDV/PNP). Changing
                ' one layout means changing the other to keep the columns aligned.
                API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NADNEVAK, str_PRINT_GR_HEAD_BR_RAC, str_PRINT_GR_HEAD_UKUPNO)
                API_PRINT_NORMAL_LeftAndRight_Smart("   " & str_PRINT_GR_HEAD_POCETNI_RACUN, str_PRINT_GR_HEAD_ZAVRSNI_RACUN)
                API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP)

                API_PRINT_NORMAL_Line_Full()


                ' Rows are expected in day order, with the first row of each day flagged by
                ' StartIndex. The loop only checks the flag, so rows before the first flagged row
                ' print as tax lines with no day header above them.
                For i = 0 To InObj.DnevniPrometPoDanima_Po_Porezima_DTable.Rows.Count - 1

                    ' Every column is converted through the mod_convert_data_DB_To_APP_Get_
                    ' helpers rather than cast directly. The day-level fields (rz_dan through
                    ' ZavrsniRacunFull) are read on every row but used only when StartIndex is
                    ' set.
                    var_StartIndexValid = mod_convert_data_DB_To_APP_Get_BOOLEAN(InObj.DnevniPrometPoDanima_Po_Porezima_DTable.Rows(i)("StartIndex"))
                    var_rz_dan = mod_convert_data_DB_To_APP_Get_DATE(InObj.DnevniPrometPoDanima_Po_Porezima_DTable.Rows(i)("rz_dan"))
                    var_BR_RACUNA = mod_convert_data_DB_To_APP_Get_INTEGER(InObj.DnevniPrometPoDanima_Po_Porezima_DTable.Rows(i)("BR_RACUNA"))
                    var_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.DnevniPrometPoDanima_Po_Porezima_DTable.Rows(i)("OSNOVICA"))
                    var_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.DnevniPrometPoDanima_Po_Porezima_DTable.Rows(i)("PDV"))
                    var_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.DnevniPrometPoDanima_Po_Porezima_DTable.Rows(i)("PNP"))
                    var_TOTAL = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.DnevniPrometPoDanima_Po_Porezima_DTable.Rows(i)("TOTAL"))
                    var_PocetniRacunFull = mod_convert_data_DB_To_APP_Get_TEXT(InObj.DnevniPrometPoDanima_Po_Porezima_DTable.Rows(i)("PocetniRacunFull"))
                    var_ZavrsniRacunFull = mod_convert_data_DB_To_APP_Get_TEXT(InObj.DnevniPrometPoDanima_Po_Porezima_DTable.Rows(i)("ZavrsniRacunFull"))
                    var_POREZ_NAME = mod_convert_data_DB_To_APP_Get_TEXT(InObj.DnevniPrometPoDanima_Po_Porezima_DTable.Rows(i)("POREZ_NAME"))

                    ' These per-tax amounts are printed on every row, flagged or not.
                    var_POREZ_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.DnevniPrometPoDanima_Po_Porezima_DTable.Rows(i)("POREZ_OSNOVICA"))
                    var_POREZ_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.DnevniPrometPoDanima_Po_Porezima_DTable.Rows(i)("POREZ_PNP"))
                    var_POREZ_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.DnevniPrometPoDanima_Po_Porezima_DTable.Rows(i)("POREZ_PDV"))
                    var_POREZ_TOTAL = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.DnevniPrometPoDanima_Po_Porezima_DTable.Rows(i)("POREZ_TOTAL"))


                    'PRINT HEADER FOR DAY
                    If var_StartIndexValid = True Then

                        API_PRINT_NORMAL_Line_Full()

                        ' Day totals come from the flagged row itself, not from summing that day's
                        ' tax rows. Numbers use "####,##0.00": with comma grouping and a point
                        ' decimal, 1234.5 prints as 1,234.50 and 0 as 0.00. Separators follow the
                        ' current culture.
                        API_PRINT_NORMAL_3_Columns(var_rz_dan.ToString("dd.MM.yyyy"), CStr(var_BR_RACUNA), var_TOTAL.ToString("####,##0.00"))
                        API_PRINT_NORMAL_LeftAndRight_Smart("   " & var_PocetniRacunFull, var_ZavrsniRacunFull)
                        API_PRINT_NORMAL_3_Columns_RightAlign(var_OSNOVICA.ToString("####,##0.00"), var_PDV.ToString("####,##0.00"), var_PNP.ToString("####,##0.00"))

                        API_PRINT_NORMAL_Enter()

                        ' The sub-heading for the tax lines is indented three spaces, matching the
                        ' indent of the tax lines at 122 and 123.
                        API_PRINT_NORMAL_LeftAndRight_Smart("   " & str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)
                        API_PRINT_NORMAL_3_Columns_RightAlign("   " & str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)

                    End If

                    'PRINT REDOVI SA POREZ IZNOSIMA
                    API_PRINT_NORMAL_LeftAndRight_Smart("   " & var_POREZ_NAME, var_POREZ_OSNOVICA.ToString("####,##0.00"))
                    ' Each tax entry takes two lines: the name with its base amount, then PDV, PNP
                    ' and total right-aligned. A flagged row therefore prints both its day header
                    ' and its own tax line.
                    API_PRINT_NORMAL_3_Columns_RightAlign("   " & var_POREZ_PDV.ToString("####,##0.00"), var_POREZ_PNP.ToString("####,##0.00"), var_POREZ_TOTAL.ToString("####,##0.00"))

                Next

            End If


            ' The grand totals below print whether or not the day table had rows.
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Line_Full()

            ' Totals come precomputed from Tot_DnevniPromet_Fin_OSNOVNO_Obj and are not summed
            ' from the printed rows, so they show whatever that object holds.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_OSNOVICA.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_PDV.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_PNP.ToString("####,##0.00"))

            ' Only the overall total uses the bold left/right layout, so it stands out from the
            ' base and tax lines above.
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_TOTAL.ToString("####,##0.00"))

            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Enter()

            ' The recap block, with its caption and rules, is printed only when
            ' RekapitulacijaPoreza_DTable has rows.
            If InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_DTable.Rows.Count <> 0 Then

                API_PRINT_NORMAL_Centered(str_PRINT_REKAPITULACIJA_POREZA)

                API_PRINT_NORMAL_Line_Full()

                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)
                API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)

                API_PRINT_NORMAL_Line_Full()

                ' The counter i is reused from the day loop. That is harmless because the day loop
                ' has already finished.
                For i = 0 To InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_DTable.Rows.Count - 1

                    var_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_DTable.Rows(i)("PDV"))
                    var_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_DTable.Rows(i)("PNP"))
                    var_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_DTable.Rows(i)("OSNOVICA"))
                    var_TOTAL = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_DTable.Rows(i)("TOTAL"))
                    var_gpdv_name = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_DTable.Rows(i)("gpdv_name"))
                    var_gpnp_name = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_DTable.Rows(i)("gpnp_name"))

                    ' The displayed tax name is built from the gpdv_name and gpnp_name columns by
                    ' TXT_FORMAT_GetCombinedPorezName, not read from a single column.
                    var_POREZ_NAME = TXT_FORMAT_GetCombinedPorezName(var_gpdv_name, var_gpnp_name)

                    API_PRINT_NORMAL_LeftAndRight_Smart(var_POREZ_NAME, var_OSNOVICA.ToString("####,##0.00"))
                    API_PRINT_NORMAL_3_Columns_RightAlign(var_PDV.ToString("####,##0.00"), var_PNP.ToString("####,##0.00"), var_TOTAL.ToString("####,##0.00"))

                Next

                API_PRINT_NORMAL_Line_Full()

            End If

            ' The per-tax summary is read from a DataView, indexed by position, and is skipped
            ' entirely when the view is empty.
            If InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_UKUPNO_DView.Count <> 0 Then

                API_PRINT_NORMAL_Enter()

                API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_POREZIMA)

                API_PRINT_NORMAL_Line_Full()

                API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_POREZ)

                API_PRINT_NORMAL_Line_Full()

                Dim var_NAME As String
                Dim var_ukupno_osnovica As Double
                Dim var_porez As Double
                Dim Count_I As Integer

                ' A separate counter, Count_I, walks the view. Its rows give the name, base and
                ' tax amount, printed as three columns under the heading at 181.
                For Count_I = 0 To InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_UKUPNO_DView.Count - 1

                    var_NAME = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_UKUPNO_DView(Count_I)("name"))
                    var_ukupno_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_UKUPNO_DView(Count_I)("osnovica"))
                    var_porez = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_UKUPNO_DView(Count_I)("porez"))

                    API_PRINT_NORMAL_3_Columns(var_NAME, var_ukupno_osnovica.ToString("####,##0.00"), var_porez.ToString("####,##0.00"))

                Next

            End If


            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then

                ' The optional footer is controlled only by var_CONFIG_Printer_SHOW_PLAVO_INFO.
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)

            End If

            ' The paper is fed before the cut so the last printed lines move past the cutter.
            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()

            ' The interface is closed only after the cut, so the whole report goes out as one job.
            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' The full exception text is written to the error file after a fixed numeric prefix.
            ' The interface is then closed, because the close at the end of the Try is skipped
            ' when an exception is thrown before it.
            mod_log_ErrorFileWrite("474277616" & vbCrLf & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub


#End Region


#End Region

End Class
