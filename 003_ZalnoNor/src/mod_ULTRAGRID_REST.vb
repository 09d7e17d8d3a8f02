' Sets which columns of an Infragistics UltraGrid are shown, with what header, format, width and
' alignment. The grid's columns are keyed by field names such as rz_broj_full, rz_iznos and
' rz_fis_jir. The FULL method passes 38 column keys to a shared helper, each with a header string,
' a format string, a width, two alignments and a running number from 0 to 37. The MAIN_0 to MAIN_7
' methods each hide every column of the top band and then unhide and resize their own fixed
' subset. A later preset call therefore replaces the visibility left by an earlier one instead of
' adding to it. The methods share no state besides the grid passed in. Each catches its own
' exceptions and writes them to the error log, so a failing step ends that method without telling
' the caller.
Imports Infragistics.Win.UltraWinGrid

Module mod_ULTRAGRID_REST

    ''' <summary>
    ''' Makes one call per column, in the order of the running last argument, from 0 for
    ''' rz_broj_full to 37 for rz_fis_type. The grid is passed ByRef, but neither this method nor
    ''' the helper call here reassigns it, so only the grid object itself is changed. Header texts
    ''' come from module-level str_GridHeader_ values, so renaming a header means changing that
    ''' value rather than this call.
    ''' </summary>
    Public Sub mod_ultra_grid_racun_SetAppereance_BillList_FULL(ByRef in_UltraGrid_Main As UltraGrid)

        ' If a call throws, for example because the grid has no column with that key, the calls
        ' after it are skipped. The columns already handled keep their new settings, and the grid
        ' is left half configured.
        Try
            ' Only this call and the next one pass HAlign.Left in both alignment arguments. Every
            ' other column from index 2 to 37 passes HAlign.Right twice.
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_broj_full", str_GridHeader_BROJ, "", 140, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            ' The pattern prints day, month and four-digit year separated by dots, then 24-hour
            ' hours, minutes and seconds. The other timestamp columns use the same pattern, except
            ' the tip sending time at index 28, which drops the seconds.
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_vrijeme", str_GridHeader_VRIJEME, "dd.MM.yyyy HH:mm:ss", 140, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "np_name", str_GridHeader_PLACANJE, "", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "kn_name", str_GridHeader_KONOBAR, "", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "st_description", str_GridHeader_STOL, "", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "ks_name", str_GridHeader_KASA, "", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            ' "N2" is the standard .NET numeric format with two decimals and group separators. A
            ' value of 1234.5 shows as 1,234.50 under an en-US culture, and the separators follow
            ' the current culture. The same format is used for rz_pdv, rz_pnp, rz_iznos and
            ' rz_fis_nap_iznos.
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_popust", str_GridHeader_P_PERCENT, "N2", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "tv_ime", str_GridHeader_TVRTKA, "", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)
            ' The first width below the default of 140, at 110. The other narrower columns are
            ' rz_datum_dospijeca at 120 and the last five calls at 60, 70, 80, 80 and 30.
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "tv_oib", str_GridHeader_OIB, "", 110, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "na_ime", str_GridHeader_OSOBA, "", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 9)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_pdv", str_GridHeader_PDV, "N2", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 10)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_pnp", str_GridHeader_PNP, "N2", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 11)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_iznos", str_GridHeader_IZNOS, "N2", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 12)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_napomena", str_GridHeader_NAPOMENA, "", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 13)
            ' A date-only pattern with no time part, unlike rz_vrijeme above, with a width of 120.
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_datum_dospijeca", str_GridHeader_DATUM_DOSPIJECA, "dd.MM.yyyy", 120, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 14)
            ' From here to index 32 the keys start with rz_fis_ and are all plain text columns
            ' with an empty format. The exceptions are the timestamp columns at 25, 26 and 28 and
            ' the amount at 29.
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_fis_uuid", str_GridHeader_FISK_UUID, "", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 15)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_fis_vrijeme_slanja", str_GridHeader_VRIJEME_SLANJA, "dd.MM.yyyy HH:mm:ss", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 16)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_fis_vrijeme_obrade", str_GridHeader_VRIJEME_OBRADE, "dd.MM.yyyy HH:mm:ss", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 17)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_fis_jir", str_GridHeader_JIR_RACUNA, "", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 18)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_fis_paragon_broj", str_GridHeader_PARAGON_BROJ, "", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 19)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_fis_ozn_pos_pros", str_GridHeader_OZN_PP, "", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 20)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_fis_ozn_nap_uredaja", str_GridHeader_OZN_NU, "", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 21)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_fis_zastitni_kod", str_GridHeader_ZASTITNI_KOD, "", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 22)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_fis_naknadna_dostava_str", str_GridHeader_ND, "", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 23)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_fis_storno_sign", str_GridHeader_ST, "", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 24)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_fis_racun_source_broj_full", str_GridHeader_RN_POVEZNICA, "", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 25)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_fis_np", str_GridHeader_NP, "", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 26)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_fis_nap_uuid", str_GridHeader_FISK_NAP_UUID, "", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 27)
            ' Unlike the other timestamps this pattern stops at minutes. A value at 14:07:09
            ' therefore shows as 14:07.
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_fis_nap_vrijeme_slanja", str_GridHeader_NAP_VRIJEME_SLANJA, "dd.MM.yyyy HH:mm", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 28)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_fis_nap_iznos", str_GridHeader_NAP_IZNOS, "N2", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 29)
            ' This is the only upper-case key in the list, so the grid's data source must expose a
            ' column spelled exactly this way. The MAIN_6 preset refers to it with the same
            ' spelling.
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "NP_NAZIV_NAPOJNICA", str_GridHeader_NAP_PLACANJE, "", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 30)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_fis_nap_np", str_GridHeader_NAP_NP, "", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 31)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_fis_nap_fiskalizirano_str", str_GridHeader_FISKALIZIRANO, "", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 32)
            ' The last five calls shrink their widths to 60, 70, 80, 80 and 30. The total for all
            ' 38 columns is 140 × 31 + 110 + 120 + 60 + 70 + 80 + 80 + 30 = 4890.
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_fis2_id", str_GridHeader_FISK_ID, "", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 33)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_fis2_br_narudzbenice", str_GridHeader_NARUDZBENICA, "", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 34)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_fis2_posrednik", str_GridHeader_POSREDNIK, "", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 35)
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_fis2_status_bpos", str_GridHeader_STATUS, "", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 36)
            ' The final running argument is 37, one less than the number of calls. Adding a column
            ' at the end means passing 38 here.
            mod_ultra_grid_SetAppereanceOfColumn(in_UltraGrid_Main, "rz_fis_type", str_GridHeader_F, "", 30, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 37)
        Catch ex As Exception
            ' The exception is not rethrown. The caller continues with whatever state the grid
            ' reached, and only the log file shows the failure, prefixed by this fixed numeric
            ' string and a newline.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8365786" + vbNewLine + ex.ToString)
        End Try

    End Sub

#Region "federal BILL_LIST grid"

    ''' <summary>
    ''' Shows nine columns with a combined width of 160 + 160 + 130 + 90 + 100 + 60 + 80 + 120 + 30
    ''' = 930. It is one of only two presets that also set the grid font.
    ''' </summary>
    Public Sub mod_ultra_grid_racun_SetAppereance_BillList_MAIN_0(ByRef inGrid As Infragistics.Win.UltraWinGrid.UltraGrid)

        Try

            ' Sets the font on the grid itself, not on band 0 only. Presets that skip this line
            ' keep whatever font an earlier call left. After this method, MAIN_1 would still show
            ' Tahoma 9.
            inGrid.Font = New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Regular)

            ' The loop bound is Count - 1, so a band with no columns runs the loop zero times (For
            ' 0 To -1). Only band 0 is touched, and any child bands keep their own visibility.
            Dim i As Integer = 0
            For i = 0 To inGrid.DisplayLayout.Bands(0).Columns.Count - 1
                inGrid.DisplayLayout.Bands(0).Columns(i).Hidden = True
            Next

            ' Unhiding must come after the hide-all loop. Reversed, the loop would hide these
            ' columns again and the grid would show nothing. Any column not named here, including
            ' ones the data source adds later, stays hidden.
            inGrid.DisplayLayout.Bands(0).Columns("rz_broj_full").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_vrijeme").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("kn_name").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("st_description").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_iznos").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("tv_ime").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("tv_oib").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_datum_dospijeca").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_type").Hidden = False

            ' Widths are set directly on each column. They replace whatever width the column had
            ' before, including a width from an earlier preset or the FULL method.
            inGrid.DisplayLayout.Bands(0).Columns("rz_broj_full").Width = 160
            inGrid.DisplayLayout.Bands(0).Columns("rz_vrijeme").Width = 160
            inGrid.DisplayLayout.Bands(0).Columns("tv_ime").Width = 130
            inGrid.DisplayLayout.Bands(0).Columns("tv_oib").Width = 90
            inGrid.DisplayLayout.Bands(0).Columns("kn_name").Width = 100
            inGrid.DisplayLayout.Bands(0).Columns("st_description").Width = 60
            inGrid.DisplayLayout.Bands(0).Columns("rz_iznos").Width = 80
            inGrid.DisplayLayout.Bands(0).Columns("rz_datum_dospijeca").Width = 120
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_type").Width = 30
        Catch ex As Exception
            ' Logs under its own numeric prefix. A missing key at any of the lookups above ends
            ' the method there. For example, if rz_fis_type is absent, the columns before it are
            ' already unhidden but no widths are applied.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("887526" + vbNewLine + ex.ToString)
        End Try

    End Sub

#End Region

#Region "federal BILL_LIST grid"

    ''' <summary>
    ''' Twelve visible columns with a combined width of 120 + 120 + 100 + 110 + 60 + 60 + 100 + 90 +
    ''' 90 + 80 + 100 + 30 = 1060. The font is not set, so it depends on what ran before.
    ''' </summary>
    Public Sub mod_ultra_grid_racun_SetAppereance_BillList_MAIN_1(ByRef inGrid As Infragistics.Win.UltraWinGrid.UltraGrid)

        Try

            Dim i As Integer = 0
            ' Same hide-all pass as every preset. This is what lets presets be applied in any
            ' order without leftovers from the previous view.
            For i = 0 To inGrid.DisplayLayout.Bands(0).Columns.Count - 1
                inGrid.DisplayLayout.Bands(0).Columns(i).Hidden = True
            Next

            ' Adds the payment, register, discount, tax and rz_pnp columns to the set shown by
            ' MAIN_0. It drops st_description and rz_datum_dospijeca.
            inGrid.DisplayLayout.Bands(0).Columns("rz_broj_full").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_vrijeme").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("np_name").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("kn_name").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("ks_name").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_popust").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("tv_ime").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("tv_oib").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_pdv").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_pnp").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_iznos").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_type").Hidden = False


            ' rz_broj_full and rz_vrijeme are set to 120 here, against 160 in MAIN_0. Switching
            ' presets changes widths even for columns that both presets show.
            inGrid.DisplayLayout.Bands(0).Columns("rz_broj_full").Width = 120
            inGrid.DisplayLayout.Bands(0).Columns("rz_vrijeme").Width = 120
            inGrid.DisplayLayout.Bands(0).Columns("np_name").Width = 100
            inGrid.DisplayLayout.Bands(0).Columns("kn_name").Width = 110
            inGrid.DisplayLayout.Bands(0).Columns("ks_name").Width = 60
            inGrid.DisplayLayout.Bands(0).Columns("rz_popust").Width = 60
            inGrid.DisplayLayout.Bands(0).Columns("tv_ime").Width = 100
            inGrid.DisplayLayout.Bands(0).Columns("tv_oib").Width = 90
            inGrid.DisplayLayout.Bands(0).Columns("rz_pdv").Width = 90
            inGrid.DisplayLayout.Bands(0).Columns("rz_pnp").Width = 80
            inGrid.DisplayLayout.Bands(0).Columns("rz_iznos").Width = 100
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_type").Width = 30

        Catch ex As Exception
            ' Logs with the same numeric prefix that MAIN_5 uses, so this prefix alone does not
            ' tell which of the two methods failed.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("812324" + vbNewLine + ex.ToString)
        End Try

    End Sub

#End Region

#Region "federal BILL_LIST grid"

    ''' <summary>
    ''' The smallest preset, with seven visible columns and a combined width of 160 + 160 + 100 +
    ''' 110 + 60 + 100 + 130 = 820. It is the only one that shows rz_napomena.
    ''' </summary>
    Public Sub mod_ultra_grid_racun_SetAppereance_BillList_MAIN_2(ByRef inGrid As Infragistics.Win.UltraWinGrid.UltraGrid)

        Try
            Dim i As Integer = 0
            ' Hides all columns first, as in the other presets, so the seven unhidden below are
            ' the only ones left visible in band 0.
            For i = 0 To inGrid.DisplayLayout.Bands(0).Columns.Count - 1
                inGrid.DisplayLayout.Bands(0).Columns(i).Hidden = True
            Next

            inGrid.DisplayLayout.Bands(0).Columns("rz_broj_full").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_vrijeme").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("np_name").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("kn_name").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("ks_name").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_iznos").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_napomena").Hidden = False

            ' The widest column is rz_napomena at 130, after the two 160 columns. The other widths
            ' repeat those of MAIN_1 for the same keys.
            inGrid.DisplayLayout.Bands(0).Columns("rz_broj_full").Width = 160
            inGrid.DisplayLayout.Bands(0).Columns("rz_vrijeme").Width = 160
            inGrid.DisplayLayout.Bands(0).Columns("np_name").Width = 100
            inGrid.DisplayLayout.Bands(0).Columns("kn_name").Width = 110
            inGrid.DisplayLayout.Bands(0).Columns("ks_name").Width = 60
            inGrid.DisplayLayout.Bands(0).Columns("rz_iznos").Width = 100
            inGrid.DisplayLayout.Bands(0).Columns("rz_napomena").Width = 130

        Catch ex As Exception
            ' Any exception stops the remaining width assignments and is written to the log with
            ' this method's prefix.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8123255" + vbNewLine + ex.ToString)
        End Try

    End Sub

#End Region

#Region "federal BILL_LIST grid"

    ''' <summary>
    ''' Shows bill number, payment, amount and seven rz_fis_ columns, with a combined width of 130 +
    ''' 90 + 80 + 150 + 150 + 260 + 120 + 40 + 40 = 1060. rz_vrijeme is left hidden.
    ''' </summary>
    Public Sub mod_ultra_grid_racun_SetAppereance_BillList_MAIN_3(ByRef inGrid As Infragistics.Win.UltraWinGrid.UltraGrid)

        Try
            Dim i As Integer = 0
            ' Clears visibility across band 0 so that only the ten-minus-one keys below appear.
            ' That is nine columns.
            For i = 0 To inGrid.DisplayLayout.Bands(0).Columns.Count - 1
                inGrid.DisplayLayout.Bands(0).Columns(i).Hidden = True
            Next

            inGrid.DisplayLayout.Bands(0).Columns("rz_broj_full").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("np_name").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_iznos").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_slanja").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_obrade").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_jir").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_paragon_broj").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_naknadna_dostava_str").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_np").Hidden = False

            ' rz_fis_jir gets 260, the largest width set by any preset.
            ' rz_fis_naknadna_dostava_str and rz_fis_np get only 40 each.
            inGrid.DisplayLayout.Bands(0).Columns("rz_broj_full").Width = 130
            inGrid.DisplayLayout.Bands(0).Columns("np_name").Width = 90
            inGrid.DisplayLayout.Bands(0).Columns("rz_iznos").Width = 80
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_slanja").Width = 150
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_obrade").Width = 150
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_jir").Width = 260
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_paragon_broj").Width = 120
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_naknadna_dostava_str").Width = 40
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_np").Width = 40

        Catch ex As Exception
            ' Errors are logged and swallowed. A later preset call still starts from the hide-all
            ' loop, so a half-finished view here does not carry over.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("712324" + vbNewLine + ex.ToString)
        End Try

    End Sub

#End Region

#Region "federal BILL_LIST grid"

    ''' <summary>
    ''' Ten visible columns with a combined width of 100 + 90 + 170 + 180 + 130 + 190 + 40 + 40 +
    ''' 130 + 40 = 1110, the widest total of the presets. Neither the time nor the payment name is
    ''' shown.
    ''' </summary>
    Public Sub mod_ultra_grid_racun_SetAppereance_BillList_MAIN_4(ByRef inGrid As Infragistics.Win.UltraWinGrid.UltraGrid)

        Try
            Dim i As Integer = 0
            ' The same hide-all loop as above. Without it, columns shown by an earlier preset,
            ' such as rz_vrijeme, would stay visible beside these.
            For i = 0 To inGrid.DisplayLayout.Bands(0).Columns.Count - 1
                inGrid.DisplayLayout.Bands(0).Columns(i).Hidden = True
            Next

            ' Shows the rz_fis_ identifiers together with the storno sign and
            ' rz_fis_racun_source_broj_full. This is the only preset that unhides rz_fis_uuid,
            ' rz_fis_zastitni_kod, rz_fis_storno_sign and rz_fis_racun_source_broj_full.
            inGrid.DisplayLayout.Bands(0).Columns("rz_broj_full").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_iznos").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_uuid").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_jir").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_paragon_broj").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_zastitni_kod").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_naknadna_dostava_str").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_storno_sign").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_racun_source_broj_full").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_np").Hidden = False

            ' rz_fis_jir is set to 180 here but 260 in MAIN_3. Code that relies on a column's
            ' width has to know which preset ran last.
            inGrid.DisplayLayout.Bands(0).Columns("rz_broj_full").Width = 100
            inGrid.DisplayLayout.Bands(0).Columns("rz_iznos").Width = 90
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_uuid").Width = 170
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_jir").Width = 180
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_paragon_broj").Width = 130
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_zastitni_kod").Width = 190
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_naknadna_dostava_str").Width = 40
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_storno_sign").Width = 40
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_racun_source_broj_full").Width = 130
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_np").Width = 40

        Catch ex As Exception
            ' This method's own log prefix is written ahead of the exception text.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("81232234" + vbNewLine + ex.ToString)
        End Try

    End Sub

