''' <summary>
''' Turns the first sheet of an imported DataSet into a table of waiter records shaped like the kn_
''' columns. The constructor keeps the raw sheet, builds the empty target schema, then maps each raw
''' row by column header into one new row, trimming text fields on the way. No identity is assigned:
''' kn_id_pk gets -1, and the work dates and note stay null.
''' </summary>
Public Class cls_excel_konobari
    Public DTable_RAW As DataTable
    Public DTable_KONOBARI As DataTable

    Public Sub New(ByVal InDSet As DataSet)

        ' Only the first table is read. A DataSet with no tables throws here, and nothing in this
        ' class catches it.
        DTable_RAW = InDSet.Tables(0)

        DTable_KONOBARI = Get_Konobari_Empty_DataTable()

        Dim Rc As Int32 = InDSet.Tables(0).Rows.Count

        For i = 0 To Rc - 1
            ' Values are positional and must match the fifteen columns of
            ' Get_Konobari_Empty_DataTable in order. Text fields pass through the DB-to-APP
            ' helper, are trimmed, then pass back through the APP-to-DB helper. SIFRA and STATUS
            ' are copied untouched. A missing header such as MOB raises an ArgumentException from
            ' the row indexer and stops the loop.
            DTable_KONOBARI.Rows.Add(-1, _
                                    mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW.Rows(i)("IME KONOBARA")).Trim), _
                                    mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW.Rows(i)("OZNAKA")).Trim), _
                                    DTable_RAW.Rows(i)("SIFRA"), _
                                    mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW.Rows(i)("OIB")).Trim), _
                                    mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW.Rows(i)("BARCODE")).Trim), _
                                    mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW.Rows(i)("ADRESA")).Trim), _
                                    mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW.Rows(i)("MJESTO")).Trim), _
                                    mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW.Rows(i)("TEL")).Trim), _
                                    mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW.Rows(i)("MOB")).Trim), _
                                    DBNull.Value, _
                                    DBNull.Value, _
                                    1, _
                                    DBNull.Value, _
                                    DTable_RAW.Rows(i)("STATUS"))
        Next


    End Sub

    ''' <summary>
    ''' Builds a fresh table with no rows on each call. The column order here is the order the
    ''' constructor's Rows.Add relies on.
    ''' </summary>
    Public Function Get_Konobari_Empty_DataTable() As DataTable

        Get_Konobari_Empty_DataTable = New DataTable

        With Get_Konobari_Empty_DataTable

            .Columns.Add("kn_id_pk", Type.GetType("System.Int32"))
            .Columns.Add("kn_name", Type.GetType("System.String"))
            .Columns.Add("kn_oznaka", Type.GetType("System.String"))
            .Columns.Add("kn_sifra", Type.GetType("System.String"))
            .Columns.Add("kn_oib", Type.GetType("System.String"))
            .Columns.Add("kn_barcode", Type.GetType("System.String"))
            .Columns.Add("kn_adresa", Type.GetType("System.String"))
            .Columns.Add("kn_mjesto", Type.GetType("System.String"))
            .Columns.Add("kn_tel", Type.GetType("System.String"))
            .Columns.Add("kn_mob", Type.GetType("System.String"))
            .Columns.Add("kn_work_start", Type.GetType("System.DateTime"))
            .Columns.Add("kn_work_end", Type.GetType("System.DateTime"))
            .Columns.Add("kn_active", Type.GetType("System.Boolean"))
            .Columns.Add("kn_note", Type.GetType("System.String"))
            .Columns.Add("kn_status", Type.GetType("System.String"))


        End With


    End Function

End Class
