''' <summary>
''' Builds a hierarchical code list out of a flat table of codes and names, and exposes it one level
''' at a time. The caller assigns RAW_DATATABLE and then calls KPD_Fill_FULL_DATATABLE. That method
''' turns each raw row into one flattened row carrying the codes and names of all its ancestors.
''' KPD_Fill_REST_DATATABLE then sends each flattened row to the table of its deepest filled level.
''' The constructor only creates empty schemas, so both fills must run in that order before any
''' lookup, and running a fill again appends rows instead of replacing them.
''' </summary>
Public Class cls_rest_KPD_SIFRARNIK

#Region "DEKLARACIJE"

    ''' <summary>
    ''' Input the caller must assign before KPD_Fill_FULL_DATATABLE runs. That method reads column 0
    ''' as the code and column 1 as the name, by position rather than by column name.
    ''' </summary>
    Public RAW_DATATABLE As DataTable

    Public RAW_DATAVIEW As DataView
    ''' <summary>
    ''' Holds one row per accepted raw row, in raw order, with twelve string columns: a code and
    ''' name pair for each of six levels, from the top level down. It is filled by
    ''' KPD_Fill_FULL_DATATABLE and read by KPD_Fill_REST_DATATABLE and
    ''' Get_Row_FullDatatable_By_KPD_SIFRA.
    ''' </summary>
    Public FULL_DATATABLE As DataTable

    ''' <summary>
    ''' Assigned only at the end of KPD_Fill_FULL_DATATABLE, so it is Nothing until then. It is the
    ''' table's DefaultView, not a separate copy of the rows.
    ''' </summary>
    Public FULL_DATAVIEW As DataView
    ''' <summary>
    ''' Each per-level table below holds the flattened rows whose deepest filled level matches its
    ''' name, with the pairs of that level and of every level above it. The DataView next to each
    ''' table is assigned only at the end of KPD_Fill_REST_DATATABLE.
    ''' </summary>
    Public var_A_DataTable As DataTable

    Public var_A_DataView As DataView
    Public var_00_DataTable As DataTable

    Public var_00_DataView As DataView
    Public var_00x0_DataTable As DataTable

    Public var_00x0_DataView As DataView
    Public var_00x00_DataTable As DataTable

    Public var_00x00_DataView As DataView
    Public var_00x00x0_DataTable As DataTable

    Public var_00x00x0_DataView As DataView
    ''' <summary>
    ''' Deepest level; every Get_Sifrarnik_ lookup filters this table.
    ''' </summary>
    Public var_00x00x00_DataTable As DataTable
    Public var_00x00x00_DataView As DataView

#End Region 'DEKLARACIJE

