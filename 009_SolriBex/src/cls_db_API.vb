' Wraps one SqlConnection together with the command, adapter and reader built on it, so callers
' run SQL text or stored procedures through a single object. A caller sets SQL, calls
' InitializeCommand or InitializeCommand_SQLscript, adds parameters, then runs FillDataSet,
' FillDataTable, ExecuteStoredProcedure or ExecuteScalar. Parameters cannot be added before the
' command exists. The command is built only while Command is Nothing, so a new SQL string takes
' effect only after Command is cleared, which FillDataTable and Dispose do but the other runners
' do not. Most database errors are rethrown as a plain Exception with the original message and the
' original's inner exception.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Exception


Public Class cls_db_API
    Implements IDisposable

    ''' <summary>
    ''' Read only when the command is first built; changing it later has no effect until Command is
    ''' set back to Nothing.
    ''' </summary>
    Public SQL As String ' SQL command
    Public Connection As SqlConnection
    Public Command As SqlCommand
    Public DataAdapter As SqlDataAdapter
    Public DataReader As SqlDataReader

    Private disposedValue As Boolean = False    ' To detect redundant calls

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' Releases the reader, adapter and command before the connection they depend on. Only the
    ''' first call does any work; the flag is set even when disposing is False, so later calls do
    ''' nothing.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                If Not Me.DataReader Is Nothing Then
                    Me.DataReader.Close()
                    Me.DataReader = Nothing
                End If
                If Not Me.DataAdapter Is Nothing Then
                    Me.DataAdapter.Dispose()
                    Me.DataAdapter = Nothing
                End If
                If Not Me.Command Is Nothing Then
                    Me.Command.Dispose()
                    Me.Command = Nothing
                End If
                If Not Me.Connection Is Nothing Then
                    Me.Connection.Close()
                    Me.Connection.Dispose()
                    Me.Connection = Nothing
                End If
            End If
        End If
        Me.disposedValue = True
    End Sub
    Public Sub New(ByVal ConString As String)
        Connection = New SqlConnection(ConString)
    End Sub
    Public Sub OpenConnection()
        Try


            ' Only a Closed connection is opened; Open, Connecting or Broken states are left as
            ' they are, so repeated calls on an open connection do nothing.
            If Connection.State = ConnectionState.Closed Then
                Connection.Open()
            End If

        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        Catch exop As InvalidOperationException
            Throw New Exception(exop.Message, exop.InnerException)
        End Try
    End Sub
    Public Sub CloseConnection()
        Connection.Close()
    End Sub
    Public Sub InitializeCommand()
        If Command Is Nothing Then
            Try
                Command = New SqlCommand(SQL, Connection)
                ' Text that does not begin with SELECT, INSERT, UPDATE or DELETE followed by a
                ' space, compared after ToUpper, is run as a stored procedure name. For example
                ' "select * from t" stays text, while "usp_x", SQL with a leading space, or SQL
                ' starting with WITH becomes StoredProcedure.
                If SQL.ToUpper.StartsWith("SELECT ") = False And SQL.ToUpper.StartsWith("INSERT ") = False And SQL.ToUpper.StartsWith("UPDATE ") = False And SQL.ToUpper.StartsWith("DELETE ") = False Then
                    Command.CommandType = CommandType.StoredProcedure
                End If
            Catch ex As SqlException
                Throw New Exception(ex.Message, ex.InnerException)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same as InitializeCommand but leaves CommandType as Text, for SQL that the keyword check
    ''' would otherwise send as a procedure name.
    ''' </summary>
    Public Sub InitializeCommand_SQLscript()
        If Command Is Nothing Then
            Try
                Command = New SqlCommand(SQL, Connection)
            Catch ex As SqlException
                Throw New Exception(ex.Message, ex.InnerException)
            End Try
        End If
    End Sub
    Public Sub AddParameter(ByVal Name As String, ByVal Type As System.Data.SqlDbType, ByVal Size As Integer, ByVal Value As Object)
        Try
            Command.Parameters.Add(Name, Type, Size).Value = Value
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub
    Public Sub AddParameter_IMAGE(ByVal Name As String, ByVal Type As System.Data.SqlDbType, ByVal Value As Object)
        Try

            Command.Parameters.Add(Name, Type).Value = Value
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub
    Public Sub AddParameter_Output(ByVal Name As String, ByVal Type As System.Data.SqlDbType, ByVal Size As Integer, ByVal Value As Object)
        Try
            Command.Parameters.Add(Name, Type, Size).Value = Value
            ' InputOutput sends Value and also lets the procedure write back into it; read
            ' Command.Parameters(Name).Value after execution.
            Command.Parameters(Name).Direction = ParameterDirection.InputOutput
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub
    Public Sub InitializeDataAdapter()
        Try
            DataAdapter = New SqlDataAdapter
            DataAdapter.SelectCommand = Command
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub
    ''' <summary>
    ''' The adapter's Fill opens and closes the connection itself when it finds it closed, so
    ''' OpenConnection is not needed here. The adapter is discarded afterwards but Command is kept,
    ''' so its SQL and parameters are reused by a later call.
    ''' </summary>
    Public Sub FillDataSet(ByRef oDataSet As DataSet, ByVal TableName As String)
        Try
            InitializeCommand()
            InitializeDataAdapter()

            DataAdapter.Fill(oDataSet, TableName)
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            If Not DataAdapter Is Nothing Then
                DataAdapter.Dispose()
                DataAdapter = Nothing
            End If
        End Try
    End Sub
    Public Sub FillDataTable(ByRef oDataTable As DataTable)
        Try
            InitializeCommand()
            InitializeDataAdapter()
            DataAdapter.Fill(oDataTable)
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            ' Clearing Command lets the next InitializeCommand build a fresh command from the
            ' current SQL.
            Command.Dispose()
            Command = Nothing
            DataAdapter.Dispose()
            DataAdapter = Nothing
        End Try
    End Sub

    Public Function ExecuteStoredProcedure() As Integer
        Try
            OpenConnection()
            ' Leaves the connection open; the caller closes it with CloseConnection or Dispose.
            ' Returns the row count the server reports.
            Return Command.ExecuteNonQuery()
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        Finally

        End Try
    End Function

    Public Function ExecuteScalar() As Integer
        Try
            OpenConnection()
            ' CInt turns a Nothing result, which means no rows, into 0; a database null also gives 0.
            Dim oResult As Object = Command.ExecuteScalar()
            If oResult Is DBNull.Value Then
                Return 0
            End If
            ' A non-integer result goes through CInt's rounding, so 2.5 gives 2 and 3.5 gives 4;
            ' non-numeric text throws and is rethrown by the Catch.
            Return CInt(oResult)
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Builds a quoted year-month-day literal with no zero padding, so month 3 and day 7 appear as
    ''' -3-7 rather than -03-07.
    ''' </summary>
    Function Date_to_SQLDate(ByVal myDate As DateTime) As String
        Dim tmpRetVal As String = ""
        Try


            tmpRetVal = "'" & myDate.Year.ToString & "-" & myDate.Month.ToString & "-" & myDate.Day.ToString & "'"

        Catch ex2 As Exception

        End Try

        Return tmpRetVal
    End Function
End Class
