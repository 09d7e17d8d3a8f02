' Builds three financial reports from one database command named Izvjesca_Get_FINANCIJSKO: by till
' with payments, by drink category with consumption tax, and by waiter. Each function opens a
' cls_db_DATABASE_API on the configured connection string and adds a period-type flag, six
' grouping flags, two decimal output parameters and the date range, then fills a DataSet. In each
' function exactly one grouping flag is True, and that flag decides which result tables come back.
' The positional ds.Tables indices in each function are therefore tied to its flag. Results are
' copied into a report object, derived columns and totals are computed, and the report object's
' own finishing methods run last.
Imports System.Data.SqlClient
Imports BluePOS.mod_CONSTANTS
Imports System.IO.Compression

Partial Public Class cls_db_DATABASE


#Region "IZVJESCA -FINANCIJSKO PO KASAMA PLACANJA"

    ''' <summary>
    ''' Returns the by-till and payment report. It is the only function here that can narrow the
    ''' range to a shift, and for a daily period it also reads the two cash output values.
    ''' </summary>
    Public Function DBase_Izvjesca_Get_FINANCIJSKO_PO_KASAMA_PLACANJA(ByVal DateStart As Date, ByVal DateEnd As Date, _
                                                                         ByVal Smjena_Naziv As String, ByVal Smjena_DateStart As Date, ByVal Smjena_DateEnd As Date, _
                                                                  ByVal inEnumPeriod As Enum_Period_Type) As cls_izvj_Fin_KASE_PLACANJA

        Try

            ' A new API object is created for each call and disposed just before the report is
            ' returned.
            Dim objDB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim ds As New DataSet
            Dim dnevni_polog As Double = 0
            Dim gotovina_blagajna As Double = 0

            objDB_API.SQL = "Izvjesca_Get_FINANCIJSKO"
            ' The command is cleared and rebuilt, so the parameters added below and the output
            ' values read after the fill all belong to this call.
            objDB_API.Command = Nothing
            objDB_API.InitializeCommand()
            objDB_API.Command.CommandTimeout = DB_timeout
            ' Only the flag parameter for the chosen period type is added. A value outside these
            ' three cases adds none of them.
            Select Case inEnumPeriod
                Case Enum_Period_Type.DNEVNO
                    objDB_API.AddParameter("@is_period_dnevni", SqlDbType.Bit, 1, False)
                Case Enum_Period_Type.PERIOD
                    objDB_API.AddParameter("@is_period_nadnevak", SqlDbType.Bit, 1, False)
                Case Enum_Period_Type.VRIJEME
                    objDB_API.AddParameter("@is_period_vrijeme", SqlDbType.Bit, 1, False)
            End Select
            'GRUPE KRITERIJA-------------------------------------
            objDB_API.AddParameter("@use_po_konobarima", SqlDbType.Bit, 1, False)
            objDB_API.AddParameter("@use_po_grupama_artikala", SqlDbType.Bit, 1, False)
            objDB_API.AddParameter("@use_po_kategorijama_artikala", SqlDbType.Bit, 1, False)
            objDB_API.AddParameter("@use_po_kategorijama_pica", SqlDbType.Bit, 1, False)
            ' Grouping by till is the one flag set True here, and the table positions read further
            ' down depend on it.
            objDB_API.AddParameter("@use_po_kasama", SqlDbType.Bit, 1, True)
            objDB_API.AddParameter("@use_po_vrstama_placanja", SqlDbType.Bit, 1, False)
            ' Both outputs start as DBNull and are read, with a null check, only after FillDataSet
            ' has run the command.
            objDB_API.AddParameter_Output("@RET_DNEVNI_POLOG", SqlDbType.Decimal, 10, DBNull.Value)
            objDB_API.AddParameter_Output("@RET_GOTOVINA_BLAGAJNA", SqlDbType.Decimal, 10, DBNull.Value)

            ' Dates pass through the app-to-database converter before being sent as DateTime. The
            ' shift block below adds time-of-day limits on top of this range.
            objDB_API.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            objDB_API.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))

            ' Shift limits are sent only when a shift name is given. In VB a Nothing string also
            ' compares equal to "", so it skips this block too.
            If Smjena_Naziv <> "" Then
                ' Shift times are reduced to minutes after midnight and the date part is dropped,
                ' so 08:30 gives 8*60+30 = 510.
                Dim SHIFT_min_start As Integer = (Smjena_DateStart.Hour * 60) + Smjena_DateStart.Minute
                Dim SHIFT_min_end As Integer = (Smjena_DateEnd.Hour * 60) + Smjena_DateEnd.Minute
                Dim SHIFT_Min_Start_FINAL As Integer
                Dim SHIFT_Min_End_FINAL As Integer
                ' A shift within one day keeps its start and ends one minute early, so 08:00 to
                ' 16:00 gives 480 and 959. A shift that crosses midnight, or has equal ends, takes
                ' the else branch instead: 22:00 to 06:00 gives 1319 and 360.
                If SHIFT_min_start < SHIFT_min_end Then
                    SHIFT_Min_Start_FINAL = SHIFT_min_start
                    SHIFT_Min_End_FINAL = SHIFT_min_end - 1
                Else
                    SHIFT_Min_Start_FINAL = SHIFT_min_start - 1
                    SHIFT_Min_End_FINAL = SHIFT_min_end
                End If
                ' @use_shift is added only in this branch, so without a shift name the parameter
                ' is never sent.
                objDB_API.AddParameter("@use_shift", SqlDbType.Bit, 1, True)
                objDB_API.AddParameter("@shift_min_start", SqlDbType.Int, 12, SHIFT_Min_Start_FINAL)
                objDB_API.AddParameter("@shift_min_end", SqlDbType.Int, 12, SHIFT_Min_End_FINAL)
            End If
            ' FillDataSet runs the command. After it returns, both the result tables and the
            ' output parameter values are available to read.
            objDB_API.FillDataSet(ds, "FinPeriodDetaljno")
            '------------------------------------------------------------------ 

            Dim objIzvj_actual_RET As New cls_izvj_Fin_KASE_PLACANJA
            objIzvj_actual_RET.enum_PeriodType = inEnumPeriod
            ' A daily report keeps only DateStart as its single day, while the other period types
            ' keep both ends of the range.
            If inEnumPeriod <> Enum_Period_Type.DNEVNO Then
                objIzvj_actual_RET.SelectedDay_Start = DateStart
                objIzvj_actual_RET.SelectedDay_End = DateEnd
            Else
                objIzvj_actual_RET.SelectedDay = DateStart
            End If
            ' Shift values are copied as given, even when no shift name was supplied and nothing
            ' was sent to the database for them.
            objIzvj_actual_RET.Smjena_Naziv = Smjena_Naziv
            objIzvj_actual_RET.Smjena_DateStart = Smjena_DateStart
            objIzvj_actual_RET.Smjena_DateEnd = Smjena_DateEnd

            ' Cash values are taken only for the daily period, and a DBNull output becomes 0.0, so
            ' a day with no deposit shows zero.
            If inEnumPeriod = Enum_Period_Type.DNEVNO Then
                If objDB_API.Command.Parameters("@RET_DNEVNI_POLOG").Value IsNot DBNull.Value Then
                    objIzvj_actual_RET.DnevniPolog = CDbl(objDB_API.Command.Parameters("@RET_DNEVNI_POLOG").Value)
                Else
                    objIzvj_actual_RET.DnevniPolog = 0.0
                End If
                If objDB_API.Command.Parameters("@RET_GOTOVINA_BLAGAJNA").Value IsNot DBNull.Value Then
                    objIzvj_actual_RET.UkupnoUKasi = CDbl(objDB_API.Command.Parameters("@RET_GOTOVINA_BLAGAJNA").Value)
                Else
                    objIzvj_actual_RET.UkupnoUKasi = 0.0
                End If

            End If


            ' Result sets are taken by position. Tables 0 and 1 are turnover and tax recap per
            ' till, 2 and 3 are the payment main and detail rows, and 4 is the overall tax recap.
            objIzvj_actual_RET.Promet_PO_KASAMA_RAW_DTable = ds.Tables(0)
            objIzvj_actual_RET.RekapitulacijaPoreza_RAW_PO_KASAMA_DTable = ds.Tables(1)
            objIzvj_actual_RET.RekapitulacijaPoreza_RAW_DTable = ds.Tables(4)
            objIzvj_actual_RET.Promet_PO_KASAMA_PLACANJIMA_MAIN_RAW_DTable = ds.Tables(2)
            objIzvj_actual_RET.Promet_PO_KASAMA_PLACANJIMA_DETAILS_RAW_DTable = ds.Tables(3)

            ' Receipt count and the first and last receipt come from the first row of table 5. If
            ' that table has no rows, Rows(0) throws and the catch below rethrows.
            objIzvj_actual_RET.UkupanBrojRacuna = mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(5).Rows(0)("BrojRacuna"))
            objIzvj_actual_RET.PocetniRacun = mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(5).Rows(0)("PocetniRacun"))
            objIzvj_actual_RET.PocetniRacunFull = mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(5).Rows(0)("PocetniRacunFull"))
            objIzvj_actual_RET.ZavrsniRacun = mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(5).Rows(0)("ZavrsniRacun"))
            objIzvj_actual_RET.ZavrsniRacunFull = mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(5).Rows(0)("ZavrsniRacunFull"))


            If inEnumPeriod = Enum_Period_Type.DNEVNO Then
                If objDB_API.Command.Parameters("@RET_DNEVNI_POLOG").Value IsNot DBNull.Value Then
                    objIzvj_actual_RET.DnevniPolog = CDbl(objDB_API.Command.Parameters("@RET_DNEVNI_POLOG").Value)
                Else
                    objIzvj_actual_RET.DnevniPolog = 0.0
                End If
                If objDB_API.Command.Parameters("@RET_GOTOVINA_BLAGAJNA").Value IsNot DBNull.Value Then
                    objIzvj_actual_RET.UkupnoUKasi = CDbl(objDB_API.Command.Parameters("@RET_GOTOVINA_BLAGAJNA").Value)
                Else
                    objIzvj_actual_RET.UkupnoUKasi = 0.0
                End If

            End If
            '------------------------------------------------------------------

            objIzvj_actual_RET.Fill_ALL()

            objDB_API.Dispose()
            Return objIzvj_actual_RET

        Catch ex As Exception
            ' The rethrown Exception carries the original message and the original's
            ' InnerException, not the caught exception itself. Its exception type and stack trace
            ' therefore do not reach the caller.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


