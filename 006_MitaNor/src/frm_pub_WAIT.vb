' Runs one selected database task on a background worker while this form is on screen, then closes
' the form with a result code. Before the form loads, the caller sets enum_IndexDBAction and, for
' the date-based reports, ArgumentObj. Loading starts the worker, and DoWork dispatches to one
' subwork routine that stores its output in ResObj. On completion, DialogResult becomes OK or
' Abort depending on whether m_bw_ErrMess was filled. Closing is refused until the worker has
' finished, so the caller reads ResObj and m_bw_ErrMess only after the work is done.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient


Public Class frm_pub_WAIT

    'odabir stavke
    Friend enum_IndexDBAction As mod_public.Enum_DB_Wait
    'argument i result
    Public ArgumentObj As Object
    ''' <summary>
    ''' Written on the worker thread by the subwork routines; it keeps its previous value if the
    ''' action matches no case or the database call throws.
    ''' </summary>
    Public ResObj As Object

    'backgroundworker
    Public m_bw_ErrMess As String = ""

    ''' <summary>
    ''' Set only in RunWorkerCompleted; until then FormClosing cancels every close request,
    ''' including one made by the user.
    ''' </summary>
    Private FormCloseOK As Boolean = False

    ''' <summary>
    ''' Delay in milliseconds applied before every task, so the form stays visible for at least
    ''' about one second.
    ''' </summary>
    Private SleepMiliSec As Integer = 1000



    Private Sub frm_database_wait_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Because the handlers are attached with Handles, assigning a new worker here hooks
            ' DoWork and RunWorkerCompleted to it before it starts.
            bw_main = New System.ComponentModel.BackgroundWorker()

            bw_main.RunWorkerAsync()

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frm_database_wait_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Not FormCloseOK Then
                e.Cancel = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


#Region "########## BACKGROUND WORKER ##########"

    Private Sub bw_main_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
        Try
            System.Threading.Thread.Sleep(SleepMiliSec)
            ' An action with no matching case does nothing, leaves m_bw_ErrMess unchanged and so
            ' still ends with OK.
            Select Case enum_IndexDBAction
                Case Enum_DB_Wait.SINHRONIZACIJA_ARTIKALA_UGO
                    bw_main_Subwork_SINHRONIZACIJA_ARTIKALA_UGO()
                Case Enum_DB_Wait.SINHRONIZACIJA_ARTIKALA_MAL
                    bw_main_Subwork_SINHRONIZACIJA_ARTIKALA_MAL()
                Case Enum_DB_Wait.PRODANI_ARTIKALI_UGO
                    bw_main_Subwork_PRODANI_ARTIKALI_UGO()
                Case Enum_DB_Wait.PRODANI_ARTIKALI_MAL
                    bw_main_Subwork_PRODANI_ARTIKALI_MAL()
                Case Enum_DB_Wait.TEST_DATABASE_BLUE_POS_UGO1
                    bw_main_Subwork_TEST_DATABASE_BLUE_POS_UGO()
                Case Enum_DB_Wait.TEST_DATABASE_BLUE_POS_MAL1
                    bw_main_Subwork_TEST_DATABASE_BLUE_POS_MAL()
                Case Enum_DB_Wait.TEST_DATABASE_EXTERNAL1
                    bw_main_Subwork_TEST_DATABASE_EXTERNAL()
                Case Enum_DB_Wait.PRIMKE_UGO
                    bw_main_Subwork_PRIMKE_UGO()
                Case Enum_DB_Wait.PRIMKE_MAL
                    bw_main_Subwork_PRIMKE_MAL()
                Case Enum_DB_Wait.NARUDZBENICE_MAL
                    bw_main_Subwork_NARUDZBENICE_MAL()
            End Select
        Catch ex As Exception
            ' Only the message is kept. The exception is caught here, so RunWorkerCompleted sees
            ' no e.Error and decides from this string instead.
            m_bw_ErrMess = ex.Message
        End Try
    End Sub

    Private Sub bw_main_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
        Try
            ' Must be set before DialogResult, because assigning DialogResult on a modal form
            ' starts closing, which FormClosing would otherwise cancel.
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

