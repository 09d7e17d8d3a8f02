' Builds "!"-delimited text exports for three kinds of records (daily turnover, goods receipts and
' invoices paid by transfer), builds their file names, and holds state for a sold-articles report.
' For each export, a FULL method walks the rows of a report object, builds one line per row with a
' LINE helper or with inline code, and joins the lines with line breaks. Every line starts with
' mod_custom_SIFRA_OBJEKTA, and dates are written as eight-digit yyyyMMdd text. Money is rounded
' to two decimals and then written as whole hundredths. VAT is split into three buckets by a
' gpdv_postotak rate of 25, 13 or 5, and the second class stores report inputs and copies purchase
' prices between rows that share an article code.
#Region "CUSTOM KLIJENT"

Public Class cls_custom_Talravel_CSV

    ''' <summary>
    ''' Joins one line per element of DnevniPrometPoDanima_Po_Placanjima_Porezima_Object_List, in
    ''' list order, with vbNewLine after each, so a non-empty result always ends in a line break and
    ''' an empty list yields an empty string.
    ''' </summary>
    Public Function Get_CSV_FULL_DNEVNI_PROMET_BEZ_TRANS_RACUNA(ByVal in_OBJ As cls_izvj_List_DNEVNI_PROMETI_Placanja_Porezi) As String
        Dim str_output As String = ""
        Dim str_head As String = ""

        Dim line As String
        For Each ITEM As cls_izvj_Fin_VRSTE_PLACANJA_POREZI In in_OBJ.DnevniPrometPoDanima_Po_Placanjima_Porezima_Object_List
            line = Get_CSV_LINE_DNEVNI_PROMETI_BEZ_TRANS_RACUNA(ITEM)
            str_output = str_output & line & vbNewLine
        Next

        Return str_output
    End Function

    ''' <summary>
    ''' Builds one 14-field line for a single day in this order: object code, day, total, card,
    ''' cash, other payments, three VAT bases, four VAT amounts and PNP. Fields are separated by "!"
    ''' and there is no delimiter after the last one. Amounts are written in hundredths, so 125.5
    ''' becomes 12550.
    ''' </summary>
    Public Function Get_CSV_LINE_DNEVNI_PROMETI_BEZ_TRANS_RACUNA(ByVal in_OBJ As cls_izvj_Fin_VRSTE_PLACANJA_POREZI) As String
        ' "!" is the field separator in every export of this class, but each method declares it
        ' locally, so changing it means changing it in each method.
        Dim str_DELIMITER As String = "!"
        Dim str_output As String

        Dim sifra_objekta As String = mod_custom_SIFRA_OBJEKTA
        ' SelectedDay is formatted with a custom pattern, so the field is always eight digits with
        ' no separators.
        Dim datum As String = in_OBJ.SelectedDay.ToString("yyyyMMdd")

        Dim total As Double

        Dim norm_osnovica As Double
        Dim norm_pdv As Double
        Dim niz_osnovica As Double
        Dim niz_pdv As Double
        Dim npg_osnovica As Double
        Dim npg_pdv As Double

        Dim nulta_pdv As Double

        Dim pnp As Double

        Dim cash As Double
        Dim card As Double
        Dim giro As Double

        ' Amounts are computed only when the payment table has rows. If it is empty, the line is
        ' still produced with the code, the date and every amount as 0, even if the tax table has
        ' rows.
        If in_OBJ.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count <> 0 Then


            ' The total is taken as given from tot_TOTAL, not summed from the payment rows, so it
            ' need not equal card plus cash plus other payments.
            total = in_OBJ.tot_TOTAL

            Dim vr_placanja_sys As Integer
            Dim dbl_val As Double = 0

            'kartice
            For Each row_kartica As DataRow In in_OBJ.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows
                ' Each payment row is classified by its np_category_fk against
                ' app_NACIN_PLACANJA_SYS_ID members, and rows of the same category add up.
                vr_placanja_sys = mod_convert_data_DB_To_APP_Get_INTEGER(row_kartica("np_category_fk"))
                If vr_placanja_sys = app_NACIN_PLACANJA_SYS_ID.KARTICA Then

                    dbl_val = dbl_val + mod_convert_data_DB_To_APP_Get_DOUBLE(row_kartica("TOTAL"))

                End If
            Next
            ' Rounding happens after summing: two rows of 10.004 sum to 20.008 and give 20.01,
            ' whereas rounding each row first would give 20.00.
            card = Math.Round(dbl_val, 2)


            'gotovina
            dbl_val = 0
            For Each row_gotovina As DataRow In in_OBJ.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows

                vr_placanja_sys = mod_convert_data_DB_To_APP_Get_INTEGER(row_gotovina("np_category_fk"))
                If vr_placanja_sys = app_NACIN_PLACANJA_SYS_ID.GOTOVINA Then

                    dbl_val = dbl_val + mod_convert_data_DB_To_APP_Get_DOUBLE(row_gotovina("TOTAL"))

                End If

            Next
            cash = Math.Round(dbl_val, 2)

            'giro racuni

            dbl_val = 0
            ' Collects every payment row whose category is neither GOTOVINA nor KARTICA, so any
            ' other category value ends up in this third payment field.
            For Each row_giro_racun As DataRow In in_OBJ.Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows

                vr_placanja_sys = mod_convert_data_DB_To_APP_Get_INTEGER(row_giro_racun("np_category_fk"))
                If Not (vr_placanja_sys = app_NACIN_PLACANJA_SYS_ID.GOTOVINA) And Not (vr_placanja_sys = app_NACIN_PLACANJA_SYS_ID.KARTICA) And Not (vr_placanja_sys = app_NACIN_PLACANJA_SYS_ID.KARTICA) Then

                    dbl_val = dbl_val + mod_convert_data_DB_To_APP_Get_DOUBLE(row_giro_racun("TOTAL"))

                End If

            Next
            giro = Math.Round(dbl_val, 2)

            'porezi
            dbl_val = 0
            Dim dbl_val_pdv As Double = 0
            Dim dbl_osnovica As Double
            Dim dbl_pdv As Double
            Dim dbl_poreza_postotak As String

            ' A tax row counts toward this bucket only when its gpdv_postotak converts to 25. Rows
            ' at 0% or any rate other than 25, 13 or 5 appear in no base or VAT field of the line.
            For Each row_porez As DataRow In in_OBJ.RekapitulacijaPoreza_DTable.Rows
                dbl_pdv = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("PDV"))
                dbl_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("OSNOVICA"))
                dbl_poreza_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("gpdv_postotak"))
                If dbl_poreza_postotak = 25 Then
                    dbl_val = dbl_val + dbl_osnovica
                    dbl_val_pdv = dbl_val_pdv + dbl_pdv
                End If
            Next
            norm_osnovica = Math.Round(dbl_val, 2)
            norm_pdv = Math.Round(dbl_val_pdv, 2)

            dbl_val = 0
            dbl_val_pdv = 0
            ' Repeats the same scan over the whole table for rate 13, after resetting both running
            ' sums. Without the reset, the 25% sums would carry into this bucket.
            For Each row_porez As DataRow In in_OBJ.RekapitulacijaPoreza_DTable.Rows
                dbl_pdv = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("PDV"))
                dbl_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("OSNOVICA"))
                dbl_poreza_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("gpdv_postotak"))
                If dbl_poreza_postotak = 13 Then
                    dbl_val = dbl_val + dbl_osnovica
                    dbl_val_pdv = dbl_val_pdv + dbl_pdv
                End If
            Next
            niz_osnovica = Math.Round(dbl_val, 2)
            niz_pdv = Math.Round(dbl_val_pdv, 2)


            dbl_val = 0
            dbl_val_pdv = 0
            For Each row_porez As DataRow In in_OBJ.RekapitulacijaPoreza_DTable.Rows
                dbl_pdv = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("PDV"))
                dbl_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("OSNOVICA"))
                dbl_poreza_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("gpdv_postotak"))
                ' Third pass, for rate 5, so each tax row is read three times in total.
                If dbl_poreza_postotak = 5 Then
                    dbl_val = dbl_val + dbl_osnovica
                    dbl_val_pdv = dbl_val_pdv + dbl_pdv
                End If
            Next
            npg_osnovica = Math.Round(dbl_val, 2)
            npg_pdv = Math.Round(dbl_val_pdv, 2)
            ' The zero-rate VAT field is fixed at 0 and is never read from a tax row.
            nulta_pdv = 0

            ' PNP is taken as given from tot_PNP rather than from the tax table.
            pnp = in_OBJ.tot_PNP
        Else
            total = 0

            card = 0
            cash = 0
            giro = 0

            norm_osnovica = 0
            niz_osnovica = 0
            npg_osnovica = 0

            norm_pdv = 0
            niz_pdv = 0
            npg_pdv = 0
            nulta_pdv = 0

            pnp = 0

        End If

        'pomnoziti sve sa 100.

        Dim i_total As Integer = total * 100

        ' Assigning a Double to an Integer rounds to the nearest whole number, with ties going to
        ' even, and this also absorbs floating-point error: 0.29 * 100 is 28.999999999999996 but
        ' is stored as 29. Amounts above about 21.4 million, whose hundredths exceed
        ' Integer.MaxValue, raise an OverflowException.
        Dim i_card As Integer = card * 100
        Dim i_cash As Integer = cash * 100
        Dim i_giro As Integer = giro * 100


        Dim i_norm_osnovica As Integer = norm_osnovica * 100
        Dim i_niz_osnovica As Integer = niz_osnovica * 100
        Dim i_npg_osnovica As Integer = npg_osnovica * 100

        Dim i_norm_pdv As Integer = norm_pdv * 100
        Dim i_niz_pdv As Integer = niz_pdv * 100
        Dim i_npg_pdv As Integer = npg_pdv * 100
        Dim i_nulta_pdv As Integer = nulta_pdv * 100

        Dim i_pnp As Integer = pnp * 100


        ' The order of the concatenations below is the file's column layout, so inserting,
        ' removing or reordering a field shifts every later column.
        str_output = ""

        str_output = str_output & sifra_objekta & str_DELIMITER
        str_output = str_output & datum & str_DELIMITER

        str_output = str_output & i_total.ToString & str_DELIMITER

        str_output = str_output & i_card.ToString & str_DELIMITER
        str_output = str_output & i_cash.ToString & str_DELIMITER
        str_output = str_output & i_giro.ToString & str_DELIMITER

        str_output = str_output & i_norm_osnovica.ToString & str_DELIMITER
        str_output = str_output & i_niz_osnovica.ToString & str_DELIMITER
        str_output = str_output & i_npg_osnovica.ToString & str_DELIMITER

        str_output = str_output & i_norm_pdv.ToString & str_DELIMITER
        str_output = str_output & i_niz_pdv.ToString & str_DELIMITER
        str_output = str_output & i_npg_pdv.ToString & str_DELIMITER
        str_output = str_output & i_nulta_pdv.ToString & str_DELIMITER

        ' PNP is the last field and is written without a trailing delimiter.
        str_output = str_output & i_pnp.ToString

        Return str_output
    End Function

    ''' <summary>
    ''' The list table supplies only pr_id_pk values. Each receipt is reloaded in full through
    ''' DBase_Skladiste_Get_PRIMKA_BY_ID, which means one lookup per row. Lines are joined with
    ''' vbNewLine as in the daily export, so a non-empty result ends in a line break.
    ''' </summary>
    Public Function Get_CSV_FULL_PRIMKA(ByVal in_OBJ As cls_sklad_PRIMKA_MAIN_List) As String
        Dim str_output As String = ""
        Dim str_head As String = ""

        Dim prv_id As Integer
        Dim prv As cls_sklad_PRIMKA_MAIN_Item

        Dim line As String
        For Each row As DataRow In in_OBJ.PrimkeDTable.Rows
            prv_id = mod_convert_data_DB_To_APP_Get_INTEGER(row("pr_id_pk"))
            ' Get_CSV_LINE_PRIMKA reads Dobavljac and RekapitulacijaPoreza_DTable of the fetched
            ' item directly, so both must be set on whatever this lookup returns.
            prv = var_DatabaseObject.DBase_Skladiste_Get_PRIMKA_BY_ID(prv_id)

            line = Get_CSV_LINE_PRIMKA(prv)
            str_output = str_output & line & vbNewLine
        Next

        Return str_output
    End Function

    ''' <summary>
    ''' Builds a 15-field line for one goods receipt in this order: object code, RedniBrojUSistemu,
    ''' posting date, document number, receipt date, due date, supplier OIB, total, three VAT bases,
    ''' three VAT amounts and a zero-rate VAT field.
    ''' </summary>
    Public Function Get_CSV_LINE_PRIMKA(ByVal in_OBJ As cls_sklad_PRIMKA_MAIN_Item) As String
        Dim str_DELIMITER As String = "!"
        Dim str_output As String

        Dim sifra_objekta As String = mod_custom_SIFRA_OBJEKTA
        Dim redni_broj As String = in_OBJ.RedniBrojUSistemu
        Dim knjizeno As String = in_OBJ.Time_Knjizenja.ToString("yyyyMMdd")
        Dim datum_zaprimanja As String = in_OBJ.Time.ToString("yyyyMMdd")
        ' Time_Knjizenja, Time and Time_Dospijece are each formatted as yyyyMMdd. The receipt date
        ' is written after the document number, not next to the posting date.
        Dim datum_dospijeca As String = in_OBJ.Time_Dospijece.ToString("yyyyMMdd")
        Dim broj_racuna As String = in_OBJ.Broj
        ' Reading OIB dereferences Dobavljac, so a receipt without a supplier object throws a
        ' NullReferenceException here.
        Dim dobavljac As String = in_OBJ.Dobavljac.OIB

        ' Unlike the tax buckets, the total is not rounded to two decimals before it is converted,
        ' so it relies on Integer conversion alone: 10.125 becomes 1012.5 and then 1012 under
        ' round-half-to-even.
        Dim iznos_total As Double = in_OBJ.Iznos_Total
        Dim iznos_osnovica_normal As Double
        Dim iznos_osnovica_niza As Double
        Dim iznos_osnovica_viza As Double

        Dim iznos_PDV_normal As Double
        Dim iznos_PDV_niza As Double
        Dim iznos_PDV_viza As Double
        Dim iznos_PDV_nulta As Double


        Dim i_iznos_total As Integer
        Dim i_iznos_osnovica_normal As Integer
        Dim i_iznos_osnovica_niza As Integer
        Dim i_iznos_osnovica_viza As Integer

        Dim i_iznos_PDV_normal As Integer
        Dim i_iznos_PDV_niza As Integer
        Dim i_iznos_PDV_viza As Integer
        Dim i_iznos_PDV_nulta As Integer


        Dim dbl_val_OSNOVICA As Double = 0
        Dim dbl_val_PDV As Double = 0
        Dim dbl_poreza_postotak As String


        Dim dbl_por_osnovica As Double
        Dim dbl_por_pdv As Double


        ' Makes three passes over RekapitulacijaPoreza_DTable, one each for rates 25, 13 and 5.
        ' The running sums are reset between passes so that each bucket holds only its own rate.
        For Each row_porez As DataRow In in_OBJ.RekapitulacijaPoreza_DTable.Rows

            dbl_por_pdv = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("PDV"))
            dbl_por_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("OSNOVICA"))
            dbl_poreza_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("gpdv_postotak"))
            If dbl_poreza_postotak = 25 Then
                dbl_val_OSNOVICA = dbl_val_OSNOVICA + dbl_por_osnovica
                dbl_val_PDV = dbl_val_PDV + dbl_por_pdv
            End If
        Next
        iznos_osnovica_normal = Math.Round(dbl_val_OSNOVICA, 2)
        iznos_PDV_normal = Math.Round(dbl_val_PDV, 2)

        dbl_val_OSNOVICA = 0
        dbl_val_PDV = 0

        For Each row_porez As DataRow In in_OBJ.RekapitulacijaPoreza_DTable.Rows

            dbl_por_pdv = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("PDV"))
            dbl_por_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("OSNOVICA"))
            dbl_poreza_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("gpdv_postotak"))
            If dbl_poreza_postotak = 13 Then
                dbl_val_OSNOVICA = dbl_val_OSNOVICA + dbl_por_osnovica
                dbl_val_PDV = dbl_val_PDV + dbl_por_pdv
            End If
        Next
        iznos_osnovica_niza = Math.Round(dbl_val_OSNOVICA, 2)
        iznos_PDV_niza = Math.Round(dbl_val_PDV, 2)

        dbl_val_OSNOVICA = 0
        dbl_val_PDV = 0

        For Each row_porez As DataRow In in_OBJ.RekapitulacijaPoreza_DTable.Rows

            dbl_por_pdv = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("PDV"))
            dbl_por_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("OSNOVICA"))
            dbl_poreza_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("gpdv_postotak"))
            If dbl_poreza_postotak = 5 Then
                dbl_val_OSNOVICA = dbl_val_OSNOVICA + dbl_por_osnovica
                dbl_val_PDV = dbl_val_PDV + dbl_por_pdv
            End If
        Next
        iznos_osnovica_viza = Math.Round(dbl_val_OSNOVICA, 2)
        iznos_PDV_viza = Math.Round(dbl_val_PDV, 2)

        ' Zero-rate VAT is a constant 0 here too.
        iznos_PDV_nulta = 0


        ' Conversion to hundredths follows the same Integer rounding and overflow rules as in the
        ' daily line.
        i_iznos_total = iznos_total * 100

        i_iznos_osnovica_normal = iznos_osnovica_normal * 100
        i_iznos_osnovica_niza = iznos_osnovica_niza * 100
        i_iznos_osnovica_viza = iznos_osnovica_viza * 100

        i_iznos_PDV_normal = iznos_PDV_normal * 100
        i_iznos_PDV_niza = iznos_PDV_niza * 100
        i_iznos_PDV_viza = iznos_PDV_viza * 100
        i_iznos_PDV_nulta = iznos_PDV_nulta * 100

        str_output = ""
        ' No field is quoted or escaped, so a "!" or a line break inside RedniBrojUSistemu, Broj
        ' or the OIB would change the column count of the line.
        str_output = str_output & sifra_objekta & str_DELIMITER
        str_output = str_output & redni_broj & str_DELIMITER
        str_output = str_output & knjizeno.ToString & str_DELIMITER
        str_output = str_output & broj_racuna & str_DELIMITER
        str_output = str_output & datum_zaprimanja.ToString & str_DELIMITER
        str_output = str_output & datum_dospijeca.ToString & str_DELIMITER
        str_output = str_output & dobavljac & str_DELIMITER

        str_output = str_output & i_iznos_total.ToString & str_DELIMITER
        str_output = str_output & i_iznos_osnovica_normal.ToString & str_DELIMITER
        str_output = str_output & i_iznos_osnovica_niza.ToString & str_DELIMITER
        str_output = str_output & i_iznos_osnovica_viza.ToString & str_DELIMITER

        str_output = str_output & i_iznos_PDV_normal.ToString & str_DELIMITER
        str_output = str_output & i_iznos_PDV_niza.ToString & str_DELIMITER
        str_output = str_output & i_iznos_PDV_viza.ToString & str_DELIMITER
        str_output = str_output & i_iznos_PDV_nulta.ToString

        Return str_output
    End Function


    ''' <summary>
    ''' Builds the whole transfer-invoice export in one method. For each row of ListaRacuna_DTable
    ''' it reads the summary fields, reloads the invoice by rz_id_pk through
    ''' DBase_Pregledi_Get_RACUN_BY_ID to get its tax table and PNP, and appends a 15-field line to
    ''' a StringBuilder. The result is trimmed, so it has no trailing line break, and an empty table
    ''' gives an empty string.
    ''' </summary>
    Public Function Get_CSV_FULL_DNEVNI_PROMET_TRANSAKCIJSKI_RACUNI(ByVal in_OBJ As cls_preg_Racuni_VRSTA_PLACANJA_List) As String
        Dim str_DELIMITER As String = "!"

        Dim sifra_objekta As String = mod_custom_SIFRA_OBJEKTA
        Dim knjizeno As Date
        Dim datum_dospijeca As Date
        Dim dobavljac As String = ""
        Dim broj_racuna As String = ""
        Dim iznos_total As Double

        Dim i_iznos_total As Integer

        Dim current_racun_ID As Integer
        Dim cnt As Integer

        Dim dbl_val_OSNOVICA As Double
        Dim dbl_val_PDV As Double

        Dim dbl_poreza_postotak As String


        Dim dbl_por_osnovica As Double
        Dim dbl_por_pdv As Double

        Dim iznos_osnovica_normal As Double
        Dim iznos_osnovica_niza As Double
        Dim iznos_osnovica_nulta As Double
        Dim iznos_osnovica_viza As Double

        Dim iznos_PDV_normal As Double
        Dim iznos_PDV_niza As Double
        Dim iznos_PDV_viza As Double


        Dim i_iznos_osnovica_normal As Integer
        Dim i_iznos_osnovica_niza As Integer
        Dim i_iznos_osnovica_nulta As Integer
        Dim i_iznos_osnovica_viza As Integer

        Dim i_iznos_PDV_normal As Integer
        Dim i_iznos_PDV_niza As Integer
        Dim i_iznos_PDV_viza As Integer


        Dim Racun As cls_main_RACUN


        Dim str_output_LINE As String = ""
        Dim str_output_TOTAL As String

        Dim sbContents As System.Text.StringBuilder = New System.Text.StringBuilder

        Dim cnt_racuna As Integer
        ' The row count is read once before the loop, so rows must not be added to or removed from
        ' ListaRacuna_DTable during the export.
        cnt_racuna = in_OBJ.ListaRacuna_DTable.Rows.Count

        For cnt = 0 To cnt_racuna - 1
            'get main values from table 

            current_racun_ID = mod_convert_data_DB_To_APP_Get_INTEGER(in_OBJ.ListaRacuna_DTable.Rows(cnt).Item("rz_id_pk"))
            ' The number, dates (rz_dan and rz_datum_dospijeca), supplier OIB (tv_oib) and total
            ' (rz_iznos) come from the list row, not from the reloaded invoice. Only the tax split
            ' and PNP come from the reloaded invoice.
            broj_racuna = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.ListaRacuna_DTable.Rows(cnt).Item("rz_broj_full"))


            knjizeno = mod_convert_data_DB_To_APP_Get_DATE(in_OBJ.ListaRacuna_DTable.Rows(cnt).Item("rz_dan"))
            datum_dospijeca = mod_convert_data_DB_To_APP_Get_DATE(in_OBJ.ListaRacuna_DTable.Rows(cnt).Item("rz_datum_dospijeca"))
            dobavljac = mod_convert_data_DB_To_APP_Get_TEXT(in_OBJ.ListaRacuna_DTable.Rows(cnt).Item("tv_oib"))

            iznos_total = mod_convert_data_DB_To_APP_Get_DOUBLE(in_OBJ.ListaRacuna_DTable.Rows(cnt).Item("rz_iznos"))

            ' The total is not rounded before conversion, so it follows Integer conversion
            ' rounding directly, as in the goods-receipt line.
            i_iznos_total = iznos_total * 100

            Dim str_datum_racuna As String
            Dim str_datum_dospijeca As String
            str_datum_racuna = knjizeno.ToString("yyyyMMdd")
            str_datum_dospijeca = datum_dospijeca.ToString("yyyyMMdd")

            i_iznos_total = iznos_total * 100


            'get data object
            '----------------------------------------------------------

            Racun = var_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(current_racun_ID)

            'get taxes informations
            '----------------------------------------------------------
            dbl_val_OSNOVICA = 0
            ' Both sums are reset for each invoice, so each line carries only that invoice's own
            ' tax rows.
            dbl_val_PDV = 0

            '25%
            For Each row_porez As DataRow In Racun.PDV_DTable.Rows

                ' The same per-rate scan as the other exports, here over Racun.PDV_DTable. Rows at
                ' any other rate are left out of all three buckets.
                dbl_por_pdv = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("PDV"))
                dbl_por_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("OSNOVICA"))
                dbl_poreza_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("gpdv_postotak"))
                If dbl_poreza_postotak = 25 Then
                    dbl_val_OSNOVICA = dbl_val_OSNOVICA + dbl_por_osnovica
                    dbl_val_PDV = dbl_val_PDV + dbl_por_pdv
                End If
            Next
            iznos_osnovica_normal = Math.Round(dbl_val_OSNOVICA, 2)
            iznos_PDV_normal = Math.Round(dbl_val_PDV, 2)

            '13%
            dbl_val_OSNOVICA = 0
            dbl_val_PDV = 0

            For Each row_porez As DataRow In Racun.PDV_DTable.Rows

                dbl_por_pdv = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("PDV"))
                dbl_por_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("OSNOVICA"))
                dbl_poreza_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("gpdv_postotak"))
                If dbl_poreza_postotak = 13 Then
                    dbl_val_OSNOVICA = dbl_val_OSNOVICA + dbl_por_osnovica
                    dbl_val_PDV = dbl_val_PDV + dbl_por_pdv
                End If
            Next
            iznos_osnovica_niza = Math.Round(dbl_val_OSNOVICA, 2)
            iznos_PDV_niza = Math.Round(dbl_val_PDV, 2)

            '5%
            dbl_val_OSNOVICA = 0
            dbl_val_PDV = 0

            For Each row_porez As DataRow In Racun.PDV_DTable.Rows

                dbl_por_pdv = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("PDV"))
                dbl_por_osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("OSNOVICA"))
                dbl_poreza_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(row_porez("gpdv_postotak"))
                If dbl_poreza_postotak = 5 Then
                    dbl_val_OSNOVICA = dbl_val_OSNOVICA + dbl_por_osnovica
                    dbl_val_PDV = dbl_val_PDV + dbl_por_pdv
                End If
            Next
            iznos_osnovica_viza = Math.Round(dbl_val_OSNOVICA, 2)
            iznos_PDV_viza = Math.Round(dbl_val_PDV, 2)


            'null
            iznos_osnovica_nulta = Racun.Total_PNP


            ' The last field holds Racun.Total_PNP in hundredths. This is the slot where the
            ' goods-receipt line writes its zero-rate VAT.
            i_iznos_osnovica_normal = iznos_osnovica_normal * 100
            i_iznos_osnovica_niza = iznos_osnovica_niza * 100
            i_iznos_osnovica_viza = iznos_osnovica_viza * 100

            i_iznos_PDV_normal = iznos_PDV_normal * 100
            i_iznos_PDV_niza = iznos_PDV_niza * 100
            i_iznos_PDV_viza = iznos_PDV_viza * 100

            i_iznos_osnovica_nulta = iznos_osnovica_nulta * 100

            'compose CSV strings
            '----------------------------------------------------------
            str_output_LINE = ""
            ' Uses the same 15-column layout as Get_CSV_LINE_PRIMKA, but leaves the second and
            ' third fields empty (sequence number and posting date there), so the date after
            ' broj_racuna is rz_dan.
            str_output_LINE = str_output_LINE & sifra_objekta & str_DELIMITER
            str_output_LINE = str_output_LINE & str_DELIMITER
            str_output_LINE = str_output_LINE & str_DELIMITER
            str_output_LINE = str_output_LINE & broj_racuna & str_DELIMITER
            str_output_LINE = str_output_LINE & str_datum_racuna.ToString & str_DELIMITER
            str_output_LINE = str_output_LINE & str_datum_dospijeca.ToString & str_DELIMITER
            str_output_LINE = str_output_LINE & dobavljac & str_DELIMITER
            str_output_LINE = str_output_LINE & i_iznos_total.ToString & str_DELIMITER

            str_output_LINE = str_output_LINE & i_iznos_osnovica_normal.ToString & str_DELIMITER
            str_output_LINE = str_output_LINE & i_iznos_osnovica_niza.ToString & str_DELIMITER
            str_output_LINE = str_output_LINE & i_iznos_osnovica_viza.ToString & str_DELIMITER

            str_output_LINE = str_output_LINE & i_iznos_PDV_normal.ToString & str_DELIMITER
            str_output_LINE = str_output_LINE & i_iznos_PDV_niza.ToString & str_DELIMITER
            str_output_LINE = str_output_LINE & i_iznos_PDV_viza.ToString & str_DELIMITER
            str_output_LINE = str_output_LINE & i_iznos_osnovica_nulta.ToString

            ' AppendLine adds Environment.NewLine after each line. The final Trim removes the last
            ' one, and also any leading whitespace of the first field or trailing whitespace of
            ' the last.
            sbContents.AppendLine(str_output_LINE)

        Next

        str_output_TOTAL = sbContents.ToString
        Return str_output_TOTAL.Trim
    End Function

    ''' <summary>
    ''' The name is "PRO", then the object code, then the date of the call from Now, then ".csv".
    ''' The date is the day the file is named, not the day being exported, so two calls on the same
    ''' day give the same name.
    ''' </summary>
    Public Function Get_FileName_DNEVNI_PROMET() As String
        Dim File_NAME As String = ""

        File_NAME = File_NAME & "PRO"
        File_NAME = File_NAME & mod_custom_SIFRA_OBJEKTA
        File_NAME = File_NAME & Now.ToString("yyyyMMdd")
        File_NAME = File_NAME & ".csv"

        Return File_NAME
    End Function

    ''' <summary>
    ''' Same pattern with the prefix "VIR", for the transfer-invoice export.
    ''' </summary>
    Public Function Get_FileName_DNEVNI_PROMET_TRANSAKCIJSKI_RACUNI() As String
        Dim File_NAME As String = ""

        File_NAME = File_NAME & "VIR"
        File_NAME = File_NAME & mod_custom_SIFRA_OBJEKTA
        File_NAME = File_NAME & Now.ToString("yyyyMMdd")
        File_NAME = File_NAME & ".csv"

        Return File_NAME
    End Function

    ''' <summary>
    ''' Same pattern with the prefix "PRI", for the goods-receipt export.
    ''' </summary>
    Public Function Get_FileName_PRIMKE() As String
        Dim File_NAME As String = ""

        File_NAME = File_NAME & "PRI"
        File_NAME = File_NAME & mod_custom_SIFRA_OBJEKTA
        File_NAME = File_NAME & Now.ToString("yyyyMMdd")
        File_NAME = File_NAME & ".csv"

        Return File_NAME
    End Function

End Class

''' <summary>
''' Holds the date range, article tables, totals and sort choice for the sold-articles report. It
''' also copies average purchase prices into ArticlesDTable_CALVATEC.
''' </summary>
Public Class cls_custom_Jallero_PRODANI_ARTIKLI

    ''' <summary>
    ''' Report period bounds, which this class only stores.
    ''' </summary>
    Public SelDate_Start As Date
    Public SelDate_End As Date

    Public ArticlesDTable As DataTable
    Public ArticlesDView_FULL As New DataView
    ''' <summary>
    ''' Report totals that start at 0; no member of this class updates them.
    ''' </summary>
    Public v__T_O_T_A_L__OSNOVICA As Double = 0
    Public v__T_O_T_A_L__PDV As Double = 0
    Public v__T_O_T_A_L__PNP As Double = 0
    Public v__T_O_T_A_L As Double = 0

    ''' <summary>
    ''' The sort choice, kept both as an index and as a description. This class only stores them, so
    ''' keeping the two consistent is up to whoever sets them.
    ''' </summary>
    Public SortBy_Index As Integer
    Public SortBy_Description As String

    ''' <summary>
    ''' Copies UkupnoNab_VPC from inRow into ProsNab_VPC of every row in ArticlesDTable_CALVATEC with
    ''' the same ar_sifra. If no row matches, nothing changes. ArticlesDTable_CALVATEC must already
    ''' be set, or the loop throws.
    ''' </summary>
    Sub Insert_New_PROSJECNA_NABAVNA_CIJENA(ByVal inRow As DataRow)

        ' The incoming article code is converted to Integer so that it compares numerically with
        ' each target row's ar_sifra, which is converted the same way.
        Dim db_struct_ARTICLE_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("ar_sifra"))

        Dim temp_ar_id As Integer
        Dim tmp_Kolicina As Double = 0

        ' Scans every row rather than stopping at the first match, so all rows sharing the code
        ' receive the price.
        For Each row_art As DataRow In ArticlesDTable_CALVATEC.Rows

            temp_ar_id = mod_convert_data_DB_To_APP_Get_INTEGER(row_art("ar_sifra"))
            tmp_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(row_art("Kolicina"))

            If temp_ar_id = db_struct_ARTICLE_ID Then
                ' The value is copied as is, without conversion, so a DBNull in UkupnoNab_VPC is
                ' written through unchanged.
                row_art("ProsNab_VPC") = inRow("UkupnoNab_VPC")
            End If

        Next

    End Sub

    ' RACUNI AGROLAGUNE
    Public ArticlesDTable_CALVATEC As DataTable
    ''' <summary>
    ''' Unlike ArticlesDView_FULL, this view is not created here and stays Nothing until it is
    ''' assigned.
    ''' </summary>
    Public ArticlesDView_CALVATEC As DataView

End Class

#End Region
