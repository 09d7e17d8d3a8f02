' Two routines prepare a Microsoft.Reporting.WinForms LocalReport for material reports: one for
' raw-material consumption and one for a special article report with search criteria. Each follows
' the same path. It names the report from the selected period, picks an embedded RDLC file and
' replaces the data sources with a single source bound to the report object's ResultDView. It then
' collects every ReportParameter from global configuration, label strings and the report object's
' filters and totals, and applies them all in one SetParameters call. The caller has to fill
' ResultDView, the totals and the filter fields before calling, because they are only read here.
' Any exception is written to the error log with a numeric code and swallowed, so the report can
' be left partly configured.
Imports Microsoft.Reporting.WinForms

Partial Public Module mod_REPORT_A4

#Region "IZVJESCE MATERIJAL"

#Region "UTROSAK SIROVINE"
    ''' <summary>
    ''' Builds the consumption report from the settings and results held in the
    ''' cls_izvj_Mat_UTROSAK_SIROVINE object; nothing on that object is changed.
    ''' </summary>
    Public Sub CreateListReport_IZVJ_MAT_UTROSAK_SIROVINE(ByRef myReport As LocalReport, tobj_Izvj_MatUtrosakSirovineObj As cls_izvj_Mat_UTROSAK_SIROVINE)
        Try

            ' DisplayName is set only for DNEVNO and PERIOD, so any other period type keeps
            ' whatever name the LocalReport already had. A single day yields the prefix plus one
            ' eight-digit yyyyMMdd stamp, and a period yields two stamps joined by " - ".
            If tobj_Izvj_MatUtrosakSirovineObj.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                myReport.DisplayName = "UtrosakSirovine_" & tobj_Izvj_MatUtrosakSirovineObj.Selected_Day.ToString("yyyyMMdd")
            ElseIf tobj_Izvj_MatUtrosakSirovineObj.enum_PeriodType = Enum_Period_Type.PERIOD Then
                myReport.DisplayName = "UtrosakSirovine_" & tobj_Izvj_MatUtrosakSirovineObj.Selected_Day_Start.ToString("yyyyMMdd") & " - " & tobj_Izvj_MatUtrosakSirovineObj.Selected_Day_End.ToString("yyyyMMdd")
            End If

            ' The resource name is the project prefix plus the file name, and it must match the
            ' RDLC's embedded resource path exactly.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_mat_UtrosakSirovine.rdlc"

            Dim datasource_0 As New ReportDataSource
            ' This name must equal the dataset name declared inside the RDLC, otherwise the report
            ' has no data bound to its table.
            datasource_0.Name = "ds_izvj_mat_UtrosakSirovine_dt_izvj_mat_UtrosakSirovine"
            datasource_0.Value = tobj_Izvj_MatUtrosakSirovineObj.ResultDView

            ' The sources are cleared before the add so that reusing one LocalReport for different
            ' reports does not leave a stale source from an earlier call.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(datasource_0)

            Dim params As New List(Of ReportParameter)


            ' The logo is shown only when the config flag is on and a bitmap is loaded. LOGO_IMAGE
            ' is supplied only in that case, as Base64 text of the bitmap's JPEG bytes, because
            ' report parameters carry strings. VB turns the Boolean passed for LOGO_HIDDEN into
            ' "True" or "False".
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    params.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    params.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    params.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                params.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If


            ' The header identity comes from the licence configuration, and the two helpers supply
            ' the multi-line company data and object address.
            params.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            params.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            params.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            params.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            params.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            ' One of two label strings is chosen by the SviSkladisniDokumenti flag, so the printed
            ' description matches how the totals were gathered.
            If tobj_Izvj_MatUtrosakSirovineObj.SviSkladisniDokumenti = True Then
                params.Add(New ReportParameter("LABEL_DESCRIPTION", str_PRINT_UKLJUCENI_SVI_SKLADISNI_DOKUMENTI, True))
            Else
                params.Add(New ReportParameter("LABEL_DESCRIPTION", str_PRINT_UKLJUCENI_IZLAZNI_RACUNI, True))
            End If


            ' PRINT_TIME is always supplied, as an empty string when disabled, and it uses the
            ' local clock formatted dd.MM.yyyy HH:mm.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                params.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                params.Add(New ReportParameter("PRINT_TIME", "", True))
            End If
            params.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_MAT_UTROSAK_SIROVINE, True))

            'SYSTEM_NAME 


            If var_Print_SYSTEM_NAME <> "" Then
                ' SYSTEM_NAME and KASA_NAME are added only when non-empty; unlike PRINT_TIME they
                ' are not supplied as empty strings.
                params.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                params.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            ' TIME_INTERVAL is set only for DNEVNO and PERIOD; for any other type the Case Else
            ' adds nothing.
            Select Case tobj_Izvj_MatUtrosakSirovineObj.enum_PeriodType
                Case Enum_Period_Type.DNEVNO
                    params.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_DAN & " " & tobj_Izvj_MatUtrosakSirovineObj.Selected_Day.ToString("dd.MM.yyyy"), True))
                Case Enum_Period_Type.PERIOD
                    params.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_PERIOD & " " & tobj_Izvj_MatUtrosakSirovineObj.Selected_Day_Start.ToString("dd.MM.yyyy") & " - " & tobj_Izvj_MatUtrosakSirovineObj.Selected_Day_End.ToString("dd.MM.yyyy"), True))
                Case Else

            End Select


            ' An included pay type takes precedence over an excluded one. With neither set,
            ' PAY_TYPE is an empty string, so the parameter is always supplied.
            If tobj_Izvj_MatUtrosakSirovineObj.PayType_Name <> "" Then
                params.Add(New ReportParameter("PAY_TYPE", str_frmPrintA4_lbl_NACIN_PLACANJA & " " & tobj_Izvj_MatUtrosakSirovineObj.PayType_Name, True))
            Else
                If tobj_Izvj_MatUtrosakSirovineObj.PayType_Exclude_Name <> "" Then
                    params.Add(New ReportParameter("PAY_TYPE", str_frmPrintA4_lbl_ZA_SVA_PLACANJA_OSIM & " " & tobj_Izvj_MatUtrosakSirovineObj.PayType_Exclude_Name, True))
                Else
                    params.Add(New ReportParameter("PAY_TYPE", "", True))
                End If
            End If

            ' FILTER follows the same pattern, with the caption prefixed only when a description
            ' exists.
            If tobj_Izvj_MatUtrosakSirovineObj.Filter_Main_Description <> "" Then
                params.Add(New ReportParameter("FILTER", str_frmPrintA4_lbl_FILTER & " " & tobj_Izvj_MatUtrosakSirovineObj.Filter_Main_Description, True))
            Else
                params.Add(New ReportParameter("FILTER", "", True))
            End If


            params.Add(New ReportParameter("GRID_SORT_BY", tobj_Izvj_MatUtrosakSirovineObj.SortBy_Description, True))
            ' The count is taken from the same ResultDView bound as the data source, so it matches
            ' the rows handed to the report.
            params.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_SIROVINE & " " & tobj_Izvj_MatUtrosakSirovineObj.ResultDView.Count, True))

            ' Column captions come from the program's label strings rather than being fixed in the
            ' RDLC.
            params.Add(New ReportParameter("GRID_HEADER_SIROVINA", str_frmPrintA4_GRID_HEADER_NAZIV_SIROVINE, True))
            params.Add(New ReportParameter("GRID_HEADER_JMJ", str_frmPrintA4_GRID_HEADER_JMJ, True))
            params.Add(New ReportParameter("GRID_HEADER_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA, True))
            params.Add(New ReportParameter("GRID_HEADER_KOLICINA", str_frmPrintA4_GRID_HEADER_KOLICINA, True))
            params.Add(New ReportParameter("GRID_HEADER_PROS_NAB_VPC", str_frmPrintA4_GRID_HEADER_ZAD_PROS_NAB_VPC, True))
            params.Add(New ReportParameter("GRID_HEADER_UK_PROS_NAB_VPC", str_frmPrintA4_GRID_HEADER_UK_PROS_NAB_VPC, True))

            'LBL_STAT - UKUPNO PICE, HRANA, OSTALO, TRGOVINA

            params.Add(New ReportParameter("LBL_STAT_UKUPNO_PICE", str_frmPrintA4_lbl_UKUPNO_PICE, True))
            params.Add(New ReportParameter("LBL_STAT_UKUPNO_HRANA", str_frmPrintA4_lbl_UKUPNO_HRANA, True))
            params.Add(New ReportParameter("LBL_STAT_UKUPNO_OSTALO", str_frmPrintA4_lbl_UKUPNO_OSTALO, True))
            params.Add(New ReportParameter("LBL_STAT_UKUPNO_TRGOVINA", str_frmPrintA4_lbl_UKUPNO_TRGOVINA, True))
            params.Add(New ReportParameter("LBL_STAT_UKUPNO", str_frmPrintA4_lbl_UKUPNO, True))

            ' The format "####,##0.00" gives digit grouping, at least one integer digit and two
            ' decimals; for example, 1234.5 prints as 1,234.50 when the current culture uses those
            ' separators.
            params.Add(New ReportParameter("LBL_UKUPNO_PICE", tobj_Izvj_MatUtrosakSirovineObj.Total_PICE.ToString("####,##0.00"), True))
            params.Add(New ReportParameter("LBL_UKUPNO_HRANA", tobj_Izvj_MatUtrosakSirovineObj.Total_HRANA.ToString("####,##0.00"), True))
            params.Add(New ReportParameter("LBL_UKUPNO_OSTALO", tobj_Izvj_MatUtrosakSirovineObj.Total_OSTALO.ToString("####,##0.00"), True))
            params.Add(New ReportParameter("LBL_UKUPNO_TRGOVINA", tobj_Izvj_MatUtrosakSirovineObj.Total_TRGOVINA.ToString("####,##0.00"), True))
            params.Add(New ReportParameter("LBL_UKUPNO", tobj_Izvj_MatUtrosakSirovineObj.Total.ToString("####,##0.00"), True))


            'FOOTER
            params.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            ' All parameters are applied in one call. A name the RDLC does not declare makes this
            ' call throw, and the Catch below logs it.
            myReport.SetParameters(params)

        Catch ex As Exception
            ' The code 744018 identifies this routine in the log. The exception is not rethrown,
            ' so the caller carries on with whatever was set before the failure.
            mod_log_ErrorFileWrite("744018" & vbCrLf & ex.ToString)
        End Try
    End Sub
#End Region

#Region "POSEBNO IZVJESCE"

    ''' <summary>
    ''' This routine uses the same steps as the consumption report, but it also accepts the VRIJEME
    ''' period type and prints eight search criteria, each as a caption and a value.
    ''' </summary>
    Public Sub CreateListReport_IZVJ_MAT_POSEBNO_IZVJESCE(ByRef myReport As LocalReport, tobj_Izvj_MatPosIzvjesceObj As cls_izvj_Mat_POSEBNO)
        Try

            ' DNEVNO, PERIOD and VRIJEME set the DisplayName. VRIJEME uses the same date-range
            ' name as PERIOD.
            If tobj_Izvj_MatPosIzvjesceObj.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                myReport.DisplayName = "PosebnoIzvjesce_" & tobj_Izvj_MatPosIzvjesceObj.Selected_Day.ToString("yyyyMMdd")
            ElseIf tobj_Izvj_MatPosIzvjesceObj.enum_PeriodType = Enum_Period_Type.PERIOD OrElse tobj_Izvj_MatPosIzvjesceObj.enum_PeriodType = Enum_Period_Type.VRIJEME Then
                ' VRIJEME reuses the date-only name of PERIOD, so two time-based runs on the same
                ' days get the same DisplayName; the hours appear only in TIME_INTERVAL.
                myReport.DisplayName = "PosebnoIzvjesce_" & tobj_Izvj_MatPosIzvjesceObj.Selected_Day_Start.ToString("yyyyMMdd") & " - " & tobj_Izvj_MatPosIzvjesceObj.Selected_Day_End.ToString("yyyyMMdd")
            End If

            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_mat_PosebnoIzvjesce.rdlc"

            Dim datasource_0 As New ReportDataSource
            datasource_0.Name = "ds_izvj_mat_PosebnoIzvjesce_dt_izvj_mat_PosebnoIzvjesce"
            ' The bound view and the GRID_COUNT below both read ResultDView, so they stay
            ' consistent.
            datasource_0.Value = tobj_Izvj_MatPosIzvjesceObj.ResultDView

            ' The sources are cleared before the add so that a reused LocalReport does not keep
            ' another report's source.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(datasource_0)

            Dim params As New List(Of ReportParameter)


            ' The logo logic is the same as in the consumption report: LOGO_IMAGE is sent only
            ' when the logo is enabled and a bitmap exists.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    params.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    params.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    params.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                params.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If


            params.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            params.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))
            params.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            params.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            params.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            ' PRINT_TIME is always supplied, and it is empty when the option is off.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                params.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                params.Add(New ReportParameter("PRINT_TIME", "", True))
            End If
            params.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_MAT_POS_IZVJESCE, True))

            'SYSTEM_NAME 


            If var_Print_SYSTEM_NAME <> "" Then
                ' SYSTEM_NAME is added only when a name is set, and the same holds for KASA_NAME
                ' below.
                params.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                params.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            Select Case tobj_Izvj_MatPosIzvjesceObj.enum_PeriodType
                Case Enum_Period_Type.DNEVNO
                    params.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_DAN & " " & tobj_Izvj_MatPosIzvjesceObj.Selected_Day.ToString("dd.MM.yyyy"), True))
                Case Enum_Period_Type.PERIOD
                    params.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_PERIOD & " " & tobj_Izvj_MatPosIzvjesceObj.Selected_Day_Start.ToString("dd.MM.yyyy") & " - " & tobj_Izvj_MatPosIzvjesceObj.Selected_Day_End.ToString("dd.MM.yyyy"), True))
                Case Enum_Period_Type.VRIJEME
                    ' VRIJEME uses a different label, includes HH:mm on both ends and joins them
                    ' with "-" without spaces, unlike the PERIOD text above.
                    params.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_MatPosIzvjesceObj.Selected_Day_Start.ToString("dd.MM.yyyy HH:mm") & "-" & tobj_Izvj_MatPosIzvjesceObj.Selected_Day_End.ToString("dd.MM.yyyy HH:mm"), True))
                Case Else

            End Select



            params.Add(New ReportParameter("GRID_SORT_BY", tobj_Izvj_MatPosIzvjesceObj.SortBy_Description, True))
            ' The count uses a different caption than the consumption report but the same
            ' ResultDView source.
            params.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_ARTIKALA & " " & tobj_Izvj_MatPosIzvjesceObj.ResultDView.Count, True))


            ' STAT_SEARCH_* parameters carry only the captions; the matching SEARCH_* values are
            ' filled below.
            params.Add(New ReportParameter("STAT_SEARCH_KONOBAR", str_frmPrintA4_lbl_KONOBAR, True))
            params.Add(New ReportParameter("STAT_SEARCH_STOL", str_frmPrintA4_lbl_STOL, True))
            params.Add(New ReportParameter("STAT_SEARCH_NACIN_PLACANJA", str_frmPrintA4_lbl_N_PLACANJA, True))
            params.Add(New ReportParameter("STAT_SEARCH_TVRTKA", str_frmPrintA4_lbl_TVRTKA, True))
            params.Add(New ReportParameter("STAT_SEARCH_NARUCITELJ", str_frmPrintA4_lbl_NARUCITELJ, True))
            params.Add(New ReportParameter("STAT_SEARCH_KASA", str_frmPrintA4_lbl_KASA, True))

            params.Add(New ReportParameter("STAT_SEARCH_ARTIKAL_KATEGORIJA", str_frmPrintA4_lbl_ART_KAT, True))

            params.Add(New ReportParameter("STAT_SEARCH_ARTIKAL_GRUPA", str_frmPrintA4_lbl_ART_GRUPA, True))


            '========================
            '== read search values ==
            '========================
            If tobj_Izvj_MatPosIzvjesceObj.Konobar_ID = -1 Then
                ' An ID of -1 means that criterion was not filtered, so "-" is printed instead of
                ' the stored name. All eight criteria follow this rule, so every SEARCH_*
                ' parameter is always supplied.
                params.Add(New ReportParameter("SEARCH_KONOBAR", "-", True))
            Else
                params.Add(New ReportParameter("SEARCH_KONOBAR", tobj_Izvj_MatPosIzvjesceObj.Konobar_Name, True))
            End If

            If tobj_Izvj_MatPosIzvjesceObj.Stol_ID = -1 Then
                params.Add(New ReportParameter("SEARCH_STOL", "-", True))
            Else
                params.Add(New ReportParameter("SEARCH_STOL", tobj_Izvj_MatPosIzvjesceObj.Stol_Name, True))
            End If

            If tobj_Izvj_MatPosIzvjesceObj.PayType_ID = -1 Then
                params.Add(New ReportParameter("SEARCH_NACIN_PLACANJA", "-", True))
            Else
                params.Add(New ReportParameter("SEARCH_NACIN_PLACANJA", tobj_Izvj_MatPosIzvjesceObj.PayType_Name, True))
            End If

            If tobj_Izvj_MatPosIzvjesceObj.Tvrtka_ID = -1 Then
                params.Add(New ReportParameter("SEARCH_TVRTKA", "-", True))
            Else
                params.Add(New ReportParameter("SEARCH_TVRTKA", tobj_Izvj_MatPosIzvjesceObj.Tvrtka_Name, True))
            End If

            If tobj_Izvj_MatPosIzvjesceObj.Narucitelj_ID = -1 Then
                params.Add(New ReportParameter("SEARCH_NARUCITELJ", "-", True))
            Else
                params.Add(New ReportParameter("SEARCH_NARUCITELJ", tobj_Izvj_MatPosIzvjesceObj.Narucitelj_Name, True))
            End If

            If tobj_Izvj_MatPosIzvjesceObj.Kasa_ID = -1 Then
                params.Add(New ReportParameter("SEARCH_KASA", "-", True))
            Else
                params.Add(New ReportParameter("SEARCH_KASA", tobj_Izvj_MatPosIzvjesceObj.Kasa_Name, True))
            End If

            ' The article category uses the same -1 rule as the other criteria.
            If tobj_Izvj_MatPosIzvjesceObj.Artikal_Kategorija_ID = -1 Then
                params.Add(New ReportParameter("SEARCH_ARTIKAL_KATEGORIJA", "-", True))
            Else
                params.Add(New ReportParameter("SEARCH_ARTIKAL_KATEGORIJA", tobj_Izvj_MatPosIzvjesceObj.Artikal_Kategorija_Name, True))
            End If


            ' The article group uses the same -1 rule as the other criteria.
            If tobj_Izvj_MatPosIzvjesceObj.Artikal_Grupa_ID = -1 Then
                params.Add(New ReportParameter("SEARCH_ARTIKAL_GRUPA", "-", True))
            Else
                params.Add(New ReportParameter("SEARCH_ARTIKAL_GRUPA", tobj_Izvj_MatPosIzvjesceObj.Artikal_Grupa_Name, True))
            End If

            'grid columns
            params.Add(New ReportParameter("GRID_HEADER_SIFRA", str_frmPrintA4_GRID_HEADER_SIFRA_ARTIKLA, True))
            ' These header captions must correspond to the columns the RDLC lays out for the bound
            ' view.
            params.Add(New ReportParameter("GRID_HEADER_ARTIKAL", str_frmPrintA4_GRID_HEADER_NAZIV_ARTIKLA, True))
            params.Add(New ReportParameter("GRID_HEADER_PDV_GRUPA", str_frmPrintA4_GRID_HEADER_GRUPA_PDV, True))
            params.Add(New ReportParameter("GRID_HEADER_JMJ", str_frmPrintA4_GRID_HEADER_JMJ, True))
            params.Add(New ReportParameter("GRID_HEADER_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA, True))
            params.Add(New ReportParameter("GRID_HEADER_CIJENA", str_frmPrintA4_GRID_HEADER_CIJENA, True))
            params.Add(New ReportParameter("GRID_HEADER_KOLICINA", str_frmPrintA4_GRID_HEADER_KOLICINA, True))
            params.Add(New ReportParameter("GRID_HEADER_IZNOS", str_frmPrintA4_GRID_HEADER_IZNOS, True))


            params.Add(New ReportParameter("STAT_TOT_UKUPNO", str_frmPrintA4_lbl_UKUPNO, True))
            ' The grand total uses the same "####,##0.00" format as the consumption report totals.
            params.Add(New ReportParameter("TOT_UKUPNO", tobj_Izvj_MatPosIzvjesceObj.Total.ToString("####,##0.00"), True))

            'FOOTER
            params.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            ' One SetParameters call applies everything, and an undeclared name makes it throw
            ' into the Catch.
            myReport.SetParameters(params)

        Catch ex As Exception
            ' The code 744019 separates this routine's failures in the log from those of the
            ' consumption report.
            mod_log_ErrorFileWrite("744019" & vbCrLf & ex.ToString)
        End Try
    End Sub
#End Region

#End Region

End Module
