' Configures a Microsoft RDLC LocalReport for two A4 printouts: a ledger of outgoing invoices with
' tax recap tables over a date range, and a list of invoices for companies. Each method names an
' embedded .rdlc definition, binds the caller's prepared data views to named data sources, then
' builds one parameter list from global configuration, label strings and the result object's
' totals, and applies it in a single SetParameters call. Both methods share the same header block:
' logo visibility and image, company and object details, optional print time, and optional
' SYSTEM_NAME and KASA_NAME lines. Any exception is caught and written to the error log with a
' numeric marker, so the caller gets a partly configured report instead of an exception.
Imports Microsoft.Reporting.WinForms

Partial Public Module mod_REPORT_A4

#Region "REPORTS"


    ''' <summary>
    ''' Expects a result object whose views and totals are already filled. The definition and data
    ''' sources are set before the parameters, because SetParameters checks parameter names against
    ''' the loaded definition.
    ''' </summary>
    Public Sub CreateListReport_IZVJ_KNJIGA_IZLAZNIH_RACUNA(ByRef myReport As LocalReport, ByVal tobj_Izvj_KnjigaIzlaznihRacuna As cls_izvj_Rest_KNJIGA_IZLAZNIH_RACUNA)
        Try
            ' The display name is two 8-digit yyyyMMdd stamps joined by " - ". It does not depend
            ' on culture, unlike the dd.MM.yyyy text used for the printed period further down.
            myReport.DisplayName = "KnjigaIzlaznihRacuna_" & tobj_Izvj_KnjigaIzlaznihRacuna.Selected_Day_Start.ToString("yyyyMMdd") &
                           " - " &
                           tobj_Izvj_KnjigaIzlaznihRacuna.Selected_Day_End.ToString("yyyyMMdd")

            ' The resource name is ReportPath_ProjectName plus the file name. It must match the
            ' embedded resource's full name exactly, or the definition cannot be loaded.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_KnjigaIzlaznihRacuna.rdlc"

            Dim ReportDataSource1 As New Microsoft.Reporting.WinForms.ReportDataSource
            Dim ReportDataSource2 As New Microsoft.Reporting.WinForms.ReportDataSource
            Dim ReportDataSource3 As New Microsoft.Reporting.WinForms.ReportDataSource
            Dim ReportDataSource4 As New Microsoft.Reporting.WinForms.ReportDataSource

            ' Each name must equal a dataset name declared in the .rdlc. A table whose dataset has
            ' no source with a matching name gets no data.
            ReportDataSource1.Name = "ds_izvj_Knjiga_Izlaznih_Racuna_dt_izvj_Knjiga_Izlaznih_Racuna"
            ReportDataSource2.Name = "ds_izvj_Knjiga_Izlaznih_Racuna_dt_izvj_RekapPoreza_Prometi"
            ReportDataSource3.Name = "ds_izvj_Knjiga_Izlaznih_Racuna_dt_izvj_RekapPoreza_TransRacuni"
            ReportDataSource4.Name = "ds_izvj_Knjiga_Izlaznih_Racuna_dt_izvj_RekapPoreza_Ukupno"

            ' The main table is bound to Result_DView_FULL, while GRID_COUNT further down counts
            ' Result_DView. These are two separate properties, so keep that in mind when changing
            ' either one.
            ReportDataSource1.Value = tobj_Izvj_KnjigaIzlaznihRacuna.Result_DView_FULL
            ReportDataSource2.Value = tobj_Izvj_KnjigaIzlaznihRacuna.Rekap_Poreza_PROMETI
            ReportDataSource3.Value = tobj_Izvj_KnjigaIzlaznihRacuna.Rekap_Poreza_TRANSAKCIJSKI_RACUNI
            ReportDataSource4.Value = tobj_Izvj_KnjigaIzlaznihRacuna.Rekap_Poreza_UKUPNO

            ' Clearing first means sources left by an earlier configuration of the same
            ' LocalReport do not stay next to these four.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(ReportDataSource1)
            myReport.DataSources.Add(ReportDataSource2)
            myReport.DataSources.Add(ReportDataSource3)
            myReport.DataSources.Add(ReportDataSource4)


            ' create Parameters
            Dim Parameters As New List(Of ReportParameter)

            ' LOGO_HIDDEN is False only when the config flag is on and a bitmap exists. VB
            ' converts the Boolean value to the text "False" or "True" for the string constructor.
            ' The image is encoded as JPEG bytes and sent as Base64 text, because parameters carry
            ' strings. LOGO_IMAGE is not supplied in the other cases.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    Parameters.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    Parameters.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, Imaging.ImageFormat.Jpeg)), True))
                Else
                    Parameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                Parameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            ' Company and object details come from global licence configuration and two helper
            ' methods, and they are identical for every report built in this module.
            Parameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            Parameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))
            Parameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            Parameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            Parameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))


            ' PRINT_TIME is always supplied, and is an empty string when disabled. When enabled it
            ' reads the label, a space and a 24-hour dd.MM.yyyy HH:mm stamp of the current time.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                Parameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                Parameters.Add(New ReportParameter("PRINT_TIME", "", True))
            End If


            Parameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_KNJIGA_IZLAZNIH_RACUNA, True))

            ' SYSTEM_NAME and KASA_NAME are added only when their source text is non-empty.
            ' Otherwise they are not set at all and the definition's own defaults apply.
            If var_Print_SYSTEM_NAME <> "" Then
                Parameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                Parameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            ' The printed period uses dd.MM.yyyy for both ends, separated by " - ".
            Parameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_PERIOD & " " _
                                               & tobj_Izvj_KnjigaIzlaznihRacuna.Selected_Day_Start.ToString("dd.MM.yyyy") _
                                               & " - " _
                                               & tobj_Izvj_KnjigaIzlaznihRacuna.Selected_Day_End.ToString("dd.MM.yyyy"), True))

            ' GRID_COUNT is label text followed by the row count, converted with CStr, so the
            ' report receives a finished string.
            Parameters.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_REDOVA & " " & CStr(tobj_Izvj_KnjigaIzlaznihRacuna.Result_DView.Count), True))

            Parameters.Add(New ReportParameter("GRID_HEADER_POREZ", str_frmPrintA4_GRID_HEADER_POREZ, True))
            Parameters.Add(New ReportParameter("GRID_HEADER_NAZIV_POREZA", str_frmPrintA4_GRID_HEADER_NAZIV_POREZA, True))
            Parameters.Add(New ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True))
            Parameters.Add(New ReportParameter("GRID_HEADER_PNP", str_frmPrintA4_GRID_HEADER_PNP, True))
            Parameters.Add(New ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True))
            Parameters.Add(New ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True))


            ' The STAT_TOTAL_* parameters carry only label text. The same four strings are sent
            ' again as LBL_STAT_* further down.
            Parameters.Add(New ReportParameter("STAT_TOTAL_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
            Parameters.Add(New ReportParameter("STAT_TOTAL_PNP", str_frmPrintA4_lbl_PNP, True))
            Parameters.Add(New ReportParameter("STAT_TOTAL_PDV", str_frmPrintA4_lbl_PDV, True))
            Parameters.Add(New ReportParameter("STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))

            ' Amounts are formatted here rather than in the report. "####,##0.00" groups thousands
            ' and always shows two decimals: 1234567.5 becomes "1,234,567.50" under a culture with
            ' comma grouping, and the current culture picks the separators.
            Parameters.Add(New ReportParameter("TOTAL_TRANS_OSNOVICA", tobj_Izvj_KnjigaIzlaznihRacuna.Count_Tot_Trans_OSNOVICA.ToString("####,##0.00"), True))
            Parameters.Add(New ReportParameter("TOTAL_TRANS_PNP", tobj_Izvj_KnjigaIzlaznihRacuna.Count_Tot_Trans_PNP.ToString("####,##0.00"), True))
            Parameters.Add(New ReportParameter("TOTAL_TRANS_PDV", tobj_Izvj_KnjigaIzlaznihRacuna.Count_Tot_Trans_PDV.ToString("####,##0.00"), True))
            Parameters.Add(New ReportParameter("TOTAL_TRANS", tobj_Izvj_KnjigaIzlaznihRacuna.Count_Tot_Trans_UKUPNO.ToString("####,##0.00"), True))

            ' Same format for the second recap group, which the data source names tie to the
            ' Rekap_Poreza_PROMETI table.
            Parameters.Add(New ReportParameter("TOTAL_PROMET_OSNOVICA", tobj_Izvj_KnjigaIzlaznihRacuna.Count_Tot_Promet_OSNOVICA.ToString("####,##0.00"), True))
            Parameters.Add(New ReportParameter("TOTAL_PROMET_PNP", tobj_Izvj_KnjigaIzlaznihRacuna.Count_Tot_Promet_PNP.ToString("####,##0.00"), True))
            Parameters.Add(New ReportParameter("TOTAL_PROMET_PDV", tobj_Izvj_KnjigaIzlaznihRacuna.Count_Tot_Promet_PDV.ToString("####,##0.00"), True))
            Parameters.Add(New ReportParameter("TOTAL_PROMET", tobj_Izvj_KnjigaIzlaznihRacuna.Count_Tot_Promet_UKUPNO.ToString("####,##0.00"), True))

            ' Same format for the combined recap group, matching Rekap_Poreza_UKUPNO.
            Parameters.Add(New ReportParameter("TOTAL_UK_OSNOVICA", tobj_Izvj_KnjigaIzlaznihRacuna.Count_Tot_Ukupno_OSNOVICA.ToString("####,##0.00"), True))
            Parameters.Add(New ReportParameter("TOTAL_UK_PNP", tobj_Izvj_KnjigaIzlaznihRacuna.Count_Tot_Ukupno_PNP.ToString("####,##0.00"), True))
            Parameters.Add(New ReportParameter("TOTAL_UK_PDV", tobj_Izvj_KnjigaIzlaznihRacuna.Count_Tot_Ukupno_PDV.ToString("####,##0.00"), True))
            Parameters.Add(New ReportParameter("TOTAL_UK", tobj_Izvj_KnjigaIzlaznihRacuna.Count_Tot_Ukupno_UKUPNO.ToString("####,##0.00"), True))

            ' Column captions for the main ledger table. They are passed as parameters so the
            ' definition holds no fixed text.
            Parameters.Add(New ReportParameter("LBL_STAT_NADNEVAK", str_frmPrintA4_lbl_NADNEVAK, True))
            Parameters.Add(New ReportParameter("LBL_STAT_KUPAC", str_frmPrintA4_lbl_KUPAC, True))
            Parameters.Add(New ReportParameter("LBL_STAT_OPIS", str_frmPrintA4_lbl_OPIS, True))
            Parameters.Add(New ReportParameter("LBL_STAT_STAVKA", str_frmPrintA4_lbl_STAVKA, True))

            Parameters.Add(New ReportParameter("LBL_STAT_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
            Parameters.Add(New ReportParameter("LBL_STAT_PDV", str_frmPrintA4_lbl_PDV, True))
            Parameters.Add(New ReportParameter("LBL_STAT_PNP", str_frmPrintA4_lbl_PNP, True))
            Parameters.Add(New ReportParameter("LBL_STAT_UKUPNO", str_frmPrintA4_lbl_UKUPNO, True))

            ' Captions for the three recap sections, one for each recap data source bound above.
            Parameters.Add(New ReportParameter("LBL_STAT_DNEVNI_PROMETI", str_frmPrintA4_lbl_DNEVNI_PROMETI, True))
            Parameters.Add(New ReportParameter("LBL_STAT_TRANSAKCIJSKI_RACUNI", str_frmPrintA4_lbl_TRANSAKCIJSKI_RACUNI, True))
            Parameters.Add(New ReportParameter("LBL_STAT_UKUPNE_VRIJEDNOSTI", str_frmPrintA4_lbl_UKUPNE_VRIJEDNOSTI, True))

            Parameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            ' All parameters go in one call. A name missing from the definition makes this throw,
            ' and the catch below logs it.
            myReport.SetParameters(Parameters)

        Catch ex As Exception
            ' The marker 7486678 identifies this method in the error log. The Sub returns
            ' normally, so the caller cannot tell that configuration failed.
            mod_log_ErrorFileWrite("7486678" & vbNewLine & ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Follows the same sequence as the ledger method but binds one data source. It adds sort,
    ''' column-visibility and time-format parameters in place of the tax totals.
    ''' </summary>
    Public Sub CreateListReport_PREGLEDI_LISTA_RACUNA_ZA_TVRTKE(ByRef myReport As LocalReport, ByVal tobj_Preg_ListaRacunaZaTvrtke As cls_preg_Racuni_TVRTKE_List)
        Try
            ' The display name is fixed and carries no dates, unlike the ledger's name.
            myReport.DisplayName = "ListaRacuna_Tvrtke"

            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_preg_Racuni_list.rdlc"

            Dim ReportDataSource1 As New Microsoft.Reporting.WinForms.ReportDataSource

            ' Must match the dataset name inside Rep_preg_Racuni_list.rdlc.
            ReportDataSource1.Name = "ds_preg_Racuni_lista_dt_preg_Racuni_lista"

            ReportDataSource1.Value = tobj_Preg_ListaRacunaZaTvrtke.ListaRacuna_DView

            ' Clearing removes any sources from a previous configuration of this LocalReport.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(ReportDataSource1)


            ' create Parameters
            Dim Parameters As New List(Of ReportParameter)

            ' Same logo rule as the ledger: the image is sent only when the flag is on and a
            ' bitmap exists.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    Parameters.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    Parameters.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, Imaging.ImageFormat.Jpeg)), True))
                Else
                    Parameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                Parameters.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If

            Parameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            Parameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))
            Parameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            Parameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            Parameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))


            ' PRINT_TIME is always present, and is empty when the option is off.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                Parameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                Parameters.Add(New ReportParameter("PRINT_TIME", "", True))
            End If


            Parameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_PREG_LISTA_RACUNA_ZA_TVRTKE, True))

            If var_Print_SYSTEM_NAME <> "" Then
                Parameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            End If

            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                Parameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            End If

            ' The period goes into ADDITIONAL_DESCRIPTION, not TIME_INTERVAL, with dd.MM.yyyy ends
            ' joined by " - ".
            Parameters.Add(New ReportParameter("ADDITIONAL_DESCRIPTION", str_frmPrintA4_lbl_PERIOD & " " _
                                               & tobj_Preg_ListaRacunaZaTvrtke.Selected_Day_START.ToString("dd.MM.yyyy") _
                                               & " - " _
                                               & tobj_Preg_ListaRacunaZaTvrtke.Selected_Day_END.ToString("dd.MM.yyyy"), True))
            ' SortBy_Description comes from the list object and is printed as supplied.
            Parameters.Add(New ReportParameter("GRID_SORT_BY", tobj_Preg_ListaRacunaZaTvrtke.SortBy_Description, True))
            ' Counts ListaRacuna_DView, the same view bound to the table, so the printed count
            ' matches the bound rows.
            Parameters.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_RACUNA & " " & CStr(tobj_Preg_ListaRacunaZaTvrtke.ListaRacuna_DView.Count), True))
            Parameters.Add(New ReportParameter("LBL_STAT_R_BROJ", str_frmPrintA4_lbl_BROJ, True))
            Parameters.Add(New ReportParameter("LBL_STAT_R_NADNEVAK", str_frmPrintA4_lbl_NADNEVAK, True))
            Parameters.Add(New ReportParameter("LBL_STAT_R_PLACANJE", str_frmPrintA4_lbl_N_PLACANJA, True))
            Parameters.Add(New ReportParameter("LBL_STAT_R_KONOBAR", str_frmPrintA4_lbl_KONOBAR, True))
            Parameters.Add(New ReportParameter("LBL_STAT_R_OZNAKA_KONOBARA", str_frmPrintA4_lbl_OZNAKA_KONOBARA, True))
            Parameters.Add(New ReportParameter("LBL_STAT_R_OIB", str_frmPrintA4_lbl_KONOBAR_OIB, True))
            Parameters.Add(New ReportParameter("LBL_STAT_R_POPUST", str_frmPrintA4_lbl_POPUST, True))
            Parameters.Add(New ReportParameter("LBL_STAT_R_TVRTKA", str_frmPrintA4_lbl_TVRTKA, True))
            Parameters.Add(New ReportParameter("LBL_STAT_R_KASA", str_frmPrintA4_lbl_KASA, True))
            Parameters.Add(New ReportParameter("LBL_STAT_R_STOL", str_frmPrintA4_lbl_STOL, True))
            Parameters.Add(New ReportParameter("LBL_STAT_R_PDV", str_frmPrintA4_lbl_PDV, True))
            Parameters.Add(New ReportParameter("LBL_STAT_R_PNP", str_frmPrintA4_lbl_PNP, True))
            Parameters.Add(New ReportParameter("LBL_STAT_R_UKUPNO", str_frmPrintA4_lbl_UKUPNO, True))
            Parameters.Add(New ReportParameter("LBL_STAT_R_JIR", str_frmPrintA4_lbl_JIR, True))
            Parameters.Add(New ReportParameter("LBL_STAT_R_PARAGON_BROJ", str_frmPrintA4_lbl_PARAGON_BROJ, True))


            ' Caption strings for further invoice columns, all shown and set in the same way as
            ' the captions above.
            Parameters.Add(New ReportParameter("LBL_STAT_R_OZN_POS_PROS", str_frmPrintA4_lbl_OZN_POS_PROS, True))
            Parameters.Add(New ReportParameter("LBL_STAT_R_OZN_NAP_UREDAJA", str_frmPrintA4_lbl_OZN_NAP_UREDAJA, True))
            Parameters.Add(New ReportParameter("LBL_STAT_R_ZASTITNI_KOD", str_frmPrintA4_lbl_ZASTITNI_KOD, True))
            Parameters.Add(New ReportParameter("LBL_STAT_R_NAKNADNA_DOSTAVA", str_frmPrintA4_lbl_NAKNADNA_DOSTAVA, True))


            Parameters.Add(New ReportParameter("STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))

            ' The single grand total uses the same "####,##0.00" pattern as the ledger amounts.
            Parameters.Add(New ReportParameter("TOTAL", tobj_Preg_ListaRacunaZaTvrtke.TOT_Total.ToString("####,##0.00"), True))

            ' PDV_HIDDEN is the inverse of Config_SHOW_POREZI: the setting True sends "False".
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                Parameters.Add(New ReportParameter("PDV_HIDDEN", False, True))
            Else
                Parameters.Add(New ReportParameter("PDV_HIDDEN", True, True))
            End If

            Parameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            ' Hands the report a .NET date format string rather than formatted text, so the
            ' definition can apply it to date values itself.
            Parameters.Add(New ReportParameter("SHOW_TIME_FORMAT", "dd.MM.yyyy HH:mm", True))

            myReport.SetParameters(Parameters)

        Catch ex As Exception
            ' The marker 744027 identifies this method in the error log. As above, the failure is
            ' not passed back to the caller.
            mod_log_ErrorFileWrite("744027" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

End Module
