' Loads receipt header lists for the review screens and wraps each result in a list object that
' the screen can show. Each function opens a cls_db_DATABASE_API on the configured connection
' string and names a stored procedure. It then adds the date range plus the selector parameters
' for its view, fills a DataSet and copies the first table into the list object along with its
' default view and a running total. The last function also links header and item tables through a
' DataRelation and builds a tax recapitulation with a derived base column. On any error the caller
' gets a plain Exception carrying the original message and the original's own inner exception, not
' the original exception object.
Imports System.Data.SqlClient

Partial Public Class cls_db_DATABASE


#Region "PREGLEDI - racuni original - ZAGLAVLJE template"


    ''' <summary>
    ''' Returns the headers flagged as unsigned for the given range. db is declared outside Try as
    ''' Nothing so the Catch block can dispose it whenever construction succeeded, and can skip that
    ''' when construction failed.
    ''' </summary>
    Public Function DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_NEPOTPISANI(ByVal DateStart As DateTime, ByVal DateEnd As DateTime) As cls_preg_Racuni_FISK_NEPOTPISANI_List
        Dim db As cls_db_DATABASE_API = Nothing
        Try
            db = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim data As New DataSet

            ' The command is cleared and the procedure name set before InitializeCommand. The
            ' timeout and parameters come after it, because db.Command is dereferenced directly on
            ' the next lines.
            db.Command = Nothing 'DB V1
            db.SQL = "Pregledi_Get_RACUNI_ZAGLAVLJE"
            db.InitializeCommand()
            db.Command.CommandTimeout = DB_timeout
            ' Both ends of the range go through the app-to-DB date converter before being bound as
            ' SqlDbType.DateTime parameters.
            db.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            db.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
            ' The same Pregledi_Get_RACUNI_ZAGLAVLJE procedure serves most functions here. Only
            ' the single flag or id added after the date pair differs, and the procedure receives
            ' only the parameters added, so no other selector is sent.
            db.AddParameter("@use_nepotpisani", SqlDbType.Bit, 1, True)
            db.FillDataSet(data, "racuni_list")
            Dim ListaRacuna As New cls_preg_Racuni_FISK_NEPOTPISANI_List
            ListaRacuna.Selected_Day_START = DateStart
            ListaRacuna.Selected_Day_END = DateEnd
            ' The result is read by index, not by the "racuni_list" name given to FillDataSet. If
            ' the procedure returns no result set, this access throws and control goes to the
            ' Catch block.
            ListaRacuna.ListaRacuna_DTable = data.Tables(0)
            ListaRacuna.ListaRacuna_DView = ListaRacuna.ListaRacuna_DTable.DefaultView
            ListaRacuna.TOT_Total = 0
            For Each lRow2 As DataRow In ListaRacuna.ListaRacuna_DTable.Rows
                ' The total is the sum of rz_iznos over every returned row, converted to Double.
                ' For example, rows of 10.50 and 4.50 give 15.00, and an empty table leaves the
                ' total at 0.
                ListaRacuna.TOT_Total += mod_convert_data_DB_To_APP_Get_DOUBLE(lRow2.Item("rz_iznos"))
            Next

            ' Sorting starts at index 0 with an empty description, so each freshly loaded list
            ' begins unsorted by any user choice.
            ListaRacuna.SortBy_Index = 0
            ListaRacuna.SortBy_Description = ""
            db.Dispose()

            Return ListaRacuna

        Catch ex As Exception
            If db IsNot Nothing Then db.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_NEPOTPISANI_NAPOJNICE(ByVal DateStart As DateTime, ByVal DateEnd As DateTime) As cls_preg_Napojnice_FISK_NEPOTPISANI_List
        Try
            Dim db As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim data As New DataSet

            db.Command = Nothing 'DB V1
            db.SQL = "Pregledi_Get_RACUNI_ZAGLAVLJE"
            db.InitializeCommand()
            db.Command.CommandTimeout = DB_timeout
            db.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            db.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
            db.AddParameter("@use_nap_nepotpisani", SqlDbType.Bit, 1, True)
            db.FillDataSet(data, "racuni_list")
            Dim ListaRacuna As New cls_preg_Napojnice_FISK_NEPOTPISANI_List
            ListaRacuna.Selected_Day_START = DateStart
            ListaRacuna.Selected_Day_END = DateEnd
            ' Here the result goes into the FULL table. The list's own methods are then called in
            ' this order, first the filter creation and then the totals recalculation, in place of
            ' the inline rz_iznos loop the other functions use.
            ListaRacuna.ListaRacuna_DTable_FULL = data.Tables(0)
            ListaRacuna.Create_DTable_FILTER_2_DANA()
            ListaRacuna.Recalculate_TOTALS()

            ListaRacuna.SortBy_Index = 0
            ListaRacuna.SortBy_Description = ""
            db.Dispose()

            Return ListaRacuna

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


    Public Function DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_PARAGON(ByVal DateStart As DateTime, ByVal DateEnd As DateTime) As cls_preg_Racuni_FISK_PARAGON_List
        Try
            Dim db As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim data As New DataSet

            db.Command = Nothing 'DB V1
            db.SQL = "Pregledi_Get_RACUNI_ZAGLAVLJE"
            db.InitializeCommand()
            db.Command.CommandTimeout = DB_timeout
            db.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            db.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
            db.AddParameter("@use_paragon", SqlDbType.Bit, 1, True)
            db.FillDataSet(data, "racuni_list")
            Dim ListaRacuna As New cls_preg_Racuni_FISK_PARAGON_List
            ListaRacuna.Selected_Day_START = DateStart
            ListaRacuna.Selected_Day_END = DateEnd
            ListaRacuna.ListaRacuna_DTable = data.Tables(0)
            ListaRacuna.ListaRacuna_DView = ListaRacuna.ListaRacuna_DTable.DefaultView
            ListaRacuna.TOT_Total = 0
            For Each lRow2 As DataRow In ListaRacuna.ListaRacuna_DTable.Rows
                ListaRacuna.TOT_Total += mod_convert_data_DB_To_APP_Get_DOUBLE(lRow2.Item("rz_iznos"))
            Next

            ListaRacuna.SortBy_Index = 0
            ListaRacuna.SortBy_Description = ""
            db.Dispose()

            Return ListaRacuna

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_NAKNADNO_DOSTAVLJENI(ByVal DateStart As DateTime, ByVal DateEnd As DateTime) As cls_preg_Racuni_FISK_NAKNADNO_POTPISANI_List
        Try
            Dim db As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim data As New DataSet

            db.Command = Nothing 'DB V1
            db.SQL = "Pregledi_Get_RACUNI_ZAGLAVLJE"
            db.InitializeCommand()
            db.Command.CommandTimeout = DB_timeout
            db.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            db.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
            db.AddParameter("@use_naknadno_potpisani", SqlDbType.Bit, 1, True)
            db.FillDataSet(data, "racuni_list")
            Dim ListaRacuna As New cls_preg_Racuni_FISK_NAKNADNO_POTPISANI_List
            ListaRacuna.Selected_Day_START = DateStart
            ListaRacuna.Selected_Day_END = DateEnd
            ListaRacuna.ListaRacuna_DTable = data.Tables(0)
            ListaRacuna.ListaRacuna_DView = ListaRacuna.ListaRacuna_DTable.DefaultView
            ListaRacuna.TOT_Total = 0
            For Each lRow2 As DataRow In ListaRacuna.ListaRacuna_DTable.Rows
                ListaRacuna.TOT_Total += mod_convert_data_DB_To_APP_Get_DOUBLE(lRow2.Item("rz_iznos"))
            Next

            ListaRacuna.SortBy_Index = 0
            ListaRacuna.SortBy_Description = ""
            db.Dispose()

            Return ListaRacuna

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Filters by payment type. Only PayTypeID is sent to the procedure, while PayTypeName is just
    ''' stored on the list alongside it.
    ''' </summary>
    Public Function DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_BY_PAYTYPE(ByVal DateStart As DateTime, ByVal DateEnd As DateTime, ByVal PayTypeID As Integer, ByVal PayTypeName As String) As cls_preg_Racuni_VRSTA_PLACANJA_List
        Try
            Dim db As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim data As New DataSet

            db.Command = Nothing 'DB V1
            db.SQL = "Pregledi_Get_RACUNI_ZAGLAVLJE"
            db.InitializeCommand()
            db.Command.CommandTimeout = DB_timeout
            db.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            db.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
            db.AddParameter("@pay_type_id", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(PayTypeID))
            db.FillDataSet(data, "racuni_list")
            Dim ListaRacuna As New cls_preg_Racuni_VRSTA_PLACANJA_List
            ListaRacuna.Selected_Day_START = DateStart
            ListaRacuna.Selected_Day_END = DateEnd
            ListaRacuna.NacinPlacanja_ID = PayTypeID
            ListaRacuna.NacinPlacanja_Name = PayTypeName
            ListaRacuna.ListaRacuna_DTable = data.Tables(0)
            ListaRacuna.ListaRacuna_DView = ListaRacuna.ListaRacuna_DTable.DefaultView
            ListaRacuna.TOT_Total = 0
            For Each lRow2 As DataRow In ListaRacuna.ListaRacuna_DTable.Rows
                ListaRacuna.TOT_Total += mod_convert_data_DB_To_APP_Get_DOUBLE(lRow2.Item("rz_iznos"))
            Next

            ListaRacuna.SortBy_Index = 0
            ListaRacuna.SortBy_Description = ""
            db.Dispose()

            Return ListaRacuna

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Filters by company using TvrtkaObj.ID. A Nothing TvrtkaObj raises an exception at the ID
    ''' read, which is rethrown through the Catch block, and the whole object is kept on the list.
    ''' </summary>
    Public Function DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_BY_TVRTKA(ByVal DateStart As DateTime, ByVal DateEnd As DateTime, ByVal TvrtkaObj As cls_osn_TVRTKA_Item) As cls_preg_Racuni_TVRTKA_List
        Try
            Dim db As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim data As New DataSet

            db.Command = Nothing 'DB V1
            db.SQL = "Pregledi_Get_RACUNI_ZAGLAVLJE"
            db.InitializeCommand()
            db.Command.CommandTimeout = DB_timeout
            db.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            db.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
            db.AddParameter("@tvrtka_id", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(TvrtkaObj.ID))
            db.FillDataSet(data, "racuni_list")
            Dim ListaRacuna As New cls_preg_Racuni_TVRTKA_List
            ListaRacuna.Selected_Day_START = DateStart
            ListaRacuna.Selected_Day_END = DateEnd
            ListaRacuna.Tvrtka_Obj = TvrtkaObj
            ListaRacuna.ListaRacuna_DTable = data.Tables(0)
            ListaRacuna.ListaRacuna_DView = ListaRacuna.ListaRacuna_DTable.DefaultView
            ListaRacuna.TOT_Total = 0
            For Each lRow2 As DataRow In ListaRacuna.ListaRacuna_DTable.Rows
                ListaRacuna.TOT_Total += mod_convert_data_DB_To_APP_Get_DOUBLE(lRow2.Item("rz_iznos"))
            Next

            ListaRacuna.SortBy_Index = 0
            ListaRacuna.SortBy_Description = ""
            db.Dispose()

            Return ListaRacuna

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


    ''' <summary>
    ''' Builds a custom query from a query object against the _DISTINCT procedure. All eight id
    ''' parameters are always sent, whatever their values, after passing through the integer
    ''' converter.
    ''' </summary>
    Public Function DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_POSEBNO(ByVal in_queryObj As cls_preg_Racuni_POSEBNA_Query) As cls_preg_Racuni_POSEBNA_List
        Try
            Dim db As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim data As New DataSet
            db.Command = Nothing 'DB V1
            db.SQL = "Pregledi_Get_RACUNI_ZAGLAVLJE_DISTINCT"
            db.InitializeCommand()
            db.Command.CommandTimeout = DB_timeout
            db.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(in_queryObj.var_UseTime_Start))
            db.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(in_queryObj.var_UseTime_End))
            db.AddParameter("@KonobarID", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(in_queryObj.var_UseKonobar_ID))
            db.AddParameter("@pay_type_id", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(in_queryObj.var_UseNacinPlacanja_ID))
            db.AddParameter("@tvrtka_id", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(in_queryObj.var_UseTvrtka_ID))
            db.AddParameter("@NaruciteljID", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(in_queryObj.var_UseNarucitelj_ID))
            db.AddParameter("@StolID", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(in_queryObj.var_UseStol_ID))
            db.AddParameter("@KasaID", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(in_queryObj.var_UseKasa_ID))
            db.AddParameter("@ArtikalID", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(in_queryObj.var_UseArtikal_ID))
            ' Discount filter is three-way: -1 adds no parameter, 0 adds @Popust_Excluded, and any
            ' other value adds @Popust_Included.
            If Not in_queryObj.var_UsePopust_ID = -1 Then
                If in_queryObj.var_UsePopust_ID = 0 Then
                    db.AddParameter("@Popust_Excluded", SqlDbType.Bit, 1, True)
                Else
                    db.AddParameter("@Popust_Included", SqlDbType.Bit, 1, True)
                End If
            End If
            ' Tip filter is three-way as well: -1 adds nothing, 0 adds @Napojnice_Exists, and any
            ' other value adds @Napojnice_Not_Exists.
            If Not in_queryObj.var_UseNapojnica_ID = -1 Then
                If in_queryObj.var_UseNapojnica_ID = 0 Then
                    db.AddParameter("@Napojnice_Exists", SqlDbType.Bit, 1, True)
                Else
                    db.AddParameter("@Napojnice_Not_Exists", SqlDbType.Bit, 1, True)
                End If
            End If
            ' The three fiscalisation checks are separate Ifs but test one value, so at most one
            ' flag is added. A value outside 0, 1 and 2, such as -1, adds none.
            If in_queryObj.var_UseFiskalizacija_ID = 0 Then
                db.AddParameter("@Fisk_Excluded", SqlDbType.Bit, 1, True)
            End If
            If in_queryObj.var_UseFiskalizacija_ID = 1 Then
                db.AddParameter("@Fisk_1", SqlDbType.Bit, 1, True)
            End If
            If in_queryObj.var_UseFiskalizacija_ID = 2 Then
                db.AddParameter("@Fisk_2", SqlDbType.Bit, 1, True)
            End If

            db.FillDataSet(data, "racuni_list")
            Dim ListaRacuna As New cls_preg_Racuni_POSEBNA_List
            ' This list keeps the whole query object instead of separate start and end dates, so
            ' the screen can show every criterion used.
            ListaRacuna.var_QueryDetails = in_queryObj
            ListaRacuna.ListaRacuna_DTable = data.Tables(0)
            ListaRacuna.ListaRacuna_DView = ListaRacuna.ListaRacuna_DTable.DefaultView
            ListaRacuna.TOT_Total = 0
            For Each lRow2 As DataRow In ListaRacuna.ListaRacuna_DTable.Rows
                ListaRacuna.TOT_Total += mod_convert_data_DB_To_APP_Get_DOUBLE(lRow2.Item("rz_iznos"))
            Next

            ListaRacuna.SortBy_Index = 0
            ListaRacuna.SortBy_Description = ""
            db.Dispose()

            Return ListaRacuna

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


    ''' <summary>
    ''' Loads headers, their items and a tax recapitulation in one call. db is pre-declared for
    ''' disposal in the Catch block, as in the first function.
    ''' </summary>
    Public Function DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_DETALJNO(ByVal in_day_start As DateTime, ByVal in_day_end As DateTime) As cls_preg_Racuni_DETALJNA_List
        Dim one_day_selected As Boolean
        Dim db As cls_db_DATABASE_API = Nothing
        Try
            ' An end date whose Year is 1 is the default DateTime value and is taken to mean a
            ' single day. For example, a start of the 5th with no end sends the 5th as both
            ' @day_start and @day_end.
            If in_day_end.Year = 1 Then
                one_day_selected = True
                in_day_end = in_day_start
            Else
                one_day_selected = False
            End If

            db = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim data As New DataSet

            db.Command = Nothing 'DB V1
            db.SQL = "Pregledi_Get_RACUNI_ZAGLAVLJE_DETALJNO"
            db.InitializeCommand()
            db.Command.CommandTimeout = DB_timeout
            db.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(in_day_start))
            db.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(in_day_end))
            db.FillDataSet(data, "racuni_list")

            Dim ListaRacuna As New cls_preg_Racuni_DETALJNA_List
            ' The period type decides which date fields are filled: a range sets START and END,
            ' while a single day sets only Selected_Day.
            If one_day_selected = False Then
                ListaRacuna.enum_PeriodType = Enum_Period_Type.PERIOD
                ListaRacuna.Selected_Day_START = in_day_start
                ListaRacuna.Selected_Day_END = in_day_end
            Else
                ListaRacuna.enum_PeriodType = Enum_Period_Type.DNEVNO
                ListaRacuna.Selected_Day = in_day_start
            End If
            ListaRacuna.ListaRacuna_DSet = data

            ' Create DataRelation.
            Dim relName As String = "KeyVeza" 'vrijednost unutar DataRelacija
            ' rz_id_pk in the header table becomes the primary key. Setting it throws if that
            ' column has duplicate or null values.
            Dim key(0) As DataColumn
            key(0) = ListaRacuna.ListaRacuna_DSet.Tables(0).Columns("rz_id_pk")
            ListaRacuna.ListaRacuna_DSet.Tables(0).PrimaryKey = key
            ' The relation links header table 0 to item table 1 on rz_id_pk. Adding it with
            ' default constraints requires each item's rz_id_pk to exist among the headers,
            ' otherwise Relations.Add throws.
            Dim dRel As DataRelation = New DataRelation(relName, ListaRacuna.ListaRacuna_DSet.Tables(0).Columns("rz_id_pk"), ListaRacuna.ListaRacuna_DSet.Tables(1).Columns("rz_id_pk"))

            ListaRacuna.ListaRacuna_DSet.Relations.Add(dRel)

            ' Views are taken after the relation exists, so the header and item grids can navigate
            ' through it.
            ListaRacuna.ListaRacuna_Zaglavlje_DView = ListaRacuna.ListaRacuna_DSet.Tables(0).DefaultView
            ListaRacuna.ListaRacuna_StavkeDetails_Dview = ListaRacuna.ListaRacuna_DSet.Tables(1).DefaultView

            'RekapitulacijaPoreza - spajanje je uradjeno dok se ucitava sa BAZE
            ListaRacuna.RekapitulacijaPoreza = data.Tables(2)
            ' OSNOVICA is added as a Double column on table 2 and filled row by row below, so it
            ' exists only in memory and is not part of the procedure result.
            ListaRacuna.RekapitulacijaPoreza.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
            Dim cnt As Integer
            cnt = ListaRacuna.RekapitulacijaPoreza.Rows.Count
            Dim i As Integer
            Dim x_total As Double
            Dim x_pdv As Double
            Dim x_pnp As Double
            For i = 0 To cnt - 1
                x_total = mod_convert_data_DB_To_APP_Get_DOUBLE(ListaRacuna.RekapitulacijaPoreza.Rows(i).Item("TOTAL"))
                x_pdv = mod_convert_data_DB_To_APP_Get_DOUBLE(ListaRacuna.RekapitulacijaPoreza.Rows(i).Item("PDV"))
                x_pnp = mod_convert_data_DB_To_APP_Get_DOUBLE(ListaRacuna.RekapitulacijaPoreza.Rows(i).Item("PNP"))
                ' The base is the total minus both taxes. For example, TOTAL 125, PDV 25 and PNP 0
                ' give OSNOVICA 100.
                ListaRacuna.RekapitulacijaPoreza.Rows(i).Item("OSNOVICA") = x_total - x_pdv - x_pnp
            Next

            ' The second pass sums the four columns into the list totals with +=, adding to
            ' whatever values the new list starts with. Rows with totals of 125 and 50 raise
            ' TOT_Total by 175.
            cnt = ListaRacuna.RekapitulacijaPoreza.Rows.Count
            For i = 0 To cnt - 1
                ListaRacuna.TOT_Osnovica += mod_convert_data_DB_To_APP_Get_DOUBLE(ListaRacuna.RekapitulacijaPoreza.Rows(i).Item("OSNOVICA"))
                ListaRacuna.TOT_Total_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(ListaRacuna.RekapitulacijaPoreza.Rows(i).Item("PDV"))
                ListaRacuna.TOT_Total_PNP += mod_convert_data_DB_To_APP_Get_DOUBLE(ListaRacuna.RekapitulacijaPoreza.Rows(i).Item("PNP"))
                ListaRacuna.TOT_Total += mod_convert_data_DB_To_APP_Get_DOUBLE(ListaRacuna.RekapitulacijaPoreza.Rows(i).Item("TOTAL"))
            Next

            ListaRacuna.SortBy_Index = 0
            ListaRacuna.SortBy_Description = ""
            ' db is disposed before returning on success. The Catch block disposes it only if
            ' construction got far enough to assign it.
            db.Dispose()

            Return ListaRacuna

        Catch ex As Exception
            If db IsNot Nothing Then db.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

#End Region


End Class
