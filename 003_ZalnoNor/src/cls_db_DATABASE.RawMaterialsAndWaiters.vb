' Wraps the stored procedures for raw materials, their external counterparts and waiters as
' methods of cls_db_DATABASE. Every method follows the same sequence: build a cls_db_DATABASE_API
' on the configured connection string, clear its Command, name the procedure, call
' InitializeCommand, set the shared DB_timeout, add any typed parameters, execute, then Dispose.
' Inserts return the passed object with its ID set from ExecuteScalar, updates and deletes run
' ExecuteStoredProcedure, and the two readers fill a DataSet and add display columns to its rows.
' Any exception is rethrown as a new Exception carrying the original message and inner exception.
Imports System.Data
Imports System.Data.SqlClient

Partial Public Class cls_db_DATABASE

#Region "sirovine osnovno"

    ''' <summary>
    ''' Sends every field of the material to the insert procedure and writes the procedure's scalar
    ''' result into inObj.ID. The caller gets back the same instance it passed in, now carrying that
    ''' ID, and no other field of inObj is changed.
    ''' </summary>
    Public Function DBase_Insert_SIROVINE(ByVal inObj As cls_osn_SIROVINA_Item) As cls_osn_SIROVINA_Item

        Try
            Dim objDBP As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            objDBP.Command = Nothing

            objDBP.SQL = "Osnovno_Insert_SIROVINE"

            objDBP.InitializeCommand()
            ' Must follow InitializeCommand. Command was set to Nothing just above, so before that
            ' call there is no command to put the timeout on, and swapping the order would
            ' dereference Nothing.
            objDBP.Command.CommandTimeout = DB_timeout


            objDBP.AddParameter("@si_sifra", SqlDbType.NVarChar, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Sifra))
            objDBP.AddParameter("@si_type", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Tip_Index))

            objDBP.AddParameter("@si_ime", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Naziv))
            objDBP.AddParameter("@si_jmj", SqlDbType.NVarChar, 5, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.JMJ))
            objDBP.AddParameter("@si_pdv_id_fk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.GrupaPDV_ID))
            objDBP.AddParameter("@si_grupa_fk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.GrupaSir_ID))
            objDBP.AddParameter("@si_kategorija_fk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Kategorija_ID))

            objDBP.AddParameter("@si_min_kolicina", SqlDbType.Decimal, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.MinKolicina))
            objDBP.AddParameter("@si_kalo", SqlDbType.Decimal, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Kalo))
            objDBP.AddParameter("@si_povratna_naknada", SqlDbType.Decimal, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.PovratnaNaknada))

            ' Aktivan is passed as it is, without the mod_CONVERT_DATA conversion that the other
            ' fields go through.
            objDBP.AddParameter("@si_active", SqlDbType.Bit, 1, inObj.Aktivan)

            inObj.ID = objDBP.ExecuteScalar()

            objDBP.Dispose()


            Return inObj

        Catch ex As Exception
            ' Only the message and the original's InnerException are kept, so callers catching a
            ' specific type such as SqlException receive a plain Exception instead.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    Public Function DBase_Update_SIROVINE(ByVal inObj As cls_osn_SIROVINA_Item) As cls_osn_SIROVINA_Item

        Try
            Dim objDBP As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            Dim int_count As Integer

            objDBP.Command = Nothing

            objDBP.SQL = "Osnovno_Update_SIROVINE"

            objDBP.InitializeCommand()
            objDBP.Command.CommandTimeout = DB_timeout


            objDBP.AddParameter("@si_id_pk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.ID))
            objDBP.AddParameter("@si_sifra", SqlDbType.NVarChar, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Sifra))

            objDBP.AddParameter("@si_type", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Tip_Index))
            objDBP.AddParameter("@si_ime", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Naziv))
            objDBP.AddParameter("@si_jmj", SqlDbType.NVarChar, 5, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.JMJ))

            objDBP.AddParameter("@si_pdv_id_fk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.GrupaPDV_ID))
            objDBP.AddParameter("@si_grupa_fk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.GrupaSir_ID))
            objDBP.AddParameter("@si_kategorija_fk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Kategorija_ID))
            objDBP.AddParameter("@si_min_kolicina", SqlDbType.Decimal, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.MinKolicina))
            objDBP.AddParameter("@si_povratna_naknada", SqlDbType.Decimal, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.PovratnaNaknada))
            objDBP.AddParameter("@si_kalo", SqlDbType.Decimal, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Kalo))

            objDBP.AddParameter("@si_active", SqlDbType.Bit, 1, inObj.Aktivan)

            int_count = objDBP.ExecuteStoredProcedure()

            objDBP.Dispose()

            Return inObj

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Returns 1 whenever the procedure completes without error. The 1 does not reflect how many
    ''' rows were removed, and a failure reaches the caller only as an exception.
    ''' </summary>
    Public Function DBase_Delete_SIROVINE(ByVal Sirovina_ID As Integer) As Integer

        Try
            Dim objDBP As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            objDBP.Command = Nothing

            objDBP.SQL = "Osnovno_Delete_SIROVINE"

            objDBP.InitializeCommand()
            objDBP.Command.CommandTimeout = DB_timeout


            objDBP.AddParameter("@si_id_pk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(Sirovina_ID))


            objDBP.ExecuteStoredProcedure()

            objDBP.Dispose()

            Return 1

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Hands the current and new PDV group IDs to the procedure without conversion and returns True
    ''' once it completes. A failure throws rather than returning False, so the result is never
    ''' False.
    ''' </summary>
    Public Function DBase_Update_SIROVINE_PDV_GRUPA(ByVal inCur_PDV_ID As Integer, ByVal inNew_PDV_ID As Integer) As Boolean

        Try
            Dim objDBP As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)


            objDBP.Command = Nothing

            objDBP.SQL = "Osnovno_Update_SIROVINE_PDV_GRUPA"

            objDBP.InitializeCommand()
            objDBP.Command.CommandTimeout = DB_timeout

            objDBP.AddParameter("@ar_pdv_fk_current", SqlDbType.Int, 10, inCur_PDV_ID)
            objDBP.AddParameter("@ar_pdv_fk_new", SqlDbType.Int, 10, inNew_PDV_ID)

            objDBP.ExecuteStoredProcedure()

            objDBP.Dispose()

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

