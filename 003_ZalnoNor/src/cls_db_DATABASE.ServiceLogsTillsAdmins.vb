' Groups stored-procedure calls on the shared database class for reservation check-in, start logs,
' KASA rows, the activity log, administrators and Konobar session start-up. Each method follows
' the same sequence: build a new cls_db_DATABASE_API from DB_settings.v_CONNECTION_STRING, clear
' the command, name the procedure, initialize the command, apply DB_timeout, bind parameters
' through the mod_convert_data_APP_To_DB_Get_* helpers, execute, then dispose. Calls share only
' the connection string and timeout, so they can run in any order. Every failure is rethrown as a
' plain Exception that carries the original message and the original's InnerException, so callers
' can only catch Exception and read Message.
Partial Public Class cls_db_DATABASE

#Region "ReservationFunctions MNGMNT"
    ''' <summary>
    ''' Sets or clears the check-in flag of the reservation row selected by Res_ID. It returns the
    ''' constant 1 whenever the procedure runs without throwing, so the result is not a row count
    ''' and failure is reported only through the exception. Unlike the other methods here, its
    ''' handler first writes the message to the error log file, prefixed with
    ''' SaveReservationErrorModDbase and a newline, before rethrowing.
    ''' </summary>
    Public Function DBase_Management_Update_RESERVATION_CHECK_IN(ByVal Res_ID As Integer, ByVal CheckIn As Boolean) As Integer
        Try
            Dim DBaseAPI As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            With DBaseAPI

                .Command = Nothing
                .SQL = "Management_Update_RESERVATION_ZAGLAVLJE_CHECK_IN"
                ' InitializeCommand must come after the command is cleared and the procedure is
                ' named, because the next line dereferences .Command, which was just set to
                ' Nothing; moving the timeout line above this call would fail.
                .InitializeCommand()
                .Command.CommandTimeout = DB_timeout
                .AddParameter("@rzz_id_pk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(Res_ID))
                ' CheckIn is bound directly as a Bit without a conversion helper, so True is sent
                ' as 1 and False as 0.
                .AddParameter("@rzz_check_in", SqlDbType.Bit, 1, CheckIn)
                .ExecuteStoredProcedure()
                .Dispose()

            End With
            Return 1

        Catch exc As Exception
            'log error
            mod_log_ErrorFileWrite("SaveReservationErrorModDbase" & ControlChars.NewLine & exc.Message)

            'and then throw
            Throw New Exception(exc.Message, exc.InnerException)
        End Try
    End Function
#End Region

#Region "REGISTRAR"

    ''' <summary>
    ''' Records a start entry for one KASA, sending inNadnevak and inStartTime as two separate
    ''' DateTime parameters with the KASA ID. Whatever ExecuteScalar yields is stored in the Integer
    ''' and returned unchanged, so its meaning is set by the procedure rather than checked here.
    ''' </summary>
    Public Function DBase_Servis_Insert_START_LOG(ByVal inNadnevak As Date, ByVal inStartTime As DateTime, ByVal inKasaID As Integer) As Integer
        Dim VratiVrijednost As Integer
        Try
            Dim DBaseAPI As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            With DBaseAPI
                'call sp_conn
                .Command = Nothing
                .SQL = "Management_Insert_START_LOG"
                .InitializeCommand()
                .Command.CommandTimeout = DB_timeout
                ' The day and the start moment go in separate parameters; any split between date
                ' and time of day is left to the caller and the procedure.
                .AddParameter("@sp_nadnevak", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inNadnevak))
                .AddParameter("@sp_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inStartTime))
                .AddParameter("@sp_ks_id_fk", SqlDbType.Int, 35, mod_convert_data_APP_To_DB_Get_INTEGER(inKasaID))
                VratiVrijednost = .ExecuteScalar()
                .Dispose()
            End With
            Return VratiVrijednost
        Catch exc As Exception
            
            'and then throw
            Throw New Exception(exc.Message, exc.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Lists start entries for one KASA between inDay_START and inDay_END. The rows come back in a
    ''' new DataSet, and the name start_list is only a label, because the result is taken by
    ''' position.
    ''' </summary>
    Public Function DBase_Servis_Get_START_LOG(ByVal inKasaID As Integer, ByVal inDay_START As Date, ByVal inDay_END As Date) As DataTable
        Try
            Dim DBaseAPI As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DS As New DataSet
            With DBaseAPI
                'call sp_conn
                .Command = Nothing
                .SQL = "Management_Get_START_LOG"
                .InitializeCommand()
                .Command.CommandTimeout = DB_timeout
                .AddParameter("@sp_ks_id_fk", SqlDbType.Int, 35, mod_convert_data_APP_To_DB_Get_INTEGER(inKasaID))
                .AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inDay_START))
                .AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inDay_END))
                .FillDataSet(DS, "start_list")
                .Dispose()
            End With
            ' Tables(0) is indexed by position, so a procedure that returns no result set makes
            ' this throw, and the handler rewraps that like any other error.
            Return DS.Tables(0)
        Catch exc As Exception
            
            'and then throw
            Throw New Exception(exc.Message, exc.InnerException)
        End Try
    End Function

#End Region

#Region "KASE"
    ''' <summary>
    ''' Takes no parameters, so any filtering or ordering of the KASA rows happens inside
    ''' Servis_Get_KASE.
    ''' </summary>
    Public Function DBase_Servis_Get_LISTA_KASA() As DataTable
        Try
            Dim DBaseAPI As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DS As New DataSet
            With DBaseAPI
                'call sp_conn
                .Command = Nothing
                .SQL = "Servis_Get_KASE"
                .InitializeCommand()
                .Command.CommandTimeout = DB_timeout
                .FillDataSet(DS, "kasa_list")
                .Dispose()
            End With
            Return DS.Tables(0)
        Catch exc As Exception
            
            'and then throw
            Throw New Exception(exc.Message, exc.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Adds a KASA with the name and description bound as NVarChar with declared lengths 20 and 50,
    ''' so callers should keep input within those limits. It returns the ExecuteScalar result as an
    ''' Integer, not a fixed success flag.
    ''' </summary>
    Public Function DBase_Servis_Insert_KASA(ByVal kasa_name As String, ByVal kasa_description As String) As Integer
        Dim VratiVrijednost As Integer
        Try
            Dim DBaseAPI As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            With DBaseAPI
                'call sp_conn
                .Command = Nothing
                .SQL = "Servis_Insert_KASA"
                .InitializeCommand()
                .Command.CommandTimeout = DB_timeout
                .AddParameter("@ks_name", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(kasa_name))
                .AddParameter("@ks_description", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(kasa_description))
                VratiVrijednost = .ExecuteScalar()
                .Dispose()
            End With
            Return VratiVrijednost
        Catch exc As Exception
            
            'and then throw
            Throw New Exception(exc.Message, exc.InnerException)
        End Try
    End Function

    Public Function DBase_Servis_Update_KASA(ByVal kasa_ID As Integer, ByVal kasa_name As String, ByVal kasa_description As String) As Integer
        Dim VratiVrijednost As Integer
        Try
            Dim DBaseAPI As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            With DBaseAPI
                'call sp_conn
                .Command = Nothing
                .SQL = "Servis_Update_KASA"
                .InitializeCommand()
                .Command.CommandTimeout = DB_timeout
                .AddParameter("@ks_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(kasa_ID))
                .AddParameter("@ks_name", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(kasa_name))
                .AddParameter("@ks_description", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(kasa_description))
                VratiVrijednost = .ExecuteStoredProcedure()
                .Dispose()
            End With
            Return VratiVrijednost
        Catch exc As Exception
            
            'and then throw
            Throw New Exception(exc.Message, exc.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Removes the KASA with kasa_ID. No check is made here that a row matched, so 1 is returned
    ''' for any ID unless the procedure itself raises an error.
    ''' </summary>
    Public Function DBase_Servis_Delete_KASA(ByVal kasa_ID As Integer) As Integer
        Try
            Dim DBaseAPI As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            With DBaseAPI
                .Command = Nothing
                .SQL = "Servis_Delete_KASA"
                .InitializeCommand()
                .Command.CommandTimeout = DB_timeout
                .AddParameter("@ks_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(kasa_ID))
                .ExecuteStoredProcedure()
                .Dispose()
            End With
            Return 1

        Catch exc As Exception
            
            'and then throw
            Throw New Exception(exc.Message, exc.InnerException)
        End Try
    End Function

#End Region

#Region "ACTIVITY LOG"
    ''' <summary>
    ''' Reads activity entries between DateStart and DateEnd. It builds a
    ''' cls_ser_POVIJEST_AKTIVNOSTI_List from the same two dates used in the query and the first
    ''' filled table, and returns that instead of a raw DataTable.
    ''' </summary>
    Public Function DBase_Servis_Get_ACTIVITY_LOG(ByVal DateStart As Date, ByVal DateEnd As Date) As cls_ser_POVIJEST_AKTIVNOSTI_List
        Try
            Dim DBaseAPI As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DS As New DataSet
            With DBaseAPI
                'call sp_conn
                .Command = Nothing
                .SQL = "Servis_Get_ACTIVITY_LOG"
                .InitializeCommand()
                .Command.CommandTimeout = DB_timeout
                .AddParameter("@date_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
                .AddParameter("@date_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
                .FillDataSet(DS, "activity_log")
                Dim VratiLista As New cls_ser_POVIJEST_AKTIVNOSTI_List(DateStart, DateEnd, DS.Tables(0))
                .Dispose()
                Return VratiLista
            End With
        Catch exc As Exception
            
            'and then throw
            Throw New Exception(exc.Message, exc.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Writes one activity entry from the item's CurrentTime, Korisnik, Activity_Name and
    ''' Activity_Description. It returns nothing, so callers learn only of failures, through the
    ''' exception.
    ''' </summary>
    Public Sub DBase_Servis_Insert_ACTIVITY_LOG(ByVal in_LogItem As cls_ser_POVIJEST_AKTIVNOSTI_Item)
        Dim VratiVrijednost As Integer
        Try
            Dim DBaseAPI As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            With DBaseAPI
                'call sp_conn
                .Command = Nothing
                .SQL = "Servis_Insert_ACTIVITY_LOG"
                .InitializeCommand()
                .Command.CommandTimeout = DB_timeout
                .AddParameter("@ac_time", SqlDbType.DateTime, 10, mod_convert_data_APP_To_DB_Get_DATE(in_LogItem.CurrentTime))
                .AddParameter("@ac_korisnik", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(in_LogItem.Korisnik))
                .AddParameter("@ac_action", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(in_LogItem.Activity_Name))
                ' The description has a declared length of 100, while user and action have 50, so
                ' the three text fields have different limits that callers must respect.
                .AddParameter("@ac_description", SqlDbType.NVarChar, 100, mod_convert_data_APP_To_DB_Get_TEXT(in_LogItem.Activity_Description))
                VratiVrijednost = .ExecuteScalar()
                .Dispose()
            End With
            
        Catch exc As Exception
            
            'and then throw
            Throw New Exception(exc.Message, exc.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes one activity entry by ID. VratiVrijednost becomes 1 only after
    ''' ExecuteStoredProcedure returns, and every error is rethrown, so the Return after the Try
    ''' block is reached only on success and yields 1 whenever the method returns.
    ''' </summary>
    Public Function DBase_Servis_Delete_ACTIVITY_LOG(ByVal ActivityLog_ID As Integer) As Integer
        Dim VratiVrijednost As Integer
        Try
            Dim DBaseAPI As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            With DBaseAPI
                .Command = Nothing
                .SQL = "Servis_Delete_ACTIVITY_LOG"
                .InitializeCommand()
                .Command.CommandTimeout = DB_timeout
                .AddParameter("@ac_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(ActivityLog_ID))
                .ExecuteStoredProcedure()
                VratiVrijednost = 1
                .Dispose()
            End With

        Catch exc As Exception
            
            'and then throw
            Throw New Exception(exc.Message, exc.InnerException)
        End Try
        Return VratiVrijednost
    End Function

    Public Function DBase_Servis_Delete_ACTIVITY_LOG_Period(ByVal DateStart As Date, ByVal DateEnd As Date) As Integer
        Dim VratiVrijednost As Integer
        Try
            Dim DBaseAPI As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            With DBaseAPI
                .Command = Nothing
                .SQL = "Servis_Delete_ACTIVITY_LOG_PERIOD"
                .InitializeCommand()
                .Command.CommandTimeout = DB_timeout
                .AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
                .AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
                .ExecuteStoredProcedure()
                VratiVrijednost = 1
                .Dispose()
            End With

        Catch exc As Exception
            
            'and then throw
            Throw New Exception(exc.Message, exc.InnerException)
        End Try
        Return VratiVrijednost
    End Function


#End Region

#Region "ADMINISTRATOR"

    ''' <summary>
    ''' Binds no parameters and returns the first table of the filled DataSet as the administrator
    ''' list.
    ''' </summary>
    Public Function DBase_Servis_Get_ADMINISTRATORS() As DataTable
        Try
            Dim DBaseAPI As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            Dim DS As New DataSet
            With DBaseAPI
                'call sp_conn
                .Command = Nothing
                .SQL = "Servis_Get_ADMINISTRATORS"
                .InitializeCommand()
                .Command.CommandTimeout = DB_timeout
                .FillDataSet(DS, "list_admins")
                .Dispose()

            End With
            Return DS.Tables(0)
        Catch exc As Exception
            
            'and then throw
            Throw New Exception(exc.Message, exc.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Stores a new administrator from InObj's Name, Password and RFID. Password is bound as an Int
    ''' through the integer helper, so it is sent as a number rather than text. RFID goes as
    ''' NVarChar with length 25, and the ExecuteScalar result is returned as the method's Integer.
    ''' </summary>
    Public Function DBase_Servis_Insert_ADMINISTRATOR(ByVal InObj As cls_ser_ADMINISTRATOR) As Integer
        Dim VratiVrijednost As Integer
        Try
            Dim DBaseAPI As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            With DBaseAPI
                'call sp_conn
                .Command = Nothing
                .SQL = "Servis_Insert_ADMINISTRATOR"
                .InitializeCommand()
                .Command.CommandTimeout = DB_timeout
                .AddParameter("@adm_name", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(InObj.Name))
                .AddParameter("@adm_password", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.Password))
                .AddParameter("@adm_rf_id", SqlDbType.NVarChar, 25, mod_convert_data_APP_To_DB_Get_TEXT(InObj.RFID))

                VratiVrijednost = .ExecuteScalar()
                .Dispose()

            End With
            Return VratiVrijednost
        Catch exc As Exception
            
            'and then throw
            Throw New Exception(exc.Message, exc.InnerException)
        End Try
    End Function

    Public Function DBase_Servis_Update_ADMINISTRATOR(ByVal InObj As cls_ser_ADMINISTRATOR) As Integer
        Dim VratiVrijednost As Integer
        Try
            Dim DBaseAPI As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            With DBaseAPI
                'call sp_conn
                .Command = Nothing
                .SQL = "Servis_Update_ADMINISTRATOR"
                .InitializeCommand()
                .Command.CommandTimeout = DB_timeout
                .AddParameter("@adm_id_pk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.ID))
                .AddParameter("@adm_name", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(InObj.Name))
                .AddParameter("@adm_password", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.Password))
                .AddParameter("@adm_rf_id", SqlDbType.NVarChar, 25, mod_convert_data_APP_To_DB_Get_TEXT(InObj.RFID))

                VratiVrijednost = .ExecuteStoredProcedure()
                .Dispose()

            End With
            Return VratiVrijednost
        Catch exc As Exception
            
            'and then throw
            Throw New Exception(exc.Message, exc.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Removes the administrator with admin_ID and returns the constant 1 once the call completes,
    ''' without checking whether a row matched.
    ''' </summary>
    Public Function DBase_Servis_Delete_ADMINISTRATOR(ByVal admin_ID As Integer) As Integer
        Try
            Dim DBaseAPI As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            With DBaseAPI

                .Command = Nothing
                .SQL = "Servis_Delete_ADMINISTRATOR"
                .InitializeCommand()
                .Command.CommandTimeout = DB_timeout
                .AddParameter("@adm_id_pk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(admin_ID))

                .ExecuteStoredProcedure()
                .Dispose()
            End With
            Return 1

        Catch exc As Exception
       
            'and then throw
            Throw New Exception(exc.Message, exc.InnerException)
        End Try
    End Function


#End Region

#Region "KONOBAR"

    ''' <summary>
    ''' Returns the whole DataSet rather than Tables(0), so callers receive every table the fill
    ''' produced from Konobar_Init_ALL_WORKING_TABLES and must pick the ones they need by position.
    ''' </summary>
    Public Function DBase_Konobar_INIT_ALL_WORKING_TABLES() As DataSet
        Try
            Dim DBaseAPI As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DS As New DataSet
            With DBaseAPI
                'call sp_conn
                .Command = Nothing
                .SQL = "Konobar_Init_ALL_WORKING_TABLES"
                .InitializeCommand()
                .Command.CommandTimeout = DB_timeout
                .FillDataSet(DS, "kon_tables")
                .Dispose()
            End With

            Return DS
        Catch exc As Exception
            
            'and then throw
            Throw New Exception(exc.Message, exc.InnerException)
        End Try
    End Function


    ''' <summary>
    ''' Binds Konobar_ID and the current time, fills the item rows, then turns seven output
    ''' parameters into a cls_main_RACUN_Init. Each output that comes back as DBNull is replaced
    ''' with a default: -1 for the four IDs, an empty string for the note and False for the two
    ''' in-use flags. Callers therefore test against those defaults instead of DBNull.
    ''' </summary>
    Public Function DBase_Konobar_INIT_KONOBAR(ByVal Konobar_ID As Integer) As cls_main_RACUN_Init
        Try
            Dim DBaseAPI As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim VratiVrijednost As New cls_main_RACUN_Init
            Dim DS As New DataSet
            With DBaseAPI
                'call sp_conn
                .SQL = "Konobar_Init_KONOBAR"
                ' Here the procedure name is set before the command is cleared, the reverse of the
                ' other methods. Both steps still come before InitializeCommand, which is all the
                ' timeout line needs.
                .Command = Nothing
                .InitializeCommand()
                .Command.CommandTimeout = DB_timeout

                ' Each output parameter starts as DBNull, so an output the procedure never assigns
                ' is read back as DBNull and gets the default below. All seven must be on the
                ' command before the fill so the procedure can write them.
                .AddParameter_Output("@RetVal_ID_before", SqlDbType.Int, 12, DBNull.Value)
                .AddParameter_Output("@RetVal_ID_after", SqlDbType.Int, 12, DBNull.Value)
                .AddParameter_Output("@RetVal_konobar_before", SqlDbType.Int, 12, DBNull.Value)
                .AddParameter_Output("@RetVal_konobar_after", SqlDbType.Int, 12, DBNull.Value)
                .AddParameter_Output("@RetVal_napomena_before", SqlDbType.NVarChar, 50, DBNull.Value)
                .AddParameter_Output("@RetVal_in_use_before", SqlDbType.Bit, 1, DBNull.Value)
                .AddParameter_Output("@RetVal_in_use_after", SqlDbType.Bit, 1, DBNull.Value)

                .AddParameter("@wks_konobar_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(Konobar_ID))
                ' Now is the local clock of the machine running this code at the moment of the
                ' call, not the database server's time.
                .AddParameter("@wks_vrijeme", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(Now))
                .FillDataSet(DS, "OtvoreniRacun")
                ' Output values are read only after FillDataSet, because SQL Server returns output
                ' parameter values once the result rows have been consumed; reading them earlier
                ' would show the DBNull placeholders. For example, if the procedure leaves
                ' @RetVal_ID_before unset, ID_before becomes -1.
                If Not .Command.Parameters("@RetVal_ID_before").Value Is DBNull.Value Then
                    VratiVrijednost.ID_before = CType(.Command.Parameters("@RetVal_ID_before").Value, Integer)
                Else
                    VratiVrijednost.ID_before = -1
                End If
                If Not .Command.Parameters("@RetVal_ID_after").Value Is DBNull.Value Then
                    VratiVrijednost.ID_after = CType(.Command.Parameters("@RetVal_ID_after").Value, Integer)
                Else
                    VratiVrijednost.ID_after = -1
                End If
                If Not .Command.Parameters("@RetVal_konobar_before").Value Is DBNull.Value Then
                    VratiVrijednost.Kon_ID_before = CType(.Command.Parameters("@RetVal_konobar_before").Value, Integer)
                Else
                    VratiVrijednost.Kon_ID_before = -1
                End If
                If Not .Command.Parameters("@RetVal_konobar_after").Value Is DBNull.Value Then
                    VratiVrijednost.Kon_ID_after = CType(.Command.Parameters("@RetVal_konobar_after").Value, Integer)
                Else
                    VratiVrijednost.Kon_ID_after = -1
                End If
                If Not .Command.Parameters("@RetVal_napomena_before").Value Is DBNull.Value Then
                    VratiVrijednost.Napomena_before = .Command.Parameters("@RetVal_napomena_before").Value.ToString
                Else
                    VratiVrijednost.Napomena_before = ""
                End If
                If Not .Command.Parameters("@RetVal_in_use_before").Value Is DBNull.Value Then
                    VratiVrijednost.Use_before = CType(.Command.Parameters("@RetVal_in_use_before").Value, Boolean)
                Else
                    VratiVrijednost.Use_before = False
                End If
                If Not .Command.Parameters("@RetVal_in_use_after").Value Is DBNull.Value Then
                    VratiVrijednost.Use_after = CType(.Command.Parameters("@RetVal_in_use_after").Value, Boolean)
                Else
                    VratiVrijednost.Use_after = False
                End If

                ' If the procedure returns no result set, this indexing throws, and the output
                ' values already copied are lost with the rewrapped exception.
                VratiVrijednost.StavkeRacunaDTable = DS.Tables(0)

                .Dispose()
            End With
            Return VratiVrijednost
        Catch exc As Exception
          
            'and then throw
            Throw New Exception(exc.Message, exc.InnerException)
        End Try
    End Function

    Public Function DBase_Konobar_INIT_KONOBAR_STOL(ByVal Konobar_ID As Integer, ByVal Stol_ID As Integer, ByVal PristupSvimStolovima As Integer) As cls_main_RACUN_Init
        Try
            Dim blnUpdateKonobar As Boolean
            ' Only 0 gives False; any other value, such as 1 or -1, gives True, which is then sent
            ' as the Bit @wks_update_konobar.
            If PristupSvimStolovima = 0 Then
                blnUpdateKonobar = False
            Else
                blnUpdateKonobar = True
            End If
          
            Dim DBaseAPI As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim VratiVrijednost As New cls_main_RACUN_Init
            Dim DS As New DataSet
            With DBaseAPI
                'call sp_conn
                .SQL = "Konobar_Init_KONOBAR_STOL"
                .Command = Nothing
                .InitializeCommand()
                .Command.CommandTimeout = DB_timeout

                .AddParameter_Output("@RetVal_ID_before", SqlDbType.Int, 12, DBNull.Value)
                .AddParameter_Output("@RetVal_ID_after", SqlDbType.Int, 12, DBNull.Value)
                .AddParameter_Output("@RetVal_konobar_before", SqlDbType.Int, 12, DBNull.Value)
                .AddParameter_Output("@RetVal_konobar_after", SqlDbType.Int, 12, DBNull.Value)
                .AddParameter_Output("@RetVal_napomena_before", SqlDbType.NVarChar, 50, DBNull.Value)
                .AddParameter_Output("@RetVal_in_use_before", SqlDbType.Bit, 1, DBNull.Value)
                .AddParameter_Output("@RetVal_in_use_after", SqlDbType.Bit, 1, DBNull.Value)

                .AddParameter("@wks_stol_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(Stol_ID))
                .AddParameter("@wks_konobar_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(Konobar_ID))
                .AddParameter("@wks_vrijeme", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(Now))
                .AddParameter("@wks_update_konobar", SqlDbType.Bit, 1, blnUpdateKonobar)
                .FillDataSet(DS, "OtvoreniRacun")
                ' These are read after the fill for the same reason as in INIT_KONOBAR; for
                ' example, an unset @RetVal_ID_after gives ID_after = -1.
                If Not .Command.Parameters("@RetVal_ID_before").Value Is DBNull.Value Then
                    VratiVrijednost.ID_before = CType(.Command.Parameters("@RetVal_ID_before").Value, Integer)
                Else
                    VratiVrijednost.ID_before = -1
                End If
                If Not .Command.Parameters("@RetVal_ID_after").Value Is DBNull.Value Then
                    VratiVrijednost.ID_after = CType(.Command.Parameters("@RetVal_ID_after").Value, Integer)
                Else
                    VratiVrijednost.ID_after = -1
                End If
                If Not .Command.Parameters("@RetVal_konobar_before").Value Is DBNull.Value Then
                    VratiVrijednost.Kon_ID_before = CType(.Command.Parameters("@RetVal_konobar_before").Value, Integer)
                Else
                    VratiVrijednost.Kon_ID_before = -1
                End If
                If Not .Command.Parameters("@RetVal_konobar_after").Value Is DBNull.Value Then
                    VratiVrijednost.Kon_ID_after = CType(.Command.Parameters("@RetVal_konobar_after").Value, Integer)
                Else
                    VratiVrijednost.Kon_ID_after = -1
                End If
                If Not .Command.Parameters("@RetVal_napomena_before").Value Is DBNull.Value Then
                    VratiVrijednost.Napomena_before = .Command.Parameters("@RetVal_napomena_before").Value.ToString
                Else
                    VratiVrijednost.Napomena_before = ""
                End If
                If Not .Command.Parameters("@RetVal_in_use_before").Value Is DBNull.Value Then
                    VratiVrijednost.Use_before = CType(.Command.Parameters("@RetVal_in_use_before").Value, Boolean)
                Else
                    VratiVrijednost.Use_before = False
                End If
                If Not .Command.Parameters("@RetVal_in_use_after").Value Is DBNull.Value Then
                    VratiVrijednost.Use_after = CType(.Command.Parameters("@RetVal_in_use_after").Value, Boolean)
                Else
                    VratiVrijednost.Use_after = False
                End If


                ' As in INIT_KONOBAR, the first filled table becomes the item rows only after all
                ' seven outputs have been copied.
                VratiVrijednost.StavkeRacunaDTable = DS.Tables(0)

                .Dispose()
            End With
            Return VratiVrijednost
        Catch exc As Exception
       
            'and then throw
            Throw New Exception(exc.Message, exc.InnerException)
        End Try
    End Function

#End Region


End Class
