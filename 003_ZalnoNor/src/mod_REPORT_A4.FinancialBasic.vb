' Prepares an A4 LocalReport for the basic financial report from an already filled report object.
' It picks the output name and embedded RDLC template, binds the per-tax table and the totals view
' as the two data sources, then collects every header, label and formatted amount into one
' parameter list. The list is handed to the report in a single SetParameters call at the end. Any
' exception is written to the error log and swallowed, so the caller receives no error and the
' report may be only partly set up.
Imports Microsoft.Reporting.WinForms

Partial Public Module mod_REPORT_A4

#Region "IZVJ_FIN_OSNOVNO"

    ''' <summary>
    ''' Works on the caller's LocalReport in place and only reads from the report object, whose
    ''' tables and totals must already be computed; the caller renders or prints the report
    ''' afterwards.
    ''' </summary>
    Public Sub CreateListReport_IZVJ_FIN_OSNOVNO(ByRef myReport As LocalReport, tobj_Izvj_Fin_Osnovno As cls_izvj_Fin_OSNOVNO)
        Try

            ' The display name becomes the default export file name; a day gives one yyyyMMdd
            ' suffix, a period gives start and end joined by a hyphen, and any other period type
            ' leaves the previous name untouched.
            If tobj_Izvj_Fin_Osnovno.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                myReport.DisplayName = "FinancijskoIzvjesce_Osnovno_" & tobj_Izvj_Fin_Osnovno.SelectedDay.ToString("yyyyMMdd")
            ElseIf tobj_Izvj_Fin_Osnovno.enum_PeriodType = Enum_Period_Type.PERIOD Then
                myReport.DisplayName = "FinancijskoIzvjesce_Osnovno_" & tobj_Izvj_Fin_Osnovno.SelectedDay_Start.ToString("yyyyMMdd") & "-" & tobj_Izvj_Fin_Osnovno.SelectedDay_End.ToString("yyyyMMdd")
            End If

            ' The template is looked up as an embedded resource, so the prefix plus file name must
            ' match the resource name compiled into the assembly exactly.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_fin_Osnovno.rdlc"

            'ovdje se pune templejt list i template header i totals
            Dim DataSource_izvj_fin_Osnovno As New ReportDataSource
            Dim DataSource_izvj_fin_Osnovno_TOTAL As New ReportDataSource

            ' Both names must match the dataset names declared inside the RDLC, otherwise the
            ' report has no data bound for those datasets.
            DataSource_izvj_fin_Osnovno.Name = "ds_izvj_fin_Osnovno_dt_izvj_fin_Osnovno"
            DataSource_izvj_fin_Osnovno_TOTAL.Name = "ds_izvj_fin_Osnovno_dt_rekap_poreza_ukupno" 'ime dataset iz RDLC-a

            ' The per-tax rows feed the main grid as a DataTable, while the totals are passed as a
            ' DataView; ReportDataSource accepts either kind of value.
            DataSource_izvj_fin_Osnovno.Value = tobj_Izvj_Fin_Osnovno.RekapitulacijaPoreza_DTable
            DataSource_izvj_fin_Osnovno_TOTAL.Value = tobj_Izvj_Fin_Osnovno.RekapitulacijaPoreza_UKUPNO_DView

            ' Clearing first keeps sources from an earlier report on the same LocalReport object
            ' from staying attached.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(DataSource_izvj_fin_Osnovno)
            myReport.DataSources.Add(DataSource_izvj_fin_Osnovno_TOTAL)

            Dim _ReportPArameters As New List(Of ReportParameter)

            ' The logo is shown only when the option is on and a bitmap is loaded; in that case
            ' the image goes to the template as text, so it is encoded to JPEG bytes and then to
            ' Base64.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    _ReportPArameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(False), True))
                    _ReportPArameters.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    _ReportPArameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
                End If
            Else
                _ReportPArameters.Add(New ReportParameter("LOGO_HIDDEN", CStr(True), True))
            End If

            _ReportPArameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))

            ' Company data and object address arrive as multiline strings with embedded line
            ' breaks, so each block fills one parameter.
            _ReportPArameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString(), True))

            _ReportPArameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            _ReportPArameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))

            'adresu dobivamo u multiline formatu a multiline_Address sadrzi enters
            _ReportPArameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString(), True))

            ' PRINT_TIME is always added, with an empty string when the option is off, so the
            ' template always receives a value for it.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then _ReportPArameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"), True)) Else _ReportPArameters.Add(New ReportParameter("PRINT_TIME", "", True))

            ' System and register names are added only when non-empty; otherwise these parameters
            ' are left out of the list entirely.
            If Not var_Print_SYSTEM_NAME = "" Then _ReportPArameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME, True))
            If Not varConfig_KASA_INFO.Kasa_Name = "" Then _ReportPArameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))

            'main labela
            If tobj_Izvj_Fin_Osnovno.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                ' The main title depends on the period type; a type other than day or period adds
                ' no MAIN_LABEL.
                _ReportPArameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_DNEVNO, True))
            ElseIf tobj_Izvj_Fin_Osnovno.enum_PeriodType = Enum_Period_Type.PERIOD Then
                _ReportPArameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_PERIODICNO, True))
            End If

            'podnaslov izvjesca
            _ReportPArameters.Add(New ReportParameter("SUBMAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_OSNOVNO, True))

            'subdate s podacima vremena (isto se koristi za osnovno/detaljno)
            If tobj_Izvj_Fin_Osnovno.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                ' The shown interval uses dd.MM.yyyy, so a period prints as two such dates joined
                ' by a hyphen after the period label.
                _ReportPArameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_NADNEVAK & " " & tobj_Izvj_Fin_Osnovno.SelectedDay.ToString("dd.MM.yyyy"), True))
            ElseIf tobj_Izvj_Fin_Osnovno.enum_PeriodType = Enum_Period_Type.PERIOD Then
                _ReportPArameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Osnovno.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & tobj_Izvj_Fin_Osnovno.SelectedDay_End.ToString("dd.MM.yyyy"), True))
            End If

            _ReportPArameters.Add(New ReportParameter("LBL_STAT_PROMET_PO_SVIM_PLACANJIMA", str_PRINT_PROMET_PO_SVIM_PLACANJIMA, True))

            'naslov ispod promet po kasi je  str_frmPrintA4_lbl_REKAPITULACIJA_POREZA
            _ReportPArameters.Add(New ReportParameter("LBL_STAT_REKAPITULACIJA_POREZA", str_frmPrintA4_lbl_REKAPITULACIJA_POREZA, True)) 'Rekapitulacija racuna po porezima

            _ReportPArameters.Add(New ReportParameter("LBL_STAT_UKUPNO_PO_POREZIMA", str_frmPrintA4_lbl_UKUPNO_PO_POREZIMA, True)) 'Ukupno po porezima

            'rekapitulacija paragon brojeva
            _ReportPArameters.Add(New ReportParameter("LBL_STAT_BROJ_RACUNA", str_frmPrintA4_lbl_BROJ_RACUNA, True)) 'Broj racuna
            _ReportPArameters.Add(New ReportParameter("LBL_STAT_POCETNI_RACUN", str_frmPrintA4_lbl_POCETNI_RACUN, True)) 'Pocetni racun
            _ReportPArameters.Add(New ReportParameter("LBL_STAT_ZAVRSNI_RACUN", str_frmPrintA4_lbl_ZAVRSNI_RACUN, True)) 'Zavrsni racun

            _ReportPArameters.Add(New ReportParameter("LBL_STAT_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True)) 'Osnovica
            _ReportPArameters.Add(New ReportParameter("LBL_STAT_PDV", str_frmPrintA4_lbl_PDV, True)) 'Ukupno PDV
            _ReportPArameters.Add(New ReportParameter("LBL_STAT_PNP", str_frmPrintA4_lbl_PNP, True)) ' Posebni porez na potrosnju
            _ReportPArameters.Add(New ReportParameter("LBL_STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True)) 'Ukupno
            'rekapitulacija brojke
            _ReportPArameters.Add(New ReportParameter("LBL_BROJ_RACUNA", CStr(tobj_Izvj_Fin_Osnovno.UkupanBrojRacuna), True)) 'Broj racuna
            _ReportPArameters.Add(New ReportParameter("LBL_POCETNI_RACUN", tobj_Izvj_Fin_Osnovno.PocetniRacunFull, True)) 'Pocetni racun
            _ReportPArameters.Add(New ReportParameter("LBL_ZAVRSNI_RACUN", tobj_Izvj_Fin_Osnovno.ZavrsniRacunFull, True)) 'Zavrsni racun

            ' The format groups thousands and forces two decimals using the current culture, so
            ' 1234567.5 prints as 1,234,567.50 under an English culture and as 1.234.567,50 under
            ' a Croatian one.
            _ReportPArameters.Add(New ReportParameter("LBL_OSNOVICA", tobj_Izvj_Fin_Osnovno.tot_OSNOVICA.ToString("####,##0.00"), True)) 'Osnovica
            _ReportPArameters.Add(New ReportParameter("LBL_PDV", tobj_Izvj_Fin_Osnovno.tot_PDV.ToString("####,##0.00"), True)) 'Ukupno PDV
            _ReportPArameters.Add(New ReportParameter("LBL_PNP", tobj_Izvj_Fin_Osnovno.tot_PNP.ToString("####,##0.00"), True)) 'Posebni porez na potrosnju
            _ReportPArameters.Add(New ReportParameter("LBL_TOTAL", tobj_Izvj_Fin_Osnovno.tot_TOTAL.ToString("####,##0.00"), True)) 'Ukupno

            'stanje gotovine u blagajni
            'dnevni polog
            'ukupno u kasi

            'samo za dnevno
            If tobj_Izvj_Fin_Osnovno.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                ' Cash-in-register labels and amounts are supplied only for a daily report; for a
                ' period none of these five parameters is added.
                _ReportPArameters.Add(New ReportParameter("LBL_STAT_STANJE_GOTOVINE_U_BLAGAJNI", str_PRINT_STANJE_GOTOVINE_U_BLAGAJNI, True)) ' Stanje gotovine u blagajni
                _ReportPArameters.Add(New ReportParameter("LBL_STAT_DNEVNI_POLOG", str_frmPrintA4_lbl_DNEVNI_POLOG, True)) 'Dnevni polog
                _ReportPArameters.Add(New ReportParameter("LBL_STAT_UKUPNO_U_KASI", str_frmPrintA4_lbl_UKUPNO_U_KASI, True)) 'Ukupno u kasi
                _ReportPArameters.Add(New ReportParameter("LBL_DNEVNI_POLOG", tobj_Izvj_Fin_Osnovno.DnevniPolog.ToString("####,##0.00"), True)) 'dnevni polog
                _ReportPArameters.Add(New ReportParameter("LBL_UKUPNO_U_KASI", tobj_Izvj_Fin_Osnovno.UkupnoUKasi.ToString("####,##0.00"), True)) 'Ukupno u kasi
            End If

            'labele grida
            _ReportPArameters.Add(New ReportParameter("GRID_HEADER_POREZ", str_frmPrintA4_GRID_HEADER_POREZ, True)) ' Porez (%)
            ' Grid column headers come from the localized string variables, so changing the
            ' language needs no template edit.
            _ReportPArameters.Add(New ReportParameter("GRID_HEADER_NAZIV_POREZA", str_frmPrintA4_GRID_HEADER_NAZIV_POREZA, True)) ' Naziv poreza
            _ReportPArameters.Add(New ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True)) ' Osnovica
            _ReportPArameters.Add(New ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True)) ' Ukupno PDV
            _ReportPArameters.Add(New ReportParameter("GRID_HEADER_PNP", str_frmPrintA4_GRID_HEADER_PNP, True)) ' Posebni porez na potrosnju
            _ReportPArameters.Add(New ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True)) ' Ukupno

            '----------------------------Porezi--------------------
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then _ReportPArameters.Add(New ReportParameter("PDV_HIDDEN", CStr(False), True)) Else _ReportPArameters.Add(New ReportParameter("PDV_HIDDEN", CStr(True), True)) 'sakrij ako je podeseno da se ne vidi

            'footer labela na kraju izvjesca.npr. "U slucaju gresaka u slucaju .... "
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                ' The footer text is added only when the footer option is enabled; otherwise the
                ' parameter is not sent at all.
                _ReportPArameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            End If

            ' Parameters are set last and all at once, so an exception in any earlier step leaves
            ' the template and data sources assigned but no parameters set.
            myReport.SetParameters(_ReportPArameters)

        Catch ex As Exception
            ' The log entry starts with a fixed code followed by the full exception text, and the
            ' exception is not rethrown to the caller.
            mod_log_ErrorFileWrite("744015" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Module
