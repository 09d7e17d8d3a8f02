' Both routines prepare a ReportViewer LocalReport for printing or PDF export of receipt lists:
' one for a single selected day, one for a filtered search over a date range. Each sets the
' display name and the embedded RDLC template, then binds the list object's rows as the only data
' source under a shared dataset name. It then builds one list of report parameters from
' configuration, language strings and the list's totals. The parameters are applied in a single
' SetParameters call at the end, after the template is set, because the report checks parameter
' names against the loaded definition. Any exception is written to the error log with a code
' specific to the routine and is not rethrown.
Imports Microsoft.Reporting.WinForms 'requires system.drawing reference
Imports System.Drawing.Imaging

Partial Public Module mod_REPORT_A4

#Region "fn_Preg"


    ''' <summary>
    ''' Configures the caller's LocalReport in place for the daily receipt list and returns nothing,
    ''' so after a failure the caller keeps whatever was set before the exception. For a selected
    ''' day of 13.10.2013 the display name becomes ListaRacuna_Dnevna_20131013, which is the default
    ''' file name when the report is printed or saved as PDF.
    ''' </summary>
    Public Sub CreateListReport_PREGLEDI_LISTA_RACUNA_DNEVNA_LISTA(ByRef myReport As LocalReport, ByVal tobj_Preg_DnevnaListaRacuna As cls_preg_Racuni_DNEVNA_List)
        ' The template must be assigned before SetParameters, because the report checks parameter
        ' names against that template. A name the template does not define makes SetParameters
        ' throw, and the Catch below handles it.
        Try
            'SET NAME OF REPORT FOR PRINT/SAVE PDF
            myReport.DisplayName = "ListaRacuna_Dnevna_" + tobj_Preg_DnevnaListaRacuna.Selected_Day.ToString("yyyyMMdd")

            'SET REPORT TEMPLATE
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_preg_Racuni_list.rdlc"

            'SET REPORT DATASETS
            'LISTA PREGLEDA (MAIN DATA)
            Dim MainReportgDataSource As New ReportDataSource

            ' This name has to match the dataset declared in the RDLC template. The special list
            ' binds the same name, so both templates declare this dataset.
            MainReportgDataSource.Name = "ds_preg_Racuni_lista_dt_preg_Racuni_lista"
            ' The same object is counted later for GRID_COUNT, so the printed receipt count refers
            ' to exactly the rows bound here.
            MainReportgDataSource.Value = tobj_Preg_DnevnaListaRacuna.ListaRacuna_DView
            ' The LocalReport may still hold data sources from an earlier report in the same
            ' viewer. Clearing first leaves this list as the only bound source.
            myReport.DataSources.Clear()

            myReport.DataSources.Add(MainReportgDataSource)

            'SET REPORT PARAMETARS

            '###############################################
            'PARAMETARS TOP PART OF REPORT / MAIN REPORT DATA
            Dim ReportParams As New List(Of ReportParameter)

            'COMPANY LOGO PARAMETARS
            'SHOW COMPANY LOGO
            If mod_CONFIGURATION.varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                ' The logo is sent only when the print option asks for it and a bitmap is loaded.
                ' In both other cases LOGO_HIDDEN is "True" and LOGO_IMAGE is not supplied, so the
                ' template keeps its own value for that parameter.
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    ' ReportParameter takes its value as a string, so the Boolean False reaches
                    ' the template as the text "False".
                    ReportParams.Add(New ReportParameter("LOGO_HIDDEN", False, True))

                    ' The bitmap is re-encoded as JPEG on every call and then turned into Base64
                    ' text, because report parameters carry only strings. An image in the template
                    ' can use it only by decoding that text.
                    Dim ImgCompanyLogo() As Byte = mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, ImageFormat.Jpeg)

                    ReportParams.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(ImgCompanyLogo), True))
                Else
                    'LOGO_HIDDEN PARAM IS HIDE
                    ReportParams.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If

            Else
                'LOGO_HIDDEN PARAM IS HIDE
                ReportParams.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If


            'COMPANY_NAME
            ReportParams.Add(New ReportParameter("COMPANY_NAME", mod_CONFIGURATION.varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))

            'COMPANY_DATA
            ReportParams.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))

            'OBJECT_TYPE
            ReportParams.Add(New ReportParameter("OBJECT_TYPE", mod_CONFIGURATION.varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))

            'OBJECT_NAME
            ReportParams.Add(New ReportParameter("OBJECT_NAME", mod_CONFIGURATION.varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))

            'OBJECT_ADDRESS
            ReportParams.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))

            'REPORT DATE/TIME CREATION
            If mod_CONFIGURATION.varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                'PRINT_TIME
                ReportParams.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                ' PRINT_TIME is always supplied, as an empty string when print time is switched
                ' off. SYSTEM_NAME and KASA_NAME below are different: they are added only when
                ' their names are non-empty and are otherwise left at the template's value. With
                ' the option on, the value is the label followed by a stamp such as 13.10.2013
                ' 14:05.
                ReportParams.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            '_MAIN_REPORT_LABEL FROM LANGUAGE
            'MAIN_LABEL
            ReportParams.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_PREG_LISTA_RACUNA_DNEVNA_LISTA, True))

            'SYSTEM NAME
            If var_Print_SYSTEM_NAME <> "" Then
                'Set parameter for sistem name
                ReportParams.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            'KASA NAME
            If mod_CONFIGURATION.varConfig_KASA_INFO.Kasa_Name <> "" Then
                'Set parameter for Kasa name
                ReportParams.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & mod_CONFIGURATION.varConfig_KASA_INFO.Kasa_Name, True))
            End If

            'ADDITIONAL_DESCRIPTION
            'ZA DAN + 13.10.2013
            ReportParams.Add(New ReportParameter("ADDITIONAL_DESCRIPTION", str_frmPrintA4_lbl_ZA_DAN & " " & tobj_Preg_DnevnaListaRacuna.Selected_Day.ToString("dd.MM.yyyy"), True))

            'GRID_SORT_BY

            ReportParams.Add(New ReportParameter("GRID_SORT_BY", tobj_Preg_DnevnaListaRacuna.SortBy_Description, True))

            'GRID_COUNT / BROJ RACUNA
            'BROJ RACUNA 22.798
            ReportParams.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_RACUNA & " " & tobj_Preg_DnevnaListaRacuna.ListaRacuna_DView.Count, True))

            'GRID HEADER LABELS
            ReportParams.Add(New ReportParameter("LBL_STAT_R_BROJ", mod_LANGUAGE.str_frmPrintA4_lbl_BROJ, True))
            ' Column headers come from the language module, so the grid titles follow the selected
            ' language. Each name must exist in Rep_preg_Racuni_list.rdlc, or SetParameters fails.
            ReportParams.Add(New ReportParameter("LBL_STAT_R_NADNEVAK", mod_LANGUAGE.str_frmPrintA4_lbl_NADNEVAK, True))
            ' The payment column header reuses the payment-method label instead of a separate
            ' column string.
            ReportParams.Add(New ReportParameter("LBL_STAT_R_PLACANJE", mod_LANGUAGE.str_frmPrintA4_lbl_N_PLACANJA, True))
            ReportParams.Add(New ReportParameter("LBL_STAT_R_KONOBAR", mod_LANGUAGE.str_frmPrintA4_lbl_KONOBAR, True))
            ReportParams.Add(New ReportParameter("LBL_STAT_R_OZNAKA_KONOBARA", mod_LANGUAGE.str_frmPrintA4_lbl_OZNAKA_KONOBARA, True))
            ' The OIB column header uses the waiter-specific OIB label, so the column is the
            ' waiter's OIB.
            ReportParams.Add(New ReportParameter("LBL_STAT_R_OIB", mod_LANGUAGE.str_frmPrintA4_lbl_KONOBAR_OIB, True))
            ReportParams.Add(New ReportParameter("LBL_STAT_R_POPUST", mod_LANGUAGE.str_frmPrintA4_lbl_POPUST, True))
            ReportParams.Add(New ReportParameter("LBL_STAT_R_TVRTKA", mod_LANGUAGE.str_frmPrintA4_lbl_TVRTKA, True))
            ReportParams.Add(New ReportParameter("LBL_STAT_R_KASA", mod_LANGUAGE.str_frmPrintA4_lbl_KASA, True))
            ReportParams.Add(New ReportParameter("LBL_STAT_R_STOL", mod_LANGUAGE.str_frmPrintA4_lbl_STOL, True))
            ReportParams.Add(New ReportParameter("LBL_STAT_R_PDV", mod_LANGUAGE.str_frmPrintA4_lbl_PDV, True))
            ReportParams.Add(New ReportParameter("LBL_STAT_R_PNP", mod_LANGUAGE.str_frmPrintA4_lbl_PNP, True))
            ' The same UKUPNO label also fills STAT_TOTAL further down, so one string titles both
            ' the total column and the grand total. The grand total is formatted with ####,##0.00,
            ' so 22798.5 prints as 22,798.50 under an English culture; the separators follow the
            ' current culture.
            ReportParams.Add(New ReportParameter("LBL_STAT_R_UKUPNO", mod_LANGUAGE.str_frmPrintA4_lbl_UKUPNO, True))

            'NEW COLNS 2016-03-23

            'JIR
            ReportParams.Add(New ReportParameter("LBL_STAT_R_JIR", mod_LANGUAGE.str_frmPrintA4_lbl_JIR, True))

            'PARAGON BROJ
            ReportParams.Add(New ReportParameter("LBL_STAT_R_PARAGON_BROJ", mod_LANGUAGE.str_frmPrintA4_lbl_PARAGON_BROJ, True))

            'OZNAKA POSLOVNOG PROSTORA
            ReportParams.Add(New ReportParameter("LBL_STAT_R_OZN_POS_PROS", mod_LANGUAGE.str_frmPrintA4_lbl_OZN_POS_PROS, True))

            'OZNAKA NAPLATNOG UREDAJA
            ReportParams.Add(New ReportParameter("LBL_STAT_R_OZN_NAP_UREDAJA", mod_LANGUAGE.str_frmPrintA4_lbl_OZN_NAP_UREDAJA, True))

            'ZASTITNI KOD
            ReportParams.Add(New ReportParameter("LBL_STAT_R_ZASTITNI_KOD", mod_LANGUAGE.str_frmPrintA4_lbl_ZASTITNI_KOD, True))

            'NAKNADNA DOSTAVA
            ReportParams.Add(New ReportParameter("LBL_STAT_R_NAKNADNA_DOSTAVA", mod_LANGUAGE.str_frmPrintA4_lbl_NAKNADNA_DOSTAVA, True))

            '_MAIN_REPORT_DATA FROM CLASSES

            'STAT_TOTAL
            ReportParams.Add(New ReportParameter("STAT_TOTAL", mod_LANGUAGE.str_frmPrintA4_lbl_UKUPNO, True))
            'TOTAL
            ReportParams.Add(New ReportParameter("TOTAL", tobj_Preg_DnevnaListaRacuna.TOT_Total.ToString("####,##0.00"), True))

            'TAX TOTAL ---HIDE UKOLIKO JE TAX HIDDEN
            If mod_CONFIGURATION.varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                'PDV_HIDDEN
                ReportParams.Add(New ReportParameter("PDV_HIDDEN", False, True))
            Else
                'PDV_HIDDEN
                ReportParams.Add(New ReportParameter("PDV_HIDDEN", True, True))
            End If

            'FOOTER_TEXT
            ReportParams.Add(New ReportParameter("FOOTER_TEXT", mod_LANGUAGE.str_frmPrintA4_FOOTER_TEXT, True))

            'SHOW_TIME_FORMAT
            ReportParams.Add(New ReportParameter("SHOW_TIME_FORMAT", "dd.MM.yyyy HH:mm", True))

            ' All parameters are sent in one call. Any parameter left out of this list keeps the
            ' value the template defines; that covers LOGO_IMAGE when the logo is hidden and
            ' SYSTEM_NAME or KASA_NAME when empty.
            myReport.SetParameters(ReportParams)
        Catch ex As Exception
            ' Every exception raised in the method ends up here, including a null list object or a
            ' parameter the template rejects. It is logged with a code distinct from the special
            ' list's and then swallowed, so the caller carries on with a partly configured report.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("744032" & vbCrLf & ex.ToString)
        End Try
    End Sub

    'LISTA RACUNA POSEBNA
    Public Sub CreateListReport_PREGLEDI_LISTA_RACUNA_POSEBNO(ByRef myReport As LocalReport, ByVal tobj_Preg_ListaRacunaPosebna As cls_preg_Racuni_POSEBNA_List)
        ' Builds the same kind of report for a filtered search and adds a block that describes the
        ' filters used. The display name spans the query period: a start of 1.3.2016 and an end of
        ' 31.3.2016 give ListaRacuna_Posebna_20160301-20160331. Only the date parts of the start
        ' and end times are used.
        Try
            'SET NAME OF REPORT FOR PRINT/SAVE PDF
            myReport.DisplayName = "ListaRacuna_Posebna_" + tobj_Preg_ListaRacunaPosebna.var_QueryDetails.var_UseTime_Start.ToString("yyyyMMdd") + "-" + tobj_Preg_ListaRacunaPosebna.var_QueryDetails.var_UseTime_End.ToString("yyyyMMdd")

            'SET REPORT TEMPLATE
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_preg_Racuni_list_Posebna.rdlc"

            'SET REPORT DATASETS
            'LISTA PREGLEDA (MAIN DATA)
            Dim MainReportgDataSource As New ReportDataSource

            ' This uses the same dataset name as the daily list, so
            ' Rep_preg_Racuni_list_Posebna.rdlc must declare a dataset with this exact name for
            ' the rows to bind.
            MainReportgDataSource.Name = "ds_preg_Racuni_lista_dt_preg_Racuni_lista"
            ' Only the grid rows come from ListaRacuna_DView. The filter values printed in the
            ' header come separately from var_QueryDetails.
            MainReportgDataSource.Value = tobj_Preg_ListaRacunaPosebna.ListaRacuna_DView
            ' Clearing drops sources left by any earlier report on this LocalReport, so only the
            ' special list is bound.
            myReport.DataSources.Clear()

            myReport.DataSources.Add(MainReportgDataSource)

            'SET REPORT PARAMETARS

            '###############################################
            'PARAMETARS TOP PART OF REPORT / MAIN REPORT DATA
            Dim ReportParams As New List(Of ReportParameter)

            'COMPANY LOGO PARAMETARS
            'SHOW COMPANY LOGO
            If mod_CONFIGURATION.varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                ' Logo handling is the same as in the daily list: the logo is shown only when
                ' enabled and loaded, otherwise LOGO_HIDDEN is "True" and no image parameter is
                ' sent.
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    ReportParams.Add(New ReportParameter("LOGO_HIDDEN", False, True))

                    ' The bitmap is encoded to JPEG bytes and then to Base64, because the image
                    ' travels to the template as a string parameter.
                    Dim ImgCompanyLogo() As Byte = mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, ImageFormat.Jpeg)

                    ReportParams.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(ImgCompanyLogo), True))
                Else
                    'LOGO_HIDDEN PARAM IS HIDE
                    ReportParams.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If

            Else
                'LOGO_HIDDEN PARAM IS HIDE
                ReportParams.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If


            'COMPANY_NAME
            ReportParams.Add(New ReportParameter("COMPANY_NAME", mod_CONFIGURATION.varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))

            'COMPANY_DATA
            ReportParams.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))

            'OBJECT_TYPE
            ReportParams.Add(New ReportParameter("OBJECT_TYPE", mod_CONFIGURATION.varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))

            'OBJECT_NAME
            ReportParams.Add(New ReportParameter("OBJECT_NAME", mod_CONFIGURATION.varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))

            'OBJECT_ADDRESS
            ReportParams.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))

            'REPORT DATE/TIME CREATION
            If mod_CONFIGURATION.varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                'PRINT_TIME
                ReportParams.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                ' As in the daily list, PRINT_TIME is always present and is an empty string when
                ' the print-time option is off.
                ReportParams.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            '_MAIN_REPORT_LABEL FROM LANGUAGE
            'MAIN_LABEL
            ReportParams.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_PREG_LISTA_RACUNA_POSEBNA, True))

            'SYSTEM NAME
            If var_Print_SYSTEM_NAME <> "" Then
                'Set parameter for sistem name
                ReportParams.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            'KASA NAME
            If mod_CONFIGURATION.varConfig_KASA_INFO.Kasa_Name <> "" Then
                'Set parameter for Kasa name
                ReportParams.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & mod_CONFIGURATION.varConfig_KASA_INFO.Kasa_Name, True))
            End If

            'PRET_STAT_HEADLINE
            ReportParams.Add(New ReportParameter("PRET_STAT_HEADLINE", str_frmPrintA4_lbl_DETALJI_PRETRAGE, True))

            'INFO ABOUT QUERY
            'PRET_STAT_VREMENSKI_INTERVAL
            ReportParams.Add(New ReportParameter("PRET_STAT_VREMENSKI_INTERVAL", str_frmPrintA4_lbl_PERIOD, True))

            'PRET_STAT_KONOBAR
            ReportParams.Add(New ReportParameter("PRET_STAT_KONOBAR", str_frmPrintA4_lbl_KONOBAR, True))
            'LBL_STAT_R_OZNAKA_KONOBARA
            ReportParams.Add(New ReportParameter("LBL_STAT_R_OZNAKA_KONOBARA", mod_LANGUAGE.str_frmPrintA4_lbl_OZNAKA_KONOBARA, True))
            'LBL_STAT_R_OIB
            ReportParams.Add(New ReportParameter("LBL_STAT_R_OIB", mod_LANGUAGE.str_frmPrintA4_lbl_KONOBAR_OIB, True))

            'PRET_STAT_NACIN_PLACANJA
            ReportParams.Add(New ReportParameter("PRET_STAT_NACIN_PLACANJA", str_frmPrintA4_lbl_N_PLACANJA, True))

            'PRET_STAT_TVRTKA
            ReportParams.Add(New ReportParameter("PRET_STAT_TVRTKA", str_frmPrintA4_lbl_TVRTKA, True))

            'PRET_STAT_NARUCITELJ, 
            ReportParams.Add(New ReportParameter("PRET_STAT_NARUCITELJ", str_frmPrintA4_lbl_NARUCITELJ, True))

            'PRET_STAT_KASA, 
            ReportParams.Add(New ReportParameter("PRET_STAT_KASA", str_frmPrintA4_lbl_KASA, True))

            'PRET_STAT_ARTIKAL, 
            ReportParams.Add(New ReportParameter("PRET_STAT_ARTIKAL", str_frmPrintA4_lbl_ARTIKAL, True))

            'PRET_STAT_POPUST
            ReportParams.Add(New ReportParameter("PRET_STAT_POPUST", str_frmPrintA4_lbl_POPUST, True))

            'PRET_STAT_NAPOJNICA
            ReportParams.Add(New ReportParameter("PRET_STAT_NAPOJNICA", str_frmPrintA4_lbl_NAPOJNICA, True))

            'PRET_STAT_FISKALIZACIJA
            ReportParams.Add(New ReportParameter("PRET_STAT_FISKALIZACIJA", str_frmPrintA4_lbl_FISKALIZACIJA, True))


            'QUERRY INFO DATE:
            'PRET_VREMENSKI_INTERVAL
            ReportParams.Add(New ReportParameter("PRET_VREMENSKI_INTERVAL", tobj_Preg_ListaRacunaPosebna.var_QueryDetails.var_UseTime_Start.ToString("dd.MM.yyyy") & "-" & tobj_Preg_ListaRacunaPosebna.var_QueryDetails.var_UseTime_End.ToString("dd.MM.yyyy"), True))
            '******************************************************************
            'PRET_KONOBAR
            ReportParams.Add(New ReportParameter("PRET_KONOBAR", tobj_Preg_ListaRacunaPosebna.var_QueryDetails.var_UseKonobar_Name, True))
            'PRET_NACIN_PLACANJA
            ReportParams.Add(New ReportParameter("PRET_NACIN_PLACANJA", tobj_Preg_ListaRacunaPosebna.var_QueryDetails.var_UseNacinPlacanja_Name, True))
            'PRET_TVRTKA
            ReportParams.Add(New ReportParameter("PRET_TVRTKA", tobj_Preg_ListaRacunaPosebna.var_QueryDetails.var_UseTvrtka_Name, True))
            'PRET_NARUCITELJ
            ReportParams.Add(New ReportParameter("PRET_NARUCITELJ", tobj_Preg_ListaRacunaPosebna.var_QueryDetails.var_UseNarucitelj_Name, True))
            'PRET_KASA
            ReportParams.Add(New ReportParameter("PRET_KASA", tobj_Preg_ListaRacunaPosebna.var_QueryDetails.var_UseKasa_Name, True))
            'PRET_POPUST
            ReportParams.Add(New ReportParameter("PRET_POPUST", tobj_Preg_ListaRacunaPosebna.var_QueryDetails.var_UsePopust_Name, True))
            'PRET_NAPOJNICA
            ReportParams.Add(New ReportParameter("PRET_NAPOJNICA", tobj_Preg_ListaRacunaPosebna.var_QueryDetails.var_UseNapojnica_Name, True))
            'PRET_FISKALIZACIJA
            ReportParams.Add(New ReportParameter("PRET_FISKALIZACIJA", tobj_Preg_ListaRacunaPosebna.var_QueryDetails.var_UseFiskalizacija_Name, True))


            'GRID_SORT_BY

            ReportParams.Add(New ReportParameter("GRID_SORT_BY", tobj_Preg_ListaRacunaPosebna.SortBy_Description, True))

            'GRID_COUNT / BROJ RACUNA
            'BROJ RACUNA 22.798
            ReportParams.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_RACUNA & " " & tobj_Preg_ListaRacunaPosebna.ListaRacuna_DView.Count, True))

            'GRID HEADER LABELS
            ReportParams.Add(New ReportParameter("LBL_STAT_R_BROJ", mod_LANGUAGE.str_frmPrintA4_lbl_BROJ, True))
            ' In this list the waiter code and OIB headers were already added along with the
            ' filter labels above, so they are not repeated among these column headers.
            ReportParams.Add(New ReportParameter("LBL_STAT_R_NADNEVAK", mod_LANGUAGE.str_frmPrintA4_lbl_NADNEVAK, True))
            ReportParams.Add(New ReportParameter("LBL_STAT_R_PLACANJE", mod_LANGUAGE.str_frmPrintA4_lbl_N_PLACANJA, True))
            ' The discount header comes before the waiter header here, unlike in the daily list.
            ' The order has no effect on the output, because the report matches parameters by
            ' name.
            ReportParams.Add(New ReportParameter("LBL_STAT_R_POPUST", mod_LANGUAGE.str_frmPrintA4_lbl_POPUST, True))
            ReportParams.Add(New ReportParameter("LBL_STAT_R_KONOBAR", mod_LANGUAGE.str_frmPrintA4_lbl_KONOBAR, True))
            ReportParams.Add(New ReportParameter("LBL_STAT_R_TVRTKA", mod_LANGUAGE.str_frmPrintA4_lbl_TVRTKA, True))
            ReportParams.Add(New ReportParameter("LBL_STAT_R_KASA", mod_LANGUAGE.str_frmPrintA4_lbl_KASA, True))
            ReportParams.Add(New ReportParameter("LBL_STAT_R_STOL", mod_LANGUAGE.str_frmPrintA4_lbl_STOL, True))
            ReportParams.Add(New ReportParameter("LBL_STAT_R_PDV", mod_LANGUAGE.str_frmPrintA4_lbl_PDV, True))
            ReportParams.Add(New ReportParameter("LBL_STAT_R_PNP", mod_LANGUAGE.str_frmPrintA4_lbl_PNP, True))
            ' The same UKUPNO string is used again for STAT_TOTAL, so the total column and the
            ' grand total share one label.
            ReportParams.Add(New ReportParameter("LBL_STAT_R_UKUPNO", mod_LANGUAGE.str_frmPrintA4_lbl_UKUPNO, True))

            'NEW COLNS 2016-03-23

            'JIR
            ReportParams.Add(New ReportParameter("LBL_STAT_R_JIR", mod_LANGUAGE.str_frmPrintA4_lbl_JIR, True))

            'PARAGON BROJ
            ReportParams.Add(New ReportParameter("LBL_STAT_R_PARAGON_BROJ", mod_LANGUAGE.str_frmPrintA4_lbl_PARAGON_BROJ, True))

            'OZNAKA POSLOVNOG PROSTORA
            ReportParams.Add(New ReportParameter("LBL_STAT_R_OZN_POS_PROS", mod_LANGUAGE.str_frmPrintA4_lbl_OZN_POS_PROS, True))

            'OZNAKA NAPLATNOG UREDAJA
            ReportParams.Add(New ReportParameter("LBL_STAT_R_OZN_NAP_UREDAJA", mod_LANGUAGE.str_frmPrintA4_lbl_OZN_NAP_UREDAJA, True))

            'ZASTITNI KOD
            ReportParams.Add(New ReportParameter("LBL_STAT_R_ZASTITNI_KOD", mod_LANGUAGE.str_frmPrintA4_lbl_ZASTITNI_KOD, True))

            'NAKNADNA DOSTAVA
            ReportParams.Add(New ReportParameter("LBL_STAT_R_NAKNADNA_DOSTAVA", mod_LANGUAGE.str_frmPrintA4_lbl_NAKNADNA_DOSTAVA, True))

            '_MAIN_REPORT_DATA FROM CLASSES

            'STAT_TOTAL
            ReportParams.Add(New ReportParameter("STAT_TOTAL", mod_LANGUAGE.str_frmPrintA4_lbl_UKUPNO, True))
            'TOTAL
            ReportParams.Add(New ReportParameter("TOTAL", tobj_Preg_ListaRacunaPosebna.TOT_Total.ToString("####,##0.00"), True))

            'TAX TOTAL ---HIDE UKOLIKO JE TAX HIDDEN
            If mod_CONFIGURATION.varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                'PDV_HIDDEN
                ReportParams.Add(New ReportParameter("PDV_HIDDEN", False, True))
            Else
                'PDV_HIDDEN
                ReportParams.Add(New ReportParameter("PDV_HIDDEN", True, True))
            End If

            'FOOTER_TEXT
            ReportParams.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            'SHOW_TIME_FORMAT
            ReportParams.Add(New ReportParameter("SHOW_TIME_FORMAT", "dd.MM.yyyy HH:mm", True))


            ' The parameters are applied in one call after the template is set. Any name not
            ' defined in the special-list template makes this call throw.
            myReport.SetParameters(ReportParams)
        Catch ex As Exception
            ' The exception is logged under this routine's own code, so entries can be told apart
            ' from the daily list's, and then swallowed. The caller gets no sign of the failure
            ' other than the log entry.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("744033" & vbCrLf & ex.ToString)
        End Try
    End Sub
#End Region

End Module
