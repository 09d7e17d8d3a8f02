''' <summary>
''' Holds the filter settings, result table and view, and per-category totals for a raw-material
''' consumption report. RecalculateTotalBasedOnFilter rebuilds the five totals from whichever rows
''' ResultDView currently exposes, so it must run again after the view's filter changes. The result
''' table is also read directly by cls_sklad_OTPIS_Item_Auto through its si_id_pk and KOLICINA
''' columns.
''' </summary>
Public Class cls_izvj_Mat_UTROSAK_SIROVINE


    'Selektirani period
    Public enum_PeriodType As ZalnoNor.mod_CONSTANTS.Enum_Period_Type
    Public SviSkladisniDokumenti As Boolean = False
    'Nacin placanja
    Public PayType_ID As Integer = -1
    Public PayType_Name As String = ""
    Public PayType_Exclude_ID As Integer = -1
    Public PayType_Exclude_Name As String = ""

    'Selektirani period
    Public Selected_Day As Date
    Public Selected_Day_Start As Date
    Public Selected_Day_End As Date
    'Rezultati
    Public ResultDTable As System.Data.DataTable
    ''' <summary>
    ''' Totals come from this view, not from ResultDTable, so rows hidden by the view's filter are
    ''' left out of every total.
    ''' </summary>
    Public ResultDView As System.Data.DataView
    'Totali (zbirno)
    Public Total_PICE As Double = 0
    Public Total_HRANA As Double = 0
    Public Total_OSTALO As Double = 0
    Public Total_TRGOVINA As Double = 0
    Public Total As Double = 0

    'Sort by
    Public SortBy_Index As Integer = 0
    Public SortBy_Description As String = ""
    'Filter by
    Public Filter_Main_Index As Integer = 0
    Public Filter_Main_Description As String = ""


    ''' <summary>
    ''' Buckets each visible row's Ukupno_VPC by si_kategorija_fk. For example, rows Pice 10, Hrana
    ''' 5 and a row whose category matches none of the four cases give Total_PICE 10, Total_HRANA 5
    ''' and Total 18.
    ''' </summary>
    Public Sub RecalculateTotalBasedOnFilter()
        Try

            Dim iRow As Integer

            'reset totale
            Dim iCurRowCount As Integer = ResultDView.Count
            Total_PICE = 0
            Total_HRANA = 0
            Total_OSTALO = 0
            Total_TRGOVINA = 0
            Total = 0

            For iRow = 0 To iCurRowCount - 1

                Select Case CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(ResultDView.Item(iRow).Item("si_kategorija_fk")))
                    Case Enum_Tip_Artikla.TA_Pice
                        Total_PICE = Total_PICE + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ResultDView.Item(iRow).Item("Ukupno_VPC"))
                    Case Enum_Tip_Artikla.TA_Hrana
                        Total_HRANA = Total_HRANA + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ResultDView.Item(iRow).Item("Ukupno_VPC"))
                    Case Enum_Tip_Artikla.TA_Ostalo
                        Total_OSTALO = Total_OSTALO + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ResultDView.Item(iRow).Item("Ukupno_VPC"))
                    Case Enum_Tip_Artikla.TA_Trgovina
                        Total_TRGOVINA = Total_TRGOVINA + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ResultDView.Item(iRow).Item("Ukupno_VPC"))
                End Select

                ' Added outside the Select, so Total also counts rows whose category fits none of
                ' the four buckets.
                Total = Total + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ResultDView.Item(iRow).Item("Ukupno_VPC"))

            Next



        Catch ex As Exception
            ' A failure partway through leaves totals that hold only the rows summed so far.
            mod_log_ErrorFileWrite("32955419" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
