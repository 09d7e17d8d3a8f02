' Builds three financial reports for a date range, grouped by article group, by article category
' and by cash register, all on the partial database class. Each builds a cls_db_DATABASE_API from
' the class's connection string, calls the stored procedure Izvjesca_Get_FINANCIJSKO with a period
' flag, six grouping flags (only one True), two decimal output parameters and the two dates, and
' fills one DataSet. The result tables are attached to a new report object, an OSNOVICA column is
' derived as TOTAL minus PDV minus PNP, the overall tax table is summed into tot_ fields, and the
' bill range and daily outputs are copied over. The report's own Fill methods run last, and the
' API object is disposed on both the success and the failure path.
Imports System.Data.SqlClient
Imports System.Security.Cryptography

Partial Public Class cls_db_DATABASE

#Region " IZVJESCA PO DATUMU "


#Region " FINANCIJSKO ! - PO GRUPAMA ARTIKALA !"

    ''' <summary>
    ''' Izv: FINANCIJSKO
    ''' Visualization sort per: GRUPAMA_ARTIKALA.
    ''' </summary>
    ''' <param name="DateStart">Pocetni datum.</param>
    ''' <param name="DateEnd">Zavrsni datum.</param>
    ''' <param name="inEnumPeriod">Enum period type.</param>
    Public Function DBase_Izvjesca_Get_FINANCIJSKO_PO_GRUPAMA_ARTIKALA(ByVal DateStart As Date, ByVal DateEnd As Date, _
                                                           ByVal inEnumPeriod As mod_CONSTANTS.Enum_Period_Type) As cls_izvj_Fin_GRUPE_ARTIKALA
        ' Declared outside the Try so the Catch can dispose it; it is still Nothing there only if
        ' the constructor itself threw.
        Dim DBase As cls_db_DATABASE_API = Nothing
        Try
            ' Connection string and, on the next lines, DB_timeout come from shared state on this
            ' class, so all three reports use the same connection settings.
            DBase = New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
            Dim DSet_DATA As New DataSet
            Dim TrenutnoVrijemeOd, TrenutnoVrijemeDo As Double
            TrenutnoVrijemeOd = 0 : TrenutnoVrijemeDo = 0
            ' SQL holds the stored procedure name. Command is cleared and rebuilt by
            ' InitializeCommand, and the output parameters are later read back from this same
            ' Command object, so it must not be replaced between FillDataSet and those reads.
            DBase.SQL = "Izvjesca_Get_FINANCIJSKO" : DBase.Command = Nothing : DBase.InitializeCommand()
            DBase.Command.CommandTimeout = Me.DB_timeout
            '@ADD-PARAMETER
            Select Case inEnumPeriod
                ' Exactly one period parameter is added, chosen by inEnumPeriod. An enum value
                ' outside these three cases adds none of them, and the call still goes ahead.
                Case mod_CONSTANTS.Enum_Period_Type.DNEVNO : DBase.AddParameter("@is_period_dnevni", SqlDbType.Bit, 1, False)
                Case mod_CONSTANTS.Enum_Period_Type.PERIOD : DBase.AddParameter("@is_period_nadnevak", SqlDbType.Bit, 1, False)
                Case mod_CONSTANTS.Enum_Period_Type.VRIJEME : DBase.AddParameter("@is_period_vrijeme", SqlDbType.Bit, 1, False)
            End Select
            ' Of the six grouping flags only @use_po_grupama_artikala is True here. The result-set
            ' positions read below depend on which flag is set; the cash-register report reads
            ' indices 4 and 5 where this one reads 2 and 3.
            DBase.AddParameter("@use_po_konobarima", SqlDbType.Bit, 1, False)
            DBase.AddParameter("@use_po_grupama_artikala", SqlDbType.Bit, 1, True)
            DBase.AddParameter("@use_po_kategorijama_artikala", SqlDbType.Bit, 1, False)
            DBase.AddParameter("@use_po_kategorijama_pica", SqlDbType.Bit, 1, False)
            DBase.AddParameter("@use_po_kasama", SqlDbType.Bit, 1, False)
            DBase.AddParameter("@use_po_vrstama_placanja", SqlDbType.Bit, 1, False)
            ' Both outputs start as DBNull. They are read back from the command after FillDataSet,
            ' and only for daily reports.
            DBase.AddParameter_Output("@RET_DNEVNI_POLOG", SqlDbType.Decimal, 10, DBNull.Value)
            DBase.AddParameter_Output("@RET_GOTOVINA_BLAGAJNA", SqlDbType.Decimal, 10, DBNull.Value)
            ' Both bounds go through mod_convert_data_APP_To_DB_Get_DATE unchanged otherwise, so
            ' DateEnd is sent even for a daily report.
            DBase.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            DBase.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
            ' Every result set lands in DSet_DATA and is later addressed only by index, so the
            ' order of the procedure's result sets is a fixed contract with this method.
            DBase.FillDataSet(DSet_DATA, "FinPeriodDetaljno")
            '@PROVJERA-VRACANJA-VREDNOSTI
            Dim d_OSNOVICA As Double
            ' Scratch values shared by both recount loops. Each iteration overwrites all four, so
            ' nothing carries over between rows.
            Dim d_TOTAL As Double
            Dim d_PDV As Double
            Dim d_PNP As Double
            'Izvjesce:
            Dim ClassIzvjesca As New cls_izvj_Fin_GRUPE_ARTIKALA
            ' Set together with the date fields below, which are filled differently when the
            ' period is DNEVNO.
            ClassIzvjesca.enum_PeriodType = inEnumPeriod
            '@TABLES
            ClassIzvjesca.Promet_Po_GRUPAMA_ARTIKALA_DTable = DSet_DATA.Tables(0)
            ' DataTable is a reference type, so the report holds the same table instances as
            ' DSet_DATA, and the columns and values added below change those tables directly.
            ClassIzvjesca.RekapitulacijaPoreza_PoGrupamaArtikala_DTable = DSet_DATA.Tables(1)
            ClassIzvjesca.RekapitulacijaPoreza_DTable = DSet_DATA.Tables(2)
            '@ADD-COLUMN
            ClassIzvjesca.RekapitulacijaPoreza_PoGrupamaArtikala_DTable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
            ' OSNOVICA must exist in both tax tables before the loops write it.
            ' DataTable.Columns.Add throws if the result set already returns a column of that
            ' name, and the Catch then rethrows.
            ClassIzvjesca.RekapitulacijaPoreza_DTable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
            '@Recount_RekapitulacijaPoreza_PoGrupamaArtikala_DTable
            Dim RowTotal As Integer
            RowTotal = ClassIzvjesca.RekapitulacijaPoreza_PoGrupamaArtikala_DTable.Rows.Count
            ' Per-row tax base = TOTAL − PDV − PNP. For example, TOTAL 125, PDV 25, PNP 0 gives
            ' OSNOVICA 100, and TOTAL 130, PDV 25, PNP 3 gives 102. An empty table skips the loop
            ' because 0 To −1 runs no iterations.
            For i As Integer = 0 To RowTotal - 1
                d_TOTAL = mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_PoGrupamaArtikala_DTable.Rows(i).Item("TOTAL"))
                d_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_PoGrupamaArtikala_DTable.Rows(i).Item("PDV"))
                d_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_PoGrupamaArtikala_DTable.Rows(i).Item("PNP"))
                d_OSNOVICA = (d_TOTAL - d_PDV - d_PNP)
                ClassIzvjesca.RekapitulacijaPoreza_PoGrupamaArtikala_DTable.Rows(i).Item("OSNOVICA") = d_OSNOVICA
            Next
            RowTotal = ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows.Count
            ' Same derivation for the overall tax recap table, which is the one summed next.
            For i As Integer = 0 To RowTotal - 1
                d_TOTAL = mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows(i).Item("TOTAL"))
                d_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows(i).Item("PDV"))
                d_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows(i).Item("PNP"))
                d_OSNOVICA = (d_TOTAL - d_PDV - d_PNP)
                ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows(i).Item("OSNOVICA") = d_OSNOVICA
            Next
            ' @Calculate Total Rekapitulacije
            RowTotal = ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows.Count
            ' Must run after the loop above, because it reads the OSNOVICA values just written.
            ' Only the overall recap is summed into tot_ fields, not the per-group table, and +=
            ' adds onto whatever the new report object starts with.
            For i As Integer = 0 To RowTotal - 1
                ClassIzvjesca.tot_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows(i).Item("OSNOVICA"))
                ClassIzvjesca.tot_TOTAL += mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows(i).Item("TOTAL"))
                ClassIzvjesca.tot_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows(i).Item("PDV"))
                ClassIzvjesca.tot_PNP += mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows(i).Item("PNP"))
            Next
            ' @SetDate
            '@TagValue mora biti tipa DATE
            If inEnumPeriod <> mod_CONSTANTS.Enum_Period_Type.DNEVNO Then
                ' Ranged periods keep both bounds. A daily report stores only DateStart in
                ' SelectedDay, and DateEnd is not kept on the report.
                ClassIzvjesca.SelectedDay_Start = DateStart
                ClassIzvjesca.SelectedDay_End = DateEnd
            Else
                ClassIzvjesca.SelectedDay = DateStart
            End If
            '@SetInteger(RACUNI)
            ClassIzvjesca.UkupanBrojRacuna = mod_convert_data_DB_To_APP_Get_INTEGER(DSet_DATA.Tables(3).Rows(0).Item("BrojRacuna"))
            ' Bill counters come from the first row of result set 3. If that set has no rows,
            ' Rows(0) throws IndexOutOfRangeException, which the Catch wraps and rethrows.
            ClassIzvjesca.PocetniRacun = mod_convert_data_DB_To_APP_Get_INTEGER(DSet_DATA.Tables(3).Rows(0).Item("PocetniRacun"))
            ClassIzvjesca.PocetniRacunFull = mod_convert_data_DB_To_APP_Get_TEXT(DSet_DATA.Tables(3).Rows(0).Item("PocetniRacunFull"))
            ClassIzvjesca.ZavrsniRacun = mod_convert_data_DB_To_APP_Get_INTEGER(DSet_DATA.Tables(3).Rows(0).Item("ZavrsniRacun"))
            ClassIzvjesca.ZavrsniRacunFull = mod_convert_data_DB_To_APP_Get_TEXT(DSet_DATA.Tables(3).Rows(0).Item("ZavrsniRacunFull"))
            '@OUTPUT-PARAMETARI (OUTPUT RESULT/DNEVNI POLOG I UKUPNO U KASI /GOTOVINA+BLAGAJNA)
            If inEnumPeriod = mod_CONSTANTS.Enum_Period_Type.DNEVNO Then
                '@RET_DNEVNI_POLOG
                If DBase.Command.Parameters("@RET_DNEVNI_POLOG").Value IsNot DBNull.Value Then
                    ' A DBNull output becomes 0 instead. For non-daily periods neither DnevniPolog
                    ' nor UkupnoUKasi is assigned here.
                    ClassIzvjesca.DnevniPolog = DBase.Command.Parameters("@RET_DNEVNI_POLOG").Value
                Else
                    ClassIzvjesca.DnevniPolog = 0
                End If
                '@RET_GOTOVINA_BLAGAJNA
                If DBase.Command.Parameters("@RET_GOTOVINA_BLAGAJNA").Value IsNot DBNull.Value Then
                    ' The cash total follows the same rule as the deposit: its value when the
                    ' procedure returned one, otherwise 0.
                    ClassIzvjesca.UkupnoUKasi = DBase.Command.Parameters("@RET_GOTOVINA_BLAGAJNA").Value
                Else
                    ClassIzvjesca.UkupnoUKasi = 0
                End If
            End If
            ' Called only after tables, totals, dates and outputs are all set. Only the
            ' article-group report runs CheckForEmpty_ArticleGroup, and it runs before the tax
            ' summary fill.
            ClassIzvjesca.CheckForEmpty_ArticleGroup()
            ClassIzvjesca.Fill_RekapitulacijaPoreza_Ukupno()
            '@RETURN
            DBase.Dispose()
            ' DBase is disposed just before the return on the success path, so the caller receives
            ' a report whose tables are detached from any open connection object.
            Return ClassIzvjesca
        Catch ex As Exception
            ' Cleans up on failure. The Nothing check covers a constructor failure.
            If DBase IsNot Nothing Then DBase.Dispose()
            ' Rethrows as a plain Exception carrying the original message and the original's
            ' InnerException, so callers see type Exception and the original exception object
            ' itself is not chained.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

#End Region

#Region " FINANCIJSKO ! - PO KATEGORIJAMA ARTIKALA !"
    ''' <summary>
    ''' Izv: FINANCIJSKO
    ''' Visualization sort per: KATEGORIJAMA_ARTIKALA.
    ''' </summary>
    ''' <param name="DateStart">Pocetni datum.</param>
    ''' <param name="DateEnd">Zavrsni datum.</param>
    ''' <param name="inEnumPeriod">Enum period type.</param>
    Public Function DBase_Izvjesca_Get_FINANCIJSKO_PO_KATEGORIJAMA_ARTIKALA(ByVal DateStart As Date, ByVal DateEnd As Date, _
                                                           ByVal inEnumPeriod As mod_CONSTANTS.Enum_Period_Type) As cls_izvj_Fin_KATEGORIJA_ARTIKALA
        ' Declared before the Try so the Catch can dispose it, the same as in the article-group
        ' report.
        Dim DBase As cls_db_DATABASE_API = Nothing
        Try
            DBase = New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
            Dim DSet_DATA As New DataSet
            Dim TrenutnoVrijemeOd, TrenutnoVrijemeDo As Double
            TrenutnoVrijemeOd = 0 : TrenutnoVrijemeDo = 0
            ' Same procedure and command setup as the article-group report; only the grouping flag
            ' and the follow-up calls differ.
            DBase.SQL = "Izvjesca_Get_FINANCIJSKO" : DBase.Command = Nothing : DBase.InitializeCommand()
            DBase.Command.CommandTimeout = Me.DB_timeout
            '@ADD-PARAMETER
            Select Case inEnumPeriod
                ' One period parameter per inEnumPeriod case; values outside the three cases add
                ' none.
                Case mod_CONSTANTS.Enum_Period_Type.DNEVNO : DBase.AddParameter("@is_period_dnevni", SqlDbType.Bit, 1, False)
                Case mod_CONSTANTS.Enum_Period_Type.PERIOD : DBase.AddParameter("@is_period_nadnevak", SqlDbType.Bit, 1, False)
                Case mod_CONSTANTS.Enum_Period_Type.VRIJEME : DBase.AddParameter("@is_period_vrijeme", SqlDbType.Bit, 1, False)
            End Select
            DBase.AddParameter("@use_po_konobarima", SqlDbType.Bit, 1, False)
            DBase.AddParameter("@use_po_grupama_artikala", SqlDbType.Bit, 1, False)
            ' The category flag is the only True grouping flag, so result sets 0 and 1 hold
            ' category rows, while 2 and 3 keep the overall recap and bill summary positions.
            DBase.AddParameter("@use_po_kategorijama_artikala", SqlDbType.Bit, 1, True)
            DBase.AddParameter("@use_po_kategorijama_pica", SqlDbType.Bit, 1, False)
            DBase.AddParameter("@use_po_kasama", SqlDbType.Bit, 1, False)
            DBase.AddParameter("@use_po_vrstama_placanja", SqlDbType.Bit, 1, False)
            ' Outputs start as DBNull and are read back from DBase.Command only for DNEVNO.
            DBase.AddParameter_Output("@RET_DNEVNI_POLOG", SqlDbType.Decimal, 10, DBNull.Value)
            DBase.AddParameter_Output("@RET_GOTOVINA_BLAGAJNA", SqlDbType.Decimal, 10, DBNull.Value)
            DBase.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            DBase.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
            ' All result sets go into one DataSet, read afterwards purely by index.
            DBase.FillDataSet(DSet_DATA, "FinPeriodDetaljno")
            '@PROVJERA-VRACANJA-VREDNOSTI
            Dim d_OSNOVICA As Double
            Dim d_TOTAL As Double
            Dim d_PDV As Double
            Dim d_PNP As Double
            'Izvjesce:
            Dim ClassIzvjesca As New cls_izvj_Fin_KATEGORIJA_ARTIKALA
            ' Period type stored on the report next to the date fields filled further down.
            ClassIzvjesca.enum_PeriodType = inEnumPeriod
            '@TABLES
            ClassIzvjesca.Promet_Po_KAT_ARTIKALA_DTable = DSet_DATA.Tables(0)
            ' Assigned by reference, so the OSNOVICA column added below also appears in
            ' DSet_DATA's table.
            ClassIzvjesca.RekapitulacijaPoreza_PoKatArtikala_DTable = DSet_DATA.Tables(1)
            ClassIzvjesca.RekapitulacijaPoreza_DTable = DSet_DATA.Tables(2)
            '@ADD-COLUMN
            ClassIzvjesca.RekapitulacijaPoreza_PoKatArtikala_DTable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
            ' The column must be added before the recount loops. A duplicate name from the
            ' procedure would make Columns.Add throw.
            ClassIzvjesca.RekapitulacijaPoreza_DTable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
            '@Recount_RekapitulacijaPoreza_PoKatArtikala_DTable
            Dim RowTotal As Integer
            RowTotal = ClassIzvjesca.RekapitulacijaPoreza_PoKatArtikala_DTable.Rows.Count
            ' OSNOVICA per category row = TOTAL − PDV − PNP. For example, 62.5 − 12.5 − 0 = 50.
            For i As Integer = 0 To RowTotal - 1
                d_TOTAL = mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_PoKatArtikala_DTable.Rows(i).Item("TOTAL"))
                d_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_PoKatArtikala_DTable.Rows(i).Item("PDV"))
                d_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_PoKatArtikala_DTable.Rows(i).Item("PNP"))
                d_OSNOVICA = (d_TOTAL - d_PDV - d_PNP)
                ClassIzvjesca.RekapitulacijaPoreza_PoKatArtikala_DTable.Rows(i).Item("OSNOVICA") = d_OSNOVICA
            Next
            RowTotal = ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows.Count
            ' Same derivation on the overall recap, which the totals loop reads.
            For i As Integer = 0 To RowTotal - 1
                d_TOTAL = mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows(i).Item("TOTAL"))
                d_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows(i).Item("PDV"))
                d_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows(i).Item("PNP"))
                d_OSNOVICA = (d_TOTAL - d_PDV - d_PNP)
                ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows(i).Item("OSNOVICA") = d_OSNOVICA
            Next
            ' @Calculate Total Rekapitulacije
            RowTotal = ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows.Count
            ' Runs after both recount loops so OSNOVICA is populated. Sums only the overall recap
            ' into the four tot_ fields.
            For i As Integer = 0 To RowTotal - 1
                ClassIzvjesca.tot_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows(i).Item("OSNOVICA"))
                ClassIzvjesca.tot_TOTAL += mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows(i).Item("TOTAL"))
                ClassIzvjesca.tot_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows(i).Item("PDV"))
                ClassIzvjesca.tot_PNP += mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows(i).Item("PNP"))
            Next
            ' @SetDate
            '@TagValue mora biti tipa DATE
            If inEnumPeriod <> mod_CONSTANTS.Enum_Period_Type.DNEVNO Then
                ' For non-daily periods both bounds are stored; for DNEVNO only DateStart is kept
                ' in SelectedDay.
                ClassIzvjesca.SelectedDay_Start = DateStart
                ClassIzvjesca.SelectedDay_End = DateEnd
            Else
                ClassIzvjesca.SelectedDay = DateStart
            End If
            '@SetInteger(RACUNI)
            ClassIzvjesca.UkupanBrojRacuna = mod_convert_data_DB_To_APP_Get_INTEGER(DSet_DATA.Tables(3).Rows(0).Item("BrojRacuna"))
            ' Reads the single summary row of result set 3; an empty set throws and is rethrown by
            ' the Catch.
            ClassIzvjesca.PocetniRacun = mod_convert_data_DB_To_APP_Get_INTEGER(DSet_DATA.Tables(3).Rows(0).Item("PocetniRacun"))
            ClassIzvjesca.PocetniRacunFull = mod_convert_data_DB_To_APP_Get_TEXT(DSet_DATA.Tables(3).Rows(0).Item("PocetniRacunFull"))
            ClassIzvjesca.ZavrsniRacun = mod_convert_data_DB_To_APP_Get_INTEGER(DSet_DATA.Tables(3).Rows(0).Item("ZavrsniRacun"))
            ClassIzvjesca.ZavrsniRacunFull = mod_convert_data_DB_To_APP_Get_TEXT(DSet_DATA.Tables(3).Rows(0).Item("ZavrsniRacunFull"))
            '@OUTPUT-PARAMETARI (OUTPUT RESULT/DNEVNI POLOG I UKUPNO U KASI /GOTOVINA+BLAGAJNA)
            If inEnumPeriod = mod_CONSTANTS.Enum_Period_Type.DNEVNO Then
                '@RET_DNEVNI_POLOG
                If DBase.Command.Parameters("@RET_DNEVNI_POLOG").Value IsNot DBNull.Value Then
                    ' Deposit from the output parameter, or 0 when DBNull; left unassigned for
                    ' non-daily periods.
                    ClassIzvjesca.DnevniPolog = DBase.Command.Parameters("@RET_DNEVNI_POLOG").Value
                Else
                    ClassIzvjesca.DnevniPolog = 0
                End If
                '@RET_GOTOVINA_BLAGAJNA
                If DBase.Command.Parameters("@RET_GOTOVINA_BLAGAJNA").Value IsNot DBNull.Value Then
                    ' Cash total, with the same DBNull-to-zero rule.
                    ClassIzvjesca.UkupnoUKasi = DBase.Command.Parameters("@RET_GOTOVINA_BLAGAJNA").Value
                Else
                    ClassIzvjesca.UkupnoUKasi = 0
                End If
            End If
            ' Unlike the article-group report, there is no empty-group check here. Only the tax
            ' summary fill runs, after all fields are set.
            ClassIzvjesca.Fill_RekapitulacijaPoreza_Ukupno()
            '@RETURN
            DBase.Dispose()
            ' DBase is disposed right before returning.
            Return ClassIzvjesca
        Catch ex As Exception
            ' Disposes on failure when construction succeeded.
            If DBase IsNot Nothing Then DBase.Dispose()
            ' Wraps the failure as a plain Exception holding the message and the original's
            ' InnerException.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
