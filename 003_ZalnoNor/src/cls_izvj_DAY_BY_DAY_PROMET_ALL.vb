''' <summary>
''' Builds in-memory ADO.NET tables that hold daily turnover for reports: one class splits it by
''' payment type and the other by tax. Each class creates its empty containers in its constructor.
''' One container is a flat DataTable where each row carries the day's totals beside one payment or
''' tax entry. The other is a two-table DataSet where day rows, keyed by KeyIndex, are parents of
''' payment or tax rows through the relation named KeyVeza. Callers fill these row by row through
''' the AddRow methods, which pass date, integer and text values through mod_CONVERT_DATA and must
''' add a day row before its detail rows.
''' </summary>
Public Class cls_izvj_List_DNEVNI_PROMETI_Placanja

    'REPORTI_IZVJESTAJ_DNEVNI_PROMET
    Public Izvjestaj_Index As Integer
    Public Selected_Day_Start As DateTime
    Public Selected_Day_End As DateTime

    'CLASA, prenosi se na ovo mjesto
    Public Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj As cls_izvj_Fin_VRSTE_PLACANJA
    Public ListaPrometaDTable As DataTable
    Public ListaPrometaDView As DataView

    'REPORTI_STATISTIKE
    'DNEVNI PROMET
    Public DnevniPrometPoDanima_Po_Placanjima_DTable As DataTable
    Public DnevniPrometPoDanima_Po_Placanjima_DSet As DataSet
    Sub New()
        ' Each instance gets its own empty table and data set here, so the AddRow methods can be
        ' called right after construction. Rows pile up for the instance's lifetime, because
        ' nothing in this class clears them.
        DnevniPrometPoDanima_Po_Placanjima_DTable = Get_EmptyDataTable_PO_PLACANJIMA()
        DnevniPrometPoDanima_Po_Placanjima_DSet = Get_EmptyDataSet_PO_PLACANJIMA()
    End Sub

    '###########################################################################
    '####
    '####      REPORTI_STATISTIKE DNEVNI PROMET
    Public Function Get_EmptyDataTable_PO_PLACANJIMA() As DataTable

        ' Builds the flat schema: nine flag and day columns followed by one payment name and
        ' amount. A day with three payment types therefore needs three rows that repeat the day
        ' values. Column order matters because AddRow_PoPlacanjima_DataTable_MAIN fills rows by
        ' position.
        Dim tbl_DNEVNI_PROMETI As New DataTable

        ' StartIndex receives the FirstFlag argument unchanged; nothing in this class sets or
        ' reads it otherwise.
        tbl_DNEVNI_PROMETI.Columns.Add("StartIndex", Type.GetType("System.Boolean"))
        tbl_DNEVNI_PROMETI.Columns.Add("rz_dan", Type.GetType("System.DateTime"))
        tbl_DNEVNI_PROMETI.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
        tbl_DNEVNI_PROMETI.Columns.Add("PNP", Type.GetType("System.Double"))
        tbl_DNEVNI_PROMETI.Columns.Add("PDV", Type.GetType("System.Double"))
        tbl_DNEVNI_PROMETI.Columns.Add("TOTAL", Type.GetType("System.Double"))

        ' BR_RACUNA is typed String while the add methods take an Integer, so the DataTable stores
        ' the converted value as text.
        tbl_DNEVNI_PROMETI.Columns.Add("BR_RACUNA", Type.GetType("System.String"))

        tbl_DNEVNI_PROMETI.Columns.Add("PocetniRacunFull", Type.GetType("System.String"))
        tbl_DNEVNI_PROMETI.Columns.Add("ZavrsniRacunFull", Type.GetType("System.String"))

        'p95 13
        tbl_DNEVNI_PROMETI.Columns.Add("PLACANJE_NAME", Type.GetType("System.String"))
        tbl_DNEVNI_PROMETI.Columns.Add("PLACANJE_TOTAL", Type.GetType("System.Double"))

        Return tbl_DNEVNI_PROMETI

    End Function
    ''' <summary>
    ''' Builds a master-detail DataSet. Table 0 holds one row per KeyIndex with the day totals, and
    ''' table 1 holds any number of payment rows pointing at it through the same KeyIndex. The add
    ''' methods reach the tables by position, so the Tables.Add order below must stay parent first,
    ''' child second.
    ''' </summary>
    Public Function Get_EmptyDataSet_PO_PLACANJIMA() As DataSet

        Dim tbl_DNEVNI_PROMETI As New DataTable

        tbl_DNEVNI_PROMETI.Columns.Add("KeyIndex", Type.GetType("System.Int32"))

        tbl_DNEVNI_PROMETI.Columns.Add("rz_dan", Type.GetType("System.DateTime"))
        tbl_DNEVNI_PROMETI.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
        tbl_DNEVNI_PROMETI.Columns.Add("PNP", Type.GetType("System.Double"))
        tbl_DNEVNI_PROMETI.Columns.Add("PDV", Type.GetType("System.Double"))
        tbl_DNEVNI_PROMETI.Columns.Add("TOTAL", Type.GetType("System.Double"))

        tbl_DNEVNI_PROMETI.Columns.Add("BR_RACUNA", Type.GetType("System.String"))

        tbl_DNEVNI_PROMETI.Columns.Add("PocetniRacunFull", Type.GetType("System.String"))
        tbl_DNEVNI_PROMETI.Columns.Add("ZavrsniRacunFull", Type.GetType("System.String"))

        'VRSTE PLACANJA 
        'p95
        Dim tbl_DNEVNI_VRSTE_PLACANJA As New DataTable

        tbl_DNEVNI_VRSTE_PLACANJA.Columns.Add("KeyIndex", Type.GetType("System.Int32"))

        tbl_DNEVNI_VRSTE_PLACANJA.Columns.Add("PLACANJE_NAME", Type.GetType("System.String"))
        tbl_DNEVNI_VRSTE_PLACANJA.Columns.Add("PLACANJE_TOTAL", Type.GetType("System.Double"))



        Dim ds_DNEVNI_PROMETI As New DataSet
        ds_DNEVNI_PROMETI.Tables.Add(tbl_DNEVNI_PROMETI)
        ds_DNEVNI_PROMETI.Tables.Add(tbl_DNEVNI_VRSTE_PLACANJA)

        ' Making KeyIndex the primary key of the day table means that adding two day rows with the
        ' same index throws a ConstraintException.
        Dim pk(0) As DataColumn
        pk(0) = ds_DNEVNI_PROMETI.Tables(0).Columns("KeyIndex")
        ds_DNEVNI_PROMETI.Tables(0).PrimaryKey = pk

        'p95
        Dim DNEVNI_PROMETI_VRSTE_PLACANJA_Relation_Answ As DataRelation
        ' The relation links the two KeyIndex columns and, by default, creates a foreign-key
        ' constraint when it is added. A payment row whose KeyIndex has no matching day row is
        ' then rejected, and each day row's payments can be read with GetChildRows("KeyVeza").
        DNEVNI_PROMETI_VRSTE_PLACANJA_Relation_Answ = New DataRelation("KeyVeza", _
                                                               ds_DNEVNI_PROMETI.Tables(0).Columns("KeyIndex"), _
                                                               ds_DNEVNI_PROMETI.Tables(1).Columns("KeyIndex"))
        ' The constraint and the child navigation exist only once the relation is registered in
        ' the DataSet's Relations collection.
        ds_DNEVNI_PROMETI.Relations.Add(DNEVNI_PROMETI_VRSTE_PLACANJA_Relation_Answ)


        Return ds_DNEVNI_PROMETI

    End Function


    ''' <summary>
    ''' Appends one flat row. Example: a day with cash and card payments is written by two calls
    ''' that carry the same day values and different inPlacanjeName/inPlacanjeTotal pairs. FirstFlag
    ''' goes first into StartIndex, and the payment name is stored without passing through the
    ''' converter.
    ''' </summary>
    Public Sub AddRow_PoPlacanjima_DataTable_MAIN(ByVal in_rz_dan As DateTime, _
                                                  ByVal in_OSNOVICA As Double, _
                                                  ByVal in_PNP As Double, _
                                                  ByVal in_PDV As Double, _
                                                  ByVal in_TOTAL As Double, _
                                                  ByVal in_BR_RACUNA As Integer, _
                                                  ByVal in_PocetniRacunFull As String, _
                                                  ByVal in_ZavrsniRacunFull As String, _
                                                  ByVal FirstFlag As Boolean, _
                                                  ByVal inPlacanjeName As String, _
                                                  ByVal inPlacanjeTotal As Double)


        ' Rows.Add matches values to columns by position only. Inserting a column in the schema
        ' without updating this call shifts every later value into the wrong column or raises a
        ' type error.
        DnevniPrometPoDanima_Po_Placanjima_DTable.Rows.Add(FirstFlag, _
                                        mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(in_rz_dan), _
                                        in_OSNOVICA, _
                                        in_PNP, _
                                        in_PDV, _
                                        in_TOTAL, _
                                        mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(in_BR_RACUNA), _
                                        mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(in_PocetniRacunFull), _
                                        mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(in_ZavrsniRacunFull), _
                                        inPlacanjeName, _
                                        inPlacanjeTotal)

    End Sub

    ''' <summary>
    ''' Appends the day (parent) row with InIndex as its key. Call it before
    ''' AddRow_PoPlacanjima_DataSet_PLACANJA for that index, and give each day row its own index
    ''' (for example 1, 2, 3), since a repeated index breaks the primary key.
    ''' </summary>
    Public Sub AddRow_PoPlacanjima_DataSet_DNEVNI_PROMETI(ByVal in_rz_dan As DateTime, _
                                           ByVal in_OSNOVICA As Double, _
                                           ByVal in_PNP As Double, _
                                           ByVal in_PDV As Double, _
                                           ByVal in_TOTAL As Double, _
                                           ByVal in_BR_RACUNA As Integer, _
                                           ByVal in_PocetniRacunFull As String, _
                                           ByVal in_ZavrsniRacunFull As String, _
                                           ByVal InIndex As Integer)


        ' The date, count and receipt texts pass through the same mod_CONVERT_DATA calls as in the
        ' flat table before being stored.
        DnevniPrometPoDanima_Po_Placanjima_DSet.Tables(0).Rows.Add(InIndex, _
                                        mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(in_rz_dan), _
                                        in_OSNOVICA, _
                                        in_PNP, _
                                        in_PDV, _
                                        in_TOTAL, _
                                        mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(in_BR_RACUNA), _
                                        mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(in_PocetniRacunFull), _
                                       mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(in_ZavrsniRacunFull))
    End Sub
    ''' <summary>
    ''' Appends one payment (child) row for the day row whose KeyIndex equals InIndex. Several calls
    ''' with the same InIndex are allowed, because only the parent table has a key. For example,
    ''' index 2 with two payment types gives two child rows under day 2.
    ''' </summary>
    Public Sub AddRow_PoPlacanjima_DataSet_PLACANJA(ByVal inPlacanjeName As String, _
                                                    ByVal inPlacanjeTotal As Double, _
                                                    ByVal InIndex As Integer)


        DnevniPrometPoDanima_Po_Placanjima_DSet.Tables(1).Rows.Add(InIndex, _
                                                                   inPlacanjeName, _
                                                                   inPlacanjeTotal)
    End Sub

    '  REPORTI_STATISTIKE DNEVNI PROMET

    '####################################################

End Class
''' <summary>
''' Follows the same pattern as the payment-type class but splits turnover by tax. It keeps a flat
''' per-tax table, a flat tax-total table with a shorter tax breakdown, and a DataSet whose day rows
''' are parents of tax rows through KeyVeza.
''' </summary>
Public Class cls_izvj_List_DNEVNI_PROMETI_Porezi


    'REPORTI_IZVJESTAJ_DNEVNI_PROMET
    Public Selected_Day_Start As DateTime
    Public Selected_Day_End As DateTime

    'CLASA, prenosi se na ovo mjesto
    Public Tot_DnevniPromet_Fin_OSNOVNO_Obj As cls_izvj_Fin_OSNOVNO
    Public ListaPrometaDTable As DataTable
    Public ListaPrometaDView As DataView

    'REPORTI_STATISTIKE
    'DNEVNI PROMET
    Public DnevniPrometPoDanima_Po_Porezima_DTable As DataTable
    Public DnevniPrometPoDanima_Po_Porezima_Total_DTable As DataTable

    Public DnevniPrometPoDanima_Po_Porezima_DSet As DataSet

    Sub New()
        DnevniPrometPoDanima_Po_Porezima_DTable = Get_EmptyDataTable_PO_POREZIMA()
        ' The total table shares the day columns but ends in POREZ_OSNOVICA and POREZ_POREZ
        ' instead of the PNP/PDV/TOTAL split, so it has its own add method.
        DnevniPrometPoDanima_Po_Porezima_Total_DTable = Get_EmptyDataTable_PO_POREZIMA_TOTAL()

        DnevniPrometPoDanima_Po_Porezima_DSet = Get_EmptyDataSet_PO_POREZIMA()
    End Sub

    '###########################################################################
    '####
    '####      REPORTI_STATISTIKE DNEVNI PROMET

    Public Function Get_EmptyDataTable_PO_POREZIMA() As DataTable

        ' Column order here fixes the argument order used by AddRow_PoPorezima_DataTable_MAIN. The
        ' tax part carries a base, PNP, PDV and total for each tax name.
        Dim tbl_DNEVNI_PROMETI As New DataTable

        tbl_DNEVNI_PROMETI.Columns.Add("StartIndex", Type.GetType("System.Boolean"))
        tbl_DNEVNI_PROMETI.Columns.Add("rz_dan", Type.GetType("System.DateTime"))
        tbl_DNEVNI_PROMETI.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
        tbl_DNEVNI_PROMETI.Columns.Add("PNP", Type.GetType("System.Double"))
        tbl_DNEVNI_PROMETI.Columns.Add("PDV", Type.GetType("System.Double"))
        tbl_DNEVNI_PROMETI.Columns.Add("TOTAL", Type.GetType("System.Double"))

        tbl_DNEVNI_PROMETI.Columns.Add("BR_RACUNA", Type.GetType("System.String"))

        tbl_DNEVNI_PROMETI.Columns.Add("PocetniRacunFull", Type.GetType("System.String"))
        tbl_DNEVNI_PROMETI.Columns.Add("ZavrsniRacunFull", Type.GetType("System.String"))

        'p95 13
        tbl_DNEVNI_PROMETI.Columns.Add("POREZ_NAME", Type.GetType("System.String"))

        tbl_DNEVNI_PROMETI.Columns.Add("POREZ_OSNOVICA", Type.GetType("System.Double"))
        tbl_DNEVNI_PROMETI.Columns.Add("POREZ_PNP", Type.GetType("System.Double"))
        tbl_DNEVNI_PROMETI.Columns.Add("POREZ_PDV", Type.GetType("System.Double"))
        tbl_DNEVNI_PROMETI.Columns.Add("POREZ_TOTAL", Type.GetType("System.Double"))

        Return tbl_DNEVNI_PROMETI

    End Function

    Public Function Get_EmptyDataTable_PO_POREZIMA_TOTAL() As DataTable

        Dim tbl_DNEVNI_PROMETI As New DataTable

        tbl_DNEVNI_PROMETI.Columns.Add("StartIndex", Type.GetType("System.Boolean"))
        tbl_DNEVNI_PROMETI.Columns.Add("rz_dan", Type.GetType("System.DateTime"))
        tbl_DNEVNI_PROMETI.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
        tbl_DNEVNI_PROMETI.Columns.Add("PNP", Type.GetType("System.Double"))
        tbl_DNEVNI_PROMETI.Columns.Add("PDV", Type.GetType("System.Double"))
        tbl_DNEVNI_PROMETI.Columns.Add("TOTAL", Type.GetType("System.Double"))

        tbl_DNEVNI_PROMETI.Columns.Add("BR_RACUNA", Type.GetType("System.String"))

        tbl_DNEVNI_PROMETI.Columns.Add("PocetniRacunFull", Type.GetType("System.String"))
        tbl_DNEVNI_PROMETI.Columns.Add("ZavrsniRacunFull", Type.GetType("System.String"))

        'p95 13
        tbl_DNEVNI_PROMETI.Columns.Add("POREZ_NAME", Type.GetType("System.String"))

        tbl_DNEVNI_PROMETI.Columns.Add("POREZ_OSNOVICA", Type.GetType("System.Double"))
        ' A single tax amount takes the place of the separate PNP, PDV and total columns of the
        ' per-tax table.
        tbl_DNEVNI_PROMETI.Columns.Add("POREZ_POREZ", Type.GetType("System.Double"))

        Return tbl_DNEVNI_PROMETI

    End Function
    Public Function Get_EmptyDataSet_PO_POREZIMA() As DataSet

        ' Uses the same master-detail layout as the payment DataSet, with tax rows as children.
        ' Both DataSets name their relation KeyVeza, which causes no clash because each relation
        ' lives in its own DataSet.
        Dim tbl_DNEVNI_PROMETI As New DataTable

        tbl_DNEVNI_PROMETI.Columns.Add("KeyIndex", Type.GetType("System.Int32"))

        tbl_DNEVNI_PROMETI.Columns.Add("rz_dan", Type.GetType("System.DateTime"))
        tbl_DNEVNI_PROMETI.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
        tbl_DNEVNI_PROMETI.Columns.Add("PNP", Type.GetType("System.Double"))
        tbl_DNEVNI_PROMETI.Columns.Add("PDV", Type.GetType("System.Double"))
        tbl_DNEVNI_PROMETI.Columns.Add("TOTAL", Type.GetType("System.Double"))

        tbl_DNEVNI_PROMETI.Columns.Add("BR_RACUNA", Type.GetType("System.String"))

        tbl_DNEVNI_PROMETI.Columns.Add("PocetniRacunFull", Type.GetType("System.String"))
        tbl_DNEVNI_PROMETI.Columns.Add("ZavrsniRacunFull", Type.GetType("System.String"))

        'p95
        Dim tbl_DNEVNI_POREZI As New DataTable

        tbl_DNEVNI_POREZI.Columns.Add("KeyIndex", Type.GetType("System.Int32"))

        tbl_DNEVNI_POREZI.Columns.Add("POREZ_NAME", Type.GetType("System.String"))

        tbl_DNEVNI_POREZI.Columns.Add("POREZ_OSNOVICA", Type.GetType("System.Double"))
        tbl_DNEVNI_POREZI.Columns.Add("POREZ_PNP", Type.GetType("System.Double"))
        tbl_DNEVNI_POREZI.Columns.Add("POREZ_PDV", Type.GetType("System.Double"))
        tbl_DNEVNI_POREZI.Columns.Add("POREZ_TOTAL", Type.GetType("System.Double"))


        Dim ds_DNEVNI_PROMETI As New DataSet
        ds_DNEVNI_PROMETI.Tables.Add(tbl_DNEVNI_PROMETI)
        ds_DNEVNI_PROMETI.Tables.Add(tbl_DNEVNI_POREZI)

        Dim pk(0) As DataColumn
        pk(0) = ds_DNEVNI_PROMETI.Tables(0).Columns("KeyIndex")
        ' As in the payment DataSet, a repeated KeyIndex in the day table throws a
        ' ConstraintException.
        ds_DNEVNI_PROMETI.Tables(0).PrimaryKey = pk

        'p95
        Dim DNEVNI_PROMETI_VRSTE_POREZI_Relation_Answ As DataRelation
        ' Adding this relation enforces that each tax row's KeyIndex exists in the day table.
        ' AddRow_PoPorezima_DataSet_DNEVNI_PROMETI must therefore run before
        ' AddRow_PoPorezima_DataSet_POREZI for the same index.
        DNEVNI_PROMETI_VRSTE_POREZI_Relation_Answ = New DataRelation("KeyVeza", _
                                                               ds_DNEVNI_PROMETI.Tables(0).Columns("KeyIndex"), _
                                                               ds_DNEVNI_PROMETI.Tables(1).Columns("KeyIndex"))
        ds_DNEVNI_PROMETI.Relations.Add(DNEVNI_PROMETI_VRSTE_POREZI_Relation_Answ)

        Return ds_DNEVNI_PROMETI

    End Function
    ''' <summary>
    ''' Parameters arrive as base, PDV, PNP, total, but Rows.Add passes PNP before PDV to match the
    ''' column order POREZ_PNP, POREZ_PDV. Keep that mapping in step if either the signature or the
    ''' schema changes. Unlike the payment variant, the tax name goes through the text converter.
    ''' </summary>
    Public Sub AddRow_PoPorezima_DataTable_MAIN(ByVal in_rz_dan As DateTime, _
                                                  ByVal in_OSNOVICA As Double, _
                                                  ByVal in_PNP As Double, _
                                                  ByVal in_PDV As Double, _
                                                  ByVal in_TOTAL As Double, _
                                                  ByVal in_BR_RACUNA As Integer, _
                                                  ByVal in_PocetniRacunFull As String, _
                                                  ByVal in_ZavrsniRacunFull As String, _
                                                  ByVal FirstFlag As Boolean, _
                                                  ByVal inPorezName As String, _
                                                  ByVal inPorezOSNOVICA As Double, _
                                                  ByVal inPorezPDV As Double, _
                                                  ByVal inPorezPNP As Double, _
                                                  ByVal inPorezTOTAL As Double)


        ' Values are again positional: nine flag and day values, then the tax name and its four
        ' amounts, fourteen in all to match the columns.
        DnevniPrometPoDanima_Po_Porezima_DTable.Rows.Add(FirstFlag, _
                                        mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(in_rz_dan), _
                                        in_OSNOVICA, _
                                        in_PNP, _
                                        in_PDV, _
                                        in_TOTAL, _
                                        mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(in_BR_RACUNA), _
                                        mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(in_PocetniRacunFull), _
                                        mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(in_ZavrsniRacunFull), _
                                        mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inPorezName), _
                                         inPorezOSNOVICA, _
                                        inPorezPNP, _
                                        inPorezPDV, _
                                        inPorezTOTAL)

    End Sub

    ''' <summary>
    ''' Fills the total table, whose last two columns take the tax base and the single tax amount.
    ''' Example: base 100 and tax 25 land in POREZ_OSNOVICA and POREZ_POREZ.
    ''' </summary>
    Public Sub AddRow_PoPorezima_Total_DataTable_MAIN(ByVal in_rz_dan As DateTime, _
                                                  ByVal in_OSNOVICA As Double, _
                                                  ByVal in_PNP As Double, _
                                                  ByVal in_PDV As Double, _
                                                  ByVal in_TOTAL As Double, _
                                                  ByVal in_BR_RACUNA As Integer, _
                                                  ByVal in_PocetniRacunFull As String, _
                                                  ByVal in_ZavrsniRacunFull As String, _
                                                  ByVal FirstFlag As Boolean, _
                                                  ByVal inPorezName As String, _
                                                  ByVal inPorezOSNOVICA As Double, _
                                                  ByVal inPorez_Porez As Double)


        DnevniPrometPoDanima_Po_Porezima_Total_DTable.Rows.Add(FirstFlag, _
                                        mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(in_rz_dan), _
                                        in_OSNOVICA, _
                                        in_PNP, _
                                        in_PDV, _
                                        in_TOTAL, _
                                        mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(in_BR_RACUNA), _
                                        mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(in_PocetniRacunFull), _
                                        mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(in_ZavrsniRacunFull), _
                                        mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inPorezName), _
                                        inPorezOSNOVICA, _
                                        inPorez_Porez)

    End Sub

    ''' <summary>
    ''' Adds the parent row of the tax DataSet. The same rule as in the payment class applies: one
    ''' unique index per day row within this instance.
    ''' </summary>
    Public Sub AddRow_PoPorezima_DataSet_DNEVNI_PROMETI(ByVal in_rz_dan As DateTime, _
                                           ByVal in_OSNOVICA As Double, _
                                           ByVal in_PNP As Double, _
                                           ByVal in_PDV As Double, _
                                           ByVal in_TOTAL As Double, _
                                           ByVal in_BR_RACUNA As Integer, _
                                           ByVal in_PocetniRacunFull As String, _
                                           ByVal in_ZavrsniRacunFull As String, _
                                           ByVal InIndex As Integer)


        DnevniPrometPoDanima_Po_Porezima_DSet.Tables(0).Rows.Add(InIndex, _
                                        mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(in_rz_dan), _
                                        in_OSNOVICA, _
                                        in_PNP, _
                                        in_PDV, _
                                        in_TOTAL, _
                                        mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(in_BR_RACUNA), _
                                        mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(in_PocetniRacunFull), _
                                       mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(in_ZavrsniRacunFull))
    End Sub

    ''' <summary>
    ''' Adds a child row to table 1. Here the arguments already arrive in column order, so no
    ''' reordering is needed, and the name is stored without conversion.
    ''' </summary>
    Public Sub AddRow_PoPorezima_DataSet_POREZI(ByVal inPorezName As String, _
                                       ByVal inPorezOSNOVICA As Double, _
                                       ByVal inPorezPNP As Double, _
                                       ByVal inPorezPDV As Double, _
                                       ByVal inPorezTOTAL As Double, _
                                       ByVal InIndex As Integer)


        DnevniPrometPoDanima_Po_Porezima_DSet.Tables(1).Rows.Add(InIndex, _
                                                                   inPorezName, _
                                                                   inPorezOSNOVICA, _
                                                                   inPorezPNP, _
                                                                   inPorezPDV, _
                                                                   inPorezTOTAL)
    End Sub

    '  REPORTI_STATISTIKE DNEVNI PROMET

    '####################################################

End Class
