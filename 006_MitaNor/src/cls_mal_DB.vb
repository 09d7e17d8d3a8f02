' Reads and writes articles, article groups, PDV groups, touch-screen groups, PRIMKE and
' NARUDZBENICE for one SQL Server connection string. Each public method creates its own
' cls_pub_db_API, points it at a stored procedure or inline SQL, binds typed parameters, executes,
' and maps the result into a DataTable, a DataRow or a cls_mal_PRIMKA, cls_mal_NARUDZBENICA or
' cls_mal_ARTIKAL. The only state shared between methods is the connection string from the
' constructor and a 30-second command timeout. Outside the connection test, each call clears
' Command, sets SQL, initializes, adds parameters and executes, in that order, and rethrows any
' failure as a plain Exception. Option Strict Off is what lets ExecuteScalar's Object result be
' assigned directly to Integer results.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient

''' <summary>
''' Callers build one instance per connection string and can call its methods in any order. No
''' method relies on another having run first, because each creates its own database object and the
''' fields are only read after construction.
''' </summary>
Public Class cls_mal_DB

    ' Database access object
    Private DB_obj As cls_pub_db_API

    ''' <summary>
    ''' Timeout applied, after InitializeCommand, to stored-procedure commands. The inline SQL
    ''' methods and the touch-screen link insert never set it, so those commands keep whatever
    ''' timeout cls_pub_db_API gives them.
    ''' </summary>
    Private DB_timeout As Integer = 30


    ''' <summary>
    ''' Connection string handed to every new cls_pub_db_API. It is set once by the constructor and
    ''' never changed, so an instance always targets the same database.
    ''' </summary>
    Private InConnString As String = ""

    ''' <summary>
    ''' Stores the string without opening or checking it. A bad connection string only shows up when
    ''' a method first runs, for example as the message DBase_SYS_TEST_DATABASE1 returns.
    ''' </summary>
    Public Sub New(ByVal In_ConnString As String)
        InConnString = In_ConnString
    End Sub

    ' -------------------------------------------------------------------------------------------------------------
    '                                                                     OSNOVNO | Get | <START>
    ' --------------------------------------------------------------------------------------------------------------
    ' -----------------------------------------------------------------------------------
    '   Method used for testing SQL sever database
    ' -----------------------------------------------------------------------------------
    Public Function DBase_SYS_TEST_DATABASE1() As String
        ' Checks that the database can be reached. Returns an empty string on success and the
        ' exception's message on any failure, so unlike the other methods it never throws; callers
        ' tell success from failure by testing the text.
        Try

            Dim err_MSG As String = ""
            Dim err_NUM As Integer = -1
            Dim DB_obj As cls_pub_db_API = New cls_pub_db_API(InConnString)

            ' No command is run. Success means OpenConnection and CloseConnection both completed
            ' without an exception.
            DB_obj.OpenConnection()
            DB_obj.CloseConnection()

            DBase_SYS_TEST_DATABASE1 = ""

        Catch ex As Exception
            DBase_SYS_TEST_DATABASE1 = ex.Message
        End Try
    End Function


    ' -----------------------------------------------------------------------------------
    ' Delete all TOUCH screen articles
    ' -----------------------------------------------------------------------------------
    Public Function DBase_Clear_TOUCH_GRUPE_ARTIKLI() As Integer
        ' Deletes every row of GRUPE_TOUCH_SCREEN_ARTIKLI with an unfiltered delete and returns 1.
        ' There is no other return value, because any failure leaves through the Catch as an
        ' exception.
        Try
            Dim DB_obj As cls_pub_db_API = New cls_pub_db_API(InConnString)
            Dim DS As DataSet = New DataSet

            DB_obj.Command = Nothing
            Dim sql_temp As String = "delete from GRUPE_TOUCH_SCREEN_ARTIKLI"
            DB_obj.SQL = sql_temp
            ' InitializeCommand_SQLscript prepares the text in SQL as an inline script rather than
            ' a procedure name. ExecuteStoredProcedure is still the call that runs it, and no
            ' CommandTimeout is set on this path.
            DB_obj.InitializeCommand_SQLscript()

            DB_obj.ExecuteStoredProcedure()

            DB_obj.Dispose()


            DBase_Clear_TOUCH_GRUPE_ARTIKLI = 1

        Catch ex As Exception
            ' The new Exception keeps the original message and the original's inner exception, but
            ' not the original exception object itself. Callers therefore see the text but not the
            ' original type or stack trace. Every method below except the connection test ends the
            ' same way.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function



    ' -----------------------------------------------------------------------------------
    ' Set all articles as inactive
    ' -----------------------------------------------------------------------------------
    Public Function DBase_Clear_ARTIKLI_NEAKTIVNI() As Integer
        ' Marks every row of ARTIKLI inactive in one unfiltered update and returns 1. In this
        ' class, only DBase_Insert_ARTIKAL and DBase_Update_ARTIKAL bind ar_is_active again,
        ' through ArtikalAktivan.
        Try
            Dim DB_obj As cls_pub_db_API = New cls_pub_db_API(InConnString)
            Dim DS As DataSet = New DataSet

            DB_obj.Command = Nothing
            Dim sql_temp As String = "UPDATE ARTIKLI SET ar_is_active = 0"
            DB_obj.SQL = sql_temp


            DB_obj.InitializeCommand_SQLscript()


            DB_obj.ExecuteStoredProcedure()

            DB_obj.Dispose()


            DBase_Clear_ARTIKLI_NEAKTIVNI = 1

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Builds a sales summary for one day. Receipt headers for inDay are joined to their items,
    ''' articles, article groups, PDV groups and payment methods. Quantity, PDV, return fee and
    ''' total are then summed per group key, and the first table of the filled DataSet is returned,
    ''' ordered by ar_sifra.
    ''' </summary>
    Public Function DBase_Get_IZVJESTAJ_PRODANI_ARTIKLI(ByVal inDay As Date) As DataTable
        Try
            Dim DB_obj As cls_pub_db_API = New cls_pub_db_API(InConnString)
            Dim DS As DataSet = New DataSet

            DB_obj.Command = Nothing
            ' Price, payment method and PDV group are all in GROUP BY, so one article can give
            ' several rows. For example, an article sold at 2.00 in cash and at 2.00 by card
            ' yields two rows, and a price change during the day splits it again. The LEFT OUTER
            ' JOINs keep headers that have no items; such headers produce rows whose article
            ' columns are null.
            Dim sql_temp As String = "SELECT RACUNI_ZAGLAVLJE.rz_dan, " & _
                                     "ARTIKLI.ar_id_pk, " & _
                                     "ARTIKLI.ar_sifra, " & _
                                     "ARTIKLI.ar_naziv, " & _
                                     " ARTIKLI.ar_grupa_fk, " & _
                                     "GRUPE_ARTIKALA.ga_name, " & _
                                     "NACINI_PLACANJA.np_name, " & _
                                     "NACINI_PLACANJA.np_sort, " & _
                                     "RACUNI_STAVKE.rs_gpdv_id_fk, " & _
                                     "GRUPE_PDV.gpdv_name, " & _
                                     "GRUPE_PDV.gpdv_postotak, " & _
                                     "RACUNI_STAVKE.rs_cijena, " & _
                                     "SUM(RACUNI_STAVKE.rs_kolicina) AS Kolicina, " & _
                                     "SUM(RACUNI_STAVKE.rs_pdv) AS PDV, " & _
                                     "SUM(RACUNI_STAVKE.rs_tot_pov_naknada) AS PovNaknada, " & _
                                     "SUM(RACUNI_STAVKE.rs_iznos) AS Total " & _
                                     "FROM RACUNI_ZAGLAVLJE LEFT OUTER JOIN " & _
                                     "RACUNI_STAVKE ON RACUNI_ZAGLAVLJE.rz_id_pk = RACUNI_STAVKE.rs_racun_id_fk LEFT OUTER JOIN " & _
                                     "ARTIKLI ON RACUNI_STAVKE.rs_artikal_id_fk = ARTIKLI.ar_id_pk LEFT OUTER JOIN " & _
                                     "GRUPE_ARTIKALA ON ARTIKLI.ar_grupa_fk = GRUPE_ARTIKALA.ga_id_pk LEFT OUTER JOIN " & _
                                     "GRUPE_PDV ON RACUNI_STAVKE.rs_gpdv_id_fk = GRUPE_PDV.gpdv_id_pk LEFT OUTER JOIN " & _
                                     "NACINI_PLACANJA ON RACUNI_ZAGLAVLJE.rz_placanje_id_fk = NACINI_PLACANJA.np_id_pk " & _
                                     "WHERE (RACUNI_ZAGLAVLJE.rz_dan = @rz_dan) " & _
                                     "GROUP BY ARTIKLI.ar_id_pk, ARTIKLI.ar_grupa_fk, ARTIKLI.ar_sifra, ARTIKLI.ar_naziv, RACUNI_STAVKE.rs_cijena, " & _
                                     "GRUPE_ARTIKALA.ga_name, NACINI_PLACANJA.np_name, NACINI_PLACANJA.np_sort,RACUNI_ZAGLAVLJE.rz_dan, " & _
                                     "RACUNI_STAVKE.rs_gpdv_id_fk, GRUPE_PDV.gpdv_name, GRUPE_PDV.gpdv_postotak ORDER BY ARTIKLI.ar_sifra"
            DB_obj.Command = Nothing
            DB_obj.SQL = sql_temp
            DB_obj.InitializeCommand_SQLscript()

            ' The day is matched with equality, so rz_dan must equal inDay exactly, time part
            ' included. Passing a date at 00:00 matches only headers stored with that same
            ' midnight value, not ones stamped later that day.
            DB_obj.AddParameter("@rz_dan", SqlDbType.DateTime, 10, inDay)

            DB_obj.FillDataSet(DS, "izvj_list")
            DB_obj.Dispose()

            DBase_Get_IZVJESTAJ_PRODANI_ARTIKLI = DS.Tables(0)

            Exit Function
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


    ' -----------------------------------------------------------------------------------
    '   Get ID of articke using SIFRA
    ' -----------------------------------------------------------------------------------
    Public Function DBase_Get_ARTIKAL_ID_BY_SIFRA(ByVal article_Sifra As Integer) As Integer
        ' Returns the ar_id_pk of the article with the given sifra, or -1 when no row matches. If
        ' several articles share a sifra, the first row returned wins; the query has no ORDER BY,
        ' so which row that is rests with the server.
        Try
            Dim DB_obj As cls_pub_db_API = New cls_pub_db_API(InConnString)
            Dim DS As DataSet = New DataSet

            DB_obj.Command = Nothing
            Dim sql_temp As String = "select * from artikli where ar_sifra = @ar_sifra"
            DB_obj.SQL = sql_temp
            DB_obj.InitializeCommand_SQLscript()
            DB_obj.AddParameter("@ar_sifra", SqlDbType.Int, 10, article_Sifra)
            DB_obj.FillDataSet(DS, "artikli_list")
            DB_obj.Dispose()

            ' Check if anything is found
            Dim Res As Integer = -1
            If DS.Tables(0).Rows.Count <> 0 Then
                ' The converted column value is stored in an Integer. Option Strict Off allows
                ' that implicit conversion from whatever DB_Database_To_App_GetNumeric returns.
                Res = DB_Database_To_App_GetNumeric(DS.Tables(0).Rows(0).Item("ar_id_pk"))
            End If
            DBase_Get_ARTIKAL_ID_BY_SIFRA = Res

            Exit Function
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ' -----------------------------------------------------------------------------------
    '   Get PDV grupa row using its percentage
    ' -----------------------------------------------------------------------------------
    Public Function DBase_Get_PDV_GRUPA_BY_POSTOTAK(ByVal inPostotak As Double) As DataRow
        ' Finds the PDV group whose gpdv_postotak equals inPostotak. It loads every group through
        ' Osnovno_Get_GRUPE_PDV and scans them in memory, returning the first match or Nothing. A
        ' percentage of -1 returns Nothing at once, without any database call.
        Try
            If inPostotak = -1 Then
                Return Nothing

            End If

            Dim DB_obj As cls_pub_db_API
            Dim DS As DataSet
            Dim FPd As DataRow
            Dim temp_id As Double

            DB_obj = New cls_pub_db_API(InConnString)
            DS = New DataSet

            ' Execute stored procedure
            DB_obj.Command = Nothing
            DB_obj.SQL = "Osnovno_Get_GRUPE_PDV"
            DB_obj.InitializeCommand()
            ' InitializeCommand has to run first. Command was set to Nothing a few lines above and
            ' only exists again after initialization, so setting CommandTimeout earlier would
            ' fail.
            DB_obj.Command.CommandTimeout = DB_timeout

            DB_obj.FillDataSet(DS, "res_list")
            ' Dispose comes before the scan, because the filled DataSet is disconnected and stays
            ' usable after the database object is gone. The returned DataRow belongs to that
            ' DataSet's table.
            DB_obj.Dispose()

            ' Set defauls
            temp_id = -1
            FPd = Nothing

            ' Find needed data
            For Each row1 As DataRow In DS.Tables(0).Rows
                ' This is exact Double equality. A value of 25 matches a stored 25.00, but a
                ' computed 24.999999 does not, and the method then returns Nothing.
                If inPostotak = DB_Database_To_App_GetDouble(row1.Item("gpdv_postotak")) Then
                    FPd = row1
                    Exit For
                End If
            Next

            DBase_Get_PDV_GRUPA_BY_POSTOTAK = FPd

            Exit Function
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ' -----------------------------------------------------------------------------------
    '   Get grupa artikala row using its name
    ' -----------------------------------------------------------------------------------
    Public Function DBase_Get_GRUPA_ARTIKALA_BY_NAME(ByVal inName As String) As DataRow
        ' Returns the first article group whose ga_name equals inName, or Nothing. A Nothing or
        ' empty name returns Nothing before any database work. All groups are loaded and compared
        ' in memory, so the cost grows with the number of groups.
        Try
            If inName Is Nothing Then
                Return Nothing

            End If
            If inName = "" Then
                Return Nothing

            End If
            Dim DB_obj As cls_pub_db_API
            Dim DS As DataSet
            Dim FPd As DataRow
            Dim temp_id As Double

            DB_obj = New cls_pub_db_API(InConnString)
            DS = New DataSet

            ' Execute stored procedure
            DB_obj.Command = Nothing
            DB_obj.SQL = "Osnovno_Get_GRUPE_ARTIKALA"
            DB_obj.InitializeCommand()
            DB_obj.Command.CommandTimeout = DB_timeout

            DB_obj.FillDataSet(DS, "res_list")
            DB_obj.Dispose()

            ' Set defauls
            temp_id = -1
            FPd = Nothing

            ' Find needed data
            For Each row1 As DataRow In DS.Tables(0).Rows
                ' The comparison uses the name after DB_Database_To_App_GetText conversion.
                ' Because of Exit For, when two groups share a name the first row in the
                ' procedure's result order wins.
                If inName = DB_Database_To_App_GetText(row1.Item("ga_name")) Then
                    FPd = row1
                    Exit For
                End If
            Next

            DBase_Get_GRUPA_ARTIKALA_BY_NAME = FPd

            Exit Function
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ' -----------------------------------------------------------------------------------
    '   Get touch screen grupa row using its name
    ' -----------------------------------------------------------------------------------
    Public Function DBase_Get_TOUCH_SCREEN_GRUPA_BY_NAME(ByVal inName As String) As DataRow
        ' Same lookup as DBase_Get_GRUPA_ARTIKALA_BY_NAME, but over touch-screen groups from
        ' Osnovno_Get_GRUPE_TOUCH_SCREEN_ARTIKLI, matching on gt_name. Nothing or empty input
        ' returns Nothing without a query.
        Try
            If inName Is Nothing Then
                Return Nothing

            End If
            If inName = "" Then
                Return Nothing

            End If
            Dim DB_obj As cls_pub_db_API
            Dim DS As DataSet
            Dim FPd As DataRow
            Dim temp_id As Double

            DB_obj = New cls_pub_db_API(InConnString)
            DS = New DataSet

            ' Execute stored procedure
            DB_obj.Command = Nothing
            DB_obj.SQL = "Osnovno_Get_GRUPE_TOUCH_SCREEN_ARTIKLI"
            DB_obj.InitializeCommand()
            DB_obj.Command.CommandTimeout = DB_timeout

            DB_obj.FillDataSet(DS, "res_list")
            DB_obj.Dispose()

            ' Set defauls
            temp_id = -1
            FPd = Nothing

            ' Find needed data
            For Each row1 As DataRow In DS.Tables(0).Rows
                ' The first matching gt_name wins. When no row matches, FPd stays Nothing and that
                ' is what the caller receives.
                If inName = DB_Database_To_App_GetText(row1.Item("gt_name")) Then
                    FPd = row1
                    Exit For
                End If
            Next

            DBase_Get_TOUCH_SCREEN_GRUPA_BY_NAME = FPd

            Exit Function
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ' -------------------------------------------------------------------------------------------------------------
    '                                                                                               Primka | Get
    ' -------------------------------------------------------------------------------------------------------------
    ' -----------------------------------------------------------------------------------
    '   Get PRIMKA base on ID and return class
    ' -----------------------------------------------------------------------------------
    Public Function DBase_Get_PRIMKA_BY_ID(ByVal primkaID As Integer) As cls_mal_PRIMKA
        ' Loads one PRIMKA from Skladiste_Get_PRIMKA_BY_ID, which must return two result sets:
        ' Tables(0) holds the header and Tables(1) the item rows. A missing header still yields an
        ' object, with ID -1 and empty or zero fields. The item table and the item sums are read
        ' in both cases, so the second result set is needed even when the ID is unknown.
        Try
            Dim Res As cls_mal_PRIMKA = New cls_mal_PRIMKA
            Dim DS As DataSet = New DataSet
            Dim DB_obj As cls_pub_db_API = New cls_pub_db_API(InConnString)

            DB_obj.Command = Nothing
            DB_obj.SQL = "Skladiste_Get_PRIMKA_BY_ID"
            DB_obj.InitializeCommand()
            DB_obj.Command.CommandTimeout = DB_timeout

            ' primkaID goes through DB_App_To_Database_GetNumeric before it is bound, as the
            ' numeric keys do elsewhere in this class.
            DB_obj.AddParameter("@pr_id_pk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(primkaID))
            DB_obj.FillDataSet(DS, "primka_info")
            ' Check if anything is found
            If DS.Tables(0).Rows.Count <> 0 Then
                ' found it!
                Res.ID = DB_Database_To_App_GetNumeric(DS.Tables(0).Rows(0).Item("pr_id_pk"))
                Res.RedniBrojUSistemu = DB_Database_To_App_GetNumeric(DS.Tables(0).Rows(0).Item("pr_sys_broj"))
                Res.Broj = DB_Database_To_App_GetText(DS.Tables(0).Rows(0).Item("pr_broj"))
                Res.Status = DB_Database_To_App_GetBoolean(DS.Tables(0).Rows(0).Item("pr_status"))

                ' Dobavljac_Name and the ZPC number and date are read here, but they are not among
                ' the parameters DBase_Update_PRIMKA_ZAGLAVLJE sends back. Changing them on the
                ' object does not change the database.
                Res.Dobavljac_ID = DB_Database_To_App_GetNumeric(DS.Tables(0).Rows(0).Item("pr_dobavljac_id_fk"))
                Res.Dobavljac_Name = DB_Database_To_App_GetText(DS.Tables(0).Rows(0).Item("do_name"))
                Res.Time = DB_Database_To_App_GetDate(DS.Tables(0).Rows(0).Item("pr_datum"))
                Res.Time_Knjizenja = DB_Database_To_App_GetDate(DS.Tables(0).Rows(0).Item("pr_datum_knjizenja"))
                Res.Time_Dospijece = DB_Database_To_App_GetDate(DS.Tables(0).Rows(0).Item("pr_datum_dospijeca"))

                Res.Iznos_Netto = DB_Database_To_App_GetDouble(DS.Tables(0).Rows(0).Item("pr_osnovica"))
                Res.Iznos_PDV = DB_Database_To_App_GetDouble(DS.Tables(0).Rows(0).Item("pr_pdv"))
                Res.Iznos_Total = DB_Database_To_App_GetDouble(DS.Tables(0).Rows(0).Item("pr_ukupno"))

                Res.Iznos_Zaduzenje_Netto = DB_Database_To_App_GetDouble(DS.Tables(0).Rows(0).Item("pr_zaduzenje_vpc"))
                Res.Iznos_Zaduzenje_PDV = DB_Database_To_App_GetDouble(DS.Tables(0).Rows(0).Item("pr_zaduzenje_pdv"))
                Res.Iznos_Zaduzenje_Total = DB_Database_To_App_GetDouble(DS.Tables(0).Rows(0).Item("pr_zaduzenje_mpc"))
                Res.Iznos_Zaduzenje_PovNaknada = DB_Database_To_App_GetDouble(DS.Tables(0).Rows(0).Item("pr_zaduzenje_pov_naknada"))

                Res.Napomena = DB_Database_To_App_GetText(DS.Tables(0).Rows(0).Item("pr_napomena"))
                Res.Proknjizeno = DB_Database_To_App_GetBoolean(DS.Tables(0).Rows(0).Item("pr_proknjizeno"))

                ' Of the four storno fields, only pr_storno_id_fk and pr_storno_sign are sent by
                ' DBase_Update_PRIMKA_ZAGLAVLJE. The storno system number and storno broj are only
                ' read.
                Res.StornoSign = DB_Database_To_App_GetText(DS.Tables(0).Rows(0).Item("pr_storno_sign"))
                Res.Storno_ID = DB_Database_To_App_GetNumeric(DS.Tables(0).Rows(0).Item("pr_storno_id_fk"))
                Res.Storno_pr_sys_broj = DB_Database_To_App_GetNumeric(DS.Tables(0).Rows(0).Item("pr_sys_broj_storno"))
                Res.Storno_pr_broj = DB_Database_To_App_GetText(DS.Tables(0).Rows(0).Item("pr_broj_storno"))

                Res.ZPC_ID = DB_Database_To_App_GetNumeric(DS.Tables(0).Rows(0).Item("pr_pcz_id_fk"))
                Res.ZPC_Broj = DB_Database_To_App_GetNumeric(DS.Tables(0).Rows(0).Item("pcz_broj"))
                Res.ZPC_Nadnevak = DB_Database_To_App_GetDate(DS.Tables(0).Rows(0).Item("pcz_nadnevak"))

            Else
                ' NOT found
                Res.ID = -1
                ' These are the not-found defaults: most keys and links are -1, the system number
                ' is 0, amounts are 0, text is empty and dates are Nothing. Callers can test ID =
                ' -1 instead of checking for a null object.
                Res.RedniBrojUSistemu = 0
                Res.Broj = ""
                Res.Status = False

                Res.Dobavljac_ID = -1
                Res.Dobavljac_Name = ""
                Res.Time = Nothing
                Res.Time_Knjizenja = Nothing
                Res.Time_Dospijece = Nothing

                Res.Iznos_Netto = 0
                Res.Iznos_PDV = 0
                Res.Iznos_Total = 0

                Res.Iznos_Zaduzenje_Netto = 0
                Res.Iznos_Zaduzenje_PDV = 0
                Res.Iznos_Zaduzenje_Total = 0
                Res.Iznos_Zaduzenje_PovNaknada = 0

                Res.Napomena = ""
                Res.Proknjizeno = False

                Res.StornoSign = ""
                Res.Storno_ID = -1
                Res.Storno_pr_sys_broj = -1
                Res.Storno_pr_broj = ""

                Res.ZPC_ID = -1
                Res.ZPC_Broj = -1
                Res.ZPC_Nadnevak = Nothing
            End If

            ' Get DETALJI tables
            Res.ArtikliList_DTable = DS.Tables(1)

            ' Update OFFSETS
            Res.Iznos_Count_Netto = 0
            Res.Iznos_Count_PDV = 0
            Res.Iznos_Count_Total = 0
            Dim i As Integer
            ' Sums the item totals ps_tot_osnovica, ps_tot_pdv and ps_tot_ukupno into the Count
            ' fields. For example, items of 60.00 and 39.50 give an Iznos_Count_Netto of 99.50.
            For i = 0 To DS.Tables(1).Rows.Count - 1
                Res.Iznos_Count_Netto += DB_Database_To_App_GetDouble(DS.Tables(1).Rows(i).Item("ps_tot_osnovica"))
                Res.Iznos_Count_PDV += DB_Database_To_App_GetDouble(DS.Tables(1).Rows(i).Item("ps_tot_pdv"))
                Res.Iznos_Count_Total += DB_Database_To_App_GetDouble(DS.Tables(1).Rows(i).Item("ps_tot_ukupno"))
            Next

            ' Each offset is the header amount minus the summed items. With a header netto of
            ' 100.00 and the items above, Iznos_Offset_Netto is 0.50, and it is 0 when header and
            ' items agree. For a missing PRIMKA the header amounts are 0, so each offset is the
            ' negative of the item sum.
            Res.Iznos_Offset_Netto = Res.Iznos_Netto - Res.Iznos_Count_Netto
            Res.Iznos_Offset_PDV = Res.Iznos_PDV - Res.Iznos_Count_PDV
            Res.Iznos_Offset_Total = Res.Iznos_Total - Res.Iznos_Count_Total

            ' The view wraps the same table assigned to ArtikliList_DTable. Sorts or filters set
            ' on ArtikliList_DView act on those rows, and edits made through the view change the
            ' table.
            Res.ArtikliList_DView = Res.ArtikliList_DTable.DefaultView
            DB_obj.Dispose()

            DBase_Get_PRIMKA_BY_ID = Res

            Exit Function
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ' -----------------------------------------------------------------------------------
    '   Return datatable with Primke
    ' -----------------------------------------------------------------------------------
    Public Function DBase_Get_PRIMKE_LIST() As DataTable
        ' Lists PRIMKE through Skladiste_Get_PRIMKE_LIST. The hard-coded start and end dates span
        ' a whole century, so the range does not narrow results inside that span, and @pr_status
        ' is always bound as False. Only the first result set is returned.
        Try
            Dim DB_obj As cls_pub_db_API = New cls_pub_db_API(InConnString)
            Dim DS As DataSet = New DataSet

            DB_obj.Command = Nothing
            DB_obj.SQL = "Skladiste_Get_PRIMKE_LIST"
            DB_obj.InitializeCommand()
            DB_obj.Command.CommandTimeout = DB_timeout

            DB_obj.AddParameter("@day_start", SqlDbType.DateTime, 12, New Date(2000, 1, 1))
            DB_obj.AddParameter("@day_end", SqlDbType.DateTime, 12, New Date(2100, 1, 1))
            DB_obj.AddParameter("@pr_status", SqlDbType.Bit, 1, False)

            DB_obj.FillDataSet(DS, "primke_list")
            DB_obj.Dispose()

            DBase_Get_PRIMKE_LIST = DS.Tables(0)

            Exit Function
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ' -------------------------------------------------------------------------------------------------------------
    '                                                                                         Narudzbenice | Get
    ' -------------------------------------------------------------------------------------------------------------
    ' -----------------------------------------------------------------------------------
    '   Get NARUDZBENICA base on ID and return class
    ' -----------------------------------------------------------------------------------
    Public Function DBase_Get_NARUDZBENICA_BY_ID(ByVal primkaID As Integer) As cls_mal_NARUDZBENICA
        ' Same pattern as DBase_Get_PRIMKA_BY_ID, for a NARUDZBENICA: Tables(0) gives the header
        ' and Tables(1) the item rows, and a missing header yields ID -1 with empty fields. The
        ' argument, named primkaID here, is bound as @nz_id_pk.
        Try
            Dim Res As cls_mal_NARUDZBENICA = New cls_mal_NARUDZBENICA
            Dim DS As DataSet = New DataSet
            Dim DB_obj As cls_pub_db_API = New cls_pub_db_API(InConnString)

            DB_obj.Command = Nothing
            DB_obj.SQL = "Skladiste_Get_NARUDZBENICA_BY_ID"
            DB_obj.InitializeCommand()
            DB_obj.Command.CommandTimeout = DB_timeout
            DB_obj.AddParameter("@nz_id_pk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(primkaID))
            DB_obj.FillDataSet(DS, "nar_info")

            ' Check if anything is found
            If DS.Tables(0).Rows.Count <> 0 Then
                ' found it!
                Res.ID = DB_Database_To_App_GetNumeric(DS.Tables(0).Rows(0).Item("nz_id_pk"))

                ' Broj is numeric here, unlike the text Broj of a PRIMKA, so its not-found default
                ' below is -1 rather than an empty string.
                Res.Broj = DB_Database_To_App_GetNumeric(DS.Tables(0).Rows(0).Item("nz_broj"))
                Res.Nadnevak = DB_Database_To_App_GetDate(DS.Tables(0).Rows(0).Item("nz_nadnevak"))

                Res.Djelatnik_ID = DB_Database_To_App_GetNumeric(DS.Tables(0).Rows(0).Item("nz_dj_id_fk"))
                Res.Djelatnik_NAME = DB_Database_To_App_GetText(DS.Tables(0).Rows(0).Item("dj_name"))

                Res.Napomena = DB_Database_To_App_GetText(DS.Tables(0).Rows(0).Item("nz_napomena"))
                Res.Flag = DB_Database_To_App_GetBoolean(DS.Tables(0).Rows(0).Item("nz_flag"))
                Res.Proknjizeno = DB_Database_To_App_GetBoolean(DS.Tables(0).Rows(0).Item("nz_proknjizeno"))

            Else
                ' NOT found
                Res.ID = -1

                Res.Broj = -1
                Res.Nadnevak = Nothing

                Res.Djelatnik_ID = -1
                Res.Djelatnik_NAME = ""

                Res.Napomena = ""
                Res.Proknjizeno = False
                Res.Flag = False

            End If

            ' Get DETALJI tables
            Res.ArtikliList_DTable = DS.Tables(1)
            ' The item rows are exposed as they come back. No count or offset sums are computed,
            ' unlike for a PRIMKA.
            Res.ArtikliList_DView = Res.ArtikliList_DTable.DefaultView

            DB_obj.Dispose()

            DBase_Get_NARUDZBENICA_BY_ID = Res

            Exit Function
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ' -----------------------------------------------------------------------------------
    '   Return datatable with Narudzbenice
    ' -----------------------------------------------------------------------------------
    Public Function DBase_Get_NARUDZBENICE_LIST() As DataTable
        ' Lists NARUDZBENICA headers over the same century-wide date span as
        ' DBase_Get_PRIMKE_LIST, with @nz_flag fixed to False. Only the first result set is
        ' returned.
        Try
            Dim DB_obj As cls_pub_db_API = New cls_pub_db_API(InConnString)
            Dim DS As DataSet = New DataSet

            DB_obj.Command = Nothing
            DB_obj.SQL = "Skladiste_Get_NARUDZBENICA_ZAGLAVLJE"
            DB_obj.InitializeCommand()
            DB_obj.Command.CommandTimeout = DB_timeout

            DB_obj.AddParameter("@day_start", SqlDbType.DateTime, 12, New Date(2000, 1, 1))
            DB_obj.AddParameter("@day_end", SqlDbType.DateTime, 12, New Date(2100, 1, 1))
            DB_obj.AddParameter("@nz_flag", SqlDbType.Bit, 1, False)

            DB_obj.FillDataSet(DS, "nar_list")
            DB_obj.Dispose()

            DBase_Get_NARUDZBENICE_LIST = DS.Tables(0)

            Exit Function
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ' -------------------------------------------------------------------------------------------------------------
    '                                                                     OSNOVNO | Get | <FINISH>
    ' --------------------------------------------------------------------------------------------------------------


    ' -------------------------------------------------------------------------------------------------------------
    '                                                                            OSNOVNO | Isnert | <START>
    ' -------------------------------------------------------------------------------------------------------------
    ' -----------------------------------------------------------------------------------
    '   Insert new PDV GRUPA and return its database ID
    ' -----------------------------------------------------------------------------------
    Public Function DBase_Insert_PDV_GRUPA(ByVal name As String, ByVal percent As Double) As Integer
        ' Inserts a PDV group and returns the value from DB_obj.ExecuteScalar. That value is
        ' converted implicitly to Integer because Option Strict is Off, so a non-numeric result
        ' would fail the conversion and surface through the Catch.
        Try
            Dim DB_obj As cls_pub_db_API = New cls_pub_db_API(InConnString)

            DB_obj.Command = Nothing
            DB_obj.SQL = "Osnovno_Insert_GRUPE_PDV"
            DB_obj.InitializeCommand()
            DB_obj.Command.CommandTimeout = DB_timeout

            DB_obj.AddParameter("@gpdv_name", SqlDbType.NVarChar, 20, DB_App_To_Database_GetText(name))
            ' The percent is bound as Decimal with size 16. DBase_Get_PDV_GRUPA_BY_POSTOTAK later
            ' reads the stored value back as a Double and compares it with exact equality.
            DB_obj.AddParameter("@gpdv_postotak", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(percent))
            DBase_Insert_PDV_GRUPA = DB_obj.ExecuteScalar()
            DB_obj.Dispose()


            Exit Function
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


    ' -----------------------------------------------------------------------------------
    '   Insert new TOUCH SCREEN GRUPA and return its database ID
    ' -----------------------------------------------------------------------------------
    Public Function DBase_Insert_TOUCH_SCREEN_GRUPA(ByVal inName As String) As Integer
        ' Inserts a touch-screen group with fixed defaults: order index 1, active, and a null
        ' colour index. It returns the converted ExecuteScalar result, and every group created
        ' here gets the same order index.
        Try
            Dim DB_obj As cls_pub_db_API = New cls_pub_db_API(InConnString)

            DB_obj.Command = Nothing
            DB_obj.SQL = "Osnovno_Insert_GRUPE_TOUCH_SCREEN"
            DB_obj.InitializeCommand()
            DB_obj.Command.CommandTimeout = DB_timeout

            DB_obj.AddParameter("@gt_name", SqlDbType.NVarChar, 30, DB_App_To_Database_GetText(inName))
            DB_obj.AddParameter("@gt_order_index", SqlDbType.Int, 10, 1)
            DB_obj.AddParameter("@gt_active", SqlDbType.Bit, 1, True)
            DB_obj.AddParameter("@gt_color_index", SqlDbType.Int, 10, DBNull.Value)
            DBase_Insert_TOUCH_SCREEN_GRUPA = DB_obj.ExecuteScalar()
            DB_obj.Dispose()


            Exit Function
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ' -----------------------------------------------------------------------------------
    '   Insert new GRUPA ARTIKALA and return its database ID
    ' -----------------------------------------------------------------------------------
    Public Function DBase_Insert_GRUPA_ARTIKALA(ByVal name As String, ByVal CategoryID As Integer) As Integer
        ' Inserts an article group with order index 1, binding only the name and that index. It
        ' returns the ExecuteScalar result, converted to Integer.
        Try
            Dim DB_obj As cls_pub_db_API = New cls_pub_db_API(InConnString)

            DB_obj.Command = Nothing
            DB_obj.SQL = "Osnovno_Insert_GRUPE_ARTIKALA"
            DB_obj.InitializeCommand()
            DB_obj.Command.CommandTimeout = DB_timeout

            DB_obj.AddParameter("@ga_name", SqlDbType.NVarChar, 20, DB_App_To_Database_GetText(name))
            DB_obj.AddParameter("@ga_order_index", SqlDbType.Int, 10, 1)

            DBase_Insert_GRUPA_ARTIKALA = DB_obj.ExecuteScalar()
            DB_obj.Dispose()


            Exit Function
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ' -----------------------------------------------------------------------------------
    '   Insert new Artikal and return its database ID
    ' -----------------------------------------------------------------------------------
    Public Function DBase_Insert_ARTIKAL(ByVal inObj As cls_mal_ARTIKAL) As cls_mal_ARTIKAL
        ' Inserts an article and returns the same inObj with ID set from ExecuteScalar, so the
        ' caller's instance is updated in place. Several columns are not taken from inObj:
        ' ar_kpd_sifra is sent empty, description, colour and size indexes as null, and ar_kalo as
        ' 0.
        Try
            Dim DB_obj As cls_pub_db_API = New cls_pub_db_API(InConnString)

            DB_obj.Command = Nothing
            DB_obj.SQL = "Osnovno_Insert_ARTIKLI"
            DB_obj.InitializeCommand()
            DB_obj.Command.CommandTimeout = DB_timeout

            DB_obj.AddParameter("@ar_sifra", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.SIFRA))
            ' KPD sifra
            DB_obj.AddParameter("@ar_kpd_sifra", SqlDbType.NVarChar, 10, DB_App_To_Database_GetText(""))
            DB_obj.AddParameter("@ar_barcode", SqlDbType.NVarChar, 30, DB_App_To_Database_GetText(inObj.BarCode))
            DB_obj.AddParameter("@ar_naziv", SqlDbType.NVarChar, 50, DB_App_To_Database_GetText(inObj.Naziv))
            DB_obj.AddParameter("@ar_jmj", SqlDbType.NVarChar, 5, DB_App_To_Database_GetText(inObj.JMJ))

            DB_obj.AddParameter("@ar_pdv_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.PDV_ID))

            DB_obj.AddParameter("@ar_cijena_vpc", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(inObj.Cijena_VPC))
            DB_obj.AddParameter("@ar_cijena_mpc_1", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(inObj.Cijena_MPC_1))
            DB_obj.AddParameter("@ar_cijena_mpc_2", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(inObj.Cijena_MPC_2))
            DB_obj.AddParameter("@ar_cijena_mpc_3", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(inObj.Cijena_MPC_3))

            ' Minimalna_Kolicina is bound directly, without passing through
            ' DB_App_To_Database_GetNumeric like the other numeric fields.
            DB_obj.AddParameter("@ar_min_kol", SqlDbType.Decimal, 16, (inObj.Minimalna_Kolicina))

            DB_obj.AddParameter("@ar_grupa_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.GrupaArtikala_ID))

            ' POV naknada
            DB_obj.AddParameter("@ar_povratna_naknada", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(inObj.Povratna_Naknada))

            ' Description
            DB_obj.AddParameter("@ar_description", SqlDbType.NVarChar, 300, DBNull.Value)

            DB_obj.AddParameter("@ar_color_index", SqlDbType.Int, 10, DBNull.Value)
            DB_obj.AddParameter("@ar_size_index", SqlDbType.Int, 10, DBNull.Value)

            DB_obj.AddParameter("@ar_is_active", SqlDbType.Bit, 1, inObj.ArtikalAktivan)
            DB_obj.AddParameter("@ar_kat_id_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.Kategorija_Nr))
            ' Kalo
            DB_obj.AddParameter("@ar_kalo", SqlDbType.Int, 10, 0)


            ' The parameter list above matches DBase_Update_ARTIKAL except for @ar_id_pk. Adding
            ' or changing a column therefore means editing both methods.
            inObj.ID = DB_obj.ExecuteScalar()
            DB_obj.Dispose()

            DBase_Insert_ARTIKAL = inObj

            Exit Function
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ' -----------------------------------------------------------------------------------
    '   Insert new link between touch-screen group and artikal
    ' -----------------------------------------------------------------------------------
    Public Sub DBase_Insert_TOUCH_SCREEN_GRUPA_ARTIKAL(ByVal group_ID As Integer, ByVal artikal_ID As Integer)
        ' Links an article to a touch-screen group with order 1. CommandTimeout is not set on this
        ' command, and the ExecuteStoredProcedure result is held in Res but not passed to the
        ' caller.
        Try
            Dim DB_obj As cls_pub_db_API = New cls_pub_db_API(InConnString)

            DB_obj.Command = Nothing
            DB_obj.SQL = "Osnovno_Insert_GRUPE_TOUCH_SCREEN_ARTIKAL"
            DB_obj.InitializeCommand()
            DB_obj.AddParameter("@gt_id_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(group_ID))
            DB_obj.AddParameter("@ar_id_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(artikal_ID))
            DB_obj.AddParameter("@gt_ar_order", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(1))

            Dim Res As Integer = DB_obj.ExecuteStoredProcedure()
            DB_obj.Dispose()

            Exit Sub
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub


    ' -------------------------------------------------------------------------------------------------------------
    '                                                                            OSNOVNO | Isnert | <FINISH>
    ' -------------------------------------------------------------------------------------------------------------

    ' -------------------------------------------------------------------------------------------------------------
    '                                                                            OSNOVNO | UPDATE | <START>
    ' -------------------------------------------------------------------------------------------------------------

    ' -----------------------------------------------------------------------------------
    '   Update Artikal
    ' -----------------------------------------------------------------------------------
    Public Sub DBase_Update_ARTIKAL(ByVal inObj As cls_mal_ARTIKAL)
        ' Updates the article identified by inObj.ID using the same parameters as the insert. The
        ' values the insert fixes are fixed here too, so each update sends an empty ar_kpd_sifra,
        ' null description, colour and size indexes, and ar_kalo 0.
        Try
            Dim DB_obj As cls_pub_db_API = New cls_pub_db_API(InConnString)

            DB_obj.Command = Nothing
            DB_obj.SQL = "Osnovno_Update_ARTIKLI"
            DB_obj.InitializeCommand()
            DB_obj.Command.CommandTimeout = DB_timeout

            DB_obj.AddParameter("@ar_id_pk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.ID))

            DB_obj.AddParameter("@ar_sifra", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.SIFRA))
            ' KPD sifra
            DB_obj.AddParameter("@ar_kpd_sifra", SqlDbType.NVarChar, 10, DB_App_To_Database_GetText(""))
            DB_obj.AddParameter("@ar_barcode", SqlDbType.NVarChar, 30, DB_App_To_Database_GetText(inObj.BarCode))
            DB_obj.AddParameter("@ar_naziv", SqlDbType.NVarChar, 50, DB_App_To_Database_GetText(inObj.Naziv))
            DB_obj.AddParameter("@ar_jmj", SqlDbType.NVarChar, 5, DB_App_To_Database_GetText(inObj.JMJ))

            DB_obj.AddParameter("@ar_pdv_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.PDV_ID))

            DB_obj.AddParameter("@ar_cijena_vpc", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(inObj.Cijena_VPC))
            DB_obj.AddParameter("@ar_cijena_mpc_1", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(inObj.Cijena_MPC_1))
            DB_obj.AddParameter("@ar_cijena_mpc_2", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(inObj.Cijena_MPC_2))
            DB_obj.AddParameter("@ar_cijena_mpc_3", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(inObj.Cijena_MPC_3))

            DB_obj.AddParameter("@ar_min_kol", SqlDbType.Decimal, 16, (inObj.Minimalna_Kolicina))

            DB_obj.AddParameter("@ar_grupa_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.GrupaArtikala_ID))

            ' POV naknada
            DB_obj.AddParameter("@ar_povratna_naknada", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(inObj.Povratna_Naknada))

            ' Description
            DB_obj.AddParameter("@ar_description", SqlDbType.NVarChar, 300, DBNull.Value)

            DB_obj.AddParameter("@ar_color_index", SqlDbType.Int, 10, DBNull.Value)
            DB_obj.AddParameter("@ar_size_index", SqlDbType.Int, 10, DBNull.Value)

            DB_obj.AddParameter("@ar_is_active", SqlDbType.Bit, 1, inObj.ArtikalAktivan)
            DB_obj.AddParameter("@ar_kat_id_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.Kategorija_Nr))
            ' Kalo
            DB_obj.AddParameter("@ar_kalo", SqlDbType.Int, 10, 0)
            ' The update
            Dim Res As Integer = DB_obj.ExecuteStoredProcedure()
            DB_obj.Dispose()

            Exit Sub
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    ' -----------------------------------------------------------------------------------
    '   Update Primka
    ' -----------------------------------------------------------------------------------
    Public Sub DBase_Update_PRIMKA_ZAGLAVLJE(ByVal InObj As cls_mal_PRIMKA)
        ' Writes the header fields of a cls_mal_PRIMKA through Skladiste_Update_PRIMKA_ZAGLAVLJE.
        ' Item rows, the Count and Offset values, Dobavljac_Name and the ZPC number and date are
        ' not sent.
        Try
            Dim DB_obj As cls_pub_db_API = New cls_pub_db_API(InConnString)

            DB_obj.Command = Nothing
            DB_obj.SQL = "Skladiste_Update_PRIMKA_ZAGLAVLJE"
            DB_obj.InitializeCommand()
            DB_obj.Command.CommandTimeout = DB_timeout

            DB_obj.AddParameter("@pr_id_pk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(InObj.ID))
            DB_obj.AddParameter("@pr_sys_broj", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(InObj.RedniBrojUSistemu))
            DB_obj.AddParameter("@pr_broj", SqlDbType.NVarChar, 25, DB_App_To_Database_GetText(InObj.Broj))
            DB_obj.AddParameter("@pr_status", SqlDbType.Bit, 1, InObj.Status)

            DB_obj.AddParameter("@pr_pcz_id_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(InObj.ZPC_ID))

            DB_obj.AddParameter("@pr_dobavljac_id_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(InObj.Dobavljac_ID))
            DB_obj.AddParameter("@pr_datum", SqlDbType.DateTime, 12, DB_App_To_Database_GetDate(InObj.Time))
            DB_obj.AddParameter("@pr_datum_knjizenja", SqlDbType.DateTime, 12, DB_App_To_Database_GetDate(InObj.Time_Knjizenja))
            DB_obj.AddParameter("@pr_datum_dospijeca", SqlDbType.DateTime, 12, DB_App_To_Database_GetDate(InObj.Time_Dospijece))

            ' The header amounts, like the zaduzenje amounts below, are bound as they are on the
            ' object, with size 12 and without DB_App_To_Database_GetNumeric.
            DB_obj.AddParameter("@pr_osnovica", SqlDbType.Decimal, 12, InObj.Iznos_Netto)
            DB_obj.AddParameter("@pr_PDV", SqlDbType.Decimal, 12, InObj.Iznos_PDV)
            DB_obj.AddParameter("@pr_ukupno", SqlDbType.Decimal, 12, InObj.Iznos_Total)

            DB_obj.AddParameter("@pr_napomena", SqlDbType.NVarChar, 50, DB_App_To_Database_GetText(InObj.Napomena))
            DB_obj.AddParameter("@pr_storno_id_fk", SqlDbType.Int, 12, DB_App_To_Database_GetNumeric(InObj.Storno_ID))
            DB_obj.AddParameter("@pr_storno_sign", SqlDbType.NVarChar, 25, DB_App_To_Database_GetText(InObj.StornoSign))

            DB_obj.AddParameter("@pr_proknjizeno", SqlDbType.Bit, 25, (InObj.Proknjizeno))

            DB_obj.AddParameter("@pr_zaduzenje_vpc", SqlDbType.Decimal, 12, (InObj.Iznos_Zaduzenje_Netto))
            DB_obj.AddParameter("@pr_zaduzenje_pdv", SqlDbType.Decimal, 12, (InObj.Iznos_Zaduzenje_PDV))
            DB_obj.AddParameter("@pr_zaduzenje_mpc", SqlDbType.Decimal, 12, (InObj.Iznos_Zaduzenje_Total))
            DB_obj.AddParameter("@pr_zaduzenje_pov_naknada", SqlDbType.Decimal, 12, (InObj.Iznos_Zaduzenje_PovNaknada))

            ' ExecuteScalar is called for its effect and Result is never read. Because Option
            ' Strict is Off, a scalar that cannot become an Integer would still throw here and
            ' surface through the Catch.
            Dim Result As Integer = DB_obj.ExecuteScalar()


            DB_obj.Dispose()

            Exit Sub
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    ' -----------------------------------------------------------------------------------
    '   Update NARUUDZBENICA
    ' -----------------------------------------------------------------------------------
    Public Sub DBase_Update_NARUDZBENICA_ZAGLAVLJE(ByVal InObj As cls_mal_NARUDZBENICA)
        ' Writes a cls_mal_NARUDZBENICA header: only ID, Broj, Nadnevak, Djelatnik_ID, Napomena,
        ' Flag and Proknjizeno are bound. Djelatnik_NAME and the item table are not sent.
        Try
            Dim DB_obj As cls_pub_db_API = New cls_pub_db_API(InConnString)

            DB_obj.Command = Nothing
            DB_obj.SQL = "Skladiste_Update_NARUDZBENICA_ZAGLAVLJE"
            DB_obj.InitializeCommand()
            DB_obj.Command.CommandTimeout = DB_timeout

            DB_obj.AddParameter("@nz_id_pk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(InObj.ID))
            DB_obj.AddParameter("@nz_broj", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(InObj.Broj))
            DB_obj.AddParameter("@nz_nadnevak", SqlDbType.DateTime, 12, DB_App_To_Database_GetDate(InObj.Nadnevak))

            DB_obj.AddParameter("@nz_dj_id_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(InObj.Djelatnik_ID))

            DB_obj.AddParameter("@nz_napomena", SqlDbType.NVarChar, 50, DB_App_To_Database_GetText(InObj.Napomena))
            DB_obj.AddParameter("@nz_flag", SqlDbType.Bit, 25, (InObj.Flag))
            DB_obj.AddParameter("@nz_proknjizeno", SqlDbType.Bit, 25, (InObj.Proknjizeno))

            ' As in the PRIMKA update, the scalar is converted to Integer and then discarded. An
            ' error raised by the procedure reaches the caller through the Catch.
            Dim Result As Integer = DB_obj.ExecuteScalar()


            DB_obj.Dispose()

            Exit Sub
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    ' -------------------------------------------------------------------------------------------------------------
    '                                                                            OSNOVNO | UPDATE | <FINISH>
    ' -------------------------------------------------------------------------------------------------------------



End Class
