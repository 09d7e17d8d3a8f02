''' <summary>
''' Holds database login settings and composes them once, in the constructor, into a connection
''' string. The class is marked serializable, so an instance can be stored and restored with all its
''' fields, the composed string included.
''' </summary>
<Serializable()> _
Public Class cls_settings_dbase


    'Connection String components
    Public DBase_HOST As String
    Public DBase_DATABASE_NAME As String
    Public DBase_USER As String
    Public DBase_PASSWORD As String

    'The Connection String itself
    Public CONNECTION_STRING As String

    Public Sub New(ByVal in_DBase_HOST As String, _
                   ByVal in_DBase_DATABASE_NAME As String, _
                   ByVal in_DBase_USER As String, _
                   ByVal in_DBase_PASSWORD As String)

        DBase_HOST = in_DBase_HOST
        DBase_DATABASE_NAME = in_DBase_DATABASE_NAME
        DBase_USER = in_DBase_USER
        DBase_PASSWORD = in_DBase_PASSWORD

        CONNECTION_STRING = ""

        ' For host h, database d, user u and password p the result is
        ' "server=h;database=d;uid=u;pwd=p;timeout=5;". Values are joined as given, with no
        ' quoting, and later changes to the fields do not update this string.
        CONNECTION_STRING = "server="
        CONNECTION_STRING += Me.DBase_HOST
        CONNECTION_STRING += ";database="
        CONNECTION_STRING += Me.DBase_DATABASE_NAME
        CONNECTION_STRING += ";uid="
        CONNECTION_STRING += Me.DBase_USER
        CONNECTION_STRING += ";pwd="
        CONNECTION_STRING += Me.DBase_PASSWORD
        CONNECTION_STRING += ";timeout="
        CONNECTION_STRING += "5" 'TIME-OUT PARAMTER
        CONNECTION_STRING += ";"


    End Sub

End Class
