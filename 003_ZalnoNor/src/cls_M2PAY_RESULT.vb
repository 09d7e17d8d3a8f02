''' <summary>
''' Bundles an error text with optional sale, sale-reversal and transaction-result objects, all
''' Nothing by default.
''' </summary>
Public Class cls_M2PAY_RESULT

    Public ErrorMessage As String = ""

    Public M2Pay_Obj_SALE As cls_M2PAY_SALE = Nothing
    Public M2Pay_Obj_SALE_REVERSAL As cls_M2PAY_SALE_REVERSAL = Nothing
    Public M2Pay_Obj_TRANSACTION_RESULT As cls_M2PAY_TRANSACTION_RESULT = Nothing

End Class
