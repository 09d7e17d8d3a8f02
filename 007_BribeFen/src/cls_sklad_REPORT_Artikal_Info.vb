''' <summary>
''' Derives an article's current stock quantity, last purchase price and average purchase price from
''' figures the caller has already loaded. The caller fills the RetVal_ quantities and values and
''' the receipt-items table, then calls Recalculate_RESULT, which writes the three res_ results; the
''' article and date fields are carried along but not used here.
''' </summary>
Public Class cls_sklad_REPORT_Artikal_Info
    Public RetVal_pocstanje_kolicina As Double
    Public RetVal_pocstanje_jedinicna_nabava_vpc As Double

    Public RetVal_primke_kolicina As Double
    Public RetVal_primke_uk_nabava_vpc As Double
    Public RetVal_izdatnice_kolicina As Double
    Public RetVal_izdatnice_uk_nabava_vpc As Double
    Public RetVal_inventure_kolicina As Double
    Public RetVal_inventure_uk_nabava_vpc As Double
    Public RetVal_racuni_kolicina As Double

    Public RetVal_PrimkeStavke_DTable As DataTable

    Public res_Artikal_Obj As New cls_osn_ARTIKAL_Item
    Public res_Date_Start As Date
    Public res_Date_End As Date

    Public res_Prosjecna_Nabavna_VPC As Double = 0
    Public res_Zadnja_Nabavna_VPC As Double = 0
    Public res_Stanje_Skladista_KOLICINA As Double = 0

    Public Sub Recalculate_RESULT()
        ' Opening + receipts + inventory − issues − invoices, so 10 + 5 + 1 − 3 − 2 gives 11.
        res_Stanje_Skladista_KOLICINA = RetVal_pocstanje_kolicina + RetVal_primke_kolicina + RetVal_inventure_kolicina - RetVal_izdatnice_kolicina - RetVal_racuni_kolicina
        res_Zadnja_Nabavna_VPC = RetVal_pocstanje_jedinicna_nabava_vpc
        ' The table must not be Nothing; its last row supplies the last price, so row order
        ' decides which price counts, and with no rows the opening unit price stands.
        If Not RetVal_PrimkeStavke_DTable.Rows.Count = 0 Then
            res_Zadnja_Nabavna_VPC = mod_convert_data_DB_To_APP_Get_DOUBLE(RetVal_PrimkeStavke_DTable.Rows(RetVal_PrimkeStavke_DTable.Rows.Count - 1)("ps_ar_cijena_vpc"))
        End If
        Dim Value_Pocstanje As Double = Math.Round(RetVal_pocstanje_kolicina * RetVal_pocstanje_jedinicna_nabava_vpc, 2)
        Dim Kolicina_IstanjeAndNabavka As Double = Math.Round(RetVal_pocstanje_kolicina + RetVal_primke_kolicina, 2)
        Dim value_IstanjeAndNabavka As Double = Math.Round(Value_Pocstanje + RetVal_primke_uk_nabava_vpc, 2)

        ' Weighted average of opening stock and receipts: 10 at 2.00 (20.00) plus 5 received worth
        ' 15.00 gives 35.00 / 15 = 2.33. On zero quantity the previous average is kept, and a zero
        ' average falls back to the last price.
        If Not Kolicina_IstanjeAndNabavka = 0 Then
            res_Prosjecna_Nabavna_VPC = Math.Round(value_IstanjeAndNabavka / Kolicina_IstanjeAndNabavka, 2)
        End If
        If res_Prosjecna_Nabavna_VPC = 0 Then res_Prosjecna_Nabavna_VPC = res_Zadnja_Nabavna_VPC
    End Sub
End Class
