''' <summary>
''' Runs one database action on a BackgroundWorker behind a modal wait form, which closes itself
''' when the work ends. The caller passes the action and message to the constructor and sets
''' ArgumentObj_1 before showing the form. Load starts the worker. DoWork waits SleepMiliSec and
''' then dispatches on enum_IndexDBAction. The chosen routine reports failure in m_bw_ErrMess or
''' returns data in ResObj. RunWorkerCompleted unlocks FormClosing and returns OK when m_bw_ErrMess
''' is empty, otherwise Abort.
''' </summary>
Public Class frm_Pub_WAIT_BW_MAIN

#Region "Variables"
    Public enum_IndexDBAction As mod_ENUMS.Enum_DB_Wait
    Public ArgumentObj_1 As Object
    Public ResObj As Object
    Public m_bw_ErrMess As String = ""
    Dim FormCloseOK As Boolean = False
    ''' <summary>
    ''' The constructor sets this to 100, so DoWork pauses 100 ms before it starts the database
    ''' work.
    ''' </summary>
    Dim SleepMiliSec As Integer = 0
#End Region

#Region "Form Events"

    Public Sub New(in_enum_IndexDBAction As mod_ENUMS.Enum_DB_Wait,
                   in_message As String)
        Try
            InitializeComponent()
            enum_IndexDBAction = in_enum_IndexDBAction
            SleepMiliSec = 100
            Me.Text = str_CAP_AKCIJA_U_TIJEKU
            lbl_main.Text = in_message
            Display_GUI()

        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1409000" & vbNewLine & ex.ToString)
            Dim msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msg.ShowDialog()
        End Try

    End Sub
    Private Sub frm_Pub_WAIT_BW_MAIN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Because the handlers are bound with Handles, assigning this WithEvents field to a
            ' new worker attaches DoWork and RunWorkerCompleted to that instance before it starts.
            bw_main = New System.ComponentModel.BackgroundWorker()
            bw_main.RunWorkerAsync()
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1409001" & vbNewLine & ex.ToString)
            Dim msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msg.ShowDialog()
        End Try
    End Sub

    Private Sub frm_Pub_WAIT_BW_MAIN_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' FormCloseOK becomes true only in RunWorkerCompleted, so the user cannot close the
            ' wait form while the worker is running.
            If Not FormCloseOK Then
                e.Cancel = True
            End If
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1409002" & vbNewLine & ex.ToString)
            Dim msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msg.ShowDialog()
        End Try
    End Sub
#End Region

#Region "Display GUI"
    Private Sub Display_GUI()
        Try
            Me.BackColor = mod_GUI_FORMS.pub_color_Form_BackColor
            mod_GUI_FORMS.SET_GUI_FORM_LABEL_HEADLINE(lbl_main)
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1409003" & vbNewLine & ex.ToString)
            Dim msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msg.ShowDialog()
        End Try
    End Sub

#End Region

#Region "Back Ground Worker main"

    ''' <summary>
    ''' This handler runs on a worker thread, so the subwork routines touch only fields and the
    ''' database, never controls.
    ''' </summary>
    Private Sub bw_main_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        Try
            If SleepMiliSec <> 0 Then
                System.Threading.Thread.Sleep(SleepMiliSec)
            End If

            Select Case enum_IndexDBAction

                Case Enum_DB_Wait.UPDATE_STAVKE_VRIJEME_SPREMNOSTI
                    bw_main_Subwork_UPDATE_STAVKE_VRIJEME_SPREMNOSTI()

                Case Enum_DB_Wait.TEST_DATABASE
                    bw_main_Subwork_TEST_DATABASE()

            End Select
        Catch ex As Exception
            ' The exception is kept as text instead of escaping to e.Error, which is why
            ' RunWorkerCompleted tests m_bw_ErrMess.
            m_bw_ErrMess = ex.Message
        End Try
    End Sub


    Private Sub bw_main_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try
            ' This is set before DialogResult, because assigning DialogResult starts the close
            ' that FormClosing would otherwise cancel.
            FormCloseOK = True
            If m_bw_ErrMess = "" Then
                Me.DialogResult = DialogResult.OK
            Else
                Me.DialogResult = DialogResult.Abort
            End If
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite("1409004" & vbNewLine & ex.ToString)
            Dim msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msg.ShowDialog()
        End Try
    End Sub

