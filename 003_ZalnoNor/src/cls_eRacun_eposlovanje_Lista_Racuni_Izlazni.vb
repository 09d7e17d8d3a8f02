' Turns a JSON array of document records, given as text, into rows of a DataTable and keeps the
' sum of their amounts. The table is built empty with a fixed schema when the object is
' constructed. Fill_With_JSON appends one row per array element, points Lista_Racuna_DView at the
' table's default view and then calls Recalculate_TOTAL, which sums the numeric amount column over
' that view. Total therefore reflects only the rows visible through the view, so a caller that
' filters the view can recalculate to total just those rows.
Imports Newtonsoft.Json.Linq


Public Class cls_eracun_eposlovanje_Lista_Racuni_Izlazni


    'query date 
    Public Query_Date_Start As Date
    Public Query_Date_End As Date

    'datatable
    Public Lista_Racuna_DTable As DataTable = mod_datatables_empty_Get_LISTA_RACUNA()
    ''' <summary>
    ''' Stays Nothing until Fill_With_JSON runs; DefaultView returns the same DataView each time, so
    ''' a filter or sort set on it carries over to later fills.
    ''' </summary>
    Public Lista_Racuna_DView As DataView

    'total
    Public Total As Double

    'sortby
    Public SortBy_Index As Integer
    Public SortBy_Description As String

    'response status and message
    Public Response_Status As String
    Public Response_Message As String

    ''' <summary>
    ''' Adds rows without clearing the table, so filling twice with the same text duplicates every
    ''' row and doubles the total. The text must parse to a top-level JSON array; anything else
    ''' fails the conversion to JArray before any row is added.
    ''' </summary>
    Public Sub Fill_With_JSON(in_Json_Text As String)

        'prepare json
        Dim jsonArray As JArray = JToken.Parse(in_Json_Text)

        'get total records
        Dim totalRecords As Integer = jsonArray.Count

        'define temp variables
        Dim i As Integer

        Dim var_item_id As String
        Dim var_item_insertedOn As DateTime
        Dim var_item_modifiedOn As DateTime
        Dim var_item_documentId As String
        Dim var_item_documentType As String
        Dim var_item_issuedOn As DateTime
        Dim var_item_amount As String
        Dim var_item_amount_DBL As Double
        Dim var_item_currency As String
        Dim var_item_supplierPartyName As String
        Dim var_item_supplierPartyVATId As String
        Dim var_item_customerPartyName As String
        Dim var_item_customerPartyVATId As String
        Dim var_item_status As String
        Dim var_item_status_opis_1 As String

        Dim TempRow As DataRow

        'first fill into local datatable
        For i = 0 To totalRecords - 1

            'read
            var_item_id = jsonArray(i)("id")
            var_item_insertedOn = jsonArray(i)("insertedOn")
            var_item_modifiedOn = jsonArray(i)("modifiedOn")
            var_item_documentId = jsonArray(i)("documentId")
            var_item_documentType = jsonArray(i)("documentType")
            var_item_issuedOn = jsonArray(i)("issuedOn")
            var_item_amount = jsonArray(i)("amount")
            var_item_currency = jsonArray(i)("currency")
            var_item_supplierPartyName = jsonArray(i)("supplierPartyName")
            var_item_supplierPartyVATId = jsonArray(i)("supplierPartyVATId")
            var_item_customerPartyName = jsonArray(i)("customerPartyName")
            var_item_customerPartyVATId = jsonArray(i)("customerPartyVATId")
            var_item_status = jsonArray(i)("status")

            ' The amount is kept both as the text received and as this Double; Recalculate_TOTAL
            ' sums only amount_DBL.
            var_item_amount_DBL = mod_ERACUN_UBL21.mod_eracun_ubl_XML_Convert_STRING_TO_DOUBLE(var_item_amount)

            var_item_status_opis_1 = mod_eRacun_eposlovanje_1.mod_ERacun_EPoslovanje_GET_STATUS_OPIS_MAIN(var_item_status)

            'prepare datarow
            TempRow = Lista_Racuna_DTable.NewRow

            TempRow.Item("id") = mod_Convert_Data_APP_To_DB_Get_TEXT(var_item_id)

            TempRow.Item("insertedOn") = mod_Convert_Data_APP_To_DB_Get_DATE(var_item_insertedOn)

            TempRow.Item("modifiedOn") = mod_Convert_Data_APP_To_DB_Get_DATE(var_item_modifiedOn)

            TempRow.Item("documentId") = mod_Convert_Data_APP_To_DB_Get_TEXT(var_item_documentId)
            TempRow.Item("documentType") = mod_Convert_Data_APP_To_DB_Get_TEXT(var_item_documentType)

            TempRow.Item("issuedOn") = mod_Convert_Data_APP_To_DB_Get_DATE(var_item_issuedOn)

            TempRow.Item("amount") = mod_Convert_Data_APP_To_DB_Get_TEXT(var_item_amount)
            TempRow.Item("amount_DBL") = var_item_amount_DBL

            TempRow.Item("currency") = mod_Convert_Data_APP_To_DB_Get_TEXT(var_item_currency)
            TempRow.Item("supplierPartyName") = mod_Convert_Data_APP_To_DB_Get_TEXT(var_item_supplierPartyName)
            TempRow.Item("supplierPartyVATId") = mod_Convert_Data_APP_To_DB_Get_TEXT(var_item_supplierPartyVATId)
            TempRow.Item("customerPartyName") = mod_Convert_Data_APP_To_DB_Get_TEXT(var_item_customerPartyName)
            TempRow.Item("customerPartyVATId") = mod_Convert_Data_APP_To_DB_Get_TEXT(var_item_customerPartyVATId)
            TempRow.Item("status") = mod_Convert_Data_APP_To_DB_Get_TEXT(var_item_status)
            TempRow.Item("status_text") = mod_Convert_Data_APP_To_DB_Get_TEXT(var_item_status_opis_1)

            'add original data
            Lista_Racuna_DTable.Rows.Add(TempRow)


        Next

        'update view
        Lista_Racuna_DView = Lista_Racuna_DTable.DefaultView

        'update total
        Call Recalculate_TOTAL()

    End Sub

    Public Function mod_datatables_empty_Get_LISTA_RACUNA() As DataTable

        Dim TempTable As New DataTable

        TempTable.Columns.Add("id", GetType(System.String))
        TempTable.Columns.Add("insertedOn", GetType(System.DateTime))
        TempTable.Columns.Add("modifiedOn", GetType(System.DateTime))
        TempTable.Columns.Add("documentId", GetType(System.String))
        TempTable.Columns.Add("documentType", GetType(System.String))
        TempTable.Columns.Add("issuedOn", GetType(System.DateTime))
        TempTable.Columns.Add("amount", GetType(System.String))
        TempTable.Columns.Add("amount_DBL", GetType(System.Double))
        TempTable.Columns.Add("currency", GetType(System.String))
        TempTable.Columns.Add("supplierPartyName", GetType(System.String))
        TempTable.Columns.Add("supplierPartyVATId", GetType(System.String))
        TempTable.Columns.Add("customerPartyName", GetType(System.String))
        TempTable.Columns.Add("customerPartyVATId", GetType(System.String))
        TempTable.Columns.Add("status", GetType(System.String))
        TempTable.Columns.Add("status_text", GetType(System.String))

        Return TempTable

    End Function

    ''' <summary>
    ''' Sums amount_DBL over the rows the view exposes, not over the whole table: rows of 100.5 and
    ''' 20 give 120.5, but if a RowFilter hides the 20 row the result is 100.5. Exceptions are
    ''' logged with a fixed code and are not rethrown.
    ''' </summary>
    Public Sub Recalculate_TOTAL()

        Dim i As Integer
        Dim total_records As Integer

        Try

            ' Count is read before the reset, so while the view is still Nothing the exception
            ' skips the reset and Total keeps its old value.
            total_records = Lista_Racuna_DView.Count

            'reset total
            Total = 0

            'fill
            For i = 0 To total_records - 1

                Total += mod_Convert_Data_DB_To_APP_Get_DOUBLE(Lista_Racuna_DView(i).Item("amount_DBL"))

            Next

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("30064423" & vbNewLine & ex.ToString)
        End Try


    End Sub

End Class
