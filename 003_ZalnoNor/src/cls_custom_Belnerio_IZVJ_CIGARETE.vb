''' <summary>
''' Builds a report table of the articles in one article group, each enriched with its linked stock
''' item and its stock and price figures. CIGARETE_DataTable_FILL_MAIN_DATA must run first: it sorts
''' Artikli_DTable_FULL by ar_naziv, copies the rows whose ar_grupa_fk equals
''' Grupa_Artikala_ID_CIGARETE into Artikli_DTable_CIGARETE, fills the si_* columns from the first
''' normativ row of each article, and adds the empty ADD_* result columns.
''' CIGARETE_DataTable_FILL_RESULT_DATA is then called once per stock-item result object to fill the
''' result columns of the matching row. CIGARETE_DataTable_RECALCULATE_TOTAL last sums those columns
''' into the three Total fields.
''' </summary>
Public Class cls_custom_Belnerio_IZVJ_CIGARETE

    'locals
    Public DateStart As Date
    Public DateEnd As Date

    Public Grupa_Artikala_ID_CIGARETE As Integer
    Public Artikli_DTable_FULL As DataTable
    Public Artikli_DTable_CIGARETE As DataTable

    Public Total_Nabava_VPC As Double
    Public Total_Prodaja_MPC As Double
    Public Total_MARZA_UKUPNO As Double


    Public Sub CIGARETE_DataTable_FILL_MAIN_DATA()

        ' Setting Sort on DefaultView changes the table's shared default view, so
        ' Artikli_DTable_FULL keeps the "ar_naziv" sort after this call.
        Dim var_ARTIKLI_DTView_TOTAL_FULL As DataView = Me.Artikli_DTable_FULL.DefaultView
        var_ARTIKLI_DTView_TOTAL_FULL.Sort = "ar_naziv"

        ' ToTable materialises the rows in sorted order, so rows imported below keep their
        ' alphabetical order.
        Dim var_DTable_SORTED As DataTable = var_ARTIKLI_DTView_TOTAL_FULL.ToTable

        ' Clone copies only the schema, so every call starts from an empty table and replaces any
        ' earlier result.
        Me.Artikli_DTable_CIGARETE = var_DTable_SORTED.Clone

        'FILTRIRAJ SAMO CIGARETE
        Dim var_ar_id_pk As Integer = 0
        Dim var_ar_grupa_fk As Integer = 0

        Dim No_Sirovina_ID As Integer = 0
        Dim var_sirovina_normativ As Double = 0
        Dim var_sirovina_obj As cls_osn_SIROVINA_Item = Nothing

        For Each itmROW As DataRow In var_DTable_SORTED.Rows
            var_ar_grupa_fk = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(itmROW("ar_grupa_fk"))
            If var_ar_grupa_fk = Me.Grupa_Artikala_ID_CIGARETE Then
                Me.Artikli_DTable_CIGARETE.ImportRow(itmROW)
            End If
        Next

        'dodaj dodatne stupce artikala - sirovina objekt
        Me.Artikli_DTable_CIGARETE.Columns.Add("si_id_pk", Type.GetType("System.Int32"))
        Me.Artikli_DTable_CIGARETE.Columns.Add("si_type", Type.GetType("System.Int32")) '1=proizvod, 2=usluga, 3=repromaterijal (stvari koje se ne mogu prodavati)
        Me.Artikli_DTable_CIGARETE.Columns.Add("si_sifra", Type.GetType("System.String"))
        Me.Artikli_DTable_CIGARETE.Columns.Add("si_ime", Type.GetType("System.String"))
        Me.Artikli_DTable_CIGARETE.Columns.Add("si_jmj", Type.GetType("System.String"))
        Me.Artikli_DTable_CIGARETE.Columns.Add("si_pdv_id_fk", Type.GetType("System.Int32"))
        Me.Artikli_DTable_CIGARETE.Columns.Add("si_grupa_fk", Type.GetType("System.Int32"))
        Me.Artikli_DTable_CIGARETE.Columns.Add("si_kategorija_fk", Type.GetType("System.Int32"))
        Me.Artikli_DTable_CIGARETE.Columns.Add("si_povratna_naknada", Type.GetType("System.Double"))
        Me.Artikli_DTable_CIGARETE.Columns.Add("si_kalo", Type.GetType("System.Double"))
        Me.Artikli_DTable_CIGARETE.Columns.Add("si_min_kolicina", Type.GetType("System.Double"))
        Me.Artikli_DTable_CIGARETE.Columns.Add("si_active", Type.GetType("System.Boolean"))
        Me.Artikli_DTable_CIGARETE.Columns.Add("si_time_inserted", Type.GetType("System.DateTime"))

        Me.Artikli_DTable_CIGARETE.Columns.Add("ADD_NORMATIV", Type.GetType("System.Double"))

        For Each itmROW_ARTIKL As DataRow In Me.Artikli_DTable_CIGARETE.Rows
            'dohvati ID
            var_ar_id_pk = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(itmROW_ARTIKL("ar_id_pk"))
            'dohvati NORMATIV PUSACA ZA CIGARETE
            Dim var_Temp_TABLE_NORMATIV As DataTable = mod_CONFIGURATION.var_DatabaseObject.DBase_Get_NORMATIVI_LISTA(var_ar_id_pk)
            ' Only the first normativ row is used, so an article with several rows is linked to a
            ' single stock item. An empty list leaves the si_* columns and ADD_NORMATIV as DBNull.
            If var_Temp_TABLE_NORMATIV.Rows.Count <> 0 Then
                No_Sirovina_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(var_Temp_TABLE_NORMATIV.Rows(0)("no_sirovina_id_fk"))
                var_sirovina_normativ = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(var_Temp_TABLE_NORMATIV.Rows(0)("no_kolicina")) 'dohvati JEDINICU
                var_sirovina_obj = mod_CONFIGURATION.var_DatabaseObject.DBase_Get_SIROVINA_BY_ID(No_Sirovina_ID)

                itmROW_ARTIKL("si_id_pk") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(var_sirovina_obj.ID)
                itmROW_ARTIKL("si_type") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(var_sirovina_obj.Tip_Index)
                itmROW_ARTIKL("si_sifra") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_sirovina_obj.Sifra)
                itmROW_ARTIKL("si_ime") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_sirovina_obj.Naziv)
                itmROW_ARTIKL("si_jmj") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_sirovina_obj.JMJ)
                itmROW_ARTIKL("si_pdv_id_fk") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(var_sirovina_obj.GrupaPDV_ID)
                itmROW_ARTIKL("si_kategorija_fk") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(var_sirovina_obj.Kategorija_ID)
                itmROW_ARTIKL("si_grupa_fk") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(var_sirovina_obj.GrupaSir_ID)
                itmROW_ARTIKL("si_min_kolicina") = var_sirovina_obj.MinKolicina
                itmROW_ARTIKL("si_povratna_naknada") = var_sirovina_obj.PovratnaNaknada
                itmROW_ARTIKL("si_kalo") = var_sirovina_obj.Kalo
                itmROW_ARTIKL("si_time_inserted") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(var_sirovina_obj.VrijemeKreiranja)
                itmROW_ARTIKL("si_active") = var_sirovina_obj.Aktivan
                itmROW_ARTIKL("ADD_NORMATIV") = var_sirovina_normativ
            End If

        Next

        'dodaj dodatne stupce artikala - izvjestaj CIGARETE
        Me.Artikli_DTable_CIGARETE.Columns.Add("ADD_KOLICINA_NA_SKLADISTU", Type.GetType("System.Double"))
        Me.Artikli_DTable_CIGARETE.Columns.Add("ADD_CIJENA_PROS_NABAVNA_VPC", Type.GetType("System.Double"))
        Me.Artikli_DTable_CIGARETE.Columns.Add("ADD_CIJENA_MPC", Type.GetType("System.Double"))
        Me.Artikli_DTable_CIGARETE.Columns.Add("ADD_UKUPNO_NABAVNA_VPC", Type.GetType("System.Double"))
        Me.Artikli_DTable_CIGARETE.Columns.Add("ADD_UKUPNO_PRODAJNA_MPC", Type.GetType("System.Double"))
        Me.Artikli_DTable_CIGARETE.Columns.Add("ADD_MARZA_UKUPNO", Type.GetType("System.Double"))

    End Sub

    ''' <summary>
    ''' The row is matched on si_id_pk, and Exit For stops at the first match, so if two articles
    ''' share one stock item only the first in name order receives values.
    ''' </summary>
    Public Sub CIGARETE_DataTable_FILL_RESULT_DATA(ByVal in_SirovinaInfo_Full_Obj As cls_sklad_REPORT_Sirovina_Info_Full)
        ' Purchase value is end quantity times average purchase price, for example 10 × 16 = 160.
        ' It does not depend on the row, so it is computed once before the loop.
        Dim var_Nabavna_Vrijednost_Ukupno As Double = in_SirovinaInfo_Full_Obj.v_kartica_End_KOLICINA * in_SirovinaInfo_Full_Obj.v_kartica_End_CIJENA_PROSJECNA
        Dim var_Prodajna_Cijena As Double = 0      'VRIJEDNOST IZ ARTIKL : "ar_cijena"
        Dim var_Prodajna_Vrijednost_Ukupno As Double = 0
        Dim var_Prodajna_Marza_Ukupno As Double = 0
        Dim var_PDV_Postotak As Double = 0
        Dim var_Prodajna_Cijena_bez_PDV_TMP As Double = 0

        For Each itmRow As DataRow In Me.Artikli_DTable_CIGARETE.Rows
            If in_SirovinaInfo_Full_Obj.SirovinaObj.ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(itmRow("si_id_pk")) Then

                var_Prodajna_Cijena = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(itmRow("ar_cijena"))
                var_PDV_Postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(itmRow("gpdv_postotak"))

                'prodajna marza ukupno = (prodajna vrijednost ukupno/(1 + pdv%/100)) - (prosj. nabavna cijena * stanje na kraju razdoblja)
                var_Prodajna_Cijena_bez_PDV_TMP = (100 * var_Prodajna_Cijena) / (100 + var_PDV_Postotak)
                ' The sales total uses the gross price, so ADD_UKUPNO_PRODAJNA_MPC includes VAT
                ' while the margin below uses the net price. For example, 25 × 10 = 250.
                var_Prodajna_Vrijednost_Ukupno = var_Prodajna_Cijena * in_SirovinaInfo_Full_Obj.v_kartica_End_KOLICINA

                ' Margin is net price minus average purchase price, times quantity. For example,
                ' (20 − 16) × 10 = 40. It goes negative when the net price is below the purchase
                ' price.
                var_Prodajna_Marza_Ukupno = (var_Prodajna_Cijena_bez_PDV_TMP - in_SirovinaInfo_Full_Obj.v_kartica_End_CIJENA_PROSJECNA) * in_SirovinaInfo_Full_Obj.v_kartica_End_KOLICINA

                ' Each value is rounded to 2 decimals before it is stored, so the totals are sums
                ' of rounded figures.
                itmRow("ADD_KOLICINA_NA_SKLADISTU") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(in_SirovinaInfo_Full_Obj.v_kartica_End_KOLICINA, 2)
                itmRow("ADD_CIJENA_PROS_NABAVNA_VPC") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(in_SirovinaInfo_Full_Obj.v_kartica_End_CIJENA_PROSJECNA, 2)
                itmRow("ADD_CIJENA_MPC") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_Prodajna_Cijena, 2)
                itmRow("ADD_UKUPNO_NABAVNA_VPC") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_Nabavna_Vrijednost_Ukupno, 2)
                itmRow("ADD_UKUPNO_PRODAJNA_MPC") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_Prodajna_Vrijednost_Ukupno, 2)
                itmRow("ADD_MARZA_UKUPNO") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(var_Prodajna_Marza_Ukupno, 2)

                Exit For

            End If

        Next

    End Sub

    ''' <summary>
    ''' The totals are reset first so repeated calls do not accumulate. Every row is summed,
    ''' including rows whose result columns were never filled.
    ''' </summary>
    Public Sub CIGARETE_DataTable_RECALCULATE_TOTAL()

        Me.Total_Nabava_VPC = 0
        Me.Total_Prodaja_MPC = 0
        Me.Total_MARZA_UKUPNO = 0

        For Each itmRow As DataRow In Me.Artikli_DTable_CIGARETE.Rows
            Me.Total_Nabava_VPC += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(itmRow("ADD_UKUPNO_NABAVNA_VPC"))
            Me.Total_Prodaja_MPC += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(itmRow("ADD_UKUPNO_PRODAJNA_MPC"))
            Me.Total_MARZA_UKUPNO += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(itmRow("ADD_MARZA_UKUPNO"))
        Next

    End Sub

End Class
