' Prints two financial reports to a POS receipt printer, one broken down by waiter and payment
' method and one by article group. Both methods follow the same frame: open the print interface,
' reset, then print the optional logo, the header, the optional print time, captions, the period,
' receipt counts, overall totals and a daily cash block, then the report's own breakdowns and tax
' summaries, the optional footer, a feed and a cut, and finally close the interface. They share
' the class's configuration objects, localized caption strings and API_PRINT_ helpers. Every
' API_PRINT_ call must come after StartOption_PRINT_INTERFACE_OPEN, and close is called on both
' the normal and the exception path.
Imports System.Management

Partial Public Class cls_print_PRINTER_POS

    ''' <summary>
    ''' Prints the report held in a cls_izvj_Fin_KONOBARI_PLACANJA: overall totals, turnover per
    ''' waiter, turnover per payment method, a per-waiter payment breakdown, and two tax sections
    ''' that depend on configuration. The data arrives already aggregated in DataTables and
    ''' DataSets, and this method only formats and prints it, reading each column by name.
    ''' </summary>
    Public Sub MAIN_PRINT_IZVJ_FINANCIJSKO_PO_KONOBARIMA_PLACANJA(ByVal in_OBJ As cls_izvj_Fin_KONOBARI_PLACANJA)
        Try
            ' The interface is opened before the reset so that the reset and every later print
            ' command go to an open device. The matching close is the last step of both the Try
            ' and the Catch.
            StartOption_PRINT_INTERFACE_OPEN()
            API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)
            MAIN_PRINT_HEADER()
            ' The time printed is the moment of printing, taken from Now, not the end of the
            ' report period. It uses day.month.year and a 24-hour hours:minutes format.
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            'TIP IZVJESCA
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANCIJSKO_IZVJESCE_MAIN)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANC_KONOBAR)
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANC_PLACANJE)
            ' DNEVNO prints one bold date. PERIOD prints a bold caption and a date range. VRIJEME
            ' prints the range with hours and minutes in normal weight. Any other enum value
            ' prints no period line at all.
            Select Case in_OBJ.enum_PeriodType
                Case Enum_Period_Type.DNEVNO
                    API_PRINT_BOLD_1_Centered(str_PRINT_ZaDan & " " & in_OBJ.SelectedDay.ToString("dd.MM.yyyy")) 'LOC:TEXT
                Case Enum_Period_Type.PERIOD
                    API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod) 'LOC:TEXT
                    API_PRINT_BOLD_1_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy")) 'LOC:TEXT
                Case Enum_Period_Type.VRIJEME
                    API_PRINT_NORMAL_Centered(str_PRINT_ZaPeriod) 'LOC:TEXT
                    API_PRINT_NORMAL_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & "-" & in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy HH:mm")) 'LOC:TEXT
            End Select
            ' The shift name is printed in bold between blank lines only when it is not an empty
            ' string. The article-group report has no such block.
            If in_OBJ.Smjena_Naziv <> "" Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_BOLD_1_Centered(in_OBJ.Smjena_Naziv)
                API_PRINT_NORMAL_Enter()
            End If
            API_PRINT_NORMAL_Enter()
            ' Receipt count, first receipt and last receipt are passed to the left/right helper as
            ' they come from the report object, without number formatting.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPAN_BROJ_RACUNA, in_OBJ.UkupanBrojRacuna) 'LOC:TEXT
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POCETNI_RACUN, in_OBJ.PocetniRacunFull) 'LOC:TEXT
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_ZAVRSNI_RACUN, in_OBJ.ZavrsniRacunFull) 'LOC:TEXT
            'PROMET PO PLACAJNIMA
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_SVIM_PLACANJIMA) 'LOC:TEXT
            API_PRINT_NORMAL_Enter()
            ' Every amount uses the pattern ####,##0.00, so 1234.5 prints as 1,234.50 and 0 prints
            ' as 0.00. The separators follow the current culture.
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, in_OBJ.tot_OSNOVICA.ToString("####,##0.00"))
            ' Config_SHOW_POREZI hides only the PDV line here. The PNP line below is printed
            ' either way.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, in_OBJ.tot_PDV.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, in_OBJ.tot_PNP.ToString("####,##0.00"))
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, in_OBJ.tot_TOTAL.ToString("####,##0.00"))
            ' The cash-in-drawer block, showing the daily deposit and the total in the register,
            ' appears only for a single-day (DNEVNO) report.
            If in_OBJ.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_STANJE_GOTOVINE_U_BLAGAJNI)  'LOC: TXT
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POLOG_GOTOVINE, in_OBJ.DnevniPolog.ToString("####,##0.00")) 'LOC:TEXT
                API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO_U_KASI, in_OBJ.UkupnoUKasi.ToString("####,##0.00")) 'LOC:TEXT
            End If

            API_PRINT_NORMAL_Enter() 'LOC:TEXT
            API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_KONOBARIMA) 'LOC:TEXT

            'PROMET PO RADNIKU
            Dim i As Integer, j As Integer

            ' The waiter heading above is always printed. Rows follow only when the waiter table
            ' has any, one line per row with the name on the left and the total on the right.
            If in_OBJ.Promet_PO_KONOBARIMA_RAW_DTable.Rows.Count <> 0 Then '0
                API_PRINT_NORMAL_Enter()
                'GLAVNI LOOP
                Dim len As Double = in_OBJ.Promet_PO_KONOBARIMA_RAW_DTable.Rows.Count
                For i = 0 To (len - 1) Step 1
                    ' The table must have TOTAL and kn_name columns. A missing column throws, and
                    ' the Catch then aborts the rest of the print.
                    Dim value_total As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.Promet_PO_KONOBARIMA_RAW_DTable.Rows(i).Item("TOTAL"))
                    Dim lst_kn_name2 As String = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.Promet_PO_KONOBARIMA_RAW_DTable.Rows(i).Item("kn_name"))
                    API_PRINT_NORMAL_LeftAndRight_Smart(lst_kn_name2, value_total.ToString("####,##0.00"))
                Next
            End If

            ' The payment-method section, with its heading, is skipped entirely when the details
            ' table is empty. Each row prints np_name against its TOTAL.
            If in_OBJ.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count <> 0 Then '0
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_VRSTAMA_PLACANJA) 'LOC:TXT
                API_PRINT_NORMAL_Enter()

                Dim i3 As Integer
                Dim len3 As Integer = in_OBJ.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count
                For i3 = 0 To (len3 - 1) Step 1
                    Dim value_total As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(i3).Item("TOTAL"))
                    Dim lst_np_name2 As String = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.PoVrstamaPlacanjaObj.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(i3).Item("np_name"))
                    API_PRINT_NORMAL_LeftAndRight_Smart(lst_np_name2, value_total.ToString("####,##0.00"))
                Next
            End If

            Dim DSET_FIN_KONOBARI_PLACANJI As DataSet
            ' An index of 0 selects the DETAILS dataset, and any other value selects the SYSTEM
            ' dataset. Both must follow the same layout, because the loop below reads them the
            ' same way.
            If varConfig_PRINT_OPTIONS.Config_FIN_KONOBARI_PLACANJA_INDEX = 0 Then
                DSET_FIN_KONOBARI_PLACANJI = in_OBJ.Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_DSet
            Else
                DSET_FIN_KONOBARI_PLACANJI = in_OBJ.Promet_PO_KONOBARIMA_PLACANJIMA_SYSTEM_DSet
            End If

            'Detalji
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_KONOBARIMA_I_PLACANJIMA) 'LOC:TXT
            ' The heading above prints unconditionally. The per-waiter blocks print only when the
            ' raw waiter table has rows, whatever the chosen dataset contains.
            If in_OBJ.Promet_PO_KONOBARIMA_RAW_DTable.Rows.Count <> 0 Then '0
                ' Each table in the dataset becomes one block. Its TableName is a bold heading
                ' paired with a group total, and each of its rows becomes a name/amount line.
                For i = 0 To (DSET_FIN_KONOBARI_PLACANJI.Tables.Count - 1) Step 1
                    Dim RekapTable As DataTable = DSET_FIN_KONOBARI_PLACANJI.Tables(i)
                    Dim RekapGrupaName As String = DSET_FIN_KONOBARI_PLACANJI.Tables(i).TableName 'SAMO UZEMI NASLOV
                    ' The group total is stored in the table's Namespace string and converted
                    ' implicitly to Double. A non-numeric value raises an exception that ends the
                    ' print through the Catch.
                    Dim RekapGrupaTotal As Double = DSET_FIN_KONOBARI_PLACANJI.Tables(i).Namespace

                    API_PRINT_NORMAL_Enter() 'LOC:TXT        
                    API_PRINT_BOLD_1_LeftAndRight_Smart(RekapGrupaName, RekapGrupaTotal.ToString("####,##0.00"))
                    Dim len3 As Integer = RekapTable.Rows.Count
                    For j = 0 To (len3 - 1) Step 1
                        ' Rows in these tables are read by the np_name and TOTAL columns.
                        Dim art_name As String = mod_convert_data_DB_To_APP_Get_TEXT(RekapTable.Rows(j).Item("np_name"))
                        Dim art_value As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(RekapTable.Rows(j).Item("TOTAL"))
                        API_PRINT_NORMAL_LeftAndRight_Smart(art_name, art_value.ToString("####,##0.00"))
                    Next
                Next
            End If


            ' The tax recapitulation prints two lines per tax row. The first holds the combined
            ' tax name and the base, and the second holds PDV, PNP and total right-aligned. The
            ' two header lines mirror that layout.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then

                If in_OBJ.RekapitulacijaPoreza_RAW_DTable.Rows.Count <> 0 Then '0
                    API_PRINT_NORMAL_Enter() 'LOC:TEXT
                    API_PRINT_NORMAL_Centered(str_PRINT_REKAPITULACIJA_POREZA) 'LOC:TXT
                    API_PRINT_NORMAL_Line_Full()
                    API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)
                    API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)
                    API_PRINT_NORMAL_Line_Full()

                    Dim value1 As Double
                    Dim value2 As Double
                    Dim value3 As Double
                    Dim val_TOTAL As Double
                    Dim str_pdv As String
                    Dim str_pnp As String
                    Dim porez_name As String

                    Dim i3 As Integer
                    Dim len3 As Integer = in_OBJ.RekapitulacijaPoreza_RAW_DTable.Rows.Count
                    For i3 = 0 To (len3 - 1) Step 1

                        ' PDV, PNP, OSNOVICA and TOTAL are read as numbers. The two tax names are
                        ' merged by TXT_FORMAT_GetCombinedPorezName into the label printed on the
                        ' first line.
                        value1 = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_RAW_DTable.Rows(i3).Item("PDV"))
                        value2 = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_RAW_DTable.Rows(i3).Item("PNP"))
                        value3 = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_RAW_DTable.Rows(i3).Item("OSNOVICA"))
                        val_TOTAL = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_RAW_DTable.Rows(i3).Item("TOTAL"))
                        str_pdv = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_RAW_DTable.Rows(i3).Item("gpdv_name"))
                        str_pnp = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_RAW_DTable.Rows(i3).Item("gpnp_name"))
                        porez_name = TXT_FORMAT_GetCombinedPorezName(str_pdv, str_pnp)

                        API_PRINT_NORMAL_LeftAndRight_Smart(porez_name, value3.ToString("####,##0.00"))
                        API_PRINT_NORMAL_3_Columns_RightAlign(value1.ToString("####,##0.00"), value2.ToString("####,##0.00"), val_TOTAL.ToString("####,##0.00"))
                    Next

                End If
            End If
            'UKUPNO PO POREZIMA
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                ' The totals-per-tax section prints three columns per row: name, base (osnovica)
                ' and tax (porez). Like the recapitulation, it is hidden when Config_SHOW_POREZI
                ' is off or the table is empty.
                If in_OBJ.RekapitulacijaPoreza_UKUPNO_DTable.Rows.Count <> 0 Then '0
                    API_PRINT_NORMAL_Enter() 'LOC:TEXT
                    API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_POREZIMA) 'LOC:TXT

                    API_PRINT_NORMAL_Line_Full() 'LOC:TXT
                    API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_POREZ) 'LOC:TXT
                    API_PRINT_NORMAL_Line_Full() 'LOC:TXT

                    Dim cat_name As String
                    Dim val_base As Double 'osnovica
                    Dim val_tax As Double 'porez

                    Dim i3 As Integer
                    Dim len3 As Integer = in_OBJ.RekapitulacijaPoreza_UKUPNO_DTable.Rows.Count
                    For i3 = 0 To (len3 - 1) Step 1

                        cat_name = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_UKUPNO_DTable.Rows(i3).Item("name"))
                        val_base = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_UKUPNO_DTable.Rows(i3).Item("osnovica"))
                        val_tax = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_UKUPNO_DTable.Rows(i3).Item("porez"))

                        API_PRINT_NORMAL_3_Columns(cat_name, val_base.ToString("####,##0.00"), val_tax.ToString("####,##0.00"))
                    Next

                End If
            End If

            'END BUTTON
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO) 'LOC:TEXT
            End If

            ' The feed advances the paper past the last line before the cut. Both are sent while
            ' the interface is still open.
            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()
            StartOption_PRINT_INTERFACE_CLOSE()
        Catch ex As Exception
            ' On any exception the error is logged under this method's code, followed by the full
            ' exception text. The interface is then closed, but no feed or cut is sent, so output
            ' stops where the failure occurred.
            mod_log_ErrorFileWrite("47446456456" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub
    ''' <summary>
    ''' Prints the report held in a cls_izvj_Fin_GRUPE_ARTIKALA. It uses the same opening, period,
    ''' totals and cash block as the waiter report, minus the shift-name block, then turnover per
    ''' article group and the same two tax sections.
    ''' </summary>
    Public Sub MAIN_PRINT_IZVJ_FINANCIJSKO_PO_GRUPAMA_ARTIKALA(ByVal in_OBJ As cls_izvj_Fin_GRUPE_ARTIKALA)
        Try

            StartOption_PRINT_INTERFACE_OPEN()
            ' Same order as the other report: open, then reset, then content.
            API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO = True Then API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)


            MAIN_PRINT_HEADER()

            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA = True Then API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))

            'TIP IZVJESCA
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANCIJSKO_IZVJESCE_MAIN) 'LOC:TXT
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANC_PO_GRUPAMA_ARTIKALA_1) 'LOC:TXT
            API_PRINT_BOLD_2_Centered(str_PRINT_Caption_FINANC_PO_GRUPAMA_ARTIKALA_2) 'LOC:TXT
            ' Period selection works exactly as in the waiter report. An unrecognized enum value
            ' prints no period line.
            Select Case in_OBJ.enum_PeriodType
                Case Enum_Period_Type.DNEVNO
                    API_PRINT_BOLD_1_Centered(str_PRINT_ZaDan & " " & in_OBJ.SelectedDay.ToString("dd.MM.yyyy")) 'LOC:TEXT
                Case Enum_Period_Type.PERIOD
                    API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod) 'LOC:TEXT
                    API_PRINT_BOLD_1_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy") & "-" & in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy")) 'LOC:TEXT
                Case Enum_Period_Type.VRIJEME
                    API_PRINT_NORMAL_Centered(str_PRINT_ZaPeriod) 'LOC:TEXT
                    API_PRINT_NORMAL_Centered(in_OBJ.SelectedDay_Start.ToString("dd.MM.yyyy HH:mm") & "-" & in_OBJ.SelectedDay_End.ToString("dd.MM.yyyy HH:mm")) 'LOC:TEXT
            End Select

            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_UKUPAN_BROJ_RACUNA, in_OBJ.UkupanBrojRacuna) 'LOC:TEXT
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POCETNI_RACUN, in_OBJ.PocetniRacunFull) 'LOC:TEXT
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_ZAVRSNI_RACUN, in_OBJ.ZavrsniRacunFull) 'LOC:TEXT

            'PROMET PO PLACAJNIMA
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_SVIM_PLACANJIMA) 'LOC:TEXT
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, in_OBJ.tot_OSNOVICA.ToString("####,##0.00"))
            ' As above, only the PDV line depends on Config_SHOW_POREZI, and PNP always prints.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, in_OBJ.tot_PDV.ToString("####,##0.00"))
            API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, in_OBJ.tot_PNP.ToString("####,##0.00"))    'LOC:TEXT
            API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, in_OBJ.tot_TOTAL.ToString("####,##0.00"))
            ' The daily cash block again appears only for DNEVNO.
            If in_OBJ.enum_PeriodType = Enum_Period_Type.DNEVNO Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_STANJE_GOTOVINE_U_BLAGAJNI)  'LOC: TXT
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_POLOG_GOTOVINE, in_OBJ.DnevniPolog.ToString("####,##0.00")) 'LOC:TEXT
                API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO_U_KASI, in_OBJ.UkupnoUKasi.ToString("####,##0.00"))     'LOC:TEXT
            End If

            'PROMET PO GRUPAMA
            API_PRINT_NORMAL_Enter()
            API_PRINT_NORMAL_Centered(str_PRINT_PROMET_PO_GRUPAMA_ARTIKALA) 'LOC:TEXT
            'PROMET PO GRUPAMA ARTIKALA
            Dim i As Integer
            ' The group heading above always prints. One line per row follows, read from the
            ' GRUPA_ARTIKALA and TOTAL columns, and an empty table leaves only the heading.
            If in_OBJ.Promet_Po_GRUPAMA_ARTIKALA_DTable.Rows.Count <> 0 Then '0
                API_PRINT_NORMAL_Enter()
                'GLAVNI LOOP
                Dim len As Integer = in_OBJ.Promet_Po_GRUPAMA_ARTIKALA_DTable.Rows.Count
                For i = 0 To (len - 1) Step 1
                    Dim value_total As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.Promet_Po_GRUPAMA_ARTIKALA_DTable.Rows(i).Item("TOTAL"))
                    Dim lst_gr_name As String = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.Promet_Po_GRUPAMA_ARTIKALA_DTable.Rows(i).Item("GRUPA_ARTIKALA"))
                    API_PRINT_NORMAL_LeftAndRight_Smart(lst_gr_name, value_total.ToString("####,##0.00"))
                Next
            End If

            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then

                ' The recapitulation layout is identical to the waiter report, but reads
                ' RekapitulacijaPoreza_DTable with the same PDV, PNP, OSNOVICA, TOTAL, gpdv_name
                ' and gpnp_name columns.
                If in_OBJ.RekapitulacijaPoreza_DTable.Rows.Count <> 0 Then '0
                    API_PRINT_NORMAL_Enter() 'LOC:TEXT
                    API_PRINT_NORMAL_Centered(str_PRINT_REKAPITULACIJA_POREZA) 'LOC:TXT
                    API_PRINT_NORMAL_Line_Full()
                    API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)
                    API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)
                    API_PRINT_NORMAL_Line_Full()

                    Dim value1 As Double
                    Dim value2 As Double
                    Dim value3 As Double
                    Dim val_TOTAL As Double
                    Dim str_pdv As String
                    Dim str_pnp As String
                    Dim porez_name As String

                    Dim i3 As Integer
                    Dim len3 As Integer = in_OBJ.RekapitulacijaPoreza_DTable.Rows.Count
                    For i3 = 0 To (len3 - 1) Step 1

                        value1 = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(i3).Item("PDV"))
                        value2 = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(i3).Item("PNP"))
                        value3 = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(i3).Item("OSNOVICA"))
                        val_TOTAL = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_DTable.Rows(i3).Item("TOTAL"))
                        str_pdv = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_DTable.Rows(i3).Item("gpdv_name"))
                        str_pnp = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_DTable.Rows(i3).Item("gpnp_name"))
                        porez_name = TXT_FORMAT_GetCombinedPorezName(str_pdv, str_pnp)

                        API_PRINT_NORMAL_LeftAndRight_Smart(porez_name, value3.ToString("####,##0.00"))
                        API_PRINT_NORMAL_3_Columns_RightAlign(value1.ToString("####,##0.00"), value2.ToString("####,##0.00"), val_TOTAL.ToString("####,##0.00"))
                    Next

                End If
            End If
            'UKUPNO PO POREZIMA
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI = True Then
                ' This section reads a DataView, not a table. Both the count and the row order
                ' come from the view, so any sort or row filter set on it decides which tax rows
                ' print and in what sequence.
                If in_OBJ.RekapitulacijaPoreza_UKUPNO_DView.Count <> 0 Then '0
                    API_PRINT_NORMAL_Enter() 'LOC:TEXT
                    API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_POREZIMA) 'LOC:TXT

                    API_PRINT_NORMAL_Line_Full() 'LOC:TXT
                    API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_POREZ) 'LOC:TXT
                    API_PRINT_NORMAL_Line_Full() 'LOC:TXT

                    Dim cat_name As String
                    Dim val_base As Double 'osnovica
                    Dim val_tax As Double 'porez

                    Dim i3 As Integer
                    Dim len3 As Integer = in_OBJ.RekapitulacijaPoreza_UKUPNO_DView.Count
                    For i3 = 0 To (len3 - 1) Step 1

                        ' Indexing the view yields a DataRowView, whose columns are read by the
                        ' name, osnovica and porez fields.
                        cat_name = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.RekapitulacijaPoreza_UKUPNO_DView(i3).Item("name"))
                        val_base = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_UKUPNO_DView(i3).Item("osnovica"))
                        val_tax = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.RekapitulacijaPoreza_UKUPNO_DView(i3).Item("porez"))

                        API_PRINT_NORMAL_3_Columns(cat_name, val_base.ToString("####,##0.00"), val_tax.ToString("####,##0.00"))
                    Next

                End If
            End If

            'END BUTTON
            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO = True Then
                API_PRINT_NORMAL_Enter()
                API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO) 'LOC:TEXT
            End If

            ' Feed and cut run before the interface is closed, as in the other report.
            API_PRINT_NORMAL_Enter_Feed()
            API_PRINT_REZAC()
            StartOption_PRINT_INTERFACE_CLOSE()
        Catch ex As Exception
            ' A different log code from the waiter report lets the log show which report failed.
            ' The interface is still closed, and no cut is sent.
            mod_log_ErrorFileWrite("474200122" & vbNewLine & ex.ToString)
            StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

End Class
