' Wraps the program's database work behind methods that each open their own short-lived cls_db_API
' connection from the stored settings, run one batch or stored procedure, and hand back a
' DataTable, a DataSet-derived object, a scalar or a flag. Every method follows the same order:
' create the API object, clear Command, set SQL, call InitializeCommand (stored procedure names)
' or InitializeCommand_SQLscript (statement text), add parameters, then fill, execute or read a
' scalar. On success the API object is disposed before returning; on failure it is disposed in the
' catch and a new plain Exception carrying the original message and inner exception is thrown. The
' only state shared between calls is the settings object passed to the constructor.
Option Explicit On
Imports System.Data.SqlClient
Partial Public Class cls_db

    ''' <summary>
    ''' Source of CONNECTION_STRING for every method; it is read at the start of each call rather
    ''' than when the object is built.
    ''' </summary>
    Private Cur_DB_Settings As cls_settings_dbase
    ''' <summary>
    ''' The settings must be supplied here, because every method dereferences Cur_DB_Settings
    ''' without a null check.
    ''' </summary>
    Public Sub New(ByVal in_DB_Settings As cls_settings_dbase)
        MyBase.New()
        Cur_DB_Settings = in_DB_Settings
    End Sub

    ''' <summary>
    ''' Runs arbitrary statement text as one batch and returns nothing, so success is signalled only
    ''' by the absence of an exception.
    ''' </summary>
    Public Sub DBase_EXECUTE_SQL_SCRIPT(ByVal inScript As String)
        Dim DBaseObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            DBaseObj.Command = Nothing
            DBaseObj.SQL = inScript
            DBaseObj.InitializeCommand_SQLscript()
            ' ExecuteStoredProcedure is used even though the command was prepared as a script; the
            ' same pairing appears in the delete and custom-script methods.
            Call DBaseObj.ExecuteStoredProcedure()
            DBaseObj.Dispose()

        Catch ex As Exception
            DBaseObj.Dispose()
            ' Callers receive a plain Exception whose message and inner exception come from the
            ' original, so they cannot catch the original exception type.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the schema version row through a stored procedure and joins its three number columns
    ''' into a dotted string.
    ''' </summary>
    Public Function DBase_Get_SYS_VERSION() As String
        Dim DBaseObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim DataSetObj As New DataSet
            Dim strVer As String

            DBaseObj.Command = Nothing
            ' A procedure name rather than statement text, which is why InitializeCommand is used
            ' below instead of the script variant.
            DBaseObj.SQL = "System_Get_SYS_VERSION"
            DBaseObj.InitializeCommand()
            Call DBaseObj.FillDataSet(DataSetObj, "sys_version")
            ' Takes only the first row of the first table; for syvs_nr_1=2, syvs_nr_2=5,
            ' syvs_nr_3=17 the result is "2.5.17." with a trailing dot. An empty result set makes
            ' Rows(0) throw, which ends up rethrown from the catch.
            strVer = DataSetObj.Tables(0).Rows(0).Item("syvs_nr_1") & "." & DataSetObj.Tables(0).Rows(0).Item("syvs_nr_2") & "." & DataSetObj.Tables(0).Rows(0).Item("syvs_nr_3") & "."
            DBaseObj.Dispose()
            Return strVer

        Catch ex As Exception
            DBaseObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Lists user databases on the server, with the four SQL Server system databases removed,
    ''' sorted by name in a one-column table.
    ''' </summary>
    Public Function DBase_Get_ALL_DATABASES() As DataTable
        Dim DBaseObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim DataSetObj As DataSet
            Dim DataTableObj As DataTable
            Dim TableListObj As DataTable
            Dim viewData As DataView
            Dim rowsCount As Integer
            Dim strDbName As String
            Dim rowPos As Integer

            '  Prepare data staructure
            '  -----------------------
            DataSetObj = New DataSet
            DBaseObj.Command = Nothing
            ' sys.databases is a SQL Server catalog view, so this method works only against SQL
            ' Server.
            DBaseObj.SQL = "SELECT * FROM sys.databases"
            DBaseObj.InitializeCommand_SQLscript()
            Call DBaseObj.FillDataSet(DataSetObj, "dbase_list")
            ' Only the name column of this table is read; the other catalog columns are ignored.
            TableListObj = DataSetObj.Tables(0)

            '  Fill data table
            '  ---------------
            DataTableObj = New DataTable
            ' The output table has the single column DbaseName, which the sort expression below
            ' refers to.
            DataTableObj.Columns.Add("DbaseName", Type.GetType("System.String"))
            rowsCount = TableListObj.Rows.Count
            strDbName = ""
            ' With an empty catalog the loop does not run and an empty, still sorted, table is
            ' returned.
            For rowPos = 0 To (rowsCount - 1)
                Try
                    ' Each row has its own try block, so a row whose name fails to convert or to
                    ' lowercase is skipped without aborting the whole list.
                    strDbName = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(TableListObj.Rows(rowPos).Item("name"))
                    ' The comparison is case-insensitive because both sides are lowercased; for
                    ' names "Shop", "MASTER" and "Archive" only "Shop" and "Archive" pass.
                    If (strDbName.ToLower <> "master") And (strDbName.ToLower <> "model") And (strDbName.ToLower <> "msdb") And (strDbName.ToLower <> "tempdb") Then
                        DataTableObj.Rows.Add(New Object() {strDbName})
                    End If
                Catch ex As Exception
                End Try
            Next

            '  Sorting
            '  -------
            viewData = DataTableObj.DefaultView
            ' Sorting is done on the client by the DataView, not in the SQL, so the query order
            ' does not matter.
            viewData.Sort = "DbaseName ASC"

            '  Dispose
            '  -------
            DBaseObj.Dispose()
            ' ToTable copies the rows in view order, so the returned table is sorted; continuing
            ' the example it holds "Archive" then "Shop".
            Return viewData.ToTable
        Catch ex As Exception
            DBaseObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

