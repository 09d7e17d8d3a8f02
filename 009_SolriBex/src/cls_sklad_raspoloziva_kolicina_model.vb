''' <summary>
''' Computes stock levels of raw materials with one rule: receipts plus stocktaking minus issues,
''' write-offs and consumption, rounded to 4 decimals. cls_sklad_sirovina_info_basic applies the
''' rule to one material, reading the first row of each of five tables. cls_sklad_stanje_osnovno
''' applies it to every material in its constructor and fills a ten-column result table and its
''' view. cls_sklad_stanje_detaljno gets no quantities from a DataSet. Callers add prepared rows
''' with InsertSirovina, must assign ResultListDView_STANJE_SKLADISTA themselves, and only then call
''' Recalculate_TOTAL.
''' </summary>
Public Class cls_sklad_sirovina_info_basic
    Public DateStart As Date
    Public DateEnd As Date

    Public Sirovina_ID As Integer
    Public Sirovina_Name As String

    ''' <summary>
    ''' The five quantities start at 0 and are only overwritten when the matching table has a row.
    ''' SetData never resets them, so a second call with an empty table keeps the value from the
    ''' first call.
    ''' </summary>
    Public v_Kolicina_PRIMKE As Double
    Public v_Kolicina_IZDATNICE As Double
    Public v_Kolicina_OTPISI As Double
    Public v_Kolicina_INVENTURE As Double
    Public v_Kolicina_UTROSAK As Double

    Public v_STANJE_SKLADISTA As Double


    ''' <summary>
    ''' Expects at least five tables in this order: 0 receipts, 1 issues, 2 write-offs, 3
    ''' consumption, 4 stocktaking. This is not the order cls_sklad_stanje_osnovno uses. Only row 0
    ''' of each table is read, so each table should hold one summed row.
    ''' </summary>
    Public Sub SetData(ByVal in_ResultDSet As DataSet)

        ' The Integer row count is used as a Boolean: any nonzero count counts as True.
        If in_ResultDSet.Tables(0).Rows.Count Then
            v_Kolicina_PRIMKE = mod_convert_data_DB_To_APP_Get_DOUBLE(in_ResultDSet.Tables(0).Rows(0).Item("PrimkeKolicina"))
        End If

        If in_ResultDSet.Tables(1).Rows.Count Then
            v_Kolicina_IZDATNICE = mod_convert_data_DB_To_APP_Get_DOUBLE(in_ResultDSet.Tables(1).Rows(0).Item("IzdatniceKolicina"))
        End If

        If in_ResultDSet.Tables(2).Rows.Count Then
            v_Kolicina_OTPISI = mod_convert_data_DB_To_APP_Get_DOUBLE(in_ResultDSet.Tables(2).Rows(0).Item("OtpisiKolicina"))
        End If

        If in_ResultDSet.Tables(3).Rows.Count Then
            v_Kolicina_UTROSAK = mod_convert_data_DB_To_APP_Get_DOUBLE(in_ResultDSet.Tables(3).Rows(0).Item("UtrosakKolicina"))
        End If

        If in_ResultDSet.Tables(4).Rows.Count Then
            v_Kolicina_INVENTURE = mod_convert_data_DB_To_APP_Get_DOUBLE(in_ResultDSet.Tables(4).Rows(0).Item("InventuraKolicina"))
        End If
        
        ' Example: receipts 100 plus stocktaking 5, minus issues 30, write-offs 2 and consumption
        ' 10.5, gives 62.5. Rounding to 4 decimals removes floating-point residue. The result goes
        ' negative when outflows exceed inflows.
        v_STANJE_SKLADISTA = Math.Round(v_Kolicina_PRIMKE + v_Kolicina_INVENTURE - v_Kolicina_IZDATNICE - v_Kolicina_OTPISI - v_Kolicina_UTROSAK, 4)


    End Sub


End Class

Public Class cls_sklad_stanje_detaljno
    Public DateStart As Date
    Public DateEnd As Date

    Public Total As Double

    Public ResultList_SIROVINE As DataTable
    Public ResultList_PRIMKE As DataTable
    Public ResultList_IZDATNICE As DataTable
    Public ResultList_OTPIS As DataTable
    Public ResultList_UTROSAK As DataTable
    Public ResultList_INVENTURA As DataTable

    ''' <summary>
    ''' Its sixteen columns are defined in the constructor. InsertSirovina adds values by position,
    ''' so the two must keep the same order and count.
    ''' </summary>
    Public ResultList_STANJE_SKLADISTA As DataTable
    ''' <summary>
    ''' Nothing in this class assigns the view, and Recalculate_TOTAL reads it. It must be set, for
    ''' example to the table's DefaultView, before totals are computed.
    ''' </summary>
    Public ResultListDView_STANJE_SKLADISTA As DataView

    Public SortBy_Index As Integer = 0
    Public SortBy_Description As String = ""

    Public Filter_GrupaSirovina As String = ""
    Public Filter_KategorijaSirovina As String = ""

    Public Filter_Search_Text As String = ""
    Public Filter_Main_Index As Integer = 0
    Public Filter_Main_Description As String = ""


#Region "constructor"
    ''' <summary>
    ''' Builds only the empty result table. The other tables and the view stay Nothing here.
    ''' </summary>
    Public Sub New()
        ResultList_STANJE_SKLADISTA = New DataTable

        ResultList_STANJE_SKLADISTA.Columns.Add("SirID", Type.GetType("System.Int32"))
        ResultList_STANJE_SKLADISTA.Columns.Add("SirSifra", Type.GetType("System.String"))
        ResultList_STANJE_SKLADISTA.Columns.Add("SirName", Type.GetType("System.String"))
        ResultList_STANJE_SKLADISTA.Columns.Add("SirJMJ", Type.GetType("System.String"))

        ResultList_STANJE_SKLADISTA.Columns.Add("SirPdvID", Type.GetType("System.Int32"))
        ResultList_STANJE_SKLADISTA.Columns.Add("SirPdvName", Type.GetType("System.String"))
        ResultList_STANJE_SKLADISTA.Columns.Add("SirPdvPostotak", Type.GetType("System.Double"))

        ResultList_STANJE_SKLADISTA.Columns.Add("SirKategorijaID", Type.GetType("System.Int32"))
        ResultList_STANJE_SKLADISTA.Columns.Add("SirKategorijaName", Type.GetType("System.String"))
        ResultList_STANJE_SKLADISTA.Columns.Add("SirGrupaID", Type.GetType("System.Int32"))
        ResultList_STANJE_SKLADISTA.Columns.Add("SirGrupaName", Type.GetType("System.String"))
        ResultList_STANJE_SKLADISTA.Columns.Add("SirMinKolicina", Type.GetType("System.Double"))
        ResultList_STANJE_SKLADISTA.Columns.Add("SirPovNak", Type.GetType("System.Double"))

        ResultList_STANJE_SKLADISTA.Columns.Add("KolicinaNaSkladistu", Type.GetType("System.Double"))

        ResultList_STANJE_SKLADISTA.Columns.Add("ProsjNabCijena", Type.GetType("System.Double"))

        ResultList_STANJE_SKLADISTA.Columns.Add("VrijednostZalihe", Type.GetType("System.Double"))
    End Sub

