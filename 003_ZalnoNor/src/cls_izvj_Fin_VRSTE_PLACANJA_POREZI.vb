''' <summary>
''' Sums report rows that callers load into the public tables, producing summary tables for grids
''' and charts, and keeps the selected period and shift alongside them. There are three separate
''' paths. Detail rows are summed per np_category_fk into Promet_PO_NACINU_PLACANJA_SYS_DTable. Tax
''' rows are summed per tax ID, name and rate into RekapitulacijaPoreza_UKUPNO_DTable. Per-payment
''' tax rows are either split into one DataSet table per np_name or summed per sypl_id_pk. Each
''' summing path scans its result table row by row, then adds to a matching row or appends a new
''' one. Most methods catch and log exceptions, so a failure leaves partial results and the caller
''' gets no signal.
''' </summary>
Public Class cls_izvj_Fin_VRSTE_PLACANJA_POREZI

    '*** Varijable koje ažuriramo odmah čim se odabere nova operacija, da sve varijable izvještaja automatski ažuriramo na odabrani period, te ostali atributi forme
    Public enum_PeriodType As Enum_Period_Type
    Public SelectedDay As Date                              ' Kao currently odabrani dan! Ažurira se koristeći BTNovi i navig button. 
    Public SelectedDay_Start As Date                        ' Početak currently odabranog Perioda vremena
    Public SelectedDay_End As Date                          ' Kraj currently odabranog Perioda vremena

    Public Smjena_Naziv As String
    Public Smjena_DateStart As Date
    Public Smjena_DateEnd As Date

    '*** Varijable za ovaj izvjestaj
    Public RekapitulacijaPoreza_PoVrstamaPlacanja_DSet As DataSet
    ''' <summary>
    ''' Input table that callers assign before either per-payment method runs; it needs np_id_pk,
    ''' np_name, sypl_id_pk, sypl_name_long, the gpdv/gpnp name, rate and ID columns, and OSNOVICA,
    ''' PDV, PNP and TOTAL.
    ''' </summary>
    Public RekapitulacijaPoreza_PoVrstamaPlacanja_DTable As DataTable
    Public RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable As DataTable    '... potreban pri prikazu GRID - a!

    ''' <summary>
    ''' Input for Fill_RekapitulacijaPoreza_Ukupno, read by column name; each row carries one PDV
    ''' and one PNP tax reference.
    ''' </summary>
    Public RekapitulacijaPoreza_DTable As DataTable
    Public RekapitulacijaPoreza_UKUPNO_DTable As DataTable
    ''' <summary>
    ''' Reassigned at the end of every successful Fill_RekapitulacijaPoreza_Ukupno run, pointing at
    ''' the UKUPNO table's DefaultView.
    ''' </summary>
    Public RekapitulacijaPoreza_UKUPNO_DView As DataView

    ''' <summary>
    ''' Only Get_Total_By_Placanje_ID reads this table, looking up rows by np_id_pk and reading
    ''' TOTAL.
    ''' </summary>
    Public Promet_PO_NACINU_PLACANJA_MAIN_DTable As DataTable                '... gdje STORE procedura vraća DataTable Maina na koji se dodaje .. 
    ''' <summary>
    ''' Fill_DataTable_PoNacinuPlacanja_SYS reads np_category_fk, sypl_name_long and TOTAL from
    ''' every row of this table.
    ''' </summary>
    Public Promet_PO_NACINU_PLACANJA_DETAILS_DTable As DataTable             '... STORE procedura vraća još i DataTable - s DETALJNIM informacijama o pojedinom slogu računa .. Na kraju imamo 2 Data Tabele...
    Public Promet_PO_NACINU_PLACANJA_SYS_DTable As DataTable                 '... 'default System' koja će služiti za prikazivanje finalnog rezultata - u GRID - u. 

    Public tot_TOTAL As Double
    Public tot_OSNOVICA As Double
    Public tot_PDV As Double
    Public tot_PNP As Double

    Public DnevniPolog As Double
    Public UkupnoUKasi As Double
    Public UkupanBrojRacuna As Integer = 0

    Public PocetniRacun As Integer = 0
    Public PocetniRacunFull As String
    Public ZavrsniRacun As Integer = 0
    Public ZavrsniRacunFull As String
    '**** END varijable za izvjestaj


    Sub New()

        ' If any column add fails, the error is logged and the object is still returned, with the
        ' tables possibly missing or incomplete.
        Try


            ' This table is created only here, and Fill_RekapitulacijaPoreza_Ukupno clears its
            ' rows before each run. The column order ID, name, postotak, osnovica, porez
            ' must match the positional Rows.Add in
            ' AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno.
            RekapitulacijaPoreza_UKUPNO_DTable = New DataTable
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("ID", Type.GetType("System.Int32"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("name", Type.GetType("System.String"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("postotak", Type.GetType("System.Double"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("osnovica", Type.GetType("System.Double"))
            RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("porez", Type.GetType("System.Double"))

            ' This table is also created only here, and
            ' Fill_DataTable_RekapitulacijaPoreza_PoVrstamaPlacanja_TOTAL_SYS clears its rows first.
            ' The column order must match the positional Rows.Add in
            ' AddOrUpdate_RekapitulacijaPoreza_PoVrstamaPlacanja_TOTAL_SYS.
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable = New DataTable
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("sypl_id_pk", Type.GetType("System.Int32"))
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("sypl_name_long", Type.GetType("System.String"))

            ' Tax IDs and names are written only when a payment type's row is first appended;
            ' later updates leave them as they were, so they reflect the first input row for that
            ' type.
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("rs_gpdv_id_fk", Type.GetType("System.Int32"))
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("rs_gpnp_id_fk", Type.GetType("System.Int32"))

            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("gpdv_name", Type.GetType("System.String"))
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("gpnp_name", Type.GetType("System.String"))

            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("TOTAL", Type.GetType("System.Double"))
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("PDV", Type.GetType("System.Double"))
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("PNP", Type.GetType("System.Double"))
            ' OSNOVICA is not copied from the input table;
            ' AddOrUpdate_RekapitulacijaPoreza_PoVrstamaPlacanja_TOTAL_SYS computes it as TOTAL
            ' minus PDV minus PNP.
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))

        Catch ex As Exception
            ' The constructor does not rethrow, so callers cannot tell that construction failed.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("96904000" & vbNewLine & ex.ToString)
        End Try

    End Sub

    '***** PROCEDURE VEZANA UZ izvjestaj "Prometa_PO_NACINIMA_PLACANJA"  
    Public Sub Fill_DataTable_PoNacinuPlacanja_SYS()

        ' An exception partway through the loop leaves the SYS table holding only the rows merged
        ' so far; the error is logged but not rethrown.
        Try

            ' The table is rebuilt on every call, so each run starts from zero, while the two
            ' tables made in New are cleared instead.
            Promet_PO_NACINU_PLACANJA_SYS_DTable = New DataTable
            ' Column names match the ones AddOrUpdateSysNaciniPlacanja reads, and their order
            ' matches its positional Rows.Add.
            Promet_PO_NACINU_PLACANJA_SYS_DTable.Columns.Add("np_category_fk", Type.GetType("System.Int32"))
            Promet_PO_NACINU_PLACANJA_SYS_DTable.Columns.Add("sypl_name_long", Type.GetType("System.String"))
            Promet_PO_NACINU_PLACANJA_SYS_DTable.Columns.Add("TOTAL", Type.GetType("System.Double"))

            Dim y As Integer            '... y as Integer (Y over data table Promet_PO_NACINU_PLACANJA_DETAILS)
            ' DETAILS must be assigned first; if it is Nothing, the error is logged and the SYS
            ' table stays empty but still exists.
            For y = 0 To Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count - 1
                AddOrUpdateSysNaciniPlacanja(Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(y))          '... PASSING the Data Row ... 
            Next


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("96904001" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' These scratch values are fields, not locals, but AddOrUpdateSysNaciniPlacanja resets
    ''' PlacanjeExists and reassigns the in_ values on every call, so nothing carries over between
    ''' calls.
    ''' </summary>
    Dim cur_SysPlacanje_ID As Integer
    Dim cur_SysPlacanje_Name As String
    Dim cur_TOTAL, cur_PDV, cur_PNP As Double
    Dim in_SysPlacanje_ID As Integer
    Dim in_SysPlacanje_Name As String
    Dim in_TOTAL, in_PDV, in_PNP As Double
    Dim PlacanjeExists As Boolean

    ''' <summary>
    ''' Merges one detail row into the SYS table, keyed on np_category_fk. Example: rows (1, 10.00),
    ''' (1, 5.50), (2, 0) give a single row for category 1 with TOTAL 15.50 and no row for category
    ''' 2.
    ''' </summary>
    Public Sub AddOrUpdateSysNaciniPlacanja(ByVal inRow As DataRow)

        Try

            Dim y As Integer            '... y as Integer (Y over data table Promet_PO_NACINU_PLACANJA_SYS)
            ' The count is read before the loop; a new row is appended only after the loop ends,
            ' so the bound stays valid.
            Dim max_y As Integer = Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count

            PlacanjeExists = False

            ' The converted values are used only for matching and for the zero test; an appended
            ' row takes the raw cells from inRow.
            in_SysPlacanje_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(inRow("np_category_fk"))        '... passing In Values from In Row .. 
            in_SysPlacanje_Name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inRow("sypl_name_long"))
            in_TOTAL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("TOTAL"))


            For y = 0 To max_y - 1

                cur_SysPlacanje_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(y)("np_category_fk"))
                ' The name is read but not compared, so an existing row keeps the name from the
                ' first detail row of that category.
                cur_SysPlacanje_Name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(y)("sypl_name_long"))
                cur_TOTAL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(y)("TOTAL"))

                ' Rows match on ID alone. This path never appends a second row for an ID that is
                ' already present, so at most one row can match.
                If in_SysPlacanje_ID = cur_SysPlacanje_ID Then
                    Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(y)("TOTAL") = cur_TOTAL + in_TOTAL
                    PlacanjeExists = True
                    ' Stopping at the first match is enough because IDs in the SYS table are
                    ' unique.
                    Exit For
                End If

            Next

            '... And if member is NOT EXISTS then ... 
            If PlacanjeExists = False Then

                '... And IN CASE we do not do zero total 
                If in_TOTAL <> 0 Then
                    ' The row is appended only if the converted total is non-zero, so zero-total
                    ' categories never appear. A later non-zero row for that category still
                    ' creates the row.
                    Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Add(inRow("np_category_fk"), inRow("sypl_name_long"), inRow("TOTAL"))
                End If
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("96904002" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the DataSet on every call, with one DataTable per distinct np_name, and copies each
    ''' input row into its table unchanged, without summing. Example: input rows for A at 25%, A at
    ''' 13% and B at 25% give table A with two rows and table B with one. There is no Try, so
    ''' exceptions reach the caller.
    ''' </summary>
    Public Sub Fill_DataSet_Rekapitulacija_PoSvakomNacinuPlacanja()

        RekapitulacijaPoreza_PoVrstamaPlacanja_DSet = New DataSet

        Dim y As Integer            '... y as Integer (Y over data table RekapitulacijaPoreza_PoVrstamaPlacanja)
        Dim max_y As Integer = RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows.Count

        Dim RowNPID As Integer
        Dim RowNPName As String
        Dim Data_NPRekap_DTable As DataTable

        For y = 0 To max_y - 1

            RowNPID = RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(y)("np_id_pk")
            ' np_name becomes the DataTable name and is the only grouping key; np_id_pk has no
            ' part in the grouping.
            RowNPName = RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(y)("np_name")

            '... vraća postojeću tablicu, ili Nothing
            Data_NPRekap_DTable = GetNPRekap_DTable(RowNPName)

            '... And if item is NOT FOUND ...
            If Data_NPRekap_DTable Is Nothing Then
                Data_NPRekap_DTable = GetEmptyRekap_DTable(RowNPName)                           '... vraćam praznu tablicu za NPName
                RekapitulacijaPoreza_PoVrstamaPlacanja_DSet.Tables.Add(Data_NPRekap_DTable)     '... NOW i must add Created Table into Data Set!
            End If

            '... Add rows into Fetched Table .. 
            Data_NPRekap_DTable.Rows.Add(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(y)("gpdv_name"), RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(y)("gpdv_postotak"), RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(y)("rs_gpdv_id_fk"), RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(y)("gpnp_name"), RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(y)("gpnp_postotak"), RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(y)("rs_gpnp_id_fk"), RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(y)("OSNOVICA"), RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(y)("PNP"), RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(y)("PDV"), RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(y)("TOTAL"))
        Next

    End Sub

    ''' <summary>
    ''' Builds an empty table with the given name. Its column order must match the positional
    ''' Rows.Add in Fill_DataSet_Rekapitulacija_PoSvakomNacinuPlacanja.
    ''' </summary>
    Public Function GetEmptyRekap_DTable(ByVal DTableName As String) As DataTable

        Dim return_Datatable As New DataTable

        return_Datatable.TableName = DTableName

        return_Datatable.Columns.Add("gpdv_name", Type.GetType("System.String"))
        return_Datatable.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
        return_Datatable.Columns.Add("rs_gpdv_id_fk", Type.GetType("System.Int32"))
        return_Datatable.Columns.Add("gpnp_name", Type.GetType("System.String"))
        return_Datatable.Columns.Add("gpnp_postotak", Type.GetType("System.Double"))
        return_Datatable.Columns.Add("rs_gpnp_id_fk", Type.GetType("System.Int32"))
        return_Datatable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
        return_Datatable.Columns.Add("PNP", Type.GetType("System.Double"))
        return_Datatable.Columns.Add("PDV", Type.GetType("System.Double"))
        return_Datatable.Columns.Add("TOTAL", Type.GetType("System.Double"))

        Return return_Datatable

    End Function

    ''' <summary>
    ''' Returns the DataSet table whose TableName equals the given name, or Nothing if there is
    ''' none. The DataSet must already be assigned, and this method has no Try.
    ''' </summary>
    Public Function GetNPRekap_DTable(ByVal PlacanjeName As String) As DataTable

        Dim return_Datatable As DataTable = Nothing

        Dim y As Integer
        Dim max_y As Integer = RekapitulacijaPoreza_PoVrstamaPlacanja_DSet.Tables.Count
        Dim TableName As String

        For y = 0 To max_y - 1

            TableName = RekapitulacijaPoreza_PoVrstamaPlacanja_DSet.Tables(y).TableName
            ' Plain string equality on TableName decides whether a new table is created for a
            ' payment name.
            If TableName = PlacanjeName Then
                '... tablica postoji
                return_Datatable = RekapitulacijaPoreza_PoVrstamaPlacanja_DSet.Tables(y)
                Exit For
            End If

        Next

        Return return_Datatable

    End Function


    '***** PROCEDURE VEZANA UZ izvjestaj "Rekapitulacija Poreza"  
    Public Sub Fill_RekapitulacijaPoreza_Ukupno()

        ' Each input row feeds up to two result rows, one for its PDV tax and one for its PNP tax,
        ' and both get the row's full OSNOVICA. Example: PDV 3 at 25% with OSNOVICA 100 and PDV
        ' 25, plus PNP 7 at 3% with PNP 3, gives (3, 25, 100, 25) and (7, 3, 100, 3).
        Try

            Dim i As Integer
            Dim RowPDVID, RowPNPID As String
            Dim RowPDVName, RowPNPName As String
            Dim RowPDVPostotak, RowPNPPostotak, RowRekapOsnovica, privatePDV, privatePNP, privateTOTAL As Double

            ' RekapitulacijaPoreza_DTable must be assigned before this call. The result table is
            ' cleared first.
            RekapitulacijaPoreza_UKUPNO_DTable.Rows.Clear()
            ' A second input row with PDV 3 at 25%, OSNOVICA 40 and PDV 10 turns the first result
            ' row above into (3, 25, 140, 35).
            For i = 0 To RekapitulacijaPoreza_DTable.Rows.Count - 1

                RowPDVID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_DTable.Rows(i)("rs_gpdv_id_fk"))
                RowPNPID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_DTable.Rows(i)("rs_gpnp_id_fk"))

                RowPDVName = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_DTable.Rows(i)("gpdv_name"))
                RowPNPName = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_DTable.Rows(i)("gpnp_name"))

                ' Rates are rounded to two decimals before they become part of the match key.
                ' Rates that differ only beyond the second decimal therefore merge into one row.
                RowPDVPostotak = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i)("gpdv_postotak")), 2)
                RowPNPPostotak = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i)("gpnp_postotak")), 2)

                privatePDV = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i)("PDV")), 2)
                privatePNP = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i)("PNP")), 2)

                RowRekapOsnovica = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i)("OSNOVICA")), 2)
                ' privateTOTAL is read and rounded, but it is not passed to the result table.
                privateTOTAL = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_DTable.Rows(i)("TOTAL")), 2)

                ' An ID of -1 adds nothing for that tax, so a row can add to the PDV summary only,
                ' the PNP summary only, both, or neither.
                If RowPDVID <> -1 Then
                    AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(RowPDVID, RowPDVName, RowPDVPostotak, RowRekapOsnovica, privatePDV)
                End If

                If RowPNPID <> -1 Then
                    AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(RowPNPID, RowPNPName, RowPNPPostotak, RowRekapOsnovica, privatePNP)
                End If

            Next

            '... I onda definiram DefaultView ... 
            RekapitulacijaPoreza_UKUPNO_DView = RekapitulacijaPoreza_UKUPNO_DTable.DefaultView

        Catch ex As Exception
            ' After an exception, the DefaultView is not refreshed and the UKUPNO table may hold a
            ' partial sum.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("96904003" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Adds osnovica and porez to the row whose ID, name and rate all equal the arguments,
    ''' otherwise appends a new row. A same ID with a different rate or name gives a separate row.
    ''' </summary>
    Public Sub AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(ByVal PorezID As Integer, ByVal PorezName As String, ByVal Postotak As Double, ByVal Osnovica As Double, ByVal Porez As Double)

        Try

            Dim y As Integer
            ' Rows added by this call come after the loop, so capturing the count first is safe.
            Dim max_y As Integer = RekapitulacijaPoreza_UKUPNO_DTable.Rows.Count

            Dim cur_PorezID As Integer
            Dim cur_PorezOsnovica As Double
            Dim cur_PorezName As String
            Dim cur_PorezPostotak, cur_PorezPorez As Double

            Dim doService As Boolean = False

            For y = 0 To max_y - 1

                cur_PorezID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_UKUPNO_DTable.Rows(y)("ID"))
                cur_PorezName = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_UKUPNO_DTable.Rows(y)("name"))
                cur_PorezPostotak = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(y)("postotak"))

                cur_PorezOsnovica = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(y)("osnovica"))
                cur_PorezPorez = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(y)("porez"))

                ' Rates are compared with exact Double equality. This works here because stored
                ' rates and incoming rates both come from the same two-decimal rounding in the
                ' caller.
                If cur_PorezID = PorezID And PorezName = cur_PorezName And Postotak = cur_PorezPostotak Then

                    ' The cell is read again rather than using cur_PorezOsnovica; both hold the
                    ' same value at this point.
                    RekapitulacijaPoreza_UKUPNO_DTable.Rows(y)("osnovica") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(y)("osnovica")) + Osnovica
                    RekapitulacijaPoreza_UKUPNO_DTable.Rows(y)("porez") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_UKUPNO_DTable.Rows(y)("porez")) + Porez

                    doService = True

                End If

            Next

            ' The loop has no Exit For; this method appends only when nothing matched, so each key
            ' occurs at most once and at most one row is updated.
            If doService = False Then

                '... u slucaju da ne postoji
                RekapitulacijaPoreza_UKUPNO_DTable.Rows.Add(mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(PorezID), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(PorezName), Postotak, Osnovica, Porez)
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("96904004" & vbNewLine & ex.ToString)
        End Try

    End Sub


    '***** PROCEDURE VEZANA UZ izvjestaj "Rekapitulacija Poreza"  
    Public Sub Fill_DataTable_RekapitulacijaPoreza_PoVrstamaPlacanja_TOTAL_SYS()

        ' Clears the SYS table, then sums every input row per sypl_id_pk through
        ' AddOrUpdate_RekapitulacijaPoreza_PoVrstamaPlacanja_TOTAL_SYS. It needs both the input
        ' table and the table built in New.
        Try

            Dim y As Integer
            Dim max_y As Integer = RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows.Count

            Dim in_TOTAL, in_PDV, in_PNP, in_DER_PDV, in_DER_PNP As Double
            Dim in_PDV_ID, in_PNP_ID As Integer
            Dim in_PDV_Name, in_PNP_Name As String
            Dim in_SysPlacanje_ID As Integer
            Dim in_SysPlacanje_Name As String
            Dim in_PNP_placanja_SYS_ID As Integer
            Dim in_PNP_placanja_SYS_Name As String

            ' Clearing keeps the table's columns, which exist only because New created them.
            RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows.Clear()

            For y = 0 To max_y - 1

                in_TOTAL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(y)("TOTAL"))
                in_PDV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(y)("PDV"))
                in_PNP = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(y)("PNP"))
                in_DER_PDV = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(y)("gpdv_postotak"))
                in_DER_PNP = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(y)("gpnp_postotak"))

                in_PDV_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(y)("rs_gpdv_id_fk"))
                in_PNP_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(y)("rs_gpnp_id_fk"))
                in_PDV_Name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(y)("gpdv_name"))
                in_PNP_Name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(y)("gpnp_name"))

                in_SysPlacanje_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(y)("np_id_pk"))
                in_SysPlacanje_Name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(y)("np_name"))

                in_PNP_placanja_SYS_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(y)("sypl_id_pk"))
                in_PNP_placanja_SYS_Name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(y)("sypl_name_long"))

                ' Grouping uses sypl_id_pk and sypl_name_long; the np_ values read above do not
                ' decide which row is updated.
                AddOrUpdate_RekapitulacijaPoreza_PoVrstamaPlacanja_TOTAL_SYS(in_PNP_placanja_SYS_ID, in_PNP_placanja_SYS_Name, in_TOTAL, in_PDV, in_PNP, in_PDV_ID, in_PNP_ID, in_PDV_Name, in_PNP_Name)

            Next

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("96904005" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Sums TOTAL, PDV and PNP per payment type and recomputes OSNOVICA as TOTAL minus PDV minus
    ''' PNP. Example: an existing row with 125, 25 and 0 (base 100) plus an input of 53, 10 and 3
    ''' becomes 178, 35 and 3 with OSNOVICA 140.
    ''' </summary>
    Public Sub AddOrUpdate_RekapitulacijaPoreza_PoVrstamaPlacanja_TOTAL_SYS(ByVal in_SysPlacanjeID As Integer, ByVal in_SysPlacanjeName As String, ByVal in_TOTAL As Double, ByVal in_PDV As Double, ByVal in_PNP As Double, ByVal in_PDV_ID As Integer, ByVal in_PNP_ID As Integer, ByVal in_PDV_Name As String, ByVal in_PNP_Name As String)

        Try

            Dim y As Integer
            Dim max_y As Integer = RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows.Count

            Dim cur_PNP_placanja_SYS_ID As Integer
            Dim cur_PNP_placanja_SYS_Name As String
            Dim cur_TOTAL_PNP_Placanja_SYS, cur_PDV_PNP_Placanja_SYS, cur_PNP_PNP_Placanja_SYS As Double
            Dim cur_PNP_placanja_SYS_Total_UmanjenZa_PDV_PNP_Der As Double

            Dim doService As Boolean = False

            For y = 0 To max_y - 1

                cur_PNP_placanja_SYS_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(y)("sypl_id_pk"))
                cur_PNP_placanja_SYS_Name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(y)("sypl_name_long"))

                cur_TOTAL_PNP_Placanja_SYS = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(y)("TOTAL"))
                cur_PDV_PNP_Placanja_SYS = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(y)("PDV"))
                cur_PNP_PNP_Placanja_SYS = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(y)("PNP"))
                ' Only the existing row's share is rounded to two decimals; the incoming TOTAL
                ' minus PDV minus PNP is added unrounded.
                cur_PNP_placanja_SYS_Total_UmanjenZa_PDV_PNP_Der = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(cur_TOTAL_PNP_Placanja_SYS - cur_PDV_PNP_Placanja_SYS - cur_PNP_PNP_Placanja_SYS, 2)

                ' Rows match on payment-type ID only; rows for different taxes under the same type
                ' merge into one.
                If cur_PNP_placanja_SYS_ID = in_SysPlacanjeID Then

                    RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(y)("PDV") = cur_PDV_PNP_Placanja_SYS + in_PDV
                    RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(y)("PNP") = cur_PNP_PNP_Placanja_SYS + in_PNP
                    RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(y)("TOTAL") = cur_TOTAL_PNP_Placanja_SYS + in_TOTAL
                    RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows(y)("OSNOVICA") = cur_PNP_placanja_SYS_Total_UmanjenZa_PDV_PNP_Der + in_TOTAL - in_PDV - in_PNP

                    doService = True
                End If

            Next

            ' A new row takes its arguments in the order of the constructor's columns, and its
            ' OSNOVICA is in_TOTAL minus in_PDV minus in_PNP, unrounded.
            If doService = False Then

                '... u slucaju da ne postoji
                RekapitulacijaPoreza_PoVrstamaPlacanja_SYS_DTable.Rows.Add(in_SysPlacanjeID, in_SysPlacanjeName, in_PDV_ID, in_PNP_ID, in_PDV_Name, in_PNP_Name, in_TOTAL, in_PDV, in_PNP, in_TOTAL - in_PDV - in_PNP)

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("96904006" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Returns TOTAL from the first MAIN row whose np_id_pk matches, or 0 if none matches, which
    ''' looks the same as a real zero total. There is no Try, and MAIN must be assigned first.
    ''' </summary>
    Public Function Get_Total_By_Placanje_ID(ByVal in_placanje_ID As Integer) As Double

        Dim return_Total As Double = 0

        '... selektirajmo vrijednosti ... 
        Dim cur_placanje_ID As Integer
        Dim cur_placanje_Total As Double

        For Each DataRow_Item As DataRow In Promet_PO_NACINU_PLACANJA_MAIN_DTable.Rows
            cur_placanje_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(DataRow_Item("np_id_pk"))
            cur_placanje_Total = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(DataRow_Item("TOTAL"))
            If in_placanje_ID = cur_placanje_ID Then
                return_Total = cur_placanje_Total
                Exit For
            End If
        Next

        Return return_Total

    End Function

    Public CurGrafDisplayType As Enum_ChartType        '... Razlikuje Type Chart - a, odnosno pozivat prave Fill funkcije... 

End Class
