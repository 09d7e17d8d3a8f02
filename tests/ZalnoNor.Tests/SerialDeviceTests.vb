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

        Public Sub New()
            MyBase.New("data_serial")
        End Sub

        ''' <summary>A PC edition with tables (unregistered); the scale on COM7 (request "W" and Enter);
        ''' the program's folder is the working directory.</summary>
        Protected Overrides Sub Prepare(ByVal dir As String)
            Dim lic = mod_CONFIGURATION.Init_Config_Default_LICENCE()
            lic.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC
            lic.var_PROGRAM_USE_TABLES = True
            mod_FILESYSTEM.modFile_SaveObject_Serialized(lic, dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Licence)
            Dim vaga = mod_CONFIGURATION.Init_Config_Default_VAGA()
            vaga.USE_VAGA = True
            vaga.com_port_NUMBER = 7
            mod_FILESYSTEM.modFile_SaveObject_Serialized(vaga, dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_vaga)
            Environment.CurrentDirectory = dir
        End Sub
    End Class

    Private ReadOnly P As Program

    Public Sub New(p As Program)
        Me.P = p
        Assert.True(File.ReadAllText("/proc/self/maps").Contains("libmodemlines.so"), "stubs/Serial/bin/libmodemlines.so is not preloaded (LD_PRELOAD; tests/run sets it)")
    End Sub

    ''' <summary>A device on COM&lt;n&gt; of the program's folder, played by serial_device.sh until disposed.</summary>
    Private Class Device
        Implements IDisposable
        Private ReadOnly Proc As Process

        Public Sub New(ByVal dir As String, ByVal n As Integer, ByVal ParamArray play As String())
            Dim script = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "Serial", "serial_device.sh"))
            Dim psi As New ProcessStartInfo("bash", String.Join(" ", {script, dir, n.ToString()}.Concat(play))) With {.UseShellExecute = False, .RedirectStandardOutput = True}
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
    ' and amount follow each weight (decimal quantities on); a scale that does not answer gives the
    ' program's message and leaves the quantity.
    <Fact>
    Public Sub Scale_weight_goes_into_the_bill_items_quantity()
        Dim q1, q2, q3, iznos As Double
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
        Finally
            mod_CONFIGURATION.varConfig_RAD_RACUNI.varConfig_DECIMALNA_KOLICINA_ARTIKLA = decimalna
        End Try
        Assert.Equal(1.25, q1)
        Assert.Equal(0.48, q2)
        Assert.Equal(4.8, iznos, 2)
        Assert.Equal(0.48, q3)
        SyncLock P.Messages
            Assert.Equal({str_Podes_vaga_Message_VAGA_NOT_RESPONSE}, P.Messages.Skip(before).ToArray())
        End SyncLock
    End Sub

End Class
