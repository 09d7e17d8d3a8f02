' Switches the main form between its screen controls (login, tables, keyboard or touch waiter
' screen, admin) and runs a TCP listener that accepts remote order clients. Each START method
' starts the target control, hides the other four, shows its own and sets focus, and any error is
' shown in a message box and logged with its own numeric code. On the server side,
' MAIN_START_SERVER updates the views and starts a listening thread, which binds a TcpListener to
' the configured address and port and loops on AcceptTcpClient. Each accepted client is handed to
' a short-lived thread that posts it to the UI thread, where it is wrapped and added to
' FulltcpClientArray. Adds, removals and clears of that list run through BeginInvoke or an
' InvokeRequired check. Debug text and thread counts go to the server form only while that form
' exists.
Option Explicit On

Imports LorviLor
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinGrid
Imports System.Net
Imports System.Net.Sockets
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Threading

Partial Public Class frm_MAIN
    Inherits Form

#Region "UC control"

    ''' <summary>
    ''' Opens the login screen and puts the customer display back to its two default lines. This is
    ''' also where the admin exit path ends up.
    ''' </summary>
    Public Sub UC_BPOS_START___M_A_I_N()

        Try
            '----- start LOGIN
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' Both program types pass the same new, empty open bill. A program type other than
                ' PC or TOUCH skips START_WORK, but the login control is still made visible below.
                Me.UC_Login.START_WORK(New cls_main_OTVORENI_RACUN)
            ElseIf varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.TOUCH Then
                Me.UC_Login.START_WORK(New cls_main_OTVORENI_RACUN)
            End If

            '************** UPDATE DISPLAY KUPAC (ponuda za kupca)
            DisplayKupacObj.DISPLAY_TEXT_UPDOWN(MOD_LANGUAGE.str_frmPOSdisplay_Default_1, MOD_LANGUAGE.str_frmPOSdisplay_Default_2)

            '-------------------------------------------VISIBILITES
            UC_Admin.Visible = False
            ' Only one screen control should be visible at a time. Each START method hides the
            ' other four and shows its own last.
            UC_Stol.Visible = False
            UC_Konobar.Visible = False
            UC_Konobar_TOUCH.Visible = False
            UC_Login.Visible = True

            '----- SET FOCUS
            UC_Login.TextBox_password.Text = ""
            ' The box is cleared first so no earlier password stays in it. Select followed by
            ' Focus puts the caret in the box so the user can type without clicking.
            UC_Login.TextBox_password.Select()
            UC_Login.TextBox_password.Focus()

        Catch ex As Exception
            ' The message box is modal. The error is logged only after it is closed, with the code
            ' 50020000 in front so log entries can be traced back to this method.
            Dim XXmessgEE As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR) : XXmessgEE.ShowDialog()
            Call MOD_LOG_ERRORS.mod_log_ErrorFileWrite("50020000" + vbNewLine + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the table screen for the given bill. All open bill headers are read from the database
    ''' first, so the table screen starts from the current stored state rather than from cached
    ''' data.
    ''' </summary>
    Public Sub UC_BPOS_START___STOLOVI(ByVal newRacun As cls_main_OTVORENI_RACUN)

        Try
            '----- fetch all open bill headers
            Dim nTableAllOTV As DataTable = var_DatabaseObject.DBase_Management_Get_OTVORENI_RACUNI_ZAGLAVLJE(-1, -1, -1)

            '----- start STOLOVI
            UC_Stol.START_WORK(newRacun, nTableAllOTV)

            '-------------------------------------------VISIBILITES
            UC_Admin.Visible = False
            ' The table control is shown last, after the other screens are hidden.
            UC_Login.Visible = False
            UC_Konobar.Visible = False
            UC_Konobar_TOUCH.Visible = False
            UC_Stol.Visible = True

            '----- SET FOCUS
            UC_Stol.TextBox_stol.Text = ""
            ' Clears the table number box and gives it focus so a table number can be typed at
            ' once.
            UC_Stol.TextBox_stol.Select()
            UC_Stol.TextBox_stol.Focus()

        Catch ex As Exception
            Dim XXmessgEE As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR) : XXmessgEE.ShowDialog()
            Call MOD_LOG_ERRORS.mod_log_ErrorFileWrite("51120003" + vbNewLine + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Chooses the waiter screen by program type. PC gets the grid-based control and its focus is
    ''' moved to a new row cell. Every other type gets the touch control and no focus is set.
    ''' </summary>
    Public Sub UC_BPOS_START___KONOBAR(ByVal newRacun As cls_main_OTVORENI_RACUN)

        Try

            '----- start KONOBAR
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                ' Starts the grid-based waiter screen for the given bill, passing False as the
                ' second argument.
                UC_Konobar.START_WORK(newRacun, False)

                '-------------------------------------------VISIBILITES
                UC_Admin.Visible = False
                UC_Login.Visible = False
                UC_Stol.Visible = False
                UC_Konobar_TOUCH.Visible = False
                UC_Konobar.Visible = True

                '----- SET FOCUS
                UC_Konobar.UltraGrid_Main_NEW_ROW_CELL()

            Else

                ' This branch runs for TOUCH and for any other non-PC program type.
                UC_Konobar_TOUCH.START_WORK(newRacun, False)

                '-------------------------------------------VISIBILITES
                UC_Admin.Visible = False
                UC_Login.Visible = False
                UC_Stol.Visible = False
                UC_Konobar.Visible = False
                UC_Konobar_TOUCH.Visible = True

                '----- SET FOCUS - samo na PC verziji

            End If

        Catch ex As Exception
            Dim XXmessgEE As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR) : XXmessgEE.ShowDialog()
            Call MOD_LOG_ERRORS.mod_log_ErrorFileWrite("51020003" + vbNewLine + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the admin screen. It hands the current database settings to the admin control before
    ''' showing it, and updates the customer display only for the BLAGAJNA user type. Clearing
    ''' varConfig_KONOBAR_VODITELJ_USED at the end means the session continues as admin with no
    ''' waiter leader set.
    ''' </summary>
    Public Sub UC_BPOS_START___KONTROLNI_CENTAR()

        Try
            '----- set current year DB settings
            UC_Admin.SetCurrentDBSettings(var_Config_DBASE)

            '--------------------------------------------UPDATE DISPLAY  Kupac
            If varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM = Enum_KORISNIK_INDEX.BLAGAJNA Then
                ' Only the BLAGAJNA user type changes the customer display here. Other user types
                ' keep whatever text it showed before.
                DisplayKupacObj.DISPLAY_TEXT_UPDOWN(MOD_LANGUAGE.str_frmPOSdisplay_Plavo, MOD_LANGUAGE.var_frm_about_string_company_web)
            End If

            '-------------------------------------------VISIBILITES
            UC_Stol.Visible = False
            UC_Konobar.Visible = False
            UC_Login.Visible = False
            UC_Konobar_TOUCH.Visible = False
            UC_Admin.Visible = True

            '----- SET FOCUS
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' On PC the article dropdown gets focus. On other program types only the name
                ' label is focused, since a touch screen has no typing field to start in.
                UC_Admin.udd_osn_artikli.Select()
                UC_Admin.udd_osn_artikli.Focus()
            Else
                UC_Admin.lbl_ObjectName.Select()
                UC_Admin.lbl_ObjectName.Focus()
            End If

            '--------------------------------------------------------- RESET - KONOBAR USED - START AS ADMIN
            varConfig_KONOBAR_VODITELJ_USED = Nothing

        Catch ex As Exception
            Dim XXmessgEE As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR) : XXmessgEE.ShowDialog()
            Call MOD_LOG_ERRORS.mod_log_ErrorFileWrite("50020003" + vbNewLine + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Leaves the admin screen. Data is reloaded with the given database settings and then the
    ''' login screen is shown. If the reload throws, the login screen is not reached and only the
    ''' error box appears.
    ''' </summary>
    Public Sub UC_BPOS_START___KONTROLNI_CENTAR_EXIT(ByVal CurrenYearDBsettings As cls_settings_dbase)

        Try

            '----- END OF DAY - do reload data
            ReloadAll_ExitFromAdmin(CurrenYearDBsettings)

            '----- show LOGIN screen at the end
            Me.UC_BPOS_START___M_A_I_N()

        Catch ex As Exception
            ' This failure is logged under its own code, separate from the codes used by the other
            ' screen switches.
            Dim XXmessgEE As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR) : XXmessgEE.ShowDialog()
            Call MOD_LOG_ERRORS.mod_log_ErrorFileWrite("5002432433" + vbNewLine + ex.ToString)
        End Try

    End Sub