#Region "Get_ALL_XX"
    ''' <summary>
    ''' Loads every lookup and master table the application works with in one round trip by sending
    ''' 23 SELECT statements as a single batch and mapping each result set to a property of
    ''' cls_temp_data_all by position.
    ''' </summary>
    Public Function DBase_MAIN_Get_ALL_WORKING_TABLES() As cls_temp_data_all
        Dim DBaseObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim DataSetObj As New DataSet
            Dim RetObj As cls_temp_data_all

            Dim strSQL As String = ""

            DBaseObj.Command = Nothing


            ' Each appended statement ends with a space so the concatenated batch stays valid. The
            ' LEFT JOIN to NORMATIVI with COUNT gives NormativItems per article, 0 for articles
            ' without normativ rows, and every non-aggregated column must also appear in the GROUP
            ' BY.
            strSQL = strSQL & "SELECT ARTIKLI.ar_id_pk, ARTIKLI.ar_sifra, ARTIKLI.ar_naziv, ARTIKLI.ar_jmj, ARTIKLI.ar_cijena, ARTIKLI.ar_cijena_popust, ARTIKLI.ar_kategorija_fk, ARTIKLI.ar_grupa_fk, ARTIKLI.ar_pnp_fk, ARTIKLI.ar_mjesto_izdavanja_fk, ARTIKLI.ar_grupa_pica_fk, ARTIKLI.ar_pdv_fk, SYS_ARTIKLI_KATEGORIJE.syak_name, GRUPE_ARTIKALA.ga_name, MJESTA_IZDAVANJA.mi_oznaka, SYS_PICE_KATEGORIJE.sypk_name, GRUPE_PNP.gpnp_name, GRUPE_PDV.gpdv_name, COUNT(NORMATIVI.no_article_id_fk) AS 'NormativItems', GRUPE_PDV.gpdv_postotak, GRUPE_PNP.gpnp_postotak, ARTIKLI.ar_time_inserted, ARTIKLI.ar_color_index, ARTIKLI.ar_size_index FROM ARTIKLI LEFT OUTER JOIN NORMATIVI ON ARTIKLI.ar_id_pk = NORMATIVI.no_article_id_fk LEFT OUTER JOIN SYS_ARTIKLI_KATEGORIJE ON ARTIKLI.ar_kategorija_fk = SYS_ARTIKLI_KATEGORIJE.syak_id_pk LEFT OUTER JOIN GRUPE_ARTIKALA ON ARTIKLI.ar_grupa_fk = GRUPE_ARTIKALA.ga_id_pk LEFT OUTER JOIN GRUPE_PDV ON ARTIKLI.ar_pdv_fk = GRUPE_PDV.gpdv_id_pk LEFT OUTER JOIN MJESTA_IZDAVANJA ON ARTIKLI.ar_mjesto_izdavanja_fk = MJESTA_IZDAVANJA.mi_id_pk LEFT OUTER JOIN GRUPE_PNP ON ARTIKLI.ar_pnp_fk = GRUPE_PNP.gpnp_id_pk LEFT OUTER JOIN SYS_PICE_KATEGORIJE ON ARTIKLI.ar_grupa_pica_fk = SYS_PICE_KATEGORIJE.sypk_id_pk GROUP BY ARTIKLI.ar_id_pk, ARTIKLI.ar_sifra, ARTIKLI.ar_naziv, ARTIKLI.ar_jmj, ARTIKLI.ar_cijena, ARTIKLI.ar_cijena_popust, ARTIKLI.ar_kategorija_fk, ARTIKLI.ar_grupa_fk, ARTIKLI.ar_pnp_fk, ARTIKLI.ar_mjesto_izdavanja_fk, ARTIKLI.ar_grupa_pica_fk, SYS_PICE_KATEGORIJE.sypk_id_pk, ARTIKLI.ar_pdv_fk, SYS_ARTIKLI_KATEGORIJE.syak_name, GRUPE_ARTIKALA.ga_name, MJESTA_IZDAVANJA.mi_oznaka,  ARTIKLI.ar_color_index, ARTIKLI.ar_size_index, SYS_PICE_KATEGORIJE.sypk_name, GRUPE_PNP.gpnp_name, GRUPE_PDV.gpdv_name, GRUPE_PDV.gpdv_postotak, GRUPE_PNP.gpnp_postotak, ARTIKLI.ar_time_inserted "
            ' Result set 1: raw materials with their category and group names; LEFT JOINs keep
            ' materials that have no category or group.
            strSQL = strSQL & "SELECT SIROVINE.si_id_pk, SIROVINE.si_sifra, SIROVINE.si_ime, SIROVINE.si_jmj, SIROVINE.si_grupa_fk, SIROVINE.si_kategorija_fk, SIROVINE.si_min_kolicina, SIROVINE.si_povratna_naknada, SYS_SIROVINE_KATEGORIJE.sysk_name, GRUPE_SIROVINA.gs_name, SIROVINE.si_time_inserted, SIROVINE.si_kalo FROM SIROVINE LEFT OUTER JOIN SYS_SIROVINE_KATEGORIJE ON SIROVINE.si_kategorija_fk = SYS_SIROVINE_KATEGORIJE.sysk_id_pk LEFT OUTER JOIN GRUPE_SIROVINA ON SIROVINE.si_grupa_fk = GRUPE_SIROVINA.gs_id_pk "
            strSQL = strSQL & "Select * from NORMATIVI "
            strSQL = strSQL & "Select * from KONOBARI "
            strSQL = strSQL & "Select * from STOLOVI "
            strSQL = strSQL & "SELECT NACINI_PLACANJA.np_id_pk, NACINI_PLACANJA.np_name, NACINI_PLACANJA.np_category_fk, NACINI_PLACANJA.np_kar_provizija, SYS_PLACANJA.sypl_name_long, SYS_PLACANJA.sypl_name_short FROM NACINI_PLACANJA LEFT JOIN SYS_PLACANJA ON NACINI_PLACANJA.np_category_fk = SYS_PLACANJA.sypl_id_pk "
            strSQL = strSQL & "Select * from KASE "
            strSQL = strSQL & "Select * from GRUPE_PDV "
            strSQL = strSQL & "Select * from GRUPE_PNP "
            strSQL = strSQL & "Select * from GRUPE_ARTIKALA "
            strSQL = strSQL & "Select * from GRUPE_SIROVINA "
            strSQL = strSQL & "Select * from TVRTKE "
            strSQL = strSQL & "Select * from DOBAVLJACI "
            strSQL = strSQL & "SELECT NARUCITELJI.na_id_pk, NARUCITELJI.na_ime, NARUCITELJI.na_tvrtka_fk, NARUCITELJI.na_djelatno_mjesto, NARUCITELJI.na_tel_u_tvrtci, NARUCITELJI.na_tel, NARUCITELJI.na_mob, NARUCITELJI.na_kucna_adresa, NARUCITELJI.na_mjesto, NARUCITELJI.na_biljeska,  NARUCITELJI.na_kartica,  NARUCITELJI.na_popust,  TVRTKE.tv_ime FROM NARUCITELJI LEFT JOIN TVRTKE ON NARUCITELJI.na_tvrtka_fk = TVRTKE.tv_id_pk "
            strSQL = strSQL & "Select * from MJESTA_IZDAVANJA "
            strSQL = strSQL & "Select * from MJESTA_OTPREME "
            ' Result set 16: touch-screen groups with a readable active flag ('NE' when gt_active
            ' is 0, otherwise 'DA') and the number of linked articles, 0 for empty groups.
            strSQL = strSQL & "SELECT GRUPE_TOUCH_SCREEN.gt_id_pk, GRUPE_TOUCH_SCREEN.gt_name, CASE WHEN gt_active =0 THEN 'NE' ELSE 'DA' END AS gt_active_str ,GRUPE_TOUCH_SCREEN.gt_active, count(GRUPE_TOUCH_SCREEN_ARTIKLI.gt_id_fk)as broj_artikala FROM GRUPE_TOUCH_SCREEN left JOIN GRUPE_TOUCH_SCREEN_ARTIKLI ON GRUPE_TOUCH_SCREEN.gt_id_pk = GRUPE_TOUCH_SCREEN_ARTIKLI.gt_id_fk group  by  GRUPE_TOUCH_SCREEN.gt_id_pk, GRUPE_TOUCH_SCREEN.gt_name, GRUPE_TOUCH_SCREEN.gt_active "
            ' Result set 17 uses INNER JOINs, so only groups that have articles, and only articles
            ' whose category exists, appear here, unlike the count in set 16.
            strSQL = strSQL & "SELECT GRUPE_TOUCH_SCREEN.gt_id_pk, GRUPE_TOUCH_SCREEN.gt_name, GRUPE_TOUCH_SCREEN.gt_active, ARTIKLI.ar_id_pk, ARTIKLI.ar_sifra, ARTIKLI.ar_naziv, ARTIKLI.ar_jmj, ARTIKLI.ar_kategorija_fk, SYS_ARTIKLI_KATEGORIJE.syak_name, ARTIKLI.ar_cijena FROM GRUPE_TOUCH_SCREEN INNER JOIN GRUPE_TOUCH_SCREEN_ARTIKLI ON GRUPE_TOUCH_SCREEN.gt_id_pk = GRUPE_TOUCH_SCREEN_ARTIKLI.gt_id_fk INNER JOIN ARTIKLI ON GRUPE_TOUCH_SCREEN_ARTIKLI.ar_id_fk = ARTIKLI.ar_id_pk INNER JOIN SYS_ARTIKLI_KATEGORIJE ON ARTIKLI.ar_kategorija_fk = SYS_ARTIKLI_KATEGORIJE.syak_id_pk "
            ' Result set 18: order notes with the number of articles each is attached to in BrArt.
            strSQL = strSQL & "Select NARUDZBE_NAPOMENE.nr_id_pk, NARUDZBE_NAPOMENE.nr_napomena, COUNT(NARUDZBE_NAPOMENE_ARTIKLI.nr_id_fk) AS 'BrArt' FROM NARUDZBE_NAPOMENE LEFT OUTER JOIN NARUDZBE_NAPOMENE_ARTIKLI ON NARUDZBE_NAPOMENE.nr_id_pk = NARUDZBE_NAPOMENE_ARTIKLI.nr_id_fk GROUP BY NARUDZBE_NAPOMENE.nr_id_pk, NARUDZBE_NAPOMENE.nr_napomena "
            ' Result set 19 counts notes per article in BrNap; the vbTab only separates GROUP BY
            ' from its column list.
            strSQL = strSQL & "SELECT ARTIKLI.ar_id_pk, ARTIKLI.ar_sifra, ARTIKLI.ar_naziv, ARTIKLI.ar_jmj, ARTIKLI.ar_cijena, SYS_ARTIKLI_KATEGORIJE.syak_name, COUNT(NARUDZBE_NAPOMENE_ARTIKLI.ar_id_fk) AS 'BrNap' FROM ARTIKLI LEFT OUTER JOIN SYS_ARTIKLI_KATEGORIJE ON ARTIKLI.ar_kategorija_fk = SYS_ARTIKLI_KATEGORIJE.syak_id_pk LEFT OUTER JOIN NARUDZBE_NAPOMENE_ARTIKLI ON ARTIKLI.ar_id_pk = NARUDZBE_NAPOMENE_ARTIKLI.ar_id_fk GROUP BY" & vbTab & "ARTIKLI.ar_id_pk, ARTIKLI.ar_sifra, ARTIKLI.ar_naziv, ARTIKLI.ar_jmj, ARTIKLI.ar_cijena, SYS_ARTIKLI_KATEGORIJE.syak_name "
            strSQL = strSQL & "SELECT TERASE.ts_id_pk, TERASE.ts_name, CASE WHEN ts_active =0 THEN 'NE' ELSE 'DA' END AS ts_active_str ,TERASE.ts_active from TERASE "
            ' Result set 21 is returned already ordered by ns_priority, so consumers can rely on
            ' that order.
            strSQL = strSQL & "SELECT * from NARUDZBE_SLIJEDOVI order by NARUDZBE_SLIJEDOVI.ns_priority "
            strSQL = strSQL & "SELECT * from SMJENE "

            ' The batch order fixes the table indexes used below: inserting, removing or
            ' reordering a SELECT shifts every later index and assigns the wrong data to the
            ' properties.
            DBaseObj.SQL = strSQL
            DBaseObj.InitializeCommand_SQLscript()
            ' FillDataSet is expected to add one table per result set, in batch order, into
            ' DataSetObj.
            Call DBaseObj.FillDataSet(DataSetObj, "all_list")

            ' Tables(0) through Tables(22) correspond one to one with the 23 SELECT statements
            ' above; if fewer result sets come back, the first missing index throws.
            RetObj = New cls_temp_data_all
            RetObj.DataTable_Artikli = DataSetObj.Tables(0)
            RetObj.DataTable_Sirovine = DataSetObj.Tables(1)
            RetObj.DataTable_Normativi = DataSetObj.Tables(2)
            RetObj.DataTable_Konobari = DataSetObj.Tables(3)
            RetObj.DataTable_Stolovi = DataSetObj.Tables(4)
            RetObj.DataTable_Placanje = DataSetObj.Tables(5)
            RetObj.DataTable_Kase = DataSetObj.Tables(6)
            RetObj.DataTable_PDV_Grupe = DataSetObj.Tables(7)
            RetObj.DataTable_PNP_Grupe = DataSetObj.Tables(8)
            RetObj.DataTable_Grupe_Artikala = DataSetObj.Tables(9)
            RetObj.DataTable_Grupe_Sirovina = DataSetObj.Tables(10)
            RetObj.DataTable_Tvrtke = DataSetObj.Tables(11)
            RetObj.DataTable_Dobavljaci = DataSetObj.Tables(12)
            RetObj.DataTable_Narucitelji = DataSetObj.Tables(13)
            RetObj.DataTable_Mj_Izdavanja = DataSetObj.Tables(14)
            RetObj.DataTable_Mj_Otpreme = DataSetObj.Tables(15)
            RetObj.DataTable_TouchScreenGrupe = DataSetObj.Tables(16)
            RetObj.DataTable_TouchScreenGrupeArtikli = DataSetObj.Tables(17)
            RetObj.DataTable_NarudzbeNapomene = DataSetObj.Tables(18)
            RetObj.DataTable_NarudzbeNapomeneArtikli = DataSetObj.Tables(19)
            RetObj.DataTable_Terase = DataSetObj.Tables(20)
            RetObj.DataTable_Narudzbe_Slijedovi = DataSetObj.Tables(21)
            RetObj.DataTable_Smjene = DataSetObj.Tables(22)

            DBaseObj.Dispose()
            Return RetObj


        Catch ex As Exception
            DBaseObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Returns every invoice header row unfiltered; the whole table is loaded into memory.
    ''' </summary>
    Public Function DBase_MAIN_Get_LISTA_RACUNA_SVI() As DataTable
        Dim DBaseObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim DataSetObj As New DataSet
            Dim DataTableObj As DataTable
            ' strSQL_Where is set below but never appended, so the query has no WHERE clause.
            Dim strSQL As String = "select * from racuni_zaglavlje "
            Dim strSQL_Where As String

            strSQL_Where = ""

            DBaseObj.Command = Nothing
            DBaseObj.SQL = strSQL
            DBaseObj.InitializeCommand_SQLscript()
            Call DBaseObj.FillDataSet(DataSetObj, "racuni_list")
            DataTableObj = DataSetObj.Tables(0)
            DBaseObj.Dispose()
            Return DataTableObj

        Catch ex As Exception
            DBaseObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
