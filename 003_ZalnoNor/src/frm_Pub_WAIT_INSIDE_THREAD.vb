''' <summary>
''' Shows a modal please-wait form with the caller's two messages, then runs one of the parent-form
''' methods selected by the work index, and closes with DialogResult OK when that method returns.
''' The constructor stores the parent and the index. Load starts a BackgroundWorker, and its
''' RunWorkerCompleted handler, raised back on the UI thread, does the dispatch. FormClosing refuses
''' every close until that handler sets FormCloseOK, so the form cannot be dismissed while the work
''' is pending. Callers must set var_Argument1 before showing the form when the chosen index needs
''' an argument.
''' </summary>
Public Class frm_Pub_WAIT_INSIDE_THREAD

    Private var_ParentFormObj As Object
    Private enum_workIndex As mod_CONSTANTS.Enum_Wait_SameThread

    ''' <summary>
    ''' Read only for UPDATE_WHEN_EXIT_ADMIN, where it is cast to cls_settings_dbase; an object of
    ''' any other type makes DirectCast throw.
    ''' </summary>
    Public var_Argument1 As Object

    Public m_bw_ErrMess As String = ""
    Private FormCloseOK As Boolean = False

    Public Sub New(ParentFrm As Object, WorkIndex As mod_CONSTANTS.Enum_Wait_SameThread, MainMessage As String, DescMessage As String)

        Try

            InitializeComponent()

            lbl_main.Text = MainMessage
            lbl_description.Text = DescMessage

            Me.Text = str_frmPleaseWait_Caption          'l10n

            ' Add any initialization after the InitializeComponent() call.
            var_ParentFormObj = ParentFrm
            enum_workIndex = WorkIndex

            Display_GUI()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1288300" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub frm_PUBLIC_please_wait_inside_thread_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        Try

            ' Assigning a new instance to the WithEvents field rebinds the Handles bw_main handler
            ' to that instance.
            bw_main = New System.ComponentModel.BackgroundWorker

            bw_main.RunWorkerAsync()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1288301" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub frm_PUBLIC_please_wait_inside_thread_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try

            ' Cancels closing from any source, including the title-bar close button, until the
            ' completion handler sets the flag.
            If Not FormCloseOK Then
                e.Cancel = True
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1288302" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub Display_GUI()

        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1288303" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub bw_main_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted

        Try

            ' Repaints and pumps pending messages so the wait messages are visible before the
            ' parent's method runs on this same thread.
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            Select Case enum_workIndex
                Case Enum_Wait_SameThread.UPDATE_WHEN_EXIT_ADMIN
                    Dim tmp_ParentForm As frm_MAIN
                    ' DirectCast throws if the parent passed to the constructor is not a frm_MAIN;
                    ' the catch then logs the error and unlocks closing.
                    tmp_ParentForm = DirectCast(var_ParentFormObj, frm_MAIN)

                    Dim arg1 As cls_settings_dbase = DirectCast(var_Argument1, cls_settings_dbase)

                    'call function that has been waiting for result 
                    Call tmp_ParentForm.UC_BPOS_START___KONTROLNI_CENTAR_EXIT(arg1)

                Case Enum_Wait_SameThread.AUTO_UNOS_SLIKE_IKONE
                    Dim tmp_ParentForm As frm_Osnovno_ARTIKLI_SLIKE_List
                    tmp_ParentForm = DirectCast(var_ParentFormObj, frm_Osnovno_ARTIKLI_SLIKE_List)

                    'call function that has been waiting for result 
                    Call tmp_ParentForm.bw_main_Subwork_AUTO_UNOS_SLIKE_IKONE()

            End Select

            ' Must be set before DialogResult, whose close FormClosing would otherwise cancel. If
            ' the call above throws, neither line runs and the handler below allows closing.
            FormCloseOK = True
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1288304" & vbNewLine & ex.ToString)
            ' No DialogResult is set here, so the form stays open until the user closes it.
            FormCloseOK = True
        End Try

    End Sub

End Class