#End Region

#Region "######################## SET SUBS ########################"

    Public Sub bw_main_Subwork_SINHRONIZACIJA_ARTIKALA_UGO()
        Dim db As New cls_pub_db_EXTERNAL(PubVar_settings_CONN_STRING_EXTERNAL)

        ResObj = db.DBase_Ugo_Get_LISTA_ARTIKALA()

    End Sub

    Public Sub bw_main_Subwork_SINHRONIZACIJA_ARTIKALA_MAL()
        Dim db As New cls_pub_db_EXTERNAL(PubVar_settings_CONN_STRING_EXTERNAL)

        ResObj = db.DBase_Mal_Get_LISTA_ARTIKALA()

    End Sub

    Public Sub bw_main_Subwork_PRODANI_ARTIKALI_UGO()
        ' ArgumentObj must hold a value that CDate accepts; a missing or unparsable value throws
        ' here and the form ends with Abort.
        Dim p_datum_artikla As Date = CDate(ArgumentObj)
        Dim db As New cls_ugo_DB(PubVar_settings_CONN_STRING_BLUE_POS)

        ResObj = db.DBase_Get_IZVJESTAJ_PRODANI_ARTIKLI(p_datum_artikla)

    End Sub

    Public Sub bw_main_Subwork_PRODANI_ARTIKALI_MAL()
        Dim p_datum_artikla As Date = CDate(ArgumentObj)
        Dim db As New cls_mal_DB(PubVar_settings_CONN_STRING_BLUE_POS)

        ResObj = db.DBase_Get_IZVJESTAJ_PRODANI_ARTIKLI(p_datum_artikla)

    End Sub

    '-----algoritam na UGO bazi
    Public Sub bw_main_Subwork_TEST_DATABASE_BLUE_POS_UGO()
        Dim db As New cls_ugo_DB(PubVar_settings_CONN_STRING_BLUE_POS)

        ResObj = db.DBase_SYS_TEST_DATABASE()

    End Sub

    '----------algoritam na MAL bazi
    Public Sub bw_main_Subwork_TEST_DATABASE_BLUE_POS_MAL()
        Dim db As New cls_mal_DB(PubVar_settings_CONN_STRING_BLUE_POS)

        ResObj = db.DBase_SYS_TEST_DATABASE1()

    End Sub

    Public Sub bw_main_Subwork_TEST_DATABASE_EXTERNAL()
        Dim db As New cls_pub_db_API(PubVar_settings_CONN_STRING_EXTERNAL)

        ' Connectivity check only: ResObj becomes True only if opening and closing both succeed,
        ' since a failure throws before the assignment and leaves ResObj unchanged.
        db.OpenConnection()
        db.CloseConnection()

        ResObj = True

    End Sub

    Public Sub bw_main_Subwork_PRIMKE_UGO()
        Dim db As New cls_ugo_DB(PubVar_settings_CONN_STRING_BLUE_POS)

        ResObj = db.DBase_Get_PRIMKE_LIST()

    End Sub

    Public Sub bw_main_Subwork_PRIMKE_MAL()
        Dim db As New cls_mal_DB(PubVar_settings_CONN_STRING_BLUE_POS)

        ResObj = db.DBase_Get_PRIMKE_LIST()

    End Sub

    Public Sub bw_main_Subwork_NARUDZBENICE_MAL()
        ' Only the MAL branch has an order-list action; like the other routines, it builds a fresh
        ' database object on every run.
        Dim db As New cls_mal_DB(PubVar_settings_CONN_STRING_BLUE_POS)

        ResObj = db.DBase_Get_NARUDZBENICE_LIST()

    End Sub

#End Region

End Class
