''' <summary>
''' Loads site settings from the key/value file custom\cust.txt under app_directory into public
''' module fields. mod_custom_INIT_ALL is the entry point. It deletes two other config files and
''' then calls mod_custom_READ_AND_CHECK_CONFIG_FILE, which copies the template when cust.txt is
''' absent, appends default lines for any missing keys it checks, and fills the private
''' FullText_Array that both lookup helpers read. Each field is then read through
''' mod_custom_ConfigArray_GET_VALUE_BY_NAME inside its own Try, so one bad value falls back to a
''' default without stopping the others. The read step must run before any lookup.
''' </summary>
Public Module mod_CUSTOM
    Public mod_custom_CALVATEC_IS_USED As Boolean
    Public mod_custom_CALVATEC_PROFITNI_CENTAR As String
    Public mod_custom_CALVATEC_NAPLATNI_UREDAJ As String
    Public mod_custom_CALVATEC_DEFAULT_FOLDER As String
    Public mod_custom_CALVATEC_BACKUP_BAT As String

    ''' <summary>
    ''' These initial values stay in effect for licence types whose Case is empty and when the outer
    ''' Catch fires before a field is assigned.
    ''' </summary>
    Public mod_custom_SIFRA_OBJEKTA As String = "Belnerio12"
    Public mod_custom_BELNERIO_IS_USED As Boolean = True

    ''' <summary>
    ''' Zero is the value kept for KNJIGOVODSTVO and the value set after a failed CInt.
    ''' </summary>
    Public mod_custom_BELNERIO_GRUPA_ARTIKALA_CIGARETE_ID As Integer = 0
    Public mod_custom_BELNERIO_GRUPA_SIROVINA_CIGARETE_ID As Integer = 0

    Public mod_custom_BELNERIO_ENSICO_IS_USED As Boolean = False
    Public mod_custom_BELNERIO_ENSICO_WORKSTATION_NAME As String = "POS"
    Public mod_custom_BELNERIO_ENSICO_URI As String = "http://203.0.113.10:5556/Server/PointOfSale.asmx?WSDL"

    ''' <summary>
    ''' Both paths are relative to app_directory; cust_orig.bps is the template copied to cust.txt
    ''' when cust.txt does not exist.
    ''' </summary>
    Public PubCnfg_FILE_NAME_Config_Custom_Orig_TXT As String = "custom\cust_orig.bps" ''Ne diraj
    Public PubCnfg_FILE_NAME_Config_Custom_TXT As String = "custom\cust.txt"
    Public Sub mod_custom_INIT_ALL()
        Try
            ' Any cust_config_orig.org and cust_config.xml in custom are deleted on every call,
            ' before cust.txt is read.
            If System.IO.File.Exists(app_directory & "\custom\cust_config_orig.org") = True Then
                My.Computer.FileSystem.DeleteFile(app_directory & "\custom\cust_config_orig.org")
            End If
            If System.IO.File.Exists(app_directory & "\custom\cust_config.xml") = True Then
                My.Computer.FileSystem.DeleteFile(app_directory & "\custom\cust_config.xml")
            End If

            ' This must come first because it fills FullText_Array; without it the array is
            ' Nothing and every lookup throws.
            mod_custom_READ_AND_CHECK_CONFIG_FILE()


            Try
                ' For KNJIGOVODSTVO the site code keeps its current value, initially "Belnerio12".
                Select Case varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM
                    Case Enum_KORISNIK_INDEX.BLAGAJNA
                        mod_custom_SIFRA_OBJEKTA = mod_custom_ConfigArray_GET_VALUE_BY_NAME(FullText_Array, "v_Main_SifraObjekta")
                    Case Enum_KORISNIK_INDEX.UDALJENI_PRISTUP
                        mod_custom_SIFRA_OBJEKTA = mod_custom_ConfigArray_GET_VALUE_BY_NAME(FullText_Array, "v_Main_SifraObjekta")
                    Case Enum_KORISNIK_INDEX.KNJIGOVODSTVO

                End Select

            Catch ex As Exception
                ' The field is a String, so this stores the text "0".
                mod_custom_SIFRA_OBJEKTA = 0
            End Try

            Try
                ' A missing key yields "" and CBool("") throws, leaving the flag False; text such
                ' as "True" or "false" converts.
                mod_custom_BELNERIO_IS_USED = CBool(mod_custom_ConfigArray_GET_VALUE_BY_NAME(FullText_Array, "v_Belnerio_IsUsed"))
            Catch ex As Exception
                mod_custom_BELNERIO_IS_USED = False
            End Try
            Try
                Select Case varConfig_LICENCE_MAIN.var_PROGRAM_KORISNIK_TYPE_ENUM
                    Case Enum_KORISNIK_INDEX.BLAGAJNA
                        ' CInt throws on "" or non-numeric text, and the Catch then zeroes both
                        ' IDs, even when the first one parsed.
                        mod_custom_BELNERIO_GRUPA_ARTIKALA_CIGARETE_ID = CInt(mod_custom_ConfigArray_GET_VALUE_BY_NAME(FullText_Array, "v_Belnerio_Grupa_Artikala_Cigarete_ID"))
                        mod_custom_BELNERIO_GRUPA_SIROVINA_CIGARETE_ID = CInt(mod_custom_ConfigArray_GET_VALUE_BY_NAME(FullText_Array, "v_Belnerio_Grupa_Sirovina_Cigarete_ID"))
                    Case Enum_KORISNIK_INDEX.UDALJENI_PRISTUP
                        mod_custom_BELNERIO_GRUPA_ARTIKALA_CIGARETE_ID = CInt(mod_custom_ConfigArray_GET_VALUE_BY_NAME(FullText_Array, "v_Belnerio_Grupa_Artikala_Cigarete_ID"))
                        mod_custom_BELNERIO_GRUPA_SIROVINA_CIGARETE_ID = CInt(mod_custom_ConfigArray_GET_VALUE_BY_NAME(FullText_Array, "v_Belnerio_Grupa_Sirovina_Cigarete_ID"))
                    Case Enum_KORISNIK_INDEX.KNJIGOVODSTVO

                End Select

            Catch ex As Exception
                mod_custom_BELNERIO_GRUPA_ARTIKALA_CIGARETE_ID = 0
                mod_custom_BELNERIO_GRUPA_SIROVINA_CIGARETE_ID = 0
            End Try
            Try
                mod_custom_BELNERIO_ENSICO_IS_USED = CBool(mod_custom_ConfigArray_GET_VALUE_BY_NAME(FullText_Array, "v_Belnerio_Ensico_IsUsed"))
            Catch ex As Exception
                mod_custom_BELNERIO_ENSICO_IS_USED = False
            End Try
            Try
                ' String lookups do not throw on a missing key: they return "" rather than the
                ' "POS" fallback, though the check routine normally appends this key.
                mod_custom_BELNERIO_ENSICO_WORKSTATION_NAME = mod_custom_ConfigArray_GET_VALUE_BY_NAME(FullText_Array, "v_Belnerio_Ensico_WorkStationName")
            Catch ex As Exception
                mod_custom_BELNERIO_ENSICO_WORKSTATION_NAME = "POS"
            End Try
            Try
                mod_custom_BELNERIO_ENSICO_URI = mod_custom_ConfigArray_GET_VALUE_BY_NAME(FullText_Array, "v_Belnerio_Ensico_Uri")
            Catch ex As Exception
                mod_custom_BELNERIO_ENSICO_URI = "http://203.0.113.10:5556/Server/PointOfSale.asmx?WSDL"
            End Try
            Try
                ' The check routine does not append the v_Calvatec keys, so in a file without them
                ' CBool("") throws before the strings are read, and the Catch clears the four
                ' fields.
                mod_custom_CALVATEC_IS_USED = CBool(mod_custom_ConfigArray_GET_VALUE_BY_NAME(FullText_Array, "v_Calvatec_IsUsed"))
                mod_custom_CALVATEC_PROFITNI_CENTAR = mod_custom_ConfigArray_GET_VALUE_BY_NAME(FullText_Array, "v_Calvatec_ProfitniCentar")
                mod_custom_CALVATEC_DEFAULT_FOLDER = mod_custom_ConfigArray_GET_VALUE_BY_NAME(FullText_Array, "v_Calvatec_Default_Folder")
                mod_custom_CALVATEC_BACKUP_BAT = mod_custom_ConfigArray_GET_VALUE_BY_NAME(FullText_Array, "v_Calvatec_Backup_Bat")
            Catch ex As Exception
                mod_custom_CALVATEC_IS_USED = False
                mod_custom_CALVATEC_PROFITNI_CENTAR = ""
                mod_custom_CALVATEC_DEFAULT_FOLDER = ""
                mod_custom_CALVATEC_BACKUP_BAT = ""
            End Try



        Catch ex As Exception
            ' A failed copy or read of cust.txt, for example a missing template, is caught here.
            ' Only the site code and the Belnerio flag are reset, and the other fields keep their
            ' initial values.
            Dim msgBoxMain As New frm_Pub_MESSAGEBOX("Greška u učitavanju Custom postavki!" + vbNewLine + ex.Message, Enum_MessageBox.MSG_ERROR)
            msgBoxMain.ShowDialog()
            mod_custom_SIFRA_OBJEKTA = ""
            mod_custom_BELNERIO_IS_USED = False
        End Try

    End Sub

    ''' <summary>
    ''' The raw text of cust.txt and its lines split on CR, shared by the read routine and both
    ''' lookup helpers.
    ''' </summary>
    Private FullText As String
    Private FullText_Array() As String

    ''' <summary>
    ''' The file ends up with cust.txt present and every checked key present, and FullText_Array
    ''' holds its current lines.
    ''' </summary>
    Private Sub mod_custom_READ_AND_CHECK_CONFIG_FILE()
        ''ucitavamo cnfg file cust_orig.bps i cust.txt
        ''pa ga provjerimo ima li sve sto treba
        ''te ako mu nesto nedostaje doda nam to tamo
        If System.IO.File.Exists(app_directory & "\" & PubCnfg_FILE_NAME_Config_Custom_TXT) = False Then
            ''Copy orig to txt
            My.Computer.FileSystem.CopyFile(app_directory & "\" & PubCnfg_FILE_NAME_Config_Custom_Orig_TXT, app_directory & "\" & PubCnfg_FILE_NAME_Config_Custom_TXT)
        End If

        ''Reading ...
        FullText = System.IO.File.ReadAllText(app_directory & "\" & PubCnfg_FILE_NAME_Config_Custom_TXT)
        ' Splitting on CR alone leaves a leading LF on each line after the first in a CRLF file;
        ' the helpers Trim each entry to drop it.
        FullText_Array = FullText.Trim.Split(Chr(13))
        ' This makes the appended defaults start on their own line; otherwise text ending in "a =
        ' 1" would be joined with the next header or key.
        If FullText.Length > 0 AndAlso Not FullText.EndsWith(vbLf) AndAlso Not FullText.EndsWith(vbCr) Then
            FullText += vbNewLine
        End If
        Dim chckDone As Boolean
        chckDone = False
        Dim isOK As Boolean
        ''PROVJERAVANJE POPUNJENOSTI CONFIG FAJLA
        'MAIN
        isOK = mod_custom_ConfigArray_CONTAIN_LINE(FullText_Array, "v_Main_SifraObjekta")
        ' Each missing key appends one default line, and a header is written only with the first
        ' key of its group. For example, a file holding v_Belnerio_IsUsed but lacking
        ' v_Belnerio_Ensico_Uri gets only the Uri line.
        If isOK = False Then
            FullText += "******************** MAIN" & vbNewLine
            FullText += "v_Main_SifraObjekta = Sifra1" & vbNewLine
            chckDone = True
        End If
        'BELNERIO
        isOK = mod_custom_ConfigArray_CONTAIN_LINE(FullText_Array, "v_Belnerio_IsUsed")
        If isOK = False Then
            FullText += "******************** BELNERIO INTERNATIONAL" & vbNewLine
            FullText += "v_Belnerio_IsUsed = False" & vbNewLine
            chckDone = True
        End If

        isOK = mod_custom_ConfigArray_CONTAIN_LINE(FullText_Array, "v_Belnerio_Grupa_Artikala_Cigarete_ID")
        If isOK = False Then
            FullText += "v_Belnerio_Grupa_Artikala_Cigarete_ID = 0" & vbNewLine
            chckDone = True
        End If

        isOK = mod_custom_ConfigArray_CONTAIN_LINE(FullText_Array, "v_Belnerio_Grupa_Sirovina_Cigarete_ID")
        If isOK = False Then
            FullText += "v_Belnerio_Grupa_Sirovina_Cigarete_ID = 0" & vbNewLine
            chckDone = True
        End If

        isOK = mod_custom_ConfigArray_CONTAIN_LINE(FullText_Array, "v_Belnerio_Ensico_IsUsed")
        If isOK = False Then
            FullText += "v_Belnerio_Ensico_IsUsed = false" & vbNewLine
            chckDone = True
        End If
        isOK = mod_custom_ConfigArray_CONTAIN_LINE(FullText_Array, "v_Belnerio_Ensico_WorkStationName")
        If isOK = False Then
            FullText += "v_Belnerio_Ensico_WorkStationName = POS" & vbNewLine
            chckDone = True
        End If

        isOK = mod_custom_ConfigArray_CONTAIN_LINE(FullText_Array, "v_Belnerio_Ensico_Uri")
        If isOK = False Then
            FullText += "v_Belnerio_Ensico_Uri = http://203.0.113.10:5556/Server/PointOfSale.asmx?WSDL" & vbNewLine
            chckDone = True
        End If


        ' The file is rewritten only when something was appended; FileMode.Create truncates it,
        ' and WriteLine adds one more line break at the end.
        If chckDone = True Then
            Dim fs = New System.IO.FileStream(app_directory & "\" & PubCnfg_FILE_NAME_Config_Custom_TXT, System.IO.FileMode.Create, System.IO.FileAccess.Write, System.IO.FileShare.ReadWrite)
            Dim sw = New System.IO.StreamWriter(fs)
            sw.WriteLine(FullText)
            sw.Flush()
            sw.Close()
            fs.Close()

            ' Re-reading refreshes FullText_Array so that lookups see the appended defaults, which
            ' the array built earlier lacks.
            FullText = System.IO.File.ReadAllText(app_directory & "\" & PubCnfg_FILE_NAME_Config_Custom_TXT)
            FullText_Array = FullText.Trim.Split(Chr(13))
        End If


    End Sub
    ''' <summary>
    ''' Returns True at the first line whose trimmed text starts with the given text. Matching is by
    ''' case-sensitive prefix, so "v_Main_SifraObjektaX = 1" also counts for "v_Main_SifraObjekta".
    ''' </summary>
    Private Function mod_custom_ConfigArray_CONTAIN_LINE(ByRef in_array As String(), in_Line_StartText As String) As Boolean
        Dim ret_CONTAIN As Boolean
        ret_CONTAIN = False
        For i As Integer = 0 To in_array.Length - 1
            Dim pom_s As String = in_array(i).Trim
            If pom_s.StartsWith(in_Line_StartText) Then
                ret_CONTAIN = True
                Exit For
            End If
        Next
        Return ret_CONTAIN
    End Function

    ''' <summary>
    ''' Returns the trimmed value of the first line that starts with in_Name, or "" when no line
    ''' matches; for example, "v_Belnerio_Grupa_Artikala_Cigarete_ID = 7" yields "7".
    ''' </summary>
    Private Function mod_custom_ConfigArray_GET_VALUE_BY_NAME(ByRef in_array As String(), in_Name As String) As String
        Dim ret_String As String = ""
        For i As Integer = 0 To in_array.Length - 1
            Dim pom_s As String = in_array(i).Trim
            If pom_s.StartsWith(in_Name) Then
                Dim pom_s_path() As String
                ' All text after the first "=" is returned, so "v_X = a=b"
                ' yields "a=b". A matching line without "=" throws IndexOutOfRangeException, which
                ' lands in the caller's Catch.
                pom_s_path = pom_s.Split(New Char() {"="c}, 2)
                ret_String = pom_s_path(1).Trim
                Exit For
            End If
        Next
        Return ret_String
    End Function

End Module
