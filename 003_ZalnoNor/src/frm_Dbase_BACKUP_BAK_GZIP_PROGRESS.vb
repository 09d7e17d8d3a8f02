Imports System.ComponentModel
Imports System.IO
Imports System.IO.Compression

''' <summary>
''' Progress window of the gzipped .bak backup (backup settings, and the automatic backup on exit):
''' #1 BACKUP DATABASE into v_bak_full_path, #2 gzip it into v_gzip_full_path (folder
''' v_gzip_folder_name made when missing), #3 delete the .bak. The callers set the v_* fields before
''' ShowDialog and read m_bw_ErrMess after it ("" = done). Written from its callers as its sibling
''' frm_Dbase_BACKUP_BAK_PROGRESS looks: the tree held the callers but not the form.
''' </summary>
Public Class frm_Dbase_BACKUP_BAK_GZIP_PROGRESS

    Private FormCloseOK As Boolean = False

    Public v_sql_server As String = ""
    Public v_sql_database As String = ""
    Public v_sql_user As String = ""
    Public v_sql_password As String = ""

    Public v_bak_file_name As String = ""
    Public v_bak_folder_path As String = ""
    Public v_bak_full_path As String = ""

    Public v_gzip_folder_name As String = ""
    Public v_gzip_file_name As String = ""
    Public v_gzip_full_path As String = ""

    ''' <summary>The error of the last run; "" when the backup was made.</summary>
    Public m_bw_ErrMess As String = ""

    Public Sub New()
        Try
            ' This call is required by the designer.
            Me.InitializeComponent()

            Call Display_GUI()
            Call SetAllStaticStrings()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("25081770000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Dbase_BACKUP_BAK_GZIP_PROGRESS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.m_bw_ErrMess = ""
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("25081770001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Dbase_BACKUP_BAK_GZIP_PROGRESS_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The window stays until the worker has finished.
        If Me.FormCloseOK = False Then e.Cancel = True
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_frmdb_BAK_backup_Caption
            Me.lbl_main.Text = str_frmdb_BAK_backup_LblMain
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("25081770002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            Me.BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor
            Call SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("25081770003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub bw_main_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        Try
            '#1   Create backup BAK file (the path is on the machine of the SQL Server)
            If v_bak_folder_path <> "" AndAlso Not Directory.Exists(v_bak_folder_path) Then Directory.CreateDirectory(v_bak_folder_path)
            Dim db_Settings As New cls_settings_dbase(v_sql_server, v_sql_database, v_sql_user, v_sql_password, mod_CONFIGURATION.var_Config_DBASE.CurrentBussinessYear)
            Dim objDATA_Class As New cls_db_DATABASE(db_Settings)
            Dim sqlBackup As String = "BACKUP DATABASE [" & Replace(v_sql_database, "]", "]]") & "] TO DISK = '" & Replace(v_bak_full_path, "'", "''") & "'"
            objDATA_Class.DBase_EXECUTE_SQL_SCRIPT(sqlBackup)

            '#2   GZIP the BAK file into the gzip folder
            If Not Directory.Exists(v_gzip_folder_name) Then Directory.CreateDirectory(v_gzip_folder_name)
            Using fs_In As New FileStream(v_bak_full_path, FileMode.Open, FileAccess.Read)
                Using fs_Out As New FileStream(v_gzip_full_path, FileMode.Create, FileAccess.Write)
                    Using gz As New GZipStream(fs_Out, CompressionMode.Compress)
                        fs_In.CopyTo(gz)
                    End Using
                End Using
            End Using

            '#3   Delete the BAK file
            File.Delete(v_bak_full_path)
        Catch ex As Exception
            ' The caller reads m_bw_ErrMess: an empty string means success.
            Me.m_bw_ErrMess = ex.Message
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("25081770004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub bw_main_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try
            ' FormCloseOK before DialogResult, or FormClosing would cancel the close.
            Me.FormCloseOK = True
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("25081770005" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
