' Wraps one SqlConnection together with the command and data adapter built on it. A caller sets
' SQL, calls InitializeCommand or InitializeCommand_SQLscript, adds parameters through the
' AddParameter methods, then runs FillDataSet, FillDataTable, ExecuteStoredProcedure or
' ExecuteScalar. The command is built only when none exists, so it and its parameters carry over
' between runs until FillDataTable or Dispose clears it. The execute methods open and close the
' connection themselves, while the fill methods leave opening to the adapter and close afterwards.
' SqlExceptions are rethrown as plain Exceptions with the same message.
Imports System
Imports System.Drawing
Imports System.Data
Imports System.Data.Sql
Imports System.Data.SqlDbType
Imports System.Data.SqlClient


Public Class cls_db_DATABASE_API
    Implements IDisposable
    ''' <summary>
    ''' Statement text or stored procedure name; it is read only at the moment the command is built.
    ''' </summary>
    Public SQL As String
    Public Connection As SqlConnection
    Public Command As SqlCommand
    Public DataAdapter As SqlDataAdapter
    ''' <summary>
    ''' No method here assigns this; Dispose closes it only if a caller has set it.
    ''' </summary>
    Public DataReader As SqlDataReader

#Region " IDisposable Support "
    Private disposedValue As Boolean = False

    ''' <summary>
    ''' Releases the reader first, since an open reader keeps the connection busy, then the adapter,
    ''' command and connection, clearing each so a second call finds nothing left to release.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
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
        ' Set even when disposing is False, so any later call does nothing.
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' Only creates the connection; it stays closed until OpenConnection or an adapter fill opens
    ''' it.
    ''' </summary>
    Sub New(ByVal ConString As String)
        Connection = New SqlConnection(ConString)
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region


    Public Sub OpenConnection()
        Try
            ' Opens only from Closed; a connection in any other state is left as it is.
            If Me.Connection.State = ConnectionState.Closed Then
                Me.Connection.Open()
            End If
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        Catch ex As InvalidOperationException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub CloseConnection()
        Try
            ' Errors are swallowed so that closing inside a Finally block never replaces the
            ' exception already being thrown.
            If Me.Connection.State = ConnectionState.Open Then Me.Connection.Close()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub InitializeCommand()
        ' An existing command is kept, so changing SQL afterwards has no effect until Command is
        ' cleared.
        If Me.Command Is Nothing Then
            Try
                Me.Command = New SqlCommand(Me.SQL, Me.Connection)
                ' Text is kept only when the upper-cased SQL starts with one of these four words
                ' plus a space; anything else, such as "exec x" or " select" with a leading space,
                ' is run as a stored procedure name.
                If Not Me.SQL.ToUpper.StartsWith("SELECT ") And Not Me.SQL.ToUpper.StartsWith("INSERT ") _
                    And Not Me.SQL.ToUpper.StartsWith("UPDATE ") And Not Me.SQL.ToUpper.StartsWith("DELETE ") Then
                    Me.Command.CommandType = CommandType.StoredProcedure
                End If
            Catch ex As SqlException
                Throw New Exception(ex.Message, ex.InnerException)
            End Try
        End If
    End Sub

    Public Sub AddParameter(ByVal Name As String, ByVal Type As SqlDbType, ByVal Size As Integer, ByVal Value As Object)
        Try
            ' Command must already exist, so InitializeCommand has to run first or this raises
            ' NullReferenceException.
            Me.Command.Parameters.Add(Name, Type, Size).Value = Value

        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' No size is given, so the provider takes it from the value.
    ''' </summary>
    Public Sub AddParameter_IMAGE(ByVal Name As String, ByVal Type As SqlDbType, ByVal Value As Object)
        Try
            Me.Command.Parameters.Add(Name, Type).Value = Value

        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub


    Public Sub AddParameter_Output(ByVal Name As String, ByVal Type As SqlDbType, ByVal Size As Integer, ByVal Value As Object)
        Try
            Me.Command.Parameters.Add(Name, Type, Size).Value = Value
            ' InputOutput sends Value in and lets the caller read the returned value from
            ' Command.Parameters(Name) after execution.
            Me.Command.Parameters.Item(Name).Direction = ParameterDirection.InputOutput
            If Type = SqlDbType.Decimal Then
                ' Decimal output keeps two fraction digits; other types skip this branch.
                Me.Command.Parameters.Item(Name).Scale = 2
            End If
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub AddParameter_Output_3DecPlaces(ByVal Name As String, ByVal Type As SqlDbType, ByVal Size As Integer, ByVal Value As Object)
        Try
            Me.Command.Parameters.Add(Name, Type, Size).Value = Value
            Me.Command.Parameters.Item(Name).Direction = ParameterDirection.InputOutput
            If Type = SqlDbType.Decimal Then
                ' Same as AddParameter_Output except that Decimal gets three fraction digits.
                Me.Command.Parameters.Item(Name).Scale = 3
            End If
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub


    Public Sub InitializeDataAdapter()
        Try
            Me.DataAdapter = New SqlDataAdapter
            ' The adapter only reads, through whatever command is current.
            Me.DataAdapter.SelectCommand = Me.Command
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    Public Sub FillDataSet(ByRef oDataSet As DataSet, ByVal TableName As String)
        Try
            InitializeCommand()
            InitializeDataAdapter()
            ' Fill opens a closed connection itself and closes it again afterwards.
            Me.DataAdapter.Fill(oDataSet, TableName)

        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            ' The command is kept here, unlike in FillDataTable, so a repeated fill reuses its SQL
            ' and parameters.
            CloseConnection()
            If Not Me.DataAdapter Is Nothing Then
                Me.DataAdapter.Dispose()
                Me.DataAdapter = Nothing
            End If
        End Try
    End Sub

    Public Sub FillDataTable(ByRef oDataTable As DataTable)
        Try
            InitializeCommand()
            InitializeDataAdapter()
            Me.DataAdapter.Fill(oDataTable)
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            CloseConnection()
            ' Clearing the command means the next call needs SQL set and parameters added again.
            Me.Command.Dispose()
            Me.Command = Nothing
            Me.DataAdapter.Dispose()
            Me.DataAdapter = Nothing
        End Try
    End Sub

    Public Function ExecuteStoredProcedure() As Integer
        Try
            OpenConnection()
            ' Returns the affected row count, which is -1 for a statement that reports none, such
            ' as a SELECT; the command is not cleared.
            Return Me.Command.ExecuteNonQuery()
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            CloseConnection()
        End Try
    End Function

    Public Function ExecuteScalar() As Integer
        Try
            OpenConnection()
            ' CInt turns a Nothing result (no rows) into 0 and rounds to even, so 2.5 becomes 2; a
            ' DBNull result fails and is rethrown.
            Return CInt(Me.Command.ExecuteScalar())
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
            CloseConnection()
        End Try
    End Function

    Function Date_to_SQLDate(ByVal myDate As Date) As String
        Dim sReturn As String = ""
        Try
            ' Parts are not zero-padded, so month 3 and day 5 appear as -3-5; the single quotes
            ' are included for direct use in SQL text.
            sReturn = "'" & myDate.Year.ToString & "-" & myDate.Month.ToString & "-" & myDate.Day.ToString & "'"
        Catch ex As Exception

        End Try
        Date_to_SQLDate = sReturn
    End Function

    ''' <summary>
    ''' Like InitializeCommand, but the command type is never switched to stored procedure, so text
    ''' starting with any other word runs as text.
    ''' </summary>
    Public Sub InitializeCommand_SQLscript()
        If Me.Command Is Nothing Then
            Try
                Me.Command = New SqlCommand(Me.SQL, Me.Connection)
            Catch ex As SqlException
                Throw New Exception(ex.Message, ex.InnerException)
            End Try
        End If
    End Sub

End Class
