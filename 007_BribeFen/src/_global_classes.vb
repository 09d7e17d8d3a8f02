''' <summary>
''' Holds the inputs for generating random receipt lines from six article pools, plus values derived
''' from a date range and shared progress and result records. RecalculateOtherParams turns the
''' dates, IZNOS and the Counter_ fields into a day count, totals and Offset_ spacings, so it must
''' run after those are set. GetArticleList rolls the shared Random once per pool,
''' GetArticle_From_DataView picks one row from each pool that passes, and InsertArticleIntoList
''' prices it into a row. Update_Artikal_Cijena_Because_ZPC writes new prices into the pools so that
''' later draws use them. The progress classes copy themselves field by field into snapshots.
''' </summary>
Public Class cls_temp_generator_racuna_settings

    ''' <summary>
    ''' The six pools are tiers that GetArticleList draws from with falling odds. Each pool must
    ''' carry the ar_, gpdv_ and ga_ columns read in GetArticle_From_DataView.
    ''' Update_Artikal_Cijena_Because_ZPC writes prices back into them.
    ''' </summary>
    Public ListaArtikalaDView_1 As DataView
    Public ListaArtikalaDView_2 As DataView
    Public ListaArtikalaDView_3 As DataView
    Public ListaArtikalaDView_4 As DataView
    Public ListaArtikalaDView_5 As DataView
    Public ListaArtikalaDView_6 As DataView

    ''' <summary>
    ''' RecalculateOtherParams reads this as the daily amount. It copies it to
    ''' Calc_ProsjecniDnevniPromet as it is and multiplies it by the day count to get
    ''' Calc_UkupniPromet.
    ''' </summary>
    Public IZNOS As Double
    Public MaxOdstupanje As Double

    Public Nadnevak_START As DateTime
    Public Nadnevak_END As DateTime

    ''' <summary>
    ''' Of the Use_ flags, this class reads only Use_Popust, in InsertArticleIntoList.
    ''' </summary>
    Public Use_NaciniPlacanja As Boolean
    Public Use_KombPlacanja As Boolean
    Public Use_Djelatnici As Boolean
    Public Use_Kase As Boolean
    Public Use_R1R2 As Boolean
    Public Use_Narucitelj As Boolean
    Public Use_Popust As Boolean

    ''' <summary>
    ''' The Calc_ fields are outputs of RecalculateOtherParams and keep old values until it runs
    ''' again.
    ''' </summary>
    Public Calc_BrojDana As Int32
    Public Calc_UkupniPromet As Double
    Public Calc_ProsjecniDnevniPromet As Double

    ''' <summary>
    ''' Every random choice in this class uses this one generator, so all draws come from a single
    ''' sequence.
    ''' </summary>
    Public RandomClass As New Random

    'global variables to speed up calculation on this level
    Private x_rs_cijena As Double
    ''' <summary>
    ''' These x_rs_ fields, together with x_rs_cijena above, are overwritten by every
    ''' InsertArticleIntoList call and keep only the last line's values. Each call sets all of them
    ''' before reading any.
    ''' </summary>
    Private x_rs_iznos As Double
    Private x_rs_pdv As Double
    Private x_rs_iznos_bez_popusta As Double

    Public NazivPoslovnogProstora As String
    Public PostotakNaknadnoPrijavljenihRacuna As Integer
    Public PostotakPrijavljenihParagonRacuna As Integer
    Public ParagonRacunPrefix As String
    Public Use_PRIMKE As Integer
    Public Use_IZDATNICA As Integer
    Public Use_INVENTURA As Integer
    Public Use_ZPC As Integer

    ''' <summary>
    ''' Each Counter_ value is how many documents of that kind are spread over the period.
    ''' RecalculateOtherParams divides the day count by it to get the matching Offset_ field.
    ''' </summary>
    Public Counter_IZDATNICA As Integer
    Public Counter_INVENTURA As Integer
    Public Counter_ZPC1 As Integer

    ''' <summary>
    ''' Each Offset_ field is a spacing in days. It is 65520 when its counter is zero or when the
    ''' division rounds to 0.
    ''' </summary>
    Public Offset_IZDATNICA As Integer
    Public Offset_INVENTURA As Integer
    Public Offset_ZPC As Integer

    ''' <summary>
    ''' Derives every Calc_ and Offset_ field from the current dates, IZNOS and counters. An
    ''' exception is only shown in a message box, and the fields assigned before it keep their new
    ''' values.
    ''' </summary>
    Public Sub RecalculateOtherParams()
        Try

            'calculated params
            Dim var_timespan As TimeSpan
            var_timespan = funct_GetTimeSpan(Nadnevak_START, Nadnevak_END)
            ' The +1 counts both end days: START and END on the same day give 1, and the 1st to
            ' the 30th give 30. If funct_GetTimeSpan fails it returns a zero TimeSpan, which also
            ' yields 1.
            Calc_BrojDana = var_timespan.Days + 1

            Calc_UkupniPromet = IZNOS * Calc_BrojDana
            Calc_ProsjecniDnevniPromet = IZNOS

            If Counter_IZDATNICA <> 0 Then
                ' CInt rounds halves to even, so 30 days over 4 documents gives 7.5, which is
                ' stored as 8.
                Offset_IZDATNICA = CInt(Calc_BrojDana / Counter_IZDATNICA)
            Else
                Offset_IZDATNICA = 65520
            End If

            If Counter_INVENTURA <> 0 Then
                Offset_INVENTURA = CInt(Calc_BrojDana / Counter_INVENTURA)
            Else
                Offset_INVENTURA = 65520
            End If

            If Counter_ZPC1 <> 0 Then
                Offset_ZPC = CInt(Calc_BrojDana / Counter_ZPC1)
            Else
                Offset_ZPC = 65520
            End If

            ' A counter of at least twice the day count divides to 0.5 or less and rounds to 0,
            ' for example 30 days over 100 documents gives 0.3. Such zero spacings get the same
            ' 65520 as a zero counter.
            If Offset_IZDATNICA = 0 Then
                Offset_IZDATNICA = 65520
            End If
            If Offset_INVENTURA = 0 Then
                Offset_INVENTURA = 65520
            End If
            If Offset_ZPC = 0 Then
                Offset_ZPC = 65520
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the gap between two moments into whole days and leftover hours, minutes and seconds.
    ''' It subtracts the larger units already counted from each finer DateDiff total. For example,
    ''' 08:00 on the 1st to 10:30 on the 3rd gives 2 days, 2 hours, 30 minutes and 0 seconds. On an
    ''' exception it returns Nothing, which for the TimeSpan structure is a zero span.
    ''' </summary>
    Public Function funct_GetTimeSpan(ByVal time_start As DateTime, ByVal time_end As DateTime) As TimeSpan
        Try

            Dim x_Days As Long = DateDiff(DateInterval.Day, time_start, time_end, FirstDayOfWeek.Monday)
            Dim x_Hours As Long = DateDiff(DateInterval.Hour, time_start, time_end, FirstDayOfWeek.Monday) - x_Days * 24
            Dim x_Minutes As Long = DateDiff(DateInterval.Minute, time_start, time_end, FirstDayOfWeek.Monday) - x_Days * 24 * 60 - x_Hours * 60
            Dim x_Seconds As Long = DateDiff(DateInterval.Second, time_start, time_end, FirstDayOfWeek.Monday) - x_Days * 24 * 60 * 60 - x_Hours * 60 * 60 - x_Minutes * 60
            Dim x_TimeSpan As New TimeSpan(CInt(x_Days), CInt(x_Hours), CInt(x_Minutes), CInt(x_Seconds))

            Return x_TimeSpan

        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds the line table for one random receipt. Each of the six pools gets an independent
    ''' roll, and each pool that passes and is not empty adds one random article as one row. The
    ''' result holds zero to six rows in pool order, and the same article can appear twice if two
    ''' pools share it.
    ''' </summary>
    Public Function GetArticleList() As DataTable

        Dim DataTable_LISTA_ARTIKALA As New DataTable

        ' InsertArticleIntoList fills rows by position, so the order of these Columns.Add calls
        ' must stay in step with the order of the values there.
        DataTable_LISTA_ARTIKALA.Columns.Add("rs_id_pk", Type.GetType("System.Int32"))
        DataTable_LISTA_ARTIKALA.Columns.Add("rs_racun_id_fk", Type.GetType("System.Int32"))
        DataTable_LISTA_ARTIKALA.Columns.Add("rs_artikal_id_fk", Type.GetType("System.Int32"))
        DataTable_LISTA_ARTIKALA.Columns.Add("rs_gpdv_id_fk", Type.GetType("System.Int32"))
        DataTable_LISTA_ARTIKALA.Columns.Add("rs_cijena_bez_popusta", Type.GetType("System.Double"))
        DataTable_LISTA_ARTIKALA.Columns.Add("rs_popust", Type.GetType("System.Double"))
        DataTable_LISTA_ARTIKALA.Columns.Add("rs_cijena", Type.GetType("System.Double"))
        DataTable_LISTA_ARTIKALA.Columns.Add("rs_kolicina", Type.GetType("System.Double"))
        DataTable_LISTA_ARTIKALA.Columns.Add("rs_iznos_bez_popusta", Type.GetType("System.Double"))
        DataTable_LISTA_ARTIKALA.Columns.Add("rs_iznos", Type.GetType("System.Double"))
        DataTable_LISTA_ARTIKALA.Columns.Add("rs_pdv", Type.GetType("System.Double"))
        DataTable_LISTA_ARTIKALA.Columns.Add("rs_zavisni_trosak", Type.GetType("System.Double"))
        DataTable_LISTA_ARTIKALA.Columns.Add("rs_pov_naknada", Type.GetType("System.Double"))
        DataTable_LISTA_ARTIKALA.Columns.Add("rs_tot_pov_naknada", Type.GetType("System.Double"))

        DataTable_LISTA_ARTIKALA.Columns.Add("ar_sifra ", Type.GetType("System.String"))
        DataTable_LISTA_ARTIKALA.Columns.Add("ar_barcode", Type.GetType("System.String"))
        DataTable_LISTA_ARTIKALA.Columns.Add("ar_naziv", Type.GetType("System.String"))
        DataTable_LISTA_ARTIKALA.Columns.Add("ar_jmj", Type.GetType("System.String"))

        DataTable_LISTA_ARTIKALA.Columns.Add("gpdv_name", Type.GetType("System.String"))
        DataTable_LISTA_ARTIKALA.Columns.Add("gpdv_postotak", Type.GetType("System.Int32"))

        DataTable_LISTA_ARTIKALA.Columns.Add("rs_description", Type.GetType("System.String"))

        Dim var_flag_artikal_1 As Integer
        Dim var_flag_artikal_2 As Integer
        Dim var_flag_artikal_3 As Integer
        Dim var_flag_artikal_4 As Integer
        Dim var_flag_artikal_5 As Integer
        Dim var_flag_artikal_6 As Integer

        Dim x_artikal_1 As cls_osn_artikal = Nothing
        Dim x_artikal_2 As cls_osn_artikal = Nothing
        Dim x_artikal_3 As cls_osn_artikal = Nothing
        Dim x_artikal_4 As cls_osn_artikal = Nothing
        Dim x_artikal_5 As cls_osn_artikal = Nothing
        Dim x_artikal_6 As cls_osn_artikal = Nothing

        Dim flag_insert_article_1 As Boolean = False
        Dim flag_insert_article_2 As Boolean = False
        Dim flag_insert_article_3 As Boolean = False
        Dim flag_insert_article_4 As Boolean = False
        Dim flag_insert_article_5 As Boolean = False
        Dim flag_insert_article_6 As Boolean = False

        ' All six rolls are taken before any article is drawn. Each call therefore uses six draws
        ' first, then the draws made by the chosen pools.
        var_flag_artikal_1 = RandomClass.Next(0, 100)
        var_flag_artikal_2 = RandomClass.Next(0, 100)
        var_flag_artikal_3 = RandomClass.Next(0, 100)
        var_flag_artikal_4 = RandomClass.Next(0, 100)
        var_flag_artikal_5 = RandomClass.Next(0, 100)
        var_flag_artikal_6 = RandomClass.Next(0, 100)

        ' Next(0, 100) yields 0 to 99, so "< 95" passes on 95 of 100 values. The pools are used
        ' 95, 90, 85, 80, 50 and 40 percent of the time, from pool 1 to pool 6.
        If var_flag_artikal_1 < 95 Then flag_insert_article_1 = True
        If var_flag_artikal_2 < 90 Then flag_insert_article_2 = True
        If var_flag_artikal_3 < 85 Then flag_insert_article_3 = True
        If var_flag_artikal_4 < 80 Then flag_insert_article_4 = True
        If var_flag_artikal_5 < 50 Then flag_insert_article_5 = True
        If var_flag_artikal_6 < 40 Then flag_insert_article_6 = True

        If flag_insert_article_1 Then
            x_artikal_1 = GetArticle_From_DataView(ListaArtikalaDView_1)
        End If
        If flag_insert_article_2 Then
            x_artikal_2 = GetArticle_From_DataView(ListaArtikalaDView_2)
        End If
        If flag_insert_article_3 Then
            x_artikal_3 = GetArticle_From_DataView(ListaArtikalaDView_3)
        End If
        If flag_insert_article_4 Then
            x_artikal_4 = GetArticle_From_DataView(ListaArtikalaDView_4)
        End If
        If flag_insert_article_5 Then
            x_artikal_5 = GetArticle_From_DataView(ListaArtikalaDView_5)
        End If
        If flag_insert_article_6 Then
            x_artikal_6 = GetArticle_From_DataView(ListaArtikalaDView_6)
        End If


        ' A skipped pool leaves its variable Nothing. GetArticle_From_DataView also returns
        ' Nothing for an empty pool or on error. In both cases no row is added.
        If Not x_artikal_1 Is Nothing Then
            Call InsertArticleIntoList(DataTable_LISTA_ARTIKALA, x_artikal_1)
        End If
        If Not x_artikal_2 Is Nothing Then
            Call InsertArticleIntoList(DataTable_LISTA_ARTIKALA, x_artikal_2)
        End If
        If Not x_artikal_3 Is Nothing Then
            Call InsertArticleIntoList(DataTable_LISTA_ARTIKALA, x_artikal_3)
        End If
        If Not x_artikal_4 Is Nothing Then
            Call InsertArticleIntoList(DataTable_LISTA_ARTIKALA, x_artikal_4)
        End If
        If Not x_artikal_5 Is Nothing Then
            Call InsertArticleIntoList(DataTable_LISTA_ARTIKALA, x_artikal_5)
        End If
        If Not x_artikal_6 Is Nothing Then
            Call InsertArticleIntoList(DataTable_LISTA_ARTIKALA, x_artikal_6)
        End If

        Return DataTable_LISTA_ARTIKALA

    End Function

    ''' <summary>
    ''' Turns one article into a row: a random quantity, an optional random discount on the unit
    ''' price, the line amounts and the tax contained in the gross amount, then appended by
    ''' position. Any exception is shown in a message box and no row is added.
    ''' </summary>
    Private Sub InsertArticleIntoList(ByRef in_Datatable As DataTable, ByVal inArtikal As cls_osn_artikal)
        Try

            'data for rs
            Dim x_kolicina As Integer

            'vars for local calculations
            Dim x_mixed_value As Integer

            Dim x_discount As Double

            'kolicina
            x_mixed_value = RandomClass.Next(0, 100)
            ' Quantity odds over 0–99: values 0–79 give 1 (80%), 80–95 give 2 (16%) and 96–99 give
            ' 3 (4%).
            If x_mixed_value < 80 Then
                x_kolicina = 1
            ElseIf x_mixed_value < 96 Then
                x_kolicina = 2
            Else
                x_kolicina = 3
            End If

            ' When Use_Popust is off, no roll is made and x_discount keeps its default of 0, so
            ' prices stay undiscounted.
            If Use_Popust Then
                'ima svaki deseti
                x_mixed_value = RandomClass.Next(0, 200)
                ' Over 0–199: values 0–3 give 20, 4–7 give 15, 8–11 give 10 and 12–19 give 5
                ' percent off the unit price. The remaining 180 values give 0.
                If x_mixed_value < 4 Then
                    x_discount = 20
                ElseIf x_mixed_value < 8 Then
                    x_discount = 15
                ElseIf x_mixed_value < 12 Then
                    x_discount = 10
                ElseIf x_mixed_value < 20 Then
                    x_discount = 5
                Else
                    x_discount = 0
                End If
            End If

            'calculate rs parameters
            x_rs_cijena = Math.Round(inArtikal.cijena_mpc_1 * (100 - x_discount) / 100, 2)
            x_rs_iznos_bez_popusta = inArtikal.cijena_mpc_1 * x_kolicina
            x_rs_iznos = Math.Round(x_rs_cijena * x_kolicina, 2)
            x_rs_pdv = x_rs_iznos * inArtikal.pdv_postotak / (100 + inArtikal.pdv_postotak)
            x_rs_pdv = Math.Round(x_rs_pdv, 2)

            'insert into rs list
            in_Datatable.Rows.Add(New Object() {
               mod_convert_data_APP_To_DB_Get_INTEGER(-1),
               mod_convert_data_APP_To_DB_Get_INTEGER(-1),
               mod_convert_data_APP_To_DB_Get_INTEGER(inArtikal.id),
               mod_convert_data_APP_To_DB_Get_INTEGER(inArtikal.pdv_id),
               mod_convert_data_APP_To_DB_Get_INTEGER(inArtikal.cijena_mpc_1),
               mod_convert_data_APP_To_DB_Get_INTEGER(x_discount),
               mod_convert_data_APP_To_DB_Get_INTEGER(x_rs_cijena),
               mod_convert_data_APP_To_DB_Get_INTEGER(x_kolicina),
               mod_convert_data_APP_To_DB_Get_INTEGER(x_rs_iznos_bez_popusta),
               mod_convert_data_APP_To_DB_Get_INTEGER(x_rs_iznos),
               mod_convert_data_APP_To_DB_Get_INTEGER(x_rs_pdv),
               mod_convert_data_APP_To_DB_Get_INTEGER(0),
               mod_convert_data_APP_To_DB_Get_INTEGER(inArtikal.povratna_naknada),
               mod_convert_data_APP_To_DB_Get_INTEGER(inArtikal.povratna_naknada * x_kolicina),
               mod_convert_data_APP_To_DB_Get_TEXT(inArtikal.sifra),
               mod_convert_data_APP_To_DB_Get_TEXT(inArtikal.barcode),
               mod_convert_data_APP_To_DB_Get_TEXT(inArtikal.naziv),
               mod_convert_data_APP_To_DB_Get_TEXT(inArtikal.jmj),
               mod_convert_data_APP_To_DB_Get_TEXT(inArtikal.pdv_naziv),
               mod_convert_data_APP_To_DB_Get_INTEGER(inArtikal.pdv_postotak),
               ""})

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Picks one row uniformly at random and copies its article, tax-group and group columns into a
    ''' new cls_osn_artikal. Next's upper bound is exclusive, so the index runs from 0 to Count − 1.
    ''' </summary>
    Private Function GetArticle_From_DataView(ByRef ListaArtikalaDView As DataView) As cls_osn_artikal

        Try

            Dim var_artikal As cls_osn_artikal
            Dim var_count As Integer
            Dim var_index As Integer

            var_count = ListaArtikalaDView.Count

            ' An empty view returns before Random is used, so it consumes no draw.
            If var_count = 0 Then
                Return Nothing
            End If

            var_index = RandomClass.Next(0, var_count)
            var_artikal = New cls_osn_artikal

            var_artikal.id = mod_convert_data_DB_To_APP_Get_INTEGER(ListaArtikalaDView.Item(var_index)("ar_id_pk"))
            var_artikal.sifra = mod_convert_data_DB_To_APP_Get_TEXT(ListaArtikalaDView.Item(var_index)("ar_sifra"))
            var_artikal.barcode = mod_convert_data_DB_To_APP_Get_TEXT(ListaArtikalaDView.Item(var_index)("ar_barcode"))
            var_artikal.naziv = mod_convert_data_DB_To_APP_Get_TEXT(ListaArtikalaDView.Item(var_index)("ar_naziv"))
            var_artikal.jmj = mod_convert_data_DB_To_APP_Get_TEXT(ListaArtikalaDView.Item(var_index)("ar_jmj"))
            var_artikal.pdv_id = mod_convert_data_DB_To_APP_Get_INTEGER(ListaArtikalaDView.Item(var_index)("ar_pdv_fk"))
            var_artikal.cijena_vpc = mod_convert_data_DB_To_APP_Get_DOUBLE(ListaArtikalaDView.Item(var_index)("ar_cijena_vpc"))
            var_artikal.cijena_mpc_1 = mod_convert_data_DB_To_APP_Get_DOUBLE(ListaArtikalaDView.Item(var_index)("ar_cijena_mpc_1"))
            var_artikal.cijena_mpc_2 = mod_convert_data_DB_To_APP_Get_DOUBLE(ListaArtikalaDView.Item(var_index)("ar_cijena_mpc_2"))
            var_artikal.cijena_mpc_3 = mod_convert_data_DB_To_APP_Get_DOUBLE(ListaArtikalaDView.Item(var_index)("ar_cijena_mpc_3"))
            var_artikal.grupa_id = mod_convert_data_DB_To_APP_Get_INTEGER(ListaArtikalaDView.Item(var_index)("ar_grupa_fk"))
            var_artikal.povratna_naknada = mod_convert_data_DB_To_APP_Get_DOUBLE(ListaArtikalaDView.Item(var_index)("ar_povratna_naknada"))
            var_artikal.opis = mod_convert_data_DB_To_APP_Get_TEXT(ListaArtikalaDView.Item(var_index)("ar_description"))

            var_artikal.pdv_naziv = mod_convert_data_DB_To_APP_Get_TEXT(ListaArtikalaDView.Item(var_index)("gpdv_name"))
            var_artikal.pdv_postotak = mod_convert_data_DB_To_APP_Get_INTEGER(ListaArtikalaDView.Item(var_index)("gpdv_postotak"))

            var_artikal.grupa_naziv = mod_convert_data_DB_To_APP_Get_TEXT(ListaArtikalaDView.Item(var_index)("ga_name"))

            Return var_artikal

        Catch ex As Exception
            ' A missing column or a value the converters reject ends up here, and the caller gets
            ' Nothing, the same as for an empty view.
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Scans pools 1 to 6 in order for in_Artikal_ID. On the first matching row it rewrites
    ''' ar_pdv_fk, ar_cijena_vpc and ar_cijena_mpc_1, then returns. A copy of the same article in a
    ''' later pool keeps its old values, and an unknown id changes nothing. The writes reach the
    ''' pool's rows through DataRowView, so InsertArticleIntoList prices later draws of this article
    ''' from the new ar_cijena_mpc_1.
    ''' </summary>
    Public Sub Update_Artikal_Cijena_Because_ZPC(ByVal in_Artikal_ID As Integer, ByVal in_Artikal_VPC As Double, ByVal in_Artikal_PDV_ID As Integer, ByVal in_Artikal_MPC As Double)

        Dim var_id As Integer

        ' The six loops differ only in the view they scan. Exit Sub ends the whole search, not
        ' only the current loop.
        For Each drv As DataRowView In ListaArtikalaDView_1
            var_id = mod_convert_data_DB_To_APP_Get_INTEGER(drv("ar_id_pk"))
            If var_id = in_Artikal_ID Then
                drv("ar_pdv_fk") = mod_convert_data_DB_To_APP_Get_INTEGER(in_Artikal_PDV_ID)
                drv("ar_cijena_vpc") = in_Artikal_VPC
                drv("ar_cijena_mpc_1") = in_Artikal_MPC
                Exit Sub
            End If
        Next

        For Each drv As DataRowView In ListaArtikalaDView_2
            var_id = mod_convert_data_DB_To_APP_Get_INTEGER(drv("ar_id_pk"))
            If var_id = in_Artikal_ID Then
                drv("ar_pdv_fk") = mod_convert_data_DB_To_APP_Get_INTEGER(in_Artikal_PDV_ID)
                drv("ar_cijena_vpc") = in_Artikal_VPC
                drv("ar_cijena_mpc_1") = in_Artikal_MPC
                Exit Sub
            End If
        Next

        For Each drv As DataRowView In ListaArtikalaDView_3
            var_id = mod_convert_data_DB_To_APP_Get_INTEGER(drv("ar_id_pk"))
            If var_id = in_Artikal_ID Then
                drv("ar_pdv_fk") = mod_convert_data_DB_To_APP_Get_INTEGER(in_Artikal_PDV_ID)
                drv("ar_cijena_vpc") = in_Artikal_VPC
                drv("ar_cijena_mpc_1") = in_Artikal_MPC
                Exit Sub
            End If
        Next

        For Each drv As DataRowView In ListaArtikalaDView_4
            var_id = mod_convert_data_DB_To_APP_Get_INTEGER(drv("ar_id_pk"))
            If var_id = in_Artikal_ID Then
                drv("ar_pdv_fk") = mod_convert_data_DB_To_APP_Get_INTEGER(in_Artikal_PDV_ID)
                drv("ar_cijena_vpc") = in_Artikal_VPC
                drv("ar_cijena_mpc_1") = in_Artikal_MPC
                Exit Sub
            End If
        Next

        For Each drv As DataRowView In ListaArtikalaDView_5
            var_id = mod_convert_data_DB_To_APP_Get_INTEGER(drv("ar_id_pk"))
            If var_id = in_Artikal_ID Then
                drv("ar_pdv_fk") = mod_convert_data_DB_To_APP_Get_INTEGER(in_Artikal_PDV_ID)
                drv("ar_cijena_vpc") = in_Artikal_VPC
                drv("ar_cijena_mpc_1") = in_Artikal_MPC
                Exit Sub
            End If
        Next

        For Each drv As DataRowView In ListaArtikalaDView_6
            var_id = mod_convert_data_DB_To_APP_Get_INTEGER(drv("ar_id_pk"))
            If var_id = in_Artikal_ID Then
                drv("ar_pdv_fk") = mod_convert_data_DB_To_APP_Get_INTEGER(in_Artikal_PDV_ID)
                drv("ar_cijena_vpc") = in_Artikal_VPC
                drv("ar_cijena_mpc_1") = in_Artikal_MPC
                Exit Sub
            End If
        Next

    End Sub

