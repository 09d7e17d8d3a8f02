' Wraps stored-procedure calls for a stock-level report, raw-material substitution in stock
' documents, edits to single bill fields, open bills, daily cash deposits and orders. Every method
' follows the same sequence. It builds a cls_db_DATABASE_API from the instance's connection
' string, clears Command, names the procedure in SQL and calls InitializeCommand. Then it applies
' the shared DB_timeout, adds parameters, fills a DataSet or executes, disposes the API object and
' maps the result. InitializeCommand must come before the timeout and parameter steps, because
' both act on the Command it creates. Optional filters use sentinels: a parameter is added only
' when its value is not -1 or an empty string.
Imports Infragistics.Win.UltraWinChart
Imports BluePOS.mod_CONVERT_DATA
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports Newtonsoft.Json

Partial Public Class cls_db_DATABASE

#Region "STANJE SKLADISTA REPORT"

  ''' <summary>
  ''' Runs the stock-quantity procedure for the date range and passes the filled DataSet and both
  ''' dates to the cls_sklad_REPORT_Stanje_Osnovno constructor, which builds the returned report.
  ''' </summary>
  Public Function DBase_Skladiste_Get_STANJE_SKLADISTA_NA_DAN(ByVal DateStart As Date, ByVal DateEnd As Date) As cls_sklad_REPORT_Stanje_Osnovno
    Try
      Dim db_api As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
      Dim ds As New DataSet

      db_api.Command = Nothing
      db_api.SQL = "Skladiste_Get_STANJE_SKLADISTA_KOLICINE"
      db_api.InitializeCommand()
      db_api.Command.CommandTimeout = Me.DB_timeout

      ' Both bounds go through the app-to-DB date conversion before being sent as DateTime
      ' parameters.
      db_api.AddParameter("@dateStart", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
      db_api.AddParameter("@dateEnd", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
      db_api.FillDataSet(ds, "res_list")

      Dim RetList As New cls_sklad_REPORT_Stanje_Osnovno(ds, DateStart, DateEnd)

      db_api.Dispose()
      Return RetList

    Catch ex As Exception
      ' Any failure is rethrown as a plain Exception carrying the original message and the
      ' original's inner exception, so callers see neither the original exception type nor the
      ' original exception object.
      Throw New Exception(ex.Message, ex.InnerException)
    End Try
  End Function

#End Region

#Region "ZAMJENA SIROVINE"
  ''' <summary>
  ''' Replaces the current raw material ID with the new one in stock documents. Old and new IDs
  ''' always come from the two raw-material objects on the request.
  ''' </summary>
  Public Function DBase_Skladiste_Set_ZAMJENA_SIROVINE_SKLAD_DOKUMENTI(ByVal ZamjSirObj As cls_ser_ZAMJENA_SIROVINE) As Integer
    Try
      Dim db_api As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
      Dim ds As New DataSet

      db_api.Command = Nothing
      db_api.SQL = "Skladiste_Set_ZAMJENA_SIROVINE_SKLAD_DOKUMENTI"
      db_api.InitializeCommand()
      db_api.Command.CommandTimeout = Me.DB_timeout

      db_api.AddParameter("@sirovina_id_old", SqlDbType.Int, 12, ZamjSirObj.Obj_Sirovina_CURRENT.ID)
      db_api.AddParameter("@sirovina_id_new", SqlDbType.Int, 12, ZamjSirObj.Obj_Sirovina_NEW.ID)
      ' Each document-type flag is sent only when it is True; a False flag leaves its parameter
      ' out entirely. For example, with primke and otpisi set, only @use_primke and @use_otpisi
      ' are passed alongside the two IDs.
      If ZamjSirObj.var_Include_primke = True Then
        db_api.AddParameter("@use_primke", SqlDbType.Bit, 1, True)
      End If
      If ZamjSirObj.var_Include_izdatnice = True Then
        db_api.AddParameter("@use_izdatnice", SqlDbType.Bit, 1, True)
      End If
      If ZamjSirObj.var_Include_otpisi = True Then
        db_api.AddParameter("@use_otpisi", SqlDbType.Bit, 1, True)
      End If
      If ZamjSirObj.var_Include_inventure = True Then
        db_api.AddParameter("@use_inventure", SqlDbType.Bit, 1, True)
      End If


      db_api.ExecuteStoredProcedure()

      db_api.Dispose()
    Catch ex As Exception
      Throw New Exception(ex.Message, ex.InnerException)
    End Try
  End Function
#End Region

#Region "OTVORENI RACUN"
  ''' <summary>
  ''' Writes the bill's due date for the given bill ID and returns 1 once the procedure runs. It
  ''' does not report how many rows changed.
  ''' </summary>
  Public Function DBase_Management_Update_RACUN_DATUM_DOSPIJECA(ByVal RacunOBJ As cls_main_RACUN) As Integer
    Try
      Dim db_api As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
      db_api.Command = Nothing
      db_api.SQL = "Management_Update_RACUN_DATUM_DOSPIJECA"
      db_api.InitializeCommand()
      db_api.Command.CommandTimeout = Me.DB_timeout

      db_api.AddParameter("@rz_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(RacunOBJ.Racun_ID))
      db_api.AddParameter("@rz_datum_dospijeca", SqlDbType.DateTime, 10, mod_convert_data_APP_To_DB_Get_DATE(RacunOBJ.Nadnevak_Dospijece))

      db_api.ExecuteStoredProcedure()
      db_api.Dispose()

      Return 1
    Catch ex As Exception
      Throw New Exception(ex.Message, ex.InnerException)
    End Try
  End Function

  ''' <summary>
  ''' Sets the bill's customer reference and returns the value ExecuteStoredProcedure gives back as
  ''' the row count.
  ''' </summary>
  Public Function DBase_Management_Update_RACUN_OSOBA(ByVal RacunOBJ As cls_main_RACUN) As Integer
    Try
      Dim db_api As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
      Dim row_count As Integer

      db_api.Command = Nothing
      db_api.SQL = "Management_Update_RACUN_OSOBA"
      db_api.InitializeCommand()
      db_api.Command.CommandTimeout = Me.DB_timeout

      db_api.AddParameter("@rz_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(RacunOBJ.Racun_ID))
      db_api.AddParameter("@rz_narucitelj_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(RacunOBJ.Racun_Narucitelj_ID))

      row_count = db_api.ExecuteStoredProcedure()
      db_api.Dispose()

      Return row_count
    Catch ex As Exception
      Throw New Exception(ex.Message, ex.InnerException)
    End Try
  End Function

  ''' <summary>
  ''' Updates the bill note, sent as NVarChar with size 200, and returns the row count from the
  ''' procedure call.
  ''' </summary>
  Public Function DBase_Management_Update_RACUN_NAPOMENA(ByVal RacunOBJ As cls_main_RACUN) As Integer
    Try
      Dim db_api As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
      Dim row_count As Integer

      db_api.Command = Nothing
      db_api.SQL = "Management_Update_RACUN_NAPOMENA"
      db_api.InitializeCommand()
      db_api.Command.CommandTimeout = Me.DB_timeout

      db_api.AddParameter("@rz_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(RacunOBJ.Racun_ID))
      db_api.AddParameter("@rz_napomena", SqlDbType.NVarChar, 200, mod_convert_data_APP_To_DB_Get_TEXT(RacunOBJ.Napomena))

      row_count = db_api.ExecuteStoredProcedure()
      db_api.Dispose()

      Return row_count
    Catch ex As Exception
      Throw New Exception(ex.Message, ex.InnerException)
    End Try
  End Function

  ''' <summary>
  ''' Stores the fiscal-source bill ID on the bill identified by Racun_ID and returns 1 after
  ''' execution.
  ''' </summary>
  Public Function DBase_Management_Update_RACUN_ARCHIVE_POVEZNICA(ByVal CreatedBillObject As cls_main_RACUN) As Integer
    Try
      Dim db_api As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)

      db_api.Command = Nothing
      db_api.SQL = "Management_Update_RACUN_ARCHIVE_POVEZNICA"
      db_api.InitializeCommand()
      db_api.Command.CommandTimeout = Me.DB_timeout

      db_api.AddParameter("@rz_id_pk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(CreatedBillObject.Racun_ID))
      db_api.AddParameter("@rz_fis_racun_source_id", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(CreatedBillObject.Fisk_racun_source_id))
      db_api.ExecuteStoredProcedure()

      db_api.Dispose()

      Return 1

    Catch ex As Exception
      Throw New Exception(ex.Message, ex.InnerException)
    End Try
  End Function

  ''' <summary>
  ''' Sets the company reference on the bill. The row count is captured, but the method returns 1
  ''' whatever that count is.
  ''' </summary>
  Public Function DBase_Management_Update_RACUN_TVRTKA(ByVal RacunOBJ As cls_main_RACUN) As Integer
    Try
      Dim db_api As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
      Dim row_count As Integer

      db_api.Command = Nothing
      db_api.SQL = "Management_Update_RACUN_TVRTKA"
      db_api.InitializeCommand()
      db_api.Command.CommandTimeout = Me.DB_timeout

      db_api.AddParameter("@rz_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(RacunOBJ.Racun_ID))
      db_api.AddParameter("@rz_tvrtka_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(RacunOBJ.Racun_Tvrtka_ID))

      row_count = db_api.ExecuteStoredProcedure()
      db_api.Dispose()

      Return 1
    Catch ex As Exception
      Throw New Exception(ex.Message, ex.InnerException)
    End Try
  End Function

#End Region

#Region "OTVORENI RACUNI"

  ''' <summary>
  ''' Loads open-bill headers, optionally narrowed by ID, waiter or table, and adds a display column
  ''' that reads the is-used flag as localized text.
  ''' </summary>
  Public Function DBase_Management_Get_OTVORENI_RACUNI_ZAGLAVLJE(ByVal in_ID As Integer, ByVal in_konobar_ID As Integer, ByVal in_stol_ID As Integer) As DataTable
    Try
      Dim db_api As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
      Dim ds As New DataSet

      db_api.Command = Nothing
      db_api.SQL = "Management_Get_OTVORENI_RACUNI_ZAGLAVLJE"
      db_api.InitializeCommand()
      ' -1 means "no filter" for each argument. For example, (-1, 5, -1) sends only
      ' @wks_konobar_id_fk = 5.
      If in_ID <> -1 Then
        db_api.AddParameter("@wks_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(in_ID))
      End If
      If in_konobar_ID <> -1 Then
        db_api.AddParameter("@wks_konobar_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(in_konobar_ID))
      End If
      If in_stol_ID <> -1 Then
        db_api.AddParameter("@wks_stol_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(in_stol_ID))
      End If

      ' The timeout is set after the parameters here, which still works because InitializeCommand
      ' has already created the command.
      db_api.Command.CommandTimeout = Me.DB_timeout
      db_api.FillDataSet(ds, "otvoreni_stolovi_list")


      Dim ReturnTable As DataTable
      ReturnTable = ds.Tables(0)

      ' The text column exists only in the returned DataTable, not in the database result. It must
      ' be added before the loop writes into it.
      ReturnTable.Columns.Add("wks_is_used_string", Type.GetType("System.String"))

      Dim Counter As Integer
      Dim Is_used As Boolean

      For Counter = 0 To ReturnTable.Rows.Count - 1
        ' A true flag yields str_TABLE_IS_USED and anything else yields str_TABLE_OPENED. What
        ' false means depends on how the DB-to-app boolean conversion treats nulls.
        Is_used = mod_convert_data_DB_To_APP_Get_BOOLEAN(ReturnTable.Rows(Counter).Item("wks_is_used"))
        If Is_used = True Then
          ReturnTable.Rows(Counter).Item("wks_is_used_string") = mod_LANGUAGE.str_TABLE_IS_USED
        Else
          ReturnTable.Rows(Counter).Item("wks_is_used_string") = mod_LANGUAGE.str_TABLE_OPENED
        End If
      Next

      db_api.Dispose()

      Return ReturnTable
    Catch ex As Exception
      Throw New Exception(ex.Message, ex.InnerException)
    End Try
  End Function

  ''' <summary>
  ''' Removes all open bills in one call, with no parameters, and returns the row count the API
  ''' reports.
  ''' </summary>
  Public Function DBase_Management_Delete_OTVORENI_RACUNI_ALL() As Integer
    Try
      Dim db_api As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
      Dim row_count As Integer

      db_api.Command = Nothing
      db_api.SQL = "Management_Delete_OTVORENI_RACUNI_ALL"
      db_api.InitializeCommand()
      db_api.Command.CommandTimeout = Me.DB_timeout
      row_count = db_api.ExecuteStoredProcedure()
      db_api.Dispose()

      Return row_count
    Catch ex As Exception
      Throw New Exception(ex.Message, ex.InnerException)
    End Try
  End Function


#End Region

#Region "DNEVNI POLOG"

  ''' <summary>
  ''' Returns every daily deposit row. The result holds both the table and its DefaultView, and that
  ''' view reads the same table, so sorting or filtering the view does not copy data.
  ''' </summary>
  Public Function DBase_Management_Get_DNEVNI_POLOG_LIST() As cls_ser_DNEVNI_POLOG_List
    Try
      Dim db_api As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
      Dim ds_list As New DataSet
      Dim blg_table As DataTable
      Dim blg_view As DataView

      db_api.Command = Nothing
      db_api.SQL = "Servis_Get_DNEVNI_POLOG_LIST_ALL"
      db_api.InitializeCommand()
      db_api.Command.CommandTimeout = Me.DB_timeout
      db_api.FillDataSet(ds_list, "dnevni_polog_list")

      blg_table = ds_list.Tables(0)
      blg_view = blg_table.DefaultView
      Dim RetObj As New cls_ser_DNEVNI_POLOG_List
      RetObj.BlagajnaList_DTable = blg_table
      RetObj.BlagajnaList_DView = blg_view

      db_api.Dispose()
      Return RetObj
    Catch ex As Exception
      Throw New Exception(ex.Message, ex.InnerException)
    End Try
  End Function

  ''' <summary>
  ''' Looks up the deposit for one date. It returns Nothing when the procedure returns no rows.
  ''' </summary>
  Public Function DBase_Management_Get_DNEVNI_POLOG_BY_NADNEVAK(ByVal inNadnevak As Date) As cls_ser_DNEVNI_POLOG_Item
    Try
      Dim db_api As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
      Dim ds_list As New DataSet
      Dim RetObj As cls_ser_DNEVNI_POLOG_Item

      RetObj = Nothing

      db_api.Command = Nothing
      db_api.SQL = "Servis_Get_DNEVNI_POLOG_BY_NADNEVAK"
      db_api.InitializeCommand()
      db_api.AddParameter("@dp_vrijeme", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inNadnevak))
      db_api.Command.CommandTimeout = Me.DB_timeout
      db_api.FillDataSet(ds_list, "dnevni_polog")

      ' Only the first row is read, so if several rows match the date, the rest are ignored.
      If ds_list.Tables(0).Rows.Count <> 0 Then
        RetObj = New cls_ser_DNEVNI_POLOG_Item
        RetObj.ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(ds_list.Tables(0).Rows(0).Item("dp_id_pk"))
        RetObj.Nadnevak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(ds_list.Tables(0).Rows(0).Item("dp_vrijeme"))
        RetObj.Iznos = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ds_list.Tables(0).Rows(0).Item("dp_iznos"))
      End If

      db_api.Dispose()
      Return RetObj
    Catch ex As Exception
      Throw New Exception(ex.Message, ex.InnerException)
    End Try
  End Function

  ''' <summary>
  ''' Inserts a deposit and takes the scalar returned by the procedure as the new ID. The scalar is
  ''' implicitly converted to Integer.
  ''' </summary>
  Public Function DBase_Management_Insert_DNEVNI_POLOG(ByVal inObj As cls_ser_DNEVNI_POLOG_Item) As cls_ser_DNEVNI_POLOG_Item
    Try
      Dim db_api As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
      Dim new_value As Integer

      db_api.Command = Nothing
      db_api.SQL = "Servis_Insert_DNEVNI_POLOG"
      db_api.InitializeCommand()
      db_api.Command.CommandTimeout = Me.DB_timeout
      db_api.AddParameter("@dp_vrijeme", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inObj.Nadnevak))
      db_api.AddParameter("@dp_iznos", SqlDbType.Decimal, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Iznos))

      new_value = db_api.ExecuteScalar


      ' RetObj starts as the passed-in item, and only its ID is then overwritten with the
      ' procedure's scalar.
      Dim RetObj As cls_ser_DNEVNI_POLOG_Item = inObj
      RetObj.ID = new_value

      db_api.Dispose()

      Return RetObj
    Catch ex As Exception
      Throw New Exception(ex.Message, ex.InnerException)
    End Try
  End Function
  ''' <summary>
  ''' Sends the date and amount to the update procedure and, as with insert, writes the returned
  ''' scalar into the item's ID before returning it.
  ''' </summary>
  Public Function DBase_Management_Update_DNEVNI_POLOG(ByVal inObj As cls_ser_DNEVNI_POLOG_Item) As cls_ser_DNEVNI_POLOG_Item
    Try
      Dim db_api As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
      Dim new_value As Integer

      db_api.Command = Nothing
      db_api.SQL = "Servis_Update_DNEVNI_POLOG"
      db_api.InitializeCommand()
      db_api.Command.CommandTimeout = Me.DB_timeout
      db_api.AddParameter("@dp_vrijeme", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inObj.Nadnevak))
      db_api.AddParameter("@dp_iznos", SqlDbType.Decimal, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Iznos))

      new_value = db_api.ExecuteScalar

      Dim RetObj As cls_ser_DNEVNI_POLOG_Item = inObj
      RetObj.ID = new_value

      db_api.Dispose()

      Return RetObj
    Catch ex As Exception
      Throw New Exception(ex.Message, ex.InnerException)
    End Try
  End Function

  ''' <summary>
  ''' Deletes a single deposit by primary key. Nothing inside the Try produces a return value.
  ''' </summary>
  Public Function DBase_Management_Delete_DNEVNI_POLOG(ByVal PologID As Integer) As Integer
    Try
      Dim db_api As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
      db_api.Command = Nothing
      db_api.SQL = "Servis_Delete_DNEVNI_POLOG"
      db_api.InitializeCommand()
      db_api.Command.CommandTimeout = Me.DB_timeout
      db_api.AddParameter("@dp_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(PologID))
      db_api.ExecuteStoredProcedure()
      db_api.Dispose()

    Catch ex As Exception
      Throw New Exception(ex.Message, ex.InnerException)
    End Try
  End Function

#End Region

#Region "NARUDZBE"

  ''' <summary>
  ''' Loads order headers for the time window, which is always sent, plus optional filters. It also
  ''' totals the order amounts and resets the sort state on the returned list.
  ''' </summary>
  Public Function DBase_Management_Get_NARUDZBE_ZAGLAVLJE(ByVal QueryObj As cls_man_NARUDZBA_List_Query) As cls_man_NARUDZBA_List
    Try
      Dim db_api As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
      Dim ds As New DataSet

      db_api.Command = Nothing
      db_api.SQL = "Management_Get_NARUDZBE_ZAGLAVLJE"
      db_api.InitializeCommand()
      db_api.Command.CommandTimeout = Me.DB_timeout

      db_api.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(QueryObj.var_UseTime_Start))
      db_api.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(QueryObj.var_UseTime_End))
      ' An empty type name skips the action-type filter. For example, with type "" and waiter 3,
      ' the procedure receives the two dates and @nz_konobar_id_fk = 3 only.
      If QueryObj.var_UseType_Name <> "" Then
        db_api.AddParameter("@nz_action_type", SqlDbType.NVarChar, 15, mod_convert_data_APP_To_DB_Get_TEXT(QueryObj.var_UseType_Name))
      End If
      If QueryObj.var_UseKasa_ID <> -1 Then
        db_api.AddParameter("@nz_kasa_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(QueryObj.var_UseKasa_ID))
      End If
      If QueryObj.var_UseKonobar_ID <> -1 Then
        db_api.AddParameter("@nz_konobar_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(QueryObj.var_UseKonobar_ID))
      End If
      If QueryObj.var_UseStol_ID <> -1 Then
        db_api.AddParameter("@nz_stol_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(QueryObj.var_UseStol_ID))
      End If
      If QueryObj.var_UseArtikal_ID <> -1 Then
        db_api.AddParameter("@nz_ar_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(QueryObj.var_UseArtikal_ID))
      End If

      db_api.FillDataSet(ds, "narudzbe_list")

      Dim RetList As New cls_man_NARUDZBA_List

      ' The query object is stored on the result so the caller can see which filters produced this
      ' list.
      RetList.QueryObj = QueryObj
      RetList.ListaNarudzbi_DTable = ds.Tables(0)
      RetList.ListaNarudzbi_DView = RetList.ListaNarudzbi_DTable.DefaultView
      RetList.Total = 0
      Dim Counter As Integer

      ' Total is the sum of nz_iznos over all rows, each converted to Double. For example, rows of
      ' 10.5 and 4 give 14.5, and an empty result leaves Total at 0.
      For Counter = 0 To RetList.ListaNarudzbi_DTable.Rows.Count - 1
        RetList.Total += mod_convert_data_DB_To_APP_Get_DOUBLE(ds.Tables(0).Rows(Counter).Item("nz_iznos"))
      Next

      ' Sorting starts at index 0 with an empty description, whatever sort the caller had before.
      RetList.SortBy_Index = 0
      RetList.SortBy_Description = ""

      db_api.Dispose()
      Return RetList
    Catch ex As Exception
      Throw New Exception(ex.Message, ex.InnerException)
    End Try
  End Function

  ''' <summary>
  ''' Deletes the order with the given ID through the Management_Delete_NARUDZBA_ALL procedure and
  ''' returns no explicit value from the Try block.
  ''' </summary>
  Public Function DBase_Management_Delete_NARUDZBA(ByVal NarudzbaID As Integer) As Integer
    Try
      Dim db_api As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)

      db_api.Command = Nothing
      db_api.SQL = "Management_Delete_NARUDZBA_ALL"
      db_api.InitializeCommand()
      db_api.Command.CommandTimeout = Me.DB_timeout

      db_api.AddParameter("@nz_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(NarudzbaID))
      db_api.ExecuteStoredProcedure()
      db_api.Dispose()
    Catch ex As Exception
      Throw New Exception(ex.Message, ex.InnerException)
    End Try
  End Function

#End Region

End Class
