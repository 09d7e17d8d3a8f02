' Wraps a set of stored procedures as methods of the partial cls_db_DATABASE class: insert, update
' and delete of cls_osn_ARTIKAL_Item records, reassignment of their PDV and PNP foreign keys from
' a current id to a new id, a KPD-code-only update, and two reads that turn result rows into a
' cls_osn_SIROVINA_List or a single cls_osn_SIROVINA_Item. Every method follows the same sequence:
' build a cls_db_DATABASE_API from DB_settings.v_CONNECTION_STRING, clear Command, set SQL to a
' procedure name, call InitializeCommand, apply DB_timeout, add parameters, execute, then Dispose.
' Values pass through the mod_convert_data helpers on the way in and out, and any exception is
' rethrown as a new System.Exception.
Imports BluePOS.mod_PUBLIC
Imports BluePOS.mod_CONVERT_DATA
Imports BluePOS.mod_LANGUAGE_NEW

Partial Public Class cls_db_DATABASE

    REM Internal DB settings object..
    REM --------------------------------------------------------
    REM Internal command timeout..
    REM --------------------------------------------------------

#Region "Database Methods OSNOVNO - LOKACIJE"

#Region "Database Methods OSNOVNO - ARTIKLI"
    REM --------------------------------------------------------
    REM OSNOVNO - ARTIKLI - DB INSERT
    REM --------------------------------------------------------
    Public Function DBase_Insert_ARTIKLI(ByVal inObj As cls_osn_ARTIKAL_Item) As cls_osn_ARTIKAL_Item
        ' Sends the fields of inObj to Osnovno_Insert_ARTIKLI, takes the single value the
        ' procedure returns through ExecuteScalar as the new record's ID, writes it into inObj.ID
        ' and hands inObj back, so the caller gets the id without a second query.
        Try
            REM Database API class instance..
            REM ---------------------------------------------------------------------
            Dim m_DBase_Client As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            REM Execute Scalar - return the GENERATED ID.
            REM ---------------------------------------------------------------------
            m_DBase_Client.Command = Nothing
            ' Order matters here: Command is set to Nothing, SQL names the procedure, and
            ' InitializeCommand must run before CommandTimeout is set two lines down, because that
            ' line reads Command and would fail on the Nothing assigned just above.
            m_DBase_Client.SQL = "Osnovno_Insert_ARTIKLI"
            m_DBase_Client.InitializeCommand()
            ' Each method applies the same DB_timeout right after initialization, so that one
            ' value governs every call in this file.
            m_DBase_Client.Command.CommandTimeout = DB_timeout

            REM Procedure parameter definition..
            REM ---------------------------------------------------------------------
            m_DBase_Client.AddParameter("@ar_sifra", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.SIFRA1))
            ' The KPD code is sent as text of size 10; the same size is used for @ar_kpd_sifra in
            ' the update and in the KPD-only update.
            m_DBase_Client.AddParameter("@ar_kpd_sifra", SqlDbType.NVarChar, 10, mod_convert_data_APP_To_DB_Get_TEXT(inObj.sifra_KPD))
            m_DBase_Client.AddParameter("@ar_naziv", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Naziv))
            m_DBase_Client.AddParameter("@ar_type", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Tip_Index))
            m_DBase_Client.AddParameter("@ar_jmj", SqlDbType.NVarChar, 5, mod_convert_data_APP_To_DB_Get_TEXT(inObj.JMJ))
            m_DBase_Client.AddParameter("@ar_cijena", SqlDbType.Decimal, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Cijena))
            m_DBase_Client.AddParameter("@ar_cijena_popust", SqlDbType.Decimal, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Cijena_Popust))
            m_DBase_Client.AddParameter("@ar_cijena_popust_2", SqlDbType.Decimal, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Cijena_Popust_2))
            m_DBase_Client.AddParameter("@ar_cijena_popust_3", SqlDbType.Decimal, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Cijena_Popust_3))
            ' The foreign key ids (category, group, PDV, PNP, issue place, drink group) are each
            ' passed through the integer converter, like the plain ids.
            m_DBase_Client.AddParameter("@ar_kategorija_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Kategorija_ID))
            m_DBase_Client.AddParameter("@ar_grupa_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.GrupaArtikala_ID))
            m_DBase_Client.AddParameter("@ar_pdv_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.PDV_ID))
            m_DBase_Client.AddParameter("@ar_pnp_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.PNP_ID))
            m_DBase_Client.AddParameter("@ar_mjesto_izdavanja_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.MjestoIzdavanja_ID))
            m_DBase_Client.AddParameter("@ar_grupa_pica_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.GrupaPica_ID))
            ' @ar_time_inserted is passed straight from VrijemeUnosa with no converter, and the
            ' update procedure takes no such parameter, so the insert time is sent only by this
            ' method.
            m_DBase_Client.AddParameter("@ar_time_inserted", SqlDbType.DateTime, 12, inObj.VrijemeUnosa)
            m_DBase_Client.AddParameter("@ar_description", SqlDbType.NVarChar, 300, mod_convert_data_APP_To_DB_Get_TEXT(inObj.OpisArtikla))
            ' ArtikalAktivan is passed unconverted as the Bit value, the same way the update does
            ' it.
            m_DBase_Client.AddParameter("@ar_is_active", SqlDbType.Bit, 1, inObj.ArtikalAktivan)
            m_DBase_Client.AddParameter("@ar_barcode", SqlDbType.NVarChar, 30, mod_convert_data_APP_To_DB_Get_TEXT(inObj.BarCode))
            m_DBase_Client.AddParameter("@ar_color_index", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Color_Index))
            m_DBase_Client.AddParameter("@ar_size_index", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Size_Index))
            ' Apart from @ar_time_inserted, this list matches the update method's list item for
            ' item, so a new field has to be added in both places and in both procedures.
            m_DBase_Client.AddParameter("@ar_index", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Index))

            REM Execute assign object..
            REM ---------------------------------------------------------------------
            inObj.ID = m_DBase_Client.ExecuteScalar()

            REM Dispose client..
            REM ---------------------------------------------------------------------
            m_DBase_Client.Dispose()

            REM Return data object..
            REM ---------------------------------------------------------------------
            Return inObj

        Catch ex As Exception
            ' Rethrows as a plain System.Exception carrying the caught message and the caught
            ' exception's InnerException rather than the caught exception itself, so callers see
            ' System.Exception whatever the original type was.
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    REM --------------------------------------------------------
    REM OSNOVNO - ARTIKLI - DB UPDATE
    REM --------------------------------------------------------
    Public Function DBase_Update_ARTIKLI(ByVal inObj As cls_osn_ARTIKAL_Item) As cls_osn_ARTIKAL_Item
        ' Sends the same fields as the insert, plus @ar_id_pk to pick the row and minus the insert
        ' time, to Osnovno_Update_ARTIKLI, then returns the same inObj it was given with no field
        ' changed.
        Try
            REM Database API class instance..
            REM ---------------------------------------------------------------------
            Dim m_DBase_Client As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            REM Execute stored procedure..
            REM ---------------------------------------------------------------------
            m_DBase_Client.Command = Nothing
            m_DBase_Client.SQL = "Osnovno_Update_ARTIKLI"
            m_DBase_Client.InitializeCommand()
            m_DBase_Client.Command.CommandTimeout = DB_timeout

            REM Procedure parameter definition..
            REM ---------------------------------------------------------------------
            m_DBase_Client.AddParameter("@ar_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.ID))
            m_DBase_Client.AddParameter("@ar_sifra", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.SIFRA1))
            m_DBase_Client.AddParameter("@ar_kpd_sifra", SqlDbType.NVarChar, 10, mod_convert_data_APP_To_DB_Get_TEXT(inObj.sifra_KPD))
            m_DBase_Client.AddParameter("@ar_naziv", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Naziv))
            m_DBase_Client.AddParameter("@ar_type", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Tip_Index))
            m_DBase_Client.AddParameter("@ar_jmj", SqlDbType.NVarChar, 5, mod_convert_data_APP_To_DB_Get_TEXT(inObj.JMJ))
            m_DBase_Client.AddParameter("@ar_cijena", SqlDbType.Decimal, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Cijena))
            m_DBase_Client.AddParameter("@ar_cijena_popust", SqlDbType.Decimal, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Cijena_Popust))
            m_DBase_Client.AddParameter("@ar_cijena_popust_2", SqlDbType.Decimal, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Cijena_Popust_2))
            m_DBase_Client.AddParameter("@ar_cijena_popust_3", SqlDbType.Decimal, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Cijena_Popust_3))
            m_DBase_Client.AddParameter("@ar_kategorija_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Kategorija_ID))
            m_DBase_Client.AddParameter("@ar_grupa_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.GrupaArtikala_ID))
            m_DBase_Client.AddParameter("@ar_pdv_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.PDV_ID))
            m_DBase_Client.AddParameter("@ar_pnp_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.PNP_ID))
            m_DBase_Client.AddParameter("@ar_mjesto_izdavanja_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.MjestoIzdavanja_ID))
            m_DBase_Client.AddParameter("@ar_grupa_pica_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.GrupaPica_ID))
            m_DBase_Client.AddParameter("@ar_description", SqlDbType.NVarChar, 300, mod_convert_data_APP_To_DB_Get_TEXT(inObj.OpisArtikla))
            m_DBase_Client.AddParameter("@ar_is_active", SqlDbType.Bit, 1, inObj.ArtikalAktivan)
            m_DBase_Client.AddParameter("@ar_barcode", SqlDbType.NVarChar, 30, mod_convert_data_APP_To_DB_Get_TEXT(inObj.BarCode))
            m_DBase_Client.AddParameter("@ar_color_index", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Color_Index))
            m_DBase_Client.AddParameter("@ar_size_index", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Size_Index))
            m_DBase_Client.AddParameter("@ar_index", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Index))

            REM Execute assign object..
            REM ---------------------------------------------------------------------
            Dim retVal As Integer
            ' Any database error raised by this call is caught below and rethrown in the same way
            ' as in the insert.
            retVal = m_DBase_Client.ExecuteStoredProcedure()

            REM Dispose client..
            REM ---------------------------------------------------------------------
            m_DBase_Client.Dispose()

            REM Return data object..
            REM ---------------------------------------------------------------------
            Return inObj

        Catch ex As Exception
            ' Same rethrow pattern as the insert: only the message and the inner exception are
            ' carried over.
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    REM --------------------------------------------------------
    REM OSNOVNO - ARTIKLI - DB DELETE
    REM --------------------------------------------------------
    Public Function DBase_Delete_ARTIKLI(ByVal Article_ID As Integer) As Integer
        ' Deletes one record by primary key through Osnovno_Delete_ARTIKLI and returns 1 whenever
        ' the call completes; the code does not check whether a row matched, and failures reach
        ' the caller only as exceptions.
        Try
            REM Database API class instance..
            REM ---------------------------------------------------------------------
            Dim m_DBase_Client As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            REM Execute stored procedure..
            REM ---------------------------------------------------------------------
            m_DBase_Client.Command = Nothing
            m_DBase_Client.SQL = "Osnovno_Delete_ARTIKLI"
            m_DBase_Client.InitializeCommand()
            m_DBase_Client.Command.CommandTimeout = DB_timeout

            REM Procedure parameter definition..
            REM ---------------------------------------------------------------------
            m_DBase_Client.AddParameter("@ar_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(Article_ID))
            m_DBase_Client.ExecuteStoredProcedure()

            REM Dispose database client..
            REM ---------------------------------------------------------------------
            m_DBase_Client.Dispose()

            REM Return status..
            REM ---------------------------------------------------------------------
            Return 1

        Catch ex As Exception
            ' Same rethrow pattern: callers receive a new System.Exception built from the caught
            ' one.
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try
    End Function


    REM --------------------------------------------------------
    REM OSNOVNO - ARTIKLI - UPDATE PDV GRUPA
    REM --------------------------------------------------------
    Public Function DBase_Update_ARTIKLI_PDV_GRUPA(ByVal inCur_PDV_ID As Integer, ByVal inNew_PDV_ID As Integer) As Boolean
        ' Passes a current and a new PDV id to Osnovno_Update_ARTIKLI_PDV_GRUPA and returns True
        ' when the call completes; False is never returned, because every error is thrown instead.
        Try
            REM Database API class instance..
            REM ---------------------------------------------------------------------
            Dim m_DBase_Client As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            REM Execute stored procedure..
            REM ---------------------------------------------------------------------
            m_DBase_Client.Command = Nothing
            m_DBase_Client.SQL = "Osnovno_Update_ARTIKLI_PDV_GRUPA"
            m_DBase_Client.InitializeCommand()
            m_DBase_Client.Command.CommandTimeout = DB_timeout

            REM Procedure parameter definition..
            REM ---------------------------------------------------------------------
            m_DBase_Client.AddParameter("@ar_pdv_fk_current", SqlDbType.Int, 10, inCur_PDV_ID)
            m_DBase_Client.AddParameter("@ar_pdv_fk_new", SqlDbType.Int, 10, inNew_PDV_ID)
            m_DBase_Client.ExecuteStoredProcedure()

            REM Dispose database client..
            REM ---------------------------------------------------------------------
            m_DBase_Client.Dispose()

            REM Return status..
            REM ---------------------------------------------------------------------
            Return True

        Catch ex As Exception
            ' Same rethrow pattern as above.
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    REM --------------------------------------------------------
    REM OSNOVNO - ARTIKLI - UPDATE PNP GRUPA
    REM --------------------------------------------------------
    Public Function DBase_Update_ARTIKLI_PNP_GRUPA(ByVal inCur_PNP_ID As Integer, ByVal inNew_PNP_ID As Integer) As Boolean
        ' Mirrors the PDV method with @ar_pnp_fk_current and @ar_pnp_fk_new against
        ' Osnovno_Update_ARTIKLI_PNP_GRUPA, with the same True-or-throw result.
        Try
            REM Database API class instance..
            REM ---------------------------------------------------------------------
            Dim m_DBase_Client As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            REM Execute stored procedure..
            REM ---------------------------------------------------------------------
            m_DBase_Client.Command = Nothing
            m_DBase_Client.SQL = "Osnovno_Update_ARTIKLI_PNP_GRUPA"
            m_DBase_Client.InitializeCommand()
            m_DBase_Client.Command.CommandTimeout = DB_timeout

            REM Procedure parameter definition..
            REM ---------------------------------------------------------------------
            m_DBase_Client.AddParameter("@ar_pnp_fk_current", SqlDbType.Int, 10, inCur_PNP_ID)
            ' As in the PDV method, both ids go to the procedure unconverted.
            m_DBase_Client.AddParameter("@ar_pnp_fk_new", SqlDbType.Int, 10, inNew_PNP_ID)
            m_DBase_Client.ExecuteStoredProcedure()

            REM Dispose database client..
            REM ---------------------------------------------------------------------
            m_DBase_Client.Dispose()

            REM Return status..
            REM ---------------------------------------------------------------------
            Return True

        Catch ex As Exception
            ' Same rethrow pattern as above.
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try
    End Function


    REM --------------------------------------------------------
    REM OSNOVNO - ARTIKLI - UPDATE KPD SIfra
    REM --------------------------------------------------------
    Public Function DBase_Update_ARTIKLI_KPD_Sifra(ByVal inObj As cls_osn_ARTIKAL_Item) As Integer
        ' Updates only the KPD code of one record, identified by inObj.ID; every other field of
        ' inObj is ignored, and 1 is returned whenever the call completes.
        Try
            REM Database API class instance..
            REM ---------------------------------------------------------------------
            Dim m_DBase_Client As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            REM Execute stored procedure..
            REM ---------------------------------------------------------------------
            m_DBase_Client.Command = Nothing
            m_DBase_Client.SQL = "Osnovno_Update_ARTIKLI_KPD_SIFRA"
            m_DBase_Client.InitializeCommand()
            m_DBase_Client.Command.CommandTimeout = DB_timeout

            REM Procedure parameter definition..
            REM ---------------------------------------------------------------------
            m_DBase_Client.AddParameter("@ar_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.ID))
            ' The text is sent at size 10, the same size the insert and update use for this
            ' parameter.
            m_DBase_Client.AddParameter("@ar_kpd_sifra", SqlDbType.NVarChar, 10, mod_convert_data_APP_To_DB_Get_TEXT(inObj.sifra_KPD))

            Dim retVal As Integer
            retVal = m_DBase_Client.ExecuteStoredProcedure()

            REM Dispose database client..
            REM ---------------------------------------------------------------------
            m_DBase_Client.Dispose()

            REM Return status..
            REM ---------------------------------------------------------------------
            Return 1

        Catch ex As Exception
            ' Same rethrow pattern as above.
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try
    End Function

#End Region


#Region "Database Methods OSNOVNO - SIROVINE"
    REM --------------------------------------------------------
    REM OSNOVNO - SIROVINE - DB GET LISTA
    REM --------------------------------------------------------
    Public Function DBase_Get_SIROVINE_LISTA(ByVal InObj As cls_osn_SIROVINA_List) As cls_osn_SIROVINA_List
        ' Builds a new cls_osn_SIROVINA_List from InObj's query settings. Only the filters that
        ' are set add a parameter, so Osnovno_Get_SIROVINE receives a different parameter set
        ' depending on the request. The first result table then gets two text columns for display,
        ' and its DefaultView is exposed as Lista_DView.
        Try
            REM Database API class instance..
            REM ---------------------------------------------------------------------
            Dim m_DBase_Client As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            ' The DataSet receives the procedure's result; only its first table is used below.
            Dim m_DataSet As New DataSet

            REM Execute stored procedure..
            REM ---------------------------------------------------------------------
            m_DBase_Client.Command = Nothing
            m_DBase_Client.SQL = "Osnovno_Get_SIROVINE"
            m_DBase_Client.InitializeCommand()
            m_DBase_Client.Command.CommandTimeout = DB_timeout

            REM Procedure parameter definition..
            REM ---------------------------------------------------------------------
            If InObj.Query_SIROVINA_NAME <> "" Then m_DBase_Client.AddParameter("@si_ime", SqlDbType.NVarChar, 30, mod_convert_data_APP_To_DB_Get_TEXT(InObj.Query_SIROVINA_NAME))

            ' Query_IS_ACTIVE picks the active filter: 1 sends @si_active_DA, 2 sends
            ' @si_active_NE, and any other value, for example 0, sends neither of them.
            If InObj.Query_IS_ACTIVE = 1 Then
                m_DBase_Client.AddParameter("@si_active_DA", SqlDbType.Bit, 1, True)
            ElseIf InObj.Query_IS_ACTIVE = 2 Then
                m_DBase_Client.AddParameter("@si_active_NE", SqlDbType.Bit, 1, True)
            End If

            ' Each type flag adds its own Bit parameter set to True; with both flags set both
            ' parameters are sent, and with neither set no type parameter is sent.
            If InObj.Query_ONLY_ROBA = True Then
                m_DBase_Client.AddParameter("@si_type_materijal", SqlDbType.Bit, 1, True)
            End If

            If InObj.Query_ONLY_TROSAK = True Then
                m_DBase_Client.AddParameter("@si_type_trosak", SqlDbType.Bit, 1, True)
            End If

            ' The code below reads Tables(0), so the list must come back as the procedure's first
            ' result set.
            m_DBase_Client.FillDataSet(m_DataSet, "sirovine_list")

            REM Define list object..
            REM ---------------------------------------------------------------------
            Dim m_Sirovine_List As New cls_osn_SIROVINA_List
            ' The query, sort and filter settings are copied so the returned list carries the same
            ' state as the request; InObj itself is only read, never changed.
            m_Sirovine_List.Query_SIROVINA_NAME = InObj.Query_SIROVINA_NAME
            m_Sirovine_List.Query_ONLY_ROBA = InObj.Query_ONLY_ROBA
            m_Sirovine_List.Query_ONLY_TROSAK = InObj.Query_ONLY_TROSAK
            m_Sirovine_List.Query_IS_ACTIVE = InObj.Query_IS_ACTIVE
            m_Sirovine_List.SortBy_Index = InObj.SortBy_Index
            m_Sirovine_List.SortBy_Description = InObj.SortBy_Description

            m_Sirovine_List.Filter_Main_Index = InObj.Filter_Main_Index
            m_Sirovine_List.Filter_Main_Description = InObj.Filter_Main_Description
            m_Sirovine_List.Filter_Main_Text = InObj.Filter_Main_Text
            m_Sirovine_List.Filter_Search_Text = InObj.Filter_Search_Text

            ' The table is taken directly from the DataSet, so the columns added below become part
            ' of the table that the list holds.
            m_Sirovine_List.Lista_DTable = m_DataSet.Tables(0)

            Dim i As Integer
            ' The row count is taken before the loop; the loop only adds columns, not rows, so the
            ' count stays valid.
            Dim NumOfRows As Integer = m_Sirovine_List.Lista_DTable.Rows.Count

            ' Both display columns are added after the fill. The loop reads si_active and si_type
            ' by name, so the result must contain those columns or Item throws.
            m_Sirovine_List.Lista_DTable.Columns.Add("si_active_string", System.Type.GetType("System.String"))
            m_Sirovine_List.Lista_DTable.Columns.Add("si_type_string", System.Type.GetType("System.String"))

            For i = 0 To NumOfRows - 1
                ' For example, a row where si_active converts to True gets str_AKTIVNO; any other
                ' converted value gets str_NEAKTIVNO.
                If mod_convert_data_DB_To_APP_Get_BOOLEAN(m_Sirovine_List.Lista_DTable.Rows(i).Item("si_active")) = True Then
                    m_Sirovine_List.Lista_DTable.Rows(i).Item("si_active_string") = str_AKTIVNO
                Else
                    m_Sirovine_List.Lista_DTable.Rows(i).Item("si_active_string") = str_NEAKTIVNO
                End If

                ' si_type 0 maps to str_SIROVINA and 1 maps to str_TROSAK; any other value, for
                ' example 2, leaves si_type_string as DBNull.
                Select Case CInt(mod_convert_data_DB_To_APP_Get_INTEGER(m_Sirovine_List.Lista_DTable.Rows(i).Item("si_type")))
                    Case 0
                        m_Sirovine_List.Lista_DTable.Rows(i).Item("si_type_string") = str_SIROVINA
                    Case 1
                        m_Sirovine_List.Lista_DTable.Rows(i).Item("si_type_string") = str_TROSAK
                    Case Else
                        m_Sirovine_List.Lista_DTable.Rows(i).Item("si_type_string") = DBNull.Value
                End Select
            Next

            ' Lista_DView is the table's DefaultView, so it reflects the added text columns and
            ' any later change to Lista_DTable.
            m_Sirovine_List.Lista_DView = m_Sirovine_List.Lista_DTable.DefaultView

            REM Dispose database client..
            REM ---------------------------------------------------------------------
            m_DBase_Client.Dispose()

            REM Return status..
            REM ---------------------------------------------------------------------
            Return m_Sirovine_List

        Catch ex As Exception
            ' Same rethrow pattern as the other methods.
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    REM --------------------------------------------------------
    REM OSNOVNO - SIROVINE - DB GET BY ID
    REM --------------------------------------------------------
    Public Function DBase_Get_SIROVINA_BY_ID(ByVal ID As Integer) As cls_osn_SIROVINA_Item
        ' Reuses Osnovno_Get_SIROVINE with only @si_id_pk set and maps the first result row onto a
        ' new cls_osn_SIROVINA_Item. When no row comes back, the method returns Nothing, so
        ' callers must check for it before using the result.
        Try
            REM Database API class instance..
            REM ---------------------------------------------------------------------
            Dim m_DBase_Client As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim m_DataSet As New DataSet

            REM Execute stored procedure..
            REM ---------------------------------------------------------------------
            m_DBase_Client.Command = Nothing
            m_DBase_Client.SQL = "Osnovno_Get_SIROVINE"
            m_DBase_Client.InitializeCommand()
            m_DBase_Client.Command.CommandTimeout = DB_timeout

            REM Procedure parameter definition..
            REM ---------------------------------------------------------------------
            m_DBase_Client.AddParameter("@si_id_pk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(ID))
            ' Size 12 is passed here for an Int id, where the other Int parameters in this file
            ' use 10.
            m_DBase_Client.FillDataSet(m_DataSet, "sirovine_list")

            REM Define list object..
            REM ---------------------------------------------------------------------
            Dim m_SIROVINA_Item As cls_osn_SIROVINA_Item = Nothing
            ' Only Rows(0) is read; if more than one row came back, the rest would be ignored.
            If m_DataSet.Tables(0).Rows.Count <> 0 Then
                m_SIROVINA_Item = New cls_osn_SIROVINA_Item

                m_SIROVINA_Item.ID = mod_convert_data_DB_To_APP_Get_INTEGER(m_DataSet.Tables(0).Rows(0).Item("si_id_pk"))
                m_SIROVINA_Item.Tip_Index = mod_convert_data_DB_To_APP_Get_INTEGER(m_DataSet.Tables(0).Rows(0).Item("si_type"))
                ' Uses the same 0 and 1 mapping as the list method, but an unknown type becomes an
                ' empty string here instead of DBNull.
                Select Case m_SIROVINA_Item.Tip_Index
                    Case 0
                        m_SIROVINA_Item.Tip_Naziv = str_SIROVINA
                    Case 1
                        m_SIROVINA_Item.Tip_Naziv = str_TROSAK
                    Case Else
                        m_SIROVINA_Item.Tip_Naziv = ""
                End Select
                m_SIROVINA_Item.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(m_DataSet.Tables(0).Rows(0).Item("si_ime"))
                m_SIROVINA_Item.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(m_DataSet.Tables(0).Rows(0).Item("si_jmj"))
                m_SIROVINA_Item.GrupaSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(m_DataSet.Tables(0).Rows(0).Item("si_grupa_fk"))
                m_SIROVINA_Item.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(m_DataSet.Tables(0).Rows(0).Item("si_kategorija_fk"))
                ' The PDV name and percentage, category name and group name are read from
                ' gpdv_name, gpdv_postotak, sysk_name and gs_name, so the procedure's result must
                ' include those columns next to the si_ columns.
                m_SIROVINA_Item.GrupaPDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(m_DataSet.Tables(0).Rows(0).Item("si_pdv_id_fk"))
                m_SIROVINA_Item.GrupaPDV_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(m_DataSet.Tables(0).Rows(0).Item("gpdv_name"))
                m_SIROVINA_Item.GrupaPDV_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(m_DataSet.Tables(0).Rows(0).Item("gpdv_postotak"))

                ' The minimum quantity is read through the integer converter, so the item carries
                ' it as an integer value.
                m_SIROVINA_Item.MinKolicina = mod_convert_data_DB_To_APP_Get_INTEGER(m_DataSet.Tables(0).Rows(0).Item("si_min_kolicina"))

                m_SIROVINA_Item.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(m_DataSet.Tables(0).Rows(0).Item("sysk_name"))
                m_SIROVINA_Item.GrupaSir_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(m_DataSet.Tables(0).Rows(0).Item("gs_name"))
                m_SIROVINA_Item.Aktivan = mod_convert_data_DB_To_APP_Get_BOOLEAN(m_DataSet.Tables(0).Rows(0).Item("si_active"))
                ' Sifra is read as text here, whereas the article code @ar_sifra is sent as Int by
                ' the insert and update methods.
                m_SIROVINA_Item.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(m_DataSet.Tables(0).Rows(0).Item("si_sifra"))

            End If

            REM Dispose database client..
            REM ---------------------------------------------------------------------
            m_DBase_Client.Dispose()

            REM Return status..
            REM ---------------------------------------------------------------------
            Return m_SIROVINA_Item

        Catch ex As Exception
            ' Same rethrow pattern: the message and the inner exception of the caught exception
            ' are passed on.
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try
    End Function

#End Region

#End Region


End Class
