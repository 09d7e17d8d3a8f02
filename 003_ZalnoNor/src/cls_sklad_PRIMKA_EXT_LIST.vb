''' <summary>
''' Holds a table and view of external receipt headers, with a query object and sort settings set by
''' callers. From the view it computes a grand total of pez_uk_MPC and counts receipts by processing
''' status. Every calculation reads Lista_DView, so the view's current filter decides which receipts
''' are included.
''' </summary>
Public Class cls_sklad_PRIMKA_EXT_List

#Region "Public Data"
    Public QueryObj As cls_sklad_PRIMKA_EXT_Query
    Public Lista_DTable As DataTable
    Public Lista_DView As DataView
    Public SortBy_Index As Integer = 0 '--- po defaultu nek'e 0.
    Public SortBy_Description As String = ""
    Public Total As Double = 0
#End Region

#Region "Public Functions"
    ''' <summary>
    ''' Sums pez_uk_MPC over the visible rows, then rounds to two decimals. For example, 10.005 +
    ''' 2.10 gives 12.105 before mod_public_ROUND_DOUBLE rounds it. Any exception, including an
    ''' unassigned view, is swallowed, and Total keeps whatever was summed so far.
    ''' </summary>
    Public Sub Recalculate_TOTAL()
        Try
            Me.Total = 0
            For Each ROW_ITEM As DataRowView In Me.Lista_DView
                Me.Total += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ROW_ITEM.Item("pez_uk_MPC"))
            Next
            Me.Total = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Me.Total, 2)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Without error handling, an unassigned Lista_DView throws here. Statuses other than the
    ''' OBRADENO and NEOBRADENO texts are counted by neither function.
    ''' </summary>
    Public Function Get_Count_Primke_Status_OBRADENO() As Integer
        Dim RetVal As Integer = 0
        Dim Row_Status As String
        For Each ROW_ITEM As DataRowView In Me.Lista_DView
            Row_Status = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ROW_ITEM.Item("pez_status"))
            If Row_Status = mod_LANGUAGE_NEW.str_OBRADENO Then
                RetVal += 1
            End If
        Next
        Return RetVal
    End Function

    Public Function Get_Count_Primke_Status_NEOBRADENO() As Integer
        Dim RetVal As Integer = 0
        Dim Row_Status As String
        For Each ROW_ITEM As DataRowView In Me.Lista_DView
            Row_Status = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ROW_ITEM.Item("pez_status"))
            If Row_Status = mod_LANGUAGE_NEW.str_NEOBRADENO Then
                RetVal += 1
            End If
        Next
        Return RetVal
    End Function
#End Region

End Class