#End Region

#Region "Izvjesca -FINANCIJSKO PO KATEGORIJAMA PICA -PREZENTACIJA NA POTROSNJU"

    ''' <summary>
    ''' Returns the drink-category report with consumption tax. It takes no shift and reads none of
    ''' the output values.
    ''' </summary>
    Public Function DBase_Izvjesca_Get_FINANCIJSKO_PO_KATEGORIJAMA_PICA(ByVal DateStart As Date, ByVal DateEnd As Date, _
                                                                 ByVal inEnumPeriod As Enum_Period_Type) As cls_izvj_Fin_PREZ_NA_POTROSNJU

        Try

            Dim objDB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim ds As New DataSet
            Dim dnevni_polog As Double = 0
            Dim gotovina_blagajna As Double = 0

            objDB_API.SQL = "Izvjesca_Get_FINANCIJSKO"
            objDB_API.Command = Nothing
            objDB_API.InitializeCommand()
            objDB_API.Command.CommandTimeout = DB_timeout
            Select Case inEnumPeriod
                Case Enum_Period_Type.DNEVNO
                    objDB_API.AddParameter("@is_period_dnevni", SqlDbType.Bit, 1, False)
                Case Enum_Period_Type.PERIOD
                    objDB_API.AddParameter("@is_period_nadnevak", SqlDbType.Bit, 1, False)
                Case Enum_Period_Type.VRIJEME
                    objDB_API.AddParameter("@is_period_vrijeme", SqlDbType.Bit, 1, False)
            End Select
            'GRUPE KRITERIJA-------------------------------------
            objDB_API.AddParameter("@use_po_konobarima", SqlDbType.Bit, 1, False)
            objDB_API.AddParameter("@use_po_grupama_artikala", SqlDbType.Bit, 1, False)
            objDB_API.AddParameter("@use_po_kategorijama_artikala", SqlDbType.Bit, 1, False)
            ' Grouping by drink category is the one True flag, which gives the three tables read
            ' below at indices 0, 1 and 2.
            objDB_API.AddParameter("@use_po_kategorijama_pica", SqlDbType.Bit, 1, True)
            objDB_API.AddParameter("@use_po_kasama", SqlDbType.Bit, 1, False)
            objDB_API.AddParameter("@use_po_vrstama_placanja", SqlDbType.Bit, 1, False)
            objDB_API.AddParameter_Output("@RET_DNEVNI_POLOG", SqlDbType.Decimal, 10, DBNull.Value)
            objDB_API.AddParameter_Output("@RET_GOTOVINA_BLAGAJNA", SqlDbType.Decimal, 10, DBNull.Value)

            objDB_API.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            objDB_API.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))

            objDB_API.FillDataSet(ds, "FinPeriodDetaljno")
            '------------------------------------------------------------------ 

            Dim objIzvj_actual_RET As New cls_izvj_Fin_PREZ_NA_POTROSNJU
            objIzvj_actual_RET.enum_PeriodType = inEnumPeriod
            ' Table 0 holds the consumption-tax rows, table 1 the tax recap for consumption tax,
            ' and table 2 the general tax recap.
            objIzvj_actual_RET.Porez_Na_Potrosnju_DTable = ds.Tables(0)
            objIzvj_actual_RET.RekapitulacijaPoreza_PorezNaPotrosnju_DTable = ds.Tables(1)
            objIzvj_actual_RET.RekapitulacijaPoreza_DTable = ds.Tables(2)

            'AddColumn and calculate
            objIzvj_actual_RET.RekapitulacijaPoreza_PorezNaPotrosnju_DTable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
            ' OSNOVICA must exist on both recap tables before the loops below write to it.
            ' Otherwise the row indexer fails on an unknown column.
            objIzvj_actual_RET.RekapitulacijaPoreza_DTable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))

            Dim rekapitulacija_count As Integer

            Dim _total As Double
            Dim _PDV As Double
            Dim _PNP As Double

            rekapitulacija_count = objIzvj_actual_RET.RekapitulacijaPoreza_PorezNaPotrosnju_DTable.Rows.Count
            ' The base is derived per row as TOTAL minus PDV minus PNP, so 125, 20 and 3 give 102.
            For i = 0 To rekapitulacija_count - 1
                _total = mod_convert_data_DB_To_APP_Get_DOUBLE(objIzvj_actual_RET.RekapitulacijaPoreza_PorezNaPotrosnju_DTable.Rows(i)("TOTAL"))
                _PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(objIzvj_actual_RET.RekapitulacijaPoreza_PorezNaPotrosnju_DTable.Rows(i)("PDV"))
                _PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(objIzvj_actual_RET.RekapitulacijaPoreza_PorezNaPotrosnju_DTable.Rows(i)("PNP"))
                objIzvj_actual_RET.RekapitulacijaPoreza_PorezNaPotrosnju_DTable.Rows(i)("OSNOVICA") = _total - _PDV - _PNP
            Next

            ' The same derivation is applied to the general recap table.
            rekapitulacija_count = objIzvj_actual_RET.RekapitulacijaPoreza_DTable.Rows.Count
            For i = 0 To rekapitulacija_count - 1
                _total = mod_convert_data_DB_To_APP_Get_DOUBLE(objIzvj_actual_RET.RekapitulacijaPoreza_DTable.Rows(i)("TOTAL"))
                _PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(objIzvj_actual_RET.RekapitulacijaPoreza_DTable.Rows(i)("PDV"))
                _PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(objIzvj_actual_RET.RekapitulacijaPoreza_DTable.Rows(i)("PNP"))
                objIzvj_actual_RET.RekapitulacijaPoreza_DTable.Rows(i)("OSNOVICA") = _total - _PDV - _PNP
            Next

            ' Report totals are summed from the general recap only and added onto whatever values
            ' the new report object already holds. The consumption-tax recap does not feed them.
            rekapitulacija_count = objIzvj_actual_RET.RekapitulacijaPoreza_DTable.Rows.Count
            For i = 0 To rekapitulacija_count - 1
                objIzvj_actual_RET.tot_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(objIzvj_actual_RET.RekapitulacijaPoreza_DTable.Rows(i)("OSNOVICA"))
                objIzvj_actual_RET.tot_TOTAL += mod_convert_data_DB_To_APP_Get_DOUBLE(objIzvj_actual_RET.RekapitulacijaPoreza_DTable.Rows(i)("TOTAL"))
                objIzvj_actual_RET.tot_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(objIzvj_actual_RET.RekapitulacijaPoreza_DTable.Rows(i)("PDV"))
                objIzvj_actual_RET.tot_PNP += mod_convert_data_DB_To_APP_Get_DOUBLE(objIzvj_actual_RET.RekapitulacijaPoreza_DTable.Rows(i)("PNP"))
            Next

            If inEnumPeriod <> Enum_Period_Type.DNEVNO Then
                objIzvj_actual_RET.SelectedDay_Start = DateStart
                objIzvj_actual_RET.SelectedDay_End = DateEnd
            Else
                objIzvj_actual_RET.SelectedDay = DateStart
            End If

            ' The report's own calculation methods run only after both OSNOVICA columns, the tot_
            ' sums and the selected dates exist.
            objIzvj_actual_RET.AddAndCalculate_PorezColumns()
            objIzvj_actual_RET.Calculate_TotalValues()
            objIzvj_actual_RET.Fill_Public_PNP_Postotak()

            objIzvj_actual_RET.Fill_RekapitulacijaPoreza_Ukupno()

            objDB_API.Dispose()
            Return objIzvj_actual_RET

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function



