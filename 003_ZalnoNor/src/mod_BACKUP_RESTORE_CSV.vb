' Backs up database tables as pipe-separated text and supplies the SQL scripts and value
' conversions used to clear and refill them. Get_CSV_TEXT_From_DataTable turns one DataTable into
' a header line of column names with short type codes, then one line per row, using the DB_To_XML
' converters for each value. SAVE_XML_BACKUP writes that text to a CSV in a per-year folder, zips
' it, deletes the CSV and prunes older zips. On the way back, the short codes map to .NET types
' and the XML_To_DB converters turn each field into a typed value or DBNull. The table lists and
' clear scripts follow var_BackRest_Cur_BluePOS_TYPE, and the trigger scripts that block deletes
' and updates on the RACUNI tables have to be dropped before those tables can be cleared.
Imports System.IO
Imports System.Text
Imports System.Globalization

Module mod_BACKUP_RESTORE_CSV

    ''' <summary>
    ''' Field separator for both the header and the data lines. Export escapes it inside text as %7C
    ''' and import turns it back, so changing it keeps old backups readable only if both sides use
    ''' the same value.
    ''' </summary>
    Public var_BackRest_CSV_SEPARATOR As String = "|"
    ''' <summary>
    ''' Compared with str_UGOSTITELJSTVO to pick the file name prefix, the predefined table list and
    ''' so the clear order; any other value selects the MALOPRODAJA list.
    ''' </summary>
    Public var_BackRest_Cur_BluePOS_TYPE As String = "UGOSTITELJSTVO"
    ''' <summary>
    ''' Number of newest zip archives kept per year folder; CLEAR_ZIP_ARCHIVES deletes the rest.
    ''' </summary>
    Public var_BackRest_FULL_ZIP_TOP_NR As Integer = 5
    Public var_BackRest_CONFIG_FOLDERNAME_CSV_BACKUP As String = "Backup_CSV"
    ''' <summary>
    ''' Built once when the module is first used, from app_directory and the folder name, so
    ''' changing var_BackRest_CONFIG_FOLDERNAME_CSV_BACKUP afterwards does not move this path.
    ''' </summary>
    Public var_BackRest_CSV_DIRECTORY As String = app_directory & "\" & var_BackRest_CONFIG_FOLDERNAME_CSV_BACKUP

