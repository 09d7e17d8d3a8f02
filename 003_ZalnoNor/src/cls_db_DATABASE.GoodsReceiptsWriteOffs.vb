' Reads and writes warehouse goods receipts and write-offs through stored procedures. Each method
' creates its own cls_db_DATABASE_API object from the shared connection string and DB_timeout.
' Every method follows the same order: clear the command, name the procedure, initialize the
' command, set the timeout, add parameters, execute, read any output parameter, then dispose. Load
' methods turn the returned DataSets into cls_sklad list and item objects and sum the line totals
' in code. Insert and update send an item's lines as one structured table-valued parameter built
' from its DataView. Any exception is rethrown as a plain Exception that carries the original
' message and inner exception, not the original exception type.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports Newtonsoft.Json

Partial Public Class cls_db_DATABASE

#Region "DATABASE - SKLADISTE - PRIMKE"

    ''' <summary>
    ''' Loads the receipts that match the query object and wraps the first result table in a list
    ''' object. The list's error and total figures are recalculated before its view is exposed.
    ''' </summary>
    Public Function DBase_Skladiste_Get_LISTA_PRIMKI(ByVal in_QueryObj As cls_sklad_PRIMKA_MAIN_Query) As cls_sklad_PRIMKA_MAIN_List
        Try
            ' Each call gets a fresh API object, which is disposed just before returning on the
            ' normal path.
            Dim db_api As cls_db_DATABASE_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            Dim ds_local As DataSet = New DataSet

            ' InitializeCommand has to run after SQL is set and before the timeout and parameters
            ' are added, because the next line already uses the Command it produces.
            db_api.Command = Nothing
            db_api.SQL = "Skladiste_Get_PRIMKE_LIST"
            db_api.InitializeCommand()
            db_api.Command.CommandTimeout = DB_timeout

            ' With Is_All the date filters are not omitted but widened to 2000-01-01 through
            ' 2100-01-01, so the procedure always receives both date parameters.
            If in_QueryObj.Is_All Then
                db_api.AddParameter("@day_start", SqlDbType.DateTime, 12, New Date(2000, 1, 1))
                db_api.AddParameter("@day_end", SqlDbType.DateTime, 12, New Date(2100, 1, 1))
            Else
                db_api.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(in_QueryObj.DateStart))
                db_api.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(in_QueryObj.DateEnd))
            End If

            ' A supplier id of -1 means no supplier filter: the parameter is left off the command
            ' entirely rather than being sent as -1.
            If in_QueryObj.Dobavljac_ID <> -1 Then
                db_api.AddParameter("@pr_dobavljac_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(in_QueryObj.Dobavljac_ID))
            End If

            ' An empty Broj likewise adds no number parameter, so only a non-empty string narrows
            ' the list.
            If in_QueryObj.Broj <> "" Then
                db_api.AddParameter("@pr_broj", SqlDbType.NVarChar, 30, mod_convert_data_APP_To_DB_Get_TEXT(in_QueryObj.Broj))
            End If

            db_api.FillDataSet(ds_local, "primke_list")

            Dim outList As cls_sklad_PRIMKA_MAIN_List = New cls_sklad_PRIMKA_MAIN_List

            outList.QueryObj = in_QueryObj

            ' Only the first returned table is used, and the list keeps the query object it was
            ' built from.
            outList.PrimkeDTable = ds_local.Tables(0)
            ' The Double column count_greska is added to the fetched table before
            ' Recalculate_Errors and Recalculate_Totals run, so the column already exists when
            ' they are called.
            outList.PrimkeDTable.Columns.Add("count_greska", Type.GetType("System.Double"))

            outList.Recalculate_Errors()
            outList.Recalculate_Totals()

            ' The view is taken last, after the column is added and the recalculations have run,
            ' from the table's DefaultView.
            outList.PrimkeDView = outList.PrimkeDTable.DefaultView

            db_api.Dispose()
            Return outList
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        Finally

        End Try
    End Function


    Public Function DBase_Skladiste_Set_PRIMKA_WRITE_MODE(ByVal PrimkaID As Integer) As Integer
        Try

            Dim db_api As cls_db_DATABASE_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            db_api.Command = Nothing
            db_api.SQL = "Skladiste_Set_PRIMKA_WRITE_MODE"
            db_api.InitializeCommand()
            db_api.Command.CommandTimeout = DB_timeout

            db_api.AddParameter_Output("@RetVal", SqlDbType.Int, 12, DBNull.Value)

            db_api.AddParameter("@pr_id_pk", SqlDbType.Int, 10, PrimkaID)

            db_api.ExecuteStoredProcedure()

            Dim retVal As Integer


            ' Output parameters are read only after ExecuteStoredProcedure finishes. Option Strict
            ' Off lets the Object value convert implicitly to Integer.
            If db_api.Command.Parameters("@RetVal").Value IsNot DBNull.Value Then
                retVal = db_api.Command.Parameters("@RetVal").Value
            Else
                retVal = -1
            End If

            db_api.Dispose()
            Return retVal

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_Skladiste_Get_PRIMKA_NEXT_FREE_SYS_NUMBER() As Integer
        Try
            Dim ds_local As DataSet = New DataSet

            Dim db_api As cls_db_DATABASE_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            db_api.Command = Nothing
            db_api.SQL = "Skladiste_Get_PRIMKA_NEXT_FREE_SYS_NUMBER"
            db_api.InitializeCommand()
            db_api.Command.CommandTimeout = DB_timeout

            db_api.AddParameter_Output("@RetVal_PrimkaBroj", SqlDbType.Int, 12, DBNull.Value)

            db_api.ExecuteStoredProcedure()

            Dim retVal As Integer


            If db_api.Command.Parameters("@RetVal_PrimkaBroj").Value IsNot DBNull.Value Then
                retVal = db_api.Command.Parameters("@RetVal_PrimkaBroj").Value
            Else
                retVal = -1
            End If

            db_api.Dispose()
            Return retVal

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Inserts a receipt header together with all its lines in one procedure call. It returns the
    ''' same object with ID set from the procedure's output.
    ''' </summary>
    Public Function DBase_Skladiste_Insert_PRIMKA_ALL(ByVal InObj As cls_sklad_PRIMKA_MAIN_Item) As cls_sklad_PRIMKA_MAIN_Item
        Try
            Dim db_api As cls_db_DATABASE_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            db_api.Command = Nothing
            db_api.SQL = "Skladiste_Insert_PRIMKA_ALL"
            db_api.InitializeCommand()
            db_api.Command.CommandTimeout = DB_timeout

            db_api.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 12, DBNull.Value)

            db_api.AddParameter("@pr_broj", SqlDbType.NVarChar, 25, mod_convert_data_APP_To_DB_Get_TEXT(InObj.Broj))
            db_api.AddParameter("@pr_sys_broj", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.RedniBrojUSistemu))
            db_api.AddParameter("@pr_dobavljac_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.Dobavljac.ID))
            db_api.AddParameter("@pr_datum", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.Time))
            db_api.AddParameter("@pr_datum_knjizenja", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.Time_Knjizenja))
            db_api.AddParameter("@pr_datum_dospijeca", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.Time_Dospijece))
            ' The four amounts are passed as Decimal exactly as held on the item, without the
            ' conversion helpers used for text, integer and date fields.
            db_api.AddParameter("@pr_osnovica", SqlDbType.Decimal, 12, InObj.Iznos_Netto)
            db_api.AddParameter("@pr_povratna_naknada", SqlDbType.Decimal, 12, InObj.Iznos_PovratnaNaknada)
            db_api.AddParameter("@pr_PDV", SqlDbType.Decimal, 12, InObj.Iznos_PDV)
            db_api.AddParameter("@pr_ukupno", SqlDbType.Decimal, 12, InObj.Iznos_Total)
            db_api.AddParameter("@pr_napomena", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(InObj.Napomena))
            db_api.AddParameter("@pr_proknjizeno", SqlDbType.Bit, 1, InObj.Proknjizeno)
            ' The creation time is stamped here from the local clock rather than taken from the
            ' item. The update method sends no creation-time parameter at all.
            db_api.AddParameter("@pr_time_created", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(Now))
            ' Status is always sent as False, both here and on update, whatever the caller has set
            ' on the item.
            db_api.AddParameter("@pr_status", SqlDbType.Bit, 1, False)
            ' The lines go as a table-valued parameter. Its DataTable is built from the item's
            ' DataView, so the rows sent are the ones the view exposes.
            db_api.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_get_datatable_DB_PRIMKA(InObj.SirovineList_DView))

            ' The ExecuteScalar result is assigned first, but the output parameter read below
            ' always overwrites it. The returned ID therefore comes from @RetVal_ID, or is -1 when
            ' that output is DBNull.
            InObj.ID = db_api.ExecuteScalar

            If db_api.Command.Parameters("@RetVal_ID").Value IsNot DBNull.Value Then
                InObj.ID = db_api.Command.Parameters("@RetVal_ID").Value
            Else
                InObj.ID = -1
            End If

            db_api.Dispose()
            Return InObj
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Replaces the header and lines of the receipt identified by InObj.ID. It returns 1 whenever
    ''' the call completes; any failure surfaces as an exception instead of a return code.
    ''' </summary>
    Public Function DBase_Skladiste_Update_PRIMKA_ALL(ByVal InObj As cls_sklad_PRIMKA_MAIN_Item) As Integer
        Try
            Dim db_api As cls_db_DATABASE_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            db_api.Command = Nothing
            db_api.SQL = "Skladiste_Update_PRIMKA_ALL"
            db_api.InitializeCommand()
            db_api.Command.CommandTimeout = DB_timeout

            db_api.AddParameter("@pr_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.ID))
            db_api.AddParameter("@pr_sys_broj", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.RedniBrojUSistemu))
            db_api.AddParameter("@pr_broj", SqlDbType.NVarChar, 25, mod_convert_data_APP_To_DB_Get_TEXT(InObj.Broj))
            db_api.AddParameter("@pr_dobavljac_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.Dobavljac.ID))
            db_api.AddParameter("@pr_datum", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.Time))
            db_api.AddParameter("@pr_datum_knjizenja", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.Time_Knjizenja))
            db_api.AddParameter("@pr_datum_dospijeca", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.Time_Dospijece))
            db_api.AddParameter("@pr_povratna_naknada", SqlDbType.Decimal, 12, InObj.Iznos_PovratnaNaknada)
            db_api.AddParameter("@pr_osnovica", SqlDbType.Decimal, 12, InObj.Iznos_Netto)
            db_api.AddParameter("@pr_PDV", SqlDbType.Decimal, 12, InObj.Iznos_PDV)
            db_api.AddParameter("@pr_ukupno", SqlDbType.Decimal, 12, InObj.Iznos_Total)
            db_api.AddParameter("@pr_napomena", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(InObj.Napomena))
            db_api.AddParameter("@pr_proknjizeno", SqlDbType.Bit, 1, InObj.Proknjizeno)
            db_api.AddParameter("@pr_status", SqlDbType.Bit, 1, False)
            db_api.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_get_datatable_DB_PRIMKA(InObj.SirovineList_DView))

            Dim retVal As Integer = db_api.ExecuteScalar

            db_api.Dispose()
            Return 1


        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Deletes a receipt by id in a single procedure call. It returns 1 once the call completes,
    ''' whether or not a matching row existed.
    ''' </summary>
    Public Function DBase_Skladiste_Delete_PRIMKA_ALL(ByVal primkaID As Integer) As Integer
        Try

            Dim db_api As cls_db_DATABASE_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            db_api.Command = Nothing
            db_api.SQL = "Skladiste_Delete_PRIMKA_ALL"
            db_api.InitializeCommand()
            db_api.Command.CommandTimeout = DB_timeout

            db_api.AddParameter("@pr_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(primkaID))

            db_api.ExecuteStoredProcedure()

            db_api.Dispose()
            Return 1

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        Finally

        End Try
    End Function

#End Region

#Region "DATABASE - SKLADISTE - OTPISI"

    Public Function DBase_Skladiste_Get_OTPIS_INIT() As cls_sklad_OTPIS_Item
        Try
            Dim otpisItem As cls_sklad_OTPIS_Item = New cls_sklad_OTPIS_Item
            Dim ds_local As DataSet = New DataSet
            Dim db_api As cls_db_DATABASE_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim i As Integer

            db_api.Command = Nothing
            db_api.SQL = "Skladiste_Get_INIT_OTPIS"
            db_api.InitializeCommand()
            db_api.Command.CommandTimeout = DB_timeout

            ' @RetVal is read only after FillDataSet completes, when the output value has been
            ' filled in.
            db_api.AddParameter_Output("@RetVal", SqlDbType.Int, 12, DBNull.Value)

            db_api.FillDataSet(ds_local, "otpis_info")

            Dim retVal As Integer

            If db_api.Command.Parameters("@RetVal").Value IsNot DBNull.Value Then
                retVal = db_api.Command.Parameters("@RetVal").Value
            Else
                retVal = -1
            End If

            ' Only the first row of the header table is read; any further rows are ignored.
            If ds_local.Tables(0).Rows.Count <> 0 Then
                otpisItem.ID = mod_convert_data_DB_To_APP_Get_INTEGER(ds_local.Tables(0).Rows(0).Item("ot_id_pk"))
                otpisItem.Broj = mod_convert_data_DB_To_APP_Get_INTEGER(ds_local.Tables(0).Rows(0).Item("ot_broj"))
                otpisItem.Time = mod_convert_data_DB_To_APP_Get_DATE(ds_local.Tables(0).Rows(0).Item("ot_datum"))
                otpisItem.Opis = mod_convert_data_DB_To_APP_Get_TEXT(ds_local.Tables(0).Rows(0).Item("ot_opis"))
                otpisItem.Napomena = mod_convert_data_DB_To_APP_Get_TEXT(ds_local.Tables(0).Rows(0).Item("ot_napomena"))
                otpisItem.Proknjizeno = mod_convert_data_DB_To_APP_Get_BOOLEAN(ds_local.Tables(0).Rows(0).Item("ot_proknjizeno"))
                otpisItem.DozvoljeniOtpis = mod_convert_data_DB_To_APP_Get_BOOLEAN(ds_local.Tables(0).Rows(0).Item("ot_dopusteni"))
                otpisItem.CreationTime = mod_convert_data_DB_To_APP_Get_DATE(ds_local.Tables(0).Rows(0).Item("ot_time_created"))

            Else
                ' The blank item gets ID -1 and a Broj taken from the output value, which is
                ' itself -1 when that output was DBNull. DozvoljeniOtpis defaults to True, and
                ' both times are left as Nothing.
                otpisItem.ID = -1
                otpisItem.Broj = retVal
                otpisItem.Time = Nothing
                otpisItem.Opis = ""
                otpisItem.Napomena = ""
                otpisItem.Proknjizeno = False
                otpisItem.DozvoljeniOtpis = True
                otpisItem.CreationTime = Nothing

            End If

            ' The second result table is used in both branches, so the procedure must return at
            ' least two tables even when there is no header row.
            otpisItem.SirovineList_DTable = ds_local.Tables(1)

            ' Totals are reset and then summed in code over the lines. For example, two lines with
            ' os_tot_osnovica 100 and 50 and os_tot_pdv 25 and 12.5 give Count_OSNOVICA 150 and
            ' Count_PDV 37.5. With no lines, all three totals stay 0.
            otpisItem.Count_OSNOVICA = 0
            otpisItem.Count_PDV = 0
            otpisItem.Count_TOTAL = 0

            For i = 0 To otpisItem.SirovineList_DTable.Rows.Count - 1
                otpisItem.Count_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(otpisItem.SirovineList_DTable.Rows(i).Item("os_tot_osnovica"))
                otpisItem.Count_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(otpisItem.SirovineList_DTable.Rows(i).Item("os_tot_pdv"))
                otpisItem.Count_TOTAL += mod_convert_data_DB_To_APP_Get_DOUBLE(otpisItem.SirovineList_DTable.Rows(i).Item("os_tot_ukupno"))
            Next

            otpisItem.SirovineList_DView = otpisItem.SirovineList_DTable.DefaultView

            db_api.Dispose()
            Return otpisItem
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Loads one write-off with its lines and totals. It returns Nothing when the first table has
    ''' no row, so callers must check for Nothing before using the result.
    ''' </summary>
    Public Function DBase_Skladiste_Get_OTPIS_BY_ID(ByVal otpisID As Integer) As cls_sklad_OTPIS_Item
        Try
            Dim otpisItem As cls_sklad_OTPIS_Item = Nothing
            Dim i As Integer

            Dim ds_local As DataSet = New DataSet

            Dim db_api As cls_db_DATABASE_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            db_api.Command = Nothing
            db_api.SQL = "Skladiste_Get_OTPIS_BY_ID"
            db_api.InitializeCommand()
            db_api.Command.CommandTimeout = DB_timeout

            db_api.AddParameter("@ot_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(otpisID))

            db_api.FillDataSet(ds_local, "otpis_info")

            If ds_local.Tables(0).Rows.Count <> 0 Then
                otpisItem = New cls_sklad_OTPIS_Item
                otpisItem.ID = mod_convert_data_DB_To_APP_Get_INTEGER(ds_local.Tables(0).Rows(0).Item("ot_id_pk"))
                otpisItem.Broj = mod_convert_data_DB_To_APP_Get_INTEGER(ds_local.Tables(0).Rows(0).Item("ot_broj"))
                otpisItem.Time = mod_convert_data_DB_To_APP_Get_DATE(ds_local.Tables(0).Rows(0).Item("ot_datum"))
                otpisItem.Opis = mod_convert_data_DB_To_APP_Get_TEXT(ds_local.Tables(0).Rows(0).Item("ot_opis"))
                otpisItem.Napomena = mod_convert_data_DB_To_APP_Get_TEXT(ds_local.Tables(0).Rows(0).Item("ot_napomena"))
                otpisItem.Proknjizeno = mod_convert_data_DB_To_APP_Get_BOOLEAN(ds_local.Tables(0).Rows(0).Item("ot_proknjizeno"))
                otpisItem.DozvoljeniOtpis = mod_convert_data_DB_To_APP_Get_BOOLEAN(ds_local.Tables(0).Rows(0).Item("ot_dopusteni"))
                otpisItem.CreationTime = mod_convert_data_DB_To_APP_Get_DATE(ds_local.Tables(0).Rows(0).Item("ot_time_created"))

                ' Unlike the init method, this method reads the lines table only when a header row
                ' exists.
                otpisItem.SirovineList_DTable = ds_local.Tables(1)

                otpisItem.Count_OSNOVICA = 0
                otpisItem.Count_PDV = 0
                otpisItem.Count_TOTAL = 0

                ' Sums os_tot_osnovica, os_tot_pdv and os_tot_ukupno into the three totals, the
                ' same way as in DBase_Skladiste_Get_OTPIS_INIT.
                For i = 0 To otpisItem.SirovineList_DTable.Rows.Count - 1
                    otpisItem.Count_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(otpisItem.SirovineList_DTable.Rows(i).Item("os_tot_osnovica"))
                    otpisItem.Count_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(otpisItem.SirovineList_DTable.Rows(i).Item("os_tot_pdv"))
                    otpisItem.Count_TOTAL += mod_convert_data_DB_To_APP_Get_DOUBLE(otpisItem.SirovineList_DTable.Rows(i).Item("os_tot_ukupno"))
                Next

                otpisItem.SirovineList_DView = otpisItem.SirovineList_DTable.DefaultView
            End If

            db_api.Dispose()

            Return otpisItem

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_Skladiste_Insert_OTPIS_ALL(ByVal InObj As cls_sklad_OTPIS_Item) As cls_sklad_OTPIS_Item
        Try
            Dim db_api As cls_db_DATABASE_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            db_api.Command = Nothing
            db_api.SQL = "Skladiste_Insert_OTPIS_ALL"
            db_api.InitializeCommand()
            db_api.Command.CommandTimeout = DB_timeout

            db_api.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 12, DBNull.Value)

            db_api.AddParameter("@ot_broj", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.Broj))
            db_api.AddParameter("@ot_datum", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.Time))
            db_api.AddParameter("@ot_opis", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(InObj.Opis))
            db_api.AddParameter("@ot_napomena", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(InObj.Napomena))
            db_api.AddParameter("@ot_proknjizeno", SqlDbType.Bit, 1, InObj.Proknjizeno)
            db_api.AddParameter("@ot_dopusteni", SqlDbType.Bit, 1, InObj.DozvoljeniOtpis)
            ' The creation time is sent as the raw Now value, not through the date conversion
            ' helper that the receipt insert uses.
            db_api.AddParameter("@ot_time_created", SqlDbType.DateTime, 20, Now)
            ' The lines go as a table-valued parameter built by mod_get_datatable_DB_OTPIS from
            ' the item's view rather than from its table.
            db_api.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_get_datatable_DB_OTPIS(InObj.SirovineList_DView))

            ' As in the receipt insert, this scalar result is replaced by the output parameter
            ' read just below.
            InObj.ID = db_api.ExecuteScalar

            If db_api.Command.Parameters("@RetVal_ID").Value IsNot DBNull.Value Then
                InObj.ID = db_api.Command.Parameters("@RetVal_ID").Value
            Else
                InObj.ID = -1
            End If

            db_api.Dispose()
            Return InObj
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Updates the write-off identified by InObj.ID together with its lines. No creation time is
    ''' sent, and 1 is returned whenever no exception is raised.
    ''' </summary>
    Public Function DBase_Skladiste_Update_OTPIS_ALL(ByVal InObj As cls_sklad_OTPIS_Item) As Integer
        Try
            Dim db_api As cls_db_DATABASE_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            db_api.Command = Nothing
            db_api.SQL = "Skladiste_Update_OTPIS_ALL"
            db_api.InitializeCommand()
            db_api.Command.CommandTimeout = DB_timeout

            db_api.AddParameter("@ot_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.ID))
            db_api.AddParameter("@ot_broj", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.Broj))
            db_api.AddParameter("@ot_datum", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.Time))
            db_api.AddParameter("@ot_opis", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(InObj.Opis))
            db_api.AddParameter("@ot_napomena", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(InObj.Napomena))
            db_api.AddParameter("@ot_proknjizeno", SqlDbType.Bit, 1, InObj.Proknjizeno)
            db_api.AddParameter("@ot_dopusteni", SqlDbType.Bit, 1, InObj.DozvoljeniOtpis)
            db_api.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_get_datatable_DB_OTPIS(InObj.SirovineList_DView))

            Dim retVal As Integer = db_api.ExecuteScalar

            db_api.Dispose()
            Return 1


        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        Finally

        End Try
    End Function


#End Region

End Class
