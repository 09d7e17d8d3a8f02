' Loads restaurant reports and receipt lists from the database and wraps each result in a report
' or view object for the caller. Every method follows the same sequence: create a
' cls_db_DATABASE_API on the configured connection string, set the command name, initialize the
' command, apply DB_timeout, add any optional parameters, fill a fresh DataSet, then build the
' output and dispose the API object. The receipt-list methods all call the same
' Pregledi_Get_RACUNI_ZAGLAVLJE command. They differ only in the date range they pass and at most
' one extra bit flag, and they sum rz_iznos into a total. Failures are rethrown as a plain
' System.Exception carrying the caught message.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Data

Partial Public Class cls_db_DATABASE

#Region "Restoran Modul"


#Region "Izvjesca"
    ''' <summary>
    ''' Fills one table from Izvjesca_Get_PROMET_PO_MESECIMA with no parameters. Only the first
    ''' table goes to the report constructor, together with DB_settings.CurrentBussinessYear, so the
    ''' report's year comes from settings and not from anything sent to the query.
    ''' </summary>
    Public Function DBase_Izvjesca_Get_PROMET_PO_MJESCIMA() As cls_izvj_Rest_PRODAJA_PO_MJESECIMA
        ' Starts as Nothing so the Catch block can tell whether the API object was ever created
        ' before disposing it. If the constructor itself throws, there is nothing to dispose.
        Dim objDB As cls_db_DATABASE_API = Nothing
        Try
            Dim DSet As DataSet

            '###########################################################################################################
            '   INICIJALIZIRAJ LOKALNE VARIJABLE 
            objDB = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DSet = New DataSet
            '###########################################################################################################

            ' UCITAJ HEADERE artikala
            objDB.SQL = "Izvjesca_Get_PROMET_PO_MESECIMA"
            objDB.Command = Nothing
            ' InitializeCommand must run after SQL is set and before CommandTimeout is touched.
            ' Command was just cleared to Nothing, and it is only usable once this call has
            ' rebuilt it; reading Command.CommandTimeout earlier would throw.
            objDB.InitializeCommand()
            objDB.Command.CommandTimeout = DB_timeout
            objDB.FillDataSet(DSet, "PrometPoMjesecima")


            '---- vrati DATASET
            Dim output As New cls_izvj_Rest_PRODAJA_PO_MJESECIMA(DSet.Tables(0), DB_settings.CurrentBussinessYear)
            objDB.Dispose()
            Return output
        Catch ex As Exception
            If objDB IsNot Nothing Then objDB.Dispose()
            ' Callers receive a new System.Exception with the caught message and the caught
            ' exception's own InnerException. The original exception type and stack trace are not
            ' passed on, so callers cannot catch specific SQL exception types from here.
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Fills a parent table keyed on si_id_pk and a child table linked by no_sirovina_id_fk, joins
    ''' them with a DataRelation, and hands the DataSet to the output object, which then builds its
    ''' print table.
    ''' </summary>
    Public Function DBase_Izvjesca_Get_UDIO_SIROVINA_NORMATIVI(ByVal in_sir_ID As Integer) As cls_izvj_Rest_UDIO_SIROVINA_U_NORMATIVIMA
        Dim objDB As cls_db_DATABASE_API = Nothing
        Try
            Dim DSet As DataSet

            '###########################################################################################################
            '   INICIJALIZIRAJ LOKALNE VARIJABLE 
            objDB = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DSet = New DataSet
            '###########################################################################################################

            ' UCITAJ HEADERE artikala
            objDB.Command = Nothing
            objDB.SQL = "Izvjesca_Get_UDIO_SIROVINA_NORMATIVI"
            objDB.InitializeCommand()
            objDB.Command.CommandTimeout = DB_timeout

            ' -1 marks "no filter": @si_id_pk is then not added at all, so the command runs
            ' without it. Any other value, including 0, is sent as a filter.
            If in_sir_ID <> -1 Then objDB.AddParameter("@si_id_pk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(in_sir_ID))
            ' The command must return at least two result sets. The lines below read both
            ' Tables(0) and Tables(1), and they throw if the second set is missing.
            objDB.FillDataSet(DSet, "artikli_sirovine")

            ' setup veze izmedju sirovina i normativa
            Dim array(0) As DataColumn
            array(0) = DSet.Tables(0).Columns("si_id_pk")
            ' Setting the primary key requires si_id_pk values in table 0 to be unique and
            ' non-null. A duplicate makes this assignment throw, which ends in the Catch block.
            DSet.Tables(0).PrimaryKey = array
            Dim dc2 As DataRelation = New DataRelation("KeyVeza", DSet.Tables(0).Columns("si_id_pk"), DSet.Tables(1).Columns("no_sirovina_id_fk"))
            ' With the default constraints, adding this relation requires every non-null
            ' no_sirovina_id_fk in table 1 to exist in table 0's si_id_pk; an orphan child row
            ' makes Add throw. Child rows are then reachable from a parent row through
            ' GetChildRows("KeyVeza").
            DSet.Relations.Add(dc2)


            '---- vrati DATASET
            Dim output As New cls_izvj_Rest_UDIO_SIROVINA_U_NORMATIVIMA
            output.ArtOdrSir_DSet = DSet
            output.CreateArtikliOdredeneSirovineDataTable_ForPrint()
            objDB.Dispose()
            Return output
        Catch ex As Exception
            If objDB IsNot Nothing Then objDB.Dispose()
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Fills a parent table keyed on ar_id_pk and a child table linked by no_article_id_fk. It adds
    ''' a display column for ar_type, joins the tables, and returns them with the caller's filter
    ''' choice recorded on the output.
    ''' </summary>
    Public Function DBase_Izvjesca_Get_KNJIGA_NORMATIVA(ByVal filter_index As Integer, ByVal filter_Name As String) As cls_izvj_Rest_KNJIGA_NORMATIVA

        Dim objDB As cls_db_DATABASE_API = Nothing
        Try
            Dim DSet As DataSet

            '###########################################################################################################
            '   INICIJALIZIRAJ LOKALNE VARIJABLE 
            objDB = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DSet = New DataSet
            '###########################################################################################################

            ' UCITAJ HEADERE artikala
            objDB.Command = Nothing
            objDB.SQL = "Izvjesca_Get_KNJIGA_NORMATIVA"
            objDB.InitializeCommand()
            objDB.Command.CommandTimeout = DB_timeout

            ' filter_index 1 sends @use_aktivni_artikli = True and 2 sends @use_neaktivni_artikli
            ' = True. Any other value, for example 0, sends neither flag, so the command gets no
            ' filter parameter at all.
            Select Case filter_index
                Case 1
                    objDB.AddParameter("@use_aktivni_artikli", SqlDbType.Bit, 1, True)
                Case 2
                    objDB.AddParameter("@use_neaktivni_artikli", SqlDbType.Bit, 1, True)
                Case Else
            End Select

            objDB.FillDataSet(DSet, "artikli_sirovine")

            'napuni tipove artikala .. string
            DSet.Tables(0).Columns.Add("ar_type_string", Type.GetType("System.String"))
            For Each row As DataRow In DSet.Tables(0).Rows
                ' The converted ar_type is forced to Integer with CInt so it can be compared
                ' against the enum members in the Case labels.
                Select Case CInt(mod_convert_data_DB_To_APP_Get_INTEGER(row.Item("ar_type")))
                    Case enum_ARTIKAl_TYULP.ROBA
                        row.Item("ar_type_string") = str_ROBA
                    Case enum_ARTIKAl_TYULP.USLUGE
                        row.Item("ar_type_string") = str_USLUGA
                    Case Else
                        row.Item("ar_type_string") = DBNull.Value
                End Select
            Next


            ' setup veze izmedju artikala i normativa
            Dim array(0) As DataColumn
            array(0) = DSet.Tables(0).Columns("ar_id_pk")
            ' As in the other linked report, ar_id_pk values must be unique and non-null, or
            ' setting the key throws.
            DSet.Tables(0).PrimaryKey = array
            Dim dc2 As DataRelation = New DataRelation("KeyVeza", DSet.Tables(0).Columns("ar_id_pk"), DSet.Tables(1).Columns("no_article_id_fk"))
            ' The relation name KeyVeza repeats the one used in the other linked report. There is
            ' no clash, because each method builds its own DataSet. Every non-null
            ' no_article_id_fk must match a parent ar_id_pk, or Add throws.
            DSet.Relations.Add(dc2)


            '---- vrati DATASET
            Dim output As New cls_izvj_Rest_KNJIGA_NORMATIVA
            output.KnjigaNormativa_DSet = DSet
            output.CreateKnjigaNormativaDataTableAndView_ForPrint()
            ' FilterIndex and FilterName are stored after the print table and view are built, so
            ' CreateKnjigaNormativaDataTableAndView_ForPrint runs before these two properties are
            ' set. filter_Name is only recorded here and is never sent to the database.
            output.FilterIndex = filter_index
            output.FilterName = filter_Name
            objDB.Dispose()
            Return output
        Catch ex As Exception
            If objDB IsNot Nothing Then objDB.Dispose()
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Sends one item id and a date range, then passes both result tables, the item object and the
    ''' original dates to the report constructor.
    ''' </summary>
    Public Function DBase_Izvjesca_Get_PRODAJA_ARTIKLA_O_DANIMA(ByVal ArtikalObj As cls_osn_ARTIKAL_Item, ByVal DateStart As DateTime, ByVal DateEnd As DateTime) As cls_izvj_Rest_PRODAJA_ARTIKLA_PO_DANIMA


        Try
            Dim objDB As cls_db_DATABASE_API
            Dim DSet As DataSet

            '###########################################################################################################
            '   INICIJALIZIRAJ LOKALNE VARIJABLE 
            objDB = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DSet = New DataSet
            '###########################################################################################################

            ' UCITAJ HEADERE artikala
            objDB.Command = Nothing
            objDB.SQL = "Izvjesca_Get_PRODAJA_ARTIKLA_PO_DANIMA"
            objDB.InitializeCommand()
            objDB.Command.CommandTimeout = DB_timeout

            ' ArtikalObj must not be Nothing. Reading its ID would throw, and the Catch would
            ' rethrow that as a plain Exception.
            objDB.AddParameter("@ar_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(ArtikalObj.ID))
            objDB.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            ' Start and end are sent as given, including any time part. No .Date truncation is
            ' applied here, unlike the daily receipt list.
            objDB.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))

            objDB.FillDataSet(DSet, "prod_artikala")

            '---- vrati DATASET
            Dim output As New cls_izvj_Rest_PRODAJA_ARTIKLA_PO_DANIMA(ArtikalObj, DateStart, DateEnd, DSet.Tables(0), DSet.Tables(1))
            objDB.Dispose()
            Return output
        Catch ex As Exception
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Fills a single table for the given range and returns it wrapped with the original,
    ''' unconverted dates. No item filter is sent, unlike the per-item report above.
    ''' </summary>
    Public Function DBase_Izvjesca_Get_PRODAJA_ARTIKALA_PO_SATIMA(ByVal DateStart As DateTime, ByVal DateEnd As DateTime) As cls_izvj_Rest_PRODAJA_PO_SATIMA
        Try
            Dim objDB As cls_db_DATABASE_API
            Dim DSet As DataSet

            '###########################################################################################################
            '   INICIJALIZIRAJ LOKALNE VARIJABLE 
            objDB = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DSet = New DataSet
            '###########################################################################################################

            ' UCITAJ HEADERE artikala
            objDB.Command = Nothing
            objDB.SQL = "Izvjesca_Get_PRODAJA_ARTIKALA_PO_SATIMA"
            objDB.InitializeCommand()
            objDB.Command.CommandTimeout = DB_timeout

            objDB.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            objDB.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))

            objDB.FillDataSet(DSet, "prod_po_satima")

            '---- vrati DATASET
            Dim output As New cls_izvj_Rest_PRODAJA_PO_SATIMA(DateStart, DateEnd, DSet.Tables(0))
            objDB.Dispose()
            Return output
        Catch ex As Exception
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Returns the first table directly instead of a report object. The caller owns the DataTable,
    ''' which stays readable after Dispose because a filled DataTable holds its rows in memory.
    ''' </summary>
    Public Function DBase_Izvjesca_Get_TOP_LISTA_ARTIKALA(ByVal BrojArtikala As Integer) As DataTable
        Try
            Dim objDB As cls_db_DATABASE_API
            Dim DSet As DataSet

            '###########################################################################################################
            '   INICIJALIZIRAJ LOKALNE VARIJABLE 
            objDB = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DSet = New DataSet
            '###########################################################################################################

            ' UCITAJ HEADERE artikala
            objDB.Command = Nothing
            objDB.SQL = "Izvjesca_Get_TOP_LISTA_ARTIKALA"
            objDB.InitializeCommand()
            objDB.Command.CommandTimeout = DB_timeout

            ' BrojArtikala is passed straight to @topNr, without the integer converter the other
            ' methods apply, so the raw value reaches the parameter unchanged.
            objDB.AddParameter("@topNr", SqlDbType.Int, 12, BrojArtikala)
            objDB.FillDataSet(DSet, "top_lista")

            '---- vrati DATASET
            objDB.Dispose()
            Return DSet.Tables(0)
        Catch ex As Exception
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Takes a prepared report object and reads its date range and four optional id filters from
    ''' it. It fills that object through Init_ALL and returns the same instance, so the caller's
    ''' object is changed in place and not copied.
    ''' </summary>
    Public Function DBase_Izvjesca_Get_REKAPITULACIJA_POREZA(ByVal inObj As cls_izvj_Rest_REKAPITULACIJA_POREZA) As cls_izvj_Rest_REKAPITULACIJA_POREZA
        Try
            Dim objDB As cls_db_DATABASE_API
            Dim DSet As DataSet

            '###########################################################################################################
            '   INICIJALIZIRAJ LOKALNE VARIJABLE 
            objDB = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DSet = New DataSet
            '###########################################################################################################

            ' UCITAJ HEADERE artikala
            objDB.Command = Nothing
            objDB.SQL = "Izvjesca_Get_REKAPITULACIJA_POREZA"
            objDB.InitializeCommand()
            objDB.Command.CommandTimeout = DB_timeout

            objDB.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inObj.Selected_Day_Start))
            objDB.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inObj.Selected_Day_End))

            'NACIN_PLACANJA FILTERI
            If inObj.Query_nacin_placanja_include <> -1 Then objDB.AddParameter("@nacin_placanja_include", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Query_nacin_placanja_include))
            If inObj.Query_nacin_placanja_exclude <> -1 Then objDB.AddParameter("@nacin_placanja_exclude", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Query_nacin_placanja_exclude))

            'SYS_PLACANJA filteri
            If inObj.Query_sys_placanja_include <> -1 Then objDB.AddParameter("@sys_placanja_include", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Query_sys_placanja_include))
            If inObj.Query_sys_placanja_exclude <> -1 Then objDB.AddParameter("@sys_placanja_exclude", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Query_sys_placanja_exclude))


            objDB.FillDataSet(DSet, "rek_poreza")

            ' Init_ALL receives only the first table, so any further result sets returned by the
            ' command are ignored.
            inObj.Init_ALL(DSet.Tables(0))
            objDB.Dispose()
            Return inObj
        Catch ex As Exception
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try
    End Function

