' Configures a Microsoft Reporting WinForms LocalReport for three A4 printouts. The first is a
' filtered, sorted stock list with numeric totals, the second is an activity log over a chosen day
' range, and the third is a document built from three tables plus text blocks. Each routine runs
' in the same order. It sets the display name and the embedded RDLC resource, replaces the data
' sources with ones bound to the passed object, collects a list of ReportParameter values and
' applies them in one SetParameters call. Header, logo and label values come from module-level
' configuration and label strings shared by all three routines. Failures are logged and swallowed,
' so the caller still gets the report object.
Imports Microsoft.Reporting.WinForms
Imports BluePOS.mod_PUBLIC_FUNCTIONS
Imports BluePOS.mod_LOG_ERRORS
Partial Public Module mod_REPORT_A4
#Region "MAIN DLL"
#End Region
#Region "SKLADISTE"
    ''' <summary>
    ''' Takes the report by reference and fills it in place from the result object. The object's
    ''' DataView supplies the rows, and its precomputed sums and counters supply the totals section.
    ''' Nothing is returned; the caller renders or prints the LocalReport afterwards.
    ''' </summary>
    Public Sub CreateListReport_SKLADISTE_NEUSKLADENE_SIROVINE(ByRef myReport As Microsoft.Reporting.WinForms.LocalReport, tobj_NeuskladeneSirovine As cls_sklad_SERVIS_Neuskladene_Sirovine)
        Try
            'Report Name
            myReport.DisplayName = "NeuskladeneSirovine"
            ' The resource name is the shared project prefix plus the RDLC file name, and it must
            ' match the embedded resource exactly or the definition cannot be loaded.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_sklad_NeuskladeneSirovine.rdlc"
            Dim reportData_print As ReportDataSource
            'Report data source
            reportData_print = New ReportDataSource()
            ' This name has to equal the dataset name declared inside the RDLC, otherwise the
            ' table in the report has nothing bound to it.
            reportData_print.Name = "ds_sklad_NeuskladeneSirovine_dt_sklad_NeuskladeneSirovine"
            ' The DataView is bound rather than its table, so the printout shows only the rows
            ' that pass the view's current filter, in the view's current sort order.
            reportData_print.Value = tobj_NeuskladeneSirovine.Result_DView
            'SET REPORT DATA SOURCE PARAMS
            myReport.DataSources.Clear()
            ' Clearing first means a LocalReport reused from an earlier printout does not keep
            ' that report's data source alongside this one.
            myReport.DataSources.Add(reportData_print)
            'Report parameters
            Dim para As New List(Of ReportParameter)
            ' LOGO_HIDDEN is added on every path, but LOGO_IMAGE is added only when the logo is
            ' enabled and a bitmap exists. The Boolean passes through as the text "False" or
            ' "True", because parameter values are strings.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    para.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    ' The bitmap is converted to JPEG bytes and then to Base64, because an image
                    ' can only reach the report as a string parameter.
                    para.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    para.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                para.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If
            ' This company and object header block is the same in the activity log routine below,
            ' so a change to one usually belongs in both.
            para.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            para.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))
            para.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            para.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            para.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' The print time uses the pattern day.month.year hour:minute in 24-hour form,
                ' prefixed by the print-time label and a space.
                para.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                ' An empty string is still sent so that PRINT_TIME always has a value when the
                ' report is processed.
                para.Add(New ReportParameter("PRINT_TIME", "", True))
            End If
            para.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_SKLAD_NEUSKLADENE_SIROVINE, True))
            ' SYSTEM_NAME and KASA_NAME are sent only when non-empty; when skipped, the report
            ' relies on whatever its definition provides for them.
            If var_Print_SYSTEM_NAME <> "" Then
                para.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                para.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If
            para.Add(New ReportParameter("FILTER", str_frmPrintA4_FILTER & " " & tobj_NeuskladeneSirovine.Filter_Main_Description, True))
            para.Add(New ReportParameter("GRID_SORT_BY", tobj_NeuskladeneSirovine.SortBy_Description, True))
            ' The count is taken from the DataView, so it reports the rows left after filtering,
            ' not the size of the underlying table.
            para.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_REDOVA & " " & tobj_NeuskladeneSirovine.Result_DView.Count, True))
            para.Add(New ReportParameter("GRID_HEADER_SIROVINA", str_frmPrintA4_GRID_HEADER_NAZIV_SIROVINE, True))
            para.Add(New ReportParameter("GRID_HEADER_JMJ", str_frmPrintA4_GRID_HEADER_JMJ, True))
            para.Add(New ReportParameter("GRID_HEADER_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA, True))
            para.Add(New ReportParameter("GRID_HEADER_NABAVA", str_frmPrintA4_GRID_HEADER_NABAVA, True))
            para.Add(New ReportParameter("GRID_HEADER_UTROSAK", str_frmPrintA4_GRID_HEADER_UTROSAK, True))
            para.Add(New ReportParameter("GRID_HEADER_STANJE_SKLADISTA", str_frmPrintA4_GRID_HEADER_STANJE_SKLADISTA, True))
            para.Add(New ReportParameter("GRID_HEADER_RAZLIKA", str_frmPrintA4_GRID_HEADER_RAZLIKA, True))
            ' These TOT_STAT_* parameters carry only the captions for the totals section, while
            ' the matching TOT_* parameters below carry the numbers.
            para.Add(New ReportParameter("TOT_STAT_NABAVA", str_frmPrintA4_NABAVA_UKUPNO, True))
            para.Add(New ReportParameter("TOT_STAT_UTROSAK", str_frmPrintA4_UTROSAK_UKUPNO, True))
            para.Add(New ReportParameter("TOT_STAT_STANJE_SKLADISTA", str_frmPrintA4_STANJE_SKLADISTA, True))
            para.Add(New ReportParameter("TOT_STAT_RAZLIKA_TOTAL", str_frmPrintA4_UKUPNA_RAZLIKA, True))
            para.Add(New ReportParameter("TOT_STAT_RAZLIKA_MINUS", str_frmPrintA4_UKUPNA_RAZLIKA_MINUS, True))
            para.Add(New ReportParameter("TOT_STAT_RAZLIKA_PLUS", str_frmPrintA4_UKUPNA_RAZLIKA_PLUS, True))
            para.Add(New ReportParameter("TOT_STAT_SIROVINE_COUNT_USKLADENI", str_frmPrintA4_SIROVINE_COUNT_USKLADENI, True))
            para.Add(New ReportParameter("TOT_STAT_SIROVINE_COUNT_NEUSKLADENI", str_frmPrintA4_SIROVINE_COUNT_NEUSKLADENI, True))
            ' The pattern "####,##0.00" gives group separators and exactly two decimals. For
            ' example, 12345.6 becomes 12,345.60 and 0 becomes 0.00, with the separators taken
            ' from the current culture.
            para.Add(New ReportParameter("TOT_NABAVA", tobj_NeuskladeneSirovine.Count_NABAVA.ToString("####,##0.00"), True))
            para.Add(New ReportParameter("TOT_UTROSAK", tobj_NeuskladeneSirovine.Count_UTROSAK.ToString("####,##0.00"), True))
            para.Add(New ReportParameter("TOT_STANJE_SKLADISTA", tobj_NeuskladeneSirovine.Count_STANJE_SKLADISTA.ToString("####,##0.00"), True))
            para.Add(New ReportParameter("TOT_RAZLIKA_TOTAL", tobj_NeuskladeneSirovine.Count_RAZLIKA_TOTAL.ToString("####,##0.00"), True))
            para.Add(New ReportParameter("TOT_RAZLIKA_MINUS", tobj_NeuskladeneSirovine.Count_RAZLIKA_MINUS.ToString("####,##0.00"), True))
            para.Add(New ReportParameter("TOT_RAZLIKA_PLUS", tobj_NeuskladeneSirovine.Count_RAZLIKA_PLUS.ToString("####,##0.00"), True))
            ' The two counters use plain ToString, so they print without grouping or decimals.
            para.Add(New ReportParameter("TOT_SIROVINE_COUNT_USKLADENI", tobj_NeuskladeneSirovine.Count_SIROVINE_COUNT_USKLADENI.ToString, True))
            para.Add(New ReportParameter("TOT_SIROVINE_COUNT_NEUSKLADENI", tobj_NeuskladeneSirovine.Count_SIROVINE_COUNT_NEUSKLADENI.ToString, True))
            ' The footer is optional here, driven by the layout setting, unlike the activity log,
            ' which always sends it.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                para.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            End If
            'Config parameters
            myReport.SetParameters(para)
        Catch ex As Exception
            ' The numeric prefix identifies this routine in the error file. Because SetParameters
            ' is the last step, a failure anywhere earlier leaves the report with its data source
            ' but none of these parameters.
            mod_log_ErrorFileWrite("797810" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#Region "SERVIS"
    ''' <summary>
    ''' Builds the activity log printout from a list object that holds the selected day range, the
    ''' sort description and a DataView of log rows. It follows the same steps and shares the same
    ''' header block as the stock report.
    ''' </summary>
    Public Sub CreateListReport_SERVICE_ACTIVITY_LOG(ByRef myReport As Microsoft.Reporting.WinForms.LocalReport, tobj_Ser_ActivityLog As cls_ser_POVIJEST_AKTIVNOSTI_List)
        Try
            'Report Name
            myReport.DisplayName = "PovijestAktivnosti_" & tobj_Ser_ActivityLog.Selected_Day_Start.ToString("yyyyMMdd") & " - " & tobj_Ser_ActivityLog.Selected_Day_End.ToString("yyyyMMdd")
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_ser_ActivityLog.rdlc"
            Dim reportData_print As ReportDataSource
            'Report data source
            reportData_print = New ReportDataSource()
            reportData_print.Name = "ds_ser_ActivityLog_dt_ser_ActivityLog"
            ' The bound DataView determines both which log rows print and their order, matching
            ' what the list object currently shows.
            reportData_print.Value = tobj_Ser_ActivityLog.ResList_Dview

            'SET REPORT DATA SOURCE PARAMS
            myReport.DataSources.Clear()
            myReport.DataSources.Add(reportData_print)
            'Report parameters
            Dim para As New List(Of ReportParameter)
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    para.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    para.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    para.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                para.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If
            para.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            para.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))
            para.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            para.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            para.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                para.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                para.Add(New ReportParameter("PRINT_TIME", "", True))
            End If
            para.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_SER_ACTIVITY_LOG, True))
            If var_Print_SYSTEM_NAME <> "" Then
                para.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                para.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If
            ' The period text shows only the day part of each bound in day.month.year form, after
            ' the period label. Any time of day held in Selected_Day_Start or Selected_Day_End
            ' does not appear.
            para.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_PERIOD & " " & tobj_Ser_ActivityLog.Selected_Day_Start.ToString("dd.MM.yyyy") & " - " & tobj_Ser_ActivityLog.Selected_Day_End.ToString("dd.MM.yyyy"), True))
            para.Add(New ReportParameter("GRID_SORT_BY", tobj_Ser_ActivityLog.SortBy_Description, True))
            ' As in the stock report, the row count reflects the DataView after filtering.
            para.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_REDOVA & " " & tobj_Ser_ActivityLog.ResList_Dview.Count, True))
            para.Add(New ReportParameter("GRID_HEADER_VRIJEME", str_frmPrintA4_GRID_HEADER_VRIJEME, True))
            para.Add(New ReportParameter("GRID_HEADER_KORISNIK", str_frmPrintA4_GRID_HEADER_KORISNIK, True))
            para.Add(New ReportParameter("GRID_HEADER_ACTION_NAME", str_frmPrintA4_GRID_HEADER_ACTION_NAME, True))
            para.Add(New ReportParameter("GRID_HEADER_ACTION_DESCRIPTION", str_frmPrintA4_GRID_HEADER_ACTION_OPIS, True))
            ' The footer is sent unconditionally here, regardless of the layout setting checked in
            ' the stock report.
            para.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            'Config parameters
            myReport.SetParameters(para)
        Catch ex As Exception
            ' This error code is distinct from the other two routines, so the log line shows which
            ' printout failed.
            mod_log_ErrorFileWrite("74410912" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
#Region "FISKALIZACIJA INTERNI AKT"
    ''' <summary>
    ''' Fills a printout that combines three tables from the passed object with several text blocks
    ''' generated by that object. Unlike the other two routines, it sends no logo, company header,
    ''' print time or row count parameters.
    ''' </summary>
    Public Sub CreateListReport_SERVICE_FISKALIZACIJA_INTERNI_AKT(ByRef myReport As Microsoft.Reporting.WinForms.LocalReport, tobj_InterniAkt As cls_fis_INTERNI_AKT)
        Try
            'Report Name
            myReport.DisplayName = "Fiskalizacija_InterniAkt"
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_interni_akt_fiskalizacija.rdlc"
            ' The three sources are declared, created and named in matching order, and each name
            ' must equal a dataset name in this RDLC definition.
            Dim reportData1_print As ReportDataSource
            Dim reportData2_print As ReportDataSource
            Dim reportData3_print As ReportDataSource
            'Report data source
            reportData1_print = New ReportDataSource()
            reportData2_print = New ReportDataSource()
            reportData3_print = New ReportDataSource()
            reportData1_print.Name = "ds_interni_akt_fiskalizacija_dt_poslovni_prostori"
            reportData2_print.Name = "ds_interni_akt_fiskalizacija_dt_naplatni_uredaji"
            reportData3_print.Name = "ds_interni_akt_fiskalizacija_dt_operateri"
            ' Whole DataTables are bound here rather than views, so every row in each table is
            ' printed.
            reportData1_print.Value = tobj_InterniAkt.DTable_PoslovniProstori
            reportData2_print.Value = tobj_InterniAkt.DTable_NaplatniUredaji
            reportData3_print.Value = tobj_InterniAkt.DTable_Operateri
            'SET REPORT DATA SOURCE PARAMS
            myReport.DataSources.Clear()
            ' All three sources are added after the clear, so the report sees exactly these three
            ' and nothing left from a previous use.
            myReport.DataSources.Add(reportData1_print)
            myReport.DataSources.Add(reportData2_print)
            myReport.DataSources.Add(reportData3_print)
            'Report parameters
            Dim para As New List(Of ReportParameter)
            ' The text blocks are produced by the object's own methods just before being added.
            ' Any formatting or wording of those paragraphs is therefore controlled by that class,
            ' not by this routine.
            Dim str_FIRST As String = tobj_InterniAkt.GetReportText_FIRST()
            Dim str_SECOND As String = tobj_InterniAkt.GetReportText_SECOND()
            para.Add(New ReportParameter("LBL_FIRST", str_FIRST, True))
            para.Add(New ReportParameter("LBL_SECOND", str_SECOND, True))
            Dim str_1 As String = tobj_InterniAkt.GetReportText_1()
            Dim str_2 As String = tobj_InterniAkt.GetReportText_2()
            Dim str_3 As String = tobj_InterniAkt.GetReportText_3()
            Dim str_4 As String = tobj_InterniAkt.GetReportText_4()
            Dim str_5 As String = tobj_InterniAkt.GetReportText_5()
            para.Add(New ReportParameter("LBL_TEXT_1", str_1, True))
            para.Add(New ReportParameter("LBL_TEXT_2", str_2, True))
            para.Add(New ReportParameter("LBL_TEXT_3", str_3, True))
            para.Add(New ReportParameter("LBL_TEXT_4", str_4, True))
            para.Add(New ReportParameter("LBL_TEXT_5", str_5, True))
            para.Add(New ReportParameter("LBL_STAT_POTPIS_OVLASTENE_OSOBE", str_frmPrintA4_lbl_POTPIS_OVLASTENE_OSOBE, True))
            ' The owner name is sent as an empty string, which leaves that field blank on the
            ' printed document.
            para.Add(New ReportParameter("LBL_IME_VLASNIKA", "", True))
            para.Add(New ReportParameter("LBL_STAT_MP", str_frmPrintA4_lbl_MJESTO_PECATA, True))
            ' The header captions are grouped by table: the first four belong to the first data
            ' source, the next one to the second, and the last three to the third.
            para.Add(New ReportParameter("GRID_HEADER_OZNAKA_PP", str_frmPrintA4_GRID_HEADER_OZNAKA_PP, True))
            para.Add(New ReportParameter("GRID_HEADER_ADRESA_PP", str_frmPrintA4_GRID_HEADER_ADRESA_PP, True))
            para.Add(New ReportParameter("GRID_HEADER_RADNO_VRIJEME", str_frmPrintA4_GRID_HEADER_RADNO_VRIJEME, True))
            para.Add(New ReportParameter("GRID_HEADER_OZNAKA_SLIJEDNOSTI", str_frmPrintA4_GRID_HEADER_OZNAKA_SLIJEDNOSTI, True))
            para.Add(New ReportParameter("GRID_HEADER_OZNAKA_NAP_UREDAJA", str_frmPrintA4_GRID_HEADER_OZNAKA_NAP_UREDAJA, True))
            para.Add(New ReportParameter("GRID_HEADER_OZNAKA_OPERATERA", str_frmPrintA4_GRID_HEADER_OZNAKA_OPERATERA, True))
            para.Add(New ReportParameter("GRID_HEADER_IME_OPERATERA", str_frmPrintA4_GRID_HEADER_IME_OPERATERA, True))
            para.Add(New ReportParameter("GRID_HEADER_OIB_OPERATERA", str_frmPrintA4_GRID_HEADER_OIB_OPERATERA, True))
            'Config parameters
            myReport.SetParameters(para)
        Catch ex As Exception
            ' The error is logged with its own code and then swallowed, so the caller cannot tell
            ' from this routine whether the parameters were applied.
            mod_log_ErrorFileWrite("74510912" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
End Module