#End Region


    ''' <summary>
    ''' Appends one row whose values follow the constructor's column order exactly. Quantity,
    ''' average price and stock value come from the material's card totals and are rounded to 2
    ''' decimals with Math.Round's default to-even midpoint rule, so 2.125 becomes 2.12. The stored
    ''' value is v_kartica_End_UKUPNO, not quantity times price.
    ''' </summary>
    Public Sub InsertSirovina(ByVal SirovinaInfoObj As cls_sklad_sirovina_info)
        With ResultList_STANJE_SKLADISTA
            .Rows.Add(mod_convert_data_APP_To_DB_Get_INTEGER(SirovinaInfoObj.SirovinaObj.ID), _
                      mod_convert_data_APP_To_DB_Get_TEXT(SirovinaInfoObj.SirovinaObj.Sifra), _
                      mod_convert_data_APP_To_DB_Get_TEXT(SirovinaInfoObj.SirovinaObj.Naziv), _
                      mod_convert_data_APP_To_DB_Get_TEXT(SirovinaInfoObj.SirovinaObj.JMJ), _
                      mod_convert_data_APP_To_DB_Get_INTEGER(SirovinaInfoObj.SirovinaObj.GrupaPDV_ID), _
                      mod_convert_data_APP_To_DB_Get_TEXT(SirovinaInfoObj.SirovinaObj.GrupaPDV_Naziv), _
                      SirovinaInfoObj.SirovinaObj.GrupaPDV_Postotak, _
                      mod_convert_data_APP_To_DB_Get_INTEGER(SirovinaInfoObj.SirovinaObj.Kategorija_ID), _
                      mod_convert_data_APP_To_DB_Get_TEXT(SirovinaInfoObj.SirovinaObj.Kategorija_Naziv), _
                      mod_convert_data_APP_To_DB_Get_INTEGER(SirovinaInfoObj.SirovinaObj.GrupaSir_ID), _
                      mod_convert_data_APP_To_DB_Get_TEXT(SirovinaInfoObj.SirovinaObj.GrupaSir_Naziv), _
                      Math.Round(SirovinaInfoObj.SirovinaObj.MinKolicina, 2), _
                      Math.Round(SirovinaInfoObj.SirovinaObj.PovratnaNaknada, 2), _
                      Math.Round(SirovinaInfoObj.v_kartica_End_KOLICINA, 2), _
                      Math.Round(SirovinaInfoObj.v_kartica_End_CIJENA_PROSJECNA, 2), _
                      Math.Round(SirovinaInfoObj.v_kartica_End_UKUPNO, 2))
        End With

    End Sub

    ''' <summary>
    ''' Sums VrijednostZalihe over the view rather than the table, so rows hidden by the view's
    ''' current filter are left out. Total is reset to 0 first, so repeated calls do not accumulate,
    ''' and an empty view gives 0.
    ''' </summary>
    Public Sub Recalculate_TOTAL()

        Dim i As Integer
        Dim nRowCount As Integer

        nRowCount = ResultListDView_STANJE_SKLADISTA.Count

        Total = 0.0

        For i = 0 To nRowCount - 1
            Total += mod_convert_data_DB_To_APP_Get_DOUBLE(ResultListDView_STANJE_SKLADISTA.Item(i).Item("VrijednostZalihe"))
        Next

    End Sub

End Class

Public Class cls_sklad_stanje_osnovno
#Region "property & variabile"
    Public DateStart As Date
    Public DateEnd As Date

    ''' <summary>
    ''' These fields hold references to the caller's DataSet tables, not copies.
    ''' </summary>
    Public ResultList_SIROVINE As DataTable
    Public ResultList_PRIMKE As DataTable
    Public ResultList_IZDATNICE As DataTable
    Public ResultList_OTPIS As DataTable
    Public ResultList_UTROSAK As DataTable
    Public ResultList_INVENTURA As DataTable

    Public ResultList_STANJE_SKLADISTA As DataTable
    ''' <summary>
    ''' Set at the end of the constructor to the table's DefaultView, so filters and sorts applied
    ''' to it act on the table's shared default view.
    ''' </summary>
    Public ResultListDView_STANJE_SKLADISTA As DataView

    Public SortBy_Index As Integer = 0
    Public SortBy_Description As String = ""

    Public Filter_GrupaSirovina As String = ""
    Public Filter_KategorijaSirovina As String = ""

    Public Filter_Search_Text As String = ""
    Public Filter_Main_Index As Integer = 0
    Public Filter_Main_Description As String = ""
