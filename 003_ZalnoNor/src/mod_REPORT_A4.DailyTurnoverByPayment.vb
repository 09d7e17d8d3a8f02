' Configures a LocalReport for the A4 daily turnover report broken down by payment method, using a
' report object the caller has already filled. The method points the report at its embedded RDLC
' layout and binds seven named data sources to the object's tables and views. It then builds one
' list of parameters and sends it with a single SetParameters call at the end. That list holds the
' logo and chart images as base64 text, header and company data from global configuration,
' localized labels and the formatted totals. Any failure is written to the error log, and the
' caller gets no exception back.
Imports BluePOS.mod_GLOBAL
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Printing
Imports System.Security.Cryptography.X509Certificates
Imports Newtonsoft.Json
Imports BarcodeControl
Imports BluePOS.mod_SECURITY_KEY

Partial Module mod_REPORT_A4

#Region "PRINT -> A4"

#Region "REPORTS"

#Region "MAIN IZVJESTAJI"

    ''' <summary>
    ''' Changes the caller's report in place and returns nothing. The argument must already carry
    ''' its dates, tables and totals object, because each is read directly with no null check.
    ''' </summary>
    Public Sub CreateListReport_IZVJ_DNEVNI_PROMET_PO_DANIMA_PO_PLACANJIMA(ByRef myReport As LocalReport, tobj_Izvj_DnevniPrometPoDanima_PoPlacanjima As cls_izvj_List_DNEVNI_PROMETI_Placanja)

        ' Any exception, such as a missing nested object or a parameter the RDLC does not define,
        ' jumps to the Catch. Because SetParameters is the last step, a failure part way through
        ' means no parameters reach the report.
        Try

            '############################################# HEADER 
            '############################################# BODY LIST
            myReport.DisplayName = "DnevniPrometPoDanima_PoPlacanjima_" & tobj_Izvj_DnevniPrometPoDanima_PoPlacanjima.Selected_Day_Start.ToString("yyyyMMdd") & " - " & tobj_Izvj_DnevniPrometPoDanima_PoPlacanjima.Selected_Day_End.ToString("yyyyMMdd")
            ' The resource name is a project-wide prefix plus the RDLC file name. It must match a
            ' resource compiled into the assembly, or the report cannot load its layout.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_DnevniPrometPoDanima_PoPlacanjima.rdlc"
            Dim rdsDataSource_dt_izvj_DnevniPrometPoDanima_PoPlacanjima As New ReportDataSource
            Dim rdsDataSource_dt_izvj_DnevniPrometPoDanima_PoPlacanjima_RekPor As New ReportDataSource
            Dim rdsDataSource_dt_izvj_fin_Main_Promet_PO_NACINU_PLACANJA As New ReportDataSource
            Dim rdsDataSource_dt_izvj_fin_Promet_PO_NACINU_PLACANJA_sys As New ReportDataSource
            Dim rdsDataSource_dt_izvj_fin_Promet_PO_NACINU_PLACANJA_DETAILS As New ReportDataSource
            Dim rdsDataSource_dt_izvj_fin_Promet_PO_NACINU_PLACANJA_MAIN As New ReportDataSource
            Dim rdsDataSource_dt_izvj_fin_rekap_poreza_ukupno As New ReportDataSource

            ' Each Name must match a dataset name declared inside the RDLC exactly. A dataset with
            ' no matching source fails when the report renders.
            rdsDataSource_dt_izvj_DnevniPrometPoDanima_PoPlacanjima.Name = "ds_izvj_DnevniPrometPoDanima_PoPlacanjima_dt_izvj_DnevniPrometPoDanima"
            rdsDataSource_dt_izvj_DnevniPrometPoDanima_PoPlacanjima_RekPor.Name = "ds_izvj_DnevniPrometPoDanima_PoPlacanjima_dt_izvj_DnevniPrometPoDanima_RekPor"
            rdsDataSource_dt_izvj_fin_Main_Promet_PO_NACINU_PLACANJA.Name = "ds_izvj_DnevniPrometPoDanima_PoPlacanjima_dt_izvj_fin_Detaljno_nacini_placanja"
            rdsDataSource_dt_izvj_fin_Promet_PO_NACINU_PLACANJA_sys.Name = "ds_izvj_DnevniPrometPoDanima_PoPlacanjima_dt_izvj_fin_Detaljno_nacini_placanja_sys"
            rdsDataSource_dt_izvj_fin_Promet_PO_NACINU_PLACANJA_DETAILS.Name = "ds_izvj_DnevniPrometPoDanima_PoPlacanjima_dt_izvj_fin_DetaljnoDet_nacini_placanja"
            rdsDataSource_dt_izvj_fin_Promet_PO_NACINU_PLACANJA_MAIN.Name = "ds_izvj_DnevniPrometPoDanima_PoPlacanjima_dt_izvj_fin_Main_nacini_placanja"
            rdsDataSource_dt_izvj_fin_rekap_poreza_ukupno.Name = "ds_izvj_DnevniPrometPoDanima_PoPlacanjima_dt_rekap_poreza_ukupno"

            rdsDataSource_dt_izvj_DnevniPrometPoDanima_PoPlacanjima.Value = tobj_Izvj_DnevniPrometPoDanima_PoPlacanjima.DnevniPrometPoDanima_Po_Placanjima_DTable
            rdsDataSource_dt_izvj_DnevniPrometPoDanima_PoPlacanjima_RekPor.Value = tobj_Izvj_DnevniPrometPoDanima_PoPlacanjima.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_DTable
            rdsDataSource_dt_izvj_fin_Main_Promet_PO_NACINU_PLACANJA.Value = tobj_Izvj_DnevniPrometPoDanima_PoPlacanjima.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.Promet_PO_NACINU_PLACANJA_MAIN_DTable
            rdsDataSource_dt_izvj_fin_Promet_PO_NACINU_PLACANJA_sys.Value = tobj_Izvj_DnevniPrometPoDanima_PoPlacanjima.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.Promet_PO_NACINU_PLACANJA_SYS_DTable

            rdsDataSource_dt_izvj_fin_Promet_PO_NACINU_PLACANJA_DETAILS.Value = tobj_Izvj_DnevniPrometPoDanima_PoPlacanjima.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable
            rdsDataSource_dt_izvj_fin_Promet_PO_NACINU_PLACANJA_MAIN.Value = tobj_Izvj_DnevniPrometPoDanima_PoPlacanjima.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.Promet_PO_NACINU_PLACANJA_MAIN_DTable
            ' This source is a DataView rather than a table, so any filter or sort set on the view
            ' carries into the tax totals section.
            rdsDataSource_dt_izvj_fin_rekap_poreza_ukupno.Value = tobj_Izvj_DnevniPrometPoDanima_PoPlacanjima.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.RekapitulacijaPoreza_UKUPNO_DView

            ' Clearing first stops repeated calls on the same report from leaving sources from an
            ' earlier run alongside the new ones.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(rdsDataSource_dt_izvj_DnevniPrometPoDanima_PoPlacanjima)
            myReport.DataSources.Add(rdsDataSource_dt_izvj_DnevniPrometPoDanima_PoPlacanjima_RekPor)
            myReport.DataSources.Add(rdsDataSource_dt_izvj_fin_Main_Promet_PO_NACINU_PLACANJA)
            myReport.DataSources.Add(rdsDataSource_dt_izvj_fin_Promet_PO_NACINU_PLACANJA_sys)
            myReport.DataSources.Add(rdsDataSource_dt_izvj_fin_Promet_PO_NACINU_PLACANJA_DETAILS)
            myReport.DataSources.Add(rdsDataSource_dt_izvj_fin_Promet_PO_NACINU_PLACANJA_MAIN)
            myReport.DataSources.Add(rdsDataSource_dt_izvj_fin_rekap_poreza_ukupno)

            ' Every ReportParameter below passes True as its third argument, which makes the
            ' parameter visible. Boolean values given as the second argument, as in the HIDDEN
            ' flags, become the text "True" or "False".
            Dim rptParameters As New List(Of ReportParameter)()

            '##########################################################################################################
            '##########################################################################################################
            '##########################################################################################################
            '#################COMPANY LOGO
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                ' The logo appears only when the setting is on and a bitmap is loaded. In every
                ' other case LOGO_HIDDEN is True and no LOGO_IMAGE parameter is added.
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    rptParameters.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    ' Report parameters carry text, so the bitmap is encoded to JPEG bytes and
                    ' then to a base64 string.
                    rptParameters.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_PUBLIC_FUNCTIONS.mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, Imaging.ImageFormat.Jpeg)), True))
                Else
                    rptParameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                rptParameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If
            '#################GRAF
            If varConfig_PRINT_OPTIONS.Config_SHOW_GRAF_A4 Then

                ' The chart is drawn as an 800 by 216 line image from the turnover table and view.
                ' It plots the "rz_dan" column against "TOTAL", with day.month.year item labels
                ' and values shown with two decimals.
                Dim rest_REPORT_CHART_IMAGE As New cls_rest_REPORT_CHART_IMAGE
                Dim objBmp_Image As System.Drawing.Image = rest_REPORT_CHART_IMAGE.GetReport_LINE(800, 216,
                                                                                                     tobj_Izvj_DnevniPrometPoDanima_PoPlacanjima.ListaPrometaDTable,
                                                                                                     tobj_Izvj_DnevniPrometPoDanima_PoPlacanjima.ListaPrometaDView, "rz_dan", "TOTAL", "<ITEM_LABEL:dd.MM.yyyy>", "<DATA_VALUE:###,0.00>")

                rptParameters.Add(New ReportParameter("GRAPH_HIDDEN", False, True))
                rptParameters.Add(New ReportParameter("GRAPH_IMAGE", Convert.ToBase64String(mod_PUBLIC_FUNCTIONS.mod_public_Convert_Image_To_ByteArray(objBmp_Image, Imaging.ImageFormat.Jpeg)), True))
                ' The bitmap is released once its bytes are encoded, since the report holds only
                ' the base64 copy. If encoding throws, this line is skipped.
                objBmp_Image.Dispose()
            Else
                rptParameters.Add(New ReportParameter("GRAPH_HIDDEN", True, True))
            End If

            '############################################# FOOTER

