''' <summary>
''' Collects the parsed task items, exposes them as a DataTable and DataView for display, and picks
''' tasks out by ID or by due time. List_Tasks must be filled before Fill_DTable is called, because
''' the table is a copy made at that moment.
''' </summary>
Public Class cls_ser_TASK_List

    Public List_Tasks As New List(Of cls_ser_TASK_Item)

    Public DTable_Tasks As DataTable
    Public DView_Tasks As DataView

    ''' <summary>
    ''' Builds a new table on every call, so earlier rows and views are discarded. The column names
    ''' differ from the field names (v_Task_Name, v_Task_Type), so bindings must use the column
    ''' names.
    ''' </summary>
    Public Sub Fill_DTable()
        DTable_Tasks = New DataTable
        DTable_Tasks.Columns.Add("ID", Type.GetType("System.Int32"))

        DTable_Tasks.Columns.Add("main_full_file_name", Type.GetType("System.String"))
        DTable_Tasks.Columns.Add("main_full_file_path", Type.GetType("System.String"))
        DTable_Tasks.Columns.Add("main_full_txt_body", Type.GetType("System.String"))

        DTable_Tasks.Columns.Add("v_Task_Name", Type.GetType("System.String"))
        DTable_Tasks.Columns.Add("v_Task_Type", Type.GetType("System.String"))
        DTable_Tasks.Columns.Add("v_Planned_Time", Type.GetType("System.DateTime"))
        DTable_Tasks.Columns.Add("v_Execution_Time", Type.GetType("System.DateTime"))
        DTable_Tasks.Columns.Add("v_Finished", Type.GetType("System.Boolean"))
        DTable_Tasks.Columns.Add("v_SQL_script", Type.GetType("System.String"))

        DTable_Tasks.Columns.Add("p_Task_OK", Type.GetType("System.Boolean"))
        DTable_Tasks.Columns.Add("p_Task_Error", Type.GetType("System.String"))

        ' Item order in List_Tasks becomes row order. Later changes to an item do not reach its
        ' row until Fill_DTable runs again.
        For Each it As cls_ser_TASK_Item In Me.List_Tasks

            Dim m_NewRowD As DataRow = DTable_Tasks.NewRow
            m_NewRowD.Item("ID") = mod_convert_data_APP_To_DB_Get_INTEGER(it.ID)

            m_NewRowD.Item("main_full_file_name") = mod_convert_data_APP_To_DB_Get_TEXT(it.main_full_file_name)
            m_NewRowD.Item("main_full_file_path") = mod_convert_data_APP_To_DB_Get_TEXT(it.main_full_file_path)
            m_NewRowD.Item("main_full_txt_body") = mod_convert_data_APP_To_DB_Get_TEXT(it.main_full_txt_body)

            m_NewRowD.Item("v_Task_Name") = mod_convert_data_APP_To_DB_Get_TEXT(it.v_Name)
            m_NewRowD.Item("v_Task_Type") = mod_convert_data_APP_To_DB_Get_TEXT(it.v_Type)
            m_NewRowD.Item("v_Planned_Time") = mod_convert_data_APP_To_DB_Get_DATE(it.v_Planned_Time)
            m_NewRowD.Item("v_Execution_Time") = mod_convert_data_APP_To_DB_Get_DATE(it.v_Execution_Time)
            m_NewRowD.Item("v_Finished") = it.v_Finished
            m_NewRowD.Item("v_SQL_script") = mod_convert_data_APP_To_DB_Get_TEXT(it.v_SQL_script)

            m_NewRowD.Item("p_Task_OK") = it.p_Task_OK
            m_NewRowD.Item("p_Task_Error") = mod_convert_data_APP_To_DB_Get_TEXT(it.p_Task_Error)

            DTable_Tasks.Rows.Add(m_NewRowD)

        Next

        ' The view is the table's DefaultView, so sorting or filtering it changes what every user
        ' of DView_Tasks sees.
        Me.DView_Tasks = DTable_Tasks.DefaultView

    End Sub

    ''' <summary>
    ''' Scans the whole list without stopping early. With duplicate IDs the last match wins, and
    ''' when no ID matches it returns Nothing.
    ''' </summary>
    Public Function Get_Task_By_ID(in_ID As Integer) As cls_ser_TASK_Item

        Dim i_find_task As cls_ser_TASK_Item = Nothing

        For Each it As cls_ser_TASK_Item In Me.List_Tasks
            If (it.ID = in_ID) Then
                i_find_task = it
            End If
        Next

        Return i_find_task

    End Function

    ''' <summary>
    ''' A task is due only if it validated, is not finished, has a planned time, and that time is at
    ''' or before in_date. For example, a task planned for 08:00 is returned by a call at 09:00 but
    ''' not by one at 07:59. The function has no declared return type, so callers receive the list
    ''' as Object.
    ''' </summary>
    Public Function Get_Tasks_For_Execute(in_date As Date)

        Dim list_of_task_for_execute As New List(Of cls_ser_TASK_Item)

        For Each it As cls_ser_TASK_Item In Me.List_Tasks
            If (it.p_Task_OK) Then
                If (Not it.v_Finished) Then
                    ' Year 1 is the default Date value, which stands for an unset planned time.
                    ' Such tasks are never returned.
                    If (it.v_Planned_Time.Year <> 0001) Then
                        If (it.v_Planned_Time <= in_date) Then
                            list_of_task_for_execute.Add(it)
                        End If
                    End If
                End If
            End If
        Next

        Return list_of_task_for_execute

    End Function

End Class
