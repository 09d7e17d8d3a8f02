Imports System.Data.SqlClient

''' <summary>
''' The database calls of the receipt import (frm_Lanrera__WAIT_WITH_PROGRESS). They hand on to the
''' same stored procedures, with the same parameters, as 003's cls_db_DATABASE
''' (DBase_Get_EXTERNAL_PRIMKE_ZAGLAVLJE, DBase_Skladiste_Insert_PRIMKA_EXTERNAL_ALL), for this
''' part's own receipt classes, through its cls_db_API.
''' </summary>
Public Class cls_db

    ''' <summary>
    ''' The connection string is kept as given and handed to a new cls_db_API in each method, so the
    ''' two calls share no command or API object between them.
    ''' </summary>
    Private DB_CONNECTION_STRING As String
    ''' <summary>
    ''' Applied as CommandTimeout to each command these methods build, once InitializeCommand has
    ''' created it; 30 unless changed here.
    ''' </summary>
    Private DB_timeout As Integer = 30

    Public Sub New(ByVal In_CONNECTION_STRING As String)
        DB_CONNECTION_STRING = In_CONNECTION_STRING
    End Sub

    ''' <summary>
    ''' Each filter is added only when set; an omitted parameter leaves the procedure to its own
    ''' default.
    ''' </summary>
    Public Function DBase_Get_EXTERNAL_PRIMKE_ZAGLAVLJE(ByVal in_QueryObj As cls_sklad_primka_external_list_query) As cls_sklad_lista_primke_external

        Try
            Dim oDBase_API As New cls_db_API(DB_CONNECTION_STRING)
            Dim ds As New DataSet
            ' Command is cleared before SQL is set and InitializeCommand runs, and the timeout is
            ' set only after it, because Command is read on the line that follows
            ' InitializeCommand.
            oDBase_API.Command = Nothing
            oDBase_API.SQL = "Skladiste_Get_PRIMKE_EXTERNAL_LIST"
            oDBase_API.InitializeCommand()
            oDBase_API.Command.CommandTimeout = DB_timeout

            ' A Query_ID of -1 means no ID filter. For example, a query object with ID -1 and
            ' Source "X" sends @pez_source but no @pez_id_pk, and the procedure uses its own
            ' default for the ID.
            If Not in_QueryObj.Query_ID = -1 Then
                oDBase_API.AddParameter("@pez_id_pk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(in_QueryObj.Query_ID))
            End If
            ' Text filters count as unset when they equal "". In VB a Nothing string compares
            ' equal to "" as well, so an unset filter is skipped either way.
            If Not in_QueryObj.Query_Source = "" Then
                oDBase_API.AddParameter("@pez_source", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(in_QueryObj.Query_Source))
            End If
            If Not in_QueryObj.Query_dob_naziv = "" Then
                oDBase_API.AddParameter("@pez_dob_naziv", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(in_QueryObj.Query_dob_naziv))
            End If
            If Not in_QueryObj.Query_dob_oib = "" Then
                oDBase_API.AddParameter("@pez_dob_oib", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(in_QueryObj.Query_dob_oib))
            End If
            If Not in_QueryObj.Query_dob_iban = "" Then
                oDBase_API.AddParameter("@pez_dob_iban", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(in_QueryObj.Query_dob_iban))
            End If
            If Not in_QueryObj.Query_broj = "" Then
                oDBase_API.AddParameter("@pez_broj", SqlDbType.NVarChar, 30, mod_convert_data_APP_To_DB_Get_TEXT(in_QueryObj.Query_broj))
            End If
            If Not in_QueryObj.Query_status = "" Then
                oDBase_API.AddParameter("@pez_status", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(in_QueryObj.Query_status))
            End If

            ' The result set is loaded into a table named "doc_list"; the code below reads only
            ' the first table of the DataSet, by position.
            oDBase_API.FillDataSet(ds, "doc_list")

            Dim inObj_List As New cls_sklad_lista_primke_external
            ' The query object is stored with the list, so the caller gets back the filters that
            ' produced these rows.
            inObj_List.QueryObj = in_QueryObj
            inObj_List.Lista_DTable = ds.Tables(0)
            ' The view is the table's DefaultView, so sorting or filtering through Lista_DView
            ' acts on the same rows as Lista_DTable.
            inObj_List.Lista_DView = inObj_List.Lista_DTable.DefaultView

            oDBase_API.Dispose()

            Return inObj_List

        Catch ex As Exception
            ' Any failure is rethrown as a new exception carrying the original message and inner
            ' exception, so the caller must catch it; unlike the report methods, nothing is only
            ' logged here.
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Saves the receipt header and all its items in one procedure call and returns the same object
    ''' with ID from @RetVal_ID (-1 when the procedure leaves it NULL).
    ''' </summary>
    Public Function DBase_Insert_EXTERNAL_PRIMKA_FULL(ByVal inObj As cls_sklad_primka_external) As cls_sklad_primka_external

        Try
            Dim oDBase_API As New cls_db_API(DB_CONNECTION_STRING)
            oDBase_API.Command = Nothing
            oDBase_API.SQL = "Skladiste_Insert_PRIMKA_EXTERNAL_ALL"
            oDBase_API.InitializeCommand()
            oDBase_API.Command.CommandTimeout = DB_timeout

            ' @RetVal_ID is sent as an output parameter starting at DBNull; its value after the
            ' procedure runs decides the returned ID.
            oDBase_API.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 12, DBNull.Value)
            oDBase_API.AddParameter("@pez_source", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Source))
            oDBase_API.AddParameter("@pez_dob_naziv", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(inObj.dob_naziv))
            oDBase_API.AddParameter("@pez_dob_adresa", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(inObj.dob_adresa))
            oDBase_API.AddParameter("@pez_dob_mjesto", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(inObj.dob_mjesto))
            oDBase_API.AddParameter("@pez_dob_oib", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.dob_oib))
            oDBase_API.AddParameter("@pez_dob_iban", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(inObj.dob_iban))
            oDBase_API.AddParameter("@pez_broj", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.broj))
            ' Dates pass through the APP_To_DB date conversion just as text passes through the
            ' text conversion, while the four totals are sent as their raw values.
            oDBase_API.AddParameter("@pez_datum", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inObj.datum))
            oDBase_API.AddParameter("@pez_datum_dospijeca", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inObj.datum_dospijeca))
            oDBase_API.AddParameter("@pez_datum_knjizenja", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inObj.datum_knjizenja))
            oDBase_API.AddParameter("@pez_datum_isporuke", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inObj.datum_isporuke))
            oDBase_API.AddParameter("@pez_uk_VPC", SqlDbType.Decimal, 12, inObj.Ukupno_VPC)
            oDBase_API.AddParameter("@pez_uk_PDV", SqlDbType.Decimal, 12, inObj.Ukupno_PDV)
            oDBase_API.AddParameter("@pez_uk_POV_NAK", SqlDbType.Decimal, 12, inObj.Ukupno_POV_NAK)
            oDBase_API.AddParameter("@pez_uk_MPC", SqlDbType.Decimal, 12, inObj.Ukupno_MPC)
            oDBase_API.AddParameter("@pez_note_1", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(inObj.note_1))
            oDBase_API.AddParameter("@pez_note_2", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(inObj.note_2))
            oDBase_API.AddParameter("@pez_note_3", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(inObj.note_3))
            oDBase_API.AddParameter("@pez_note_4", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(inObj.note_4))
            oDBase_API.AddParameter("@pez_status", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Status))
            oDBase_API.AddParameter("@pez_napomena", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Napomena))
            ' All item rows travel in one structured table-valued parameter built from
            ' Stavke_DView, so the header and its items are saved by the single procedure call.
            oDBase_API.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_get_datatable_DB_EXTERNAL_PRIMKA_STAVKE(inObj.Stavke_DView))

            inObj.ID = oDBase_API.ExecuteScalar()

            ' Output parameters hold their values only after the command has run, so this check
            ' must come after ExecuteScalar. A DBNull value gives -1, for example when the
            ' procedure leaves the ID NULL, and the caller can test for that.
            If Not oDBase_API.Command.Parameters.Item("@RetVal_ID").Value Is DBNull.Value Then
                inObj.ID = CType(oDBase_API.Command.Parameters.Item("@RetVal_ID").Value, Integer)
            Else
                inObj.ID = -1
            End If

            oDBase_API.Dispose()

            Return inObj

        Catch ex As Exception
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try

    End Function

End Class
