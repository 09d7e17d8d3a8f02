' Fills a ReportViewer LocalReport with an archived bill held in a cls_main_RACUN, ready for A4 or
' A5 printing or preview. The single procedure picks an embedded RDLC template from the
' print-format setting and the VAT flag. It binds the bill's item and tax tables as data sources,
' then builds one list of named report parameters from the bill fields, the global print-layout
' configuration and licence data. The logo, bottom image, QR code and PDF417 barcode travel as
' Base64-encoded JPEG text parameters rather than as data fields. The list is applied in one
' SetParameters call at the end, and any exception is written to the error log instead of reaching
' the caller.
Imports Microsoft.VisualBasic
Imports System
Imports Microsoft.Reporting.WinForms

Partial Public Module mod_REPORT_A4




#Region "REPORTS AREA RACUN ARCHIVE A4"





    ''' <summary>
    ''' Configures the caller's report in place. InObj must already hold its totals and its item and
    ''' tax tables, because nothing here recomputes them. Several parameters below are left out when
    ''' their condition fails, so the report definition alone decides what those fields show in that
    ''' case.
    ''' </summary>
    Public Sub CreateListReport_RACUN_ARCHIVE_A4(ByRef myReport As LocalReport, ByVal InObj As cls_main_RACUN)
        Try


            myReport.EnableExternalImages = True
            ' The display name is Racun_ followed by the full bill number; ReportViewer uses it as
            ' the default name when the report is exported.
            myReport.DisplayName = "Racun_" & InObj.Racun_Full_Nr


            ' Format 0 selects the A4 layout, which is split into two templates by whether the
            ' issuer is in the VAT system. Any other value falls to the single A5 template, which
            ' ignores the VAT flag. The resource name is the project prefix plus the file name, so
            ' renaming an RDLC means changing its string here.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_A4_PRINT_FORMAT = 0 Then
                If InObj.U_Sustavu_PDVa = True Then
                    myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_racun_A4_pregledi_PDV_DA.rdlc"
                Else
                    myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_racun_A4_pregledi_PDV_NE.rdlc"
                End If
            Else
                myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_racun_A5_pregledi.rdlc"
            End If


            Dim rds2 As New Microsoft.Reporting.WinForms.ReportDataSource
            Dim rds3 As New Microsoft.Reporting.WinForms.ReportDataSource


            ' ReportViewer binds data by name, so these must match the dataset names declared in
            ' the RDLC. The same two names serve all three templates, so each template has to
            ' declare both.
            rds2.Name = "ds_racun_a4_pregledi_dt_racun_a4_stavke"
            rds3.Name = "ds_racun_a4_pregledi_dt_racun_a4_porez"


            ' This value is decided once from the bill and used twice: only FISKALIZACIJA_1
            ' produces a QR code and the ZKI/JIR lines, and every other value hides or blanks
            ' them.
            Dim Type_Fiskalizacije As Enum_TIP_FISKALIZACIJE = mod_fiskalizacija_IS_RACUN_FOR_FISKALIZACIJA(InObj)


            rds2.Value = InObj.StavkeRacunaDTable_Fisk2
            rds3.Value = InObj.POREZ_FULL_DTable


            ' The existing bindings are cleared first, so calling this again on the same
            ' LocalReport replaces earlier bindings instead of adding to them.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(rds2)
            myReport.DataSources.Add(rds3)

            ' Parameters are collected here and applied together at the end. An exception part way
            ' through therefore leaves the template and data sources set but none of these
            ' parameters.
            Dim ReportParameters As New System.Collections.Generic.List(Of Microsoft.Reporting.WinForms.ReportParameter)

            ' The Boolean visibility flags go into the string-valued ReportParameter constructor,
            ' so the report receives the text True or False. The logo shows only when the setting
            ' is on and a logo bitmap is loaded; LOGO_IMAGE is added only in that case.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_HIDDEN", False, True))
                    ' The bitmap is re-encoded as JPEG bytes and sent as Base64 text, which the
                    ' template has to treat as embedded image data.
                    ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_HIDDEN", True, True))
                End If
            Else
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("LOGO_HIDDEN", True, True))
            End If


            ' This follows the same pattern as the logo: IMAGE_BOTTOM is supplied only when the
            ' option is on and an image is loaded; otherwise only the hidden flag is sent.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_BILL = True Then
                If varConfig_BILL_IMAGE_BMP IsNot Nothing Then
                    ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("IMAGE_HIDDEN", False, True))
                    ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("IMAGE_BOTTOM", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_BILL_IMAGE_BMP, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                Else
                    ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("IMAGE_HIDDEN", True, True))
                End If
            Else
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("IMAGE_HIDDEN", True, True))
            End If


            If Type_Fiskalizacije = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 Then


                ' The QR link is taken from the bill itself and then drawn as a bitmap for A4
                ' printing.
                Dim qrcode_link As String = InObj.Get_Racun_QR_Code_Link()

                Dim qrcode_image As System.Drawing.Image = mod_qrcode_Get_IMAGE_FOR_PRINT_A4(qrcode_link)
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("QRCODE_HIDDEN", False, True))
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("QRCODE_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(qrcode_image, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                ' The bitmap is disposed only after its JPEG bytes have been captured in the
                ' Base64 string, which releases the GDI+ image.
                qrcode_image.Dispose()
            Else
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("QRCODE_HIDDEN", True, True))
            End If


            ' The PDF417 payment barcode is built from the bill. A non-empty var_ERROR means it
            ' could not be produced, so the image is hidden and the HUB3 payment caption is
            ' blanked. With the option off, only BARCODE_HIDDEN is sent and STAT_HUB3_PLACANJE is
            ' not set at all.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_BARCODE = True Then
                Dim BC As cls_rest_BARCODE_PDF417 = mod_object_to_object_Get_BARCODE417_From_RACUN(InObj)
                If BC.var_ERROR = "" Then
                    ' The text is read first and passed back to the same object to draw the image,
                    ' so the printed barcode encodes exactly that text.
                    Dim BarCodeTEXT As String = BC.Get_BarCode_Text
                    Dim BarCodeIMAGE As System.Drawing.Image = BC.Get_BarCode_Image(BarCodeTEXT)
                    ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("BARCODE_HIDDEN", False, True))
                    ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("BARCODE_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(BarCodeIMAGE, System.Drawing.Imaging.ImageFormat.Jpeg)), True))
                    BarCodeIMAGE.Dispose()
                    ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_HUB3_PLACANJE", str_frmPrintA4_lbl_HUB3_PLACANJE, True))
                Else
                    ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_HUB3_PLACANJE", "", True))
                    ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("BARCODE_HIDDEN", True, True))
                End If

            Else
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("BARCODE_HIDDEN", True, True))
            End If


            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName, True))

            ' The company block is multi-line text. The IBAN line is appended only when an IBAN is
            ' configured, giving a last line made of the IBAN label, a colon and the account.
            Dim CompanyData As String = Get_CompanyData_MultilineString()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_VIRMAN_R1_IBAN <> "" Then
                CompanyData &= vbNewLine & str_PRINT_IBAN & ": " & varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_VIRMAN_R1_IBAN
            End If


            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("COMPANY_DATA", CompanyData, True))


            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType, True))
            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName, True))
            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString, True))


            ' The till line is added only when the option is on and the till has a name; otherwise
            ' KASA_NAME is not set.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_KASA = True Then
                If varConfig_KASA_INFO.Kasa_Name <> "" Then
                    ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name, True))
                End If
            End If

            ' When the company ID is anything other than -1, the buyer block comes from the
            ' archived company data. Without a company, the orderer's name, address, place, OIB
            ' and note become KUPAC instead, one per line, each skipped when empty. That happens
            ' only if showing the person is enabled and a name exists. For example, a name A with
            ' an empty address and place B gives A, a line break, then B.
            If InObj.Racun_Tvrtka_ID <> -1 Then

                Dim kupac As String = Get_Kupac_MultilineString_RacunArchive(InObj)

                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("KUPAC", kupac, True))

            Else

                If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_OSOBA = True Then

                    If InObj.Racun_Narucitelj_Name <> "" Then

                        Dim strNarucitelj As String = InObj.Racun_Narucitelj_Name

                        If InObj.Racun_Narucitelj_Adresa <> "" Then strNarucitelj &= vbNewLine & InObj.Racun_Narucitelj_Adresa
                        If InObj.Racun_Narucitelj_Mjesto <> "" Then strNarucitelj &= vbNewLine & InObj.Racun_Narucitelj_Mjesto
                        If InObj.Racun_Narucitelj_OIB <> "" Then strNarucitelj &= vbNewLine & str_PRINT_OIB & " " & InObj.Racun_Narucitelj_OIB

                        If InObj.Racun_Narucitelj_Napomena <> "" Then strNarucitelj &= vbNewLine & InObj.Racun_Narucitelj_Napomena

                        ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("KUPAC", strNarucitelj, True))
                    End If
                End If

            End If


            ' The orderer text is rebuilt here for NARUCITELJ. With a company buyer it prints as a
            ' separate orderer block. Without one it already filled KUPAC, so NARUCITELJ is sent
            ' empty and the same text does not appear in both places. When the option is off or
            ' the name is empty, NARUCITELJ is not set.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_OSOBA = True Then

                If InObj.Racun_Narucitelj_Name <> "" Then

                    Dim strNarucitelj As String = InObj.Racun_Narucitelj_Name

                    If InObj.Racun_Narucitelj_Adresa <> "" Then strNarucitelj &= vbNewLine & InObj.Racun_Narucitelj_Adresa
                    If InObj.Racun_Narucitelj_Mjesto <> "" Then strNarucitelj &= vbNewLine & InObj.Racun_Narucitelj_Mjesto
                    If InObj.Racun_Narucitelj_OIB <> "" Then strNarucitelj &= vbNewLine & str_PRINT_OIB & " " & InObj.Racun_Narucitelj_OIB

                    If InObj.Racun_Narucitelj_Napomena <> "" Then strNarucitelj &= vbNewLine & InObj.Racun_Narucitelj_Napomena

                    If InObj.Racun_Tvrtka_ID <> -1 Then

                        ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("NARUCITELJ", strNarucitelj, True))

                    Else

                        ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("NARUCITELJ", "", True))

                    End If
                End If
            End If


            ' The copy marker is added only when the option is on and the bill is flagged as a
            ' copy.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_KOPIJA_RACUNA = True Then
                If InObj.IsCopy = True Then
                    ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_KOPIJA_RACUNA", str_frmPrintA4_lbl_KOPIJA_RACUNA, True))
                End If
            End If


            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("BROJ_RACUNA", str_frmPrintA4_lbl_RACUN & " " & InObj.Racun_Full_Nr, True))
            ' The issue time prints as day.month.year with 24-hour hours, minutes and seconds; the
            ' due and delivery dates below print the date only.
            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("NADNEVAK", str_frmPrintA4_lbl_NADNEVAK & " " & InObj.Nadnevak_Vrijeme.ToString("dd.MM.yyyy HH:mm:ss"), True))

            ' A DateTime left at its default value has year 1, so year 1 counts as no due date and
            ' the parameter is omitted. The delivery date uses the same test.
            If InObj.Nadnevak_Dospijece.Year <> 1 Then
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("DATUM_DOSPIJECA", str_frmPrintA4_lbl_DATUM_DOSPIJECA & " " & InObj.Nadnevak_Dospijece.ToString("dd.MM.yyyy"), True))
            End If


            If InObj.Nadnevak_Isporuke.Year <> 1 Then
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("DATUM_ISPORUKE", str_frmPrintA4_lbl_DATUM_ISPORUKE & " " & InObj.Nadnevak_Isporuke.ToString("dd.MM.yyyy"), True))
            End If


            ' With the name option on, the waiter line is the waiter label and name, a line break,
            ' then the code label and code. With it off, strKonobar is still empty at the newline
            ' test, so only the code line remains.
            Dim strKonobar As String = ""
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_KONOBAR_NAME = True Then
                strKonobar = str_frmPrintA4_lbl_KONOBAR & " " & InObj.Konobar_Name
            End If

            If strKonobar <> "" Then strKonobar &= vbNewLine
            strKonobar &= str_frmPrintA4_lbl_OZNAKA_KONOBARA & " " & InObj.Konobar_Oznaka
            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("KONOBAR", strKonobar, True))


            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("PLACANJE", str_frmPrintA4_lbl_PLACANJE & " " & InObj.Racun_Placanje_Name, True))

            ' The table number is added only when the option is on and Stol_ID is not -1.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_STOL_NUMBER = True Then
                If InObj.Stol_ID <> -1 Then
                    ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STOL", str_frmPrintA4_lbl_STOL & " " & InObj.Stol_Number, True))
                End If
            End If


            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_NAPOMENA = True Then
                If InObj.Napomena <> "" Then
                    ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("NAPOMENA", str_frmPrintA4_lbl_NAPOMENA & " " & InObj.Napomena, True))
                End If
            End If


            ' The discount block appears only for a non-zero percentage, and its amount is derived
            ' rather than stored. With Total_Bez_Popusta 120.00 and Total_Ukupno 108.00 the
            ' discount is 12.00, and a Popust of 10 prints as 10.00%. Two of the captions are
            ' fixed Croatian text instead of str_ label variables.
            If InObj.Popust <> 0 Then

                Dim Cijena_Popust As Double = InObj.Total_Bez_Popusta - InObj.Total_Ukupno

                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_POPUST", str_frmPrintA4_lbl_POPUST, True))

                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_IZNOS_BEZ_POPUSTA", "Uk. bez pop.:", True))
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_VRIJEDNOST_POPUSTA", "Iznos popusta:", True))

                ' The format groups thousands and keeps two decimals using the current culture's
                ' separators, so 1234.5 becomes 1,234.50 or 1.234,50 depending on culture. Every
                ' amount in this method uses the same format.
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("POPUST", InObj.Popust.ToString("####,##0.00") & "%", True))
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("IZNOS_BEZ_POPUSTA", InObj.Total_Bez_Popusta.ToString("####,##0.00"), True))
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("VRIJEDNOST_POPUSTA", Cijena_Popust.ToString("####,##0.00"), True))
            End If

            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_PDV", str_frmPrintA4_lbl_PDV, True))
            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("PDV", InObj.Total_PDV.ToString("####,##0.00"), True))


            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_PNP", str_frmPrintA4_lbl_PNP, True))
            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("PNP", InObj.Total_PNP.ToString("####,##0.00"), True))


            ' Totals depend on the bill's own calendar year, not on today's date. Before 2023 the
            ' main total is in kuna with a converted euro subtotal. During 2023 the main total is
            ' in euro with a converted kuna subtotal. After 2023 only the euro total prints, and
            ' the sub fields are empty. In every case Total_Ukupno prints as stored; only the sub
            ' value is converted.
            If InObj.Nadnevak_Dan.Year < 2023 Then

                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_UKUPNO_MAIN", mod_KONVERZIJA_EURO.str_frmPrintA4_lbl_UKUPNO_KN, True))
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_UKUPNO_SUB", str_frmPrintA4_lbl_UKUPNO_EUR, True))

                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("UKUPNO_MAIN", InObj.Total_Ukupno.ToString("####,##0.00"), True))
                Dim Total_EURO As Double = mod_KONVERZIJA_EURO.mod_KONVERZIJA_EURO_Convert_K_U_N_A___TO___E_U_R_O(InObj.Total_Ukupno)
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("UKUPNO_SUB", Total_EURO.ToString("####,##0.00"), True))

            ElseIf InObj.Nadnevak_Dan.Year = 2023 Then

                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_UKUPNO_MAIN", str_frmPrintA4_lbl_UKUPNO_EUR, True))
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_UKUPNO_SUB", mod_KONVERZIJA_EURO.str_frmPrintA4_lbl_UKUPNO_KN, True))

                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("UKUPNO_MAIN", InObj.Total_Ukupno.ToString("####,##0.00"), True))
                Dim Total_KN As Double = mod_KONVERZIJA_EURO.mod_KONVERZIJA_EURO_Convert_E_U_R_O___TO___K_U_N_A(InObj.Total_Ukupno)
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("UKUPNO_SUB", Total_KN.ToString("####,##0.00"), True))

            Else

                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_UKUPNO_MAIN", str_frmPrintA4_lbl_UKUPNO_EUR, True))
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_UKUPNO_SUB", "", True))

                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("UKUPNO_MAIN", InObj.Total_Ukupno.ToString("####,##0.00"), True))
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("UKUPNO_SUB", "", True))
            End If


            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("OSNOVICA", InObj.Total_Osnovica.ToString("####,##0.00"), True))

            ' This is a multi-line list of the payment types recorded on the archived bill.
            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("VISE_PLACANJA", GetPayTypesList_MultilineString_RacunArchive(InObj), True))


            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_REKAPITULACIJA_POREZA", str_frmPrintA4_lbl_REKAPITULACIJA_POREZA, True))


            ' The exchange-rate note goes only on 2023 bills, the same year in which the euro main
            ' total carries a converted kuna subtotal above.
            If InObj.Nadnevak_Dan.Year = 2023 Then
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_EURO_TECAJ", str_Print_EURO_TECAJ, True))
            Else
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_EURO_TECAJ", "", True))
            End If


            ' The paragon number fields are added only when the bill carries a paragon number.
            If InObj.Fisk_fis_paragon_broj <> "" Then
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_PARAGON_BROJ", str_frmPrintA4_lbl_PARAGON_BROJ, True))
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("PARAGON_BROJ", InObj.Fisk_fis_paragon_broj, True))
            End If

            ' The tip fields are sent in both branches; they are empty strings when the tip amount
            ' is zero.
            If InObj.Fisk_Nap_Iznos <> 0 Then
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_IZNOS_NAPOJNICE", str_frmPrintA4_lbl_IZNOS_NAPOJNICE, True))
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_PLACANJE_NAPOJNICE", str_frmPrintA4_lbl_PLACANJE_NAPOJNICE, True))
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("IZNOS_NAPOJNICE", InObj.Fisk_Nap_Iznos.ToString("####,##0.00"), True))
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("PLACANJE_NAPOJNICE", InObj.Fisk_Nap_Placanje_Name, True))
            Else
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_IZNOS_NAPOJNICE", "", True))
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_PLACANJE_NAPOJNICE", "", True))
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("IZNOS_NAPOJNICE", "", True))
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("PLACANJE_NAPOJNICE", "", True))
            End If


            ' ZKI is printed only for FISKALIZACIJA_1 bills. When no JIR is stored, the JIR label
            ' is followed by a fixed not-obtainable text. Other fiscalisation types get both
            ' fields empty.
            If Type_Fiskalizacije = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 Then
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("ZKI", str_PRINT_ZASTITNI_KOD & " " & InObj.Fisk_zastitni_kod, True))

                If InObj.Fisk_fis_jir <> "" Then
                    ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("JIR", str_frmPrintA4_lbl_JIR & " " & InObj.Fisk_fis_jir, True))
                Else
                    ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("JIR", str_frmPrintA4_lbl_JIR & " " & str_PRINT_JIR_NIJE_DOBAVLJIV, True))
                End If
            Else
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("ZKI", "", True))
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("JIR", "", True))
            End If


            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_DOWN_TEXT_ALL", GetBillDownText_MultilineString_RacunArchive(InObj), True))


            ' A protective code starting with X marks the bill as a demo and adds the demo
            ' caption. A code of Nothing would throw here and end in the Catch.
            If InObj.Fisk_zastitni_kod.StartsWith("X") Then
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_DEMO_RACUN_TEXT", str_PRINT_DEMO_RACUN_TEXT, True))
            Else
                ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("STAT_DEMO_RACUN_TEXT", "", True))
            End If


            ' These are the column captions for the item grid. Both OSNOVICA headers receive the
            ' same label text, and the discount header is fixed text.
            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_ARTIKAL", str_frmPrintA4_GRID_HEADER_NAZIV_ARTIKLA, True))
            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_POPUST", "Pop. (%)", True))
            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_JMJ", str_frmPrintA4_GRID_HEADER_JMJ, True))
            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_CIJENA", str_frmPrintA4_GRID_HEADER_CIJENA, True))
            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_CIJENA_OSNOVICA", str_frmPrintA4_GRID_HEADER_CIJ_OSN, True))
            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_KOLICINA", str_frmPrintA4_GRID_HEADER_KOLICINA, True))
            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_IZNOS", str_frmPrintA4_GRID_HEADER_IZNOS, True))
            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_POREZ", str_frmPrintA4_GRID_HEADER_POREZ, True))
            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV, True))
            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_PNP", str_frmPrintA4_GRID_HEADER_PNP, True))
            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_CIJENA_BEZ_POPUSTA", str_frmPrintA4_GRID_HEADER_CIJ_BEZ_POP, True))
            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_PDV_GRUPA", str_frmPrintA4_GRID_HEADER_PDV_GRUPA, True))
            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_PNP_GRUPA", str_frmPrintA4_GRID_HEADER_PNP_GRUPA, True))
            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True))
            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("GRID_HEADER_UKUPNO_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA, True))

            ' The configurable A4 footer goes first, followed by a fixed footer string.
            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("FOOTER_INFO_TEXT", varConfig_IZGLED_RACUNA.var_CONFIG_Printer_TEXT_FOOTER_A4, True))
            ReportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT, True))

            ' All collected parameters are applied in one call. LocalReport throws if a name is
            ' not declared in the chosen template, and the Catch below would then log that error.
            myReport.SetParameters(ReportParameters)

        Catch ex As Exception
            ' The error is logged as a fixed numeric tag followed by the full exception text and
            ' is not rethrown. The caller keeps a partly configured report and receives no failure
            ' signal.
            mod_log_ErrorFileWrite("74710912" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Module
