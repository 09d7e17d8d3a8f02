' Builds four printed reports on the POS printer from data objects prepared elsewhere: a list of
' consumptions, article quantities used in consumptions, raw-material quantities used in
' consumptions, and a supplier receipt of raw materials with its amounts. Every routine follows
' the same fixed order: open the print interface, reset, optional logo, shared header, optional
' print time, caption and filter lines, a ruled table built by walking a DataView row by row,
' optional footer, then feed, cut and close. Layout switches come from the shared configuration
' objects varConfig_IZGLED_RACUNA and varConfig_PRINT_OPTIONS. Errors are caught per routine,
' logged with a routine-specific code, and the interface is closed on both the success and failure
' paths.
Imports System
Imports System.IO.Ports
Imports System.Security.Cryptography
Imports System.Drawing.Printing
Imports System.Xml.Serialization


Partial Public Class cls_print_PRINTER_POS

#Region "MANAGEMENT - CONSUMPTIONS"

    ''' <summary>
    ''' Prints the consumption list described by InObj.QueryObj, with one line per row of
    ''' InObj.Konzumacije_DView showing its full number and time; the view must already be filtered
    ''' and sorted, because rows print in view order.
    ''' </summary>
    Public Sub MAIN_PRINT_MANAGEMENT_KONZUMACIJE_LISTA(ByVal InObj As cls_man_KONZUMACIJA_List)

        Try

            ' The interface is opened before any API_PRINT call and closed at the end of both the
            ' Try and the Catch, so every print call in between runs while it is open.
            StartOption_PRINT_INTERFACE_OPEN()
            API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)

            MAIN_PRINT_HEADER()

            ' The timestamp is taken from Now at print time, not from the query, so two prints of
            ' the same list differ on this line.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))

            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_LISTA_KONZUMACIJA)
            API_PRINT_NORMAL_Enter()

            API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
            ' The period is printed as start and end dates in dd.MM.yyyy joined by a hyphen, with
            ' no time part, even if the query carries times.
            API_PRINT_BOLD_1_Centered(InObj.QueryObj.var_UseTime_Start.ToString("dd.MM.yyyy") & "-" & InObj.QueryObj.var_UseTime_End.ToString("dd.MM.yyyy"))

            API_PRINT_NORMAL_Enter()

            API_PRINT_NORMAL_Centered(str_PRINT_FILTER & " " & InObj.QueryObj.var_Filter_Description)

            ' Each optional filter line is printed only when its name is non-empty; in VB a
            ' Nothing string also equals "", so an unset name is skipped as well.
            If InObj.QueryObj.var_UseTvrtka_Name <> "" Then API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_TVRTKA, InObj.QueryObj.var_UseTvrtka_Name)
            If InObj.QueryObj.var_UseNarucitelj_Name <> "" Then API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSOBA, InObj.QueryObj.var_UseNarucitelj_Name)
            If InObj.QueryObj.var_UseKasa_Name <> "" Then API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_KASA, InObj.QueryObj.var_UseKasa_Name)
            If InObj.QueryObj.var_UseKonobar_Name <> "" Then API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_KONOBAR, InObj.QueryObj.var_UseKonobar_Name)
            If InObj.QueryObj.var_UseStol_Name <> "" Then API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_STOL, InObj.QueryObj.var_UseStol_Name)

            API_PRINT_NORMAL_Enter()

            ' The count is printed even when it is zero, so an empty list still shows that it
            ' holds 0 consumptions and the sort description, but no table.
            API_PRINT_NORMAL_Centered(str_PRINT_BR_KONZUMACIJA_U_LISTI & " " & InObj.Konzumacije_DView.Count)

            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

            ' The table with its ruled header is emitted only for a non-empty view, so an empty
            ' result produces no lines at all between the rules.
            If InObj.Konzumacije_DView.Count <> 0 Then

                Dim Var_kzz_broj_full As Integer
                Dim Var_kzz_vrijeme As Date
                Dim Var_kzz_iznos As Double

                API_PRINT_NORMAL_Line_Full()
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_BROJ, str_PRINT_GR_HEAD_VRIJEME)
                API_PRINT_NORMAL_Line_Full()

                For i = 0 To InObj.Konzumacije_DView.Count - 1
                    ' Each column value goes through the mod_convert_data_DB_To_APP helpers
                    ' instead of a direct cast, so database nulls and type differences are handled
                    ' in one place.
                    Var_kzz_broj_full = mod_convert_data_DB_To_APP_Get_INTEGER(InObj.Konzumacije_DView(i).Item("kzz_broj_full"))
                    Var_kzz_vrijeme = mod_convert_data_DB_To_APP_Get_DATE(InObj.Konzumacije_DView(i).Item("kzz_vrijeme"))
                    Var_kzz_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Konzumacije_DView(i).Item("kzz_iznos"))
                    ' The integer number is passed where the left text goes, and the time is
                    ' formatted with minutes to match the header, whose left and right headings
                    ' are number and time.
                    API_PRINT_NORMAL_LeftAndRight_Smart(Var_kzz_broj_full, Var_kzz_vrijeme.ToString("dd.MM.yyyy HH:mm"))
                Next

                API_PRINT_NORMAL_Line_Full()

            End If


            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If


            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()
            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' The numeric prefix identifies this routine in the error log; keep it distinct from
            ' the other routines so failures can be told apart.
            mod_log_ErrorFileWrite("430036500" & vbNewLine & ex.ToString)
            ' Closing again in the Catch releases the interface even when printing fails partway,
            ' so the next print can open it.
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try

    End Sub


    ''' <summary>
    ''' Prints how many of each article were used in consumptions over the period, one line per row
    ''' of InObj.Result_DView with the name on the left and the quantity on the right.
    ''' </summary>
    Public Sub MAIN_PRINT_MANAGEMENT_KONZUMACIJE_UTROSAK_ARTIKALA(ByVal InObj As cls_man_KONZUMACIJA_Utrosak_Artikala)

        Try

            StartOption_PRINT_INTERFACE_OPEN()
            API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)

            MAIN_PRINT_HEADER()

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))

            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_UTROSAK_ARTIKALA)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_U_KONZUMACIJAMA)

            API_PRINT_NORMAL_Enter()

            API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
            ' Here the period comes straight from InObj rather than from a nested query object,
            ' unlike the consumption list.
            API_PRINT_BOLD_1_Centered(InObj.var_UseTime_Start.ToString("dd.MM.yyyy") & "-" & InObj.var_UseTime_end.ToString("dd.MM.yyyy"))

            API_PRINT_NORMAL_Enter()

            API_PRINT_NORMAL_Centered(str_PRINT_BR_UNOSA_U_LISTI & " " & InObj.Result_DView.Count)
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

            If InObj.Result_DView.Count <> 0 Then

                Dim Var_Artikl_Naziv As String
                Dim Var_Kolicina As Double
                Dim Var_OsnovnaCijena As Double
                Dim Var_Total As Double


                API_PRINT_NORMAL_Line_Full()
                ' Two trailing spaces are added to the quantity heading and to every quantity
                ' value alike, so the right edges of the heading and the numbers line up the same
                ' distance in from the margin.
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_ARTIKAL, str_PRINT_GR_HEAD_KOLICINA & "  ")
                API_PRINT_NORMAL_Line_Full()

                ' Rows print in the order of Result_DView, so the sort described by
                ' SortBy_Description must already be applied to the view.
                For i = 0 To InObj.Result_DView.Count - 1
                    Var_Artikl_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Result_DView(i).Item("ar_naziv"))
                    Var_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Result_DView(i).Item("Kolicina"))

                    Var_OsnovnaCijena = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Result_DView(i).Item("kzs_cijena"))
                    Var_Total = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Result_DView(i).Item("Total"))

                    ' The format "####,##0.00" keeps at least one integer digit and exactly two
                    ' decimals with group separators from the current culture, e.g. 1234.5 prints
                    ' as 1,234.50 under a comma-grouping culture and 0.333 as 0.33.
                    API_PRINT_NORMAL_LeftAndRight_Smart(Var_Artikl_Naziv, Var_Kolicina.ToString("####,##0.00") & "  ")
                Next

                API_PRINT_NORMAL_Line_Full()

            End If


            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If


            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()
            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' A routine-specific log code, distinct from the other routines in this file.
            mod_log_ErrorFileWrite("4790780032" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try

    End Sub


    ''' <summary>
    ''' Prints raw-material quantities used in consumptions over the period, reading the name from
    ''' si_ime and the quantity from KOLICINA of each row of InObj.Result_DView.
    ''' </summary>
    Public Sub MAIN_PRINT_MANAGEMENT_KONZUMACIJE_UTROSAK_SIROVINA(ByVal InObj As cls_man_KONZUMACIJA_Utrosak_Sirovina)

        Try

            StartOption_PRINT_INTERFACE_OPEN()
            API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)

            MAIN_PRINT_HEADER()

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))

            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_UTROSAK_SIROVINA)

            API_PRINT_NORMAL_Enter()

            ' The second caption line is separated from the first by a blank line, unlike the
            ' article report, which prints both captions back to back.
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_U_KONZUMACIJAMA)

            API_PRINT_NORMAL_Enter()

            API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
            API_PRINT_BOLD_1_Centered(InObj.var_UseTime_Start.ToString("dd.MM.yyyy") & "-" & InObj.var_UseTime_end.ToString("dd.MM.yyyy"))

            API_PRINT_NORMAL_Enter()

            API_PRINT_NORMAL_Centered(str_PRINT_BR_UNOSA_U_LISTI & " " & InObj.Result_DView.Count)
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

            If InObj.Result_DView.Count <> 0 Then

                Dim Var_Sirovina_Naziv As String
                Dim Var_Kolicina As Double

                API_PRINT_NORMAL_Line_Full()
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_SIROVINA, str_PRINT_GR_HEAD_KOLICINA)
                API_PRINT_NORMAL_Line_Full()

                For i = 0 To InObj.Result_DView.Count - 1
                    Var_Sirovina_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(InObj.Result_DView(i).Item("si_ime"))
                    Var_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.Result_DView(i).Item("KOLICINA"))
                    ' No trailing padding is added here, so the quantities align flush with the
                    ' right-hand heading as printed by API_PRINT_NORMAL_LeftAndRight_Smart.
                    API_PRINT_NORMAL_LeftAndRight_Smart(Var_Sirovina_Naziv, Var_Kolicina.ToString("####,##0.00"))
                Next

                API_PRINT_NORMAL_Line_Full()

            End If

            ' This extra blank line comes before the optional footer, so this report ends one line
            ' lower than the other two management reports.
            API_PRINT_NORMAL_Enter()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()
            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            mod_log_ErrorFileWrite("4389000032" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try

    End Sub

#End Region

#Region "SKLADISTE - PRIMKE"


    ''' <summary>
    ''' Prints a single receipt document: identifiers and dates, supplier block, a three-column
    ''' table of raw materials with quantity and line total, then the document amounts with any
    ''' offsets.
    ''' </summary>
    Public Sub MAIN_PRINT_SKLADISTE_PRIMKA(ByVal InObj As cls_sklad_PRIMKA_MAIN_Item)

        Try

            Dim Var_Sirovina_Naziv As String
            Dim Var_Kolicina_1 As Double
            Dim Var_iznos_Nabavljena_Cijena_netto As Double
            Dim Var_Osnovica As Double
            Dim Var_pdv As Double
            Dim Var_ukupno As Double
            Dim i As Integer = 0

            StartOption_PRINT_INTERFACE_OPEN()
            API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)

            MAIN_PRINT_HEADER()

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_PRIMKA)
            API_PRINT_NORMAL(str_PRINT_BROJ_PRIMKE & " " & InObj.Broj)
            API_PRINT_NORMAL(str_PRINT_SIST_BROJ & " " & InObj.RedniBrojUSistemu)

            ' A Date that was never set holds year 1, so checking Year <> 1 skips each date that
            ' has no value instead of printing a meaningless date.
            If InObj.Time.Year <> 1 Then API_PRINT_NORMAL(str_PRINT_NADNEVAK & " " & InObj.Time.ToString("dd.MM.yyyy"))
            If InObj.Time_Knjizenja.Year <> 1 Then API_PRINT_NORMAL(str_PRINT_VRIJEME_KNJIZENJA & " " & InObj.Time_Knjizenja.ToString("dd.MM.yyyy"))
            If InObj.Time_Dospijece.Year <> 1 Then API_PRINT_NORMAL(str_PRINT_VRIJEME_DOSPIJECA & " " & InObj.Time_Dospijece.ToString("dd.MM.yyyy"))

            ' The supplier block is right-aligned; the name is always printed, while each of the
            ' following fields appears only when it is non-empty.
            API_PRINT_NORMAL_RightAlign(str_PRINT_DOBAVLJAC)
            API_PRINT_NORMAL_RightAlign(InObj.Dobavljac.Naziv)

            If InObj.Dobavljac.Adresa <> "" Then API_PRINT_NORMAL_RightAlign(InObj.Dobavljac.Adresa)
            If InObj.Dobavljac.Mjesto <> "" Then API_PRINT_NORMAL_RightAlign(InObj.Dobavljac.Mjesto)
            If InObj.Dobavljac.Drzava <> "" Then API_PRINT_NORMAL_RightAlign(InObj.Dobavljac.Drzava)

            If InObj.Dobavljac.MB <> "" Then API_PRINT_NORMAL_RightAlign(str_PRINT_MB & " " & InObj.Dobavljac.MB)
            If InObj.Dobavljac.OIB <> "" Then API_PRINT_NORMAL_RightAlign(str_PRINT_OIB & " " & InObj.Dobavljac.OIB)
            If InObj.Dobavljac.PorezniBroj <> "" Then API_PRINT_NORMAL_RightAlign(InObj.Dobavljac.PorezniBroj)

            If InObj.Dobavljac.Zabiljeska <> "" Then API_PRINT_NORMAL_RightAlign(InObj.Dobavljac.Zabiljeska)
            ' The total discount line appears only when the discount is nonzero.
            If InObj.Iznos_Count_Rabat <> 0 Then API_PRINT_NORMAL(str_PRINT_UKUPNI_RABAT & " " & InObj.Iznos_Count_Rabat.ToString("####,##0.00"))

            API_PRINT_NORMAL_Centered(str_PRINT_BR_SIROVINA_U_LISTI & " " & InObj.SirovineList_DView.Count)
            API_PRINT_NORMAL_Centered(InObj.SortBy_Description)

            If InObj.SirovineList_DView.Count <> 0 Then

                API_PRINT_NORMAL_Line_Full()
                API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_SIROVINA, str_PRINT_GR_HEAD_KOL, str_PRINT_GR_HEAD_UKUPNO)
                API_PRINT_NORMAL_Line_Full()

                For i = 0 To InObj.SirovineList_DView.Count - 1

                    Var_Sirovina_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(InObj.SirovineList_DView.Item(i).Item("si_ime"))
                    ' The net unit price, base and VAT of each line are read per row as well,
                    ' though only name, quantity and line total are printed in the table.
                    Var_iznos_Nabavljena_Cijena_netto = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView.Item(i).Item("ps_added_jed_nab_cijena_neto"))
                    Var_Kolicina_1 = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView.Item(i).Item("ps_si_nabavljena_kolicina"))
                    Var_Osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView.Item(i).Item("ps_tot_osnovica"))
                    Var_pdv = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView.Item(i).Item("ps_tot_pdv"))
                    Var_ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(InObj.SirovineList_DView.Item(i).Item("ps_tot_ukupno"))
                    ' Quantity uses four decimals against two for the total, e.g. a quantity of
                    ' 2.5 prints as 2.5000 next to a total such as 12.40.
                    API_PRINT_NORMAL_3_Columns(Var_Sirovina_Naziv, Var_Kolicina_1.ToString("####,##0.0000"), Var_ukupno.ToString("####,##0.00"))

                Next

                API_PRINT_NORMAL_Line_Full()

            End If

            API_PRINT_NORMAL_Enter()

            ' The return-fee block appears only for a nonzero fee, and its offset detail is
            ' checked only inside it, so an offset without a fee is never printed.
            If InObj.Iznos_PovratnaNaknada <> 0 Then
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POVRATNA_NAKNADA, InObj.Iznos_PovratnaNaknada.ToString("####,##0.00"))
                ' Offset details print as the counted amount followed by the offset in
                ' parentheses, indented seven spaces; e.g. count 99.98 and offset 0.02 give "
                ' 99.98 (0.02)".
                If InObj.Iznos_Offset_PovratnaNaknada <> 0 Then API_PRINT_NORMAL("       " & InObj.Iznos_Count_PovratnaNaknada.ToString("####,##0.00") & " (" & InObj.Iznos_Offset_PovratnaNaknada.ToString("####,##0.00") & ")")
            End If

            ' Base and VAT are always printed, even when zero; their offset lines follow only when
            ' the offset is nonzero.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, InObj.Iznos_Netto.ToString("####,##0.00"))
            If InObj.Iznos_Offset_Netto <> 0 Then API_PRINT_NORMAL("       " & InObj.Iznos_Count_Netto.ToString("####,##0.00") & " (" & InObj.Iznos_Offset_Netto.ToString("####,##0.00") & ")")

            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, InObj.Iznos_PDV.ToString("####,##0.00"))
            If InObj.Iznos_Offset_PDV <> 0 Then API_PRINT_NORMAL("       " & InObj.Iznos_Count_PDV.ToString("####,##0.00") & " (" & InObj.Iznos_Offset_PDV.ToString("####,##0.00") & ")")


            ' The grand total is the only amount printed in bold, with its own offset line beneath
            ' when that offset is nonzero.
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, InObj.Iznos_Total.ToString("####,##0.00"))
            If InObj.Iznos_Offset_Total <> 0 Then API_PRINT_NORMAL("       " & InObj.Iznos_Count_Total.ToString("####,##0.00") & " (" & InObj.Iznos_Offset_Total.ToString("####,##0.00") & ")")

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()
            StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' A routine-specific log code for receipt printing failures.
            mod_log_ErrorFileWrite("476550000" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try

    End Sub

#End Region

End Class