#Region "HEADER HARD CODED PARAMETRI"

            rptParameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            ' Company data and object address arrive as multiline strings built by helper
            ' functions.
            rptParameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))
            rptParameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            rptParameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            rptParameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                ' When enabled, the label is followed by the current local time as day.month.year
                ' and 24-hour hours:minutes. When disabled, an empty string is still sent so the
                ' parameter always has a value.
                rptParameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                rptParameters.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            ' An index of 0 selects the system payment-methods title, and any other value selects
            ' the basic one.
            If tobj_Izvj_DnevniPrometPoDanima_PoPlacanjima.Izvjestaj_Index = 0 Then
                rptParameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_DNEV_PROMET_PO_DANIMA_PO_PLACANJIMA_SISTEMSKA, True))
            Else
                rptParameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_DNEV_PROMET_PO_DANIMA_PO_PLACANJIMA_OSNOVNA, True))
            End If

            ' SYSTEM_NAME and KASA_NAME are added only when their text is not empty. Otherwise
            ' they are left unset, and the report relies on its own definition of those
            ' parameters.
            If var_Print_SYSTEM_NAME <> "" Then rptParameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            If varConfig_KASA_INFO.Kasa_Name <> "" Then rptParameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))

            rptParameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_PERIOD & " " & tobj_Izvj_DnevniPrometPoDanima_PoPlacanjima.Selected_Day_Start.ToString("dd.MM.yyyy") & " - " & tobj_Izvj_DnevniPrometPoDanima_PoPlacanjima.Selected_Day_End.ToString("dd.MM.yyyy"), True))
            ' The row count comes from the DataView, so it reflects the view's current filter
            ' rather than the raw table.
            rptParameters.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_REDOVA & " " & tobj_Izvj_DnevniPrometPoDanima_PoPlacanjima.ListaPrometaDView.Count, True))

            rptParameters.Add(New ReportParameter("GRID_HEADER_PNP", str_frmPrintA4_GRID_HEADER_PNP, True))
            rptParameters.Add(New ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True))
            rptParameters.Add(New ReportParameter("GRID_HEADER_POREZ", str_frmPrintA4_GRID_HEADER_POREZ, True))
            rptParameters.Add(New ReportParameter("GRID_HEADER_NAZIV_POREZA", str_frmPrintA4_GRID_HEADER_NAZIV_POREZA, True))
            rptParameters.Add(New ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True))
            rptParameters.Add(New ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True))
            rptParameters.Add(New ReportParameter("GRID_HEADER_NACIN_PLACANJA", str_frmPrintA4_GRID_HEADER_NACIN_PLACANJA, True))

            rptParameters.Add(New ReportParameter("STAT_TOTAL_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
            rptParameters.Add(New ReportParameter("STAT_TOTAL_PNP", str_frmPrintA4_lbl_PNP, True))
            rptParameters.Add(New ReportParameter("STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))

            ' The format "####,##0.00" groups thousands and always shows two decimals. For
            ' example, 12345.6 prints as 12,345.60, with separators taken from the current
            ' culture.
            rptParameters.Add(New ReportParameter("TOTAL_OSNOVICA", tobj_Izvj_DnevniPrometPoDanima_PoPlacanjima.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_OSNOVICA.ToString("####,##0.00"), True))
            rptParameters.Add(New ReportParameter("TOTAL_PNP", tobj_Izvj_DnevniPrometPoDanima_PoPlacanjima.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_PNP.ToString("####,##0.00"), True))
            rptParameters.Add(New ReportParameter("TOTAL", tobj_Izvj_DnevniPrometPoDanima_PoPlacanjima.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_TOTAL.ToString("####,##0.00"), True))

            rptParameters.Add(New ReportParameter("LBL_STAT_NADNEVAK", str_frmPrintA4_lbl_NADNEVAK, True))
            rptParameters.Add(New ReportParameter("LBL_STAT_BR_RACUNA", str_frmPrintA4_lbl_BROJ_RACUNA, True))
            rptParameters.Add(New ReportParameter("LBL_STAT_POCETNI_RACUN", str_frmPrintA4_lbl_POCETNI_RACUN, True))
            rptParameters.Add(New ReportParameter("LBL_STAT_ZAVRSNI_RACUN", str_frmPrintA4_lbl_ZAVRSNI_RACUN, True))
            rptParameters.Add(New ReportParameter("LBL_STAT_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
            rptParameters.Add(New ReportParameter("LBL_STAT_PNP", str_frmPrintA4_lbl_PNP, True))
            rptParameters.Add(New ReportParameter("LBL_STAT_UKUPNO", str_frmPrintA4_lbl_UKUPNO, True))
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                rptParameters.Add(New ReportParameter("STAT_TOTAL_PDV", str_frmPrintA4_lbl_PDV, True))
                rptParameters.Add(New ReportParameter("LBL_STAT_PDV", str_frmPrintA4_lbl_PDV, True))
                rptParameters.Add(New ReportParameter("TOTAL_PDV", tobj_Izvj_DnevniPrometPoDanima_PoPlacanjima.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_PDV.ToString("####,##0.00"), True))
            Else
                rptParameters.Add(New ReportParameter("STAT_TOTAL_PDV", "", True))
                rptParameters.Add(New ReportParameter("LBL_STAT_PDV", "", True))
                rptParameters.Add(New ReportParameter("TOTAL_PDV", "", True))
            End If
            ' The system and basic payment-method labels are both sent regardless of the index,
            ' and only MAIN_LABEL changes with it.
            rptParameters.Add(New ReportParameter("LBL_STAT_SYS_PLACANJA", str_frmPrintA4_lbl_SYS_NACINI_PLACANJA, True))
            rptParameters.Add(New ReportParameter("LBL_STAT_OSN_PLACANJA", str_frmPrintA4_lbl_OSN_NACINI_PLACANJA, True))
            rptParameters.Add(New ReportParameter("STAT_REKAPITULACIJA_POREZA", str_frmPrintA4_lbl_REKAPITULACIJA_POREZA, True))
            rptParameters.Add(New ReportParameter("LBL_STAT_UKUPNO_PO_POREZIMA", str_frmPrintA4_lbl_UKUPNO_PO_POREZIMA, True))

            ' PDV_HIDDEN follows the same setting as the tax labels above, so blanked values and
            ' the hidden section stay consistent.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                rptParameters.Add(New ReportParameter("PDV_HIDDEN", False, True))
            Else
                rptParameters.Add(New ReportParameter("PDV_HIDDEN", True, True))
            End If

            rptParameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

#End Region '->HEADER & FOOTER HARD CODED PARAMETRI

            ' All collected parameters go in one call. Names the RDLC does not declare, or values
            ' it rejects, raise an exception here that the Catch records.
            myReport.SetParameters(rptParameters)

        Catch ex As Exception
            ' The fixed number at the start of the log entry identifies where the error came from.
            ' The exception is swallowed, so the caller may go on to show a report that was only
            ' partly configured.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("746725" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region '->MAIN IZVJESTAJI

#End Region

#End Region

End Module
