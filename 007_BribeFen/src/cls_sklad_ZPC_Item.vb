''' <summary>
''' Recalculate_ALL rebuilds a per-tax-group summary from the rows in Result_DView, which must be
''' assigned first. For each row, quantity × old price is subtracted from the TOTAL of the old tax
''' group, and quantity × new price is added to the TOTAL of the new tax group.
''' RekapPoreza_ZADUZENJE_Recalculate_Rest then splits each group's gross TOTAL into tax and base.
''' Finally the three Count_Zaduzenje fields are summed from the summary rows and rounded to 2
''' decimals. The column order set in GetDataTable_Empty_Rekapitulacija_Poreza must match the
''' positional Rows.Add calls.
''' </summary>
Public Class cls_sklad_ZPC_Item
    Public ID As Integer
    Public Broj As Integer
    Public NadnevakVrijeme As DateTime

    Public Dokument_ID As Integer
    Public Dokument_Broj As String
    Public Dokument_SysBroj As Integer
    Public Opis As String
    Public Proknjizeno As Boolean

    Public SortBy_Index As Integer
    Public SortBy_Description As String

    ''' <summary>
    ''' Source rows for Recalculate_ALL, which reads the view rather than the table. It must be set
    ''' before the call, and each row needs the old/new tax and price columns read in
    ''' RekapPoreza_ZADUZENJE_AddOrUpdate_Item.
    ''' </summary>
    Public Result_DTable As DataTable
    Public Result_DView As DataView
    '-
    Public Count_Zaduzenje_OSNOVICA As Double
    Public Count_Zaduzenje_PDV As Double
    Public Count_Zaduzenje_UKUPNO As Double
    '-
    Public Rekap_Poreza_ZADUZENJE_DTable As DataTable
    Public Rekap_Poreza_ZADUZENJE_DView As DataView
    '-

    Public Sub Recalculate_ALL()
        '-
        Rekap_Poreza_ZADUZENJE_DTable = Me.GetDataTable_Empty_Rekapitulacija_Poreza()
        '-
        Dim tempRowView As DataRowView
        Dim tempRowViewCount As Integer

        ' An empty view gives -1, so the loop is skipped, the summary stays empty and all three
        ' totals end at 0.
        tempRowViewCount = Me.Result_DView.Count - 1
        For i As Integer = 0 To tempRowViewCount
            tempRowView = Me.Result_DView(i)
            Me.RekapPoreza_ZADUZENJE_AddOrUpdate_Item(tempRowView)
        Next
        '-
        Me.RekapPoreza_ZADUZENJE_Recalculate_Rest()
        '-
        Me.Rekap_Poreza_ZADUZENJE_DView = Me.Rekap_Poreza_ZADUZENJE_DTable.DefaultView
        ' Sorting affects only the view's order; the totals loop below walks the table itself, so
        ' the order does not change the sums.
        Me.Rekap_Poreza_ZADUZENJE_DView.Sort = "gpdv_postotak"
        '-
        Dim tempRow As DataRow
        '-
        Me.Count_Zaduzenje_OSNOVICA = 0
        ' Reset is needed because the loop below accumulates with +=.
        Me.Count_Zaduzenje_PDV = 0
        Me.Count_Zaduzenje_UKUPNO = 0
        For Each tempRow In Me.Rekap_Poreza_ZADUZENJE_DTable.Rows
            Me.Count_Zaduzenje_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(tempRow("OSNOVICA"))
            Me.Count_Zaduzenje_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(tempRow("PDV"))
            Me.Count_Zaduzenje_UKUPNO += mod_convert_data_DB_To_APP_Get_DOUBLE(tempRow("TOTAL"))
        Next
        ' Each summary cell is already rounded, but summing Doubles can leave tiny binary residue,
        ' so the sums are rounded again.
        Me.Count_Zaduzenje_OSNOVICA = Math.Round(Me.Count_Zaduzenje_OSNOVICA, 2)
        Me.Count_Zaduzenje_PDV = Math.Round(Me.Count_Zaduzenje_PDV, 2)
        Me.Count_Zaduzenje_UKUPNO = Math.Round(Me.Count_Zaduzenje_UKUPNO, 2)
    End Sub

    ''' <summary>
    ''' Example: quantity 3, old price 10 in tax group 1, new price 12 in tax group 2 gives TOTAL
    ''' -30 for group 1 and +36 for group 2. If both ids are equal, the same row gets -30 then +36,
    ''' a net of +6.
    ''' </summary>
    Private Sub RekapPoreza_ZADUZENJE_AddOrUpdate_Item(ByVal inRowView As DataRowView)
        Dim tempPorezId As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRowView("pcs_ar_old_pdv_id"))
        Dim tempPostActionPorezId As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRowView("pcs_ar_new_pdv_id"))
        Dim tempName As String = mod_convert_data_DB_To_APP_Get_TEXT(inRowView("gpdv_old_name"))
        Dim tempPercent As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(inRowView("gpdv_old_postotak"))

        '-
        Dim tempPostActionName As String = mod_convert_data_DB_To_APP_Get_TEXT(inRowView("gpdv_new_name"))
        Dim tempPostActionPercent As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(inRowView("gpdv_new_postotak"))


        Dim tempKOLICINA As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(inRowView("pcs_ar_kolicina_skladiste"))

        Dim tempCIJENA As Double = 0
        Dim tempCIJENA_NEW As Double = 0
        Dim tempPCS_IZNOS As Double = 0
        Dim tempPCS_IZNOS_POST As Double = 0
        '-
        tempCIJENA = mod_convert_data_DB_To_APP_Get_DOUBLE(inRowView("pcs_ar_old_price_mpc"))
        tempCIJENA_NEW = mod_convert_data_DB_To_APP_Get_DOUBLE(inRowView("pcs_ar_new_price_mpc"))

        ' Amounts are rounded to 2 decimals per row before they reach a group, so group totals are
        ' sums of rounded line amounts.
        tempPCS_IZNOS = Math.Round(tempKOLICINA * tempCIJENA, 2)
        tempPCS_IZNOS_POST = Math.Round(tempKOLICINA * tempCIJENA_NEW, 2)


        '-
        Dim tempRow As DataRow
        Dim isUpdated As Boolean
        Dim tempPdvID As Integer
        '-
        isUpdated = False
        ' Linear search by tax id; only the first matching row is updated.
        For Each tempRow In Me.Rekap_Poreza_ZADUZENJE_DTable.Rows
            tempPdvID = mod_convert_data_DB_To_APP_Get_INTEGER(tempRow("pdv_id_pk"))
            '-
            If (tempPdvID = tempPorezId) Then
                tempRow("TOTAL") = Math.Round(mod_convert_data_DB_To_APP_Get_DOUBLE(tempRow("TOTAL")) - tempPCS_IZNOS, 2)
                isUpdated = True
                Exit For
            End If
        Next
        '-
        If Not (isUpdated) Then
            ' Argument order follows the column order pdv_id_pk, gpdv_name, gpdv_postotak,
            ' OSNOVICA, PDV, TOTAL. OSNOVICA and PDV stay null until
            ' RekapPoreza_ZADUZENJE_Recalculate_Rest fills them.
            Me.Rekap_Poreza_ZADUZENJE_DTable.Rows.Add(tempPorezId, _
                                                      tempName, _
                                                       tempPercent, _
                                                       DBNull.Value, _
                                                       DBNull.Value, _
                                                       tempPCS_IZNOS * -1)
        End If
        '-
        isUpdated = False
        ' This search runs after the old-group insert, so when the old and new ids match, the row
        ' just added is found and the new amount is added to it.
        For Each tempRow In Me.Rekap_Poreza_ZADUZENJE_DTable.Rows
            tempPdvID = mod_convert_data_DB_To_APP_Get_INTEGER(tempRow("pdv_id_pk"))
            '-
            If (tempPdvID = tempPostActionPorezId) Then
                tempRow("TOTAL") = Math.Round(mod_convert_data_DB_To_APP_Get_DOUBLE(tempRow("TOTAL")) + tempPCS_IZNOS_POST, 2)
                isUpdated = True
                Exit For
            End If
        Next
        '-
        If Not (isUpdated) Then
            Me.Rekap_Poreza_ZADUZENJE_DTable.Rows.Add(tempPostActionPorezId, _
                                                      tempPostActionName, _
                                                       tempPostActionPercent, _
                                                       DBNull.Value, _
                                                       DBNull.Value, _
                                                       tempPCS_IZNOS_POST)
        End If
    End Sub

    ''' <summary>
    ''' The tax is treated as included in the gross TOTAL. Example: TOTAL 125 at 25% gives PDV
    ''' 125×25/125 = 25 and OSNOVICA 100. Negative totals give a negative PDV and OSNOVICA.
    ''' </summary>
    Private Sub RekapPoreza_ZADUZENJE_Recalculate_Rest()
        Dim tempOSNOVICA As Double = 0
        Dim tempPDV As Double = 0
        Dim tempPercent As Double = 0
        Dim tempTOTAL As Double = 0
        '-
        For Each tempRow As DataRow In Me.Rekap_Poreza_ZADUZENJE_DTable.Rows
            tempTOTAL = mod_convert_data_DB_To_APP_Get_DOUBLE(tempRow("TOTAL"))
            tempPercent = mod_convert_data_DB_To_APP_Get_DOUBLE(tempRow("gpdv_postotak"))
            tempPDV = Math.Round(tempTOTAL * tempPercent / (100 + tempPercent), 2)
            ' Base is taken as TOTAL minus the rounded tax rather than computed separately, so
            ' OSNOVICA + PDV always reproduces TOTAL. At 0% the tax is 0 and the base equals
            ' TOTAL.
            tempOSNOVICA = Math.Round(tempTOTAL - tempPDV, 2)
            tempRow("PDV") = tempPDV
            tempRow("OSNOVICA") = tempOSNOVICA
        Next

    End Sub

    ''' <summary>
    ''' Builds the empty summary schema; Rows.Add elsewhere relies on this exact column order.
    ''' </summary>
    Private Function GetDataTable_Empty_Rekapitulacija_Poreza() As DataTable
        Dim result As New DataTable

        result.Columns.Add("pdv_id_pk", Type.GetType("System.Int32"))
        result.Columns.Add("gpdv_name", Type.GetType("System.String"))
        result.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
        result.Columns.Add("OSNOVICA", Type.GetType("System.Double"))
        result.Columns.Add("PDV", Type.GetType("System.Double"))
        result.Columns.Add("TOTAL", Type.GetType("System.Double"))

        Return result
    End Function


End Class
