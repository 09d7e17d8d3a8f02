''' <summary>
''' Builds the KPD code table held in the public field varPub_KPS_Sifrarnik, either from a worksheet
''' of an Excel workbook read through the Jet OLE DB provider or from a serialized copy on disk. The
''' Excel path loads the raw rows, has the code table object derive its other tables, and in the X
''' variant hands the result to save_KPD. save_KPD writes the tables to the .obj file that Load_KPD
''' later reads back, after which Load_KPD rebuilds every DataView. Each path replaces the shared
''' field with a new object rather than changing the old one.
''' </summary>
Public Module mod_NEW
    '=================================================================
    ' KPD sifrarnik
    '=================================================================
    Public varPub_KPS_Sifrarnik As cls_rest_KPD_SIFRARNIK
    ''' <summary>
    ''' Both paths are relative and are joined to app_directory with a backslash where used; the
    ''' workbook is the source, and the .obj file is what save_KPD writes and Load_KPD reads.
    ''' </summary>
    Public str_CONFIG_FILE_NAME_KPD_Excel As String = "kpd\KPD_2025_struktura.xls"
    Public str_CONFIG_FILE_NAME_KPD_Object As String = "kpd\KPD_2025_struktura.obj"
    ''' <summary>
    ''' Rebuilds the code table from the workbook and then saves it; no exception is caught here, so
    ''' a missing file or sheet reaches the caller.
    ''' </summary>
    Public Sub Init_Config_KPD_SIFRARNIK_FROM_EXCEL_X()
        Dim cnExcel As New System.Data.OleDb.OleDbConnection
        Dim excelFile As String = app_directory & "\" & str_CONFIG_FILE_NAME_KPD_Excel
        cnExcel = New System.Data.OleDb.OleDbConnection _
          ("provider=Microsoft.Jet.OLEDB.4.0; data source='" & excelFile & " '; Extended Properties=Excel 8.0;")
        Dim dsExcelToProcess As DataSet
        ' The bracketed name ending in $ selects the worksheet, and select * takes all of its rows
        ' and columns.
        Dim cmdExcel As New System.Data.OleDb.OleDbDataAdapter("select * from [KPD_2025.$]", cnExcel)
        ' The mapping only renames the filled table; the code below reads it by index 0, so the
        ' name is not relied on.
        cmdExcel.TableMappings.Add("Table", "Attendence")
        dsExcelToProcess = New DataSet
        cmdExcel.Fill(dsExcelToProcess)
        cnExcel.Close()

        ' The shared field is replaced before the two derive calls, so if either of them throws,
        ' the field keeps this partly built object.
        varPub_KPS_Sifrarnik = New cls_rest_KPD_SIFRARNIK

        varPub_KPS_Sifrarnik.RAW_DATATABLE = dsExcelToProcess.Tables(0)
        varPub_KPS_Sifrarnik.RAW_DATAVIEW = varPub_KPS_Sifrarnik.RAW_DATATABLE.DefaultView

        varPub_KPS_Sifrarnik.KPD_Fill_FULL_DATATABLE()
        varPub_KPS_Sifrarnik.KPD_Fill_REST_DATATABLE()

        ' Saving comes after both derive calls, so the file holds the derived tables as they are
        ' at that point.
        Call save_KPD(varPub_KPS_Sifrarnik)
    End Sub

    ''' <summary>
    ''' Copies only the eight DataTables into the save object and serializes it; DataViews are not
    ''' stored, which is why Load_KPD rebuilds them from each table's DefaultView.
    ''' </summary>
    Public Sub save_KPD(ByVal in_KPS_Sifrarnik As cls_rest_KPD_SIFRARNIK)

        Dim newConfig As New cls_rest_KPD_SIFRARNIK_Tosave

        newConfig.RAW_DATATABLE = in_KPS_Sifrarnik.RAW_DATATABLE
        newConfig.FULL_DATATABLE = in_KPS_Sifrarnik.FULL_DATATABLE
        newConfig.var_A_DataTable = in_KPS_Sifrarnik.var_A_DataTable
        newConfig.var_00_DataTable = in_KPS_Sifrarnik.var_00_DataTable
        newConfig.var_00x0_DataTable = in_KPS_Sifrarnik.var_00x0_DataTable
        newConfig.var_00x00_DataTable = in_KPS_Sifrarnik.var_00x00_DataTable
        newConfig.var_00x00x0_DataTable = in_KPS_Sifrarnik.var_00x00x0_DataTable
        newConfig.var_00x00x00_DataTable = in_KPS_Sifrarnik.var_00x00x00_DataTable
        modFile_SaveObject_Serialized(newConfig, app_directory & "\" & str_CONFIG_FILE_NAME_KPD_Object)
    End Sub

    ''' <summary>
    ''' No error reaches the caller: the start goes on without the code table. If loading fails,
    ''' varPub_KPS_Sifrarnik keeps its earlier value, or, when none was loaded, gets an empty code
    ''' table, which the KPD list of the articles shows with no codes resolved.
    ''' </summary>
    Public Sub Load_KPD()

        ' Kept so that the Catch can put back the code table that was in use before this call.
        Dim previous_KPS_Sifrarnik As cls_rest_KPD_SIFRARNIK = varPub_KPS_Sifrarnik
        Try
            Dim newConfig As cls_rest_KPD_SIFRARNIK_Tosave
            ' Whether this call throws or returns Nothing, the run ends in the Catch, because in
            ' the second case the next table copy dereferences Nothing.
            newConfig = modFile_GetObject_Deserialized(app_directory & "\" & str_CONFIG_FILE_NAME_KPD_Object)

            ' The shared field points at this new object while it is still being filled; on any
            ' failure the Catch replaces it.
            varPub_KPS_Sifrarnik = New cls_rest_KPD_SIFRARNIK
            varPub_KPS_Sifrarnik.RAW_DATATABLE = newConfig.RAW_DATATABLE
            varPub_KPS_Sifrarnik.FULL_DATATABLE = newConfig.FULL_DATATABLE
            varPub_KPS_Sifrarnik.var_A_DataTable = newConfig.var_A_DataTable
            varPub_KPS_Sifrarnik.var_00_DataTable = newConfig.var_00_DataTable
            varPub_KPS_Sifrarnik.var_00x0_DataTable = newConfig.var_00x0_DataTable
            varPub_KPS_Sifrarnik.var_00x00_DataTable = newConfig.var_00x00_DataTable
            varPub_KPS_Sifrarnik.var_00x00x0_DataTable = newConfig.var_00x00x0_DataTable
            varPub_KPS_Sifrarnik.var_00x00x00_DataTable = newConfig.var_00x00x00_DataTable

            ' A table restored as Nothing makes DefaultView throw, and the Catch then restores the
            ' earlier value or an empty code table.
            varPub_KPS_Sifrarnik.RAW_DATAVIEW = varPub_KPS_Sifrarnik.RAW_DATATABLE.DefaultView
            varPub_KPS_Sifrarnik.FULL_DATAVIEW = varPub_KPS_Sifrarnik.FULL_DATATABLE.DefaultView
            varPub_KPS_Sifrarnik.var_A_DataView = varPub_KPS_Sifrarnik.var_A_DataTable.DefaultView
            varPub_KPS_Sifrarnik.var_00_DataView = varPub_KPS_Sifrarnik.var_00_DataTable.DefaultView
            varPub_KPS_Sifrarnik.var_00x0_DataView = varPub_KPS_Sifrarnik.var_00x0_DataTable.DefaultView
            varPub_KPS_Sifrarnik.var_00x00_DataView = varPub_KPS_Sifrarnik.var_00x00_DataTable.DefaultView
            varPub_KPS_Sifrarnik.var_00x00x0_DataView = varPub_KPS_Sifrarnik.var_00x00x0_DataTable.DefaultView
            varPub_KPS_Sifrarnik.var_00x00x00_DataView = varPub_KPS_Sifrarnik.var_00x00x00_DataTable.DefaultView

        Catch ex As Exception
            ' If() returns the earlier object when it is not Nothing, and a new empty code table
            ' otherwise.
            varPub_KPS_Sifrarnik = If(previous_KPS_Sifrarnik, New cls_rest_KPD_SIFRARNIK)
        End Try
    End Sub


    ''' <summary>
    ''' Same build as the X variant but without saving, so the .obj file stays as it was and a later
    ''' Load_KPD still reads the earlier copy.
    ''' </summary>
    Public Sub Init_Config_KPD_SIFRARNIK_FROM_EXCEL_PRODUKCIJA()

        Dim cnExcel As New System.Data.OleDb.OleDbConnection
        Dim excelFile As String = app_directory & "\" & str_CONFIG_FILE_NAME_KPD_Excel
        cnExcel = New System.Data.OleDb.OleDbConnection _
          ("provider=Microsoft.Jet.OLEDB.4.0; data source='" & excelFile & " '; Extended Properties=Excel 8.0;")
        Dim dsExcelToProcess As DataSet
        Dim cmdExcel As New System.Data.OleDb.OleDbDataAdapter("select * from [KPD_2025.$]", cnExcel)
        cmdExcel.TableMappings.Add("Table", "Attendence")
        dsExcelToProcess = New DataSet
        cmdExcel.Fill(dsExcelToProcess)
        cnExcel.Close()

        varPub_KPS_Sifrarnik = New cls_rest_KPD_SIFRARNIK

        varPub_KPS_Sifrarnik.RAW_DATATABLE = dsExcelToProcess.Tables(0)
        varPub_KPS_Sifrarnik.RAW_DATAVIEW = varPub_KPS_Sifrarnik.RAW_DATATABLE.DefaultView

        varPub_KPS_Sifrarnik.KPD_Fill_FULL_DATATABLE()
        varPub_KPS_Sifrarnik.KPD_Fill_REST_DATATABLE()

    End Sub

End Module