#End Region

#Region "konstruktor"

    ''' <summary>
    ''' DataSet layout: table 0 lists raw materials, and tables 1 to 5 hold receipts, issues,
    ''' write-offs, consumption and stocktaking. Any exception ends construction and is passed on
    ''' to the caller.
    ''' </summary>
    Public Sub New(ByVal InDSet As DataSet, ByVal v_DateStart As Date, ByVal v_DateEnd As Date)


        Try
            DateStart = v_DateStart
            DateEnd = v_DateEnd

            ResultList_SIROVINE = InDSet.Tables(0)
            ResultList_PRIMKE = InDSet.Tables(1)
            ResultList_IZDATNICE = InDSet.Tables(2)
            ResultList_OTPIS = InDSet.Tables(3)
            ResultList_UTROSAK = InDSet.Tables(4)
            ResultList_INVENTURA = InDSet.Tables(5)


            ' The ten columns here must match, in order, the ten values passed to Rows.Add inside
            ' the loop.
            ResultList_STANJE_SKLADISTA = New DataTable
            ResultList_STANJE_SKLADISTA.Columns.Add("SirID", Type.GetType("System.Int32"))
            ResultList_STANJE_SKLADISTA.Columns.Add("SirSifra", Type.GetType("System.String"))
            ResultList_STANJE_SKLADISTA.Columns.Add("SirName", Type.GetType("System.String"))
            ResultList_STANJE_SKLADISTA.Columns.Add("SirJMJ", Type.GetType("System.String"))
            ResultList_STANJE_SKLADISTA.Columns.Add("SirKategorijaID", Type.GetType("System.Int32"))
            ResultList_STANJE_SKLADISTA.Columns.Add("SirKategorijaName", Type.GetType("System.String"))
            ResultList_STANJE_SKLADISTA.Columns.Add("SirGrupaID", Type.GetType("System.Int32"))
            ResultList_STANJE_SKLADISTA.Columns.Add("SirGrupaName", Type.GetType("System.String"))
            ResultList_STANJE_SKLADISTA.Columns.Add("SirMinKolicina", Type.GetType("System.Double"))

            ResultList_STANJE_SKLADISTA.Columns.Add("KolicinaNaSkladistu", Type.GetType("System.Double"))

            Dim SirovinaID As Integer

            ' The result gets one row per raw material row, in source order. An empty material
            ' table leaves an empty result table.
            Dim NumberOfRows As Integer = ResultList_SIROVINE.Rows.Count()

            Dim kulicina_ukupno_priljeva As Double


            Dim kulicina_primka As Double
            Dim kulicina_inventura As Double

            Dim kulicina_izdatnice As Double
            Dim kulicina_otpisi As Double
            Dim kulicina_utrosak As Double

            Dim i As Integer

            For i = 0 To NumberOfRows - 1
                SirovinaID = mod_convert_data_DB_To_APP_Get_INTEGER(ResultList_SIROVINE.Rows(i).Item("si_id_pk"))

                ' Each lookup scans its whole table until the first match, so the work grows with
                ' the number of materials times the number of movement rows.
                kulicina_primka = GetNabava_Primka_KOLICINA(SirovinaID)
                kulicina_izdatnice = GetNabava_Izdatnice_KOLICINA(SirovinaID)
                kulicina_otpisi = GetNabava_Otpis_KOLICINA(SirovinaID)
                kulicina_utrosak = GetNabava_Utrosak_KOLICINA(SirovinaID)
                kulicina_inventura = GetNabava_Inventura_KOLICINA(SirovinaID)

                ' Example: receipts 50, stocktaking 0, issues 20, write-offs 1, consumption 4.25
                ' gives 24.75. A material with no movements in any table gets 0.
                kulicina_ukupno_priljeva = Math.Round(kulicina_primka + kulicina_inventura - kulicina_izdatnice - kulicina_otpisi - kulicina_utrosak, 4)

                ' The first nine values are copied straight from the source row, including any
                ' DBNull. Only the ID was converted, for the lookups.
                ResultList_STANJE_SKLADISTA.Rows.Add(ResultList_SIROVINE.Rows(i).Item("si_id_pk"), _
                                                     ResultList_SIROVINE.Rows(i).Item("si_sifra"), _
                                                     ResultList_SIROVINE.Rows(i).Item("si_ime"), _
                                                     ResultList_SIROVINE.Rows(i).Item("si_jmj"), _
                                                     ResultList_SIROVINE.Rows(i).Item("si_kategorija_fk"), _
                                                     ResultList_SIROVINE.Rows(i).Item("sysk_name"), _
                                                     ResultList_SIROVINE.Rows(i).Item("si_grupa_fk"), _
                                                     ResultList_SIROVINE.Rows(i).Item("gs_name"), _
                                                     ResultList_SIROVINE.Rows(i).Item("si_min_kolicina"), _
                                                     kulicina_ukupno_priljeva)
            Next

            ResultListDView_STANJE_SKLADISTA = ResultList_STANJE_SKLADISTA.DefaultView

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' This and the four lookups below return the first row matching the raw material, so each
    ''' table is expected to hold one summed row per raw material. No match gives 0, and an error
    ''' is passed on to the caller.
    ''' </summary>
    Function GetNabava_Primka_KOLICINA(ByVal SirID As Integer) As Double

        Dim num_of_rows As Integer
        Dim i As Integer

        Try
            num_of_rows = ResultList_PRIMKE.Rows.Count()

            For i = 0 To num_of_rows - 1
                If mod_convert_data_DB_To_APP_Get_INTEGER(ResultList_PRIMKE.Rows(i).Item("ps_si_id_fk")) = SirID Then
                    Return mod_convert_data_DB_To_APP_Get_DOUBLE(ResultList_PRIMKE.Rows(i).Item("PrimkeKolicina"))
                End If
            Next

            Return 0.0
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Same first-match lookup as GetNabava_Primka_KOLICINA, keyed on os_si_id_fk in the write-off
    ''' table.
    ''' </summary>
    Function GetNabava_Otpis_KOLICINA(ByVal SirID As Integer) As Double

        Dim num_of_rows As Integer
        Dim i As Integer

        Try
            num_of_rows = ResultList_OTPIS.Rows.Count()

            For i = 0 To num_of_rows - 1
                If mod_convert_data_DB_To_APP_Get_INTEGER(ResultList_OTPIS.Rows(i).Item("os_si_id_fk")) = SirID Then
                    Return mod_convert_data_DB_To_APP_Get_DOUBLE(ResultList_OTPIS.Rows(i).Item("OtpisiKolicina"))
                End If
            Next

            Return 0.0
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Same first-match lookup, keyed on is_si_id_fk in the issue table.
    ''' </summary>
    Function GetNabava_Izdatnice_KOLICINA(ByVal SirID As Integer) As Double

        Dim num_of_rows As Integer
        Dim i As Integer

        Try
            num_of_rows = ResultList_IZDATNICE.Rows.Count()

            For i = 0 To num_of_rows - 1
                If mod_convert_data_DB_To_APP_Get_INTEGER(ResultList_IZDATNICE.Rows(i).Item("is_si_id_fk")) = SirID Then
                    Return mod_convert_data_DB_To_APP_Get_DOUBLE(ResultList_IZDATNICE.Rows(i).Item("IzdatniceKolicina"))
                End If
            Next

            Return 0.0
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Same first-match lookup, but the consumption table is keyed on si_id_pk rather than a
    ''' foreign-key column. A change to that query's columns must keep that name.
    ''' </summary>
    Function GetNabava_Utrosak_KOLICINA(ByVal SirID As Integer) As Double

        Dim num_of_rows As Integer
        Dim i As Integer

        Try
            num_of_rows = ResultList_UTROSAK.Rows.Count()

            For i = 0 To num_of_rows - 1
                If mod_convert_data_DB_To_APP_Get_INTEGER(ResultList_UTROSAK.Rows(i).Item("si_id_pk")) = SirID Then
                    Return mod_convert_data_DB_To_APP_Get_DOUBLE(ResultList_UTROSAK.Rows(i).Item("UtrosakKolicina"))
                End If
            Next

            Return 0.0
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Same first-match lookup, keyed on ins_sir_id_fk in the stocktaking table.
    ''' </summary>
    Function GetNabava_Inventura_KOLICINA(ByVal SirID As Integer) As Double

        Dim num_of_rows As Integer
        Dim i As Integer

        Try
            num_of_rows = ResultList_INVENTURA.Rows.Count()

            For i = 0 To num_of_rows - 1
                If mod_convert_data_DB_To_APP_Get_INTEGER(ResultList_INVENTURA.Rows(i).Item("ins_sir_id_fk")) = SirID Then
                    Return mod_convert_data_DB_To_APP_Get_DOUBLE(ResultList_INVENTURA.Rows(i).Item("InventuraKolicina"))
                End If
            Next

            Return 0.0
        Catch ex As Exception
            Throw
        End Try
    End Function


#End Region

End Class
