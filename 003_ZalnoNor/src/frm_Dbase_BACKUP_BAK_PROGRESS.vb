' Shows a wait form while a SQL Server database is backed up to a timestamped .bak file, then
' prunes older backups in the same folder. The constructor builds the target path from the folder,
' the configured backup subfolder and the base name. Load starts a BackgroundWorker whose DoWork
' runs the BACKUP statement and the cleanup, and RunWorkerCompleted then unlocks and closes the
' form. Backup failures are left in ErrorMessage for the caller to read afterwards, and cleanup
' failures are swallowed.
Imports System.ComponentModel
Imports System.IO

Public Class frm_Dbase_BACKUP_BAK_PROGRESS

    ''' <summary>
    ''' FormClosing cancels every close while this is False, so the user cannot dismiss the form
    ''' mid-backup. Only RunWorkerCompleted sets it.
    ''' </summary>
    Private FormCloseOK As Boolean = False

    Private cur_DB_Settings As cls_settings_dbase

    Private v_FOLDER_NAME As String
    ''' <summary>
    ''' Folder plus backup subfolder, always ending in a backslash, so the file name can be appended
    ''' directly.
    ''' </summary>
    Private v_FOLDER_FULL As String

    Private v_FILE_NAME As String
    Private v_FILE_NAME_FULL As String

    Private v_FILE_NAME_FULL_PATH As String

    ''' <summary>
    ''' Set only by DoWork's outer Catch and reset on Load. An empty value after the dialog closes
    ''' means the BACKUP statement did not throw.
    ''' </summary>
    Public ErrorMessage As String = ""

    Sub New(ByVal in_DB_Settings As cls_settings_dbase, ByVal in_FOLDER_NAME As String, ByVal in_FILE_NAME As String)
        Try

            ' This call is required by the designer.
            Me.InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Call Display_GUI()
            Call SetAllStaticStrings()


            cur_DB_Settings = in_DB_Settings

            '/// FOLDERS
            v_FOLDER_NAME = in_FOLDER_NAME
            v_FILE_NAME = in_FILE_NAME
            ' This is built from the raw folder argument here, so the trailing-backslash step in
            ' DoWork does not affect this path.
            v_FOLDER_FULL = v_FOLDER_NAME & "\" & mod_CONFIGURATION.var_Config_BACKUP_SUB_FOLDER & "\"

            '/// FILE
            v_FILE_NAME_FULL = GetBackupFileName(v_FILE_NAME)

            v_FILE_NAME_FULL_PATH = v_FOLDER_FULL & v_FILE_NAME_FULL

        Catch ex As Exception
            ' Any failure here is only logged, and the form is still created with whichever fields
            ' were assigned before the exception.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("25081760000" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub frm_db_backup_restore_please_wait_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            Me.ErrorMessage = ""

            ' bw_main is bound with Handles, so assigning a new instance reattaches DoWork and
            ' RunWorkerCompleted to it before it starts.
            Me.bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("25081760001" & vbNewLine & ex.ToString)

        End Try
    End Sub

    Private Sub frm_db_backup_restore_please_wait_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            ' Closing is cancelled until the worker has finished, including a close the user tries
            ' from the title bar.
            If Me.FormCloseOK = False Then
                e.Cancel = True
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("25081760002" & vbNewLine & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Appends the current local time as _yyyyMMdd_HHmmss. For example, month 3, day 5, 9:07:02
    ''' gives name_YYYY0305_090702.bak, which is 20 characters longer than the name. If an exception
    ''' occurs, the result is an empty string.
    ''' </summary>
    Public Function GetBackupFileName(ByVal in_FileName As String)

        Dim out_FileName As String = ""

        Try
            '/// BACKUP file name
            Dim v_Now As DateTime = DateAndTime.Now
            Dim v_Year As String = v_Now.Year
            Dim v_Month As String = v_Now.Month
            Dim v_Day As String = v_Now.Day
            Dim v_Hour As String = v_Now.Hour
            Dim v_Minute As String = v_Now.Minute
            Dim v_Second As String = v_Now.Second

            ' Two-digit padding keeps the suffix a fixed length, which the length check in
            ' GetFilesFromSpecificLocation_CurrentYear depends on.
            If v_Month.Length = 1 Then
                v_Month = "0" & v_Month
            End If

            If v_Day.Length = 1 Then
                v_Day = "0" & v_Day
            End If

            If v_Hour.Length = 1 Then
                v_Hour = "0" & v_Hour
            End If

            If v_Minute.Length = 1 Then
                v_Minute = "0" & v_Minute
            End If

            If v_Second.Length = 1 Then
                v_Second = "0" & v_Second
            End If


            out_FileName = in_FileName & "_" & v_Year & v_Month & v_Day & "_" & v_Hour & v_Minute & v_Second & ".bak"

            Return out_FileName

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("25081760003" & vbNewLine & ex.ToString)
            Return out_FileName
        End Try
    End Function


    ''' <summary>
    ''' Lists files whose name contains the text anywhere, so an empty text matches every file. The
    ''' view is sorted ascending by CreationTime, with the oldest first. It returns Nothing if the
    ''' directory cannot be read.
    ''' </summary>
    Public Function GetFilesFromSpecificLocation(ByVal in_Dirpath As String, ByVal in_TextInside As String) As DataView

        '/// create DataTable for storing file-names
        Dim MyDataTable As New DataTable

        '/// Specifying DataType of each column
        MyDataTable.Columns.Add("FileNameFull", Type.GetType("System.String"))
        MyDataTable.Columns.Add("FileName", Type.GetType("System.String"))
        MyDataTable.Columns.Add("FileExt", Type.GetType("System.String"))
        MyDataTable.Columns.Add("CreationTime", Type.GetType("System.DateTime"))

        Try

            Dim MyDataRow As DataRow

            '/// specify location of directory from where you want 
            '/// to Get files Name
            Dim MyFilesDirectory As New System.IO.DirectoryInfo(in_Dirpath)
            Dim myDirArray As System.IO.FileInfo() = MyFilesDirectory.GetFiles()

            '/// Getting each file's name
            For Each myFile As System.IO.FileInfo In myDirArray

                '/// storing each file-name in 'fileName' var.
                Dim fileName As String = myFile.Name

                '/// Checking conditions
                If fileName.IndexOf(in_TextInside) > -1 Then

                    '/// Creating new DataRow
                    MyDataRow = MyDataTable.NewRow
                    MyDataRow(0) = myFile.FullName
                    MyDataRow(1) = myFile.Name
                    MyDataRow(2) = myFile.Extension
                    MyDataRow(3) = myFile.CreationTime

                    '/// Adding the row to DataTable
                    MyDataTable.Rows.Add(MyDataRow)

                End If
            Next

            Dim MyDataView As DataView = MyDataTable.DefaultView
            MyDataView.Sort = "CreationTime"

            '/// Returning DataView
            Return MyDataView

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("25081760004" & vbNewLine & ex.ToString)
            Return Nothing
        End Try

    End Function


    ''' <summary>
    ''' Keeps only files named in_TextInside_yyyyMMdd_HHmmss.bak and created in the current year, so
    ''' the cleanup leaves earlier years' backups alone.
    ''' </summary>
    Public Function GetFilesFromSpecificLocation_CurrentYear(ByVal in_Dirpath As String, ByVal in_TextInside As String) As DataView

        '/// create DataTable for storing file-names
        Dim MyDataTable As New DataTable

        '/// Specifying DataType of each column
        MyDataTable.Columns.Add("FileNameFull", Type.GetType("System.String"))
        MyDataTable.Columns.Add("FileName", Type.GetType("System.String"))
        MyDataTable.Columns.Add("FileExt", Type.GetType("System.String"))
        MyDataTable.Columns.Add("CreationTime", Type.GetType("System.DateTime"))

        Try

            Dim MyDataRow As DataRow

            '/// specify location of directory from where you want 
            '/// to Get files Name
            Dim MyFilesDirectory As New System.IO.DirectoryInfo(in_Dirpath)
            Dim myDirArray As System.IO.FileInfo() = MyFilesDirectory.GetFiles()

            '/// Getting each file's name
            For Each myFile As System.IO.FileInfo In myDirArray

                '/// storing each file-name in 'fileName' var.
                Dim fileName As String = myFile.Name
                Dim fileCreationTime As DateTime = myFile.CreationTime

                '/// Checking conditions
                If fileCreationTime.Year = DateAndTime.Now.Year Then


                    ' The prefix, the extension and a length of name + 20 must all match. This
                    ' excludes files such as name_extra.bak that merely share the prefix.
                    If fileName.StartsWith(in_TextInside & "_", StringComparison.Ordinal) AndAlso fileName.EndsWith(".bak", StringComparison.Ordinal) AndAlso fileName.Length = in_TextInside.Length + 20 Then

                        '/// Creating new DataRow
                        MyDataRow = MyDataTable.NewRow
                        MyDataRow(0) = myFile.FullName
                        MyDataRow(1) = myFile.Name
                        MyDataRow(2) = myFile.Extension
                        MyDataRow(3) = myFile.CreationTime

                        '/// Adding the row to DataTable
                        MyDataTable.Rows.Add(MyDataRow)

                    End If

                End If

            Next

            Dim MyDataView As DataView = MyDataTable.DefaultView
            ' An ascending sort puts the oldest first, so DoWork can delete from index 0 and keep
            ' the last two.
            MyDataView.Sort = "CreationTime"

            '/// Returning DataView
            Return MyDataView

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("25081760004" & vbNewLine & ex.ToString)
            Return Nothing
        End Try

    End Function


    Public Sub SetAllStaticStrings()
        Try

            '/// TEXT
            Me.Text = str_frmdb_BAK_backup_Caption
            Me.lbl_main.Text = str_frmdb_BAK_backup_LblMain

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("25081760006" & vbNewLine & ex.ToString)

        End Try
    End Sub

    Private Sub Display_GUI()
        Try

            '/// Form background
            Me.BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor

            '/// Format label
            Call SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("25081760007" & vbNewLine & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' This runs on the worker thread and touches no controls. Its results go back only through the
    ''' files on disk and ErrorMessage.
    ''' </summary>
    Public Sub bw_main_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        Try

            '/// Make sure the folder name ends with a backslash
            If v_FOLDER_NAME.EndsWith("\") = False Then v_FOLDER_NAME = v_FOLDER_NAME & "\"

            '/// Check is needed folder exist
            If Directory.Exists(v_FOLDER_FULL) = False Then
                Directory.CreateDirectory(v_FOLDER_FULL)
            End If

            '/// Create object
            Dim objDATA_Class As New cls_db_DATABASE(mod_CONFIGURATION.var_Config_DBASE)

            ' Closing brackets in the database name are doubled and quotes in the path are
            ' doubled, so both stay inside their delimiters. TO DISK is resolved by the SQL Server
            ' instance, so the folder must also be reachable from that server.
            Dim sqlBackup As String = "BACKUP DATABASE [" & Replace(mod_CONFIGURATION.var_Config_DBASE.DBase_DBASE_NAME, "]", "]]") & "] TO DISK = '" & Replace(v_FILE_NAME_FULL_PATH, "'", "''") & "'"
            objDATA_Class.DBase_EXECUTE_SQL_SCRIPT(sqlBackup)

            '/// Delete older backups
            Try

                ' This matches files created this calendar year and named like the backup
                ' written above (name_yyyyMMdd_HHmmss.bak), case-sensitively.
                Dim dvw As DataView = GetFilesFromSpecificLocation_CurrentYear(v_FOLDER_FULL, v_FILE_NAME)
                Dim iDelCounter As Integer = dvw.Count

                '/// Zero, one or two backups in the folder
                If iDelCounter = 0 Or iDelCounter = 1 Or iDelCounter = 2 Then
                    Exit Sub
                End If

                '/// Delete all backups except newest two
                Dim i As Integer
                Dim sFull_FILE_PATH As String
                For i = 0 To iDelCounter - 1

                    sFull_FILE_PATH = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(dvw.Item(i)("FileNameFull"))

                    ' This keeps the two newest backups. For example, with 5 files, indexes 0, 1
                    ' and 2 are deleted and indexes 3 and 4 are kept.
                    If i < iDelCounter - 2 Then
                        File.Delete(sFull_FILE_PATH)
                    End If

                Next


            Catch ex As Exception
            Finally

            End Try

        Catch ex As Exception
            ' Only the message text is kept, and the worker still completes normally. Because the
            ' exception is caught here, e.Error in RunWorkerCompleted is not set.
            Me.ErrorMessage = ex.Message
        Finally

        End Try
    End Sub


    Private Sub bw_main_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try

            ' The flag must be set before DialogResult, because assigning DialogResult closes a
            ' dialog-shown form and FormClosing would otherwise cancel that close.
            Me.FormCloseOK = True
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("25081760009" & vbNewLine & ex.ToString)

        End Try
    End Sub

End Class