#End Region

#Region "SERVER FUNCTIONALITY"

    '--------------------- variables
    Dim v_ServerThreadID As Integer
    ''' <summary>
    ''' Values cached for the server form's thread display. v_ServerThreadID is set to -1 whenever
    ''' the server is not active.
    ''' </summary>
    Dim v_MainThreadID As Integer
    Dim v_ThreadsNr As Integer
    '------------------------
    Private MainApplicationThread As Threading.Thread
    ''' <summary>
    ''' ServerListeningThread runs MAIN_START_SERVER_NEW_THREAD. tcpClient is overwritten on every
    ''' accept, so it only ever holds the most recently accepted client.
    ''' </summary>
    Private ServerListeningThread As Threading.Thread
    Private tcpServer As TcpListener
    Private tcpClient As TcpClient

    '------------------------------------------------------------------ STOP SERVER
    Public Sub MAIN_STOP_SERVER()

        ' isServerActive is cleared first so that any thread-list refresh from here on reports the
        ' server thread as -1. Then, in order: clients are closed, the listener is stopped, and
        ' the listening thread is aborted.
        Try
            '------------------------
            isServerActive = False

            '------------------------ if server is running
            If Not tcpServer Is Nothing Then

                '----- disconnect all clients - fetch them
                Me.DisconnectAll()
                ' Stopping the listener makes the AcceptTcpClient call blocked on the listening
                ' thread throw. The outer Catch there swallows that exception, which ends the
                ' accept loop.
                Call tcpServer.Stop()

                '------- abort thread - stoper treba direktno zvati
                ServerListeningThread.Abort()

                '------------------------------- RDISPLAY 
                Me.RedisplayThreadList()

                '------------------------------------------DEBUG 
                Me.DebugWindow_InsertText("SERVER STOPPED AT: " & Now & " - THREAD ID: " & Threading.Thread.CurrentThread.ManagedThreadId)
            End If

            '------------------------------------------ SET DISPLAYS

            '-------------------------- get all objects on MAIN DISPLAY BOARD 
            Me.setDisplay_Server_DISCONNECTED()

            '--------------------------------------- modify VIEW on OPTION - STOP
            Me.RemoteOrder_SetView_STOPPED()

            '------------------------------------------SET DISPLAYS

            '------------------------------------------------------------ RE-DISPLAY after GRID control
            Me.RedisplayThreadList()

        Catch ex As Exception
            ' Whatever step failed, the views are still set to the stopped state and the thread
            ' list is refreshed. The exception itself is not logged.
            Me.setDisplay_Server_DISCONNECTED()
            Call Me.RemoteOrder_SetView_STOPPED()
            Call Me.RedisplayThreadList()
            ' ---------------------------------------------------------------------- exception dumped!!! - shows error on ABORT - so just forget it
        End Try

    End Sub

    '------------------------------------------------------------------ START SERVER
    Public Sub MAIN_START_SERVER()

        ' The UI is switched to connected and running before the listener exists. If binding
        ' fails, the listening thread posts STOPSERVER_BecauseOfErrorStarting, which switches the
        ' UI back.
        Try
            '--------------------------------------------SET DISPLAYS
            '------------------------- DEBUG 
            Me.DebugWindow_InsertText("STARTING NEW THREAD FOR SERVER LISTEN -  THREAD ID:" & Threading.Thread.CurrentThread.ManagedThreadId)

            '------------------------- re-set "SELECT" ComboBox - nije startan
            Me.setDisplay_Server_CONNECTED()

            '-------------------------------- MODIFY VIEW on OPTION - START
            Me.RemoteOrder_SetView_RUNNING()

            '--------------------------------------------- Propper START
            Me.ServerListeningThread = New Threading.Thread(AddressOf Me.MAIN_START_SERVER_NEW_THREAD)
            ' Start returns at once. Binding and the blocking accept loop run on the new thread,
            ' so the UI thread is never held up waiting for clients.
            Me.ServerListeningThread.Start()

        Catch ex As Exception
            ' Only the setup on the UI thread is covered here. Failures inside the listening
            ' thread are handled there.
            Call MOD_LOG_ERRORS.mod_log_ErrorFileWrite("402180400" + vbNewLine + ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Runs on the listening thread. A bad address string, a port that is not an integer, or a
    ''' failed bind all land in the inner Catch. In that case the stop is queued on the UI thread
    ''' and isServerActive stays False.
    ''' </summary>
    Public Sub MAIN_START_SERVER_NEW_THREAD()

        Try
            '--------------------  start Server and LISTEN
            Try
                '------------------------------------------------------------ debug
                Me.DebugWindow_InsertText("START SERVER LISTENING AT: " & Now & " - THREAD ID: " & Threading.Thread.CurrentThread.ManagedThreadId)

                '------------------------------------------------------------ START Server
                Dim serverAddress As IPAddress = IPAddress.Parse(varConfig_BLUEPOS_SERVER.var_ServerAddress)
                Me.tcpServer = New TcpListener(serverAddress, Integer.Parse(varConfig_BLUEPOS_SERVER.var_ServerPort))
                '------------------------------------------------------------
                Me.tcpServer.Start()

                '------------------------------------------------------------ DEBUG
                Me.DebugWindow_InsertText("SERVER IS STARTED AT: " & Now & " - THREAD ID: " & Threading.Thread.CurrentThread.ManagedThreadId)

                '------------------------------------------------------------ END
            Catch ex As Exception
                '------------------------------ za START stopiraj i set variablame...
                Me.STOPSERVER_BecauseOfErrorStarting()
                ' Returning here ends the listening thread without entering the accept loop.
                Return
            End Try

            '-------------------------------------------- OK
            Me.isServerActive = True

            '------------------------------ RDISPLAY 
            Me.RedisplayThreadList()

            '------------------------------------------------------------------ enter endless loop to keep LISTENING
            While True
                ' The client thread is created before the blocking accept, and the accepted client
                ' is passed to it as its start argument. This way each thread keeps its own client
                ' even after the next accept overwrites tcpClient. The loop ends only by an
                ' exception, from a stopped listener or an abort.
                Dim tmpThread As New Threading.Thread(AddressOf Me.NewClientAdded)
                Me.tcpClient = Me.tcpServer.AcceptTcpClient()
                tmpThread.Start(Me.tcpClient)
            End While

        Catch ex As Exception
            '---------------------------- just left or Abort
        End Try

    End Sub
    '----------------- test connection
    Public Function MAIN_START_SERVER_TEST() As Boolean

        ' Checks whether the configured address and port can be bound by starting a listener and
        ' stopping it straight away. Both the success path and the failure path go through
        ' MAIN_STOP_SERVER, so the views end in the stopped state either way.
        Try

            '------------------------------------------------------------ START Server
            Try
                ' Parsing errors here are caught by the inner Catch in the same way as a failed
                ' bind, so they also return False.
                Dim serverAddress As IPAddress = IPAddress.Parse(varConfig_BLUEPOS_SERVER.var_ServerAddress)
                Me.tcpServer = New TcpListener(serverAddress, Integer.Parse(varConfig_BLUEPOS_SERVER.var_ServerPort))
                '------------------------------------------------------------
                Me.tcpServer.Start()
            Catch ex As Exception
                '------------------------------ za start STOP - to set vars 
                Me.MAIN_STOP_SERVER()
                ' False means Start or parsing threw. True, below, means the bind worked and was
                ' released again.
                Return False
            End Try

            '------------------------------ dobar test stop!
            Me.MAIN_STOP_SERVER()

            '-------------------------------------------- VALJALO
            Return True

        Catch ex As Exception
            '-------- error start - stop it
            Return False
        End Try

    End Function

    '------------------------------------------------------------------ NOT valid Start
    Public Delegate Sub Del_STOPSERVER()
    ''' <summary>
    ''' Called from the listening thread. BeginInvoke queues the stop and the message on the UI
    ''' thread and returns at once, so the listening thread can exit. If the form has no window
    ''' handle, BeginInvoke throws and only the log entry remains.
    ''' </summary>
    Public Sub STOPSERVER_BecauseOfErrorStarting()
        Try
            '------------------ invoke on UI thread
            Me.BeginInvoke(New Del_STOPSERVER(AddressOf Me.STOPSERVER_BecauseOfErrorStarting_DELEGATE))
        Catch ex As Exception
            Call MOD_LOG_ERRORS.mod_log_ErrorFileWrite("402180402" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the UI thread. The stop resets the views first, and then the modal error message
    ''' tells the user the server did not start.
    ''' </summary>
    Public Sub STOPSERVER_BecauseOfErrorStarting_DELEGATE()
        Try
            '------------------ vi se stope
            Me.MAIN_STOP_SERVER()

            '------------------------------------------- PORUKA da nije USPIO zakrenuti SERVER
            Dim newMessgBox As New frm_Pub_MESSAGEBOX(str_frmser_msg_ErrorStarting, Enum_MessageBox.MSG_ERROR)
            ' The message box is modal, so the UI thread waits here until the user closes it.
            newMessgBox.ShowDialog()
        Catch ex As Exception
            Call MOD_LOG_ERRORS.mod_log_ErrorFileWrite("402180403" + vbNewLine + ex.ToString)
        End Try
    End Sub

    '------------------------------------------------------------------ NEW CLIENT
    Public Delegate Sub Del_NewClientAdded(obj As Object)
    ''' <summary>
    ''' Entry point of each per-client thread. It only writes a debug line and posts the client to
    ''' the UI thread, then the thread ends. BeginInvoke is used without an InvokeRequired check
    ''' because this method runs on a worker thread in the accept path.
    ''' </summary>
    Public Sub NewClientAdded(obj As Object)
        Try
            '--------------------------- debug
            Me.DebugWindow_InsertText("CLIENT ACCEPTED AT: " & Now & " - THREAD ID:" & Threading.Thread.CurrentThread.ManagedThreadId)

            '--------------------------- BEGIN uvijek!!!
            Me.BeginInvoke(New Del_NewClientAdded(AddressOf Me.NewClientAdded_Delegate), New Object() {obj})
        Catch ex As Exception
            Call MOD_LOG_ERRORS.mod_log_ErrorFileWrite("402180404" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the UI thread. The client is wrapped together with a reference to this form and
    ''' added to FulltcpClientArray. The wrapper's var_CL_IP and var_CL_PORT are the values
    ''' DisconnectClient later matches against.
    ''' </summary>
    Public Sub NewClientAdded_Delegate(obj As Object)
        Try

            '-------------------------------------- fetch object
            Dim tmp_tcpClient As TcpClient = CType(obj, TcpClient)

            '----- create client
            Dim newCLIENT As New cls_rest_TCP_CLIENT_FULL(Me, tmp_tcpClient)

            '----- ADD TO ARRAY
            Me.FulltcpClientArray.Add(newCLIENT)

            '----- redisplay threads
            Me.RedisplayThreadList()

            '------------------------------------------------ DEBUG
            Me.DebugWindow_InsertText("CLIENT CONNECTED - IP: " & newCLIENT.var_CL_IP & " - PORT: " & newCLIENT.var_CL_PORT & " - THREAD ID: " & Threading.Thread.CurrentThread.ManagedThreadId)

        Catch ex As Exception
            ' --------------------------------------- is left
            Call MOD_LOG_ERRORS.mod_log_ErrorFileWrite("402180405" + vbNewLine + ex.ToString)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------- DISCONNECT
    Public Delegate Sub Del_DisconnectClient(remoteIP As String, remotePort As String)
    ''' <summary>
    ''' Can be called from any thread. It always queues the removal on the UI thread, passing the IP
    ''' and port as strings.
    ''' </summary>
    Public Sub DisconnectClient(remoteIP As String, remotePort As String)
        Try
            '-------------------------------------- debug
            Me.DebugWindow_InsertText("CLIENT DISCONNECT - IP: " & remoteIP & " - PORT: " & remotePort & " - THREAD ID: " & Threading.Thread.CurrentThread.ManagedThreadId)

            '-------------------------------------- invoke on UI thread
            Me.BeginInvoke(New Del_DisconnectClient(AddressOf Me.DisconnectClient_Delegate), New Object() {remoteIP, remotePort})
        Catch ex As Exception
            Call MOD_LOG_ERRORS.mod_log_ErrorFileWrite("402180406" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the UI thread, closes the matching client's socket and removes it from the list. The
    ''' grid is refreshed in every case, even when no client matched.
    ''' </summary>
    Public Sub DisconnectClient_Delegate(remoteIP As String, remotePort As String)
        Try
            '---------------------------------------- debug
            Me.DebugWindow_InsertText("CLIENT DISCONNECT DELEGATE " & " IP:" & remoteIP & "  PORT:" & remotePort & "  THREAD:" & Threading.Thread.CurrentThread.ManagedThreadId)

            '-------------------------------------------- loop fulltcpClientArray looking for tcpClient object
            Dim nINDEX_ToDelete As Integer = 0

            ' For Each cannot give an index, so nINDEX_ToDelete counts the position of the current
            ' client so that RemoveAt can remove it. Clients are matched on remote IP and remote
            ' port together.
            For Each tmpCLIENT As cls_rest_TCP_CLIENT_FULL In Me.FulltcpClientArray
                ' Exit For right after RemoveAt is required: changing the list invalidates the For
                ' Each enumerator, so continuing the loop would throw. It also means only the
                ' first matching client is removed.
                If remotePort = tmpCLIENT.var_CL_PORT AndAlso remoteIP = tmpCLIENT.var_CL_IP Then
                    '----- disconnect - close
                    tmpCLIENT.var_TCPclient.Client.Close()
                    '----- delete iz ARRAY
                    Me.FulltcpClientArray.RemoveAt(nINDEX_ToDelete)
                    '----- step out
                    Exit For
                End If
                ' This line is reached only for clients that did not match, so the counter stays
                ' equal to the position of the current item.
                nINDEX_ToDelete += 1
            Next

            '-------------------------------------- UPDATE zadnja opcija - da updejta GRID
            Me.RedisplayThreadList()

        Catch ex As Exception
            Call MOD_LOG_ERRORS.mod_log_ErrorFileWrite("402180407" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' MAIN_STOP_SERVER calls this method. On the UI thread the clients are closed immediately.
    ''' From another thread the close is only queued, so it can happen after the listener has
    ''' already been stopped.
    ''' </summary>
    Public Sub DisconnectAll()
        Try
            '------------------------------------- debug
            Me.DebugWindow_InsertText("DISCONNECT ALL - THREAD ID: " & Threading.Thread.CurrentThread.ManagedThreadId)

            '------------------------------------- invoke on UI thread
            If Me.InvokeRequired Then
                Me.BeginInvoke(New Del_DisconnectAll(AddressOf Me.DisconnectAll_Delegate))
            Else
                Me.DisconnectAll_Delegate()
            End If
        Catch ex As Exception
            Call MOD_LOG_ERRORS.mod_log_ErrorFileWrite("402180408" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Public Delegate Sub Del_DisconnectAll()
    ''' <summary>
    ''' Each client's socket is closed inside the loop, and the list is cleared once after the loop.
    ''' Removing items inside the For Each would break the enumeration.
    ''' </summary>
    Public Sub DisconnectAll_Delegate()
        Try
            '------------------------------------- debug
            Me.DebugWindow_InsertText("DISCONNECT ALL DELEGATE - THREAD ID: " & Threading.Thread.CurrentThread.ManagedThreadId)

            '-------------------------------------------- disconnect all clients
            Dim nINDEX_ToDelete As Integer = 0

            ' Only the sockets are closed here. The wrapper objects are dropped all at once by
            ' Clear below.
            For Each tmpCLIENT As cls_rest_TCP_CLIENT_FULL In Me.FulltcpClientArray
                '----- disconnect - close
                tmpCLIENT.var_TCPclient.Client.Close()
                '----- nIndex++
                nINDEX_ToDelete += 1
            Next

            '----- clear ARRAY
            Me.FulltcpClientArray.Clear()

            '-------------------------------------- UPDATE zadnja opcija - da updejta GRID
            Me.RedisplayThreadList()

        Catch ex As Exception
            Call MOD_LOG_ERRORS.mod_log_ErrorFileWrite("402180409" + vbNewLine + ex.ToString)
        End Try
    End Sub

    '------------------------------------------------------------------ SEND DATA
    Public Sub SendMessageToSpecificClient(inText As String, clientPort As String)
        ' A client is chosen only by the port read from its live remote endpoint; the IP is not
        ' compared. Every client whose port text equals clientPort, for example "51000", receives
        ' the text. An exception on one client, such as reading the endpoint of a closed socket,
        ' ends the loop, so clients later in the list get nothing.
        Try
            For Each Objecticek As cls_rest_TCP_CLIENT_FULL In Me.FulltcpClientArray

                Dim remoteIP As String
                Dim remotePort As String
                With CType(Objecticek.var_TCPclient.Client.RemoteEndPoint, IPEndPoint)
                    remoteIP = .Address.ToString
                    remotePort = .Port.ToString
                End With

                If remotePort = clientPort Then
                    Call Objecticek.SendData(inText)
                End If

            Next
        Catch ex As Exception
            Call MOD_LOG_ERRORS.mod_log_ErrorFileWrite("402180410" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Sends the same text to each client in the list, in list order. As in the method above, an
    ''' exception on one client stops the loop for all clients after it.
    ''' </summary>
    Public Sub SendMessageToAllClients(inText As String)
        Try
            For Each Objecticek As cls_rest_TCP_CLIENT_FULL In Me.FulltcpClientArray

                Dim remoteIP As String
                Dim remotePort As String
                With CType(Objecticek.var_TCPclient.Client.RemoteEndPoint, IPEndPoint)
                    remoteIP = .Address.ToString
                    remotePort = .Port.ToString
                End With

                Call Objecticek.SendData(inText)

            Next
        Catch ex As Exception
            Call MOD_LOG_ERRORS.mod_log_ErrorFileWrite("402180411" + vbNewLine + ex.ToString)
        End Try
    End Sub

    '------------------------------------------------------------ Debug
    Public Delegate Sub Del_UpdateDebugTxt(in_message As String)
    ''' <summary>
    ''' Can be called from any thread. Off the UI thread the text is queued with BeginInvoke; on the
    ''' UI thread it is written immediately.
    ''' </summary>
    Public Sub DebugWindow_InsertText(in_message As String)
        Try
            If Me.InvokeRequired Then
                Me.BeginInvoke(New Del_UpdateDebugTxt(AddressOf Me.DebugWindow_InsertText_Delegate), New Object() {in_message})
            Else
                Me.DebugWindow_InsertText_Delegate(in_message)
            End If
        Catch ex As Exception
            Call MOD_LOG_ERRORS.mod_log_ErrorFileWrite("402180412" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' If the server form is not open, the message is dropped.
    ''' </summary>
    Public Sub DebugWindow_InsertText_Delegate(in_message As String)
        Try
            If Not memFrm_BluePOSserver Is Nothing Then
                memFrm_BluePOSserver.InsertDebugText(in_message)
            End If
        Catch ex As Exception
            Call MOD_LOG_ERRORS.mod_log_ErrorFileWrite("402180413" + vbNewLine + ex.ToString)
        End Try
    End Sub

    '------------------------------------------------------------ RE - DISPLAY / refresh threads (GRID)
    Public Delegate Sub Del_UpdateThreadList()
    ''' <summary>
    ''' Same marshalling pattern as the debug writer. The refresh is queued from worker threads and
    ''' runs immediately on the UI thread.
    ''' </summary>
    Public Sub RedisplayThreadList()
        Try
            ' ------------------------------------------------- UPDATE DISPLAY
            If Me.InvokeRequired Then
                Me.BeginInvoke(New Del_UpdateThreadList(AddressOf Me.RedisplayThreadList_Delegate))
            Else
                Me.RedisplayThreadList_Delegate()
            End If
        Catch ex As Exception
            Call MOD_LOG_ERRORS.mod_log_ErrorFileWrite("402180414" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Collects the three values the server form shows. The server thread ID is -1 unless
    ''' isServerActive is True. The thread count comes from the operating system's list for the
    ''' whole process, so it also includes threads this code did not create.
    ''' </summary>
    Public Sub RedisplayThreadList_Delegate()
        Try
            '------- set server thread ID (-1 ako ne radi)
            If Me.isServerActive Then
                ' While the server is active, this is the managed ID of the listening thread.
                ' After MAIN_STOP_SERVER it becomes -1.
                Me.v_ServerThreadID = Me.ServerListeningThread.ManagedThreadId
            Else
                Me.v_ServerThreadID = -1
            End If
            '------- main thread
            Me.v_MainThreadID = Me.MainApplicationThread.ManagedThreadId
            '------- get threads in process
            Dim currProgThreads As ProcessThreadCollection
            ' Process.Threads returns operating-system threads, so the count is not the number of
            ' client threads.
            currProgThreads = Process.GetCurrentProcess.Threads
            Me.v_ThreadsNr = currProgThreads.Count
            '------- set and RE DISPLAY
            If Not memFrm_BluePOSserver Is Nothing Then memFrm_BluePOSserver.UpdateThreadsInfo(Me.v_ThreadsNr, Me.v_MainThreadID, Me.v_ServerThreadID)
        Catch ex As Exception
            Call MOD_LOG_ERRORS.mod_log_ErrorFileWrite("402180415" + vbNewLine + ex.ToString)
        End Try
    End Sub

    '------------------------------------------------------------ UPDATE DISPLAY of SERVER (objekt - TOPPanel, MainMenu, vars, types)
    Public Sub setDisplay_Server_DISCONNECTED()
        ' Runs on the calling thread without marshalling. It does nothing when the server form is
        ' not open.
        Try
            If Not memFrm_BluePOSserver Is Nothing Then memFrm_BluePOSserver.setDisplay_Server_DISCONNECTED()
        Catch ex As Exception
            Call MOD_LOG_ERRORS.mod_log_ErrorFileWrite("402180416" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Public Sub setDisplay_Server_CONNECTED()
        ' Like the disconnected variant, it is forwarded only when the server form exists.
        Try
            '-------------------------------------------- servirati samo ako form postoji!
            If Not memFrm_BluePOSserver Is Nothing Then memFrm_BluePOSserver.setDisplay_Server_CONNECTED()
        Catch ex As Exception
            Call MOD_LOG_ERRORS.mod_log_ErrorFileWrite("402180417" + vbNewLine + ex.ToString)
        End Try
    End Sub

    '------------------------------------------------------------ RemoteOrder - SEND
    Public Function RemoteOrder_StartOption_TEST(ByVal in_AndroidSerial As String) As String
        ' Answers a client's connection test by starting the blink message for a test connection.
        ' It returns "BPOS_OK" on success and "SERVER_ERR" if starting the blink throws.
        Try

            '-------------------------------------------------------- READY - poruka
            Dim display_message As String = str_frmser_BLINK_TestConnection

            '----------------------------------------------------------------------------- START BLINKING    
            Call Me.RemoteOrder_START_BLINK(display_message)

            ' This reply string is what the caller gets back on success.
            Return "BPOS_OK"
        Catch ex As Exception
            '--------------------------------------------------------------------------------- SERVER exception
            Return "SERVER_ERR"
        End Try
    End Function

#End Region

End Class
