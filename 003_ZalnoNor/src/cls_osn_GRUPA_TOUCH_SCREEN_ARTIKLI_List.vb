' Pairs touch screen group rows with article rows, matching both on gt_id_pk. Both public tables
' must be assigned before any lookup runs. Each result is a new table cloned from its source's
' schema and filled with imported copies, so editing a result leaves the sources unchanged.
Option Strict Off
Option Explicit On
Public Class cls_osn_GRUPA_TOUCH_SCREEN_ARTIKLI_List
    Public DTable_TOUCHSCREEN_GRUPE As DataTable
    Public DTable_ARTIKLI As DataTable

    Public Function Get_TOUCHSCREEN_GRUPE_By_Artikal_ID(ByVal in_Artikal_ID As Integer) As DataTable
        Dim lDataTable As DataTable = DTable_TOUCHSCREEN_GRUPE.Clone()
        Dim lArtikal_ID As Integer = 0
        Dim lTOUCHSCREEN_GRUPA_ID As Integer = 0
        Dim lDataRowTouchScreen As DataRow = Nothing

        ' Each matching article row adds one group row. An article listed under groups 2 and 5
        ' gives two rows, and listing it twice under group 2 gives that group twice.
        For Each lDataRow As DataRow In DTable_ARTIKLI.Rows
            lArtikal_ID = mod_convert_data_DB_To_APP_Get_INTEGER(lDataRow("ar_id_pk"))
            lTOUCHSCREEN_GRUPA_ID = mod_convert_data_DB_To_APP_Get_INTEGER(lDataRow("gt_id_pk"))

            If lArtikal_ID = in_Artikal_ID Then
                lDataRowTouchScreen = Get_TOUCHSCREEN_GRUPA_ROW_By_ID(lTOUCHSCREEN_GRUPA_ID)
                ' Article rows whose gt_id_pk has no group row are skipped silently.
                If lDataRowTouchScreen IsNot Nothing Then
                    lDataTable.ImportRow(lDataRowTouchScreen)
                End If
            End If
        Next

        Return lDataTable

    End Function

    Public Function Get_TOUCHSCREEN_GRUPA_ROW_By_ID(ByVal in_ID As Integer) As DataRow
        Dim lDataRowFound As DataRow = Nothing
        Dim lID As Integer = 0

        For Each lDataRow As DataRow In DTable_TOUCHSCREEN_GRUPE.Rows
            lID = mod_convert_data_DB_To_APP_Get_INTEGER(lDataRow("gt_id_pk"))

            If lID = in_ID Then
                lDataRowFound = lDataRow
                ' Returns the first match, so only the earliest row comes back when IDs repeat.
                ' Returns Nothing when no row matches.
                Exit For
            End If
        Next

        Return lDataRowFound
    End Function

    Public Function Get_ARTIKLI_By_TouchScreenGrupa_ID(ByVal in_TouchGroup_ID As Integer) As DataTable
        Dim lDataTable As DataTable = DTable_ARTIKLI.Clone()
        Dim lGT_ID As Integer = 0

        For Each lDataRow As DataRow In DTable_ARTIKLI.Rows
            lGT_ID = mod_convert_data_DB_To_APP_Get_INTEGER(lDataRow("gt_id_pk"))

            If lGT_ID = in_TouchGroup_ID Then
                lDataTable.ImportRow(lDataRow)
            End If
        Next

        Return lDataTable
    End Function
End Class
