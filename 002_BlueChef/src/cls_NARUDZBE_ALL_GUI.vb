''' <summary>
''' Groups the rows of an order DataTable into one cls_NARUDZBA_ITEM_GUI per distinct order id, then
''' lays the order panels out in columns inside one master panel. INIT_ALL must run first: it keeps
''' the table, registers panel_MASTER with mod_GUI_NARUDZBA, groups every row through
''' Insert_Or_Update_NARUDZBA_FROM_DATAROW, recalculates each order, fills graphics for a configured
''' number of orders and totals the order and item counters. Add_NARUDZBA_PANEL_Into_MASTER_PANEL
''' then puts each order's panel into panel_MASTER, and Redisplay_ALL_NARUDZBA positions and sizes
''' those panels for a given display size. The list of orders and panel_MASTER are the state all of
''' these methods share.
''' </summary>
Public Class cls_NARUDZBE_ALL_GUI
    ''' <summary>
    ''' Holds the table last passed to INIT_ALL.
    ''' </summary>
    Public DTable_Full As DataTable

    ''' <summary>
    ''' One entry per distinct order id, in the order each id first appears in the table; grouping,
    ''' counting, layout and lookup all walk this list in that order.
    ''' </summary>
    Public PubVar_ListOf_NARUDZBE As New List(Of cls_NARUDZBA_ITEM_GUI)

    ''' <summary>
    ''' Container for every order panel; its height follows the display height and its width grows
    ''' to fit however many columns the layout needs.
    ''' </summary>
    Public panel_MASTER As New Panel

    ''' <summary>
    ''' Order totals set by INIT_ALL: all orders, orders with nothing in preparation, and orders
    ''' with something still in preparation.
    ''' </summary>
    Public Count_NARUDZBE_UKUPNO As Integer
    Public Count_NARUDZBE_GOTOVO As Integer
    Public Count_NARUDZBE_CEKANJE As Integer

    ''' <summary>
    ''' Item totals set by INIT_ALL, summed from each order's own counters.
    ''' </summary>
    Public Count_ITEMS_UKUPNO As Integer
    Public Count_ITEMS_GOTOVO As Integer
    Public Count_ITEMS_CEKANJE As Integer


    ''' <summary>
    ''' The list is not cleared here, so rows are merged into any orders already in it by matching
    ''' id.
    ''' </summary>
    Public Sub INIT_ALL(in_DTable As DataTable)

        DTable_Full = in_DTable

        ' *** UI PANEL STORAGE INIT
        mod_GUI_NARUDZBA.SET_GUI_NARUDZBA_MAIN_PANEL_MASTER(panel_MASTER)

        ' *** CIJELI DTABLE U LISTU NARUDZBA
        For Each row_Item As DataRow In in_DTable.Rows
            ' Each row either starts a new order or is appended to the order with the same id.
            Insert_Or_Update_NARUDZBA_FROM_DATAROW(row_Item)
        Next

        ' *** RECALCULATE ALL
        For Each Item As cls_NARUDZBA_ITEM_GUI In PubVar_ListOf_NARUDZBE
            ' Runs only after every row has been grouped, so each order has all of its item rows
            ' before the display and counting steps below read its var_Count_ fields.
            Item.Recalculate_REST()
        Next

        ' *** GUI
        Dim count As Integer = 0
        For Each Item As cls_NARUDZBA_ITEM_GUI In PubVar_ListOf_NARUDZBE
            ' With this setting on, orders with nothing in preparation are not filled and do not
            ' count toward the limit.
            If mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_All_PRIKAZ_SAMO_NEDOVRSENIH_NARUDZBI Then
                If Item.var_Count_U_PRIPREMI <> 0 Then
                    ' *** fill only g_all
                    Item.Fill_GRAPHIC_ALL()
                    count = count + 1
                End If
            Else
                ' *** fill only g_all
                Item.Fill_GRAPHIC_ALL()
                count = count + 1
            End If

            ' *** LIMITIRANI BROJ PRIKAZA NARUDZBI
            If count >= mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_All_MAX_BROJ_PRIKAZANIH_NARUDZBI Then
                Exit For
            End If
        Next

        ' *** ITEMS & NARUDZBA COUNTING
        Count_NARUDZBE_UKUPNO = 0
        Count_NARUDZBE_GOTOVO = 0
        Count_NARUDZBE_CEKANJE = 0

        Count_ITEMS_UKUPNO = 0
        Count_ITEMS_GOTOVO = 0
        Count_ITEMS_CEKANJE = 0
        ' Covers every order in the list, not only those filled above, so totals include orders
        ' beyond the display limit.
        For Each Item As cls_NARUDZBA_ITEM_GUI In PubVar_ListOf_NARUDZBE

            ' *** ITEMS & NARUDZBA COUNTING
            Count_ITEMS_UKUPNO += Item.var_Count_UKUPNO
            Count_ITEMS_GOTOVO += Item.var_Count_ISPORUCENO
            Count_ITEMS_CEKANJE += Item.var_Count_U_PRIPREMI

            Count_NARUDZBE_UKUPNO += 1
            ' An order counts as done when none of its items are in preparation. Example: orders
            ' with 0, 2 and 0 items in preparation give 3 total, 2 done and 1 waiting.
            If Item.var_Count_U_PRIPREMI = 0 Then
                Count_NARUDZBE_GOTOVO += 1
            Else
                Count_NARUDZBE_CEKANJE += 1

            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads the order id from the row, optionally drops rows that are already ready, then either
    ''' appends the row to the order with that id or creates a new order for it. Header fields are
    ''' taken from the row in both branches.
    ''' </summary>
    Private Sub Insert_Or_Update_NARUDZBA_FROM_DATAROW(inRow As DataRow)

        ' ***** UMETANJE ILI UPDATE-ANJE SINGLE ITEMA PRIKAZA

        Dim _narudzba_id As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Item("wkss_nar_ns_id_pk"))
        Dim oneItem As DataRowView
        Dim Is_Narudzba_Found As Boolean = False

        '' ***** GRUPIRANJE PO NARUDZBA_ID

        ' *** Par_Show_DONE_ITEMS = 0
        If mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ITEM_Prikaz_SAMO_NEDOVRSENE Then
            ' A readiness time whose year is not 1 is treated as set, so the row is dropped; rows
            ' converting to a date in year 1 (DateTime's minimum year) are kept. If every row of
            ' an order is dropped, that order never enters the list.
            If mod_convert_data_DB_To_APP_Get_DATE(inRow.Item("wkss_nar_vrijeme_spremnosti")).Year <> 1 Then
                Exit Sub
            End If
        End If


        ' Linear search; the first order with a matching id is used and the loop exits at once.
        For Each ItemNarudzba As cls_NARUDZBA_ITEM_GUI In PubVar_ListOf_NARUDZBE
            If ItemNarudzba.var_NARUDZBA_ID = _narudzba_id Then
                ' *** Exisitng ITEM

                ' *** GRUPIRANJE
                ItemNarudzba.var_OTVORENI_RACUN_ID = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Item("wks_id_pk"))
                ItemNarudzba.var_KONOBAR_ID = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Item("wks_konobar_id_fk"))
                ItemNarudzba.var_KONOBAR_NAME = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Item("kn_name"))
                ItemNarudzba.var_STOL_ID = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Item("wks_stol_id_fk"))
                ItemNarudzba.var_STOL_BROJ = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Item("st_name"))
                ItemNarudzba.var_STOL_NAME = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Item("st_description"))

                ItemNarudzba.var_VRIJEME = mod_convert_data_DB_To_APP_Get_DATE(inRow.Item("wks_vrijeme"))
                ItemNarudzba.var_NAPOMENA = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Item("wks_napomena"))
                ItemNarudzba.var_IS_USED = mod_convert_data_DB_To_APP_Get_BOOLEAN(inRow.Item("wks_is_used"))

                ' Reassigns the same id the order was just matched on.
                ItemNarudzba.var_NARUDZBA_ID = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Item("wkss_nar_ns_id_pk"))
                ItemNarudzba.var_NARUDZBA_BROJ = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Item("nz_broj_dnevni"))
                ItemNarudzba.var_NARUDZBA_BROJ_FULL = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Item("nz_broj_full"))

                ' *** KOPIRANJE DATAROW VIEW-A U MASTER
                oneItem = ItemNarudzba.Var_STAVKE_DView.AddNew
                oneItem.Item("wkss_id_pk") = inRow.Item("wkss_id_pk")
                oneItem.Item("wkss_wks_id_fk") = inRow.Item("wkss_wks_id_fk")
                oneItem.Item("wkss_artikal_id_fk") = inRow.Item("wkss_artikal_id_fk")
                oneItem.Item("wkss_pdv_id_fk") = inRow.Item("wkss_pdv_id_fk")
                oneItem.Item("wkss_pnp_id_fk") = inRow.Item("wkss_pnp_id_fk")
                oneItem.Item("wkss_kolicina") = inRow.Item("wkss_kolicina")
                oneItem.Item("wkss_popust") = inRow.Item("wkss_popust")
                oneItem.Item("wkss_cijena_bez_popusta") = inRow.Item("wkss_cijena_bez_popusta")
                oneItem.Item("wkss_cijena") = inRow.Item("wkss_cijena")
                oneItem.Item("wkss_pdv") = inRow.Item("wkss_pdv")
                oneItem.Item("wkss_pnp") = inRow.Item("wkss_pnp")
                oneItem.Item("wkss_iznos_bez_popusta") = inRow.Item("wkss_iznos_bez_popusta")
                oneItem.Item("wkss_iznos") = inRow.Item("wkss_iznos")

                oneItem.Item("wkss_nar_ns_id_pk") = inRow.Item("wkss_nar_ns_id_pk")
                oneItem.Item("wkss_nar_naruceno") = inRow.Item("wkss_nar_naruceno")
                oneItem.Item("wkss_nar_status") = inRow.Item("wkss_nar_status")
                oneItem.Item("wkss_nar_napomena") = inRow.Item("wkss_nar_napomena")
                oneItem.Item("wkss_nar_vrijeme_izdavanja") = inRow.Item("wkss_nar_vrijeme_izdavanja")
                oneItem.Item("wkss_nar_vrijeme_prihvacanja") = inRow.Item("wkss_nar_vrijeme_prihvacanja")
                oneItem.Item("wkss_nar_vrijeme_spremnosti") = inRow.Item("wkss_nar_vrijeme_spremnosti")
                oneItem.Item("wkss_nar_vrijeme_dostave") = inRow.Item("wkss_nar_vrijeme_dostave")
                oneItem.Item("wkss_nar_slijed_priority") = inRow.Item("wkss_nar_slijed_priority")
                oneItem.Item("wkss_nar_slijed_name") = inRow.Item("wkss_nar_slijed_name")
                oneItem.Item("wkss_nar_slijed_oznaka") = inRow.Item("wkss_nar_slijed_oznaka")
                oneItem.Item("ar_sifra") = inRow.Item("ar_sifra")
                oneItem.Item("ar_barcode") = inRow.Item("ar_barcode")
                oneItem.Item("ar_naziv") = inRow.Item("ar_naziv")
                oneItem.Item("ar_jmj") = inRow.Item("ar_jmj")
                oneItem.Item("ar_cijena") = inRow.Item("ar_cijena")
                oneItem.Item("ar_cijena_popust") = inRow.Item("ar_cijena_popust")
                oneItem.Item("ar_cijena_popust_2") = inRow.Item("ar_cijena_popust_2")
                oneItem.Item("ar_cijena_popust_3") = inRow.Item("ar_cijena_popust_3")
                oneItem.Item("ar_mjesto_izdavanja_fk") = inRow.Item("ar_mjesto_izdavanja_fk")
                oneItem.Item("gpdv_postotak") = inRow.Item("gpdv_postotak")
                oneItem.Item("gpdv_name") = inRow.Item("gpdv_name")
                oneItem.Item("gpnp_postotak") = inRow.Item("gpnp_postotak")
                oneItem.Item("gpnp_name") = inRow.Item("gpnp_name")
                oneItem.Item("mi_oznaka") = inRow.Item("mi_oznaka")
                oneItem.Item("wks_id_pk") = inRow.Item("wks_id_pk")
                oneItem.Item("wks_konobar_id_fk") = inRow.Item("wks_konobar_id_fk")
                oneItem.Item("wks_stol_id_fk") = inRow.Item("wks_stol_id_fk")
                oneItem.Item("wks_vrijeme") = inRow.Item("wks_vrijeme")
                oneItem.Item("wks_napomena") = inRow.Item("wks_napomena")
                oneItem.Item("wks_is_used") = inRow.Item("wks_is_used")
                oneItem.Item("kn_name") = inRow.Item("kn_name")
                oneItem.Item("st_name") = inRow.Item("st_name")
                oneItem.Item("st_description") = inRow.Item("st_description")
                oneItem.Item("nz_broj_dnevni") = inRow.Item("nz_broj_dnevni")
                oneItem.Item("nz_broj_full") = inRow.Item("nz_broj_full")
                oneItem.EndEdit()

                ' Keeps the new-order branch below from also running for this row.
                Is_Narudzba_Found = True
                Exit For
            End If
        Next


        ' No order with this id yet: build one with the same header fields, add this row as its
        ' first item, then add it to the list so later rows with this id find it.
        If Not Is_Narudzba_Found Then
            ' *** New ITEM

            Dim newItem As New cls_NARUDZBA_ITEM_GUI

            newItem.var_OTVORENI_RACUN_ID = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Item("wks_id_pk"))
            newItem.var_KONOBAR_ID = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Item("wks_konobar_id_fk"))
            newItem.var_KONOBAR_NAME = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Item("kn_name"))
            newItem.var_STOL_ID = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Item("wks_stol_id_fk"))
            newItem.var_STOL_BROJ = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Item("st_name"))
            newItem.var_STOL_NAME = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Item("st_description"))

            newItem.var_VRIJEME = mod_convert_data_DB_To_APP_Get_DATE(inRow.Item("wks_vrijeme"))
            newItem.var_NAPOMENA = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Item("wks_napomena"))
            newItem.var_IS_USED = mod_convert_data_DB_To_APP_Get_BOOLEAN(inRow.Item("wks_is_used"))

            newItem.var_NARUDZBA_ID = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Item("wkss_nar_ns_id_pk"))
            newItem.var_NARUDZBA_BROJ = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Item("nz_broj_dnevni"))
            newItem.var_NARUDZBA_BROJ_FULL = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Item("nz_broj_full"))


            ' *** KOPIRANJE DATAROW VIEW-A U MASTER
            oneItem = newItem.Var_STAVKE_DView.AddNew
            oneItem.Item("wkss_id_pk") = inRow.Item("wkss_id_pk")
            oneItem.Item("wkss_wks_id_fk") = inRow.Item("wkss_wks_id_fk")
            oneItem.Item("wkss_artikal_id_fk") = inRow.Item("wkss_artikal_id_fk")
            oneItem.Item("wkss_pdv_id_fk") = inRow.Item("wkss_pdv_id_fk")
            oneItem.Item("wkss_pnp_id_fk") = inRow.Item("wkss_pnp_id_fk")
            oneItem.Item("wkss_kolicina") = inRow.Item("wkss_kolicina")
            oneItem.Item("wkss_popust") = inRow.Item("wkss_popust")
            oneItem.Item("wkss_cijena_bez_popusta") = inRow.Item("wkss_cijena_bez_popusta")
            oneItem.Item("wkss_cijena") = inRow.Item("wkss_cijena")
            oneItem.Item("wkss_pdv") = inRow.Item("wkss_pdv")
            oneItem.Item("wkss_pnp") = inRow.Item("wkss_pnp")
            oneItem.Item("wkss_iznos_bez_popusta") = inRow.Item("wkss_iznos_bez_popusta")
            oneItem.Item("wkss_iznos") = inRow.Item("wkss_iznos")

            oneItem.Item("wkss_nar_ns_id_pk") = inRow.Item("wkss_nar_ns_id_pk")
            oneItem.Item("wkss_nar_naruceno") = inRow.Item("wkss_nar_naruceno")
            oneItem.Item("wkss_nar_status") = inRow.Item("wkss_nar_status")
            oneItem.Item("wkss_nar_napomena") = inRow.Item("wkss_nar_napomena")
            oneItem.Item("wkss_nar_vrijeme_izdavanja") = inRow.Item("wkss_nar_vrijeme_izdavanja")
            oneItem.Item("wkss_nar_vrijeme_prihvacanja") = inRow.Item("wkss_nar_vrijeme_prihvacanja")
            oneItem.Item("wkss_nar_vrijeme_spremnosti") = inRow.Item("wkss_nar_vrijeme_spremnosti")
            oneItem.Item("wkss_nar_vrijeme_dostave") = inRow.Item("wkss_nar_vrijeme_dostave")
            oneItem.Item("wkss_nar_slijed_priority") = inRow.Item("wkss_nar_slijed_priority")
            oneItem.Item("wkss_nar_slijed_name") = inRow.Item("wkss_nar_slijed_name")
            oneItem.Item("wkss_nar_slijed_oznaka") = inRow.Item("wkss_nar_slijed_oznaka")
            oneItem.Item("ar_sifra") = inRow.Item("ar_sifra")
            oneItem.Item("ar_barcode") = inRow.Item("ar_barcode")
            oneItem.Item("ar_naziv") = inRow.Item("ar_naziv")
            oneItem.Item("ar_jmj") = inRow.Item("ar_jmj")
            oneItem.Item("ar_cijena") = inRow.Item("ar_cijena")
            oneItem.Item("ar_cijena_popust") = inRow.Item("ar_cijena_popust")
            oneItem.Item("ar_cijena_popust_2") = inRow.Item("ar_cijena_popust_2")
            oneItem.Item("ar_cijena_popust_3") = inRow.Item("ar_cijena_popust_3")
            oneItem.Item("ar_mjesto_izdavanja_fk") = inRow.Item("ar_mjesto_izdavanja_fk")
            oneItem.Item("gpdv_postotak") = inRow.Item("gpdv_postotak")
            oneItem.Item("gpdv_name") = inRow.Item("gpdv_name")
            oneItem.Item("gpnp_postotak") = inRow.Item("gpnp_postotak")
            oneItem.Item("gpnp_name") = inRow.Item("gpnp_name")
            oneItem.Item("mi_oznaka") = inRow.Item("mi_oznaka")
            oneItem.Item("wks_id_pk") = inRow.Item("wks_id_pk")
            oneItem.Item("wks_konobar_id_fk") = inRow.Item("wks_konobar_id_fk")
            oneItem.Item("wks_stol_id_fk") = inRow.Item("wks_stol_id_fk")
            oneItem.Item("wks_vrijeme") = inRow.Item("wks_vrijeme")
            oneItem.Item("wks_napomena") = inRow.Item("wks_napomena")
            oneItem.Item("wks_is_used") = inRow.Item("wks_is_used")
            oneItem.Item("kn_name") = inRow.Item("kn_name")
            oneItem.Item("st_name") = inRow.Item("st_name")
            oneItem.Item("st_description") = inRow.Item("st_description")
            oneItem.Item("nz_broj_dnevni") = inRow.Item("nz_broj_dnevni")
            oneItem.Item("nz_broj_full") = inRow.Item("nz_broj_full")

            oneItem.EndEdit()

            ' Added only once its header and first row are in place.
            PubVar_ListOf_NARUDZBE.Add(newItem)
        End If

    End Sub

    ''' <summary>
    ''' Adds every order panel in list order, whether or not its graphics were filled in INIT_ALL.
    ''' </summary>
    Public Sub Add_NARUDZBA_PANEL_Into_MASTER_PANEL()

        ' ****** SVAKI NARUDZBA PANEL ADD-ANJE U MASTER PANEL STORAGE


        Try
            ' An exception stops the loop and is swallowed, leaving earlier panels added and later
            ' ones not.
            For Each oneItem As cls_NARUDZBA_ITEM_GUI In PubVar_ListOf_NARUDZBE
                panel_MASTER.Controls.Add(oneItem.gui_panel_main)
            Next
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Column layout. Example with gap 10, display 200 wide and 516 high: the master is 500 high;
    ''' panels 300 and 250 high go to (10,10), then 320+250+10 &gt; 500 so the second moves to
    ''' (220,10); the master becomes 220+200+10 = 430 wide.
    ''' </summary>
    Public Sub Redisplay_ALL_NARUDZBA(in_Display_width As Integer, in_Display_heigth As Integer)

        ' ***** REDISPLAY _ ALL_NARUDZBA
    
        Try

            ' The master is kept 16 pixels shorter than the given display height.
            panel_MASTER.Height = in_Display_heigth - 16


            Dim Pozicija_X As Integer = mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_RAZMAK
            Dim Pozicija_Y As Integer = mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_RAZMAK
            Dim MASTER_width As Integer = Pozicija_X

            For Each oneItem_NARUZDZBA As cls_NARUDZBA_ITEM_GUI In PubVar_ListOf_NARUDZBE

                ' Orders without a panel are skipped and take no space in the layout.
                If oneItem_NARUZDZBA.gui_panel_main Is Nothing Then
                Else

                    ' *** WIDTH RESIZING
                    oneItem_NARUZDZBA.gui_panel_main.Width = in_Display_width

                    ' *** X, Y LOGIC SETTINGS
                    If Pozicija_Y = mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_RAZMAK Then
                    Else
                        ' Checked only when the panel is not at the top of a column, so a panel
                        ' taller than the master never starts an empty new column; it is shrunk
                        ' further down instead.
                        If Pozicija_Y + oneItem_NARUZDZBA.gui_panel_main.Height + mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_RAZMAK > panel_MASTER.Height Then
                            'New X position
                            Pozicija_X = Pozicija_X + in_Display_width + mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_RAZMAK
                            'New Y position
                            Pozicija_Y = mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_RAZMAK
                        End If
                    End If
                    ' Location is set before the height check, which reads it back.
                    oneItem_NARUZDZBA.gui_panel_main.Location = New Point(Pozicija_X, Pozicija_Y)


                    ' *** HEIGHT RESIZING
                    If oneItem_NARUZDZBA.gui_panel_main.Location.Y + oneItem_NARUZDZBA.gui_panel_main.Height + mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_RAZMAK > panel_MASTER.Height Then
                        ' Clips the panel to the master's bottom minus the gap. Example: master
                        ' 500, Y 10, gap 10, height 600 gives height 480.
                        oneItem_NARUZDZBA.gui_panel_main.Height = panel_MASTER.Height - oneItem_NARUZDZBA.gui_panel_main.Location.Y - mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_RAZMAK
                    End If


                    ' *** Y pozicija new line + margina
                    If mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_All_JEDNA_NARUDZBA_PO_KOLONI = False Then
                        ' Stacks the next panel below this one in the same column.
                        Pozicija_Y = Pozicija_Y + oneItem_NARUZDZBA.gui_panel_main.Height + mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_RAZMAK
                    Else
                        ' One-order-per-column mode: each panel starts the next column at the top.
                        Pozicija_Y = mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_RAZMAK
                        Pozicija_X = Pozicija_X + in_Display_width + mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_RAZMAK
                    End If


                    ' *** X pozicija gotova | MASTER WIDTH update
                    MASTER_width = oneItem_NARUZDZBA.gui_panel_main.Location.X + oneItem_NARUZDZBA.gui_panel_main.Width + mod_CONFIG_FILE.varConfig_SETTINGS.Cnfg_NARUDZBA_ALL_RAZMAK

                End If
            Next

            ' *** Dinamicko povecavanje MASTER-a horizontalno
            panel_MASTER.Width = MASTER_width

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns the first order in the list with this id, or Nothing when none matches.
    ''' </summary>
    Public Function Get_NARUDZBA_ITEM_By_ID(in_ID As Integer) As cls_NARUDZBA_ITEM_GUI
        Dim returnItem As cls_NARUDZBA_ITEM_GUI = Nothing
        For Each Item As cls_NARUDZBA_ITEM_GUI In PubVar_ListOf_NARUDZBE
            If in_ID = Item.var_NARUDZBA_ID Then
                returnItem = Item
                Exit For
            End If
        Next

        Return returnItem
    End Function

End Class
