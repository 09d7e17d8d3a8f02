Imports System.Data.SqlClient
Imports System.Data
Imports System.Text.RegularExpressions

''' <summary>
''' Wraps one SqlConnection and reuses a single Command and DataAdapter across calls. The usual
''' sequence is to set SQL, call InitializeCommand, add parameters, then call a Fill or Execute
''' method. FillDataSet and FillDataTable dispose and clear Command when they finish, so the next
''' query starts from new SQL. ExecuteStoredProcedure and ExecuteScalar keep Command, so its output
''' parameters can still be read after the call.
''' </summary>
Public Class cls_DB_API
    Implements IDisposable
    
    ''' <summary>
    ''' Holds either query text or a stored procedure name. It is read only when a command is
    ''' created, so changing it while Command exists has no effect.
    ''' </summary>
    Public SQL        As String
    Public Connection As SqlConnection
    Public Command    As SqlCommand
    Public DataAdapter As SqlDataAdapter
    Public DataReader As SqlDataReader

    ''' <summary>
    ''' Set at the end of every Dispose call, including calls with disposing False, so a second
    ''' Dispose does nothing.
    ''' </summary>
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' Resources are released reader first, connection last, because an open reader
                ' keeps its connection busy.
                If DataReader IsNot Nothing Then
                    DataReader.Close()
                    DataReader = Nothing
                End If

                If DataAdapter IsNot Nothing Then
                    DataAdapter.Dispose()
                    DataAdapter = Nothing
                End If

                If Command IsNot Nothing Then
                    Command.Dispose()
                    Command = Nothing
                End If

                If Connection IsNot Nothing Then
                    Connection.Close()
                    Connection.Dispose()
                    Connection = Nothing
                End If
            End If
        End If
        Me.disposedValue = True
    End Sub  

    ' Notes: read details about Dispose on http://www.codeproject.com/KB/dotnet/DotNET20Dispose.aspx
    ' Make new class instance and create new connection 
    Public Sub New(ByVal ConString As String)
        ' The connection is only created here; OpenConnection or a Fill call opens it.
        Connection = New SqlConnection(ConString)
    End Sub

    ' Destruct this class and live in peace
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' No finalizer is declared in this class, so this call only matters for a subclass that
        ' adds one.
        GC.SuppressFinalize(Me)
    End Sub

    ' Open database connection
    Public Sub OpenConnection()
        Try
            ' Only the Closed state triggers Open. An already open connection is left as it is.
            ' Any wrapped exception reaches callers as a plain Exception with the original
            ' message, so a catch for SqlException will not see it.
            If Connection.State = ConnectionState.Closed Then
                Connection.Open()
            End If
        Catch Sqlex As SqlException
            Throw New Exception(Sqlex.Message, Sqlex.InnerException)
        Catch OPex As InvalidOperationException
            Throw New Exception(OPex.Message, OPex.InnerException)
        End Try
    End Sub

    ' Close database connection
    Public Sub CloseConnection()
        Try
            ' Closes only an open connection and swallows every error, so it can be called freely
            ' from Finally blocks.
            If Connection.State = ConnectionState.Open Then
                Connection.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ' Create sql command or initialize already created one
    Public Sub InitializeCommand()
        ' An existing command is kept with its parameters, which lets a caller add parameters
        ' before a Fill method calls this again.
        If Me.Command Is Nothing Then
            Try
                Me.Command = New SqlCommand(Me.SQL, Connection)
                ' Not the best but quickly figure SQL query for command type
                If Not Regex.IsMatch(Me.SQL, "^\s*(SELECT|INSERT|UPDATE|DELETE)\s", RegexOptions.IgnoreCase) Then
                    Me.Command.CommandType = CommandType.StoredProcedure
                End If
            Catch Sex As SqlException
                Throw New Exception(Sex.Message, Sex.InnerException)
            End Try
        End If
    End Sub

    ' Create function parameter
    Public Sub AddParameter(ByVal Name As String, ByVal Type As SqlDbType, ByVal Size As Integer, ByVal Value As Object)
        Try
            ' Command must already exist from InitializeCommand; Add returns the new SqlParameter,
            ' whose Value is set in the same statement.
            Me.Command.Parameters.Add(Name, Type, Size).Value = Value
        Catch Sex As SqlException
            Throw New Exception(Sex.Message, Sex.InnerException)
        End Try
    End Sub

    Public Sub AddParameter_IMAGE(ByVal Name As String, ByVal Type As SqlDbType, ByVal Value As Object)
        Try
            ' No size is given, so the provider derives the size from the value, which suits
            ' variable-length binary data.
            Me.Command.Parameters.Add(Name, Type).Value = Value
        Catch Sex As SqlException
            Throw New Exception(Sex.Message, Sex.InnerException)
        End Try
    End Sub

    ' Create output function parameter
    Public Sub AddParameter_Output(ByVal Name As String, ByVal Type As SqlDbType, ByVal Size As Integer, ByVal Value As Object)
        Try
            Me.Command.Parameters.Add(Name, Type, Size).Value = Value
            ' InputOutput sends Value in and lets the caller read Command.Parameters(Name).Value
            ' back after executing. Scale is set only for Decimal; precision is left to the
            ' provider.
            Me.Command.Parameters(Name).Direction = ParameterDirection.InputOutput
            ' Set numeric precision
            If Type = SqlDbType.Decimal Then
                Me.Command.Parameters(Name).Scale = 2
            End If
        Catch Sex As SqlException
            Throw New Exception(Sex.Message, Sex.InnerException)
        End Try
    End Sub

    ' Create iutput function parameter (3 decimal places)
    Public Sub AddParameter_Output_3DecPlaces(ByVal Name As String, ByVal Type As SqlDbType, ByVal Size As Integer, ByVal Value As Object)
        Try
            Me.Command.Parameters.Add(Name, Type, Size).Value = Value
            Me.Command.Parameters(Name).Direction = ParameterDirection.InputOutput
            ' Set numeric precision
            If Type = SqlDbType.Decimal Then
                Me.Command.Parameters(Name).Scale = 3
            End If
        Catch Sex As SqlException
            Throw New Exception(Sex.Message, Sex.InnerException)
        End Try
    End Sub

    ' Create new data adapter
    Public Sub InitializeDataAdapter()
        Try
            ' SelectCommand shares Command, so disposing Command later also leaves this adapter
            ' unusable.
            Me.DataAdapter = New SqlDataAdapter
            Me.DataAdapter.SelectCommand = Me.Command
        Catch Sex As SqlException
            Throw New Exception(Sex.Message, Sex.InnerException)
        End Try
    End Sub

    ' Fill data set with results
    Public Sub FillDataSet(ByRef oDataSet As DataSet, ByVal TableName As String)
        Try
            Me.InitializeCommand()
            Me.InitializeDataAdapter()
            ' Fill opens a closed connection itself and restores its prior state; CloseConnection
            ' in Finally also closes a connection opened earlier.
            Me.DataAdapter.Fill(oDataSet, TableName)
        Catch Sex As SqlException
            Throw New Exception(Sex.Message, Sex.InnerException)
        Finally
            'Command close
            Me.CloseConnection()
            ' Runs on both success and failure, so parameters added for this query are discarded
            ' and the next query needs a new command.
            Me.Command.Dispose()
            Me.Command = Nothing
            If Not Me.DataAdapter Is Nothing Then
                Me.DataAdapter.Dispose()
                Me.DataAdapter = Nothing
            End If
        End Try
    End Sub

    ' Fill data table with results
    Public Sub FillDataTable(ByRef oDataTable As DataTable)
        Try
            Me.InitializeCommand()
            Me.InitializeDataAdapter()
            ' Rows are added to the caller's existing table rather than replacing its contents.
            Me.DataAdapter.Fill(oDataTable)
        Catch Sex As SqlException
            Throw New Exception(Sex.Message, Sex.InnerException)
        Finally
            ' Command close
            Me.CloseConnection()
            Me.Command.Dispose()
            Me.Command = Nothing
            Me.DataAdapter.Dispose()
            Me.DataAdapter = Nothing
        End Try
    End Sub

    Public Function ExecuteStoredProcedure() As Integer
        Try
            OpenConnection()
            ' Returns the number of affected rows; a procedure that suppresses row counts returns
            ' -1. Finally still closes the connection after this value is computed.
            Return Command.ExecuteNonQuery
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            Me.CloseConnection()
        End Try
    End Function

    Public Function ExecuteScalar() As Integer
        Try
            OpenConnection()
            Dim value As Object = Command.ExecuteScalar
            ' With no rows ExecuteScalar returns Nothing, and CInt(Nothing) gives 0, so both an
            ' empty result and NULL yield 0. A decimal 2.5 becomes 2 under CInt rounding, and a
            ' non-numeric value throws.
            If IsDBNull(value) Then Return 0
            Return CInt(value)
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            Me.CloseConnection()
        End Try
    End Function

    Public Function Date_to_SQLDate(ByVal myDate As Date) As String
        Dim ret As String = ""
        Try
            ' Month and day are not zero-padded, so month 3 and day 5 give "-3-5". The quotes are
            ' included so the result can be concatenated directly into SQL text.
            ret = "'" & myDate.Year.ToString & "-" & myDate.Month.ToString & "-" & myDate.Day.ToString & "'"
        Catch ex As Exception
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Like InitializeCommand but leaves CommandType at its Text default, so any script, including
    ''' EXEC calls, runs as plain text.
    ''' </summary>
    Public Sub InitializeCommand_SQLscript()
        If Me.Command Is Nothing Then
            Try
                Me.Command = New SqlCommand(Me.SQL, Connection)
            Catch Sex As SqlException
                Throw New Exception(Sex.Message, Sex.InnerException)
            End Try
        End If
    End Sub

End Class