#End Region

#Region "sirovine eksterno"

    ''' <summary>
    ''' Reads original and external materials in one call and links them. Tables(0) must hold the
    ''' originals keyed by si_id_pk, and Tables(1) the external rows pointing back through
    ''' sxt_sir_id_fk. in_QueryObj is only stored on the result and is not sent to the procedure, so
    ''' no filtering happens here.
    ''' </summary>
    Public Function DBase_Get_SIROVINE_EXTERNAL(ByVal in_QueryObj As cls_osn_SIROVINAEXT_Query) As cls_osn_SIROVINAEXT_List

        Try
            Dim objDBP As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim xDSet As New DataSet


            Dim dkeys(0) As DataColumn
            Dim dSirJoin As DataRelation

            objDBP.Command = Nothing

            objDBP.SQL = "Osnovno_Get_SIROVINE_EXTERNAL"

            objDBP.InitializeCommand()
            objDBP.Command.CommandTimeout = DB_timeout

            ' The fill must yield two tables even though it names one. With a single result set,
            ' the Tables(1) accesses below throw.
            objDBP.FillDataSet(xDSet, "sirovine_list")

            'dodajem novu kolonu za prikazivanje stringa VRSTE ili TIPA
            xDSet.Tables(1).Columns.Add("sxt_type_string", System.Type.GetType("System.String"))

            Dim sirVrsta As Integer


            'trebam ubaciti u kolonu po mjestu u programu gdje se puni sirovina kod vrste skladita
            For Each row As DataRow In xDSet.Tables(1).Rows
                ' Each external row's integer type ID is cast to Enum_EXTERNAL_SIROVINA_TYPE, and
                ' that value's display name goes into the new column. For example, a row with
                ' sxt_type_id 2 gets the name returned for enum value 2, passed through the text
                ' converter.
                sirVrsta = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(row("sxt_type_id"))
                row("sxt_type_string") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(mod_PUBLIC_FUNCTIONS.mod_public_Get_External_Sirovina_TYPE_NAME_By_ID(CType(sirVrsta, Enum_EXTERNAL_SIROVINA_TYPE)))
            Next

            ' Definiranje primarnih kljuceva nad master tabelama originalnih dimenzija
            dkeys(0) = xDSet.Tables(0).Columns("si_id_pk")
            ' Setting the primary key throws if any si_id_pk is null or repeated, so the procedure
            ' must return each original material exactly once.
            xDSet.Tables(0).PrimaryKey = dkeys

            'SIROVINA_ID - SIROVINA_external_ID

            dSirJoin = New DataRelation("KeyVeza", xDSet.Tables(0).Columns("si_id_pk"), _
                                               xDSet.Tables(1).Columns("sxt_sir_id_fk"))


            ' Adding the relation also creates a unique constraint on si_id_pk and a foreign-key
            ' constraint on sxt_sir_id_fk. If a non-null sxt_sir_id_fk points at an ID absent from
            ' Tables(0), Add throws and the whole read fails.
            xDSet.Relations.Add(dSirJoin)

            Dim result As New cls_osn_SIROVINAEXT_List

            result.QueryObj = in_QueryObj

            'originalne sirovine
            result.Lista_DTable_SIROVINE_ORIGINAL = xDSet.Tables(0).Copy
            result.Lista_DView_SIROVINE_ORIGINAL = result.Lista_DTable_SIROVINE_ORIGINAL.DefaultView

            'eksterne sirovine
            result.Lista_DTable_SIROVINE_EXTERNAL = xDSet.Tables(1).Copy
            result.Lista_DView_SIROVINE_EXTERNAL = result.Lista_DTable_SIROVINE_EXTERNAL.DefaultView

            'oba seta
            result.Sirovine_DSet = xDSet

            objDBP.Dispose()

            Return result

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
    ''' <summary>
    ''' Inserts the external material and stores the scalar result as inObj.ID. The link to the
    ''' original comes from Sirovina_Orig_obj.ID, so Sirovina_Orig_obj must refer to the original
    ''' material before this is called.
    ''' </summary>
    Public Function DBase_Insert_SIROVINA_EXTERNAL(ByVal inObj As cls_osn_SIROVINAEXT_Item) As cls_osn_SIROVINAEXT_Item

        Try
            Dim objDBP As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            objDBP.Command = Nothing

            objDBP.SQL = "Osnovno_Insert_SIROVINE_EXTERNAL"

            objDBP.InitializeCommand()
            objDBP.Command.CommandTimeout = DB_timeout


            objDBP.AddParameter("@sxt_type_id", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Type_Enum))

            objDBP.AddParameter("@sxt_sifra", SqlDbType.NVarChar, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Sifra))
            objDBP.AddParameter("@sxt_barcode_ean", SqlDbType.NVarChar, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.BarCode_EAN))
            objDBP.AddParameter("@sxt_naziv", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Naziv))

            objDBP.AddParameter("@sxt_jmj", SqlDbType.NVarChar, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.JMJ))
            ' JMJ_Paket_Kol is the only value here passed without a mod_CONVERT_DATA conversion.
            objDBP.AddParameter("@sxt_jmj_paket_kol", SqlDbType.Decimal, 12, inObj.JMJ_Paket_Kol)

            objDBP.AddParameter("@sxt_grupa", SqlDbType.NVarChar, 30, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Grupa))

            objDBP.AddParameter("@sxt_napomena", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Napomena))

            objDBP.AddParameter("@sxt_sir_id_fk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Sirovina_Orig_obj.ID))

            inObj.ID = objDBP.ExecuteScalar()

            objDBP.Dispose()

            Return inObj

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
    Public Sub DBase_Update_SIROVINA_EXTERNAL(ByVal inObj As cls_osn_SIROVINAEXT_Item)

        Try
            Dim objDBP As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            Dim int_count As Integer

            objDBP.Command = Nothing

            objDBP.SQL = "Osnovno_Update_SIROVINE_EXTERNAL"

            objDBP.InitializeCommand()
            objDBP.Command.CommandTimeout = DB_timeout


            objDBP.AddParameter("@sxt_id_pk", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.ID))

            objDBP.AddParameter("@sxt_type_id", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Type_Enum))

            objDBP.AddParameter("@sxt_sifra", SqlDbType.NVarChar, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Sifra))
            objDBP.AddParameter("@sxt_barcode_ean", SqlDbType.NVarChar, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.BarCode_EAN))

            objDBP.AddParameter("@sxt_naziv", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Naziv))


            objDBP.AddParameter("@sxt_jmj", SqlDbType.NVarChar, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.JMJ))
            objDBP.AddParameter("@sxt_jmj_paket_kol", SqlDbType.Decimal, 12, inObj.JMJ_Paket_Kol)


            objDBP.AddParameter("@sxt_grupa", SqlDbType.NVarChar, 30, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Grupa))

            objDBP.AddParameter("@sxt_napomena", SqlDbType.NVarChar, 50, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Napomena))

            objDBP.AddParameter("@sxt_sir_id_fk", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Sirovina_Orig_obj.ID))


            int_count = objDBP.ExecuteStoredProcedure()


            objDBP.Dispose()

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Sub
    ''' <summary>
    ''' Deletes one external material by its key and, like DBase_Delete_SIROVINE, returns 1 for
    ''' every call that completes.
    ''' </summary>
    Public Function DBase_Delete_SIROVINA_EXTERNAL(ByVal Sir_ID As Integer) As Integer

        Try
            Dim objDBP As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)


            objDBP.Command = Nothing

            objDBP.SQL = "Osnovno_Delete_SIROVINE_EXTERNAL"

            objDBP.InitializeCommand()
            objDBP.Command.CommandTimeout = DB_timeout

            objDBP.AddParameter("@sxt_id_pk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(Sir_ID))


            objDBP.ExecuteStoredProcedure()

            objDBP.Dispose()

            Return 1

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function


#End Region

#Region "konobar"

    ''' <summary>
    ''' Loads the waiter list and adds kn_active_string for display. result.Lista_DTable is
    ''' xDSet.Tables(0) itself, not a copy, so the added column and values live in that DataSet as
    ''' well.
    ''' </summary>
    Public Function DBase_Get_KONOBAR_LISTA(active_only As Boolean) As cls_osn_KONOBAR_List

        Try
            Dim objDBP As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim xDSet As New DataSet


            Dim rowCount As Integer
            Dim i As Integer

            objDBP.Command = Nothing

            objDBP.SQL = "Osnovno_Get_KONOBARI"

            objDBP.InitializeCommand()
            objDBP.Command.CommandTimeout = DB_timeout

            ' @active_only is sent only when True. For False the procedure is called with no such
            ' parameter, so the rows it returns then depend on how it handles the missing
            ' argument.
            If active_only = True Then
                objDBP.AddParameter("@active_only", SqlDbType.Bit, 1, True)
            End If

            objDBP.FillDataSet(xDSet, "konobari_list")

            Dim result As New cls_osn_KONOBAR_List
            result.Lista_DTable = xDSet.Tables(0)


            ' The count is read once before the loop. The loop only sets values, so the count
            ' stays valid. An empty result gives rowCount 0, and the loop from 0 to -1 does not
            ' run.
            rowCount = result.Lista_DTable.Rows.Count

            result.Lista_DTable.Columns.Add("kn_active_string", System.Type.GetType("System.String"))
            For i = 0 To rowCount - 1
                ' Rows whose kn_active converts to True show str_AKTIVNO. Every other row,
                ' including any the converter turns into False, shows str_NEAKTIVNO.
                If mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_BOOLEAN(result.Lista_DTable.Rows(i).Item("kn_active")) = True Then
                    result.Lista_DTable.Rows(i).Item("kn_active_string") = str_AKTIVNO
                Else
                    result.Lista_DTable.Rows(i).Item("kn_active_string") = str_NEAKTIVNO
                End If
            Next

            result.Lista_DView = result.Lista_DTable.DefaultView
            ' Sort state is reset to index 0 with an empty description on every load.
            result.SortBy_Index = 0
            result.SortBy_Description = ""

            objDBP.Dispose()

            Return result

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    Function DBase_Insert_KONOBAR(inObj As cls_osn_KONOBAR_Item) As cls_osn_KONOBAR_Item

        Try
            Dim objDBP As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            objDBP.Command = Nothing

            objDBP.SQL = "Osnovno_Insert_KONOBARI"

            objDBP.InitializeCommand()
            objDBP.Command.CommandTimeout = DB_timeout


            objDBP.AddParameter("@kn_name", SqlDbType.NVarChar, 30, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Naziv))
            objDBP.AddParameter("@kn_sifra", SqlDbType.NVarChar, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Lozinka))
            objDBP.AddParameter("@kn_oib", SqlDbType.NVarChar, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.OIB))
            objDBP.AddParameter("@kn_barcode", SqlDbType.NVarChar, 30, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.BarCode))

            objDBP.AddParameter("@kn_adresa", SqlDbType.NVarChar, 30, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Adresa))
            objDBP.AddParameter("@kn_mjesto", SqlDbType.NVarChar, 30, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Mjesto))
            objDBP.AddParameter("@kn_tel", SqlDbType.NVarChar, 15, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Tel1))
            objDBP.AddParameter("@kn_mob", SqlDbType.NVarChar, 15, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Tel2))

            ' Both work dates pass through the date converter before being sent as DateTime
            ' parameters.
            objDBP.AddParameter("@kn_work_start", SqlDbType.DateTime, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(inObj.Datum_PocetakRada))
            objDBP.AddParameter("@kn_work_end", SqlDbType.DateTime, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(inObj.Datum_ZavrsetakRada))

            objDBP.AddParameter("@kn_active", SqlDbType.Bit, 1, inObj.Aktivan)
            objDBP.AddParameter("@kn_note", SqlDbType.NVarChar, 40, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Zabiljeska))

            objDBP.AddParameter("@kn_oznaka", SqlDbType.NVarChar, 20, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Oznaka))
            objDBP.AddParameter("@kn_status", SqlDbType.NVarChar, 1, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(inObj.Status))

            inObj.ID = objDBP.ExecuteScalar()

            objDBP.Dispose()

            Return inObj

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function


#End Region


End Class
