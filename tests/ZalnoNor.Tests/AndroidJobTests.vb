Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' The waiters' Android clients (frm_MAIN's TCP server -> cls_rest_TCP_CLIENT_FULL -> RemoteOrder_StartOption_*),
''' behind the licence: the server is a licence feature, set in memory as a registered copy has it, and
''' started from Servis > Android > Server (F4). The app's part is played by stubs/AndroidClient. One
''' device (DEV-1) is in the device list; the waiters, tables and articles are the sales data's; bills closed from
''' the app are signed at the fiscalization stand-in (stubs/Fiskalizacija) with the sales tests' certificate.
''' </summary>
Public Class AndroidJobTests
    Implements IClassFixture(Of AndroidJobTests.Program)

    Public Class Program
        Inherits ZalnoNorProgram

        Implements IDisposable

        Public Shared Port As Integer
        Public Shared Fiskal As StandIn
        Public Started As Boolean

        Private Sub DisposeAll() Implements IDisposable.Dispose
            Dispose()
            If Fiskal IsNot Nothing Then Fiskal.Dispose()
        End Sub

        Public Sub New()
            MyBase.New("data_android")
        End Sub

        ''' <summary>A PC edition with tables (unregistered), the server's address and port, one known device.</summary>
        Protected Overrides Sub Prepare(ByVal dir As String)
            Dim l As New TcpListener(IPAddress.Loopback, 0)
            l.Start()
            Port = CType(l.LocalEndpoint, IPEndPoint).Port
            l.Stop()
            Dim server = mod_CONFIGURATION.Init_Config_Default_BLUEPOS_SERVER()
            server.var_ServerAddress = "127.0.0.1"
            server.var_ServerPort = Port
            mod_FILESYSTEM.modFile_SaveObject_Serialized(server, dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_bluepos_server)
            Dim users = mod_CONFIGURATION.Init_Config_Default_BLUEPOS_SERVER_USERS()
            users.Var_DataTable.Rows.Add("DEV-1", "Terasa", True, True, True, True, 1, True, True, True, True, True, "")
            mod_FILESYSTEM.modFile_SaveObject_Serialized(users, dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_bluepos_server_users)
            ' A bill closed from the app is signed with the sales tests' certificate at the fiscalization stand-in.
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data_sales", "certifikat.pfx"), dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Certifikat)
            Fiskal = New StandIn("Fiskalizacija.exe", "{port} {log} -stdin")
            Dim fiskal_ = mod_CONFIGURATION.Init_Config_Default_FISKALIZACIJA()
            fiskal_.v_HostName = Fiskal.Address & "/FiskalizacijaService"
            fiskal_.v_PoslProstor = "PP1"
            mod_FILESYSTEM.modFile_SaveObject_Serialized(fiskal_, dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Fiskalizacija)
        End Sub

        ' The licence stays unregistered; its features are set in memory, as a registered copy has them.
        Protected Overrides Sub Licensed()
            For Each lic In {mod_CONFIGURATION.varConfig_LICENCE_MAIN, mod_CONFIGURATION.varConfig_LICENCE_WORK}
                lic.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC
                lic.var_PROGRAM_USE_TABLES = True
                lic.str_CONFIG_CompanyOIB = "12345678903"
            Next
        End Sub
    End Class

    Private ReadOnly P As Program

    Public Sub New(p As Program)
        Me.P = p
        If P.Started Then Return
        ' The licence feature as a registered copy has it, in memory only; the server started from its tool.
        mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_ANDROID_SERVER = True
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_ser_pod_android_server"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_And_ANDROID_SERVER_Main)(Sub(f)
                                                                                       f.StartOption_START_STOP_SERVER()
                                                                                       f.StartOption_EXIT()
                                                                                   End Sub))
        P.Started = True
    End Sub

    ''' <summary>One message sent by the example client; its answer line.</summary>
    Private Shared Function Send(ByVal message As String) As String
        Dim psi As New ProcessStartInfo("mono", String.Join(" ", {Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AndroidClient.exe"), "127.0.0.1", Program.Port.ToString(), """" & message & """"})) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using pr = Process.Start(psi)
            Dim answer = pr.StandardOutput.ReadToEnd().TrimEnd()
            Assert.True(pr.WaitForExit(60000), "client ended")
            Return answer
        End Using
    End Function

    ' BPOSTEST: the known device gets BPOS_OK; a device not in the list gets ERR_UNKNOWN_DEVICE.
    <Fact>
    Public Sub Test_message_answers_known_and_unknown_devices()
        Assert.Equal("BPOS_OK", Send("BPOSTEST#DEV-1"))
        Assert.Equal("ERR_UNKNOWN_DEVICE", Send("BPOSTEST#DEV-9"))
    End Sub

    ' BPOSSYNC: waiters, touch groups, articles, terraces, tables, notes, payment types, courses,
    ' each part from the program's working tables.
    <Fact>
    Public Sub Sync_sends_waiters_groups_articles_and_tables()
        Dim parts = Send("BPOSSYNC#DEV-1").Split("#"c)
        Assert.Equal(8, parts.Length)
        Assert.Equal("1234;Ana=", parts(0))
        Assert.Equal("2;Topli napitci;1=", parts(1))
        Assert.Equal("2;101;Kava;Kava;kom;10,00;_=", parts(2))
        Assert.Equal("1;Terasa;2=", parts(3))
        Assert.StartsWith("1;5;Stol 5;", parts(4))
        Assert.Equal("101;Bez secera=", parts(5))
        Assert.Equal("Gotovina=Kartice=", parts(6))
        Assert.Equal("Predjelo=Glavno jelo=", parts(7))
    End Sub

    ' Server stop from the program's thread (the tool's stop) with a device connected: the device's
    ' connection is closed; the server started again answers as before.
    <Fact>
    Public Sub Server_stop_closes_a_connected_device()
        Dim got As Integer
        Using c As New TcpClient("127.0.0.1", Program.Port)
            Threading.Thread.Sleep(1000)
            P.Do(Sub(m) m.MAIN_STOP_SERVER())
            c.ReceiveTimeout = 10000
            Try
                got = c.GetStream().Read(New Byte(15) {}, 0, 16)
            Catch ex As IOException
                got = -1
            End Try
        End Using
        P.Do(Sub(m) m.MAIN_START_SERVER())
        Threading.Thread.Sleep(1000)
        Assert.Equal(0, got)
        Assert.Equal("BPOS_OK", Send("BPOSTEST#DEV-1"))
    End Sub

    ' ORDER: waiter 1234 orders two coffees to table 5: the table opened (Konobar_Init_KONOBAR_STOL),
    ' the order saved through Konobar_Insert_NARUDZBA_ALL, the open bill updated, the order printed on
    ' the FILE order printer; the app gets SENT_OK.
    <Fact>
    Public Sub Order_to_a_table_is_saved_and_printed()
        Dim printFile = Path.Combine(P.Dir, "log", "bcprint.txt")
        Dim printers = mod_CONFIGURATION.varConfig_PRINTER_NARUDZBE
        Dim useNarudzba = mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA
        P.Do(Sub(m)
                 If File.Exists(printFile) Then File.Delete(printFile)
                 mod_CONFIGURATION.varConfig_PRINTER_NARUDZBE = New cls_settings_printer_pos_narudzba()
                 mod_CONFIGURATION.varConfig_PRINTER_NARUDZBE.Printer_Add(1, "ŠANK", mod_CONFIGURATION.Init_Config_Default_PrintInfoObj())
                 mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True
             End Sub)
        Try
            Assert.Equal("SENT_OK", Send("ORDER#DEV-1#1234;5=101;2,00;;"))
            Dim deadline = Now.AddSeconds(20)
            While Not File.Exists(printFile) AndAlso Now < deadline
                Threading.Thread.Sleep(200)
            End While
            Threading.Thread.Sleep(500)
            ' The same order arriving in two pieces is one order: its second piece is not lost.
            Using c As New TcpClient("127.0.0.1", Program.Port)
                c.GetStream().Write(Text.Encoding.ASCII.GetBytes("ORDER#DEV-1#1234;5=101;"), 0, 23)
                Threading.Thread.Sleep(100)
                c.GetStream().Write(Text.Encoding.ASCII.GetBytes("3,00;;"), 0, 6)
                c.ReceiveTimeout = 60000
                Assert.Equal("SENT_OK", New StreamReader(c.GetStream(), Text.Encoding.ASCII).ReadLine())
            End Using
        Finally
            P.Do(Sub(m)
                     mod_CONFIGURATION.varConfig_PRINTER_NARUDZBE = printers
                     mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = useNarudzba
                 End Sub)
        End Try
        Dim log = P.Log()
        Assert.Contains(log, Function(l) l.StartsWith("EXEC Konobar_Init_KONOBAR_STOL") AndAlso l.Contains("@wks_stol_id_fk=3"))
        Assert.Contains(log, Function(l) l.StartsWith("EXEC Konobar_Insert_NARUDZBA_ALL") AndAlso l.Contains("@nz_stol_id_fk=3") AndAlso l.Contains("@nz_konobar_id_fk=7"))
        Dim printed = File.ReadAllText(printFile)
        Assert.Contains("NARUDŽBA", printed)
        Assert.Matches("Kava +2[.,]00", printed)
    End Sub

    ' ORDER_OPEN_TABLES: the tables with open bills the waiter may close (his own); ORDER_BILL_DETAILS:
    ' the open bill of table 5 (Konobar_Get_OTVORENI_RACUN_STOL_INFO, Management_Get_OTVORENI_RACUN_BY_ID)
    ' with its total and items.
    <Fact>
    Public Sub Open_tables_and_bill_details_of_a_table()
        Assert.Equal("TBLS#5", Send("ORDER_OPEN_TABLES#DEV-1#1234"))
        Assert.Equal("20,00#101;Kava;2,00;10,00;20,00", Send("ORDER_BILL_DETAILS#DEV-1#1234;5"))
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Management_Get_OTVORENI_RACUN_BY_ID @wks_id_pk=41"))
    End Sub

    ' ORDER_BILL_CLOSE: waiter 1234 closes table 6's open bill (two coffees) with cash, as from the PC screen:
    ' the bill saved through Konobar_Insert_RACUN_ALL with its items' total and signed at the fiscalization
    ' stand-in (the app told "1"), the open bill deleted and the bill printed with its JIR on the Android POS
    ' printer (FILE).
    <Fact>
    Public Sub Bill_of_a_table_closed_from_the_app()
        Dim printFile = Path.Combine(P.Dir, "log", "bcprint.txt")
        If File.Exists(printFile) Then File.Delete(printFile)
        Dim answer = Send("ORDER_BILL_CLOSE#DEV-1#1234;6;Gotovina")
        Assert.StartsWith("BILL_DETAILS#1#13/1/1#", answer)
        Dim deadline = Now.AddSeconds(20)
        While Not File.Exists(printFile) AndAlso Now < deadline
            Threading.Thread.Sleep(200)
        End While
        Threading.Thread.Sleep(500)
        Dim log = P.Log()
        Assert.Contains(log, Function(l) l.StartsWith("EXEC Konobar_Insert_RACUN_ALL") AndAlso l.Contains("@rz_stol_id_fk=4") AndAlso
                            l.Contains("@rz_placanje_id_fk=1,") AndAlso l.Contains("@rz_iznos=20,") AndAlso l.Contains("@rz_pdv=4,"))
        Assert.Contains("EXEC Konobar_Delete_OTVORENI_RACUN_ALL @wks_id_pk=42", log)
        Dim printed = File.ReadAllText(printFile)
        Assert.Contains("Račun broj: 13/1/1", printed)
        Assert.Matches("Kava +10[.,]00 +2[.,]00 +20[.,]00", printed)
        Dim signed = Program.Fiskal.LogLines().Last(Function(l) l.StartsWith("RACUN 13/PP1/1 "))
        Assert.Contains("JIR:" & signed.Split(" "c).Last(), printed)
    End Sub

End Class
