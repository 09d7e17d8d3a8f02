' Wraps one SQL Server connection together with a single reusable command and data adapter. A
' caller sets SQL, calls InitializeCommand and adds parameters, then runs ExecuteStoredProcedure,
' ExecuteScalar or one of the fill methods, and finally disposes the object. The command persists
' until FillDataTable or Dispose clears it, so parameters added once stay on it for later
' executions. Most methods rethrow failures as a plain Exception carrying the original message and
' the original's inner exception.
Imports System
Imports System.Data
Imports System.Data.SqlClient

Imports System.Runtime.Serialization.Formatters.Binary

Imports System.Data.SqlTypes

Public Class cls_db_API
    Implements IDisposable

#Region "properties"
    ''' <summary>
    ''' Command text or a stored procedure name. InitializeCommand reads it, so it must be set
    ''' first, and changing it has no effect while Command exists.
    ''' </summary>
    Public SQL As String
    Public Connection As SqlConnection
    Public Command As SqlCommand
    Public DataAdapter As SqlDataAdapter
    Public DataReader As SqlDataReader
#End Region

#Region "construct destruct"
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                If Me.DataReader IsNot Nothing Then
                    Me.DataReader.Close()
                    Me.DataReader = Nothing
                End If
                If Me.DataAdapter IsNot Nothing Then
                    Me.DataAdapter.Dispose()
                    Me.DataAdapter = Nothing
                End If
                If Me.Command IsNot Nothing Then
                    Me.Command.Dispose()
                    Me.Command = Nothing
                End If
                If Me.Connection IsNot Nothing Then
                    Me.Connection.Close()
                    Me.Connection.Dispose()
                    Me.Connection = Nothing
                End If
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

    ''' <summary>
    ''' Only creates the connection; it stays closed until OpenConnection or an adapter fill opens
    ''' it.
    ''' </summary>
    Public Sub New(ByVal ConString As String)
        MyBase.New()
        Me.Connection = New SqlConnection(ConString)
    End Sub

#End Region

