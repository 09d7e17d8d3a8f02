''' <summary>
''' Holds a result table, created empty by a module function when the instance is built, plus a view
''' over it.
''' </summary>
Public Class cls_sklad_SERVIS_Analiza_Skladista

    Public ResultList_Dtable As DataTable = mod_datatables_empty_Get_ANALIZA_SKLADISTA()
    Public ResultList_DView As DataView

End Class
