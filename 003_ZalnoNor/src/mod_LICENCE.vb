Imports System.Management
Imports System.Text


''' <summary>
''' Builds a machine fingerprint from WMI hardware queries and checks a stored licence against it.
''' mod_lic_INIT_HW_INFO reads the disk volume, BIOS and CPU identifiers into module fields,
''' hex-encodes their concatenation into HW_ID_Long and folds that into the numeric HW_ID_Short.
''' mod_lic_INIT_HW_LICENCE then mixes HW_ID_Short with the company and program settings of
''' varConfig_LICENCE_MAIN into HW_ID_Calculated and derives a two-part activation key.
''' mod_lic_Is_licence_OK compares both values with a licence object, so mod_lic_INIT_HW_INFO must
''' run first. The hardware and code helpers catch exceptions and return an empty or fallback
''' string.
''' </summary>
Module mod_LICENCE

    ''' <summary>
    ''' Raw hardware identifiers filled by mod_lic_INIT_HW_INFO; each is an empty string when its
    ''' query fails, and the MAC field is always set to an empty string there.
    ''' </summary>
    Public man_MAC_address As String
    Public man_DISC_DRIVE_serial As String
    Public man_CPU_id As String
    Public man_BIOS_id As String

    ''' <summary>
    ''' HW_ID_Long is the hex text of the concatenated identifiers; HW_ID_Short is a decimal
    ''' checksum of that text and later seeds the licence code.
    ''' </summary>
    Public HW_ID_Long As String
    Public HW_ID_Short As String

    ''' <summary>
    ''' Set by mod_lic_INIT_HW_LICENCE and compared with the stored licence values in
    ''' mod_lic_Is_licence_OK.
    ''' </summary>
    Public HW_ID_Calculated As String
    Public ActKey_Calculated As String


    ''' <summary>
    ''' HW_ID_Long needs all four parts and HW_ID_Short needs HW_ID_Long, so the order of these
    ''' steps matters; if every query fails, both IDs end up empty.
    ''' </summary>
    Public Sub mod_lic_INIT_HW_INFO()

        ' The MAC address is not queried, so the fingerprint rests only on the disk, BIOS and CPU
        ' values.
        man_MAC_address = ""

        man_DISC_DRIVE_serial = mod_lic_Get_DiscDriveSerial()
        man_BIOS_id = mod_lic_Get_BiosSerialNumber()
        man_CPU_id = mod_lic_GetCPUId()

        HW_ID_Long = mod_lic_Get_HW_ID_Long(man_MAC_address, man_DISC_DRIVE_serial, man_BIOS_id, man_CPU_id)

        HW_ID_Short = mod_lic_Get_HW_ID_Short(HW_ID_Long)

    End Sub

    ''' <summary>
    ''' Must run after mod_lic_INIT_HW_INFO because it reads HW_ID_Short; both results are taken
    ''' from varConfig_LICENCE_MAIN.
    ''' </summary>
    Public Sub mod_lic_INIT_HW_LICENCE()

        HW_ID_Calculated = mod_lic_Get_HW_ID_Calculated(HW_ID_Short, varConfig_LICENCE_MAIN)

        ' The key is built from the HW ID stored in the licence, not from the HW_ID_Calculated
        ' computed just above.
        ActKey_Calculated = mod_lic_Get_Licence_Activation_Key(varConfig_LICENCE_MAIN)

    End Sub

    ''' <summary>
    ''' Field-by-field copy of a licence; any field later added to cls_settings_licence is not
    ''' copied unless it is also added here.
    ''' </summary>
    Public Function mod_lic_Get_LICENCE_Clone(ByVal in_Licence As cls_settings_licence) As cls_settings_licence
        Dim out_obj As New cls_settings_licence

        out_obj.v_ID = in_Licence.v_ID

        out_obj.var_Distributer_ID = in_Licence.var_Distributer_ID
        out_obj.var_Distributer_OIB = in_Licence.var_Distributer_OIB
        out_obj.var_Distributer_Osoba = in_Licence.var_Distributer_Osoba
        out_obj.var_Distributer_Tvrtka = in_Licence.var_Distributer_Tvrtka
        out_obj.var_Distributer_Password = in_Licence.var_Distributer_Password
        out_obj.var_MAIN_HW_ID_CALCULATED = in_Licence.var_MAIN_HW_ID_CALCULATED
        out_obj.var_MAIN_ACTIVATION_CODE = in_Licence.var_MAIN_ACTIVATION_CODE
        out_obj.var_MAIN_REGISTRATION_DATE = in_Licence.var_MAIN_REGISTRATION_DATE

        out_obj.var_MAIN_PROGRAM_TEXT = in_Licence.var_MAIN_PROGRAM_TEXT

        out_obj.var_LIC_SOURCE = in_Licence.var_LIC_SOURCE

        out_obj.var_LIC_TYPE_ENUM = in_Licence.var_LIC_TYPE_ENUM
        out_obj.var_LIC_TYPE_TEXT = in_Licence.var_LIC_TYPE_TEXT

        out_obj.var_LIC_DATE_START = in_Licence.var_LIC_DATE_START
        out_obj.var_LIC_DATE_END = in_Licence.var_LIC_DATE_END

        out_obj.var_ADD_DEMO = in_Licence.var_ADD_DEMO

        out_obj.var_LIC_ID_PREVIOUS = in_Licence.var_LIC_ID_PREVIOUS
        out_obj.var_LIC_ID_NEXT = in_Licence.var_LIC_ID_NEXT


        out_obj.var_PROGRAM_TYPE_ENUM = in_Licence.var_PROGRAM_TYPE_ENUM
        out_obj.var_PROGRAM_TYPE_TEXT = in_Licence.var_PROGRAM_TYPE_TEXT

        out_obj.var_PROGRAM_KORISNIK_TYPE_ENUM = in_Licence.var_PROGRAM_KORISNIK_TYPE_ENUM
        out_obj.var_PROGRAM_KORISNIK_TYPE_TEXT = in_Licence.var_PROGRAM_KORISNIK_TYPE_TEXT

        out_obj.var_PROGRAM_STATUS_ENUM = in_Licence.var_PROGRAM_STATUS_ENUM
        out_obj.var_PROGRAM_STATUS_TEXT = in_Licence.var_PROGRAM_STATUS_TEXT

        out_obj.var_PROGRAM_VERZIJA_TEXT = in_Licence.var_PROGRAM_VERZIJA_TEXT

        out_obj.var_PROGRAM_INCLUDE_TEXT = in_Licence.var_PROGRAM_INCLUDE_TEXT

        out_obj.var_PROGRAM_USE_TABLES = in_Licence.var_PROGRAM_USE_TABLES
        out_obj.var_PROGRAM_USE_NARUDZBA = in_Licence.var_PROGRAM_USE_NARUDZBA
        out_obj.var_PROGRAM_USE_SKLADISTE = in_Licence.var_PROGRAM_USE_SKLADISTE
        out_obj.var_PROGRAM_USE_ANDROID_SERVER = in_Licence.var_PROGRAM_USE_ANDROID_SERVER


        out_obj.str_CONFIG_ObjectType = in_Licence.str_CONFIG_ObjectType
        out_obj.str_CONFIG_ObjectName = in_Licence.str_CONFIG_ObjectName
        out_obj.str_CONFIG_ObjectAddress_Name = in_Licence.str_CONFIG_ObjectAddress_Name
        out_obj.str_CONFIG_ObjectAddress_Broj = in_Licence.str_CONFIG_ObjectAddress_Broj
        out_obj.str_CONFIG_ObjectPlace_Name = in_Licence.str_CONFIG_ObjectPlace_Name
        out_obj.str_CONFIG_ObjectPlace_PostanskiBroj = in_Licence.str_CONFIG_ObjectPlace_PostanskiBroj
        out_obj.str_CONFIG_ObjectPlace_PostanskiBroj = in_Licence.str_CONFIG_ObjectPlace_PostanskiBroj
        out_obj.str_CONFIG_ObjectPlace_Name = in_Licence.str_CONFIG_ObjectPlace_Name
        out_obj.str_CONFIG_CompanyName = in_Licence.str_CONFIG_CompanyName
        out_obj.str_CONFIG_CompanyAddress_Name = in_Licence.str_CONFIG_CompanyAddress_Name
        out_obj.str_CONFIG_CompanyAddress_Broj = in_Licence.str_CONFIG_CompanyAddress_Broj
        out_obj.str_CONFIG_CompanyAddress_Name = in_Licence.str_CONFIG_CompanyAddress_Name
        out_obj.str_CONFIG_CompanyAddress_Broj = in_Licence.str_CONFIG_CompanyAddress_Broj
        out_obj.str_CONFIG_CompanyPlace_Name = in_Licence.str_CONFIG_CompanyPlace_Name
        out_obj.str_CONFIG_CompanyPlace_PostanskiBroj = in_Licence.str_CONFIG_CompanyPlace_PostanskiBroj
        out_obj.str_CONFIG_CompanyDirector = in_Licence.str_CONFIG_CompanyDirector
        out_obj.str_CONFIG_CompanyOIB = in_Licence.str_CONFIG_CompanyOIB
        out_obj.str_CONFIG_CompanyIBAN = in_Licence.str_CONFIG_CompanyIBAN
        out_obj.str_CONFIG_CompanyTel = in_Licence.str_CONFIG_CompanyTel
        out_obj.str_CONFIG_CompanyFax = in_Licence.str_CONFIG_CompanyFax
        out_obj.str_CONFIG_Kontakt_Name = in_Licence.str_CONFIG_Kontakt_Name
        out_obj.str_CONFIG_Kontakt_Mob = in_Licence.str_CONFIG_Kontakt_Mob
        out_obj.str_CONFIG_Kontakt_Email = in_Licence.str_CONFIG_Kontakt_Email
        out_obj.str_CONFIG_Napomena = in_Licence.str_CONFIG_Napomena


        Return out_obj
    End Function

    ''' <summary>
    ''' Concatenates the MAC, disk, BIOS and CPU strings and returns each ASCII byte as two
    ''' uppercase hex digits, so the result is twice the input length; e.g. "A1" gives bytes 65 and
    ''' 49, which become "4131".
    ''' </summary>
    Public Function mod_lic_Get_HW_ID_Long(ByVal v_MAC As String, ByVal v_DiscDrive As String, ByVal v_BIOS As String, ByVal v_CPU As String) As String

        Try

            '   first concatenate all strings
            Dim concat_str As String = v_MAC + v_DiscDrive + v_BIOS + v_CPU

            ' Empty input returns empty, which makes HW_ID_Short empty as well.
            If concat_str = "" Then
                Return concat_str
            End If

            '   then return ToHex of string
            Dim encoding As New ASCIIEncoding()
            ' ASCIIEncoding replaces any non-ASCII character with '?' (byte 3F), so different
            ' non-ASCII characters produce the same hex.
            Dim byteSourceText As Byte() = encoding.GetBytes(concat_str)


            Dim byteArray As Byte()
            Dim i As Integer


            byteArray = byteSourceText
            concat_str = ""

            For i = 0 To byteArray.Length - 1

                ' Hex drops leading zeros, so single-digit values are padded; byte 10 becomes
                ' "0A", which keeps every byte at exactly two characters.
                If Hex(byteArray(i)).Length = 1 Then
                    concat_str = concat_str + "0" + Hex(byteArray(i))
                Else
                    concat_str = concat_str + Hex(byteArray(i))
                End If

            Next i

            Return concat_str

        Catch ex As Exception
            Return ""
        End Try

    End Function


    ''' <summary>
    ''' Weights each character code by 24*(i+51)*(i+3) and sums the results in Int64. For "41" this
    ''' gives 52*24*51*3 = 190944 plus 49*24*52*4 = 244608, so the result is "435552".
    ''' </summary>
    Public Function mod_lic_Get_HW_ID_Short(ByVal Long_HWID As String) As String

        Try
            If Long_HWID = "" Then
                Return ""
            End If

            Dim var_ID_LEN As Integer = Long_HWID.Length

            Dim var_ID_sum As Int64 = 0

            For i As Integer = 0 To var_ID_LEN - 1
                ' Convert.ToInt32 on a Char gives its code point; the product is computed as Int32
                ' and only then added to the Int64 sum.
                var_ID_sum = var_ID_sum + Convert.ToInt32(Long_HWID(i)) * 24 * (i + 51) * (i + 3)
            Next

            Return var_ID_sum.ToString
        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Returns the MACAddress of the first adapter whose Caption contains "PCI", "NIC" or "Fast
    ''' Ethernet" after its first character, because IndexOf &gt; 0 ignores a match at position 0;
    ''' if no adapter matches, it returns an empty string.
    ''' </summary>
    Public Function mod_lic_GetMACAddress() As String
        Dim MacAddress As String = ""

        Try

            Dim searcher As ManagementObjectSearcher = New ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_NetworkAdapterConfiguration")
            For Each mo As ManagementObject In searcher.Get()
                If CStr(mo("Caption")).IndexOf("PCI") > 0 Or CStr(mo("Caption")).IndexOf("NIC") > 0 Or CStr(mo("Caption")).IndexOf("Fast Ethernet") > 0 Then
                    ' If the matched adapter has no MACAddress, this stores Nothing; the ToString
                    ' below then throws into the catch, which returns an empty string.
                    MacAddress = CStr(mo("MACAddress"))
                    Exit For
                End If
            Next

            Return MacAddress.ToString
        Catch ex As Exception
            Return ""
        End Try

    End Function


    Public Function mod_lic_GetCPUId() As String
        Dim CPUId As String = ""

        Try

            ' Only the ProcessorId of the first Win32_Processor instance is used; any further
            ' processors are ignored.
            Dim searcher As ManagementObjectSearcher = New ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_Processor")
            For Each mo As ManagementObject In searcher.Get()
                CPUId = CStr(mo("ProcessorId"))
                Exit For
            Next

            Return CPUId.ToString
        Catch ex As Exception
            Return ""
        End Try

    End Function


    ''' <summary>
    ''' Returns the SerialNumber of the first Win32_BIOS instance. It returns an empty string when
    ''' there is no instance, or when the value is Nothing, because ToString then throws into the
    ''' catch.
    ''' </summary>
    Public Function mod_lic_Get_BiosSerialNumber() As String
        Dim brdseries As String
        brdseries = ""

        Try
            Dim BrandName As ManagementObjectCollection
            Dim firstobject As New ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_BIOS")
            BrandName = firstobject.Get

            For Each temp As ManagementObject In BrandName
                brdseries = temp.Properties("SerialNumber").Value.ToString
                Return brdseries.ToString
            Next

            Return brdseries

        Catch ex As Exception
            Return ""

        End Try

    End Function


    ''' <summary>
    ''' Reads the Signature of the first Win32_DiskDrive and returns it as an unsigned number in
    ''' decimal text.
    ''' </summary>
    Public Function mod_lic_Get_DiscDriveSerial_OLD() As String
        Dim diskdrives As String
        diskdrives = ""

        Dim dd_L As UInt32

        Try
            Dim searcher As ManagementObjectSearcher = _
                New ManagementObjectSearcher("root\CIMV2", _
                "SELECT * FROM Win32_DiskDrive")

            For Each queryObj As ManagementObject In searcher.Get()
                dd_L = CUInt(queryObj("Signature"))
                diskdrives = dd_L.ToString
                Exit For
            Next

            Return diskdrives.ToString

        Catch ex As Exception
            Return ""

        End Try

    End Function

    ''' <summary>
    ''' Uses the volume serial number of drive C:, which is assigned when the volume is formatted,
    ''' so reformatting changes the fingerprint; a machine without a C: volume gets an empty string.
    ''' </summary>
    Public Function mod_lic_Get_DiscDriveSerial() As String

        Try

            Dim str_RET As String
            Dim D As ManagementObject = New ManagementObject("Win32_LogicalDisk.DeviceID='C:'")
            str_RET = D.GetPropertyValue("VolumeSerialNumber").ToString()

            Return str_RET

        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Turns the numeric short ID into a checksum over the licence's program type, object and
    ''' company fields, feature flags and demo flag. Each character at 0-based position k adds
    ''' (1+7k)*234 + code*519 + seed*5; for "AB" with seed 100 this gives 34469 + 36626 = 71095.
    ''' </summary>
    Public Function mod_lic_Get_HW_ID_Calculated(ByVal inShort_HWID As String, ByVal inObj As cls_settings_licence) As String

        Try

            Dim v_KOD As Int64 = 0
            Dim v_SEED As Int64

            Dim v_STRING As String

            Dim v_char As Char
            Dim v_value As Int32 = 0

            Dim var_M As Int64

            v_STRING = ""

            ' The fields are concatenated without separators, so text moved from one field into
            ' the next yields the same string and the same code.
            v_STRING = v_STRING + inObj.var_PROGRAM_TYPE_ENUM.ToString

            v_STRING = v_STRING + inObj.str_CONFIG_ObjectType.ToString
            v_STRING = v_STRING + inObj.str_CONFIG_ObjectName.ToString
            v_STRING = v_STRING + inObj.str_CONFIG_ObjectAddress_Name.ToString
            v_STRING = v_STRING + inObj.str_CONFIG_ObjectAddress_Broj.ToString

            v_STRING = v_STRING + inObj.str_CONFIG_ObjectPlace_PostanskiBroj.ToString
            v_STRING = v_STRING + inObj.str_CONFIG_ObjectPlace_Name.ToString

            v_STRING = v_STRING + inObj.str_CONFIG_CompanyName.ToString
            v_STRING = v_STRING + inObj.str_CONFIG_CompanyAddress_Name.ToString
            v_STRING = v_STRING + inObj.str_CONFIG_CompanyAddress_Broj.ToString
            v_STRING = v_STRING + inObj.str_CONFIG_CompanyPlace_PostanskiBroj.ToString
            v_STRING = v_STRING + inObj.str_CONFIG_CompanyPlace_Name.ToString
            v_STRING = v_STRING + inObj.str_CONFIG_CompanyDirector.ToString
            v_STRING = v_STRING + inObj.str_CONFIG_CompanyOIB.ToString
            v_STRING = v_STRING + inObj.str_CONFIG_CompanyIBAN.ToString
            v_STRING = v_STRING + inObj.str_CONFIG_CompanyTel.ToString
            v_STRING = v_STRING + inObj.str_CONFIG_CompanyFax.ToString

            v_STRING = v_STRING + inObj.var_PROGRAM_USE_TABLES.ToString()
            v_STRING = v_STRING + inObj.var_PROGRAM_USE_NARUDZBA.ToString()
            v_STRING = v_STRING + inObj.var_PROGRAM_USE_SKLADISTE.ToString()
            v_STRING = v_STRING + inObj.var_PROGRAM_USE_ANDROID_SERVER.ToString()

            v_STRING = v_STRING + inObj.var_ADD_DEMO.ToString()


            ' CLng throws on an empty or non-numeric short ID, and the catch then returns that
            ' short ID unchanged.
            v_SEED = CLng(inShort_HWID)
            var_M = 1

            Dim var_V As Int32 = 0

            '   check if string is nothing
            If v_STRING.Length = 0 Then Return inShort_HWID

            var_V = AscW(v_STRING.Chars(0))

            For Each v_char In v_STRING

                v_value = AscW(v_char)

                ' The position term does not depend on the character, so the total depends only on
                ' the string length, the sum of the character codes and the seed.
                v_KOD = v_KOD + (var_M * 234 + v_value * 519 + v_SEED * 5)

                var_M = var_M + 7
            Next

            Return CStr(v_KOD)

        Catch ex As Exception
            Return inShort_HWID
        End Try

    End Function

    ''' <summary>
    ''' Builds "VAR1-VAR2" from a single joined string of licence ID, stored HW ID, distributor OIB
    ''' and distributor ID; each half is a different position-weighted checksum of that same string.
    ''' </summary>
    Public Function mod_lic_Get_Licence_Activation_Key(ByVal inLicence As cls_settings_licence) As String
        'AKTIVACIJSKI KOD v3 => VAR1-VAR2 = FIXED FORMAT
        'VAR1 => LIC_ID + HW_ID + DISTR_OIB + DISTR_ID
        'VAR2 => LIC_ID + HW_ID + DISTR_OIB + DISTR_ID

        Try
            Dim var_out As String

            Dim str_LIC_ID As String
            Dim str_HW_ID As String
            Dim str_DISTR_OIB As String
            Dim str_DISTR_ID As String
            Dim str_All As String

            str_LIC_ID = inLicence.v_ID.ToString()
            str_HW_ID = inLicence.var_MAIN_HW_ID_CALCULATED
            str_DISTR_OIB = inLicence.var_Distributer_OIB.ToString()
            str_DISTR_ID = inLicence.var_Distributer_ID.ToString()

            ' The parts are joined without separators, so the boundaries between ID, HW ID and OIB
            ' do not affect the result.
            str_All = str_LIC_ID + str_HW_ID + str_DISTR_OIB + str_DISTR_ID

            '   call function for STRING_1
            Dim str_Var1 As String
            str_Var1 = mod_lic_Get_StringCodeValue_1(str_All)

            '   call function for STRING_2
            Dim str_Var2 As String
            str_Var2 = mod_lic_Get_StringCodeValue_2(str_All)

            '   calculate final string
            var_out = str_Var1 + "-" + str_Var2
            Return var_out


        Catch ex As Exception
            Return ""

        End Try

    End Function

    ''' <summary>
    ''' Each character at 1-based position p adds code*(127+p)*3 + 1321. For "12" this is
    ''' 49*128*3+1321 = 20137 plus 50*129*3+1321 = 20671, giving "40808". Empty input or any
    ''' exception returns "0".
    ''' </summary>
    Public Function mod_lic_Get_StringCodeValue_1(ByVal in_str As String) As String

        Try
            Dim var_out_str As String
            Dim var_out_I As Long

            var_out_I = 0

            Dim i_var As Integer
            Dim c_v As Char
            Dim v_v As Int32 = 0
            Dim i_v As Int32 = 0

            '   check if string is nothing
            If in_str.Length = 0 Then
                Return "0"
            End If

            i_v = AscW(in_str.Chars(0))
            i_var = 1

            For Each c_v In in_str
                v_v = AscW(c_v)

                var_out_I = var_out_I + (v_v * (127 + i_var)) * 3 + 1321
                i_var = i_var + 1
            Next

            var_out_str = var_out_I.ToString

            Return var_out_str
        Catch ex As Exception
            Return "0"
        End Try

    End Function

    ''' <summary>
    ''' Walks the string the same way as mod_lic_Get_StringCodeValue_1 but adds code*(5211+p) + 67
    ''' per character. "12" gives 255455 + 260717 = "516172", so the full key for that input would
    ''' be "40808-516172".
    ''' </summary>
    Public Function mod_lic_Get_StringCodeValue_2(ByVal in_str As String) As String

        Try

            Dim var_out_str As String
            Dim var_out_I As Long

            var_out_I = 0

            Dim i_var As Integer
            Dim c_v As Char
            Dim v_v As Int32 = 0
            Dim i_v As Int32 = 0

            '   check if string is nothing
            If in_str.Length = 0 Then
                Return "0"
            End If

            i_v = AscW(in_str.Chars(0))
            i_var = 1

            For Each c_v In in_str
                v_v = AscW(c_v)

                var_out_I = var_out_I + (v_v * (5211 + i_var)) + 67
                i_var = i_var + 1
            Next

            var_out_str = var_out_I.ToString

            Return var_out_str
        Catch ex As Exception
            Return "0"
        End Try
    End Function

    ''' <summary>
    ''' Recomputes both values from varConfig_LICENCE_MAIN rather than from inObj, so inObj is
    ''' checked against the configured licence on the current hardware. Both strings must match
    ''' exactly, and mod_lic_INIT_HW_INFO must already have set HW_ID_Short.
    ''' </summary>
    Public Function mod_lic_Is_licence_OK(ByVal inObj As cls_settings_licence) As Boolean

        '   first recalculate: HW ID and ACTIVATION KEY
        mod_lic_INIT_HW_LICENCE()

        If HW_ID_Calculated = inObj.var_MAIN_HW_ID_CALCULATED And ActKey_Calculated = inObj.var_MAIN_ACTIVATION_CODE Then
            Return True
        Else
            Return False
        End If

    End Function

End Module
