''' <summary>
''' Builds summary tables of totals by payment method and by tax group from two input tables that
''' the caller assigns: RekapitulacijaPoreza_DTable and
''' RekapitulacijaPoreza_PoVrstamaPlacanja_DTable. Each Fill method walks one input table row by row
''' and hands each row to an add-or-update helper. The helper scans its result table for a row with
''' the same key and either adds the incoming amounts to it or appends a new row. The UKUPNO and
''' per-payment SYS tables are created only in the constructor and no method here clears them, so
''' refilling on the same instance adds onto the earlier sums, while the other result tables are
''' rebuilt on each call. BELNERIO_FILL_TABLES must run before Fill_DataTable_PoNacinuPlacanja_SYS,
''' which reads the DETAILS table it builds.
''' </summary>
Public Class cls_custom_Belnerio_FIN_IZVJ_BEZ_CIGARETA

    Sub New()
        Try
            ' Receives one row per distinct (ID, name, postotak) tax entry from
            ' AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno; the column order here must match
            ' that method's Rows.Add call.
            RekapitulacijaPoreza_UKUPNO_DTable = New DataTable
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("ID", Type.GetType("System.Int32"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("name", Type.GetType("System.String"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("postotak", Type.GetType("System.Double"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("osnovica", Type.GetType("System.Double"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("porez", Type.GetType("System.Double"))

            ' Receives one row per sypl_id_pk from
            ' AddOrUpdate_RekapitulacijaPoreza_PoVrstamaPlacanja_TOTAL_SYS; the ten columns are
            ' filled positionally there, so adding or reordering a column here means changing that
            ' Rows.Add too.
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable = New DataTable
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("sypl_id_pk", Type.GetType("System.Int32"))
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("sypl_name_long", Type.GetType("System.String"))
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("rs_gpdv_id_fk", Type.GetType("System.Int32"))
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("rs_gpnp_id_fk", Type.GetType("System.Int32"))
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("gpdv_name", Type.GetType("System.String"))
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("gpnp_name", Type.GetType("System.String"))
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("TOTAL", Type.GetType("System.Double"))
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("PDV", Type.GetType("System.Double"))
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("PNP", Type.GetType("System.Double"))
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))

        Catch ex As Exception
            ' A failure while building either table is only logged, so the instance can be left
            ' with Nothing in one of them and later fills will then fail and log their own codes.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("96904000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public SelectedDay_Start As Date
    Public SelectedDay_End As Date
    ''' <summary>
    ''' Rebuilt by Fill_DataSet_Rekapitulacija_PoSvakomNacinuPlacanja; holds one DataTable per
    ''' np_name, each named after it.
    ''' </summary>
    Public RekapitulacijaPoreza_PoVrstamaPlacanja_DSet As DataSet
    ''' <summary>
    ''' Input table, assigned from outside before any fill; every method that reads it expects the
    ''' columns np_id_pk, np_name, sypl_id_pk, sypl_name_long, np_category_fk, np_sort, the
    ''' gpdv_/gpnp_ name, postotak and id columns, and TOTAL, PDV, PNP, OSNOVICA.
    ''' </summary>
    Public RekapitulacijaPoreza_PoVrstamaPlacanja_DTable As DataTable
    Public RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable As DataTable
    ''' <summary>
    ''' Input table for Fill_RekapitulacijaPoreza_Ukupno, assigned from outside; it needs the
    ''' rs_gpdv_id_fk/rs_gpnp_id_fk, name, postotak, PDV, PNP, OSNOVICA and TOTAL columns.
    ''' </summary>
    Public RekapitulacijaPoreza_DTable As DataTable
    Public RekapitulacijaPoreza_UKUPNO_DTable As DataTable
    ''' <summary>
    ''' Set to the UKUPNO table's DefaultView at the end of Fill_RekapitulacijaPoreza_Ukupno, so it
    ''' stays Nothing until that method completes.
    ''' </summary>
    Public RekapitulacijaPoreza_UKUPNO_DView As DataView

    ''' <summary>
    ''' MAIN and DETAILS are rebuilt by BELNERIO_FILL_TABLES; SYS is rebuilt by
    ''' Fill_DataTable_PoNacinuPlacanja_SYS from DETAILS.
    ''' </summary>
    Public Promet_PO_NACINU_PLACANJA_MAIN_DTable As DataTable
    Public Promet_PO_NACINU_PLACANJA_DETAILS_DTable As DataTable
    Public Promet_PO_NACINU_PLACANJA_SYS_DTable As DataTable

    Public tot_TOTAL As Double
    Public tot_OSNOVICA As Double
    Public tot_PDV As Double
    Public tot_PNP As Double

    ''' <summary>
    ''' Scratch values shared across calls of AddOrUpdateSysNaciniPlacanja; each call overwrites
    ''' them, so they carry no meaning between calls.
    ''' </summary>
    Private cur_SysPlacanje_ID As Integer
    Private cur_SysPlacanje_Name As String
    Private cur_TOTAL As Double
    Private cur_PDV As Double
    Private cur_PNP As Double

    ''' <summary>
    ''' Values of the incoming row in AddOrUpdateSysNaciniPlacanja, reset at the start of each call.
    ''' </summary>
    Private in_SysPlacanje_ID As Integer
    Private in_SysPlacanje_Name As String
    Private in_TOTAL As Double
    Private in_PDV As Double
    Private in_PNP As Double
    ''' <summary>
    ''' Set False at the start of every AddOrUpdateSysNaciniPlacanja call and True when a matching
    ''' category row is found.
    ''' </summary>
    Private PlacanjeExists As Boolean

    ''' <summary>
    ''' Groups the DETAILS rows by np_category_fk into a fresh SYS table, summing TOTAL per
    ''' category.
    ''' </summary>
    Public Sub Fill_DataTable_PoNacinuPlacanja_SYS()
        Try
            ' A new table on each call, so repeated calls do not double the sums, unlike the
            ' UKUPNO and per-payment SYS tables.
            Promet_PO_NACINU_PLACANJA_SYS_DTable = New DataTable
            Promet_PO_NACINU_PLACANJA_SYS_DTable.Columns.Add("np_category_fk", Type.GetType("System.Int32"))
            Promet_PO_NACINU_PLACANJA_SYS_DTable.Columns.Add("sypl_name_long", Type.GetType("System.String"))
            Promet_PO_NACINU_PLACANJA_SYS_DTable.Columns.Add("TOTAL", Type.GetType("System.Double"))
            ' DETAILS must be filled by BELNERIO_FILL_TABLES first. If it is Nothing, the error is
            ' logged as 96904001 and the new SYS table stays empty.
            Dim RowCount As Integer = Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count
            ' DETAILS already has one row per np_id_pk; several np_id_pk rows that share a
            ' category collapse here into one SYS row.
            For i As Integer = 0 To RowCount - 1
                AddOrUpdateSysNaciniPlacanja(Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(i))
            Next
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("96904001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Adds inRow's TOTAL to the SYS row with the same np_category_fk, or appends a new row for
    ''' that category.
    ''' </summary>
    Public Sub AddOrUpdateSysNaciniPlacanja(ByVal inRow As DataRow)
        Try
            ' The count is taken before the scan; since the method adds at most one row and only
            ' after the loop, the count stays valid throughout.
            Dim held_SysPlacanje_Row_Count As Integer = Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count
            PlacanjeExists = False
            in_SysPlacanje_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(inRow("np_category_fk"))
            in_SysPlacanje_Name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inRow("sypl_name_long"))
            in_TOTAL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("TOTAL"))

            ' Stops at the first row with the same category id; the name is read but takes no part
            ' in the match.
            For i As Integer = 0 To held_SysPlacanje_Row_Count - 1
                cur_SysPlacanje_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(i)("np_category_fk"))
                cur_SysPlacanje_Name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(i)("sypl_name_long"))
                cur_TOTAL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(i)("TOTAL"))
                If in_SysPlacanje_ID = cur_SysPlacanje_ID Then
                    Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(i)("TOTAL") = cur_TOTAL + in_TOTAL
                    PlacanjeExists = True
                    Exit For
                End If
            Next
            ' A category seen first with a TOTAL of 0 gets no row; a later nonzero row of the same
            ' category creates it. Example: DETAILS rows (cat 1, 10), (cat 2, 0), (cat 1, 5) give
            ' SYS (cat 1, 15) only.
            If Not PlacanjeExists Then
                If Not in_TOTAL = 0 Then
                    ' The raw inRow values are stored, so the new row takes whatever the DETAILS
                    ' row held, not the converted in_ values.
                    Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Add(inRow("np_category_fk"), inRow("sypl_name_long"), inRow("TOTAL"))
                End If
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("96904002" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Splits the PoVrstamaPlacanja input rows into one table per np_name inside a new DataSet,
    ''' copying the tax columns of each row unchanged. There is no Try here, so a missing column or
    ''' a Nothing input table raises to the caller.
    ''' </summary>
    Public Sub Fill_DataSet_Rekapitulacija_PoSvakomNacinuPlacanja()
        ' Replaced on each call, so the tables from an earlier call are dropped rather than
        ' extended.
        RekapitulacijaPoreza_PoVrstamaPlacanja_DSet = New DataSet
        Dim RowCount As Integer = RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows.Count

        Dim NP_ID As Integer
        Dim NP_NAME As String
        Dim ROW_BUFF As DataTable
        For i As Integer = 0 To RowCount - 1
            NP_ID = RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("np_id_pk")
            NP_NAME = RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("np_name")
            ' Tables are looked up by np_name, not by np_id_pk, so two payment methods with the
            ' same name share one table.
            ROW_BUFF = GetNPRekap_DTable(NP_NAME)
            ' Only the first row of a name creates and registers a table; later rows of that name
            ' append to it, which keeps the DataSet free of duplicate table names.
            If ROW_BUFF Is Nothing Then
                ROW_BUFF = GetEmptyRekap_DTable(NP_NAME)
                RekapitulacijaPoreza_PoVrstamaPlacanja_DSet.Tables.Add(ROW_BUFF)
            End If

            ' Values are passed by position and must follow the column order of
            ' GetEmptyRekap_DTable: gpdv_name, gpdv_postotak, rs_gpdv_id_fk, gpnp_name,
            ' gpnp_postotak, rs_gpnp_id_fk, OSNOVICA, PNP, PDV, TOTAL.
            ROW_BUFF.Rows.Add(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("gpdv_name"),
                               RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("gpdv_postotak"),
                               RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("rs_gpdv_id_fk"),
                               RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("gpnp_name"),
                               RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("gpnp_postotak"),
                               RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("rs_gpnp_id_fk"),
                               RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("OSNOVICA"),
                               RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("PNP"),
                               RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("PDV"),
                               RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("TOTAL"))
        Next

    End Sub

    ''' <summary>
    ''' Returns a new, empty table with the ten per-row tax columns, named DTableName so
    ''' GetNPRekap_DTable can find it again in the DataSet.
    ''' </summary>
    Public Function GetEmptyRekap_DTable(ByVal DTableName As String) As DataTable
        Dim RekapKupacPlacanje_DTable As DataTable
        RekapKupacPlacanje_DTable = New DataTable
        RekapKupacPlacanje_DTable.TableName = DTableName
        RekapKupacPlacanje_DTable.Columns.Add("gpdv_name", Type.GetType("System.String"))
        RekapKupacPlacanje_DTable.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
        RekapKupacPlacanje_DTable.Columns.Add("rs_gpdv_id_fk", Type.GetType("System.Int32"))
        RekapKupacPlacanje_DTable.Columns.Add("gpnp_name", Type.GetType("System.String"))
        RekapKupacPlacanje_DTable.Columns.Add("gpnp_postotak", Type.GetType("System.Double"))
        RekapKupacPlacanje_DTable.Columns.Add("rs_gpnp_id_fk", Type.GetType("System.Int32"))
        RekapKupacPlacanje_DTable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
        RekapKupacPlacanje_DTable.Columns.Add("PNP", Type.GetType("System.Double"))
        RekapKupacPlacanje_DTable.Columns.Add("PDV", Type.GetType("System.Double"))
        RekapKupacPlacanje_DTable.Columns.Add("TOTAL", Type.GetType("System.Double"))
        Return RekapKupacPlacanje_DTable
    End Function

    ''' <summary>
    ''' Returns the first table in the current per-payment DataSet whose TableName equals
    ''' PlacanjeName, or Nothing if none does. The DataSet must already exist, so this is meant to
    ''' be called after Fill_DataSet_Rekapitulacija_PoSvakomNacinuPlacanja has created it.
    ''' </summary>
    Public Function GetNPRekap_DTable(ByVal PlacanjeName As String) As DataTable
        Dim CurTableName As String
        Dim VratiTable As DataTable = Nothing
        Dim TotalTabele As Integer = RekapitulacijaPoreza_PoVrstamaPlacanja_DSet.Tables.Count
        For i As Integer = 0 To TotalTabele - 1
            CurTableName = RekapitulacijaPoreza_PoVrstamaPlacanja_DSet.Tables(i).TableName
            ' Plain string equality on the name.
            If CurTableName = PlacanjeName Then
                VratiTable = RekapitulacijaPoreza_PoVrstamaPlacanja_DSet.Tables(i)
                Exit For
            End If
        Next
        Return VratiTable
    End Function


#Region "REKAPITULACIJA UKUPNO TABLE"

    ''' <summary>
    ''' Sums each tax entry across all rows of RekapitulacijaPoreza_DTable into the UKUPNO table,
    ''' giving one row per distinct (ID, name, postotak). Each input row can add two entries, one
    ''' for its gpdv group and one for its gpnp group, and both get the row's OSNOVICA as their
    ''' base.
    ''' </summary>
    Public Sub Fill_RekapitulacijaPoreza_Ukupno()
        Try
            Dim RowCount As Integer = RekapitulacijaPoreza_DTable.Rows.Count
            Dim GPDV_ID As String
            Dim GPNP_ID As String
            Dim GPDV_NAME As String
            Dim GPNP_NAME As String
            Dim GPDV_Postotak As Double
            Dim GPNP_Postotak As Double
            Dim PDV As Double
            Dim PNP As Double
            Dim OSNOVICA As Double
            Dim TOTAL As Double
            For i As Integer = 0 To RowCount - 1
                ' The ids are read as integers and kept in String variables; the comparisons with
                ' -1 and the Integer parameter below convert them back.
                GPDV_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_DTable.Rows(i)("rs_gpdv_id_fk"))
                GPNP_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_DTable.Rows(i)("rs_gpnp_id_fk"))
                GPDV_NAME = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_DTable.Rows(i)("gpdv_name"))
                GPNP_NAME = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_DTable.Rows(i)("gpnp_name"))
                ' Rates and amounts are rounded to 2 decimals before use, so equal rates stored
                ' with small float differences still match exactly in the Double comparison of the
                ' add-or-update step.
                GPDV_Postotak = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i)("gpdv_postotak")), 2)
                GPNP_Postotak = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i)("gpnp_postotak")), 2)
                PDV = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i)("PDV")), 2)
                PNP = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i)("PNP")), 2)
                OSNOVICA = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i)("OSNOVICA")), 2)
                TOTAL = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i)("TOTAL")), 2)

                ' An id of -1 skips that tax entry for the row. Example: row with rs_gpdv_id_fk 3,
                ' postotak 25, OSNOVICA 100, PDV 25 and rs_gpnp_id_fk -1 adds only (3, gpdv_name,
                ' 25, 100, 25).
                If Not GPDV_ID = -1 Then
                    AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(GPDV_ID, GPDV_NAME, GPDV_Postotak, OSNOVICA, PDV)
                End If

                ' The same OSNOVICA is added again under the gpnp entry, so a row carrying both
                ' taxes counts its base once in each tax's row.
                If Not GPNP_ID = -1 Then
                    AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(GPNP_ID, GPNP_NAME, GPNP_Postotak, OSNOVICA, PNP)
                End If
            Next

            ' Refreshed after the loop; if an exception occurs inside the loop this line is
            ' skipped and the view keeps its previous value.
            RekapitulacijaPoreza_UKUPNO_DView = RekapitulacijaPoreza_UKUPNO_DTable.DefaultView

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("96904003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Adds Osnovica and Porez to the UKUPNO row whose ID, name and postotak all equal the
    ''' arguments, or appends a new row when none does.
    ''' </summary>
    Public Sub AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(ByVal PorezID As Integer, ByVal PorezName As String, ByVal Postotak As Double, ByVal Osnovica As Double, ByVal Porez As Double)
        Try
            Dim RowCount As Integer = RekapitulacijaPoreza_UKUPNO_DTable.Rows.Count
            Dim held_ID As Integer
            Dim held_Osnovica As Double
            Dim held_Posto As Double
            Dim held_Porez As Double
            Dim held_Name As String
            Dim held_Log_ExistMunic As Boolean = False
            ' No Exit For: every matching row is updated, though only this method adds rows and it
            ' never adds a second row with the same key.
            For i As Integer = 0 To RowCount - 1
                held_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("ID"))
                held_Name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("name"))
                held_Posto = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("postotak"))
                held_Osnovica = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("osnovica"))
                held_Porez = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("porez"))
                ' Postotak is matched with exact Double equality, so 25 and 25.0000001 would form
                ' separate rows; the caller's rounding prevents that.
                If held_ID = PorezID And PorezName = held_Name And Postotak = held_Posto Then
                    ' The stored values are read again here instead of using held_Osnovica and
                    ' held_Porez; the result is the same.
                    RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("osnovica") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("osnovica")) + Osnovica
                    RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("porez") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(i)("porez")) + Porez
                    held_Log_ExistMunic = True
                End If
            Next
            ' Example: after (3, "A", 25, 100, 25), a call with (3, "A", 25, 40, 10) makes the row
            ' (3, "A", 25, 140, 35); a call with postotak 13 appends a second row for ID 3.
            If Not held_Log_ExistMunic Then
                ' The argument order follows the UKUPNO columns: ID, name, postotak, osnovica,
                ' porez.
                RekapitulacijaPoreza_UKUPNO_DTable.Rows.Add(mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(PorezID), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(PorezName), Postotak, Osnovica, Porez)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("96904004" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region


#Region "REKAPITUALCIJA SA SVE NACINE"


    ''' <summary>
    ''' Sums TOTAL, PDV and PNP of each PoVrstamaPlacanja input row into the SYS table, one row per
    ''' sypl_id_pk, and recomputes OSNOVICA for each.
    ''' </summary>
    Public Sub Fill_DataTable_RekapitulacijaPoreza_PoVrstamaPlacanja_TOTAL_SYS()
        Try
            Dim RowCount As Integer = RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows.Count
            Dim Total As Double
            Dim PDV As Double
            Dim PNP As Double
            Dim GPDV_POS As Double
            Dim GPNP_POS As Double
            Dim GPDV_ID As Integer
            Dim GPNP_ID As Integer
            Dim GPDV_Name As String
            Dim GPNP_Name As String
            Dim SYS_PLACANJE_ID As Integer
            Dim SYS_PLACANJE_NAME As String

            For i As Integer = 0 To RowCount - 1
                Total = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("TOTAL"))
                PDV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("PDV"))
                PNP = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("PNP"))
                ' The two rates are read but not passed on; the SYS table has no rate columns.
                GPDV_POS = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("gpdv_postotak"))
                GPNP_POS = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("gpnp_postotak"))
                GPDV_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("rs_gpdv_id_fk"))
                GPNP_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("rs_gpnp_id_fk"))
                GPDV_Name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("gpdv_name"))
                GPNP_Name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("gpnp_name"))
                ' The np_ values are read and then overwritten by the next two lines, so only
                ' sypl_id_pk and sypl_name_long reach the add-or-update call; the np_id_pk and
                ' np_name columns must still exist, or the read throws and the loop stops.
                SYS_PLACANJE_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("np_id_pk"))
                SYS_PLACANJE_NAME = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("np_name"))
                SYS_PLACANJE_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("sypl_id_pk"))
                SYS_PLACANJE_NAME = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("sypl_name_long"))
                AddOrUpdate_RekapitulacijaPoreza_PoVrstamaPlacanja_TOTAL_SYS(SYS_PLACANJE_ID, SYS_PLACANJE_NAME, Total, PDV, PNP, GPDV_ID, GPNP_ID, GPDV_Name, GPNP_Name)
            Next
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("96904005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the incoming TOTAL, PDV and PNP to the SYS row with the same sypl_id_pk, or appends a
    ''' new row. The tax group ids and names are stored only when the row is created, so the first
    ''' input row of a payment type decides them.
    ''' </summary>
    Public Sub AddOrUpdate_RekapitulacijaPoreza_PoVrstamaPlacanja_TOTAL_SYS(ByVal in_SysPlacanjeID As Integer, ByVal in_SysPlacanjeName As String, ByVal in_TOTAL As Double, ByVal in_PDV As Double, ByVal in_PNP As Double, ByVal in_PDV_ID As Integer, ByVal in_PNP_ID As Integer, ByVal in_PDV_Name As String, ByVal in_PNP_Name As String)
        Try
            Dim held_NP_COUNT As Integer = RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows.Count
            Dim held_SYS_PLACANJE_ID As Integer
            Dim held_SYS_PLACANJE_NAME As String
            Dim held_SYS_PLACANJE_TOTAL As Double
            Dim held_SYS_PLACANJE_PDV As Double
            Dim held_SYS_PLACANJE_PNP As Double
            Dim held_SYS_PLACANJE_OSNOVICA As Double
            Dim held_Log_PlacanjeSysExists As Boolean = False
            For i As Integer = 0 To held_NP_COUNT - 1
                held_SYS_PLACANJE_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(i)("sypl_id_pk"))
                held_SYS_PLACANJE_NAME = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(i)("sypl_name_long"))
                held_SYS_PLACANJE_TOTAL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(i)("TOTAL"))
                held_SYS_PLACANJE_PDV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(i)("PDV"))
                held_SYS_PLACANJE_PNP = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(i)("PNP"))
                ' The held base is derived again from the stored TOTAL minus PDV minus PNP,
                ' rounded to 2 decimals, rather than read from the OSNOVICA column.
                held_SYS_PLACANJE_OSNOVICA = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(held_SYS_PLACANJE_TOTAL - held_SYS_PLACANJE_PDV - held_SYS_PLACANJE_PNP, 2)

                If held_SYS_PLACANJE_ID = in_SysPlacanjeID Then
                    RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(i)("PDV") = held_SYS_PLACANJE_PDV + in_PDV
                    RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(i)("PNP") = held_SYS_PLACANJE_PNP + in_PNP
                    RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(i)("TOTAL") = held_SYS_PLACANJE_TOTAL + in_TOTAL
                    ' Example: held TOTAL 125, PDV 25, PNP 0 gives a held base of 100; incoming
                    ' 62.5, 12.5, 0 leave TOTAL 187.5, PDV 37.5 and OSNOVICA 100 + 62.5 - 12.5 - 0
                    ' = 150.
                    RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(i)("OSNOVICA") = held_SYS_PLACANJE_OSNOVICA + in_TOTAL - in_PDV - in_PNP
                    held_Log_PlacanjeSysExists = True
                End If

            Next

            ' The values are passed by position in the SYS column order set in the constructor;
            ' OSNOVICA for a new row is in_TOTAL - in_PDV - in_PNP without rounding.
            If Not held_Log_PlacanjeSysExists Then
                RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows.Add(in_SysPlacanjeID, in_SysPlacanjeName, in_PDV_ID, in_PNP_ID, in_PDV_Name, in_PNP_Name, in_TOTAL, in_PDV, in_PNP, in_TOTAL - in_PDV - in_PNP)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("96904006" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Rebuilds the MAIN and DETAILS tables from RekapitulacijaPoreza_PoVrstamaPlacanja_DTable,
    ''' both keyed by np_id_pk. There is no Try, so a missing input table or column raises to the
    ''' caller and can leave the two tables partly filled.
    ''' </summary>
    Public Sub BELNERIO_FILL_TABLES()

        ' MAIN keeps np_sort and the PDV and PNP sums, which DETAILS does not carry.
        Promet_PO_NACINU_PLACANJA_MAIN_DTable = New DataTable
        Promet_PO_NACINU_PLACANJA_MAIN_DTable.Columns.Add("np_id_pk", Type.GetType("System.Int32"))
        Promet_PO_NACINU_PLACANJA_MAIN_DTable.Columns.Add("np_name", Type.GetType("System.String"))
        Promet_PO_NACINU_PLACANJA_MAIN_DTable.Columns.Add("np_category_fk", Type.GetType("System.Int32"))
        Promet_PO_NACINU_PLACANJA_MAIN_DTable.Columns.Add("sypl_name_long", Type.GetType("System.String"))
        Promet_PO_NACINU_PLACANJA_MAIN_DTable.Columns.Add("np_sort", Type.GetType("System.Int32"))
        Promet_PO_NACINU_PLACANJA_MAIN_DTable.Columns.Add("TOTAL", Type.GetType("System.Double"))
        Promet_PO_NACINU_PLACANJA_MAIN_DTable.Columns.Add("PDV", Type.GetType("System.Double"))
        Promet_PO_NACINU_PLACANJA_MAIN_DTable.Columns.Add("PNP", Type.GetType("System.Double"))

        Promet_PO_NACINU_PLACANJA_DETAILS_DTable = New DataTable
        Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Columns.Add("np_id_pk", Type.GetType("System.Int32"))
        Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Columns.Add("np_name", Type.GetType("System.String"))
        Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Columns.Add("np_category_fk", Type.GetType("System.Int32"))
        Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Columns.Add("sypl_name_long", Type.GetType("System.String"))
        Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Columns.Add("TOTAL", Type.GetType("System.Double"))

        ' Each input row goes to both helpers in turn, so MAIN and DETAILS always end up with the
        ' same np_id_pk rows and the same TOTAL sums.
        For Each row As DataRow In RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows
            Belnerio_AD_OR_UPDATE_Promet_PO_NACINU_PLACANJA_MAIN_DTable(row)
            Belnerio_AD_OR_UPDATE_Promet_PO_NACINU_PLACANJA_DETAILS_DTable(row)
        Next
    End Sub

    ''' <summary>
    ''' Adds inRow's TOTAL, PDV and PNP to the MAIN row with the same np_id_pk, or appends a copy of
    ''' inRow's columns when there is none.
    ''' </summary>
    Private Sub Belnerio_AD_OR_UPDATE_Promet_PO_NACINU_PLACANJA_MAIN_DTable(ByVal inRow As DataRow)

        Dim PP_ROW_ID As Integer
        Dim PP_FIND_ID As Boolean = False
        Dim in_np_id As Integer = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(inRow("np_id_pk"))

        ' Stops at the first match; the name, category and sort columns of an existing row keep
        ' the values of the first input row with that id.
        For Each row As DataRow In Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows
            PP_ROW_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(row("np_id_pk"))

            If PP_ROW_ID = in_np_id Then
                PP_FIND_ID = True
                ' Both sides go through the double converter before adding, so a stored value and
                ' an incoming one are summed as Doubles.
                row("TOTAL") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(row("TOTAL")) + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("TOTAL"))
                row("PDV") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(row("PDV")) + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("PDV"))
                row("PNP") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(row("PNP")) + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("PNP"))
                Exit For
            End If
        Next

        If PP_FIND_ID = False Then
            Dim ROW_new As DataRow
            ROW_new = Promet_PO_NACINU_PLACANJA_MAIN_DTable.NewRow
            ROW_new("np_id_pk") = inRow("np_id_pk")
            ROW_new("np_name") = inRow("np_name")
            ROW_new("np_category_fk") = inRow("np_category_fk")
            ROW_new("sypl_name_long") = inRow("sypl_name_long")
            ' The input table must have an np_sort column; it is copied only here, when a row is
            ' first created.
            ROW_new("np_sort") = inRow("np_sort")
            ROW_new("TOTAL") = inRow("TOTAL")
            ROW_new("PDV") = inRow("PDV")
            ROW_new("PNP") = inRow("PNP")
            Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows.Add(ROW_new)
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as the MAIN helper but sums TOTAL only; its output is what
    ''' Fill_DataTable_PoNacinuPlacanja_SYS later groups by category.
    ''' </summary>
    Private Sub Belnerio_AD_OR_UPDATE_Promet_PO_NACINU_PLACANJA_DETAILS_DTable(ByVal inRow As DataRow)

        Dim PP_FIND_ID As Boolean = False
        Dim row_id As Integer
        Dim in_np_id As Integer = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(inRow("np_id_pk"))
        For Each row As DataRow In Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows
            row_id = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(row("np_id_pk"))
            If row_id = in_np_id Then
                PP_FIND_ID = True
                ' Example: input rows (np 4, TOTAL 30) and (np 4, TOTAL 20) leave one DETAILS row
                ' for np 4 with TOTAL 50.
                row("TOTAL") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(row("TOTAL")) + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("TOTAL"))
                Exit For
            End If
        Next

        ' A new row copies inRow's values as they are, including a TOTAL of 0.
        If PP_FIND_ID = False Then
            Dim ROW_new As DataRow
            ROW_new = Promet_PO_NACINU_PLACANJA_DETAILS_DTable.NewRow
            ROW_new("np_id_pk") = inRow("np_id_pk")
            ROW_new("np_name") = inRow("np_name")
            ROW_new("np_category_fk") = inRow("np_category_fk")
            ROW_new("sypl_name_long") = inRow("sypl_name_long")
            ROW_new("TOTAL") = inRow("TOTAL")
            Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Add(ROW_new)
        End If

    End Sub
    Public CurGrafDisplayType As mod_CONSTANTS.Enum_ChartType

End Class
