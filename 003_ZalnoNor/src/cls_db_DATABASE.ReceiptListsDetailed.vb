' Reads receipt data for reporting screens through stored procedures and packs the results into
' list or info objects. Every method follows the same order: create a cls_db_DATABASE_API on
' DB_settings.v_CONNECTION_STRING, name the procedure, call InitializeCommand, apply
' Me.DB_timeout, add parameters, execute, then copy the results into a new object and dispose the
' API before returning. The two detailed readers call one procedure and expect three result
' tables: headers, items and a tax recap, which they extend with a computed base column and period
' totals. Any exception is thrown again as a new Exception carrying the caught message and the
' caught exception's InnerException.
Imports System.Data
Imports System.Data.SqlClient

Partial Public Class cls_db_DATABASE

#Region "READ PREGLEDI"

    ''' <summary>
    ''' Loads detailed receipts for a time window. Tables(0) holds receipt headers keyed by
    ''' rz_id_pk, Tables(1) holds their items and Tables(2) holds the tax recap. The returned list
    ''' carries the DataSet, views over the first two tables, the recap with an added OSNOVICA
    ''' column, and the summed totals.
    ''' </summary>
    Public Function DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_DETALJNO_VRIJEME(in_day_start As Date,
                                                                         in_day_end As Date) As cls_preg_Racuni_DETALJNA_List
        Try

            ' A fresh API object is created for each call, so no command or parameter state
            ' carries over from an earlier read.
            Dim MY_DBASE_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim dataset_racuni_zaglavlje As DataSet = New DataSet
            Dim brojac As Integer

            'Set Command
            MY_DBASE_API.Command = Nothing
            ' The procedure name must be set before InitializeCommand, and CommandTimeout can only
            ' be set once Command exists after that call.
            MY_DBASE_API.SQL = "Pregledi_Get_RACUNI_ZAGLAVLJE_DETALJNO"
            MY_DBASE_API.InitializeCommand()
            ' The timeout comes from the class-wide DB_timeout, so every reader in this region
            ' shares one limit.
            MY_DBASE_API.Command.CommandTimeout = Me.DB_timeout

            'Set Parameters
            MY_DBASE_API.AddParameter("@vrijeme_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(in_day_start))
            ' The number-range reader below calls the same procedure with @broj_start and
            ' @broj_end in place of these two parameters.
            MY_DBASE_API.AddParameter("@vrijeme_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(in_day_end))

            'Run Command
            MY_DBASE_API.FillDataSet(dataset_racuni_zaglavlje, "racuni_list")

            'New Racuni List
            Dim new_racuni_list As cls_preg_Racuni_DETALJNA_List = New cls_preg_Racuni_DETALJNA_List
            Dim veza_tabela As DataRelation
            Dim lb_count As Integer

            Dim tek_ukupno As Double
            Dim tek_pdv As Double
            Dim tek_pnp As Double

            ' Marks the list as time based; only the day bounds are filled here, and
            ' BrRacuna_START/END keep the defaults of a new list.
            new_racuni_list.enum_PeriodType = Enum_Period_Type.VRIJEME
            new_racuni_list.Selected_Day_START = in_day_start
            new_racuni_list.Selected_Day_END = in_day_end
            new_racuni_list.ListaRacuna_DSet = dataset_racuni_zaglavlje

            'add PrimaryKey
            Dim PrimKey(0) As DataColumn
            ' Setting rz_id_pk as the primary key makes header ids unique in Tables(0). Duplicate
            ' ids returned by the procedure make this assignment throw, and the Catch then wraps
            ' the error.
            PrimKey(0) = new_racuni_list.ListaRacuna_DSet.Tables(0).Columns("rz_id_pk")
            new_racuni_list.ListaRacuna_DSet.Tables(0).PrimaryKey = PrimKey

            'Add the Master/Detail Relationships and set datatable
            veza_tabela = New DataRelation("KeyVeza", new_racuni_list.ListaRacuna_DSet.Tables(0).Columns("rz_id_pk"),
                                            new_racuni_list.ListaRacuna_DSet.Tables(1).Columns("rz_id_pk"))

            ' Relations.Add also creates a unique constraint on the header column and a
            ' foreign-key constraint on the item column. An item row whose rz_id_pk has no header
            ' row makes this call throw.
            new_racuni_list.ListaRacuna_DSet.Relations.Add(veza_tabela)
            new_racuni_list.ListaRacuna_Zaglavlje_DView = new_racuni_list.ListaRacuna_DSet.Tables(0).DefaultView
            ' Both views are the tables' DefaultView objects rather than copies, so they follow
            ' later changes to rows in the DataSet.
            new_racuni_list.ListaRacuna_StavkeDetails_Dview = new_racuni_list.ListaRacuna_DSet.Tables(1).DefaultView
            ' RekapitulacijaPoreza is the same DataTable object as Tables(2), so the OSNOVICA
            ' column added next also appears inside ListaRacuna_DSet.
            new_racuni_list.RekapitulacijaPoreza = dataset_racuni_zaglavlje.Tables(2)
            new_racuni_list.RekapitulacijaPoreza.Columns.Add("OSNOVICA", Type.GetType("System.Double"))

            ' The first pass derives each recap row's base as TOTAL minus PDV minus PNP. For
            ' example, TOTAL 125, PDV 20 and PNP 5 store OSNOVICA 100.
            lb_count = new_racuni_list.RekapitulacijaPoreza.Rows.Count
            For brojac = 0 To lb_count - 1
                tek_ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(new_racuni_list.RekapitulacijaPoreza.Rows(brojac).Item("TOTAL"))
                tek_pdv = mod_convert_data_DB_To_APP_Get_DOUBLE(new_racuni_list.RekapitulacijaPoreza.Rows(brojac).Item("PDV"))
                tek_pnp = mod_convert_data_DB_To_APP_Get_DOUBLE(new_racuni_list.RekapitulacijaPoreza.Rows(brojac).Item("PNP"))
                new_racuni_list.RekapitulacijaPoreza.Rows(brojac).Item("OSNOVICA") = tek_ukupno - tek_pdv - tek_pnp
            Next

            ' The second pass adds all four columns into the TOT_ fields, starting from whatever a
            ' new list holds. For example, rows (100, 20, 5, 125) and (50, 10, 0, 60) give
            ' TOT_Osnovica 150, TOT_Total_PDV 30, TOT_Total_PNP 5 and TOT_Total 185. With no recap
            ' rows, neither loop runs.
            lb_count = new_racuni_list.RekapitulacijaPoreza.Rows.Count
            For brojac = 0 To lb_count - 1
                new_racuni_list.TOT_Osnovica = new_racuni_list.TOT_Osnovica +
                                               mod_convert_data_DB_To_APP_Get_DOUBLE(new_racuni_list.RekapitulacijaPoreza.Rows(brojac).Item("OSNOVICA"))
                new_racuni_list.TOT_Total_PDV = new_racuni_list.TOT_Total_PDV +
                                               mod_convert_data_DB_To_APP_Get_DOUBLE(new_racuni_list.RekapitulacijaPoreza.Rows(brojac).Item("PDV"))
                new_racuni_list.TOT_Total_PNP = new_racuni_list.TOT_Total_PNP +
                                               mod_convert_data_DB_To_APP_Get_DOUBLE(new_racuni_list.RekapitulacijaPoreza.Rows(brojac).Item("PNP"))
                new_racuni_list.TOT_Total = new_racuni_list.TOT_Total +
                                            mod_convert_data_DB_To_APP_Get_DOUBLE(new_racuni_list.RekapitulacijaPoreza.Rows(brojac).Item("TOTAL"))
            Next

            ' Resets the sort state to index 0 with an empty description.
            new_racuni_list.SortBy_Index = 0
            new_racuni_list.SortBy_Description = ""

            'Close Database
            MY_DBASE_API.Dispose()
            Return new_racuni_list

        Catch ex As Exception
            'In case of error
            Throw New Exception(ex.Message, ex.InnerException)

        End Try
    End Function

    ''' <summary>
    ''' Same flow as the time-window reader, but filtered by a range of receipt numbers. The list is
    ''' marked BROJEVI and stores the number bounds instead of the day bounds.
    ''' </summary>
    Public Function DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_DETALJNO_BROJEVI(BrRacuna_start As Integer,
                                                                         BrRacuna_end As Integer) As cls_preg_Racuni_DETALJNA_List
        Try

            Dim MY_DBASE_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim dataset_racuni_zaglavlje As DataSet = New DataSet
            Dim brojac As Integer

            'Set Command
            MY_DBASE_API.Command = Nothing
            MY_DBASE_API.SQL = "Pregledi_Get_RACUNI_ZAGLAVLJE_DETALJNO"
            MY_DBASE_API.InitializeCommand()
            MY_DBASE_API.Command.CommandTimeout = Me.DB_timeout

            'Set Parameters
            MY_DBASE_API.AddParameter("@broj_start", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(BrRacuna_start))
            ' Both numbers are sent as SqlDbType.Int after passing through the shared integer
            ' conversion helper.
            MY_DBASE_API.AddParameter("@broj_end", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(BrRacuna_end))

            'Run Command
            MY_DBASE_API.FillDataSet(dataset_racuni_zaglavlje, "racuni_list")

            'New Racuni List
            Dim new_racuni_list As cls_preg_Racuni_DETALJNA_List = New cls_preg_Racuni_DETALJNA_List
            Dim veza_tabela As DataRelation
            Dim lb_count As Integer

            Dim tek_ukupno As Double
            Dim tek_pdv As Double
            Dim tek_pnp As Double

            ' Only BrRacuna_START/END are filled here; Selected_Day_START/END keep the defaults of
            ' a new list.
            new_racuni_list.enum_PeriodType = Enum_Period_Type.BROJEVI
            new_racuni_list.BrRacuna_START = BrRacuna_start
            new_racuni_list.BrRacuna_END = BrRacuna_end
            new_racuni_list.ListaRacuna_DSet = dataset_racuni_zaglavlje

            'add PrimaryKey
            Dim PrimKey(0) As DataColumn
            PrimKey(0) = new_racuni_list.ListaRacuna_DSet.Tables(0).Columns("rz_id_pk")
            ' As in the time reader, duplicate rz_id_pk values in the header table make this key
            ' assignment throw.
            new_racuni_list.ListaRacuna_DSet.Tables(0).PrimaryKey = PrimKey

            'Add the Master/Detail Relationships and set datatable
            veza_tabela = New DataRelation("KeyVeza", new_racuni_list.ListaRacuna_DSet.Tables(0).Columns("rz_id_pk"),
                                            new_racuni_list.ListaRacuna_DSet.Tables(1).Columns("rz_id_pk"))

            ' The relation builds the same constraints as above, so every item row must match a
            ' header row by rz_id_pk.
            new_racuni_list.ListaRacuna_DSet.Relations.Add(veza_tabela)
            new_racuni_list.ListaRacuna_Zaglavlje_DView = new_racuni_list.ListaRacuna_DSet.Tables(0).DefaultView
            new_racuni_list.ListaRacuna_StavkeDetails_Dview = new_racuni_list.ListaRacuna_DSet.Tables(1).DefaultView
            ' Tables(2) is used directly, so a missing third result table fails here and is
            ' wrapped by the Catch.
            new_racuni_list.RekapitulacijaPoreza = dataset_racuni_zaglavlje.Tables(2)
            new_racuni_list.RekapitulacijaPoreza.Columns.Add("OSNOVICA", Type.GetType("System.Double"))

            ' OSNOVICA is TOTAL minus PDV minus PNP per row; for example, 60 - 10 - 0 gives 50.
            lb_count = new_racuni_list.RekapitulacijaPoreza.Rows.Count
            For brojac = 0 To lb_count - 1
                tek_ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(new_racuni_list.RekapitulacijaPoreza.Rows(brojac).Item("TOTAL"))
                tek_pdv = mod_convert_data_DB_To_APP_Get_DOUBLE(new_racuni_list.RekapitulacijaPoreza.Rows(brojac).Item("PDV"))
                tek_pnp = mod_convert_data_DB_To_APP_Get_DOUBLE(new_racuni_list.RekapitulacijaPoreza.Rows(brojac).Item("PNP"))
                new_racuni_list.RekapitulacijaPoreza.Rows(brojac).Item("OSNOVICA") = tek_ukupno - tek_pdv - tek_pnp
            Next

            ' Accumulates the recap into the TOT_ fields in the same way as the time reader, one
            ' row at a time.
            lb_count = new_racuni_list.RekapitulacijaPoreza.Rows.Count
            For brojac = 0 To lb_count - 1
                new_racuni_list.TOT_Osnovica = new_racuni_list.TOT_Osnovica +
                                               mod_convert_data_DB_To_APP_Get_DOUBLE(new_racuni_list.RekapitulacijaPoreza.Rows(brojac).Item("OSNOVICA"))
                new_racuni_list.TOT_Total_PDV = new_racuni_list.TOT_Total_PDV +
                                               mod_convert_data_DB_To_APP_Get_DOUBLE(new_racuni_list.RekapitulacijaPoreza.Rows(brojac).Item("PDV"))
                new_racuni_list.TOT_Total_PNP = new_racuni_list.TOT_Total_PNP +
                                               mod_convert_data_DB_To_APP_Get_DOUBLE(new_racuni_list.RekapitulacijaPoreza.Rows(brojac).Item("PNP"))
                new_racuni_list.TOT_Total = new_racuni_list.TOT_Total +
                                            mod_convert_data_DB_To_APP_Get_DOUBLE(new_racuni_list.RekapitulacijaPoreza.Rows(brojac).Item("TOTAL"))
            Next

            new_racuni_list.SortBy_Index = 0
            new_racuni_list.SortBy_Description = ""

            'Close Database
            MY_DBASE_API.Dispose()
            Return new_racuni_list

        Catch ex As Exception
            'In case of error
            Throw New Exception(ex.Message, ex.InnerException)

        End Try
    End Function

    ''' <summary>
    ''' Reads the receipt header list used for tips over a day range, optionally limited to one
    ''' waiter. Only the first result table is used, and totals come from the list's own
    ''' Recalculate_TOTAL.
    ''' </summary>
    Public Function DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_NAPOJNICE(in_day_start As Date,
                                                                  in_day_end As Date,
                                                                  in_konobar_ID As Integer,
                                                                  in_konobar_NAME As String) As cls_preg_Racuni_NAPOJNICE_List
        Try
            Dim MY_DBASE_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim dataset_napojnice_list As DataSet = New DataSet

            'Set Command
            MY_DBASE_API.Command = Nothing
            MY_DBASE_API.SQL = "Pregledi_Get_RACUNI_ZAGLAVLJE"
            MY_DBASE_API.InitializeCommand()
            MY_DBASE_API.Command.CommandTimeout = Me.DB_timeout

            'Set Parameters
            MY_DBASE_API.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(in_day_start))
            MY_DBASE_API.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(in_day_end))
            ' A value of -1 leaves @KonobarID off the call entirely; any other value, including 0,
            ' is sent as the filter.
            If in_konobar_ID <> -1 Then MY_DBASE_API.AddParameter("@KonobarID", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(in_konobar_ID))

            'Run Command
            MY_DBASE_API.FillDataSet(dataset_napojnice_list, "napojnice_list")

            'New Napojnice List
            Dim new_napojnice_list As cls_preg_Racuni_NAPOJNICE_List = New cls_preg_Racuni_NAPOJNICE_List

            new_napojnice_list.Selected_Day_START = in_day_start
            new_napojnice_list.Selected_Day_END = in_day_end
            ' The ID is stored as passed, so it stays -1 when no filter was applied. The name is
            ' copied unchecked and is not used in the query.
            new_napojnice_list.Konobar_ID = in_konobar_ID
            new_napojnice_list.Konobar_Name = in_konobar_NAME

            ' The table and its DefaultView are assigned before Recalculate_TOTAL runs, because
            ' that method works on the list's own fields.
            new_napojnice_list.ListaRacuna_DTable = dataset_napojnice_list.Tables(0)
            new_napojnice_list.ListaRacuna_DView = new_napojnice_list.ListaRacuna_DTable.DefaultView
            new_napojnice_list.Recalculate_TOTAL()

            ' Sort state is reset the same way as in the detailed readers.
            new_napojnice_list.SortBy_Index = 0
            new_napojnice_list.SortBy_Description = ""

            'Close Database
            MY_DBASE_API.Dispose()
            Return new_napojnice_list

        Catch ex As Exception
            'In case of error
            Throw New Exception(ex.Message, ex.InnerException)

        End Try
    End Function
#End Region


#Region "READ FISKALIZACIJA"

    ''' <summary>
    ''' Reads, with no result set, the counts of unsigned receipts, tips and e-receipts, together
    ''' with the TOP time reported for each. It then converts each time into an hour gap against
    ''' Now.
    ''' </summary>
    Public Function DBase_Pregledi_Get_RACUNI_NEPOTPISANI_INFO() As cls_fis_NEPOTPISANI_RACUNI_INFO

        Try
            ' All six values come back through output parameters, which are read from
            ' Command.Parameters after execution.
            Dim MY_DBASE_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            'Set Command
            MY_DBASE_API.Command = Nothing
            MY_DBASE_API.SQL = "Pregledi_Get_RACUNI_NEPOTPISANI_COUNT"
            MY_DBASE_API.InitializeCommand()
            MY_DBASE_API.Command.CommandTimeout = Me.DB_timeout

            'Set Parameters
            MY_DBASE_API.AddParameter_Output("@Nefisk_Racuni_Count", SqlDbType.Int, 12, System.DBNull.Value)
            MY_DBASE_API.AddParameter_Output("@Nefisk_Top_Vrijeme", SqlDbType.DateTime, 12, System.DBNull.Value)
            MY_DBASE_API.AddParameter_Output("@Nefisk_Napojnice_Count", SqlDbType.Int, 12, System.DBNull.Value)
            MY_DBASE_API.AddParameter_Output("@Nefisk_Napojnice_Top_Vrijeme", SqlDbType.DateTime, 12, System.DBNull.Value)
            MY_DBASE_API.AddParameter_Output("@Nefisk_ERacun_Count", SqlDbType.Int, 12, System.DBNull.Value)
            MY_DBASE_API.AddParameter_Output("@Nefisk_ERacun_Top_Vrijeme", SqlDbType.DateTime, 12, System.DBNull.Value)

            'Run Command
            MY_DBASE_API.ExecuteStoredProcedure()

            Dim new_neposlani_racuni_info As New cls_fis_NEPOTPISANI_RACUNI_INFO
            Dim hours_difference As TimeSpan

            ' A DBNull count is turned into 0, so callers always receive a number.
            If Not MY_DBASE_API.Command.Parameters("@Nefisk_Racuni_Count").Value Is System.DBNull.Value Then
                new_neposlani_racuni_info.Nepotpisani_Racuni_COUNT = MY_DBASE_API.Command.Parameters("@Nefisk_Racuni_Count").Value
            Else
                new_neposlani_racuni_info.Nepotpisani_Racuni_COUNT = 0
            End If

            ' A DBNull time is turned into DateTime.MinValue rather than left empty; the hour
            ' calculations below then run on that value.
            If Not MY_DBASE_API.Command.Parameters("@Nefisk_Top_Vrijeme").Value Is System.DBNull.Value Then
                new_neposlani_racuni_info.Nepotpisani_Racuni_TOP_Vrijeme = MY_DBASE_API.Command.Parameters("@Nefisk_Top_Vrijeme").Value
            Else
                new_neposlani_racuni_info.Nepotpisani_Racuni_TOP_Vrijeme = System.DateTime.MinValue
            End If

            ' Tips follow the same rule: a DBNull count becomes 0.
            If Not MY_DBASE_API.Command.Parameters("@Nefisk_Napojnice_Count").Value Is System.DBNull.Value Then
                new_neposlani_racuni_info.Nepotpisane_Napojnice_COUNT = MY_DBASE_API.Command.Parameters("@Nefisk_Napojnice_Count").Value
            Else
                new_neposlani_racuni_info.Nepotpisane_Napojnice_COUNT = 0
            End If

            ' A DBNull tips time becomes DateTime.MinValue.
            If Not MY_DBASE_API.Command.Parameters("@Nefisk_Napojnice_Top_Vrijeme").Value Is System.DBNull.Value Then
                new_neposlani_racuni_info.Nepotpisane_Napojnice_TOP_Vrijeme = MY_DBASE_API.Command.Parameters("@Nefisk_Napojnice_Top_Vrijeme").Value
            Else
                new_neposlani_racuni_info.Nepotpisane_Napojnice_TOP_Vrijeme = System.DateTime.MinValue
            End If

            ' A DBNull e-receipt count becomes 0.
            If Not MY_DBASE_API.Command.Parameters("@Nefisk_ERacun_Count").Value Is System.DBNull.Value Then
                new_neposlani_racuni_info.Nepotpisani_ERacuni_COUNT = MY_DBASE_API.Command.Parameters("@Nefisk_ERacun_Count").Value
            Else
                new_neposlani_racuni_info.Nepotpisani_ERacuni_COUNT = 0
            End If

            ' A DBNull e-receipt time becomes DateTime.MinValue.
            If Not MY_DBASE_API.Command.Parameters("@Nefisk_ERacun_Top_Vrijeme").Value Is System.DBNull.Value Then
                new_neposlani_racuni_info.Nepotpisani_ERacuni_TOP_Vrijeme = MY_DBASE_API.Command.Parameters("@Nefisk_ERacun_Top_Vrijeme").Value
            Else
                new_neposlani_racuni_info.Nepotpisani_ERacuni_TOP_Vrijeme = System.DateTime.MinValue
            End If

            ' CInt rounds the span's TotalHours to the nearest whole number, with halves going to
            ' the even value. For example, 2.5 hours becomes 2 and 3.5 hours becomes 4.
            hours_difference = mod_PUBLIC_FUNCTIONS.mod_public_Get_TimeSpan(new_neposlani_racuni_info.Nepotpisani_Racuni_TOP_Vrijeme, Now)
            new_neposlani_racuni_info.Nepotpisani_Racuni_TOP_Sati_Razlika = CInt(hours_difference.TotalHours)

            ' The tips gap uses the same helper and rounding; a MinValue time is handled by
            ' whatever span mod_public_Get_TimeSpan returns for it.
            hours_difference = mod_PUBLIC_FUNCTIONS.mod_public_Get_TimeSpan(new_neposlani_racuni_info.Nepotpisane_Napojnice_TOP_Vrijeme, Now)
            new_neposlani_racuni_info.Nepotpisane_Napojnice_TOP_Sati_Razlika = CInt(hours_difference.TotalHours)

            ' The e-receipt gap is computed last, again against Now.
            hours_difference = mod_PUBLIC_FUNCTIONS.mod_public_Get_TimeSpan(new_neposlani_racuni_info.Nepotpisani_ERacuni_TOP_Vrijeme, Now)
            new_neposlani_racuni_info.Nepotpisani_ERacuni_TOP_Sati_Razlika = CInt(hours_difference.TotalHours)

            'Close Database
            MY_DBASE_API.Dispose()
            ' The API is disposed on this success path just before the info object is returned.
            Return new_neposlani_racuni_info

        Catch ex As Exception
            'In case of error
            Throw New Exception(ex.Message, ex.InnerException)

        End Try


    End Function

#End Region

End Class
