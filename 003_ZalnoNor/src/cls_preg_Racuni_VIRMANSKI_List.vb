Public Class cls_preg_Racuni_VIRMANSKI_List
    Public Selected_Day_START As Date
    Public Selected_Day_END As Date

    Public ListaRacuna_DTable As DataTable 'GLAVNA DATA TABELA - DOKUMENT
    Public ListaRacuna_DView As DataView 'DOC_Klasa

    Public TOT_Total As Double = 0
    ''' <summary>
    ''' 1 sorts by invoice date, 2 by delivery date.
    ''' </summary>
    Public SortBy_Index As Integer  '1 - datum raćuna / 2 - datum dostave
    ''' <summary>
    ''' Label matching SortBy_Index.
    ''' </summary>
    Public SortBy_Description As String '1 - datum raćuna / 2 - datum dostave
End Class
