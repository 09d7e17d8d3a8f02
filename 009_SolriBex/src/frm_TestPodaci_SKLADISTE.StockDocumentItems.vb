Partial Public Class frm_TestPodaci_SKLADISTE

    '=====================================================================================================
    ' The item lines of the day's write-off, issue note and stocktake, drawn from the raw material stock
    ' from 1 January of the day's year up to the day, as GetPrimka_Sirovine draws the receipt lines.
    '=====================================================================================================

    ''' <summary>
    ''' Write-off lines: a raw material goes in when GetOtpis_AddSirovinaFlag draws it and the stock
    ''' holds the quantity GetSirovina_OtpisanaKolicina gives (one or two minimums), at its net price
    ''' with the last VAT group.
    ''' </summary>
    Public Function GetOtpis_Sirovine(ByVal InDate As DateTime) As DataTable
        ' Rows.Add below fills these columns by position, so the order of the columns must match
        ' the order of its arguments. Adding or moving a column shifts every later value.
        Dim res As New DataTable
        res.Columns.Add("os_id_pk", GetType(Integer))
        res.Columns.Add("os_ot_id_fk", GetType(Integer))
        res.Columns.Add("os_si_id_fk", GetType(Integer))
        res.Columns.Add("si_ime", GetType(String))
        res.Columns.Add("os_pdv_id_fk", GetType(Integer))
        res.Columns.Add("os_si_cijena", GetType(Double))
        res.Columns.Add("os_si_kolicina", GetType(Double))
        res.Columns.Add("os_tot_osnovica", GetType(Double))
        res.Columns.Add("os_tot_pdv", GetType(Double))
        res.Columns.Add("os_tot_ukupno", GetType(Double))
        res.Columns.Add("os_tot_pov_nak", GetType(Double))

        ' The stock covers 1 January of the day's year up to the day itself. For 15 March the
        ' range is 1 January to 15 March of the same year.
        Dim oStanje As cls_sklad_stanje_osnovno = DBobj.DBase_Get_STANJE_SKLADISTA_OSNOVNO(New DateTime(InDate.Year, 1, 1, 0, 0, 0), InDate)
        ' The percentage is read once before the loop, so every line in the table uses the same
        ' VAT rate.
        Dim PDV_Postotak As Double = GetPDV_Postotak_LastInTable()
        For i As Integer = 0 To oStanje.ResultListDView_STANJE_SKLADISTA.Count - 1
            Dim row As DataRowView = oStanje.ResultListDView_STANJE_SKLADISTA.Item(i)
            ' A row left out here is skipped before any of its values are converted and before its
            ' price is looked up.
            If Not GetOtpis_AddSirovinaFlag() Then Continue For
            Dim Kolicina As Double = GetSirovina_OtpisanaKolicina(mod_convert_data_DB_To_APP_Get_DOUBLE(row("SirMinKolicina")))
            ' A line is kept only if its quantity is above zero and no larger than the stock on
            ' hand. With a quantity of 4, a stock of 3 skips the row and a stock of 4 keeps it.
            If Kolicina <= 0 OrElse Kolicina > mod_convert_data_DB_To_APP_Get_DOUBLE(row("KolicinaNaSkladistu")) Then Continue For
            Dim SirName As String = mod_convert_data_DB_To_APP_Get_TEXT(row("SirName"))
            Dim Cijena As Double = GetSirovina_CijenaNeto_ByName(SirName)
            ' The base is rounded to cents before VAT is taken from it. A price of 2.40 and a
            ' quantity of 3 give 7.20, then 1.80 at 25%, and 9.00 in all.
            Dim Osnovica As Double = Math.Round(Cijena * Kolicina, 2)
            Dim PDV As Double = Math.Round(Osnovica * PDV_Postotak / 100, 2)
            ' A -1 in both ID columns marks a line that is not yet saved. The last column is
            ' always 0, so the fee total summed from these rows is 0.
            res.Rows.Add(-1, -1, CInt(mod_convert_data_DB_To_APP_Get_INTEGER(row("SirID"))), SirName, GetPDV_ID_LastInTable(), _
                         Cijena, Kolicina, Osnovica, PDV, Osnovica + PDV, 0)
        Next
        ' An empty table means DoWork makes no write-off for that day and takes no number for it.
        Return res
    End Function

    ''' <summary>
    ''' Issue note lines: as the write-off, drawn by GetIzdatnica_AddSirovinaFlag with the quantity of
    ''' GetSirovina_IzdanaKolicina (one to four minimums).
    ''' </summary>
    Public Function GetIzdatnica_Sirovine(ByVal InDate As DateTime) As DataTable
        ' The same positional rule applies as for the write-off table: the column order must
        ' follow the Rows.Add arguments.
        Dim res As New DataTable
        res.Columns.Add("is_id_pk", GetType(Integer))
        res.Columns.Add("is_iz_id_fk", GetType(Integer))
        res.Columns.Add("is_si_id_fk", GetType(Integer))
        res.Columns.Add("si_ime", GetType(String))
        res.Columns.Add("is_pdv_id_fk", GetType(Integer))
        res.Columns.Add("is_cijena", GetType(Double))
        res.Columns.Add("is_kolicina", GetType(Double))
        res.Columns.Add("is_tot_osnovica", GetType(Double))
        res.Columns.Add("is_tot_pdv", GetType(Double))
        res.Columns.Add("is_tot_ukupno", GetType(Double))
        res.Columns.Add("is_tot_pov_nak", GetType(Double))

        Dim oStanje As cls_sklad_stanje_osnovno = DBobj.DBase_Get_STANJE_SKLADISTA_OSNOVNO(New DateTime(InDate.Year, 1, 1, 0, 0, 0), InDate)
        Dim PDV_Postotak As Double = GetPDV_Postotak_LastInTable()
        For i As Integer = 0 To oStanje.ResultListDView_STANJE_SKLADISTA.Count - 1
            Dim row As DataRowView = oStanje.ResultListDView_STANJE_SKLADISTA.Item(i)
            If Not GetIzdatnica_AddSirovinaFlag() Then Continue For
            Dim Kolicina As Double = GetSirovina_IzdanaKolicina(mod_convert_data_DB_To_APP_Get_DOUBLE(row("SirMinKolicina")))
            ' As for the write-off, the drawn quantity must be above zero and must not exceed the
            ' stock on hand.
            If Kolicina <= 0 OrElse Kolicina > mod_convert_data_DB_To_APP_Get_DOUBLE(row("KolicinaNaSkladistu")) Then Continue For
            Dim SirName As String = mod_convert_data_DB_To_APP_Get_TEXT(row("SirName"))
            Dim Cijena As Double = GetSirovina_CijenaNeto_ByName(SirName)
            Dim Osnovica As Double = Math.Round(Cijena * Kolicina, 2)
            Dim PDV As Double = Math.Round(Osnovica * PDV_Postotak / 100, 2)
            res.Rows.Add(-1, -1, CInt(mod_convert_data_DB_To_APP_Get_INTEGER(row("SirID"))), SirName, GetPDV_ID_LastInTable(), _
                         Cijena, Kolicina, Osnovica, PDV, Osnovica + PDV, 0)
        Next
        ' An empty table makes DoWork skip the issue note for that day.
        Return res
    End Function

    ''' <summary>
    ''' Stocktake lines: every raw material that GetInventura_AddSirovinaFlag draws, with the stock as
    ''' recorded (kasa), as found (GetInventura_ZatecenoStanje) and their difference, in quantity and
    ''' at the net price.
    ''' </summary>
    Public Function GetInventura_Sirovine(ByVal InDate As DateTime) As DataTable
        ' Rows.Add below fills these twelve columns by position, so their order must match its
        ' arguments.
        Dim res As New DataTable
        res.Columns.Add("ins_id_pk", GetType(Integer))
        res.Columns.Add("ins_in_id_fk", GetType(Integer))
        res.Columns.Add("ins_sir_id_fk", GetType(Integer))
        res.Columns.Add("si_ime", GetType(String))
        res.Columns.Add("ins_sir_stanje_zateceno", GetType(Double))
        res.Columns.Add("ins_sir_stanje_kasa", GetType(Double))
        res.Columns.Add("ins_sir_stanje_razlika", GetType(Double))
        res.Columns.Add("ins_sir_prosj_nab_cijena", GetType(Double))
        res.Columns.Add("ins_fin_stanje_zateceno", GetType(Double))
        res.Columns.Add("ins_fin_stanje_kasa", GetType(Double))
        res.Columns.Add("ins_fin_stanje_razlika", GetType(Double))
        res.Columns.Add("ins_pov_nak_razlika", GetType(Double))

        ' The stock is read over the same range as for the other two documents, from 1 January of
        ' the day's year up to the day.
        Dim oStanje As cls_sklad_stanje_osnovno = DBobj.DBase_Get_STANJE_SKLADISTA_OSNOVNO(New DateTime(InDate.Year, 1, 1, 0, 0, 0), InDate)
        For i As Integer = 0 To oStanje.ResultListDView_STANJE_SKLADISTA.Count - 1
            Dim row As DataRowView = oStanje.ResultListDView_STANJE_SKLADISTA.Item(i)
            If Not GetInventura_AddSirovinaFlag() Then Continue For
            Dim SirName As String = mod_convert_data_DB_To_APP_Get_TEXT(row("SirName"))
            ' The recorded stock is rounded to cents first, so the found stock, the difference and
            ' the values are all built on the rounded figure.
            Dim Kasa As Double = Math.Round(mod_convert_data_DB_To_APP_Get_DOUBLE(row("KolicinaNaSkladistu")), 2)
            ' Nothing limits the found stock against the recorded one, so the difference can be
            ' negative, zero or positive.
            Dim Zateceno As Double = GetInventura_ZatecenoStanje(Kasa)
            Dim Cijena As Double = GetSirovina_CijenaNeto_ByName(SirName)
            ' Both IDs are DBNull here, unlike the -1 used in the other two tables. Each value is
            ' rounded on its own: recorded 10.00, found 9.50 and price 4.00 give a difference of
            ' -0.50 and values of 38.00, 40.00 and -2.00.
            res.Rows.Add(DBNull.Value, DBNull.Value, CInt(mod_convert_data_DB_To_APP_Get_INTEGER(row("SirID"))), SirName, _
                         Zateceno, Kasa, Math.Round(Zateceno - Kasa, 2), Cijena, _
                         Math.Round(Zateceno * Cijena, 2), Math.Round(Kasa * Cijena, 2), Math.Round((Zateceno - Kasa) * Cijena, 2), 0)
        Next
        ' RecalculateTotalValue in GetInventura_ForCurrentDate works out the total from these
        ' rows.
        Return res
    End Function

End Class
