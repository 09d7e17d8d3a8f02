Imports System.Data.OleDb

'=============================================================================================
' The shared OLEDB connection and table reader that mod_datatables_empty_Create_TABLE_CONFIG uses.
'=============================================================================================
Public Module mod_databases_ACCESS

    Public main_db_connection As OleDbConnection

    ''' <summary>
    ''' Runs the select command on its connection and returns the rows it reads.
    ''' </summary>
    Public Function FillDTable(ByVal in_command As OleDbCommand) As DataTable
        Dim DTable As New DataTable
        Using adapter As New OleDbDataAdapter(in_command)
            adapter.Fill(DTable)
        End Using
        Return DTable
    End Function

End Module
