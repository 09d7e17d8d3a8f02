' Two procedures prepare a caller-supplied LocalReport to show a list of receipts, one for
' card-paid receipts and one for cancelled (storno) receipts, and both use the same embedded RDLC
' template. Each one sets the display name and template, then replaces every data source with the
' list object's DataView under a fixed dataset name. It then builds one parameter list from global
' configuration, localized label strings and the list object's period, sort description, row count
' and total, and applies the list in a single SetParameters call. The two bodies differ only in
' display name, input list type, main label text and the code they log. Any exception is caught
' and logged with a numeric code, and the report keeps whatever settings were applied before the
' failure.
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Imaging
Imports Infragistics.Win.UltraWinGrid

Partial Public Module mod_REPORT_A4

#Region " PREGLEDI "
    ''' <summary>
    ''' Fills the card-receipts report from the given list object. Only properties of the report are
    ''' changed, so the ByRef on myReport is not what makes the caller see these settings.
    ''' </summary>
    Public Sub CreateListReport_PREGLEDI_LISTA_RACUNA_ZA_KREDITNE_KARTICE(ByRef myReport As Microsoft.Reporting.WinForms.LocalReport, ByVal tobj_Preg_ListaRacunaZaKredKartice As cls_preg_Racuni_KARTICE_List)
        Try
            myReport.DisplayName = "ListaRacuna_KreditneKartice"
            ' Both procedures point at this one template, so every parameter name added below has
            ' to match one declared in it for SetParameters to accept the list.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_preg_Racuni_list.rdlc"

            'Set Report Data Sources
            Dim ReportDataSource As New ReportDataSource
            ' This name must match the dataset name inside the RDLC, or the table in the template
            ' gets no rows.
            ReportDataSource.Name = "ds_preg_Racuni_lista_dt_preg_Racuni_lista"
            ReportDataSource.Value = tobj_Preg_ListaRacunaZaKredKartice.ListaRacuna_DView
            ' Clearing first matters when the same LocalReport object is reused, so it does not
            ' keep a data source from an earlier report.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(ReportDataSource)

            ' Parameters are gathered here and applied together at the end. The third constructor
            ' argument (True) marks each one as visible.
            Dim Rep_Parameters As New List(Of ReportParameter)

            'REPORT HEADER
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                ' The logo is shown only when the option is on and an image is loaded. In every
                ' other case only LOGO_HIDDEN = "True" is sent and LOGO_IMAGE is not supplied.
                ' Report parameters are strings, so the bitmap is encoded as JPEG bytes and then
                ' as Base64 text.
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    Rep_Parameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(False), True))
                    Rep_Parameters.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, ImageFormat.Jpeg)), True))
                Else
                    Rep_Parameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
                End If
            Else
                Rep_Parameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
            End If

            Rep_Parameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            ' Company data and object address come from helper functions as multi-line strings.
            ' Name and type are read straight from the licence configuration.
            Rep_Parameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))
            Rep_Parameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))      'PG, RO, DM, SK...
            Rep_Parameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            Rep_Parameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))

            ' PRINT_TIME is always supplied. It holds the label plus the current time as
            ' day.month.year and 24-hour hours:minutes, or an empty string when printing the time
            ' is switched off.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                Rep_Parameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                Rep_Parameters.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            'REPORT SUB TITLE - INFO
            Rep_Parameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_PREG_LISTA_RACUNA_ZA_KRED_KARTICE, True))
            'pregledi
            If var_Print_SYSTEM_NAME <> "" Then Rep_Parameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            ' SYSTEM_NAME and KASA_NAME are added only when their source text is not empty. When
            ' it is empty they are not passed at all, unlike PRINT_TIME, which is sent as an empty
            ' string.
            If varConfig_KASA_INFO.Kasa_Name <> "" Then Rep_Parameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            ' The period shows only the dates of the selected start and end days, with the time of
            ' day dropped.
            Rep_Parameters.Add(New ReportParameter("ADDITIONAL_DESCRIPTION", str_frmPrintA4_lbl_PERIOD & " " & tobj_Preg_ListaRacunaZaKredKartice.Selected_Day_START.ToString("dd.MM.yyyy") & " - " & tobj_Preg_ListaRacunaZaKredKartice.Selected_Day_END.ToString("dd.MM.yyyy"), True))

            'GRID
            Rep_Parameters.Add(New ReportParameter("GRID_SORT_BY", tobj_Preg_ListaRacunaZaKredKartice.SortBy_Description, True))
            ' DataView.Count counts the rows visible through the view after any filter, so this
            ' number matches the rows the report prints.
            Rep_Parameters.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_RACUNA & " " & CStr(tobj_Preg_ListaRacunaZaKredKartice.ListaRacuna_DView.Count), True))
            'Grid columns
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_BROJ", str_frmPrintA4_lbl_BROJ, True))
            ' The column headers are localized label strings passed as parameters rather than
            ' fixed in the template. Note that the payment column uses the N_PLACANJA label and
            ' the OIB column uses the waiter OIB label.
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_NADNEVAK", str_frmPrintA4_lbl_NADNEVAK, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_PLACANJE", str_frmPrintA4_lbl_N_PLACANJA, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_KONOBAR", str_frmPrintA4_lbl_KONOBAR, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_OZNAKA_KONOBARA", str_frmPrintA4_lbl_OZNAKA_KONOBARA, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_OIB", str_frmPrintA4_lbl_KONOBAR_OIB, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_POPUST", str_frmPrintA4_lbl_POPUST, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_TVRTKA", str_frmPrintA4_lbl_TVRTKA, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_KASA", str_frmPrintA4_lbl_KASA, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_STOL", str_frmPrintA4_lbl_STOL, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_PDV", str_frmPrintA4_lbl_PDV, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_PNP", str_frmPrintA4_lbl_PNP, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_UKUPNO", str_frmPrintA4_lbl_UKUPNO, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_JIR", str_frmPrintA4_lbl_JIR, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_PARAGON_BROJ", str_frmPrintA4_lbl_PARAGON_BROJ, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_OZN_POS_PROS", str_frmPrintA4_lbl_OZN_POS_PROS, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_OZN_NAP_UREDAJA", str_frmPrintA4_lbl_OZN_NAP_UREDAJA, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_ZASTITNI_KOD", str_frmPrintA4_lbl_ZASTITNI_KOD, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_NAKNADNA_DOSTAVA", str_frmPrintA4_lbl_NAKNADNA_DOSTAVA, True))

            'TOTAL
            Rep_Parameters.Add(New ReportParameter("STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))
            ' The total is formatted with group separators and exactly two decimals. For example,
            ' 1234.5 becomes 1,234.50, with the separator characters taken from the current
            ' culture.
            Rep_Parameters.Add(New ReportParameter("TOTAL", tobj_Preg_ListaRacunaZaKredKartice.TOT_Total.ToString("####,##0.00"), True))

            'Porezi
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                ' PDV_HIDDEN is sent as the text "False" or "True" and lets the template show or
                ' hide the tax columns according to the print option.
                Rep_Parameters.Add(New ReportParameter("PDV_HIDDEN", CStr(False), True))
            Else         'hide pdv
                Rep_Parameters.Add(New ReportParameter("PDV_HIDDEN", CStr(True), True))
            End If

            Rep_Parameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            ' Gives the template a date-time format string to apply to date values it formats
            ' itself.
            Rep_Parameters.Add(New ReportParameter("SHOW_TIME_FORMAT", "dd.MM.yyyy HH:mm", True))

            ' A single call applies all parameters. If it throws, the data source and template set
            ' above stay on the report.
            myReport.SetParameters(Rep_Parameters)

        Catch ex As Exception
            ' The fixed code 744028 identifies this procedure in the error log, ahead of the full
            ' exception text.
            mod_log_ErrorFileWrite("744028" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the cancelled-receipts report with the same steps and the same template as the card
    ''' procedure. Only the display name, the list type, the main label and the logged code differ.
    ''' </summary>
    Public Sub CreateListReport_PREGLEDI_LISTA_RACUNA_STORNO(ByRef myReport As Microsoft.Reporting.WinForms.LocalReport, ByVal tobj_Preg_ListaRacunaStorno As cls_preg_Racuni_STORNO_List)
        Try
            myReport.DisplayName = "ListaRacuna_Storno"
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_preg_Racuni_list.rdlc"

            'Set Report Data Sources
            Dim ReportDataSource As New ReportDataSource
            ReportDataSource.Name = "ds_preg_Racuni_lista_dt_preg_Racuni_lista"
            ' Rows come from the storno list's DataView, bound under the same dataset name because
            ' the template is shared.
            ReportDataSource.Value = tobj_Preg_ListaRacunaStorno.ListaRacuna_DView
            myReport.DataSources.Clear()
            myReport.DataSources.Add(ReportDataSource)

            Dim Rep_Parameters As New List(Of ReportParameter)

            'REPORT HEADER
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    Rep_Parameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(False), True))
                    Rep_Parameters.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, ImageFormat.Jpeg)), True))
                Else
                    Rep_Parameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
                End If
            Else
                Rep_Parameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
            End If

            Rep_Parameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            Rep_Parameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))
            Rep_Parameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))      'PG, RO, DM, SK...
            Rep_Parameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            Rep_Parameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                Rep_Parameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True))
            Else
                Rep_Parameters.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            'REPORT SUB TITLE - INFO
            Rep_Parameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_PREG_LISTA_RACUNA_STORNO, True))
            'pregledi
            If var_Print_SYSTEM_NAME <> "" Then Rep_Parameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            If varConfig_KASA_INFO.Kasa_Name <> "" Then Rep_Parameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
            ' The period is built from the storno list's selected start and end days in the same
            ' date-only form.
            Rep_Parameters.Add(New ReportParameter("ADDITIONAL_DESCRIPTION", str_frmPrintA4_lbl_PERIOD & " " & tobj_Preg_ListaRacunaStorno.Selected_Day_START.ToString("dd.MM.yyyy") & " - " & tobj_Preg_ListaRacunaStorno.Selected_Day_END.ToString("dd.MM.yyyy"), True))

            'GRID
            Rep_Parameters.Add(New ReportParameter("GRID_SORT_BY", tobj_Preg_ListaRacunaStorno.SortBy_Description, True))
            ' The count again comes from the DataView, so it reflects any filter applied to the
            ' storno list.
            Rep_Parameters.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_RACUNA & " " & CStr(tobj_Preg_ListaRacunaStorno.ListaRacuna_DView.Count), True))
            'Grid columns
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_BROJ", str_frmPrintA4_lbl_BROJ, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_NADNEVAK", str_frmPrintA4_lbl_NADNEVAK, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_PLACANJE", str_frmPrintA4_lbl_N_PLACANJA, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_KONOBAR", str_frmPrintA4_lbl_KONOBAR, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_OZNAKA_KONOBARA", str_frmPrintA4_lbl_OZNAKA_KONOBARA, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_OIB", str_frmPrintA4_lbl_KONOBAR_OIB, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_POPUST", str_frmPrintA4_lbl_POPUST, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_TVRTKA", str_frmPrintA4_lbl_TVRTKA, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_KASA", str_frmPrintA4_lbl_KASA, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_STOL", str_frmPrintA4_lbl_STOL, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_PDV", str_frmPrintA4_lbl_PDV, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_PNP", str_frmPrintA4_lbl_PNP, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_UKUPNO", str_frmPrintA4_lbl_UKUPNO, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_JIR", str_frmPrintA4_lbl_JIR, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_PARAGON_BROJ", str_frmPrintA4_lbl_PARAGON_BROJ, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_OZN_POS_PROS", str_frmPrintA4_lbl_OZN_POS_PROS, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_OZN_NAP_UREDAJA", str_frmPrintA4_lbl_OZN_NAP_UREDAJA, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_ZASTITNI_KOD", str_frmPrintA4_lbl_ZASTITNI_KOD, True))
            Rep_Parameters.Add(New ReportParameter("LBL_STAT_R_NAKNADNA_DOSTAVA", str_frmPrintA4_lbl_NAKNADNA_DOSTAVA, True))

            'TOTAL
            Rep_Parameters.Add(New ReportParameter("STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))
            ' The storno list's total is formatted the same way, for example 1234.5 becomes
            ' 1,234.50.
            Rep_Parameters.Add(New ReportParameter("TOTAL", tobj_Preg_ListaRacunaStorno.TOT_Total.ToString("####,##0.00"), True))

            'Porezi
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                Rep_Parameters.Add(New ReportParameter("PDV_HIDDEN", CStr(False), True))
            Else         'hide pdv
                Rep_Parameters.Add(New ReportParameter("PDV_HIDDEN", CStr(True), True))
            End If

            Rep_Parameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            Rep_Parameters.Add(New ReportParameter("SHOW_TIME_FORMAT", "dd.MM.yyyy HH:mm", True))

            myReport.SetParameters(Rep_Parameters)

        Catch ex As Exception
            ' The code 744029 tells this procedure's failures apart from the card report's 744028
            ' in the same log.
            mod_log_ErrorFileWrite("744029" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Module
