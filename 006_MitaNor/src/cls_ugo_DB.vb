''' <summary>
''' Wraps one SQL Server database behind a set of independent calls. Each method builds its own
''' cls_pub_db_API from the connection string given to the constructor, then follows the same steps:
''' point it at either a stored procedure (InitializeCommand) or a literal SQL script
''' (InitializeCommand_SQLscript), add typed parameters, execute, read the result, and dispose.
''' Lookups by name or percentage pull a whole list from a procedure and pick the first matching row
''' on the client. Inserts hand back whatever ExecuteScalar returns as the new key. Failures are
''' rethrown as a new Exception that keeps the message and the original's inner exception. The only
''' shared state is the connection string and the timeout, so the order in which methods are called
''' does not matter to this class.
''' </summary>
Public Class cls_ugo_DB

    Private DB_obj As cls_pub_db_API
    ''' <summary>
    ''' Command timeout in seconds. It applies only where a method assigns it to
    ''' Command.CommandTimeout, which is the stored-procedure paths. The literal-script methods and
    ''' DBase_Insert_TOUCH_SCREEN_GRUPA_ARTIKAL leave the command's default timeout.
    ''' </summary>
    Private DB_timeout As Integer = 30
    ''' <summary>
    ''' Kept for the object's lifetime. Every method builds a fresh API object from it, so no
    ''' connection or command is reused between calls.
    ''' </summary>
    Private InConnString As String = ""


    ''' <summary>
    ''' Only stores the string and opens nothing. A bad connection string therefore surfaces on the
    ''' first database call, not here.
    ''' </summary>
    Public Sub New(ByVal In_ConnString As String)
        InConnString = In_ConnString
    End Sub

