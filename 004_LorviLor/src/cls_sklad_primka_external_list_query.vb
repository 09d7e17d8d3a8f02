''' <summary>
''' Filter values for listing external receipts; the ID starts at -1 and every text filter starts
''' empty.
''' </summary>
Public Class cls_sklad_primka_external_list_query
    Public Query_ID As Integer = -1
    Public Query_Source As String = ""
    Public Query_dob_naziv As String = ""
    Public Query_dob_oib As String = ""
    Public Query_dob_iban As String = ""
    Public Query_broj As String = ""
    Public Query_status As String = ""

    Sub New()
    End Sub

End Class
