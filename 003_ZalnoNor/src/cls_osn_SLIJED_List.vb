''' <summary>
''' Plain holder pairing a list DataTable with a DataView; the class fills neither.
''' </summary>
Public Class cls_osn_SLIJED_List

    Public Lista_DTable As DataTable
    Public Lista_DView As DataView

End Class
