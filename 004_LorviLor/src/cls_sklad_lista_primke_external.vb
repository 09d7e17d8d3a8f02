''' <summary>
''' Pairs a list query's filter object with the resulting table and its view.
''' </summary>
Public Class cls_sklad_lista_primke_external
    Public QueryObj As cls_sklad_primka_external_list_query
    Public Lista_DTable As DataTable
    Public Lista_DView As DataView

    Sub New()
    End Sub

End Class