#End Region


#Region "Delete"

    ''' <summary>
    ''' Builds one DELETE batch from the flags in DelInfoObj and runs it; with no flag set the
    ''' script is empty. Returns True on success and throws on failure, so False is never returned.
    ''' </summary>
    Public Function DBase_MAIN_Delete_TABLES_SELECTED(ByVal DelInfoObj As cls_temp_delete_tables_info) As Boolean
        Dim DBaseObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim DataSetObj As New DataSet
            DBaseObj.Command = Nothing


            ' Statements are appended in a fixed order regardless of which flags are set; for each
            ' document type the items table is cleared before its header table, so a foreign key
            ' from items to header would not block the header delete.
            Dim strDelSQLScript As String = ""

            If (DelInfoObj.Is_delete_ACTIVITY_LOG = True) Then
                strDelSQLScript = strDelSQLScript & "DELETE FROM ACTIVITY_LOG "
            End If

            If (DelInfoObj.Is_delete_DNEVNI_POLOG = True) Then
                strDelSQLScript = strDelSQLScript & "DELETE FROM DNEVNI_POLOG "
            End If

            ' Each flag clears both halves of a document type; there is no way to clear only the
            ' items or only the headers.
            If (DelInfoObj.Is_delete_INVENTURA = True) Then
                strDelSQLScript = strDelSQLScript & "DELETE FROM INVENTURA_STAVKE "
                strDelSQLScript = strDelSQLScript & "DELETE FROM INVENTURA_ZAGLAVLJE "
            End If

            If (DelInfoObj.Is_delete_IZDATNICE = True) Then
                strDelSQLScript = strDelSQLScript & "DELETE FROM IZDATNICE_STAVKE "
                strDelSQLScript = strDelSQLScript & "DELETE FROM IZDATNICE_ZAGLAVLJE "
            End If

            If (DelInfoObj.Is_delete_OTPISI = True) Then
                strDelSQLScript = strDelSQLScript & "DELETE FROM OTPISI_STAVKE "
                strDelSQLScript = strDelSQLScript & "DELETE FROM OTPISI_ZAGLAVLJE "
            End If

            If (DelInfoObj.Is_delete_PRIMKE = True) Then
                strDelSQLScript = strDelSQLScript & "DELETE FROM PRIMKE_STAVKE "
                strDelSQLScript = strDelSQLScript & "DELETE FROM PRIMKE_ZAGLAVLJE "
            End If

            If (DelInfoObj.Is_delete_RESERVATION1 = True) Then
                strDelSQLScript = strDelSQLScript & "DELETE FROM RESERVATION_STAVKE "
                strDelSQLScript = strDelSQLScript & "DELETE FROM RESERVATION_ZAGLAVLJE "
            End If

            If (DelInfoObj.Is_delete_PONUDE = True) Then
                strDelSQLScript = strDelSQLScript & "DELETE FROM PONUDA_STAVKE "
                strDelSQLScript = strDelSQLScript & "DELETE FROM PONUDA_ZAGLAVLJE "
            End If

            If (DelInfoObj.Is_delete_KONZUMACIJE = True) Then
                strDelSQLScript = strDelSQLScript & "DELETE FROM KONZUMACIJA_STAVKE "
                strDelSQLScript = strDelSQLScript & "DELETE FROM KONZUMACIJA_ZAGLAVLJE "
            End If

            If (DelInfoObj.Is_delete_NARUDZBA = True) Then
                strDelSQLScript = strDelSQLScript & "DELETE FROM NARUDZBE_STAVKE "
                strDelSQLScript = strDelSQLScript & "DELETE FROM NARUDZBE_ZAGLAVLJE "
            End If

            ' The invoice flag also clears _sys_sql_assebmly, and does so before the invoice items
            ' and headers.
            If (DelInfoObj.Is_delete_RACUNI = True) Then
                strDelSQLScript = strDelSQLScript & "DELETE FROM _sys_sql_assebmly "
                strDelSQLScript = strDelSQLScript & "DELETE FROM RACUNI_STAVKE "
                strDelSQLScript = strDelSQLScript & "DELETE FROM RACUNI_ZAGLAVLJE "
            End If

            If (DelInfoObj.Is_delete_START_LOG = True) Then
                strDelSQLScript = strDelSQLScript & "DELETE FROM START_LOG "
            End If

            If (DelInfoObj.Is_delete_OTVORENI_RACUNI = True) Then
                strDelSQLScript = strDelSQLScript & "DELETE FROM OTVORENI_RACUNI_STAVKE "
                strDelSQLScript = strDelSQLScript & "DELETE FROM OTVORENI_RACUNI_ZAGLAVLJE "
            End If

            ' Everything selected runs in one command, so one failing DELETE aborts the call and
            ' the exception is rethrown to the caller.
            DBaseObj.SQL = strDelSQLScript

            DBaseObj.InitializeCommand_SQLscript()
            Call DBaseObj.ExecuteStoredProcedure()

            DBaseObj.Dispose()
            Return True
        Catch ex As Exception
            DBaseObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
    ''' <summary>
    ''' Empties almost every data table, documents and master data alike, in one batch; lookup
    ''' tables not named in the script are kept.
    ''' </summary>
    Public Function DBase_MAIN_Delete_TABLES_ALL() As Boolean
        Dim DBaseObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim DataSetObj As New DataSet
            DBaseObj.Command = Nothing

            ' Order matters: document items before headers, touch-screen links and note links
            ' before their groups and notes, NORMATIVI before ARTIKLI, NARUCITELJI before TVRTKE,
            ' and lookup groups last, so child rows go before the rows they reference.
            Dim strDelSQLScript As String = "DELETE FROM ACTIVITY_LOG DELETE FROM KONZUMACIJA_STAVKE DELETE FROM KONZUMACIJA_ZAGLAVLJE DELETE FROM PONUDA_STAVKE DELETE FROM PONUDA_ZAGLAVLJE DELETE FROM RESERVATION_STAVKE DELETE FROM RESERVATION_ZAGLAVLJE DELETE FROM _sys_sql_assebmly DELETE FROM RACUNI_STAVKE DELETE FROM RACUNI_ZAGLAVLJE DELETE FROM PRIMKE_STAVKE DELETE FROM PRIMKE_ZAGLAVLJE DELETE FROM OTPISI_STAVKE DELETE FROM OTPISI_ZAGLAVLJE DELETE FROM IZDATNICE_STAVKE DELETE FROM IZDATNICE_ZAGLAVLJE DELETE FROM INVENTURA_STAVKE DELETE FROM INVENTURA_ZAGLAVLJE DELETE FROM OTVORENI_RACUNI_STAVKE DELETE FROM OTVORENI_RACUNI_ZAGLAVLJE DELETE FROM NARUDZBE_STAVKE DELETE FROM NARUDZBE_ZAGLAVLJE DELETE FROM NABAVNI_NALOG_STAVKE DELETE FROM NABAVNI_NALOG_ZAGLAVLJE DELETE FROM PONUDA_STAVKE DELETE FROM PONUDA_ZAGLAVLJE DELETE FROM DNEVNI_POLOG DELETE FROM START_LOG DELETE FROM GRUPE_TOUCH_SCREEN_ARTIKLI DELETE FROM GRUPE_TOUCH_SCREEN DELETE FROM NARUDZBE_NAPOMENE_ARTIKLI DELETE FROM NARUDZBE_NAPOMENE DELETE FROM DOBAVLJACI DELETE FROM NARUCITELJI DELETE FROM TVRTKE DELETE FROM NORMATIVI DELETE FROM ARTIKLI DELETE FROM SIROVINE_EXTERANAL DELETE FROM SIROVINE DELETE FROM GRUPE_ARTIKALA DELETE FROM GRUPE_PDV DELETE FROM GRUPE_PNP DELETE FROM GRUPE_SIROVINA DELETE FROM MJESTA_IZDAVANJA DELETE FROM MJESTA_OTPREME DELETE FROM KASE DELETE FROM SMJENE DELETE FROM STOLOVI DELETE FROM TERASE DELETE FROM KONOBARI DELETE FROM NARUDZBE_SLIJEDOVI "

            DBaseObj.SQL = strDelSQLScript
            DBaseObj.InitializeCommand_SQLscript()
            Call DBaseObj.ExecuteStoredProcedure()

            DBaseObj.Dispose()
            Return True


        Catch ex As Exception
            DBaseObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

