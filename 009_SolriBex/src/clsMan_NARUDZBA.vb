' Converts the item rows of a cls_temp_racun into order rows and splits them into
' cls_man_NARUDZBA_Item objects, one per ns_mi_id_fk value. INIT_ALL_NARUDZBA_IZDAVANJE drives the
' flow. It snapshots the source rows and maps each one to an ns_ row through Add_Item_To_Narudzba.
' It then sums the totals, and FILL_ALL groups the rows into NarudzbaList and copies the header
' fields onto each item. Each item keeps its own ArticleDTable and totals, and Get_Slijedovi_DSet
' splits an item's rows further into one table per run of ns_naziv_long.
' Get_Narudzba_Ukupna_GRUPIRANE_STAVKE works on the untouched source snapshot instead.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Collections

Public Class cls_man_NARUDZBA_Full

    Public ID As Integer = -1

    ''' <summary>
    ''' Copy of the source bill rows with their rs_ columns, set by INIT_ALL_NARUDZBA_IZDAVANJE;
    ''' Get_Narudzba_Ukupna_GRUPIRANE_STAVKE needs it to be set first.
    ''' </summary>
    Public OtvRacun_ArticleDTable_Full As DataTable
    ''' <summary>
    ''' Converted ns_ rows for the whole order; FILL_ALL hands copies of these rows out to the items
    ''' in NarudzbaList.
    ''' </summary>
    Public ArticleDTable_Full As DataTable

    Public Broj_Total As Integer
    Public Broj_Dnevni As Integer
    Public Vrijeme As DateTime
    Public Nadnevak As DateTime

    Public Konobar_ID As Integer
    Public Konobar_Name As String
    Public Konobar_Oznaka As String

    Public Stol_ID As Integer
    Public Stol_Number As Integer
    Public Stol_Name As String

    Public Kasa_ID As Integer
    Public Kasa_Name As String

    Public Total_Bez_Popusta As Double
    Public Total_Ukupno As Double
    Public Total_Popust As Double

    Public str_ACTION_TYPE As String
    Public Is_Copy As Boolean

    Public NarudzbaPrinterObj As cls_man_NARUDZBA_Item

    ''' <summary>
    ''' FILL_ALL fills this with one item per ns_mi_id_fk value other than -1, plus one item per row
    ''' whose value is -1. The list is never cleared in this class, so a repeated initialisation
    ''' appends to it.
    ''' </summary>
    Public NarudzbaList As Generic.List(Of cls_man_NARUDZBA_Item) = New Generic.List(Of cls_man_NARUDZBA_Item)


    Public Sub New()
        Try
            ' Gives the table its column layout up front, so Recalculate_TOTALS and FILL_ALL find
            ' a table even if INIT_ALL_NARUDZBA_IZDAVANJE is never called. If this fails, the
            ' exception is swallowed and the field stays Nothing.
            Me.ArticleDTable_Full = mod_datatables_empty.mod_datatables_empty_Get_NARUDZBA_STAVKE
        Catch ex As Exception
            '222
            'no MsgBox needed.
        End Try
    End Sub

    ''' <summary>
    ''' The order of steps matters: rows must be converted before Recalculate_TOTALS and FILL_ALL
    ''' read ArticleDTable_Full. An exception in any step silently skips the remaining steps and
    ''' leaves the object partly filled.
    ''' </summary>
    Public Sub INIT_ALL_NARUDZBA_IZDAVANJE(ByVal in_Racun As cls_temp_racun)
        Try
            Me.Konobar_ID = in_Racun.Konobar_ID
            Me.Konobar_Name = in_Racun.Konobar_Name
            Me.Stol_ID = in_Racun.Stol_ID
            Me.Stol_Number = in_Racun.Stol_Number
            Me.Kasa_ID = in_Racun.Kasa_ID
            Me.Kasa_Name = in_Racun.Kasa_Name
            Me.Is_Copy = False

            Me.str_ACTION_TYPE = "IZDAVANJE"
            ' ToTable builds a separate table, so later edits to the bill's view do not reach this
            ' snapshot.
            Me.OtvRacun_ArticleDTable_Full = in_Racun.StavkeRacunaDView.ToTable

            ' A fresh empty table replaces whatever the constructor or an earlier call left, so
            ' only the current bill's rows are converted.
            Me.ArticleDTable_Full = mod_datatables_empty.mod_datatables_empty_Get_NARUDZBA_STAVKE

            Dim WorkDTable As DataTable = in_Racun.StavkeRacunaDView.ToTable
            For Each Workrow As DataRow In WorkDTable.Rows
                Me.Add_Item_To_Narudzba(Me.ArticleDTable_Full, Workrow)
            Next
            Me.Recalculate_TOTALS()
            ' FILL_ALL copies Vrijeme, Broj_Total and Broj_Dnevni with the values they hold now,
            ' and none of them is set in this method; numbers assigned afterwards reach the items
            ' through REFILL_NARUDZBA_ITEMS_NUMBERS.
            Me.FILL_ALL()

        Catch ex As Exception
            '222
            'no MsgBox needed.
        End Try
    End Sub

    ''' <summary>
    ''' Groups rows by ns_mi_id_fk. Rows with the same id share one item, and each row whose id is
    ''' -1 gets an item of its own because the search is skipped for it. Example: ids 4, 4, 7, -1,
    ''' -1 give four items holding 2, 1, 1 and 1 rows.
    ''' </summary>
    Private Sub FILL_ALL()
        Try
            Dim current_MjestoIzdavanja As Integer
            Dim current_MjestoIzdavanja_Name As String
            Dim CurDataNarudzbaItem As cls_man_NARUDZBA_Item = Nothing
            Dim Add_NEW As Boolean

            For Each WorkRow As DataRow In Me.ArticleDTable_Full.Rows

                Add_NEW = False

                current_MjestoIzdavanja = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(WorkRow("ns_mi_id_fk"))
                current_MjestoIzdavanja_Name = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(WorkRow("mi_oznaka"))

                If current_MjestoIzdavanja <> -1 Then

                    ' The loop never exits early, so if several items shared an id the last one
                    ' would win; this method creates at most one item per id other than -1.
                    For Each ExistingNarudzbaItem As cls_man_NARUDZBA_Item In Me.NarudzbaList
                        If current_MjestoIzdavanja = ExistingNarudzbaItem.MjestoIzdavanja_ID Then
                            CurDataNarudzbaItem = ExistingNarudzbaItem
                            ' Add_NEW set to True means an existing item was found, so no new item
                            ' is created below.
                            Add_NEW = True
                        End If
                    Next

                End If

                If Add_NEW = False Then
                    CurDataNarudzbaItem = New cls_man_NARUDZBA_Item

                    CurDataNarudzbaItem.Vrijeme = Me.Vrijeme
                    CurDataNarudzbaItem.Broj_Total = Me.Broj_Total
                    CurDataNarudzbaItem.Broj_Dnevni = Me.Broj_Dnevni
                    CurDataNarudzbaItem.MjestoIzdavanja_ID = current_MjestoIzdavanja
                    CurDataNarudzbaItem.MjestoIzdavanja_Name = current_MjestoIzdavanja_Name
                    CurDataNarudzbaItem.Konobar_ID = Me.Konobar_ID
                    CurDataNarudzbaItem.Konobar_Name = Me.Konobar_Name
                    CurDataNarudzbaItem.Konobar_Oznaka = Me.Konobar_Oznaka
                    CurDataNarudzbaItem.Stol_ID = Me.Stol_ID
                    CurDataNarudzbaItem.Stol_Number = Me.Stol_Number
                    CurDataNarudzbaItem.Stol_Name = Me.Stol_Name
                    CurDataNarudzbaItem.Kasa_ID = Me.Kasa_ID
                    CurDataNarudzbaItem.Kasa_Name = Me.Kasa_Name
                    CurDataNarudzbaItem.str_ACTION_TYPE = Me.str_ACTION_TYPE
                    Me.NarudzbaList.Add(CurDataNarudzbaItem)
                End If

                ' ImportRow adds a copy, so the items' tables and ArticleDTable_Full never share
                ' row objects.
                CurDataNarudzbaItem.ArticleDTable.ImportRow(WorkRow)
            Next

            ' Totals are computed after every row has been placed, so each item sums its complete
            ' set of rows.
            For Each NarudzbaItem As cls_man_NARUDZBA_Item In Me.NarudzbaList
                NarudzbaItem.Recalculate_TOTALS()
            Next

        Catch ex As Exception
            '222
            'no MsgBox needed.
        End Try
    End Sub

    ''' <summary>
    ''' Pushes the current Broj_Total and Broj_Dnevni onto every existing item; other copied fields
    ''' such as Vrijeme are not refreshed.
    ''' </summary>
    Public Sub REFILL_NARUDZBA_ITEMS_NUMBERS()
        Try
            For Each NarudzbaItem As cls_man_NARUDZBA_Item In Me.NarudzbaList
                NarudzbaItem.Broj_Total = Me.Broj_Total
                NarudzbaItem.Broj_Dnevni = Me.Broj_Dnevni
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sums ns_iznos_bez_popusta and ns_iznos over all rows, rounds both to two decimals, and
    ''' derives the overall discount percent from the rounded values. Example: 20.00 and 17.00 give
    ''' 100 - 100 * 17 / 20 = 15.
    ''' </summary>
    Public Sub Recalculate_TOTALS()
        Dim i, kol As Integer
        Try

            'get global total
            Me.Total_Bez_Popusta = 0
            Me.Total_Ukupno = 0
            If Me.ArticleDTable_Full IsNot Nothing Then
                kol = Me.ArticleDTable_Full.Rows.Count
                For i = 0 To kol - 1
                    Me.Total_Bez_Popusta = Me.Total_Bez_Popusta + mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.ArticleDTable_Full.Rows(i)("ns_iznos_bez_popusta"))
                    Me.Total_Ukupno = Me.Total_Ukupno + mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.ArticleDTable_Full.Rows(i)("ns_iznos"))
                Next
            End If

            Me.Total_Bez_Popusta = Math.Round(Total_Bez_Popusta, 2)
            Me.Total_Ukupno = Math.Round(Me.Total_Ukupno, 2)

            ' A zero base would divide by zero, so an empty or zero-priced order reports 0
            ' percent.
            If Me.Total_Bez_Popusta <> 0 Then
                Me.Total_Popust = 100 - 100 * Me.Total_Ukupno / Me.Total_Bez_Popusta
            Else
                Me.Total_Popust = 0
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Maps one source row with rs_ columns onto a new ns_ row and appends it. The ids, note,
    ''' priority, long and short names, unit and status start as DBNull, and ns_vrijeme_izdavanja
    ''' gets the current time. There is no Try here, so a missing column or a DBNull
    ''' rs_artikal_id_fk makes CInt or CStr throw to the caller.
    ''' </summary>
    Public Sub Add_Item_To_Narudzba(ByRef in_ArticleDTable_Full As DataTable, ByVal in_CurRow As DataRow)
        Dim WorkRow As DataRow
        WorkRow = in_ArticleDTable_Full.NewRow
        WorkRow("ns_id_pk") = System.DBNull.Value
        WorkRow("ns_nz_id_fk") = System.DBNull.Value
        WorkRow("ns_ar_id_fk") = in_CurRow("rs_artikal_id_fk")
        WorkRow("ns_napomena") = System.DBNull.Value
        WorkRow("ns_ar_cijena") = in_CurRow("rs_cijena")
        WorkRow("ns_kolicina") = in_CurRow("rs_kolicina")
        WorkRow("ns_popust") = in_CurRow("rs_popust")
        WorkRow("ns_iznos_bez_popusta") = in_CurRow("rs_iznos_bez_popusta")
        WorkRow("ns_iznos") = in_CurRow("rs_iznos")
        ' The ns_mi_id_fk value and its mi_oznaka label are looked up by article id on the main
        ' object; FILL_ALL later groups rows by this id.
        WorkRow("ns_mi_id_fk") = mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(mod_main_object.Current_MAIN_object.Get_MjestoIzdavanja_ID_By_Artikal_ID(CInt(in_CurRow("rs_artikal_id_fk"))))
        WorkRow("ar_sifra") = in_CurRow("ar_sifra")
        WorkRow("ar_naziv") = in_CurRow("ar_naziv")
        WorkRow("ar_jmj") = System.DBNull.Value
        WorkRow("ns_priority") = System.DBNull.Value
        WorkRow("ns_naziv_long") = System.DBNull.Value
        WorkRow("ns_naziv_short") = System.DBNull.Value
        WorkRow("mi_oznaka") = mod_convert_data.mod_convert_data_APP_To_DB_Get_TEXT(mod_main_object.Current_MAIN_object.Get_MjestoIzdavanja_NAME_By_Artikal_ID(CStr(in_CurRow("rs_artikal_id_fk"))))

        WorkRow("ns_vrijeme_izdavanja") = Now
        WorkRow("ns_vrijeme_prihvacanja") = System.DBNull.Value
        WorkRow("ns_vrijeme_spremnosti") = System.DBNull.Value
        WorkRow("ns_vrijeme_dostave") = System.DBNull.Value
        WorkRow("ns_status") = System.DBNull.Value

        in_ArticleDTable_Full.Rows.Add(WorkRow)
    End Sub

    ''' <summary>
    ''' Merges source rows that share both article id and price, summing the quantity and the two
    ''' amounts; every other column comes from the first row of each group. Example: article 5 at
    ''' 2.00 with quantities 1 and 2 yields one row with quantity 3. There is no Try here, and
    ''' OtvRacun_ArticleDTable_Full must already be set.
    ''' </summary>
    Public Function Get_Narudzba_Ukupna_GRUPIRANE_STAVKE() As DataTable
        Dim return_table As DataTable
        Dim already_exists As Boolean
        Dim current_artikal_id_fk As Integer
        Dim current_cijena As Double

        Dim temp_artikal_id_fk As Integer
        Dim temp_cijena As Double

        ' Clone copies only the columns, so the result starts empty and the snapshot itself is not
        ' changed.
        return_table = Me.OtvRacun_ArticleDTable_Full.Clone

        For Each item_row As DataRow In Me.OtvRacun_ArticleDTable_Full.Rows
            already_exists = False
            current_artikal_id_fk = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(item_row("rs_artikal_id_fk"))
            current_cijena = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(item_row("rs_cijena"))

            For Each group_row As DataRow In return_table.Rows
                temp_artikal_id_fk = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(group_row("rs_artikal_id_fk"))
                temp_cijena = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(group_row("rs_cijena"))

                ' Prices are compared exactly, so rows with different prices for one article stay
                ' separate.
                If (current_artikal_id_fk = temp_artikal_id_fk) And (current_cijena = temp_cijena) Then
                    ' CHANGE EXISTING ROW
                    group_row("rs_kolicina") = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(group_row("rs_kolicina")) + mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(item_row("rs_kolicina"))
                    group_row("rs_iznos_bez_popusta") = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(group_row("rs_iznos_bez_popusta")) + mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(item_row("rs_iznos_bez_popusta"))
                    group_row("rs_iznos") = mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(group_row("rs_iznos")) + mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(item_row("rs_iznos"))
                    already_exists = True
                    ' At most one group row can match, because a new group row is added only when
                    ' none matched.
                    Exit For
                End If
            Next

            If already_exists = False Then
                ' ImportRow copies the row, so later sums change the copy and leave the source row
                ' as it was.
                return_table.ImportRow(item_row)
            End If
        Next
        ' export
        Return return_table
    End Function

