' Reads, saves and deletes open table bills, and stores fiscalization results on finished bills,
' with each step going through a stored procedure. Every method builds its own cls_db_DATABASE_API
' from DB_settings.v_CONNECTION_STRING and sets the procedure name in SQL. It then calls
' InitializeCommand, sets DB_timeout on the command it created, adds parameters converted by
' mod_CONVERT_DATA, runs the procedure and disposes the API object. Open-bill methods are keyed by
' table ID or bill ID through @wks_* parameters. Fiscalization methods write onto the bill row
' named by @rz_id_pk. Every method rethrows any failure as a general Exception with the original
' message.
Partial Public Class cls_db_DATABASE

#Region "KONOBAR FUNKCIE"

    ''' <summary>
    ''' Looks up the open bill for a table from the procedure's output parameters only and returns a
    ''' header object, never Nothing.
    ''' </summary>
    Public Function DBase_Konobar_Get_OTVORENI_RACUN_INFO(in_Stol_ID As Integer) As cls_main_OTVORENI_RACUN_Info
        Try
            Dim x_Dbase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim x_Racun As New cls_main_OTVORENI_RACUN_Info
            Dim x_DataSet As New DataSet

            x_Dbase.SQL = "Konobar_Get_OTVORENI_RACUN_STOL_INFO"
            x_Dbase.Command = Nothing
            x_Dbase.InitializeCommand()
            x_Dbase.Command.CommandTimeout = DB_timeout

            ' Output values start as DBNull, so any value the procedure leaves unset can be
            ' detected by the checks below.
            x_Dbase.AddParameter_Output("@RetVal", SqlDbType.Int, 12, DBNull.Value)
            x_Dbase.AddParameter_Output("@RetVal_konobar", SqlDbType.Int, 12, DBNull.Value)
            x_Dbase.AddParameter_Output("@RetVal_in_use", SqlDbType.Bit, 1, DBNull.Value)
            x_Dbase.AddParameter("@wks_stol_id_fk", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(in_Stol_ID))

            ' The filled DataSet is never read afterwards; the call is needed only so the command
            ' runs and fills the output parameters read next.
            x_Dbase.FillDataSet(x_DataSet, "OtvRacunDetails")

            ' A DBNull result falls back to a sentinel: for example, if no value comes back for a
            ' table, the result is ID -1, Konobar_ID -1 and Is_Used False.
            If (Not (x_Dbase.Command.Parameters("@RetVal").Value) Is DBNull.Value) Then
                x_Racun.ID = CType(x_Dbase.Command.Parameters("@RetVal").Value, Integer)
            Else : x_Racun.ID = -1
            End If

            If (Not (x_Dbase.Command.Parameters("@RetVal_konobar").Value) Is DBNull.Value) Then
                x_Racun.Konobar_ID = CType(x_Dbase.Command.Parameters("@RetVal_konobar").Value, Integer)
            Else : x_Racun.Konobar_ID = -1
            End If

            If (Not (x_Dbase.Command.Parameters("@RetVal_in_use").Value) Is DBNull.Value) Then
                x_Racun.Is_Used = CType(x_Dbase.Command.Parameters("@RetVal_in_use").Value, Boolean)
            Else : x_Racun.Is_Used = False
            End If

            ' Stol_ID is copied from the argument, not read from the database, so it is set even
            ' when ID came back as -1.
            x_Racun.Stol_ID = in_Stol_ID

            x_Dbase.Dispose()

            Return x_Racun

        Catch ex As Exception : Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


    ''' <summary>
    ''' Loads one open bill with its waiter, table, total and line items. It returns Nothing when
    ''' the first result table has no rows.
    ''' </summary>
    Public Function DBase_Konobar_Get_OTVORENI_RACUN_BY_ID(ID As Integer) As cls_main_OTVORENI_RACUN
        Try
            Dim x_Dbase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim x_DataSet As New DataSet
            Dim Racun As cls_main_OTVORENI_RACUN

            x_Dbase.Command = Nothing
            x_Dbase.SQL = "Management_Get_OTVORENI_RACUN_BY_ID"
            x_Dbase.InitializeCommand()
            x_Dbase.Command.CommandTimeout = DB_timeout

            x_Dbase.AddParameter("@wks_id_pk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(ID))

            x_Dbase.FillDataSet(x_DataSet, "otvoreni_stolovi_list")

            If x_DataSet.Tables(0).Rows.Count = 0 Then
                Racun = Nothing
            Else
                Racun = New cls_main_OTVORENI_RACUN

                ' Only the first row of the first table is mapped, and each column goes through a
                ' DB_To_APP converter for its target type.
                Racun.ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(x_DataSet.Tables(0).Rows(0).Item("wks_id_pk"))
                Racun.Vrijeme = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(x_DataSet.Tables(0).Rows(0).Item("wks_vrijeme"))
                Racun.Is_Used = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_BOOLEAN(x_DataSet.Tables(0).Rows(0).Item("wks_is_used"))

                Racun.Konobar_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(x_DataSet.Tables(0).Rows(0).Item("wks_konobar_id_fk"))
                Racun.Konobar_Name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(x_DataSet.Tables(0).Rows(0).Item("kn_name"))
                Racun.Konobar_Oznaka = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(x_DataSet.Tables(0).Rows(0).Item("kn_oznaka"))
                Racun.Konobar_Status = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(x_DataSet.Tables(0).Rows(0).Item("kn_status"))
                Racun.Konobar_OIB = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(x_DataSet.Tables(0).Rows(0).Item("kn_oib"))

                Racun.Stol_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(x_DataSet.Tables(0).Rows(0).Item("wks_stol_id_fk"))
                ' st_name is converted as an integer into Stol_Number, while st_description
                ' supplies the text of Stol_Name.
                Racun.Stol_Number = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(x_DataSet.Tables(0).Rows(0).Item("st_name"))
                Racun.Stol_Name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(x_DataSet.Tables(0).Rows(0).Item("st_description"))
                Racun.Total_Ukupno = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(x_DataSet.Tables(0).Rows(0).Item("suma"))

                ' When a row is found, the procedure must return a second table holding the line
                ' items. The view is that table's DefaultView, so both properties point to the
                ' same rows, and the save method later reads this view.
                Racun.Stavke_DTable = x_DataSet.Tables(1)
                Racun.Stavke_DView = Racun.Stavke_DTable.DefaultView

            End If

            x_Dbase.Dispose()

            Return Racun

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Saves an open bill as a whole, or deletes it when it has no items and is not marked as in
    ''' use.
    ''' </summary>
    Public Function DBase_Konobar_Update_OTVORENI_RACUN_ALL(in_Racun As cls_main_OTVORENI_RACUN) As Integer
        Try
            ' DataView.Count counts only rows visible through the view's filter. For example, 0
            ' visible items with Is_Used False leads to the delete procedure, while 0 items with
            ' Is_Used True still runs the update with an empty item table. And evaluates both
            ' sides, so Stavke_DView must not be Nothing.
            If in_Racun.Stavke_DView.Count = 0 And in_Racun.Is_Used = False Then
                Dim x_Dbase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

                x_Dbase.Command = Nothing
                x_Dbase.SQL = "Konobar_Delete_OTVORENI_RACUN_ALL"
                x_Dbase.InitializeCommand()
                x_Dbase.Command.CommandTimeout = DB_timeout

                x_Dbase.AddParameter("@wks_id_pk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(in_Racun.ID))

                x_Dbase.ExecuteStoredProcedure()

                x_Dbase.Dispose()
            Else
                Dim x_Dbase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

                x_Dbase.Command = Nothing
                x_Dbase.SQL = "Konobar_Update_OTVORENI_RACUN_ALL"
                x_Dbase.InitializeCommand()
                x_Dbase.Command.CommandTimeout = DB_timeout

                x_Dbase.AddParameter("@wks_id_pk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(in_Racun.ID))
                x_Dbase.AddParameter("@wks_napomena", SqlDbType.NVarChar, 200, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(in_Racun.Napomena))
                ' The saved time is always the current clock, not in_Racun.Vrijeme.
                x_Dbase.AddParameter("@wks_vrijeme", SqlDbType.DateTime, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(Now))
                x_Dbase.AddParameter("@wks_is_used", SqlDbType.Bit, 1, in_Racun.Is_Used)

                ' The items go to the procedure as one structured (table-valued) parameter, built
                ' from the view by the mod_DATATABLE_GET_TO_DB helper.
                x_Dbase.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_DATATABLE_GET_TO_DB.mod_get_datatable_DB_RACUN_OTVORENI(in_Racun.Stavke_DView))

                x_Dbase.ExecuteStoredProcedure()

                x_Dbase.Dispose()
            End If


            ' 1 is returned from both the delete path and the update path; failure is reported
            ' only by the exception.
            Return 1
        Catch ex As Exception : Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Updates only the header of an open bill: its waiter, its table and the in-use flag. The line
    ''' items are left as they are. It returns 1 on success.
    ''' </summary>
    Public Function DBase_Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE(in_ID As Integer, in_Is_Used As Boolean, in_Konobar_ID As Integer, in_Stol_ID As Integer) As Integer
        Try
            Dim x_Dbase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            x_Dbase.Command = Nothing
            x_Dbase.SQL = "Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE"
            x_Dbase.InitializeCommand()
            x_Dbase.Command.CommandTimeout = DB_timeout

            x_Dbase.AddParameter("@wks_id_pk", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(in_ID))
            x_Dbase.AddParameter("@wks_konobar_id_fk", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(in_Konobar_ID))
            x_Dbase.AddParameter("@wks_stol_id_fk", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(in_Stol_ID))
            x_Dbase.AddParameter("@wks_is_used", SqlDbType.Bit, 1, in_Is_Used)

            x_Dbase.ExecuteStoredProcedure()

            x_Dbase.Dispose()

            Return 1
        Catch ex As Exception : Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Stores the given ZKI string on the bill row with ID v_racun_ID. It returns 1 on success.
    ''' </summary>
    Public Function DBase_Konobar_Update_RACUN_FISKALIZACIJA_ZKI(v_racun_ID As Integer, v_ZKI As String) As Integer
        Try
            Dim x_Dbase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            x_Dbase.Command = Nothing
            x_Dbase.SQL = "Konobar_Update_RACUN_FISKAL_ZKI"
            x_Dbase.InitializeCommand()
            x_Dbase.Command.CommandTimeout = DB_timeout

            ' This key is a bill ID (@rz_id_pk), not an open-bill ID (@wks_id_pk) like the methods
            ' above use.
            x_Dbase.AddParameter("@rz_id_pk", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(v_racun_ID))
            x_Dbase.AddParameter("@rz_fis_zastitni_kod", SqlDbType.NVarChar, 40, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(v_ZKI))

            x_Dbase.ExecuteStoredProcedure()

            x_Dbase.Dispose()

            Return 1
        Catch ex As Exception : Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Writes the fiscalization data held in CreatedBillObject onto its bill row, then hands the
    ''' same object back.
    ''' </summary>
    Public Function DBase_Konobar_Update_RACUN_FISKALIZACIJA_ARCHIVE(CreatedBillObject As cls_main_RACUN) As cls_main_RACUN
        Try


            Dim x_Dbase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            x_Dbase.Command = Nothing
            x_Dbase.SQL = "Konobar_Update_RACUN_FISKAL"
            x_Dbase.InitializeCommand()
            x_Dbase.Command.CommandTimeout = DB_timeout


            ' Every field below goes to the row identified by Racun_ID. Text and date values pass
            ' through the APP_To_DB converters, while the bit flag Fisk_naknadna_dostava is passed
            ' as it is.
            x_Dbase.AddParameter("@rz_id_pk", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(CreatedBillObject.Racun_ID))

            x_Dbase.AddParameter("@rz_fis_uuid", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(CreatedBillObject.Fisk_uuid))
            x_Dbase.AddParameter("@rz_fis_vrijeme_slanja", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(CreatedBillObject.Fisk_fis_vrijeme_slanja))
            x_Dbase.AddParameter("@rz_fis_vrijeme_obrade", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(CreatedBillObject.Fisk_fis_vrijeme_obrade))
            x_Dbase.AddParameter("@rz_fis_jir", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(CreatedBillObject.Fisk_fis_jir))
            x_Dbase.AddParameter("@rz_fis_paragon_broj", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(CreatedBillObject.Fisk_fis_paragon_broj))
            x_Dbase.AddParameter("@rz_fis_naknadna_dostava", SqlDbType.Bit, 1, CreatedBillObject.Fisk_naknadna_dostava)
            x_Dbase.AddParameter("@rz_fis_storno_sign", SqlDbType.NVarChar, 1, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(CreatedBillObject.Fisk_storno_sign))
            x_Dbase.AddParameter("@rz_fis_racun_source_id", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(CreatedBillObject.Fisk_racun_source_id))
            x_Dbase.AddParameter("@rz_fis_np", SqlDbType.NVarChar, 1, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(CreatedBillObject.Fisk_fis_np))

            x_Dbase.ExecuteStoredProcedure()

            ' The result is the object passed in, unchanged; nothing from the procedure is read
            ' back into it. It is set before Dispose, so the return value is already fixed if the
            ' method ends normally.
            DBase_Konobar_Update_RACUN_FISKALIZACIJA_ARCHIVE = CreatedBillObject

            x_Dbase.Dispose()
        Catch ex As Exception : Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Counterpart of the method above for the Nap fields: it writes the separate Nap fiscalization
    ''' data of the same bill and returns the object passed in.
    ''' </summary>
    Public Function DBase_Konobar_Update_RACUN_FISKALIZACIJA_NAPOJNICE_ARCHIVE(CreatedBillObject As cls_main_RACUN) As cls_main_RACUN
        Try

            Dim x_Dbase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            x_Dbase.Command = Nothing
            x_Dbase.SQL = "Konobar_Update_RACUN_FISKAL_NAPOJNICA"
            x_Dbase.InitializeCommand()
            x_Dbase.Command.CommandTimeout = DB_timeout

            x_Dbase.AddParameter("@rz_id_pk", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(CreatedBillObject.Racun_ID))
            x_Dbase.AddParameter("@rz_fis_nap_uuid", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(CreatedBillObject.Fisk_Nap_uuid))
            x_Dbase.AddParameter("@rz_fis_nap_vrijeme_slanja", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(CreatedBillObject.Fisk_Nap_vrijeme_slanja))
            x_Dbase.AddParameter("@rz_fis_nap_vrijeme_obrade", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(CreatedBillObject.Fisk_Nap_vrijeme_obrade))
            ' The amount and the two bit flags are passed without the converters, so their values
            ' reach the procedure exactly as they are held on the object.
            x_Dbase.AddParameter("@rz_fis_nap_iznos", SqlDbType.Decimal, 12, CreatedBillObject.Fisk_Nap_Iznos)
            x_Dbase.AddParameter("@rz_fis_nap_pl_id_fk", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(CreatedBillObject.Fisk_Nap_Placanje_ID))
            x_Dbase.AddParameter("@rz_fis_nap_naknadna_dostava", SqlDbType.Bit, 1, CreatedBillObject.Fisk_Nap_NaknadnaDostava)
            x_Dbase.AddParameter("@rz_fis_nap_fiskalizirano", SqlDbType.Bit, 1, CreatedBillObject.Fisk_Nap_Fiskalizirano)
            x_Dbase.AddParameter("@rz_fis_nap_np", SqlDbType.NVarChar, 1, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(CreatedBillObject.Fisk_Nap_np))

            x_Dbase.ExecuteStoredProcedure()

            ' As in the method above, the passed object is returned without anything from the
            ' procedure written back into it.
            DBase_Konobar_Update_RACUN_FISKALIZACIJA_NAPOJNICE_ARCHIVE = CreatedBillObject

            x_Dbase.Dispose()
        Catch ex As Exception : Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Deletes the open bill in all cases, using the same procedure as the no-items branch of the
    ''' save method. Only in_Racun.ID is read, and 1 is returned on success.
    ''' </summary>
    Public Function DBase_Konobar_Delete_OTVORENI_RACUN_ALL(in_Racun As cls_main_OTVORENI_RACUN) As Integer
        Try
            Dim x_Dbase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            x_Dbase.Command = Nothing
            x_Dbase.SQL = "Konobar_Delete_OTVORENI_RACUN_ALL"
            x_Dbase.InitializeCommand()
            x_Dbase.Command.CommandTimeout = DB_timeout

            x_Dbase.AddParameter("@wks_id_pk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(in_Racun.ID))

            x_Dbase.ExecuteStoredProcedure()

            x_Dbase.Dispose()


            Return 1
        Catch ex As Exception : Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

#End Region


End Class
