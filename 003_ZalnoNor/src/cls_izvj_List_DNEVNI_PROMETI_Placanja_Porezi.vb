''' <summary>
''' Gathers the report's daily turnover totals, per-payment totals and per-payment tax breakdowns
''' into in-memory DataTables, then packages two of them into a DataSet linked by KeyIndex. Callers
''' construct the object, add rows through the AddRow methods, and then call Init_Result_Dset, which
''' takes a sorted copy of the tax table and relates it to the daily table. Rows added after
''' Init_Result_Dset do not reach that sorted copy. resDTable_PLACANJA and the object list are
''' filled but are not placed in the DataSet.
''' </summary>
Public Class cls_izvj_List_DNEVNI_PROMETI_Placanja_Porezi

    Public Izvjestaj_Index As Integer

    Public Selected_Day_Start As Date
    Public Selected_Day_End As Date

    Public Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj As cls_izvj_Fin_VRSTE_PLACANJA_POREZI

    Public ListaPrometaDTable As DataTable
    Public ListaPrometaDView As DataView

    'RESULT SET
    Public DnevniPrometPoDanima_Po_PlacanjimaPorezi_DSet As DataSet

    ''' <summary>
    ''' Becomes the parent table, Tables(0), with KeyIndex as its primary key, so each InIndex
    ''' passed for a daily row must be unique.
    ''' </summary>
    Public resDTable_DNEVNI_PROMETI As DataTable
    Public resDTable_PLACANJA As DataTable

    ''' <summary>
    ''' Becomes the child table in the DataSet, so each row's KeyIndex must match a row in
    ''' resDTable_DNEVNI_PROMETI.
    ''' </summary>
    Public resDTable_PLACANJA_POREZI As DataTable

    ''' <summary>
    ''' Filled only through AddObject_ResultList, which appends without checking for duplicates or
    ''' null.
    ''' </summary>
    Public DnevniPrometPoDanima_Po_Placanjima_Porezima_Object_List As List(Of cls_izvj_Fin_VRSTE_PLACANJA_POREZI)

    Public Sub New()


        DnevniPrometPoDanima_Po_Placanjima_Porezima_Object_List = New List(Of cls_izvj_Fin_VRSTE_PLACANJA_POREZI)


        resDTable_DNEVNI_PROMETI = New DataTable
        ' Column order matters because Rows.Add fills values by position, and the add method
        ' passes them in exactly this order.
        resDTable_DNEVNI_PROMETI.Columns.Add("KeyIndex", System.Type.GetType("System.Int32"))

        resDTable_DNEVNI_PROMETI.Columns.Add("rz_dan", System.Type.GetType("System.DateTime"))

        resDTable_DNEVNI_PROMETI.Columns.Add("OSNOVICA", System.Type.GetType("System.Double"))
        resDTable_DNEVNI_PROMETI.Columns.Add("PNP", System.Type.GetType("System.Double"))
        resDTable_DNEVNI_PROMETI.Columns.Add("PDV", System.Type.GetType("System.Double"))
        resDTable_DNEVNI_PROMETI.Columns.Add("TOTAL", System.Type.GetType("System.Double"))


        resDTable_DNEVNI_PROMETI.Columns.Add("BR_RACUNA", System.Type.GetType("System.String"))
        resDTable_DNEVNI_PROMETI.Columns.Add("PocetniRacunFull", System.Type.GetType("System.String"))
        resDTable_DNEVNI_PROMETI.Columns.Add("ZavrsniRacunFull", System.Type.GetType("System.String"))


        resDTable_PLACANJA = New DataTable
        resDTable_PLACANJA.Columns.Add("KeyIndex", System.Type.GetType("System.Int32"))
        resDTable_PLACANJA.Columns.Add("PLACANJE_NAME", System.Type.GetType("System.String"))
        resDTable_PLACANJA.Columns.Add("PLACANJE_TOTAL", System.Type.GetType("System.Double"))



        'spremam i sve podatke o poreznim podatcima
        resDTable_PLACANJA_POREZI = New DataTable
        ' The daily columns are repeated here so each tax row still carries its day and invoice
        ' range after being copied and re-sorted.
        resDTable_PLACANJA_POREZI.Columns.Add("KeyIndex", System.Type.GetType("System.Int32"))

        ' Holds the FirstFlag argument of AddRow_PoPlacanjima_DataTable_WITH_POREZ.
        resDTable_PLACANJA_POREZI.Columns.Add("StartIndex", System.Type.GetType("System.Boolean"))

        resDTable_PLACANJA_POREZI.Columns.Add("rz_dan", System.Type.GetType("System.DateTime"))

        resDTable_PLACANJA_POREZI.Columns.Add("OSNOVICA", System.Type.GetType("System.Double"))
        resDTable_PLACANJA_POREZI.Columns.Add("PNP", System.Type.GetType("System.Double"))
        resDTable_PLACANJA_POREZI.Columns.Add("PDV", System.Type.GetType("System.Double"))
        resDTable_PLACANJA_POREZI.Columns.Add("TOTAL", System.Type.GetType("System.Double"))

        resDTable_PLACANJA_POREZI.Columns.Add("BR_RACUNA", System.Type.GetType("System.String"))
        resDTable_PLACANJA_POREZI.Columns.Add("PocetniRacunFull", System.Type.GetType("System.String"))
        resDTable_PLACANJA_POREZI.Columns.Add("ZavrsniRacunFull", System.Type.GetType("System.String"))

        resDTable_PLACANJA_POREZI.Columns.Add("PLACANJE_NAME", System.Type.GetType("System.String"))
        resDTable_PLACANJA_POREZI.Columns.Add("PLACANJE_TOTAL", System.Type.GetType("System.Double"))

        resDTable_PLACANJA_POREZI.Columns.Add("Porez_PDV_ID", System.Type.GetType("System.Int32"))
        resDTable_PLACANJA_POREZI.Columns.Add("Porez_PDV_Postotak", System.Type.GetType("System.Double"))
        resDTable_PLACANJA_POREZI.Columns.Add("Porez_PDV_Name", System.Type.GetType("System.String"))

        resDTable_PLACANJA_POREZI.Columns.Add("Porez_PNP_ID", System.Type.GetType("System.Int32"))
        resDTable_PLACANJA_POREZI.Columns.Add("Porez_PNP_Postotak", System.Type.GetType("System.Double"))
        resDTable_PLACANJA_POREZI.Columns.Add("Porez_PNP_Name", System.Type.GetType("System.String"))

        resDTable_PLACANJA_POREZI.Columns.Add("Porez_Osnovica", System.Type.GetType("System.Double"))
        resDTable_PLACANJA_POREZI.Columns.Add("Porez_PDV", System.Type.GetType("System.Double"))
        resDTable_PLACANJA_POREZI.Columns.Add("Porez_PNP", System.Type.GetType("System.Double"))
        resDTable_PLACANJA_POREZI.Columns.Add("Porez_Ukupno", System.Type.GetType("System.Double"))


    End Sub

    Public Sub AddObject_ResultList(ByVal inObj As cls_izvj_Fin_VRSTE_PLACANJA_POREZI)

        DnevniPrometPoDanima_Po_Placanjima_Porezima_Object_List.Add(inObj)

    End Sub

    Public Sub Init_Result_Dset()


        'sortiranje po tekstu
        Dim view As DataView
        ' DefaultView is the table's own shared view, so setting Sort also reorders it for any
        ' other reader of resDTable_PLACANJA_POREZI.DefaultView.
        view = resDTable_PLACANJA_POREZI.DefaultView()
        ' For example, rows named "B" and "A" come out with "A" first, and ties are broken by PDV
        ' name and then by PNP name.
        view.Sort = "PLACANJE_NAME, Porez_PDV_Name, Porez_PNP_Name"

        Dim sortedDT As DataTable
        ' ToTable copies the rows in view order into a new table, so the DataSet receives a sorted
        ' snapshot while the original table stays unsorted.
        sortedDT = view.ToTable()


        ' A DataTable can belong to only one DataSet, so a second call adds
        ' resDTable_DNEVNI_PROMETI again and throws an ArgumentException.
        DnevniPrometPoDanima_Po_PlacanjimaPorezi_DSet = New DataSet
        DnevniPrometPoDanima_Po_PlacanjimaPorezi_DSet.Tables.Add(resDTable_DNEVNI_PROMETI)
        DnevniPrometPoDanima_Po_PlacanjimaPorezi_DSet.Tables.Add(sortedDT)


        'prilikom pretrage po datumu ova upita se vraca u presortiranom retu po kriteriju datuma (ako se trazi vise dana odjednom) ne moze ici sort kljuca, ali sort kljuca mogu napraviti rucno ako mi to treba ovako
        Dim cols(0) As DataColumn
        ' Setting the key fails if KeyIndex holds duplicate or null values.
        cols(0) = DnevniPrometPoDanima_Po_PlacanjimaPorezi_DSet.Tables(0).Columns("KeyIndex")
        DnevniPrometPoDanima_Po_PlacanjimaPorezi_DSet.Tables(0).PrimaryKey = cols

        ' With default constraints, adding the relation throws if a child KeyIndex has no parent
        ' row. Once added, the relation lets a report reach a day's payment and tax rows through
        ' GetChildRows("KeyVeza").
        Dim dr As New DataRelation("KeyVeza", DnevniPrometPoDanima_Po_PlacanjimaPorezi_DSet.Tables(0).Columns("KeyIndex"), DnevniPrometPoDanima_Po_PlacanjimaPorezi_DSet.Tables(1).Columns("KeyIndex"))
        DnevniPrometPoDanima_Po_PlacanjimaPorezi_DSet.Relations.Add(dr)


    End Sub

    Public Sub AddRow_PoPlacanjima_DataSet_DNEVNI_PROMETI(ByVal in_rz_dan As Date, ByVal in_OSNOVICA As Double, ByVal in_PNP As Double, ByVal in_PDV As Double, ByVal in_TOTAL As Double, ByVal in_BR_RACUNA As Integer, ByVal in_PocetniRacunFull As String, ByVal in_ZavrsniRacunFull As String, ByVal InIndex As Integer)

        ' The date, invoice number and text values pass through the mod_CONVERT_DATA helpers, and
        ' the amounts are stored unchanged.
        resDTable_DNEVNI_PROMETI.Rows.Add(InIndex, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(in_rz_dan), in_OSNOVICA, in_PNP, in_PDV, in_TOTAL, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(in_BR_RACUNA), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(in_PocetniRacunFull), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(in_ZavrsniRacunFull))

    End Sub

    Public Sub AddRow_PoPlacanjima_DataSet_PLACANJA(ByVal inPlacanjeName As String, ByVal inPlacanjeTotal As Double, ByVal InIndex As Integer)

        ' Stored as given, with no conversion and no check that InIndex matches a daily row.
        resDTable_PLACANJA.Rows.Add(InIndex, inPlacanjeName, inPlacanjeTotal)

    End Sub

    Public Sub AddRow_PoPlacanjima_DataTable_WITH_POREZ(ByVal InIndex As Integer, ByVal in_rz_dan As Date, ByVal in_OSNOVICA As Double, ByVal in_PNP As Double, ByVal in_PDV As Double, ByVal in_TOTAL As Double, ByVal in_BR_RACUNA As Integer, ByVal in_PocetniRacunFull As String, ByVal in_ZavrsniRacunFull As String, ByVal FirstFlag As Boolean, ByVal inPlacanjeName As String, ByVal inPlacanjeTotal As Double, ByVal inPorez_PDV_ID As Integer, ByVal inPorez_PDV_Postotak As Double, ByVal inPorez_PDV_Name As String, ByVal inPorez_PNP_ID As Integer, ByVal inPorez_PNP_Postotak As Double, ByVal inPorez_PNP_Name As String, ByVal inPorez_Osnovica As Double, ByVal inPorez_PDV As Double, ByVal inPorez_PNP As Double, ByVal inPorez_Ukupno As Double)

        ' Passes 22 values in column order. FirstFlag is the tenth parameter but goes second so
        ' that it lands in StartIndex. Call this before Init_Result_Dset, or the row is missing
        ' from the sorted copy.
        resDTable_PLACANJA_POREZI.Rows.Add(InIndex, FirstFlag, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(in_rz_dan), in_OSNOVICA, in_PNP, in_PDV, in_TOTAL, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(in_BR_RACUNA), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(in_PocetniRacunFull), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(in_ZavrsniRacunFull), inPlacanjeName, inPlacanjeTotal, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inPorez_PDV_ID), inPorez_PDV_Postotak, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inPorez_PDV_Name), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inPorez_PNP_ID), inPorez_PNP_Postotak, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inPorez_PNP_Name), inPorez_Osnovica, inPorez_PDV, inPorez_PNP, inPorez_Ukupno)

    End Sub


End Class
