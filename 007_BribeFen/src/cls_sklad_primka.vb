''' <summary>
''' Holds one goods-receipt document: header data, its item rows in ArtikliList_DTable and
''' ArtikliList_DView, and two tax-rate recap tables. Every calculation reads the items through
''' ArtikliList_DView, so the view must be assigned first, and only rows passing its current filter
''' are counted. RekapitulacijaPoreza_RecalculateAll rebuilds the purchase and charge recaps grouped
''' by tax id. Recalculate_Count_Data sums item totals into the header amounts, and Get_Marza_Total
''' sums a per-item margin computed by the price-calculation module.
''' </summary>
Public Class cls_sklad_primka
    Public ID As Int32
    Public RedniBrojUSistemu As Int32

    Public Broj As String
    Public Status As Boolean
    Public Dobavljac As New cls_osn_DOBAVLJAC_Item
    Public Time As Date
    Public Time_Knjizenja As Date
    Public Time_Dospijece As Date

    Public Iznos_Netto As Double 'ovo je bruto vrijednost dokumenta
    Public Iznos_PDV As Double 'ovo je bruto vrijednost dokumenta
    Public Iznos_Total As Double 'ovo je bruto vrijednost dokumenta
    Public Iznos_Count_Netto As Double 'ovo ce se splacat sa brojanjem stavki
    Public Iznos_Count_PDV As Double 'ovo ce se splacat sa brojanjem stavki
    Public Iznos_Count_Total As Double 'ovo ce se splacat sa brojanjem stavki
    Public Iznos_Offset_Netto As Double 'Ovo je razlika izmedju brojane vrijednosti stavki i same bruto vrijednosti
    Public Iznos_Offset_PDV As Double 'Ovo je razlika izmedju brojane vrijednosti stavki i same bruto vrijednosti
    Public Iznos_Offset_Total As Double 'Ovo je razlika izmedju brojane vrijednosti stavki i same bruto vrijednosti

    Public Marza_Ukupno As Double
    Public Iznos_Zaduzenje_Netto As Double
    Public Iznos_Zaduzenje_PDV As Double
    Public Iznos_Zaduzenje_Total As Double
    Public Iznos_Zaduzenje_PovNaknada As Double

    Public ZPC_ID As Int32
    Public ZPC_Broj As Int32
    Public ZPC_Nadnevak As DateTime

    Public Napomena As String 'ovu vrijednost je potrebno obavezno saniratii trim()
    Public StornoSign As String

    Public Storno_ID As Int32 = -1
    Public Storno_pr_sys_broj As Int32
    Public Storno_pr_broj As String

    Public Proknjizeno As Boolean

    Public ArtikliList_DTable As DataTable
    Public ArtikliList_DView As DataView

    Public SortBy_Index As Int32
    Public SortBy_Description As String


    ''' <summary>
    ''' Both recap tables get the same schema at construction, so they can be bound or read before
    ''' any recalculation.
    ''' </summary>
    Public RekapPoreza_DTable_ZADUZENJE As DataTable = GetDataTable_Empty_Porezi()
    Public RekapPoreza_DTable_NABAVA As DataTable = GetDataTable_Empty_Porezi()

    ''' <summary>
    ''' The AddOrUpdate methods add rows positionally, so the column order here (tax id, name, rate,
    ''' base, tax, total) must match the value order they pass.
    ''' </summary>
    Private Function GetDataTable_Empty_Porezi() As DataTable
        Dim RetVal As New DataTable
        RetVal.Columns.Add("rs_gpdv_id_fk", Type.GetType("System.Int32"))
        RetVal.Columns.Add("gpdv_name", Type.GetType("System.String"))
        RetVal.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
        RetVal.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
        RetVal.Columns.Add("PDV", Type.GetType("System.Double"))
        RetVal.Columns.Add("TOTAL", Type.GetType("System.Double"))
        Return RetVal
    End Function
    Public Sub RekapitulacijaPoreza_RecalculateAll()
        ' Non-empty tables are replaced by new empty instances rather than cleared, so anything
        ' still holding the old table reference keeps the old rows and must re-read the fields.
        If Not RekapPoreza_DTable_NABAVA.Rows.Count = 0 Then RekapPoreza_DTable_NABAVA = GetDataTable_Empty_Porezi()
        If Not RekapPoreza_DTable_ZADUZENJE.Rows.Count = 0 Then RekapPoreza_DTable_ZADUZENJE = GetDataTable_Empty_Porezi()
        Dim No_Art As Integer = ArtikliList_DView.Count
        For y As Integer = 0 To No_Art - 1
            RekapPoreza_NABAVA_AddOrUpdate_Item(ArtikliList_DView(y))
            RekapPoreza_ZADUZENJE_AddOrUpdate_Item(ArtikliList_DView(y))
        Next
    End Sub
    Private Sub RekapPoreza_ZADUZENJE_AddOrUpdate_Item(ByVal inRow As DataRowView)
        ' Items whose charge tax id is -1 are left out of the charge recap altogether.
        If mod_convert_data_DB_To_APP_Get_INTEGER(inRow("ps_calc_pdv_id_fk")) = -1 Then Exit Sub
        Dim No_GPDV As Int32 = RekapPoreza_DTable_ZADUZENJE.Rows.Count
        Dim isUpdated As Boolean = False
        For x As Int32 = 0 To No_GPDV - 1
            ' On a matching tax id the item's charge amounts are added and rounded to 2 decimals,
            ' so a TOTAL of 12.50 plus an item of 7.25 becomes 19.75. The method then exits, so
            ' the add below runs only when no row matched.
            If mod_convert_data_DB_To_APP_Get_INTEGER(RekapPoreza_DTable_ZADUZENJE.Rows(x)("rs_gpdv_id_fk")) = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("ps_calc_pdv_id_fk")) Then
                'apdejtaj
                isUpdated = True
                RekapPoreza_DTable_ZADUZENJE.Rows(x)("TOTAL") = Math.Round(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapPoreza_DTable_ZADUZENJE.Rows(x)("TOTAL")) + mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("ps_zaduzenje_mpc")), 2)
                RekapPoreza_DTable_ZADUZENJE.Rows(x)("OSNOVICA") = Math.Round(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapPoreza_DTable_ZADUZENJE.Rows(x)("OSNOVICA")) + mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("ps_zaduzenje_vpc")), 2)
                RekapPoreza_DTable_ZADUZENJE.Rows(x)("PDV") = Math.Round(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapPoreza_DTable_ZADUZENJE.Rows(x)("PDV")) + mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("ps_zaduzenje_pdv")), 2)
                Exit Sub
            End If
        Next
        If Not isUpdated Then
            'ADD
            RekapPoreza_DTable_ZADUZENJE.Rows.Add(inRow("ps_calc_pdv_id_fk"), inRow("gpdv_calc_name"), inRow("gpdv_calc_postotak"), inRow("ps_zaduzenje_vpc"), inRow("ps_zaduzenje_pdv"), inRow("ps_zaduzenje_mpc"))
        End If
    End Sub
    ''' <summary>
    ''' Same grouping as the charge recap, but keyed by the purchase tax id ps_ar_pdv_id_fk and
    ''' summing the ps_tot_ purchase base, tax and total with gpdv_name and gpdv_postotak.
    ''' </summary>
    Private Sub RekapPoreza_NABAVA_AddOrUpdate_Item(ByVal inRow As DataRowView)
        If mod_convert_data_DB_To_APP_Get_INTEGER(inRow("ps_ar_pdv_id_fk")) = -1 Then Exit Sub
        Dim No_GPDV As Int32 = RekapPoreza_DTable_NABAVA.Rows.Count
        Dim isUpdated As Boolean = False
        For x As Int32 = 0 To No_GPDV - 1
            If mod_convert_data_DB_To_APP_Get_INTEGER(RekapPoreza_DTable_NABAVA.Rows(x)("rs_gpdv_id_fk")) = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("ps_ar_pdv_id_fk")) Then
                'apdejtaj
                isUpdated = True
                RekapPoreza_DTable_NABAVA.Rows(x)("TOTAL") = Math.Round(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapPoreza_DTable_NABAVA.Rows(x)("TOTAL")) + mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("ps_tot_ukupno")), 2)
                RekapPoreza_DTable_NABAVA.Rows(x)("OSNOVICA") = Math.Round(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapPoreza_DTable_NABAVA.Rows(x)("OSNOVICA")) + mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("ps_tot_osnovica")), 2)
                RekapPoreza_DTable_NABAVA.Rows(x)("PDV") = Math.Round(mod_convert_data_DB_To_APP_Get_DOUBLE(RekapPoreza_DTable_NABAVA.Rows(x)("PDV")) + mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("ps_tot_pdv")), 2)
                Exit Sub
            End If
        Next
        If Not isUpdated Then
            'ADD
            RekapPoreza_DTable_NABAVA.Rows.Add(inRow("ps_ar_pdv_id_fk"), inRow("gpdv_name"), inRow("gpdv_postotak"), inRow("ps_tot_osnovica"), inRow("ps_tot_pdv"), inRow("ps_tot_ukupno"))
        End If
    End Sub

    ''' <summary>
    ''' Sums, over the visible items, the margin the calculation module derives from each item's
    ''' purchase base, dependent cost and charge net value.
    ''' </summary>
    Public Function Get_Marza_Total() As Double
        Dim retVal As Double = 0
        For Each Row_OBJ As DataRowView In ArtikliList_DView
            Dim PS_ar_kolicina As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(Row_OBJ("ps_ar_kolicina"))
            Dim PS_ar_cijena As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(Row_OBJ("ps_ar_cijena_vpc"))
            Dim PS_tot_osnovica As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(Row_OBJ("ps_tot_osnovica"))
            Dim PS_zaduzenje_vpc As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(Row_OBJ("ps_zaduzenje_vpc"))
            Dim PS_ar_tr_vpc As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(Row_OBJ("ps_ar_zavisni_trosak_vpc"))
            Dim PS_tot_vpc As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(Row_OBJ("ps_calc_vpc"))

            Dim MarzaP_Item_OSN_From_VPC As Double = mod_KALKULACIJA_CIJENA_Get_Marza_From_VPC_VALUE(PS_tot_osnovica, PS_ar_tr_vpc, PS_zaduzenje_vpc)
            Dim MarzaP_ITEM_VPC_FROM_VPC As Double = mod_KALKULACIJA_CIJENA_Get_Marza_From_VPC_VALUE(PS_ar_cijena, PS_ar_tr_vpc, PS_tot_vpc)
            Dim MarzaP_ITEM_VPC_FROM_VPC_POStotak As Double = mod_KALKULACIJA_CIJENA_Get_Marza_From_VPC_POSTOTAK(PS_ar_cijena, PS_ar_tr_vpc, PS_tot_vpc)

            retVal += MarzaP_Item_OSN_From_VPC
        Next
        ' Rounded once at the end, unlike the other totals in this class, which round after every
        ' addition.
        Return Math.Round(retVal, 2)
    End Function

    Public Sub Recalculate_Count_Data()
        ' Every accumulator is zeroed first so repeated calls do not double count. Any exception
        ' is swallowed, leaving the totals as they stood when it occurred.
        Try
            Iznos_Count_Netto = 0
            Iznos_Count_PDV = 0
            Iznos_Count_Total = 0

            Iznos_Zaduzenje_PovNaknada = 0
            Iznos_Zaduzenje_Netto = 0
            Iznos_Zaduzenje_PDV = 0

            Iznos_Zaduzenje_Total = 0

            Dim No_Res As Integer = ArtikliList_DView.Count
            For x As Int32 = 0 To No_Res - 1
                ' Each running sum is rounded to 2 decimals after every item, so items with a base
                ' of 10.00 and 5.50 give Iznos_Count_Netto 15.50.
                Iznos_Count_Netto = Math.Round(Iznos_Count_Netto + mod_convert_data_DB_To_APP_Get_DOUBLE(ArtikliList_DView(x)("ps_tot_osnovica")), 2) 'vpc
                Iznos_Count_PDV = Math.Round(Iznos_Count_PDV + mod_convert_data_DB_To_APP_Get_DOUBLE(ArtikliList_DView(x)("ps_tot_pdv")), 2) 'pdv
                Iznos_Count_Total = Math.Round(Iznos_Count_Total + mod_convert_data_DB_To_APP_Get_DOUBLE(ArtikliList_DView(x)("ps_tot_ukupno")), 2) 'mpc

                Iznos_Zaduzenje_PovNaknada = Math.Round(Iznos_Zaduzenje_PovNaknada + mod_convert_data_DB_To_APP_Get_DOUBLE(ArtikliList_DView(x)("ps_tot_pov_naknada")), 2)

                Iznos_Zaduzenje_Netto = Math.Round(Iznos_Zaduzenje_Netto + mod_convert_data_DB_To_APP_Get_DOUBLE(ArtikliList_DView(x)("ps_zaduzenje_vpc")), 2)
                Iznos_Zaduzenje_PDV = Math.Round(Iznos_Zaduzenje_PDV + mod_convert_data_DB_To_APP_Get_DOUBLE(ArtikliList_DView(x)("ps_zaduzenje_pdv")), 2)
                Iznos_Zaduzenje_Total = Math.Round(Iznos_Zaduzenje_Total + mod_convert_data_DB_To_APP_Get_DOUBLE(ArtikliList_DView(x)("ps_zaduzenje_mpc")), 2)

            Next
            ' Header amounts are set to the counted sums, so the offsets computed next always come
            ' out as 0.
            Iznos_Netto = Iznos_Count_Netto
            Iznos_PDV = Iznos_Count_PDV
            Iznos_Total = Iznos_Count_Total

            Iznos_Offset_Netto = Math.Round(Iznos_Netto - Iznos_Count_Netto, 2)
            Iznos_Offset_PDV = Math.Round(Iznos_PDV - Iznos_Count_PDV, 2)
            Iznos_Offset_Total = Math.Round(Iznos_Total - Iznos_Count_Total, 2)

        Catch ex As Exception
        End Try
    End Sub
End Class
