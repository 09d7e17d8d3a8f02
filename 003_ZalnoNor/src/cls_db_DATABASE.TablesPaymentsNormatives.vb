' Data-access methods for a partial database class, covering tables (stolovi), payment methods
' (nacini placanja), normatives (normativi), and touch-screen groups with their article links.
' Each method builds its own cls_db_DATABASE_API on the connection string from DB_settings and
' names a stored procedure. It then calls InitializeCommand, applies DB_timeout, adds the
' parameters, runs the call and disposes the helper. The only state the methods share is
' DB_settings and DB_timeout. Optional filters use -1 or False to mean the parameter is not sent
' at all, so the procedure's own default applies.
Imports System.Data.SqlClient

Partial Public Class cls_db_DATABASE


    Public Function DBase_Get_STOLOVI_LISTA(ByVal in_stolovi_bez_terase As Boolean, in_stol_name As Integer) As DataTable
        Try
            Dim sq_call As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
            Dim mydset As New DataSet

            ' Command is cleared and InitializeCommand is called before any parameter or the
            ' timeout is touched. Because Command is Nothing right after this line, any access to
            ' Command before InitializeCommand would fail with a null reference. The same order is
            ' kept in every method below.
            sq_call.Command = Nothing
            sq_call.SQL = "Osnovno_Get_STOLOVI"
            sq_call.InitializeCommand()

            ' A value of -1 leaves @st_name off the call. For example, 5 sends @st_name = 5, while
            ' -1 sends nothing for that parameter.
            If in_stol_name <> -1 Then
                sq_call.AddParameter("@st_name", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(in_stol_name))
            End If

            ' The bit is only ever sent as True; passing False omits it rather than sending 0.
            If in_stolovi_bez_terase = True Then
                sq_call.AddParameter("@bez_terase", SqlDbType.Bit, 1, True)
            End If

            ' This method sets the timeout after the parameters, while the others set it right
            ' after InitializeCommand. Either order works because the timeout is only read when
            ' the command executes.
            sq_call.Command.CommandTimeout = Me.DB_timeout
            sq_call.FillDataSet(mydset, "stolovi")
            sq_call.Dispose()

            ' The table is taken by position, not by the "stolovi" name given to FillDataSet. The
            ' first result set of the procedure is what callers receive.
            Dim my_table As DataTable = mydset.Tables(0)
            Return my_table

        Catch ex As Exception
            ' The rethrown exception carries only the caught message and that exception's own
            ' InnerException, not the caught exception itself. Callers therefore see a plain
            ' Exception whatever the original type was.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Inserts a table row and returns the value that ExecuteScalar yields, assigned to an Integer.
    ''' RetVal starts at -1 but is always overwritten by that assignment when the call succeeds.
    ''' </summary>
    Public Function DBase_Insert_STOLOVI(ByVal nameNr As Integer, ByVal description As String, ByVal ShapeID As Integer) As Integer
        Try
            Dim sq_call As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
            Dim RetVal As Integer = -1

            sq_call.Command = Nothing
            sq_call.SQL = "Osnovno_Insert_STOLOVI"
            sq_call.InitializeCommand()
            sq_call.Command.CommandTimeout = Me.DB_timeout

            sq_call.AddParameter("@st_name", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(nameNr))
            sq_call.AddParameter("@st_description", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(description))
            sq_call.AddParameter("@st_shape_id", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(ShapeID))

            RetVal = sq_call.ExecuteScalar
            sq_call.Dispose()

            Return RetVal

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Updates the table row identified by ID with the name number, description and shape. It
    ''' returns whatever ExecuteStoredProcedure reports.
    ''' </summary>
    Public Function DBase_Update_STOLOVI(ByVal ID As Integer, ByVal nameNr As Integer, ByVal description As String, ByVal ShapeID As Integer) As Integer
        Try
            Dim sq_call As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
            Dim RetVal As Integer = -1

            sq_call.Command = Nothing
            sq_call.SQL = "Osnovno_Update_STOLOVI"
            sq_call.InitializeCommand()
            sq_call.Command.CommandTimeout = Me.DB_timeout

            sq_call.AddParameter("@st_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(ID))
            sq_call.AddParameter("@st_name", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(nameNr))
            sq_call.AddParameter("@st_description", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(description))
            sq_call.AddParameter("@st_shape_id", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(ShapeID))

            RetVal = sq_call.ExecuteStoredProcedure()
            sq_call.Dispose()

            Return RetVal

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Runs Osnovno_Delete_STOLOVI_FROM_TERASE with no parameters. The ExecuteScalar result is
    ''' discarded, so the caller gets no count or status back.
    ''' </summary>
    Public Sub DBase_Delete_STOLOVI_FROM_TERASE()
        Try
            Dim sq_call As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)

            sq_call.Command = Nothing
            sq_call.SQL = "Osnovno_Delete_STOLOVI_FROM_TERASE"
            sq_call.InitializeCommand()
            sq_call.Command.CommandTimeout = Me.DB_timeout

            sq_call.ExecuteScalar()
            sq_call.Dispose()

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes one table row by its key. The result of ExecuteStoredProcedure is not passed back to
    ''' the caller.
    ''' </summary>
    Public Sub DBase_Delete_STOLOVI(ByVal in_ID As Integer)
        Try
            Dim sq_call As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)

            sq_call.Command = Nothing
            sq_call.SQL = "Osnovno_Delete_STOLOVI"
            sq_call.InitializeCommand()
            sq_call.Command.CommandTimeout = Me.DB_timeout

            sq_call.AddParameter("@st_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(in_ID))
            sq_call.ExecuteStoredProcedure()
            sq_call.Dispose()

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub


    ''' <summary>
    ''' Returns the first table loaded by Osnovno_Get_NACINI_PLACANJA. is_active is an Integer
    ''' rather than a Boolean so that -1 is available as the "no filter" value.
    ''' </summary>
    Public Function DBase_Get_NACINI_PLACANJA(ByVal is_active As Integer) As DataTable
        Try
            Dim sq_call As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
            Dim mydset As New DataSet

            sq_call.Command = Nothing
            sq_call.SQL = "Osnovno_Get_NACINI_PLACANJA"
            sq_call.InitializeCommand()
            sq_call.Command.CommandTimeout = Me.DB_timeout

            'ako je -1 vrati sve
            If is_active <> -1 Then
                ' The Integer goes into a Bit parameter as is. For example, 1 or 0 filters on that
                ' flag, while -1 never reaches this line.
                sq_call.AddParameter("@np_active", SqlDbType.Bit, 1, is_active)
            End If


            sq_call.FillDataSet(mydset, "nacini_placanja")
            sq_call.Dispose()

            Dim my_table As DataTable = mydset.Tables(0)
            Return my_table

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_Insert_NACINI_PLACANJA(ByVal inObj As cls_osn_VRSTA_PLACANJA_Item) As cls_osn_VRSTA_PLACANJA_Item
        Try
            Dim sq_call As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
            Dim mydset As New DataSet

            sq_call.Command = Nothing
            sq_call.SQL = "Osnovno_Insert_NACINI_PLACANJA"
            sq_call.InitializeCommand()
            sq_call.Command.CommandTimeout = Me.DB_timeout

            ' @RetVal must be declared as an output parameter before the call so the procedure can
            ' fill it. It is read back only after FillDataSet has run the command.
            sq_call.AddParameter_Output("@RetVal", SqlDbType.Int, 12, System.DBNull.Value)
            sq_call.AddParameter("@np_name", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Naziv))
            sq_call.AddParameter("@np_category_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Kategorija_ID))
            sq_call.AddParameter("@np_kar_provizija", SqlDbType.Decimal, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Provizija))
            sq_call.AddParameter("@np_sort", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.SortIndex))
            sq_call.AddParameter("@np_index", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Index))
            sq_call.AddParameter("@np_active", SqlDbType.Int, 10, mod_convert_data_DB_To_APP_Get_BOOLEAN(inObj.Is_Active))


            ' FillDataSet is what executes the insert here. The tables it loads into mydset are
            ' not read afterwards.
            sq_call.FillDataSet(mydset, "NpInfo")

            With inObj
                ' A DBNull output means the procedure gave no key, and ID becomes -1. For example,
                ' an output of 14 sets inObj.ID to 14.
                If sq_call.Command.Parameters.Item("@RetVal").Value IsNot DBNull.Value Then
                    .ID = CInt(sq_call.Command.Parameters.Item("@RetVal").Value)
                Else
                    .ID = -1
                End If

            End With

            sq_call.Dispose()

            Return inObj

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_Update_NACINI_PLACANJA(ByVal inObj As cls_osn_VRSTA_PLACANJA_Item) As cls_osn_VRSTA_PLACANJA_Item
        Try
            Dim sq_call As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
            Dim mydset As New DataSet

            sq_call.Command = Nothing
            sq_call.SQL = "Osnovno_Update_NACINI_PLACANJA"
            sq_call.InitializeCommand()
            sq_call.Command.CommandTimeout = Me.DB_timeout

            sq_call.AddParameter("@np_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.ID))
            sq_call.AddParameter("@np_name", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Naziv))
            sq_call.AddParameter("@np_category_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Kategorija_ID))
            sq_call.AddParameter("@np_kar_provizija", SqlDbType.Decimal, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Provizija))
            sq_call.AddParameter("@np_sort", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.SortIndex))
            sq_call.AddParameter("@np_index", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Index))
            sq_call.AddParameter("@np_active", SqlDbType.Int, 10, mod_convert_data_DB_To_APP_Get_BOOLEAN(inObj.Is_Active))

            ' FillDataSet runs the update. The loaded tables in mydset are discarded.
            sq_call.FillDataSet(mydset, "NpInfo")

            sq_call.Dispose()

            Return inObj

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function


    ''' <summary>
    ''' Deletes one payment method by its key. The procedure's result is ignored.
    ''' </summary>
    Public Sub DBase_Delete_NACINI_PLACANJA(ByVal in_ID As Integer)
        Try
            Dim sq_call As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)

            sq_call.Command = Nothing
            sq_call.SQL = "Osnovno_Delete_NACINI_PLACANJA"
            sq_call.InitializeCommand()
            sq_call.Command.CommandTimeout = Me.DB_timeout

            sq_call.AddParameter("@np_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(in_ID))
            sq_call.ExecuteStoredProcedure()
            sq_call.Dispose()

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub


    ''' <summary>
    ''' Returns the first table loaded by Osnovno_Get_NORMATIVI for one article. Unlike the other
    ''' list readers, the article parameter is always sent, with no -1 sentinel.
    ''' </summary>
    Public Function DBase_Get_NORMATIVI_LISTA(ByVal ArticleID As Integer) As DataTable
        Try
            Dim sq_call As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
            Dim mydset As New DataSet

            sq_call.Command = Nothing
            sq_call.SQL = "Osnovno_Get_NORMATIVI"
            sq_call.InitializeCommand()
            sq_call.Command.CommandTimeout = Me.DB_timeout

            sq_call.AddParameter("@ARTICAL_ID", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(ArticleID))

            sq_call.FillDataSet(mydset, "normativi_list")
            sq_call.Dispose()

            Dim my_table As DataTable = mydset.Tables(0)
            Return my_table

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Inserts a normative row linking an article to a raw-material id with a quantity. It returns
    ''' the ExecuteScalar value as an Integer.
    ''' </summary>
    Public Function DBase_Insert_NORMATIVI(ByVal v_Artikal_ID As Integer, ByVal v_Sirovina_ID As Integer, ByVal kolicina As Double) As Integer
        Try
            Dim sq_call As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
            Dim RetVal As Integer = -1

            sq_call.Command = Nothing
            sq_call.SQL = "Osnovno_Insert_NORMATIVI"
            sq_call.InitializeCommand()
            sq_call.Command.CommandTimeout = Me.DB_timeout

            sq_call.AddParameter("@no_article_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(v_Artikal_ID))
            sq_call.AddParameter("@no_sirovina_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(v_Sirovina_ID))
            sq_call.AddParameter("@no_kolicina", SqlDbType.Decimal, 12, mod_convert_data_APP_To_DB_Get_INTEGER(kolicina))

            RetVal = sq_call.ExecuteScalar
            sq_call.Dispose()

            Return RetVal

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Updates the normative row v_ID with new article, raw-material and quantity values. It
    ''' returns whatever ExecuteStoredProcedure reports.
    ''' </summary>
    Public Function DBase_Update_NORMATIVI(ByVal v_ID As Integer, ByVal v_Artikal_ID As Integer, ByVal v_Sirovina_ID As Integer, ByVal kolicina As Double) As Integer
        Try
            Dim sq_call As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
            Dim RetVal As Integer = -1

            sq_call.Command = Nothing
            sq_call.SQL = "Osnovno_Update_NORMATIVI"
            sq_call.InitializeCommand()
            sq_call.Command.CommandTimeout = Me.DB_timeout

            sq_call.AddParameter("@no_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(v_ID))
            sq_call.AddParameter("@no_article_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(v_Artikal_ID))
            sq_call.AddParameter("@no_sirovina_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(v_Sirovina_ID))
            sq_call.AddParameter("@no_kolicina", SqlDbType.Decimal, 12, mod_convert_data_APP_To_DB_Get_INTEGER(kolicina))

            RetVal = sq_call.ExecuteStoredProcedure()
            sq_call.Dispose()

            Return RetVal

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Deletes one normative row by its key. The result of the call is not returned.
    ''' </summary>
    Public Sub DBase_Delete_NORMATIVI(ByVal in_ID As Integer)
        Try
            Dim sq_call As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)

            sq_call.Command = Nothing
            sq_call.SQL = "Osnovno_Delete_NORMATIVI"
            sq_call.InitializeCommand()
            sq_call.Command.CommandTimeout = Me.DB_timeout

            sq_call.AddParameter("@no_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(in_ID))
            sq_call.ExecuteStoredProcedure()
            sq_call.Dispose()

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Function DBase_Delete_NORMATIVI_BY_ARTICLE_ID(ByVal ArticleID As Integer) As Integer
        Try
            Dim sq_call As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
            Dim RetVal As Integer = -1

            sq_call.Command = Nothing
            sq_call.SQL = "Osnovno_Delete_NORMATIVI_BY_ARTICLE_ID"
            sq_call.InitializeCommand()
            sq_call.Command.CommandTimeout = Me.DB_timeout

            sq_call.AddParameter("@no_article_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(ArticleID))

            RetVal = sq_call.ExecuteStoredProcedure
            sq_call.Dispose()

            Return RetVal

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Loads touch-screen groups and their articles in one call and wraps both tables in a
    ''' cls_osn_GRUPA_TOUCH_SCREEN_ARTIKLI_List. The code range and both flags are optional filters.
    ''' </summary>
    Public Function DBase_Get_TOUCH_SCREEN_GRUPE_ARTIKLI(ByVal in_pocetna_sifra As Integer, ByVal in_zavrsna_sifra As Integer, ByVal in_ar_active_only As Boolean,
                                                          ByVal in_article_include_images As Boolean) As cls_osn_GRUPA_TOUCH_SCREEN_ARTIKLI_List
        Try
            Dim sq_call As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
            Dim mydset As New DataSet

            sq_call.Command = Nothing
            sq_call.SQL = "Osnovno_Get_GRUPE_TOUCH_SCREEN_ARTIKLI"
            sq_call.InitializeCommand()
            sq_call.Command.CommandTimeout = Me.DB_timeout

            ' The end code is sent only together with the start code. For example, (100, 200)
            ' sends both bounds, while (-1, 200) sends neither, so in_zavrsna_sifra is ignored
            ' whenever in_pocetna_sifra is -1.
            If in_pocetna_sifra <> -1 Then
                sq_call.AddParameter("@Sifra_Pocetna", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(in_pocetna_sifra))
                sq_call.AddParameter("@Sifra_Zavrsna", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(in_zavrsna_sifra))
            End If

            ' As with the other flags, False omits the parameter instead of sending 0.
            If in_ar_active_only = True Then
                sq_call.AddParameter("@ar_is_active", SqlDbType.Bit, 1, True)
            End If

            If in_article_include_images = True Then
                sq_call.AddParameter("@articles_with_images", SqlDbType.Bit, 1, True)
            End If

            sq_call.FillDataSet(mydset, "list_touch_grupe")
            sq_call.Dispose()

            ' The procedure must return at least two result sets. The first becomes the group
            ' table and the second the article table, so their order in the procedure fixes which
            ' property gets which.
            Dim my_table As New cls_osn_GRUPA_TOUCH_SCREEN_ARTIKLI_List

            my_table.DTable_TOUCHSCREEN_GRUPE = mydset.Tables(0)
            my_table.DTable_ARTIKLI = mydset.Tables(1)

            Return my_table

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Inserts a touch-screen group and returns the ExecuteScalar value as an Integer. The caller
    ''' does not receive an updated inObj.
    ''' </summary>
    Public Function DBase_Insert_TOUCH_SCREEN_GRUPA(ByVal inObj As cls_osn_GRUPA_TOUCH_SCREEN_Item) As Integer
        Try
            'prepare data
            Dim sq_call As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
            Dim RetVal As Integer = -1

            sq_call.Command = Nothing
            sq_call.SQL = "Osnovno_Insert_GRUPE_TOUCH_SCREEN"
            sq_call.InitializeCommand()
            sq_call.Command.CommandTimeout = Me.DB_timeout

            sq_call.AddParameter("@gt_name", SqlDbType.NVarChar, 30, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Naziv))
            sq_call.AddParameter("@gt_order_index", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.ShowIndex))
            ' Aktivna is passed directly, without the conversion helpers used for the other
            ' fields.
            sq_call.AddParameter("@gt_active", SqlDbType.Bit, 1, inObj.Aktivna)
            sq_call.AddParameter("@gt_color_index", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.ColorIndex))

            RetVal = sq_call.ExecuteScalar
            sq_call.Dispose()

            Return RetVal

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Updates the group identified by inObj.ID with its name, order, color and active flag. It
    ''' returns whatever ExecuteStoredProcedure reports.
    ''' </summary>
    Public Function DBase_Update_TOUCH_SCREEN_GRUPA(ByVal inObj As cls_osn_GRUPA_TOUCH_SCREEN_Item) As Integer
        Try
            'prepare data
            Dim sq_call As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
            Dim RetVal As Integer = -1

            sq_call.Command = Nothing
            sq_call.SQL = "Osnovno_Update_GRUPE_TOUCH_SCREEN"
            sq_call.InitializeCommand()
            sq_call.Command.CommandTimeout = Me.DB_timeout

            sq_call.AddParameter("@gt_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.ID))
            sq_call.AddParameter("@gt_name", SqlDbType.NVarChar, 30, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Naziv))
            sq_call.AddParameter("@gt_order_index", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.ShowIndex))
            sq_call.AddParameter("@gt_color_index", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.ColorIndex))
            sq_call.AddParameter("@gt_active", SqlDbType.Bit, 1, inObj.Aktivna)

            RetVal = sq_call.ExecuteStoredProcedure
            sq_call.Dispose()

            Return RetVal

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


    ''' <summary>
    ''' Deletes a group using only inObj.ID; the other fields of inObj are not sent. The result of
    ''' ExecuteStoredProcedure is returned.
    ''' </summary>
    Public Function DBase_Delete_TOUCH_SCREEN_GRUPA(ByVal inObj As cls_osn_GRUPA_TOUCH_SCREEN_Item) As Integer
        Try
            'prepare data
            Dim sq_call As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
            Dim RetVal As Integer = -1

            sq_call.Command = Nothing
            sq_call.SQL = "Osnovno_Delete_GRUPE_TOUCH_SCREEN"
            sq_call.InitializeCommand()
            sq_call.Command.CommandTimeout = Me.DB_timeout

            sq_call.AddParameter("@gt_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.ID))

            RetVal = sq_call.ExecuteStoredProcedure
            sq_call.Dispose()

            Return RetVal

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Links one article to the group inObj.ID at the given position. Calling it again with the
    ''' same pair sends the same parameters again, and any duplicate handling is left to the
    ''' procedure.
    ''' </summary>
    Public Function DBase_Insert_TOUCH_SCREEN_GRUPA_ARTIKAL(ByVal inObj As cls_osn_GRUPA_TOUCH_SCREEN_Item,
                                                            ByVal artikal_ID As Integer, ByVal artikal_order As Integer) As Integer
        Try
            'prepare data
            Dim sq_call As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
            Dim RetVal As Integer = -1

            sq_call.Command = Nothing
            sq_call.SQL = "Osnovno_Insert_GRUPE_TOUCH_SCREEN_ARTIKAL"
            sq_call.InitializeCommand()
            sq_call.Command.CommandTimeout = Me.DB_timeout

            sq_call.AddParameter("@gt_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.ID))
            sq_call.AddParameter("@ar_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(artikal_ID))
            ' artikal_order is stored with the link, so each article carries its own position
            ' within the group.
            sq_call.AddParameter("@gt_ar_order", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(artikal_order))

            RetVal = sq_call.ExecuteStoredProcedure
            sq_call.Dispose()

            Return RetVal

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Removes the link between one article and the group inObj.ID. The article and the group
    ''' themselves are left in place.
    ''' </summary>
    Public Function DBase_Delete_TOUCH_SCREEN_GRUPA_ARTIKAL(ByVal inObj As cls_osn_GRUPA_TOUCH_SCREEN_Item, ByVal artikal_ID As Integer) As Integer
        Try
            'prepare data
            Dim sq_call As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
            Dim RetVal As Integer = -1

            sq_call.Command = Nothing
            sq_call.SQL = "Osnovno_Delete_GRUPE_TOUCH_SCREEN_ARTIKAL"
            sq_call.InitializeCommand()
            sq_call.Command.CommandTimeout = Me.DB_timeout

            sq_call.AddParameter("@gt_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.ID))
            sq_call.AddParameter("@ar_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(artikal_ID))

            RetVal = sq_call.ExecuteStoredProcedure
            sq_call.Dispose()

            Return RetVal

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Removes every article link of the group inObj.ID in one call. Unlike the single-link delete,
    ''' it runs through ExecuteScalar.
    ''' </summary>
    Public Function DBase_Delete_TOUCH_SCREEN_GRUPA_ARTIKAL_ALL(ByVal inObj As cls_osn_GRUPA_TOUCH_SCREEN_Item) As Integer
        Try
            'prepare data
            Dim sq_call As New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
            Dim RetVal As Integer = -1

            sq_call.Command = Nothing
            sq_call.SQL = "Osnovno_Delete_GRUPE_TOUCH_SCREEN_ARTIKAL_ALL"
            sq_call.InitializeCommand()
            sq_call.Command.CommandTimeout = Me.DB_timeout
            sq_call.AddParameter("@gt_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.ID))

            ' Whatever ExecuteScalar yields is assigned to the Integer RetVal and returned to the
            ' caller.
            RetVal = sq_call.ExecuteScalar
            sq_call.Dispose()

            Return RetVal

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


End Class
