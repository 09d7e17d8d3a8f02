Imports System.Diagnostics
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The serial devices of 003 (scale, customer display, POS printer on COM) behind the licence, each
''' played by stubs/Serial/serial_device.sh on a pseudo-terminal linked as COM&lt;n&gt; in the working
''' directory (the program's folder here), where Mono's SerialPort opens "COM&lt;n&gt;". The test process
''' needs stubs/Serial/bin/libmodemlines.so preloaded (tests/run builds it and sets LD_PRELOAD).
''' </summary>
Public Class SerialDeviceTests
    Implements IClassFixture(Of SerialDeviceTests.Program)

    Public Class Program
        Inherits ZalnoNorProgram
        Implements IDisposable

        ''' <summary>The customer display on COM8 (from the start on: the program opens it at its start).</summary>
        Public Display As Device

        Public Sub New()
            MyBase.New("data_serial")
        End Sub

        Public Overloads Sub Dispose() Implements IDisposable.Dispose
            MyBase.Dispose()
            Display.Dispose()
        End Sub

        ''' <summary>A PC edition with tables (unregistered); the scale on COM7 (request "W" and Enter);
        ''' the program's folder is the working directory.</summary>
        Protected Overrides Sub Prepare(ByVal dir As String)
            Dim vaga = mod_CONFIGURATION.Init_Config_Default_VAGA()
            vaga.USE_VAGA = True
            vaga.com_port_NUMBER = 7
            mod_FILESYSTEM.modFile_SaveObject_Serialized(vaga, dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_vaga)
            Dim disp = mod_CONFIGURATION.Init_Config_Default_DISPLAY_KUPAC()
            disp.Display_IsUsed = True
            disp.COM_Port = 8
            disp.Display_NrOfChars_TOTAL = 20
            disp.Display_DeviceTypeName = str_DISPLAY_KUPAC_BIXOLON_BCD_1100
            disp.CONTROL_Cursor_Home = Chr(27) & Chr(91) & Chr(72)
            disp.CONTROL_Text_Clear = Chr(12)
            disp.CONTROL_Cursor_OFF = Chr(31) & Chr(67) & Chr(0)
            disp.CONTROL_Cursor_ON = Chr(31) & Chr(67) & Chr(1)
            disp.CONTROL_Blink_ON = Chr(31) & Chr(69) & Chr(6)
            disp.CONTROL_Blink_OFF = Chr(31) & Chr(69) & Chr(0)
            mod_FILESYSTEM.modFile_SaveObject_Serialized(disp, dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_display_kupac)
            Display = New Device(dir, 8, "display", Path.Combine(dir, "display.out"))
            Environment.CurrentDirectory = dir
        End Sub

        ' The licence stays unregistered; its features are set in memory, as a registered copy has them.
        Protected Overrides Sub Licensed()
            For Each lic In {mod_CONFIGURATION.varConfig_LICENCE_MAIN, mod_CONFIGURATION.varConfig_LICENCE_WORK}
                lic.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC
                lic.var_PROGRAM_USE_TABLES = True
            Next
        End Sub
    End Class

    Private ReadOnly P As Program

    Public Sub New(p As Program)
        Me.P = p
        Assert.True(File.ReadAllText("/proc/self/maps").Contains("libmodemlines.so"), "stubs/Serial/bin/libmodemlines.so is not preloaded (LD_PRELOAD; tests/run sets it)")
    End Sub

    ''' <summary>A device on COM&lt;n&gt; of the program's folder, played by serial_device.sh until disposed.</summary>
    Public Class Device
        Implements IDisposable
        Private ReadOnly Proc As Process

        Public Sub New(ByVal dir As String, ByVal n As Integer, ByVal ParamArray play As String())
            Dim script = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "Serial", "serial_device.sh"))
            Dim psi As New ProcessStartInfo("bash", String.Join(" ", {script, "-stdin", dir, n.ToString()}.Concat(play))) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardInput = True}
            psi.EnvironmentVariables.Remove("LD_PRELOAD")
            Proc = Process.Start(psi)
            Assert.StartsWith("COM" & n & " ready", Proc.StandardOutput.ReadLine())
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Try
                Process.Start("kill", Proc.Id.ToString()).WaitForExit()
                Proc.WaitForExit(5000)
            Catch
            End Try
        End Sub
    End Class

    Private Shared Function BillGrid(ByVal m As frm_MAIN) As UltraGrid
        Return DirectCast(m.UC_Konobar.Controls.Find("UltraGrid_Main", True)(0), UltraGrid)
    End Function

    ''' <summary>Waiter 1234 logged in, table 5 opened, coffee (101) typed on the PC bill.</summary>
    Private Shared Sub BillWithCoffee(ByVal m As frm_MAIN)
        m.UC_BPOS_START___M_A_I_N()
        m.UC_Login.TextBox_password.Text = "1234"
        m.UC_Login.btn_key_ENTER.PerformClick()
        m.UC_Stol.StartOption_STOL_INSERTED("5")
        Dim g = BillGrid(m)
        m.UC_Konobar.UltraGrid_Main_NEW_ROW_CELL()
        g.PerformAction(UltraGridAction.EnterEditMode)
        g.ActiveCell.EditorResolved.Value = "101"
        g.PerformAction(UltraGridAction.ExitEditMode)
        g.ActiveRow = g.Rows(0)
    End Sub

    ' Scale key on the PC bill: the scale answers "W" with 1.250KG, then 0.480KG: the item's quantity
    ' and amount follow each weight (decimal quantities on), and so does the bill's total; a scale that
    ' does not answer gives the program's message and leaves the quantity; a weight with one decimal
    ' digit (1.5KG) is one and a half.
    <Fact>
    Public Sub Scale_weight_goes_into_the_bill_items_quantity()
        Dim q1, q2, q3, q4, iznos As Double
        Dim total As String = Nothing
        Dim decimalna = mod_CONFIGURATION.varConfig_RAD_RACUNI.varConfig_DECIMALNA_KOLICINA_ARTIKLA
        Dim before As Integer
        Try
            Using New Device(P.Dir, 7, "scale", "1.250", "0.480")
                P.Do(Sub(m)
                         mod_CONFIGURATION.varConfig_RAD_RACUNI.varConfig_DECIMALNA_KOLICINA_ARTIKLA = True
                         BillWithCoffee(m)
                         m.UC_Konobar.StartOption_VAGA_KOLICINA_STAVKA()
                         q1 = CDbl(BillGrid(m).Rows(0).Cells("wkss_kolicina").Value)
                         BillGrid(m).ActiveRow = BillGrid(m).Rows(0)
                         m.UC_Konobar.StartOption_VAGA_KOLICINA_STAVKA()
                         q2 = CDbl(BillGrid(m).Rows(0).Cells("wkss_kolicina").Value)
                         iznos = CDbl(BillGrid(m).Rows(0).Cells("wkss_iznos").Value)
                         total = m.UC_Konobar.lbl_TotalPrice.Text
                     End Sub)
            End Using
            Dim requests = File.ReadAllLines(Path.Combine(P.Dir, "COM7.log"))
            Assert.Equal(2, requests.Length)
            Assert.Contains("W", requests(0))
            SyncLock P.Messages
                before = P.Messages.Count
            End SyncLock
            Using New Device(P.Dir, 7, "scale", "none")
                P.Do(Sub(m)
                         BillGrid(m).ActiveRow = BillGrid(m).Rows(0)
                         m.UC_Konobar.StartOption_VAGA_KOLICINA_STAVKA()
                         q3 = CDbl(BillGrid(m).Rows(0).Cells("wkss_kolicina").Value)
                     End Sub)
            End Using
            Using New Device(P.Dir, 7, "scale", "1.5")
                P.Do(Sub(m)
                         BillGrid(m).ActiveRow = BillGrid(m).Rows(0)
                         m.UC_Konobar.StartOption_VAGA_KOLICINA_STAVKA()
                         q4 = CDbl(BillGrid(m).Rows(0).Cells("wkss_kolicina").Value)
                     End Sub)
            End Using
        Finally
            mod_CONFIGURATION.varConfig_RAD_RACUNI.varConfig_DECIMALNA_KOLICINA_ARTIKLA = decimalna
        End Try
        Assert.Equal(1.25, q1)
        Assert.Equal(0.48, q2)
        Assert.Equal(4.8, iznos, 2)
        Assert.Equal((4.8).ToString("####,##0.00"), total)
        Assert.Equal(0.48, q3)
        Assert.Equal(1.5, q4)
        SyncLock P.Messages
            Assert.Equal({str_Podes_vaga_Message_VAGA_NOT_RESPONSE}, P.Messages.Skip(before).ToArray())
        End SyncLock
    End Sub

    ' Customer display (BCD-1100 on COM8, opened at the start): coffee typed on the bill shows the item
    ' and its price on the upper line, the total on the lower, after the cursor-home control string;
    ' then the display settings tool's test (F9) writes its test lines to the display.
    <Fact>
    Public Sub Customer_display_shows_the_item_and_the_total()
        Dim shown = Path.Combine(P.Dir, "display.out")
        P.Do(Sub(m) BillWithCoffee(m))
        Threading.Thread.Sleep(500)
        Dim written = File.ReadAllText(shown, System.Text.Encoding.ASCII)
        Dim price = (10.0).ToString("####,##0.00")
        Dim line = "Kava" & Space(10) & price.PadLeft(6) & str_PT_UK.PadRight(9).Substring(0, 9) & price.PadLeft(11)
        Assert.Contains(Chr(31) & Chr(67) & Chr(0) & Chr(27) & Chr(91) & Chr(72) & line, written)
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_ser_pod_ext_uredaji_display_kupac"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_ExtUre_DISPLAY_KUPAC)(Sub(f)
                                                                                    EmailJobTests.PressKey(f, Keys.F9)
                                                                                    EmailJobTests.PressKey(f, Keys.Escape)
                                                                                End Sub))
        Threading.Thread.Sleep(500)
        Dim tested = File.ReadAllText(shown, System.Text.Encoding.ASCII).Substring(written.Length)
        Assert.Contains(str_TestDisplay_LINE_1_FULL.PadRight(20) & str_TestDisplay_LINE_2_FULL.PadRight(20), tested)
        Assert.Contains(str_TestDisplay_LINE_1_LEFT, tested)
    End Sub

    ' POS printer on COM9 (cp852, control strings): the kitchen/bar order of the bill goes to the order
    ' printer of its place of issue on the port: the text in cp852 after the printer's normal-text
    ' string, the cutter's string at the end. (A bill itself is not printed on COM or LPT: the program
    ' refuses those interfaces for the bill printer.)
    <Fact>
    Public Sub Order_is_printed_on_the_COM_printer()
        Dim printed As Byte()
        Using New Device(P.Dir, 9, "printer", Path.Combine(P.Dir, "printer.out"))
            P.Do(Sub(m)
                     BillWithCoffee(m)
                     Dim printers = mod_CONFIGURATION.varConfig_PRINTER_NARUDZBE
                     Dim useNarudzba = mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA
                     Dim izdavanje = mod_PUBLIC_VARIABLES.varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_IZDAVANJE
                     Dim com = mod_CONFIGURATION.Init_Config_Default_PrintInfoObj()
                     com.CurrentPRINTER_INTERFACE = Enum_PrintInterface.COM
                     com.CurrentPRINTER_PORT = 9
                     com.CurrentPRINTER_PORT_SPEED = 9600
                     com.PrintSettingsObj.CONTROL_TextNormal = Chr(27) & "!" & Chr(0)
                     com.PrintSettingsObj.CONTROL_TextBold_1 = Chr(27) & "!" & Chr(8)
                     com.PrintSettingsObj.CONTROL_TextBold_2 = Chr(27) & "!" & Chr(56)
                     com.PrintSettingsObj.CONTROL_Rezac = Chr(29) & "V" & Chr(1)
                     mod_CONFIGURATION.varConfig_PRINTER_NARUDZBE = New cls_settings_printer_pos_narudzba()
                     mod_CONFIGURATION.varConfig_PRINTER_NARUDZBE.Printer_Add(1, "ŠANK", com)
                     mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True
                     mod_PUBLIC_VARIABLES.varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_IZDAVANJE = True
                     Try
                         m.UC_Konobar.StartSelectedOption_NARUDZBA_CREATE()
                     Finally
                         mod_CONFIGURATION.varConfig_PRINTER_NARUDZBE = printers
                         mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = useNarudzba
                         mod_PUBLIC_VARIABLES.varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_NARUDZBE_IZDAVANJE = izdavanje
                     End Try
                 End Sub)
            Threading.Thread.Sleep(1000)
            printed = File.ReadAllBytes(Path.Combine(P.Dir, "printer.out"))
        End Using
        Dim text = System.Text.Encoding.GetEncoding(852).GetString(printed)
        Assert.StartsWith(Chr(27) & "!" & Chr(0), text)
        Assert.Contains("NARUDŽBA", text)
        Assert.Contains("Lokacija isporuke: ŠANK", text)
        Assert.Matches("Kava +1[.,]00", text)
        Assert.EndsWith(Chr(29) & "V" & Chr(1), text.TrimEnd(Chr(10), Chr(13)))
        ' "Š" is byte E6 in cp852 (8A in cp1250).
        Assert.Contains(CByte(&HE6), printed)
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Konobar_Insert_NARUDZBA_ALL") AndAlso l.Contains("@nz_stol_id_fk=3"))
    End Sub

End Class
