' Wraps one SqlConnection with a single reusable SqlCommand, SqlDataAdapter and SqlDataReader held
' in public fields. Callers construct it with a connection string, set SQL, build the command with
' InitializeCommand or InitializeCommand_SQLscript, add parameters, then run FillDataSet,
' FillDataTable, ExecuteStoredProcedure or ExecuteScalar. The Command field is shared state across
' these calls: it is only built while Nothing, so new SQL text takes effect only after Command has
' been cleared. Provider errors are rethrown as a plain Exception carrying the original message
' and inner exception.
Imports System.Data.SqlClient

Public Class cls_db_API
    Implements IDisposable

    Public SQL As String
    Public Connection As SqlConnection
    Public Command As SqlCommand
    Public DataAdapter As SqlDataAdapter
    Public DataReader As SqlDataReader

#Region "Initialize & Dispose"

    ''' <summary>
    ''' Makes the cleanup run at most once, however many times Dispose is called.
    ''' </summary>
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then

                ' Objects are released from the inside out: reader, adapter, command, then the
                ' connection they all use.
                If Not DataReader Is Nothing Then
                    DataReader.Close()
                    DataReader = Nothing
                End If

                If Not DataAdapter Is Nothing Then
                    DataAdapter.Dispose()
                    DataAdapter = Nothing
                End If

                If Not Command Is Nothing Then
                    Command.Dispose()
                    Command = Nothing
                End If

                If Not Connection Is Nothing Then
                    Connection.Close()
                    Connection.Dispose()
                    Connection = Nothing
                End If

            End If

        End If
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' The connection is only created here; nothing opens it until OpenConnection or a data adapter
    ''' Fill.
    ''' </summary>
    Sub New(ByVal ConString As String)
        Connection = New SqlConnection(ConString)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub


#End Region

#Region "Connection"

    ''' <summary>
    ''' Only a Closed connection is opened, so calling this on an already open connection does
    ''' nothing. InvalidOperationException covers cases such as a missing connection string.
    ''' </summary>
    Public Sub OpenConnection()
        Try
            If Connection.State = ConnectionState.Closed Then
                Connection.Open()
            End If
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        Catch ex As InvalidOperationException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Any exception on close is swallowed, so this can run in Finally blocks without hiding the
    ''' original error.
    ''' </summary>
    Public Sub CloseConnection()
        Try
            If Connection.State = ConnectionState.Open Then
                Connection.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region


#Region "Initialize Command"

    ''' <summary>
    ''' Does nothing if Command already exists, so SQL must be set before the first call. A Nothing
    ''' SQL raises a NullReferenceException that is not caught here. Text that does not start with
    ''' SELECT, INSERT, UPDATE or DELETE plus a space, in any case, is treated as a stored procedure
    ''' name: "usp_items" becomes StoredProcedure, while "select * from x" stays Text.
    ''' </summary>
    Public Sub InitializeCommand()

        If Command Is Nothing Then
            Try
                Command = New SqlCommand(SQL, Connection)
                If Not SQL.ToUpper.StartsWith("SELECT ") And Not SQL.ToUpper.StartsWith("INSERT ") And Not SQL.ToUpper.StartsWith("UPDATE ") And Not SQL.ToUpper.StartsWith("DELETE ") Then
                    Command.CommandType = CommandType.StoredProcedure
                End If

            Catch ex As SqlException
                Throw New Exception(ex.Message, ex.InnerException)
            End Try
        End If
    End Sub

#End Region


#Region "Add Parameter"
    ''' <summary>
    ''' Command must already be built by InitializeCommand, otherwise Command.Parameters fails.
    ''' </summary>
    Public Sub AddParameter(ByVal Name As String, ByVal Type As System.Data.SqlDbType, ByVal Size As Integer, ByVal Value As Object)
        Try
            Command.Parameters.Add(Name, Type, Size).Value = Value
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the parameter without a size, leaving its length to be taken from the value.
    ''' </summary>
    Public Sub AddParameter_IMAGE(ByVal Name As String, ByVal Type As System.Data.SqlDbType, ByVal Value As Object)
        Try
            Command.Parameters.Add(Name, Type).Value = Value
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' InputOutput lets the caller read Command.Parameters(Name).Value after execution. For Decimal
    ''' the scale is fixed at 2 decimal places.
    ''' </summary>
    Public Sub AddParameter_Output(ByVal Name As String, ByVal Type As System.Data.SqlDbType, ByVal Size As Integer, ByVal Value As Object)
        Try
            Command.Parameters.Add(Name, Type, Size).Value = Value
            Command.Parameters(Name).Direction = ParameterDirection.InputOutput
            If Type = SqlDbType.Decimal Then
                Command.Parameters(Name).Scale = 2
            End If
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Same as AddParameter_Output, but Decimal parameters get scale 3.
    ''' </summary>
    Public Sub AddParameter_Output_3DecPlaces(ByVal Name As String, ByVal Type As System.Data.SqlDbType, ByVal Size As Integer, ByVal Value As Object)
        Try
            Command.Parameters.Add(Name, Type, Size).Value = Value
            Command.Parameters(Name).Direction = ParameterDirection.InputOutput
            If Type = SqlDbType.Decimal Then
                Command.Parameters(Name).Scale = 3
            End If
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub
#End Region


