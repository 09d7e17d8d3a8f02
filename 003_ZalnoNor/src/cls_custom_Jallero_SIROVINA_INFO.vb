''' <summary>
''' Builds a stock card and quantity and value totals for one item from a DataSet. In that DataSet,
''' table 0 holds the item row and tables 1 to 5 hold PRIMKE, IZDATNICE, OTPISI, INVENTURE and
''' RACUNI line rows, in that order. The constructor does all the work. It copies the item fields,
''' then sums each document table over all its rows and over the rows dated on or after DateStart,
''' which it also copies into the PERIOD tables. It then calls the Kartica methods in a fixed order.
''' Kartica_Fill_DTable_FULL merges every document row into one table, sorts it and writes a running
''' quantity, average price and value. Kartica_Copy_DTable_FULL_TO_RESULT reads that sorted view for
''' the opening and closing state, the period totals and the period rows.
''' Kartica_Copy_DTable_RESULT_TO_DNEVNO folds runs of same-date rows of type 6 into daily rows.
''' Each step reads tables the previous one filled, so the order cannot change.
''' </summary>
Public Class cls_custom_Jallero_SIROVINA_INFO
    ''' <summary>
    ''' DateStart splits every document table: rows dated on or after it count as period rows, while
    ''' earlier rows feed only the up-to-date totals and the opening state of the card. The
    ''' comparison includes the time part of both dates.
    ''' </summary>
    Public DateStart As Date
    Public DateEnd As Date
    ''' <summary>
    ''' When this is left at its default Date value, whose Year is 1, bill rows are tested against
    ''' DateStart by rz_dan; otherwise by rz_vrijeme.
    ''' </summary>
    Public DateEnd_Vrijeme As Date
    Public DateEnd_Nadnevak As Date
    ''' <summary>
    ''' The value -1 switches the filter off. With IncludeOnly set, only RACUNI rows whose
    ''' rz_placanje_id_fk equals it count toward bill totals. With ExcludeOnly set, rows of every
    ''' other payment id count. The two filters are checked independently, both in the constructor
    ''' and in the card totals.
    ''' </summary>
    Public PayType_ID_IncludeOnly As Integer
    Public PayType_ID_ExcludeOnly As Integer

    ''' <summary>
    ''' Always created. Its fields keep their default values when table 0 of the DataSet has no
    ''' rows.
    ''' </summary>
    Public SirovinaObj As cls_osn_SIROVINA_Item

    '******************************* RAW DTABLES *******************************
    '***************************************************************************
    Public DTable_Raw_PRIMKE_STAVKE_UP_TO_DATE As DataTable
    ''' <summary>
    ''' The UP_TO_DATE tables are the DataSet's own tables 1 to 5, assigned by reference, so the
    ''' rows read here belong to the caller's DataSet.
    ''' </summary>
    Public DTable_Raw_IZDATNICE_STAVKE_UP_TO_DATE As DataTable
    Public DTable_Raw_OTPISI_STAVKE_UP_TO_DATE As DataTable
    Public DTable_Raw_INVENTURE_STAVKE_UP_TO_DATE As DataTable
    Public DTable_Raw_RACUNI_STAVKE_UP_TO_DATE As DataTable
    ''' <summary>
    ''' The PERIOD tables start as schema-only clones and receive, through ImportRow, the rows dated
    ''' on or after DateStart. The bill table also depends on the payment filters.
    ''' </summary>
    Public DTable_Raw_PRIMKE_STAVKE_PERIOD As DataTable
    Public DTable_Raw_IZDATNICE_STAVKE_PERIOD As DataTable
    Public DTable_Raw_OTPISI_STAVKE_PERIOD As DataTable
    Public DTable_Raw_INVENTURE_STAVKE_PERIOD As DataTable
    Public DTable_Raw_RACUNI_STAVKE_PERIOD As DataTable

    '******************************** NABAVA ***********************************
    '***************************************************************************
    Public var_Nabava_Kolicina_UpToDate_Total As Double
    Public var_Nabava_Iznos_UpToDate_Total As Double
    ''' <summary>
    ''' Overwritten for each PRIMKE row, so it ends as the price of the final row in table order,
    ''' which is the newest only if the rows arrive sorted by date.
    ''' </summary>
    Public var_Nabava_Cijena_UpToDate_Zadnja As Double
    ''' <summary>
    ''' Total value divided by total quantity, rounded to 2 places. It is 0 when the quantity sums
    ''' to 0, and it is replaced by the last price when the result is negative.
    ''' </summary>
    Public var_Nabava_Cijena_UpToDate_Prosjek_Po_JMJ As Double
    Public var_Nabava_Kolicina_Period_Total As Double
    Public var_Nabava_Iznos_Period_Total As Double
    Public var_Nabava_Cijena_Period_Zadnja As Double
    Public var_Nabava_Cijena_Period_Prosjek_Po_JMJ As Double
    '******************************** UTROSAK **********************************
    '***************************************************************************
    Public var_Utrosena_Kolicina_Izdatnice_UpToDate_Total As Double
    ''' <summary>
    ''' Issue and write-off sums add stored quantities and values as they are. The inventory sums
    ''' keep the sign of each difference, so surpluses and shortages offset each other.
    ''' </summary>
    Public var_Utrosena_Vrijednost_Izdatnice_UpToDate_Total As Double
    Public var_Utrosena_Kolicina_Izdatnice_Period_Total As Double
    Public var_Utrosena_Vrijednost_Izdatnice_Period_Total As Double
    Public var_Utrosena_Kolicina_Otpis_UpToDate As Double
    Public var_Utrosena_Vrijednost_Otpis_UpToDate As Double
    Public var_Utrosena_Kolicina_Otpis_Period As Double
    Public var_Utrosena_Vrijednost_Otpis_Period As Double
    Public var_Utrosena_Kolicina_Inventura_UpToDate As Double
    Public var_Utrosena_Vrijednost_Inventura_UpToDate As Double
    Public var_Utrosena_Kolicina_Inventura_Period As Double
    Public var_Utrosena_Vrijednost_Inventura_Period As Double
    Public var_Utrosena_Kolicina_Racuni_UpToDate As Double
    ''' <summary>
    ''' Bill quantities come from UTROSENA_KOLICINA after the payment filters; no value column is
    ''' read, and the period value is derived from quantity and price instead.
    ''' </summary>
    Public var_Utrosena_Kolicina_Racuni_Period As Double
    ''' <summary>
    ''' Period bill quantity times the up-to-date average purchase price; for example 12 units at
    ''' 2.67 give 32.04.
    ''' </summary>
    Public var_UtrosenaVrijednost_Racuni_Period As Double

    '******************************** KARTICA **********************************
    '***************************************************************************
    Public ResultList_Kartica_RACUN As DataTable
    ''' <summary>
    ''' Holds only card rows dated on or after DateStart, in date-then-row-type order, with each
    ''' bill row kept separate and the running balance columns already filled.
    ''' </summary>
    Public ResultList_Kartica_RACUN_DView As DataView
    ''' <summary>
    ''' Same rows as ResultList_Kartica_RACUN, except that each run of consecutive rows of type 6
    ''' sharing one Datum becomes a single row.
    ''' </summary>
    Public ResultList_Kartica_DNEVNO As DataTable 'Rezultantna lista samo sa Osnovnim poljima i finalnim proracunima
    Public ResultList_Kartica_DNEVNO_DView As DataView 'Rezultantna lista samo sa Osnovnim poljima i finalnim proracunima
    Public ResultList_Kartica_TO_SHOW As DataTable 'Rezultantna lista samo sa Osnovnim poljima i finalnim proracunima
    ''' <summary>
    ''' ResultList_Kartica_TO_SHOW is the same table object as ResultList_Kartica_DNEVNO, so a
    ''' change made through either one shows in both.
    ''' </summary>
    Public ResultList_Kartica_TO_SHOW_DView As DataView 'Rezultantna lista samo sa Osnovnim poljima i finalnim proracunima

    ''' <summary>
    ''' One row per document line over the whole up-to-date range, with no DateStart or payment
    ''' filter; its default view is sorted by Datum then RowTypeID and carries the running balance.
    ''' </summary>
    Public ResultList_Kartica_FULL As DataTable
    Public ResultListDView_Kartica_FULL As DataView

    ''' <summary>
    ''' Opening values come from the last sorted card row dated before DateStart, and closing values
    ''' from the last row on or after it.
    ''' </summary>
    Public v_kartica_poc_stanje_skladista As Double
    Public v_kartica_poc_srednja_cijena_JMJ As Double
    Public v_kartica_poc_fin_vrij_skladista As Double
    Public v_kartica_zav_stanje_skladista As Double
    Public v_kartica_zav_srednja_cijena_JMJ As Double
    Public v_kartica_zav_fin_vrij_skladista As Double

    ''' <summary>
    ''' Period totals are built row by row in Kartica_Copy_DTable_FULL_TO_RESULT, each term rounded
    ''' to 2 places before it is added.
    ''' </summary>
    Public v_kartica_uk_nab_kolicina_JMJ As Double
    Public v_kartica_uk_nab_fin_vrijednost As Double

    ''' <summary>
    ''' SVI_SKLAD_DOKUMENTI sums UtrosakJMJ of every period card row. RACUNI_ALL sums only rows of
    ''' type 6. ZA_PLACANJE and BEZ_PLACANJA apply the include and exclude payment filters to those
    ''' same rows. Every financial value uses the row's running average price, not a document price.
    ''' </summary>
    Public v_kartica_uk_utrosena_kolicina_JMJ_SVI_SKLAD_DOKUMENTI As Double
    Public v_kartica_uk_utrosena_fin_nab_vrij_SVI_SKLAD_DOKUMENTI As Double
    Public v_kartica_uk_utrosena_kolicina_JMJ_RACUNI_ALL As Double
    Public v_kartica_uk_utrosena_fin_nab_vrij_RACUNI_ALL As Double
    Public v_kartica_uk_utrosena_kolicina_JMJ_RACUNI_ZA_PLACANJE As Double
    Public v_kartica_uk_utrosena_fin_nab_vrij_RACUNI_ZA_PLACANJE As Double
    Public v_kartica_uk_utrosena_kolicina_JMJ_RACUNI_BEZ_PLACANJA As Double
    Public v_kartica_uk_utrosena_fin_nab_vrij_RACUNI_BEZ_PLACANJA As Double

    ''' <summary>
    ''' Does all processing, so callers only construct the object and read its public fields.
    ''' v_ResultDSet needs at least six tables in the order the assignments below expect. Each loop
    ''' reads named columns, so a table lacking one of them throws when its first row is read.
    ''' </summary>
    Sub New(ByVal v_StartDate As Date, ByVal v_EndDate As Date, ByVal v_EndDate_Vrijeme As Date, ByVal v_EndDate_Nadnevak As Date, ByVal v_PType_Included As Integer, ByVal v_PType_Excluded As Integer, ByVal v_ResultDSet As DataSet)
        Dim i As Integer
        Dim tmp_ItemCount As Integer
        Dim tmp_Nadnevak As Date
        Dim tmp_PayTypeID As Integer
        Dim tmpDate As Date

        Me.DateStart = v_StartDate
        Me.DateEnd = v_EndDate
        Me.DateEnd_Vrijeme = v_EndDate_Vrijeme
        Me.DateEnd_Nadnevak = v_EndDate_Nadnevak
        Me.PayType_ID_IncludeOnly = v_PType_Included
        Me.PayType_ID_ExcludeOnly = v_PType_Excluded

        ' The table index fixes the meaning: 1 PRIMKE, 2 IZDATNICE, 3 OTPISI, 4 INVENTURE and 5
        ' RACUNI; swapping tables in the query would silently mix up the totals.
        Me.DTable_Raw_PRIMKE_STAVKE_UP_TO_DATE = v_ResultDSet.Tables(1)
        Me.DTable_Raw_IZDATNICE_STAVKE_UP_TO_DATE = v_ResultDSet.Tables(2)
        Me.DTable_Raw_OTPISI_STAVKE_UP_TO_DATE = v_ResultDSet.Tables(3)
        Me.DTable_Raw_INVENTURE_STAVKE_UP_TO_DATE = v_ResultDSet.Tables(4)
        Me.DTable_Raw_RACUNI_STAVKE_UP_TO_DATE = v_ResultDSet.Tables(5)

        ' The PERIOD tables must be cloned before the loops run, because ImportRow needs a target
        ' with matching columns and Clone supplies the schema without any rows.
        Me.DTable_Raw_PRIMKE_STAVKE_PERIOD = Me.DTable_Raw_PRIMKE_STAVKE_UP_TO_DATE.Clone
        Me.DTable_Raw_IZDATNICE_STAVKE_PERIOD = Me.DTable_Raw_IZDATNICE_STAVKE_UP_TO_DATE.Clone
        Me.DTable_Raw_OTPISI_STAVKE_PERIOD = Me.DTable_Raw_OTPISI_STAVKE_UP_TO_DATE.Clone
        Me.DTable_Raw_INVENTURE_STAVKE_PERIOD = Me.DTable_Raw_INVENTURE_STAVKE_UP_TO_DATE.Clone
        Me.DTable_Raw_RACUNI_STAVKE_PERIOD = Me.DTable_Raw_RACUNI_STAVKE_UP_TO_DATE.Clone

        Me.SirovinaObj = New cls_osn_SIROVINA_Item
        ' Only the first row of table 0 is read. Values go through the mod_CONVERT_DATA helpers,
        ' so database nulls are handled the way those helpers define.
        If v_ResultDSet.Tables(0).Rows.Count <> 0 Then
            Me.SirovinaObj.ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(v_ResultDSet.Tables(0).Rows(0)!si_id_pk)
            Me.SirovinaObj.Sifra = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(v_ResultDSet.Tables(0).Rows(0)!si_sifra)
            Me.SirovinaObj.Naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(v_ResultDSet.Tables(0).Rows(0)!si_ime)
            Me.SirovinaObj.JMJ = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(v_ResultDSet.Tables(0).Rows(0)!si_jmj)
            Me.SirovinaObj.Kategorija_Naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(v_ResultDSet.Tables(0).Rows(0)!sysk_name)
            Me.SirovinaObj.Kategorija_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(v_ResultDSet.Tables(0).Rows(0)!si_kategorija_fk)
            Me.SirovinaObj.GrupaSir_Naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(v_ResultDSet.Tables(0).Rows(0)!gs_name)
            Me.SirovinaObj.GrupaSir_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(v_ResultDSet.Tables(0).Rows(0)!si_grupa_fk)
            Me.SirovinaObj.MinKolicina = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(v_ResultDSet.Tables(0).Rows(0)!si_min_kolicina)
            Me.SirovinaObj.PovratnaNaknada = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(v_ResultDSet.Tables(0).Rows(0)!si_povratna_naknada)
            Me.SirovinaObj.Kalo = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(v_ResultDSet.Tables(0).Rows(0)!si_kalo)
            Me.SirovinaObj.VrijemeKreiranja = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(v_ResultDSet.Tables(0).Rows(0)!si_time_inserted)
            Me.SirovinaObj.Aktivan = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_BOOLEAN(v_ResultDSet.Tables(0).Rows(0)!si_active)
        End If
        ' Each PRIMKE row adds to the up-to-date totals. Rows whose pr_datum_knjizenja is on or
        ' after DateStart also add to the period totals and are copied into the PERIOD table.
        tmp_ItemCount = Me.DTable_Raw_PRIMKE_STAVKE_UP_TO_DATE.Rows.Count
        For i = 0 To tmp_ItemCount - 1
            tmp_Nadnevak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(Me.DTable_Raw_PRIMKE_STAVKE_UP_TO_DATE.Rows(i)!pr_datum_knjizenja)
            Me.var_Nabava_Kolicina_UpToDate_Total += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_PRIMKE_STAVKE_UP_TO_DATE.Rows(i)!ps_si_nabavljena_kolicina)
            Me.var_Nabava_Iznos_UpToDate_Total += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_PRIMKE_STAVKE_UP_TO_DATE.Rows(i)!ps_tot_osnovica)
            Me.var_Nabava_Cijena_UpToDate_Zadnja = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_PRIMKE_STAVKE_UP_TO_DATE.Rows(i)!ps_si_cijena_osnovna_netto)
            If tmp_Nadnevak >= DateStart Then
                Me.var_Nabava_Kolicina_Period_Total += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_PRIMKE_STAVKE_UP_TO_DATE.Rows(i)!ps_si_nabavljena_kolicina)
                Me.var_Nabava_Iznos_Period_Total += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_PRIMKE_STAVKE_UP_TO_DATE.Rows(i)!ps_tot_osnovica)
                Me.var_Nabava_Cijena_Period_Zadnja = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_PRIMKE_STAVKE_UP_TO_DATE.Rows(i)!ps_si_cijena_osnovna_netto)
                Me.DTable_Raw_PRIMKE_STAVKE_PERIOD.ImportRow(Me.DTable_Raw_PRIMKE_STAVKE_UP_TO_DATE.Rows(i))
            End If
        Next
        ' Worked example: a row of 10 units worth 25.00 and a row of 5 units worth 15.00 give
        ' 40.00 / 15 = 2.666..., which is stored as 2.67.
        If Me.var_Nabava_Kolicina_UpToDate_Total <> 0 Then
            Me.var_Nabava_Cijena_UpToDate_Prosjek_Po_JMJ = Math.Round(Me.var_Nabava_Iznos_UpToDate_Total / Me.var_Nabava_Kolicina_UpToDate_Total, 2)
        Else
            Me.var_Nabava_Cijena_UpToDate_Prosjek_Po_JMJ = 0
        End If
        ' A negative average falls back to the last row's price, while a zero average is kept as
        ' zero.
        If Me.var_Nabava_Cijena_UpToDate_Prosjek_Po_JMJ < 0 Then
            Me.var_Nabava_Cijena_UpToDate_Prosjek_Po_JMJ = Me.var_Nabava_Cijena_UpToDate_Zadnja
        End If
        ' The period average uses only rows on or after DateStart and has no fallback for a
        ' negative result, unlike the up-to-date average.
        If Me.var_Nabava_Kolicina_Period_Total <> 0 Then
            Me.var_Nabava_Cijena_Period_Prosjek_Po_JMJ = Math.Round(Me.var_Nabava_Iznos_Period_Total / Me.var_Nabava_Kolicina_Period_Total, 2)
        Else
            Me.var_Nabava_Cijena_Period_Prosjek_Po_JMJ = 0
        End If

        '******************************** IZDATNICE *********************************
        '****************************************************************************
        tmp_ItemCount = Me.DTable_Raw_IZDATNICE_STAVKE_UP_TO_DATE.Rows.Count
        ' IZDATNICE rows follow the same split as PRIMKE, dated by iz_datum. Quantity and value
        ' are summed exactly as stored.
        For i = 0 To tmp_ItemCount - 1
            tmp_Nadnevak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(Me.DTable_Raw_IZDATNICE_STAVKE_UP_TO_DATE.Rows(i)!iz_datum)
            Me.var_Utrosena_Kolicina_Izdatnice_UpToDate_Total += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_IZDATNICE_STAVKE_UP_TO_DATE.Rows(i)!is_kolicina)
            Me.var_Utrosena_Vrijednost_Izdatnice_UpToDate_Total += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_IZDATNICE_STAVKE_UP_TO_DATE.Rows(i)!is_tot_osnovica)
            If tmp_Nadnevak >= DateStart Then
                Me.var_Utrosena_Kolicina_Izdatnice_Period_Total += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_IZDATNICE_STAVKE_UP_TO_DATE.Rows(i)!is_kolicina)
                Me.var_Utrosena_Vrijednost_Izdatnice_Period_Total += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_IZDATNICE_STAVKE_UP_TO_DATE.Rows(i)!is_tot_osnovica)
                Me.DTable_Raw_IZDATNICE_STAVKE_PERIOD.ImportRow(Me.DTable_Raw_IZDATNICE_STAVKE_UP_TO_DATE.Rows(i))
            End If
        Next

        '******************************* OTPISI ************************************
        '****************************************************************************
        tmp_ItemCount = Me.DTable_Raw_OTPISI_STAVKE_UP_TO_DATE.Rows.Count
        ' OTPISI rows follow the same split, dated by ot_datum.
        For i = 0 To tmp_ItemCount - 1
            tmp_Nadnevak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(Me.DTable_Raw_OTPISI_STAVKE_UP_TO_DATE.Rows(i)!ot_datum)
            Me.var_Utrosena_Kolicina_Otpis_UpToDate += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_OTPISI_STAVKE_UP_TO_DATE.Rows(i)!os_si_kolicina)
            Me.var_Utrosena_Vrijednost_Otpis_UpToDate += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_OTPISI_STAVKE_UP_TO_DATE.Rows(i)!os_tot_osnovica)
            If tmp_Nadnevak >= DateStart Then
                Me.var_Utrosena_Kolicina_Otpis_Period += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_OTPISI_STAVKE_UP_TO_DATE.Rows(i)!os_si_kolicina)
                Me.var_Utrosena_Vrijednost_Otpis_Period += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_OTPISI_STAVKE_UP_TO_DATE.Rows(i)!os_tot_osnovica)
                Me.DTable_Raw_OTPISI_STAVKE_PERIOD.ImportRow(Me.DTable_Raw_OTPISI_STAVKE_UP_TO_DATE.Rows(i))
            End If
        Next

        '******************************* INVENTURE *********************************
        '***************************************************************************
        tmp_ItemCount = Me.DTable_Raw_INVENTURE_STAVKE_UP_TO_DATE.Rows.Count
        ' INVENTURE rows follow the same split, dated by in_nadnevak. The signed quantity and
        ' value differences are summed as they are.
        For i = 0 To tmp_ItemCount - 1
            tmp_Nadnevak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(Me.DTable_Raw_INVENTURE_STAVKE_UP_TO_DATE.Rows(i)!in_nadnevak)
            Me.var_Utrosena_Kolicina_Inventura_UpToDate += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_INVENTURE_STAVKE_UP_TO_DATE.Rows(i)!ins_sir_stanje_razlika)
            Me.var_Utrosena_Vrijednost_Inventura_UpToDate += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_INVENTURE_STAVKE_UP_TO_DATE.Rows(i)!ins_fin_stanje_razlika)
            If tmp_Nadnevak >= DateStart Then
                Me.var_Utrosena_Kolicina_Inventura_Period += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_INVENTURE_STAVKE_UP_TO_DATE.Rows(i)!ins_sir_stanje_razlika)
                Me.var_Utrosena_Vrijednost_Inventura_Period += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_INVENTURE_STAVKE_UP_TO_DATE.Rows(i)!ins_fin_stanje_razlika)
                Me.DTable_Raw_INVENTURE_STAVKE_PERIOD.ImportRow(Me.DTable_Raw_INVENTURE_STAVKE_UP_TO_DATE.Rows(i))
            End If
        Next

        '***************************** RACUNI ****************************************
        '***************************************************************************
        tmp_ItemCount = Me.DTable_Raw_RACUNI_STAVKE_UP_TO_DATE.Rows.Count
        ' For each bill row, the payment id and the date used for the period test are read first.
        ' The three blocks below then decide whether the row counts, and through which filter.
        For i = 0 To tmp_ItemCount - 1
            tmp_PayTypeID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Me.DTable_Raw_RACUNI_STAVKE_UP_TO_DATE.Rows(i)!rz_placanje_id_fk)
            ' An unset Date has Year 1, so without an end time the day column rz_dan drives the
            ' period test instead of rz_vrijeme.
            If Not Me.DateEnd_Vrijeme.Year = 1 Then
                tmpDate = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(Me.DTable_Raw_RACUNI_STAVKE_UP_TO_DATE.Rows(i)!rz_vrijeme)
            Else
                tmpDate = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(Me.DTable_Raw_RACUNI_STAVKE_UP_TO_DATE.Rows(i)!rz_dan)
            End If
            ' Include filter: a row counts only when its payment id equals PayType_ID_IncludeOnly.
            ' Only the period test uses tmpDate; the up-to-date sum takes every matching row.
            If Not Me.PayType_ID_IncludeOnly = -1 Then
                If Me.PayType_ID_IncludeOnly = tmp_PayTypeID Then
                    Me.var_Utrosena_Kolicina_Racuni_UpToDate += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_RACUNI_STAVKE_UP_TO_DATE.Rows(i)!UTROSENA_KOLICINA)
                    If tmpDate >= Me.DateStart Then
                        Me.var_Utrosena_Kolicina_Racuni_Period += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_RACUNI_STAVKE_UP_TO_DATE.Rows(i)!UTROSENA_KOLICINA)
                        Me.DTable_Raw_RACUNI_STAVKE_PERIOD.ImportRow(Me.DTable_Raw_RACUNI_STAVKE_UP_TO_DATE.Rows(i))
                    End If
                End If
            End If
            ' Exclude filter: a row counts when its payment id differs from
            ' PayType_ID_ExcludeOnly. This block runs whether or not the include block already
            ' counted the row.
            If Not Me.PayType_ID_ExcludeOnly = -1 Then
                If Not Me.PayType_ID_ExcludeOnly = tmp_PayTypeID Then
                    Me.var_Utrosena_Kolicina_Racuni_UpToDate += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_RACUNI_STAVKE_UP_TO_DATE.Rows(i)!UTROSENA_KOLICINA)
                    If tmpDate >= Me.DateStart Then
                        Me.var_Utrosena_Kolicina_Racuni_Period += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_RACUNI_STAVKE_UP_TO_DATE.Rows(i)!UTROSENA_KOLICINA)
                        Me.DTable_Raw_RACUNI_STAVKE_PERIOD.ImportRow(Me.DTable_Raw_RACUNI_STAVKE_UP_TO_DATE.Rows(i))
                    End If
                End If
            End If
            ' With both filters at -1, every bill row counts. Example: with IncludeOnly 3 and
            ' ExcludeOnly -1, a row with payment id 3 counts through the first block only, and a
            ' row with id 2 counts nowhere.
            If Me.PayType_ID_IncludeOnly = -1 And Me.PayType_ID_ExcludeOnly = -1 Then
                Me.var_Utrosena_Kolicina_Racuni_UpToDate += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_RACUNI_STAVKE_UP_TO_DATE.Rows(i)!UTROSENA_KOLICINA)
                If tmpDate >= Me.DateStart Then
                    Me.var_Utrosena_Kolicina_Racuni_Period += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_RACUNI_STAVKE_UP_TO_DATE.Rows(i)!UTROSENA_KOLICINA)
                    Me.DTable_Raw_RACUNI_STAVKE_PERIOD.ImportRow(Me.DTable_Raw_RACUNI_STAVKE_UP_TO_DATE.Rows(i))
                End If
            End If
        Next

        ' Priced at the up-to-date average, not the period average. This line must therefore stay
        ' after the PRIMKE block that sets that average.
        Me.var_UtrosenaVrijednost_Racuni_Period = Me.var_Utrosena_Kolicina_Racuni_Period * Me.var_Nabava_Cijena_UpToDate_Prosjek_Po_JMJ

        '****************************** KARTICA ************************************
        '***************************************************************************
        Me.ResultList_Kartica_FULL = Me.Kartica_GetEmpty_ResultDataTable()
        Me.ResultList_Kartica_RACUN = Me.Kartica_GetEmpty_ResultDataTable()
        Me.ResultList_Kartica_DNEVNO = Me.Kartica_GetEmpty_ResultDataTable()
        Me.Kartica_Fill_DTable_FULL()
        Me.Kartica_Copy_DTable_FULL_TO_RESULT()
        Me.Kartica_Copy_DTable_RESULT_TO_DNEVNO()
        Me.ResultList_Kartica_TO_SHOW = Me.ResultList_Kartica_DNEVNO
        ' The default view of the daily table is left unsorted, so its order is the order rows
        ' were added to ResultList_Kartica_DNEVNO.
        Me.ResultList_Kartica_TO_SHOW_DView = Me.ResultList_Kartica_TO_SHOW.DefaultView
    End Sub

    ''' <summary>
    ''' This column order is the positional order every Rows.Add call in the class relies on, so
    ''' adding or reordering a column means changing each of those calls. Temp_ID carries the
    ''' payment id on bill rows.
    ''' </summary>
    Private Function Kartica_GetEmpty_ResultDataTable() As DataTable
        Dim DTable_TMP_Kartica As DataTable

        DTable_TMP_Kartica = New DataTable

        DTable_TMP_Kartica.Columns.Add("RowTypeID", Type.GetType("System.Int32"))
        DTable_TMP_Kartica.Columns.Add("RowTypeName", Type.GetType("System.String"))
        DTable_TMP_Kartica.Columns.Add("ID_Dokumenta", Type.GetType("System.Int32"))
        DTable_TMP_Kartica.Columns.Add("Broj_Dokumenta", Type.GetType("System.String"))
        DTable_TMP_Kartica.Columns.Add("Datum", Type.GetType("System.DateTime"))
        DTable_TMP_Kartica.Columns.Add("DatumText", Type.GetType("System.String"))
        DTable_TMP_Kartica.Columns.Add("Opis", Type.GetType("System.String"))
        DTable_TMP_Kartica.Columns.Add("Nabava", Type.GetType("System.Double"))
        DTable_TMP_Kartica.Columns.Add("UtrosakJMJ", Type.GetType("System.Double"))
        DTable_TMP_Kartica.Columns.Add("NabavnaCijena", Type.GetType("System.Double"))
        DTable_TMP_Kartica.Columns.Add("StanjeJMJ", Type.GetType("System.Double"))
        DTable_TMP_Kartica.Columns.Add("ProsVrijednost", Type.GetType("System.Double"))
        DTable_TMP_Kartica.Columns.Add("Vrijednost", Type.GetType("System.Double"))
        DTable_TMP_Kartica.Columns.Add("Temp_ID", Type.GetType("System.Int32"))
        Return DTable_TMP_Kartica

    End Function

    ''' <summary>
    ''' Works in two phases. First, every line from the five UP_TO_DATE tables becomes a card row
    ''' with an incoming quantity in Nabava or an outgoing one in UtrosakJMJ; StanjeJMJ,
    ''' ProsVrijednost and Vrijednost are left null. Second, one walk over the sorted view fills
    ''' those three columns as a running balance. Every row is used, whatever DateStart or the
    ''' payment filters say.
    ''' </summary>
    Private Sub Kartica_Fill_DTable_FULL()
        Dim i As Integer
        Dim j As Integer
        Dim tmp_RacunCount As Integer
        Dim tmp_NadnevakRacuna As Date
        Dim tmp_VrijemeRacuna As Date
        Dim tmp_PrimatCount As Integer
        Dim tmp_PrimatNetoPoJMJ As Double
        Dim tmp_PrimatRabat As Double
        Dim tmp_PrimatCijenaBezRabata As Double
        Dim tmp_IzdatnicaCount As Integer
        Dim tmp_OtpisCount As Integer
        Dim tmp_InventuraCount As Integer
        Dim tmp_Temp_DiffKol As Double
        Dim tmp_Temp_KolicinaRemovedFromStock As Double
        Dim tmp_VrijednostStanja_Predhodna As Double
        Dim tmp_VrijednostStanja_Current As Double
        Dim tmp_CijenaStanja_Predhodna As Double
        Dim tmp_CijenaStanja_Current As Double
        Dim tmp_RowTypeID As Integer
        Dim tmp_Vrijednost_Izdata_Stara_Postojeca As Double
        Dim tmp_Vrijednost_Izdata_Dodajem_Od_Primke As Double
        Dim p As Integer

        ' Bill rows: Datum takes rz_dan and drives the sort, while DatumText shows rz_vrijeme with
        ' hours and minutes. Nabava is 0, and the payment id goes into Temp_ID for the later
        ' filter checks.
        tmp_RacunCount = Me.DTable_Raw_RACUNI_STAVKE_UP_TO_DATE.Rows.Count
        For i = 0 To tmp_RacunCount - 1
            tmp_NadnevakRacuna = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(Me.DTable_Raw_RACUNI_STAVKE_UP_TO_DATE.Rows(i)!rz_dan)
            tmp_VrijemeRacuna = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(Me.DTable_Raw_RACUNI_STAVKE_UP_TO_DATE.Rows(i)!rz_vrijeme)
            Me.ResultList_Kartica_FULL.Rows.Add(mod_CONSTANTS.Enum_KarticaSirovineRowType.RACUN, _
                                                mod_LANGUAGE.frm_MatKartica_Cls_RACUN, _
                                                Me.DTable_Raw_RACUNI_STAVKE_UP_TO_DATE.Rows(i)!rz_id_pk, _
                                                Me.DTable_Raw_RACUNI_STAVKE_UP_TO_DATE.Rows(i)!rz_broj_full, _
                                                tmp_NadnevakRacuna, _
                                                tmp_VrijemeRacuna.ToString("dd.MM.yyyy HH:mm"), _
                                                DBNull.Value, _
                                                0, _
                                                Me.DTable_Raw_RACUNI_STAVKE_UP_TO_DATE.Rows(i)!UTROSENA_KOLICINA, _
                                                DBNull.Value, _
                                                DBNull.Value, _
                                                DBNull.Value, _
                                                DBNull.Value, _
                                                Me.DTable_Raw_RACUNI_STAVKE_UP_TO_DATE.Rows(i)!rz_placanje_id_fk)
        Next

        ' PRIMKE rows put the document quantity into Nabava and a discounted unit price into
        ' NabavnaCijena; their Opis comes from do_name.
        tmp_PrimatCount = Me.DTable_Raw_PRIMKE_STAVKE_UP_TO_DATE.Rows.Count
        For i = 0 To tmp_PrimatCount - 1
            tmp_PrimatNetoPoJMJ = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_PRIMKE_STAVKE_UP_TO_DATE.Rows(i)!ps_si_cijena_osnovna_netto)
            tmp_PrimatRabat = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.DTable_Raw_PRIMKE_STAVKE_UP_TO_DATE.Rows(i)!ps_rabat_postotak)
            ' Worked example: a net price of 2.50 with ps_rabat_postotak 10 gives (100 - 10) *
            ' 2.50 / 100 = 2.25.
            tmp_PrimatCijenaBezRabata = Math.Round((100 - tmp_PrimatRabat) * tmp_PrimatNetoPoJMJ / 100, 2)

            ' tmp_NadnevakRacuna serves as the date variable for every document type below, not
            ' only for bills.
            tmp_NadnevakRacuna = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(Me.DTable_Raw_PRIMKE_STAVKE_UP_TO_DATE.Rows(i)!pr_datum_knjizenja)

            Me.ResultList_Kartica_FULL.Rows.Add(mod_CONSTANTS.Enum_KarticaSirovineRowType.PRIMKA, _
                                                mod_LANGUAGE.frm_MatKartica_Cls_NABAVA, _
                                                Me.DTable_Raw_PRIMKE_STAVKE_UP_TO_DATE.Rows(i)!pr_id_pk, _
                                                Me.DTable_Raw_PRIMKE_STAVKE_UP_TO_DATE.Rows(i)!pr_sys_broj, _
                                                tmp_NadnevakRacuna, _
                                                tmp_NadnevakRacuna.ToString("dd.MM.yyyy"), _
                                                Me.DTable_Raw_PRIMKE_STAVKE_UP_TO_DATE.Rows(i)!do_name, _
                                                Me.DTable_Raw_PRIMKE_STAVKE_UP_TO_DATE.Rows(i)!ps_si_nabavljena_kolicina, _
                                                0, _
                                                tmp_PrimatCijenaBezRabata, _
                                                DBNull.Value, _
                                                DBNull.Value, _
                                                DBNull.Value, _
                                                DBNull.Value)
        Next

        ' OTPISI and IZDATNICE rows only remove stock: Nabava is 0, UtrosakJMJ is the document
        ' quantity and there is no price, so they never change the average.
        tmp_OtpisCount = Me.DTable_Raw_OTPISI_STAVKE_UP_TO_DATE.Rows.Count
        For i = 0 To tmp_OtpisCount - 1
            tmp_NadnevakRacuna = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(Me.DTable_Raw_OTPISI_STAVKE_UP_TO_DATE.Rows(i)!ot_datum)
            Me.ResultList_Kartica_FULL.Rows.Add(mod_CONSTANTS.Enum_KarticaSirovineRowType.OTPIS, _
                                                mod_LANGUAGE.frm_MatKartica_Cls_OTPIS, _
                                                Me.DTable_Raw_OTPISI_STAVKE_UP_TO_DATE.Rows(i)!ot_id_pk, _
                                                Me.DTable_Raw_OTPISI_STAVKE_UP_TO_DATE.Rows(i)!ot_broj, _
                                                tmp_NadnevakRacuna, _
                                                tmp_NadnevakRacuna.ToString("dd.MM.yyyy"), _
                                                Me.DTable_Raw_OTPISI_STAVKE_UP_TO_DATE.Rows(i)!ot_opis, _
                                                0, _
                                                Me.DTable_Raw_OTPISI_STAVKE_UP_TO_DATE.Rows(i)!os_si_kolicina, _
                                                DBNull.Value, _
                                                DBNull.Value, _
                                                DBNull.Value, _
                                                DBNull.Value, _
                                                DBNull.Value)
        Next
        tmp_IzdatnicaCount = Me.DTable_Raw_IZDATNICE_STAVKE_UP_TO_DATE.Rows.Count
        For i = 0 To tmp_IzdatnicaCount - 1
            tmp_NadnevakRacuna = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(Me.DTable_Raw_IZDATNICE_STAVKE_UP_TO_DATE.Rows(i)!iz_datum)
            Me.ResultList_Kartica_FULL.Rows.Add(mod_CONSTANTS.Enum_KarticaSirovineRowType.IZDATNICA, _
                                                mod_LANGUAGE.frm_MatKartica_Cls_IZDATNICA, _
                                                Me.DTable_Raw_IZDATNICE_STAVKE_UP_TO_DATE.Rows(i)!iz_id_pk, _
                                                Me.DTable_Raw_IZDATNICE_STAVKE_UP_TO_DATE.Rows(i)!iz_broj, _
                                                tmp_NadnevakRacuna, _
                                                tmp_NadnevakRacuna.ToString("dd.MM.yyyy"), _
                                                Me.DTable_Raw_IZDATNICE_STAVKE_UP_TO_DATE.Rows(i)!iz_opis, _
                                                0, _
                                                Me.DTable_Raw_IZDATNICE_STAVKE_UP_TO_DATE.Rows(i)!is_kolicina, _
                                                DBNull.Value, _
                                                DBNull.Value, _
                                                DBNull.Value, _
                                                DBNull.Value, _
                                                DBNull.Value)
        Next
        ' The sign of the inventory difference picks the column. A positive value goes to Nabava;
        ' otherwise the negated value goes to UtrosakJMJ, so both columns stay non-negative. A
        ' zero difference takes the Else branch and becomes a zero outgoing row. Both branches
        ' carry ins_sir_prosj_nab_cijena as NabavnaCijena.
        tmp_InventuraCount = Me.DTable_Raw_INVENTURE_STAVKE_UP_TO_DATE.Rows.Count
        For i = 0 To tmp_InventuraCount - 1
            ' Assigned without the converter helper, so a database null in ins_sir_stanje_razlika
            ' throws on conversion to Double.
            tmp_Temp_DiffKol = Me.DTable_Raw_INVENTURE_STAVKE_UP_TO_DATE.Rows(i)!ins_sir_stanje_razlika
            tmp_NadnevakRacuna = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(Me.DTable_Raw_INVENTURE_STAVKE_UP_TO_DATE.Rows(i)!in_nadnevak)
            If tmp_Temp_DiffKol > 0 Then
                Me.ResultList_Kartica_FULL.Rows.Add(mod_CONSTANTS.Enum_KarticaSirovineRowType.INVENTURA, _
                                                    mod_LANGUAGE.frm_MatKartica_Cls_INVENTURA, _
                                                    Me.DTable_Raw_INVENTURE_STAVKE_UP_TO_DATE.Rows(i)!in_id_pk, _
                                                    DBNull.Value, _
                                                    tmp_NadnevakRacuna, _
                                                    tmp_NadnevakRacuna.ToString("dd.MM.yyyy"), _
                                                    Me.DTable_Raw_INVENTURE_STAVKE_UP_TO_DATE.Rows(i)!in_napomena, _
                                                    tmp_Temp_DiffKol, _
                                                    0, _
                                                    Me.DTable_Raw_INVENTURE_STAVKE_UP_TO_DATE.Rows(i)!ins_sir_prosj_nab_cijena, _
                                                    DBNull.Value, _
                                                    DBNull.Value, _
                                                    DBNull.Value, _
                                                    DBNull.Value)
            Else
                tmp_Temp_DiffKol = tmp_Temp_DiffKol * -1
                Me.ResultList_Kartica_FULL.Rows.Add(mod_CONSTANTS.Enum_KarticaSirovineRowType.INVENTURA, _
                                                    mod_LANGUAGE.frm_MatKartica_Cls_INVENTURA, _
                                                    Me.DTable_Raw_INVENTURE_STAVKE_UP_TO_DATE.Rows(i)!in_id_pk, _
                                                    DBNull.Value, _
                                                    tmp_NadnevakRacuna, _
                                                    tmp_NadnevakRacuna.ToString("dd.MM.yyyy"), _
                                                    Me.DTable_Raw_INVENTURE_STAVKE_UP_TO_DATE.Rows(i)!in_napomena, _
                                                    0, _
                                                    tmp_Temp_DiffKol, _
                                                    Me.DTable_Raw_INVENTURE_STAVKE_UP_TO_DATE.Rows(i)!ins_sir_prosj_nab_cijena, _
                                                    DBNull.Value, _
                                                    DBNull.Value, _
                                                    DBNull.Value, _
                                                    DBNull.Value)
            End If

        Next
        ' Rows are sorted by date, then by row type. The balance loop walks this view, not
        ' insertion order, so document rows sharing a date are ordered by their RowTypeID values.
        Me.ResultListDView_Kartica_FULL = Me.ResultList_Kartica_FULL.DefaultView
        Me.ResultListDView_Kartica_FULL.Sort = "Datum, RowTypeID"
        ' tmp_VrijednostStanja_* hold stock quantities and tmp_CijenaStanja_* hold average prices
        ' after the previous row. Both start at 0, so the card assumes zero stock and zero price
        ' before its first row.
        tmp_VrijednostStanja_Predhodna = 0
        tmp_CijenaStanja_Predhodna = 0
        tmp_VrijednostStanja_Current = 0
        tmp_CijenaStanja_Current = 0
        p = Me.ResultListDView_Kartica_FULL.Count
        For j = 0 To p - 1
            tmp_RowTypeID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Me.ResultListDView_Kartica_FULL(j)("RowTypeID"))
            ' Worked example: a stock of 10 and a row with Nabava 5 give 15; a later row with
            ' UtrosakJMJ 4 gives 11. Each result is rounded to 2 places.
            tmp_VrijednostStanja_Current = Math.Round(tmp_VrijednostStanja_Predhodna + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.ResultListDView_Kartica_FULL(j)("Nabava")) - mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.ResultListDView_Kartica_FULL(j)("UtrosakJMJ")), 2)
            Me.ResultListDView_Kartica_FULL(j)("StanjeJMJ") = tmp_VrijednostStanja_Current
            ' Only rows of type 1 or 4 can change the average price; every other row carries the
            ' previous price forward.
            If tmp_RowTypeID = 1 Or tmp_RowTypeID = 4 Then
                ' tmp_Vrijednost_Izdata_Stara_Postojeca is the incoming row's value, Nabava ×
                ' NabavnaCijena. tmp_Vrijednost_Izdata_Dodajem_Od_Primke is the value of the stock
                ' held before it, previous quantity × previous price.
                tmp_Vrijednost_Izdata_Stara_Postojeca = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.ResultListDView_Kartica_FULL(j)("Nabava")) * mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.ResultListDView_Kartica_FULL(j)("NabavnaCijena"))
                tmp_Vrijednost_Izdata_Dodajem_Od_Primke = Math.Round(tmp_VrijednostStanja_Predhodna * tmp_CijenaStanja_Predhodna, 2)
                tmp_Temp_KolicinaRemovedFromStock = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.ResultListDView_Kartica_FULL(j)("Nabava"))

                ' With no positive stock before the row, the earlier stock is ignored and the
                ' price becomes the incoming price: 5 units at 3.00 give 15 / 5 = 3.00. A row of
                ' these types with Nabava 0 keeps the old price.
                If tmp_VrijednostStanja_Predhodna <= 0 Then
                    If tmp_Temp_KolicinaRemovedFromStock > 0 Then
                        tmp_CijenaStanja_Current = Math.Round(tmp_Vrijednost_Izdata_Stara_Postojeca / tmp_Temp_KolicinaRemovedFromStock, 2)
                    Else
                        tmp_CijenaStanja_Current = tmp_CijenaStanja_Predhodna
                    End If
                Else
                    ' Worked weighted average: 10 units held at 2.00 plus 5 incoming at 3.00 give
                    ' (15 + 20) / (10 + 5) = 2.33.
                    If tmp_Temp_KolicinaRemovedFromStock > 0 Then
                        If Not tmp_CijenaStanja_Predhodna = 0 Then
                            tmp_CijenaStanja_Current = Math.Round((tmp_Vrijednost_Izdata_Stara_Postojeca + tmp_Vrijednost_Izdata_Dodajem_Od_Primke) / (tmp_VrijednostStanja_Predhodna + tmp_Temp_KolicinaRemovedFromStock), 2)
                        Else
                            If Not tmp_Temp_KolicinaRemovedFromStock = 0 Then
                                tmp_CijenaStanja_Current = Math.Round(tmp_Vrijednost_Izdata_Stara_Postojeca / tmp_Temp_KolicinaRemovedFromStock, 2)
                            Else
                                tmp_CijenaStanja_Current = 0
                            End If
                        End If
                    Else
                        tmp_CijenaStanja_Current = tmp_CijenaStanja_Predhodna
                    End If
                End If

                Me.ResultListDView_Kartica_FULL(j)("ProsVrijednost") = tmp_CijenaStanja_Current

            Else
                tmp_CijenaStanja_Current = tmp_CijenaStanja_Predhodna
                Me.ResultListDView_Kartica_FULL(j)("ProsVrijednost") = tmp_CijenaStanja_Current
            End If

            ' The value is the running quantity times the running price and is not rounded; a
            ' negative stock yields a negative value.
            Me.ResultListDView_Kartica_FULL(j)("Vrijednost") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.ResultListDView_Kartica_FULL(j)("StanjeJMJ")) * mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.ResultListDView_Kartica_FULL(j)("ProsVrijednost"))
            ' Carrying the results forward makes each row depend on every row sorted before it, so
            ' changing the sort changes every balance.
            tmp_VrijednostStanja_Predhodna = tmp_VrijednostStanja_Current
            tmp_CijenaStanja_Predhodna = tmp_CijenaStanja_Current
        Next
    End Sub

    ''' <summary>
    ''' Reads the FULL view in its sorted order, so it must run after Kartica_Fill_DTable_FULL has
    ''' set that view and its sort.
    ''' </summary>
    Private Sub Kartica_Copy_DTable_FULL_TO_RESULT()
        Dim i As Integer
        Dim tmp_ItemCount As Integer
        Dim tmp_RowTypeID As Integer
        Dim tmp_Datum As Date
        Dim tmp_Nabava As Double
        Dim tmp_UtrosakJMJ As Double
        Dim tmp_NabavnaCijena As Double
        Dim tmp_StanjeJMJ As Double
        Dim tmp_ProsVrijednost As Double
        Dim tmp_Vrijednost As Double
        Dim tmp_PayTypeID As Integer

        tmp_ItemCount = Me.ResultListDView_Kartica_FULL.Count()
        For i = 0 To tmp_ItemCount - 1
            tmp_RowTypeID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Me.ResultListDView_Kartica_FULL(i)("RowTypeID"))
            tmp_Datum = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(Me.ResultListDView_Kartica_FULL(i)("Datum"))
            tmp_Nabava = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.ResultListDView_Kartica_FULL(i)("Nabava"))
            tmp_UtrosakJMJ = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.ResultListDView_Kartica_FULL(i)("UtrosakJMJ"))
            tmp_NabavnaCijena = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.ResultListDView_Kartica_FULL(i)("NabavnaCijena"))
            tmp_StanjeJMJ = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.ResultListDView_Kartica_FULL(i)("StanjeJMJ"))
            tmp_ProsVrijednost = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.ResultListDView_Kartica_FULL(i)("ProsVrijednost"))
            tmp_Vrijednost = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.ResultListDView_Kartica_FULL(i)("Vrijednost"))
            ' Temp_ID holds the payment id only on bill rows; other rows leave it null. The filter
            ' checks below use it only for rows of type 6.
            tmp_PayTypeID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Me.ResultListDView_Kartica_FULL(i)("Temp_ID"))
            ' The opening state is taken from the last sorted row dated before DateStart. A row
            ' dated exactly on DateStart sets only the closing state. Without such rows the
            ' opening values stay 0.
            If tmp_Datum < Me.DateStart Then
                Me.v_kartica_poc_stanje_skladista = tmp_StanjeJMJ
                Me.v_kartica_poc_srednja_cijena_JMJ = tmp_ProsVrijednost
                Me.v_kartica_poc_fin_vrij_skladista = tmp_Vrijednost
            End If
            If tmp_Datum >= Me.DateStart Then
                Me.v_kartica_zav_stanje_skladista = tmp_StanjeJMJ
                Me.v_kartica_zav_srednja_cijena_JMJ = tmp_ProsVrijednost
                Me.v_kartica_zav_fin_vrij_skladista = tmp_Vrijednost

                ' Worked example: a period row with Nabava 5 and a running price of 2.33 adds 5 to
                ' the quantity and 11.65 to the value. The value uses the average after the row,
                ' not the row's NabavnaCijena.
                Me.v_kartica_uk_nab_kolicina_JMJ += Math.Round(tmp_Nabava, 2)
                Me.v_kartica_uk_nab_fin_vrijednost += Math.Round(tmp_ProsVrijednost * tmp_Nabava, 2)
                ' Counts every outgoing row in the period, including OTPISI, IZDATNICE, negative
                ' inventory differences and bills.
                Me.v_kartica_uk_utrosena_kolicina_JMJ_SVI_SKLAD_DOKUMENTI += Math.Round(tmp_UtrosakJMJ, 2)
                Me.v_kartica_uk_utrosena_fin_nab_vrij_SVI_SKLAD_DOKUMENTI += Math.Round(tmp_ProsVrijednost * tmp_UtrosakJMJ, 2)
                ' Rows of type 6 also feed the bill totals and, through Temp_ID, the payment
                ' buckets.
                If tmp_RowTypeID = 6 Then
                    Me.v_kartica_uk_utrosena_kolicina_JMJ_RACUNI_ALL += Math.Round(tmp_UtrosakJMJ, 2)
                    Me.v_kartica_uk_utrosena_fin_nab_vrij_RACUNI_ALL += Math.Round(tmp_ProsVrijednost * tmp_UtrosakJMJ, 2)

                    ' Include bucket: a row is counted only when its payment id is not -1 and
                    ' equals PayType_ID_IncludeOnly.
                    If Not Me.PayType_ID_IncludeOnly = -1 Then
                        If Not tmp_PayTypeID = -1 Then
                            If Me.PayType_ID_IncludeOnly = tmp_PayTypeID Then
                                Me.v_kartica_uk_utrosena_kolicina_JMJ_RACUNI_ZA_PLACANJE += Math.Round(tmp_UtrosakJMJ, 2)
                                Me.v_kartica_uk_utrosena_fin_nab_vrij_RACUNI_ZA_PLACANJE += Math.Round(tmp_ProsVrijednost * tmp_UtrosakJMJ, 2)
                            End If
                        End If
                    End If
                    ' Exclude bucket: a row is counted when its payment id is not -1 and differs
                    ' from PayType_ID_ExcludeOnly. With both filters at -1, neither bucket
                    ' changes.
                    If Not Me.PayType_ID_ExcludeOnly = -1 Then
                        If Not tmp_PayTypeID = -1 Then
                            If Not Me.PayType_ID_ExcludeOnly = tmp_PayTypeID Then
                                Me.v_kartica_uk_utrosena_kolicina_JMJ_RACUNI_BEZ_PLACANJA += Math.Round(tmp_UtrosakJMJ, 2)
                                Me.v_kartica_uk_utrosena_fin_nab_vrij_RACUNI_BEZ_PLACANJA += Math.Round(tmp_ProsVrijednost * tmp_UtrosakJMJ, 2)
                            End If
                        End If
                    End If
                End If
                ' Only rows on or after DateStart are copied, with every column, the running
                ' balance included, unchanged. RACUN therefore starts at the first period row and
                ' follows the sorted order.
                Me.ResultList_Kartica_RACUN.Rows.Add(Me.ResultListDView_Kartica_FULL(i)("RowTypeID"), _
                                                     Me.ResultListDView_Kartica_FULL(i)("RowTypeName"), _
                                                     Me.ResultListDView_Kartica_FULL(i)("ID_Dokumenta"), _
                                                     Me.ResultListDView_Kartica_FULL(i)("Broj_Dokumenta"), _
                                                     Me.ResultListDView_Kartica_FULL(i)("Datum"), _
                                                     Me.ResultListDView_Kartica_FULL(i)("DatumText"), _
                                                     Me.ResultListDView_Kartica_FULL(i)("Opis"), _
                                                     Me.ResultListDView_Kartica_FULL(i)("Nabava"), _
                                                     Me.ResultListDView_Kartica_FULL(i)("UtrosakJMJ"), _
                                                     Me.ResultListDView_Kartica_FULL(i)("NabavnaCijena"), _
                                                     Me.ResultListDView_Kartica_FULL(i)("StanjeJMJ"), _
                                                     Me.ResultListDView_Kartica_FULL(i)("ProsVrijednost"), _
                                                     Me.ResultListDView_Kartica_FULL(i)("Vrijednost"), _
                                                     Me.ResultListDView_Kartica_FULL(i)("Temp_ID"))
            End If
        Next
        ' This view has no sort of its own; its order is insertion order, which already follows
        ' the FULL view's sort.
        Me.ResultList_Kartica_RACUN_DView = Me.ResultList_Kartica_RACUN.DefaultView
    End Sub

    ''' <summary>
    ''' Builds DNEVNO from RACUN in RACUN's row order. Rows not of type 6 are copied unchanged, and
    ''' each run of consecutive type-6 rows sharing one Datum becomes a single daily row. It reads
    ''' RACUN row i - 1, so it relies on RACUN already being in sorted order.
    ''' </summary>
    Private Sub Kartica_Copy_DTable_RESULT_TO_DNEVNO()
        Dim i As Integer
        Dim tmp_ItemCount As Integer
        Dim tmp_RowTypeID As Integer
        Dim tmp_RowTypeID_Prije As Integer
        Dim tmp_PrevDate As Date
        Dim tmp_DateTime As Date

        tmp_ItemCount = Me.ResultList_Kartica_RACUN.Rows.Count
        For i = 0 To tmp_ItemCount - 1
            tmp_RowTypeID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Me.ResultList_Kartica_RACUN.Rows(i)!RowTypeID)
            tmp_DateTime = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(Me.ResultList_Kartica_RACUN.Rows(i)!Datum)
            ' ImportRow keeps every column, so rows of other types look the same in DNEVNO as in
            ' RACUN.
            If Not tmp_RowTypeID = 6 Then
                Me.ResultList_Kartica_DNEVNO.ImportRow(Me.ResultList_Kartica_RACUN.Rows(i))
            Else
                ' DNEVNO is empty only when i is 0, because every earlier pass imported or added a
                ' row. The Else branch can therefore always read row i - 1.
                If ResultList_Kartica_DNEVNO.Rows.Count = 0 Then
                    ' A daily row takes type DNEVNI_PROMET, no document id or number, and all its
                    ' amounts from the first bill row of the run.
                    ResultList_Kartica_DNEVNO.Rows.Add(mod_CONSTANTS.Enum_KarticaSirovineRowType.DNEVNI_PROMET, _
                                                       mod_LANGUAGE.frm_MatKartica_Cls_DNEVNI_UTROSAK, _
                                                       DBNull.Value, _
                                                       DBNull.Value, _
                                                       tmp_DateTime, _
                                                       tmp_DateTime.ToString("dd.MM.yyyy"), _
                                                       DBNull.Value, _
                                                       Me.ResultList_Kartica_RACUN.Rows(i)!Nabava, _
                                                       Me.ResultList_Kartica_RACUN.Rows(i)!UtrosakJMJ, _
                                                       Me.ResultList_Kartica_RACUN.Rows(i)!NabavnaCijena, _
                                                       Me.ResultList_Kartica_RACUN.Rows(i)!StanjeJMJ, _
                                                       Me.ResultList_Kartica_RACUN.Rows(i)!ProsVrijednost, _
                                                       Me.ResultList_Kartica_RACUN.Rows(i)!Vrijednost, _
                                                       Me.ResultList_Kartica_RACUN.Rows(i)!Temp_ID)
                Else
                    ' The previous RACUN row, not the last DNEVNO row, decides whether this row
                    ' merges.
                    tmp_RowTypeID_Prije = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Me.ResultList_Kartica_RACUN.Rows(i - 1)!RowTypeID)
                    tmp_PrevDate = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(Me.ResultList_Kartica_RACUN.Rows(i - 1)!Datum)
                    tmp_DateTime = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(Me.ResultList_Kartica_RACUN.Rows(i)!Datum)

                    ' On a merge the quantities are summed and the balance columns take the newest
                    ' row's values, so the daily row shows the state after the run's last bill.
                    ' Bills of 2, 3 and 1 on one date give one row with UtrosakJMJ 6. Any other
                    ' row between them starts a second daily row for the same date.
                    If tmp_RowTypeID_Prije = 6 And tmp_PrevDate = tmp_DateTime Then
                        ResultList_Kartica_DNEVNO.Rows(ResultList_Kartica_DNEVNO.Rows.Count - 1)!UtrosakJMJ += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.ResultList_Kartica_RACUN.Rows(i)!UtrosakJMJ)
                        ResultList_Kartica_DNEVNO.Rows(ResultList_Kartica_DNEVNO.Rows.Count - 1)!StanjeJMJ = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ResultList_Kartica_RACUN.Rows(i)!StanjeJMJ)
                        ResultList_Kartica_DNEVNO.Rows(ResultList_Kartica_DNEVNO.Rows.Count - 1)!ProsVrijednost = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ResultList_Kartica_RACUN.Rows(i)!ProsVrijednost)
                        ResultList_Kartica_DNEVNO.Rows(ResultList_Kartica_DNEVNO.Rows.Count - 1)!Vrijednost = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ResultList_Kartica_RACUN.Rows(i)!Vrijednost)
                    Else
                        ' A new daily row starts when the previous RACUN row is not of type 6 or
                        ' has a different Datum.
                        ResultList_Kartica_DNEVNO.Rows.Add(mod_CONSTANTS.Enum_KarticaSirovineRowType.DNEVNI_PROMET, _
                                                           mod_LANGUAGE.frm_MatKartica_Cls_DNEVNI_UTROSAK, _
                                                           DBNull.Value, _
                                                           DBNull.Value, _
                                                           tmp_DateTime, _
                                                           tmp_DateTime.ToString("dd.MM.yyyy"), _
                                                           DBNull.Value, _
                                                           Me.ResultList_Kartica_RACUN.Rows(i)!Nabava, _
                                                           Me.ResultList_Kartica_RACUN.Rows(i)!UtrosakJMJ, _
                                                           Me.ResultList_Kartica_RACUN.Rows(i)!NabavnaCijena, _
                                                           Me.ResultList_Kartica_RACUN.Rows(i)!StanjeJMJ, _
                                                           Me.ResultList_Kartica_RACUN.Rows(i)!ProsVrijednost, _
                                                           Me.ResultList_Kartica_RACUN.Rows(i)!Vrijednost, _
                                                           Me.ResultList_Kartica_RACUN.Rows(i)!Temp_ID)

                    End If
                End If
            End If
        Next
        ' Default view, unsorted, so it follows the order in which daily and copied rows were
        ' added.
        ResultList_Kartica_DNEVNO_DView = ResultList_Kartica_DNEVNO.DefaultView
    End Sub
End Class
