''' <summary>
''' Builds an order from an open bill and splits it into one ticket per issuing station. Each
''' INIT_ALL_ method copies header fields from the bill and the till config, converts chosen bill
''' rows into ns_ rows through Add_Item_To_Narudzba, then calls Recalculate_TOTALS and FILL_ALL,
''' which rebuilds NarudzbaList from ArticleDTable_Full. The methods differ only in which rows they
''' take and in action type, and the cancellation one also negates amounts. No method here sets
''' Broj_Total, Broj_Dnevni or Vrijeme: FILL_ALL copies their current values, and
''' REFILL_NARUDZBA_ITEMS_NUMBERS later pushes new numbers into existing tickets.
''' </summary>
Public Class cls_man_NARUDZBA_Full
    Public ID As Integer = -1
    ''' <summary>
    ''' Copy of the bill's whole item view (ToTable makes a new table), kept in wkss_ columns
    ''' whatever rows the order takes; Get_Narudzba_Ukupna_GRUPIRANE_STAVKE reads it.
    ''' </summary>
    Public OtvRacun_ArticleDTable_Full As DataTable
    ''' <summary>
    ''' The order's own rows in ns_ columns; FILL_ALL and Recalculate_TOTALS read only this table.
    ''' </summary>
    Public ArticleDTable_Full As DataTable
    ''' <summary>
    ''' Copied into each ticket when FILL_ALL creates it and again by REFILL_NARUDZBA_ITEMS_NUMBERS.
    ''' </summary>
    Public Broj_Total As Integer
    Public Broj_Dnevni As Integer
    ''' <summary>
    ''' Copied only into newly created tickets; REFILL_NARUDZBA_ITEMS_NUMBERS does not push it.
    ''' </summary>
    Public Vrijeme As Date
    Public Nadnevak As Date
    Public Konobar_ID As Integer
    Public Konobar_Name As String
    Public Konobar_Oznaka As String
    Public Stol_ID As Integer
    Public Stol_Number As Integer
    Public Stol_Name As String
    Public Kasa_ID As Integer
    Public Kasa_Name As String
    Public Napomena As String
    ''' <summary>
    ''' Set by Recalculate_TOTALS: the two sums are rounded to 2 decimals and Total_Popust is the
    ''' discount as a percentage of Total_Bez_Popusta.
    ''' </summary>
    Public Total_Bez_Popusta As Double
    Public Total_Ukupno As Double
    Public Total_Popust As Double
    ''' <summary>
    ''' str_LogOrders_INSERT after either issuing initializer, str_LogOrders_CANCEL after
    ''' cancellation; FILL_ALL copies it into each ticket.
    ''' </summary>
    Public str_ACTION_TYPE As String
    Public Is_Copy As Boolean
    'PRINTERS
    Public NarudzbaPrinterObj As cls_man_NARUDZBA_Item
    'Mjesta izdavanja
    Public NarudzbaList As New List(Of cls_man_NARUDZBA_Item)
    ''' <summary>
    ''' Seeds an empty order table so the totals and ticket methods find a table even before an
    ''' initializer runs; a failure is logged, not thrown.
    ''' </summary>
    Public Sub New()
        Try
            ArticleDTable_Full = mod_DATATABLE_GET_EMPTY.mod_datatables_empty_Get_NARUDZBA_STAVKE
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("54408980" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub INIT_ALL_NARUDZBA_IZDAVANJE(ByVal in_OtvRacun As cls_main_OTVORENI_RACUN)
        Try
            'HEADER
            Konobar_ID = in_OtvRacun.Konobar_ID
            Konobar_Name = in_OtvRacun.Konobar_Name
            Konobar_Oznaka = in_OtvRacun.Konobar_Oznaka
            Stol_ID = in_OtvRacun.Stol_ID
            Stol_Number = in_OtvRacun.Stol_Number
            Stol_Name = in_OtvRacun.Stol_Name

            Kasa_ID = varConfig_KASA_INFO.Kasa_ID
            Kasa_Name = varConfig_KASA_INFO.Kasa_Name
            Napomena = in_OtvRacun.Napomena
            Is_Copy = False
            str_ACTION_TYPE = str_LogOrders_INSERT

            'ITEMS 
            OtvRacun_ArticleDTable_Full = in_OtvRacun.Stavke_DView.ToTable
            ' A fresh table on each call, so rerunning an initializer replaces the previous rows
            ' instead of appending to them.
            ArticleDTable_Full = mod_DATATABLE_GET_EMPTY.mod_datatables_empty_Get_NARUDZBA_STAVKE


            ' Only rows Get_STAVKE returns for NENARUCENE become order rows; the snapshot above
            ' still holds all of them.
            Dim varItems_DTable As DataTable = in_OtvRacun.Get_STAVKE(Enum_STAVKE_OTVORENOG_RACUNA.NENARUCENE)
            For Each row As DataRow In varItems_DTable.Rows
                ' A missing column in Add_Item_To_Narudzba throws here and is logged, so the rows
                ' added so far stay while totals and tickets are not rebuilt.
                Add_Item_To_Narudzba(ArticleDTable_Full, row)
            Next
            ' Order totals first; FILL_ALL then clears and rebuilds the tickets, each totalling
            ' its own rows.
            Recalculate_TOTALS()
            FILL_ALL()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("54408980" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub INIT_ALL_NARUDZBA_IZDAVANJE_PONOVNO(ByVal in_OtvRacun As cls_main_OTVORENI_RACUN)
        Try
            'HEADER
            Konobar_ID = in_OtvRacun.Konobar_ID
            Konobar_Name = in_OtvRacun.Konobar_Name
            Konobar_Oznaka = in_OtvRacun.Konobar_Oznaka
            Stol_ID = in_OtvRacun.Stol_ID
            Stol_Number = in_OtvRacun.Stol_Number
            Stol_Name = in_OtvRacun.Stol_Name
            Kasa_ID = varConfig_KASA_INFO.Kasa_ID
            Kasa_Name = varConfig_KASA_INFO.Kasa_Name
            Napomena = in_OtvRacun.Napomena
            Is_Copy = False
            str_ACTION_TYPE = str_LogOrders_INSERT
            'ITEMS 
            OtvRacun_ArticleDTable_Full = in_OtvRacun.Stavke_DView.ToTable
            ArticleDTable_Full = mod_DATATABLE_GET_EMPTY.mod_datatables_empty_Get_NARUDZBA_STAVKE
            ' Differs from INIT_ALL_NARUDZBA_IZDAVANJE only in passing SVE instead of NENARUCENE
            ' to Get_STAVKE.
            Dim varItems_DTable As DataTable = in_OtvRacun.Get_STAVKE(Enum_STAVKE_OTVORENOG_RACUNA.SVE)
            For Each row As DataRow In varItems_DTable.Rows
                Add_Item_To_Narudzba(ArticleDTable_Full, row)
            Next
            Recalculate_TOTALS()
            FILL_ALL()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("54408980" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Takes the rows to cancel from the caller rather than from Get_STAVKE; they must carry the
    ''' bill columns Add_Item_To_Narudzba reads.
    ''' </summary>
    Public Sub INIT_ALL_NARUDZBA_PONISTAVANJE(ByVal in_OtvRacun As cls_main_OTVORENI_RACUN, ByVal in_StavkeZaPonistavanje_DTable As DataTable)
        Try
            'HEADER
            Konobar_ID = in_OtvRacun.Konobar_ID
            Konobar_Name = in_OtvRacun.Konobar_Name
            Konobar_Oznaka = in_OtvRacun.Konobar_Oznaka
            Stol_ID = in_OtvRacun.Stol_ID
            Stol_Number = in_OtvRacun.Stol_Number
            Stol_Name = in_OtvRacun.Stol_Name
            Kasa_ID = varConfig_KASA_INFO.Kasa_ID
            Kasa_Name = varConfig_KASA_INFO.Kasa_Name
            Napomena = in_OtvRacun.Napomena
            Is_Copy = False
            str_ACTION_TYPE = str_LogOrders_CANCEL
            'ITEMS 
            OtvRacun_ArticleDTable_Full = in_OtvRacun.Stavke_DView.ToTable
            ArticleDTable_Full = mod_DATATABLE_GET_EMPTY.mod_datatables_empty_Get_NARUDZBA_STAVKE
            For Each row As DataRow In in_StavkeZaPonistavanje_DTable.Rows
                Add_Item_To_Narudzba(ArticleDTable_Full, row)
            Next
            'PUNIM BROJKE ZA PONISTAVANJE
            For Each item As DataRow In ArticleDTable_Full.Rows
                ' Negation makes the cancellation totals negative: quantity 2, 20.00 before and
                ' 15.00 after discount become -2, -20.00 and -15.00, while Total_Popust stays 100
                ' - (-1500 / -20) = 25. Price and discount columns are not negated.
                item("ns_kolicina") = -1 * mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(item("ns_kolicina"))
                item("ns_iznos_bez_popusta") = -1 * mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(item("ns_iznos_bez_popusta"))
                item("ns_iznos") = -1 * mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(item("ns_iznos"))
            Next
            Recalculate_TOTALS()
            FILL_ALL()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("54408980" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Clears NarudzbaList, then sorts rows into tickets by station ID; later rows of a station join
    ''' its ticket. A new ticket takes its name from the first row of that station. Any exception is
    ''' swallowed.
    ''' </summary>
    Private Sub FILL_ALL()
        Try
            Dim varID As Integer
            Dim varNAME As String
            Dim varInRange As Boolean
            Dim varCurNARUDZBA_Item As cls_man_NARUDZBA_Item = Nothing
            NarudzbaList.Clear()
            For Each row As DataRow In ArticleDTable_Full.Rows
                varInRange = False
                varID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(row("ns_mi_id_fk"))
                varNAME = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(row("mi_oznaka"))
                ' A station ID of -1 skips the search, so each such row gets a ticket of its own.
                If varID <> -1 Then
                    For Each NARUDZBA_prin As cls_man_NARUDZBA_Item In NarudzbaList
                        If varID = NARUDZBA_prin.MjestoIzdavanja_ID Then
                            varCurNARUDZBA_Item = NARUDZBA_prin
                            varInRange = True
                        End If
                    Next
                End If
                If varInRange = False Then
                    ' Header fields are copied once at creation; later rows of the same station do
                    ' not change them.
                    varCurNARUDZBA_Item = New cls_man_NARUDZBA_Item
                    varCurNARUDZBA_Item.Vrijeme = Vrijeme
                    varCurNARUDZBA_Item.Broj_Total = Broj_Total
                    varCurNARUDZBA_Item.Broj_Dnevni = Broj_Dnevni
                    varCurNARUDZBA_Item.MjestoIzdavanja_ID = varID
                    varCurNARUDZBA_Item.MjestoIzdavanja_Name = varNAME
                    varCurNARUDZBA_Item.Konobar_ID = Konobar_ID
                    varCurNARUDZBA_Item.Konobar_Name = Konobar_Name
                    varCurNARUDZBA_Item.Konobar_Oznaka = Konobar_Oznaka
                    varCurNARUDZBA_Item.Stol_ID = Stol_ID
                    varCurNARUDZBA_Item.Stol_Number = Stol_Number
                    varCurNARUDZBA_Item.Stol_Name = Stol_Name
                    varCurNARUDZBA_Item.Kasa_ID = Kasa_ID
                    varCurNARUDZBA_Item.Kasa_Name = Kasa_Name
                    varCurNARUDZBA_Item.str_ACTION_TYPE = str_ACTION_TYPE
                    NarudzbaList.Add(varCurNARUDZBA_Item)
                End If
                ' ImportRow adds a copy, so changing a ticket's rows does not touch
                ' ArticleDTable_Full.
                varCurNARUDZBA_Item.ArticleDTable.ImportRow(row)
            Next
            For Each NARUDZBA_prin As cls_man_NARUDZBA_Item In NarudzbaList
                NARUDZBA_prin.Recalculate_TOTALS()
            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Only the two numbers are pushed into existing tickets; Vrijeme and the other header fields
    ''' stay as FILL_ALL copied them.
    ''' </summary>
    Public Sub REFILL_NARUDZBA_ITEMS_NUMBERS()
        Try
            For Each NARUDZBA_prin As cls_man_NARUDZBA_Item In NarudzbaList
                NARUDZBA_prin.Broj_Total = Broj_Total
                NARUDZBA_prin.Broj_Dnevni = Broj_Dnevni
            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sums both amount columns over all rows, rounds each sum to 2 decimals, then derives the
    ''' discount: 20.00 before and 15.00 after gives 100 - (1500 / 20) = 25. A zero total before
    ''' discount, or no table, gives 0 instead of dividing.
    ''' </summary>
    Public Sub Recalculate_TOTALS()
        Try
            Total_Bez_Popusta = 0
            Total_Ukupno = 0
            If Not ArticleDTable_Full Is Nothing Then
                Dim varRows As Integer = ArticleDTable_Full.Rows.Count
                Dim i As Integer
                For i = 0 To varRows - 1 Step 1
                    Total_Bez_Popusta += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ArticleDTable_Full.Rows(i)("ns_iznos_bez_popusta"))
                    Total_Ukupno += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ArticleDTable_Full.Rows(i)("ns_iznos"))
                Next
            End If
            Total_Bez_Popusta = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Total_Bez_Popusta, 2)
            Total_Ukupno = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(Total_Ukupno, 2)
            If Total_Bez_Popusta <> 0 Then
                Total_Popust = 100 - (((Total_Ukupno * 100.0R) / Total_Bez_Popusta))
            Else
                Total_Popust = 0
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Maps one bill row (wkss_, ar_ and mi_ columns) onto a new row of the given table and appends
    ''' it. Values are copied as they are, so DBNull stays DBNull, and the two key columns are set
    ''' to DBNull.Value.
    ''' </summary>
    Public Sub Add_Item_To_Narudzba(ByRef in_ArticleDTable_Full As DataTable, ByVal in_CurRow As DataRow)
        Dim varNewRow As DataRow = in_ArticleDTable_Full.NewRow
        varNewRow("ns_id_pk") = DBNull.Value
        varNewRow("ns_nz_id_fk") = DBNull.Value
        varNewRow("ns_ar_id_fk") = in_CurRow("wkss_artikal_id_fk")
        varNewRow("ns_napomena") = in_CurRow("wkss_nar_napomena")
        varNewRow("ns_ar_cijena") = in_CurRow("wkss_cijena")
        varNewRow("ns_kolicina") = in_CurRow("wkss_kolicina")
        varNewRow("ns_popust") = in_CurRow("wkss_popust")
        varNewRow("ns_iznos_bez_popusta") = in_CurRow("wkss_iznos_bez_popusta")
        varNewRow("ns_iznos") = in_CurRow("wkss_iznos")
        ' This station ID and mi_oznaka below are the grouping key and ticket name FILL_ALL uses.
        varNewRow("ns_mi_id_fk") = in_CurRow("ar_mjesto_izdavanja_fk")
        varNewRow("ar_sifra") = in_CurRow("ar_sifra")
        varNewRow("ar_naziv") = in_CurRow("ar_naziv")
        varNewRow("ar_jmj") = in_CurRow("ar_jmj")
        varNewRow("ns_priority") = in_CurRow("wkss_nar_slijed_priority")
        varNewRow("ns_naziv_long") = in_CurRow("wkss_nar_slijed_name")
        varNewRow("ns_naziv_short") = in_CurRow("wkss_nar_slijed_oznaka")
        varNewRow("mi_oznaka") = in_CurRow("mi_oznaka")
        varNewRow("ns_vrijeme_izdavanja") = in_CurRow("wkss_nar_vrijeme_izdavanja")
        varNewRow("ns_vrijeme_prihvacanja") = in_CurRow("wkss_nar_vrijeme_prihvacanja")
        varNewRow("ns_vrijeme_spremnosti") = in_CurRow("wkss_nar_vrijeme_spremnosti")
        varNewRow("ns_vrijeme_dostave") = in_CurRow("wkss_nar_vrijeme_dostave")
        varNewRow("ns_status") = in_CurRow("wkss_nar_status")
        in_ArticleDTable_Full.Rows.Add(varNewRow)
    End Sub
    ''' <summary>
    ''' Merges the snapshot into one row per article ID and price, summing quantity and both
    ''' amounts, while other columns keep the first row's values. Article 7 at 2.50 with quantities
    ''' 1 and 2 gives one row of 3; at 3.00 it stays separate. An initializer must run first, or the
    ''' snapshot is Nothing and Clone throws.
    ''' </summary>
    Public Function Get_Narudzba_Ukupna_GRUPIRANE_STAVKE() As DataTable
        Dim varDTable As DataTable = OtvRacun_ArticleDTable_Full.Clone
        Dim varStr_ID As Integer
        Dim varStr_Cijena As Double
        Dim varNarudzba_ID As Integer
        Dim varNarudzba_Cijena As Double
        Dim varFound As Boolean
        For Each row_narudz As DataRow In OtvRacun_ArticleDTable_Full.Rows
            varFound = False
            varStr_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(row_narudz("wkss_artikal_id_fk"))
            varStr_Cijena = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(row_narudz("wkss_cijena"))
            For Each varRow_test As DataRow In varDTable.Rows
                varNarudzba_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(varRow_test("wkss_artikal_id_fk"))
                varNarudzba_Cijena = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(varRow_test("wkss_cijena"))
                If varStr_ID = varNarudzba_ID And varStr_Cijena = varNarudzba_Cijena Then
                    varRow_test("wkss_kolicina") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(varRow_test("wkss_kolicina")) + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(row_narudz("wkss_kolicina"))
                    varRow_test("wkss_iznos_bez_popusta") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(varRow_test("wkss_iznos_bez_popusta")) + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(row_narudz("wkss_iznos_bez_popusta"))
                    varRow_test("wkss_iznos") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(varRow_test("wkss_iznos")) + mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(row_narudz("wkss_iznos"))
                    varFound = True
                    Exit For
                End If
            Next
            If varFound = False Then
                ' ImportRow adds a copy, so the summing above changes the result table, never the
                ' snapshot.
                varDTable.ImportRow(row_narudz)
            End If
        Next
        Return varDTable
    End Function
End Class
