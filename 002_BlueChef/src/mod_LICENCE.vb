Imports System.Text
Imports System.Security.Cryptography
Imports System.Management

''' <summary>
''' Builds a hardware ID from the disk volume serial, BIOS serial and CPU ID, then derives a
''' calculated ID and an activation key from it. All results are kept in module fields.
''' mod_lic_INIT_HW_INFO must run before mod_lic_INIT_HW_LICENCE or mod_lic_Is_licence_OK, because
''' those read HW_ID_Short. Every lookup and calculation returns an empty string or "0" on failure
''' instead of throwing.
''' </summary>
Module mod_LICENCE


    ''' <summary>
    ''' Shared state filled by mod_lic_INIT_HW_INFO and read by the later calculation steps.
    ''' </summary>
    Public man_MAC_address As String
    Public man_DISC_DRIVE_serial As String
    Public man_CPU_id As String
    Public man_BIOS_id As String


    Public HW_ID_Long As String
    Public HW_ID_Short As String
    Public HW_ID_Calculated As String
    Public ActKey_Calculated As String


    ' ------------------------------------------------------------------------- 
    ' inicijaizra za generiranje KEYa, jel HW info, nema veze sa DB
    ' ------------------------------------------------------------------------- 
    Public Sub mod_lic_INIT_HW_INFO()
        ' The MAC address is set to empty and mod_lic_GetMACAddress is not called, so the MAC
        ' never contributes to the ID.
        man_MAC_address = ""
        man_DISC_DRIVE_serial = mod_lic_Get_DiscDriveSerial()
        man_BIOS_id = mod_lic_Get_BiosSerialNumber()
        man_CPU_id = mod_lic_GetCPUId()
        ' Values are concatenated in the order MAC, disk, BIOS, CPU, so changing that order
        ' changes every derived ID.
        HW_ID_Long = mod_lic_Get_HW_ID_Long(man_MAC_address, man_DISC_DRIVE_serial, man_BIOS_id, man_CPU_id)
        HW_ID_Short = mod_lic_Get_HW_ID_Short(HW_ID_Long)
    End Sub


    Public Sub mod_lic_INIT_HW_LICENCE()
        HW_ID_Calculated = mod_lic_Get_HW_ID_Calculated(HW_ID_Short)
        ActKey_Calculated = mod_lic_Get_Licence_Activation_Key(HW_ID_Calculated)
    End Sub


    ' ------------------------------------------------------------------------- 
    ' Попуни кратку и дугу верзију ИД-а
    ' ------------------------------------------------------------------------- 
    Public Function mod_lic_Get_HW_ID_Long(ByVal v_MAC As String, ByVal v_DiscDrive As String, ByVal v_BIOS As String, ByVal v_CPU As String) As String
        Try
            Dim l_cnt_str As String
            l_cnt_str = v_MAC + v_DiscDrive + v_BIOS + v_CPU

            ' If every hardware lookup failed, the empty string passes through and the short ID is
            ' empty too.
            If l_cnt_str = "" Then
                mod_lic_Get_HW_ID_Long = l_cnt_str
                Exit Function
            End If

            Dim x As New ASCIIEncoding
            ' ASCIIEncoding turns any non-ASCII character into the byte for "?".
            Dim bytes() As Byte = x.GetBytes(l_cnt_str)


            Dim tmp_str As String
            tmp_str = ""
            For Each b As Byte In bytes
                ' Hex gives uppercase digits without padding, so a single digit is prefixed with
                ' "0". For example, "A1" gives bytes 41 and 31, producing "4131", which is twice
                ' the input length.
                If CStr(Hex(b)).Length = 1 Then
                    tmp_str = tmp_str + "0" + CStr(Hex(b))
                Else
                    tmp_str = tmp_str + CStr(Hex(b))
                End If
            Next

            mod_lic_Get_HW_ID_Long = tmp_str

        Catch ex As Exception
            mod_lic_Get_HW_ID_Long = ""
        End Try
    End Function



    ' ------------------------------------------------------------------------- 
    ' Izracunaj "kratki" HWID
    ' ------------------------------------------------------------------------- 
    Public Function mod_lic_Get_HW_ID_Short(ByVal Long_HWID As String) As String
        Try
            If Long_HWID = "" Then
                mod_lic_Get_HW_ID_Short = ""
                Exit Function
            End If

            Dim l_len As Integer
            l_len = Long_HWID.Length

            Dim i As Integer
            Dim CdeInt As Long = 0

            For i = 0 To l_len - 1
                ' Each character code is weighted by its position. For "41": '4' (52)*24*51*3 =
                ' 190944, and '1' (49)*24*52*4 = 244608, giving a total of "435552". An overflow
                ' in the Integer product is caught and yields an empty string.
                CdeInt = CdeInt + Convert.ToInt32(Long_HWID.Chars(i)) * 24 * (i + 51) * (i + 3)
            Next

            mod_lic_Get_HW_ID_Short = CdeInt.ToString

        Catch ex As Exception
            mod_lic_Get_HW_ID_Short = ""
        End Try
    End Function


    ' ------------------------------------------------------------------------- 
    ' Сазнај ХВ ИД. MAC адреса
    ' ------------------------------------------------------------------------- 
    Public Function mod_lic_GetMACAddress() As String
        Dim mac As String = ""

        Try

            Dim objManagementClass As New System.Management.ManagementObjectSearcher("root\CIMV2", _
                        "SELECT * FROM Win32_NetworkAdapterConfiguration")

            For Each objManagementObject As ManagementObject In objManagementClass.Get()
                ' Takes the first adapter whose Caption contains one of these terms after its
                ' first character; Or evaluates all three tests.
                If (CStr(objManagementObject("Caption")).IndexOf("PCI") > 0) Or (CStr(objManagementObject("Caption")).IndexOf("NIC") > 0) Or (CStr(objManagementObject("Caption")).IndexOf("Fast Ethernet") > 0) Then
                    mac = CStr(objManagementObject("MACAddress"))
                    Exit For
                End If
            Next

            mod_lic_GetMACAddress = mac.ToString

        Catch ex As Exception
            mod_lic_GetMACAddress = ""
        End Try

    End Function

    ' ------------------------------------------------------------------------- 
    ' Сазнај ХВ ИД. Процесор, вал, не ради као убога мас адреса.. Нис сигуран често пута..
    ' ------------------------------------------------------------------------- 
    Public Function mod_lic_GetCPUId() As String
        Dim cpu As String = ""

        Try

            Dim objManagementClass As New System.Management.ManagementObjectSearcher("root\CIMV2", _
                        "SELECT * FROM Win32_Processor")

            For Each objManagementObject As ManagementObject In objManagementClass.Get()
                ' Only the first processor returned is used.
                cpu = CStr(objManagementObject("ProcessorId"))
                Exit For
            Next

            mod_lic_GetCPUId = cpu.ToString

        Catch ex As Exception
            mod_lic_GetCPUId = ""
        End Try


    End Function


    ' ------------------------------------------------------------------------- 
    ' Сазнај ХВ ИД. Серијски број биоса нпр
    ' ------------------------------------------------------------------------- 
    Public Function mod_lic_Get_BiosSerialNumber() As String
        Dim _strDiskDriveSerialNumber As String = ""
        Dim searchProcedure As ManagementObjectSearcher
        Dim info As ManagementObjectCollection

        Try
            searchProcedure = New ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_BIOS")

            info = searchProcedure.Get()
            For Each item As ManagementObject In info
                ' Returns the first BIOS entry's serial; a missing serial makes ToString throw,
                ' and the catch then returns an empty string.
                _strDiskDriveSerialNumber = (item.Properties("SerialNumber").Value.ToString)

                mod_lic_Get_BiosSerialNumber = _strDiskDriveSerialNumber.ToString
                Exit Function
            Next

            mod_lic_Get_BiosSerialNumber = _strDiskDriveSerialNumber

        Catch ex As Exception
            mod_lic_Get_BiosSerialNumber = ""
        End Try

    End Function


    Public Function mod_lic_Get_DiscDriveSerial_OLD() As String
        Dim _strDiskDriveSerialNumber As String = ""

        Try
            Dim objManagementClass As New System.Management.ManagementObjectSearcher("root\CIMV2", _
                        "SELECT * FROM Win32_DiskDrive")

            For Each objManagementObject As ManagementObject In objManagementClass.Get()
                ' Reads the first physical disk's Signature and returns it as a decimal string.
                Dim nSignatureNumber As UInteger = objManagementObject("Signature")
                _strDiskDriveSerialNumber = nSignatureNumber.ToString

                Exit For
            Next

            mod_lic_Get_DiscDriveSerial_OLD = _strDiskDriveSerialNumber.ToString

        Catch ex As Exception
            mod_lic_Get_DiscDriveSerial_OLD = ""
        End Try

    End Function


    Public Function mod_lic_Get_DiscDriveSerial() As String
        Try
            ' Uses the volume serial of drive C:, which is assigned when the volume is formatted;
            ' without a C: volume the result is empty.
            Dim disk As ManagementObject = New ManagementObject("Win32_LogicalDisk.DeviceID='C:'")
            Dim volNo As String = disk.GetPropertyValue("VolumeSerialNumber").ToString

            mod_lic_Get_DiscDriveSerial = volNo
        Catch ex As Exception
            mod_lic_Get_DiscDriveSerial = ""
        End Try
    End Function

    ' ------------------------------------------------------------------------- 
    ' Izracunaj hw ID
    ' ------------------------------------------------------------------------- 
    Public Function mod_lic_Get_HW_ID_Calculated(ByVal inShort_HWID As String) As String
        Try
            Dim code As Long = 0
            Dim strCode As String = ""
            ' Converts the decimal string from mod_lic_Get_HW_ID_Short; empty or non-numeric input
            ' throws, and the catch returns the input unchanged.
            Dim codeValue As Long = inShort_HWID
            Dim incr As Long = 1
            Dim tmp_chr As Integer = 0
            Dim tmp_ord As Integer = 0

            If strCode.Length = 0 Then
                mod_lic_Get_HW_ID_Calculated = inShort_HWID
                Exit Function
            End If

            tmp_chr = AscW(strCode(0))

            For Each c As Char In strCode
                tmp_ord = AscW(c)
                code = code + ((incr * 234) + (tmp_ord * 519) + (codeValue * 5))
                incr = incr + 7
            Next

            mod_lic_Get_HW_ID_Calculated = code
        Catch ex As Exception
            mod_lic_Get_HW_ID_Calculated = inShort_HWID
        End Try
    End Function


    ' ------------------------------------------------------------------------- 
    ' Dohvati aktivacijski kod
    ' ------------------------------------------------------------------------- 
    Public Function mod_lic_Get_Licence_Activation_Key(ByVal in_HW_ID_Calculated As String) As String
        Try
            Dim tmp_STR As String
            ' The activation key is the string code of the calculated ID, so both values change
            ' together with the hardware.
            tmp_STR = mod_lic_Get_StringCodeValue(in_HW_ID_Calculated)

            mod_lic_Get_Licence_Activation_Key = tmp_STR
        Catch ex As Exception
            mod_lic_Get_Licence_Activation_Key = ""
        End Try
    End Function


    ' ------------------------------------------------------------------------- 
    ' пуни извучени номерични код вриједност на основу стринга
    ' ------------------------------------------------------------------------- 
    Public Function mod_lic_Get_StringCodeValue(ByVal in_str As String) As String
        Try
            Dim code As Long = 0
            Dim strCode As String
            Dim tmp_chr As Integer = 0
            Dim tmp_ord As Integer = 0

            If in_str.Length = 0 Then
                mod_lic_Get_StringCodeValue = "0"
                Exit Function
            End If

            tmp_chr = AscW(in_str(0))

            Dim incr As Integer = 1

            For Each c As Char In in_str
                tmp_ord = AscW(c)
                ' For "12": '1' gives 49*128*764+1321 = 4793129, and '2' gives 50*129*764+1321 =
                ' 4929121, for a total of "9722250". Empty input returns "0".
                code = code + (tmp_ord * (127 + incr) * 764) + 1321
                incr = incr + 1
            Next
            strCode = code.ToString

            mod_lic_Get_StringCodeValue = strCode
        Catch ex As Exception
            mod_lic_Get_StringCodeValue = "0"
        End Try
    End Function


    ' ------------------------------------------------------------------------- 
    ' такође провјери да ли је ХВ ИД на клијентској машини ОК
    ' ------------------------------------------------------------------------- 
    Public Function mod_lic_Is_licence_OK(ByVal inObj As cls_LICENCA) As Boolean
        ' Recomputes both values from HW_ID_Short on every call, so this machine's hardware is
        ' always compared, not values cached elsewhere.
        Call mod_lic_INIT_HW_LICENCE()

        ' Both the calculated ID and the activation code must equal the stored licence values; And
        ' evaluates both comparisons.
        If HW_ID_Calculated = inObj.var_LIC_HW_ID_CALCULATED And ActKey_Calculated = inObj.var_LIC_ACTIVATION_CODE Then
            Return True
        Else
            Return False
        End If
    End Function

End Module