#Region "API Connection"
    ''' <summary>
    ''' Opens only from the Closed state, so a call on an open connection is harmless. Errors come
    ''' back as a general Exception wrapping the original's inner exception, so callers cannot catch
    ''' SqlException here.
    ''' </summary>
    Public Sub OpenConnection()
        Try
            If Me.Connection.State = ConnectionState.Closed Then
                Me.Connection.Open()
            End If
        Catch ex As SqlClient.SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        Catch ex As InvalidOperationException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Never throws; any failure while closing is discarded.
    ''' </summary>
    Public Sub CloseConnection()
        Try
            If Me.Connection.State = ConnectionState.Open Then
                Me.Connection.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Command"
    ''' <summary>
    ''' Builds Command once, and later calls leave it and its parameters untouched. Text beginning
    ''' with SELECT, INSERT, UPDATE or DELETE plus a space, in any letter case, runs as text.
    ''' Anything else is sent as a stored procedure name, including a query starting with WITH, EXEC
    ''' or a leading space. A Nothing SQL throws a NullReferenceException that this method does not
    ''' catch.
    ''' </summary>
    Public Sub InitializeCommand()
        If Me.Command Is Nothing Then
            Try
                Me.Command = New SqlCommand(SQL, Me.Connection)

                If Not SQL.ToUpper.StartsWith("SELECT ") And _
                    Not SQL.ToUpper.StartsWith("INSERT ") And _
                    Not SQL.ToUpper.StartsWith("UPDATE ") And _
                    Not SQL.ToUpper.StartsWith("DELETE ") Then
                    Me.Command.CommandType = Data.CommandType.StoredProcedure
                End If
            Catch ex As SqlException
                Throw New Exception(ex.Message, ex.InnerException)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Command must already exist. The parameter keeps the default Input direction.
    ''' </summary>
    Public Sub AddParameter(ByVal Name As String, ByVal Type As SqlDbType, ByVal Size As Integer, ByVal Value As Object)
        Try
            Me.Command.Parameters.Add(Name, Type, Size).Value = Value
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub
    Public Sub AddParameter_IMAGE(ByVal Name As String, ByVal Type As SqlDbType, ByVal Value As Object)
        Try
            Me.Command.Parameters.Add(Name, Type).Value = Value
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' The procedure may replace the value; read it from Command.Parameters(Name).Value after
    ''' execution. A Decimal parameter gets scale 2.
    ''' </summary>
    Public Sub AddParameter_Output(ByVal Name As String, ByVal Type As SqlDbType, ByVal Size As Integer, ByVal Value As Object)
        Try
            Me.Command.Parameters.Add(Name, Type, Size).Value = Value
            Me.Command.Parameters(Name).Direction = ParameterDirection.InputOutput
            If Type = SqlDbType.Decimal Then
                Me.Command.Parameters(Name).Scale = 2
            End If
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' Same as AddParameter_Output except that a Decimal parameter gets scale 3.
    ''' </summary>
    Public Sub AddParameter_Output_3DecPlaces(ByVal Name As String, ByVal Type As SqlDbType, ByVal Size As Integer, ByVal Value As Object)
        Try
            Me.Command.Parameters.Add(Name, Type, Size).Value = Value
            Me.Command.Parameters(Name).Direction = ParameterDirection.InputOutput
            If Type = SqlDbType.Decimal Then
                Me.Command.Parameters(Name).Scale = 3
            End If
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

#End Region

#Region "DataAdapter"
    ''' <summary>
    ''' Creates a fresh adapter on each call and points it at the current Command, so
    ''' InitializeCommand must run first.
    ''' </summary>
    Public Sub InitializeDataAdapter()
        Try
            Me.DataAdapter = New SqlDataAdapter
            Me.DataAdapter.SelectCommand = Me.Command
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region

#Region "fill"
    ''' <summary>
    ''' Does not open the connection itself; the adapter opens and closes a closed connection on its
    ''' own. Afterwards the adapter is discarded but Command is kept, so a second call reuses the
    ''' same text and parameters.
    ''' </summary>
    Public Sub FillDataSet(ByRef oDataSet As DataSet, ByVal TableName As String)
        Try
            Me.InitializeCommand()
            Me.InitializeDataAdapter()
            Me.DataAdapter.Fill(oDataSet, TableName)
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            Me.CloseConnection()
            If Not Me.DataAdapter Is Nothing Then
                Me.DataAdapter.Dispose()
                Me.DataAdapter = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' A SqlException is raised again as a general Exception, as in FillDataSet. Command is
    ''' discarded, so the next call builds a new one from SQL and
    ''' parameters must be added again.
    ''' </summary>
    Public Sub FillDataTable(ByRef oDataTable As DataTable)
        Try
            Me.InitializeCommand()
            Me.InitializeDataAdapter()
            Me.DataAdapter.Fill(oDataTable)
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            Me.CloseConnection()
            Me.Command.Dispose()
            Me.Command = Nothing
            Me.DataAdapter.Dispose()
            Me.DataAdapter = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Runs the existing Command and returns the count from ExecuteNonQuery. Command is kept so
    ''' output parameters can be read afterwards, and the connection is closed either way.
    ''' </summary>
    Public Function ExecuteStoredProcedure() As Integer
        Try
            Me.OpenConnection()
            Return Me.Command.ExecuteNonQuery()
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            Me.CloseConnection()
        End Try
    End Function

    ''' <summary>
    ''' The first column of the first row goes through CInt. No rows gives Nothing, which becomes 0,
    ''' and 12.5 becomes 12; a database null also gives 0. A value beyond the Int32 range throws.
    ''' </summary>
    Public Function ExecuteScalar() As Integer
        Try
            Me.OpenConnection()
            Dim oResult As Object = Me.Command.ExecuteScalar
            If oResult Is DBNull.Value Then
                Return 0
            End If
            Return CInt(oResult)
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            Me.CloseConnection()
        End Try
    End Function

#End Region

#Region "utilities"

    ''' <summary>
    ''' Produces a quoted year-month-day literal for SQL text, without zero padding or time, so
    ''' month 3 and day 5 come out as -3-5.
    ''' </summary>
    Function Date_to_SQLDate(ByVal myDate As DateTime) As String
        Dim strRet As String = ""
        Try
            Dim myDay As Integer = myDate.Day
            Dim myMonth As Integer = myDate.Month
            Dim myYear As Integer = myDate.Year

            strRet = "'" & myYear.ToString & "-" & myMonth.ToString & "-" & myDay.ToString & "'"
        Catch ex As Exception

        End Try

        Return strRet
    End Function


#End Region

#Region "userscript"
#Region "Command"
    ''' <summary>
    ''' Like InitializeCommand but leaves CommandType at its default of Text, so a script starting
    ''' with any keyword runs as text.
    ''' </summary>
    Public Sub InitializeCommand_SQLscript()
        If Me.Command Is Nothing Then
            Try
                Me.Command = New SqlCommand(SQL, Me.Connection)
            Catch ex As SqlException
                Throw New Exception(ex.Message, ex.InnerException)
            End Try

        End If
    End Sub
#End Region
#End Region

End Class
