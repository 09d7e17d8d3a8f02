' Reads and writes stocktaking (inventura) records and external goods-receipt (primka) records for
' the partial cls_db_DATABASE class. Each method opens its own cls_db_DATABASE_API on
' DB_settings.v_CONNECTION_STRING, names a server routine through SQL, adds parameters and runs it
' with DB_timeout. Results come back as DataSets. The first table holds header fields, and for
' single documents the second table holds the item lines, which are attached to the returned
' object as a DataTable plus its DefaultView. Writes send all item lines together as one
' structured table parameter built from the object's view, and every method disposes DB_API on
' both the success and the error path.
Imports System.Data
Imports System.Data.SqlClient

Partial Public Class cls_db_DATABASE


#Region "SKLADISTE - inventura"

    Public Function DBase_Skladiste_Get_INVENTURA_INIT() As cls_sklad_INVENTURA_Item

        Dim DB_API As cls_db_DATABASE_API = Nothing

        Try


            Dim tmp_Inventura_itm As New cls_sklad_INVENTURA_Item
            Dim data_set As New DataSet

            Dim rtr_Broj As Integer

            DB_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            DB_API.Command = Nothing
            DB_API.SQL = "Skladiste_Get_INIT_INVENTURA"
            DB_API.InitializeCommand()
            ' CommandTimeout can only be set after InitializeCommand, because Command was just set
            ' to Nothing and touching it earlier would throw.
            DB_API.Command.CommandTimeout = DB_timeout

            ' The value of this output is used as Broj only when no header row comes back.
            DB_API.AddParameter_Output("@RetVal", SqlDbType.Int, 12, DBNull.Value)

            DB_API.FillDataSet(data_set, "inventura_info")

            ' The output parameter is read only after FillDataSet has run the command. A NULL
            ' result maps to -1, so Broj never holds DBNull.
            If DB_API.Command.Parameters("@RetVal").Value IsNot System.DBNull.Value Then
                rtr_Broj = CInt(DB_API.Command.Parameters("@RetVal").Value)
            Else
                rtr_Broj = -1
            End If

            ' An empty first table means there is no existing inventory record. For example, with
            ' @RetVal = 7 the result is ID -1, Broj 7, Nadnevak = now, an empty note, Proknjizeno
            ' False and Knjizenje True.
            If data_set.Tables(0).Rows.Count = 0 Then

                tmp_Inventura_itm.ID = -1
                tmp_Inventura_itm.Broj = rtr_Broj
                tmp_Inventura_itm.Nadnevak = Now
                tmp_Inventura_itm.Napomena = ""
                tmp_Inventura_itm.Proknjizeno = False
                tmp_Inventura_itm.Knjizenje = True

            Else

                ' Each raw cell, DBNull included, goes through the mod_convert_data_DB_To_APP
                ' helpers, and CInt or CBool then fixes the property type.
                tmp_Inventura_itm.ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(data_set.Tables(0).Rows(0).Item("in_id_pk")))
                tmp_Inventura_itm.Broj = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(data_set.Tables(0).Rows(0).Item("in_broj")))
                tmp_Inventura_itm.Nadnevak = mod_convert_data_DB_To_APP_Get_DATE(data_set.Tables(0).Rows(0).Item("in_nadnevak"))
                tmp_Inventura_itm.Napomena = mod_convert_data_DB_To_APP_Get_TEXT(data_set.Tables(0).Rows(0).Item("in_napomena"))
                tmp_Inventura_itm.Knjizenje = CBool(mod_convert_data_DB_To_APP_Get_BOOLEAN(data_set.Tables(0).Rows(0).Item("in_knjizenje")))
                tmp_Inventura_itm.Proknjizeno = CBool(mod_convert_data_DB_To_APP_Get_BOOLEAN(data_set.Tables(0).Rows(0).Item("in_proknjizeno")))

            End If


            ' Tables(1) is needed in both branches, so a result with only one table throws here
            ' and surfaces through the Catch. Recalculate_TOTAL runs last so that the totals see
            ' the attached view.
            tmp_Inventura_itm.SirovineList_DTable = data_set.Tables(1)
            tmp_Inventura_itm.SirovineList_DView = tmp_Inventura_itm.SirovineList_DTable.DefaultView
            tmp_Inventura_itm.Recalculate_TOTAL()


            ' There is no Finally block, so Dispose is called explicitly here on success and again
            ' in the Catch on failure.
            DB_API.Dispose()

            Return tmp_Inventura_itm

        Catch ex As Exception
            If DB_API IsNot Nothing Then DB_API.Dispose()
            ' The rethrow keeps the message and the inner exception but not the original
            ' exception's type or stack trace, so callers always receive a plain System.Exception.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Returns Nothing when no header row matches inventuraID, so callers must check the result.
    ''' Otherwise header fields come from the first row, items come from Tables(1), and the totals
    ''' are recomputed.
    ''' </summary>
    Public Function DBase_Skladiste_Get_INVENTURA_BY_ID(ByVal inventuraID As Integer) As cls_sklad_INVENTURA_Item

        Dim DB_API As cls_db_DATABASE_API = Nothing

        Try

            DB_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim local_ds As New DataSet
            Dim local_obj As cls_sklad_INVENTURA_Item = Nothing

            DB_API.Command = Nothing
            DB_API.SQL = "Skladiste_Get_INVENTURA_BY_ID"
            DB_API.InitializeCommand()
            DB_API.AddParameter("@in_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inventuraID))
            DB_API.Command.CommandTimeout = DB_timeout

            DB_API.FillDataSet(local_ds, "inventura_stavke")

            ' Tables(1) is touched only inside this branch, so a missing record does not need a
            ' second result table.
            If (local_ds.Tables(0).Rows.Count > 0) Then

                local_obj = New cls_sklad_INVENTURA_Item

                local_obj.ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(local_ds.Tables(0).Rows(0).Item("in_id_pk")))
                local_obj.Broj = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(local_ds.Tables(0).Rows(0).Item("in_broj")))
                local_obj.Nadnevak = mod_convert_data_DB_To_APP_Get_DATE(local_ds.Tables(0).Rows(0).Item("in_nadnevak"))
                local_obj.Knjizenje = CBool(mod_convert_data_DB_To_APP_Get_BOOLEAN(local_ds.Tables(0).Rows(0).Item("in_knjizenje")))
                local_obj.Proknjizeno = CBool(mod_convert_data_DB_To_APP_Get_BOOLEAN(local_ds.Tables(0).Rows(0).Item("in_proknjizeno")))
                local_obj.Napomena = mod_convert_data_DB_To_APP_Get_TEXT(local_ds.Tables(0).Rows(0).Item("in_napomena"))
                local_obj.SirovineList_DTable = local_ds.Tables(1)
                local_obj.SirovineList_DView = local_obj.SirovineList_DTable.DefaultView
                local_obj.Recalculate_TOTAL()

            End If

            DB_API.Dispose()

            Return local_obj

        Catch ex As Exception
            If DB_API IsNot Nothing Then DB_API.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try


    End Function


    ''' <summary>
    ''' Saves a new inventory together with all its item lines in one call. It returns the same
    ''' InObj instance with ID set to the new key, or to -1 when the key output comes back NULL.
    ''' </summary>
    Public Function DBase_Skladiste_Insert_INVENTURA_ALL(ByVal InObj As cls_sklad_INVENTURA_Item) As cls_sklad_INVENTURA_Item

        Dim DB_API As cls_db_DATABASE_API = Nothing

        Try

            DB_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            DB_API.Command = Nothing
            DB_API.SQL = "Skladiste_Insert_INVENTURA_ALL"
            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout

            DB_API.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 12, DBNull.Value)

            DB_API.AddParameter("@in_broj", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.Broj))
            DB_API.AddParameter("@in_nadnevak", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.Nadnevak))
            DB_API.AddParameter("@in_knjizenje", SqlDbType.Bit, 1, CBool(InObj.Knjizenje))
            DB_API.AddParameter("@in_proknjizeno", SqlDbType.Bit, 1, CBool(InObj.Proknjizeno))
            DB_API.AddParameter("@in_napomena", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(InObj.Napomena))
            ' Item lines travel as a single Structured (table-valued) parameter that
            ' mod_get_datatable_DB_INVENTURA builds from SirovineList_DView, the view rather than
            ' the table.
            DB_API.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_get_datatable_DB_INVENTURA(InObj.SirovineList_DView))

            InObj.ID = DB_API.ExecuteScalar

            ' The final ID comes from the @RetVal_ID output and replaces whatever ExecuteScalar
            ' returned. For example, an output of 42 gives InObj.ID = 42, while NULL gives -1.
            If DB_API.Command.Parameters("@RetVal_ID").Value IsNot System.DBNull.Value Then
                InObj.ID = CInt(DB_API.Command.Parameters("@RetVal_ID").Value)
            Else
                InObj.ID = -1
            End If

            DB_API.Dispose()

            Return InObj

        Catch ex As Exception
            If DB_API IsNot Nothing Then DB_API.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
    ''' <summary>
    ''' Rewrites an existing inventory, identified by InObj.ID, including its header fields and the
    ''' whole item table. It returns the scalar result of the call as an Integer and leaves InObj
    ''' unchanged.
    ''' </summary>
    Public Function DBase_Skladiste_Update_INVENTURA_ALL(ByVal InObj As cls_sklad_INVENTURA_Item) As Integer

        Dim DB_API As cls_db_DATABASE_API = Nothing

        Try

            DB_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            DB_API.Command = Nothing
            DB_API.SQL = "Skladiste_Update_INVENTURA_ALL"
            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout

            ' Uses the same parameter set as the insert plus the key. No output parameter is read
            ' here.
            DB_API.AddParameter("@in_id_pk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.ID))
            DB_API.AddParameter("@in_broj", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.Broj))
            DB_API.AddParameter("@in_nadnevak", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.Nadnevak))
            DB_API.AddParameter("@in_knjizenje", SqlDbType.Bit, 1, CBool(InObj.Knjizenje))
            DB_API.AddParameter("@in_proknjizeno", SqlDbType.Bit, 1, CBool(InObj.Proknjizeno))
            DB_API.AddParameter("@in_napomena", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(InObj.Napomena))
            DB_API.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_get_datatable_DB_INVENTURA(InObj.SirovineList_DView))

            Dim rtr_inventuraID As Integer = DB_API.ExecuteScalar

            DB_API.Dispose()

            Return rtr_inventuraID

        Catch ex As Exception
            If DB_API IsNot Nothing Then DB_API.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
    ''' <summary>
    ''' Deletes an inventory by key. It returns 1 whenever the call completes without an exception,
    ''' and the affected row count is not checked, so a nonexistent ID also yields 1.
    ''' </summary>
    Public Function DBase_Skladiste_Delete_INVENTURA_ALL(ByVal inventuraID As Integer) As Integer

        Dim DB_API As cls_db_DATABASE_API = Nothing

        Try

            DB_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            DB_API.Command = Nothing
            DB_API.SQL = "Skladiste_Delete_INVENTURA_ALL"
            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout

            DB_API.AddParameter("@in_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inventuraID))
            DB_API.ExecuteStoredProcedure()

            DB_API.Dispose()

            Return 1

        Catch ex As Exception
            If DB_API IsNot Nothing Then DB_API.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try


    End Function

    ''' <summary>
    ''' Returns all inventories as the first result table plus its DefaultView. An empty result
    ''' still yields a list object, holding an empty table.
    ''' </summary>
    Public Function DBase_Skladiste_Get_LISTA_INVENTURA() As cls_sklad_INVENTURA_List

        Dim DB_API As cls_db_DATABASE_API = Nothing

        Try

            DB_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim local_ds As New DataSet

            DB_API.Command = Nothing
            DB_API.SQL = "Skladiste_Get_INVENTURE_LIST"
            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout

            DB_API.FillDataSet(local_ds, "inventura_list")

            Dim local_obj As New cls_sklad_INVENTURA_List

            local_obj.InventuraList_DTable = local_ds.Tables(0)
            local_obj.InventuraList_DView = local_obj.InventuraList_DTable.DefaultView

            DB_API.Dispose()

            Return local_obj

        Catch ex As Exception
            If DB_API IsNot Nothing Then DB_API.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try


    End Function

    Public Function DBase_Skladiste_Set_INVENTURA_WRITE_MODE(ByVal InventuraID As Integer) As Integer

        Dim DB_API As cls_db_DATABASE_API = Nothing

        Try

            DB_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            DB_API.Command = Nothing
            DB_API.SQL = "Skladiste_Set_INVENTURA_WRITE_MODE"
            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout

            DB_API.AddParameter_Output("@RetVal", SqlDbType.Int, 12, DBNull.Value)

            ' InventuraID is passed as is, without the mod_convert_data_APP_To_DB helper that the
            ' other key parameters in this file go through.
            DB_API.AddParameter("@in_id_pk", SqlDbType.Int, 10, InventuraID)

            ' No result set is read here; the outcome arrives only through @RetVal after
            ' execution.
            DB_API.ExecuteStoredProcedure()

            Dim rtr_Val As Integer
            If DB_API.Command.Parameters("@RetVal").Value IsNot System.DBNull.Value Then
                rtr_Val = CInt(DB_API.Command.Parameters("@RetVal").Value)
            Else
                rtr_Val = -1
            End If

            DB_API.Dispose()

            Return rtr_Val

        Catch ex As Exception
            If DB_API IsNot Nothing Then DB_API.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

#End Region

#Region "SKLADISTE - primka EXT"

    ''' <summary>
    ''' Builds a filtered list of external goods receipts. Only criteria that are set are added as
    ''' parameters, so an unset criterion is simply not sent. The query object is stored on the
    ''' result, and the totals are recomputed over the view.
    ''' </summary>
    Public Function DBase_Skladiste_Get_LISTA_PRIMKI_EXTERNAL(ByVal in_QueryObj As cls_sklad_PRIMKA_EXT_Query) As cls_sklad_PRIMKA_EXT_List

        Dim DB_API As cls_db_DATABASE_API = Nothing

        Try

            DB_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim local_ds As New DataSet

            DB_API.Command = Nothing
            DB_API.SQL = "Skladiste_Get_PRIMKE_EXTERNAL_LIST"
            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout

            ' A Year of 1 means Query_Date_Start still holds the DateTime default, so no date
            ' range is sent. When it is set, start and end are always sent together, and
            ' Query_Date_End is sent as it stands.
            If in_QueryObj.Query_Date_Start.Year <> 1 Then

                DB_API.AddParameter("@pez_datum_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(in_QueryObj.Query_Date_Start))
                DB_API.AddParameter("@pez_datum_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(in_QueryObj.Query_Date_End))

            End If

            ' -1 marks the absence of an ID filter. For example, Query_ID 15 adds @pez_id_pk = 15,
            ' while -1 leaves the parameter out.
            If in_QueryObj.Query_ID <> -1 Then
                DB_API.AddParameter("@pez_id_pk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(in_QueryObj.Query_ID))
            End If

            ' An empty string means no filter for each text criterion below. In VB a Nothing
            ' string also compares equal to "", so Nothing is skipped as well.
            If in_QueryObj.Query_Source <> "" Then
                DB_API.AddParameter("@pez_source", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(in_QueryObj.Query_Source))
            End If

            If in_QueryObj.Query_dob_naziv <> "" Then
                DB_API.AddParameter("@pez_dob_naziv", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(in_QueryObj.Query_dob_naziv))
            End If

            If in_QueryObj.Query_dob_oib <> "" Then
                DB_API.AddParameter("@pez_dob_oib", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(in_QueryObj.Query_dob_oib))
            End If

            If in_QueryObj.Query_broj <> "" Then
                DB_API.AddParameter("@pez_broj", SqlDbType.NVarChar, 30, mod_convert_data_APP_To_DB_Get_TEXT(in_QueryObj.Query_broj))
            End If

            If in_QueryObj.Query_status <> "" Then
                DB_API.AddParameter("@pez_status", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(in_QueryObj.Query_status))
            End If

            ' Every parameter added above goes out in this one call, and the first returned table
            ' becomes the list.
            DB_API.FillDataSet(local_ds, "doc_list")

            Dim local_obj As New cls_sklad_PRIMKA_EXT_List
            local_obj.QueryObj = in_QueryObj
            local_obj.Lista_DTable = local_ds.Tables(0)
            local_obj.Lista_DView = local_obj.Lista_DTable.DefaultView
            local_obj.Recalculate_TOTAL()

            DB_API.Dispose()

            Return local_obj

        Catch ex As Exception
            If DB_API IsNot Nothing Then DB_API.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Loads one external goods receipt by key, or returns Nothing when no header row comes back.
    ''' Header columns are copied field by field, and Tables(1) becomes the item lines.
    ''' </summary>
    Public Function DBase_Skladiste_Get_PRIMKA_EXTERNAL_BY_ID(ByVal in_ID As Integer) As cls_sklad_PRIMKA_EXT_Item

        Dim DB_API As cls_db_DATABASE_API = Nothing

        Try

            DB_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim local_ds As New DataSet

            DB_API.Command = Nothing
            DB_API.SQL = "Skladiste_Get_PRIMKA_EXTERNAL_BY_ID"
            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout

            DB_API.AddParameter("@pez_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(in_ID))
            DB_API.FillDataSet(local_ds, "doc_list")

            Dim local_obj As cls_sklad_PRIMKA_EXT_Item = Nothing

            If (local_ds.Tables(0).Rows.Count > 0) Then

                local_obj = New cls_sklad_PRIMKA_EXT_Item

                local_obj.ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(local_ds.Tables(0).Rows(0).Item("pez_id_pk")))

                local_obj.Source = mod_convert_data_DB_To_APP_Get_TEXT(local_ds.Tables(0).Rows(0).Item("pez_source"))
                local_obj.dob_naziv = mod_convert_data_DB_To_APP_Get_TEXT(local_ds.Tables(0).Rows(0).Item("pez_dob_naziv"))
                ' The pez_dob_adresa and pez_dob_mjesto columns are stored in the *_NAZIV
                ' properties, not in similarly named fields.
                local_obj.dob_adresa_NAZIV = mod_convert_data_DB_To_APP_Get_TEXT(local_ds.Tables(0).Rows(0).Item("pez_dob_adresa"))
                local_obj.dob_mjesto_NAZIV = mod_convert_data_DB_To_APP_Get_TEXT(local_ds.Tables(0).Rows(0).Item("pez_dob_mjesto"))
                local_obj.dob_oib = mod_convert_data_DB_To_APP_Get_TEXT(local_ds.Tables(0).Rows(0).Item("pez_dob_oib"))
                local_obj.dob_iban = mod_convert_data_DB_To_APP_Get_TEXT(local_ds.Tables(0).Rows(0).Item("pez_dob_iban"))

                local_obj.broj = mod_convert_data_DB_To_APP_Get_TEXT(local_ds.Tables(0).Rows(0).Item("pez_broj"))
                local_obj.datum = mod_convert_data_DB_To_APP_Get_DATE(local_ds.Tables(0).Rows(0).Item("pez_datum"))

                local_obj.datum_dospijeca = mod_convert_data_DB_To_APP_Get_DATE(local_ds.Tables(0).Rows(0).Item("pez_datum_dospijeca"))
                local_obj.datum_knjizenja = mod_convert_data_DB_To_APP_Get_DATE(local_ds.Tables(0).Rows(0).Item("pez_datum_knjizenja"))
                local_obj.datum_isporuke = mod_convert_data_DB_To_APP_Get_DATE(local_ds.Tables(0).Rows(0).Item("pez_datum_isporuke"))

                ' The four totals are taken as stored in the header row. Unlike the inventory
                ' loaders, this method makes no Recalculate_TOTAL call.
                local_obj.Ukupno_VPC = mod_convert_data_DB_To_APP_Get_DOUBLE(local_ds.Tables(0).Rows(0).Item("pez_uk_VPC"))
                local_obj.Ukupno_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(local_ds.Tables(0).Rows(0).Item("pez_uk_PDV"))
                local_obj.Ukupno_POV_NAK = mod_convert_data_DB_To_APP_Get_DOUBLE(local_ds.Tables(0).Rows(0).Item("pez_uk_POV_NAK"))
                local_obj.Ukupno_MPC = mod_convert_data_DB_To_APP_Get_DOUBLE(local_ds.Tables(0).Rows(0).Item("pez_uk_MPC"))

                local_obj.note_1 = mod_convert_data_DB_To_APP_Get_TEXT(local_ds.Tables(0).Rows(0).Item("pez_note_1"))
                local_obj.note_2 = mod_convert_data_DB_To_APP_Get_TEXT(local_ds.Tables(0).Rows(0).Item("pez_note_2"))
                local_obj.note_3 = mod_convert_data_DB_To_APP_Get_TEXT(local_ds.Tables(0).Rows(0).Item("pez_note_3"))
                local_obj.note_4 = mod_convert_data_DB_To_APP_Get_TEXT(local_ds.Tables(0).Rows(0).Item("pez_note_4"))

                local_obj.Status = mod_convert_data_DB_To_APP_Get_TEXT(local_ds.Tables(0).Rows(0).Item("pez_status"))
                local_obj.Napomena = mod_convert_data_DB_To_APP_Get_TEXT(local_ds.Tables(0).Rows(0).Item("pez_napomena"))

                ' Stavke_DView is the DefaultView of the same DataTable, so edits made through the
                ' view change the rows in Stavke_DTable.
                local_obj.Stavke_DTable = local_ds.Tables(1)
                local_obj.Stavke_DView = local_obj.Stavke_DTable.DefaultView

            End If

            DB_API.Dispose()

            Return local_obj

        Catch ex As Exception
            If DB_API IsNot Nothing Then DB_API.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

#End Region


End Class
