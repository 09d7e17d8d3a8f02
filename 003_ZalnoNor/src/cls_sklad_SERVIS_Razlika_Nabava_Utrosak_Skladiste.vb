''' <summary>
''' Holds a selected day range and a result table, created empty on construction, plus a view over
''' it.
''' </summary>
Public Class cls_sklad_SERVIS_Razlika_Nabava_Utrosak_Skladiste
    Public SelectedDay_Start As DateTime
    Public SelectedDay_End As DateTime
    Public ResultList_Dtable As DataTable = mod_datatables_empty_Get_RAZLIKA_NABAVA_UTROSAK_SKLADISTE()
    Public ResultList_DView As DataView

End Class
