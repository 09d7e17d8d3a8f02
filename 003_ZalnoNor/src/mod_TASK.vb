' Loads task files from a folder under the application directory and parses each one into a task
' item. The tasks that are due are shown in a confirmation form. Running a task either executes
' its SQL script or switches the fiscalization VAT flag, then marks it finished and rewrites its
' file. The text that mod_task_Get_TXT_From_TASK writes is the same layout that
' mod_task_Get_TASK_SINGLE reads: five "key = value" header lines in a fixed order, a "<body>"
' marker, then the script.
Imports System.IO

Public Module mod_TASK

    ''' <summary>
    ''' Entry point for the task check. It loads every task, filters the due ones against the
    ''' current time and hands them to the confirmation form. Any exception along the way is shown
    ''' to the user and logged instead of being rethrown.
    ''' </summary>
    Public Sub mod_tasks_PROVJERA_ZADATAKA()

        Try

            ' GET -> TASK
            Dim i_task_List As cls_ser_TASK_List = mod_task_Get_TASK_ALL()
            Dim i_task_List_FOR_EXECUTE As List(Of cls_ser_TASK_Item) = i_task_List.Get_Tasks_For_Execute(Now)

            ' When nothing is due, no form is shown.
            If (i_task_List_FOR_EXECUTE.Count = 0) Then
                Exit Sub
            End If

            ' Potvrda - Izvrsi TASK
            Dim frm_Confirm_Synchro As New frm_Service_Pod_Dod_AUTO_TASK_Execute

            frm_Confirm_Synchro.SetData(i_task_List_FOR_EXECUTE)
            frm_Confirm_Synchro.ShowDialog()

            ' Only an OK result leads to a message. Any other result runs End, which stops the
            ' whole application.
            If (frm_Confirm_Synchro.DialogResult = Windows.Forms.DialogResult.OK) Then
                ' The form reports failure through Var_Error. An empty string counts as success.
                If (frm_Confirm_Synchro.Var_Error = "") Then
                    Dim msgBox_DONE_OK As New frm_Pub_MESSAGEBOX(str_frmTaskExecution_MsgBox_DONE_OK, Enum_MessageBox.MSG_INFO)
                    msgBox_DONE_OK.ShowDialog()
                Else
                    Dim msgBox_DONE_OK As New frm_Pub_MESSAGEBOX(str_frmTaskExecution_MsgBox_DONE_ERROR, Enum_MessageBox.MSG_ERROR)
                    msgBox_DONE_OK.ShowDialog()
                End If
            Else
                End
            End If

        Catch ex As Exception
            Dim msgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msgBox.ShowDialog()
            mod_log_ErrorFileWrite(CODE_EXCEPTION_450700700 & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Reads every file in the tasks folder in the order Directory.GetFiles returns them. A missing
    ''' folder throws here, to be caught by the caller. Fill_DTable runs once at the end, so the
    ''' table matches the finished list.
    ''' </summary>
    Public Function mod_task_Get_TASK_ALL() As cls_ser_TASK_List

        Dim i_target_DIR As String = app_directory + "\" + str_CONFIG_FILE_NAME_Tasks

        Dim arrString_FILE_PATH As String()
        arrString_FILE_PATH = Directory.GetFiles(i_target_DIR)

        Dim var_TASK_FILE_FULL_PATH As String
        Dim var_TASK_FILE_INFO As System.IO.FileInfo

        Dim o_obj As New cls_ser_TASK_List

        Dim var_ID As Integer = 0

        For Each var_TASK_FILE_FULL_PATH In arrString_FILE_PATH

            ' The check is a case-sensitive substring test on the full path.
            If (var_TASK_FILE_FULL_PATH.Contains("readme.txt")) Then
                GoTo NextRecord
            End If

            ' IDs start at 1 and count only the files that are kept. For example, files a,
            ' readme.txt and b get IDs 1 and 2. IDs are therefore positions within one load and
            ' can change between loads.
            var_ID = var_ID + 1

            var_TASK_FILE_INFO = New System.IO.FileInfo(var_TASK_FILE_FULL_PATH)

            ' This call does not throw on a malformed file. The bad item is added with p_Task_OK
            ' False and an error text, so the ID still advances.
            Dim i_new_Task_Item As cls_ser_TASK_Item = mod_task_Get_TASK_SINGLE(var_TASK_FILE_INFO)

            i_new_Task_Item.ID = var_ID
            o_obj.List_Tasks.Add(i_new_Task_Item)

