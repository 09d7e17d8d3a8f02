' =====================================================================================================
' mod_SERVICE_ADDRESS: outside services whose address the code fixes, each pointed elsewhere (e.g. at a
' stand-in on this machine) by one appSettings key of the program's .exe.config; shipped empty, so the
' code's own address stands. Read at each call, where the code builds the address.
'  - LANRERA_SERVER_ADDRESS  "host:port" of the Lanrera supplier server (warehouse > Lanrera import)
'  - QR_CJENIK_WEB_ADDRESS   base address (http://host:port) of the QR price list web service
'  - UPDATE_WEB_ADDRESS      base address (http://host:port) of the program update zip and its readme
' =====================================================================================================
Public Module mod_SERVICE_ADDRESS

    Public Const str_LANRERA_SETTING_SERVER_ADDRESS As String = "LANRERA_SERVER_ADDRESS"
    Public Const str_QR_CJENIK_SETTING_WEB_ADDRESS As String = "QR_CJENIK_WEB_ADDRESS"
    Public Const str_UPDATE_SETTING_WEB_ADDRESS As String = "UPDATE_WEB_ADDRESS"

    ''' <summary>The setting's value ("" when none is set).</summary>
    Public Function mod_service_Get_SETTING(ByVal in_key As String) As String
        Dim ret As String = System.Configuration.ConfigurationManager.AppSettings(in_key)
        If ret Is Nothing Then Return ""
        Return ret.Trim
    End Function

    ''' <summary>in_address with its scheme, host and port replaced by the setting's base address when it is set.</summary>
    Public Function mod_service_Get_WEB_ADDRESS(ByVal in_address As String, ByVal in_key As String) As String
        Dim base As String = mod_service_Get_SETTING(in_key)
        If base = "" Then Return in_address
        Return base.TrimEnd("/"c) & New Uri(in_address).PathAndQuery
    End Function

End Module
