''' <summary>
''' Collects daily turnover rows and per-payment, per-tax rows in DataTables built in the
''' constructor, links them in a DataSet, and produces two merged summaries from rows shaped like
''' the payment-tax table. Callers fill the tables through the AddRow methods and then call
''' Init_Result_Dset. That method copies the payment-tax table in sorted order and relates the copy
''' to the daily table by KeyIndex. The two Fill_LANMENIA methods clone that DataSet's second table
''' for their result schema, so Init_Result_Dset must run before them. Each Fill method rebuilds its
''' result from an input table, summing the amounts of rows that share a key.
''' </summary>
Public Class cls_custom_Jallero_DNEVNI_PROMETI_PLACANJA_POREZI

    Public Izvjestaj_Index As Integer
    Public Selected_Day_Start As Date
    Public Selected_Day_End As Date

    Public Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj As cls_izvj_Fin_VRSTE_PLACANJA_POREZI

    Public ListaPrometaDTable As DataTable
    Public ListaPrometaDView As DataView

    Public DnevniPrometPoDanima_Po_PlacanjimaPorezi_DSet As DataSet
    Public resDView_DNEVNI_PROMETI As DataView

    Public resDTable_DNEVNI_PROMETI As DataTable
    Public resDTable_PLACANJA As DataTable
    Public resDTable_PLACANJA_POREZI As DataTable

    ''' <summary>
    ''' Starts as an empty list with the instance; AddObject_ResultList appends to it without
    ''' checking for duplicates.
    ''' </summary>
    Public DnevniPrometPoDanima_Po_Placanjima_Porezima_Object_List As New List(Of cls_izvj_Fin_VRSTE_PLACANJA_POREZI)

    ''' <summary>
    ''' Defines the three table schemas. Rows.Add in the AddRow methods maps values by position, so
    ''' the column order here must match their argument order. KeyIndex is the value that later ties
    ''' a daily row to its payment-tax rows.
    ''' </summary>
    Sub New()
        resDTable_DNEVNI_PROMETI = New DataTable()
        resDTable_DNEVNI_PROMETI.Columns.Add("KeyIndex", Type.GetType("System.Int32"))
        resDTable_DNEVNI_PROMETI.Columns.Add("rz_dan", Type.GetType("System.DateTime"))
        resDTable_DNEVNI_PROMETI.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
        resDTable_DNEVNI_PROMETI.Columns.Add("PNP", Type.GetType("System.Double"))
        resDTable_DNEVNI_PROMETI.Columns.Add("PDV", Type.GetType("System.Double"))
        resDTable_DNEVNI_PROMETI.Columns.Add("TOTAL", Type.GetType("System.Double"))
        resDTable_DNEVNI_PROMETI.Columns.Add("BR_RACUNA", Type.GetType("System.String"))
        resDTable_DNEVNI_PROMETI.Columns.Add("PocetniRacunFull", Type.GetType("System.String"))
        resDTable_DNEVNI_PROMETI.Columns.Add("ZavrsniRacunFull", Type.GetType("System.String"))

        resDTable_PLACANJA = New DataTable()
        resDTable_PLACANJA.Columns.Add("KeyIndex", Type.GetType("System.Int32"))
        resDTable_PLACANJA.Columns.Add("PLACANJE_NAME", Type.GetType("System.String"))
        resDTable_PLACANJA.Columns.Add("PLACANJE_TOTAL", Type.GetType("System.Double"))

        resDTable_PLACANJA_POREZI = New DataTable()
        resDTable_PLACANJA_POREZI.Columns.Add("KeyIndex", Type.GetType("System.Int32"))
        resDTable_PLACANJA_POREZI.Columns.Add("StartIndex", Type.GetType("System.Boolean"))
        resDTable_PLACANJA_POREZI.Columns.Add("rz_dan", Type.GetType("System.DateTime"))
        resDTable_PLACANJA_POREZI.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
        resDTable_PLACANJA_POREZI.Columns.Add("PNP", Type.GetType("System.Double"))
        resDTable_PLACANJA_POREZI.Columns.Add("PDV", Type.GetType("System.Double"))
        resDTable_PLACANJA_POREZI.Columns.Add("TOTAL", Type.GetType("System.Double"))
        resDTable_PLACANJA_POREZI.Columns.Add("BR_RACUNA", Type.GetType("System.String"))
        resDTable_PLACANJA_POREZI.Columns.Add("PocetniRacunFull", Type.GetType("System.String"))
        resDTable_PLACANJA_POREZI.Columns.Add("ZavrsniRacunFull", Type.GetType("System.String"))
        resDTable_PLACANJA_POREZI.Columns.Add("PLACANJE_NAME", Type.GetType("System.String"))
        resDTable_PLACANJA_POREZI.Columns.Add("PLACANJE_TOTAL", Type.GetType("System.Double"))

        ' Porez_Osnovica, Porez_PDV, Porez_PNP and Porez_Ukupno are the amounts that both
        ' AddOrUpdate methods add up.
        resDTable_PLACANJA_POREZI.Columns.Add("Porez_PDV_ID", Type.GetType("System.Int32"))
        resDTable_PLACANJA_POREZI.Columns.Add("Porez_PDV_Postotak", Type.GetType("System.Double"))
        resDTable_PLACANJA_POREZI.Columns.Add("Porez_PDV_Name", Type.GetType("System.String"))
        resDTable_PLACANJA_POREZI.Columns.Add("Porez_PNP_ID", Type.GetType("System.Int32"))
        resDTable_PLACANJA_POREZI.Columns.Add("Porez_PNP_Postotak", Type.GetType("System.Double"))
        resDTable_PLACANJA_POREZI.Columns.Add("Porez_PNP_Name", Type.GetType("System.String"))
        resDTable_PLACANJA_POREZI.Columns.Add("Porez_Osnovica", Type.GetType("System.Double"))
        resDTable_PLACANJA_POREZI.Columns.Add("Porez_PDV", Type.GetType("System.Double"))
        resDTable_PLACANJA_POREZI.Columns.Add("Porez_PNP", Type.GetType("System.Double"))
        resDTable_PLACANJA_POREZI.Columns.Add("Porez_Ukupno", Type.GetType("System.Double"))
    End Sub
    Public Sub AddObject_ResultList(inObj As cls_izvj_Fin_VRSTE_PLACANJA_POREZI)
        DnevniPrometPoDanima_Po_Placanjima_Porezima_Object_List.Add(inObj)
    End Sub
    ''' <summary>
    ''' Call this once, after the daily and payment-tax rows are added. resDTable_DNEVNI_PROMETI
    ''' itself is placed in the new DataSet, and a DataTable can belong to only one DataSet, so a
    ''' second call throws an ArgumentException.
    ''' </summary>
    Public Sub Init_Result_Dset()
        Dim iResDView_PLACANJA_POREZI As DataView
        iResDView_PLACANJA_POREZI = resDTable_PLACANJA_POREZI.DefaultView

        ' Setting Sort changes the table's DefaultView itself, so this order stays on that view
        ' after the method returns.
        iResDView_PLACANJA_POREZI.Sort = "PLACANJE_NAME, Porez_PDV_Name, Porez_PNP_Name"
        Dim iResDTable_PLACANJA_POREZI As DataTable
        ' ToTable makes a separate copy in sorted order, so rows added to
        ' resDTable_PLACANJA_POREZI after this point do not reach the DataSet. The daily table is
        ' added as itself, so its later rows do reach it.
        iResDTable_PLACANJA_POREZI = iResDView_PLACANJA_POREZI.ToTable

        DnevniPrometPoDanima_Po_PlacanjimaPorezi_DSet = New DataSet()
        DnevniPrometPoDanima_Po_PlacanjimaPorezi_DSet.Tables.Add(resDTable_DNEVNI_PROMETI)
        DnevniPrometPoDanima_Po_PlacanjimaPorezi_DSet.Tables.Add(iResDTable_PLACANJA_POREZI)

        Dim key(0) As DataColumn
        ' Setting the primary key requires the daily table's KeyIndex values to be unique and
        ' non-null; duplicates throw a ConstraintException here.
        key(0) = DnevniPrometPoDanima_Po_PlacanjimaPorezi_DSet.Tables(0).Columns("KeyIndex")
        DnevniPrometPoDanima_Po_PlacanjimaPorezi_DSet.Tables(0).PrimaryKey = key

        Dim Viez1 As DataRelation
        ' Adding this relation also creates a foreign key constraint by default, so every KeyIndex
        ' in the payment-tax copy must exist in the daily table or Relations.Add throws. Example:
        ' daily rows with KeyIndex 1 and 2 allow child rows with 1 or 2 only.
        Viez1 = New DataRelation("KeyVeza",
                                 DnevniPrometPoDanima_Po_PlacanjimaPorezi_DSet.Tables(0).Columns("KeyIndex"),
                                 DnevniPrometPoDanima_Po_PlacanjimaPorezi_DSet.Tables(1).Columns("KeyIndex")
                                 )
        DnevniPrometPoDanima_Po_PlacanjimaPorezi_DSet.Relations.Add(Viez1)

    End Sub

    '####################################################################################################################
    ' DNEVNI PROMETI PO PLACANJU + POREZIMA
    ' DATA SET TABLE FILLERS...

    Public Sub AddRow_PoPlacanjima_DataSet_DNEVNI_PROMETI(in_rz_dan As DateTime,
                                                          in_OSNOVICA As Double,
                                                          in_PNP As Double,
                                                          in_PDV As Double,
                                                          in_TOTAL As Double,
                                                          in_BR_RACUNA As Integer,
                                                          in_PocetniRacunFull As String,
                                                          in_ZavrsniRacunFull As String,
                                                          InIndex As Integer)
        ' InIndex goes first so that it lands in KeyIndex. Payment-tax rows must repeat this value
        ' to be related to this day.
        resDTable_DNEVNI_PROMETI.Rows.Add(InIndex,
                                          mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(in_rz_dan),
                                          in_OSNOVICA,
                                          in_PNP,
                                          in_PDV,
                                          in_TOTAL,
                                          mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(in_BR_RACUNA),
                                          mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(in_PocetniRacunFull),
                                          mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(in_ZavrsniRacunFull)
                                          )
    End Sub
    Public Sub AddRow_PoPlacanjima_DataSet_PLACANJA(inPlacanjeName As String, inPlacanjeTotal As Double, InIndex As Integer)
        ' Values go in without conversion, and Init_Result_Dset does not put this table into the
        ' DataSet.
        resDTable_PLACANJA.Rows.Add(InIndex, inPlacanjeName, inPlacanjeTotal)
    End Sub
    Public Sub AddRow_PoPlacanjima_DataTable_WITH_POREZ(InIndex As Integer,
                                                        in_rz_dan As DateTime,
                                                        in_OSNOVICA As Double,
                                                        in_PNP As Double,
                                                        in_PDV As Double,
                                                        in_TOTAL As Double,
                                                        in_BR_RACUNA As Integer,
                                                        in_PocetniRacunFull As String,
                                                        in_ZavrsniRacunFull As String,
                                                        FirstFlag As Boolean,
                                                        inPlacanjeName As String,
                                                        inPlacanjeTotal As Double,
                                                        inPorez_PDV_ID As Integer,
                                                        inPorez_PDV_Postotak As Double,
                                                        inPorez_PDV_Name As String,
                                                        inPorez_PNP_ID As Integer,
                                                        inPorez_PNP_Postotak As Double,
                                                        inPorez_PNP_Name As String,
                                                        inPorez_Osnovica As Double,
                                                        inPorez_PDV As Double,
                                                        inPorez_PNP As Double,
                                                        inPorez_Ukupno As Double
                                                        )
        ' FirstFlag is stored in the StartIndex column. The values follow the column order set in
        ' the constructor, with InIndex as KeyIndex.
        resDTable_PLACANJA_POREZI.Rows.Add(InIndex,
                                           FirstFlag,
                                           mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(in_rz_dan),
                                           in_OSNOVICA,
                                           in_PNP,
                                           in_PDV,
                                           in_TOTAL,
                                           mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(in_BR_RACUNA),
                                           mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(in_PocetniRacunFull),
                                           mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(in_ZavrsniRacunFull),
                                           inPlacanjeName,
                                           inPlacanjeTotal,
                                           mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inPorez_PDV_ID),
                                           inPorez_PDV_Postotak,
                                           mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inPorez_PDV_Name),
                                           mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inPorez_PNP_ID),
                                           inPorez_PNP_Postotak,
                                           mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inPorez_PNP_Name),
                                           inPorez_Osnovica,
                                           inPorez_PDV,
                                           inPorez_PNP,
                                           inPorez_Ukupno
        )
    End Sub


#Region "CALVATEC POREZI"

    Public ResDTable_CALVATEC_POREZI As DataTable
    Public ResDView_CALVATEC_POREZI As DataView

    ''' <summary>
    ''' Reads Tables(1) of the DataSet, so Init_Result_Dset must have run first; otherwise the
    ''' DataSet field is Nothing and the call throws a NullReferenceException.
    ''' </summary>
    Public Sub Fill_LANMENIA_DataTable_Placanja_Porezi(in_DTable As DataTable)

        ResDTable_CALVATEC_POREZI = New DataTable()
        ' Clone copies only the schema of the sorted copy, so each call starts from an empty
        ' result and totals from earlier calls are dropped. The New DataTable on the line above is
        ' replaced at once.
        ResDTable_CALVATEC_POREZI = DnevniPrometPoDanima_Po_PlacanjimaPorezi_DSet.Tables(1).Clone()

        ' Result rows appear in the order their key first occurs in in_DTable, not in the
        ' DataSet's sort order.
        For Each Row As DataRow In in_DTable.Rows
            AddOrUpdate_POREZI(Row)
        Next
        ResDView_CALVATEC_POREZI = ResDTable_CALVATEC_POREZI.DefaultView

    End Sub
    ''' <summary>
    ''' Merges one input row into ResDTable_CALVATEC_POREZI using rz_dan, PLACANJE_NAME and
    ''' Porez_PDV_Postotak as the key, scanning every result row, so a fill of n rows costs up to n
    ''' squared comparisons. Example: input rows for one day and payment at rate 25 with
    ''' Porez_Osnovica 100 and 40 give one row with 140, while a third row at rate 13 becomes its
    ''' own row.
    ''' </summary>
    Public Sub AddOrUpdate_POREZI(inRow As DataRow)
        ' Flag_New becomes True when a matching row has been merged, so the input row is imported
        ' only if it stays False.
        Dim Flag_New As Boolean = False

        Dim rz_dan As DateTime
        Dim PLACANJE_NAME As String
        Dim Porez_PDV_Postotak As Double

        Dim iDate As DateTime = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(inRow("rz_dan"))
        Dim iPLACANJE_NAME As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inRow("PLACANJE_NAME"))
        Dim iPorez_PDV_Postotak As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("Porez_PDV_Postotak"))

        For Each CheckRow As DataRow In ResDTable_CALVATEC_POREZI.Rows
            rz_dan = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(CheckRow("rz_dan"))
            PLACANJE_NAME = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(CheckRow("PLACANJE_NAME"))
            Porez_PDV_Postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CheckRow("Porez_PDV_Postotak"))

            ' Dates and rates are compared with exact equality, so a differing time part in rz_dan
            ' or a slightly different rate starts a separate row.
            If rz_dan = iDate And PLACANJE_NAME = iPLACANJE_NAME And Porez_PDV_Postotak = iPorez_PDV_Postotak Then
                ' Only Porez_Osnovica, Porez_PDV, Porez_PNP and Porez_Ukupno accumulate. Every
                ' other column keeps the values of the first row imported for the key.
                CheckRow("Porez_Osnovica") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CheckRow("Porez_Osnovica")) + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("Porez_Osnovica"))
                CheckRow("Porez_PDV") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CheckRow("Porez_PDV")) + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("Porez_PDV"))
                CheckRow("Porez_PNP") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CheckRow("Porez_PNP")) + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("Porez_PNP"))
                CheckRow("Porez_Ukupno") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CheckRow("Porez_Ukupno")) + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("Porez_Ukupno"))

                Flag_New = True
                ' Stops at the first match; since every key is merged on arrival, no two result
                ' rows share a key.
                Exit For
            End If
        Next


        If Not Flag_New Then
            ' ImportRow copies the input row's values into a new row of the result, keeping every
            ' column as given.
            ResDTable_CALVATEC_POREZI.ImportRow(inRow)
        End If


    End Sub

