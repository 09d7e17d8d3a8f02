' Builds a stock card for one item from a DataSet that is already loaded. It merges inflow rows
' (PRIMKA), outflow rows (IZDATNICA, OTPIS, DNEVNI_PROMET) and INVENTURA corrections into one
' table sorted by date. It walks that table once to compute the running quantity, value and moving
' average price. It then copies the rows between DateStart and DateEnd into a period card with
' opening and closing balances. The constructor runs every step in a fixed order, because each
' step reads what the previous one wrote into the shared DataTables and fields. Period bills are
' then priced at the day's average cost and summed per payment method, and the public getters read
' those sums back.
Imports ZalnoNor.mod_CONSTANTS
Imports ZalnoNor.mod_DATABASE
Imports ZalnoNor.mod_PUBLIC_FUNCTIONS
Imports ZalnoNor.mod_CONVERT_DATA
Imports ZalnoNor.mod_LANGUAGE
Imports ZalnoNor.mod_DATATABLE_GET_EMPTY

''' <summary>
''' Every public field is filled by the constructor and is meant to be read after it returns;
''' nothing recomputes them if DateStart, DateEnd or the tables are changed later.
''' </summary>
Public Class cls_sklad_REPORT_Sirovina_Info_Full

    ''' <summary>
    ''' These are inclusive bounds of the report period. Both period filters compare full Date
    ''' values with &lt;=, so any time part on DateEnd or on row dates decides whether a row on the
    ''' last day is included.
    ''' </summary>
    Public DateStart As Date
    Public DateEnd As Date
    ''' <summary>
    ''' Stays default-constructed when table 0 has no rows, so callers cannot rely on its fields
    ''' being set.
    ''' </summary>
    Public SirovinaObj As cls_osn_SIROVINA_Item

    ''' <summary>
    ''' The raw tables keep the references taken from the DataSet; Get_Skladisni_Dokumenti_COUNT
    ''' reads their row counts directly.
    ''' </summary>
    Public DTable_RawFull_PRIMKE_STAVKE As DataTable
    Public DTable_RawFull_IZDATNICE_STAVKE As DataTable
    Public DTable_RawFull_OTPISI_STAVKE As DataTable
    Public DTable_RawFull_INVENTURE_STAVKE As DataTable
    Public DTable_RawFull_DNEVNI_PROMET As DataTable

    'IZLAZNI RACUNI
    Public DTable_RawFull_RACUNI As DataTable

    'NACINI PLACANJA PERIOD IZ RACUNA PROMET
    Public DTable_Period_NACINI_PLACANJA As DataTable

    'PERIOD IZLAZNI RACUNI
    Public DTable_Period_RACUNI As DataTable

    'FULL CALCULATIONS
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

    'PERIOD CALCULATIONS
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
    ''' FULL holds every movement from the data set, sorted by Datum then RowTypeID, with running
    ''' balances in Ukupno_Stanje, Ukupno_Ukupno and Ukupno_Prosjecna_Cijena. PERIOD holds copies of
    ''' the FULL rows dated inside the period, so its balances count from the first movement, not
    ''' from DateStart.
    ''' </summary>
    Public DTable_KARTICA_SIROVINE_FULL As DataTable
    Public DTable_KARTICA_SIROVINE_PERIOD As DataTable


    'RECALCULATION TOTALS FOR KARTICA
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

    ''' <summary>
    ''' Period outflow value divided by period outflow quantity, set by
    ''' Recalculate_Totals_KARTICA_SIROVINE; it is 0 when the outflow quantity is 0.
    ''' </summary>
    Public v_kartica_CIJENA_PROSJECNA As Double

    ''' <summary>
    ''' Expects v_ResultDSet to hold at least eight tables in a fixed order: 0 the item master row,
    ''' 1 PRIMKE items, 2 IZDATNICE, 3 OTPISI, 4 INVENTURE, 5 daily consumption, 6 bills, 7 payment
    ''' methods. A shorter set throws on the Tables index.
    ''' </summary>
    Public Sub New(v_StartDate As Date, v_EndDate As Date, ByVal v_ResultDSet As DataSet)

        DateStart = v_StartDate
        DateEnd = v_EndDate

        DTable_RawFull_PRIMKE_STAVKE = v_ResultDSet.Tables(1)
        DTable_RawFull_IZDATNICE_STAVKE = v_ResultDSet.Tables(2)
        DTable_RawFull_OTPISI_STAVKE = v_ResultDSet.Tables(3)
        DTable_RawFull_INVENTURE_STAVKE = v_ResultDSet.Tables(4)
        DTable_RawFull_DNEVNI_PROMET = v_ResultDSet.Tables(5)
        DTable_RawFull_RACUNI = v_ResultDSet.Tables(6)
        DTable_Period_NACINI_PLACANJA = v_ResultDSet.Tables(7)


        SirovinaObj = New cls_osn_SIROVINA_Item()

        ' Only the first row of table 0 is read. With no rows the item keeps its default values,
        ' and the card is still built from the other tables.
        If v_ResultDSet.Tables(0).Rows.Count <> 0 Then

            With SirovinaObj

                .ID = mod_convert_data_DB_To_APP_Get_INTEGER(v_ResultDSet.Tables(0).Rows(0)("si_id_pk"))
                .Sifra = mod_convert_data_DB_To_APP_Get_TEXT(v_ResultDSet.Tables(0).Rows(0)("si_sifra"))

                .Tip_Index = mod_convert_data_DB_To_APP_Get_INTEGER(v_ResultDSet.Tables(0).Rows(0)("si_type"))
                .Tip_Naziv = mod_public_Get_SIROVINA_TYPE_NAME_By_Index(.Tip_Index)


                .Naziv = mod_convert_data_DB_To_APP_Get_TEXT(v_ResultDSet.Tables(0).Rows(0)("si_ime"))
                .JMJ = mod_convert_data_DB_To_APP_Get_TEXT(v_ResultDSet.Tables(0).Rows(0)("si_jmj"))

                .Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(v_ResultDSet.Tables(0).Rows(0)("sysk_name"))
                .Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(v_ResultDSet.Tables(0).Rows(0)("si_kategorija_fk"))

                .GrupaPDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(v_ResultDSet.Tables(0).Rows(0)("si_pdv_id_fk"))
                .GrupaPDV_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(v_ResultDSet.Tables(0).Rows(0)("gpdv_name"))
                .GrupaPDV_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(v_ResultDSet.Tables(0).Rows(0)("gpdv_postotak"))

                .GrupaSir_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(v_ResultDSet.Tables(0).Rows(0)("gs_name"))
                .GrupaSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(v_ResultDSet.Tables(0).Rows(0)("si_grupa_fk"))
                .MinKolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(v_ResultDSet.Tables(0).Rows(0)("si_min_kolicina"))
                .PovratnaNaknada = mod_convert_data_DB_To_APP_Get_DOUBLE(v_ResultDSet.Tables(0).Rows(0)("si_povratna_naknada"))
                .Kalo = mod_convert_data_DB_To_APP_Get_DOUBLE(v_ResultDSet.Tables(0).Rows(0)("si_kalo"))
                .VrijemeKreiranja = mod_convert_data_DB_To_APP_Get_DATE(v_ResultDSet.Tables(0).Rows(0)("si_time_inserted"))
                .Aktivan = mod_convert_data_DB_To_APP_Get_BOOLEAN(v_ResultDSet.Tables(0).Rows(0)("si_active"))

            End With

        End If

        ' Order matters here. The card must be built and sorted before the running balances are
        ' computed, and the period cut copies those balances, so
        ' Fill_Datatable_KARTICA_SIROVINE_PERIOD cannot move above
        ' Recalculate_Datatable_KARTICA_SIROVINE_FULL.
        Call Fill_Datatable_KARTICA_SIROVINE_FULL()
        Call Recalculate_Datatable_KARTICA_SIROVINE_FULL()
        Call Fill_Datatable_KARTICA_SIROVINE_PERIOD()

        ' The totals read Doc_Ukupno, which for DNEVNI_PROMET rows only exists after the
        ' recalculation. The card totals in turn read the period totals, so these three calls keep
        ' this order.
        Call Recalculate_Totals_Data_FULL()
        Call Recalculate_Totals_Data_PERIOD()
        Call Recalculate_Totals_KARTICA_SIROVINE()

        'IZLAZNI RACUNI PERIOD
        Call Fill_RACUNI_PERIOD()
        ' Pricing the bills needs both the filtered bill table and the period card. The payment
        ' totals then sum the Ukupno_Ukupno values written here, so these steps cannot be
        ' reordered.
        Call Re_Fill_RACUNI_PERIOD_DATA()

        ' Re_Fill_NACINI_PLACANJA_TOTALS adds columns with Columns.Add, which throws a
        ' DuplicateNameException if run twice on the same table, so it runs once per instance.
        Call Re_Fill_NACINI_PLACANJA_TOTALS()
        Call Re_Fill_NACINI_PLACANJA_PROSJECNA_CIJENA()

    End Sub

    ''' <summary>
    ''' Builds the unsorted card from the raw tables, one card row per source row, then sorts it
    ''' into DTable_KARTICA_SIROVINE_FULL. Values are passed to Rows.Add by position, so their order
    ''' must match the columns of the table returned by mod_datatables_empty_Get_KARTICA_SIROVINE.
    ''' </summary>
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

        Dim emptyDT As DataTable = mod_datatables_empty_Get_KARTICA_SIROVINE()
        Dim i As Integer
        Dim rCount As Integer
        Dim VriOsnovica As Double
        Dim VriKolicina As Double
        Dim VriProsjekCijena As Double

        '1. DODAJ DNEVNI PROMET
        rCount = DTable_RawFull_DNEVNI_PROMET.Rows.Count
        ' Daily consumption rows carry only a quantity and no document id or number. Their value
        ' and price are filled later from the running average when the card is recalculated.
        For i = 0 To rCount - 1
            VriKolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_RawFull_DNEVNI_PROMET.Rows(i)("UTROSENA_KOLICINA"))
            emptyDT.Rows.Add(Enum_KarticaSirovineRowType.DNEVNI_PROMET, frm_MatKartica_Cls_RACUN, DBNull.Value, DBNull.Value, DTable_RawFull_DNEVNI_PROMET.Rows(i)("rz_dan"), frm_MatKartica_Cls_DNEVNI_UTROSAK,
                             VriKolicina, DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value)
        Next


        '2. DODAJ PRIMKE
        rCount = DTable_RawFull_PRIMKE_STAVKE.Rows.Count
        For i = 0 To rCount - 1

            VriOsnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_RawFull_PRIMKE_STAVKE.Rows(i)("ps_tot_osnovica"))
            VriKolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_RawFull_PRIMKE_STAVKE.Rows(i)("ps_si_nabavljena_kolicina"))
            ' The unit price per line is base amount over quantity, rounded to 2 places; for
            ' example 45.00 over 6 gives 7.50. A zero quantity gives price 0 instead of dividing
            ' by zero.
            If VriKolicina <> 0 Then
                VriProsjekCijena = mod_public_ROUND_DOUBLE(VriOsnovica / VriKolicina, 2)
            Else
                VriProsjekCijena = 0
            End If

            ' PRIMKA rows use pr_datum_knjizenja as their card date, and that date is what the
            ' card is later sorted and cut on.
            emptyDT.Rows.Add(Enum_KarticaSirovineRowType.PRIMKA, frm_MatKartica_Cls_NABAVA, DTable_RawFull_PRIMKE_STAVKE.Rows(i)("pr_id_pk"), DTable_RawFull_PRIMKE_STAVKE.Rows(i)("pr_sys_broj"), DTable_RawFull_PRIMKE_STAVKE.Rows(i)("pr_datum_knjizenja"), DTable_RawFull_PRIMKE_STAVKE.Rows(i)("do_name"),
                             VriKolicina, VriOsnovica, VriProsjekCijena, DBNull.Value, DBNull.Value, DBNull.Value)

        Next

        If var_Full_Primke_KOLICINA <> 0 Then
            var_Full_Primke_UKUPNO = mod_public_ROUND_DOUBLE(VriOsnovica / var_Full_Primke_KOLICINA, 4)
        Else
            var_Full_Primke_UKUPNO = 0
        End If

        '4. DODAJ OTPISE
        rCount = DTable_RawFull_OTPISI_STAVKE.Rows.Count
        For i = 0 To rCount - 1

            VriOsnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_RawFull_OTPISI_STAVKE.Rows(i)("os_tot_osnovica"))
            VriKolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_RawFull_OTPISI_STAVKE.Rows(i)("os_si_kolicina"))

            If VriKolicina <> 0 Then
                VriProsjekCijena = mod_public_ROUND_DOUBLE(VriOsnovica / VriKolicina, 2)
            Else
                VriProsjekCijena = 0
            End If


            ' OTPIS and IZDATNICA rows store quantity and value as they come from the source; the
            ' recalculation subtracts them as outflows.
            emptyDT.Rows.Add(Enum_KarticaSirovineRowType.OTPIS, frm_MatKartica_Cls_OTPIS, DTable_RawFull_OTPISI_STAVKE.Rows(i)("ot_id_pk"), DTable_RawFull_OTPISI_STAVKE.Rows(i)("ot_broj"), DTable_RawFull_OTPISI_STAVKE.Rows(i)("ot_datum"), DTable_RawFull_OTPISI_STAVKE.Rows(i)("ot_opis"),
                             VriKolicina, VriOsnovica, VriProsjekCijena, DBNull.Value, DBNull.Value, DBNull.Value)

        Next

        '5. DODAJ IZDATNICE
        rCount = DTable_RawFull_IZDATNICE_STAVKE.Rows.Count
        For i = 0 To rCount - 1

            VriOsnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_RawFull_IZDATNICE_STAVKE.Rows(i)("is_tot_osnovica"))
            VriKolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_RawFull_IZDATNICE_STAVKE.Rows(i)("is_kolicina"))

            If VriKolicina <> 0 Then
                VriProsjekCijena = mod_public_ROUND_DOUBLE(VriOsnovica / VriKolicina, 2)
            Else
                VriProsjekCijena = 0
            End If

            emptyDT.Rows.Add(Enum_KarticaSirovineRowType.IZDATNICA, frm_MatKartica_Cls_IZDATNICA, DTable_RawFull_IZDATNICE_STAVKE.Rows(i)("iz_id_pk"), DTable_RawFull_IZDATNICE_STAVKE.Rows(i)("iz_broj"), DTable_RawFull_IZDATNICE_STAVKE.Rows(i)("iz_datum"), DTable_RawFull_IZDATNICE_STAVKE.Rows(i)("iz_opis"),
                             VriKolicina, VriOsnovica, VriProsjekCijena, DBNull.Value, DBNull.Value, DBNull.Value)

        Next

        '4. DODAJ INVENTURE
        rCount = DTable_RawFull_INVENTURE_STAVKE.Rows.Count

        Dim VriFinVrijednostRazlika As Double
        Dim VriSirVrijednostRazlika As Double

        For i = 0 To rCount - 1

            VriFinVrijednostRazlika = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_RawFull_INVENTURE_STAVKE.Rows(i)("ins_fin_stanje_razlika"))
            VriSirVrijednostRazlika = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_RawFull_INVENTURE_STAVKE.Rows(i)("ins_sir_stanje_razlika"))

            ' The unit price uses the values before their sign is flipped, which gives the same
            ' quotient either way; for example -30 / -2 and 30 / 2 both give 15.
            If VriSirVrijednostRazlika <> 0 Then
                VriProsjekCijena = mod_public_ROUND_DOUBLE(VriFinVrijednostRazlika / VriSirVrijednostRazlika, 2)
            Else
                VriProsjekCijena = 0
            End If

            ' Both inventory differences are stored with the sign flipped because the
            ' recalculation treats INVENTURA as an outflow. An ins_sir_stanje_razlika of 2 becomes
            ' Doc_Kolicina -2, and subtracting -2 raises the stock by 2.
            emptyDT.Rows.Add(Enum_KarticaSirovineRowType.INVENTURA, frm_MatKartica_Cls_INVENTURA, DTable_RawFull_INVENTURE_STAVKE.Rows(i)("in_id_pk"), DBNull.Value, DTable_RawFull_INVENTURE_STAVKE.Rows(i)("in_nadnevak"), DTable_RawFull_INVENTURE_STAVKE.Rows(i)("in_napomena"),
                             (VriSirVrijednostRazlika * -1), (VriFinVrijednostRazlika * -1), VriProsjekCijena, DBNull.Value, DBNull.Value, DBNull.Value)

        Next


        ' 6. SORT DNEVNI UTROSAK I RACUNI
        Dim dv As DataView

        dv = emptyDT.DefaultView
        ' Rows with the same date are ordered by RowTypeID, so the numeric enum values decide
        ' whether a PRIMKA is costed before or after that day's DNEVNI_PROMET. Changing those
        ' values changes the balances. ToTable returns a new table in this order, which the
        ' recalculation then walks by index.
        dv.Sort = "Datum, RowTypeID"
        DTable_KARTICA_SIROVINE_FULL = dv.ToTable

    End Sub


    ''' <summary>
    ''' Copies the FULL rows dated inside DateStart..DateEnd into a fresh empty card. It derives the
    ''' opening and closing balances from the running totals already on the rows.
    ''' </summary>
    Private Sub Fill_Datatable_KARTICA_SIROVINE_PERIOD()

        DTable_KARTICA_SIROVINE_PERIOD = mod_datatables_empty_Get_KARTICA_SIROVINE()
        v_kartica_Start_KOLICINA = 0
        v_kartica_Start_UKUPNO = 0
        v_kartica_Start_CIJENA_PROSJECNA = 0
        v_kartica_End_KOLICINA = 0
        v_kartica_End_UKUPNO = 0
        v_kartica_End_CIJENA_PROSJECNA = 0

        Dim VarDate As Date

        'FILL PERIOD REPORT BASED ON DATE RANGE
        For Each row As DataRow In DTable_KARTICA_SIROVINE_FULL.Rows

            VarDate = mod_convert_data_DB_To_APP_Get_DATE(row("Datum"))

            ' Because FULL is sorted by date, each earlier row overwrites the opening values. This
            ' leaves the balance after the last movement before DateStart; with no earlier rows
            ' the opening stays 0.
            If DateStart > VarDate Then
                'SET ONLY CURRENT STANJE -ZALIHE-
                v_kartica_Start_KOLICINA = mod_convert_data_DB_To_APP_Get_DOUBLE(row("Ukupno_Stanje"))
                v_kartica_Start_UKUPNO = mod_convert_data_DB_To_APP_Get_DOUBLE(row("Ukupno_Ukupno"))
                v_kartica_Start_CIJENA_PROSJECNA = mod_convert_data_DB_To_APP_Get_DOUBLE(row("Ukupno_Prosjecna_Cijena"))
            End If

            If DateStart <= VarDate And VarDate <= DateEnd Then
                ' ImportRow copies the row together with its computed balance columns, so the
                ' period card keeps cumulative balances.
                DTable_KARTICA_SIROVINE_PERIOD.ImportRow(row)
            End If

        Next

        'RECALCULATE TOTALS BASED ON -CURRENT TRANSACTIONS AMOUNT

        If DTable_KARTICA_SIROVINE_PERIOD.Rows.Count <> 0 Then

            ' The closing balance is the running balance on the last copied row; for example, a
            ' last row with Ukupno_Stanje 12 gives v_kartica_End_KOLICINA 12.
            v_kartica_End_KOLICINA = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_PERIOD.Rows(DTable_KARTICA_SIROVINE_PERIOD.Rows.Count - 1)("Ukupno_Stanje"))
            v_kartica_End_UKUPNO = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_PERIOD.Rows(DTable_KARTICA_SIROVINE_PERIOD.Rows.Count - 1)("Ukupno_Ukupno"))
            v_kartica_End_CIJENA_PROSJECNA = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_PERIOD.Rows(DTable_KARTICA_SIROVINE_PERIOD.Rows.Count - 1)("Ukupno_Prosjecna_Cijena"))

        Else

            ' With no movements in the period, the closing balance equals the opening balance.
            v_kartica_End_KOLICINA = v_kartica_Start_KOLICINA
            v_kartica_End_UKUPNO = v_kartica_Start_UKUPNO
            v_kartica_End_CIJENA_PROSJECNA = v_kartica_Start_CIJENA_PROSJECNA

        End If

    End Sub

    ''' <summary>
    ''' Walks the sorted FULL card once, carrying quantity, value and moving average price from row
    ''' to row, and writes the balance after each row into the Ukupno_ columns. Worked trace from
    ''' empty stock: PRIMKA 10 for 50.00 gives 10 / 50.00 / 5. DNEVNI_PROMET 4 is costed at 5, so
    ''' Doc_Ukupno is 20 and the balance is 6 / 30.00 / 5. PRIMKA 6 for 42.00 then gives 12 / 72.00
    ''' / 6.
    ''' </summary>
    Private Sub Recalculate_Datatable_KARTICA_SIROVINE_FULL()

        Dim VriRowType As Integer
        Dim Stanje_Kolicina As Double = 0
        Dim Stanje_Prosjek_Cijena As Double = 0
        Dim Stanje_Ukupno As Double = 0

        Dim Stanje_Kolicina_New As Double = 0
        Dim Stanje_Prosjek_Cijena_New As Double = 0
        Dim Stanje_Ukupno_New As Double = 0

        Dim VriUlaz_Kolicina As Double = 0
        Dim VriUlaz_Ukupno As Double = 0
        Dim VriUlaz_Prosjek_Cijena As Double = 0
        Dim VriIzlaz_Kolicina As Double = 0
        Dim VriIzlaz_Ukupno As Double = 0
        Dim VriIzlaz_Prosjek_Cijena As Double = 0

        Dim i As Integer

        For i = 0 To DTable_KARTICA_SIROVINE_FULL.Rows.Count - 1

            VriRowType = mod_convert_data_DB_To_APP_Get_INTEGER(DTable_KARTICA_SIROVINE_FULL.Rows(i)("RowTypeID"))

            ' The inflow and outflow figures are reset for each row, so only the columns of the
            ' current row type feed the balance.
            VriUlaz_Kolicina = 0
            VriUlaz_Ukupno = 0
            VriUlaz_Prosjek_Cijena = 0
            VriIzlaz_Kolicina = 0
            VriIzlaz_Ukupno = 0
            VriIzlaz_Prosjek_Cijena = 0

            Select Case VriRowType

                Case Enum_KarticaSirovineRowType.PRIMKA

                    VriUlaz_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(i)("Doc_Kolicina"))
                    VriUlaz_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(i)("Doc_Ukupno"))
                    VriUlaz_Prosjek_Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(i)("Doc_Prosjecna_Cijena"))

                ' INVENTURA values arrive sign-flipped from the fill step, so reading them as an
                ' outflow means a positive stock difference adds stock and a negative one removes
                ' it.
                Case Enum_KarticaSirovineRowType.INVENTURA

                    VriIzlaz_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(i)("Doc_Kolicina"))
                    VriIzlaz_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(i)("Doc_Ukupno"))
                    VriIzlaz_Prosjek_Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(i)("Doc_Prosjecna_Cijena"))

                Case Enum_KarticaSirovineRowType.IZDATNICA

                    VriIzlaz_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(i)("Doc_Kolicina"))
                    VriIzlaz_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(i)("Doc_Ukupno"))
                    VriIzlaz_Prosjek_Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(i)("Doc_Prosjecna_Cijena"))

                Case Enum_KarticaSirovineRowType.OTPIS

                    VriIzlaz_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(i)("Doc_Kolicina"))
                    VriIzlaz_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(i)("Doc_Ukupno"))
                    VriIzlaz_Prosjek_Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(i)("Doc_Prosjecna_Cijena"))


                ' DNEVNI_PROMET rows have no price of their own. They are costed at the average
                ' price carried from the previous row, and Doc_Ukupno and Doc_Prosjecna_Cijena are
                ' written back so the totals and bill pricing can use them. Before any PRIMKA the
                ' carried price is 0, so such consumption is valued at 0.
                Case Enum_KarticaSirovineRowType.DNEVNI_PROMET

                    VriIzlaz_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(i)("Doc_Kolicina"))

                    DTable_KARTICA_SIROVINE_FULL.Rows(i)("Doc_Prosjecna_Cijena") = Stanje_Prosjek_Cijena
                    DTable_KARTICA_SIROVINE_FULL.Rows(i)("Doc_Ukupno") = VriIzlaz_Kolicina * Stanje_Prosjek_Cijena

                    VriIzlaz_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(i)("Doc_Ukupno"))
                    VriIzlaz_Prosjek_Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(DTable_KARTICA_SIROVINE_FULL.Rows(i)("Doc_Prosjecna_Cijena"))

            End Select


            ' Quantity is rounded to 4 places, while values and prices below are rounded to 2.
            Stanje_Kolicina_New = mod_public_ROUND_DOUBLE(Stanje_Kolicina + VriUlaz_Kolicina - VriIzlaz_Kolicina, 4)

            Select Case VriRowType

                Case Enum_KarticaSirovineRowType.PRIMKA

                    ' With zero or negative stock the old average is discarded and the receipt's
                    ' own price is applied to the whole new quantity. For example, stock -2 plus
                    ' PRIMKA 10 at 5 gives 8 at 5, value 40.00.
                    If Stanje_Kolicina <= 0 Then

                        Stanje_Prosjek_Cijena_New = VriUlaz_Prosjek_Cijena
                        Stanje_Ukupno_New = mod_public_ROUND_DOUBLE(Stanje_Prosjek_Cijena_New * Stanje_Kolicina_New, 2)


                    Else

                        ' With positive stock the receipt value is added to the carried value and
                        ' the average is recomputed: 6 worth 30.00 plus 6 worth 42.00 gives 72.00
                        ' / 12 = 6. VriIzlaz_Ukupno is always 0 on a PRIMKA row because only the
                        ' inflow figures were set for it.
                        Stanje_Ukupno_New = mod_public_ROUND_DOUBLE(Stanje_Ukupno + VriUlaz_Ukupno - VriIzlaz_Ukupno, 2)

                        If Stanje_Kolicina_New <> 0 Then
                            Stanje_Prosjek_Cijena_New = mod_public_ROUND_DOUBLE(Stanje_Ukupno_New / Stanje_Kolicina_New, 2)
                        Else
                            ' If the receipt leaves the quantity at exactly 0, the receipt price
                            ' is kept instead of dividing by zero.
                            Stanje_Prosjek_Cijena_New = VriUlaz_Prosjek_Cijena
                        End If
                    End If

                Case Enum_KarticaSirovineRowType.INVENTURA

                    ' Outflows subtract their document value and recompute the average from what
                    ' remains. If the stock reaches 0, the previous price is carried so the next
                    ' consumption still has a price.
                    Stanje_Ukupno_New = mod_public_ROUND_DOUBLE(Stanje_Ukupno - VriIzlaz_Ukupno, 2)
                    If Stanje_Kolicina_New <> 0 Then
                        Stanje_Prosjek_Cijena_New = mod_public_ROUND_DOUBLE(Stanje_Ukupno_New / Stanje_Kolicina_New, 2)
                    Else
                        Stanje_Prosjek_Cijena_New = Stanje_Prosjek_Cijena
                    End If

                Case Enum_KarticaSirovineRowType.IZDATNICA

                    Stanje_Ukupno_New = mod_public_ROUND_DOUBLE(Stanje_Ukupno - VriIzlaz_Ukupno, 2)
                    If Stanje_Kolicina_New <> 0 Then
                        Stanje_Prosjek_Cijena_New = mod_public_ROUND_DOUBLE(Stanje_Ukupno_New / Stanje_Kolicina_New, 2)
                    Else
                        Stanje_Prosjek_Cijena_New = Stanje_Prosjek_Cijena
                    End If

                Case Enum_KarticaSirovineRowType.OTPIS

                    Stanje_Ukupno_New = mod_public_ROUND_DOUBLE(Stanje_Ukupno - VriIzlaz_Ukupno, 2)
                    If Stanje_Kolicina_New <> 0 Then
                        Stanje_Prosjek_Cijena_New = mod_public_ROUND_DOUBLE(Stanje_Ukupno_New / Stanje_Kolicina_New, 2)
                    Else
                        Stanje_Prosjek_Cijena_New = Stanje_Prosjek_Cijena
                    End If


                Case Enum_KarticaSirovineRowType.DNEVNI_PROMET

                    Stanje_Prosjek_Cijena_New = Stanje_Prosjek_Cijena
                    ' Consumption leaves the average price unchanged and removes quantity times
                    ' that price from the value. For example, 6 worth 30.00 at 5 minus 4 units
                    ' leaves 2 worth 10.00.
                    Stanje_Ukupno_New = mod_public_ROUND_DOUBLE(Stanje_Ukupno - Stanje_Prosjek_Cijena_New * VriIzlaz_Kolicina, 2)

            End Select


            ' When the quantity lands exactly on 0, a leftover value under 0.04 in either
            ' direction is treated as rounding residue and cleared. Larger leftovers are kept.
            If Stanje_Kolicina_New = 0 Then
                If Math.Abs(Stanje_Ukupno_New) < 0.04 Then Stanje_Ukupno_New = 0
            End If


            DTable_KARTICA_SIROVINE_FULL.Rows(i)("Ukupno_Stanje") = Stanje_Kolicina_New
            DTable_KARTICA_SIROVINE_FULL.Rows(i)("Ukupno_Prosjecna_Cijena") = Stanje_Prosjek_Cijena_New
            DTable_KARTICA_SIROVINE_FULL.Rows(i)("Ukupno_Ukupno") = Stanje_Ukupno_New

            ' The new balance becomes the carried state for the next row.
            Stanje_Ukupno = Stanje_Ukupno_New
            Stanje_Kolicina = Stanje_Kolicina_New
            Stanje_Prosjek_Cijena = Stanje_Prosjek_Cijena_New

        Next

    End Sub

    ''' <summary>
    ''' Sums Doc_Kolicina and Doc_Ukupno per row type over the whole card, rounds each sum to 2
    ''' places and derives the average PRIMKA price. The Inventura sums keep the flipped sign from
    ''' the fill step. The Prodaja sums come from DNEVNI_PROMET rows, whose values exist only after
    ''' the recalculation.
    ''' </summary>
    Private Sub Recalculate_Totals_Data_FULL()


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

        Dim Row As DataRow
        Dim RowType As Integer
        Dim VriKolicina As Double
        Dim VriIznos As Double

        For Each Row In DTable_KARTICA_SIROVINE_FULL.Rows

            RowType = mod_convert_data_DB_To_APP_Get_INTEGER(Row("RowTypeID"))
            VriKolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(Row("Doc_Kolicina"))
            VriIznos = mod_convert_data_DB_To_APP_Get_DOUBLE(Row("Doc_Ukupno"))

            Select Case RowType

                Case Enum_KarticaSirovineRowType.PRIMKA
                    var_Full_Primke_KOLICINA += VriKolicina
                    var_Full_Primke_UKUPNO += VriIznos

                Case Enum_KarticaSirovineRowType.IZDATNICA
                    var_Full_Izdatnice_KOLICINA += VriKolicina
                    var_Full_Izdatnice_UKUPNO += VriIznos

                Case Enum_KarticaSirovineRowType.OTPIS
                    var_Full_Otpis_KOLICINA += VriKolicina
                    var_Full_Otpis_UKUPNO += VriIznos

                Case Enum_KarticaSirovineRowType.INVENTURA
                    var_Full_Inventura_KOLICINA += VriKolicina
                    var_Full_Inventura_UKUPNO += VriIznos

                Case Enum_KarticaSirovineRowType.DNEVNI_PROMET
                    var_Full_Prodaja_KOLICINA += VriKolicina
                    var_Full_Prodaja_UKUPNO += VriIznos

            End Select
        Next

        var_Full_Primke_KOLICINA = mod_public_ROUND_DOUBLE(var_Full_Primke_KOLICINA, 2)
        var_Full_Primke_UKUPNO = mod_public_ROUND_DOUBLE(var_Full_Primke_UKUPNO, 2)

        var_Full_Izdatnice_KOLICINA = mod_public_ROUND_DOUBLE(var_Full_Izdatnice_KOLICINA, 2)
        var_Full_Izdatnice_UKUPNO = mod_public_ROUND_DOUBLE(var_Full_Izdatnice_UKUPNO, 2)

        var_Full_Otpis_KOLICINA = mod_public_ROUND_DOUBLE(var_Full_Otpis_KOLICINA, 2)
        var_Full_Otpis_UKUPNO = mod_public_ROUND_DOUBLE(var_Full_Otpis_UKUPNO, 2)

        var_Full_Inventura_KOLICINA = mod_public_ROUND_DOUBLE(var_Full_Inventura_KOLICINA, 2)
        var_Full_Inventura_UKUPNO = mod_public_ROUND_DOUBLE(var_Full_Inventura_UKUPNO, 2)

        var_Full_Prodaja_KOLICINA = mod_public_ROUND_DOUBLE(var_Full_Prodaja_KOLICINA, 2)
        var_Full_Prodaja_UKUPNO = mod_public_ROUND_DOUBLE(var_Full_Prodaja_UKUPNO, 2)


        ' The average receipt price comes from the rounded sums; for example, 16 units for 92.00
        ' gives 5.75. It is 0 when nothing was received.
        If var_Full_Primke_KOLICINA <> 0 Then
            var_Full_Primke_CIJENA_PROSJEK = mod_public_ROUND_DOUBLE(var_Full_Primke_UKUPNO / var_Full_Primke_KOLICINA, 2)
        Else
            var_Full_Primke_CIJENA_PROSJEK = 0
        End If

    End Sub

    ''' <summary>
    ''' Same summation as the FULL totals, but over the period card only, so movements before
    ''' DateStart are not counted.
    ''' </summary>
    Private Sub Recalculate_Totals_Data_PERIOD()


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

        Dim Row As DataRow
        Dim RowType As Integer
        Dim VriKolicina As Double
        Dim VriIznos As Double

        For Each Row In DTable_KARTICA_SIROVINE_PERIOD.Rows

            RowType = mod_convert_data_DB_To_APP_Get_INTEGER(Row("RowTypeID"))
            VriKolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(Row("Doc_Kolicina"))
            VriIznos = mod_convert_data_DB_To_APP_Get_DOUBLE(Row("Doc_Ukupno"))

            Select Case RowType

                Case Enum_KarticaSirovineRowType.PRIMKA
                    var_Period_Primke_KOLICINA += VriKolicina
                    var_Period_Primke_UKUPNO += VriIznos

                Case Enum_KarticaSirovineRowType.IZDATNICA
                    var_Period_Izdatnice_KOLICINA += VriKolicina
                    var_Period_Izdatnice_UKUPNO += VriIznos

                Case Enum_KarticaSirovineRowType.OTPIS
                    var_Period_Otpis_KOLICINA += VriKolicina
                    var_Period_Otpis_UKUPNO += VriIznos

                Case Enum_KarticaSirovineRowType.INVENTURA
                    var_Period_Inventura_KOLICINA += VriKolicina
                    var_Period_Inventura_UKUPNO += VriIznos

                Case Enum_KarticaSirovineRowType.DNEVNI_PROMET
                    var_Period_Prodaja_KOLICINA += VriKolicina
                    var_Period_Prodaja_UKUPNO += VriIznos

            End Select
        Next

        var_Period_Primke_KOLICINA = mod_public_ROUND_DOUBLE(var_Period_Primke_KOLICINA, 2)
        var_Period_Primke_UKUPNO = mod_public_ROUND_DOUBLE(var_Period_Primke_UKUPNO, 2)

        var_Period_Izdatnice_KOLICINA = mod_public_ROUND_DOUBLE(var_Period_Izdatnice_KOLICINA, 2)
        var_Period_Izdatnice_UKUPNO = mod_public_ROUND_DOUBLE(var_Period_Izdatnice_UKUPNO, 2)

        var_Period_Otpis_KOLICINA = mod_public_ROUND_DOUBLE(var_Period_Otpis_KOLICINA, 2)
        var_Period_Otpis_UKUPNO = mod_public_ROUND_DOUBLE(var_Period_Otpis_UKUPNO, 2)

        var_Period_Inventura_KOLICINA = mod_public_ROUND_DOUBLE(var_Period_Inventura_KOLICINA, 2)
        var_Period_Inventura_UKUPNO = mod_public_ROUND_DOUBLE(var_Period_Inventura_UKUPNO, 2)

        var_Period_Prodaja_KOLICINA = mod_public_ROUND_DOUBLE(var_Period_Prodaja_KOLICINA, 2)
        var_Period_Prodaja_UKUPNO = mod_public_ROUND_DOUBLE(var_Period_Prodaja_UKUPNO, 2)

        If var_Period_Primke_KOLICINA <> 0 Then
            var_Period_Primke_CIJENA_PROSJEK = mod_public_ROUND_DOUBLE(var_Period_Primke_UKUPNO / var_Period_Primke_KOLICINA, 2)
        Else
            var_Period_Primke_CIJENA_PROSJEK = 0
        End If

    End Sub

    ''' <summary>
    ''' Builds the period in and out figures for the card. Inflow is PRIMKA only; outflow adds
    ''' DNEVNI_PROMET, IZDATNICA, OTPIS and the signed INVENTURA sums. Because the inventory sums
    ''' are signed, a stock difference can lower the outflow: sales 10, issues 2, write-off 1 and an
    ''' inventory sum of -3 give an outflow of 10.
    ''' </summary>
    Private Sub Recalculate_Totals_KARTICA_SIROVINE()
        v_kartica_Ulaz_KOLICINA = var_Period_Primke_KOLICINA
        v_kartica_Ulaz_UKUPNO = var_Period_Primke_UKUPNO

        v_kartica_Izlaz_KOLICINA = mod_public_ROUND_DOUBLE(var_Period_Prodaja_KOLICINA + var_Period_Izdatnice_KOLICINA + var_Period_Otpis_KOLICINA + var_Period_Inventura_KOLICINA, 2)
        v_kartica_Izlaz_UKUPNO = mod_public_ROUND_DOUBLE(var_Period_Prodaja_UKUPNO + var_Period_Izdatnice_UKUPNO + var_Period_Otpis_UKUPNO + var_Period_Inventura_UKUPNO, 2)

        v_kartica_Izlaz_Racuni_KOLICINA = var_Period_Prodaja_KOLICINA
        v_kartica_Izlaz_Racuni_UKUPNO = var_Period_Prodaja_UKUPNO

        ' This is the average outflow price over the period. It is 0 when the outflow quantity is
        ' 0, which can also happen when signed inventory cancels out the other outflows.
        If v_kartica_Izlaz_KOLICINA <> 0 Then
            v_kartica_CIJENA_PROSJECNA = mod_public_ROUND_DOUBLE(v_kartica_Izlaz_UKUPNO / v_kartica_Izlaz_KOLICINA, 2)
        Else
            v_kartica_CIJENA_PROSJECNA = 0
        End If
    End Sub

    ''' <summary>
    ''' Keeps the bills whose rz_dan lies within the period, in a table with the raw schema plus two
    ''' Double columns for the day's price and value, sorted by rz_vrijeme. The added columns stay
    ''' DBNull until Re_Fill_RACUNI_PERIOD_DATA writes them.
    ''' </summary>
    Private Sub Fill_RACUNI_PERIOD()

        ' Clone copies only the schema, so the raw bill table itself is not changed by the
        ' filtering.
        Dim DT_Temp As DataTable = DTable_RawFull_RACUNI.Clone
        Dim VriNadnevak As DateTime

        For Each Row As DataRow In DTable_RawFull_RACUNI.Rows

            VriNadnevak = mod_convert_data_DB_To_APP_Get_DATE(Row("rz_dan"))


            If DateStart <= VriNadnevak And VriNadnevak <= DateEnd Then
                DT_Temp.ImportRow(Row)
            End If

        Next

        DT_Temp.Columns.Add("Ukupno_Prosjecna_Cijena", Type.GetType("System.Double"))
        DT_Temp.Columns.Add("Ukupno_Ukupno", Type.GetType("System.Double"))

        Dim dv As DataView = DT_Temp.DefaultView
        dv.Sort = "rz_vrijeme"

        ' ToTable returns a new table in rz_vrijeme order, so the period bills are stored in time
        ' order.
        DTable_Period_RACUNI = dv.ToTable

    End Sub

    ''' <summary>
    ''' Prices each period bill at the average cost of the DNEVNI_PROMET row for the same rz_dan and
    ''' stores quantity times price rounded to 2; for example, 1.5 units at 6.40 gives 9.60. A day
    ''' with no matching card row gets price 0 and value 0.
    ''' </summary>
    Private Sub Re_Fill_RACUNI_PERIOD_DATA()

        Dim Datum As Date
        Dim VriUtrosak_Kolicina As Double
        Dim VriUtrosak_Prosjecna_Cijena As Double

        For Each row As DataRow In DTable_Period_RACUNI.Rows

            Datum = mod_convert_data_DB_To_APP_Get_DATE(row("rz_dan"))
            VriUtrosak_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(row("UTROSENA_KOLICINA"))

            VriUtrosak_Prosjecna_Cijena = Get_Prosjecna_Cijena_PRODAJE_By_NADNEVAK(Datum)

            row("Ukupno_Prosjecna_Cijena") = VriUtrosak_Prosjecna_Cijena
            row("Ukupno_Ukupno") = mod_public_ROUND_DOUBLE(VriUtrosak_Kolicina * VriUtrosak_Prosjecna_Cijena, 2)
        Next

    End Sub

    ''' <summary>
    ''' Adds the three output columns to the payment-method table, then adds each period bill into
    ''' the row of its payment method.
    ''' </summary>
    Private Sub Re_Fill_NACINI_PLACANJA_TOTALS()

        DTable_Period_NACINI_PLACANJA.Columns.Add("Izlaz_Kolicina", Type.GetType("System.Double"))
        DTable_Period_NACINI_PLACANJA.Columns.Add("Izlaz_Ukupno", Type.GetType("System.Double"))
        DTable_Period_NACINI_PLACANJA.Columns.Add("Izlaz_Prosjecna_Cijena", Type.GetType("System.Double"))

        For Each Row As DataRow In DTable_Period_RACUNI.Rows

            Call Insert_Or_Update_NACINI_PLACANJA_KOLICINA_TOTALS(Row)

        Next

    End Sub

    ''' <summary>
    ''' Computes each payment method's average price as value over quantity, then keeps only the
    ''' methods that received a bill. Rows never updated by
    ''' Insert_Or_Update_NACINI_PLACANJA_KOLICINA_TOTALS still hold DBNull in Izlaz_Kolicina, so the
    ''' filter drops them. The filtered ToTable result replaces the field, so the getters see only
    ''' the remaining rows.
    ''' </summary>
    Private Sub Re_Fill_NACINI_PLACANJA_PROSJECNA_CIJENA()

        Dim Item_PayID As Integer
        Dim Utrosak_PayType_Kolicina As Double
        Dim Ukupno_PayType_Prosjecna_Cijena As Double
        Dim Utrosak_PayType_Ukupno As Double

        For Each Row As DataRow In DTable_Period_NACINI_PLACANJA.Rows

            Item_PayID = mod_convert_data_DB_To_APP_Get_INTEGER(Row("np_id_pk"))
            Utrosak_PayType_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(Row("Izlaz_Kolicina"))
            Utrosak_PayType_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(Row("Izlaz_Ukupno"))

            If Utrosak_PayType_Kolicina <> 0 Then
                Ukupno_PayType_Prosjecna_Cijena = mod_public_ROUND_DOUBLE(Utrosak_PayType_Ukupno / Utrosak_PayType_Kolicina, 2)
            Else
                Ukupno_PayType_Prosjecna_Cijena = 0
            End If

            Row("Izlaz_Prosjecna_Cijena") = Ukupno_PayType_Prosjecna_Cijena

        Next

        Dim dv As DataView = DTable_Period_NACINI_PLACANJA.DefaultView
        dv.RowFilter = "Izlaz_Kolicina IS NOT NULL"
        DTable_Period_NACINI_PLACANJA = dv.ToTable

    End Sub

    ''' <summary>
    ''' Adds one bill's UTROSENA_KOLICINA (rounded to 4) and Ukupno_Ukupno (rounded to 2) to the
    ''' first payment row whose np_id_pk equals rz_placanje_id_fk. A bill whose payment id matches
    ''' no row is not counted anywhere.
    ''' </summary>
    Private Sub Insert_Or_Update_NACINI_PLACANJA_KOLICINA_TOTALS(ByVal in_Row As DataRow)

        Dim Item_PayID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(in_Row("rz_placanje_id_fk"))
        Dim VriUtrosak_Kolicina As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("UTROSENA_KOLICINA"))
        Dim VriUtrosak_Ukupno As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row("Ukupno_Ukupno"))

        Dim PayID_Temp As Integer
        Dim VriUtrosak_PayType_Kolicina As Double
        Dim VriUtrosak_PayType_Ukupno As Double

        For Each row1 As DataRow In DTable_Period_NACINI_PLACANJA.Rows

            PayID_Temp = mod_convert_data_DB_To_APP_Get_INTEGER(row1("np_id_pk"))
            VriUtrosak_PayType_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(row1("Izlaz_Kolicina"))
            VriUtrosak_PayType_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(row1("Izlaz_Ukupno"))

            If PayID_Temp = Item_PayID Then

                row1("Izlaz_Kolicina") = mod_public_ROUND_DOUBLE(VriUtrosak_PayType_Kolicina + VriUtrosak_Kolicina, 4)
                row1("Izlaz_Ukupno") = mod_public_ROUND_DOUBLE(VriUtrosak_PayType_Ukupno + VriUtrosak_Ukupno, 2)

                Exit For
            End If

        Next

    End Sub

    ''' <summary>
    ''' Returns Ukupno_Prosjecna_Cijena of the first DNEVNI_PROMET row in the period card dated
    ''' exactly in_Day, or 0 if there is none. Consumption rows keep the carried average, so this
    ''' equals the price that day's consumption was costed at. The dates must match exactly, time
    ''' part included.
    ''' </summary>
    Private Function Get_Prosjecna_Cijena_PRODAJE_By_NADNEVAK(ByVal in_Day As Date) As Double

        Get_Prosjecna_Cijena_PRODAJE_By_NADNEVAK = 0

        Dim VarDate As Date
        Dim VriTypeID As Integer

        For Each row As DataRow In DTable_KARTICA_SIROVINE_PERIOD.Rows

            VarDate = mod_convert_data_DB_To_APP_Get_DATE(row("Datum"))
            VriTypeID = mod_convert_data_DB_To_APP_Get_INTEGER(row("RowTypeID"))

            If VarDate = in_Day And VriTypeID = Enum_KarticaSirovineRowType.DNEVNI_PROMET Then

                Get_Prosjecna_Cijena_PRODAJE_By_NADNEVAK = mod_convert_data_DB_To_APP_Get_DOUBLE(row("Ukupno_Prosjecna_Cijena"))
                Exit For

            End If
        Next

    End Function


    ''' <summary>
    ''' Returns a new table with the period bill schema, holding only bills whose rz_dan equals
    ''' in_Nadnevak. The result is empty when none match, and its rows are imported copies, separate
    ''' from DTable_Period_RACUNI.
    ''' </summary>
    Public Function Get_IZLAZNI_RACUNI_BY_NADNEVAK(ByVal in_Nadnevak As Date) As DataTable

        Get_IZLAZNI_RACUNI_BY_NADNEVAK = DTable_Period_RACUNI.Clone

        Dim Datum As Date
        For Each row As DataRow In DTable_Period_RACUNI.Rows

            Datum = mod_convert_data_DB_To_APP_Get_DATE(row("rz_dan"))

            If Datum = in_Nadnevak Then
                Get_IZLAZNI_RACUNI_BY_NADNEVAK.ImportRow(row)
            End If


        Next


    End Function


    ''' <summary>
    ''' Returns the quantity charged to one payment method in the period. It is 0 when that method
    ''' had no bills, since such rows were filtered out.
    ''' </summary>
    Public Function Get_Utrosak_KOLICINA_By_PayType_ID(ByVal in_PayType_ID As Integer) As Double
        'GET_UTROSAK_KOLICINA_BY_PAYTYPE
        Dim PayID As Integer
        Get_Utrosak_KOLICINA_By_PayType_ID = 0

        For Each row As DataRow In DTable_Period_NACINI_PLACANJA.Rows

            PayID = mod_convert_data_DB_To_APP_Get_INTEGER(row("np_id_pk"))
            If PayID = in_PayType_ID Then
                Get_Utrosak_KOLICINA_By_PayType_ID = mod_convert_data_DB_To_APP_Get_DOUBLE(row("Izlaz_Kolicina"))
                Exit For
            End If
        Next

    End Function

    ''' <summary>
    ''' Value counterpart of Get_Utrosak_KOLICINA_By_PayType_ID, read from Izlaz_Ukupno.
    ''' </summary>
    Public Function Get_Utrosak_FINANCIJSKI_By_PayType_ID(ByVal in_PayType_ID As Integer) As Double
        'GET_UTROSAK_FIN_BY_PAYTYPE
        Dim PayID As Integer
        Get_Utrosak_FINANCIJSKI_By_PayType_ID = 0

        For Each row As DataRow In DTable_Period_NACINI_PLACANJA.Rows

            PayID = mod_convert_data_DB_To_APP_Get_INTEGER(row("np_id_pk"))
            If PayID = in_PayType_ID Then
                Get_Utrosak_FINANCIJSKI_By_PayType_ID = mod_convert_data_DB_To_APP_Get_DOUBLE(row("Izlaz_Ukupno"))
                Exit For
            End If
        Next

    End Function
    ''' <summary>
    ''' Sums the quantity over every remaining payment method except in_PayType_ID and rounds to 2.
    ''' For example, with methods at 3.5, 1.25 and 2, excluding the 1.25 method gives 5.5.
    ''' </summary>
    Public Function Get_Utrosak_KOLICINA_By_PayType_ID_Excluded(ByVal in_PayType_ID As Integer) As Double
        'GET_UTROSAK_KOLICINA_BY_PAYTYPE_EXCLUDED
        Dim PayID As Integer
        Get_Utrosak_KOLICINA_By_PayType_ID_Excluded = 0

        For Each row As DataRow In DTable_Period_NACINI_PLACANJA.Rows

            PayID = mod_convert_data_DB_To_APP_Get_INTEGER(row("np_id_pk"))

            If PayID <> in_PayType_ID Then
                Get_Utrosak_KOLICINA_By_PayType_ID_Excluded += mod_convert_data_DB_To_APP_Get_DOUBLE(row("Izlaz_Kolicina"))
            End If

        Next

        Get_Utrosak_KOLICINA_By_PayType_ID_Excluded = mod_public_ROUND_DOUBLE(Get_Utrosak_KOLICINA_By_PayType_ID_Excluded, 2)

    End Function

    ''' <summary>
    ''' Value counterpart of the excluded quantity sum; it adds Izlaz_Ukupno over the other payment
    ''' methods and rounds to 2.
    ''' </summary>
    Public Function Get_Utrosak_FINANCIJSKI_By_PayType_ID_Excluded(ByVal in_PayType_ID As Integer) As Double
        'GET_UTROSAK_FINANCIJSKI_BY_PAYTYPE_EXCLUDED
        Dim PayID As Integer
        Get_Utrosak_FINANCIJSKI_By_PayType_ID_Excluded = 0

        For Each row As DataRow In DTable_Period_NACINI_PLACANJA.Rows

            PayID = mod_convert_data_DB_To_APP_Get_INTEGER(row("np_id_pk"))

            If PayID <> in_PayType_ID Then
                Get_Utrosak_FINANCIJSKI_By_PayType_ID_Excluded += mod_convert_data_DB_To_APP_Get_DOUBLE(row("Izlaz_Ukupno"))
            End If

        Next

        Get_Utrosak_FINANCIJSKI_By_PayType_ID_Excluded = mod_public_ROUND_DOUBLE(Get_Utrosak_FINANCIJSKI_By_PayType_ID_Excluded, 2)

    End Function

    ''' <summary>
    ''' Counts the item lines in the four raw document tables over the whole data set, not only the
    ''' period. Daily consumption and bills are not included.
    ''' </summary>
    Public Function Get_Skladisni_Dokumenti_COUNT() As Integer

        Get_Skladisni_Dokumenti_COUNT = 0
        Get_Skladisni_Dokumenti_COUNT += DTable_RawFull_PRIMKE_STAVKE.Rows.Count
        Get_Skladisni_Dokumenti_COUNT += DTable_RawFull_IZDATNICE_STAVKE.Rows.Count
        Get_Skladisni_Dokumenti_COUNT += DTable_RawFull_OTPISI_STAVKE.Rows.Count
        Get_Skladisni_Dokumenti_COUNT += DTable_RawFull_INVENTURE_STAVKE.Rows.Count

    End Function

    ''' <summary>
    ''' Returns the same four counts as a readable string, for example: Primke: 3, Izd : 1, Otpis :
    ''' 0, Inv : 2.
    ''' </summary>
    Public Function Get_Skladisni_Dokumenti_COUNT_With_DESCRIPTION() As String

        Get_Skladisni_Dokumenti_COUNT_With_DESCRIPTION = ""
        Get_Skladisni_Dokumenti_COUNT_With_DESCRIPTION += "Primke: " & DTable_RawFull_PRIMKE_STAVKE.Rows.Count & ", "
        Get_Skladisni_Dokumenti_COUNT_With_DESCRIPTION += "Izd : " & DTable_RawFull_IZDATNICE_STAVKE.Rows.Count & ", "
        Get_Skladisni_Dokumenti_COUNT_With_DESCRIPTION += "Otpis : " & DTable_RawFull_OTPISI_STAVKE.Rows.Count & ", "
        Get_Skladisni_Dokumenti_COUNT_With_DESCRIPTION += "Inv : " & DTable_RawFull_INVENTURE_STAVKE.Rows.Count

    End Function

End Class
