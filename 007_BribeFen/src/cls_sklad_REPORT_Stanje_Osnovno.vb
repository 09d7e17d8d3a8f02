''' <summary>
''' Builds a per-article stock table from five pre-aggregated result tables. For every article row
''' it looks up the received, issued, consumed and inventory quantities. It derives the outflow and
''' current stock from them and appends a row to an empty schema table, which is then exposed
''' through its default view. The lookup functions scan their table linearly and return the quantity
''' from the first row matching the article id, or 0. The sort, filter and total fields are not
''' filled here, and DTable_Artikli, read only by GetArticleRowbyID, is not assigned by the
''' constructor.
''' </summary>
Public Class cls_sklad_REPORT_Stanje_Osnovno
    Public DateStart As Date
    Public DateEnd As Date

    Public DTable_Artikli As DataTable
    Public DTable_STANJE_SKLADISTA As DataTable
    Public DView_STANJE_SKLADISTA As DataView

    Public SortBy_Index As Int32 = 0
    Public SortBy_Description As String = ""
    Public Filter_Main_Index As Int32 = 0
    Public Filter_Main_Description As String = ""
    Public Filter_Search_Text As String = ""

    Public Total_Kolicina_ULAZ As Double
    Public Total_Kolicina_IZLAZ As Double
    Public Total_Kolicina_STANJE As Double

    ''' <summary>
    ''' Tables are taken by position, so the DataSet must hold articles, receipts, issues,
    ''' consumption and inventory as tables 0 to 4; fewer than five tables throws here.
    ''' </summary>
    Sub New(ByVal InDSet As DataSet, ByVal v_DateStart As Date, ByVal v_DateEnd As Date)
        DateStart = v_DateStart
        DateEnd = v_DateEnd

        ResultList_ARTIKLI = InDSet.Tables(0)
        ResultList_PRIMKE = InDSet.Tables(1)
        ResultList_IZDATNICE = InDSet.Tables(2)
        ResultList_UTROSAK = InDSet.Tables(3)
        ResultList_INVENTURA = InDSet.Tables(4)

        ' The empty table must already define every column written below, or the assignments
        ' throw.
        DTable_STANJE_SKLADISTA = mod_datatables_empty_Get_STANJE_SKLADISTA_OSNOVNO()

        Dim No_ART As Integer = ResultList_ARTIKLI.Rows.Count
        ' Each article triggers four full scans, so work grows with articles times rows in the
        ' source tables; the dates are stored but not used to filter anything here.
        For x As Integer = 0 To No_ART - 1
            Dim ARTIKAL_ID As Integer = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(ResultList_ARTIKLI.Rows(x)("ar_id_pk")))
            Dim Kolicina_Nabava_Primka As Double = GetNabava_Primka_KOLICINA(ARTIKAL_ID)
            Dim Kolicina_Nabava_Izdatnice As Double = GetNabava_Izdatnice_KOLICINA(ARTIKAL_ID)
            Dim Kolicina_Nabava_Utrosak As Double = GetNabava_Utrosak_KOLICINA(ARTIKAL_ID)
            Dim Kolicina_Nabava_Inventura As Double = GetNabava_Inventura_KOLICINA(ARTIKAL_ID)

            ' Outflow is issues + consumption − inventory and stock is receipts + inventory −
            ' issues − consumption. With receipts 10, issues 4, consumption 1 and inventory 2,
            ' outflow is 3 and stock is 7, so kol_stanje always equals kol_ulaz − kol_izlaz before
            ' rounding to 4 decimals.
            Dim Kolicina_ULAZ_IZLAZ As Double = Math.Round(Kolicina_Nabava_Izdatnice + Kolicina_Nabava_Utrosak - Kolicina_Nabava_Inventura, 4)
            Dim Kolicina_STANJE As Double = Math.Round(Kolicina_Nabava_Primka + Kolicina_Nabava_Inventura - Kolicina_Nabava_Izdatnice - Kolicina_Nabava_Utrosak, 4)


            Dim Row_NEW As DataRow = DTable_STANJE_SKLADISTA.NewRow
            ' Descriptive article columns are copied straight from the source row, so DBNull
            ' values pass through unchanged.
            Row_NEW("ar_id_pk") = ResultList_ARTIKLI.Rows(x)("ar_id_pk")
            Row_NEW("ar_sifra") = ResultList_ARTIKLI.Rows(x)("ar_sifra")
            Row_NEW("ar_naziv") = ResultList_ARTIKLI.Rows(x)("ar_naziv")
            Row_NEW("ar_jmj") = ResultList_ARTIKLI.Rows(x)("ar_jmj")
            Row_NEW("ar_povratna_naknada") = ResultList_ARTIKLI.Rows(x)("ar_povratna_naknada")

            Row_NEW("ar_pdv_fk") = ResultList_ARTIKLI.Rows(x)("ar_pdv_fk")
            Row_NEW("gpdv_name") = ResultList_ARTIKLI.Rows(x)("gpdv_name")
            Row_NEW("gpdv_postotak") = ResultList_ARTIKLI.Rows(x)("gpdv_postotak")

            Row_NEW("ga_name") = ResultList_ARTIKLI.Rows(x)("ga_name")

            Row_NEW("kol_ulaz") = Kolicina_Nabava_Primka
            Row_NEW("kol_izlaz") = Kolicina_ULAZ_IZLAZ
            Row_NEW("kol_stanje") = Kolicina_STANJE
            DTable_STANJE_SKLADISTA.Rows.Add(Row_NEW)
        Next

        ' The view is the table's own DefaultView, so sorting or filtering it affects every other
        ' user of that view.
        DView_STANJE_SKLADISTA = DTable_STANJE_SKLADISTA.DefaultView

    End Sub

    ''' <summary>
    ''' Returns the first row of DTable_Artikli with the given id, or Nothing when none matches or
    ''' the scan throws, as it does while DTable_Artikli is unassigned.
    ''' </summary>
    Public Function GetArticleRowbyID(ByVal inID As Int32) As DataRow
        Try
            Dim AR_Count As Int32 = DTable_Artikli.Rows.Count
            Dim retVal As DataRow = Nothing
            For x As Int32 = 0 To AR_Count - 1
                If mod_convert_data_DB_To_APP_Get_INTEGER(DTable_Artikli.Rows(x)("ar_id_pk")) = inID Then
                    retVal = DTable_Artikli.Rows(x)
                    Exit For
                End If
            Next
            Return retVal
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public ResultList_ARTIKLI As DataTable
    Public ResultList_PRIMKE As DataTable
    Public ResultList_IZDATNICE As DataTable
    Public ResultList_UTROSAK As DataTable
    Public ResultList_INVENTURA As DataTable

    ''' <summary>
    ''' Assumes receipts are already summed to one row per article in PrimkeKolicina, keyed by
    ''' ps_ar_id_fk; later rows with the same id are ignored, and any exception yields 0 rather than
    ''' an error.
    ''' </summary>
    Public Function GetNabava_Primka_KOLICINA(ByVal Artikal_ID As Int32) As Double
        Try
            Dim No_PR As Integer = ResultList_PRIMKE.Rows.Count
            For x As Int32 = 0 To No_PR - 1
                If mod_convert_data_DB_To_APP_Get_INTEGER(ResultList_PRIMKE.Rows(x)("ps_ar_id_fk")) = Artikal_ID Then
                    Return mod_convert_data_DB_To_APP_Get_DOUBLE(ResultList_PRIMKE.Rows(x)("PrimkeKolicina"))
                End If
            Next
            Return 0
        Catch ex As Exception
            Return 0
        End Try
    End Function
    Public Function GetNabava_Izdatnice_KOLICINA(ByVal Artikal_ID As Int32) As Double
        Try
            Dim No_IZ As Integer = ResultList_IZDATNICE.Rows.Count
            For x As Int32 = 0 To No_IZ - 1
                ' Issues are matched on is_ar_id_fk and read from IzdatniceKolicina.
                If mod_convert_data_DB_To_APP_Get_INTEGER(ResultList_IZDATNICE.Rows(x)("is_ar_id_fk")) = Artikal_ID Then
                    Return mod_convert_data_DB_To_APP_Get_DOUBLE(ResultList_IZDATNICE.Rows(x)("IzdatniceKolicina"))
                End If
            Next
            Return 0
        Catch ex As Exception
            Return 0
        End Try
    End Function
    Public Function GetNabava_Utrosak_KOLICINA(ByVal Artikal_ID As Int32) As Double
        Try
            Dim No_IZ As Integer = ResultList_UTROSAK.Rows.Count
            For x As Int32 = 0 To No_IZ - 1
                ' Consumption rows are keyed by ar_id_pk, unlike the other three tables, which use
                ' foreign-key columns.
                If mod_convert_data_DB_To_APP_Get_INTEGER(ResultList_UTROSAK.Rows(x)("ar_id_pk")) = Artikal_ID Then
                    Return mod_convert_data_DB_To_APP_Get_DOUBLE(ResultList_UTROSAK.Rows(x)("UtrosakKolicina"))
                End If
            Next
            Return 0
        Catch ex As Exception
            Return 0
        End Try
    End Function
    Public Function GetNabava_Inventura_KOLICINA(ByVal Artikal_ID As Int32) As Double
        Try
            Dim No_IZ As Integer = ResultList_INVENTURA.Rows.Count
            For x As Int32 = 0 To No_IZ - 1
                ' Inventory rows use the same is_ar_id_fk key column as issues, and the quantity
                ' they return is added to stock and subtracted from outflow by the constructor.
                If mod_convert_data_DB_To_APP_Get_INTEGER(ResultList_INVENTURA.Rows(x)("is_ar_id_fk")) = Artikal_ID Then
                    Return mod_convert_data_DB_To_APP_Get_DOUBLE(ResultList_INVENTURA.Rows(x)("InventuraKolicina"))
                End If
            Next
            Return 0
        Catch ex As Exception
            Return 0
        End Try
    End Function

End Class