#Region "Initialize Data Adapter"

    ''' <summary>
    ''' Each call creates a new adapter whose SelectCommand is the current Command, including its
    ''' parameters.
    ''' </summary>
    Public Sub InitializeDataAdapter()
        Try
            DataAdapter = New SqlDataAdapter
            DataAdapter.SelectCommand = Command
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Sub


#End Region

#Region "Fill DataSet"

    ''' <summary>
    ''' The adapter's Fill opens a closed connection itself. Afterwards only the adapter is
    ''' released, so Command and its parameters stay for reuse and a later InitializeCommand will
    ''' not rebuild it from new SQL.
    ''' </summary>
    Public Sub FillDataSet(ByRef oDataSet As DataSet, ByVal TableName As String)
        Try
            InitializeCommand()
            InitializeDataAdapter()
            DataAdapter.Fill(oDataSet, TableName)
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            CloseConnection()
            If Not DataAdapter Is Nothing Then
                DataAdapter.Dispose()
                DataAdapter = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Unlike FillDataSet, this also disposes and clears Command, so the next InitializeCommand
    ''' builds a fresh command from the current SQL.
    ''' </summary>
    Public Sub FillDataTable(ByRef oDataTable As DataTable)
        Try
            InitializeCommand()
            InitializeDataAdapter()
            DataAdapter.Fill(oDataTable)
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            CloseConnection()
            Command.Dispose()
            Command = Nothing
            DataAdapter.Dispose()
            DataAdapter = Nothing
        End Try

    End Sub

#End Region


    ''' <summary>
    ''' Returns the affected row count from ExecuteNonQuery, for any command type. The connection is
    ''' closed afterwards, but Command is kept.
    ''' </summary>
    Public Function ExecuteStoredProcedure() As Integer
        Try
            OpenConnection()
            Return Command.ExecuteNonQuery
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            CloseConnection()
        End Try
    End Function


    ''' <summary>
    ''' Returns the first column of the first row converted with CInt: a returned 42L gives 42, and
    ''' no row (Nothing) gives 0.
    ''' </summary>
    Public Function ExecuteScalar() As Integer
        Try
            OpenConnection()
            Return CInt(Command.ExecuteScalar)
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            CloseConnection()
        End Try
    End Function


    ''' <summary>
    ''' Builds a quoted literal without zero padding, so month 3 and day 5 yield '…-3-5'.
    ''' </summary>
    Public Function Date_to_SQLDate(ByVal myDate As Date) As String
        Dim retVal As String = ""
        Try
            retVal = "'" & myDate.Year.ToString & "-" & myDate.Month.ToString & "-" & myDate.Day.ToString & "'"
        Catch ex As Exception
        End Try
        Return retVal
    End Function

#Region "Initialize Command for SQL SCRIPT"

    ''' <summary>
    ''' Always leaves CommandType as Text, for scripts that InitializeCommand would misread as
    ''' stored procedure names.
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

#End Region

End Class