#Region "1-Save XML Backup File"
    ''' <summary>
    ''' Stores one backup text as a zip archive: the text goes to a temporary CSV in the year
    ''' folder, the CSV is zipped under the same base name, the CSV is removed, and old archives in
    ''' that folder are pruned.
    ''' </summary>
    Public Sub mod_backup_restore_csv_SAVE_XML_BACKUP(ByVal in_res_CSV As String)


        Dim s_csv_filename As String
        Dim s_zip_filename As String

        ' Any edition other than str_UGOSTITELJSTVO gets the ElveRen_ prefix. Names follow
        ' "<prefix>_Backup_CSV_<year>_yyyyMMdd_HHmmss".
        If var_BackRest_Cur_BluePOS_TYPE = str_UGOSTITELJSTVO Then
            s_csv_filename = "BluePOS_Backup_CSV_" & var_Config_DBASE.CurrentBussinessYear.ToString & "_" & Now.ToString("yyyyMMdd_HHmmss") & ".csv"
            s_zip_filename = "BluePOS_Backup_CSV_" & var_Config_DBASE.CurrentBussinessYear.ToString & "_" & Now.ToString("yyyyMMdd_HHmmss") & ".zip"
        Else
            s_csv_filename = "ElveRen_Backup_CSV_" & var_Config_DBASE.CurrentBussinessYear.ToString & "_" & Now.ToString("yyyyMMdd_HHmmss") & ".csv"
            s_zip_filename = "ElveRen_Backup_CSV_" & var_Config_DBASE.CurrentBussinessYear.ToString & "_" & Now.ToString("yyyyMMdd_HHmmss") & ".zip"
        End If

        Dim s_absolute_backup_folder As String = var_BackRest_CSV_DIRECTORY
        ' Backups are grouped by business year, so each year's folder is pruned on its own.
        ' CreateDirectory also creates the Backup_CSV parent if it is missing.
        Dim s_absolute_year_backup_folder As String = s_absolute_backup_folder & "\" & var_Config_DBASE.CurrentBussinessYear.ToString
        If Not Directory.Exists(s_absolute_year_backup_folder) Then
            Directory.CreateDirectory(s_absolute_year_backup_folder)
        End If

        Dim s_zip_file_backup As String = s_absolute_year_backup_folder & "\" & s_csv_filename
        Dim s_zip_file_archive As String = s_absolute_year_backup_folder & "\" & s_zip_filename


        ' UTF-16 (Encoding.Unicode) text, opened for appending. The Using block closes the file
        ' before the zip step reads it.
        Using f_XML As New StreamWriter(s_zip_file_backup, True, System.Text.Encoding.Unicode)
            f_XML.Write(in_res_CSV)
        End Using

        'zip the file
        Using file_zip As New Ionic.Zip.ZipFile
            file_zip.AddFile(s_zip_file_backup)
            ' Save writes the archive to the .zip path; only this archive is left once the CSV
            ' below is deleted.
            file_zip.Save(s_zip_file_archive)
        End Using

        If File.Exists(s_zip_file_backup) Then
            ' The plain CSV is removed so the year folder holds only zip archives, which is what
            ' the pruning step counts.
            File.Delete(s_zip_file_backup)
        End If

        ' Runs after the new archive exists, so it is among the newest kept. The returned error
        ' text is not used here, so a pruning failure does not stop the backup.
        mod_backup_restore_csv_CLEAR_ZIP_ARCHIVES(s_absolute_year_backup_folder)

    End Sub

    ''' <summary>
    ''' Keeps the var_BackRest_FULL_ZIP_TOP_NR newest .zip files in root_folder and deletes the
    ''' others. Returns "" on success, or the exception message if listing or sorting fails.
    ''' </summary>
    Public Function mod_backup_restore_csv_CLEAR_ZIP_ARCHIVES(ByVal root_folder As String) As String
        Try
            Dim dt_Files As DataTable = modFile_GetFilesFromDirectory(root_folder, ".zip")
            Dim dv_Files As DataView = dt_Files.DefaultView
            ' Newest first, so the rows from index var_BackRest_FULL_ZIP_TOP_NR onward are the
            ' oldest. With 8 archives and a limit of 5, indices 5, 6 and 7 are deleted, which are
            ' the three oldest.
            dv_Files.Sort = "FileDate Desc"
            Dim iRowCount As Integer = dv_Files.Count
            ' With the limit or fewer archives nothing is deleted, and "" is still returned.
            If iRowCount > var_BackRest_FULL_ZIP_TOP_NR Then
                Dim iCtr As Integer
                Dim s_File As String
                For iCtr = var_BackRest_FULL_ZIP_TOP_NR To iRowCount - 1
                    s_File = mod_convert_data_DB_To_APP_Get_TEXT(dv_Files(iCtr)("FileFullPath"))
                    Try
                        File.Delete(s_File)
                    Catch ex As Exception
                        ' A file that cannot be deleted, for example one that is locked, is
                        ' skipped and the rest are still tried.
                        Continue For
                    End Try
                Next
            End If
            Return ""
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

#End Region

#Region "2-GET CSV TEXT FROM DATATABLE"
    ''' <summary>
    ''' Produces the text for one table. The first line is "TBL#" plus the table name, the
    ''' separator, then name#code for each column. For example, a table KASE with an Int32 column id
    ''' and a String column naziv gives "TBL#KASE|id#I32|naziv#STR". Each row then gives
    ''' "&lt;Namespace&gt;|1|&lt;naziv text&gt;". Columns of types outside the list get an empty
    ''' code and empty values.
    ''' </summary>
    Public Function mod_backup_restore_csv_Get_CSV_TEXT_From_DataTable(ByVal in_DTable As DataTable) As String

        Dim sb_txt As New System.Text.StringBuilder
        Dim s_Namespace As String = in_DTable.Namespace
        Dim s_short_type As String
        Dim s_val As String

        Dim idx As Integer
        Dim x_cols As Integer = in_DTable.Columns.Count

        Dim in_Col_Name As New List(Of String)
        Dim in_Col_Type As New List(Of String)
        ' The table name is always followed by a separator, so a table with no columns gives
        ' "TBL#name|" and each of its rows gives just the Namespace and a separator.
        sb_txt.Append("TBL#" & in_DTable.TableName)
        sb_txt.Append(var_BackRest_CSV_SEPARATOR)

        For idx = 0 To x_cols - 1
            in_Col_Name.Add(in_DTable.Columns(idx).ColumnName)
            ' Upper-cased type names are the keys for both the short-code lookup and the Select
            ' Case below, so the two must list the same names.
            in_Col_Type.Add(in_DTable.Columns(idx).DataType.Name.ToUpper)
            s_short_type = mod_backup_restore_csv_Get_DATATYPE_SHORT_ByName(in_DTable.Columns(idx).DataType.Name.ToUpper)
            sb_txt.Append(in_DTable.Columns(idx).ColumnName & "#" & s_short_type)
            ' No separator after the last column, so a line with n columns has n-1 separators
            ' after the leading table name or Namespace field.
            If idx <> x_cols - 1 Then
                sb_txt.Append(var_BackRest_CSV_SEPARATOR)
            End If
        Next

        sb_txt.Append(vbNewLine)

        For Each x_Row As DataRow In in_DTable.Rows
            ' Each data line starts with the table's Namespace, then one field per column in
            ' header order. Values are not quoted, and text holds no separator or line break (see
            ' mod_convert_data_DB_To_XML_Get_TEXT), so a line is read back by splitting it on the
            ' separator.
            sb_txt.Append(s_Namespace)
            sb_txt.Append(var_BackRest_CSV_SEPARATOR)
            For idx = 0 To x_cols - 1
                ' The type is chosen per column from the header pass, so every field in a column
                ' is formatted the same way and can be parsed back with the converter that matches
                ' its short code.
                Select Case in_Col_Type(idx)
                    Case "BOOLEAN"
                        s_val = mod_convert_data_DB_To_XML_Get_BOOLEAN(x_Row(in_Col_Name(idx)))
                    ' A Char column uses the text converter, so the character is escaped like any
                    ' other text.
                    Case "CHAR"
                        s_val = mod_convert_data_DB_To_XML_Get_TEXT(x_Row(in_Col_Name(idx)))
                    Case "DATETIME"
                        s_val = mod_convert_data_DB_To_XML_Get_DATE(x_Row(in_Col_Name(idx)))
                    Case "DECIMAL"
                        ' Decimal goes through Double, so it gets the same text as
                        ' Double.
                        s_val = mod_convert_data_DB_To_XML_Get_DOUBLE(x_Row(in_Col_Name(idx)))
                    Case "DOUBLE"
                        s_val = mod_convert_data_DB_To_XML_Get_DOUBLE(x_Row(in_Col_Name(idx)))
                    Case "INT16"
                        s_val = mod_convert_data_DB_To_XML_Get_INTEGER(x_Row(in_Col_Name(idx)))
                    Case "INT32"
                        s_val = mod_convert_data_DB_To_XML_Get_INTEGER(x_Row(in_Col_Name(idx)))
                    Case "INT64"
                        s_val = mod_convert_data_DB_To_XML_Get_INTEGER(x_Row(in_Col_Name(idx)))
                    Case "STRING"
                        s_val = mod_convert_data_DB_To_XML_Get_TEXT(x_Row(in_Col_Name(idx)))
                    ' Unlisted types write an empty field, which import reads back as DBNull.
                    Case Else
                        s_val = ""
                End Select
                sb_txt.Append(s_val)
                If idx <> x_cols - 1 Then
                    sb_txt.Append(var_BackRest_CSV_SEPARATOR)
                End If
            Next
            sb_txt.Append(vbNewLine)
        Next

        Return sb_txt.ToString
    End Function
