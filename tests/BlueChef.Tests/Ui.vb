''' <summary>
''' Test helpers: a fresh program folder (cnfg, log) for each test, and answers to the modal
''' dialogs the program shows, given by a WinForms timer that also ticks inside modal loops.
''' </summary>
Module Ui

    Private ReadOnly Handled As New HashSet(Of Form)

    ''' <summary>Runs action on the next shown form of type T that no earlier call has taken.</summary>
    Public Sub WhenShown(Of T As Form)(ByVal action As Action(Of T))
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If TypeOf f Is T AndAlso f.Visible AndAlso Not Handled.Contains(f) Then
                        Handled.Add(f)
                        tm.Stop()
                        tm.Dispose()
                        action(DirectCast(f, T))
                        Exit For
                    End If
                Next
            End Sub
        tm.Start()
    End Sub

    ''' <summary>Answers the next message box with OK and gives back its text.</summary>
    Public Function AnswerMessageBox(ByVal texts As List(Of String)) As Boolean
        WhenShown(Of frm_Pub_MESSAGEBOX)(Sub(m)
                                             texts.Add(m.lbl_message.Text)
                                             m.UltraButton_OK.PerformClick()
                                         End Sub)
        Return True
    End Function

    ''' <summary>The program's folder (app_directory) with its cnfg and log folders, empty.</summary>
    Public Function NewProgramFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "bluechef_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(dir, "cnfg"))
        Directory.CreateDirectory(Path.Combine(dir, "log"))
        mod_CONFIG_FILE.app_directory = dir
        mod_CONFIG_FILE.varConfig_LICENCE = Nothing
        mod_CONFIG_FILE.varConfig_SETTINGS = Nothing
        mod_CONFIG_FILE.Init_Config_LICENCE()
        mod_CONFIG_FILE.Init_Config_SETTINGS()
        mod_VARIABLES.PubVar_IS_DEMO = False
        mod_VARIABLES.PubVar_NARUDZBE_ALL_GUI = Nothing
        mod_DEMO_DATA.mod_demoData_INIT_ALL_TEST_DATATABLES()
        Return dir
    End Function

    Public Function DataFolder() As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")
    End Function

    ''' <summary>Settings pointed at the SQL Server stand-in.</summary>
    Public Sub UseDatabase(ByVal sql As SqlStandIn)
        mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_BAZA_HOST = sql.ServerName
        mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_BAZA_DATABASE = "BluePOS_2020"
        mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_BAZA_USER = "sa"
        mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_BAZA_PSWD = "x"
    End Sub

    ''' <summary>
    ''' The main form as the splash leaves it after the licence check (or the demo choice), with
    ''' the first load run as the splash runs it; the timed refresh is stopped.
    ''' </summary>
    Public Function MainFormLoaded() As frm__M_A_I_N
        Dim frm As New frm__M_A_I_N
        mod_VARIABLES.PubVar_FORM_MAIN = frm
        frm.Show()
        If Not mod_VARIABLES.PubVar_IS_DEMO Then
            frm.bw_update_DoWork(Nothing, Nothing)
            frm.bw_update_RunWorkerCompleted(Nothing, Nothing)
        End If
        frm.Timer_Update.Enabled = False
        Return frm
    End Function

    Public Function FindButton(ByVal parent As Control) As Infragistics.Win.Misc.UltraButton
        For Each c As Control In parent.Controls
            If TypeOf c Is Infragistics.Win.Misc.UltraButton Then Return DirectCast(c, Infragistics.Win.Misc.UltraButton)
            Dim inner = FindButton(c)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

End Module