#End Region

#Region " FINANCIJSKO ! - PO KASAMA !"

    ''' <summary>
    ''' Izv: FINANCIJSKO
    ''' Visualization sort per: KASAMA.
    ''' </summary>
    ''' <param name="DateStart">Pocetni datum.</param>
    ''' <param name="DateEnd">Zavrsni datum.</param>
    ''' <param name="inEnumPeriod">Enum period type.</param>
    Public Function DBase_Izvjesca_Get_FINANCIJSKO_PO_KASAMA(ByVal DateStart As Date, ByVal DateEnd As Date, _
                                                           ByVal inEnumPeriod As mod_CONSTANTS.Enum_Period_Type) As cls_izvj_Fin_KASE
        ' Kept outside the Try for disposal in the Catch.
        Dim DBase As cls_db_DATABASE_API = Nothing
        Try
            DBase = New cls_db_DATABASE_API(Me.DB_settings.v_CONNECTION_STRING)
            Dim DSet_DATA As New DataSet
            Dim TrenutnoVrijemeOd, TrenutnoVrijemeDo As Double
            TrenutnoVrijemeOd = 0 : TrenutnoVrijemeDo = 0
            ' Same stored procedure and command rebuild as the other two reports.
            DBase.SQL = "Izvjesca_Get_FINANCIJSKO" : DBase.Command = Nothing : DBase.InitializeCommand()
            DBase.Command.CommandTimeout = Me.DB_timeout
            '@ADD-PARAMETER
            Select Case inEnumPeriod
                ' Exactly one period parameter per recognised inEnumPeriod value; others add none.
                Case mod_CONSTANTS.Enum_Period_Type.DNEVNO : DBase.AddParameter("@is_period_dnevni", SqlDbType.Bit, 1, False)
                Case mod_CONSTANTS.Enum_Period_Type.PERIOD : DBase.AddParameter("@is_period_nadnevak", SqlDbType.Bit, 1, False)
                Case mod_CONSTANTS.Enum_Period_Type.VRIJEME : DBase.AddParameter("@is_period_vrijeme", SqlDbType.Bit, 1, False)
            End Select
            DBase.AddParameter("@use_po_konobarima", SqlDbType.Bit, 1, False)
            DBase.AddParameter("@use_po_grupama_artikala", SqlDbType.Bit, 1, False)
            DBase.AddParameter("@use_po_kategorijama_artikala", SqlDbType.Bit, 1, False)
            DBase.AddParameter("@use_po_kategorijama_pica", SqlDbType.Bit, 1, False)
            ' With the cash-register flag True, the overall recap and bill summary are read from
            ' result sets 4 and 5, not 2 and 3, so the procedure returns more sets for this
            ' grouping.
            DBase.AddParameter("@use_po_kasama", SqlDbType.Bit, 1, True)
            DBase.AddParameter("@use_po_vrstama_placanja", SqlDbType.Bit, 1, False)
            ' DBNull-initialised outputs, read back only for daily reports.
            DBase.AddParameter_Output("@RET_DNEVNI_POLOG", SqlDbType.Decimal, 10, DBNull.Value)
            DBase.AddParameter_Output("@RET_GOTOVINA_BLAGAJNA", SqlDbType.Decimal, 10, DBNull.Value)
            DBase.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            DBase.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
            ' All result sets are loaded into DSet_DATA and accessed by position below.
            DBase.FillDataSet(DSet_DATA, "FinPeriodDetaljno")
            '@PROVJERA-VRACANJA-VREDNOSTI
            Dim d_OSNOVICA As Double
            Dim d_TOTAL As Double
            Dim d_PDV As Double
            Dim d_PNP As Double
            'Izvjesce:
            Dim ClassIzvjesca As New cls_izvj_Fin_KASE
            ' Period type recorded on the report with the date fields set later.
            ClassIzvjesca.enum_PeriodType = inEnumPeriod
            '@TABLES
            ClassIzvjesca.Promet_PO_KASAMA_DTable = DSet_DATA.Tables(0)
            ClassIzvjesca.RekapitulacijaPoreza_PoKasama_DTable = DSet_DATA.Tables(1)
            ' The overall tax recap is result set 4 here. Result sets 2 and 3 are loaded but not
            ' attached to this report.
            ClassIzvjesca.RekapitulacijaPoreza_DTable = DSet_DATA.Tables(4)
            '@ADD-COLUMN
            ClassIzvjesca.RekapitulacijaPoreza_PoKasama_DTable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
            ' OSNOVICA is added to both tax tables before any row writes it. Columns.Add throws on
            ' an existing column with the same name.
            ClassIzvjesca.RekapitulacijaPoreza_DTable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
            '@Recount_RekapitulacijaPoreza_PoKasama_DTable
            Dim RowTotal As Integer
            RowTotal = ClassIzvjesca.RekapitulacijaPoreza_PoKasama_DTable.Rows.Count
            ' Per-register tax base = TOTAL − PDV − PNP. For example, TOTAL 250, PDV 50, PNP 5
            ' gives 195.
            For i As Integer = 0 To RowTotal - 1
                d_TOTAL = mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_PoKasama_DTable.Rows(i).Item("TOTAL"))
                d_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_PoKasama_DTable.Rows(i).Item("PDV"))
                d_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_PoKasama_DTable.Rows(i).Item("PNP"))
                d_OSNOVICA = (d_TOTAL - d_PDV - d_PNP)
                ClassIzvjesca.RekapitulacijaPoreza_PoKasama_DTable.Rows(i).Item("OSNOVICA") = d_OSNOVICA
            Next
            RowTotal = ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows.Count
            ' Same derivation on the overall recap from result set 4.
            For i As Integer = 0 To RowTotal - 1
                d_TOTAL = mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows(i).Item("TOTAL"))
                d_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows(i).Item("PDV"))
                d_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows(i).Item("PNP"))
                d_OSNOVICA = (d_TOTAL - d_PDV - d_PNP)
                ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows(i).Item("OSNOVICA") = d_OSNOVICA
            Next
            ' @Calculate Total Rekapitulacije
            RowTotal = ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows.Count
            ' Depends on the OSNOVICA values filled just above. Accumulates only the overall recap
            ' into the report's tot_ fields.
            For i As Integer = 0 To RowTotal - 1
                ClassIzvjesca.tot_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows(i).Item("OSNOVICA"))
                ClassIzvjesca.tot_TOTAL += mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows(i).Item("TOTAL"))
                ClassIzvjesca.tot_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows(i).Item("PDV"))
                ClassIzvjesca.tot_PNP += mod_convert_data_DB_To_APP_Get_DOUBLE(ClassIzvjesca.RekapitulacijaPoreza_DTable.Rows(i).Item("PNP"))
            Next
            ' @SetDate
            '@TagValue mora biti tipa DATE
            If inEnumPeriod <> mod_CONSTANTS.Enum_Period_Type.DNEVNO Then
                ' Ranged periods store start and end; DNEVNO stores only DateStart.
                ClassIzvjesca.SelectedDay_Start = DateStart
                ClassIzvjesca.SelectedDay_End = DateEnd
            Else
                ClassIzvjesca.SelectedDay = DateStart
            End If
            '@SetInteger(RACUNI)
            ClassIzvjesca.UkupanBrojRacuna = mod_convert_data_DB_To_APP_Get_INTEGER(DSet_DATA.Tables(5).Rows(0).Item("BrojRacuna"))
            ' Bill count and range come from the first row of result set 5. An empty set throws
            ' IndexOutOfRangeException, which the Catch wraps.
            ClassIzvjesca.PocetniRacun = mod_convert_data_DB_To_APP_Get_INTEGER(DSet_DATA.Tables(5).Rows(0).Item("PocetniRacun"))
            ClassIzvjesca.PocetniRacunFull = mod_convert_data_DB_To_APP_Get_TEXT(DSet_DATA.Tables(5).Rows(0).Item("PocetniRacunFull"))
            ClassIzvjesca.ZavrsniRacun = mod_convert_data_DB_To_APP_Get_INTEGER(DSet_DATA.Tables(5).Rows(0).Item("ZavrsniRacun"))
            ClassIzvjesca.ZavrsniRacunFull = mod_convert_data_DB_To_APP_Get_TEXT(DSet_DATA.Tables(5).Rows(0).Item("ZavrsniRacunFull"))
            '@OUTPUT-PARAMETARI (OUTPUT RESULT/DNEVNI POLOG I UKUPNO U KASI /GOTOVINA+BLAGAJNA)
            If inEnumPeriod = mod_CONSTANTS.Enum_Period_Type.DNEVNO Then
                '@RET_DNEVNI_POLOG
                If DBase.Command.Parameters("@RET_DNEVNI_POLOG").Value IsNot DBNull.Value Then
                    ' Deposit from the output parameter, or 0 if DBNull; untouched for non-daily
                    ' periods.
                    ClassIzvjesca.DnevniPolog = DBase.Command.Parameters("@RET_DNEVNI_POLOG").Value
                Else
                    ClassIzvjesca.DnevniPolog = 0
                End If
                '@RET_GOTOVINA_BLAGAJNA
                If DBase.Command.Parameters("@RET_GOTOVINA_BLAGAJNA").Value IsNot DBNull.Value Then
                    ' Cash total follows the same DBNull-to-zero rule.
                    ClassIzvjesca.UkupnoUKasi = DBase.Command.Parameters("@RET_GOTOVINA_BLAGAJNA").Value
                Else
                    ClassIzvjesca.UkupnoUKasi = 0
                End If
            End If
            '@FILL-NEDEFINIRANO
            ClassIzvjesca.Fill_NEDEFINIRANO()
            '@REKAPITULACIJA POREZA
            ClassIzvjesca.Fill_RekapitulacijaPoreza_Ukupno()
            '@RETURN
            DBase.Dispose()
            ' Fill_NEDEFINIRANO runs before the tax summary fill, and DBase is disposed just
            ' before this return.
            Return ClassIzvjesca
        Catch ex As Exception
            ' Disposes on failure when the API object was created.
            If DBase IsNot Nothing Then DBase.Dispose()
            ' Rethrows as a plain Exception with the original message and the original's
            ' InnerException; the original exception's type and stack trace are not passed on.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

#End Region

#End Region

End Class
