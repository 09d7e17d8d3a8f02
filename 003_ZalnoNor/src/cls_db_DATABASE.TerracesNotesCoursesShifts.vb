' Stored-procedure data access for terraces and their table layout, order notes and their links to
' articles, order sequences with priorities, and work shifts, plus a touch-screen group cleanup
' and a supplier delete-info lookup. Every method follows the same path: create a new
' cls_db_DATABASE_API on the shared connection string, clear Command, set SQL to a procedure name,
' call InitializeCommand, apply DB_timeout, add parameters, execute, and then Dispose. Readers
' fill a DataSet and return one table, a wrapper object built from several result sets, or the
' whole set. Writers return what the wrapper's execute call yields, or write new IDs onto the item
' passed in. Any failure is rethrown as a plain Exception that carries the original message and
' the original's inner exception.
Imports System.Data
Imports System.Data.SqlClient

Partial Public Class cls_db_DATABASE
    ''' <summary>
    ''' Removes the touch-screen group entries tied to one article and returns the integer from
    ''' ExecuteStoredProcedure unchanged. Unlike the other methods here, the id goes straight into
    ''' the parameter without passing through mod_convert_data_APP_To_DB_Get_INTEGER.
    ''' </summary>
    Public Function DBase_Delete_TOUCH_SCREEN_GRUPA_BY_ARTIKAL_ID(ByVal inArticleID As Integer) As Integer
        Try
            Dim ERROR_CODE As Integer
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            ' Command is cleared so that InitializeCommand builds a new command for the procedure
            ' named in SQL.
            DBase_API.Command = Nothing
            DBase_API.SQL = "Osnovno_Delete_GRUPE_TOUCH_SCREEN_BY_ARTIKAL_ID"
            DBase_API.InitializeCommand()
            ' The timeout must be set after InitializeCommand. Command was just set to Nothing, so
            ' touching CommandTimeout earlier would raise a NullReferenceException.
            DBase_API.Command.CommandTimeout = DB_timeout
            DBase_API.AddParameter("@ar_id_fk", SqlDbType.Int, 10, inArticleID)
            ERROR_CODE = DBase_API.ExecuteStoredProcedure
            DBase_API.Dispose()
            Return ERROR_CODE
        Catch ex As Exception
            ' Callers receive the type Exception rather than the original exception type. The
            ' original's own stack trace is not carried into the new exception. Only its message
            ' and its InnerException survive.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Returns only the first result set, which is filled under the name list_terase. Any further
    ''' result sets from the procedure are dropped.
    ''' </summary>
    Public Function DBase_Get_TERASE() As DataTable
        Try
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim list_table As DataSet
            list_table = New DataSet()
            DBase_API.Command = Nothing
            DBase_API.SQL = "Osnovno_Get_TERASE"
            DBase_API.InitializeCommand()
            DBase_API.Command.CommandTimeout = DB_timeout
            DBase_API.FillDataSet(list_table, "list_terase")
            DBase_API.Dispose()
            Return list_table.Tables(0)
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Inserts a terrace. The name goes through the text conversion helper, while Aktivna is passed
    ''' unconverted as a Decimal parameter. The result comes from ExecuteScalar, not
    ''' ExecuteStoredProcedure, so the caller gets whatever single value the procedure selects,
    ''' converted to Integer on assignment.
    ''' </summary>
    Public Function DBase_Insert_TERASE(ByVal InObj As cls_osn_TERASA_Item) As Integer
        Try
            Dim ERROR_CODE As Integer
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DBase_API.Command = Nothing
            DBase_API.SQL = "Osnovno_Insert_TERASE"
            DBase_API.InitializeCommand()
            DBase_API.Command.CommandTimeout = DB_timeout
            DBase_API.AddParameter("@ts_name", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(InObj.Naziv))
            DBase_API.AddParameter("@ts_active", SqlDbType.Decimal, 12, InObj.Aktivna)
            ERROR_CODE = DBase_API.ExecuteScalar
            DBase_API.Dispose()
            Return ERROR_CODE
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Updates the terrace identified by InObj.ID with the same two fields that the insert sends.
    ''' The result comes from ExecuteStoredProcedure, unlike the insert's scalar.
    ''' </summary>
    Public Function DBase_Update_TERASE(ByVal InObj As cls_osn_TERASA_Item) As Integer
        Try
            Dim ERROR_CODE As Integer
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DBase_API.Command = Nothing
            DBase_API.SQL = "Osnovno_Update_TERASE"
            DBase_API.InitializeCommand()
            DBase_API.Command.CommandTimeout = DB_timeout
            DBase_API.AddParameter("@ts_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.ID))
            DBase_API.AddParameter("@ts_name", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(InObj.Naziv))
            DBase_API.AddParameter("@ts_active", SqlDbType.Decimal, 12, InObj.Aktivna)
            ERROR_CODE = DBase_API.ExecuteStoredProcedure
            DBase_API.Dispose()
            Return ERROR_CODE
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Declared as a Sub, so the procedure's result is discarded. Callers learn of a failure only
    ''' through the rethrown exception.
    ''' </summary>
    Public Sub DBase_Delete_TERASE(ByVal TSid As Integer)
        Try
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DBase_API.Command = Nothing
            DBase_API.SQL = "Osnovno_Delete_TERASE"
            DBase_API.InitializeCommand()
            DBase_API.Command.CommandTimeout = DB_timeout
            DBase_API.AddParameter("@ts_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(TSid))
            DBase_API.ExecuteStoredProcedure()
            DBase_API.Dispose()
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' The procedure must return two result sets. Tables(0) and Tables(1) are passed in that order
    ''' to the cls_osn_TERASE_STOLOVI_List constructor, so reordering the procedure's SELECTs would
    ''' swap them.
    ''' </summary>
    Public Function DBase_Get_TERASE_STOLOVI() As cls_osn_TERASE_STOLOVI_List
        Try
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim list_table As DataSet
            list_table = New DataSet()
            DBase_API.Command = Nothing
            DBase_API.SQL = "Osnovno_Get_TERASE_STOLOVI"
            DBase_API.InitializeCommand()
            DBase_API.Command.CommandTimeout = DB_timeout
            DBase_API.FillDataSet(list_table, "list_terase_stolovi")
            ' The list object is built from the filled tables before Dispose, and it no longer
            ' needs the database object.
            Dim myTerase As New cls_osn_TERASE_STOLOVI_List(list_table.Tables(0), list_table.Tables(1))
            DBase_API.Dispose()
            Return myTerase
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Saves table positions one row at a time, with one procedure call per row, all on the same
    ''' DBase_API instance. Each row reads its values by the column names st_id_pk, st_pos_x,
    ''' st_pos_y and ts_id_fk. A missing column makes DataRow.Item throw, and DBNull values are
    ''' passed through as they are.
    ''' </summary>
    Public Function DBase_Update_TERASE_STOLOVI(ByVal StoloviList As DataTable)
        Try
            Dim ERROR_CODE As Integer
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim i As Integer
            For i = 0 To StoloviList.Rows.Count - 1
                ' Command is reset and rebuilt on every pass, so each row's call starts from a
                ' freshly initialized command rather than one still holding the previous row's
                ' parameters.
                DBase_API.Command = Nothing
                DBase_API.SQL = "Osnovno_Update_TERASE_STOLOVI"
                DBase_API.InitializeCommand()
                DBase_API.Command.CommandTimeout = DB_timeout
                DBase_API.AddParameter("@st_id_pk", SqlDbType.Int, 10, StoloviList.Rows(i).Item("st_id_pk"))
                DBase_API.AddParameter("@st_pos_x", SqlDbType.Int, 10, StoloviList.Rows(i).Item("st_pos_x"))
                DBase_API.AddParameter("@st_pos_y", SqlDbType.Int, 10, StoloviList.Rows(i).Item("st_pos_y"))
                DBase_API.AddParameter("@ts_id_fk", SqlDbType.Int, 10, StoloviList.Rows(i).Item("ts_id_fk"))
                ' ERROR_CODE is overwritten on each row, so only the last row's value survives.
                ' For example, with 3 rows the procedure runs three times and row 3's result is
                ' returned. An empty table skips the loop and returns the Integer default 0.
                ERROR_CODE = DBase_API.ExecuteScalar
            Next
            DBase_API.Dispose()
            Return ERROR_CODE
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Uses the update procedure, not a delete procedure. For each row it sends the row's st_id_pk
    ''' together with null X, Y and ts_id_fk, which clears the position and terrace link while the
    ''' table id stays. Only the st_id_pk column has to exist in the input.
    ''' </summary>
    Public Function DBase_Delete_TERASE_STOLOVI(ByVal StoloviList As DataTable)
        Try
            Dim ERROR_CODE As Integer
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim i As Integer
            For i = 0 To StoloviList.Rows.Count - 1
                DBase_API.Command = Nothing
                DBase_API.SQL = "Osnovno_Update_TERASE_STOLOVI"
                DBase_API.InitializeCommand()
                DBase_API.Command.CommandTimeout = DB_timeout
                DBase_API.AddParameter("@st_id_pk", SqlDbType.Int, 10, StoloviList.Rows(i).Item("st_id_pk"))
                DBase_API.AddParameter("@st_pos_x", SqlDbType.Int, 10, DBNull.Value)
                DBase_API.AddParameter("@st_pos_y", SqlDbType.Int, 10, DBNull.Value)
                DBase_API.AddParameter("@ts_id_fk", SqlDbType.Int, 10, DBNull.Value)
                ' As in the update loop, only the last row's result is kept, and an empty table
                ' returns 0.
                ERROR_CODE = DBase_API.ExecuteScalar
            Next
            DBase_API.Dispose()
            Return ERROR_CODE
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Loads notes in three result sets, taken strictly by position. The first is notes with their
    ''' article counts, the second is articles with their note counts, and the third is the link
    ''' rows between notes and articles. Dispose runs before the wrapper is filled, because the
    ''' tables are already in memory.
    ''' </summary>
    Public Function DBase_Get_NARUDZBE_NAPOMENE_FULL() As cls_osn_ARTIKLI_NAPOMENE
        Try
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim list_table As DataSet
            list_table = New DataSet()
            DBase_API.Command = Nothing
            DBase_API.SQL = "Osnovno_Get_NARUDZBE_NAPOMENE_FULL"
            DBase_API.InitializeCommand()
            DBase_API.Command.CommandTimeout = DB_timeout
            DBase_API.FillDataSet(list_table, "list_nar")
            DBase_API.Dispose()
            Dim myArtikli_Napomene_List As New cls_osn_ARTIKLI_NAPOMENE
            myArtikli_Napomene_List.DTable_NAPOMENE_With_Artikli_Count = list_table.Tables(0)
            myArtikli_Napomene_List.DTable_ARTIKLI_With_Napomene_Count = list_table.Tables(1)
            myArtikli_Napomene_List.DTable_NAPOMENE_ARTIKLI = list_table.Tables(2)
            Return myArtikli_Napomene_List
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Returns the first result set produced for one article id, filled under the name
    ''' list_nar_artikli.
    ''' </summary>
    Public Function DBase_Get_NARUDZBE_NAPOMENE_BY_ARTIKAL_ID(ByVal Artikal_ID As Integer) As DataTable
        Try
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim list_table As DataSet
            list_table = New DataSet()
            DBase_API.Command = Nothing
            DBase_API.SQL = "Osnovno_Get_NARUDZBE_NAPOMENE_BY_ARTIKAL_ID"
            DBase_API.InitializeCommand()
            DBase_API.Command.CommandTimeout = DB_timeout
            DBase_API.AddParameter("@ar_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(Artikal_ID))
            DBase_API.FillDataSet(list_table, "list_nar_artikli")
            DBase_API.Dispose()
            Return list_table.Tables(0)
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Inserts a note's text, declared as NVarChar of length 30, and returns the value produced by
    ''' ExecuteScalar.
    ''' </summary>
    Public Function DBase_Insert_NARUDZBE_NAPOMENA(ByVal inNapomena As String) As Integer
        Try
            Dim ERROR_CODE As Integer
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DBase_API.Command = Nothing
            DBase_API.SQL = "Osnovno_Insert_NARUDZBE_NAPOMENE"
            DBase_API.InitializeCommand()
            DBase_API.Command.CommandTimeout = DB_timeout
            DBase_API.AddParameter("@nr_napomena", SqlDbType.NVarChar, 30, mod_convert_data_APP_To_DB_Get_TEXT(inNapomena))
            ERROR_CODE = DBase_API.ExecuteScalar
            DBase_API.Dispose()
            Return ERROR_CODE
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Updates a note's text, but the value returned is the inNapomenaID the caller passed in. The
    ''' procedure's result, stored in ERROR_CODE, is not what the caller receives.
    ''' </summary>
    Public Function DBase_Update_NARUDZBE_NAPOMENA(ByVal inNapomenaID As Integer, ByVal inNapomena As String) As Integer
        Try
            Dim ERROR_CODE As Integer
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DBase_API.Command = Nothing
            DBase_API.SQL = "Osnovno_Update_NARUDZBE_NAPOMENE"
            DBase_API.InitializeCommand()
            DBase_API.Command.CommandTimeout = DB_timeout
            DBase_API.AddParameter("@nr_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inNapomenaID))
            DBase_API.AddParameter("@nr_napomena", SqlDbType.NVarChar, 30, mod_convert_data_APP_To_DB_Get_TEXT(inNapomena))
            ERROR_CODE = DBase_API.ExecuteStoredProcedure
            DBase_API.Dispose()
            Return inNapomenaID
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    Public Function DBase_Delete_NARUDZBE_NAPOMENA(ByVal inNapomenaID As Integer) As Integer
        Try
            Dim ERROR_CODE As Integer
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DBase_API.Command = Nothing
            DBase_API.SQL = "Osnovno_Delete_NARUDZBE_NAPOMENE"
            DBase_API.InitializeCommand()
            DBase_API.Command.CommandTimeout = DB_timeout
            DBase_API.AddParameter("@nr_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inNapomenaID))
            ERROR_CODE = DBase_API.ExecuteStoredProcedure
            DBase_API.Dispose()
            Return ERROR_CODE
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Links one note to one article by sending the pair of foreign keys. The result is whatever
    ''' ExecuteStoredProcedure yields.
    ''' </summary>
    Public Function DBase_Insert_NARUDZBE_NAPOMENE_ARTIKAL(ByVal inNapomenaID As Integer, ByVal artikal_ID As Integer) As Integer
        Try
            Dim ERROR_CODE As Integer
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DBase_API.Command = Nothing
            DBase_API.SQL = "Osnovno_Insert_NARUDZBE_NAPOMENE_ARTIKLI"
            DBase_API.InitializeCommand()
            DBase_API.Command.CommandTimeout = DB_timeout
            DBase_API.AddParameter("@nr_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inNapomenaID))
            DBase_API.AddParameter("@ar_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(artikal_ID))
            ERROR_CODE = DBase_API.ExecuteStoredProcedure
            DBase_API.Dispose()
            Return ERROR_CODE
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Removes a single note-article link identified by both ids.
    ''' DBase_Delete_NARUDZBE_NAPOMENA_ARTIKAL_ALL below removes every link for an article in one
    ''' call.
    ''' </summary>
    Public Function DBase_Delete_NARUDZBE_NAPOMENA_ARTIKAL(ByVal inNapomenaID As Integer, ByVal artikal_ID As Integer) As Integer
        Try
            Dim ERROR_CODE As Integer
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DBase_API.Command = Nothing
            DBase_API.SQL = "Osnovno_Delete_NARUDZBE_NAPOMENE_ARTIKLI"
            DBase_API.InitializeCommand()
            DBase_API.Command.CommandTimeout = DB_timeout
            DBase_API.AddParameter("@nr_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inNapomenaID))
            DBase_API.AddParameter("@ar_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(artikal_ID))
            ERROR_CODE = DBase_API.ExecuteStoredProcedure
            DBase_API.Dispose()
            Return ERROR_CODE
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Sends only the article id, so every note link for that article is handled by one procedure
    ''' call rather than one call per note.
    ''' </summary>
    Public Function DBase_Delete_NARUDZBE_NAPOMENA_ARTIKAL_ALL(ByVal artikal_ID As Integer) As Integer
        Try
            Dim ERROR_CODE As Integer
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DBase_API.Command = Nothing
            DBase_API.SQL = "Osnovno_Delete_NARUDZBE_NAPOMENE_ARTIKLI_ALL"
            DBase_API.InitializeCommand()
            DBase_API.Command.CommandTimeout = DB_timeout
            DBase_API.AddParameter("@ar_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(artikal_ID))
            ERROR_CODE = DBase_API.ExecuteStoredProcedure
            DBase_API.Dispose()
            Return ERROR_CODE
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Returns the first result set of the order-sequence procedure as a bare DataTable.
    ''' </summary>
    Public Function DBase_Get_NARUDZBE_SLIJEDOVI() As DataTable
        Try
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim list_table As DataSet
            list_table = New DataSet()
            DBase_API.Command = Nothing
            DBase_API.SQL = "Osnovno_Get_NARUDZBE_SLIJEDOVI"
            DBase_API.InitializeCommand()
            DBase_API.Command.CommandTimeout = DB_timeout
            DBase_API.FillDataSet(list_table, "list_nar_slijed")
            DBase_API.Dispose()
            Return list_table.Tables(0)
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Inserts a sequence and reports the new ID and priority through two output parameters, which
    ''' the procedure fills. The returned item is myObj, which starts as inObj and receives those
    ''' two values.
    ''' </summary>
    Public Function DBase_Insert_NARUDZBE_SLIJEDOVI(ByVal inObj As cls_osn_SLIJED_Item) As cls_osn_SLIJED_Item
        Try
            Dim myObj As cls_osn_SLIJED_Item = inObj
            Dim ERROR_CODE As Integer
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DBase_API.Command = Nothing
            DBase_API.SQL = "Osnovno_Insert_NARUDZBE_SLIJEDOVI"
            DBase_API.InitializeCommand()
            DBase_API.Command.CommandTimeout = DB_timeout

            ' The output parameters are registered with DBNull as their starting value. That way
            ' an output the procedure never sets is still DBNull after execution and can be
            ' detected below.
            DBase_API.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 12, DBNull.Value)
            DBase_API.AddParameter_Output("@RetVal_PRIORITY", SqlDbType.Int, 12, DBNull.Value)

            DBase_API.AddParameter("@ns_naziv_long", SqlDbType.NVarChar, 30, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Naziv))
            ' The short name Oznaka is declared as NVarChar of length 1, so it is meant to be a
            ' single-character marker.
            DBase_API.AddParameter("@ns_naziv_short", SqlDbType.NVarChar, 1, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Oznaka))
            ERROR_CODE = DBase_API.ExecuteStoredProcedure
            ' The outputs are read from Command.Parameters by name after execution and before
            ' Dispose. For example, if the procedure sets priority 4 and ID 17, the item comes
            ' back with Prioritet 4 and ID 17. An output left null becomes -1 on that field.
            If DBase_API.Command.Parameters("@RetVal_PRIORITY").Value IsNot DBNull.Value Then
                myObj.Prioritet = DBase_API.Command.Parameters("@RetVal_PRIORITY").Value
            Else
                myObj.Prioritet = -1
            End If
            If DBase_API.Command.Parameters("@RetVal_ID").Value IsNot DBNull.Value Then
                myObj.ID = DBase_API.Command.Parameters("@RetVal_ID").Value
            Else
                myObj.ID = -1
            End If
            DBase_API.Dispose()
            Return myObj
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Updates only the long name and the short marker of the sequence. Priority is changed
    ''' separately through DBase_Update_NARUDZBE_PRIORITY.
    ''' </summary>
    Public Function DBase_Update_NARUDZBE_SLIJEDOVI(ByVal inObj As cls_osn_SLIJED_Item) As Integer
        Try
            Dim ERROR_CODE As Integer
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DBase_API.Command = Nothing
            DBase_API.SQL = "Osnovno_Update_NARUDZBE_SLIJEDOVI"
            DBase_API.InitializeCommand()
            DBase_API.Command.CommandTimeout = DB_timeout
            DBase_API.AddParameter("@ns_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.ID))
            DBase_API.AddParameter("@ns_naziv_long", SqlDbType.NVarChar, 30, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Naziv))
            DBase_API.AddParameter("@ns_naziv_short", SqlDbType.NVarChar, 1, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Oznaka))
            ERROR_CODE = DBase_API.ExecuteStoredProcedure
            DBase_API.Dispose()
            Return ERROR_CODE
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Takes a whole sequence item, but sends only its ID to the delete procedure.
    ''' </summary>
    Public Function DBase_Delete_NARUDZBE_SLIJEDOVI(ByVal inObj As cls_osn_SLIJED_Item) As Integer
        Try
            Dim ERROR_CODE As Integer
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DBase_API.Command = Nothing
            DBase_API.SQL = "Osnovno_Delete_NARUDZBE_SLIJEDOVI"
            DBase_API.InitializeCommand()
            DBase_API.Command.CommandTimeout = DB_timeout
            DBase_API.AddParameter("@ns_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.ID))
            ERROR_CODE = DBase_API.ExecuteStoredProcedure
            DBase_API.Dispose()
            Return ERROR_CODE
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Sets the priority of one sequence per call. Reordering several sequences therefore takes one
    ''' call for each sequence whose priority changes.
    ''' </summary>
    Public Function DBase_Update_NARUDZBE_PRIORITY(Slijed_ID As Integer, Slijed_Priority As Integer) As Integer
        Try
            Dim ERROR_CODE As Integer
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DBase_API.Command = Nothing
            DBase_API.SQL = "Osnovno_Update_NARUDZBE_PRIORITY"
            DBase_API.InitializeCommand()
            DBase_API.Command.CommandTimeout = DB_timeout
            DBase_API.AddParameter("@ns_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(Slijed_ID))
            DBase_API.AddParameter("@ns_priority", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(Slijed_Priority))
            ERROR_CODE = DBase_API.ExecuteStoredProcedure
            DBase_API.Dispose()
            Return ERROR_CODE
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Fills a cls_osn_SMJENA_List with the first result set and with that table's DefaultView.
    ''' </summary>
    Public Function DBase_Get_SMJENE() As cls_osn_SMJENA_List
        Try
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim list_table As DataSet
            Dim SmjenaList As New cls_osn_SMJENA_List
            list_table = New DataSet()
            DBase_API.Command = Nothing
            DBase_API.SQL = "Osnovno_Get_SMJENE"
            DBase_API.InitializeCommand()
            DBase_API.Command.CommandTimeout = DB_timeout
            DBase_API.FillDataSet(list_table, "list_smjene")
            SmjenaList.Lista_DTable = list_table.Tables(0)
            ' DefaultView belongs to the table just assigned, so sorting or filtering done through
            ' Lista_DView works on the same rows as Lista_DTable. The table must be assigned
            ' first, as it is here.
            SmjenaList.Lista_DView = SmjenaList.Lista_DTable.DefaultView
            DBase_API.Dispose()
            Return SmjenaList
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Inserts a shift. Its start and end times go through the date conversion helper as DateTime
    ''' parameters. The ID on the returned item is taken from ExecuteScalar, so the procedure must
    ''' select the new key as its single value.
    ''' </summary>
    Public Function DBase_Insert_SMJENA(ByVal SmjenaObj As cls_osn_SMJENA_Item) As cls_osn_SMJENA_Item
        Try
            Dim myObj As cls_osn_SMJENA_Item = SmjenaObj
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DBase_API.Command = Nothing
            DBase_API.SQL = "Osnovno_Insert_SMJENA"
            DBase_API.InitializeCommand()
            DBase_API.Command.CommandTimeout = DB_timeout
            DBase_API.AddParameter("@sm_name", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(SmjenaObj.Naziv))
            DBase_API.AddParameter("@sm_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(SmjenaObj.Vrijeme_Start))
            DBase_API.AddParameter("@sm_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(SmjenaObj.Vrijeme_End))
            myObj.ID = DBase_API.ExecuteScalar
            DBase_API.Dispose()
            Return myObj
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Updates the shift with SmjenaObj.ID, resending its name, start time and end time.
    ''' </summary>
    Public Function DBase_Update_SMJENA(ByVal SmjenaObj As cls_osn_SMJENA_Item) As Integer
        Try
            Dim ERROR_CODE As Integer
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DBase_API.Command = Nothing
            DBase_API.SQL = "Osnovno_Update_SMJENA"
            DBase_API.InitializeCommand()
            DBase_API.Command.CommandTimeout = DB_timeout
            DBase_API.AddParameter("@sm_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(SmjenaObj.ID))
            DBase_API.AddParameter("@sm_name", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(SmjenaObj.Naziv))
            DBase_API.AddParameter("@sm_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(SmjenaObj.Vrijeme_Start))
            DBase_API.AddParameter("@sm_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(SmjenaObj.Vrijeme_End))
            ERROR_CODE = DBase_API.ExecuteStoredProcedure
            DBase_API.Dispose()
            Return ERROR_CODE
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Declared as a Sub, like the terrace delete, so only exceptions report a failure.
    ''' </summary>
    Public Sub DBase_Delete_SMJENA(ByVal in_ID As Integer)
        Try
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DBase_API.Command = Nothing
            DBase_API.SQL = "Osnovno_Delete_SMJENA"
            DBase_API.InitializeCommand()
            DBase_API.Command.CommandTimeout = DB_timeout
            DBase_API.AddParameter("@sm_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(in_ID))
            DBase_API.ExecuteStoredProcedure()
            DBase_API.Dispose()
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the other readers, returns the whole DataSet, so every result set the procedure
    ''' produces for this supplier id reaches the caller. The first table is named DelInfo, and its
    ''' contents are defined entirely by the procedure.
    ''' </summary>
    Public Function DBase_DeleteInfo_DOBAVLJACI(ByVal Dobavljac_ID As Integer) As DataSet
        Try
            Dim DBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim retTable As DataSet
            retTable = New DataSet()
            DBase_API.Command = Nothing
            DBase_API.SQL = "Osnovno_DeleteInfo_DOBAVLJACI"
            DBase_API.InitializeCommand()
            DBase_API.Command.CommandTimeout = DB_timeout
            DBase_API.AddParameter("@do_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(Dobavljac_ID))
            DBase_API.FillDataSet(retTable, "DelInfo")
            DBase_API.Dispose()
            Return retTable
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
End Class
