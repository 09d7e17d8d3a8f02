Imports System.Text

Public Module mod_DATABASE_YEAR_PREVIOUS
    ''' <summary>
    ''' Reference version that each listed database's stored version is compared against in
    ''' mod_database_old_DATABASE_CHECK_VERSION; only a database reported as newer than it counts as
    ''' an error.
    ''' </summary>
    Private varConfig_Version_PROGRAM_OLD As New cls_ser_VERSION_Info(15, 0, 0)

#Region "FUNKCIJE ZA DATABASE: CHECK VERSION, INSERT DATA OPCENITO, INSERT DATA SA VARIJABLOM, SELECT DATA"

#Region "FUNKCIJE - DATABASE CHECK VERSION"

    ''' <summary>
    ''' Opens a connection to each database row (DbaseName, DbaseYear) in the given table, reads
    ''' that database's version, and counts the databases the comparison reports as newer than the
    ''' reference version. If any are counted, a BLAGAJNA user type is sent to the update flow and
    ''' any other type is shown an error and the process ends.
    ''' </summary>
    Public Sub mod_database_old_DATABASE_CHECK_VERSION(ByVal in_Dtable As DataTable)
        Dim iInt_Error_Counter As Integer = 0
        Dim iInt_DB_Year As Integer = 2000

        Dim iStr_db_name As String

        Dim miscSettingsConnection As New cls_settings_dbase
        Dim db_Connection As New cls_db_DATABASE(miscSettingsConnection)
        Dim ObjVersion As cls_ser_VERSION_Info

        For Each row As DataRow In in_Dtable.Rows
            iInt_DB_Year = mod_convert_data_DB_To_APP_Get_INTEGER(row("DbaseYear"))
            iStr_db_name = mod_convert_data_DB_To_APP_Get_TEXT(row("DbaseName"))
            ' Each connection reuses the global host, user and password; only the database name
            ' and year come from the row.
            miscSettingsConnection = New cls_settings_dbase(var_Config_DBASE.DBase_HOST, iStr_db_name, var_Config_DBASE.DBase_USER, var_Config_DBASE.DBase_PASSWORD, iInt_DB_Year)
            db_Connection = New cls_db_DATABASE(miscSettingsConnection)
            ObjVersion = db_Connection.DBase_Get_SYS_VERSION
            ' Only DB_BIGGER_THEN_PROGRAM changes anything; an equal version and every other
            ' result leave the counter unchanged.
            Select Case mod_public_Check_DB_Program_Version_WORK(varConfig_Version_PROGRAM_OLD, ObjVersion)
                Case Enum_DB_Program_Version_Result.DB_BIGGER_THEN_PROGRAM
                    iInt_Error_Counter += 1
                Case Enum_DB_Program_Version_Result.DB_EQUAL_PROGRAM
            End Select
        Next

        ' The Integer counter is converted to Boolean here, so any non-zero count takes this
        ' branch and zero skips it.
        If iInt_Error_Counter Then
            If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
                mod_database_old_Action_UPDATE_DATABASES_ALL()
            Else
                Dim q_Messagebox As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_Ask_Update_Old_Not_alowed_Knjigovodstvo, Enum_MessageBox.MSG_ERROR)
                q_Messagebox.ShowDialog()
                End
            End If
        End If

    End Sub

    ''' <summary>
    ''' Anything other than OK on the confirmation dialog ends the process. After OK it updates
    ''' every database in the global var_Databases_DTable, not the table checked above, and keeps
    ''' going after a failure. Each failure shows its own detailed error, and a single summary
    ''' dialog follows at the end.
    ''' </summary>
    Private Sub mod_database_old_Action_UPDATE_DATABASES_ALL()
        Dim q2_Messagebox As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_Ask_UpdateDatabasesAll_Old, Enum_MessageBox.MSG_QUESTION)
        q2_Messagebox.ShowDialog()
        If q2_Messagebox.DialogResult <> Windows.Forms.DialogResult.OK Then
            End
        End If

        Dim iBln_msgError As Boolean = False
        Dim iStr_MessageError As String
        Dim iStr_db_name As String
        Dim iInt_db_year As Integer
        Dim miscSettingsConnection As cls_settings_dbase

        For Each row As DataRow In var_Databases_DTable.Rows
            iStr_db_name = mod_convert_data_DB_To_APP_Get_TEXT(row("DbaseName"))
            iInt_db_year = mod_convert_data_DB_To_APP_Get_INTEGER(row("DbaseYear"))
            miscSettingsConnection = New cls_settings_dbase(var_Config_DBASE.DBase_HOST, iStr_db_name, var_Config_DBASE.DBase_USER, var_Config_DBASE.DBase_PASSWORD, iInt_db_year)
            iStr_MessageError = mod_database_old_UPDATE_BAZE_PODATAKA(miscSettingsConnection)
            ' An empty string is the success result of mod_database_old_UPDATE_BAZE_PODATAKA; any
            ' other text is the error to display.
            If iStr_MessageError <> "" Then
                Dim q4_Messagebox As New frm_Pub_MESSAGEBOX_ERROR_WITH_DESC(msgbox_startup_SSQL_DB_Update_Error & vbNewLine & vbNewLine & iStr_MessageError)
                q4_Messagebox.ShowDialog()
                iBln_msgError = True
            End If
        Next

        If iBln_msgError = False Then
            Dim q5_Messagebox As New frm_Pub_MESSAGEBOX(msgbox_startup_SSQL_DB_Update_OK, Enum_MessageBox.MSG_INFO)
            q5_Messagebox.ShowDialog()
        Else
            Dim q6_Messagebox As New frm_Pub_MESSAGEBOX(msgbox_startup_SSQL_DB_Update_Error, Enum_MessageBox.MSG_ERROR)
            q6_Messagebox.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Builds an ordered list of SQL batches from the script files in the application folder and
    ''' runs them through the progress dialog against the given database. It returns "" when the
    ''' dialog closes with OK, otherwise the dialog's full error description. An exception, for
    ''' example from reading a missing script file, is returned as its message rather than thrown.
    ''' </summary>
    Public Function mod_database_old_UPDATE_BAZE_PODATAKA(ByVal In_DBsettings As cls_settings_dbase) As String
        Try

            Dim SQLlist As New List(Of String)

            'READ SQL FILES TO UPDATE DATABASE
            Dim sqlString As String
            Dim splitArray() As String
            Dim brojSQL As Integer
            Dim counter As Integer

            ' Script files are read as Windows-1250 text.
            Dim encoding1250 As System.Text.Encoding = System.Text.Encoding.GetEncoding(1250)

            Dim sql_DROP_ALL_PROCEDURE As String = My.Computer.FileSystem.ReadAllText(app_directory & "\" & str_CONFIG_FILE_NAME_SQL_Script_DROP_ALL_PROCEDURE, encoding1250)
            Dim sql_DROP_ALL_DATA_TYPES As String = My.Computer.FileSystem.ReadAllText(app_directory & "\" & str_CONFIG_FILE_NAME_SQL_Script_DROP_ALL_DATA_TYPES, encoding1250)
            Dim sql_UPDATE_ALL_OLD As String = My.Computer.FileSystem.ReadAllText(app_directory & "\" & str_CONFIG_FILE_NAME_SQL_Script_UPDATE_ALL_OLD, encoding1250)
            Dim sql_CREATE_DATA_TYPES As String = My.Computer.FileSystem.ReadAllText(app_directory & "\" & str_CONFIG_FILE_NAME_SQL_Script_CREATE_DATA_TYPES, encoding1250)
            Dim sql_CREATE_STORED_PROCEDURES As String = My.Computer.FileSystem.ReadAllText(app_directory & "\" & str_CONFIG_FILE_NAME_SQL_Script_CREATE_STORED_PROCEDURES, encoding1250)

            ' Splitting on a GO that starts a new line turns a script into separate batches. For
            ' example, "CREATE A" CRLF "GO" CRLF "CREATE B" CRLF "GO" becomes "CREATE A#" CRLF
            ' "CREATE B#", which splits and trims to two batches. The match is case-sensitive, so
            ' a lowercase go is not treated as a separator.
            sqlString = sql_UPDATE_ALL_OLD.Replace(vbNewLine & "GO", "#")
            splitArray = sqlString.Split("#".ToCharArray, StringSplitOptions.RemoveEmptyEntries)
            brojSQL = splitArray.Length()

            For counter = 0 To brojSQL - 1
                splitArray(counter) = splitArray(counter).Trim()
                ' Blank pieces left between consecutive separators are dropped, so the batch count
                ' can be lower than the array length.
                If splitArray(counter).Trim <> "" Then SQLlist.Add(splitArray(counter))
            Next

            ' The drop-procedures script is not split: its GO lines become plain line breaks and
            ' the whole file runs as one batch.
            sqlString = sql_DROP_ALL_PROCEDURE.Replace(vbNewLine & "GO", vbNewLine)
            SQLlist.Add(sqlString)

            'DROP ALL NAMED DATA TYPES
            sqlString = sql_DROP_ALL_DATA_TYPES.Replace(vbNewLine & "GO", vbNewLine)
            SQLlist.Add(sqlString)

            ' List order from here: the update script's batches again, then the create-data-types
            ' batches, then the create-procedures batches. This follows the earlier update batches
            ' and the two drop scripts, in the order they are added.
            sqlString = sql_UPDATE_ALL_OLD.Replace(vbNewLine & "GO", "#")
            splitArray = sqlString.Split("#".ToCharArray, StringSplitOptions.RemoveEmptyEntries)
            brojSQL = splitArray.Length()

            For counter = 0 To brojSQL - 1
                splitArray(counter) = splitArray(counter).Trim()
                If splitArray(counter).Trim <> "" Then SQLlist.Add(splitArray(counter))
            Next

            sqlString = sql_CREATE_DATA_TYPES.Replace(vbNewLine & "GO", "#")
            splitArray = sqlString.Split("#".ToCharArray, StringSplitOptions.RemoveEmptyEntries)
            brojSQL = splitArray.Length()

            For counter = 0 To brojSQL - 1
                splitArray(counter) = splitArray(counter).Trim()
                If splitArray(counter).Trim <> "" Then SQLlist.Add(splitArray(counter))
            Next

            sqlString = sql_CREATE_STORED_PROCEDURES.Replace(vbNewLine & "GO", "#")
            splitArray = sqlString.Split("#".ToCharArray, StringSplitOptions.RemoveEmptyEntries)
            brojSQL = splitArray.Length()

            For counter = 0 To brojSQL - 1
                splitArray(counter) = splitArray(counter).Trim()
                If splitArray(counter).Trim <> "" Then SQLlist.Add(splitArray(counter))
            Next

            'PUTTING ALL SCRIPTS IN PROGRESS FRAME
            Dim frmSSqlUpdate As New frm_Dbase_EXECUTE_SQL_SCRIPS_PROGRESS(In_DBsettings, SQLlist, "AKCIJA AŽURIRANJA BAZE PODATAKA U TIJEKU. PRIČEKAJTE...")
            frmSSqlUpdate.ShowDialog()

            ' The progress dialog signals success only through DialogResult.OK; any other close
            ' reports its error text.
            If frmSSqlUpdate.DialogResult = Windows.Forms.DialogResult.OK Then
                Return ""
            Else
                Return frmSSqlUpdate.Error_Description_Full
            End If

        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

#End Region


#End Region


End Module