#End Region

#Region "3-GET SQL SCRIPTS"

    ''' <summary>
    ''' Builds one DELETE per predefined table for the current edition, walking the list from its
    ''' last row to its first. Tables listed later, such as item tables after their headers, are
    ''' deleted first. With the UGOSTITELJSTVO list the order runs from x_cust_KART_PLACANJE_M2PAY
    ''' down to ADMINISTRATORS. Statements are separated by new lines.
    ''' </summary>
    Public Function mod_backup_restore_csv_Get_SQL_SCRIPT_CLEAR_ALL_TABLES() As String
        Dim s_sql_script As String = ""
        Dim in_tbls As DataTable = mod_backup_restore_csv_Get_PREDFINED_TABLES_DataTable()
        Dim s_tblName As String
        Dim s_iCtr As Integer

        Dim iRowCount As Integer = in_tbls.Rows.Count
        ' _sys_sql_assebmly is not in either table list, so it is cleared here first, separately.
        s_sql_script &= "DELETE FROM _sys_sql_assebmly" & vbNewLine
        For s_iCtr = 0 To iRowCount - 1
            ' Index iRowCount-1-s_iCtr counts down: with 30 rows, s_iCtr 0 reads row 29 and s_iCtr
            ' 29 reads row 0.
            s_tblName = in_tbls.Rows(iRowCount - 1 - s_iCtr)("tbl_name")
            s_sql_script &= "DELETE FROM " & s_tblName & vbNewLine
        Next

        Return s_sql_script
    End Function

#End Region

