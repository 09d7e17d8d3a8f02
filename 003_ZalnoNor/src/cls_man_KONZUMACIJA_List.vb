' Holds a query object, a DataTable with a DataView over it, sums of four amount columns and the
' current sort index and description. Totals are not kept up to date on their own;
' Recalculate_Total_Values must be called after the view changes.
Imports BluePOS.cls_man_KONZUMACIJA_Query.ENUM_SORTBY


Public Class cls_man_KONZUMACIJA_List

#Region "PROPERTIES"

    Public QueryObj As cls_man_KONZUMACIJA_Query

    Public Konzumacije_DView As DataView
    Public Konzumacije_DTable As DataTable

    ' PUNE TOTAL VRIJEDNOSTI!!!

    Public Total_PNP As Double
    Public Total_PDV As Double
    Public Total_Bez_Popusta As Double
    Public Total_Ukupno As Double

    ' SORTING

    Public SortBy_Index As Integer
    Public SortBy_Description As String

#End Region



    ''' <summary>
    ''' Zeroes all four totals and re-adds them from the rows the view currently exposes, so a row
    ''' filter on the view changes the sums. An empty view yields zeros, and Konzumacije_DView must
    ''' be assigned first or Count throws.
    ''' </summary>
    Public Sub Recalculate_Total_Values()
        Dim Records_Count As Integer = Konzumacije_DView.Count
        Dim i As Integer
        Total_PNP = 0
        Total_PDV = 0
        Total_Bez_Popusta = 0
        Total_Ukupno = 0

        For i = 0 To Records_Count - 1
            Total_PNP += mod_convert_data_DB_To_APP_Get_DOUBLE(Konzumacije_DView(i).Item("kzz_pnp"))
            Total_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(Konzumacije_DView(i).Item("kzz_pdv"))

            Total_Bez_Popusta += mod_convert_data_DB_To_APP_Get_DOUBLE(Konzumacije_DView(i).Item("kzz_iznos_bez_popusta"))
            Total_Ukupno += mod_convert_data_DB_To_APP_Get_DOUBLE(Konzumacije_DView(i).Item("kzz_iznos"))
        Next

    End Sub


End Class
