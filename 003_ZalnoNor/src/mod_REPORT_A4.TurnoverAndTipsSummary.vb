' Builds a Microsoft LocalReport for one summary report from a prepared
' cls_izvj_Fin_PROMET_I_NAPOJNICE object, and changes the caller's report object in place rather
' than returning a new one. It first picks a display name from the period type, then points the
' report at its embedded RDLC and binds thirteen DataTables from the object as named data sources.
' Next it builds a single list of ReportParameter values from configuration globals, language
' string globals and the object's totals, and hands the whole list to SetParameters once. Any
' exception in these steps is logged and swallowed, so the caller gets back a report configured
' only up to the step that failed.
Imports ZalnoNor.mod_CONSTANTS
Imports ZalnoNor.mod_CONFIGURATION
Imports ZalnoNor.mod_PUBLIC_FUNCTIONS
Imports ZalnoNor.mod_LOG_ERRORS
Imports ZalnoNor.mod_LANGUAGE
Imports ZalnoNor.mod_LANGUAGE_NEW

Imports Microsoft.Reporting.WinForms

Partial Public Module mod_REPORT_A4

#Region "1."

#End Region

#Region "Procedures"

    ''' <summary>
    ''' Fills the passed LocalReport in place. Data sources are bound before parameters, so if a
    ''' later step throws, the report keeps the sources already bound but receives no parameters,
    ''' because SetParameters is the last call in the Try.
    ''' </summary>
    Public Sub CreateListReport_IZVJ_FIN_PROMET_NAPOJNICE_ZBIRNO(ByRef myReport As LocalReport, tobj_Izvj_Fin_Promet_Napojnice_Zbirno As cls_izvj_Fin_PROMET_I_NAPOJNICE)

        ' One Try covers every step. A failure anywhere, such as a Nothing nested object or a
        ' parameter name the RDLC does not declare, ends up in the single Catch below.
        Try
            ''1. DEFINIRANJE RESOURCE REPORTA
            If tobj_Izvj_Fin_Promet_Napojnice_Zbirno.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                myReport.DisplayName = "FinIzvjesce_PrometNapojniceZbirno_" & tobj_Izvj_Fin_Promet_Napojnice_Zbirno.SelectedDay.ToString("yyyyMMdd")
            ElseIf tobj_Izvj_Fin_Promet_Napojnice_Zbirno.enum_PeriodType = Enum_Period_Type.PERIOD Then
                myReport.DisplayName = "FinIzvjesce_PrometNapojniceZbirno_" & tobj_Izvj_Fin_Promet_Napojnice_Zbirno.SelectedDay_Start.ToString("yyyyMMdd") & "-" &
                    tobj_Izvj_Fin_Promet_Napojnice_Zbirno.SelectedDay_End.ToString("yyyyMMdd")
            End If
            ' ReportPath_ProjectName is prefixed directly with no separator added, so it must
            ' already end in whatever the embedded resource naming needs for the full name to
            ' match a resource in the assembly.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_izvj_fin_Promet_Napojnice_Zbirno.rdlc"

            ' Thirteen sources are created, one for each dataset the RDLC expects, and all of them
            ' are bound even if a table is empty.
            Dim rd1 As New ReportDataSource()
            Dim rd2 As New ReportDataSource()
            Dim rd3 As New ReportDataSource()
            Dim rd4 As New ReportDataSource()
            Dim rd5 As New ReportDataSource()
            Dim rd6 As New ReportDataSource()
            Dim rd7 As New ReportDataSource()
            Dim rd8 As New ReportDataSource()
            Dim rd9 As New ReportDataSource()
            Dim rd10 As New ReportDataSource()
            Dim rd11 As New ReportDataSource()
            Dim rd12 As New ReportDataSource()
            Dim rd13 As New ReportDataSource()

            ' Each Name must match a dataset name declared in the RDLC exactly. LocalReport binds
            ' data by this name, and a dataset with no matching source gets no data when the
            ' report is processed.
            rd1.Name = "ds_izvj_fin_Promet_Napojnice_Zbirno_dt_izvj_fin_Detaljno_konobari"
            rd2.Name = "ds_izvj_fin_Promet_Napojnice_Zbirno_dt_izvj_fin_DetaljnoDet_nacini_placanja"
            rd3.Name = "ds_izvj_fin_Promet_Napojnice_Zbirno_dt_izvj_fin_Detaljno_rek_poreza_TOTAL"
            rd4.Name = "ds_izvj_fin_Promet_Napojnice_Zbirno_dt_izvj_fin_Detaljno_konobariPlacanja"
            rd5.Name = "ds_izvj_fin_Promet_Napojnice_Zbirno_dt_rekap_poreza_ukupno"
            rd6.Name = "ds_izvj_fin_Promet_Napojnice_Zbirno_dt_Napojnice_NaciniPlacanjaKonobari"
            rd7.Name = "ds_izvj_fin_Promet_Napojnice_Zbirno_dt_Napojnice_dt_Konobari"
            rd8.Name = "ds_izvj_fin_Promet_Napojnice_Zbirno_dt_Napojnice_NaciniPlacanja_Osnovno"
            rd9.Name = "ds_izvj_fin_Promet_Napojnice_Zbirno_dt_Napojnice_NaciniPlacanja_Sys"
            rd10.Name = "ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari"
            rd11.Name = "ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_NaciniPlacanja_Osnovno"
            rd12.Name = "ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_NaciniPlacanja_Sys"
            rd13.Name = "ds_izvj_fin_Promet_Napojnice_Zbirno_dt_PrometNapojnice_Full_Konobari_NaciniPlacanja_Sys"

            rd1.Value = tobj_Izvj_Fin_Promet_Napojnice_Zbirno.Promet_PO_KONOBARIMA_RAW_DTable
            ' This value is read through the nested resObj_Fin_VRSTE_PLACANJA object. If that
            ' object is Nothing, the line throws, and the report is left with no data sources
            ' bound, because the Clear and Add calls come later.
            rd2.Value = tobj_Izvj_Fin_Promet_Napojnice_Zbirno.resObj_Fin_VRSTE_PLACANJA.Promet_PO_NACINU_PLACANJA_DETAILS_DTable
            rd3.Value = tobj_Izvj_Fin_Promet_Napojnice_Zbirno.RekapitulacijaPoreza_RAW_DTable

            ' An index of 0 picks the detailed raw table and any other value picks the SYSTEM
            ' table. Both are bound under the same rd4 name, so that one RDLC dataset must accept
            ' the columns of whichever table is chosen.
            If varConfig_PRINT_OPTIONS.Config_FIN_KONOBARI_PLACANJA_INDEX = 0 Then
                rd4.Value = tobj_Izvj_Fin_Promet_Napojnice_Zbirno.Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_RAW_DTable
            Else
                rd4.Value = tobj_Izvj_Fin_Promet_Napojnice_Zbirno.Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable
            End If

            rd5.Value = tobj_Izvj_Fin_Promet_Napojnice_Zbirno.RekapitulacijaPoreza_UKUPNO_DTable
            rd6.Value = tobj_Izvj_Fin_Promet_Napojnice_Zbirno.Promet_NAPOJNICE_PO_KONOBARIMA_PLACANJIMA_SYS_DTable
            rd7.Value = tobj_Izvj_Fin_Promet_Napojnice_Zbirno.Promet_NAPOJNICE_PO_KONOBARIMA_DTable
            rd8.Value = tobj_Izvj_Fin_Promet_Napojnice_Zbirno.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_OSNOVNO_DTable
            rd9.Value = tobj_Izvj_Fin_Promet_Napojnice_Zbirno.Promet_NAPOJNICE_PO_VRSTAMA_PLACANJA_SYS_DTable
            rd10.Value = tobj_Izvj_Fin_Promet_Napojnice_Zbirno.Promet_I_Napojnice_PO_KONOBARIMA_DTable
            rd11.Value = tobj_Izvj_Fin_Promet_Napojnice_Zbirno.Promet_I_Napojnice_PO_PLACANJIMA_MAIN_DTable
            rd12.Value = tobj_Izvj_Fin_Promet_Napojnice_Zbirno.Promet_I_Napojnice_PO_PLACANJIMA_SYS_DTable
            rd13.Value = tobj_Izvj_Fin_Promet_Napojnice_Zbirno.Promet_I_Napojnice_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DTable

            ' The caller's LocalReport may still hold sources from an earlier report. Clearing
            ' first ensures that exactly these thirteen are present and that no stale source with
            ' the same name is left behind.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(rd1)
            myReport.DataSources.Add(rd2)
            myReport.DataSources.Add(rd3)
            myReport.DataSources.Add(rd4)
            myReport.DataSources.Add(rd5)
            myReport.DataSources.Add(rd6)
            myReport.DataSources.Add(rd7)
            myReport.DataSources.Add(rd8)
            myReport.DataSources.Add(rd9)
            myReport.DataSources.Add(rd10)
            myReport.DataSources.Add(rd11)
            myReport.DataSources.Add(rd12)
            myReport.DataSources.Add(rd13)


            ''5 BINDANJE PARAMETARA 
            Dim myParams As New List(Of ReportParameter)

            ' In all three branches LOGO_HIDDEN is added exactly once. The Boolean is converted to
            ' its string form, True or False, because ReportParameter values are strings.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then

                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    myParams.Add(New ReportParameter("LOGO_HIDDEN", False, True))
                    ' An image cannot be passed as a report parameter, so the logo is converted to
                    ' JPEG bytes and then Base64 text. LOGO_IMAGE is sent only when the logo is
                    ' both enabled and present.
                    myParams.Add(New ReportParameter("LOGO_IMAGE", System.Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    myParams.Add(New ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                myParams.Add(New ReportParameter("LOGO_HIDDEN", True, True))
            End If


            ' The company and site values come straight from the licence configuration and helper
            ' functions. They are sent even if they are empty.
            myParams.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))
            myParams.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString, True))

            myParams.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            myParams.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            myParams.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' PRINT_TIME is always added, holding either the label plus the current local time
                ' in dd.MM.yyyy HH:mm form or an empty string, so the parameter never goes unset.
                myParams.Add(New ReportParameter("PRINT_TIME", (str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm")), True))
            Else
                myParams.Add(New ReportParameter("PRINT_TIME", "", True))
            End If

            ' SYSTEM_NAME and KASA_NAME are added only when their source text is not empty.
            ' Otherwise this method does not set them at all.
            If var_Print_SYSTEM_NAME <> "" Then
                myParams.Add(New ReportParameter("SYSTEM_NAME", (str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME), True))
            End If

            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                myParams.Add(New ReportParameter("KASA_NAME", (str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name), True))
            End If

            ''PRINT PARAMETRI SPECIFIČNIH IZVJEŠTAJA.. ! ZA SVAKI DRUGI REPORT POSEBNO !
            ''759879879
            If tobj_Izvj_Fin_Promet_Napojnice_Zbirno.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                ' MAIN_LABEL is chosen only for DNEVNO and PERIOD. A VRIJEME period adds no
                ' MAIN_LABEL here.
                myParams.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_DNEVNO, True))

            ElseIf tobj_Izvj_Fin_Promet_Napojnice_Zbirno.enum_PeriodType = Enum_Period_Type.PERIOD Then
                myParams.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_IZVJ_FIN_PERIODICNO, True))
            End If
            ' SUBMAIN_LABEL is added for every period type.
            myParams.Add(New ReportParameter("SUBMAIN_LABEL", str_frmPrintA4_MAIN_STRING_PROMET_I_NAPOJNICE_ZBIRNO, True))

            ''SMJENA INTERVAL NADNEVAK
            Select Case tobj_Izvj_Fin_Promet_Napojnice_Zbirno.enum_PeriodType

                Case Enum_Period_Type.DNEVNO

                    ' A single day is shown as dd.MM.yyyy with no time part.
                    myParams.Add(New ReportParameter("TIME_INTERVAL", (str_frmPrintA4_lbl_NADNEVAK & " " & tobj_Izvj_Fin_Promet_Napojnice_Zbirno.SelectedDay.ToString("dd.MM.yyyy")), True))

                Case Enum_Period_Type.PERIOD

                    ' A PERIOD range joins the start and end days with a hyphen and shows dates
                    ' only.
                    myParams.Add(New ReportParameter("TIME_INTERVAL", (str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Promet_Napojnice_Zbirno.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" &
                                                                        tobj_Izvj_Fin_Promet_Napojnice_Zbirno.SelectedDay_End.ToString("dd.MM.yyyy")), True))

                ' VRIJEME uses the same PERIOD label but adds HH:mm to both ends, so the interval
                ' can be shown to the minute.
                Case Enum_Period_Type.VRIJEME

                    myParams.Add(New ReportParameter("TIME_INTERVAL", (str_frmPrintA4_lbl_PERIOD & " " & tobj_Izvj_Fin_Promet_Napojnice_Zbirno.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & "-" &
                                                                        tobj_Izvj_Fin_Promet_Napojnice_Zbirno.SelectedDay_End.ToString("dd.MM.yyyy HH:mm")), True))
            End Select

            ' Smjena_Naziv is passed through unchanged.
            myParams.Add(New ReportParameter("SMJENA", tobj_Izvj_Fin_Promet_Napojnice_Zbirno.Smjena_Naziv, True))

            ''759879879

            myParams.Add(New ReportParameter("LBL_STAT_PROMET_NAPOJNICA_PO_KONOBARIMA", str_PRINT_NAPOJNICE_PO_KONOBARIMA, True))
            ' These label parameters carry language strings only. The RDLC decides where and
            ' whether they appear.
            myParams.Add(New ReportParameter("LBL_STAT_PROMET_NAPOJNICA_PO_PLACANJIMA_OSNOVNO", str_PRINT_NAPOJNICE_PO_PLACANJIMA_OSNOVNO, True))
            myParams.Add(New ReportParameter("LBL_STAT_PROMET_NAPOJNICA_PO_PLACANJIMA_SYS", str_PRINT_NAPOJNICE_PO_PLACANJIMA_SYS, True))
            myParams.Add(New ReportParameter("LBL_STAT_PROMET_NAPOJNICA_PO_KONOBARIMA_I_PLACANJIMA", str_PRINT_NAPOJNICE_PO_KONOBARIMA_I_PLACANJIMA, True))
            myParams.Add(New ReportParameter("LBL_STAT_PROMET_I_NAPOJNICE_PO_KONOBARIMA", str_PRINT_PROMET_I_NAPOJNICE_PO_KONOBARIMA, True))
            myParams.Add(New ReportParameter("LBL_STAT_PROMET_I_NAPOJNICE_PO_PLACANJIMA_OSNOVNO", str_PRINT_PROMET_I_NAPOJNICE_PO_PLACANJIMA_OSNOVNO, True))
            myParams.Add(New ReportParameter("LBL_STAT_PROMET_I_NAPOJNICE_PO_PLACANJIMA_SYS", str_PRINT_PROMET_I_NAPOJNICE_PO_PLACANJIMA_SYS, True))
            myParams.Add(New ReportParameter("LBL_STAT_PROMET_I_NAPOJNICE_PO_KONOBARIMA_I_PLACANJIMA", str_PRINT_PROMET_I_NAPOJNICE_PO_KONOBARIMA_I_PLACANJIMA, True))

            myParams.Add(New ReportParameter("LBL_STAT_IZVJESTAJ_PROMETA", str_PRINT_IZVJESTAJ_PROMETA, True))
            myParams.Add(New ReportParameter("LBL_STAT_IZVJESTAJ_NAPOJNICA", str_PRINT_IZVJESTAJ_NAPOJNICA, True))
            myParams.Add(New ReportParameter("LBL_STAT_IZVJESTAJ_PROMETA_I_NAPOJNICA", str_PRINT_IZVJESTAJ_PROMETA_I_NAPOJNICA, True))

            ''STATISTIKA PROMETA 
            myParams.Add(New ReportParameter("LBL_STAT_BROJ_RACUNA", str_frmPrintA4_lbl_BROJ_RACUNA, True))
            ' Heading texts for the statistics block come first, and the matching values follow
            ' from the report object.
            myParams.Add(New ReportParameter("LBL_STAT_POCETNI_RACUN", str_frmPrintA4_lbl_POCETNI_RACUN, True))
            myParams.Add(New ReportParameter("LBL_STAT_ZAVRSNI_RACUN", str_frmPrintA4_lbl_ZAVRSNI_RACUN, True))
            myParams.Add(New ReportParameter("LBL_STAT_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA, True))
            myParams.Add(New ReportParameter("LBL_STAT_PDV", str_frmPrintA4_lbl_PDV, True))
            myParams.Add(New ReportParameter("LBL_STAT_PNP", str_frmPrintA4_lbl_PNP, True))
            myParams.Add(New ReportParameter("LBL_STAT_TOTAL", str_frmPrintA4_lbl_UKUPNO, True))

            ' The bill count and the first and last bill values are passed as they are and
            ' converted to text by the ReportParameter constructor, with no number formatting
            ' applied.
            myParams.Add(New ReportParameter("LBL_BROJ_RACUNA", tobj_Izvj_Fin_Promet_Napojnice_Zbirno.UkupanBrojRacuna, True))
            myParams.Add(New ReportParameter("LBL_POCETNI_RACUN", tobj_Izvj_Fin_Promet_Napojnice_Zbirno.PocetniRacunFull, True))
            myParams.Add(New ReportParameter("LBL_ZAVRSNI_RACUN", tobj_Izvj_Fin_Promet_Napojnice_Zbirno.ZavrsniRacunFull, True))
            ' The format ####,##0.00 groups thousands and always shows two decimals, for example
            ' 1234.5 becomes 1,234.50 and 0 becomes 0.00. The group and decimal characters follow
            ' the current culture.
            myParams.Add(New ReportParameter("LBL_OSNOVICA", tobj_Izvj_Fin_Promet_Napojnice_Zbirno.tot_OSNOVICA.ToString("####,##0.00"), True))
            myParams.Add(New ReportParameter("LBL_PDV", tobj_Izvj_Fin_Promet_Napojnice_Zbirno.tot_PDV.ToString("####,##0.00"), True))
            myParams.Add(New ReportParameter("LBL_PNP", tobj_Izvj_Fin_Promet_Napojnice_Zbirno.tot_PNP.ToString("####,##0.00"), True))
            myParams.Add(New ReportParameter("LBL_TOTAL", tobj_Izvj_Fin_Promet_Napojnice_Zbirno.tot_TOTAL.ToString("####,##0.00"), True))

            '' ADDITIONAL FIELDS - NAPOJNICA
            myParams.Add(New ReportParameter("LBL_TOTAL_NAPOJNICE", tobj_Izvj_Fin_Promet_Napojnice_Zbirno.ukupno_NAPOJNICE.ToString("####,##0.00"), True))
            ' The combined total is read from its own property and is not recomputed here from the
            ' two totals above.
            myParams.Add(New ReportParameter("LBL_TOTAL_PROMET_NAPOJNICE", tobj_Izvj_Fin_Promet_Napojnice_Zbirno.ukupno_PROMET_I_NAPOJNICE.ToString("####,##0.00"), True))

            ' The cash-related labels and values are added only for DNEVNO. For other period types
            ' these parameters are not set by this method.
            If tobj_Izvj_Fin_Promet_Napojnice_Zbirno.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                myParams.Add(New ReportParameter("LBL_STAT_STANJE_GOTOVINE_U_BLAGAJNI", str_PRINT_STANJE_GOTOVINE_U_BLAGAJNI, True))
                myParams.Add(New ReportParameter("LBL_STAT_DNEVNI_POLOG", str_frmPrintA4_lbl_DNEVNI_POLOG, True))
                myParams.Add(New ReportParameter("LBL_STAT_UKUPNO_U_KASI", str_frmPrintA4_lbl_UKUPNO_U_KASI, True))

                myParams.Add(New ReportParameter("LBL_DNEVNI_POLOG", tobj_Izvj_Fin_Promet_Napojnice_Zbirno.DnevniPolog.ToString("####,##0.00"), True))
                myParams.Add(New ReportParameter("LBL_UKUPNO_U_KASI", tobj_Izvj_Fin_Promet_Napojnice_Zbirno.UkupnoUKasi.ToString("####,##0.00"), True))
                myParams.Add(New ReportParameter("LBL_STAT_UKUPNO_U_KASI_PROMET_NAPOJNICE", str_frmPrintA4_lbl_UKUPNO_U_KASI_PROMET_NAPOJNICE, True))
                ' The combined cash figure uses the same two-decimal grouped format as the other
                ' amounts.
                myParams.Add(New ReportParameter("LBL_UKUPNO_U_KASI_PROMET_NAPOJNICE", tobj_Izvj_Fin_Promet_Napojnice_Zbirno.ukupno_UkupnoUKasi_PROMET_I_NAPOJNICE.ToString("####,##0.00"), True))

            End If

            ''STATISTIKA POREZA 
            myParams.Add(New ReportParameter("LBL_STAT_REKAPITULACIJA_POREZA", str_frmPrintA4_lbl_REKAPITULACIJA_POREZA, True))
            ' The tax recap headings pair with data sources rd3 and rd5 bound above.
            myParams.Add(New ReportParameter("LBL_STAT_UKUPNO_PO_POREZIMA", str_frmPrintA4_lbl_UKUPNO_PO_POREZIMA, True))

            ''STATISTIKA PRODAJE PO NACINIMA PLACANJA
            myParams.Add(New ReportParameter("LBL_STAT_DET_PLACANJA", str_frmPrintA4_lbl_DET_NACINI_PLACANJA, True))

            ''STATISTIKA PRODAJE PO KONOBARIME PO NACINIMA PLACANJA
            myParams.Add(New ReportParameter("LBL_STAT_PROMET_PO_KONOBARIMA", str_frmPrintA4_lbl_PROMET_PO_KONOBARIMA, True))
            ' This heading goes with rd4, whose table depends on
            ' Config_FIN_KONOBARI_PLACANJA_INDEX.
            myParams.Add(New ReportParameter("LBL_STAT_PROMET_PO_KONOBARIMA_PLACANJIMA", str_frmPrintA4_lbl_PROMET_PO_KONOBARIMA_PLACANJIMA, True))

            'GRID HEADER KONOBARI
            myParams.Add(New ReportParameter("GRID_HEADER_KONOBAR", str_frmPrintA4_GRID_HEADER_KONOBAR, True))

            ' Grid header texts are sent as parameters so the RDLC columns take their captions
            ' from the current language strings.
            myParams.Add(New ReportParameter("GRID_HEADER_POREZ", str_frmPrintA4_GRID_HEADER_POREZ, True))
            myParams.Add(New ReportParameter("GRID_HEADER_NAZIV_POREZA", str_frmPrintA4_GRID_HEADER_NAZIV_POREZA, True))

            myParams.Add(New ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True))
            myParams.Add(New ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True))
            myParams.Add(New ReportParameter("GRID_HEADER_PNP", str_frmPrintA4_GRID_HEADER_PNP, True))
            myParams.Add(New ReportParameter("GRID_HEADER_UKUPNO", str_frmPrintA4_GRID_HEADER_UKUPNO, True))


            ' IZNOS and VRSTA_PLACANJA are headers for the amount and payment-type columns.
            ' VRSTA_PLACANJA is fed from the NACIN_PLACANJA string, so the parameter name and the
            ' string name differ.
            myParams.Add(New ReportParameter("GRID_HEADER_IZNOS", str_frmPrintA4_GRID_HEADER_IZNOS, True))
            myParams.Add(New ReportParameter("GRID_HEADER_VRSTA_PLACANJA", str_frmPrintA4_GRID_HEADER_NACIN_PLACANJA, True))

            ' PDV_HIDDEN is the inverse of Config_SHOW_POREZI and is added exactly once in either
            ' branch.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                myParams.Add(New ReportParameter("PDV_HIDDEN", False, True))
            Else
                myParams.Add(New ReportParameter("PDV_HIDDEN", True, True))
            End If

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                ' FOOTER_TEXT is added only when the flag is set. Otherwise this method does not
                ' set it.
                myParams.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))
            End If

            ' All parameters are applied in one call. If any name in the list is not declared in
            ' the RDLC, LocalReport throws here, and none of them take effect.
            myReport.SetParameters(myParams)

        Catch ex As Exception
            ' The fixed numeric prefix is followed by the full exception text. Nothing is
            ' rethrown, so the caller gets no signal that setup failed and must rely on the error
            ' log.
            mod_log_ErrorFileWrite(("6869768987" & vbCrLf & ex.ToString))
        End Try


    End Sub

#End Region

End Module
