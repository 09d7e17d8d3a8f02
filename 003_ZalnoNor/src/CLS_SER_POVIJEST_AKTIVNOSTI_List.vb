' Wraps a caller-supplied DataTable together with a date range, exposing the table's default view
' and starting with no sort selected. No rows are changed, and any exception is logged with a
' numeric tag instead of propagating.
Imports ZalnoNor.mod_LOG_ERRORS

Public Class cls_ser_POVIJEST_AKTIVNOSTI_List


    Public Selected_Day_Start As Date
    Public Selected_Day_End As Date

    Public ResList_Dtable As DataTable
    Public ResList_Dview As DataView

    Public SortBy_Index As Integer
    Public SortBy_Description As String

    Sub New(ByVal dayStart As Date, ByVal dayEnd As Date, ByVal resDTable As DataTable)
        Try

            Me.Selected_Day_Start = dayStart
            Me.Selected_Day_End = dayEnd

            Me.ResList_Dtable = resDTable
            ' DefaultView belongs to the table, so any sort or filter set through it affects every
            ' other user of that table's default view.
            Me.ResList_Dview = Me.ResList_Dtable.DefaultView

            Me.SortBy_Index = -1
            Me.SortBy_Description = ""


        Catch ex As Exception
            mod_log_ErrorFileWrite("578654477" & vbNewLine & ex.ToString)
        End Try
    End Sub


End Class