End Class

''' <summary>
''' Holds the rows of one ns_mi_id_fk group together with header values copied from
''' cls_man_NARUDZBA_Full.
''' </summary>
Public Class cls_man_NARUDZBA_Item

    Public ArticleDTable As DataTable

    Public Broj_Total As Integer
    Public Broj_Dnevni As Integer
    Public Vrijeme As DateTime

    Public MjestoIzdavanja_ID As Integer
    Public MjestoIzdavanja_Name As String

    Public Konobar_ID As Integer
    Public Konobar_Name As String
    Public Konobar_Oznaka As String

    Public Stol_ID As Integer
    Public Stol_Number As Integer
    Public Stol_Name As String

    Public Kasa_ID As Integer
    Public Kasa_Name As String

    Public Total_Bez_Popusta As Double
    Public Total_Ukupno As Double
    Public Total_Popust As Double

    Public str_ACTION_TYPE As String
    Public Is_Copy As Boolean


    Public Sub New()
        Me.ArticleDTable = mod_datatables_empty.mod_datatables_empty_Get_NARUDZBA_STAVKE
    End Sub

    ''' <summary>
    ''' Uses the same summing, rounding and percent rule as the parent's Recalculate_TOTALS, applied
    ''' to this item's rows only.
    ''' </summary>
    Public Sub Recalculate_TOTALS()
        Dim i, kol As Integer
        Try

            'get global total
            Me.Total_Bez_Popusta = 0
            Me.Total_Ukupno = 0
            If Me.ArticleDTable IsNot Nothing Then
                kol = Me.ArticleDTable.Rows.Count
                For i = 0 To kol - 1
                    Me.Total_Bez_Popusta = Me.Total_Bez_Popusta + mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.ArticleDTable.Rows(i)("ns_iznos_bez_popusta"))
                    Me.Total_Ukupno = Me.Total_Ukupno + mod_convert_data.mod_convert_data_DB_To_APP_Get_DOUBLE(Me.ArticleDTable.Rows(i)("ns_iznos"))
                Next
            End If

            Me.Total_Bez_Popusta = Math.Round(Total_Bez_Popusta, 2)
            Me.Total_Ukupno = Math.Round(Me.Total_Ukupno, 2)

            If Me.Total_Bez_Popusta <> 0 Then
                Me.Total_Popust = 100 - 100 * Me.Total_Ukupno / Me.Total_Bez_Popusta
            Else
                Me.Total_Popust = 0
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sorts the rows by ns_priority and starts a new table whenever ns_naziv_long differs from the
    ''' previous row. Each table takes that name as its TableName and the priority as its Namespace;
    ''' for example, priority 2 becomes "2". Returns Nothing if any step throws.
    ''' </summary>
    Public Function Get_Slijedovi_DSet() As DataSet
        Try
            Dim SRC_DViewFull As DataView
            Dim slijedovi_DSet As DataSet = New DataSet
            SRC_DViewFull = Me.ArticleDTable.DefaultView
            ' DefaultView is the table's shared view, so this sort stays on ArticleDTable after
            ' the call.
            SRC_DViewFull.Sort = "ns_priority"

            ' -2 marks that no row has been processed yet.
            Dim c_slijed_priority As Integer = -2
            Dim c_slijed_naziv_long As String = ""

            Dim n_slijed_priority As Integer = -2
            Dim n_slijed_naziv_long As String = ""

            Dim slijedTable As DataTable = Nothing

            Dim num_LOC_D_rows As Integer
            num_LOC_D_rows = SRC_DViewFull.Count

            Dim i As Integer
            For i = 0 To num_LOC_D_rows - 1

                n_slijed_priority = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(SRC_DViewFull.Item(i)("ns_priority"))
                n_slijed_naziv_long = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(SRC_DViewFull.Item(i)("ns_naziv_long"))

                ' A blank name falls back to a fixed table name, so every table gets a non-empty
                ' TableName.
                If n_slijed_naziv_long = "" Then
                    n_slijed_naziv_long = "BPOS_empty_table"
                End If

                If slijedTable Is Nothing Then
                    slijedTable = mod_datatables_empty.mod_datatables_empty_Get_NARUDZBA_STAVKE
                    slijedTable.TableName = n_slijed_naziv_long
                    slijedTable.Namespace = CType(n_slijed_priority, String)
                    slijedovi_DSet.Tables.Add(slijedTable)
                Else
                    ' Rows with the same name share a table only when they are adjacent after
                    ' sorting; a name that returns after a different one opens another table.
                    If n_slijed_naziv_long <> c_slijed_naziv_long And c_slijed_priority <> -2 Then
                        slijedTable = mod_datatables_empty.mod_datatables_empty_Get_NARUDZBA_STAVKE
                        slijedTable.TableName = n_slijed_naziv_long
                        slijedTable.Namespace = CType(n_slijed_priority, String)
                        slijedovi_DSet.Tables.Add(slijedTable)
                    End If
                End If

                slijedTable.ImportRow(SRC_DViewFull.Item(i).Row)


                c_slijed_priority = n_slijed_priority
                c_slijed_naziv_long = n_slijed_naziv_long
            Next

            Get_Slijedovi_DSet = slijedovi_DSet

        Catch ex As Exception
            Get_Slijedovi_DSet = Nothing

        End Try
    End Function

End Class
