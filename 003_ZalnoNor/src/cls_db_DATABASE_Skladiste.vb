' Reads and writes warehouse data through SQL Server stored procedures, covering external receipts
' (insert, update, delete, filtered list) and raw-material reports. Each method follows the same
' order: create a cls_db_DATABASE_API on the configured connection string, clear Command, set the
' procedure name in SQL, call InitializeCommand, and only then set the timeout and add parameters,
' because Command is set to Nothing just before InitializeCommand. The method then executes the
' call, maps the result into an application object, and disposes the API object. Any exception is
' rethrown as a new Exception that carries the caught message and the caught exception's
' InnerException.
Imports System.Data.SqlClient

Partial Public Class cls_db_DATABASE

#Region "SKLADISTE"

#Region "EXTERNAL PRIMKE"

    ''' <summary>
    ''' Saves a whole external receipt, header fields plus its item rows, in one stored-procedure
    ''' call. It then writes the new key into inObj.ID and returns the same object, so the caller's
    ''' instance is changed too.
    ''' </summary>
    Public Function DBase_Skladiste_Insert_PRIMKA_EXTERNAL_ALL(ByVal inObj As cls_sklad_PRIMKA_EXT_Item) As cls_sklad_PRIMKA_EXT_Item

        Dim oDBase_API As cls_db_DATABASE_API = Nothing
        Try
            oDBase_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            oDBase_API.Command = Nothing
            oDBase_API.SQL = "Skladiste_Insert_PRIMKA_EXTERNAL_ALL"
            oDBase_API.InitializeCommand()
            oDBase_API.Command.CommandTimeout = DB_timeout

            ' The output parameter starts as DBNull and is read back after execution. It must be
            ' in the collection before the call so that the procedure can fill it.
            oDBase_API.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 12, DBNull.Value)
            oDBase_API.AddParameter("@pez_source", SqlDbType.NVarChar, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Source))
            oDBase_API.AddParameter("@pez_dob_naziv", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.dob_naziv))
            ' The street name and house number go into one column, joined by a single space. For
            ' example, "Main" and "5" are sent as "Main 5". The place code and place name on the
            ' next line are joined the same way.
            oDBase_API.AddParameter("@pez_dob_adresa", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.dob_adresa_NAZIV & " " & inObj.dob_adresa_BROJ))
            oDBase_API.AddParameter("@pez_dob_mjesto", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.dob_mjesto_CODE & " " & inObj.dob_mjesto_NAZIV))
            oDBase_API.AddParameter("@pez_dob_oib", SqlDbType.NVarChar, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.dob_oib))
            oDBase_API.AddParameter("@pez_dob_iban", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.dob_iban))
            oDBase_API.AddParameter("@pez_broj", SqlDbType.NVarChar, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.broj))
            oDBase_API.AddParameter("@pez_datum", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(inObj.datum))
            oDBase_API.AddParameter("@pez_datum_dospijeca", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(inObj.datum_dospijeca))
            oDBase_API.AddParameter("@pez_datum_knjizenja", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(inObj.datum_knjizenja))
            oDBase_API.AddParameter("@pez_datum_isporuke", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(inObj.datum_isporuke))
            oDBase_API.AddParameter("@pez_uk_VPC", SqlDbType.Decimal, 12, inObj.Ukupno_VPC)
            oDBase_API.AddParameter("@pez_uk_PDV", SqlDbType.Decimal, 12, inObj.Ukupno_PDV)
            oDBase_API.AddParameter("@pez_uk_POV_NAK", SqlDbType.Decimal, 12, inObj.Ukupno_POV_NAK)
            oDBase_API.AddParameter("@pez_uk_MPC", SqlDbType.Decimal, 12, inObj.Ukupno_MPC)
            oDBase_API.AddParameter("@pez_note_1", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.note_1))
            oDBase_API.AddParameter("@pez_note_2", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.note_2))
            oDBase_API.AddParameter("@pez_note_3", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.note_3))
            oDBase_API.AddParameter("@pez_note_4", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.note_4))
            oDBase_API.AddParameter("@pez_status", SqlDbType.NVarChar, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Status))
            oDBase_API.AddParameter("@pez_napomena", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Napomena))
            ' The item rows are turned into a DataTable and sent as a table-valued parameter. This
            ' lets the header and its items travel in the same call instead of one call per row.
            oDBase_API.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_get_datatable_DB_PRIMKA_EXTERNAL(inObj.Stavke_DView))

            ' The scalar result is stored first but is replaced right below, so the returned ID
            ' comes from @RetVal_ID and not from the first column of the result set.
            inObj.ID = oDBase_API.ExecuteScalar()

            ' If the procedure sets @RetVal_ID to 57, ID becomes 57. If it leaves the value unset
            ' (DBNull), ID becomes -1, which callers can test to see that no key came back.
            If Not oDBase_API.Command.Parameters.Item("@RetVal_ID").Value Is DBNull.Value Then
                inObj.ID = CType(oDBase_API.Command.Parameters.Item("@RetVal_ID").Value, Integer)
            Else
                inObj.ID = -1
            End If

            Return inObj

        Catch ex As Exception
            ' A new Exception is thrown with only the caught message and the caught exception's
            ' InnerException. The caught exception's own type does not reach the caller.
            Throw New System.Exception(ex.Message, ex.InnerException)
        Finally
            ' Runs on both success and failure, so the connection wrapper is released even when
            ' the insert throws.
            If oDBase_API IsNot Nothing Then oDBase_API.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Sends the same header fields and item table as the insert, together with the existing key,
    ''' to the update procedure. It reads nothing back and returns inObj unchanged.
    ''' </summary>
    Public Function DBase_Skladiste_Update_PRIMKA_EXTERNAL_ALL(ByVal inObj As cls_sklad_PRIMKA_EXT_Item) As cls_sklad_PRIMKA_EXT_Item

        Try
            Dim oDBase_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            oDBase_API.Command = Nothing
            oDBase_API.SQL = "Skladiste_Update_PRIMKA_EXTERNAL_ALL"
            oDBase_API.InitializeCommand()
            oDBase_API.Command.CommandTimeout = DB_timeout

            ' The key selects which receipt is updated. It is sent as an Int parameter, although
            ' its value passes through the text converter.
            oDBase_API.AddParameter("@pez_id_pk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_TEXT(inObj.ID))
            oDBase_API.AddParameter("@pez_source", SqlDbType.NVarChar, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Source))
            oDBase_API.AddParameter("@pez_dob_naziv", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.dob_naziv))
            oDBase_API.AddParameter("@pez_dob_adresa", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.dob_adresa_NAZIV & " " & inObj.dob_adresa_BROJ))
            oDBase_API.AddParameter("@pez_dob_mjesto", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.dob_mjesto_CODE & " " & inObj.dob_mjesto_NAZIV))
            oDBase_API.AddParameter("@pez_dob_oib", SqlDbType.NVarChar, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.dob_oib))
            oDBase_API.AddParameter("@pez_dob_iban", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.dob_iban))
            oDBase_API.AddParameter("@pez_broj", SqlDbType.NVarChar, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.broj))
            oDBase_API.AddParameter("@pez_datum", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(inObj.datum))
            oDBase_API.AddParameter("@pez_datum_dospijeca", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(inObj.datum_dospijeca))
            oDBase_API.AddParameter("@pez_datum_knjizenja", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(inObj.datum_knjizenja))
            oDBase_API.AddParameter("@pez_datum_isporuke", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(inObj.datum_isporuke))
            oDBase_API.AddParameter("@pez_uk_VPC", SqlDbType.Decimal, 12, inObj.Ukupno_VPC)
            oDBase_API.AddParameter("@pez_uk_PDV", SqlDbType.Decimal, 12, inObj.Ukupno_PDV)
            oDBase_API.AddParameter("@pez_uk_POV_NAK", SqlDbType.Decimal, 12, inObj.Ukupno_POV_NAK)
            oDBase_API.AddParameter("@pez_uk_MPC", SqlDbType.Decimal, 12, inObj.Ukupno_MPC)
            oDBase_API.AddParameter("@pez_note_1", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.note_1))
            oDBase_API.AddParameter("@pez_note_2", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.note_2))
            oDBase_API.AddParameter("@pez_note_3", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.note_3))
            oDBase_API.AddParameter("@pez_note_4", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.note_4))
            oDBase_API.AddParameter("@pez_status", SqlDbType.NVarChar, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Status))
            oDBase_API.AddParameter("@pez_napomena", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Napomena))
            ' The complete item set is sent again on every update. How existing rows are matched
            ' or replaced is decided inside the stored procedure.
            oDBase_API.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_get_datatable_DB_PRIMKA_EXTERNAL(inObj.Stavke_DView))

            ' No output parameter is declared here, so the database result is not read and the ID
            ' stays as the caller set it.
            oDBase_API.ExecuteStoredProcedure()
            oDBase_API.Dispose()

            Return inObj

        Catch ex As Exception
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Removes one external receipt by its key. The procedure name suggests its items go with it,
    ''' but that is decided in the database.
    ''' </summary>
    Public Sub DBase_Skladiste_Delete_PRIMKA_EXTERNAL_ALL(ByVal in_ID As Integer)

        Try
            Dim oDBase_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            oDBase_API.Command = Nothing
            oDBase_API.SQL = "Skladiste_Delete_PRIMKA_EXTERNAL_ALL"
            oDBase_API.InitializeCommand()
            oDBase_API.Command.CommandTimeout = DB_timeout

            oDBase_API.AddParameter("@pez_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(in_ID))

            oDBase_API.ExecuteStoredProcedure()
            oDBase_API.Dispose()

        Catch ex As Exception
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a filtered list of external receipt headers. Each filter field that is set adds one
    ''' parameter, and each filter left empty is dropped from the call entirely. The result table is
    ''' wrapped together with the query object that produced it.
    ''' </summary>
    Public Function DBase_Get_EXTERNAL_PRIMKE_ZAGLAVLJE(ByVal in_QueryObj As cls_sklad_PRIMKA_EXT_Query) As cls_sklad_PRIMKA_EXT_List

        Try
            Dim oDBase_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim ds As New DataSet
            oDBase_API.Command = Nothing
            oDBase_API.SQL = "Skladiste_Get_PRIMKE_EXTERNAL_LIST"
            oDBase_API.InitializeCommand()
            oDBase_API.Command.CommandTimeout = DB_timeout

            ' Query_ID of -1 means "no ID filter". With -1 the @pez_id_pk parameter is not added
            ' at all.
            If Not in_QueryObj.Query_ID = -1 Then
                oDBase_API.AddParameter("@pez_id_pk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(in_QueryObj.Query_ID))
            End If

            ' Text filters equal to "" are skipped in the same way, so only the filters that are
            ' filled in reach the procedure.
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
                oDBase_API.AddParameter("@pez_dob_iban", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(in_QueryObj.Query_dob_iban))
            End If

            If Not in_QueryObj.Query_broj = "" Then
                oDBase_API.AddParameter("@pez_broj", SqlDbType.NVarChar, 30, mod_convert_data_APP_To_DB_Get_TEXT(in_QueryObj.Query_broj))
            End If

            If Not in_QueryObj.Query_status = "" Then
                oDBase_API.AddParameter("@pez_status", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(in_QueryObj.Query_status))
            End If

            ' Only the first table of the DataSet is used below. The "doc_list" name given here is
            ' not read again.
            oDBase_API.FillDataSet(ds, "doc_list")

            Dim inObj_List As New cls_sklad_PRIMKA_EXT_List
            inObj_List.QueryObj = in_QueryObj
            inObj_List.Lista_DTable = ds.Tables(0)
            ' DefaultView is a view over the same DataTable, so sorting or filtering it does not
            ' copy the rows.
            inObj_List.Lista_DView = inObj_List.Lista_DTable.DefaultView

            oDBase_API.Dispose()

            Return inObj_List

        Catch ex As Exception
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try

    End Function

#End Region

#Region "REPORT SIROVINA"

    ''' <summary>
    ''' Runs the raw-material info procedure up to the end dates and hands the raw DataSet to the
    ''' report object's constructor, which does the shaping.
    ''' </summary>
    Public Function DBase_Skladiste_Get_SIROVINA_INFO(ByVal Sirovina_ID As Integer, ByVal DateStart As Date, ByVal DateEnd As Date, ByVal DateEnd_Nadnevak As Date, ByVal DateEnd_Vrijeme As Date) As cls_sklad_REPORT_Sirovina_Info_Full

        Try
            Dim oDBase_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim ds As New DataSet
            Dim dQty As Double = 0.0


            oDBase_API.Command = Nothing
            oDBase_API.SQL = "Skladiste_Get_SIROVINA_INFO"
            oDBase_API.InitializeCommand()
            oDBase_API.Command.CommandTimeout = DB_timeout

            oDBase_API.AddParameter("@si_id_pk", SqlDbType.Int, 12, Sirovina_ID)
            ' DateStart is not sent to the database. Only the three end values are sent, and
            ' DateStart is passed only to the report constructor, so any start-date filtering
            ' happens in that object.
            oDBase_API.AddParameter("@dateEnd", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
            oDBase_API.AddParameter("@dateEnd_Racuni_Nadnevak", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(DateEnd_Nadnevak))
            oDBase_API.AddParameter("@dateEnd_Racuni_Vrijeme", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(DateEnd_Vrijeme))

            oDBase_API.FillDataSet(ds, "res_list")

            ' The report object receives the unprocessed DataSet and builds its own figures from
            ' it. Column names expected there must match what the procedure returns.
            Dim inObj As New cls_sklad_REPORT_Sirovina_Info_Full(DateStart, DateEnd, ds)

            oDBase_API.Dispose()

            Return inObj

        Catch ex As Exception
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Same flow as DBase_Skladiste_Get_SIROVINA_INFO, but it calls a different procedure and
    ''' returns a different report type.
    ''' </summary>
    Public Function DBase_Skladiste_Get_SIROVINA_INFO2(ByVal Sirovina_ID As Integer, ByVal DateStart As Date, ByVal DateEnd As Date, ByVal DateEnd_Nadnevak As Date, ByVal DateEnd_Vrijeme As Date, ByVal PayTypeID_Included As Integer, ByVal PayTypeID_Excluded As Integer) As cls_custom_Jallero_SIROVINA_INFO

        Try
            Dim oDBase_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim ds As New DataSet
            Dim dQty As Double = 0.0


            oDBase_API.Command = Nothing
            oDBase_API.SQL = "xxx_Custom_CALVATEC_Skladiste_Get_SIROVINA_INFO"
            oDBase_API.InitializeCommand()
            oDBase_API.Command.CommandTimeout = DB_timeout

            oDBase_API.AddParameter("@si_id_pk", SqlDbType.Int, 12, Sirovina_ID)
            oDBase_API.AddParameter("@dateEnd", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
            oDBase_API.AddParameter("@dateEnd_Racuni_Nadnevak", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(DateEnd_Nadnevak))
            oDBase_API.AddParameter("@dateEnd_Racuni_Vrijeme", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(DateEnd_Vrijeme))

            oDBase_API.FillDataSet(ds, "res_list")

            ' The included and excluded payment-type IDs, like DateStart, are never sent to the
            ' database. They are given only to the constructor, which applies them to the returned
            ' rows.
            Dim inObj As New cls_custom_Jallero_SIROVINA_INFO(DateStart, DateEnd, DateEnd_Vrijeme, DateEnd_Nadnevak, PayTypeID_Included, PayTypeID_Excluded, ds)

            oDBase_API.Dispose()

            Return inObj

        Catch ex As Exception
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Unlike the other report methods, this one sends both the start date and the end date to the
    ''' procedure, taking them from the request object.
    ''' </summary>
    Public Function DBase_Skladiste_Get_SIROVINA_INFO_BASIC(ByVal inObj As cls_sklad_REPORT_Sirovina_Info_Basic) As cls_sklad_REPORT_Sirovina_Info_Basic

        Try
            Dim oDBase_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim ds As New DataSet

            oDBase_API.Command = Nothing
            oDBase_API.SQL = "Skladiste_Get_SIROVINA_INFO_BASIC"
            oDBase_API.InitializeCommand()
            oDBase_API.Command.CommandTimeout = DB_timeout

            oDBase_API.AddParameter("@si_id_pk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Sirovina_ID))
            oDBase_API.AddParameter("@dateStart", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(inObj.DateStart))
            oDBase_API.AddParameter("@dateEnd", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(inObj.DateEnd))

            oDBase_API.FillDataSet(ds, "res_list")

            ' A fresh result object is built with the identifying fields copied from the request,
            ' and SetData then fills it from the DataSet. The input object itself is left
            ' unchanged.
            Dim inObj_res As New cls_sklad_REPORT_Sirovina_Info_Basic
            inObj_res.Sirovina_ID = inObj.Sirovina_ID
            inObj_res.Sirovina_Name = inObj.Sirovina_Name
            inObj_res.DateStart = inObj.DateStart
            inObj_res.DateEnd = inObj.DateEnd
            inObj_res.SetData(ds)

            oDBase_API.Dispose()

            Return inObj_res

        Catch ex As Exception
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Fetches the latest receipt item for one raw material, together with its receipt posting date
    ''' and VAT data. It returns Nothing when the material has no receipt items, so callers must
    ''' check for Nothing before using the result.
    ''' </summary>
    Public Function DBase_Skladiste_Get_SIROVINA_INFO_PRIMKE_STAVKE_ZADNJA(ByVal Sirovina_ID As Integer) As cls_sklad_REPORT_Zadnja_Stavka_Primke
        Try
            Dim oDBase_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim ds As New DataSet
            Dim dQty As Double = 0.0

            oDBase_API.Command = Nothing
            oDBase_API.SQL = "Skladiste_Get_SIROVINA_INFO_PRIMKE_STAVKE_ZADNJA"
            oDBase_API.InitializeCommand()
            oDBase_API.Command.CommandTimeout = DB_timeout

            oDBase_API.AddParameter("@si_id_pk", SqlDbType.Int, 12, Sirovina_ID)

            oDBase_API.FillDataSet(ds, "res_list")

            Dim outObj As cls_sklad_REPORT_Zadnja_Stavka_Primke = Nothing
            ' Only the first row is mapped. Which row counts as "latest" is decided by the
            ' procedure's ordering, and any further rows are ignored.
            If ds.Tables(0).Rows.Count <> 0 Then
                outObj = New cls_sklad_REPORT_Zadnja_Stavka_Primke
                ' Every value passes through the DB-to-app converters, one per target type, so
                ' database NULLs are handled by those helpers instead of direct casts.
                outObj.PrimkaZaglavlje_Datum_Knjizenja = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(ds.Tables(0).Rows(0).Item("pr_datum_knjizenja"))

                ' stavke
                outObj.PrimkaStavka_ID = mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(0).Rows(0).Item("ps_id_pk"))
                outObj.PrimkaStavka_Zaglavlje_ID = mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(0).Rows(0).Item("ps_pr_id_fk"))
                outObj.PrimkaStavka_Sirovina_ID = mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(0).Rows(0).Item("ps_si_id_fk"))
                outObj.PrimkaStavka_Sirovina_PovNak = mod_convert_data_DB_To_APP_Get_DOUBLE(ds.Tables(0).Rows(0).Item("ps_si_povratna_naknada"))
                outObj.PrimkaStavka_Kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(ds.Tables(0).Rows(0).Item("ps_si_nabavljena_kolicina"))
                outObj.PrimkaStavka_Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(ds.Tables(0).Rows(0).Item("ps_si_cijena_osnovna_netto"))
                outObj.PrimkaStavka_Rabat = mod_convert_data_DB_To_APP_Get_DOUBLE(ds.Tables(0).Rows(0).Item("ps_rabat_postotak"))
                outObj.PrimkaStavka_PDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(0).Rows(0).Item("ps_pdv_id_fk"))
                outObj.PrimkaStavka_PDV_NAME = mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0).Item("gpdv_name"))
                outObj.PrimkaStavka_PDV_POSTOTAK = mod_convert_data_DB_To_APP_Get_DOUBLE(ds.Tables(0).Rows(0).Item("gpdv_postotak"))
                outObj.PrimkaStavka_Total_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(ds.Tables(0).Rows(0).Item("ps_tot_osnovica"))
                outObj.PrimkaStavka_Total_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(ds.Tables(0).Rows(0).Item("ps_tot_pdv"))
                outObj.PrimkaStavka_Total_UKUPNO = mod_convert_data_DB_To_APP_Get_DOUBLE(ds.Tables(0).Rows(0).Item("ps_tot_ukupno"))
                outObj.PrimkaStavka_Total_POV_NAK = mod_convert_data_DB_To_APP_Get_DOUBLE(ds.Tables(0).Rows(0).Item("ps_tot_povratna_naknada"))
            End If

            oDBase_API.Dispose()

            Return outObj

        Catch ex As Exception
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try
    End Function

#End Region


#End Region

End Class
