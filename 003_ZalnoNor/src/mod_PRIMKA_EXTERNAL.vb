''' <summary>
''' Copies each row of a DataView of line records into a new DataTable. The four text columns pass
''' through the shared DB-to-app text helper, are cut to fixed lengths and go back through the
''' app-to-DB helper, while keys, prices, quantities and totals pass unchanged. Three copy functions
''' share this loop: two fill a table from the shared empty-table builder, and one fills the table
''' from the builder defined in this module. No state is kept between calls, and each call builds
''' and returns its own table while only reading the caller's view.
''' </summary>
Module mod_PRIMKA_EXTERNAL
    '==========================================================================
    Public Function mod_get_datatable_DB_PRIMKA_EXTERNAL_XXXX(ByVal in_DView As DataView)

        ' The function declares no return type, so callers get this table back typed as Object.
        Dim var_datatable As DataTable
        ' The target columns come from the shared empty-table builder, so every name written below
        ' must exist there or the assignment throws.
        var_datatable = mod_DATATABLE_GET_EMPTY.mod_datatables_empty_Get_PRIMKE_EXTERNAL_STAVKE()

        Dim var_sif As String
        Dim var_bar As String
        Dim var_naz As String
        Dim var_jmj As String

        '------------------
        Dim var_new_datarow As DataRow

        ' Rows are copied in the view's current sort and filter order, not the order of the
        ' underlying table.
        For Each row As DataRowView In in_DView

            ' Length is read straight after this call, so the helper must return a string and not
            ' Nothing for these four columns.
            var_sif = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(row("pes_si_sifra"))
            var_bar = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(row("pes_si_barcode"))
            var_naz = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(row("pes_si_naziv"))
            var_jmj = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(row("pes_si_jmj"))

            ' Keeps the first 50 characters. For example, a 63-character code is stored as
            ' characters 1 to 50.
            If var_sif.Length > 50 Then
                var_sif = var_sif.Substring(0, 50)
            End If
            '-----------------------------------------
            If var_bar.Length > 50 Then
                var_bar = var_bar.Substring(0, 50)
            End If
            '-----------------------------------------
            If var_naz.Length > 50 Then
                var_naz = var_naz.Substring(0, 50)
            End If
            '-----------------------------------------
            If var_jmj.Length > 10 Then
                ' The unit is held to 10 characters. A 14-character unit keeps characters 1 to 10,
                ' while one of exactly 10 stays whole because the test is strictly greater than.
                var_jmj = var_jmj.Substring(0, 10)
            End If
            '-----------------------------------------

            var_new_datarow = var_datatable.NewRow
            ' Keys, prices, quantities and totals are copied as they are, with no rounding or
            ' recalculation.
            var_new_datarow("pes_id_pk") = row("pes_id_pk")
            ' If the view lacks any of the source columns read here, the DataRowView indexer
            ' throws, and the call ends with no table returned.
            var_new_datarow("pes_pez_id_fk") = row("pes_pez_id_fk")
            ' The cut happens before the app-to-DB helper runs, so the length limits apply to the
            ' app-side string, not to whatever that helper hands back.
            var_new_datarow("pes_si_sifra") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_sif)
            var_new_datarow("pes_si_barcode") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_bar)

            var_new_datarow("pes_si_naziv") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_naz)
            var_new_datarow("pes_si_jmj") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_jmj)

            ' A DBNull in a source column is copied as DBNull; nothing here turns it into zero.
            var_new_datarow("pes_si_cijena_vpc") = row("pes_si_cijena_vpc")
            var_new_datarow("pes_si_pov_nak") = row("pes_si_pov_nak")

            var_new_datarow("pes_kolicina") = row("pes_kolicina")
            var_new_datarow("pes_rabat_postotak") = row("pes_rabat_postotak")

            var_new_datarow("pes_porez_postotak") = row("pes_porez_postotak")

            var_new_datarow("pes_uk_VPC") = row("pes_uk_VPC")
            var_new_datarow("pes_uk_PDV") = row("pes_uk_PDV")

            var_new_datarow("pes_uk_POV_NAK") = row("pes_uk_POV_NAK")
            var_new_datarow("pes_uk_MPC") = row("pes_uk_MPC")

            ' Rows are added, not merged, so they stay in the Added state and duplicate keys in
            ' the view give duplicate rows.
            var_datatable.Rows.Add(var_new_datarow)
        Next


        ' An empty view gives a table with all its columns and no rows.
        Return var_datatable

    End Function
    ''' <summary>
    ''' Same copy and cut rules as the function above, into the same shared empty table.
    ''' </summary>
    Public Function mod_get_datatable_DB_PRIMKA_EXTERNAL(ByVal in_DView As DataView)

        ' This body matches the function above step for step, so a change to the cut limits or the
        ' copied columns has to be made in both.
        Dim var_datatable As DataTable
        var_datatable = mod_DATATABLE_GET_EMPTY.mod_datatables_empty_Get_PRIMKE_EXTERNAL_STAVKE()


        Dim var_sif As String
        Dim var_bar As String
        Dim var_naz As String
        Dim var_jmj As String

        '------------------
        Dim var_new_datarow As DataRow

        For Each row As DataRowView In in_DView

            var_sif = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(row("pes_si_sifra"))
            var_bar = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(row("pes_si_barcode"))
            var_naz = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(row("pes_si_naziv"))
            var_jmj = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(row("pes_si_jmj"))

            If var_sif.Length > 50 Then
                var_sif = var_sif.Substring(0, 50)
            End If
            '-----------------------------------------
            If var_bar.Length > 50 Then
                var_bar = var_bar.Substring(0, 50)
            End If
            '-----------------------------------------
            If var_naz.Length > 50 Then
                var_naz = var_naz.Substring(0, 50)
            End If
            '-----------------------------------------
            If var_jmj.Length > 10 Then
                var_jmj = var_jmj.Substring(0, 10)
            End If
            '-----------------------------------------

            var_new_datarow = var_datatable.NewRow
            var_new_datarow("pes_id_pk") = row("pes_id_pk")
            var_new_datarow("pes_pez_id_fk") = row("pes_pez_id_fk")
            var_new_datarow("pes_si_sifra") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_sif)
            var_new_datarow("pes_si_barcode") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_bar)

            var_new_datarow("pes_si_naziv") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_naz)
            var_new_datarow("pes_si_jmj") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_jmj)

            var_new_datarow("pes_si_cijena_vpc") = row("pes_si_cijena_vpc")
            var_new_datarow("pes_si_pov_nak") = row("pes_si_pov_nak")

            var_new_datarow("pes_kolicina") = row("pes_kolicina")
            var_new_datarow("pes_rabat_postotak") = row("pes_rabat_postotak")

            var_new_datarow("pes_porez_postotak") = row("pes_porez_postotak")

            var_new_datarow("pes_uk_VPC") = row("pes_uk_VPC")
            var_new_datarow("pes_uk_PDV") = row("pes_uk_PDV")

            var_new_datarow("pes_uk_POV_NAK") = row("pes_uk_POV_NAK")
            var_new_datarow("pes_uk_MPC") = row("pes_uk_MPC")

            var_datatable.Rows.Add(var_new_datarow)
        Next


        ' As above, an empty view returns an empty table, and the view's own table is never
        ' changed.
        Return var_datatable





    End Function
    ''' <summary>
    ''' Builds the local empty line table. Its column names match the ones the copy functions write.
    ''' </summary>
    Public Function mod_datatables_empty_Get_PRIMKA_EXTERNAL_STAVKE() As DataTable
        ' New DataColumns allow DBNull, are not unique and have no maximum length by default, so
        ' this table accepts null numbers and repeated pes_id_pk values.
        Dim var_datatable As New DataTable

        var_datatable.Columns.Add("pes_id_pk", Type.GetType("System.Int32"))
        var_datatable.Columns.Add("pes_pez_id_fk", Type.GetType("System.Int32"))

        var_datatable.Columns.Add("pes_si_sifra", Type.GetType("System.String"))
        var_datatable.Columns.Add("pes_si_barcode", Type.GetType("System.String"))

        var_datatable.Columns.Add("pes_si_naziv", Type.GetType("System.String"))
        var_datatable.Columns.Add("pes_si_jmj", Type.GetType("System.String"))

        ' Double columns hold binary floating-point values, so decimal amounts such as 0.1 are
        ' stored approximately.
        var_datatable.Columns.Add("pes_si_cijena_vpc", Type.GetType("System.Double"))
        var_datatable.Columns.Add("pes_si_pov_nak", Type.GetType("System.Double"))

        var_datatable.Columns.Add("pes_kolicina", Type.GetType("System.Double"))
        var_datatable.Columns.Add("pes_rabat_postotak", Type.GetType("System.Double"))
        ' The tax percent is Int32, while every other numeric column here is Double.
        var_datatable.Columns.Add("pes_porez_postotak", Type.GetType("System.Int32"))

        var_datatable.Columns.Add("pes_uk_VPC", Type.GetType("System.Double"))
        var_datatable.Columns.Add("pes_uk_PDV", Type.GetType("System.Double"))
        var_datatable.Columns.Add("pes_uk_POV_NAK", Type.GetType("System.Double"))
        var_datatable.Columns.Add("pes_uk_MPC", Type.GetType("System.Double"))

        ' Each call returns a new table, so one caller filling it does not affect another.
        Return var_datatable

    End Function

    ''' <summary>
    ''' Uses the local empty table from above instead of the shared builder.
    ''' </summary>
    Public Function mod_get_datatable_DB_EXTERNAL_PRIMKA_STAVKE(ByVal in_DView As DataView)

        Dim var_datatable As DataTable
        ' Because the table comes from the builder above, the column types are exactly those
        ' listed there, including the Int32 tax percent.
        var_datatable = mod_datatables_empty_Get_PRIMKA_EXTERNAL_STAVKE()


        Dim var_sif As String
        Dim var_bar As String
        Dim var_naz As String
        Dim var_jmj As String

        '------------------
        Dim var_new_datarow As DataRow

        For Each row As DataRowView In in_DView

            var_sif = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(row("pes_si_sifra"))
            var_bar = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(row("pes_si_barcode"))
            var_naz = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(row("pes_si_naziv"))
            var_jmj = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(row("pes_si_jmj"))

            ' Only the code, name and unit are cut in this function.
            If var_sif.Length > 50 Then
                var_sif = var_sif.Substring(0, 50)
            End If
            '-----------------------------------------
            If var_naz.Length > 50 Then
                var_naz = var_naz.Substring(0, 50)
            End If
            '-----------------------------------------
            If var_jmj.Length > 10 Then
                var_jmj = var_jmj.Substring(0, 10)
            End If
            '-----------------------------------------

            var_new_datarow = var_datatable.NewRow
            var_new_datarow("pes_id_pk") = row("pes_id_pk")
            var_new_datarow("pes_pez_id_fk") = row("pes_pez_id_fk")
            var_new_datarow("pes_si_sifra") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_sif)
            ' The barcode is written at whatever length the view supplies. This table's String
            ' column sets no maximum length, so a longer value is kept whole.
            var_new_datarow("pes_si_barcode") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_bar)

            var_new_datarow("pes_si_naziv") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_naz)
            var_new_datarow("pes_si_jmj") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_jmj)

            var_new_datarow("pes_si_cijena_vpc") = row("pes_si_cijena_vpc")
            var_new_datarow("pes_si_pov_nak") = row("pes_si_pov_nak")

            var_new_datarow("pes_kolicina") = row("pes_kolicina")
            var_new_datarow("pes_rabat_postotak") = row("pes_rabat_postotak")

            ' DataRow converts each assigned value to the column type. Here the tax value is
            ' converted to Int32, and a value that cannot be converted throws on assignment.
            var_new_datarow("pes_porez_postotak") = row("pes_porez_postotak")

            var_new_datarow("pes_uk_VPC") = row("pes_uk_VPC")
            var_new_datarow("pes_uk_PDV") = row("pes_uk_PDV")

            var_new_datarow("pes_uk_POV_NAK") = row("pes_uk_POV_NAK")
            var_new_datarow("pes_uk_MPC") = row("pes_uk_MPC")

            ' If any assignment or Add throws, the exception leaves the function and the partly
            ' filled table is not returned.
            var_datatable.Rows.Add(var_new_datarow)
        Next


        Return var_datatable

    End Function


End Module
