''' <summary>
''' Keeps the tables restored from a CSV backup in one DataSet, alongside a predefined list of table
''' entries (tbl_name, tbl_row_prefix, tbl_count, tbl_checked), and offers lookups between the two.
''' Restored tables are found either by TableName or by their Namespace, which is compared with a
''' row prefix. The predefined list is changed in place: counts are written by
''' myFunct_Set_DTable_Names_Predefined_COUNTS and check marks by myFunct_Set_DTable_CHECKED.
''' myFunct_Fill_DTable_Names_Predefined_ODABRANI then copies the checked entries into a separate
''' table. Every member catches exceptions, shows the message in a box and returns a neutral value
''' instead of rethrowing.
''' </summary>
Public Class cls_rest_BACKUP_RESTORE_CSV
    Public var_CSV_File_Full_Path As String
    Public var_All_Tables_RESTORED_DSet As DataSet
    Public var_Tables_Names_Predefined_DTable As New DataTable


    ''' <summary>
    ''' This starts as an empty table with no columns and only gets the predefined schema when
    ''' myFunct_Fill_DTable_Names_Predefined_ODABRANI clones it.
    ''' </summary>
    Public var_Tables_Names_Predefined_Checked_DTable As New DataTable

    Public var_DBase_Settings As cls_settings_dbase


    Public Sub New(in_CSV_path As String)
        Try
            var_CSV_File_Full_Path = in_CSV_path

            var_All_Tables_RESTORED_DSet = New DataSet
            ' The DataSet is created before this call, so if loading the predefined list fails,
            ' the empty DataTable from the field initializer stays in place and later row loops
            ' over it simply find nothing.
            var_Tables_Names_Predefined_DTable = mod_backup_restore_csv_Get_PREDFINED_TABLES_DataTable()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Public Function myFunct_Get_DATATABLE_By_ROW_PREFIX(ByVal in_prefix As String) As DataTable
        Try
            Dim ret_dtable As DataTable = Nothing
            For Each dTable As DataTable In var_All_Tables_RESTORED_DSet.Tables

                ' The prefix is matched against Namespace, not TableName, so a table only matches
                ' if its Namespace was set to the prefix. The first match wins, and Nothing comes
                ' back when none matches.
                If in_prefix = dTable.Namespace Then
                    ret_dtable = dTable
                    Exit For
                End If

            Next


            Return ret_dtable
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Although the parameter is named in_prefix, it is compared with TableName here. The first
    ''' table with that name is returned, or Nothing.
    ''' </summary>
    Public Function myFunct_Get_DATATABLE_By_NAME(ByVal in_prefix As String) As DataTable
        Try
            Dim ret_dtable As DataTable = Nothing
            For Each dTable As DataTable In var_All_Tables_RESTORED_DSet.Tables

                If in_prefix = dTable.TableName Then
                    ret_dtable = dTable
                    Exit For
                End If

            Next


            Return ret_dtable
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function
    Public Function myFunct_Get_ROW_PREFIX_By_NAME(ByVal in_table_name As String) As String
        Try
            Dim ret_row_prefix As String = ""

            Dim qr_table_name As String
            Dim qr_row_prefix As String
            For Each qr_row As DataRow In var_Tables_Names_Predefined_DTable.Rows
                qr_table_name = mod_convert_data_DB_To_APP_Get_TEXT(qr_row("tbl_name"))
                qr_row_prefix = mod_convert_data_DB_To_APP_Get_TEXT(qr_row("tbl_row_prefix"))


                ' The first predefined row with this name supplies the prefix. An unknown name
                ' yields an empty string.
                If qr_table_name = in_table_name Then
                    ret_row_prefix = qr_row_prefix
                    Exit For
                End If
            Next


            Return ret_row_prefix
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ""
        End Try
    End Function
    Public Function myFunct_Get_DATATABLE_COUNT_By_NAME(ByVal in_table_name As String) As Integer
        Try

            Dim ret_COUNT As Integer = 0
            Dim qr_table_name As String
            Dim qr_count As Integer
            For Each dTable As DataTable In var_All_Tables_RESTORED_DSet.Tables
                qr_table_name = dTable.TableName
                qr_count = dTable.Rows.Count

                ' The result is 0 both when the table is missing from the DataSet and when it has
                ' no rows, so callers cannot tell these cases apart.
                If qr_table_name = in_table_name Then
                    ret_COUNT = qr_count
                    Exit For
                End If

            Next

            Return ret_COUNT

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End Try
    End Function
    Public Sub myFunct_Set_DTable_Names_Predefined_COUNTS()
        Try
            Dim check_prefix As String = ""

            Dim qry_tbl_name As String
            Dim cumpt_tbl_rows As Integer
            For Each qr_row As DataRow In var_Tables_Names_Predefined_DTable.Rows

                qry_tbl_name = mod_convert_data_DB_To_APP_Get_TEXT(qr_row("tbl_name"))
                cumpt_tbl_rows = myFunct_Get_DATATABLE_COUNT_By_NAME(qry_tbl_name)
                ' For example, if the DataSet holds a table with 120 rows under a listed name,
                ' that entry gets 120. Listed names with no restored table get 0.
                qr_row("tbl_count") = cumpt_tbl_rows
            Next


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Public Sub myFunct_Set_DTable_CHECKED(ByVal in_table_name As String)
        Try
            Dim tbl_name_temp_qry As String


            Dim check_table_name As String = ""
            For Each qr_row As DataRow In var_Tables_Names_Predefined_DTable.Rows

                tbl_name_temp_qry = mod_convert_data_DB_To_APP_Get_TEXT(qr_row("tbl_name"))

                If in_table_name = tbl_name_temp_qry Then
                    ' The flag is only ever set to True, never cleared, so repeated calls add to
                    ' the selection. A name that is not listed changes nothing.
                    qr_row("tbl_checked") = True
                    Exit For
                End If

            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
    Public Sub myFunct_Fill_DTable_Names_Predefined_ODABRANI()
        Try

            Dim is_row_checked As Boolean
            Dim row_vrijednost As Boolean

            ' Clone copies only the schema, so the checked table is rebuilt from empty on each
            ' call rather than appended to.
            var_Tables_Names_Predefined_Checked_DTable = var_Tables_Names_Predefined_DTable.Clone

            For Each qr_row As DataRow In var_Tables_Names_Predefined_DTable.Rows
                row_vrijednost = mod_convert_data_DB_To_APP_Get_BOOLEAN(qr_row("tbl_checked"))

                If row_vrijednost = True Then
                    ' ImportRow copies the row's values into the new table, so the checked table
                    ' does not share rows with the predefined list.
                    var_Tables_Names_Predefined_Checked_DTable.ImportRow(qr_row)
                End If
            Next


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

End Class
