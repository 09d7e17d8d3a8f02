' Builds a per-waiter turnover summary grouped by payment category. A caller first fills
' Promet_PO_NACINU_PLACANJA_DETAILS_DTable, then calls Fill_DataTable_PoNacinuPlacanja_SYS. That
' method rebuilds the SYS table and passes each detail row to AddOrUpdateSysNaciniPlacanja, which
' sums TOTAL per np_category_fk. Neither method catches exceptions.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Math
Imports System.Drawing.Printing
Imports System.Drawing.Color
Imports Microsoft.Reporting
Imports Microsoft.Reporting.WinForms
Public Class cls_izvj_Fin_KONOBAR_PROMET

    Public enum_PeriodType As mod_CONSTANTS.Enum_Period_Type
    Public SelectedDay As DateTime
    Public SelectedDay_START As DateTime
    Public SelectedDay_END As DateTime

    Public Promet_PO_NACINU_PLACANJA_MAIN_DTable As DataTable
    Public Promet_PO_NACINU_PLACANJA_DETAILS_DTable As DataTable
    Public Promet_PO_NACINU_PLACANJA_SYS_DTable As DataTable
    Public tot_TOTAL, DnevniPolog As Double

    Public Konobar_ID As Integer
    Public Konobar_Name As String

    Public Sub New()

    End Sub

    ''' <summary>
    ''' The SYS table is recreated on every call, so repeated calls do not accumulate totals. A
    ''' missing DETAILS table makes Rows.Count throw here.
    ''' </summary>
    Public Sub Fill_DataTable_PoNacinuPlacanja_SYS()
        Promet_PO_NACINU_PLACANJA_SYS_DTable = New DataTable

        Promet_PO_NACINU_PLACANJA_SYS_DTable.Columns.Add("np_category_fk", Type.GetType("System.Int32"))
        Promet_PO_NACINU_PLACANJA_SYS_DTable.Columns.Add("sypl_name_long", Type.GetType("System.String"))
        Promet_PO_NACINU_PLACANJA_SYS_DTable.Columns.Add("TOTAL", Type.GetType("System.Double"))

        Dim i As Integer
        Dim BrojRedova As Integer
        BrojRedova = Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows.Count
        For i = 0 To BrojRedova - 1

            AddOrUpdateSysNaciniPlacanja(Promet_PO_NACINU_PLACANJA_DETAILS_DTable.Rows(i))

        Next

    End Sub

    ''' <summary>
    ''' Merges one detail row into the SYS table keyed by np_category_fk. For example, detail rows
    ''' (1, 10.0), (2, 0), (1, 5.5) produce a single row for category 1 with TOTAL 15.5, and
    ''' category 2 is left out.
    ''' </summary>
    Sub AddOrUpdateSysNaciniPlacanja(inRow As DataRow)
        Dim nacin_placanja_id, BrojUnosa, np_category_fk As Integer
        Dim sypl_name_long, postojeci_sypl_name_long As String
        Dim postojeci_TOTAL, total As Double
        Dim da_li_postoji As Boolean
        BrojUnosa = Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Count
        da_li_postoji = False

        np_category_fk = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(inRow("np_category_fk"))
        sypl_name_long = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inRow("sypl_name_long"))
        total = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("TOTAL"))

        Dim i As Integer
        ' A linear search that stops at the first row with the same category, whose TOTAL then
        ' absorbs this row's amount.
        For i = 0 To BrojUnosa - 1
            nacin_placanja_id = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(i)("np_category_fk"))
            postojeci_sypl_name_long = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(i)("sypl_name_long"))
            postojeci_TOTAL = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(i)("TOTAL"))

            If np_category_fk = nacin_placanja_id Then
                Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows(i)("TOTAL") = postojeci_TOTAL + total
                da_li_postoji = True
                Exit For
            End If
        Next

        If da_li_postoji = False Then
            ' A category whose first row has a zero total is not created yet. A later nonzero row
            ' for that category will still add it.
            If total <> 0 Then
                ' The new row takes the raw values from inRow, so the category name comes from the
                ' first nonzero row seen for that category.
                Promet_PO_NACINU_PLACANJA_SYS_DTable.Rows.Add(inRow("np_category_fk"), inRow("sypl_name_long"), inRow("TOTAL"))
            End If
        End If

    End Sub
End Class
