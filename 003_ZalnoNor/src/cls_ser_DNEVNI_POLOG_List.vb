''' <summary>
''' Holds a DataTable and a DataView over list data.
''' </summary>
Public Class cls_ser_DNEVNI_POLOG_List
    Public BlagajnaList_DView As DataView
    Public BlagajnaList_DTable As DataTable
End Class