#Region "4-GET PREDEFINED TABLES"
    ''' <summary>
    ''' The edition decides the list: UGOSTITELJSTVO has 51 tables (ids 0 to 50), and any other
    ''' value gives the 30-table MALOPRODAJA list (ids 0 to 29).
    ''' </summary>
    Public Function mod_backup_restore_csv_Get_PREDFINED_TABLES_DataTable() As DataTable
        If var_BackRest_Cur_BluePOS_TYPE = str_UGOSTITELJSTVO Then
            Return mod_backup_restore_csv_Get_PREDFINED_TABLES_UGOSTITELJSTVO_DataTable()
        Else
            Return mod_backup_restore_csv_Get_PREDFINED_TABLES_MALOPRODAJA_DataTable()
        End If

    End Function

    ''' <summary>
    ''' Row order matters: the clear script deletes in reverse, so parents such as ARTIKLI come
    ''' before the tables that reference them. tbl_row_prefix is the short tag kept per table, and
    ''' tbl_count and tbl_checked start at 0 and False for every row.
    ''' </summary>
    Public Function mod_backup_restore_csv_Get_PREDFINED_TABLES_UGOSTITELJSTVO_DataTable() As DataTable

        Dim dt_tbl As New DataTable
        dt_tbl.Columns.Add("tbl_id", System.Type.GetType("System.Int32"))
        dt_tbl.Columns.Add("tbl_name", System.Type.GetType("System.String"))
        dt_tbl.Columns.Add("tbl_row_prefix", System.Type.GetType("System.String"))
        dt_tbl.Columns.Add("tbl_count", System.Type.GetType("System.Double"))
        dt_tbl.Columns.Add("tbl_checked", System.Type.GetType("System.Boolean"))

        dt_tbl.Rows.Add(0, "ADMINISTRATORS", "ADM", 0, False)
        dt_tbl.Rows.Add(1, "DOBAVLJACI", "DOB", 0, False)
        dt_tbl.Rows.Add(2, "DNEVNI_POLOG", "DPL", 0, False)
        dt_tbl.Rows.Add(3, "GRUPE_ARTIKALA", "GRA", 0, False)
        dt_tbl.Rows.Add(4, "GRUPE_PDV", "PDV", 0, False)
        dt_tbl.Rows.Add(5, "GRUPE_PNP", "PNP", 0, False)
        dt_tbl.Rows.Add(6, "GRUPE_SIROVINA", "GSR", 0, False)
        dt_tbl.Rows.Add(7, "GRUPE_TOUCH_SCREEN", "GTS", 0, False)
        dt_tbl.Rows.Add(8, "KASE", "KAS", 0, False)
        dt_tbl.Rows.Add(9, "KONOBARI", "KON", 0, False)
        dt_tbl.Rows.Add(10, "MJESTA_IZDAVANJA", "MJI", 0, False)
        dt_tbl.Rows.Add(11, "MJESTA_OTPREME", "MJO", 0, False)
        dt_tbl.Rows.Add(12, "NACINI_PLACANJA", "NPL", 0, False)
        dt_tbl.Rows.Add(13, "NARUDZBE_NAPOMENE", "NNP", 0, False)
        dt_tbl.Rows.Add(14, "NARUDZBE_SLIJEDOVI", "NSL", 0, False)
        dt_tbl.Rows.Add(15, "SMJENE", "SMJ", 0, False)
        dt_tbl.Rows.Add(16, "TERASE", "TER", 0, False)
        dt_tbl.Rows.Add(17, "TVRTKE", "TVR", 0, False)
        dt_tbl.Rows.Add(18, "NARUCITELJI", "NAR", 0, False)
        dt_tbl.Rows.Add(19, "ARTIKLI", "ART", 0, False)
        dt_tbl.Rows.Add(20, "GRUPE_TOUCH_SCREEN_ARTIKLI", "GTA", 0, False)
        dt_tbl.Rows.Add(21, "STOLOVI", "STL", 0, False)
        dt_tbl.Rows.Add(22, "SIROVINE", "SIR", 0, False)
        dt_tbl.Rows.Add(23, "SIROVINE_EXTERANAL", "SXT", 0, False)
        dt_tbl.Rows.Add(24, "NARUDZBE_NAPOMENE_ARTIKLI", "NNA", 0, False)
        dt_tbl.Rows.Add(25, "NORMATIVI", "NOR", 0, False)
        dt_tbl.Rows.Add(26, "PRIMKE_EXTERNAL_ZAGLAVLJE", "PXZ", 0, False)
        dt_tbl.Rows.Add(27, "PRIMKE_EXTERNAL_STAVKE", "PXS", 0, False)
        dt_tbl.Rows.Add(28, "NABAVNI_NALOG_ZAGLAVLJE", "NNZ", 0, False)
        dt_tbl.Rows.Add(29, "NABAVNI_NALOG_STAVKE", "NNS", 0, False)
        dt_tbl.Rows.Add(30, "INVENTURA_ZAGLAVLJE", "INVZ", 0, False)
        dt_tbl.Rows.Add(31, "INVENTURA_STAVKE", "INVS", 0, False)
        dt_tbl.Rows.Add(32, "IZDATNICE_ZAGLAVLJE", "IZDZ", 0, False)
        dt_tbl.Rows.Add(33, "IZDATNICE_STAVKE", "IZDS", 0, False)
        dt_tbl.Rows.Add(34, "OTPISI_ZAGLAVLJE", "OTPZ", 0, False)
        dt_tbl.Rows.Add(35, "OTPISI_STAVKE", "OTPS", 0, False)
        dt_tbl.Rows.Add(36, "PRIMKE_ZAGLAVLJE", "PRIZ", 0, False)
        dt_tbl.Rows.Add(37, "PRIMKE_STAVKE", "PRIS", 0, False)
        dt_tbl.Rows.Add(38, "PONUDA_ZAGLAVLJE", "PONZ", 0, False)
        dt_tbl.Rows.Add(39, "PONUDA_STAVKE", "PONS", 0, False)
        dt_tbl.Rows.Add(40, "RESERVATION_ZAGLAVLJE", "REZZ", 0, False)
        dt_tbl.Rows.Add(41, "RESERVATION_STAVKE", "REZS", 0, False)
        dt_tbl.Rows.Add(42, "NARUDZBE_ZAGLAVLJE", "NARZ", 0, False)
        dt_tbl.Rows.Add(43, "NARUDZBE_STAVKE", "NARS", 0, False)
        dt_tbl.Rows.Add(44, "OTVORENI_RACUNI_ZAGLAVLJE", "OTVRZ", 0, False)
        dt_tbl.Rows.Add(45, "OTVORENI_RACUNI_STAVKE", "OTVRS", 0, False)
        dt_tbl.Rows.Add(46, "RACUNI_ZAGLAVLJE", "RACZ", 0, False)
        dt_tbl.Rows.Add(47, "RACUNI_STAVKE", "RACS", 0, False)
        dt_tbl.Rows.Add(48, "KONZUMACIJA_ZAGLAVLJE", "KONZZ", 0, False)
        dt_tbl.Rows.Add(49, "KONZUMACIJA_STAVKE", "KONZS", 0, False)
        dt_tbl.Rows.Add(50, "x_cust_KART_PLACANJE_M2PAY", "M2PAYZ", 0, False)
        Return dt_tbl
    End Function

    ''' <summary>
    ''' Same five columns as the UGOSTITELJSTVO list, and the same rule that list order sets the
    ''' reverse delete order.
    ''' </summary>
    Public Function mod_backup_restore_csv_Get_PREDFINED_TABLES_MALOPRODAJA_DataTable() As DataTable

        Dim dt_tbl As New DataTable
        dt_tbl.Columns.Add("tbl_id", System.Type.GetType("System.Int32"))
        dt_tbl.Columns.Add("tbl_name", System.Type.GetType("System.String"))
        dt_tbl.Columns.Add("tbl_row_prefix", System.Type.GetType("System.String"))
        dt_tbl.Columns.Add("tbl_count", System.Type.GetType("System.Double"))
        dt_tbl.Columns.Add("tbl_checked", System.Type.GetType("System.Boolean"))

        dt_tbl.Rows.Add(0, "ADMINISTRATORS", "ADM", 0, False)
        dt_tbl.Rows.Add(1, "DOBAVLJACI", "DOB", 0, False)
        dt_tbl.Rows.Add(2, "DNEVNI_POLOG", "DPL", 0, False)
        dt_tbl.Rows.Add(3, "GRUPE_ARTIKALA", "GRA", 0, False)
        dt_tbl.Rows.Add(4, "GRUPE_PDV", "PDV", 0, False)
        dt_tbl.Rows.Add(5, "GRUPE_TOUCH_SCREEN", "GTS", 0, False)
        dt_tbl.Rows.Add(6, "KASE", "KAS", 0, False)
        dt_tbl.Rows.Add(7, "DJELATNICI", "DJE", 0, False)
        dt_tbl.Rows.Add(8, "MJESTA_OTPREME", "MJO", 0, False)
        dt_tbl.Rows.Add(9, "NACINI_PLACANJA", "NPL", 0, False)
        dt_tbl.Rows.Add(10, "TVRTKE", "TVR", 0, False)
        dt_tbl.Rows.Add(11, "NARUCITELJI", "NAR", 0, False)
        dt_tbl.Rows.Add(12, "ARTIKLI", "ART", 0, False)
        dt_tbl.Rows.Add(13, "GRUPE_TOUCH_SCREEN_ARTIKLI", "GTA", 0, False)
        dt_tbl.Rows.Add(14, "POCETNO_STANJE", "POCST", 0, False)
        ' The header is listed before its items, so the clear script deletes the items first. Each
        ' keeps the row prefix that earlier backups wrote for it (NARS header, NARZ items).
        dt_tbl.Rows.Add(15, "NARUDZBENICA_ZAGLAVLJE", "NARS", 0, False)
        dt_tbl.Rows.Add(16, "NARUDZBENICA_STAVKE", "NARZ", 0, False)
        dt_tbl.Rows.Add(17, "INVENTURA_ZAGLAVLJE", "INVZ", 0, False)
        dt_tbl.Rows.Add(18, "INVENTURA_STAVKE", "INVS", 0, False)
        dt_tbl.Rows.Add(19, "IZDATNICE_ZAGLAVLJE", "IZDZ", 0, False)
        dt_tbl.Rows.Add(20, "IZDATNICE_STAVKE", "IZDS", 0, False)
        dt_tbl.Rows.Add(21, "PRIMKE_ZAGLAVLJE", "PRIZ", 0, False)
        dt_tbl.Rows.Add(22, "PRIMKE_STAVKE", "PRIS", 0, False)
        dt_tbl.Rows.Add(23, "PONUDA_ZAGLAVLJE", "PONZ", 0, False)
        dt_tbl.Rows.Add(24, "PONUDA_STAVKE", "PONS", 0, False)
        dt_tbl.Rows.Add(25, "PROMJENA_CIJENE_ZAGLAVLJE", "PRCZ", 0, False)
        dt_tbl.Rows.Add(26, "PROMJENA_CIJENE_STAVKE", "PRCS", 0, False)
        dt_tbl.Rows.Add(27, "RACUNI_ZAGLAVLJE", "RACZ", 0, False)
        dt_tbl.Rows.Add(28, "RACUNI_STAVKE", "RACS", 0, False)
        dt_tbl.Rows.Add(29, "x_cust_KART_PLACANJE_M2PAY", "M2PAYZ", 0, False)
        Return dt_tbl
    End Function

#End Region

#Region "5-GET DATA TYPE"

    ''' <summary>
    ''' Maps a header short code back to a column type. CHR and STR both give String, and an unknown
    ''' or empty code also gives String, so a column whose type had no code is restored as text.
    ''' </summary>
    Public Function mod_backup_restore_csv_Get_TYPE_ByShortName(ByVal in_short_name As String) As Type
        Dim x_ret_type As Type = Type.GetType("System.String")
        Select Case in_short_name
            Case "BLN"
                x_ret_type = Type.GetType("System.Boolean")
            Case "CHR"
                x_ret_type = Type.GetType("System.String")
            Case "DTM"
                x_ret_type = Type.GetType("System.DateTime")
            Case "DEC"
                x_ret_type = Type.GetType("System.Decimal")
            Case "DBL"
                x_ret_type = Type.GetType("System.Double")
            Case "I16"
                x_ret_type = Type.GetType("System.Int16")
            Case "I32"
                x_ret_type = Type.GetType("System.Int32")
            Case "I64"
                x_ret_type = Type.GetType("System.Int64")
            Case "STR"
                x_ret_type = Type.GetType("System.String")
        End Select

        Return x_ret_type
    End Function

    ''' <summary>
    ''' Inverse of Get_TYPE_ByShortName for upper-case DataType.Name values: for example "INT32"
    ''' gives "I32", which maps back to System.Int32. Any other name, or one not upper-cased, gives
    ''' "".
    ''' </summary>
    Public Function mod_backup_restore_csv_Get_DATATYPE_SHORT_ByName(ByVal in_type_name_full As String) As String
        Dim x_ret_type As String = ""
        Select Case in_type_name_full
            Case "BOOLEAN"
                x_ret_type = "BLN"
            Case "CHAR"
                x_ret_type = "CHR"
            Case "DATETIME"
                x_ret_type = "DTM"
            Case "DECIMAL"
                x_ret_type = "DEC"
            Case "DOUBLE"
                x_ret_type = "DBL"
            Case "INT16"
                x_ret_type = "I16"
            Case "INT32"
                x_ret_type = "I32"
            Case "INT64"
                x_ret_type = "I64"
            Case "STRING"
                x_ret_type = "STR"
        End Select

        Return x_ret_type
    End Function

