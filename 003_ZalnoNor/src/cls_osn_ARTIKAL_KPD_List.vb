''' <summary>
''' Extends a caller-supplied article table in place with KPD hierarchy columns, fills them from a
''' lookup object, and exposes the table's default view plus counts of articles with and without a
''' KPD code. The constructor adds thirteen string columns, then for each row with a non-empty
''' ar_kpd_sifra it fetches the full hierarchy row and copies six code/name pairs and a combined
''' text. The view is assigned only after that fill, and Recalculate_COUNT reads it, so counts are
''' available only after construction and a call to Recalculate_COUNT.
''' </summary>
Public Class cls_osn_ARTIKAL_KPD_List

    Public Artikli_KPD_Sifre_DTable As DataTable
    Public Artikli_KPD_Sifre_DView As DataView

    Public SortBy_Index As Integer
    Public SortBy_Description As String

    ''' <summary>
    ''' Both counts stay zero until Recalculate_COUNT runs, and they are not refreshed automatically
    ''' when rows or the view filter change.
    ''' </summary>
    Public Var_Count_ARTIKLI_Bez_KPD_Sifre As Integer
    Public Var_Count_ARTIKLI_Sa_KPD_Sifrom As Integer

    Public Sub New(ByVal in_Artikli_DTable As DataTable, KPDObj As cls_rest_KPD_SIFRARNIK)

        ' The caller's table itself receives the new columns, so passing a table that already has
        ' any of these column names makes Columns.Add throw.
        Artikli_KPD_Sifre_DTable = in_Artikli_DTable

        Artikli_KPD_Sifre_DTable.Columns.Add("A_SIFRA", System.Type.GetType("System.String"))
        Artikli_KPD_Sifre_DTable.Columns.Add("A_NAZIV", System.Type.GetType("System.String"))
        Artikli_KPD_Sifre_DTable.Columns.Add("col_00_SIFRA", System.Type.GetType("System.String"))
        Artikli_KPD_Sifre_DTable.Columns.Add("col_00_NAZIV", System.Type.GetType("System.String"))
        Artikli_KPD_Sifre_DTable.Columns.Add("col_00x0_SIFRA", System.Type.GetType("System.String"))
        Artikli_KPD_Sifre_DTable.Columns.Add("col_00x0_NAZIV", System.Type.GetType("System.String"))
        Artikli_KPD_Sifre_DTable.Columns.Add("col_00x00_SIFRA", System.Type.GetType("System.String"))
        Artikli_KPD_Sifre_DTable.Columns.Add("col_00x00_NAZIV", System.Type.GetType("System.String"))
        Artikli_KPD_Sifre_DTable.Columns.Add("col_00x00x0_SIFRA", System.Type.GetType("System.String"))
        Artikli_KPD_Sifre_DTable.Columns.Add("col_00x00x0_NAZIV", System.Type.GetType("System.String"))
        Artikli_KPD_Sifre_DTable.Columns.Add("col_00x00x00_SIFRA", System.Type.GetType("System.String"))
        Artikli_KPD_Sifre_DTable.Columns.Add("col_00x00x00_NAZIV", System.Type.GetType("System.String"))
        Artikli_KPD_Sifre_DTable.Columns.Add("KPD_FULL_INFO", System.Type.GetType("System.String"))

        Dim KPD_FULL_INFO As String
        Dim KPD_SIFRA As String
        Dim KPD_FULL_ROW_DATA As DataRow
        ' Only item values are assigned inside the loop, so the row collection being enumerated
        ' keeps its membership.
        For Each KPD_R_ARTIKLI As DataRow In Artikli_KPD_Sifre_DTable.Rows
            KPD_SIFRA = mod_convert_data_DB_To_APP_Get_TEXT(KPD_R_ARTIKLI.Item("ar_kpd_sifra"))
            ' Rows with an empty code, and rows whose code the lookup does not find, keep DBNull
            ' in all thirteen added columns.
            If KPD_SIFRA <> "" Then
                KPD_FULL_ROW_DATA = KPDObj.Get_Row_FullDatatable_By_KPD_SIFRA(KPD_SIFRA)
                If KPD_FULL_ROW_DATA IsNot Nothing Then
                    ' Each level becomes a "code) name" line, e.g. code C and name X give "C) X".
                    ' Five levels are joined with newlines and the last has none; the col_00x00x00
                    ' pair is copied to its columns but not into this text.
                    KPD_FULL_INFO = mod_convert_data_DB_To_APP_Get_TEXT(KPD_FULL_ROW_DATA.Item("A_SIFRA")) & ") " & mod_convert_data_DB_To_APP_Get_TEXT(KPD_FULL_ROW_DATA.Item("A_NAZIV")) & vbNewLine
                    KPD_FULL_INFO = KPD_FULL_INFO & mod_convert_data_DB_To_APP_Get_TEXT(KPD_FULL_ROW_DATA.Item("col_00_SIFRA")) & ") " & mod_convert_data_DB_To_APP_Get_TEXT(KPD_FULL_ROW_DATA.Item("col_00_NAZIV")) & vbNewLine
                    KPD_FULL_INFO = KPD_FULL_INFO & mod_convert_data_DB_To_APP_Get_TEXT(KPD_FULL_ROW_DATA.Item("col_00x0_SIFRA")) & ") " & mod_convert_data_DB_To_APP_Get_TEXT(KPD_FULL_ROW_DATA.Item("col_00x0_NAZIV")) & vbNewLine
                    KPD_FULL_INFO = KPD_FULL_INFO & mod_convert_data_DB_To_APP_Get_TEXT(KPD_FULL_ROW_DATA.Item("col_00x00_SIFRA")) & ") " & mod_convert_data_DB_To_APP_Get_TEXT(KPD_FULL_ROW_DATA.Item("col_00x00_NAZIV")) & vbNewLine
                    KPD_FULL_INFO = KPD_FULL_INFO & mod_convert_data_DB_To_APP_Get_TEXT(KPD_FULL_ROW_DATA.Item("col_00x00x0_SIFRA")) & ") " & mod_convert_data_DB_To_APP_Get_TEXT(KPD_FULL_ROW_DATA.Item("col_00x00x0_NAZIV"))
                    ' Raw lookup values are copied, not the converted text, so a DBNull in the
                    ' lookup row stays DBNull here.
                    KPD_R_ARTIKLI.Item("A_SIFRA") = KPD_FULL_ROW_DATA.Item("A_SIFRA")
                    KPD_R_ARTIKLI.Item("A_NAZIV") = KPD_FULL_ROW_DATA.Item("A_NAZIV")
                    KPD_R_ARTIKLI.Item("col_00_SIFRA") = KPD_FULL_ROW_DATA.Item("col_00_SIFRA")
                    KPD_R_ARTIKLI.Item("col_00_NAZIV") = KPD_FULL_ROW_DATA.Item("col_00_NAZIV")
                    KPD_R_ARTIKLI.Item("col_00x0_SIFRA") = KPD_FULL_ROW_DATA.Item("col_00x0_SIFRA")
                    KPD_R_ARTIKLI.Item("col_00x0_NAZIV") = KPD_FULL_ROW_DATA.Item("col_00x0_NAZIV")
                    KPD_R_ARTIKLI.Item("col_00x00_SIFRA") = KPD_FULL_ROW_DATA.Item("col_00x00_SIFRA")
                    KPD_R_ARTIKLI.Item("col_00x00_NAZIV") = KPD_FULL_ROW_DATA.Item("col_00x00_NAZIV")
                    KPD_R_ARTIKLI.Item("col_00x00x0_SIFRA") = KPD_FULL_ROW_DATA.Item("col_00x00x0_SIFRA")
                    KPD_R_ARTIKLI.Item("col_00x00x0_NAZIV") = KPD_FULL_ROW_DATA.Item("col_00x00x0_NAZIV")
                    KPD_R_ARTIKLI.Item("col_00x00x00_SIFRA") = KPD_FULL_ROW_DATA.Item("col_00x00x00_SIFRA")
                    KPD_R_ARTIKLI.Item("col_00x00x00_NAZIV") = KPD_FULL_ROW_DATA.Item("col_00x00x00_NAZIV")
                    KPD_R_ARTIKLI.Item("KPD_FULL_INFO") = KPD_FULL_INFO
                End If
            End If
        Next

        ' DefaultView is tied to this table, so any RowFilter or RowStateFilter set on it narrows
        ' what Recalculate_COUNT counts.
        Artikli_KPD_Sifre_DView = Artikli_KPD_Sifre_DTable.DefaultView

    End Sub

    Public Sub Recalculate_COUNT()
        Var_Count_ARTIKLI_Bez_KPD_Sifre = 0
        Var_Count_ARTIKLI_Sa_KPD_Sifrom = 0

        For Each ItemView As DataRowView In Me.Artikli_KPD_Sifre_DView
            ' The split uses ar_kpd_sifra alone, so a row whose code was not found by the lookup
            ' still counts as having a code.
            If mod_convert_data_DB_To_APP_Get_TEXT(ItemView.Item("ar_kpd_sifra")) = "" Then
                Var_Count_ARTIKLI_Bez_KPD_Sifre += 1
            Else
                Var_Count_ARTIKLI_Sa_KPD_Sifrom += 1
            End If
        Next
    End Sub

End Class