#End Region


#Region "Other"
    ''' <summary>
    ''' Inserts an invoice header carrying the chosen starting number and returns the identity of
    ''' the new row, not the number itself; for inNr = 1000 the row gets rz_broj 1000 and the return
    ''' value is whatever identity the table assigns.
    ''' </summary>
    Public Function DBase_MAIN_Insert_POCETNI_BROJ_RACUNA(ByVal inNr As Integer) As Integer
        Dim DBaseObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try

            DBaseObj.Command = Nothing

            Dim strSQL As String = ""

            ' Only the number and the three fiscal columns are set; every other column receives
            ' its database default or NULL.
            strSQL = strSQL & "insert into RACUNI_ZAGLAVLJE "
            strSQL = strSQL & "(rz_broj, rz_fis_uuid, rz_fis_zastitni_kod, rz_fis_jir) "
            strSQL = strSQL & "values "
            strSQL = strSQL & "(@rz_broj, @rz_fis_uuid, @rz_fis_zastitni_kod, @rz_fis_jir) "
            ' scope_identity() in the same batch returns the identity created by this insert, not
            ' one created by a trigger or another session.
            strSQL = strSQL & "select scope_identity()"

            DBaseObj.SQL = strSQL
            DBaseObj.InitializeCommand_SQLscript()
            DBaseObj.AddParameter("@rz_broj", SqlDbType.Int, 12, inNr)
            ' The three fiscal text columns each receive the literal "X".
            DBaseObj.AddParameter("@rz_fis_uuid", SqlDbType.NVarChar, 30, "X")
            DBaseObj.AddParameter("@rz_fis_zastitni_kod", SqlDbType.NVarChar, 30, "X")
            DBaseObj.AddParameter("@rz_fis_jir", SqlDbType.NVarChar, 30, "X")
            ' The scalar is converted implicitly to Integer; a NULL result would fail here and go
            ' to the catch.
            Dim lastElementID As Integer = DBaseObj.ExecuteScalar
            DBaseObj.Dispose()
            Return lastElementID

        Catch ex As Exception
            DBaseObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Runs caller-supplied statement text exactly as given, without parameters, and returns True
    ''' only on success; failures are rethrown.
    ''' </summary>
    Public Function DBase_MAIN_EXECUTE_CUSTOM_SQL_SCRIPT(ByVal inScript As String) As Boolean
        Dim DBaseObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim DataSetObj As New DataSet
            DBaseObj.Command = Nothing
            DBaseObj.SQL = inScript
            DBaseObj.InitializeCommand_SQLscript()
            Call DBaseObj.ExecuteStoredProcedure()
            DBaseObj.Dispose()
            Return True
        Catch ex As Exception
            DBaseObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
    ''' <summary>
    ''' Checks only that a connection can be opened and closed, running no query.
    ''' </summary>
    Public Function DBase_MAIN_CONNECTION_TEST() As String
        Dim DBaseObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            DBaseObj.OpenConnection()
            DBaseObj.CloseConnection()
            ' An empty string means success, so callers test for "" rather than for a Boolean.
            Return ""
        Catch ex As Exception
            ' Unlike the other methods, this one does not rethrow; the error message itself is the
            ' result.
            Return ex.Message
        End Try
    End Function