#End Region

#Region "Izvjesca -FINANCIJSKO PO KONOBARIMA"

    ''' <summary>
    ''' Returns the by-waiter report: turnover per waiter, a tax recap with a derived base and
    ''' totals, the receipt range, and, for a daily period, the two cash values.
    ''' </summary>
    Public Function DBase_Izvjesca_Get_FINANCIJSKO_PO_KONOBARIMA(ByVal DateStart As Date, ByVal DateEnd As Date, _
                                                                  ByVal inEnumPeriod As Enum_Period_Type) As cls_izvj_Fin_KONOBARI

        Try

            Dim objDB_API As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim ds As New DataSet
            Dim dnevni_polog As Double = 0
            Dim gotovina_blagajna As Double = 0

            objDB_API.SQL = "Izvjesca_Get_FINANCIJSKO"
            objDB_API.Command = Nothing
            objDB_API.InitializeCommand()
            objDB_API.Command.CommandTimeout = DB_timeout
            Select Case inEnumPeriod
                Case Enum_Period_Type.DNEVNO
                    objDB_API.AddParameter("@is_period_dnevni", SqlDbType.Bit, 1, False)
                Case Enum_Period_Type.PERIOD
                    objDB_API.AddParameter("@is_period_nadnevak", SqlDbType.Bit, 1, False)
                Case Enum_Period_Type.VRIJEME
                    objDB_API.AddParameter("@is_period_vrijeme", SqlDbType.Bit, 1, False)
            End Select
            'GRUPE KRITERIJA-------------------------------------
            objDB_API.AddParameter("@use_po_konobarima", SqlDbType.Bit, 1, True)
            objDB_API.AddParameter("@use_po_grupama_artikala", SqlDbType.Bit, 1, False)
            objDB_API.AddParameter("@use_po_kategorijama_artikala", SqlDbType.Bit, 1, False)
            objDB_API.AddParameter("@use_po_kategorijama_pica", SqlDbType.Bit, 1, False)
            objDB_API.AddParameter("@use_po_kasama", SqlDbType.Bit, 1, False)
            objDB_API.AddParameter("@use_po_vrstama_placanja", SqlDbType.Bit, 1, False)
            objDB_API.AddParameter_Output("@RET_DNEVNI_POLOG", SqlDbType.Decimal, 10, DBNull.Value)
            objDB_API.AddParameter_Output("@RET_GOTOVINA_BLAGAJNA", SqlDbType.Decimal, 10, DBNull.Value)

            objDB_API.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            objDB_API.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))

            objDB_API.FillDataSet(ds, "FinPeriodDetaljno")
            '------------------------------------------------------------------ 

            Dim objIzvj_actual_RET As New cls_izvj_Fin_KONOBARI
            objIzvj_actual_RET.enum_PeriodType = inEnumPeriod
            ' With waiter grouping on, turnover per waiter is table 0, the tax recap is table 3
            ' and the receipt summary is table 4, a different layout from the till report.
            objIzvj_actual_RET.Promet_PO_KONOBARIMA_DTable = ds.Tables(0)
            objIzvj_actual_RET.RekapitulacijaPoreza_DTable = ds.Tables(3)

            'AddColumn and calculate

            objIzvj_actual_RET.RekapitulacijaPoreza_DTable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))


            Dim rekapitulacija_count As Integer

            Dim _total As Double
            Dim _PDV As Double
            Dim _PNP As Double

            ' Each recap row gets OSNOVICA as TOTAL minus PDV minus PNP, written into the column
            ' added just above, so 50, 8 and 0 give 42.
            rekapitulacija_count = objIzvj_actual_RET.RekapitulacijaPoreza_DTable.Rows.Count
            For i = 0 To rekapitulacija_count - 1
                _total = mod_convert_data_DB_To_APP_Get_DOUBLE(objIzvj_actual_RET.RekapitulacijaPoreza_DTable.Rows(i)("TOTAL"))
                _PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(objIzvj_actual_RET.RekapitulacijaPoreza_DTable.Rows(i)("PDV"))
                _PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(objIzvj_actual_RET.RekapitulacijaPoreza_DTable.Rows(i)("PNP"))
                objIzvj_actual_RET.RekapitulacijaPoreza_DTable.Rows(i)("OSNOVICA") = _total - _PDV - _PNP
            Next


            ' Totals sum the recap rows, including the OSNOVICA values just derived, so this loop
            ' must follow the one above.
            rekapitulacija_count = objIzvj_actual_RET.RekapitulacijaPoreza_DTable.Rows.Count
            For i = 0 To rekapitulacija_count - 1
                objIzvj_actual_RET.tot_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(objIzvj_actual_RET.RekapitulacijaPoreza_DTable.Rows(i)("OSNOVICA"))
                objIzvj_actual_RET.tot_TOTAL += mod_convert_data_DB_To_APP_Get_DOUBLE(objIzvj_actual_RET.RekapitulacijaPoreza_DTable.Rows(i)("TOTAL"))
                objIzvj_actual_RET.tot_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(objIzvj_actual_RET.RekapitulacijaPoreza_DTable.Rows(i)("PDV"))
                objIzvj_actual_RET.tot_PNP += mod_convert_data_DB_To_APP_Get_DOUBLE(objIzvj_actual_RET.RekapitulacijaPoreza_DTable.Rows(i)("PNP"))
            Next

            If inEnumPeriod <> Enum_Period_Type.DNEVNO Then
                objIzvj_actual_RET.SelectedDay_Start = DateStart
                objIzvj_actual_RET.SelectedDay_End = DateEnd
            Else
                objIzvj_actual_RET.SelectedDay = DateStart
            End If

            ' Row 0 of table 4 must exist. An empty receipt summary throws here and the catch
            ' rethrows it.
            objIzvj_actual_RET.UkupanBrojRacuna = mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(4).Rows(0)("BrojRacuna"))
            objIzvj_actual_RET.PocetniRacun = mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(4).Rows(0)("PocetniRacun"))
            objIzvj_actual_RET.PocetniRacunFull = mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(4).Rows(0)("PocetniRacunFull"))
            objIzvj_actual_RET.ZavrsniRacun = mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(4).Rows(0)("ZavrsniRacun"))
            objIzvj_actual_RET.ZavrsniRacunFull = mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(4).Rows(0)("ZavrsniRacunFull"))

            ' Output cash values are read only for a daily report, with DBNull mapped to 0.0.
            If inEnumPeriod = Enum_Period_Type.DNEVNO Then
                If objDB_API.Command.Parameters("@RET_DNEVNI_POLOG").Value IsNot DBNull.Value Then
                    objIzvj_actual_RET.DnevniPolog = CDbl(objDB_API.Command.Parameters("@RET_DNEVNI_POLOG").Value)
                Else
                    objIzvj_actual_RET.DnevniPolog = 0.0
                End If
                If objDB_API.Command.Parameters("@RET_GOTOVINA_BLAGAJNA").Value IsNot DBNull.Value Then
                    objIzvj_actual_RET.UkupnoUKasi = CDbl(objDB_API.Command.Parameters("@RET_GOTOVINA_BLAGAJNA").Value)
                Else
                    objIzvj_actual_RET.UkupnoUKasi = 0.0
                End If
            End If

            ' The tax summary is built last, once the recap table and totals are complete.
            objIzvj_actual_RET.Fill_RekapitulacijaPoreza_Ukupno()

            objDB_API.Dispose()
            Return objIzvj_actual_RET

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

#End Region


End Class