#Region "SYSTEM - OSNOVNO"

    ''' <summary>
    ''' Probes the database by running a procedure that has one integer output parameter. Success
    ''' comes back as an empty result and any failure as the exception text, so callers must test
    ''' the returned string rather than catch an exception.
    ''' </summary>
    Public Function DBase_SYS_TEST_DATABASE() As String
        Try
            Dim Err_Rezultat As String = ""
            Dim retIznos As Integer = -1

            Dim _obj As New cls_pub_db_API(InConnString)
            ' Command is cleared and then rebuilt by InitializeCommand. That call must come before
            ' CommandTimeout or any AddParameter, because those go through Command.
            _obj.Command = Nothing
            _obj.SQL = "System_TEST_DATABASE"
            _obj.InitializeCommand()
            _obj.Command.CommandTimeout = DB_timeout
            ' The output parameter starts as DBNull. If the procedure never assigns it, the check
            ' below skips the conversion.
            _obj.AddParameter_Output("@RetIznos", SqlDbType.Int, 16, DBNull.Value)
            _obj.ExecuteStoredProcedure()
            If Not _obj.Command.Parameters("@RetIznos").Value Is DBNull.Value Then
                ' The value goes through Double before Integer. A numeric such as 7.0 converts
                ' cleanly, and CInt rounds halves to even, so 2.5 becomes 2.
                retIznos = CInt(CDbl(_obj.Command.Parameters("@RetIznos").Value))
            End If
            _obj.Dispose()

            Return Err_Rezultat
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Deletes every row of the touch-screen article link table; there is no WHERE clause. It
    ''' returns 1 when the statement ran, and any failure is thrown instead of returned.
    ''' </summary>
    Public Function DBase_Clear_TOUCH_GRUPE_ARTIKLI() As Integer
        Try
            Dim _obj As New cls_pub_db_API(InConnString)
            Dim _obj_Data As New DataSet
            _obj.Command = Nothing
            Dim totalString As String = "delete from GRUPE_TOUCH_SCREEN_ARTIKLI"
            _obj.SQL = totalString
            ' The script path takes raw SQL instead of a procedure name. The same
            ' ExecuteStoredProcedure call then runs it as a non-query.
            _obj.InitializeCommand_SQLscript()
            _obj.ExecuteStoredProcedure()
            _obj.Dispose()

            Return 1
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Removes every row from NORMATIVI in one unconditional statement. It returns 1 on success and
    ''' throws otherwise.
    ''' </summary>
    Public Function DBase_Clear_NORMATIVI() As Integer
        Try
            Dim _obj As New cls_pub_db_API(InConnString)
            Dim _obj_Data As New DataSet
            _obj.Command = Nothing
            Dim totalString As String = "delete from NORMATIVI"
            _obj.SQL = totalString
            _obj.InitializeCommand_SQLscript()
            _obj.ExecuteStoredProcedure()
            _obj.Dispose()

            Return 1
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Marks every article inactive instead of deleting it. Rows stay in place, so other tables
    ''' that reference article keys still resolve. Callers can switch individual articles back on
    ''' through insert or update.
    ''' </summary>
    Public Function DBase_Clear_ARTIKLI_NEAKTIVNI() As Integer
        Try
            Dim _obj As New cls_pub_db_API(InConnString)
            Dim _obj_Data As New DataSet
            _obj.Command = Nothing
            Dim totalString As String = "UPDATE ARTIKLI SET ar_is_active = 0"
            _obj.SQL = totalString
            _obj.InitializeCommand_SQLscript()
            _obj.ExecuteStoredProcedure()
            _obj.Dispose()

            Return 1
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Same soft reset as for articles, but for raw materials through si_active. Every row gets 0
    ''' and none is removed.
    ''' </summary>
    Public Function DBase_Clear_SIROVINE_NEAKTIVNE() As Integer
        Try
            Dim _obj As New cls_pub_db_API(InConnString)
            Dim _obj_Data As New DataSet
            _obj.Command = Nothing
            Dim totalString As String = "UPDATE SIROVINE SET si_active = 0"
            _obj.SQL = totalString
            _obj.InitializeCommand_SQLscript()
            _obj.ExecuteStoredProcedure()
            _obj.Dispose()

            Return 1
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Builds the daily sold-articles report for one day. There is one row per article, unit price,
    ''' payment method and tax groups, with summed quantity, tax shares extracted from the gross
    ''' total, and the gross TOTAL. Rows are ordered by article code.
    ''' </summary>
    Public Function DBase_Get_IZVJESTAJ_PRODANI_ARTIKLI(ByVal inDay As Date) As DataTable
        Try
            Dim _obj As New cls_pub_db_API(InConnString)
            Dim _obj_Data As New DataSet
            _obj.Command = Nothing
            Dim totalString As String = "SELECT "
            totalString = totalString & "RACUNI_ZAGLAVLJE.rz_dan, "
            totalString = totalString & "ARTIKLI.ar_id_pk, "
            totalString = totalString & "ARTIKLI.ar_sifra, "
            totalString = totalString & "ARTIKLI.ar_naziv, "
            totalString = totalString & "ARTIKLI.ar_kategorija_fk, "
            totalString = totalString & "SYS_ARTIKLI_KATEGORIJE.syak_name, "
            totalString = totalString & "NACINI_PLACANJA.np_name, "
            totalString = totalString & "NACINI_PLACANJA.np_sort, "
            totalString = totalString & "RACUNI_STAVKE.rs_gpdv_id_fk, "
            totalString = totalString & "GRUPE_PDV.gpdv_name, "
            totalString = totalString & "GRUPE_PDV.gpdv_postotak, "
            totalString = totalString & "RACUNI_STAVKE.rs_gpnp_id_fk, "
            totalString = totalString & "GRUPE_PNP.gpnp_name, "
            totalString = totalString & "GRUPE_PNP.gpnp_postotak, "
            totalString = totalString & "RACUNI_STAVKE.rs_cijena AS ar_cijena, "
            totalString = totalString & "SUM(RACUNI_STAVKE.rs_kolicina) AS Kolicina, "
            ' PDV and PNP are pulled out of the tax-inclusive sum by dividing by 100 plus both
            ' rates, with a missing rate counted as 0. Example: TOTAL 128 with PDV 25 and PNP 3
            ' gives PDV = 128*25/128 = 25.00 and PNP = 128*3/128 = 3.00, leaving a 100.00 base.
            totalString = totalString & "CAST((SUM(RACUNI_STAVKE.rs_iznos) * CASE WHEN gpdv_postotak IS NULL THEN 0 ELSE gpdv_postotak END) "
            totalString = totalString & "/ (100 + CASE WHEN gpdv_postotak IS NULL THEN 0 ELSE gpdv_postotak END + CASE WHEN gpnp_postotak IS NULL "
            totalString = totalString & "THEN 0 ELSE gpnp_postotak END) AS DECIMAL(18, 2)) AS PDV, "
            totalString = totalString & "CAST((SUM(RACUNI_STAVKE.rs_iznos) * CASE WHEN gpnp_postotak IS NULL THEN 0 ELSE gpnp_postotak END) "
            totalString = totalString & "/ (100 + CASE WHEN gpdv_postotak IS NULL THEN 0 ELSE gpdv_postotak END + CASE WHEN gpnp_postotak IS NULL "
            totalString = totalString & "THEN 0 ELSE gpnp_postotak END) AS DECIMAL(18, 2)) AS PNP, "
            totalString = totalString & "SUM(RACUNI_STAVKE.rs_iznos) AS TOTAL "
            totalString = totalString & "FROM RACUNI_ZAGLAVLJE "
            ' The outer join to the items is followed by an inner join from items to ARTIKLI and
            ' GRUPE_PDV. Headers without items, and items without a matching article or VAT group,
            ' therefore drop out of the result.
            totalString = totalString & "LEFT OUTER JOIN RACUNI_STAVKE "
            totalString = totalString & "ON RACUNI_ZAGLAVLJE.rz_id_pk = RACUNI_STAVKE.rs_racun_id_fk "
            totalString = totalString & "INNER JOIN ARTIKLI "
            totalString = totalString & "ON RACUNI_STAVKE.rs_artikal_id_fk = ARTIKLI.ar_id_pk "
            totalString = totalString & "INNER JOIN GRUPE_PDV "
            totalString = totalString & "ON RACUNI_STAVKE.rs_gpdv_id_fk = GRUPE_PDV.gpdv_id_pk "
            totalString = totalString & "LEFT OUTER JOIN GRUPE_PNP "
            totalString = totalString & "ON RACUNI_STAVKE.rs_gpnp_id_fk = GRUPE_PNP.gpnp_id_pk "
            totalString = totalString & "LEFT OUTER JOIN SYS_ARTIKLI_KATEGORIJE "
            totalString = totalString & "ON ARTIKLI.ar_kategorija_fk = SYS_ARTIKLI_KATEGORIJE.syak_id_pk "
            totalString = totalString & "LEFT OUTER JOIN NACINI_PLACANJA "
            totalString = totalString & "ON RACUNI_ZAGLAVLJE.rz_placanje_id_fk = NACINI_PLACANJA.np_id_pk "
            ' The day must equal @rz_dan exactly, time part included. Payment methods of category
            ' 4 are excluded. Because NOT (NULL = 4) is not true, receipts whose payment method
            ' row is missing are excluded as well.
            totalString = totalString & "WHERE (RACUNI_ZAGLAVLJE.rz_dan = @rz_dan) AND (NOT (NACINI_PLACANJA.np_category_fk = 4)) "
            ' rs_cijena is a grouping column, so the same article sold at two prices appears as
            ' two rows. np_name is also grouped, which splits each article further per payment
            ' method.
            totalString = totalString & "GROUP BY ARTIKLI.ar_id_pk, ARTIKLI.ar_kategorija_fk, ARTIKLI.ar_sifra, "
            totalString = totalString & "ARTIKLI.ar_naziv, RACUNI_STAVKE.rs_cijena, SYS_ARTIKLI_KATEGORIJE.syak_name,  GRUPE_PNP.gpnp_postotak, "
            totalString = totalString & "GRUPE_PDV.gpdv_postotak, RACUNI_ZAGLAVLJE.rz_dan, NACINI_PLACANJA.np_name, NACINI_PLACANJA.np_sort, "
            totalString = totalString & "RACUNI_STAVKE.rs_gpdv_id_fk, GRUPE_PDV.gpdv_name, GRUPE_PDV.gpdv_postotak, "
            totalString = totalString & "RACUNI_STAVKE.rs_gpnp_id_fk, GRUPE_PNP.gpnp_name, GRUPE_PNP.gpnp_postotak "
            ' Drops groups whose quantities cancel to zero. For example, a sale of 2 and a return
            ' of -2 on the same day and price leave no row.
            totalString = totalString & " HAVING NOT SUM(RACUNI_STAVKE.rs_kolicina)=0"
            totalString = totalString & "ORDER BY ARTIKLI.ar_sifra"
            _obj.Command = Nothing
            _obj.SQL = totalString
            _obj.InitializeCommand_SQLscript()
            ' The day travels as a DateTime parameter rather than being spliced into the SQL text.
            ' Only the first table of the filled data set is returned.
            _obj.AddParameter("@rz_dan", SqlDbType.DateTime, 10, inDay)
            _obj.FillDataSet(_obj_Data, "izvj_list")
            _obj.Dispose()
            Return _obj_Data.Tables(0)
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
#Region "GET ID BY NAME"

    ''' <summary>
    ''' Returns the primary key of the article with the given numeric code, or -1 when none exists.
    ''' If several rows share the code, the first row the server returns wins, because the query has
    ''' no ORDER BY.
    ''' </summary>
    Public Function DBase_Get_ARTIKAL_ID_BY_SIFRA(ByVal article_Sifra As Integer) As Integer
        Try
            Dim _obj As New cls_pub_db_API(InConnString)
            Dim _obj_Data As New DataSet
            _obj.Command = Nothing
            Dim totalString As String = "select * from artikli where ar_sifra = @ar_sifra"
            _obj.SQL = totalString
            _obj.InitializeCommand_SQLscript()
            _obj.AddParameter("@ar_sifra", SqlDbType.Int, 10, article_Sifra)
            _obj.FillDataSet(_obj_Data, "artikli_list")
            _obj.Dispose()
            Dim artikal_id As Integer = -1
            ' An empty result leaves the -1 default in place. Only ar_id_pk is read from the row,
            ' even though every column is selected.
            If Not _obj_Data.Tables(0).Rows.Count = 0 Then
                artikal_id = DB_Database_To_App_GetNumeric(_obj_Data.Tables(0).Rows(0).Item("ar_id_pk"))
            End If
            Return artikal_id
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


    ''' <summary>
    ''' Same lookup as for articles, but the raw-material code is text (NVarChar up to 20). It
    ''' returns -1 when no row matches, and takes the first row if the code repeats.
    ''' </summary>
    Public Function DBase_Get_SIROVINA_ID_BY_SIFRA(ByVal in_Sifra As String) As Integer
        Try
            Dim _obj As New cls_pub_db_API(InConnString)
            Dim _obj_Data As New DataSet
            _obj.Command = Nothing
            Dim totalString As String = "select * from SIROVINE where si_sifra = @si_sifra"
            _obj.SQL = totalString
            _obj.InitializeCommand_SQLscript()
            _obj.AddParameter("@si_sifra", SqlDbType.NVarChar, 20, in_Sifra)
            _obj.FillDataSet(_obj_Data, "sirovine_list")
            _obj.Dispose()
            Dim sirovina_id As Integer = -1
            If Not _obj_Data.Tables(0).Rows.Count = 0 Then
                sirovina_id = DB_Database_To_App_GetNumeric(_obj_Data.Tables(0).Rows(0).Item("si_id_pk"))
            End If
            Return sirovina_id
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Finds a VAT group by its percentage. -1 is treated as "no value" and returns Nothing without
    ''' touching the database. Otherwise all groups are loaded and the first row whose gpdv_postotak
    ''' equals the input as a Double is returned, or Nothing if none matches.
    ''' </summary>
    Public Function DBase_Get_PDV_GRUPA_BY_POSTOTAK(ByVal inPostotak As Double) As DataRow
        Try
            If inPostotak = -1 Then Return Nothing

            Dim _obj As New cls_pub_db_API(InConnString)
            Dim _obj_Data As New DataSet
            _obj.Command = Nothing
            _obj.SQL = "Osnovno_Get_GRUPE_PDV"
            _obj.InitializeCommand()
            _obj.Command.CommandTimeout = DB_timeout
            _obj.FillDataSet(_obj_Data, "res_list")
            _obj.Dispose()

            Dim output_id As Double = -1
            Dim output_obj As DataRow = Nothing

            For Each line As DataRow In _obj_Data.Tables(0).Rows
                ' The match is exact floating-point equality. A stored 25.00 matches an input of
                ' 25 but not 24.999. When two groups share a percentage, the one listed first by
                ' the procedure is chosen.
                If inPostotak = DB_Database_To_App_GetDouble(line("gpdv_postotak")) Then
                    output_obj = line
                    Exit For
                End If
            Next

            Return output_obj
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Mirrors the VAT lookup for PNP groups. It uses the same -1 short-circuit, a full list load,
    ''' and an exact Double comparison on gpnp_postotak, returning the first hit or Nothing.
    ''' </summary>
    Public Function DBase_Get_PNP_GRUPA_BY_POSTOTAK(ByVal inPostotak As Double) As DataRow
        Try
            If inPostotak = -1 Then Return Nothing

            Dim _obj As New cls_pub_db_API(InConnString)
            Dim _obj_Data As New DataSet
            _obj.Command = Nothing
            _obj.SQL = "Osnovno_Get_GRUPE_PNP"
            _obj.InitializeCommand()
            _obj.Command.CommandTimeout = DB_timeout
            _obj.FillDataSet(_obj_Data, "res_list")
            _obj.Dispose()

            Dim output_id As Double = -1
            Dim output_obj As DataRow = Nothing

            For Each line As DataRow In _obj_Data.Tables(0).Rows
                If inPostotak = DB_Database_To_App_GetDouble(line("gpnp_postotak")) Then
                    output_obj = line
                    Exit For
                End If
            Next

            Return output_obj
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Finds an issuing place by its mi_oznaka label. A missing or empty name returns Nothing with
    ''' no query run. Otherwise the whole list is scanned and the first row whose label equals the
    ''' name returns; if none matches, the result is Nothing.
    ''' </summary>
    Public Function DBase_Get_MJESTO_IZDAVANJA_BY_NAME(ByVal inName As String) As DataRow
        Try
            If inName Is Nothing Then Return Nothing
            If inName = "" Then Return Nothing

            Dim _obj As New cls_pub_db_API(InConnString)
            Dim _obj_Data As New DataSet
            _obj.Command = Nothing
            _obj.SQL = "Osnovno_Get_MJESTA_IZDAVANJA"
            _obj.InitializeCommand()
            _obj.Command.CommandTimeout = DB_timeout
            _obj.FillDataSet(_obj_Data, "res_list")
            _obj.Dispose()

            Dim output_id As Double = -1
            Dim output_obj As DataRow = Nothing

            For Each line As DataRow In _obj_Data.Tables(0).Rows
                ' The comparison uses the VB string "=" against the converted column. It is a
                ' whole-value match with no trimming or partial matching.
                If inName = DB_Database_To_App_GetText(line("mi_oznaka")) Then
                    output_obj = line
                    Exit For
                End If
            Next

            Return output_obj
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Name lookup for article groups on ga_name. It follows the same pattern: Nothing or empty
    ''' input returns Nothing, then the full list is loaded and the first exact match returns.
    ''' </summary>
    Public Function DBase_Get_GRUPA_ARTIKALA_BY_NAME(ByVal inName As String) As DataRow
        Try
            If inName Is Nothing Then Return Nothing
            If inName = "" Then Return Nothing

            Dim _obj As New cls_pub_db_API(InConnString)
            Dim _obj_Data As New DataSet
            _obj.Command = Nothing
            _obj.SQL = "Osnovno_Get_GRUPE_ARTIKALA"
            _obj.InitializeCommand()
            _obj.Command.CommandTimeout = DB_timeout
            _obj.FillDataSet(_obj_Data, "res_list")
            _obj.Dispose()

            Dim output_id As Double = -1
            Dim output_obj As DataRow = Nothing

            For Each line As DataRow In _obj_Data.Tables(0).Rows
                If inName = DB_Database_To_App_GetText(line("ga_name")) Then
                    output_obj = line
                    Exit For
                End If
            Next

            Return output_obj
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Name lookup for raw-material groups on gs_name. An empty input returns Nothing; otherwise
    ''' the result is the first exact match in the procedure's list, or Nothing.
    ''' </summary>
    Public Function DBase_Get_GRUPA_SIROVINA_BY_NAME(ByVal inName As String) As DataRow
        Try
            If inName Is Nothing Then Return Nothing
            If inName = "" Then Return Nothing

            Dim _obj As New cls_pub_db_API(InConnString)
            Dim _obj_Data As New DataSet
            _obj.Command = Nothing
            _obj.SQL = "Osnovno_Get_GRUPE_SIROVINA"
            _obj.InitializeCommand()
            _obj.Command.CommandTimeout = DB_timeout
            _obj.FillDataSet(_obj_Data, "res_list")
            _obj.Dispose()

            Dim output_id As Double = -1
            Dim output_obj As DataRow = Nothing

            For Each line As DataRow In _obj_Data.Tables(0).Rows
                If inName = DB_Database_To_App_GetText(line("gs_name")) Then
                    output_obj = line
                    Exit For
                End If
            Next

            Return output_obj
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Name lookup for touch-screen groups on gt_name. It returns Nothing for empty input or no
    ''' match, and the first matching row otherwise.
    ''' </summary>
    Public Function DBase_Get_TOUCH_SCREEN_GRUPA_BY_NAME(ByVal inName As String) As DataRow
        Try
            If inName Is Nothing Then Return Nothing
            If inName = "" Then Return Nothing

            Dim _obj As New cls_pub_db_API(InConnString)
            Dim _obj_Data As New DataSet
            _obj.Command = Nothing
            _obj.SQL = "Osnovno_Get_GRUPE_TOUCH_SCREEN_ARTIKLI"
            _obj.InitializeCommand()
            _obj.Command.CommandTimeout = DB_timeout
            _obj.FillDataSet(_obj_Data, "res_list")
            _obj.Dispose()

            Dim output_id As Double = -1
            Dim output_obj As DataRow = Nothing

            For Each line As DataRow In _obj_Data.Tables(0).Rows
                If inName = DB_Database_To_App_GetText(line("gt_name")) Then
                    output_obj = line
                    Exit For
                End If
            Next

            Return output_obj
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Loads one goods-receipt document. The procedure must return two result sets: table 0 is the
    ''' header and table 1 holds the raw-material lines. The method copies the header into a
    ''' cls_ugo_PRIMKA, adds computed per-unit columns to the lines, sums the lines, and records how
    ''' far the stored header amounts differ from those sums.
    ''' </summary>
    Public Function DBase_Get_PRIMKA_BY_ID(ByVal primkaID As Integer) As cls_ugo_PRIMKA
        Try
            Dim output As New cls_ugo_PRIMKA
            Dim _obj_Data As New DataSet

            Dim _obj As New cls_pub_db_API(InConnString)
            _obj.Command = Nothing
            _obj.SQL = "Skladiste_Get_PRIMKA_BY_ID"
            _obj.InitializeCommand()
            _obj.Command.CommandTimeout = DB_timeout
            ' Table 0 is assumed to hold at least one row. With an unknown ID, Rows(0) throws, and
            ' the caller receives that message through the rethrow.
            _obj.AddParameter("@pr_id_pk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(primkaID))
            _obj.FillDataSet(_obj_Data, "primka_info")

            output.ID = DB_Database_To_App_GetNumeric(_obj_Data.Tables(0).Rows(0).Item("pr_id_pk"))
            output.RedniBrojUSistemu = DB_Database_To_App_GetNumeric(_obj_Data.Tables(0).Rows(0).Item("pr_sys_broj"))
            output.Broj = DB_Database_To_App_GetText(_obj_Data.Tables(0).Rows(0).Item("pr_broj"))
            output.Dobavljac_ID = DB_Database_To_App_GetNumeric(_obj_Data.Tables(0).Rows(0).Item("pr_dobavljac_id_fk"))
            output.Dobavljac_Name = DB_Database_To_App_GetText(_obj_Data.Tables(0).Rows(0).Item("do_name"))
            output.Time = DB_Database_To_App_GetDate(_obj_Data.Tables(0).Rows(0).Item("pr_datum"))
            output.Time_Knjizenja = DB_Database_To_App_GetDate(_obj_Data.Tables(0).Rows(0).Item("pr_datum_knjizenja"))
            output.Time_Dospijece = DB_Database_To_App_GetDate(_obj_Data.Tables(0).Rows(0).Item("pr_datum_dospijeca"))
            output.CreationTime = DB_Database_To_App_GetDate(_obj_Data.Tables(0).Rows(0).Item("pr_time_created"))
            output.Iznos_PovratnaNaknada = DB_Database_To_App_GetDouble(_obj_Data.Tables(0).Rows(0).Item("pr_povratna_naknada"))
            output.Iznos_Netto = DB_Database_To_App_GetDouble(_obj_Data.Tables(0).Rows(0).Item("pr_osnovica"))
            output.Iznos_PDV = DB_Database_To_App_GetDouble(_obj_Data.Tables(0).Rows(0).Item("pr_pdv"))
            output.Iznos_Total = DB_Database_To_App_GetDouble(_obj_Data.Tables(0).Rows(0).Item("pr_ukupno"))
            output.Napomena = DB_Database_To_App_GetText(_obj_Data.Tables(0).Rows(0).Item("pr_napomena"))
            output.Proknjizeno = DB_Database_To_App_GetBoolean(_obj_Data.Tables(0).Rows(0).Item("pr_proknjizeno"))
            ' This is the same DataTable object as Tables(1), not a copy. The columns and values
            ' added below are therefore visible when the totals loop reads Tables(1).
            output.SirovineList_DTable = _obj_Data.Tables(1)

            'added columns
            output.SirovineList_DTable.Columns.Add("ps_added_rabat_iznos", Type.GetType("System.Double"))
            ' The five added columns are typed Double. They start empty and are filled for every
            ' line by the loop that follows.
            output.SirovineList_DTable.Columns.Add("ps_added_rabat_ukupno", Type.GetType("System.Double"))
            output.SirovineList_DTable.Columns.Add("ps_added_jed_nab_cijena_neto", Type.GetType("System.Double"))
            output.SirovineList_DTable.Columns.Add("ps_added_jed_pdv", Type.GetType("System.Double"))
            output.SirovineList_DTable.Columns.Add("ps_added_jed_nab_cijena_bruto", Type.GetType("System.Double"))

            For i = 0 To output.SirovineList_DTable.Rows.Count - 1

                Dim ps_si_cijena_osnovna_netto As Double = DB_Database_To_App_GetDouble(output.SirovineList_DTable.Rows(i).Item("ps_si_cijena_osnovna_netto"))
                Dim ps_si_nabavljena_kolicina As Double = DB_Database_To_App_GetDouble(output.SirovineList_DTable.Rows(i).Item("ps_si_nabavljena_kolicina"))
                Dim pdv_postotak As Double = DB_Database_To_App_GetDouble(output.SirovineList_DTable.Rows(i).Item("gpdv_postotak"))

                Dim rabat_postotak As Double = DB_Database_To_App_GetDouble(output.SirovineList_DTable.Rows(i).Item("ps_rabat_postotak"))
                ' The discount is rounded per unit before being multiplied by quantity. Example:
                ' base net 10.00 with a 16% discount gives 1.60 per unit; with quantity 4 the
                ' discount total is 6.40, which is not rounded again.
                Dim rabat_iznos_single As Double = Math.Round(ps_si_cijena_osnovna_netto * rabat_postotak / 100, 2)
                Dim rabat_iznos_total As Double = rabat_iznos_single * ps_si_nabavljena_kolicina

                ' Net, VAT and gross are per-unit figures. Continuing the example, net 10.00 -
                ' 1.60 = 8.40, VAT at 25% is Math.Round(2.10, 2) = 2.10, and gross is 10.50.
                ' Math.Round sends exact halves to the even digit.
                Dim netto_iznos_single As Double = ps_si_cijena_osnovna_netto - rabat_iznos_single
                Dim pdv_iznos_single As Double = Math.Round(netto_iznos_single * pdv_postotak / 100, 2)
                Dim bruto_iznos_single As Double = netto_iznos_single + pdv_iznos_single

                output.SirovineList_DTable.Rows(i).Item("ps_added_rabat_iznos") = rabat_iznos_single
                output.SirovineList_DTable.Rows(i).Item("ps_added_rabat_ukupno") = rabat_iznos_total
                output.SirovineList_DTable.Rows(i).Item("ps_added_jed_nab_cijena_neto") = netto_iznos_single
                output.SirovineList_DTable.Rows(i).Item("ps_added_jed_pdv") = pdv_iznos_single
                output.SirovineList_DTable.Rows(i).Item("ps_added_jed_nab_cijena_bruto") = bruto_iznos_single
            Next

            ' The totals loop below must run after the per-line loop. The discount sum reads
            ' ps_added_rabat_ukupno, which exists only once those columns have been added and
            ' filled.
            Dim total_Povratna_Naknada As Double = 0
            Dim total_rabat As Double = 0
            Dim total_netto As Double = 0
            Dim total_pdv As Double = 0
            Dim total_bruto As Double = 0

            For i = 0 To _obj_Data.Tables(1).Rows.Count - 1
                ' Only the discount comes from the computed columns. Deposit, net, VAT and gross
                ' are summed from the stored per-line totals (ps_tot_*) as delivered by the
                ' procedure.
                total_Povratna_Naknada = total_Povratna_Naknada + DB_Database_To_App_GetDouble(_obj_Data.Tables(1).Rows(i).Item("ps_tot_povratna_naknada"))
                total_rabat = total_rabat + DB_Database_To_App_GetDouble(_obj_Data.Tables(1).Rows(i).Item("ps_added_rabat_ukupno"))
                total_netto = total_netto + DB_Database_To_App_GetDouble(_obj_Data.Tables(1).Rows(i).Item("ps_tot_osnovica"))
                total_pdv = total_pdv + DB_Database_To_App_GetDouble(_obj_Data.Tables(1).Rows(i).Item("ps_tot_pdv"))
                total_bruto = total_bruto + DB_Database_To_App_GetDouble(_obj_Data.Tables(1).Rows(i).Item("ps_tot_ukupno"))
            Next

            output.Iznos_Count_PovratnaNaknada = total_Povratna_Naknada
            output.Iznos_Count_Rabat = total_rabat
            output.Iznos_Count_Netto = total_netto
            output.Iznos_Count_PDV = total_pdv
            output.Iznos_Count_Total = total_bruto

            ' Each offset is the header amount minus the summed lines. For example, a header total
            ' of 105.00 over lines that sum to 104.98 gives an offset of 0.02. The discount has no
            ' header field, so it gets a count but no offset.
            output.Iznos_Offset_PovratnaNaknada = output.Iznos_PovratnaNaknada - output.Iznos_Count_PovratnaNaknada
            output.Iznos_Offset_Netto = output.Iznos_Netto - output.Iznos_Count_Netto
            output.Iznos_Offset_PDV = output.Iznos_PDV - output.Iznos_Count_PDV
            output.Iznos_Offset_Total = output.Iznos_Total - output.Iznos_Count_Total

            ' The view is the table's DefaultView. Sorting or filtering through it acts on the
            ' same rows held in SirovineList_DTable.
            output.SirovineList_DView = output.SirovineList_DTable.DefaultView


            ' Disposing here is safe for the result: the filled DataSet and its tables stay usable
            ' after the API object is released.
            _obj.Dispose()

            Return output
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_Get_PRIMKE_LIST() As DataTable
        Try
            Dim _obj As New cls_pub_db_API(InConnString)
            Dim _obj_Data As New DataSet
            _obj.Command = Nothing
            _obj.SQL = "Skladiste_Get_PRIMKE_LIST"
            _obj.InitializeCommand()
            _obj.Command.CommandTimeout = DB_timeout
            _obj.AddParameter("@day_start", SqlDbType.DateTime, 12, New Date(2000, 1, 1))
            _obj.AddParameter("@day_end", SqlDbType.DateTime, 12, New Date(2100, 1, 1))
            _obj.AddParameter("@pr_status", SqlDbType.Bit, 1, False)
            _obj.FillDataSet(_obj_Data, "primke_list")
            _obj.Dispose()
            Return _obj_Data.Tables(0)
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


#Region "INSERT"

    ''' <summary>
    ''' Adds a VAT group and returns the value from ExecuteScalar, converted implicitly to Integer,
    ''' as the new key. The name is capped at 20 characters, and the percentage is sent as Decimal.
    ''' </summary>
    Public Function DBase_Insert_PDV_GRUPA(ByVal name As String, ByVal percent As Double) As Integer
        Try
            Dim _obj As New cls_pub_db_API(InConnString)
            _obj.Command = Nothing
            _obj.SQL = "Osnovno_Insert_GRUPE_PDV"
            _obj.InitializeCommand()
            _obj.Command.CommandTimeout = DB_timeout
            _obj.AddParameter("@gpdv_name", SqlDbType.NVarChar, 20, DB_App_To_Database_GetText(name))
            _obj.AddParameter("@gpdv_postotak", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(percent))
            Dim currentID As Integer = _obj.ExecuteScalar
            _obj.Dispose()

            Return currentID
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as the VAT insert for PNP groups. It sends a name of up to 20 characters and a
    ''' decimal percentage, and returns the scalar result as the new key.
    ''' </summary>
    Public Function DBase_Insert_PNP_GRUPA(ByVal name As String, ByVal percent As Double) As Integer
        Try
            Dim _obj As New cls_pub_db_API(InConnString)
            _obj.Command = Nothing
            _obj.SQL = "Osnovno_Insert_GRUPE_PNP"
            _obj.InitializeCommand()
            _obj.Command.CommandTimeout = DB_timeout
            _obj.AddParameter("@gpnp_name", SqlDbType.NVarChar, 20, DB_App_To_Database_GetText(name))
            _obj.AddParameter("@gpnp_postotak", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(percent))
            Dim currentID As Integer = _obj.ExecuteScalar
            _obj.Dispose()

            Return currentID
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Creates a touch-screen group with fixed defaults: order index 1, active, and no colour. Only
    ''' the name comes from the caller, up to 30 characters.
    ''' </summary>
    Public Function DBase_Insert_TOUCH_SCREEN_GRUPA(ByVal inName As String) As Integer
        Try
            Dim _obj As New cls_pub_db_API(InConnString)
            _obj.Command = Nothing
            _obj.SQL = "Osnovno_Insert_GRUPE_TOUCH_SCREEN"
            _obj.InitializeCommand()
            _obj.Command.CommandTimeout = DB_timeout
            _obj.AddParameter("@gt_name", SqlDbType.NVarChar, 30, DB_App_To_Database_GetText(inName))
            _obj.AddParameter("@gt_order_index", SqlDbType.Int, 10, 1)
            _obj.AddParameter("@gt_active", SqlDbType.Bit, 1, True)
            _obj.AddParameter("@gt_color_index", SqlDbType.Int, 10, DBNull.Value)
            Dim currentID As Integer = _obj.ExecuteScalar
            _obj.Dispose()

            Return currentID
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Creates an article group tied to a category key through ga_syak_id_fk. It returns the scalar
    ''' result as the new group key.
    ''' </summary>
    Public Function DBase_Insert_GRUPA_ARTIKALA(ByVal name As String, ByVal CategoryID As Integer) As Integer
        Try
            Dim _obj As New cls_pub_db_API(InConnString)
            _obj.Command = Nothing
            _obj.SQL = "Osnovno_Insert_GRUPE_ARTIKALA"
            _obj.InitializeCommand()
            _obj.Command.CommandTimeout = DB_timeout
            _obj.AddParameter("@ga_name", SqlDbType.NVarChar, 20, DB_App_To_Database_GetText(name))
            _obj.AddParameter("@ga_syak_id_fk", SqlDbType.Int, 12, DB_App_To_Database_GetNumeric(CategoryID))
            Dim currentID As Integer = _obj.ExecuteScalar
            _obj.Dispose()

            Return currentID
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Creates a raw-material group tied to a category key through gs_sysk_id_fk. It returns the
    ''' scalar result as the new group key.
    ''' </summary>
    Public Function DBase_Insert_GRUPA_SIROVINA(ByVal name As String, ByVal CategoryID As Integer) As Integer
        Try
            Dim _obj As New cls_pub_db_API(InConnString)
            _obj.Command = Nothing
            _obj.SQL = "Osnovno_Insert_GRUPE_SIROVINA"
            _obj.InitializeCommand()
            _obj.Command.CommandTimeout = DB_timeout
            _obj.AddParameter("@gs_name", SqlDbType.NVarChar, 20, DB_App_To_Database_GetText(name))
            _obj.AddParameter("@gs_sysk_id_fk", SqlDbType.Int, 12, DB_App_To_Database_GetNumeric(CategoryID))

            Dim currentID As Integer = _obj.ExecuteScalar
            _obj.Dispose()

            Return currentID
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


    ''' <summary>
    ''' Creates an issuing place with a label and a note, each up to 20 characters. Both link flags
    ''' start as False. It returns the scalar result as the new key.
    ''' </summary>
    Public Function DBase_Insert_MJESTA_IZDAVANJA(ByVal oznaka As String, ByVal note As String) As Integer
        Try
            Dim _obj As New cls_pub_db_API(InConnString)
            _obj.Command = Nothing
            _obj.SQL = "Osnovno_Insert_MJESTA_IZDAVANJA"
            _obj.InitializeCommand()
            _obj.Command.CommandTimeout = DB_timeout
            _obj.AddParameter("@mi_oznaka", SqlDbType.NVarChar, 20, DB_App_To_Database_GetText(oznaka))
            _obj.AddParameter("@mi_note", SqlDbType.NVarChar, 20, DB_App_To_Database_GetText(note))
            _obj.AddParameter("@mi_linked", SqlDbType.Bit, 1, False)
            _obj.AddParameter("@mi_print_otker_linked", SqlDbType.Bit, 1, False)
            Dim currentID As Integer = _obj.ExecuteScalar
            _obj.Dispose()

            Return currentID
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Inserts an article from the object's fields and writes the scalar result into inObj.ID. The
    ''' same instance is returned, so the caller's object is changed in place.
    ''' </summary>
    Public Function DBase_Insert_ARTIKAL(ByVal inObj As cls_ugo_ARTIKAL) As cls_ugo_ARTIKAL
        Try
            Dim _obj As New cls_pub_db_API(InConnString)
            _obj.Command = Nothing
            _obj.SQL = "Osnovno_Insert_ARTIKLI"
            _obj.InitializeCommand()
            _obj.Command.CommandTimeout = DB_timeout
            _obj.AddParameter("@ar_sifra", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.SIFRA))
            _obj.AddParameter("@ar_barcode", SqlDbType.NVarChar, 30, DB_App_To_Database_GetText(inObj.BarCode))
            _obj.AddParameter("@ar_naziv", SqlDbType.NVarChar, 50, DB_App_To_Database_GetText(inObj.Naziv))
            _obj.AddParameter("@ar_jmj", SqlDbType.NVarChar, 5, DB_App_To_Database_GetText(inObj.JMJ))
            _obj.AddParameter("@ar_cijena", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(inObj.Cijena))
            _obj.AddParameter("@ar_cijena_popust", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(inObj.Cijena_Popust))
            _obj.AddParameter("@ar_cijena_popust_2", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(inObj.Cijena_Popust_2))
            _obj.AddParameter("@ar_cijena_popust_3", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(inObj.Cijena_Popust_3))
            _obj.AddParameter("@ar_kategorija_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.Kategorija_ID))
            _obj.AddParameter("@ar_grupa_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.GrupaArtikala_ID))
            _obj.AddParameter("@ar_pdv_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.PDV_ID))
            _obj.AddParameter("@ar_pnp_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.PNP_ID))
            _obj.AddParameter("@ar_mjesto_izdavanja_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.MjestoIzdavanja_ID))
            _obj.AddParameter("@ar_grupa_pica_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.GrupaPica_ID))
            ' The insertion time comes from the local clock of the machine running this code, not
            ' from the database server.
            _obj.AddParameter("@ar_time_inserted", SqlDbType.DateTime, 13, Now)
            ' Description, image, icon, colour, size and index are always sent as null on insert.
            ' The object has no input for them here.
            _obj.AddParameter("@ar_description", SqlDbType.NVarChar, 300, DBNull.Value)
            _obj.AddParameter("@ar_is_active", SqlDbType.Bit, 1, inObj.ArtikalAktivan)
            _obj.AddParameter_IMAGE("@ar_image", SqlDbType.Image, DBNull.Value)
            _obj.AddParameter_IMAGE("@ar_icon", SqlDbType.Image, DBNull.Value)
            _obj.AddParameter("@ar_color_index", SqlDbType.Int, 10, DBNull.Value)
            _obj.AddParameter("@ar_size_index", SqlDbType.Int, 10, DBNull.Value)
            _obj.AddParameter("@ar_index", SqlDbType.Int, 10, DBNull.Value)
            inObj.ID = _obj.ExecuteScalar
            _obj.Dispose()

            Return inObj
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Inserts a raw material and stores the scalar result in inObj.ID. It returns the same
    ''' instance, mutated in place. The code (si_sifra) is text, unlike the article's integer code.
    ''' </summary>
    Public Function DBase_Insert_SIROVINA(ByVal inObj As cls_ugo_SIROVINA) As cls_ugo_SIROVINA
        Try
            Dim _obj As New cls_pub_db_API(InConnString)
            _obj.Command = Nothing
            _obj.SQL = "Osnovno_Insert_SIROVINE"
            _obj.InitializeCommand()
            _obj.Command.CommandTimeout = DB_timeout
            _obj.AddParameter("@si_sifra", SqlDbType.NVarChar, 20, DB_App_To_Database_GetText(inObj.SIFRA))
            _obj.AddParameter("@si_ime", SqlDbType.NVarChar, 50, DB_App_To_Database_GetText(inObj.Naziv))
            _obj.AddParameter("@si_jmj", SqlDbType.NVarChar, 5, DB_App_To_Database_GetText(inObj.JMJ))
            _obj.AddParameter("@si_grupa_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.GrupaSirovina_ID))
            _obj.AddParameter("@si_kategorija_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.Kategorija_ID))
            _obj.AddParameter("@si_min_kolicina", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(inObj.Minimalna_Kolicina))
            _obj.AddParameter("@si_povratna_naknada", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(inObj.Povratna_Naknada))
            _obj.AddParameter("@si_kalo", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(inObj.Kalo))
            _obj.AddParameter("@si_active", SqlDbType.Bit, 1, inObj.Active)
            inObj.ID = _obj.ExecuteScalar
            _obj.Dispose()

            Return inObj
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Links one article to one raw material with the quantity used, as a normative. The scalar
    ''' result is read but not returned, so callers get no key back.
    ''' </summary>
    Public Sub DBase_Insert_NORMATIV(ByVal Artikal_ID As Integer, ByVal Sirovina_ID As Integer, ByVal Kolicina As Double)
        Try
            Dim _obj As New cls_pub_db_API(InConnString)
            _obj.Command = Nothing
            _obj.SQL = "Osnovno_Insert_NORMATIVI"
            _obj.InitializeCommand()
            _obj.Command.CommandTimeout = DB_timeout
            _obj.AddParameter("@no_article_id_fk", SqlDbType.Int, 12, DB_App_To_Database_GetNumeric(Artikal_ID))
            _obj.AddParameter("@no_sirovina_id_fk", SqlDbType.Int, 12, DB_App_To_Database_GetNumeric(Sirovina_ID))
            _obj.AddParameter("@no_kolicina", SqlDbType.Decimal, 12, DB_App_To_Database_GetNumeric(Kolicina))
            Dim currentID As Integer = _obj.ExecuteScalar
            _obj.Dispose()
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Adds an article to a touch-screen group at order 1. This call sets no CommandTimeout, so the
    ''' command's own default applies.
    ''' </summary>
    Public Sub DBase_Insert_TOUCH_SCREEN_GRUPA_ARTIKAL(ByVal group_ID As Integer, ByVal artikal_ID As Integer)
        Try
            Dim _obj As New cls_pub_db_API(InConnString)
            _obj.Command = Nothing
            _obj.SQL = "Osnovno_Insert_GRUPE_TOUCH_SCREEN_ARTIKAL"
            _obj.InitializeCommand()
            _obj.AddParameter("@gt_id_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(group_ID))
            _obj.AddParameter("@ar_id_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(artikal_ID))
            _obj.AddParameter("@gt_ar_order", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(1))
            Dim currentID As Integer = _obj.ExecuteStoredProcedure()
            _obj.Dispose()

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

#End Region

#Region "UPDATE"

    ''' <summary>
    ''' Overwrites an article row identified by inObj.ID with the object's current fields.
    ''' Description, image, icon, colour, size and index are passed as null on every update. Unlike
    ''' the insert, no insertion time is sent.
    ''' </summary>
    Public Sub DBase_Update_ARTIKAL(ByVal inObj As cls_ugo_ARTIKAL)
        Try

            Dim _obj As New cls_pub_db_API(InConnString)
            _obj.Command = Nothing
            _obj.SQL = "Osnovno_Update_ARTIKLI"
            _obj.InitializeCommand()
            _obj.Command.CommandTimeout = DB_timeout
            _obj.AddParameter("@ar_id_pk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.ID))
            _obj.AddParameter("@ar_sifra", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.SIFRA))
            _obj.AddParameter("@ar_barcode", SqlDbType.NVarChar, 30, DB_App_To_Database_GetText(inObj.BarCode))
            _obj.AddParameter("@ar_naziv", SqlDbType.NVarChar, 50, DB_App_To_Database_GetText(inObj.Naziv))
            _obj.AddParameter("@ar_jmj", SqlDbType.NVarChar, 5, DB_App_To_Database_GetText(inObj.JMJ))
            _obj.AddParameter("@ar_cijena", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(inObj.Cijena))
            _obj.AddParameter("@ar_cijena_popust", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(inObj.Cijena_Popust))
            _obj.AddParameter("@ar_cijena_popust_2", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(inObj.Cijena_Popust_2))
            _obj.AddParameter("@ar_cijena_popust_3", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(inObj.Cijena_Popust_3))
            _obj.AddParameter("@ar_kategorija_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.Kategorija_ID))
            _obj.AddParameter("@ar_grupa_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.GrupaArtikala_ID))
            _obj.AddParameter("@ar_pdv_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.PDV_ID))
            _obj.AddParameter("@ar_pnp_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.PNP_ID))
            _obj.AddParameter("@ar_mjesto_izdavanja_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.MjestoIzdavanja_ID))
            _obj.AddParameter("@ar_grupa_pica_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.GrupaPica_ID))
            _obj.AddParameter("@ar_description", SqlDbType.NVarChar, 300, DBNull.Value)
            _obj.AddParameter("@ar_is_active", SqlDbType.Bit, 1, inObj.ArtikalAktivan)
            _obj.AddParameter_IMAGE("@ar_image", SqlDbType.Image, DBNull.Value)
            _obj.AddParameter_IMAGE("@ar_icon", SqlDbType.Image, DBNull.Value)
            _obj.AddParameter("@ar_color_index", SqlDbType.Int, 10, DBNull.Value)
            _obj.AddParameter("@ar_size_index", SqlDbType.Int, 10, DBNull.Value)
            _obj.AddParameter("@ar_index", SqlDbType.Int, 10, DBNull.Value)
            Dim currentID As Integer = _obj.ExecuteStoredProcedure
            _obj.Dispose()
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites a raw-material row identified by inObj.ID with every field of the object,
    ''' including the active flag. The procedure's scalar return is not used.
    ''' </summary>
    Public Sub DBase_Update_SIROVINA(ByVal inObj As cls_ugo_SIROVINA)
        Try
            Dim _obj As New cls_pub_db_API(InConnString)
            _obj.Command = Nothing
            _obj.SQL = "Osnovno_Update_SIROVINE"
            _obj.InitializeCommand()
            _obj.Command.CommandTimeout = DB_timeout
            _obj.AddParameter("@si_id_pk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.ID))
            _obj.AddParameter("@si_sifra", SqlDbType.NVarChar, 20, DB_App_To_Database_GetText(inObj.SIFRA))
            _obj.AddParameter("@si_ime", SqlDbType.NVarChar, 50, DB_App_To_Database_GetText(inObj.Naziv))
            _obj.AddParameter("@si_jmj", SqlDbType.NVarChar, 5, DB_App_To_Database_GetText(inObj.JMJ))
            _obj.AddParameter("@si_grupa_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.GrupaSirovina_ID))
            _obj.AddParameter("@si_kategorija_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(inObj.Kategorija_ID))
            _obj.AddParameter("@si_min_kolicina", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(inObj.Minimalna_Kolicina))
            _obj.AddParameter("@si_povratna_naknada", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(inObj.Povratna_Naknada))
            _obj.AddParameter("@si_kalo", SqlDbType.Decimal, 16, DB_App_To_Database_GetNumeric(inObj.Kalo))
            _obj.AddParameter("@si_active", SqlDbType.Bit, 1, inObj.Active)
            Dim currentID As Integer = _obj.ExecuteStoredProcedure
            _obj.Dispose()
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the receipt header back from the object. The amounts sent are the header fields
    ''' (Iznos_*), not the line sums (Iznos_Count_*) computed on load, so offsets persist unless the
    ''' caller copies the sums across first.
    ''' </summary>
    Public Sub DBase_Update_PRIMKA_ZAGLAVLJE(ByVal InObj As cls_ugo_PRIMKA)
        Try
            Dim _obj As New cls_pub_db_API(InConnString)
            _obj.Command = Nothing
            _obj.SQL = "Skladiste_Update_PRIMKA_ZAGLAVLJE"
            _obj.InitializeCommand()
            _obj.Command.CommandTimeout = DB_timeout
            _obj.AddParameter("@pr_id_pk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(InObj.ID))
            _obj.AddParameter("@pr_sys_broj", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(InObj.RedniBrojUSistemu))
            _obj.AddParameter("@pr_broj", SqlDbType.NVarChar, 25, DB_App_To_Database_GetText(InObj.Broj))
            _obj.AddParameter("@pr_dobavljac_id_fk", SqlDbType.Int, 10, DB_App_To_Database_GetNumeric(InObj.Dobavljac_ID))
            _obj.AddParameter("@pr_datum", SqlDbType.DateTime, 12, DB_App_To_Database_GetDate(InObj.Time))
            _obj.AddParameter("@pr_datum_knjizenja", SqlDbType.DateTime, 12, DB_App_To_Database_GetDate(InObj.Time_Knjizenja))
            _obj.AddParameter("@pr_datum_dospijeca", SqlDbType.DateTime, 12, DB_App_To_Database_GetDate(InObj.Time_Dospijece))
            ' The amounts are passed directly as Decimal, without the
            ' DB_App_To_Database_GetNumeric conversion used for the key and other fields above.
            _obj.AddParameter("@pr_povratna_naknada", SqlDbType.Decimal, 12, InObj.Iznos_PovratnaNaknada)
            _obj.AddParameter("@pr_osnovica", SqlDbType.Decimal, 12, InObj.Iznos_Netto)
            _obj.AddParameter("@pr_PDV", SqlDbType.Decimal, 12, InObj.Iznos_PDV)
            _obj.AddParameter("@pr_ukupno", SqlDbType.Decimal, 12, InObj.Iznos_Total)
            _obj.AddParameter("@pr_napomena", SqlDbType.NVarChar, 50, DB_App_To_Database_GetText(InObj.Napomena))
            _obj.AddParameter("@pr_proknjizeno", SqlDbType.Bit, 1, InObj.Proknjizeno)
            ' @pr_status is always sent as True here, whatever the object holds.
            ' DBase_Get_PRIMKE_LIST passes False for the same parameter.
            _obj.AddParameter("@pr_status", SqlDbType.Bit, 1, True)
            Dim currentID As Integer = _obj.ExecuteScalar
            _obj.Dispose()

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

#End Region

End Class
