' Builds three sales reports from a single SQL Server stored procedure,
' "Izvjesca_Get_FINANCIJSKO", which each function calls with a different grouping flag switched
' on. Every function follows the same path: it sets up a fresh command, adds a flag for the period
' kind, the grouping bits, two output parameters, the date range and an optional shift window in
' minutes. It then fills a DataSet and hands the result tables, by position, to a report object.
' The first two functions go through identical steps and differ only in the report class they
' return. The third groups by waiter and passes its tables on with less local work.
Imports Newtonsoft.Json

Partial Public Class cls_db_DATABASE
    'API SETINGS

    Public Function DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(ByVal DateStart As Date,
                                                                       ByVal DateEnd As Date,
                                                                       ByVal Smjena_Naziv As String,
                                                                       ByVal Smjena_DateStart As Date,
                                                                       ByVal Smjena_DateEnd As Date,
                                                                       ByVal inEnumPeriod As Enum_Period_Type) As cls_izvj_Fin_VRSTE_PLACANJA
        ' Returns a payment-type report. Result tables 0 to 3 become the report's tables, and a
        ' net OSNOVICA column (TOTAL minus PDV minus PNP) is added to both tax tables. The rows of
        ' table 3 are summed into the report's tot_ fields, and the bill range is read from row 0
        ' of table 4. For a daily report, the output parameters fill in DnevniPolog and
        ' UkupnoUKasi. The report's own fill methods run at two fixed points: once before the
        ' OSNOVICA column exists and once after all the fields are set.
        Try
            ' Each call builds its own API object on the shared connection string, so no command
            ' or parameter state carries over between calls.
            Dim dbAPI_Local = New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
            Dim DS As New DataSet
            Dim Temp_Total_Upload As Double = 0
            Dim Temp_Total_Download As Double = 0

            ' All three functions call this same procedure; only the bit flags below decide which
            ' breakdowns it returns.
            dbAPI_Local.SQL = "Izvjesca_Get_FINANCIJSKO"

            ' The command is cleared before InitializeCommand, so every parameter below lands on a
            ' fresh command and none is left over from earlier use.
            dbAPI_Local.Command = Nothing
            dbAPI_Local.InitializeCommand()
            dbAPI_Local.Command.CommandTimeout = Me.DB_timeout

            ' Only the parameter named for the chosen period kind is sent, and with the value
            ' False like the grouping bits. The other two names are not sent at all. If
            ' inEnumPeriod matches none of the three cases, no period parameter is added.
            Select Case inEnumPeriod
                Case Enum_Period_Type.DNEVNO : dbAPI_Local.AddParameter("@is_period_dnevni", SqlDbType.Bit, 1, False)
                Case Enum_Period_Type.PERIOD : dbAPI_Local.AddParameter("@is_period_nadnevak", SqlDbType.Bit, 1, False)
                Case Enum_Period_Type.VRIJEME : dbAPI_Local.AddParameter("@is_period_vrijeme", SqlDbType.Bit, 1, False)
            End Select
            ' Six grouping bits are always sent. Here only @use_po_vrstama_placanja is True, which
            ' is what makes the result tables match the payment-type layout read further down.
            dbAPI_Local.AddParameter("@use_po_konobarima", SqlDbType.Bit, 1, False)
            dbAPI_Local.AddParameter("@use_po_grupama_artikala", SqlDbType.Bit, 1, False)
            dbAPI_Local.AddParameter("@use_po_kategorijama_artikala", SqlDbType.Bit, 1, False)
            dbAPI_Local.AddParameter("@use_po_kategorijama_pica", SqlDbType.Bit, 1, False)
            dbAPI_Local.AddParameter("@use_po_kasama", SqlDbType.Bit, 1, False)
            dbAPI_Local.AddParameter("@use_po_vrstama_placanja", SqlDbType.Bit, 1, True)

            ' These output parameters start as DBNull. Their values can only be read after
            ' FillDataSet has run the command, and only the daily branch near the end of this
            ' function reads them.
            dbAPI_Local.AddParameter_Output("@RET_DNEVNI_POLOG", SqlDbType.Decimal, 10, DBNull.Value)
            dbAPI_Local.AddParameter_Output("@RET_GOTOVINA_BLAGAJNA", SqlDbType.Decimal, 10, DBNull.Value)

            ' Both range ends pass through the app-to-DB date converter before they are bound as
            ' DateTime values.
            dbAPI_Local.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            dbAPI_Local.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(DateEnd))

            Dim SmjenaMinDateStartX As Integer
            Dim SmjenaMinDateEndX As Integer
            Dim SmjenaMinStart As Integer
            Dim SmjenaMinEnd As Integer
            ' The shift parameters are sent only when a shift name is given. In Visual Basic a
            ' Nothing string compares equal to "", so a null name also skips them and @use_shift
            ' is never sent.
            If Smjena_Naziv <> "" Then
                ' Only hour and minute count, turned into minutes since midnight; the date part
                ' and the seconds of both shift values are ignored. For example, 22:30 gives
                ' 60*22+30 = 1350.
                SmjenaMinDateStartX = 60 * Smjena_DateStart.Hour + Smjena_DateStart.Minute
                SmjenaMinDateEndX = 60 * Smjena_DateEnd.Hour + Smjena_DateEnd.Minute

                ' For a shift inside one day, the end is pulled back by one minute: 08:00 to 16:00
                ' gives 480 and 959. Otherwise (an overnight shift, or equal times) the start is
                ' pulled back one minute instead: 22:00 to 06:00 gives 1319 and 360, and 06:00 to
                ' 06:00 gives 359 and 360.
                If SmjenaMinDateStartX < SmjenaMinDateEndX Then
                    SmjenaMinStart = SmjenaMinDateStartX
                    SmjenaMinEnd = SmjenaMinDateEndX - 1
                Else
                    SmjenaMinStart = SmjenaMinDateStartX - 1
                    SmjenaMinEnd = SmjenaMinDateEndX
                End If

                ' The minute bounds are bound as Int values. They are only meaningful together
                ' with @use_shift set to True.
                dbAPI_Local.AddParameter("@use_shift", SqlDbType.Bit, 1, True)
                dbAPI_Local.AddParameter("@shift_min_start", SqlDbType.Int, 12, SmjenaMinStart)
                dbAPI_Local.AddParameter("@shift_min_end", SqlDbType.Int, 12, SmjenaMinEnd)
            End If

            ' Runs the procedure and loads its result sets. The code below reads tables 0 to 4 by
            ' index, so the procedure must return at least five, and table 4 must have at least
            ' one row; otherwise the indexers throw and the catch block is reached.
            dbAPI_Local.FillDataSet(DS, "FinPeriodDetaljno")

            'enumSorceType 1 = PROMET PO NACINU PLACANJA / MAIN
            'enumSorceType 2 = PROMET PO NACINU PLACANJA / DETAILS
            'enumSorceType 3 = PROMET PO NACINU PLACANJA / REKAPITULACIJA POREZA

            Dim NewIzvjFin As New cls_izvj_Fin_VRSTE_PLACANJA
            ' The period kind and shift details are copied onto the report as given. The shift
            ' times keep their full date values, not the minute numbers sent to the database.
            NewIzvjFin.enum_PeriodType = inEnumPeriod
            NewIzvjFin.Smjena_Naziv = Smjena_Naziv
            NewIzvjFin.Smjena_DateStart = Smjena_DateStart
            NewIzvjFin.Smjena_DateEnd = Smjena_DateEnd
            ' The four tables are assigned by reference from the DataSet, so the OSNOVICA columns
            ' added below change the very tables the report holds.
            NewIzvjFin.Promet_PO_NACINU_PLACANJA_MAIN_DTable = DS.Tables(0)
            NewIzvjFin.Promet_PO_NACINU_PLACANJA_DETAILS_DTable = DS.Tables(1)
            NewIzvjFin.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable = DS.Tables(2)
            NewIzvjFin.RekapitulacijaPoreza_DTable = DS.Tables(3)
            ' Both SYS fill methods run before the OSNOVICA column is added, so they see only the
            ' columns the procedure returned.
            NewIzvjFin.Fill_DataTable_PoNacinuPlacanja_SYS()
            NewIzvjFin.Fill_DataTable_RekapitulacijaPoreza_PoVrstamaPlacanja_TOTAL_SYS()

            ' If the procedure ever returns its own OSNOVICA column, Columns.Add throws
            ' DuplicateNameException and the whole report fails.
            NewIzvjFin.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
            NewIzvjFin.RekapitulacijaPoreza_DTable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))

            Dim RecCOUNT As Integer
            RecCOUNT = NewIzvjFin.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows.Count
            Dim iX As Integer
            Dim KeyTOTAL As Double
            Dim KeyPDV As Double
            Dim KeyPNP As Double

            ' Net base per row in the per-payment-type tax table. For example, TOTAL 125, PDV 20
            ' and PNP 5 give OSNOVICA 100. Each value goes through the DB-to-app double converter
            ' before the subtraction.
            For iX = 0 To RecCOUNT - 1
                KeyTOTAL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(NewIzvjFin.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(iX).Item("TOTAL"))
                KeyPDV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(NewIzvjFin.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(iX).Item("PDV"))
                KeyPNP = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(NewIzvjFin.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(iX).Item("PNP"))
                NewIzvjFin.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(iX).Item("OSNOVICA") = KeyTOTAL - KeyPDV - KeyPNP
            Next iX

            ' The same net-base rule is then applied to the overall tax table (table 3).
            RecCOUNT = NewIzvjFin.RekapitulacijaPoreza_DTable.Rows.Count

            For iX = 0 To RecCOUNT - 1
                KeyTOTAL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(NewIzvjFin.RekapitulacijaPoreza_DTable.Rows(iX).Item("TOTAL"))
                KeyPDV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(NewIzvjFin.RekapitulacijaPoreza_DTable.Rows(iX).Item("PDV"))
                KeyPNP = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(NewIzvjFin.RekapitulacijaPoreza_DTable.Rows(iX).Item("PNP"))
                NewIzvjFin.RekapitulacijaPoreza_DTable.Rows(iX).Item("OSNOVICA") = KeyTOTAL - KeyPDV - KeyPNP
            Next iX

            RecCOUNT = NewIzvjFin.RekapitulacijaPoreza_DTable.Rows.Count

            ' The report totals come only from table 3, not from the per-payment-type table, so
            ' each tax row is counted once. The fields use +=, so they add on to whatever the new
            ' object starts with.
            For iX = 0 To RecCOUNT - 1
                NewIzvjFin.tot_OSNOVICA += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(NewIzvjFin.RekapitulacijaPoreza_DTable.Rows(iX).Item("OSNOVICA"))
                NewIzvjFin.tot_TOTAL += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(NewIzvjFin.RekapitulacijaPoreza_DTable.Rows(iX).Item("TOTAL"))
                NewIzvjFin.tot_PDV += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(NewIzvjFin.RekapitulacijaPoreza_DTable.Rows(iX).Item("PDV"))
                NewIzvjFin.tot_PNP += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(NewIzvjFin.RekapitulacijaPoreza_DTable.Rows(iX).Item("PNP"))
            Next iX

            ' A daily report keeps only DateStart as its day; every other period kind keeps both
            ' ends.
            If inEnumPeriod <> Enum_Period_Type.DNEVNO Then
                NewIzvjFin.SelectedDay_Start = DateStart
                NewIzvjFin.SelectedDay_End = DateEnd
            Else
                NewIzvjFin.SelectedDay = DateStart
            End If

            ' Bill count and first and last bill (as numbers and as full text) come from the first
            ' row of table 4; any further rows are ignored.
            NewIzvjFin.UkupanBrojRacuna = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(4).Rows(0).Item("BrojRacuna"))
            NewIzvjFin.PocetniRacun = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(4).Rows(0).Item("PocetniRacun"))
            NewIzvjFin.PocetniRacunFull = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(4).Rows(0).Item("PocetniRacunFull"))
            NewIzvjFin.ZavrsniRacun = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(4).Rows(0).Item("ZavrsniRacun"))
            NewIzvjFin.ZavrsniRacunFull = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(4).Rows(0).Item("ZavrsniRacunFull"))

            ' The cash figures are filled in only for daily reports. A DBNull output becomes 0;
            ' otherwise CDbl converts the returned decimal.
            If inEnumPeriod = Enum_Period_Type.DNEVNO Then
                If dbAPI_Local.Command.Parameters("@RET_DNEVNI_POLOG").Value IsNot DBNull.Value Then
                    NewIzvjFin.DnevniPolog = CDbl(dbAPI_Local.Command.Parameters("@RET_DNEVNI_POLOG").Value)
                Else
                    NewIzvjFin.DnevniPolog = 0
                End If
                If dbAPI_Local.Command.Parameters("@RET_GOTOVINA_BLAGAJNA").Value IsNot DBNull.Value Then
                    NewIzvjFin.UkupnoUKasi = CDbl(dbAPI_Local.Command.Parameters("@RET_GOTOVINA_BLAGAJNA").Value)
                Else
                    NewIzvjFin.UkupnoUKasi = 0
                End If
            End If

            ' These two fill methods run last, after the OSNOVICA columns, the totals, the bill
            ' range and the cash figures are all set.
            NewIzvjFin.Fill_DataSet_Rekapitulacija_PoSvakomNacinuPlacanja()
            NewIzvjFin.Fill_RekapitulacijaPoreza_Ukupno()

            ' The API object is disposed here, on the success path, before the finished report is
            ' returned.
            dbAPI_Local.Dispose()
            Return NewIzvjFin

        Catch ex As Exception
            ' When any step throws, control jumps here past the Dispose call. The new exception
            ' keeps the original message and the original's InnerException, but not the original
            ' exception object, its type or its stack trace.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA_POREZIMA(ByVal DateStart As Date,
                                                                               ByVal DateEnd As Date,
                                                                               ByVal Smjena_Naziv As String,
                                                                               ByVal Smjena_DateStart As Date,
                                                                               ByVal Smjena_DateEnd As Date,
                                                                               ByVal inEnumPeriod As Enum_Period_Type) As cls_izvj_Fin_VRSTE_PLACANJA_POREZI
        ' Builds the tax-focused variant of the payment-type report. The call, the flags, the
        ' shift window, the table indices and the OSNOVICA and total steps are the same as in the
        ' function above; only the report class returned differs, so the same five-table layout is
        ' required.
        Try
            Dim dbAPI_Local = New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
            Dim DS As New DataSet
            Dim Temp_Total_Upload As Double = 0
            Dim Temp_Total_Download As Double = 0

            ' The same procedure is called, with the same parameter set as the payment-type
            ' report.
            dbAPI_Local.SQL = "Izvjesca_Get_FINANCIJSKO"

            dbAPI_Local.Command = Nothing
            dbAPI_Local.InitializeCommand()
            dbAPI_Local.Command.CommandTimeout = Me.DB_timeout

            ' As above, at most one period parameter is sent, chosen by inEnumPeriod, and its
            ' value is False.
            Select Case inEnumPeriod
                Case Enum_Period_Type.DNEVNO : dbAPI_Local.AddParameter("@is_period_dnevni", SqlDbType.Bit, 1, False)
                Case Enum_Period_Type.PERIOD : dbAPI_Local.AddParameter("@is_period_nadnevak", SqlDbType.Bit, 1, False)
                Case Enum_Period_Type.VRIJEME : dbAPI_Local.AddParameter("@is_period_vrijeme", SqlDbType.Bit, 1, False)
            End Select
            dbAPI_Local.AddParameter("@use_po_konobarima", SqlDbType.Bit, 1, False)
            dbAPI_Local.AddParameter("@use_po_grupama_artikala", SqlDbType.Bit, 1, False)
            dbAPI_Local.AddParameter("@use_po_kategorijama_artikala", SqlDbType.Bit, 1, False)
            dbAPI_Local.AddParameter("@use_po_kategorijama_pica", SqlDbType.Bit, 1, False)
            dbAPI_Local.AddParameter("@use_po_kasama", SqlDbType.Bit, 1, False)
            dbAPI_Local.AddParameter("@use_po_vrstama_placanja", SqlDbType.Bit, 1, True)

            dbAPI_Local.AddParameter_Output("@RET_DNEVNI_POLOG", SqlDbType.Decimal, 10, DBNull.Value)
            dbAPI_Local.AddParameter_Output("@RET_GOTOVINA_BLAGAJNA", SqlDbType.Decimal, 10, DBNull.Value)

            dbAPI_Local.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            dbAPI_Local.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(DateEnd))

            Dim SmjenaMinDateStartX As Integer
            Dim SmjenaMinDateEndX As Integer
            Dim SmjenaMinStart As Integer
            Dim SmjenaMinEnd As Integer
            ' Without a shift name, the minute variables stay at 0 and are never sent.
            If Smjena_Naziv <> "" Then
                SmjenaMinDateStartX = 60 * Smjena_DateStart.Hour + Smjena_DateStart.Minute
                SmjenaMinDateEndX = 60 * Smjena_DateEnd.Hour + Smjena_DateEnd.Minute

                ' The same one-minute trim as above: 00:00 to 23:59 gives 0 and 1438, and 23:00 to
                ' 01:00 gives 1379 and 60.
                If SmjenaMinDateStartX < SmjenaMinDateEndX Then
                    SmjenaMinStart = SmjenaMinDateStartX
                    SmjenaMinEnd = SmjenaMinDateEndX - 1
                Else
                    SmjenaMinStart = SmjenaMinDateStartX - 1
                    SmjenaMinEnd = SmjenaMinDateEndX
                End If

                dbAPI_Local.AddParameter("@use_shift", SqlDbType.Bit, 1, True)
                dbAPI_Local.AddParameter("@shift_min_start", SqlDbType.Int, 12, SmjenaMinStart)
                dbAPI_Local.AddParameter("@shift_min_end", SqlDbType.Int, 12, SmjenaMinEnd)
            End If

            ' Table order from the procedure: 0 main, 1 details, 2 tax by payment type, 3 tax
            ' overall, 4 bill summary.
            dbAPI_Local.FillDataSet(DS, "FinPeriodDetaljno")

            'enumSorceType 1 = PROMET PO NACINU PLACANJA / MAIN
            'enumSorceType 2 = PROMET PO NACINU PLACANJA / DETAILS
            'enumSorceType 3 = PROMET PO NACINU PLACANJA / REKAPITULACIJA POREZA

            Dim NewIzvjFin As New cls_izvj_Fin_VRSTE_PLACANJA_POREZI
            NewIzvjFin.enum_PeriodType = inEnumPeriod
            NewIzvjFin.Smjena_Naziv = Smjena_Naziv
            NewIzvjFin.Smjena_DateStart = Smjena_DateStart
            NewIzvjFin.Smjena_DateEnd = Smjena_DateEnd
            NewIzvjFin.Promet_PO_NACINU_PLACANJA_MAIN_DTable = DS.Tables(0)
            NewIzvjFin.Promet_PO_NACINU_PLACANJA_DETAILS_DTable = DS.Tables(1)
            NewIzvjFin.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable = DS.Tables(2)
            NewIzvjFin.RekapitulacijaPoreza_DTable = DS.Tables(3)
            NewIzvjFin.Fill_DataTable_PoNacinuPlacanja_SYS()
            NewIzvjFin.Fill_DataTable_RekapitulacijaPoreza_PoVrstamaPlacanja_TOTAL_SYS()

            ' OSNOVICA is added to both tax tables after the two SYS fill methods have run, in the
            ' same order as in the first function.
            NewIzvjFin.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
            NewIzvjFin.RekapitulacijaPoreza_DTable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))

            Dim RecCOUNT As Integer
            RecCOUNT = NewIzvjFin.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows.Count
            Dim iX As Integer
            Dim KeyTOTAL As Double
            Dim KeyPDV As Double
            Dim KeyPNP As Double

            For iX = 0 To RecCOUNT - 1
                KeyTOTAL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(NewIzvjFin.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(iX).Item("TOTAL"))
                KeyPDV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(NewIzvjFin.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(iX).Item("PDV"))
                KeyPNP = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(NewIzvjFin.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(iX).Item("PNP"))
                NewIzvjFin.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(iX).Item("OSNOVICA") = KeyTOTAL - KeyPDV - KeyPNP
            Next iX

            RecCOUNT = NewIzvjFin.RekapitulacijaPoreza_DTable.Rows.Count

            For iX = 0 To RecCOUNT - 1
                KeyTOTAL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(NewIzvjFin.RekapitulacijaPoreza_DTable.Rows(iX).Item("TOTAL"))
                KeyPDV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(NewIzvjFin.RekapitulacijaPoreza_DTable.Rows(iX).Item("PDV"))
                KeyPNP = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(NewIzvjFin.RekapitulacijaPoreza_DTable.Rows(iX).Item("PNP"))
                NewIzvjFin.RekapitulacijaPoreza_DTable.Rows(iX).Item("OSNOVICA") = KeyTOTAL - KeyPDV - KeyPNP
            Next iX

            RecCOUNT = NewIzvjFin.RekapitulacijaPoreza_DTable.Rows.Count

            ' Again only table 3 feeds the tot_ totals, so tot_OSNOVICA equals tot_TOTAL minus
            ' tot_PDV minus tot_PNP when no converted value is lost.
            For iX = 0 To RecCOUNT - 1
                NewIzvjFin.tot_OSNOVICA += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(NewIzvjFin.RekapitulacijaPoreza_DTable.Rows(iX).Item("OSNOVICA"))
                NewIzvjFin.tot_TOTAL += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(NewIzvjFin.RekapitulacijaPoreza_DTable.Rows(iX).Item("TOTAL"))
                NewIzvjFin.tot_PDV += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(NewIzvjFin.RekapitulacijaPoreza_DTable.Rows(iX).Item("PDV"))
                NewIzvjFin.tot_PNP += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(NewIzvjFin.RekapitulacijaPoreza_DTable.Rows(iX).Item("PNP"))
            Next iX

            If inEnumPeriod <> Enum_Period_Type.DNEVNO Then
                NewIzvjFin.SelectedDay_Start = DateStart
                NewIzvjFin.SelectedDay_End = DateEnd
            Else
                NewIzvjFin.SelectedDay = DateStart
            End If

            NewIzvjFin.UkupanBrojRacuna = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(4).Rows(0).Item("BrojRacuna"))
            NewIzvjFin.PocetniRacun = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(4).Rows(0).Item("PocetniRacun"))
            NewIzvjFin.PocetniRacunFull = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(4).Rows(0).Item("PocetniRacunFull"))
            NewIzvjFin.ZavrsniRacun = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(4).Rows(0).Item("ZavrsniRacun"))
            NewIzvjFin.ZavrsniRacunFull = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(4).Rows(0).Item("ZavrsniRacunFull"))

            ' The output parameters are read only for a daily report, with DBNull taken as 0.
            If inEnumPeriod = Enum_Period_Type.DNEVNO Then
                If dbAPI_Local.Command.Parameters("@RET_DNEVNI_POLOG").Value IsNot DBNull.Value Then
                    NewIzvjFin.DnevniPolog = CDbl(dbAPI_Local.Command.Parameters("@RET_DNEVNI_POLOG").Value)
                Else
                    NewIzvjFin.DnevniPolog = 0
                End If
                If dbAPI_Local.Command.Parameters("@RET_GOTOVINA_BLAGAJNA").Value IsNot DBNull.Value Then
                    NewIzvjFin.UkupnoUKasi = CDbl(dbAPI_Local.Command.Parameters("@RET_GOTOVINA_BLAGAJNA").Value)
                Else
                    NewIzvjFin.UkupnoUKasi = 0
                End If
            End If

            ' The final fill methods depend on the fields set above, so they must stay after them.
            NewIzvjFin.Fill_DataSet_Rekapitulacija_PoSvakomNacinuPlacanja()
            NewIzvjFin.Fill_RekapitulacijaPoreza_Ukupno()

            dbAPI_Local.Dispose()
            Return NewIzvjFin

        Catch ex As Exception
            ' The exception is rewrapped as a plain Exception, and the API object is not disposed
            ' on this path.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_Izvjesca_Get_FINANCIJSKO_PO_KONOBARIMA_PLACANJA(ByVal DateStart As Date,
                                                                          ByVal DateEnd As Date,
                                                                          ByVal Smjena_Naziv As String,
                                                                          ByVal Smjena_DateStart As Date,
                                                                          ByVal Smjena_DateEnd As Date,
                                                                          ByVal inEnumPeriod As Enum_Period_Type) As cls_izvj_Fin_KONOBARI_PLACANJA
        ' Returns a report grouped by waiter. The same procedure is called, with only
        ' @use_po_konobarima set to True, so the result tables come in a different order: a
        ' per-waiter table first, then the main, detail and tax tables, with the bill summary
        ' still at index 4. No OSNOVICA column or totals are worked out here. Fill_ALL gets the
        ' raw tables, and the first of them is re-sorted by waiter name.
        Try
            Dim dbAPI_Local = New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
            Dim DS As New DataSet
            Dim Temp_Total_Upload As Double = 0
            Dim Temp_Total_Download As Double = 0

            dbAPI_Local.SQL = "Izvjesca_Get_FINANCIJSKO"

            dbAPI_Local.Command = Nothing
            dbAPI_Local.InitializeCommand()
            dbAPI_Local.Command.CommandTimeout = Me.DB_timeout

            Select Case inEnumPeriod
                Case Enum_Period_Type.DNEVNO : dbAPI_Local.AddParameter("@is_period_dnevni", SqlDbType.Bit, 1, False)
                Case Enum_Period_Type.PERIOD : dbAPI_Local.AddParameter("@is_period_nadnevak", SqlDbType.Bit, 1, False)
                Case Enum_Period_Type.VRIJEME : dbAPI_Local.AddParameter("@is_period_vrijeme", SqlDbType.Bit, 1, False)
            End Select
            ' This flag, not the payment-type flag, is what makes the procedure return the
            ' per-waiter table at index 0.
            dbAPI_Local.AddParameter("@use_po_konobarima", SqlDbType.Bit, 1, True)
            dbAPI_Local.AddParameter("@use_po_grupama_artikala", SqlDbType.Bit, 1, False)
            dbAPI_Local.AddParameter("@use_po_kategorijama_artikala", SqlDbType.Bit, 1, False)
            dbAPI_Local.AddParameter("@use_po_kategorijama_pica", SqlDbType.Bit, 1, False)
            dbAPI_Local.AddParameter("@use_po_kasama", SqlDbType.Bit, 1, False)
            dbAPI_Local.AddParameter("@use_po_vrstama_placanja", SqlDbType.Bit, 1, False)

            dbAPI_Local.AddParameter_Output("@RET_DNEVNI_POLOG", SqlDbType.Decimal, 10, DBNull.Value)
            dbAPI_Local.AddParameter_Output("@RET_GOTOVINA_BLAGAJNA", SqlDbType.Decimal, 10, DBNull.Value)

            dbAPI_Local.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            dbAPI_Local.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(DateEnd))

            Dim SmjenaMinDateStartX As Integer
            Dim SmjenaMinDateEndX As Integer
            Dim SmjenaMinStart As Integer
            Dim SmjenaMinEnd As Integer
            ' The shift handling is the same as in the payment-type reports: minutes since
            ' midnight, with the one-minute trim on one side.
            If Smjena_Naziv <> "" Then
                SmjenaMinDateStartX = 60 * Smjena_DateStart.Hour + Smjena_DateStart.Minute
                SmjenaMinDateEndX = 60 * Smjena_DateEnd.Hour + Smjena_DateEnd.Minute

                If SmjenaMinDateStartX < SmjenaMinDateEndX Then
                    SmjenaMinStart = SmjenaMinDateStartX
                    SmjenaMinEnd = SmjenaMinDateEndX - 1
                Else
                    SmjenaMinStart = SmjenaMinDateStartX - 1
                    SmjenaMinEnd = SmjenaMinDateEndX
                End If

                dbAPI_Local.AddParameter("@use_shift", SqlDbType.Bit, 1, True)
                dbAPI_Local.AddParameter("@shift_min_start", SqlDbType.Int, 12, SmjenaMinStart)
                dbAPI_Local.AddParameter("@shift_min_end", SqlDbType.Int, 12, SmjenaMinEnd)
            End If

            ' The DataSet is filled under the same table name as in the other reports, but the
            ' tables are read by index, so the name plays no part in the mapping below.
            dbAPI_Local.FillDataSet(DS, "FinPeriodDetaljno")

            'enumSorceType 1 = PROMET PO kn_id
            'enumSorceType 2 = PROMET PO NACINU PLACANJA / MAIN
            'enumSorceType 3 = PROMET PO NACINU PLACANJA / DETAILS
            'enumSorceType 4 = PROMET PO NACINU PLACANJA / REKAPITULACIJA POREZA

            Dim NewIzvjFin As New cls_izvj_Fin_KONOBARI_PLACANJA
            NewIzvjFin.enum_PeriodType = inEnumPeriod
            ' The period fields are set first here, before the tables; this order is harmless,
            ' because the whole DataSet and the output values already exist at this point.
            If inEnumPeriod <> Enum_Period_Type.DNEVNO Then
                NewIzvjFin.SelectedDay_Start = DateStart
                NewIzvjFin.SelectedDay_End = DateEnd
            Else
                NewIzvjFin.SelectedDay = DateStart
            End If
            NewIzvjFin.Smjena_Naziv = Smjena_Naziv
            NewIzvjFin.Smjena_DateStart = Smjena_DateStart
            NewIzvjFin.Smjena_DateEnd = Smjena_DateEnd

            ' As in the other reports, the cash figures apply only to daily reports, and a DBNull
            ' becomes 0.
            If inEnumPeriod = Enum_Period_Type.DNEVNO Then
                If dbAPI_Local.Command.Parameters("@RET_DNEVNI_POLOG").Value IsNot DBNull.Value Then
                    NewIzvjFin.DnevniPolog = CDbl(dbAPI_Local.Command.Parameters("@RET_DNEVNI_POLOG").Value)
                Else
                    NewIzvjFin.DnevniPolog = 0
                End If
                If dbAPI_Local.Command.Parameters("@RET_GOTOVINA_BLAGAJNA").Value IsNot DBNull.Value Then
                    NewIzvjFin.UkupnoUKasi = CDbl(dbAPI_Local.Command.Parameters("@RET_GOTOVINA_BLAGAJNA").Value)
                Else
                    NewIzvjFin.UkupnoUKasi = 0
                End If
            End If

            ' The bill summary is taken from the first row of table 4, as above, so that table
            ' must have at least one row.
            NewIzvjFin.UkupanBrojRacuna = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(4).Rows(0).Item("BrojRacuna"))
            NewIzvjFin.PocetniRacun = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(4).Rows(0).Item("PocetniRacun"))
            NewIzvjFin.PocetniRacunFull = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(4).Rows(0).Item("PocetniRacunFull"))
            NewIzvjFin.ZavrsniRacun = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(DS.Tables(4).Rows(0).Item("ZavrsniRacun"))
            NewIzvjFin.ZavrsniRacunFull = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(DS.Tables(4).Rows(0).Item("ZavrsniRacunFull"))

            Dim ds_view As DataView

            ' Sorting the DefaultView by kn_name changes only the view, and ToTable then copies
            ' the rows into a new table in that order. Table 0 must therefore have a kn_name
            ' column, or setting Sort throws.
            ds_view = DS.Tables(0).DefaultView
            ds_view.Sort = "kn_name"
            ' The report gets the sorted copy, while tables 1 to 3 are handed over unsorted, in
            ' the order the procedure returned them.
            NewIzvjFin.Promet_PO_KONOBARIMA_RAW_DTable = ds_view.ToTable
            NewIzvjFin.Promet_PO_KONOBARIMA_PLACANJIMA_MAIN_RAW_DTable = DS.Tables(1)
            NewIzvjFin.Promet_PO_KONOBARIMA_PLACANJIMA_DETAILS_RAW_DTable = DS.Tables(2)
            NewIzvjFin.RekapitulacijaPoreza_RAW_DTable = DS.Tables(3)
            ' Fill_ALL runs only after every raw table and header field is set, so it can rely on
            ' all of them.
            NewIzvjFin.Fill_ALL()

            ' The API object is disposed only when every step has succeeded.
            dbAPI_Local.Dispose()
            Return NewIzvjFin

        Catch ex As Exception
            ' Any failure, such as a missing table, a missing column or an empty table 4, is
            ' rethrown as a plain Exception carrying the original message and inner exception.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

End Class
