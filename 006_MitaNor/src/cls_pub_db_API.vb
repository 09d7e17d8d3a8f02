Imports System.Data.SqlClient

Public Class cls_pub_db_API : Implements IDisposable

    'Properties:
    '  SQL string
    '  SqlConnection object
    '  SqlCommand object
    '  SqlDataAdapter object
    '  SqlDataReader object
    Public SQL As String
    Public Connection As SqlConnection
    Public Command As SqlCommand
    Public DataAdapter As SqlDataAdapter
    Public DataReader As SqlDataReader

    'Dispose 
    Private disposedValue As Boolean = False        ' To detect redundant calls
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then

                If Not (Me.DataReader Is Nothing) Then
                    Me.DataReader.Close()
                    Me.DataReader = Nothing
                End If

                If Not (Me.DataAdapter Is Nothing) Then
                    Me.DataAdapter.Dispose()
                    Me.DataAdapter = Nothing
                End If

                If Not (Me.Command Is Nothing) Then
                    Me.Command.Dispose()
                    Me.Command = Nothing
                End If

                If Not (Me.Connection Is Nothing) Then
                    Me.Connection.Close()
                    Me.Connection.Dispose()
                    Me.Connection = Nothing
                End If

            End If

        End If
        Me.disposedValue = True
    End Sub

    'Constructors
    Public Sub New(ByVal ConString As String)
        'Creates Connection object: Connection
        Me.Connection = New SqlClient.SqlConnection(ConString)

    End Sub

    Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    'Other procedures
    'Open Connection method
    Public Sub OpenConnection()
        'Does not create SqlConnection objct..requires the calling class to execute New before this procedure


        Try
            ' Only a Closed connection is opened; an open one is reused, so it stays open across
            ' calls until CloseConnection or Dispose.
            If Connection.State = ConnectionState.Closed Then
                Connection.Open()
            End If
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        Catch ex As InvalidOperationException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Sub

    Public Sub CloseConnection()

        Connection.Close()


    End Sub

    ''' <summary>
    ''' Builds Command from SQL only when none exists; later changes to SQL are ignored until
    ''' Command is cleared, as FillDataTable and Dispose do.
    ''' </summary>
    Public Sub InitializeCommand()
        'If Command exists, do nothing, else try to create the command object

        If Command Is Nothing Then
            Try

                Command = New SqlCommand(SQL, Connection)
                'Determine whether the SQL can be interpreted by the SqlClient, or if it is a stored proc.  If it is a proc, set teh command type to StoredProcedure
                If System.Text.RegularExpressions.Regex.IsMatch(SQL.Trim(), "^(\[[^\]]*\]|[^\s\[])*$") Then
                    Command.CommandType = CommandType.StoredProcedure
                End If

            Catch ex As SqlException
                Throw New Exception(ex.Message, ex.InnerException)
            End Try
        End If

    End Sub

    Public Sub AddParameter(ByVal Name As String, ByVal Type As SqlDbType, ByVal Size As Integer, ByVal Value As Object)
        'Add the paramater to the Command
        Try

            Command.Parameters.Add(Name, Type, Size).Value = Value

        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub AddParameter_IMAGE(ByVal Name As String, ByVal Type As SqlDbType, ByVal Value As Object)
        'Add the paramater to the Command
        Try

            ' No size is given, so it is taken from the value, which suits large binary data.
            Command.Parameters.Add(Name, Type).Value = Value

        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Sub

    Public Sub AddParameter_Output(ByVal Name As String, ByVal Type As SqlDbType, ByVal Size As Integer, ByVal Value As Object)
        'Add the paramater to the Command
        Try

            Command.Parameters.Add(Name, Type, Size).Value = Value
            ' InputOutput sends Value and receives the procedure's value back into the same
            ' parameter after execution.
            Command.Parameters(Name).Direction = ParameterDirection.InputOutput

            If Type = SqlDbType.Decimal Then
                ' Two decimal places; the 3DecPlaces variant below differs only in using three.
                Command.Parameters(Name).Scale = 2
            End If

        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Sub
    Public Sub AddParameter_Output_3DecPlaces(ByVal Name As String, ByVal Type As SqlDbType, ByVal Size As Integer, ByVal Value As Object)
        'Add the paramater to the Command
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

    Public Sub InitializeDataAdapter()

        'Initialize the Dataadapter object

        Try
            DataAdapter = New SqlDataAdapter
            DataAdapter.SelectCommand = Me.Command
        Catch ex As SqlException
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Sub

    Public Sub FillDataSet(ByRef oDataSet As DataSet, ByVal TableName As String)
        Try
            InitializeCommand()
            InitializeDataAdapter()
            ' Fill opens the connection itself when it is closed and closes it again afterwards,
            ' so no OpenConnection call is needed.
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
            ' Command is cleared here too, so the next call builds a new one from the current SQL.
            Command.Dispose()
            Command = Nothing

            DataAdapter.Dispose()
            DataAdapter = Nothing
        End Try
    End Sub

    Public Function ExecuteStoredProcedure() As Integer

        'Assumes InitializeCommand and AddParameter methods have been called
        Try
            OpenConnection()
            ' Returns rows affected, or -1 when the procedure sets NOCOUNT on or changes no data.
            Return Command.ExecuteNonQuery()
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
        End Try

    End Function

    Public Function ExecuteScalar() As Integer



        Try
            OpenConnection()
            ' The first column of the first row is converted to Integer; no rows gives Nothing,
            ' which converts to 0, and a database NULL also gives 0.
            Dim result As Object = Me.Command.ExecuteScalar()
            If result Is DBNull.Value Then Return 0
            Return result
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        Finally
        End Try

    End Function

    Public Function Date_to_SQLDate(ByVal myDate As Date) As String
        Dim str_SQL_shit As String = ""
        Try

            ' Month and day are not zero-padded, e.g. day 7 of month 3 ends in "-3-7'", and the
            ' quotes are included for direct use in SQL text.
            str_SQL_shit = "'" & myDate.Year.ToString() & "-" & myDate.Month.ToString() & "-" & myDate.Day.ToString() & "'"

        Catch ex As Exception

        End Try

        Return str_SQL_shit
    End Function

    ' -------------------------------------------------------------------------
    ' -------------------------------------------------------------------------
    ' -------------------------------------------------------------------------

    Public Sub InitializeCommand_SQLscript()
        'If Command exists, do nothing, else try to create the command object

        If Command Is Nothing Then
            Try
                ' Always runs SQL as command text, whatever it starts with.
                Command = New SqlCommand(SQL, Connection)
            Catch ex As SqlException
                Throw New Exception(ex.Message, ex.InnerException)
            End Try
        End If

    End Sub

End Class
