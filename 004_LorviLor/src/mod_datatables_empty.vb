''' <summary>
''' Defines in code the column layouts of two DataTables, one for receipt lines (pes_ columns) and
''' one for a list of receipt headers (pez_ columns). It also copies the rows of a line view into a
''' new line table, trimming text to length limits. Other modules read and write these columns by
''' name, so a renamed or removed column makes those DataRow.Item calls throw. Values assigned to a
''' column are converted to its declared type, and a value that cannot be converted throws.
''' </summary>
Module mod_datatables_empty


    ''' <summary>
    ''' Returns an empty table with 15 columns; the copy function below fills this same layout, so a
    ''' column added here must also be copied there or it stays DBNull in the copied rows.
    ''' </summary>
    Public Function mod_datatables_empty_Get_PRIMKA_EXTERNAL_STAVKE() As DataTable

        Dim RetTable As New DataTable


        'STAVKE
        RetTable.Columns.Add("pes_id_pk", Type.GetType("System.Int32"))
        RetTable.Columns.Add("pes_erz_id_fk", Type.GetType("System.Int32"))
        RetTable.Columns.Add("pes_si_sifra", Type.GetType("System.String"))
        RetTable.Columns.Add("pes_si_barcode", Type.GetType("System.String"))
        RetTable.Columns.Add("pes_si_naziv", Type.GetType("System.String"))
        RetTable.Columns.Add("pes_si_jmj", Type.GetType("System.String"))


        RetTable.Columns.Add("pes_si_cijena_vpc", Type.GetType("System.Double"))

        RetTable.Columns.Add("pes_si_pov_nak", Type.GetType("System.Double"))
        RetTable.Columns.Add("pes_kolicina", Type.GetType("System.Double"))
        RetTable.Columns.Add("pes_rabat_postotak", Type.GetType("System.Double"))

        ' The tax rate column is Int32 while every other numeric line column is Double, so a
        ' fractional rate is converted to a whole number when stored.
        RetTable.Columns.Add("pes_porez_postotak", Type.GetType("System.Int32"))

        RetTable.Columns.Add("pes_uk_VPC", Type.GetType("System.Double"))
        RetTable.Columns.Add("pes_uk_PDV", Type.GetType("System.Double"))
        RetTable.Columns.Add("pes_uk_POV_NAK", Type.GetType("System.Double"))
        RetTable.Columns.Add("pes_uk_MPC", Type.GetType("System.Double"))

        Return RetTable
    End Function

    ''' <summary>
    ''' The 22 header columns hold the same fields that mod_convert_objects sets on
    ''' cls_sklad_primka_external: ID, source, supplier details, number, four dates, four totals,
    ''' four notes, status and remark.
    ''' </summary>
    Public Function mod_datatables_empty_Get_EXTERNAL_PRIMKE_LIST() As DataTable

        Dim RetTable As New DataTable

        'HEADERS
        RetTable.Columns.Add("pez_id_pk", Type.GetType("System.Int32"))
        RetTable.Columns.Add("pez_source", Type.GetType("System.String"))
        RetTable.Columns.Add("pez_dob_naziv", Type.GetType("System.String"))
        RetTable.Columns.Add("pez_dob_adresa", Type.GetType("System.String"))
        RetTable.Columns.Add("pez_dob_mjesto", Type.GetType("System.String"))
        RetTable.Columns.Add("pez_dob_oib", Type.GetType("System.String"))
        RetTable.Columns.Add("pez_dob_iban", Type.GetType("System.String"))

        RetTable.Columns.Add("pez_broj", Type.GetType("System.String"))
        RetTable.Columns.Add("pez_datum", Type.GetType("System.DateTime"))
        RetTable.Columns.Add("pez_datum_dospijeca", Type.GetType("System.DateTime"))
        RetTable.Columns.Add("pez_datum_knjizenja", Type.GetType("System.DateTime"))
        RetTable.Columns.Add("pez_datum_isporuke", Type.GetType("System.DateTime"))

        RetTable.Columns.Add("pez_uk_VPC", Type.GetType("System.Double"))
        RetTable.Columns.Add("pez_uk_PDV", Type.GetType("System.Double"))
        RetTable.Columns.Add("pez_uk_POV_NAK", Type.GetType("System.Double"))
        RetTable.Columns.Add("pez_uk_MPC", Type.GetType("System.Double"))

        RetTable.Columns.Add("pez_note_1", Type.GetType("System.String"))
        RetTable.Columns.Add("pez_note_2", Type.GetType("System.String"))
        RetTable.Columns.Add("pez_note_3", Type.GetType("System.String"))
        RetTable.Columns.Add("pez_note_4", Type.GetType("System.String"))

        RetTable.Columns.Add("pez_status", Type.GetType("System.String"))
        RetTable.Columns.Add("pez_napomena", Type.GetType("System.String"))

        Return RetTable
    End Function

    ''' <summary>
    ''' Declared without an As clause, the function is typed Object, though it always returns the
    ''' DataTable built here; callers must cast the result.
    ''' </summary>
    Public Function mod_get_datatable_DB_EXTERNAL_PRIMKA_STAVKE(ByVal in_DView As DataView)

        Dim RetTable As DataTable = mod_datatables_empty_Get_PRIMKA_EXTERNAL_STAVKE()
        Dim drnew As DataRow

        Dim str_pes_si_sifra As String
        Dim str_pes_si_barcode As String
        Dim str_pes_si_naziv As String
        Dim str_pes_si_jmj As String

        ' Iterating the DataView copies only the rows visible through its current filter and
        ' row-state settings, in its current sort order.
        For Each row As DataRowView In in_DView


            ' DBNull text becomes "" first so the Length checks below never meet a null; the
            ' APP_To_DB calls further down turn empty strings back into DBNull.Value.
            str_pes_si_sifra = mod_convert_data_DB_To_APP_Get_TEXT(row.Item("pes_si_sifra"))
            str_pes_si_barcode = mod_convert_data_DB_To_APP_Get_TEXT(row.Item("pes_si_barcode"))
            str_pes_si_naziv = mod_convert_data_DB_To_APP_Get_TEXT(row.Item("pes_si_naziv"))
            str_pes_si_jmj = mod_convert_data_DB_To_APP_Get_TEXT(row.Item("pes_si_jmj"))

            ' Code and name are cut to their first 50 characters and unit to 10, so a 60-character
            ' name keeps characters 1 to 50; the barcode is copied at full length.
            If str_pes_si_sifra.Length > 50 Then
                str_pes_si_sifra = str_pes_si_sifra.Substring(0, 50)
            End If
            If str_pes_si_naziv.Length > 50 Then
                str_pes_si_naziv = str_pes_si_naziv.Substring(0, 50)
            End If
            If str_pes_si_jmj.Length > 10 Then
                str_pes_si_jmj = str_pes_si_jmj.Substring(0, 10)
            End If

            drnew = RetTable.NewRow

            ' Keys and numeric columns are copied as they are, DBNull included; the new table is
            ' separate, so later edits to it do not reach the source view's table.
            drnew.Item("pes_id_pk") = row.Item("pes_id_pk")
            drnew.Item("pes_erz_id_fk") = row.Item("pes_erz_id_fk")
            drnew.Item("pes_si_sifra") = mod_convert_data_APP_To_DB_Get_TEXT(str_pes_si_sifra)
            drnew.Item("pes_si_barcode") = mod_convert_data_APP_To_DB_Get_TEXT(str_pes_si_barcode)
            drnew.Item("pes_si_naziv") = mod_convert_data_APP_To_DB_Get_TEXT(str_pes_si_naziv)
            drnew.Item("pes_si_jmj") = mod_convert_data_APP_To_DB_Get_TEXT(str_pes_si_jmj)

            drnew.Item("pes_si_cijena_vpc") = row.Item("pes_si_cijena_vpc")
            drnew.Item("pes_si_pov_nak") = row.Item("pes_si_pov_nak")
            drnew.Item("pes_kolicina") = row.Item("pes_kolicina")
            drnew.Item("pes_rabat_postotak") = row.Item("pes_rabat_postotak")

            drnew.Item("pes_porez_postotak") = row.Item("pes_porez_postotak")

            drnew.Item("pes_uk_VPC") = row.Item("pes_uk_VPC")
            drnew.Item("pes_uk_PDV") = row.Item("pes_uk_PDV")
            drnew.Item("pes_uk_POV_NAK") = row.Item("pes_uk_POV_NAK")
            drnew.Item("pes_uk_MPC") = row.Item("pes_uk_MPC")

            RetTable.Rows.Add(drnew)
        Next

        Return RetTable
    End Function
End Module
