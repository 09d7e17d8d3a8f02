Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
''' <summary>
''' A serializable settings holder: the SQL service name and a flag for starting it by hand.
''' </summary>
<Serializable>
Public Class cls_settings_sql_service

    Public USE_MANUAL_START As Boolean
    Public SQL_Service_NAME As String

End Class

''' <summary>
''' Lists the local Windows services, looks up one controller by service name, and starts a service
''' through an elevated "net start" process.
''' </summary>
Public Class cls_rest_WINDOWS_SERVICES

    ''' <summary>
    ''' Uses the ServiceController list of the local machine; the DefaultView sort followed by
    ''' ToTable returns a new table already ordered by service_name.
    ''' </summary>
    Public Function Get_Services_DTable() As DataTable

        Dim TMP_RESULT_Dt As DataTable = mod_datatables_empty_Get_SERVICES_LIST()
        Dim TMP_Row As DataRow
        Dim sc As System.ServiceProcess.ServiceController()
        sc = System.ServiceProcess.ServiceController.GetServices()

        For Each SS As System.ServiceProcess.ServiceController In sc

            TMP_Row = TMP_RESULT_Dt.NewRow()
            TMP_Row("service_name") = SS.ServiceName
            TMP_Row("service_display_name") = SS.DisplayName
            TMP_Row("service_status") = SS.Status.ToString
            ' Stores the integer value of the ServiceControllerStatus enum beside its text form so
            ' callers can compare status numerically.
            TMP_Row("service_status_int") = SS.Status
            TMP_RESULT_Dt.Rows.Add(TMP_Row)

        Next

        Dim DWV As DataView = TMP_RESULT_Dt.DefaultView
        DWV.Sort = "service_name"
        Dim TMP_ViaDWV2_DT As DataTable = DWV.ToTable

        Return TMP_ViaDWV2_DT

    End Function

    ''' <summary>
    ''' Returns the first controller whose ServiceName equals the argument, or Nothing when none
    ''' matches.
    ''' </summary>
    Public Function Get_ServiceController_By_Name(ByVal Service_Name As String) As System.ServiceProcess.ServiceController

        Dim TMP_RESULT_ServiceController As System.ServiceProcess.ServiceController = Nothing
        Dim sc As System.ServiceProcess.ServiceController()
        sc = System.ServiceProcess.ServiceController.GetServices()

        For Each SS As System.ServiceProcess.ServiceController In sc
            If SS.ServiceName = Service_Name Then
                TMP_RESULT_ServiceController = SS
                Exit For
            End If
        Next

        Return TMP_RESULT_ServiceController

    End Function

    ''' <summary>
    ''' The "runas" verb asks Windows for elevation. Quotes are stripped from the name so it stays a
    ''' single quoted argument. The call does not wait for net.exe to finish, and any exception,
    ''' such as a declined elevation prompt, is swallowed.
    ''' </summary>
    Public Sub START_SQL_SERVICE(ByVal in_Service_Name As String)

        Try
            Dim info = New ProcessStartInfo()
            info.Verb = "runas"
            info.FileName = "net.exe"
            info.Arguments = "start """ & Replace(in_Service_Name, """", "") & """"
            Process.Start(info)
        Catch
        End Try

    End Sub

    Private Function mod_datatables_empty_Get_SERVICES_LIST() As DataTable
        Dim MySalesZap_DTable As New DataTable

        MySalesZap_DTable.Columns.Add("service_name", Type.GetType("System.String"))
        MySalesZap_DTable.Columns.Add("service_display_name", Type.GetType("System.String"))
        MySalesZap_DTable.Columns.Add("service_status", Type.GetType("System.String"))
        MySalesZap_DTable.Columns.Add("service_status_int", Type.GetType("System.Int32"))

        Return MySalesZap_DTable
    End Function

End Class
