' Runs general database work against SQL Server: maintenance jobs, system catalog checks, lookup
' tables, printer settings, the stored version number and the item catalogue. Each method follows
' the same steps: it builds its own cls_db_DATABASE_API from the connection string in DB_settings,
' clears Command and sets SQL, and prepares the command as a stored procedure call or as plain SQL
' text. It then sets the timeout, adds any parameters, fills a DataSet or executes, and disposes
' the API object. Results go back as DataTables or as wrapper objects built from the first result
' table. Most methods rethrow failures as a plain Exception, but the trigger check and the
' test-database probe turn any failure into False.
Imports System.Data.SqlClient
Imports BluePOS.mod_DATABASE_YEAR_CURRENT
Imports BluePOS.mod_CONVERT_DATA
Imports BluePOS.mod_LANGUAGE_NEW

Partial Public Class cls_db_DATABASE

    ' cls databases - class for general database operation 
    ' cls_db_DATABASE.vb

    '*****************************************************************************************
    'GLOBAL DATABASE CLS DECLARATIONS=========================================================
    Private DB_obj As cls_db_DATABASE_API
    ''' <summary>
    ''' Settings are kept so that each method can read v_CONNECTION_STRING and open a separate API
    ''' object for each call, instead of sharing one connection.
    ''' </summary>
    Private DB_settings As cls_settings_dbase
    ''' <summary>
    ''' Command timeout in seconds (ADO.NET CommandTimeout), used by every method below except the
    ''' reindex, which sets its own much larger value.
    ''' </summary>
    Private DB_timeout As Integer = 30

    Public Sub New(ByVal In_DB_settings As cls_settings_dbase)
        ' DB object constructor 
        DB_settings = In_DB_settings
        ' The settings object must not be Nothing, because its connection string is read here and
        ' again by every method.
        DB_obj = New cls_db_DATABASE_API(In_DB_settings.v_CONNECTION_STRING)

    End Sub

    '==========================================================================================
    Public Sub DBase_DATABASE_REINDEX()
        '==========================================================================================
        Dim DB_API As cls_db_DATABASE_API = Nothing
        ' This is the only method that disposes in a Finally block, so the API object is released
        ' whether the procedure succeeds or fails.
        Try
            DB_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            ' Command is cleared so that the Initialize call below builds a fresh command from the
            ' SQL text set next. SQL must therefore be assigned before initializing.
            DB_API.Command = Nothing
            DB_API.SQL = "System_DATABASE_REINDEX"
            ' InitializeCommand prepares SQL as a stored procedure name, unlike
            ' InitializeCommand_SQLscript, which sends it as raw SQL text.
            DB_API.InitializeCommand()
            ' The timeout is set only after initialization, because Command is Nothing until then.
            ' The value of 500000 seconds lets a long reindex of a large database finish without
            ' being cut off.
            DB_API.Command.CommandTimeout = 500000
            DB_API.ExecuteStoredProcedure()
        Catch ex As Exception
            ' The caller receives a plain Exception that carries the original message and inner
            ' exception, but not the original exception type or stack trace. The same pattern
            ' repeats in the methods below.
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            If DB_API IsNot Nothing Then DB_API.Dispose()
        End Try

    End Sub
    '==========================================================================================
    Public Sub DBase_EXECUTE_SQL_SCRIPT(ByVal inScript As String)
        '==========================================================================================
        Try
            ' The caller's script is run as raw SQL text with the default timeout, so a script
            ' running longer than DB_timeout seconds fails with a timeout exception.
            Dim DB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DB_API.Command = Nothing
            DB_API.SQL = inScript

            DB_API.InitializeCommand_SQLscript()
            DB_API.Command.CommandTimeout = DB_timeout

            ' The method name suggests a stored procedure, but the command was prepared by
            ' InitializeCommand_SQLscript, so it runs whatever text inScript holds.
            DB_API.ExecuteStoredProcedure()
            DB_API.Dispose()
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Sub
    '==========================================================================================
    Public Function DBase_Get_TABLE(ByVal in_table_name As String) As DataTable
        '==========================================================================================
        Try
            '---------------------------------------------------------------------------------------------
            Dim DB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DataS As New DataSet()
            DB_API.Command = Nothing
            ' The table name is inserted into the query text as given, so it must be a valid table
            ' name (optionally schema-qualified) in the connected database.
            DB_API.SQL = "SELECT * FROM " & in_table_name

            DB_API.InitializeCommand_SQLscript()
            DB_API.Command.CommandTimeout = DB_timeout

            DB_API.FillDataSet(DataS, "result")
            ' The result table is renamed from "result" to the requested table name, so callers
            ' can tell returned tables apart by TableName.
            DataS.Tables(0).TableName = in_table_name
            DB_API.Dispose()
            ' Copy() returns a table detached from the local DataSet, holding the same schema and
            ' rows.
            Return (DataS.Tables(0).Copy())

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    '==========================================================================================
    Public Function DBase_Get_SYS_All_DataBases_List() As DataTable
        '==========================================================================================
        Try
            '---------------------------------------------------------------------------------------------
            Dim DB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DataS As New DataSet()
            DB_API.Command = Nothing
            ' Reads the server's catalog of all databases. The connection's login must be able to
            ' see them for the list to be complete.
            DB_API.SQL = "SELECT * FROM sys.databases"

            DB_API.InitializeCommand_SQLscript()
            DB_API.Command.CommandTimeout = DB_timeout

            DB_API.FillDataSet(DataS, "dbase_list")

            Dim dTable_DABASES As DataTable = DataS.Tables(0)
            Dim Dtable_BusinessYEARS As New DataTable
            Dtable_BusinessYEARS.Columns.Add("DbaseName", Type.GetType("System.String"))
            ' DbaseYear is typed Int32, so the string suffix added below is converted on insert,
            ' and the sort later is numeric rather than alphabetical.
            Dtable_BusinessYEARS.Columns.Add("DbaseYear", Type.GetType("System.Int32"))

            '**************************************************************************
            Dim i As Integer
            Dim total_rows As Integer = dTable_DABASES.Rows.Count
            Dim DBname As String = ""
            Dim str_DBnameYear As String = ""
            For i = 0 To total_rows - 1 Step 1
                Try
                    ' The "name" column of sys.databases holds each database's name. It is passed
                    ' through the shared converter so that a DB null does not reach StartsWith
                    ' directly.
                    DBname = mod_convert_data_DB_To_APP_Get_TEXT(dTable_DABASES.Rows(i)("name"))

                    ' Only databases whose names begin with the shared prefix count as
                    ' business-year databases; all others are ignored. StartsWith here is
                    ' case-sensitive.
                    If (DBname.StartsWith(mod_DATABASE_YEAR_CURRENT.DBNamePrefix)) Then
                        ' The suffix is everything after the prefix. For example, if the prefix
                        ' were "POS_", the name "POS_15" gives "15", which becomes 15 in the Int32
                        ' column.
                        str_DBnameYear = DBname.Substring(mod_DATABASE_YEAR_CURRENT.DBNamePrefix.Length, _
                                         DBname.Length - mod_DATABASE_YEAR_CURRENT.DBNamePrefix.Length)
                        ' If the suffix is not a whole number (for example "POS_backup"),
                        ' converting it into the Int32 column throws. The empty Catch below then
                        ' skips only that database and the loop continues.
                        Dtable_BusinessYEARS.Rows.Add(DBname, str_DBnameYear)
                    End If


                Catch ex As Exception

                End Try
            Next i
            '*********************************************************************************

            Dim DV As DataView = Dtable_BusinessYEARS.DefaultView
            ' Sorting the default view by the numeric year and then calling ToTable returns a new
            ' table with the years in ascending order, for example 9 before 10.
            DV.Sort = "DbaseYear ASC"

            DB_API.Dispose()

            Return (DV.ToTable)

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Returns true if all triggers are present
    ''' </summary>
    Public Function DBase_Get_SYS_TRIGGERS_ALL_EXISTS() As Boolean
        '-----------------------------------------------------------------------------------
        Try
            ' The inner Try rethrows any failure, and the outer Catch turns it into False. A
            ' connection or query error therefore reads the same as a missing trigger.
            Try
                '---------------------------------------------------------------------------------------------
                Dim DB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
                Dim DataS As New DataSet()
                Dim triggERState_sys_owner_bckp As Boolean = False
                Dim triggERState_sys_certificates_s As Boolean = False
                Dim triggERState_sys_certificates_z As Boolean = False
                Dim triggERState_sys_assembly_files_s As Boolean = False
                Dim triggERState_sys_assembly_files_z As Boolean = False
                DB_API.Command = Nothing
                ' sys.triggers lists the triggers of the connected database only, so the check
                ' applies to that database.
                DB_API.SQL = "select * from sys.triggers"

                DB_API.InitializeCommand_SQLscript()
                DB_API.Command.CommandTimeout = DB_timeout

                DB_API.FillDataSet(DataS, "trigger_list")
                ' The API object is disposed right after the fill, because the checks below work
                ' only on the DataSet already loaded into memory.
                DB_API.Dispose()

                Dim text As String
                '****************************************************************************************
                For Each rowTrigger As DataRow In DataS.Tables(0).Rows
                    text = mod_convert_data_DB_To_APP_Get_TEXT(rowTrigger("name"))

                    ' The comparison uses the exact name, so a trigger with a different name or
                    ' spelling leaves its flag False.
                    If text = "sys_owner_bckp" Then
                        triggERState_sys_owner_bckp = True
                        Exit For
                    End If

                Next
                '****************************************************************************************
                For Each rowTrigger As DataRow In DataS.Tables(0).Rows
                    text = mod_convert_data_DB_To_APP_Get_TEXT(rowTrigger("name"))

                    If text = "sys_certificates_s" Then
                        triggERState_sys_certificates_s = True
                        Exit For
                    End If

                Next
                '****************************************************************************************
                For Each rowTrigger As DataRow In DataS.Tables(0).Rows
                    text = mod_convert_data_DB_To_APP_Get_TEXT(rowTrigger("name"))

                    If text = "sys_certificates_z" Then
                        triggERState_sys_certificates_z = True
                        Exit For
                    End If

                Next
                '****************************************************************************************
                For Each rowTrigger As DataRow In DataS.Tables(0).Rows
                    text = mod_convert_data_DB_To_APP_Get_TEXT(rowTrigger("name"))

                    If text = "sys_assembly_files_s" Then
                        triggERState_sys_assembly_files_s = True
                        Exit For
                    End If

                Next
                '****************************************************************************************
                For Each rowTrigger As DataRow In DataS.Tables(0).Rows
                    text = mod_convert_data_DB_To_APP_Get_TEXT(rowTrigger("name"))

                    If text = "sys_assembly_files_z" Then
                        triggERState_sys_assembly_files_z = True
                        Exit For
                    End If

                Next
                '****************************************************************************************

                If triggERState_sys_owner_bckp = False _
                    Or triggERState_sys_certificates_s = False _
                    Or triggERState_sys_certificates_z = False _
                    Or triggERState_sys_assembly_files_s = False _
                    Or triggERState_sys_assembly_files_z = False Then Return False


                ' True is returned only when all five names were found. A single missing one
                ' returns False in the check above.
                Return (True)

            Catch ex As Exception
                Throw New Exception(ex.Message, ex.InnerException)
            End Try

        Catch ex As Exception
            Return (False)
        End Try

    End Function

    ''' <summary>
    ''' Returns True if test database can be found in the selected DB connection string
    ''' </summary>
    Public Function DBase_Get_SYS_TEST_DATABASE() As Boolean
        '-----------------------------------------------------------------------------------
        Try
            Dim DBase_TEST_OK As Boolean = False
            ' Starts at -1 and is replaced only when the procedure returns a non-null output
            ' value.
            Dim Retval As Integer = -1

            'Getting records=========================================================================
            Dim DB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DB_API.Command = Nothing
            DB_API.SQL = "System_TEST_DATABASE"

            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout

            ' @RetIznos is an output parameter that starts as DBNull. The probe succeeds only if
            ' System_TEST_DATABASE writes a value into it.
            DB_API.AddParameter_Output("@RetIznos", SqlDbType.Int, 12, DBNull.Value)
            '............................................................
            DB_API.ExecuteStoredProcedure()
            ' Success depends only on whether the output is non-null, not on the number it holds.
            ' For example, an output of 0 still returns True.
            If DB_API.Command.Parameters("@RetIznos").Value IsNot DBNull.Value Then
                ' The value goes through Double before Integer, so CInt applies VB rounding (to
                ' the nearest even number on .5). A value that cannot be converted throws and ends
                ' in the False path.
                Retval = CInt(CDbl(DB_API.Command.Parameters("@RetIznos").Value))
                DBase_TEST_OK = True
            Else
                DBase_TEST_OK = False
            End If

            DB_API.Dispose()

            Return DBase_TEST_OK

        Catch ex As Exception
            ' Any failure, such as an unreachable server, a missing procedure or a conversion
            ' error, is reported as False instead of an exception.
            Return False
        End Try

    End Function

    '==========================================================================================
    Public Function DBase_Get_SYS_DATABASE_LIST() As DataTable
        '==========================================================================================
        ' - vraca list all databases
        Try
            '---------------------------------------------------------------------------------------------
            Dim DB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DataS As New DataSet()
            DB_API.Command = Nothing
            DB_API.SQL = "SELECT * FROM sys.databases"

            DB_API.InitializeCommand_SQLscript()
            DB_API.Command.CommandTimeout = DB_timeout

            DB_API.FillDataSet(DataS, "dbase_list")

            Dim dTable_DABASES As DataTable = DataS.Tables(0)
            Dim Dtable_BusinessYEARS As New DataTable
            Dtable_BusinessYEARS.Columns.Add("DbaseName", Type.GetType("System.String"))
            Dtable_BusinessYEARS.Columns.Add("DbaseYear", Type.GetType("System.Int32"))

            '**************************************************************************
            Dim i As Integer
            Dim total_rows As Integer = dTable_DABASES.Rows.Count
            Dim DBname As String = ""
            Dim str_DBnameYear As String = ""
            For i = 0 To total_rows - 1 Step 1
                ' There is no per-row Try here, unlike DBase_Get_SYS_All_DataBases_List. A
                ' prefixed database with a non-numeric suffix makes the whole call throw.
                DBname = mod_convert_data_DB_To_APP_Get_TEXT(dTable_DABASES.Rows(i)("name"))

                If (DBname.StartsWith(mod_DATABASE_YEAR_CURRENT.DBNamePrefix)) Then
                    str_DBnameYear = DBname.Substring(mod_DATABASE_YEAR_CURRENT.DBNamePrefix.Length, _
                                     DBname.Length - mod_DATABASE_YEAR_CURRENT.DBNamePrefix.Length)
                    Dtable_BusinessYEARS.Rows.Add(DBname, str_DBnameYear)
                End If

            Next i
            '*********************************************************************************

            DB_API.Dispose()

            ' Rows keep the order in which the server returned them. Use
            ' DBase_Get_SYS_All_DataBases_List when the list must be sorted by DbaseYear.
            Return (Dtable_BusinessYEARS)

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
    '==========================================================================================
    Public Function DBase_Get_SYS_KATEGORIJE_SIROVINA() As DataTable
        '==========================================================================================
        Try
            '---------------------------------------------------------------------------------------------
            Dim DB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DataS As New DataSet()
            DB_API.Command = Nothing
            DB_API.SQL = "System_Get_SYS_SIROVINE_KATEGORIJE"

            ' The four lookup methods here differ only in the procedure name and the DataSet table
            ' name; each returns the procedure's first result set.
            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout

            DB_API.FillDataSet(DataS, "sys_kat_sirovina")
            DB_API.Dispose()

            ' If the procedure returns no result set, Tables(0) throws, and the error is rethrown
            ' to the caller.
            Return (DataS.Tables(0))

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
    '==========================================================================================
    Public Function DBase_Get_SYS_PICE_KATEGORIJE() As DataTable
        '==========================================================================================
        Try
            '---------------------------------------------------------------------------------------------
            Dim DB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DataS As New DataSet()
            DB_API.Command = Nothing
            DB_API.SQL = "System_Get_SYS_PICE_KATEGORIJE"

            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout

            DB_API.FillDataSet(DataS, "sys_pice_kategorije")
            DB_API.Dispose()

            Return (DataS.Tables(0))

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
    '==========================================================================================
    Public Function DBase_Get_SYS_ARTIKLI_KATEGORIJE() As DataTable
        '==========================================================================================
        Try
            '---------------------------------------------------------------------------------------------
            Dim DB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DataS As New DataSet()
            DB_API.Command = Nothing
            DB_API.SQL = "System_Get_SYS_ARTIKLI_KATEGORIJE"

            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout

            DB_API.FillDataSet(DataS, "sys_artikli_kategorije")
            DB_API.Dispose()

            Return (DataS.Tables(0))

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
    '==========================================================================================
    Public Function DBase_Get_SYS_JMJ() As DataTable
        '==========================================================================================
        Try
            '---------------------------------------------------------------------------------------------
            Dim DB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DataS As New DataSet()
            DB_API.Command = Nothing
            DB_API.SQL = "System_Get_SYS_JMJ"

            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout

            DB_API.FillDataSet(DataS, "sys_jmj")
            DB_API.Dispose()

            Return (DataS.Tables(0))

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
    ''' <summary>
    ''' Returns the list DataTable defaults POS terminal printers
    ''' </summary>
    Public Function DBase_Get_SYS_PRINTERI() As cls_osn__LIST
        '-----------------------------------------------------------------------------------
        ' vraca podatke za defaultne printere instalirane u systemu ----------------------
        Try
            'Getting records=========================================================================
            Dim DB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DataS As New DataSet()
            DB_API.Command = Nothing
            DB_API.SQL = "System_Get_PRINTERI"

            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout

            DB_API.FillDataSet(DataS, "sys_printeri")

            ' to cls_osn__LIST
            Dim cls_LIST As New cls_osn__LIST
            ' The wrapper holds the procedure's own table, not a copy, so the column added next
            ' becomes part of the returned data.
            cls_LIST.Lista_DTable = DataS.Tables(0)

            '-----------------------------------------------------------------------
            ' dodaje kolonu za TEXT description
            cls_LIST.Lista_DTable.Columns.Add("sypr_description", Type.GetType("System.String"))
            '-----------------------------------------------------------------------
            ' loop
            Dim i As Integer
            Dim DescrTEXT As String = ""
            Dim total_rows As Integer = cls_LIST.Lista_DTable.Rows.Count
            For i = 0 To total_rows - 1 Step 1
                ' The printer name is read here, but the description built below is made only from
                ' the five control strings.
                DescrTEXT = mod_convert_data_DB_To_APP_Get_TEXT(cls_LIST.Lista_DTable.Rows(i)("sypr_name"))
                Dim NrCopy As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(cls_LIST.Lista_DTable.Rows(i)("sypr_N"))
                Dim NrCopyB1 As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(cls_LIST.Lista_DTable.Rows(i)("sypr_B1"))
                Dim NrCopyB2 As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(cls_LIST.Lista_DTable.Rows(i)("sypr_B2"))
                Dim Normal As String = mod_convert_data_DB_To_APP_Get_TEXT(cls_LIST.Lista_DTable.Rows(i)("sypr_cntr_text_normal"))
                Dim Bold1 As String = mod_convert_data_DB_To_APP_Get_TEXT(cls_LIST.Lista_DTable.Rows(i)("sypr_cntr_text_bold_1"))
                Dim Bold2 As String = mod_convert_data_DB_To_APP_Get_TEXT(cls_LIST.Lista_DTable.Rows(i)("sypr_cntr_text_bold_2"))
                Dim CashD As String = mod_convert_data_DB_To_APP_Get_TEXT(cls_LIST.Lista_DTable.Rows(i)("sypr_cntr_ladica"))
                Dim Cutt As String = mod_convert_data_DB_To_APP_Get_TEXT(cls_LIST.Lista_DTable.Rows(i)("sypr_cntr_rezac"))
                Dim tmp_full_text As String = ""
                ' Each non-empty control string adds one labelled line, in a fixed order: normal,
                ' bold 1, bold 2, cash drawer, cutter.
                If (Normal <> "") Then
                    tmp_full_text = tmp_full_text + "TEXT NORMAL: " + Normal + vbNewLine
                End If
                If (Bold1 <> "") Then
                    tmp_full_text = tmp_full_text + "TEXT BOLD 1: " + Bold1 + vbNewLine
                End If
                If (Bold2 <> "") Then
                    tmp_full_text = tmp_full_text + "TEXT BOLD 2: " + Bold2 + vbNewLine
                End If
                If (CashD <> "") Then
                    tmp_full_text = tmp_full_text + "CASH DRAWER: " + CashD + vbNewLine
                End If
                If (Cutt <> "") Then
                    tmp_full_text = tmp_full_text + "CUTTER: " + Cutt + vbNewLine
                End If
                ' For example, with Normal "A" and Cutt "B" and the rest empty, the description is
                ' "TEXT NORMAL: A" and "CUTTER: B", each followed by a new line. With all five
                ' empty it is an empty string.
                cls_LIST.Lista_DTable.Rows(i)("sypr_description") = tmp_full_text
            Next

            ' The view is assigned after the descriptions are filled, so it shows the completed
            ' sypr_description column.
            cls_LIST.Lista_DView = cls_LIST.Lista_DTable.DefaultView

            DB_API.Dispose()

            Return cls_LIST

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
    ''' <summary>
    ''' Returns info class for server version 
    ''' </summary>
    Public Function DBase_Get_SYS_VERSION() As cls_ser_VERSION_Info
        '-----------------------------------------------------------------------------------
        Try
            'Getting records=========================================================================
            Dim DB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DataS As New DataSet()
            DB_API.Command = Nothing
            DB_API.SQL = "System_Get_SYS_VERSION"

            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout

            DB_API.FillDataSet(DataS, "sys_version")

            ' Only the first row is read. An empty result makes Rows(0) throw, and that is
            ' rethrown as a plain Exception.
            Dim cls_OBJ As cls_ser_VERSION_Info = New cls_ser_VERSION_Info( _
                                mod_convert_data_DB_To_APP_Get_INTEGER(DataS.Tables(0).Rows(0)("syvs_nr_1")), _
                                mod_convert_data_DB_To_APP_Get_INTEGER(DataS.Tables(0).Rows(0)("syvs_nr_2")), _
                                mod_convert_data_DB_To_APP_Get_INTEGER(DataS.Tables(0).Rows(0)("syvs_nr_3")))

            DB_API.Dispose()

            Return cls_OBJ

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
    ''' <summary>
    ''' Updates and Returns the Number of Updated Records in DB
    ''' </summary>
    Public Function DBase_Update_SYS_VERSION(ByVal inObj As cls_ser_VERSION_Info) As Integer
        '-----------------------------------------------------------------------------------
        Try

            'Updating records=========================================================================
            Dim DB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DB_API.Command = Nothing
            DB_API.SQL = "System_Update_SYS_VERSION"

            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout

            ' The three version parts go to the procedure as Int parameters through the shared
            ' APP-to-DB converter, matching the three syvs_nr columns read by
            ' DBase_Get_SYS_VERSION.
            DB_API.AddParameter("@syvs_nr_1", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.version_number_1))
            DB_API.AddParameter("@syvs_nr_2", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.version_number_2))
            DB_API.AddParameter("@syvs_nr_3", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.version_number_3))
            '............................................................
            Dim retVal0 As Integer
            ' The returned count is whatever ExecuteStoredProcedure reports for this procedure
            ' call.
            retVal0 = DB_API.ExecuteStoredProcedure()
            DB_API.Dispose()

            Return retVal0

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
    ''' <summary>
    ''' Returns the list DBase_Get_ARTIKLI_LISTA (catalogue of items)
    ''' </summary>
    Public Function DBase_Get_ARTIKLI_LISTA(ByVal in_Obj As cls_osn_ARTIKAL_List) As cls_osn_ARTIKAL_List
        '==========================================================================================
        Try
            '---------------------------------------------------------------------------------------------
            Dim DB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DataS As New DataSet()
            DB_API.Command = Nothing
            DB_API.SQL = "Osnovno_Get_ARTIKLI"

            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout

            ' A value of -1 in any query field means no filter, so that parameter is left off the
            ' call entirely. Several fields may be set together, for example a group plus a start
            ' and end code range.
            If (in_Obj.Query_GRUPA_ID <> -1) Then
                DB_API.AddParameter("@ar_grupa_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(in_Obj.Query_GRUPA_ID))
            End If
            If (in_Obj.Query_SIFRA <> -1) Then
                DB_API.AddParameter("@ar_sifra", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(in_Obj.Query_SIFRA))
            End If
            If (in_Obj.Query_ID <> -1) Then
                DB_API.AddParameter("@ar_id_pk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(in_Obj.Query_ID))
            End If
            If (in_Obj.Query_POCETNA_SIFRA <> -1) Then
                DB_API.AddParameter("@Sifra_Pocetna", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(in_Obj.Query_POCETNA_SIFRA))
            End If
            If (in_Obj.Query_ZAVRSNA_SIFRA <> -1) Then
                DB_API.AddParameter("@Sifra_Zavrsna", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(in_Obj.Query_ZAVRSNA_SIFRA))
            End If
            ' Query_IS_ACTIVE selects the filter: 1 sends @ar_is_active_DA = True, 2 sends
            ' @ar_is_active_NE = True, and any other value sends neither flag.
            If (in_Obj.Query_IS_ACTIVE = 1) Then
                DB_API.AddParameter("@ar_is_active_DA", SqlDbType.Bit, 1, True)
            ElseIf (in_Obj.Query_IS_ACTIVE = 2) Then
                DB_API.AddParameter("@ar_is_active_NE", SqlDbType.Bit, 1, True)
            End If
            DB_API.FillDataSet(DataS, "artikli_list")

            '3 poseban string column za Type 

            DataS.Tables(0).Columns.Add("ar_type_string", 
                                        Type.GetType("System.String"))

            For Each row As DataRow In DataS.Tables(0).Rows

                ' The numeric ar_type is mapped to display text: 0 gives str_ROBA, 1 gives
                ' str_USLUGA, and any other value leaves the new column as DBNull.
                Select Case mod_convert_data_DB_To_APP_Get_INTEGER(row("ar_type"))
                    Case 0
                        row("ar_type_string") = str_ROBA
                    Case 1
                        row("ar_type_string") = str_USLUGA
                    Case Else
                        row("ar_type_string") = DBNull.Value
                End Select
            Next

            ' The wrapper is built from the whole DataSet after the ar_type_string column is
            ' filled, so the text column is part of the list it holds.
            Dim cls_OBJ As New cls_osn_ARTIKAL_List(DataS)
            ' The caller's query, sort and filter settings are copied onto the new list, so the
            ' result carries the same criteria that produced it and can be refreshed or displayed
            ' the same way.
            cls_OBJ.Query_GRUPA_ID = in_Obj.Query_GRUPA_ID
            cls_OBJ.Query_POCETNA_SIFRA = in_Obj.Query_POCETNA_SIFRA
            cls_OBJ.Query_ZAVRSNA_SIFRA = in_Obj.Query_ZAVRSNA_SIFRA
            cls_OBJ.Query_ID = in_Obj.Query_ID
            cls_OBJ.Query_SIFRA = in_Obj.Query_SIFRA
            cls_OBJ.Query_IS_ACTIVE = in_Obj.Query_IS_ACTIVE

            cls_OBJ.SortBy_Index = in_Obj.SortBy_Index
            cls_OBJ.SortBy_Description = in_Obj.SortBy_Description

            cls_OBJ.Filter_Main_Index = in_Obj.Filter_Main_Index
            cls_OBJ.Filter_Main_Description = in_Obj.Filter_Main_Description
            cls_OBJ.Filter_Search_Text = in_Obj.Filter_Search_Text

            ' Disposal comes after the DataSet has been handed to the wrapper, which works from
            ' the data already loaded in memory.
            DB_API.Dispose()

            Return (cls_OBJ)

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function


End Class
