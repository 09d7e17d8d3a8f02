''' <summary>
''' Holds the tables and views for external raw materials and their original counterparts, along
''' with a query object and sort settings that callers set. The one shown method reads only
''' Lista_DTable_SIROVINE_EXTERNAL. It finds a row by code or EAN barcode and builds a
''' cls_osn_SIROVINAEXT_Item from it. That row has to carry the sxt_ columns and also the joined
''' si_, sysk_ and gs_ columns of the original raw material, its category and its group. The
''' external table must be loaded before any lookup, because iterating a table that is Nothing
''' throws.
''' </summary>
Public Class cls_osn_SIROVINAEXT_List

#Region "Public Values"
    Public QueryObj As cls_osn_SIROVINAEXT_Query
    Public Sirovine_DSet As DataSet
    Public Lista_DTable_SIROVINE_ORIGINAL As DataTable
    Public Lista_DView_SIROVINE_ORIGINAL As DataView
    Public Lista_DTable_SIROVINE_EXTERNAL As DataTable
    Public Lista_DView_SIROVINE_EXTERNAL As DataView
    Public SortBy_Index As Integer
    Public SortBy_Description As String
#End Region

#Region "Public Functions"
    ''' <summary>
    ''' Scans the external table in row order and returns the first row whose sxt_sifra equals
    ''' inVal_Sifra or whose sxt_barcode_ean equals inVal_EAN. It returns Nothing when no row
    ''' matches. Because an empty argument switches its test off, passing two empty strings always
    ''' returns Nothing. For example, ("", "X") ignores the codes and returns the first row with
    ''' barcode "X".
    ''' </summary>
    Public Function GetSirovina_By_Sifra_Or_EAN_BarCode(inVal_Sifra As String, inVal_EAN As String) As cls_osn_SIROVINAEXT_Item
        Dim RetVal As cls_osn_SIROVINAEXT_Item = Nothing
        '
        '--- Iteriramo kroz listu Externe Sirovine
        Dim Row_SIFRA As String
        Dim Row_BarCODE As String
        Dim CheckPass As Boolean
        For Each ROW_ITEM As DataRow In Me.Lista_DTable_SIROVINE_EXTERNAL.Rows
            Row_SIFRA = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ROW_ITEM.Item("sxt_sifra"))
            Row_BarCODE = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ROW_ITEM.Item("sxt_barcode_ean"))
            CheckPass = False
            ' The two tests only ever set CheckPass to True, so together they act as an OR. An
            ' empty criterion does not match rows whose column is also empty.
            If inVal_Sifra <> "" Then
                If Row_SIFRA = inVal_Sifra Then
                    CheckPass = True
                End If
            End If
            If inVal_EAN <> "" Then
                If Row_BarCODE = inVal_EAN Then
                    CheckPass = True
                End If
            End If
            ' The loop stops at the first hit, so later rows with the same code or barcode are
            ' never returned.
            If CheckPass = True Then
                RetVal = New cls_osn_SIROVINAEXT_Item()
                RetVal.ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(ROW_ITEM.Item("sxt_id_pk"))
                RetVal.Sifra = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ROW_ITEM.Item("sxt_sifra"))
                RetVal.BarCode_EAN = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ROW_ITEM.Item("sxt_barcode_ean"))
                RetVal.Naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ROW_ITEM.Item("sxt_naziv"))
                RetVal.JMJ = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ROW_ITEM.Item("sxt_jmj"))
                RetVal.JMJ_Paket_Kol = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ROW_ITEM.Item("sxt_jmj_paket_kol"))
                ' The stored integer is assigned straight to the enum field, and the display name
                ' is then derived from that enum rather than read from a column.
                RetVal.Type_Enum = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(ROW_ITEM.Item("sxt_type_id"))
                RetVal.Type_Name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(mod_PUBLIC_FUNCTIONS.mod_public_Get_External_Sirovina_TYPE_NAME_By_ID(RetVal.Type_Enum))
                RetVal.Grupa = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ROW_ITEM.Item("sxt_grupa"))
                RetVal.Napomena = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ROW_ITEM.Item("sxt_napomena"))
                '-----
                RetVal.Sirovina_Orig_obj.ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(ROW_ITEM.Item("si_id_pk"))
                ' These si_, sysk_ and gs_ columns must exist in the external table. Reading a
                ' missing column by name makes DataRow.Item throw, not return an empty value.
                RetVal.Sirovina_Orig_obj.Naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ROW_ITEM.Item("si_ime"))
                RetVal.Sirovina_Orig_obj.JMJ = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ROW_ITEM.Item("si_jmj"))
                RetVal.Sirovina_Orig_obj.GrupaSir_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(ROW_ITEM.Item("si_grupa_fk"))
                RetVal.Sirovina_Orig_obj.Kategorija_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(ROW_ITEM.Item("si_kategorija_fk"))
                RetVal.Sirovina_Orig_obj.MinKolicina = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ROW_ITEM.Item("si_min_kolicina"))
                RetVal.Sirovina_Orig_obj.PovratnaNaknada = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ROW_ITEM.Item("si_povratna_naknada"))
                RetVal.Sirovina_Orig_obj.Kalo = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ROW_ITEM.Item("si_kalo"))
                RetVal.Sirovina_Orig_obj.Sifra = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ROW_ITEM.Item("si_sifra"))
                RetVal.Sirovina_Orig_obj.Kategorija_Naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ROW_ITEM.Item("sysk_name"))
                RetVal.Sirovina_Orig_obj.GrupaSir_Naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ROW_ITEM.Item("gs_name"))
                '--- Prekidamo FOR, i vracamo RetVal
                Exit For
            End If
        Next
        '
        Return RetVal
    End Function
#End Region

End Class
