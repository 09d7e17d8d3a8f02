' Takes an hourly sales table that has "Total" and "Hour" columns and adds three display columns
' to it. Each row is then filled with its share of the sum of all Totals, both as a number and as
' a formatted string, plus a two-digit hour range label. The caller's table is changed in place
' and kept, and its default view is exposed with the sort state reset. Any exception is logged
' with a numeric tag, and the object is left partly filled instead of the error propagating.
Imports ZalnoNor.mod_LOG_ERRORS
Imports ZalnoNor.mod_DATAGRID
Imports System.Data.SqlClient
Imports System.Management
Imports Newtonsoft.Json
Imports Infragistics.Win.UltraWinGrid

Public Class cls_izvj_Rest_PRODAJA_PO_SATIMA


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

            ' Adding a column that already exists throws, so a given table can pass through this
            ' constructor only once; a second pass ends in the log.
            Me.ResList_Dtable.Columns.Add("Hour_Period", GetType(String))
            Me.ResList_Dtable.Columns.Add("Percent_Double", GetType(Double))
            Me.ResList_Dtable.Columns.Add("Percent_String", GetType(String))

            Dim iRow As Integer

            Dim Total_Prodaja As Double = 0
            Dim Current_Prodaja As Double = 0
            Dim Current_Hour As Integer = 0
            Dim Current_Percent As Double = 0
            Dim Current_Percent_STR As String = ""
            Dim Current_Hour_Range As String = ""
            Dim Current_Hour_Range_START As String = ""
            Dim Current_Hour_Range_END As String = ""

            Dim RowCNT As Integer = Me.ResList_Dtable.Rows.Count()


            ' A first full pass builds the grand total so that the second pass can divide each row
            ' by it.
            For iRow = 0 To RowCNT - 1
                Total_Prodaja = Total_Prodaja + mod_convert_data_DB_To_APP_Get_DOUBLE(Me.ResList_Dtable.Rows(iRow)("Total"))
            Next

            For iRow = 0 To RowCNT - 1

                Current_Prodaja = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.ResList_Dtable.Rows(iRow)("Total"))

                Current_Hour = mod_convert_data_DB_To_APP_Get_INTEGER(Me.ResList_Dtable.Rows(iRow)("Hour"))

                Current_Hour_Range_START = Current_Hour.ToString
                Current_Hour_Range_END = (Current_Hour + 1).ToString


                ' Zero-padding makes labels such as hour 9 read "09 - 10 h"; hour 23 gives "23 -
                ' 24 h".
                If Current_Hour_Range_START.Length = 1 Then
                    Current_Hour_Range_START = "0" & Current_Hour_Range_START
                End If

                If Current_Hour_Range_END.Length = 1 Then
                    Current_Hour_Range_END = "0" & Current_Hour_Range_END
                End If

                ' A Total of 250 out of a sum of 1000 gives 25, shown as "25.00 %" with the
                ' current culture's separators. If the sum is zero, Double division yields NaN or
                ' infinity rather than throwing.
                Current_Percent = (100 * Current_Prodaja / Total_Prodaja)
                Current_Percent_STR = Current_Percent.ToString("####,##0.00") & " %"
                Current_Hour_Range = Current_Hour_Range_START & " - " & Current_Hour_Range_END & " h"

                Me.ResList_Dtable.Rows(iRow)("Percent_Double") = Current_Percent
                Me.ResList_Dtable.Rows(iRow)("Percent_String") = Current_Percent_STR
                Me.ResList_Dtable.Rows(iRow)("Hour_Period") = Current_Hour_Range

            Next

            Me.ResList_Dview = ResList_Dtable.DefaultView

            Me.SortBy_Index = -1
            Me.SortBy_Description = ""


        Catch ex As Exception
            mod_log_ErrorFileWrite("6633436676" & vbNewLine & ex.ToString)
        End Try
    End Sub


End Class
