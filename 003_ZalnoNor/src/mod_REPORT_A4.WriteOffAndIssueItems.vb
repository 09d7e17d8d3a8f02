' Fills a Microsoft Reporting LocalReport for A4 printing of two warehouse documents: a write-off
' and an issue note. Each procedure names the report and selects its embedded RDLC definition. It
' then binds the item's SirovineList_DView as the only data source and builds a list of
' ReportParameters from module-level configuration, label strings and the item's own totals. The
' list is applied in a single SetParameters call. The configuration objects and label strings must
' be loaded before either procedure runs. Any exception is caught and logged with a
' procedure-specific code, so the caller never sees it and may receive a report whose parameters
' were never set.
Option Explicit On

Imports System.Drawing.Imaging
Imports System.Drawing.Printing

Imports Microsoft.Reporting.WinForms

Partial Public Module mod_REPORT_A4

    ''' <summary>
    ''' Prepares myReport for a write-off document from tobj_Sklad_OtpisObj. Every parameter name
    ''' added below must match a parameter declared in Rep_sklad_Otpis.rdlc, because the report
    ''' binds values by name.
    ''' </summary>
    Public Sub CreateListReport_SKLADISTE_OTPIS_ITEM(ByRef myReport As LocalReport, tobj_Sklad_OtpisObj As cls_sklad_OTPIS_Item)
        Try
            'INIT
            myReport.DisplayName = "Otpis_" & tobj_Sklad_OtpisObj.Broj.ToString()
            ' An embedded resource is found by its full manifest name, so ReportPath_ProjectName
            ' plus the file name must form that exact name. Otherwise the report has no definition
            ' to render.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_sklad_Otpis.rdlc"

            'Set DATASOURCE
            Dim reportDataSource As New ReportDataSource
            ' The data source name must equal the dataset name inside the RDLC. A mismatch leaves
            ' the item grid without data.
            reportDataSource.Name = "ds_sklad_Otpis_dt_sklad_Otpis"
            reportDataSource.Value = tobj_Sklad_OtpisObj.SirovineList_DView
            ' Clearing first means a reused LocalReport does not keep a data source from an
            ' earlier document alongside the new one.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(reportDataSource)

            Dim varParameters As New List(Of ReportParameter)

            ' LOGO_HIDDEN is sent on every path. It is True when the logo option is off or no
            ' bitmap is loaded. LOGO_IMAGE is added only when the logo is actually shown.
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                'IMAGE LOGO
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    varParameters.Add(New ReportParameter("LOGO_HIDDEN", False))
                    ' Report parameters carry strings, so the bitmap is converted to JPEG bytes
                    ' and then Base64 text for the report to decode into an image.
                    varParameters.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, ImageFormat.Jpeg))))
                Else
                    varParameters.Add(New ReportParameter("LOGO_HIDDEN", True))
                End If
            Else
                varParameters.Add(New ReportParameter("LOGO_HIDDEN", True))
            End If

            'COMPANY
            varParameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName))
            varParameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString()))

            'LOCAL
            varParameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType))
            varParameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName))
            varParameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString()))

            'PRINT TIME
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                ' The stamp uses day.month.four-digit-year and 24-hour hours:minutes, prefixed by
                ' the print-time label and a space.
                varParameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm")))
            Else
                ' PRINT_TIME is always supplied, as an empty string when disabled. SYSTEM_NAME and
                ' KASA_NAME below are instead left out entirely when empty.
                varParameters.Add(New ReportParameter("PRINT_TIME", ""))
            End If

            'MAIN LABELS
            varParameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_SKLAD_OTPIS))

            ' When no system name is set, the parameter is not added, so the report keeps whatever
            ' default it declares for SYSTEM_NAME.
            If var_Print_SYSTEM_NAME <> "" Then
                varParameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " &
                                                                 var_Print_SYSTEM_NAME))
            End If

            ' KASA_NAME follows the same rule: it is added only for a non-empty name, as the
            ' label, a space, then the name.
            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                varParameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name))
            End If

            'INVOICE DATA
            varParameters.Add(New ReportParameter("STAT_BROJ_OTPISA", str_frmPrintA4_lbl_BROJ_OTPISA))
            varParameters.Add(New ReportParameter("BROJ_OTPISA", tobj_Sklad_OtpisObj.Broj))

            ' Comparing with Nothing tests for the type's default value, so an unset time prints
            ' "-" instead of a date. The label parameter is added in both branches.
            If tobj_Sklad_OtpisObj.Time <> Nothing Then
                varParameters.Add(New ReportParameter("STAT_NADNEVAK", str_frmPrintA4_lbl_NADNEVAK))
                varParameters.Add(New ReportParameter("NADNEVAK", tobj_Sklad_OtpisObj.Time.ToString("dd.MM.yyyy")))
            Else
                varParameters.Add(New ReportParameter("STAT_NADNEVAK", str_frmPrintA4_lbl_NADNEVAK))
                varParameters.Add(New ReportParameter("NADNEVAK", "-"))

            End If

            ' OPIS and NAPOMENA are each added, with their labels, only when the text is
            ' non-empty. Otherwise the report's own defaults for them apply.
            If tobj_Sklad_OtpisObj.Opis.ToString <> "" Then
                varParameters.Add(New ReportParameter("STAT_OPIS", str_frmPrintA4_lbl_OPIS))
                varParameters.Add(New ReportParameter("OPIS", tobj_Sklad_OtpisObj.Opis))
            End If
            If tobj_Sklad_OtpisObj.Napomena.ToString <> "" Then
                varParameters.Add(New ReportParameter("STAT_NAPOMENA", str_frmPrintA4_lbl_NAPOMENA))
                varParameters.Add(New ReportParameter("NAPOMENA", tobj_Sklad_OtpisObj.Napomena))
            End If

            'DODATNO DA LI JE OTPIS DOZVOLJEN?
            varParameters.Add(New ReportParameter("STAT_DOZVOLJENI_OTPIS", str_frmPrintA4_lbl_DOZVOLJENI_OTPIS))
            ' The allowed flag is shown as the localized yes or no label, never as a raw Boolean.
            If tobj_Sklad_OtpisObj.DozvoljeniOtpis = True Then
                varParameters.Add(New ReportParameter("DOZVOLJENI_OTPIS", str_frmPrintA4_lbl_DA))
            Else
                varParameters.Add(New ReportParameter("DOZVOLJENI_OTPIS", str_frmPrintA4_lbl_NE))
            End If

            'VALUES
            varParameters.Add(New ReportParameter("STAT_POVRATNA_NAKNADA", str_frmPrintA4_lbl_POVRATNA_NAKNADA))
            varParameters.Add(New ReportParameter("STAT_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA))
            varParameters.Add(New ReportParameter("STAT_PDV", str_frmPrintA4_lbl_PDV))
            varParameters.Add(New ReportParameter("STAT_IZNOS", str_frmPrintA4_lbl_UKUPNO))

            ' The format gives grouped thousands and exactly two decimals using the current
            ' culture's separators. For example, 1234.5 becomes "1,234.50" under comma grouping
            ' with a dot decimal.
            varParameters.Add(New ReportParameter("POVRATNA_NAKNADA", tobj_Sklad_OtpisObj.Count_POV_NAK.ToString("####,##0.00")))
            varParameters.Add(New ReportParameter("OSNOVICA", tobj_Sklad_OtpisObj.Count_OSNOVICA.ToString("####,##0.00")))
            varParameters.Add(New ReportParameter("PDV", tobj_Sklad_OtpisObj.Count_PDV.ToString("####,##0.00")))
            varParameters.Add(New ReportParameter("IZNOS", tobj_Sklad_OtpisObj.Count_TOTAL.ToString("####,##0.00")))

            ' The count is the number of rows in the bound view, so it matches the grid rows. For
            ' example, 12 rows give the label, a space, then 12.
            varParameters.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_SIROVINE & " " & tobj_Sklad_OtpisObj.SirovineList_DView.Count))

            ' The sort description is passed through unchanged so the printout states the order
            ' the view was sorted in.
            varParameters.Add(New ReportParameter("SORT_BY", tobj_Sklad_OtpisObj.SortBy_Description))

            'GRID
            varParameters.Add(New ReportParameter("GRID_HEADER_SIROVINA", str_frmPrintA4_GRID_HEADER_NAZIV_SIROVINE))
            varParameters.Add(New ReportParameter("GRID_HEADER_JMJ", str_frmPrintA4_GRID_HEADER_JMJ))

            varParameters.Add(New ReportParameter("GRID_HEADER_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA))
            varParameters.Add(New ReportParameter("GRID_HEADER_GRUPA", str_frmPrintA4_GRID_HEADER_GRUPA_SIROVINA))

            varParameters.Add(New ReportParameter("GRID_HEADER_NAB_CIJENA", str_frmPrintA4_GRID_HEADER_CIJENA_SIROVINE))

            varParameters.Add(New ReportParameter("GRID_HEADER_OTPISANA_KOLICINA", str_frmPrintA4_GRID_HEADER_OTPISANA_KOLICINA))
            varParameters.Add(New ReportParameter("GRID_HEADER_POV_NAK", str_frmPrintA4_GRID_HEADER_POV_NAK))
            varParameters.Add(New ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA))
            varParameters.Add(New ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV))
            varParameters.Add(New ReportParameter("GRID_HEADER_IZNOS", str_frmPrintA4_GRID_HEADER_UKUPNO))


            ' PDV_HIDDEN is the inverse of the show-taxes option, so the report hides its tax
            ' column and total when taxes are turned off.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                varParameters.Add(New ReportParameter("PDV_HIDDEN", False))
            Else
                varParameters.Add(New ReportParameter("PDV_HIDDEN", True))
            End If

            'FOOTER
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                varParameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT))
            End If

            ' Nothing above touches the report's parameters. All values reach the report only
            ' here, in one call, after the data source is already set.
            myReport.SetParameters(varParameters)

        Catch ex As Exception
            ' The numeric prefix tells this procedure's log entries apart from the issue-note
            ' procedure, which logs with 744043.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("744042" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Prepares myReport for an issue note from tobj_Sklad_IzdatnicaObj, following the same steps
    ''' as the write-off procedure. The differences are the RDLC and dataset names, the main label,
    ''' the number parameter names and the issued-quantity header. This procedure also always sends
    ''' the dispatch place and has no allowed-write-off flag.
    ''' </summary>
    Public Sub CreateListReport_SKLADISTE_IZDATNICA_ITEM(ByRef myReport As LocalReport, tobj_Sklad_IzdatnicaObj As cls_sklad_IZDATNICA_Item)
        Try
            'INIT
            myReport.DisplayName = "Izdatnica_" & tobj_Sklad_IzdatnicaObj.Broj.ToString()
            ' The resource name is formed from the same prefix rule as the write-off report, but
            ' points to the issue-note definition.
            myReport.ReportEmbeddedResource = ReportPath_ProjectName & "Rep_sklad_Izdatnica.rdlc"

            'Set DATASOURCE
            Dim reportDataSource As New ReportDataSource
            ' This must match the dataset name declared in Rep_sklad_Izdatnica.rdlc, which differs
            ' from the write-off dataset name.
            reportDataSource.Name = "ds_sklad_Izdatnica_dt_sklad_Izdatnica"
            reportDataSource.Value = tobj_Sklad_IzdatnicaObj.SirovineList_DView
            ' Clearing keeps a reused report from carrying a write-off data source into an issue
            ' note.
            myReport.DataSources.Clear()
            myReport.DataSources.Add(reportDataSource)

            Dim varParameters As New List(Of ReportParameter)

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                'IMAGE LOGO
                If varConfig_COMP_LOGO_BMP IsNot Nothing Then
                    varParameters.Add(New ReportParameter("LOGO_HIDDEN", False))
                    ' Same encoding as the write-off logo: JPEG bytes rendered as Base64 text,
                    ' sent only when the option is on and a bitmap exists.
                    varParameters.Add(New ReportParameter("LOGO_IMAGE", Convert.ToBase64String(mod_public_Convert_Image_To_ByteArray(varConfig_COMP_LOGO_BMP, ImageFormat.Jpeg))))
                Else
                    varParameters.Add(New ReportParameter("LOGO_HIDDEN", True))
                End If
            Else
                varParameters.Add(New ReportParameter("LOGO_HIDDEN", True))
            End If

            'COMPANY
            varParameters.Add(New ReportParameter("COMPANY_NAME", varConfig_LICENCE_WORK.str_CONFIG_CompanyName))
            varParameters.Add(New ReportParameter("COMPANY_DATA", Get_CompanyData_MultilineString()))

            'LOCAL
            varParameters.Add(New ReportParameter("OBJECT_TYPE", varConfig_LICENCE_WORK.str_CONFIG_ObjectType))
            varParameters.Add(New ReportParameter("OBJECT_NAME", varConfig_LICENCE_WORK.str_CONFIG_ObjectName))
            varParameters.Add(New ReportParameter("OBJECT_ADDRESS", Get_ObjectAddress_MultilineString()))

            'PRINT TIME
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then
                varParameters.Add(New ReportParameter("PRINT_TIME", str_frmPrintA4_lbl_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm")))
            Else
                varParameters.Add(New ReportParameter("PRINT_TIME", ""))
            End If

            'MAIN LABELS
            varParameters.Add(New ReportParameter("MAIN_LABEL", str_frmPrintA4_MAIN_STRING_SKLAD_IZDATNICA))

            If var_Print_SYSTEM_NAME <> "" Then
                varParameters.Add(New ReportParameter("SYSTEM_NAME", str_frmPrintA4_lbl_SUSTAV & " " &
                                                                 var_Print_SYSTEM_NAME))
            End If

            If varConfig_KASA_INFO.Kasa_Name <> "" Then
                varParameters.Add(New ReportParameter("KASA_NAME", str_frmPrintA4_lbl_KASA & " " & varConfig_KASA_INFO.Kasa_Name))
            End If


            'INVOICE DATA
            varParameters.Add(New ReportParameter("STAT_BROJ_IZDATNICE", str_frmPrintA4_lbl_BROJ_IZDATNICE))
            varParameters.Add(New ReportParameter("BROJ_IZDATNICE", tobj_Sklad_IzdatnicaObj.Broj))

            ' An unset time prints "-". STAT_NADNEVAK is supplied on both paths so the label
            ' always appears.
            If tobj_Sklad_IzdatnicaObj.Time <> Nothing Then
                varParameters.Add(New ReportParameter("STAT_NADNEVAK", str_frmPrintA4_lbl_NADNEVAK))
                varParameters.Add(New ReportParameter("NADNEVAK", tobj_Sklad_IzdatnicaObj.Time.ToString("dd.MM.yyyy")))
            Else
                varParameters.Add(New ReportParameter("STAT_NADNEVAK", str_frmPrintA4_lbl_NADNEVAK))
                varParameters.Add(New ReportParameter("NADNEVAK", "-"))

            End If

            ' Unlike description and note, the dispatch place and its label are added
            ' unconditionally, even when MjestoOtpremeName is empty.
            varParameters.Add(New ReportParameter("STAT_MJESTO_OTPREME", str_frmPrintA4_lbl_UDALJENA_LOKACIJA))
            varParameters.Add(New ReportParameter("MJESTO_OTPREME", tobj_Sklad_IzdatnicaObj.MjestoOtpremeName))

            If tobj_Sklad_IzdatnicaObj.Opis.ToString <> "" Then
                varParameters.Add(New ReportParameter("STAT_OPIS", str_frmPrintA4_lbl_OPIS))
                varParameters.Add(New ReportParameter("OPIS", tobj_Sklad_IzdatnicaObj.Opis))
            End If
            If tobj_Sklad_IzdatnicaObj.Napomena.ToString <> "" Then
                varParameters.Add(New ReportParameter("STAT_NAPOMENA", str_frmPrintA4_lbl_NAPOMENA))
                varParameters.Add(New ReportParameter("NAPOMENA", tobj_Sklad_IzdatnicaObj.Napomena))
            End If


            'VALUES
            varParameters.Add(New ReportParameter("STAT_POVRATNA_NAKNADA", str_frmPrintA4_lbl_POVRATNA_NAKNADA))
            varParameters.Add(New ReportParameter("STAT_OSNOVICA", str_frmPrintA4_lbl_OSNOVICA))
            varParameters.Add(New ReportParameter("STAT_PDV", str_frmPrintA4_lbl_PDV))
            varParameters.Add(New ReportParameter("STAT_IZNOS", str_frmPrintA4_lbl_UKUPNO))

            ' Totals use the same grouped two-decimal format as the write-off report, so both
            ' printouts show amounts identically.
            varParameters.Add(New ReportParameter("POVRATNA_NAKNADA", tobj_Sklad_IzdatnicaObj.Count_POV_NAK.ToString("####,##0.00")))
            varParameters.Add(New ReportParameter("OSNOVICA", tobj_Sklad_IzdatnicaObj.Count_OSNOVICA.ToString("####,##0.00")))
            varParameters.Add(New ReportParameter("PDV", tobj_Sklad_IzdatnicaObj.Count_PDV.ToString("####,##0.00")))
            varParameters.Add(New ReportParameter("IZNOS", tobj_Sklad_IzdatnicaObj.Count_TOTAL.ToString("####,##0.00")))

            ' The row count again comes from the bound view, keeping the printed count consistent
            ' with the grid.
            varParameters.Add(New ReportParameter("GRID_COUNT", str_frmPrintA4_BR_SIROVINE & " " & tobj_Sklad_IzdatnicaObj.SirovineList_DView.Count))

            varParameters.Add(New ReportParameter("SORT_BY", tobj_Sklad_IzdatnicaObj.SortBy_Description))


            'GRID
            varParameters.Add(New ReportParameter("GRID_HEADER_SIROVINA", str_frmPrintA4_GRID_HEADER_NAZIV_SIROVINE))
            varParameters.Add(New ReportParameter("GRID_HEADER_JMJ", str_frmPrintA4_GRID_HEADER_JMJ))

            varParameters.Add(New ReportParameter("GRID_HEADER_KATEGORIJA", str_frmPrintA4_GRID_HEADER_KATEGORIJA))
            varParameters.Add(New ReportParameter("GRID_HEADER_GRUPA", str_frmPrintA4_GRID_HEADER_GRUPA_SIROVINA))

            varParameters.Add(New ReportParameter("GRID_HEADER_NAB_CIJENA", str_frmPrintA4_GRID_HEADER_CIJENA_SIROVINE))

            ' This header replaces the write-off quantity header, so the RDLC must declare
            ' GRID_HEADER_IZDANA_KOLICINA rather than GRID_HEADER_OTPISANA_KOLICINA.
            varParameters.Add(New ReportParameter("GRID_HEADER_IZDANA_KOLICINA", str_frmPrintA4_GRID_HEADER_IZDANA_KOLICINA))
            varParameters.Add(New ReportParameter("GRID_HEADER_POV_NAK", str_frmPrintA4_GRID_HEADER_POV_NAK))
            varParameters.Add(New ReportParameter("GRID_HEADER_OSNOVICA", str_frmPrintA4_GRID_HEADER_OSNOVICA))
            varParameters.Add(New ReportParameter("GRID_HEADER_PDV", str_frmPrintA4_GRID_HEADER_PDV))
            varParameters.Add(New ReportParameter("GRID_HEADER_IZNOS", str_frmPrintA4_GRID_HEADER_UKUPNO))


            ' The same show-taxes option controls tax visibility here, keeping both documents
            ' consistent.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                varParameters.Add(New ReportParameter("PDV_HIDDEN", False))
            Else
                varParameters.Add(New ReportParameter("PDV_HIDDEN", True))
            End If

            'FOOTER
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                varParameters.Add(New ReportParameter("FOOTER_TEXT", str_frmPrintA4_FOOTER_TEXT))
            End If

            ' Parameters are applied in one batch after the data source is bound, exactly as in
            ' the write-off procedure.
            myReport.SetParameters(varParameters)
        Catch ex As Exception
            ' A distinct code from the write-off procedure lets a log reader tell which document
            ' failed to prepare.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("744043" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Module
