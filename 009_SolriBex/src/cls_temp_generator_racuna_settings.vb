''' <summary>
''' Builds randomly chosen article rows with quantity, price and tax amounts, driven by settings
''' held in public fields. GetArticleList decides independently for each of six slots whether to
''' include an article. GetArticle_From_DataView then picks a random row from that slot's DataView.
''' InsertArticleIntoList gives the article a random quantity and an optional discount, computes
''' prices and tax shares, and appends a row to the table GetArticleList created.
''' RecalculateOtherParams uses funct_GetTimeSpan to turn the date range and IZNOS into a day count
''' and a total. All random draws share RandomClass, and the six DataViews must be set before
''' GetArticleList runs.
''' </summary>
Public Class cls_temp_generator_racuna_settings

    ''' <summary>
    ''' Article pool for slot 1 of GetArticleList; slot n always draws from view n. Each view must
    ''' expose every column read in GetArticle_From_DataView, otherwise that slot yields an error
    ''' box and no row.
    ''' </summary>
    Public ListaArtikalaDView_1 As DataView
    Public ListaArtikalaDView_2 As DataView
    Public ListaArtikalaDView_3 As DataView
    Public ListaArtikalaDView_4 As DataView
    Public ListaArtikalaDView_5 As DataView
    Public ListaArtikalaDView_6 As DataView

    'glavni parmetri
    Public IZNOS As Double
    Public MaxOdstupanje As Double
    Public Nadnevak_START As DateTime
    Public Nadnevak_END As DateTime

    Public Use_NaciniPlacanja As Boolean
    Public Use_KombPlacanja As Boolean
    Public Use_Konobari As Boolean
    Public Use_Stolovi As Boolean
    Public Use_Kase As Boolean
    Public Use_R1R2 As Boolean
    Public Use_Narucitelj As Boolean
    ''' <summary>
    ''' When False, InsertArticleIntoList skips the discount draw, so every row gets a discount of 0
    ''' and RandomClass is advanced less per row.
    ''' </summary>
    Public Use_Popust As Boolean

    'izracuni parametri
    Public Calc_BrojDana As Integer
    ''' <summary>
    ''' Written only by RecalculateOtherParams, together with Calc_BrojDana and
    ''' Calc_ProsjecniDnevniPromet. These values stay stale after IZNOS or the dates change until
    ''' that method is called again.
    ''' </summary>
    Public Calc_UkupniPromet As Double
    Public Calc_ProsjecniDnevniPromet As Double

    ''' <summary>
    ''' One generator serves every draw in this instance: slot selectors, row indexes, quantities
    ''' and discounts. The sequence of results therefore depends on the order of calls.
    ''' </summary>
    Public RandomClass As New Random

    ''' <summary>
    ''' Per-row scratch values written by InsertArticleIntoList; each call overwrites them, so after
    ''' a run they hold only the last row added.
    ''' </summary>
    Private x_rs_cijena, x_rs_iznos, x_rs_pdv, x_rs_pnp, x_rs_iznos_bez_popusta As Double

    Public NazivPoslovnogProstora As String
    Public PostotakNeprijavljenihRacuna As Integer
    Public PostotakNaknadnoPrijavljenihRacuna As Integer
    Public PostotakPrijavljenihParagonRacuna As Integer
    Public ParagonRacunPrefix As String

    ''' <summary>
    ''' Derives the day count and total from the date range and IZNOS. An exception shows a message
    ''' box and leaves the fields not yet reached at their previous values.
    ''' </summary>
    Public Sub RecalculateOtherParams()
        Try
            Dim rs As TimeSpan
            rs = funct_GetTimeSpan(Me.Nadnevak_START, Me.Nadnevak_END)

            ' The count is inclusive: start and end on the same day give 0 + 1 = 1 day, and the
            ' 1st to the 3rd gives 2 + 1 = 3. An end one day before the start gives −1 + 1 = 0
            ' days, and so a total of 0.
            Me.Calc_BrojDana = rs.Days + 1

            ' IZNOS is taken as the daily average, so IZNOS 1000 over 3 days yields
            ' Calc_UkupniPromet 3000.
            Me.Calc_ProsjecniDnevniPromet = Me.IZNOS
            Me.Calc_UkupniPromet = Me.Calc_ProsjecniDnevniPromet * Me.Calc_BrojDana

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the gap between the two dates into days, hours, minutes and seconds. Each part is
    ''' DateDiff's total for that unit minus the larger units already counted. For a gap of 1 day 2
    ''' h 30 min: days 1, hours 26 − 24 = 2, minutes 1590 − 1440 − 120 = 30, seconds 0.
    ''' </summary>
    Public Function funct_GetTimeSpan(ByVal time_start As DateTime, ByVal time_end As DateTime) As TimeSpan
        Try
            Dim datediff_R_days As Long
            Dim datediff_R_hour As Long
            Dim datediff_R_minute As Long
            Dim datediff_R_second As Long
            Dim ts_result As TimeSpan


            'R_days
            datediff_R_days = DateDiff(DateInterval.Day, time_start, time_end)

            'R_hour
            datediff_R_hour = (DateDiff(DateInterval.Hour, time_start, time_end) - (datediff_R_days * 24))

            'R_minute
            datediff_R_minute = (DateDiff(DateInterval.Minute, time_start, time_end) - (datediff_R_days * 24 * 60) - (datediff_R_hour * 60))

            'R_second
            datediff_R_second = (DateDiff(DateInterval.Second, time_start, time_end) - (datediff_R_days * 24 * 60 * 60) - (datediff_R_hour * 60 * 60) - (datediff_R_minute * 60))

            ts_result = New TimeSpan(CInt(datediff_R_days), CInt(datediff_R_hour), CInt(datediff_R_minute), CInt(datediff_R_second))

            Return ts_result

        Catch ex As Exception
            ' On any exception a default, zero-length TimeSpan is returned, which
            ' RecalculateOtherParams turns into a 1-day range.
            Dim ts_empty As TimeSpan
            Return ts_empty
        End Try
    End Function

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Public Function GetArticleList() As DataTable
        Try
            ' first try to random get some articles...
            ' then randomize the counter
            ' then randomize the discount for the article

            Dim ArticleDatatable As DataTable
            ArticleDatatable = New DataTable

            ' This column order is the contract with InsertArticleIntoList, which adds rows by
            ' position with 19 values. A column added, removed or moved here must be matched
            ' there, or values land in the wrong columns or the add fails.
            ArticleDatatable.Columns.Add("rs_id_pk", Type.GetType("System.Int32"))
            ArticleDatatable.Columns.Add("rs_racun_id_fk", Type.GetType("System.Int32"))
            ArticleDatatable.Columns.Add("ar_sifra", Type.GetType("System.Int32"))
            ArticleDatatable.Columns.Add("ar_naziv", Type.GetType("System.String"))
            ArticleDatatable.Columns.Add("rs_artikal_id_fk", Type.GetType("System.Int32"))
            ArticleDatatable.Columns.Add("rs_cijena", Type.GetType("System.Double"))
            ArticleDatatable.Columns.Add("rs_kolicina", Type.GetType("System.Double"))
            ArticleDatatable.Columns.Add("rs_iznos", Type.GetType("System.Double"))
            ArticleDatatable.Columns.Add("rs_pdv", Type.GetType("System.Double"))
            ArticleDatatable.Columns.Add("rs_pnp", Type.GetType("System.Double"))
            ArticleDatatable.Columns.Add("rs_cijena_bez_popusta", Type.GetType("System.Double"))
            ArticleDatatable.Columns.Add("rs_iznos_bez_popusta", Type.GetType("System.Double"))
            ArticleDatatable.Columns.Add("rs_gpdv_id_fk", Type.GetType("System.Int32"))
            ArticleDatatable.Columns.Add("rs_gpnp_id_fk", Type.GetType("System.Int32"))

            ArticleDatatable.Columns.Add("ar_cijena", Type.GetType("System.Double"))
            ArticleDatatable.Columns.Add("ar_cijena_popust", Type.GetType("System.Double"))
            ArticleDatatable.Columns.Add("gpdv_postotak", Type.GetType("System.Int32"))
            ArticleDatatable.Columns.Add("gpnp_postotak", Type.GetType("System.Int32"))

            ArticleDatatable.Columns.Add("rs_popust", Type.GetType("System.Double"))

            Dim ClanRacuna_1, ClanRacuna_2, ClanRacuna_3, ClanRacuna_4, ClanRacuna_5, ClanRacuna_6 As cls_osn_artikal
            ClanRacuna_1 = Nothing
            ClanRacuna_2 = Nothing
            ClanRacuna_3 = Nothing
            ClanRacuna_4 = Nothing
            ClanRacuna_5 = Nothing
            ClanRacuna_6 = Nothing

            Dim SwitchFlagClan_1, SwitchFlagClan_2, SwitchFlagClan_3, SwitchFlagClan_4, SwitchFlagClan_5, SwitchFlagClan_6 As Boolean
            SwitchFlagClan_1 = False
            SwitchFlagClan_2 = False
            SwitchFlagClan_3 = False
            SwitchFlagClan_4 = False
            SwitchFlagClan_5 = False
            SwitchFlagClan_6 = False

            Dim Selector_1, Selector_2, Selector_3, Selector_4, Selector_5, Selector_6 As Integer
            ' Next(0, 100) yields 0 to 99, so 'Selector < k' holds with k% probability. Slot 1 is
            ' used 1% of the time, and slots 2 to 6 are used 81, 71, 61, 51 and 41% of the time.
            ' The draws are independent, so any mix of slots can occur, including none, which has
            ' about a 0.6% chance (0.99 × 0.19 × 0.29 × 0.39 × 0.49 × 0.59).
            Selector_1 = Me.RandomClass.Next(0, 100)
            Selector_2 = Me.RandomClass.Next(0, 100)
            Selector_3 = Me.RandomClass.Next(0, 100)
            Selector_4 = Me.RandomClass.Next(0, 100)
            Selector_5 = Me.RandomClass.Next(0, 100)
            Selector_6 = Me.RandomClass.Next(0, 100)

            ' random od 100, te opism koje vjerojatnosti šta je...

            If (Selector_1 < 1) Then
                SwitchFlagClan_1 = True
            End If

            If (Selector_2 < 81) Then
                SwitchFlagClan_2 = True
            End If

            If (Selector_3 < 71) Then
                SwitchFlagClan_3 = True
            End If

            If (Selector_4 < 61) Then
                SwitchFlagClan_4 = True
            End If

            If (Selector_5 < 51) Then
                SwitchFlagClan_5 = True
            End If

            If (Selector_6 < 41) Then
                SwitchFlagClan_6 = True
            End If

            ' GET RND ARTICLE 1-6
            If (SwitchFlagClan_1 = True) Then
                ' An empty view, or an error while reading the view, gives Nothing, and the slot
                ' is then left out of the table below.
                ClanRacuna_1 = GetArticle_From_DataView(Me.ListaArtikalaDView_1)
            End If

            If (SwitchFlagClan_2 = True) Then
                ClanRacuna_2 = GetArticle_From_DataView(Me.ListaArtikalaDView_2)
            End If

            If (SwitchFlagClan_3 = True) Then
                ClanRacuna_3 = GetArticle_From_DataView(Me.ListaArtikalaDView_3)
            End If

            If (SwitchFlagClan_4 = True) Then
                ClanRacuna_4 = GetArticle_From_DataView(Me.ListaArtikalaDView_4)
            End If

            If (SwitchFlagClan_5 = True) Then
                ClanRacuna_5 = GetArticle_From_DataView(Me.ListaArtikalaDView_5)
            End If

            If (SwitchFlagClan_6 = True) Then
                ClanRacuna_6 = GetArticle_From_DataView(Me.ListaArtikalaDView_6)
            End If

            ' INSERT IN DATATABLE
            If (ClanRacuna_1 IsNot Nothing) Then
                ' Rows are added in slot order 1 to 6, so the table holds at most six rows and at
                ' most one per slot.
                Me.InsertArticleIntoList(ArticleDatatable, ClanRacuna_1)
            End If

            If (ClanRacuna_2 IsNot Nothing) Then
                Me.InsertArticleIntoList(ArticleDatatable, ClanRacuna_2)
            End If

            If (ClanRacuna_3 IsNot Nothing) Then
                Me.InsertArticleIntoList(ArticleDatatable, ClanRacuna_3)
            End If

            If (ClanRacuna_4 IsNot Nothing) Then
                Me.InsertArticleIntoList(ArticleDatatable, ClanRacuna_4)
            End If

            If (ClanRacuna_5 IsNot Nothing) Then
                Me.InsertArticleIntoList(ArticleDatatable, ClanRacuna_5)
            End If

            If (ClanRacuna_6 IsNot Nothing) Then
                Me.InsertArticleIntoList(ArticleDatatable, ClanRacuna_6)
            End If

            ' The table may have zero rows; callers get Nothing only when building it throws.
            Return ArticleDatatable
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Turns one article into a row: a random quantity, an optional random discount, then the
    ''' discounted unit price, the line amount and the tax shares contained in that amount. A
    ''' failure shows a message box and adds no row.
    ''' </summary>
    Private Sub InsertArticleIntoList(ByRef in_Datatable As DataTable, ByVal inArtikal As cls_osn_artikal)
        Try
            Dim quantity_selector, quantity, discount_value_selector As Integer
            Dim discount_value As Double

            ' Quantity is 1 for draws 0–79 (80%), 2 for 80–95 (16%) and 3 for 96–99 (4%).
            quantity_selector = Me.RandomClass.Next(0, 100)
            If quantity_selector < 80 Then
                quantity = 1
            ElseIf quantity_selector < 96 Then
                quantity = 2
            Else
                quantity = 3
            End If

            If Me.Use_Popust = True Then
                ' The range 0–199 gives half-percent steps: 20% off with a 2% chance, 15% and 10%
                ' with 2% each, 5% with 4%, and no discount otherwise (90%).
                discount_value_selector = Me.RandomClass.Next(0, 200)
                If discount_value_selector < 4 Then
                    ' 20%
                    discount_value = 20
                ElseIf discount_value_selector < 8 Then
                    ' 15%
                    discount_value = 15
                ElseIf discount_value_selector < 12 Then
                    ' 10%
                    discount_value = 10
                ElseIf discount_value_selector < 20 Then
                    ' 5%
                    discount_value = 5
                Else
                    ' 0%
                    discount_value = 0
                End If
            End If

            ' Discounted unit price rounded to cents; for example, price 12.50 at 10% gives 11.25.
            ' The line amount below is then rounded again from this rounded price, so quantity 2
            ' gives 22.50.
            x_rs_cijena = Math.Round(inArtikal.Cijena * (100 - discount_value) / 100, 2) ' Value Discounted!
            ' The undiscounted amount is not rounded; with quantity 2 the example gives 25.00
            ' against the discounted 22.50.
            x_rs_iznos_bez_popusta = inArtikal.Cijena * quantity
            x_rs_iznos = Math.Round(x_rs_cijena * quantity, 2) ' Value Discounted!

            ' Amounts are gross and contain both taxes, so each share is iznos × rate / (100 +
            ' PDV_Postotak + PNP_Postotak). With rates 25 and 3: 22.50 × 25 / 128 = 4.394… → 4.39
            ' and 22.50 × 3 / 128 = 0.527… → 0.53. Each share is rounded on its own.
            x_rs_pdv = (x_rs_iznos * inArtikal.PDV_Postotak) / (100 + inArtikal.PDV_Postotak + inArtikal.PNP_Postotak)
            x_rs_pdv = Math.Round(x_rs_pdv, 2)

            x_rs_pnp = (x_rs_iznos * inArtikal.PNP_Postotak) / (100 + inArtikal.PDV_Postotak + inArtikal.PNP_Postotak)
            x_rs_pnp = Math.Round(x_rs_pnp, 2)

            ' Values follow the column order set in GetArticleList position by position.
            ' inArtikal.Cijena fills both the undiscounted price column and the article price
            ' column. The raw discount percent goes last, passed without a conversion helper.
            in_Datatable.Rows.Add(mod_convert_data_APP_To_DB_Get_INTEGER(-1), _
                                  mod_convert_data_APP_To_DB_Get_INTEGER(-1), _
                                  mod_convert_data_APP_To_DB_Get_TEXT(CStr(inArtikal.SIFRA)), _
                                  mod_convert_data_APP_To_DB_Get_TEXT(inArtikal.Naziv), _
                                  mod_convert_data_APP_To_DB_Get_INTEGER(inArtikal.ID), _
                                  mod_convert_data_APP_To_DB_Get_INTEGER(x_rs_cijena), _
                                  mod_convert_data_APP_To_DB_Get_INTEGER(quantity), _
                                  mod_convert_data_APP_To_DB_Get_INTEGER(x_rs_iznos), _
                                  mod_convert_data_APP_To_DB_Get_INTEGER(x_rs_pdv), _
                                  mod_convert_data_APP_To_DB_Get_INTEGER(x_rs_pnp), _
                                  mod_convert_data_APP_To_DB_Get_INTEGER(inArtikal.Cijena), _
                                  mod_convert_data_APP_To_DB_Get_INTEGER(x_rs_iznos_bez_popusta), _
                                  mod_convert_data_APP_To_DB_Get_INTEGER(inArtikal.PDV_ID), _
                                  mod_convert_data_APP_To_DB_Get_INTEGER(inArtikal.PNP_ID), _
                                  mod_convert_data_APP_To_DB_Get_INTEGER(inArtikal.Cijena), _
                                  mod_convert_data_APP_To_DB_Get_INTEGER(inArtikal.Cijena_Popust), _
                                  mod_convert_data_APP_To_DB_Get_INTEGER(inArtikal.PDV_Postotak), _
                                  mod_convert_data_APP_To_DB_Get_INTEGER(inArtikal.PNP_Postotak), _
                                  discount_value)


        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Picks one row uniformly at random from the view and copies its fields into a new
    ''' cls_osn_artikal. An empty view returns Nothing before any random number is drawn.
    ''' </summary>
    Private Function GetArticle_From_DataView(ByRef ListaArtikalaDView As DataView) As cls_osn_artikal
        Try
            Dim randomIndex As Integer
            Dim CurentArticleDatarowsCount As Integer

            CurentArticleDatarowsCount = ListaArtikalaDView.Count

            If (CurentArticleDatarowsCount = 0) Then
                Return Nothing
            End If

            ' The upper bound is exclusive, so the index stays within 0 to Count − 1.
            randomIndex = RandomClass.Next(0, CurentArticleDatarowsCount)

            ' preuzimam DATAROW podatak etc...
            Dim ja_artikal As New cls_osn_artikal

            ' Every column named here must exist in the view. A missing column, or a Nothing view,
            ' throws, shows a message box and returns Nothing, which GetArticleList treats as an
            ' empty slot.
            ja_artikal.ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(ListaArtikalaDView(randomIndex)("ar_id_pk")))
            ja_artikal.SIFRA = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(ListaArtikalaDView(randomIndex)("ar_sifra")))
            ja_artikal.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(ListaArtikalaDView(randomIndex)("ar_jmj"))
            ja_artikal.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(ListaArtikalaDView(randomIndex)("ar_naziv"))
            ja_artikal.Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(ListaArtikalaDView(randomIndex)("ar_cijena"))
            ja_artikal.Cijena_Popust = mod_convert_data_DB_To_APP_Get_DOUBLE(ListaArtikalaDView(randomIndex)("ar_cijena_popust"))
            ja_artikal.Kategorija_ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(ListaArtikalaDView(randomIndex)("ar_kategorija_fk")))
            ja_artikal.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(ListaArtikalaDView(randomIndex)("syak_name"))
            ja_artikal.GrupaPica_ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(ListaArtikalaDView(randomIndex)("ar_grupa_pica_fk")))
            ja_artikal.GrupaPica_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(ListaArtikalaDView(randomIndex)("sypk_name"))
            ja_artikal.GrupaArtikala_ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(ListaArtikalaDView(randomIndex)("ar_grupa_fk")))
            ja_artikal.GrupaArtikala_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(ListaArtikalaDView(randomIndex)("ga_name"))
            ja_artikal.PNP_ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(ListaArtikalaDView(randomIndex)("ar_pnp_fk")))
            ja_artikal.PNP_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(ListaArtikalaDView(randomIndex)("gpnp_name"))
            ja_artikal.PNP_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(ListaArtikalaDView(randomIndex)("gpnp_postotak"))
            ja_artikal.PDV_ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(ListaArtikalaDView(randomIndex)("ar_pdv_fk")))
            ja_artikal.PDV_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(ListaArtikalaDView(randomIndex)("gpdv_name"))
            ja_artikal.PDV_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(ListaArtikalaDView(randomIndex)("gpdv_postotak"))
            ja_artikal.MjestoIzdavanja_ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(ListaArtikalaDView(randomIndex)("ar_mjesto_izdavanja_fk")))
            ja_artikal.MjestoIzdavanja_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(ListaArtikalaDView(randomIndex)("mi_oznaka"))
            ja_artikal.VrijemeUnosa = mod_convert_data_DB_To_APP_Get_DATE(ListaArtikalaDView(randomIndex)("ar_time_inserted"))

            Return ja_artikal

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

End Class
