''' <summary>
''' Builds a report of sold articles grouped by article group from four tables: groups, articles, a
''' per-group tax recap and a total tax recap. The constructor adds TOT_* columns to the group and
''' article tables in place. It adds a -1 "BEZ GRUPE" group when needed, sums the recap into each
''' group, pushes group totals and counts down to every article row, and sums grand totals. It then
''' creates one table per group in each of three DataSets, in descending TOT_UKUPNO order, tagged by
''' group ID in Namespace, and routes rows into them by that tag. The constructor does not call
''' Fill_RekapitulacijaPoreza_Ukupno, so the caller must call it to fill the tax summary table and
''' its view. Every method logs exceptions with its own numeric code and returns, so later steps run
''' on whatever state the failed step left.
''' </summary>
Public Class cls_izvj_Mat_PRODANI_ARTIKLI_Po_Grupama

    ''' <summary>
    ''' Display name given to the synthetic group with ID -1, and written into ga_name of recap and
    ''' article rows whose group converts to -1.
    ''' </summary>
    Public str_GrupaArtikala_BezGrupe As String = "BEZ GRUPE"

    Public enum_PeriodType As mod_CONSTANTS.Enum_Period_Type

    ''' <summary>
    ''' The constructor sets SelDate and SelDate_Start to the same start value; nothing in this
    ''' class reads the three dates.
    ''' </summary>
    Public SelDate As DateTime
    Public SelDate_Start As DateTime
    Public SelDate_End As DateTime

    ''' <summary>
    ''' The constructor does not assign these; they keep their defaults unless a caller sets them.
    ''' </summary>
    Public Konobar_ID As Integer
    Public Konobar_Name As String

    Public Orig_GrupeArtikala_DTable As DataTable
    Public Orig_GrupeArtikala_DView As DataView

    Public Orig_Artikli_DTable As DataTable
    Public Orig_Artikli_DView As DataView

    Public Orig_Rekapitulacija_DTable As DataTable
    Public Orig_Rekapitulacija_TOTAL_DTable As DataTable ' koristi se za ukupni prikaz poreza po svim grupama artikala

    Public RekapitulacijaPoreza_UKUPNO_DTable As DataTable ' ukupne vrijednosti poreza za sve artikle
    Public RekapitulacijaPoreza_UKUPNO_DView As DataView ' ukupne vrijednosti poreza za sve artikle

    ''' <summary>
    ''' Artikli_DSet, Rekapitulacija_DSet and Total_Values_DSet each get one table per group,
    ''' matched by Namespace; Artikli_DataSource_DSet holds copies of the group and article tables
    ''' joined by a relation.
    ''' </summary>
    Public Artikli_DSet As New DataSet
    Public Rekapitulacija_DSet As New DataSet
    Public Total_Values_DSet As New DataSet
    Public Artikli_DataSource_DSet As New DataSet

    Public SortBy_Index As Integer
    Public SortBy_Description As String
    Public SortBy_ColumnName As String

    ''' <summary>
    ''' Grand totals over every row of the per-group recap, including rows whose group has no row in
    ''' the group table; Fill_TotalValues_From_Rekapitulacija resets and refills them.
    ''' </summary>
    Public v__T_O_T_A_L__OSNOVICA As Double = 0
    Public v__T_O_T_A_L__PDV As Double = 0
    Public v__T_O_T_A_L__PNP As Double = 0
    Public v__T_O_T_A_L As Double = 0

    ''' <summary>
    ''' The incoming group and article tables are modified, not copied, so the caller's tables gain
    ''' the TOT_* columns and possibly the -1 row. Calling this twice with the same tables fails at
    ''' the first Columns.Add, because the column already exists. The group table needs ga_id_pk and
    ''' ga_name, and the articles need ar_grupa_fk and the columns read by
    ''' InsertArticleRowsIntoDataSet.
    ''' </summary>
    Public Sub New(ByVal in_GrupaArtikala_DTable As DataTable, ByVal in_Artikali_DTable As DataTable, ByVal RekapitulacijaDTable As DataTable, ByVal RekapitulacijaTOTALDTable As DataTable, ByVal InDate_START As DateTime, InDate_END As DateTime, ByVal inEnumPeriod As mod_CONSTANTS.Enum_Period_Type)
        Try
            Me.enum_PeriodType = inEnumPeriod

            Me.SelDate = InDate_START
            Me.SelDate_Start = InDate_START
            Me.SelDate_End = InDate_END

            ' PRESLIKAVANJE GRUPA ARTIKALA
            Me.Orig_GrupeArtikala_DTable = in_GrupaArtikala_DTable
            ' TOT_* columns start empty and are filled by the Fill_* steps below; TOT_COUNT is the
            ' only integer one.
            Me.Orig_GrupeArtikala_DTable.Columns.Add("TOT_OSNOVICA", Type.GetType("System.Double"))
            Me.Orig_GrupeArtikala_DTable.Columns.Add("TOT_PDV", Type.GetType("System.Double"))
            Me.Orig_GrupeArtikala_DTable.Columns.Add("TOT_PNP", Type.GetType("System.Double"))
            Me.Orig_GrupeArtikala_DTable.Columns.Add("TOT_UKUPNO", Type.GetType("System.Double"))
            Me.Orig_GrupeArtikala_DTable.Columns.Add("TOT_COUNT", Type.GetType("System.Int32"))
            Me.Orig_GrupeArtikala_DTable.Columns.Add("TOT_COUNT_KOLICINA", Type.GetType("System.Double"))

            ' PRESLIKAVANJE ARTIKALA
            Me.Orig_Artikli_DTable = in_Artikali_DTable
            Me.Orig_Artikli_DTable.Columns.Add("TOT_OSNOVICA", Type.GetType("System.Double"))
            Me.Orig_Artikli_DTable.Columns.Add("TOT_PDV", Type.GetType("System.Double"))
            Me.Orig_Artikli_DTable.Columns.Add("TOT_PNP", Type.GetType("System.Double"))
            Me.Orig_Artikli_DTable.Columns.Add("TOT_UKUPNO", Type.GetType("System.Double"))
            Me.Orig_Artikli_DTable.Columns.Add("TOT_COUNT", Type.GetType("System.Int32"))
            Me.Orig_Artikli_DTable.Columns.Add("TOT_COUNT_KOLICINA", Type.GetType("System.Double"))

            ' REKAPITULACIJA POREZA

            Me.RekapitulacijaPoreza_UKUPNO_DTable = New DataTable
            ' Column order matters, because AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno adds
            ' rows positionally as ID, name, rate, base, tax.
            Me.RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("ID", Type.GetType("System.Int32"))
            Me.RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("name", Type.GetType("System.String"))
            Me.RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("postotak", Type.GetType("System.Double"))
            Me.RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("osnovica", Type.GetType("System.Double"))
            Me.RekapitulacijaPoreza_UKUPNO_DTable.Columns.Add("porez", Type.GetType("System.Double"))

            Me.Orig_Rekapitulacija_DTable = RekapitulacijaDTable ' rekapitulacija po grupama artikala
            Me.Orig_Rekapitulacija_TOTAL_DTable = RekapitulacijaTOTALDTable ' svi porezi za prikaz u total izvjestaju

            ' Artikli bez grupe artikala se prikazuju pod grupom "BEZ GRUPE" sa ID-em -1
            Dim ExistAnyArticleWithNoGroup As Boolean = IsExist_ArticleWithNoGroup()

            If ExistAnyArticleWithNoGroup = True Then
                ' Values fill columns by position, so the group table's first two columns must be
                ' the ID and the name. The row must exist before the fill steps so it gets totals,
                ' and before the per-group loop so it gets its own tables.
                Me.Orig_GrupeArtikala_DTable.Rows.Add(-1, Me.str_GrupaArtikala_BezGrupe)
            End If

            ' artikli i rekapitulacija bez grupe dobivaju ID grupe -1 i naziv "BEZ GRUPE"
            Me.Reset_GrupaArtikalaID_Null_To_Minus1()

            ' punjenje total vrijednosti
            Me.Fill_TotalValues_GrupeArtikala_From_Rekapitulacija()
            Me.Fill_TotalValues_ListaArtikala_From_GrupeArtikala()

            Me.Fill_TotalCount_And_Kolicine_GrupeArtikala_From_ListaArtikala()
            Me.Fill_TotalCount_ListaArtikala_From_GrupeArtikala()

            Me.Fill_TotalValues_From_Rekapitulacija()

            ' SORTIRANJE GRUPA ARTIKALA
            Me.Orig_GrupeArtikala_DView = Me.Orig_GrupeArtikala_DTable.DefaultView
            ' Sorting the view rather than the table fixes the order of the per-group tables
            ' created below. For example, groups totalling 50, 120 and 0 produce tables in the
            ' order 120, 50, 0.
            Me.Orig_GrupeArtikala_DView.Sort = "TOT_UKUPNO DESC"

            ' za svaku grupu artikala se kreiraju tabele artikala, rekapitulacije i total vrijednosti
            Dim L As Integer
            ' Iterating the sorted view puts tables in the same order in all three DataSets, so
            ' index n refers to the same group in each.
            For L = 0 To Me.Orig_GrupeArtikala_DView.Count - 1
                Dim aaa_tmp_id As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(Me.Orig_GrupeArtikala_DView.Item(L)("ga_id_pk"))
                Dim aaa_tmp_name As String = mod_convert_data_DB_To_APP_Get_TEXT(Me.Orig_GrupeArtikala_DView.Item(L)("ga_name"))

                ' prva stvar - DataSet artikla
                Me.Artikli_DSet.Tables.Add(Me.Get_DTable_GrupaArtikala_ArtikliList(aaa_tmp_id, aaa_tmp_name))
                Me.Rekapitulacija_DSet.Tables.Add(Me.Get_DTable_GrupaArtikala_RekapitulacijaPoreza(aaa_tmp_id, aaa_tmp_name))
                Me.Total_Values_DSet.Tables.Add(Me.Get_DTable_GrupaArtikala_TotalValues(aaa_tmp_id, aaa_tmp_name))

            Next

            ' These start at -1 and an empty description; no code in this class reads them.
            Me.SortBy_Index = -1
            Me.SortBy_Description = ""


            Dim i, j, k As Integer

            Dim c = Me.Orig_Artikli_DTable.Rows.Count
            ' Each article row is copied into the Artikli_DSet table whose Namespace equals its
            ' group ID; rows whose group has no table are dropped.
            For i = 0 To c - 1
                Me.InsertArticleRowsIntoDataSet(Me.Orig_Artikli_DTable.Rows(i))
            Next

            Dim rc = Me.Orig_Rekapitulacija_DTable.Rows.Count
            For j = 0 To rc - 1
                Me.InsertRekapitulacijaPorezaRowIntoDataSet(Me.Orig_Rekapitulacija_DTable.Rows(j))
            Next

            ' The unsorted table is enough here, because each group row is routed to its own table
            ' by ID rather than by position.
            Dim tvc = Me.Orig_GrupeArtikala_DTable.Rows.Count
            For k = 0 To tvc - 1
                Me.InsertTotalValueRowIntoDataSet(Me.Orig_GrupeArtikala_DTable.Rows(k))
            Next

            ' ***************************************************************************************************************
            ' DATA SOURCE
            ' ***************************************************************************************************************
            ' u ovaj dataset se dodaju tabela grupa artikala i tabela artikala
            Me.Artikli_DataSource_DSet.Tables.Add(Me.Orig_GrupeArtikala_DTable.Copy)
            Me.Artikli_DataSource_DSet.Tables.Add(Me.Orig_Artikli_DTable.Copy)

            ' PRIMARY KEY ZA RELACIJU
            Dim DC(0 To 0) As DataColumn
            DC(0) = Me.Artikli_DataSource_DSet.Tables(0).Columns("ga_id_pk")
            ' A primary key on ga_id_pk requires unique, non-null group IDs; a duplicate makes the
            ' assignment throw and stops the constructor here.
            Me.Artikli_DataSource_DSet.Tables(0).PrimaryKey = DC

            ' Adding the relation to the DataSet also creates a foreign key constraint, so every
            ' article's ar_grupa_fk must exist among group IDs. The -1 group row and the -1 reset
            ' above exist so that ungrouped articles satisfy this.
            Dim DR As New DataRelation("KeyVeza", Me.Artikli_DataSource_DSet.Tables(0).Columns("ga_id_pk"), Me.Artikli_DataSource_DSet.Tables(1).Columns("ar_grupa_fk"))
            Artikli_DataSource_DSet.Relations.Add(DR)

            ' Assigned last, so this view stays Nothing if any earlier step in the constructor
            ' throws.
            Me.Orig_Artikli_DView = Me.Orig_Artikli_DTable.DefaultView

        Catch ex As Exception
            mod_log_ErrorFileWrite("20454001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' For each group, scans all recap rows and sums OSNOVICA, PDV, PNP and TOTAL where ga_id_pk
    ''' matches; a group with no recap rows gets zeros, not nulls. For example, recap rows for group
    ''' 4 with TOTAL 30 and 12.5 give TOT_UKUPNO 42.5. The cost is groups times recap rows.
    ''' </summary>
    Sub Fill_TotalValues_GrupeArtikala_From_Rekapitulacija()
        Try
            Dim i, j As Integer
            Dim c_Art = Me.Orig_GrupeArtikala_DTable.Rows.Count
            Dim c_Rek = Me.Orig_Rekapitulacija_DTable.Rows.Count

            Dim TOT_OSNOVICA As Double
            Dim TOT_PDV As Double
            Dim TOT_PNP As Double
            Dim TOT_UKUPNO As Double
            Dim ID_Grupe As Integer

            For i = 0 To c_Art - 1
                ID_Grupe = mod_convert_data_DB_To_APP_Get_INTEGER(Me.Orig_GrupeArtikala_DTable.Rows(i)("ga_id_pk"))
                TOT_OSNOVICA = 0 : TOT_PDV = 0 : TOT_PNP = 0 : TOT_UKUPNO = 0
                For j = 0 To c_Rek - 1
                    If ID_Grupe = mod_convert_data_DB_To_APP_Get_INTEGER(Me.Orig_Rekapitulacija_DTable.Rows(j).Item("ga_id_pk")) Then
                        TOT_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Orig_Rekapitulacija_DTable.Rows(j).Item("OSNOVICA"))
                        TOT_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Orig_Rekapitulacija_DTable.Rows(j).Item("PDV"))
                        TOT_PNP += mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Orig_Rekapitulacija_DTable.Rows(j).Item("PNP"))
                        TOT_UKUPNO += mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Orig_Rekapitulacija_DTable.Rows(j).Item("TOTAL"))

                    End If
                Next
                Me.Orig_GrupeArtikala_DTable.Rows(i).Item("TOT_OSNOVICA") = TOT_OSNOVICA
                Me.Orig_GrupeArtikala_DTable.Rows(i).Item("TOT_PDV") = TOT_PDV
                Me.Orig_GrupeArtikala_DTable.Rows(i).Item("TOT_PNP") = TOT_PNP
                Me.Orig_GrupeArtikala_DTable.Rows(i).Item("TOT_UKUPNO") = TOT_UKUPNO
            Next

        Catch ex As Exception
            mod_log_ErrorFileWrite("20454002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Counts the article rows of each group and sums their Kolicina. For example, two rows in
    ''' group 3 with Kolicina 2 and 5.5 give TOT_COUNT 2 and TOT_COUNT_KOLICINA 7.5. A group with no
    ''' articles gets 0 and 0.
    ''' </summary>
    Sub Fill_TotalCount_And_Kolicine_GrupeArtikala_From_ListaArtikala()
        Try
            Dim i As Integer
            Dim j As Integer
            Dim c_Grupe = Me.Orig_GrupeArtikala_DTable.Rows.Count
            Dim c_Artikli = Me.Orig_Artikli_DTable.Rows.Count

            Dim TOT_COUNT_ITEMS As Int32 ' broj artikala po grupi
            Dim TOT_COUNT_KOLICINA As Double
            Dim KOLICINA_TMP As Double


            Dim ID_Grupe As Integer

            For i = 0 To c_Grupe - 1
                ID_Grupe = mod_convert_data_DB_To_APP_Get_INTEGER(Me.Orig_GrupeArtikala_DTable.Rows(i)("ga_id_pk"))
                TOT_COUNT_KOLICINA = 0
                TOT_COUNT_ITEMS = 0
                For j = 0 To c_Artikli - 1
                    ' Matching uses the converted ar_grupa_fk, so after the reset ungrouped rows
                    ' match the -1 group.
                    If ID_Grupe = mod_convert_data_DB_To_APP_Get_INTEGER(Me.Orig_Artikli_DTable.Rows(j)("ar_grupa_fk")) Then
                        KOLICINA_TMP = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Orig_Artikli_DTable.Rows(j)("Kolicina"))
                        TOT_COUNT_ITEMS += 1
                        TOT_COUNT_KOLICINA += KOLICINA_TMP
                    End If
                Next
                Me.Orig_GrupeArtikala_DTable.Rows(i)("TOT_COUNT") = TOT_COUNT_ITEMS
                Me.Orig_GrupeArtikala_DTable.Rows(i)("TOT_COUNT_KOLICINA") = TOT_COUNT_KOLICINA
            Next
        Catch ex As Exception
            mod_log_ErrorFileWrite("20454003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' Total values of the Articles
    Sub Fill_TotalValues_ListaArtikala_From_GrupeArtikala()
        Try
            Dim i As Integer
            Dim j As Integer
            Dim c_Grupe = Me.Orig_GrupeArtikala_DTable.Rows.Count
            Dim c_Artikli = Me.Orig_Artikli_DTable.Rows.Count

            Dim TOT_OSNOVICA As Double
            Dim TOT_PDV As Double
            Dim TOT_PNP As Double
            Dim TOT_UKUPNO As Double

            Dim ID_Grupe As Integer

            For i = 0 To c_Grupe - 1
                ID_Grupe = mod_convert_data_DB_To_APP_Get_INTEGER(Me.Orig_GrupeArtikala_DTable.Rows(i)("ga_id_pk"))
                TOT_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Orig_GrupeArtikala_DTable.Rows(i)("TOT_OSNOVICA"))
                TOT_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Orig_GrupeArtikala_DTable.Rows(i)("TOT_PDV"))
                TOT_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Orig_GrupeArtikala_DTable.Rows(i)("TOT_PNP"))
                TOT_UKUPNO = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Orig_GrupeArtikala_DTable.Rows(i)("TOT_UKUPNO"))
                For j = 0 To c_Artikli - 1
                    If ID_Grupe = mod_convert_data_DB_To_APP_Get_INTEGER(Me.Orig_Artikli_DTable.Rows(j)("ar_grupa_fk")) Then
                        Me.Orig_Artikli_DTable.Rows(j)("TOT_OSNOVICA") = TOT_OSNOVICA
                        Me.Orig_Artikli_DTable.Rows(j)("TOT_PDV") = TOT_PDV
                        Me.Orig_Artikli_DTable.Rows(j)("TOT_PNP") = TOT_PNP
                        Me.Orig_Artikli_DTable.Rows(j)("TOT_UKUPNO") = TOT_UKUPNO
                    End If
                Next
            Next
        Catch ex As Exception
            mod_log_ErrorFileWrite("20454004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' Total count of the Articles
    Sub Fill_TotalCount_ListaArtikala_From_GrupeArtikala()
        Try
            Dim i As Integer
            Dim j As Integer
            Dim c_Grupe = Me.Orig_GrupeArtikala_DTable.Rows.Count
            Dim c_Artikli = Me.Orig_Artikli_DTable.Rows.Count

            Dim ID_Grupe As Integer

            For i = 0 To c_Grupe - 1
                ID_Grupe = mod_convert_data_DB_To_APP_Get_INTEGER(Me.Orig_GrupeArtikala_DTable.Rows(i)("ga_id_pk"))
                For j = 0 To c_Artikli - 1
                    If ID_Grupe = mod_convert_data_DB_To_APP_Get_INTEGER(Me.Orig_Artikli_DTable.Rows(j)("ar_grupa_fk")) Then
                        Me.Orig_Artikli_DTable.Rows(j)("TOT_COUNT") = Me.Orig_GrupeArtikala_DTable.Rows(i)("TOT_COUNT")
                        Me.Orig_Artikli_DTable.Rows(j)("TOT_COUNT_KOLICINA") = Me.Orig_GrupeArtikala_DTable.Rows(i)("TOT_COUNT_KOLICINA")
                    End If
                Next
            Next
        Catch ex As Exception
            mod_log_ErrorFileWrite("20454005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the four grand totals and then sums every recap row regardless of group, so calling
    ''' it again does not double the values.
    ''' </summary>
    Sub Fill_TotalValues_From_Rekapitulacija()
        Try
            Dim i As Integer
            Dim c As Integer = Me.Orig_Rekapitulacija_DTable.Rows.Count
            Me.v__T_O_T_A_L__OSNOVICA = 0
            Me.v__T_O_T_A_L__PDV = 0
            Me.v__T_O_T_A_L__PNP = 0
            Me.v__T_O_T_A_L = 0

            For i = 0 To c - 1
                Me.v__T_O_T_A_L__OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Orig_Rekapitulacija_DTable.Rows(i).Item("OSNOVICA"))
                Me.v__T_O_T_A_L__PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Orig_Rekapitulacija_DTable.Rows(i).Item("PDV"))
                Me.v__T_O_T_A_L__PNP += mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Orig_Rekapitulacija_DTable.Rows(i).Item("PNP"))
                Me.v__T_O_T_A_L += mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Orig_Rekapitulacija_DTable.Rows(i).Item("TOTAL"))
            Next
        Catch ex As Exception
            mod_log_ErrorFileWrite("20454006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the row to every Artikli_DSet table whose Namespace matches the group ID as text.
    ''' Values are positional and must follow the column order of
    ''' Get_DTable_GrupaArtikala_ArtikliList. The source column "Total" lands in the target column
    ''' "TOTAL".
    ''' </summary>
    Sub InsertArticleRowsIntoDataSet(ByVal inRow As DataRow)
        Try
            Dim tablename As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("ar_grupa_fk"))
            Dim i As Integer

            For i = 0 To Me.Artikli_DSet.Tables.Count - 1
                If Me.Artikli_DSet.Tables(i).Namespace = tablename.ToString Then
                    Me.Artikli_DSet.Tables(i).Rows.Add(inRow.Item("ar_sifra"), inRow.Item("ar_naziv"), inRow.Item("Kolicina"), inRow.Item("Total"), inRow.Item("PDV"), inRow.Item("PNP"), inRow.Item("ar_grupa_fk"), inRow.Item("ga_name"), inRow.Item("ar_kategorija_fk"), inRow.Item("ar_cijena"), inRow.Item("syak_name"), inRow.Item("gpdv_name"), inRow.Item("gpdv_postotak"))
                End If
            Next
        Catch ex As Exception
            mod_log_ErrorFileWrite("20454007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Routes one recap row by ga_id_pk into the matching Rekapitulacija_DSet table. The positional
    ''' values must follow Get_DTable_GrupaArtikala_RekapitulacijaPoreza's column order.
    ''' </summary>
    Sub InsertRekapitulacijaPorezaRowIntoDataSet(ByVal inRow As DataRow)
        Try
            Dim tablename As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("ga_id_pk"))
            Dim i As Integer

            For i = 0 To Me.Rekapitulacija_DSet.Tables.Count - 1
                If Me.Rekapitulacija_DSet.Tables(i).Namespace = tablename.ToString Then
                    Me.Rekapitulacija_DSet.Tables(i).Rows.Add(inRow.Item("TOTAL"), inRow.Item("OSNOVICA"), inRow.Item("PDV"), inRow.Item("PNP"), inRow.Item("gpdv_name"), inRow.Item("gpdv_postotak"), inRow.Item("gpnp_name"), inRow.Item("gpnp_postotak"), inRow.Item("rs_gpdv_id_fk"), inRow.Item("rs_gpnp_id_fk"), inRow.Item("ga_id_pk"), inRow.Item("ga_name"))
                End If
            Next
        Catch ex As Exception
            mod_log_ErrorFileWrite("20454008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each group row yields one totals row in its own table, so each Total_Values_DSet table
    ''' normally holds a single row.
    ''' </summary>
    Sub InsertTotalValueRowIntoDataSet(ByVal inRow As DataRow)
        Try
            Dim tablename As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("ga_id_pk"))
            Dim i As Integer

            For i = 0 To Me.Total_Values_DSet.Tables.Count - 1
                If Me.Total_Values_DSet.Tables(i).Namespace = tablename.ToString Then
                    Me.Total_Values_DSet.Tables(i).Rows.Add(inRow.Item("ga_id_pk"), inRow.Item("ga_name"), inRow.Item("TOT_OSNOVICA"), inRow.Item("TOT_PDV"), inRow.Item("TOT_PNP"), inRow.Item("TOT_UKUPNO"))
                End If
            Next
        Catch ex As Exception
            mod_log_ErrorFileWrite("20454009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Namespace stores the group ID, implicitly turned into text; the Insert methods look tables
    ''' up by that text, and TableName is only the display name.
    ''' </summary>
    Private Function Get_DTable_GrupaArtikala_ArtikliList(ByVal in_GrupaArtikalaID As Integer, ByVal in_GrupaArtikalaName As String) As DataTable
        Try
            Dim DTable As New DataTable

            DTable.TableName = in_GrupaArtikalaName
            DTable.Namespace = in_GrupaArtikalaID

            DTable.Columns.Add("ar_sifra", Type.GetType("System.Int32"))
            DTable.Columns.Add("ar_naziv", Type.GetType("System.String"))
            DTable.Columns.Add("Kolicina", Type.GetType("System.Double"))
            DTable.Columns.Add("TOTAL", Type.GetType("System.Double"))
            DTable.Columns.Add("PDV", Type.GetType("System.Double"))
            DTable.Columns.Add("PNP", Type.GetType("System.Double"))
            DTable.Columns.Add("ar_grupa_fk", Type.GetType("System.Int32"))
            DTable.Columns.Add("ga_name", Type.GetType("System.String"))
            DTable.Columns.Add("ar_kategorija_fk", Type.GetType("System.Int32"))
            DTable.Columns.Add("ar_cijena", Type.GetType("System.Double"))
            DTable.Columns.Add("syak_name", Type.GetType("System.String"))
            DTable.Columns.Add("gpdv_name", Type.GetType("System.String"))
            DTable.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
            Return DTable
        Catch ex As Exception
            mod_log_ErrorFileWrite("20454010" & vbNewLine & ex.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as the article table: a name for display and the group ID in Namespace for
    ''' routing. This method returns Nothing after logging if building fails.
    ''' </summary>
    Private Function Get_DTable_GrupaArtikala_RekapitulacijaPoreza(ByVal in_GrupaArtikalaID As Integer, ByVal in_GrupaArtikalaName As String)
        Try
            Dim DTable As New DataTable

            DTable.TableName = in_GrupaArtikalaName
            DTable.Namespace = in_GrupaArtikalaID

            DTable.Columns.Add("TOTAL", Type.GetType("System.Double"))
            DTable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
            DTable.Columns.Add("PDV", Type.GetType("System.Double"))
            DTable.Columns.Add("PNP", Type.GetType("System.Double"))
            DTable.Columns.Add("gpdv_name", Type.GetType("System.String"))
            DTable.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
            DTable.Columns.Add("gpnp_name", Type.GetType("System.String"))
            DTable.Columns.Add("gpnp_postotak", Type.GetType("System.Double"))
            DTable.Columns.Add("rs_gpdv_id_fk", Type.GetType("System.Int32"))
            DTable.Columns.Add("rs_gpnp_id_fk", Type.GetType("System.Int32"))
            DTable.Columns.Add("ga_id_pk", Type.GetType("System.Int32"))
            DTable.Columns.Add("ga_name", Type.GetType("System.String"))

            Return DTable
        Catch ex As Exception
            mod_log_ErrorFileWrite("20454011" & vbNewLine & ex.ToString)
            Return Nothing
        End Try
    End Function

    'Total values of Article groups
    Private Function Get_DTable_GrupaArtikala_TotalValues(ByVal in_GrupaArtikalaID As Integer, ByVal in_GrupaArtikalaName As String) As DataTable
        Try
            Dim DTable As New DataTable

            DTable.TableName = in_GrupaArtikalaName
            DTable.Namespace = in_GrupaArtikalaID

            DTable.Columns.Add("ga_id_pk", Type.GetType("System.Int32"))
            DTable.Columns.Add("ga_name", Type.GetType("System.String"))
            DTable.Columns.Add("TOT_OSNOVICA", Type.GetType("System.Double"))
            DTable.Columns.Add("TOT_PDV", Type.GetType("System.Double"))
            DTable.Columns.Add("TOT_PNP", Type.GetType("System.Double"))
            DTable.Columns.Add("TOT_UKUPNO", Type.GetType("System.Double"))

            Return DTable
        Catch ex As Exception
            mod_log_ErrorFileWrite("20454012" & vbNewLine & ex.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Both keys are converted as integers and compared to -1, which marks a row without that tax.
    ''' A row with both taxes contributes its OSNOVICA to both entries. For example, a row with PDV
    ''' id 1 at 25 with base 100 and tax 25, plus PNP id 2 at 3 with tax 3, yields entries (1, 25,
    ''' 100, 25) and (2, 3, 100, 3). The target table is never cleared here, so a second call adds
    ''' the same amounts again.
    ''' </summary>
    Sub Fill_RekapitulacijaPoreza_Ukupno()
        ' zbraja osnovice i poreze iz Orig_Rekapitulacija_TOTAL_DTable po vrsti poreza u RekapitulacijaPoreza_UKUPNO_DTable
        Try
            Dim i As Integer

            Dim tip_total As Integer = Me.Orig_Rekapitulacija_TOTAL_DTable.Rows.Count

            Dim rs_gpdv_id_fk As String
            Dim rs_gpnp_id_fk As String
            Dim gpdv_name As String
            Dim gpnp_name As String
            Dim gpdv_postotak As Double
            Dim gpnp_postotak As Double
            Dim PDV As Double
            Dim PNP As Double
            Dim OSNOVICA As Double
            Dim TOTAL As Double

            For i = 0 To tip_total - 1
                rs_gpdv_id_fk = mod_convert_data_DB_To_APP_Get_INTEGER(Me.Orig_Rekapitulacija_TOTAL_DTable.Rows(i).Item("rs_gpdv_id_fk"))
                rs_gpnp_id_fk = mod_convert_data_DB_To_APP_Get_INTEGER(Me.Orig_Rekapitulacija_TOTAL_DTable.Rows(i).Item("rs_gpnp_id_fk"))
                gpdv_name = mod_convert_data_DB_To_APP_Get_TEXT(Me.Orig_Rekapitulacija_TOTAL_DTable.Rows(i).Item("gpdv_name"))
                gpnp_name = mod_convert_data_DB_To_APP_Get_TEXT(Me.Orig_Rekapitulacija_TOTAL_DTable.Rows(i).Item("gpnp_name"))
                ' Rounding to two decimals before comparison lets rates such as 25.0 and 25.004
                ' merge into one entry in AddOrUpdate.
                gpdv_postotak = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Orig_Rekapitulacija_TOTAL_DTable.Rows(i).Item("gpdv_postotak")), 2)
                gpnp_postotak = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Orig_Rekapitulacija_TOTAL_DTable.Rows(i).Item("gpnp_postotak")), 2)
                PDV = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Orig_Rekapitulacija_TOTAL_DTable.Rows(i).Item("PDV")), 2)
                PNP = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Orig_Rekapitulacija_TOTAL_DTable.Rows(i).Item("PNP")), 2)
                OSNOVICA = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Orig_Rekapitulacija_TOTAL_DTable.Rows(i).Item("OSNOVICA")), 2)
                TOTAL = mod_public_ROUND_DOUBLE(mod_convert_data_DB_To_APP_Get_DOUBLE(Me.Orig_Rekapitulacija_TOTAL_DTable.Rows(i).Item("TOTAL")), 2)

                If rs_gpdv_id_fk <> -1 Then
                    Me.AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(rs_gpdv_id_fk, gpdv_name, gpdv_postotak, OSNOVICA, PDV)
                End If

                If rs_gpnp_id_fk <> -1 Then
                    Me.AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(rs_gpnp_id_fk, gpnp_name, gpnp_postotak, OSNOVICA, PNP)
                End If
            Next
            ' The view is assigned only here, so RekapitulacijaPoreza_UKUPNO_DView stays Nothing
            ' until this method runs.
            Me.RekapitulacijaPoreza_UKUPNO_DView = Me.RekapitulacijaPoreza_UKUPNO_DTable.DefaultView


        Catch ex As Exception
            mod_log_ErrorFileWrite("97804001" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' An entry is identified by ID, name and rate together, so the same tax ID with a different
    ''' rate or name gets a separate row. A match adds to the existing base and tax; otherwise the
    ''' method inserts a new row. The loop does not stop at the first match, but since inserts only
    ''' happen when no row matches, at most one row holds each key.
    ''' </summary>
    Sub AddOrUpdate_Porez_In_RekapitulacijaPoreza_Ukupno(ByVal PorezID As Integer, ByVal PorezName As String, ByVal Postotak As Double, ByVal Osnovica As Double, ByVal Porez As Double)
        Try
            Dim i As Integer

            Dim tip_total As Integer
            Dim tmp_IDPoreza As Integer
            Dim tmp_Osnovica As Double
            Dim tmp_imePoreza As String
            Dim tmp_Postotak As Double
            Dim tmp_Porez As Double

            tip_total = Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows.Count
            Dim PorezIsAlreadyPresented As Boolean = False

            ' petlja kroz RekapitulacijaPoreza_UKUPNO_DTable
            For i = 0 To tip_total - 1
                tmp_IDPoreza = mod_convert_data_DB_To_APP_Get_INTEGER(Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("ID"))
                tmp_imePoreza = mod_convert_data_DB_To_APP_Get_TEXT(Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("name"))
                tmp_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("postotak"))
                tmp_Osnovica = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("osnovica"))
                tmp_Porez = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("porez"))

                If tmp_IDPoreza = PorezID And PorezName = tmp_imePoreza And Postotak = tmp_Postotak Then
                    ' The stored amount is read back and summed; a null stored value is treated
                    ' according to mod_convert_data_DB_To_APP_Get_DOUBLE.
                    Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("osnovica") = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("osnovica")) + Osnovica
                    Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("porez") = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows(i).Item("porez")) + Porez
                    PorezIsAlreadyPresented = True
                End If
            Next

            ' Ako porez nije pronadjen u ukupnoj rekapitulaciji - INSERT
            If PorezIsAlreadyPresented = False Then
                Me.RekapitulacijaPoreza_UKUPNO_DTable.Rows.Add(mod_convert_data_APP_To_DB_Get_INTEGER(PorezID), mod_convert_data_APP_To_DB_Get_TEXT(PorezName), Postotak, Osnovica, Porez)
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("97804002" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Rows whose ID converts to -1 get -1 written back into the raw field. Later raw reads, such
    ''' as row copies, the per-group Insert routing and the DataRelation, then see the same -1 that
    ''' the converted comparisons see. They also get the "BEZ GRUPE" name for display.
    ''' </summary>
    Sub Reset_GrupaArtikalaID_Null_To_Minus1()
        Try
            Dim i As Integer
            Dim rc = Me.Orig_Rekapitulacija_DTable.Rows.Count
            Dim ac As Integer
            For i = 0 To rc - 1
                If mod_convert_data_DB_To_APP_Get_INTEGER(Me.Orig_Rekapitulacija_DTable.Rows(i)("ga_id_pk")) = -1 Then
                    Me.Orig_Rekapitulacija_DTable.Rows(i)("ga_id_pk") = -1
                    Me.Orig_Rekapitulacija_DTable.Rows(i)("ga_name") = Me.str_GrupaArtikala_BezGrupe
                End If
            Next

            ac = Me.Orig_Artikli_DTable.Rows.Count
            For i = 0 To ac - 1
                If mod_convert_data_DB_To_APP_Get_INTEGER(Me.Orig_Artikli_DTable.Rows(i)("ar_grupa_fk")) = -1 Then
                    Me.Orig_Artikli_DTable.Rows(i)("ar_grupa_fk") = -1
                    Me.Orig_Artikli_DTable.Rows(i)("ga_name") = Me.str_GrupaArtikala_BezGrupe
                End If
            Next
        Catch ex As Exception
            mod_log_ErrorFileWrite("20454013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stops at the first article whose group converts to -1. An empty table gives False, and on an
    ''' exception the function falls through to the default False after logging.
    ''' </summary>
    Function IsExist_ArticleWithNoGroup() As Boolean
        Try
            Dim aaa As Boolean = False
            Dim i As Integer
            Dim ac = Me.Orig_Artikli_DTable.Rows.Count
            For i = 0 To ac - 1
                If mod_convert_data_DB_To_APP_Get_INTEGER(Me.Orig_Artikli_DTable.Rows(i)("ar_grupa_fk")) = -1 Then
                    aaa = True
                    Exit For
                End If
            Next
            Return aaa
        Catch ex As Exception
            mod_log_ErrorFileWrite("20454014" & vbNewLine & ex.ToString)
        End Try
    End Function

End Class
