' Loads management reports on orders and consumption by calling stored procedures and packing the
' returned tables into result objects. Every method follows the same sequence: create a new
' cls_db_DATABASE_API on the configured connection string, name the procedure, initialize its
' command, apply DB_timeout, add parameters, fill a DataSet, copy tables into a result object and
' dispose the API. Optional filters are sent only when they differ from a sentinel: -1 for ids, or
' an empty string for action names. When a filter is omitted, the procedure's own default for that
' parameter applies. Any failure is rethrown as a plain Exception.
Imports System.Data.SqlClient

Partial Public Class cls_db_DATABASE

#Region "MANAGEMENT - NARUCIVANJA"

    ''' <summary>
    ''' Loads one order by its primary key. It returns Nothing when the first result table is empty.
    ''' Otherwise header fields come from row 0 of Tables(0), and the order's article lines come
    ''' from Tables(1).
    ''' </summary>
    Public Function DBase_Management_Get_NARUDZBA_BY_ID(ByVal ID As Integer) As cls_man_NARUDZBA_Full
        Try
            Dim New_API As cls_db_DATABASE_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DS_Result As New DataSet
            New_API.Command = Nothing
            New_API.SQL = "Management_Get_NARUDZBA_BY_ID"
            New_API.InitializeCommand()
            ' The timeout must be set after InitializeCommand. Command was set to Nothing just
            ' above, so this step depends on the command that InitializeCommand prepares.
            New_API.Command.CommandTimeout = DB_timeout
            New_API.AddParameter("@nz_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(ID))
            New_API.FillDataSet(DS_Result, "narudzbe_list")

            Dim ResObj As cls_man_NARUDZBA_Full = Nothing

            ' Only the first table's row count is checked. When a header row exists, the procedure
            ' must also return a second table, or the Tables(1) read below fails and ends in the
            ' Catch.
            If (DS_Result.Tables(0).Rows.Count <> 0) Then
                ResObj = New cls_man_NARUDZBA_Full

                ' All header values come from row 0 only, so any further rows in the first table
                ' are ignored.
                ResObj.ID = mod_convert_data_DB_To_APP_Get_INTEGER(DS_Result.Tables(0).Rows(0)("nz_id_pk"))
                ResObj.str_ACTION_TYPE = mod_convert_data_DB_To_APP_Get_TEXT(DS_Result.Tables(0).Rows(0)("nz_action_type"))
                ResObj.Broj_Total = mod_convert_data_DB_To_APP_Get_INTEGER(DS_Result.Tables(0).Rows(0)("nz_broj_full"))
                ResObj.Broj_Dnevni = mod_convert_data_DB_To_APP_Get_INTEGER(DS_Result.Tables(0).Rows(0)("nz_broj_dnevni"))

                ResObj.Vrijeme = mod_convert_data_DB_To_APP_Get_DATE(DS_Result.Tables(0).Rows(0)("nz_vrijeme"))
                ResObj.Nadnevak = mod_convert_data_DB_To_APP_Get_DATE(DS_Result.Tables(0).Rows(0)("nz_dan"))

                ResObj.Konobar_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DS_Result.Tables(0).Rows(0)("nz_konobar_id_fk"))
                ResObj.Konobar_Name = mod_convert_data_DB_To_APP_Get_TEXT(DS_Result.Tables(0).Rows(0)("kn_name"))
                ResObj.Konobar_Oznaka = mod_convert_data_DB_To_APP_Get_TEXT(DS_Result.Tables(0).Rows(0)("kn_oznaka"))
                ResObj.Kasa_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DS_Result.Tables(0).Rows(0)("nz_kasa_id_fk"))
                ResObj.Kasa_Name = mod_convert_data_DB_To_APP_Get_TEXT(DS_Result.Tables(0).Rows(0)("ks_name"))
                ResObj.Stol_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DS_Result.Tables(0).Rows(0)("nz_stol_id_fk"))
                ' The table number is read from the st_name column and converted to an integer,
                ' while the table's text name comes from st_description.
                ResObj.Stol_Number = mod_convert_data_DB_To_APP_Get_INTEGER(DS_Result.Tables(0).Rows(0)("st_name"))
                ResObj.Stol_Name = mod_convert_data_DB_To_APP_Get_TEXT(DS_Result.Tables(0).Rows(0)("st_description"))

                ' The three amounts come from separate columns and are each converted to Double.
                ' No total is computed here.
                ResObj.Total_Bez_Popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(DS_Result.Tables(0).Rows(0)("nz_iznos_bez_popusta"))
                ResObj.Total_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(DS_Result.Tables(0).Rows(0)("nz_iznos"))
                ResObj.Total_Popust = mod_convert_data_DB_To_APP_Get_DOUBLE(DS_Result.Tables(0).Rows(0)("nz_popust"))

                ' The whole second result table is handed over as-is, without copying or
                ' filtering.
                ResObj.ArticleDTable_Full = DS_Result.Tables(1)
            End If

            New_API.Dispose()
            Return ResObj
        Catch ex As Exception
            ' A new Exception is built from the message and the original's InnerException. The
            ' original exception object, its type and its stack trace are not kept, so callers see
            ' only a generic Exception.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Lists articles sold in a date range, narrowed by optional action, category, group, waiter,
    ''' table and till filters. The query object is kept on the result so the caller knows which
    ''' filters produced the table.
    ''' </summary>
    Public Function DBase_Management_Get_NARUDZBE_UTROSAK_ARTIKLA(ByVal InObj As cls_man_NARUDZBA_Utrosak_Artikala_Query) As cls_man_NARUDZBA_Utrosak_Artikala
        Try
            Dim New_API As cls_db_DATABASE_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DS_Result As New DataSet
            New_API.Command = Nothing
            New_API.SQL = "Management_Get_NARUDZBE_PRODANI_ARTIKLI"
            New_API.InitializeCommand()
            New_API.Command.CommandTimeout = DB_timeout
            ' Both ends of the date range are always sent. Only the filters below are optional.
            New_API.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.var_UseTime_Start))
            New_API.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.var_UseTime_end))
            ' Each filter is added only when it is set. For example, var_UseKonobar_ID = 5 sends
            ' @KonobarID = 5, while -1 leaves @KonobarID out of the call entirely. An empty action
            ' name likewise leaves out @Action_Type.
            If (InObj.var_Akcija_Name <> "") Then New_API.AddParameter("@Action_Type", SqlDbType.NVarChar, 15, mod_convert_data_APP_To_DB_Get_TEXT(InObj.var_Akcija_Name))
            If (InObj.var_Artikal_Kategorija_ID <> -1) Then New_API.AddParameter("@Artikal_Kategorija_ID", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.var_Artikal_Kategorija_ID))
            If (InObj.var_Artikal_Grupa_ID <> -1) Then New_API.AddParameter("@Artikal_Grupa_ID", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.var_Artikal_Grupa_ID))
            If (InObj.var_UseKonobar_ID <> -1) Then New_API.AddParameter("@KonobarID", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.var_UseKonobar_ID))
            If (InObj.var_UseStol_ID <> -1) Then New_API.AddParameter("@StolID", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.var_UseStol_ID))
            If (InObj.var_UseKasa_ID <> -1) Then New_API.AddParameter("@KasaID", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.var_UseKasa_ID))
            New_API.FillDataSet(DS_Result, "res_list")
            Dim ResObj As New cls_man_NARUDZBA_Utrosak_Artikala
            ResObj.QueryObj = InObj
            ResObj.Result_DTable_FULL = DS_Result.Tables(0)
            ' DefaultView is a view over the same DataTable. Sorting or filtering the view does
            ' not copy or remove rows from Result_DTable_FULL.
            ResObj.Result_DView_FULL = ResObj.Result_DTable_FULL.DefaultView
            New_API.Dispose()
            Return ResObj
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Calls the same procedure as the article listing but passes only the date range, so no
    ''' optional filter parameter is sent. The range is stored on the result alongside the first
    ''' returned table.
    ''' </summary>
    Public Function DBase_Management_Get_NARUDZBE_UTROSAK_ARTIKLA_RAZLIKA(ByVal In_StartDate As Date, ByVal In_EndDate As Date) As cls_man_NARUDZBA_Utrosak_Artikala_Razlika
        Try
            Dim New_API As cls_db_DATABASE_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DS_Result As New DataSet
            New_API.Command = Nothing
            New_API.SQL = "Management_Get_NARUDZBE_PRODANI_ARTIKLI"
            New_API.InitializeCommand()
            New_API.Command.CommandTimeout = DB_timeout
            New_API.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(In_StartDate))
            New_API.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(In_EndDate))
            New_API.FillDataSet(DS_Result, "res_list")
            Dim ResObj As New cls_man_NARUDZBA_Utrosak_Artikala_Razlika
            ResObj.var_UseTime_Start = In_StartDate
            ResObj.var_UseTime_end = In_EndDate
            ResObj.Result_DTable_Utrosak_NARUDZBE = DS_Result.Tables(0)
            New_API.Dispose()
            Return ResObj
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Makes the same call as the method above with the same parameters. It differs only in the
    ''' result type it fills.
    ''' </summary>
    Public Function DBase_Management_Get_NARUDZBE_UTROSAK_ARTIKLA_RAZLIKA_FULL(ByVal In_StartDate As Date, ByVal In_EndDate As Date) As cls_man_NARUDZBA_Utrosak_Artikala_Razlika_Full
        Try
            Dim New_API As cls_db_DATABASE_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DS_Result As New DataSet
            New_API.Command = Nothing
            New_API.SQL = "Management_Get_NARUDZBE_PRODANI_ARTIKLI"
            New_API.InitializeCommand()
            New_API.Command.CommandTimeout = DB_timeout
            New_API.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(In_StartDate))
            New_API.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(In_EndDate))
            New_API.FillDataSet(DS_Result, "res_list")
            Dim ResObj As New cls_man_NARUDZBA_Utrosak_Artikala_Razlika_Full
            ResObj.var_UseTime_Start = In_StartDate
            ResObj.var_UseTime_end = In_EndDate
            ' Only the first result table is kept, and any further tables in DS_Result are
            ' dropped.
            ResObj.Result_DTable_Utrosak_NARUDZBE = DS_Result.Tables(0)
            New_API.Dispose()
            Return ResObj
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


    ''' <summary>
    ''' Lists raw-material consumption in a date range. It follows the same optional-filter rule as
    ''' the article listing, but with raw-material category and group ids in place of the article
    ''' ones.
    ''' </summary>
    Public Function DBase_Management_Get_NARUDZBE_UTROSAK_SIROVINA(ByVal InObj As cls_man_NARUDZBA_Utrosak_Sirovina_Query) As cls_man_NARUDZBA_Utrosak_Sirovina
        Try
            Dim New_API As cls_db_DATABASE_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DS_Result As New DataSet
            New_API.Command = Nothing
            New_API.SQL = "Management_Get_NARUDZBE_UTROSAK_SIROVINE"
            New_API.InitializeCommand()
            New_API.Command.CommandTimeout = DB_timeout
            New_API.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.var_UseTime_Start))
            New_API.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.var_UseTime_end))
            ' The action name is sent as NVarChar with size 15.
            If (InObj.var_Akcija_Name <> "") Then New_API.AddParameter("@Action_Type", SqlDbType.NVarChar, 15, mod_convert_data_APP_To_DB_Get_TEXT(InObj.var_Akcija_Name))
            If (InObj.var_Sirovina_Kategorija_ID <> -1) Then New_API.AddParameter("@Sirovina_Kategorija_ID", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.var_Sirovina_Kategorija_ID))
            If (InObj.var_Sirovina_Grupa_ID <> -1) Then New_API.AddParameter("@Sirovina_Grupa_ID", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.var_Sirovina_Grupa_ID))
            If (InObj.var_UseKonobar_ID <> -1) Then New_API.AddParameter("@KonobarID", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.var_UseKonobar_ID))
            If (InObj.var_UseStol_ID <> -1) Then New_API.AddParameter("@StolID", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.var_UseStol_ID))
            If (InObj.var_UseKasa_ID <> -1) Then New_API.AddParameter("@KasaID", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.var_UseKasa_ID))
            New_API.FillDataSet(DS_Result, "res_list")
            Dim ResObj As New cls_man_NARUDZBA_Utrosak_Sirovina
            ResObj.QueryObj = InObj
            ResObj.Result_DTable = DS_Result.Tables(0)
            ResObj.Result_DView = ResObj.Result_DTable.DefaultView
            New_API.Dispose()
            Return ResObj
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Fills and returns the same object it receives, so the caller's instance is changed in place.
    ''' Only its date range is read as input.
    ''' </summary>
    Public Function DBase_Management_Get_NARUDZBE_UTROSAK_SIROVINA_NARUDZBE_RACUNI(ByVal InObj As cls_man_NARUDZBA_Utrosak_Sirovina_Racuni_Razlika) As cls_man_NARUDZBA_Utrosak_Sirovina_Racuni_Razlika
        Try
            Dim New_API As cls_db_DATABASE_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DS_Result As New DataSet
            New_API.Command = Nothing
            New_API.SQL = "Management_Get_NARUDZBE_UTROSAK_SIROVINE_NARUDZBE_RACUNI"
            New_API.InitializeCommand()
            New_API.Command.CommandTimeout = DB_timeout
            New_API.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.var_UseTime_Start))
            New_API.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.var_UseTime_end))
            New_API.FillDataSet(DS_Result, "res_list")

            ' The order of these steps must stay. Both source tables must be assigned before
            ' FILL_RESULT runs, and Result_DTable_FULL is read for the view only after FILL_RESULT
            ' has run.
            With InObj
                .Result_DTable_NARUDZBE = DS_Result.Tables(0)
                ' The procedure must return at least two tables. The first goes to
                ' Result_DTable_NARUDZBE and the second to Result_DTable_RACUNI.
                .Result_DTable_RACUNI = DS_Result.Tables(1)
                .FILL_RESULT()
                .Result_DView_FULL = .Result_DTable_FULL.DefaultView
            End With

            New_API.Dispose()
            Return InObj
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Loads consumption header rows for a date range, with optional waiter, table, company,
    ''' orderer and till filters and an open/closed status filter.
    ''' </summary>
    Public Function DBase_Management_Get_KONZUMACIJA_ZAGLAVLJE(ByVal inQuery As cls_man_KONZUMACIJA_Query) As cls_man_KONZUMACIJA_List
        Try
            Dim New_API As cls_db_DATABASE_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DS_Result As New DataSet
            New_API.Command = Nothing
            New_API.SQL = "Management_Get_KONZUMACIJA_ZAGLAVLJE"
            New_API.InitializeCommand()
            New_API.Command.CommandTimeout = DB_timeout
            New_API.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inQuery.var_UseTime_Start))
            New_API.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inQuery.var_UseTime_End))
            ' The id filters here use size 12, while the other methods use size 10 for the same
            ' waiter, table and till ids.
            If (inQuery.var_UseKonobar_ID <> -1) Then New_API.AddParameter("@KonobarID", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inQuery.var_UseKonobar_ID))
            If (inQuery.var_UseStol_ID <> -1) Then New_API.AddParameter("@StolID", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inQuery.var_UseStol_ID))
            If (inQuery.var_UseTvrtka_ID <> -1) Then New_API.AddParameter("@tvrtka_id", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inQuery.var_UseTvrtka_ID))
            If (inQuery.var_UseNarucitelj_ID <> -1) Then New_API.AddParameter("@NaruciteljID", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inQuery.var_UseNarucitelj_ID))
            If (inQuery.var_UseKasa_ID <> -1) Then New_API.AddParameter("@KasaID", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inQuery.var_UseKasa_ID))
            ' var_Filter_Index selects the status filter. A value of 1 sends @filter_open = True,
            ' and 2 sends @filter_closed = True. Any other value, such as 0, sends neither
            ' parameter.
            If (inQuery.var_Filter_Index = 1) Then
                New_API.AddParameter("@filter_open", SqlDbType.Bit, 1, True)
            ElseIf (inQuery.var_Filter_Index = 2) Then
                New_API.AddParameter("@filter_closed", SqlDbType.Bit, 1, True)
            End If
            New_API.FillDataSet(DS_Result, "konzumacije_list")
            Dim UsideObj As New cls_man_KONZUMACIJA_List
            UsideObj.QueryObj = inQuery
            UsideObj.Konzumacije_DTable = DS_Result.Tables(0)
            UsideObj.Konzumacije_DView = UsideObj.Konzumacije_DTable.DefaultView
            ' Totals are recalculated only after the table and view are assigned, so the
            ' recalculation works on this query's rows.
            UsideObj.Recalculate_Total_Values()
            ' The API is disposed only on the success path, after the result object has taken the
            ' tables it needs.
            New_API.Dispose()
            Return UsideObj
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

#End Region

End Class
