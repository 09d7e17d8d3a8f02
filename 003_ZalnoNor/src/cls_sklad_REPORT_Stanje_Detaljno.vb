''' <summary>
''' Builds a detailed stock-balance report. The constructor fixes the column layout of
''' ResultList_STANJE_SKLADISTA, and InsertSirovina appends one row per raw material in that same
''' column order. Each row takes identity, tax, category and group values from the material object,
''' and quantity, average purchase price and stock value from its end-of-card figures.
''' Recalculate_TOTAL sums stock value over ResultListDView_STANJE_SKLADISTA. The constructor does
''' not create that view, so it must be assigned before the total is computed. The two check
''' functions read the underlying table instead of the view, so they see every row whatever the
''' view's filter.
''' </summary>
Public Class cls_sklad_REPORT_Stanje_Detaljno


    Public DateStart As DateTime
    Public DateEnd As DateTime
    ''' <summary>
    ''' Set only by Recalculate_TOTAL, which resets it to zero and then sums the view, so it
    ''' reflects the view as it stood at the last call.
    ''' </summary>
    Public Total As Double

    Public ResultList_SIROVINE As DataTable
    Public ResultList_PRIMKE As DataTable
    Public ResultList_IZDATNICE As DataTable
    Public ResultList_OTPIS As DataTable
    Public ResultList_UTROSAK As DataTable
    Public ResultList_INVENTURA As DataTable

    Public ResultList_STANJE_SKLADISTA As DataTable
    ''' <summary>
    ''' Recalculate_TOTAL reads only this view, so rows hidden by its RowFilter are left out of
    ''' Total.
    ''' </summary>
    Public ResultListDView_STANJE_SKLADISTA As DataView

    Public SortBy_Index As Integer = 0
    Public SortBy_Description As String = ""

    Public Filter_GrupaSirovina As String = ""
    Public Filter_KategorijaSirovina As String = ""
    Public Filter_Search_Text As String = ""

    Public Filter_Main_Index As Integer = 0
    Public Filter_Main_Description As String = ""

    ''' <summary>
    ''' Column order is a contract with InsertSirovina, which adds rows by position. Adding,
    ''' removing or reordering a column here shifts every value that follows unless InsertSirovina's
    ''' argument list changes to match.
    ''' </summary>
    Public Sub New()
        ResultList_STANJE_SKLADISTA = New DataTable
        ResultList_STANJE_SKLADISTA.Columns.Add("SirID", Type.GetType("System.Int32"))
        ResultList_STANJE_SKLADISTA.Columns.Add("SirSifra", Type.GetType("System.String"))
        ResultList_STANJE_SKLADISTA.Columns.Add("SirName", Type.GetType("System.String"))
        ResultList_STANJE_SKLADISTA.Columns.Add("SirJMJ", Type.GetType("System.String"))

        ResultList_STANJE_SKLADISTA.Columns.Add("SirPdvID", Type.GetType("System.Int32"))
        ResultList_STANJE_SKLADISTA.Columns.Add("SirPdvName", Type.GetType("System.String"))
        ResultList_STANJE_SKLADISTA.Columns.Add("SirPdvPostotak", Type.GetType("System.Double"))

        ResultList_STANJE_SKLADISTA.Columns.Add("SirKategorijaID", Type.GetType("System.Int32"))
        ResultList_STANJE_SKLADISTA.Columns.Add("SirKategorijaName", Type.GetType("System.String"))
        ResultList_STANJE_SKLADISTA.Columns.Add("SirGrupaID", Type.GetType("System.Int32"))
        ResultList_STANJE_SKLADISTA.Columns.Add("SirGrupaName", Type.GetType("System.String"))

        ResultList_STANJE_SKLADISTA.Columns.Add("SirMinKolicina", Type.GetType("System.Double"))
        ResultList_STANJE_SKLADISTA.Columns.Add("SirPovNak", Type.GetType("System.Double"))

        'QTY
        ResultList_STANJE_SKLADISTA.Columns.Add("KolicinaNaSkladistu", Type.GetType("System.Double"))
        ResultList_STANJE_SKLADISTA.Columns.Add("ProsjNabCijena", Type.GetType("System.Double"))

        ' Stock value per material, filled from the end-of-card total; this is the column
        ' Recalculate_TOTAL sums.
        ResultList_STANJE_SKLADISTA.Columns.Add("VrijednostZalihe", Type.GetType("System.Double"))
    End Sub
    ''' <summary>
    ''' Passes 16 values matching the 16 columns. Tax percentage, minimum quantity, return fee and
    ''' the three end-of-card figures go in directly. The other values pass through the APP-to-DB
    ''' converters first.
    ''' </summary>
    Public Sub InsertSirovina(SirovinaInfoObj As cls_sklad_REPORT_Sirovina_Info_Full)
        ResultList_STANJE_SKLADISTA.Rows.Add(mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(SirovinaInfoObj.SirovinaObj.ID),
                                             mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(SirovinaInfoObj.SirovinaObj.Sifra),
                                             mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(SirovinaInfoObj.SirovinaObj.Naziv),
                                             mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(SirovinaInfoObj.SirovinaObj.JMJ),
                                             mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(SirovinaInfoObj.SirovinaObj.GrupaPDV_ID),
                                             mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(SirovinaInfoObj.SirovinaObj.GrupaPDV_Naziv),
                                             SirovinaInfoObj.SirovinaObj.GrupaPDV_Postotak,
                                             mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(SirovinaInfoObj.SirovinaObj.Kategorija_ID),
                                             mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(SirovinaInfoObj.SirovinaObj.Kategorija_Naziv),
                                             mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(SirovinaInfoObj.SirovinaObj.GrupaSir_ID),
                                             mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(SirovinaInfoObj.SirovinaObj.GrupaSir_Naziv),
                                             SirovinaInfoObj.SirovinaObj.MinKolicina,
                                             SirovinaInfoObj.SirovinaObj.PovratnaNaknada,
                                             SirovinaInfoObj.v_kartica_End_KOLICINA,
                                             SirovinaInfoObj.v_kartica_End_CIJENA_PROSJECNA,
                                             SirovinaInfoObj.v_kartica_End_UKUPNO)

    End Sub
    ''' <summary>
    ''' Loops over the view's Count and indexes the view, so only visible rows count, in the view's
    ''' current order. Example: rows valued 10, 5 and 7 with a filter hiding the 5 give Total = 17.
    ''' The view is not checked for Nothing here.
    ''' </summary>
    Public Sub Recalculate_TOTAL()
        Dim RowCount As Integer = ResultListDView_STANJE_SKLADISTA.Count
        Total = 0

        For Ind As Integer = 0 To RowCount - 1 Step 1
            Total += mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ResultListDView_STANJE_SKLADISTA(Ind)("VrijednostZalihe"))
        Next
    End Sub
    ''' <summary>
    ''' Answers whether no row has a positive stock quantity. Example: quantities 0 and -2 give
    ''' True; quantities 0 and 3 give False, and the loop stops at the second row.
    ''' </summary>
    Public Function SveStavkeSkladistaNulteVrijednosti_ili_Ispod() As Boolean
        Try
            ' Starts True and the loop can only switch it to False, so an empty or missing table
            ' yields True.
            Dim ResultBOOL As Boolean = True

            '-----------------------------------------------------------------------------------------------
            If ResultList_STANJE_SKLADISTA Is Nothing Then ResultBOOL = True : GoTo FINISH_Function
            ' Rows.Count is 0 on an empty table, and the result stays True.
            If ResultList_STANJE_SKLADISTA.Rows.Count = 0 Then ResultBOOL = True : GoTo FINISH_Function
            '-----------------------------------------------------------------------------------------------

            Dim RowCount As Integer = ResultList_STANJE_SKLADISTA.Rows.Count : Dim ValueDOUBLE As Double = 0
            ' The count comes from the table and rows are read from the table too, so the
            ' DataView's filter and sort do not apply.
            For Ind As Integer = 0 To RowCount - 1 Step 1
                '-----------------------------------------------------------------------------------------------
                'VRIJEDNOST
                'KolicinaNaSkladistu
                ValueDOUBLE = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ResultList_STANJE_SKLADISTA.Rows(Ind)("KolicinaNaSkladistu"))

                'Ako je POZITIVNA VRIJEDNOST - SUVISAN JE
                '-----------------------------------------------------------------------------------------------
                If ValueDOUBLE > 0 Then ResultBOOL = False : Exit For
            Next

' Reached from both early exits and from the end of the loop, so the result is assigned in one
' place.
FINISH_Function:
            SveStavkeSkladistaNulteVrijednosti_ili_Ispod = ResultBOOL
        Catch ex As Exception
            ' If an exception occurs before the result is assigned, the function returns Boolean's
            ' default, False. Both check functions write the same code to the log.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("84356056" & vbNewLine & ex.ToString)
        End Try
    End Function
    ''' <summary>
    ''' The opposite test: True as soon as any row's quantity is zero or below, stopping at that
    ''' row. Example: quantities 4, 0 and 9 give True at the second row; quantities 4 and 9 give
    ''' False.
    ''' </summary>
    Public Function PostojiStavkaSkladistaNulaIliIspodNulteVrijednosti() As Boolean
        Try
            ' Starts False, so a missing or empty table reports that no zero-or-below row exists.
            Dim ResultBOOL As Boolean = False

            '-----------------------------------------------------------------------------------------------
            If ResultList_STANJE_SKLADISTA Is Nothing Then ResultBOOL = False : GoTo FINISH_Function
            If ResultList_STANJE_SKLADISTA.Rows.Count = 0 Then ResultBOOL = False : GoTo FINISH_Function
            '-----------------------------------------------------------------------------------------------

            Dim RowCount As Integer = ResultList_STANJE_SKLADISTA.Rows.Count : Dim ValueDOUBLE As Double = 0
            ' As above, the table's row count is used to index the table's own rows.
            For Ind As Integer = 0 To RowCount - 1 Step 1
                '-----------------------------------------------------------------------------------------------
                'VRIJEDNOST
                'KolicinaNaSkladistu
                ValueDOUBLE = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(ResultList_STANJE_SKLADISTA.Rows(Ind)("KolicinaNaSkladistu"))

                '-----------------------------------------------------------------------------------------------
                If ValueDOUBLE = 0 Or ValueDOUBLE < 0 Then ResultBOOL = True : Exit For
            Next

' Shared exit point for the early returns and the completed loop.
FINISH_Function:
            PostojiStavkaSkladistaNulaIliIspodNulteVrijednosti = ResultBOOL
        Catch ex As Exception
            ' As in the function above, an exception leaves the return value at False after the
            ' log entry.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("84356056" & vbNewLine & ex.ToString)
        End Try
    End Function

End Class
