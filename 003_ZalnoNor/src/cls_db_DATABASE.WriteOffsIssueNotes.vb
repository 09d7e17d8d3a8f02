' Wraps the stored procedures for two warehouse document kinds, write-offs (OTPIS) and issue notes
' (IZDATNICA), as list reads, single-item reads, inserts, updates, deletes and write-mode
' switches. Each method builds its own cls_db_DATABASE_API from the shared connection string and
' follows the same order: clear Command, set the procedure name in SQL, call InitializeCommand,
' then set the timeout and add parameters, execute, read any output parameter, and Dispose. List
' reads sum four money columns of the result rows into totals on the returned object. Item reads
' map the first row of the first result table onto the item and keep the second table as its line
' items. Any exception is rethrown as a new Exception carrying the original message and the
' original's InnerException.
Imports System.Data.SqlClient

Partial Public Class cls_db_DATABASE



    '-----------------LISTA_OTPISA------------------------

    Public Function DBase_Skladiste_Get_LISTA_OTPISA(ByVal DateStart As DateTime, ByVal DateEnd As DateTime, ByVal v_Is_All As Boolean) As cls_sklad_OTPIS_List

        ' Returns the write-off list for a date range, or for every date when v_Is_All is set,
        ' together with the summed totals of the returned rows.
        Try
            Dim DB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim ds As New DataSet

            ' Command is cleared and SQL is assigned before InitializeCommand, and Command is only
            ' touched after that call, so the timeout and parameters must stay below it.
            DB_API.Command = Nothing
            DB_API.SQL = "Skladiste_Get_OTPISI_LIST"
            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout
            ' With v_Is_All the caller's dates are replaced by the fixed bounds 2000-01-01 and
            ' 2100-01-01. DateStart and DateEnd are still stored on the result below, so the
            ' object records what the caller passed, not what was queried.
            If v_Is_All = True Then
                DB_API.AddParameter("@day_start", SqlDbType.DateTime, 12, New DateTime(2000, 1, 1))
                DB_API.AddParameter("@day_end", SqlDbType.DateTime, 12, New DateTime(2100, 1, 1))
            Else
                DB_API.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(DateStart))
                DB_API.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
            End If
            ' Only the first result table is read, so any further result sets the procedure
            ' returns are ignored.
            DB_API.FillDataSet(ds, "otpis_list")
            Dim newOBJ As New cls_sklad_OTPIS_List
            newOBJ.DateStart = DateStart
            newOBJ.DateEnd = DateEnd
            newOBJ.IsAll = v_Is_All
            newOBJ.OtpisDTable = ds.Tables(0)
            ' The view is the table's DefaultView, so filtering or sorting it in the UI acts on
            ' the same rows the totals below were summed from.
            newOBJ.OtpisDView = newOBJ.OtpisDTable.DefaultView

            newOBJ.count_POVRATNA_NAKNADA = 0
            newOBJ.count_OSNOVICA = 0
            newOBJ.count_PDV = 0
            newOBJ.count_UKUPNO = 0

            ' Each column is passed through the DOUBLE converter and added. For example, two rows
            ' with count_ukupno 100.5 and 49.5 give count_UKUPNO = 150. With no rows every total
            ' stays 0.
            For i = 0 To newOBJ.OtpisDTable.Rows.Count - 1 Step 1
                newOBJ.count_POVRATNA_NAKNADA += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(newOBJ.OtpisDTable.Rows(i).Item("count_pov_nak"))
                newOBJ.count_OSNOVICA += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(newOBJ.OtpisDTable.Rows(i).Item("count_osnovica"))
                newOBJ.count_PDV += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(newOBJ.OtpisDTable.Rows(i).Item("count_pdv"))
                newOBJ.count_UKUPNO += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(newOBJ.OtpisDTable.Rows(i).Item("count_ukupno"))
            Next

            DB_API.Dispose()
            Return newOBJ
        Catch ex As Exception
            ' The caught exception itself is not kept as the inner exception; only its message and
            ' its own InnerException travel on.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Deletes one write-off by its key. It returns 1 whenever the procedure runs without an
    ''' exception, so a failure reaches the caller only as an exception, never as a return code.
    ''' </summary>
    Public Function DBase_Skladiste_Delete_OTPIS_ALL(ByVal otpisID As Integer) As Integer

        Try
            Dim DB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            DB_API.Command = Nothing
            DB_API.SQL = "Skladiste_Delete_OTPIS_ALL"
            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout
            ' The key goes through the app-to-DB integer converter, unlike the write-mode call
            ' below, which passes OtpisID directly.
            DB_API.AddParameter("@ot_id_pk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(otpisID))
            DB_API.ExecuteStoredProcedure()

            DB_API.Dispose()
            Return 1
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_Skladiste_Set_OTPIS_WRITE_MODE(ByVal OtpisID As Integer) As Integer
        Try
            Dim DB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DB_API.Command = Nothing
            DB_API.SQL = "Skladiste_Set_OTPIS_WRITE_MODE"
            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout

            ' The output parameter starts as DBNull and is only meaningful after
            ' ExecuteStoredProcedure has run.
            DB_API.AddParameter_Output("@RetVal", SqlDbType.Int, 12, DBNull.Value)
            DB_API.AddParameter("@ot_id_pk", SqlDbType.Int, 10, OtpisID)

            DB_API.ExecuteStoredProcedure()

            Dim retVal As Integer
            ' A null @RetVal is mapped to -1, so callers cannot tell a null result from a
            ' procedure that itself returned -1.
            If DB_API.Command.Parameters("@RetVal").Value IsNot DBNull.Value Then
                retVal = DB_API.Command.Parameters("@RetVal").Value
            Else
                retVal = -1
            End If
            DB_API.Dispose()
            Return retVal
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the unposted write-off list procedure yields at least one row. The rows'
    ''' contents are not read; only the count matters.
    ''' </summary>
    Public Function DBase_Skladiste_Check_NEPROKNJIZENI_OTPIS_EXISTS() As Boolean

        Try
            Dim DB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim ds As New DataSet

            DB_API.Command = Nothing
            DB_API.SQL = "Skladiste_Get_OTPISI_LIST_NEPROKNJIZENI"
            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout

            DB_API.FillDataSet(ds, "otpisi_list")

            Dim Response As Boolean
            ' Zero rows gives False; any positive count gives True.
            If ds.Tables(0).Rows.Count <> 0 Then
                Response = True
            Else
                Response = False
            End If

            DB_API.Dispose()
            Return Response
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    '------------------------------------------------------

    '-----------------IZDATNICE------------------------
    Public Function DBase_Skladiste_Get_IZDATNICA_INIT() As cls_sklad_IZDATNICA_Item

        ' Builds the issue-note item the init procedure describes. It either fills the item from
        ' the header row the procedure returns, or, when there is none, builds a blank item
        ' numbered from the procedure's @RetVal.
        Try
            Dim newOBJ As New cls_sklad_IZDATNICA_Item
            Dim ds As New DataSet
            Dim lastReceiptNum As Integer
            Dim DB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DB_API.Command = Nothing
            DB_API.SQL = "Skladiste_Get_INIT_IZDATNICA"
            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout
            ' The output value is read after FillDataSet, because output parameters are populated
            ' only once the command has executed.
            DB_API.AddParameter_Output("@RetVal", SqlDbType.Int, 12, DBNull.Value)
            DB_API.FillDataSet(ds, "izdatnica_info")
            If DB_API.Command.Parameters("@RetVal").Value IsNot DBNull.Value Then
                lastReceiptNum = DB_API.Command.Parameters("@RetVal").Value
            Else
                ' A null @RetVal gives -1, and that -1 then becomes Broj of the blank item.
                lastReceiptNum = -1
            End If
            ' The header comes only from the first row. Any extra rows in the first table are
            ' ignored.
            If ds.Tables(0).Rows.Count <> 0 Then
                newOBJ.ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(0).Rows(0).Item("iz_id_pk"))
                newOBJ.Broj = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(0).Rows(0).Item("iz_broj"))
                newOBJ.Time = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(ds.Tables(0).Rows(0).Item("iz_datum"))
                newOBJ.MjestoOtpremeID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(0).Rows(0).Item("iz_mo_id_fk"))
                newOBJ.MjestoOtpremeName = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0).Item("mo_oznaka"))
                newOBJ.Opis = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0).Item("iz_opis"))
                newOBJ.Napomena = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0).Item("iz_napomena"))
                newOBJ.Proknjizeno = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_BOOLEAN(ds.Tables(0).Rows(0).Item("iz_proknjizeno"))
                newOBJ.CreationTime = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(ds.Tables(0).Rows(0).Item("iz_time_created"))
            Else

                ' Placeholders for a new item: ID -1, MinValue dates and empty texts. For example,
                ' @RetVal 57 with no header row gives an item with ID -1 and Broj 57.
                newOBJ.ID = -1
                newOBJ.Broj = lastReceiptNum
                newOBJ.Time = DateTime.MinValue
                newOBJ.MjestoOtpremeID = -1
                newOBJ.MjestoOtpremeName = ""
                newOBJ.Opis = ""
                newOBJ.Napomena = ""
                newOBJ.Proknjizeno = False
                newOBJ.CreationTime = DateTime.MinValue
            End If
            ' Tables(1) is read in both branches, so the procedure must return a second result set
            ' even when the header table is empty. Otherwise this index fails and the method
            ' throws.
            newOBJ.SirovineList_DTable = ds.Tables(1)
            newOBJ.Count_POV_NAK = 0
            newOBJ.Count_OSNOVICA = 0
            newOBJ.Count_PDV = 0
            newOBJ.Count_TOTAL = 0

            'TOTAL
            newOBJ.Count_POV_NAK = 0
            ' The line-item totals are summed the same way as the list totals. For example,
            ' is_tot_pdv values 2.5 and 7.5 give Count_PDV = 10.
            For i = 0 To newOBJ.SirovineList_DTable.Rows.Count - 1 Step 1
                newOBJ.Count_POV_NAK = newOBJ.Count_POV_NAK + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(newOBJ.SirovineList_DTable.Rows(i).Item("is_tot_pov_nak"))
                newOBJ.Count_OSNOVICA = newOBJ.Count_OSNOVICA + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(newOBJ.SirovineList_DTable.Rows(i).Item("is_tot_osnovica"))
                newOBJ.Count_PDV = newOBJ.Count_PDV + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(newOBJ.SirovineList_DTable.Rows(i).Item("is_tot_pdv"))
                newOBJ.Count_TOTAL = newOBJ.Count_TOTAL + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(newOBJ.SirovineList_DTable.Rows(i).Item("is_tot_ukupno"))
            Next

            ' The view is created after the totals. It is the object that Insert and Update later
            ' hand to the table-valued parameter converter.
            newOBJ.SirovineList_DView = newOBJ.SirovineList_DTable.DefaultView
            DB_API.Dispose()
            Return newOBJ
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Loads one issue note by key. It returns Nothing when the first table has no row, so callers
    ''' must check for Nothing before using the result.
    ''' </summary>
    Public Function DBase_Skladiste_Get_IZDATNICA_BY_ID(ByVal izdatnicaID As Integer) As cls_sklad_IZDATNICA_Item

        Try
            Dim newOBJ As cls_sklad_IZDATNICA_Item = Nothing
            Dim ds As New DataSet

            Dim DB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DB_API.Command = Nothing
            DB_API.SQL = "Skladiste_Get_IZDATNICA_BY_ID"
            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout
            DB_API.AddParameter("@iz_id_pk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(izdatnicaID))
            DB_API.FillDataSet(ds, "izdatnica_info")


            ' Tables(1), the line items, is read only when a header row exists. A missing item
            ' therefore never touches the second table.
            If ds.Tables(0).Rows.Count <> 0 Then
                newOBJ = New cls_sklad_IZDATNICA_Item
                newOBJ.ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(0).Rows(0).Item("iz_id_pk"))
                newOBJ.Broj = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(0).Rows(0).Item("iz_broj"))
                newOBJ.Time = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(ds.Tables(0).Rows(0).Item("iz_datum"))
                newOBJ.MjestoOtpremeID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(0).Rows(0).Item("iz_mo_id_fk"))
                newOBJ.MjestoOtpremeName = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0).Item("mo_oznaka"))
                newOBJ.Opis = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0).Item("iz_opis"))
                newOBJ.Napomena = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0).Item("iz_napomena"))
                newOBJ.Proknjizeno = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_BOOLEAN(ds.Tables(0).Rows(0).Item("iz_proknjizeno"))
                newOBJ.CreationTime = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(ds.Tables(0).Rows(0).Item("iz_time_created"))

                newOBJ.SirovineList_DTable = ds.Tables(1)
                newOBJ.Count_POV_NAK = 0
                newOBJ.Count_OSNOVICA = 0
                newOBJ.Count_PDV = 0
                newOBJ.Count_TOTAL = 0

                'TOTAL

                For i = 0 To newOBJ.SirovineList_DTable.Rows.Count - 1 Step 1
                    newOBJ.Count_POV_NAK = newOBJ.Count_POV_NAK + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(newOBJ.SirovineList_DTable.Rows(i).Item("is_tot_pov_nak"))
                    newOBJ.Count_OSNOVICA = newOBJ.Count_OSNOVICA + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(newOBJ.SirovineList_DTable.Rows(i).Item("is_tot_osnovica"))
                    newOBJ.Count_PDV = newOBJ.Count_PDV + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(newOBJ.SirovineList_DTable.Rows(i).Item("is_tot_pdv"))
                    newOBJ.Count_TOTAL = newOBJ.Count_TOTAL + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(newOBJ.SirovineList_DTable.Rows(i).Item("is_tot_ukupno"))
                Next

                ' Same as the init path: SirovineList_DView must be set for the item to be saved
                ' later through Insert or Update.
                newOBJ.SirovineList_DView = newOBJ.SirovineList_DTable.DefaultView
            End If

            DB_API.Dispose()
            Return newOBJ
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    'iz_id_pk	
    'iz_broj	
    'iz_datum	
    'iz_mo_id_fk	
    'iz_opis	
    'iz_napomena	
    'iz_proknjizeno	
    Public Function DBase_Skladiste_Insert_IZDATNICA_ALL(ByVal InObj As cls_sklad_IZDATNICA_Item) As cls_sklad_IZDATNICA_Item
        ' Inserts a whole issue note, header and line items in one call. It writes the new key
        ' into InObj.ID and returns the same instance, so the caller's object is changed in place.
        Try
            Dim DB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DB_API.Command = Nothing
            DB_API.SQL = "Skladiste_Insert_IZDATNICA_ALL"
            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout

            ' @RetVal_ID receives the new key once the command has executed.
            DB_API.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 12, DBNull.Value)
            DB_API.AddParameter("@iz_broj", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(InObj.Broj))
            DB_API.AddParameter("@iz_datum", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(InObj.Time))
            DB_API.AddParameter("@iz_mo_id_fk", SqlDbType.Int, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(InObj.MjestoOtpremeID))
            DB_API.AddParameter("@iz_opis", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(InObj.Opis))
            DB_API.AddParameter("@iz_napomena", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(InObj.Napomena))
            DB_API.AddParameter("@iz_proknjizeno", SqlDbType.Bit, 1, InObj.Proknjizeno)
            ' The creation time is taken from the clock at insert time. Whatever
            ' InObj.CreationTime holds is not sent.
            DB_API.AddParameter("@iz_time_created", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(Now))

            ' The line items go as one Structured (table-valued) parameter built from the view,
            ' not from the table, by mod_get_datatable_DB_IZDATNICA. A Nothing view reaches that
            ' converter as is.
            DB_API.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_DATATABLE_GET_TO_DB.mod_get_datatable_DB_IZDATNICA(InObj.SirovineList_DView))

            ' The scalar result is written to ID first, then replaced by @RetVal_ID, or by -1 when
            ' the output is null. The final ID therefore always comes from the output parameter.
            InObj.ID = DB_API.ExecuteScalar()
            If DB_API.Command.Parameters("@RetVal_ID").Value IsNot DBNull.Value Then
                InObj.ID = DB_API.Command.Parameters("@RetVal_ID").Value
            Else
                InObj.ID = -1
            End If
            DB_API.Dispose()
            Return InObj
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Updates the header and line items of an existing note identified by InObj.ID. It sends the
    ''' same fields as Insert except the creation time, which this call leaves as stored. It returns
    ''' 1 whenever no exception occurs.
    ''' </summary>
    Public Function DBase_Skladiste_Update_IZDATNICA_ALL(ByVal InObj As cls_sklad_IZDATNICA_Item) As Integer
        Try
            Dim DB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DB_API.Command = Nothing
            DB_API.SQL = "Skladiste_Update_IZDATNICA_ALL"
            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout

            DB_API.AddParameter("@iz_id_pk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(InObj.ID))
            DB_API.AddParameter("@iz_broj", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(InObj.Broj))
            DB_API.AddParameter("@iz_datum", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(InObj.Time))
            DB_API.AddParameter("@iz_mo_id_fk", SqlDbType.Int, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(InObj.MjestoOtpremeID))
            DB_API.AddParameter("@iz_opis", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(InObj.Opis))
            DB_API.AddParameter("@iz_napomena", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(InObj.Napomena))
            DB_API.AddParameter("@iz_proknjizeno", SqlDbType.Bit, 1, InObj.Proknjizeno)


            ' The line items are sent again in full as a table-valued parameter. What the
            ' procedure does with the stored rows is decided inside it.
            DB_API.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_DATATABLE_GET_TO_DB.mod_get_datatable_DB_IZDATNICA(InObj.SirovineList_DView))

            Dim NumOfRowsAffected As Integer = DB_API.ExecuteScalar()

            DB_API.Dispose()
            Return 1
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' The issue-note list for a date range, or for all dates, with the same fixed bounds, stored
    ''' inputs and summed totals as the write-off list above.
    ''' </summary>
    Public Function DBase_Skladiste_Get_LISTA_IZDATNICA(ByVal DateStart As DateTime, ByVal DateEnd As DateTime, ByVal v_Is_All As Boolean) As cls_sklad_IZDATNICA_List

        Try
            Dim DB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim ds As New DataSet

            DB_API.Command = Nothing
            DB_API.SQL = "Skladiste_Get_IZDATNICE_LIST"
            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout
            If v_Is_All = True Then
                ' The fixed bounds replace the caller's dates when v_Is_All is True. DateStart and
                ' DateEnd are still copied onto the result.
                DB_API.AddParameter("@day_start", SqlDbType.DateTime, 12, New DateTime(2000, 1, 1))
                DB_API.AddParameter("@day_end", SqlDbType.DateTime, 12, New DateTime(2100, 1, 1))
            Else
                DB_API.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(DateStart))
                DB_API.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
            End If

            DB_API.FillDataSet(ds, "izdatnice_list")
            Dim newOBJ As New cls_sklad_IZDATNICA_List
            newOBJ.DateStart = DateStart
            newOBJ.DateEnd = DateEnd
            newOBJ.IsAll = v_Is_All
            newOBJ.IzdatnicaDTable = ds.Tables(0)
            newOBJ.IzdatnicaDView = newOBJ.IzdatnicaDTable.DefaultView
            newOBJ.count_POVRATNA_NAKNADA = 0
            newOBJ.count_OSNOVICA = 0
            newOBJ.count_PDV = 0
            newOBJ.count_UKUPNO = 0

            ' The totals accumulate over every returned row, so they cover the whole result, not
            ' just what a later view filter shows.
            For i = 0 To newOBJ.IzdatnicaDTable.Rows.Count - 1 Step 1
                newOBJ.count_POVRATNA_NAKNADA += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(newOBJ.IzdatnicaDTable.Rows(i).Item("count_pov_nak"))
                newOBJ.count_OSNOVICA += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(newOBJ.IzdatnicaDTable.Rows(i).Item("count_osnovica"))
                newOBJ.count_PDV += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(newOBJ.IzdatnicaDTable.Rows(i).Item("count_pdv"))
                newOBJ.count_UKUPNO += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(newOBJ.IzdatnicaDTable.Rows(i).Item("count_ukupno"))
            Next

            DB_API.Dispose()
            Return newOBJ
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Deletes one issue note by key and returns 1 on success. As with the write-off delete, errors
    ''' surface only as exceptions.
    ''' </summary>
    Public Function DBase_Skladiste_Delete_IZDATNICA_ALL(ByVal izdatnicaID As Integer) As Integer

        Try
            Dim DB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            DB_API.Command = Nothing
            DB_API.SQL = "Skladiste_Delete_IZDATNICA_ALL"
            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout
            DB_API.AddParameter("@iz_id_pk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(izdatnicaID))
            DB_API.ExecuteStoredProcedure()

            DB_API.Dispose()
            Return 1
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_Skladiste_Set_IZDATNICA_WRITE_MODE(ByVal IzdatnicaID As Integer) As Integer
        Try
            Dim DB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DB_API.Command = Nothing
            DB_API.SQL = "Skladiste_Set_IZDATNICA_WRITE_MODE"
            DB_API.InitializeCommand()
            DB_API.Command.CommandTimeout = DB_timeout

            DB_API.AddParameter_Output("@RetVal", SqlDbType.Int, 12, DBNull.Value)
            ' The key is passed as is, without the app-to-DB converter that the delete and update
            ' calls apply.
            DB_API.AddParameter("@iz_id_pk", SqlDbType.Int, 10, IzdatnicaID)

            DB_API.ExecuteStoredProcedure()

            Dim retVal As Integer
            ' The value is read after ExecuteStoredProcedure, because the output parameter is
            ' populated only by the execution.
            If DB_API.Command.Parameters("@RetVal").Value IsNot DBNull.Value Then
                retVal = DB_API.Command.Parameters("@RetVal").Value
            Else
                retVal = -1
            End If
            DB_API.Dispose()
            Return retVal
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


    '------------------------------------------------------

End Class
