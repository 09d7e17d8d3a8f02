' Fills a caller-supplied LocalReport for two A4 printouts: a grid built from a
' cls_man_NARUDZBA_List over a date range, and a single cls_man_PONUDA_Item with its item rows.
' Both routines take the same steps in the same order: set the display name and embedded RDLC
' resource, clear and re-add one ReportDataSource, collect ReportParameter values, then apply them
' all in one SetParameters call. The values come from module-level configuration objects,
' localized label globals, the logo bitmap and the input object. Images are passed as Base64 JPEG
' text. Any exception is caught and logged with a routine-specific code, so callers never see it
' and the report can be left partly configured.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms
Imports System.IO
Imports LorviLor

Partial Public Module mod_REPORT_A4

#Region "PATH TO REPORT DEFINITION"

#End Region

#Region "MANAG_NARUZDBE"

    ''' <summary>
    ''' Configures myReport in place; nothing is returned. The caller renders or shows the report
    ''' afterwards. DisplayName takes both query bounds in yyyyMMdd form, giving "ListaNarudzbi_"
    ''' followed by two eight-digit stamps joined by a hyphen.
    ''' </summary>
    Public Sub CreateListReport_MANAG_NARUDZBE_LISTA(ByRef myReport As LocalReport, tobj_NarudzbeList As cls_man_NARUDZBA_List)

        Try

            '/// određivanje naziva izlaznog dokumenta
            myReport.DisplayName = "ListaNarudzbi_" & tobj_NarudzbeList.QueryObj.var_UseTime_Start.ToString("yyyyMMdd") & "-" & tobj_NarudzbeList.QueryObj.var_UseTime_End.ToString("yyyyMMdd")

            '/// definiranje pathova za report
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_manag_Naruzbe_List.rdlc"

            '/// definiranje vrijednosti za DataSourceove
            Dim _ReportDataSource_1 As New ReportDataSource
            ' For LocalReport, this name must match the dataset name declared in the embedded
            ' RDLC, or the grid gets no rows.
            _ReportDataSource_1.Name = "ds_manag_Naruzbe_List_dt_manag_Naruzbe_List"
            ' The view itself is bound, so its current filter and sort decide which rows print and
            ' in what order; the GRID_COUNT parameter below uses the same view's Count.
            _ReportDataSource_1.Value = tobj_NarudzbeList.ListaNarudzbi_DView

            '/// odrada da svi DataSourceovi budu obrisani
            myReport.DataSources.Clear()
            '/// odrada za ovo izvješće

            '/// definiranje Data Sourceova
            myReport.DataSources.Add(_ReportDataSource_1)

            ''///////////////////////////////////////////////////////////////////////////////////////////////////
            ''/// definiranje Query parametara
            ''///////////////////////////////////////////////////////////////////////////////////////////////////
            Dim parameters As New List(Of ReportParameter)


            '/// definiranje LOGO slike
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' LOGO_HIDDEN is sent in every branch, but LOGO_IMAGE only when the setting is on
                ' and a bitmap is loaded. In the other branches the image parameter is not set
                ' here.
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    parameters.Add(New ReportParameter("LOGO_HIDDEN", False))
                    ' Report parameters carry text, so the bitmap is converted to JPEG bytes and
                    ' then Base64-encoded. The Boolean in the line above is turned into the string
                    ' "False" by the ReportParameter string constructor.
                    parameters.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg))))
                Else
                    parameters.Add(New ReportParameter("LOGO_HIDDEN", True))
                End If
            Else
                parameters.Add(New ReportParameter("LOGO_HIDDEN", True))
            End If


            '/// COMPANY_NAME
            parameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName))

            '/// COMPANY_DATA
            parameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString()))

            '/// OBJECT_TYPE
            parameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType))

            '/// OBJECT_NAME
            parameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName))

            '/// OBJECT_ADDRESS
            parameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString))

            '/// MAIN_LABEL
            parameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_MANAG_NARUZDBE_LISTA))

            '/// PRINT_TIME
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' When the option is off, an empty string is still sent so the parameter always
                ' has a value; the timestamp uses the local clock at the moment the report is
                ' built.
                parameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & DateAndTime.Now.ToString("dd.MM.yyyy HH:mm")))
            Else
                parameters.Add(New ReportParameter("PRINT_TIME", ""))
            End If

            '/// TIME_INTERVAL
            parameters.Add(New ReportParameter("TIME_INTERVAL", str_frmPrintA4_lbl_ZA_PERIOD & " " & tobj_NarudzbeList.QueryObj.var_UseTime_Start.ToString("dd.MM.yyyy") & " - " & tobj_NarudzbeList.QueryObj.var_UseTime_End.ToString("dd.MM.yyyy")))

            '/// SYSTEM_NAME
            If var_Print_SYSTEM_NAME <> "" Then
                ' SYSTEM_NAME is only added when the global name is non-empty, and KASA_NAME below
                ' follows the same rule; otherwise neither parameter is set by this routine.
                parameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " & var_Print_SYSTEM_NAME))
            End If

            '/// KASA_NAME
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                parameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name))
            End If

            '/// SORT_BY
            parameters.Add(New ReportParameter("GRID_SORT_BY", tobj_NarudzbeList.SortBy_Description))

            '/// GRID_COUNT
            parameters.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_NARUDZBI & " " & tobj_NarudzbeList.ListaNarudzbi_DView.Count))

            '/// SEARCH_STAT_AKCIJA
            parameters.Add(New ReportParameter("SEARCH_STAT_AKCIJA", str_frmPrintA4_lbl_AKCIJA))

            '/// SEARCH_STAT_KONOBAR
            parameters.Add(New ReportParameter("SEARCH_STAT_KONOBAR", str_frmPrintA4_lbl_KONOBAR))

            '/// SEARCH_STAT_STOL
            parameters.Add(New ReportParameter("SEARCH_STAT_STOL", str_frmPrintA4_lbl_STOL))

            '/// SEARCH_STAT_KASA
            parameters.Add(New ReportParameter("SEARCH_STAT_KASA", str_frmPrintA4_lbl_KASA))

            '/// SEARCH_STAT_ARTIKAL
            parameters.Add(New ReportParameter("SEARCH_STAT_ARTIKAL", str_frmPrintA4_lbl_ARTIKAL))


            '/// SEARCH_AKCIJA
            parameters.Add(New ReportParameter("SEARCH_AKCIJA", tobj_NarudzbeList.QueryObj.var_UseType_Name))

            '/// SEARCH_KONOBAR
            parameters.Add(New ReportParameter("SEARCH_KONOBAR", tobj_NarudzbeList.QueryObj.var_UseKonobar_Name))

            '/// SEARCH_STOL
            parameters.Add(New ReportParameter("SEARCH_STOL", tobj_NarudzbeList.QueryObj.var_UseStol_Name))

            '/// SEARCH_KASA
            parameters.Add(New ReportParameter("SEARCH_KASA", tobj_NarudzbeList.QueryObj.var_UseKasa_Name))

            '/// SEARCH_ARTIKAL
            parameters.Add(New ReportParameter("SEARCH_ARTIKAL", tobj_NarudzbeList.QueryObj.var_UseArtikal_Name))



            '/// GRID_HEADER_ACTION_TYPE
            parameters.Add(New ReportParameter("GRID_HEADER_ACTION_TYPE", str_frmPrintA4_GRID_HEADER_ACTION_TYPE))

            '/// GRID_HEADER_BR_FULL
            parameters.Add(New ReportParameter("GRID_HEADER_BR_FULL", str_frmPrintA4_GRID_HEADER_BR_FULL))

            '/// GRID_HEADER_BR_DNEVNI
            parameters.Add(New ReportParameter("GRID_HEADER_BR_DNEVNI", str_frmPrintA4_GRID_HEADER_BR_DNEVNI))

            '/// GRID_HEADER_VRIJEME
            parameters.Add(New ReportParameter("GRID_HEADER_VRIJEME", str_frmPrintA4_GRID_HEADER_VRIJEME))

            '/// GRID_HEADER_KONOBAR
            parameters.Add(New ReportParameter("GRID_HEADER_KONOBAR", str_frmPrintA4_GRID_HEADER_KONOBAR))

            '/// GRID_HEADER_STOL
            parameters.Add(New ReportParameter("GRID_HEADER_STOL", str_frmPrintA4_GRID_HEADER_STOL))

            '/// GRID_HEADER_IZNOS
            parameters.Add(New ReportParameter("GRID_HEADER_IZNOS", str_frmPrintA4_GRID_HEADER_IZNOS))

            '/// STAT_UKUPNO
            parameters.Add(New ReportParameter("STAT_UKUPNO", str_frmPrintA4_lbl_UKUPNO))

            '/// UKUPNO
            parameters.Add(New ReportParameter("UKUPNO", tobj_NarudzbeList.Total.ToString("####,##0.00")))

            '/// FOOTER_TEXT
            parameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT))


            ' All parameters go in one call after the list is complete. A failure anywhere above
            ' skips this call, leaving the freshly replaced data source without the new parameter
            ' values.
            myReport.SetParameters(parameters)

        Catch ex As Exception
            ' The numeric prefix only tags which routine logged the error; the exception is
            ' swallowed here.
            mod_log_ErrorFileWrite("4300903001" & vbCrLf & ex.ToString)
        End Try

    End Sub

#End Region

#Region "MANAG_PONUDA"

    ''' <summary>
    ''' Same pattern as the list routine, but for one PONUDA item. Most sections change with
    ''' configuration flags or item fields: barcode, buyer block, note, discount, tax and the totals
    ''' currency labels.
    ''' </summary>
    Public Sub CreateListReport_MANAG_PONUDA(ByRef myReport As LocalReport, InObj As cls_man_PONUDA_Item)

        Try

            ' External images are enabled only for this report; the list report above leaves the
            ' flag as it was.
            myReport.EnableExternalImages = True

            '/// definiranje naziva izlaznog dokumenta
            myReport.DisplayName = "Ponuda_" & InObj.Broj

            '/// definiranje pathova za report
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_manag_Ponuda.rdlc"

            '/// definiranje vrijednosti za DataSourceove
            Dim _ReportDataSource_1 As New ReportDataSource
            _ReportDataSource_1.Name = "ds_manag_Ponuda_dt_manag_Ponuda"
            ' Item rows are first mapped into a print-specific shape by the helper, and the result
            ' is bound instead of Stavke_Ponuda_DView itself.
            _ReportDataSource_1.Value = mod_object_to_object_Get_POUNDA_STAVKE_A4_PRINT_From_POUNDA_STAVKE(InObj.Stavke_Ponuda_DView)

            '/// odrada da svi DataSourceovi budu obrisani
            myReport.DataSources.Clear()
            '/// odrada za ovo izvješće
            '/// definiranje Data Sourceova
            myReport.DataSources.Add(_ReportDataSource_1)

            ''///////////////////////////////////////////////////////////////////////////////////////////////////
            ''/// definiranje Query parametara
            ''///////////////////////////////////////////////////////////////////////////////////////////////////
            Dim parameters As New List(Of ReportParameter)


            '/// definiranje LOGO slike
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' The logo logic is identical to the list report: shown only when the layout
                ' setting is on and a bitmap exists.
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    parameters.Add(New ReportParameter("LOGO_HIDDEN", False))
                    parameters.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg))))
                Else
                    parameters.Add(New ReportParameter("LOGO_HIDDEN", True))
                End If
            Else
                parameters.Add(New ReportParameter("LOGO_HIDDEN", True))
            End If


            '/// HUB3 BARKOD
            If varConfig_IZGLED_PONUDE.var_CONFIG_Printer_SHOW_IMAGE_BARCODE = True Then
                ' The PDF417 object is built from the whole item. An empty var_ERROR is the only
                ' case in which its text is produced and rendered to an image.
                Dim tobj_BarCode As cls_rest_BARCODE_PDF417 = mod_object_to_object_Get_BARCODE417_From_PONUDA(InObj)
                ' On success the image, visible flag and HUB3 label are all sent. On error the
                ' label is sent empty and the barcode is hidden.
                If tobj_BarCode.var_ERROR = "" Then
                    Dim strText As String = tobj_BarCode.Get_BarCode_Text()
                    Dim img As Image = tobj_BarCode.Get_BarCode_Image(strText)
                    parameters.Add(New ReportParameter("BARCODE_HIDDEN", False))
                    parameters.Add(New ReportParameter("BARCODE_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(img, System.Drawing.Imaging.ImageFormat.Jpeg))))

                    '/// STAT_HUB3_PLACANJE
                    parameters.Add(New ReportParameter("STAT_HUB3_PLACANJE", str_frmPrintA4_lbl_HUB3_PLACANJE))
                Else
                    '/// STAT_HUB3_PLACANJE
                    parameters.Add(New ReportParameter("STAT_HUB3_PLACANJE", ""))

                    parameters.Add(New ReportParameter("BARCODE_HIDDEN", True))
                End If
            Else
                ' With the barcode setting off, only BARCODE_HIDDEN is sent; STAT_HUB3_PLACANJE is
                ' not added on this path, unlike the error path above.
                parameters.Add(New ReportParameter("BARCODE_HIDDEN", True))
            End If


            '/// COMPANY_NAME
            parameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName))

            '/// COMPANY_DATA
            Dim COMPANY_DATA As String = Get_CompanyData_MultilineString()
            ' The IBAN line is appended to the shared company block only for this printout, and
            ' only when configured, for example "...\r\n" + str_PRINT_IBAN + ": " + the configured
            ' IBAN.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_VIRMAN_R1_IBAN <> "" Then
                COMPANY_DATA = COMPANY_DATA & vbNewLine & str_PRINT_IBAN & ": " & varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_VIRMAN_R1_IBAN
            End If
            parameters.Add(New ReportParameter("COMPANY_DATA", COMPANY_DATA))

            '/// OBJECT_TYPE
            parameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType))

            '/// OBJECT_NAME
            parameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName))

            '/// OBJECT_ADDRESS
            parameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString))

            '/// KUPAC
            If InObj.Tvrtka_ID <> -1 Then
                ' The buyer block is built only when Tvrtka_ID is not -1. Otherwise KUPAC is never
                ' set. Lines are: label, name, "street number, postcode place", then the OIB label
                ' and value.
                Dim KUPAC As String = str_frmPrintA4_lbl_KUPAC
                KUPAC = KUPAC & vbNewLine & InObj.Tvrtka_Name
                KUPAC = KUPAC & vbNewLine & InObj.Tvrtka_Address_Name & " " & InObj.Tvrtka_Address_Number & ", " & InObj.Tvrtka_Mjesto_PostanskiBroj & " " & InObj.Tvrtka_Mjesto_Name
                KUPAC = KUPAC & vbNewLine & str_frmPrintA4_OIB & " " & InObj.Tvrtka_OIB
                parameters.Add(New ReportParameter("KUPAC", KUPAC))
            End If

            '/// BROJ_PONUDE
            parameters.Add(New ReportParameter("BROJ_PONUDE", str_frmPrintA4_lbl_BROJ_PONUDE & " " & InObj.Broj))

            '/// NADNEVAK
            parameters.Add(New ReportParameter("NADNEVAK", str_frmPrintA4_lbl_NADNEVAK & " " & InObj.Nadnevak.ToString("dd.MM.yyyy")))

            '/// KONOBAR
            Dim KONOBAR As String = ""
            ' KONOBAR is always sent, as an empty string when the name option is off.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_KONOBAR_NAME = True Then
                KONOBAR = str_frmPrintA4_lbl_KONOBAR & " " & InObj.Konobar_Name
            End If
            parameters.Add(New ReportParameter("KONOBAR", KONOBAR))

            '/// NAPOMENA
            If varConfig_IZGLED_PONUDE.var_CONFIG_Printer_SHOW_NAPOMENA = True Then
                ' The note is added only when both the setting is on and the text is non-empty; in
                ' any other case NAPOMENA is not set.
                If InObj.Napomena <> "" Then
                    parameters.Add(New ReportParameter("NAPOMENA", InObj.Napomena))
                End If
            End If

            '/// POPUST
            If InObj.Popust <> 0 Then
                ' The discount amount is derived from totals, not from the percentage. For
                ' example, Tot_Bez_Popusta 100 and Tot_Ukupno 90 give 10.00, and Popust 10 prints
                ' as "10.00%". With Popust 0, none of these six parameters are set.
                Dim VRIJEDNOST_POPUSTA As Double = InObj.Tot_Bez_Popusta - InObj.Tot_Ukupno
                parameters.Add(New ReportParameter("STAT_POPUST", str_frmPrintA4_lbl_POPUST))
                parameters.Add(New ReportParameter("STAT_IZNOS_BEZ_POPUSTA", str_frmPrintA4_lbl_IZNOS_BEZ_POPUSTA))
                parameters.Add(New ReportParameter("STAT_VRIJEDNOST_POPUSTA", str_frmPrintA4_lbl_VRIJEDNOST_POPUSTA))
                parameters.Add(New ReportParameter("POPUST", InObj.Popust.ToString("####,##0.00") & "%"))
                parameters.Add(New ReportParameter("IZNOS_BEZ_POPUSTA", InObj.Tot_Bez_Popusta.ToString("####,##0.00")))
                parameters.Add(New ReportParameter("VRIJEDNOST_POPUSTA", VRIJEDNOST_POPUSTA.ToString("####,##0.00")))
            End If

            '/// OSNOVICA
            Dim OSNOVICA As Double = mod_public_ROUND_DOUBLE(InObj.Tot_Ukupno - InObj.Tot_PDV - InObj.Tot_PNP, 2)
            ' OSNOVICA was computed just above as the total minus PDV and PNP, rounded to two
            ' places. For example, 125 - 25 - 0 gives 100.00. The "####,##0.00" pattern uses
            ' current-culture separators, so 1234.5 prints as 1,234.50 or 1.234,50.
            parameters.Add(New ReportParameter("STAT_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA))
            parameters.Add(New ReportParameter("OSNOVICA", OSNOVICA.ToString("####,##0.00")))

            '/// PDV
            If InObj.Is_Ponuda_U_SUSTAVU_PDV = True Then
                ' For an item outside the PDV system, both label and value are sent empty.
                ' PDV_HIDDEN further below is set from the same flag.
                parameters.Add(New ReportParameter("STAT_PDV", str_frmPrintA4_lbl_PDV))
                parameters.Add(New ReportParameter("PDV", InObj.Tot_PDV.ToString("####,##0.00")))
            Else
                parameters.Add(New ReportParameter("STAT_PDV", ""))
                parameters.Add(New ReportParameter("PDV", ""))
            End If

            '/// PNP
            parameters.Add(New ReportParameter("STAT_PNP", str_frmPrintA4_lbl_PNP))
            ' PNP is always printed, even when zero, unlike PDV.
            parameters.Add(New ReportParameter("PNP", InObj.Tot_PNP.ToString("####,##0.00")))


            '/// UKUPNO
            If InObj.Nadnevak.Year < 2023 Then
                ' The branch depends only on the year of Nadnevak. Before 2023, the total prints
                ' under the _KN label, and a converted value prints under the _EUR label as the
                ' sub line.
                parameters.Add(New ReportParameter("STAT_UKUPNO_MAIN", str_frmPrintA4_lbl_UKUPNO_KN))
                parameters.Add(New ReportParameter("STAT_UKUPNO_SUB", str_frmPrintA4_lbl_UKUPNO_EUR))
                parameters.Add(New ReportParameter("UKUPNO_MAIN", InObj.Tot_Ukupno.ToString("####,##0.00")))
                Dim UKUPNO_EUR As Double = mod_KONVERZIJA_EURO_Convert_K_U_N_A___TO___E_U_R_O(InObj.Tot_Ukupno)
                parameters.Add(New ReportParameter("UKUPNO_SUB", UKUPNO_EUR.ToString("####,##0.00")))

            ElseIf InObj.Nadnevak.Year = 2023 Then
                ' For 2023 the roles swap. Tot_Ukupno prints under the _EUR label, and the
                ' opposite conversion fills the _KN sub line.
                parameters.Add(New ReportParameter("STAT_UKUPNO_MAIN", str_frmPrintA4_lbl_UKUPNO_EUR))
                parameters.Add(New ReportParameter("STAT_UKUPNO_SUB", str_frmPrintA4_lbl_UKUPNO_KN))
                parameters.Add(New ReportParameter("UKUPNO_MAIN", InObj.Tot_Ukupno.ToString("####,##0.00")))
                Dim UKUPNO_KN As Double = mod_KONVERZIJA_EURO_Convert_E_U_R_O___TO___K_U_N_A(InObj.Tot_Ukupno)
                parameters.Add(New ReportParameter("UKUPNO_SUB", UKUPNO_KN.ToString("####,##0.00")))

            Else

                ' From 2024 on, only the main _EUR line is filled, and both sub parameters are
                ' sent empty rather than omitted.
                parameters.Add(New ReportParameter("STAT_UKUPNO_MAIN", str_frmPrintA4_lbl_UKUPNO_EUR))
                parameters.Add(New ReportParameter("STAT_UKUPNO_SUB", ""))
                parameters.Add(New ReportParameter("UKUPNO_MAIN", InObj.Tot_Ukupno.ToString("####,##0.00")))
                parameters.Add(New ReportParameter("UKUPNO_SUB", ""))

            End If

            '/// GRID_HEADER_ARTIKAL
            parameters.Add(New ReportParameter("GRID_HEADER_ARTIKAL", str_frmPrintA4_GRID_HEADER_NAZIV_ARTIKLA))

            '/// GRID_HEADER_POPUST
            parameters.Add(New ReportParameter("GRID_HEADER_POPUST", str_frmPrintA4_GRID_HEADER_POPUST))

            '/// GRID_HEADER_CIJENA_MPC
            parameters.Add(New ReportParameter("GRID_HEADER_CIJENA_MPC", str_frmPrintA4_GRID_HEADER_CIJENA_MPC))

            '/// GRID_HEADER_KOLICINA
            parameters.Add(New ReportParameter("GRID_HEADER_KOLICINA", str_frmPrintA4_GRID_HEADER_KOLICINA))

            '/// GRID_HEADER_IZNOS_MPC
            parameters.Add(New ReportParameter("GRID_HEADER_IZNOS_MPC", str_frmPrintA4_GRID_HEADER_IZNOS_MPC))

            '/// GRID_HEADER_IZNOS_VPC
            parameters.Add(New ReportParameter("GRID_HEADER_IZNOS_VPC", str_frmPrintA4_GRID_HEADER_IZNOS_VPC))

            '/// GRID_HEADER_PDV_GRUPA
            parameters.Add(New ReportParameter("GRID_HEADER_PDV_GRUPA", str_frmPrintA4_GRID_HEADER_PDV_GRUPA))

            '/// GRID_HEADER_PNP_GRUPA
            parameters.Add(New ReportParameter("GRID_HEADER_PNP_GRUPA", str_frmPrintA4_GRID_HEADER_PNP_GRUPA))

            '/// GRID_HEADER_CIJENA_VPC
            parameters.Add(New ReportParameter("GRID_HEADER_CIJENA_VPC", str_frmPrintA4_GRID_HEADER_CIJENA_VPC))

            '/// GRID_HEADER_CIJENA_BEZ_POPUSTA
            parameters.Add(New ReportParameter("GRID_HEADER_CIJENA_BEZ_POPUSTA", str_frmPrintA4_GRID_HEADER_CIJ_BEZ_POP))

            '/// ZAVRSNI_TEKST
            parameters.Add(New ReportParameter("BOTTOM_TEXT_1", varConfig_IZGLED_PONUDE.var_CONFIG_Printer_TEXT_ZAVRSNI_1))
            ' The three closing texts are passed as configured, including empty ones.
            parameters.Add(New ReportParameter("BOTTOM_TEXT_2", varConfig_IZGLED_PONUDE.var_CONFIG_Printer_TEXT_ZAVRSNI_2))
            parameters.Add(New ReportParameter("BOTTOM_TEXT_3", varConfig_IZGLED_PONUDE.var_CONFIG_Printer_TEXT_ZAVRSNI_3))

            '/// PDV_HIDDEN
            If InObj.Is_Ponuda_U_SUSTAVU_PDV = True Then
                ' This repeats the Is_Ponuda_U_SUSTAVU_PDV test used for STAT_PDV and PDV, so the
                ' hidden flag and the blanked values always agree.
                parameters.Add(New ReportParameter("PDV_HIDDEN", False))
            Else
                parameters.Add(New ReportParameter("PDV_HIDDEN", True))
            End If

            '/// STAT_OVO_NIJE_FISK_RACUN
            parameters.Add(New ReportParameter("STAT_OVO_NIJE_FISK_RACUN", str_PRINT_OVO_NIJE_FISKALIZIRANI_RACUN))

            '/// FOOTER_TEXT
            parameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT))

            ' As in the list routine, parameters are applied once at the end; a throw earlier
            ' leaves them unapplied.
            myReport.SetParameters(parameters)

        Catch ex As Exception
            ' The exception is logged with this routine's own code and not rethrown.
            mod_log_ErrorFileWrite("74710912" & vbCrLf & ex.ToString)
        End Try

    End Sub

#End Region

End Module
