''' <summary>
''' Maps each row of the first sheet of an imported company list into a table shaped like the tv_
''' columns, trimming every text field on the way. SIMU_ID is set to -1 for every row. Nothing here
''' catches errors, so a missing header or an empty DataSet stops the constructor with an exception.
''' </summary>
Public Class cls_excel_tvrtke
    Public DTable_RAW As DataTable
    Public DTable_TVRTKE As DataTable

    Public Sub New(ByVal InDSet As DataSet)

        DTable_RAW = InDSet.Tables(0)

        DTable_TVRTKE = Get_TVRTKE_DataTable()

        Dim Rc As Int32 = InDSet.Tables(0).Rows.Count

        For i = 0 To Rc - 1
            ' Passes nine positional values in the order of Get_TVRTKE_DataTable. POSTANSKI BROJ
            ' fills tv_mjesto_postanski_broj, and ADRESA BROJ is kept separate from ADRESA.
            DTable_TVRTKE.Rows.Add(-1, _
                                    mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW.Rows(i)("NAZIV TVRTKE")).Trim), _
                                    mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW.Rows(i)("ADRESA")).Trim), _
                                    mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW.Rows(i)("ADRESA BROJ")).Trim), _
                                    mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW.Rows(i)("POSTANSKI BROJ")).Trim), _
                                    mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW.Rows(i)("MJESTO")).Trim), _
                                    mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW.Rows(i)("OIB")).Trim), _
                                    mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW.Rows(i)("IBAN")).Trim), _
                                    mod_convert_data_APP_To_DB_Get_TEXT(mod_convert_data_DB_To_APP_Get_TEXT(DTable_RAW.Rows(i)("TEL")).Trim))
        Next


    End Sub

    ''' <summary>
    ''' Returns a new empty table on each call. Every column except SIMU_ID is a string, so
    ''' number-like cells such as OIB or POSTANSKI BROJ are stored as text.
    ''' </summary>
    Public Function Get_TVRTKE_DataTable() As DataTable

        Get_TVRTKE_DataTable = New DataTable

        With Get_TVRTKE_DataTable

            .Columns.Add("SIMU_ID", Type.GetType("System.Int32"))
            .Columns.Add("tv_ime", Type.GetType("System.String"))
            .Columns.Add("tv_adresa", Type.GetType("System.String"))
            .Columns.Add("tv_adresa_broj", Type.GetType("System.String"))
            .Columns.Add("tv_mjesto_postanski_broj", Type.GetType("System.String"))
            .Columns.Add("tv_mjesto", Type.GetType("System.String"))
            .Columns.Add("tv_oib", Type.GetType("System.String"))
            .Columns.Add("tv_iban", Type.GetType("System.String"))
            .Columns.Add("tv_tel", Type.GetType("System.String"))


        End With

    End Function

End Class