#End Region

#Region "ENUMERATUM DB Wait Options"
    ''' <summary>
    ''' Numbered from 1, in the order export, read, database insert.
    ''' </summary>
    Public Enum Enum_DB_Wait_CSV_Backup
        CSV_BACKREST_CSV_EXPORT = 1
        CSV_BACKREST_CSV_READ = 2
        CSV_BACKREST_DATABASE_INSERT = 3
    End Enum

#End Region

#Region "SQL SCRIPOTS"

    ''' <summary>
    ''' Drops each of the five triggers only if sys.objects lists it as a trigger ('TR'), so the
    ''' script runs without error whether or not they exist. It has to run before either clear
    ''' script, because the triggers stop deletes on RACUNI_STAVKE and RACUNI_ZAGLAVLJE. Declared
    ''' without a return type, so the script comes back as an Object.
    ''' </summary>
    Public Function mod_sql_scripts_Get_SQL_For_TRIGGER_DELETE()

        Dim s_sql_script As String = _
                "IF EXISTS (SELECT * FROM sys.objects WHERE [name] = N'sys_owner_bckp' AND [type] = 'TR') BEGIN DROP TRIGGER [dbo].[sys_owner_bckp]; END" & vbNewLine & _
                " IF EXISTS (SELECT * FROM sys.objects WHERE [name] = N'sys_certificates_s' AND [type] = 'TR') BEGIN DROP TRIGGER [dbo].[sys_certificates_s]; END" & vbNewLine & _
                " IF EXISTS (SELECT * FROM sys.objects WHERE [name] = N'sys_certificates_z' AND [type] = 'TR') BEGIN DROP TRIGGER [dbo].[sys_certificates_z]; END" & vbNewLine & _
                " IF EXISTS (SELECT * FROM sys.objects WHERE [name] = N'sys_assembly_files_s' AND [type] = 'TR') BEGIN DROP TRIGGER [dbo].[sys_assembly_files_s]; END" & vbNewLine & _
                " IF EXISTS (SELECT * FROM sys.objects WHERE [name] = N'sys_assembly_files_z' AND [type] = 'TR') BEGIN DROP TRIGGER [dbo].[sys_assembly_files_z]; END" & vbNewLine
        Return s_sql_script
    End Function

    ''' <summary>
    ''' Each CREATE TRIGGER script must run as its own batch, since CREATE TRIGGER has to be the
    ''' first statement in a batch. In an AFTER INSERT trigger the deleted table is empty, so the IF
    ''' NOT EXISTS test always passes and each inserted rs_id_pk is copied into _sys_sql_assebmly.
    ''' The INSERT has no column list, so it fits only if that table takes one value per row.
    ''' </summary>
    Public Function mod_sql_scripts_Get_SQL_For_TRIGGER_CREATE_1()
        Dim s_sql_script As String = "Create trigger sys_owner_bckp " & vbNewLine & _
                                        "ON RACUNI_STAVKE " & vbNewLine & _
                                        "after insert " & vbNewLine & _
                                        "as " & vbNewLine & _
                                        "Begin " & vbNewLine & _
                                        "IF NOT EXISTS (SELECT *  " & vbNewLine & _
                                        "FROM   deleted) " & vbNewLine & _
                                        "BEGIN  " & vbNewLine & _
                                        "INSERT INTO _sys_sql_assebmly " & vbNewLine & _
                                        "SELECT rs_id_pk  " & vbNewLine & _
                                        "FROM   inserted " & vbNewLine & _
                                        "END  " & vbNewLine & _
                                        "End " & vbNewLine

        Return s_sql_script
    End Function

    ''' <summary>
    ''' INSTEAD OF DELETE with ROLLBACK: any DELETE on RACUNI_STAVKE removes no rows and ends the
    ''' calling transaction with an error.
    ''' </summary>
    Public Function mod_sql_scripts_Get_SQL_For_TRIGGER_CREATE_2()

        Dim s_sql_script As String = "Create Trigger sys_certificates_s " & vbNewLine & _
                                        "ON RACUNI_STAVKE " & vbNewLine & _
                                        "INSTEAD OF DELETE " & vbNewLine & _
                                        "AS " & vbNewLine & _
                                        "BEGIN " & vbNewLine & _
                                        "ROLLBACK; " & vbNewLine & _
                                        "END " & vbNewLine

        Return s_sql_script
    End Function

    ''' <summary>
    ''' The same delete block for RACUNI_ZAGLAVLJE; the extra blank line in the text does not change
    ''' the statement.
    ''' </summary>
    Public Function mod_sql_scripts_Get_SQL_For_TRIGGER_CREATE_3()
        Dim s_sql_script As String = "Create Trigger sys_certificates_z " & vbNewLine & _
                                        "ON RACUNI_ZAGLAVLJE " & vbNewLine & _
                                        vbNewLine & _
                                        "INSTEAD OF DELETE " & vbNewLine & _
                                        "AS " & vbNewLine & _
                                        "BEGIN " & vbNewLine & _
                                        "ROLLBACK; " & vbNewLine & _
                                        "END " & vbNewLine

        Return s_sql_script
    End Function

    ''' <summary>
    ''' INSTEAD OF UPDATE with ROLLBACK: every UPDATE on RACUNI_STAVKE is rejected, whatever columns
    ''' it sets.
    ''' </summary>
    Public Function mod_sql_scripts_Get_SQL_For_TRIGGER_CREATE_4()
        Dim s_sql_script As String = "Create Trigger sys_assembly_files_s " & vbNewLine & _
                                        "ON RACUNI_STAVKE " & vbNewLine & _
                                        "INSTEAD OF UPDATE " & vbNewLine & _
                                        "AS " & vbNewLine & _
                                        "BEGIN " & vbNewLine & _
                                        "ROLLBACK; " & vbNewLine & _
                                        "END "

        Return s_sql_script
    End Function

    ''' <summary>
    ''' Only updates that name one of the six amount or VAT columns are rolled back, with error
    ''' severity 16. UPDATE(col) is true when the column is in the SET list even if its value is
    ''' unchanged, so "SET rz_iznos = rz_iznos" is rejected, while an update of other columns goes
    ''' through.
    ''' </summary>
    Public Function mod_sql_scripts_Get_SQL_For_TRIGGER_CREATE_5()
        Dim s_sql_script As String = "CREATE TRIGGER sys_assembly_files_z " & vbNewLine & _
                                        "ON RACUNI_ZAGLAVLJE " & vbNewLine & _
                                        "AFTER UPDATE " & vbNewLine & _
                                        "AS " & vbNewLine & _
                                        "IF ( UPDATE(rz_pdv) OR UPDATE(rz_iznos_bez_popusta) OR UPDATE(rz_iznos) OR UPDATE(rz_pl_1_iznos) OR UPDATE(rz_pl_2_iznos) OR UPDATE(rz_pl_3_iznos)) " & vbNewLine & _
                                        "BEGIN " & vbNewLine & _
                                        "ROLLBACK " & vbNewLine & _
                                        "RAISERROR('Sql', 16, 1); " & vbNewLine & _
                                        "END; "

        Return s_sql_script
    End Function

    ''' <summary>
    ''' One batch of DELETE statements separated by spaces, which T-SQL accepts. Items are deleted
    ''' before their headers and articles before their groups. It also clears ACTIVITY_LOG and
    ''' START_LOG, which the predefined list does not cover.
    ''' </summary>
    Public Function mod_sql_scripts_Get_SQL_For_CLEAR_ALL_TABLES_MAL() As String

        Dim s_response As String = _
                "DELETE FROM ACTIVITY_LOG " & _
                "DELETE FROM _sys_sql_assebmly " & _
                "DELETE FROM RACUNI_STAVKE " & _
                "DELETE FROM RACUNI_ZAGLAVLJE " & _
                "DELETE FROM PRIMKE_STAVKE " & _
                "DELETE FROM PRIMKE_ZAGLAVLJE " & _
                "DELETE FROM IZDATNICE_STAVKE " & _
                "DELETE FROM IZDATNICE_ZAGLAVLJE " & _
                "DELETE FROM INVENTURA_STAVKE " & _
                "DELETE FROM INVENTURA_ZAGLAVLJE " & _
                "DELETE FROM POCETNO_STANJE " & _
                "DELETE FROM PROMJENA_CIJENE_STAVKE " & _
                "DELETE FROM PROMJENA_CIJENE_ZAGLAVLJE " & _
                "DELETE FROM NARUDZBENICA_STAVKE " & _
                "DELETE FROM NARUDZBENICA_ZAGLAVLJE " & _
                "DELETE FROM PONUDA_STAVKE " & _
                "DELETE FROM PONUDA_ZAGLAVLJE " & _
                "DELETE FROM DNEVNI_POLOG " & _
                "DELETE FROM START_LOG " & _
                "DELETE FROM GRUPE_TOUCH_SCREEN_ARTIKLI " & _
                "DELETE FROM GRUPE_TOUCH_SCREEN " & _
                "DELETE FROM NARUCITELJI " & _
                "DELETE FROM TVRTKE " & _
                "DELETE FROM ARTIKLI " & _
                "DELETE FROM DOBAVLJACI " & _
                "DELETE FROM GRUPE_ARTIKALA " & _
                "DELETE FROM GRUPE_PDV " & _
                "DELETE FROM MJESTA_OTPREME " & _
                "DELETE FROM KASE " & _
                "DELETE FROM DJELATNICI " & _
                "DELETE FROM x_cust_KART_PLACANJE_M2PAY " & _
                "DELETE FROM ADMINISTRATORS " & _
                "DELETE FROM NACINI_PLACANJA "
        Return s_response
    End Function

    ''' <summary>
    ''' The UGOSTITELJSTVO version of the full clear, with the same child-before-parent order, such
    ''' as NORMATIVI before ARTIKLI and SIROVINE_EXTERANAL before SIROVINE. It also includes the log
    ''' tables outside the predefined list.
    ''' </summary>
    Public Function mod_sql_scripts_Get_SQL_For_CLEAR_ALL_TABLES_UGO() As String

        Dim s_response As String = _
                "DELETE FROM ACTIVITY_LOG " & _
                "DELETE FROM KONZUMACIJA_STAVKE " & _
                "DELETE FROM KONZUMACIJA_ZAGLAVLJE " & _
                "DELETE FROM PONUDA_STAVKE " & _
                "DELETE FROM PONUDA_ZAGLAVLJE " & _
                "DELETE FROM RESERVATION_STAVKE " & _
                "DELETE FROM RESERVATION_ZAGLAVLJE " & _
                "DELETE FROM _sys_sql_assebmly " & _
                "DELETE FROM RACUNI_STAVKE " & _
                "DELETE FROM RACUNI_ZAGLAVLJE " & _
                "DELETE FROM PRIMKE_STAVKE " & _
                "DELETE FROM PRIMKE_ZAGLAVLJE " & _
                "DELETE FROM OTPISI_STAVKE " & _
                "DELETE FROM OTPISI_ZAGLAVLJE " & _
                "DELETE FROM IZDATNICE_STAVKE " & _
                "DELETE FROM IZDATNICE_ZAGLAVLJE " & _
                "DELETE FROM INVENTURA_STAVKE " & _
                "DELETE FROM INVENTURA_ZAGLAVLJE " & _
                "DELETE FROM OTVORENI_RACUNI_STAVKE " & _
                "DELETE FROM OTVORENI_RACUNI_ZAGLAVLJE " & _
                "DELETE FROM NARUDZBE_STAVKE " & _
                "DELETE FROM NARUDZBE_ZAGLAVLJE " & _
                "DELETE FROM NABAVNI_NALOG_STAVKE " & _
                "DELETE FROM NABAVNI_NALOG_ZAGLAVLJE " & _
                "DELETE FROM PONUDA_STAVKE " & _
                "DELETE FROM PONUDA_ZAGLAVLJE " & _
                "DELETE FROM DNEVNI_POLOG " & _
                "DELETE FROM START_LOG " & _
                "DELETE FROM GRUPE_TOUCH_SCREEN_ARTIKLI " & _
                "DELETE FROM GRUPE_TOUCH_SCREEN " & _
                "DELETE FROM NARUDZBE_NAPOMENE_ARTIKLI " & _
                "DELETE FROM NARUDZBE_NAPOMENE " & _
                "DELETE FROM DOBAVLJACI " & _
                "DELETE FROM NARUCITELJI " & _
                "DELETE FROM TVRTKE " & _
                "DELETE FROM NORMATIVI " & _
                "DELETE FROM ARTIKLI " & _
                "DELETE FROM SIROVINE_EXTERANAL " & _
                "DELETE FROM SIROVINE " & _
                "DELETE FROM GRUPE_ARTIKALA " & _
                "DELETE FROM GRUPE_PDV " & _
                "DELETE FROM GRUPE_PNP " & _
                "DELETE FROM GRUPE_SIROVINA " & _
                "DELETE FROM MJESTA_IZDAVANJA " & _
                "DELETE FROM MJESTA_OTPREME " & _
                "DELETE FROM KASE " & _
                "DELETE FROM SMJENE " & _
                "DELETE FROM STOLOVI " & _
                "DELETE FROM TERASE " & _
                "DELETE FROM KONOBARI " & _
                "DELETE FROM NARUDZBE_SLIJEDOVI " & _
                "DELETE FROM x_cust_KART_PLACANJE_M2PAY " & _
                "DELETE FROM ADMINISTRATORS " & _
                "DELETE FROM NACINI_PLACANJA "
        Return s_response
    End Function

#End Region

#Region "IMPORT DATA TYPE CONVERTION"
    ''' <summary>
    ''' Turns one field back into text. Nothing and "" both give DBNull, so an empty string and a
    ''' null on export come back the same. Any failure is rethrown as a plain Exception with only
    ''' the original message.
    ''' </summary>
    Public Function mod_convert_data_XML_To_DB_Get_TEXT(ByVal in_Val As String)
        Try

            If in_Val Is Nothing Then
                Return DBNull.Value
            End If

            ' Export writes "" for DBNull, so this check is what restores nulls for text columns.
            If in_Val = "" Then
                Return DBNull.Value
            End If

            ' %25, %7C, %0D and %0A, written for a percent sign, the separator and line breaks, are
            ' read back as those characters; other text, as older backups hold it, stays as it is.
            Return System.Text.RegularExpressions.Regex.Replace(in_Val, "%(25|7C|0D|0A)", Function(m) If(m.Value = "%7C", var_BackRest_CSV_SEPARATOR, ChrW(Convert.ToInt32(m.Groups(1).Value, 16))))

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Empty or missing fields give DBNull. Otherwise the text is converted with CLng, so the
    ''' result is a Long whatever the column width; text CLng cannot convert is rethrown as an
    ''' error.
    ''' </summary>
    Public Function mod_convert_data_XML_To_DB_Get_INTEGER(ByVal in_Val As String)
        Try

            If in_Val Is Nothing Then
                Return DBNull.Value
            End If

            If in_Val = "" Then
                Return DBNull.Value
            End If

            ' CLng covers the Int64 range, so every value an INT64 column can hold on export
            ' is read back.
            Return CLng(in_Val)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Used for both DBL and DEC fields, and always returns a Double or DBNull.
    ''' </summary>
    Public Function mod_convert_data_XML_To_DB_Get_DOUBLE(ByVal in_Val As String)
        Try

            If in_Val Is Nothing Then
                Return DBNull.Value
            End If

            If in_Val = "" Then
                Return DBNull.Value
            End If

            ' Export writes decimals with a dot. A comma is turned into a dot and the value is
            ' parsed with the invariant culture, so the round trip does not depend on the
            ' current culture setting.
            in_Val = in_Val.Replace(",", ".")

            ' Float style allows a sign, a decimal point and an exponent but no group separators,
            ' so "3,5" becomes "3.5" and parses, while "1,234.5" becomes "1.234.5" and throws.
            Dim iValueInteger As Double = Double.Parse(in_Val, NumberStyles.Float, CultureInfo.InvariantCulture)

            Return iValueInteger
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns a Date or DBNull. Text that neither the exact format nor CDate can read is rethrown
    ''' as an error.
    ''' </summary>
    Public Function mod_convert_data_XML_To_DB_Get_DATE(ByVal in_Val As String)
        Try

            If in_Val Is "" Then
                Return DBNull.Value
            End If

            ' The "dd.MM.yyyy HH:mm:ss" form written on export is parsed with the invariant
            ' culture; other text falls back to CDate with the current culture.
            Dim dDatum As Date
            If Not Date.TryParseExact(in_Val, "dd.MM.yyyy HH:mm:ss", CultureInfo.InvariantCulture, DateTimeStyles.None, dDatum) Then
                dDatum = CDate(in_Val)
            End If
            Return dDatum
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' "T" and "F" in either case give True and False. Any other non-empty text gives DBNull rather
    ''' than an error.
    ''' </summary>
    Public Function mod_convert_data_XML_To_DB_Get_BOOLEAN(ByVal in_Val As String)
        Try
            If in_Val Is Nothing Then
                Return DBNull.Value
            End If

            If in_Val = "" Then
                Return DBNull.Value
            End If

            If in_Val.ToUpper = "F" Then
                Return False
            ElseIf in_Val.ToUpper = "T" Then
                Return True
            End If

            Return DBNull.Value
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


