' Declares two module-level strings, one private and one public.
Imports System.Data.SqlClient
Imports System.Management
Partial Public Module mod_REPORT_A4
    Private ReportPath_ProjectName As String = "BluePOS."

    ''' <summary>
    ''' Starts empty and can be reassigned from any code.
    ''' </summary>
    Public var_Print_SYSTEM_NAME As String = ""

End Module