#End Region

#Region "federal BILL_LIST grid"

    ''' <summary>
    ''' Eleven visible columns with a combined width of 120 + 120 + 100 + 110 + 60 + 110 + 90 + 110
    ''' + 90 + 80 + 100 = 1090. It matches MAIN_1 without ks_name and rz_fis_type and with na_ime
    ''' added.
    ''' </summary>
    Public Sub mod_ultra_grid_racun_SetAppereance_BillList_MAIN_5(ByRef inGrid As Infragistics.Win.UltraWinGrid.UltraGrid)

        Try
            Dim i As Integer = 0
            ' The hide-all pass runs even if this same preset was applied before. Repeated calls
            ' give the same result.
            For i = 0 To inGrid.DisplayLayout.Bands(0).Columns.Count - 1
                inGrid.DisplayLayout.Bands(0).Columns(i).Hidden = True
            Next

            inGrid.DisplayLayout.Bands(0).Columns("rz_broj_full").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_vrijeme").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("np_name").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("kn_name").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_popust").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("tv_ime").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("tv_oib").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("na_ime").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_pdv").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_pnp").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_iznos").Hidden = False

            ' The widths for the shared keys match MAIN_1, except tv_ime at 110 instead of 100.
            ' na_ime also gets 110.
            inGrid.DisplayLayout.Bands(0).Columns("rz_broj_full").Width = 120
            inGrid.DisplayLayout.Bands(0).Columns("rz_vrijeme").Width = 120
            inGrid.DisplayLayout.Bands(0).Columns("np_name").Width = 100
            inGrid.DisplayLayout.Bands(0).Columns("kn_name").Width = 110
            inGrid.DisplayLayout.Bands(0).Columns("rz_popust").Width = 60
            inGrid.DisplayLayout.Bands(0).Columns("tv_ime").Width = 110
            inGrid.DisplayLayout.Bands(0).Columns("tv_oib").Width = 90
            inGrid.DisplayLayout.Bands(0).Columns("na_ime").Width = 110
            inGrid.DisplayLayout.Bands(0).Columns("rz_pdv").Width = 90
            inGrid.DisplayLayout.Bands(0).Columns("rz_pnp").Width = 80
            inGrid.DisplayLayout.Bands(0).Columns("rz_iznos").Width = 100

        Catch ex As Exception
            ' The log prefix here is identical to the one in MAIN_1.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("812324" + vbNewLine + ex.ToString)
        End Try

    End Sub

#End Region

#Region "federal BILL_LIST grid"

    ''' <summary>
    ''' Twelve visible columns with a combined width of 100 + 100 + 100 + 110 + 60 + 60 + 100 + 110
    ''' + 30 + 90 + 60 + 30 = 950. Half of them are the rz_fis_nap_ columns and NP_NAZIV_NAPOJNICA.
    ''' </summary>
    Public Sub mod_ultra_grid_racun_SetAppereance_BillList_MAIN_6(ByRef inGrid As Infragistics.Win.UltraWinGrid.UltraGrid)

        Try
            Dim i As Integer = 0
            ' Hides everything in band 0 before the twelve lookups below. Each lookup must match a
            ' key in the data source exactly, including the upper-case NP_NAZIV_NAPOJNICA.
            For i = 0 To inGrid.DisplayLayout.Bands(0).Columns.Count - 1
                inGrid.DisplayLayout.Bands(0).Columns(i).Hidden = True
            Next

            inGrid.DisplayLayout.Bands(0).Columns("rz_broj_full").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_vrijeme").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("np_name").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("kn_name").Hidden = False
            ' This key is not among the 38 keys the FULL method configures. If the data source
            ' lacks it, the lookup here ends the method, and the five rz_fis_nap_ columns below
            ' stay hidden.
            inGrid.DisplayLayout.Bands(0).Columns("st_name").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_iznos").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_nap_uuid").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_nap_vrijeme_slanja").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_nap_np").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("NP_NAZIV_NAPOJNICA").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_nap_iznos").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_nap_fiskalizirano_str").Hidden = False


            ' rz_fis_nap_np and rz_fis_nap_fiskalizirano_str get only 30 each, the same narrow
            ' width used elsewhere for rz_fis_type.
            inGrid.DisplayLayout.Bands(0).Columns("rz_broj_full").Width = 100
            inGrid.DisplayLayout.Bands(0).Columns("rz_vrijeme").Width = 100
            inGrid.DisplayLayout.Bands(0).Columns("np_name").Width = 100
            inGrid.DisplayLayout.Bands(0).Columns("kn_name").Width = 110
            inGrid.DisplayLayout.Bands(0).Columns("st_name").Width = 60
            inGrid.DisplayLayout.Bands(0).Columns("rz_iznos").Width = 60
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_nap_uuid").Width = 100
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_nap_vrijeme_slanja").Width = 110
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_nap_np").Width = 30
            inGrid.DisplayLayout.Bands(0).Columns("NP_NAZIV_NAPOJNICA").Width = 90
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_nap_iznos").Width = 60
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_nap_fiskalizirano_str").Width = 30

        Catch ex As Exception
            ' Errors are logged under this method's prefix and not rethrown.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("812764" + vbNewLine + ex.ToString)
        End Try

    End Sub

#End Region

#Region "federal BILL_LIST grid"

    ''' <summary>
    ''' Thirteen visible columns with a combined width of 100 + 110 + 100 + 110 + 50 + 110 + 60 + 70
    ''' + 80 + 60 + 90 + 70 + 30 = 1040. Along with MAIN_0, it is one of the two presets that set
    ''' the grid font.
    ''' </summary>
    Public Sub mod_ultra_grid_racun_SetAppereance_BillList_MAIN_7(ByRef inGrid As Infragistics.Win.UltraWinGrid.UltraGrid)

        Try

            ' As in MAIN_0, the font is applied to the whole grid. A preset run afterwards keeps
            ' it, because no other preset resets the font.
            inGrid.Font = New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Regular)

            Dim i As Integer = 0
            ' The loop covers every column of band 0 by index, so columns the FULL method never
            ' configured are hidden too.
            For i = 0 To inGrid.DisplayLayout.Bands(0).Columns.Count - 1
                inGrid.DisplayLayout.Bands(0).Columns(i).Hidden = True
            Next

            inGrid.DisplayLayout.Bands(0).Columns("rz_broj_full").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_vrijeme").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("np_name").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("kn_name").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_popust").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("tv_ime").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_pnp").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_pdv").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_iznos").Hidden = False
            ' This is the only preset that shows the rz_fis2_ columns, here rz_fis2_id,
            ' rz_fis2_posrednik and rz_fis2_status_bpos. rz_fis2_br_narudzbenice stays hidden even
            ' though the FULL method configures it.
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis2_id").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis2_posrednik").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis2_status_bpos").Hidden = False
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_type").Hidden = False

            ' rz_popust is set to 50 here, against 60 in the other presets that show it.
            inGrid.DisplayLayout.Bands(0).Columns("rz_broj_full").Width = 100
            inGrid.DisplayLayout.Bands(0).Columns("rz_vrijeme").Width = 110
            inGrid.DisplayLayout.Bands(0).Columns("np_name").Width = 100
            inGrid.DisplayLayout.Bands(0).Columns("kn_name").Width = 110
            inGrid.DisplayLayout.Bands(0).Columns("rz_popust").Width = 50
            inGrid.DisplayLayout.Bands(0).Columns("tv_ime").Width = 110
            inGrid.DisplayLayout.Bands(0).Columns("rz_pnp").Width = 60
            inGrid.DisplayLayout.Bands(0).Columns("rz_pdv").Width = 70
            inGrid.DisplayLayout.Bands(0).Columns("rz_iznos").Width = 80
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis2_id").Width = 60
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis2_posrednik").Width = 90
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis2_status_bpos").Width = 70
            inGrid.DisplayLayout.Bands(0).Columns("rz_fis_type").Width = 30

        Catch ex As Exception
            ' This is the last preset's error handler. As in the others, the exception text goes
            ' to the log after this fixed prefix, and the grid keeps whatever settings were
            ' applied before the failure.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8134442" + vbNewLine + ex.ToString)
        End Try

    End Sub

#End Region

End Module
