' Calls stored procedures for three record groups, KONOBARI, DOBAVLJACI and NARUCITELJI, as
' members of the partial cls_db_DATABASE. Every method follows the same order: build a
' cls_db_DATABASE_API from DB_settings.v_CONNECTION_STRING, clear its Command, put the procedure
' name in SQL, call InitializeCommand, apply DB_timeout, add parameters converted through
' mod_CONVERT_DATA, then execute and dispose. Writes send item fields to the database. Reads
' either wrap the first result table in a list object or copy its first row onto a single item.
' Any failure is rethrown as a plain Exception that keeps the caught message.
Imports System.Data.SqlClient

Partial Public Class cls_db_DATABASE

#Region "KONOBARI"
    Public Function DBase_Update_KONOBAR(ByVal inObj As cls_osn_KONOBAR_Item) As cls_osn_KONOBAR_Item

        Try
            Dim ret As Integer
            Dim DB As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            ' Command is cleared so that InitializeCommand builds a fresh command for the
            ' procedure named in SQL. Because of that, CommandTimeout can only be set after
            ' InitializeCommand has run. Setting it earlier would dereference Nothing.
            DB.Command = Nothing
            DB.SQL = "Osnovno_Update_KONOBARI"
            DB.InitializeCommand()
            DB.Command.CommandTimeout = DB_timeout

            '------------------------------
            DB.AddParameter("@kn_id_pk", SqlDbType.Int, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.ID))
            ' Each text field passes through mod_convert_data_APP_To_DB_Get_TEXT before binding.
            ' The size argument caps the parameter, for example 30 for @kn_name and 1 for
            ' @kn_status.
            DB.AddParameter("@kn_name", SqlDbType.NVarChar, 30, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Naziv))
            DB.AddParameter("@kn_oib", SqlDbType.NVarChar, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.OIB))
            DB.AddParameter("@kn_sifra", SqlDbType.NVarChar, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Lozinka))
            DB.AddParameter("@kn_barcode", SqlDbType.NVarChar, 30, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.BarCode))
            DB.AddParameter("@kn_adresa", SqlDbType.NVarChar, 30, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Adresa))
            DB.AddParameter("@kn_mjesto", SqlDbType.NVarChar, 30, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Mjesto))
            DB.AddParameter("@kn_tel", SqlDbType.NVarChar, 15, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Tel1))
            DB.AddParameter("@kn_mob", SqlDbType.NVarChar, 15, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Tel2))
            DB.AddParameter("@kn_work_start", SqlDbType.DateTime, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(inObj.Datum_PocetakRada))
            DB.AddParameter("@kn_work_end", SqlDbType.DateTime, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(inObj.Datum_ZavrsetakRada))
            ' Aktivan is the one value bound directly as a Bit. It does not pass through a
            ' mod_CONVERT_DATA converter like the other fields.
            DB.AddParameter("@kn_active", SqlDbType.Bit, 1, inObj.Aktivan)
            DB.AddParameter("@kn_note", SqlDbType.NVarChar, 40, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Zabiljeska))
            DB.AddParameter("@kn_oznaka", SqlDbType.NVarChar, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Oznaka))
            DB.AddParameter("@kn_status", SqlDbType.NVarChar, 1, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Status))

            ' The procedure's return value is kept in ret, but it does not change what this method
            ' returns.
            ret = DB.ExecuteStoredProcedure
            DB.Dispose()

            Return inObj
        Catch ex As Exception
            ' A new Exception is built from the caught message and the caught exception's
            ' InnerException. Callers therefore see the plain Exception type, not the original
            ' exception type, whatever failed inside the Try.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    Public Function DBase_Delete_KONOBAR(ByVal Konobar_ID As Integer) As Integer

        Try

            Dim DB As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            DB.Command = Nothing
            DB.SQL = "Osnovno_Delete_KONOBARI"
            DB.InitializeCommand()
            DB.Command.CommandTimeout = DB_timeout

            '------------------------------
            DB.AddParameter("@kn_id_pk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(Konobar_ID))

            DB.ExecuteStoredProcedure()
            DB.Dispose()

            ' The result is fixed at 1 and does not come from the database call. Failures reach
            ' the caller only as exceptions.
            Return 1
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

#End Region

#Region "DOBAVLJACI"

    ''' <summary>
    ''' Loads every row that Osnovno_Get_DOBAVLJACI returns when called with no parameters. The rows
    ''' are wrapped in a cls_osn_DOBAVLJAC_List for display or sorting by the caller.
    ''' </summary>
    Public Function DBase_Get_DOBAVLJACI_LISTA() As cls_osn_DOBAVLJAC_List

        Try

            Dim DB As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim ds As New DataSet

            DB.Command = Nothing
            DB.SQL = "Osnovno_Get_DOBAVLJACI"
            DB.InitializeCommand()
            DB.Command.CommandTimeout = DB_timeout


            '------------------------------
            DB.FillDataSet(ds, "dobavljaci_list")

            Dim nLista As New cls_osn_DOBAVLJAC_List
            ' The list keeps the DataTable and its DefaultView. Filtering or sorting applied to
            ' Lista_DView therefore acts on the same rows.
            nLista.Lista_DTable = ds.Tables(0)
            nLista.Lista_DView = nLista.Lista_DTable.DefaultView
            ' The sort state starts at index 0 with an empty description, so a new list carries no
            ' chosen sort.
            nLista.SortBy_Index = 0
            nLista.SortBy_Description = ""


            DB.Dispose()
            Return nLista
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    Public Function DBase_Get_DOBAVLJAC_BY_SIFRA_OR_OIB(ByVal inSifra As String, ByVal In_OIB As String) As cls_osn_DOBAVLJAC_Item

        Try

            Dim DB As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim ds As New DataSet

            DB.Command = Nothing
            DB.SQL = "Osnovno_Get_DOBAVLJACI"
            DB.InitializeCommand()
            DB.Command.CommandTimeout = DB_timeout

            ' Empty strings are skipped rather than sent. This lets the procedure treat a missing
            ' parameter as no filter on that column.
            If inSifra <> "" Then
                DB.AddParameter("@do_sifra", SqlDbType.NVarChar, 25, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inSifra))
            End If
            If In_OIB <> "" Then
                DB.AddParameter("@do_oib", SqlDbType.NVarChar, 25, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(In_OIB))
            End If

            DB.FillDataSet(ds, "dobavljac_list")

            ' Stays Nothing when the result has no rows. Callers must check for Nothing before
            ' using the item.
            Dim nDOBAVLJAC As cls_osn_DOBAVLJAC_Item = Nothing
            ' Only the first row is read. If the filters match several rows, the rest are ignored.
            If ds.Tables(0).Rows.Count <> 0 Then
                nDOBAVLJAC = New cls_osn_DOBAVLJAC_Item
                ' Column names here must match the procedure's result set exactly. A renamed
                ' column makes the row indexer throw, and the catch below turns that into a plain
                ' Exception.
                nDOBAVLJAC.ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(0).Rows(0)("do_id_pk"))
                nDOBAVLJAC.Sifra = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("do_sifra"))
                nDOBAVLJAC.Naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("do_name"))
                nDOBAVLJAC.Adresa = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("do_adresa"))
                nDOBAVLJAC.Mjesto = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("do_mjesto"))
                nDOBAVLJAC.Drzava = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("do_state"))
                nDOBAVLJAC.PorezniBroj = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("do_porezni_broj"))
                nDOBAVLJAC.MB = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("do_maticni_broj"))
                nDOBAVLJAC.OIB = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("do_oib"))
                nDOBAVLJAC.Tel = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("do_tel"))
                nDOBAVLJAC.Fax = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("do_fax"))
                nDOBAVLJAC.ZiroRacun = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("do_ziro_racun"))
                nDOBAVLJAC.KontaktOsoba = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("do_kontakt_osoba"))
                nDOBAVLJAC.KontaktOsoba_Mob = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("do_kontakt_osoba_mob"))
                nDOBAVLJAC.Zabiljeska = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("do_biljeska"))
            End If

            DB.Dispose()
            Return nDOBAVLJAC
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Sends a new item's fields to Osnovno_Insert_DOBAVLJACI. It then stores the procedure's
    ''' scalar result in inObj.ID, so the same object comes back carrying the key the database
    ''' returned.
    ''' </summary>
    Public Function DBase_Insert_DOBAVLJACI(ByVal inObj As cls_osn_DOBAVLJAC_Item) As cls_osn_DOBAVLJAC_Item

        Try
            Dim DB As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            DB.Command = Nothing
            DB.SQL = "Osnovno_Insert_DOBAVLJACI"
            DB.InitializeCommand()
            DB.Command.CommandTimeout = DB_timeout

            '------------------------------
            DB.AddParameter("@do_name", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Naziv))
            DB.AddParameter("@do_maticni_broj", SqlDbType.NVarChar, 25, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.MB))
            DB.AddParameter("@do_oib", SqlDbType.NVarChar, 25, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.OIB))
            DB.AddParameter("@do_adresa", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Adresa))
            DB.AddParameter("@do_mjesto", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Mjesto))
            DB.AddParameter("@do_tel", SqlDbType.NVarChar, 15, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Tel))
            DB.AddParameter("@do_fax", SqlDbType.NVarChar, 15, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Fax))
            DB.AddParameter("@do_ziro_racun", SqlDbType.NVarChar, 25, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.ZiroRacun))
            DB.AddParameter("@do_kontakt_osoba", SqlDbType.NVarChar, 25, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.KontaktOsoba))
            DB.AddParameter("@do_kontakt_osoba_mob", SqlDbType.NVarChar, 15, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.KontaktOsoba_Mob))
            DB.AddParameter("@do_biljeska", SqlDbType.NVarChar, 40, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Zabiljeska))
            ' VrijemeUnosa is sent only on insert. The update method below has no
            ' @do_time_inserted parameter, so an update never sends a new value for it.
            DB.AddParameter("@do_time_inserted", SqlDbType.DateTime, 40, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(inObj.VrijemeUnosa))
            DB.AddParameter("@do_state", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Drzava))
            DB.AddParameter("@do_porezni_broj", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.PorezniBroj))
            DB.AddParameter("@do_sifra", SqlDbType.NVarChar, 25, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Sifra))

            ' ExecuteScalar returns the first column of the first row the procedure produces. That
            ' value is assigned to ID as the new key.
            inObj.ID = DB.ExecuteScalar
            DB.Dispose()

            Return inObj
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    Public Function DBase_Update_DOBAVLJACI(ByVal inObj As cls_osn_DOBAVLJAC_Item) As cls_osn_DOBAVLJAC_Item

        Try
            Dim ret As Integer
            Dim DB As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            DB.Command = Nothing
            DB.SQL = "Osnovno_Update_DOBAVLJACI"
            DB.InitializeCommand()
            DB.Command.CommandTimeout = DB_timeout

            '------------------------------
            DB.AddParameter("@do_id_pk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.ID))
            DB.AddParameter("@do_name", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Naziv))
            DB.AddParameter("@do_maticni_broj", SqlDbType.NVarChar, 25, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.MB))
            DB.AddParameter("@do_oib", SqlDbType.NVarChar, 25, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.OIB))
            DB.AddParameter("@do_adresa", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Adresa))
            DB.AddParameter("@do_mjesto", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Mjesto))
            DB.AddParameter("@do_tel", SqlDbType.NVarChar, 15, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Tel))
            DB.AddParameter("@do_fax", SqlDbType.NVarChar, 15, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Fax))
            DB.AddParameter("@do_ziro_racun", SqlDbType.NVarChar, 25, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.ZiroRacun))
            DB.AddParameter("@do_kontakt_osoba", SqlDbType.NVarChar, 25, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.KontaktOsoba))
            DB.AddParameter("@do_kontakt_osoba_mob", SqlDbType.NVarChar, 15, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.KontaktOsoba_Mob))
            DB.AddParameter("@do_biljeska", SqlDbType.NVarChar, 40, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Zabiljeska))
            DB.AddParameter("@do_state", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Drzava))
            DB.AddParameter("@do_porezni_broj", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.PorezniBroj))
            DB.AddParameter("@do_sifra", SqlDbType.NVarChar, 25, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Sifra))

            ret = DB.ExecuteStoredProcedure
            DB.Dispose()

            ' The returned object is the same instance passed in. Nothing from the database is
            ' copied back onto it.
            Return inObj
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    Public Function DBase_Delete_DOBAVLJACI(ByVal dobavljaci_ID As Integer) As Integer

        Try

            Dim DB As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            DB.Command = Nothing
            DB.SQL = "Osnovno_Delete_DOBAVLJACI"
            DB.InitializeCommand()
            DB.Command.CommandTimeout = DB_timeout

            '------------------------------
            DB.AddParameter("@do_id_pk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(dobavljaci_ID))

            DB.ExecuteStoredProcedure()
            DB.Dispose()

            Return 1
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

#End Region

#Region "NARUCITELJI"

    ''' <summary>
    ''' Loads rows from Osnovno_Get_NARUCITELJI into a cls_osn_OSOBA_List, either for all Tvrtka
    ''' values or for a single one.
    ''' </summary>
    Public Function DBase_Get_NARUCITELJI_LISTA(ByVal Tvrtka_ID As Integer) As cls_osn_OSOBA_List

        Try

            Dim DB As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim ds As New DataSet

            DB.Command = Nothing
            DB.SQL = "Osnovno_Get_NARUCITELJI"
            DB.InitializeCommand()
            DB.Command.CommandTimeout = DB_timeout

            ' -1 means no Tvrtka filter, and @na_tvrtka_fk is left out. For example, Tvrtka_ID 5
            ' sends @na_tvrtka_fk = 5, while -1 sends no parameters and loads every row the
            ' procedure returns.
            If Tvrtka_ID <> -1 Then
                DB.AddParameter("@na_tvrtka_fk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(Tvrtka_ID))
            End If

            DB.FillDataSet(ds, "narucitelji_list")

            Dim nLista As New cls_osn_OSOBA_List
            ' Same wrapping as the DOBAVLJACI list. The first table, its DefaultView, and a sort
            ' state reset to index 0 with an empty description.
            nLista.Lista_DTable = ds.Tables(0)
            nLista.Lista_DView = nLista.Lista_DTable.DefaultView
            nLista.SortBy_Index = 0
            nLista.SortBy_Description = ""


            DB.Dispose()
            Return nLista
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Looks up one record by card code through Osnovno_Get_NARUCITELJI. It returns Nothing when
    ''' the code matches no row.
    ''' </summary>
    Public Function DBase_Get_NARUCITELJ_BY_KARTICA(ByVal KarticaCode As String) As cls_osn_OSOBA_Item

        Try

            Dim DB As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim ds As New DataSet

            DB.Command = Nothing
            DB.SQL = "Osnovno_Get_NARUCITELJI"
            DB.InitializeCommand()
            DB.Command.CommandTimeout = DB_timeout

            ' The card code is always sent, even when empty. This differs from the DOBAVLJACI
            ' lookup, which skips empty filters.
            DB.AddParameter("@na_kartica", SqlDbType.NVarChar, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(KarticaCode))

            DB.FillDataSet(ds, "narucitelj_list")

            Dim nOsoba As cls_osn_OSOBA_Item = Nothing
            ' Only the first matching row is read. If the card code matches several rows, the
            ' first one the procedure returns wins.
            If ds.Tables(0).Rows.Count <> 0 Then
                nOsoba = New cls_osn_OSOBA_Item
                nOsoba.ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(0).Rows(0)("na_id_pk"))
                nOsoba.Naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("na_ime"))
                nOsoba.OIB = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("na_oib"))
                nOsoba.Tvrtka_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(0).Rows(0)("na_tvrtka_fk"))
                ' The result set must also include tv_ime alongside the na_ columns. Otherwise
                ' this indexer throws.
                nOsoba.Tvrtka_Naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("tv_ime"))
                nOsoba.DjelatnoMjesto = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("na_djelatno_mjesto"))
                nOsoba.Tel_privatni = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("na_tel"))
                nOsoba.Tel_poslovni = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("na_tel_u_tvrtci"))
                nOsoba.Mobitel = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("na_mob"))
                nOsoba.Adresa = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("na_kucna_adresa"))
                nOsoba.Mjesto = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("na_mjesto"))
                nOsoba.Zabiljeska = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("na_biljeska"))
                nOsoba.Kartica = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0)("na_kartica"))
                ' Popust is read through the DOUBLE converter, while every other field here uses
                ' the INTEGER or TEXT converter.
                nOsoba.Popust = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ds.Tables(0).Rows(0)("na_popust"))
            End If

            DB.Dispose()
            Return nOsoba
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

#End Region

End Class
