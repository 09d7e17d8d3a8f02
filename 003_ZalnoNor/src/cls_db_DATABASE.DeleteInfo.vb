' Runs a family of Osnovno_DeleteInfo_* stored procedures, each keyed by one integer id, and one
' financial report procedure, each call on its own short-lived cls_db_DATABASE_API object built
' from DB_settings.v_CONNECTION_STRING. Every DeleteInfo function follows the same sequence: clear
' Command, name the procedure, call InitializeCommand, apply DB_timeout, add one integer key
' parameter, fill a DataSet table named DelInfo, dispose the API object, and return the DataSet.
' The report function runs Izvjesca_Get_FINANCIJSKO once and reshapes its two result tables and
' two output parameters into a populated cls_izvj_Fin_OSNOVNO. Errors in every function are
' rethrown as a plain Exception carrying the caught message and inner exception.
Partial Public Class cls_db_DATABASE

#Region "Gets Data - OSNOVNO - SETTINGS"

    ''' <summary>
    ''' Returns whatever rows Osnovno_DeleteInfo_MJESTA_OTPREME produces for one key; the DataSet
    ''' goes back to the caller, while the API object that filled it is disposed before the return.
    ''' </summary>
    Public Function DBase_DeleteInfo_MJESTA_OTPREME(ByVal MjestoOtpreme_ID As Integer) As DataSet
        Try
            ' A fresh API object per call, so no command or parameter state carries over from one
            ' call to the next.
            Dim DBase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DSet As New DataSet
            ' Command is Nothing until InitializeCommand runs, so the procedure name must be set
            ' and InitializeCommand called before CommandTimeout or AddParameter touch the
            ' command.
            DBase.Command = Nothing
            DBase.SQL = "Osnovno_DeleteInfo_MJESTA_OTPREME"
            DBase.InitializeCommand()
            ' DB_timeout is the one timeout shared by every function here.
            DBase.Command.CommandTimeout = DB_timeout
            ' The key passes through mod_convert_data_APP_To_DB_Get_INTEGER before binding, and
            ' its name must match the procedure's parameter exactly.
            DBase.AddParameter("@mo_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(MjestoOtpreme_ID))
            Try
                ' Whatever result set the procedure returns is loaded under the table name
                ' DelInfo, the name every DeleteInfo function uses.
                DBase.FillDataSet(DSet, "DelInfo")
            Finally
                ' Dispose runs whether or not the fill succeeds.
                DBase.Dispose()
            End Try
            ' Reached only when the fill succeeded; an exception from FillDataSet runs the Finally
            ' and then jumps to the outer Catch.
            Return DSet
        Catch ex As Exception
            ' Only the message and inner exception survive: the caught exception itself and its
            ' stack trace are not attached, so callers always receive a plain Exception.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    Public Function DBase_DeleteInfo_MJESTA_IZDAVANJA(ByVal MjestoIzdavanja_ID As Integer) As DataSet
        Try
            Dim DBase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DSet As New DataSet
            DBase.Command = Nothing
            DBase.SQL = "Osnovno_DeleteInfo_MJESTA_IZDAVANJA"
            DBase.InitializeCommand()
            DBase.Command.CommandTimeout = DB_timeout
            DBase.AddParameter("@mi_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(MjestoIzdavanja_ID))
            Try
                DBase.FillDataSet(DSet, "DelInfo")
            Finally
                DBase.Dispose()
            End Try
            Return DSet
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    Public Function DBase_DeleteInfo_GRUPE_ARTIKALA(ByVal GrupeArtikala_ID As Integer) As DataSet
        Try
            Dim DBase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DSet As New DataSet
            DBase.Command = Nothing
            DBase.SQL = "Osnovno_DeleteInfo_GRUPE_ARTIKALA"
            DBase.InitializeCommand()
            DBase.Command.CommandTimeout = DB_timeout
            DBase.AddParameter("@ga_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(GrupeArtikala_ID))
            Try
                DBase.FillDataSet(DSet, "DelInfo")
            Finally
                DBase.Dispose()
            End Try
            Return DSet
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_DeleteInfo_GRUPE_SIROVINA(ByVal GrupeSirovina_ID As Integer) As DataSet
        Try
            Dim DBase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DSet As New DataSet
            DBase.Command = Nothing
            DBase.SQL = "Osnovno_DeleteInfo_GRUPE_SIROVINA"
            DBase.InitializeCommand()
            DBase.Command.CommandTimeout = DB_timeout
            DBase.AddParameter("@gs_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(GrupeSirovina_ID))
            Try
                DBase.FillDataSet(DSet, "DelInfo")
            Finally
                DBase.Dispose()
            End Try
            Return DSet
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


    Public Function DBase_DeleteInfo_TERASE(ByVal Terasa_ID As Integer) As DataSet
        Try
            Dim DBase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DSet As New DataSet
            DBase.Command = Nothing
            DBase.SQL = "Osnovno_DeleteInfo_TERASE"
            DBase.InitializeCommand()
            DBase.Command.CommandTimeout = DB_timeout
            DBase.AddParameter("@ts_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(Terasa_ID))
            Try
                DBase.FillDataSet(DSet, "DelInfo")
            Finally
                DBase.Dispose()
            End Try
            Return DSet
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    Public Function DBase_DeleteInfo_TOUCH_SCREEN_GRUPE(ByVal TSgrupa_ID As Integer) As DataSet
        Try
            Dim DBase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DSet As New DataSet
            DBase.Command = Nothing
            DBase.SQL = "Osnovno_DeleteInfo_TOUCH_SCREEN_GRUPE"
            DBase.InitializeCommand()
            DBase.Command.CommandTimeout = DB_timeout
            DBase.AddParameter("@gt_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(TSgrupa_ID))
            Try
                DBase.FillDataSet(DSet, "DelInfo")
            Finally
                DBase.Dispose()
            End Try
            Return DSet
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_DeleteInfo_NARUDZBE_NAPOMENE(ByVal Napomena_ID As Integer) As DataSet
        Try
            Dim DBase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DSet As New DataSet
            DBase.Command = Nothing
            DBase.SQL = "Osnovno_DeleteInfo_NARUDZBE_NAPOMENE"
            DBase.InitializeCommand()
            DBase.Command.CommandTimeout = DB_timeout
            DBase.AddParameter("@nr_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(Napomena_ID))
            Try
                DBase.FillDataSet(DSet, "DelInfo")
            Finally
                DBase.Dispose()
            End Try
            Return DSet
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    Public Function DBase_DeleteInfo_NARUCITELJI(ByVal Narucitelji_ID As Integer) As DataSet
        Try
            Dim DBase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DSet As New DataSet
            DBase.Command = Nothing
            DBase.SQL = "Osnovno_DeleteInfo_NARUCITELJI"
            DBase.InitializeCommand()
            DBase.Command.CommandTimeout = DB_timeout
            DBase.AddParameter("@na_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(Narucitelji_ID))
            Try
                DBase.FillDataSet(DSet, "DelInfo")
            Finally
                DBase.Dispose()
            End Try
            Return DSet
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    Public Function DBase_DeleteInfo_STOLOVI(ByVal Stolovi_ID As Integer) As DataSet
        Try
            Dim DBase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DSet As New DataSet
            DBase.Command = Nothing
            DBase.SQL = "Osnovno_DeleteInfo_STOLOVI"
            DBase.InitializeCommand()
            DBase.Command.CommandTimeout = DB_timeout
            DBase.AddParameter("@st_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(Stolovi_ID))
            Try
                DBase.FillDataSet(DSet, "DelInfo")
            Finally
                DBase.Dispose()
            End Try
            Return DSet
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    Public Function DBase_DeleteInfo_TVRTKE(ByVal Tvrtke_ID As Integer) As DataSet
        Try
            Dim DBase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DSet As New DataSet
            DBase.Command = Nothing
            DBase.SQL = "Osnovno_DeleteInfo_TVRTKE"
            DBase.InitializeCommand()
            DBase.Command.CommandTimeout = DB_timeout
            DBase.AddParameter("@tv_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(Tvrtke_ID))
            Try
                DBase.FillDataSet(DSet, "DelInfo")
            Finally
                DBase.Dispose()
            End Try
            Return DSet
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    Public Function DBase_DeleteInfo_KONOBAR(ByVal Konobar_ID As Integer) As DataSet
        Try
            Dim DBase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DSet As New DataSet
            DBase.Command = Nothing
            DBase.SQL = "Osnovno_DeleteInfo_KONOBAR"
            DBase.InitializeCommand()
            DBase.Command.CommandTimeout = DB_timeout
            DBase.AddParameter("@kn_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(Konobar_ID))
            Try
                DBase.FillDataSet(DSet, "DelInfo")
            Finally
                DBase.Dispose()
            End Try
            Return DSet
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    Public Function DBase_DeleteInfo_GRUPE_PNP(ByVal GrupaPNP_ID As Integer) As DataSet
        Try
            Dim DBase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DSet As New DataSet
            DBase.Command = Nothing
            DBase.SQL = "Osnovno_DeleteInfo_GRUPE_PNP"
            DBase.InitializeCommand()
            DBase.Command.CommandTimeout = DB_timeout
            DBase.AddParameter("@gpnp_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(GrupaPNP_ID))
            Try
                DBase.FillDataSet(DSet, "DelInfo")
            Finally
                DBase.Dispose()
            End Try
            Return DSet
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    Public Function DBase_DeleteInfo_GRUPE_PDV(ByVal GrupaPDV_ID As Integer) As DataSet
        Try
            Dim DBase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DSet As New DataSet
            DBase.Command = Nothing
            DBase.SQL = "Osnovno_DeleteInfo_GRUPE_PDV"
            DBase.InitializeCommand()
            DBase.Command.CommandTimeout = DB_timeout
            DBase.AddParameter("@gpdv_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(GrupaPDV_ID))
            Try
                DBase.FillDataSet(DSet, "DelInfo")
            Finally
                DBase.Dispose()
            End Try
            Return DSet
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    Public Function DBase_DeleteInfo_SIROVINE(ByVal Sirovine_ID As Integer) As DataSet
        Try
            Dim DBase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DSet As New DataSet
            DBase.Command = Nothing
            DBase.SQL = "Osnovno_DeleteInfo_SIROVINE"
            DBase.InitializeCommand()
            DBase.Command.CommandTimeout = DB_timeout
            DBase.AddParameter("@si_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(Sirovine_ID))
            Try
                DBase.FillDataSet(DSet, "DelInfo")
            Finally
                DBase.Dispose()
            End Try
            Return DSet
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_DeleteInfo_ARTIKLI(ByVal Artikli_ID As Integer) As DataSet
        Try
            Dim DBase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DSet As New DataSet
            DBase.Command = Nothing
            DBase.SQL = "Osnovno_DeleteInfo_ARTIKLI"
            DBase.InitializeCommand()
            DBase.Command.CommandTimeout = DB_timeout
            DBase.AddParameter("@ar_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(Artikli_ID))
            Try
                DBase.FillDataSet(DSet, "DelInfo")
            Finally
                DBase.Dispose()
            End Try
            Return DSet
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


#End Region

#Region "Gets Data - IZVJESCA - FINANCIJSKO"

    ''' <summary>
    ''' Builds the basic financial summary for a day or a date range: one procedure call fills two
    ''' result tables and two output parameters, which are then copied and summed into a new
    ''' cls_izvj_Fin_OSNOVNO.
    ''' </summary>
    Public Function DBase_Izvjesca_Get_FINANCIJSKO_OSNOVNO(ByVal DateStart As Date, ByVal DateEnd As Date, ByVal inEnumPeriod As Enum_Period_Type) As cls_izvj_Fin_OSNOVNO

        ' Declared outside the Try so the Finally block can dispose it on success and on failure;
        ' the Nothing check there covers a failure in the constructor.
        Dim DBase As cls_db_DATABASE_API = Nothing
        Try

            ' '''''''''ATTENTION''''''''''---->
            '      In this scenario: Find OSNOVNO values for PERIOD Selected. 
            '      OSNOVNO includes:
            '           - RekapitulacijaPoreza_DTable
            '           - RekapitulacijaPoreza_DTable OSNOVICA for each Tax Rate
            ' '''''''''ATTENTION''''''''''<----

            DBase = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DSet As New DataSet
            Dim DnevniPolog As Double = 0
            Dim UkupnoUKasi As Double = 0

            ' Here the procedure name is set before Command is cleared; as in the DeleteInfo
            ' functions, both happen before InitializeCommand.
            DBase.SQL = "Izvjesca_Get_FINANCIJSKO"
            DBase.Command = Nothing
            DBase.InitializeCommand()
            DBase.Command.CommandTimeout = DB_timeout

            ' Adds exactly one period flag, chosen by inEnumPeriod and always sent as False; a
            ' value outside these three cases adds none of them.
            Select Case inEnumPeriod
                Case Enum_Period_Type.DNEVNO
                    DBase.AddParameter("@is_period_dnevni", SqlDbType.Bit, 1, False)
                Case Enum_Period_Type.PERIOD
                    DBase.AddParameter("@is_period_nadnevak", SqlDbType.Bit, 1, False)
                Case Enum_Period_Type.VRIJEME
                    DBase.AddParameter("@is_period_vrijeme", SqlDbType.Bit, 1, False)
            End Select
            ' All six @use_po_ switches are sent as False on every call.
            DBase.AddParameter("@use_po_konobarima", SqlDbType.Bit, 0, False)
            DBase.AddParameter("@use_po_grupama_artikala", SqlDbType.Bit, 0, False)
            DBase.AddParameter("@use_po_kategorijama_artikala", SqlDbType.Bit, 0, False)
            DBase.AddParameter("@use_po_kategorijama_pica", SqlDbType.Bit, 0, False)
            DBase.AddParameter("@use_po_kasama", SqlDbType.Bit, 0, False)
            DBase.AddParameter("@use_po_vrstama_placanja", SqlDbType.Bit, 0, False)
            ' Both output parameters start as DBNull; their values are read back from
            ' DBase.Command.Parameters after FillDataSet, and only for a daily period.
            DBase.AddParameter_Output("@RET_DNEVNI_POLOG", SqlDbType.Decimal, 10, DBNull.Value)
            DBase.AddParameter_Output("@RET_GOTOVINA_BLAGAJNA", SqlDbType.Decimal, 10, DBNull.Value)
            ' Both dates are sent for every period type, including DNEVNO, where DateEnd is not
            ' stored on the result.
            DBase.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            DBase.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
            ' At least two result tables are expected: Tables(0) with TOTAL, PDV and PNP per row,
            ' and Tables(1) whose first row holds the invoice count and range; an empty Tables(1)
            ' makes Rows(0) throw, and the Catch rethrows it.
            DBase.FillDataSet(DSet, "FinPeriodDetaljno")

            ' ''OSNOVNO:
            ' '' - RekapitulacijaPoreza_DTable
            ' '' - RekapitulacijaPoreza_DTable OSNOVICA for each Tax Rate
            Dim oClass As New cls_izvj_Fin_OSNOVNO
            ' Stored so consumers can tell whether SelectedDay or SelectedDay_Start and
            ' SelectedDay_End were filled.
            oClass.enum_PeriodType = inEnumPeriod

            'This is for GRID TOTAL. Rekapitulacija Poreza.
            '---------------------------------------------------------------------
            oClass.RekapitulacijaPoreza_DTable = DSet.Tables(0)
            ' The column is added to the table the procedure returned, so that table must not
            ' already have an OSNOVICA column or Columns.Add throws.
            oClass.RekapitulacijaPoreza_DTable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))

            'Fill OSNOVICA in datatable:
            Dim int_records As Integer = oClass.RekapitulacijaPoreza_DTable.Rows.Count
            Dim i As Integer
            Dim currTotal, currPDV, currPNP As Double
            ' OSNOVICA is the row total minus both taxes: TOTAL 125.00, PDV 20.00 and PNP 3.00
            ' give 102.00. With no rows this loop and the next do nothing, and the totals keep
            ' whatever the new object started with.
            For i = 0 To (int_records - 1)
                currTotal = mod_convert_data_DB_To_APP_Get_DOUBLE(oClass.RekapitulacijaPoreza_DTable.Rows(i).Item("TOTAL"))
                currPDV = mod_convert_data_DB_To_APP_Get_DOUBLE(oClass.RekapitulacijaPoreza_DTable.Rows(i).Item("PDV"))
                currPNP = mod_convert_data_DB_To_APP_Get_DOUBLE(oClass.RekapitulacijaPoreza_DTable.Rows(i).Item("PNP"))
                oClass.RekapitulacijaPoreza_DTable.Rows(i).Item("OSNOVICA") = currTotal - currPDV - currPNP
            Next

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'PODNIO:
            int_records = oClass.RekapitulacijaPoreza_DTable.Rows.Count
            ' A second pass adds the four columns of each row onto the tot_ fields, so
            ' tot_OSNOVICA equals tot_TOTAL minus tot_PDV minus tot_PNP up to Double rounding.
            For i = 0 To (int_records - 1)
                oClass.tot_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(oClass.RekapitulacijaPoreza_DTable.Rows(i).Item("OSNOVICA"))
                oClass.tot_TOTAL += mod_convert_data_DB_To_APP_Get_DOUBLE(oClass.RekapitulacijaPoreza_DTable.Rows(i).Item("TOTAL"))
                oClass.tot_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(oClass.RekapitulacijaPoreza_DTable.Rows(i).Item("PDV"))
                oClass.tot_PNP += mod_convert_data_DB_To_APP_Get_DOUBLE(oClass.RekapitulacijaPoreza_DTable.Rows(i).Item("PNP"))
            Next

            'Period Selected: 
            If inEnumPeriod = Enum_Period_Type.DNEVNO Then
                ' A daily period records only DateStart; the range fields stay unset.
                oClass.SelectedDay = DateStart
            Else
                oClass.SelectedDay_Start = DateStart
                oClass.SelectedDay_End = DateEnd
            End If

            ' All five invoice fields come from the first row of Tables(1); any further rows in
            ' that table are ignored.
            oClass.UkupanBrojRacuna = mod_convert_data_DB_To_APP_Get_INTEGER(DSet.Tables(1).Rows(0).Item("BrojRacuna"))
            oClass.PocetniRacun = mod_convert_data_DB_To_APP_Get_INTEGER(DSet.Tables(1).Rows(0).Item("PocetniRacun"))
            oClass.PocetniRacunFull = mod_convert_data_DB_To_APP_Get_TEXT(DSet.Tables(1).Rows(0).Item("PocetniRacunFull"))
            oClass.ZavrsniRacun = mod_convert_data_DB_To_APP_Get_INTEGER(DSet.Tables(1).Rows(0).Item("ZavrsniRacun"))
            oClass.ZavrsniRacunFull = mod_convert_data_DB_To_APP_Get_TEXT(DSet.Tables(1).Rows(0).Item("ZavrsniRacunFull"))

            'Ako je DNEVNO:
            If inEnumPeriod = Enum_Period_Type.DNEVNO Then
                ' A DBNull output value maps to 0, and a non-null Decimal is converted implicitly
                ' to the property type; for other period types neither DnevniPolog nor UkupnoUKasi
                ' is assigned here.
                If Not DBase.Command.Parameters.Item("@RET_DNEVNI_POLOG").Value Is DBNull.Value Then
                    oClass.DnevniPolog = DBase.Command.Parameters.Item("@RET_DNEVNI_POLOG").Value
                Else
                    oClass.DnevniPolog = 0
                End If
                If Not DBase.Command.Parameters.Item("@RET_GOTOVINA_BLAGAJNA").Value Is DBNull.Value Then
                    oClass.UkupnoUKasi = DBase.Command.Parameters.Item("@RET_GOTOVINA_BLAGAJNA").Value
                Else
                    oClass.UkupnoUKasi = 0
                End If
            End If

            ' Called last, after the table, totals, period dates and invoice fields are all set,
            ' so it works on the finished data.
            oClass.Fill_RekapitulacijaPoreza_Ukupno() 'ovo je OBAVEZNO ZA ISPUNIT!!!

            ' The Finally block disposes the API object before the caller receives the result.
            Return oClass

        Catch ex As Exception
            ' Same wrapping as the DeleteInfo functions: only the message and inner exception
            ' travel on.
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            ' Runs on every path, including after the Return, so the API object never outlives
            ' this call.
            If DBase IsNot Nothing Then DBase.Dispose()
        End Try

    End Function

#End Region

End Class
