' Builds application objects from query rows, taking either an ADO.NET DataRow or an Infragistics
' UltraGridRow and copying each named column into a new item. Each value passes through the
' mod_convert_data_DB_To_APP_Get_* converters for integer, text, double, date and boolean.
' Articles and M2PAY transaction results each have a DataRow variant and a grid-row variant that
' read the same column names, so a column added to one should also be added to its twin. The
' functions share no state: each one allocates a fresh object, fills it and returns it, so they
' can be called in any order. The caller's row must carry every column the function reads, because
' each lookup is by name and none is checked first.
Option Explicit On

Imports BluePOS.mod_CONVERT_DATA
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Module members need no instance. Columns with different prefixes (ar_, gpdv_, gpnp_, ga_, syak_,
''' si_, sxt_) are all expected on the same row passed in.
''' </summary>
Public Module mod_OBJECT_FROM_ROW

#Region "POSLOVANJE"

#Region "ARTIKAL, SIROVINA, POTROSNJA"

    ''' <summary>
    ''' Maps one article row to cls_osn_ARTIKAL_Item. Besides the ar_ columns, the row must carry
    ''' the Kategorija, GrupaPica, GrupaArtikala, PNP, PDV and MjestoIzdavanja name columns and the
    ''' PDV and PNP percentages. If any of these is absent from the DataTable, DataRow.Item throws
    ''' ArgumentException and no item is returned.
    ''' </summary>
    Public Function mod_objects_from_row_Get_ARTIKAL_From_DataRow(ByVal in_Row As DataRow) As cls_osn_ARTIKAL_Item
        Dim OutputObj As New cls_osn_ARTIKAL_Item

        With OutputObj
            .ID = mod_convert_data_DB_To_APP_Get_INTEGER(in_Row.Item("ar_id_pk"))
            .SIFRA1 = mod_convert_data_DB_To_APP_Get_INTEGER(in_Row.Item("ar_sifra"))
            .sifra_KPD = mod_convert_data_DB_To_APP_Get_TEXT(in_Row.Item("ar_kpd_sifra"))
            .JMJ = mod_convert_data_DB_To_APP_Get_TEXT(in_Row.Item("ar_jmj"))
            .Naziv = mod_convert_data_DB_To_APP_Get_TEXT(in_Row.Item("ar_naziv"))
            ' Tip_Index and Tip_Naziv are read from separate columns, and nothing here checks that
            ' they agree.
            .Tip_Index = mod_convert_data_DB_To_APP_Get_INTEGER(in_Row.Item("ar_type"))
            .Tip_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(in_Row.Item("ar_type_string"))
            .Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row.Item("ar_cijena"))
            .Cijena_Popust = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row.Item("ar_cijena_popust"))
            .Cijena_Popust_2 = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row.Item("ar_cijena_popust_2"))
            .Cijena_Popust_3 = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row.Item("ar_cijena_popust_3"))
            ' Each ID/name pair below takes the key from an ar_..._fk column and the display name
            ' from another table's name column, such as syak_name for Kategorija.
            .Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(in_Row.Item("ar_kategorija_fk"))
            .Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(in_Row.Item("syak_name"))
            .GrupaPica_ID = mod_convert_data_DB_To_APP_Get_INTEGER(in_Row.Item("ar_grupa_pica_fk"))
            .GrupaPica_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(in_Row.Item("sypk_name"))
            .GrupaArtikala_ID = mod_convert_data_DB_To_APP_Get_INTEGER(in_Row.Item("ar_grupa_fk"))
            .GrupaArtikala_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(in_Row.Item("ga_name"))
            .PNP_ID = mod_convert_data_DB_To_APP_Get_INTEGER(in_Row.Item("ar_pnp_fk"))
            .PNP_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(in_Row.Item("gpnp_name"))
            .PDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(in_Row.Item("ar_pdv_fk"))
            .PDV_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(in_Row.Item("gpdv_name"))
            .MjestoIzdavanja_ID = mod_convert_data_DB_To_APP_Get_INTEGER(in_Row.Item("ar_mjesto_izdavanja_fk"))
            .MjestoIzdavanja_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(in_Row.Item("mi_oznaka"))
            .Index = mod_convert_data_DB_To_APP_Get_INTEGER(in_Row.Item("ar_index"))
            .Index_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(in_Row.Item("ar_index_str"))
            ' PDV_Postotak, PDV_Type and PNP_Postotak are copied as read; no tax amount is
            ' computed from them in this module.
            .PDV_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row.Item("gpdv_postotak"))
            .PDV_Type = mod_convert_data_DB_To_APP_Get_INTEGER(in_Row.Item("gpdv_type"))
            .PNP_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(in_Row.Item("gpnp_postotak"))
            ' VrijemeUnosa and ArtikalAktivan depend on the date and boolean converters for their
            ' handling of the raw cell value.
            .VrijemeUnosa = mod_convert_data_DB_To_APP_Get_DATE(in_Row.Item("ar_time_inserted"))
            .OpisArtikla = mod_convert_data_DB_To_APP_Get_TEXT(in_Row.Item("ar_description"))
            .Color_Index = mod_convert_data_DB_To_APP_Get_INTEGER(in_Row.Item("ar_color_index"))
            .Size_Index = mod_convert_data_DB_To_APP_Get_INTEGER(in_Row.Item("ar_size_index"))
            .ArtikalAktivan = mod_convert_data_DB_To_APP_Get_BOOLEAN(in_Row.Item("ar_is_active"))
            .BarCode = mod_convert_data_DB_To_APP_Get_TEXT(in_Row.Item("ar_barcode"))

            ' After all columns are read, each of the four price fields is tested on its own, with
            ' an exact Double comparison, and 0.0 is replaced by -1.0. For example, with ar_cijena
            ' = 0 and ar_cijena_popust = 4.5, Cijena becomes -1.0 and Cijena_Popust stays 4.5.
            ' Negative values and small nonzero values such as 0.001 pass through unchanged. Code
            ' reading these fields must treat -1.0, not 0.0, as the zero case.
            If (.Cijena = 0.0) Then
                .Cijena = -1.0
            End If
            If (.Cijena_Popust = 0.0) Then
                .Cijena_Popust = -1.0
            End If
            If (.Cijena_Popust_2 = 0.0) Then
                .Cijena_Popust_2 = -1.0
            End If
            If (.Cijena_Popust_3 = 0.0) Then
                .Cijena_Popust_3 = -1.0
            End If


        End With

        ' A new object is built on every call; the DataRow itself is only read.
        Return OutputObj
    End Function


    ''' <summary>
    ''' Grid-row twin of the DataRow article mapper, reading the same keys through
    ''' Cells.Item(...).Value. The grid row's band must expose each key as a cell, including the
    ''' joined name and percentage columns.
    ''' </summary>
    Public Function mod_objects_from_row_Get_ARTIKAL_From_UltraGridRow(ByVal SelBillRow As UltraGridRow) As cls_osn_ARTIKAL_Item
        Dim OutputObj As New cls_osn_ARTIKAL_Item

        With OutputObj

            .ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("ar_id_pk").Value)
            .SIFRA1 = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("ar_sifra").Value)
            .sifra_KPD = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("ar_kpd_sifra").Value)
            .JMJ = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("ar_jmj").Value)
            .Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("ar_naziv").Value)
            .Tip_Index = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("ar_type").Value)
            .Tip_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("ar_type_string").Value)
            .Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(SelBillRow.Cells.Item("ar_cijena").Value)
            .Cijena_Popust = mod_convert_data_DB_To_APP_Get_DOUBLE(SelBillRow.Cells.Item("ar_cijena_popust").Value)
            .Cijena_Popust_2 = mod_convert_data_DB_To_APP_Get_DOUBLE(SelBillRow.Cells.Item("ar_cijena_popust_2").Value)
            .Cijena_Popust_3 = mod_convert_data_DB_To_APP_Get_DOUBLE(SelBillRow.Cells.Item("ar_cijena_popust_3").Value)
            .Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("ar_kategorija_fk").Value)
            .Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("syak_name").Value)
            .GrupaPica_ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("ar_grupa_pica_fk").Value)
            .GrupaPica_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("sypk_name").Value)
            .GrupaArtikala_ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("ar_grupa_fk").Value)
            .GrupaArtikala_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("ga_name").Value)
            .PNP_ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("ar_pnp_fk").Value)
            .PNP_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("gpnp_name").Value)
            .PDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("ar_pdv_fk").Value)
            .PDV_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("gpdv_name").Value)
            .MjestoIzdavanja_ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("ar_mjesto_izdavanja_fk").Value)
            .MjestoIzdavanja_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("mi_oznaka").Value)
            .Index = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("ar_index").Value)
            .Index_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("ar_index_str").Value)
            .PDV_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(SelBillRow.Cells.Item("gpdv_postotak").Value)
            ' Unlike the DataRow version, gpdv_type is converted as a Double and then narrowed
            ' with CInt, which rounds to the nearest integer with ties to even. For example, 3.0
            ' gives 3, 2.5 gives 2 and 3.5 gives 4.
            .PDV_Type = CInt(mod_convert_data_DB_To_APP_Get_DOUBLE(SelBillRow.Cells.Item("gpdv_type").Value))
            .PNP_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(SelBillRow.Cells.Item("gpnp_postotak").Value)
            .VrijemeUnosa = mod_convert_data_DB_To_APP_Get_DATE(SelBillRow.Cells.Item("ar_time_inserted").Value)
            .OpisArtikla = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("ar_description").Value)
            .Color_Index = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("ar_color_index").Value)
            .Size_Index = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("ar_size_index").Value)
            .ArtikalAktivan = mod_convert_data_DB_To_APP_Get_BOOLEAN(SelBillRow.Cells.Item("ar_is_active").Value)
            .BarCode = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("ar_barcode").Value)

            ' Applies the same zero-to-minus-one rule as the DataRow mapper, so articles from
            ' either source hold -1.0 where the stored price was zero.
            If (.Cijena = 0.0) Then
                .Cijena = -1.0
            End If
            If (.Cijena_Popust = 0.0) Then
                .Cijena_Popust = -1.0
            End If
            If (.Cijena_Popust_2 = 0.0) Then
                .Cijena_Popust_2 = -1.0
            End If
            If (.Cijena_Popust_3 = 0.0) Then
                .Cijena_Popust_3 = -1.0
            End If

        End With

        Return OutputObj
    End Function

    ''' <summary>
    ''' Builds a cls_osn_SIROVINAEXT_Item from a row of the external primka grid, whose own columns
    ''' use the pes_si_ prefix rather than sxt_. Only Sifra, BarCode_EAN, Naziv and JMJ come from
    ''' those columns; the other fields get fixed defaults. The si_ columns fill the linked
    ''' Sirovina_Orig_obj.
    ''' </summary>
    Public Function mod_objects_from_row_Get_SIROVINA_EXTERNAL_From_EXTERNAL_PRIMKA_UltraGridRow(ByVal SelBillRow As UltraGridRow) As cls_osn_SIROVINAEXT_Item
        ' ID is set to -1 instead of being read, because this grid has no sxt_id_pk column among
        ' the keys used here; the sibling mapper below reads the stored ID.
        Dim OutputObj = New cls_osn_SIROVINAEXT_Item
        '~~~~~~~~~~~~~~ OTHER DEFAULT PARAMETERS ~~~~~~~~~~~~~~~~~

        OutputObj.ID = -1

        '~~~~~~~~~~~~~~ VALUES FROM GRID ~~~~~~~~~~~~~~~~~~~~~~~


        OutputObj.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("pes_si_sifra").Value)
        OutputObj.BarCode_EAN = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("pes_si_barcode").Value)
        OutputObj.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("pes_si_naziv").Value)
        OutputObj.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("pes_si_jmj").Value)
        ' The primka grid supplies none of these fields, so JMJ_Paket_Kol defaults to 1, Grupa and
        ' Napomena to empty strings, and Type_Enum to NEDEFINIRANO with an empty Type_Name.
        OutputObj.JMJ_Paket_Kol = 1
        OutputObj.Grupa = ""
        OutputObj.Napomena = ""
        OutputObj.Type_Enum = mod_CONSTANTS.Enum_EXTERNAL_SIROVINA_TYPE.NEDEFINIRANO
        OutputObj.Type_Name = ""

        '~~~~~~~~~~~~~~ IF LINKED SIROVINA EXISTS ~~~~~~~~~~~~~~~~~~~~~~~
        OutputObj.Sirovina_Orig_obj.ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("si_id_pk").Value)
        ' These writes, and the one on the preceding line, go into the Sirovina_Orig_obj instance
        ' that the new item must already hold; if it were Nothing, the first write would throw
        ' NullReferenceException. The si_ columns are read unconditionally, so the row must carry
        ' them even when it has no linked record.
        OutputObj.Sirovina_Orig_obj.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("si_sifra").Value)
        OutputObj.Sirovina_Orig_obj.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("si_ime").Value)
        OutputObj.Sirovina_Orig_obj.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("si_jmj").Value)
        OutputObj.Sirovina_Orig_obj.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("sysk_name").Value)
        OutputObj.Sirovina_Orig_obj.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("si_kategorija_fk").Value)
        OutputObj.Sirovina_Orig_obj.GrupaSir_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("gs_name").Value)
        OutputObj.Sirovina_Orig_obj.GrupaSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("si_grupa_fk").Value)
        ' The linked copy gets MinKolicina, PovratnaNaknada and Kalo as doubles. It gets no PDV
        ' group, type, creation time or active flag, unlike the full SIROVINA mapper below.
        OutputObj.Sirovina_Orig_obj.MinKolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(SelBillRow.Cells.Item("si_min_kolicina").Value)
        OutputObj.Sirovina_Orig_obj.PovratnaNaknada = mod_convert_data_DB_To_APP_Get_DOUBLE(SelBillRow.Cells.Item("si_povratna_naknada").Value)
        OutputObj.Sirovina_Orig_obj.Kalo = mod_convert_data_DB_To_APP_Get_DOUBLE(SelBillRow.Cells.Item("si_kalo").Value)

        Return OutputObj
    End Function

    ''' <summary>
    ''' Maps a row whose own columns carry the sxt_ prefix, plus its linked si_ columns. Unlike the
    ''' primka variant, it reads the stored ID, type, package quantity, Grupa and Napomena from the
    ''' row instead of using defaults.
    ''' </summary>
    Public Function mod_objects_from_row_Get_SIROVINA_EXTERNAL_From_UltraGridRow(ByVal SelBillRow As UltraGridRow) As cls_osn_SIROVINAEXT_Item
        Dim OutputObj = New cls_osn_SIROVINAEXT_Item

        OutputObj.ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("sxt_id_pk").Value)
        OutputObj.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("sxt_sifra").Value)
        OutputObj.BarCode_EAN = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("sxt_barcode_ean").Value)
        OutputObj.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("sxt_naziv").Value)
        OutputObj.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("sxt_jmj").Value)
        ' The integer from sxt_type_id is passed through CInt and cast to
        ' Enum_EXTERNAL_SIROVINA_TYPE. A VB enum cast does not check membership, so a stored
        ' number with no matching member is kept as that raw value.
        OutputObj.Type_Enum = CType(CInt(mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("sxt_type_id").Value)), mod_CONSTANTS.Enum_EXTERNAL_SIROVINA_TYPE)
        OutputObj.Type_Name = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("sxt_type_string").Value)
        ' JMJ_Paket_Kol comes from the row here as a double, whereas the primka variant fixes it
        ' at 1.
        OutputObj.JMJ_Paket_Kol = mod_convert_data_DB_To_APP_Get_DOUBLE(SelBillRow.Cells.Item("sxt_jmj_paket_kol").Value)
        OutputObj.Grupa = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("sxt_grupa").Value)
        OutputObj.Napomena = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("sxt_napomena").Value)

        '~~~~~~~~~~~~~~ IF LINKED SIROVINA EXISTS ~~~~~~~~~~~~~~~~~~~~~~~
        OutputObj.Sirovina_Orig_obj.ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("si_id_pk").Value)
        ' This is the same linked-record block as in the primka variant. The row must again carry
        ' every si_ column, and Sirovina_Orig_obj must already exist on the new item.
        OutputObj.Sirovina_Orig_obj.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("si_sifra").Value)
        OutputObj.Sirovina_Orig_obj.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("si_ime").Value)
        OutputObj.Sirovina_Orig_obj.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("si_jmj").Value)
        OutputObj.Sirovina_Orig_obj.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("sysk_name").Value)
        OutputObj.Sirovina_Orig_obj.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("si_kategorija_fk").Value)
        OutputObj.Sirovina_Orig_obj.GrupaSir_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("gs_name").Value)
        OutputObj.Sirovina_Orig_obj.GrupaSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("si_grupa_fk").Value)
        OutputObj.Sirovina_Orig_obj.MinKolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(SelBillRow.Cells.Item("si_min_kolicina").Value)
        OutputObj.Sirovina_Orig_obj.PovratnaNaknada = mod_convert_data_DB_To_APP_Get_DOUBLE(SelBillRow.Cells.Item("si_povratna_naknada").Value)
        OutputObj.Sirovina_Orig_obj.Kalo = mod_convert_data_DB_To_APP_Get_DOUBLE(SelBillRow.Cells.Item("si_kalo").Value)


        Return OutputObj
    End Function


    ''' <summary>
    ''' Maps a full si_ row to cls_osn_SIROVINA_Item, including the PDV group, type, creation time
    ''' and active flag that the linked copies above leave out. The si_ime column feeds Naziv,
    ''' matching the other mappers.
    ''' </summary>
    Public Function mod_objects_from_row_Get_SIROVINA_From_UltraGridRow(ByVal SelBillRow As UltraGridRow) As cls_osn_SIROVINA_Item
        Dim OutputObj As New cls_osn_SIROVINA_Item

        OutputObj.ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("si_id_pk").Value)
        OutputObj.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("si_sifra").Value)
        OutputObj.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("si_jmj").Value)
        OutputObj.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("si_ime").Value)
        OutputObj.Tip_Index = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("si_type").Value)
        OutputObj.Tip_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("si_type_string").Value)
        ' GrupaPDV_ID comes from si_pdv_id_fk, while the name and percentage come from gpdv_
        ' columns, so the grid's data source must include both.
        OutputObj.GrupaPDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("si_pdv_id_fk").Value)
        OutputObj.GrupaPDV_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("gpdv_name").Value)
        OutputObj.GrupaPDV_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(SelBillRow.Cells.Item("gpdv_postotak").Value)
        OutputObj.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("si_kategorija_fk").Value)
        OutputObj.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("sysk_name").Value)
        OutputObj.GrupaSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("si_grupa_fk").Value)
        OutputObj.GrupaSir_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("gs_name").Value)
        OutputObj.MinKolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(SelBillRow.Cells.Item("si_min_kolicina").Value)
        OutputObj.PovratnaNaknada = mod_convert_data_DB_To_APP_Get_DOUBLE(SelBillRow.Cells.Item("si_povratna_naknada").Value)
        OutputObj.Kalo = mod_convert_data_DB_To_APP_Get_DOUBLE(SelBillRow.Cells.Item("si_kalo").Value)
        ' VrijemeKreiranja reads si_time_inserted and Aktivan reads si_active; the article mapper
        ' uses differently named columns for the same kind of data.
        OutputObj.VrijemeKreiranja = mod_convert_data_DB_To_APP_Get_DATE(SelBillRow.Cells.Item("si_time_inserted").Value)
        OutputObj.Aktivan = mod_convert_data_DB_To_APP_Get_BOOLEAN(SelBillRow.Cells.Item("si_active").Value)

        Return OutputObj
    End Function

#End Region

#End Region

#Region "BANCARE"


    ''' <summary>
    ''' Copies a stored M2PAY transaction result from a grid row into cls_M2PAY_TRANSACTION_RESULT.
    ''' Every key carries the m2pay_ prefix, and the property names match the keys without that
    ''' prefix.
    ''' </summary>
    Public Function mod_objects_from_row_Get_M2PAY_TRANSACTION_RESULT_From_UltraGridRow(ByVal SelBillRow As UltraGridRow) As cls_M2PAY_TRANSACTION_RESULT
        Dim oBankTR As New cls_M2PAY_TRANSACTION_RESULT
        With oBankTR
            ' m2pay_rz_id_fk and m2pay_id_pk are the only fields read as integers; identifiers
            ' such as transactionResultId, RRN and GUID are read as text.
            .m2pay_rz_id_fk = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("m2pay_rz_id_fk").Value)
            .m2pay_id_pk = mod_convert_data_DB_To_APP_Get_INTEGER(SelBillRow.Cells.Item("m2pay_id_pk").Value)
            .Var_transactionResultId = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("m2pay_Var_transactionResultId").Value)
            .Var_RESULT_transactionID = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("m2pay_Var_RESULT_transactionID").Value)
            .Var_RESULT_FinStatus = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("m2pay_Var_RESULT_FinStatus").Value)
            .Var_PRINT_merchantName = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("m2pay_Var_PRINT_merchantName").Value)
            .Var_PRINT_merchantAddress = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("m2pay_Var_PRINT_merchantAddress").Value)
            ' Var_PRINT_Time is the only field converted as a date.
            .Var_PRINT_Time = mod_convert_data_DB_To_APP_Get_DATE(SelBillRow.Cells.Item("m2pay_Var_PRINT_Time").Value)
            .Var_PRINT_STATUS = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("m2pay_Var_PRINT_STATUS").Value)
            .Var_PRINT_Transaction_Type = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("m2pay_Var_PRINT_Transaction_Type").Value)
            ' Iznos, Tip and Ukupno are each read from their own column as doubles; Ukupno is not
            ' derived from the other two here.
            .Var_PRINT_Iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(SelBillRow.Cells.Item("m2pay_Var_PRINT_Iznos").Value)
            .Var_PRINT_Tip = mod_convert_data_DB_To_APP_Get_DOUBLE(SelBillRow.Cells.Item("m2pay_Var_PRINT_Tip").Value)
            .Var_PRINT_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(SelBillRow.Cells.Item("m2pay_Var_PRINT_Ukupno").Value)
            .Var_PRINT_ID_Terminala = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("m2pay_Var_PRINT_ID_Terminala").Value)
            .Var_PRINT_ID_Trgovca = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("m2pay_Var_PRINT_ID_Trgovca").Value)
            .Var_PRINT_ID_KARTICA_Name = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("m2pay_Var_PRINT_ID_KARTICA_Name").Value)
            .Var_PRINT_ID_KARTICA_ID = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("m2pay_Var_PRINT_ID_KARTICA_ID").Value)
            .Var_PRINT_Nacin_Unosa = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("m2pay_Var_PRINT_Nacin_Unosa").Value)
            .Var_PRINT_Provjere = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("m2pay_Var_PRINT_Provjere").Value)
            .Var_PRINT_Vrsta_Kartice = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("m2pay_Var_PRINT_Vrsta_Kartice").Value)
            .Var_PRINT_Broj_Odobrenja = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("m2pay_Var_PRINT_Broj_Odobrenja").Value)
            ' Var_PRINT_GUID and Var_PRINT_GUID_STORNO_PRODAJE are separate columns and are copied
            ' independently, with no link between them checked.
            .Var_PRINT_GUID = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("m2pay_Var_PRINT_GUID").Value)
            .Var_PRINT_GUID_STORNO_PRODAJE = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("m2pay_Var_PRINT_GUID_STORNO_PRODAJE").Value)
            .Var_PRINT_RRN = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("m2pay_Var_PRINT_RRN").Value)
            .Var_PRINT_AID = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("m2pay_Var_PRINT_AID").Value)
            .Var_PRINT_TVR = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("m2pay_Var_PRINT_TVR").Value)
            .Var_PRINT_IAD = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("m2pay_Var_PRINT_IAD").Value)
            .Var_PRINT_TSI = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("m2pay_Var_PRINT_TSI").Value)
            .Var_PRINT_ARC = mod_convert_data_DB_To_APP_Get_TEXT(SelBillRow.Cells.Item("m2pay_Var_PRINT_ARC").Value)
        End With

        Return oBankTR
    End Function

    ''' <summary>
    ''' DataRow twin of the grid mapper above, using the same column names and converters, so any
    ''' change to the stored layout must be made in both. A missing column makes DataRow.Item throw
    ''' ArgumentException.
    ''' </summary>
    Public Function mod_objects_from_row_Get_M2PAY_TRANSACTION_RESULT_From_DataRow(ByVal SelRow As DataRow) As cls_M2PAY_TRANSACTION_RESULT
        Dim oBankTR As New cls_M2PAY_TRANSACTION_RESULT
        With oBankTR
            .m2pay_rz_id_fk = mod_convert_data_DB_To_APP_Get_INTEGER(SelRow.Item("m2pay_rz_id_fk"))
            .m2pay_id_pk = mod_convert_data_DB_To_APP_Get_INTEGER(SelRow.Item("m2pay_id_pk"))
            .Var_transactionResultId = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Item("m2pay_Var_transactionResultId"))
            .Var_RESULT_transactionID = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Item("m2pay_Var_RESULT_transactionID"))
            .Var_RESULT_FinStatus = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Item("m2pay_Var_RESULT_FinStatus"))
            .Var_PRINT_merchantName = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Item("m2pay_Var_PRINT_merchantName"))
            .Var_PRINT_merchantAddress = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Item("m2pay_Var_PRINT_merchantAddress"))
            .Var_PRINT_Time = mod_convert_data_DB_To_APP_Get_DATE(SelRow.Item("m2pay_Var_PRINT_Time"))
            .Var_PRINT_STATUS = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Item("m2pay_Var_PRINT_STATUS"))
            .Var_PRINT_Transaction_Type = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Item("m2pay_Var_PRINT_Transaction_Type"))
            .Var_PRINT_Iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(SelRow.Item("m2pay_Var_PRINT_Iznos"))
            .Var_PRINT_Tip = mod_convert_data_DB_To_APP_Get_DOUBLE(SelRow.Item("m2pay_Var_PRINT_Tip"))
            .Var_PRINT_Ukupno = mod_convert_data_DB_To_APP_Get_DOUBLE(SelRow.Item("m2pay_Var_PRINT_Ukupno"))
            .Var_PRINT_ID_Terminala = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Item("m2pay_Var_PRINT_ID_Terminala"))
            .Var_PRINT_ID_Trgovca = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Item("m2pay_Var_PRINT_ID_Trgovca"))
            .Var_PRINT_ID_KARTICA_Name = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Item("m2pay_Var_PRINT_ID_KARTICA_Name"))
            .Var_PRINT_ID_KARTICA_ID = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Item("m2pay_Var_PRINT_ID_KARTICA_ID"))
            .Var_PRINT_Nacin_Unosa = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Item("m2pay_Var_PRINT_Nacin_Unosa"))
            .Var_PRINT_Provjere = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Item("m2pay_Var_PRINT_Provjere"))
            .Var_PRINT_Vrsta_Kartice = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Item("m2pay_Var_PRINT_Vrsta_Kartice"))
            .Var_PRINT_Broj_Odobrenja = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Item("m2pay_Var_PRINT_Broj_Odobrenja"))
            .Var_PRINT_GUID = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Item("m2pay_Var_PRINT_GUID"))
            .Var_PRINT_GUID_STORNO_PRODAJE = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Item("m2pay_Var_PRINT_GUID_STORNO_PRODAJE"))
            .Var_PRINT_RRN = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Item("m2pay_Var_PRINT_RRN"))
            .Var_PRINT_AID = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Item("m2pay_Var_PRINT_AID"))
            .Var_PRINT_TVR = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Item("m2pay_Var_PRINT_TVR"))
            .Var_PRINT_IAD = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Item("m2pay_Var_PRINT_IAD"))
            .Var_PRINT_TSI = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Item("m2pay_Var_PRINT_TSI"))
            .Var_PRINT_ARC = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Item("m2pay_Var_PRINT_ARC"))
        End With

        ' Returns a new object on every call; the DataRow passed in is not modified.
        Return oBankTR
    End Function
#End Region

End Module
