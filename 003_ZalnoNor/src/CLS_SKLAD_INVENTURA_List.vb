''' <summary>
''' Holds a DataTable and a DataView, both left Nothing by the constructor.
''' </summary>
Public Class cls_sklad_INVENTURA_List

    Public InventuraList_DTable As DataTable
    Public InventuraList_DView As DataView

    Sub New()

    End Sub

End Class
