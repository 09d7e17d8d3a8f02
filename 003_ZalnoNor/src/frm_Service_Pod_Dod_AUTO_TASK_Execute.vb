''' <summary>
''' Shows a list of tasks passed in through SetData, and on F5 or the start button runs them one
''' after another, then closes with OK. The constructor styles the form and shows the startup view,
''' which lists the tasks. Starting switches to a wait view and arms Timer_Execution, whose single
''' tick runs every task through mod_tasks_Execute_TASK_MAIN. Form_Close_OK and Tasks_Executed are
''' shared with the closing handler to block or confirm closing while tasks are pending or running.
''' Callers read Var_Error afterwards for any per-task failures.
''' </summary>
Public Class frm_Service_Pod_Dod_AUTO_TASK_Execute
    'Neophodne deklaracije potrebne za rad sa ovom formom, poput liste i sl..... 
    '"Cur_List_AllTasks_For_ExecuteObj" = Lista svih zadataka koji su prosljeđeni na izvršavanje i auto izvršavanje
    Private Cur_List_AllTasks_For_ExecuteObj As List(Of cls_ser_TASK_Item)

    ''' <summary>
    ''' Holds the accumulated failures, each added as six spaces, the task name, "  -  " and the
    ''' message, with no separator between entries, e.g. "      Backup  -  disk full      Sync  -
    ''' timeout".
    ''' </summary>
    Public Var_Error As String = ""
    ''' <summary>
    ''' Set to False only while the wait view is shown, so the closing handler refuses to close
    ''' during execution.
    ''' </summary>
    Public Form_Close_OK As Boolean = True
    ''' <summary>
    ''' Once True, closing no longer asks for confirmation.
    ''' </summary>
    Public Tasks_Executed As Boolean = False

    Public Sub New()

        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            SetAllStaticStrings()

            ' Leaves Form_Close_OK True and the task list visible; lbl_count stays empty until
            ' SetData fills it.
            SetView_STARTUP()

        Catch ex As Exception
            mod_log_ErrorFileWrite("450700300" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'Kada se pozove close forma
    Private Sub frm_tasks_Execution_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Nothing resets e.Cancel after this, so the close stays cancelled whatever the
            ' confirmation answer below.
            If Form_Close_OK = False Then
                e.Cancel = True
            End If

            ' Before execution finishes, every close asks the user first, including Escape or
            ' Cancel, which close by setting DialogResult.
            If Tasks_Executed = False Then
                '======================================================================================
                Dim _MsgBoxFrm_AskToClose As New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.str_frmTaskExecution_MsgBox_AskExit, Enum_MessageBox.MSG_QUESTION)

                _MsgBoxFrm_AskToClose.ShowDialog()
                '======================================================================================
                If _MsgBoxFrm_AskToClose.DialogResult = System.Windows.Forms.DialogResult.OK Then
                Else
                    ' Any answer other than OK keeps the form open.
                    e.Cancel = True
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("450700301" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'Keyboard keys events
    Private Sub frm_tasks_Execution_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' make it KeyPreview = True first > form properties 
            Select Case e.KeyCode

                ' F5 works in every program type, while the buttons are hidden in the PC type; the
                ' label from lab_F_options shows the keys there instead.
                Case Keys.F5
                    '.............................................................
                    Start_Options_PRIHVATI()

                    '.............................................................
                Case Keys.Escape
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

                    '.............................................................
            End Select
        Catch ex As System.Exception
            mod_log_ErrorFileWrite("450700302" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub SetAllStaticStrings()
        Try
            '===================================================

            Me.Text = mod_LANGUAGE_NEW.str_frmTaskExecution_Headline
            lbl_headline.Text = mod_LANGUAGE_NEW.str_frmTaskExecution_Headline
            lbl_description.Text = mod_LANGUAGE_NEW.str_frmTaskExecution_Description
            lbl_wait.Text = mod_LANGUAGE_NEW.str_frmTaskExecution_LblWait
            lbl_count.Text = ""

            lab_F_options.Text = mod_LANGUAGE_NEW.str_frmTaskExecution_F_Options

            UltraButton_Pokreni.Text = mod_LANGUAGE_NEW.str_Btn_POKRENI


        Catch ex As System.Exception
            mod_log_ErrorFileWrite("450700303" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetData(ByVal in_List_AllTasks_For_ExecuteObj As List(Of cls_ser_TASK_Item))
        Try
            Cur_List_AllTasks_For_ExecuteObj = in_List_AllTasks_For_ExecuteObj
            ' Must be called before starting, because the timer tick loops over this list; a
            ' Nothing list raises here and is only logged.
            lbl_count.Text = mod_LANGUAGE_NEW.str_frmTaskExecution_Zadaci_Count & " " & Cur_List_AllTasks_For_ExecuteObj.Count.ToString

            Dim i As Int32 = 1
            Dim strTasks_Lista As String = ""
            For Each rowTASK As cls_ser_TASK_Item In Cur_List_AllTasks_For_ExecuteObj
                ' Builds one numbered line per task, e.g. two tasks "A" and "B" give "1. A", CRLF,
                ' "2. B", CRLF.
                strTasks_Lista = strTasks_Lista & i.ToString & ". " & rowTASK.v_Name & Chr(13) & Chr(10)
                i = i + 1
            Next


            lbl_tasks_info.Text = strTasks_Lista

        Catch ex As System.Exception
            mod_log_ErrorFileWrite("450700304" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            Me.BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_headline)
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_count)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_tasks_info)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_wait)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Pokreni)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            ' PC installs drive the form by keyboard, so the on-screen buttons are hidden and the
            ' F-key hint is shown; other types get the reverse.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_Pokreni.Visible = False
                Me.UltraButton_Cancel.Visible = False
                lab_F_options.Visible = True
            Else
                Me.UltraButton_Pokreni.Visible = True
                Me.UltraButton_Cancel.Visible = True
                lab_F_options.Visible = False
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("450700305" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetView_STARTUP()
        Try
            ' Re-enables closing, undoing any earlier SetView_WAIT.
            Form_Close_OK = True
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_Pokreni.Visible = False
                Me.UltraButton_Cancel.Visible = False
                lab_F_options.Visible = True
            Else
                Me.UltraButton_Pokreni.Visible = True
                Me.UltraButton_Cancel.Visible = True
                lab_F_options.Visible = False
            End If


            lbl_tasks_info.Visible = True
            lbl_wait.Visible = False

        Catch ex As System.Exception
            mod_log_ErrorFileWrite("450700306" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetView_WAIT()
        Try

            ' Blocks closing while tasks run; the timer tick sets it back to True when done.
            Form_Close_OK = False

            Me.UltraButton_Pokreni.Visible = False
            Me.UltraButton_Cancel.Visible = False
            lab_F_options.Visible = False

            lbl_tasks_info.Visible = False
            lbl_wait.Visible = True

        Catch ex As System.Exception
            mod_log_ErrorFileWrite("450700307" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Tisak_Click(sender As Object, e As EventArgs) Handles UltraButton_Pokreni.Click, _
                                                                                    UltraButton_Cancel.Click

        Try
            ' One handler serves both buttons and tells them apart by the control Name, so
            ' renaming a button in the designer silently breaks its case.
            Dim _Button As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case _Button.Name
            '.................................................................
                Case "UltraButton_Pokreni"
                    Start_Options_PRIHVATI()
                    '.................................................................
                Case "UltraButton_Cancel"
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                    '.................................................................
            End Select

        Catch ex As System.Exception
            mod_log_ErrorFileWrite("450700308" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Public Sub Start_Options_PRIHVATI()
        Try

            SetView_WAIT()

            ' Running the tasks from a timer tick instead of directly gives the message loop a
            ' chance to show the wait view before the blocking loop starts on the UI thread.
            Timer_Execution.Enabled = True

        Catch ex As System.Exception
            mod_log_ErrorFileWrite("450700309" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Timer_Execution_Tick(sender As Object, e As System.EventArgs) Handles Timer_Execution.Tick
        Try
            ' Disabled first so the timer fires only once per start.
            Timer_Execution.Enabled = False

            Dim strErr As String

            For Each rowTASK As cls_ser_TASK_Item In Cur_List_AllTasks_For_ExecuteObj

                ' An empty return means success; any other text is that task's error, and the loop
                ' continues with the next task.
                strErr = mod_tasks_Execute_TASK_MAIN(rowTASK)
                If strErr <> "" Then
                    Var_Error = Var_Error & "      " & rowTASK.v_Name & "  -  " & strErr
                End If
            Next

            Form_Close_OK = True
            ' Set before DialogResult, because assigning DialogResult closes the form, and the
            ' closing handler must already see execution as finished to skip the confirmation.
            Tasks_Executed = True

            ' The result is OK even when some tasks failed, so only Var_Error tells success from
            ' failure.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception
            mod_log_ErrorFileWrite("450700310" & vbNewLine & ex.ToString)
            ' This is appended after any per-task errors collected so far. An exception here also skips the
            ' remaining tasks, yet the form still closes with OK, so callers must check Var_Error.
            Var_Error = Var_Error & "      " & ex.Message
            ' Mirrors the normal ending so the form can still close without a prompt.
            Form_Close_OK = True
            Tasks_Executed = True
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End Try
    End Sub

End Class
