Imports System.Data.SqlClient

''' <summary>
''' Data access for the back-office tool. No cls_db_API is held across calls. SQL holds a
''' stored-procedure name before InitializeCommand and batch text before
''' InitializeCommand_SQLscript. Errors are rethrown as a plain Exception carrying the original
''' message and the original's InnerException. The caught exception's type and stack trace are not
''' passed on, so callers can match only on the message.
''' </summary>
Public Class cls_db
    '###################################################################################
    'DATABASE OBJECT
    '###################################################################################
    Dim Cur_DB_Settings As cls_settings_dbase

    ''' <summary>
    ''' CONNECTION_STRING is read on every call, not at construction, and each method builds its own
    ''' cls_db_API from it.
    ''' </summary>
    Public Sub New(ByVal in_DB_Settings As cls_settings_dbase)
        Cur_DB_Settings = in_DB_Settings
    End Sub

    ''' <summary>
    ''' Runs inScript verbatim as one batch, with no parameters.
    ''' </summary>
    Public Sub DBase_EXECUTE_SQL_SCRIPT(ByVal inScript As String)
        ' Built before the Try, so if the cls_db_API constructor or the read of CONNECTION_STRING
        ' fails, the original exception reaches the caller as it is rather than being rewrapped by
        ' the Catch. A Nothing settings object passed to the constructor shows up here, on the
        ' first call, as a NullReferenceException. Most methods below place their cls_db_API the
        ' same way; Management_Insert_PONUDA is the exception.
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            ' Command is cleared first, then SQL is set, then one of the two Initialize calls
            ' runs, and only after that are parameters added. The command-running methods below
            ' repeat this order. Adding a parameter before the Initialize call would put it on the
            ' old command or on none, so keep new parameters after it.
            SQLObj.Command = Nothing
            SQLObj.SQL = inScript
            ' inScript is not checked, split or changed. An empty or whitespace string is passed
            ' through as it is, and the server's response decides whether the call succeeds or
            ' fails.
            SQLObj.InitializeCommand_SQLscript()
            ' ExecuteStoredProcedure is what this class uses to run any command whose rows it does
            ' not read, whether SQL holds a procedure name or batch text, as it does here.
            SQLObj.ExecuteStoredProcedure()
            ' Dispose is called by hand on the success path and again in the Catch, not through
            ' Using or Finally. Any new Return or Exit added inside the Try must dispose the
            ' object first, or the object is left undisposed on that path.
            SQLObj.Dispose()
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Calls System_Get_SYS_VERSION and turns the first row of its first result into one dotted
    ''' string. No parameters are sent, and the Catch rewraps any failure in the same way as the
    ''' methods around it.
    ''' </summary>
    Public Function DBase_Get_SYS_VERSION() As String
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim ds As New DataSet
            SQLObj.Command = Nothing
            SQLObj.SQL = "System_Get_SYS_VERSION"
            SQLObj.InitializeCommand()
            ' "sys_version" is only the label given to FillDataSet. The code below reads the
            ' result by position, Tables(0), so renaming the label changes nothing here.
            SQLObj.FillDataSet(ds, "sys_version")
            ' Joins the three parts with dots and adds a trailing dot: parts 1, 4 and 12 give
            ' "1.4.12.". Row 0 of table 0 must exist; an empty result throws and is rethrown.
            Dim RetVal As String = ds.Tables(0).Rows(0).Item("syvs_nr_1") & "." & ds.Tables(0).Rows(0).Item("syvs_nr_2") & "." & ds.Tables(0).Rows(0).Item("syvs_nr_3") & "."
            SQLObj.Dispose()
            Return RetVal
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Lists the user databases on the server. Names come from sys.databases minus the four system
    ''' databases, sorted, in a one-column table DbaseName.
    ''' </summary>
    Public Function DBase_Get_ALL_DATABASES() As DataTable
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim Dataset_DBNAMES As New DataSet
            SQLObj.Command = Nothing
            ' sys.databases is a server-level catalog view, so the rows describe the server as a
            ' whole, not only the database that the connection string opens.
            SQLObj.SQL = "SELECT * FROM sys.databases"
            SQLObj.InitializeCommand_SQLscript()
            SQLObj.FillDataSet(Dataset_DBNAMES, "dbase_list")

            ' Only the name column is read from each row. The other columns returned by SELECT *
            ' are discarded when the names are copied into the new table.
            Dim DataTable_DBNames As DataTable = Dataset_DBNAMES.Tables(0)
            Dim retDataTable As New DataTable
            ' The result is a new one-column table rather than a filtered copy of the source.
            ' Callers therefore get the same shape even if sys.databases gains or loses columns.
            retDataTable.Columns.Add("DbaseName", GetType(System.String))

            ' The row count is read once before the loop. The source table is not changed inside
            ' the loop, so the count stays correct for every pass.
            Dim DBNames_Count As Integer = DataTable_DBNames.Rows.Count
            Dim Cur_DbName As String = ""
            Dim i As Integer
            For i = 0 To DBNames_Count - 1 Step 1
                ' A row whose name cannot be read is skipped without error. The list may then be
                ' shorter than sys.databases minus the four system databases.
                Try
                    ' If the conversion throws, the assignment does not happen and control jumps
                    ' to the empty Catch before the If runs, so a name left over from the previous
                    ' row is never added twice.
                    Cur_DbName = mod_convert_data_DB_To_APP_Get_TEXT(DataTable_DBNames.Rows(i).Item("name"))

                    ' Each test reads as (name = "x") = False, so a row is kept only when its
                    ' lower-cased name is none of master, model, msdb or tempdb. Because the name
                    ' is lower-cased first, "MSDB" is dropped too.
                    If Cur_DbName.ToLower = "master" = False And Cur_DbName.ToLower = "model" = False And Cur_DbName.ToLower = "msdb" = False And Cur_DbName.ToLower = "tempdb" = False Then
                        retDataTable.Rows.Add(Cur_DbName)
                    End If
                Catch ex As Exception
                End Try
            Next

            ' The view belongs to a table built moments ago, so it has no RowFilter and the sort
            ' covers every collected name.
            Dim dv As DataView = retDataTable.DefaultView
            ' ToTable copies the rows in the view's sort order, so the caller gets names in
            ' ascending order rather than in sys.databases order.
            dv.Sort = "DbaseName ASC"
            SQLObj.Dispose()
            ' ToTable returns a new table apart from retDataTable. When every name is filtered out
            ' or skipped, the caller still gets a table with the DbaseName column and zero rows,
            ' not Nothing.
            Return dv.ToTable
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    '###################################################################################
    'MAIN DBASE management
    '###################################################################################

    Public Function DBase_MAIN_Get_ALL_WORKING_TABLES() As cls_temp_data_all
        ' Declared before the Try so the Catch can dispose it as well.
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            ' Dataset_DBNAMES receives all twelve result sets of the batch below, one DataTable
            ' per SELECT.
            Dim Dataset_DBNAMES As New DataSet
            SQLObj.Command = Nothing


            Dim SQLScript As String = ""
            ' Twelve SELECT statements are sent as one batch. FillDataSet yields one DataTable per
            ' statement, in this order, and the Tables(n) indices below depend on it. Adding,
            ' removing or reordering a statement means shifting those indices. Every fragment ends
            ' with a space so the statements stay apart when joined.
            SQLScript &= "SELECT     ARTIKLI.*, GRUPE_PDV.gpdv_name, GRUPE_PDV.gpdv_postotak, GRUPE_ARTIKALA.ga_name FROM       ARTIKLI LEFT OUTER JOIN GRUPE_PDV ON ARTIKLI.ar_pdv_fk = GRUPE_PDV.gpdv_id_pk LEFT OUTER JOIN GRUPE_ARTIKALA ON ARTIKLI.ar_grupa_fk = GRUPE_ARTIKALA.ga_id_pk "
            ' The single-table lines use SELECT *, so a column added to one of these tables
            ' appears in the matching DataTable without a code change. A column that is removed,
            ' however, can break callers that read it by name.
            SQLScript &= "Select * from DJELATNICI "
            ' The LEFT JOIN keeps payment methods whose np_category_fk has no SYS_PLACANJA row.
            ' Their sypl_ columns come back as DBNull.
            SQLScript &= "SELECT NACINI_PLACANJA.np_id_pk, NACINI_PLACANJA.np_name, NACINI_PLACANJA.np_category_fk, NACINI_PLACANJA.np_kar_provizija, SYS_PLACANJA.sypl_name_long, SYS_PLACANJA.sypl_name_short FROM NACINI_PLACANJA LEFT JOIN SYS_PLACANJA ON NACINI_PLACANJA.np_category_fk = SYS_PLACANJA.sypl_id_pk "
            ' KASE, GRUPE_PDV, GRUPE_ARTIKALA, TVRTKE and DOBAVLJACI come back whole and unjoined,
            ' as Tables(3) to Tables(7). Inserting a statement anywhere above these lines moves
            ' each of them up by one index.
            SQLScript &= "Select * from KASE "
            SQLScript &= "Select * from GRUPE_PDV "
            SQLScript &= "Select * from GRUPE_ARTIKALA "
            SQLScript &= "Select * from TVRTKE "
            SQLScript &= "Select * from DOBAVLJACI "
            ' The LEFT JOIN keeps NARUCITELJI rows with no matching company; tv_ime is then
            ' DBNull.
            SQLScript &= "SELECT NARUCITELJI.na_id_pk, NARUCITELJI.na_ime, NARUCITELJI.na_tvrtka_fk, NARUCITELJI.na_djelatno_mjesto, NARUCITELJI.na_tel_u_tvrtci, NARUCITELJI.na_tel, NARUCITELJI.na_mob, NARUCITELJI.na_kucna_adresa, NARUCITELJI.na_mjesto, NARUCITELJI.na_biljeska,  TVRTKE.tv_ime FROM NARUCITELJI LEFT JOIN TVRTKE ON NARUCITELJI.na_tvrtka_fk = TVRTKE.tv_id_pk "
            ' MJESTA_OTPREME is the tenth statement and becomes Tables(9). The two touch-screen
            ' queries that follow become Tables(10) and Tables(11).
            SQLScript &= "Select * from MJESTA_OTPREME "

            ' gt_active 0 is shown as 'NE' and any other value as 'DA'. The LEFT JOIN keeps groups
            ' with no articles. COUNT over gt_id_fk counts only matched rows, so such a group
            ' shows broj_artikala 0 instead of disappearing.
            SQLScript &= "SELECT GRUPE_TOUCH_SCREEN.gt_id_pk, GRUPE_TOUCH_SCREEN.gt_name, CASE WHEN gt_active =0 THEN 'NE' ELSE 'DA' END AS gt_active_str ,GRUPE_TOUCH_SCREEN.gt_active, count(GRUPE_TOUCH_SCREEN_ARTIKLI.gt_id_fk)as broj_artikala FROM GRUPE_TOUCH_SCREEN left JOIN GRUPE_TOUCH_SCREEN_ARTIKLI ON GRUPE_TOUCH_SCREEN.gt_id_pk = GRUPE_TOUCH_SCREEN_ARTIKLI.gt_id_fk group  by  GRUPE_TOUCH_SCREEN.gt_id_pk, GRUPE_TOUCH_SCREEN.gt_name, GRUPE_TOUCH_SCREEN.gt_active "
            ' These are INNER JOINs. A group with no articles, or a link whose article has no
            ' ARTIKLI row, produces no row in this table, unlike the counted list before it.
            SQLScript &= "SELECT GRUPE_TOUCH_SCREEN.gt_id_pk, GRUPE_TOUCH_SCREEN.gt_name, GRUPE_TOUCH_SCREEN.gt_active, ARTIKLI.ar_id_pk, ARTIKLI.ar_sifra, ARTIKLI.ar_naziv, ARTIKLI.ar_jmj, ARTIKLI.ar_cijena_mpc_1 FROM GRUPE_TOUCH_SCREEN INNER JOIN GRUPE_TOUCH_SCREEN_ARTIKLI ON GRUPE_TOUCH_SCREEN.gt_id_pk = GRUPE_TOUCH_SCREEN_ARTIKLI.gt_id_fk INNER JOIN ARTIKLI ON GRUPE_TOUCH_SCREEN_ARTIKLI.ar_id_fk = ARTIKLI.ar_id_pk "

            ' All twelve statements go to the server as one command, so one round trip fills every
            ' table. If any statement fails, FillDataSet throws, the Catch rethrows, and the
            ' caller gets no partial cls_temp_data_all.
            SQLObj.SQL = SQLScript
            SQLObj.InitializeCommand_SQLscript()
            SQLObj.FillDataSet(Dataset_DBNAMES, "all_list")

            ' Tables(0) to Tables(11) follow the statement order of the script. If a statement
            ' returns no result set, Tables(n) throws and the error leaves through the Catch.
            Dim DataTable_ARTIKLI As DataTable = Dataset_DBNAMES.Tables(0)
            Dim DataTable_DJELATNICI As DataTable = Dataset_DBNAMES.Tables(1)
            Dim DataTable_PLACANJE As DataTable = Dataset_DBNAMES.Tables(2)
            Dim DataTable_Kase As DataTable = Dataset_DBNAMES.Tables(3)
            Dim DataTable_PDV_GRUPE As DataTable = Dataset_DBNAMES.Tables(4)
            Dim DataTable_GRUPE_ARTIKALA As DataTable = Dataset_DBNAMES.Tables(5)
            Dim DataTable_TVRTKE As DataTable = Dataset_DBNAMES.Tables(6)
            Dim DataTable_DOBAVLJACI As DataTable = Dataset_DBNAMES.Tables(7)
            Dim DataTable_NARUCITELJI As DataTable = Dataset_DBNAMES.Tables(8)
            Dim DataTable_MJESTA_OTPREME As DataTable = Dataset_DBNAMES.Tables(9)
            Dim DataTable_TOUCHSCREEN_GRUPE As DataTable = Dataset_DBNAMES.Tables(10)
            Dim DataTable_TOUCHSCREEN_GRUPE_ARTIKLI As DataTable = Dataset_DBNAMES.Tables(11)

            ' The DataTables are assigned to the result object as references. Changes the caller
            ' makes through cls_temp_data_all act on the same tables that FillDataSet filled.
            Dim retVal As New cls_temp_data_all
            retVal.DataTable_Artikli = DataTable_ARTIKLI
            retVal.DataTable_Djelatnici = DataTable_DJELATNICI
            retVal.DataTable_Placanje = DataTable_PLACANJE
            retVal.DataTable_Kase = DataTable_Kase
            retVal.DataTable_PDV_Grupe = DataTable_PDV_GRUPE
            retVal.DataTable_Grupe_Artikala = DataTable_GRUPE_ARTIKALA
            retVal.DataTable_Tvrtke = DataTable_TVRTKE
            retVal.DataTable_Dobavljaci = DataTable_DOBAVLJACI
            retVal.DataTable_Narucitelji = DataTable_NARUCITELJI
            retVal.DataTable_Mj_Otpreme = DataTable_MJESTA_OTPREME
            retVal.DataTable_TouchScreenGrupe = DataTable_TOUCHSCREEN_GRUPE
            retVal.DataTable_TouchScreenGrupeArtikli = DataTable_TOUCHSCREEN_GRUPE_ARTIKLI

            SQLObj.Dispose()
            Return retVal
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Reads every column and row of artikli with plain batch text and returns the first result
    ''' table. No join is made here, so the VAT and group names that the all-tables query adds are
    ''' not present.
    ''' </summary>
    Public Function DBase_MAIN_Get_LISTA_ARTIKALA() As DataTable
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim RetDataTable As New DataTable
            Dim Ds As New DataSet
            ' The table name is written in lower case here and in upper case in the other queries.
            ' SQL Server resolves it under the database's collation, so the two spellings name the
            ' same table only when that collation is case-insensitive.
            Dim SQLScript As String = "select * from artikli"
            SQLObj.Command = Nothing
            SQLObj.SQL = SQLScript
            SQLObj.InitializeCommand_SQLscript()
            SQLObj.FillDataSet(Ds, "artikli_list")
            ' Only Tables(0) is handed back. The DataSet holding it goes out of scope once the
            ' method returns.
            RetDataTable = Ds.Tables(0)
            SQLObj.Dispose()

            Return RetDataTable
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Same steps as DBase_MAIN_Get_LISTA_ARTIKALA, with only the WHERE clause added. Rows whose
    ''' ar_kat_id_fk is NULL fail the equality test and are excluded, in the same way as any value
    ''' other than 1.
    ''' </summary>
    Public Function DBase_MAIN_Get_LISTA_ARTIKALA_ROBA() As DataTable
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim RetDataTable As New DataTable
            Dim Ds As New DataSet
            ' Returns only articles with ar_kat_id_fk = 1.
            Dim SQLScript As String = "select * from artikli where ARTIKLI.ar_kat_id_fk = 1"
            SQLObj.Command = Nothing
            SQLObj.SQL = SQLScript
            SQLObj.InitializeCommand_SQLscript()
            SQLObj.FillDataSet(Ds, "artikli_list")
            RetDataTable = Ds.Tables(0)
            SQLObj.Dispose()

            Return RetDataTable
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Returns the whole POCETNO_STANJE table through batch text, with no filter and no join. The
    ''' article fields that DBase_Insert_POCETNO_STANJE_FROM_EXCEL uses are not part of this result.
    ''' </summary>
    Public Function DBase_MAIN_Get_POCETNO_STANJE() As DataTable
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim RetDataTable As New DataTable
            Dim Ds As New DataSet
            Dim SQLScript As String = "select * from POCETNO_STANJE"
            SQLObj.Command = Nothing
            SQLObj.SQL = SQLScript
            SQLObj.InitializeCommand_SQLscript()
            SQLObj.FillDataSet(Ds, "list")
            RetDataTable = Ds.Tables(0)
            SQLObj.Dispose()

            Return RetDataTable
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Returns 1 after the delete, whatever the row count. A failure arrives only as an exception.
    ''' </summary>
    Public Function DBase_MAIN_Delete_POCETNO_STANJE() As Integer
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            ' The DELETE has no WHERE clause, so every row goes. The same statement appears in
            ' both batch delete methods below, and this method is the single-table form of it.
            Dim SQLScript As String = "DELETE FROM POCETNO_STANJE"
            SQLObj.Command = Nothing
            SQLObj.SQL = SQLScript
            SQLObj.InitializeCommand_SQLscript()
            SQLObj.ExecuteStoredProcedure()
            SQLObj.Dispose()
            Return 1
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' DelInfoObj must not be Nothing; reading its first flag would throw, and the error is
    ''' rethrown.
    ''' </summary>
    Public Function DBase_MAIN_Delete_TABLES_SELECTED(ByVal DelInfoObj As cls_temp_delete_tables_info) As Boolean
        ' The flags are read one after another. A caller can mix any set of them, and the
        ' resulting statements run in the fixed order written below, not in the order the flags
        ' were set.
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim ds As New DataSet
            SQLObj.Command = Nothing
            Dim SQLScript As String = ""
            ' Each flag is independent. Every flag that is set appends its DELETE statements to a
            ' single batch, and the batch runs in one command. With no flag set the script stays
            ' empty and is still sent.
            If DelInfoObj.Is_delete_ACTIVITY_LOG = True Then SQLScript &= "DELETE FROM ACTIVITY_LOG "
            If DelInfoObj.Is_delete_DNEVNI_POLOG = True Then SQLScript &= "DELETE FROM DNEVNI_POLOG "
            If DelInfoObj.Is_delete_INVENTURA = True Then
                ' The item table goes before its header table, here and in every pair below. If
                ' the item rows reference their header by key, reversing the two would make the
                ' header delete fail while items still point at it.
                SQLScript &= "DELETE FROM INVENTURA_STAVKE "
                SQLScript &= "DELETE FROM INVENTURA_ZAGLAVLJE "
            End If
            If DelInfoObj.Is_delete_IZDATNICE = True Then
                SQLScript &= "DELETE FROM IZDATNICE_STAVKE "
                SQLScript &= "DELETE FROM IZDATNICE_ZAGLAVLJE "
            End If
            ' POCETNO_STANJE has no paired item or header table in this list, so one DELETE is
            ' enough for its flag.
            If DelInfoObj.Is_delete_POCETNO_STANJE = True Then SQLScript &= "DELETE FROM POCETNO_STANJE "
            If DelInfoObj.Is_delete_ZPC = True Then
                SQLScript &= "DELETE FROM PROMJENA_CIJENE_STAVKE "
                SQLScript &= "DELETE FROM PROMJENA_CIJENE_ZAGLAVLJE "
            End If
            If DelInfoObj.Is_delete_NARUDZBENICA = True Then
                SQLScript &= "DELETE FROM NARUDZBENICA_STAVKE "
                SQLScript &= "DELETE FROM NARUDZBENICA_ZAGLAVLJE "
            End If
            If DelInfoObj.Is_delete_PONUDA = True Then
                SQLScript &= "DELETE FROM PONUDA_STAVKE "
                SQLScript &= "DELETE FROM PONUDA_ZAGLAVLJE "
            End If
            If DelInfoObj.Is_delete_PRIMKE = True Then
                SQLScript &= "DELETE FROM PRIMKE_STAVKE "
                SQLScript &= "DELETE FROM PRIMKE_ZAGLAVLJE "
            End If
            If DelInfoObj.Is_delete_RACUNI = True Then
                ' _sys_sql_assebmly is emptied whenever bills are cleared, both here and in the
                ' full clear. Keep the two lists in step when either changes.
                SQLScript &= "DELETE FROM _sys_sql_assebmly "
                SQLScript &= "DELETE FROM RACUNI_STAVKE "
                SQLScript &= "DELETE FROM RACUNI_ZAGLAVLJE "
            End If
            ' START_LOG is the last statement in the batch. Because flags only append text, a
            ' statement added later must be placed at the position in the sequence where it has to
            ' run.
            If DelInfoObj.Is_delete_START_LOG = True Then SQLScript &= "DELETE FROM START_LOG "

            ' The script is sent once, no matter how many flags are set. The method returns True
            ' only after the batch has run; an error from any DELETE reaches the caller as an
            ' exception.
            SQLObj.SQL = SQLScript
            SQLObj.InitializeCommand_SQLscript()
            SQLObj.ExecuteStoredProcedure()
            SQLObj.Dispose()
            Return True
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Empties every listed table, master data included, in one batch sent as one command. Returns
    ''' True once the batch has run; a failure arrives only as an exception, never as False.
    ''' </summary>
    Public Function DBase_MAIN_Delete_TABLES_ALL() As Boolean
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim ds As New DataSet
            SQLObj.Command = Nothing
            ' Order matters: each table that holds a key of another is emptied before the table it
            ' points to. That means document items before their headers,
            ' GRUPE_TOUCH_SCREEN_ARTIKLI before GRUPE_TOUCH_SCREEN, NARUCITELJI (na_tvrtka_fk)
            ' before TVRTKE, and ARTIKLI_BARKODOVI before ARTIKLI. It also means ARTIKLI
            ' (ar_grupa_fk, ar_pdv_fk) before GRUPE_ARTIKALA and GRUPE_PDV, and receipts
            ' (pr_dobavljac_id_fk) before DOBAVLJACI. Place a new table ahead of every table it
            ' references.
            Dim SQLScript As String = "DELETE FROM ACTIVITY_LOG " &
                                        "DELETE FROM _sys_sql_assebmly " &
                                        "DELETE FROM RACUNI_STAVKE " &
                                        "DELETE FROM RACUNI_ZAGLAVLJE " &
                                        "DELETE FROM PRIMKE_STAVKE " &
                                        "DELETE FROM PRIMKE_ZAGLAVLJE " &
                                        "DELETE FROM IZDATNICE_STAVKE " &
                                        "DELETE FROM IZDATNICE_ZAGLAVLJE " &
                                        "DELETE FROM INVENTURA_STAVKE " &
                                        "DELETE FROM INVENTURA_ZAGLAVLJE " &
                                        "DELETE FROM POCETNO_STANJE " &
                                        "DELETE FROM PROMJENA_CIJENE_STAVKE " &
                                        "DELETE FROM PROMJENA_CIJENE_ZAGLAVLJE " &
                                        "DELETE FROM NARUDZBENICA_STAVKE " &
                                        "DELETE FROM NARUDZBENICA_ZAGLAVLJE " &
                                        "DELETE FROM PONUDA_STAVKE " &
                                        "DELETE FROM PONUDA_ZAGLAVLJE " &
                                        "DELETE FROM DNEVNI_POLOG " &
                                        "DELETE FROM START_LOG " &
                                        "DELETE FROM GRUPE_TOUCH_SCREEN_ARTIKLI " &
                                        "DELETE FROM GRUPE_TOUCH_SCREEN " &
                                        "DELETE FROM NARUCITELJI " &
                                        "DELETE FROM TVRTKE " &
                                        "DELETE FROM ARTIKLI_BARKODOVI " &
                                        "DELETE FROM ARTIKLI " &
                                        "DELETE FROM DOBAVLJACI " &
                                        "DELETE FROM GRUPE_ARTIKALA " &
                                        "DELETE FROM GRUPE_PDV " &
                                        "DELETE FROM MJESTA_OTPREME " &
                                        "DELETE FROM KASE " &
                                        "DELETE FROM DJELATNICI "
            ' The list in this script contains every table that DBase_MAIN_Delete_TABLES_SELECTED
            ' can clear, plus the master tables. A table added to the selective method should also
            ' be added here, placed by the rule in the comment above.
            SQLObj.SQL = SQLScript
            SQLObj.InitializeCommand_SQLscript()
            SQLObj.ExecuteStoredProcedure()
            SQLObj.Dispose()
            Return True
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Seeds bill numbering. It inserts one header row with only rz_broj set to inNr and the three
    ''' fiscal text fields set to "X", then returns SCOPE_IDENTITY() of that row. The return value
    ''' is the new row's identity, not inNr.
    ''' </summary>
    Public Function DBase_MAIN_Insert_POCETNI_BROJ_RACUNA(ByVal inNr As Integer) As Integer
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            SQLObj.Command = Nothing
            Dim RetVal As Integer

            Dim SQLScript As String = ""
            ' Only rz_broj and the three fiscal columns are named. Every other column of the new
            ' header row takes its table default or NULL, so a NOT NULL column without a default
            ' would make this insert fail.
            SQLScript &= "insert into RACUNI_ZAGLAVLJE "
            SQLScript &= "(rz_broj, rz_fis_uuid, rz_fis_zastitni_kod, rz_fis_jir) "
            SQLScript &= "values "
            SQLScript &= "(@rz_broj, @rz_fis_uuid, @rz_fis_zastitni_kod, @rz_fis_jir) "
            ' SCOPE_IDENTITY in the same batch gives the identity made by this insert only, not
            ' one made by a trigger. It comes back as a decimal and is narrowed to Integer on
            ' assignment.
            SQLScript &= "select scope_identity()"
            SQLObj.SQL = SQLScript
            SQLObj.InitializeCommand_SQLscript()
            ' inNr goes in unchanged, without the APP_To_DB integer conversion used by the insert
            ' methods further down.
            SQLObj.AddParameter("@rz_broj", SqlDbType.Int, 12, inNr)
            ' "X" fills the fiscal columns of the seed row so they are not left empty.
            SQLObj.AddParameter("@rz_fis_uuid", SqlDbType.NVarChar, 30, "X")
            SQLObj.AddParameter("@rz_fis_zastitni_kod", SqlDbType.NVarChar, 30, "X")
            SQLObj.AddParameter("@rz_fis_jir", SqlDbType.NVarChar, 30, "X")
            RetVal = SQLObj.ExecuteScalar()

            SQLObj.Dispose()
            Return RetVal
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Returns True after the script runs. A failure arrives only as an exception, never as False.
    ''' </summary>
    Public Function DBase_MAIN_EXECUTE_CUSTOM_SQL_SCRIPT(ByVal inScript As String) As Boolean
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim ds As New DataSet
            SQLObj.Command = Nothing
            ' inScript is run as it stands, with no parameters. Any values inside it must already
            ' be written into the text by the caller.
            SQLObj.SQL = inScript
            SQLObj.InitializeCommand_SQLscript()
            SQLObj.ExecuteStoredProcedure()
            SQLObj.Dispose()
            Return True
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Never throws. Returns "" when a connection opens and closes, otherwise the error message, so
    ''' callers test for an empty string.
    ''' </summary>
    Public Function DBase_MAIN_CONNECTION_TEST() As String
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            ' Only opening and closing the connection is tested. SQL and Command are never set on
            ' this path and no statement runs, so success says nothing about the tables or
            ' procedures the other methods need.
            SQLObj.OpenConnection()
            SQLObj.CloseConnection()
            SQLObj.Dispose()
            Return ""
        Catch ex As Exception
            SQLObj.Dispose()
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Returns the first value of the procedure's result as the new id, converted to Integer.
    ''' </summary>
    Public Function DBase_Insert_GRUPA_ARTIKALA(ByVal name As String, ByVal ShowIndex As Integer) As Integer
        ' Calls Osnovno_Insert_GRUPE_ARTIKALA with a name and a display index. Both values pass
        ' through the APP_To_DB conversions first, and the procedure's first result value is
        ' returned as the new id.
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            SQLObj.Command = Nothing

            'insert
            SQLObj.SQL = "Osnovno_Insert_GRUPE_ARTIKALA"
            SQLObj.InitializeCommand()
            SQLObj.AddParameter("@ga_name", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(name))
            SQLObj.AddParameter("@ga_order_index", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(ShowIndex))
            ' The id is taken from the procedure's result, not from an output parameter. The
            ' procedure must therefore end by returning the new key as its first value.
            Dim RetVal_ID As Integer = SQLObj.ExecuteScalar

            SQLObj.Dispose()
            Return RetVal_ID
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Calls Osnovno_Insert_GRUPE_PDV with name, percent, type and the text field, and returns the
    ''' first result value as the new VAT group id. DBase_Get_PDV_ID_FROM_POSTOTAK later matches
    ''' rows made here by their gpdv_postotak.
    ''' </summary>
    Public Function DBase_Insert_PDV_GRUPA(ByVal name As String, ByVal percent As Double, ByVal [type] As Integer, ByVal text_obveze As String) As Integer
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            SQLObj.Command = Nothing

            'insert
            SQLObj.SQL = "Osnovno_Insert_GRUPE_PDV"
            SQLObj.InitializeCommand()
            SQLObj.AddParameter("@gpdv_name", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(name))
            SQLObj.AddParameter("@gpdv_postotak", SqlDbType.Decimal, 16, mod_convert_data_APP_To_DB_Get_INTEGER(percent))
            SQLObj.AddParameter("@gpdv_type", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER([type]))
            ' The text field has size 150, the largest of the four parameters. The name field has
            ' size 20.
            SQLObj.AddParameter("@gpdv_text_porezne_obveze", SqlDbType.NVarChar, 150, mod_convert_data_APP_To_DB_Get_TEXT(text_obveze))
            Dim RetVal_ID As Integer = SQLObj.ExecuteScalar

            SQLObj.Dispose()
            Return RetVal_ID
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Creates a touch-screen group with a name, a sort index and a colour index through
    ''' Osnovno_Insert_GRUPE_TOUCH_SCREEN, and returns the first result value as its id.
    ''' </summary>
    Public Function DBase_Insert_TOUCH_SCREEN_GRUPA(ByVal inNazivGrupe As String, ByVal SortIndex As Integer, ByVal ColorIndex As Integer) As Integer
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            SQLObj.Command = Nothing

            'insert
            SQLObj.SQL = "Osnovno_Insert_GRUPE_TOUCH_SCREEN"
            SQLObj.InitializeCommand()
            SQLObj.AddParameter("@gt_name", SqlDbType.NVarChar, 30, mod_convert_data_APP_To_DB_Get_TEXT(inNazivGrupe))
            SQLObj.AddParameter("@gt_order_index", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(SortIndex))
            SQLObj.AddParameter("@gt_color_index", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(ColorIndex))
            ' New touch-screen groups are always created active.
            SQLObj.AddParameter("@gt_active", SqlDbType.Bit, 1, True)
            Dim RetVal_ID As Integer = SQLObj.ExecuteScalar

            SQLObj.Dispose()
            Return RetVal_ID
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Inserts a MJESTA_OTPREME row from two text values, each passed through the APP_To_DB text
    ''' conversion with size 20, and returns the procedure's first result value as the id.
    ''' </summary>
    Public Function DBase_Insert_MJESTA_OTPREME(ByVal oznaka As String, ByVal note As String) As Integer
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            SQLObj.Command = Nothing

            'insert
            SQLObj.SQL = "Osnovno_Insert_MJESTA_OTPREME"
            SQLObj.InitializeCommand()
            SQLObj.AddParameter("@mo_oznaka", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(oznaka))
            SQLObj.AddParameter("@mo_note", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(note))
            Dim RetVal_ID As Integer = SQLObj.ExecuteScalar

            SQLObj.Dispose()
            Return RetVal_ID
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as the Osnovno_ inserts, but it calls Servis_Insert_KASA. The name goes with
    ''' size 20 and the description with size 50.
    ''' </summary>
    Public Function DBase_Insert_KASA(ByVal kasa_name As String, ByVal kasa_description As String) As Integer
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            SQLObj.Command = Nothing

            'insert
            SQLObj.SQL = "Servis_Insert_KASA"
            SQLObj.InitializeCommand()
            SQLObj.AddParameter("@ks_name", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(kasa_name))
            SQLObj.AddParameter("@ks_description", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(kasa_description))
            Dim RetVal_ID As Integer = SQLObj.ExecuteScalar

            SQLObj.Dispose()
            Return RetVal_ID
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Inserts one DJELATNICI row from a DataRow. Only dj_status is read into a variable and
    ''' normalised; every other value goes straight from the row, and the first result value is
    ''' returned as the id.
    ''' </summary>
    Public Function DBase_Insert_DJELATNIK(ByVal inRow As DataRow) As Integer
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            ' The value is held in a String, so the Length and Substring calls below apply to
            ' text.
            Dim Dj_Tip As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Item("dj_status"))
            ' Status is cut to its first character, then anything other than D or V, in either
            ' case, becomes "D". Examples: "Voditelj" gives "V"; "x" or "" gives "D". A lower-case
            ' "v" passes the check and is stored as "v".
            If Dj_Tip.Length > 1 Then Dj_Tip = Dj_Tip.Substring(0, 1)
            If Dj_Tip.ToUpper = "D" = False And Dj_Tip.ToUpper = "V" = False Then Dj_Tip = "D"

            SQLObj.Command = Nothing

            'insert
            SQLObj.SQL = "Osnovno_Insert_DJELATNICI"
            SQLObj.InitializeCommand()
            ' Row values are passed as they are, so a DBNull in the row goes to the procedure as
            ' NULL. The row must contain every column named here.
            SQLObj.AddParameter("@dj_name", SqlDbType.NVarChar, 30, inRow.Item("dj_name"))
            SQLObj.AddParameter("@dj_oznaka", SqlDbType.NVarChar, 20, inRow.Item("dj_oznaka"))
            SQLObj.AddParameter("@dj_sifra", SqlDbType.NVarChar, 10, inRow.Item("dj_sifra"))

            SQLObj.AddParameter("@dj_oib", SqlDbType.NVarChar, 30, inRow.Item("dj_oib"))
            SQLObj.AddParameter("@dj_barcode", SqlDbType.NVarChar, 30, inRow.Item("dj_barcode"))
            SQLObj.AddParameter("@dj_adresa", SqlDbType.NVarChar, 30, inRow.Item("dj_adresa"))

            SQLObj.AddParameter("@dj_mjesto", SqlDbType.NVarChar, 30, inRow.Item("dj_mjesto"))
            SQLObj.AddParameter("@dj_tel", SqlDbType.NVarChar, 15, inRow.Item("dj_tel"))
            SQLObj.AddParameter("@dj_mob", SqlDbType.NVarChar, 15, inRow.Item("dj_mob"))

            SQLObj.AddParameter("@dj_work_start", SqlDbType.DateTime, 20, inRow.Item("dj_work_start"))
            SQLObj.AddParameter("@dj_work_end", SqlDbType.DateTime, 20, inRow.Item("dj_work_end"))
            SQLObj.AddParameter("@dj_active", SqlDbType.Bit, 1, inRow.Item("dj_active"))
            SQLObj.AddParameter("@dj_note", SqlDbType.NVarChar, 40, inRow.Item("dj_note"))

            ' Only the normalised Dj_Tip is sent, never the raw dj_status from the row, so the
            ' parameter carries a single character.
            SQLObj.AddParameter("@dj_status", SqlDbType.NVarChar, 1, Dj_Tip)

            Dim RetVal_ID As Integer = SQLObj.ExecuteScalar
            SQLObj.Dispose()

            Return RetVal_ID
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Full company insert used by the normal edit path. Every tv_ column named below must exist in
    ''' inRow; DataRow.Item with an absent name throws ArgumentException before the procedure is
    ''' called.
    ''' </summary>
    Public Function DBase_Insert_TVRTKE(ByVal inRow As DataRow) As Integer
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            SQLObj.Command = Nothing

            'insert
            SQLObj.SQL = "Osnovno_Insert_TVRTKE"
            SQLObj.InitializeCommand()
            SQLObj.AddParameter("@tv_ime", SqlDbType.NVarChar, 25, inRow.Item("tv_ime"))
            SQLObj.AddParameter("@tv_adresa", SqlDbType.NVarChar, 25, inRow.Item("tv_adresa"))
            SQLObj.AddParameter("@tv_adresa_broj", SqlDbType.NVarChar, 10, inRow.Item("tv_adresa_broj"))
            SQLObj.AddParameter("@tv_mjesto", SqlDbType.NVarChar, 25, inRow.Item("tv_mjesto"))
            SQLObj.AddParameter("@tv_mjesto_postanski_broj", SqlDbType.Int, 10, inRow.Item("tv_mjesto_postanski_broj"))
            SQLObj.AddParameter("@tv_maticni_broj", SqlDbType.NVarChar, 25, inRow.Item("tv_maticni_broj"))
            ' Sizes here differ from the Excel variant and the Excel update: tv_oib is 30 here and
            ' 25 there, tv_iban 25 here and 30 there. All three methods call a TVRTKE procedure
            ' with the same parameter names.
            SQLObj.AddParameter("@tv_oib", SqlDbType.NVarChar, 30, inRow.Item("tv_oib"))
            SQLObj.AddParameter("@tv_iban", SqlDbType.NVarChar, 25, inRow.Item("tv_iban"))
            SQLObj.AddParameter("@tv_tel", SqlDbType.NVarChar, 15, inRow.Item("tv_tel"))
            SQLObj.AddParameter("@tv_email", SqlDbType.NVarChar, 50, inRow.Item("tv_email"))
            SQLObj.AddParameter("@tv_kontakt_osoba", SqlDbType.NVarChar, 20, inRow.Item("tv_kontakt_osoba"))
            SQLObj.AddParameter("@tv_odgoda_placanja", SqlDbType.Int, 10, inRow.Item("tv_odgoda_placanja"))
            SQLObj.AddParameter("@tv_stop_tvrtka", SqlDbType.Bit, 1, inRow.Item("tv_stop_tvrtka"))
            SQLObj.AddParameter("@tv_note", SqlDbType.NVarChar, 40, inRow.Item("tv_note"))
            SQLObj.AddParameter("@tv_state", SqlDbType.NVarChar, 50, inRow.Item("tv_state"))
            SQLObj.AddParameter("@tv_porezni_broj", SqlDbType.NVarChar, 50, inRow.Item("tv_porezni_broj"))
            SQLObj.AddParameter("@tv_sifra", SqlDbType.NVarChar, 30, inRow.Item("tv_sifra"))
            Dim RetVal_ID As Integer = SQLObj.ExecuteScalar
            SQLObj.Dispose()

            Return RetVal_ID
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' The Excel import supplies only tv_ime, tv_adresa, tv_adresa_broj, tv_mjesto,
    ''' tv_mjesto_postanski_broj, tv_oib, tv_iban and tv_tel. Every other parameter is sent as
    ''' DBNull.
    ''' </summary>
    Public Function DBase_Insert_TVRTKE_FROM_EXCEL(ByVal inRow As DataRow) As Integer
        ' Same procedure as DBase_Insert_TVRTKE and the same seventeen parameters. Only the eight
        ' columns listed in the summary come from the row.
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            SQLObj.Command = Nothing

            'insert
            SQLObj.SQL = "Osnovno_Insert_TVRTKE"
            SQLObj.InitializeCommand()
            SQLObj.AddParameter("@tv_ime", SqlDbType.NVarChar, 25, inRow.Item("tv_ime"))
            SQLObj.AddParameter("@tv_adresa", SqlDbType.NVarChar, 25, inRow.Item("tv_adresa"))
            SQLObj.AddParameter("@tv_adresa_broj", SqlDbType.NVarChar, 10, inRow.Item("tv_adresa_broj"))
            SQLObj.AddParameter("@tv_mjesto", SqlDbType.NVarChar, 25, inRow.Item("tv_mjesto"))
            SQLObj.AddParameter("@tv_mjesto_postanski_broj", SqlDbType.Int, 10, inRow.Item("tv_mjesto_postanski_broj"))
            ' DBNull.Value is passed explicitly instead of leaving the parameter out. The
            ' procedure therefore receives NULL, not its own default, for each column the import
            ' does not have.
            SQLObj.AddParameter("@tv_maticni_broj", SqlDbType.NVarChar, 25, DBNull.Value)
            SQLObj.AddParameter("@tv_oib", SqlDbType.NVarChar, 25, inRow.Item("tv_oib"))
            SQLObj.AddParameter("@tv_iban", SqlDbType.NVarChar, 30, inRow.Item("tv_iban"))
            SQLObj.AddParameter("@tv_tel", SqlDbType.NVarChar, 15, inRow.Item("tv_tel"))
            SQLObj.AddParameter("@tv_email", SqlDbType.NVarChar, 15, DBNull.Value)
            SQLObj.AddParameter("@tv_kontakt_osoba", SqlDbType.NVarChar, 15, DBNull.Value)
            SQLObj.AddParameter("@tv_odgoda_placanja", SqlDbType.Int, 10, DBNull.Value)
            SQLObj.AddParameter("@tv_stop_tvrtka", SqlDbType.Bit, 1, DBNull.Value)
            SQLObj.AddParameter("@tv_note", SqlDbType.NVarChar, 40, DBNull.Value)
            SQLObj.AddParameter("@tv_state", SqlDbType.NVarChar, 40, DBNull.Value)
            SQLObj.AddParameter("@tv_porezni_broj", SqlDbType.NVarChar, 40, DBNull.Value)
            SQLObj.AddParameter("@tv_sifra", SqlDbType.NVarChar, 30, DBNull.Value)
            Dim RetVal_ID As Integer = SQLObj.ExecuteScalar
            SQLObj.Dispose()

            Return RetVal_ID
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Inserts one DOBAVLJACI row with eleven values taken directly from inRow, and returns the
    ''' first result value as the id. DBase_Get_DOBAVLJAC_ID_FROM_NAME later finds rows by their
    ''' do_name.
    ''' </summary>
    Public Function DBase_Insert_DOBAVLJACI(ByVal inRow As DataRow) As Integer
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            SQLObj.Command = Nothing

            'insert
            SQLObj.SQL = "Osnovno_Insert_DOBAVLJACI"
            SQLObj.InitializeCommand()
            SQLObj.AddParameter("@do_name", SqlDbType.NVarChar, 25, inRow.Item("do_name"))
            SQLObj.AddParameter("@do_maticni_broj", SqlDbType.NVarChar, 25, inRow.Item("do_maticni_broj"))
            SQLObj.AddParameter("@do_oib", SqlDbType.NVarChar, 25, inRow.Item("do_oib"))
            SQLObj.AddParameter("@do_adresa", SqlDbType.NVarChar, 25, inRow.Item("do_adresa"))
            SQLObj.AddParameter("@do_mjesto", SqlDbType.NVarChar, 25, inRow.Item("do_mjesto"))
            SQLObj.AddParameter("@do_tel", SqlDbType.NVarChar, 15, inRow.Item("do_tel"))
            SQLObj.AddParameter("@do_fax", SqlDbType.NVarChar, 15, inRow.Item("do_fax"))
            SQLObj.AddParameter("@do_ziro_racun", SqlDbType.NVarChar, 25, inRow.Item("do_ziro_racun"))
            SQLObj.AddParameter("@do_kontakt_osoba", SqlDbType.NVarChar, 25, inRow.Item("do_kontakt_osoba"))
            SQLObj.AddParameter("@do_kontakt_osoba_mob", SqlDbType.NVarChar, 15, inRow.Item("do_kontakt_osoba_mob"))
            SQLObj.AddParameter("@do_biljeska", SqlDbType.NVarChar, 40, inRow.Item("do_biljeska"))

            Dim RetVal_ID As Integer = SQLObj.ExecuteScalar
            SQLObj.Dispose()

            Return RetVal_ID
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' The Excel import supplies only do_name, do_oib, do_adresa, do_mjesto, do_tel and
    ''' do_ziro_racun. The other parameters are DBNull.
    ''' </summary>
    Public Function DBase_Insert_DOBAVLJACI_FROM_EXCEL(ByVal inRow As DataRow) As Integer
        ' Same procedure and parameter list as DBase_Insert_DOBAVLJACI. The sizes match too, so
        ' only which values are DBNull differs between the two.
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            SQLObj.Command = Nothing

            'insert
            SQLObj.SQL = "Osnovno_Insert_DOBAVLJACI"
            SQLObj.InitializeCommand()
            SQLObj.AddParameter("@do_name", SqlDbType.NVarChar, 25, inRow.Item("do_name"))
            SQLObj.AddParameter("@do_maticni_broj", SqlDbType.NVarChar, 25, DBNull.Value)
            SQLObj.AddParameter("@do_oib", SqlDbType.NVarChar, 25, inRow.Item("do_oib"))
            SQLObj.AddParameter("@do_adresa", SqlDbType.NVarChar, 25, inRow.Item("do_adresa"))
            SQLObj.AddParameter("@do_mjesto", SqlDbType.NVarChar, 25, inRow.Item("do_mjesto"))
            SQLObj.AddParameter("@do_tel", SqlDbType.NVarChar, 15, inRow.Item("do_tel"))
            SQLObj.AddParameter("@do_fax", SqlDbType.NVarChar, 15, DBNull.Value)
            SQLObj.AddParameter("@do_ziro_racun", SqlDbType.NVarChar, 25, inRow.Item("do_ziro_racun"))
            SQLObj.AddParameter("@do_kontakt_osoba", SqlDbType.NVarChar, 25, DBNull.Value)
            SQLObj.AddParameter("@do_kontakt_osoba_mob", SqlDbType.NVarChar, 15, DBNull.Value)
            SQLObj.AddParameter("@do_biljeska", SqlDbType.NVarChar, 40, DBNull.Value)

            Dim RetVal_ID As Integer = SQLObj.ExecuteScalar
            SQLObj.Dispose()

            Return RetVal_ID
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Inserts one NARUCITELJI row from fourteen row columns. na_tvrtka_fk is passed unchanged; the
    ''' all-tables query joins it to TVRTKE with a LEFT JOIN, so a key with no company still lists
    ''' the row, with tv_ime DBNull.
    ''' </summary>
    Public Function DBase_Insert_NARUCITELJI(ByVal inRow As DataRow) As Integer
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            SQLObj.Command = Nothing

            'insert
            SQLObj.SQL = "Osnovno_Insert_NARUCITELJI"
            SQLObj.InitializeCommand()
            SQLObj.AddParameter("@na_ime", SqlDbType.NVarChar, 100, inRow.Item("na_ime"))
            ' The company key is sent as it is in the row. A -1 or DBNull coming from a failed
            ' DBase_Get_TVRTKA_ID_FROM_NAME lookup reaches the procedure unchanged.
            SQLObj.AddParameter("@na_tvrtka_fk", SqlDbType.Int, 10, inRow.Item("na_tvrtka_fk"))
            SQLObj.AddParameter("@na_djelatno_mjesto", SqlDbType.NVarChar, 20, inRow.Item("na_djelatno_mjesto"))
            SQLObj.AddParameter("@na_tel_u_tvrtci", SqlDbType.NVarChar, 15, inRow.Item("na_tel_u_tvrtci"))
            SQLObj.AddParameter("@na_tel", SqlDbType.NVarChar, 15, inRow.Item("na_tel"))
            SQLObj.AddParameter("@na_mob", SqlDbType.NVarChar, 15, inRow.Item("na_mob"))
            SQLObj.AddParameter("@na_kucna_adresa", SqlDbType.NVarChar, 25, inRow.Item("na_kucna_adresa"))
            SQLObj.AddParameter("@na_adresa_broj", SqlDbType.NVarChar, 10, inRow.Item("na_adresa_broj"))
            SQLObj.AddParameter("@na_mjesto", SqlDbType.NVarChar, 25, inRow.Item("na_mjesto"))
            SQLObj.AddParameter("@na_mjesto_postanski_broj", SqlDbType.Int, 10, inRow.Item("na_mjesto_postanski_broj"))
            SQLObj.AddParameter("@na_biljeska", SqlDbType.NVarChar, 40, inRow.Item("na_biljeska"))
            SQLObj.AddParameter("@na_state", SqlDbType.NVarChar, 50, inRow.Item("na_state"))
            SQLObj.AddParameter("@na_porezni_broj", SqlDbType.NVarChar, 50, inRow.Item("na_porezni_broj"))
            SQLObj.AddParameter("@na_oib", SqlDbType.NVarChar, 15, inRow.Item("na_oib"))

            Dim RetVal_ID As Integer = SQLObj.ExecuteScalar
            SQLObj.Dispose()
            Return RetVal_ID
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Full article insert from a DataRow, returning the procedure's first result value as the id.
    ''' Nineteen parameters go to Osnovno_Insert_ARTIKLI; eighteen come from the row and
    ''' ar_is_active is fixed.
    ''' </summary>
    Public Function DBase_Insert_ARTIKLI(ByVal inRow As DataRow) As Integer
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            SQLObj.Command = Nothing

            'insert
            SQLObj.SQL = "Osnovno_Insert_ARTIKLI"
            SQLObj.InitializeCommand()
            ' ar_sifra is declared Int here but NVarChar with size 15 in the Excel variant, and
            ' both go to the same procedure. DBase_Get_ARTIKAL_ID_FROM_SIFRA compares codes as
            ' text whichever way they were stored.
            SQLObj.AddParameter("@ar_sifra", SqlDbType.Int, 10, inRow.Item("ar_sifra"))
            SQLObj.AddParameter("@ar_kpd_sifra", SqlDbType.NVarChar, 10, inRow.Item("ar_kpd_sifra"))
            SQLObj.AddParameter("@ar_barcode", SqlDbType.NVarChar, 30, inRow.Item("ar_barcode"))
            SQLObj.AddParameter("@ar_naziv", SqlDbType.NVarChar, 50, inRow.Item("ar_naziv"))
            SQLObj.AddParameter("@ar_jmj", SqlDbType.NVarChar, 5, inRow.Item("ar_jmj"))
            SQLObj.AddParameter("@ar_pdv_fk", SqlDbType.Int, 10, inRow.Item("ar_pdv_fk"))
            ' The row column is looked up as ar_cijena_VPC while the parameter is @ar_cijena_vpc.
            ' DataRow column lookup falls back to a case-insensitive match, so either spelling
            ' finds a single column with that name.
            SQLObj.AddParameter("@ar_cijena_vpc", SqlDbType.Decimal, 16, inRow.Item("ar_cijena_VPC"))
            SQLObj.AddParameter("@ar_cijena_mpc_1", SqlDbType.Decimal, 16, inRow.Item("ar_cijena_mpc_1"))
            SQLObj.AddParameter("@ar_cijena_mpc_2", SqlDbType.Decimal, 16, inRow.Item("ar_cijena_mpc_2"))
            SQLObj.AddParameter("@ar_cijena_mpc_3", SqlDbType.Decimal, 16, inRow.Item("ar_cijena_mpc_3"))
            SQLObj.AddParameter("@ar_grupa_fk", SqlDbType.Int, 10, inRow.Item("ar_grupa_fk"))
            ' @ar_povratna_naknada is given size 12 here and 10 in the Excel variant. @ar_min_kol,
            ' which the Excel path fixes at 0, is read from the row here.
            SQLObj.AddParameter("@ar_povratna_naknada", SqlDbType.Decimal, 12, inRow.Item("ar_povratna_naknada"))
            SQLObj.AddParameter("@ar_min_kol", SqlDbType.Decimal, 10, inRow.Item("ar_min_kol"))
            SQLObj.AddParameter("@ar_description", SqlDbType.NVarChar, 300, inRow.Item("ar_description"))
            SQLObj.AddParameter("@ar_color_index", SqlDbType.Int, 10, inRow.Item("ar_color_index"))
            SQLObj.AddParameter("@ar_size_index", SqlDbType.Int, 10, inRow.Item("ar_size_index"))
            ' New articles are always stored active, whatever the row holds.
            SQLObj.AddParameter("@ar_is_active", SqlDbType.Bit, 1, True)
            SQLObj.AddParameter("@ar_kat_id_fk", SqlDbType.Int, 10, inRow.Item("ar_kat_id_fk"))
            SQLObj.AddParameter("@ar_kalo", SqlDbType.Int, 10, inRow.Item("ar_kalo"))

            Dim RetVal_ID As Integer = SQLObj.ExecuteScalar
            SQLObj.Dispose()
            Return RetVal_ID
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Adds one barcode row for an existing article through Osnovno_Insert_ARTIKLI_BARKOD. Both
    ''' arguments go unchanged, without the APP_To_DB conversions, and the first result value is
    ''' returned.
    ''' </summary>
    Public Function DBase_Insert_ARTIKLI_BAR_CODE(ByVal in_Artikal_ID As Integer, ByVal inBarcode As String) As Integer
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            SQLObj.Command = Nothing

            'insert
            SQLObj.SQL = "Osnovno_Insert_ARTIKLI_BARKOD"
            SQLObj.InitializeCommand()
            SQLObj.AddParameter("@arbk_ar_id_fk", SqlDbType.Int, 10, in_Artikal_ID)
            SQLObj.AddParameter("@arbk_ar_barcode", SqlDbType.NVarChar, 30, inBarcode)
            Dim RetVal_ID As Integer = SQLObj.ExecuteScalar
            SQLObj.Dispose()

            Return RetVal_ID
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Excel import: ar_cijena_MPC goes to mpc_1, mpc_2 and mpc_3 are NULL, and ar_min_kol is 0.
    ''' ar_is_active is always True.
    ''' </summary>
    Public Function DBase_Insert_ARTIKLI_FROM_EXCEL(ByVal inRow As DataRow) As Integer
        ' Article import from a spreadsheet row. It differs from DBase_Insert_ARTIKLI in the price
        ' columns, the minimum quantity and the type of @ar_sifra, and otherwise sends the same
        ' parameter names to the same procedure.
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            SQLObj.Command = Nothing

            'insert
            SQLObj.SQL = "Osnovno_Insert_ARTIKLI"
            SQLObj.InitializeCommand()
            SQLObj.AddParameter("@ar_sifra", SqlDbType.NVarChar, 15, inRow.Item("ar_sifra"))
            SQLObj.AddParameter("@ar_kpd_sifra", SqlDbType.NVarChar, 10, inRow.Item("ar_kpd_sifra"))
            SQLObj.AddParameter("@ar_barcode", SqlDbType.NVarChar, 30, inRow.Item("ar_barcode"))
            SQLObj.AddParameter("@ar_naziv", SqlDbType.NVarChar, 50, inRow.Item("ar_naziv"))
            SQLObj.AddParameter("@ar_jmj", SqlDbType.NVarChar, 5, inRow.Item("ar_jmj"))
            SQLObj.AddParameter("@ar_pdv_fk", SqlDbType.Int, 10, inRow.Item("ar_pdv_fk"))
            SQLObj.AddParameter("@ar_cijena_vpc", SqlDbType.Decimal, 16, inRow.Item("ar_cijena_VPC"))
            ' The Excel row has a single retail price column, read as ar_cijena_MPC, and it fills
            ' mpc_1 only.
            SQLObj.AddParameter("@ar_cijena_mpc_1", SqlDbType.Decimal, 16, inRow.Item("ar_cijena_MPC"))
            SQLObj.AddParameter("@ar_cijena_mpc_2", SqlDbType.Decimal, 16, DBNull.Value)
            SQLObj.AddParameter("@ar_cijena_mpc_3", SqlDbType.Decimal, 16, DBNull.Value)
            SQLObj.AddParameter("@ar_grupa_fk", SqlDbType.Int, 10, inRow.Item("ar_grupa_fk"))
            SQLObj.AddParameter("@ar_povratna_naknada", SqlDbType.Decimal, 10, inRow.Item("ar_povratna_naknada"))
            SQLObj.AddParameter("@ar_min_kol", SqlDbType.Decimal, 10, 0)
            SQLObj.AddParameter("@ar_description", SqlDbType.NVarChar, 300, inRow.Item("ar_description"))
            SQLObj.AddParameter("@ar_color_index", SqlDbType.Int, 10, inRow.Item("ar_color_index"))
            SQLObj.AddParameter("@ar_size_index", SqlDbType.Int, 10, inRow.Item("ar_size_index"))
            SQLObj.AddParameter("@ar_is_active", SqlDbType.Bit, 1, True)
            SQLObj.AddParameter("@ar_kat_id_fk", SqlDbType.Int, 10, inRow.Item("ar_kat_id_fk"))
            SQLObj.AddParameter("@ar_kalo", SqlDbType.Int, 10, inRow.Item("ar_kalo"))

            Dim RetVal_ID As Integer = SQLObj.ExecuteScalar
            SQLObj.Dispose()
            Return RetVal_ID
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_Insert_TOUCH_SCREEN_GRUPA_NEW_ARTIKAL(ByVal group_ID As Integer, ByVal artikal_ID As Integer, ByVal Order_Index As Integer) As Integer
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            SQLObj.Command = Nothing

            'insert
            SQLObj.SQL = "Osnovno_Insert_GRUPE_TOUCH_SCREEN_ARTIKAL"
            SQLObj.InitializeCommand()
            SQLObj.AddParameter("@gt_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(group_ID))
            SQLObj.AddParameter("@ar_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(artikal_ID))
            SQLObj.AddParameter("@gt_ar_order", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(Order_Index))
            ' Unlike the other inserts, the value returned here comes from ExecuteStoredProcedure,
            ' not from ExecuteScalar. Callers should not read it as a key in the same way as the
            ' other methods' results.
            Dim RetVal_ID As Integer = SQLObj.ExecuteStoredProcedure
            SQLObj.Dispose()
            Return RetVal_ID
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Saves a whole bill, header and items, through one procedure call. The object passed in is
    ''' returned with ID, Broj and BrojFull set from the procedure's outputs.
    ''' </summary>
    Public Function DBase_Insert_RACUN_ALL(ByVal CreatedBillObject As cls_temp_racun) As cls_temp_racun
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            SQLObj.Command = Nothing

            'insert
            SQLObj.SQL = "Djelatnik_Insert_RACUN_ALL"
            SQLObj.InitializeCommand()

            ' The suffix is "-" + fis_ozn_pos_pros + "-" + fis_ozn_nap_uredaja. With values "PP1"
            ' and "2" it is "-PP1-2".
            Dim rz_sufix As String = "-" & CreatedBillObject.fis_ozn_pos_pros & "-" & CreatedBillObject.fis_ozn_nap_uredaja
            ' These output parameters carry the new bill's id, number and full number. They are
            ' read back after the call; a null becomes -1, -1 and "" respectively.
            SQLObj.AddParameter_Output("@RetVal_BillID", SqlDbType.Int, 16, DBNull.Value)
            SQLObj.AddParameter_Output("@RetVal_BillNr", SqlDbType.Int, 16, DBNull.Value)
            SQLObj.AddParameter_Output("@RetVal_BillNrFull", SqlDbType.NVarChar, 50, DBNull.Value)

            ' The suffix is built from the raw fis_ozn_ fields, while the separate @rz_fis_ozn_
            ' parameters below pass the same fields through the text conversion. Both are sent, so
            ' the procedure receives the values in two forms.
            SQLObj.AddParameter("@rz_sufix", SqlDbType.NVarChar, 50, rz_sufix)
            SQLObj.AddParameter("@rz_vrijeme", SqlDbType.DateTime, 16, mod_convert_data_APP_To_DB_Get_DATE(CreatedBillObject.Racun_Vrijeme))
            SQLObj.AddParameter("@rz_dan", SqlDbType.DateTime, 16, mod_convert_data_APP_To_DB_Get_DATE(CreatedBillObject.Racun_Dan))
            ' rz_nadnevak_isporuke is always the moment of saving, never a value taken from the
            ' bill object.
            SQLObj.AddParameter("@rz_nadnevak_isporuke", SqlDbType.DateTime, 16, mod_convert_data_APP_To_DB_Get_DATE(Now()))

            ' Keys pass through the APP_To_DB integer conversion. The totals below are sent
            ' directly from the bill object, with no conversion and no rounding in this method.
            SQLObj.AddParameter("@rz_kasa_id_fk", SqlDbType.Int, 16, mod_convert_data_APP_To_DB_Get_INTEGER(CreatedBillObject.Kasa_ID))
            SQLObj.AddParameter("@rz_djelatnik_id_fk", SqlDbType.Int, 16, mod_convert_data_APP_To_DB_Get_INTEGER(CreatedBillObject.Djelatnik_ID))
            SQLObj.AddParameter("@rz_tvrtka_id_fk", SqlDbType.Int, 16, mod_convert_data_APP_To_DB_Get_INTEGER(CreatedBillObject.Tvrtka_ID))
            SQLObj.AddParameter("@rz_narucitelj_id_fk", SqlDbType.Int, 16, mod_convert_data_APP_To_DB_Get_INTEGER(CreatedBillObject.Narucitelj_ID))

            SQLObj.AddParameter("@rz_placanje_id_fk", SqlDbType.Int, 16, mod_convert_data_APP_To_DB_Get_INTEGER(CreatedBillObject.Placanje_ID))
            SQLObj.AddParameter("@rz_pl_1_id_fk", SqlDbType.Int, 16, mod_convert_data_APP_To_DB_Get_INTEGER(CreatedBillObject.np_1_ID))
            SQLObj.AddParameter("@rz_pl_2_id_fk", SqlDbType.Int, 16, mod_convert_data_APP_To_DB_Get_INTEGER(CreatedBillObject.np_2_ID))
            SQLObj.AddParameter("@rz_pl_3_id_fk", SqlDbType.Int, 16, mod_convert_data_APP_To_DB_Get_INTEGER(CreatedBillObject.np_3_ID))

            ' Header totals are passed exactly as held on the bill object. Nothing here adds up
            ' the item table, so the caller must make the totals and StavkeRacunaDTable agree
            ' before the call.
            SQLObj.AddParameter("@rz_pdv", SqlDbType.Decimal, 16, CreatedBillObject.Total_PDV)
            SQLObj.AddParameter("@rz_iznos_bez_popusta", SqlDbType.Decimal, 16, CreatedBillObject.Total_Bez_Popusta)
            SQLObj.AddParameter("@rz_popust", SqlDbType.Decimal, 16, CreatedBillObject.Popust)
            SQLObj.AddParameter("@rz_iznos", SqlDbType.Decimal, 16, CreatedBillObject.Total_Ukupno)

            ' The three payment amounts go with the three payment keys above, in slots 1, 2 and 3.
            ' A slot that is not used still gets a parameter, with whatever value the bill object
            ' holds.
            SQLObj.AddParameter("@rz_pl_1_iznos", SqlDbType.Decimal, 16, CreatedBillObject.np_1_TOTAL)
            SQLObj.AddParameter("@rz_pl_2_iznos", SqlDbType.Decimal, 16, CreatedBillObject.np_2_TOTAL)
            SQLObj.AddParameter("@rz_pl_3_iznos", SqlDbType.Decimal, 16, CreatedBillObject.np_3_TOTAL)

            SQLObj.AddParameter("@rz_datum_dospijeca", SqlDbType.DateTime, 16, mod_convert_data_APP_To_DB_Get_DATE(CreatedBillObject.DatumDospijeca))
            SQLObj.AddParameter("@rz_napomena", SqlDbType.NVarChar, 100, mod_convert_data_APP_To_DB_Get_TEXT(CreatedBillObject.Napomena))
            SQLObj.AddParameter("@rz_fis_vrijeme_slanja", SqlDbType.DateTime, 16, mod_convert_data_APP_To_DB_Get_DATE(CreatedBillObject.fis_vrijeme_slanja))
            SQLObj.AddParameter("@rz_fis_vrijeme_obrade", SqlDbType.DateTime, 16, mod_convert_data_APP_To_DB_Get_DATE(CreatedBillObject.fis_vrijeme_obrade))
            SQLObj.AddParameter("@rz_fis_uuid", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(CreatedBillObject.fis_uuid))
            SQLObj.AddParameter("@rz_fis_zastitni_kod", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(CreatedBillObject.fis_zastitni_kod))
            SQLObj.AddParameter("@rz_fis_jir", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(CreatedBillObject.fis_jir))
            SQLObj.AddParameter("@rz_fis_paragon_broj", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(CreatedBillObject.fis_paragon_broj))
            SQLObj.AddParameter("@rz_fis_ozn_pos_pros", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(CreatedBillObject.fis_ozn_pos_pros))
            SQLObj.AddParameter("@rz_fis_ozn_nap_uredaja", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(CreatedBillObject.fis_ozn_nap_uredaja))
            ' Bit parameters are sent straight from the object without conversion. This holds for
            ' fis_naknadna_dostava, the two nap_ flags and u_Sustavu_PDVa.
            SQLObj.AddParameter("@rz_fis_naknadna_dostava", SqlDbType.Bit, 1, CreatedBillObject.fis_naknadna_dostava)
            SQLObj.AddParameter("@rz_fis_storno_sign", SqlDbType.NVarChar, 1, mod_convert_data_APP_To_DB_Get_TEXT(CreatedBillObject.fis_storno_sign))
            SQLObj.AddParameter("@rz_fis_racun_source_id", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(CreatedBillObject.fis_racun_source_id))
            SQLObj.AddParameter("@rz_fis_np", SqlDbType.NVarChar, 1, mod_convert_data_APP_To_DB_Get_TEXT(CreatedBillObject.fis_np))
            SQLObj.AddParameter("@rz_tot_pov_naknada", SqlDbType.Decimal, 16, CreatedBillObject.Total_Povratna_Naknada)

            ' The rz_fis_nap_ group is a second set of fiscal fields, each passed through the same
            ' conversions as the first set. @rz_fis_nap_iznos is declared Decimal but passes
            ' through the integer conversion.
            SQLObj.AddParameter("@rz_fis_nap_uuid", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(CreatedBillObject.rz_fis_nap_uuid))
            SQLObj.AddParameter("@rz_fis_nap_vrijeme_slanja", SqlDbType.DateTime, 16, mod_convert_data_APP_To_DB_Get_DATE(CreatedBillObject.rz_fis_nap_vrijeme_slanja))
            SQLObj.AddParameter("@rz_fis_nap_iznos", SqlDbType.Decimal, 16, mod_convert_data_APP_To_DB_Get_INTEGER(CreatedBillObject.rz_fis_nap_iznos))
            SQLObj.AddParameter("@rz_fis_nap_pl_id_fk", SqlDbType.Int, 16, mod_convert_data_APP_To_DB_Get_INTEGER(CreatedBillObject.rz_fis_nap_pl_id_fk))
            SQLObj.AddParameter("@rz_fis_nap_np", SqlDbType.NVarChar, 1, mod_convert_data_APP_To_DB_Get_TEXT(CreatedBillObject.rz_fis_nap_np))
            SQLObj.AddParameter("@rz_fis_nap_fiskalizirano", SqlDbType.Bit, 1, CreatedBillObject.rz_fis_nap_fiskalizirano)
            SQLObj.AddParameter("@rz_fis_nap_naknadna_dostava", SqlDbType.Bit, 1, CreatedBillObject.rz_fis_nap_naknadna_dostava)
            SQLObj.AddParameter("@rz_fis_nap_vrijeme_obrade", SqlDbType.DateTime, 16, mod_convert_data_APP_To_DB_Get_DATE(CreatedBillObject.rz_fis_nap_vrijeme_obrade))

            SQLObj.AddParameter("@rz_fis2_id", SqlDbType.NVarChar, 12, mod_convert_data_APP_To_DB_Get_TEXT(CreatedBillObject.Fisk2_ID))
            SQLObj.AddParameter("@rz_fis2_posrednik", SqlDbType.NVarChar, 15, mod_convert_data_APP_To_DB_Get_TEXT(CreatedBillObject.Fisk2_POSREDNIK))
            SQLObj.AddParameter("@rz_fis2_br_narudzbenice", SqlDbType.NVarChar, 30, mod_convert_data_APP_To_DB_Get_TEXT(CreatedBillObject.Fisk2_BROJ_NARUDZBENICE))

            ' rz_fis_type is set here at insert time. DBase_Set_RACUNI_ZAGLAVLJE_FISK_TYPE at the
            ' end of this class can change it later, for one header at a time.
            SQLObj.AddParameter("@rz_fis_type", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(CreatedBillObject.Fisk_Type))
            SQLObj.AddParameter("@rz_sustav_pdva", SqlDbType.Bit, 1, CreatedBillObject.u_Sustavu_PDVa)
            ' Bill items go as one table-valued parameter. SQL Server maps its columns by
            ' position, so the table built from StavkeRacunaDTable must keep the column order of
            ' the procedure's table type.
            SQLObj.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_Pub_Get_DataTable_For_DB_RACUN(CreatedBillObject.StavkeRacunaDTable))

            ' The output parameters are read only after this call has returned. The three reads
            ' below depend on the procedure assigning them before it ends.
            SQLObj.ExecuteStoredProcedure()
            Dim RetVal As cls_temp_racun = CreatedBillObject
            ' A null ID or Broj comes back as -1 and a null BrojFull as "", so callers test for
            ' these values rather than for an exception.
            If SQLObj.Command.Parameters("@RetVal_BillID").Value IsNot DBNull.Value Then RetVal.ID = SQLObj.Command.Parameters("@RetVal_BillID").Value Else RetVal.ID = -1
            If SQLObj.Command.Parameters("@RetVal_BillNr").Value IsNot DBNull.Value Then RetVal.Broj = SQLObj.Command.Parameters("@RetVal_BillNr").Value Else RetVal.Broj = -1
            If SQLObj.Command.Parameters("@RetVal_BillNrFull").Value IsNot DBNull.Value Then RetVal.BrojFull = SQLObj.Command.Parameters("@RetVal_BillNrFull").Value Else RetVal.BrojFull = ""

            SQLObj.Dispose()
            Return RetVal
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Updates the company with key in_ID using the same Excel subset as the import. The columns
    ''' not supplied are passed as DBNull, and the procedure decides what that does to stored
    ''' values.
    ''' </summary>
    Public Function DBase_Update_TVRTKE_FROM_EXCEL(ByVal inRow As DataRow, ByVal in_ID As Integer) As Integer
        ' Update counterpart of DBase_Insert_TVRTKE_FROM_EXCEL. It sends @tv_id_pk first and then
        ' the same sixteen columns, with the same sizes and the same DBNull columns as that
        ' insert.
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            SQLObj.Command = Nothing

            SQLObj.SQL = "Osnovno_Update_TVRTKE"
            SQLObj.InitializeCommand()
            SQLObj.AddParameter("@tv_id_pk", SqlDbType.Int, 12, in_ID)
            SQLObj.AddParameter("@tv_ime", SqlDbType.NVarChar, 25, inRow.Item("tv_ime"))
            SQLObj.AddParameter("@tv_adresa", SqlDbType.NVarChar, 25, inRow.Item("tv_adresa"))
            SQLObj.AddParameter("@tv_adresa_broj", SqlDbType.NVarChar, 10, inRow.Item("tv_adresa_broj"))
            SQLObj.AddParameter("@tv_mjesto", SqlDbType.NVarChar, 25, inRow.Item("tv_mjesto"))
            SQLObj.AddParameter("@tv_mjesto_postanski_broj", SqlDbType.Int, 10, inRow.Item("tv_mjesto_postanski_broj"))
            SQLObj.AddParameter("@tv_maticni_broj", SqlDbType.NVarChar, 25, DBNull.Value)
            SQLObj.AddParameter("@tv_oib", SqlDbType.NVarChar, 25, inRow.Item("tv_oib"))
            SQLObj.AddParameter("@tv_iban", SqlDbType.NVarChar, 30, inRow.Item("tv_iban"))
            SQLObj.AddParameter("@tv_tel", SqlDbType.NVarChar, 15, inRow.Item("tv_tel"))
            SQLObj.AddParameter("@tv_email", SqlDbType.NVarChar, 15, DBNull.Value)
            SQLObj.AddParameter("@tv_kontakt_osoba", SqlDbType.NVarChar, 15, DBNull.Value)
            SQLObj.AddParameter("@tv_odgoda_placanja", SqlDbType.Int, 10, DBNull.Value)
            SQLObj.AddParameter("@tv_stop_tvrtka", SqlDbType.Bit, 1, DBNull.Value)
            SQLObj.AddParameter("@tv_note", SqlDbType.NVarChar, 40, DBNull.Value)
            SQLObj.AddParameter("@tv_state", SqlDbType.NVarChar, 40, DBNull.Value)
            SQLObj.AddParameter("@tv_porezni_broj", SqlDbType.NVarChar, 40, DBNull.Value)
            SQLObj.AddParameter("@tv_sifra", SqlDbType.NVarChar, 30, DBNull.Value)
            ' The procedure's first result value is returned as it is. What it holds, for example
            ' the key or a row count, is decided by Osnovno_Update_TVRTKE.
            Dim RetVal_ID As Integer = SQLObj.ExecuteScalar
            SQLObj.Dispose()

            Return RetVal_ID
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    '###################################################################################
    'MANAGEMENT SECTION
    '###################################################################################

    Public Function Management_Insert_PONUDA(ByVal inObj As cls_man_PONUDA_Item) As cls_man_PONUDA_Item
        ' SQLObj starts as Nothing and is built inside the Try, unlike the other methods. A
        ' constructor failure is therefore rewrapped too, and the Catch must test for Nothing
        ' before calling Dispose.
        Dim SQLObj As cls_db_API = Nothing
        Try
            Dim retVal As cls_man_PONUDA_Item = inObj
            SQLObj = New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

            SQLObj.Command = Nothing

            SQLObj.SQL = "Management_Insert_PONUDA_ALL"
            SQLObj.InitializeCommand()
            ' 30 seconds is also SqlCommand's default timeout, so this line keeps the default
            ' explicit.
            SQLObj.Command.CommandTimeout = 30

            SQLObj.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 12, DBNull.Value)

            ' @pnz_broj comes from inObj.Broj. Management_Get_PONUDA_BROJ_NEXT, near the end of
            ' this class, supplies a number for it and returns 1 when its output is null.
            SQLObj.AddParameter("@pnz_broj", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Broj))
            SQLObj.AddParameter("@pnz_nadnevak", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inObj.Nadnevak))
            SQLObj.AddParameter("@pnz_dj_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Djelatnik_ID))
            SQLObj.AddParameter("@pnz_tv_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Tvrtka_ID))
            SQLObj.AddParameter("@pnz_na_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Narucitelj_ID))

            SQLObj.AddParameter("@pnz_napomena", SqlDbType.NVarChar, 100, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Napomena))
            ' Status is sent as a Bit without conversion, and Napomena is passed with size 100
            ' after the text conversion.
            SQLObj.AddParameter("@pnz_status", SqlDbType.Bit, 1, inObj.Status)
            ' Items go as a table-valued parameter built by mod_Pub_Get_DataTable_For_DB_PONUDA
            ' from Stavke_Ponuda_DView. The header and its items reach the procedure in the same
            ' call.
            SQLObj.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_Pub_Get_DataTable_For_DB_PONUDA(inObj.Stavke_Ponuda_DView))

            ' ExecuteScalar is used only to run the procedure; its result is discarded. The id
            ' comes from @RetVal_ID, with -1 when null, and the object passed in is returned.
            SQLObj.ExecuteScalar()
            If SQLObj.Command.Parameters("@RetVal_ID").Value IsNot DBNull.Value Then inObj.ID = SQLObj.Command.Parameters("@RetVal_ID").Value Else inObj.ID = -1

            SQLObj.Dispose()
            Return inObj
        Catch ex As Exception
            If SQLObj IsNot Nothing Then SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    '###################################################################################
    'SKLADISTE SECTION
    '###################################################################################
    Public Function DBase_Get_ARTIKLI_LISTA(ByVal in_barcode As String) As DataTable
        ' Calls Osnovno_Get_ARTIKLI, with or without a barcode filter, and returns the first
        ' result table. DBase_Get_ARTIKAL_ID_FROM_SIFRA uses the same procedure without a barcode.
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim Ds_Artikli As New DataSet
            SQLObj.Command = Nothing
            SQLObj.SQL = "Osnovno_Get_ARTIKLI"
            SQLObj.InitializeCommand()
            SQLObj.Command.CommandTimeout = 30
            ' With an empty barcode the parameter is not added at all. The procedure then runs
            ' with its own default for @ar_barcode and must declare one, or the call fails.
            If in_barcode <> "" Then SQLObj.AddParameter("@ar_barcode", SqlDbType.NVarChar, 30, mod_convert_data_APP_To_DB_Get_TEXT(in_barcode))
            ' Only Tables(0) is returned. The DataSet holds its rows in memory, so the table stays
            ' readable after SQLObj is disposed.
            SQLObj.FillDataSet(Ds_Artikli, "artikli_list")
            SQLObj.Dispose()
            Return Ds_Artikli.Tables(0)
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_Skladiste_Get_PRIMKA_INIT() As cls_sklad_primka
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim retval As New cls_sklad_primka
            Dim Ds As New DataSet
            SQLObj.Command = Nothing
            SQLObj.SQL = "Skladiste_Get_INIT_PRIMKA"
            SQLObj.InitializeCommand()
            SQLObj.Command.CommandTimeout = 30
            SQLObj.AddParameter_Output("@RetVal", SqlDbType.Int, 12, DBNull.Value)
            SQLObj.FillDataSet(Ds, "primka_info")
            Dim Count As Integer
            ' Read after FillDataSet: SqlClient fills output parameters only once the command's
            ' results have been consumed. Reading them earlier gives no useful value. A null
            ' becomes -1.
            If SQLObj.Command.Parameters("@RetVal").Value IsNot DBNull.Value Then Count = SQLObj.Command.Parameters("@RetVal").Value Else Count = -1

            ' Only row 0 is read; any further header rows are ignored.
            If Ds.Tables(0).Rows.Count <> 0 Then
                ' Each header column must be present in the result. DataRow.Item with a missing
                ' name throws ArgumentException, and the whole init then fails through the Catch.
                retval.ID = mod_convert_data_DB_To_APP_Get_INTEGER(Ds.Tables(0).Rows(0).Item("pr_id_pk"))
                retval.RedniBrojUSistemu = mod_convert_data_DB_To_APP_Get_INTEGER(Ds.Tables(0).Rows(0).Item("pr_sys_broj"))
                retval.Broj = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("pr_broj"))
                retval.Status = mod_convert_data_DB_To_APP_Get_BOOLEAN(Ds.Tables(0).Rows(0).Item("pr_status"))

                ' A new supplier object is built from the joined do_ columns. Only its ID comes
                ' from the receipt's own pr_dobavljac_id_fk.
                retval.Dobavljac = New cls_osn_DOBAVLJAC_Item
                retval.Dobavljac.ID = mod_convert_data_DB_To_APP_Get_INTEGER(Ds.Tables(0).Rows(0).Item("pr_dobavljac_id_fk"))
                retval.Dobavljac.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("do_name"))
                retval.Dobavljac.Adresa = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("do_adresa"))
                retval.Dobavljac.Mjesto = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("do_mjesto"))
                retval.Dobavljac.MB = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("do_maticni_broj"))
                retval.Dobavljac.OIB = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("do_oib"))
                retval.Dobavljac.Tel = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("do_tel"))
                retval.Dobavljac.Fax = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("do_fax"))
                retval.Dobavljac.ZiroRacun = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("do_ziro_racun"))
                retval.Dobavljac.KontaktOsoba = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("do_kontakt_osoba"))
                retval.Dobavljac.KontaktOsoba_Mob = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("do_kontakt_osoba_mob"))
                retval.Dobavljac.Zabiljeska = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("do_biljeska"))

                retval.Time = mod_convert_data_DB_To_APP_Get_DATE(Ds.Tables(0).Rows(0).Item("pr_datum"))
                retval.Time_Knjizenja = mod_convert_data_DB_To_APP_Get_DATE(Ds.Tables(0).Rows(0).Item("pr_datum_knjizenja"))
                retval.Time_Dospijece = mod_convert_data_DB_To_APP_Get_DATE(Ds.Tables(0).Rows(0).Item("pr_datum_dospijeca"))

                ' Header amounts are read as stored. The Offset values further down compare them
                ' with the sum of the items.
                retval.Iznos_Netto = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("pr_osnovica"))
                retval.Iznos_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("pr_pdv"))
                retval.Iznos_Total = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("pr_ukupno"))

                retval.Iznos_Zaduzenje_Netto = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("pr_zaduzenje_vpc"))
                retval.Iznos_Zaduzenje_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("pr_zaduzenje_pdv"))
                retval.Iznos_Zaduzenje_Total = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("pr_zaduzenje_mpc"))
                retval.Iznos_Zaduzenje_PovNaknada = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("pr_zaduzenje_pov_naknada"))

                retval.Marza_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("pr_ukupno_marza"))

                ' The ZPC fields come from the pcz_ columns in the header row, through
                ' pr_pcz_id_fk. A receipt with no linked price change leaves these as whatever the
                ' conversions return for NULL.
                retval.ZPC_ID = mod_convert_data_DB_To_APP_Get_INTEGER(Ds.Tables(0).Rows(0).Item("pr_pcz_id_fk"))
                retval.ZPC_Broj = mod_convert_data_DB_To_APP_Get_INTEGER(Ds.Tables(0).Rows(0).Item("pcz_broj"))
                retval.ZPC_Nadnevak = mod_convert_data_DB_To_APP_Get_DATE(Ds.Tables(0).Rows(0).Item("pcz_nadnevak"))

                retval.Napomena = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("pr_napomena"))

                retval.Proknjizeno = mod_convert_data_DB_To_APP_Get_BOOLEAN(Ds.Tables(0).Rows(0).Item("pr_proknjizeno"))

                retval.StornoSign = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("pr_storno_sign"))
                retval.Storno_ID = mod_convert_data_DB_To_APP_Get_INTEGER(Ds.Tables(0).Rows(0).Item("pr_storno_id_fk"))
                retval.Storno_pr_sys_broj = mod_convert_data_DB_To_APP_Get_INTEGER(Ds.Tables(0).Rows(0).Item("pr_sys_broj_storno"))
                retval.Storno_pr_broj = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("pr_broj_storno"))
            Else
                ' Blank receipt: ID -1 marks it as not yet saved, and RedniBrojUSistemu takes the
                ' @RetVal value read above, which is itself -1 when the output was null.
                retval.ID = -1
                retval.RedniBrojUSistemu = Count
                retval.Broj = ""
                retval.Status = False

                retval.Dobavljac = New cls_osn_DOBAVLJAC_Item
                retval.Dobavljac.ID = -1
                retval.Dobavljac.Naziv = ""
                retval.Dobavljac.Adresa = ""
                retval.Dobavljac.Mjesto = ""
                retval.Dobavljac.MB = ""
                retval.Dobavljac.OIB = ""
                retval.Dobavljac.Tel = ""
                retval.Dobavljac.Fax = ""
                retval.Dobavljac.ZiroRacun = ""
                retval.Dobavljac.KontaktOsoba = ""
                retval.Dobavljac.KontaktOsoba_Mob = ""
                retval.Dobavljac.Zabiljeska = ""

                ' New DateTime is DateTime.MinValue, midnight on 1 January of year 1, and serves
                ' as the empty date in all three date fields.
                retval.Time = New DateTime
                retval.Time_Knjizenja = New DateTime
                retval.Time_Dospijece = New DateTime

                retval.Iznos_Netto = 0
                retval.Iznos_PDV = 0
                retval.Iznos_Total = 0

                retval.Iznos_Zaduzenje_Netto = 0
                retval.Iznos_Zaduzenje_PDV = 0
                retval.Iznos_Zaduzenje_Total = 0
                retval.Iznos_Zaduzenje_PovNaknada = 0

                ' ZPC_ID and ZPC_Broj use -1 for "none", as ID and Storno_ID do, while the amount
                ' fields use 0.
                retval.ZPC_ID = -1
                retval.ZPC_Broj = -1
                retval.ZPC_Nadnevak = New DateTime

                retval.Napomena = ""
                retval.Proknjizeno = False
                retval.StornoSign = ""

                retval.Storno_ID = -1
                retval.Storno_pr_sys_broj = -1
                retval.Storno_pr_broj = ""
            End If

            ' Tables(1) must exist even when the header set is empty. If there is no second result
            ' set, this throws and the error is rethrown.
            retval.ArtikliList_DTable = Ds.Tables(1)

            retval.Iznos_Count_Netto = 0
            retval.Iznos_Count_PDV = 0
            retval.Iznos_Count_Total = 0
            Dim I2 As Integer
            Dim Icount As Integer = Ds.Tables(1).Rows.Count
            ' Sums ps_tot_osnovica, ps_tot_pdv and ps_tot_ukupno over all item rows into the Count
            ' totals, which are reset to 0 just before.
            For I2 = 0 To Icount - 1 Step 1
                retval.Iznos_Count_Netto += mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(1).Rows(I2).Item("ps_tot_osnovica"))
                retval.Iznos_Count_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(1).Rows(I2).Item("ps_tot_pdv"))
                retval.Iznos_Count_Total += mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(1).Rows(I2).Item("ps_tot_ukupno"))
            Next
            ' Offset is the header amount minus the item sum. Example: a header netto of 100.00
            ' with items of 60.00 and 39.50 gives 0.50. For a blank receipt the header side is 0,
            ' so the offset is minus the item sum.
            retval.Iznos_Offset_Netto = retval.Iznos_Netto - retval.Iznos_Count_Netto
            retval.Iznos_Offset_PDV = retval.Iznos_PDV - retval.Iznos_Count_PDV
            retval.Iznos_Offset_Total = retval.Iznos_Total - retval.Iznos_Count_Total

            ' The view is taken from ArtikliList_DTable after that table is set.
            ' DBase_Skladiste_Insert_PRIMKA later builds its item parameter from this view.
            retval.ArtikliList_DView = retval.ArtikliList_DTable.DefaultView

            SQLObj.Dispose()
            Return retval
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Saves a receipt header with its items, passed as a table-valued parameter built from
    ''' ArtikliList_DView. Any RowFilter on that view limits which items are sent.
    ''' </summary>
    Public Function DBase_Skladiste_Insert_PRIMKA(ByVal InObj As cls_sklad_primka) As cls_sklad_primka
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            SQLObj.Command = Nothing
            SQLObj.SQL = "Skladiste_Insert_PRIMKA_ALL"
            SQLObj.InitializeCommand()
            SQLObj.Command.CommandTimeout = 30

            SQLObj.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 12, DBNull.Value)

            ' For a blank receipt this is the @RetVal number from DBase_Skladiste_Get_PRIMKA_INIT.
            ' A -1 there reaches the procedure as -1 unless the integer conversion changes it.
            SQLObj.AddParameter("@pr_sys_broj", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.RedniBrojUSistemu))
            SQLObj.AddParameter("@pr_broj", SqlDbType.NVarChar, 25, mod_convert_data_APP_To_DB_Get_TEXT(InObj.Broj))
            SQLObj.AddParameter("@pr_status", SqlDbType.Bit, 1, InObj.Status)
            SQLObj.AddParameter("@pr_pcz_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.ZPC_ID))
            ' InObj.Dobavljac must not be Nothing, or reading ID throws and the error is rethrown.
            ' Both branches of the init method set it.
            SQLObj.AddParameter("@pr_dobavljac_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.Dobavljac.ID))
            SQLObj.AddParameter("@pr_datum", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.Time))
            SQLObj.AddParameter("@pr_datum_knjizenja", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.Time_Knjizenja))
            SQLObj.AddParameter("@pr_datum_dospijeca", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.Time_Dospijece))
            SQLObj.AddParameter("@pr_ukupno_marza", SqlDbType.Decimal, 12, InObj.Marza_Ukupno)

            ' Header totals are sent as held on the object. The Offset values computed at init
            ' time are not sent.
            SQLObj.AddParameter("@pr_osnovica", SqlDbType.Decimal, 12, InObj.Iznos_Netto)
            SQLObj.AddParameter("@pr_PDV", SqlDbType.Decimal, 12, InObj.Iznos_PDV)
            SQLObj.AddParameter("@pr_ukupno", SqlDbType.Decimal, 12, InObj.Iznos_Total)

            SQLObj.AddParameter("@pr_napomena", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(InObj.Napomena))
            SQLObj.AddParameter("@pr_storno_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.Storno_ID))
            SQLObj.AddParameter("@pr_storno_sign", SqlDbType.NVarChar, 25, mod_convert_data_APP_To_DB_Get_TEXT(InObj.StornoSign))
            SQLObj.AddParameter("@pr_proknjizeno", SqlDbType.Bit, 25, InObj.Proknjizeno)

            ' The four Zaduzenje amounts go to the pr_zaduzenje_ parameters, mirroring the four
            ' columns that the init method reads back.
            SQLObj.AddParameter("@pr_zaduzenje_vpc", SqlDbType.Decimal, 12, InObj.Iznos_Zaduzenje_Netto)
            SQLObj.AddParameter("@pr_zaduzenje_pdv", SqlDbType.Decimal, 12, InObj.Iznos_Zaduzenje_PDV)
            SQLObj.AddParameter("@pr_zaduzenje_mpc", SqlDbType.Decimal, 12, InObj.Iznos_Zaduzenje_Total)
            SQLObj.AddParameter("@pr_zaduzenje_pov_naknada", SqlDbType.Decimal, 12, InObj.Iznos_Zaduzenje_PovNaknada)
            SQLObj.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_Pub_Get_DataTable_For_DB_PRIMKA(InObj.ArtikliList_DView))
            ' ID is first set from the scalar result and then replaced. It ends up as @RetVal_ID,
            ' or -1 when that output is null.
            InObj.ID = SQLObj.ExecuteScalar

            If SQLObj.Command.Parameters("@RetVal_ID").Value IsNot DBNull.Value Then InObj.ID = SQLObj.Command.Parameters("@RetVal_ID").Value Else InObj.ID = -1
            SQLObj.Dispose()

            Return InObj
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_Skladiste_Get_INVENTURA_INIT() As cls_sklad_inventura
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim retval As New cls_sklad_inventura
            Dim Ds As New DataSet
            SQLObj.Command = Nothing
            SQLObj.SQL = "Skladiste_Get_INIT_INVENTURA"
            SQLObj.InitializeCommand()
            ' No CommandTimeout is set here, unlike the receipt and price-change inits, so the
            ' command keeps whatever timeout it was created with.
            SQLObj.AddParameter_Output("@RetVal", SqlDbType.Int, 12, DBNull.Value)
            SQLObj.FillDataSet(Ds, "inventura_info")
            Dim Sys_broj As Integer
            ' A null @RetVal becomes -1. That value is the Broj of a new inventory when no header
            ' row comes back.
            If SQLObj.Command.Parameters("@RetVal").Value IsNot DBNull.Value Then Sys_broj = SQLObj.Command.Parameters("@RetVal").Value Else Sys_broj = -1

            If Ds.Tables(0).Rows.Count <> 0 Then
                ' iz_broj is read with the integer conversion here, while the issue-note init
                ' reads its iz_broj with the text conversion.
                retval.ID = mod_convert_data_DB_To_APP_Get_INTEGER(Ds.Tables(0).Rows(0).Item("iz_id_pk"))
                retval.Broj = mod_convert_data_DB_To_APP_Get_INTEGER(Ds.Tables(0).Rows(0).Item("iz_broj"))
                retval.Nadnevak = mod_convert_data_DB_To_APP_Get_DATE(Ds.Tables(0).Rows(0).Item("iz_datetime"))
                retval.Napomena = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("iz_napomena"))

                ' The Count_Razlika_ fields map to the iz_ columns without zat, and the
                ' Count_Zateceno_ fields map to the iz_zat_ columns.
                ' DBase_Skladiste_Insert_INVENTURA writes them back in the same pairing.
                retval.Count_Razlika_Nabava_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("iz_tot_pros_nab_vpc"))
                retval.Count_Razlika_Zaduzenje_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("iz_vpc"))
                retval.Count_Razlika_Zaduzenje_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("iz_pdv"))
                retval.Count_Razlika_Zaduzenje_UKUPNO = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("iz_mpc"))
                retval.Count_Razlika_Count_POVRATNA_NAKNADA = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("iz_tot_pov_naknada"))

                retval.Count_Zateceno_Nabava_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("iz_zat_tot_pros_nab_vpc"))
                retval.Count_Zateceno_Zaduzenje_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("iz_zat_vpc"))
                retval.Count_Zateceno_Zaduzenje_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("iz_zat_pdv"))
                retval.Count_Zateceno_Zaduzenje_UKUPNO = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("iz_zat_mpc"))
                retval.Count_Zateceno_POVRATNA_NAKNADA = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("iz_zat_pov_naknada"))
            Else
                retval.ID = -1
                retval.Broj = Sys_broj
                retval.Nadnevak = New DateTime
                retval.Napomena = ""

                retval.Count_Razlika_Nabava_OSNOVICA = 0
                retval.Count_Razlika_Zaduzenje_OSNOVICA = 0
                retval.Count_Razlika_Zaduzenje_PDV = 0
                retval.Count_Razlika_Zaduzenje_UKUPNO = 0
                retval.Count_Razlika_Count_POVRATNA_NAKNADA = 0

                retval.Count_Zateceno_Nabava_OSNOVICA = 0
                retval.Count_Zateceno_POVRATNA_NAKNADA = 0
                retval.Count_Zateceno_Zaduzenje_OSNOVICA = 0
                retval.Count_Zateceno_Zaduzenje_PDV = 0
                retval.Count_Zateceno_Zaduzenje_UKUPNO = 0
            End If

            ' Tables(1) is read in both branches, so the procedure must return an item result set
            ' even for a new inventory.
            retval.Result_DTable = Ds.Tables(1)
            retval.Result_DView = retval.Result_DTable.DefaultView

            ' Recalculate_ALL runs last, after the header values and Result_DView are assigned.
            retval.Recalculate_ALL()

            SQLObj.Dispose()
            Return retval
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Saves an inventory header with its items in one procedure call. The object passed in is
    ''' returned with ID and Broj set from the two outputs.
    ''' </summary>
    Public Function DBase_Skladiste_Insert_INVENTURA(ByVal InObj As cls_sklad_inventura) As cls_sklad_inventura
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            SQLObj.Command = Nothing
            SQLObj.SQL = "Skladiste_Insert_INVENTURA_ALL"
            SQLObj.InitializeCommand()

            SQLObj.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 12, DBNull.Value)
            SQLObj.AddParameter_Output("@RetVal_BROJ", SqlDbType.Int, 12, DBNull.Value)

            ' No @iz_broj is sent. The number is known only after the call, through @RetVal_BROJ,
            ' and replaces whatever InObj.Broj held before.
            SQLObj.AddParameter("@iz_datetime", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.Nadnevak))
            SQLObj.AddParameter("@iz_napomena", SqlDbType.NVarChar, 100, mod_convert_data_APP_To_DB_Get_TEXT(InObj.Napomena))

            SQLObj.AddParameter("@iz_tot_pros_nab_vpc", SqlDbType.Decimal, 12, InObj.Count_Razlika_Nabava_OSNOVICA)
            SQLObj.AddParameter("@iz_vpc", SqlDbType.Decimal, 12, InObj.Count_Razlika_Zaduzenje_OSNOVICA)
            SQLObj.AddParameter("@iz_pdv", SqlDbType.Decimal, 12, InObj.Count_Razlika_Zaduzenje_PDV)
            SQLObj.AddParameter("@iz_mpc", SqlDbType.Decimal, 12, InObj.Count_Razlika_Zaduzenje_UKUPNO)
            SQLObj.AddParameter("@iz_proknjizeno", SqlDbType.Decimal, 12, InObj.Proknjizeno)
            SQLObj.AddParameter("@iz_tot_pov_naknada", SqlDbType.Decimal, 12, InObj.Count_Razlika_Count_POVRATNA_NAKNADA)
            ' The zat_ totals go next to the difference totals, so the header stores both sets
            ' that the init method reads.
            SQLObj.AddParameter("@iz_zat_tot_pros_nab_vpc", SqlDbType.Decimal, 12, InObj.Count_Zateceno_Nabava_OSNOVICA)
            SQLObj.AddParameter("@iz_zat_vpc", SqlDbType.Decimal, 12, InObj.Count_Zateceno_Zaduzenje_OSNOVICA)
            SQLObj.AddParameter("@iz_zat_pdv", SqlDbType.Decimal, 12, InObj.Count_Zateceno_Zaduzenje_PDV)
            SQLObj.AddParameter("@iz_zat_mpc", SqlDbType.Decimal, 12, InObj.Count_Zateceno_Zaduzenje_UKUPNO)
            SQLObj.AddParameter("@iz_zat_pov_naknada", SqlDbType.Decimal, 12, InObj.Count_Zateceno_POVRATNA_NAKNADA)

            ' Item rows come from Result_DView, the view that DBase_Skladiste_Get_INVENTURA_INIT
            ' set on the object.
            SQLObj.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_Pub_Get_DataTable_For_DB_INVENTURA(InObj.Result_DView))
            SQLObj.ExecuteScalar()
            ' Both the id and the number come back from the procedure. Either one is -1 when its
            ' output is null.
            If SQLObj.Command.Parameters("@RetVal_ID").Value IsNot DBNull.Value Then InObj.ID = SQLObj.Command.Parameters("@RetVal_ID").Value Else InObj.ID = -1
            If SQLObj.Command.Parameters("@RetVal_BROJ").Value IsNot DBNull.Value Then InObj.Broj = SQLObj.Command.Parameters("@RetVal_BROJ").Value Else InObj.Broj = -1

            SQLObj.Dispose()

            Return InObj
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_Skladiste_Get_IZDATNICA_INIT() As cls_sklad_izdatnica
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim retval As New cls_sklad_izdatnica
            Dim Ds As New DataSet
            SQLObj.Command = Nothing
            SQLObj.SQL = "Skladiste_Get_INIT_IZDATNICA"
            SQLObj.InitializeCommand()
            SQLObj.AddParameter_Output("@RetVal", SqlDbType.Int, 12, DBNull.Value)
            SQLObj.FillDataSet(Ds, "izdatnica_info")
            Dim Sys_broj As Integer
            ' A null @RetVal becomes -1. That value is the Broj of a new issue note when no header
            ' row comes back.
            If SQLObj.Command.Parameters("@RetVal").Value IsNot DBNull.Value Then Sys_broj = SQLObj.Command.Parameters("@RetVal").Value Else Sys_broj = -1

            If Ds.Tables(0).Rows.Count <> 0 Then
                retval.ID = mod_convert_data_DB_To_APP_Get_INTEGER(Ds.Tables(0).Rows(0).Item("iz_id_pk"))
                retval.Broj = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("iz_broj"))
                retval.Time = mod_convert_data_DB_To_APP_Get_DATE(Ds.Tables(0).Rows(0).Item("iz_datum"))
                retval.MjestoOtpremeID = mod_convert_data_DB_To_APP_Get_INTEGER(Ds.Tables(0).Rows(0).Item("iz_mo_id_fk"))
                ' mo_oznaka is read as the place name, so the header result must include that
                ' joined column even though the note stores only iz_mo_id_fk.
                retval.MjestoOtpremeName = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("mo_oznaka"))
                retval.Opis = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("iz_opis"))
                retval.Napomena = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("iz_napomena"))
                retval.Proknjizeno = mod_convert_data_DB_To_APP_Get_BOOLEAN(Ds.Tables(0).Rows(0).Item("iz_proknjizeno"))
                retval.Count_Zaduzenje_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("iz_vpc"))
                retval.Count_Zaduzenje_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("iz_pdv"))
                retval.Count_Zaduzenje_UKUPNO = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("iz_mpc"))
                retval.Count_POVRATNA_NAKNADA = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("iz_tot_pov_naknada"))
            Else
                retval.ID = -1
                retval.Broj = Sys_broj
                retval.Time = New DateTime
                ' -1 stands for "no place selected", in the same way ID uses -1.
                ' DBase_Skladiste_Insert_IZDATNICA sends it through the integer conversion as it
                ' is.
                retval.MjestoOtpremeID = -1
                retval.MjestoOtpremeName = ""
                retval.Opis = ""
                retval.Napomena = ""
                retval.Proknjizeno = False
                retval.Count_Zaduzenje_OSNOVICA = 0
                retval.Count_Zaduzenje_PDV = 0
                retval.Count_Zaduzenje_UKUPNO = 0
                retval.Count_POVRATNA_NAKNADA = 0
            End If

            retval.Result_DTable = Ds.Tables(1)
            retval.Result_DView = retval.Result_DTable.DefaultView

            ' Recalculate_ALL runs after Result_DView is assigned.
            retval.Recalculate_ALL()
            SQLObj.Dispose()
            Return retval
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_Skladiste_Insert_IZDATNICA(ByVal InObj As cls_sklad_izdatnica) As cls_sklad_izdatnica
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            SQLObj.Command = Nothing
            SQLObj.SQL = "Skladiste_Insert_IZDATNICA_ALL"
            SQLObj.InitializeCommand()

            SQLObj.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 12, DBNull.Value)
            SQLObj.AddParameter("@iz_broj", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.Broj))
            SQLObj.AddParameter("@iz_datum", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.Time))
            SQLObj.AddParameter("@iz_mo_id_fk", SqlDbType.Int, 20, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.MjestoOtpremeID))
            SQLObj.AddParameter("@iz_opis", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(InObj.Opis))
            SQLObj.AddParameter("@iz_napomena", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(InObj.Napomena))
            SQLObj.AddParameter("@iz_proknjizeno", SqlDbType.Bit, 1, InObj.Proknjizeno)
            ' Count_Nabava_OSNOVICA is not assigned by DBase_Skladiste_Get_IZDATNICA_INIT. The
            ' value sent is whatever the object holds by the time this method is called.
            SQLObj.AddParameter("@iz_tot_pros_nab_vpc", SqlDbType.Decimal, 12, InObj.Count_Nabava_OSNOVICA)
            SQLObj.AddParameter("@iz_vpc", SqlDbType.Decimal, 12, InObj.Count_Zaduzenje_OSNOVICA)
            SQLObj.AddParameter("@iz_pdv", SqlDbType.Decimal, 12, InObj.Count_Zaduzenje_PDV)
            SQLObj.AddParameter("@iz_mpc", SqlDbType.Decimal, 12, InObj.Count_Zaduzenje_UKUPNO)
            SQLObj.AddParameter("@iz_tot_pov_naknada", SqlDbType.Decimal, 12, InObj.Count_POVRATNA_NAKNADA)
            SQLObj.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_Pub_Get_DataTable_For_DB_IZDATNICA(InObj.Result_DView))
            SQLObj.ExecuteScalar()
            ' Only @RetVal_ID is read. InObj.Broj keeps the value it was sent with, unlike the
            ' inventory and price-change inserts, which replace it.
            If SQLObj.Command.Parameters("@RetVal_ID").Value IsNot DBNull.Value Then InObj.ID = SQLObj.Command.Parameters("@RetVal_ID").Value Else InObj.ID = -1

            SQLObj.Dispose()

            Return InObj
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Passes both dates to Skladiste_Get_STANJE_SKLADISTA_KOLICINE and hands the filled DataSet to
    ''' the report object's constructor. No result set is read here.
    ''' </summary>
    Public Function DBase_Skladiste_Get_STANJE_SKLADISTA_NA_DAN(ByVal DateStart As DateTime, ByVal DateEnd As DateTime) As cls_sklad_REPORT_Stanje_Osnovno

        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim Ds As New DataSet
            SQLObj.Command = Nothing
            SQLObj.SQL = "Skladiste_Get_STANJE_SKLADISTA_KOLICINE"
            SQLObj.InitializeCommand()
            SQLObj.Command.CommandTimeout = 30
            ' Both dates are sent as given. This differs from the article info and article card
            ' methods, which fix @dateStart.
            SQLObj.AddParameter("@dateStart", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            SQLObj.AddParameter("@dateEnd", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
            SQLObj.FillDataSet(Ds, "res_list")
            ' The report object receives the whole DataSet and both dates; reading the result sets
            ' happens in its constructor.
            Dim RetVal As New cls_sklad_REPORT_Stanje_Osnovno(Ds, DateStart, DateEnd)
            SQLObj.Dispose()
            Return RetVal
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Builds the per-article stock report. Table 0 holds the article with its VAT and group names,
    ''' table 1 is stored as RetVal_PrimkeStavke_DTable, and nine output parameters carry quantities
    ''' and purchase values.
    ''' </summary>
    Public Function DBase_Skladiste_Get_ARTIKAL_INFO(ByVal DateStart As DateTime, ByVal DateEnd As DateTime, ByVal Artikal_ID As Integer) As cls_sklad_REPORT_Artikal_Info
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim Ds As New DataSet
            SQLObj.Command = Nothing
            SQLObj.SQL = "Skladiste_Get_ARTIKAL_INFO"
            SQLObj.InitializeCommand()
            SQLObj.Command.CommandTimeout = 30

            ' Nine outputs are declared before the inputs: five quantities, for opening stock,
            ' receipts, issue notes, inventories and bills, and four purchase values. Bills have a
            ' quantity output only.
            SQLObj.AddParameter_Output("@RetVal_pocstanje_kolicina", SqlDbType.Decimal, 12, DBNull.Value)
            SQLObj.AddParameter_Output("@RetVal_pocstanje_jedinicna_nabava_vpc", SqlDbType.Decimal, 12, DBNull.Value)

            SQLObj.AddParameter_Output("@RetVal_primke_kolicina", SqlDbType.Decimal, 12, DBNull.Value)
            SQLObj.AddParameter_Output("@RetVal_primke_uk_nabava_vpc", SqlDbType.Decimal, 12, DBNull.Value)

            SQLObj.AddParameter_Output("@RetVal_izdatnice_kolicina", SqlDbType.Decimal, 12, DBNull.Value)
            SQLObj.AddParameter_Output("@RetVal_izdatnice_uk_nabava_vpc", SqlDbType.Decimal, 12, DBNull.Value)

            SQLObj.AddParameter_Output("@RetVal_inventure_kolicina", SqlDbType.Decimal, 12, DBNull.Value)
            SQLObj.AddParameter_Output("@RetVal_inventure_uk_nabava_vpc", SqlDbType.Decimal, 12, DBNull.Value)

            SQLObj.AddParameter_Output("@RetVal_racuni_kolicina", SqlDbType.Decimal, 12, DBNull.Value)

            ' The article key is sent unchanged as @ar_id_pk, without the integer conversion.
            SQLObj.AddParameter("@ar_id_pk", SqlDbType.Int, 12, Artikal_ID)
            ' @dateStart is always 2000-01-01, so the procedure's totals run from then up to
            ' DateEnd, whatever DateStart is. DateStart reaches only the result object.
            SQLObj.AddParameter("@dateStart", SqlDbType.DateTime, 12, New DateTime(2000, 1, 1))
            SQLObj.AddParameter("@dateEnd", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
            SQLObj.FillDataSet(Ds, "res_list")

            Dim RetVal As New cls_sklad_REPORT_Artikal_Info

            RetVal.res_Artikal_Obj = New cls_osn_ARTIKAL_Item

            ' When the first result set is empty, res_Artikal_Obj stays a freshly created object
            ' with none of these fields set.
            If Ds.Tables(0).Rows.Count <> 0 Then

                RetVal.res_Artikal_Obj.id = mod_convert_data_DB_To_APP_Get_INTEGER(Ds.Tables(0).Rows(0).Item("ar_id_pk"))
                RetVal.res_Artikal_Obj.sifra = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("ar_sifra"))
                RetVal.res_Artikal_Obj.barcode = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("ar_barcode"))
                RetVal.res_Artikal_Obj.naziv = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("ar_naziv"))
                RetVal.res_Artikal_Obj.jmj = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("ar_jmj"))
                RetVal.res_Artikal_Obj.pdv_id = mod_convert_data_DB_To_APP_Get_INTEGER(Ds.Tables(0).Rows(0).Item("ar_pdv_fk"))
                RetVal.res_Artikal_Obj.pdv_naziv = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("gpdv_name"))
                ' The VAT percent and the prices are read with the Double conversion, the keys
                ' with the integer conversion and ar_is_active with the Boolean conversion.
                RetVal.res_Artikal_Obj.pdv_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("gpdv_postotak"))
                RetVal.res_Artikal_Obj.cijena_vpc = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("ar_cijena_vpc"))
                RetVal.res_Artikal_Obj.cijena_mpc_1 = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("ar_cijena_mpc_1"))
                RetVal.res_Artikal_Obj.cijena_mpc_2 = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("ar_cijena_mpc_2"))
                RetVal.res_Artikal_Obj.cijena_mpc_3 = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("ar_cijena_mpc_3"))
                RetVal.res_Artikal_Obj.grupa_id = mod_convert_data_DB_To_APP_Get_INTEGER(Ds.Tables(0).Rows(0).Item("ar_grupa_fk"))
                RetVal.res_Artikal_Obj.grupa_naziv = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("ga_name"))
                RetVal.res_Artikal_Obj.povratna_naknada = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("ar_povratna_naknada"))
                RetVal.res_Artikal_Obj.opis = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("ar_description"))
                RetVal.res_Artikal_Obj.active = mod_convert_data_DB_To_APP_Get_BOOLEAN(Ds.Tables(0).Rows(0).Item("ar_is_active"))
            End If

            RetVal.res_Date_Start = DateStart
            RetVal.res_Date_End = DateEnd

            ' Tables(1) is required. With only one result set the index throws, and the whole call
            ' fails through the Catch.
            RetVal.RetVal_PrimkeStavke_DTable = Ds.Tables(1)

            ' Any output left null counts as 0. An article with no opening stock, receipts, issue
            ' notes, inventories or bills therefore gets zero figures instead of an error.
            If SQLObj.Command.Parameters("@RetVal_pocstanje_kolicina").Value IsNot DBNull.Value Then RetVal.RetVal_pocstanje_kolicina = SQLObj.Command.Parameters("@RetVal_pocstanje_kolicina").Value Else RetVal.RetVal_pocstanje_kolicina = 0
            If SQLObj.Command.Parameters("@RetVal_pocstanje_jedinicna_nabava_vpc").Value IsNot DBNull.Value Then RetVal.RetVal_pocstanje_jedinicna_nabava_vpc = SQLObj.Command.Parameters("@RetVal_pocstanje_jedinicna_nabava_vpc").Value Else RetVal.RetVal_pocstanje_jedinicna_nabava_vpc = 0

            If SQLObj.Command.Parameters("@RetVal_primke_kolicina").Value IsNot DBNull.Value Then RetVal.RetVal_primke_kolicina = SQLObj.Command.Parameters("@RetVal_primke_kolicina").Value Else RetVal.RetVal_primke_kolicina = 0
            If SQLObj.Command.Parameters("@RetVal_primke_uk_nabava_vpc").Value IsNot DBNull.Value Then RetVal.RetVal_primke_uk_nabava_vpc = SQLObj.Command.Parameters("@RetVal_primke_uk_nabava_vpc").Value Else RetVal.RetVal_primke_uk_nabava_vpc = 0

            If SQLObj.Command.Parameters("@RetVal_izdatnice_kolicina").Value IsNot DBNull.Value Then RetVal.RetVal_izdatnice_kolicina = SQLObj.Command.Parameters("@RetVal_izdatnice_kolicina").Value Else RetVal.RetVal_izdatnice_kolicina = 0
            If SQLObj.Command.Parameters("@RetVal_izdatnice_uk_nabava_vpc").Value IsNot DBNull.Value Then RetVal.RetVal_izdatnice_uk_nabava_vpc = SQLObj.Command.Parameters("@RetVal_izdatnice_uk_nabava_vpc").Value Else RetVal.RetVal_izdatnice_uk_nabava_vpc = 0

            If SQLObj.Command.Parameters("@RetVal_inventure_kolicina").Value IsNot DBNull.Value Then RetVal.RetVal_inventure_kolicina = SQLObj.Command.Parameters("@RetVal_inventure_kolicina").Value Else RetVal.RetVal_inventure_kolicina = 0
            If SQLObj.Command.Parameters("@RetVal_inventure_uk_nabava_vpc").Value IsNot DBNull.Value Then RetVal.RetVal_inventure_uk_nabava_vpc = SQLObj.Command.Parameters("@RetVal_inventure_uk_nabava_vpc").Value Else RetVal.RetVal_inventure_uk_nabava_vpc = 0

            If SQLObj.Command.Parameters("@RetVal_racuni_kolicina").Value IsNot DBNull.Value Then RetVal.RetVal_racuni_kolicina = SQLObj.Command.Parameters("@RetVal_racuni_kolicina").Value Else RetVal.RetVal_racuni_kolicina = 0

            ' Recalculate_RESULT runs only after all nine outputs and the header fields have been
            ' copied in.
            RetVal.Recalculate_RESULT()

            SQLObj.Dispose()

            Return RetVal
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Price-change counterpart of the other inits. The header comes from Tables(0) with the linked
    ''' receipt's number and system number joined in; a new document falls back to defaults, then
    ''' Tables(1) is wrapped and recalculated.
    ''' </summary>
    Public Function DBase_Skladiste_Get_ZPC_INIT() As cls_sklad_ZPC_Item
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim retval As New cls_sklad_ZPC_Item
            Dim Ds As New DataSet
            SQLObj.Command = Nothing
            SQLObj.SQL = "Skladiste_Get_INIT_PROMJENA_CIJENE"
            SQLObj.InitializeCommand()
            SQLObj.Command.CommandTimeout = 30
            SQLObj.AddParameter_Output("@RetVal", SqlDbType.Int, 12, DBNull.Value)
            SQLObj.FillDataSet(Ds, "zpc_info")
            Dim Count As Integer
            If SQLObj.Command.Parameters("@RetVal").Value IsNot DBNull.Value Then Count = SQLObj.Command.Parameters("@RetVal").Value Else Count = -1

            If Ds.Tables(0).Rows.Count <> 0 Then
                retval.ID = mod_convert_data_DB_To_APP_Get_INTEGER(Ds.Tables(0).Rows(0).Item("pcz_id_pk"))
                retval.Broj = mod_convert_data_DB_To_APP_Get_INTEGER(Ds.Tables(0).Rows(0).Item("pcz_broj"))
                retval.NadnevakVrijeme = mod_convert_data_DB_To_APP_Get_DATE(Ds.Tables(0).Rows(0).Item("pcz_nadnevak"))

                ' Dokument_ID comes from pcz_pr_id_fk, and the receipt's pr_broj and pr_sys_broj
                ' arrive as joined columns in the same row.
                retval.Dokument_ID = mod_convert_data_DB_To_APP_Get_INTEGER(Ds.Tables(0).Rows(0).Item("pcz_pr_id_fk"))
                retval.Dokument_Broj = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("pr_broj"))
                retval.Dokument_SysBroj = mod_convert_data_DB_To_APP_Get_INTEGER(Ds.Tables(0).Rows(0).Item("pr_sys_broj"))
                retval.Opis = mod_convert_data_DB_To_APP_Get_TEXT(Ds.Tables(0).Rows(0).Item("pcz_description"))
                retval.Proknjizeno = mod_convert_data_DB_To_APP_Get_BOOLEAN(Ds.Tables(0).Rows(0).Item("pcz_proknjizeno"))

                retval.Count_Zaduzenje_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("pcz_zaduzenje_vpc"))
                retval.Count_Zaduzenje_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("pcz_zaduzenje_pdv"))
                retval.Count_Zaduzenje_UKUPNO = mod_convert_data_DB_To_APP_Get_DOUBLE(Ds.Tables(0).Rows(0).Item("pcz_zaduzenje_mpc"))
            Else
                retval.ID = -1
                ' A new price change gets Broj from @RetVal (-1 when null), the current time,
                ' Dokument_Broj "0", and -1 for both document ids.
                retval.Broj = Count
                ' Now() is the local time at the moment of the call. It is kept on the object and
                ' later sent as @pcz_nadnevak.
                retval.NadnevakVrijeme = Now()

                retval.Dokument_ID = -1
                retval.Dokument_Broj = "0"
                retval.Dokument_SysBroj = -1
                retval.Opis = ""
                retval.Proknjizeno = False

                retval.Count_Zaduzenje_OSNOVICA = 0
                retval.Count_Zaduzenje_PDV = 0
                retval.Count_Zaduzenje_UKUPNO = 0
            End If

            retval.Result_DTable = Ds.Tables(1)
            retval.Result_DView = retval.Result_DTable.DefaultView

            ' Recalculate_ALL runs after Result_DView is assigned.
            retval.Recalculate_ALL()

            SQLObj.Dispose()
            Return retval
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Saves a price change with its items and returns the object with ID and Broj taken from the
    ''' two outputs.
    ''' </summary>
    Public Function DBase_Skladiste_Insert_ZPC(ByVal InObj As cls_sklad_ZPC_Item) As cls_sklad_ZPC_Item
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            SQLObj.Command = Nothing
            SQLObj.SQL = "Skladiste_Insert_PROMJENA_CIJENE_ALL"
            SQLObj.InitializeCommand()
            SQLObj.Command.CommandTimeout = 30

            SQLObj.AddParameter_Output("@RetVal_ID", SqlDbType.Int, 12, DBNull.Value)
            SQLObj.AddParameter_Output("@RetVal_BROJ", SqlDbType.Int, 12, DBNull.Value)

            ' Broj -1 means no number yet. The parameter is left out, the procedure's default for
            ' @pcz_broj applies, and the number actually used comes back in @RetVal_BROJ. A new
            ' document from the init call with a null @RetVal arrives here with -1.
            If InObj.Broj <> -1 Then SQLObj.AddParameter("@pcz_broj", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.Broj))
            ' A blank document's Dokument_ID of -1 is sent through the integer conversion, not
            ' left out. Only Broj is treated as optional.
            SQLObj.AddParameter("@pcz_pr_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(InObj.Dokument_ID))
            SQLObj.AddParameter("@pcz_nadnevak", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(InObj.NadnevakVrijeme))
            SQLObj.AddParameter("@pcz_description", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(InObj.Opis))
            SQLObj.AddParameter("@pcz_zaduzenje_vpc", SqlDbType.Decimal, 12, InObj.Count_Zaduzenje_OSNOVICA)
            SQLObj.AddParameter("@pcz_zaduzenje_pdv", SqlDbType.Decimal, 12, InObj.Count_Zaduzenje_PDV)
            SQLObj.AddParameter("@pcz_zaduzenje_mpc", SqlDbType.Decimal, 12, InObj.Count_Zaduzenje_UKUPNO)
            SQLObj.AddParameter("@pcz_proknjizeno", SqlDbType.Bit, 1, InObj.Proknjizeno)

            ' The item table is built by mod_get_datatable_DB_PROMJENA_CIJENE in this class, so
            ' its column order is visible and can be checked against the procedure's table type.
            SQLObj.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_get_datatable_DB_PROMJENA_CIJENE(InObj.Result_DView))
            SQLObj.ExecuteScalar()
            If SQLObj.Command.Parameters("@RetVal_ID").Value IsNot DBNull.Value Then InObj.ID = SQLObj.Command.Parameters("@RetVal_ID").Value Else InObj.ID = -1
            If SQLObj.Command.Parameters("@RetVal_BROJ").Value IsNot DBNull.Value Then InObj.Broj = SQLObj.Command.Parameters("@RetVal_BROJ").Value Else InObj.Broj = -1

            SQLObj.Dispose()

            Return InObj
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Builds the table-valued parameter for price-change items. Its column order is the order SQL
    ''' Server maps by, and the Rows.Add values must follow it one for one.
    ''' </summary>
    Public Function mod_get_datatable_DB_PROMJENA_CIJENE(ByVal in_DView As DataView) As DataTable
        Dim RetDt As New DataTable
        ' Keys are typed Int32 and amounts Double. The server converts them to the types of the
        ' procedure's table type when the parameter is sent.
        RetDt.Columns.Add("pcs_id_pk", GetType(System.Int32))
        RetDt.Columns.Add("pcs_pcz_id_fk", GetType(System.Int32))
        RetDt.Columns.Add("pcs_ar_id_fk", GetType(System.Int32))
        RetDt.Columns.Add("pcs_ar_old_price_vpc", GetType(System.Double))
        RetDt.Columns.Add("pcs_ar_old_pdv_id", GetType(System.Int32))
        RetDt.Columns.Add("pcs_ar_old_price_mpc", GetType(System.Double))
        RetDt.Columns.Add("pcs_ar_new_price_vpc", GetType(System.Double))
        RetDt.Columns.Add("pcs_ar_new_pdv_id", GetType(System.Int32))
        RetDt.Columns.Add("pcs_ar_new_price_mpc", GetType(System.Double))
        RetDt.Columns.Add("pcs_ar_kolicina_skladiste", GetType(System.Double))
        RetDt.Columns.Add("pcs_ar_zaduzenje_vpc", GetType(System.Double))
        RetDt.Columns.Add("pcs_ar_zaduzenje_pdv", GetType(System.Double))
        RetDt.Columns.Add("pcs_ar_zaduzenje_mpc", GetType(System.Double))

        ' DataView.Count counts only rows that pass the view's RowFilter and RowStateFilter, so
        ' filtered-out items are not sent. Rows go in the view's sort order.
        Dim Icount As Integer = in_DView.Count
        Dim I As Integer
        For I = 0 To Icount - 1 Step 1
            ' pcs_id_pk and pcs_pcz_id_fk are sent as DBNull, because this method has no keys to
            ' give them. The source view must have the eleven pcs_ columns named here.
            RetDt.Rows.Add(DBNull.Value, _
                           DBNull.Value, _
                           in_DView(I).Item("pcs_ar_id_fk"), _
                           in_DView(I).Item("pcs_ar_old_price_vpc"), _
                           in_DView(I).Item("pcs_ar_old_pdv_id"), _
                           in_DView(I).Item("pcs_ar_old_price_mpc"), _
                           in_DView(I).Item("pcs_ar_new_price_vpc"), _
                           in_DView(I).Item("pcs_ar_new_pdv_id"), _
                           in_DView(I).Item("pcs_ar_new_price_mpc"), _
                           in_DView(I).Item("pcs_ar_kolicina_skladiste"), _
                           in_DView(I).Item("pcs_ar_zaduzenje_vpc"), _
                           in_DView(I).Item("pcs_ar_zaduzenje_pdv"), _
                           in_DView(I).Item("pcs_ar_zaduzenje_mpc"))
        Next
        ' An empty view yields a table with all thirteen columns and no rows, which is still a
        ' valid table-valued parameter.
        Return RetDt
    End Function

    ''' <summary>
    ''' Sets an article's VAT group, VPC and first retail price through
    ''' Osnovno_Update_ARTIKLI_CIJENA. mpc_2 and mpc_3 are not sent, and nothing is returned to the
    ''' caller.
    ''' </summary>
    Public Sub DBase_Update_ARTIKAL_CIJENA(ByVal in_Artikal_ID As Integer, ByVal in_PDV_ID As Integer, ByVal in_VPC As Double, ByVal in_MPC As Double)
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            SQLObj.Command = Nothing
            SQLObj.SQL = "Osnovno_Update_ARTIKLI_CIJENA"
            SQLObj.InitializeCommand()
            SQLObj.Command.CommandTimeout = 30

            SQLObj.AddParameter("@ar_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(in_Artikal_ID))
            SQLObj.AddParameter("@ar_pdv_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(in_PDV_ID))
            ' Both prices go as Double values to Decimal parameters with no rounding in this
            ' method.
            SQLObj.AddParameter("@ar_cijena_vpc", SqlDbType.Decimal, 12, in_VPC)
            SQLObj.AddParameter("@ar_cijena_mpc_1", SqlDbType.Decimal, 12, in_MPC)

            Dim curID As Integer = SQLObj.ExecuteStoredProcedure

            SQLObj.Dispose()
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Writes one opening-stock row for an article. The charge totals come from the article's own
    ''' VPC and MPC prices; the purchase totals come from the given average purchase price. The row
    ''' is always computed from PocKolicina, so a quantity of 0 writes a row with all totals 0.
    ''' </summary>
    Public Sub DBase_Insert_POCETNO_STANJE_FROM_EXCEL(ByVal ArtikalRow As DataRow, ByVal PocKolicina As Double, ByVal ProsNabVPC As Double)
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            SQLObj.Command = Nothing

            'insert
            SQLObj.SQL = "Skladiste_Insert_POCETNO_STANJE"
            SQLObj.InitializeCommand()
            Dim curPdvPost As Double
            ' The article row must carry ar_cijena_MPC, ar_cijena_VPC, ar_povratna_naknada,
            ' ar_pdv_POSTOTAK, ar_id_pk and ar_pdv_fk. DataRow.Item with an absent column name
            ' throws ArgumentException, which reaches the caller through the Catch.
            Dim cijena_MPC As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(ArtikalRow.Item("ar_cijena_MPC"))
            Dim cijena_VPC As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(ArtikalRow.Item("ar_cijena_VPC"))
            Dim pov_naknada As Double
            Dim pov_naknada_total As Double
            Dim RetVal As Integer
            Dim UkupniPDV As Double
            Dim prosj_nabavna_vpc_total As Double
            Dim zaduzenje_mpc As Double
            Dim zaduzenje_pdv As Double
            ' Charge values: the VPC and MPC totals are quantity times unit price, and PDV is
            ' their difference taken before rounding. Each of the three is then rounded to 2
            ' places on its own. Example: VPC 8.00, MPC 10.00 and quantity 3 give 24.00, 30.00 and
            ' 6.00. Because PDV is rounded separately, it can differ by 0.01 from rounded MPC
            ' minus rounded VPC. VPC 1.004 and MPC 1.256 at quantity 1 store 1.00 and 1.26, but
            ' PDV is 0.25.
            Dim zaduzenje_vpc As Double = cijena_VPC * PocKolicina
            zaduzenje_mpc = cijena_MPC * PocKolicina
            zaduzenje_pdv = zaduzenje_mpc - zaduzenje_vpc
            ' Math.Round without a mode uses round-half-to-even, so an exact midpoint goes to the
            ' even last digit rather than away from zero. Keep this in mind before comparing these
            ' values with figures rounded elsewhere.
            zaduzenje_vpc = Math.Round(zaduzenje_vpc, 2)
            zaduzenje_pdv = Math.Round(zaduzenje_pdv, 2)
            zaduzenje_mpc = Math.Round(zaduzenje_mpc, 2)

            pov_naknada = mod_convert_data_DB_To_APP_Get_DOUBLE(ArtikalRow.Item("ar_povratna_naknada"))
            ' The return-fee total is quantity times unit fee and, unlike the charge values, is
            ' not rounded.
            pov_naknada_total = PocKolicina * pov_naknada

            curPdvPost = mod_convert_data_DB_To_APP_Get_DOUBLE(ArtikalRow.Item("ar_pdv_POSTOTAK"))
            ' Purchase side: the total is the average purchase VPC times quantity, and its PDV is
            ' that total times the rate over 100. Example: 5.00 × 3 = 15.00 at 25 % gives 3.75.
            ' Neither value is rounded here.
            prosj_nabavna_vpc_total = ProsNabVPC * PocKolicina
            UkupniPDV = prosj_nabavna_vpc_total * curPdvPost / 100

            SQLObj.AddParameter("@ps_ar_id_fk", SqlDbType.Int, 20, ArtikalRow.Item("ar_id_pk"))
            SQLObj.AddParameter("@ps_pdv_id_fk", SqlDbType.Int, 20, ArtikalRow.Item("ar_pdv_fk"))

            SQLObj.AddParameter("@ps_vpc_nabavna", SqlDbType.Decimal, 20, mod_convert_data_APP_To_DB_Get_INTEGER(ProsNabVPC))
            SQLObj.AddParameter("@ps_nabava_ukupno_pdv", SqlDbType.Decimal, 20, mod_convert_data_APP_To_DB_Get_INTEGER(UkupniPDV))
            SQLObj.AddParameter("@ps_nabava_ukupno_vpc", SqlDbType.Decimal, 20, mod_convert_data_APP_To_DB_Get_INTEGER(prosj_nabavna_vpc_total))

            ' The unit prices are sent straight from the row, not from the Double copies taken
            ' above, so @ps_vpc and @ps_mpc carry the row values.
            SQLObj.AddParameter("@ps_vpc", SqlDbType.Decimal, 20, ArtikalRow.Item("ar_cijena_VPC"))
            SQLObj.AddParameter("@ps_mpc", SqlDbType.Decimal, 20, ArtikalRow.Item("ar_cijena_MPC"))

            SQLObj.AddParameter("@ps_kolicina", SqlDbType.Decimal, 20, PocKolicina)

            SQLObj.AddParameter("@ps_zaduzenje_vpc", SqlDbType.Decimal, 20, zaduzenje_vpc)
            SQLObj.AddParameter("@ps_zaduzenje_pdv", SqlDbType.Decimal, 20, zaduzenje_pdv)
            SQLObj.AddParameter("@ps_zaduzenje_mpc", SqlDbType.Decimal, 20, zaduzenje_mpc)

            ' The unit fee and the unrounded total are both stored. With fee 0.10 and quantity 3
            ' they are 0.10 and about 0.30, as the Double product.
            SQLObj.AddParameter("@ps_pov_naknada", SqlDbType.Decimal, 20, pov_naknada)
            SQLObj.AddParameter("@ps_uk_pov_naknada", SqlDbType.Decimal, 20, pov_naknada_total)

            ' The scalar result is kept in RetVal but not returned, because this is a Sub.
            RetVal = SQLObj.ExecuteScalar

            SQLObj.Dispose()
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Sends all opening-stock rows in one table-valued parameter to
    ''' Skladiste_Update_POCETNO_STANJE_ALL. How each row is matched and updated is decided by the
    ''' procedure.
    ''' </summary>
    Public Sub DBase_Update_POCETNO_STANJE_ALL(ByVal in_DataTable As DataTable)
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            SQLObj.Command = Nothing

            SQLObj.SQL = "Skladiste_Update_POCETNO_STANJE_ALL"
            SQLObj.InitializeCommand()

            ' Rows are taken through DefaultView, so any RowFilter or Sort already set on that
            ' view decides what is sent and in what order.
            SQLObj.AddParameter("@Stavke_DTable", SqlDbType.Structured, 1, mod_Pub_Get_DataTable_For_DB_POCETNO_STANJE(in_DataTable.DefaultView))
            SQLObj.ExecuteScalar()

            SQLObj.Dispose()
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Loads every VAT group and returns the id of the first one, in result order, whose
    ''' gpdv_postotak equals in_postotak. Returns -1 when none does. The comparison is exact Double
    ''' equality: 25 matches a stored 25.00, but 24.999 does not.
    ''' </summary>
    Public Function DBase_Get_PDV_ID_FROM_POSTOTAK(ByVal in_postotak As Double) As Integer
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim RetVal As Integer = -1

            Dim ds As New DataSet
            SQLObj.Command = Nothing
            SQLObj.SQL = "Osnovno_Get_GRUPE_PDV"
            SQLObj.InitializeCommand()
            ' No parameters are sent; the full VAT list is loaded and searched in memory.
            SQLObj.FillDataSet(ds, "list")

            ' An empty list skips the loop and leaves RetVal at -1.
            Dim iCount As Integer = ds.Tables(0).Rows.Count
            Dim i As Integer

            For i = 0 To iCount - 1 Step 1
                If in_postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(ds.Tables(0).Rows(i).Item("gpdv_postotak")) Then
                    RetVal = mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(0).Rows(i).Item("gpdv_id_pk"))
                    Exit For
                End If
            Next

            SQLObj.Dispose()
            Return RetVal
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Scans all article groups for an exact ga_name match and returns the first row's ga_id_pk.
    ''' Repeated names resolve to the earliest row in result order; no match gives -1.
    ''' </summary>
    Public Function DBase_Get_GRUPA_ARTIKALA_ID_FROM_NAME(ByVal in_name As String) As Integer
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim RetVal As Integer = -1

            Dim ds As New DataSet
            SQLObj.Command = Nothing
            SQLObj.SQL = "Osnovno_Get_GRUPE_ARTIKALA"
            SQLObj.InitializeCommand()
            ' The full group list is loaded with no filter, and the match is done in the loop
            ' below.
            SQLObj.FillDataSet(ds, "list")

            Dim iCount As Integer = ds.Tables(0).Rows.Count
            Dim i As Integer

            For i = 0 To iCount - 1 Step 1
                ' Comparison uses VB string equality, which is case-sensitive under the default
                ' Option Compare Binary. "Pića" and "pića" are therefore two different names.
                If in_name = mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(i).Item("ga_name")) Then
                    RetVal = mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(0).Rows(i).Item("ga_id_pk"))
                    Exit For
                End If
            Next

            SQLObj.Dispose()
            Return RetVal
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Reads gt_name and gt_id_pk from the Osnovno_Get_GRUPE_TOUCH_SCREEN_ARTIKLI result. The first
    ''' match wins and no match gives -1.
    ''' </summary>
    Public Function DBase_Get_GRUPA_TOUCH_ID_FROM_NAME(ByVal in_name As String) As Integer
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim RetVal As Integer = -1

            Dim ds As New DataSet
            SQLObj.Command = Nothing
            ' This lookup reads Osnovno_Get_GRUPE_TOUCH_SCREEN_ARTIKLI rather than a plain group
            ' list. Whether a group with no articles can be found depends on which rows that
            ' procedure returns.
            SQLObj.SQL = "Osnovno_Get_GRUPE_TOUCH_SCREEN_ARTIKLI"
            SQLObj.InitializeCommand()
            SQLObj.FillDataSet(ds, "list")

            Dim iCount As Integer = ds.Tables(0).Rows.Count
            Dim i As Integer

            For i = 0 To iCount - 1 Step 1
                If in_name = mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(i).Item("gt_name")) Then
                    RetVal = mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(0).Rows(i).Item("gt_id_pk"))
                    Exit For
                End If
            Next

            SQLObj.Dispose()
            Return RetVal
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' The whole article list is loaded on every call and compared with in_sifra as text. Called
    ''' once per imported row, this means one full read per row. No match gives -1.
    ''' </summary>
    Public Function DBase_Get_ARTIKAL_ID_FROM_SIFRA(ByVal in_sifra As String) As Integer
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim RetVal As Integer = -1

            Dim ds As New DataSet
            SQLObj.Command = Nothing
            SQLObj.SQL = "Osnovno_Get_ARTIKLI"
            SQLObj.InitializeCommand()
            ' No barcode parameter is added, so Osnovno_Get_ARTIKLI runs with its own default for
            ' @ar_barcode, as described in DBase_Get_ARTIKLI_LISTA.
            SQLObj.FillDataSet(ds, "list")

            Dim iCount As Integer = ds.Tables(0).Rows.Count
            Dim i As Integer

            For i = 0 To iCount - 1 Step 1
                ' ar_sifra is compared as text, so "007" and "7" do not match even though the full
                ' insert sends ar_sifra as Int.
                If in_sifra = mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(i).Item("ar_sifra")) Then
                    RetVal = mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(0).Rows(i).Item("ar_id_pk"))
                    Exit For
                End If
            Next

            SQLObj.Dispose()
            Return RetVal
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Matches dj_oib exactly. The first match wins; no match or an empty list gives -1.
    ''' </summary>
    Public Function DBase_Get_DJELATNIK_ID_FROM_OIB(ByVal in_oib As String) As Integer
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim RetVal As Integer = -1

            Dim ds As New DataSet
            SQLObj.Command = Nothing
            SQLObj.SQL = "Osnovno_Get_DJELATNICI "
            SQLObj.InitializeCommand()
            ' The whole DJELATNICI list is loaded for each lookup. An empty in_oib matches the
            ' first row whose converted dj_oib equals that same value.
            SQLObj.FillDataSet(ds, "list")

            Dim iCount As Integer = ds.Tables(0).Rows.Count
            Dim i As Integer

            For i = 0 To iCount - 1 Step 1
                If in_oib = mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(i).Item("dj_oib")) Then
                    RetVal = mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(0).Rows(i).Item("dj_id_pk"))
                    Exit For
                End If
            Next

            SQLObj.Dispose()
            Return RetVal
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Exact match on do_name over the full supplier list; the first match wins and no match gives
    ''' -1.
    ''' </summary>
    Public Function DBase_Get_DOBAVLJAC_ID_FROM_NAME(ByVal in_name As String) As Integer
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim RetVal As Integer = -1

            Dim ds As New DataSet
            SQLObj.Command = Nothing
            SQLObj.SQL = "Osnovno_Get_DOBAVLJACI"
            SQLObj.InitializeCommand()
            ' The full supplier list is loaded for each call. Import code that calls this once per
            ' row reads the list once per row.
            SQLObj.FillDataSet(ds, "list")

            Dim iCount As Integer = ds.Tables(0).Rows.Count
            Dim i As Integer

            For i = 0 To iCount - 1 Step 1
                If in_name = mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(i).Item("do_name")) Then
                    RetVal = mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(i).Item("do_id_pk"))
                    Exit For
                End If
            Next

            SQLObj.Dispose()
            Return RetVal
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Exact match on tv_ime over the full company list; the first match wins and no match gives
    ''' -1.
    ''' </summary>
    Public Function DBase_Get_TVRTKA_ID_FROM_NAME(ByVal in_name As String) As Integer
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim RetVal As Integer = -1

            Dim ds As New DataSet
            SQLObj.Command = Nothing
            SQLObj.SQL = "Osnovno_Get_TVRTKE"
            SQLObj.InitializeCommand()
            ' The full company list is loaded for each call. DBase_Insert_NARUCITELJI receives the
            ' resulting key, or -1, through na_tvrtka_fk.
            SQLObj.FillDataSet(ds, "list")

            Dim iCount As Integer = ds.Tables(0).Rows.Count
            Dim i As Integer

            For i = 0 To iCount - 1 Step 1
                If in_name = mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(i).Item("tv_ime")) Then
                    RetVal = mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(i).Item("tv_id_pk"))
                    Exit For
                End If
            Next

            SQLObj.Dispose()
            Return RetVal
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Fills a cls_sklad_kartica_artikla from Skladiste_Get_KARTICA_ARTIKLA for one article. All
    ''' reading of the result sets happens in that constructor.
    ''' </summary>
    Public Function DBase_Get_KARTICA_ARTIKLA(ByVal DateStart As DateTime, ByVal DateEnd As DateTime, ByVal Artikal_ID As Integer) As cls_sklad_kartica_artikla
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim Ds As New DataSet
            SQLObj.Command = Nothing
            SQLObj.SQL = "Skladiste_Get_KARTICA_ARTIKLA"
            SQLObj.InitializeCommand()

            ' The article key is sent unchanged as @ar_id_pk, as in
            ' DBase_Skladiste_Get_ARTIKAL_INFO.
            SQLObj.AddParameter("@ar_id_pk", SqlDbType.Int, 12, Artikal_ID)
            ' As with the article info call, @dateStart is fixed at 2000-01-01. DateStart is
            ' passed only to the cls_sklad_kartica_artikla constructor together with the DataSet.
            SQLObj.AddParameter("@dateStart", SqlDbType.DateTime, 12, New DateTime(2000, 1, 1))
            SQLObj.AddParameter("@dateEnd", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
            SQLObj.FillDataSet(Ds, "res_list")

            ' The constructor takes the dates first and the DataSet last, the reverse of the
            ' argument order used for cls_sklad_REPORT_Stanje_Osnovno.
            Dim RetVal As New cls_sklad_kartica_artikla(DateStart, DateEnd, Ds)
            SQLObj.Dispose()
            Return RetVal
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function Management_Get_PONUDA_BROJ_NEXT() As Integer
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            SQLObj.Command = Nothing
            SQLObj.SQL = "Management_Get_PONUDA_BROJ_NEXT"
            SQLObj.InitializeCommand()
            SQLObj.Command.CommandTimeout = 30
            SQLObj.AddParameter_Output("@RetVal_Broj", SqlDbType.Int, 12, DBNull.Value)

            ' No result set is read, so ExecuteStoredProcedure is enough. The output can be read
            ' once this call returns.
            SQLObj.ExecuteStoredProcedure()

            Dim RetVal As Integer
            ' A null output becomes 1.
            If SQLObj.Command.Parameters("@RetVal_Broj").Value IsNot DBNull.Value Then RetVal = SQLObj.Command.Parameters("@RetVal_Broj").Value Else RetVal = 1
            SQLObj.Dispose()
            Return RetVal
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Returns every bill header in the fixed date range through Pregledi_Get_RACUNI_ZAGLAVLJE.
    ''' Only the first result table reaches the caller.
    ''' </summary>
    Public Function DBase_Get_RACUNI_ZAGLAVLJE() As DataTable
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)
        Try
            Dim DS As New DataSet
            SQLObj.Command = Nothing
            SQLObj.SQL = "Pregledi_Get_RACUNI_ZAGLAVLJE"
            SQLObj.InitializeCommand()

            ' The range from 2000-01-01 to 2100-01-01 stands for all bills. Bills dated outside it
            ' are not returned.
            SQLObj.AddParameter("@day_start", SqlDbType.DateTime, 12, New DateTime(2000, 1, 1))
            SQLObj.AddParameter("@day_end", SqlDbType.DateTime, 12, New DateTime(2100, 1, 1))
            SQLObj.FillDataSet(DS, "res_list")
            SQLObj.Dispose()

            Return DS.Tables(0)
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Rewrites rz_fis_type of one bill header with parameterised batch text, not through a
    ''' procedure.
    ''' </summary>
    Public Sub DBase_Set_RACUNI_ZAGLAVLJE_FISK_TYPE(ByVal Rn_ID As Integer, ByVal FiskType As Integer)
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Try
            SQLObj.Command = Nothing
            Dim RetVal As Integer
            Dim SQLScript As String = ""

            ' Changes only rz_fis_type of the header with key rz_id_pk. The result is not checked,
            ' so an unknown key is not reported by this method.
            SQLScript &= "update RACUNI_ZAGLAVLJE set rz_fis_type = @rz_fis_type where rz_id_pk = @rz_id_pk"

            SQLObj.SQL = SQLScript
            ' The text variant of initialisation is used, yet parameters are still added after it,
            ' in the same order as for procedure calls.
            SQLObj.InitializeCommand_SQLscript()
            SQLObj.AddParameter("@rz_id_pk", SqlDbType.Int, 12, Rn_ID)
            SQLObj.AddParameter("@rz_fis_type", SqlDbType.Int, 12, FiskType)

            RetVal = SQLObj.ExecuteStoredProcedure

            SQLObj.Dispose()
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites rz_fis_uuid of one bill header with parameterised batch text. newGUUID is sent
    ''' unchanged.
    ''' </summary>
    Public Sub DBase_Set_RACUNI_ZAGLAVLJE_GUUID(ByVal Rn_ID As Integer, ByVal newGUUID As String)
        Dim SQLObj As New cls_db_API(Cur_DB_Settings.CONNECTION_STRING)

        Try
            SQLObj.Command = Nothing
            Dim RetVal As Integer
            Dim SQLScript As String = ""

            ' Changes only rz_fis_uuid of the header with key rz_id_pk. The result is not checked,
            ' so an unknown key is not reported by this method.
            SQLScript &= "update RACUNI_ZAGLAVLJE set rz_fis_uuid = @rz_fis_uuid where rz_id_pk = @rz_id_pk"

            SQLObj.SQL = SQLScript
            SQLObj.InitializeCommand_SQLscript()
            SQLObj.AddParameter("@rz_id_pk", SqlDbType.Int, 12, Rn_ID)
            ' Size 50 matches @rz_fis_uuid in DBase_Insert_RACUN_ALL; the seed insert in
            ' DBase_MAIN_Insert_POCETNI_BROJ_RACUNA uses 30 for the same column.
            SQLObj.AddParameter("@rz_fis_uuid", SqlDbType.NVarChar, 50, newGUUID)

            RetVal = SQLObj.ExecuteStoredProcedure

            SQLObj.Dispose()
        Catch ex As Exception
            SQLObj.Dispose()
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub
End Class
