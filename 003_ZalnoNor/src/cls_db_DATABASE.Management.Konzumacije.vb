' Reads, writes and deletes consumption records and offers through stored procedures, and builds
' the result sets for the item-sales and raw-material usage reports over a date range. Every
' method runs the same sequence on a new cls_db_DATABASE_API built from the configured connection
' string: clear Command, set SQL to the procedure name, call InitializeCommand, then set the
' timeout and add parameters on the resulting db.Command. The single-record loaders copy row 0 of
' the first result table onto a model object and attach the second table as its line items. The
' report and list methods attach the first table and its DefaultView to an object. Every Catch
' rethrows a new Exception carrying the original message and inner exception.
Partial Public Class cls_db_DATABASE

    ''' <summary>
    ''' Loads one consumption record by primary key. It returns Nothing when the first result table
    ''' has no rows. Otherwise it returns a new item whose header fields come from row 0 of table 0
    ''' and whose line items are table 1. When a row is found, the procedure must therefore return
    ''' at least two result sets.
    ''' </summary>
    Public Function DBase_Management_Get_KONZUMACIJA_BY_ID(in_ID As Integer) As cls_man_KONZUMACIJA_Item
        Dim db As cls_db_DATABASE_API = Nothing
        Try
            Dim DB_Out As cls_man_KONZUMACIJA_Item = Nothing

            'Create DATA SET
            Dim DsMain As New DataSet

            db = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            db.Command = Nothing
            db.SQL = "Management_Get_KONZUMACIJA_BY_ID"
            db.InitializeCommand()
            ' Timeout and parameters can only be set after InitializeCommand, because they are
            ' applied to db.Command, which was cleared just above.
            db.Command.CommandTimeout = DB_timeout
            db.AddParameter("@kzz_id_pk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(in_ID))
            db.FillDataSet(DsMain, "konz_list")

            ' Only row 0 is read; any further rows in the first table are ignored.
            If DsMain.Tables(0).Rows.Count <> 0 Then
                DB_Out = New cls_man_KONZUMACIJA_Item
                ' Each value passes through a DB-to-app conversion helper matching the property's
                ' type, so the column types returned by the procedure must suit the helper used
                ' for them.
                DB_Out.ID = mod_convert_data_DB_To_APP_Get_INTEGER(DsMain.Tables(0).Rows(0).Item("kzz_id_pk"))
                DB_Out.Broj_Dnevni = mod_convert_data_DB_To_APP_Get_INTEGER(DsMain.Tables(0).Rows(0).Item("kzz_broj_dnevni"))
                DB_Out.Broj_Full = mod_convert_data_DB_To_APP_Get_INTEGER(DsMain.Tables(0).Rows(0).Item("kzz_broj_full"))
                DB_Out.Vrijeme = mod_convert_data_DB_To_APP_Get_DATE(DsMain.Tables(0).Rows(0).Item("kzz_vrijeme"))
                DB_Out.Nadnevak = mod_convert_data_DB_To_APP_Get_DATE(DsMain.Tables(0).Rows(0).Item("kzz_nadnevak"))


                ' From here on, each foreign key is read together with display columns from the
                ' related rows (rz_, kn_, ks_, na_, tv_ and st_ prefixes). The procedure's first
                ' result set must include all of these column names. A missing one makes Item
                ' throw, and the Catch below rethrows that exception.
                DB_Out.Racun_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DsMain.Tables(0).Rows(0).Item("kzz_racun_id_fk"))
                DB_Out.Racun_Broj_Full = mod_convert_data_DB_To_APP_Get_TEXT(DsMain.Tables(0).Rows(0).Item("rz_broj_full"))


                DB_Out.Konobar_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DsMain.Tables(0).Rows(0).Item("kzz_konobar_id_fk"))
                DB_Out.Konobar_Name = mod_convert_data_DB_To_APP_Get_TEXT(DsMain.Tables(0).Rows(0).Item("kn_name"))
                DB_Out.Konobar_Oznaka = mod_convert_data_DB_To_APP_Get_TEXT(DsMain.Tables(0).Rows(0).Item("kn_oznaka"))
                DB_Out.Konobar_Status = mod_convert_data_DB_To_APP_Get_TEXT(DsMain.Tables(0).Rows(0).Item("kn_status"))
                DB_Out.Konobar_OIB = mod_convert_data_DB_To_APP_Get_TEXT(DsMain.Tables(0).Rows(0).Item("kn_oib"))

                DB_Out.Kasa_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DsMain.Tables(0).Rows(0).Item("kzz_kasa_id_fk"))
                DB_Out.Kasa_Name = mod_convert_data_DB_To_APP_Get_TEXT(DsMain.Tables(0).Rows(0).Item("ks_name"))


                DB_Out.Narucitelj_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DsMain.Tables(0).Rows(0).Item("kzz_narucitelj_id_fk"))
                DB_Out.Narucitelj_Name = mod_convert_data_DB_To_APP_Get_TEXT(DsMain.Tables(0).Rows(0).Item("na_ime"))

                DB_Out.Tvrtka_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DsMain.Tables(0).Rows(0).Item("kzz_tvrtka_id_fk"))
                DB_Out.Tvrtka_Name = mod_convert_data_DB_To_APP_Get_TEXT(DsMain.Tables(0).Rows(0).Item("tv_ime"))
                DB_Out.Tvrtka_Address_Name = mod_convert_data_DB_To_APP_Get_TEXT(DsMain.Tables(0).Rows(0).Item("tv_adresa"))
                DB_Out.Tvrtka_Address_Number = mod_convert_data_DB_To_APP_Get_TEXT(DsMain.Tables(0).Rows(0).Item("tv_adresa_broj"))
                DB_Out.Tvrtka_Mjesto_PostanskiBroj = mod_convert_data_DB_To_APP_Get_TEXT(DsMain.Tables(0).Rows(0).Item("tv_mjesto_postanski_broj"))
                DB_Out.Tvrtka_Mjesto_Name = mod_convert_data_DB_To_APP_Get_TEXT(DsMain.Tables(0).Rows(0).Item("tv_mjesto"))
                DB_Out.Tvrtka_OIB = mod_convert_data_DB_To_APP_Get_TEXT(DsMain.Tables(0).Rows(0).Item("tv_oib"))


                DB_Out.Stol_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DsMain.Tables(0).Rows(0).Item("kzz_stol_id_fk"))
                ' The table number is read as an integer from the st_name column, while the
                ' table's display name comes from st_description.
                DB_Out.Stol_Nr = mod_convert_data_DB_To_APP_Get_INTEGER(DsMain.Tables(0).Rows(0).Item("st_name"))
                DB_Out.Stol_Name = mod_convert_data_DB_To_APP_Get_TEXT(DsMain.Tables(0).Rows(0).Item("st_description"))

                DB_Out.Napomena = mod_convert_data_DB_To_APP_Get_TEXT(DsMain.Tables(0).Rows(0).Item("kzz_napomena"))

                ' Discount percentage, pre-discount amount, both tax amounts and the total are
                ' taken as stored. Nothing is recomputed here, unlike the offer loader, which
                ' derives its base amount.
                DB_Out.Total_Popust_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(DsMain.Tables(0).Rows(0).Item("kzz_popust"))
                DB_Out.Total_Bez_Popusta = mod_convert_data_DB_To_APP_Get_DOUBLE(DsMain.Tables(0).Rows(0).Item("kzz_iznos_bez_popusta"))
                DB_Out.Total_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(DsMain.Tables(0).Rows(0).Item("kzz_pdv"))
                DB_Out.Total_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(DsMain.Tables(0).Rows(0).Item("kzz_pnp"))
                DB_Out.Total_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(DsMain.Tables(0).Rows(0).Item("kzz_iznos"))

                ' The second result set becomes the line item table, and its DefaultView is
                ' exposed so that bindings share that table's single default sort and filter
                ' state.
                DB_Out.StavkeDTable = DsMain.Tables(1)
                DB_Out.StavkeDView = DB_Out.StavkeDTable.DefaultView

            End If

            ' Nothing is returned when no record matched, so callers must check before using the
            ' result.
            Return DB_Out
        Catch ex As Exception
            ' The new exception keeps the message and the original's InnerException but not the
            ' original exception object itself, its type or its stack trace.
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            ' The Finally disposes the API object on both success and failure. db stays Nothing if
            ' the constructor itself throws, which is why the check is needed.
            If db IsNot Nothing Then db.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Deletes a consumption record by ID through Management_Delete_KONZUMACIJA_ALL. It returns the
    ''' value from ExecuteStoredProcedure unchanged, so its meaning depends on that API method and
    ''' the procedure.
    ''' </summary>
    Public Function DBase_Management_Delete_KONZUMACIJA_BY_ID(inID As Integer) As Integer
        Dim db As cls_db_DATABASE_API = Nothing
        Try

            'Create Database API CONNECTION
            db = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            db.Command = Nothing
            db.SQL = "Management_Delete_KONZUMACIJA_ALL"
            db.InitializeCommand()
            db.Command.CommandTimeout = DB_timeout
            db.AddParameter("@kzz_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inID))

            'Execute Datbase
            Dim DBase_Execute_Rez As Integer = db.ExecuteStoredProcedure()

            Return DBase_Execute_Rez

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            If db IsNot Nothing Then db.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Links a consumption record to a receipt by passing both IDs to
    ''' Management_Update_KONZUMACIJA_RACUN_POVEZNICA. The method returns 1 once the procedure has
    ''' run; any failure reaches the caller as an exception instead of a different return value.
    ''' </summary>
    Public Function DBase_Management_Update_KONZUMACIJA_ZAGLAVLJE_RACUN(KonzumacijaID As Integer, RacunID As Integer) As Integer
        Try

            'Create Database API CONNECTION
            Dim db As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            db.Command = Nothing
            db.SQL = "Management_Update_KONZUMACIJA_RACUN_POVEZNICA"
            db.InitializeCommand()
            db.Command.CommandTimeout = DB_timeout
            db.AddParameter("@kzz_id_pk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(KonzumacijaID))
            db.AddParameter("@kzz_racun_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(RacunID))

            'Execute Datbase
            db.ExecuteStoredProcedure()
            db.Dispose()

            '1 - ok
            Return 1

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Builds the item-sales report. Its date range is read from var_UseTime_Start and
    ''' var_UseTime_end on the object passed in. The result table, its view and the summed total are
    ''' set on that object, which is then returned.
    ''' </summary>
    Public Function DBase_Management_Get_KONZUMACIJE_UTROSAK_ARTIKLA(InObj As cls_man_KONZUMACIJA_Utrosak_Artikala) As cls_man_KONZUMACIJA_Utrosak_Artikala
        Dim db As cls_db_DATABASE_API = Nothing
        Try

            'Create Database API CONNECTION
            db = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            'Create DATA SET
            Dim DsMain As New DataSet

            db.Command = Nothing
            db.SQL = "Management_Get_KONZUMACIJA_PRODANI_ARTIKLI"
            db.InitializeCommand()
            db.Command.CommandTimeout = DB_timeout
            db.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.var_UseTime_Start))
            db.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.var_UseTime_end))
            db.FillDataSet(DsMain, "res_list")


            ' ResOut is assigned from InObj, so the report results are written onto the caller's
            ' object instead of a newly constructed one.
            Dim ResOut As cls_man_KONZUMACIJA_Utrosak_Artikala = InObj
            ResOut.Result_DTable = DsMain.Tables(0)
            ResOut.Result_DView = ResOut.Result_DTable.DefaultView

            'Totla za prikazati na dnu
            ResOut.TOT_Total = 0
            For Each ResRow As DataRow In ResOut.Result_DTable.Rows
                ResOut.TOT_Total += mod_convert_data_DB_To_APP_Get_DOUBLE(ResRow("Total"))
            Next

            Return ResOut

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            If db IsNot Nothing Then db.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Builds the raw-material usage report for the same kind of date range. Unlike the item
    ''' report, it computes no total; it only sets the result table and its view on the object
    ''' passed in.
    ''' </summary>
    Public Function DBase_Management_Get_KONZUMACIJE_UTROSAK_SIROVINA(InObj As cls_man_KONZUMACIJA_Utrosak_Sirovina) As cls_man_KONZUMACIJA_Utrosak_Sirovina
        Try

            'Create Database API CONNECTION
            Dim db As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            'Create DATA SET
            Dim DsMain As New DataSet

            db.Command = Nothing
            db.SQL = "Management_Get_KONZUMACIJA_UTROSAK_SIROVINE"
            db.InitializeCommand()
            db.Command.CommandTimeout = DB_timeout
            db.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.var_UseTime_Start))
            db.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.var_UseTime_end))
            db.FillDataSet(DsMain, "res_list")

            Dim ResOut As cls_man_KONZUMACIJA_Utrosak_Sirovina = InObj
            ResOut.Result_DTable = DsMain.Tables(0)
            ResOut.Result_DView = ResOut.Result_DTable.DefaultView

            db.Dispose()

            Return ResOut

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_Management_Insert_PONUDA(inObj As cls_man_PONUDA_Item) As cls_man_PONUDA_Item
        Dim db As cls_db_DATABASE_API = Nothing
        Try

            Dim ResOut As cls_man_PONUDA_Item
            ResOut = inObj

            db = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            db.Command = Nothing
            db.SQL = "Management_Insert_PONUDA_ALL"
            db.InitializeCommand()
            db.Command.CommandTimeout = DB_timeout

            ' The output parameter starts as DBNull. After execution, its Value holds whatever the
            ' procedure assigned to it.
            db.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 12, DBNull.Value)
            db.AddParameter("@pnz_broj", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Broj))
            db.AddParameter("@pnz_nadnevak", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inObj.Nadnevak))
            db.AddParameter("@pnz_kn_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Konobar_ID))
            db.AddParameter("@pnz_tv_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Tvrtka_ID))
            db.AddParameter("@pnz_napomena", SqlDbType.NVarChar, 100, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Napomena))
            ' SqlDbType.Structured sends the DataTable as a table-valued parameter, so its columns
            ' must line up with the server-side table type the procedure declares.
            db.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_get_datatable_DB_PONUDA(inObj.Stavke_Ponuda_DView))


            ' The scalar result is written to ID first but is then replaced by the output
            ' parameter's value. The final ID therefore depends only on @RetVal_ID: -1 when it is
            ' still DBNull, otherwise that value converted with CInt.
            ResOut.ID = db.ExecuteScalar()
            If db.Command.Parameters("@RetVal_ID").Value Is DBNull.Value Then
                ResOut.ID = -1
            Else
                ResOut.ID = CInt(db.Command.Parameters("@RetVal_ID").Value)
            End If

            Return ResOut

        Catch ex As Exception
            ' The error is written to the log file before rethrowing. The update method below
            ' writes the same fixed prefix.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("SaveReservationErrorModDbase" & vbCrLf & ex.Message)
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            If db IsNot Nothing Then db.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Updates an existing offer by its ID, sending the header fields and the full current line
    ''' item table from Stavke_Ponuda_DView in one call. The input object is returned as it was
    ''' passed in; nothing read back from the database is applied to it.
    ''' </summary>
    Public Function DBase_Management_Update_PONUDA(inObj As cls_man_PONUDA_Item) As cls_man_PONUDA_Item
        Dim db As cls_db_DATABASE_API = Nothing
        Try

            Dim ResOut As cls_man_PONUDA_Item
            ResOut = inObj

            db = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            db.Command = Nothing
            db.SQL = "Management_Update_PONUDA_ALL"
            db.InitializeCommand()
            db.Command.CommandTimeout = DB_timeout


            db.AddParameter("@pnz_id_pk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.ID))
            db.AddParameter("@pnz_broj", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Broj))
            db.AddParameter("@pnz_nadnevak", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inObj.Nadnevak))
            db.AddParameter("@pnz_kn_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Konobar_ID))
            db.AddParameter("@pnz_tv_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Tvrtka_ID))
            db.AddParameter("@pnz_napomena", SqlDbType.NVarChar, 100, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Napomena))
            db.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_get_datatable_DB_PONUDA(inObj.Stavke_Ponuda_DView))

            db.ExecuteStoredProcedure()

            Return ResOut

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("SaveReservationErrorModDbase" & vbCrLf & ex.Message)
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            If db IsNot Nothing Then db.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Deletes an offer by ID through Management_Delete_PONUDA_ALL. It returns 1 after the
    ''' procedure has run; failures surface as exceptions instead.
    ''' </summary>
    Public Function DBase_Management_Delete_PONUDA(inID As Integer) As Integer
        Try

            Dim db As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            db.Command = Nothing
            db.SQL = "Management_Delete_PONUDA_ALL"
            db.InitializeCommand()
            db.Command.CommandTimeout = DB_timeout

            db.AddParameter("@pnz_id_pk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inID))

            db.ExecuteStoredProcedure()

            db.Dispose()

            '1 - ok
            Return 1

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Loads one offer by ID, following the same pattern as the consumption loader. It returns
    ''' Nothing if table 0 is empty. Otherwise header fields come from row 0 and the line items from
    ''' table 1, so two result sets are required when a row is found.
    ''' </summary>
    Public Function DBase_Management_Get_PONUDA_BY_ID(in_ID As Integer) As cls_man_PONUDA_Item
        Try


            Dim DBOut As cls_man_PONUDA_Item = Nothing

            Dim DsMain As New DataSet

            Dim db As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            db.Command = Nothing
            db.SQL = "Management_Get_PONUDA_BY_ID"
            db.InitializeCommand()
            db.Command.CommandTimeout = DB_timeout

            ' The ID is added to the parameter as it was received, without going through
            ' mod_convert_data_APP_To_DB_Get_INTEGER.
            db.AddParameter("@pnz_id_pk", SqlDbType.Int, 12, in_ID)
            db.FillDataSet(DsMain, "ponude_list")


            If DsMain.Tables(0).Rows.Count <> 0 Then

                DBOut = New cls_man_PONUDA_Item

                DBOut.ID = mod_convert_data_DB_To_APP_Get_INTEGER(DsMain.Tables(0).Rows(0).Item("pnz_id_pk"))
                DBOut.Broj = mod_convert_data_DB_To_APP_Get_INTEGER(DsMain.Tables(0).Rows(0).Item("pnz_broj"))
                DBOut.Nadnevak = mod_convert_data_DB_To_APP_Get_DATE(DsMain.Tables(0).Rows(0).Item("pnz_nadnevak"))

                DBOut.Konobar_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DsMain.Tables(0).Rows(0).Item("pnz_kn_id_fk"))
                DBOut.Konobar_Name = mod_convert_data_DB_To_APP_Get_TEXT(DsMain.Tables(0).Rows(0).Item("kn_name"))

                DBOut.Tvrtka_ID = mod_convert_data_DB_To_APP_Get_INTEGER(DsMain.Tables(0).Rows(0).Item("pnz_tv_id_fk"))
                DBOut.Tvrtka_Name = mod_convert_data_DB_To_APP_Get_TEXT(DsMain.Tables(0).Rows(0).Item("tv_ime"))
                DBOut.Tvrtka_Address_Name = mod_convert_data_DB_To_APP_Get_TEXT(DsMain.Tables(0).Rows(0).Item("tv_adresa"))
                DBOut.Tvrtka_Address_Number = mod_convert_data_DB_To_APP_Get_TEXT(DsMain.Tables(0).Rows(0).Item("tv_adresa_broj"))
                DBOut.Tvrtka_Mjesto_Name = mod_convert_data_DB_To_APP_Get_TEXT(DsMain.Tables(0).Rows(0).Item("tv_mjesto"))
                DBOut.Tvrtka_Mjesto_PostanskiBroj = mod_convert_data_DB_To_APP_Get_TEXT(DsMain.Tables(0).Rows(0).Item("tv_mjesto_postanski_broj"))
                DBOut.Tvrtka_OIB = mod_convert_data_DB_To_APP_Get_TEXT(DsMain.Tables(0).Rows(0).Item("tv_oib"))

                DBOut.Napomena = mod_convert_data_DB_To_APP_Get_TEXT(DsMain.Tables(0).Rows(0).Item("pnz_napomena"))

                ' The tax and grand total amounts come from the count_ columns of the first result
                ' set.
                DBOut.Tot_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(DsMain.Tables(0).Rows(0).Item("count_pnp"))
                DBOut.Tot_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(DsMain.Tables(0).Rows(0).Item("count_pdv"))
                DBOut.Tot_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(DsMain.Tables(0).Rows(0).Item("count_ukupno"))
                ' The base amount is derived here, not read from the database. For example, a
                ' total of 125.00 with 3.00 in PNP and 22.00 in PDV gives 100.00.
                DBOut.Tot_Osnovica = DBOut.Tot_Ukupno - DBOut.Tot_PNP - DBOut.Tot_PDV


                DBOut.Stavke_Ponuda_DTable = DsMain.Tables(1)
                DBOut.Stavke_Ponuda_DView = DBOut.Stavke_Ponuda_DTable.DefaultView


            End If

            ' This disposal runs only when the code above completed without throwing.
            db.Dispose()

            Return DBOut

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Lists offer headers whose dates fall in the given range, as defined by the procedure. The
    ''' first result table and its DefaultView are placed on a new list object, and its totals are
    ''' recalculated before the object is returned.
    ''' </summary>
    Public Function DBase_Management_Get_PONUDA_ZAGLAVLJE_LIST(DateStart As Date, DateEnd As Date) As cls_man_PONUDA_List
        Try

            Dim DsMain As New DataSet

            Dim db As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            db.Command = Nothing
            db.SQL = "Management_Get_PONUDA_ZAGLAVLJE"
            db.InitializeCommand()
            db.Command.CommandTimeout = DB_timeout

            db.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            db.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))

            db.FillDataSet(DsMain, "start_list")

            Dim DBOut As New cls_man_PONUDA_List
            ' When the first table has no rows, the list object is still returned, holding an
            ' empty table.
            DBOut.Ponude_DTable = DsMain.Tables(0)
            DBOut.Ponude_DView = DBOut.Ponude_DTable.DefaultView

            'Total Calculation
            DBOut.Recalculate_Total_Values()

            db.Dispose()

            Return DBOut

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

End Class
