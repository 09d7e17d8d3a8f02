' Data access for persons who place orders, for companies and for VAT groups, each done through a
' stored procedure. Every method follows the same sequence: build a cls_db_DATABASE_API from the
' configured connection string, clear Command, name the procedure in SQL, call InitializeCommand,
' apply DB_timeout, add parameters converted through mod_CONVERT_DATA, execute, then Dispose.
' Inserts read the new key with ExecuteScalar. Updates and deletes call ExecuteStoredProcedure.
' Reads fill a DataSet and use its first table. Every failure is rethrown as a plain Exception
' carrying the caught message and that exception's InnerException.
Imports System.Data.SqlClient

Partial Public Class cls_db_DATABASE

#Region "OSOBA NARUCITELJ"

    ''' <summary>
    ''' Inserts a person record through Osnovno_Insert_NARUCITELJI and returns the same inObj
    ''' instance with ID overwritten by the scalar the procedure returns. The caller's reference
    ''' therefore sees the new key without reading the return value.
    ''' </summary>
    Public Function DBase_Insert_NARUCITELJI(ByVal inObj As cls_osn_OSOBA_Item) As cls_osn_OSOBA_Item
        ' The variable is declared outside the Try so the Catch block can still dispose it if a
        ' later step fails.
        Dim db_api As cls_db_DATABASE_API = Nothing
        Try
            db_api = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            ' Command is cleared before InitializeCommand, which must then create it.
            ' Command.CommandTimeout is read on the next lines and would otherwise hit a null
            ' reference.
            db_api.Command = Nothing
            db_api.SQL = "Osnovno_Insert_NARUCITELJI"

            db_api.InitializeCommand()
            ' DB_timeout comes from the shared class state, so every procedure in this file runs
            ' under the same timeout.
            db_api.Command.CommandTimeout = DB_timeout

            ' Each text field goes through the APP-to-DB text converter before binding. The
            ' declared sizes (100 for the name, 15 for OIB and so on) are the same ones the update
            ' method uses, so a change to one should be matched in the other.
            db_api.AddParameter("@na_ime", SqlDbType.NVarChar, 100, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Naziv))
            db_api.AddParameter("@na_oib", SqlDbType.NVarChar, 15, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.OIB))
            ' The company key is converted as an integer, tying this person to a row handled by
            ' the TVRTKA methods below.
            db_api.AddParameter("@na_tvrtka_fk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Tvrtka_ID))
            db_api.AddParameter("@na_djelatno_mjesto", SqlDbType.NVarChar, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.DjelatnoMjesto))
            db_api.AddParameter("@na_tel_u_tvrtci", SqlDbType.NVarChar, 15, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Tel_poslovni))
            db_api.AddParameter("@na_tel", SqlDbType.NVarChar, 15, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Tel_privatni))
            db_api.AddParameter("@na_mob", SqlDbType.NVarChar, 15, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Mobitel))
            db_api.AddParameter("@na_kucna_adresa", SqlDbType.NVarChar, 25, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Adresa))
            db_api.AddParameter("@na_adresa_broj", SqlDbType.NVarChar, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Adresa_broj))
            db_api.AddParameter("@na_mjesto", SqlDbType.NVarChar, 25, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Mjesto))
            db_api.AddParameter("@na_mjesto_postanski_broj", SqlDbType.NVarChar, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.PostanskiBroj))
            db_api.AddParameter("@na_state", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Drzava))
            db_api.AddParameter("@na_porezni_broj", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.PorezniBroj))
            db_api.AddParameter("@na_biljeska", SqlDbType.NVarChar, 40, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Zabiljeska))
            db_api.AddParameter("@na_kartica", SqlDbType.NVarChar, 25, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Kartica))
            ' Popust is the only field bound directly, without a mod_CONVERT_DATA call. Whatever
            ' value the item holds is sent as a Decimal parameter.
            db_api.AddParameter("@na_popust", SqlDbType.Decimal, 12, inObj.Popust)

            ' The result of ExecuteScalar is assigned straight to ID, so the procedure's first
            ' returned value must be convertible to the ID type.
            inObj.ID = db_api.ExecuteScalar

            ' Disposal happens here on success and in the Catch on failure. The null check there
            ' covers a failure inside the constructor itself.
            db_api.Dispose()
            Return inObj

        Catch ex As Exception
            If db_api IsNot Nothing Then db_api.Dispose()
            ' The new exception keeps the message and the inner exception but not the caught
            ' exception's own type or stack trace.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_Update_NARUCITELJI(ByVal inObj As cls_osn_OSOBA_Item) As cls_osn_OSOBA_Item
        Dim db_api As cls_db_DATABASE_API = Nothing
        Try
            Dim ReturnError As Integer
            db_api = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            db_api.Command = Nothing
            db_api.SQL = "Osnovno_Update_NARUCITELJI"

            db_api.InitializeCommand()
            db_api.Command.CommandTimeout = DB_timeout

            db_api.AddParameter("@na_id_pk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.ID))
            db_api.AddParameter("@na_ime", SqlDbType.NVarChar, 100, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Naziv))
            db_api.AddParameter("@na_oib", SqlDbType.NVarChar, 15, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.OIB))
            db_api.AddParameter("@na_tvrtka_fk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Tvrtka_ID))
            db_api.AddParameter("@na_djelatno_mjesto", SqlDbType.NVarChar, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.DjelatnoMjesto))
            db_api.AddParameter("@na_tel_u_tvrtci", SqlDbType.NVarChar, 15, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Tel_poslovni))
            db_api.AddParameter("@na_tel", SqlDbType.NVarChar, 15, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Tel_privatni))
            db_api.AddParameter("@na_mob", SqlDbType.NVarChar, 15, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Mobitel))
            db_api.AddParameter("@na_kucna_adresa", SqlDbType.NVarChar, 25, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Adresa))
            db_api.AddParameter("@na_adresa_broj", SqlDbType.NVarChar, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Adresa_broj))
            db_api.AddParameter("@na_mjesto", SqlDbType.NVarChar, 25, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Mjesto))
            db_api.AddParameter("@na_mjesto_postanski_broj", SqlDbType.NVarChar, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.PostanskiBroj))
            db_api.AddParameter("@na_state", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Drzava))
            db_api.AddParameter("@na_porezni_broj", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.PorezniBroj))
            db_api.AddParameter("@na_biljeska", SqlDbType.NVarChar, 40, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Zabiljeska))
            db_api.AddParameter("@na_kartica", SqlDbType.NVarChar, 25, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Kartica))
            db_api.AddParameter("@na_popust", SqlDbType.Decimal, 12, inObj.Popust)

            ' The procedure's return value is stored in ReturnError, but the method's result does
            ' not depend on it.
            ReturnError = db_api.ExecuteStoredProcedure

            db_api.Dispose()
            Return inObj
        Catch ex As Exception
            If db_api IsNot Nothing Then db_api.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Deletes one person by key and returns 1 whenever the procedure call completes. Any failure
    ''' reaches the caller as an exception, never as a different return value.
    ''' </summary>
    Public Function DBase_Delete_NARUCITELJI(ByVal narucitelj_ID As Integer) As Integer
        Try
            ' Here db_api is declared inside the Try, so the Catch block has no reference to it.
            Dim db_api As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            db_api.Command = Nothing
            db_api.SQL = "Osnovno_Delete_NARUCITELJI"

            db_api.InitializeCommand()
            db_api.Command.CommandTimeout = DB_timeout

            db_api.AddParameter("@na_id_pk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(narucitelj_ID))

            db_api.ExecuteStoredProcedure()
            db_api.Dispose()

            Return 1

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

#End Region

#Region "TVRTKA"

    Public Function DBase_Get_TVRTKE_LISTA(ByVal Tvrtka_ID As Integer) As cls_osn_TVRTKA_List

        Dim db_api As cls_db_DATABASE_API = Nothing
        Try
            db_api = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim ds As New DataSet
            db_api.Command = Nothing
            db_api.SQL = "Osnovno_Get_TVRTKE"

            db_api.InitializeCommand()
            db_api.Command.CommandTimeout = DB_timeout

            ' Only the exact value -1 omits the parameter. Zero or other negative numbers are
            ' still sent as keys.
            If Tvrtka_ID <> -1 Then
                db_api.AddParameter("@tv_id_pk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(Tvrtka_ID))
            End If

            ' The table is named "tvrtke_list" when filled, but the code below reads it by index
            ' 0, so only the first result set the procedure returns is used.
            db_api.FillDataSet(ds, "tvrtke_list")

            Dim Lista_Tvrtki As New cls_osn_TVRTKA_List
            Lista_Tvrtki.Lista_DTable = ds.Tables(0)
            ' Lista_DView wraps the same table rather than a copy, so sorting or filtering through
            ' the view does not reorder the underlying rows.
            Lista_Tvrtki.Lista_DView = Lista_Tvrtki.Lista_DTable.DefaultView
            ' The list starts with sort index 0 and an empty sort description, as its initial sort
            ' state.
            Lista_Tvrtki.SortBy_Index = 0
            Lista_Tvrtki.SortBy_Description = ""

            db_api.Dispose()

            Return Lista_Tvrtki

        Catch ex As Exception
            If db_api IsNot Nothing Then db_api.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Inserts a company through Osnovno_Insert_TVRTKE and returns inObj with ID set from the
    ''' scalar result, the same pattern the person insert uses.
    ''' </summary>
    Public Function DBase_Insert_TVRTKE(ByVal inObj As cls_osn_TVRTKA_Item) As cls_osn_TVRTKA_Item
        Try
            Dim db_api As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            db_api.Command = Nothing
            db_api.SQL = "Osnovno_Insert_TVRTKE"

            db_api.InitializeCommand()
            db_api.Command.CommandTimeout = DB_timeout

            db_api.AddParameter("@tv_ime", SqlDbType.NVarChar, 100, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Naziv))
            db_api.AddParameter("@tv_adresa", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Adresa))
            db_api.AddParameter("@tv_mjesto", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Mjesto))
            db_api.AddParameter("@tv_maticni_broj", SqlDbType.NVarChar, 25, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.MB))
            db_api.AddParameter("@tv_oib", SqlDbType.NVarChar, 25, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.OIB))
            db_api.AddParameter("@tv_iban", SqlDbType.NVarChar, 30, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.IBAN))
            db_api.AddParameter("@tv_tel", SqlDbType.NVarChar, 15, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Tel))
            db_api.AddParameter("@tv_adresa_broj", SqlDbType.NVarChar, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Adresa_Broj))
            db_api.AddParameter("@tv_email", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.EMail))
            db_api.AddParameter("@tv_kontakt_osoba", SqlDbType.NVarChar, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.KontaktOsoba))
            db_api.AddParameter("@tv_mjesto_postanski_broj", SqlDbType.NVarChar, 15, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Mjesto_PostanskiBroj))
            db_api.AddParameter("@tv_sifra", SqlDbType.NVarChar, 30, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Sifra))
            ' The payment delay in days goes through the integer converter, while StopLista on the
            ' next line is bound directly as a Bit.
            db_api.AddParameter("@tv_odgoda_placanja", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.BrDanaOdgode))
            db_api.AddParameter("@tv_stop_tvrtka", SqlDbType.Bit, 1, inObj.StopLista)
            db_api.AddParameter("@tv_note", SqlDbType.NVarChar, 40, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Zabiljeska))
            ' The insertion time comes from the item and passes through the date converter, so the
            ' caller is responsible for filling VrijemeUnosa.
            db_api.AddParameter("@tv_time_inserted", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(inObj.VrijemeUnosa))
            db_api.AddParameter("@tv_state", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Drzava))
            db_api.AddParameter("@tv_porezni_broj", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.PorezniBroj))

            inObj.ID = db_api.ExecuteScalar

            db_api.Dispose()
            Return inObj

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_Update_TVRTKE(ByVal inObj As cls_osn_TVRTKA_Item) As cls_osn_TVRTKA_Item

        Try
            Dim ReturnError As Integer

            Dim db_api As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            db_api.Command = Nothing
            db_api.SQL = "Osnovno_Update_TVRTKE"

            db_api.InitializeCommand()
            db_api.Command.CommandTimeout = DB_timeout

            db_api.AddParameter("@tv_id_pk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.ID))
            db_api.AddParameter("@tv_ime", SqlDbType.NVarChar, 100, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Naziv))
            db_api.AddParameter("@tv_adresa", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Adresa))
            db_api.AddParameter("@tv_mjesto", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Mjesto))
            db_api.AddParameter("@tv_maticni_broj", SqlDbType.NVarChar, 25, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.MB))
            db_api.AddParameter("@tv_oib", SqlDbType.NVarChar, 25, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.OIB))
            db_api.AddParameter("@tv_iban", SqlDbType.NVarChar, 30, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.IBAN))
            db_api.AddParameter("@tv_tel", SqlDbType.NVarChar, 15, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Tel))
            db_api.AddParameter("@tv_adresa_broj", SqlDbType.NVarChar, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Adresa_Broj))
            db_api.AddParameter("@tv_email", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.EMail))
            db_api.AddParameter("@tv_kontakt_osoba", SqlDbType.NVarChar, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.KontaktOsoba))
            db_api.AddParameter("@tv_mjesto_postanski_broj", SqlDbType.NVarChar, 15, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Mjesto_PostanskiBroj))
            db_api.AddParameter("@tv_sifra", SqlDbType.NVarChar, 30, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Sifra))
            db_api.AddParameter("@tv_odgoda_placanja", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.BrDanaOdgode))
            db_api.AddParameter("@tv_stop_tvrtka", SqlDbType.Bit, 1, inObj.StopLista)
            db_api.AddParameter("@tv_note", SqlDbType.NVarChar, 40, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Zabiljeska))
            db_api.AddParameter("@tv_state", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Drzava))
            db_api.AddParameter("@tv_porezni_broj", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.PorezniBroj))
            ' VrijemeUnosa is sent on update as well, so whatever value the item carries is passed
            ' to the procedure again.
            db_api.AddParameter("@tv_time_inserted", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(inObj.VrijemeUnosa))


            ReturnError = db_api.ExecuteStoredProcedure

            db_api.Dispose()
            Return inObj


        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Deletes a company by key and returns 1 on completion, following the same pattern as the
    ''' person delete.
    ''' </summary>
    Public Function DBase_Delete_TVRTKE(ByVal tvrtka_ID As Integer) As Integer
        Try
            Dim db_api As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            db_api.Command = Nothing
            db_api.SQL = "Osnovno_Delete_TVRTKE"

            db_api.InitializeCommand()
            db_api.Command.CommandTimeout = DB_timeout

            db_api.AddParameter("@tv_id_pk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(tvrtka_ID))

            db_api.ExecuteStoredProcedure()
            db_api.Dispose()

            Return 1

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

#End Region

#Region "PDV GRUPA"

    ''' <summary>
    ''' Returns every VAT group row from Osnovno_Get_GRUPE_PDV as a DataTable. The table is extended
    ''' with a readable tax type name computed in the application rather than read from the
    ''' database.
    ''' </summary>
    Public Function DBase_Get_PDV_GRUPA() As DataTable
        Dim db_api As cls_db_DATABASE_API = Nothing
        Try
            db_api = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim ds As New DataSet

            db_api.Command = Nothing
            db_api.SQL = "Osnovno_Get_GRUPE_PDV"
            db_api.InitializeCommand()
            db_api.Command.CommandTimeout = DB_timeout
            db_api.FillDataSet(ds, "list_pdv")

            ' The column is added after the fill, so it exists even when the table has no rows,
            ' and the procedure does not need to return it.
            ds.Tables(0).Columns.Add("gpdv_type_text", Type.GetType("System.String"))
            For Each report_row As DataRow In ds.Tables(0).Rows
                ' Each row's gpdv_type is converted to an integer, mapped to a name by
                ' Get_TIP_POREZA_NAME_BY_ID, and then passed through the APP-to-DB text converter
                ' before it is stored in the new column.
                report_row("gpdv_type_text") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(Get_TIP_POREZA_NAME_BY_ID(CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(report_row("gpdv_type")))))
            Next

            db_api.Dispose()
            ' The DataTable stays usable after Dispose because a filled DataSet holds its rows in
            ' memory, independent of the connection.
            Return ds.Tables(0)
        Catch ex As Exception
            If db_api IsNot Nothing Then db_api.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Finds the VAT group whose percentage equals in_postotak by loading all groups and scanning
    ''' them in the application. It returns Nothing when no row matches.
    ''' </summary>
    Public Function DBase_Get_PDV_GRUPA_BY_POSTOTAK_POREZA(ByVal in_postotak As Double) As cls_osn_GRUPA_PDV_Item
        Try
            Dim db_api As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim ds As New DataSet
            Dim grupa_pdv_value As Double

            db_api.Command = Nothing
            db_api.SQL = "Osnovno_Get_GRUPE_PDV"
            db_api.InitializeCommand()
            db_api.Command.CommandTimeout = DB_timeout
            ' The same procedure as DBase_Get_PDV_GRUPA is used, with no percentage parameter, so
            ' filtering happens only in the loop below.
            db_api.FillDataSet(ds, "list_pdv")

            ' Disposal comes before the scan because the rows are already held in the DataSet.
            db_api.Dispose()

            Dim pdv_item As cls_osn_GRUPA_PDV_Item = Nothing
            For Each report_row As DataRow In ds.Tables(0).Rows
                grupa_pdv_value = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(report_row("gpdv_postotak"))
                ' This is an exact Double comparison. A call with 25.0 matches only a row whose
                ' gpdv_postotak converts to exactly 25.0, so a stored 25.00001 would not be found.
                If grupa_pdv_value = in_postotak Then
                    pdv_item = New cls_osn_GRUPA_PDV_Item
                    pdv_item.ID = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(report_row("gpdv_id_pk")))
                    pdv_item.Naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(report_row("gpdv_name"))
                    pdv_item.Postotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(report_row("gpdv_postotak"))
                    ' The tax type integer is kept alongside its name, which is resolved through
                    ' the same lookup DBase_Get_PDV_GRUPA uses.
                    pdv_item.Tip_Poreza_Int = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(report_row("gpdv_type")))
                    pdv_item.Tip_Poreza_Name = Get_TIP_POREZA_NAME_BY_ID(pdv_item.Tip_Poreza_Int)
                    ' The scan stops at the first match. If two groups share a percentage, the one
                    ' that comes first in the procedure's row order is returned.
                    Exit For
                End If
            Next

            Return pdv_item
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

#End Region

End Class