#End Region

#Region "CALVATEC PLACANJA"

    Public ResDTable_CALVATEC_PLACANJA As DataTable
    Public ResDView_CALVATEC_PLACANJA As DataView

    ''' <summary>
    ''' Builds per-day, per-payment totals from rows shaped like the payment-tax table. Like the tax
    ''' fill, it needs Init_Result_Dset to have run and starts from an empty clone on each call.
    ''' </summary>
    Public Sub Fill_LANMENIA_DataTable_Placanja(in_DTable As DataTable)

        ResDTable_CALVATEC_PLACANJA = New DataTable()
        ResDTable_CALVATEC_PLACANJA = DnevniPrometPoDanima_Po_PlacanjimaPorezi_DSet.Tables(1).Clone()

        For Each Row As DataRow In in_DTable.Rows
            AddOrUpdate_PLACANJA(Row)
        Next
        ResDView_CALVATEC_PLACANJA = ResDTable_CALVATEC_PLACANJA.DefaultView

    End Sub
    ''' <summary>
    ''' The key here is only rz_dan and PLACANJE_NAME, so rows with different tax rates for the same
    ''' day and payment fold into one. Their tax amounts are summed into the day-level columns
    ''' OSNOVICA, PDV, PNP and TOTAL, while the Porez_* columns keep the first imported row's
    ''' values. Example: rates 25 and 13 with Porez_Osnovica 100 and 50 give OSNOVICA 150, with
    ''' Porez_Osnovica still 100.
    ''' </summary>
    Public Sub AddOrUpdate_PLACANJA(inRow As DataRow)
        Dim Flag_New As Boolean = False

        Dim rz_dan As DateTime
        Dim PLACANJE_NAME As String

        Dim iDate As DateTime = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(inRow("rz_dan"))
        Dim iPLACANJE_NAME As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inRow("PLACANJE_NAME"))

        For Each CheckRow As DataRow In ResDTable_CALVATEC_PLACANJA.Rows
            rz_dan = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(CheckRow("rz_dan"))
            PLACANJE_NAME = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(CheckRow("PLACANJE_NAME"))

            If rz_dan = iDate And PLACANJE_NAME = iPLACANJE_NAME Then
                CheckRow("OSNOVICA") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CheckRow("OSNOVICA")) + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("Porez_Osnovica"))
                CheckRow("PDV") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CheckRow("PDV")) + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("Porez_PDV"))
                CheckRow("PNP") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CheckRow("PNP")) + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("Porez_PNP"))
                CheckRow("TOTAL") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(CheckRow("TOTAL")) + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("Porez_Ukupno"))

                Flag_New = True
                Exit For
            End If
        Next


        If Not Flag_New Then
            ' After the import the last row is the new one, so its day-level columns are
            ' overwritten with its own Porez_* amounts. Without this they would keep the day
            ' totals the input row carried, and later sums would start from those.
            ResDTable_CALVATEC_PLACANJA.ImportRow(inRow)

            ResDTable_CALVATEC_PLACANJA.Rows(ResDTable_CALVATEC_PLACANJA.Rows.Count - 1)("OSNOVICA") = ResDTable_CALVATEC_PLACANJA.Rows(ResDTable_CALVATEC_PLACANJA.Rows.Count - 1)("Porez_Osnovica")
            ResDTable_CALVATEC_PLACANJA.Rows(ResDTable_CALVATEC_PLACANJA.Rows.Count - 1)("PDV") = ResDTable_CALVATEC_PLACANJA.Rows(ResDTable_CALVATEC_PLACANJA.Rows.Count - 1)("Porez_PDV")
            ResDTable_CALVATEC_PLACANJA.Rows(ResDTable_CALVATEC_PLACANJA.Rows.Count - 1)("PNP") = ResDTable_CALVATEC_PLACANJA.Rows(ResDTable_CALVATEC_PLACANJA.Rows.Count - 1)("Porez_PNP")
            ResDTable_CALVATEC_PLACANJA.Rows(ResDTable_CALVATEC_PLACANJA.Rows.Count - 1)("TOTAL") = ResDTable_CALVATEC_PLACANJA.Rows(ResDTable_CALVATEC_PLACANJA.Rows.Count - 1)("Porez_Ukupno")
        End If


    End Sub

#End Region

End Class
