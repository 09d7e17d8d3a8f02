''' <summary>
''' Runs the application's startup sequence behind a splash form. Loading starts a short timer, and
''' its single tick loads configuration and licence data, builds the main form and checks the
''' hardware ID and licence. It then either performs a first data update or readies demo mode.
''' Closing is blocked until that sequence finishes, and any failure in it is logged and shown, and
''' ends the program.
''' </summary>
Public Class frm_Main_SPLASHSCREEN
    Private FormCloseOK As Boolean = False
    Private ThreadWaitMiliSec As Integer = 10

#Region "FORM EVENTS"
    Private Sub frm_PUBLIC_SplashScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The 100 ms delay lets the splash form finish showing before the startup work
            ' occupies the UI thread.
            Timer_START.Interval = 100
            Timer_START.Enabled = True
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite(1408000 & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub frm_PUBLIC_SplashScreen_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Keeps the splash from being closed early; only the end of Timer_START_Tick sets the
            ' flag.
            If FormCloseOK = False Then
                e.Cancel = True
            End If
        Catch ex As Exception
            mod_LOG.mod_log_ErrorFileWrite(1408001 & vbCrLf & ex.ToString)
        End Try
    End Sub
#End Region

#Region "TIMERS"
    Private Sub Timer_START_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_START.Tick
        Try
            ' Disabled first so the startup work runs once, even though the timer would otherwise
            ' keep ticking.
            Timer_START.Enabled = False

            mod_VARIABLES.PubVar_IS_DEMO = False

            'Init Demo DataTables
            mod_DEMO_DATA.mod_demoData_INIT_ALL_TEST_DATATABLES()

            'MAIN CONFIG FILE SETUP
            mod_CONFIG_FILE.Init_Config_LICENCE()
            mod_CONFIG_FILE.Init_Config_SETTINGS()

            'LICENCE SETUP
            mod_LICENCE.mod_lic_INIT_HW_INFO()
            'LICENCE DATA SETUP
            mod_LICENCE.mod_lic_INIT_HW_LICENCE()

            'KREIRAJ FORM
            PubVar_FORM_MAIN = New frm__M_A_I_N
            ' The config value is in seconds; for example, 15 becomes 15000 ms.
            PubVar_FORM_MAIN.Timer_Update.Interval = mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_RAD_INTERVAL_AZURIRANJA_SEC * 1000 'seconds

            'IF HW_ID_LONG IS NOT SET
            If HW_ID_Long = "" Then
                ' Without a hardware ID the program reports the error, and End stops it at once.
                Dim FBox As New frm_Pub_MESSAGEBOX(str_MsgBox_Error_GET_HWID, Enum_MessageBox.MSG_ERROR)
                FBox.ShowDialog()
                End
            End If

            Dim Is_OK As Boolean = mod_lic_Is_licence_OK(mod_CONFIG_FILE.varConfig_LICENCE)
            If Is_OK = False Then
                ' Any result other than OK from the demo option dialog ends the program.
                Dim myFRMLic As New frm_Main_LICENCE_DEMO_OPTION
                myFRMLic.ShowDialog()
                If myFRMLic.DialogResult <> Windows.Forms.DialogResult.OK Then
                    End
                End If
            End If

            'UPDATE
            If PubVar_IS_DEMO = False Then
                ' Calls the worker's handlers directly, so the first update runs synchronously on
                ' the UI thread rather than on a background thread.
                Call PubVar_FORM_MAIN.bw_update_DoWork(Nothing, Nothing)
                Call PubVar_FORM_MAIN.bw_update_RunWorkerCompleted(Nothing, Nothing)
            Else
                PubVar_FORM_MAIN.lbl_update_error.Text = ""
                PubVar_FORM_MAIN.lbl_update_time.Text = Now.ToString("HH:mm:ss")
                PubVar_FORM_MAIN.Timer_Update.Enabled = True
            End If

            PubVar_FORM_MAIN.Set_DEMO_BUTTON_VISIBLE()

            ' The flag must be set before DialogResult, because setting DialogResult closes the
            ' form when shown as a dialog, and FormClosing would otherwise cancel that.
            FormCloseOK = True
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ' Startup cannot continue after an error, so it is logged with its numeric tag, shown
            ' to the user, and the program ends.
            mod_LOG.mod_log_ErrorFileWrite(1408002 & vbCrLf & ex.ToString)
            Dim fBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            fBox.ShowDialog()
            End
        End Try
    End Sub
#End Region

End Class