End Class

''' <summary>
''' Plain holder for an id and name plus a sub-id and sub-name, with no behaviour of its own.
''' </summary>
Public Class cls_temp_get_result

    Public ResultID As Integer
    Public ResultName As String
    Public Result_SubID As Integer
    Public ResultSubName As String

End Class

''' <summary>
''' Progress and error state for a long job: messages, a current and maximum counter pair, error
''' texts, a repaired-receipt flag and count, eight general counters and two flags.
''' </summary>
Public Class cls_temp_progress
    Inherits Object

    Public ProgressMAINMessage As String
    Public ProgressMessage As String
    Public ErrorString As String
    Public ErrorCounter As Integer

    Public Counter_MAX As Integer
    Public Counter_Curent As Integer

    Public Curent_Item As String
    Public SubDescription As String

    Public Stavke_Error As String
    Public Zaglavlje_Error As String

    Public RacunBezStavki_Error As String
    Public RacunPopravljen As Boolean
    Public BrojPopravljenihRacuna As Integer

    Public Counter_Sub_1 As Integer = 0
    Public Counter_Sub_2 As Integer = 0
    Public Counter_Sub_3 As Integer = 0
    Public Counter_Sub_4 As Integer = 0
    Public Counter_Sub_5 As Integer = 0
    Public Counter_Sub_6 As Integer = 0
    Public Counter_Sub_7 As Integer = 0
    Public Counter_Sub_8 As Integer = 0

    Public Flag1 As Boolean = False
    Public Flag2 As Boolean = False

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Copies every field of inObj, giving a snapshot. All fields are value types or immutable
    ''' Strings, so later changes to inObj do not show in the copy. Passing Nothing throws
    ''' NullReferenceException.
    ''' </summary>
    Public Sub New(ByVal inObj As cls_temp_progress)

        Me.ProgressMAINMessage = inObj.ProgressMAINMessage
        Me.ProgressMessage = inObj.ProgressMessage
        Me.SubDescription = inObj.SubDescription

        Me.Counter_MAX = inObj.Counter_MAX
        Me.Counter_Curent = inObj.Counter_Curent

        Me.Curent_Item = inObj.Curent_Item

        Me.Stavke_Error = inObj.Stavke_Error
        Me.Zaglavlje_Error = inObj.Zaglavlje_Error

        Me.RacunBezStavki_Error = inObj.RacunBezStavki_Error
        Me.RacunPopravljen = inObj.RacunPopravljen
        Me.BrojPopravljenihRacuna = inObj.BrojPopravljenihRacuna

        Me.ErrorString = inObj.ErrorString
        Me.ErrorCounter = inObj.ErrorCounter

        Me.Counter_Sub_1 = inObj.Counter_Sub_1
        Me.Counter_Sub_2 = inObj.Counter_Sub_2
        Me.Counter_Sub_3 = inObj.Counter_Sub_3
        Me.Counter_Sub_4 = inObj.Counter_Sub_4
        Me.Counter_Sub_5 = inObj.Counter_Sub_5
        Me.Counter_Sub_6 = inObj.Counter_Sub_6
        Me.Counter_Sub_7 = inObj.Counter_Sub_7
        Me.Counter_Sub_8 = inObj.Counter_Sub_8

        Me.Flag1 = inObj.Flag1
        Me.Flag2 = inObj.Flag2

    End Sub

End Class

''' <summary>
''' Smaller progress record: a name, current and maximum counters, OK and error tallies, and extra
''' error text, all starting at zero or empty.
''' </summary>
Public Class cls_temp_progress_2
    Inherits Object

    Public Main_NAME As String = ""
    Public Main_Counter_CURRENT As Integer = 0
    Public Main_Counter_MAX As Integer = 0
    Public Main_Counter_OK As Integer = 0
    Public Main_Counter_ERROR As Integer = 0

    Public Add_Error_Text As String = ""

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Copies all six fields, so the new object is a snapshot that later changes to inObj do not
    ''' affect.
    ''' </summary>
    Public Sub New(ByVal inObj As cls_temp_progress_2)

        Me.Main_NAME = inObj.Main_NAME
        Me.Main_Counter_CURRENT = inObj.Main_Counter_CURRENT
        Me.Main_Counter_MAX = inObj.Main_Counter_MAX
        Me.Main_Counter_OK = inObj.Main_Counter_OK
        Me.Main_Counter_ERROR = inObj.Main_Counter_ERROR

        Me.Add_Error_Text = inObj.Add_Error_Text

    End Sub

End Class