NextRecord:
        Next

        o_obj.Fill_DTable()

        Return o_obj

    End Function

    ''' <summary>
    ''' Parses one task file. Any failure, including a file that cannot be opened, is caught and
    ''' returned as an item with p_Task_OK False and the exception message. Fields assigned before
    ''' the failure keep their values.
    ''' </summary>
    Public Function mod_task_Get_TASK_SINGLE(in_FileInfo As System.IO.FileInfo) As cls_ser_TASK_Item

        Dim i_task As New cls_ser_TASK_Item

        Try

            ' Read File Body
            Dim i_File_Body As String = ""

            Using reader As System.IO.StreamReader = in_FileInfo.OpenText()

                While (reader.EndOfStream = False)
                    ' Lines are re-joined with CR LF, so the body uses that line ending whatever
                    ' the file had.
                    i_File_Body = i_File_Body + reader.ReadLine() + vbNewLine
                End While

            End Using

            i_task.main_full_file_name = in_FileInfo.Name
            i_task.main_full_file_path = in_FileInfo.FullName
            i_task.main_full_txt_body = i_File_Body

            Dim var_Splitter As String()
            var_Splitter = {"<body>"}

            Dim arrString_File_BODY_PARTS As String()
            ' Part 0 is the header and part 1 is the script. With no "<body>" marker, or nothing
            ' after it, indexing part 1 throws. Text after a second "<body>" is dropped.
            arrString_File_BODY_PARTS = i_File_Body.Split(var_Splitter, StringSplitOptions.RemoveEmptyEntries)

            Dim var_header As String = arrString_File_BODY_PARTS(0).Trim
            Dim var_body As String = arrString_File_BODY_PARTS(1).Trim

            Dim arrString_head_LINES As String()
            ' Each line is trimmed before use, so any leftover line-break characters do not reach
            ' the values.
            arrString_head_LINES = var_header.Split(vbCrLf)

            ' Header lines are read by position, not by key. They must come in the order name,
            ' type, planned time, execution time, finished. The value is the text between the
            ' first and second "=", so "Task_Name = a=b" yields "a". A line with no "=" throws.
            Dim var_Name_1 As String = arrString_head_LINES(0).Trim.Split("=")(1).Trim
            Dim var_Name_2 As String = arrString_head_LINES(1).Trim.Split("=")(1).Trim
            Dim var_Name_3 As String = arrString_head_LINES(2).Trim.Split("=")(1).Trim
            Dim var_Name_4 As String = arrString_head_LINES(3).Trim.Split("=")(1).Trim
            Dim var_Name_5 As String = arrString_head_LINES(4).Trim.Split("=")(1).Trim

            Dim var_SQL_script As String = var_body.Trim()

            i_task.v_Name = var_Name_1
            i_task.v_Type = var_Name_2
            i_task.v_Planned_Time = mod_convert_data_STRING_To_DATE(var_Name_3)
            i_task.v_Execution_Time = mod_convert_data_STRING_To_DATE(var_Name_4)
            i_task.v_Finished = mod_convert_data_STRING_To_BOOLEAN(var_Name_5)
            i_task.v_SQL_script = var_SQL_script

            ' Validity is computed only after type and script are assigned, since Is_task_OK reads
            ' both.
            i_task.p_Task_OK = i_task.Is_task_OK()
            i_task.p_Task_Error = ""

            Return i_task

        Catch ex As Exception
            i_task.p_Task_OK = False
            i_task.p_Task_Error = ex.Message
            Return i_task
        End Try

    End Function

    ''' <summary>
    ''' Builds the task file text in the layout the parser expects. An unset date (year 1) is
    ''' written as an empty value. The planned time keeps only the day, so a time of day is lost
    ''' after a save and reload. The execution time keeps hours and minutes.
    ''' </summary>
    Public Function mod_task_Get_TXT_From_TASK(in_Task As cls_ser_TASK_Item) As String

        Dim var_Text As String = ""

        Dim var_Planned_Time As String
        If (in_Task.v_Planned_Time.Year <> 1) Then
            var_Planned_Time = in_Task.v_Planned_Time.ToString("dd.MM.yyyy")
        Else
            var_Planned_Time = ""
        End If

        Dim var_Execution_Time As String
        If (in_Task.v_Execution_Time.Year <> 1) Then
            var_Execution_Time = in_Task.v_Execution_Time.ToString("dd.MM.yyyy HH:mm")
        Else
            var_Execution_Time = ""
        End If

        Dim var_Finished As String
        If (in_Task.v_Finished = True) Then
            var_Finished = "True"
        Else
            var_Finished = "False"
        End If

        var_Text += "Task_Name = " & in_Task.v_Name
        var_Text += vbNewLine

        var_Text += "Task_Type = " & in_Task.v_Type
        var_Text += vbNewLine

        var_Text += "Planned_Time = " & var_Planned_Time
        var_Text += vbNewLine

        var_Text += "Execution_Time = " & var_Execution_Time
        var_Text += vbNewLine

        var_Text += "Finished = " & var_Finished
        var_Text += vbNewLine

        ' The blank lines around "<body>" are harmless, because the parser trims both the header
        ' and the body.
        var_Text += vbNewLine
        var_Text += "<body>"
        var_Text += vbNewLine

        var_Text += vbNewLine
        var_Text += in_Task.v_SQL_script
        var_Text += vbNewLine

        Return var_Text

    End Function

    ''' <summary>
    ''' Overwrites the file at main_full_file_path, since FileMode.Create truncates an existing
    ''' file. WriteLine adds one more line break after the built text. The outer handler shows and
    ''' logs the error and then rethrows, so the caller also receives it.
    ''' </summary>
    Public Sub mod_task_Save_TASK_To_TXT_File(in_Task As cls_ser_TASK_Item)

        Dim i_task As New cls_ser_TASK_Item

        Try

            Dim var_Task_TXT As String = mod_task_Get_TXT_From_TASK(in_Task)

            Dim i_StreamWriter As System.IO.StreamWriter = Nothing

            Try
                Dim i_FileStream As System.IO.FileStream = New FileStream(in_Task.main_full_file_path, FileMode.Create, FileAccess.Write, FileShare.ReadWrite)
                i_StreamWriter = New StreamWriter(i_FileStream)
                i_StreamWriter.WriteLine(var_Task_TXT)
                i_StreamWriter.Flush()

                i_StreamWriter.Close()
                i_FileStream.Close()

            Catch ex As Exception
                ' A write failure is closed off here and passed on to the caller.
                If (i_StreamWriter IsNot Nothing) Then
                    i_StreamWriter.Close()
                End If
                Throw
            End Try

        Catch ex As Exception
            Dim msgBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msgBox.ShowDialog()
            mod_log_ErrorFileWrite(CODE_EXCEPTION_450700702 & vbNewLine & ex.ToString)
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Returns "" on success or the exception message on failure, after logging it. A type or
    ''' script that matches none of the branches runs nothing, yet the task is still marked finished
    ''' and saved.
    ''' </summary>
    Public Function mod_tasks_Execute_TASK_MAIN(inTask As cls_ser_TASK_Item) As String

        Try

            Dim str_TaskType As String = inTask.v_Type.ToUpper

            If (str_TaskType = "SQL SKRIPTA") Then
                mod_tasks_Execute_TASK_SQL_SCRIPT(inTask)
            End If

            If (str_TaskType = "POSTAVKE FISKALIZACIJE") Then
                Dim str_SQL_Script As String = inTask.v_SQL_script.ToUpper

                If (str_SQL_Script = "U_SUSTAV_PDV_A = FALSE") Then
                    mod_tasks_Execute_TASK_FISKALIZACIJA_IZLAZ_IZ_PDV(inTask)
                End If

                If (str_SQL_Script = "U_SUSTAV_PDV_A = TRUE") Then
                    mod_tasks_Execute_TASK_FISKALIZACIJA_ULAZ_U_PDV(inTask)
                End If
            End If

            ' Update new information
            inTask.v_Finished = True
            inTask.v_Execution_Time = Now

            ' Save task in file
            mod_task_Save_TASK_To_TXT_File(inTask)

            Return ""

        Catch ex As Exception
            mod_log_ErrorFileWrite(CODE_EXCEPTION_450700703 & vbNewLine & ex.ToString)
            Return ex.Message
        End Try

    End Function

    Public Sub mod_tasks_Execute_TASK_SQL_SCRIPT(inTask As cls_ser_TASK_Item)
        ' The script text is passed to the shared database object exactly as read, without any
        ' change.
        var_DatabaseObject.DBase_EXECUTE_SQL_SCRIPT(inTask.v_SQL_script)
    End Sub

    Public Sub mod_tasks_Execute_TASK_FISKALIZACIJA_IZLAZ_IZ_PDV(inTask As cls_ser_TASK_Item)
        ' Changes the shared in-memory fiscalization configuration, then writes the whole object
        ' to its configuration file.
        varConfig_FISKALIZACIJA.v_U_Sustavu_PDV = False
        modFile_SaveObject_Serialized(varConfig_FISKALIZACIJA, app_directory + "\" + str_CONFIG_FILE_NAME_Fiskalizacija)
    End Sub

    Public Sub mod_tasks_Execute_TASK_FISKALIZACIJA_ULAZ_U_PDV(inTask As cls_ser_TASK_Item)
        ' Mirrors the routine above with the flag set to True. The same configuration file is
        ' overwritten.
        varConfig_FISKALIZACIJA.v_U_Sustavu_PDV = True
        modFile_SaveObject_Serialized(varConfig_FISKALIZACIJA, app_directory + "\" + str_CONFIG_FILE_NAME_Fiskalizacija)
    End Sub

End Module
