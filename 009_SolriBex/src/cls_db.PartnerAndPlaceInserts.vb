' Writes new records through stored procedures whose names start with Osnovno_, one public
' function per kind of record, and returns the scalar each call yields as an Integer. Every
' function builds its own cls_db_API on Cur_DB_Settings.CONNECTION_STRING, binds typed parameters,
' runs ExecuteScalar and disposes the object, so no state is shared between calls. The functions
' that take plain arguments pass them through mod_convert_data helpers, while those that take a
' DataRow bind column values straight from the row, DBNull included. Each _FROM_EXCEL variant
' calls the same procedure as its sibling but reads fewer columns and sends DBNull for the rest.
' Any failure reaches the caller as a plain Exception carrying the original message and inner
' exception.
Partial Public Class cls_db

    ''' <summary>
    ''' Sends name through the TEXT helper and percent through the INTEGER helper before binding
    ''' them, so the decimal parameter receives whatever that helper returns for the Double.
    ''' </summary>
    Public Function DBase_Insert_PNP_GRUPA(ByVal name As String, ByVal percent As Double) As Integer
        Dim NewID As Integer

        ' A new API object per call keeps connections from being shared between calls; it is
        ' disposed on both the success and the failure path.
        Dim MyDBApi As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Try
            ' Every method here follows the same order: clear Command, set SQL to the procedure
            ' name, call InitializeCommand, then add parameters. Parameters added before
            ' InitializeCommand could land on a command that is then replaced.
            MyDBApi.Command = Nothing
            MyDBApi.SQL = "Osnovno_Insert_GRUPE_PNP"
            MyDBApi.InitializeCommand()

            MyDBApi.AddParameter("@gpnp_name", SqlDbType.NVarChar, 20, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(name))
            MyDBApi.AddParameter("@gpnp_postotak", SqlDbType.Decimal, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(percent))

            ' Assigning the scalar to an Integer relies on implicit conversion, so a result that
            ' cannot be read as a whole number throws here and is handled by the Catch below.
            NewID = MyDBApi.ExecuteScalar()

            ' Dispose has to come before Return, because the Try block leaves no later point where
            ' it could run.
            MyDBApi.Dispose()

            Return NewID
        Catch ex As Exception
            MyDBApi.Dispose()
            ' Only Message and InnerException are kept, so callers receive System.Exception rather
            ' than the original type, such as SqlException, and the original stack trace is lost.
            ' Code that catches specific exception types will not see them.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' SortIndex and ColorIndex are bound as Int after going through the INTEGER helper, and the
    ''' name is bound as NVarChar with size 30.
    ''' </summary>
    Public Function DBase_Insert_TOUCH_SCREEN_GRUPA(ByVal inNazivGrupe As String, ByVal SortIndex As Integer, _
                                                    ByVal ColorIndex As Integer) As Integer
        Dim NewID As Integer

        Dim MyDBApi As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Try
            MyDBApi.Command = Nothing
            MyDBApi.SQL = "Osnovno_Insert_GRUPE_TOUCH_SCREEN"
            MyDBApi.InitializeCommand()

            MyDBApi.AddParameter("@gt_name", SqlDbType.NVarChar, 30, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(inNazivGrupe))
            MyDBApi.AddParameter("@gt_order_index", SqlDbType.Int, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(SortIndex))
            MyDBApi.AddParameter("@gt_color_index", SqlDbType.Int, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(ColorIndex))
            ' New touch-screen groups are always created with @gt_active set to True; the caller
            ' cannot create an inactive group through this method.
            MyDBApi.AddParameter("@gt_active", SqlDbType.Bit, 1, True)

            NewID = MyDBApi.ExecuteScalar()

            MyDBApi.Dispose()

            Return NewID
        Catch ex As Exception
            MyDBApi.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
    ''' <summary>
    ''' Both text arguments are bound with size 20, so longer oznaka or note values depend on how
    ''' the parameter layer and procedure handle the extra length.
    ''' </summary>
    Public Function DBase_Insert_MJESTA_IZDAVANJA(ByVal oznaka As String, ByVal note As String) As Integer
        Dim NewID As Integer

        Dim MyDBApi As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Try
            MyDBApi.Command = Nothing
            MyDBApi.SQL = "Osnovno_Insert_MJESTA_IZDAVANJA"
            MyDBApi.InitializeCommand()

            MyDBApi.AddParameter("@mi_oznaka", SqlDbType.NVarChar, 20, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(oznaka))
            MyDBApi.AddParameter("@mi_note", SqlDbType.NVarChar, 20, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(note))
            ' Both @mi_vezano flags are always sent as False, so every place created here starts
            ' without either flag set.
            MyDBApi.AddParameter("@mi_vezano", SqlDbType.Bit, 1, False)
            MyDBApi.AddParameter("@mi_vezano_ispis", SqlDbType.Bit, 1, False)

            NewID = MyDBApi.ExecuteScalar()

            MyDBApi.Dispose()

            Return NewID
        Catch ex As Exception
            MyDBApi.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Same shape as DBase_Insert_MJESTA_IZDAVANJA but with two parameters only, and no flag values
    ''' are sent.
    ''' </summary>
    Public Function DBase_Insert_MJESTA_OTPREME(ByVal oznaka As String, ByVal note As String) As Integer
        Dim NewID As Integer

        Dim MyDBApi As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Try
            MyDBApi.Command = Nothing
            MyDBApi.SQL = "Osnovno_Insert_MJESTA_OTPREME"
            MyDBApi.InitializeCommand()

            MyDBApi.AddParameter("@mo_oznaka", SqlDbType.NVarChar, 20, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(oznaka))
            MyDBApi.AddParameter("@mo_note", SqlDbType.NVarChar, 20, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(note))

            NewID = MyDBApi.ExecuteScalar()

            MyDBApi.Dispose()

            Return NewID
        Catch ex As Exception
            MyDBApi.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    Public Function DBase_Insert_STOLOVI(ByVal nameNr As Integer, ByVal description As String, ByVal shapeID As Integer) As Integer
        Dim NewID As Integer

        Dim MyDBApi As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Try
            MyDBApi.Command = Nothing
            MyDBApi.SQL = "Osnovno_Insert_STOLOVI"
            MyDBApi.InitializeCommand()

            MyDBApi.AddParameter("@st_name", SqlDbType.Int, 10, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(nameNr))
            MyDBApi.AddParameter("@st_description", SqlDbType.NVarChar, 20, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(description))
            MyDBApi.AddParameter("@st_shape_id", SqlDbType.Int, 10, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(shapeID))

            NewID = MyDBApi.ExecuteScalar()

            MyDBApi.Dispose()

            Return NewID
        Catch ex As Exception
            MyDBApi.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Despite the Insert name, this calls Osnovno_Update_TERASE_STOLOVI with an existing st_id_pk
    ''' plus ts_id_fk and the x and y position. The row must contain all four columns, because
    ''' DataRow.Item with a missing column name throws ArgumentException before anything is sent.
    ''' </summary>
    Public Function DBase_Insert_STOLOVI_TERASE(ByVal inRow As DataRow) As Integer
        Dim NewID As Integer

        Dim MyDBApi As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Try
            MyDBApi.Command = Nothing
            MyDBApi.SQL = "Osnovno_Update_TERASE_STOLOVI"
            MyDBApi.InitializeCommand()
            ' Each row value goes through the INTEGER helper, so the row can hold boxed numbers or
            ' other values that helper accepts.
            MyDBApi.AddParameter("@st_id_pk", SqlDbType.Int, 10, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inRow.Item("st_id_pk")))
            MyDBApi.AddParameter("@ts_id_fk", SqlDbType.Int, 10, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inRow.Item("ts_id_fk")))
            MyDBApi.AddParameter("@st_pos_x", SqlDbType.Int, 10, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inRow.Item("st_pos_x")))
            MyDBApi.AddParameter("@st_pos_y", SqlDbType.Int, 10, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(inRow.Item("st_pos_y")))

            NewID = MyDBApi.ExecuteScalar()

            MyDBApi.Dispose()

            Return NewID
        Catch ex As Exception
            MyDBApi.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' From here on, row values are bound as they are, without the mod_convert_data helpers. A
    ''' DBNull cell is sent as a database null, and a value of the wrong kind fails only when the
    ''' command runs.
    ''' </summary>
    Public Function DBase_Insert_KONOBAR(ByVal inRow As DataRow) As Integer
        Dim NewID As Integer

        Dim MyDBApi As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Try
            MyDBApi.Command = Nothing
            MyDBApi.SQL = "Osnovno_Insert_KONOBARI"
            MyDBApi.InitializeCommand()

            MyDBApi.AddParameter("@kn_name", SqlDbType.NVarChar, 30, inRow.Item("kn_name"))
            MyDBApi.AddParameter("@kn_oznaka", SqlDbType.NVarChar, 20, inRow.Item("kn_oznaka"))
            MyDBApi.AddParameter("@kn_sifra", SqlDbType.NVarChar, 10, inRow.Item("kn_sifra"))
            MyDBApi.AddParameter("@kn_oib", SqlDbType.NVarChar, 30, inRow.Item("kn_oib"))
            MyDBApi.AddParameter("@kn_barcode", SqlDbType.NVarChar, 30, inRow.Item("kn_barcode"))
            MyDBApi.AddParameter("@kn_adresa", SqlDbType.NVarChar, 30, inRow.Item("kn_adresa"))
            MyDBApi.AddParameter("@kn_mjesto", SqlDbType.NVarChar, 30, inRow.Item("kn_mjesto"))
            MyDBApi.AddParameter("@kn_tel", SqlDbType.NVarChar, 15, inRow.Item("kn_tel"))
            MyDBApi.AddParameter("@kn_mob", SqlDbType.NVarChar, 15, inRow.Item("kn_mob"))
            ' The work start and end columns are bound as DateTime; the size argument of 20 is
            ' passed along but means nothing for a DateTime.
            MyDBApi.AddParameter("@kn_work_start", SqlDbType.DateTime, 20, inRow.Item("kn_work_start"))
            MyDBApi.AddParameter("@kn_work_end", SqlDbType.DateTime, 20, inRow.Item("kn_work_end"))
            MyDBApi.AddParameter("@kn_active", SqlDbType.Bit, 1, inRow.Item("kn_active"))
            MyDBApi.AddParameter("@kn_note", SqlDbType.NVarChar, 40, inRow.Item("kn_note"))
            ' @kn_status has size 1, so the status column is expected to hold a single character.
            MyDBApi.AddParameter("@kn_status", SqlDbType.NVarChar, 1, inRow.Item("kn_status"))

            NewID = MyDBApi.ExecuteScalar()

            MyDBApi.Dispose()

            Return NewID
        Catch ex As Exception
            MyDBApi.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Needs only the ts_name and ts_active columns; any other columns in the row are ignored.
    ''' </summary>
    Public Function DBase_Insert_TERASA(ByVal inRow As DataRow) As Integer
        Dim NewID As Integer

        Dim MyDBApi As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Try
            MyDBApi.Command = Nothing
            MyDBApi.SQL = "Osnovno_Insert_TERASE"
            MyDBApi.InitializeCommand()

            MyDBApi.AddParameter("@ts_name", SqlDbType.NVarChar, 20, inRow.Item("ts_name"))
            MyDBApi.AddParameter("@ts_active", SqlDbType.Bit, 1, inRow.Item("ts_active"))

            NewID = MyDBApi.ExecuteScalar()

            MyDBApi.Dispose()

            Return NewID
        Catch ex As Exception
            MyDBApi.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Reads every company column from the row except the insert time, which comes from the client
    ''' clock.
    ''' </summary>
    Public Function DBase_Insert_TVRTKE(ByVal inRow As DataRow) As Integer
        Dim NewID As Integer

        Dim MyDBApi As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Try
            MyDBApi.Command = Nothing
            MyDBApi.SQL = "Osnovno_Insert_TVRTKE"
            MyDBApi.InitializeCommand()

            MyDBApi.AddParameter("@tv_ime", SqlDbType.NVarChar, 25, inRow.Item("tv_ime"))
            MyDBApi.AddParameter("@tv_adresa", SqlDbType.NVarChar, 25, inRow.Item("tv_adresa"))
            MyDBApi.AddParameter("@tv_adresa_broj", SqlDbType.NVarChar, 10, inRow.Item("tv_adresa_broj"))
            MyDBApi.AddParameter("@tv_mjesto", SqlDbType.NVarChar, 25, inRow.Item("tv_mjesto"))
            ' The postal code is bound as Int, so a postal code with letters or a leading zero
            ' cannot be stored as entered: 01000 arrives as 1000.
            MyDBApi.AddParameter("@tv_mjesto_postanski_broj", SqlDbType.Int, 10, inRow.Item("tv_mjesto_postanski_broj"))
            MyDBApi.AddParameter("@tv_maticni_broj", SqlDbType.NVarChar, 25, inRow.Item("tv_maticni_broj"))
            MyDBApi.AddParameter("@tv_oib", SqlDbType.NVarChar, 30, inRow.Item("tv_oib"))
            MyDBApi.AddParameter("@tv_iban", SqlDbType.NVarChar, 25, inRow.Item("tv_iban"))
            MyDBApi.AddParameter("@tv_tel", SqlDbType.NVarChar, 15, inRow.Item("tv_tel"))
            MyDBApi.AddParameter("@tv_email", SqlDbType.NVarChar, 50, inRow.Item("tv_email"))
            MyDBApi.AddParameter("@tv_kontakt_osoba", SqlDbType.NVarChar, 20, inRow.Item("tv_kontakt_osoba"))
            MyDBApi.AddParameter("@tv_sifra", SqlDbType.NVarChar, 30, inRow.Item("tv_sifra"))
            MyDBApi.AddParameter("@tv_odgoda_placanja", SqlDbType.Int, 10, inRow.Item("tv_odgoda_placanja"))
            MyDBApi.AddParameter("@tv_stop_tvrtka", SqlDbType.Bit, 1, inRow.Item("tv_stop_tvrtka"))
            MyDBApi.AddParameter("@tv_note", SqlDbType.NVarChar, 40, inRow.Item("tv_note"))
            ' Now is the local time of the machine running this code, not the server time, so
            ' machines with different clocks give different timestamps.
            MyDBApi.AddParameter("@tv_time_inserted", SqlDbType.DateTime, 16, Now)
            MyDBApi.AddParameter("@tv_state", SqlDbType.NVarChar, 50, inRow.Item("tv_state"))
            MyDBApi.AddParameter("@tv_porezni_broj", SqlDbType.NVarChar, 50, inRow.Item("tv_porezni_broj"))

            NewID = MyDBApi.ExecuteScalar()

            MyDBApi.Dispose()

            Return NewID
        Catch ex As Exception
            MyDBApi.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Calls the same Osnovno_Insert_TVRTKE procedure as DBase_Insert_TVRTKE. Only name, address,
    ''' house number, place, postal code, oib, iban and tel come from the row, so an imported sheet
    ''' needs just those columns.
    ''' </summary>
    Public Function DBase_Insert_TVRTKE_FROM_EXCEL(ByVal inRow As DataRow) As Integer
        Dim NewID As Integer

        Dim MyDBApi As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Try
            MyDBApi.Command = Nothing
            MyDBApi.SQL = "Osnovno_Insert_TVRTKE"
            MyDBApi.InitializeCommand()

            MyDBApi.AddParameter("@tv_ime", SqlDbType.NVarChar, 25, inRow.Item("tv_ime"))
            MyDBApi.AddParameter("@tv_adresa", SqlDbType.NVarChar, 25, inRow.Item("tv_adresa"))
            MyDBApi.AddParameter("@tv_adresa_broj", SqlDbType.NVarChar, 10, inRow.Item("tv_adresa_broj"))
            MyDBApi.AddParameter("@tv_mjesto", SqlDbType.NVarChar, 25, inRow.Item("tv_mjesto"))
            MyDBApi.AddParameter("@tv_mjesto_postanski_broj", SqlDbType.Int, 10, inRow.Item("tv_mjesto_postanski_broj"))
            ' Fields an import row does not carry are sent as DBNull explicitly, so every
            ' parameter the procedure expects is still present.
            MyDBApi.AddParameter("@tv_maticni_broj", SqlDbType.NVarChar, 25, DBNull.Value)
            ' Sizes here differ from DBase_Insert_TVRTKE: oib is 25 instead of 30 and iban is 30
            ' instead of 25.
            MyDBApi.AddParameter("@tv_oib", SqlDbType.NVarChar, 25, inRow.Item("tv_oib"))
            MyDBApi.AddParameter("@tv_iban", SqlDbType.NVarChar, 30, inRow.Item("tv_iban"))
            MyDBApi.AddParameter("@tv_tel", SqlDbType.NVarChar, 15, inRow.Item("tv_tel"))
            MyDBApi.AddParameter("@tv_email", SqlDbType.NVarChar, 15, DBNull.Value)
            MyDBApi.AddParameter("@tv_kontakt_osoba", SqlDbType.NVarChar, 15, DBNull.Value)
            MyDBApi.AddParameter("@tv_sifra", SqlDbType.NVarChar, 30, DBNull.Value)
            MyDBApi.AddParameter("@tv_odgoda_placanja", SqlDbType.Int, 10, DBNull.Value)
            MyDBApi.AddParameter("@tv_stop_tvrtka", SqlDbType.Bit, 1, DBNull.Value)
            MyDBApi.AddParameter("@tv_note", SqlDbType.NVarChar, 40, DBNull.Value)
            MyDBApi.AddParameter("@tv_state", SqlDbType.NVarChar, 40, DBNull.Value)
            MyDBApi.AddParameter("@tv_porezni_broj", SqlDbType.NVarChar, 40, DBNull.Value)
            ' The insert time is still set to Now, unlike the supplier import below, which sends
            ' DBNull for its time.
            MyDBApi.AddParameter("@tv_time_inserted", SqlDbType.DateTime, 12, Now)

            NewID = MyDBApi.ExecuteScalar()

            MyDBApi.Dispose()

            Return NewID
        Catch ex As Exception
            MyDBApi.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Reads all supplier fields from the row, including do_sifra, which is added last, and stamps
    ''' the insert time with Now.
    ''' </summary>
    Public Function DBase_Insert_DOBAVLJACI(ByVal inRow As DataRow) As Integer
        Dim NewID As Integer

        Dim MyDBApi As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Try
            MyDBApi.Command = Nothing
            MyDBApi.SQL = "Osnovno_Insert_DOBAVLJACI"
            MyDBApi.InitializeCommand()

            MyDBApi.AddParameter("@do_name", SqlDbType.NVarChar, 25, inRow.Item("do_name"))
            MyDBApi.AddParameter("@do_maticni_broj", SqlDbType.NVarChar, 25, inRow.Item("do_maticni_broj"))
            MyDBApi.AddParameter("@do_oib", SqlDbType.NVarChar, 25, inRow.Item("do_oib"))
            MyDBApi.AddParameter("@do_adresa", SqlDbType.NVarChar, 25, inRow.Item("do_adresa"))
            MyDBApi.AddParameter("@do_mjesto", SqlDbType.NVarChar, 25, inRow.Item("do_mjesto"))
            MyDBApi.AddParameter("@do_tel", SqlDbType.NVarChar, 15, inRow.Item("do_tel"))
            MyDBApi.AddParameter("@do_fax", SqlDbType.NVarChar, 15, inRow.Item("do_fax"))
            MyDBApi.AddParameter("@do_ziro_racun", SqlDbType.NVarChar, 25, inRow.Item("do_ziro_racun"))
            MyDBApi.AddParameter("@do_kontakt_osoba", SqlDbType.NVarChar, 25, inRow.Item("do_kontakt_osoba"))
            MyDBApi.AddParameter("@do_kontakt_osoba_mob", SqlDbType.NVarChar, 15, inRow.Item("do_kontakt_osoba_mob"))
            MyDBApi.AddParameter("@do_biljeska", SqlDbType.NVarChar, 40, inRow.Item("do_biljeska"))
            ' The DateTime parameter is given size 40 here and 12 or 16 elsewhere; the size has no
            ' effect on DateTime values.
            MyDBApi.AddParameter("@do_time_inserted", SqlDbType.DateTime, 40, Now)
            MyDBApi.AddParameter("@do_state", SqlDbType.NVarChar, 50, inRow.Item("do_state"))
            MyDBApi.AddParameter("@do_porezni_broj", SqlDbType.NVarChar, 50, inRow.Item("do_porezni_broj"))
            MyDBApi.AddParameter("@do_sifra", SqlDbType.NVarChar, 50, inRow.Item("do_sifra"))

            NewID = MyDBApi.ExecuteScalar()

            MyDBApi.Dispose()

            Return NewID
        Catch ex As Exception
            MyDBApi.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Uses Osnovno_Insert_DOBAVLJACI like DBase_Insert_DOBAVLJACI, but reads only name, sifra,
    ''' oib, address, place, tel, account, state and tax number from the row.
    ''' </summary>
    Public Function DBase_Insert_DOBAVLJACI_FROM_EXCEL(ByVal inRow As DataRow) As Integer
        Dim NewID As Integer

        Dim MyDBApi As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Try
            MyDBApi.Command = Nothing
            MyDBApi.SQL = "Osnovno_Insert_DOBAVLJACI"
            MyDBApi.InitializeCommand()

            MyDBApi.AddParameter("@do_name", SqlDbType.NVarChar, 25, inRow.Item("do_name"))
            MyDBApi.AddParameter("@do_sifra", SqlDbType.NVarChar, 25, inRow.Item("do_sifra"))
            MyDBApi.AddParameter("@do_maticni_broj", SqlDbType.NVarChar, 25, DBNull.Value)
            MyDBApi.AddParameter("@do_oib", SqlDbType.NVarChar, 25, inRow.Item("do_oib"))
            MyDBApi.AddParameter("@do_adresa", SqlDbType.NVarChar, 25, inRow.Item("do_adresa"))
            MyDBApi.AddParameter("@do_mjesto", SqlDbType.NVarChar, 25, inRow.Item("do_mjesto"))
            MyDBApi.AddParameter("@do_tel", SqlDbType.NVarChar, 15, inRow.Item("do_tel"))
            MyDBApi.AddParameter("@do_fax", SqlDbType.NVarChar, 15, DBNull.Value)
            MyDBApi.AddParameter("@do_ziro_racun", SqlDbType.NVarChar, 25, inRow.Item("do_ziro_racun"))
            MyDBApi.AddParameter("@do_kontakt_osoba", SqlDbType.NVarChar, 25, DBNull.Value)
            MyDBApi.AddParameter("@do_kontakt_osoba_mob", SqlDbType.NVarChar, 15, DBNull.Value)
            MyDBApi.AddParameter("@do_biljeska", SqlDbType.NVarChar, 40, DBNull.Value)
            ' The supplier import leaves the insert time null, whereas DBase_Insert_DOBAVLJACI
            ' sets it to Now.
            MyDBApi.AddParameter("@do_time_inserted", SqlDbType.DateTime, 12, DBNull.Value)
            MyDBApi.AddParameter("@do_state", SqlDbType.NVarChar, 50, inRow.Item("do_state"))
            MyDBApi.AddParameter("@do_porezni_broj", SqlDbType.NVarChar, 50, inRow.Item("do_porezni_broj"))

            NewID = MyDBApi.ExecuteScalar()

            MyDBApi.Dispose()

            Return NewID
        Catch ex As Exception
            MyDBApi.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' na_tvrtka_fk and na_mjesto_postanski_broj are bound as Int, and na_popust as Decimal, so
    ''' those columns must hold numeric values or DBNull.
    ''' </summary>
    Public Function DBase_Insert_NARUCITELJI(ByVal inRow As DataRow) As Integer
        Dim NewID As Integer

        Dim MyDBApi As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Try
            MyDBApi.Command = Nothing
            MyDBApi.SQL = "Osnovno_Insert_NARUCITELJI"
            MyDBApi.InitializeCommand()

            MyDBApi.AddParameter("@na_ime", SqlDbType.NVarChar, 100, inRow.Item("na_ime"))
            ' A DBNull in na_tvrtka_fk is sent as a null key, so a customer can be inserted
            ' without a linked company, depending on what the procedure allows.
            MyDBApi.AddParameter("@na_tvrtka_fk", SqlDbType.Int, 10, inRow.Item("na_tvrtka_fk"))
            MyDBApi.AddParameter("@na_djelatno_mjesto", SqlDbType.NVarChar, 20, inRow.Item("na_djelatno_mjesto"))
            MyDBApi.AddParameter("@na_tel_u_tvrtci", SqlDbType.NVarChar, 15, inRow.Item("na_tel_u_tvrtci"))
            MyDBApi.AddParameter("@na_tel", SqlDbType.NVarChar, 15, inRow.Item("na_tel"))
            MyDBApi.AddParameter("@na_mob", SqlDbType.NVarChar, 15, inRow.Item("na_mob"))
            MyDBApi.AddParameter("@na_kucna_adresa", SqlDbType.NVarChar, 25, inRow.Item("na_kucna_adresa"))
            MyDBApi.AddParameter("@na_adresa_broj", SqlDbType.NVarChar, 10, inRow.Item("na_adresa_broj"))
            MyDBApi.AddParameter("@na_mjesto", SqlDbType.NVarChar, 25, inRow.Item("na_mjesto"))
            MyDBApi.AddParameter("@na_mjesto_postanski_broj", SqlDbType.Int, 10, inRow.Item("na_mjesto_postanski_broj"))
            MyDBApi.AddParameter("@na_biljeska", SqlDbType.NVarChar, 40, inRow.Item("na_biljeska"))
            MyDBApi.AddParameter("@na_state", SqlDbType.NVarChar, 50, inRow.Item("na_state"))
            MyDBApi.AddParameter("@na_porezni_broj", SqlDbType.NVarChar, 50, inRow.Item("na_porezni_broj"))
            MyDBApi.AddParameter("@na_kartica", SqlDbType.NVarChar, 25, inRow.Item("na_kartica"))
            ' The Decimal size of 10 is passed straight to AddParameter, and how it affects
            ' precision depends on that method. A discount such as 12.5 is sent as the row holds
            ' it.
            MyDBApi.AddParameter("@na_popust", SqlDbType.Decimal, 10, inRow.Item("na_popust"))
            MyDBApi.AddParameter("@na_oib", SqlDbType.NVarChar, 15, inRow.Item("na_oib"))

            NewID = MyDBApi.ExecuteScalar()

            MyDBApi.Dispose()

            Return NewID
        Catch ex As Exception
            MyDBApi.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

End Class
