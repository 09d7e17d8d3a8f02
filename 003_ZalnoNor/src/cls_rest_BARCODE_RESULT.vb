''' <summary>
''' Result holder with an article DataRow, a Kolicina quantity and a calculated barcode string.
''' </summary>
Public Class cls_rest_BARCODE_RESULT

    Public Article_Row As DataRow
    Public Kolicina As Double
    Public CalculatedBarCode As String

End Class
