''' <summary>
''' Builds the result of a per-day sales report for one article over a date range from two tables
''' passed in: the rows and their totals. It adds an OSNOVICA column to the row table, computed as
''' TOTAL minus PDV minus PNP and rounded to two decimals. It then exposes that table's default view
''' for printing. The grand totals are taken from the first row of the totals table.
''' </summary>
Public Class cls_izvj_Rest_PRODAJA_ARTIKLA_PO_DANIMA

    Public Selected_Article As cls_osn_ARTIKAL_Item
    Public Selected_Day_Start As DateTime
    Public Selected_Day_End As DateTime

    Public ResultDTable As DataTable
    Public ResultDView As DataView 'view for multiprint
    ''' <summary>
    ''' All five totals start at zero and stay zero when the totals table has no rows.
    ''' </summary>
    Public Result_Total_KOLICINA As Double = 0
    Public Result_Total_OSNOVICA As Double = 0
    Public Result_Total_UKUPNO As Double = 0
    Public Result_Total_PDV As Double = 0
    Public Result_Total_PNP As Double = 0

    'for multiprint
    Public SortBy_Index As Integer
    Public SortBy_Description As String

#Region "CONSTRUCTOR"

    Public Sub New(ByVal inArticle As cls_osn_ARTIKAL_Item, ByVal in_DateStart As DateTime, ByVal in_DateEnd As DateTime, ByVal in_Result_DTable As DataTable, ByVal ResultTotals_DTable As DataTable)
        Selected_Article = inArticle
        Selected_Day_Start = in_DateStart
        Selected_Day_End = in_DateEnd
        ResultDTable = in_Result_DTable
        Dim i, v_Count As Integer
        v_Count = ResultDTable.Rows.Count
        'dodjeljujemo osnovicu

        ResultDTable.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
        Dim v_PDV, v_PNP, v_OSNOVICA, v_TOTAL As Double

        For i = 0 To v_Count - 1

            v_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(ResultDTable.Rows(i)("PDV"))
            v_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(ResultDTable.Rows(i)("PNP"))
            v_TOTAL = mod_convert_data_DB_To_APP_Get_DOUBLE(ResultDTable.Rows(i)("TOTAL"))

            ' For example, TOTAL 125.00, PDV 25.00 and PNP 0 give OSNOVICA 100.00.
            v_OSNOVICA = v_TOTAL - v_PDV - v_PNP

            v_OSNOVICA = mod_public_ROUND_DOUBLE(v_OSNOVICA, 2)

            ResultDTable.Rows(i)("OSNOVICA") = v_OSNOVICA


        Next

        '###########################################
        ResultDView = ResultDTable.DefaultView


        If ResultTotals_DTable.Rows.Count <> 0 Then
            ' Only row 0 is read, and since the totals start at zero, += acts as a plain
            ' assignment.
            Result_Total_KOLICINA += mod_convert_data_DB_To_APP_Get_DOUBLE(ResultTotals_DTable.Rows(0)("KOLICINA"))
            Result_Total_UKUPNO += mod_convert_data_DB_To_APP_Get_DOUBLE(ResultTotals_DTable.Rows(0)("TOTAL"))
            Result_Total_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(ResultTotals_DTable.Rows(0)("PDV"))
            Result_Total_PNP += mod_convert_data_DB_To_APP_Get_DOUBLE(ResultTotals_DTable.Rows(0)("PNP"))

            ' The total base is derived from the totals rather than summed from the rounded row
            ' values, so it can differ from their sum by rounding.
            Result_Total_OSNOVICA = Result_Total_UKUPNO - Result_Total_PDV - Result_Total_PNP
            Result_Total_OSNOVICA = mod_public_ROUND_DOUBLE(Result_Total_OSNOVICA, 2)
        End If

        ' Zero and empty mean no sort has been chosen yet for multiprint.
        SortBy_Index = 0
        SortBy_Description = ""

    End Sub

#End Region

End Class
