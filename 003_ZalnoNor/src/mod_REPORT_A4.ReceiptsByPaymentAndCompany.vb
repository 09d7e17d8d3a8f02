' Two routines prepare a LocalReport to render the same embedded RDLC receipt-list layout: one for
' receipts of a single payment method and one for receipts of a single company. Each one points
' the report at the layout and replaces its data sources with one source bound to the caller's
' list view. It then builds a list of ReportParameter values from global configuration, label
' string variables and the passed list object. Configuration flags read at call time decide the
' logo, the print time, the system and till name lines and tax visibility. The two differ only in
' display name, main label, the first description line and the logged error code.
Imports System
Imports Microsoft.Reporting.WinForms
Imports Microsoft.VisualBasic
Imports Newtonsoft.Json

Partial Public Module mod_REPORT_A4

    ''' <summary>
    ''' Kreira se izgled report-a "A4 pregledi" listaRacuna
    ''' </summary>
    Public Sub CreateListReport_PREGLEDI_LISTA_RACUNA_ZA_NACIN_PLACANJA(ByRef myReport As LocalReport, tobj_Preg_ListaRacunaZaNacinPlacanja As cls_preg_Racuni_VRSTA_PLACANJA_List)

        ' Parameters are collected in a list and applied in a single SetParameters call at the
        ' end. Any exception before that point leaves none of them applied. The exception is
        ' logged under code 744030 and rethrown to the caller.
        Try

            ' The display name is the fixed prefix plus the payment method name, so a method named
            ' "Card" gives "ListaRacuna_NP_Card".
            myReport.DisplayName = "ListaRacuna_NP_" & tobj_Preg_ListaRacunaZaNacinPlacanja.NacinPlacanja_Name
            ' Both routines load this same layout, so every parameter and dataset name used below
            ' must match what the layout declares.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_preg_Racuni_list.rdlc"

            Dim ReportDataSource1 As New Microsoft.Reporting.WinForms.ReportDataSource
            ' The report binds data by name, so this string must equal the dataset name defined
            ' inside the RDLC.
            ReportDataSource1.Name = "ds_preg_Racuni_lista_dt_preg_Racuni_lista"
            ' The list view is bound as is. Its Count is read again for GRID_COUNT, so the printed
            ' count and the printed rows come from the same view.
            ReportDataSource1.Value = tobj_Preg_ListaRacunaZaNacinPlacanja.ListaRacuna_DView
            ' Clearing first ensures that a LocalReport reused from an earlier report carries only
            ' this one source, not a stale one under the same or another name.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(ReportDataSource1)

            Dim ReportParamList As New List(Of ReportParameter)

            ' The logo is shown only when the config flag is set and a bitmap is loaded. In every
            ' other case LOGO_HIDDEN is "True" and LOGO_IMAGE is not added at all.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then

                    ' CStr(False) produces the text "False", because report parameter values are
                    ' passed as strings.
                    ReportParamList.Add(New ReportParameter("LOGO_HIDDEN", CStr(False), True))
                    ' A bitmap cannot be a parameter value, so it is re-encoded as JPEG bytes and
                    ' passed as base64 text.
                    Dim base64String As String = Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg))
                    ReportParamList.Add(New ReportParameter("LOGO_IMAGE", base64String, True))
                Else
                    ' The flag is on but no bitmap is loaded, so the logo is hidden rather than
                    ' shown empty.
                    ReportParamList.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
                End If
            Else
                ReportParamList.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
            End If

            ReportParamList.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            ' Company and object address blocks come from helper functions as multi-line text, so
            ' the layout prints them in a single field each.
            ReportParamList.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))

            ReportParamList.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            ReportParamList.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            ReportParamList.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            ' When the option is off, PRINT_TIME is still added with an empty value, so the
            ' parameter is present in both cases.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' The time is taken from the local clock at build time as day.month.year with
                ' 24-hour time, after the label and a space.
                ReportParamList.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                ReportParamList.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            ReportParamList.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_PREG_LISTA_RACUNA_ZA_NACIN_PLACANJA, True))
            ' Unlike PRINT_TIME, SYSTEM_NAME and KASA_NAME are added only when their source text
            ' is non-empty, so otherwise this code supplies no value for them.
            If var_Print_SYSTEM_NAME <> "" Then
                ReportParamList.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                ReportParamList.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            Dim strAdd_Description As String
            ' The description has two lines joined by vbNewLine. The first holds the payment
            ' method; the second holds the period as start and end dates in dd.MM.yyyy, separated
            ' by " - ".
            strAdd_Description = str_frmPrintA4_lbl_NACIN_PLACANJA & " " & tobj_Preg_ListaRacunaZaNacinPlacanja.NacinPlacanja_Name & vbNewLine
            strAdd_Description &= str_frmPrintA4_lbl_PERIOD & " " & tobj_Preg_ListaRacunaZaNacinPlacanja.Selected_Day_START.ToString("dd.MM.yyyy") & " - " & tobj_Preg_ListaRacunaZaNacinPlacanja.Selected_Day_END.ToString("dd.MM.yyyy")
            ReportParamList.Add(New ReportParameter("ADDITIONAL_DESCRIPTION", strAdd_Description, True))

            ' The sort description is passed through unchanged; it tells the reader how the caller
            ' ordered the rows.
            ReportParamList.Add(New ReportParameter("GRID_SORT_BY", tobj_Preg_ListaRacunaZaNacinPlacanja.SortBy_Description, True))
            ' The row count is appended after the label and a space, so a view with 12 rows yields
            ' the label followed by " 12".
            ReportParamList.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_RACUNA & " " & tobj_Preg_ListaRacunaZaNacinPlacanja.ListaRacuna_DView.Count, True))

            'labeli za grid
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_BROJ", str_frmPrintA4_lbl_BROJ, True))
            ' Column header texts come from string variables rather than being fixed in the
            ' layout. Each LBL_STAT_R_ parameter feeds one grid heading.
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_NADNEVAK", str_frmPrintA4_lbl_NADNEVAK, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_PLACANJE", str_frmPrintA4_lbl_N_PLACANJA, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_KONOBAR", str_frmPrintA4_lbl_KONOBAR, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_OZNAKA_KONOBARA", str_frmPrintA4_lbl_OZNAKA_KONOBARA, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_OIB", str_frmPrintA4_lbl_KONOBAR_OIB, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_POPUST", str_frmPrintA4_lbl_POPUST, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_TVRTKA", str_frmPrintA4_lbl_TVRTKA, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_KASA", str_frmPrintA4_lbl_KASA, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_STOL", str_frmPrintA4_lbl_STOL, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_PDV", str_frmPrintA4_lbl_PDV, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_PNP", str_frmPrintA4_lbl_PNP, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_UKUPNO", str_frmPrintA4_lbl_UKUPNO, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_JIR", str_frmPrintA4_lbl_JIR, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_PARAGON_BROJ", str_frmPrintA4_lbl_PARAGON_BROJ, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_OZN_POS_PROS", str_frmPrintA4_lbl_OZN_POS_PROS, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_OZN_NAP_UREDAJA", str_frmPrintA4_lbl_OZN_NAP_UREDAJA, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_ZASTITNI_KOD", str_frmPrintA4_lbl_ZASTITNI_KOD, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_NAKNADNA_DOSTAVA", str_frmPrintA4_lbl_NAKNADNA_DOSTAVA, True))

            ReportParamList.Add(New ReportParameter("STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))
            ' The format gives group separators, at least one integer digit and exactly two
            ' decimals, so 1234.5 becomes "1,234.50"; the separator characters follow the current
            ' culture.
            ReportParamList.Add(New ReportParameter("TOTAL", tobj_Preg_ListaRacunaZaNacinPlacanja.TOT_Total.ToString("####,##0.00"), True))

            ' PDV_HIDDEN is the inverse of the show-taxes option: showing taxes sends "False".
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                ReportParamList.Add(New ReportParameter("PDV_HIDDEN", CStr(False), True))
            Else
                ReportParamList.Add(New ReportParameter("PDV_HIDDEN", CStr(True), True))
            End If

            'Labele footer-a
            ReportParamList.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            ' The format string itself is passed, so the layout can format its own date values the
            ' same way as PRINT_TIME.
            ReportParamList.Add(New ReportParameter("SHOW_TIME_FORMAT", "dd.MM.yyyy HH:mm", True))

            ' All parameters are applied in one call, after the data source is set. The parameter
            ' list therefore never reaches the report half-built.
            myReport.SetParameters(ReportParamList)

        Catch ex As Exception
            ' The log entry starts with the numeric code on its own line, followed by the full
            ' exception text including its stack trace.
            mod_log_ErrorFileWrite("744030" & vbNewLine & ex.ToString)
            ' Throw without an argument rethrows the original exception with its stack intact, so
            ' the caller still sees the failure.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Kreira se izgled report-a "A4 pregledi" listaRacuna
    ''' </summary>
    Public Sub CreateListReport_PREGLEDI_LISTA_RACUNA_ZA_POJEDINE_TVRTKE(ByRef myReport As LocalReport, tobj_Preg_ListaRacunaZaPojedinacneTvrtke As cls_preg_Racuni_TVRTKA_List)

        ' The steps mirror the payment-method routine; only the display name, main label, first
        ' description line and log code differ.
        Try

            ' The company name comes from the nested company object. If that object is Nothing,
            ' the resulting exception is logged and rethrown by the handler below.
            myReport.DisplayName = "ListaRacuna_Tvrtka_" & tobj_Preg_ListaRacunaZaPojedinacneTvrtke.Tvrtka_Obj.Naziv
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_preg_Racuni_list.rdlc"

            Dim ReportDataSource1 As New Microsoft.Reporting.WinForms.ReportDataSource
            ReportDataSource1.Name = "ds_preg_Racuni_lista_dt_preg_Racuni_lista"
            ' This binds the company-filtered view under the same dataset name, so the shared
            ' layout renders it with the same grid.
            ReportDataSource1.Value = tobj_Preg_ListaRacunaZaPojedinacneTvrtke.ListaRacuna_DView
            myReport.DataSources.Clear()
            myReport.DataSources.Add(ReportDataSource1)

            Dim ReportParamList As New List(Of ReportParameter)

            ' Logo handling matches the other routine: visible only with the flag on and a bitmap
            ' present.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then

                    ReportParamList.Add(New ReportParameter("LOGO_HIDDEN", CStr(False), True))
                    Dim base64String As String = Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg))
                    ReportParamList.Add(New ReportParameter("LOGO_IMAGE", base64String, True))
                Else
                    ReportParamList.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
                End If
            Else
                ReportParamList.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
            End If

            ReportParamList.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            ReportParamList.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))

            ReportParamList.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            ReportParamList.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            ReportParamList.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            ' PRINT_TIME is always added, empty when the option is off, so the layout always
            ' receives a value for it.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ReportParamList.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                ReportParamList.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            ' The main label is the only header text that tells this company list apart from the
            ' payment-method list.
            ReportParamList.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_PREG_LISTA_RACUNA_POJEDINA_TVRTKA, True))
            If var_Print_SYSTEM_NAME <> "" Then
                ReportParamList.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                ReportParamList.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            Dim strAdd_Description As String
            ' The first description line names the company instead of a payment method; the period
            ' line below is built the same way.
            strAdd_Description = str_frmPrintA4_lbl_TVRTKA & " " & tobj_Preg_ListaRacunaZaPojedinacneTvrtke.Tvrtka_Obj.Naziv & vbNewLine
            strAdd_Description &= str_frmPrintA4_lbl_PERIOD & " " & tobj_Preg_ListaRacunaZaPojedinacneTvrtke.Selected_Day_START.ToString("dd.MM.yyyy") & " - " & tobj_Preg_ListaRacunaZaPojedinacneTvrtke.Selected_Day_END.ToString("dd.MM.yyyy")
            ReportParamList.Add(New ReportParameter("ADDITIONAL_DESCRIPTION", strAdd_Description, True))

            ReportParamList.Add(New ReportParameter("GRID_SORT_BY", tobj_Preg_ListaRacunaZaPojedinacneTvrtke.SortBy_Description, True))
            ' The count reflects the rows of the bound company view, matching what the grid
            ' prints.
            ReportParamList.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_RACUNA & " " & tobj_Preg_ListaRacunaZaPojedinacneTvrtke.ListaRacuna_DView.Count, True))

            'labeli za grid
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_BROJ", str_frmPrintA4_lbl_BROJ, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_NADNEVAK", str_frmPrintA4_lbl_NADNEVAK, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_PLACANJE", str_frmPrintA4_lbl_N_PLACANJA, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_KONOBAR", str_frmPrintA4_lbl_KONOBAR, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_OZNAKA_KONOBARA", str_frmPrintA4_lbl_OZNAKA_KONOBARA, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_OIB", str_frmPrintA4_lbl_KONOBAR_OIB, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_POPUST", str_frmPrintA4_lbl_POPUST, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_TVRTKA", str_frmPrintA4_lbl_TVRTKA, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_KASA", str_frmPrintA4_lbl_KASA, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_STOL", str_frmPrintA4_lbl_STOL, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_PDV", str_frmPrintA4_lbl_PDV, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_PNP", str_frmPrintA4_lbl_PNP, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_UKUPNO", str_frmPrintA4_lbl_UKUPNO, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_JIR", str_frmPrintA4_lbl_JIR, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_PARAGON_BROJ", str_frmPrintA4_lbl_PARAGON_BROJ, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_OZN_POS_PROS", str_frmPrintA4_lbl_OZN_POS_PROS, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_OZN_NAP_UREDAJA", str_frmPrintA4_lbl_OZN_NAP_UREDAJA, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_ZASTITNI_KOD", str_frmPrintA4_lbl_ZASTITNI_KOD, True))
            ReportParamList.Add(New ReportParameter("LBL_STAT_R_NAKNADNA_DOSTAVA", str_frmPrintA4_lbl_NAKNADNA_DOSTAVA, True))

            ReportParamList.Add(New ReportParameter("STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))
            ' The total uses the same number format as the payment-method list, so both reports
            ' print totals alike.
            ReportParamList.Add(New ReportParameter("TOTAL", tobj_Preg_ListaRacunaZaPojedinacneTvrtke.TOT_Total.ToString("####,##0.00"), True))

            ' The tax columns follow the same show-taxes option here, sending the inverse as
            ' PDV_HIDDEN.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                ReportParamList.Add(New ReportParameter("PDV_HIDDEN", CStr(False), True))
            Else
                ReportParamList.Add(New ReportParameter("PDV_HIDDEN", CStr(True), True))
            End If

            'Labele footer-a
            ReportParamList.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            ' Same format string as the other routine, so both reports show times in one style.
            ReportParamList.Add(New ReportParameter("SHOW_TIME_FORMAT", "dd.MM.yyyy HH:mm", True))

            myReport.SetParameters(ReportParamList)

        Catch ex As Exception
            ' Any failure is logged with code 744031 and rethrown. SetParameters is the last
            ' step, so an earlier failure leaves no parameters applied.
            mod_log_ErrorFileWrite("744031" & vbNewLine & ex.ToString)
            ' The original exception propagates to the caller after logging.
            Throw
        End Try

    End Sub

End Module