#End Region


    ''' <summary>
    ''' Maps Nothing to DBNull.Value so an absent value can be sent as a SQL NULL parameter; any
    ''' other object, byte array or not, passes through unchanged.
    ''' </summary>
    Private Function DB_App_To_Database_GetImageByteArray(ByVal iImput As Object) As Object
        Try

            If (iImput Is Nothing) Then
                Return DBNull.Value
            Else
                Return iImput
            End If
        Catch ex As Exception
            Return DBNull.Value
        End Try
    End Function

#Region "Insert - Grupe - Artikala"
    ''' <summary>
    ''' Inserts an article group through a stored procedure and returns its scalar result as an
    ''' Integer.
    ''' </summary>
    Public Function DBase_Insert_GRUPA_ARTIKALA(ByVal name As String, ByVal Cat_ID As Integer, ByVal ShowIndex As Integer) As Integer
        Dim DBaseObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try

            DBaseObj.Command = Nothing
            DBaseObj.SQL = "Osnovno_Insert_GRUPE_ARTIKALA"
            DBaseObj.InitializeCommand()
            ' Values pass through the mod_convert_data helpers before binding; the name parameter
            ' is declared NVarChar(20), so that is the length the procedure receives.
            DBaseObj.AddParameter("@ga_name", SqlDbType.NVarChar, 20, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(name))
            DBaseObj.AddParameter("@ga_order_index", SqlDbType.Int, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(ShowIndex))
            DBaseObj.AddParameter("@ga_syak_id_fk", SqlDbType.Int, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(Cat_ID))
            ' Whatever the procedure selects first is returned; a NULL or non-numeric scalar fails
            ' the implicit Integer conversion and is rethrown.
            Dim lastElementID As Integer = DBaseObj.ExecuteScalar
            DBaseObj.Dispose()
            Return lastElementID


        Catch ex As Exception
            DBaseObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
