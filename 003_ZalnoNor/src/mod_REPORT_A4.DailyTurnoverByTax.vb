' Prepares a LocalReport for the A4 report of turnover per day and per tax over a selected date
' range. The one sub sets the report's name and embedded RDLC and binds three data sources taken
' from the passed report object. It then gathers every report parameter into a list and applies
' them with a single SetParameters call. These parameters come from configuration flags, label
' strings and the object's totals. Logo and chart images travel as Base64 JPEG text. Any exception
' is logged under a fixed code and not rethrown.
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms

Partial Public Module mod_REPORT_A4



#Region "Module_REPORT (part 22/22)" '58 (1 COLUMN - 1 GRAPH)

#Region "IZVJ_DNEVNI_PROMET_po_DANIMA_PO_POREZIMA"


    ''' <summary>
    ''' Only members of myReport are changed. The argument object must have both dates, its totals
    ''' object and its tables filled; a missing one throws inside the Try and is only logged.
    ''' </summary>
    Sub CreateListReport_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_POREZIMA(ByRef myReport As LocalReport, ByVal tobj_Izvj_DnevniPrometPoDanima_PoPorezima As cls_izvj_List_DNEVNI_PROMETI_Porezi)
        Try
            ' Both range ends are written as yyyyMMdd and joined by " - ", so the display name is
            ' unique per selected period.
            myReport.DisplayName = "DnevniPrometPoDanima_PoPorezima_" & tobj_Izvj_DnevniPrometPoDanima_PoPorezima.Selected_Day_Start.ToString("yyyyMMdd") & " - " & tobj_Izvj_DnevniPrometPoDanima_PoPorezima.Selected_Day_End.ToString("yyyyMMdd")
            ' The resource name is the project prefix plus the RDLC file name, and it must match
            ' the embedded resource exactly or the report cannot load.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_DnevniPrometPoDanima_PoPorezima.rdlc"
            Dim rds_DS1 As New ReportDataSource
            Dim rds_DS2 As New ReportDataSource
            Dim rds_DS3 As New ReportDataSource

            ' These names must equal the dataset names declared inside the RDLC, otherwise the
            ' report cannot bind its tables.
            rds_DS1.Name = "ds_izvj_DnevniPrometPoDanima_PoPorezima_dt_izvj_DnevniPrometPoDanima"
            rds_DS2.Name = "ds_izvj_DnevniPrometPoDanima_PoPorezima_dt_izvj_DnevniPrometPoDanima_RekPor"
            rds_DS3.Name = "ds_izvj_DnevniPrometPoDanima_PoPorezima_dt_rekap_poreza_ukupno"

            ' DS1 holds the per-day rows, while DS2 and DS3 both come from the totals object: its
            ' tax recapitulation table and a view of the overall recap.
            rds_DS1.Value = tobj_Izvj_DnevniPrometPoDanima_PoPorezima.DnevniPrometPoDanima_Po_Porezima_Total_DTable
            rds_DS2.Value = tobj_Izvj_DnevniPrometPoDanima_PoPorezima.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_DTable
            rds_DS3.Value = tobj_Izvj_DnevniPrometPoDanima_PoPorezima.Tot_DnevniPromet_Fin_OSNOVNO_Obj.RekapitulacijaPoreza_UKUPNO_DView

            ' Clearing first keeps sources left by an earlier report on this same LocalReport from
            ' staying bound.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(rds_DS1)
            myReport.DataSources.Add(rds_DS2)
            myReport.DataSources.Add(rds_DS3)


            ' Parameters are collected here and set in one call at the end. The third argument
            ' marks each one as visible.
            Dim ReportParameters As New List(Of ReportParameter)
            ' LOGO_HIDDEN is added exactly once on all three paths. LOGO_IMAGE is added only when
            ' the logo is enabled and a bitmap exists.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    ReportParameters.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    ' Parameter values are strings, so the bitmap is encoded to JPEG bytes and
                    ' then to Base64.
                    ReportParameters.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    ReportParameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                ReportParameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If


            If varConfig_PRINT_OPTIONS.Config_SHOW_GRAF_A4 = True Then
                Dim picCHART_REP As New cls_rest_REPORT_CHART_IMAGE
                ' Draws an 800 by 216 line chart from the turnover table and view, using rz_dan
                ' for the points and TOTAL for their values. The tokens set the date label format
                ' and the number format. The image is disposed as soon as its bytes are encoded.
                Using picKonacni As System.Drawing.Image = picCHART_REP.GetReport_LINE(800, 216, tobj_Izvj_DnevniPrometPoDanima_PoPorezima.ListaPrometaDTable, tobj_Izvj_DnevniPrometPoDanima_PoPorezima.ListaPrometaDView, "rz_dan", "TOTAL", "<ITEM_LABEL:dd.MM.yyyy>", "<DATA_VALUE:###,0.00>")
                    ReportParameters.Add(New ReportParameter("GRAPH_HIDDEN", False, True))
                    ReportParameters.Add(New ReportParameter("GRAPH_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(picKonacni, Drawing.Imaging.ImageFormat.Jpeg)), True))
                End Using
            Else
                ReportParameters.Add(New ReportParameter("GRAPH_HIDDEN", True, True))
            End If


            'COMPANY Info
            ReportParameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            ReportParameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            'OBJECT Info
            ReportParameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            ReportParameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            ReportParameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            ' PRINT_TIME is always added, as an empty string when disabled, so the RDLC never
            ' lacks a value for it.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ReportParameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                ReportParameters.Add(New ReportParameter("PRINT_TIME", "", True))
            End If


            ReportParameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_DNEV_PROMET_PO_DANIMA_PO_POREZIMA, True))
            ' SYSTEM_NAME and KASA_NAME are not passed at all when their source text is empty.
            If var_Print_SYSTEM_NAME <> "" Then ReportParameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            If varConfig_KASA_INFO.Kasa_Name <> "" Then ReportParameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))

            ReportParameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_PERIOD & " " & tobj_Izvj_DnevniPrometPoDanima_PoPorezima.Selected_Day_Start.ToString("dd.MM.yyyy") & " - " & tobj_Izvj_DnevniPrometPoDanima_PoPorezima.Selected_Day_End.ToString("dd.MM.yyyy"), True))
            ' The count comes from ListaPrometaDView, the view used for the chart, and not from
            ' the table bound to DS1. For example, a view with 7 rows gives the label followed by
            ' "7".
            ReportParameters.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_REDOVA & " " & tobj_Izvj_DnevniPrometPoDanima_PoPorezima.ListaPrometaDView.Count, True))

            ReportParameters.Add(New ReportParameter("GRID_HEADER_POREZ", str_frmPrintA4_GRID_HEADER_POREZ, True))
            ReportParameters.Add(New ReportParameter("GRID_HEADER_NAZIV_POREZA", str_frmPrintA4_GRID_HEADER_NAZIV_POREZA, True))
            ReportParameters.Add(New ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True))
            ReportParameters.Add(New ReportParameter("GRID_HEADER_PNP", str_frmPrintA4_GRID_HEADER_PNP, True))
            ReportParameters.Add(New ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True))
            ReportParameters.Add(New ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True))


            ' The STAT_ labels and the LBL_STAT_ labels below reuse the same four strings for
            ' base, PNP, PDV and total.
            ReportParameters.Add(New ReportParameter("STAT_TOTAL_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
            ReportParameters.Add(New ReportParameter("STAT_TOTAL_PNP", str_frmPrintA4_lbl_PNP, True))
            ReportParameters.Add(New ReportParameter("STAT_TOTAL_PDV", str_frmPrintA4_lbl_PDV, True))
            ReportParameters.Add(New ReportParameter("STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))

            ' The format "####,##0.00" groups thousands and keeps two decimals and at least one
            ' integer digit. So 1234.5 prints as 1,234.50 and 0.5 as 0.50, with separators taken
            ' from the current culture.
            ReportParameters.Add(New ReportParameter("TOTAL_OSNOVICA", tobj_Izvj_DnevniPrometPoDanima_PoPorezima.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_OSNOVICA.ToString("####,##0.00"), True))
            ReportParameters.Add(New ReportParameter("TOTAL_PNP", tobj_Izvj_DnevniPrometPoDanima_PoPorezima.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_PNP.ToString("####,##0.00"), True))
            ReportParameters.Add(New ReportParameter("TOTAL_PDV", tobj_Izvj_DnevniPrometPoDanima_PoPorezima.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_PDV.ToString("####,##0.00"), True))
            ReportParameters.Add(New ReportParameter("TOTAL", tobj_Izvj_DnevniPrometPoDanima_PoPorezima.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_TOTAL.ToString("####,##0.00"), True))


            ReportParameters.Add(New ReportParameter("LBL_STAT_NADNEVAK", str_frmPrintA4_lbl_NADNEVAK, True))
            ReportParameters.Add(New ReportParameter("LBL_STAT_BR_RACUNA", str_frmPrintA4_lbl_BROJ_RACUNA, True))
            ReportParameters.Add(New ReportParameter("LBL_STAT_POCETNI_RACUN", str_frmPrintA4_lbl_POCETNI_RACUN, True))
            ReportParameters.Add(New ReportParameter("LBL_STAT_ZAVRSNI_RACUN", str_frmPrintA4_lbl_ZAVRSNI_RACUN, True))

            ReportParameters.Add(New ReportParameter("LBL_STAT_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
            ReportParameters.Add(New ReportParameter("LBL_STAT_PDV", str_frmPrintA4_lbl_PDV, True))
            ReportParameters.Add(New ReportParameter("LBL_STAT_PNP", str_frmPrintA4_lbl_PNP, True))
            ReportParameters.Add(New ReportParameter("LBL_STAT_UKUPNO", str_frmPrintA4_lbl_UKUPNO, True))

            ReportParameters.Add(New ReportParameter("STAT_REKAPITULACIJA_POREZA", str_frmPrintA4_lbl_REKAPITULACIJA_POREZA, True))
            ReportParameters.Add(New ReportParameter("LBL_STAT_UKUPNO_PO_POREZIMA", str_frmPrintA4_lbl_UKUPNO_PO_POREZIMA, True))

            ReportParameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))


            ' All parameters are applied together. A name that the RDLC does not declare makes
            ' this call throw, which the Catch below only logs.
            myReport.SetParameters(ReportParameters)
        Catch ex As Exception
            ' The fixed code marks this report in the error file. The caller gets no signal, and
            ' the report keeps whatever was set before the failure, for example data sources bound
            ' without parameters.
            mod_log_ErrorFileWrite("748925" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#End Region

End Module
