' Calls stored procedures that insert ARTIKLI, SIROVINE, NORMATIV, touch-screen group links,
' NAPOMENA, SLIJED, KASA and SMJENA rows, and that read SIROVINE lists, SIROVINA info and PDV
' groups. Every method follows one sequence: create a cls_db_API on
' Cur_DB_Settings.CONNECTION_STRING, set Command to Nothing, set SQL to a procedure name, call
' InitializeCommand, add any parameters, then execute or fill a DataSet. Each method owns its own
' cls_db_API and disposes it on both the success and the failure path, so no command or connection
' object is shared between calls. Failures reach the caller as a new Exception that carries the
' original message and the original's inner exception.
Imports System.Data.SqlClient

Partial Public Class cls_db


#Region "OSNOVNO"

    ''' <summary>
    ''' Maps one DataRow onto the parameters of Osnovno_Insert_ARTIKLI and returns the ExecuteScalar
    ''' result as an Integer. The row must hold every column read below. If one is missing, the
    ''' DataRow indexer throws ArgumentException before anything runs, and the Catch rethrows it as
    ''' a plain Exception.
    ''' </summary>
    Public Function DBase_Insert_ARTIKLI(ByVal inRow As DataRow) As Integer
        Dim my_API_DBase As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            ' Command is cleared before SQL is set and InitializeCommand is called, and parameters
            ' are added only after InitializeCommand, the same order every method in this class
            ' uses.
            my_API_DBase.Command = Nothing
            my_API_DBase.SQL = "Osnovno_Insert_ARTIKLI"

            my_API_DBase.InitializeCommand()
            my_API_DBase.AddParameter("@ar_type", SqlDbType.NVarChar, 25, mod_convert_data_DB_To_DB_Get_INTEGER(inRow("ar_type")))
            my_API_DBase.AddParameter("@ar_sifra", SqlDbType.Int, 10, mod_convert_data_DB_To_DB_Get_INTEGER(inRow("ar_sifra")))
            my_API_DBase.AddParameter("@ar_kpd_sifra", SqlDbType.NVarChar, 10, mod_convert_data_DB_To_DB_Get_TEXT(inRow("ar_kpd_sifra")))
            my_API_DBase.AddParameter("@ar_naziv", SqlDbType.NVarChar, 50, mod_convert_data_DB_To_DB_Get_TEXT(inRow("ar_naziv")))
            my_API_DBase.AddParameter("@ar_jmj", SqlDbType.NVarChar, 5, mod_convert_data_DB_To_DB_Get_TEXT(inRow("ar_jmj")))
            ' The four price columns go straight from the row into the Decimal parameters without
            ' a conversion helper. The other columns pass through the mod_convert_data_DB_To_DB
            ' helpers.
            my_API_DBase.AddParameter("@ar_cijena", SqlDbType.Decimal, 16, inRow("ar_cijena"))
            my_API_DBase.AddParameter("@ar_cijena_popust", SqlDbType.Decimal, 16, inRow("ar_cijena_popust"))

            my_API_DBase.AddParameter("@ar_cijena_popust_2", SqlDbType.Decimal, 16, inRow("ar_cijena_popust_2"))
            my_API_DBase.AddParameter("@ar_cijena_popust_3", SqlDbType.Decimal, 16, inRow("ar_cijena_popust_3"))

            my_API_DBase.AddParameter("@ar_kategorija_fk", SqlDbType.Int, 10, mod_convert_data_DB_To_DB_Get_INTEGER(inRow("ar_kategorija_fk")))
            my_API_DBase.AddParameter("@ar_grupa_fk", SqlDbType.Int, 10, mod_convert_data_DB_To_DB_Get_INTEGER(inRow("ar_grupa_fk")))
            my_API_DBase.AddParameter("@ar_pdv_fk", SqlDbType.Int, 10, mod_convert_data_DB_To_DB_Get_INTEGER(inRow("ar_pdv_fk")))
            my_API_DBase.AddParameter("@ar_pnp_fk", SqlDbType.Int, 10, mod_convert_data_DB_To_DB_Get_INTEGER(inRow("ar_pnp_fk")))
            my_API_DBase.AddParameter("@ar_mjesto_izdavanja_fk", SqlDbType.Int, 10, mod_convert_data_DB_To_DB_Get_INTEGER(inRow("ar_mjesto_izdavanja_fk")))
            my_API_DBase.AddParameter("@ar_grupa_pica_fk", SqlDbType.Int, 10, mod_convert_data_DB_To_DB_Get_INTEGER(inRow("ar_grupa_pica_fk")))
            ' The insert time comes from Now on this machine at the moment of the call, not from
            ' the row.
            my_API_DBase.AddParameter("@ar_time_inserted", SqlDbType.DateTime, 13, Now)
            my_API_DBase.AddParameter("@ar_description", SqlDbType.NVarChar, 300, mod_convert_data_DB_To_DB_Get_TEXT(inRow("ar_description")))
            ' Every row inserted by this method starts with @ar_is_active True; the row has no say
            ' in it.
            my_API_DBase.AddParameter("@ar_is_active", SqlDbType.Bit, 1, True)
            my_API_DBase.AddParameter("@ar_barcode", SqlDbType.NVarChar, 30, mod_convert_data_DB_To_DB_Get_TEXT(inRow("ar_barcode")))

            my_API_DBase.AddParameter("@ar_color_index", SqlDbType.Int, 10, mod_convert_data_DB_To_DB_Get_INTEGER(inRow("ar_color_index")))
            my_API_DBase.AddParameter("@ar_size_index", SqlDbType.Int, 10, mod_convert_data_DB_To_DB_Get_INTEGER(inRow("ar_size_index")))
            my_API_DBase.AddParameter("@ar_index", SqlDbType.Int, 10, mod_convert_data_DB_To_DB_Get_INTEGER(inRow("ar_index")))

            ' This insert returns the value from ExecuteScalar, as do the SIROVINE, NAPOMENA and
            ' KASA inserts. The NORMATIV, touch-screen, note-link, SLIJED and SMJENA inserts
            ' return ExecuteStoredProcedure's value instead.
            Dim ReturnID As Integer = my_API_DBase.ExecuteScalar()
            my_API_DBase.Dispose()
            Return ReturnID

        Catch ex As Exception
            ' Disposing in the Catch as well as before Return releases the wrapper on both paths.
            ' The rethrow keeps ex.Message and ex.InnerException, but not ex itself or its stack
            ' trace.
            my_API_DBase.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' The three arguments go into Osnovno_Insert_NORMATIVI without conversion helpers. For
    ''' example, in_artikal_ID 12, in_sirovina_ID 7 and in_normativ 0.25 are sent unchanged, the
    ''' Double landing in a Decimal parameter. The method returns whatever ExecuteStoredProcedure
    ''' yields.
    ''' </summary>
    Public Function DBase_Insert_NORMATIV(ByVal in_artikal_ID As Integer, ByVal in_sirovina_ID As Integer, ByVal in_normativ As Double) As Integer
        Dim my_API_DBase As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            my_API_DBase.Command = Nothing
            my_API_DBase.SQL = "Osnovno_Insert_NORMATIVI"

            my_API_DBase.InitializeCommand()

            my_API_DBase.AddParameter("@no_article_id_fk", SqlDbType.Int, 10, in_artikal_ID)
            my_API_DBase.AddParameter("@no_sirovina_id_fk", SqlDbType.Int, 10, in_sirovina_ID)
            my_API_DBase.AddParameter("@no_kolicina", SqlDbType.Decimal, 16, in_normativ)

            Dim ReturnID As Integer = my_API_DBase.ExecuteStoredProcedure()
            my_API_DBase.Dispose()
            Return ReturnID

        Catch ex As Exception
            my_API_DBase.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_Insert_TOUCH_SCREEN_GRUPA_ARTIKAL(ByVal group_ID As Integer, ByVal artikal_ID As Integer, ByVal order_index As Integer) As Integer
        Dim my_API_DBase As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            my_API_DBase.Command = Nothing
            my_API_DBase.SQL = "Osnovno_Insert_GRUPE_TOUCH_SCREEN_ARTIKAL"

            my_API_DBase.InitializeCommand()
            my_API_DBase.AddParameter("@gt_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(group_ID))
            my_API_DBase.AddParameter("@ar_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(artikal_ID))
            my_API_DBase.AddParameter("@gt_ar_order", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(order_index))

            Dim ReturnID As Integer = my_API_DBase.ExecuteStoredProcedure()
            my_API_DBase.Dispose()
            Return ReturnID

        Catch ex As Exception
            my_API_DBase.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same DataRow-to-parameter mapping as DBase_Insert_ARTIKLI, targeting
    ''' Osnovno_Insert_SIROVINE, and returns the ExecuteScalar result. A missing column in inRow
    ''' fails the same way, before execution.
    ''' </summary>
    Public Function DBase_Insert_SIROVINE(ByVal inRow As DataRow) As Integer
        Dim my_API_DBase As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            my_API_DBase.Command = Nothing
            my_API_DBase.SQL = "Osnovno_Insert_SIROVINE"

            my_API_DBase.InitializeCommand()
            my_API_DBase.AddParameter("@si_type", SqlDbType.NVarChar, 25, mod_convert_data_DB_To_DB_Get_INTEGER(inRow("si_type")))
            my_API_DBase.AddParameter("@si_sifra", SqlDbType.NVarChar, 25, mod_convert_data_DB_To_DB_Get_TEXT(inRow("si_sifra")))
            my_API_DBase.AddParameter("@si_ime", SqlDbType.NVarChar, 50, mod_convert_data_DB_To_DB_Get_TEXT(inRow("si_ime")))
            my_API_DBase.AddParameter("@si_jmj", SqlDbType.NVarChar, 5, mod_convert_data_DB_To_DB_Get_TEXT(inRow("si_jmj")))
            my_API_DBase.AddParameter("@si_pdv_id_fk", SqlDbType.Int, 10, mod_convert_data_DB_To_DB_Get_INTEGER(inRow("si_pdv_id_fk")))
            my_API_DBase.AddParameter("@si_grupa_fk", SqlDbType.Int, 10, mod_convert_data_DB_To_DB_Get_INTEGER(inRow("si_grupa_fk")))
            my_API_DBase.AddParameter("@si_kategorija_fk", SqlDbType.Int, 10, mod_convert_data_DB_To_DB_Get_INTEGER(inRow("si_kategorija_fk")))
            my_API_DBase.AddParameter("@si_min_kolicina", SqlDbType.Decimal, 16, mod_convert_data_DB_To_DB_Get_INTEGER(inRow("si_min_kolicina")))
            my_API_DBase.AddParameter("@si_povratna_naknada", SqlDbType.Decimal, 16, mod_convert_data_DB_To_DB_Get_INTEGER(inRow("si_povratna_naknada")))
            my_API_DBase.AddParameter("@si_kalo", SqlDbType.Decimal, 16, mod_convert_data_DB_To_DB_Get_INTEGER(inRow("si_kalo")))
            ' As with ARTIKLI, every row inserted here is created with @si_active True, whatever
            ' inRow holds.
            my_API_DBase.AddParameter("@si_active", SqlDbType.Bit, 1, True)

            Dim ReturnID As Integer = my_API_DBase.ExecuteScalar()
            my_API_DBase.Dispose()
            Return ReturnID
        Catch ex As Exception
            my_API_DBase.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' nr_napomena is passed raw from the row into a 30-character NVarChar parameter with no
    ''' conversion helper. The ExecuteScalar value is returned.
    ''' </summary>
    Public Function DBase_Insert_NAPOMENA(ByVal inRow As DataRow) As Integer
        Dim my_API_DBase As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            my_API_DBase.Command = Nothing
            my_API_DBase.SQL = "Osnovno_Insert_NARUDZBE_NAPOMENE"

            my_API_DBase.InitializeCommand()
            my_API_DBase.AddParameter("@nr_napomena", SqlDbType.NVarChar, 30, inRow("nr_napomena"))

            Dim ReturnID As Integer = my_API_DBase.ExecuteScalar()
            my_API_DBase.Dispose()
            Return ReturnID
        Catch ex As Exception
            my_API_DBase.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Reads the row's artikal_id and napomena_id columns, not the ar_id_fk and nr_id_fk names used
    ''' for the parameters, so the caller's row must carry those two column names. Both values go
    ''' through unconverted.
    ''' </summary>
    Public Function DBase_Insert_NAPOMENA_ARTIKAL(ByVal inRow As DataRow) As Integer
        Dim my_API_DBase As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            my_API_DBase.Command = Nothing
            my_API_DBase.SQL = "Osnovno_Insert_NARUDZBE_NAPOMENE_ARTIKLI"

            my_API_DBase.InitializeCommand()

            my_API_DBase.AddParameter("@ar_id_fk", SqlDbType.Int, 10, inRow("artikal_id"))
            my_API_DBase.AddParameter("@nr_id_fk", SqlDbType.Int, 10, inRow("napomena_id"))

            Dim ReturnID As Integer = my_API_DBase.ExecuteStoredProcedure()
            my_API_DBase.Dispose()
            Return ReturnID
        Catch ex As Exception
            my_API_DBase.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    Public Function DBase_Insert_NARUDZBA_SLIJED(ByVal inRow As DataRow) As Integer
        Dim my_API_DBase As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            my_API_DBase.Command = Nothing
            my_API_DBase.SQL = "Osnovno_Insert_NARUDZBE_SLIJEDOVI"

            my_API_DBase.InitializeCommand()
            ' Both output parameters are registered before the inputs and start as DBNull.Value.
            ' The method returns the ExecuteStoredProcedure result.
            my_API_DBase.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 10, System.DBNull.Value)
            my_API_DBase.AddParameter_Output("@RetVal_PRIORITY", SqlDbType.Int, 10, System.DBNull.Value)

            my_API_DBase.AddParameter("@ns_naziv_long", SqlDbType.NVarChar, 30, inRow("ns_naziv_long"))
            my_API_DBase.AddParameter("@ns_naziv_short", SqlDbType.NVarChar, 1, inRow("ns_naziv_short"))

            Dim ReturnID As Integer = my_API_DBase.ExecuteStoredProcedure()
            my_API_DBase.Dispose()
            Return ReturnID
        Catch ex As Exception
            my_API_DBase.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Takes plain strings rather than a DataRow, so both go through the APP_To_DB text converter
    ''' before filling parameters of length 20 and 50. The ExecuteScalar value is returned.
    ''' </summary>
    Public Function DBase_Insert_KASA(ByVal kasa_name As String, ByVal kasa_description As String) As Integer
        Dim my_API_DBase As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            my_API_DBase.Command = Nothing
            my_API_DBase.SQL = "Servis_Insert_KASA"

            my_API_DBase.InitializeCommand()
            my_API_DBase.AddParameter("@ks_name", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(kasa_name))
            my_API_DBase.AddParameter("@ks_description", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(kasa_description))

            Dim ReturnID As Integer = my_API_DBase.ExecuteScalar()
            my_API_DBase.Dispose()
            Return ReturnID

        Catch ex As Exception
            my_API_DBase.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Name, start and end come straight from the row without conversion helpers. sm_start and
    ''' sm_end are bound as DateTime, so the row must hold values the parameter accepts.
    ''' </summary>
    Public Function DBase_Insert_SMJENA(ByVal inRow As DataRow) As Integer
        Dim my_API_DBase As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            my_API_DBase.Command = Nothing
            my_API_DBase.SQL = "Osnovno_Insert_SMJENA"

            my_API_DBase.InitializeCommand()
            my_API_DBase.AddParameter("@sm_name", SqlDbType.NVarChar, 50, inRow("sm_name"))
            my_API_DBase.AddParameter("@sm_start", SqlDbType.DateTime, 12, inRow("sm_start"))
            my_API_DBase.AddParameter("@sm_end", SqlDbType.DateTime, 12, inRow("sm_end"))

            Dim ReturnID As Integer = my_API_DBase.ExecuteStoredProcedure()
            my_API_DBase.Dispose()
            Return ReturnID
        Catch ex As Exception
            my_API_DBase.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function


#End Region


#Region "SLJEDIVO SIROVINA"

    ''' <summary>
    ''' Loads the SIROVINE list and adds a display column to it. Each row gets AKTIVNA or NEAKTIVNA,
    ''' judged by its si_active value after the DB_To_APP boolean converter.
    ''' </summary>
    Public Function DBase_Get_SIROVINE_LISTA() As DataTable
        Dim my_API_DBase As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try

            Dim my_DATASET As New DataSet
            my_API_DBase.Command = Nothing
            my_API_DBase.SQL = "Osnovno_Get_SIROVINE"
            my_API_DBase.InitializeCommand()
            ' SqlCommand.CommandTimeout is counted in seconds, so 30000 allows about 8 hours 20
            ' minutes (30000 / 3600 ≈ 8.33). It is set only after InitializeCommand, because
            ' Command was set to Nothing just before.
            my_API_DBase.Command.CommandTimeout = 30000
            my_API_DBase.FillDataSet(my_DATASET, "sirovine_list")

            ' Only the first table of the filled DataSet is used and returned. The loop below
            ' edits that same table in place.
            Dim lst As DataTable = my_DATASET.Tables(0)

            Dim listCount As Integer = lst.Rows.Count
            Dim sirovina_index As Integer

            ' Columns.Add throws DuplicateNameException if the procedure already returns a column
            ' named si_active_string.
            lst.Columns.Add("si_active_string", Type.GetType("System.String"))

            ' With an empty result, listCount is 0, so the loop runs from 0 to -1 and never
            ' executes, but the added column is still present. When a row's si_active converts to
            ' True, the row gets AKTIVNA; any other result gives NEAKTIVNA.
            For sirovina_index = 0 To listCount - 1

                If mod_convert_data_DB_To_APP_Get_BOOLEAN(lst.Rows(sirovina_index)("si_active")) = True Then
                    lst.Rows(sirovina_index)("si_active_string") = "AKTIVNA"
                Else
                    lst.Rows(sirovina_index)("si_active_string") = "NEAKTIVNA"
                End If

            Next

            my_API_DBase.Dispose()
            Return lst
        Catch ex As Exception
            my_API_DBase.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Fetches data for one SIROVINA up to the given end values and wraps the filled DataSet in a
    ''' cls_sklad_sirovina_info built from DateStart, DateEnd and that DataSet.
    ''' </summary>
    Public Function DBase_Get_SIROVINA_INFO(ByVal Sirovina_ID As Integer,
                                            ByVal DateStart As DateTime, _
                                            ByVal DateEnd As DateTime, _
                                            ByVal DateEnd_Nadnevak As DateTime, _
                                            ByVal DateEnd_Vrijeme As DateTime) As cls_sklad_sirovina_info

        Dim my_API_DBase As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Try
            Dim result_data As New DataSet
            Dim result_vpc As Double = 0

            my_API_DBase.Command = Nothing
            my_API_DBase.SQL = "Skladiste_Get_SIROVINA_INFO"
            my_API_DBase.InitializeCommand()
            my_API_DBase.Command.CommandTimeout = 30000
            my_API_DBase.AddParameter("@si_id_pk", SqlDbType.Int, 12, Sirovina_ID)

            ' Only the three end values are sent, each through the APP_To_DB date converter.
            ' DateStart never reaches the procedure and is used only by the result object's
            ' constructor.
            my_API_DBase.AddParameter("@dateEnd", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
            my_API_DBase.AddParameter("@dateEnd_Racuni_Nadnevak", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd_Nadnevak))
            my_API_DBase.AddParameter("@dateEnd_Racuni_Vrijeme", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd_Vrijeme))

            my_API_DBase.FillDataSet(result_data, "res_list")

            ' The constructor receives the whole DataSet, so any reading of its tables happens
            ' inside cls_sklad_sirovina_info, not here.
            Dim result_object As New cls_sklad_sirovina_info(DateStart, DateEnd, result_data)

            my_API_DBase.Dispose()

            Return result_object
        Catch ex As Exception
            my_API_DBase.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Queries Skladiste_Get_SIROVINA_INFO_BASIC for inObj's Sirovina_ID over its DateStart to
    ''' DateEnd range. It returns a new object and leaves inObj unchanged.
    ''' </summary>
    Public Function DBase_Get_SIROVINA_INFO_BASIC(ByVal inObj As cls_sklad_sirovina_info_basic) As cls_sklad_sirovina_info_basic
        Dim my_API_DBase As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim my_DATA As New DataSet

            my_API_DBase.Command = Nothing
            my_API_DBase.SQL = "Skladiste_Get_SIROVINA_INFO_BASIC"
            my_API_DBase.InitializeCommand()
            ' The ID and both dates pass through APP_To_DB converters before binding, the same
            ' pattern used for the KASA and touch-screen inserts.
            my_API_DBase.AddParameter("@si_id_pk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Sirovina_ID))

            my_API_DBase.AddParameter("@dateStart", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inObj.DateStart))
            my_API_DBase.AddParameter("@dateEnd", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inObj.DateEnd))

            my_API_DBase.FillDataSet(my_DATA, "res_list")

            Dim newObj As New cls_sklad_sirovina_info_basic

            ' The ID, name and dates are copied from inObj before SetData receives the DataSet.
            ' Sirovina_Name is carried over to the result but is not sent to the procedure.
            newObj.Sirovina_ID = inObj.Sirovina_ID
            newObj.Sirovina_Name = inObj.Sirovina_Name
            newObj.DateStart = inObj.DateStart
            newObj.DateEnd = inObj.DateEnd
            newObj.SetData(my_DATA)

            my_API_DBase.Dispose()
            Return newObj
        Catch ex As Exception
            my_API_DBase.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

#End Region

#Region "SERVIS"

    ''' <summary>
    ''' Returns the first table filled by Osnovno_Get_GRUPE_PDV, with no parameters and no
    ''' post-processing.
    ''' </summary>
    Public Function DBase_Get_PDV_GRUPE() As DataTable
        Dim my_API_DBase As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim my_DATA As New DataSet

            my_API_DBase.Command = Nothing
            my_API_DBase.SQL = "Osnovno_Get_GRUPE_PDV"
            my_API_DBase.InitializeCommand()
            my_API_DBase.FillDataSet(my_DATA, "list_pdv")

            ' The wrapper is disposed before my_DATA.Tables(0) is returned. The table stays usable
            ' because a filled DataSet holds its rows in memory.
            my_API_DBase.Dispose()
            Return my_DATA.Tables(0)
        Catch ex As Exception
            my_API_DBase.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


#End Region

End Class
