' Turns a list of consumption records into the item table and totals of a receipt object. The
' constructor goes through each header row in the list, loads that record with its item rows
' through the database object, and feeds every item row to RacunStavke_AddOrUpdate_Item. That
' method either adds the quantity to a matching receipt row and recomputes its amounts, or copies
' the item in as a new row. Once all items are merged, the receipt's own Recalculate_ALL runs, and
' then Recalculate_Racun_TotalValues sets the totals and the discount percentage from the finished
' rows.
Imports BluePOS.cls_man_KONZUMACIJA_List
Public Class cls_man_KONZUMACIJA_Naplata


    Public KonzumacijeZaglavljeObj As cls_man_KONZUMACIJA_List
    Public racun_archive As cls_main_RACUN

    Public Sub New(ByVal in_Racun As cls_main_RACUN, ByVal in_KonzumacijeObj As cls_man_KONZUMACIJA_List)
        ' This fresh instance is replaced by in_Racun two lines later, so the receipt passed in is
        ' the one that receives all later assignments.
        racun_archive = New cls_main_RACUN

        Me.KonzumacijeZaglavljeObj = in_KonzumacijeObj
        Me.racun_archive = in_Racun


        ' Replaces the item table with an empty one, so any items the passed receipt already had
        ' are dropped and the result comes only from the consumption records.
        Me.racun_archive.StavkeRacunaDTable = mod_DATATABLE_GET_EMPTY.mod_datatables_empty_Get_RACUN_ARCHIVE_STAVKE()


        'EVALUATE EACH KONZUMACIJA
        Dim ri, ki As Integer
        Dim maxRi, maxKi As Integer
        maxRi = in_KonzumacijeObj.Konzumacije_DTable.Rows.Count

        Dim artikal_id As Integer
        Dim konzumObj As cls_man_KONZUMACIJA_Item

        For ri = 0 To maxRi - 1

            ' Despite the variable name, the value read here is the consumption record's own key
            ' (kzz_id_pk), which is used to load that record together with its item table.
            artikal_id = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(in_KonzumacijeObj.Konzumacije_DTable.Rows(ri).Item("kzz_id_pk")))
            konzumObj = mod_CONFIGURATION.var_DatabaseObject.DBase_Management_Get_KONZUMACIJA_BY_ID(artikal_id)

            'EVALUATE EACH ITEM
            maxKi = konzumObj.StavkeDTable.Rows.Count
            For ki = 0 To maxKi - 1
                ' Item rows from every record go through the same merge, so an article repeated
                ' across several records ends up as one receipt row when its prices and tax groups
                ' match.
                RacunStavke_AddOrUpdate_Item(konzumObj.StavkeDTable.Rows(ki))
            Next
        Next

        Me.racun_archive.Recalculate_ALL()


        Me.racun_archive.IsCopy = False

        ' Runs after Recalculate_ALL, so the totals and Popust it writes are the values left on
        ' the receipt.
        Recalculate_Racun_TotalValues()
    End Sub

    ''' <summary>
    ''' Scans the receipt rows in order and merges into the first match only. With no match, the
    ''' item is appended unchanged.
    ''' </summary>
    Private Sub RacunStavke_AddOrUpdate_Item(ByVal inRow As DataRow)
        Dim hasRow As Boolean = False
        Dim ri As Integer
        Dim maxRi As Integer
        maxRi = racun_archive.StavkeRacunaDTable.Rows.Count
        For ri = 0 To maxRi - 1
            ' Rows merge only when article, price, undiscounted price, VAT group and other-tax
            ' group all match.
            If (mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(racun_archive.StavkeRacunaDTable.Rows(ri)("rs_artikal_id_fk")) = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(inRow("kzs_artikal_id_fk")) And
            mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(racun_archive.StavkeRacunaDTable.Rows(ri)("rs_cijena")) = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("kzs_cijena")) And
            mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(racun_archive.StavkeRacunaDTable.Rows(ri)("rs_cijena_bez_popusta")) = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("kzs_cijena_bez_popusta")) And
            mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(racun_archive.StavkeRacunaDTable.Rows(ri)("rs_gpnp_id_fk")) = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(inRow("kzs_gpnp_id_fk")) And
            mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(racun_archive.StavkeRacunaDTable.Rows(ri)("rs_gpdv_id_fk")) = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(inRow("kzs_gpdv_id_fk"))) Then
                hasRow = True

                Dim val1, val2 As Double
                val1 = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("kzs_kolicina"))
                val2 = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(racun_archive.StavkeRacunaDTable.Rows(ri)("rs_kolicina"))
                Dim cijena As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(racun_archive.StavkeRacunaDTable.Rows(ri)("rs_cijena"))
                ' The stored quantity becomes the rounded sum, e.g. 1.5 + 2.25 = 3.75. The amount
                ' columns are stale until the next call recomputes them.
                racun_archive.StavkeRacunaDTable.Rows(ri)("rs_kolicina") = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(val1 + val2, 2)


                RacunStavke_RECALCULATE_PROMJENA_KOLICINE(racun_archive.StavkeRacunaDTable.Rows(ri))

                Exit For

            End If
        Next

        ' The new row copies the item's stored amounts as they are, without recomputation. Key and
        ' receipt link are null, and barcode and unit are left null as well.
        If (hasRow = False) Then
            'ADD NEW ROW
            Dim newRow As DataRow
            newRow = racun_archive.StavkeRacunaDTable.NewRow
            newRow("rs_id_pk") = DBNull.Value
            newRow("rs_racun_id_fk") = DBNull.Value
            newRow("ar_sifra") = inRow("ar_sifra")
            newRow("ar_naziv") = inRow("ar_naziv")

            newRow("rs_artikal_id_fk") = inRow("kzs_artikal_id_fk")
            newRow("rs_cijena") = inRow("kzs_cijena")
            newRow("rs_popust") = inRow("kzs_popust")
            newRow("rs_kolicina") = inRow("kzs_kolicina")
            newRow("rs_iznos") = inRow("kzs_iznos")
            newRow("rs_pdv") = inRow("kzs_pdv")
            newRow("rs_pnp") = inRow("kzs_pnp")
            newRow("rs_cijena_bez_popusta") = inRow("kzs_cijena_bez_popusta")
            newRow("rs_iznos_bez_popusta") = inRow("kzs_iznos_bez_popusta")

            newRow("rs_gpdv_id_fk") = inRow("kzs_gpdv_id_fk")
            newRow("rs_gpnp_id_fk") = inRow("kzs_gpnp_id_fk")

            newRow("gpnp_name") = inRow("gpnp_name")
            newRow("gpnp_postotak") = inRow("gpnp_postotak")

            newRow("gpdv_name") = inRow("gpdv_name")
            newRow("gpdv_postotak") = inRow("gpdv_postotak")
            newRow("ar_barcode") = DBNull.Value
            newRow("ar_jmj") = DBNull.Value

            newRow("gpdv_type") = inRow("gpdv_type")
            newRow("gpdv_text_porezne_obveze") = inRow("gpdv_text_porezne_obveze")
            newRow("ar_kpd_sifra") = inRow("ar_kpd_sifra")
            racun_archive.StavkeRacunaDTable.Rows.Add(newRow)
        End If
    End Sub
    ''' <summary>
    ''' Recomputes a row's amounts from its prices and quantity. Prices include tax, so each tax is
    ''' taken out of the gross amount in proportion to its rate. Example: amount 128 with 25% VAT
    ''' and 3% other tax gives VAT 128*25/128 = 25.00 and other tax 128*3/128 = 3.00.
    ''' </summary>
    Private Sub RacunStavke_RECALCULATE_PROMJENA_KOLICINE(ByVal inRow As DataRow)
        Dim postotak_pdv, postotak_pnp As Double

        Dim jed_mjera As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(inRow("ar_naziv"))

        ' A row with no tax group counts as 0%, whatever its percentage column holds.
        If (inRow("rs_gpdv_id_fk") Is DBNull.Value) Then
            postotak_pdv = 0
        Else
            postotak_pdv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("gpdv_postotak"))
        End If

        If (inRow("rs_gpnp_id_fk") Is DBNull.Value) Then
            postotak_pnp = 0
        Else
            postotak_pnp = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("gpnp_postotak"))
        End If

        Dim cijena_bez_popusta As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("rs_cijena_bez_popusta"))
        Dim cijena As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("rs_cijena"))
        Dim kolicina As Double = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(inRow("rs_kolicina"))

        ' These gross amounts are stored unrounded. Only the tax amounts below are rounded to two
        ' decimals.
        Dim iznos_bez_popusta As Double = cijena_bez_popusta * kolicina
        Dim iznos As Double = cijena * kolicina

        Dim iznos_pdv As Double = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(iznos * postotak_pdv / (100 + postotak_pdv + postotak_pnp), 2)

        Dim iznos_pnp As Double = mod_PUBLIC_FUNCTIONS.mod_public_ROUND_DOUBLE(iznos * postotak_pnp / (100 + postotak_pdv + postotak_pnp), 2)

        inRow("rs_iznos_bez_popusta") = iznos_bez_popusta
        inRow("rs_iznos") = iznos
        inRow("rs_pdv") = iznos_pdv
        inRow("rs_pnp") = iznos_pnp


    End Sub

    ''' <summary>
    ''' Rebuilds the totals from scratch by zeroing them and then summing the row amounts.
    ''' </summary>
    Private Sub Recalculate_Racun_TotalValues()
        racun_archive.Total_Bez_Popusta = 0
        racun_archive.Total_PDV = 0
        racun_archive.Total_PNP = 0
        racun_archive.Total_Osnovica = 0
        racun_archive.Total_Ukupno = 0

        ' With no item table, every total stays 0 and Popust ends up 0.
        If (Not racun_archive.StavkeRacunaDTable Is Nothing) Then
            Dim ri As Integer
            Dim maxRi As Integer
            maxRi = racun_archive.StavkeRacunaDTable.Rows.Count
            For ri = 0 To maxRi - 1
                racun_archive.Total_Bez_Popusta += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(racun_archive.StavkeRacunaDTable.Rows(ri)("rs_iznos_bez_popusta"))
                racun_archive.Total_PNP += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(racun_archive.StavkeRacunaDTable.Rows(ri)("rs_pnp"))
                racun_archive.Total_PDV += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(racun_archive.StavkeRacunaDTable.Rows(ri)("rs_pdv"))
                racun_archive.Total_Ukupno += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(racun_archive.StavkeRacunaDTable.Rows(ri)("rs_iznos"))
            Next
        End If

        ' The tax base is the gross total minus both taxes, e.g. 128 - 25 - 3 = 100.
        racun_archive.Total_Osnovica = racun_archive.Total_Ukupno - racun_archive.Total_PDV - racun_archive.Total_PNP

        ' Popust is the percentage by which the charged total falls below the undiscounted total,
        ' e.g. 180 against 200 gives 100 - 90 = 10. A zero undiscounted total gives 0 rather than
        ' dividing by zero.
        If (racun_archive.Total_Bez_Popusta <> 0) Then
            racun_archive.Popust = 100 - 100 * racun_archive.Total_Ukupno / racun_archive.Total_Bez_Popusta
        Else
            racun_archive.Popust = 0
        End If

    End Sub

End Class
