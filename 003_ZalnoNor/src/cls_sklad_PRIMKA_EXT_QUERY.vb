''' <summary>
''' Filter criteria for loading external receipts. Dates default to Date.MinValue, the ID to -1 and
''' the text fields to empty strings.
''' </summary>
Public Class cls_sklad_PRIMKA_EXT_Query
    Public Query_Date_Start As Date = Date.MinValue
    Public Query_Date_End As Date = Date.MinValue
    Public Query_ID As Integer = -1
    Public Query_Source As String = ""
    Public Query_dob_naziv As String = ""
    Public Query_dob_oib As String = ""
    Public Query_dob_iban As String = ""
    Public Query_broj As String = ""
    Public Query_status As String = ""
End Class
