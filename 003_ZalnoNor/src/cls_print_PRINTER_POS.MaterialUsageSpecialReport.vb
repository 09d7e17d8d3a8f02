' Prints two material reports on the receipt printer by driving the class's API_PRINT_* routines
' in a fixed order: open the print interface, reset, optional logo, MAIN_PRINT_HEADER, optional
' print time, title and period lines, filter lines, a table built from the rows of
' InObj.ResultDView, totals, optional footer, feed, API_PRINT_REZAC, and close. Both methods take
' all their data from the passed report object, including row values and precomputed totals, and
' read layout switches from the shared varConfig_IZGLED_RACUNA and varConfig_PRINT_OPTIONS
' settings. Each method wraps the whole sequence in Try/Catch, so a failure is written to the
' error log with its own tag and the interface is still closed.
Partial Public Class cls_print_PRINTER_POS
    '######################################################################################################################################
    Public Sub MAIN_PRINT_IZVJ_MATERIJALNO_UTROSAK_SIROVINE(ByVal InObj As cls_izvj_Mat_UTROSAK_SIROVINE)
        ' Any exception inside this block is caught, logged with the tag 474200012 followed by the
        ' exception text, and followed by a close of the print interface, so the caller never sees
        ' the exception and gets no signal that printing failed.
        Try
            ' The interface is opened before any printing and closed both at the end of the Try
            ' and in the Catch, so the normal path and the failure path each end with a close.
            Call StartOption_PRINT_INTERFACE_OPEN()
            '====================================================================================================
            '--- Reset Printer
            Call API_PRINT_RESET()
            '====================================================================================================
            '--- Print Image Logo
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                ' The logo is printed only when the layout setting enables it, using the
                ' configured bitmap and size, and always before the shop header so it ends up at
                ' the top of the slip.
                Call API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If
            Call MAIN_PRINT_HEADER()
            '====================================================================================================
            '--- Vrijeme Ispisa
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then Call API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            '====================================================================================================
            '--- Naslov
            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_MAT_UTROSAK_SIROVINE_1)
            ' The two caption lines are printed in the larger bold style and appear regardless of
            ' the data.
            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_MAT_UTROSAK_SIROVINE_2)
            '------------------------------------
            Select Case InObj.enum_PeriodType
                ' Only the DNEVNO and PERIOD period types print a period line here; any other
                ' value of enum_PeriodType skips straight to the document-scope line.
                Case Enum_Period_Type.DNEVNO
                    Call API_PRINT_BOLD_1_Centered(str_PRINT_ZaDan & " " & InObj.Selected_Day.ToString("dd.MM.yyyy"))
                Case Enum_Period_Type.PERIOD
                    Call API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
                    ' Start and end dates are joined with a bare hyphen, for example the pattern
                    ' dd.MM.yyyy-dd.MM.yyyy, with no time part.
                    Call API_PRINT_BOLD_1_Centered(InObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & InObj.Selected_Day_End.ToString("dd.MM.yyyy"))
            End Select
            '------------------------------------
            Call API_PRINT_NORMAL_Enter()
            ' Exactly one of the two scope lines is printed, chosen by SviSkladisniDokumenti.
            If InObj.SviSkladisniDokumenti = True Then
                Call API_PRINT_NORMAL_Centered(str_PRINT_UKLJUCENI_SVI_SKLADISNI_DOKUMENTI)
            Else
                Call API_PRINT_NORMAL_Centered(str_PRINT_UKLJUCENI_IZLAZNI_RACUNI)
            End If
            '------------------------------------
            If InObj.PayType_Name <> "" Then
                ' PayType_Name takes precedence: the exclusion text is considered only when no pay
                ' type name is set, and when both are empty neither block prints, not even the
                ' blank line.
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_Centered(str_PRINT_NACIN_PLACANJA)
                Call API_PRINT_NORMAL_Centered(InObj.PayType_Name)
            ElseIf InObj.PayType_Exclude_Name <> "" Then
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_Centered(str_PRINT_ZA_SVA_PLACANJA_OSIM)
                Call API_PRINT_NORMAL_Centered(InObj.PayType_Exclude_Name)
            End If
            '------------------------------------
            If InObj.Filter_Main_Description <> "" Then Call API_PRINT_NORMAL_Centered(str_PRINT_FILTER & " " & InObj.Filter_Main_Description)
            '------------------------------------
            Call API_PRINT_NORMAL_Enter()
            ' The printed row count is taken from the view itself, so it matches the number of
            ' rows the loop below prints.
            Call API_PRINT_NORMAL_Centered(str_PRINT_BR_SIROVINA_U_LISTI & " " & CStr(InObj.ResultDView.Count))
            Call API_PRINT_NORMAL_Centered(InObj.SortBy_Description)
            '------------------------------------
            Call API_PRINT_NORMAL_Line_Full()
            ' The header mirrors the two-line row layout: name, unit and quantity on the first
            ' line, then average price and total on the second, padded by three spaces on the
            ' outer edges so the headings line up with the padded row values.
            Call API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NAZIV_SIROVINE, str_PRINT_GR_HEAD_JMJ, str_PRINT_GR_HEAD_KOL)
            Call API_PRINT_NORMAL_LeftAndRight_Smart("   " & str_PRINT_GR_HEAD_ZAD_PROS_NAB_VPC, str_PRINT_UK_PO_PROS_NAB_VPC & "   ")
            Call API_PRINT_NORMAL_Line_Full()
            '------------------------------------
            Dim n As Integer
            Dim nCount As Integer
            '-----------
            Dim si_ime As String
            Dim si_jmj As String
            Dim KOLICINA As Double
            Dim ProsNabCijena_VPC As Double
            Dim Ukupno_VPC As Double
            '-----------
            nCount = InObj.ResultDView.Count
            For n = 0 To nCount - 1
                ' The view must expose columns si_ime, si_jmj, KOLICINA, ProsNabCijena_VPC and
                ' Ukupno_VPC; each value passes through the shared DB-to-application converters
                ' before formatting.
                si_ime = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ResultDView.Item(n).Item("si_ime"))
                si_jmj = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ResultDView.Item(n).Item("si_jmj"))
                KOLICINA = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ResultDView.Item(n).Item("KOLICINA"))
                ProsNabCijena_VPC = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ResultDView.Item(n).Item("ProsNabCijena_VPC"))
                Ukupno_VPC = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ResultDView.Item(n).Item("Ukupno_VPC"))
                '------------------------------------
                Call API_PRINT_NORMAL_3_Columns(si_ime, si_jmj, KOLICINA.ToString("####,##0.0000"))
                Call API_PRINT_NORMAL_LeftAndRight_Smart("   " & ProsNabCijena_VPC.ToString("####,##0.00"), Ukupno_VPC.ToString("####,##0.00") & "   ")
            Next n
            '------------------------------------
            Call API_PRINT_NORMAL_Enter()
            ' The group subtotals and the bold grand total below come from properties already
            ' computed on InObj, not from the values printed in the loop.
            Call API_PRINT_NORMAL_Line_Full()
            '------------------------------------
            Call API_PRINT_NORMAL_Enter()
            '---
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPNO_PICE, InObj.Total_PICE.ToString("####,##0.00"))
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPNO_HRANA, InObj.Total_HRANA.ToString("####,##0.00"))
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPNO_OSTALO, InObj.Total_OSTALO.ToString("####,##0.00"))
            Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPNO_TRGOVINA, InObj.Total_TRGOVINA.ToString("####,##0.00"))
            '-----------------
            Call API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.Total.ToString("####,##0.00"))
            '====================================================================================================
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                ' The footer line is optional and, when enabled, is separated from the totals by a
                ' blank line.
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If
            '------------------------------------
            Call API_PRINT_NORMAL_Enter_Feed()
            '------------------------------------
            Call API_PRINT_REZAC()
            '------------------------------------
            Call StartOption_PRINT_INTERFACE_CLOSE()
            '------------------------------------
        Catch ex As Exception
            '------------------------------------
            Call mod_log_ErrorFileWrite("474200012" & vbNewLine & ex.ToString)
            '------------------------------------
            Call StartOption_PRINT_INTERFACE_CLOSE()
            '------------------------------------
        End Try
    End Sub
    '######################################################################################################################################
    Public Sub MAIN_PRINT_IZVJ_MATERIJALNO_POSEBNO_IZVJESCE(ByVal InObj As cls_izvj_Mat_POSEBNO)
        ' Any exception is caught, logged with the tag 474200013 and the exception text, and
        ' followed by a close of the print interface, so the caller is not told that printing
        ' stopped.
        Try
            '------------------------------------
            Dim ar_sifra As Integer = 0
            ' These locals hold one row's values at a time and are overwritten on each pass of the
            ' loop below.
            Dim ar_naziv As String = ""
            Dim ar_cijena As Double = 0.0
            Dim Kolicina As Double = 0.0
            Dim Total As Double = 0.0
            Dim gpdv_name As String = ""
            '-----------
            Dim n As Integer = 0
            '=====================================================================================================
            Call StartOption_PRINT_INTERFACE_OPEN()
            '====================================================================================================
            '--- Reset Printer
            Call API_PRINT_RESET()
            '====================================================================================================
            '--- Print Image Logo
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then
                Call API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            End If
            '------------------------------------
            Call MAIN_PRINT_HEADER()
            '====================================================================================================
            '--- Vrijeme Ispisa
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then Call API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            '====================================================================================================
            '--- Naslov
            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_MAT_POSEBNO_1)
            ' Unlike the first report, this one also handles the VRIJEME period type below.
            Call API_PRINT_BOLD_2_Centered(str_PRINT_Caption_MAT_POSEBNO_2)
            '------------------------------------
            Select Case InObj.enum_PeriodType
                Case Enum_Period_Type.DNEVNO
                    Call API_PRINT_BOLD_1_Centered(str_PRINT_ZaDan & " " & InObj.Selected_Day.ToString("dd.MM.yyyy"))
                Case Enum_Period_Type.PERIOD
                    Call API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
                    Call API_PRINT_BOLD_1_Centered(InObj.Selected_Day_Start.ToString("dd.MM.yyyy") & "-" & InObj.Selected_Day_End.ToString("dd.MM.yyyy"))
                ' VRIJEME includes hours and minutes in both bounds and prints in the normal font,
                ' not bold, for example dd.MM.yyyy HH:mm-dd.MM.yyyy HH:mm.
                Case Enum_Period_Type.VRIJEME
                    Call API_PRINT_NORMAL_Centered(str_PRINT_ZaPeriod)
                    Call API_PRINT_NORMAL_Centered(InObj.Selected_Day_Start.ToString("dd.MM.yyyy HH:mm") & "-" & InObj.Selected_Day_End.ToString("dd.MM.yyyy HH:mm"))
            End Select
            '------------------------------------
            Call API_PRINT_NORMAL_Centered(str_PRINT_BR_ARTIKALA_U_LISTI & " " & CStr(InObj.ResultDView.Count))
            ' The count and sort description print even when the view is empty, so an empty report
            ' still states 0.
            Call API_PRINT_NORMAL_Centered(InObj.SortBy_Description)
            '------------------------------------
            Call API_PRINT_NORMAL_Enter()
            '---
            If InObj.Konobar_Name <> "" Then
                ' Each filter line prints "-" when its name is empty, so all eight label lines
                ' always appear in the same order whatever filters were set.
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_KONOBAR_NAME, InObj.Konobar_Name)
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_KONOBAR_NAME, "-")
            End If
            '---
            If InObj.Stol_Name <> "" Then
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_STOL, InObj.Stol_Name)
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_STOL, "-")
            End If
            '---
            If InObj.PayType_Name <> "" Then
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_NACIN_PLACANJA, InObj.PayType_Name)
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_NACIN_PLACANJA, "-")
            End If
            '---
            If InObj.Tvrtka_Name <> "" Then
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_TVRTKA, InObj.Tvrtka_Name)
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_TVRTKA, "-")
            End If
            '---
            If InObj.Narucitelj_Name <> "" Then
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_NARUCITELJ, InObj.Narucitelj_Name)
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_NARUCITELJ, "-")
            End If
            '---
            If InObj.Kasa_Name <> "" Then
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_KASA, InObj.Kasa_Name)
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_KASA, "-")
            End If
            '---
            If InObj.Artikal_Kategorija_Name <> "" Then
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_ARTIKAL_KATEGORIJA, InObj.Artikal_Kategorija_Name)
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_ARTIKAL_KATEGORIJA, "-")
            End If
            '---
            If InObj.Artikal_Grupa_Name <> "" Then
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_ARTIKAL_GRUPA, InObj.Artikal_Grupa_Name)
            Else
                Call API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_ARTIKAL_GRUPA, "-")
            End If
            '------------------------------------
            If InObj.ResultDView.Count <> 0 Then
                ' The table rules, column headers and rows are printed only when the view has
                ' rows; the bold total below prints in both cases.
                Call API_PRINT_NORMAL_Line_Full()
                '---
                If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_2_LINIJE = True Then
                    ' Two settings choose the layout: two lines per item or four columns, each
                    ' with or without the code prefix. The header branches here must match the row
                    ' branches inside the loop, or the headings will not line up with the values.
                    If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA = True Then
                        Call API_PRINT_NORMAL_LeftAndRight(str_PRINT_GR_HEAD_SIFRA & "-" & str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_KOL)
                        Call API_PRINT_NORMAL_LeftAndRight("   " & str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_IZNOS & "   ")
                    Else
                        Call API_PRINT_NORMAL_LeftAndRight(str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_KOL)
                        Call API_PRINT_NORMAL_LeftAndRight("   " & str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_IZNOS & "   ")
                    End If
                Else
                    If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA = True Then
                        Call API_PRINT_NORMAL_4_Columns(str_PRINT_GR_HEAD_SIFRA & "-" & str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_KOL, str_PRINT_GR_HEAD_IZNOS)
                    Else
                        Call API_PRINT_NORMAL_4_Columns(str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_KOL, str_PRINT_GR_HEAD_IZNOS)
                    End If
                End If
                '------------------------------------
                Call API_PRINT_NORMAL_Line_Full()
                '------------------------------------
                For n = 0 To InObj.ResultDView.Count - 1
                    ' The view must expose ar_sifra, ar_naziv, ar_cijena, Kolicina, Total and
                    ' gpdv_name; the code is read as an integer so it can be used as a prefix of
                    ' the name.
                    ar_sifra = mod_convert_data_DB_To_APP_Get_INTEGER(InObj.ResultDView.Item(n).Item("ar_sifra"))
                    ar_naziv = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ResultDView.Item(n).Item("ar_naziv"))
                    ar_cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ResultDView.Item(n).Item("ar_cijena"))
                    Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ResultDView.Item(n).Item("Kolicina"))
                    Total = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.ResultDView.Item(n).Item("Total"))
                    gpdv_name = mod_convert_data_DB_To_APP_Get_TEXT(InObj.ResultDView.Item(n).Item("gpdv_name"))
                    'POPIS Items-a
                    If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_2_LINIJE = True Then
                        If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA = True Then
                            ' With the code shown, code 17 and name Cola give "17-Cola" on the
                            ' left and the quantity to two decimals on the right; price and amount
                            ' follow on an indented second line.
                            Call API_PRINT_NORMAL_LeftAndRight(CStr(ar_sifra) & "-" & ar_naziv, Kolicina.ToString("####,##0.00"))
                            Call API_PRINT_NORMAL_LeftAndRight("   " & ar_cijena.ToString("####,##0.00"), Total.ToString("####,##0.00") & "   ")
                        Else
                            Call API_PRINT_NORMAL_LeftAndRight(ar_naziv, Kolicina.ToString("####,##0.00"))
                            Call API_PRINT_NORMAL_LeftAndRight("   " & ar_cijena.ToString("####,##0.00"), Total.ToString("####,##0.00") & "   ")
                        End If
                        '---
                    Else
                        '---
                        If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA = True Then
                            ' In the single-line layout, price, quantity and amount share one row
                            ' with the name, all to two decimals, for example 2.50, 3.00 and 7.50.
                            Call API_PRINT_NORMAL_4_Columns(CStr(ar_sifra) & "-" & ar_naziv, ar_cijena.ToString("####,##0.00"), Kolicina.ToString("####,##0.00"), Total.ToString("####,##0.00"))
                        Else
                            Call API_PRINT_NORMAL_4_Columns(ar_naziv, ar_cijena.ToString("####,##0.00"), Kolicina.ToString("####,##0.00"), Total.ToString("####,##0.00"))
                        End If
                        '---
                    End If
                Next n
                '------------------------------------
                Call API_PRINT_NORMAL_Line_Full()
            End If
            '------------------------------------
            Call API_PRINT_NORMAL_Enter()
            '-----------------
            Call API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.Total.ToString("####,##0.00"))
            '====================================================================================================
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                ' As in the first report, the footer is printed only when its setting is on, and
                ' feed, API_PRINT_REZAC and close follow in that order.
                Call API_PRINT_NORMAL_Enter()
                Call API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If
            '------------------------------------
            Call API_PRINT_NORMAL_Enter_Feed()
            '------------------------------------
            Call API_PRINT_REZAC()
            '------------------------------------
            Call StartOption_PRINT_INTERFACE_CLOSE()
            '=====================================================================================================
        Catch ex As Exception
            '------------------------------------
            Call mod_log_ErrorFileWrite("474200013" & vbNewLine & ex.ToString)
            '------------------------------------
            Call StartOption_PRINT_INTERFACE_CLOSE()
            '------------------------------------
        End Try
    End Sub
End Class