#Region "SUB-ovi"
    ''' <summary>
    ''' Creates only the seven empty schemas. RAW_DATATABLE stays Nothing here and must be assigned
    ''' by the caller before the first fill.
    ''' </summary>
    Public Sub New()
        FULL_DATATABLE = Create_DTable_FULL()
        var_A_DataTable = Create_DTable_A()
        var_00_DataTable = Create_DTable_00()
        var_00x0_DataTable = Create_DTable_00_X_0()
        var_00x00_DataTable = Create_DTable_00_X_00()
        var_00x00x0_DataTable = Create_DTable_00_X_00_X_0()
        var_00x00x00_DataTable = Create_DTable_00_X_00_X_00()
    End Sub
    ''' <summary>
    ''' Walks the raw rows in order and keeps one code and name pair per level as running state.
    ''' Each row sets the pair of its own level and clears every deeper pair, while shallower pairs
    ''' stay from earlier rows. The added row therefore carries its ancestors, which only works if
    ''' each parent appears before its children in the raw table.
    ''' </summary>
    Public Sub KPD_Fill_FULL_DATATABLE()

        Dim in_sifra As String
        ' Declared outside the loop so values from earlier rows survive as ancestors of later
        ' ones. Rows that come before any top-level row keep an empty top-level pair.
        Dim var_A_sifra As String = ""
        Dim var_A_naziv As String = ""
        Dim var_00_sifra As String = ""
        Dim var_00_naziv As String = ""
        Dim var_00x0_sifra As String = ""
        Dim var_00x0_naziv As String = ""
        Dim var_00x00_sifra As String = ""
        Dim var_00x00_naziv As String = ""
        Dim var_00x00x0_sifra As String = ""
        Dim var_00x00x0_naziv As String = ""
        Dim var_00x00x00_sifra As String = ""
        Dim var_00x00x00_naziv As String = ""


        Dim Block_A As String
        Dim Block_00 As String
        Dim Block_0 As String


        ' Fails if RAW_DATATABLE was never assigned.
        For Each row As DataRow In RAW_DATATABLE.Rows

            in_sifra = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(row(0))

            ' Skips the header row, whose first cell holds the column title instead of a code; no
            ' row is added for it.
            If Not in_sifra = "Šifra" Then

                ' The dot test runs before IsNumeric so that a dotted code such as "01.1", which
                ' IsNumeric may accept as a number, is never read as a level-00 code.
                If in_sifra.Contains(".") Then
                    Dim kpd_split() As String = in_sifra.Split(".")
                    ' With two parts, the length of the second part picks the level. For example,
                    ' "01.1" splits into "01" and "1", length 1, giving level 00x0, while "01.11"
                    ' has a second part of length 2 and gives level 00x00.
                    If kpd_split.Length = 2 Then
                        Block_A = kpd_split(0)
                        Block_00 = kpd_split(1)
                        If Block_00.Length = 1 Then

                            ' Clears all three deeper pairs so children of the previous 00x0 code
                            ' are not carried under this new one.
                            var_00x0_sifra = mod_convert_data_DB_To_APP_Get_TEXT(row(0))
                            var_00x0_naziv = mod_convert_data_DB_To_APP_Get_TEXT(row(1))
                            var_00x00_sifra = ""
                            var_00x00_naziv = ""
                            var_00x00x0_sifra = ""
                            var_00x00x0_naziv = ""
                            var_00x00x00_sifra = ""
                            var_00x00x00_naziv = ""
                        Else
                            ' Any second-part length other than 1 lands here. The 00x0 pair from
                            ' an earlier row is kept as this code's parent.
                            var_00x00_sifra = mod_convert_data_DB_To_APP_Get_TEXT(row(0))
                            var_00x00_naziv = mod_convert_data_DB_To_APP_Get_TEXT(row(1))
                            var_00x00x0_sifra = ""
                            var_00x00x0_naziv = ""
                            var_00x00x00_sifra = ""
                            var_00x00x00_naziv = ""
                        End If

                    ElseIf kpd_split.Length = 3 Then
                        ' With three parts, the length of the third part picks the level:
                        ' "01.11.1" gives 00x00x0 and "01.11.11" gives 00x00x00. A code with four
                        ' or more parts matches neither branch, so no pair changes and the row
                        ' added below repeats the previous row's values.
                        Block_A = kpd_split(0)
                        Block_00 = kpd_split(1)
                        Block_0 = kpd_split(2)
                        If Block_0.Length = 1 Then

                            ' Clears only the deepest pair, which is the one level below this
                            ' code.
                            var_00x00x0_sifra = mod_convert_data_DB_To_APP_Get_TEXT(row(0))
                            var_00x00x0_naziv = mod_convert_data_DB_To_APP_Get_TEXT(row(1))
                            var_00x00x00_sifra = ""
                            var_00x00x00_naziv = ""

                        Else
                            ' Clears nothing and keeps the 00x00x0 pair from an earlier row. If no
                            ' such row came after the last 00x00 row, that pair is empty and
                            ' KPD_Fill_REST_DATATABLE later drops this row.
                            var_00x00x00_sifra = mod_convert_data_DB_To_APP_Get_TEXT(row(0))
                            var_00x00x00_naziv = mod_convert_data_DB_To_APP_Get_TEXT(row(1))

                        End If
                    End If

                Else
                    ' An undotted numeric code such as "01" is level 00 and keeps only the
                    ' top-level pair above it.
                    If IsNumeric(in_sifra) Then
                        var_00_sifra = mod_convert_data_DB_To_APP_Get_TEXT(row(0))
                        var_00_naziv = mod_convert_data_DB_To_APP_Get_TEXT(row(1))
                        var_00x0_sifra = ""
                        var_00x0_naziv = ""
                        var_00x00_sifra = ""
                        var_00x00_naziv = ""
                        var_00x00x0_sifra = ""
                        var_00x00x0_naziv = ""
                        var_00x00x00_sifra = ""
                        var_00x00x00_naziv = ""

                    Else
                        ' An undotted non-numeric code such as "A" starts a new top-level section
                        ' and clears every other pair.
                        var_A_sifra = mod_convert_data_DB_To_APP_Get_TEXT(row(0))
                        var_A_naziv = mod_convert_data_DB_To_APP_Get_TEXT(row(1))
                        var_00_sifra = ""
                        var_00_naziv = ""
                        var_00x0_sifra = ""
                        var_00x0_naziv = ""
                        var_00x00_sifra = ""
                        var_00x00_naziv = ""
                        var_00x00x0_sifra = ""
                        var_00x00x0_naziv = ""
                        var_00x00x00_sifra = ""
                        var_00x00x00_naziv = ""
                    End If

                End If

                ' The values must follow the FULL schema's column order, because Rows.Add maps
                ' them by position. Each non-header raw row adds exactly one row here, even when
                ' its code matched no level.
                FULL_DATATABLE.Rows.Add(mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_A_sifra), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_A_naziv), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00_sifra), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00_naziv), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x0_sifra), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x0_naziv), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x00_sifra), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x00_naziv), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x00x0_sifra), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x00x0_naziv), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x00x00_sifra), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x00x00_naziv))

            End If

        Next

        ' The view is only set once the loop has added every row.
        Me.FULL_DATAVIEW = Me.FULL_DATATABLE.DefaultView
    End Sub

    ''' <summary>
    ''' Sorts each flattened row into the per-level table of its deepest filled pair. A branch
    ''' matches only when every pair down to some level is non-empty and every deeper pair is empty.
    ''' Rows with a gap in that pattern, such as an empty top-level pair or an empty name, match no
    ''' branch and are skipped. The target tables are never cleared, so a second call duplicates
    ''' rows.
    ''' </summary>
    Public Sub KPD_Fill_REST_DATATABLE()

        Dim var_A_sifra_temp As String = ""
        Dim var_A_naziv_temp As String = ""

        Dim var_00_sifra_temp As String = ""
        Dim var_00_naziv_temp As String = ""

        Dim var_00x0_sifra_temp As String = ""
        Dim var_00x0_naziv_temp As String = ""
        Dim var_00x00_sifra_temp As String = ""

        Dim var_00x00_naziv_temp As String = ""
        Dim var_00x00x0_sifra_temp As String = ""
        Dim var_00x00x0_naziv_temp As String = ""

        Dim var_00x00x00_sifra_temp As String = ""
        Dim var_00x00x00_naziv_temp As String = ""

        For Each row As DataRow In FULL_DATATABLE.Rows

            ' Columns are read by name here, unlike the positional reads of the raw table.
            var_A_sifra_temp = mod_convert_data_DB_To_APP_Get_TEXT(row("A_SIFRA"))
            var_A_naziv_temp = mod_convert_data_DB_To_APP_Get_TEXT(row("A_NAZIV"))

            var_00_sifra_temp = mod_convert_data_DB_To_APP_Get_TEXT(row("col_00_SIFRA"))
            var_00_naziv_temp = mod_convert_data_DB_To_APP_Get_TEXT(row("col_00_NAZIV"))

            var_00x0_sifra_temp = mod_convert_data_DB_To_APP_Get_TEXT(row("col_00x0_SIFRA"))
            var_00x0_naziv_temp = mod_convert_data_DB_To_APP_Get_TEXT(row("col_00x0_NAZIV"))
            var_00x00_sifra_temp = mod_convert_data_DB_To_APP_Get_TEXT(row("col_00x00_SIFRA"))
            var_00x00_naziv_temp = mod_convert_data_DB_To_APP_Get_TEXT(row("col_00x00_NAZIV"))
            var_00x00x0_sifra_temp = mod_convert_data_DB_To_APP_Get_TEXT(row("col_00x00x0_SIFRA"))
            var_00x00x0_naziv_temp = mod_convert_data_DB_To_APP_Get_TEXT(row("col_00x00x0_NAZIV"))
            var_00x00x00_sifra_temp = mod_convert_data_DB_To_APP_Get_TEXT(row("col_00x00x00_SIFRA"))
            var_00x00x00_naziv_temp = mod_convert_data_DB_To_APP_Get_TEXT(row("col_00x00x00_NAZIV"))

            ' All twelve values are non-empty, so this is a 00x00x00 row. The deepest pattern is
            ' tested first, but the order does not change the outcome because each branch demands
            ' a different set of empty pairs.
            If Not var_A_sifra_temp = "" And Not var_A_naziv_temp = "" And Not var_00_sifra_temp = "" And Not var_00_naziv_temp = "" And Not var_00x0_sifra_temp = "" And Not var_00x0_naziv_temp = "" And Not var_00x00_sifra_temp = "" And Not var_00x00_naziv_temp = "" And Not var_00x00x0_sifra_temp = "" And Not var_00x00x0_naziv_temp = "" And Not var_00x00x00_sifra_temp = "" And Not var_00x00x00_naziv_temp = "" Then
                ' Like every Rows.Add below, this passes exactly as many values as the receiving
                ' table has columns, in that table's column order.
                Me.var_00x00x00_DataTable.Rows.Add(mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_A_sifra_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_A_naziv_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00_sifra_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00_naziv_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x0_sifra_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x0_naziv_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x00_sifra_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x00_naziv_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x00x0_sifra_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x00x0_naziv_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x00x00_sifra_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x00x00_naziv_temp))

            ElseIf Not var_A_sifra_temp = "" And Not var_A_naziv_temp = "" And Not var_00_sifra_temp = "" And Not var_00_naziv_temp = "" And Not var_00x0_sifra_temp = "" And Not var_00x0_naziv_temp = "" And Not var_00x00_sifra_temp = "" And Not var_00x00_naziv_temp = "" And Not var_00x00x0_sifra_temp = "" And Not var_00x00x0_naziv_temp = "" And var_00x00x00_sifra_temp = "" And var_00x00x00_naziv_temp = "" Then
                ' Reached by a row from a code such as "01.11.1": ten non-empty values and an
                ' empty last pair.
                Me.var_00x00x0_DataTable.Rows.Add(mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_A_sifra_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_A_naziv_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00_sifra_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00_naziv_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x0_sifra_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x0_naziv_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x00_sifra_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x00_naziv_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x00x0_sifra_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x00x0_naziv_temp))

            ElseIf Not var_A_sifra_temp = "" And Not var_A_naziv_temp = "" And Not var_00_sifra_temp = "" And Not var_00_naziv_temp = "" And Not var_00x0_sifra_temp = "" And Not var_00x0_naziv_temp = "" And Not var_00x00_sifra_temp = "" And Not var_00x00_naziv_temp = "" And var_00x00x0_sifra_temp = "" And var_00x00x0_naziv_temp = "" And var_00x00x00_sifra_temp = "" And var_00x00x00_naziv_temp = "" Then
                ' Reached by a row from a code such as "01.11": eight non-empty values followed by
                ' two empty pairs.
                Me.var_00x00_DataTable.Rows.Add(mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_A_sifra_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_A_naziv_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00_sifra_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00_naziv_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x0_sifra_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x0_naziv_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x00_sifra_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x00_naziv_temp))


            ElseIf Not var_A_sifra_temp = "" And Not var_A_naziv_temp = "" And Not var_00_sifra_temp = "" And Not var_00_naziv_temp = "" And Not var_00x0_sifra_temp = "" And Not var_00x0_naziv_temp = "" And var_00x00_sifra_temp = "" And var_00x00_naziv_temp = "" And var_00x00x0_sifra_temp = "" And var_00x00x0_naziv_temp = "" And var_00x00x00_sifra_temp = "" And var_00x00x00_naziv_temp = "" Then
                ' Reached by a row from a code such as "01.1": six non-empty values.
                Me.var_00x0_DataTable.Rows.Add(mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_A_sifra_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_A_naziv_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00_sifra_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00_naziv_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x0_sifra_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00x0_naziv_temp))

            ElseIf Not var_A_sifra_temp = "" And Not var_A_naziv_temp = "" And Not var_00_sifra_temp = "" And Not var_00_naziv_temp = "" And var_00x0_sifra_temp = "" And var_00x0_naziv_temp = "" And var_00x00_sifra_temp = "" And var_00x00_naziv_temp = "" And var_00x00x0_sifra_temp = "" And var_00x00x0_naziv_temp = "" And var_00x00x00_sifra_temp = "" And var_00x00x00_naziv_temp = "" Then
                ' Reached by a row from a code such as "01": only the top-level pair and the 00
                ' pair are filled.
                Me.var_00_DataTable.Rows.Add(mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_A_sifra_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_A_naziv_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00_sifra_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_00_naziv_temp))

            ElseIf Not var_A_sifra_temp = "" And Not var_A_naziv_temp = "" And var_00_sifra_temp = "" And var_00_naziv_temp = "" And var_00x0_sifra_temp = "" And var_00x0_naziv_temp = "" And var_00x00_sifra_temp = "" And var_00x00_naziv_temp = "" And var_00x00x0_sifra_temp = "" And var_00x00x0_naziv_temp = "" And var_00x00x00_sifra_temp = "" And var_00x00x00_naziv_temp = "" Then
                ' Top-level rows. A top-level code whose name is empty matches no branch and is
                ' lost.
                Me.var_A_DataTable.Rows.Add(mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_A_sifra_temp), mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(var_A_naziv_temp))

            End If

        Next

        ' Views are assigned after the loop, so they are Nothing if this method has never run.
        Me.var_A_DataView = Me.var_A_DataTable.DefaultView
        Me.var_00_DataView = Me.var_00_DataTable.DefaultView
        Me.var_00x0_DataView = Me.var_00x0_DataTable.DefaultView
        Me.var_00x00_DataView = Me.var_00x00_DataTable.DefaultView
        Me.var_00x00x0_DataView = Me.var_00x00x0_DataTable.DefaultView
        Me.var_00x00x00_DataView = Me.var_00x00x00_DataTable.DefaultView

    End Sub

#Region "Create_Datatables"
    ''' <summary>
    ''' Twelve string columns in level order, top level first, code before name.
    ''' KPD_Fill_FULL_DATATABLE adds rows by position, so this order must match the order of its
    ''' Rows.Add arguments.
    ''' </summary>
    Public Function Create_DTable_FULL()
        Dim dTable As New DataTable
        dTable.Columns.Add("A_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("A_NAZIV", Type.GetType("System.String"))
        dTable.Columns.Add("col_00_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("col_00_NAZIV", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x0_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x0_NAZIV", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x00_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x00_NAZIV", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x00x0_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x00x0_NAZIV", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x00x00_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x00x00_NAZIV", Type.GetType("System.String"))

        Return dTable
    End Function
    ''' <summary>
    ''' Only the top-level pair. The column names are shared with the other schemas so the lookups
    ''' can filter each table by the same names.
    ''' </summary>
    Public Function Create_DTable_A()
        Dim dTable As New DataTable
        dTable.Columns.Add("A_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("A_NAZIV", Type.GetType("System.String"))
        Return dTable
    End Function

    ''' <summary>
    ''' Adds the 00 pair after the top-level pair. Each following schema extends the one before it
    ''' by one more pair, in the same order the routing Rows.Add calls pass their values.
    ''' </summary>
    Public Function Create_DTable_00()
        Dim dTable As New DataTable
        dTable.Columns.Add("A_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("A_NAZIV", Type.GetType("System.String"))
        dTable.Columns.Add("col_00_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("col_00_NAZIV", Type.GetType("System.String"))
        Return dTable
    End Function

    ''' <summary>
    ''' Pairs down to level 00x0.
    ''' </summary>
    Public Function Create_DTable_00_X_0()
        Dim dTable As New DataTable
        dTable.Columns.Add("A_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("A_NAZIV", Type.GetType("System.String"))
        dTable.Columns.Add("col_00_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("col_00_NAZIV", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x0_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x0_NAZIV", Type.GetType("System.String"))
        Return dTable
    End Function
    ''' <summary>
    ''' Pairs down to level 00x00.
    ''' </summary>
    Public Function Create_DTable_00_X_00()
        Dim dTable As New DataTable
        dTable.Columns.Add("A_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("A_NAZIV", Type.GetType("System.String"))
        dTable.Columns.Add("col_00_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("col_00_NAZIV", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x0_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x0_NAZIV", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x00_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x00_NAZIV", Type.GetType("System.String"))
        Return dTable
    End Function
    ''' <summary>
    ''' Pairs down to level 00x00x0.
    ''' </summary>
    Public Function Create_DTable_00_X_00_X_0()
        Dim dTable As New DataTable
        dTable.Columns.Add("A_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("A_NAZIV", Type.GetType("System.String"))
        dTable.Columns.Add("col_00_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("col_00_NAZIV", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x0_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x0_NAZIV", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x00_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x00_NAZIV", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x00x0_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x00x0_NAZIV", Type.GetType("System.String"))
        Return dTable
    End Function
    ''' <summary>
    ''' Same twelve columns as the FULL schema, so a complete flattened row fits it unchanged.
    ''' </summary>
    Public Function Create_DTable_00_X_00_X_00()
        Dim dTable As New DataTable
        dTable.Columns.Add("A_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("A_NAZIV", Type.GetType("System.String"))
        dTable.Columns.Add("col_00_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("col_00_NAZIV", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x0_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x0_NAZIV", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x00_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x00_NAZIV", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x00x0_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x00x0_NAZIV", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x00x00_SIFRA", Type.GetType("System.String"))
        dTable.Columns.Add("col_00x00x00_NAZIV", Type.GetType("System.String"))
        Return dTable
    End Function
#End Region

#End Region 'SUB-ovi


#Region "FUNKCIJE"

    ''' <summary>
    ''' Returns the level-00 rows whose top-level code equals in_sifra, which are the direct
    ''' children of one top-level code. Clone copies only the schema and ImportRow copies each
    ''' match, so edits to the result leave var_00_DataTable unchanged. When nothing matches, an
    ''' empty table with the same columns is returned.
    ''' </summary>
    Public Function Get_Kategorije_Datatable_00_BySifra(ByVal in_sifra As String) As DataTable
        Dim dout As DataTable = Me.var_00_DataTable.Clone

        For Each row As DataRow In Me.var_00_DataTable.Rows
            If row("A_SIFRA") = in_sifra Then
                dout.ImportRow(row)
            End If
        Next
        Return dout
    End Function


    ''' <summary>
    ''' Direct children of a level-00 code: level-00x0 rows whose col_00_SIFRA equals in_sifra,
    ''' returned as a copied table.
    ''' </summary>
    Public Function Get_Kategorije_Datatable_00x0_BySifra(ByVal in_sifra As String) As DataTable
        Dim dout As DataTable = Me.var_00x0_DataTable.Clone

        For Each row As DataRow In Me.var_00x0_DataTable.Rows
            If row("col_00_SIFRA") = in_sifra Then
                dout.ImportRow(row)
            End If
        Next
        Return dout
    End Function

    ''' <summary>
    ''' Direct children of a level-00x0 code, taken from the 00x00 table.
    ''' </summary>
    Public Function Get_Kategorije_Datatable_00x00_BySifra(ByVal in_sifra As String) As DataTable
        Dim dout As DataTable = Me.var_00x00_DataTable.Clone

        For Each row As DataRow In Me.var_00x00_DataTable.Rows
            If row("col_00x0_SIFRA") = in_sifra Then
                dout.ImportRow(row)
            End If
        Next
        Return dout
    End Function
    ''' <summary>
    ''' Direct children of a level-00x00 code, taken from the 00x00x0 table.
    ''' </summary>
    Public Function Get_Kategorije_Datatable_00x00x0_BySifra(ByVal in_sifra As String) As DataTable
        Dim dout As DataTable = Me.var_00x00x0_DataTable.Clone

        For Each row As DataRow In Me.var_00x00x0_DataTable.Rows
            If row("col_00x00_SIFRA") = in_sifra Then
                dout.ImportRow(row)
            End If
        Next
        Return dout
    End Function
    ''' <summary>
    ''' Unlike the Get_Kategorije_ lookups, these filter only the deepest table by an ancestor
    ''' column. They return every deepest-level row anywhere below that ancestor, not just its
    ''' direct children. Branches that end above the deepest level add nothing to the result.
    ''' </summary>
    Public Function Get_Sifrarnik_Datatable_BySifra_A(ByVal in_sifra As String) As DataTable
        Dim dout As DataTable = Me.var_00x00x00_DataTable.Clone

        For Each row As DataRow In Me.var_00x00x00_DataTable.Rows
            If row("A_SIFRA") = in_sifra Then
                dout.ImportRow(row)
            End If
        Next
        Return dout
    End Function

    ''' <summary>
    ''' Every deepest-level row under one level-00 code, for example all leaves beneath "01".
    ''' </summary>
    Public Function Get_Sifrarnik_Datatable_BySifra_00(ByVal in_sifra As String)
        Dim dout As DataTable = Me.var_00x00x00_DataTable.Clone

        For Each row As DataRow In Me.var_00x00x00_DataTable.Rows
            If row("col_00_SIFRA") = in_sifra Then
                dout.ImportRow(row)
            End If
        Next
        Return dout
    End Function

    ''' <summary>
    ''' Every deepest-level row under one level-00x0 code.
    ''' </summary>
    Public Function Get_Sifrarnik_Datatable_BySifra_00x0(ByVal in_sifra As String)
        Dim dout As DataTable = Me.var_00x00x00_DataTable.Clone

        For Each row As DataRow In Me.var_00x00x00_DataTable.Rows
            If row("col_00x0_SIFRA") = in_sifra Then
                dout.ImportRow(row)
            End If
        Next
        Return dout
    End Function
    ''' <summary>
    ''' Every deepest-level row under one level-00x00 code.
    ''' </summary>
    Public Function Get_Sifrarnik_Datatable_BySifra_00x00(ByVal in_sifra As String)
        Dim dout As DataTable = Me.var_00x00x00_DataTable.Clone

        For Each row As DataRow In Me.var_00x00x00_DataTable.Rows
            If row("col_00x00_SIFRA") = in_sifra Then
                dout.ImportRow(row)
            End If
        Next
        Return dout
    End Function

    ''' <summary>
    ''' Every deepest-level row under one level-00x00x0 code, which are its direct children.
    ''' </summary>
    Public Function Get_Sifrarnik_Datatable_BySifra_00x00x0(ByVal in_sifra As String)
        Dim dout As DataTable = Me.var_00x00x00_DataTable.Clone

        For Each row As DataRow In Me.var_00x00x00_DataTable.Rows
            If row("col_00x00x0_SIFRA") = in_sifra Then
                dout.ImportRow(row)
            End If
        Next
        Return dout
    End Function
    ''' <summary>
    ''' Compares in_sifra only with the deepest code column of the flattened table, so codes of
    ''' shallower levels are not found through their own columns. The first matching row wins and
    ''' the loop stops. The row returned is the table's own row, not a copy, and Nothing is returned
    ''' when no row matches.
    ''' </summary>
    Public Function Get_Row_FullDatatable_By_KPD_SIFRA(ByVal in_sifra As String) As DataRow
        Dim drout As DataRow = Nothing
        For Each row As DataRow In Me.FULL_DATATABLE.Rows
            Dim kpd_vrsta As String = mod_convert_data_DB_To_APP_Get_TEXT(row("col_00x00x00_SIFRA"))
            If kpd_vrsta = in_sifra Then
                drout = row
                Exit For
            End If
        Next
        Return drout
    End Function
#End Region
End Class