#End Region

#Region "Back Ground Worker Subwork"

    Public Sub bw_main_Subwork_UPDATE_STAVKE_VRIJEME_SPREMNOSTI()
        ' In demo mode the routine only waits two seconds and writes nothing to the database.
        If PubVar_IS_DEMO = True Then
            System.Threading.Thread.Sleep(2000)
        Else
            ' ArgumentObj_1 must hold a cls_UPDATE_VRIJEME_SPREMNOSTI here. Any exception thrown
            ' in this routine reaches DoWork's Catch and turns the result into Abort.
            Dim arg_1 As cls_UPDATE_VRIJEME_SPREMNOSTI = ArgumentObj_1
            Dim DBConnectString As String = mod_PUBLIC.mod_public_Get_SQL_CONNECTION_STRING(varConfig_SETTINGS.Cnfg_BAZA_HOST,
                                                                                            varConfig_SETTINGS.Cnfg_BAZA_DATABASE,
                                                                                            varConfig_SETTINGS.Cnfg_BAZA_USER,
                                                                                            varConfig_SETTINGS.Cnfg_BAZA_PSWD)
            Dim clsDB As New cls_DB(DBConnectString)
            Dim otv_rac As cls_OTVORENI_RACUN = clsDB.DBase_Get_OTVORENI_RACUN_BY_ID(arg_1.OtvRacun_ID)
            ' A missing order and an order flagged Is_Used each stop the routine with a message in
            ' m_bw_ErrMess. Only an unused order has its items updated.
            If otv_rac Is Nothing Then
                m_bw_ErrMess = str_MsgBox_Error_AKCIJA_NIJE_DOZVOLJENA_NARUDZBA_VISE_NE_POSTOJI
                Exit Sub
            End If

            If otv_rac.Is_Used = False Then
                ' Each row supplies an item key from wkss_id_pk and a ready time from
                ' wkss_nar_vrijeme_spremnosti, and each item is updated with its own call.
                For Each stavka_DR As DataRow In arg_1.Stavke_DTable.Rows
                    Dim otv_rac_stavka_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(stavka_DR("wkss_id_pk"))
                    Dim nar_vrijeme_spremnosti As DateTime = mod_convert_data_DB_To_APP_Get_DATE(stavka_DR("wkss_nar_vrijeme_spremnosti"))
                    clsDB = New cls_DB(DBConnectString)
                    clsDB.DBase_Update_OTVORENI_RACUN_STAVKA_VRIJEME_ISPORUKE(otv_rac_stavka_ID, nar_vrijeme_spremnosti)
                Next

            ElseIf otv_rac.Is_Used = True Then
                m_bw_ErrMess = str_MsgBox_Error_AKCIJA_NIJE_DOZVOLJENA_NARUDZBA_IN_USE
                Exit Sub
            End If
        End If
    End Sub


    Public Sub bw_main_Subwork_TEST_DATABASE()
        Try
            ' For this action ArgumentObj_1 holds a connection string, not an argument object.
            Dim DBConnect As String = ArgumentObj_1
            Dim clsDB As New cls_DB(DBConnect)
            Dim test_ok As Boolean = clsDB.DBase_Get_SYS_TEST_DATABASE()
            ' Success leaves an empty string in ResObj and failure leaves the exception message.
            ' Because this path never sets m_bw_ErrMess, the dialog returns OK either way, and the
            ' caller must read ResObj.
            ResObj = ""
        Catch ex As Exception
            ResObj = ex.Message
        End Try
    End Sub

#End Region
End Class
