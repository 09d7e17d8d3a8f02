Imports Microsoft.Win32

Public Module mod_registry

    ''' <summary>
    ''' Opens in_key under HKEY_LOCAL_MACHINE for writing. It returns Nothing when the key is
    ''' missing and throws when the process lacks write access, which mod_registry_TEST_ACCESS
    ''' relies on. The caller owns the returned key and must Close it.
    ''' </summary>
    Public Function mod_registry_GET_KEY(in_key As String) As RegistryKey
        Dim rk As RegistryKey = Registry.LocalMachine.OpenSubKey(in_key, True)
        Return rk
    End Function

    Public Sub [mod_registry_TEST_ACCESS]()
        'provjera dali ima pristup registriju, ako nema exception=error
        Dim reg_key As RegistryKey = [mod_registry_GET_KEY](str_RegKey_MAIN)
        reg_key.Close()
    End Sub
    '===================================================================================================================
    '===================================================================================================================
    ' SUBKEY OPERATIONS
    '===================================================================================================================
    '===================================================================================================================
    Public Function [mod_registry_SubKeyMain_EXISTS](in_key As String) As Boolean
        Dim Parent_key As RegistryKey = [mod_registry_GET_KEY](str_RegKey_MAIN)
        ' The child key is opened read-only, and the parent is closed before the test, because
        ' only the child's existence matters.
        Dim self_key As RegistryKey = Parent_key.OpenSubKey(in_key)
        Parent_key.Close()
        If (self_key Is Nothing) Then
            Return False
        Else
            self_key.Close()
            Return True
        End If
    End Function
    Public Function [mod_registry_SubKeyMain_CREATE_OR_UPDATE](in_key As String) As Boolean
        Dim Result As Boolean
        Dim reg_key As RegistryKey = [mod_registry_GET_KEY](str_RegKey_MAIN)
        ' CreateSubKey opens the key when it already exists, so calling this again changes
        ' nothing.
        reg_key.CreateSubKey(in_key)
        reg_key.Close()
        Return Result
    End Function
    Public Function [mod_registry_SubKeyMain_DELETE_IF_EXISTS](in_key As String) As Boolean
        Dim Result As Boolean
        Dim reg_key As RegistryKey = [mod_registry_GET_KEY](str_RegKey_MAIN)
        ' throwOnMissingSubKey False turns a missing key into a no-op; a key that still has
        ' subkeys of its own makes DeleteSubKey throw.
        reg_key.DeleteSubKey(in_key, False)
        reg_key.Close()
        Return Result
    End Function

    Public Function [mod_registry_SubKey_CREATE_OR_UPDATE](main_key As String, sub_key_name As String, sub_key_value As String) As Boolean
        Dim Result As Boolean
        ' The value is written under HKLM\SOFTWARE\main_key; when that key does not exist, GET_KEY
        ' returns Nothing and SetValue throws.
        Dim reg_key As RegistryKey = [mod_registry_GET_KEY](str_RegKey_MAIN & "\" & main_key)
        reg_key.SetValue(sub_key_name, sub_key_value)
        reg_key.Close()
        Return Result
    End Function
    Public Function mod_registry_SubKey_Get_Value(main_key As String, sub_key_name As String) As String
        Dim reg_key As RegistryKey = [mod_registry_GET_KEY](str_RegKey_MAIN & "\" & main_key)
        ' GetValue returns Nothing when no value has that name.
        Dim Result As String = CStr(reg_key.GetValue(sub_key_name))
        reg_key.Close()
        Return Result
    End Function

End Module
