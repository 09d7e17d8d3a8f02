' Reads one JSON object describing a single document and its status changes into public fields and
' a history DataTable. Fill_With_JSON first takes the statusHistory array, then copies the
' top-level values into the var_ fields. Next it derives two status texts and a numeric amount
' through helpers, and finally it appends one history row per array element. The history table's
' columns are created empty at construction and must match the names the loop writes.
Imports Newtonsoft.Json.Linq


Public Class cls_eracun_eposlovanje_Racun_Status

    'local variables
    Public query_ID As String

    Public var_id As String
    Public var_insertedOn As DateTime
    Public var_modifiedOn As DateTime
    Public var_documentId As String
    Public var_documentType As String
    Public var_issuedOn As DateTime
    Public var_amount As String
    Public var_amount_DBL As Double
    Public var_currency As String
    Public var_supplierPartyName As String
    Public var_supplierPartyVATId As String
    Public var_customerPartyName As String
    Public var_customerPartyVATId As String
    Public var_status As String
    Public var_status_opis_1 As String
    Public var_status_opis_2 As String

    ''' <summary>
    ''' Created at construction and never cleared, so each Fill_With_JSON call adds its history rows
    ''' to any rows already present.
    ''' </summary>
    Public var_HistoryStatus_DTable As DataTable = mod_datatables_empty_Get_ERACUN_HISTORY_STATUS()

    Public Function mod_datatables_empty_Get_ERACUN_HISTORY_STATUS() As DataTable

        Dim TempTable As New DataTable

        TempTable.Columns.Add("var_Hist_createdOn", GetType(System.DateTime))
        TempTable.Columns.Add("var_Hist_status", GetType(System.String))
        TempTable.Columns.Add("var_Hist_statusText", GetType(System.String))
        TempTable.Columns.Add("var_Hist_note", GetType(System.String))
        TempTable.Columns.Add("var_Hist_partialPaymentAmount", GetType(System.String))
        TempTable.Columns.Add("var_Hist_partialPaymentAmount_DBL", GetType(System.Double))

        Return TempTable

    End Function

    Public Sub Fill_With_JSON(in_Json_Text As String)

        'prepare json
        Dim json_object As JObject = JToken.Parse(in_Json_Text)
        ' The statusHistory array is fetched and counted before any field is set, so an object
        ' without that array fails with every field still unchanged.
        Dim jsonArray As JArray = json_object.GetValue("statusHistory")

        'get total records
        Dim totalRecords As Integer = jsonArray.Count


        'define temp variables
        Dim i As Integer

        Dim var_Hist_createdOn As DateTime
        Dim var_Hist_status As String
        Dim var_Hist_statusText As String
        Dim var_Hist_note As String
        Dim var_Hist_partialPaymentAmount As String
        Dim var_Hist_partialPaymentAmount_DBL As Double

        Dim TempRow As DataRow

        'read main
        var_id = json_object.GetValue("id")
        ' The Ordinal and InvariantCulture comparisons are both case-sensitive, so these lookups
        ' match the same property names as the plain GetValue calls around them.
        var_insertedOn = json_object.GetValue("insertedOn", StringComparison.Ordinal)
        var_modifiedOn = json_object.GetValue("modifiedOn", StringComparison.InvariantCulture)
        var_documentId = json_object.GetValue("documentId")
        var_documentType = json_object.GetValue("documentType")
        var_issuedOn = json_object.GetValue("issuedOn")
        var_amount = json_object.GetValue("amount")
        var_currency = json_object.GetValue("currency")
        var_supplierPartyName = json_object.GetValue("supplierPartyName")
        var_supplierPartyVATId = json_object.GetValue("supplierPartyVATId")
        var_customerPartyName = json_object.GetValue("customerPartyName")
        var_customerPartyVATId = json_object.GetValue("customerPartyVATId")
        var_status = json_object.GetValue("status")

        ' Two helpers map the one status code to separate texts, kept in var_status_opis_1 and
        ' var_status_opis_2.
        var_status_opis_1 = mod_eRacun_eposlovanje_1.mod_ERacun_EPoslovanje_GET_STATUS_OPIS_MAIN(var_status)
        var_status_opis_2 = mod_eRacun_eposlovanje_1.mod_ERacun_EPoslovanje_GET_STATUS_OPIS_SUB(var_status)

        var_amount_DBL = mod_ERACUN_UBL21.mod_eracun_ubl_XML_Convert_STRING_TO_DOUBLE(var_amount)


        'fill history
        For i = 0 To totalRecords - 1

            'read
            var_Hist_createdOn = jsonArray(i)("createdOn")
            var_Hist_status = jsonArray(i)("status")
            var_Hist_statusText = jsonArray(i)("statusText")
            var_Hist_note = jsonArray(i)("note")
            var_Hist_partialPaymentAmount = jsonArray(i)("partialPaymentAmount")

            ' A missing or JSON-null partialPaymentAmount reads as Nothing, and VB's = treats
            ' Nothing as equal to "", so those cases, like an empty string, store 0 without
            ' calling the converter.
            If var_Hist_partialPaymentAmount = "" Then
                var_Hist_partialPaymentAmount_DBL = 0
            Else
                var_Hist_partialPaymentAmount_DBL = mod_ERACUN_UBL21.mod_eracun_ubl_XML_Convert_STRING_TO_DOUBLE(var_Hist_partialPaymentAmount)
            End If


            'prepare datarow
            TempRow = var_HistoryStatus_DTable.NewRow

            TempRow.Item("var_Hist_createdOn") = mod_Convert_Data_APP_To_DB_Get_DATE(var_Hist_createdOn)
            TempRow.Item("var_Hist_status") = mod_Convert_Data_APP_To_DB_Get_TEXT(var_Hist_status)
            TempRow.Item("var_Hist_statusText") = mod_Convert_Data_APP_To_DB_Get_TEXT(var_Hist_statusText)
            TempRow.Item("var_Hist_note") = mod_Convert_Data_APP_To_DB_Get_TEXT(var_Hist_note)
            TempRow.Item("var_Hist_partialPaymentAmount") = mod_Convert_Data_APP_To_DB_Get_TEXT(var_Hist_partialPaymentAmount)
            ' For a history row without a partial payment, this Double column holds 0 while the
            ' text column beside it keeps whatever text was received.
            TempRow.Item("var_Hist_partialPaymentAmount_DBL") = var_Hist_partialPaymentAmount_DBL

            'add original data
            var_HistoryStatus_DTable.Rows.Add(TempRow)

        Next

    End Sub


End Class
