' Splits terasa rows and stol rows into one DataTable per terasa, collected in TeraseStolovi_Dset,
' and counts the stol rows for a given terasa. The constructor must first create an empty
' DataTable for every terasa row. Each table uses ts_name as its TableName and holds ts_id_pk as
' text in its Namespace. Only after that does it route each stol row to the table whose Namespace
' matches the row's ts_id_fk. Every method catches its exceptions and writes them to the error log
' instead of raising them.
Imports System.Data.OleDb

Imports Microsoft.VisualBasic
Imports System

Public Class cls_osn_TERASE_STOLOVI_List
    ''' <summary>
    ''' Holds the source stol rows. The constructor replaces it with its argument, and
    ''' GetBrojStolova_ForTerasaID scans it again later.
    ''' </summary>
    Public Stolovi_Dtable As New DataTable
    Public Terase_Dtable As New DataTable
    ''' <summary>
    ''' Holds one DataTable per terasa. Each table can be found by TableName or by the ts_id_pk
    ''' stored in its Namespace.
    ''' </summary>
    Public TeraseStolovi_Dset As New DataSet

    Public Sub New(inTerase_DTable As DataTable, inStolovi_DTable As DataTable)
        Try
            Terase_Dtable = inTerase_DTable
            Stolovi_Dtable = inStolovi_DTable

            Dim str_terasa_name As String
            Dim int_terasa_ROW_id As Integer

            ' Every terasa table is added before any stol is placed. If two terasa rows repeat
            ' both ts_id_pk and ts_name, Tables.Add throws, and the Catch ends the whole
            ' constructor.
            For i = 0 To inTerase_DTable.Rows.Count - 1
                int_terasa_ROW_id = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(inTerase_DTable.Rows(i).Item("ts_id_pk")))
                str_terasa_name = mod_convert_data_DB_To_APP_Get_TEXT(inTerase_DTable.Rows(i).Item("ts_name"))
                Dim dT As DataTable = GetTerasa_Empty_DTable(str_terasa_name, int_terasa_ROW_id)
                TeraseStolovi_Dset.Tables.Add(dT)
            Next

            'setup for STOLOVI
            For ii = 0 To inStolovi_DTable.Rows.Count - 1
                ' A stol whose ts_id_fk matches no terasa table is dropped without anything being
                ' logged.
                InsertStol_Into_Terasa_DSet(inStolovi_DTable.Rows(ii)) 'ce ti reci u koji dtable ubacivati podatke
            Next


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4019000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub InsertStol_Into_Terasa_DSet(inRow As DataRow)
        'ubacivati cu stolove u orgovarajuce terase
        '!!!! stolove ubacivam u TeraseStolovi_Dset - > da bi bili konekretni i jasni podaci !
        Try
            Dim int_terasa_id_fk = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Item("ts_id_fk"))) 'uzmi polje koje mi govori u koji Dtable stola ubacis
            For i = 0 To TeraseStolovi_Dset.Tables.Count - 1  'petlja kroz sve dtable-
                ' Tables with an empty Namespace cannot be matched, so they are skipped.
                If TeraseStolovi_Dset.Tables(i).Namespace <> "" Then
                    ' The Namespace text is converted back to an integer before the comparison.
                    ' For example, ts_id_fk 3 matches the table built with Namespace "3". The loop
                    ' does not stop at the first match, so the row goes into every table that
                    ' shares that id.
                    If int_terasa_id_fk = mod_convert_data_DB_To_APP_Get_INTEGER(TeraseStolovi_Dset.Tables(i).Namespace) Then
                        InsertStol_Into_Terasa_DTable(TeraseStolovi_Dset.Tables(i), inRow)  'OK pronasao sam odgovarajucui dtable ubaci hi neta
                    End If
                End If
            Next

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4019001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub InsertStol_Into_Terasa_DTable(ByRef TerasaDTable As DataTable, ByRef StolRow As DataRow)
        Try
            ' Values are passed by position, so this order must follow the column order created in
            ' GetTerasa_Empty_DTable. If a value cannot be converted to its column's type, the
            ' call throws, the row is skipped and the error is logged.
            TerasaDTable.Rows.Add(StolRow("st_id_pk"), StolRow("st_name"), StolRow("st_description"),
                                  StolRow("st_pos_x"), StolRow("st_pos_y"), StolRow("st_shape_id"), StolRow("ts_id_fk"))

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4019002" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Function GetTerasa_Empty_DTable(inTableName As String, inTableID As Integer) As DataTable
        Dim ret_DTable As New DataTable
        Try
            ret_DTable.TableName = inTableName
            ' The Namespace carries the terasa id as text. InsertStol_Into_Terasa_DSet depends on
            ' it to find this table.
            ret_DTable.Namespace = inTableID

            ret_DTable.Columns.Add("st_id_pk", Type.GetType("System.Int32"))
            ret_DTable.Columns.Add("st_name", Type.GetType("System.Int32"))
            ret_DTable.Columns.Add("st_description", Type.GetType("System.String"))
            ret_DTable.Columns.Add("st_pos_x", Type.GetType("System.Int32"))
            ret_DTable.Columns.Add("st_pos_y", Type.GetType("System.Int32"))
            ret_DTable.Columns.Add("st_shape_id", Type.GetType("System.Int32"))
            ret_DTable.Columns.Add("ts_id_fk", Type.GetType("System.Int32"))

            Return ret_DTable

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4019003" & vbNewLine & ex.ToString)
            ' On failure the partly built table is still returned, so the constructor adds a table
            ' to the DataSet even then.
            Return ret_DTable
        End Try

    End Function

    Public Function GetBrojStolova_ForTerasaID(terID As Integer)
        Try
            Dim BrojStolova As Integer = 0
            ' Counts over the original Stolovi_Dtable, not the per-terasa tables, so a stol with
            ' an unmatched ts_id_fk is still counted. For example, fk values 1, 2, 1 with terID 1
            ' give 2. Any exception returns 0.
            For i = 0 To Stolovi_Dtable.Rows.Count - 1
                If terID = mod_convert_data_DB_To_APP_Get_INTEGER(Stolovi_Dtable.Rows(i).Item("ts_id_fk")) Then
                    BrojStolova = BrojStolova + 1
                End If
            Next
            Return BrojStolova

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("342424234" & vbNewLine & ex.ToString)
            Return 0
        End Try
    End Function

End Class
