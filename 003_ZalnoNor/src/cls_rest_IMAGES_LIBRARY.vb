''' <summary>
''' Builds an in-memory catalogue of files under a root directory, where each subfolder is treated
''' as a group. The constructor lists the subfolders, then reads each one's files with the given
''' extension. Each group's files become their own table, sorted by FileName and tagged with the
''' group name, and all groups' files are also merged into one table sorted by FileName. The lookup
''' functions only read these tables after construction, either by fuzzy name match, by group name
''' or by text search.
''' </summary>
Public Class cls_rest_IMAGES_LIBRARY
    ''' <summary>
    ''' Each row is one subfolder, with at least the FolderName and FolderNameFull columns.
    ''' </summary>
    Public var_DTable_Files_GRUPE As DataTable
    ''' <summary>
    ''' Holds the files of every group in one table, sorted by FileName, with each row's FolderName
    ''' set to its group.
    ''' </summary>
    Public var_DTable_Files_ARTIKLI As DataTable
    ''' <summary>
    ''' Holds one sorted table per group, identified by its Namespace rather than its TableName.
    ''' </summary>
    Public var_DSet_GRUPE_ARTIKLI As DataSet = New DataSet

    Public Sub New(in_dir As String, in_extension As String)
        var_DTable_Files_GRUPE = mod_FILESYSTEM.modFile_GetDirectoriesFromDirectory(in_dir)

        Dim FILESYSTEM_DataTable_EMPTY As DataTable
        ' Starts as an empty table with the file-system schema and collects the rows of every
        ' group for the combined table.
        FILESYSTEM_DataTable_EMPTY = mod_DATATABLE_GET_EMPTY.mod_datatables_empty_Get_FILESYSTEM()

        For Each Row_G As DataRow In var_DTable_Files_GRUPE.Rows
            Dim in_GrupaName As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Row_G("FolderName"))
            Dim in_dir_for_Artikle_by_Grupa As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Row_G("FolderNameFull"))

            Dim DTable_Files_ARTIKLI_Grupa As DataTable = mod_FILESYSTEM.modFile_GetFilesFromDirectory(in_dir_for_Artikle_by_Grupa, in_extension)

            ''Add Images in Common Datatable
            Dim newRow_FILE As DataRow
            For Each Row_F As DataRow In DTable_Files_ARTIKLI_Grupa.Rows
                newRow_FILE = FILESYSTEM_DataTable_EMPTY.NewRow
                ' FolderName comes from the group row, so each merged row records which subfolder
                ' it came from.
                newRow_FILE("FolderName") = Row_G("FolderName")
                newRow_FILE("Number") = Row_F("Number")
                newRow_FILE("FileNameFull") = Row_F("FileNameFull")
                newRow_FILE("FileName") = Row_F("FileName")
                newRow_FILE("FileExt") = Row_F("FileExt")
                newRow_FILE("FileFullPath") = Row_F("FileFullPath")
                newRow_FILE("FileDate") = Row_F("FileDate")

                FILESYSTEM_DataTable_EMPTY.Rows.Add(newRow_FILE)
            Next

            ''NEW Instance of View applies sort to a datatable.
            Dim View_Sorted_File As DataView = DTable_Files_ARTIKLI_Grupa.DefaultView
            ' Sorting the DefaultView and calling ToTable produces a new sorted copy and leaves
            ' the source table unsorted.
            View_Sorted_File.Sort = "FileName"

            ''NEW Instance of sorted DataTable
            Dim Datatable_Sortid As DataTable = View_Sorted_File.ToTable()
            ' The Namespace holds the group name, which is the key Get_DATATABLE_Grupe_Artikli
            ' matches on.
            Datatable_Sortid.Namespace = in_GrupaName

            var_DSet_GRUPE_ARTIKLI.Tables.Add(Datatable_Sortid)
        Next

        ''NEW Instance of View applies sort to a datatable.
        Dim View_Sorted_File_ALL As DataView = FILESYSTEM_DataTable_EMPTY.DefaultView
        View_Sorted_File_ALL.Sort = "FileName"

        ''NEW Instance of sorted DataTable
        var_DTable_Files_ARTIKLI = View_Sorted_File_ALL.ToTable()
    End Sub

    ''' <summary>
    ''' Returns the FileFullPath of the best-scoring file whose score is above 30, or an empty
    ''' string if no file scores above 30.
    ''' </summary>
    Public Function Get_IMAGE_FULL_PATH_By_Nearest_Match_Text(inText As String) As String
        Dim inText_EXISTING As String = ""
        Dim inFullPath_EXISTING As String = ""
        Dim inText_compare_RESULT As Double = 0
        Dim inText_compare_RESULT_max As Double = 0
        Dim inFullPath_EXISTING_MATCH As String = ""

        For Each Row_F As DataRow In var_DTable_Files_ARTIKLI.Rows
            inText_EXISTING = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Row_F("FileName"))
            inFullPath_EXISTING = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Row_F("FileFullPath"))

            inText_compare_RESULT = mod_PUBLIC_FUNCTIONS.mod_public_Compare_Strings_by_Precent(inText, inText_EXISTING)

            If inText_compare_RESULT > 30 Then
                ' The strict comparison keeps the first file reached at the top score: with scores
                ' 25, 45 and 45 in sorted order, the first 45 wins.
                If inText_compare_RESULT > inText_compare_RESULT_max Then
                    inText_compare_RESULT_max = inText_compare_RESULT
                    inFullPath_EXISTING_MATCH = inFullPath_EXISTING
                End If
            End If
        Next

        Return inFullPath_EXISTING_MATCH
    End Function

    Public Function Get_DATATABLE_Grupe_Artikli(in_GrupaName As String) As DataTable
        Dim RETURN_VALUE As DataTable = Nothing
        ' Returns the first table whose Namespace equals the name, or Nothing when no group
        ' matches.
        For Each Row_Table As DataTable In var_DSet_GRUPE_ARTIKLI.Tables
            If Row_Table.Namespace = in_GrupaName Then
                RETURN_VALUE = Row_Table
                Exit For
            End If
        Next

        Return RETURN_VALUE
    End Function

    Public Function Get_DATATABLE_Artikli_SearchText(in_Text As String) As DataTable
        ' Clone copies only the columns, so ImportRow fills a table with the same schema and no
        ' rows from the source.
        Dim RETURN_DTABLE = var_DTable_Files_ARTIKLI.Clone

        Dim FileName As String = ""
        Dim FileName_Find As Boolean = False
        For Each Row_A As DataRow In var_DTable_Files_ARTIKLI.Rows
            FileName = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Row_A("FileName"))

            ' Whether a row matches is left entirely to the helper, and every matching row is kept
            ' in FileName order.
            FileName_Find = mod_PUBLIC_FUNCTIONS.mod_public_Check_MainString_Contain_SearchText(FileName, in_Text)
            If FileName_Find = True Then
                RETURN_DTABLE.ImportRow(Row_A)
            End If
        Next

        Return RETURN_DTABLE
    End Function
End Class
