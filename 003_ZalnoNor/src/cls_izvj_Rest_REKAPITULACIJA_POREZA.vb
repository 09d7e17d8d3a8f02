''' <summary>
''' Builds a tax summary from a detail table the caller passes in. Init_ALL first adds a derived
''' base amount to every detail row. It then folds each row's PDV and PNP amounts into summary rows
''' keyed by tax name, and finally computes the grand totals. Tax names are compared
''' case-insensitively, so one detail row can feed two summary rows, one for its PDV group and one
''' for its PNP group. Recalculate_TOTALS reads only the detail table, so the grand totals do not
''' depend on the summary rows.
''' </summary>
Public Class cls_izvj_Rest_REKAPITULACIJA_POREZA

    Public Selected_Day_Start As Date
    Public Selected_Day_End As Date

    Public Query_nacin_placanja_include As Integer = -1
    Public Query_nacin_placanja_exclude As Integer = -1
    Public Query_sys_placanja_include As Integer = -1
    Public Query_sys_placanja_exclude As Integer = -1

    Public Rekap_Poreza_DETAILS As DataTable

    Public Rekap_Poreza_SUM As DataTable


    Public Tot_OSNOVICA As Double
    Public Tot_PDV As Double
    Public Tot_PNP As Double
    Public Tot_UKUPNO As Double


    Public Sub Init_ALL(in_DTable As DataTable)
        ' The caller's table is referenced, not copied, so the added OSNOVICA column also appears
        ' in the caller's table; adding it a second time to the same table throws
        ' DuplicateNameException.
        Rekap_Poreza_DETAILS = in_DTable
        Rekap_Poreza_DETAILS.Columns.Add("OSNOVICA", Type.GetType("System.String"))

        Dim var_gpdv_name As String
        Dim var_gpnp_name As String

        Dim var_total_OSNOVICA As Double
        Dim var_total_PDV As Double
        Dim var_total_PNP As Double

        For Each DRow As DataRow In Rekap_Poreza_DETAILS.Rows
            ' The base is the gross amount minus both taxes: for example TOTAL 125, PDV 20 and PNP
            ' 5 give OSNOVICA 100.
            DRow("OSNOVICA") = mod_convert_data_DB_To_APP_Get_DOUBLE(DRow("TOTAL")) - mod_convert_data_DB_To_APP_Get_DOUBLE(DRow("PDV")) - mod_convert_data_DB_To_APP_Get_DOUBLE(DRow("PNP"))
        Next

        ' The summary table is rebuilt on every call, so aggregates from a previous call are
        ' discarded.
        Rekap_Poreza_SUM = New DataTable
        Rekap_Poreza_SUM.Columns.Add("POREZ_NAME", Type.GetType("System.String"))
        Rekap_Poreza_SUM.Columns.Add("POREZ_OSNOVICA", Type.GetType("System.Double"))
        Rekap_Poreza_SUM.Columns.Add("POREZ_POREZ", Type.GetType("System.Double"))

        For Each DRow As DataRow In Rekap_Poreza_DETAILS.Rows
            var_gpdv_name = mod_convert_data_DB_To_APP_Get_TEXT(DRow("gpdv_name"))
            var_gpnp_name = mod_convert_data_DB_To_APP_Get_TEXT(DRow("gpnp_name"))


            var_total_OSNOVICA = mod_convert_data_DB_To_APP_Get_DOUBLE(DRow("OSNOVICA"))
            var_total_PDV = mod_convert_data_DB_To_APP_Get_DOUBLE(DRow("PDV"))
            var_total_PNP = mod_convert_data_DB_To_APP_Get_DOUBLE(DRow("PNP"))


            ' A tax with an empty group name is skipped for that row; a row with both groups adds
            ' its full base to two summary rows.
            If var_gpdv_name <> "" Then Insert_Or_Update_Porez_Into_REKAPITULACIJA_SUM(var_gpdv_name, var_total_OSNOVICA, var_total_PDV)
            If var_gpnp_name <> "" Then Insert_Or_Update_Porez_Into_REKAPITULACIJA_SUM(var_gpnp_name, var_total_OSNOVICA, var_total_PNP)
        Next
        Recalculate_TOTALS()
    End Sub

    ''' <summary>
    ''' Searches the summary rows in order; on the first case-insensitive name match it adds the
    ''' base and the tax, otherwise it appends a new row. Rekap_Poreza_SUM must already exist, which
    ''' Init_ALL ensures.
    ''' </summary>
    Public Sub Insert_Or_Update_Porez_Into_REKAPITULACIJA_SUM(in_porez_NAME As String, in_porez_OSNOVICA As Double, in_porez_POREZ As Double)
        Dim var_porez_Name_Temp As String
        Dim var_Porez_EXISTS As Boolean

        var_Porez_EXISTS = False

        'check if PNP/PDV row is already in Rekap_Poreza_SUM

        For Each DRow As DataRow In Rekap_Poreza_SUM.Rows
            var_porez_Name_Temp = mod_convert_data_DB_To_APP_Get_TEXT(DRow("POREZ_NAME"))

            If var_porez_Name_Temp.ToUpper = in_porez_NAME.ToUpper Then
                'update existing
                DRow("POREZ_OSNOVICA") = mod_convert_data_DB_To_APP_Get_DOUBLE(DRow("POREZ_OSNOVICA")) + in_porez_OSNOVICA
                DRow("POREZ_POREZ") = mod_convert_data_DB_To_APP_Get_DOUBLE(DRow("POREZ_POREZ")) + in_porez_POREZ

                var_Porez_EXISTS = True

                Exit For
            End If
        Next

        If var_Porez_EXISTS = False Then
            Dim newRow As DataRow = Rekap_Poreza_SUM.NewRow

            newRow("POREZ_NAME") = in_porez_NAME
            newRow("POREZ_OSNOVICA") = in_porez_OSNOVICA
            newRow("POREZ_POREZ") = in_porez_POREZ
            Rekap_Poreza_SUM.Rows.Add(newRow)

        End If
    End Sub

    ''' <summary>
    ''' Requires the OSNOVICA column that Init_ALL fills. Summing happens before rounding to 2
    ''' decimals, so rounding is applied once per total rather than per row.
    ''' </summary>
    Public Sub Recalculate_TOTALS()
        'reset
        Tot_OSNOVICA = 0
        Tot_PDV = 0
        Tot_PNP = 0
        Tot_UKUPNO = 0

        'sum
        For Each DRow As DataRow In Rekap_Poreza_DETAILS.Rows
            Tot_OSNOVICA += mod_convert_data_DB_To_APP_Get_DOUBLE(DRow("OSNOVICA"))
            Tot_PDV += mod_convert_data_DB_To_APP_Get_DOUBLE(DRow("PDV"))
            Tot_PNP += mod_convert_data_DB_To_APP_Get_DOUBLE(DRow("PNP"))
            Tot_UKUPNO += mod_convert_data_DB_To_APP_Get_DOUBLE(DRow("TOTAL"))
        Next

        'ROUND
        Tot_OSNOVICA = Math.Round(Tot_OSNOVICA, 2)
        Tot_PDV = Math.Round(Tot_PDV, 2)
        Tot_PNP = Math.Round(Tot_PNP, 2)
        Tot_UKUPNO = Math.Round(Tot_UKUPNO, 2)
    End Sub
End Class
