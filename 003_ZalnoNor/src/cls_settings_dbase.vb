''' <summary>
''' Holds the database login fields, the business year and display settings, and builds a SQL Server
''' connection string from the host, database, user and password. The connection string is stored,
''' not computed on read, so changing a login field requires calling Recalculate_CONNECTION_STRING.
''' </summary>
<Serializable()> _
Public Class cls_settings_dbase

    Public DBase_HOST As String = ""
    Public DBase_USER As String = ""
    Public DBase_PASSWORD As String = ""
    Public DBase_DBASE_NAME As String = ""

    Public CurrentBussinessYear As Integer = -1

    Public v_CONNECTION_STRING As String = ""

    'SIFARNICI
    Public Sort As Integer = -1
    Public CONNECTION_NAME As String = ""
    Public CONNECTION_DESCRIPTION As String = ""

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal in_HostName As String, ByVal in_DBaseName As String, ByVal in_UserName As String, ByVal in_Password As String, ByVal BussinesYear As Integer)
        DBase_HOST = in_HostName
        DBase_DBASE_NAME = in_DBaseName
        DBase_USER = in_UserName
        DBase_PASSWORD = in_Password
        CurrentBussinessYear = BussinesYear

        CONNECTION_NAME = ""
        CONNECTION_DESCRIPTION = ""

        ' For host srv, database db, user u and password p the result is
        ' "server=srv;database=db;uid=u;pwd=p;".
        v_CONNECTION_STRING = ""
        v_CONNECTION_STRING += "server=" + DBase_HOST
        v_CONNECTION_STRING += ";database=" + DBase_DBASE_NAME
        v_CONNECTION_STRING += ";uid=" + DBase_USER
        v_CONNECTION_STRING += ";pwd=" + DBase_PASSWORD
        v_CONNECTION_STRING += ";"

        Sort = -1
        CONNECTION_NAME = ""
        CONNECTION_DESCRIPTION = ""

    End Sub

    ''' <summary>
    ''' Needed after the parameterless constructor or any field edit, since v_CONNECTION_STRING
    ''' otherwise stays as last built.
    ''' </summary>
    Public Sub Recalculate_CONNECTION_STRING()
        v_CONNECTION_STRING = ""
        v_CONNECTION_STRING += "server=" + DBase_HOST
        v_CONNECTION_STRING += ";database=" + DBase_DBASE_NAME
        v_CONNECTION_STRING += ";uid=" + DBase_USER
        v_CONNECTION_STRING += ";pwd=" + DBase_PASSWORD
        v_CONNECTION_STRING += ";"

    End Sub

End Class
