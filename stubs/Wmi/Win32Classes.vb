'=================================================================================================
' STAND-IN FOR WMI (System.Management): the Win32_* classes the parts query, answered from this
' machine's own facts under Linux:
'   Win32_Processor                    /proc/cpuinfo (ProcessorId = CPUID leaf 1 EDX and EAX, as WMI
'                                      forms it, rebuilt from the cpu flags, family, model, stepping)
'   Win32_BIOS                         /sys/class/dmi/id (product_serial, else product_uuid, else
'                                      /etc/machine-id where the machine gives no DMI table)
'   Win32_LogicalDisk                  the file system of "/" as drive C: (its UUID from
'                                      /dev/disk/by-uuid or its ext superblock, else /etc/machine-id)
'   Win32_DiskDrive                    /sys/block (real disks; Signature from the MBR when readable)
'   Win32_NetworkAdapterConfiguration  /sys/class/net (loopback left out, as Windows lists none)
' Any other class raises "Invalid class", as WMI does.
'=================================================================================================
Imports System.Globalization
Imports System.Text

Namespace System.Management

    Friend Module Win32Classes

        Friend Function Instances(ByVal className As String) As List(Of Dictionary(Of String, Object))
            Select Case className.ToUpperInvariant()
                Case "WIN32_PROCESSOR" : Return Processors()
                Case "WIN32_BIOS" : Return Bios()
                Case "WIN32_LOGICALDISK" : Return LogicalDisks()
                Case "WIN32_DISKDRIVE" : Return DiskDrives()
                Case "WIN32_NETWORKADAPTERCONFIGURATION" : Return NetworkAdapters()
            End Select
            Throw New ManagementException("Invalid class")
        End Function

        Private Function NewInstance() As Dictionary(Of String, Object)
            Return New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        End Function

        Private Function ReadText(ByVal path As String) As String
            Try
                If File.Exists(path) Then
                    Dim s As String = File.ReadAllText(path).Trim()
                    If s <> "" Then Return s
                End If
            Catch ex As Exception
            End Try
            Return Nothing
        End Function

        Private Function ReadBytes(ByVal path As String, ByVal offset As Integer, ByVal count As Integer) As Byte()
            Try
                Using fs As New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    Dim buf(count - 1) As Byte
                    fs.Seek(offset, SeekOrigin.Begin)
                    If fs.Read(buf, 0, count) = count Then Return buf
                End Using
            Catch ex As Exception
            End Try
            Return Nothing
        End Function

        Private Function MachineId() As String
            Dim s As String = ReadText("/etc/machine-id")
            If s Is Nothing Then s = ReadText("/var/lib/dbus/machine-id")
            Return s
        End Function

        '=========================================================================================
        ' Win32_Processor: one instance a physical package.
        '=========================================================================================
        Private ReadOnly EdxFlagBits As String() = {"fpu", "vme", "de", "pse", "tsc", "msr", "pae", "mce", "cx8", "apic", "", "sep", "mtrr", "pge", "mca", "cmov",
                                                    "pat", "pse36", "pn", "clflush", "", "dts", "acpi", "mmx", "fxsr", "sse", "sse2", "ss", "ht", "tm", "ia64", "pbe"}

        Private Function Processors() As List(Of Dictionary(Of String, Object))
            Dim list As New List(Of Dictionary(Of String, Object))
            Dim text As String = ReadText("/proc/cpuinfo")
            If text Is Nothing Then Return list
            Dim seen As New HashSet(Of String)
            For Each block As String In text.Replace(vbCr, "").Split(New String() {vbLf & vbLf}, StringSplitOptions.RemoveEmptyEntries)
                Dim f As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                For Each line As String In block.Split(ChrW(10))
                    Dim c As Integer = line.IndexOf(":"c)
                    If c > 0 Then f(line.Substring(0, c).Trim()) = line.Substring(c + 1).Trim()
                Next
                If Not f.ContainsKey("processor") Then Continue For
                Dim package As String = If(f.ContainsKey("physical id"), f("physical id"), "0")
                If Not seen.Add(package) Then Continue For

                Dim inst = NewInstance()
                inst("DeviceID") = "CPU" & package
                inst("Name") = If(f.ContainsKey("model name"), f("model name"), Nothing)
                inst("Manufacturer") = If(f.ContainsKey("vendor_id"), f("vendor_id"), Nothing)
                inst("NumberOfCores") = If(f.ContainsKey("cpu cores"), CObj(CUInt(f("cpu cores"))), Nothing)
                inst("ProcessorId") = ProcessorId(f)
                list.Add(inst)
            Next
            Return list
        End Function

        ' WMI gives the CPUID leaf 1 EDX (feature flags) and EAX (signature) as 16 hex digits.
        Private Function ProcessorId(ByVal f As Dictionary(Of String, String)) As String
            If Not (f.ContainsKey("cpu family") AndAlso f.ContainsKey("model") AndAlso f.ContainsKey("stepping") AndAlso f.ContainsKey("flags")) Then Return Nothing
            Dim family As Integer = CInt(f("cpu family"))
            Dim model As Integer = CInt(f("model"))
            Dim stepping As Integer = CInt(f("stepping"))
            Dim eax As UInteger = CUInt(stepping And &HF)
            eax = eax Or CUInt((model And &HF) << 4)
            If family = 6 OrElse family >= 15 Then eax = eax Or CUInt(((model >> 4) And &HF) << 16)
            If family >= 15 Then
                eax = eax Or CUInt(&HF << 8) Or CUInt(((family - 15) And &HFF) << 20)
            Else
                eax = eax Or CUInt((family And &HF) << 8)
            End If
            Dim flags As New HashSet(Of String)(f("flags").Split(" "c))
            Dim edx As UInteger = 0
            For bit As Integer = 0 To 31
                If EdxFlagBits(bit) <> "" AndAlso flags.Contains(EdxFlagBits(bit)) Then edx = edx Or (1UI << bit)
            Next
            Return edx.ToString("X8") & eax.ToString("X8")
        End Function

        '=========================================================================================
        ' Win32_BIOS
        '=========================================================================================
        Private Function Bios() As List(Of Dictionary(Of String, Object))
            Const dmi As String = "/sys/class/dmi/id/"
            Dim inst = NewInstance()
            Dim serial As String = ReadText(dmi & "product_serial")
            If serial Is Nothing Then serial = ReadText(dmi & "product_uuid")
            If serial Is Nothing Then serial = MachineId()
            inst("SerialNumber") = serial
            inst("Manufacturer") = ReadText(dmi & "bios_vendor")
            inst("SMBIOSBIOSVersion") = ReadText(dmi & "bios_version")
            inst("Version") = ReadText(dmi & "bios_version")
            Return New List(Of Dictionary(Of String, Object)) From {inst}
        End Function

        '=========================================================================================
        ' Win32_LogicalDisk: the system drive C: is the file system mounted at "/".
        '=========================================================================================
        Private Function LogicalDisks() As List(Of Dictionary(Of String, Object))
            Dim device As String = Nothing
            Dim fsType As String = Nothing
            Dim mounts As String = ReadText("/proc/self/mountinfo")
            If mounts IsNot Nothing Then
                For Each line As String In mounts.Split(ChrW(10))
                    Dim parts As String() = line.Split(" "c)
                    Dim sep As Integer = Array.IndexOf(parts, "-")
                    If parts.Length > 4 AndAlso parts(4) = "/" AndAlso sep > 0 AndAlso sep + 2 < parts.Length Then
                        fsType = parts(sep + 1)
                        device = parts(sep + 2)
                    End If
                Next
            End If

            Dim inst = NewInstance()
            ' WMI returns an instance for every logical disk on the machine, whether a fixed,
            ' removable or network drive. Here the list always holds exactly this one instance, so
            ' a query that looks for any other drive letter finds nothing.
            inst("DeviceID") = "C:"
            inst("DriveType") = 3UI
            inst("FileSystem") = fsType
            inst("VolumeSerialNumber") = VolumeSerial(device, fsType)
            Try
                Dim d As New DriveInfo("/")
                inst("Size") = CULng(d.TotalSize)
                inst("FreeSpace") = CULng(d.AvailableFreeSpace)
            Catch ex As Exception
            End Try
            Return New List(Of Dictionary(Of String, Object)) From {inst}
        End Function

        <Runtime.InteropServices.DllImport("libc", SetLastError:=True)>
        Private Function readlink(ByVal path As String, ByVal buf As Byte(), ByVal size As Integer) As Integer
        End Function

        ' A Windows volume serial is 32 bits in 8 hex digits; a Linux file system's is its UUID.
        Private Function VolumeSerial(ByVal device As String, ByVal fsType As String) As String
            Dim uuid As String = Nothing
            If device IsNot Nothing AndAlso Directory.Exists("/dev/disk/by-uuid") Then
                For Each link As String In Directory.GetFiles("/dev/disk/by-uuid")
                    Try
                        Dim buf(4095) As Byte
                        Dim n As Integer = readlink(link, buf, buf.Length)
                        If n > 0 AndAlso Path.GetFileName(Encoding.UTF8.GetString(buf, 0, n)) = Path.GetFileName(device) Then uuid = Path.GetFileName(link)
                    Catch ex As Exception
                    End Try
                Next
            End If
            If uuid Is Nothing AndAlso device IsNot Nothing AndAlso fsType IsNot Nothing AndAlso fsType.StartsWith("ext") Then
                Dim sb As Byte() = ReadBytes(device, 1024 + &H68, 16)
                If sb IsNot Nothing Then uuid = BitConverter.ToString(sb).Replace("-", "")
            End If
            If uuid Is Nothing Then uuid = MachineId()
            If uuid Is Nothing Then Return Nothing
            uuid = uuid.Replace("-", "").ToUpperInvariant()
            Return If(uuid.Length > 8, uuid.Substring(0, 8), uuid)
        End Function

        '=========================================================================================
        ' Win32_DiskDrive: the machine's disks (loop, ram and zram devices are no drives).
        '=========================================================================================
        Private Function DiskDrives() As List(Of Dictionary(Of String, Object))
            Dim list As New List(Of Dictionary(Of String, Object))
            If Not Directory.Exists("/sys/block") Then Return list
            Dim index As Integer = 0
            For Each dir As String In Directory.GetDirectories("/sys/block").OrderBy(Function(s) s)
                Dim name As String = Path.GetFileName(dir)
                If name.StartsWith("loop") OrElse name.StartsWith("ram") OrElse name.StartsWith("zram") OrElse Not Directory.Exists(Path.Combine(dir, "device")) Then Continue For
                Dim inst = NewInstance()
                ' The PHYSICALDRIVE number and Index count only the block devices kept, taken in
                ' name order. For example, nvme0n1 sorts before sda and becomes 0. So these
                ' numbers need not match the disk numbers Windows would assign to the same
                ' hardware.
                inst("DeviceID") = "\\.\PHYSICALDRIVE" & index
                inst("Index") = CUInt(index)
                inst("Model") = ReadText(Path.Combine(dir, "device/model"))
                Dim serial As String = ReadText(Path.Combine(dir, "serial"))
                If serial Is Nothing Then serial = ReadText(Path.Combine(dir, "device/serial"))
                inst("SerialNumber") = serial
                Dim sectors As String = ReadText(Path.Combine(dir, "size"))
                ' Size here is the exact byte count: the sectors in /sys/block/<name>/size times
                ' 512, since the kernel counts that file in 512-byte units whatever the disk's
                ' real sector size. For example, 1000215216 sectors give 512110190592 bytes. WMI
                ' instead computes Size from cylinders, tracks, sectors per track and bytes per
                ' sector, which usually comes out somewhat below the disk's real capacity.
                inst("Size") = If(sectors Is Nothing, Nothing, CObj(CULng(sectors) * 512UL))
                Dim mbr As Byte() = ReadBytes("/dev/" & name, 440, 4)
                inst("Signature") = If(mbr Is Nothing, Nothing, CObj(BitConverter.ToUInt32(mbr, 0)))
                list.Add(inst)
                index += 1
            Next
            Return list
        End Function

        '=========================================================================================
        ' Win32_NetworkAdapterConfiguration: one instance an interface, described by its driver.
        '=========================================================================================
        Private Function NetworkAdapters() As List(Of Dictionary(Of String, Object))
            Dim list As New List(Of Dictionary(Of String, Object))
            If Not Directory.Exists("/sys/class/net") Then Return list
            For Each dir As String In Directory.GetDirectories("/sys/class/net").OrderBy(Function(s) s)
                Dim name As String = Path.GetFileName(dir)
                If name = "lo" Then Continue For
                Dim ifIndex As String = ReadText(Path.Combine(dir, "ifindex"))
                Dim idx As UInteger = If(ifIndex Is Nothing, 0UI, CUInt(ifIndex))
                Dim driver As String = Nothing
                Dim uevent As String = ReadText(Path.Combine(dir, "device/uevent"))
                If uevent IsNot Nothing Then
                    For Each line As String In uevent.Split(ChrW(10))
                        If line.StartsWith("DRIVER=") Then driver = line.Substring(7)
                    Next
                End If
                Dim description As String = If(driver Is Nothing, name, driver & " (" & name & ")")
                Dim inst = NewInstance()
                inst("Index") = idx
                inst("Description") = description
                inst("Caption") = "[" & idx.ToString("00000000") & "] " & description
                Dim mac As String = ReadText(Path.Combine(dir, "address"))
                inst("MACAddress") = If(mac Is Nothing, Nothing, mac.ToUpperInvariant())
                ' IPEnabled is True here only when the interface's operstate reads "up". WMI sets
                ' it when TCP/IP is bound and enabled on the adapter. So a configured adapter with
                ' no link reads False here, and so does an interface whose operstate is "unknown".
                inst("IPEnabled") = (ReadText(Path.Combine(dir, "operstate")) = "up")
                list.Add(inst)
            Next
            Return list
        End Function

    End Module

End Namespace
