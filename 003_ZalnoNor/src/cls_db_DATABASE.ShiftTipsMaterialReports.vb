' Builds report objects for shift, waiter, tips, sold-article, special and raw-material
' consumption reports by running stored procedures through cls_db_DATABASE_API and reworking the
' DataTables they return. The methods that call a procedure directly all follow the same sequence:
' set SQL and clear Command, call InitializeCommand, set CommandTimeout to DB_timeout, add
' parameters, call FillDataSet, copy the tables and totals into a report object, then dispose the
' API object. A Date whose Year is 1, which is the default value of an unset Date, marks a missing
' end date and reduces a range to a single day. The shift report reuses the basic and payment-type
' reports once per shift. The consumption report loops over active raw materials and reads each
' one's warehouse card.
Imports System.Data.SqlClient
Partial Public Class cls_db_DATABASE
    ' Current Database
    ' Command Timeout

#Region "Izvjesca"
    ''' <summary>
    ''' Builds the per-shift turnover report. It fetches the basic report once for the whole range,
    ''' then runs the payment-type report once for each shift row in InSmjeneObj, using that shift's
    ''' start and end. Each shift contributes one row of id, name and total. All header fields and
    ''' totals of the result come from the basic report. The shift rows only fill
    ''' Promet_PO_SMJENAMA_DTable.
    ''' </summary>
    Public Function DBase_Izvjesca_Get_FINANCIJSKO_PO_SMJENAMA(ByVal DateStart As Date, _
                                                               ByVal DateEnd As Date, _
                                                               ByVal InSmjeneObj As cls_osn_SMJENA_List, _
                                                               ByVal inEnumPeriod As Enum_Period_Type) As cls_izvj_Fin_SMJENE

        ' Any failure inside, including one from the nested report calls, is rethrown by the Catch
        ' below as a new Exception that carries the same message and inner exception.
        Try
            ' Dohvati osnovne podatke za promet po smjenama
            Dim Query_DayStart As Date, Query_DayEnd As Date, Query_SmjenaName As String = ""

            ' Put info into DTALbes
            Dim dTable As DataTable
            ' The row count is read once before the loop. Rows added to the shift list after this
            ' point would not be processed.
            Dim dTable_row_Count As Integer
            dTable_row_Count = InSmjeneObj.Lista_DTable.Rows.Count
            ' The column order here must match the argument order of dTable.Rows.Add inside the
            ' loop: id, name, total.
            dTable = New DataTable
            dTable.Columns.Add("sm_id_pk", System.Type.GetType("System.Int32"))
            dTable.Columns.Add("sm_name", System.Type.GetType("System.String"))
            ' OSNOVNO
            dTable.Columns.Add("TOTAL", System.Type.GetType("System.Double"))

            ' Dohvati osnovne podatke
            Dim Obj_Osnovno As cls_izvj_Fin_OSNOVNO
            ' This call runs before the loop and uses the full DateStart/DateEnd range. Its result
            ' supplies the period fields, the tax recapitulation table and every total copied
            ' below.
            Obj_Osnovno = DBase_Izvjesca_Get_FINANCIJSKO_OSNOVNO(DateStart, DateEnd, inEnumPeriod)

            ' Reused on every pass of the loop. Only its tot_TOTAL is read before the next call
            ' replaces it.
            Dim Obj_IzvjescaFin_VrstePlacanja As cls_izvj_Fin_VRSTE_PLACANJA
            ' With an empty shift list the loop body never runs, and the result has an empty shift
            ' table but still carries the basic totals.
            For i = 0 To dTable_row_Count - 1 Step 1
                ' Dohvati podatke za promet po smjenama
                Query_SmjenaName = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(InSmjeneObj.Lista_DTable.Rows(i)("sm_name"))
                ' sm_start and sm_end are passed on as the shift's window together with the outer
                ' date range. How they are combined is left to the payment-type method.
                Query_DayStart = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(InSmjeneObj.Lista_DTable.Rows(i)("sm_start"))
                Query_DayEnd = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(InSmjeneObj.Lista_DTable.Rows(i)("sm_end"))

                ' A full payment-type report is built for each shift, so the number of database
                ' round trips grows with the number of shifts.
                Obj_IzvjescaFin_VrstePlacanja = DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA(DateStart, DateEnd, Query_SmjenaName, Query_DayStart, Query_DayEnd, inEnumPeriod)

                ' Dodaj podatke o ukupnom prometu u pojedinoj smjeni
                dTable.Rows.Add(InSmjeneObj.Lista_DTable.Rows(i)("sm_id_pk"), Query_SmjenaName, Obj_IzvjescaFin_VrstePlacanja.tot_TOTAL)
            Next

            ' Punjenje OBJECT-a za PO SMJENAMA
            Dim Obj_IzvjescaFin_Smjene As New cls_izvj_Fin_SMJENE
            ' The period type and selected days are taken from the basic report, not from
            ' inEnumPeriod directly.
            Obj_IzvjescaFin_Smjene.enum_PeriodType = Obj_Osnovno.enum_PeriodType
            Obj_IzvjescaFin_Smjene.SelectedDay = Obj_Osnovno.SelectedDay
            Obj_IzvjescaFin_Smjene.SelectedDay_Start = Obj_Osnovno.SelectedDay_Start
            Obj_IzvjescaFin_Smjene.SelectedDay_End = Obj_Osnovno.SelectedDay_End

            ' Podaci koji se ponavljaju
            Obj_IzvjescaFin_Smjene.RekapitulacijaPoreza_DTable = Obj_Osnovno.RekapitulacijaPoreza_DTable
            ' The locally built per-shift table is the only data in the result that does not come
            ' from Obj_Osnovno.
            Obj_IzvjescaFin_Smjene.Promet_PO_SMJENAMA_DTable = dTable

            ' OsnovnoInfo
            Obj_IzvjescaFin_Smjene.tot_TOTAL = Obj_Osnovno.tot_TOTAL
            Obj_IzvjescaFin_Smjene.tot_OSNOVICA = Obj_Osnovno.tot_OSNOVICA
            Obj_IzvjescaFin_Smjene.tot_PDV = Obj_Osnovno.tot_PDV
            Obj_IzvjescaFin_Smjene.tot_PNP = Obj_Osnovno.tot_PNP
            Obj_IzvjescaFin_Smjene.DnevniPolog = Obj_Osnovno.DnevniPolog
            Obj_IzvjescaFin_Smjene.UkupnoUKasi = Obj_Osnovno.UkupnoUKasi
            Obj_IzvjescaFin_Smjene.UkupanBrojRacuna = Obj_Osnovno.UkupanBrojRacuna
            Obj_IzvjescaFin_Smjene.PocetniRacun = Obj_Osnovno.PocetniRacun
            Obj_IzvjescaFin_Smjene.PocetniRacunFull = Obj_Osnovno.PocetniRacunFull
            Obj_IzvjescaFin_Smjene.ZavrsniRacun = Obj_Osnovno.ZavrsniRacun
            Obj_IzvjescaFin_Smjene.ZavrsniRacunFull = Obj_Osnovno.ZavrsniRacunFull

            ' 05.07.2014
            Obj_IzvjescaFin_Smjene.Fill_RekapitulacijaPoreza_Ukupno()

            ' The result is returned only after Fill_RekapitulacijaPoreza_Ukupno has run on the
            ' copied tax table.
            Return Obj_IzvjescaFin_Smjene

        Catch ex As Exception
            ' Callers receive a new Exception, not the original object, so they can only inspect
            ' the message and the inner exception.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Builds one waiter's payment-type report for a day or a range. When DateEnd is unset it
    ''' becomes a daily report for DateStart. The procedure's first two result sets become the main
    ''' and details tables, and tot_TOTAL is summed from the details table's TOTAL column.
    ''' </summary>
    Public Function DBase_Izvjesca_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA_BY_KONOBAR_ID(ByVal DateStart As Date, _
                                                                      ByVal DateEnd As Date, _
                                                                      ByVal konID As Integer, _
                                                                      ByVal konName As String) As cls_izvj_Fin_KONOBAR_PROMET
        ' If anything below fails before the Dispose call, the exception passes to the Catch,
        ' which rethrows it.
        Try
            Dim IsOneDay As Boolean
            ' Year 1 is what an unset Date holds. For example, DateStart 2.3. with an unset
            ' DateEnd gives IsOneDay True and DateEnd equal to DateStart, so both @day_start and
            ' @day_end carry the same day.
            If DateEnd.Year <> 1 Then
                IsOneDay = False
            Else
                IsOneDay = True
                DateEnd = DateStart
            End If

            ' A new API object is created for each call and disposed near the end, so no command
            ' state is shared between report methods.
            Dim cmdDBase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DSet_Report As New DataSet
            ' SQL is set before InitializeCommand. Command is cleared first, so the CommandTimeout
            ' line must come after InitializeCommand or it would dereference Nothing.
            cmdDBase.SQL = "Izvjesca_Get_FINANCIJSKO_BY_KONOBAR_ID"
            cmdDBase.Command = Nothing
            cmdDBase.InitializeCommand()
            cmdDBase.Command.CommandTimeout = DB_timeout

            ' Result value
            cmdDBase.AddParameter_Output("@RET_DNEVNI_POLOG", SqlDbType.Decimal, 10, DBNull.Value)

            ' Ako je datum same dan, to je dnevni izvjestaj
            ' Ako je DateEnd=1, onda je IsOneDay popunjeno na fn GET_Query_DATE_END_DAY_OneOrMoreFromTempTable()
            cmdDBase.AddParameter("@is_dnevni_izvjestaj", SqlDbType.Bit, 1, IsOneDay)

            ' Ulazni parametri
            cmdDBase.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            ' In the one-day case this is DateStart again, because DateEnd was overwritten above.
            cmdDBase.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))

            ' Konobar ID
            cmdDBase.AddParameter("@rz_konobar_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(konID))

            ' Filling the DataSet executes the procedure, so the output parameter
            ' @RET_DNEVNI_POLOG is only read after this line.
            cmdDBase.FillDataSet(DSet_Report, "Report")

            ' Return KONOBERovo
            Dim Retval_KonobarProdukcija As New cls_izvj_Fin_KONOBAR_PROMET
            ' The daily deposit is taken only for one-day reports. A DBNull output becomes 0. For
            ' a range, DnevniPolog keeps whatever value the new object starts with.
            If IsOneDay = True Then
                If cmdDBase.Command.Parameters("@RET_DNEVNI_POLOG").Value IsNot DBNull.Value Then
                    Retval_KonobarProdukcija.DnevniPolog = cmdDBase.Command.Parameters("@RET_DNEVNI_POLOG").Value
                Else
                    Retval_KonobarProdukcija.DnevniPolog = 0
                End If
            End If

            ' Period
            If IsOneDay = False Then
                ' Only a range sets SelectedDay_START and SelectedDay_END. Only a single day sets
                ' SelectedDay.
                Retval_KonobarProdukcija.enum_PeriodType = Enum_Period_Type.PERIOD
                Retval_KonobarProdukcija.SelectedDay_START = DateStart
                Retval_KonobarProdukcija.SelectedDay_END = DateEnd
            Else
                Retval_KonobarProdukcija.enum_PeriodType = Enum_Period_Type.DNEVNO
                Retval_KonobarProdukcija.SelectedDay = DateStart
            End If

            ' Konobar info
            Retval_KonobarProdukcija.Konobar_ID = konID
            ' The id and name are copied as given. Nothing here checks that konName belongs to
            ' konID.
            Retval_KonobarProdukcija.Konobar_Name = konName

            ' The procedure must return at least two result sets: index 0 is the main table and
            ' index 1 the details table.
            Retval_KonobarProdukcija.Promet_PO_NACINU_PLACANJA_MAIN_DTable = DSet_Report.Tables(0)
            Retval_KonobarProdukcija.Promet_PO_NACINU_PLACANJA_DETAILS_DTable = DSet_Report.Tables(1)

            ' 07.08.2014
            ' Form Promet_PO_NACINU_PLACANJA_DTable & Promet_PO_NACINU_PLACANJA_MAIN_SYS
            Retval_KonobarProdukcija.Fill_DataTable_PoNacinuPlacanja_SYS()

            ' Total Value
            Retval_KonobarProdukcija.tot_TOTAL = 0
            ' The total is summed from the details table. For example, rows with TOTAL 10.5 and
            ' 4.5 give tot_TOTAL 15.0. An empty details table leaves it at 0.
            For i = 0 To Retval_KonobarProdukcija.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count - 1 Step 1
                Retval_KonobarProdukcija.tot_TOTAL += mod_convert_data_DB_To_APP_Get_DOUBLE(Retval_KonobarProdukcija.Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(i).Item("TOTAL"))
            Next

            ' Disposing here does not affect the returned DataTables, because an ADO.NET DataSet
            ' holds its data without a live connection.
            cmdDBase.Dispose()
            Return Retval_KonobarProdukcija

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Builds the tips report for a date range. Unlike the waiter and sold-article methods, it does
    ''' not treat Year 1 as an unset end date. The caller's period type alone decides which flag
    ''' parameter is sent and which date fields are filled.
    ''' </summary>
    Public Function DBase_Izvjesca_Get_FINANCIJSKO_NAPOJNICE(ByVal DateStart As Date, _
                                                             ByVal DateEnd As Date, _
                                                             ByVal inEnumPeriod As Enum_Period_Type) As cls_izvj_Fin_NAPOJNICE
        Try
            Dim cmdDBase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DSet_IzvjescaFin_NAPOJNICE As New DataSet
            Dim NapojniceTot As Double = 0
            Dim TipPlacanjaTot As Double = 0

            ' The same setup order applies: SQL, clear Command, InitializeCommand, then timeout.
            cmdDBase.SQL = "Izvjesca_Get_FINANCIJSKO_NAPOJNICE"
            cmdDBase.Command = Nothing
            cmdDBase.InitializeCommand()
            cmdDBase.Command.CommandTimeout = DB_timeout

            ' Exactly one flag parameter, named after the period type, is added with value False.
            ' A period type outside these three cases adds no flag at all.
            Select Case inEnumPeriod
                Case Enum_Period_Type.DNEVNO
                    cmdDBase.AddParameter("@is_period_dnevni", SqlDbType.Bit, 1, False)
                Case Enum_Period_Type.PERIOD
                    cmdDBase.AddParameter("@is_period_nadnevak", SqlDbType.Bit, 1, False)
                Case Enum_Period_Type.VRIJEME
                    cmdDBase.AddParameter("@is_period_vrijeme", SqlDbType.Bit, 1, False)
            End Select

            ' Parameters
            cmdDBase.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            ' DateEnd is passed unchanged, so a daily call needs the caller to supply a usable end
            ' date.
            cmdDBase.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))

            ' Fill dTables
            cmdDBase.FillDataSet(DSet_IzvjescaFin_NAPOJNICE, "FinNapojnice")

            ' Save data to Class Object
            Dim Retval_Fin_NAPOJNICE As New cls_izvj_Fin_NAPOJNICE

            ' Any period type other than DNEVNO fills SelectedDay_Start and SelectedDay_End. Only
            ' DNEVNO fills SelectedDay.
            Retval_Fin_NAPOJNICE.enum_PeriodType = inEnumPeriod
            If inEnumPeriod <> Enum_Period_Type.DNEVNO Then
                Retval_Fin_NAPOJNICE.SelectedDay_Start = DateStart
                Retval_Fin_NAPOJNICE.SelectedDay_End = DateEnd
            Else
                Retval_Fin_NAPOJNICE.SelectedDay = DateStart
            End If

            ' Promet_PO_KONOBARIMA_NAPOJNICE_RAW_DTable
            Retval_Fin_NAPOJNICE.Promet_PO_KONOBARIMA_NAPOJNICE_RAW_DTable = DSet_IzvjescaFin_NAPOJNICE.Tables(0)

            ' Fill total for all waiters
            Retval_Fin_NAPOJNICE.Fill_ALL()

            cmdDBase.Dispose()

            ' The result holds the procedure's first result set as the raw per-waiter table, plus
            ' whatever Fill_ALL derived from it.
            Return Retval_Fin_NAPOJNICE

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

#Region "MATERIJALNO"
    ''' <summary>
    ''' Builds the sold-articles report. It runs Izvjesca_Get_PRODANI_ARTIKLI, adds an OSNOVICA
    ''' column to the second result set computed as TOTAL minus PDV minus PNP per row, then picks
    ''' the single-day or range constructor. The unset-end-date test only chooses the constructor.
    ''' The flag parameter still follows inEnumPeriod.
    ''' </summary>
    Public Function DBase_Izvjesca_Get_MATARIJALNO_PRODAJA_ARTIKLA(ByVal SelDay_Start As Date, _
                                                                   ByVal SelDay_End As Date, _
                                                                   ByVal inEnumPeriod As Enum_Period_Type) As cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno

        Try
            ' 1.Database Funkcije
            Dim IsOneDay As Boolean
            ' Year 1 means no end date was given. The end then equals the start, so the query
            ' covers one day and the single-day constructor is used.
            If SelDay_End.Year <> 1 Then
                IsOneDay = False
            Else
                IsOneDay = True
                SelDay_End = SelDay_Start
            End If

            Dim cmdDBase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DSet_Report As New DataSet

            ' Here Command is cleared before SQL is set. Either order works, as long as both
            ' happen before InitializeCommand.
            cmdDBase.Command = Nothing
            cmdDBase.SQL = "Izvjesca_Get_PRODANI_ARTIKLI"
            cmdDBase.InitializeCommand()
            cmdDBase.Command.CommandTimeout = DB_timeout

            ' Enum period
            Select Case inEnumPeriod
                Case Enum_Period_Type.DNEVNO
                    ' DNEVNO and PERIOD both send @is_period_nadnevak. Only VRIJEME sends
                    ' @is_period_vrijeme. Each is sent with value False.
                    cmdDBase.AddParameter("@is_period_nadnevak", SqlDbType.Bit, 1, False)
                Case Enum_Period_Type.PERIOD
                    cmdDBase.AddParameter("@is_period_nadnevak", SqlDbType.Bit, 1, False)
                Case Enum_Period_Type.VRIJEME
                    cmdDBase.AddParameter("@is_period_vrijeme", SqlDbType.Bit, 1, False)
            End Select

            ' Parameters
            cmdDBase.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(SelDay_Start))
            cmdDBase.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(SelDay_End))

            ' Table index 0 is passed straight to the constructor. Table index 1 is the per-row
            ' table that receives OSNOVICA.
            cmdDBase.FillDataSet(DSet_Report, "list_prodani_artikli")

            '' Dodatne kolone
            '' - Osnovica
            DSet_Report.Tables(1).Columns.Add("OSNOVICA", System.Type.GetType("System.Double"))

            ' These hold one row's values at a time and are overwritten on each pass.
            Dim dTable_row_Count As Integer
            Dim TotalCijena As Double
            Dim TotalPDV As Double
            Dim TotalPNP As Double

            ' Dodaj pojedinačne podatke
            dTable_row_Count = DSet_Report.Tables(1).Rows.Count
            ' For example, a row with TOTAL 125, PDV 25 and PNP 0 gets OSNOVICA 100. The column
            ' was added after the fill, so every row starts without a value until this loop sets
            ' it.
            For i = 0 To dTable_row_Count - 1 Step 1
                ' Total
                TotalCijena = mod_convert_data_DB_To_APP_Get_DOUBLE(DSet_Report.Tables(1).Rows(i)("TOTAL"))
                ' PDV
                TotalPDV = mod_convert_data_DB_To_APP_Get_DOUBLE(DSet_Report.Tables(1).Rows(i)("PDV"))
                ' PNP
                TotalPNP = mod_convert_data_DB_To_APP_Get_DOUBLE(DSet_Report.Tables(1).Rows(i)("PNP"))
                ' Osnovica
                DSet_Report.Tables(1).Rows(i).Item("OSNOVICA") = TotalCijena - TotalPDV - TotalPNP
            Next

            ' CONSTRUCTOR
            Dim Retval_Mat As cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno
            ' The range constructor receives both dates. The single-day one receives only
            ' SelDay_Start, which already equals SelDay_End here.
            If IsOneDay = False Then
                Retval_Mat = New cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno(DSet_Report.Tables(0), DSet_Report.Tables(1), SelDay_Start, SelDay_End)
            Else
                ' Ako je dan, postoji dnevni izvjestaj
                Retval_Mat = New cls_izvj_Mat_PRODANI_ARTIKLI_Osnovno(DSet_Report.Tables(0), DSet_Report.Tables(1), SelDay_Start)
            End If

            ' Set after construction, so the caller's period type replaces whatever the
            ' constructor stored.
            Retval_Mat.enum_PeriodType = inEnumPeriod
            ' Runs last, after the OSNOVICA values and the period type are in place.
            Retval_Mat.Fill_RekapitulacijaPoreza_Ukupno()

            ' 4.Release Object
            cmdDBase.Dispose()

            ' The API object is disposed just before this return on the success path.
            Return Retval_Mat

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Runs the sold-articles procedure with optional filters taken from the passed object, then
    ''' writes the results back into that same object and returns it. The caller's instance is
    ''' changed in place: its date fields, result table, view, total and sort settings are all
    ''' overwritten.
    ''' </summary>
    Public Function DBase_Izvjesca_Get_MATARIJALNO_POSEBNO_IZVJESCE(ByVal SelQueryParamsObj As cls_izvj_Mat_POSEBNO) As cls_izvj_Mat_POSEBNO

        Try
            ' 1.Database Funkcije
            Dim IsOneDay As Boolean
            ' The test here runs the other way from the sibling methods. An unset Selected_Day
            ' keeps the caller's start and end. A set Selected_Day overwrites both
            ' Selected_Day_Start and Selected_Day_End with that day.
            If SelQueryParamsObj.Selected_Day.Year = 1 Then
                IsOneDay = False
            Else
                IsOneDay = True
                SelQueryParamsObj.Selected_Day_Start = SelQueryParamsObj.Selected_Day
                SelQueryParamsObj.Selected_Day_End = SelQueryParamsObj.Selected_Day
            End If

            ' Same procedure as the plain sold-articles report, but called with extra filter
            ' parameters.
            Dim cmdDBase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DSet_Report As New DataSet

            cmdDBase.SQL = "Izvjesca_Get_PRODANI_ARTIKLI"
            cmdDBase.Command = Nothing
            cmdDBase.InitializeCommand()
            cmdDBase.Command.CommandTimeout = DB_timeout

            ' Enum period
            Select Case SelQueryParamsObj.enum_PeriodType
                Case Enum_Period_Type.DNEVNO
                    cmdDBase.AddParameter("@is_period_nadnevak", SqlDbType.Bit, 1, False)
                Case Enum_Period_Type.PERIOD
                    cmdDBase.AddParameter("@is_period_nadnevak", SqlDbType.Bit, 1, False)
                Case Enum_Period_Type.VRIJEME
                    cmdDBase.AddParameter("@is_period_vrijeme", SqlDbType.Bit, 1, False)
            End Select

            ' Parameters
            cmdDBase.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(SelQueryParamsObj.Selected_Day_Start))
            ' These dates are the possibly overwritten fields on the passed object, not its
            ' original range.
            cmdDBase.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(SelQueryParamsObj.Selected_Day_End))

            ' KONOBAR
            If SelQueryParamsObj.Konobar_ID <> -1 Then
                cmdDBase.AddParameter("@KonobarID", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(SelQueryParamsObj.Konobar_ID))
            End If

            ' STOL
            If SelQueryParamsObj.Stol_ID <> -1 Then
                cmdDBase.AddParameter("@StolID", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(SelQueryParamsObj.Stol_ID))
            End If

            ' pay_type_id
            If SelQueryParamsObj.PayType_ID <> -1 Then
                cmdDBase.AddParameter("@pay_type_id", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(SelQueryParamsObj.PayType_ID))
            End If

            ' Tvrtka
            If SelQueryParamsObj.Tvrtka_ID <> -1 Then
                cmdDBase.AddParameter("@tvrtka_id", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(SelQueryParamsObj.Tvrtka_ID))
            End If

            ' NARUCITELJ
            If SelQueryParamsObj.Narucitelj_ID <> -1 Then
                cmdDBase.AddParameter("@NaruciteljID", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(SelQueryParamsObj.Narucitelj_ID))
            End If

            ' Kasa
            If SelQueryParamsObj.Kasa_ID <> -1 Then
                cmdDBase.AddParameter("@KasaID", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(SelQueryParamsObj.Kasa_ID))
            End If

            ' Artikal_Kategorija_ID
            If SelQueryParamsObj.Artikal_Kategorija_ID <> -1 Then
                cmdDBase.AddParameter("@Artikal_Kategorija_ID", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(SelQueryParamsObj.Artikal_Kategorija_ID))
            End If

            ' Artikal_Grupa_ID
            If SelQueryParamsObj.Artikal_Grupa_ID <> -1 Then
                cmdDBase.AddParameter("@Artikal_Grupa_ID", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(SelQueryParamsObj.Artikal_Grupa_ID))
            End If

            ' The filled table is read back below by this same name, so the two strings must stay
            ' in step.
            cmdDBase.FillDataSet(DSet_Report, "MatPeriodPosIzvjesce")

            ' Total SUM
            Dim i As Integer
            Dim dTable_row_Count As Integer

            ' ResultDTable and ResultDView are replaced, so any earlier results held by the object
            ' are dropped.
            With SelQueryParamsObj
                ' Get main Data table
                .ResultDTable = DSet_Report.Tables("MatPeriodPosIzvjesce")

                ' Fill Data view with dTable
                .ResultDView = .ResultDTable.DefaultView

                dTable_row_Count = .ResultDTable.Rows.Count
                .Total = 0
                ' Total is reset before summing the Total column. For example, rows of 20 and 35
                ' give 55, and no rows give 0.
                For i = 0 To dTable_row_Count - 1 Step 1
                    .Total += mod_convert_data_DB_To_APP_Get_DOUBLE(.ResultDTable.Rows(i)("Total"))
                Next
            End With

            With SelQueryParamsObj
                ' The sort state is reset to index 0 with an empty description each time new
                ' results arrive.
                .SortBy_Index = 0
                .SortBy_Description = ""

                ' 4.Release Object
                cmdDBase.Dispose()

                ' The same object that came in is returned, now holding the results.
                Return SelQueryParamsObj
            End With

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Builds the sold-articles-by-group report. It adds and computes OSNOVICA, as TOTAL minus PDV
    ''' minus PNP, on result sets 1, 2 and 3, and passes all four tables to the constructor with the
    ''' dates and period type. An unset end date becomes the start date, and a waiter id of -1 means
    ''' all waiters.
    ''' </summary>
    Public Function DBase_Izvjesca_Get_MATARIJALNO_PRODAJA_ARTIKLA_PO_GRUPAMA(ByVal SelDay_Start As Date, _
                                                                              ByVal SelDay_End As Date, _
                                                                              ByVal Konobar_ID As Integer, _
                                                                              ByVal Konobar_Name As String, _
                                                                              ByVal inEnumPeriod As Enum_Period_Type) As cls_izvj_Mat_PRODANI_ARTIKLI_Po_Grupama

        Try
            ' 1.Database Functions
            If SelDay_End.Year = 1 Then
                ' Only the end date is adjusted. No one-day flag is kept, and the single
                ' constructor below receives both dates.
                SelDay_End = SelDay_Start
            End If

            Dim cmdDBase As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DSet_Report As New DataSet

            cmdDBase.Command = Nothing
            cmdDBase.SQL = "Izvjesca_Get_PRODANI_ARTIKLI_PO_GRUPAMA"
            cmdDBase.InitializeCommand()
            cmdDBase.Command.CommandTimeout = DB_timeout

            ' Enum period
            Select Case inEnumPeriod
                Case Enum_Period_Type.DNEVNO
                    cmdDBase.AddParameter("@is_period_nadnevak", SqlDbType.Bit, 1, False)
                Case Enum_Period_Type.PERIOD
                    cmdDBase.AddParameter("@is_period_nadnevak", SqlDbType.Bit, 1, False)
                Case Enum_Period_Type.VRIJEME
                    cmdDBase.AddParameter("@is_period_vrijeme", SqlDbType.Bit, 1, False)
            End Select

            ' Parameters
            cmdDBase.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(SelDay_Start))
            ' In the one-day case @day_end equals @day_start.
            cmdDBase.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(SelDay_End))

            ' Konobar info
            If Konobar_ID <> -1 Then
                ' The waiter filter is added only for a real id. With -1 the procedure runs
                ' without @kn_id_pk.
                cmdDBase.AddParameter("@kn_id_pk", SqlDbType.Int, 12, Konobar_ID)
            End If

            cmdDBase.FillDataSet(DSet_Report, "list_prodani_artikli_po_grupama")

            ' Dodatne kolone
            ' - Osnovica
            DSet_Report.Tables(1).Columns.Add("OSNOVICA", System.Type.GetType("System.Double"))
            ' The procedure must return at least four result sets. Indexes 1 to 3 each get their
            ' own OSNOVICA column.
            DSet_Report.Tables(2).Columns.Add("OSNOVICA", System.Type.GetType("System.Double"))
            DSet_Report.Tables(3).Columns.Add("OSNOVICA", System.Type.GetType("System.Double"))

            ' i and the three totals are shared across the three loops below. Each loop resets
            ' them per row, so no value carries from one table to the next.
            Dim dTable_row_Count As Integer
            Dim i As Integer
            Dim TotalCijena As Double
            Dim TotalPDV As Double
            Dim TotalPNP As Double
            ' Declared here but assigned only after all three OSNOVICA loops have finished.
            Dim Retval_Roba As cls_izvj_Mat_PRODANI_ARTIKLI_Po_Grupama

            ' Same rule for each table: OSNOVICA equals TOTAL minus PDV minus PNP. For example,
            ' TOTAL 50, PDV 10 and PNP 1.5 give 38.5.
            dTable_row_Count = DSet_Report.Tables(1).Rows.Count
            For i = 0 To dTable_row_Count - 1 Step 1
                ' Total
                TotalCijena = mod_convert_data_DB_To_APP_Get_DOUBLE(DSet_Report.Tables(1).Rows(i)("TOTAL"))
                ' PDV
                TotalPDV = mod_convert_data_DB_To_APP_Get_DOUBLE(DSet_Report.Tables(1).Rows(i)("PDV"))
                ' PNP
                TotalPNP = mod_convert_data_DB_To_APP_Get_DOUBLE(DSet_Report.Tables(1).Rows(i)("PNP"))
                ' Osnovica
                DSet_Report.Tables(1).Rows(i).Item("OSNOVICA") = TotalCijena - TotalPDV - TotalPNP
            Next

            ' Second table, same computation as above.
            dTable_row_Count = DSet_Report.Tables(2).Rows.Count
            For i = 0 To dTable_row_Count - 1 Step 1
                ' Total
                TotalCijena = mod_convert_data_DB_To_APP_Get_DOUBLE(DSet_Report.Tables(2).Rows(i)("TOTAL"))
                ' PDV
                TotalPDV = mod_convert_data_DB_To_APP_Get_DOUBLE(DSet_Report.Tables(2).Rows(i)("PDV"))
                ' PNP
                TotalPNP = mod_convert_data_DB_To_APP_Get_DOUBLE(DSet_Report.Tables(2).Rows(i)("PNP"))
                ' Osnovica
                DSet_Report.Tables(2).Rows(i).Item("OSNOVICA") = TotalCijena - TotalPDV - TotalPNP
            Next

            ' Third table, same computation.
            dTable_row_Count = DSet_Report.Tables(3).Rows.Count
            For i = 0 To dTable_row_Count - 1 Step 1
                ' Total
                TotalCijena = mod_convert_data_DB_To_APP_Get_DOUBLE(DSet_Report.Tables(3).Rows(i)("TOTAL"))
                ' PDV
                TotalPDV = mod_convert_data_DB_To_APP_Get_DOUBLE(DSet_Report.Tables(3).Rows(i)("PDV"))
                ' PNP
                TotalPNP = mod_convert_data_DB_To_APP_Get_DOUBLE(DSet_Report.Tables(3).Rows(i)("PNP"))
                ' Osnovica
                DSet_Report.Tables(3).Rows(i).Item("OSNOVICA") = TotalCijena - TotalPDV - TotalPNP
            Next

            ' CONSTRUCTOR
            Retval_Roba = New cls_izvj_Mat_PRODANI_ARTIKLI_Po_Grupama(DSet_Report.Tables(0), DSet_Report.Tables(1), DSet_Report.Tables(2), DSet_Report.Tables(3), SelDay_Start, SelDay_End, inEnumPeriod)
            ' The waiter id and name are stored as passed, including -1 for an unfiltered report.
            Retval_Roba.Konobar_ID = Konobar_ID
            Retval_Roba.Konobar_Name = Konobar_Name

            ' Called after the tables are built and the waiter info is set.
            Retval_Roba.Fill_RekapitulacijaPoreza_Ukupno()

            ' 4.Release Object
            cmdDBase.Dispose()

            ' The API object is disposed just before this return on the success path.
            Return Retval_Roba

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Builds a raw-material consumption report without calling a procedure directly. It asks
    ''' var_DatabaseObject for the active goods-only raw materials, then reads each one's warehouse
    ''' card for the selected range. It picks the consumption quantity and value according to the
    ''' object's document and payment-type settings, and adds a row only when the quantity is
    ''' non-zero. It also accumulates the overall total and the per-category totals. The passed
    ''' object is filled and returned.
    ''' </summary>
    Public Function DBase_Izvjesca_Get_MATARIJALNO_UTROSAK_SIROVINE_ALL(ByVal InObj As cls_izvj_Mat_UTROSAK_SIROVINE) As cls_izvj_Mat_UTROSAK_SIROVINE
        Try

            ' Everything inside this With writes to InObj, so the caller's object ends up holding
            ' the new table, view and totals.
            With InObj
                ' Non Editabile values
                .SortBy_Index = 0
                ' The sort state is reset, as in the special report.
                .SortBy_Description = ""

                ' Create DTable ResultDTable
                .ResultDTable = New DataTable
                .ResultDTable.Columns.Add("si_id_pk", System.Type.GetType("System.Int32"))
                .ResultDTable.Columns.Add("si_sifra", System.Type.GetType("System.String"))
                .ResultDTable.Columns.Add("si_ime", System.Type.GetType("System.String"))
                .ResultDTable.Columns.Add("si_jmj", System.Type.GetType("System.String"))
                .ResultDTable.Columns.Add("si_kategorija_fk", System.Type.GetType("System.Int32"))
                .ResultDTable.Columns.Add("si_grupa_fk", System.Type.GetType("System.Int32"))
                .ResultDTable.Columns.Add("sysk_name", System.Type.GetType("System.String"))
                .ResultDTable.Columns.Add("gs_name", System.Type.GetType("System.String"))
                .ResultDTable.Columns.Add("KOLICINA", System.Type.GetType("System.Double"))
                .ResultDTable.Columns.Add("ProsNabCijena_VPC", System.Type.GetType("System.Double"))
                ' Ukupno_VPC receives the consumption value chosen below, while ProsNabCijena_VPC
                ' takes the card's average price at the end.
                .ResultDTable.Columns.Add("Ukupno_VPC", System.Type.GetType("System.Double"))

                ' Dohvati podatke o SVIM sirovinama aktivnim i njihovim ID-ijevima
                Dim SirLista As New cls_osn_SIROVINA_List
                ' Only rows with IS_ACTIVE 1 and ONLY_ROBA True are requested. The list returned
                ' by var_DatabaseObject then replaces the query object.
                SirLista.Query_IS_ACTIVE = 1
                SirLista.Query_ONLY_ROBA = True
                SirLista = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(SirLista)

                Dim i As Integer
                Dim SirID As Integer
                Dim Obj_SirInfo As cls_sklad_REPORT_Sirovina_Info_Full

                Dim UtrosakKolicina As Double
                Dim UtrosakFin As Double

                ' The material count is taken once before the loop.
                Dim SirKol As Integer = SirLista.Lista_DTable.Rows.Count

                ' All five totals are reset, so calling this twice on the same object does not
                ' double them.
                .Total_PICE = 0
                .Total_HRANA = 0
                .Total_OSTALO = 0
                .Total_TRGOVINA = 0
                .Total = 0

                ' Each material costs a separate card lookup. An empty list leaves an empty table
                ' with all totals at 0.
                For i = 0 To SirKol - 1 Step 1
                    SirID = SirLista.Lista_DTable.Rows(i)("si_id_pk")

                    ' Selected_Day_End is passed twice and Date.MinValue once, in the order
                    ' DBase_Skladiste_Get_SIROVINA_INFO expects.
                    Obj_SirInfo = DBase_Skladiste_Get_SIROVINA_INFO(SirID, .Selected_Day_Start, .Selected_Day_End, .Selected_Day_End, Date.MinValue)

                    ' Ukupan
                    If .SviSkladisniDokumenti = True Then
                        ' == SVE
                        UtrosakKolicina = Obj_SirInfo.v_kartica_Izlaz_KOLICINA
                        ' The settings are checked in priority order: SviSkladisniDokumenti first,
                        ' then a specific PayType_ID, then PayType_Exclude_ID, and finally
                        ' invoice-only consumption when both ids are -1.
                        UtrosakFin = Obj_SirInfo.v_kartica_Izlaz_UKUPNO
                    Else
                        If .PayType_ID <> -1 Then
                            ' == POJEDINACAN
                            UtrosakKolicina = Obj_SirInfo.Get_Utrosak_KOLICINA_By_PayType_ID(.PayType_ID)
                            ' A specific payment type takes precedence over any exclusion id that
                            ' is also set.
                            UtrosakFin = Obj_SirInfo.Get_Utrosak_FINANCIJSKI_By_PayType_ID(.PayType_ID)
                        Else
                            If .PayType_Exclude_ID <> -1 Then
                                ' == Svi osim iskljucenog nacina placanja
                                UtrosakKolicina = Obj_SirInfo.Get_Utrosak_KOLICINA_By_PayType_ID_Excluded(.PayType_Exclude_ID)
                                ' Reached only when PayType_ID is -1 and an exclusion id is set.
                                UtrosakFin = Obj_SirInfo.Get_Utrosak_FINANCIJSKI_By_PayType_ID_Excluded(.PayType_Exclude_ID)
                            Else
                                ' == Samo RACUNI
                                UtrosakKolicina = Obj_SirInfo.v_kartica_Izlaz_Racuni_KOLICINA
                                ' The fallback when no all-documents setting and no payment-type
                                ' id are given.
                                UtrosakFin = Obj_SirInfo.v_kartica_Izlaz_Racuni_UKUPNO
                            End If
                        End If
                    End If

                    ' Materials with zero quantity are skipped entirely. Their value adds to no
                    ' total, even if UtrosakFin is non-zero.
                    If UtrosakKolicina <> 0 Then
                        ' 4.Add to result dTable
                        .ResultDTable.Rows.Add(Obj_SirInfo.SirovinaObj.ID, _
                                               Obj_SirInfo.SirovinaObj.Sifra, _
                                               Obj_SirInfo.SirovinaObj.Naziv, _
                                               Obj_SirInfo.SirovinaObj.JMJ, _
                                               Obj_SirInfo.SirovinaObj.Kategorija_ID, _
                                               Obj_SirInfo.SirovinaObj.GrupaSir_ID, _
                                               Obj_SirInfo.SirovinaObj.Kategorija_Naziv, _
                                               Obj_SirInfo.SirovinaObj.GrupaSir_Naziv, _
                                               UtrosakKolicina, _
                                               Obj_SirInfo.v_kartica_End_CIJENA_PROSJECNA, _
                                               UtrosakFin)

                        ' 5.Ukupno po Kategorijama
                        Select Case Obj_SirInfo.SirovinaObj.Kategorija_ID
                            ' Category ids 1 to 4 each add to one of the four category totals. Any
                            ' other id adds only to Total. For example, category 2 with value 30
                            ' adds 30 to Total_HRANA and to Total, while category 5 adds 30 to
                            ' Total only.
                            Case 1
                                .Total_PICE += UtrosakFin
                            Case 2
                                .Total_HRANA += UtrosakFin
                            Case 3
                                .Total_OSTALO += UtrosakFin
                            Case 4
                                .Total_TRGOVINA += UtrosakFin
                        End Select

                        ' 6.Ukupna svota
                        .Total += UtrosakFin
                    End If
                Next

                ' Na kraju
                .ResultDView = .ResultDTable.DefaultView

                ' The view is created only after every row is added, and InObj is returned from
                ' inside the With.
                Return InObj
            End With

        Catch ex As Exception
            ' Rethrows with the original message and inner exception. Fields already written to
            ' InObj before the failure keep their partial values.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
#End Region

#End Region

End Class