#End Region


#Region "Insert - Grupe - Sirovina"
    ''' <summary>
    ''' Same pattern as the article group insert, but without a category argument.
    ''' </summary>
    Public Function DBase_Insert_GRUPA_SIROVINA(ByVal name As String, ByVal ShowIndex As Integer) As Integer
        Dim DBaseObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try

            DBaseObj.Command = Nothing
            DBaseObj.SQL = "Osnovno_Insert_GRUPE_SIROVINA"
            DBaseObj.InitializeCommand()
            DBaseObj.AddParameter("@gs_name", SqlDbType.NVarChar, 20, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(name))
            DBaseObj.AddParameter("@gs_order_index", SqlDbType.Int, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(ShowIndex))
            ' The category key is always sent as -1 through the integer converter, whatever the
            ' caller wants.
            DBaseObj.AddParameter("@gs_sysk_id_fk", SqlDbType.Int, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(-1))
            Dim lastElementID As Integer = DBaseObj.ExecuteScalar
            DBaseObj.Dispose()
            Return lastElementID


        Catch ex As Exception
            DBaseObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function
#End Region


    ''' <summary>
    ''' Inserts a VAT group through a stored procedure: name, percentage, type and tax-obligation
    ''' text, the last limited by the NVarChar(150) parameter.
    ''' </summary>
    Public Function DBase_Insert_PDV_GRUPA(ByVal name As String, ByVal percent As Double, ByVal type As Integer, ByVal text_obveze As String) As Integer
        Dim DBaseObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try

            DBaseObj.Command = Nothing
            DBaseObj.SQL = "Osnovno_Insert_GRUPE_PDV"
            DBaseObj.InitializeCommand()
            ' All four values go through mod_convert_data; percent passes through the same integer
            ' converter that is used for type.
            DBaseObj.AddParameter("@gpdv_name", SqlDbType.NVarChar, 20, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(name))
            DBaseObj.AddParameter("@gpdv_postotak", SqlDbType.Decimal, 16, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(percent))
            DBaseObj.AddParameter("@gpdv_type", SqlDbType.Int, 12, mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(type))
            DBaseObj.AddParameter("@gpdv_text_porezne_obveze", SqlDbType.NVarChar, 150, mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(text_obveze))

            ' As with the other inserts, the scalar result is converted to Integer and returned as
            ' the new element id.
            Dim lastElementID As Integer = DBaseObj.ExecuteScalar
            DBaseObj.Dispose()
            Return lastElementID


        Catch ex As Exception
            DBaseObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

End Class
