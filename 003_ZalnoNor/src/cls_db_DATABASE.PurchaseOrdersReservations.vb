' Runs the stored procedures behind NABAVNI_NALOG records and reservations: fetching the next
' PONUDA number, listing headers, loading one record with its Stavke rows, and inserting, updating
' and deleting. Every method follows the same sequence on a fresh cls_db_DATABASE_API built from
' DB_settings.v_CONNECTION_STRING: clear Command, set SQL to the procedure name, call
' InitializeCommand, apply DB_timeout, add parameters, execute, then Dispose. Values go to the
' database through the mod_convert_data_APP_To_DB helpers and come back through the DB_To_APP
' ones, while Stavke rows travel as a structured table parameter built from the item's view. Any
' exception is rethrown as a new Exception carrying the original message and inner exception.
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Net.Mime
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.IO.Ports

Imports Infragistics.Win

Partial Public Class cls_db_DATABASE

#Region "Management_Item - NABAVNI_NALOG"

    Public Function DBase_Management_Get_PONUDA_BROJ_NEXT() As Integer
        Try
            Dim dbf_management As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            Dim dtb_list As New DataSet
            dbf_management.SQL = "Management_Get_PONUDA_BROJ_NEXT"
            ' Command is cleared and InitializeCommand is then called for the procedure named in
            ' SQL. CommandTimeout is applied only after that call, which is where the command used
            ' below is prepared.
            dbf_management.Command = Nothing

            dbf_management.InitializeCommand()
            dbf_management.Command.CommandTimeout = DB_timeout
            ' The output parameter starts as DBNull, so a procedure that never assigns it leaves
            ' DBNull and leads to the -1 branch below.
            dbf_management.AddParameter_Output("@RetVal", SqlDbType.Int, 12, DBNull.Value)

            dbf_management.ExecuteStoredProcedure()

            Dim RetVal As Integer

            If dbf_management.Command.Parameters("@RetVal").Value IsNot DBNull.Value Then
                RetVal = dbf_management.Command.Parameters("@RetVal").Value
            Else
                RetVal = -1
            End If

            dbf_management.Dispose()

            Return RetVal

        Catch ex As Exception
            ' The rethrown Exception keeps only the message and the original's InnerException, so
            ' callers see a plain Exception whatever type was first raised.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Returns the NABAVNI_NALOG header rows that Management_Get_NABAVNI_NALOG_ZAGLAVLJE selects
    ''' from the two bounds. The first table of the filled DataSet becomes NabavniNalozi_DTable and
    ''' its DefaultView becomes NabavniNalozi_DView, so sorting or filtering the view acts on that
    ''' same table.
    ''' </summary>
    Public Function DBase_Management_Get_NABAVNI_NALOG_ZAGLAVLJE_LIST(DateStart As Date, DateEnd As Date) As cls_man_NABAVNI_NALOG_List
        Try
            Dim dtb_list As New DataSet
            Dim dbf_management As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            dbf_management.Command = Nothing

            dbf_management.SQL = "Management_Get_NABAVNI_NALOG_ZAGLAVLJE"
            dbf_management.InitializeCommand()
            dbf_management.Command.CommandTimeout = DB_timeout

            ' Both bounds pass through mod_convert_data_APP_To_DB_Get_DATE, the same conversion
            ' used by every date parameter in this class, and both are always sent. Which rows
            ' fall inside them is decided by the procedure.
            dbf_management.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            dbf_management.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))

            dbf_management.FillDataSet(dtb_list, "start_list")

            'nabavni nalozi list
            Dim CashBook_List As New cls_man_NABAVNI_NALOG_List
            CashBook_List.NabavniNalozi_DTable = dtb_list.Tables(0)
            CashBook_List.NabavniNalozi_DView = CashBook_List.NabavniNalozi_DTable.DefaultView

            dbf_management.Dispose()

            Return CashBook_List

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_Management_Insert_NABAVNI_NALOG(inObj As cls_man_NABAVNI_NALOG_Item) As cls_man_NABAVNI_NALOG_Item
        Try
            Dim sel_obj As cls_man_NABAVNI_NALOG_Item = inObj

            Dim dbf_management As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            dbf_management.Command = Nothing
            dbf_management.SQL = "Management_Insert_NABAVNI_NALOG_ALL"
            dbf_management.InitializeCommand()
            dbf_management.Command.CommandTimeout = DB_timeout

            dbf_management.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 12, DBNull.Value)

            dbf_management.AddParameter("@nnz_broj", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Broj))
            dbf_management.AddParameter("@nnz_nadnevak", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(inObj.Nadnevak))

            dbf_management.AddParameter("@nnz_kn_id_fk", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Konobar_ID))
            dbf_management.AddParameter("@nnz_do_id_fk", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Dobavljac_ID))
            dbf_management.AddParameter("@nnz_napomena", SqlDbType.NVarChar, 100, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Napomena))

            ' The Stavke view is turned into a DataTable by mod_get_datatable_DB_NABAVNI_NALOG and
            ' sent as a Structured (table-valued) parameter, so its columns must match the table
            ' type the procedure expects.
            dbf_management.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_get_datatable_DB_NABAVNI_NALOG(inObj.Stavke_DView))

            ' ExecuteScalar runs the procedure and its result is assigned to ID, but the output
            ' parameter read next decides the final value.
            sel_obj.ID = dbf_management.ExecuteScalar

            ' Output parameters are filled only once execution completes, which is why this check
            ' follows ExecuteScalar. A NULL @RetVal_ID gives an ID of -1, for example when the
            ' procedure returns without assigning it.
            If Not dbf_management.Command.Parameters("@RetVal_ID").Value Is DBNull.Value Then
                sel_obj.ID = dbf_management.Command.Parameters("@RetVal_ID").Value
            Else
                sel_obj.ID = -1
            End If


            dbf_management.Dispose()

            Return sel_obj

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_Management_Update_NABAVNI_NALOG(inObj As cls_man_NABAVNI_NALOG_Item) As cls_man_NABAVNI_NALOG_Item
        Try
            Dim sel_obj As cls_man_NABAVNI_NALOG_Item = inObj

            Dim dbf_management As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            dbf_management.Command = Nothing
            dbf_management.SQL = "Management_Update_NABAVNI_NALOG_ALL"
            dbf_management.InitializeCommand()
            dbf_management.Command.CommandTimeout = DB_timeout


            dbf_management.AddParameter("@nnz_id_pk", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.ID))

            dbf_management.AddParameter("@nnz_broj", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Broj))
            dbf_management.AddParameter("@nnz_nadnevak", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(inObj.Nadnevak))

            dbf_management.AddParameter("@nnz_kn_id_fk", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Konobar_ID))
            dbf_management.AddParameter("@nnz_do_id_fk", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Dobavljac_ID))
            dbf_management.AddParameter("@nnz_napomena", SqlDbType.NVarChar, 100, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Napomena))

            dbf_management.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_get_datatable_DB_NABAVNI_NALOG(inObj.Stavke_DView))

            dbf_management.ExecuteStoredProcedure()

            dbf_management.Dispose()

            Return sel_obj
        Catch ex As Exception
            ' The error is written to the log file before it is rethrown, using the same tag text
            ' as the reservation save methods.
            mod_log_ErrorFileWrite("SaveReservationErrorModDbase" & vbNewLine & ex.Message)
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Deletes through Management_Delete_NABAVNI_NALOG_ALL and returns 1 whenever the call
    ''' completes without an exception. It does not report how many rows were removed, so an ID with
    ''' no row still yields 1.
    ''' </summary>
    Public Function DBase_Management_Delete_NABAVNI_NALOG(inID As Integer) As Integer
        Try
            Dim dbf_management As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            dbf_management.Command = Nothing
            dbf_management.SQL = "Management_Delete_NABAVNI_NALOG_ALL"
            dbf_management.InitializeCommand()
            dbf_management.Command.CommandTimeout = DB_timeout

            dbf_management.AddParameter("@nnz_id_pk", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inID))

            dbf_management.ExecuteStoredProcedure()

            dbf_management.Dispose()

            Return 1
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Loads one NABAVNI_NALOG with its Konobar and Dobavljac fields. The procedure must return two
    ''' result sets: the header row first and the Stavke rows second.
    ''' </summary>
    Public Function DBase_Management_Get_NABAVNI_NALOG_BY_ID(in_ID As Integer) As cls_man_NABAVNI_NALOG_Item
        Try
            Dim selected As cls_man_NABAVNI_NALOG_Item = Nothing
            Dim dtb_list As New DataSet
            Dim dbf_management As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            dbf_management.Command = Nothing
            dbf_management.SQL = "Management_Get_NABAVNI_NALOG_BY_ID"
            dbf_management.InitializeCommand()
            dbf_management.Command.CommandTimeout = DB_timeout

            ' in_ID is passed as it stands, without the conversion helper used by the save
            ' methods.
            dbf_management.AddParameter("@nnz_id_pk", SqlDbType.Int, 12, in_ID)

            dbf_management.FillDataSet(dtb_list, "nalozi_list")

            ' With no header row the method returns Nothing, so callers must check for it.
            ' Tables(1) is read only inside this branch.
            If dtb_list.Tables(0).Rows.Count <> 0 Then
                selected = New cls_man_NABAVNI_NALOG_Item
                selected.ID = mod_convert_data_DB_To_APP_Get_INTEGER(dtb_list.Tables(0).Rows(0)("nnz_id_pk"))
                selected.Broj = mod_convert_data_DB_To_APP_Get_INTEGER(dtb_list.Tables(0).Rows(0)("nnz_broj"))
                selected.Nadnevak = mod_convert_data_DB_To_APP_Get_DATE(dtb_list.Tables(0).Rows(0)("nnz_nadnevak"))
                selected.Konobar_ID = mod_convert_data_DB_To_APP_Get_INTEGER(dtb_list.Tables(0).Rows(0)("nnz_kn_id_fk"))
                selected.Konobar_Name = mod_convert_data_DB_To_APP_Get_TEXT(dtb_list.Tables(0).Rows(0)("kn_name"))
                selected.Dobavljac_ID = mod_convert_data_DB_To_APP_Get_INTEGER(dtb_list.Tables(0).Rows(0)("nnz_do_id_fk"))
                selected.Dobavljac_Name = mod_convert_data_DB_To_APP_Get_TEXT(dtb_list.Tables(0).Rows(0)("do_name"))
                selected.Dobavljac_Address = mod_convert_data_DB_To_APP_Get_TEXT(dtb_list.Tables(0).Rows(0)("do_adresa"))
                selected.Dobavljac_Place = mod_convert_data_DB_To_APP_Get_TEXT(dtb_list.Tables(0).Rows(0)("do_mjesto"))
                selected.Dobavljac_OIB = mod_convert_data_DB_To_APP_Get_TEXT(dtb_list.Tables(0).Rows(0)("do_oib"))
                selected.Napomena = mod_convert_data_DB_To_APP_Get_TEXT(dtb_list.Tables(0).Rows(0)("nnz_napomena"))

                ' Stavke_DTable takes the second result set directly, and Stavke_DView is its
                ' DefaultView. This is the same view that the insert and update methods convert
                ' back into the Structured parameter.
                selected.Stavke_DTable = dtb_list.Tables(1)
                selected.Stavke_DView = selected.Stavke_DTable.DefaultView

            End If
            dbf_management.Dispose()

            Return selected

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

#End Region


    Public Function DBase_Management_Insert_RESERVATION(inObj As cls_man_REZERVACIJA_Item) As cls_man_REZERVACIJA_Item
        Try
            Dim sel_obj As cls_man_REZERVACIJA_Item = inObj

            Dim dbf_management As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            dbf_management.Command = Nothing
            dbf_management.SQL = "Management_Insert_RESERVATION_ALL"
            dbf_management.InitializeCommand()
            dbf_management.Command.CommandTimeout = DB_timeout

            dbf_management.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 12, DBNull.Value)

            dbf_management.AddParameter("@rzz_kn_id_fk", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Konobar_ID))
            dbf_management.AddParameter("@rzz_st_id_fk", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Stol_ID))

            dbf_management.AddParameter("@rzz_date", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(inObj.NadnevakRezervacije))
            dbf_management.AddParameter("@rzz_date_time", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(inObj.VrijemeRezervacije))
            dbf_management.AddParameter("@rzz_date_creation", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(inObj.VrijemeUnosa))

            dbf_management.AddParameter("@rzz_ukupno", SqlDbType.Decimal, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Ukupno))
            dbf_management.AddParameter("@rzz_description", SqlDbType.NVarChar, 100, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Description))

            dbf_management.AddParameter("@rzz_person_name", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Person_Name))
            dbf_management.AddParameter("@rzz_person_mob", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Person_Mobile))

            ' Check_In goes straight into the Bit parameter without a conversion helper, unlike
            ' the other fields.
            dbf_management.AddParameter("@rzz_check_in", SqlDbType.Bit, 1, inObj.Check_In)

            ' The reservation items travel as a Structured parameter that
            ' mod_get_datatable_DB_REZERVACIJA builds from StavkeDView.
            dbf_management.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_get_datatable_DB_REZERVACIJA(inObj.StavkeDView))

            sel_obj.ID = dbf_management.ExecuteScalar

            ' Same rule as the NABAVNI_NALOG insert: the output value replaces whatever
            ' ExecuteScalar returned, and NULL maps to -1.
            If Not dbf_management.Command.Parameters("@RetVal_ID").Value Is DBNull.Value Then
                sel_obj.ID = dbf_management.Command.Parameters("@RetVal_ID").Value
            Else
                sel_obj.ID = -1
            End If


            dbf_management.Dispose()

            Return sel_obj

        Catch ex As Exception
            mod_log_ErrorFileWrite("SaveReservationErrorModDbase" & vbNewLine & ex.Message)
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_Management_Update_RESERVATION(inObj As cls_man_REZERVACIJA_Item) As cls_man_REZERVACIJA_Item
        Try
            Dim sel_obj As cls_man_REZERVACIJA_Item = inObj

            Dim dbf_management As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            dbf_management.Command = Nothing
            dbf_management.SQL = "Management_Update_RESERVATION_ALL"
            dbf_management.InitializeCommand()
            dbf_management.Command.CommandTimeout = DB_timeout

            dbf_management.AddParameter("@rzz_id_pk", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.ID))

            dbf_management.AddParameter("@rzz_kn_id_fk", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Konobar_ID))
            dbf_management.AddParameter("@rzz_st_id_fk", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Stol_ID))

            dbf_management.AddParameter("@rzz_date", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(inObj.NadnevakRezervacije))
            dbf_management.AddParameter("@rzz_date_time", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(inObj.VrijemeRezervacije))
            dbf_management.AddParameter("@rzz_date_creation", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(inObj.VrijemeUnosa))

            dbf_management.AddParameter("@rzz_ukupno", SqlDbType.Decimal, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Ukupno))
            dbf_management.AddParameter("@rzz_description", SqlDbType.NVarChar, 100, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Description))

            dbf_management.AddParameter("@rzz_person_name", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Person_Name))
            dbf_management.AddParameter("@rzz_person_mob", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Person_Mobile))

            dbf_management.AddParameter("@rzz_check_in", SqlDbType.Bit, 1, inObj.Check_In)

            dbf_management.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_get_datatable_DB_REZERVACIJA(inObj.StavkeDView))

            dbf_management.ExecuteStoredProcedure()

            dbf_management.Dispose()

            Return sel_obj
        Catch ex As Exception
            mod_log_ErrorFileWrite("SaveReservationErrorModDbase" & vbNewLine & ex.Message)
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Returns 1 on any completed call, like the NABAVNI_NALOG delete. Errors surface only as
    ''' exceptions.
    ''' </summary>
    Public Function DBase_Management_Delete_RESERVATION(inID As Integer) As Integer
        Try
            Dim dbf_management As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            dbf_management.Command = Nothing
            dbf_management.SQL = "Management_Delete_RESERVATION_ALL"
            dbf_management.InitializeCommand()
            dbf_management.Command.CommandTimeout = DB_timeout

            dbf_management.AddParameter("@rzz_id_pk", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inID))

            dbf_management.ExecuteStoredProcedure()

            dbf_management.Dispose()

            Return 1
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Returns the first result table from Management_Get_RESERVATION_FREE_TABLES_BY_DAY for the
    ''' given day, as it stands. The DataSet itself is not returned, so any further result sets are
    ''' dropped.
    ''' </summary>
    Public Function DBase_Management_Get_RESERVATION_FREE_TABLES_BY_DAY(nadnevak As Date) As DataTable
        Try
            Dim dtb_list As New DataSet
            Dim dbf_management As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            dbf_management.Command = Nothing
            dbf_management.SQL = "Management_Get_RESERVATION_FREE_TABLES_BY_DAY"
            dbf_management.InitializeCommand()
            dbf_management.Command.CommandTimeout = DB_timeout

            dbf_management.AddParameter("@rzz_date", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(nadnevak))

            dbf_management.FillDataSet(dtb_list, "tables_list")

            dbf_management.Dispose()

            Return dtb_list.Tables(0)
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


    'Rezervacija / Informator
    Public Function DBase_Management_Get_RESERVATION_ZAGLAVLJE(inObj As cls_man_REZERVACIJA_Lista) As cls_man_REZERVACIJA_Lista
        ' Fills Reservation_DTable and Reservation_DView on the list object passed in and returns
        ' that same variable, after Redisplay_TotalValues has run.
        Try
            Dim dtb_list As New DataSet
            Dim dbf_management As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            dbf_management.Command = Nothing
            dbf_management.SQL = "Management_Get_RESERVATION_ZAGLAVLJE"
            dbf_management.InitializeCommand()
            dbf_management.Command.CommandTimeout = DB_timeout

            ' A Date left at its default value has Year 1, which counts here as not set. In that
            ' case the parameter is left off and the procedure works with whatever default it
            ' declares. For example, with Nadnevak at its default and Nadnevak_START set, only the
            ' start and end range is sent.
            If inObj.Nadnevak.Year <> 1 Then
                dbf_management.AddParameter("@rzz_date", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inObj.Nadnevak))
            End If

            ' Nadnevak_END is sent only together with Nadnevak_START and is not checked on its
            ' own. An unset END paired with a set START is therefore passed through the converter
            ' as it stands.
            If inObj.Nadnevak_START.Year <> 1 Then
                dbf_management.AddParameter("@rzz_date_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inObj.Nadnevak_START))
                dbf_management.AddParameter("@rzz_date_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inObj.Nadnevak_END))
            End If


            dbf_management.FillDataSet(dtb_list, "start_list")

            Dim NewObj_ As cls_man_REZERVACIJA_Lista = inObj

            NewObj_.Reservation_DTable = dtb_list.Tables(0)
            NewObj_.Reservation_DView = NewObj_.Reservation_DTable.DefaultView

            ' Runs only after both Reservation_DTable and Reservation_DView hold the newly loaded
            ' result.
            NewObj_.Redisplay_TotalValues()

            dbf_management.Dispose()

            Return NewObj_

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Loads one reservation from two result sets, the header first and the items second. It
    ''' returns Nothing when the header set is empty.
    ''' </summary>
    Public Function DBase_Management_Get_RESERVATION_BY_ID(in_ID As Integer) As cls_man_REZERVACIJA_Item
        Try
            Dim selected As cls_man_REZERVACIJA_Item = Nothing
            Dim dtb_list As New DataSet
            Dim dbf_management As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            dbf_management.Command = Nothing
            dbf_management.SQL = "Management_Get_RESERVATION_BY_ID"
            dbf_management.InitializeCommand()
            dbf_management.Command.CommandTimeout = DB_timeout

            dbf_management.AddParameter("@rzz_id_pk", SqlDbType.Int, 12, in_ID)

            dbf_management.FillDataSet(dtb_list, "res_zag_list")

            If dtb_list.Tables(0).Rows.Count <> 0 Then
                selected = New cls_man_REZERVACIJA_Item
                selected.ID = mod_convert_data_DB_To_APP_Get_INTEGER(dtb_list.Tables(0).Rows(0)("rzz_id_pk"))
                selected.NadnevakRezervacije = mod_convert_data_DB_To_APP_Get_DATE(dtb_list.Tables(0).Rows(0)("rzz_date"))
                selected.VrijemeRezervacije = mod_convert_data_DB_To_APP_Get_DATE(dtb_list.Tables(0).Rows(0)("rzz_date_time"))
                selected.VrijemeUnosa = mod_convert_data_DB_To_APP_Get_DATE(dtb_list.Tables(0).Rows(0)("rzz_date_creation"))
                selected.Konobar_ID = mod_convert_data_DB_To_APP_Get_INTEGER(dtb_list.Tables(0).Rows(0)("rzz_kn_id_fk"))
                selected.Konobar_Sifra = mod_convert_data_DB_To_APP_Get_INTEGER(dtb_list.Tables(0).Rows(0)("kn_sifra"))
                selected.Konobar_Name = mod_convert_data_DB_To_APP_Get_TEXT(dtb_list.Tables(0).Rows(0)("kn_name"))
                selected.Stol_ID = mod_convert_data_DB_To_APP_Get_INTEGER(dtb_list.Tables(0).Rows(0)("rzz_st_id_fk"))
                selected.Stol_Number = mod_convert_data_DB_To_APP_Get_INTEGER(dtb_list.Tables(0).Rows(0)("st_name"))

                selected.Person_Name = mod_convert_data_DB_To_APP_Get_TEXT(dtb_list.Tables(0).Rows(0)("rzz_person_name"))
                selected.Person_Mobile = mod_convert_data_DB_To_APP_Get_TEXT(dtb_list.Tables(0).Rows(0)("rzz_person_mob"))

                selected.Description = mod_convert_data_DB_To_APP_Get_TEXT(dtb_list.Tables(0).Rows(0)("rzz_description"))
                ' Ukupno is read back with the DOUBLE conversion, while Konobar_Sifra and
                ' Stol_Number use the INTEGER one.
                selected.Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(dtb_list.Tables(0).Rows(0)("rzz_ukupno"))

                selected.Check_In = mod_convert_data_DB_To_APP_Get_BOOLEAN(dtb_list.Tables(0).Rows(0)("rzz_check_in"))

                ' StavkeDTable holds the second result set and StavkeDView is its DefaultView. The
                ' insert and update methods convert this view back into the Structured parameter.
                selected.StavkeDTable = dtb_list.Tables(1)
                selected.StavkeDView = selected.StavkeDTable.DefaultView

            End If
            dbf_management.Dispose()

            Return selected

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


End Class
