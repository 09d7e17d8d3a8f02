' Wraps calls to SQL Server stored procedures. Each public method builds a fresh cls_DB_API from
' the stored connection string and names the procedure. It calls InitializeCommand before touching
' Command or adding parameters, applies the shared timeout, runs the procedure and disposes the
' helper in Finally. Reads return a DataTable or a filled cls_OTVORENI_RACUN, and the write
' returns a status. Most methods catch any error and throw a plain Exception built from the
' original message and inner exception.
Option Explicit On
Imports System.Data
Imports System.Data.SqlClient

Public Class cls_DB

#Region "CONSTRUCTORS"
    ''' <summary>
    ''' Set once by the constructor; every method opens its own helper from it, so no connection is
    ''' kept between calls.
    ''' </summary>
    Private DB_CONNECTION_STRING As String
    ''' <summary>
    ''' Command timeout in seconds, applied to every procedure call in this class.
    ''' </summary>
    Private DB_timeout As Integer = 30

    Public Sub New(ByVal In_Connection_String As String)
        DB_CONNECTION_STRING = In_Connection_String
    End Sub
#End Region

#Region "PUBLIC FUNCTIONS"
    Public Function DBase_Get_SYS_TEST_DATABASE() As Boolean
        Dim DBC As cls_DB_API = Nothing
        Try
            Dim ret_TestOK As Boolean = False
            Dim ret As Integer = -1

            DBC = New cls_DB_API(DB_CONNECTION_STRING)

            DBC.Command = Nothing
            DBC.SQL = "System_TEST_DATABASE"

            ' InitializeCommand must come first, since Command is cleared just above and the
            ' timeout and parameters are set on the command it builds.
            DBC.InitializeCommand()
            DBC.Command.CommandTimeout = DB_timeout

            DBC.AddParameter_Output("@RetIznos", SqlDbType.Int, 12, DBNull.Value)

            DBC.ExecuteStoredProcedure()

            If DBC.Command.Parameters("@RetIznos").Value IsNot DBNull.Value Then
                ret = CDbl(DBC.Command.Parameters("@RetIznos").Value)
                ret_TestOK = True
            Else
                ret_TestOK = False
            End If

            Return ret_TestOK
        Catch ex As Exception
            ' Callers receive a plain Exception carrying the original message and inner exception,
            ' not the original exception object.
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            If DBC IsNot Nothing Then DBC.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns the first table of the result, limited to the issuing-place ID from the loaded
    ''' settings, so the settings must be loaded before this is called.
    ''' </summary>
    Public Function DBase_Get_OTVORENI_RACUNI_ZAGLAVLJE_STAVKE() As DataTable
        Dim DBC As cls_DB_API = Nothing
        Try
            DBC = New cls_DB_API(DB_CONNECTION_STRING)
            Dim ds As New DataSet
            DBC.Command = Nothing
            DBC.SQL = "Management_Get_OTVORENI_RACUNI_ZAGLAVLJE_STAVKE"
            DBC.InitializeCommand()
            'PARAMETERS
            DBC.AddParameter("@ar_mjesto_izdavanja_fk", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_RAD_MJESTO_IZDAVANJA_ID))
            DBC.Command.CommandTimeout = DB_timeout

            DBC.FillDataSet(ds, "otvoreni_stolovi_list")
            Dim retTable As DataTable = ds.Tables(0)

            Return retTable
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            If DBC IsNot Nothing Then DBC.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Writes the ready time for one item and returns 1 whenever the procedure runs without
    ''' throwing, whatever number of rows it changed.
    ''' </summary>
    Public Function DBase_Update_OTVORENI_RACUN_STAVKA_VRIJEME_ISPORUKE(ByVal in_stavka_ID As Integer, ByVal in_Vrijeme_Isporuke As DateTime) As Integer
        Dim DBC As cls_DB_API = Nothing
        Try
            DBC = New cls_DB_API(DB_CONNECTION_STRING)
            DBC.Command = Nothing
            DBC.SQL = "Konobar_Update_OTVORENI_RACUN_STAVKA"
            DBC.InitializeCommand()
            DBC.Command.CommandTimeout = DB_timeout

            'PARAMETERS
            DBC.AddParameter("@wkss_id_pk", SqlDbType.Int, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(in_stavka_ID))
            DBC.AddParameter("@wkss_nar_vrijeme_spremnosti", SqlDbType.DateTime, 12, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_DATE(in_Vrijeme_Isporuke))

            DBC.ExecuteStoredProcedure()

            Return 1
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            If DBC IsNot Nothing Then DBC.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns Nothing when the first result set has no rows. Otherwise the header comes from row 0
    ''' of table 0 and the items from table 1, so the procedure must return both result sets. This
    ''' method has no Catch, so exceptions reach the caller unwrapped.
    ''' </summary>
    Public Function DBase_Get_OTVORENI_RACUN_BY_ID(ByVal in_OtvRacun_ID As Integer) As cls_OTVORENI_RACUN
        ' Created before the Try, so Finally can dispose it without a Nothing check.
        Dim DBC As New cls_DB_API(DB_CONNECTION_STRING)
        Try
            Dim ds As New DataSet
            DBC.Command = Nothing
            DBC.SQL = "Management_Get_OTVORENI_RACUN_BY_ID"
            DBC.InitializeCommand()
            DBC.Command.CommandTimeout = DB_timeout

            DBC.AddParameter("@wks_id_pk", SqlDbType.Int, 10, mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(in_OtvRacun_ID))
            DBC.FillDataSet(ds, "otvoreni_stolovi_list")
            Dim return_OtvRacun As cls_OTVORENI_RACUN = Nothing

            If ds.Tables(0).Rows.Count <> 0 Then
                return_OtvRacun = New cls_OTVORENI_RACUN
                return_OtvRacun.ID = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(0).Rows(0).Item("wks_id_pk")))
                return_OtvRacun.Vrijeme = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DATE(ds.Tables(0).Rows(0).Item("wks_vrijeme"))
                return_OtvRacun.Is_Used = CBool(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_BOOLEAN(ds.Tables(0).Rows(0).Item("wks_is_used")))
                return_OtvRacun.Konobar_ID = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(0).Rows(0).Item("wks_konobar_id_fk")))
                return_OtvRacun.Konobar_Name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0).Item("kn_name"))
                return_OtvRacun.Stol_ID = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(0).Rows(0).Item("wks_stol_id_fk")))
                ' The table number is read from the st_name column as an integer, while the name
                ' shown comes from st_description.
                return_OtvRacun.Stol_Number = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(ds.Tables(0).Rows(0).Item("st_name")))
                return_OtvRacun.Stol_Name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ds.Tables(0).Rows(0).Item("st_description"))
                return_OtvRacun.Total_Ukupno = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ds.Tables(0).Rows(0).Item("suma"))
                return_OtvRacun.Stavke_DTable = ds.Tables(1)
                ' The view is the table's DefaultView, so a sort or filter set through it also
                ' applies to anyone else using that table's default view.
                return_OtvRacun.Stavke_DView = return_OtvRacun.Stavke_DTable.DefaultView
            End If

            Return return_OtvRacun
        Finally
            DBC.Dispose()
        End Try
    End Function
#End Region
End Class
