Imports System
Imports System.Data
Imports System.Data.OleDb

Partial Module mod_datatables_empty

    ''' <summary>
    ''' Loads the config table through the shared connection and retypes cfg_account_id_fk to
    ''' String. On failure it throws with the cause's message, unlike the factories below, which
    ''' return an empty DataTable.
    ''' </summary>
    Public Function mod_datatables_empty_Create_TABLE_CONFIG() As DataTable
        ' Both locals are declared before the Try and are assigned only inside it, and the result
        ' is set only after every step has succeeded, so this method never hands back a partly
        ' built table.
        Dim tmp_select_command As OleDbCommand
        Dim DTable_return As DataTable

        ' The query, the clone, the retyping and the row copy all share this one Try, so a failure
        ' at any of those steps reaches the same Catch and is rethrown.
        Try
            ' SELECT * takes every column the config table has, so the returned schema follows the
            ' database. If cfg_account_id_fk is absent, the name lookup on the retyping line gives
            ' Nothing, and the resulting NullReferenceException is what the Catch passes on.
            tmp_select_command = New OleDbCommand("SELECT * FROM config;", main_db_connection)
            ' The filled table serves only as a source. Its schema is cloned and its rows are
            ' imported, and the table itself is not returned.
            Dim tmp_filled As DataTable = mod_databases_ACCESS.FillDTable(tmp_select_command)
            ' Clone copies the columns and constraints but not the rows. The retyping needs an
            ' empty table because ADO.NET throws when a column's DataType is changed after the
            ' table holds data.
            DTable_return = tmp_filled.Clone()
            ' From here on the column holds text. A stored 7 arrives as the string "7", and DBNull
            ' stays DBNull, so code that needs a number must convert it explicitly.
            DTable_return.Columns("cfg_account_id_fk").DataType = GetType(String)
            ' ImportRow copies each row's values and row state into the retyped schema and
            ' converts the key column on the way. With an empty config table the loop never runs,
            ' and an empty table with the new schema is returned.
            For Each tmp_row As DataRow In tmp_filled.Rows
                DTable_return.ImportRow(tmp_row)
            Next
            ' The result is assigned through the function name and returned when execution leaves
            ' the Try and reaches End Function.
            mod_datatables_empty_Create_TABLE_CONFIG = DTable_return
        Catch ex As Exception
            ' Only the message and the cause's own inner exception are passed on. The caught
            ' exception is not wrapped, so its type and stack trace do not reach the caller.
            Throw New Exception(ex.Message, ex.InnerException)

        End Try

    End Function

    ''' <summary>
    ''' Schema for consumption rows (kzs_). Every factory here builds a new table on each call, so
    ''' callers can add rows or change TableName without touching other copies. Every column allows
    ''' DBNull and defaults to it, so NewRow starts fully null.
    ''' </summary>
    Public Function mod_datatables_empty_Get_KONZUMACIJA_STAVKE() As DataTable
        ' Column setup runs inside a Try. If any Add or property assignment throws, the Catch
        ' replaces the half-built table with a fresh one, so the caller never receives a table
        ' with only some of the columns.
        Try
            Dim DeviceDtable As DataTable
            ' Every factory names its table "EmptyTable". A caller that puts two of these tables
            ' into one DataSet must rename one first, because DataSet throws on duplicate table
            ' names in the same namespace.
            DeviceDtable = New DataTable("EmptyTable")

            ' No PrimaryKey, AutoIncrement or unique constraint is set. A new row therefore keeps
            ' this ID at DBNull until code assigns one, duplicate IDs are accepted, and Rows.Find
            ' throws because the table has no primary key.
            Dim col_kzs_id_pk As New DataColumn("kzs_id_pk", GetType(Integer))
            ' AllowDBNull True and a DBNull DefaultValue are already a DataColumn's defaults.
            ' These paired lines, repeated for every typed column in this module, spell the rule
            ' out; deleting them would not change behavior.
            col_kzs_id_pk.AllowDBNull = True
            col_kzs_id_pk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_kzs_id_pk)

            ' The variable is called col_kzs_kz_id_fk, but rows are addressed by the string passed
            ' here, kzs_kzz_id_fk, so every name lookup must use that string.
            Dim col_kzs_kz_id_fk As New DataColumn("kzs_kzz_id_fk", GetType(Integer))
            col_kzs_kz_id_fk.AllowDBNull = True
            col_kzs_kz_id_fk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_kzs_kz_id_fk)

            ' Because the column is typed Integer, a value set as the string "12" is converted on
            ' assignment, while text that does not parse as a number makes that assignment throw.
            Dim col_kzs_artikal_id_fk As New DataColumn("kzs_artikal_id_fk", GetType(Integer))
            col_kzs_artikal_id_fk.AllowDBNull = True
            col_kzs_artikal_id_fk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_kzs_artikal_id_fk)

            ' The discount code tests this key for DBNull before it reads gpdv_postotak, and the
            ' same applies to the PNP key below.
            Dim col_kzs_gpdv_id_fk As New DataColumn("kzs_gpdv_id_fk", GetType(Integer))
            col_kzs_gpdv_id_fk.AllowDBNull = True
            col_kzs_gpdv_id_fk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_kzs_gpdv_id_fk)

            ' No DataRelation or ForeignKeyConstraint is declared for this or any other key
            ' column, so a key with no matching row elsewhere is stored without complaint.
            Dim col_kzs_gpnp_id_fk As New DataColumn("kzs_gpnp_id_fk", GetType(Integer))
            col_kzs_gpnp_id_fk.AllowDBNull = True
            col_kzs_gpnp_id_fk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_kzs_gpnp_id_fk)

            ' No MaxLength is set, so the table accepts text of any length. Any length limit comes
            ' only from whatever store later receives the row.
            Dim col_kzs_napomena As New DataColumn("kzs_napomena", GetType(String))
            col_kzs_napomena.AllowDBNull = True
            col_kzs_napomena.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_kzs_napomena)

            ' The row carries two unit columns: kzs_jmj here and ar_jmj among the article columns
            ' below. Nothing in the schema keeps them equal.
            Dim col_kzs_jmj As New DataColumn("kzs_jmj", GetType(String))
            col_kzs_jmj.AllowDBNull = True
            col_kzs_jmj.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_kzs_jmj)

            ' The discount code writes the price before repricing here, while kzs_cijena holds the
            ' discounted price.
            Dim col_kzs_cijena_bez_popusta As New DataColumn("kzs_cijena_bez_popusta", GetType(Double))
            col_kzs_cijena_bez_popusta.AllowDBNull = True
            col_kzs_cijena_bez_popusta.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_kzs_cijena_bez_popusta)

            ' Prices are Doubles, which are binary floating point. For example 0.1 + 0.2 stored
            ' here reads back as 0.30000000000000004, so round sums of these values before display
            ' or comparison.
            Dim col_kzs_cijena As New DataColumn("kzs_cijena", GetType(Double))
            col_kzs_cijena.AllowDBNull = True
            col_kzs_cijena.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_kzs_cijena)

            ' As a Double the quantity can be fractional, for example 0.5, and the schema does not
            ' reject zero or negative values.
            Dim col_kzs_kolicina As New DataColumn("kzs_kolicina", GetType(Double))
            col_kzs_kolicina.AllowDBNull = True
            col_kzs_kolicina.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_kzs_kolicina)

            ' The discount column has no range check, so negative values and values above 100 are
            ' accepted alike.
            Dim col_kzs_popust As New DataColumn("kzs_popust", GetType(Double))
            col_kzs_popust.AllowDBNull = True
            col_kzs_popust.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_kzs_popust)

            ' None of the amount columns has an Expression, so the table computes nothing itself.
            ' Whatever code fills a row must keep the amount before discount and kzs_iznos
            ' consistent.
            Dim col_kzs_iznos_bez_popusta As New DataColumn("kzs_iznos_bez_popusta", GetType(Double))
            col_kzs_iznos_bez_popusta.AllowDBNull = True
            col_kzs_iznos_bez_popusta.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_kzs_iznos_bez_popusta)

            Dim col_kzs_iznos As New DataColumn("kzs_iznos", GetType(Double))
            col_kzs_iznos.AllowDBNull = True
            col_kzs_iznos.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_kzs_iznos)

            ' These are stored tax figures, held apart from the rate columns further down. The
            ' schema does not derive one from the other.
            Dim col_kzs_pdv As New DataColumn("kzs_pdv", GetType(Double))
            col_kzs_pdv.AllowDBNull = True
            col_kzs_pdv.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_kzs_pdv)

            Dim col_kzs_pnp As New DataColumn("kzs_pnp", GetType(Double))
            col_kzs_pnp.AllowDBNull = True
            col_kzs_pnp.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_kzs_pnp)

            ' The two rate columns are percentages, for example 25 for 25 percent. They sit in the
            ' row itself so repricing needs no lookup.
            Dim col_gpdv_postotak As New DataColumn("gpdv_postotak", GetType(Double))
            col_gpdv_postotak.AllowDBNull = True
            col_gpdv_postotak.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_gpdv_postotak)

            Dim col_gpnp_postotak As New DataColumn("gpnp_postotak", GetType(Double))
            col_gpnp_postotak.AllowDBNull = True
            col_gpnp_postotak.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_gpnp_postotak)

            ' The article and tax group names that mod_object_to_object copies from a receipt line.
            DeviceDtable.Columns.Add("ar_naziv", GetType(String))
            ' ar_sifra is Integer here and in the order and bill schemas but String in the offer
            ' schema, so code that moves the code between those tables must convert it.
            DeviceDtable.Columns.Add("ar_sifra", GetType(Integer))
            DeviceDtable.Columns.Add("ar_barcode", GetType(String))
            DeviceDtable.Columns.Add("ar_jmj", GetType(String))
            DeviceDtable.Columns.Add("gpdv_name", GetType(String))
            DeviceDtable.Columns.Add("gpnp_name", GetType(String))

            ' Reached only when every column was added. The Catch below overwrites the result if
            ' anything earlier threw.
            mod_datatables_empty_Get_KONZUMACIJA_STAVKE = DeviceDtable

        Catch ex As Exception
            ' On failure the caller gets a table without columns. Any later access by column name
            ' then throws, instead of Nothing being passed on.
            mod_datatables_empty_Get_KONZUMACIJA_STAVKE = New DataTable
        End Try
    End Function
    ''' <summary>
    ''' Schema for order rows (ns_). cls_man_NARUDZBA_Full and its tickets both use it, and so does
    ''' every stage table in Get_Slijedovi_DSet. ImportRow between them relies on the column names
    ''' matching exactly.
    ''' </summary>
    Public Function mod_datatables_empty_Get_NARUDZBA_STAVKE() As DataTable
        ' The construction and the fallback work as in the consumption schema: a complete table on
        ' success, and a table with no columns on any exception.
        Try
            Dim DeviceDtable As DataTable
            DeviceDtable = New DataTable("EmptyTable")

            ' Rows built from a bill leave the ID and order key null because they have not been
            ' saved yet.
            Dim col_ns_id_pk As New DataColumn("ns_id_pk", GetType(Integer))
            col_ns_id_pk.AllowDBNull = True
            col_ns_id_pk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ns_id_pk)

            Dim col_ns_nz_id_fk As New DataColumn("ns_nz_id_fk", GetType(Integer))
            col_ns_nz_id_fk.AllowDBNull = True
            col_ns_nz_id_fk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ns_nz_id_fk)

            ' Add_Item_To_Narudzba does not fill this column, so bill-built rows keep it null.
            Dim col_ns_kzs_id_fk As New DataColumn("ns_kzs_id_fk", GetType(Integer))
            col_ns_kzs_id_fk.AllowDBNull = True
            col_ns_kzs_id_fk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ns_kzs_id_fk)

            ' The article key is a plain Integer with no declared relation, so an ID that matches
            ' no article is kept as given.
            Dim col_ns_ar_id_fk As New DataColumn("ns_ar_id_fk", GetType(Integer))
            col_ns_ar_id_fk.AllowDBNull = True
            col_ns_ar_id_fk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ns_ar_id_fk)

            ' FILL_ALL groups tickets on this column. A null here is read through
            ' mod_convert_data, and a value of -1 gives the row a ticket of its own.
            Dim col_ns_mi_id_fk As New DataColumn("ns_mi_id_fk", GetType(Integer))
            col_ns_mi_id_fk.AllowDBNull = True
            col_ns_mi_id_fk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ns_mi_id_fk)

            ' Free text with no length limit. Unlike the price and amount columns, a null here
            ' does not stop arithmetic.
            Dim col_ns_napomena As New DataColumn("ns_napomena", GetType(String))
            col_ns_napomena.AllowDBNull = True
            col_ns_napomena.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ns_napomena)

            ' The order schema has a single price column, unlike the consumption and bill schemas,
            ' which hold the price both before and after discount.
            Dim col_ns_ar_cijena As New DataColumn("ns_ar_cijena", GetType(Double))
            col_ns_ar_cijena.AllowDBNull = True
            col_ns_ar_cijena.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ns_ar_cijena)

            Dim col_ns_kolicina As New DataColumn("ns_kolicina", GetType(Double))
            col_ns_kolicina.AllowDBNull = True
            col_ns_kolicina.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ns_kolicina)

            ' These three Double columns have no Expression. If a row is filled with 20 before
            ' discount and 18 after, nothing here checks that against ns_popust.
            Dim col_ns_popust As New DataColumn("ns_popust", GetType(Double))
            col_ns_popust.AllowDBNull = True
            col_ns_popust.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ns_popust)

            Dim col_ns_iznos_bez_popusta As New DataColumn("ns_iznos_bez_popusta", GetType(Double))
            col_ns_iznos_bez_popusta.AllowDBNull = True
            col_ns_iznos_bez_popusta.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ns_iznos_bez_popusta)

            Dim col_ns_iznos As New DataColumn("ns_iznos", GetType(Double))
            col_ns_iznos.AllowDBNull = True
            col_ns_iznos.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ns_iznos)

            ' The four time columns are nullable so a row can record only the stages it has
            ' reached. Add_Item_To_Narudzba sets only the issue time.
            Dim col_ns_vrijeme_izdavanja As New DataColumn("ns_vrijeme_izdavanja", GetType(DateTime))
            ' Reading any of these DateTime columns with CDate throws on DBNull, so test with
            ' IsNull before converting.
            col_ns_vrijeme_izdavanja.AllowDBNull = True
            col_ns_vrijeme_izdavanja.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ns_vrijeme_izdavanja)

            ' The schema does not check that the stage times follow one another. A row can hold an
            ' acceptance time earlier than its issue time.
            Dim col_ns_vrijeme_prihvacanja As New DataColumn("ns_vrijeme_prihvacanja", GetType(DateTime))
            col_ns_vrijeme_prihvacanja.AllowDBNull = True
            col_ns_vrijeme_prihvacanja.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ns_vrijeme_prihvacanja)

            Dim col_ns_vrijeme_spremnosti As New DataColumn("ns_vrijeme_spremnosti", GetType(DateTime))
            col_ns_vrijeme_spremnosti.AllowDBNull = True
            col_ns_vrijeme_spremnosti.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ns_vrijeme_spremnosti)

            Dim col_ns_vrijeme_dostave As New DataColumn("ns_vrijeme_dostave", GetType(DateTime))
            col_ns_vrijeme_dostave.AllowDBNull = True
            col_ns_vrijeme_dostave.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ns_vrijeme_dostave)

            ' The status is free text with no list of allowed values, so any string or DBNull is
            ' accepted, and a misspelled status is stored as written.
            Dim col_ns_status As New DataColumn("ns_status", GetType(String))
            col_ns_status.AllowDBNull = True
            col_ns_status.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ns_status)

            ' Integer here and in the bill-row schema, so the copy in Add_Item_To_Narudzba needs
            ' no conversion.
            Dim col_ar_sifra As New DataColumn("ar_sifra", GetType(Integer))
            col_ar_sifra.AllowDBNull = True
            col_ar_sifra.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ar_sifra)

            ' ar_naziv and ar_jmj repeat article data inside the order row. They are not refreshed
            ' if the article later changes.
            Dim col_ar_naziv As New DataColumn("ar_naziv", GetType(String))
            col_ar_naziv.AllowDBNull = True
            col_ar_naziv.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ar_naziv)

            Dim col_ar_jmj As New DataColumn("ar_jmj", GetType(String))
            col_ar_jmj.AllowDBNull = True
            col_ar_jmj.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ar_jmj)

            ' Get_Slijedovi_DSet sorts on this column and splits on ns_naziv_long. Both are left
            ' null for bill-built rows.
            Dim col_ns_priority As New DataColumn("ns_priority", GetType(Integer))
            col_ns_priority.AllowDBNull = True
            col_ns_priority.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ns_priority)

            Dim col_ns_naziv_long As New DataColumn("ns_naziv_long", GetType(String))
            col_ns_naziv_long.AllowDBNull = True
            col_ns_naziv_long.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ns_naziv_long)

            ' The short and long names are independent columns, so one may be filled while the
            ' other stays null.
            Dim col_ns_naziv_short As New DataColumn("ns_naziv_short", GetType(String))
            col_ns_naziv_short.AllowDBNull = True
            col_ns_naziv_short.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ns_naziv_short)

            ' FILL_ALL uses this as the ticket's place name. It is filled from the article's place
            ' lookup.
            Dim col_mi_oznaka As New DataColumn("mi_oznaka", GetType(String))
            col_mi_oznaka.AllowDBNull = True
            col_mi_oznaka.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_mi_oznaka)

            ' This is the success path. The Catch below supplies the column-less fallback instead.
            mod_datatables_empty_Get_NARUDZBA_STAVKE = DeviceDtable

        Catch ex As Exception
            ' A table without columns makes the order code fail on its first column access. Those
            ' callers swallow that failure.
            mod_datatables_empty_Get_NARUDZBA_STAVKE = New DataTable
        End Try
    End Function

    ''' <summary>
    ''' Minimal schema with an ID and a label. The factories below follow the same pattern: every
    ''' column is nullable and defaults to DBNull.
    ''' </summary>
    Public Function mod_datatables_empty_Get_GRUPACIJA_TABLE() As DataTable
        ' The lookup-table factories from here to the printer schema share one layout: a new
        ' table, typed columns that allow and default to DBNull, and a column-less table if
        ' anything throws.
        Try
            Dim DeviceDtable As DataTable
            DeviceDtable = New DataTable("EmptyTable")

            ' Without a primary key, a caller that wants to look up groups by ID must filter with
            ' Select or loop over the rows, because Rows.Find is unavailable.
            Dim col_gr_id_pk As New DataColumn("gr_id_pk", GetType(Integer))
            col_gr_id_pk.AllowDBNull = True
            col_gr_id_pk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_gr_id_pk)

            ' The label is a nullable String, so the table does not require every group to have
            ' one.
            Dim col_gr_oznaka As New DataColumn("gr_oznaka", GetType(String))
            col_gr_oznaka.AllowDBNull = True
            col_gr_oznaka.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_gr_oznaka)


            mod_datatables_empty_Get_GRUPACIJA_TABLE = DeviceDtable

        Catch ex As Exception
            ' The exception detail is not kept. The caller can only detect this case by finding
            ' that the returned table has zero columns.
            mod_datatables_empty_Get_GRUPACIJA_TABLE = New DataTable
        End Try
    End Function

    ''' <summary>
    ''' Builds a three-column schema: an ID, an Integer key named pgr_gr_id_fk and a label. As with
    ''' the other tables, no relation ties that key to the group table.
    ''' </summary>
    Public Function mod_datatables_empty_Get_PODGRUPACIJA_TABLE() As DataTable
        Try
            Dim DeviceDtable As DataTable
            DeviceDtable = New DataTable("EmptyTable")

            Dim col_pgr_id_pk As New DataColumn("pgr_id_pk", GetType(Integer))
            col_pgr_id_pk.AllowDBNull = True
            col_pgr_id_pk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_pgr_id_pk)

            ' Nullable, so a row can exist without a parent key, and the schema accepts a value
            ' that matches no gr_id_pk.
            Dim col_pgr_gr_id_fk As New DataColumn("pgr_gr_id_fk", GetType(Integer))
            col_pgr_gr_id_fk.AllowDBNull = True
            col_pgr_gr_id_fk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_pgr_gr_id_fk)

            Dim col_pgr_oznaka As New DataColumn("pgr_oznaka", GetType(String))
            col_pgr_oznaka.AllowDBNull = True
            col_pgr_oznaka.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_pgr_oznaka)

            mod_datatables_empty_Get_PODGRUPACIJA_TABLE = DeviceDtable

        Catch ex As Exception
            mod_datatables_empty_Get_PODGRUPACIJA_TABLE = New DataTable
        End Try
    End Function

    ''' <summary>
    ''' Article schema. ar_pgr_id_fk links to the subgroup table, and ar_pdv_id_fk and ar_pnp_id_fk
    ''' hold the tax group keys.
    ''' </summary>
    Public Function mod_datatables_empty_Get_ARTIKAL_TABLE() As DataTable
        ' The article factory uses the same Try pattern. Its key columns sit beside the code, name
        ' and unit, all of them nullable.
        Try
            Dim DeviceDtable As DataTable
            DeviceDtable = New DataTable("EmptyTable")

            Dim col_ar_id_pk As New DataColumn("ar_id_pk", GetType(Integer))
            col_ar_id_pk.AllowDBNull = True
            col_ar_id_pk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ar_id_pk)

            Dim col_ar_pgr_id_fk As New DataColumn("ar_pgr_id_fk", GetType(Integer))
            col_ar_pgr_id_fk.AllowDBNull = True
            col_ar_pgr_id_fk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ar_pgr_id_fk)

            ' ar_sifra is an Integer, so a code written with leading zeros, such as "007", is
            ' stored as 7 and the zeros are lost.
            Dim col_ar_sifra As New DataColumn("ar_sifra", GetType(Integer))
            col_ar_sifra.AllowDBNull = True
            col_ar_sifra.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ar_sifra)

            Dim col_ar_naziv As New DataColumn("ar_naziv", GetType(String))
            col_ar_naziv.AllowDBNull = True
            col_ar_naziv.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ar_naziv)

            Dim col_ar_jmj As New DataColumn("ar_jmj", GetType(String))
            col_ar_jmj.AllowDBNull = True
            col_ar_jmj.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ar_jmj)

            ' These two tax keys take their names from ar_, while the line schemas use gpdv and
            ' gpnp names for the same role. Copies between the schemas must map the names
            ' explicitly.
            Dim col_ar_pdv_id_fk As New DataColumn("ar_pdv_id_fk", GetType(Integer))
            col_ar_pdv_id_fk.AllowDBNull = True
            col_ar_pdv_id_fk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ar_pdv_id_fk)

            Dim col_ar_pnp_id_fk As New DataColumn("ar_pnp_id_fk", GetType(Integer))
            col_ar_pnp_id_fk.AllowDBNull = True
            col_ar_pnp_id_fk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ar_pnp_id_fk)

            ' The preparation-place key for an article. Order rows carry the same idea in
            ' ns_mi_id_fk.
            Dim col_ar_mi_id_fk As New DataColumn("ar_mi_id_fk", GetType(Integer))
            col_ar_mi_id_fk.AllowDBNull = True
            col_ar_mi_id_fk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ar_mi_id_fk)

            ' An image key stored as an Integer. The table itself holds no image data.
            Dim col_ar_image_id_fk As New DataColumn("ar_image_id_fk", GetType(Integer))
            col_ar_image_id_fk.AllowDBNull = True
            col_ar_image_id_fk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ar_image_id_fk)

            mod_datatables_empty_Get_ARTIKAL_TABLE = DeviceDtable

        Catch ex As Exception
            mod_datatables_empty_Get_ARTIKAL_TABLE = New DataTable
        End Try
    End Function

    ''' <summary>
    ''' Schema for bill rows (rs_). Add_Item_To_Narudzba reads rs_artikal_id_fk, rs_cijena,
    ''' rs_kolicina, rs_popust, rs_iznos_bez_popusta, rs_iznos, ar_sifra and ar_naziv from it.
    ''' </summary>
    Public Function mod_datatables_empty_Get_RACUN_STAVKE_TABLE() As DataTable
        ' The bill factory follows the same Try pattern. On failure the caller gets a table with
        ' no columns.
        Try
            Dim DeviceDtable As DataTable
            DeviceDtable = New DataTable("EmptyTable")

            Dim col_rs_id_pk As New DataColumn("rs_id_pk", GetType(Integer))
            col_rs_id_pk.AllowDBNull = True
            col_rs_id_pk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_rs_id_pk)

            ' The bill key is nullable, so lines can be built before their bill has an ID.
            Dim col_rs_rn_id_fk As New DataColumn("rs_rn_id_fk", GetType(Integer))
            col_rs_rn_id_fk.AllowDBNull = True
            col_rs_rn_id_fk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_rs_rn_id_fk)

            ' A null value here makes CInt in Add_Item_To_Narudzba throw.
            Dim col_rs_artikal_id_fk As New DataColumn("rs_artikal_id_fk", GetType(Integer))
            col_rs_artikal_id_fk.AllowDBNull = True
            col_rs_artikal_id_fk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_rs_artikal_id_fk)

            ' Nullable tax group keys. A line may carry none, one or both.
            Dim col_rs_gpdv_id_fk As New DataColumn("rs_gpdv_id_fk", GetType(Integer))
            col_rs_gpdv_id_fk.AllowDBNull = True
            col_rs_gpdv_id_fk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_rs_gpdv_id_fk)

            Dim col_rs_gpnp_id_fk As New DataColumn("rs_gpnp_id_fk", GetType(Integer))
            col_rs_gpnp_id_fk.AllowDBNull = True
            col_rs_gpnp_id_fk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_rs_gpnp_id_fk)

            Dim col_rs_napomena As New DataColumn("rs_napomena", GetType(String))
            col_rs_napomena.AllowDBNull = True
            col_rs_napomena.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_rs_napomena)

            ' As in the consumption schema, the price appears both before and after discount, and
            ' nothing here ties the two values together.
            Dim col_rs_cijena_bez_popusta As New DataColumn("rs_cijena_bez_popusta", GetType(Double))
            col_rs_cijena_bez_popusta.AllowDBNull = True
            col_rs_cijena_bez_popusta.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_rs_cijena_bez_popusta)

            Dim col_rs_cijena As New DataColumn("rs_cijena", GetType(Double))
            col_rs_cijena.AllowDBNull = True
            col_rs_cijena.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_rs_cijena)

            ' A Double quantity with no range check. A negative value is stored as given.
            Dim col_rs_kolicina As New DataColumn("rs_kolicina", GetType(Double))
            col_rs_kolicina.AllowDBNull = True
            col_rs_kolicina.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_rs_kolicina)

            Dim col_rs_popust As New DataColumn("rs_popust", GetType(Double))
            col_rs_popust.AllowDBNull = True
            col_rs_popust.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_rs_popust)

            Dim col_rs_iznos_bez_popusta As New DataColumn("rs_iznos_bez_popusta", GetType(Double))
            col_rs_iznos_bez_popusta.AllowDBNull = True
            col_rs_iznos_bez_popusta.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_rs_iznos_bez_popusta)

            Dim col_rs_iznos As New DataColumn("rs_iznos", GetType(Double))
            col_rs_iznos.AllowDBNull = True
            col_rs_iznos.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_rs_iznos)

            ' The tax figures are stored values, not Expression columns, so they do not change
            ' when the price or quantity columns do.
            Dim col_rs_pdv As New DataColumn("rs_pdv", GetType(Double))
            col_rs_pdv.AllowDBNull = True
            col_rs_pdv.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_rs_pdv)

            Dim col_rs_pnp As New DataColumn("rs_pnp", GetType(Double))
            col_rs_pnp.AllowDBNull = True
            col_rs_pnp.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_rs_pnp)

            ' The article code and name are carried in the bill row, so the order and ticket rows
            ' can show them without a join.
            Dim col_ar_sifra As New DataColumn("ar_sifra", GetType(Integer))
            ' Integer here and also in the order schema, so ImportRow or direct assignment between
            ' those two needs no conversion for this column.
            col_ar_sifra.AllowDBNull = True
            col_ar_sifra.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ar_sifra)

            Dim col_ar_naziv As New DataColumn("ar_naziv", GetType(String))
            col_ar_naziv.AllowDBNull = True
            col_ar_naziv.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ar_naziv)

            ' The four storno columns stay null on ordinary rows.
            Dim col_rs_storno_id_fk As New DataColumn("rs_storno_id_fk", GetType(Integer))
            ' None of the storno columns is validated against the others. A row may have some of
            ' them set and the rest null.
            col_rs_storno_id_fk.AllowDBNull = True
            col_rs_storno_id_fk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_rs_storno_id_fk)

            Dim col_rs_storno_ar_id_fk As New DataColumn("rs_storno_ar_id_fk", GetType(Integer))
            col_rs_storno_ar_id_fk.AllowDBNull = True
            col_rs_storno_ar_id_fk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_rs_storno_ar_id_fk)

            Dim col_rs_storno_author_id_fk As New DataColumn("rs_storno_author_id_fk", GetType(Integer))
            col_rs_storno_author_id_fk.AllowDBNull = True
            col_rs_storno_author_id_fk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_rs_storno_author_id_fk)

            ' The author's name is stored as text next to the author key, so it stays as written
            ' even if the key later points elsewhere.
            Dim col_rs_storno_author_name As New DataColumn("rs_storno_author_name", GetType(String))
            col_rs_storno_author_name.AllowDBNull = True
            col_rs_storno_author_name.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_rs_storno_author_name)

            mod_datatables_empty_Get_RACUN_STAVKE_TABLE = DeviceDtable

        Catch ex As Exception
            mod_datatables_empty_Get_RACUN_STAVKE_TABLE = New DataTable
        End Try
    End Function

    ''' <summary>
    ''' Table schema. st_nr is a String here, while the order classes keep the table number as an
    ''' Integer.
    ''' </summary>
    Public Function mod_datatables_empty_Get_STOL_TABLE() As DataTable
        ' The table-record factory follows the same Try pattern and fallback.
        Try
            Dim DeviceDtable As DataTable
            DeviceDtable = New DataTable("EmptyTable")

            Dim col_st_id_pk As New DataColumn("st_id_pk", GetType(Integer))
            col_st_id_pk.AllowDBNull = True
            col_st_id_pk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_st_id_pk)

            ' Integer key with no declared relation. Its name matches the kat_id_pk column of the
            ' schema below.
            Dim col_st_kat_id_fk As New DataColumn("st_kat_id_fk", GetType(Integer))
            col_st_kat_id_fk.AllowDBNull = True
            col_st_kat_id_fk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_st_kat_id_fk)

            ' Because st_nr is a String, a sort on it orders text, not numbers: "1", "10", "2".
            ' Code that needs numeric order must convert the values first.
            Dim col_st_nr As New DataColumn("st_nr", GetType(String))
            col_st_nr.AllowDBNull = True
            col_st_nr.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_st_nr)

            ' Nullable String with no length limit. A table record may have a number, a name, both
            ' or neither.
            Dim col_st_name As New DataColumn("st_name", GetType(String))
            col_st_name.AllowDBNull = True
            col_st_name.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_st_name)

            mod_datatables_empty_Get_STOL_TABLE = DeviceDtable

        Catch ex As Exception
            mod_datatables_empty_Get_STOL_TABLE = New DataTable
        End Try
    End Function

    ''' <summary>
    ''' Builds a two-column schema of kat_id_pk and kat_name with the same Try pattern and
    ''' column-less fallback as its neighbours.
    ''' </summary>
    Public Function mod_datatables_empty_Get_KAT_TABLE() As DataTable
        Try
            Dim DeviceDtable As DataTable
            DeviceDtable = New DataTable("EmptyTable")

            Dim col_kat_id_pk As New DataColumn("kat_id_pk", GetType(Integer))
            col_kat_id_pk.AllowDBNull = True
            col_kat_id_pk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_kat_id_pk)

            Dim col_kat_name As New DataColumn("kat_name", GetType(String))
            col_kat_name.AllowDBNull = True
            col_kat_name.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_kat_name)

            mod_datatables_empty_Get_KAT_TABLE = DeviceDtable

        Catch ex As Exception
            mod_datatables_empty_Get_KAT_TABLE = New DataTable
        End Try
    End Function

    ''' <summary>
    ''' Tax group header. Its items below carry the percentage for each group.
    ''' </summary>
    Public Function mod_datatables_empty_Get_GPOREZI_TABLE() As DataTable
        ' The tax group header factory uses the same Try pattern. Each row holds only a key and a
        ' label.
        Try
            Dim DeviceDtable As DataTable
            DeviceDtable = New DataTable("EmptyTable")

            ' No primary key or uniqueness is declared, so two header rows with the same gp_id_pk
            ' are accepted.
            Dim col_gp_id_pk As New DataColumn("gp_id_pk", GetType(Integer))
            col_gp_id_pk.AllowDBNull = True
            col_gp_id_pk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_gp_id_pk)

            ' The label is nullable and unconstrained, so labels may repeat across groups.
            Dim col_gp_oznaka As New DataColumn("gp_oznaka", GetType(String))
            col_gp_oznaka.AllowDBNull = True
            col_gp_oznaka.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_gp_oznaka)

            mod_datatables_empty_Get_GPOREZI_TABLE = DeviceDtable

        Catch ex As Exception
            ' The fallback table has no columns, so code that reads gp_oznaka from it throws at
            ' the first access.
            mod_datatables_empty_Get_GPOREZI_TABLE = New DataTable
        End Try
    End Function

    ''' <summary>
    ''' Builds item rows for a tax group. gps_gp_id_fk holds a header's gp_id_pk, and each row adds
    ''' a percentage and an account string.
    ''' </summary>
    Public Function mod_datatables_empty_Get_GPOREZI_STAVKE_TABLE() As DataTable
        Try
            Dim DeviceDtable As DataTable
            DeviceDtable = New DataTable("EmptyTable")

            Dim col_gps_id_pk As New DataColumn("gps_id_pk", GetType(Integer))
            col_gps_id_pk.AllowDBNull = True
            col_gps_id_pk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_gps_id_pk)

            ' No relation to the header table is declared, so an item whose gps_gp_id_fk matches
            ' no header is accepted.
            Dim col_gps_gp_id_fk As New DataColumn("gps_gp_id_fk", GetType(Integer))
            col_gps_gp_id_fk.AllowDBNull = True
            col_gps_gp_id_fk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_gps_gp_id_fk)

            ' A percentage, in the same form as gpdv_postotak and gpnp_postotak.
            Dim col_gps_postotak As New DataColumn("gps_postotak", GetType(Double))
            col_gps_postotak.AllowDBNull = True
            col_gps_postotak.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_gps_postotak)

            ' The account is kept as a String, so leading zeros or separators in it survive as
            ' entered.
            Dim col_gps_account As New DataColumn("gps_account", GetType(String))
            col_gps_account.AllowDBNull = True
            col_gps_account.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_gps_account)

            mod_datatables_empty_Get_GPOREZI_STAVKE_TABLE = DeviceDtable

        Catch ex As Exception
            mod_datatables_empty_Get_GPOREZI_STAVKE_TABLE = New DataTable
        End Try
    End Function

    ''' <summary>
    ''' Discount band rows linked by ds_dp_id_fk. The bounds and the percentage are plain Doubles
    ''' and are not checked here.
    ''' </summary>
    Public Function mod_datatables_empty_Get_DISCOUNT_STAVKE_TABLE() As DataTable
        ' The discount band factory uses the same Try pattern and column-less fallback.
        Try
            Dim DeviceDtable As DataTable
            DeviceDtable = New DataTable("EmptyTable")

            Dim col_ds_id_pk As New DataColumn("ds_id_pk", GetType(Integer))
            col_ds_id_pk.AllowDBNull = True
            col_ds_id_pk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ds_id_pk)

            ' Integer key with no declared relation, so a band may point to a ds_dp_id_fk value
            ' with no matching parent row.
            Dim col_ds_dp_id_fk As New DataColumn("ds_dp_id_fk", GetType(Integer))
            col_ds_dp_id_fk.AllowDBNull = True
            col_ds_dp_id_fk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ds_dp_id_fk)

            ' Nothing checks the bounds. A row with ds_min 100 and ds_max 50 is accepted, as are
            ' overlapping bands, so code that picks a band must handle both cases.
            Dim col_ds_min As New DataColumn("ds_min", GetType(Double))
            col_ds_min.AllowDBNull = True
            col_ds_min.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ds_min)

            Dim col_ds_max As New DataColumn("ds_max", GetType(Double))
            col_ds_max.AllowDBNull = True
            col_ds_max.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ds_max)

            ' The percentage is a nullable Double. A band with DBNull here must be handled before
            ' any arithmetic, because DBNull cannot take part in a calculation.
            Dim col_ds_percent As New DataColumn("ds_percent", GetType(Double))
            col_ds_percent.AllowDBNull = True
            col_ds_percent.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_ds_percent)

            mod_datatables_empty_Get_DISCOUNT_STAVKE_TABLE = DeviceDtable

        Catch ex As Exception
            mod_datatables_empty_Get_DISCOUNT_STAVKE_TABLE = New DataTable
        End Try
    End Function

    ''' <summary>
    ''' Builds a two-column schema, pv_id_pk and pv_name, with the same Try pattern and fallback as
    ''' the lookup tables above.
    ''' </summary>
    Public Function mod_datatables_empty_Get_PLACANJE_VRSTE() As DataTable
        Try
            Dim DeviceDtable As DataTable
            DeviceDtable = New DataTable("EmptyTable")

            Dim col_pv_id_pk As New DataColumn("pv_id_pk", GetType(Integer))
            col_pv_id_pk.AllowDBNull = True
            col_pv_id_pk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_pv_id_pk)

            Dim col_pv_name As New DataColumn("pv_name", GetType(String))
            col_pv_name.AllowDBNull = True
            col_pv_name.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_pv_name)

            mod_datatables_empty_Get_PLACANJE_VRSTE = DeviceDtable

        Catch ex As Exception
            mod_datatables_empty_Get_PLACANJE_VRSTE = New DataTable
        End Try
    End Function


    ''' <summary>
    ''' Printer settings per preparation place, linked by prs_mi_id_fk.
    ''' </summary>
    Public Function mod_datatables_empty_Get_PRINTER_STAVKE() As DataTable
        ' The printer factory uses the same Try pattern. It is the only schema here with a Boolean
        ' column.
        Try
            Dim DeviceDtable As DataTable
            DeviceDtable = New DataTable("EmptyTable")

            Dim col_prs_id_pk As New DataColumn("prs_id_pk", GetType(Integer))
            col_prs_id_pk.AllowDBNull = True
            col_prs_id_pk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_prs_id_pk)

            ' The key to the place is nullable, so a printer row may exist without one.
            Dim col_prs_mi_id_fk As New DataColumn("prs_mi_id_fk", GetType(Integer))
            col_prs_mi_id_fk.AllowDBNull = True
            col_prs_mi_id_fk.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_prs_mi_id_fk)

            ' The port is text and the baud rate an Integer. The schema checks neither against any
            ' list of valid values.
            Dim col_prs_port As New DataColumn("prs_port", GetType(String))
            col_prs_port.AllowDBNull = True
            col_prs_port.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_prs_port)

            Dim col_prs_baud_rate As New DataColumn("prs_baud_rate", GetType(Integer))
            col_prs_baud_rate.AllowDBNull = True
            col_prs_baud_rate.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_prs_baud_rate)

            ' Both columns are plain Integers with no range check, so any integer or DBNull is
            ' accepted.
            Dim col_prs_pizza_style As New DataColumn("prs_pizza_style", GetType(Integer))
            col_prs_pizza_style.AllowDBNull = True
            col_prs_pizza_style.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_prs_pizza_style)

            Dim col_prs_cekic_type As New DataColumn("prs_cekic_type", GetType(Integer))
            col_prs_cekic_type.AllowDBNull = True
            col_prs_cekic_type.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_prs_cekic_type)

            ' Nullable Boolean, so a row can hold True, False or DBNull. Readers must handle all
            ' three.
            Dim col_prs_active As New DataColumn("prs_active", GetType(Boolean))
            col_prs_active.AllowDBNull = True
            col_prs_active.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_prs_active)

            ' Unlike prs_active, this column is an Integer, so code that reads it must compare
            ' numbers rather than test True or False.
            Dim col_prs_autoreset As New DataColumn("prs_autoreset", GetType(Integer))
            col_prs_autoreset.AllowDBNull = True
            col_prs_autoreset.DefaultValue = System.DBNull.Value
            DeviceDtable.Columns.Add(col_prs_autoreset)

            mod_datatables_empty_Get_PRINTER_STAVKE = DeviceDtable

        Catch ex As Exception
            mod_datatables_empty_Get_PRINTER_STAVKE = New DataTable
        End Try
    End Function

    ''' <summary>
    ''' Schema for the raw material card that cls_sklad_sirovina_info fills in document order:
    ''' row type and its name, the document, its own figures, then the running totals after it.
    ''' </summary>
    Public Function mod_datatables_empty_Get_KARTICA_SIROVINE() As DataTable
        ' Unlike the factories above, this table has no name and no Try, so any exception reaches
        ' the caller.
        Dim Dt As New DataTable
        ' Columns.Add with a name and a type gives a nullable column defaulting to DBNull, so
        ' these columns behave like the explicit ones above.
        Dt.Columns.Add("RowTypeID", GetType(Integer))
        Dt.Columns.Add("RowTypeName", GetType(String))
        Dt.Columns.Add("ID_Dokumenta", GetType(Integer))
        Dt.Columns.Add("Broj_Dokumenta", GetType(String))
        ' The date is a DateTime. The table does not sort itself by it; row order is the order in
        ' which rows are added.
        Dt.Columns.Add("Datum", GetType(DateTime))
        Dt.Columns.Add("Opis", GetType(String))
        Dt.Columns.Add("Doc_Kolicina", GetType(Double))
        Dt.Columns.Add("Doc_Ukupno", GetType(Double))
        ' Stored Double, not an Expression, so this value is not recomputed from Doc_Kolicina and
        ' Doc_Ukupno when those change.
        Dt.Columns.Add("Doc_Prosjecna_Cijena", GetType(Double))
        ' The running totals are stored per row as given. The table does not carry them forward
        ' from the previous row.
        Dt.Columns.Add("Ukupno_Stanje", GetType(Double))
        Dt.Columns.Add("Ukupno_Prosjecna_Cijena", GetType(Double))
        Dt.Columns.Add("Ukupno_Ukupno", GetType(Double))
        ' The table is returned without rows. Its columns allow nulls, so partly filled rows are
        ' accepted.
        Return Dt
    End Function

    ''' <summary>
    ''' Offer lines (pns_) as mod_object_to_object fills them from a receipt and
    ''' mod_Pub_Get_DataTable_For_DB_PONUDA hands them to Management_Insert_PONUDA_ALL: the line keys,
    ''' prices and taxes (VAT and PNP), then the article and tax group columns of the joined view.
    ''' </summary>
    Public Function mod_datatables_empty_Get_PONUDA_STAVKE() As DataTable
        ' Like the card schema, this one is unnamed and has no Try, so exceptions reach the
        ' caller.
        Dim Dt As New DataTable
        ' No primary key or AutoIncrement is set, so new lines keep pns_id_pk at DBNull until a
        ' value is assigned.
        Dt.Columns.Add("pns_id_pk", GetType(Integer))
        Dt.Columns.Add("pns_ponuda_id_fk", GetType(Integer))
        Dt.Columns.Add("pns_artikal_id_fk", GetType(Integer))
        Dt.Columns.Add("pns_gpdv_id_fk", GetType(Integer))
        Dt.Columns.Add("pns_gpnp_id_fk", GetType(Integer))
        Dt.Columns.Add("pns_popust", GetType(Double))
        Dt.Columns.Add("pns_cijena_bez_popusta", GetType(Double))
        Dt.Columns.Add("pns_cijena", GetType(Double))
        Dt.Columns.Add("pns_kolicina", GetType(Double))
        Dt.Columns.Add("pns_pdv", GetType(Double))
        Dt.Columns.Add("pns_pnp", GetType(Double))
        Dt.Columns.Add("pns_iznos_bez_popusta", GetType(Double))
        Dt.Columns.Add("pns_iznos", GetType(Double))
        ' ar_sifra is a String here but an Integer in the other line schemas. A value of 42 copied
        ' in is stored as "42", and string comparisons on it then apply.
        Dt.Columns.Add("ar_sifra", GetType(String))
        Dt.Columns.Add("ar_naziv", GetType(String))
        Dt.Columns.Add("ar_jmj", GetType(String))
        Dt.Columns.Add("gpdv_name", GetType(String))
        ' The rate columns sit beside their names in the same row. Nothing ties either rate to
        ' pns_pdv or pns_pnp, which are stored values.
        Dt.Columns.Add("gpdv_postotak", GetType(Double))
        Dt.Columns.Add("gpnp_name", GetType(String))
        Dt.Columns.Add("gpnp_postotak", GetType(Double))
        ' The table is returned without rows. Every column allows DBNull, because Columns.Add
        ' leaves the defaults in place.
        Return Dt
    End Function

End Module
