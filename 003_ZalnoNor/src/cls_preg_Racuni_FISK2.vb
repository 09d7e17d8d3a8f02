' Holds the date range, status filter and result table for a list of receipts, and counts them by
' whether each row's rz_fis2_id has a value. Recalculate_TOTALS has to be called again after
' ListaRacuna_DTable is refilled, because the totals are not updated any other way.
Imports BluePOS.Module3
Public Class cls_preg_Racuni_FISK2


    Public var_Enum_ERacun_List As Enum_ERACUN_LIST

    Public Query_Day_START As DateTime
    Public Query_Day_END As DateTime
    Public Query_STATUS As Integer = 0  'Query_STATUS = 1 - Poslani i vracen JIR, Query_STATUS = 2 - Racune nisu uspjesno poslani i nisu zabiljezen JIR


    Public ListaRacuna_DTable As DataTable
    Public ListaRacuna_DView As DataView

    Public TOT_Count_POSLANI_RACUNI As Double = 0
    Public TOT_Count_RACUNI_NA_CEKANJU As Double = 0
    Public SortBy_Index As Integer
    Public SortBy_Description As String


    Public Sub Recalculate_TOTALS()
        TOT_Count_POSLANI_RACUNI = 0
        TOT_Count_RACUNI_NA_CEKANJU = 0

        Dim refFis_Id As String
        For Each qr_row As DataRow In ListaRacuna_DTable.Rows

            ' A row counts as waiting when its converted rz_fis2_id text is empty, and as sent
            ' otherwise, so the two totals always add up to the row count.
            refFis_Id = mod_convert_data_DB_To_APP_Get_TEXT(qr_row("rz_fis2_id"))
            If refFis_Id = "" Then
                TOT_Count_RACUNI_NA_CEKANJU += 1
            Else
                TOT_Count_POSLANI_RACUNI += 1
            End If


        Next
    End Sub
End Class
