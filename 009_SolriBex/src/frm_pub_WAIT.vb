''' <summary>
''' Shows a wait dialog while one database job, chosen by var_Enum_DB_WAIT, runs on a
''' BackgroundWorker started at Load. Inputs come in through ArgumentObj_1, and the result goes out
''' through ResObj. A caught error is stored as its message in m_bw_ErrMess instead of being thrown.
''' The dialog refuses to close until the worker completes. It then closes with OK when no message
''' was stored and with Abort otherwise. Both delete jobs drop the triggers first and create them
''' again afterwards.
''' </summary>
Public Class frm_pub_WAIT

    Public var_Enum_DB_WAIT As Enum_DB_WAIT
    Public ArgumentObj_1 As Object
    Public ResObj As Object

    Public m_bw_ErrMess As String = ""

    ''' <summary>
    ''' Gate checked in FormClosing. It stays False until the worker has completed, so the user
    ''' cannot close the dialog while a job is running.
    ''' </summary>
    Dim FormCloseOK As Boolean = False

    Private Sub frm_please_wait_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The Handles clauses require bw_main to be WithEvents, so assigning a new worker here
            ' hooks DoWork and RunWorkerCompleted to it before it starts.
            bw_main = New System.ComponentModel.BackgroundWorker
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frm_please_wait_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If FormCloseOK = False Then e.Cancel = True
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bw_main_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        Try
            ' Runs on the worker thread. A var_Enum_DB_WAIT value not listed here does nothing,
            ' leaves ResObj unchanged and ends the dialog with OK.
            Select Case var_Enum_DB_WAIT
                Case Enum_DB_WAIT.SVI_RACUNI
                    Dim oDB As New cls_db(var_Pub_DB_Settings)
                    ResObj = oDB.DBase_MAIN_Get_LISTA_RACUNA_SVI
                Case Enum_DB_WAIT.BRISANJE_SVIH_TABLICA
                    Dim oDB As New cls_db(var_Pub_DB_Settings)
                    ' Once the triggers are dropped, they are created again (Finally) even when the
                    ' delete throws; the error then still ends the dialog with Abort.
                    oDB.DBase_EXECUTE_SQL_SCRIPT(mod_sql_scripts_Get_SQL_For_TRIGGER_DELETE)
                    Try
                        Dim ooDB As New cls_db(var_Pub_DB_Settings)
                        ResObj = ooDB.DBase_MAIN_Delete_TABLES_ALL
                    Finally
                        ' Each create script gets its own cls_db. If one throws, the scripts after
                        ' it do not run, and that error is the one that reaches the Catch below.
                        Dim ooDB1, ooDB2, ooDB3, ooDB4, ooDB5 As New cls_db(var_Pub_DB_Settings)
                        ooDB1.DBase_EXECUTE_SQL_SCRIPT(mod_sql_scripts_Get_SQL_For_TRIGGER_CREATE_1)
                        ooDB2.DBase_EXECUTE_SQL_SCRIPT(mod_sql_scripts_Get_SQL_For_TRIGGER_CREATE_2)
                        ooDB3.DBase_EXECUTE_SQL_SCRIPT(mod_sql_scripts_Get_SQL_For_TRIGGER_CREATE_3)
                        ooDB4.DBase_EXECUTE_SQL_SCRIPT(mod_sql_scripts_Get_SQL_For_TRIGGER_CREATE_4)
                        ooDB5.DBase_EXECUTE_SQL_SCRIPT(mod_sql_scripts_Get_SQL_For_TRIGGER_CREATE_5)
                    End Try
                Case Enum_DB_WAIT.BRISANJE_ODABRANIH_TABLICA
                    Dim oDB As New cls_db(var_Pub_DB_Settings)
                    oDB.DBase_EXECUTE_SQL_SCRIPT(mod_sql_scripts_Get_SQL_For_TRIGGER_DELETE)
                    Try
                        Dim ooDB As New cls_db(var_Pub_DB_Settings)
                        ' ArgumentObj_1 must hold a cls_temp_delete_tables_info here. Any other type
                        ' throws, and the dialog ends with Abort, with the triggers created again.
                        Dim ArgObjCasted As cls_temp_delete_tables_info = ArgumentObj_1
                        ResObj = ooDB.DBase_MAIN_Delete_TABLES_SELECTED(ArgObjCasted)
                    Finally
                        Dim ooDB1, ooDB2, ooDB3, ooDB4, ooDB5 As New cls_db(var_Pub_DB_Settings)
                        ooDB1.DBase_EXECUTE_SQL_SCRIPT(mod_sql_scripts_Get_SQL_For_TRIGGER_CREATE_1)
                        ooDB2.DBase_EXECUTE_SQL_SCRIPT(mod_sql_scripts_Get_SQL_For_TRIGGER_CREATE_2)
                        ooDB3.DBase_EXECUTE_SQL_SCRIPT(mod_sql_scripts_Get_SQL_For_TRIGGER_CREATE_3)
                        ooDB4.DBase_EXECUTE_SQL_SCRIPT(mod_sql_scripts_Get_SQL_For_TRIGGER_CREATE_4)
                        ooDB5.DBase_EXECUTE_SQL_SCRIPT(mod_sql_scripts_Get_SQL_For_TRIGGER_CREATE_5)
                    End Try
                Case Enum_DB_WAIT.SQL_SCRIPT
                    Dim oDB As New cls_db(var_Pub_DB_Settings)
                    ' ArgumentObj_1 must hold the SQL text. A value that cannot convert to String
                    ' throws, and the dialog ends with Abort.
                    Dim ArgObjCasted As String = ArgumentObj_1
                    ResObj = oDB.DBase_MAIN_EXECUTE_CUSTOM_SQL_SCRIPT(ArgObjCasted)
                Case Enum_DB_WAIT.TEST_DATABASE
                    ' Connects with the settings passed in ArgumentObj_1 rather than
                    ' var_Pub_DB_Settings. A value of another type throws and ends the dialog with
                    ' Abort.
                    Dim ArgObjCasted As cls_settings_dbase = ArgumentObj_1
                    Dim oDB As New cls_db(ArgObjCasted)
                    ResObj = oDB.DBase_MAIN_CONNECTION_TEST()
            End Select
        Catch ex As Exception
            ' Because the error is caught here, RunWorkerCompleted never sees e.Error. The outcome
            ' is chosen only from this message.
            m_bw_ErrMess = ex.Message 'AKO IMA ERRORA OSTAJE DA SE ISPITA!!!
        End Try
    End Sub

    Private Sub bw_main_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try
            ' Must be set before DialogResult. Assigning DialogResult closes the modal dialog, and
            ' FormClosing would cancel that close while the flag is still False.
            FormCloseOK = True
            If m_bw_ErrMess = "" Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Abort
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
