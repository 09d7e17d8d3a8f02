' Prints a sold-articles-by-group report on the POS printer from a prepared report object whose
' DataSets hold one table per group. After opening and resetting the print interface it writes the
' logo, header, print time, captions, an optional waiter line and the period, then loops over the
' groups and prints each non-empty group's sorted article rows, its totals row and its tax recap.
' Grand totals, an overall tax recap and a per-tax summary follow, all read ready-made from the
' report object rather than summed here. Layout choices come from the shared
' varConfig_PRINT_OPTIONS and varConfig_IZGLED_RACUNA settings, and the interface is closed on
' both the normal and the error path.
Imports BluePOS.mod_CONSTANTS

Partial Public Class cls_print_PRINTER_POS

    ''' <summary>
    ''' In_Obj must already hold its DataSets, views and totals, because this method only reads and
    ''' formats them. Artikli_DSet, Total_Values_DSet and Rekapitulacija_DSet are read at the same
    ''' index, so they are expected to list the groups in the same order.
    ''' </summary>
    Public Sub MAIN_PRINT_IZVJ_MATERIJALNO_PRODANI_ARTIKLI_PO_GRUPAMA(ByVal In_Obj As cls_izvj_Mat_PRODANI_ARTIKLI_Po_Grupama)
        Try

            Dim LoopListIndex As Integer
            Dim K As Integer
            Dim j As Integer

            Dim TableName As String

            Dim Rekapitulacija_DTable As DataTable

            Dim Artikli_DView As DataView

            ' Only Artikli_DSet decides how many groups are printed. The other two sets are read
            ' at these same indexes, and an index past their table count throws, which ends the
            ' printout in the Catch block.
            Dim Table_Count As Integer = In_Obj.Artikli_DSet.Tables.Count
            Dim Artikli_Count As Integer

            Dim var_Artikl_Sifra As Integer = 0
            Dim var_Artikl_Naziv As String = ""

            Dim var_Artikl_Cijena As Double = 0
            Dim var_Artikl_Kolicina As Double = 0
            Dim var_Artikl_Iznos As Double = 0

            Dim var_Artikl_Iznos_Osnovica As Double = 0
            Dim var_Artikl_Iznos_PDV As Double = 0
            Dim var_Artikl_Iznos_PNP As Double = 0
            Dim var_Artikl_Iznos_TOTAL As Double = 0

            Dim RekapP_Osnovica As Double = 0
            Dim RekapP_Porez As Double = 0
            Dim RekapP_PorezPNP As Double = 0
            Dim RekapP_Ukupno As Double = 0

            Dim var_Artikl_PDV As Double = 0
            Dim var_Artikl_PNP As Double = 0

            Dim var_Tax_Combined_Text As String = ""

            Dim var_Porez_PDV_Name As String = ""
            Dim var_Porez_PNP_Name As String = ""

            Dim var_Porez_Combined_Text As String = ""


            ' Opening comes first and the reset follows, so all output below goes through a
            ' freshly reset interface. The Catch block also calls the close, so an exception
            ' midway still ends with the interface being closed.
            Me.StartOption_PRINT_INTERFACE_OPEN()

            Me.API_PRINT_RESET()

            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_IMAGE_LOGO Then

                ' The logo prints only when the config flag is set, and its width and height come
                ' from the same config object.
                Me.API_PRINT_IMAGE(varConfig_COMP_LOGO_BMP, 2, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_WIDTH, varConfig_IZGLED_RACUNA.var_CONFIG_Printer_LOGO_HEIGHT)

            End If

            Me.MAIN_PRINT_HEADER()


            'SHOW DATE AND TIME
            If varConfig_PRINT_OPTIONS.Config_SHOW_VRIJEME_ISPISA Then
                ' The HH:mm pattern gives 24-hour time, and the stamp is taken at print time, not
                ' from the report period.
                Me.API_PRINT_NORMAL_Centered(str_PRINT_VRIJEME_ISPISA & " " & Now.ToString("dd.MM.yyyy HH:mm"))
            End If

            Me.API_PRINT_BOLD_2_Centered(str_PRINT_Caption_PRODAJA_ARTIKALA_PO_GRUPAMA_1)
            Me.API_PRINT_BOLD_2_Centered(str_PRINT_Caption_PRODAJA_ARTIKALA_PO_GRUPAMA_2)

            ' A Konobar_ID of -1 skips the waiter line, so the report then covers no single waiter
            ' by name.
            If In_Obj.Konobar_ID <> -1 Then
                Me.API_PRINT_NORMAL_Centered(str_PRINT_KONOBAR & In_Obj.Konobar_Name)
            End If

            ' Each period type prints its own line format. Any enum value other than these three
            ' prints no period line at all.
            Select Case In_Obj.enum_PeriodType

                Case Enum_Period_Type.DNEVNO

                    Me.API_PRINT_BOLD_1_Centered(str_PRINT_ZaDan & " " & In_Obj.SelDate.ToString("dd.MM.yyyy"))

                Case Enum_Period_Type.PERIOD

                    Me.API_PRINT_BOLD_1_Centered(str_PRINT_ZaPeriod)
                    Me.API_PRINT_BOLD_1_Centered(In_Obj.SelDate_Start.ToString("dd.MM.yyyy") & "-" & In_Obj.SelDate_End.ToString("dd.MM.yyyy"))

                Case Enum_Period_Type.VRIJEME

                    ' A time-bounded range adds a blank line first and prints in normal weight
                    ' with HH:mm on both ends, because the dates alone would not show the cut-off
                    ' times.
                    Me.API_PRINT_NORMAL_Enter()

                    Me.API_PRINT_NORMAL_Centered(str_PRINT_ZaPeriod)
                    Me.API_PRINT_NORMAL_Centered(In_Obj.SelDate_Start.ToString("dd.MM.yyyy HH:mm") & "-" & In_Obj.SelDate_End.ToString("dd.MM.yyyy HH:mm"))

            End Select

            ' This count comes from Orig_Artikli_DView, not from the per-group tables, and each
            ' group later prints its own count from its own view.
            Me.API_PRINT_NORMAL_Centered(str_PRINT_BR_ARTIKALA_U_LISTI & " " & In_Obj.Orig_Artikli_DView.Count)
            Me.API_PRINT_NORMAL_Centered(In_Obj.SortBy_Description)


            Me.API_PRINT_NORMAL_Enter()


            ' Each iteration prints one whole group: a heading, column headers, article rows,
            ' totals and tax recap, in that order.
            For LoopListIndex = 0 To Table_Count - 1
                Artikli_DView = In_Obj.Artikli_DSet.Tables(LoopListIndex).DefaultView

                ' Quantity is the only column sorted descending, so the best sellers come first.
                ' For example, SortBy_ColumnName "ar_naziv" gives Sort = "ar_naziv" (ascending),
                ' while "Kolicina" gives "Kolicina DESC". Setting Sort on DefaultView changes the
                ' view held by the table itself, so the order persists on In_Obj after printing.
                If In_Obj.SortBy_ColumnName = "Kolicina" Then
                    Artikli_DView.Sort = In_Obj.SortBy_ColumnName & " DESC"
                Else
                    Artikli_DView.Sort = In_Obj.SortBy_ColumnName
                End If


                ' The count is taken after sorting from the view, so any RowFilter already on the
                ' DefaultView is reflected here.
                Artikli_Count = Artikli_DView.Count

                ' An empty group is skipped entirely. It gets no heading and no totals, and it is
                ' never checked for a tax recap.
                If Artikli_Count = 0 Then
                    Continue For
                End If

                TableName = In_Obj.Artikli_DSet.Tables(LoopListIndex).TableName

                Me.API_PRINT_NORMAL_Enter()
                Me.API_PRINT_BOLD_1_Centered(TableName)
                Me.API_PRINT_NORMAL_Centered(str_PRINT_BR_ARTIKALA_U_LISTI & " " & Artikli_Count)


                Me.API_PRINT_NORMAL_Line_Full()

                ' The header layout has to follow the same two flags as the row layout below;
                ' otherwise the captions would not line up with the values. Two-line mode puts
                ' name and quantity on the first line, then price and amount indented by three
                ' spaces.
                If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_2_LINIJE Then
                    If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA Then
                        Me.API_PRINT_NORMAL_LeftAndRight(str_PRINT_GR_HEAD_SIFRA & "-" & str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_KOL)
                        Me.API_PRINT_NORMAL_LeftAndRight("   " & str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_IZNOS & "   ")
                    Else
                        Me.API_PRINT_NORMAL_LeftAndRight(str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_KOL)
                        Me.API_PRINT_NORMAL_LeftAndRight("   " & str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_IZNOS & "   ")
                    End If
                Else

                    If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA Then
                        Me.API_PRINT_NORMAL_4_Columns(str_PRINT_GR_HEAD_SIFRA & "-" & str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_KOL, str_PRINT_GR_HEAD_IZNOS)
                    Else
                        Me.API_PRINT_NORMAL_4_Columns(str_PRINT_GR_HEAD_NAZIV_ARTIKLA, str_PRINT_GR_HEAD_CIJENA, str_PRINT_GR_HEAD_KOL, str_PRINT_GR_HEAD_IZNOS)

                    End If

                End If


                Me.API_PRINT_NORMAL_Line_Full()


                ' Rows are read through the sorted view by position, so j follows the sort order,
                ' not the table's insertion order.
                For j = 0 To Artikli_Count - 1

                    ' Every cell goes through the mod_convert_data_DB_To_APP_Get_ helpers instead
                    ' of a direct cast, so the conversion of database values into app types is
                    ' decided in one place.
                    var_Artikl_Sifra = mod_convert_data_DB_To_APP_Get_INTEGER(Artikli_DView(j)("ar_sifra"))
                    var_Artikl_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(Artikli_DView(j)("ar_naziv"))

                    var_Artikl_Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(Artikli_DView(j)("ar_cijena"))
                    var_Artikl_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(Artikli_DView(j)("Kolicina"))
                    var_Artikl_Iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(Artikli_DView(j)("TOTAL"))

                    var_Artikl_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(Artikli_DView(j)("PDV"))
                    var_Artikl_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(Artikli_DView(j)("PNP"))
                    var_Tax_Combined_Text = mod_convert_data_DB_To_APP_Get_TEXT(Artikli_DView(j)("gpdv_name"))

                    If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_2_LINIJE Then
                        If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA Then
                            ' The pattern "####,##0.00" always shows two decimals and groups
                            ' thousands using the current culture; for example 1234.5 prints as
                            ' 1,234.50 with an English culture. The three-space padding on the
                            ' second line matches the header so price and amount sit under their
                            ' captions.
                            Me.API_PRINT_NORMAL_LeftAndRight(var_Artikl_Sifra & "-" & var_Artikl_Naziv, var_Artikl_Kolicina.ToString("####,##0.00"))
                            Me.API_PRINT_NORMAL_LeftAndRight("   " & var_Artikl_Cijena.ToString("####,##0.00"), var_Artikl_Iznos.ToString("####,##0.00") & "   ")
                        Else
                            Me.API_PRINT_NORMAL_LeftAndRight(var_Artikl_Naziv, var_Artikl_Kolicina.ToString("####,##0.00"))
                            Me.API_PRINT_NORMAL_LeftAndRight("   " & var_Artikl_Cijena.ToString("####,##0.00"), var_Artikl_Iznos.ToString("####,##0.00") & "   ")
                        End If
                    Else
                        If varConfig_PRINT_OPTIONS.Config_SHOW_MAT_IZVJESTAJ_SIFRA_ARTIKALA Then
                            Me.API_PRINT_NORMAL_4_Columns(var_Artikl_Sifra & "-" & var_Artikl_Naziv, var_Artikl_Cijena.ToString("####,##0.00"), var_Artikl_Kolicina.ToString("####,##0.00"), var_Artikl_Iznos.ToString("####,##0.00"))
                        Else
                            Me.API_PRINT_NORMAL_4_Columns(var_Artikl_Naziv, var_Artikl_Cijena.ToString("####,##0.00"), var_Artikl_Kolicina.ToString("####,##0.00"), var_Artikl_Iznos.ToString("####,##0.00"))
                        End If
                    End If


                Next

                Me.API_PRINT_NORMAL_Line_Full()

                ' Only the first row of the group's totals table is read; further rows are
                ' ignored. A Nothing table or an empty one prints no totals block for that group.
                If In_Obj.Total_Values_DSet.Tables(LoopListIndex) IsNot Nothing Then
                    If In_Obj.Total_Values_DSet.Tables(LoopListIndex).Rows.Count <> 0 Then

                        var_Artikl_Iznos_Osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.Total_Values_DSet.Tables(LoopListIndex).Rows(0)("TOT_OSNOVICA"))
                        var_Artikl_Iznos_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.Total_Values_DSet.Tables(LoopListIndex).Rows(0)("TOT_PDV"))
                        var_Artikl_Iznos_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.Total_Values_DSet.Tables(LoopListIndex).Rows(0)("TOT_PNP"))
                        var_Artikl_Iznos_TOTAL = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.Total_Values_DSet.Tables(LoopListIndex).Rows(0)("TOT_UKUPNO"))

                        'On this place exactly, it is important to write Osnovica on left and Total on right - because
                        'Variables like: PDV, PNP etc are on their own
                        Me.API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, var_Artikl_Iznos_Osnovica.ToString("####,##0.00"))
                        ' The PDV line depends on Config_SHOW_POREZI, while the base, PNP and
                        ' total lines are always printed.
                        If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                            Me.API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, var_Artikl_Iznos_PDV.ToString("####,##0.00"))
                        End If

                        Me.API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, var_Artikl_Iznos_PNP.ToString("####,##0.00"))
                        Me.API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, var_Artikl_Iznos_TOTAL.ToString("####,##0.00"))

                    End If
                End If

                '*****************************************************
                'MARK - START - P R I N T     A L L    P O R E Z I
                '*****************************************************

                Rekapitulacija_DTable = In_Obj.Rekapitulacija_DSet.Tables(LoopListIndex)

                ' The per-group recap needs Config_SHOW_POREZI plus a non-Nothing, non-empty
                ' table. Otherwise the group ends right after its totals.
                If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then

                    '**** IF STAVKE NIJEDNA MA - NEMA RECAPA !!! ****
                    If Rekapitulacija_DTable IsNot Nothing Then
                        If Rekapitulacija_DTable.Rows.Count <> 0 Then

                            Me.API_PRINT_NORMAL_Enter()

                            Me.API_PRINT_NORMAL_Centered(str_PRINT_REKAPITULACIJA_POREZA)

                            Me.API_PRINT_NORMAL_Line_Full()

                            Me.API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)
                            Me.API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)

                            Me.API_PRINT_NORMAL_Line_Full()

                            ' Each tax row prints over two lines to match the two-line header
                            ' above: the combined tax name with the base amount, then PDV, PNP and
                            ' TOTAL right-aligned in three columns.
                            For K = 0 To Rekapitulacija_DTable.Rows.Count - 1

                                RekapP_Porez = mod_convert_data_DB_To_APP_Get_DOUBLE(Rekapitulacija_DTable.Rows(K)("PDV"))
                                RekapP_PorezPNP = mod_convert_data_DB_To_APP_Get_DOUBLE(Rekapitulacija_DTable.Rows(K)("PNP"))
                                RekapP_Osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(Rekapitulacija_DTable.Rows(K)("OSNOVICA"))
                                RekapP_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(Rekapitulacija_DTable.Rows(K)("TOTAL"))

                                var_Porez_PDV_Name = mod_convert_data_DB_To_APP_Get_TEXT(Rekapitulacija_DTable.Rows(K)("gpdv_name"))
                                var_Porez_PNP_Name = mod_convert_data_DB_To_APP_Get_TEXT(Rekapitulacija_DTable.Rows(K)("gpnp_name"))

                                ' The PDV and PNP names of the row are merged into one label by
                                ' TXT_FORMAT_GetCombinedPorezName, so a row carrying both taxes
                                ' still gets a single name line.
                                var_Porez_Combined_Text = TXT_FORMAT_GetCombinedPorezName(var_Porez_PDV_Name, var_Porez_PNP_Name)

                                Me.API_PRINT_NORMAL_LeftAndRight_Smart(var_Porez_Combined_Text, RekapP_Osnovica.ToString("####,##0.00"))
                                Me.API_PRINT_NORMAL_3_Columns_RightAlign(RekapP_Porez.ToString("####,##0.00"), RekapP_PorezPNP.ToString("####,##0.00"), RekapP_Ukupno.ToString("####,##0.00"))

                            Next

                            Me.API_PRINT_NORMAL_Line_Full()

                        End If
                    End If

                End If


                '*****************************************************
                'MARK - END - P R I N T     A L L    P O R E Z I
                '*****************************************************

            Next LoopListIndex

            ' Everything below is printed once, after all groups, and does not depend on which
            ' groups were skipped.
            Me.API_PRINT_NORMAL_Enter()

            'MARK - START - PRINT UKUPNE VRIJEDNOASTI OSNOVICA/PDV/PNP/UKUPNO


            Me.API_PRINT_BOLD_2_Centered(str_PRINT_UKUPNE_VRIJEDNOSTI)

            Me.API_PRINT_NORMAL_Enter()

            ' These grand totals come straight from the v__T_O_T_A_L fields of In_Obj. They are
            ' not summed from the per-group blocks above, so they match those blocks only if
            ' In_Obj computed them from the same data. As in each group, only the PDV line is
            ' hidden when taxes are off.
            Me.API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_OSNOVICA, In_Obj.v__T_O_T_A_L__OSNOVICA.ToString("####,##0.00"))
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then
                Me.API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PDV, In_Obj.v__T_O_T_A_L__PDV.ToString("####,##0.00"))
            End If

            Me.API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_PNP, In_Obj.v__T_O_T_A_L__PNP.ToString("####,##0.00"))

            Me.API_PRINT_BOLD_1_LeftAndRight_Smart(str_PRINT_UKUPNO, In_Obj.v__T_O_T_A_L.ToString("####,##0.00"))

            Me.API_PRINT_NORMAL_Enter()

            ' Config_SHOW_POREZI controls both the overall tax recap and the per-tax summary.
            ' Unlike the per-group tables, Orig_Rekapitulacija_TOTAL_DTable is used without a
            ' Nothing check, so it must be set whenever taxes are shown.
            If varConfig_PRINT_OPTIONS.Config_SHOW_POREZI Then

                'MARK - START - PRINT REKAPITULACIJA POREZA TOTAL

                '**** IF STAVKE NIJEDNA MA - NEMA RECAPA !!! ****
                If In_Obj.Orig_Rekapitulacija_TOTAL_DTable.Rows.Count <> 0 Then

                    ' Uses the same two-line header and row layout as the per-group recap so the
                    ' overall block reads the same way.
                    Me.API_PRINT_NORMAL_Centered(str_PRINT_REKAPITULACIJA_POREZA)

                    Me.API_PRINT_NORMAL_Line_Full()

                    Me.API_PRINT_NORMAL_LeftAndRight_Smart(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA)
                    Me.API_PRINT_NORMAL_3_Columns_RightAlign(str_PRINT_GR_HEAD_PDV, str_PRINT_GR_HEAD_PNP, str_PRINT_GR_HEAD_UKUPNO)

                    Me.API_PRINT_NORMAL_Line_Full()

                    For K = 0 To In_Obj.Orig_Rekapitulacija_TOTAL_DTable.Rows.Count - 1

                        RekapP_Porez = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.Orig_Rekapitulacija_TOTAL_DTable.Rows(K)("PDV"))
                        RekapP_PorezPNP = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.Orig_Rekapitulacija_TOTAL_DTable.Rows(K)("PNP"))
                        RekapP_Osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.Orig_Rekapitulacija_TOTAL_DTable.Rows(K)("OSNOVICA"))
                        RekapP_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.Orig_Rekapitulacija_TOTAL_DTable.Rows(K)("TOTAL"))

                        var_Porez_PDV_Name = mod_convert_data_DB_To_APP_Get_TEXT(In_Obj.Orig_Rekapitulacija_TOTAL_DTable.Rows(K)("gpdv_name"))
                        var_Porez_PNP_Name = mod_convert_data_DB_To_APP_Get_TEXT(In_Obj.Orig_Rekapitulacija_TOTAL_DTable.Rows(K)("gpnp_name"))

                        var_Porez_Combined_Text = TXT_FORMAT_GetCombinedPorezName(var_Porez_PDV_Name, var_Porez_PNP_Name)

                        Me.API_PRINT_NORMAL_LeftAndRight_Smart(var_Porez_Combined_Text, RekapP_Osnovica.ToString("####,##0.00"))
                        Me.API_PRINT_NORMAL_3_Columns_RightAlign(RekapP_Porez.ToString("####,##0.00"), RekapP_PorezPNP.ToString("####,##0.00"), RekapP_Ukupno.ToString("####,##0.00"))

                    Next

                    Me.API_PRINT_NORMAL_Line_Full()

                End If


                '*****************************************************
                'MARK - START - P R I N T     U K U P A N    P O R E Z
                '*****************************************************

                If In_Obj.RekapitulacijaPoreza_UKUPNO_DView.Count <> 0 Then

                    ' The per-tax summary reads the view's columns "name", "osnovica" and "porez"
                    ' and prints one three-column line per row, with no closing rule after the
                    ' last row.
                    Me.API_PRINT_NORMAL_Enter()

                    Me.API_PRINT_NORMAL_Centered(str_PRINT_UKUPNO_PO_POREZIMA)

                    Me.API_PRINT_NORMAL_Line_Full()

                    Me.API_PRINT_NORMAL_3_Columns(str_PRINT_GR_HEAD_NAZIV_POREZA, str_PRINT_GR_HEAD_OSNOVICA, str_PRINT_GR_HEAD_POREZ)

                    Me.API_PRINT_NORMAL_Line_Full()

                    Dim ime_Poreza As String
                    Dim iznos_Osnovica As Double
                    Dim iznos_Porez As Double


                    ' The loop follows the order of RekapitulacijaPoreza_UKUPNO_DView, including
                    ' any sort that In_Obj set on it.
                    For m As Integer = 0 To In_Obj.RekapitulacijaPoreza_UKUPNO_DView.Count - 1

                        ime_Poreza = mod_convert_data_DB_To_APP_Get_TEXT(In_Obj.RekapitulacijaPoreza_UKUPNO_DView(m)("name"))
                        iznos_Osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.RekapitulacijaPoreza_UKUPNO_DView(m)("osnovica"))
                        iznos_Porez = mod_convert_data_DB_To_APP_Get_DOUBLE(In_Obj.RekapitulacijaPoreza_UKUPNO_DView(m)("porez"))

                        Me.API_PRINT_NORMAL_3_Columns(ime_Poreza, iznos_Osnovica.ToString("####,##0.00"), iznos_Porez.ToString("####,##0.00"))

                    Next
                End If
            End If

            'MARK - END - P R I N T       U K U P A N    P O R E Z


            If varConfig_IZGLED_RACUNA.var_CONFIG_Printer_SHOW_PLAVO_INFO Then
                ' The footer line is printed only when its config flag is set, after a blank line.
                Me.API_PRINT_NORMAL_Enter()
                Me.API_PRINT_NORMAL_Centered(str_PRINT_FOOTER_PLAVO)
            End If

            ' Paper is fed before API_PRINT_REZAC runs, and the interface is closed only after
            ' both. An exception skips these calls and goes to the Catch block, which only closes
            ' the interface.
            Me.API_PRINT_NORMAL_Enter_Feed()
            Me.API_PRINT_REZAC()
            Me.StartOption_PRINT_INTERFACE_CLOSE()

        Catch ex As Exception
            ' The exception is written to the error log with a fixed code and is not rethrown, so
            ' the caller gets no sign that printing stopped partway. Closing the interface here
            ' keeps it from staying open after a failed print.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4742006124" & vbNewLine & ex.ToString)
            Me.StartOption_PRINT_INTERFACE_CLOSE()
        End Try
    End Sub

End Class
