''' <summary>
''' Builds a stock card for one raw material from an eight-table DataSet and exposes its totals for
''' a date range. Table 0 supplies the material's master data. Tables 1–6 supply goods-in, issue,
''' write-off, inventory, daily-consumption and receipt rows, and table 7 supplies payment methods.
''' The constructor runs a fixed pipeline. It merges all movements into one date-sorted card and
''' computes running quantity, value and weighted average price row by row. It then cuts out the
''' slice between DateStart and DateEnd and sums it per movement type. Finally it prices each
''' receipt in the range at that day's average and rolls those values up per payment method, which
''' the public getters read.
''' </summary>
Public Class cls_sklad_sirovina_info

    Public DateStart As Date
    Public DateEnd As Date
    Public SirovinaObj As cls_osn_Sirovina
    '///////////////////////////////////////////////

    Public DTable_RawFull_PRIMKE_STAVKE As DataTable
    Public DTable_RawFull_IZDATNICE_STAVKE As DataTable
    Public DTable_RawFull_OTPISI_STAVKE As DataTable
    Public DTable_RawFull_INVENTURE_STAVKE As DataTable
    Public DTable_RawFull_DNEVNI_PROMET As DataTable
    Public DTable_RawFull_RACUNI As DataTable

    ''' <summary>
    ''' Payment-method rows from the DataSet; Re_Fill_NACINI_PLACANJA_TOTALS adds Izlaz_* columns to
    ''' this same table object before it is replaced by a filtered copy.
    ''' </summary>
    Public DTable_Period_NACINI_PLACANJA As DataTable
    Public DTable_Period_RACUNI As DataTable

    ' Recalculate_Totals_Data_FULL
    Public var_Full_Primke_KOLICINA As Double
    Public var_Full_Primke_UKUPNO As Double
    Public var_Full_Primke_CIJENA_PROSJEK As Double
    Public var_Full_Izdatnice_KOLICINA As Double
    Public var_Full_Izdatnice_UKUPNO As Double
    Public var_Full_Otpis_KOLICINA As Double
    Public var_Full_Otpis_UKUPNO As Double
    Public var_Full_Inventura_KOLICINA As Double
    Public var_Full_Inventura_UKUPNO As Double
    Public var_Full_Prodaja_KOLICINA As Double
    Public var_Full_Prodaja_UKUPNO As Double

    'Recalculate_Totals_Data_PERIOD
    Public var_Period_Primke_KOLICINA As Double
    Public var_Period_Primke_UKUPNO As Double
    Public var_Period_Primke_CIJENA_PROSJEK As Double
    Public var_Period_Izdatnice_KOLICINA As Double
    Public var_Period_Izdatnice_UKUPNO As Double
    Public var_Period_Otpis_KOLICINA As Double
    Public var_Period_Otpis_UKUPNO As Double
    Public var_Period_Inventura_KOLICINA As Double
    Public var_Period_Inventura_UKUPNO As Double
    Public var_Period_Prodaja_KOLICINA As Double
    Public var_Period_Prodaja_UKUPNO As Double

    ''' <summary>
    ''' Full card holds every movement sorted by date with running balances; the period card is a
    ''' row copy of the dated slice, so later edits to one do not touch the other.
    ''' </summary>
    Public DTable_KARTICA_SIROVINE_FULL As DataTable
    Public DTable_KARTICA_SIROVINE_PERIOD As DataTable

    ''' <summary>
    ''' Start values are the running balance of the last card row before DateStart, end values those
    ''' of the last row inside the range; the Ulaz/Izlaz values are period sums derived from the
    ''' var_Period_* fields.
    ''' </summary>
    Public v_kartica_Start_KOLICINA As Double
    Public v_kartica_Start_UKUPNO As Double
    Public v_kartica_Start_CIJENA_PROSJECNA As Double
    Public v_kartica_End_KOLICINA As Double
    Public v_kartica_End_UKUPNO As Double
    Public v_kartica_End_CIJENA_PROSJECNA As Double
    Public v_kartica_Ulaz_KOLICINA As Double
    Public v_kartica_Ulaz_UKUPNO As Double
    Public v_kartica_Izlaz_KOLICINA As Double
    Public v_kartica_Izlaz_UKUPNO As Double
    Public v_kartica_Izlaz_Racuni_KOLICINA As Double
    Public v_kartica_Izlaz_Racuni_UKUPNO As Double
    Public v_kartica_CIJENA_PROSJECNA As Double

    ''' <summary>
    ''' The order of calls matters: balances must exist before the period split reads them, the
    ''' period card must exist before receipts are priced, and receipts must be priced before
    ''' payment-method totals sum their values.
    ''' </summary>
    Sub New(ByVal v_StartDate As Date, ByVal v_EndDate As Date, ByVal v_ResultDSet As DataSet)

        DateStart = v_StartDate
        DateEnd = v_EndDate
        DTable_RawFull_PRIMKE_STAVKE = v_ResultDSet.Tables(1)
        DTable_RawFull_IZDATNICE_STAVKE = v_ResultDSet.Tables(2)
        DTable_RawFull_OTPISI_STAVKE = v_ResultDSet.Tables(3)
        DTable_RawFull_INVENTURE_STAVKE = v_ResultDSet.Tables(4)
        DTable_RawFull_DNEVNI_PROMET = v_ResultDSet.Tables(5)
        DTable_RawFull_RACUNI = v_ResultDSet.Tables(6)

        DTable_Period_NACINI_PLACANJA = v_ResultDSet.Tables(7)

        '-----------------------------------------------------
        '-----------------------------------------------------

        SirovinaObj = New cls_osn_Sirovina
        ' An empty master table leaves SirovinaObj with default field values while the card is
        ' still built from the other tables.
        If Not v_ResultDSet.Tables(0).Rows.Count = 0 Then
            SirovinaObj.ID = mod_convert_data_DB_To_APP_Get_INTEGER(v_ResultDSet.Tables(0).Rows(0).Item("si_id_pk"))
            SirovinaObj.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(v_ResultDSet.Tables(0).Rows(0).Item("si_sifra"))
            SirovinaObj.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(v_ResultDSet.Tables(0).Rows(0).Item("si_ime"))
            SirovinaObj.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(v_ResultDSet.Tables(0).Rows(0).Item("si_jmj"))
            SirovinaObj.GrupaPDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(v_ResultDSet.Tables(0).Rows(0).Item("si_pdv_id_fk"))
            SirovinaObj.GrupaPDV_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(v_ResultDSet.Tables(0).Rows(0).Item("gpdv_name"))
            SirovinaObj.GrupaPDV_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(v_ResultDSet.Tables(0).Rows(0).Item("gpdv_postotak"))
            SirovinaObj.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(v_ResultDSet.Tables(0).Rows(0).Item("sysk_name"))
            SirovinaObj.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(v_ResultDSet.Tables(0).Rows(0).Item("si_kategorija_fk"))
            SirovinaObj.GrupaSir_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(v_ResultDSet.Tables(0).Rows(0).Item("gs_name"))
            SirovinaObj.GrupaSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(v_ResultDSet.Tables(0).Rows(0).Item("si_grupa_fk"))
            SirovinaObj.MinKolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(v_ResultDSet.Tables(0).Rows(0).Item("si_min_kolicina"))
            SirovinaObj.PovratnaNaknada = mod_convert_data_DB_To_APP_Get_DOUBLE(v_ResultDSet.Tables(0).Rows(0).Item("si_povratna_naknada"))
            SirovinaObj.Kalo = mod_convert_data_DB_To_APP_Get_DOUBLE(v_ResultDSet.Tables(0).Rows(0).Item("si_kalo"))
            SirovinaObj.VrijemeKreiranja = mod_convert_data_DB_To_APP_Get_DATE(v_ResultDSet.Tables(0).Rows(0).Item("si_time_inserted"))
            SirovinaObj.Aktivan = mod_convert_data_DB_To_APP_Get_BOOLEAN(v_ResultDSet.Tables(0).Rows(0).Item("si_active"))
        End If

        Fill_Datatable_KARTICA_SIROVINE_FULL()
        Recalculate_Datatable_KARTICA_SIROVINE_FULL()
        Fill_Datatable_KARTICA_SIROVINE_PERIOD()

        Recalculate_Totals_Data_FULL()
        Recalculate_Totals_Data_PERIOD()
        Recalculate_Totals_KARTICA_SIROVINE()

        Fill_RACUNI_PERIOD()
        Re_Fill_RACUNI_PERIOD_DATA()
        Re_Fill_NACINI_PLACANJA_TOTALS()
        Re_Fill_NACINI_PLACANJA_PROSJECNA_CIJENA()

    End Sub

    Private Sub Fill_Datatable_KARTICA_SIROVINE_FULL()

        var_Full_Primke_KOLICINA = 0
        var_Full_Primke_UKUPNO = 0
        var_Full_Primke_CIJENA_PROSJEK = 0
        var_Full_Izdatnice_KOLICINA = 0
        var_Full_Izdatnice_UKUPNO = 0
        var_Full_Otpis_KOLICINA = 0
        var_Full_Otpis_UKUPNO = 0
        var_Full_Inventura_KOLICINA = 0
        var_Full_Inventura_UKUPNO = 0

        Dim counter As Integer
        Dim RowCount As Integer
        Dim oDV As DataView

        Dim var_Doc_Cijena_PROSJECNA As Double
        Dim var_Doc_Kolicina As Double
        Dim var_Doc_Ukupno As Double
        Dim i_var_Doc_Ukupno As Double
        Dim i_var_Doc_Kolicina As Double

        Dim dtable_kartica_sirovina As DataTable
        ' Rows are added positionally, so each argument list has to follow the column order of the
        ' empty card table returned here.
        dtable_kartica_sirovina = mod_datatables_empty_Get_KARTICA_SIROVINE()

        '/  DNEVNI PROMET
        RowCount = DTable_RawFull_DNEVNI_PROMET.Rows.Count
        For counter = 0 To RowCount - 1
            var_Doc_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_RawFull_DNEVNI_PROMET.Rows(counter).Item("UTROSENA_KOLICINA"))

            ' Daily consumption enters with only a quantity; its price and value stay null here
            ' and are written by Recalculate_Datatable_KARTICA_SIROVINE_FULL from the running
            ' average.
            dtable_kartica_sirovina.Rows.Add( _
                Enum_KarticaSirovineRowType.DNEVNI_PROMET, _
                mod_language.frm_MatKartica_Cls_RACUN, _
                DBNull.Value, _
                DBNull.Value, _
                DTable_RawFull_DNEVNI_PROMET.Rows(counter).Item("rz_dan"), _
                mod_language.frm_MatKartica_Cls_DNEVNI_UTROSAK, _
                var_Doc_Kolicina, _
                DBNull.Value, _
                DBNull.Value, _
                DBNull.Value, _
                DBNull.Value, _
                DBNull.Value)
        Next

        '/ PRIMKE

        RowCount = DTable_RawFull_PRIMKE_STAVKE.Rows.Count
        For counter = 0 To RowCount - 1

            var_Doc_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_RawFull_PRIMKE_STAVKE.Rows(counter).Item("ps_tot_osnovica"))
            var_Doc_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_RawFull_PRIMKE_STAVKE.Rows(counter).Item("ps_si_nabavljena_kolicina"))

            ' A per-line unit price of value over quantity; a zero quantity yields price 0 instead
            ' of a division by zero.
            If var_Doc_Kolicina <> 0 Then
                var_Doc_Cijena_PROSJECNA = var_Doc_Ukupno / var_Doc_Kolicina
            Else
                var_Doc_Cijena_PROSJECNA = 0
            End If

            dtable_kartica_sirovina.Rows.Add( _
                Enum_KarticaSirovineRowType.PRIMKA, _
                mod_language.frm_MatKartica_Cls_NABAVA, _
                DTable_RawFull_PRIMKE_STAVKE.Rows(counter).Item("pr_id_pk"), _
                DTable_RawFull_PRIMKE_STAVKE.Rows(counter).Item("pr_sys_broj"), _
                DTable_RawFull_PRIMKE_STAVKE.Rows(counter).Item("pr_datum_knjizenja"), _
                DTable_RawFull_PRIMKE_STAVKE.Rows(counter).Item("do_name"), _
                var_Doc_Kolicina, _
                var_Doc_Ukupno, _
                var_Doc_Cijena_PROSJECNA, _
                DBNull.Value, _
                DBNull.Value, _
                DBNull.Value)

        Next
        If var_Full_Primke_KOLICINA <> 0 Then
            var_Full_Primke_UKUPNO = var_Doc_Ukupno / var_Full_Primke_KOLICINA
        Else
            var_Full_Primke_UKUPNO = 0
        End If

        '/ OTPISI

        RowCount = DTable_RawFull_OTPISI_STAVKE.Rows.Count
        For counter = 0 To RowCount - 1

            var_Doc_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_RawFull_OTPISI_STAVKE.Rows(counter).Item("os_tot_osnovica"))
            var_Doc_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_RawFull_OTPISI_STAVKE.Rows(counter).Item("os_si_kolicina"))

            If var_Doc_Kolicina <> 0 Then
                var_Doc_Cijena_PROSJECNA = var_Doc_Ukupno / var_Doc_Kolicina
            Else
                var_Doc_Cijena_PROSJECNA = 0
            End If

            dtable_kartica_sirovina.Rows.Add( _
                Enum_KarticaSirovineRowType.OTPIS, _
                mod_language.frm_MatKartica_Cls_OTPIS, _
                DTable_RawFull_OTPISI_STAVKE.Rows(counter).Item("ot_id_pk"), _
                DTable_RawFull_OTPISI_STAVKE.Rows(counter).Item("ot_broj"), _
                DTable_RawFull_OTPISI_STAVKE.Rows(counter).Item("ot_datum"), _
                DTable_RawFull_OTPISI_STAVKE.Rows(counter).Item("ot_opis"), _
                var_Doc_Kolicina, _
                var_Doc_Ukupno, _
                var_Doc_Cijena_PROSJECNA, _
                DBNull.Value, _
                DBNull.Value, _
                DBNull.Value)
        Next

        '/ IZDATNICE
        RowCount = DTable_RawFull_IZDATNICE_STAVKE.Rows.Count
        For counter = 0 To RowCount - 1

            var_Doc_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_RawFull_IZDATNICE_STAVKE.Rows(counter).Item("is_tot_osnovica"))
            var_Doc_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_RawFull_IZDATNICE_STAVKE.Rows(counter).Item("is_kolicina"))

            If var_Doc_Kolicina <> 0 Then
                var_Doc_Cijena_PROSJECNA = var_Doc_Ukupno / var_Doc_Kolicina
            Else
                var_Doc_Cijena_PROSJECNA = 0
            End If

            dtable_kartica_sirovina.Rows.Add( _
                Enum_KarticaSirovineRowType.IZDATNICA, _
                mod_language.frm_MatKartica_Cls_IZDATNICA, _
                DTable_RawFull_IZDATNICE_STAVKE.Rows(counter).Item("iz_id_pk"), _
                DTable_RawFull_IZDATNICE_STAVKE.Rows(counter).Item("iz_broj"), _
                DTable_RawFull_IZDATNICE_STAVKE.Rows(counter).Item("iz_datum"), _
                DTable_RawFull_IZDATNICE_STAVKE.Rows(counter).Item("iz_opis"), _
                var_Doc_Kolicina, _
                var_Doc_Ukupno, _
                var_Doc_Cijena_PROSJECNA, _
                DBNull.Value, _
                DBNull.Value, _
                DBNull.Value)
        Next

        '/ INVENTURE

        RowCount = DTable_RawFull_INVENTURE_STAVKE.Rows.Count
        For counter = 0 To RowCount - 1
            i_var_Doc_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_RawFull_INVENTURE_STAVKE.Rows(counter).Item("ins_fin_stanje_razlika"))
            i_var_Doc_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_RawFull_INVENTURE_STAVKE.Rows(counter).Item("ins_sir_stanje_razlika"))

            If i_var_Doc_Kolicina <> 0 Then
                var_Doc_Cijena_PROSJECNA = i_var_Doc_Ukupno / i_var_Doc_Kolicina
            Else
                var_Doc_Cijena_PROSJECNA = 0
            End If

            ' Both inventory differences are stored negated, because the recalculation subtracts
            ' Doc_Kolicina; a stored difference of +3 becomes -3 and so raises the running balance
            ' by 3.
            dtable_kartica_sirovina.Rows.Add( _
                Enum_KarticaSirovineRowType.INVENTURA, _
                mod_language.frm_MatKartica_Cls_INVENTURA, _
                DTable_RawFull_INVENTURE_STAVKE.Rows(counter).Item("in_id_pk"), _
                DBNull.Value, _
                DTable_RawFull_INVENTURE_STAVKE.Rows(counter).Item("in_nadnevak"), _
                DTable_RawFull_INVENTURE_STAVKE.Rows(counter).Item("in_napomena"), _
                (i_var_Doc_Kolicina * -1), _
                (i_var_Doc_Ukupno * -1), _
                var_Doc_Cijena_PROSJECNA, _
                DBNull.Value, _
                DBNull.Value, _
                DBNull.Value)


        Next

        oDV = dtable_kartica_sirovina.DefaultView
        ' Rows of the same date are ordered by the numeric value of their type, which decides the
        ' order the running balance applies them; ToTable returns a new sorted table that becomes
        ' the full card.
        oDV.Sort = "Datum, RowTypeID"
        DTable_KARTICA_SIROVINE_FULL = oDV.ToTable


    End Sub
    Private Sub Fill_Datatable_KARTICA_SIROVINE_PERIOD()

        Dim dtr_row_Kartica As DataRow
        Dim var_kartica_Datum As Date

        ' Start and end values default to 0, so a range with no earlier rows starts at zero and a
        ' range with no rows ends at zero even if a start balance exists.
        DTable_KARTICA_SIROVINE_PERIOD = mod_datatables_empty_Get_KARTICA_SIROVINE()

        v_kartica_Start_KOLICINA = 0
        v_kartica_Start_UKUPNO = 0
        v_kartica_Start_CIJENA_PROSJECNA = 0

        v_kartica_End_KOLICINA = 0
        v_kartica_End_UKUPNO = 0
        v_kartica_End_CIJENA_PROSJECNA = 0

        '/ DISTRIBUTE DATA
        For Each dtr_row_Kartica In DTable_KARTICA_SIROVINE_FULL.Rows
            var_kartica_Datum = mod_convert_data_DB_To_APP_Get_DATE(dtr_row_Kartica.Item("Datum"))

            If DateStart > var_kartica_Datum Then
                '/ find start data
                v_kartica_Start_KOLICINA = mod_convert_data_DB_To_APP_Get_DOUBLE(dtr_row_Kartica.Item("Ukupno_Stanje"))
                v_kartica_Start_UKUPNO = mod_convert_data_DB_To_APP_Get_DOUBLE(dtr_row_Kartica.Item("Ukupno_Ukupno"))
                v_kartica_Start_CIJENA_PROSJECNA = mod_convert_data_DB_To_APP_Get_DOUBLE(dtr_row_Kartica.Item("Ukupno_Prosjecna_Cijena"))
            End If

            ' ImportRow copies the row with its computed balances into the period table.
            If DateStart <= var_kartica_Datum And _
            var_kartica_Datum <= DateEnd Then
                '/ Transfer to Period
                DTable_KARTICA_SIROVINE_PERIOD.ImportRow(dtr_row_Kartica)
            End If

        Next

        ' The period card keeps the full card's order, so its last row holds the closing balance.
        If Not DTable_KARTICA_SIROVINE_PERIOD.Rows.Count = 0 Then
            v_kartica_End_KOLICINA = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_PERIOD.Rows(DTable_KARTICA_SIROVINE_PERIOD.Rows.Count - 1).Item("Ukupno_Stanje"))
            v_kartica_End_UKUPNO = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_PERIOD.Rows(DTable_KARTICA_SIROVINE_PERIOD.Rows.Count - 1).Item("Ukupno_Ukupno"))
            v_kartica_End_CIJENA_PROSJECNA = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_PERIOD.Rows(DTable_KARTICA_SIROVINE_PERIOD.Rows.Count - 1).Item("Ukupno_Prosjecna_Cijena"))
        End If

    End Sub
    ''' <summary>
    ''' Walks the sorted full card once, carrying quantity, value and average price from row to row,
    ''' and writes them into each row's Ukupno_* columns. Example: goods-in of 10 for 50 gives
    ''' balance 10, value 50, price 5. Daily use of 4 is valued at 4×5=20 and leaves 6 worth 30.
    ''' Goods-in of 6 for 42 gives 12 worth 72, price 6. An issue of 2 valued at 14 leaves 10 worth
    ''' 58, price 5.8.
    ''' </summary>
    Private Sub Recalculate_Datatable_KARTICA_SIROVINE_FULL()

        Dim var_rowCount As Integer
        Dim counter As Integer
        Dim i_RowType_ID As Integer

        Dim i_var_Kartica_Stanje As Double
        Dim i_var_Prosjecna_Cijena As Double
        Dim i_var_Ukupno_Score As Double

        Dim i_var_Ulaz_Kolicina As Double
        Dim i_var_Ulaz_Ukupno As Double
        Dim i_var_Ulaz_Prosjecna_Cijena As Double

        Dim i_var_Doc_Ukupno As Double
        Dim i_var_Doc_Kolicina As Double
        Dim i_var_Doc_Prosjecna_Cijena As Double

        Dim i_var_Stanje_new As Double
        Dim i_var_Ukupno_new As Double
        Dim i_var_Prosjecna_Cijena_new As Double

        '/ Set START VALUES
        i_var_Kartica_Stanje = 0
        i_var_Prosjecna_Cijena = 0
        i_var_Ukupno_Score = 0

        i_var_Stanje_new = 0
        i_var_Prosjecna_Cijena_new = 0
        i_var_Ukupno_new = 0

        i_var_Ulaz_Kolicina = 0
        i_var_Ulaz_Ukupno = 0
        i_var_Ulaz_Prosjecna_Cijena = 0

        i_var_Doc_Kolicina = 0
        i_var_Doc_Ukupno = 0
        i_var_Doc_Prosjecna_Cijena = 0

        '/ Prepare data for Recalculation
        var_rowCount = DTable_KARTICA_SIROVINE_FULL.Rows.Count
        For counter = 0 To var_rowCount - 1

            i_RowType_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DTable_KARTICA_SIROVINE_FULL.Rows(counter).Item("RowTypeID"))

            ' Inflow and outflow holders are reset per row, so only the branch matching the row
            ' type feeds the balance formula below.
            i_var_Ulaz_Kolicina = 0
            i_var_Ulaz_Ukupno = 0
            i_var_Ulaz_Prosjecna_Cijena = 0

            i_var_Doc_Kolicina = 0
            i_var_Doc_Ukupno = 0
            i_var_Doc_Prosjecna_Cijena = 0

            Select Case i_RowType_ID

                Case Enum_KarticaSirovineRowType.PRIMKA

                    i_var_Ulaz_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(counter).Item("Doc_Kolicina"))
                    i_var_Ulaz_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(counter).Item("Doc_Ukupno"))
                    i_var_Ulaz_Prosjecna_Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(counter).Item("Doc_Prosjecna_Cijena"))

                Case Enum_KarticaSirovineRowType.IZDATNICA

                    i_var_Doc_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(counter).Item("Doc_Kolicina"))
                    i_var_Doc_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(counter).Item("Doc_Ukupno"))
                    i_var_Doc_Prosjecna_Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(counter).Item("Doc_Prosjecna_Cijena"))

                Case Enum_KarticaSirovineRowType.OTPIS

                    i_var_Doc_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(counter).Item("Doc_Kolicina"))
                    i_var_Doc_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(counter).Item("Doc_Ukupno"))
                    i_var_Doc_Prosjecna_Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(counter).Item("Doc_Prosjecna_Cijena"))

                Case Enum_KarticaSirovineRowType.INVENTURA
                    i_var_Doc_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(counter).Item("Doc_Kolicina"))
                    i_var_Doc_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(counter).Item("Doc_Ukupno"))
                    i_var_Doc_Prosjecna_Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(counter).Item("Doc_Prosjecna_Cijena"))

                Case Enum_KarticaSirovineRowType.DNEVNI_PROMET

                    '/ Daily consumption is valued at the previous average price
                    i_var_Doc_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(counter).Item("Doc_Kolicina"))
                    ' The price written is the average carried from the previous row, so a
                    ' consumption row before any goods-in gets price 0 and value 0.
                    DTable_KARTICA_SIROVINE_FULL.Rows(counter).Item("Doc_Prosjecna_Cijena") = i_var_Prosjecna_Cijena
                    DTable_KARTICA_SIROVINE_FULL.Rows(counter).Item("Doc_Ukupno") = i_var_Doc_Kolicina * i_var_Prosjecna_Cijena
                    i_var_Doc_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(counter).Item("Doc_Ukupno"))
                    i_var_Doc_Prosjecna_Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(counter).Item("Doc_Prosjecna_Cijena"))

            End Select

            '/ Fallout prevention. Eliminate big numbers
            i_var_Stanje_new = Math.Round(i_var_Kartica_Stanje + i_var_Ulaz_Kolicina - i_var_Doc_Kolicina, 3)

            Select Case i_RowType_ID
                Case Enum_KarticaSirovineRowType.PRIMKA
                    ' When the balance is zero or negative, the goods-in price replaces the
                    ' average and value is recomputed as price × new balance; balance -2 plus 10
                    ' at 5 gives 8 worth 40, dropping the old value.
                    If i_var_Kartica_Stanje <= 0 Then
                        '/ Ovo je startna vrijednost kartice
                        i_var_Prosjecna_Cijena_new = i_var_Ulaz_Prosjecna_Cijena
                        i_var_Ukupno_new = i_var_Prosjecna_Cijena_new * i_var_Stanje_new
                    Else
                        i_var_Ukupno_new = i_var_Ukupno_Score + i_var_Ulaz_Ukupno - i_var_Doc_Ukupno
                        ' If goods-in brings the balance exactly to zero, the average falls back
                        ' to the incoming price to avoid dividing by zero.
                        If i_var_Stanje_new <> 0 Then
                            i_var_Prosjecna_Cijena_new = i_var_Ukupno_new / i_var_Stanje_new
                        Else
                            i_var_Prosjecna_Cijena_new = i_var_Ulaz_Prosjecna_Cijena
                        End If
                    End If

                Case Enum_KarticaSirovineRowType.IZDATNICA
                    i_var_Ukupno_new = i_var_Ukupno_Score - i_var_Doc_Ukupno
                    ' Outflows subtract the document's own value; when the balance reaches zero,
                    ' the previous average is kept as the price.
                    If i_var_Stanje_new <> 0 Then
                        i_var_Prosjecna_Cijena_new = i_var_Ukupno_new / i_var_Stanje_new
                    Else
                        i_var_Prosjecna_Cijena_new = i_var_Prosjecna_Cijena
                    End If

                Case Enum_KarticaSirovineRowType.OTPIS
                    i_var_Ukupno_new = i_var_Ukupno_Score - i_var_Doc_Ukupno
                    If i_var_Stanje_new <> 0 Then
                        i_var_Prosjecna_Cijena_new = i_var_Ukupno_new / i_var_Stanje_new
                    Else
                        i_var_Prosjecna_Cijena_new = i_var_Prosjecna_Cijena
                    End If

                Case Enum_KarticaSirovineRowType.INVENTURA
                    ' Inventory rows hold negated differences, so subtracting their value raises
                    ' the total for a positive difference and lowers it for a negative one.
                    i_var_Ukupno_new = i_var_Ukupno_Score - i_var_Doc_Ukupno
                    If i_var_Stanje_new <> 0 Then
                        i_var_Prosjecna_Cijena_new = i_var_Ukupno_new / i_var_Stanje_new
                    Else
                        i_var_Prosjecna_Cijena_new = i_var_Prosjecna_Cijena
                    End If

                Case Enum_KarticaSirovineRowType.DNEVNI_PROMET
                    ' Consumption never changes the average price; value drops by quantity ×
                    ' current average.
                    i_var_Prosjecna_Cijena_new = i_var_Prosjecna_Cijena
                    i_var_Ukupno_new = i_var_Ukupno_Score - i_var_Prosjecna_Cijena_new * i_var_Doc_Kolicina

            End Select


            '/ Ubacivanje u result array

            DTable_KARTICA_SIROVINE_FULL.Rows(counter).Item("Ukupno_Stanje") = i_var_Stanje_new
            DTable_KARTICA_SIROVINE_FULL.Rows(counter).Item("Ukupno_Prosjecna_Cijena") = i_var_Prosjecna_Cijena_new
            DTable_KARTICA_SIROVINE_FULL.Rows(counter).Item("Ukupno_Ukupno") = i_var_Ukupno_new

            '/ Post kalkulacije

            i_var_Ukupno_Score = i_var_Ukupno_new
            i_var_Kartica_Stanje = i_var_Stanje_new
            i_var_Prosjecna_Cijena = i_var_Prosjecna_Cijena_new


        Next

    End Sub
    ''' <summary>
    ''' Sums quantity and value per movement type over the whole card, then derives the goods-in
    ''' average as total value over total quantity, 0 when quantity is 0.
    ''' </summary>
    Private Sub Recalculate_Totals_Data_FULL()

        Dim dtr_row_Kartica As DataRow

        Dim i_RowType_ID As Integer
        Dim i_var_Doc_Ukupno As Double
        Dim i_var_Doc_Kolicina As Double

        var_Full_Primke_KOLICINA = 0
        var_Full_Primke_UKUPNO = 0
        var_Full_Primke_CIJENA_PROSJEK = 0

        var_Full_Izdatnice_KOLICINA = 0
        var_Full_Izdatnice_UKUPNO = 0

        var_Full_Otpis_KOLICINA = 0
        var_Full_Otpis_UKUPNO = 0

        var_Full_Inventura_KOLICINA = 0
        var_Full_Inventura_UKUPNO = 0

        var_Full_Prodaja_KOLICINA = 0
        var_Full_Prodaja_UKUPNO = 0

        '/ Prepare data for Recalculation
        For Each dtr_row_Kartica In Me.DTable_KARTICA_SIROVINE_FULL.Rows
            i_RowType_ID = mod_convert_data_DB_To_APP_Get_INTEGER(dtr_row_Kartica.Item("RowTypeID"))
            i_var_Doc_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(dtr_row_Kartica.Item("Doc_Kolicina"))
            i_var_Doc_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(dtr_row_Kartica.Item("Doc_Ukupno"))

            ' Rows of any type not listed here are read but counted nowhere.
            Select Case i_RowType_ID

                Case Enum_KarticaSirovineRowType.PRIMKA
                    var_Full_Primke_KOLICINA = var_Full_Primke_KOLICINA + i_var_Doc_Kolicina
                    var_Full_Primke_UKUPNO = var_Full_Primke_UKUPNO + i_var_Doc_Ukupno

                Case Enum_KarticaSirovineRowType.IZDATNICA
                    var_Full_Izdatnice_KOLICINA = var_Full_Izdatnice_KOLICINA + i_var_Doc_Kolicina
                    var_Full_Izdatnice_UKUPNO = var_Full_Izdatnice_UKUPNO + i_var_Doc_Ukupno

                Case Enum_KarticaSirovineRowType.OTPIS
                    var_Full_Otpis_KOLICINA = var_Full_Otpis_KOLICINA + i_var_Doc_Kolicina
                    var_Full_Otpis_UKUPNO = var_Full_Otpis_UKUPNO + i_var_Doc_Ukupno

                Case Enum_KarticaSirovineRowType.INVENTURA

                    var_Full_Inventura_KOLICINA = var_Full_Inventura_KOLICINA + i_var_Doc_Kolicina
                    var_Full_Inventura_UKUPNO = var_Full_Inventura_UKUPNO + i_var_Doc_Ukupno

                Case Enum_KarticaSirovineRowType.DNEVNI_PROMET

                    var_Full_Prodaja_KOLICINA = var_Full_Prodaja_KOLICINA + i_var_Doc_Kolicina
                    var_Full_Prodaja_UKUPNO = var_Full_Prodaja_UKUPNO + i_var_Doc_Ukupno

            End Select
        Next

        If var_Full_Primke_KOLICINA <> 0 Then
            var_Full_Primke_CIJENA_PROSJEK = var_Full_Primke_UKUPNO / var_Full_Primke_KOLICINA
        Else
            var_Full_Primke_CIJENA_PROSJEK = 0
        End If

    End Sub
    ''' <summary>
    ''' Same summation as the full totals but over the period card only; for example, goods-in of 10
    ''' for 50 and 6 for 42 give quantity 16, value 92 and average 5.75.
    ''' </summary>
    Private Sub Recalculate_Totals_Data_PERIOD()

        Dim dtr_row_Kartica As DataRow

        Dim i_RowType_ID As Integer
        Dim i_var_Doc_Ukupno As Double
        Dim i_var_Doc_Kolicina As Double

        var_Period_Primke_KOLICINA = 0
        var_Period_Primke_UKUPNO = 0
        var_Period_Primke_CIJENA_PROSJEK = 0

        var_Period_Izdatnice_KOLICINA = 0
        var_Period_Izdatnice_UKUPNO = 0

        var_Period_Otpis_KOLICINA = 0
        var_Period_Otpis_UKUPNO = 0

        var_Period_Inventura_KOLICINA = 0
        var_Period_Inventura_UKUPNO = 0

        var_Period_Prodaja_KOLICINA = 0
        var_Period_Prodaja_UKUPNO = 0

        '/ Prepare data for Recalculation
        For Each dtr_row_Kartica In Me.DTable_KARTICA_SIROVINE_PERIOD.Rows
            i_RowType_ID = mod_convert_data_DB_To_APP_Get_INTEGER(dtr_row_Kartica.Item("RowTypeID"))
            i_var_Doc_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(dtr_row_Kartica.Item("Doc_Kolicina"))
            i_var_Doc_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(dtr_row_Kartica.Item("Doc_Ukupno"))

            Select Case i_RowType_ID

                Case Enum_KarticaSirovineRowType.PRIMKA
                    var_Period_Primke_KOLICINA = var_Period_Primke_KOLICINA + i_var_Doc_Kolicina
                    var_Period_Primke_UKUPNO = var_Period_Primke_UKUPNO + i_var_Doc_Ukupno

                Case Enum_KarticaSirovineRowType.IZDATNICA
                    var_Period_Izdatnice_KOLICINA = var_Period_Izdatnice_KOLICINA + i_var_Doc_Kolicina
                    var_Period_Izdatnice_UKUPNO = var_Period_Izdatnice_UKUPNO + i_var_Doc_Ukupno

                Case Enum_KarticaSirovineRowType.OTPIS
                    var_Period_Otpis_KOLICINA = var_Period_Otpis_KOLICINA + i_var_Doc_Kolicina
                    var_Period_Otpis_UKUPNO = var_Period_Otpis_UKUPNO + i_var_Doc_Ukupno

                Case Enum_KarticaSirovineRowType.INVENTURA

                    var_Period_Inventura_KOLICINA = var_Period_Inventura_KOLICINA + i_var_Doc_Kolicina
                    var_Period_Inventura_UKUPNO = var_Period_Inventura_UKUPNO + i_var_Doc_Ukupno

                Case Enum_KarticaSirovineRowType.DNEVNI_PROMET

                    var_Period_Prodaja_KOLICINA = var_Period_Prodaja_KOLICINA + i_var_Doc_Kolicina
                    var_Period_Prodaja_UKUPNO = var_Period_Prodaja_UKUPNO + i_var_Doc_Ukupno

            End Select
        Next

        If var_Period_Primke_KOLICINA <> 0 Then
            var_Period_Primke_CIJENA_PROSJEK = var_Period_Primke_UKUPNO / var_Period_Primke_KOLICINA
        Else
            var_Period_Primke_CIJENA_PROSJEK = 0
        End If

    End Sub
    ''' <summary>
    ''' Outflow combines consumption, issues, write-offs and inventory. Because inventory rows are
    ''' negated, a positive count difference reduces the outflow total. The period average is
    ''' outflow value over outflow quantity. Example: consumption 4 worth 20 plus issue 2 worth 14
    ''' gives 6 worth 34, price about 5.67.
    ''' </summary>
    Private Sub Recalculate_Totals_KARTICA_SIROVINE()

        v_kartica_Ulaz_KOLICINA = var_Period_Primke_KOLICINA
        v_kartica_Ulaz_UKUPNO = var_Period_Primke_UKUPNO

        v_kartica_Izlaz_KOLICINA = var_Period_Prodaja_KOLICINA + var_Period_Izdatnice_KOLICINA + var_Period_Otpis_KOLICINA + var_Period_Inventura_KOLICINA
        v_kartica_Izlaz_UKUPNO = var_Period_Prodaja_UKUPNO + var_Period_Izdatnice_UKUPNO + var_Period_Otpis_UKUPNO + var_Period_Inventura_UKUPNO

        v_kartica_Izlaz_Racuni_KOLICINA = var_Period_Prodaja_KOLICINA
        v_kartica_Izlaz_Racuni_UKUPNO = var_Period_Prodaja_UKUPNO

        If v_kartica_Izlaz_KOLICINA <> 0 Then
            v_kartica_CIJENA_PROSJECNA = v_kartica_Izlaz_UKUPNO / v_kartica_Izlaz_KOLICINA
        Else
            v_kartica_CIJENA_PROSJECNA = 0
        End If

    End Sub

    ''' <summary>
    ''' Clone copies only the schema, so the receipt rows in range are imported one by one. The two
    ''' value columns are added after import and start as null until Re_Fill_RACUNI_PERIOD_DATA
    ''' fills them. Rows are sorted by receipt time into a new table.
    ''' </summary>
    Private Sub Fill_RACUNI_PERIOD()
        Dim DTR_row As DataRow
        Dim var_Datum As Date

        Dim dtable_racuni_period As DataTable = DTable_RawFull_RACUNI.Clone

        For Each DTR_row In DTable_RawFull_RACUNI.Rows

            var_Datum = mod_convert_data_DB_To_APP_Get_DATE(DTR_row.Item("rz_dan"))

            If DateStart <= var_Datum And _
            var_Datum <= DateEnd Then
                '/ Transfer to Period
                dtable_racuni_period.ImportRow(DTR_row)
            End If

        Next

        dtable_racuni_period.Columns.Add("Ukupno_Prosjecna_Cijena", Type.GetType("System.Double"))
        dtable_racuni_period.Columns.Add("Ukupno_Ukupno", Type.GetType("System.Double"))

        Dim oDV As DataView = dtable_racuni_period.DefaultView
        oDV.Sort = "rz_vrijeme"
        DTable_Period_RACUNI = oDV.ToTable

    End Sub

    ''' <summary>
    ''' Each receipt is valued at the average price of that day's consumption row on the period
    ''' card, so a receipt of 2 on a day priced at 5 gets value 10; days with no such row give price
    ''' 0.
    ''' </summary>
    Private Sub Re_Fill_RACUNI_PERIOD_DATA()

        Dim oDTR_row As DataRow
        Dim var_Nadnevak As Date
        Dim var_Cijena_PROSJEK As Double
        Dim var_Izlaz_Kolicina As Double

        For Each oDTR_row In DTable_Period_RACUNI.Rows
            var_Nadnevak = mod_convert_data_DB_To_APP_Get_DATE(oDTR_row.Item("rz_dan"))
            var_Izlaz_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(oDTR_row.Item("UTROSENA_KOLICINA"))
            var_Cijena_PROSJEK = Get_Prosjecna_Cijena_PRODAJE_By_NADNEVAK(var_Nadnevak)

            oDTR_row.Item("Ukupno_Prosjecna_Cijena") = var_Cijena_PROSJEK
            oDTR_row.Item("Ukupno_Ukupno") = var_Izlaz_Kolicina * var_Cijena_PROSJEK

        Next

    End Sub

    ''' <summary>
    ''' Adds the outflow columns to the payment-method table and accumulates every period receipt
    ''' into its method; the columns are added unconditionally, so this must run only once per
    ''' instance.
    ''' </summary>
    Private Sub Re_Fill_NACINI_PLACANJA_TOTALS()

        DTable_Period_NACINI_PLACANJA.Columns.Add("Izlaz_Kolicina", Type.GetType("System.Double"))
        DTable_Period_NACINI_PLACANJA.Columns.Add("Izlaz_Ukupno", Type.GetType("System.Double"))
        DTable_Period_NACINI_PLACANJA.Columns.Add("Izlaz_Prosjecna_Cijena", Type.GetType("System.Double"))

        For Each oDTR_Row As DataRow In DTable_Period_RACUNI.Rows
            Insert_Or_Update_NACINI_PLACANJA_KOLICINA_TOTALS(oDTR_Row)
        Next

    End Sub

    ''' <summary>
    ''' Derives each method's average as value over quantity, then keeps only methods whose quantity
    ''' column was ever set. A method with no receipt in the range still holds null there and is
    ''' dropped. The result is a new table.
    ''' </summary>
    Private Sub Re_Fill_NACINI_PLACANJA_PROSJECNA_CIJENA()

        Dim var_Cijena_PROSJEK As Double
        Dim var_Izlaz_Kolicina As Double
        Dim var_Izlaz_Ukupno As Double
        Dim var_rownum As Integer

        For Each oDTR_row As DataRow In DTable_Period_NACINI_PLACANJA.Rows
            var_rownum = mod_convert_data_DB_To_APP_Get_INTEGER(oDTR_row.Item("np_id_pk"))
            var_Izlaz_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(oDTR_row.Item("Izlaz_Kolicina"))
            var_Izlaz_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(oDTR_row.Item("Izlaz_Ukupno"))

            If var_Izlaz_Kolicina <> 0 Then
                var_Cijena_PROSJEK = var_Izlaz_Ukupno / var_Izlaz_Kolicina
            Else
                var_Cijena_PROSJEK = 0
            End If

            oDTR_row.Item("Izlaz_Prosjecna_Cijena") = var_Cijena_PROSJEK

        Next

        Dim oDV As DataView = DTable_Period_NACINI_PLACANJA.DefaultView
        oDV.RowFilter = "Izlaz_Kolicina IS NOT NULL"
        DTable_Period_NACINI_PLACANJA = oDV.ToTable

    End Sub

    ''' <summary>
    ''' Adds one receipt's quantity and value to the first payment-method row whose np_id_pk equals
    ''' the receipt's rz_placanje_id_fk; a receipt with no matching method is not counted anywhere.
    ''' </summary>
    Private Sub Insert_Or_Update_NACINI_PLACANJA_KOLICINA_TOTALS(ByVal in_Row As DataRow)

        Dim var_Izlaz_Kolicina As Double
        Dim var_Izlaz_Ukupno As Double
        Dim var_rownum As Integer
        Dim var_payment_type_id As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(in_Row.Item("rz_placanje_id_fk"))
        Dim var_Row_Izlaz_Kolicina As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row.Item("UTROSENA_KOLICINA"))
        Dim var_row_Izlaz_Ukupno As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row.Item("Ukupno_Ukupno"))

        For Each oDTR_row As DataRow In DTable_Period_NACINI_PLACANJA.Rows

            var_rownum = mod_convert_data_DB_To_APP_Get_INTEGER(oDTR_row.Item("np_id_pk"))
            var_Izlaz_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(oDTR_row.Item("Izlaz_Kolicina"))
            var_Izlaz_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(oDTR_row.Item("Izlaz_Ukupno"))

            If var_rownum = var_payment_type_id Then
                oDTR_row.Item("Izlaz_Kolicina") = var_Izlaz_Kolicina + var_Row_Izlaz_Kolicina
                oDTR_row.Item("Izlaz_Ukupno") = var_Izlaz_Ukupno + var_row_Izlaz_Ukupno
                Exit For
            End If

        Next

    End Sub

    ''' <summary>
    ''' Returns the running average price on the first period-card consumption row dated exactly
    ''' in_Day, or 0 if none matches; the date comparison includes the time part.
    ''' </summary>
    Private Function Get_Prosjecna_Cijena_PRODAJE_By_NADNEVAK(ByVal in_Day As Date) As Double

        Dim var_Cijena_PROSJEK As Double = 0

        For Each DTR_Row As DataRow In Me.DTable_KARTICA_SIROVINE_PERIOD.Rows
            Dim var_row_Nadnevak As Date = mod_convert_data_DB_To_APP_Get_DATE(DTR_Row.Item("Datum"))
            Dim var_RowTypeID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(DTR_Row.Item("RowTypeID"))
            If var_row_Nadnevak = in_Day And var_RowTypeID = Enum_KarticaSirovineRowType.DNEVNI_PROMET Then
                var_Cijena_PROSJEK = mod_convert_data_DB_To_APP_Get_DOUBLE(DTR_Row.Item("Ukupno_Prosjecna_Cijena"))
                Exit For
            End If
        Next

        Return var_Cijena_PROSJEK

    End Function
    ''' <summary>
    ''' Returns a new table with copies of the period receipts dated exactly in_Nadnevak, including
    ''' their computed price and value columns; no match gives an empty table with the same schema.
    ''' </summary>
    Public Function Get_IZLAZNI_RACUNI_BY_NADNEVAK(ByVal in_Nadnevak As Date) As DataTable

        Dim oDTR_Row As DataRow
        Dim var_rz_dan As Date

        Dim oDTable As DataTable = DTable_Period_RACUNI.Clone

        For Each oDTR_Row In DTable_Period_RACUNI.Rows

            var_rz_dan = mod_convert_data_DB_To_APP_Get_DATE(oDTR_Row.Item("rz_dan"))

            If var_rz_dan = in_Nadnevak Then
                oDTable.ImportRow(oDTR_Row)
            End If

        Next

        Return oDTable
    End Function
    ''' <summary>
    ''' Quantity consumed through one payment method in the range; 0 when the method is absent,
    ''' which includes methods with no receipts, since those rows were filtered out.
    ''' </summary>
    Public Function Get_Utrosak_KOLICINA_By_PayType_ID(ByVal in_PayType_ID As Integer) As Double

        Dim var_Utrosak_KOLICINA As Double = 0
        Dim var_rownum As Integer

        For Each dtr_Row As DataRow In DTable_Period_NACINI_PLACANJA.Rows

            var_rownum = mod_convert_data_DB_To_APP_Get_INTEGER(dtr_Row.Item("np_id_pk"))

            If var_rownum = in_PayType_ID Then
                var_Utrosak_KOLICINA = mod_convert_data_DB_To_APP_Get_DOUBLE(dtr_Row.Item("Izlaz_Kolicina"))
                Exit For
            End If

        Next

        Return var_Utrosak_KOLICINA

    End Function

    ''' <summary>
    ''' Value consumed through one payment method in the range, taken from the first matching row; 0
    ''' when the method is not present.
    ''' </summary>
    Public Function Get_Utrosak_FINANCIJSKI_By_PayType_ID(ByVal in_PayType_ID As Integer) As Double

        Dim var_Utrosak_FINANCIJSKI As Double = 0
        Dim var_rownum As Integer

        For Each dtr_Row As DataRow In DTable_Period_NACINI_PLACANJA.Rows

            var_rownum = mod_convert_data_DB_To_APP_Get_INTEGER(dtr_Row.Item("np_id_pk"))

            If var_rownum = in_PayType_ID Then
                var_Utrosak_FINANCIJSKI = mod_convert_data_DB_To_APP_Get_DOUBLE(dtr_Row.Item("Izlaz_Ukupno"))
                Exit For
            End If

        Next

        Return var_Utrosak_FINANCIJSKI

    End Function

    ''' <summary>
    ''' Sums the consumed quantity over every payment method other than the given one; with methods
    ''' at 4 and 6, excluding the first returns 6.
    ''' </summary>
    Public Function Get_Utrosak_KOLICINA_By_PayType_ID_Excluded(ByVal in_PayType_ID As Integer) As Double

        Dim var_Utrosak_KOLICINA As Double = 0
        Dim var_rownum As Integer

        For Each dtr_Row As DataRow In DTable_Period_NACINI_PLACANJA.Rows

            var_rownum = mod_convert_data_DB_To_APP_Get_INTEGER(dtr_Row.Item("np_id_pk"))

            If var_rownum <> in_PayType_ID Then
                var_Utrosak_KOLICINA = var_Utrosak_KOLICINA + mod_convert_data_DB_To_APP_Get_DOUBLE(dtr_Row.Item("Izlaz_Kolicina"))
            End If

        Next

        Return var_Utrosak_KOLICINA

    End Function
    ''' <summary>
    ''' Sums the consumed value over every payment method except the given one; passing an ID that
    ''' matches no row returns the total of all methods.
    ''' </summary>
    Public Function Get_Utrosak_FINANCIJSKI_By_PayType_ID_Excluded(ByVal in_PayType_ID As Integer) As Double

        Dim var_Utrosak_FINANCIJSKI As Double = 0
        Dim var_rownum As Integer

        For Each dtr_Row As DataRow In DTable_Period_NACINI_PLACANJA.Rows

            var_rownum = mod_convert_data_DB_To_APP_Get_INTEGER(dtr_Row.Item("np_id_pk"))

            If var_rownum <> in_PayType_ID Then
                var_Utrosak_FINANCIJSKI = var_Utrosak_FINANCIJSKI + mod_convert_data_DB_To_APP_Get_DOUBLE(dtr_Row.Item("Izlaz_Ukupno"))
            End If

        Next

        Return var_Utrosak_FINANCIJSKI

    End Function

End Class
