''' <summary>
''' Holds one report's date range, a totals object and a list of daily rows with a fixed column set,
''' plus a view over them. The table is created empty during construction by the function below, so
''' each instance starts with its own table, while the view is left unset for the caller.
''' </summary>
Public Class cls_izvj_List_DNEVNI_PROMETI_Osnovno
    Public Selected_Day_Start As Date
    Public Selected_Day_End As Date

    Public Tot_DnevniPromet_Fin_OSNOVNO_Obj As cls_izvj_Fin_OSNOVNO

    ''' <summary>
    ''' A field initializer runs on construction, so this instance method is called before any
    ''' caller code.
    ''' </summary>
    Public ListaPrometa As DataTable = mod_datatables_empty_Get_KNJIGA_DNEVNIH_PROMETA()
    Public ListaPrometaDView As DataView

    ''' <summary>
    ''' Rows added later must match these types: a date, four Double amounts, an Int32 count and two
    ''' strings.
    ''' </summary>
    Public Function mod_datatables_empty_Get_KNJIGA_DNEVNIH_PROMETA() As DataTable
        Dim myTable As DataTable
        myTable = New DataTable

        Dim dataCol As DataColumn

        dataCol = New DataColumn("rz_dan")
        dataCol.DataType = System.Type.GetType("System.DateTime")
        myTable.Columns.Add(dataCol)
        dataCol = New DataColumn("OSNOVICA")
        dataCol.DataType = System.Type.GetType("System.Double")
        myTable.Columns.Add(dataCol)
        dataCol = New DataColumn("PNP")
        dataCol.DataType = System.Type.GetType("System.Double")
        myTable.Columns.Add(dataCol)
        dataCol = New DataColumn("PDV")
        dataCol.DataType = System.Type.GetType("System.Double")
        myTable.Columns.Add(dataCol)
        dataCol = New DataColumn("TOTAL")
        dataCol.DataType = System.Type.GetType("System.Double")
        myTable.Columns.Add(dataCol)
        dataCol = New DataColumn("BR_RACUNA")
        dataCol.DataType = System.Type.GetType("System.Int32")
        myTable.Columns.Add(dataCol)
        dataCol = New DataColumn("PocetniRacunFull")
        dataCol.DataType = System.Type.GetType("System.String")
        myTable.Columns.Add(dataCol)
        dataCol = New DataColumn("ZavrsniRacunFull")
        dataCol.DataType = System.Type.GetType("System.String")
        myTable.Columns.Add(dataCol)

        mod_datatables_empty_Get_KNJIGA_DNEVNIH_PROMETA = myTable
    End Function

End Class