#End Region

#Region "PREGLEDI"
    ''' <summary>
    ''' Lists receipt headers over the fixed range written below and sums two amount columns into
    ''' the output totals.
    ''' </summary>
    Public Function DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_SVI() As cls_preg_Racuni_MAIN
        Try
            Dim objDB As cls_db_DATABASE_API
            Dim DSet As DataSet

            '###########################################################################################################
            '   INICIJALIZIRAJ LOKALNE VARIJABLE 
            objDB = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DSet = New DataSet
            '###########################################################################################################

            ' UCITAJ HEADERE artikala
            objDB.Command = Nothing
            objDB.SQL = "Pregledi_Get_RACUNI_ZAGLAVLJE"
            objDB.InitializeCommand()
            objDB.Command.CommandTimeout = DB_timeout

            ' These fixed bounds let this method reuse the ranged command to request every header
            ' without a separate flag. Rows dated before the lower bound or after the upper one
            ' fall outside the range passed.
            objDB.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(New Date(2000, 1, 1)))
            objDB.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(New Date(2100, 1, 1)))


            objDB.FillDataSet(DSet, "racuni_list")

            ' napravi SVE izlazne pozicije
            Dim output As New cls_preg_Racuni_MAIN

            ' napuni podatke 
            output.ListaRacuna_DTable = DSet.Tables(0)
            ' The view is the table's DefaultView, a single shared instance. Sorting or filtering
            ' through ListaRacuna_DView therefore also affects any other code using that table's
            ' DefaultView.
            output.ListaRacuna_DView = output.ListaRacuna_DTable.DefaultView
            ' Both totals are reset and then accumulated row by row as Double. Two rows with
            ' rz_iznos 10.50 and 4.50 and rz_fis_nap_iznos 1.00 and 0 give TOT_Total_RACUNI 15.0
            ' and TOT_Total_NAPOJNICE 1.0. They are computed once over the whole table, so a later
            ' filter on the view does not change them.
            output.TOT_Total_RACUNI = 0
            output.TOT_Total_NAPOJNICE = 0
            For Each r As DataRow In output.ListaRacuna_DTable.Rows
                output.TOT_Total_RACUNI += mod_convert_data_DB_To_APP_Get_DOUBLE(r.Item("rz_iznos"))
                output.TOT_Total_NAPOJNICE += mod_convert_data_DB_To_APP_Get_DOUBLE(r.Item("rz_fis_nap_iznos"))
            Next

            'set SORTIRANJE  ---  Datum - ID - desc
            output.SortBy_Index = 0
            output.SortBy_Description = ""


            objDB.Dispose()
            Return output
        Catch ex As Exception
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Lists the headers for a single day, giving both range bounds the same date, and sums
    ''' rz_iznos.
    ''' </summary>
    Public Function DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_DNEVNO(ByVal in_day As DateTime) As cls_preg_Racuni_DNEVNA_List
        Try
            Dim objDB As cls_db_DATABASE_API
            Dim DSet As DataSet

            '###########################################################################################################
            '   INICIJALIZIRAJ LOKALNE VARIJABLE 
            objDB = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DSet = New DataSet
            '###########################################################################################################

            ' UCITAJ HEADERE artikala
            objDB.Command = Nothing
            objDB.SQL = "Pregledi_Get_RACUNI_ZAGLAVLJE"
            objDB.InitializeCommand()
            objDB.Command.CommandTimeout = DB_timeout

            ' Both bounds get in_day.Date, the same midnight value. An in_day that carries an
            ' afternoon time still sends two identical midnight values, while Selected_Day keeps
            ' in_day with its time.
            objDB.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(in_day.Date))
            objDB.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(in_day.Date))

            objDB.FillDataSet(DSet, "racuni_list")

            ' napravi SVE izlazne pozicije
            Dim output As New cls_preg_Racuni_DNEVNA_List
            output.Selected_Day = in_day
            ' napuni podatke 
            output.ListaRacuna_DTable = DSet.Tables(0)
            output.ListaRacuna_DView = output.ListaRacuna_DTable.DefaultView
            output.TOT_Total = 0
            ' Only rz_iznos is totalled here. The rz_fis_nap_iznos sum built by the full list has
            ' no counterpart in the daily list.
            For Each r As DataRow In output.ListaRacuna_DTable.Rows
                output.TOT_Total += mod_convert_data_DB_To_APP_Get_DOUBLE(r.Item("rz_iznos"))
            Next
            'set SORTIRANJE  ---  Datum - ID - desc
            output.SortBy_Index = 0
            output.SortBy_Description = ""

            objDB.Dispose()
            Return output
        Catch ex As Exception
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Lists the headers for a caller-chosen range. Unlike the sibling range lists, it leaves the
    ''' totals to output.Recalculate_TOTALS instead of summing them inline.
    ''' </summary>
    Public Function DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_PERIOD(DateStart As Date, DateEnd As Date) As cls_preg_Racuni_PERIOD
        Try
            Dim objDB As cls_db_DATABASE_API
            Dim DSet As DataSet

            '###########################################################################################################
            '   INICIJALIZIRAJ LOKALNE VARIJABLE 
            objDB = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DSet = New DataSet
            '###########################################################################################################

            ' UCITAJ HEADERE artikala
            objDB.Command = Nothing
            objDB.SQL = "Pregledi_Get_RACUNI_ZAGLAVLJE"
            objDB.InitializeCommand()
            objDB.Command.CommandTimeout = DB_timeout

            ' DateStart and DateEnd are passed with any time part intact; only the daily list
            ' truncates to .Date.
            objDB.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            objDB.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))

            objDB.FillDataSet(DSet, "racuni_list")

            ' napravi SVE izlazne pozicije
            Dim output As New cls_preg_Racuni_PERIOD
            output.Selected_Day_START = DateStart
            output.Selected_Day_END = DateEnd

            ' napuni podatke 
            output.ListaRacuna_DTable = DSet.Tables(0)
            output.ListaRacuna_DView = output.ListaRacuna_DTable.DefaultView

            'RECALCULATE TOTALS
            output.Recalculate_TOTALS()

            'set SORTIRANJE  ---  Datum - ID - desc
            output.SortBy_Index = 0
            output.SortBy_Description = ""

            objDB.Dispose()
            Return output
        Catch ex As Exception
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    Public Function DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_KREDITNE_KARTICE(DateStart As Date, DateEnd As Date) As cls_preg_Racuni_KARTICE_List
        Try
            Dim objDB As cls_db_DATABASE_API
            Dim DSet As DataSet

            '###########################################################################################################
            '   INICIJALIZIRAJ LOKALNE VARIJABLE 
            objDB = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DSet = New DataSet
            '###########################################################################################################

            ' UCITAJ HEADERE artikala
            objDB.Command = Nothing
            objDB.SQL = "Pregledi_Get_RACUNI_ZAGLAVLJE"
            objDB.InitializeCommand()
            objDB.Command.CommandTimeout = DB_timeout

            objDB.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            objDB.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
            ' In this file each list method adds at most one such bit flag, so no call combines
            ' two of these filters.
            objDB.AddParameter("@use_kartice", SqlDbType.Bit, 1, True)

            objDB.FillDataSet(DSet, "racuni_list")

            ' napravi SVE izlazne pozicije
            Dim output As New cls_preg_Racuni_KARTICE_List
            output.Selected_Day_START = DateStart
            output.Selected_Day_END = DateEnd

            ' napuni podatke 
            output.ListaRacuna_DTable = DSet.Tables(0)
            output.ListaRacuna_DView = output.ListaRacuna_DTable.DefaultView

            'RECALCULATE TOTALS
            output.TOT_Total = 0
            For Each r As DataRow In output.ListaRacuna_DTable.Rows
                output.TOT_Total += mod_convert_data_DB_To_APP_Get_DOUBLE(r.Item("rz_iznos"))
            Next

            'set SORTIRANJE  ---  Datum - ID - desc
            output.SortBy_Index = 0
            output.SortBy_Description = ""

            objDB.Dispose()
            Return output
        Catch ex As Exception
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    Public Function DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_VIRMANSKI(DateStart As Date, DateEnd As Date) As cls_preg_Racuni_VIRMANSKI_List
        Try
            Dim objDB As cls_db_DATABASE_API
            Dim DSet As DataSet

            '###########################################################################################################
            '   INICIJALIZIRAJ LOKALNE VARIJABLE 
            objDB = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DSet = New DataSet
            '###########################################################################################################

            ' UCITAJ HEADERE artikala
            objDB.Command = Nothing
            objDB.SQL = "Pregledi_Get_RACUNI_ZAGLAVLJE"
            objDB.InitializeCommand()
            objDB.Command.CommandTimeout = DB_timeout

            objDB.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            objDB.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
            objDB.AddParameter("@use_virman", SqlDbType.Bit, 1, True)

            objDB.FillDataSet(DSet, "racuni_list")

            ' napravi SVE izlazne pozicije
            Dim output As New cls_preg_Racuni_VIRMANSKI_List
            output.Selected_Day_START = DateStart
            output.Selected_Day_END = DateEnd

            ' napuni podatke 
            output.ListaRacuna_DTable = DSet.Tables(0)
            output.ListaRacuna_DView = output.ListaRacuna_DTable.DefaultView

            'RECALCULATE TOTALS
            output.TOT_Total = 0
            For Each r As DataRow In output.ListaRacuna_DTable.Rows
                output.TOT_Total += mod_convert_data_DB_To_APP_Get_DOUBLE(r.Item("rz_iznos"))
            Next

            'set SORTIRANJE  ---  Datum - ID - desc
            output.SortBy_Index = 0
            output.SortBy_Description = ""

            objDB.Dispose()
            Return output
        Catch ex As Exception
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    Public Function DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_TVRTKE(DateStart As Date, DateEnd As Date) As cls_preg_Racuni_TVRTKE_List
        Try
            Dim objDB As cls_db_DATABASE_API
            Dim DSet As DataSet

            '###########################################################################################################
            '   INICIJALIZIRAJ LOKALNE VARIJABLE 
            objDB = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DSet = New DataSet
            '###########################################################################################################

            ' UCITAJ HEADERE artikala
            objDB.Command = Nothing
            objDB.SQL = "Pregledi_Get_RACUNI_ZAGLAVLJE"
            objDB.InitializeCommand()
            objDB.Command.CommandTimeout = DB_timeout

            objDB.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            objDB.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
            objDB.AddParameter("@use_sve_tvrtke", SqlDbType.Bit, 1, True)

            objDB.FillDataSet(DSet, "racuni_list")

            ' napravi SVE izlazne pozicije
            Dim output As New cls_preg_Racuni_TVRTKE_List
            output.Selected_Day_START = DateStart
            output.Selected_Day_END = DateEnd

            ' napuni podatke 
            output.ListaRacuna_DTable = DSet.Tables(0)
            output.ListaRacuna_DView = output.ListaRacuna_DTable.DefaultView

            'RECALCULATE TOTALS
            output.TOT_Total = 0
            For Each r As DataRow In output.ListaRacuna_DTable.Rows
                output.TOT_Total += mod_convert_data_DB_To_APP_Get_DOUBLE(r.Item("rz_iznos"))
            Next

            'set SORTIRANJE  ---  Datum - ID - desc
            output.SortBy_Index = 0
            output.SortBy_Description = ""

            objDB.Dispose()
            Return output
        Catch ex As Exception
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    Public Function DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_STORNO(DateStart As Date, DateEnd As Date) As cls_preg_Racuni_STORNO_List
        Try
            Dim objDB As cls_db_DATABASE_API
            Dim DSet As DataSet

            '###########################################################################################################
            '   INICIJALIZIRAJ LOKALNE VARIJABLE 
            objDB = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            DSet = New DataSet
            '###########################################################################################################

            ' UCITAJ HEADERE artikala
            objDB.Command = Nothing
            objDB.SQL = "Pregledi_Get_RACUNI_ZAGLAVLJE"
            objDB.InitializeCommand()
            objDB.Command.CommandTimeout = DB_timeout

            objDB.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            objDB.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
            objDB.AddParameter("@use_storno", SqlDbType.Bit, 1, True)

            objDB.FillDataSet(DSet, "racuni_list")

            ' napravi SVE izlazne pozicije
            Dim output As New cls_preg_Racuni_STORNO_List
            output.Selected_Day_START = DateStart
            output.Selected_Day_END = DateEnd

            ' napuni podatke 
            output.ListaRacuna_DTable = DSet.Tables(0)
            output.ListaRacuna_DView = output.ListaRacuna_DTable.DefaultView

            'RECALCULATE TOTALS
            output.TOT_Total = 0
            For Each r As DataRow In output.ListaRacuna_DTable.Rows
                output.TOT_Total += mod_convert_data_DB_To_APP_Get_DOUBLE(r.Item("rz_iznos"))
            Next

            'set SORTIRANJE  ---  Datum - ID - desc
            output.SortBy_Index = 0
            output.SortBy_Description = ""

            objDB.Dispose()
            Return output
        Catch ex As Exception
            Throw New System.Exception(ex.Message, ex.InnerException)
        End Try
    End Function
#End Region

#End Region
End Class
