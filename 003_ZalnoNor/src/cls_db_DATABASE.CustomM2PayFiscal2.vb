' Wraps stored procedures for card-payment transactions, a payment-type tax report and
' second-stage fiscal bill data, each through a fresh cls_db_DATABASE_API built on
' DB_settings.v_CONNECTION_STRING. Every method follows the same order: clear Command, set SQL to
' the procedure name, call InitializeCommand, apply the shared DB_timeout, add parameters, then
' either fill a DataSet or execute. Parameter values pass through the mod_convert_data_APP_To_DB
' helpers, and numeric result columns are read back through mod_convert_data_DB_To_APP helpers.
' Read results are handed to report or list objects that compute their own totals and views, and
' any failure is rethrown as a plain Exception.
Imports System.Data.SqlClient

Partial Public Class cls_db_DATABASE

    
    ''' <summary>
    ''' The procedure must return at least two result sets: Tables(0) becomes the per-payment-type
    ''' table and Tables(1) the summary table. With fewer result sets the indexing throws, and the
    ''' error goes out through the Catch below.
    ''' </summary>
    Public Function DBase_Custom_BELNERIO_Get_FINANCIJSKO_PO_VRSTAMA_PLACANJA_BEZ_CIGARETA(ByVal DateStart As DateTime, ByVal DateEnd As DateTime, ByVal cigarete_grupa_ID As Integer) As cls_custom_Belnerio_FIN_IZVJ_BEZ_CIGARETA
        Try
            Dim DB2 As cls_db_DATABASE_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DaSet As New DataSet
            Dim DoughnutTotalValue As Double = 0
            Dim DoughnutPercentageValue As Double = 0

            DB2.SQL = "xxx_Custom_BELNERIO_Izvjesca_Get_FIN_PLACANJA_BEZ_CIGARETA"
            ' Command is reset to Nothing before InitializeCommand, so CommandTimeout can only be
            ' set after that call; setting it earlier would dereference Nothing.
            DB2.Command = Nothing
            DB2.InitializeCommand()
            DB2.Command.CommandTimeout = DB_timeout
            DB2.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateStart))
            DB2.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(DateEnd))
            DB2.AddParameter("@CIGARETE_GRUPA_ID", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(cigarete_grupa_ID))
            DB2.FillDataSet(DaSet, "FinPeriodDetaljno")

            Dim result As New cls_custom_Belnerio_FIN_IZVJ_BEZ_CIGARETA()
            result.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable = DaSet.Tables(0)
            result.RekapitulacijaPoreza_DTable = DaSet.Tables(1)

            ' These three fill calls run before the OSNOVICA column is added, so they see only the
            ' columns the procedure returned.
            result.BELNERIO_FILL_TABLES()

            result.Fill_DataTable_PoNacinuPlacanja_SYS()
            result.Fill_DataTable_RekapitulacijaPoreza_PoVrstamaPlacanja_TOTAL_SYS()

            result.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Columns.Add("OSNOVICA", System.Type.GetType("System.Double"))
            result.RekapitulacijaPoreza_DTable.Columns.Add("OSNOVICA", System.Type.GetType("System.Double"))

            Dim cnt As Integer = result.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows.Count

            Dim i As Integer
            ' Each row gets OSNOVICA = TOTAL - PDV - PNP, computed after converting every value
            ' through the DB-to-app helper; for example TOTAL 125, PDV 20 and PNP 5 give OSNOVICA
            ' 100.
            For i = 0 To cnt - 1 Step 1
                Dim TEMP_TOTAL As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(result.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("TOTAL"))
                Dim TEMP_PDV As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(result.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("PDV"))
                Dim TEMP_PNP As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(result.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("PNP"))
                result.RekapitulacijaPoreza_PoVrstamaPlacanja_DTable.Rows(i)("OSNOVICA") = TEMP_TOTAL - TEMP_PDV - TEMP_PNP
            Next

            cnt = result.RekapitulacijaPoreza_DTable.Rows.Count
            For i = 0 To cnt - 1 Step 1
                Dim TEMP_TOTAL As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(result.RekapitulacijaPoreza_DTable.Rows(i)("TOTAL"))
                Dim TEMP_PDV As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(result.RekapitulacijaPoreza_DTable.Rows(i)("PDV"))
                Dim TEMP_PNP As Double = mod_convert_data_DB_To_APP_Get_DOUBLE(result.RekapitulacijaPoreza_DTable.Rows(i)("PNP"))
                result.RekapitulacijaPoreza_DTable.Rows(i)("OSNOVICA") = TEMP_TOTAL - TEMP_PDV - TEMP_PNP
            Next

            ' The tot_ sums come only from the summary table, not from the per-payment-type table,
            ' and are added onto whatever values the new instance's tot_ fields already hold.
            cnt = result.RekapitulacijaPoreza_DTable.Rows.Count
            For i = 0 To cnt - 1 Step 1
                result.tot_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(result.RekapitulacijaPoreza_DTable.Rows(i)("OSNOVICA"))
                result.tot_TOTAL += mod_convert_data_DB_To_APP_Get_DOUBLE(result.RekapitulacijaPoreza_DTable.Rows(i)("TOTAL"))
                result.tot_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(result.RekapitulacijaPoreza_DTable.Rows(i)("PDV"))
                result.tot_PNP += mod_convert_data_DB_To_APP_Get_DOUBLE(result.RekapitulacijaPoreza_DTable.Rows(i)("PNP"))
            Next

            ' The selected dates, OSNOVICA values and tot_ sums are all in place before the last
            ' two fill calls, so those calls can read them.
            result.SelectedDay_Start = DateStart
            result.SelectedDay_End = DateEnd

            result.Fill_DataSet_Rekapitulacija_PoSvakomNacinuPlacanja()
            result.Fill_RekapitulacijaPoreza_Ukupno()

            DB2.Dispose()

            Return result
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    ''' <summary>
    ''' Returns a list object holding the query, the result table, its default view and recalculated
    ''' totals, with sorting reset.
    ''' </summary>
    Public Function DBase_Custom_M2PAY_Get_Transakcija(ByVal QueryObj As cls_M2PAY_TRANSAKCIJE_List_Query) As cls_M2PAY_TRANSAKCIJE_List
        Try
            Dim DB2 As cls_db_DATABASE_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DaSet As New DataSet

            DB2.Command = Nothing
            DB2.SQL = "xxx_Custom_M2PAY_Get_Transakcije"
            DB2.InitializeCommand()
            DB2.Command.CommandTimeout = DB_timeout
            DB2.AddParameter("@m2pay_vrijeme_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(QueryObj.Query_m2pay_vrijeme_start))
            DB2.AddParameter("@m2pay_vrijeme_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(QueryObj.Query_m2pay_vrijeme_end))
            ' Here -1 for the ids and an empty string for the two text filters mean no filter, and
            ' the parameter is then not sent at all. VB compares a Nothing string as equal to "",
            ' so Nothing also skips the filter.
            If (QueryObj.Query_m2pay_id_pk <> -1) Then
                DB2.AddParameter("@m2pay_id_pk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(QueryObj.Query_m2pay_id_pk))
            End If
            If (QueryObj.Query_m2pay_rz_id_fk <> -1) Then
                DB2.AddParameter("@m2pay_rz_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(QueryObj.Query_m2pay_rz_id_fk))
            End If
            If (QueryObj.Query_m2pay_Var_PRINT_STATUS <> "") Then
                DB2.AddParameter("@m2pay_Var_PRINT_STATUS", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(QueryObj.Query_m2pay_Var_PRINT_STATUS))
            End If
            If (QueryObj.Query_Var_PRINT_Transaction_Type <> "") Then
                DB2.AddParameter("@m2pay_Var_PRINT_Transaction_Type", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(QueryObj.Query_Var_PRINT_Transaction_Type))
            End If
            DB2.FillDataSet(DaSet, "res_list")

            Dim res_List As New cls_M2PAY_TRANSAKCIJE_List()
            res_List.QueryObj = QueryObj

            res_List.ResList_DTable = DaSet.Tables(0)
            res_List.ResList_Dview = res_List.ResList_DTable.DefaultView

            ' Totals are recalculated over the whole table before the sort settings are reset to
            ' index 0 with an empty description.
            res_List.Recalculate_TOTAL()

            res_List.SortBy_Index = 0
            res_List.SortBy_Description = ""

            DB2.Dispose()
            Return res_List
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Function DBase_Custom_M2PAY_Get_Transakcija_By_Racun_ID(ByVal in_racun_ID As Integer) As cls_M2PAY_TRANSACTION_RESULT
        Try
            Dim DB2 As cls_db_DATABASE_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DaSet As New DataSet

            DB2.Command = Nothing
            DB2.SQL = "xxx_Custom_M2PAY_Get_Transakcije"
            DB2.InitializeCommand()
            DB2.Command.CommandTimeout = DB_timeout
            ' Reuses the list procedure with a fixed range from 2000 to 2100, so in practice only
            ' the bill id filter narrows the result.
            DB2.AddParameter("@m2pay_vrijeme_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(New Date(2000, 1, 1)))
            DB2.AddParameter("@m2pay_vrijeme_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(New Date(2100, 1, 1)))
            DB2.AddParameter("@m2pay_rz_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(in_racun_ID))
            DB2.FillDataSet(DaSet, "res_list")

            Dim result As cls_M2PAY_TRANSACTION_RESULT
            result = Nothing
            ' Returns Nothing when no row matches; if several rows match, only the first is
            ' converted.
            If (DaSet.Tables(0).Rows.Count <> 0) Then
                result = mod_objects_from_row_Get_M2PAY_TRANSACTION_RESULT_From_DataRow(DaSet.Tables(0).Rows(0))
            End If
            DB2.Dispose()
            Return result
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

    Public Sub DBase_Custom_M2PAY_Insert_Transakcija(ByVal inObj As cls_M2PAY_TRANSACTION_RESULT)
        Try
            Dim DB2 As cls_db_DATABASE_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

            DB2.Command = Nothing
            DB2.SQL = "xxx_Custom_KARTICE_M2PAY_Insert_Transakcija"
            DB2.InitializeCommand()
            DB2.Command.CommandTimeout = DB_timeout
            ' The bill id parameter is declared with size 10 here, unlike the size 12 used for ids
            ' in the read methods.
            DB2.AddParameter("@m2pay_rz_id_fk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.m2pay_rz_id_fk))
            ' @m2pay_vrijeme and @m2pay_Var_PRINT_Time both take the same Var_PRINT_Time value.
            DB2.AddParameter("@m2pay_vrijeme", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inObj.Var_PRINT_Time))

            DB2.AddParameter("@m2pay_Var_transactionResultId", SqlDbType.NVarChar, 30, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Var_transactionResultId))
            DB2.AddParameter("@m2pay_Var_RESULT_transactionID", SqlDbType.NVarChar, 40, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Var_RESULT_transactionID))
            DB2.AddParameter("@m2pay_Var_RESULT_FinStatus", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Var_RESULT_FinStatus))

            DB2.AddParameter("@m2pay_Var_PRINT_merchantName", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Var_PRINT_merchantName))
            DB2.AddParameter("@m2pay_Var_PRINT_merchantAddress", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Var_PRINT_merchantAddress))
            DB2.AddParameter("@m2pay_Var_PRINT_Time", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inObj.Var_PRINT_Time))

            DB2.AddParameter("@m2pay_Var_PRINT_STATUS", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Var_PRINT_STATUS))
            DB2.AddParameter("@m2pay_Var_PRINT_Transaction_Type", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Var_PRINT_Transaction_Type))
            ' The three decimal amounts are passed as they are, without a conversion helper.
            DB2.AddParameter("@m2pay_Var_PRINT_Iznos", SqlDbType.Decimal, 12, inObj.Var_PRINT_Iznos)
            DB2.AddParameter("@m2pay_Var_PRINT_Tip", SqlDbType.Decimal, 12, inObj.Var_PRINT_Tip)
            DB2.AddParameter("@m2pay_Var_PRINT_Ukupno", SqlDbType.Decimal, 12, inObj.Var_PRINT_Ukupno)
            DB2.AddParameter("@m2pay_Var_PRINT_ID_Terminala", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Var_PRINT_ID_Terminala))
            DB2.AddParameter("@m2pay_Var_PRINT_ID_Trgovca", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Var_PRINT_ID_Trgovca))
            DB2.AddParameter("@m2pay_Var_PRINT_ID_KARTICA_Name", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Var_PRINT_ID_KARTICA_Name))
            DB2.AddParameter("@m2pay_Var_PRINT_ID_KARTICA_ID", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Var_PRINT_ID_KARTICA_ID))

            DB2.AddParameter("@m2pay_Var_PRINT_Nacin_Unosa", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Var_PRINT_Nacin_Unosa))
            DB2.AddParameter("@m2pay_Var_PRINT_Provjere", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Var_PRINT_Provjere))
            DB2.AddParameter("@m2pay_Var_PRINT_Vrsta_Kartice", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Var_PRINT_Vrsta_Kartice))
            DB2.AddParameter("@m2pay_Var_PRINT_Broj_Odobrenja", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Var_PRINT_Broj_Odobrenja))
            DB2.AddParameter("@m2pay_Var_PRINT_GUID", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Var_PRINT_GUID))
            DB2.AddParameter("@m2pay_Var_PRINT_GUID_STORNO_PRODAJE", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Var_PRINT_GUID_STORNO_PRODAJE))
            DB2.AddParameter("@m2pay_Var_PRINT_RRN", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Var_PRINT_RRN))
            DB2.AddParameter("@m2pay_Var_PRINT_AID", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Var_PRINT_AID))
            DB2.AddParameter("@m2pay_Var_PRINT_TVR", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Var_PRINT_TVR))
            DB2.AddParameter("@m2pay_Var_PRINT_IAD", SqlDbType.NVarChar, 50, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Var_PRINT_IAD))
            DB2.AddParameter("@m2pay_Var_PRINT_TSI", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Var_PRINT_TSI))
            DB2.AddParameter("@m2pay_Var_PRINT_ARC", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Var_PRINT_ARC))

            ' The single value returned by ExecuteScalar is converted to Integer.
            Dim ret_id As Integer = DB2.ExecuteScalar()

            DB2.Dispose()
            Exit Sub
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    
    ''' <summary>
    ''' Fills the passed object in place and returns that same instance, not a copy.
    ''' </summary>
    Public Function DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_FISK_2(ByVal inObj As cls_preg_Racuni_FISK2) As cls_preg_Racuni_FISK2
        Try
            Dim DB2 As cls_db_DATABASE_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
            Dim DaSet As New DataSet

            DB2.Command = Nothing
            DB2.SQL = "Pregledi_Get_RACUNI_ZAGLAVLJE"
            DB2.InitializeCommand()
            DB2.Command.CommandTimeout = DB_timeout
            DB2.AddParameter("@day_start", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inObj.Query_Day_START))
            DB2.AddParameter("@day_end", SqlDbType.DateTime, 12, mod_convert_data_APP_To_DB_Get_DATE(inObj.Query_Day_END))
            ' Every call sends category 3 and sets @use_sve_tvrtke to True, whatever the caller's
            ' query holds.
            DB2.AddParameter("@pay_type_category_id", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(3))

            DB2.AddParameter("@use_sve_tvrtke", SqlDbType.Bit, 1, True)

            ' Only Query_STATUS 2 adds @use_fisk2_cekanje; any other status leaves that parameter
            ' out.
            If (inObj.Query_STATUS = 2) Then
                DB2.AddParameter("@use_fisk2_cekanje", SqlDbType.Bit, 1, True)
            End If

            DB2.FillDataSet(DaSet, "racuni_list")

            With inObj
                .ListaRacuna_DTable = DaSet.Tables(0)

                .ListaRacuna_DView = .ListaRacuna_DTable.DefaultView

                ' The totals are recalculated after the view is attached, then the sort is reset.
                .Recalculate_TOTALS()

                .SortBy_Index = 0
                .SortBy_Description = ""

            End With

            DB2.Dispose()


            Return inObj
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function


    ''' <summary>
    ''' Sends the bill id with the two Fisk2 fields and returns the same object unchanged, since
    ''' nothing is read back from the procedure.
    ''' </summary>
    Public Function DBase_Konobar_Update_RACUN_FISKAL_2(ByVal CreatedBillObject As cls_main_RACUN) As cls_main_RACUN
        Try
            Dim result As cls_main_RACUN
            Dim DB2 As cls_db_DATABASE_API = New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)


            DB2.Command = Nothing
            DB2.SQL = "Konobar_Update_RACUN_FISKAL_2"

            DB2.InitializeCommand()

            DB2.Command.CommandTimeout = DB_timeout

            DB2.AddParameter("@rz_id_pk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(CreatedBillObject.Racun_ID))
            ' The two text values are declared with sizes 12 and 15.
            DB2.AddParameter("@rz_fis2_id", SqlDbType.NVarChar, 12, mod_convert_data_APP_To_DB_Get_TEXT(CreatedBillObject.Fisk2_ID))
            DB2.AddParameter("@rz_fis2_posrednik", SqlDbType.NVarChar, 15, mod_convert_data_APP_To_DB_Get_TEXT(CreatedBillObject.Fisk2_POSREDNIK))


            DB2.ExecuteStoredProcedure()

            result = CreatedBillObject

            DB2.Dispose()

            Return result
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Function

End Class