#End Region

#Region "EXPORT DATA TYPE CONVERTION"

    ''' <summary>
    ''' Turns a value into one field for the text backup; DBNull gives "", which import reads back
    ''' as DBNull.
    ''' </summary>
    Public Function mod_convert_data_DB_To_XML_Get_TEXT(ByVal in_Val As Object) As String

        Try
            If in_Val Is DBNull.Value Then
                Return ""
            End If

            Dim ret_val As String = CStr(in_Val)
            ' A percent sign, the separator and line breaks are written as %25, %7C, %0D and %0A, so
            ' the value stays one field of one line; other text is written as it is.
            ret_val = ret_val.Replace("%", "%25").Replace(var_BackRest_CSV_SEPARATOR, "%7C").Replace(vbCr, "%0D").Replace(vbLf, "%0A")

            Return ret_val
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' CStr of an Int16, Int32 or Int64 gives plain digits with a leading minus for negatives and
    ''' no group separators, the form that CLng reads back on import.
    ''' </summary>
    Public Function mod_convert_data_DB_To_XML_Get_INTEGER(ByVal in_Val As Object) As String

        Try
            If in_Val Is DBNull.Value Then
                Return ""
            End If


            Dim ret_val As String = CStr(in_Val)

            Return ret_val
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try


    End Function

    ''' <summary>
    ''' Used for both Double and Decimal columns; CDbl turns a Decimal into a Double before it is
    ''' formatted.
    ''' </summary>
    Public Function mod_convert_data_DB_To_XML_Get_DOUBLE(ByVal in_Val As Object) As String
        Try
            If in_Val Is DBNull.Value Then
                Return ""
            End If

            Dim db_value As Double = CDbl(in_Val)
            ' Decimal and double values are always written in the invariant culture in round-trip
            ' form, so 3.14159 stays "3.14159" and 2 becomes "2".
            Dim val As String = db_value.ToString("R", CultureInfo.InvariantCulture)
            val = val.Replace(",", ".")
            Return val

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Writes day.month.year hour:minute:second in 24-hour form, the exact pattern the import tries
    ''' first.
    ''' </summary>
    Public Function mod_convert_data_DB_To_XML_Get_DATE(ByVal in_Val As Object) As String

        Try
            If in_Val Is DBNull.Value Then
                Return ""
            End If

            Dim db_value As Date = CDate(in_Val)
            ' Seconds are the finest unit kept, and milliseconds are dropped. The invariant
            ' culture keeps ':' as the time separator.
            Dim val As String = db_value.ToString("dd.MM.yyyy HH:mm:ss", CultureInfo.InvariantCulture)

            Return val

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function

    ''' <summary>
    ''' Writes "T" or "F", the two letters the import maps back to True and False; DBNull gives "".
    ''' </summary>
    Public Function mod_convert_data_DB_To_XML_Get_BOOLEAN(ByVal in_Val As Object) As String

        Try
            If in_Val Is DBNull.Value Then
                Return ""
            End If

            Dim b_value As Boolean = CBool(in_Val)

            If b_value Then
                Return "T"
            Else
                Return "F"
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Function
#End Region


End Module
